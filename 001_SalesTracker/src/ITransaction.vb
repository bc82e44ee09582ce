''' <summary>
''' Declares the same members as IMaster, including parameterless fill, under a separate type for
''' transaction implementers.
''' </summary>
Public Interface ITransaction

  Sub wp_Add()
  Sub wp_Edit()
  Sub wp_Delete()
  Sub wp_Fill()
  Sub wp_Retrieve()
  Sub wp_Clear()
  Function wf_Isvalid() As Boolean
End Interface
