Partial Public Class clsControlPanel
    ''' <summary>
    ''' The lg_Edition values that run on SQL Server: Professional (5, the team edition) and
    ''' Standard (7).
    ''' </summary>
    Public Enum cp_Edition As Long
        Professional = 5
        Standard = 7
    End Enum
End Class
