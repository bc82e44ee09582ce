Partial Public Class frmCreateDatabase

    ''' <summary>
    ''' Makes the data version 10 tables and the rows the program addresses by id, in the database
    ''' the caller has just selected with USE. Scripts\SalesTracker_10.sql beside the program holds
    ''' the statements, each ending with ";" at the end of a line; they are sent one at a time on
    ''' the open transaction. An error goes to the caller, which rolls the whole script back.
    ''' </summary>
    Private Sub wp_RunScripts_10()
        Dim ls_Statement As String = ""
        For Each ls_Line As String In IO.File.ReadAllLines(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmCreateDatabase).Assembly.Location), "Scripts", "SalesTracker_10.sql"))
            If ls_Line.StartsWith("--") Then Continue For
            ls_Statement &= ls_Line & vbCrLf
            If ls_Line.TrimEnd().EndsWith(";") Then
                osqlTrans.UpdateStatement_SQL_Temp(ls_Statement.TrimEnd().TrimEnd(";"c))
                ls_Statement = ""
            End If
        Next
    End Sub

End Class
