' SQL Server stand-in: see README.
Module Program
    Sub Main()
    End Sub
End Module
