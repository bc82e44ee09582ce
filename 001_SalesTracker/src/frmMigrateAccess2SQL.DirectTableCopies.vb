Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form

    Private Sub wp_CustomerContact()
        wp_CopyTable("CustomerContact", "cConID")
    End Sub

    Private Sub wp_Employee()
        wp_CopyTable("Employee", "empID")
    End Sub

    Private Sub wp_EnquiryLink()
        wp_CopyTable("EnquiryLink", "elID")
    End Sub

    Private Sub wp_EnquiryProduct()
        wp_CopyTable("EnquiryProduct", "epID")
    End Sub

    Private Sub wp_EnquiryReassignHistory()
        wp_CopyTable("EnquiryReassignHistory", "erhID")
    End Sub

    Private Sub wp_Followup()
        wp_CopyTable("Followup", "fupID")
    End Sub

    Private Sub wp_LastNo()
        wp_CopyTable("LastNo", "lnoID")
    End Sub

    ''' <summary>
    ''' Copies every row and column of TableName from Access to SQL Server, keeping the ids (as the
    ''' other wp_ table copies do): the SQL table is emptied first, and an error is shown with the
    ''' row and id, then rethrown so wp_Migrate rolls both transactions back.
    ''' </summary>
    Private Sub wp_CopyTable(ByVal TableName As String, ByVal IdColumn As String)
        Me.Cursor = Cursors.WaitCursor
        Dim loop1 As Integer
        Dim lo_ID As Object = 0
        Try
            Dim objtableAccess As DataTable = ow_Access.FillStatement("SELECT * FROM " & TableName)
            ow_SQL.UpdateStatement("TRUNCATE TABLE " & TableName)
            If objtableAccess.Rows.Count > 0 Then
                Dim ls_Columns As String = String.Join(",", (From c As DataColumn In objtableAccess.Columns Select c.ColumnName).ToArray)
                ow_SQL.UpdateStatement("set identity_insert " & TableName & " on")
                For loop1 = 0 To objtableAccess.Rows.Count - 1
                    lo_ID = objtableAccess.Rows(loop1)(IdColumn)
                    Me.Text = "Processing " & TableName & " [" & lo_ID.ToString & "]  " & loop1 & "/" & objtableAccess.Rows.Count - 1
                    Dim ls_Values As String = String.Join(",", (From v As Object In objtableAccess.Rows(loop1).ItemArray Select wf_SqlValue(v)).ToArray)
                    ow_SQL.UpdateStatement("INSERT INTO " & TableName & "(" & ls_Columns & ") VALUES(" & ls_Values & ")")
                Next
                ow_SQL.UpdateStatement("set identity_insert " & TableName & " off")
            End If
        Catch ex As Exception
            MsgBox("Table Name: " & TableName & vbCrLf & "Row No:" & loop1 + 1 & vbCrLf & IdColumn & ":" & lo_ID.ToString & vbCrLf & _
                   "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A column value as SQL text: NULL, 1/0, a quoted date and time, a quoted string with its
    ''' quotes doubled, or an invariant number.
    ''' </summary>
    Private Shared Function wf_SqlValue(ByVal Value As Object) As String
        If IsDBNull(Value) Then Return "NULL"
        If TypeOf Value Is Boolean Then Return If(CBool(Value), "1", "0")
        If TypeOf Value Is Date Then Return "'" & Format(Value, "yyyy-MM-dd HH:mm:ss") & "'"
        If TypeOf Value Is String Then Return "'" & CStr(Value).Replace("'", "''") & "'"
        Return Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
