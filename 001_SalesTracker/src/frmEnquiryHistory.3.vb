Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

End Class
