' Lists enquiries with their next follow-up date, time and remarks in grdEnquiry. When a row is
' clicked, it loads that enquiry's full record, product lines and follow-up history into the
' form's fields and grids. wp_Fill builds the list query for either one employee or one team,
' limited to the dtpFromDate..dtpToDate range on enqDate, and picks its SQL syntax by lg_Edition.
' A cell click copies the row's column 0 into wl_EnqID and then calls wp_Clear and wp_Retrieve in
' that order, so every load starts from blank fields. wl_EnqID, wl_cusID and the three DataTables
' are form state shared between these methods.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Partial Public Class frmDash_NewEnquiryMore
	Inherits System.Windows.Forms.Form
	Implements ITransaction

    ''' <summary>
    ''' Any cell in a row selects the enquiry, and CurrentRow decides which row is read. The
    ''' RowCount guard stops the index lookup when the grid is empty, for example after wp_Fill
    ''' found no rows and unbound it.
    ''' </summary>
    Private Sub grdEnquiry_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEnquiry.CellClick
        Try
            If grdEnquiry.RowCount = 0 Then
                Exit Sub
            End If
            ' Clearing before retrieving means that fields wp_Retrieve writes only under some
            ' conditions start blank for each newly clicked enquiry.
            Me.wp_Clear()
            ' Column 0 holds the enquiry number in both list queries built by wp_Fill. CInt throws
            ' if the cell is DBNull, and the Catch below reports that error.
            wl_EnqID = CInt(grdEnquiry(0, grdEnquiry.CurrentRow.Index).Value)
            Me.wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add
    End Sub

    ''' <summary>
    ''' Empties the three DataTables in place rather than replacing them, so grids already bound to
    ''' dt_EnqProdDetail or dt_FollowUpDetail show no rows afterwards.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            odt_RetEnquiry.Clear()
            dt_EnqProdDetail.Clear()
            dt_FollowUpDetail.Clear()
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
            ' lblCusname must be blanked here because wp_Retrieve writes it only when the enquiry
            ' has a cusID.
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
    ''' Rebuilds grdEnquiry from the database. An employee ID takes precedence over a team ID, and
    ''' when both are 0 ls_Query stays empty but is still passed to FillStatement. Editions 1, 3, 4
    ''' and 6 share identical SQL text using format(), while 5 and 7 use convert(varchar, ...,
    ''' 111/108). Those convert styles produce yyyy/mm/dd and hh:mm:ss text instead of dd-MM-yyyy
    ''' and HH:mm. An edition outside these values leaves the base query empty.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Dim lst_ConditionFields As New ClsConditionBuilder
            Dim odt_Enquiry As New DataTable
            Dim ls_Query As String = String.Empty
            If wl_EmpID <> 0 Then
                Dim lst_ConditionBuilder As New ClsConditionBuilder
                Dim ls_SqlStr As String = String.Empty
                Select Case lg_Edition
                    Case 1
                        ls_SqlStr = "SELECT Enquiry.enqID AS [Enquiry No], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [Next Followup Date], " & _
                                    " format(Enquiry.enqNextFupTime,'HH:mm') AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Remarks] FROM(Enquiry) WHERE Enquiry.empID=" & wl_EmpID
                    Case 3, 4, 6
                        ls_SqlStr = "SELECT Enquiry.enqID AS [Enquiry No], Enquiry.enqName AS [Customer], format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [Next Followup Date], " & _
                                    " format(Enquiry.enqNextFupTime,'HH:mm') AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Remarks] FROM(Enquiry) WHERE Enquiry.empID=" & wl_EmpID
                    Case 5, 7
                        ls_SqlStr = "SELECT Enquiry.enqID AS [Enquiry No], Enquiry.enqName AS [Customer], convert(varchar,Enquiry.enqNextFupDate,111) AS [Next Followup Date], " & _
                                    " convert(varchar,Enquiry.enqNextFupTime,108) AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Remarks] FROM Enquiry WHERE Enquiry.empID=" & wl_EmpID
                End Select
                ' The base text already ends in a WHERE on empID, and the builder combines the
                ' date range with it. ORDER BY is appended only after GetQuery so that it comes
                ' after every condition.
                lst_ConditionBuilder.BaseQuery = ls_SqlStr
                ' dtpFromDate and dtpToDate are read at call time, so changing them takes effect
                ' only on the next wp_Fill.
                lst_ConditionBuilder.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_Query = lst_ConditionBuilder.GetQuery
                ls_Query = ls_Query + " ORDER by Enquiry.EnqId"
            ElseIf wl_TeamID <> 0 Then
                Dim lst_ConditionBuilder As New ClsConditionBuilder
                Dim ls_ConditionSql As String = String.Empty
                Dim ls_SqlStr As String = String.Empty
                Dim ls_SqlStr2 As String = String.Empty
                Select Case lg_Edition
                    Case 1
                        ' Only this first arm opens the outer SELECT ... FROM ( wrapper, which
                        ' turns the inner aliases such as EnquiryNo and NextFollowupDate into the
                        ' spaced column names. The closing parenthesis is added after the second
                        ' arm.
                        ls_ConditionSql = " SELECT EnquiryNo AS [Enquiry No],Customer,NextFollowupDate AS [Next Followup Date], NextFollowupTime AS [Next Followup Time],NextFollowupRemarks AS [Next Followup Remarks] FROM (" & _
                                          " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer],  format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate], " & _
                                          " format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                    Case 3, 4, 6
                        ls_ConditionSql = " SELECT EnquiryNo AS [Enquiry No],Customer,NextFollowupDate AS [Next Followup Date], NextFollowupTime AS [Next Followup Time],NextFollowupRemarks AS [Next Followup Remarks] FROM (" & _
                                          " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer],  format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate], " & _
                                          " format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                    Case 5, 7
                        ls_ConditionSql = " SELECT EnquiryNo AS [Enquiry No],Customer,NextFollowupDate AS [Next Followup Date], NextFollowupTime AS [Next Followup Time],NextFollowupRemarks AS [Next Followup Remarks] FROM (" & _
                                          " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer],  convert(varchar,Enquiry.enqNextFupDate,111) AS [NextFollowupDate], " & _
                                          " convert(varchar,Enquiry.enqNextFupTime,108) AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                End Select

                lst_ConditionBuilder.BaseQuery = ls_ConditionSql
                lst_ConditionBuilder.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ' The date range must be applied before " UNION " is appended, so the condition
                ' lands inside the first arm and not after the union.
                ls_ConditionSql = lst_ConditionBuilder.GetQuery
                ls_ConditionSql = ls_ConditionSql + " UNION "
                ' A fresh builder is used so the second arm is built from its own base query and
                ' carries only its own date range.
                lst_ConditionBuilder = New ClsConditionBuilder

                Select Case lg_Edition
                    Case 1
                        ls_SqlStr = " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer],  format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate], " & _
                               " format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                    Case 3, 4, 6
                        ls_SqlStr = " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer],  format(Enquiry.enqNextFupDate,'dd-MM-yyyy') AS [NextFollowupDate], " & _
                                    " format(Enquiry.enqNextFupTime,'HH:mm') AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                    Case 5, 7
                        ls_SqlStr = " SELECT Enquiry.enqID AS [EnquiryNo], Enquiry.enqName AS [Customer],  convert(varchar,Enquiry.enqNextFupDate,111) AS [NextFollowupDate], " & _
                                    " convert(varchar,Enquiry.enqNextFupTime,108) AS [NextFollowupTime], Enquiry.enqNextFupRemarks AS [NextFollowupRemarks] FROM Enquiry WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                End Select
                lst_ConditionBuilder.BaseQuery = ls_SqlStr
                lst_ConditionBuilder.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_SqlStr = lst_ConditionBuilder.GetQuery
                ' Closes the derived table opened in the first arm. Editions 5 and 7 also name it
                ' EnqList, as SQL Server syntax in the convert() dialect needs an alias on a
                ' derived table, while the format() editions leave it unnamed.
                ls_SqlStr = ls_SqlStr + ")"
                If lg_Edition = 5 Or lg_Edition = 7 Then ls_SqlStr = ls_SqlStr + " AS EnqList"
                ls_SqlStr = ls_SqlStr + " ORDER BY EnquiryNo"
                ' The finished text has the shape SELECT ... FROM ( arm1 WHERE ... UNION arm2
                ' WHERE ... ) [AS EnqList] ORDER BY EnquiryNo.
                ls_Query = ls_ConditionSql + ls_SqlStr
            End If

            ' Results go into a new local table on each call. With no rows the grid is unbound
            ' rather than bound to an empty table, so column styling runs only when columns exist.
            clsDataStore.Access.FillStatement(ls_Query, odt_Enquiry)
            If odt_Enquiry.Rows.Count > 0 Then

                Me.grdEnquiry.DataSource = odt_Enquiry
                Me.wp_AddTableStylesToEnquiry()
            Else
                Me.grdEnquiry.DataSource = Nothing
            End If
            ls_Query = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the enquiry identified by wl_EnqID. One joined query turns the customer type, region,
    ''' source and priority IDs (usrChild), the promotion and the status (sysChild) into names. The
    ''' LEFT JOINs keep the enquiry row when an ID has no match, leaving that name DBNull. Follow-on
    ''' queries fill the product and follow-up grids.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        ' The wait cursor is set outside the Try and reset to Arrow after End Try, so it is
        ' restored even when a query throws.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SqlString As String = String.Empty
            Dim ls_cusname As String
            Me.Cursor = Cursors.WaitCursor
            Select Case lg_Edition
                Case 1
                    ls_SqlString = "SELECT Enquiry.enqID, Enquiry.enqDate, format(Enquiry.enqTime,'HH:mm') as enqtime, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAddress, " & _
                        " Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite, Enquiry.enqRefferredBy, Enquiry.enqAttendedBy, " & _
                        " Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate, format(Enquiry.enqNextFupTime,'HH:mm') as Enqnextfollowuptime, Enquiry.enqNextFupRemarks, [Customer Type].usrcName as customertype," & _
                        " Region.usrcName as region, Source.usrcName as source, Priority.usrcName as priority,Promotion.promNo,Status.syscName as Status,Enquiry.cusID FROM (((((Enquiry" & _
                        " LEFT JOIN usrChild AS [Customer Type] ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" & _
                        " LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID)" & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID WHERE enqId =  " & wl_EnqID
                Case 3, 4, 6
                    ls_SqlString = "SELECT Enquiry.enqID, Enquiry.enqDate, format(Enquiry.enqTime,'HH:mm') as enqtime, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAddress, " & _
                        " Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite, Enquiry.enqRefferredBy, Enquiry.enqAttendedBy, " & _
                        " Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate, format(Enquiry.enqNextFupTime,'HH:mm') as Enqnextfollowuptime, Enquiry.enqNextFupRemarks, [Customer Type].usrcName as customertype," & _
                        " Region.usrcName as region, Source.usrcName as source, Priority.usrcName as priority,Promotion.promNo,Status.syscName as Status,Enquiry.cusID FROM (((((Enquiry" & _
                        " LEFT JOIN usrChild AS [Customer Type] ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" & _
                        " LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID)" & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID WHERE enqId =  " & wl_EnqID
                Case 5, 7
                    ls_SqlString = "SELECT Enquiry.enqID, Enquiry.enqDate, convert(varchar,Enquiry.enqTime,108) as enqtime, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAddress, " & _
                        " Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite, Enquiry.enqRefferredBy, Enquiry.enqAttendedBy, " & _
                        " Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate, convert(varchar,Enquiry.enqNextFupTime,108) as Enqnextfollowuptime, Enquiry.enqNextFupRemarks, [Customer Type].usrcName as customertype," & _
                        " Region.usrcName as region, Source.usrcName as source, Priority.usrcName as priority,Promotion.promNo,Status.syscName as Status,Enquiry.cusID FROM (((((Enquiry" & _
                        " LEFT JOIN usrChild AS [Customer Type] ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" & _
                        " LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID)" & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID WHERE enqId =  " & wl_EnqID
            End Select
            ' The returned table replaces the odt_RetEnquiry reference, unlike the later calls
            ' that fill dt_EnqProdDetail and dt_FollowUpDetail in place.
            odt_RetEnquiry = clsDataStore.Access.FillStatement(ls_SqlString)
            If odt_RetEnquiry.Rows.Count > 0 Then
                ' <<NEW>> appears only when enqId itself comes back DBNull.
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqId")) Then
                    txtEnquiryNo.Text = "<<NEW>>"
                Else
                    txtEnquiryNo.Text = odt_RetEnquiry.Rows(0)("enqId")
                End If
                ' enqDate is selected unformatted, so its text follows the current culture's date
                ' format.
                txtDate.Text = odt_RetEnquiry.Rows(0)("enqDate")
                ' DataTable column lookup ignores case when a name is unique, so enqTime reads the
                ' enqtime alias. That value is already formatted as HH:mm, or as hh:mm:ss for
                ' editions 5 and 7.
                txtTime.Text = odt_RetEnquiry.Rows(0)("enqTime")
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqName")) Then
                    txtName.Text = ""
                Else
                    txtName.Text = odt_RetEnquiry.Rows(0)("enqName")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqContactPerson")) Then
                    txtContactPerson.Text = ""
                Else
                    txtContactPerson.Text = odt_RetEnquiry.Rows(0)("enqContactPerson")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqAddress")) Then
                    txtAddress.Text = ""
                Else
                    txtAddress.Text = odt_RetEnquiry.Rows(0)("enqAddress")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqTelephone")) Then
                    txtTelNo.Text = ""
                Else
                    txtTelNo.Text = odt_RetEnquiry.Rows(0)("enqTelephone")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqMoblie")) Then
                    txtMobileNo.Text = ""
                Else
                    txtMobileNo.Text = odt_RetEnquiry.Rows(0)("enqMoblie")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqEmail")) Then
                    txtEmailId.Text = ""
                Else
                    txtEmailId.Text = odt_RetEnquiry.Rows(0)("enqEmail")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqWebsite")) Then
                    txtWebsite.Text = ""
                Else
                    txtWebsite.Text = odt_RetEnquiry.Rows(0)("enqWebsite")
                End If
                ' Source and Priority, and later status and cusid, match their differently cased
                ' aliases the same case-insensitive way.
                If IsDBNull(odt_RetEnquiry.Rows(0)("Source")) Then
                    txtSource.Text = ""
                Else
                    txtSource.Text = odt_RetEnquiry.Rows(0)("Source")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("Priority")) Then
                    txtPriority.Text = ""
                Else
                    txtPriority.Text = odt_RetEnquiry.Rows(0)("Priority")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("promNo")) Then
                    cboPromoNo.Text = ""
                Else
                    cboPromoNo.Text = odt_RetEnquiry.Rows(0)("promNo")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqRefferredBy")) Then
                    txtReferredBy.Text = ""
                Else
                    txtReferredBy.Text = odt_RetEnquiry.Rows(0)("enqRefferredBy")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqRemarks")) Then
                    txtRemarks.Text = ""
                Else
                    txtRemarks.Text = odt_RetEnquiry.Rows(0)("enqRemarks")
                End If
                ' A DBNull amount shows 0, and the product-line sum below may overwrite this
                ' value.
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqAmount")) Then
                    txtAmount.Text = 0
                Else
                    txtAmount.Text = odt_RetEnquiry.Rows(0)("enqAmount").ToString
                End If
                ' wl_cusID keeps the linked customer for the form. The customer name comes from a
                ' second query into lblCusname rather than from the main join.
                If IsDBNull(odt_RetEnquiry.Rows(0)("cusID")) Then
                    wl_cusID = 0
                Else
                    wl_cusID = odt_RetEnquiry.Rows(0)("cusid")
                    ls_SqlString = "SELECT cusName FROM Customer WHERE cusID=" & wl_cusID
                    ls_cusname = clsDataStore.Access.GetSingleValue(ls_SqlString)
                    lblCusname.Text = ls_cusname
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("customertype")) Then
                    txtCustomerType.Text = ""
                Else
                    txtCustomerType.Text = odt_RetEnquiry.Rows(0)("customertype")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("region")) Then
                    txtRegion.Text = ""
                Else
                    txtRegion.Text = odt_RetEnquiry.Rows(0)("region")
                End If
                If IsDBNull(odt_RetEnquiry.Rows(0)("enqAttendedBy")) Then
                    txtAttendedBy.Text = ""
                Else
                    txtAttendedBy.Text = odt_RetEnquiry.Rows(0)("enqAttendedBy")
                End If
                ' A DBNull status is shown as Open. This also covers an enqStatus_syscID that has
                ' no sysChild match.
                If IsDBNull(odt_RetEnquiry.Rows(0)("status")) Then
                    txtStatus.Text = "Open"
                Else
                    txtStatus.Text = odt_RetEnquiry.Rows(0)("status")
                End If
                ' EPID is selected first so it can be hidden as column 0 while ProdID, ProdName,
                ' qty, rate and amount stay visible. The INNER JOIN leaves out any line whose
                ' prodID has no Product row.
                ls_SqlString = " SELECT EnquiryProduct.EPID as EPID,EnquiryProduct.prodID as ProdID, Product.prodName as ProdName, EnquiryProduct.epQuantity as qty,EnquiryProduct.epRate as rate,EnquiryProduct.epAmount as amount" & _
                                " FROM Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID" & _
                                " WHERE EnquiryProduct.enqID=" & wl_EnqID
                clsDataStore.Access.FillStatement(ls_SqlString, dt_EnqProdDetail)
                ' Styling runs only when rows come back. With none, DataSource is left as it was,
                ' which after wp_Clear is either unset or this same table, now empty.
                If dt_EnqProdDetail.Rows.Count > 0 Then
                    grdProductDetail.DataSource = dt_EnqProdDetail
                    grdProductDetail.Columns(0).Visible = False
                    wp_AddStylesToProductDetails()
                End If

                'code to retrive totalamount
                ls_SqlString = " SELECT sum( EnquiryProduct.epAmount) as amount FROM Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID" & " WHERE EnquiryProduct.enqID =" & wl_EnqID

                ' When the enquiry has product lines, the displayed amount is the sum of
                ' EnquiryProduct.epAmount, not enqAmount. For example, lines of 1500 and 250 show 1750.
                Dim lo_ProdSum As Object = clsDataStore.Access.GetSingleValue(ls_SqlString)
                ' The enqAmount value stays when the sum comes back as DBNull, as SUM does when no
                ' product line matches.
                If Not IsDBNull(lo_ProdSum) Then txtAmount.Text = lo_ProdSum.ToString
                'Fetching Followup order details from Followup Table
                Select Case lg_Edition
                    Case 1
                        ls_SqlString = "SELECT  Followup.fupDate AS fupdate, Format(Followup.fupTime,'Short Time') AS fupTime,  " & _
                                       " usrChild.usrcName AS fuptype_name, Followup.fupRemarks AS fupRemarks, " & _
                                       " Followup.fupNextDate AS fupnextdate, Format(Followup.fupNextTime,'Short Time') AS fupnexttime, " & _
                                       " Followup.fupNextRemarks AS fupnextremarks,  " & _
                                       " Enquiry.enqRemindOn, Employee.empName FROM ((Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID) " & _
                                       " LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID) " & _
                                       " LEFT JOIN Employee ON Followup.empID = Employee.empID " & _
                                       " WHERE Followup.enqID =" & wl_EnqID
                    Case 3, 4, 6
                        ls_SqlString = "SELECT  Followup.fupDate AS fupdate, Format(Followup.fupTime,'Short Time') AS fupTime,  " & _
                                       " usrChild.usrcName AS fuptype_name, Followup.fupRemarks AS fupRemarks, " & _
                                       " Followup.fupNextDate AS fupnextdate, Format(Followup.fupNextTime,'Short Time') AS fupnexttime, " & _
                                       " Followup.fupNextRemarks AS fupnextremarks,  " & _
                                       " Enquiry.enqRemindOn, Employee.empName FROM ((Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID) " & _
                                       " LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID) " & _
                                       " LEFT JOIN Employee ON Followup.empID = Employee.empID " & _
                                       " WHERE Followup.enqID =" & wl_EnqID
                    Case 5, 7
                        ls_SqlString = "SELECT  Followup.fupDate AS fupdate, convert(varchar,Followup.fupTime,108) AS fupTime,  " & _
                                       " usrChild.usrcName AS fuptype_name, Followup.fupRemarks AS fupRemarks, " & _
                                       " Followup.fupNextDate AS fupnextdate, convert(varchar,Followup.fupNextTime,108) AS fupnexttime, " & _
                                       " Followup.fupNextRemarks AS fupnextremarks,  " & _
                                       " Enquiry.enqRemindOn, Employee.empName FROM ((Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID) " & _
                                       " LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID) " & _
                                       " LEFT JOIN Employee ON Followup.empID = Employee.empID " & _
                                       " WHERE Followup.enqID =" & wl_EnqID
                End Select
                clsDataStore.Access.FillStatement(ls_SqlString, dt_FollowUpDetail)
                If dt_FollowUpDetail.Rows.Count > 0 Then
                    grdFollowUp.DataSource = dt_FollowUpDetail
                    wp_AddStylesToFollowup()
                End If
                ' This binding runs whether or not rows were found, so the follow-up grid is
                ' always attached to dt_FollowUpDetail. The styling above applies only when rows
                ' exist.
                grdFollowUp.DataSource = dt_FollowUpDetail
                ls_SqlString = Nothing
                ' The next follow-up fields come from the main enquiry row, not from the follow-up
                ' table, so they show even when no follow-up has been logged.
                If odt_RetEnquiry.Rows.Count > 0 Then
                    If odt_RetEnquiry.Rows(0).IsNull("enqNextFupDate") Then
                        txtNextFollowupDate.Text = ""
                    Else
                        txtNextFollowupDate.Text = odt_RetEnquiry.Rows(0)("enqNextFupDate")
                    End If
                    If IsDBNull(odt_RetEnquiry.Rows(0)("Enqnextfollowuptime")) Then
                        txtNextFollowupTime.Text = ""
                    Else
                        txtNextFollowupTime.Text = odt_RetEnquiry.Rows(0)("Enqnextfollowuptime")
                    End If

                    If IsDBNull(odt_RetEnquiry.Rows(0)("enqNextFupRemarks")) Then
                        txtNextFollowupRemarks.Text = ""
                    Else
                        txtNextFollowupRemarks.Text = odt_RetEnquiry.Rows(0)("enqNextFupRemarks")
                    End If
                End If

            Else
                ' Reached when no Enquiry row has this enqId. wl_EnqID is reset to 0 before the
                ' form is cleared.
                MsgBox("Enquiry No. Does not Exist!", MsgBoxStyle.Information, "Invalid Enquiry No.")
                wl_EnqID = 0
                Me.wp_Clear()
            End If
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sets headers, widths and alignment by column position, so it depends on wp_Fill's five
    ''' columns staying in the order enquiry number, customer, next follow-up date, time and
    ''' remarks. It runs only after a non-empty bind, since an unbound grid has no Columns(0). The
    ''' widths add up to 915: 120 + 300 + 150 + 122 + 223.
    ''' </summary>
    Public Sub wp_AddTableStylesToEnquiry()
        With Me.grdEnquiry
            .Columns(0).HeaderText = "Enquiry No"
            .Columns(0).ReadOnly = True
            .Columns(0).Resizable = DataGridViewTriState.True
            .Columns(0).Width = 120
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' HeaderText overrides the SQL alias, so column 1 shows Customer Name rather than the
            ' query's Customer.
            .Columns(1).HeaderText = "Customer Name"
            .Columns(1).ReadOnly = True
            .Columns(1).Resizable = DataGridViewTriState.True
            .Columns(1).Width = 300
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(2).HeaderText = "Next Followup Date"
            .Columns(2).ReadOnly = True
            .Columns(2).Resizable = DataGridViewTriState.True
            .Columns(2).Width = 150
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(3).HeaderText = "Next Followup Time"
            .Columns(3).ReadOnly = True
            .Columns(3).Resizable = DataGridViewTriState.True
            .Columns(3).Width = 122
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(4).HeaderText = "Next Followup Remarks"
            .Columns(4).ReadOnly = True
            .Columns(4).Resizable = DataGridViewTriState.True
            .Columns(4).Width = 223
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
    End Sub
End Class
