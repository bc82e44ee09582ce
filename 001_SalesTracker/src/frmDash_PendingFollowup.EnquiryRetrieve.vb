' Loads one enquiry, identified by wl_enqID, into this pending-follow-up form's text boxes and
' grids as its ITransaction retrieve step. The enquiry row is read first with its lookup names
' joined in, and each later query goes through clsDataStore.Access: the customer name, the product
' lines, their total and the follow-up history. lg_Edition picks one of two SQL dialects, so every
' query that formats times is written twice with the same column aliases. The next-follow-up
' fields are filled last from the first enquiry row. When no enquiry row comes back, wl_enqID is
' set to 0 and the form is cleared through wp_Clear.
Partial Public Class frmDash_PendingFollowup
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' wl_enqID must hold the enquiry ID before this is called. The enquiry row is kept in
    ''' odt_RetEnquiry, and the product and follow-up rows go into dt_EnqProdDetail and
    ''' dt_FollowUpDetail, which the grids bind to.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Me.Cursor = Cursors.WaitCursor

        Dim wl_SqlStr As String
        Dim wl_cusName As String
        Try
            ' If lg_Edition matches neither Case list, the statement stays empty when it reaches
            ' FillStatement.
            wl_SqlStr = String.Empty
            Me.Cursor = Cursors.WaitCursor
            ' Both branches select the same columns under the same aliases and differ only in how
            ' times become text, so the field-filling code below works for either edition group.
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' Format with 'HH:mm' reduces a stored time to hours and minutes, so 14:05:33
                    ' becomes "14:05". The LEFT JOINs keep the enquiry row even when a lookup ID
                    ' has no match, leaving that name column null. usrChild is joined four times
                    ' under different aliases, once per lookup kind.
                    wl_SqlStr = "SELECT Enquiry.enqID, Enquiry.enqDate, format(Enquiry.enqTime,'HH:mm') as enqtime, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAddress, " & _
                                        " Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite, Enquiry.enqRefferredBy, Enquiry.enqAttendedBy, " & _
                                            " Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate, format(Enquiry.enqNextFupTime,'HH:mm') as Enqnextfollowuptime, Enquiry.enqNextFupRemarks, " & _
                                            " [Customer Type].usrcName as customertype, Region.usrcName as region, Source.usrcName as source, Priority.usrcName as priority,Promotion.promNo,Status.syscName as Status,Enquiry.cusID " & _
                                            " FROM (((((Enquiry LEFT JOIN usrChild AS [Customer Type] ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID)  " & _
                                            " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)  " & _
                                            " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID)  " & _
                                            " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                                            " LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID) " & _
                                            " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID WHERE enqId =  " & wl_enqID

                Case 2, 5, 7
                    ' CONVERT style 108 gives hh:mi:ss text, and SUBSTRING from position 1 for 5
                    ' characters keeps hh:mi, so 14:05:33 becomes "14:05" as in the other branch.
                    wl_SqlStr = "SELECT Enquiry.enqID, Enquiry.enqDate, substring(convert(varchar,Enquiry.enqTime,108),1,5) as enqtime, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAddress, " & _
                                         " Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite, Enquiry.enqRefferredBy, Enquiry.enqAttendedBy, " & _
                                             " Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate, substring(convert(varchar,Enquiry.enqNextFupTime,108),1,5) as Enqnextfollowuptime, Enquiry.enqNextFupRemarks, " & _
                                             " [Customer Type].usrcName as customertype, Region.usrcName as region, Source.usrcName as source, Priority.usrcName as priority,Promotion.promNo,Status.syscName as Status,Enquiry.cusID " & _
                                             " FROM (((((Enquiry LEFT JOIN usrChild AS [Customer Type] ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID)  " & _
                                             " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)  " & _
                                             " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID)  " & _
                                             " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                                             " LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID) " & _
                                             " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID WHERE enqId =  " & wl_enqID
            End Select
            odt_RetEnquiry = clsDataStore.Access.FillStatement(wl_SqlStr)
            ' Only row 0 is read below, because the WHERE clause on enqId selects a single
            ' enquiry.
            If odt_RetEnquiry.Rows.Count > 0 Then
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqId")) Then
                    txtEnquiryNo.Text = "<<NEW>>"
                Else
                    txtEnquiryNo.Text = odt_RetEnquiry.Rows(0).Item("enqId")
                End If
                txtDate.Text = odt_RetEnquiry.Rows(0).Item("enqDate")
                ' The only matching column is the aliased enqtime text produced by the query,
                ' because DataTable column lookup by name falls back to a case-insensitive match.
                txtTime.Text = odt_RetEnquiry.Rows(0).Item("enqTime")
                ' Each nullable column below maps a database null to an empty box, because
                ' converting DBNull to the String that Text expects throws.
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
                ' Source and Priority are aliases for names from usrChild, so they are null both
                ' when the enquiry has no such ID and when the ID matches no usrChild row.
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
                ' promNo comes from the joined Promotion row, so it is null when promID is null or
                ' matches no promotion.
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
                ' A null amount shows as "0" rather than a blank box, and this value can still be
                ' replaced by the product-line total further down.
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqAmount")) Then
                    txtAmount.Text = CStr(0)
                Else
                    txtAmount.Text = odt_RetEnquiry.Rows(0).Item("enqAmount").ToString
                End If
                ' When cusID is null, wl_cusID becomes 0 and lblCusname is not touched, so it
                ' keeps whatever text it had before.
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("cusID")) Then
                    wl_cusID = 0
                Else
                    wl_cusID = odt_RetEnquiry.Rows(0).Item("cusid")
                    ' The customer name needs a second round trip, because the enquiry query does
                    ' not join Customer.
                    wl_SqlStr = "SELECT cusName FROM Customer WHERE cusID=" & CStr(wl_cusID)
                    wl_cusName = clsDataStore.Access.GetSingleValue(wl_SqlStr)
                    lblCusname.Text = wl_cusName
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

                ' A null status shows as "Open". Because of the LEFT JOIN, this also covers a
                ' status ID with no sysChild match.
                If IsDBNull(odt_RetEnquiry.Rows(0).Item("status")) Then
                    txtStatus.Text = "Open"
                Else
                    txtStatus.Text = odt_RetEnquiry.Rows(0).Item("status")
                End If
                'Select Product Detail
                wl_SqlStr = " SELECT EnquiryProduct.EPID as EPID,EnquiryProduct.prodID as ProdID, Product.prodName as ProdName, EnquiryProduct.epQuantity as qty,EnquiryProduct.epRate as rate,EnquiryProduct.epAmount as amount " & _
                         " FROM Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID WHERE EnquiryProduct.enqID=" & wl_enqID
                ' This FillStatement overload is handed dt_EnqProdDetail to fill. The grid is
                ' bound and styled only when at least one product line exists.
                clsDataStore.Access.FillStatement(wl_SqlStr, dt_EnqProdDetail)
                If dt_EnqProdDetail.Rows.Count > 0 Then
                    grdProductDetail.DataSource = dt_EnqProdDetail
                    ' Column 0 is EPID, the first column in the SELECT list. It is hidden from
                    ' view but stays in the table.
                    grdProductDetail.Columns(0).Visible = False
                    wp_AddStylesToProductDetails()
                End If

                wl_SqlStr = " SELECT sum( EnquiryProduct.epAmount) as amount " & _
                            " FROM Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID WHERE EnquiryProduct.enqID =" & wl_enqID
                ' When the enquiry has product lines, this replaces the text set from enqAmount
                ' above. The amount shown is then the sum of the product lines, not the stored value.
                Dim wl_ProdTotal As Object = clsDataStore.Access.GetSingleValue(wl_SqlStr)
                ' SUM over no matching rows yields null, so an enquiry without product lines keeps
                ' the amount from enqAmount. With lines of 100 and 250, the box shows 350.
                If Not IsDBNull(wl_ProdTotal) Then txtAmount.Text = wl_ProdTotal.ToString

                'Select Follow up Detail
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' The 'Short Time' named format turns the follow-up times into short time
                        ' text. Enquiry is joined only for enqRemindOn and Employee only for
                        ' empName. The LEFT JOINs keep follow-ups that have no type or employee.
                        wl_SqlStr = "SELECT  Followup.fupDate AS fupdate, Format(Followup.fupTime,'Short Time') AS fupTime,  " & _
                                       " usrChild.usrcName AS fuptype_name, Followup.fupRemarks AS fupRemarks, " & _
                                       " Followup.fupNextDate AS fupnextdate, Format(Followup.fupNextTime,'Short Time') AS fupnexttime, " & _
                                       " Followup.fupNextRemarks AS fupnextremarks,  " & _
                                       " Enquiry.enqRemindOn, Employee.empName" & _
                                       " FROM ((Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID)  " & _
                                       " LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID)  " & _
                                       " LEFT JOIN Employee ON Followup.empID = Employee.empID " & _
                                       " WHERE Followup.enqID =" & wl_enqID

                    Case 2, 5, 7
                        ' The times are cut to hh:mi with CONVERT style 108, as in the enquiry
                        ' query, so both branches yield the same aliases for the follow-up grid.
                        wl_SqlStr = "SELECT  Followup.fupDate AS fupdate, substring(convert(varchar,Followup.fupTime,108),1,5) AS fupTime,  " & _
                       " usrChild.usrcName AS fuptype_name, Followup.fupRemarks AS fupRemarks, " & _
                       " Followup.fupNextDate AS fupnextdate, substring(convert(varchar,Followup.fupNextTime,108),1,5) AS fupnexttime, " & _
                       " Followup.fupNextRemarks AS fupnextremarks,  " & _
                       " Enquiry.enqRemindOn, Employee.empName" & _
                       " FROM ((Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID)  " & _
                       " LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID)  " & _
                       " LEFT JOIN Employee ON Followup.empID = Employee.empID " & _
                       " WHERE Followup.enqID =" & wl_enqID
                End Select
                ' dt_FollowUpDetail is filled the same way as the product table. The grid is bound
                ' and styled only when the enquiry has at least one follow-up.
                clsDataStore.Access.FillStatement(wl_SqlStr, dt_FollowUpDetail)
                If dt_FollowUpDetail.Rows.Count > 0 Then
                    grdFollowUp.DataSource = dt_FollowUpDetail
                    wp_AddStylesToFollowup()
                End If
                wl_SqlStr = Nothing

                ' The next-follow-up fields come from the enquiry row read at the start, not from
                ' the follow-up history just loaded.
                If odt_RetEnquiry.Rows.Count > 0 Then
                    ' IsNull on the row and IsDBNull on the item test the same condition. The
                    ' next-follow-up time is the HH:mm text from the query's alias.
                    If odt_RetEnquiry.Rows(0).IsNull("enqNextFupDate") = True Then
                        txtNextFollowupDate.Text = ""
                    Else
                        txtNextFollowupDate.Text = odt_RetEnquiry.Rows(0).Item("enqNextFupDate")
                    End If
                    If IsDBNull(odt_RetEnquiry.Rows(0).Item("Enqnextfollowuptime")) Then
                        txtNextFollowupTime.Text = ""
                    Else
                        txtNextFollowupTime.Text = odt_RetEnquiry.Rows(0).Item("Enqnextfollowuptime")
                    End If
                    If IsDBNull(odt_RetEnquiry.Rows(0).Item("enqNextFupRemarks")) Then
                        txtNextFollowupRemarks.Text = ""
                    Else
                        txtNextFollowupRemarks.Text = odt_RetEnquiry.Rows(0).Item("enqNextFupRemarks")
                    End If

                End If
            Else
                ' This branch runs when the enquiry query returns no row for wl_enqID.
                MsgBox("Enquiry No. Does not Exist!", MsgBoxStyle.Information, "Invalid Enquiry No.")
                ' Setting wl_enqID to 0 before wp_Clear leaves the form with no enquiry selected.
                wl_enqID = 0
                wp_Clear()
            End If
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            ' Any failure in a query or an assignment lands here. Fields filled before the failure
            ' keep their new values.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' An exception skips the earlier reset inside the Try, so the cursor is restored here as
        ' well.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
