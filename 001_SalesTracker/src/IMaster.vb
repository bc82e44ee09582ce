''' <summary>
''' Requires implementers to provide parameterless add, edit, delete, fill, retrieve and clear
''' operations plus a Boolean validity check.
''' </summary>
Public Interface IMaster
  Sub wp_Add()
  Sub wp_Edit()
  Sub wp_Delete()
  Sub wp_Fill()
  Sub wp_Retrieve()
  Sub wp_Clear()
  Function wf_Isvalid() As Boolean
End Interface
