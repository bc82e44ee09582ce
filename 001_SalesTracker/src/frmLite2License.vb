''' <summary>
''' Copies the working data from one Access database into another, after checking that both files
''' open and carry the expected data version. Verify opens each file in a short transaction of its
''' own, reads MAX(davID) from DataVersion, compares it with the two version constants and enables
''' the Migrate button only when every check passes. Migrate opens one transaction on each file
''' through the two form fields and runs the per-table steps in a fixed order. Each step empties its
''' table in the License file and re-inserts every row read from the Lite file as literal SQL text.
''' Both transactions are committed together at the end, or rolled back together if the sequence
''' itself throws. The two Browse buttons fill the path text boxes that Verify and Migrate both
''' read.
''' </summary>
Public Class frmLite2License
#Region "ClassVariables"
    ''' <summary>
    ''' Source connection for Migrate; it is only read from, through FillStatement. It is a form
    ''' field, so the same object is reconfigured and reused on every Migrate click.
    ''' </summary>
    Private ow_Lite As New ClsDataStore2.Transaction
    ''' <summary>
    ''' Target connection for Migrate; every DELETE and INSERT of the table steps goes through it,
    ''' so all of them share one transaction.
    ''' </summary>
    Private ow_License As New ClsDataStore2.Transaction
    ''' <summary>
    ''' Expected MAX(davID) of the Lite file's DataVersion table; Verify reports Not OK for any
    ''' other value.
    ''' </summary>
    Private Const cl_LiteVersion As Long = 102
    ''' <summary>
    ''' Expected MAX(davID) of the License file's DataVersion table, checked the same way as the
    ''' Lite value.
    ''' </summary>
    Private Const cl_LicenseVersion As Long = 7
#End Region

    Public Sub New()
        InitializeComponent()
        ' The renderer is assigned after InitializeComponent because TlStrip only exists once the
        ' designer code has run.
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

#Region "FormEvents"
    Private Sub frmLite2License_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        Try

            ' Clears the shared reference in ObjectForm so it no longer points at this form once
            ' the form closes.
            ObjectForm.objfrmLite2License = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub
    Private Sub frmLite2License_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form icon comes from the project resources.
        Me.Icon = My.Resources.GalbetiaLogo
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Verify"
    Private Sub btnVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify.Click
        Try
            ' wp_verify handles its own errors, so this handler only sees failures raised outside
            ' its inner Try blocks.
            wp_verify()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each database is checked independently with local transaction objects, leaving the form
    ''' fields used by Migrate untouched. A connection failure and a version mismatch both clear
    ''' lb_ok, and only a fully clean run enables btnMigrate. Every result line goes into one
    ''' message, so the user sees all checks at once rather than the first failure.
    ''' </summary>
    Private Sub wp_verify()
        Dim ls_sql As String
        ' Stays 0 if the Lite connection or query fails, which also makes the later version
        ' comparison fail.
        Dim ll_LiteVersion As Long
        Dim ll_LicenseVersion As Long
        Dim ow_verifyLite As New ClsDataStore2.Transaction
        Dim ow_verifyLicense As New ClsDataStore2.Transaction
        Dim ls_message As String = ""
        ' Starts true and is only ever set to false, so any single failed check keeps Migrate
        ' disabled.
        Dim lb_ok As Boolean = True

        Try
            Try
                ow_verifyLite.DatabaseType = ClsDataStore2.Transaction.dbType.Access
                ow_verifyLite.DatabasePath = Me.txtLiteDBPath.Text
                ow_verifyLite.Password = "<db-password>"
                ' The query runs inside a transaction that is committed straight after the single
                ' read.
                ow_verifyLite.BeginTransaction()
                ls_sql = "SELECT MAX(davID)as maxversion FROM DataVersion"
                ' If the query yields a value CLng cannot convert, the cast throws and the branch
                ' reports NOT OK like a connection error.
                ll_LiteVersion = CLng(ow_verifyLite.GetSingleValue(ls_sql))
                ow_verifyLite.CommitTransaction()
                ls_message &= "Lite Access Connection   ... OK" & vbNewLine
            Catch ex As Exception
                ' A failure here does not stop the License check below; both results are always
                ' reported.
                ls_message &= "Lite Access Connection   ... NOT OK" & vbNewLine
                lb_ok = False

            End Try

            Try

                ow_verifyLicense.DatabaseType = ClsDataStore2.Transaction.dbType.Access
                ow_verifyLicense.DatabasePath = Me.txtLicenceDBpath.Text
                ow_verifyLicense.Password = "<db-password>"
                ow_verifyLicense.BeginTransaction()
                ls_sql = "SELECT MAX(davID)as maxversion FROM DataVersion"
                ' Same single-value read as the Lite branch, against the License file's own
                ' DataVersion table.
                ll_LicenseVersion = CLng(ow_verifyLicense.GetSingleValue(ls_sql))
                ow_verifyLicense.CommitTransaction()
                ls_message &= "License Access Connection... OK" & vbNewLine

            Catch ex As Exception
                ls_message &= "License Access Connection... NOT OK" & vbNewLine
                lb_ok = False
            End Try


            ls_message &= vbNewLine


            ' Shows the expected constant in brackets next to the value read. For example, a Lite
            ' file that failed to open shows "(102) ... 0".
            ls_message &= "DataVersion Lite Current (" & cl_LiteVersion & ") ... " & ll_LiteVersion & vbNewLine
            ls_message &= "DataVersion License Current (" & cl_LicenseVersion & ")... " & ll_LicenseVersion & vbNewLine & vbNewLine
            ' Exact equality is required: a Lite file at a higher or lower version than
            ' cl_LiteVersion is reported Not OK and blocks Migrate.
            If ll_LiteVersion = cl_LiteVersion Then
                ls_message &= "DataVersion Lite Access... OK" & vbNewLine
            Else
                ls_message &= "DataVersion Lite Access...  Not OK" & vbNewLine
                lb_ok = False
            End If

            If ll_LicenseVersion = cl_LicenseVersion Then
                ls_message &= "DataVersion License Access... OK" & vbNewLine
            Else
                ls_message &= "DataVersion License Access...  Not OK" & vbNewLine
                lb_ok = False
            End If


            ' Nothing here disables the button again, so after one successful check it stays
            ' enabled until the form is recreated.
            If lb_ok Then
                Me.btnMigrate.Enabled = True
            End If

            ' All checks are shown in one information box, even when some failed.
            MsgBox(ls_message, MsgBoxStyle.Information, "SalesTracker")
            Exit Sub

        Catch ex As Exception
            ' Reached only for errors outside the two per-database Try blocks, such as a failure
            ' while building the message.
            MsgBox("Verification Failed", MsgBoxStyle.Critical, "SalesTracker")
            Exit Sub
        Finally
            ' The references are dropped whether verification succeeded or not.
            ow_verifyLite = Nothing
            ow_verifyLicense = Nothing
            Me.Cursor = Cursors.Arrow
        End Try


    End Sub
#End Region

#Region "Migrate"
    Private Sub btnMigrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMigrate.Click
        Try
            ' Errors inside the migration are reported by wp_Migrate itself; this handler covers
            ' anything that still escapes it.
            wp_Migrate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Both connections are configured from the current text boxes, so paths changed after Verify
    ''' are used as they stand now. The table steps run in a fixed order inside the two open
    ''' transactions, and both commits come only after the last step. Each step catches and reports
    ''' its own exceptions, so a failure inside a step does not reach the Catch here. The rollback
    ''' covers errors raised by configuration, BeginTransaction or the commits themselves.
    ''' </summary>
    Private Sub wp_Migrate()
        Try
            ow_Lite.DatabaseType = ClsDataStore2.Transaction.dbType.Access
            ow_Lite.DatabasePath = Me.txtLiteDBPath.Text
            ow_Lite.Password = "<db-password>"

            ow_License.DatabaseType = ClsDataStore2.Transaction.dbType.Access
            ow_License.DatabasePath = Me.txtLicenceDBpath.Text
            ow_License.Password = "<db-password>"

            ' Both transactions must be open before any step runs, because every step reads
            ' through ow_Lite and writes through ow_License.
            ow_Lite.BeginTransaction()
            ow_License.BeginTransaction()

            ' Order of steps: Enquiry, EnquiryProduct, Followup, Product, OrderProduct, usrChild,
            ' then the two delete-only tables. IDs are copied explicitly, so rows that refer to
            ' each other by enqID or prodID keep matching values in the target.
            wp_Enquiry()
            ' Lets the window process pending messages between steps, so the progress text written
            ' to Me.Text can repaint.
            System.Windows.Forms.Application.DoEvents()
            wp_EnquiryProduct()
            System.Windows.Forms.Application.DoEvents()
            wp_Followup()
            System.Windows.Forms.Application.DoEvents()
            wp_Product()
            System.Windows.Forms.Application.DoEvents()
            wp_OrderProduct()
            System.Windows.Forms.Application.DoEvents()
            wp_usrChild()
            System.Windows.Forms.Application.DoEvents()
            wp_Registration()
            System.Windows.Forms.Application.DoEvents()
            wp_LicensedTo()
            System.Windows.Forms.Application.DoEvents()
            ' The Lite commit ends a read-only transaction; the License commit is what makes the
            ' deletes and inserts permanent.
            ow_Lite.CommitTransaction()
            ow_License.CommitTransaction()
            MsgBox("Data sucessfully Migrated", MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            ' Both sides are rolled back so neither file keeps a partial result from this run.
            ow_Lite.RollbackTransaction()
            ow_License.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' The cursor is reset whether the migration succeeded or failed.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the whole Enquiry table in the License file with the rows of the Lite file's
    ''' Enquiry table, one INSERT per row. Every value is turned into SQL literal text. Dates and
    ''' times become quoted formatted strings or the bare word NULL, text has its single quotes
    ''' doubled, booleans become 1 or 0, and numbers are concatenated as they stand.
    ''' </summary>
    Private Sub wp_Enquiry()
        Dim dt_table As DataTable
        Dim ll_r As Integer = 0
        Dim ls_sql As String
        Dim ll_IDCount As Long
        Dim ll_ID As Long
        Dim ll_cusID As Long
        Dim ll_enqCustType_usrcID As Long
        Dim ll_enqRegion_usrcID As Long
        Dim ll_enqSource_usrcID As Long
        Dim ll_enqPriority_usrcID As Long
        Dim ll_promID As Long
        Dim ll_enqIsReminderNeeded As Integer
        Dim ll_enqRemindBefore_syscID As Long
        Dim ll_enqStatus_syscID As Long
        Dim ll_enqReason_usrcID As Long
        Dim ll_enqPaymentType_usrcID As Long
        Dim ll_enqAmountPaid As Long
        Dim ll_empID As Long
        Dim ll_enqType_usrcID As Long
        Dim dt_enqDate As String
        Dim dt_enqTime As String
        Dim ls_enqName As String
        Dim ls_enqContactPerson As String
        Dim ls_enqAddress As String
        Dim ls_enqTelephone As String
        Dim ls_enqMoblie As String
        Dim ls_enqEmail As String
        Dim ls_enqWebsite As String
        Dim ls_enqRefferredBy As String
        Dim ls_enqAttendedBy As String
        Dim dbl_enqAmount As Double
        Dim dt_enqNextFupDate As String
        Dim dt_enqNextFupTime As String
        Dim ls_enqNextFupRemarks As String
        Dim dt_enqRemindOn As String
        Dim dt_enqStatusDate As String
        Dim ls_enqStatusRemarks As String
        Dim ls_enqRemarks As String
        Dim ls_enqBankName As String
        Dim ls_enqChequeNo As String
        Dim dt_enqPaymentDate As String
        Dim ls_enqPaymentRemark As String
        Dim dbl_enqBookedAmount As Double
        Dim dbl_enqIncentive As Double
        Dim dt_enqClosureDate As String
        Dim ls_AuditUserID As String
        Dim dt_AuditCreatedDate As String
        Dim dt_AuditModifiedDate As String

        Try
            dt_table = New DataTable
            ll_r = 0
            ls_sql = "SELECT * FROM Enquiry"
            ' FillStatement returns a new table, so the empty DataTable created just above is
            ' replaced.
            dt_table = ow_Lite.FillStatement(ls_sql)
            ll_IDCount = dt_table.Rows.Count

            ' The target table is emptied first, so a second run replaces the data instead of
            ' adding duplicate enqID rows.
            ow_License.UpdateStatement("DELETE FROM Enquiry")

            If dt_table.Rows.Count > 0 Then
                ' Rows are walked by index; ll_IDCount is captured once, before the loop starts.
                For ll_r = 0 To ll_IDCount - 1
                    ll_ID = CLng(dt_table.Rows(ll_r).Item("enqID"))
                    ' Shows progress in the title bar as row index over last index. With 50 rows
                    ' the counter runs from "0/49" to "49/49".
                    Me.Text = "Processing Enquiry [" & ll_ID & "]  " & ll_r & "/" & ll_IDCount - 1
                    ' A null date is written as the unquoted keyword NULL; otherwise the value is
                    ' wrapped in single quotes to form a date literal.
                    If dt_table.Rows(ll_r).IsNull("enqDate") Then
                        dt_enqDate = "NULL"
                    Else
                        ' "yyyy/MM/dd" gives a four-digit year, a two-digit month and a two-digit
                        ' day, in that order, regardless of how the date is displayed locally.
                        dt_enqDate = "'" & Format(dt_table.Rows(ll_r).Item("enqDate"), "yyyy/MM/dd") & "'"
                    End If
                    If dt_table.Rows(ll_r).IsNull("enqTime") Then
                        dt_enqTime = "NULL"
                    Else
                        ' "HH:mm" is a 24-hour clock, so 2:05 PM is written as '14:05'; seconds
                        ' are dropped.
                        dt_enqTime = "'" & Format(dt_table.Rows(ll_r).Item("enqTime"), "HH:mm") & "'"
                    End If
                    ' CLng on a null column throws. That ends this table's loop at that row, and
                    ' the Catch below reports the error.
                    ll_cusID = CLng(dt_table.Rows(ll_r).Item("cusID"))

                    ' Concatenating with an empty string turns a null column into an empty string
                    ' instead of failing.
                    ls_enqName = (dt_table.Rows(ll_r).Item("enqName")) & ""
                    ' Doubling single quotes keeps the value inside its quoted SQL literal, for
                    ' example it's becomes it''s.
                    ls_enqName = ls_enqName.Replace("'", "''")

                    ls_enqContactPerson = (dt_table.Rows(ll_r).Item("enqContactPerson")) & ""
                    ls_enqContactPerson = ls_enqContactPerson.Replace("'", "''")

                    ls_enqAddress = (dt_table.Rows(ll_r).Item("enqAddress")) & ""
                    ls_enqAddress = ls_enqAddress.Replace("'", "''")

                    ls_enqTelephone = (dt_table.Rows(ll_r).Item("enqTelephone")) & ""
                    ls_enqTelephone = ls_enqTelephone.Replace("'", "''")

                    ls_enqMoblie = (dt_table.Rows(ll_r).Item("enqMoblie")) & ""
                    ls_enqMoblie = ls_enqMoblie.Replace("'", "''")

                    ls_enqEmail = (dt_table.Rows(ll_r).Item("enqEmail")) & ""
                    ls_enqEmail = ls_enqEmail.Replace("'", "''")

                    ls_enqWebsite = (dt_table.Rows(ll_r).Item("enqWebsite")) & ""
                    ls_enqWebsite = ls_enqWebsite.Replace("'", "''")

                    ' The usrcID and syscID columns are copied as plain numbers; no lookup or
                    ' remapping is done.
                    ll_enqCustType_usrcID = CLng(dt_table.Rows(ll_r).Item("enqCustType_usrcID"))
                    ll_enqRegion_usrcID = CLng(dt_table.Rows(ll_r).Item("enqRegion_usrcID"))
                    ll_enqSource_usrcID = CLng(dt_table.Rows(ll_r).Item("enqSource_usrcID"))
                    ll_enqPriority_usrcID = CLng(dt_table.Rows(ll_r).Item("enqPriority_usrcID"))
                    ll_promID = CLng(dt_table.Rows(ll_r).Item("promID"))

                    ls_enqRefferredBy = (dt_table.Rows(ll_r).Item("enqRefferredBy")) & ""
                    ls_enqRefferredBy = ls_enqRefferredBy.Replace("'", "''")

                    ls_enqAttendedBy = (dt_table.Rows(ll_r).Item("enqAttendedBy")) & ""
                    ls_enqAttendedBy = ls_enqAttendedBy.Replace("'", "''")
                    ' CDbl on a null amount throws, just like CLng, and stops this table's loop at
                    ' this row.
                    dbl_enqAmount = CDbl(dt_table.Rows(ll_r).Item("enqAmount"))

                    If dt_table.Rows(ll_r).IsNull("enqNextFupDate") Then
                        dt_enqNextFupDate = "NULL"
                    Else
                        dt_enqNextFupDate = "'" & Format(dt_table.Rows(ll_r).Item("enqNextFupDate"), "yyyy/MM/dd") & "'"
                    End If
                    If dt_table.Rows(ll_r).IsNull("enqNextFupTime") Then
                        dt_enqNextFupTime = "NULL"
                    Else
                        dt_enqNextFupTime = "'" & Format(dt_table.Rows(ll_r).Item("enqNextFupTime"), "HH:mm") & "'"
                    End If

                    ls_enqNextFupRemarks = (dt_table.Rows(ll_r).Item("enqNextFupRemarks")) & ""
                    ls_enqNextFupRemarks = ls_enqNextFupRemarks.Replace("'", "''")

                    ' CBool on a null column throws; a non-null value becomes 1 or 0, so the
                    ' INSERT text holds a numeric flag rather than True or False.
                    If CBool(dt_table.Rows(ll_r).Item("enqIsReminderNeeded")) Then
                        ll_enqIsReminderNeeded = 1
                    Else
                        ll_enqIsReminderNeeded = 0
                    End If

                    ll_enqRemindBefore_syscID = CLng(dt_table.Rows(ll_r).Item("enqRemindBefore_syscID"))

                    If dt_table.Rows(ll_r).IsNull("enqRemindOn") Then
                        dt_enqRemindOn = "NULL"
                    Else
                        dt_enqRemindOn = "'" & Format(dt_table.Rows(ll_r).Item("enqRemindOn"), "yyyy/MM/dd") & "'"
                    End If

                    ll_enqStatus_syscID = CLng(dt_table.Rows(ll_r).Item("enqStatus_syscID"))

                    If dt_table.Rows(ll_r).IsNull("enqStatusDate") Then
                        dt_enqStatusDate = "NULL"
                    Else
                        dt_enqStatusDate = "'" & Format(dt_table.Rows(ll_r).Item("enqStatusDate"), "yyyy/MM/dd") & "'"
                    End If

                    ll_enqReason_usrcID = CLng(dt_table.Rows(ll_r).Item("enqReason_usrcID"))

                    ls_enqStatusRemarks = (dt_table.Rows(ll_r).Item("enqStatusRemarks")) & ""
                    ls_enqStatusRemarks = ls_enqStatusRemarks.Replace("'", "''")

                    ls_enqRemarks = (dt_table.Rows(ll_r).Item("enqRemarks")) & ""
                    ls_enqRemarks = ls_enqRemarks.Replace("'", "''")

                    ll_enqPaymentType_usrcID = CLng(dt_table.Rows(ll_r).Item("enqPaymentType_usrcID"))

                    ls_enqBankName = (dt_table.Rows(ll_r).Item("enqBankName")) & ""
                    ls_enqBankName = ls_enqBankName.Replace("'", "''")

                    ls_enqChequeNo = (dt_table.Rows(ll_r).Item("enqChequeNo")) & ""
                    ls_enqChequeNo = ls_enqChequeNo.Replace("'", "''")

                    ' CLng rounds any fractional part to the nearest whole number, using banker's
                    ' rounding, so 2.5 becomes 2 and 3.5 becomes 4.
                    ll_enqAmountPaid = CLng(dt_table.Rows(ll_r).Item("enqAmountPaid"))

                    If dt_table.Rows(ll_r).IsNull("enqPaymentDate") Then
                        dt_enqPaymentDate = "NULL"
                    Else
                        dt_enqPaymentDate = "'" & Format(dt_table.Rows(ll_r).Item("enqPaymentDate"), "yyyy/MM/dd") & "'"
                    End If

                    ls_enqPaymentRemark = (dt_table.Rows(ll_r).Item("enqPaymentRemark")) & ""
                    ls_enqPaymentRemark = ls_enqPaymentRemark.Replace("'", "''")

                    dbl_enqBookedAmount = CDbl(dt_table.Rows(ll_r).Item("enqBookedAmount"))
                    dbl_enqIncentive = CDbl(dt_table.Rows(ll_r).Item("enqIncentive"))

                    ll_empID = CLng(dt_table.Rows(ll_r).Item("empID"))
                    ll_enqType_usrcID = CLng(dt_table.Rows(ll_r).Item("enqType_usrcID"))

                    If dt_table.Rows(ll_r).IsNull("enqClosureDate") Then
                        dt_enqClosureDate = "NULL"
                    Else
                        dt_enqClosureDate = "'" & Format(dt_table.Rows(ll_r).Item("enqClosureDate"), "yyyy/MM/dd") & "'"
                    End If

                    ls_AuditUserID = (dt_table.Rows(ll_r).Item("AuditUserID")) & ""
                    ls_AuditUserID = ls_AuditUserID.Replace("'", "''")

                    If dt_table.Rows(ll_r).IsNull("AuditCreatedDate") Then
                        dt_AuditCreatedDate = "NULL"
                    Else
                        dt_AuditCreatedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditCreatedDate"), "yyyy/MM/dd") & "'"
                    End If

                    If dt_table.Rows(ll_r).IsNull("AuditModifiedDate") Then
                        dt_AuditModifiedDate = "NULL"
                    Else
                        dt_AuditModifiedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditModifiedDate"), "yyyy/MM/dd") & "'"
                    End If

                    ' Column names and values must stay in the same order, four per line on both
                    ' sides. Adding or moving a column means editing both lists in step.
                    ls_sql = "INSERT INTO Enquiry(enqID,enqDate,enqTime,cusID, enqName,enqContactPerson,enqAddress,enqTelephone , " & _
                                                "enqMoblie,enqEmail,enqWebsite,enqCustType_usrcID, " & _
                                                "enqRegion_usrcID,enqSource_usrcID,enqPriority_usrcID,promID, " & _
                                                "enqRefferredBy,enqAttendedBy,enqAmount,enqNextFupDate, " & _
                                                "enqNextFupTime,enqNextFupRemarks,enqIsReminderNeeded,enqRemindBefore_syscID, " & _
                                                "enqRemindOn,enqStatus_syscID,enqStatusDate,enqReason_usrcID, " & _
                                                "enqStatusRemarks,enqRemarks,enqPaymentType_usrcID,enqBankName, " & _
                                                "enqChequeNo,enqAmountPaid,enqPaymentDate,enqPaymentRemark, " & _
                                                "enqBookedAmount,enqIncentive,empID,enqType_usrcID, " & _
                                                "enqClosureDate,AuditUserID,AuditCreatedDate,AuditModifiedDate) " & _
                                                "VALUES(" & ll_ID & "," & dt_enqDate & "," & dt_enqTime & "," & ll_cusID & ", " & _
                                                "'" & ls_enqName & "','" & ls_enqContactPerson & "','" & ls_enqAddress & "','" & ls_enqTelephone & "', " & _
                                                "'" & ls_enqMoblie & "','" & ls_enqEmail & "','" & ls_enqWebsite & "'," & ll_enqCustType_usrcID & ", " & _
                                                ll_enqRegion_usrcID & "," & ll_enqSource_usrcID & "," & ll_enqPriority_usrcID & "," & ll_promID & ", " & _
                                                "'" & ls_enqRefferredBy & "','" & ls_enqAttendedBy & "'," & dbl_enqAmount & "," & dt_enqNextFupDate & ", " & _
                                                dt_enqNextFupTime & ",'" & ls_enqNextFupRemarks & "'," & ll_enqIsReminderNeeded & ",'" & ll_enqRemindBefore_syscID & "', " & _
                                                dt_enqRemindOn & "," & ll_enqStatus_syscID & "," & dt_enqStatusDate & "," & ll_enqReason_usrcID & ", " & _
                                                "'" & ls_enqStatusRemarks & "','" & ls_enqRemarks & "'," & ll_enqPaymentType_usrcID & ",'" & ls_enqBankName & "', " & _
                                                "'" & ls_enqChequeNo & "'," & ll_enqAmountPaid & "," & dt_enqPaymentDate & ",'" & ls_enqPaymentRemark & "', " & _
                                                dbl_enqBookedAmount & ",'" & dbl_enqIncentive & "'," & ll_empID & ",'" & ll_enqType_usrcID & "', " & _
                                                dt_enqClosureDate & ",'" & ls_AuditUserID & "'," & dt_AuditCreatedDate & "," & dt_AuditModifiedDate & ")"

                    ' Each row is inserted on its own, inside the open License transaction.
                    ow_License.UpdateStatement(ls_sql)
                Next ll_r
            End If
        Catch ex As Exception
            ' A failure is shown and the method returns. Rows already inserted stay in the
            ' transaction, and wp_Migrate continues with the next step.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces EnquiryProduct in the License file with the Lite rows, keeping epID, enqID and
    ''' prodID as they are so the links to Enquiry and Product keep matching.
    ''' </summary>
    Private Sub wp_EnquiryProduct()
        Dim dt_table As DataTable
        Dim ll_r As Integer = 0
        Dim ls_sql As String
        Dim ll_IDCount As Long
        Dim ll_enqID As Long
        Dim dbl_epRate As Double
        Dim dbl_epQuantity As Double
        Dim dbl_epAmount As Double
        Dim ll_epID As Long
        Dim ll_prodID As Long
        Dim ls_AuditUserID As String
        Dim dt_AuditCreatedDate As String
        Dim dt_AuditModifiedDate As String

        Try
            dt_table = New DataTable
            ll_r = 0
            ls_sql = "SELECT * FROM EnquiryProduct"
            dt_table = ow_Lite.FillStatement(ls_sql)
            ll_IDCount = dt_table.Rows.Count

            ' Emptied before re-inserting, for the same reason as Enquiry: a repeated run must not
            ' collide on epID.
            ow_License.UpdateStatement("DELETE FROM EnquiryProduct")

            If dt_table.Rows.Count > 0 Then
                For ll_r = 0 To ll_IDCount - 1
                    ll_epID = CLng(dt_table.Rows(ll_r).Item("epID"))
                    Me.Text = "Processing EnquiryProduct [" & ll_epID & "]  " & ll_r & "/" & ll_IDCount - 1

                    ll_enqID = CLng(dt_table.Rows(ll_r).Item("enqID"))
                    ll_prodID = CLng(dt_table.Rows(ll_r).Item("prodID"))
                    ' Rate, quantity and amount are each copied as read; epAmount is not
                    ' recalculated from rate and quantity.
                    dbl_epRate = CDbl(dt_table.Rows(ll_r).Item("epRate"))
                    dbl_epQuantity = CDbl(dt_table.Rows(ll_r).Item("epQuantity"))
                    dbl_epAmount = CDbl(dt_table.Rows(ll_r).Item("epAmount"))


                    ' The audit columns are handled the same way in every step: the user ID is
                    ' quoted text, and each date is a quoted yyyy/MM/dd literal or NULL.
                    ls_AuditUserID = (dt_table.Rows(ll_r).Item("AuditUserID")) & ""
                    ls_AuditUserID = ls_AuditUserID.Replace("'", "''")

                    If dt_table.Rows(ll_r).IsNull("AuditCreatedDate") Then
                        dt_AuditCreatedDate = "NULL"
                    Else
                        dt_AuditCreatedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditCreatedDate"), "yyyy/MM/dd") & "'"
                    End If

                    If dt_table.Rows(ll_r).IsNull("AuditModifiedDate") Then
                        dt_AuditModifiedDate = "NULL"
                    Else
                        dt_AuditModifiedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditModifiedDate"), "yyyy/MM/dd") & "'"
                    End If

                    ' Numeric values go in unquoted; only AuditUserID is enclosed in single
                    ' quotes.
                    ls_sql = "INSERT INTO EnquiryProduct(epID,enqID,prodID,epRate, " & _
                                                "epQuantity,epAmount,AuditUserID,AuditCreatedDate , " & _
                                                "AuditModifiedDate) " & _
                                                "VALUES(" & ll_epID & "," & ll_enqID & "," & ll_prodID & "," & dbl_epRate & ", " & _
                                                dbl_epQuantity & "," & dbl_epAmount & ",'" & ls_AuditUserID & "'," & dt_AuditCreatedDate & ", " & _
                                                 dt_AuditModifiedDate & ")"

                    ow_License.UpdateStatement(ls_sql)
                Next ll_r
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces Followup in the License file with the Lite rows. Each follow-up keeps its enqID and
    ''' empID, and its dates and times are turned into quoted literals or NULL.
    ''' </summary>
    Private Sub wp_Followup()
        Dim dt_table As DataTable
        Dim ll_r As Integer = 0
        Dim ls_sql As String
        Dim ll_IDCount As Long
        Dim ll_enqID As Long
        Dim ll_empID As Long
        Dim ll_fupID As Long
        Dim ll_fupType_usrcID As Long
        Dim dt_fupDate As String
        Dim dt_fupTime As String
        Dim ls_fupRemarks As String
        Dim dt_fupNextDate As String
        Dim dt_fupNextTime As String
        Dim ls_fupNextRemarks As String
        Dim ls_AuditUserID As String
        Dim dt_AuditCreatedDate As String
        Dim dt_AuditModifiedDate As String

        Try
            dt_table = New DataTable
            ll_r = 0
            ls_sql = "SELECT * FROM Followup"
            dt_table = ow_Lite.FillStatement(ls_sql)
            ll_IDCount = dt_table.Rows.Count

            ' Deleting first makes the step a full replacement of the target table.
            ow_License.UpdateStatement("DELETE FROM Followup")

            If dt_table.Rows.Count > 0 Then
                For ll_r = 0 To ll_IDCount - 1
                    ll_fupID = CLng(dt_table.Rows(ll_r).Item("fupID"))
                    Me.Text = "Processing Followup [" & ll_fupID & "]  " & ll_r & "/" & ll_IDCount - 1

                    ll_enqID = CLng(dt_table.Rows(ll_r).Item("enqID"))
                    ll_empID = CLng(dt_table.Rows(ll_r).Item("empID"))
                    ' fupDate and fupNextDate use the date format, while fupTime and fupNextTime
                    ' use the 24-hour HH:mm format.
                    If dt_table.Rows(ll_r).IsNull("fupDate") Then
                        dt_fupDate = "NULL"
                    Else
                        dt_fupDate = "'" & Format(dt_table.Rows(ll_r).Item("fupDate"), "yyyy/MM/dd") & "'"
                    End If

                    If dt_table.Rows(ll_r).IsNull("fupTime") Then
                        dt_fupTime = "NULL"
                    Else
                        dt_fupTime = "'" & Format(dt_table.Rows(ll_r).Item("fupTime"), "HH:mm") & "'"
                    End If

                    ' A null fupType_usrcID throws in CLng and stops the copy of the remaining
                    ' follow-ups.
                    ll_fupType_usrcID = CLng(dt_table.Rows(ll_r).Item("fupType_usrcID"))

                    ls_fupRemarks = (dt_table.Rows(ll_r).Item("fupRemarks")) & ""
                    ls_fupRemarks = ls_fupRemarks.Replace("'", "''")

                    If dt_table.Rows(ll_r).IsNull("fupNextDate") Then
                        dt_fupNextDate = "NULL"
                    Else
                        dt_fupNextDate = "'" & Format(dt_table.Rows(ll_r).Item("fupNextDate"), "yyyy/MM/dd") & "'"
                    End If

                    If dt_table.Rows(ll_r).IsNull("fupNextTime") Then
                        dt_fupNextTime = "NULL"
                    Else
                        dt_fupNextTime = "'" & Format(dt_table.Rows(ll_r).Item("fupNextTime"), "HH:mm") & "'"
                    End If

                    ls_fupNextRemarks = (dt_table.Rows(ll_r).Item("fupNextRemarks")) & ""
                    ls_fupNextRemarks = ls_fupNextRemarks.Replace("'", "''")

                    ls_AuditUserID = (dt_table.Rows(ll_r).Item("AuditUserID")) & ""
                    ls_AuditUserID = ls_AuditUserID.Replace("'", "''")

                    If dt_table.Rows(ll_r).IsNull("AuditCreatedDate") Then
                        dt_AuditCreatedDate = "NULL"
                    Else
                        dt_AuditCreatedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditCreatedDate"), "yyyy/MM/dd") & "'"
                    End If

                    If dt_table.Rows(ll_r).IsNull("AuditModifiedDate") Then
                        dt_AuditModifiedDate = "NULL"
                    Else
                        dt_AuditModifiedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditModifiedDate"), "yyyy/MM/dd") & "'"
                    End If

                    ' The remark and AuditUserID values are the only quoted text fields; the two
                    ' remark values were quote-doubled above.
                    ls_sql = "INSERT INTO Followup(fupID,enqID,empID,fupDate, " & _
                                                    "fupTime,fupType_usrcID,fupRemarks,fupNextDate , " & _
                                                    "fupNextTime,fupNextRemarks,AuditUserID,AuditCreatedDate, " & _
                                                    "AuditModifiedDate) " & _
                                                    "VALUES(" & ll_fupID & "," & ll_enqID & "," & ll_empID & "," & dt_fupDate & ", " & _
                                                     dt_fupTime & "," & ll_fupType_usrcID & ",'" & ls_fupRemarks & "'," & dt_fupNextDate & ", " & _
                                                    dt_fupNextTime & ",'" & ls_fupNextRemarks & "'," & "'" & ls_AuditUserID & "'," & dt_AuditCreatedDate & ", " & _
                                                    dt_AuditModifiedDate & ")"

                    ow_License.UpdateStatement(ls_sql)
                Next ll_r
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces Product in the License file with the Lite rows. Product uses an audit column named
    ''' AuditModifiedDte on both the read and the write side.
    ''' </summary>
    Private Sub wp_Product()
        Dim dt_table As DataTable
        Dim ll_r As Integer = 0
        Dim ls_sql As String
        Dim ll_IDCount As Long
        Dim ll_prodID As Long
        Dim ls_prodName As String
        Dim ls_prodCode As String
        Dim ls_prodDescription As String
        Dim dbl_prodPrice As Double
        Dim ll_prodIsActive As Integer
        Dim ls_AuditUserID As String
        Dim dt_AuditCreatedDate As String
        Dim dt_AuditModifiedDate As String

        Try
            dt_table = New DataTable
            ll_r = 0
            ls_sql = "SELECT * FROM Product"
            dt_table = ow_Lite.FillStatement(ls_sql)
            ll_IDCount = dt_table.Rows.Count

            ' Products are deleted and re-inserted with the same prodID, so EnquiryProduct and
            ' OrderProduct rows copied from the same source keep matching IDs.
            ow_License.UpdateStatement("DELETE FROM Product")

            If dt_table.Rows.Count > 0 Then
                For ll_r = 0 To ll_IDCount - 1
                    ll_prodID = CLng(dt_table.Rows(ll_r).Item("prodID"))
                    Me.Text = "Processing Product [" & ll_prodID & "]  " & ll_r & "/" & ll_IDCount - 1

                    ls_prodName = (dt_table.Rows(ll_r).Item("prodName")) & ""
                    ls_prodName = ls_prodName.Replace("'", "''")

                    ls_prodCode = (dt_table.Rows(ll_r).Item("prodCode")) & ""
                    ls_prodCode = ls_prodCode.Replace("'", "''")

                    ls_prodDescription = (dt_table.Rows(ll_r).Item("prodDescription")) & ""
                    ls_prodDescription = ls_prodDescription.Replace("'", "''")
                    ' CDbl on a null price throws and ends this table's loop at this row.
                    dbl_prodPrice = CDbl(dt_table.Rows(ll_r).Item("prodPrice"))

                    ls_AuditUserID = (dt_table.Rows(ll_r).Item("AuditUserID")) & ""
                    ls_AuditUserID = ls_AuditUserID.Replace("'", "''")

                    If dt_table.Rows(ll_r).IsNull("AuditCreatedDate") Then
                        dt_AuditCreatedDate = "NULL"
                    Else
                        dt_AuditCreatedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditCreatedDate"), "yyyy/MM/dd") & "'"
                    End If

                    ' The column name AuditModifiedDte must match the one used in the INSERT below
                    ' and in both databases.
                    If dt_table.Rows(ll_r).IsNull("AuditModifiedDte") Then
                        dt_AuditModifiedDate = "NULL"
                    Else
                        dt_AuditModifiedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditModifiedDte"), "yyyy/MM/dd") & "'"
                    End If

                    ' prodIsActive is stored as 1 or 0 in the SQL text; a null value makes CBool
                    ' throw.
                    If CBool(dt_table.Rows(ll_r).Item("prodIsActive")) Then
                        ll_prodIsActive = 1
                    Else
                        ll_prodIsActive = 0
                    End If

                    ' Column order here differs from the other steps: prodIsActive comes last,
                    ' after the audit columns.
                    ls_sql = "INSERT INTO Product(prodID,prodName,prodCode,prodDescription, " & _
                                                    "prodPrice,AuditUserID,AuditCreatedDate,AuditModifiedDte , " & _
                                                    "prodIsActive) " & _
                                                    "VALUES(" & ll_prodID & ",'" & ls_prodName & "','" & ls_prodCode & "','" & ls_prodDescription & "', " & _
                                                     dbl_prodPrice & ",'" & ls_AuditUserID & "'," & dt_AuditCreatedDate & "," & dt_AuditModifiedDate & ", " & _
                                                     ll_prodIsActive & ")"

                    ow_License.UpdateStatement(ls_sql)
                Next ll_r
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces OrderProduct in the License file with the Lite rows, copying opID, enqID and prodID
    ''' unchanged along with rate, quantity, amount and the audit fields.
    ''' </summary>
    Private Sub wp_OrderProduct()
        Dim dt_table As DataTable
        Dim ll_r As Integer = 0
        Dim ls_sql As String
        Dim ll_IDCount As Long
        Dim ll_opID As Long
        Dim ll_enqID As Long
        Dim ll_prodID As Long
        Dim dbl_opRate As Double
        Dim dbl_opQuantity As Double
        Dim dbl_opAmount As Double
        Dim ls_AuditUserID As String
        Dim dt_AuditCreatedDate As String
        Dim dt_AuditModifiedDate As String

        Try
            dt_table = New DataTable
            ll_r = 0
            ls_sql = "SELECT * FROM OrderProduct"
            dt_table = ow_Lite.FillStatement(ls_sql)
            ll_IDCount = dt_table.Rows.Count

            ' The target table is cleared first, so the loop below can insert every opID without
            ' conflicting with earlier data.
            ow_License.UpdateStatement("DELETE FROM OrderProduct")

            If dt_table.Rows.Count > 0 Then
                For ll_r = 0 To ll_IDCount - 1
                    ll_opID = CLng(dt_table.Rows(ll_r).Item("opID"))
                    Me.Text = "Processing OrderProduct [" & ll_opID & "]  " & ll_r & "/" & ll_IDCount - 1

                    ll_enqID = CLng(dt_table.Rows(ll_r).Item("enqID"))
                    ll_prodID = CLng(dt_table.Rows(ll_r).Item("prodID"))
                    dbl_opRate = CDbl(dt_table.Rows(ll_r).Item("opRate"))
                    dbl_opQuantity = CDbl(dt_table.Rows(ll_r).Item("opQuantity"))
                    ' The amount is copied as stored, not derived from rate times quantity.
                    dbl_opAmount = CDbl(dt_table.Rows(ll_r).Item("opAmount"))

                    ls_AuditUserID = (dt_table.Rows(ll_r).Item("AuditUserID")) & ""
                    ls_AuditUserID = ls_AuditUserID.Replace("'", "''")

                    If dt_table.Rows(ll_r).IsNull("AuditCreatedDate") Then
                        dt_AuditCreatedDate = "NULL"
                    Else
                        dt_AuditCreatedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditCreatedDate"), "yyyy/MM/dd") & "'"
                    End If

                    If dt_table.Rows(ll_r).IsNull("AuditModifiedDate") Then
                        dt_AuditModifiedDate = "NULL"
                    Else
                        dt_AuditModifiedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditModifiedDate"), "yyyy/MM/dd") & "'"
                    End If

                    ' Three quoted audit values close the statement, the same way as in
                    ' EnquiryProduct.
                    ls_sql = "INSERT INTO OrderProduct(opID,enqID,prodID,opRate, " & _
                                                    "opQuantity,opAmount,AuditUserID,AuditCreatedDate," & _
                                                    "AuditModifiedDate ) " & _
                                                    "VALUES(" & ll_opID & "," & ll_enqID & "," & ll_prodID & "," & dbl_opRate & ", " & _
                                                     dbl_opQuantity & "," & dbl_opAmount & ",'" & ls_AuditUserID & "'," & dt_AuditCreatedDate & "," & dt_AuditModifiedDate & ")"

                    ow_License.UpdateStatement(ls_sql)
                Next ll_r
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces usrChild in the License file with the Lite rows. The usrcID values copied here are
    ''' the ones the enquiry and follow-up rows point at through their _usrcID columns.
    ''' </summary>
    Private Sub wp_usrChild()
        Dim dt_table As DataTable
        Dim ll_r As Integer = 0
        Dim ls_sql As String
        Dim ll_IDCount As Long
        Dim ll_usrcID As Long
        Dim ll_usrpID As Long
        Dim ls_usrcName As String
        Dim ll_usrcIsActive As Integer
        Dim ls_AuditUserID As String
        Dim dt_AuditCreatedDate As String
        Dim dt_AuditModifiedDate As String

        Try
            dt_table = New DataTable
            ll_r = 0
            ls_sql = "SELECT * FROM usrChild"
            dt_table = ow_Lite.FillStatement(ls_sql)
            ll_IDCount = dt_table.Rows.Count

            ' All existing usrChild rows in the target are removed before the copy.
            ow_License.UpdateStatement("DELETE FROM usrChild")

            If dt_table.Rows.Count > 0 Then
                For ll_r = 0 To ll_IDCount - 1
                    ll_usrcID = CLng(dt_table.Rows(ll_r).Item("usrcID"))
                    Me.Text = "Processing usrChild [" & ll_usrcID & "]  " & ll_r & "/" & ll_IDCount - 1

                    ' usrpID is copied as a plain number; nothing here checks that the parent row
                    ' exists.
                    ll_usrpID = CLng(dt_table.Rows(ll_r).Item("usrpID"))

                    ls_usrcName = (dt_table.Rows(ll_r).Item("usrcName")) & ""
                    ls_usrcName = ls_usrcName.Replace("'", "''")

                    ls_AuditUserID = (dt_table.Rows(ll_r).Item("AuditUserID")) & ""
                    ls_AuditUserID = ls_AuditUserID.Replace("'", "''")

                    If dt_table.Rows(ll_r).IsNull("AuditCreatedDate") Then
                        dt_AuditCreatedDate = "NULL"
                    Else
                        dt_AuditCreatedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditCreatedDate"), "yyyy/MM/dd") & "'"
                    End If

                    If dt_table.Rows(ll_r).IsNull("AuditModifiedDate") Then
                        dt_AuditModifiedDate = "NULL"
                    Else
                        dt_AuditModifiedDate = "'" & Format(dt_table.Rows(ll_r).Item("AuditModifiedDate"), "yyyy/MM/dd") & "'"
                    End If

                    ' usrcIsActive becomes 1 or 0; a null value throws in CBool and stops the loop
                    ' at this row.
                    If CBool(dt_table.Rows(ll_r).Item("usrcIsActive")) Then
                        ll_usrcIsActive = 1
                    Else
                        ll_usrcIsActive = 0
                    End If

                    ' The name and the audit user ID are the only quoted text; both were
                    ' quote-doubled above.
                    ls_sql = "INSERT INTO usrChild(usrcID,usrpID,usrcName,AuditUserID, " & _
                                                    "AuditCreatedDate,AuditModifiedDate,usrcIsActive) " & _
                                                    "VALUES(" & ll_usrcID & "," & ll_usrpID & ",'" & ls_usrcName & "','" & ls_AuditUserID & "', " & _
                                                    dt_AuditCreatedDate & "," & dt_AuditModifiedDate & "," & ll_usrcIsActive & ")"

                    ow_License.UpdateStatement(ls_sql)
                Next ll_r
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only empties Registration in the License file; no rows are copied into it from the Lite
    ''' file.
    ''' </summary>
    Private Sub wp_Registration()
        Try
            ' Runs inside the shared License transaction, so the delete becomes permanent only
            ' when wp_Migrate commits.
            ow_License.UpdateStatement("DELETE FROM Registration")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only empties LicensedTo in the License file; it is the last step before both commits.
    ''' </summary>
    Private Sub wp_LicensedTo()
        Try
            ' Like Registration, the table is left empty after a successful migration.
            ow_License.UpdateStatement("DELETE FROM LicensedTo")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "BrowseLiteAccess"
    Private Sub btnLiteBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiteBrowse.Click
        Try
            ' Errors in the dialog are already reported inside wp_LiteAccessBrowse.
            wp_LiteAccessBrowse()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick the Lite .mdb file; the path only reaches the text box when the dialog
    ''' closes with OK.
    ''' </summary>
    Private Sub wp_LiteAccessBrowse()
        Dim fd As New OpenFileDialog
        Dim ll_DialogResult As Long

        Try
            fd.Filter = String.Empty
            fd.Filter = Nothing
            ' Only the last assignment takes effect; the dialog lists .mdb files under the label
            ' "Data File".
            fd.Filter = "Data File|*.mdb"
            ll_DialogResult = fd.ShowDialog()

            ' Cancel or closing the dialog leaves the current path in the text box unchanged.
            If ll_DialogResult = DialogResult.OK Then
                txtLiteDBPath.Text = fd.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "BrowseLicenceAcess"
    ''' <summary>
    ''' Same dialog logic as the Lite browse, but it fills txtLicenceDBpath, which both Verify and
    ''' Migrate read for the License file.
    ''' </summary>
    Private Sub wp_LicenseAccessBrowse()
        Dim fd As New OpenFileDialog
        Dim ll_DialogResult As Long

        Try
            fd.Filter = String.Empty
            fd.Filter = Nothing
            fd.Filter = "Data File|*.mdb"
            ll_DialogResult = fd.ShowDialog()

            ' The chosen path is used as it stands; nothing here checks that the file can be
            ' opened. That is left to Verify.
            If ll_DialogResult = DialogResult.OK Then
                txtLicenceDBpath.Text = fd.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnLicenceBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenceBrowse.Click
        Try
            ' Errors in the dialog are already reported inside wp_LicenseAccessBrowse.
            wp_LicenseAccessBrowse()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing raises FormClosing, which clears the shared form reference.
        Me.Close()
    End Sub
End Class
