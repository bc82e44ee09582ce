' Sets up the enquiry history form's detail grids and the actions on them. wp_GiveHeaderName runs
' queries that can never match a row (WHERE 1 <> 1) to give the form's shared DataTables their
' columns, binds them to the grids, and then calls a styling routine for most grids. Those styling
' routines find columns by position, so each depends on the column order of its SELECT. wp_Clear
' empties the text boxes and clears the rows of the same tables so the bound grids keep their
' columns. The view routines open the file named in the current row of the link, attachment or FTP
' grid. wp_SetIcon picks the toolbar icon and title from CallingFrm and the title team and
' employee IDs, with edition 5 handled apart from all other editions.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Color

Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Styles the seven product columns by index 0 to 6, which must match the column order of the
    ''' product SELECT in wp_GiveHeaderName. If the grid has fewer columns, the index lookup throws,
    ''' and the Catch shows the message instead of passing it on.
    ''' </summary>
    Private Sub wp_AddTableStylesToProduct()
        Try
            ' The header font is set on the grid's default header style, so it applies to every
            ' column, including columns this routine doesn't touch.
            grdProductDetails.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdProductDetails
                .Columns(0).HeaderText = "Product Name"
                .Columns(0).ReadOnly = True
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).Width = 150
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Brand"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 150
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Model"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 170
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                'Quantity
                .Columns(3).HeaderText = "Quantity"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 150
                ' Quantity, Rate and Amount are right-aligned so their digits line up. Description
                ' goes back to left alignment like the text columns.
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                'Rate
                .Columns(4).HeaderText = "Rate"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 150
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                'Amount
                .Columns(5).HeaderText = "Amount"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 180
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                'Description
                .Columns(6).HeaderText = "Description"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 180
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Styles the eight LeadContact columns by position. The LeadContact query gives no aliases, so
    ''' these captions are the only readable headers the grid gets.
    ''' </summary>
    Private Sub wp_AddTableStyleLeadContact()
        Me.Cursor = Cursors.WaitCursor
        Try
            grdLeadContacts.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdLeadContacts
                ' The first two columns hold the enquiry and contact IDs. They are hidden from
                ' view but stay in the bound table, so each row still carries its keys.
                .Columns(0).Visible = False
                .Columns(0).HeaderText = "enqID"
                .Columns(0).Width = 150
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).Visible = False
                .Columns(1).HeaderText = "lConID"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Name"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Designation"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Mobile No"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Telephone No"
                .Columns(5).Width = 150
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Email"
                .Columns(6).Width = 200
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Address"
                .Columns(7).Width = 510
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is restored after the Try block rather than inside it. The Catch does not
        ' rethrow, so the arrow comes back on both the normal path and the error path.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Resets the form for another enquiry. The detail tables are emptied with Clear rather than
    ''' being unbound, so each grid keeps the columns and styles set by wp_GiveHeaderName. The
    ''' product list is unbound by setting its DataSource to Nothing instead.
    ''' </summary>
    Private Sub wp_Clear()
        Try
            txtAddress.Text = ""
            txtAmount.Text = ""
            txtAmountPaid.Text = ""
            txtAttendedBy.Text = ""
            txtBankName.Text = ""
            txtChequeNo.Text = ""
            txtCustomerType.Text = ""
            txtEmailId.Text = ""
            txtEnqContact.Text = ""
            txtEnqDate.Text = ""
            txtEnqEmailid.Text = ""
            txtEnqName.Text = ""
            txtEnqTeleNo.Text = ""
            txtEnqTime.Text = ""
            txtEnquiryNo.Text = ""
            txtIncentive.Text = ""
            txtMobile.Text = ""
            txtMobileNo.Text = ""
            txtName.Text = ""

            txtNextFollowupDate.Text = ""
            txtNextFollowupRemarks.Text = ""
            txtNextFollowupTime.Text = ""

            txtOstatus.Text = ""

            txtPaymentdate.Text = ""
            txtPaymentRemarks.Text = ""
            txtPaymentType.Text = ""
            txtPriority.Text = ""

            picCustomer.Visible = False
            picCustomer.Tag = ""

            txtReason.Text = ""
            txtReferredBy.Text = ""
            txtRemarks.Text = ""
            txtSource.Text = ""
            txtStatusDate.Text = ""
            txtStatusRemarks.Text = ""
            txtTelNo.Text = ""
            txtTotalAmt.Text = ""
            txtWebsite.Text = ""
            txtMore_ContactPerson.Text = ""

            txtRegion.Text = ""
            txtTeam.Text = ""
            txtAssignedTo.Text = ""

            txtEnqRegion.Text = ""
            txtEnqStage.Text = ""

            lstProdEnquiry.DataSource = Nothing
            wl_QhID = 0

            ' DataTable.Clear removes rows only, so the column schema from the WHERE 1 <> 1
            ' queries stays in place for the next fill.
            dt_FollowUpAttachment.Clear()
            dt_FollowupLink.Clear()
            dt_ProductDetail.Clear()
            dt_OrderProductDetail.Clear()
            dt_FollowupDetails.Clear()

            dt_FollowupFTP.Clear()
            odt_Quotation.Clear()
            odt_ReAssign.Clear()
            wodt_LeadContacts.Clear()

            txtTentClosureDate.Text = ""
            txtEnqType.Text = ""

            ' Only edition 5 recalculates its totals through wp_TotalCount after clearing. Other
            ' editions skip that step.
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each query here, apart from the followup one, ends in WHERE 1 &lt;&gt; 1. It returns no rows
    ''' but still yields the aliased columns, which become the grid headers. A failure in any
    ''' section jumps to the Catch, so the sections after it are neither bound nor styled.
    ''' </summary>
    Private Sub wp_GiveHeaderName()
        Dim ls_str As String
        Try
            '--------------Enquiry Attachment-------------
            ls_str = "SELECT eaDate as [Date],eaFileName as [File Name], uc.usrcName AS [Document Type], eaRemarks as [Notes] FROM EnquiryAttachment LEFT JOIN UsrChild AS uc ON uc.usrcID=EnquiryAttachment.eaType_usrcID  WHERE 1 <> 1"
            ' The two-argument FillStatement is given the form's own table, so the grid binds to
            ' the same table object that wp_Clear later clears.
            clsDataStore.Access.FillStatement(ls_str, dt_FollowUpAttachment)
            grdAttachment.DataSource = dt_FollowUpAttachment
            ' Styling comes after binding because the styling routines index grid columns that
            ' binding creates.
            wp_AddTableStyleAttachment()

            ls_str = "SELECT efDate as [Date],efFileName as [File Name],uc.usrcName AS [Document Type], efRemarks as [Notes] FROM EnquiryFTP LEFT JOIN UsrChild AS uc ON uc.usrcID=EnquiryFTP.efType_usrcID  WHERE 1 <> 1"
            clsDataStore.Access.FillStatement(ls_str, dt_FollowupFTP)
            grdFTP.DataSource = dt_FollowupFTP
            wp_AddTableStyleAttachmentS()

            '--------------Enquiry Link-------------
            ls_str = "SELECT elDate As [File Date],elFilePath as [File Path],elFileName as [File Name],elRemarks as [Remarks] FROM EnquiryLink WHERE 1 <> 1"
            clsDataStore.Access.FillStatement(ls_str, dt_FollowupLink)
            ' The link grid gets no styling routine. Its headers are the query aliases, and
            ' wp_ViewLinkfile reads its "File Path" column by that alias.
            grdFollowupLink.DataSource = dt_FollowupLink
            '------------------Product -------------
            ls_str = "SELECT Product.prodName AS [Product Name], Brand.bndName As [Brand], EnquiryProduct.epModel As [Model], " & _
                        " EnquiryProduct.epQuantity AS [Quantity], " & _
                        " EnquiryProduct.epRate AS [Rate], EnquiryProduct.epAmount AS [Amount], EnquiryProduct.epDescription As [Description] " & _
                        "FROM (Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID) INNER JOIN Brand ON Brand.bndID = EnquiryProduct.bndID " & _
                        "WHERE 1 <> 1"
            clsDataStore.Access.FillStatement(ls_str, dt_ProductDetail)
            grdProductDetails.DataSource = dt_ProductDetail
            wp_AddTableStylesToProduct()
            '-----------order product ----------
            ls_str = "SELECT Product.prodName AS [Product Name], Brand.bndName As [Brand], OrderProduct.opModel As [Model], " & _
                        " OrderProduct.opQuantity AS [Quantity], " & _
                        " OrderProduct.opRate AS [Rate], OrderProduct.opAmount AS [Amount], OrderProduct.opDescription AS [Description] " & _
                        "FROM (Product INNER JOIN OrderProduct ON Product.prodID = OrderProduct.prodID) INNER JOIN Brand ON Brand.bndID = OrderProduct.bndID " & _
                        "WHERE 1 <> 1"
            clsDataStore.Access.FillStatement(ls_str, dt_OrderProductDetail)
            grdOrderProduct.DataSource = dt_OrderProductDetail
            wp_AddTableStyleStatus()

            '---------------------Followup -------------
            ls_str = "SELECT Followup.fupDate AS [Date]," & _
            ClsFieldParser.FormatTimeField("Followup.fupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time], " & _
            "usrChild.usrcName AS [Type], Followup.fupRemarks AS [Notes], Followup.fupNextDate AS [Next Date]," & _
            ClsFieldParser.FormatTimeField("Followup.fupNextTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Next Time]" & _
            ",  Employee.empName AS [Followed By], Followup.fupNextRemarks AS [Followup History] " & _
            " FROM (Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID) LEFT JOIN Employee ON Followup.empID = Employee.empID WHERE enqID = " & wl_enqID
            ' The one-argument FillStatement returns a table, and that table is bound directly,
            ' not one of the form's shared tables.
            grdFollowUp.DataSource = clsDataStore.Access.FillStatement(ls_str)
            wp_AddTblStyleFollowup()

            '------------Quotation--------------------
            ls_str = "SELECT  QuotationHeader.qhID AS [QID], QuotationHeader.qhNo AS [Quotation No] ,QuotationHeader.qhDate AS [Date], " & _
                "QuotationHeader.qhNetAmount AS [Amount] " & _
                "FROM QuotationHeader " & _
                "WHERE 1 <> 1 "

            clsDataStore.Access.FillStatement(ls_str, odt_Quotation)
            grdQuotation.DataSource = odt_Quotation
            wp_AddTableStyleQuotation()

            '------------------ReAssign-------------------
            If lg_Edition = 5 Then
                ls_str = "SELECT enqID AS [Lead No],erhDate AS [Date],E1.empName AS [From Employee],E2.empName AS [To Employee], " & _
                         "T1.tName AS [From Team], T2.tName AS [To Team],erhReason As [Reason]  " & _
                         "FROM (((EnquiryReassignHistory LEFT JOIN Employee AS E1 ON EnquiryReassignHistory.empID_From = E1.empID) LEFT JOIN Employee AS E2 ON EnquiryReassignHistory.empID_To = E2.empID) LEFT JOIN Team AS T1 ON EnquiryReassignHistory.tID_From = T1.tID) LEFT JOIN Team AS T2 ON EnquiryReassignHistory.tID_To = T2.tID " & _
                         "WHERE 1 <> 1"
            Else
                ls_str = "SELECT enqID AS [Lead No],erhDate AS [Date],E1.empName AS [From Employee],E2.empName AS [To Employee], " & _
                         "'' AS [From Team], '' AS [To Team],erhReason As [Reason]  " & _
                         "FROM (EnquiryReassignHistory LEFT JOIN Employee AS E1 ON EnquiryReassignHistory.empID_From = E1.empID) LEFT JOIN Employee AS E2 ON EnquiryReassignHistory.empID_To = E2.empID " & _
                         "WHERE 1 <> 1"
            End If
            
            clsDataStore.Access.FillStatement(ls_str, odt_ReAssign)
            grdReAssign.DataSource = odt_ReAssign
            wp_AddTableStyleReassign()
            '-----------LeadContacts ----------

            ls_str = " SELECT c.enqID,c.lConID,c.lConName,c.lConDesignation, c.lConMobile,c.lConTelephone,c.lConEmailID, c.lConAddress " & _
                        "From LeadContact c LEFT JOIN Enquiry e ON e.enqID=c.enqID " & _
                        "WHERE 1 <> 1 "
            clsDataStore.Access.FillStatement(ls_str, wodt_LeadContacts)
            grdLeadContacts.DataSource = wodt_LeadContacts
            wp_AddTableStyleLeadContact()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the linked file with Process.Start, which hands the path to the system's default
    ''' handler for that file type. An empty grid gives a warning instead. GoTo Exit_wp only jumps
    ''' to the end of the sub.
    ''' </summary>
    Private Sub wp_ViewLinkfile()
        Dim ls_str As String
        Try
            If grdFollowupLink.RowCount = 0 Then
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
                GoTo Exit_wp
            ElseIf grdFollowupLink.RowCount > 0 Then
                ' The cell is looked up by the alias "File Path" from the link query, so renaming
                ' that alias breaks this lookup.
                ls_str = grdFollowupLink.CurrentRow.Cells("File Path").Value
                ' File.Exists returns False for a missing, empty or unreachable path, and all of
                ' these lead to the "moved or deleted" message.
                If IO.File.Exists(ls_str) = True Then
                    Dim lo_Process As System.Diagnostics.Process = System.Diagnostics.Process.Start(ls_str)
                    ' Process.Start can return Nothing when no new process is started, hence the
                    ' check. Dispose releases the handle without waiting for or closing the
                    ' program.
                    If lo_Process IsNot Nothing Then lo_Process.Dispose()
                Else
                    MsgBox("Please Check the File Path. File is Moved or Deleted.", MsgBoxStyle.Critical, "SalesTracker")
                End If
            End If
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            GoTo Exit_wp
        End Try
Exit_wp:
    End Sub

    ''' <summary>
    ''' Passes only the stored file name to wo_cpAttachment.ViewFile, along with the Lead module and
    ''' the current enquiry ID. ViewFile uses these to locate the file.
    ''' </summary>
    Private Sub wp_ViewAttachFile()
        Dim ls_str As String
        Try
            If grdAttachment.RowCount = 0 Then
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
                GoTo Exit_wp
            ElseIf grdAttachment.RowCount > 0 Then
                ' Reads the "File Name" alias from the attachment query. The document type and
                ' notes columns are not used here.
                ls_str = grdAttachment.CurrentRow.Cells("File Name").Value
                wo_cpAttachment.ViewFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, ls_str)
            End If
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            GoTo Exit_wp
        End Try
Exit_wp:
    End Sub

    ''' <summary>
    ''' The parameter has no declared type, so it arrives as Object and is converted with CStr. The
    ''' returned table replaces grdEnquiry's source. If the query fails, the grid keeps its previous
    ''' data.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Try
            grdEnquiry.DataSource = clsDataStore.Access.FillStatement(CStr(ls_SQL))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' In edition 5, the icon and title come from CallingFrm. A value that matches no Case leaves
    ''' both as they were. Other editions always show the Organization icon and an employee-based
    ''' title.
    ''' </summary>
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        tspIcon.Image = My.Resources.MyMenu2018
                        tspIcon.ToolTipText = "My"
                        tsptitle.Text = "My Lead History" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                    Case "Team"
                        tspIcon.Image = My.Resources.Team2022
                        tspIcon.ToolTipText = "Team"
                        ' The two checks are not exclusive. With team 3 and employee 7, the
                        ' employee title is written second and wins. When both are 0, the title is
                        ' not set.
                        If wl_Title_TeamID <> 0 Then
                            tsptitle.Text = "Team Lead History" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        End If
                        If wl_Title_empID <> 0 Then
                            tsptitle.Text = "Team Lead History" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                    Case "Adhoc"
                        tspIcon.Image = My.Resources.Adhoc2022
                        tspIcon.ToolTipText = "Adhoc"
                        ' Three combinations are handled: team only, team with employee, and
                        ' employee only. When both IDs are 0, the title is left unchanged.
                        If wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            tsptitle.Text = "Adhoc Lead History" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID <> 0 Then
                            tsptitle.Text = "Adhoc Lead History" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            tsptitle.Text = "Adhoc Lead History" & vbCrLf & ws_Title_empName
                        End If
                    Case "Organization"
                        tspIcon.Image = My.Resources.OrgMenu2018a
                        tspIcon.ToolTipText = "Organization"
                        ' -1 for both IDs is tested first and means all. An employee ID of 0 then
                        ' means all employees of the team. Any other pair, including employee -1
                        ' with a team that is not -1, gives the employee title.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            tsptitle.Text = "Organization Lead History" & vbCrLf & " - ALL - "
                        ElseIf wl_Title_empID = 0 Then
                            tsptitle.Text = "Organization Lead History" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        Else
                            tsptitle.Text = "Organization Lead History" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                End Select
            Else
                tspIcon.Image = My.Resources.OrgMenu2018a
                tspIcon.ToolTipText = "Organization"
                ' Outside edition 5, the team is ignored. An employee ID of -1 shows " - ALL - ",
                ' and any other value shows that employee's name.
                If wl_Title_empID = -1 Then
                    tsptitle.Text = "Organization Lead History" & vbCrLf & " - ALL - "
                Else
                    tsptitle.Text = "Organization Lead History" & vbCrLf & ws_Title_empName
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Gives the form, the toolbar and the collapsed header, expanded header and content area of
    ''' the Infragistics search group box gc_BackColor as their main back color. Each group box
    ''' appearance also gets white as its second color.
    ''' </summary>
    Private Sub wp_SetBackColor()

        Try
            Me.BackColor = gc_BackColor
            Me.TlStrip.BackColor = gc_BackColor

            ultraSearchGrpBox.HeaderCollapsedAppearance.BackColor = gc_BackColor
            ultraSearchGrpBox.HeaderCollapsedAppearance.BackColor2 = Color.White

            ultraSearchGrpBox.HeaderExpandedAppearance.BackColor = gc_BackColor
            ultraSearchGrpBox.HeaderExpandedAppearance.BackColor2 = Color.White

            CType(ultraSearchGrpBox, Infragistics.Win.Misc.UltraGroupBox).ContentAreaAppearance.BackColor = gc_BackColor
            CType(ultraSearchGrpBox, Infragistics.Win.Misc.UltraGroupBox).ContentAreaAppearance.BackColor2 = Color.White

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other two view routines, this one has no GoTo. The wait cursor is restored after
    ''' the Try, and the Catch does not rethrow, so the cursor comes back even when ViewFile fails.
    ''' </summary>
    Private Sub wp_ViewFTP_File()
        Dim ls_str As String
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount = 0 Then
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
            Else
                ls_str = grdFTP.CurrentRow.Cells("File Name").Value
                ' This ViewFile takes the file name first and the module and enquiry ID after it,
                ' which is the reverse of the order wo_cpAttachment.ViewFile uses.
                wo_cpAttachmentS.ViewFile(ls_str, clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
