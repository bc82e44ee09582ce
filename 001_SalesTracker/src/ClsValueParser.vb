''' <summary>
''' Values as SQL text for the database in use: the SQL Server form when lg_LicenseType is 3 or
''' lg_Edition is 5 or 7, the Access form otherwise (as ClsFieldParser chooses).
''' </summary>
Public Class ClsValueParser

    ''' <summary>
    ''' 1 or 0 on SQL Server, True or False on Access.
    ''' </summary>
    Public Shared Function BooleanValue(ByVal Value As Boolean) As String
        If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
            Return IIf(Value, "1", "0")
        End If
        Return IIf(Value, "True", "False")
    End Function

    ''' <summary>
    ''' The database server's current date and time, as an expression.
    ''' </summary>
    Public Shared Function GetdbDate() As String
        If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
            Return "GETDATE()"
        End If
        Return "Now()"
    End Function

End Class
