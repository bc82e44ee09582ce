''' <summary>
''' Module ObjectForm holds application-wide state as shared fields: one typed slot per form
''' instance the program keeps, plus the current employee's identity and profile, a follow-up table,
''' a follow-up date and a dialog string. Because VB module members are implicitly Shared and
''' reachable without qualification, any code in the project reads and writes these slots directly,
''' and every caller sees the same single copy. Reference fields start as Nothing, so a form slot
''' stays empty until some caller assigns an instance; Long fields start at zero and Boolean at
''' False. Several form types have more than one slot, told apart by a suffix such as _My, _Team,
''' _Org or _Coordinator, so separate instances of one form can be held at the same time.
''' </summary>
Module ObjectForm
    ''' <summary>
    ''' Form slots declared without New hold Nothing until assigned, so code using one must create
    ''' or check the instance first; calling a member on Nothing raises a NullReferenceException.
    ''' </summary>
    Public go_frmReAssign_My As frmReAssignEnquiry
    Public go_frmReOpen_My As frmReOpenEnquiry
    Public go_frmRunScript As frmRunScript
    Public go_frmWhatsApp As frmWhatsApp
    Public go_frmEncrypt As frmEncrypt
    Public go_frmDash_Org_Lite As frmDash_Org_Lite
    Public go_frmDash_Org_Bas As frmDash_Org_Bas
    Public go_frmDash_Org_Std As frmDash_Org_Std
    Public go_frmDash_My_Pro As frmDash_My_Pro
    Public go_frmDash_Org_Pro As frmDash_Org_Pro
    Public go_frmLeadDetails As frmLeadDetails
    Public go_frmOrderProductDetails As frmOrderProductDetails
    Public objfrmDash_My As frmDash_My
    ''' <summary>
    ''' objFrmOrgDashBoard further down has the same frmDash_Org type but is a separate field, so
    ''' assigning one leaves the other unchanged.
    ''' </summary>
    Public objfrmDash_Org As frmDash_Org
    Public go_frmDash_Team As frmDash_Team
    Public go_objfrmBrand As frmBrand
    Public go_frmMasterTerms As frmTerms
    Public go_frmUploadBrand As frmUploadBrand
    Public go_frmZoomDetails As frmZoomDetails
    Public objfrmLeadStage As frmLeadStage
    Public objfrmPriority As frmPriority
    Public go_USearch As frmUSearch
    Public objfrmInvalidDb As frmInvalidDb
    Public ObjFrmRegister As frmRegisterTo
    Public objfrmLiteCError As frmLiteCError
    Public objfrmEmail As frmEmail
    Public objfrmSMS As frmSMS
    Public objfrmContact As frmCustomerContact
    ''' <summary>
    ''' Same type as objfrmContact above; the two are independent references, so setting or clearing
    ''' one does not affect the other.
    ''' </summary>
    Public go_frmCusContact As frmCustomerContact
    Public objFrmOrgDashBoard As frmDash_Org
    Public objFrmThinClient As frmThinClient
    Public ObjFrmParameter As frmParameter
    Public ObjFrmEmployee As frmEmployee
    Public ObjFrmTeam As frmTeam
    Public ObjFrmCustomer As frmCustomer
    Public ObjFrmProduct As frmProduct
    Public ObjFrmProductOffer As frmProductOffer
    Public ObjFrmEnquiryProductDetail As frmEnquiryProductDetail
    ''' <summary>
    ''' Date is a value type, so this field is never Nothing; before assignment it holds the default
    ''' Date value, which cannot be told apart from that same value stored on purpose.
    ''' </summary>
    Public gs_nextfupdate As Date
    ''' <summary>
    ''' These three fields, with ObjFrmUploadEnquiry further down, let up to four frmUploadEnquiry
    ''' instances be referenced at once, one per suffix.
    ''' </summary>
    Public ObjFrmUploadEnquiry_My As frmUploadEnquiry
    Public ObjFrmUploadEnquiry_Team As frmUploadEnquiry
    Public ObjFrmUploadEnquiry_Org As frmUploadEnquiry
    ''' <summary>
    ''' Four report slots here plus ObjFrmReports below share frmReports, each holding its own
    ''' instance.
    ''' </summary>
    Public ObjFrmReport_My As frmReports
    Public ObjFrmReport_Team As frmReports
    Public ObjFrmReport_Coordinator As frmReports
    Public ObjFrmReport_Adhoc As frmReports
    Public ObjFrmEnquiryStatus_My As frmEnquiryStatus
    Public ObjFrmEnquiryStatus_Org As frmEnquiryStatus
    Public ObjFrmEnquiryStatus_Team As frmEnquiryStatus
    Public ObjFrmEnquiryStatus_Coordinator As frmEnquiryStatus
    Public ObjFrmTax As frmTax
    Public ObjFrmAssign As frmAssgin
    Public ObjFrmAssign_Team As frmAssgin
    Public ObjFrmAssign_Org As frmAssgin
    Public ObjFrmAssignEnquiryMoreDetails As frmAssignEnquiryMoreDetail
    Public ObjFrmEnquiryStatus As frmEnquiryStatus
    Public ObjFrmNewEnquiry_My As frmNewEnquiry
    Public ObjFrmNewEnquiry_Org As frmNewEnquiry
    Public ObjFrmNewEnquiry_Coordinator As frmNewEnquiry
    Public ObjFrmNewEnquiry_TeamManager As frmNewEnquiry
    Public ObjFrmSelfEnquiry As frmSelfEnquiry
    Public ObjFrmFollowUp_My As frmFollowUp
    Public ObjFrmFollowUp_Org As frmFollowUp
    Public ObjFrmFollowUp_Coordinator As frmFollowUp
    Public ObjFrmFollowUp_Team As frmFollowUp
    Public ObjFrmFollowUpDetail As frmFollowupDetails
    Public ObjFrmEnquiryCustomer As frmQuotationCustomer
    Public ObjFrmEnquiryHistory As frmEnquiryHistory
    Public ObjFrmEnquiryHistory_My As frmEnquiryHistory
    Public ObjFrmEnquiryHistory_Team As frmEnquiryHistory
    Public ObjFrmEnquiryHistory_Org As frmEnquiryHistory
    Public ObjFrmEnquiryHistory_Adhoc As frmEnquiryHistory
    Public ObjFrmColdCallFollowUp As frmColdCallFollowUp
    Public ObjFrmColdCallFollowUpDetail As frmColdCallFollowUpDetail
    Public ObjFrmContactPerson As frmCusContactPersonDetail
    Public ObjFrmfrmImportantDate As frmCusImportantDate
    Public ObjfrmMy_Quotation As frmQuotation
    Public ObjfrmOrg_Quotation As frmQuotation
    Public go_FrmQuotation_Coordinator As frmQuotation
    Public go_FrmQuotation_Team As frmQuotation
    Public ObjFrmQuotationDetail As frmQuotProducts
    Public ObjFrmQuotationTax As frmQuotTax
    Public objfrmActivateEmployee As frmActivateEmployee
    Public objfrmDeactivateEmployee As FrmDeactivateEmployee
    Public ObjFrmReAssignEnquiry As frmReAssignEnquiry
    Public ObjFrmReAssignEnquiry_Team As frmReAssignEnquiry
    Public ObjFrmReAssignEnquiry_Org As frmReAssignEnquiry
    Public ObjFrmReOpenEnquiry As frmReOpenEnquiry
    Public ObjFrmReOpenEnquiry_Team As frmReOpenEnquiry
    Public ObjFrmReOpenEnquiry_Org As frmReOpenEnquiry
    ''' <summary>
    ''' QuotationNumber is set explicitly to 1, so an unassigned eLastNo variable, whose value is 0,
    ''' matches no named member, and converting QuotationNumber to an integer gives 1.
    ''' </summary>
    Public Enum eLastNo
        QuotationNumber = 1
    End Enum
    Public ObjFrmPromotion As frmPromotion
    Public ObjFrmPromotionProduct As frmPromotionProduct
    Public ObjFrmReports As frmReports
    Public ObjFrmLogin As frmLogin
    Public ObjFrmMain As frmMain
    Public ObjFrmProfileRights As frmProfileRights
    Public ObjFrmAboutAs As frmAboutUs
    Public ObjFrmUploadProduct As lblWarining
    Public ObjFrmUploadCustomer As frmUploadCustomer
    Public ObjFrmUploadEnquiry As frmUploadEnquiry
    Public ObjFrmUploadParameter As frmUploadParameter

    'Current Employee 
    Public gl_EmpID As Long
    ''' <summary>
    ''' Stays Nothing rather than an empty string until set, so calling a String method on it before
    ''' assignment throws.
    ''' </summary>
    Public gs_EmployeeName As String
    ''' <summary>
    ''' Defaults to False until some caller sets it.
    ''' </summary>
    Public gb_Employee_ShowNoTeam As Boolean
    ''' <summary>
    ''' Built by the field initializer when the module is first initialised, so unlike the form
    ''' slots it is never Nothing; as one shared table, rows added by any caller stay visible to all
    ''' others until removed.
    ''' </summary>
    Public dt_followup As New DataTable

    ''' <summary>
    ''' Starts at 0 until assigned, like gl_EmpID.
    ''' </summary>
    Public gl_ProfileID As Long
    ''' <summary>
    ''' Nothing until a caller stores a value.
    ''' </summary>
    Public gs_Dialog As String
    Public ObjFrmFollowupAttachment As frmFollowupAttacment
    Public ObjFrmFollowupLink As frmFollowupLink
    Public ObjFrmAdhocTeam As frmAdhocTeam
    Public ObjFrmAdhocEmployee As frmAdhocEmployee

    Public ObjFrmChangePassword As frmChangePassword
    Public ObjFrmChangeEnquiryType As frmChangeEnquiryType
    Public ObjfrmChangeClosureDate As frmChangeClosureDate
    Public ObjFrmReminder As frmReminder
    Public ObjFrmSplash As frmSplash
    Public ObjFrmDashBoard As frmDashBoard
    Public ObjFrmDash_NewEnquiryMore As frmDash_NewEnquiryMore
    Public ObjFrmDash_BookedEnquiry As frmDash_BookedEnquiry
    Public ObjFrmDash_LossEnquiry As frmDash_LossEnquiry
    Public ObjFrmDash_CancelEnquiry As frmDash_CancelEnquiry
    Public ObjFrmDash_Followup As frmDash_Followup
    Public ObjFrmDash_Attachment As frmDash_Attachment
    Public ObjFrmDash_TypeOfEnquiry As frmDash_TypeOfEnquiry
    Public ObjFrmDash_PendingFollowup As frmDash_PendingFollowup
    Public ObjFrmDash_OpenEnquiryDetail As frmDash_OpenEnquiryDetail
    Public ObjFrmDash_BookLossCancelEnquiry As frmDash_BookLossCancelEnquiry
    Public ObjFrmSendSms As frmSendSMS
    Public ObjFrmSendMail As frmSendMail
    ''' <summary>
    ''' Five slots share frmMyMIS, one per suffix, so each scope keeps its own instance.
    ''' </summary>
    Public objfrmMyMIS_My As frmMyMIS
    Public objfrmMyMIS_Team As frmMyMIS
    Public go_frmMIS_Coordinator As frmMyMIS
    Public objfrmMyMIS_Org As frmMyMIS
    Public go_frmMyMIS_Adhoc As frmMyMIS
    Public ObjFrmTeamMIS As frmTeamDashboard

    Public ObjFrmOrgMIS As frmMISZoom
    Public ObjFrmMyDashboard As frmMy_Dashboard

    'My Profile
    Public ObjFrmMyProfile As frmMy_Profile

    'Change Contact Person
    Public ObjFrmCpNew As frmCpNew

    Public ObjFrmCreateDatabase As frmCreateDatabase
    ''' <summary>
    ''' Three monthly-report slots, one per scope, each independent of the others.
    ''' </summary>
    Public objfrmMonthlyReport_My As frmMonthlyReport
    Public objfrmMonthlyReport_Team As frmMonthlyReport
    Public objfrmMonthlyReport_Org As frmMonthlyReport

    Public objfrmLite2License As frmLite2License
    Public objfrmMigrateAccess2SQl As frmMigrateAccess2SQL
End Module
