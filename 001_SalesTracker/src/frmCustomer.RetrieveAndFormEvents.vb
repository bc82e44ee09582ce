' Runs the customer screen's events: it builds the search-by combo, loads one customer and that
' customer's contacts into the detail panel, and routes buttons and shortcut keys to new, save,
' delete, search and close. The selected customer is held in wl_CusID. A grid click sets it,
' wp_Retrieve and the delete button read it, and closing the form sets it back to 0. The contact
' grid stays bound to wodt_CustomerContact, which is emptied and refilled each time a customer is
' retrieved. Most handlers catch any exception, show its message in a critical message box, and
' then put the cursor back to the arrow.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmCustomer
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Variable Declaration "
#End Region

#Region " Tansaction Routine "

  ''' <summary>
  ''' Builds the search-by list in memory rather than reading it from the database: four rows with
  ''' IDs 0 to 3, sorted by their display text, with the Team row taken out for some editions.
  ''' </summary>
  Private Sub wp_FillSearchCombo()
    'Get the list of Category from the package and bind it to
    'the Combo Search By

    Me.Cursor = Cursors.WaitCursor
    Try

      ' The columns are added without a data type, so they default to String, and the IDs 0 to 3
      ' are stored and returned by ValueMember as the strings "0" to "3".
      Dim lo_dt As New DataTable
      lo_dt.Columns.Add.ColumnName = "ID"
      lo_dt.Columns.Add.ColumnName = "SearchByCombo"

      Dim odr_Dr As DataRow

      odr_Dr = lo_dt.NewRow()
      odr_Dr("ID") = 0
      odr_Dr("SearchByCombo") = "(none)"
      lo_dt.Rows.Add(odr_Dr)
      odr_Dr = Nothing

      odr_Dr = lo_dt.NewRow()
      odr_Dr("ID") = 1
      odr_Dr("SearchByCombo") = "Customer Type"
      lo_dt.Rows.Add(odr_Dr)
      odr_Dr = Nothing
      odr_Dr = lo_dt.NewRow()
      odr_Dr("ID") = 2
      odr_Dr("SearchByCombo") = "Region"
      lo_dt.Rows.Add(odr_Dr)
      odr_Dr = Nothing
      odr_Dr = lo_dt.NewRow()
      odr_Dr("ID") = 3
      odr_Dr("SearchByCombo") = "Team"
      lo_dt.Rows.Add(odr_Dr)
      odr_Dr = Nothing

      ' Setting the sort only changes the view; ToTable copies the rows in that sorted order into
      ' a new table, so the bound combo lists them alphabetically by display text.
      lo_dt.DefaultView.Sort = "SearchByCombo ASC"
      lo_dt = lo_dt.DefaultView.ToTable
      'Hides the row Team in the combo for these editions
      Select Case lg_Edition

        ' Editions 2, 3, 4 and 7 all remove the row whose ID is 3. Any other edition value leaves
        ' all four rows in the list.
        Case 2
          gp_RemoveRow_SearchCombo(lo_dt, 3)

        Case 3
          gp_RemoveRow_SearchCombo(lo_dt, 3)

        Case 4
          gp_RemoveRow_SearchCombo(lo_dt, 3)

        Case 7
          gp_RemoveRow_SearchCombo(lo_dt, 3)

      End Select

      ' Binding selects the first row by itself, so SelectedIndex is set to -1 afterwards to start
      ' the combo with nothing chosen.
      cboSearchCombo.DataSource = lo_dt
      cboSearchCombo.ValueMember = "ID"
      cboSearchCombo.DisplayMember = "SearchByCombo"
      cboSearchCombo.SelectedIndex = -1

    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
    End Try
    ' This reset comes after the Try block, so it also runs after an error, once the message box
    ' has been closed.
    Me.Cursor = Cursors.Arrow
  End Sub

  ''' <summary>
  ''' Expects wl_CusID to be set already, as grdCustomer_CellClick does. It runs two queries, one
  ''' for the customer row and one for the contacts. Null columns become empty text, an unchecked
  ''' box, or SelectedValue -1.
  ''' </summary>
  Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
    'Retreves the Customer Details and Populates the data on 
    'the Panels on Click of a row in the Panel 
    Me.Cursor = Cursors.WaitCursor
    Try
      Dim lo_Dt As New DataTable, ls_sql As String
      ''Date -28-06-2006
      ''Purpose - Customer Implementation
      ''To Retrieve Customer Details 
      ls_sql = " SELECT cusID,cusName,cusContactPerson,cusAddress," & _
              "cusEmail,cusWebsite,cusTelNo, cusMobileNo," & _
              "cusType_usrcID,cusRegion_usrcID," & _
              " cusFaxNo,cusRemarks,cusIsActive,cusTax, tID " & _
              " FROM (Customer" & _
              " LEFT JOIN usrChild AS usrReg" & _
              " ON Customer.cusRegion_usrcID = usrReg.usrcID)" & _
              " LEFT JOIN usrChild AS usrType" & _
              " ON Customer.cusType_usrcID = usrType.usrcID" & _
              " WHERE Customer.cusID= " & wl_CusID

      lo_Dt = clsDataStore.Access.FillStatement(ls_sql)

      ' When no row matches, the detail controls are left as they are (a grid click has already
      ' cleared them), but the contact query below still runs.
      If lo_Dt.Rows.Count > 0 Then

        If IsDBNull(lo_Dt.Rows(0)("cusName")) Then
          Me.txtCusName.Text = ""
        Else
          Me.txtCusName.Text = lo_Dt.Rows(0)("cusName")
        End If

        If IsDBNull(lo_Dt.Rows(0)("cusContactPerson")) Then
          Me.txtContactPerson.Text = ""
        Else
          Me.txtContactPerson.Text = lo_Dt.Rows(0)("cusContactPerson")
        End If

        If IsDBNull(lo_Dt.Rows(0)("cusAddress")) Then
          Me.txtCusAddress.Text = ""
        Else
          Me.txtCusAddress.Text = lo_Dt.Rows(0)("cusAddress")
        End If

        If IsDBNull(lo_Dt.Rows(0)("cusTelNo")) Then
          Me.txtCusTelephone.Text = ""
        Else
          Me.txtCusTelephone.Text = lo_Dt.Rows(0)("cusTelNo")
        End If
        If IsDBNull(lo_Dt.Rows(0)("cusMobileNo")) Then
          Me.txtCusMobileNo.Text = ""
        Else
          Me.txtCusMobileNo.Text = lo_Dt.Rows(0)("cusMobileNo")
        End If

        If IsDBNull(lo_Dt.Rows(0)("cusFaxNo")) Then
          Me.txtFaxNo.Text = ""
        Else
          Me.txtFaxNo.Text = lo_Dt.Rows(0)("cusFaxNo")
        End If

        If IsDBNull(lo_Dt.Rows(0)("cusEmail")) Then
          Me.txtCusEmail.Text = ""
        Else
          Me.txtCusEmail.Text = lo_Dt.Rows(0)("cusEmail")
        End If
        If IsDBNull(lo_Dt.Rows(0)("cusWebsite")) Then
          Me.txtCusWebsite.Text = ""
        Else
          Me.txtCusWebsite.Text = lo_Dt.Rows(0)("cusWebsite")
        End If

        ' A null type ID sets SelectedValue to -1 instead of calling wp_SetCboType. Region and
        ' team follow the same rule.
        If IsDBNull(lo_Dt.Rows(0)("cusType_usrcID")) Then
          Me.cboCustomerType.SelectedValue = -1
        Else
          wp_SetCboType(lo_Dt.Rows(0)("cusType_usrcID"))
        End If

        If IsDBNull(lo_Dt.Rows(0)("cusRegion_usrcID")) Then
          Me.cboRegion.SelectedValue = -1
        Else
          wp_SetCboRegion(lo_Dt.Rows(0)("cusRegion_usrcID"))
        End If

        ''Team Implementation
        If IsDBNull(lo_Dt.Rows(0)("tID")) Then
          Me.cboTeam.SelectedValue = -1
        Else
          wp_SetCboTeam(lo_Dt.Rows(0)("tID"))
        End If

        If IsDBNull(lo_Dt.Rows(0)("cusRemarks")) Then
          Me.txtRemarks.Text = ""
        Else
          Me.txtRemarks.Text = lo_Dt.Rows(0)("cusRemarks")
        End If

        ' DataRow.IsNull does the same null check as IsDBNull above. A value that is not null is
        ' converted by VB to Boolean for Checked.
        If lo_Dt.Rows(0).IsNull("cusIsActive") Then
          Me.chkIsActive.CheckState = CheckState.Unchecked
        Else
          Me.chkIsActive.Checked = lo_Dt.Rows(0)("cusIsActive")
        End If

        If lo_Dt.Rows(0).IsNull("cusTax") Then
          Me.txtTax.Text = ""
        Else
          Me.txtTax.Text = lo_Dt.Rows(0)("cusTax")
        End If

        ' Only edition 5 shows the counter. For example, 42 characters of remarks in a box whose
        ' MaxLength is 255 displays "42/255". This must run after txtRemarks has been filled a few
        ' lines above.
        If lg_Edition = 5 Then
          lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength
        End If
      End If

      ''Date -28-06-2006
      ''Purpose - Customer Implementation
      ''Retrieves Customer Contact 
      ls_sql = " SELECT c.cConID,c.cusID,c.cConName,c.cConDesignation," & _
              " c.cConMobile,c.cConTelephone,c.cConEmailID," & _
              " c.cConAddress,0 AS IsDeleted From CustomerContact c LEFT JOIN " & _
              "Customer cu ON cu.cusID=c.cusID" & _
              " WHERE c.cusID= " & wl_CusID

      ' The same table object is emptied and refilled rather than replaced. Clear removes the rows
      ' but keeps the columns, so the contact grid binds to the same instance every time.
      wodt_CustomerContact.Clear()
      clsDataStore.Access.FillStatement(ls_sql, wodt_CustomerContact)
      Me.grdCustomerContact.DataSource = wodt_CustomerContact
      If lg_Edition = 5 Then
        wp_TotalCount()
      End If

      txtCusName.Focus()
      ' Clears the error markers on the name, type and region fields, so an error from an earlier
      ' failed save does not stay on the newly loaded customer.
      Me.errProvider.SetError(txtCusName, "")
      Me.errProvider.SetError(cboCustomerType, "")
      Me.errProvider.SetError(cboRegion, "")

    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
    End Try
    Me.Cursor = Cursors.Arrow
  End Sub

  Private Sub frmCustomer_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
    'Sets the title of the form
    Me.Cursor = Cursors.WaitCursor
    Try
      ' The title is set again on every change of client size, not only when the form loads.
      gp_SetFormTitle(Me, "Customer")
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
    End Try
    Me.Cursor = Cursors.Arrow
  End Sub

  Private Sub frmCustomer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    ' checks for keydown keys
    ' If Ctrl+N is pressed then a new Customer is started
    ' If Ctrl+S is pressed then the Customer is saved
    ' If ESC is pressed it will close the window
    Try
      Dim ll_Ans As Long

      ' Escape is checked on its own, before and separately from the Ctrl shortcuts, and the form
      ' closes only if the user answers Yes.
      If e.KeyValue = Keys.Escape Then
        ll_Ans = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
        If ll_Ans = MsgBoxResult.Yes Then wp_Close()
      End If

      If e.Control Then
        ' The shortcuts compare the full KeyData, so a combination with an extra modifier such as
        ' Ctrl+Shift+N matches none of the cases.
        Select Case e.KeyData
          Case Keys.Control Or Keys.N
            ' A shortcut runs only when its button is both enabled and visible, so the keyboard
            ' obeys the same rights and edition settings that toggle the buttons.
            If btnNew.Enabled = True And btnNew.Visible = True Then
              wp_New()
            End If
          Case Keys.Control Or Keys.S
            ' Saves on Keypress of Ctrl + S 
            If btnSave.Enabled = True And btnSave.Visible = True Then
              ' Moving focus away from the control being edited raises its Leave and Validating
              ' events before wp_Save reads the fields.
              Me.txtRemarks.Focus()
              wp_Save()

            End If
          Case Keys.Control Or Keys.F
            If btnShowSearch.Enabled = True And btnShowSearch.Visible = True Then
              wp_ShowSearch()
            End If

          ' Both the main keyboard plus key and the numeric keypad add key are accepted. The
          ' contact menu opens only on the CustomerContact tab, 10 by 15 pixels from
          ' btnmnuContact.
          Case Keys.Control Or Keys.Oemplus, Keys.Control Or Keys.Add
            Dim ls_SelectedTab As String
            ls_SelectedTab = utcCustomer.SelectedTab.Key
            If ls_SelectedTab = "CustomerContact" Then
              If btnmnuContact.Enabled = True And btnmnuContact.Visible = True Then
                cmsCusContact.Show(Me.btnmnuContact, 10, 15)
              End If
            End If

        End Select
      End If
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
    End Try
  End Sub

  Private Sub frmCustomer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
  End Sub

  Private Sub frmCustomer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' loads initial things in the form viz. sets default icon to the form
    ' The text of the form is "".
    ' Calls the procedures
    '  wp_Fill
    '  wp_AddTableStyles
    ' wp_TableFormatCustomerContact
    ' wp_AddTableStyleCustomerContact
    'wp_FillSearchText
    ' wp_FillSearchCombo
    ' wp_SetControlEdition
    ' wp_SetRemarkLength
    Me.Cursor = Cursors.WaitCursor
    Try

      ' The steps below run in a fixed order: rights are checked before wp_Fill, the grid styles
      ' are set up before the search lists are filled, and the edition changes come after the
      ' search combo exists. Finally restores the cursor even if a step fails.
      Me.Icon = My.Resources.ST_Bg_Icon
      Me.Text = ""
      ' A right-click shows the case menus: Mono's text boxes would show their own edit menu first.
      Me.txtCusName.ContextMenu = Nothing
      Me.txtContactPerson.ContextMenu = Nothing

      ' Brings the search box to the front, so it is drawn above any controls that overlap it.
      Me.SearchBox.BringToFront()

      'Checks the Delete rights On Form Load
      wp_CheckRightsOnLoad()
      wp_Fill()

      wp_AddTableStyles()
      wp_TableFormatCustomerContact()
      wp_AddTableStyleCustomerContact()
      wp_FillSearchText()
      wp_FillSearchCombo()

      ' WP:Change Field according to the Edition Installed
      wp_SetControlEdition()

      wp_SetRemarkLength()
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
    Finally
      Me.Cursor = Cursors.Arrow
    End Try
  End Sub

  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    'calls the save procedure
    Try
      wp_Save()
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
    End Try

  End Sub

  Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
    ' calls the close  procedure
    Try
      wp_Close()
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub
  Private Sub wp_Close()
    'Closes the window
    Try
      Me.Close()

    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
    End Try
  End Sub

  Private Sub frmCustomer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    'closes the form
    Try
      ' Setting the selected customer back to 0 means the delete check sees no selection. Clearing
      ' the shared reference means it no longer points to this closing form.
      wl_CusID = 0
      ObjectForm.ObjFrmCustomer = Nothing
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
    End Try
  End Sub

  ''' <summary>
  ''' Runs in a set order: clear the panel, take the ID from the current row, retrieve the customer,
  ''' then apply the rights checks for that record.
  ''' </summary>
  Private Sub grdCustomer_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdCustomer.CellClick
    'Gets the details of the Customer on the click of a cell 
    'on the grid
    Me.Cursor = Cursors.WaitCursor
    Try
      ' WP:If datagrid is blank, then do nothing
      If grdCustomer.Rows.Count = 0 Then
        'DO NOTHING
      ElseIf grdCustomer.Rows.Count > 0 Then
        wp_Clear()
        ' Reads the first cell, which in wp_ShowAll's query is cusID. The text is converted
        ' implicitly when it is assigned to wl_CusID.
        wl_CusID = grdCustomer.CurrentRow.Cells.Item(0).Value.ToString
        wp_Retrieve()
        wp_CheckRightsOnGridClick()
      End If
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
    Me.Cursor = Cursors.Arrow
  End Sub

  Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
    ' calls the New procedure 
    Try
      wp_New()
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub
  ''' <summary>
  ''' Clears the panel, applies the same rights check as at load, removes the grid selection, and
  ''' switches to the details tab. Edition 5 also refreshes its counts.
  ''' </summary>
  Private Sub wp_New()
    'Opens a new panel
    Try
      wp_Clear()
      wp_CheckRightsOnLoad()
      grdCustomer.ClearSelection()

      Me.utcCustomer.Tabs.Item("CustomerDetails").Selected = True
      If lg_Edition = 5 Then
        wp_TotalCount()
      End If
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub

  Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
    'checks the Rights of Deletio and call the delete procedure
    Dim lcoll_tmp As New Collection
    Try
      ' A value of 0 means no customer is selected, which is the case after closing or before any
      ' grid click.
      If wl_CusID > 0 Then

        If MessageBox.Show("Do you wish to delete selected Customer ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
          ' Immediate Parent
          lcoll_tmp.Add("SELECT COUNT(1) FROM Enquiry WHERE cusID=" & wl_CusID)
          lcoll_tmp.Add("SELECT COUNT(1) FROM QuotationHeader WHERE cusID=" & wl_CusID)
          If clsDataStore.Access.CanDeleteStatements(lcoll_tmp) Then
            wp_Delete()
          Else
            MsgBox("Could not delete Customer" & vbCrLf & "The Selected Customer is being used in one or more of the following modules:" & vbCrLf & " - Lead" & vbCrLf & " - Quotation", MsgBoxStyle.Critical, "SalesTracker")
          End If

        End If
      Else
        MsgBox("Please select customer to delete", MsgBoxStyle.Exclamation, "SalesTracker")
        errProvider.SetError(grdCustomer, "Please select customer to delete")
      End If
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub

  Private Sub btnSearch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch1.Click
    ' calls the search procedure 
    Me.Cursor = Cursors.WaitCursor
    Try

      'Searches all the data on the basis of the Search text
      wp_Search(False)

    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")
      Me.Cursor = Cursors.Arrow

    End Try
    Me.Cursor = Cursors.Arrow

  End Sub
  ''' <summary>
  ''' Loads every customer with no WHERE clause. The joins supply the names for type and region,
  ''' which are labelled "Customer Type" and "Region" as grid column headers.
  ''' </summary>
  Private Sub wp_ShowAll()
    'Would show all the details of the Customer Name View
    Me.Cursor = Cursors.WaitCursor
    Try
      Dim ls_sql As String

      'Date -28-06-2006
      'Purpose - Customer Implementation
      'User Defined Fields
      'Account in Crystal Reports has to be changed Accordingly

      ls_sql = " SELECT cusID,cusName,cusContactPerson,cusAddress," & _
              "cusEmail,cusWebsite,cusTelNo, cusMobileNo," & _
              "usrType.usrcName AS [Customer Type]," & _
              "usrReg.usrcName AS [Region]," & _
              "cusFaxNo,cusRemarks,cusIsActive " & _
              " FROM (Customer" & _
              " LEFT JOIN usrChild AS usrReg ON Customer.cusRegion_usrcID = usrReg.usrcID)" & _
              " LEFT JOIN usrChild AS usrType ON Customer.cusType_usrcID = usrType.usrcID "

      grdCustomer.DataSource = clsDataStore.Access.FillStatement(ls_sql)

      'Unsellecting the sellected row
      grdCustomer.ClearSelection()

    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try

    Me.Cursor = Cursors.Arrow
  End Sub

  Private Sub btnSearchAll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchAll1.Click
    ' calls the search All procedure
    Me.Cursor = Cursors.WaitCursor
    Try

      'Shows all the records in the Grid
      wp_Search(True)

    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
    Me.Cursor = Cursors.Arrow
  End Sub

#End Region

#Region " Field Event Validation Routine "
  Private Sub txtCusName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Try
      Me.errProvider.SetError(txtCusName, "")
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub
#Region " Combo Box Event Routine "
  ''' <summary>
  ''' Any change of selection clears this field's error marker, including one made by code while a
  ''' record is being retrieved.
  ''' </summary>
  Private Sub cboCustomerType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomerType.SelectedIndexChanged
    Try
      Me.errProvider.SetError(cboCustomerType, "")
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub
  Private Sub cboRegion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRegion.SelectedIndexChanged
    Try
      Me.errProvider.SetError(cboRegion, "")
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub
  ''' <summary>
  ''' Keeps a single parameter form in ObjectForm.ObjFrmParameter. If none exists, a new one is
  ''' created as an MDI child of ow_Main and shown. In either case its type combo is set to
  ''' CustomerType and focus moves to the name box.
  ''' </summary>
  Private Sub btnAddCustomerType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCustomerType.Click
    'Opens the Parameter window on the add button click of the Customer Type
    Try

      If IsNothing(ObjectForm.ObjFrmParameter) Then
        ObjectForm.ObjFrmParameter = New frmParameter
        ObjectForm.ObjFrmParameter.MdiParent = ow_Main
        ObjectForm.ObjFrmParameter.Show()

        ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.CustomerType)
        ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
      Else
        ObjectForm.ObjFrmParameter.Focus()
        ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.CustomerType)
        ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
      End If
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub

  Private Sub btnRefreshCustType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshCustType.Click
    'Refreshes the Customer Type Combo
    Try
      ' Passes 1 for customer type. The region refresh button below passes 2.
      wp_RefreshComboBox(1)
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub
  ''' <summary>
  ''' Works the same way as the customer type button, but selects the Region parameter type.
  ''' </summary>
  Private Sub btnAddRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRegion.Click
    'Opens the Region Parameter window on the add button click 
    Try
      If IsNothing(ObjectForm.ObjFrmParameter) Then
        ObjectForm.ObjFrmParameter = New frmParameter
        ObjectForm.ObjFrmParameter.MdiParent = ow_Main
        ObjectForm.ObjFrmParameter.Show()

        ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Region)
        ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
      Else
        ObjectForm.ObjFrmParameter.Focus()
        ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Region)
        ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
      End If
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub
  Private Sub btnRefreshRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshRegion.Click
    'Refreshes the Region Combo Box
    Try
      wp_RefreshComboBox(2)
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub
#End Region

#End Region

  Private Sub btnWww_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWww.Click
    'Opens the website with whcich the Customer is associated
    Try
      Dim ls_URL As String = Trim(txtCusWebsite.Text)
      If Not ls_URL.StartsWith("http://", StringComparison.OrdinalIgnoreCase) AndAlso Not ls_URL.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then ls_URL = "http://" & ls_URL
      Me.Cursor = Cursors.WaitCursor
      wp_ProcessInfo(ls_URL)
      Me.Cursor = Cursors.Arrow
    Catch ex As Exception
      MsgBox(ex.Message(), MsgBoxStyle.Critical, "SalesTracker")

    End Try
  End Sub
End Class
