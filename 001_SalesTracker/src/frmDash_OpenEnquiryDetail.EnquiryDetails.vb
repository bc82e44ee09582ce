' Loads one enquiry, chosen by wl_EnqID, into this form for viewing: its header fields, its
' product lines and its follow-up history. wp_Retrieve first runs a header query built in one of
' two SQL dialects depending on lg_Edition, then copies each column into a control, turning DBNull
' into a blank or a default. It then looks up the customer name and binds the product and
' follow-up tables to their grids. It also replaces the amount with the sum of the product lines
' when there are any. The form-level fields odt_RetEnquiry, dt_EnqProdDetail, dt_FollowUpDetail
' and wl_cusID are filled here, and wl_EnqID must be set before the call.
Partial Public Class frmDash_OpenEnquiryDetail
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Variables"
#End Region

    ''' <summary>
    ''' Reads wl_EnqID as the key for every query below; when no enquiry row matches, it resets that
    ''' key to 0 and clears the form instead of filling it.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_HdrSQLStr As String = String.Empty
            Dim ls_cusName As String
            Me.Cursor = Cursors.WaitCursor
            ' If lg_Edition is none of the listed values, neither branch runs, and ls_HdrSQLStr
            ' stays String.Empty when it is passed to FillStatement.
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' All lookups are LEFT JOINs, so the enquiry row still comes back when a type,
                    ' region, source, priority, promotion or status ID is null; those names then
                    ' arrive as DBNull. usrChild is joined four times under different aliases,
                    ' once for each lookup column.
                    ls_HdrSQLStr = "SELECT Enquiry.enqID, Enquiry.enqDate, " _
                    & "format(Enquiry.enqTime,'HH:mm') as enqtime, Enquiry.enqName, Enquiry.enqContactPerson, " _
                    & "Enquiry.enqAddress,  Enquiry.enqTelephone, Enquiry.enqMoblie, " _
                    & "Enquiry.enqEmail, Enquiry.enqWebsite, " _
                    & "Enquiry.enqRefferredBy, Enquiry.enqAttendedBy,  Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate, " _
                    & "format(Enquiry.enqNextFupTime,'HH:mm') as Enqnextfollowuptime, Enquiry.enqNextFupRemarks, " _
                    & "[Customer Type].usrcName as customertype, Region.usrcName as region, " _
                    & "Source.usrcName as source, Priority.usrcName as priority,Promotion.promNo,Status.syscName as Status,Enquiry.cusID " _
                    & "FROM (((((Enquiry LEFT JOIN usrChild AS [Customer Type] " _
                    & "ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID)  " _
                    & "LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)  " _
                    & "LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID)  " _
                    & "LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " _
                    & "LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID) " _
                    & "LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID " _
                    & "WHERE enqId =  " & wl_EnqID
                ' Same columns and joins as the other branch; only the time expressions differ.
                ' Convert style 108 gives hh:mi:ss and substring 1 to 5 keeps hours and minutes,
                ' so 14:05:30 becomes 14:05, matching the other branch's HH:mm.
                Case 5, 7
                    ls_HdrSQLStr = "SELECT Enquiry.enqID, Enquiry.enqDate, " _
                    & "substring(convert(varchar,Enquiry.enqTime,108),1,5) as enqtime, Enquiry.enqName, Enquiry.enqContactPerson, " _
                    & "Enquiry.enqAddress,  Enquiry.enqTelephone, Enquiry.enqMoblie, " _
                    & "Enquiry.enqEmail, Enquiry.enqWebsite, " _
                    & "Enquiry.enqRefferredBy, Enquiry.enqAttendedBy,  Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate, " _
                    & "substring(convert(varchar,Enquiry.enqNextFupTime,108),1,5) as Enqnextfollowuptime, Enquiry.enqNextFupRemarks, " _
                    & "[Customer Type].usrcName as customertype, Region.usrcName as region, " _
                    & "Source.usrcName as source, Priority.usrcName as priority,Promotion.promNo,Status.syscName as Status,Enquiry.cusID " _
                    & "FROM (((((Enquiry LEFT JOIN usrChild AS [Customer Type] " _
                    & "ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID)  " _
                    & "LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)  " _
                    & "LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID)  " _
                    & "LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " _
                    & "LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID) " _
                    & "LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID " _
                    & "WHERE enqId =  " & wl_EnqID
            End Select

            odt_RetEnquiry = clsDataStore.Access.FillStatement(ls_HdrSQLStr)
            ' Zero rows means the ID matched nothing; the Else branch at the end handles that
            ' case.
            If odt_RetEnquiry.Rows.Count > 0 Then

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqId")) Then
                    txtEnquiryNo.Text = "<<NEW>>"
                Else
                    txtEnquiryNo.Text = odt_RetEnquiry.Rows(0).Item("enqId")
                End If

                txtDate.Text = odt_RetEnquiry.Rows(0).Item("enqDate")
                ' The query aliases this column as enqtime, and DataTable column lookup falls back
                ' to a case-insensitive match, so enqTime finds it. The value is already an
                ' hours:minutes string.
                txtTime.Text = odt_RetEnquiry.Rows(0).Item("enqTime")
                ' Each optional text column follows the same pattern: DBNull shows as an empty
                ' box, and any other value is converted to text implicitly.
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqName")) Then
                    txtName.Text = ""
                Else
                    txtName.Text = odt_RetEnquiry.Rows(0).Item("enqName")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqContactPerson")) Then
                    txtContactPerson.Text = ""
                Else
                    txtContactPerson.Text = odt_RetEnquiry.Rows(0).Item("enqContactPerson")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqAddress")) Then
                    txtAddress.Text = ""
                Else
                    txtAddress.Text = odt_RetEnquiry.Rows(0).Item("enqAddress")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqTelephone")) Then
                    txtTelNo.Text = ""
                Else
                    txtTelNo.Text = odt_RetEnquiry.Rows(0).Item("enqTelephone")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqMoblie")) Then
                    txtMobileNo.Text = ""
                Else
                    txtMobileNo.Text = odt_RetEnquiry.Rows(0).Item("enqMoblie")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqEmail")) Then
                    txtEmailId.Text = ""
                Else
                    txtEmailId.Text = odt_RetEnquiry.Rows(0).Item("enqEmail")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqWebsite")) Then
                    txtWebsite.Text = ""
                Else
                    txtWebsite.Text = odt_RetEnquiry.Rows(0).Item("enqWebsite")
                End If

                ' Source, Priority, customertype, region and status are the lookup names taken
                ' from the join aliases, not the raw IDs stored on Enquiry.
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("Source")) Then
                    txtSource.Text = ""
                Else
                    txtSource.Text = odt_RetEnquiry.Rows(0).Item("Source")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("Priority")) Then
                    txtPriority.Text = ""
                Else
                    txtPriority.Text = odt_RetEnquiry.Rows(0).Item("Priority")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("promNo")) Then
                    cboPromoNo.Text = ""
                Else
                    cboPromoNo.Text = odt_RetEnquiry.Rows(0).Item("promNo")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqRefferredBy")) Then
                    txtReferredBy.Text = ""
                Else
                    txtReferredBy.Text = odt_RetEnquiry.Rows(0).Item("enqRefferredBy")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqRemarks")) Then
                    txtRemarks.Text = ""
                Else
                    txtRemarks.Text = odt_RetEnquiry.Rows(0).Item("enqRemarks")
                End If

                ' Implicit conversion puts the text "0" in the box. This amount is provisional,
                ' because the product-line sum below may overwrite it.
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqAmount")) Then
                    txtAmount.Text = 0
                Else
                    txtAmount.Text = odt_RetEnquiry.Rows(0).Item("enqAmount").ToString
                End If

                ' wl_cusID is 0 when the enquiry has no linked customer. In that case lblCusname
                ' is not touched and keeps whatever text it already had.
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("cusID")) Then
                    wl_cusID = 0
                Else
                    ' The lowercase cusid resolves through the same case-insensitive column lookup
                    ' as cusID.
                    wl_cusID = odt_RetEnquiry.Rows(0).Item("cusid")

                    ' ls_HdrSQLStr is reused as a scratch variable for each query in turn.
                    ls_HdrSQLStr = "SELECT cusName FROM Customer WHERE cusID=" & wl_cusID
                    ls_cusName = clsDataStore.Access.GetSingleValue(ls_HdrSQLStr)
                    lblCusname.Text = ls_cusName
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("customertype")) Then
                    txtCustomerType.Text = ""
                Else
                    txtCustomerType.Text = odt_RetEnquiry.Rows(0).Item("customertype")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("region")) Then
                    txtRegion.Text = ""
                Else
                    txtRegion.Text = odt_RetEnquiry.Rows(0).Item("region")
                End If

                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqAttendedBy")) Then
                    txtAttendedBy.Text = ""
                Else
                    txtAttendedBy.Text = odt_RetEnquiry.Rows(0).Item("enqAttendedBy")
                End If

                ' A null status is displayed as "Open" rather than left blank.
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("status")) Then
                    txtStatus.Text = "Open"
                Else
                    txtStatus.Text = odt_RetEnquiry.Rows(0).Item("status")
                End If

                ' The INNER JOIN drops any product line whose prodID has no Product row. EPID
                ' comes first in the select list, which the grid code below relies on.
                ls_HdrSQLStr = " SELECT EnquiryProduct.EPID as EPID,EnquiryProduct.prodID as ProdID, Product.prodName as ProdName, " _
                               & "EnquiryProduct.epQuantity as qty,EnquiryProduct.epRate as rate,EnquiryProduct.epAmount as amount " _
                               & "FROM Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID " _
                               & "WHERE EnquiryProduct.enqID=" & wl_EnqID
                ' Fills the form-level dt_EnqProdDetail, which the grid then binds to.
                clsDataStore.Access.FillStatement(ls_HdrSQLStr, dt_EnqProdDetail)
                ' With no product lines, the grid's DataSource is left unchanged.
                If dt_EnqProdDetail.Rows.Count > 0 Then
                    grdProductDetail.DataSource = dt_EnqProdDetail
                    ' Column 0 is EPID because of the select-list order. It stays bound but is
                    ' hidden from the user.
                    grdProductDetail.Columns(0).Visible = False
                    ' Runs only after binding, when the grid's columns exist.
                    wp_AddStylesToProductDetails()

                End If

                ' When the sum is not null, replaces the amount set from enqAmount above with the
                ' sum of the product lines.
                ' The inner join with Product limits it to the same rows the product grid shows.
                ls_HdrSQLStr = " SELECT sum( EnquiryProduct.epAmount) as amount " _
                               & "FROM Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID " _
                               & "WHERE EnquiryProduct.enqID =" & wl_EnqID
                Dim lo_ProdSum As Object = clsDataStore.Access.GetSingleValue(ls_HdrSQLStr)
                ' SUM over zero rows returns NULL, which comes back as DBNull, so both checks are
                ' needed. Example: if enqAmount is 500 and there are lines of 200 and 150, the box
                ' shows 350; with no lines, 500 stays.
                If lo_ProdSum IsNot Nothing AndAlso Not IsDBNull(lo_ProdSum) Then
                    txtAmount.Text = lo_ProdSum.ToString
                End If

                ' Same dialect split as the header query. It builds the follow-up history with the
                ' type name, the employee name and the enquiry's remind-on value.
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Format with 'Short Time' yields the time of day, which corresponds to
                        ' the hours:minutes output of the convert/substring form in the other
                        ' branch.
                        ls_HdrSQLStr = "SELECT  Followup.fupDate AS fupdate, " _
                        & "Format(Followup.fupTime,'Short Time') AS fupTime,  " _
                        & " usrChild.usrcName AS fuptype_name, Followup.fupRemarks AS fupRemarks, " _
                        & " Followup.fupNextDate AS fupnextdate, Format(Followup.fupNextTime,'Short Time') AS fupnexttime, " _
                        & " Followup.fupNextRemarks AS fupnextremarks,  " _
                        & " Enquiry.enqRemindOn, Employee.empName " _
                        & "FROM ((Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID)  " _
                        & "LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID)  " _
                        & "LEFT JOIN Employee ON Followup.empID = Employee.empID " _
                        & " WHERE Followup.enqID =" & wl_EnqID
                    Case 5, 7
                        ls_HdrSQLStr = "SELECT  Followup.fupDate AS fupdate, " _
                        & "substring(convert(varchar,Followup.fupTime,108),1,5) AS fupTime,  " _
                        & " usrChild.usrcName AS fuptype_name, Followup.fupRemarks AS fupRemarks, " _
                        & " Followup.fupNextDate AS fupnextdate, substring(convert(varchar,Followup.fupNextTime,108),1,5) AS fupnexttime, " _
                        & " Followup.fupNextRemarks AS fupnextremarks,  " _
                        & " Enquiry.enqRemindOn, Employee.empName " _
                        & "FROM ((Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID)  " _
                        & "LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID)  " _
                        & "LEFT JOIN Employee ON Followup.empID = Employee.empID " _
                        & " WHERE Followup.enqID =" & wl_EnqID
                End Select
                ' Fills the form-level dt_FollowUpDetail, which the follow-up grid binds to.
                clsDataStore.Access.FillStatement(ls_HdrSQLStr, dt_FollowUpDetail)
                ' As with products, the grid is bound and styled only when at least one follow-up
                ' exists.
                If dt_FollowUpDetail.Rows.Count > 0 Then
                    grdFollowUp.DataSource = dt_FollowUpDetail
                    wp_AddStylesToFollowup()
                End If

                ' ls_HdrSQLStr is no longer needed, because no further queries run after this
                ' point.
                ls_HdrSQLStr = Nothing
                ' This test always holds here, since the code sits inside the outer branch that
                ' already required at least one row.
                If odt_RetEnquiry.Rows.Count > 0 Then
                    ' Rows(0).IsNull tests for DBNull the same way as the IsDBNull checks
                    ' elsewhere.
                    If odt_RetEnquiry.Rows(0).IsNull("enqNextFupDate") Then
                        txtNextFollowupDate.Text = ""
                    Else
                        txtNextFollowupDate.Text = odt_RetEnquiry.Rows(0).Item("enqNextFupDate")
                    End If

                    If IsDBNull(odt_RetEnquiry.Rows(0).Item("Enqnextfollowuptime")) Then
                        txtNextFollowupTime.Text = ""
                    Else
                        ' Enqnextfollowuptime is the alias given to the formatted next-follow-up
                        ' time in both header query branches.
                        txtNextFollowupTime.Text = odt_RetEnquiry.Rows(0).Item("Enqnextfollowuptime")
                    End If

                    If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqNextFupRemarks")) Then
                        txtNextFollowupRemarks.Text = ""
                    Else
                        txtNextFollowupRemarks.Text = odt_RetEnquiry.Rows(0).Item("enqNextFupRemarks")
                    End If
                End If

            Else
                ' Reached when the header query returns no row for wl_EnqID.
                MsgBox("Enquiry No. Does not Exist!", MsgBoxStyle.Information, "Invalid Enquiry No.")
                ' The key is reset to 0 before wp_Clear empties the controls.
                wl_EnqID = 0
                wp_Clear()
            End If
            ' This line is skipped when an exception is thrown; the Arrow reset after End Try
            ' covers that path.
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            ' Any exception, from a query or from a conversion while filling a control, is shown
            ' by its message. Controls filled before the failure keep their new values.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Runs on both the normal and the exception paths, so the wait cursor set at the start is
        ' always restored.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
