' Searches leads, lead contacts, customers and customer contacts with one set of criteria (name,
' email, mobile, telephone and an optional region) and shows each result set in its own grid and
' tab. On load it fills the region list, binds every grid to an empty query so the grids get their
' columns, and only then styles those columns by index. A search first checks that at least one
' text box is filled and writes a summary label. It then runs four independent queries, each
' building its conditions from the same controls, rebinding its grid and putting the row count in
' its tab caption. Clearing empties the inputs and rebinds the empty queries, and closing releases
' the shared form reference held in ObjectForm.
Option Strict On
Imports System.ComponentModel
''' <summary>
''' Of the ITransaction members, only wf_Isvalid, wp_Clear and wp_Fill carry code here; the search
''' runs from form events and toolbar buttons rather than through the interface.
''' </summary>
Public Class frmUSearch
    Implements ITransaction

    ''' <summary>
    ''' Runs on every change of client size and passes the fixed caption "Search" to the shared
    ''' title helper; any exception from the helper is shown in a message box instead of leaving the
    ''' event.
    ''' </summary>
    Private Sub frmUSearch_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Search")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Every way of closing ends here (the toolbar button, Escape, or the window's own close box),
    ''' because each of them goes through Form.Close.
    ''' </summary>
    Private Sub frmUSearch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Cursor = Cursors.WaitCursor
        Try
            '--------------------------------------------------------------------------
            'ObjectForm class contains all the instance for all the form.
            'forms uses the property of ObjectForm class to create and use one time instance,
            'when the form is closed the instance variable is made null which releases the memory
            'and is available for Garbage Collection(GC)
            '---------------------------------------------------------------------------
            ObjectForm.go_USearch = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Escape asks for confirmation and closes only on Yes. Ctrl+N and Ctrl+S do the same work as
    ''' the toolbar's Clear and Search buttons and are ignored while the matching button is disabled
    ''' or hidden, so the keyboard obeys the same availability as the toolbar.
    ''' </summary>
    Private Sub frmUSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim ValbtnYesNowh As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "SalesTracker")
                If ValbtnYesNowh = vbYes Then
                    wp_Close()
                End If
            End If
            ' e.Control only says that Ctrl is held; matching on KeyData then needs the exact key
            ' combination, so Ctrl+Shift+S, for example, matches neither case and does nothing.
            If e.Control Then
                Select Case e.KeyData
                    Case Keys.Control Or Keys.N
                        If (tsbClear.Enabled And tsbClear.Visible) Then
                            wp_Clear()
                        End If
                        Exit Select
                    Case Keys.Control Or Keys.S
                        If (tsbSearch.Enabled And tsbSearch.Visible) Then
                            wp_Search()
                        End If
                        Exit Select
                End Select


            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Single exit point used by Escape and the Close button; Close raises FormClosed, which drops
    ''' the shared instance reference.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters: wp_Fill must bind the four empty queries before the
    ''' wp_AddTableStyle_ methods run, because those index Columns(0) upward and the columns exist
    ''' only once a data source with that schema is bound. Styling an unbound grid would fail inside
    ''' that method's own handler and leave its headers unstyled.
    ''' </summary>
    Private Sub frmUSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon

            Me.WindowState = FormWindowState.Maximized
            ' The caption is blanked here; the visible title comes from gp_SetFormTitle in the
            ' resize handler.
            Me.Text = ""
            wp_FillRegion_Search()
            wp_Fill()
            wp_AddTableStyle_Lead()
            wp_AddTableStyle_LeadContact()
            wp_AddTableStyle_Customer()
            wp_AddTableStyle_CustomerContact()
            wp_SetIcon()
            ' The summary label stays empty until the first search that passes validation writes
            ' it.
            lblSearchResult.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Passes when at least one of the four text boxes holds non-blank text after trimming; the
    ''' region combo alone never satisfies it. Example: only a region chosen gives the message
    ''' listing the four fields and False, while an email of " a " gives True. If an exception is
    ''' caught, the function falls through to its end and returns the Boolean default, False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Trim removes surrounding spaces, so a box holding only spaces counts as empty here.
            ' The search methods test the untrimmed text against "", so such a box is still added
            ' as a condition once another field lets validation pass.
            If Trim(txtName.Text) = "" And Trim(txtEmailID.Text) = "" And Trim(txtMobileno.Text) = "" And Trim(txtTelephoneNo.Text) = "" Then
                MsgBox("Please enter either of the following : " & vbNewLine & "-Name" & vbNewLine & "-EmailID " & vbNewLine & "-Mobile No " & vbNewLine & "-Telephone No", MsgBoxStyle.Exclamation, "SalesTracker")
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Loads the region list from the child rows under the region parent group, sorted by name;
    ''' usrcID becomes the combo's SelectedValue, which the searches compare against the lead's or
    ''' customer's region ID.
    ''' </summary>
    Private Sub wp_FillRegion_Search()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The parent ID is the eUsrParent.Region value concatenated into the query text.
            Dim sqlstr As String = " SELECT usrcID,usrcName " & _
                                   " FROM usrChild " & _
                                   " WHERE usrpID= " & eUsrParent.Region & _
                                   " ORDER BY usrcName"
            cboRegion.DataSource = clsDataStore.Access.FillStatement(sqlstr)
            cboRegion.ValueMember = "usrcID"
            cboRegion.DisplayMember = "usrcName"
            ' Binding a non-empty list makes its first item current, so the index is reset to -1;
            ' with nothing selected, SelectedValue is Nothing and no search adds a region filter
            ' until the user picks one.
            cboRegion.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only the tooltip of the tspIcon strip item is set; no image is assigned here.
            tspIcon.ToolTipText = "Organization"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    ''' <summary>
    ''' Returns the form to its just-loaded state: inputs emptied, region deselected, grids rebound
    ''' to empty results through wp_Fill, tab captions stripped of their counts and the summary
    ''' label blanked.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Me.Cursor = Cursors.WaitCursor
        Try
            txtName.Text = ""
            txtEmailID.Text = ""
            txtMobileno.Text = ""
            txtTelephoneNo.Text = ""
            cboRegion.SelectedIndex = -1
            grdLead.ClearSelection()
            grdLeadContact.ClearSelection()
            grdCustomer.ClearSelection()
            grdCustomerContact.ClearSelection()
            wp_Fill()
            ' These tab keys must match the ones the search methods write into; the captions are
            ' restored without the "(n)" count suffix.
            utcSearch.Tabs("Lead").Text = "Lead"
            utcSearch.Tabs("LeadContact").Text = "Lead Contact"
            utcSearch.Tabs("Customer").Text = "Customer"
            utcSearch.Tabs("CustomerContact").Text = "CustomerContact"
            lblSearchResult.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    ''' <summary>
    ''' Binds each grid to a query that returns no rows, which gives every grid its column set
    ''' without reading any data; called at load and from wp_Clear.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_FillGrid_Lead_Blank()
            wp_FillGrid_LeadContact_Blank()
            wp_FillGrid_Customer_Blank()
            wp_FillGrid_CustomerContact_Blank()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub
    ''' <summary>
    ''' Column indexes follow the SELECT list of the lead queries: 0 enqID, 1 enqDate, 2 enqName, 3
    ''' enqEmail, 4 enqMoblie, 5 enqTelephone, 6 Region, 7 tName, 8 Assigned To. Reordering that
    ''' list would put these headers over the wrong data. Widths add up to 1270 pixels, and every
    ''' column is read-only but can be resized by the user.
    ''' </summary>
    Private Sub wp_AddTableStyle_Lead()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The font goes on the grid's default column-header style, so it covers every header,
            ' including any column not styled below.
            grdLead.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdLead
                .Columns(0).HeaderText = "Lead No"
                .Columns(0).Width = 100
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Date"
                .Columns(1).Width = 90
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Name"
                .Columns(2).Width = 180
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Email"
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
                .Columns(5).Width = 180
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Region"
                .Columns(6).Width = 120
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Team"
                .Columns(7).Width = 120
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Assigned To"
                .Columns(8).Width = 180
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same headers and widths as the lead grid, but here indexes 2 to 5 hold the contact's own
    ''' lConName, lConEmailID, lConMobile and lConTelephone, while 0, 1 and 6 to 8 come from the
    ''' joined enquiry.
    ''' </summary>
    Private Sub wp_AddTableStyle_LeadContact()
        Me.Cursor = Cursors.WaitCursor
        Try
            grdLeadContact.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdLeadContact
                .Columns(0).HeaderText = "Lead No"
                .Columns(0).Width = 100
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Date"
                .Columns(1).Width = 90
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Name"
                .Columns(2).Width = 180
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Email"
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
                .Columns(5).Width = 180
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Region"
                .Columns(6).Width = 120
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Team"
                .Columns(7).Width = 120
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Assigned To"
                .Columns(8).Width = 180
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Six columns matching cusName, cusEmail, cusMobileNo, cusTelNo, Region and tName in that
    ''' order, with widths totalling 930 pixels; no ID column is shown, although the search sorts by
    ''' cusID.
    ''' </summary>
    Private Sub wp_AddTableStyle_Customer()
        Me.Cursor = Cursors.WaitCursor
        Try
            grdCustomer.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdCustomer
                .Columns(0).HeaderText = "Customer Name"
                .Columns(0).Width = 180
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Email"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Mobile No"
                .Columns(2).Width = 180
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Telephone No"
                .Columns(3).Width = 180
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Region"
                .Columns(4).Width = 120
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Team"
                .Columns(5).Width = 120
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Seven columns; index 6 is the parent customer's cusName from the joined Customer table and
    ''' gets the widest column, 300 pixels, for a total of 1230.
    ''' </summary>
    Private Sub wp_AddTableStyle_CustomerContact()
        Me.Cursor = Cursors.WaitCursor
        Try
            grdCustomerContact.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdCustomerContact
                .Columns(0).HeaderText = "Name"
                .Columns(0).Width = 180
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Email"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Mobile No"
                .Columns(2).Width = 180
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Telephone No"
                .Columns(3).Width = 180
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Region"
                .Columns(4).Width = 120
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Team"
                .Columns(5).Width = 120
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Customer Name"
                .Columns(6).Width = 300
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Empty binding for the lead grid, used at load and on clear.
    ''' </summary>
    Private Sub wp_FillGrid_Lead_Blank()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' WHERE 1<>1 is never true, so the query returns its full column list with zero rows,
            ' giving the grid the same columns a real lead search produces. The SELECT and joins
            ' must stay identical to wp_SearchBy_Lead, or the styled columns and later results
            ' would differ. The LEFT JOINs keep an enquiry whose employee, team or region ID has
            ' no match, and those columns then come back empty.
            Dim sqlStr As String = " SELECT enq.enqID, enq.enqDate, enq.enqName, enq.enqEmail, enq.enqMoblie,enq.enqTelephone, uc.usrcName AS [Region], " & _
                                      " Team.tName, emp.empName as [Assigned To]" & _
                                      " FROM ((Enquiry enq " & _
                                             " LEFT JOIN Employee emp ON emp.empID=enq.empID)" & _
                                             " LEFT JOIN Team ON Team.tID=enq.tID)" & _
                                             " LEFT JOIN UsrChild uc ON uc.usrcID=enq.enqRegion_usrcID" & _
                                      " WHERE 1<>1 "
            grdLead.DataSource = clsDataStore.Access.FillStatement(sqlStr)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Empty binding for the lead contact grid; its column list must stay in step with
    ''' wp_SearchBy_LeadContact.
    ''' </summary>
    Private Sub wp_FillGrid_LeadContact_Blank()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The query starts from LeadContact and reaches team, employee and region only through
            ' the contact's enquiry, so a contact whose enqID matches no enquiry still appears,
            ' with all of those columns empty.
            Dim sqlStr As String = " SELECT enq.enqID, enq.enqDate, lc.lConName ,lc.lConEmailID, lc.lConMobile, " & _
                                        " lc.lConTelephone, uc.usrcName AS [Region], Team.tName, emp.empName as [Assigned To] " & _
                                       " FROM (((LeadContact lc" & _
                                       " LEFT JOIN Enquiry enq ON enq.enqID=lc.enqID) " & _
                                       " LEFT JOIN Employee emp ON emp.empID=enq.empID)" & _
                                       " LEFT JOIN Team ON Team.tID=enq.tID)" & _
                                       " LEFT JOIN UsrChild uc ON uc.usrcID=enq.enqRegion_usrcID" & _
                                       " WHERE 1 <> 1 "
            grdLeadContact.DataSource = clsDataStore.Access.FillStatement(sqlStr)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Empty binding for the customer grid; its column list must stay in step with
    ''' wp_SearchBy_Customer.
    ''' </summary>
    Private Sub wp_FillGrid_Customer_Blank()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Team and region are joined from the customer row itself, so a customer with no team
            ' or region match still appears, with those columns empty.
            Dim sqlStr As String = " SELECT cusName, cusEmail, cusMobileNo, cusTelNo , uc.usrcName AS [Region], Team.tName" & _
                                  " FROM (Customer AS cus " & _
                                         " LEFT JOIN Team ON Team.tID=Cus.tID)" & _
                                         " LEFT JOIN UsrChild uc ON uc.usrcID=cus.cusRegion_usrcID" & _
                                  " WHERE 1 <> 1 "
            grdCustomer.DataSource = clsDataStore.Access.FillStatement(sqlStr)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Empty binding for the customer contact grid; its column list must stay in step with
    ''' wp_SearchBy_CustomerContact.
    ''' </summary>
    Private Sub wp_FillGrid_CustomerContact_Blank()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A contact's team and region come from its parent customer, not from the contact, so
            ' a contact whose cusID matches no customer shows them empty.
            Dim sqlStr As String = " SELECT cc.cConName, cc.cConEmailID, cc.cConMobile, cc.cConTelephone ,uc.usrcName AS [Region]," & _
                                    " Team.tName, c.cusName " & _
                                      " FROM ((CustomerContact cc" & _
                                             " LEFT JOIN Customer c ON c.cusID = cc.cusID) " & _
                                             " LEFT JOIN Team ON Team.tID=c.tID)" & _
                                             " LEFT JOIN UsrChild uc ON uc.usrcID=c.cusRegion_usrcID" & _
                                      " WHERE 1 <> 1 "
            grdCustomerContact.DataSource = clsDataStore.Access.FillStatement(sqlStr)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toolbar route to wp_Close; Escape reaches the same method after its confirmation prompt.
    ''' </summary>
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' InitializeComponent must run first because it creates TlStrip; the ClsToolbarRenderer
    ''' instance then takes over painting that strip.
    ''' </summary>
    Sub New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub
    ''' <summary>
    ''' Same effect as Ctrl+N; no Enabled check is needed here because a disabled toolbar button
    ''' does not raise Click.
    ''' </summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Repeats the sequence in wp_Search step for step, so any change to the search flow has to be
    ''' made in both places.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Validation runs once for all four grids; if it fails nothing below runs, and the
            ' grids, captions and label keep their previous contents.
            If wf_Isvalid() Then
                ' The label is written before the searches, so it shows the criteria even when a
                ' search later stops on a rejected character.
                wp_SerachResult_Label()
                wp_SearchBy_Lead()
                wp_SearchBy_LeadContact()
                wp_SearchBy_Customer()
                wp_SearchBy_CustomerContact()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds the lead query from the base SELECT plus one condition per non-empty field, rebinds
    ''' grdLead and writes the row count into the Lead tab. Each text value is checked with
    ''' HasSpecialChr first; a rejected value marks that box through epSearch and Exit Try leaves
    ''' the search, so the grid and caption keep their previous state while Finally still runs and
    ''' the cursor is reset.
    ''' </summary>
    Private Sub wp_SearchBy_Lead()
        ' A new builder is created on every call, so conditions never carry over from one search
        ' to the next.
        Dim objcnt As ClsConditionBuilder = New ClsConditionBuilder
        Me.Cursor = Cursors.WaitCursor
        Dim sqlStr As String
        Try
            sqlStr = " SELECT enq.enqID, enq.enqDate, enq.enqName, enq.enqEmail, enq.enqMoblie,enq.enqTelephone, uc.usrcName AS [Region], " & _
                                      " Team.tName, emp.empName as [Assigned To]" & _
                                      " FROM ((Enquiry enq " & _
                                             " LEFT JOIN Employee emp ON emp.empID=enq.empID)" & _
                                             " LEFT JOIN Team ON Team.tID=enq.tID)" & _
                                             " LEFT JOIN UsrChild uc ON uc.usrcID=enq.enqRegion_usrcID"

            ' The base query has no WHERE or ORDER BY; conditions come from the builder, and the
            ' sort order is appended after GetQuery.
            objcnt.BaseQuery = sqlStr
            ' Fields are checked in a fixed order: name, email, mobile, telephone. Processing
            ' stops at the first rejected field, so the boxes after it are neither checked nor
            ' have their marks updated in this pass.
            If txtName.Text <> "" Then
                If HasSpecialChr(txtName.Text) Then
                    epSearch.SetError(txtName, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    ' Clearing the mark on an accepted or empty field removes a warning left by an
                    ' earlier search.
                    epSearch.SetError(txtName, "")
                    ' Replace doubles each single quote, e.g. O'Neil becomes O''Neil, which is how
                    ' a quote is written inside an SQL string literal; the value is matched with
                    ' the builder's Contains operator.
                    objcnt.Add("enqName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtName, "")
            End If
            If txtEmailID.Text <> "" Then
                If HasSpecialChr(txtEmailID.Text) Then
                    epSearch.SetError(txtEmailID, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtEmailID, "")
                    objcnt.Add("enqEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtEmailID.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtEmailID, "")
            End If

            If txtMobileno.Text <> "" Then
                If HasSpecialChr(txtMobileno.Text) Then
                    epSearch.SetError(txtMobileno, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtMobileno, "")
                    objcnt.Add("enqMoblie", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtMobileno.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtMobileno, "")
            End If

            If txtTelephoneNo.Text <> "" Then
                If HasSpecialChr(txtTelephoneNo.Text) Then
                    epSearch.SetError(txtTelephoneNo, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtTelephoneNo, "")
                    objcnt.Add("enqTelephone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtTelephoneNo.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtTelephoneNo, "")
            End If
            ' SelectedValue is Nothing only while no region is chosen (index -1); otherwise it is
            ' passed on as a numeric equality on the enquiry's region ID.
            If Not IsNothing(cboRegion.SelectedValue) Then
                objcnt.Add("enqRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboRegion.SelectedValue, Nothing, True)
            End If

            ' ORDER BY is appended after GetQuery and puts the highest enquiry IDs first, e.g.
            ' 105, 104, 101.
            sqlStr = objcnt.GetQuery
            sqlStr = sqlStr & " ORDER BY enqID Desc "
            grdLead.DataSource = clsDataStore.Access.FillStatement(sqlStr)
            ' A search that returns 12 rows makes the caption "Lead (12)"; wp_Clear puts back the
            ' bare name.
            utcSearch.Tabs("Lead").Text = "Lead (" + CStr(grdLead.RowCount) + ")"
            ' Rebinding can leave a row selected, so the selection is cleared and no row starts
            ' out highlighted.
            grdLead.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' Finally runs on both the normal path and Exit Try; setting the locals to Nothing
            ' only drops their references before the method ends.
            sqlStr = Nothing
            objcnt = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Applies the same pattern to lead contacts: the four boxes filter the contact's own name,
    ''' email, mobile and telephone, while the region filter and the sort use the parent enquiry.
    ''' </summary>
    Private Sub wp_SearchBy_LeadContact()
        Dim objcnt As ClsConditionBuilder = New ClsConditionBuilder
        Me.Cursor = Cursors.WaitCursor
        Dim sqlStr As String
        Try

            sqlStr = " SELECT enq.enqID, enq.enqDate, lc.lConName ,lc.lConEmailID, lc.lConMobile, " & _
                                            " lc.lConTelephone, uc.usrcName AS [Region], Team.tName, emp.empName as [Assigned To] " & _
                                           " FROM (((LeadContact lc" & _
                                           " LEFT JOIN Enquiry enq ON enq.enqID=lc.enqID) " & _
                                           " LEFT JOIN Employee emp ON emp.empID=enq.empID)" & _
                                           " LEFT JOIN Team ON Team.tID=enq.tID)" & _
                                           " LEFT JOIN UsrChild uc ON uc.usrcID=enq.enqRegion_usrcID"
            objcnt.BaseQuery = sqlStr
            If txtName.Text <> "" Then
                If HasSpecialChr(txtName.Text) Then
                    epSearch.SetError(txtName, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtName, "")
                    objcnt.Add("lConName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtName, "")
            End If

            If txtEmailID.Text <> "" Then
                If HasSpecialChr(txtEmailID.Text) Then
                    epSearch.SetError(txtEmailID, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtEmailID, "")
                    objcnt.Add("lc.lConEmailID", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtEmailID.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtEmailID, "")
            End If

            If txtMobileno.Text <> "" Then
                If HasSpecialChr(txtMobileno.Text) Then
                    epSearch.SetError(txtMobileno, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtMobileno, "")
                    objcnt.Add("lc.lConMobile", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtMobileno.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtMobileno, "")
            End If

            If txtTelephoneNo.Text <> "" Then
                If HasSpecialChr(txtTelephoneNo.Text) Then
                    epSearch.SetError(txtTelephoneNo, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtTelephoneNo, "")
                    objcnt.Add("lc.lConTelephone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtTelephoneNo.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtTelephoneNo, "")
            End If

            If Not IsNothing(cboRegion.SelectedValue) Then
                ' Because the enquiry is LEFT JOINed, a contact with no matching enquiry has a
                ' null region here and is dropped whenever a region is chosen, since an equality
                ' test against null is never true.
                objcnt.Add("enq.enqRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboRegion.SelectedValue, Nothing, True)
            End If

            sqlStr = objcnt.GetQuery
            ' Sorting by the enquiry ID lists the contacts of the newest lead first; contacts
            ' within one lead have no further ordering.
            sqlStr = sqlStr & " ORDER BY enq.enqID Desc "

            grdLeadContact.DataSource = clsDataStore.Access.FillStatement(sqlStr)
            ' The caption has no space before the parenthesis, e.g. "Lead Contact(3)".
            utcSearch.Tabs("LeadContact").Text = "Lead Contact(" + CStr(grdLeadContact.RowCount) + ")"
            grdLeadContact.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            sqlStr = Nothing
            objcnt = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Applies the same pattern to customers: cusName, cusEmail, cusMobileNo and cusTelNo take the
    ''' four boxes, and the region filter is on the customer's own cusRegion_usrcID.
    ''' </summary>
    Private Sub wp_SearchBy_Customer()
        Dim objcnt As ClsConditionBuilder = New ClsConditionBuilder
        Me.Cursor = Cursors.WaitCursor
        Dim sqlStr As String
        Try
            sqlStr = " SELECT cusName, cusEmail, cusMobileNo, cusTelNo , uc.usrcName AS [Region], Team.tName" & _
                             " FROM (Customer AS cus " & _
                                    " LEFT JOIN Team ON Team.tID=Cus.tID)" & _
                                    " LEFT JOIN UsrChild uc ON uc.usrcID=cus.cusRegion_usrcID"
            objcnt.BaseQuery = sqlStr
            If txtName.Text <> "" Then
                If HasSpecialChr(txtName.Text) Then
                    epSearch.SetError(txtName, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtName, "")
                    objcnt.Add("cusName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtName, "")
            End If
            If txtEmailID.Text <> "" Then
                If HasSpecialChr(txtEmailID.Text) Then
                    epSearch.SetError(txtEmailID, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtEmailID, "")
                    objcnt.Add("cusEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtEmailID.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtEmailID, "")
            End If

            If txtMobileno.Text <> "" Then
                If HasSpecialChr(txtMobileno.Text) Then
                    epSearch.SetError(txtMobileno, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtMobileno, "")
                    objcnt.Add("cusMobileNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtMobileno.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtMobileno, "")
            End If


            If txtTelephoneNo.Text <> "" Then
                If HasSpecialChr(txtTelephoneNo.Text) Then
                    epSearch.SetError(txtTelephoneNo, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtTelephoneNo, "")
                    objcnt.Add("cusTelNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtTelephoneNo.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtTelephoneNo, "")
            End If

            If Not IsNothing(cboRegion.SelectedValue) Then
                objcnt.Add("cusRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboRegion.SelectedValue, Nothing, True)
            End If

            sqlStr = objcnt.GetQuery
            ' cusID is not in the SELECT list but can still order the rows, so the newest customer
            ' IDs come first.
            sqlStr = sqlStr & " ORDER BY cusID Desc "

            grdCustomer.DataSource = clsDataStore.Access.FillStatement(sqlStr)
            ' When nothing matches, the caption reads "Customer (0)".
            utcSearch.Tabs("Customer").Text = "Customer (" + CStr(grdCustomer.RowCount) + ")"
            grdCustomer.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            sqlStr = Nothing
            objcnt = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Applies the same pattern to customer contacts: the name box matches the contact's cConName,
    ''' not the customer's cusName, and the region comes from the parent customer.
    ''' </summary>
    Private Sub wp_SearchBy_CustomerContact()
        Dim objcnt As ClsConditionBuilder = New ClsConditionBuilder
        Me.Cursor = Cursors.WaitCursor
        Dim sqlStr As String
        Try
            sqlStr = " SELECT cc.cConName, cc.cConEmailID, cc.cConMobile, cc.cConTelephone ,uc.usrcName AS [Region]," & _
                                            " Team.tName, c.cusName " & _
                                              " FROM ((CustomerContact cc" & _
                                                     " LEFT JOIN Customer c ON c.cusID = cc.cusID) " & _
                                                     " LEFT JOIN Team ON Team.tID=c.tID)" & _
                                                     " LEFT JOIN UsrChild uc ON uc.usrcID=c.cusRegion_usrcID"
            objcnt.BaseQuery = sqlStr
            If txtName.Text <> "" Then
                If HasSpecialChr(txtName.Text) Then
                    epSearch.SetError(txtName, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtName, "")
                    objcnt.Add("cConName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtName, "")
            End If

            If txtEmailID.Text <> "" Then
                If HasSpecialChr(txtEmailID.Text) Then
                    epSearch.SetError(txtEmailID, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtEmailID, "")
                    objcnt.Add("cc.cConEmailID", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtEmailID.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtEmailID, "")
            End If

            If txtMobileno.Text <> "" Then
                If HasSpecialChr(txtMobileno.Text) Then
                    epSearch.SetError(txtMobileno, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtMobileno, "")
                    objcnt.Add(" cc.cConMobile", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtMobileno.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtMobileno, "")
            End If

            If txtTelephoneNo.Text <> "" Then
                If HasSpecialChr(txtTelephoneNo.Text) Then
                    epSearch.SetError(txtTelephoneNo, "Search Criteria does not allow following characters:" & vbNewLine & "',*,[,]")
                    Exit Try
                Else
                    epSearch.SetError(txtTelephoneNo, "")
                    objcnt.Add("cc.cConTelephone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtTelephoneNo.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                epSearch.SetError(txtTelephoneNo, "")
            End If


            If Not IsNothing(cboRegion.SelectedValue) Then
                ' With a region chosen, contacts whose customer is missing drop out, because
                ' c.cusRegion_usrcID is null for them.
                objcnt.Add("c.cusRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboRegion.SelectedValue, Nothing, True)
            End If
            sqlStr = objcnt.GetQuery
            ' Contacts are grouped by their customer's ID, newest customer first.
            sqlStr = sqlStr & " ORDER BY c.cusID Desc "
            grdCustomerContact.DataSource = clsDataStore.Access.FillStatement(sqlStr)
            utcSearch.Tabs("CustomerContact").Text = "Customer Contact (" + CStr(grdCustomerContact.RowCount) + ")"
            grdCustomerContact.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            sqlStr = Nothing
            objcnt = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Joins the non-empty inputs in form order, each followed by ", ", then adds the region's
    ''' display text. For example, name "abc" with region "North" gives "Search result for : abc,
    ''' North". It reads the combo's Text rather than its SelectedValue, so it shows the region name
    ''' the user sees.
    ''' </summary>
    Private Sub wp_SerachResult_Label()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim strSearchText As String = ""
            If txtName.Text <> "" Then
                strSearchText = strSearchText & txtName.Text & ", "
            End If
            If txtEmailID.Text <> "" Then
                strSearchText = strSearchText & txtEmailID.Text & ", "
            End If
            If txtMobileno.Text <> "" Then
                strSearchText = strSearchText & txtMobileno.Text & ", "
            End If
            If txtTelephoneNo.Text <> "" Then
                strSearchText = strSearchText & txtTelephoneNo.Text & ", "
            End If
            If cboRegion.Text <> "" Then
                strSearchText = strSearchText & cboRegion.Text
            End If

            lblSearchResult.Text = "Search result for : " & strSearchText
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toolbar route to wp_Search; Ctrl+S calls wp_Search directly.
    ''' </summary>
    Private Sub tsbSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Shared by the Search toolbar button and Ctrl+S. Each of the four searches has its own
    ''' exception handler, so a failure in one shows its message and the searches after it still
    ''' run.
    ''' </summary>
    Private Sub wp_Search()
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() Then
                wp_SerachResult_Label()
                wp_SearchBy_Lead()
                wp_SearchBy_LeadContact()
                wp_SearchBy_Customer()
                wp_SearchBy_CustomerContact()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
