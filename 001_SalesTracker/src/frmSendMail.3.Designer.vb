Partial Public Class frmSendMail
    Inherits System.Windows.Forms.Form

End Class
