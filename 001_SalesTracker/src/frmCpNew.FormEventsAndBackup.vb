' Shows and hides settings tabs and fields by edition and licence type, handles closing the form,
' and saves the backup folder, a replacement report file and the customer SMS settings. On load
' the form runs wp_Fill, then the edition rules, then the note-length limits and finally
' wp_Retrieve, in that order. Backup and SMS settings are each written as one SQL UPDATE to a
' single SystemSettingsChild row chosen by sscID, with single quotes doubled in the text values.
' Unchecking an enable box blanks its fields before the save, so the stored row is blanked too.
' The customer SMS check texts a generated code to a number the user enters and compares it with
' what the user types back.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.Excel
Imports ZipHelper
Imports System.Drawing.Printing

Partial Public Class frmCpNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides tabs and fields by lg_Edition, then applies the licence-type rule. A value with no
    ''' Case, such as 6, leaves the designer defaults as they are, and edition 5 only forces the
    ''' Report tab visible. Editions 1 and 2 hide the same tabs, except that only edition 1 also
    ''' hides Others. Edition 3 keeps Report and ReportTitle.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 1
                    utControlPanel.Tabs("Report").Visible = False
                    utControlPanel.Tabs("SMS").Visible = False
                    utControlPanel.Tabs("DMS").Visible = False
                    utControlPanel.Tabs("FTP").Visible = False
                    utControlPanel.Tabs("Year").Visible = False
                    utControlPanel.Tabs("Mail").Visible = False
                    utControlPanel.Tabs("ReportTitle").Visible = False
                    utControlPanel.Tabs("Quotation").Visible = False
                    utControlPanel.Tabs("Others").Visible = False
                Case 2
                    utControlPanel.Tabs("Report").Visible = False
                    utControlPanel.Tabs("SMS").Visible = False
                    utControlPanel.Tabs("DMS").Visible = False
                    utControlPanel.Tabs("FTP").Visible = False
                    utControlPanel.Tabs("Year").Visible = False
                    utControlPanel.Tabs("Mail").Visible = False
                    utControlPanel.Tabs("ReportTitle").Visible = False
                    utControlPanel.Tabs("Quotation").Visible = False
                Case 3
                    utControlPanel.Tabs("SMS").Visible = False
                    utControlPanel.Tabs("DMS").Visible = False
                    utControlPanel.Tabs("FTP").Visible = False
                    utControlPanel.Tabs("Year").Visible = False
                    utControlPanel.Tabs("Mail").Visible = False
                    utControlPanel.Tabs("Quotation").Visible = False
                Case 4
                    utControlPanel.Tabs("Year").Visible = False
                    utControlPanel.Tabs("DMS").Visible = False
                    utControlPanel.Tabs("FTP").Visible = False

                    ' Edition 4 keeps the SMS and Mail tabs but hides their employee labels and
                    ' all four signature label/box pairs.
                    lblEmployeeSMS.Visible = False
                    lblEmpMail.Visible = False

                    utControlPanel.Tabs("ReportTitle").Visible = True
                    utControlPanel.Tabs("Quotation").Visible = False

                    lblCusMailSignature.Visible = False
                    txtCusMailSignature.Visible = False

                    lblCusSmsSignature.Visible = False
                    txtCusSmsSignature.Visible = False

                    lblEmpSMSsignature.Visible = False
                    txtEmpSMSsignature.Visible = False

                    lblEmpMailSignature.Visible = False
                    txtEmpMailSignature.Visible = False
                Case 7
                    utControlPanel.Tabs("Year").Visible = False
                    utControlPanel.Tabs("Quotation").Visible = False
                    lblCusMailSignature.Visible = False
                    txtCusMailSignature.Visible = False

                    lblCusSmsSignature.Visible = False
                    txtCusSmsSignature.Visible = False

                    lblEmpSMSsignature.Visible = False
                    txtEmpSMSsignature.Visible = False

                    lblEmpMailSignature.Visible = False
                    txtEmpMailSignature.Visible = False

                    ' With the signature rows hidden in edition 7, the four save buttons are moved
                    ' to fixed coordinates.
                    btnEmpSave.Location = New Drawing.Point(307, 270)
                    btnCusSave.Location = New Drawing.Point(693, 270)
                    btnEmailEmpSave.Location = New Drawing.Point(288, 312)
                    btnMailCusSave.Location = New Drawing.Point(648, 312)


                Case 5
                    utControlPanel.Tabs("Report").Visible = True
            End Select
            ' Runs after the edition switch, so it wins. With licence type 3, Backup and DMS are
            ' hidden and ReportTitle is shown whatever the edition, so edition 3 with licence 3
            ' also loses its Backup tab.
            If lg_LicenseType = 3 Then
                utControlPanel.Tabs("Backup").Visible = False
                utControlPanel.Tabs("DMS").Visible = False
                utControlPanel.Tabs("ReportTitle").Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The title is set again each time the client area changes size.
    ''' </summary>
    Private Sub frmCpNew_ClientSizeChanged(sender As System.Object, e As System.EventArgs) Handles Me.ClientSizeChanged
        Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Control Panel")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Runs on every close, whether through wp_Close, the window's close box or any other path, so
    ''' ObjFrmCpNew is cleared even when wp_Close is bypassed.
    ''' </summary>
    Private Sub frmCpNew_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Cursor = Cursors.WaitCursor
        Try
            ObjFrmCpNew = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Escape asks before closing. Under Option Strict Off the MsgBoxResult is held in a Long and
    ''' compared to Yes. A form's KeyDown sees keys from focused child controls only when KeyPreview
    ''' is on.
    ''' </summary>
    Private Sub frmCpNew_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim l As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If l = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which already clears ObjFrmCpNew, so the second assignment repeats
    ''' it.
    ''' </summary>
    Private Sub wp_Close()
        Cursor = Cursors.WaitCursor
        Try
            Me.Close()
            ObjFrmCpNew = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub frmCpNew_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            Me.WindowState = FormWindowState.Maximized
            ' The Backup tab is selected first, but for licence type 3 wp_SetControlEdition then
            ' hides it.
            utControlPanel.Tabs("Backup").Selected = True
            lblFinancialcurrentDate.Text = ""
            ' Sizes come from the form size: the panel and header grid are 100 pixels narrower
            ' than the form, and the panel is 200 pixels shorter after the toolstrip's height is
            ' taken off.
            utControlPanel.Width = Me.Width - 100
            utControlPanel.Height = Me.Height - tlStripControlPanel.Height - 200
            ugCPHeader.Width = Me.Width - 100

            lblCPCaption.Focus()
            wp_Fill()
            wp_SetControlEdition()
            wp_SetRemarkLength()
            wp_Retrieve()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Sets the maximum length of both notes by edition and shows a used/maximum counter. Editions
    ''' with no Case keep the designer MaxLength. For example, 40 characters in the header note
    ''' under edition 5 show "40/1000". MaxLength only limits typing and does not cut text that is
    ''' already longer.
    ''' </summary>
    Private Sub wp_SetRemarkLength()
        Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 3
                    txtHeaderNote.MaxLength = 250
                    txtThankYouNote.MaxLength = 250
                Case 4
                    txtHeaderNote.MaxLength = 250
                    txtThankYouNote.MaxLength = 250
                Case 5
                    txtHeaderNote.MaxLength = 1000
                    txtThankYouNote.MaxLength = 1000
                Case 7
                    txtHeaderNote.MaxLength = 500
                    txtThankYouNote.MaxLength = 500
            End Select
            lblNotesCountHeader.Text = txtHeaderNote.Text.Length & "/" & txtHeaderNote.MaxLength
            lblNotesCountThankYou.Text = txtThankYouNote.Text.Length & "/" & txtThankYouNote.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsbClose_Click(sender As System.Object, e As System.EventArgs) Handles tsbClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The dialog opens at the current path and its result is not checked. On Cancel, SelectedPath
    ''' keeps the value it was opened with, so the box gets its own text back, and an empty box
    ''' stays empty.
    ''' </summary>
    Private Sub btnBupPath_Click(sender As System.Object, e As System.EventArgs) Handles btnBupPath.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim abc As New System.Windows.Forms.FolderBrowserDialog
            abc.SelectedPath = txtBupPath.Text
            abc.ShowDialog()
            If abc.SelectedPath <> "" Then
                txtBupPath.Text = abc.SelectedPath.ToString
            End If
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first line of SalesTracker.txt in the BkTemp subfolder of the given path. If it
    ''' matches the marker text, the method returns with no message. Any other first line, including
    ''' an empty file, shows "File not found". A missing file or folder makes OpenText throw, and
    ''' that exception's message is shown instead.
    ''' </summary>
    Private Sub wp_VerifyNotepadContent_Bup(ByVal FilePath As String)
        Const FILENAME As String = "SalesTracker.txt"
        Const LINECONTENT As String = "SalesTracker Backup"
        Dim strFirstLine As String
        Dim strFileSelected As String = ""
        Dim rStreamReader As StreamReader
        Try
            strFileSelected = FilePath & "\BkTemp\" & FILENAME
            rStreamReader = File.OpenText(strFileSelected)
            strFirstLine = rStreamReader.ReadLine
            If strFirstLine = LINECONTENT Then
                rStreamReader.Dispose()
                Exit Sub
            End If
            rStreamReader.Dispose()
            MsgBox("File not found", MsgBoxStyle.Critical, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            rStreamReader = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Only checks that the folder exists before calling clsApp.Data.Verify on it. The save button
    ''' is enabled on that branch and disabled otherwise, so an empty or missing path blocks saving.
    ''' If Verify throws, the catch runs and the save button keeps its earlier state.
    ''' </summary>
    Private Sub btnBupVerify_Click(sender As System.Object, e As System.EventArgs) Handles btnBupVerify.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim bResult As Boolean
            Dim strFilePath As String
            Dim objData As clsApp.Data
            Dim strResult As String
            strFilePath = txtBupPath.Text
            If Directory.Exists(strFilePath) = True Then
                objData = New clsApp.Data
                objData.Verify(strFilePath)
                objData = Nothing
                bResult = True
                btnBupSave.Enabled = True
                strResult = " Backup Path ...  OK " & vbNewLine
            Else
                bResult = False
                btnBupSave.Enabled = False
                strResult = " Backup Path ...   Not OK" & vbNewLine
            End If
            If bResult = True Then
                MsgBox(strResult, MsgBoxStyle.Information, "SalesTracker")
            Else
                MsgBox(strResult, MsgBoxStyle.Critical, "SalesTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Writes the backup row (sscID = eSystemSettingsChild.Backup) straight through
    ''' clsDataStore.Access. Unchecking the enable box blanks the path first, so disabling backup
    ''' also erases the saved folder.
    ''' </summary>
    Public Sub wp_Edit_Backup()

        Cursor = Cursors.WaitCursor
        Try
            If ChkEnableBup.Checked = False Then
                txtBupPath.Text = ""
            End If
            Dim strPath As String = txtBupPath.Text
            ' CheckState becomes a Boolean under Option Strict Off: Unchecked gives False, while
            ' Checked and Indeterminate give True.
            Dim isTrue As Boolean = ChkEnableBup.CheckState
            ' Single quotes in the path are doubled so it stays one SQL literal. For example,
            ' C:\O'Data is written as 'C:\O''Data'.
            Dim strSQL As String = "UPDATE SystemSettingsChild SET sscText1 = '" & Replace(strPath, "'", "''") & "', sscYesNo1 = " & ClsValueParser.BooleanValue(isTrue) & "" & " WHERE sscID = " & eSystemSettingsChild.Backup
            clsDataStore.Access.UpdateStatement(strSQL)
            MsgBox("Backup Path saved!", MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow


    End Sub

    Private Sub btnBupSave_Click(sender As System.Object, e As System.EventArgs) Handles btnBupSave.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Edit_Backup()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_selectReportFile()
        Cursor = Cursors.WaitCursor
        Try
            Dim path As String
            Dim filename As String
            Dim strAppPath As String
            Try
                Dim ofd As New OpenFileDialog()
                ofd.Filter = "RPT files(*.RPT*)|*.RPT*"
                ofd.ShowDialog()
                If ofd.FileName <> "" Then
                    path = ofd.FileName.ToString
                    filename = System.IO.Path.GetFileName(ofd.FileName.ToString)
                    If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                    Else
                        strAppPath = wf_ReadINI_DBPath.ToLower()
                        strAppPath = strAppPath.Replace("\db\salestracker.mdb", "\RPT")
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies the chosen report file into the RPT folder picked below, keeping its file name.
    ''' Copy's overwrite flag replaces a report that already has that name.
    ''' </summary>
    Private Sub wp_CopyFlieClientToServer()
        Try
            Dim filename As String
            Dim SourcePath As String
            Dim DestinationPath, strReportPath As String
            filename = System.IO.Path.GetFileName(txtReportPath.Text)
            ' Licence type 3 and editions 5 and 7 copy into the application folder's RPT, where
            ' frmReport opens reports from (the name's case counts off Windows). All others
            ' copy next to the database named in the INI.
            If lg_LicenseType = 3 Or lg_Edition = 7 Or lg_Edition = 5 Then
                DestinationPath = sl_ApplicationPath & "\RPT"
            Else
                ' The INI path is lower-cased first so the Replace matches whatever case it was
                ' written in. For example, \\srv\st\db\salestracker.mdb becomes \\srv\st\RPT. If
                ' the path does not end that way, it is left unchanged.
                strReportPath = LCase(wf_ReadINI_DBPath())
                DestinationPath = Replace(strReportPath, "\db\salestracker.mdb", "\RPT")
            End If
            ' If the source file or destination folder is missing, Copy throws, and the path box
            ' and save button stay as they were.
            System.IO.File.Copy(txtReportPath.Text, DestinationPath & "\" & filename, True)
            ' The path is cleared and the save button disabled only after a successful copy.
            txtReportPath.Text = ""
            btnSaveReport.Enabled = False
            MsgBox("Report replaced successfully", MsgBoxStyle.Information, "SalesTracker")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the user types back exactly the generated code. It returns False when
    ''' the URL, user name or password is missing, when the code is blank or different, or when a
    ''' send error occurs. A blank mobile number and the outer catch leave the function without
    ''' setting a value, so it returns the Boolean default, False.
    ''' </summary>
    Private Function wf_Verify_SMS_Customer() As Boolean

        Try
            Dim strURL As String = txtCusURL.Text
            Dim strUsername As String = txtCusUsername.Text
            Dim strPwd As String = txtCusPassword.Text
            Dim strSenderId As String = txtCusSendername.Text
            Try
                If strURL = "" Or strUsername = "" Or strPwd = "" Then
                    MsgBox("SMS settings are not configured." & vbNewLine & "Please contact your System Administrator or Galbetia for more details.", MsgBoxStyle.Critical, "SalesTracker")
                    wf_Verify_SMS_Customer = False
                    Exit Function
                Else
                    Dim strOTP As String
                    Dim strMsg As String
                    Dim strMobileNo As String
                    Dim objOTP As New clsApp.OTP
                    ' The code is kept and compared as a string, so spaces typed around it cause a
                    ' mismatch.
                    strOTP = objOTP.GetOTP_Number(4)
                    objOTP = Nothing
                    strMsg = "SMS setting OTP is " & strOTP & vbNewLine & vbNewLine & "Powered by SalesTracker" & vbNewLine & "GALBETIA.com"

                    ' InputBox returns "" both on Cancel and on an empty entry, so either one ends
                    ' the check with no SMS sent.
                    strMobileNo = InputBox("Please enter valid mobile number.", "Enter Mobile No.", "")
                    If strMobileNo <> "" Then
                        Dim objSMS As New clsApp.Utility.SMS
                        objSMS.SendSMS(strURL, strUsername, strPwd, strSenderId, strMobileNo, strMsg)
                        objSMS = Nothing


                        Dim strOTPInput As String = ""
                        ' A cancelled or empty code entry returns False without showing the
                        ' "Invalid OTP" message.
                        strOTPInput = InputBox("Please enter the OTP" & vbNewLine & "OTP has been sms to mobile number: " & strMobileNo)

                        If strOTPInput = "" Then
                            wf_Verify_SMS_Customer = False
                            Exit Function
                        Else
                            If strOTP = strOTPInput Then
                                wf_Verify_SMS_Customer = True
                                Exit Function
                            Else
                                MsgBox("Invalid OTP", MsgBoxStyle.Critical, "SalesTracker")
                                wf_Verify_SMS_Customer = False
                                Exit Function
                            End If


                        End If

                    End If
                End If

            Catch ex As Exception
                ' Errors from sending the SMS or from the input boxes land here, show the error
                ' text and return False.
                MsgBox("SMS sending failed." & vbNewLine & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                wf_Verify_SMS_Customer = False
                Exit Function
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Function

    ''' <summary>
    ''' Saves the customer SMS settings to the SMS_Customer row inside one transaction. Unchecking
    ''' first blanks all five fields, so disabling SMS erases the stored settings. The password goes
    ''' through ClsEncryptDecrypt.Encrypt, and that result is what gets written. This method does
    ''' not call wf_Verify_SMS_Customer.
    ''' </summary>
    Private Sub wp_Save_SMS_Customer()
        Dim oTransaction As New clsDataStore.Access.Transaction
        Try
            If chkCusSms.Checked = False Then
                txtCusURL.Text = ""
                txtCusUsername.Text = ""
                txtCusPassword.Text = ""
                txtCusSendername.Text = ""
                txtCusSmsSignature.Text = ""
            End If
            Dim isTrue As Boolean = chkCusSms.CheckState
            Dim strURL As String = txtCusURL.Text
            Dim strUsername As String = txtCusUsername.Text
            Dim strPwd As String = ClsEncryptDecrypt.Encrypt(txtCusPassword.Text)
            Dim strSenderId As String = txtCusSendername.Text
            Dim strCustSMSsign As String = txtCusSmsSignature.Text
            oTransaction.BeginTransaction()


            ' sscText1 to sscText5 hold the URL, user name, encrypted password, sender ID and
            ' signature, each with single quotes doubled. sscYesNo1 holds the enabled flag as
            ' produced by ClsValueParser.BooleanValue.
            Dim strSQL As String = "UPDATE SystemSettingsChild " & _
                                   " SET sscText1 = '" & Replace(strURL, "'", "''") & "',sscText2 = '" & Replace(strUsername, "'", "''") & "'," & _
                                   " sscText3 = '" & Replace(strPwd, "'", "''") & "',sscText4 = '" & Replace(strSenderId, "'", "''") & "'," & _
                                   " sscText5 = '" & Replace(strCustSMSsign, "'", "''") & "'," & _
                                   " sscYesNo1 = " & ClsValueParser.BooleanValue(isTrue) & " " & _
                                   " WHERE sscID = " & eSystemSettingsChild.SMS_Customer
            ' If the update or the commit throws, the catch below only shows the message.
            oTransaction.UpdateStatement(strSQL)
            oTransaction.CommitTransaction()
            MsgBox("Customer SMS settings saved!", MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
