' Fills three pairs of filter list boxes for enquiry type, source and customer type, each pair
' with the same steps. Each "From" list is bound to the active usrChild rows under one parent id,
' plus a "*Not Defined*" row with id 0. Each "To" list is bound to an empty table with the same
' columns. The data lives in the dt_ table fields the boxes are bound to, and each method shows
' any error in a message box instead of throwing it. LoadSMS reads and writes wl_ModID directly,
' with no checks.
Partial Public Class frmSendSMS
    Inherits System.Windows.Forms.Form

    Public Property LoadSMS() As Long
        Get
            Return wl_ModID
        End Get
        Set(ByVal value As Long)
            wl_ModID = value
        End Set
    End Property

    Private Sub wp_FillTypeofEnquiry()
        Try
            Dim ls_SQL As String
            ' Only active children of the EnquiryType parent are selected, and with no ORDER BY
            ' they come back in whatever order the database returns.
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID = " & eUsrParent.EnquiryType & "" & _
                    " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

            clsDataStore.Access.FillStatement(ls_SQL, dt_EnquiryTypeMain)
            ' The table is bound before the placeholder row is added, and the list still shows
            ' that row because the binding follows rows added to the table.
            Me.lstboxTypeFrom.DataSource = dt_EnquiryTypeMain

            ' The placeholder row carries id 0 and is added after the fill, so it sits at the end
            ' of the list rather than among the database rows.
            Dim dr As DataRow = dt_EnquiryTypeMain.NewRow
            dr.Item("usrcName") = "*Not Defined*"
            dr.Item("usrcID") = 0
            dt_EnquiryTypeMain.Rows.Add(dr)
            Me.lstboxTypeFrom.DisplayMember = "usrcName"
            Me.lstboxTypeFrom.ValueMember = "usrcID"

            'EnquiryTypeTo
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID=" & eUsrParent.EnquiryType & " AND 1 <> 1"

            ' "1 <> 1" is never true, so this returns no rows but gives the To table the same
            ' usrcID/usrcName columns as the From table.
            clsDataStore.Access.FillStatement(ls_SQL, dt_EnquiryTypeSelect)
            Me.lstboxTypeTo.DataSource = dt_EnquiryTypeSelect
            Me.lstboxTypeTo.DisplayMember = "usrcName"
            Me.lstboxTypeTo.ValueMember = "usrcID"

        Catch ex As Exception
            ' On failure the rest of the method is skipped, so the bindings made before the error
            ' stay in place.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_FillSourceofEnquiry()
        Try
            Dim ls_SQL As String
            ls_SQL = "SELECT usrcID, usrcName from usrChild Where usrpID =" & eUsrParent.Source & "" & _
                    " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"

            clsDataStore.Access.FillStatement(ls_SQL, dt_SourceMain)
            Me.lstboxSourceFrom.DataSource = dt_SourceMain

            ' The rows were sorted by name in SQL, but this row is added afterwards, so it still
            ' lands last instead of in name order.
            Dim dr As DataRow = dt_SourceMain.NewRow
            dr.Item("usrcName") = "*Not Defined*"
            dr.Item("usrcID") = 0
            dt_SourceMain.Rows.Add(dr)
            Me.lstboxSourceFrom.DisplayMember = "usrcName"
            Me.lstboxSourceFrom.ValueMember = "usrcID"

            ' Same empty-but-typed query as the enquiry type To list; the ORDER BY has nothing to
            ' sort.
            ls_SQL = "select usrcID, usrcName from usrChild Where usrpID =" & eUsrParent.Source & " AND 1 <> 1 ORDER BY usrcName ASC"

            clsDataStore.Access.FillStatement(ls_SQL, dt_SourceSelect)
            Me.lstboxSourceTo.DataSource = dt_SourceSelect
            Me.lstboxSourceTo.DisplayMember = "usrcName"
            Me.lstboxSourceTo.ValueMember = "usrcID"


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_FillCustomerType()
        Try
            Dim ls_SQL As String
            ls_SQL = "select usrcID, usrcName from usrChild Where usrpID =" & eUsrParent.CustomerType & "" & _
                    " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"

            clsDataStore.Access.FillStatement(ls_SQL, dt_CustomerTypeMain)
            Me.lstboxCustTypeFrom.DataSource = dt_CustomerTypeMain

            Dim dr As DataRow = dt_CustomerTypeMain.NewRow
            dr.Item("usrcName") = "*Not Defined*"
            dr.Item("usrcID") = 0
            dt_CustomerTypeMain.Rows.Add(dr)
            Me.lstboxCustTypeFrom.DisplayMember = "usrcName"
            Me.lstboxCustTypeFrom.ValueMember = "usrcID"

            ' Gives the customer type To list the same columns as its From list while leaving it
            ' empty.
            ls_SQL = "select usrcID, usrcName from usrChild Where usrpID =" & eUsrParent.CustomerType & " AND 1 <> 1 ORDER BY usrcName ASC"

            clsDataStore.Access.FillStatement(ls_SQL, dt_CustomerTypeSelect)
            Me.lstboxCustTypeTo.DataSource = dt_CustomerTypeSelect
            Me.lstboxCustTypeTo.DisplayMember = "usrcName"
            Me.lstboxCustTypeTo.ValueMember = "usrcID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
