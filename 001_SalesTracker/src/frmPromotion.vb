''' <summary>
''' Maintains promotion records and the products linked to each one, with a grid of saved
''' promotions, header fields, and an in-memory product table bound to gridProducts. On load,
''' wp_Fill binds the promotion grid and type combo, wp_DataTable builds and binds dt_Product, and
''' wp_AddtableStyles then styles both grids by column index. Clicking a promotion clears the form
''' and retrieves it, which sets wl_PromoID; Save inserts when wl_PromoID is 0 and updates
''' otherwise. Removing a product only flags its row, and the database sees the change when wp_Add
''' or wp_Edit writes the header and product rows inside one transaction, then refills and clears
''' the form.
''' </summary>
Public Class frmPromotion
    Implements ITransaction
    ''' <summary>
    ''' Key of the promotion shown in the fields, where 0 means a new record: set by wp_Retrieve and
    ''' by wp_Add from InsertStatement's return value, and reset to 0 by wp_Clear and on closing.
    ''' </summary>
    Private wl_PromoID As Long
    ''' <summary>
    ''' Working list of the promotion's products; a PPID of 0 marks a row not yet in
    ''' PromotionProduct, and IsDeleted marks a row the user removed.
    ''' </summary>
    Private dt_Product As DataTable

    ''' <summary>
    ''' Both checks always run, so when both fail, the promotion type message and focus win over the
    ''' product one. An exception shows a message, and the function then ends without a Return,
    ''' which yields False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim lb_Returnvalue As Boolean
        Dim ls_msg As String = ""
        Try
            lb_Returnvalue = True
            ' The grid shows dt_Product through its DefaultView, whose filter hides IsDeleted
            ' rows, so products flagged as removed do not count here.
            If gridProducts.Rows.Count = 0 Then
                lb_Returnvalue = False
                ls_msg = "Please select a Product Name"
                txtPromoNo.Focus()
            End If
            If IsNothing(cboPromoType.SelectedValue) Then
                lb_Returnvalue = False
                ls_msg = "Please select a Promotion Type"
                cboPromoType.Focus()
            End If
            If lb_Returnvalue = False Then
                MsgBox(ls_msg, MsgBoxStyle.Critical, "Error")
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wf_Isvalid()")
        End Try
    End Function

    ''' <summary>
    ''' Saves a new promotion: the header insert, then one PromotionProduct insert per kept row, all
    ''' in one transaction that is rolled back on any exception.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim ldr_rowPro As DataRow
        Dim ll_PromoID, ll_ProductID As Long
        Dim ls_PromoAmount, ls_promNo, ls_promRemark As String
        Dim lTransac As New clsDataStore.Access.Transaction
        Try
            ' Empty boxes become 0 or "", and Val takes the leading number, e.g. "12abc" gives 12
            ' and "abc" gives 0; the result is stored as text because it is concatenated into the
            ' SQL.
            If txtPromoNo.Text = "" Then
                ls_promNo = 0
            Else
                ls_promNo = Val(txtPromoNo.Text)
            End If
            If IsNothing(cboPromoType.SelectedValue) Then
                ll_PromoID = 0
            Else
                ll_PromoID = cboPromoType.SelectedValue
            End If
            If txtPromoRemark.Text = "" Then
                ls_promRemark = ""
            Else
                ' Doubling quotes keeps the remark inside its SQL string literal, e.g. O'Neil is
                ' written as O''Neil.
                ls_promRemark = Trim(txtPromoRemark.Text.Replace("'", "''"))
            End If
            If txtPromoAmount.Text = "" Then
                ls_PromoAmount = 0
            Else
                ls_PromoAmount = Val(txtPromoAmount.Text)
            End If

            lTransac.BeginTransaction()
            ' The returned key becomes wl_PromoID and is the promid of every product row inserted
            ' below; the date is concatenated as text, and the type comes straight from the
            ' combo's SelectedValue.
            wl_PromoID = lTransac.InsertStatement(" INSERT INTO Promotion (promFromDate,promNo,promtype_usrcid,promamount,promremarks) VALUES ('" & _
                                                                                    dtpPromoDate.Value & "'," & ls_promNo & "," & cboPromoType.SelectedValue & "," & ls_PromoAmount & ",'" & _
                                                                                    ls_promRemark & "')")

            ' Rows.Count on the table itself includes rows the view hides, so each row's IsDeleted
            ' flag is tested here.
            For Each ldr_rowPro In dt_Product.Rows
                If ldr_rowPro("IsDeleted") = False Then
                    ll_ProductID = lTransac.InsertStatement("INSERT INTO PromotionProduct(prodid,promid) VALUES (" & ldr_rowPro("ProdID") & "," & wl_PromoID & ")")
                End If
            Next

            ' The refresh follows the commit so the grid shows the new promotion; wp_Clear then
            ' sets wl_PromoID back to 0 so the next Save inserts.
            lTransac.CommitTransaction()
            MsgBox("Record Saved !", MsgBoxStyle.Information, "Record Saved")
            wp_Fill()
            wp_Clear()
        Catch ex As Exception
            lTransac.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Add()")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to new-record mode: the key becomes 0, the product rows are dropped while
    ''' the columns and grid binding stay, and the date becomes today.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            wl_PromoID = 0
            dt_Product.Clear()

            txtPromoAmount.Text = ""
            txtPromoNo.Text = ""
            txtPromoRemark.Text = ""
            dtpPromoDate.Value = Today
            If cboPromoType.Items.Count > 0 Then
                ' Selecting index 0 and then -1 leaves no type chosen, so wf_Isvalid will ask for
                ' one.
                cboPromoType.SelectedIndex = 0
                cboPromoType.SelectedIndex = -1
            End If
            txtPromoNo.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Clear()")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the header and its product rows for wl_PromoID in one transaction; btnDelete_Click
    ''' calls this only after confirmation and a True result from CanDeleteStatements.
    ''' </summary>
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim li_Row As Integer
        Dim ls_SQL As String
        Dim lTransac As New clsDataStore.Access.Transaction
        Try
            lTransac.BeginTransaction()
            ls_SQL = " DELETE FROM Promotion WHERE promID=" & wl_PromoID
            li_Row = lTransac.DeleteStatement(ls_SQL)
            ls_SQL = " DELETE FROM PromotionProduct WHERE promID=" & wl_PromoID
            lTransac.DeleteStatement(ls_SQL)
            lTransac.CommitTransaction()

            ' li_Row is the count from the header delete; when it is 0, no message appears and the
            ' form keeps its contents and key.
            If li_Row > 0 Then
                MsgBox("Record Deleted Succesfully.", MsgBoxStyle.Information)
                wp_Fill()
                wp_Clear()
            End If
        Catch ex As Exception
            lTransac.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Delete()")
        End Try
    End Sub

    ''' <summary>
    ''' Updates the loaded promotion, then brings PromotionProduct in line with dt_Product using
    ''' each row's ppid and IsDeleted flag.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim ldr_rowPro As DataRow
        Dim ll_PromoID, ll_ProductID As Long
        Dim ls_PromoAmount, ls_promNo, ls_promRemark As String
        Dim lTransac As New clsDataStore.Access.Transaction
        Try
            If txtPromoNo.Text = "" Then
                ls_promNo = 0
            Else
                ls_promNo = Val(txtPromoNo.Text)
            End If
            If IsNothing(cboPromoType.SelectedValue) Then
                ll_PromoID = 0
            Else
                ll_PromoID = cboPromoType.SelectedValue
            End If
            If txtPromoRemark.Text = "" Then
                ls_promRemark = ""
            Else
                ls_promRemark = Trim(txtPromoRemark.Text.Replace("'", "''"))
            End If
            If txtPromoAmount.Text = "" Then
                ls_PromoAmount = 0
            Else
                ls_PromoAmount = Val(txtPromoAmount.Text)
            End If
            lTransac.BeginTransaction()
            ' Here the type comes from ll_PromoID, which is 0 when nothing is selected.
            lTransac.UpdateStatement("UPDATE Promotion SET promfromdate ='" & dtpPromoDate.Value & "',promno=" & ls_promNo & ",promtype_usrcid=" & ll_PromoID & ",promamount=" & ls_PromoAmount & ",promremarks='" & ls_promRemark & "' WHERE promID = " & wl_PromoID)

            ' Removed with ppid > 0 deletes the stored row; removed with ppid 0 (added and dropped
            ' in this session) is skipped; kept with ppid 0 is inserted; kept with ppid > 0 has
            ' its prodid rewritten in place.
            For Each ldr_rowPro In dt_Product.Rows
                If ldr_rowPro("IsDeleted") = True Then
                    If ldr_rowPro("ppid") > 0 Then
                        lTransac.DeleteStatement("DELETE FROM PromotionProduct WHERE ppID = " & ldr_rowPro("ppID"))
                    End If
                Else
                    If ldr_rowPro("ppid") = 0 Then
                        ll_ProductID = lTransac.InsertStatement("INSERT INTO PromotionProduct(prodid,promid) VALUES (" & ldr_rowPro("ProdID") & "," & wl_PromoID & ")")
                    ElseIf ldr_rowPro("ppid") > 0 Then
                        lTransac.UpdateStatement(" UPDATE PromotionProduct SET prodid=" & ldr_rowPro("prodid") & " Where ppid=" & ldr_rowPro("ppid"))
                    End If
                End If
            Next

            lTransac.CommitTransaction()
            MsgBox("Record Saved !", MsgBoxStyle.Information, "Record Saved")
            wp_Fill()
            wp_Clear()
        Catch ex As Exception
            lTransac.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Edit()")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the promotion grid and loads the type combo. The inner join lists only promotions
    ''' whose type matches a usrChild row, and the combo holds active usrChild rows whose usrpID is
    ''' 11.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Dim ls_SQL As String = " SELECT Promotion.promID, Promotion.promAmount, usrChild.usrcName FROM usrChild INNER JOIN Promotion ON usrChild.usrcID = Promotion.promType_usrcID"
            ' wp_AddtableStyles addresses these columns by position, so the order promID,
            ' promAmount, usrcName must stay.
            grdPromotion.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

            ls_SQL = " select usrcID,usrcName from usrChild where usrpID = 11 and usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""
            cboPromoType.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboPromoType.DisplayMember = "usrcName"
            cboPromoType.ValueMember = "usrcID"

            If cboPromoType.Items.Count > 0 Then
                cboPromoType.SelectedIndex = 0
                cboPromoType.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Fill()")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the clicked promotion into the fields and its products into dt_Product. There is no
    ''' handler here, so a failure goes to grdPromotion_CellClick, which runs wp_Clear first so that
    ''' earlier products do not mix in.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim ldt As New DataTable
        Dim ls_sql As String
        ' The key is set before the lookup, so it stays set even when no row comes back.
        wl_PromoID = grdPromotion.CurrentRow.Cells("promid").Value
        ls_sql = "SELECT promID,promAmount,promfromdate,promno,promamount,promremarks,promtype_usrcid FROM Promotion WHERE promID = " & wl_PromoID
        clsDataStore.Access.FillStatement(ls_sql, ldt)
        If ldt.Rows.Count > 0 Then
            txtPromoAmount.Text = ldt.Rows(0)("promamount")
            cboPromoType.SelectedValue = ldt.Rows(0)("promtype_usrcid")
            dtpPromoDate.Value = ldt.Rows(0)("promfromdate")
            txtPromoNo.Text = ldt.Rows(0)("promno")
            txtPromoRemark.Text = ldt.Rows(0)("promremarks")

            ' The aliases match dt_Product's column names apart from case. Rows added to the table
            ' get PStaticId from the auto-increment and IsDeleted from its default, False.
            ls_sql = "SELECT PromotionProduct.ppID as ppid, PromotionProduct.prodID as prodid,Product.prodName as prodname FROM PromotionProduct INNER JOIN Product ON PromotionProduct.prodID = Product.prodID " & _
                     " WHERE  PromotionProduct.promID=" & wl_PromoID
            clsDataStore.Access.FillStatement(ls_sql, dt_Product)
        End If
    End Sub

    ''' <summary>
    ''' Builds dt_Product's schema and binds it. PStaticId is an auto-increment primary key seeded
    ''' at 1 that gives each row a form-local identity for Rows.Find, even before the row has a
    ''' database id.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            dt_Product = New DataTable
            dt_Product.Columns.Add().ColumnName = "PStaticId"
            dt_Product.Columns("PStaticId").DataType = GetType(Int64)
            dt_Product.PrimaryKey = New DataColumn() {dt_Product.Columns("PStaticId")}
            dt_Product.Columns("PStaticId").AutoIncrement = True
            dt_Product.Columns("PStaticId").AutoIncrementSeed = 1

            ' The column order PStaticId, PPID, ProdID, ProdName, IsDeleted is what
            ' wp_AddtableStyles relies on when it shows only index 3.
            dt_Product.Columns.Add().ColumnName = "PPID"
            dt_Product.Columns("PPID").DataType = GetType(Int64)
            dt_Product.Columns("PPID").DefaultValue = 0

            dt_Product.Columns.Add().ColumnName = "ProdID"
            dt_Product.Columns("ProdID").DataType = GetType(Int64)
            dt_Product.Columns("ProdID").DefaultValue = 0

            dt_Product.Columns.Add().ColumnName = "ProdName"
            dt_Product.Columns("ProdName").DataType = GetType(String)
            dt_Product.Columns("ProdName").DefaultValue = ""

            dt_Product.Columns.Add().ColumnName = "IsDeleted"
            dt_Product.Columns("IsDeleted").DataType = GetType(Boolean)
            dt_Product.Columns("IsDeleted").DefaultValue = False

            wp_FillProduct()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_DataTable()")
        End Try
    End Sub

    ''' <summary>
    ''' Styles both grids by column index, so it must run after wp_Fill and wp_DataTable have bound
    ''' them; otherwise the index lookups throw and the catch shows a message.
    ''' </summary>
    Private Sub wp_AddtableStyles()
        Try
            Dim ltbl_Style As DataGridView
            ltbl_Style = grdPromotion
            ltbl_Style.Columns(0).Visible = False

            ltbl_Style.Columns(1).HeaderText = "Amount"
            ltbl_Style.Columns(1).Width = 150
            ltbl_Style.Columns(1).Resizable = DataGridViewTriState.True
            ltbl_Style.Columns(1).ReadOnly = True
            ltbl_Style.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ltbl_Style.Columns(2).HeaderText = "Campaign Name"
            ltbl_Style.Columns(2).Width = 150
            ltbl_Style.Columns(2).Resizable = DataGridViewTriState.False
            ltbl_Style.Columns(2).ReadOnly = True
            ltbl_Style.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ltbl_Style = Nothing

            ltbl_Style = gridProducts
            ltbl_Style.Columns(0).Visible = False
            ltbl_Style.Columns(1).Visible = False
            ltbl_Style.Columns(2).Visible = False
            ltbl_Style.Columns(3).HeaderText = "Product Name"
            ltbl_Style.Columns(3).Width = 150
            ltbl_Style.Columns(3).Resizable = DataGridViewTriState.False
            ltbl_Style.Columns(3).ReadOnly = True
            ltbl_Style.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ltbl_Style.Columns(4).Visible = False
            ltbl_Style = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_AddtableStyles()")
        End Try
    End Sub

    Private Sub wp_FillProduct()
        Try
            ' The filter is set on the view that the grid displays, so setting IsDeleted on a row
            ' hides it at once without removing it from the table.
            dt_Product.DefaultView.RowFilter = "IsDeleted = FALSE"
            gridProducts.DataSource = dt_Product
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_FillProduct")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnCancel_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Validation comes first; the key then picks insert (0) or update (any other value).
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                If wl_PromoID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnSave_Click")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_Clear()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim lcol_transData As New Collection
        Try
            ' A key of 0 means nothing is loaded, so there is nothing to delete.
            If wl_PromoID > 0 Then
                If MessageBox.Show("Are you sure you want to Delete this record ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' CanDeleteStatements receives a count query for the promotion's product rows,
                    ' and wp_Delete runs only when it returns True.
                    lcol_transData.Add("SELECT COUNT(1) FROM PromotionProduct WHERE promID=" & wl_PromoID)
                    If clsDataStore.Access.CanDeleteStatements(lcol_transData) = True Then
                        wp_Delete()
                    Else
                        MsgBox("Data Already Use In Promotion Product. Cannot Delete this Record!!!", MsgBoxStyle.Information)
                    End If
                End If
            Else
                MsgBox("Select the Record to Delete!!!", MsgBoxStyle.Exclamation, "EQMS")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnDelete_Click")
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: the grids must be bound by wp_Fill and wp_DataTable before
    ''' wp_AddtableStyles indexes their columns.
    ''' </summary>
    Private Sub frmPromotion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            wp_Fill()
            wp_DataTable()
            wp_AddtableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "frmTeam_Load")
        End Try
    End Sub

    Private Sub frmPromotion_Closing(ByVal sender As Object, _
                                     ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_PromoID = 0
            ' Clears the form reference held in ObjectForm.ObjFrmPromotion.
            ObjectForm.ObjFrmPromotion = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub

    Private Sub btnProdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdAdd.Click
        ' The Using block disposes the dialog after ShowDialog returns.
        Using lfrm_pg As New frmPromotionProduct
        Try
            ' The dialog is given StaticID 0 and dt_Product itself rather than a new table.
            lfrm_pg.StaticID = 0
            lfrm_pg.dt_ProductDetail = dt_Product
            lfrm_pg.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnAdd_click")
        End Try
        End Using
    End Sub

    ''' <summary>
    ''' Only flags the row, keeping its ppid so wp_Edit can delete the stored PromotionProduct row
    ''' on Save.
    ''' </summary>
    Private Sub btnProdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdDelete.Click
        Dim ll_StaticID As Long
        Try
            If gridProducts.RowCount = 0 Then
                MsgBox(" Please Select A record To Delete.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Reads the hidden PStaticId cell, which is the primary key used by Rows.Find;
            ' CurrentRow is assumed set once RowCount is above 0.
            ll_StaticID = gridProducts.CurrentRow.Cells("PStaticId").Value
            dt_Product.Rows.Find(ll_StaticID)("IsDeleted") = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnProdDelete_Click")
        End Try
    End Sub

    Private Sub gridProducts_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridProducts.CellClick

    End Sub

    Private Sub grdPromotion_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPromotion.CellClick
        Try
            ' Clearing first empties dt_Product and the fields, so the retrieved promotion does
            ' not inherit the previous one's products.
            wp_Clear()
            wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "grdTeam_CellClick")
        End Try
    End Sub

End Class
