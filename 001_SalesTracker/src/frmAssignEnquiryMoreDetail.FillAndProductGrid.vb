' Loads one enquiry, chosen by wl_EnquiryNo, into the form's text boxes, loads its product lines
' into dt_ProductDetail, and styles the product grid columns. wp_Fill runs two queries in a fixed
' order: first the enquiry with its lookup names, then its product lines. The grid columns are
' styled only when product rows come back. wp_GiveHeaderName offers an empty-result route to the
' same styling, so the grid can show headings with no data, and wp_SetBackColor applies
' gc_BackColor to the form, its toolbar and its tab pages. Each method shows exceptions in a
' message box instead of passing them on.
Option Explicit On

Imports System.Data
Imports Microsoft.VisualBasic

Partial Public Class frmAssignEnquiryMoreDetail
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "ItransactionFunctions"
    ''' <summary>
    ''' wl_EnquiryNo must hold the enquiry ID before this is called, because it is the filter for
    ''' both queries. An exception in either query jumps to the handler, so a failure loading the
    ''' enquiry also skips loading its products.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ld_Table As New DataTable
        Dim ld_Row As DataRow
        Dim ls_str As String
        Try
            ls_str = String.Empty
            ' LEFT JOINs keep the enquiry row even when a lookup ID matches nothing; the aliased
            ' name columns then come back as DBNull, which is why every field below is
            ' null-checked. Both time columns are formatted in the query as hh:mm text with a ":"
            ' separator and renamed by alias. The nested parentheses group the joins two at a
            ' time, as Access-style SQL expects when several joins are chained.
            ls_str = "SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("Enquiry.enqTime" _
                                                                                         , ClsFieldParser.TimeFormat.hhmm, ":") _
                            & " as enqtime, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAddress, " _
                            & " Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite," _
                            & " Enquiry.enqRefferredBy, Enquiry.enqAttendedBy, " _
                            & " Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime" _
                                                                                         , ClsFieldParser.TimeFormat.hhmm, ":") _
                            & " as Enqnextfollowuptime," _
                            & " Enquiry.enqNextFupRemarks, [Customer Type].usrcName as customertype, " _
                            & " Region.usrcName as region, Source.usrcName as source, Priority.usrcName as priority," _
                            & "Promotion.promNo,Status.syscName as Status" _
                            & " FROM (((((Enquiry LEFT JOIN usrChild AS [Customer Type] ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID) " _
                            & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                            & " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " _
                            & " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" _
                            & " LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID)" _
                            & " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID WHERE enqId =  " & wl_EnquiryNo

            ' The assembled SELECT and the local table are handed to the data store, and the row
            ' count checked next decides whether any control is written.
            clsDataStore.Access.FillStatement(ls_str, ld_Table)

            ' If no enquiry matches, the controls keep whatever text they already had, and only
            ' the product query below still runs.
            If ld_Table.Rows.Count > 0 Then

                For Each ld_Row In ld_Table.Rows
                    ' A null ID is shown as the marker text "<<NEW>>" instead of an empty box.
                    If IsDBNull(ld_Table.Rows(0)("enqId")) Then
                        txtEnquiryNo.Text = "<<NEW>>"
                    Else
                        txtEnquiryNo.Text = ld_Table.Rows(0)("enqId")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("enqDate")) Then
                        txtEnqDate.Text = ""
                    Else
                        txtEnqDate.Text = ld_Table.Rows(0)("enqDate")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("enqTime")) Then
                        txtEnqTime.Text = ""
                    Else
                        txtEnqTime.Text = ld_Table.Rows(0)("enqTime")
                    End If
                    ' The name is written to two controls, and both are cleared together on null,
                    ' so they always show the same value after a fill.
                    If IsDBNull(ld_Table.Rows(0)("enqName")) Then
                        txtName.Text = ""
                        txtEnqName.Text = ""
                    Else
                        txtName.Text = ld_Table.Rows(0)("enqName")
                        txtEnqName.Text = ld_Table.Rows(0)("enqName")
                    End If
                    ' Contact person, telephone and e-mail follow the same two-control pattern as
                    ' the name.
                    If IsDBNull(ld_Table.Rows(0)("enqContactPerson")) Then
                        txtEnqContact.Text = ""
                        txtMore_ContactPerson.Text = ""
                    Else
                        txtEnqContact.Text = ld_Table.Rows(0)("enqContactPerson")
                        txtMore_ContactPerson.Text = ld_Table.Rows(0)("enqContactPerson")
                    End If

                    If IsDBNull(ld_Table.Rows(0)("enqAddress")) Then
                        txtAddress.Text = ""
                    Else
                        txtAddress.Text = ld_Table.Rows(0)("enqAddress")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("enqTelephone")) Then
                        txtTelNo.Text = ""
                        txtEnqTeleNo.Text = ""
                    Else
                        txtTelNo.Text = ld_Table.Rows(0)("enqTelephone")
                        txtEnqTeleNo.Text = ld_Table.Rows(0)("enqTelephone")
                    End If

                    If IsDBNull(ld_Table.Rows(0)("enqMoblie")) Then
                        txtMobileNo.Text = ""
                    Else
                        txtMobileNo.Text = ld_Table.Rows(0)("enqMoblie")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("enqEmail")) Then
                        txtEmailId.Text = ""
                        txtEnqEmailid.Text = ""
                    Else
                        txtEmailId.Text = ld_Table.Rows(0)("enqEmail")
                        txtEnqEmailid.Text = ld_Table.Rows(0)("enqEmail")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("enqWebsite")) Then
                        txtWebsite.Text = ""
                    Else
                        txtWebsite.Text = ld_Table.Rows(0)("enqWebsite")
                    End If
                    ' Customer type, source, priority, promotion number and region come from the
                    ' joined lookup tables, so any of them is DBNull when the enquiry's lookup ID
                    ' is empty or unmatched.
                    If IsDBNull(ld_Table.Rows(0)("customertype")) Then
                        txtCustomerType.Text = ""
                    Else
                        txtCustomerType.Text = ld_Table.Rows(0)("customertype")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("Source")) Then
                        txtSource.Text = ""
                    Else
                        txtSource.Text = ld_Table.Rows(0)("Source")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("Priority")) Then
                        txtPriority.Text = ""
                    Else
                        txtPriority.Text = ld_Table.Rows(0)("Priority")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("promNo")) Then
                        txtPromoNo.Text = ""
                    Else
                        txtPromoNo.Text = ld_Table.Rows(0)("promNo")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("enqRefferredBy")) Then
                        txtReferredBy.Text = ""
                    Else
                        txtReferredBy.Text = ld_Table.Rows(0)("enqRefferredBy")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("enqAttendedBy")) Then
                        txtAttendedBy.Text = ""
                    Else
                        txtAttendedBy.Text = ld_Table.Rows(0)("enqAttendedBy")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("enqRemarks")) Then
                        txtRemarks.Text = ""
                    Else
                        txtRemarks.Text = ld_Table.Rows(0)("enqRemarks")
                    End If
                    If IsDBNull(ld_Table.Rows(0)("region")) Then
                        txtRegion.Text = ""
                    Else
                        txtRegion.Text = ld_Table.Rows(0)("region")
                    End If
                    ' A null status is shown as "Open". For example, an enquiry whose
                    ' enqStatus_syscID matches no sysChild row displays "Open" instead of a blank.
                    If IsDBNull(ld_Table.Rows(0)("status")) Then
                        txtStatus.Text = "Open"
                    Else
                        txtStatus.Text = ld_Table.Rows(0)("status")
                    End If

                    ' The mobile number is written a second time here, into a separate control
                    ' from the one filled above.
                    If IsDBNull(ld_Table.Rows(0)("enqMoblie")) Then
                        txtMobile.Text = ""
                    Else
                        txtMobile.Text = ld_Table.Rows(0)("enqMoblie")
                    End If
                    ' A null amount is shown as 0 rather than left blank, so the box always holds
                    ' a number.
                    If IsDBNull(ld_Table.Rows(0)("enqAmount")) Then
                        txtAmount.Text = 0
                    Else
                        txtAmount.Text = ld_Table.Rows(0)("enqAmount")
                    End If
                Next
            End If
            ' The INNER JOIN drops any product line whose prodID has no matching Product row. The
            ' aliases fix the column order as Product Name, Quantity, Rate, Amount, which the
            ' styling method depends on.
            ls_str = "SELECT Product.prodName AS [Product Name], EnquiryProduct.epQuantity AS [Quantity], " _
                            & " EnquiryProduct.epRate AS [Rate], EnquiryProduct.epAmount AS [Amount]" _
                            & " FROM Product INNER JOIN EnquiryProduct " _
                            & "ON Product.prodID = EnquiryProduct.prodID WHERE EnquiryProduct.enqID=" & wl_EnquiryNo
            clsDataStore.Access.FillStatement(ls_str, dt_ProductDetail)
            ' Styling runs only when at least one product line exists. With none, the grid columns
            ' keep whatever setup they already had.
            If dt_ProductDetail.Rows.Count > 0 Then
                wp_AddTableStylesToProduct()
            End If
        Catch ex As Exception
            ' Errors from either query or from a control assignment end up here and are shown with
            ' the "SalesTracker" title.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ld_Table = Nothing
            ls_str = Nothing
        End Try
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub

    ''' <summary>
    ''' Columns are styled by position 0 to 3, so their order must match the SELECT aliases above; a
    ''' grid with fewer than four columns throws on the indexer, and that exception is caught below.
    ''' Name and Amount are 100 wide, and Quantity and Rate are 50. Text is aligned left and the
    ''' three numeric columns are aligned right. All four columns are read-only but can still be
    ''' resized.
    ''' </summary>
    Private Sub wp_AddTableStylesToProduct()
        Try
            With grdProductDetails
                .Columns(0).HeaderText = "Product Name"
                .Columns(0).ReadOnly = True
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).Width = 100
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).HeaderText = "Quantity"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 50
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).HeaderText = "Rate"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 50
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(3).HeaderText = "Amount"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 100
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The condition "1 &lt;&gt; 1" is never true, so the query returns no rows but still carries
    ''' the four aliased columns. That gives dt_ProductDetail its column layout, letting the styling
    ''' run on an empty grid.
    ''' </summary>
    Private Sub wp_GiveHeaderName()
        Try
            Dim ls_str As String = "SELECT Product.prodName AS [Product Name], EnquiryProduct.epQuantity AS [Quantity], " _
                            & " EnquiryProduct.epRate AS [Rate], EnquiryProduct.epAmount AS [Amount]" _
                            & " FROM Product INNER JOIN EnquiryProduct " _
                            & "ON Product.prodID = EnquiryProduct.prodID WHERE 1 <> 1"
            clsDataStore.Access.FillStatement(ls_str, dt_ProductDetail)
            wp_AddTableStylesToProduct()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Every surface listed takes the same gc_BackColor value, so the form, toolbar and tab pages
    ''' match. Any control added later needs its own line here.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
            TabAttachment.BackColor = gc_BackColor
            TabFupDetails.BackColor = gc_BackColor
            TabLink.BackColor = gc_BackColor
            TabMoreDetails.BackColor = gc_BackColor
            TabProducts.BackColor = gc_BackColor
            TabStatus.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region
End Class
