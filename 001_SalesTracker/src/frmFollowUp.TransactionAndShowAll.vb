' The form's transaction side of the follow-up screen resets its fields, loads report header text
' and lists open enquiries into grdEnquiry. btnNew_Click clears through wp_Clear and then drops
' the grid selection. wp_ShowAll builds its query from lg_Edition, CallingFrm, wl_Title_empID and
' wl_Title_TeamID, and stores the result in the shared ObjectForm.dt_followup. wp_SetReportTitle
' fills four private properties backed by ws_ fields. Most routines switch to the wait cursor,
' show any exception in a message box and restore the arrow cursor afterwards.
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form
    Implements ITransaction
#Region "Declarations"
#End Region

    ''' <summary>
    ''' Plain wrapper over ll_RemindEnqID that accepts any Long with no checks.
    ''' </summary>
    Public Property Remind_EnquiryNo() As Long
        Get
            Return ll_RemindEnqID
        End Get
        Set(ByVal Value As Long)
            ll_RemindEnqID = Value
        End Set
    End Property

    ''' <summary>
    ''' wp_ShowAll matches this value against "My", "Coordinator", "Team" and "Organization", and
    ''' any other value adds no filter to the enquiry query.
    ''' </summary>
    Public Property CallingFrm() As String
        Get
            Return ls_callingfrm
        End Get
        Set(ByVal Value As String)
            ls_callingfrm = Value
        End Set
    End Property

    ' -----------------------------------------------------------------------------
    ' Procedure	:	btnClose_Click
    ' 
    ' Description	:	The sub would call the wp_close procedure when clicked on the close button.
    ' 
    ' Parameters	:	ByVal sender As System.Object
    '                 ByVal e As System.EventArgs
    ' 
    ' Returns	:	None
    ' -----------------------------------------------------------------------------


    ' -----------------------------------------------------------------------------
    ' Procedure	:	btnNew_Click
    ' 
    ' Description	:	The sub would clear the text fields when the new button is clicked.
    ' 
    ' Parameters	:	ByVal sender As System.Object
    '                 ByVal e As System.EventArgs
    ' 
    ' Returns	:	None
    ' -----------------------------------------------------------------------------


    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
#Region "btnNew_Click"
        ' The fields are cleared first and wl_enqID is reset to 0 afterwards, so no enquiry stays
        ' marked as current once the form is blank.
        Try
            wp_Clear()
            wl_enqID = 0

            ' Both check boxes and the enquiry grid selection are reset after the fields, which
            ' returns the form to a fully blank state.
            ChkShowAll.Checked = False
            chkShowNextDetail.Checked = False
            grdEnquiry.ClearSelection()
            txtEnqName.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
#End Region 'btnNew_Click
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing goes through wp_Close, which traps its own errors, so this outer handler rarely
        ' reports anything.
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    '''-----------------------------------------------------------------------------
    ''' Procedure	:	wp_Close
    ''' 
    ''' Description	:	The sub would close the form.
    ''' 
    ''' Parameters	:	None
    ''' 
    ''' Returns	:	None
    '''-----------------------------------------------------------------------------
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when grdFollowUp has no rows, flagging the grid and switching to the
    ''' FUFupDetails tab. If an exception is raised before the assignment at the end, the function
    ''' keeps its default value of False.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Me.Cursor = Cursors.WaitCursor
        Try

            If grdFollowUp.RowCount = 0 Then
                MsgBox("Please Select an Followup to Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.ErrFollowUp.SetError(Me.grdFollowUp, "No Followup found")
                utcFollowup.Tabs("FUFupDetails").Selected = True
                wf_Isvalid = False
                ' Exit Function skips the cursor reset at the end, so the arrow cursor is restored
                ' here as well.
                Me.Cursor = Cursors.Arrow
                Exit Function
            End If
            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    Private Sub wp_SetReportTitle()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_datatable As New DataTable
        Dim ls_sql As String
        Try
            ' The ID comes from eSystemSettingsChild.Report_Title, and the query expects exactly
            ' one settings row holding the four header texts.
            ls_sql = "SELECT sscText1, sscText2, sscText3, sscText4 FROM SystemSettingsChild WHERE sscID = " & eSystemSettingsChild.Report_Title & ""
            lo_datatable = clsDataStore.Access.FillStatement(ls_sql)

            ' Each DBNull column becomes "", so report code reading these properties never
            ' receives Nothing. If the query returns no row, Rows(0) throws, a message is shown
            ' and the properties keep their earlier values.
            If IsDBNull(lo_datatable.Rows(0)("sscText1")) Then
                pRtName = ""
            Else
                pRtName = lo_datatable.Rows(0)("sscText1")
            End If

            If IsDBNull(lo_datatable.Rows(0)("sscText2")) Then
                pRtAddress = ""
            Else
                pRtAddress = lo_datatable.Rows(0)("sscText2")
            End If

            If IsDBNull(lo_datatable.Rows(0)("sscText3")) Then
                pRtContact = ""
            Else
                pRtContact = lo_datatable.Rows(0)("sscText3")
            End If

            If IsDBNull(lo_datatable.Rows(0)("sscText4")) Then
                pRtTaxNo = ""
            Else
                pRtTaxNo = lo_datatable.Rows(0)("sscText4")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' These four private properties only pass values through to the ws_ fields that
    ''' wp_SetReportTitle fills.
    ''' </summary>
    Private Property pRtName() As String
        Get
            Return ws_rtName
        End Get
        Set(ByVal Value As String)
            ws_rtName = Value
        End Set
    End Property
    Private Property pRtAddress() As String
        Get
            Return ws_rtAddress
        End Get
        Set(ByVal Value As String)
            ws_rtAddress = Value
        End Set
    End Property
    Private Property pRtContact() As String
        Get
            Return ws_rtContact
        End Get
        Set(ByVal Value As String)
            ws_rtContact = Value
        End Set
    End Property
    Private Property pRtTaxNo() As String
        Get
            Return ws_rtTaxNo
        End Get
        Set(ByVal Value As String)
            ws_rtTaxNo = Value
        End Set
    End Property




    Private Sub wp_Add() Implements ITransaction.wp_Add

    End Sub
    ''' <summary>
    ''' Resets every entry field, sets the closure date to today and wl_QhID to 0, then empties the
    ''' six backing DataTables. DataTable.Clear removes rows but keeps the columns, so controls
    ''' bound to those tables stay bound.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            txtAddress.Text = ""
            txtAttendedBy.Text = ""
            txtEmailId.Text = ""
            txtEnqContact.Text = ""
            txtEnqEmailid.Text = ""
            txtEnqName.Text = ""
            txtEnqTeleNo.Text = ""
            txtEnquiryNo.Text = ""
            txtMobileNo.Text = ""
            txtName.Text = ""
            txtReferredBy.Text = ""
            txtRemarks.Text = ""
            txtTelNo.Text = ""
            txtWebsite.Text = ""
            txtEnqDate.Text = ""
            txtEnqTime.Text = ""
            ' The amount is set to 0 rather than "", so the box shows "0" after clearing.
            txtAmount.Text = 0
            txtNextFollowupDate.Text = ""
            txtNextFollowupRemarks.Text = ""
            txtNextFollowupTime.Text = ""
            txtCustomerType.Text = ""
            txtSource.Text = ""
            txtPriority.Text = ""
            txtMobile.Text = ""
            txtContactPerson.Text = ""
            txtRegion.Text = ""
            lblFiltered.Text = ""
            txtEnqStage.Text = ""
            txtEnqRegion.Text = ""
            picCustomer.Visible = False
            picCustomer.Tag = ""
            ' Passing "" to SetError removes any error icon left on the three grids by earlier
            ' validation.
            ErrFollowUp.SetError(Me.grdFollowUp, "")
            ErrFollowUp.SetError(Me.grdQuotation, "")
            ErrFollowUp.SetError(Me.grdEnquiry, "")
            Me.lstProdEnquiry.DataSource = Nothing
            Me.dtpClosureDate1.Value = Today
            wl_QhID = 0
            Me.dt_FollowUpDetail.Clear()
            Me.dt_FollowUpAttachment.Clear()
            Me.dt_FollowupLink.Clear()
            Me.dt_ProductDetail.Clear()
            Me.dt_FollowupFTP.Clear()
            Me.odt_Quotation.Clear()
            Me.txtEnqType.Text = ""
            Me.TxtTentClosureDate.Text = ""
            txtAssignedTo.Text = ""


            ' The grid is unbound before the blank contact source and its table style are rebuilt,
            ' and the two helper calls run in that order.
            Me.grdContact.DataSource = Nothing
            Call wp_FillGrid_Contact_Blank()
            Call wp_AddContactTableStyle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    Private Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub
    Private Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    ''' <summary>
    ''' Lists enquiries whose enqStatus_syscID is 0, newest first. The LEFT JOIN keeps enquiries
    ''' that have no employee, and those show an empty Assigned To. The next follow-up time is
    ''' formatted as hh:mm, and null follow-up notes become "".
    ''' </summary>
    Private Sub wp_ShowAll()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Sql As String
        Try


            ls_Sql = " SELECT Enquiry.enqID as [Enquiry No], Enquiry.enqDate as [Enquiry Date], " & _
            "Enquiry.enqName as [Name],Enquiry.enqContactPerson,Enquiry.enqAmount,Employee.empName AS [Assigned To], " & _
            "Enquiry.enqAddress as [Address],  Enquiry.enqTelephone as [Telephone]," & _
            "Enquiry.enqNextFupDate AS [Next Followup Date], " & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as [Next Followup Time]," & _
            ClsFieldParser.FieldIsNull("Enquiry.enqNextFupRemarks", "") & " as [Next Followup Notes], Enquiry.enqType_usrcID,Enquiry.enqClosureDate FROM Enquiry " & _
            " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " & _
            " WHERE Enquiry.enqStatus_syscID=0 "


            ' In the Enterprise edition, filters depend on the calling view. For example, with
            ' CallingFrm "Team", wl_Title_TeamID 4 and wl_Title_empID 0, the query adds " AND
            ' Enquiry.tID =4". With wl_Title_empID 7 it also adds " AND Enquiry.empID=7".
            If lg_Edition = enumEdition.Enterprise Then
                Select Case CallingFrm
                    Case "My"
                        ls_Sql = ls_Sql & " AND Enquiry.empID =" & wl_Title_empID
                    Case "Coordinator"
                        ls_Sql = ls_Sql & " AND Enquiry.empID =" & wl_Title_empID
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_Sql = ls_Sql & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_Sql = ls_Sql & " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_Sql = ls_Sql & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization" 'No security yet. Full access to all
                        ' When both IDs are 0, no filter is added and every open enquiry is
                        ' listed. A team ID with employee 0 narrows the list to that team, and a
                        ' non-zero employee narrows it to that employee within the team.
                        If ((wl_Title_empID = 0) And (wl_Title_TeamID = 0)) Then
                            ls_Sql = ls_Sql
                        Else
                            If wl_Title_empID = 0 Then
                                ls_Sql = ls_Sql & " AND Enquiry.tID =" & wl_Title_TeamID
                            Else
                                ls_Sql = ls_Sql & " AND Enquiry.tID =" & wl_Title_TeamID
                                ls_Sql = ls_Sql & " AND Enquiry.empID=" & wl_Title_empID
                            End If
                        End If
                End Select
            Else
                ' In other editions, My uses ObjectForm.gl_EmpID rather than the title employee.
                ' Organization filters on a chosen employee ID above zero, so a zero or negative
                ' wl_Title_empID lists every employee.
                Select Case CallingFrm
                    Case "My"
                        ls_Sql = ls_Sql & " and Enquiry.Empid = " & ObjectForm.gl_EmpID
                    Case "Organization"
                        If wl_Title_empID > 0 Then ls_Sql = ls_Sql & " AND Enquiry.empID=" & wl_Title_empID
                End Select
            End If
            ' Ordering by enquiry ID descending puts the most recently numbered enquiries at the
            ' top of the grid.
            ls_Sql = ls_Sql & " ORDER BY Enquiry.EnqId DESC"

            ' The result replaces the shared ObjectForm.dt_followup, and the grid binds to that
            ' same table, so other code reading it sees this listing.
            ObjectForm.dt_followup = clsDataStore.Access.FillStatement(ls_Sql)
            Me.grdEnquiry.DataSource = ObjectForm.dt_followup
            ' Selection is cleared after binding, so no enquiry appears chosen until the user
            ' picks one.
            Me.grdEnquiry.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
End Class
