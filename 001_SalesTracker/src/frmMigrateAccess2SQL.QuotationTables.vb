' Copies four quotation tables from an Access database into SQL Server, with one method per table:
' QuotationDetails, QuotationHeader, QuotationTax and QuotationTerms. Each method loads the whole
' source table into a DataTable through ow_Access.FillStatement and empties the target with
' TRUNCATE. It then builds one literal INSERT per row and runs it through ow_SQL.UpdateStatement,
' with IDENTITY_INSERT switched on around the loop so the Access keys are kept. Text is quoted by
' doubling apostrophes, numbers are written in invariant culture, and dates become either
' unambiguous literals or NULL. The methods share only the form's caption and cursor, which they
' use for progress, and each shows the table, row and key in a message box before rethrowing any
' error.
Imports SalesTracker.ClsDataStore2
Imports System.Data.SqlClient
Imports PririLio.Registry
Imports System.Data.Common


Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form



#Region " Migrate Procedures "

    ''' <summary>
    ''' Migrates QuotationDetails row by row. The qhID, prodID and bndID values are copied
    ''' unchanged, so each detail still points at the same header, product and brand keys it had in
    ''' Access.
    ''' </summary>
    Private Sub wp_QuotationDetails()
        ' The wait cursor stays up for the whole copy and is set back to the arrow only after End
        ' Try.
        Me.Cursor = Cursors.WaitCursor

        ' dr is declared outside the Try so the Catch can report the failing row; it is
        ' zero-based, hence the dr + 1 in the message.
        Dim dr As Integer = 0
        Dim ls_SQL As String
        Dim ll_Count As Long


        'Local database variables.
        Dim ll_QuotationDetailID As Long
        Dim ll_QuotationHeaderID As Long
        Dim ll_ProductID As Long
        Dim ll_BrandID As Long
        Dim ll_Quantity As Long
        Dim ldbl_Rate As Double
        Dim ldbl_Amount As Double
        Dim ls_Unit As String
        Dim ls_Description As String
        Dim ls_Model As String
        Dim ldbl_DiscountPercentage As Double
        Dim ldbl_DiscountAmount As Double
        Dim ls_UserID As String
        ' Both dates are held as ready-made SQL fragments, either the bare word NULL or a quoted
        ' literal, so they can be spliced into VALUES without more quoting.
        Dim ldt_CreatedDate As String
        Dim ldt_ModifiedDate As String

        Dim ldt_SQL As New DataTable

        dr = 0
        Try
            ls_SQL = "SELECT * FROM QuotationDetails"
            ' The whole source table is read into memory at once, and the SELECT has no ORDER BY,
            ' so rows arrive in whatever order Access returns them.
            ldt_SQL = ow_Access.FillStatement(ls_SQL)
            ' The count is taken before the target is emptied. The truncation below runs even when
            ' the source is empty, so an empty Access table leaves an empty SQL table.
            ll_Count = ldt_SQL.Rows.Count

            'Truncate the Local database table.
            ow_SQL.UpdateStatement("TRUNCATE TABLE QuotationDetails")

            'If there is any data, then Insert into Local database.
            If ldt_SQL.Rows.Count > 0 Then
                ' With IDENTITY_INSERT on, the INSERT may supply qdID explicitly. SQL Server
                ' allows this for only one table at a time in a session, so it is switched off
                ' after the loop before another table's migration turns it on.
                ow_SQL.UpdateStatement("set identity_insert QuotationDetails on")
                For dr = 0 To ll_Count - 1

                    'Get Data from Table
                    ll_QuotationDetailID = ldt_SQL.Rows(dr).Item("qdID")
                    ' The caption shows zero-based progress, so on the fourth of ten rows it reads
                    ' 3/9.
                    Me.Text = "Processing QuotationDetails [" & ll_QuotationDetailID & "]  " & dr & "/" & ll_Count - 1

                    '----------------------------
                    'Migration Code Start Here
                    '----------------------------
                    ll_QuotationHeaderID = ldt_SQL.Rows(dr).Item("qhID")
                    ' Numeric columns are assigned straight from the row. A NULL in any of them
                    ' cannot convert to Long or Double, so it ends in the Catch with this row's
                    ' number.
                    ll_ProductID = ldt_SQL.Rows(dr).Item("prodID")
                    ll_BrandID = ldt_SQL.Rows(dr).Item("bndID")
                    ll_Quantity = ldt_SQL.Rows(dr).Item("qdQty")
                    ldbl_Rate = ldt_SQL.Rows(dr).Item("qdRate")
                    ldbl_Amount = ldt_SQL.Rows(dr).Item("qdAmount")
                    ' Concatenating with "" turns a DBNull into an empty string, so a null text
                    ' column is inserted as '' rather than as NULL.
                    ls_Unit = ldt_SQL.Rows(dr).Item("qdUnit") & ""
                    ' Doubling keeps the value inside its quoted literal: it's becomes it''s in
                    ' the statement, which SQL Server stores as it's.
                    ls_Unit = ls_Unit.Replace("'", "''") 'Adding ' in SQL

                    ls_Description = ldt_SQL.Rows(dr).Item("qdDescription") & ""
                    ls_Description = ls_Description.Replace("'", "''") 'Adding ' in SQL
                    ls_UserID = ldt_SQL.Rows(dr).Item("AuditUserID") & ""
                    ls_UserID = ls_UserID.Replace("'", "''") 'Adding ' in SQL
                    ' The audit dates are the only columns tested with IsNull, so they are the
                    ' only ones that can reach the table as SQL NULL.
                    If ldt_SQL.Rows(dr).IsNull("AuditCreatedDate") Then
                        ldt_CreatedDate = "NULL"
                    Else
                        ' The date and time of day are written in ISO 8601 form with escaped
                        ' separators, which SQL Server reads the same way under any date setting.
                        ldt_CreatedDate = "'" & Format(ldt_SQL.Rows(dr).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    If ldt_SQL.Rows(dr).IsNull("AuditModifiedDate") Then
                        ldt_ModifiedDate = "NULL"
                    Else
                        ldt_ModifiedDate = "'" & Format(ldt_SQL.Rows(dr).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    ls_Model = ldt_SQL.Rows(dr).Item("qdModel") & ""
                    ls_Model = ls_Model.Replace("'", "''") 'Adding ' in SQL
                    ldbl_DiscountPercentage = ldt_SQL.Rows(dr).Item("qdDiscountPercentage")
                    ldbl_DiscountAmount = ldt_SQL.Rows(dr).Item("qdDiscountAmount")

                    ' Doubles go through InvariantCulture so the separator is always a point. A
                    ' rate of 12.5 is written as 12.5; under a comma-decimal culture it would
                    ' become 12,5, which reads as two values and breaks the column count.
                    ls_SQL = "INSERT INTO QuotationDetails(qdID,qhID,prodID,bndID, qdQty,qdRate,qdAmount, qdUnit,qdDescription,qdModel,qdDiscountPercentage,qdDiscountAmount, " & _
                              "AuditUserID,AuditCreatedDate,AuditModifiedDate) VALUES(" & _
                              ll_QuotationDetailID & "," & ll_QuotationHeaderID & "," & ll_ProductID & "," & ll_BrandID & ", " & ll_Quantity & "," & ldbl_Rate.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ldbl_Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                              ", '" & ls_Unit & "','" & ls_Description & "','" & ls_Model & "'," & ldbl_DiscountPercentage.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ldbl_DiscountAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                              ", '" & ls_UserID & "'," & ldt_CreatedDate & "," & ldt_ModifiedDate & ")"
                    'Insert into Local Database
                    ow_SQL.UpdateStatement(ls_SQL)
                Next dr
                ' Switching the setting off here frees it for the next table's migration.
                ow_SQL.UpdateStatement("set identity_insert QuotationDetails off")
            End If

        Catch err As Exception
            ' If the failure happens before the loop, in the fill or the truncation, dr and the ID
            ' are both still 0, so the message reads Row No:1 and qdID:0. Inside the loop the ID
            ' is read first, so the ID shown belongs to the failing row unless that read itself
            ' failed.
            MsgBox("Table Name: QuotationDetails" & vbNewLine & _
                   "Row No:" & (dr + 1) & vbNewLine & _
                   "qdID:" & ll_QuotationDetailID & vbNewLine & _
                   "Error: " & err.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' The error is passed to the caller only after the message box is dismissed, and no
            ' later rows are processed.
            Throw err
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Migrates QuotationHeader. qhID keys are kept, so detail, tax and term rows migrated with the
    ''' same qhID values still refer to their headers.
    ''' </summary>
    Private Sub wp_QuotationHeader()
        Me.Cursor = Cursors.WaitCursor

        Dim dr As Integer = 0
        Dim ls_SQL As String
        Dim ll_Count As Long

        'Local database variables.
        Dim ll_QuotationHeaderID As Long
        Dim ll_QuotationNumber As Long
        Dim ldt_Date As String
        Dim ll_EnquiryID As Long
        Dim ll_CustomerID As Long
        Dim ll_EmployeeID As Long
        Dim ll_TermConditionID As Long
        Dim ll_TID As Long
        Dim ll_TypeID As Long 'Replace TypeCategory UserCode ID
        Dim ls_Name As String
        Dim ls_ContactPerson As String
        Dim ls_Address As String
        Dim ls_TaxNo As String
        Dim ls_TypeDescription As String 'Replace TypeCategory User description
        Dim ls_DescriptionThankyou As String
        Dim ldbl_Rounding As Double
        Dim ldbl_GrossAmount As Double
        Dim ldbl_TaxAmount As Double
        Dim ldbl_Amount As Double
        Dim ls_UserID As String
        Dim ldt_CreatedDate As String
        Dim ldt_ModifiedDate As String
        ' One DataTable holds the whole source table; only its row at index dr is read on each
        ' pass.
        Dim ldt_SQL As New DataTable

        dr = 0
        Try
            ls_SQL = "SELECT * FROM QuotationHeader"
            ldt_SQL = ow_Access.FillStatement(ls_SQL)
            ll_Count = ldt_SQL.Rows.Count

            'Truncate the Local database table.
            ow_SQL.UpdateStatement("TRUNCATE TABLE QuotationHeader")

            'If there is any data, then Insert into Local database.
            If ldt_SQL.Rows.Count > 0 Then
                ' Keeping qhID explicit depends on this setting being on while the loop's INSERTs
                ' run.
                ow_SQL.UpdateStatement("set identity_insert QuotationHeader on")
                For dr = 0 To ll_Count - 1
                    'Get Data from Table
                    ll_QuotationHeaderID = ldt_SQL.Rows(dr).Item("qhID")
                    ' The caption uses the same zero-based dr/ll_Count - 1 form as the other
                    ' migrations.
                    Me.Text = "Processing QuotationHeader [" & ll_QuotationHeaderID & "]  " & dr & "/" & ll_Count - 1

                    '----------------------------
                    ' Migration Code Start Here
                    'Refer SQL Table for data type
                    '----------------------------
                    ll_QuotationNumber = ldt_SQL.Rows(dr).Item("qhNo")
                    ' qhDate is written as yyyyMMdd, the unseparated form that SQL Server reads
                    ' the same way under any language or DATEFORMAT. Only the date is kept, so any
                    ' time of day in the Access value is dropped, unlike the audit dates below,
                    ' which keep their time.
                    If ldt_SQL.Rows(dr).IsNull("qhDate") Then
                        ldt_Date = "NULL"
                    Else
                        ldt_Date = "'" & Format(ldt_SQL.Rows(dr).Item("qhDate"), "yyyyMMdd") & "'"
                    End If
                    ' Like the other key columns, the enquiry, customer, employee and terms IDs
                    ' are copied unchanged; a NULL in any of them fails conversion to Long and
                    ' goes to the Catch.
                    ll_EnquiryID = ldt_SQL.Rows(dr).Item("enqID")
                    ll_CustomerID = ldt_SQL.Rows(dr).Item("cusID")
                    ll_EmployeeID = ldt_SQL.Rows(dr).Item("empID")
                    ll_TermConditionID = ldt_SQL.Rows(dr).Item("tcID")
                    ' Each free-text field gets the same two steps: "" turns a null into an empty
                    ' string, and the apostrophes are then doubled.
                    ls_Name = ldt_SQL.Rows(dr).Item("qhName") & ""
                    ls_Name = ls_Name.Replace("'", "''") 'Adding ' in SQL

                    ls_ContactPerson = ldt_SQL.Rows(dr).Item("qhContactPerson") & ""
                    ls_ContactPerson = ls_ContactPerson.Replace("'", "''") 'Adding ' in SQL

                    ls_Address = ldt_SQL.Rows(dr).Item("qhAddress") & ""
                    ls_Address = ls_Address.Replace("'", "''") 'Adding ' in SQL

                    ls_TaxNo = ldt_SQL.Rows(dr).Item("qhTaxNo") & ""
                    ls_TaxNo = ls_TaxNo.Replace("'", "''") 'Adding ' in SQL

                    ll_TypeID = ldt_SQL.Rows(dr).Item("qhType_usrcID")

                    ls_TypeDescription = ldt_SQL.Rows(dr).Item("qhDescription") & ""
                    ls_TypeDescription = ls_TypeDescription.Replace("'", "''") 'Adding ' in SQL

                    ls_DescriptionThankyou = ldt_SQL.Rows(dr).Item("qhDescriptionThankyou") & ""
                    ls_DescriptionThankyou = ls_DescriptionThankyou.Replace("'", "''") 'Adding ' in SQL

                    ' The four amounts are copied as stored; nothing here recomputes the net
                    ' amount from gross, tax and rounding.
                    ldbl_Rounding = ldt_SQL.Rows(dr).Item("qhRounding")
                    ldbl_GrossAmount = ldt_SQL.Rows(dr).Item("qhGrossAmount")
                    ldbl_TaxAmount = ldt_SQL.Rows(dr).Item("qhTaxAmount")
                    ldbl_Amount = ldt_SQL.Rows(dr).Item("qhNetAmount")
                    ls_UserID = ldt_SQL.Rows(dr).Item("AuditUserID") & ""
                    ls_UserID = ls_UserID.Replace("'", "''") 'Adding ' in SQL
                    If ldt_SQL.Rows(dr).IsNull("AuditCreatedDate") Then
                        ldt_CreatedDate = "NULL"
                    Else
                        ldt_CreatedDate = "'" & Format(ldt_SQL.Rows(dr).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    If ldt_SQL.Rows(dr).IsNull("AuditModifiedDate") Then
                        ldt_ModifiedDate = "NULL"
                    Else
                        ldt_ModifiedDate = "'" & Format(ldt_SQL.Rows(dr).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    ' The column list and the VALUES list match position by position, 22 entries
                    ' each. A new column must go into both halves at the same place, quoted if it
                    ' is text and passed through InvariantCulture if it is a Double.
                    ls_SQL = "INSERT INTO QuotationHeader(qhID,qhNo,qhDate, enqID,cusID,empID,tcID,tID,qhName,qhContactPerson,qhAddress, qhTaxNo,qhType_usrcID,qhDescription,qhDescriptionThankyou,qhRounding, qhGrossAmount,qhTaxAmount,qhNetAmount, " & _
                              "AuditUserID,AuditCreatedDate,AuditModifiedDate) VALUES(" & _
                              ll_QuotationHeaderID & "," & ll_QuotationNumber & "," & ldt_Date & ", " & ll_EnquiryID & "," & ll_CustomerID & "," & ll_EmployeeID & "," & ll_TermConditionID & "," & ll_TID & _
                              ",'" & ls_Name & "','" & ls_ContactPerson & "','" & ls_Address & "','" & ls_TaxNo & "'," & ll_TypeID & ",'" & ls_TypeDescription & "','" & ls_DescriptionThankyou & "'," & ldbl_Rounding.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & ldbl_GrossAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ldbl_TaxAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ldbl_Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                              ", '" & ls_UserID & "'," & ldt_CreatedDate & "," & ldt_ModifiedDate & ")"
                    'Insert into Local Database
                    ow_SQL.UpdateStatement(ls_SQL)
                Next dr
                ow_SQL.UpdateStatement("set identity_insert QuotationHeader off")
            End If

        Catch err As Exception
            ' The message names qhID, so the failing header can be found in the Access table.
            MsgBox("Table Name: QuotationHeader" & vbNewLine & _
                   "Row No:" & (dr + 1) & vbNewLine & _
                   "qhID:" & ll_QuotationHeaderID & vbNewLine & _
                   "Error: " & err.Message, MsgBoxStyle.Critical, "SalesTracker")

            Throw err
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Migrates QuotationTax, the tax lines keyed by qtaxID and tied to a header by qhID and to a
    ''' tax by taxID.
    ''' </summary>
    Private Sub wp_QuotationTax()
        Me.Cursor = Cursors.WaitCursor

        Dim dr As Integer = 0
        Dim ls_SQL As String
        Dim ll_Count As Long

        'Local database variables.
        Dim ll_QuotationTaxID As Long
        Dim ll_QuotationHeaderID As Long
        Dim ll_TaxID As Long
        Dim ls_TaxableItem As String
        Dim ldbl_Rounding As Double
        Dim ldbl_TaxPercentage As Double
        Dim ldbl_TaxAmount As Double
        Dim ls_UserID As String
        Dim ldt_CreatedDate As String
        Dim ldt_ModifiedDate As String
        Dim ldt_SQL As New DataTable

        dr = 0
        Try
            ls_SQL = "SELECT * FROM QuotationTax"
            ldt_SQL = ow_Access.FillStatement(ls_SQL)
            ll_Count = ldt_SQL.Rows.Count

            'Truncate the Local database table.
            ow_SQL.UpdateStatement("TRUNCATE TABLE QuotationTax")

            'If there is any data, then Insert into Local database.
            If ldt_SQL.Rows.Count > 0 Then
                ' Lets the INSERT write qtaxID explicitly instead of taking a new identity value.
                ow_SQL.UpdateStatement("set identity_insert QuotationTax on")
                For dr = 0 To ll_Count - 1

                    'Get Data from Table
                    ll_QuotationTaxID = ldt_SQL.Rows(dr).Item("qtaxID")

                    Me.Text = "Processing QuotationTax [" & ll_QuotationTaxID & "]  " & dr & "/" & ll_Count - 1


                    '----------------------------
                    ' Migration Code Start Here
                    'Refer SQL Table for data type
                    '----------------------------
                    ll_QuotationHeaderID = ldt_SQL.Rows(dr).Item("qhID")
                    ' taxID is copied unchanged, so each tax line keeps pointing at the same tax
                    ' it had in Access.
                    ll_TaxID = ldt_SQL.Rows(dr).Item("taxID")
                    ls_TaxableItem = ldt_SQL.Rows(dr).Item("qtaxTaxableItem") & ""
                    ls_TaxableItem = ls_TaxableItem.Replace("'", "''") 'Adding ' in SQL
                    ' Despite its name, ldbl_Rounding holds qtaxTaxableAmount here and is written
                    ' back to the qtaxTaxableAmount column.
                    ldbl_Rounding = ldt_SQL.Rows(dr).Item("qtaxTaxableAmount")
                    ldbl_TaxPercentage = ldt_SQL.Rows(dr).Item("qtaxPercentage")
                    ' The tax amount is copied as stored, not recomputed from the taxable amount
                    ' and percentage.
                    ldbl_TaxAmount = ldt_SQL.Rows(dr).Item("qtaxAmount")
                    ls_UserID = ldt_SQL.Rows(dr).Item("AuditUserID") & ""
                    ls_UserID = ls_UserID.Replace("'", "''") 'Adding ' in SQL
                    If ldt_SQL.Rows(dr).IsNull("AuditCreatedDate") Then
                        ldt_CreatedDate = "NULL"
                    Else
                        ldt_CreatedDate = "'" & Format(ldt_SQL.Rows(dr).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    If ldt_SQL.Rows(dr).IsNull("AuditModifiedDate") Then
                        ldt_ModifiedDate = "NULL"
                    Else
                        ldt_ModifiedDate = "'" & Format(ldt_SQL.Rows(dr).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    ' The three Doubles go through InvariantCulture, so a percentage of 7.5 stays
                    ' 7.5 in the statement whatever the machine culture.
                    ls_SQL = "INSERT INTO QuotationTax(qtaxID,qhID,taxID, qtaxTaxableItem,qtaxTaxableAmount,qtaxPercentage, qtaxAmount, " & _
                              "AuditUserID,AuditCreatedDate,AuditModifiedDate) VALUES(" & _
                              ll_QuotationTaxID & "," & ll_QuotationHeaderID & "," & ll_TaxID & ", '" & ls_TaxableItem & "'," & ldbl_Rounding.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ldbl_TaxPercentage.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & ldbl_TaxAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                              ", '" & ls_UserID & "'," & ldt_CreatedDate & "," & ldt_ModifiedDate & ")"
                    'Insert into Local Database
                    ow_SQL.UpdateStatement(ls_SQL)
                Next dr
                ' Turned off only after every row has been inserted.
                ow_SQL.UpdateStatement("set identity_insert QuotationTax off")
            End If

        Catch err As Exception
            ' The message names qtaxID, the key read first on each row.
            MsgBox("Table Name: QuotationTax" & vbNewLine & _
                   "Row No:" & (dr + 1) & vbNewLine & _
                   "qtaxID:" & ll_QuotationTaxID & vbNewLine & _
                   "Error: " & err.Message, MsgBoxStyle.Critical, "SalesTracker")

            ' Rethrown after the message box, the same as the other migrations.
            Throw err
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Migrates QuotationTerms, the text terms attached to each quotation header; apart from the
    ''' keys and audit columns, only qtTerms carries data.
    ''' </summary>
    Private Sub wp_QuotationTerms()
        Me.Cursor = Cursors.WaitCursor

        Dim dr As Integer = 0
        Dim ls_SQL As String
        Dim ll_Count As Long

        'Local database variables.
        Dim ll_QuotationTermID As Long
        Dim ll_QuotationHeaderID As Long
        Dim ls_Term As String
        Dim ls_UserID As String
        Dim ldt_CreatedDate As String
        Dim ldt_ModifiedDate As String
        Dim ldt_SQL As New DataTable

        dr = 0
        Try
            ls_SQL = "SELECT * FROM QuotationTerms"
            ldt_SQL = ow_Access.FillStatement(ls_SQL)
            ' A table with no rows skips the loop below, but the target is still truncated.
            ll_Count = ldt_SQL.Rows.Count

            'Truncate the Local database table.
            ow_SQL.UpdateStatement("TRUNCATE TABLE QuotationTerms")


            'If there is any data, then Insert into Local database.
            If ldt_SQL.Rows.Count > 0 Then
                ' Lets the INSERT keep each qtID from Access.
                ow_SQL.UpdateStatement("set identity_insert QuotationTerms on")
                For dr = 0 To ll_Count - 1
                    'Get Data from Table
                    ll_QuotationTermID = ldt_SQL.Rows(dr).Item("qtID")

                    Me.Text = "Processing QuotationTerms [" & ll_QuotationTermID & "]  " & dr & "/" & ll_Count - 1

                    '----------------------------
                    'Migration Code Start Here
                    'Refer SQL Table for data type
                    '----------------------------
                    ll_QuotationHeaderID = ldt_SQL.Rows(dr).Item("qhID")

                    ' A null qtTerms is stored as an empty string. Doubled apostrophes make the
                    ' statement longer but not the stored text.
                    ls_Term = ldt_SQL.Rows(dr).Item("qtTerms") & ""
                    ls_Term = ls_Term.Replace("'", "''") 'Adding ' in SQL

                    ls_UserID = ldt_SQL.Rows(dr).Item("AuditUserID") & ""
                    ls_UserID = ls_UserID.Replace("'", "''") 'Adding ' in SQL
                    If ldt_SQL.Rows(dr).IsNull("AuditCreatedDate") Then
                        ldt_CreatedDate = "NULL"
                    Else
                        ldt_CreatedDate = "'" & Format(ldt_SQL.Rows(dr).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    If ldt_SQL.Rows(dr).IsNull("AuditModifiedDate") Then
                        ldt_ModifiedDate = "NULL"
                    Else
                        ldt_ModifiedDate = "'" & Format(ldt_SQL.Rows(dr).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    ' The insert has six columns: the two keys, the term text, and the audit user
                    ' and dates, in the same order as the values.
                    ls_SQL = "INSERT INTO QuotationTerms(qtID,qhID,qtTerms, AuditUserID,AuditCreatedDate,AuditModifiedDate) VALUES(" & _
                              ll_QuotationTermID & "," & ll_QuotationHeaderID & ",'" & ls_Term & "', " & _
                              "'" & ls_UserID & "'," & ldt_CreatedDate & "," & ldt_ModifiedDate & ")"
                    'Insert into Local Database
                    ow_SQL.UpdateStatement(ls_SQL)
                Next dr
                ' Turned off here so another table can be switched on afterwards.
                ow_SQL.UpdateStatement("set identity_insert QuotationTerms off")
            End If

        Catch err As Exception
            ' The qtID shown is the one read at the top of the failing row, or 0 if the failure
            ' came before the loop.
            MsgBox("Table Name: QuotationTerms" & vbNewLine & _
                   "Row No:" & (dr + 1) & vbNewLine & _
                   "qtID:" & ll_QuotationTermID & vbNewLine & _
                   "Error: " & err.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw err
        End Try

        ' Reached only when the Try completes without an exception.
        Me.Cursor = Cursors.Arrow
    End Sub



#End Region

End Class
