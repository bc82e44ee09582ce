''' <summary>
''' A dialog that lets the user pick one active product and writes that choice into a DataTable the
''' caller owns. The caller sets dt_ProductDetail and StaticID before the form loads. On load the
''' combo box is filled with active products, and when StaticID is positive the existing row's
''' product is preselected. OK adds a new row when StaticID is 0 and otherwise updates the row whose
''' primary key equals StaticID; both paths then close the form. Closing resets StaticID and clears
''' the form reference held in ObjectForm.
''' </summary>
Public Class frmPromotionProduct
    Implements ITransaction


#Region "   Variable Declaration"
    ''' <summary>
    ''' Primary key of the row being edited; 0 selects add mode in btnOk_Click.
    ''' </summary>
    Dim wl_PStaticID As Long
    ''' <summary>
    ''' Rows are added or changed in place, so the caller sees the changes without any copy back.
    ''' </summary>
    Dim dt_Product As DataTable
#End Region

#Region "   Property Crea"
    Public Property StaticID() As Long
        Get
            Return wl_PStaticID
        End Get
        Set(ByVal value As Long)
            wl_PStaticID = value
        End Set
    End Property


    Public Property dt_ProductDetail() As DataTable
        Get
            Return dt_Product
        End Get
        Set(ByVal value As DataTable)
            dt_Product = value
        End Set
    End Property
#End Region

#Region "   Form Load and Closing Functionality"
    Private Sub frmPromotionProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wp_Fill()
            ' Only positive keys are retrieved, yet btnOk_Click treats any nonzero key as an edit.
            If wl_PStaticID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "FrmTeamMember_Load")
        End Try


    End Sub
    Private Sub frmPromotionProduct_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_PStaticID = 0
            ' Clearing this shared reference lets a new instance be created the next time the
            ' dialog is needed.
            ObjectForm.ObjFrmPromotionProduct = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "    ITransaction Interface Function "
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim _onewrow As DataRow
        ' NewRow sits outside the Try, so a missing table raises the error to btnOk_Click's
        ' handler.
        _onewrow = dt_Product.NewRow
        Try
            _onewrow.Item("ProdID") = cboProducts.SelectedValue
            _onewrow.Item("ProdName") = cboProducts.Text

            dt_Product.Rows.Add(_onewrow)
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Add()")
        Finally
            _onewrow = Nothing
        End Try
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete


    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim _onerow As DataRow
        Dim _row As Int64
        Try
            ' Rows.Find needs a primary key on the table. If no row matches, IndexOf returns -1
            ' and Rows(-1) throws, and the message box reports it.
            _onerow = dt_Product.Rows.Find(wl_PStaticID)
            _row = dt_Product.Rows.IndexOf(_onerow)
            dt_Product.Rows(_row).Item("ProdID") = cboProducts.SelectedValue
            dt_Product.Rows(_row).Item("ProdName") = cboProducts.Text

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Edit()")
        End Try
    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim _sql As String
        Try
            ' The active flag is formatted by ClsValueParser, and products are sorted by name for
            ' display.
            _sql = " SELECT ProdID, ProdName FROM Product WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY ProdName"
            cboProducts.DataSource = clsDataStore.Access.FillStatement(_sql)
            cboProducts.DisplayMember = "ProdName"
            cboProducts.ValueMember = "ProdID"
            If cboProducts.Items.Count > 0 Then
                ' Selecting index 0 and then -1 leaves the combo blank, so the user must pick a
                ' product before OK passes the empty-text check.
                cboProducts.SelectedIndex = 0
                cboProducts.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Fill()")
        End Try
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim _onerow As DataRow
        Try
            _onerow = dt_Product.Rows.Find(wl_PStaticID)
            ' A key that matches no row leaves _onerow as Nothing, so reading Item throws and the
            ' error is shown.
            cboProducts.SelectedValue = _onerow.Item("ProdID")
            _onerow = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Retrieve()")
        End Try
    End Sub
#End Region

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            ' The check uses the displayed text, not SelectedValue.
            If cboProducts.Text <> "" Then
                If wl_PStaticID = 0 Then
                    Call wp_Add()
                Else
                    Call wp_Edit()
                End If
            Else
                MsgBox("Please Select the Product.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnOk_Click")
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnCancel_Click")
        End Try
    End Sub
End Class
