' Runs the product screen's layout, rights, duplicate checks and floating search panel.
' wp_SetControlEdition hides and moves controls for the login edition. wp_CheckRightsOnLoad fills
' the bw_Add, bw_Modify and bw_Delete flags and sets the buttons from them;
' wp_CheckRightsOnGridClick later reapplies only the modify flag to Save. Search SQL built
' elsewhere goes to wp_FillSearchData, which binds the grid. The search panel is opened by
' wp_ShowSearch and dragged through the ll_mloc point shared by its mouse handlers. Both duplicate
' checks compare against wl_ProdID so the product being edited never counts as its own duplicate.
Partial Public Class frmProduct
    Inherits Form
    Implements ITransaction

    Dim wb_Reload_Type As Boolean = False

    ''' <summary>
    ''' The toolbar renderer can only be set after InitializeComponent, because that call creates
    ''' TlStrip.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Every edition except Enterprise hides the product type, search combo, HSN and unit fields.
    ''' Each then moves the remaining code, price, description and active fields to fixed points so
    ''' no gaps are left. The cursor is reset after the Try, so it returns to an arrow even when an
    ''' error is shown.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        'Purpose                  :Setting the edition wise controls
        'Tables used              :None
        'Algorithm                :
        '                         : 1.In continuation with login form you can get the current login edition id

        Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case enumEdition.Lite
                    ' Lite hides more than the other editions: the active checkbox and the whole
                    ' text-search row also go, leaving only the product name search box.
                    With Me
                        chkIsActive.Visible = False
                        lblSearchText.Visible = False
                        cboSearchText.Visible = False
                        txtSearchValue.Visible = False
                        lblSearchCombo.Visible = False
                        cboSearchCombo.Visible = False
                        cboSearchValue.Visible = False
                        lblProdType.Visible = False
                        cboProductType.Visible = False
                        btnAddProdType.Visible = False
                        btnRefreshProdType.Visible = False
                        lblHSNcode.Visible = False
                        txtHSNCode.Visible = False
                        lblProdUnit.Visible = False
                        txtProdUnit.Visible = False
                        .txtSProductName.Width = 180
                        .btnSearch.Location = New Point(205, 46)
                        .btnSearchAll.Location = New Point(19, 46)
                        .btnSearchClose.Location = New Point(298, 5)
                        ' The height is applied between expanding and collapsing the panel, so the
                        ' expanded size becomes 115 while the panel is left collapsed.
                        .UltraSearch.Width = 350
                        .UltraSearch.Expanded = True
                        .UltraSearch.Height = 115
                        .UltraSearch.Expanded = False
                        ' With the type row hidden, the labels at x 42 and the inputs at x 165 are
                        ' moved up to rows near 63, 94 and 121.
                        .lblProductCode.Location = New Point(42, 63)
                        .txtProCode.Location = New Point(165, 59)
                        .lblPrice.Location = New Point(42, 94)
                        .txtProdPrice.Location = New Point(165, 89)
                        .lblProDescription.Location = New Point(42, 121)
                        .txtProDescription.Location = New Point(165, 118)
                        .chkIsActive.Location = New Point(42, 219)
                    End With
                ' Basic keeps the text-search row visible, placing it at y 44 to 48 under the name
                ' box. Both search buttons drop to y 95 below that row.
                Case enumEdition.Basic
                    With Me
                        lblProdType.Visible = False
                        cboProductType.Visible = False
                        btnAddProdType.Visible = False
                        btnRefreshProdType.Visible = False
                        lblSearchCombo.Visible = False
                        cboSearchCombo.Visible = False
                        cboSearchValue.Visible = False
                        .Label7.Location = New Point(19, 18)
                        .txtSProductName.Location = New Point(105, 15)
                        .lblSearchText.Location = New Point(19, 48)
                        .cboSearchText.Location = New Point(105, 44)
                        .txtSearchValue.Location = New Point(246, 45)
                        .btnSearch.Location = New Point(332, 95)
                        .btnSearchAll.Location = New Point(22, 95)
                        lblHSNcode.Visible = False
                        txtHSNCode.Visible = False
                        lblProdUnit.Visible = False
                        txtProdUnit.Visible = False
                        .lblProductCode.Location = New Point(42, 63)
                        .txtProCode.Location = New Point(165, 59)
                        .lblPrice.Location = New Point(42, 94)
                        .txtProdPrice.Location = New Point(165, 89)
                        .lblProDescription.Location = New Point(42, 121)
                        .txtProDescription.Location = New Point(165, 118)
                        .chkIsActive.Location = New Point(42, 219)
                    End With
                ' Standard, Professional and Premium set the same visibility and positions as
                ' Basic, only in a different order. A layout change for one of these editions must
                ' be copied into each branch.
                Case enumEdition.Standard
                    With Me
                        lblProdType.Visible = False
                        cboProductType.Visible = False
                        btnAddProdType.Visible = False
                        btnRefreshProdType.Visible = False
                        lblSearchCombo.Visible = False
                        cboSearchCombo.Visible = False
                        cboSearchValue.Visible = False
                        lblProdUnit.Visible = False
                        txtProdUnit.Visible = False
                        .Label7.Location = New Point(19, 18)
                        .txtSProductName.Location = New Point(105, 15)
                        .lblSearchText.Location = New Point(19, 48)
                        .cboSearchText.Location = New Point(105, 44)
                        .txtSearchValue.Location = New Point(246, 45)
                        .btnSearch.Location = New Point(332, 95)
                        .btnSearchAll.Location = New Point(22, 95)
                        lblHSNcode.Visible = False
                        txtHSNCode.Visible = False
                        .lblProductCode.Location = New Point(42, 63)
                        .txtProCode.Location = New Point(165, 59)
                        .lblPrice.Location = New Point(42, 94)
                        .txtProdPrice.Location = New Point(165, 89)
                        .lblProDescription.Location = New Point(42, 121)
                        .txtProDescription.Location = New Point(165, 118)
                        .chkIsActive.Location = New Point(42, 219)
                    End With
                Case enumEdition.Professional
                    With Me
                        lblProdType.Visible = False
                        cboProductType.Visible = False
                        btnAddProdType.Visible = False
                        btnRefreshProdType.Visible = False
                        lblSearchCombo.Visible = False
                        cboSearchCombo.Visible = False
                        cboSearchValue.Visible = False
                        lblProdUnit.Visible = False
                        txtProdUnit.Visible = False
                        .Label7.Location = New Point(19, 18)
                        .txtSProductName.Location = New Point(105, 15)
                        .lblSearchText.Location = New Point(19, 48)
                        .cboSearchText.Location = New Point(105, 44)
                        .txtSearchValue.Location = New Point(246, 45)
                        .btnSearch.Location = New Point(332, 95)
                        .btnSearchAll.Location = New Point(22, 95)
                        lblHSNcode.Visible = False
                        txtHSNCode.Visible = False
                        .lblProductCode.Location = New Point(42, 63)
                        .txtProCode.Location = New Point(165, 59)
                        .lblPrice.Location = New Point(42, 94)
                        .txtProdPrice.Location = New Point(165, 89)
                        .lblProDescription.Location = New Point(42, 121)
                        .txtProDescription.Location = New Point(165, 118)
                        .chkIsActive.Location = New Point(42, 219)
                    End With
                Case enumEdition.Premium
                    With Me
                        lblProdType.Visible = False
                        cboProductType.Visible = False
                        btnAddProdType.Visible = False
                        btnRefreshProdType.Visible = False
                        lblSearchCombo.Visible = False
                        cboSearchCombo.Visible = False
                        cboSearchValue.Visible = False
                        lblProdUnit.Visible = False
                        txtProdUnit.Visible = False
                        .Label7.Location = New Point(19, 18)
                        .txtSProductName.Location = New Point(105, 15)
                        .lblSearchText.Location = New Point(19, 48)
                        .cboSearchText.Location = New Point(105, 44)
                        .txtSearchValue.Location = New Point(246, 45)
                        .btnSearch.Location = New Point(332, 95)
                        .btnSearchAll.Location = New Point(22, 95)
                        lblHSNcode.Visible = False
                        txtHSNCode.Visible = False
                        .lblProductCode.Location = New Point(42, 63)
                        .txtProCode.Location = New Point(165, 59)
                        .lblPrice.Location = New Point(42, 94)
                        .txtProdPrice.Location = New Point(165, 89)
                        .lblProDescription.Location = New Point(42, 121)
                        .txtProDescription.Location = New Point(165, 118)
                        .chkIsActive.Location = New Point(42, 219)
                    End With

                ' Enterprise changes nothing, so the designer layout with every field stays in
                ' place.
                Case enumEdition.Enterprise


                Case enumEdition.Enterprise
            End Select
            ' The trial label is shown only on free-trial licences for editions other than Lite.
            ' For any other licence type its visibility is left as designed.
            If lg_LicenseType = eLicenseType.Free_Trial Then
                If lg_Edition = enumEdition.Lite Then
                    lblProTrial.Visible = False
                Else
                    lblProTrial.Visible = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Errors are shown in a message box, and the grid then keeps whatever it showed before.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        'Purpose                  :Filling the grid with query values depend on search criterea

        Try
            Dim lo_Data As DataTable
            lo_Data = clsDataStore.Access.FillStatement(ls_SQL)
            grdProduct.DataSource = lo_Data
            ' Styles are applied after the DataSource is set, so they act on the freshly bound
            ' columns.
            wp_Addtablestyles()
            ' Clearing the selection means no row appears chosen until the user clicks one.
            grdProduct.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' When gl_ProfileID is -1 the whole check is skipped, and the buttons keep their designer
    ''' state.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        'Purpose                  :This sub has to be called in LOAD of the form
        '						  For respective form set the respective MODULE ID
        'Tables used              :Rights

        Try
            If ObjectForm.gl_ProfileID <> -1 Then
                ' The three bw_ flags read below come from this call, made for the Product module.
                wf_CheckModuleRights(g_enmModule.PRODUCT, bw_Add, bw_Modify, bw_Delete)

                ' Save first follows the add flag alone.
                If bw_Add = False Then
                    btnNew.Enabled = False
                    btnSave.Enabled = False
                ElseIf bw_Add = True Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True
                End If

                ' This block only settles the cases where both flags agree; mixed cases keep Save
                ' as the first block set it. For example, Add=False with Modify=True leaves Save
                ' disabled, while Add=True with Modify=False leaves it enabled.
                If bw_Modify = False And bw_Add = False Then
                    btnSave.Enabled = False
                ElseIf bw_Modify = True And bw_Add = True Then
                    btnSave.Enabled = True
                End If

                If bw_Delete = False Then
                    btnDelete.Enabled = False
                ElseIf bw_Delete = True Then
                    btnDelete.Enabled = True
                End If
                ' The add-type button mirrors whether the main menu's mnuParameter tool is
                ' enabled, so both places follow the same permission.
                btnAddProdType.Enabled = ow_Main.utmMenu.Tools("mnuParameter").SharedProps.Enabled

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' This relies on the flags already filled by wp_CheckRightsOnLoad. Once a row is clicked, Save
    ''' follows the modify flag alone and overrides the load-time result: Add=True with Modify=False
    ''' becomes disabled here.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        'Purpose                  :This sub has to be called in the gridClick
        '                         :For respective form set the respective MODULE ID
        'Tables used              :Rights

        Try
            If ObjectForm.gl_ProfileID <> -1 Then
                If bw_Modify = True Then
                    btnSave.Enabled = True
                ElseIf bw_Modify = False Then
                    btnSave.Enabled = False
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The query counts products that share the entered name but have a different ID. For example,
    ''' editing product 7 named Pen, when only product 7 has that name, gives 0 and so True. On an
    ''' exception the message is shown and the function returns False, the default Boolean.
    ''' </summary>
    Private Function wf_CheckDuplicate() As Boolean
        'Purpose                  :Checking the duplicate of the entered product name
        'Returns                  :FALSE -If a product of the same name exists
        '                         :TRUE-If NOT exists
        'Tables used              :Product

        Dim lo_Builder As New ClsConditionBuilder
        Dim ls_SQL As String
        Dim ll_Result As Integer

        Try

            ls_SQL = "SELECT COUNT(*) FROM Product"
            lo_Builder.BaseQuery = ls_SQL
            lo_Builder.Add("prodName", ClsConditionBuilder.ComparisionOperator.Equals, _
                           ClsConditionBuilder.DataType.StringType, txtProName.Text, Nothing, True)
            lo_Builder.Add("prodID", ClsConditionBuilder.ComparisionOperator.NotEquals, _
                           ClsConditionBuilder.DataType.NumericType, wl_ProdID, Nothing, True)

            ls_SQL = lo_Builder.GetQuery()

            ll_Result = clsDataStore.Access.GetSingleValue(ls_SQL)

            If ll_Result > 0 Then
                wf_CheckDuplicate = False
            Else
                wf_CheckDuplicate = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = Nothing
            lo_Builder = Nothing
            ll_Result = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The query is built by hand, doubling single quotes so a name such as O'Neil stays inside the
    ''' string literal. The raw count is returned, and errors are rethrown so the caller decides how
    ''' to report them.
    ''' </summary>
    Private Function wf_DuplicateName() As Long
        'Purpose                  :Checking the duplicate of the entered product name
        'Returns                  :The number of other products with the same name
        'Tables used              :Product

        Dim ls_SQL As String
        Dim ll_Result As Long

        Try
            ls_SQL = "SELECT COUNT(1) FROM Product " & _
                     "WHERE prodName  ='" & txtProName.Text.Replace("'", "''") & "'" & _
                     "And ProdID <> " & wl_ProdID

            ll_Result = clsDataStore.Access.GetSingleValue(ls_SQL)
            wf_DuplicateName = ll_Result

        Catch ex As Exception
            Throw
        Finally
            ls_SQL = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Each panel area is painted as a gradient from gc_BackColor to white, so the panel matches
    ''' the shared background colour.
    ''' </summary>
    Private Sub wp_SetBackColor()
        'Purpose                  :Setting the common backcolor for all the controls
        'Tables used              :None
        'Algorithm                :
        '                         :1.In continuation with common module

        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
            UltraSearch.HeaderCollapsedAppearance.BackColor = gc_BackColor
            UltraSearch.HeaderCollapsedAppearance.BackColor2 = Color.White
            UltraSearch.HeaderExpandedAppearance.BackColor = gc_BackColor
            UltraSearch.HeaderExpandedAppearance.BackColor2 = Color.White
            UltraSearch.ContentAreaAppearance.BackColor = gc_BackColor
            UltraSearch.ContentAreaAppearance.BackColor2 = Color.White
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowSearch.Click
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each call toggles the panel. Opening it places it 600 pixels left of the toolbar's right
    ''' edge and 10 below its top, then focuses the search name box; closing it returns focus to the
    ''' product name.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try
            If UltraSearch.Visible = False Then
                UltraSearch.Visible = True
                UltraSearch.Expanded = True
                UltraSearch.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                txtSProductName.Focus()
            Else
                UltraSearch.Visible = False
                txtProName.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The grab point is stored in panel coordinates, so MouseMove can keep that same point under
    ''' the cursor.
    ''' </summary>
    Private Sub UltraSearch_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles UltraSearch.MouseDown
        Try
            If e.Button = MouseButtons.Left Then ll_mloc = e.Location
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub UltraSearch_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles UltraSearch.MouseMove
        Try
            If e.Button = MouseButtons.Left Then
                ' The panel moves by the cursor's offset from the grab point. For example, grabbed
                ' at (20,10) with the mouse now at (25,12), it moves by (5,2).
                UltraSearch.Location += e.Location - ll_mloc
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A selected value of 0 disables the value box and clears its text; any other value enables it
    ''' for typing.
    ''' </summary>
    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Cursor = Cursors.WaitCursor
        Try
            If cboSearchText.SelectedValue = 0 Then
                txtSearchValue.Enabled = False
                txtSearchValue.BackColor = Color.WhiteSmoke
                txtSearchValue.Text = ""
            Else
                txtSearchValue.Enabled = True
                txtSearchValue.BackColor = Color.White
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only one parameter form is kept, in ObjectForm.ObjFrmParameter. A new one is made an MDI
    ''' child of ow_Main and shown before the product type category is preselected; an existing one
    ''' is only focused, so its current selection is left as it is.
    ''' </summary>
    Private Sub btnAddProdType_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddProdType.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(ObjectForm.ObjFrmParameter) Then
                ObjectForm.ObjFrmParameter = New frmParameter
                ObjectForm.ObjFrmParameter.MdiParent = ow_Main
                ObjectForm.ObjFrmParameter.Show()
                ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.ProductType)
                ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
            Else
                ObjectForm.ObjFrmParameter.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reloading lets product types added in the parameter form appear without reopening this
    ''' screen.
    ''' </summary>
    Private Sub btnRefreshProdType_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefreshProdType.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_FillCombo_ProductType()
            cboProductType.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The list holds only active child rows under the ProductType parent, sorted by name.
    ''' SelectedIndex -1 leaves nothing chosen after the reload.
    ''' </summary>
    Private Sub wp_FillCombo_ProductType()
        Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.ProductType & _
                                   " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboProductType.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboProductType.ValueMember = "usrcID"
            cboProductType.DisplayMember = "usrcName"
            cboProductType.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Value 0 disables and clears the value combo. Value 1 loads product types into it, and other
    ''' values enable it but leave its list unchanged.
    ''' </summary>
    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Cursor = Cursors.WaitCursor
        Try
            If cboSearchCombo.SelectedValue = 0 Then
                cboSearchValue.Enabled = False
                cboSearchValue.SelectedIndex = -1
            Else
                cboSearchValue.Enabled = True
            End If
            If cboSearchCombo.SelectedValue = 1 Then
                wp_fillSearch_Type()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' This uses the same query as wp_FillCombo_ProductType but fills the search value combo, again
    ''' with nothing preselected.
    ''' </summary>
    Private Sub wp_fillSearch_Type()
        Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.ProductType & _
                                   " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Closing only hides the panel, so the entered filters survive and wp_ShowSearch can show it
    ''' again.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchClose.Click
        Cursor = Cursors.WaitCursor
        Try
            UltraSearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

End Class
