' Copies five tables (LeadContact, OrderProduct, Product, Profile and ProfileRights) from the
' Access connection ow_Access into the SQL Server connection ow_SQL, with one private method per
' table. Each method reads the whole source table with FillStatement and empties the target with
' TRUNCATE. When there are source rows, it turns IDENTITY_INSERT on so each row keeps its Access
' key, runs one literal INSERT per row through UpdateStatement, and turns it off again. Text has
' its single quotes doubled, nulls are mapped column by column, and decimal numbers and dates are
' written in culture-neutral form so the built SQL reads the same on any machine. The caption
' shows progress while a table copies. A failure shows the table, the row and the key, then goes
' on to the caller.
Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form

    Private Sub wp_LeadContact()
        ' vl_Temp holds the current row's lConID and vl_i its index; both are declared outside the
        ' Try so the Catch block can name the failing row.
        Dim vl_Cnt As Long = 0, vl_i As Integer, vl_Temp As Long, vl_enqID As Long
        Dim vl_ChrStr, vl_lConName, vl_lConDesignation, vl_lConMobile, vl_lConEmailID As String
        Dim vl_lConTelephone, vl_lConAddress As String
        Me.Cursor = Cursors.WaitCursor
        Dim vl_DT As DataTable = New DataTable
        ' vl_i and vl_Temp both start at 0, so a failure in the read or the truncate, before the
        ' loop, is reported as row 1 with key 0.
        vl_i = 0
        Try
            vl_ChrStr = "SELECT * FROM LeadContact"
            ' FillStatement brings the whole source table into memory, and vl_Cnt fixes the loop
            ' bound from it.
            vl_DT = ow_Access.FillStatement(vl_ChrStr)
            vl_Cnt = vl_DT.Rows.Count

            ' Delete existing records in SQL
            ow_SQL.UpdateStatement("TRUNCATE TABLE LeadContact")

            ' The target was emptied before this check, so an empty Access table leaves an empty
            ' SQL table; truncating first also lets the copy run again without key clashes.
            If vl_DT.Rows.Count > 0 Then
                ' IDENTITY_INSERT lets the INSERT supply explicit key values to the identity
                ' column, so keys match Access and rows elsewhere that refer to them by number
                ' still line up.
                ow_SQL.UpdateStatement("set identity_insert LeadContact on")
                For vl_i = 0 To vl_Cnt - 1
                    vl_Temp = vl_DT.Rows(vl_i).Item("lConID")
                    ' The caption counts from zero: with 10 rows the first row shows 0/9 and the
                    ' last shows 9/9.
                    Me.Text = "Processing Lead Contact [" & vl_Temp & "]  " & vl_i & "/" & vl_Cnt - 1

                    ' A null enqID is stored as 0, not as NULL.
                    If vl_DT.Rows(vl_i).IsNull("enqID") = True Then
                        vl_enqID = 0
                    Else
                        vl_enqID = vl_DT.Rows(vl_i).Item("enqID")
                    End If

                    ' Concatenating with "" turns a DBNull into empty text, so null text columns
                    ' arrive as empty text rather than NULL. Doubling quotes keeps the SQL literal
                    ' closed, e.g. Men's becomes 'Men''s'.
                    vl_lConName = vl_DT.Rows(vl_i).Item("lConName") & ""
                    vl_lConName = vl_lConName.Replace("'", "''")

                    vl_lConDesignation = vl_DT.Rows(vl_i).Item("lConDesignation") & ""
                    vl_lConDesignation = vl_lConDesignation.Replace("'", "''")

                    vl_lConMobile = vl_DT.Rows(vl_i).Item("lConMobile") & ""
                    vl_lConMobile = vl_lConMobile.Replace("'", "''")

                    vl_lConTelephone = vl_DT.Rows(vl_i).Item("lConTelephone") & ""
                    vl_lConTelephone = vl_lConTelephone.Replace("'", "''")

                    vl_lConEmailID = vl_DT.Rows(vl_i).Item("lConEmailID") & ""
                    vl_lConEmailID = vl_lConEmailID.Replace("'", "''")

                    vl_lConAddress = vl_DT.Rows(vl_i).Item("lConAddress") & ""
                    vl_lConAddress = vl_lConAddress.Replace("'", "''")

                    ' Every value is inlined into the statement: numbers go in bare, and text goes
                    ' inside single quotes, which is why each text field was quote-doubled above.
                    vl_ChrStr = " INSERT INTO LeadContact(lConID,enqID,lConName,lConDesignation,lConMobile,lConTelephone," _
                     & " lConEmailID,lConAddress) VALUES(" _
                    & vl_Temp & "," & vl_enqID & ",'" & vl_lConName & "','" & vl_lConDesignation & "', '" & vl_lConMobile & "','" & vl_lConTelephone & "','" _
                    & vl_lConEmailID & "','" & vl_lConAddress & "')"

                    ' Each row is its own statement, so the rows inserted before a failing row
                    ' stay in the target.
                    ow_SQL.UpdateStatement(vl_ChrStr)
                Next
                ' SQL Server allows IDENTITY_INSERT on for only one table at a time in a session,
                ' so it is turned off here before another table's copy turns it on.
                ow_SQL.UpdateStatement("set identity_insert LeadContact off")

            End If

        Catch ex As Exception
            ' Row No is vl_i + 1, a one-based position, while the caption shows the zero-based
            ' index.
            MsgBox("Table Name: LeadContact" & vbCrLf & _
                   "Row No:" & vl_i + 1 & vbCrLf & _
                   "lConID:" & vl_Temp & vbCrLf & _
                    "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Rethrowing after the message passes the failure on to the caller, so the remaining
            ' steps here do not run.
            Throw ex
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies OrderProduct rows. Here enqID is held as a String, and the audit user and the two
    ''' audit dates are carried across as well.
    ''' </summary>
    Private Sub wp_OrderProduct()
        Dim vl_Cnt As Long = 0, vl_i As Integer, vl_Temp As Long, vl_opQuantity As Long, vl_enqID As String
        Dim vl_opAmount As String, vl_ChrStr, vl_AuditUserID, vl_AuditCreatedDate As String
        Dim vl_AuditModifiedDate, vl_opModel, vl_opDescription As String
        Dim vl_opRate As Double, vl_prodID As Long, vl_bndID As Long
        Me.Cursor = Cursors.WaitCursor
        Dim vl_DT As DataTable = New DataTable
        vl_i = 0
        Try
            vl_ChrStr = "SELECT * FROM OrderProduct"
            vl_DT = ow_Access.FillStatement(vl_ChrStr)
            vl_Cnt = vl_DT.Rows.Count

            ' Delete existing records in SQL
            ow_SQL.UpdateStatement("TRUNCATE TABLE OrderProduct")

            If vl_DT.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert OrderProduct on")
                For vl_i = 0 To vl_Cnt - 1
                    vl_Temp = vl_DT.Rows(vl_i).Item("opID")
                    Me.Text = "Processing OrderProduct [" & vl_Temp & "]  " & vl_i & "/" & vl_Cnt - 1

                    ' enqID, prodID, opRate, opQuantity and opAmount are read without a null
                    ' check; a DBNull cannot be converted to these types, so such a row ends the
                    ' copy through the handler below.
                    vl_enqID = vl_DT.Rows(vl_i).Item("enqID")
                    vl_prodID = vl_DT.Rows(vl_i).Item("prodID")
                    vl_opRate = vl_DT.Rows(vl_i).Item("opRate")
                    vl_opQuantity = vl_DT.Rows(vl_i).Item("opQuantity")
                    ' opAmount is held as text formatted in the current culture. In the INSERT,
                    ' CDbl parses it back under that same culture and writes it out invariantly,
                    ' e.g. 1234.5 becomes "1234,5" under a comma-decimal culture and is sent as
                    ' 1234.5.
                    vl_opAmount = vl_DT.Rows(vl_i).Item("opAmount")

                    vl_AuditUserID = vl_DT.Rows(vl_i).Item("AuditUserID") & ""
                    vl_AuditUserID = vl_AuditUserID.Replace("'", "''")

                    ' A null date becomes the bare NULL keyword without quotes. Otherwise the date
                    ' and time of day are written in ISO 8601 form, read alike under any date setting.
                    If vl_DT.Rows(vl_i).IsNull("AuditCreatedDate") = True Then
                        vl_AuditCreatedDate = "NULL"
                    Else
                        vl_AuditCreatedDate = "'" & Format(vl_DT.Rows(vl_i).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    If vl_DT.Rows(vl_i).IsNull("AuditModifiedDate") = True Then
                        vl_AuditModifiedDate = "NULL"
                    Else
                        vl_AuditModifiedDate = "'" & Format(vl_DT.Rows(vl_i).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    ' A null bndID is stored as 0.
                    If vl_DT.Rows(vl_i).IsNull("bndID") = True Then
                        vl_bndID = 0
                    Else
                        vl_bndID = vl_DT.Rows(vl_i).Item("bndID")
                    End If

                    vl_opModel = vl_DT.Rows(vl_i).Item("opModel") & ""
                    vl_opModel = vl_opModel.Replace("'", "''")

                    vl_opDescription = vl_DT.Rows(vl_i).Item("opDescription") & ""
                    vl_opDescription = vl_opDescription.Replace("'", "''")

                    ' opRate and the opAmount value use invariant culture so that a decimal comma
                    ' cannot split one value into two entries of the VALUES list. The dates arrive
                    ' already quoted or as bare NULL, so they are concatenated without quotes
                    ' here.
                    vl_ChrStr = "INSERT INTO OrderProduct(opID,enqID,prodID,bndID, opRate,opQuantity,opAmount,opModel, AuditUserID,AuditCreatedDate,AuditModifiedDate,opDescription) VALUES(" & vl_Temp & "," _
                     & vl_enqID & "," & vl_prodID & "," & vl_bndID & ", " & vl_opRate.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & vl_opQuantity & ",'" _
                     & CDbl(vl_opAmount).ToString(System.Globalization.CultureInfo.InvariantCulture) & "','" & vl_opModel & "', '" & vl_AuditUserID & "'," & vl_AuditCreatedDate & "," _
                     & vl_AuditModifiedDate & ",'" & vl_opDescription & "')"

                    ow_SQL.UpdateStatement(vl_ChrStr)
                Next
                ' Turned off after the last row so the next table's copy can turn it on.
                ow_SQL.UpdateStatement("set identity_insert OrderProduct off")

            End If

        Catch ex As Exception
            MsgBox("Table Name: OrderProduct" & vbCrLf & _
                   "Row No:" & vl_i + 1 & vbCrLf & _
                   "opID:" & vl_Temp & vbCrLf & _
                    "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Rethrown after the message so the caller sees the failure.
            Throw ex
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies Product rows: name, code, description, unit, price, audit fields, active flag, HSN
    ''' code, type reference and notes.
    ''' </summary>
    Private Sub wp_Product()
        Dim vl_Cnt As Long = 0, vl_i As Integer, vl_Temp As Long
        Dim vl_Chrstr, vl_prodName, vl_prodCode, vl_prodDescription As String
        Dim vl_prodPrice As Double
        Dim vl_AuditUserID, vl_AuditCreatedDate, vl_AuditModifiedDte As String
        Dim vl_prodIsActive As Integer
        Dim vl_prodHSNCode As String
        Dim vl_prodType_usrcID As Long
        Dim vl_prodNotes, vl_prodUnit As String

        Me.Cursor = Cursors.WaitCursor
        Dim vl_DT As DataTable = New DataTable
        vl_i = 0
        Try
            vl_Chrstr = "SELECT * FROM Product"
            vl_DT = ow_Access.FillStatement(vl_Chrstr)
            vl_Cnt = vl_DT.Rows.Count

            ' Delete existing records in SQL
            ow_SQL.UpdateStatement("TRUNCATE TABLE Product")

            If vl_DT.Rows.Count > 0 Then

                ow_SQL.UpdateStatement("set identity_insert Product on")

                For vl_i = 0 To vl_Cnt - 1
                    vl_Temp = vl_DT.Rows(vl_i).Item("prodID")
                    Me.Text = "Processing Product [" & vl_Temp & "]  " & vl_i & "/" & vl_Cnt - 1

                    vl_prodName = vl_DT.Rows(vl_i).Item("prodName") & ""
                    vl_prodName = vl_prodName.Replace("'", "''")

                    vl_prodCode = vl_DT.Rows(vl_i).Item("prodCode") & ""
                    vl_prodCode = vl_prodCode.Replace("'", "''")

                    vl_prodDescription = vl_DT.Rows(vl_i).Item("prodDescription") & ""
                    vl_prodDescription = vl_prodDescription.Replace("'", "''")

                    ' prodPrice has no null check; a null here ends the copy through the handler
                    ' below.
                    vl_prodPrice = vl_DT.Rows(vl_i).Item("prodPrice")

                    vl_AuditUserID = vl_DT.Rows(vl_i).Item("AuditUserID") & ""
                    vl_AuditUserID = vl_AuditUserID.Replace("'", "''")

                    ' A null date becomes the bare NULL keyword; any other date becomes quoted ISO
                    ' 8601 text, as in wp_OrderProduct.
                    If vl_DT.Rows(vl_i).IsNull("AuditCreatedDate") = True Then
                        vl_AuditCreatedDate = "NULL"
                    Else
                        vl_AuditCreatedDate = "'" & Format(vl_DT.Rows(vl_i).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    ' In this table the column is spelled AuditModifiedDte, not AuditModifiedDate
                    ' as elsewhere, and both the read and the INSERT use that spelling.
                    If vl_DT.Rows(vl_i).IsNull("AuditModifiedDte") = True Then
                        vl_AuditModifiedDte = "NULL"
                    Else
                        vl_AuditModifiedDte = "'" & Format(vl_DT.Rows(vl_i).Item("AuditModifiedDte"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    ' The Access Yes/No value is tested as a Boolean and written as 1 or 0.
                    If vl_DT.Rows(vl_i).Item("prodIsActive") Then
                        vl_prodIsActive = 1
                    Else
                        vl_prodIsActive = 0
                    End If


                    vl_prodHSNCode = vl_DT.Rows(vl_i).Item("prodHSNCode") & ""
                    vl_prodHSNCode = vl_prodHSNCode.Replace("'", "''")

                    ' A null type reference is stored as 0.
                    If vl_DT.Rows(vl_i).IsNull("prodType_usrcID") = True Then
                        vl_prodType_usrcID = 0
                    Else
                        vl_prodType_usrcID = vl_DT.Rows(vl_i).Item("prodType_usrcID")
                    End If

                    vl_prodNotes = vl_DT.Rows(vl_i).Item("prodNotes") & ""
                    vl_prodNotes = vl_prodNotes.Replace("'", "''")


                    vl_prodUnit = vl_DT.Rows(vl_i).Item("prodUnit") & ""
                    vl_prodUnit = vl_prodUnit.Replace("'", "''")

                    ''Insert Records
                    vl_Chrstr = "INSERT INTO Product(prodID,prodName,prodCode,prodDescription,prodUnit, prodPrice,AuditUserID,AuditCreatedDate,AuditModifiedDte, prodIsActive,prodHSNCode,prodType_usrcID,prodNotes) VALUES(" _
                     & vl_Temp & ",'" & vl_prodName & "','" & vl_prodCode & "','" & vl_prodDescription & "','" & vl_prodUnit & "', " & vl_prodPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & vl_AuditUserID & "'," _
                     & vl_AuditCreatedDate & "," & vl_AuditModifiedDte & ", " & vl_prodIsActive & ",'" _
                     & vl_prodHSNCode & "'," & vl_prodType_usrcID & ",'" & vl_prodNotes & "')"

                    ' prodPrice is written with invariant culture for the same reason as opRate.
                    ' prodIsActive and prodType_usrcID go in bare, and the text fields go in
                    ' quoted.
                    ow_SQL.UpdateStatement(vl_Chrstr)
                Next
                ' Turned off only after the loop, so every row above could supply its own prodID.
                ow_SQL.UpdateStatement("set identity_insert Product off")
            End If

        Catch ex As Exception
            MsgBox("Table Name: Product" & vbCrLf & _
                   "Row No:" & vl_i + 1 & vbCrLf & _
                   "prodID:" & vl_Temp & vbCrLf & _
                    "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Rethrown after the message so the caller sees the failure.
            Throw ex
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies Profile rows: name, active flag and audit fields. The profID values kept here are the
    ''' numbers that ProfileRights rows carry.
    ''' </summary>
    Private Sub wp_Profile()
        Dim vl_Cnt As Long = 0, vl_i As Integer, vl_Temp As Long
        Dim vl_Str, vl_profName, vl_AuditCreatedDate, vl_AuditModifiedDate As String
        Dim vl_proIsActive As Integer
        Dim vl_AuditUserID As String

        Me.Cursor = Cursors.WaitCursor
        Dim vl_DT As DataTable = New DataTable
        vl_i = 0
        Try
            vl_Str = "SELECT * FROM Profile"
            vl_DT = ow_Access.FillStatement(vl_Str)
            vl_Cnt = vl_DT.Rows.Count

            ' Delete existing records in SQL
            ow_SQL.UpdateStatement("TRUNCATE TABLE Profile")

            If vl_DT.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert Profile on")

                For vl_i = 0 To vl_Cnt - 1
                    vl_Temp = vl_DT.Rows(vl_i).Item("profID")
                    Me.Text = "Processing Profile [" & vl_Temp & "]  " & vl_i & "/" & vl_Cnt - 1

                    vl_profName = vl_DT.Rows(vl_i).Item("profName") & ""
                    vl_profName = vl_profName.Replace("'", "''")

                    ' proIsActive becomes 1 or 0. In the INSERT below it sits inside quotes, so
                    ' the statement carries it as '1' or '0'.
                    If vl_DT.Rows(vl_i).Item("proIsActive") Then
                        vl_proIsActive = 1
                    Else
                        vl_proIsActive = 0
                    End If

                    vl_AuditUserID = vl_DT.Rows(vl_i).Item("AuditUserID") & ""
                    vl_AuditUserID = vl_AuditUserID.Replace("'", "''")

                    ' Null dates become bare NULL, and the rest become quoted ISO 8601 text, as in
                    ' wp_OrderProduct.
                    If vl_DT.Rows(vl_i).IsNull("AuditCreatedDate") = True Then
                        vl_AuditCreatedDate = "NULL"
                    Else
                        vl_AuditCreatedDate = "'" & Format(vl_DT.Rows(vl_i).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    If vl_DT.Rows(vl_i).IsNull("AuditModifiedDate") = True Then
                        vl_AuditModifiedDate = "NULL"
                    Else
                        vl_AuditModifiedDate = "'" & Format(vl_DT.Rows(vl_i).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    'Insert Records
                    vl_Str = "INSERT INTO Profile(profID,profName,proIsActive, AuditUserID,AuditCreatedDate,AuditModifiedDate ) VALUES(" _
                     & vl_Temp & ",'" & vl_profName & "','" & vl_proIsActive & "', '" & vl_AuditUserID & "'," & vl_AuditCreatedDate & "," _
                     & vl_AuditModifiedDate & ")"
                    ' One statement per row, built the same way as in the other copies.
                    ow_SQL.UpdateStatement(vl_Str)
                Next
                ' Turned off after the last row so another table's copy can turn it on.
                ow_SQL.UpdateStatement("set identity_insert Profile off")

            End If

        Catch ex As Exception
            MsgBox("Table Name: Profile" & vbCrLf & _
                   "Row No:" & vl_i + 1 & vbCrLf & _
                   "profID:" & vl_Temp & vbCrLf & _
                    "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Rethrown after the message so the caller sees the failure.
            Throw ex
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies ProfileRights rows. Each row ties a modID to a profID and holds twelve Yes/No flags:
    ''' seven named rights plus five special rights.
    ''' </summary>
    Private Sub wp_ProfileRights()
        Dim vl_Cnt As Long = 0, vl_i As Integer, vl_Temp As Long, vl_prCanAdd, vl_prCanEdit As Integer
        Dim vl_prCanDelete, vl_prCanView, vl_prCanPrint, vl_prCanCancel, vl_prCanExport As Integer
        Dim vl_prCanSpecialrights1, vl_prCanSpecialrights2, vl_prCanSpecialrights3 As Integer
        Dim vl_prCanSpecialrights4, vl_prCanSpecialrights5 As Integer, vl_modID, vl_profID As Long
        Dim vl_ChrStr, vl_AuditCreatedDate, vl_AuditModifiedDate As String
        Dim vl_AuditUserID As String

        Me.Cursor = Cursors.WaitCursor
        Dim vl_DT As DataTable = New DataTable
        vl_i = 0
        Try
            ' The trailing spaces after the table name here and in the TRUNCATE do not change
            ' either statement.
            vl_ChrStr = "SELECT * FROM ProfileRights  "
            vl_DT = ow_Access.FillStatement(vl_ChrStr)
            vl_Cnt = vl_DT.Rows.Count

            ' Delete existing records in SQL
            ow_SQL.UpdateStatement("TRUNCATE TABLE ProfileRights ")
            If vl_DT.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert ProfileRights on")

                For vl_i = 0 To vl_Cnt - 1
                    vl_Temp = vl_DT.Rows(vl_i).Item("prID")
                    Me.Text = "Processing ProfileRights [" & vl_Temp & "]  " & vl_i & "/" & vl_Cnt - 1

                    ' modID and profID are copied unchanged and without a null check. Because
                    ' wp_Profile keeps profID values as they were in Access, these references keep
                    ' the same numbers.
                    vl_modID = vl_DT.Rows(vl_i).Item("modID")
                    vl_profID = vl_DT.Rows(vl_i).Item("profID")

                    ' Each flag is tested as a Boolean and mapped to 1 or 0. A null flag cannot be
                    ' tested this way and ends the copy through the handler below.
                    If vl_DT.Rows(vl_i).Item("prCanAdd") Then
                        vl_prCanAdd = 1
                    Else
                        vl_prCanAdd = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanEdit") Then
                        vl_prCanEdit = 1
                    Else
                        vl_prCanEdit = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanDelete") Then
                        vl_prCanDelete = 1
                    Else
                        vl_prCanDelete = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanView") Then
                        vl_prCanView = 1
                    Else
                        vl_prCanView = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanPrint") Then
                        vl_prCanPrint = 1
                    Else
                        vl_prCanPrint = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanCancel") Then
                        vl_prCanCancel = 1
                    Else
                        vl_prCanCancel = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanExport") Then
                        vl_prCanExport = 1
                    Else
                        vl_prCanExport = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanSpecialrights1") Then
                        vl_prCanSpecialrights1 = 1
                    Else
                        vl_prCanSpecialrights1 = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanSpecialrights2") Then
                        vl_prCanSpecialrights2 = 1
                    Else
                        vl_prCanSpecialrights2 = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanSpecialrights3") Then
                        vl_prCanSpecialrights3 = 1
                    Else
                        vl_prCanSpecialrights3 = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanSpecialrights4") Then
                        vl_prCanSpecialrights4 = 1
                    Else
                        vl_prCanSpecialrights4 = 0
                    End If

                    If vl_DT.Rows(vl_i).Item("prCanSpecialrights5") Then
                        vl_prCanSpecialrights5 = 1
                    Else
                        vl_prCanSpecialrights5 = 0
                    End If

                    ' Text is quote-doubled the same way as in the other copies.
                    vl_AuditUserID = vl_DT.Rows(vl_i).Item("AuditUserID") & ""
                    vl_AuditUserID = vl_AuditUserID.Replace("'", "''")


                    ' Null dates become bare NULL, and the rest become quoted ISO 8601 text.
                    If vl_DT.Rows(vl_i).IsNull("AuditCreatedDate") = True Then
                        vl_AuditCreatedDate = "NULL"
                    Else
                        vl_AuditCreatedDate = "'" & Format(vl_DT.Rows(vl_i).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    If vl_DT.Rows(vl_i).IsNull("AuditModifiedDate") = True Then
                        vl_AuditModifiedDate = "NULL"
                    Else
                        vl_AuditModifiedDate = "'" & Format(vl_DT.Rows(vl_i).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If


                    ' IDs and flags go in bare; only AuditUserID and the non-null dates are
                    ' quoted.
                    vl_ChrStr = "INSERT INTO ProfileRights(prID,modID,profID, prCanAdd,prCanEdit,prCanDelete, prCanView,prCanPrint,prCanCancel, prCanExport,prCanSpecialrights1,prCanSpecialrights2, prCanSpecialrights3,prCanSpecialrights4,prCanSpecialrights5, AuditUserID,AuditCreatedDate,AuditModifiedDate) VALUES(" _
                      & vl_Temp & "," & vl_modID & "," & vl_profID & ", " & vl_prCanAdd & "," & vl_prCanEdit & "," & vl_prCanDelete & ", " _
                      & vl_prCanView & "," & vl_prCanPrint & "," & vl_prCanCancel & ", " & vl_prCanExport & "," & vl_prCanSpecialrights1 & "," & vl_prCanSpecialrights2 & ", " _
                      & vl_prCanSpecialrights3 & "," & vl_prCanSpecialrights4 & "," & vl_prCanSpecialrights5 & ", '" & vl_AuditUserID & "'," & vl_AuditCreatedDate & "," & vl_AuditModifiedDate & ")"
                    ow_SQL.UpdateStatement(vl_ChrStr)

                Next
                ' Turned off after the last row so another table's copy can turn it on.
                ow_SQL.UpdateStatement("set identity_insert ProfileRights off")

            End If

        Catch ex As Exception

            ' Row No is one-based, and prID is the key of the row being copied when the failure
            ' happened.
            MsgBox("Table Name: ProfileRights" & vbCrLf & _
                   "Row No:" & vl_i + 1 & vbCrLf & _
                   "prID:" & vl_Temp & vbCrLf & _
                    "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Rethrown after the message so the caller sees the failure.
            Throw ex
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
