''' <summary>
''' Declares a class with no members, visible only inside its own assembly.
''' </summary>
Friend Class frmAdhEmployee

End Class
