' Copies the team, terms and user tables from an Access database into SQL Server, one table per
' routine, and empties the Registration and LicensedTo tables. Each wp_ routine reads the whole
' source table into a DataTable through ow_Access, truncates the matching target through ow_SQL,
' and then sends one INSERT per row that writes the Access ID into the identity column. Text is
' quote-doubled and dates are formatted directly into the statement text. The form title shows row
' progress while a routine runs. On a failure the routine shows the table, the row and the ID,
' then rethrows so the caller can stop. The browse button only fills in the Access path box.
Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is the target for every TRUNCATE, identity_insert and INSERT. SQL Server's
    ''' identity_insert is a per-session setting, so the on, the inserts and the off for a table
    ''' must all go through this same object.
    ''' </summary>
    Dim ow_SQL As New ClsDataStore2.Transaction
    ''' <summary>
    ''' This is the source side. It is only used to read whole tables with SELECT * into a
    ''' DataTable.
    ''' </summary>
    Dim ow_Access As New ClsDataStore2.Transaction

    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, because TlStrip is created there. After this, the
        ' toolbar paints with the custom renderer.
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    ''' <summary>
    ''' Replaces the TeamBrands rows in SQL with the Access rows and keeps each tbID exactly as it
    ''' is in Access. The other table routines follow this same read, truncate and insert sequence.
    ''' </summary>
    Private Sub wp_TeamBrands()
        Cursor = Cursors.WaitCursor

        Dim ldtab As New DataTable
        Dim recno As Integer = 0
        Dim strSQL As String
        Dim tbID, tID, bndID As Long
        Dim n As Long

        Try

            strSQL = "SELECT * FROM TeamBrands"
            ldtab = ow_Access.FillStatement(strSQL)
            n = ldtab.Rows.Count

            ' The truncate runs even when Access has no rows, so the target ends up empty rather
            ' than keeping old data. It also resets the identity seed, so a rerun produces the
            ' same table.
            ow_SQL.UpdateStatement("TRUNCATE TABLE TeamBrands")

            If (ldtab.Rows.Count > 0) Then
                ' This lets the INSERTs write explicit tbID values into the identity column. SQL
                ' Server allows that on only one table at a time, which is why it is switched off
                ' right after the loop, before the next routine turns on its own table.
                ow_SQL.UpdateStatement("set identity_insert TeamBrands on")
                For recno = 0 To n - 1
                    ' Assigning the cell to a Long fails for a null ID, and that failure lands in
                    ' the Catch.
                    tbID = ldtab.Rows(recno).Item("tbID")
                    ' The progress counts are zero-based, so with 3 rows the title shows 0/2, then
                    ' 1/2, then 2/2.
                    Text = "Processing TeamBrands [" & (tbID) & "]  " & recno & "/" & (n - 1)

                    tID = ldtab.Rows(recno).Item("tID")
                    bndID = ldtab.Rows(recno).Item("bndID")

                    ' All three values are Longs, so they go into the statement unquoted.
                    strSQL = "INSERT INTO TeamBrands(tbID,tID,bndID) VALUES(" & tbID & "," & tID & "," & bndID & ")"
                    ow_SQL.UpdateStatement(strSQL)
                Next
                ow_SQL.UpdateStatement("set identity_insert TeamBrands off")
            End If
        Catch ex As Exception
            ' recno still holds the index of the failing row, so adding 1 gives a one-based row
            ' number. tbID holds the last ID that was read, which is the previous row's ID if
            ' reading tbID itself failed.
            MsgBox("Table Name: TeamBrands" & vbCrLf & "Row No:" & (recno + 1) & vbCrLf & "tbID:" & tbID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Rethrowing after the message lets the caller stop the migration instead of going on
            ' to the later tables.
            Throw ex
        End Try

        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies TeamEmployee with the same steps as wp_TeamBrands, adding the audit user and the two
    ''' audit dates.
    ''' </summary>
    Private Sub wp_TeamEmployee()
        Cursor = Cursors.WaitCursor

        Dim ldtab As New DataTable
        Dim recno As Integer = 0
        Dim strSQL As String
        Dim teID, empID As Long
        Dim tID As String
        Dim auditUserID As String
        Dim auditCreatedDate, auditModifiedDate As String
        Dim n As Long

        Try

            strSQL = "SELECT * FROM TeamEmployee"
            ldtab = ow_Access.FillStatement(strSQL)
            n = ldtab.Rows.Count

            ow_SQL.UpdateStatement("TRUNCATE TABLE TeamEmployee")

            If (ldtab.Rows.Count > 0) Then
                ow_SQL.UpdateStatement("set identity_insert TeamEmployee on")
                For recno = 0 To n - 1
                    teID = ldtab.Rows(recno).Item("teID")
                    Text = "Processing TeamEmployee [" & (teID) & "]  " & recno & "/" & (n - 1)

                    ' tID is held as a String and only turned into a number by CLng when the
                    ' statement is built, so a non-numeric value fails at that point.
                    tID = ldtab.Rows(recno).Item("tID")
                    empID = ldtab.Rows(recno).Item("empID")


                    ' Appending "" turns a null AuditUserID into an empty string, so it is written
                    ' as '' rather than NULL. Doubling single quotes keeps the value inside its
                    ' literal: ab'c is written as 'ab''c'.
                    auditUserID = ldtab.Rows(recno).Item("AuditUserID") & ""
                    auditUserID = auditUserID.Replace("'", "''")

                    ' Null dates are written as the bare SQL NULL keyword without quotes. Other
                    ' dates keep their time of day in ISO 8601 form, read alike under any date setting.
                    If ldtab.Rows(recno).IsNull("AuditCreatedDate") Then
                        auditCreatedDate = "NULL"
                    Else
                        auditCreatedDate = "'" & Format(ldtab.Rows(recno).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    If ldtab.Rows(recno).IsNull("AuditModifiedDate") Then
                        auditModifiedDate = "NULL"
                    Else
                        auditModifiedDate = "'" & Format(ldtab.Rows(recno).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    ' The two audit dates are already either quoted or the bare word NULL, so they
                    ' are inserted without adding quotes here.
                    strSQL = "INSERT INTO TeamEmployee(teID,tID,empID, AuditUserID,AuditCreatedDate,AuditModifiedDate) VALUES(" & teID & "," & CLng(tID) & "," & empID & ", '" & auditUserID & "'," & auditCreatedDate & "," & auditModifiedDate & ")"
                    ow_SQL.UpdateStatement(strSQL)
                Next
                ow_SQL.UpdateStatement("set identity_insert TeamEmployee off")
            End If
        Catch ex As Exception
            MsgBox("Table Name: TeamEmployee" & vbCrLf & "Row No:" & (recno + 1) & vbCrLf & "teID:" & teID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies TeamProducts with the same steps as wp_TeamBrands and keeps each tpID.
    ''' </summary>
    Private Sub wp_TeamProducts()
        Cursor = Cursors.WaitCursor

        Dim ldtab As New DataTable
        Dim recno As Integer = 0
        Dim strSQL As String
        Dim tpID, tID, prodID As Long
        Dim n As Long

        Try

            strSQL = "SELECT * FROM TeamProducts"
            ldtab = ow_Access.FillStatement(strSQL)
            n = ldtab.Rows.Count

            ow_SQL.UpdateStatement("TRUNCATE TABLE TeamProducts")

            If (ldtab.Rows.Count > 0) Then
                ow_SQL.UpdateStatement("set identity_insert TeamProducts on")
                For recno = 0 To n - 1
                    tpID = ldtab.Rows(recno).Item("tpID")
                    Text = "Processing TeamProducts [" & (tpID) & "]  " & recno & "/" & (n - 1)

                    tID = ldtab.Rows(recno).Item("tID")
                    prodID = ldtab.Rows(recno).Item("prodID")

                    strSQL = "INSERT INTO TeamProducts(tpID,tID,prodID) VALUES(" & tpID & "," & tID & "," & prodID & ")"
                    ow_SQL.UpdateStatement(strSQL)
                Next
                ow_SQL.UpdateStatement("set identity_insert TeamProducts off")
            End If
        Catch ex As Exception
            MsgBox("Table Name: TeamProducts" & vbCrLf & "Row No:" & (recno + 1) & vbCrLf & "tpID:" & tpID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies Terms and turns its yes/no flag into a number.
    ''' </summary>
    Private Sub wp_Terms()
        Cursor = Cursors.WaitCursor

        Dim ldtab As New DataTable
        Dim recno As Integer = 0
        Dim strSQL As String
        Dim tcID As Long
        Dim tcName As String
        Dim tcIsActive As Integer
        Dim n As Long


        Try

            strSQL = "SELECT * FROM Terms"
            ldtab = ow_Access.FillStatement(strSQL)
            n = ldtab.Rows.Count

            ow_SQL.UpdateStatement("TRUNCATE TABLE Terms")

            If (ldtab.Rows.Count > 0) Then
                ow_SQL.UpdateStatement("set identity_insert Terms on")
                For recno = 0 To n - 1
                    tcID = ldtab.Rows(recno).Item("tcID")
                    Text = "Processing Terms [" & (tcID) & "]  " & recno & "/" & (n - 1)

                    ' A null name becomes an empty string, and single quotes are doubled before
                    ' the name goes into the literal.
                    tcName = ldtab.Rows(recno).Item("tcName") & ""
                    tcName = tcName.Replace("'", "''")

                    ' The Access value is converted to Boolean and written as 1 or 0. A null value
                    ' cannot convert to Boolean, so it sends the routine to the Catch.
                    If (ldtab.Rows(recno).Item("tcIsActive")) Then
                        tcIsActive = 1
                    Else
                        tcIsActive = 0
                    End If

                    strSQL = "INSERT INTO Terms(tcID,tcName,tcIsActive) VALUES(" & tcID & ",'" & tcName & "'," & tcIsActive & ")"
                    ow_SQL.UpdateStatement(strSQL)
                Next
                ow_SQL.UpdateStatement("set identity_insert Terms off")
            End If
        Catch ex As Exception
            MsgBox("Table Name: Terms" & vbCrLf & "Row No:" & (recno + 1) & vbCrLf & "tcID:" & tcID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies TermsDetails. Each tcID is written unchanged, so it matches the tcID values that
    ''' wp_Terms writes from the same Access file.
    ''' </summary>
    Private Sub wp_TermsDetails()
        Cursor = Cursors.WaitCursor

        Dim ldtab As New DataTable
        Dim recno As Integer = 0
        Dim strSQL As String
        Dim tdID, tcID As Long
        Dim tdTerm As String
        Dim n As Long

        Try

            strSQL = "SELECT * FROM TermsDetails"
            ldtab = ow_Access.FillStatement(strSQL)
            n = ldtab.Rows.Count

            ow_SQL.UpdateStatement("TRUNCATE TABLE TermsDetails")

            If (ldtab.Rows.Count > 0) Then
                ow_SQL.UpdateStatement("set identity_insert TermsDetails on")
                For recno = 0 To n - 1
                    tdID = ldtab.Rows(recno).Item("tdID")
                    Text = "Processing TermsDetails [" & (tdID) & "]  " & recno & "/" & (n - 1)

                    tcID = ldtab.Rows(recno).Item("tcID")
                    ' A null term is written as an empty string, not NULL.
                    tdTerm = ldtab.Rows(recno).Item("tdTerm") & ""
                    tdTerm = tdTerm.Replace("'", "''")

                    strSQL = "INSERT INTO TermsDetails(tdID,tcID,tdTerm) VALUES(" & tdID & "," & tcID & ",'" & tdTerm & "')"
                    ow_SQL.UpdateStatement(strSQL)
                Next
                ow_SQL.UpdateStatement("set identity_insert TermsDetails off")
            End If

        Catch ex As Exception
            MsgBox("Table Name: TermsDetails" & vbCrLf & "Row No:" & (recno + 1) & vbCrLf & "tdID:" & tdID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Copies UserSettings. Several nullable Access columns get defaults instead of NULL.
    ''' </summary>
    Private Sub wp_UserSettings()
        Cursor = Cursors.WaitCursor

        Dim ldtab As New DataTable
        Dim recno As Integer = 0
        Dim strSQL As String
        Dim usetID, ssetID, empID, usetNumber As Long
        Dim usetName, usetText As String
        Dim usetDate As String
        Dim usetYesNo As Integer
        Dim n As Long

        Try

            strSQL = "SELECT * FROM UserSettings"
            ldtab = ow_Access.FillStatement(strSQL)
            n = ldtab.Rows.Count

            ow_SQL.UpdateStatement("TRUNCATE TABLE UserSettings")

            If (ldtab.Rows.Count > 0) Then
                ow_SQL.UpdateStatement("set identity_insert UserSettings on")
                For recno = 0 To n - 1
                    usetID = ldtab.Rows(recno).Item("usetID")
                    Text = "Processing UserSettings [" & (usetID) & "]  " & recno & "/" & (n - 1)

                    ' A null ssetID is written as 0. usetNumber and empID below are handled the
                    ' same way.
                    If ldtab.Rows(recno).IsNull("ssetID") Then
                        ssetID = 0
                    Else
                        ssetID = ldtab.Rows(recno).Item("ssetID")
                    End If

                    usetName = ldtab.Rows(recno).Item("usetName") & ""
                    usetName = usetName.Replace("'", "''")

                    usetText = ldtab.Rows(recno).Item("usetText") & ""
                    usetText = usetText.Replace("'", "''")


                    If ldtab.Rows(recno).IsNull("usetNumber") Then
                        usetNumber = 0
                    Else
                        usetNumber = ldtab.Rows(recno).Item("usetNumber")
                    End If


                    If ldtab.Rows(recno).IsNull("usetDate") Then
                        usetDate = "NULL"
                    Else
                        ' Unlike the audit dates, usetDate keeps only the eight-digit yyyyMMdd
                        ' form, so its time of day is dropped. SQL Server reads this unseparated
                        ' form as a date under any language setting.
                        usetDate = "'" & Format(ldtab.Rows(recno).Item("usetDate"), "yyyyMMdd") & "'"
                    End If

                    ' A null usetYesNo cannot convert to Boolean and fails the row.
                    If (ldtab.Rows(recno).Item("usetYesNo")) Then
                        usetYesNo = 1
                    Else
                        usetYesNo = 0
                    End If

                    If ldtab.Rows(recno).IsNull("empID") Then
                        empID = 0
                    Else
                        empID = ldtab.Rows(recno).Item("empID")
                    End If

                    ' Apart from usetID and usetDate, every value is wrapped in quotes, numbers
                    ' included, so the server converts them to the column types.
                    strSQL = "INSERT INTO UserSettings(usetID,ssetID,usetName,usetText, usetNumber,usetDate,usetYesNo,empID) VALUES(" & usetID & ",'" & ssetID & "','" & usetName & "','" & usetText & "', '" & usetNumber & "'," & usetDate & ",'" & usetYesNo & "','" & empID & "')"
                    ow_SQL.UpdateStatement(strSQL)


                Next
                ow_SQL.UpdateStatement("set identity_insert UserSettings off")
            End If
        Catch ex As Exception
            MsgBox("Table Name: UserSettings" & vbCrLf & "Row No:" & (recno + 1) & vbCrLf & "usetID:" & usetID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies usrChild. It combines the audit handling of wp_TeamEmployee with the active flag
    ''' handling of wp_Terms.
    ''' </summary>
    Private Sub wp_usrChild()
        Cursor = Cursors.WaitCursor

        Dim ldtab As New DataTable
        Dim recno As Integer = 0
        Dim strSQL As String
        Dim usrcID, usrpID As Long
        Dim usrcName As String
        Dim usrcIsActive As Integer
        Dim auditUserID As String
        Dim auditCreatedDate, auditModifiedDate As String
        Dim n As Long

        Try

            strSQL = "SELECT * FROM usrChild"
            ldtab = ow_Access.FillStatement(strSQL)
            n = ldtab.Rows.Count

            ow_SQL.UpdateStatement("TRUNCATE TABLE usrChild")

            If (ldtab.Rows.Count > 0) Then
                ow_SQL.UpdateStatement("set identity_insert usrChild on")
                For recno = 0 To n - 1
                    usrcID = ldtab.Rows(recno).Item("usrcID")
                    Text = "Processing usrChild [" & (usrcID) & "]  " & recno & "/" & (n - 1)

                    usrpID = ldtab.Rows(recno).Item("usrpID")

                    ' A null name becomes an empty string, and its quotes are doubled as with
                    ' AuditUserID.
                    usrcName = ldtab.Rows(recno).Item("usrcName") & ""
                    usrcName = usrcName.Replace("'", "''")

                    auditUserID = ldtab.Rows(recno).Item("AuditUserID") & ""
                    auditUserID = auditUserID.Replace("'", "''")

                    ' Null audit dates become the bare word NULL. Any other date keeps its time of
                    ' day in the separated ISO form.
                    If ldtab.Rows(recno).IsNull("AuditCreatedDate") Then
                        auditCreatedDate = "NULL"
                    Else
                        auditCreatedDate = "'" & Format(ldtab.Rows(recno).Item("AuditCreatedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    If ldtab.Rows(recno).IsNull("AuditModifiedDate") Then
                        auditModifiedDate = "NULL"
                    Else
                        auditModifiedDate = "'" & Format(ldtab.Rows(recno).Item("AuditModifiedDate"), "yyyy-MM-dd\THH\:mm\:ss") & "'"
                    End If

                    ' The active flag becomes 1 or 0. A null value cannot convert to Boolean and
                    ' goes to the Catch.
                    If (ldtab.Rows(recno).Item("usrcIsActive")) Then
                        usrcIsActive = 1
                    Else
                        usrcIsActive = 0
                    End If

                    strSQL = "INSERT INTO usrChild(usrcID,usrpID,usrcName,AuditUserID, AuditCreatedDate,AuditModifiedDate,usrcIsActive) VALUES(" & usrcID & "," & usrpID & ",'" & usrcName & "','" & auditUserID & "', " & auditCreatedDate & "," & auditModifiedDate & "," & usrcIsActive & ")"
                    ow_SQL.UpdateStatement(strSQL)
                Next
                ow_SQL.UpdateStatement("set identity_insert usrChild off")
            End If
        Catch ex As Exception
            MsgBox("Table Name: usrChild" & vbCrLf & "Row No:" & (recno + 1) & vbCrLf & "usrcID:" & usrcID & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Only empties Registration in SQL. No rows are copied for it from Access.
    ''' </summary>
    Private Sub wp_Registration()
        Cursor = Cursors.WaitCursor

        Try
            ow_SQL.UpdateStatement("TRUNCATE TABLE Registration")
        Catch ex As Exception
            ' There is no row here, so the message shows only the table name and the error.
            MsgBox("Table Name: Registration " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Like wp_Registration, this only truncates LicensedTo and copies nothing.
    ''' </summary>
    Private Sub wp_LicensedTo()

        Cursor = Cursors.WaitCursor

        Try
            ow_SQL.UpdateStatement("TRUNCATE TABLE LicensedTo")
        Catch ex As Exception
            MsgBox("Table Name: LicensedTo " & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        End Try

        Cursor = Cursors.Arrow

    End Sub

    Private Sub frmMigrateAccess2SQL_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Clears the reference held in ObjectForm, so it no longer points at this form once it
            ' closes.
            ObjectForm.objfrmMigrateAccess2SQl = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmMigrateAccess2SQL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' wp_AccessBrowse catches its own errors, so this handler only sees anything that escapes it.
    ''' </summary>
    Private Sub btnAccessBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccessBrowse.Click
        Try
            wp_AccessBrowse()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_AccessBrowse()
        Dim lnret As Long
        Dim dlgOpen As New OpenFileDialog

        Try

            dlgOpen.Filter = String.Empty
            dlgOpen.Filter = Nothing

            ' Only .mdb files are offered. Nothing is opened here; the chosen path is just placed
            ' in txtAccessDBPath.
            dlgOpen.Filter = "Data File|*.mdb"

            ' The dialog result is held in a Long and compared with DialogResult.OK. Cancelling
            ' leaves the current path in the box unchanged.
            lnret = dlgOpen.ShowDialog()

            If lnret = DialogResult.OK Then
                txtAccessDBPath.Text = dlgOpen.FileName
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

End Class
