' Copies three enquiry tables from the Access database into SQL Server, one private method per
' table. Each method reads the whole source table with ow_Access.FillStatement and writes it
' through ow_SQL.UpdateStatement in a fixed order: empty the target with TRUNCATE, switch
' IDENTITY_INSERT on so the source key values are kept, run one literal INSERT per row, then
' switch IDENTITY_INSERT off. Every value is turned into SQL text inside the method: text has its
' quotes doubled, missing dates become a bare NULL, and dates, times and doubles use formats that
' do not depend on culture. Progress shows in the form's title bar, and a failure is shown with
' its table, row and key, then rethrown to the caller.
Imports ClsMain.Temp
Imports ClsMain.Operations
Imports ClsINI

Imports Microsoft.Office.Interop
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports XL = Microsoft.Office.Interop.Excel

Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form

#Region "wp_Enquiry"
    ''' <summary>
    ''' Copies every Enquiry row into the SQL Server Enquiry table. Each Col_ local holds the
    ''' current row's value already converted to the form the INSERT needs, either a number or a
    ''' piece of SQL text.
    ''' </summary>
    Private Sub wp_Enquiry()
        ' Declared outside the Try so the Catch can report the key of the row being processed. It
        ' stays 0 if the failure happens before the first row is read.
        Dim Col_enqID As Long

        ' Shows the wait cursor for the whole copy. The Arrow cursor is set again after the Try
        ' block.
        Me.Cursor = Cursors.WaitCursor

        ' Starts at 0 so that a failure in the SELECT or the TRUNCATE is reported as "Row No:1" by
        ' the Catch.
        Dim rowIndex As Integer = 0

        Dim Col_tID As Long
        ' Date and time locals hold a complete SQL fragment: either a quoted literal or the
        ' unquoted word NULL. The INSERT therefore concatenates them without adding quotes of its
        ' own.
        Dim Col_enqDate As String
        Dim Col_enqTime As String
        Dim Col_cusID As Long
        Dim Col_enqName As String
        Dim Col_enqContactPerson As String
        Dim Col_enqAddress As String
        Dim Col_enqTelephone As String
        Dim Col_enqMoblie As String
        Dim Col_enqEmail As String
        Dim Col_enqWebsite As String
        Dim Col_enqCustType_usrcID As Long
        Dim Col_enqRegion_usrcID As Long
        Dim Col_enqSource_usrcID As Long
        Dim Col_enqPriority_usrcID As Long
        Dim Col_enqRefferredBy As String
        Dim Col_enqAttendedBy As String
        Dim Col_enqAmount As Double
        Dim Col_enqNextFupDate As String
        Dim Col_enqNextFupTime As String
        Dim Col_enqNextFupRemarks As String
        ' Holds 1 or 0 so that the Access Yes/No value can be written as a plain number.
        Dim Col_enqIsReminderNeeded As Integer
        Dim Col_enqRemindBefore_syscID As Long
        Dim Col_enqRemindOn As String
        Dim Col_enqStatus_syscID As Long
        Dim Col_enqStatusDate As String
        Dim Col_enqReason_usrcID As Long
        Dim Col_enqStatusRemarks As String
        Dim Col_enqRemarks As String
        Dim Col_enqPaymentType_usrcID As Long
        Dim Col_enqBankName As String
        Dim Col_enqChequeNo As String
        Dim Col_enqAmountPaid As Double
        Dim Col_enqPaymentDate As String
        Dim Col_enqPaymentRemark As String
        Dim Col_enqBookedAmount As Double
        Dim Col_enqincentive As Double
        Dim Col_empID As Long
        Dim Col_enqType_usrcID As Long
        Dim Col_enqClosureDate As String
        Dim Col_AuditUserID As String
        Dim Col_AuditCreatedDate As String
        Dim Col_AuditModifiedDate As String
        Dim Col_enqStage_usrcID As Long

        Dim _SQL As String

        Dim rsAccess As DataTable = New DataTable

        Try
            _SQL = "SELECT * FROM Enquiry"
            ' Loads the entire source table into memory before anything is written to SQL Server.
            rsAccess = ow_Access.FillStatement(_SQL)

            Dim total As Long = rsAccess.Rows.Count

            ' Runs before the row-count check, so the target is emptied even when the source table
            ' is empty. Running the method again replaces the data rather than adding duplicates.
            ow_SQL.UpdateStatement("TRUNCATE TABLE Enquiry")

            ' With no source rows, IDENTITY_INSERT is never touched and the target is left empty.
            If rsAccess.Rows.Count > 0 Then
                ' Lets the INSERTs supply explicit enqID values so the keys match those in Access.
                ' SQL Server allows this setting on only one table per session at a time.
                ow_SQL.UpdateStatement("set identity_insert Enquiry on")

                For rowIndex = 0 To total - 1

                    Col_enqID = rsAccess.Rows(rowIndex).Item("enqID")
                    ' Progress uses the 0-based index against total - 1. With 50 rows, the first
                    ' row shows "0/49" and the last shows "49/49".
                    Text = "Processing Enquiry [" & Col_enqID & "]  " & rowIndex & "/" & total - 1

                    ' A null date becomes NULL. Any other value is written as an unseparated
                    ' yyyyMMdd literal, which SQL Server reads the same way whatever its language
                    ' or date-order setting.
                    If rsAccess.Rows(rowIndex).IsNull("enqDate") Then
                        Col_enqDate = "NULL"
                    Else
                        Col_enqDate = "'" & Format(rsAccess.Rows(rowIndex).Item("enqDate"), "yyyyMMdd") & "'"
                    End If

                    If rsAccess.Rows(rowIndex).IsNull("enqTime") Then
                        Col_enqTime = "NULL"
                    Else
                        ' Keeps only hours and minutes on a 24-hour clock, so 2:30:45 PM becomes
                        ' '14:30'.
                        Col_enqTime = "'" & Format(rsAccess.Rows(rowIndex).Item("enqTime"), "HH:mm") & "'"
                    End If

                    ' Assigned with no null check. A null cusID cannot convert to Long, so it
                    ' throws and stops the whole migration.
                    Col_cusID = rsAccess.Rows(rowIndex).Item("cusID")

                    ' Concatenating "" turns a DBNull into an empty string. A missing text value
                    ' is therefore stored as '' rather than NULL.
                    Col_enqName = rsAccess.Rows(rowIndex).Item("enqName") & ""
                    ' Doubles each single quote so the value stays inside its SQL string literal:
                    ' it's becomes it''s.
                    Col_enqName = Col_enqName.Replace("'", "''")

                    Col_enqContactPerson = rsAccess.Rows(rowIndex).Item("enqContactPerson") & ""
                    Col_enqContactPerson = Col_enqContactPerson.Replace("'", "''")


                    Col_enqAddress = rsAccess.Rows(rowIndex).Item("enqAddress") & ""
                    Col_enqAddress = Col_enqAddress.Replace("'", "''")


                    Col_enqTelephone = rsAccess.Rows(rowIndex).Item("enqTelephone") & ""
                    Col_enqTelephone = Col_enqTelephone.Replace("'", "''")

                    Col_enqMoblie = rsAccess.Rows(rowIndex).Item("enqMoblie") & ""
                    Col_enqMoblie = Col_enqMoblie.Replace("'", "''")

                    Col_enqEmail = rsAccess.Rows(rowIndex).Item("enqEmail") & ""
                    Col_enqEmail = Col_enqEmail.Replace("'", "''")

                    Col_enqWebsite = rsAccess.Rows(rowIndex).Item("enqWebsite") & ""
                    Col_enqWebsite = Col_enqWebsite.Replace("'", "''")

                    ' These lookup IDs, like the other numeric columns without an IsNull check,
                    ' must be non-null in Access. Otherwise the conversion throws.
                    Col_enqCustType_usrcID = rsAccess.Rows(rowIndex).Item("enqCustType_usrcID")

                    Col_enqRegion_usrcID = rsAccess.Rows(rowIndex).Item("enqRegion_usrcID")

                    Col_enqSource_usrcID = rsAccess.Rows(rowIndex).Item("enqSource_usrcID")

                    Col_enqPriority_usrcID = rsAccess.Rows(rowIndex).Item("enqPriority_usrcID")

                    Col_enqRefferredBy = rsAccess.Rows(rowIndex).Item("enqRefferredBy") & ""
                    Col_enqRefferredBy = Col_enqRefferredBy.Replace("'", "''")

                    Col_enqAttendedBy = rsAccess.Rows(rowIndex).Item("enqAttendedBy") & ""
                    Col_enqAttendedBy = Col_enqAttendedBy.Replace("'", "''")

                    ' Held as a Double and written later with the invariant culture, so the
                    ' decimal separator is always a point.
                    Col_enqAmount = rsAccess.Rows(rowIndex).Item("enqAmount")

                    If rsAccess.Rows(rowIndex).IsNull("enqNextFupDate") Then
                        Col_enqNextFupDate = "NULL"
                    Else
                        Col_enqNextFupDate = "'" & Format(rsAccess.Rows(rowIndex).Item("enqNextFupDate"), "yyyyMMdd") & "'"
                    End If

                    If rsAccess.Rows(rowIndex).IsNull("enqNextFupTime") Then
                        Col_enqNextFupTime = "NULL"
                    Else
                        Col_enqNextFupTime = "'" & Format(rsAccess.Rows(rowIndex).Item("enqNextFupTime"), "HH:mm") & "'"
                    End If

                    Col_enqNextFupRemarks = rsAccess.Rows(rowIndex).Item("enqNextFupRemarks") & ""
                    Col_enqNextFupRemarks = Col_enqNextFupRemarks.Replace("'", "''")

                    ' Treats null as "no reminder". Otherwise the Access boolean selects 1 or 0.
                    If rsAccess.Rows(rowIndex).IsNull("enqIsReminderNeeded") Then
                        Col_enqIsReminderNeeded = 0
                    ElseIf rsAccess.Rows(rowIndex).Item("enqIsReminderNeeded") Then
                        Col_enqIsReminderNeeded = 1
                    Else
                        Col_enqIsReminderNeeded = 0
                    End If

                    Col_enqRemindBefore_syscID = rsAccess.Rows(rowIndex).Item("enqRemindBefore_syscID")

                    If rsAccess.Rows(rowIndex).IsNull("enqRemindOn") Then
                        Col_enqRemindOn = "NULL"
                    Else
                        Col_enqRemindOn = "'" & Format(rsAccess.Rows(rowIndex).Item("enqRemindOn"), "yyyyMMdd") & "'"
                    End If

                    Col_enqStatus_syscID = rsAccess.Rows(rowIndex).Item("enqStatus_syscID")

                    If rsAccess.Rows(rowIndex).IsNull("enqStatusDate") Then
                        Col_enqStatusDate = "NULL"
                    Else
                        Col_enqStatusDate = "'" & Format(rsAccess.Rows(rowIndex).Item("enqStatusDate"), "yyyyMMdd") & "'"
                    End If

                    Col_enqReason_usrcID = rsAccess.Rows(rowIndex).Item("enqReason_usrcID")

                    Col_enqStatusRemarks = rsAccess.Rows(rowIndex).Item("enqStatusRemarks") & ""
                    Col_enqStatusRemarks = Col_enqStatusRemarks.Replace("'", "''")

                    Col_enqRemarks = rsAccess.Rows(rowIndex).Item("enqRemarks") & ""
                    Col_enqRemarks = Col_enqRemarks.Replace("'", "''")

                    Col_enqPaymentType_usrcID = rsAccess.Rows(rowIndex).Item("enqPaymentType_usrcID")


                    Col_enqBankName = rsAccess.Rows(rowIndex).Item("enqBankName") & ""
                    Col_enqBankName = Col_enqBankName.Replace("'", "''")

                    Col_enqChequeNo = rsAccess.Rows(rowIndex).Item("enqChequeNo") & ""
                    Col_enqChequeNo = Col_enqChequeNo.Replace("'", "''")

                    ' This value is held as a Double, so a fractional source value keeps its
                    ' fraction, and 12.5 stays 12.5.
                    Col_enqAmountPaid = rsAccess.Rows(rowIndex).Item("enqAmountPaid")

                    If rsAccess.Rows(rowIndex).IsNull("enqPaymentDate") Then
                        Col_enqPaymentDate = "NULL"
                    Else
                        Col_enqPaymentDate = "'" & Format(rsAccess.Rows(rowIndex).Item("enqPaymentDate"), "yyyyMMdd") & "'"
                    End If

                    Col_enqPaymentRemark = rsAccess.Rows(rowIndex).Item("enqPaymentRemark") & ""
                    Col_enqPaymentRemark = Col_enqPaymentRemark.Replace("'", "''")

                    Col_enqBookedAmount = rsAccess.Rows(rowIndex).Item("enqBookedAmount")

                    ' Reads the source column enqIncentive into a local whose name differs only in
                    ' case.
                    Col_enqincentive = rsAccess.Rows(rowIndex).Item("enqIncentive")
                    Col_empID = rsAccess.Rows(rowIndex).Item("empID")
                    Col_enqType_usrcID = rsAccess.Rows(rowIndex).Item("enqType_usrcID")

                    If rsAccess.Rows(rowIndex).IsNull("enqClosureDate") Then
                        Col_enqClosureDate = "NULL"
                    Else
                        Col_enqClosureDate = "'" & Format(rsAccess.Rows(rowIndex).Item("enqClosureDate"), "yyyyMMdd") & "'"
                    End If

                    Col_AuditUserID = rsAccess.Rows(rowIndex).Item("AuditUserID") & ""
                    Col_AuditUserID = Col_AuditUserID.Replace("'", "''")

                    If rsAccess.Rows(rowIndex).IsNull("AuditCreatedDate") Then
                        Col_AuditCreatedDate = "NULL"
                    Else
                        ' Audit timestamps keep seconds in the ISO 8601 form yyyy-MM-ddTHH:mm:ss.
                        ' The backslashes make T and the colons literal, so a culture's time
                        ' separator cannot replace them.
                        Col_AuditCreatedDate = "'" & Format(rsAccess.Rows(rowIndex).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    If rsAccess.Rows(rowIndex).IsNull("AuditModifiedDate") Then
                        Col_AuditModifiedDate = "NULL"
                    Else
                        Col_AuditModifiedDate = "'" & Format(rsAccess.Rows(rowIndex).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    ' Unlike the other lookup IDs, a null stage is written as 0 rather than
                    ' failing.
                    If rsAccess.Rows(rowIndex).IsNull("enqStage_usrcID") Then
                        Col_enqStage_usrcID = 0
                    Else
                        Col_enqStage_usrcID = rsAccess.Rows(rowIndex).Item("enqStage_usrcID")
                    End If

                    ' A null tID is also written as 0, not NULL.
                    If rsAccess.Rows(rowIndex).IsNull("tID") Then
                        Col_tID = 0
                    Else
                        Col_tID = rsAccess.Rows(rowIndex).Item("tID")
                    End If

                    ' The column list and the VALUES list must stay in the same order, 45 entries
                    ' each. Text values get their quotes here, while date values already carry
                    ' theirs or are NULL. Doubles go through InvariantCulture because a
                    ' comma-decimal culture would render 1234.5 as 1234,5. That comma would split
                    ' one value into two and shift every later column.
                    _SQL = "INSERT INTO Enquiry(enqID,tID,enqDate,enqTime,cusID, enqName,enqContactPerson,enqAddress,enqTelephone , " &
                            "enqMoblie,enqEmail,enqWebsite,enqCustType_usrcID, enqRegion_usrcID,enqSource_usrcID,enqPriority_usrcID, " &
                            "enqRefferredBy,enqAttendedBy,enqAmount,enqNextFupDate, enqNextFupTime, enqNextFupRemarks, " &
                            "enqIsReminderNeeded, enqRemindBefore_syscID, enqRemindOn, enqStatus_syscID, enqStatusDate, " &
                            "enqReason_usrcID,  enqStatusRemarks, enqRemarks, enqPaymentType_usrcID, enqBankName,  enqChequeNo, " &
                            "enqAmountPaid, enqPaymentDate, enqPaymentRemark,  enqBookedAmount, enqIncentive, empID, enqType_usrcID,  " &
                            "enqClosureDate,AuditUserID,AuditCreatedDate,AuditModifiedDate,enqStage_usrcID) VALUES(" &
                            Col_enqID & "," & Col_tID & "," & Col_enqDate & "," & Col_enqTime & "," & Col_cusID & ", '" & Col_enqName & "','" &
                            Col_enqContactPerson & "','" & Col_enqAddress & "','" & Col_enqTelephone & "', '" & Col_enqMoblie & "','" &
                            Col_enqEmail & "','" & Col_enqWebsite & "'," & Col_enqCustType_usrcID & ", " & Col_enqRegion_usrcID & "," &
                            Col_enqSource_usrcID & "," & Col_enqPriority_usrcID & ", '" & Col_enqRefferredBy & "','" & Col_enqAttendedBy & "'," &
                            Col_enqAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Col_enqNextFupDate & ", " & Col_enqNextFupTime & ",'" & Col_enqNextFupRemarks & "'," &
                            Col_enqIsReminderNeeded & "," & Col_enqRemindBefore_syscID & ", " & Col_enqRemindOn & "," &
                            Col_enqStatus_syscID & "," & Col_enqStatusDate & "," & Col_enqReason_usrcID & ", '" & Col_enqStatusRemarks & "','" &
                            Col_enqRemarks & "'," & Col_enqPaymentType_usrcID & ",'" & Col_enqBankName & "', '" & Col_enqChequeNo & "'," &
                            Col_enqAmountPaid.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Col_enqPaymentDate & ",'" & Col_enqPaymentRemark & "', " & Col_enqBookedAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                            Col_enqincentive.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Col_empID & "," & Col_enqType_usrcID & ", " & Col_enqClosureDate & ",'" &
                            Col_AuditUserID & "'," & Col_AuditCreatedDate & "," & Col_AuditModifiedDate & "," & Col_enqStage_usrcID & ")"
                    ' Each row is sent as its own statement. The first one that fails jumps to the
                    ' Catch with rowIndex still pointing at that row.
                    ow_SQL.UpdateStatement(_SQL)

                Next

                ' Switched off so another table can use IDENTITY_INSERT next in the same session.
                ow_SQL.UpdateStatement("set identity_insert Enquiry off")

            End If

        Catch ex As Exception
            ' Reports the row as 1-based (rowIndex + 1) together with its key, then rethrows so
            ' the caller's sequence of table copies stops at this table.
            MsgBox("Table Name: Enquiry" & vbCrLf & "Row No:" & rowIndex + 1 & vbCrLf & "EnqID:" & Col_enqID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        ' Restores the normal cursor once the table has been copied.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "wp_EnquiryAttachment"
    ''' <summary>
    ''' Copies every EnquiryAttachment row using the same truncate, identity-insert and per-row
    ''' INSERT sequence as wp_Enquiry. Each row carries the enqID of its enquiry as an ordinary
    ''' column.
    ''' </summary>
    Private Sub wp_EnquiryAttachment()
        ' Declared before the Try so the error message can name the attachment being copied.
        Dim Col_eaID As Long

        Me.Cursor = Cursors.WaitCursor

        Dim rowIndex As Integer = 0

        Dim Col_enqID As Long
        Dim Col_eaFileName As String
        Dim Col_eaDate As String
        Dim Col_eaType_usrcID As Long
        Dim Col_eaRemarks As String
        Dim Col_eaFilesize As Long
        Dim Col_AuditUserID As String
        Dim Col_AuditCreatedDate As String
        Dim Col_AuditModifiedDate As String

        Dim _SQL As String

        Dim rsAccess As DataTable = New DataTable

        Try
            _SQL = "SELECT * FROM EnquiryAttachment"
            rsAccess = ow_Access.FillStatement(_SQL)

            Dim total As Long = rsAccess.Rows.Count

            ' Empties the target even when Access has no attachment rows.
            ow_SQL.UpdateStatement("TRUNCATE TABLE EnquiryAttachment")

            If rsAccess.Rows.Count > 0 Then
                ' Keeps the Access eaID values as the SQL Server keys.
                ow_SQL.UpdateStatement("set identity_insert EnquiryAttachment on")

                For rowIndex = 0 To total - 1

                    Col_eaID = rsAccess.Rows(rowIndex).Item("eaID")
                    ' Shows, for example, "3/9" while copying the fourth of ten rows.
                    Text = "Processing EnquiryAttachment [" & Col_eaID & "]  " & rowIndex & "/" & total - 1

                    Col_enqID = rsAccess.Rows(rowIndex).Item("enqID")

                    ' A null file name becomes '' and embedded quotes are doubled.
                    Col_eaFileName = rsAccess.Rows(rowIndex).Item("eaFileName") & ""
                    Col_eaFileName = Col_eaFileName.Replace("'", "''")

                    If rsAccess.Rows(rowIndex).IsNull("eaDate") Then
                        Col_eaDate = "NULL"
                    Else
                        ' The attachment date uses the same culture-independent yyyyMMdd literal
                        ' as the enquiry dates.
                        Col_eaDate = "'" & Format(rsAccess.Rows(rowIndex).Item("eaDate"), "yyyyMMdd") & "'"
                    End If

                    Col_eaType_usrcID = rsAccess.Rows(rowIndex).Item("eaType_usrcID")

                    Col_eaRemarks = rsAccess.Rows(rowIndex).Item("eaRemarks") & ""
                    Col_eaRemarks = Col_eaRemarks.Replace("'", "''")

                    ' eaFilesize is assigned directly, so a null size throws and stops this
                    ' table's copy.
                    Col_eaFilesize = rsAccess.Rows(rowIndex).Item("eaFilesize")

                    Col_AuditUserID = rsAccess.Rows(rowIndex).Item("AuditUserID") & ""
                    Col_AuditUserID = Col_AuditUserID.Replace("'", "''")

                    If rsAccess.Rows(rowIndex).IsNull("AuditCreatedDate") Then
                        Col_AuditCreatedDate = "NULL"
                    Else
                        ' Uses the same seconds-precision ISO timestamp as the Enquiry audit
                        ' columns.
                        Col_AuditCreatedDate = "'" & Format(rsAccess.Rows(rowIndex).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    If rsAccess.Rows(rowIndex).IsNull("AuditModifiedDate") Then
                        Col_AuditModifiedDate = "NULL"
                    Else
                        Col_AuditModifiedDate = "'" & Format(rsAccess.Rows(rowIndex).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    ' The ten columns and ten values must stay in matching order. File name,
                    ' remarks and audit user are quoted here because their locals carry no quotes.
                    _SQL = "INSERT INTO EnquiryAttachment(eaID,enqID,eaFileName, " &
                            "eaDate,eaType_usrcID,eaRemarks,eaFilesize, " &
                            "AuditUserID,AuditCreatedDate,AuditModifiedDate) VALUES(" &
                            Col_eaID & "," & Col_enqID & ",'" & Col_eaFileName & "', " &
                            Col_eaDate & "," & Col_eaType_usrcID & ",'" & Col_eaRemarks & "'," & Col_eaFilesize & ", " &
                            "'" & Col_AuditUserID & "'," & Col_AuditCreatedDate & "," & Col_AuditModifiedDate & ")"
                    ow_SQL.UpdateStatement(_SQL)

                Next

                ' Released so the next table can switch IDENTITY_INSERT on.
                ow_SQL.UpdateStatement("set identity_insert EnquiryAttachment off")

            End If

        Catch ex As Exception
            ' Names the table, the 1-based row and the eaID, then rethrows to stop the caller.
            MsgBox("Table Name: EnquiryAttachment" & vbCrLf & "Row No:" & rowIndex + 1 & vbCrLf & "eaID:" & Col_eaID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "wp_EnquiryFTP"
    ''' <summary>
    ''' Copies every EnquiryFTP row with the same steps and value conversions as
    ''' wp_EnquiryAttachment, but reads the ef-prefixed columns.
    ''' </summary>
    Private Sub wp_EnquiryFTP()
        ' Kept outside the Try so the Catch can show which efID was being processed.
        Dim Col_efID As Long

        Me.Cursor = Cursors.WaitCursor

        Dim rowIndex As Integer = 0

        Dim Col_enqID As Long
        Dim Col_efFileName As String
        Dim Col_efDate As String
        Dim Col_efType_usrcID As Long
        Dim Col_efRemarks As String
        Dim Col_efFilesize As Long
        Dim Col_AuditUserID As String
        Dim Col_AuditCreatedDate As String
        Dim Col_AuditModifiedDate As String

        Dim _SQL As String

        Dim rsAccess As DataTable = New DataTable

        Try
            _SQL = "SELECT * FROM EnquiryFTP"
            rsAccess = ow_Access.FillStatement(_SQL)

            Dim total As Long = rsAccess.Rows.Count

            ' Clears the target before the row check, so an empty source leaves an empty table.
            ow_SQL.UpdateStatement("TRUNCATE TABLE EnquiryFTP")

            If rsAccess.Rows.Count > 0 Then
                ' Lets the INSERTs write the Access efID values into the identity column.
                ow_SQL.UpdateStatement("set identity_insert EnquiryFTP on")

                For rowIndex = 0 To total - 1

                    Col_efID = rsAccess.Rows(rowIndex).Item("efID")
                    ' The title-bar text follows the same 0-based "index/total - 1" scheme as the
                    ' other two tables.
                    Text = "Processing EnquiryFTP [" & Col_efID & "]  " & rowIndex & "/" & total - 1

                    Col_enqID = rsAccess.Rows(rowIndex).Item("enqID")

                    Col_efFileName = rsAccess.Rows(rowIndex).Item("efFileName") & ""
                    Col_efFileName = Col_efFileName.Replace("'", "''")

                    ' A null date becomes NULL, and any other date becomes a quoted yyyyMMdd
                    ' literal.
                    If rsAccess.Rows(rowIndex).IsNull("efDate") Then
                        Col_efDate = "NULL"
                    Else
                        Col_efDate = "'" & Format(rsAccess.Rows(rowIndex).Item("efDate"), "yyyyMMdd") & "'"
                    End If

                    Col_efType_usrcID = rsAccess.Rows(rowIndex).Item("efType_usrcID")

                    Col_efRemarks = rsAccess.Rows(rowIndex).Item("efRemarks") & ""
                    Col_efRemarks = Col_efRemarks.Replace("'", "''")

                    ' efFilesize has no null check, so a missing size fails the copy at this row.
                    Col_efFilesize = rsAccess.Rows(rowIndex).Item("efFilesize")

                    Col_AuditUserID = rsAccess.Rows(rowIndex).Item("AuditUserID") & ""
                    Col_AuditUserID = Col_AuditUserID.Replace("'", "''")

                    If rsAccess.Rows(rowIndex).IsNull("AuditCreatedDate") Then
                        Col_AuditCreatedDate = "NULL"
                    Else
                        Col_AuditCreatedDate = "'" & Format(rsAccess.Rows(rowIndex).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    If rsAccess.Rows(rowIndex).IsNull("AuditModifiedDate") Then
                        Col_AuditModifiedDate = "NULL"
                    Else
                        Col_AuditModifiedDate = "'" & Format(rsAccess.Rows(rowIndex).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    ' The VALUES order must match the column list. The date locals are inserted
                    ' bare because they already contain either quotes or NULL.
                    _SQL = "INSERT INTO EnquiryFTP(efID,enqID,efFileName, " &
                            "efDate,efType_usrcID,efRemarks,efFilesize, " &
                            "AuditUserID,AuditCreatedDate,AuditModifiedDate) VALUES(" &
                            Col_efID & "," & Col_enqID & ",'" & Col_efFileName & "', " &
                            Col_efDate & "," & Col_efType_usrcID & ",'" & Col_efRemarks & "'," & Col_efFilesize & ", " &
                            "'" & Col_AuditUserID & "'," & Col_AuditCreatedDate & "," & Col_AuditModifiedDate & ")"
                    ow_SQL.UpdateStatement(_SQL)

                Next

                ' Turned off after the last row so IDENTITY_INSERT is not left on for EnquiryFTP.
                ow_SQL.UpdateStatement("set identity_insert EnquiryFTP off")

            End If

        Catch ex As Exception
            ' Shows the table, the 1-based row and the efID, then rethrows so the migration halts
            ' here.
            MsgBox("Table Name: EnquiryFTP" & vbCrLf & "Row No:" & rowIndex + 1 & vbCrLf & "efID:" & Col_efID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        ' Sets the normal cursor again once the FTP rows are copied.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
