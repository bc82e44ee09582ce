' Fills the form's from and to date pickers from quick-period menu items, checks the date filter
' combo, imports product lines pasted from a spreadsheet into dt_EnqProdDetail, and marks every
' product line as deleted on request. A paste runs in this order: the clipboard text is read,
' wf_IsValid_BulkAddExcel compares its first line with the six-column tab header,
' wp_ProductBulkAddExcel matches each row's product and brand names against lookup combos and
' appends rows, then wp_TotalCount refreshes the tab count. The header string appears in three
' places (copy, check and import), so a column change must touch all three. The import and Delete
' All both work on dt_EnqProdDetail and its IsDeleted column and write the same total into
' txtAmount and txtTotalAmount.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid


Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "DatePeriod"

    ''' <summary>
    ''' Returns False when the combo has no selected item and no selected edit text; it sets an
    ''' error-provider message and moves focus there so the user sees which field failed. If
    ''' anything throws, the message is shown and the function falls through to Boolean's default of
    ''' False. The Finally block restores the cursor even after the early Returns.
    ''' </summary>
    Private Function wf_IsValid_DateFilter() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try

            ' And evaluates both sides, and both must hold to fail, so either a selected item or
            ' any selected text is enough to pass.
            If (cboDateFilter.SelectedIndex = -1 And cboDateFilter.SelectedText = "") Then
                ErrNewEnquiry.SetError(cboDateFilter, "Please select date.")
                cboDateFilter.Focus()
                Return False
            End If

            ' Setting an empty message removes the error icon, so an earlier failure does not stay
            ' on screen after a valid pick.
            ErrNewEnquiry.SetError(cboDateFilter, "")

            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Function

    ''' <summary>
    ''' Each quick-period handler follows the same pattern: the clsApp.DatePeriod call fills the two
    ''' locals through its arguments, then both pickers are checked and given the bounds. If a bound
    ''' came back unset it would keep Date's minimum value, which a DateTimePicker rejects as below
    ''' its MinDate, and the Catch would report that.
    ''' </summary>
    Private Sub tsmiQPreviousWeek_Click(sender As Object, e As EventArgs) Handles tsmiQPreviousWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Previous.Week(d_fromDate, d_endDate)
            ' Checking both pickers marks the range as in use; tsmiQAll does the opposite by
            ' unchecking them.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset after the Try rather than in a Finally, which still works because
        ' the Catch swallows every exception.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQPreviousMonth_Click(sender As Object, e As EventArgs) Handles tsmiQPreviousMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Previous.Month(d_fromDate, d_endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQPreviousYear_Click(sender As Object, e As EventArgs) Handles tsmiQPreviousYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Previous.Year(d_fromDate, d_endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentToday_Click(sender As Object, e As EventArgs) Handles tsmiQCurrentToday.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Current.Today(d_fromDate, d_endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentWeek_Click(sender As Object, e As EventArgs) Handles tsmiQCurrentWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Current.Week(d_fromDate, d_endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentMonth_Click(sender As Object, e As EventArgs) Handles tsmiQCurrentMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Current.Month(d_fromDate, d_endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQCurrentYear_Click(sender As Object, e As EventArgs) Handles tsmiQCurrentYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Current.Year(d_fromDate, d_endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextWeek_Click(sender As Object, e As EventArgs) Handles tsmiQNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Next.Week(d_fromDate, d_endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextMonth_Click(sender As Object, e As EventArgs) Handles tsmiQNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Next.Month(d_fromDate, d_endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQNextYear_Click(sender As Object, e As EventArgs) Handles tsmiQNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            clsApp.DatePeriod.Next.Year(d_fromDate, d_endDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQFinancialYearPrevious_Click(sender As Object, e As EventArgs) Handles tsmiQFinancialYearPrevious.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            ' FinancialYear is created as an instance, unlike the Previous, Current and Next
            ' groups called above; the With block keeps it only for the single call.
            With New clsApp.DatePeriod.FinancialYear
                .Previous(d_fromDate, d_endDate)
            End With
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQFinancialYearCurrent_Click(sender As Object, e As EventArgs) Handles tsmiQFinancialYearCurrent.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            With New clsApp.DatePeriod.FinancialYear
                .Current(d_fromDate, d_endDate)
            End With
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQFinancialYearNext_Click(sender As Object, e As EventArgs) Handles tsmiQFinancialYearNext.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim d_fromDate As Date
            Dim d_endDate As Date

            With New clsApp.DatePeriod.FinancialYear
                .Next(d_fromDate, d_endDate)
            End With
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = d_fromDate
            dtpToDate.Value = d_endDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only the Checked flags are cleared and the old dates stay in the pickers, so "all dates" is
    ''' expressed purely by both pickers being unchecked.
    ''' </summary>
    Private Sub tsmiQAll_Click(sender As Object, e As EventArgs) Handles tsmiQAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            dtpFromDate.Checked = False
            dtpToDate.Checked = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region 'DatePeriod

#Region "Bulk Product Lead Upload"

    Private Sub tsmProdcutBulkAddExcel_Click(sender As Object, e As EventArgs) Handles tsmProdcutBulkAddExcel.Click

    End Sub


    ''' <summary>
    ''' Expects text that has already passed wf_IsValid_BulkAddExcel: rows separated by line breaks,
    ''' fields by tabs, in the order Product, Brand, Model, Qty, Rate, Description. Product and
    ''' brand names are resolved by typing them into the lookup combos and reading the selection.
    ''' Rows with an unknown product are skipped, while rows with an unknown brand are still added
    ''' with no brand. At the end the totals are recalculated and one summary message reports the
    ''' counts.
    ''' </summary>
    Private Sub wp_ProductBulkAddExcel(ByVal ClipBoard As String)
        Dim dd_Product As New ComboBox
        Dim l_noMatchedProducts As Long = 0
        Dim l_noMatchedBrand As Long = 0
        Dim l_noUploadedProducts As Long = 0
        Dim sSQL As String
        Try
            ' The lookups are filled only while the combo is empty, so later pastes on the same
            ' form reuse the list loaded by the first paste.
            If (cboSysProductUpload.Items.Count = 0) Then

                ' Only active records are listed, so a pasted name that matches an inactive
                ' product is counted as a mismatch and skipped.
                sSQL = "SELECT ProdID, ProdName FROM Product " & _
                    " WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY ProdName"

                cboSysProductUpload.DataSource = clsDataStore.Access.FillStatement(sSQL)
                cboSysProductUpload.DisplayMember = "ProdName"
                cboSysProductUpload.ValueMember = "ProdID"

                dd_Product.DataSource = clsDataStore.Access.FillStatement(sSQL)
                cboSysProductUpload.DisplayMember = "ProdName"
                cboSysProductUpload.ValueMember = "ProdID"

            End If
            ' Dropping back to index -1 after binding leaves no item selected, so no row can match
            ' by inheriting the first bound item.
            If cboSysProductUpload.Items.Count > 0 Then
                'Initialise
                cboSysProductUpload.SelectedIndex = 0
                cboSysProductUpload.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            sSQL = Nothing
        End Try

        Try
            If (cboSysBrandUpload.Items.Count = 0) Then

                sSQL = "SELECT bndID, bndName FROM Brand " & _
                    " WHERE bndIsActive = " & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY bndName"

                cboSysBrandUpload.DataSource = clsDataStore.Access.FillStatement(sSQL)
                cboSysBrandUpload.DisplayMember = "bndName"
                cboSysBrandUpload.ValueMember = "bndID"

            End If
            If cboSysBrandUpload.Items.Count > 0 Then
                'Initialise
                cboSysBrandUpload.SelectedIndex = 0
                cboSysBrandUpload.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            sSQL = Nothing
        End Try


        ' Removing LF and splitting on CR treats both CRLF and a bare CR as a row break. For
        ' example, "A\tB\r\nC\tD\r\n" becomes "A\tB", "C\tD" and a trailing "", and the empty
        ' entry is dropped by the check below.
        Dim sClipboardTemp As String = ClipBoard.Replace(vbLf, "")
        Dim r As String() = sClipboardTemp.Split(vbCr)

        Dim rowcount As Integer = 0
        Dim sRow As String
        Dim i As Integer = 0

        Dim s_ExcelHeader As String = "Product" & vbTab & "Brand" & vbTab & "Model" & vbTab & "Qty" & vbTab & "Rate" & vbTab & "Description"

        Dim dr_Product As DataRow
        Dim a_Product() As String

        ' The header line is skipped wherever it appears, not only in the first row; the
        ' comparison is exact, so a header with extra spaces is imported as data.
        For Each sRow In r
            If sRow <> s_ExcelHeader Then

                If sRow <> "" Then

                    a_Product = sRow.Split(vbTab)

                    'Product
                    cboSysProductUpload.Text = ""
                    ' Clearing the text and the selection first means that when this row's name
                    ' matches nothing, SelectedIndex reads -1 instead of keeping the previous
                    ' row's match.
                    cboSysProductUpload.SelectedIndex = -1
                    cboSysProductUpload.Text = a_Product(0)

                    If (cboSysProductUpload.SelectedIndex = -1) Then

                        ' Unmatched products are counted but not added; their brand is never
                        ' looked at, so they add nothing to the brand mismatch count.
                        l_noMatchedProducts += 1

                    Else
                        'Add rows to datagrid
                        dr_Product = dt_EnqProdDetail.NewRow
                        Try
                            ' The ID comes from the matched master entry, while the stored name is
                            ' the pasted text as it was typed.
                            dr_Product("ProdID") = cboSysProductUpload.SelectedValue
                            dr_Product("ProdName") = a_Product(0)

                            'Brand
                            cboSysBrandUpload.Text = ""
                            cboSysBrandUpload.SelectedIndex = -1
                            cboSysBrandUpload.Text = a_Product(1)
                            ' An unknown brand is stored as ID 0 with an empty name, and only a
                            ' non-blank brand cell counts as a mismatch, so an empty Brand column
                            ' is accepted without a warning.
                            If (cboSysBrandUpload.SelectedIndex = -1) Then
                                dr_Product("bndID") = 0
                                dr_Product("bndName") = ""

                                If (a_Product(1) <> "") Then
                                    l_noMatchedBrand += 1
                                End If

                            Else
                                dr_Product("bndID") = cboSysBrandUpload.SelectedValue
                                dr_Product("bndName") = a_Product(1)
                            End If

                            Dim l_length As Long = 0

                            'Model
                            Dim sMainString1 As String = ""
                            If (a_Product(2) = "") Then
                                sMainString1 = ""
                            Else
                                ' The text is kept as typed and cut to the 50-character column;
                                ' the save doubles single quotes when it writes the SQL.
                                sMainString1 = Trim(a_Product(2))
                                l_length = sMainString1.Length
                                If (l_length > 50) Then
                                    l_length = 50
                                End If
                                sMainString1 = sMainString1.Substring(0, l_length)
                            End If
                            dr_Product("epModel") = sMainString1

                            'Quantity
                            If (a_Product(3) = "") Then
                                dr_Product("Qty") = 0
                            Else
                                ' Non-numeric or empty quantities become 0 and the row is still
                                ' added. Valid values are rounded to 4 places, so "2.123456" is
                                ' stored as 2.1235.
                                If (IsNumeric(a_Product(3))) Then
                                    Dim d_qty As Double = Math.Round(CDec(a_Product(3)), 4)
                                    dr_Product("Qty") = d_qty
                                Else
                                    dr_Product("Qty") = 0
                                End If
                            End If

                            'Rate
                            If (a_Product(4) = "") Then
                                dr_Product("Rate") = 0
                            Else
                                If (IsNumeric(a_Product(4))) Then
                                    ' Decimal Math.Round uses banker's rounding by default, so
                                    ' "12.345" becomes 12.34. The amount step that follows
                                    ' multiplies the stored Qty by the stored Rate and rounds to 2
                                    ' places, so 2.5 × 12.34 gives 30.85.
                                    dr_Product("Rate") = Math.Round(CDec(a_Product(4)), 2)
                                Else
                                    dr_Product("Rate") = 0
                                End If
                            End If

                            'Amount - Calculate
                            dr_Product("Amount") = Math.Round(CDbl(dr_Product("Qty")) * dr_Product("Rate"), 2)

                            Dim l_length1 As Long = 0
                            'Description
                            Dim sMainString As String = ""
                            If (a_Product(5) = "") Then
                                sMainString = ""
                            Else
                                ' Trimming happens before the length test, so surrounding spaces
                                ' do not use up the 255-character limit. A 300-character
                                ' description keeps its first 255 characters, and shorter text
                                ' passes through because Substring takes its full length.
                                sMainString = Trim(a_Product(5))
                                l_length1 = sMainString.Length
                                If (l_length1 > 255) Then
                                    l_length1 = 255
                                End If
                                sMainString = sMainString.Substring(0, l_length1)
                            End If
                            dr_Product("epDescription") = sMainString

                            ' The row is added and counted only after every field is set, so a
                            ' failure on any column leaves the table and the upload count
                            ' unchanged.
                            dt_EnqProdDetail.Rows.Add(dr_Product)
                            l_noUploadedProducts += 1
                            dr_Product = Nothing

                        Catch ex As Exception
                            ' A row with fewer than six tab-separated fields, or a value its
                            ' column rejects, ends here. One message is shown per failing row, and
                            ' that row is not counted in any of the summary figures.
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                        Finally
                            dr_Product = Nothing
                        End Try
                    End If

                End If
            End If
        Next

        'Display total amount
        Dim d_orderValue As Double = 0.0
        ' The total covers every row in the table, including lines that were there before the
        ' paste, but only rows whose IsDeleted equals "FALSE". Pasted rows never set IsDeleted
        ' here, so they are included only if the column's default gives "FALSE".
        For Each dr As DataRow In dt_EnqProdDetail.Rows
            If (dr("IsDeleted") = "FALSE") Then
                d_orderValue = dr("amount") + d_orderValue
            End If
        Next
        ' Both boxes receive the same rounded sum; Delete All sets them to 0 to match a table in
        ' which no row passes the "FALSE" test.
        txtAmount.Text = Math.Round(d_orderValue, 2)
        txtTotalAmount.Text = Math.Round(d_orderValue, 2)

        Dim ds_string As String
        ' Product mismatches take priority, and that report also shows the brand count. For
        ' example, 10 data rows with 2 unknown products and 1 unknown brand among the rest gives a
        ' critical message with 2 skipped, 1 brand mismatch and 8 uploaded. Brand-only problems
        ' get a warning, and a clean paste gets the plain success count.
        If (l_noMatchedProducts > 0) Then
            ds_string = "Product where missing or not avalible in the product master" + vbNewLine + _
                "  Product Name Mismatch : " + CStr(l_noMatchedProducts) + " (skipped)" + vbNewLine + _
                "  Brand Name Mismatch : " + CStr(l_noMatchedBrand) + vbNewLine + _
                "  Total Uploaded : " + CStr(l_noUploadedProducts)
            MsgBox(ds_string, MsgBoxStyle.Critical)

        ElseIf (l_noMatchedBrand > 0) Then
            ds_string = "Brand not avalible in the Brand master" + vbNewLine + _
                "  Brand Name Mismatch : " + CStr(l_noMatchedBrand) + vbNewLine + _
                "  Total Uploaded : " + CStr(l_noUploadedProducts)
            MsgBox(ds_string, MsgBoxStyle.Exclamation)
        Else
            MsgBox(CStr(l_noUploadedProducts) + " products added sucessfully.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Splits the text exactly as the import does, so both agree on which line is first; only that
    ''' line is compared with the header. Empty clipboard text still yields one empty element, so
    ''' r(0) exists and the check simply fails.
    ''' </summary>
    Private Function wf_IsValid_BulkAddExcel(ByVal ClipBoard As String) As Boolean
        Dim sClipboardTemp As String = ClipBoard.Replace(vbLf, "")
        Dim r As String() = sClipboardTemp.Split(vbCr)

        Dim rowcount As Integer = 0
        Dim sRow As String
        Dim i As Integer = 0

        Dim s_ExcelHeader As String = "Product" & vbTab & "Brand" & vbTab & "Model" & vbTab & "Qty" & vbTab & "Rate" & vbTab & "Description"
        If (r(0) = s_ExcelHeader) Then

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Clipboard.GetText returns an empty string when the clipboard holds no text, which then fails
    ''' the header check instead of throwing. The header must pass before anything is imported. The
    ''' tab count is refreshed only after the rows have been added.
    ''' </summary>
    Private Sub tsmProdcutBulkAddExcelPaste_Click(sender As Object, e As EventArgs) Handles tsmProdcutBulkAddExcelPaste.Click
        Me.Cursor = Cursors.WaitCursor
        Try


            Dim s_clipText As String
            s_clipText = Clipboard.GetText
            'Check Excel header
            If (wf_IsValid_BulkAddExcel(s_clipText) = True) Then

                wp_ProductBulkAddExcel(s_clipText)
                'Calculate total count on the tab header
                wp_TotalCount()
            Else
                MsgBox("Check you Excel Header Format. " & vbCrLf & "Please contact Galbetia for more details.", MsgBoxStyle.Critical, "Invalid Excel Header Format.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub tsmProdcutBulkAddExcelCopyHeader_Click(sender As Object, e As EventArgs) Handles tsmProdcutBulkAddExcelCopyHeader.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim s_ExcelHeader As String = ""
            s_ExcelHeader = "Product" & vbTab & "Brand" & vbTab & "Model" & vbTab & "Qty" & vbTab & "Rate" & vbTab & "Description"
            ' Putting the exact header on the clipboard lets the user paste it into a new sheet as
            ' a first row that will pass wf_IsValid_BulkAddExcel.
            Clipboard.SetText(s_ExcelHeader)
            MsgBox("Bulk upload header format copied to clipboard.", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region 'Bulk Product Lead Upload

#Region "Delete All"

    ''' <summary>
    ''' Requires the user to type the exact phrase before acting. Every row, including any already
    ''' flagged, gets IsDeleted set to "TRUE", and the totals are zeroed directly instead of being
    ''' recalculated. The message asks the user to Save to confirm the change.
    ''' </summary>
    Private Sub tsmProdcutDeleteAll_Click(sender As Object, e As EventArgs) Handles tsmProdcutDeleteAll.Click
        Me.Cursor = Cursors.WaitCursor
        Dim s_enterVal As String = ""
        Try
            s_enterVal = InputBox("Do you wish to delete all the products." + vbCrLf + _
                                  "To confirm please enter" + vbCrLf + vbCrLf + _
                                  "Delete All", "Delete All Products?")
            ' InputBox returns an empty string both on Cancel and on a blank entry, so the "" case
            ' quietly does nothing. Any other text, including a different letter case, reaches
            ' Case Else and is refused.
            Select Case s_enterVal
                Case ""
                Case "Delete All"
                    For Each dr As DataRow In dt_EnqProdDetail.Rows
                        dr("IsDeleted") = "TRUE"
                    Next
                    ' The tab caption is rebuilt from the grid's current row count right after the
                    ' rows are flagged.
                    utcNewEnquiry.Tabs("EHProductDetails").Text = "Products (" + CStr(grdProductDetail.RowCount) + ")"

                    'Change all amount to 0 
                    txtAmount.Text = CStr(0)
                    txtTotalAmount.Text = CStr(0)

                    MsgBox("All products for selected Leads have been marked as deleted." + vbNewLine + _
                           "Please click on Save, to confirm the changes", MsgBoxStyle.Information)
                Case Else
                    MsgBox("Deletion failed." + vbNewLine + _
                           "Please note Delete All is case sensitive. ", MsgBoxStyle.Critical)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
