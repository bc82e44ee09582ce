''' <summary>
''' Holds three on/off flags with no logic, all False until set. AttachmentSEnable reads and writes
''' gb_FTPEnable, AttachmentEnable reads and writes gb_DMSEnable, and LinkEnable reads and writes
''' gb_LinkEnable.
''' </summary>
Public Class clsDMSSettings
    Dim gb_LinkEnable As Boolean
    Dim gb_DMSEnable As Boolean
    Dim gb_FTPEnable As Boolean

    Public Property AttachmentSEnable() As Boolean
        Get
            Return gb_FTPEnable
        End Get
        Set(ByVal Value As Boolean)
            gb_FTPEnable = Value
        End Set
    End Property

    Public Property AttachmentEnable() As Boolean
        Get
            Return gb_DMSEnable
        End Get

        Set(ByVal Value As Boolean)
            gb_DMSEnable = Value

        End Set
    End Property
    Public Property LinkEnable() As Boolean
        Get
            Return gb_LinkEnable
        End Get

        Set(ByVal Value As Boolean)
            gb_LinkEnable = Value

        End Set
    End Property
End Class
