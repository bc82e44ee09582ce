' Copies a fixed set of tables from an Access database into a SQL Server database and keeps the
' original key values. Clicking the migrate button runs wp_Migrate, which fills the two shared
' connection objects ow_SQL and ow_Access from the form's text boxes, starts a transaction on
' each, then calls the table routines one after another. Both are committed only if no routine
' throws. The table routines here each read the whole Access table, empty the SQL Server table,
' and replay its rows as literal INSERT statements with identity insert switched on. A failing
' routine reports the table, row and key, then rethrows so that wp_Migrate rolls both transactions
' back.
Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disables the button for the whole run because the migration calls Application.DoEvents
    ''' between tables, and a second click could otherwise start an overlapping run. The Catch here
    ''' only sees errors that escape wp_Migrate's own handler, such as one raised while rolling
    ''' back. The Finally re-enables the button in every case.
    ''' </summary>
    Private Sub btnMigrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMigrate.Click
        Try
            btnMigrate.Enabled = False
            Call wp_Migrate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            btnMigrate.Enabled = True
        End Try
    End Sub

    Private Sub wp_Migrate()
        Try
            ''Set Connection Info
            ow_SQL.DatabaseType = ClsDataStore2.Transaction.dbType.SQLServer
            ow_SQL.ServerName = txtServerName.Text
            ow_SQL.DatabaseName = txtdatabasename.Text
            ow_SQL.LoginName = txtuserid.Text
            ow_SQL.Password = txtpwd.Text

            ow_Access.DatabaseType = ClsDataStore2.Transaction.dbType.Access
            ow_Access.DatabasePath = txtAccessDBPath.Text
            ow_Access.Password = "<ACCESS_DB_PASSWORD>"

            ' Both transactions stay open across all the table routines, so the migration is one
            ' unit: either both commits run after the last routine, or the Catch below rolls both
            ' back.
            ow_SQL.BeginTransaction()
            ow_Access.BeginTransaction()

            ''Begin Tran
            wp_AdhocEmployee() : Application.DoEvents()
            wp_AdhocTeam() : Application.DoEvents()
            wp_Brand() : Application.DoEvents()
            wp_Customer() : Application.DoEvents()
            wp_CustomerContact() : Application.DoEvents()
            wp_Employee() : Application.DoEvents()
            wp_Enquiry() : Application.DoEvents()
            wp_EnquiryAttachment() : Application.DoEvents()
            wp_EnquiryFTP() : Application.DoEvents()
            wp_EnquiryLink() : Application.DoEvents()
            wp_EnquiryProduct() : Application.DoEvents()
            wp_EnquiryReassignHistory() : Application.DoEvents()
            wp_Followup() : Application.DoEvents()
            wp_LastNo() : Application.DoEvents()
            wp_LeadContact() : Application.DoEvents()
            wp_OrderProduct() : Application.DoEvents()
            wp_Product() : Application.DoEvents()
            wp_Profile() : Application.DoEvents()
            wp_ProfileRights() : Application.DoEvents()
            wp_QuotationDetails() : Application.DoEvents()
            wp_QuotationHeader() : Application.DoEvents()
            wp_QuotationTax() : Application.DoEvents()
            wp_QuotationTerms() : Application.DoEvents()
            wp_SystemSettingsChild() : Application.DoEvents()
            wp_Tax() : Application.DoEvents()
            wp_Team() : Application.DoEvents()
            wp_TeamBrands() : Application.DoEvents()
            wp_TeamEmployee() : Application.DoEvents()
            wp_TeamProducts() : Application.DoEvents()
            wp_Terms() : Application.DoEvents()
            wp_TermsDetails() : Application.DoEvents()
            wp_UserSettings() : Application.DoEvents()
            wp_usrChild() : Application.DoEvents()
            wp_Registration() : Application.DoEvents()
            wp_LicensedTo() : Application.DoEvents()
            ' Reached only if every routine returned without throwing.
            ow_Access.CommitTransaction()
            ow_SQL.CommitTransaction()

            MsgBox("Data sucessfully Migrated", MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            ' A routine's rethrown exception lands here after that routine has already shown its
            ' own detailed message, so the user sees that message first and then this general one.
            ow_SQL.RollbackTransaction()
            ow_Access.RollbackTransaction()
            MsgBox("Migration Failed", MsgBoxStyle.Critical, "SalesTracker")
            ''Rollback
        Finally
            ' The table routines reset the cursor only when they succeed, so this restores it
            ' after a failure as well.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Copies AdhocEmployee row by row, keeping ateID. The steps here are shared by the other table
    ''' routines.
    ''' </summary>
    Private Sub wp_AdhocEmployee()
        Me.Cursor = Cursors.WaitCursor
        Dim loop1 As Integer, loop1Max As Long
        Dim objtableAccess As New DataTable
        Dim sql As String
        Dim AuditUserID As String
        Dim AuditCreatedDate As String
        Dim AuditModifiedDate As String
        Dim mlngateID As Long
        Dim mlngateReportingTo_EmpID As Long
        Dim mlngempID As Long
        loop1 = 0
        Try
            sql = "SELECT * FROM AdhocEmployee"
            ' The whole Access table is loaded into memory before anything is written, so the row
            ' count for the progress text is known up front.
            objtableAccess = ow_Access.FillStatement(sql)
            loop1Max = objtableAccess.Rows.Count
            ' The target is emptied even when the source has no rows, so an empty Access table
            ' leaves an empty SQL Server table.
            ow_SQL.UpdateStatement("TRUNCATE TABLE AdhocEmployee")
            If objtableAccess.Rows.Count > 0 Then
                ' Identity insert lets the INSERT supply ateID explicitly, so the SQL Server keys
                ' equal the Access keys. SQL Server allows it on only one table per session at a
                ' time. That is why it is switched off after the loop, before the next routine
                ' turns it on for its own table.
                ow_SQL.UpdateStatement("set identity_insert AdhocEmployee on")
                For loop1 = 0 To loop1Max - 1
                    mlngateID = objtableAccess.Rows(loop1)("ateID")
                    ' Progress shows the zero-based index against the last index: with 3 rows the
                    ' title reads 0/2, then 1/2, then 2/2.
                    Me.Text = "Processing AdhocEmployee [" & mlngateID & "]  " & loop1 & "/" & loop1Max - 1
                    ' These IDs are assigned straight from the row, so a NULL in either column
                    ' raises a cast error and aborts the whole migration.
                    mlngateReportingTo_EmpID = objtableAccess.Rows(loop1)("ateReportingTo_EmpID")
                    mlngempID = objtableAccess.Rows(loop1)("empID")
                    ' Concatenating with an empty string turns a DBNull into an empty string, so a
                    ' null AuditUserID is stored as '' rather than NULL.
                    AuditUserID = objtableAccess.Rows(loop1)("AuditUserID") & ""
                    ' Doubling single quotes keeps the value a single T-SQL string literal; for
                    ' example, it's becomes 'it''s' in the statement.
                    AuditUserID = AuditUserID.Replace("'", "''")
                    If objtableAccess.Rows(loop1).IsNull("AuditCreatedDate") = True Then
                        ' An unquoted NULL is spliced into the statement so the column gets a real
                        ' null instead of the text NULL.
                        AuditCreatedDate = "NULL"
                    Else
                        ' The date and time of day are written in ISO 8601 form with escaped
                        ' separators, which SQL Server reads the same way under any date setting.
                        AuditCreatedDate = "'" & Format(objtableAccess.Rows(loop1)("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    If objtableAccess.Rows(loop1).IsNull("AuditModifiedDate") = True Then
                        AuditModifiedDate = "NULL"
                    Else
                        AuditModifiedDate = "'" & Format(objtableAccess.Rows(loop1)("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    ' Each row becomes one literal INSERT. The two reporting IDs go in quoted,
                    ' which leaves SQL Server to convert them to the column type. The date
                    ' variables already carry their own quotes or are the bare word NULL.
                    sql = "INSERT INTO AdhocEmployee(ateID,ateReportingTo_EmpID,empID,AuditUserID, AuditCreatedDate,AuditModifiedDate) VALUES(" & mlngateID & ",'" & mlngateReportingTo_EmpID & "','" & mlngempID & "','" & AuditUserID & "', " & AuditCreatedDate & "," & AuditModifiedDate & ")"
                    ow_SQL.UpdateStatement(sql)
                Next
                ow_SQL.UpdateStatement("set identity_insert AdhocEmployee off")
            End If
        Catch ex As Exception
            ' Row No is one-based, so it is the progress index plus one: a failure on the third
            ' row shows Row No:3 while the title showed 2/2. The key shown is the last one read,
            ' which is still the previous row's key if the failing row's own ateID could not be
            ' read.
            MsgBox("Table Name: AdhocEmployee" & vbCrLf & _
                   "Row No:" & loop1 + 1 & vbCrLf & _
                   "ateID:" & mlngateID & vbCrLf & _
                   "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Rethrowing lets wp_Migrate roll back. Without it the remaining routines would run
            ' and the partial data would be committed.
            Throw ex
        End Try
        ' This line is skipped when an exception is rethrown, and the caller's Finally restores
        ' the cursor instead.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies AdhocTeam in the same steps as wp_AdhocEmployee, keyed by attID, with tID in place of
    ''' empID.
    ''' </summary>
    Private Sub wp_AdhocTeam()
        Me.Cursor = Cursors.WaitCursor
        Dim loop1 As Integer, loop1Max As Long
        Dim objtableAccess As New DataTable
        Dim sql As String
        Dim AuditUserID As String
        Dim AuditCreatedDate As String
        Dim AuditModifiedDate As String
        Dim mlngattID As Long
        Dim mlngattReportingTo_EmpID As Long
        Dim mlngtID As Long
        loop1 = 0
        Try
            sql = "SELECT * FROM AdhocTeam"
            objtableAccess = ow_Access.FillStatement(sql)
            loop1Max = objtableAccess.Rows.Count
            ow_SQL.UpdateStatement("TRUNCATE TABLE AdhocTeam")
            If objtableAccess.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert AdhocTeam on")
                For loop1 = 0 To loop1Max - 1
                    mlngattID = objtableAccess.Rows(loop1)("attID")
                    Me.Text = "Processing AdhocTeam [" & mlngattID & "]  " & loop1 & "/" & loop1Max - 1
                    ' A NULL in attReportingTo_EmpID or tID fails the cast and aborts the
                    ' migration, unlike Customer, where a null tID is defaulted.
                    mlngattReportingTo_EmpID = objtableAccess.Rows(loop1)("attReportingTo_EmpID")
                    mlngtID = objtableAccess.Rows(loop1)("tID")
                    AuditUserID = objtableAccess.Rows(loop1)("AuditUserID") & ""
                    AuditUserID = AuditUserID.Replace("'", "''")
                    If objtableAccess.Rows(loop1).IsNull("AuditCreatedDate") = True Then
                        AuditCreatedDate = "NULL"
                    Else
                        AuditCreatedDate = "'" & Format(objtableAccess.Rows(loop1)("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    If objtableAccess.Rows(loop1).IsNull("AuditModifiedDate") = True Then
                        AuditModifiedDate = "NULL"
                    Else
                        AuditModifiedDate = "'" & Format(objtableAccess.Rows(loop1)("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    sql = "INSERT INTO AdhocTeam(attID,attReportingTo_EmpID,tID,AuditUserID, AuditCreatedDate,AuditModifiedDate) VALUES(" & mlngattID & ",'" & mlngattReportingTo_EmpID & "','" & mlngtID & "','" & AuditUserID & "', " & AuditCreatedDate & "," & AuditModifiedDate & ")"
                    ow_SQL.UpdateStatement(sql)
                Next
                ow_SQL.UpdateStatement("set identity_insert AdhocTeam off")
            End If
        Catch ex As Exception
            MsgBox("Table Name: AdhocTeam" & vbCrLf & _
                   "Row No:" & loop1 + 1 & vbCrLf & _
                   "attID:" & mlngattID & vbCrLf & _
                   "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies Brand, which has no audit columns. Every text column passes through the same
    ''' null-to-empty and quote-doubling steps before the INSERT.
    ''' </summary>
    Private Sub wp_Brand()
        Me.Cursor = Cursors.WaitCursor
        Dim loop1 As Integer, loop1Max As Long
        Dim objtableAccess As New DataTable
        Dim sql As String
        Dim bndAddress, bndContactPerson, bndEmail, bndFaxNo, bndMobileNo, bndName, bndNotes, bndTelephone As String
        Dim bndIsActive As Integer
        Dim bndWebsite As String
        Dim mlngbndID As Long
        loop1 = 0
        Try
            sql = "SELECT * FROM Brand"
            objtableAccess = ow_Access.FillStatement(sql)
            loop1Max = objtableAccess.Rows.Count
            ow_SQL.UpdateStatement("TRUNCATE TABLE Brand")
            If objtableAccess.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert Brand on")
                For loop1 = 0 To loop1Max - 1
                    mlngbndID = objtableAccess.Rows(loop1)("bndID")
                    Me.Text = "Processing Brand [" & mlngbndID & "]  " & loop1 & "/" & loop1Max - 1
                    bndName = objtableAccess.Rows(loop1)("bndName") & ""
                    bndName = bndName.Replace("'", "''")
                    bndContactPerson = objtableAccess.Rows(loop1)("bndContactPerson") & ""
                    bndContactPerson = bndContactPerson.Replace("'", "''")
                    bndAddress = objtableAccess.Rows(loop1)("bndAddress") & ""
                    bndAddress = bndAddress.Replace("'", "''")
                    bndTelephone = objtableAccess.Rows(loop1)("bndTelephone") & ""
                    bndTelephone = bndTelephone.Replace("'", "''")
                    bndMobileNo = objtableAccess.Rows(loop1)("bndMobileNo") & ""
                    bndMobileNo = bndMobileNo.Replace("'", "''")
                    bndEmail = objtableAccess.Rows(loop1)("bndEmail") & ""
                    bndEmail = bndEmail.Replace("'", "''")
                    bndWebsite = objtableAccess.Rows(loop1)("bndWebsite") & ""
                    bndWebsite = bndWebsite.Replace("'", "''")
                    bndFaxNo = objtableAccess.Rows(loop1)("bndFaxNo") & ""
                    bndFaxNo = bndFaxNo.Replace("'", "''")
                    bndNotes = objtableAccess.Rows(loop1)("bndNotes") & ""
                    bndNotes = bndNotes.Replace("'", "''")
                    ' The flag is tested as a Boolean and written as the unquoted literal 1 or 0.
                    ' A NULL here would fail the Boolean conversion and abort the migration.
                    If objtableAccess.Rows(loop1)("bndIsActive") Then
                        bndIsActive = 1
                    Else
                        bndIsActive = 0
                    End If
                    ' All text values are quoted, so empty fields arrive as empty strings. Only
                    ' bndID and bndIsActive are numeric literals.
                    sql = "INSERT INTO Brand(bndID,bndName,bndContactPerson, bndAddress,bndTelephone,bndMobileNo,bndEmail , bndWebsite,bndFaxNo,bndNotes,bndIsActive) VALUES(" & mlngbndID & ",'" & bndName & "','" & bndContactPerson & "', '" & bndAddress & "','" & bndTelephone & "','" & bndMobileNo & "','" & bndEmail & "', '" & bndWebsite & "','" & bndFaxNo & "','" & bndNotes & "'," & bndIsActive & ")"
                    ow_SQL.UpdateStatement(sql)
                Next
                ow_SQL.UpdateStatement("set identity_insert Brand off")
            End If
        Catch ex As Exception
            MsgBox("Table Name: Brand" & vbCrLf & _
                   "Row No:" & loop1 + 1 & vbCrLf & _
                   "bndID:" & mlngbndID & vbCrLf & _
                   "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies Customer, the widest of these tables, combining text fields, an optional team, two
    ''' lookup IDs, audit dates and an active flag into one INSERT.
    ''' </summary>
    Private Sub wp_Customer()
        Me.Cursor = Cursors.WaitCursor
        Dim loop1 As Integer, loop1Max As Long
        Dim objtableAccess As New DataTable
        Dim sql As String
        Dim AuditUserID, cusAddress, cusContactPerson, cusEmail, cusFaxNo, cusMobileNo, cusName, cusRemarks, cusTelNo, cusWebsite, cusTax As String
        Dim AuditCreatedDate As String
        Dim AuditModifiedDate As String
        Dim cusIsActive As Integer
        Dim mlngcusID As Long
        Dim mlngtID As Long
        Dim mlngcusType_usrcID As Long
        Dim mlngcusRegion_usrcID As Long
        loop1 = 0
        Try
            sql = "SELECT * FROM Customer"
            objtableAccess = ow_Access.FillStatement(sql)
            loop1Max = objtableAccess.Rows.Count
            ow_SQL.UpdateStatement("TRUNCATE TABLE Customer")
            If objtableAccess.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert Customer on")
                For loop1 = 0 To loop1Max - 1
                    mlngcusID = objtableAccess.Rows(loop1)("cusID")
                    Me.Text = "Processing Customer [" & mlngcusID & "]  " & loop1 & "/" & loop1Max - 1
                    ' tID is the only ID here with a null check. A missing team is written as 0
                    ' rather than NULL, so the SQL Server row holds 0 in that column.
                    If objtableAccess.Rows(loop1).IsNull("tID") = True Then
                        mlngtID = 0
                    Else
                        mlngtID = objtableAccess.Rows(loop1)("tID")
                    End If
                    cusName = objtableAccess.Rows(loop1)("cusName") & ""
                    cusName = cusName.Replace("'", "''")
                    cusAddress = objtableAccess.Rows(loop1)("cusAddress") & ""
                    cusAddress = cusAddress.Replace("'", "''")
                    cusTelNo = objtableAccess.Rows(loop1)("cusTelNo") & ""
                    cusTelNo = cusTelNo.Replace("'", "''")
                    cusMobileNo = objtableAccess.Rows(loop1)("cusMobileNo") & ""
                    cusMobileNo = cusMobileNo.Replace("'", "''")
                    cusEmail = objtableAccess.Rows(loop1)("cusEmail") & ""
                    cusEmail = cusEmail.Replace("'", "''")
                    cusWebsite = objtableAccess.Rows(loop1)("cusWebsite") & ""
                    cusWebsite = cusWebsite.Replace("'", "''")
                    ' The two lookup IDs have no null check, so a null in either raises a cast
                    ' error for this row.
                    mlngcusType_usrcID = objtableAccess.Rows(loop1)("cusType_usrcID")
                    mlngcusRegion_usrcID = objtableAccess.Rows(loop1)("cusRegion_usrcID")
                    cusContactPerson = objtableAccess.Rows(loop1)("cusContactPerson") & ""
                    cusContactPerson = cusContactPerson.Replace("'", "''")
                    cusFaxNo = objtableAccess.Rows(loop1)("cusFaxNo") & ""
                    cusFaxNo = cusFaxNo.Replace("'", "''")
                    cusRemarks = objtableAccess.Rows(loop1)("cusRemarks") & ""
                    cusRemarks = cusRemarks.Replace("'", "''")
                    AuditUserID = objtableAccess.Rows(loop1)("AuditUserID") & ""
                    AuditUserID = AuditUserID.Replace("'", "''")
                    If objtableAccess.Rows(loop1).IsNull("AuditCreatedDate") = True Then
                        AuditCreatedDate = "NULL"
                    Else
                        AuditCreatedDate = "'" & Format(objtableAccess.Rows(loop1)("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    If objtableAccess.Rows(loop1).IsNull("AuditModifiedDate") = True Then
                        AuditModifiedDate = "NULL"
                    Else
                        AuditModifiedDate = "'" & Format(objtableAccess.Rows(loop1)("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If
                    If objtableAccess.Rows(loop1)("cusIsActive") Then
                        cusIsActive = 1
                    Else
                        cusIsActive = 0
                    End If
                    cusTax = objtableAccess.Rows(loop1)("cusTax") & ""
                    cusTax = cusTax.Replace("'", "''")
                    ' Unlike the Adhoc routines, the IDs here are unquoted numeric literals. The
                    ' column list must match the VALUES order exactly, because SQL Server pairs
                    ' them by position; for example, cusTax sits after cusWebsite in both.
                    sql = "INSERT INTO Customer(cusID,tID,cusName,cusAddress, cusTelNo,cusMobileNo,cusEmail,cusWebsite,cusTax , cusType_usrcID,cusRegion_usrcID,cusContactPerson,cusFaxNo, cusRemarks,AuditUserID,AuditCreatedDate,AuditModifiedDate,cusIsActive) VALUES(" & mlngcusID & "," & mlngtID & ",'" & cusName & "','" & cusAddress & "', '" & cusTelNo & "','" & cusMobileNo & "','" & cusEmail & "','" & cusWebsite & "','" & cusTax & "', " & mlngcusType_usrcID & "," & mlngcusRegion_usrcID & ",'" & cusContactPerson & "','" & cusFaxNo & "', '" & cusRemarks & "','" & AuditUserID & "'," & AuditCreatedDate & "," & AuditModifiedDate & "," & cusIsActive & ")"
                    ow_SQL.UpdateStatement(sql)
                Next
                ow_SQL.UpdateStatement("set identity_insert Customer off")
            End If
        Catch ex As Exception
            MsgBox("Table Name: Customer" & vbCrLf & _
                   "Row No:" & loop1 + 1 & vbCrLf & _
                   "cusID:" & mlngcusID & vbCrLf & _
                   "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
