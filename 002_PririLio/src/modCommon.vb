''' <summary>
''' Declares the shared text constants for license states (approval pending, active, expired,
''' blocked, surrendered) and for three pairs of license kinds: online or on-premise, buy or
''' subscribe, and trial or dealer copy.
''' </summary>
Module modCommon

	Public Const cg_PendingApprovalStatus As String = "Approval Pending"
	Public Const cg_ActiveStatus As String = "Active"
	Public Const cg_ExpiredStatus As String = "Expired"
	Public Const cg_BlockedStatus As String = "Blocked"
	Public Const cg_SurrenderStatus As String = "Surrendered"

    Public Const cg_License_Online As String = "Online"
    Public Const cg_License_OnPremise As String = "On-Premise"

	Public Const cg_License_Buy As String = "Buy"
	Public Const cg_License_Subscribe As String = "Subscribe"

	Public Const cg_License_Trial As String = "Trial"
    Public Const cg_License_DealerCopy As String = "Dealer Copy"

End Module
