' A dialog that picks one product for a caller-supplied DataTable of team products. The caller
' sets pTeamProduct and pTeamProductStaticID before the form loads. Load fills the combo with
' active products and, for a nonzero ID, finds that row by primary key and selects its product.
' OK, by button or Ctrl+O, checks that a product is chosen. With ID 0 it appends a new row;
' otherwise it updates the found row. Either way it sets IsDirty and closes. Changes go straight
' into the shared table, so closing any other way leaves the table as it was.
Option Explicit On
Option Infer Off

Public Class frmTeamProducts

    ''' <summary>
    ''' Zero means a new row is added; any other value is looked up as the primary key of
    ''' wo_ProductDetail.
    ''' </summary>
    Private wl_TeamProductStaticID As Long
    ''' <summary>
    ''' This table is owned by the caller and changed in place; it must hold prodID, prodName and
    ''' IsDirty columns.
    ''' </summary>
    Private wo_ProductDetail As DataTable

    Public Property pTeamProductStaticID() As Long
        Get
            Return wl_TeamProductStaticID
        End Get
        Set(ByVal Value As Long)
            wl_TeamProductStaticID = Value
        End Set
    End Property

    Public Property pTeamProduct() As DataTable
        Get
            Return wo_ProductDetail
        End Get
        Set(ByVal Value As DataTable)
            wo_ProductDetail = Value
        End Set
    End Property

    Private Sub frmTeamProducts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Dim ll_Answer As Long
            Dim lKey As Keys
            ' KeyPreview is on, so the form sees the key before the focused control does.
            If e.KeyValue = Keys.Escape Then
                ll_Answer = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Answer = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If


            ' KeyData carries the modifier bits, so the case below matches Ctrl+O only, not
            ' Ctrl+Shift+O.
            If e.Control Then
                lKey = e.KeyData

                Select Case lKey

                    Case Keys.Control Or Keys.O
                        ' The shortcut obeys the same Enabled and Visible state as the button, so
                        ' it cannot bypass a hidden or disabled OK.
                        If btnOk.Enabled And btnOk.Visible Then wp_Ok()

                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmTeamProducts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Try

            Me.Icon = My.Resources.Resources.ST_Bg_Icon

            cboProducts.Text = ""

            ' The list must be filled before wp_Retrieve, because selecting a product by value
            ' needs the rows to be bound.
            wp_FillCboProduct()

            If wl_TeamProductStaticID > 0 Then
                wp_Retrieve()
            End If

            Me.WindowState = FormWindowState.Normal

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Function wf_Isvalid() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try
            ' With SelectedIndex at -1, as left by wp_FillCboProduct, SelectedValue is Nothing, so
            ' the user must pick an entry first.
            If IsNothing(cboProducts.SelectedValue) Then
                wf_Isvalid = False
                errProvider.SetError(cboProducts, "Please select a Product")
                cboProducts.Focus()
                Return False
            Else
                errProvider.SetError(cboProducts, "")
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Function

    Private Sub wp_Add()
        Me.Cursor = Cursors.WaitCursor
        ' NewRow only builds a row with the table's schema; the row joins the table at Rows.Add,
        ' and only if no earlier assignment threw.
        Dim lo_Row As DataRow = wo_ProductDetail.NewRow
        Try
            lo_Row("prodID") = cboProducts.SelectedValue
            lo_Row("prodName") = cboProducts.Text
            lo_Row("IsDirty") = True
            wo_ProductDetail.Rows.Add(lo_Row)

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lo_Row = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Edit()
        Dim ll_Row As Long
        Try
            Dim lo_Datarow As DataRow

            ' Rows.Find needs the table to have a primary key, and it searches that key for the
            ' static ID.
            lo_Datarow = wo_ProductDetail.Rows.Find(wl_TeamProductStaticID)
            ' The row index is taken so each column write below goes through Rows of the table.
            ll_Row = wo_ProductDetail.Rows.IndexOf(lo_Datarow)

            With wo_ProductDetail
                .Rows(CInt(ll_Row))("ProdID") = cboProducts.SelectedValue
                .Rows(CInt(ll_Row))("ProdName") = cboProducts.Text
                .Rows(CInt(ll_Row))("IsDirty") = True
            End With

            lo_Datarow = Nothing

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ll_Row = Nothing
        End Try
    End Sub

    Private Sub wp_FillCboProduct()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQLstring As String
            ls_SQLstring = "Select prodID,prodName From Product WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY ProdName"
            ' Only active products are loaded, sorted by name; an inactive product already on a
            ' row is added later by wp_SetCboProduct.
            cboProducts.DataSource = clsDataStore.Access.FillStatement(ls_SQLstring)

            ' The display and value members are named after the data source is set, matching the
            ' two columns selected above.
            cboProducts.DisplayMember = "prodName"
            cboProducts.ValueMember = "prodID"
            ' Start with no product selected
            If cboProducts.Items.Count > 0 Then
                cboProducts.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Retrieve()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dr As DataRow

            ' The static ID is the key of the row being edited; a null prodID leaves the combo
            ' with no selection.
            dr = wo_ProductDetail.Rows.Find(wl_TeamProductStaticID)

            If dr.IsNull("prodID") Then
                cboProducts.SelectedValue = -1
            Else
                wp_SetCboProduct(CLng(dr("prodID")))

            End If

            dr = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub wp_SetCboProduct(ByVal ProductID As Long)
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQLstring As String
        Dim ls_Product As String
        Dim lo_Datatable As DataTable
        Dim lo_Datarow As DataRow
        Try

            ' A product ID of 0 is treated as no product.
            If ProductID = 0 Then
                cboProducts.SelectedValue = -1
            Else
                cboProducts.SelectedValue = CInt(ProductID)

                ' When the value is missing from the bound list, SelectedIndex stays -1. For
                ' example, inactive product 42 is not listed, so its name is read from Product, a
                ' row (42, name) is appended to the bound table, and the value is set again.
                If cboProducts.SelectedIndex = -1 Then
                    ' Inactive => not loaded in the list => add it
                    lo_Datatable = CType(cboProducts.DataSource, DataTable)
                    lo_Datarow = lo_Datatable.NewRow
                    ls_SQLstring = "SELECT prodName FROM Product WHERE prodID=" & ProductID
                    ls_Product = CStr(clsDataStore.Access.GetSingleValue(ls_SQLstring))
                    lo_Datarow("prodID") = ProductID
                    lo_Datarow("prodName") = ls_Product
                    lo_Datatable.Rows.Add(lo_Datarow)
                    ' Set the selection
                    cboProducts.SelectedValue = CInt(ProductID)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.WaitCursor

    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Close()
        Me.Cursor = Cursors.WaitCursor
        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Ok()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Ok()
        Me.Cursor = Cursors.WaitCursor
        Try

            'Validation
            If wf_Isvalid() Then
                ' The ID set by the caller picks the path: 0 adds a row, anything else edits the
                ' row with that key.
                If wl_TeamProductStaticID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The renderer is set after InitializeComponent, because that call creates TlStrip.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

End Class
