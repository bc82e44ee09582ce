' Partial form class for an enquiry (lead) screen that wires buttons, menus and the lead grid to
' helper routines that live elsewhere in the class. Attachments, links and FTP entries are held in
' form-level DataTables; the delete buttons only flag rows there as IsDeleted and never remove
' them. Arrow keys in the lead grid set wl_enqID from the current row and then call wp_Retrieve,
' after wp_Clear has emptied the fields. wp_grdEnquiryFill builds a Top 100 query whose filter
' depends on CallingFrm, the title team and employee IDs and the edition, then rebinds the grid.
' The add-file and add-FTP buttons share wp_AddAttachFile and choose its mode through wb_IsFTP,
' which must be set before the call.
Imports System.Math
Imports PririLio

Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Attachment rows for the current enquiry. Deleting sets IsDeleted on a row found with
    ''' Rows.Find, which needs a primary key on this table keyed by the AttStaticID value.
    ''' </summary>
    Private odt_EnqAttachment As New DataTable
    ''' <summary>
    ''' Link rows, handed to the frmEnqLink dialog and soft-deleted through Rows.Find on elStaticID,
    ''' so this table needs a primary key as well.
    ''' </summary>
    Private odt_EnqLink As New DataTable
    ''' <summary>
    ''' FTP rows, soft-deleted the same way through Rows.Find on the efStaticID value.
    ''' </summary>
    Private odt_EnqFTP As New DataTable

    ''' <summary>
    ''' Replaced wholesale by each wp_grdEnquiryFill call and bound to grdNewEnquiry, so its column
    ''' order decides what grid column 0 holds.
    ''' </summary>
    Private odt_enquiry As New DataTable

    Private wodt_LeadContactDetail As New DataTable


#Region "Enquiry Product Menu Property"
    Private Sub tsmDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDelete.Click
        Try
            wp_DeleteProductDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Grid Key up"
    Private ll_mloc As New Point
    Private Sub grdNewEnquiry_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdNewEnquiry.KeyUp
        Try
            ' The rights check runs on every key release, before the empty-grid guard and for any
            ' key, not only the arrows.
            wp_CheckRightsOnGridClick()

            ' With no rows CurrentRow would be Nothing, so the lookup below could not run.
            If grdNewEnquiry.RowCount = 0 Then Exit Sub

            ' Key codes 38 and 40 are Up and Down arrow. KeyUp fires after the grid has already
            ' moved, so CurrentRow is the newly reached row. The fields are cleared first so no
            ' values from the previous enquiry survive if retrieval fails partway.
            If e.KeyValue = 38 Or e.KeyValue = 40 Then 'Up Down Arrow
                wp_Clear()
                'Get wl_enqID and retrieve data
                wl_enqID = grdNewEnquiry.Item(0, grdNewEnquiry.CurrentRow.Index).Value
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
#End Region

#Region "Email"
    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        Try
            ' Blank text still yields the bare "mailto:" target, which is passed on to
            ' wp_ProcessInfo unchanged.
            Dim ls_Target As String = "mailto:" & Trim(txtEmailId.Text)
            Cursor = Cursors.WaitCursor
            wp_ProcessInfo(ls_Target)
            ' Inside the Try, so the wait cursor stays if wp_ProcessInfo throws.
            Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnWww_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWww.Click
        Try
            Dim ls_Target As String = Trim(txtWebsite.Text)
            If Not ls_Target.StartsWith("http://", StringComparison.OrdinalIgnoreCase) AndAlso Not ls_Target.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then ls_Target = "http://" & ls_Target
            Cursor = Cursors.WaitCursor
            wp_ProcessInfo(ls_Target)
            Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Context Menu Case Conversions"
    Private Sub toolstripCPuppercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripCPuppercase.Click
        'Convert the Text box To uppercase
        Try
            ' Empty text is skipped. The other five case handlers keep the same guard, for
            ' txtContactPerson here and for txtName further down.
            If txtContactPerson.Text <> "" Then
                txtContactPerson.Text = txtContactPerson.Text.ToUpper
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub toolstripCpLowercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripCpLowercase.Click
        'Convert the Text box To lowercase
        Try
            If txtContactPerson.Text <> "" Then
                txtContactPerson.Text = txtContactPerson.Text.ToLower
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub toolstripCpPropercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripCpPropercase.Click
        'Convert the Text box To Proper case
        Try
            If txtContactPerson.Text <> "" Then
                ' VbStrConv.ProperCase capitalises the first letter of each word and lowers the
                ' rest, so "jOHN smith" becomes "John Smith".
                txtContactPerson.Text = StrConv(txtContactPerson.Text, VbStrConv.ProperCase)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub toolstripUpperCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripUpperCase.Click
        'Convert the Text box To uppercase
        Try
            If txtName.Text <> "" Then
                txtName.Text = txtName.Text.ToUpper
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub toolstripLowerCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripLowerCase.Click
        'Convert the Text box To lowercase
        Try
            If txtName.Text <> "" Then
                txtName.Text = txtName.Text.ToLower
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub toolstripProperCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripProperCase.Click
        'Convert the Text box To Proper case
        Try
            If txtName.Text <> "" Then
                ' Same proper-case conversion as the contact-person menu, applied to txtName.
                txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Add/View File"

    Private Sub txtMobileNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMobileNo.TextChanged


    End Sub

    Private Sub btnAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFile.Click
        Cursor = Cursors.WaitCursor
        Try
            ' False tells the shared wp_AddAttachFile routine to add to the attachment list rather
            ' than the FTP list.
            wb_IsFTP = False
            wp_AddAttachFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Placed after End Try, so the arrow cursor comes back even when the add routine throws.
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnViewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewFile.Click
        Cursor = Cursors.WaitCursor
        Try
            ' Viewing with an empty grid is silently ignored rather than reported.
            If grdAttachment.RowCount > 0 Then
                wp_ViewAttFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDeleteFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteFile.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdAttachment.RowCount = 0 Then
                MsgBox("Please select a Enquiry to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            Dim ll_FileStaticID As Long
            ' The current row's AttStaticID is the key for the DataTable lookup on the next line.
            ll_FileStaticID = grdAttachment.CurrentRow.Cells("AttStaticID").Value
            ' The row stays in odt_EnqAttachment with only its flag changed. If Find returns
            ' Nothing, the resulting exception is caught and shown in the message box.
            odt_EnqAttachment.Rows.Find(ll_FileStaticID).Item("IsDeleted") = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnViewLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewLink.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_ViewLinkFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnAddLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLink.Click
        Try
            ' The dialog is opened modally with StaticID 0 and the form's own odt_EnqLink table.
            Dim l_LinkName As New frmEnqLink
            l_LinkName.StaticID = 0
            l_LinkName.EnquiryLink = odt_EnqLink
            l_LinkName.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnDeleteLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteLink.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdLink.RowCount = 0 Then
                MsgBox("Please select a File to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            Dim ll_LinkStaticID As Long
            ll_LinkStaticID = grdLink.CurrentRow.Cells("elStaticID").Value
            ' Soft delete by primary key, following the same pattern as attachments but keyed on
            ' elStaticID.
            odt_EnqLink.Rows.Find(ll_LinkStaticID).Item("IsDeleted") = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Add/View FTP"
    Private Sub btnViewFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewFTP.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount > 0 Then
                wp_ViewFTPFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnAddFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFTP.Click
        Cursor = Cursors.WaitCursor
        Try
            ' True switches the shared wp_AddAttachFile routine to the FTP list. The flag stays
            ' set until another add button changes it.
            wb_IsFTP = True
            wp_AddAttachFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDeleteFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteFTP.Click
        Cursor = Cursors.WaitCursor
        Try
            If grdFTP.RowCount = 0 Then
                MsgBox("Please select a File to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            Dim ll_FTPStaticID As Long
            ll_FTPStaticID = grdFTP.CurrentRow.Cells("efStaticID").Value
            ' Flags the matching FTP row as deleted, keyed on efStaticID. A missing key ends in
            ' the caught exception.
            odt_EnqFTP.Rows.Find(ll_FTPStaticID).Item("IsDeleted") = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region


#Region "Retrieve total Leads"
    ''' <summary>
    ''' Builds a SQL string by concatenation: "SELECT Top 100", then one shared column list, then a
    ''' WHERE clause picked by CallingFrm and the title IDs, and always ORDER BY enqID descending,
    ''' so the newest 100 enquiries come back. It then rebinds and styles the grid and updates the
    ''' date picker and the count label.
    ''' </summary>
    Private Sub wp_grdEnquiryFill()
        Try
            Dim ls_sql As String
            ' Gives "SELECT Top 100". Every branch appends its column list with a leading space,
            ' and the label text further down repeats the same 100.
            ls_sql = "SELECT Top " & 100

            ' For a CallingFrm value that matches no case, nothing is appended, and the bare
            ' "SELECT Top 100" goes to FillStatement, whose error ends up in the catch below.
            Select Case CallingFrm
                Case "My"
                    ls_sql += " Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " ,Enquiry.cusID, " & _
                          "Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount,Enquiry.enqAddress, " & _
                        " Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " & _
                        "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                        "WHERE Enquiry.empID =" & wl_Title_empID & " "

                    ' A TeamID of -1 drops the team filter. For example, empID 7 with TeamID -1
                    ' gives "WHERE Enquiry.empID =7  ORDER BY Enquiry.enqID Desc".
                    If Not wl_Title_TeamID = -1 Then
                        ls_sql += " AND Enquiry.tID =" & (wl_Title_TeamID) & " "
                    End If

                    ls_sql += " ORDER BY Enquiry.enqID Desc"

                Case "Coordinator"
                    ' Builds the same query as the "My" case. The WHERE clause has no trailing
                    ' space here, but the appended " AND" and " ORDER BY" text starts with one, so
                    ' the SQL stays well formed.
                    ls_sql += " Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " ,Enquiry.cusID, " & _
                          "Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount,Enquiry.enqAddress, " & _
                        " Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " & _
                        "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                        "WHERE Enquiry.empID =" & wl_Title_empID

                    If Not wl_Title_TeamID = -1 Then
                        ls_sql += " AND Enquiry.tID =" & (wl_Title_TeamID) & " "
                    End If

                    ls_sql += " ORDER BY Enquiry.enqID Desc"

                Case "Team"
                    ' An empID of 0 lists every enquiry of the team. Any other value narrows the
                    ' list to that team and that employee.
                    If wl_Title_empID = 0 Then
                        ls_sql += " Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " ,Enquiry.cusID, " & _
                          "Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount,Enquiry.enqAddress, " & _
                        " Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " & _
                        "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                        "WHERE Enquiry.tID =" & wl_Title_TeamID & " " & _
                        "ORDER BY Enquiry.enqID Desc"
                    Else
                        ls_sql += " Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " ,Enquiry.cusID, " & _
                         "Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount,Enquiry.enqAddress,  Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " & _
                       "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                       "WHERE Enquiry.tID =" & wl_Title_TeamID & " AND Enquiry.empID =" & wl_Title_empID & " " & _
                       "ORDER BY Enquiry.enqID Desc"
                    End If

                Case "Organization"
                    ' In edition 5 the team join is kept and three cases are tried in order. Both
                    ' IDs -1 gives all enquiries. Team 0 or more with employee 0 gives that team
                    ' only. Team and employee both 0 or more gives both filters. Team 4 with
                    ' employee 0 therefore takes the second branch, not the third. Combinations
                    ' such as team -1 with employee 5 match none of them and append nothing.
                    If lg_Edition = 5 Then
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            ls_sql += " Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " ,Enquiry.cusID, " & _
                                 "Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Enquiry.enqAddress, " & _
                               " Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " & _
                             "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                             "ORDER BY Enquiry.enqID Desc"
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            'This is applicable only for edition 5
                            ls_sql += " Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " ,Enquiry.cusID, " & _
                            "Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Enquiry.enqAddress,  Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " & _
                          "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                          "WHERE Enquiry.tID =" & wl_Title_TeamID & " " & _
                          "ORDER BY Enquiry.enqID Desc"
                        ElseIf wl_Title_empID >= 0 And wl_Title_TeamID >= 0 Then
                            ls_sql += " Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " ,Enquiry.cusID, " & _
                           "Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Enquiry.enqAddress,  Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " & _
                          "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                          "WHERE Enquiry.tID =" & wl_Title_TeamID & " AND " & _
                          "Enquiry.empID =" & wl_Title_empID & " " & _
                            "ORDER BY Enquiry.enqID Desc"
                        End If

                    Else
                        ' Outside edition 5 there is no Team join. tName is selected as an empty
                        ' literal, so the grid keeps the same column set.
                        ls_sql += " Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " ,Enquiry.cusID, " & _
                            "Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount,Enquiry.enqAddress, " & _
                          " Enquiry.enqMoblie, Enquiry.enqEmail, '' AS tName, Employee.empName " & _
                        "FROM Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID"

                        ' An empID of -1 means no employee filter, so the newest 100 enquiries of
                        ' all employees are listed.
                        If Not wl_Title_empID = -1 Then
                            ls_sql += " WHERE Enquiry.empID=" & wl_Title_empID & " "
                        End If

                        ls_sql += " ORDER BY Enquiry.enqID Desc"
                    End If
            End Select

            ' The query result replaces odt_enquiry before binding. wp_AddTableStyles runs after
            ' the binding so that the generated columns exist to be styled.
            odt_enquiry = clsDataStore.Access.FillStatement(ls_sql)

            grdNewEnquiry.DataSource = odt_enquiry
            wp_AddTableStyles()
            ls_sql = Nothing

            ' When MaxDate already lies before today it is raised to og_License.ExpiryDate.
            ' Otherwise the picker's text is only reset.
            If dtpEnqDate.MaxDate < Today Then
                dtpEnqDate.MaxDate = og_License.ExpiryDate
            Else
                dtpEnqDate.ResetText()
            End If

            ' Clears the selection so that no row looks selected straight after the refill.
            grdNewEnquiry.ClearSelection()

            ' Only license type 1 in an edition other than 1 shows the red trial text. Every other
            ' combination shows "Last 100 Leads" in black.
            If lg_LicenseType = 1 And Not lg_Edition = 1 Then
                lblEnqTotal.Visible = True
                lblEnqTotal.Text = "25 Trial Entries"
                lblEnqTotal.ForeColor = Color.Red
            Else
                lblEnqTotal.Visible = True
                lblEnqTotal.Text = "Last " & 100 & " Leads"
                lblEnqTotal.ForeColor = Color.Black
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

    Private Sub utpcGeneral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles utpcGeneral.Paint

        Try
            Dim Myrecta As Rectangle

            ' The frame sits 2 px outside the enquiry-number box and is larger by 5 and 8 px. A
            ' box at (100, 20) sized 150 by 20 gives the rectangle (98, 18, 155, 28).
            Myrecta = New Rectangle(txtEnquiryNo.Location.X - 2, txtEnquiryNo.Location.Y - 2, txtEnquiryNo.Width + 5, txtEnquiryNo.Height + 8)

            ' The arguments run left, top, right, bottom. The first three sides have width 0 and
            ' style None, so only a 1 px solid bottom line in RGB (37, 107, 142) is drawn,
            ' underlining txtEnquiryNo.
            ControlPaint.DrawBorder(e.Graphics, Myrecta, Color.White, 0, ButtonBorderStyle.None, _
                Color.White, 0, ButtonBorderStyle.None, Color.White, 0, ButtonBorderStyle.None, Color.FromArgb(37, 107, 142), 1, _
                 ButtonBorderStyle.Solid)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

    End Sub

#Region "Initialisation"

    Dim wb_Reload_AssignEmp As Boolean = False, wb_Reload_Region As Boolean = False, wb_Reload_Type As Boolean = False, wb_Reload_Source As Boolean = False, wb_Reload_Priority As Boolean = False
    Dim wb_Reload_Stage As Boolean = False, wb_Reload_Team As Boolean = False, wb_Reload_EnquiryType As Boolean = False

    Private ll_RemindEnqID As Long = 0

    ''' <summary>
    ''' InitializeComponent must run first, because the strips and context menus only exist after
    ''' it. Each of the seven strips then gets its own ClsToolbarRenderer instance.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer
        ContextMenuProduct.Renderer = New ClsToolbarRenderer
        cmsAttachment.Renderer = New ClsToolbarRenderer
        cmsFTP.Renderer = New ClsToolbarRenderer
        cmsContact.Renderer = New ClsToolbarRenderer
        cmsQuickDateQ.Renderer = New ClsToolbarRenderer
        Cmsquickdates.Renderer = New ClsToolbarRenderer
    End Sub

#End Region

#Region "Show Hide Search Fuctionality"

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Cursor = Cursors.WaitCursor
        Try
            ' Wait cursor around wp_ShowSearch. The reset follows End Try, as in the file and FTP
            ' handlers.
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
