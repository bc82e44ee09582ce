Imports Infragistics.Win
Imports System.ComponentModel
Public Class frmFollowupDetails : Implements ITransaction
    Private wl_enqId As String
    Private dt_FollowUpDetail As DataTable
    Private dt_FollowUpAttachment As DataTable
    Private wb_EditMode As Boolean
    Private wl_FollowupID As Int64
    Private bl_ResetTimer As Boolean = False
    Private wb_Reload_Type As Boolean = False
    Private ld_RemindTime As Date
    Private lb_RemoveRow As Boolean = False
    Private wl_EnquiryID As Int64
    Private ws_Name As String
    Private ws_callingfrm As String
    Private wdt_LeadDate As Date

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

#Region "Property Procedures"
    Public Property pName() As String
        Get
            pName = ws_Name
        End Get
        Set(ByVal Value As String)
            ws_Name = Value
        End Set
    End Property
    Public Property pEnquiryID() As Long
        Get
            pEnquiryID = wl_EnquiryID
        End Get
        Set(ByVal Value As Long)
            wl_EnquiryID = Value
        End Set
    End Property
    Public Property pCallingFrm() As String
        Get
            pCallingFrm = ws_callingfrm
        End Get
        Set(ByVal Value As String)
            ws_callingfrm = Value
        End Set
    End Property
    Public Property pLeadDate() As Date
        Get
            pLeadDate = wdt_LeadDate
        End Get
        Set(ByVal Value As Date)
            wdt_LeadDate = Value
        End Set
    End Property

    Public Property dt_FollowUpDeatil() As DataTable
        Get
            Return dt_FollowUpDetail
        End Get
        Set(ByVal Value As DataTable)
            dt_FollowUpDetail = Value
        End Set
    End Property
    Public Property SetEditMode() As Boolean
        Get
            Return wb_EditMode
        End Get
        Set(ByVal Value As Boolean)
            wb_EditMode = Value
        End Set
    End Property

    Public Property SetFollowupID() As Long
        Get
            Return wl_FollowupID
        End Get
        Set(ByVal Value As Long)
            wl_FollowupID = Value
        End Set
    End Property

    Public Property RemoveRow() As Boolean
        Get
            Return lb_RemoveRow
        End Get
        Set(ByVal Value As Boolean)
            lb_RemoveRow = Value
        End Set
    End Property

#End Region

#Region "Interface Implementation"

    Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Cursor = Cursors.WaitCursor
        Try
            ' Rejects only text typed into the follow-up type combo that matches no list item:
            ' SelectedValue is then Nothing, which compares equal to 0 under late binding. An
            ' empty combo passes, and wp_Add then stores type 0.
            If cboFupType.SelectedValue = 0 And cboFupType.Text <> "" Then
                errFupDetails.SetError(cboFupType, "Please select FollowUp Type from list")
                cboFupType.Focus()
                Return False
            Else
                errFupDetails.SetError(cboFupType, "")
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Function

    Sub wp_Add() Implements ITransaction.wp_Add
        'Add Method Is To Add Details in Followup Grid.(Not Save Details in Table)
        'After Adding Details in Followup Grid, It  Is Adding Details(New Row) in dt_FollowUpDetail (DataTable).
        'In dt_FollowUpDetail Table, calling methods can take care of saving details in calling form.(frmEnquiry)
        Dim ldr_Followup As DataRow = dt_FollowUpDetail.NewRow()
        'New Row Is Created by Adding Parameters Data In It 
        Dim ts_EnqIsReminderNeeded As Boolean
        Dim tdt_fupcurrenttime, tdt_fupnextrtime As Date
        Dim tl_EnquiryID As Long
        Dim ts_enremindertime As String
        Dim tobjTransaction As New clsDataStore.Access.Transaction()


        ' Both times are cut to short-time text and parsed back, so any seconds are dropped. The
        ' parsed values carry no calendar date and are used only for their time in the SQL below.
        Try
            'Format the Time 
            tdt_fupcurrenttime = CDate(FormatDateTime(CType(dtpFupTime.Value.ToShortTimeString, Date), DateFormat.ShortTime))
            tdt_fupnextrtime = CDate(FormatDateTime(CType(dtpNextFupTime.Value.ToShortTimeString(), Date), DateFormat.ShortTime))

            ldr_Followup("fupDate") = Format(dtpFupDate.Value.Date, "yyyy/MM/dd")
            ldr_Followup("fupTime") = FormatDateTime(CDate(dtpFupTime.Value.ToShortTimeString), DateFormat.ShortTime)
            ' SelectedValue is Nothing when no type is chosen, so 0 is stored in the row and later
            ' inserted as fupType_usrcID.
            ldr_Followup("fupType_usrcID") = IIf(IsNothing(cboFupType.SelectedValue), 0, cboFupType.SelectedValue)
            ldr_Followup("fupType_name") = cboFupType.Text
            ldr_Followup("fupRemarks") = Trim(txtFupRemarks.Text)
            ldr_Followup("fupNextDate") = Format(dtpNextFupDate.Value.Date, "yyyy/MM/dd")
            ldr_Followup("fupNextTime") = FormatDateTime(CDate(dtpNextFupTime.Value.ToShortTimeString), DateFormat.ShortTime)
            ldr_Followup("fupNextRemarks") = Trim(txtNextFupRemarks.Text)
            ' Shared through ObjectForm.gs_nextfupdate; wp_Edit sets it the same way.
            ObjectForm.gs_nextfupdate = CDate(Format(dtpNextFupDate.Value.Date, "yyyy/MM/dd"))
            ldr_Followup("enqIsReminderNeeded") = chkRemindme.Checked

            'If Remind Me is not checked, enqRemindBefore_syscID is zero; otherwise it takes the selected Remind Before value
            If chkRemindme.Checked = False Then
                ldr_Followup("enqRemindBefore_syscID") = 0
            Else
                ldr_Followup("enqRemindBefore_syscID") = IIf(IsNothing(cboRemindBefore.SelectedValue), 0, cboRemindBefore.SelectedValue)
            End If

            'Setting RemindOn Value If RemindOn Has Value
            If wf_SetReminder() IsNot Nothing Then
                ' wf_SetReminder returns Nothing when Remind me is unchecked, so enqRemindOn
                ' becomes DBNull and the Enquiry update below writes the SQL literal Null.
                ldr_Followup("enqRemindOn") = wf_SetReminder()
            Else
                ldr_Followup("enqRemindOn") = System.DBNull.Value
            End If
            ldr_Followup("empID") = ObjectForm.gl_EmpID
            ldr_Followup("empName") = ObjectForm.gs_EmployeeName

            ' The row joins the caller's table before the database insert. If the insert throws,
            ' the transaction is rolled back, but the row stays in the table without fupID or
            ' enqID.
            dt_FollowUpDetail.Rows.Add(ldr_Followup)
            ' One transaction covers the FollowUp insert and the Enquiry update, so both are
            ' committed together or rolled back together in the Catch.
            tobjTransaction.BeginTransaction()

            'When user save followupdetails (Insert followupdetail of selected lead. )
            tl_EnquiryID = tobjTransaction.InsertStatement("INSERT INTO FollowUp(enqID,empID, " & _
                " fupDate,fupTime,fupType_usrcID,fupRemarks,fupNextDate, fupNextTime,fupNextRemarks) " & _
                     "VALUES(" & wl_EnquiryID & "," & ObjectForm.gl_EmpID & ",'" & Format(ldr_Followup("fupDate"), "yyyy/MM/dd") & "','" & _
                     FormatDateTime(CDate(tdt_fupcurrenttime.ToShortTimeString), DateFormat.ShortTime) & "'," & _
                            IIf(IsDBNull(ldr_Followup("fupType_usrcID")), 0, ldr_Followup("fupType_usrcID") & ",'" & _
                             ldr_Followup("fupRemarks").ToString.Replace("'", "''") & "','" & Format(ldr_Followup("fupNextDate"), "yyyy/MM/dd") & "','" & _
                            FormatDateTime(CDate(tdt_fupnextrtime.ToShortTimeString), DateFormat.ShortTime) & "','" & _
                             ldr_Followup("fupNextRemarks").ToString.Replace("'", "''") & "')"))

            ' The value returned by InsertStatement is kept as the row's fupID, so wp_Retrieve and
            ' wp_Edit can later find this follow-up by it.
            ldr_Followup("fupID") = tl_EnquiryID 'Set Enquiry in Followup Datarow.
            ldr_Followup("enqID") = wl_EnquiryID 'Comes from frmEnquiry Class

            'Store Time Format Enqremindon
            If IsDBNull(ldr_Followup("enqRemindOn")) Then
                ' Null goes unquoted into the SQL so the column is cleared; a set reminder is
                ' written as a quoted date plus short time.
                ts_enremindertime = "Null"
            Else
                ts_enremindertime = "'" & Format(ldr_Followup("enqRemindOn"), "yyyy-MM-dd") & " " & FormatDateTime(CDate(ldr_Followup("enqRemindOn")), DateFormat.ShortTime) & "'"
            End If
            ' Copies the new follow-up's reminder settings and next date and time into the lead's
            ' Enquiry row. Values come from the row just built, with single quotes doubled in the
            ' remarks text.
            tobjTransaction.UpdateStatement("UPDATE Enquiry SET  enqIsReminderNeeded =" & IIf(ldr_Followup("enqIsReminderNeeded") = True, 1, 0) & ",enqRemindBefore_syscID=" & _
                                IIf(IsDBNull(ldr_Followup("enqRemindBefore_syscID")), 0, ldr_Followup("enqRemindBefore_syscID")) & ",enqRemindOn=" & ts_enremindertime & ",enqNextFupDate='" & _
                                 Format(ldr_Followup("fupNextDate"), "yyyy/MM/dd") & "'" & ",enqNextFupTime='" & _
                                   FormatDateTime(CDate(tdt_fupnextrtime.ToShortTimeString), DateFormat.ShortTime) & "'" & ",enqNextFupRemarks= '" & _
                              Trim(txtFupRemarks.Text.Replace("'", "''")) & "'" & " WHERE enqID=" & wl_EnquiryID)

            'Update Reminder After Adding New FollowUp.
            If IsDBNull(ldr_Followup("enqIsReminderNeeded")) = False Then
                ' Only a needed reminder raises bl_ResetTimer; an unchecked box leaves the flag as
                ' an earlier call set it.
                ts_EnqIsReminderNeeded = (ldr_Followup("enqIsReminderNeeded") = True)
                If ts_EnqIsReminderNeeded = True Then
                    bl_ResetTimer = True 'Used In Click Event Of Save Button
                End If
            End If

            ' Datatable for enquiry: the Follow Up screen's list, which is empty until that screen
            ' has loaded it (the lead detail view can add a follow-up before).
            If ObjectForm.dt_followup.Columns.Contains("Lead No") Then
                ' Rows.Find needs a primary key, so Lead No is made the key each time. Find
                ' returns Nothing when the lead is not listed; IndexOf then gives -1 and nothing
                ' is changed. Setting the key throws if Lead No holds duplicates, and that rolls
                ' the save back.
                ObjectForm.dt_followup.PrimaryKey = New DataColumn() {ObjectForm.dt_followup.Columns("Lead No")}
                Dim datarowFollowup As DataRow = ObjectForm.dt_followup.Rows.Find(wl_EnquiryID)
                Dim RowIndex As Int64 = ObjectForm.dt_followup.Rows.IndexOf(datarowFollowup)
                If RowIndex <> -1 Then
                    With ObjectForm.dt_followup
                        ' The listed due date, time and details take the new next follow-up and
                        ' this follow-up's remarks.
                        .Rows(CInt(RowIndex)).Item("Lead No") = wl_EnquiryID
                        .Rows(CInt(RowIndex)).Item("Followup Due Date") = dtpNextFupDate.Value.Date
                        .Rows(CInt(RowIndex)).Item("Next Followup Time") = dtpNextFupTime.Value.ToShortTimeString()
                        .Rows(CInt(RowIndex)).Item("Followup Details") = Trim(txtFupRemarks.Text)
                    End With
                End If
            End If

            Close()
            tobjTransaction.CommitTransaction()
            MsgBox("Followup Saved", MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            tobjTransaction.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Undoes the extra combo row that wp_SetCboType may add. Only when wb_Reload_Type is raised
    ''' are the type list and, through wp_Fill, the Remind Before list filled again.
    ''' </summary>
    Sub wp_Clear() Implements ITransaction.wp_Clear
        Cursor = Cursors.WaitCursor
        Try
            If wb_Reload_Type = True Then
                wp_Fill()
                wb_Reload_Type = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub

    Sub wp_Edit() Implements ITransaction.wp_Edit
        'Edit Method To Edit a Follow Up.
        Dim tl_Enquiryid As Int64
        Dim td_currentfuptime, td_Nextfuptime As DateTime
        Dim td_RemindOn As DateTime?
        Dim ts_enremindertime As String = String.Empty
        Dim ldr_Followup As DataRow
        Dim tl_LatestFollowupid As Long
        Dim datarowFollowup As DataRow
        Dim RowIndex As Int64
        Dim wpl_remindBefore_syscID As Long
        Dim tobjTransaction As New clsDataStore.Access.Transaction()

        Try
            ' Rows.Find needs the caller's table to have a primary key that matches SetFollowupID.
            ' If no row matches, IndexOf gives -1, Rows(-1) throws, and the Catch rolls the
            ' transaction back.
            ldr_Followup = dt_FollowUpDeatil.Rows.Find(wl_FollowupID)
            tobjTransaction.BeginTransaction()
            RowIndex = dt_FollowUpDeatil.Rows.IndexOf(ldr_Followup)

            'Updates Value In Datatable For Saving Details After Edit Button Is Clicked, So When Save Button Is Clicked Data Is Updated In Datatable.
            With dt_FollowUpDeatil
                ' The form's values overwrite the in-memory row first. The SQL below is then built
                ' from that row rather than from the controls.
                .Rows(CInt(RowIndex)).Item("fupDate") = Format(dtpFupDate.Value.Date, "yyyy-MM-dd")
                .Rows(CInt(RowIndex)).Item("fupTime") = FormatDateTime(CDate(dtpFupTime.Value.ToShortTimeString), DateFormat.ShortTime)

                If IsNothing(cboFupType.SelectedValue) Then
                    dt_FollowUpDeatil.Rows(CInt(RowIndex)).Item("fupType_usrcID") = 0
                    dt_FollowUpDeatil.Rows(CInt(RowIndex)).Item("fuptype_name") = ""
                Else
                    dt_FollowUpDeatil.Rows(CInt(RowIndex)).Item("fupType_usrcID") = cboFupType.SelectedValue
                    dt_FollowUpDeatil.Rows(CInt(RowIndex)).Item("fuptype_name") = cboFupType.Text
                End If

                dt_FollowUpDeatil.Rows(CInt(RowIndex)).Item("fupRemarks") = Trim(txtFupRemarks.Text)
                .Rows(CInt(RowIndex)).Item("fupNextDate") = Format(dtpNextFupDate.Value.Date, "yyyy/MM/dd")
                .Rows(CInt(RowIndex)).Item("fupNextTime") = FormatDateTime(CDate(dtpNextFupTime.Value.ToShortTimeString), DateFormat.ShortTime)
                dt_FollowUpDeatil.Rows(CInt(RowIndex)).Item("fupNextRemarks") = Trim(txtNextFupRemarks.Text)
                ObjectForm.gs_nextfupdate = CDate(Format(dtpNextFupDate.Value.Date, "yyyy/MM/dd"))
                dt_FollowUpDeatil.Rows(CInt(RowIndex)).Item("enqIsReminderNeeded") = chkRemindme.Checked

                'As in wp_Add: no Remind Before without Remind me.
                wpl_remindBefore_syscID = CLng(IIf(chkRemindme.Checked = False OrElse IsNothing(cboRemindBefore.SelectedValue), 0, cboRemindBefore.SelectedValue))
                ' wf_SetReminder returns Nothing when Remind me is unchecked. The SQL text then
                ' becomes NULL, and the row's enqRemindOn becomes DBNull.
                If wf_SetReminder() IsNot Nothing Then
                    td_RemindOn = wf_SetReminder()
                    ts_enremindertime = "'" & Format(td_RemindOn.Value, "yyyy-MM-dd") & " " & FormatDateTime(td_RemindOn.Value, DateFormat.ShortTime) & "'"
                Else
                    td_RemindOn = Nothing
                    If IsNothing(td_RemindOn) Then
                        ts_enremindertime = "NULL"

                    End If
                End If
                .Rows(CInt(RowIndex)).Item("enqRemindBefore_syscID") = wpl_remindBefore_syscID
                .Rows(CInt(RowIndex)).Item("enqRemindOn") = If(td_RemindOn.HasValue, CObj(td_RemindOn.Value), DBNull.Value)

                ' Times read back from the row are cut to HH:mm, dropping any seconds, before
                ' being written in short-time form.
                td_currentfuptime = CDate(Format(CDate(ldr_Followup("fupTime")), "HH:mm"))
                td_Nextfuptime = CDate(Format(CDate(ldr_Followup("fupNextTime")), "HH:mm"))

                tl_Enquiryid = CLng(ldr_Followup("enqid"))

                'Used To Update followup Table When Edita a followup
                tobjTransaction.UpdateStatement("UPDATE Followup SET " & _
                    "enqid=" & ldr_Followup("enqid") & ",fupdate='" & Format(ldr_Followup("fupDate"), "yyyy-MM-dd") & "',fuptime='" & _
                      FormatDateTime(CDate(td_currentfuptime.ToShortTimeString), DateFormat.ShortTime) & "',fuptype_usrcid=" & _
                      IIf(IsDBNull(ldr_Followup("fupType_usrcID")), 0, ldr_Followup("fupType_usrcID")) & ",fupRemarks='" & _
                            ldr_Followup("fupRemarks").ToString.Replace("'", "''") & "'" & ",fupNextDate='" & Format(ldr_Followup("fupNextDate"), "yyyy/MM/dd") & "',fupNextTime='" & _
                            FormatDateTime(CDate(td_Nextfuptime.ToShortTimeString), DateFormat.ShortTime) & "',fupNextRemarks='" & _
                            ldr_Followup("fupNextRemarks").ToString.Replace("'", "''") & "' WHERE fupid=" & ldr_Followup("fupid"))


                ' Highest fupID of this lead. Example: with follow-ups 12, 15 and 19 for a lead,
                ' editing 19 also updates Enquiry and the Follow Up list. Editing 15 changes only
                ' its FollowUp row and leaves bl_ResetTimer as it was.
                tl_LatestFollowupid = CType(tobjTransaction.GetSingleValue("SELECT MAX(fupID) From FollowUp WHERE enqID=" & ldr_Followup("enqid")), Long)
                'Used To Update Enquiry table Values When Lates Followup is Updated
                If tl_LatestFollowupid = ldr_Followup("fupID") Then
                    tobjTransaction.UpdateStatement("UPDATE Enquiry SET enqNextFupDate='" & IIf(IsDBNull(ldr_Followup("fupnextdate")), "", Format(ldr_Followup("fupNextDate"), "yyyy/MM/dd")) & "'" & ",enqNextFupTime='" & _
                            FormatDateTime(CDate(td_Nextfuptime.ToShortTimeString), DateFormat.ShortTime) & "'" & ",enqNextFupRemarks='" & _
                            ldr_Followup("fupRemarks").ToString.Replace("'", "''") & "'" & " WHERE enqID=" & ldr_Followup("enqid"))
                    'The lead's reminder, as wp_Add stores it; wp_Save then resets the reminder timer.
                    tobjTransaction.UpdateStatement_Param("UPDATE Enquiry SET enqIsReminderNeeded=@p0, enqRemindBefore_syscID=@p1, enqRemindOn=@p2 WHERE enqID=@p3", _
                            ldr_Followup("enqIsReminderNeeded"), ldr_Followup("enqRemindBefore_syscID"), ldr_Followup("enqRemindOn"), ldr_Followup("enqid"))
                    bl_ResetTimer = chkRemindme.Checked
                End If

                'Update the Datatable For a Leads When TO-Do Action From Home Bar is Edited (once the
                'Follow Up screen has loaded it).
                If tl_LatestFollowupid = ldr_Followup("fupID") AndAlso ObjectForm.dt_followup.Columns.Contains("Lead No") Then
                    ' datatable for enquiry 
                    ObjectForm.dt_followup.PrimaryKey = New DataColumn() {ObjectForm.dt_followup.Columns("Lead No")}
                    ' The list lookup key comes from the edited row's enqid, and wl_EnquiryID
                    ' takes that value as well.
                    wl_EnquiryID = tl_Enquiryid
                    datarowFollowup = ObjectForm.dt_followup.Rows.Find(wl_EnquiryID)
                    RowIndex = ObjectForm.dt_followup.Rows.IndexOf(datarowFollowup)
                    If RowIndex <> -1 Then
                        With ObjectForm.dt_followup
                            .Rows(CInt(RowIndex)).Item("Lead No") = wl_EnquiryID
                            .Rows(CInt(RowIndex)).Item("Followup Due Date") = dtpNextFupDate.Value.Date
                            .Rows(CInt(RowIndex)).Item("Next Followup Time") = dtpNextFupTime.Value.ToShortTimeString()
                            .Rows(CInt(RowIndex)).Item("Followup Details") = Trim(txtFupRemarks.Text)
                        End With
                    End If
                End If

            End With

            Close()
            tobjTransaction.CommitTransaction()
            MsgBox("Followup Saved", MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            tobjTransaction.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the type combo to active follow-up types sorted by name and leaves nothing selected.
    ''' It also fills the Remind Before list, so every refill through wp_Clear rebuilds both lists.
    ''' </summary>
    Sub wp_Fill() Implements ITransaction.wp_Fill
        'Used To Fill Combo Followup Type.
        'Used Table usrChild With Parent As FollowUp Type and Active.
        Try
            Dim ls_FUPTypeQuery As String
            ls_FUPTypeQuery = "SELECT usrcID, usrcName from usrChild Where usrpID =" & eUsrParent.FollowupType _
                              & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"
            cboFupType.DataSource = clsDataStore.Access.FillStatement(ls_FUPTypeQuery)
            cboFupType.DisplayMember = "usrcName"
            cboFupType.ValueMember = "usrcID"
            ' The pair of assignments ends with no item selected, so an untouched combo saves type
            ' 0. With an empty list, neither assignment runs.
            If cboFupType.Items.Count > 0 Then
                cboFupType.SelectedIndex = 0
                cboFupType.SelectedIndex = -1
            End If
            wp_FillRemindMe()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        'Retrieve Method is to retrive details at Edit Performs.
        Dim ldr_Followup As DataRow
        Try
            ' Loads the follow-up found by SetFollowupID into the controls. The type combo must
            ' already be filled by wp_Fill, which the Load handler does first, because
            ' wp_SetCboType selects from that list by value.
            ldr_Followup = dt_FollowUpDeatil.Rows.Find(wl_FollowupID)
            'Retrive the Values Saved in Datatable for Edit.
            dtpFupDate.Text = ldr_Followup("fupDate")
            ' The times are set as values: Mono parses a picker's Text only in its own format.
            dtpFupTime.Value = Today.Add(CDate(ldr_Followup("fupTime")).TimeOfDay)
            wp_SetCboType(CLng(ldr_Followup("fupType_usrcID")))
            txtFupRemarks.Text = ldr_Followup("fupRemarks")
            dtpNextFupDate.Value = CType(ldr_Followup("fupNextDate"), Date)
            dtpNextFupTime.Value = Today.Add(CDate(ldr_Followup("fupNextTime")).TimeOfDay)
            txtNextFupRemarks.Text = ldr_Followup("fupNextRemarks")
            ' When this changes the box, the two checkbox handlers enable Remind Before and select
            ' its first entry. The stored value set next then replaces that selection.
            chkRemindme.Checked = CBool(ldr_Followup("enqIsReminderNeeded"))
            ' A stored 0 matches no entry of the list built by wp_FillRemindMe, so nothing stays
            ' selected.
            cboRemindBefore.SelectedValue = CInt(ldr_Followup("enqRemindBefore_syscID"))
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " User defined procedures "

    Private Sub wp_Fill_GridFollowUp()
        'Used To Refresh The Grid of Followupdetails While Loading Form.
        Cursor = Cursors.WaitCursor
        Try
            ' Column order is fixed: wp_AddTableStyle_Fup styles the grid by index, hiding 0
            ' (fupid) and 1 (enqid) and labelling 2 to 5 as date, time, type and notes. The LEFT
            ' JOIN on usrChild keeps follow-ups whose type id matches no row, with an empty type
            ' name.
            Dim ls_Query As String = "SELECT Followup.fupID AS fupid, Followup.enqID AS enqid, " & _
                "Followup.fupDate AS fupdate," & _
                ClsFieldParser.FormatTimeField("Followup.fupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS fupTime, " & _
                "usrChild.usrcName AS fuptype_name, " & _
                "Followup.fupRemarks AS fupRemarks " & _
                " FROM (Followup LEFT JOIN usrChild ON " & _
                  "Followup.fupType_usrcID = usrChild.usrcID) " & _
                 " LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID " & _
                " WHERE Followup.enqID =" & wl_EnquiryID

            grdFollowup.DataSource = clsDataStore.Access.FillStatement(ls_Query)
            grdFollowup.ClearSelection()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetCboType(ByVal TypeId As Integer)
        'Setting FollowupType in Loading Retrieve Method In Edit Mode.
        'The id is an Integer, as the list's usrcID is: on Mono a Long SelectedValue matches no row.
        Cursor = Cursors.WaitCursor
        Try
            Dim ldr_Row As DataRow
            Dim ldt_dt As DataTable
            ' Type 0 means no type was stored. -1 matches no usrcID, so the combo shows nothing.
            If TypeId = 0 Then
                cboFupType.SelectedValue = -1
                Exit Try
            End If
            cboFupType.SelectedValue = TypeId
            ' SelectedIndex stays -1 when the id is not in the active list, for example for a type
            ' made inactive after the follow-up was saved. Its name is then read from usrChild and
            ' a row is appended to the combo's own table, so the old type can be shown and saved
            ' again. wb_Reload_Type makes wp_Clear drop that row later.
            If cboFupType.SelectedIndex = -1 Then
                ldt_dt = CType(cboFupType.DataSource, DataTable)

                ldr_Row = ldt_dt.NewRow

                Dim query As String = "SELECT usrcName FROM usrChild WHERE usrcID=" & TypeId
                Dim ls_usrcname As String = CType(clsDataStore.Access.GetSingleValue(query), String)

                ldr_Row("usrcID") = TypeId
                ldr_Row("usrcName") = ls_usrcname

                ldt_dt.Rows.Add(ldr_Row)
                cboFupType.SelectedValue = TypeId
                wb_Reload_Type = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_CheckRightsOnLoad()
        'Check Rights on Loading Form

        Try
            ' The Add Follow-up Type button is enabled only when the user's profile may view the
            ' PARAMETER module, as read from ProfileRights for ObjectForm.gl_ProfileID. An error
            ' leaves the button as the designer set it.
            Dim qry As String = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PARAMETER & " AND profID = " & ObjectForm.gl_ProfileID
            Dim lb_CanView As Boolean = CType(clsDataStore.Access.GetSingleValue(qry), Boolean)
            If lb_CanView = True Then
                btnAddFollowupType.Enabled = True
            Else
                btnAddFollowupType.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " KeyDown Event "

    Private Sub frmFollowupDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Cursor = Cursors.WaitCursor
        Try
            Dim ReturnVal As Long
            ' Escape asks before closing. Ctrl+S runs the same validation and save as the Save
            ' button, but only while that button is enabled and visible, so the keyboard offers no
            ' save the button does not.
            If e.KeyValue = Keys.Escape Then
                ReturnVal = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ReturnVal = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If

            If e.Control = True Then
                If e.KeyData = (Keys.Control Or Keys.S) Then
                    If btnSave.Enabled = True And btnSave.Visible = True Then
                        If wf_Isvalid() Then
                            wp_Save()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Form Load "

    Private Sub frmFollowupDetails_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        'Setting Values To Different Different Controls When Loading this form.
        Try

            Me.Icon = My.Resources.Resources.GalbetiaLogo
            Cursor = Cursors.WaitCursor
            ' Order matters here. wp_Fill must fill the type list before wp_Retrieve selects from
            ' it. wp_Fill_GridFollowUp must bind the grid before wp_AddTableStyle_Fup styles its
            ' columns by index. wp_setMaxDate sets the date limits before stored dates are loaded.
            wp_CheckRightsOnLoad()
            lblTitleName.Text = pName
            wp_Fill()
            wp_Fill_GridFollowUp()
            wp_AddTableStyle_Fup()
            wp_setMaxDate()
            wp_SetControlEdition()
            wp_SetRemarkLength()

            'When Modify Followup is Pressed
            If wb_EditMode Then
                ' In edit mode nothing is retrieved unless a lead is set, and the title then keeps
                ' its designer text.
                If wl_EnquiryID > 0 Then
                    wp_Retrieve()
                    dtpNextFupDate.Enabled = True
                    dtpNextFupTime.Enabled = True
                    'Remind me and Remind Before stay shown: an edit of the lead's latest follow-up stores them.

                    Me.Text = "Modify Follow Up"
                End If

            Else
                Me.Text = "New Follow Up"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Cursor = Cursors.Arrow
        End Try

    End Sub

    Private Sub wp_AddTableStyle_Fup()
        'Setting Grid Style of Followup Grid Followupdetail 
        Cursor = Cursors.WaitCursor
        Try
            With Me.grdFollowup
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "Date"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 90
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Editions 1 to 3 hide the time column, and edition 1 also hides the type column;
                ' other editions show and size both.
                Select Case lg_Edition

                    Case 1, 2, 3

                        .Columns(3).Visible = False

                    Case Else

                        .Columns(3).HeaderText = "Time"
                        .Columns(3).ReadOnly = True
                        .Columns(3).Resizable = DataGridViewTriState.True
                        .Columns(3).Width = 90
                        .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                End Select

                If lg_Edition = 1 Then
                    .Columns(4).Visible = False
                Else
                    .Columns(4).HeaderText = "Type"
                    .Columns(4).ReadOnly = True
                    .Columns(4).Resizable = DataGridViewTriState.True
                    .Columns(4).Width = 120
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .Columns(5).HeaderText = "Notes"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 220
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_setMaxDate()
        'Used To Set Followup Date and Followup next Date Maximum Value To Current Date and Next Current Date + 1 Year
        Cursor = Cursors.WaitCursor
        Try
            ' Both pickers start no earlier than the lead date. When the license expiry is already
            ' past, the follow-up date may reach the expiry day and the next follow-up date one
            ' year beyond it. Otherwise the follow-up date is capped at today and the next
            ' follow-up date keeps the picker's own maximum.
            dtpFupDate.MinDate = pLeadDate
            dtpNextFupDate.MinDate = pLeadDate
            If lg_LicenseType <> 1 Then 'We do not check validity of downloadable license.
                If CType(og_License.ExpiryDate, Date) < Today.Date Then
                    dtpFupDate.MaxDate = CType(og_License.ExpiryDate, Date)
                    dtpNextFupDate.MaxDate = DateAdd(DateInterval.Year, 1, CType(og_License.ExpiryDate, Date))
                Else
                    dtpFupDate.MaxDate = Today.Date
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Form Closing"

    Private Sub frmFollowupDetails_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clears the lead id and sets ObjectForm.ObjFrmFollowUpDetail to Nothing as the form
            ' closes.
            wl_EnquiryID = 0L
            ObjectForm.ObjFrmFollowUpDetail = Nothing


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Checkchange Event Of Remindme Checkbox"

    Private Sub chkRemindme_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRemindme.CheckStateChanged
        Try
            ' Remind Before is editable only while Remind me is checked.
            ' chkRemindme_CheckedChanged handles the same change and sets the selection.
            If chkRemindme.Checked = True Then
                cboRemindBefore.Enabled = True
            Else
                cboRemindBefore.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Setting Value of RemindOn"

    ''' <summary>
    ''' Builds the reminder moment from the next follow-up date and time and the Remind Before id,
    ''' whose labels come from wp_FillRemindMe. Ids 4 to 10 shift the time and keep the next
    ''' follow-up date; ids 11 to 15 move the date back and keep the time.
    ''' </summary>
    Private Function wf_SetReminder() As DateTime?
        'This Function Set Leads Reminder Time.
        Dim ti_Hrs As Integer
        Dim tdt_date As Date
        Try
            If chkRemindme.Checked = True Then 'Trasaction Date With RemindTime            
                ti_Hrs = cboRemindBefore.SelectedValue
                ' Starts as the next follow-up date at midnight. An id that matches no case, such
                ' as 0 when nothing is selected, returns that midnight value unchanged.
                tdt_date = Format(dtpNextFupDate.Value, "yyyy/MM/dd")
                Select Case ti_Hrs   'Selecting Time.

                    ' Next follow-up at 10:00: id 4 gives 09:55, id 7 gives 09:00, id 9 gives
                    ' 08:00, id 10 gives 06:00 and id 8 keeps 10:00, all on the next follow-up
                    ' date. Only the short time of the shifted value is kept.
                    Case 4

                        ld_RemindTime = dtpNextFupTime.Value.AddMinutes(-5)
                        tdt_date = CDate(tdt_date & " " & FormatDateTime(ld_RemindTime, DateFormat.ShortTime))

                    Case 5
                        ld_RemindTime = dtpNextFupTime.Value.AddMinutes(-10)
                        tdt_date = CDate(tdt_date & " " & FormatDateTime(ld_RemindTime, DateFormat.ShortTime))

                    Case 6
                        ld_RemindTime = dtpNextFupTime.Value.AddMinutes(-30)
                        tdt_date = CDate(tdt_date & " " & FormatDateTime(ld_RemindTime, DateFormat.ShortTime))

                    Case 7
                        ld_RemindTime = dtpNextFupTime.Value.AddHours(-1)
                        tdt_date = CDate(tdt_date & " " & FormatDateTime(ld_RemindTime, DateFormat.ShortTime))

                    Case 8
                        ld_RemindTime = dtpNextFupTime.Value
                        tdt_date = CDate(tdt_date & " " & FormatDateTime(ld_RemindTime, DateFormat.ShortTime))

                    Case 9
                        ld_RemindTime = dtpNextFupTime.Value.AddHours(-2)
                        tdt_date = CDate(tdt_date & " " & FormatDateTime(ld_RemindTime, DateFormat.ShortTime))

                    Case 10
                        ld_RemindTime = dtpNextFupTime.Value.AddHours(-4)
                        tdt_date = CDate(tdt_date & " " & FormatDateTime(ld_RemindTime, DateFormat.ShortTime))

                    ' Next follow-up at 10:00: id 11 gives 10:00 one day before the next follow-up
                    ' date, id 13 seven days before and id 15 thirty days before.
                    Case 11
                        ld_RemindTime = dtpNextFupDate.Value.AddDays(-1)
                        tdt_date = CDate(FormatDateTime(ld_RemindTime, DateFormat.ShortDate) & " " & FormatDateTime(dtpNextFupTime.Value, DateFormat.ShortTime))

                    Case 12
                        ld_RemindTime = dtpNextFupDate.Value.AddDays(-2)
                        tdt_date = CDate(FormatDateTime(ld_RemindTime, DateFormat.ShortDate) & " " & FormatDateTime(dtpNextFupTime.Value, DateFormat.ShortTime))

                    Case 13
                        ld_RemindTime = dtpNextFupDate.Value.AddDays(-7)
                        tdt_date = CDate(FormatDateTime(ld_RemindTime, DateFormat.ShortDate) & " " & FormatDateTime(dtpNextFupTime.Value, DateFormat.ShortTime))

                    Case 14
                        ld_RemindTime = dtpNextFupDate.Value.AddDays(-15)
                        tdt_date = CDate(FormatDateTime(ld_RemindTime, DateFormat.ShortDate) & " " & FormatDateTime(dtpNextFupTime.Value, DateFormat.ShortTime))

                    Case 15
                        ld_RemindTime = dtpNextFupDate.Value.AddDays(-30)
                        tdt_date = CDate(FormatDateTime(ld_RemindTime, DateFormat.ShortDate) & " " & FormatDateTime(dtpNextFupTime.Value, DateFormat.ShortTime))

                End Select
                Return tdt_date
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ' After the error message the function ends without a Return, so callers get Nothing
            ' and store no reminder time.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

#End Region

#Region "Click Event Of Add Follow Up Type"
    Private Sub btnAddFollowupType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFollowupType.Click
        'Used To Open and Focus Parameter form To add New FollowupType.
        Try
            ' This form closes first, without saving. The parameter form is then created and shown
            ' in the main MDI window, or focused when ObjectForm already holds one. In both cases
            ' its type list is set to Followup Type and its name box is focused.
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Close()
                If IsNothing(ObjectForm.ObjFrmParameter) = True Then
                    ObjectForm.ObjFrmParameter = New frmParameter()
                    ObjectForm.ObjFrmParameter.MdiParent = BasCommon.ow_Main
                    ObjectForm.ObjFrmParameter.Show()
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.FollowupType)
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                Else
                    ObjectForm.ObjFrmParameter.Focus()
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.FollowupType)
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Refresh Followup Type "

    Private Sub btnRefreshFollowupType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnRefreshFollowupType.Click
        'Code To Update the Combobox when it add the new parameter of type Followup Type.
        Try
            Dim ls_FUPTypeQuery As String

            ' Reloads active follow-up types, for example after one was added in the parameter
            ' form, and clears the selection. Unlike wp_Fill it leaves the Remind Before list
            ' alone, and a row appended by wp_SetCboType goes with the old list.
            ls_FUPTypeQuery = "SELECT usrcID, usrcName FROM usrChild WHERE usrpID = " & eUsrParent.FollowupType _
                            & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"
            cboFupType.DataSource = clsDataStore.Access.FillStatement(ls_FUPTypeQuery)
            cboFupType.DisplayMember = "usrcName"
            cboFupType.ValueMember = "usrcID"
            If cboFupType.Items.Count > 0 Then
                cboFupType.SelectedIndex = 0
                cboFupType.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "CheckChanged Event Of Remindme CheckBox"

    Private Sub chkRemindme_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemindme.CheckedChanged
        Try
            ' Checking selects the first row of wp_FillRemindMe's list, id 8 On Time; unchecking
            ' clears the selection.
            If chkRemindme.Checked = True Then
                cboRemindBefore.SelectedIndex = 0
            Else
                cboRemindBefore.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Click Event Of Close Button "

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Save "

    Private Sub wp_Save()

        Dim tdt_currTime As DateTime 'To store system date 
        Dim ts_query As String
        Dim tl_Diff As Long
        Dim tm_Remindme As System.Windows.Forms.Timer
        Dim td_LeadNextReminder As DateTime 'To store the remindme next time from the datatable
        Dim tdt_Table As New DataTable
        Dim tdr_Row As DataRow
        Dim tobj_ConditionBuilder As New ClsConditionBuilder
        Try
            txtNextFupRemarks.Focus()
            tdt_currTime = Now.ToShortTimeString()
            tl_Diff = 0L
            ' SetEditMode sends the save to wp_Edit or wp_Add. Both handle their own errors, so
            ' the steps below run whether or not the save succeeded.
            If wb_EditMode = False Then
                wp_Add()
            Else
                wp_Edit()
            End If
            'After an add or an edit that sets a reminder, the timer of the lead's reminder is reset.
            If pCallingFrm = "My" Then
                tm_Remindme = frmMain.tmrReminder
                If bl_ResetTimer = True Then 'Used in Window/My Followup during adding new fup the timer of lead in the lately added fup is reset.
                    tm_Remindme.Enabled = False 'stop the main remindme timer which checks after every min that wheteher today's lead need to be reminded..
                    ts_query = "SELECT " & ClsFieldParser.FormatTimeField("Enquiry.enqRemindOn", ClsFieldParser.TimeFormat.hhmm, ":") & " as RemindMeOn " & _
                                " FROM Enquiry"
                    tobj_ConditionBuilder.BaseQuery = ts_query
                    tobj_ConditionBuilder.Add(ClsFieldParser.FormatDateField("Enquiry.enqRemindOn", ClsFieldParser.dateformat.yyyyMMdd, "-"), ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, False)
                    tobj_ConditionBuilder.Add("Enquiry.enqIsReminderNeeded", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.BooleanType, True, Nothing, True)
                    tobj_ConditionBuilder.Add("Enquiry.empID ", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
                    tobj_ConditionBuilder.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
                    ts_query = tobj_ConditionBuilder.GetQuery()

                    ts_query += " order by Enquiry.enqRemindOn"

                    tdt_Table = clsDataStore.Access.FillStatement(ts_query)

                    If tdt_Table.Rows.Count > 0 Then
                        ' Rows come ordered by enqRemindOn, so the first one whose hh:mm text
                        ' compares greater than the current time text is the earliest reminder
                        ' still to come.
                        For Each tdr_Row In tdt_Table.Rows()
                            'Get the Value of Leadremindmeon time which is grater then system date and send it for calculating diff.
                            If tdr_Row("RemindMeOn") > (Format(Now, "HH:mm tt")) Then
                                td_LeadNextReminder = tdr_Row("RemindMeOn")
                                Exit For
                            End If
                        Next tdr_Row
                    End If

                    ' Both values hold only a time of day, so the difference is in seconds within
                    ' the day. Example: now 09:00 and next reminder 09:30 give 1800 seconds and an
                    ' interval of 1,800,000 ms. With no later reminder, td_LeadNextReminder keeps
                    ' its default midnight value, the difference is not positive, and the timer
                    ' waits 7,200,000 ms, two hours.
                    tl_Diff = DateDiff(DateInterval.Second, tdt_currTime, td_LeadNextReminder)

                    If tl_Diff <= 0 Then
                        tm_Remindme.Interval = 7200000

                    Else
                        tm_Remindme.Interval = CType(tl_Diff * 1000, Integer)

                    End If
                    tm_Remindme.Enabled = True
                End If
            End If
            'Used in TO-Do Actions Form
            td_LeadNextReminder = Nothing
            ts_query = Nothing
            tdt_currTime = Nothing
            tl_Diff = 0L
            tdr_Row = Nothing
            tdt_Table = Nothing
            'The lead leaves a list of due leads only when its next follow-up is after today.
            lb_RemoveRow = dtpNextFupDate.Value.Date > Today


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Cursor = Cursors.WaitCursor
        Try
            ' wp_Save runs only after validation, so typed type text that matches no list item
            ' stops the save.
            If wf_Isvalid() Then
                wp_Save()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the fixed Remind Before list. The ids map to labels here, and wf_SetReminder turns
    ''' the same ids into offsets, so a new entry needs a matching Case there. Rows are added in
    ''' display order, not id order, so On Time (8) comes first and is what checking Remind me
    ''' selects.
    ''' </summary>
    Private Sub wp_FillRemindMe()
        'Used To Fill Remind Me comboBox when any lead is started.
        Dim dtbl As New DataTable
        Dim ldc_Column As System.Data.DataColumn
        Dim ldr_Row As System.Data.DataRow
        Try
            ldc_Column = New DataColumn
            ldc_Column.DataType = System.Type.GetType("System.Int32")
            ldc_Column.ColumnName = "Id"
            ldc_Column.ReadOnly = True
            ldc_Column.Unique = True
            dtbl.Columns.Add(ldc_Column)

            ldc_Column = New DataColumn
            ldc_Column.DataType = System.Type.GetType("System.String")
            ldc_Column.ColumnName = "ItemName"
            ldc_Column.AutoIncrement = False
            ldc_Column.ReadOnly = False
            ldc_Column.Unique = False
            dtbl.Columns.Add(ldc_Column)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 8
            ldr_Row.Item("ItemName") = "On Time"
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 4
            ldr_Row.Item("ItemName") = "5 Min."
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 5
            ldr_Row.Item("ItemName") = "10 Min."
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 6
            ldr_Row.Item("ItemName") = "30 Min."
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 7
            ldr_Row.Item("ItemName") = "1 Hour"
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 9
            ldr_Row.Item("ItemName") = "2 hours"
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 10
            ldr_Row.Item("ItemName") = "4 hours"
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 11
            ldr_Row.Item("ItemName") = "1 day"
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 12
            ldr_Row.Item("ItemName") = "2 days"
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 13
            ldr_Row.Item("ItemName") = "7 days"
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 14
            ldr_Row.Item("ItemName") = "15 days"
            dtbl.Rows.Add(ldr_Row)

            ldr_Row = dtbl.NewRow()
            ldr_Row.Item("Id") = 15
            ldr_Row.Item("ItemName") = "30 days"
            dtbl.Rows.Add(ldr_Row)

            cboRemindBefore.DataSource = dtbl
            cboRemindBefore.DisplayMember = "ItemName"
            cboRemindBefore.ValueMember = "ID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Set Backcolor "

    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Upgradation Code"

    Private Sub wp_SetRemarkLength()
        Cursor = Cursors.WaitCursor
        Try
            ' Editions 1, 2 to 4, 7, and 5 to 6 limit both remark boxes to 100, 250, 500 and 1000
            ' characters; any other edition keeps the designer limit. The counter then shows
            ' length over limit, for example 0/250 for an empty box in edition 2.
            Select Case lg_Edition
                Case 1
                    txtFupRemarks.MaxLength = 100
                    txtNextFupRemarks.MaxLength = 100
                Case 2, 3, 4
                    txtFupRemarks.MaxLength = 250
                    txtNextFupRemarks.MaxLength = 250
                Case 7
                    txtFupRemarks.MaxLength = 500
                    txtNextFupRemarks.MaxLength = 500
                Case 5, 6
                    txtFupRemarks.MaxLength = 1000
                    txtNextFupRemarks.MaxLength = 1000
            End Select

            lblNotesCount.Text = CType(txtFupRemarks.Text.Length, String) & "/" & CType(txtFupRemarks.MaxLength, String)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetControlEdition()
        Try
            ' Editions 1 and 6 hide the times, the follow-up type, the next remarks and the
            ' reminder controls, and move the remarks up into the freed space. Editions 2 and 3
            ' hide both times and the reminder controls. Other editions keep the designer layout.
            Select Case lg_Edition
                Case 1, 6
                    lblfupRemarks.Location = New Point(33, 63)
                    txtFupRemarks.Location = New Point(101, 61)
                    lblNotesCount.Location = New Point(100, 160)
                    lblFupTime.Visible = False
                    dtpFupTime.Visible = False
                    lblNextFupTime.Visible = False
                    dtpNextFupTime.Visible = False

                    btnAddFollowupType.Visible = False
                    btnRefreshFollowupType.Visible = False
                    lblFuptype.Visible = False
                    cboFupType.Visible = False
                    btnAddFollowupType.Visible = False
                    btnRefreshFollowupType.Visible = False


                    lblNextFupRemarks.Visible = False
                    txtNextFupRemarks.Visible = False

                    chkRemindme.Visible = False
                    cboRemindBefore.Visible = False
                    lblBefore.Visible = False

                Case 2

                    lblFupTime.Visible = False
                    dtpFupTime.Visible = False
                    lblNextFupTime.Visible = False
                    dtpNextFupTime.Visible = False

                    chkRemindme.Visible = False
                    lblBefore.Visible = False
                    cboRemindBefore.Visible = False

                Case 3

                    lblFupTime.Visible = False
                    dtpFupTime.Visible = False
                    lblNextFupTime.Visible = False
                    dtpNextFupTime.Visible = False

                    chkRemindme.Visible = False
                    lblBefore.Visible = False
                    cboRemindBefore.Visible = False

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_TotalCount()
        Cursor = Cursors.WaitCursor
        Try
            ' Adds the history grid's row count to the History tab caption, for example History
            ' (3). Only edition 5 calls it, after the grid is filled or a follow-up is retrieved.
            utcFupDetails.Tabs("History").Text = "History" & " (" & CType(Me.grdFollowup.RowCount, String) & ")"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

   
    Private Sub txtFupRemarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFupRemarks.TextChanged
        Try
            ' Keeps the counter set up by wp_SetRemarkLength in step with each edit of the
            ' remarks.
            lblNotesCount.Text = CType(txtFupRemarks.Text.Length, String) & "/" & CType(txtFupRemarks.MaxLength, String)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
