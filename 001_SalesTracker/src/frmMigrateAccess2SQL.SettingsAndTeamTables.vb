' Copies the SystemSettingsChild, Tax and Team tables from the Access database (ow_Access) into
' SQL Server (ow_SQL), with one routine per table. Each routine reads every source row with SELECT
' *, empties the target with TRUNCATE, turns identity_insert on and sends one literal INSERT per
' row. Before a value goes into the SQL text, it is put in a fixed form: text has its quotes
' doubled, numbers use invariant culture, dates become formatted strings or NULL, and yes/no
' values become 1 or 0. When the rows are done, identity_insert is turned off again. The form
' caption and cursor are shared to show progress. On failure a message box names the table, the
' 1-based row and the key, and the exception is rethrown to the caller.
Imports ZipHelper
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports Infragistics.Win.AppStyling.Runtime
Imports SalesTracker.frmMain.ClsEnum
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class frmMigrateAccess2SQL
    Inherits Form

#Region "built-in functions"
#End Region

#Region "custom functions"

    ''' <summary>
    ''' Moves SystemSettingsChild rows, each with a parent key (sspID) and ten slots each of text,
    ''' number, date and yes/no, keeping the original sscID values.
    ''' </summary>
    Private Sub wp_SystemSettingsChild()
        Me.Cursor = Cursors.WaitCursor

        ' li_i is declared outside the Try so the Catch block can report which row failed.
        Dim li_i As Integer = 0
        Dim lsql_old, lsql_new As String
        Dim ldtb_olddata As New DataTable
        Dim ldec1, ldec2, ldec3, ldec4, ldec5, ldec6, ldec7, ldec8, ldec9 As Double
        Dim ldec10 As Double
        Dim lstr1, lstr2, lstr3, lstr4, lstr5, lstr6, lstr7, lstr8, lstr9, lstr10 As String
        Dim lint1, lint2, lint3, lint4, lint5, lint6, lint7, lint8, lint9, lint10 As Integer
        ' Declared outside the Try so the error message can show the key of the row that was being
        ' processed.
        Dim lsspID, lsscID As Long

        Try

            lsql_old = "SELECT * FROM SystemSettingsChild"
            ' The whole source table is loaded into memory at once, and the loop then indexes it
            ' by position.
            ldtb_olddata = ow_Access.FillStatement(lsql_old)
            Dim li_UBound As Integer = ldtb_olddata.Rows.Count
            ' The target is truncated before the row count is checked, so an empty source still
            ' leaves an empty target, and rerunning the migration does not duplicate rows.
            ow_SQL.UpdateStatement("TRUNCATE TABLE SystemSettingsChild")
            If ldtb_olddata.Rows.Count > 0 Then
                ' SQL Server accepts explicit values for an identity column only while
                ' identity_insert is on for that table, which is what lets the original sscID
                ' values be kept.
                ow_SQL.UpdateStatement("set identity_insert SystemSettingsChild on")
                For li_i = 0 To li_UBound - 1
                    ' The field is joined to an empty string, and the resulting text is converted
                    ' to Long by implicit conversion when it is assigned.
                    lsscID = ldtb_olddata.Rows(li_i).Item("sscID") & ""
                    ' The caption counts from 0, so with 3 source rows the last row shows as
                    ' "2/2".
                    Me.Text = "Processing SystemSettingsChild [" & lsscID & "]  " & li_i & "/" & li_UBound - 1

                    lsspID = ldtb_olddata.Rows(li_i).Item("sspID") & ""

                    lstr1 = ldtb_olddata.Rows(li_i).Item("sscText1") & ""
                    ' Each text value is placed inside single quotes in the INSERT, so embedded
                    ' quotes are doubled. For example, O'Brien becomes O''Brien and is stored as
                    ' O'Brien.
                    lstr1 = lstr1.Replace("'", "''")
                    lstr2 = ldtb_olddata.Rows(li_i).Item("sscText2") & ""
                    lstr2 = lstr2.Replace("'", "''")
                    lstr3 = ldtb_olddata.Rows(li_i).Item("sscText3") & ""
                    lstr3 = lstr3.Replace("'", "''")
                    lstr4 = ldtb_olddata.Rows(li_i).Item("sscText4") & ""
                    lstr4 = lstr4.Replace("'", "''")
                    lstr5 = ldtb_olddata.Rows(li_i).Item("sscText5") & ""
                    lstr5 = lstr5.Replace("'", "''")
                    lstr6 = ldtb_olddata.Rows(li_i).Item("sscText6") & ""
                    lstr6 = lstr6.Replace("'", "''")
                    lstr7 = ldtb_olddata.Rows(li_i).Item("sscText7") & ""
                    lstr7 = lstr7.Replace("'", "''")
                    lstr8 = ldtb_olddata.Rows(li_i).Item("sscText8") & ""
                    lstr8 = lstr8.Replace("'", "''")
                    lstr9 = ldtb_olddata.Rows(li_i).Item("sscText9") & ""
                    lstr9 = lstr9.Replace("'", "''")
                    lstr10 = ldtb_olddata.Rows(li_i).Item("sscText10") & ""
                    lstr10 = lstr10.Replace("'", "''")


                    ' A null number is written as 0, not as SQL NULL, unlike the date slots below,
                    ' which keep NULL.
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber1") Then ldec1 = 0 Else ldec1 = ldtb_olddata.Rows(li_i).Item("sscNumber1")
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber2") Then ldec2 = 0 Else ldec2 = ldtb_olddata.Rows(li_i).Item("sscNumber2")
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber3") Then ldec3 = 0 Else ldec3 = ldtb_olddata.Rows(li_i).Item("sscNumber3")
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber4") Then ldec4 = 0 Else ldec4 = ldtb_olddata.Rows(li_i).Item("sscNumber4")
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber5") Then ldec5 = 0 Else ldec5 = ldtb_olddata.Rows(li_i).Item("sscNumber5")
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber6") Then ldec6 = 0 Else ldec6 = ldtb_olddata.Rows(li_i).Item("sscNumber6")
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber7") Then ldec7 = 0 Else ldec7 = ldtb_olddata.Rows(li_i).Item("sscNumber7")
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber8") Then ldec8 = 0 Else ldec8 = ldtb_olddata.Rows(li_i).Item("sscNumber8")
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber9") Then ldec9 = 0 Else ldec9 = ldtb_olddata.Rows(li_i).Item("sscNumber9")
                    If ldtb_olddata.Rows(li_i).IsNull("sscNumber10") Then ldec10 = 0 Else ldec10 = ldtb_olddata.Rows(li_i).Item("sscNumber10")


                    ' Each date becomes either the bare word NULL or a quoted literal, so the
                    ' INSERT can splice it in without adding quotes of its own.
                    Dim sdate1, sdate2, sdate3, sdate4, sdate5, sdate6, sdate7, sdate8, sdate9, sdate10 As String

                    ' The yyyyMMdd pattern gives eight digits with no separators, for example
                    ' '20xx0315'. SQL Server reads this form the same way under any language
                    ' setting, but any time part of the value is dropped.
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate1") Then sdate1 = "NULL" Else sdate1 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate1"), "yyyyMMdd") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate2") Then sdate2 = "NULL" Else sdate2 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate2"), "yyyyMMdd") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate3") Then sdate3 = "NULL" Else sdate3 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate3"), "yyyyMMdd") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate4") Then sdate4 = "NULL" Else sdate4 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate4"), "yyyyMMdd") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate5") Then sdate5 = "NULL" Else sdate5 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate5"), "yyyyMMdd") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate6") Then sdate6 = "NULL" Else sdate6 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate6"), "yyyyMMdd") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate7") Then sdate7 = "NULL" Else sdate7 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate7"), "yyyyMMdd") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate8") Then sdate8 = "NULL" Else sdate8 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate8"), "yyyyMMdd") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate9") Then sdate9 = "NULL" Else sdate9 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate9"), "yyyyMMdd") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("sscDate10") Then sdate10 = "NULL" Else sdate10 = "'" & Format(ldtb_olddata.Rows(li_i).Item("sscDate10"), "yyyyMMdd") & "'"

                    ' The yes/no value is tested as a Boolean and written as 1 or 0, because the
                    ' INSERT text needs numeric literals.
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo1") Then lint1 = 1 Else lint1 = 0
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo2") Then lint2 = 1 Else lint2 = 0
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo3") Then lint3 = 1 Else lint3 = 0
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo4") Then lint4 = 1 Else lint4 = 0
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo5") Then lint5 = 1 Else lint5 = 0
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo6") Then lint6 = 1 Else lint6 = 0
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo7") Then lint7 = 1 Else lint7 = 0
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo8") Then lint8 = 1 Else lint8 = 0
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo9") Then lint9 = 1 Else lint9 = 0
                    If ldtb_olddata.Rows(li_i).Item("sscYesNo10") Then lint10 = 1 Else lint10 = 0

                    ' The column list and the VALUES list must stay in the same order. Adding or
                    ' moving a column means changing both, or values will land in the wrong
                    ' columns.
                    lsql_new = "INSERT INTO SystemSettingsChild(sscID,sspID, " & _
                     "sscText1,sscText2,sscText3, " & _
                     "sscText4,sscText5,sscText6, " & _
                     "sscText7,sscText8,sscText9, " & _
                     "sscText10, " & _
                     "sscNumber1,sscNumber2,sscNumber3, " & _
                     "sscNumber4, " & _
                     "sscNumber5,sscNumber6, " & _
                     "sscNumber7,sscNumber8,sscNumber9, " & _
                     "sscNumber10, " & _
                     "sscDate1,sscDate2,sscDate3, " & _
                     "sscDate4,sscDate5,sscDate6, " & _
                     "sscDate7,sscDate8,sscDate9, " & _
                     "sscDate10, " & _
                     "sscYesNo1,sscYesNo2,sscYesNo3, " & _
                     "sscYesNo4,sscYesNo5,sscYesNo6, " & _
                     "sscYesNo7,sscYesNo8,sscYesNo9, " & _
                     "sscYesNo10) " & _
                     "VALUES(" & lsscID & "," & lsspID & ", '" & lstr1 & "','" & lstr2 & "','" & lstr3 & "', " & _
                     "'" & lstr4 & "','" & lstr5 & "','" & lstr6 & "', " & _
                     "'" & lstr7 & "','" & lstr8 & "','" & lstr9 & "', " & _
                     "'" & lstr10 & "', " & _
                     "" & ldec1.ToString(CultureInfo.InvariantCulture) & "," & ldec2.ToString(CultureInfo.InvariantCulture) & "," & ldec3.ToString(CultureInfo.InvariantCulture) & ",  " & _
                     "" & ldec4.ToString(CultureInfo.InvariantCulture) & "," & _
                     "" & ldec5.ToString(CultureInfo.InvariantCulture) & "," & ldec6.ToString(CultureInfo.InvariantCulture) & ", " & _
                     "" & ldec7.ToString(CultureInfo.InvariantCulture) & "," & ldec8.ToString(CultureInfo.InvariantCulture) & "," & ldec9.ToString(CultureInfo.InvariantCulture) & ", " & _
                     "" & ldec10.ToString(CultureInfo.InvariantCulture) & ", " & _
                     "" & sdate1 & "," & sdate2 & "," & sdate3 & ", " & _
                     "" & sdate4 & "," & sdate5 & "," & sdate6 & ",  " & _
                     "" & sdate7 & "," & sdate8 & "," & sdate9 & ", " & _
                     "" & sdate10 & ", " & _
                     "" & lint1 & "," & lint2 & "," & lint3 & ", " & _
                     "" & lint4 & "," & lint5 & "," & lint6 & ", " & _
                     "" & lint7 & "," & lint8 & "," & lint9 & ", " & _
                     "" & lint10 & ")"


                    ' Each row is sent as its own statement, so when a row fails, the rows before
                    ' it have already been sent.
                    ow_SQL.UpdateStatement(lsql_new)
                Next
                ' identity_insert is switched back off once every row is written, so that later
                ' plain inserts into this table fall back to generated identity values.
                ow_SQL.UpdateStatement("set identity_insert SystemSettingsChild off")
            End If

        Catch ex As Exception
            ' Row No is li_i + 1 so the count is 1-based. sscID shows the last value assigned,
            ' which is the previous row's key if the failing row's own sscID could not be read.
            MsgBox("Table Name: SystemSettingsChild" & vbCrLf & _
                   "Row No:" & li_i + 1 & vbCrLf & _
                   "sscID:" & lsscID & vbCrLf & _
                   "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Rethrowing after the message lets the calling code stop the migration rather than go
            ' on to the next table.
            Throw ex
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Moves Tax rows, keeping the original taxID values, along with the name, percentage, amount,
    ''' the add/deduct flag, the active flag and audit data.
    ''' </summary>
    Private Sub wp_Tax()
        Me.Cursor = Cursors.WaitCursor

        Dim li_i As Integer = 0
        Dim lsql_old As String
        Dim ldtb_olddata As New DataTable
        Dim ldecTax, ldecAmount As Double
        Dim ltaxID As Long

        Try
            Dim dtfrom, dtto As String
            Dim lstr As String
            Dim lstr1, lstr5 As String
            Dim lintAddDeduct As Integer
            Dim lintIsActive As Integer


            lsql_old = "SELECT * FROM Tax"
            ldtb_olddata = ow_Access.FillStatement(lsql_old)
            ' Rows.Count is stored as Long here, so li_UBound - 1 in the caption is a Long
            ' expression.
            Dim li_UBound As Long = ldtb_olddata.Rows.Count
            ow_SQL.UpdateStatement("TRUNCATE TABLE Tax")
            If ldtb_olddata.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert Tax on")
                For li_i = 0 To li_UBound - 1
                    ' Unlike sscID, taxID is assigned straight from the field without joining an
                    ' empty string first.
                    ltaxID = ldtb_olddata.Rows(li_i).Item("taxID")
                    Me.Text = "Processing Tax [" & ltaxID & "]  " & li_i & "/" & li_UBound - 1

                    lstr1 = ldtb_olddata.Rows(li_i).Item("taxName") & ""
                    lstr1 = lstr1.Replace("'", "''")
                    ' Percentage and amount are assigned directly, with no null test, unlike the
                    ' number slots of SystemSettingsChild, which fall back to 0.
                    ldecTax = ldtb_olddata.Rows(li_i).Item("taxPercentage")
                    ldecAmount = ldtb_olddata.Rows(li_i).Item("taxAmount")

                    ' taxAddDeduct is stored as 1 or 0, in the same way as the other yes/no
                    ' columns.
                    If ldtb_olddata.Rows(li_i).Item("taxAddDeduct") Then lintAddDeduct = 1 Else lintAddDeduct = 0
                    ' AuditUserID is written as a quoted text literal in this table, whereas
                    ' wp_Team writes it as an unquoted number.
                    lstr5 = ldtb_olddata.Rows(li_i).Item("AuditUserID") & ""
                    lstr5 = lstr5.Replace("'", "''")

                    ' Audit dates keep their time of day. The backslashes make T and the colons
                    ' come out literally, giving a value such as 2xxx-03-15T14:05:09 instead of
                    ' using the culture's time separator.
                    If ldtb_olddata.Rows(li_i).IsNull("AuditCreatedDate") Then dtfrom = "NULL" Else dtfrom = "'" & Format(ldtb_olddata.Rows(li_i).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("AuditModifiedDate") Then dtto = "NULL" Else dtto = "'" & Format(ldtb_olddata.Rows(li_i).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    If ldtb_olddata.Rows(li_i).Item("taxIsActive") Then lintIsActive = 1 Else lintIsActive = 0


                    ' The values follow the column order taxID, taxName, taxPercentage, taxAmount,
                    ' taxAddDeduct, AuditUserID, AuditCreatedDate, AuditModifiedDate, taxIsActive.
                    lstr = "INSERT INTO Tax(taxID,taxName,taxPercentage, " & _
                        "taxAmount,taxAddDeduct, " & _
                        "AuditUserID,AuditCreatedDate,AuditModifiedDate,taxIsActive) " & _
                        "VALUES(" & ltaxID & ",'" & lstr1 & "'," & ldecTax.ToString(CultureInfo.InvariantCulture) & ", " & _
                        "" & ldecAmount.ToString(CultureInfo.InvariantCulture) & "," & lintAddDeduct & ", " & _
                        "'" & lstr5 & "'," & dtfrom & "," & dtto & "," & lintIsActive & ")"

                    ow_SQL.UpdateStatement(lstr)
                Next
                ow_SQL.UpdateStatement("set identity_insert Tax off")
            End If

        Catch ex As Exception
            MsgBox("Table Name: Tax" & vbCrLf & _
                   "Row No:" & li_i + 1 & vbCrLf & _
                   "taxID:" & ltaxID & vbCrLf & _
                   "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' As in the other routines, the exception is passed on after the user has seen which
            ' row failed.
            Throw ex
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Moves Team rows, keeping the original tID values, together with the owning empID, a type
    ''' key, two show-all flags, report header text, remarks and audit data.
    ''' </summary>
    Private Sub wp_Team()
        Me.Cursor = Cursors.WaitCursor

        Dim li_i As Integer = 0
        Dim lsql_old As String
        Dim ldtb_olddata As New DataTable
        Dim ltID As Long

        Try
            ' dtfrom holds tCreatedDate as a date only, dtcreated holds AuditCreatedDate with its
            ' time, and dtto holds AuditModifiedDate with its time.
            Dim dtfrom, dtto, dtcreated As String
            Dim lstr1 As String
            Dim lstr As String
            Dim lstr10, lstr11, lstr12, lstr13, lstr14 As String
            Dim lint70, lint71 As Integer
            Dim llng2, llng6, llng20 As Long
            Dim lintIsActive As Integer


            lsql_old = "SELECT * FROM Team"
            ldtb_olddata = ow_Access.FillStatement(lsql_old)
            Dim li_UBound As Long = ldtb_olddata.Rows.Count
            ow_SQL.UpdateStatement("TRUNCATE TABLE Team")
            If ldtb_olddata.Rows.Count > 0 Then
                ow_SQL.UpdateStatement("set identity_insert Team on")
                For li_i = 0 To li_UBound - 1
                    ltID = ldtb_olddata.Rows(li_i).Item("tID")
                    Me.Text = "Processing Team [" & ltID & "]  " & li_i & "/" & li_UBound - 1

                    lstr1 = ldtb_olddata.Rows(li_i).Item("tName") & ""
                    lstr1 = lstr1.Replace("'", "''")

                    ' empID is converted straight to Long, with no null fallback.
                    llng2 = ldtb_olddata.Rows(li_i).Item("empID")

                    ' tCreatedDate uses the date-only yyyyMMdd form, while the audit dates below
                    ' keep the time.
                    If ldtb_olddata.Rows(li_i).IsNull("tCreatedDate") Then dtfrom = "NULL" Else dtfrom = "'" & Format(ldtb_olddata.Rows(li_i).Item("tCreatedDate"), "yyyyMMdd") & "'"

                    lstr14 = ldtb_olddata.Rows(li_i).Item("tRemarks") & ""
                    lstr14 = lstr14.Replace("'", "''")

                    ' AuditUserID is held as Long and inserted without quotes, unlike in wp_Tax.
                    llng6 = ldtb_olddata.Rows(li_i).Item("AuditUserID")

                    If ldtb_olddata.Rows(li_i).IsNull("AuditCreatedDate") Then dtcreated = "NULL" Else dtcreated = "'" & Format(ldtb_olddata.Rows(li_i).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    If ldtb_olddata.Rows(li_i).IsNull("AuditModifiedDate") Then dtto = "NULL" Else dtto = "'" & Format(ldtb_olddata.Rows(li_i).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"

                    If ldtb_olddata.Rows(li_i).Item("tIsActive") Then lintIsActive = 1 Else lintIsActive = 0

                    ' A missing tType_usrcID becomes 0 rather than NULL.
                    If ldtb_olddata.Rows(li_i).IsNull("tType_usrcID") Then llng20 = 0 Else llng20 = ldtb_olddata.Rows(li_i).Item("tType_usrcID")

                    ' lint71 carries tShowAllProduct and lint70 carries tShowAllBrand. The INSERT
                    ' puts lint71 first to match the column list, so the two names must not be
                    ' swapped.
                    If ldtb_olddata.Rows(li_i).Item("tShowAllProduct") Then lint71 = 1 Else lint71 = 0

                    If ldtb_olddata.Rows(li_i).Item("tShowAllBrand") Then lint70 = 1 Else lint70 = 0


                    ' The four report fields are free text, so each one has its single quotes
                    ' doubled before it is embedded.
                    lstr10 = ldtb_olddata.Rows(li_i).Item("tReportName") & ""
                    lstr10 = lstr10.Replace("'", "''")
                    lstr11 = ldtb_olddata.Rows(li_i).Item("tReportAddress") & ""
                    lstr11 = lstr11.Replace("'", "''")
                    lstr12 = ldtb_olddata.Rows(li_i).Item("tReportContact") & ""
                    lstr12 = lstr12.Replace("'", "''")
                    lstr13 = ldtb_olddata.Rows(li_i).Item("tReportTaxNo") & ""
                    lstr13 = lstr13.Replace("'", "''")

                    ' The column list is ordered differently from the order in which the fields
                    ' are read above, so each value is placed by its position in this list. For
                    ' example, tRemarks (lstr14) comes after tCreatedDate (dtfrom).
                    lstr = "INSERT INTO Team(tID,tName,empID,tType_usrcID,tShowAllProduct," & _
                         "tShowAllBrand,tReportName,tReportAddress, " & _
                         "tReportContact,tReportTaxNo,tCreatedDate,tRemarks, " & _
                         "AuditUserID,AuditCreatedDate,AuditModifiedDate,tIsActive) " & _
                         "VALUES(" & ltID & ",'" & lstr1 & "'," & llng2 & "," & llng20 & "," & lint71 & ", " & _
                         "" & lint70 & ",'" & lstr10 & "','" & lstr11 & "','" & lstr12 & "', " & _
                         "'" & lstr13 & "'," & dtfrom & ",'" & lstr14 & "', " & _
                         "" & llng6 & "," & dtcreated & "," & dtto & "," & lintIsActive & ")"
                    ow_SQL.UpdateStatement(lstr)
                Next
                ' Turning identity_insert off ends the explicit-key mode for Team once all rows
                ' are written.
                ow_SQL.UpdateStatement("set identity_insert Team off")
            End If

        Catch ex As Exception
            MsgBox("Table Name: Team" & vbCrLf & _
                   "Row No:" & li_i + 1 & vbCrLf & _
                   "tID:" & ltID & vbCrLf & _
                   "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' The exception is passed up after the row details have been shown, so the caller sees
            ' the failure.
            Throw ex
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
