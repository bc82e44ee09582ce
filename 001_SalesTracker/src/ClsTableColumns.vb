''' <summary>
''' Column names of the Enquiry table, for queries built from them.
''' </summary>
Public Class ClsEnquiry
    Public Class Co
        Public Const ID As String = "enqID"
        Public Const [Date] As String = "enqDate"
        Public Const Amount As String = "enqAmount"
        Public Const BookedAmount As String = "enqBookedAmount"
        Public Const Status_syscID As String = "enqStatus_syscID"
        Public Const StatusDate As String = "enqStatusDate"
    End Class

    ''' <summary>
    ''' enqStatus_syscID values.
    ''' </summary>
    Public Enum lc_Status As Long
        Open = 0
        Won = 1
    End Enum
End Class

Public Class ClsQuotationHeader
    Public Class Co
        Public Const ID As String = "qhID"
        Public Const [Date] As String = "qhDate"
        Public Const NetAmount As String = "qhNetAmount"
    End Class
End Class

Public Class ClsFollowup
    Public Class Co
        Public Const [Date] As String = "fupDate"
    End Class
End Class

''' <summary>
''' The caption of the program's message boxes.
''' </summary>
Public Class ClsAlert
    Public Const Caption As String = "SalesTracker"
End Class
