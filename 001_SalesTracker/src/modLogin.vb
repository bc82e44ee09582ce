''' <summary>
''' The login globals (edition, licence type, trial cap, licensed users), the ids the seed rows
''' carry, and the profile rights of the logged-in user (ProfileRights of gl_ProfileID).
''' </summary>
Public Module modLogin

    ''' <summary>
    ''' 5 is the team edition with every feature; 5 and 7 (and licence type 3) run on SQL Server.
    ''' </summary>
    Public lg_Edition As Long
    Public lg_LicenseType As Long
    ''' <summary>
    ''' The number of leads a free trial may hold.
    ''' </summary>
    Public log_DataLock As Long
    Public lg_NoOfUsers As Long

    ''' <summary>
    ''' lg_Edition values. Enterprise (5) has teams; Premium (7) is Professional on SQL Server.
    ''' </summary>
    Public Enum enumEdition As Long
        Lite = 1
        Basic = 2
        Standard = 3
        Professional = 4
        Enterprise = 5
        Premium = 7
    End Enum

    ''' <summary>
    ''' lg_LicenseType values, as gf_SetLicenseObject maps the licence's type text.
    ''' </summary>
    Public Enum eLicenseType As Long
        Free_Trial = 1
        Subscription = 2
        Online = 3
        BUY = 4
        Dealer_Copy = 5
    End Enum

    ''' <summary>
    ''' usrParent ids (parameter lists). LeadClosure is the sysParent of the lead status.
    ''' </summary>
    Public Enum eUsrParent As Long
        LeadClosure = 1
        CustomerType = 1
        Source = 2
        Priority = 3
        FollowupType = 4
        Status_Reason_Booked = 5
        Status_Reason_Lost = 6
        Status_Reason_Cancel = 7
        Region = 8
        AttachmentType = 13
        EnquiryType = 14
        LeadType = 14
        PaymentType = 15
        LeadStage = 16
        QuotationType = 17
        ProductType = 18
        Designation = 20
    End Enum

    ''' <summary>
    ''' The usrParent lists the setup wizard fills; rows in any of them mean the wizard has run.
    ''' </summary>
    Public Enum eUserRights As Long
        VanSalesPrint = 1
        SalesINVPrint2 = 4
        DCPrint = 5
        EnqCONFM = 6
        POPrint2 = 7
        QuotePrint = 8
    End Enum

    ''' <summary>
    ''' SystemSettingsChild ids (sscID).
    ''' </summary>
    Public Enum eSystemSettingsChild As Long
        DMSPath = 1
        Attachment = 2
        AttachmentS = 3
        Backup = 5
        SMS_Customer = 6
        SMS_Employee = 7
        Email_Employee = 9
        Report_Title = 11
        Show_Wizard = 12
    End Enum

    Public Enum eSysParent As Long
        EnquiryStatus = 1
    End Enum

    ''' <summary>
    ''' sysChild ids: the lead statuses (Enquiry.enqStatus_syscID; 0, Open, has no row) and the
    ''' customer lists an employee may see (Employee.empShowCustomer_syscID).
    ''' </summary>
    Public Enum eSysChild As Long
        Open = 0
        Won = 1
        Lost = 2
        Cancel = 3
        AllCustomer = 9
        ContactedCustomer = 10
    End Enum

    ''' <summary>
    ''' Modules.modID values.
    ''' </summary>
    Public Enum g_enmModule As Long
        PARAMETER = 1
        EMPLOYEE = 2
        TEAM = 3
        PRODUCT = 4
        CUSTOMER = 5
        TAX = 6
        ORGENQUIRYLEAD_VIEW = 7
        ORGENQUIRYLEAD_ADD = 8
        ORGENQUIRYLEAD_ASSIGN = 9
        ORGENQUIRYLEAD_FOLLOWUP = 10
        ORGENQUIRYLEAD_CLOSURE = 11
        ORGENQUIRYLEAD_REASSIGN = 12
        ORGENQUIRYLEAD_REOPEN = 13
        ORGENQUIRYLEAD_UPLOAD = 14
        MYQUOTATION = 15
        TEAMLEAD = 16
        TEAMLEAD_LEADS = 17
        ORGENQUIRYLEAD_UPLOADPRODUCT = 18
        ORGENQUIRYLEAD_UPLOADCUSTOMER = 19
        ORGENQUIRYLEAD_UPLOADENQUIRY = 20
        DATABASEBACKUP = 21
        DATABASERESTORE = 22
        MYENQUIRYLEAD_UPLOAD = 23
        PROFILE = 24
        ORGENQUIRYLEADREPORT = 25
        MYENQUIRYLEADREPORT = 26
        MYENQUIRYLEAD_ADD = 27
        ADHOCREPORT = 28
        MYENQUIRYLEAD_CHANGEPASSWORD = 29
        MYENQUIRYLEAD_REGISTEREDTO = 30
        ATTACHBACKUP = 31
        ATTACHRESTORE = 32
        ORGENQUIRYLEAD_UPLOADPARAMETER = 33
        ORGENQUIRYLED_ENQUIRYHISTORY = 34
        ORGENQUIRYLED_SMSDISPATCH = 35
        ORGENQUIRYLED_EMAIL = 36
        MYENQUIRYLEAD_FOLLOWUP = 38
        MYENQUIRYLEAD_CLOSURE = 39
        MYENQUIRYLEAD_UTILITY_MIS = 40
        MYENQUIRYLEAD_ENQUIRYHISTORY = 41
        MYENQUIRYLEAD_DASHBOARD = 42
        MYENQUIRYLEAD_SMSDISPATCH = 43
        MYENQUIRYLEAD_EMAIL = 44
        COMPANY_PROFILE = 45
        TEAMLEAD_CLOSURE = 46
        TEAMLEAD_ASSIGNENQUIRY = 47
        TEAMLEAD_REASSIGNENQUIRY = 48
        TEAMLEAD_REOPENENQUIRY = 49
        TEAMLEADREPORT = 50
        TEAMLEAD_UTILITY_MIS = 51
        TEAMLEAD_UTILITY_ENQUIRYHISTORY = 52
        ADHOCREPORT_UTILITY_ENQUIRYHISTORY = 53
        ORGENQUIRYLEADREPORT_MIS = 54
        CONTROLPANEL = 55
        CREATEDATABASE = 56
        UPGRADEDATABASE = 57
        MYENQUIRYLEAD_UPLOADENQUIRY = 58
        MYENQUIRYLEAD_UTILITY_MONTHLYREPORT = 59
        TEAMLEADREPORT_MONTHLYREPORT = 60
        ORGENQUIRYLEADREPORT_MONTHLYREPORT = 61
        TEAMLEAD_DASHBOARD = 62
        ADMIN_FORCELOGOUT = 63
        ORGENQUIRYLEAD_QUOTATION = 64
        DBSETTING = 65
        ORGENQUIRYLEAD_REPORTDASHBOARD = 66
        BRAND = 68
        TERMS = 69
        ORGENQUIRYLEAD_UPLOADBRAND = 70
        COORDINATORLEADS = 71
        COORDINATORFOLLOWUP = 72
        COORDINATORCCLOSURE = 73
        COORDINATORREPORT = 74
        TEAMLEAD_FOLLOWUP = 76
        ADHOCREPORT_MIS = 77
        COORDINATOR_QUOTATION = 78
        TEAMLEAD_QUOTATION = 79
        COORDINATORREPORT_MIS = 80
        TEAMLEAD_LEADSUPLOAD = 81
        ADHOCREPORT_REPORTS = 82
        MYUTILITY_REASSIGN = 83
        MYUTILITY_REOPEN = 84
    End Enum

    ''' <summary>
    ''' The rights the logged-in profile holds on one module. The administrator profile (-1) holds
    ''' every right; a module with no ProfileRights row grants none.
    ''' </summary>
    Friend Function gf_GetModuleRights(ByVal ModuleID As Long) As BasCommon.ModuleRights
        Dim lo_Rights As New BasCommon.ModuleRights
        Dim ldt_Rights As DataTable = clsDataStore.Access.FillStatement_Param("SELECT prCanAdd, prCanEdit, prCanView, prCanDelete, prCanPrint, prCanExport FROM ProfileRights WHERE profID = @p0 AND modID = @p1", gl_ProfileID, ModuleID)
        lo_Rights.CanAdd = wf_HasRight(ldt_Rights, "prCanAdd")
        lo_Rights.CanEdit = wf_HasRight(ldt_Rights, "prCanEdit")
        lo_Rights.canView = wf_HasRight(ldt_Rights, "prCanView")
        lo_Rights.canDelete = wf_HasRight(ldt_Rights, "prCanDelete")
        lo_Rights.canPrint = wf_HasRight(ldt_Rights, "prCanPrint")
        lo_Rights.canExportExcel = wf_HasRight(ldt_Rights, "prCanExport")
        Return lo_Rights
    End Function

    Private Function wf_HasRight(ByVal Rights As DataTable, ByVal Column As String) As Boolean
        If gl_ProfileID = -1 Then Return True
        Return Rights.Rows.Count > 0 AndAlso Not IsDBNull(Rights.Rows(0)(Column)) AndAlso CBool(Rights.Rows(0)(Column))
    End Function

    ''' <summary>
    ''' Fills the Add, Edit and Delete rights of a module, in that order, as far as the caller asks.
    ''' </summary>
    Public Sub wf_CheckModuleRights(ByVal ModuleID As Long, ByRef CanAdd As Boolean, Optional ByRef CanEdit As Boolean = False, Optional ByRef CanDelete As Boolean = False)
        Dim lo_Rights As BasCommon.ModuleRights = gf_GetModuleRights(ModuleID)
        CanAdd = lo_Rights.CanAdd
        CanEdit = lo_Rights.CanEdit
        CanDelete = lo_Rights.canDelete
    End Sub

    ''' <summary>
    ''' The four-right form: Add, Edit, Print, Delete.
    ''' </summary>
    Public Sub wf_CheckModuleRights(ByVal ModuleID As Long, ByRef CanAdd As Boolean, ByRef CanEdit As Boolean, ByRef CanPrint As Boolean, ByRef CanDelete As Boolean)
        Dim lo_Rights As BasCommon.ModuleRights = gf_GetModuleRights(ModuleID)
        CanAdd = lo_Rights.CanAdd
        CanEdit = lo_Rights.CanEdit
        CanPrint = lo_Rights.canPrint
        CanDelete = lo_Rights.canDelete
    End Sub

End Module
