' Shows a dashboard of open enquiries whose next follow-up falls today or later, for either one
' employee (wl_EmpID) or one team (wl_TeamID), and formats the grids that display them. wp_Fill
' picks a SQL dialect by lg_Edition and builds the query through ClsConditionBuilder. It binds the
' result to grdEnquiry and, only when rows come back, applies the column layout. The two label
' fillers share lblEmpName, so whichever runs last decides its text. wp_Clear empties the three
' DataTables and every detail text box so the form can be refilled.
Partial Public Class frmDash_PendingFollowup
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Private Methods "
    Private Sub wp_FillTeamName()
        Try
            ' The ID is concatenated into the statement, so wl_TeamID must already hold the team's
            ' numeric key; GetSingleValue returns the first column of the first row.
            Dim ls_sql As String = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            Dim ls_tName As String = clsDataStore.Access.GetSingleValue(ls_sql)
            ' Shares lblEmpName with wp_FillEmployeeName; the "Team : " prefix is what tells the
            ' two modes apart on screen.
            lblEmpName.Text = "Team : " & ls_tName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Addresses columns by position 0 to 4, so it must run only after grdEnquiry is bound to a
    ''' table with at least five columns, in the order of wp_Fill's SELECT list. It has no Try, so
    ''' an index error reaches the caller's handler in wp_Fill.
    ''' </summary>
    Public Sub wp_AddTableStylesToEnquiry()
        With grdEnquiry
            ' The header texts replace the SQL aliases; all five columns are read-only and
            ' together are 915 pixels wide (120+300+150+122+223).
            .Columns(0).HeaderText = "Enquiry No"
            .Columns(0).ReadOnly = True
            .Columns(0).Resizable = DataGridViewTriState.True
            .Columns(0).Width = 120
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            '' 2nd Column
            .Columns(1).HeaderText = "Customer Name"
            .Columns(1).ReadOnly = True
            .Columns(1).Resizable = DataGridViewTriState.True
            .Columns(1).Width = 300
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            '' 3rd Column
            .Columns(2).HeaderText = "Next Followup Date"
            .Columns(2).ReadOnly = True
            .Columns(2).Resizable = DataGridViewTriState.True
            .Columns(2).Width = 150
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            '' 4th Column
            .Columns(3).HeaderText = "Next Followup Time"
            .Columns(3).ReadOnly = True
            .Columns(3).Resizable = DataGridViewTriState.True
            .Columns(3).Width = 122
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            '' 5th Column
            .Columns(4).HeaderText = "Next Followup Remarks"
            .Columns(4).ReadOnly = True
            .Columns(4).Resizable = DataGridViewTriState.True
            .Columns(4).Width = 223
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
    End Sub

    ''' <summary>
    ''' Expects grdFollowUp to carry nine columns in this fixed order. Unlike the first six, the
    ''' last three (next remarks, enquiry remarks, follow-up by) cannot be resized by the user.
    ''' </summary>
    Private Sub wp_AddStylesToFollowup()
        Try
            With grdFollowUp

                .Columns(0).HeaderText = "Followup Date"
                .Columns(0).ReadOnly = True
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).Width = 90
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Followup Time"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 90
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Followup Type"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 90
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Followup Remarks"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 100
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Followup Next Date"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 90
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Followup Next Time"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 90
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Followup Next Remarks"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.False
                .Columns(6).Width = 100
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Enquiry Remarks"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.False
                .Columns(7).Width = 100
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Followup By"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.False
                .Columns(8).Width = 100
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The first two bound columns stay in the data but are hidden. The numeric columns are
    ''' right-aligned so quantity, rate and amount line up by digit.
    ''' </summary>
    Private Sub wp_AddStylesToProductDetails()
        Try
            With grdProductDetail
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "Product Name"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 258
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Quantity"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 50
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(4).HeaderText = "Rate"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 50
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(5).HeaderText = "Amount"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 100
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
            ' Column headers are centred for the whole grid, while cell alignment stays per column
            ' as set above.
            grdProductDetail.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as wp_FillTeamName but keyed by wl_EmpID; a missing employee leaves only the
    ''' "Employee : " prefix plus whatever GetSingleValue returns.
    ''' </summary>
    Private Sub wp_FillEmployeeName()
        Try
            Dim ls_empName As String
            Dim ls_sql As String = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            ls_empName = clsDataStore.Access.GetSingleValue(ls_sql)
            lblEmpName.Text = "Employee : " & ls_empName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Interface Methods"

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    ''' <summary>
    ''' DataTable.Clear removes rows but keeps the column schema, so these tables can be refilled
    ''' without being rebuilt.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            odt_RetEnquiry.Clear()
            dt_EnqProdDetail.Clear()
            dt_FollowUpDetail.Clear()

            ' Every detail field goes back to blank, including the customer-name label, so no
            ' values from the previous enquiry remain visible.
            txtAddress.Text = ""
            txtAttendedBy.Text = ""
            txtEmailId.Text = ""
            txtEnquiryNo.Text = ""
            txtMobileNo.Text = ""
            txtName.Text = ""
            txtReferredBy.Text = ""
            txtRemarks.Text = ""
            txtTelNo.Text = ""
            txtWebsite.Text = ""
            txtNextFollowupDate.Text = ""
            txtNextFollowupRemarks.Text = ""
            txtNextFollowupTime.Text = ""
            txtCustomerType.Text = ""
            txtSource.Text = ""
            txtPriority.Text = ""
            txtContactPerson.Text = ""
            txtRegion.Text = ""
            txtTime.Text = ""
            txtDate.Text = ""
            txtAmount.Text = ""
            txtStatus.Text = ""
            lblCusname.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    ''' <summary>
    ''' Employee mode wins when wl_EmpID is non-zero; team mode is used only when wl_EmpID is 0 and
    ''' wl_TeamID is non-zero. If both are 0, ls_sql stays empty when it is passed to FillStatement.
    ''' The column list is the same in every branch, so wp_AddTableStylesToEnquiry fits all of them.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Dim ldt_enquiry As New DataTable
            Dim cls As New ClsConditionBuilder
            Dim ls_sql As String = String.Empty
            Dim ls_del1 As String = String.Empty
            Dim ls_del2 As String = String.Empty

            If wl_EmpID <> 0 Then
                ' Editions 1, 3, 4 and 6 share one text that uses format(); editions 5 and 7 use
                ' convert instead. Any other edition value leaves the base query as String.Empty
                ' before the date condition is added.
                Select Case lg_Edition
                    Case 1
                        ' format with 'dd-MM-yyyy' gives day-month-year text and 'HH:mm' gives a
                        ' 24-hour time such as 14:30. Only enquiries with enqStatus_syscID = 0 are
                        ' selected.
                        ls_sql = "SELECT Enquiry.enqID AS [Enquiry No], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [Next Followup Date], " &
                         " format(Enquiry.enqNextFupTime,'HH:mm') AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Remarks] FROM(Enquiry) WHERE Enquiry.enqStatus_syscID=0"
                    Case 3, 4, 6
                        ls_sql = "SELECT Enquiry.enqID AS [Enquiry No], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [Next Followup Date], " &
                               " format(Enquiry.enqNextFupTime,'HH:mm') AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Remarks] FROM(Enquiry) WHERE Enquiry.enqStatus_syscID=0"
                    Case 5, 7
                        ' Style 111 yields year/month/day text. Style 108 yields hh:mm:ss, and
                        ' substring(...,1,5) keeps the first five characters, so 14:30:00 becomes
                        ' 14:30 to match the other editions' output.
                        ls_sql = "SELECT Enquiry.enqID AS [Enquiry No], Enquiry.enqName AS [Customer], convert(varchar,Enquiry.enqNextFupDate,111) AS [Next Followup Date], " &
                              " substring(convert(varchar,Enquiry.enqNextFupTime,108),1,5) AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Remarks]" &
                         " FROM Enquiry WHERE Enquiry.enqStatus_syscID=0"
                End Select

                cls.BaseQuery = ls_sql
                ' Restricts rows to a next follow-up date of today or later. Now.Date drops the
                ' time part, so an enquiry due earlier today still qualifies.
                cls.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
                ls_sql = cls.GetQuery
                ' Appended with AND because the base query already contains a WHERE clause; ORDER
                ' BY must come last, after GetQuery has inserted its condition.
                ls_sql &= " AND Enquiry.empID=" & wl_EmpID & " ORDER by Enquiry.EnqId"
            ElseIf wl_TeamID <> 0 Then
                ls_sql = String.Empty
                ls_del1 = String.Empty
                ls_del2 = String.Empty

                ' Each part of the team query gets its own builder, so each GetQuery starts from
                ' its own base text and date condition.
                cls = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1
                        ' Opens a derived table with "FROM ( "; the closing parenthesis is
                        ' supplied at the end of ls_del2. The outer SELECT renames the inner
                        ' unspaced aliases to the spaced headers the grid layout expects.
                        ls_del1 = "SELECT EnquiryNo AS [Enquiry No],Customer,NextFollowupDate AS [Next Followup Date], NextFollowupTime AS [Next Followup Time],NextFollowupRemarks AS [Next Followup Remarks] FROM ( " &
                        " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate], " &
                        " format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], " &
                        " Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.enqStatus_syscID=0"
                    Case 3, 4, 6
                        ls_del1 = "SELECT EnquiryNo AS [Enquiry No],Customer,NextFollowupDate AS [Next Followup Date], NextFollowupTime AS [Next Followup Time],NextFollowupRemarks AS [Next Followup Remarks] FROM ( " &
                      " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate], " &
                      " format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], " &
                      " Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.enqStatus_syscID=0"
                    Case 5, 7
                        ls_del1 = "SELECT EnquiryNo AS [Enquiry No],Customer,NextFollowupDate AS [Next Followup Date], NextFollowupTime AS [Next Followup Time],NextFollowupRemarks AS [Next Followup Remarks] FROM ( " &
                         " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], convert(varchar,Enquiry.enqNextFupDate,111) AS [NextFollowupDate], " &
                         " substring(convert(varchar,Enquiry.enqNextFupTime,108),1,5) AS [NextFollowupTime], " &
                         " Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.enqStatus_syscID=0"
                End Select

                cls.BaseQuery = ls_del1
                cls.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
                ls_del1 = cls.GetQuery
                ' The first half matches enquiries whose employee is listed in TeamEmployee for
                ' this team. The trailing UNION joins it to ls_del2, and because UNION removes
                ' duplicate rows, an enquiry matched by both halves appears once.
                ls_del1 &= " AND Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") UNION "

                cls = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1
                        ' The second half must produce the same five columns, in the same order
                        ' and with the same aliases, as the inner query of ls_del1, or the UNION
                        ' fails.
                        ls_del2 = " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate], " &
                           " format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], " &
                           " Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.enqStatus_syscID=0"
                    Case 3, 4, 6
                        ls_del2 = " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate], " &
                       " format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], " &
                       " Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.enqStatus_syscID=0"
                    Case 5, 7
                        ls_del2 = " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer], convert(varchar,Enquiry.enqNextFupDate,111) AS [NextFollowupDate], " &
                          " substring(convert(varchar,Enquiry.enqNextFupTime,108),1,5) AS [NextFollowupTime], " &
                          " Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.enqStatus_syscID=0"
                End Select

                cls.BaseQuery = ls_del2
                cls.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
                ls_del2 = cls.GetQuery
                ' The first ")" closes the IN subquery and the second closes the derived table
                ' opened in ls_del1. ORDER BY uses the inner alias EnquiryNo, which the outer
                ' query later exposes as [Enquiry No].
                ls_del2 &= " AND Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) ORDER BY EnquiryNo"

                ' The two halves are simply concatenated into one statement: outer SELECT, first
                ' inner query, UNION, second inner query, then the closing parentheses and ORDER
                ' BY.
                ls_sql = ls_del1 & ls_del2
            End If

            clsDataStore.Access.FillStatement(ls_sql, ldt_enquiry)
            ' Styling runs only when rows exist. With no rows the grid is unbound, so the
            ' positional column access in wp_AddTableStylesToEnquiry is never attempted against a
            ' grid without columns.
            If ldt_enquiry.Rows.Count > 0 Then
                ' Binding comes before styling because the grid's columns come from the bound
                ' table and do not exist until this assignment.
                grdEnquiry.DataSource = ldt_enquiry
                wp_AddTableStylesToEnquiry()
            Else
                grdEnquiry.DataSource = Nothing
            End If
            ls_sql = Nothing
        Catch ex As Exception
            ' Any failure in building the query, filling the table or styling the grid ends here.
            ' The message is shown, and grdEnquiry keeps whatever it displayed before the call.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
End Class
