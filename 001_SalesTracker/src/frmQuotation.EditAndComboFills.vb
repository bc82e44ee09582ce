Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form
    Implements ITransaction


    ''' <summary>
    ''' Saves the open quotation in one transaction. It reads the form fields, updates the header,
    ''' then writes the dirty rows of the products, terms and tax tables. Each row follows the same
    ''' rules: a deleted row with an id above 0 is deleted, a new row with id 0 is inserted, and a
    ''' row with an id above 0 is updated. A failure in any statement rolls back the whole save.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit

        ' Created outside the Try so the Catch can roll it back.
        Dim wtra_Transaction As New clsDataStore.Access.Transaction

        Try
            Dim wl_qhNo As Long
            Dim wd_GrossTotal As Double
            Dim wd_BilledAmount As Double
            Dim wd_TaxAmount As Double
            Dim rd_qtRounding As Double
            Dim ws_qhAddress As String
            Dim ws_qhName As String
            Dim wl_usrcID As Long
            Dim wl_tcID As Long
            Dim wl_tID As Long
            Dim vl_qhDate As Object
            Dim wdr_Qproducts As DataRow
            Dim wdr_QTax As DataRow
            Dim wdr_Terms As DataRow
            Dim wl_Identity As Long
            Dim ws_qhContactPerson As String
            Dim ws_Tax As String
            Dim ws_qhDescription As String
            Dim ws_qhDescriptionThankyou As String

            If txtQuotno.Text = "" Then
                wl_qhNo = 0
            Else
                ' Val keeps only the leading number, so "1024-Copy" saves as 1024, and the
                ' placeholder "auto" saves as 0.
                wl_qhNo = Val(txtQuotno.Text)
            End If

            If txtGrossTotal.Text = "" Then
                wd_GrossTotal = 0
            Else
                ' CType reads the text with the current culture and throws on text that is not a
                ' number, which sends control straight to the Catch. The amount is rounded to 2
                ' places, so 1180.456 is saved as 1180.46.
                wd_GrossTotal = Math.Round(CType(txtGrossTotal.Text, Double), 2)
            End If

            If txtTaxAmount.Text = "" Then
                wd_TaxAmount = 0
            Else
                wd_TaxAmount = Math.Round(CType(txtTaxAmount.Text, Double), 2)
            End If

            If txtBilledAmount.Text = "" Then
                wd_BilledAmount = 0
            Else
                wd_BilledAmount = Math.Round(CType(txtBilledAmount.Text, Double), 2)
            End If

            If txtAddress.Text = "" Then
                ws_qhAddress = ""
            Else
                ' Single quotes are doubled so the text stays inside its SQL string literal, as in
                ' Men's becoming Men''s. Every free-text field below is handled the same way.
                ws_qhAddress = txtAddress.Text.Replace("'", "''")
            End If

            If txtCusName.Text = "" Then
                ws_qhName = ""
            Else
                ws_qhName = txtCusName.Text.Replace("'", "''")
            End If

            ' With no item chosen, SelectedValue is Nothing and the type is saved as 0.
            If IsNothing(cboQuotType.SelectedValue) = True Then
                wl_usrcID = 0
            Else
                wl_usrcID = cboQuotType.SelectedValue
            End If
            'Tax Number
            If txtTaxNumber.Text = "" Then
                ws_Tax = ""
            Else
                ' Trim runs after the quote doubling, so only outer spaces are removed and the
                ' stored text matches what was typed apart from those.
                ws_Tax = Trim(txtTaxNumber.Text.Replace("'", "''"))
            End If
            If txtContactPerson.Text = "" Then
                ws_qhContactPerson = ""
            Else
                ws_qhContactPerson = Trim(txtContactPerson.Text.Replace("'", "''"))
            End If
            If txtHeaderNote.Text = "" Then
                ws_qhDescription = ""
            Else
                ws_qhDescription = Trim(txtHeaderNote.Text.Replace("'", "''"))
            End If
            If txtThankYouNote.Text = "" Then
                ws_qhDescriptionThankyou = ""
            Else
                ws_qhDescriptionThankyou = Trim(txtThankYouNote.Text.Replace("'", "''"))
            End If

            If IsNothing(cboTermsName.SelectedValue) = True Then
                wl_tcID = 0
            Else
                wl_tcID = cboTermsName.SelectedValue
            End If

            ' Holds the lead id for the header's enqID column. It is later overwritten by the
            ' results of the inserts, which are not read again.
            wl_Identity = wl_LeadID
            wl_cusID = wl_cusID
            ' Wrapped in quotes and written as year-month-day, so the SQL date literal is the same
            ' whatever the user's regional date format is.
            vl_qhDate = "'" & Format(dtpQuotDate.Value, "yyyy-MM-dd") & "'"


            'the value rounded
            If txtRounding.Text = "" Then
                rd_qtRounding = 0
            Else
                ' Val always reads '.' as the decimal point, so the "-0.45" that btnRound_Click
                ' writes comes back as -0.45 on any locale.
                rd_qtRounding = Val(txtRounding.Text)
            End If

            ' The team is stored only in edition 5, which is also the only edition where
            ' wp_set_Title_onLoad sets team defaults. Every other edition saves tID 0.
            If lg_Edition = 5 Then
                If IsNothing(cboTeam.SelectedValue) = True Then
                    wl_tID = 0
                Else
                    wl_tID = cboTeam.SelectedValue
                End If
            Else
                wl_tID = 0
            End If

            ' The header update runs first, then products, terms and tax. Nothing is committed
            ' until all of them have run.
            wtra_Transaction.BeginTransaction()
            'Quotation header updating
            wtra_Transaction.UpdateStatement(" UPDATE QuotationHeader SET qhNo=" & wl_qhNo & ",qhDate=" & vl_qhDate & _
            ",cusID =" & wl_cusID & " ,qhGrossAmount=" & wd_GrossTotal.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            ",qhTaxAmount=" & wd_TaxAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",qhNetAmount=" & wd_BilledAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
            " ,qhName='" & ws_qhName & "',qhAddress='" & ws_qhAddress & "', qhType_usrcID=" & wl_usrcID & "," & _
            " qhContactPerson='" & ws_qhContactPerson & "',qhDescription='" & ws_qhDescription & "',qhDescriptionThankyou='" & ws_qhDescriptionThankyou & "'," & _
            " enqID=" & wl_Identity & ",qhRounding=" & rd_qtRounding.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", tcID=" & wl_tcID & ", qhTaxNo= '" & ws_Tax & "'," & _
            " tID=" & wl_tID & " " & _
            " WHERE qhID = " & wl_qhID)
            'grid Products
            For Each wdr_Qproducts In wodt_Qproducts.Rows
                Dim ws_qdDescription As String
                ' Rows that are not dirty are never written, so a row loaded and left alone costs
                ' no statement.
                If wdr_Qproducts("IsDirty") = True Then
                    ws_qdDescription = ""
                    ws_qdDescription = wdr_Qproducts("qdDescription").ToString()
                    ws_qdDescription = Trim(ws_qdDescription.Replace("'", "''"))

                    If wdr_Qproducts("IsDeleted") = True Then
                        ' A deleted row whose id is still 0 was never stored, so it is simply
                        ' skipped.
                        If wdr_Qproducts("qdID") > 0 Then
                            wtra_Transaction.DeleteStatement("DELETE FROM QuotationDetails WHERE qdID = " & wdr_Qproducts("qdID"))
                        End If
                    Else
                        ' Id 0 marks a row that is not in the database yet. This includes every
                        ' row that wp_CreateCopy reset to 0 and marked dirty.
                        If wdr_Qproducts("qdID") = 0 Then

                            ' Blank discount cells are sent as 0. This reverses
                            ' wp_Grid_Products_Formating, which shows zero discounts as empty
                            ' cells. Numbers are written with the invariant culture so a comma
                            ' decimal separator cannot split one value into two.
                            wl_Identity = wtra_Transaction.InsertStatement(" INSERT INTO QuotationDetails(qhID,prodID,bndID,qdModel,qdQty, qdUnit, qdRate,qdAmount,qdDiscountPercentage,qdDiscountAmount,qdDescription) " & _
                            "VALUES(" & wl_qhID & "," & wdr_Qproducts("prodID") & "," & wdr_Qproducts("bndID") & "," & _
                            " '" & wdr_Qproducts("qdModel").ToString().Replace("'", "''") & "'," & Convert.ToString(wdr_Qproducts("qdQty"), System.Globalization.CultureInfo.InvariantCulture) & ", '" & wdr_Qproducts("qdUnit").ToString().Replace("'", "''") & "'," & Convert.ToString(wdr_Qproducts("qdRate"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(wdr_Qproducts("qdAmount"), System.Globalization.CultureInfo.InvariantCulture) & "," & _
                            " " & Convert.ToString(If(IsDBNull(wdr_Qproducts("qdDiscountPercentage")), 0, wdr_Qproducts("qdDiscountPercentage")), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(If(IsDBNull(wdr_Qproducts("qdDiscountAmount")), 0, wdr_Qproducts("qdDiscountAmount")), System.Globalization.CultureInfo.InvariantCulture) & ",'" & ws_qdDescription & "')")
                        ElseIf wdr_Qproducts("qdID") > 0 Then
                            ' Every column is rewritten from the grid row, not only the cells that
                            ' changed.
                            wtra_Transaction.UpdateStatement(" UPDATE QuotationDetails SET qhID = " & wl_qhID & "," & _
                                                             " prodID = " & wdr_Qproducts("prodID") & "," & _
                                                             " bndID = " & wdr_Qproducts("bndID") & "," & _
                                                             " qdModel = '" & wdr_Qproducts("qdModel").ToString().Replace("'", "''") & "'," & _
                                                             " qdQty=" & Convert.ToString(wdr_Qproducts("qdQty"), System.Globalization.CultureInfo.InvariantCulture) & ", qdUnit='" & wdr_Qproducts("qdUnit").ToString().Replace("'", "''") & "',qdRate=" & Convert.ToString(wdr_Qproducts("qdRate"), System.Globalization.CultureInfo.InvariantCulture) & "," & _
                                                             " qdAmount =" & Convert.ToString(wdr_Qproducts("qdAmount"), System.Globalization.CultureInfo.InvariantCulture) & "," & _
                                                             " qdDiscountPercentage =" & Convert.ToString(If(IsDBNull(wdr_Qproducts("qdDiscountPercentage")), 0, wdr_Qproducts("qdDiscountPercentage")), System.Globalization.CultureInfo.InvariantCulture) & "," & _
                                                             " qdDiscountAmount =" & Convert.ToString(If(IsDBNull(wdr_Qproducts("qdDiscountAmount")), 0, wdr_Qproducts("qdDiscountAmount")), System.Globalization.CultureInfo.InvariantCulture) & "," & _
                                                             " qdDescription ='" & ws_qdDescription & "'" & _
                                                             " WHERE qdID = " & wdr_Qproducts("qdID") & " ")
                        End If

                    End If
                End If
            Next
            'terms grid
            For Each wdr_Terms In wodt_TermsDetails.Rows
                Dim ws_qtTerms As String
                Dim ws_sql As String

                If wdr_Terms("IsDirty") = True Then
                    ' The cast to String expects text. A DBNull term here would throw and roll
                    ' back the whole save.
                    ws_qtTerms = wdr_Terms("qtTerms")
                    ws_qtTerms = Trim(ws_qtTerms.Replace("'", "''"))
                    If wdr_Terms("IsDeleted") = True Then
                        If wdr_Terms("qtID") > 0 Then
                            ws_sql = "DELETE FROM QuotationTerms WHERE qtID = " & wdr_Terms("qtID")
                            wtra_Transaction.DeleteStatement(ws_sql)
                        End If
                    Else
                        If wdr_Terms("qtID") = 0 Then
                            ws_sql = "INSERT INTO QuotationTerms(qtTerms,qhID) " & _
                            "VALUES('" & ws_qtTerms & "'," & wl_qhID & ")"
                            wl_Identity = wtra_Transaction.InsertStatement(ws_sql)
                        ElseIf wdr_Terms("qtID") > 0 Then
                            ws_sql = "UPDATE QuotationTerms SET  qtTerms = '" & ws_qtTerms & "' , " & _
                            "qhID=" & wl_qhID & "" & _
                            " WHERE qtID = " & wdr_Terms("qtID") & " "
                            wtra_Transaction.UpdateStatement(ws_sql)
                        End If
                    End If
                End If
            Next

            ' Tax rows follow the same delete, insert and update rules as the product and term
            ' rows, keyed on qtaxID.
            For Each wdr_QTax In wodt_Qtax.Rows
                If wdr_QTax("IsDirty") = True Then
                    If wdr_QTax("IsDeleted") = True Then
                        If wdr_QTax("qtaxID") > 0 Then
                            wtra_Transaction.DeleteStatement("DELETE FROM QuotationTax WHERE qtaxID=" & wdr_QTax("qtaxID"))
                        End If

                    Else
                        If wdr_QTax("qtaxID") = 0 Then
                            wl_Identity = wtra_Transaction.InsertStatement("INSERT INTO QuotationTax (qhID,taxID,qtaxTaxableItem,qtaxTaxableAmount,qtaxPercentage,qtaxAmount)" & _
                                                " VALUES (" & wl_qhID & "," & wdr_QTax("taxID") & ",'" & wdr_QTax("qtaxTaxableItem").ToString().Replace("'", "''") & "'," & _
                                                            " " & Convert.ToString(wdr_QTax("qtaxTaxableAmount"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(wdr_QTax("qtaxPercentage"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(wdr_QTax("qtaxAmount"), System.Globalization.CultureInfo.InvariantCulture) & ")")

                        ElseIf wdr_QTax("qtaxID") > 0 Then
                            wtra_Transaction.UpdateStatement("UPDATE QuotationTax SET qhID = " & wl_qhID & ",taxid=" & wdr_QTax("taxid") & ",qtaxTaxableItem='" & wdr_QTax("qtaxTaxableItem").ToString().Replace("'", "''") & "',qtaxPercentage=" & Convert.ToString(wdr_QTax("qtaxPercentage"), System.Globalization.CultureInfo.InvariantCulture) & "," & _
                                             "qtaxAmount=" & Convert.ToString(wdr_QTax("qtaxAmount"), System.Globalization.CultureInfo.InvariantCulture) & ",qtaxTaxableAmount=" & Convert.ToString(wdr_QTax("qtaxTaxableAmount"), System.Globalization.CultureInfo.InvariantCulture) & " WHERE qtaxID=" & wdr_QTax("qtaxID"))
                        End If


                    End If
                End If

            Next
            ' The commit and the "Quotation Saved." message are reached only after all three grids
            ' have been written without error.
            wtra_Transaction.CommitTransaction()
            MsgBox("Quotation Saved.", MsgBoxStyle.Information, "SalesTracker")

        Catch ex As Exception
            ' Undoes the header update and any row statements already run, so the database keeps
            ' the quotation as it was before the save.
            wtra_Transaction.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    'Format Grid Products
    Private Sub wp_Grid_Products_Formating()
        Dim wdr As DataRow
        Try
            Dim wl_Null As Object = DBNull.Value
            For Each wdr In wodt_Qproducts.Rows
                ' Zero discounts become DBNull so the grid shows empty cells; wp_Edit turns DBNull
                ' back into 0 when saving. A cell that already holds DBNull makes the = comparison
                ' throw, and the rows after it are left unchanged.
                If wdr("qdDiscountPercentage") = 0 Then wdr("qdDiscountPercentage") = wl_Null
                If wdr("qdDiscountAmount") = 0 Then wdr("qdDiscountAmount") = wl_Null
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub wp_FillCbo_QuotType()
        Me.Cursor = Cursors.WaitCursor

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ws_SQL As String

            ' Lists the active values under the QuotationType parent of usrChild, sorted by name,
            ' with usrcID as the saved value.
            ws_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID=" & eUsrParent.QuotationType & "" & _
            "AND usrcIsActive =" & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName"

            cboQuotType.DataSource = (clsDataStore.Access.FillStatement(ws_SQL))
            cboQuotType.DisplayMember = "usrcName"
            cboQuotType.ValueMember = "usrcID"
            ' Set after binding so the combo starts with nothing chosen; wp_Edit then saves type 0
            ' until the user picks one.
            cboQuotType.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Fills the customer combo before the quotation grid. An exception from either is shown in one
    ''' message, and the cursor is reset afterwards.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Me.Cursor = Cursors.WaitCursor
        Try

            wp_FillCbocustomer()
            wp_Fill_QuotationGrid()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub wp_FillCbo_TermsName()
        Me.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ws_SQL As String

            ' Both branches add a " - NONE - " row with id 0 to the active terms. This branch
            ' selects that row without a table and keeps every row with UNION ALL.
            If lg_Edition = 5 Or lg_Edition = 7 Or lg_LicenseType = 3 Then
                ws_SQL = "SELECT tcID,tcName FROM Terms  WHERE tcIsActive =" & ClsValueParser.BooleanValue(True) & _
                 " UNION ALL " & _
                " SELECT 0,' - NONE - ' " & _
                " ORDER BY tcName "
            Else
                ' Here the NONE row is produced once for each Terms row, and UNION's removal of
                ' duplicates leaves a single copy. When Terms has no rows at all, no NONE row
                ' appears.
                ws_SQL = "SELECT tcID,tcName FROM Terms  WHERE tcIsActive =" & ClsValueParser.BooleanValue(True) & _
                " UNION " & _
                " SELECT 0,' - NONE - ' FROM Terms " & _
                " ORDER BY tcName "
            End If
            cboTermsName.DataSource = (clsDataStore.Access.FillStatement(ws_SQL))
            cboTermsName.DisplayMember = "tcName"
            cboTermsName.ValueMember = "tcID"
            ' Starts with no selection. wp_Edit saves tcID 0 when nothing is selected, the same id
            ' as the NONE row.
            cboTermsName.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

End Class
