Partial Public Class clsDataStore
    ''' <summary>
    ''' lg_LicenseType values; Ultimate (3, Online) runs on SQL Server like editions 5 and 7.
    ''' </summary>
    Public Enum LicenseType As Long
        Ultimate = 3
    End Enum

    Partial Public Class Access
        ''' <summary>
        ''' FillStatement_Param, with the rows appended to Filltable: each value goes to the
        ''' Filltable column of the same name, converted to that column's type; a null keeps the
        ''' column default, and other columns are left out.
        ''' </summary>
        Public Shared Sub FillTable_Param(ByVal sqlQuery As String, ByVal Filltable As DataTable, ByVal ParamArray Values() As Object)
            For Each lo_Row As DataRow In FillStatement_Param(sqlQuery, Values).Rows
                Dim lo_New As DataRow = Filltable.NewRow
                For Each lo_Col As DataColumn In lo_Row.Table.Columns
                    If Filltable.Columns.Contains(lo_Col.ColumnName) AndAlso Not IsDBNull(lo_Row(lo_Col)) Then lo_New(lo_Col.ColumnName) = lo_Row(lo_Col)
                Next
                Filltable.Rows.Add(lo_New)
            Next
        End Sub
    End Class
End Class
