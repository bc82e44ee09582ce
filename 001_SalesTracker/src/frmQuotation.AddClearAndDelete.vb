Imports System.Data.SqlClient
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Public Sub wp_Add() Implements ITransaction.wp_Add

        ' Holds the key returned by each QuotationTax insert.
        Dim WL_QtaxID As Long

        ' Reused as the loop row for the products, terms and tax tables in turn.
        Dim wo_Data As DataRow
        Dim wl_New_ID As Long

        Dim wd_GTotal As Double
        Dim wd_TaxAmt As Double
        Dim wd_BilledAmt As Double

        Dim wo_Trans As New clsDataStore.Access.Transaction

        Dim wo_dw_found_rows() As DataRow
        Dim ws_SQL As String
        Dim ws_Taxable As String

        Dim wd_Rounding As Double
        Dim wl_createdbyID As Long
        Dim wl_teamID As Long
        Dim ws_Name As String
        Dim ws_Address As String

        Dim wl_typeID As Long
        Dim wl_CustomerID As Long
        Dim wl_quotno As Long
        Dim ws_date As String
        Dim ws_taxnumber As String
        Dim ws_ContPerson As String
        Dim ws_headNote As String
        Dim ws_ThankYouNote As String
        Dim wl_termsID As Long
        Dim wl_enqID As Long

        ' Declared but not filled here.
        Dim warr_SQL() As String

        'Add Header
        If txtGrossTotal.Text = "" Then
            wd_GTotal = 0
        Else
            ' CDbl parses with the current culture, and the result is rounded to two decimals, so
            ' 10.456 is stored as 10.46. An empty box gives 0 rather than a conversion error.
            wd_GTotal = Math.Round(CDbl(txtGrossTotal.Text), 2)
        End If

        If txtTaxAmount.Text = "" Then
            wd_TaxAmt = 0
        Else
            wd_TaxAmt = Math.Round(CDbl(txtTaxAmount.Text), 2)
        End If

        If txtBilledAmount.Text = "" Then
            wd_BilledAmt = 0
        Else
            wd_BilledAmt = Math.Round(CDbl(txtBilledAmount.Text), 2)
        End If

        If txtCusName.Text = "" Then
            ws_Name = ""
        Else
            ' Single quotes are doubled so the text stays inside its SQL string literal; a'b is
            ' sent as a''b. Every free-text value below is escaped the same way.
            ws_Name = txtCusName.Text.Replace("'", "''")
        End If
        If txtAddress.Text = "" Then
            ws_Address = ""
        Else
            ws_Address = txtAddress.Text.Replace("'", "''")
        End If

        ' SelectedValue is Nothing when no item is chosen, and 0 is stored in that case; the same
        ' rule applies to terms, created-by and team.
        If IsNothing(cboQuotType.SelectedValue) Then
            wl_typeID = 0
        Else
            wl_typeID = CLng(cboQuotType.SelectedValue)
        End If

        wl_CustomerID = wl_cusID
        ' The date is formatted as four-digit year, month and day and wrapped in quotes here, so
        ' the literal does not depend on the user's regional date format.
        ws_date = "'" & Format(Me.dtpQuotDate.Value, "yyyy-MM-dd") & "'"
        If txtTaxNumber.Text = "" Then
            ws_taxnumber = ""
        Else
            ws_taxnumber = Trim(txtTaxNumber.Text.Replace("'", "''"))
        End If
        If txtContactPerson.Text = "" Then
            ws_ContPerson = ""
        Else
            ws_ContPerson = Trim(txtContactPerson.Text.Replace("'", "''"))
        End If
        If txtHeaderNote.Text = "" Then
            ws_headNote = ""
        Else
            ws_headNote = Trim(txtHeaderNote.Text.Replace("'", "''"))
        End If
        If txtThankYouNote.Text = "" Then
            ws_ThankYouNote = ""
        Else
            ws_ThankYouNote = Trim(txtThankYouNote.Text.Replace("'", "''"))
        End If
        If IsNothing(cboTermsName.SelectedValue) Then
            wl_termsID = 0
        Else
            wl_termsID = CLng(cboTermsName.SelectedValue)
        End If
        ' The enquiry link uses wl_LeadID only while the lead box shows text; a cleared lead box
        ' stores 0 even if wl_LeadID still holds a value.
        If txtLead.Text = "" Then
            wl_enqID = 0
        Else
            wl_enqID = wl_LeadID
        End If

        If txtRounding.Text = "" Then
            wd_Rounding = 0
        Else
            ' Unlike the totals above, Val reads only the leading numeric part and always treats a
            ' period as the decimal point. "1.5x" gives 1.5, and text with no leading number gives
            ' 0.
            wd_Rounding = Val(txtRounding.Text)
        End If

        If IsNothing(cboCreatedBy.SelectedValue) Then
            wl_createdbyID = 0
        Else
            wl_createdbyID = CLng(cboCreatedBy.SelectedValue)
        End If

        ' A team is stored only for edition 5; every other edition saves 0.
        If lg_Edition = 5 Then
            If IsNothing(cboTeam.SelectedValue) Then
                wl_teamID = 0
            Else
                wl_teamID = CLng(cboTeam.SelectedValue)
            End If
        Else
            wl_teamID = 0
        End If

        Try
            wo_Trans.BeginTransaction()
            ' Called after the transaction starts and before the header insert, which reads
            ' wl_QuotationNumber. wp_Update_QuotationNo then writes that same number to LastNo.
            wp_Get_QuotationNo()
            ' Runs inside one transaction: the header insert returns the new key into wl_qhID, and
            ' each detail, term and tax row below is linked through that key. Every number is
            ' written with InvariantCulture, so the decimal separator is always a period. For
            ' example, 1234.5 under a comma-decimal culture would otherwise become "1234,5", which
            ' SQL reads as two separate values.
            wl_qhID = wo_Trans.InsertStatement("INSERT INTO QuotationHeader(qhNo,qhDate,cusID,qhGrossAmount,qhTaxAmount, qhNetAmount, qhName, qhAddress, qhType_usrcID, qhTaxNo,qhContactPerson, qhDescription, qhDescriptionThankyou, tcID,enqID,qhRounding,empID,tID) VALUES( " & wl_QuotationNumber & "," & ws_date & "," & wl_CustomerID & "," & wd_GTotal.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & wd_TaxAmt.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & wd_BilledAmt.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & ws_Name & "','" & ws_Address & "'," & wl_typeID & ",'" & ws_taxnumber & "','" & ws_ContPerson & "','" & ws_headNote & "','" & ws_ThankYouNote & "'," & wl_termsID & "," & wl_enqID & "," & wd_Rounding.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & wl_createdbyID & "," & wl_teamID & ")")
            'update quotation no in LastNo
            wp_Update_QuotationNo()
            'Instert records into QuotationDetails
            For Each wo_Data In wodt_Qproducts.Rows
                ' Only rows flagged dirty and not flagged deleted are inserted. Deleted rows have
                ' no stored row under this brand-new header, so skipping them is enough.
                If wo_Data("IsDirty") = True Then
                    If wo_Data("IsDeleted") = False Then

                        Dim wd_discountamount As Double = 0
                        Dim wd_discountpercent As Double = 0
                        Dim ws_Description As String = ""

                        ws_Description = wo_Data("qdDescription").ToString()
                        ws_Description = Trim(ws_Description.Replace("'", "''"))

                        ' IsNumeric guards against DBNull or blank cells, which leave the discount
                        ' at 0.
                        If IsNumeric(wo_Data("qdDiscountPercentage")) Then
                            wd_discountpercent = wo_Data("qdDiscountPercentage")
                        End If
                        If IsNumeric(wo_Data("qdDiscountAmount")) Then
                            wd_discountamount = wo_Data("qdDiscountAmount")
                        End If

                        ' Quantity, rate and amount are converted with InvariantCulture for the
                        ' same separator reason as the header.
                        ws_SQL = "INSERT INTO QuotationDetails(qhID,prodID,bndID,qdModel,qdQty, qdUnit, qdRate,qdAmount,qdDiscountPercentage,qdDiscountAmount,qdDescription)  VALUES(" & wl_qhID & "," & wo_Data("prodID") & "," & wo_Data("bndID") & ", '" & wo_Data("qdModel").ToString().Replace("'", "''") & "'," & "" & Convert.ToString(wo_Data("qdQty"), System.Globalization.CultureInfo.InvariantCulture) & ", '" & wo_Data("qdUnit").ToString().Replace("'", "''") & "' ," & _
                            Convert.ToString(wo_Data("qdRate"), System.Globalization.CultureInfo.InvariantCulture) & " ," & Convert.ToString(wo_Data("qdAmount"), System.Globalization.CultureInfo.InvariantCulture) & "," & " " & wd_discountpercent.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & wd_discountamount.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & ws_Description & "')"

                        wl_New_ID = wo_Trans.InsertStatement(ws_SQL)

                    End If
                End If
            Next

            'Instert records into QuotationTerms
            For Each wo_Data In wodt_TermsDetails.Rows

                If wo_Data("IsDirty") = True Then
                    Dim ws_terms As String
                    ' The term text is escaped before the deleted check, but it is only used for
                    ' rows that are kept.
                    ws_terms = wo_Data("qtTerms")
                    ws_terms = Trim(ws_terms.Replace("'", "''"))

                    If wo_Data("IsDeleted") = False Then
                        ws_SQL = "INSERT INTO QuotationTerms(qtTerms,qhID) VALUES('" & ws_terms & "'," & wl_qhID & ")"
                        wl_New_ID = wo_Trans.InsertStatement(ws_SQL)
                    End If
                End If


            Next

            ' Tax rows follow the same dirty-and-not-deleted rule and the same wl_qhID link as the
            ' products.
            For Each wo_Data In wodt_Qtax.Rows
                If wo_Data("IsDirty") = True Then
                    If wo_Data("IsDeleted") = False Then
                        WL_QtaxID = wo_Trans.InsertStatement("INSERT INTO QuotationTax (qhID,taxID,qtaxTaxableItem,qtaxTaxableAmount,qtaxPercentage,qtaxAmount) VALUES (" & wl_qhID & "," & wo_Data("taxID") & ",'" & wo_Data("qtaxTaxableItem").ToString().Replace("'", "''") & "'," & Convert.ToString(wo_Data("qtaxTaxableAmount"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(wo_Data("qtaxPercentage"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(wo_Data("qtaxAmount"), System.Globalization.CultureInfo.InvariantCulture) & ")")
                    End If

                End If
            Next
            ' Commit happens only after the header, LastNo and all child inserts succeed. Any
            ' failure before this point reaches the Catch.
            wo_Trans.CommitTransaction()
            MsgBox("New Quotation no. " & wl_QuotationNumber & " is generated", MsgBoxStyle.Information, "SalesTracker")


            ' Finally still runs after Exit Sub, so the locals are released on success too.
            Exit Sub
        Catch ex As Exception
            ' After rollback, wl_qhID is reset to 0 so the form does not keep a key for a header
            ' that was undone. The exception is then passed on to the caller.
            wo_Trans.RollbackTransaction()
            wl_qhID = 0
            Throw ex
        Finally
            wo_Trans = Nothing
            wo_Data = Nothing
            wo_dw_found_rows = Nothing

        End Try
    End Sub
    ''' <summary>
    ''' Stores wl_QuotationNumber as the last used number in the LastNo row whose type is the
    ''' quotation list type. The wait cursor is restored on both the error path and the success
    ''' path.
    ''' </summary>
    Private Sub wp_Update_QuotationNo()

        Me.Cursor = Cursors.WaitCursor
        Dim ws_SQL As String

        Try
            ws_SQL = "UPDATE LastNo SET lnoLastNumber=" & wl_QuotationNumber & " " & _
                                       "WHERE lnoType_lstID=" & ListType.Quotation

            clsDataStore.Access.UpdateStatement(ws_SQL)
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            ' The bare Throw passes the original exception on to wp_Add's Catch.
            Throw
        Finally
            ws_SQL = Nothing

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Returns the form to an empty new-quotation state. It zeroes the stored keys, clears the text
    ''' boxes and error marks, and empties the three row tables while keeping their columns. It
    ''' clears combo selections, reapplies rights and refills any lists flagged for reload. Errors
    ''' are shown in a message box, not thrown.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try

            ' Zeroing these keys means the next save is treated as a new quotation with no
            ' customer or lead.
            wl_QuotationNumber = 0
            wl_qhID = 0
            wl_cusID = 0
            wl_LeadID = 0
            btnAddCustomer.Enabled = True

            btnTermConds.Text = "Terms && Conditions"
            txtAddress.Text = ""
            txtCusName.Text = ""
            txtGrossTotal.Text = ""
            txtQuotno.Text = ""
            txtTaxAmount.Text = ""
            txtBilledAmount.Text = ""
            dtpQuotDate.Value = Today()
            txtRounding.Text = ""
            txtTaxNumber.Text = ""

            If lg_Edition = 1 Then
                txtCusName.Focus()
            Else
                txtCusName.Focus()
            End If

            errProvider.SetError(cboCustomer, "")
            errProvider.SetError(grdProducts, "")
            errProvider.SetError(grdQuotation, "")
            errProvider.SetError(txtCusName, "")
            errProvider.SetError(grdTax, "")
            errProvider.SetError(txtGrossTotal, "")

            txtTaxNumber.Text = ""
            txtContactPerson.Text = ""
            txtDescription.Text = ""
            ' Clear removes the rows but keeps the columns built for each table, so later rows
            ' still get their IsDirty and IsDeleted defaults.
            wodt_Qproducts.Clear()
            wodt_TermsDetails.Clear()
            wodt_Qtax.Clear()


            ' Setting SelectedIndex to -1 clears the selection; the count check skips combos that
            ' have no items.
            If cboCustomer.Items.Count > 0 Then cboCustomer.SelectedIndex = -1
            If cboQuotType.Items.Count > 0 Then cboQuotType.SelectedIndex = -1
            If cboTermsName.Items.Count > 0 Then cboTermsName.SelectedIndex = -1
            ' Rights are reapplied before the created-by checks below, because those checks read
            ' cboCreatedBy.Enabled.
            wp_CheckRightsOnLoad()

            ' Opened from the team menu with no title employee, the created-by choice is unlocked.
            If Me.CallingMenu = CallingMenuList.Team Then
                If wl_Title_empID = 0 Then
                    cboCreatedBy.Enabled = True
                End If
            End If
            ' Only an enabled created-by combo is cleared, so a locked one keeps its preset
            ' employee.
            If cboCreatedBy.Enabled Then
                cboCreatedBy.SelectedIndex = -1
            End If

            ' Each reload flag causes one refill and is then reset, so the list is not refetched
            ' on every clear.
            If wb_Reload_Type Then
                wp_FillCbo_QuotType()
                wb_Reload_Type = False
            End If

            If wb_Reload_QuotationTerms Then
                wp_FillCbo_TermsName()
                wb_Reload_QuotationTerms = False
            End If

            ' The employee list is refilled only outside edition 5.
            If lg_Edition <> 5 Then
                If wb_Reload_CreatedBy Then
                    wp_fill_CboEmployee()
                    wb_Reload_CreatedBy = False
                End If
            End If

            wodt_TermsDetails.Clear()

            txtLead.Text = ""
            btnCustomer.Visible = False
            btnContract.Visible = False
            btnCustomer.Tag = ""
            btnContract.Tag = ""

            cboTermsName.SelectedValue = 0
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Takes the key from the selected grid row and removes the header, details, tax and terms rows
    ''' for that key in one transaction. It then refreshes the grid and starts a new quotation. If
    ''' no row is selected, the exception comes after BeginTransaction, so it is rolled back and
    ''' reported.
    ''' </summary>
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim ws_SQL As String

        Dim wo_Trans As New clsDataStore.Access.Transaction

        Try
            ' Begin Transaction
            wo_Trans.BeginTransaction()
            ' Delete record from Quotation Header
            wl_qhID = CLng(grdQuotation.CurrentRow.Cells("qhID").Value)
            ' All four deletes use the same wl_qhID and commit together, so a failure in any of
            ' them leaves every table unchanged.
            ws_SQL = " DELETE FROM QuotationHeader WHERE qhID=" & wl_qhID
            wo_Trans.DeleteStatement(ws_SQL)

            ws_SQL = " DELETE FROM QuotationDetails WHERE qhID=" & wl_qhID
            wo_Trans.DeleteStatement(ws_SQL)

            ws_SQL = "DELETE FROM QuotationTax WHERE qhID = " & wl_qhID
            wo_Trans.DeleteStatement(ws_SQL)

            ws_SQL = "DELETE FROM QuotationTerms WHERE qhID = " & wl_qhID
            wo_Trans.DeleteStatement(ws_SQL)

            ' Commit Transaction

            wo_Trans.CommitTransaction()

            MsgBox("Quotation Deleted.", MsgBoxStyle.Information, "SalesTracker")
            ' The list and the entry area are refreshed only after a successful commit.
            wp_Fill()
            wp_New(0)

            Exit Sub
        Catch ex As Exception
            'Rollback Transaction

            wo_Trans.RollbackTransaction()

            ' Unlike wp_Add, a failed delete is reported here and not passed on to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub
    ''' <summary>
    ''' Builds a new in-memory terms table and then fills it through
    ''' wp_fillgrd_TermsDetails_Datatable. Its IsDirty and IsDeleted columns are the flags wp_Add
    ''' checks before inserting terms.
    ''' </summary>
    Private Sub wp_TableFormat_TermsDetails()
        Try

            wodt_TermsDetails = New DataTable

            ' qtcStaticID gives every row a local key counting up from 1. Rows therefore stay
            ' distinct before they have a stored qtID.
            wodt_TermsDetails.Columns.Add().ColumnName = "qtcStaticID"
            wodt_TermsDetails.Columns("qtcStaticID").DataType = Type.GetType("System.Int64")
            wodt_TermsDetails.PrimaryKey = New DataColumn() {wodt_TermsDetails.Columns("qtcStaticID")}
            wodt_TermsDetails.Columns("qtcStaticID").AutoIncrement = True
            wodt_TermsDetails.Columns("qtcStaticID").AutoIncrementSeed = 1

            wodt_TermsDetails.Columns.Add().ColumnName = "qtID"
            wodt_TermsDetails.Columns("qtID").DataType = Type.GetType("System.Int64")
            ' New rows get a qtID of 0 until a value is assigned.
            wodt_TermsDetails.Columns("qtID").DefaultValue = 0

            wodt_TermsDetails.Columns.Add().ColumnName = "qtTerms"
            wodt_TermsDetails.Columns("qtTerms").DataType = Type.GetType("System.String")
            wodt_TermsDetails.Columns("qtTerms").DefaultValue = ""

            wodt_TermsDetails.Columns.Add().ColumnName = "IsDeleted"
            wodt_TermsDetails.Columns("IsDeleted").DataType = Type.GetType("System.Boolean")
            ' Both flags default to False, so a row is skipped by wp_Add until it is marked dirty.
            wodt_TermsDetails.Columns("IsDeleted").DefaultValue = False

            wodt_TermsDetails.Columns.Add().ColumnName = "IsDirty"
            wodt_TermsDetails.Columns("IsDirty").DataType = Type.GetType("System.Boolean")
            wodt_TermsDetails.Columns("IsDirty").DefaultValue = False

            wp_fillgrd_TermsDetails_Datatable()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub


End Class
