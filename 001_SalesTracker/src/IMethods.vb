''' <summary>
''' Same operation set as IMaster, except fill receives a SQL query string from the caller.
''' </summary>
Public Interface IMethods

  Sub wp_Add()
  Sub wp_Edit()
  Sub wp_Delete()
  Sub wp_Fill(ByVal sqlQuery As String)
  Sub wp_Retrieve()
  Sub wp_Clear()
  Function wf_Isvalid() As Boolean
End Interface
