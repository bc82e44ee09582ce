Partial Class frmTeam
    Inherits System.Windows.Forms.Form

End Class
