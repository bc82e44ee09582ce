''' <summary>
''' Row ids of the lead search list (cboSearchCombo): the value filters of frmNewEnquiry.
''' </summary>
Public Enum eEnqSearchCombo As Integer
    Customer = 1
    CustomerType = 2
    CustomerRegion = 3
    LeadType = 4
    LeadSource = 5
    LeadPriority = 6
    LeadStage = 7
    AssignedTo = 8
    LeadClosure = 9
End Enum

''' <summary>
''' Row ids of the lead text-search list (cboSearchText) of frmNewEnquiry.
''' </summary>
Public Enum eEnqSearchFields As Integer
    ContactPerson = 1
    Address = 2
    Telephone = 3
    Mobile = 4
    EmailID = 5
    WebsiteURL = 6
    RefferedBy = 7
    Notes = 8
    AttendedBy = 9
End Enum

''' <summary>
''' Report tags of frmReports' tree whose date column has its own heading.
''' </summary>
Public Enum e_TreeViewReportsHeaderInformation As Long
    LeadGenerationStatus = 1101
    LeadInterimStatus = 1103
    LeadReassign = 1105
    LeadFollowup = 1201
    LeadAttachmentReassign = 1204
    LeadFollowupExpanded = 1205
    QuotationStatus = 1301
    QuotationInterimStatus = 1302
    QuotationRevision = 1303
    QuotationReschedule = 1304
    ClosedInfo = 1401
    NotInterested = 1501
    ExecptionalClosure = 1502
    WonPipeline = 150301
    WonPipelineExpanded = 150302
End Enum

''' <summary>
''' Index of frmQuotTax's cboTaxOn items.
''' </summary>
Public Enum eTaxOn As Integer
    AllItems = 0
    SelectedItems = 1
End Enum

''' <summary>
''' The list numbers of frmNewEnquiry.wp_RefreshComboBox.
''' </summary>
Public Enum eComboBox As Short
    cboEnquiryType = 6
End Enum

''' <summary>
''' LastNo.lnoType_lstID values.
''' </summary>
Public Enum ListType As Long
    Quotation = 1
End Enum

''' <summary>
''' Enquiry.enqStatus_syscID values; statuses above Working are closures.
''' </summary>
Public Class Constants
    Public Enum eLEADSTATUS As Long
        Open = 0
        Won = 1
        Lost = 2
        Cancel = 3
    End Enum

    Public Enum eSTATUS As Long
        Open = 0
        Working = 0
    End Enum
End Class
