Imports GlobalUtil
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Office.Interop
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.Misc
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
       
    End Function

    ''' <summary>
    ''' Saves everything the wizard pages collected in one transaction on OTrans: the login on the
    ''' existing first row, the listed employees, an optional team, products, brands, the parameter
    ''' lists, the wizard flag and the report title. On success it commits, closes the form and
    ''' shows the main window. On any exception every write of the run is rolled back and the
    ''' message is shown, and the wizard stays open for another try.
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add
        Me.Cursor = Cursors.WaitCursor
        Dim lnJJ As Long = 0
        Dim llNo As Long = 0
        Dim llNASeq, lnCounter, lnCustCompID, llBorID, lnID, lnJ, lnK As Long
        Dim ldPrice As Double
        Dim lsRecName, lsSQL, lsRecFirstName, lsRecMI, lsRecLastName, lsBusinessCde, lsSuffixName, lsPrefixName As String
        Dim lsProduct() As String
        Dim lsEmail(), lsFullName, lsShortName, lsTeamName, lsRecSpace As String
        Dim lsEmpNTOfficeName() As String
        Dim lsTagDept(), lsBDay As String
        Dim lsOfficeName As String
        Dim lsRegionName() As String
        Dim lsRows() As String
        Dim lsBrand As String
        Dim lsFollowup() As String
        Dim ldBusiness() As String
        Dim lsBooked() As String
        Dim lsLocNo(), lsRecLocNo As String
        Dim lsLost() As String
        Dim lsCancel() As String
        Dim lsCompName As String = ""
        Dim lsNamePrice, llOffice As String
        Dim ldPrice1() As String
        Dim llEmpID, llTeamID, llTID As Long
        Dim lsProdName, lsProdDescription As String
        Dim lsTagDiv As String
        Dim odr As DataRow
        Dim lsUsrcName As String
        Dim lsEmpName, lsLoginID, lsPassword, lsTeamName1, lsTMname As String
        Dim lblnTeamYesNo As Boolean
        Dim lblnYesNo As Boolean
        Dim llCountry As Long
        Dim ldBuyingInfluence As Double

        Try

            ' Every statement below runs inside this transaction, so a failure in a late list such
            ' as the Cancel reasons also undoes the employees and products inserted earlier.
            OTrans.BeginTransaction()

            ' This table is rebuilt on each call, so it holds only the empIDs inserted by this
            ' run; the team step below links exactly these rows to the new team.
            odt_Employee = New DataTable
            odt_Employee.Columns.Add().ColumnName = "empID"
            odt_Employee.Columns("empID").DataType = GetType(System.Int64)
            odt_Employee.Columns("empID").DefaultValue = 0

            lsLoginID = txtLoginName.Text
            lsPassword = txtPassword.Text

            ' The login page's name and password go onto the existing row with empID 1. Quotes are
            ' doubled so they survive inside the SQL literals.
            lsSQL = "UPDATE Employee SET empLoginID='" & lsLoginID.Replace("'", "''") & "', empPassword='" & lsPassword.Replace("'", "''") & "' WHERE empID=1"
            OTrans.UpdateStatement(lsSQL)

            Dim lsUserName() As String = txtEmployee.Lines

            ' Sets the cap on how many employees may be inserted. Lite (1) on a free trial
            ' (licence type 1) allows 2. Any other edition on a free trial allows as many as there
            ' are lines, which never stops the loop. Other licences allow the licence's user count
            ' less one: a licence for 5 users admits 4 new rows.
            If modLogin.lg_Edition = 1 And modLogin.lg_LicenseType = 1 Then
                lnJJ = 2
            ElseIf modLogin.lg_LicenseType = 1 Then
                lnJJ = lsUserName.Length
            Else
                lnJJ = og_License.NoOfUsers - 1
            End If

            ' Each line of the Employee box is one name, cut to 50 characters; blank lines are
            ' skipped and do not count toward the cap.
            For lnK = 0 To lsUserName.Length - 1
                lsTMname = lsUserName(lnK).ToString
                lsTMname = Mid(lsTMname, 1, 50)
                ' The first space-separated word, cut to 15 characters, becomes both login ID and
                ' password: "Sales Desk North" gives "Sales".
                lsShortName = lsTMname.Split(" "c)(0)
                lsShortName = Mid(lsShortName, 1, 15)
                If lsTMname <> "" Then
                    ' llNo counts the rows inserted so far; once it equals the cap, the remaining
                    ' lines are ignored.
                    If lnJJ = llNo Then
                        Exit For
                    Else
                        ' New employees are stored with empAssignLeads, empShowNoTeam and
                        ' empIsActive all true, in the form ClsValueParser.BooleanValue gives the
                        ' database.
                        lsSQL = "INSERT INTO Employee(empName,empPassword,empLoginID,empAssignLeads,empShowNoTeam,empIsActive) VALUES('" & lsTMname.Replace("'", "''") & "'," & "'" & lsShortName.Replace("'", "''") & "','" & lsShortName.Replace("'", "''") & "'," _
                                                & ClsValueParser.BooleanValue(True) & "," & ClsValueParser.BooleanValue(True) & "," & ClsValueParser.BooleanValue(True) & ")"
                        ' The value InsertStatement returns is taken as the new row's empID and
                        ' recorded for the team step.
                        llEmpID = OTrans.InsertStatement(lsSQL)
                        odt_Employee.Rows.Add(llEmpID)

                        ' Each employee added here gets profile 13 in a second statement after the
                        ' insert.
                        lsSQL = "UPDATE Employee SET ProfID = 13 WHERE empID = " & llEmpID
                        OTrans.UpdateStatement(lsSQL)

                        llNo = llNo + 1
                    End If

                End If
            Next

            ' The team leader is found by name. The combo text is cut to 50 characters, like the
            ' inserted names, so a leader picked from the Employee lines matches the row of that
            ' name. A result of 0 means no match, and no team is made.
            lsSQL = "SELECT empID FROM Employee WHERE empName = '" & Mid(cboTM.Text, 1, 50).Replace("'", "''") & "'"
            llTeamID = OTrans.GetSingleValue(lsSQL)

            If llTeamID <> 0 Then
                ' The leader's profile is set to 14, replacing the 13 given above if the leader
                ' was one of the new rows.
                lsSQL = "UPDATE Employee SET profID = 14 WHERE empID = " & llTeamID
                OTrans.UpdateStatement(lsSQL)
                lsTagDiv = Trim(txtTeam.Text)
                lsTagDiv = Mid(lsTagDiv, 1, 50).Replace("'", "''")
                ' The team name comes from txtTeam, trimmed and cut to 50 characters. The created
                ' date is today's, written as yyyy-MM-dd text.
                lsSQL = "INSERT INTO Team(tName,empID,tCreatedDate,tIsActive)VALUES('" & lsTagDiv & "'," & llTeamID & ",'" & Format(Today, "yyyy-MM-dd") & "'," & ClsValueParser.BooleanValue(True) & ")"
                llTID = OTrans.InsertStatement(lsSQL)
                ' Every employee inserted in this run joins the team except the leader, who is
                ' tied to it through Team.empID instead.
                For Each odr In odt_Employee.Rows
                    If llTeamID <> odr("empID") Then
                        lsSQL = "INSERT INTO TeamEmployee(tID,empID) VALUES(" & llTID & "," & odr("empID") & ")"
                        OTrans.InsertStatement(lsSQL)
                    End If
                Next
            End If

            ' Each non-blank product line is "name" or "name,price"; anything after a second comma
            ' is ignored. "Pens,12.5" stores 12.5. "Pens", "Pens," and "Pens,abc" store 1.0. A
            ' price above 9999999999999994 also falls back to 1.0.
            Dim lsProductPrice() As String = txtProduct.Lines
            For lnK = 0 To lsProductPrice.Length - 1
                lsNamePrice = lsProductPrice(lnK)
                lblnYesNo = lsNamePrice <> ""
                If lblnYesNo = True Then
                    ldPrice1 = lsNamePrice.Split(","c)
                    If ldPrice1.Length = 2 Then
                        For lnCounter = 0 To ldPrice1.Length - 1
                            lsCompName = ldPrice1(0)
                            ' IsNumeric and the implicit conversion on the next line both read the
                            ' price text in the current culture.
                            If IsNumeric(ldPrice1(1)) = True Then
                                ldPrice = ldPrice1(1)
                                If ldPrice > 9999999999999994 Then
                                    ldPrice = 1.0
                                End If
                            Else
                                ldPrice = 1.0
                            End If

                        Next
                    ElseIf ldPrice1.Length = 1 Then
                        For lnCounter = 0 To ldPrice1.Length - 1
                            lsCompName = ldPrice1(0)
                        Next
                        ldPrice = 1.0
                    ElseIf ldPrice1.Length > 2 Then
                        lsCompName = ldPrice1(0)
                        If IsNumeric(ldPrice1(1)) = True Then
                            ldPrice = ldPrice1(1)
                            If ldPrice > 9999999999999994 Then
                                ldPrice = 1.0
                            End If
                        Else
                            ldPrice = 1.0
                        End If
                    End If

                    lsCompName = Mid(lsCompName, 1, 50)
                    ' The price is written with the invariant culture, so the SQL always carries a
                    ' dot as the decimal separator, whatever the current culture used when reading
                    ' it.
                    lsSQL = "INSERT INTO Product(ProdName,ProdPrice,ProdIsActive) VALUES('" & lsCompName.Replace("'", "''") & "'," & ldPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ClsValueParser.BooleanValue(True) & ")"
                    OTrans.InsertStatement(lsSQL)
                End If
            Next

            ' Each non-blank brand line becomes one active Brand row, cut to 100 characters rather
            ' than the 50 used for the other lists.
            Dim lsBrandy() As String = txtBrand.Lines
            For lnK = 0 To lsBrandy.Length - 1
                lsBrand = lsBrandy(lnK).ToString


                lblnYesNo = lsBrand <> ""
                If lblnYesNo = True Then
                    lsBrand = Mid(lsBrand, 1, 100).Replace("'", "''")
                    lsSQL = "INSERT INTO Brand(bndName,bndIsActive) VALUES('" & lsBrand & "'," & ClsValueParser.BooleanValue(True) & ")"
                    OTrans.InsertStatement(lsSQL)
                End If
            Next

            ' This box and the four after it all feed UsrChild and differ only in usrpID: Region,
            ' FollowupType, and the Booked, Lost and Cancel status reasons of eUsrParent. Each
            ' non-blank line is cut to 50 characters and stored active.
            Dim lsRegionName2() As String = txtRegion.Lines
            For lnK = 0 To lsRegionName2.Length - 1
                lsRecSpace = lsRegionName2(lnK).ToString
                lblnTeamYesNo = lsRecSpace <> ""
                If lblnTeamYesNo = True Then
                    lsRecSpace = Mid(lsRecSpace, 1, 50)
                    lsSQL = "INSERT INTO UsrChild(usrpID,usrcName,usrcIsActive) VALUES(" & eUsrParent.Region & ",'" & lsRecSpace.Replace("'", "''") & "'," & ClsValueParser.BooleanValue(True) & ")"
                    OTrans.InsertStatement(lsSQL)
                End If
            Next

            Dim lsFollowup2() As String = txtFollowupType.Lines
            For lnK = 0 To lsFollowup2.Length - 1
                lsRecSpace = lsFollowup2(lnK).ToString
                lblnTeamYesNo = lsRecSpace <> ""
                If lblnTeamYesNo = True Then
                    lsRecSpace = Mid(lsRecSpace, 1, 50)
                    lsSQL = "INSERT INTO UsrChild(usrpID,usrcName,usrcIsActive) VALUES(" & eUsrParent.FollowupType & ",'" & lsRecSpace.Replace("'", "''") & "'," & ClsValueParser.BooleanValue(True) & ")"
                    OTrans.InsertStatement(lsSQL)
                End If
            Next

            Dim lsBusiness2() As String = txtBooked.Lines
            For lnK = 0 To lsBusiness2.Length - 1
                lsRecSpace = lsBusiness2(lnK).ToString
                lblnTeamYesNo = lsRecSpace <> ""
                If lblnTeamYesNo = True Then
                    lsRecSpace = Mid(lsRecSpace, 1, 50)
                    lsSQL = "INSERT INTO UsrChild(usrpID,usrcName,usrcIsActive) VALUES(" & eUsrParent.Status_Reason_Booked & ",'" & lsRecSpace.Replace("'", "''") & "'," & ClsValueParser.BooleanValue(True) & ")"
                    OTrans.InsertStatement(lsSQL)
                End If
            Next

            Dim lsLost2() As String = txtLost.Lines
            For lnK = 0 To lsLost2.Length - 1
                lsRecSpace = lsLost2(lnK).ToString
                lblnTeamYesNo = lsRecSpace <> ""
                If lblnTeamYesNo = True Then
                    lsRecSpace = Mid(lsRecSpace, 1, 50)
                    lsSQL = "INSERT INTO UsrChild(usrpID,usrcName,usrcIsActive) VALUES(" & eUsrParent.Status_Reason_Lost & ",'" & lsRecSpace.Replace("'", "''") & "'," & ClsValueParser.BooleanValue(True) & ")"
                    OTrans.InsertStatement(lsSQL)
                End If
            Next

            Dim lsCancel2() As String = txtCancel.Lines
            For lnK = 0 To lsCancel2.Length - 1
                lsRecSpace = lsCancel2(lnK).ToString
                lblnTeamYesNo = lsRecSpace <> ""
                If lblnTeamYesNo = True Then
                    lsRecSpace = Mid(lsRecSpace, 1, 50)
                    lsSQL = "INSERT INTO UsrChild(usrpID,usrcName,usrcIsActive) VALUES(" & eUsrParent.Status_Reason_Cancel & ",'" & lsRecSpace.Replace("'", "''") & "'," & ClsValueParser.BooleanValue(True) & ")"
                    OTrans.InsertStatement(lsSQL)
                End If
            Next

            ' Clears the yes/no flag of the Show_Wizard settings row. Because it sits in the same
            ' transaction, the flag only changes if every insert above succeeded.
            lsSQL = "UPDATE SystemSettingsChild SET sscYesNo1= " & ClsValueParser.BooleanValue(False) & " WHERE sscID= " & modLogin.eSystemSettingsChild.Show_Wizard
            OTrans.UpdateStatement(lsSQL)

            'save report Title
            Dim lsReportTitleName As String = "", lsReportTitleAdd As String = "", lsReportTitleCon As String = "", lsReportTitleTin As String = ""
            ' Apostrophes in the report title fields are turned into spaces rather than doubled,
            ' and the text is then trimmed: "Rock'n Roll Co" is stored as "Rock n Roll Co".
            lsReportTitleName = Trim(txtName.Text.Replace("'", " "))
            lsReportTitleAdd = Trim(txtAddress.Text.Replace("'", " "))
            lsReportTitleCon = Trim(txtContact.Text.Replace("'", " "))
            lsReportTitleTin = Trim(txtTaxNo.Text.Replace("'", " "))

            ' The four texts go into sscText1 to sscText4 of the Report_Title settings row.
            lsSQL = "UPDATE SystemSettingsChild SET sscText1 = '" & lsReportTitleName & "',sscText2='" & lsReportTitleAdd & "',sscText3='" & lsReportTitleCon & "', sscText4='" & lsReportTitleTin & "' WHERE sscID = " & modLogin.eSystemSettingsChild.Report_Title
            OTrans.UpdateStatement(lsSQL)

            OTrans.CommitTransaction()
            ' Closing raises FormClosed, which already shows the main window and sets its icon;
            ' the Show below runs after that.
            Me.Close()

            BasCommon.ow_Main.Show()
        Catch ex As Exception
            ' Undoes every statement of the run. The form stays open with its entries, so the user
            ' can correct them and save again.
            OTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear
  
    End Sub

    Private Sub wp_Delete() Implements ITransaction.wp_Delete
   
    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        
    End Sub

    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        
    End Sub

    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        
    End Sub

    ''' <summary>
    ''' Runs on every way the wizard closes, the close and skip buttons included, so the main window
    ''' comes back whether or not anything was saved.
    ''' </summary>
    Private Sub frmWizard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            BasCommon.ow_Main.Show()
            BasCommon.ow_Main.Icon = My.Resources.ST_logo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Leaves without saving; FormClosed brings back the main window.
    ''' </summary>
    Private Sub btnIntroClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntroClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Goes from the intro to the Employee page, except when lg_Edition is 6, which goes straight
    ''' to Product.
    ''' </summary>
    Private Sub btnNxtEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtEmployee.Click
        Try
            Select Case modLogin.lg_Edition
                Case 6
                    tcWizard.SelectedTab = tpProduct
                Case Else
                    tcWizard.SelectedTab = tpEmployee

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Skipping closes the wizard with nothing written.
    ''' </summary>
    Private Sub btnSkipEmp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipEmp.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns to the intro page without changing any entries.
    ''' </summary>
    Private Sub btnIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntro.Click
        Try
            tcWizard.SelectedTab = tpIntro
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the leader combo from the non-blank Employee lines. It is rebuilt on each visit, so
    ''' edits to the list show up, and wp_Add later finds the leader by this text. Lite (1) skips
    ''' the Team page and goes to Product.
    ''' </summary>
    Private Sub btnNextTeam_Click(sender As System.Object, e As System.EventArgs) Handles btnNextTeam.Click
        Try
            Dim lnCounter As Integer
            Dim lsRec As String
            Dim lsUserName As String() = txtEmployee.Lines
            cboTM.Items.Clear()
            For lnCounter = 0 To lsUserName.Length - 1
                lsRec = lsUserName(lnCounter).ToString
                If lsRec <> "" Then
                    cboTM.Items.Add(lsRec)
                End If
            Next

            Select Case modLogin.lg_Edition
                Case 1
                    tcWizard.SelectedTab = tpProduct
                Case Else
                    tcWizard.SelectedTab = tpTeam
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
End Class
