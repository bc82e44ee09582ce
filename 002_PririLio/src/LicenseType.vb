''' <summary>
''' Licence type numbers as the program holds them in lg_LicenseType; a time-based licence is the
''' subscription (On-Premise), which has an expiry date.
''' </summary>
Public Class LicenseType
    Public Const lg_TimeBased As Long = 2
End Class
