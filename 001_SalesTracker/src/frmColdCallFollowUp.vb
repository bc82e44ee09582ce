Imports System.ComponentModel
Imports System.IO.Directory
Imports System.Data.OleDb
Imports PririLio.ExcelOLEDB

''' <summary>
''' Edits one cold-call customer and its follow-up rows. The follow-ups are held in a local
''' DataTable until Save, which writes the customer and all of its rows to the database in one
''' transaction. The value of wl_CcID decides whether Save inserts a new customer or updates an
''' existing one.
''' </summary>
Public Class frmColdCallFollowUp
    Implements ITransaction

    ''' <summary>
    ''' Follow-up rows for the customer on screen, shown in grdCcFollowup and handed to the detail
    ''' dialog. Deletions only set IsDeleted, so nothing reaches the database before wp_Add or
    ''' wp_Edit runs.
    ''' </summary>
    Dim dt_FollowUpDetail As DataTable
    ''' <summary>
    ''' ccID of the loaded customer. A value of 0 means a new customer, so btnSave_Click calls
    ''' wp_Add; any other value means wp_Edit. It is set by grdColdCall_CellClick and reset to 0 by
    ''' wp_Clear, by closing the form and by a failed add.
    ''' </summary>
    Dim wl_CcID As Long

#Region "Form Level Events"

    ''' <summary>
    ''' Purpose: Initial setup is done on load of the form
    ''' </summary>
    Private Sub frmColdCallFollowUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The order matters. wp_Fill binds grdColdCall and TableFormat binds grdCcFollowup,
            ' and only after that do both grids have the columns AddTableStyles indexes. In any
            ' other order the column lookups throw, and the exception ends up in the message box
            ' below.
            wp_Fill()
            TableFormat()
            AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "frmColdCallFollowUp_Load")
        End Try
    End Sub

    ''' <summary>
    ''' Purpose: Performs the cleanup function when the form is closed.
    ''' </summary>
    Private Sub frmColdCallFollowUp_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Resets the record id and clears the reference in ObjectForm, so it no longer points
            ' at this closing instance.
            wl_CcID = 0
            ObjectForm.ObjFrmColdCallFollowUp = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub

    ''' <summary>
    ''' Purpose: Define Table Formatting
    ''' </summary>
    Private Sub AddTableStyles()
        Try
            ' Column positions follow the SELECT in wp_Fill: CCID, ccCusName, ccAddress, ccEmail,
            ' ccType_UsrcID. Column 0 is hidden but kept, because grdColdCall_CellClick reads the
            ' customer id from Cells(0).
            With grdColdCall
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Name"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.False
                .Columns(1).Width = 90
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Address"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.False
                .Columns(2).Width = 260
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Email"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.False
                .Columns(3).Width = 110
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Comments"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).Width = 100
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            ' Indexes follow the order in which TableFormat adds columns: 0 fupStaticID, 1 cfupID,
            ' 2 empID and 3 ccID are hidden, 6 cfupType_usrchID and 10 IsDeleted are hidden, and
            ' the rest are shown. Adding or moving a column in TableFormat shifts every index
            ' here.
            With grdCcFollowup
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False

                .Columns(4).HeaderText = "Followup Date"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).Width = 120
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(5).HeaderText = "Followup Time"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.False
                .Columns(5).Width = 120
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(6).Visible = False

                .Columns(7).HeaderText = "Next Followup Date"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.False
                .Columns(7).Width = 120
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(8).HeaderText = "Next Followup Time"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.False
                .Columns(8).Width = 120
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(9).HeaderText = "Next Followup Remarks"
                .Columns(9).ReadOnly = True
                .Columns(9).Resizable = DataGridViewTriState.False
                .Columns(9).Width = 120
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(10).Visible = False

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "AddTableStyles()")
        End Try
    End Sub

    Private Sub TableFormat()
        ' Builds the schema of the follow-up table. This must run before wp_Clear, wp_Retrieve,
        ' the detail dialog or the delete button touch dt_FollowUpDetail, since all of them assume
        ' these columns exist.
        dt_FollowUpDetail = New DataTable
        With dt_FollowUpDetail
            ' fupStaticID exists only in memory and is never written to the database. As the
            ' primary key, it is what Rows.Find in btnCcDelete_Click looks up. With seed 1, new
            ' rows are numbered 1, 2, 3 and so on. Clear does not reset the counter, so after
            ' three rows and a Clear the next row gets 4.
            .Columns.Add().ColumnName = "fupStaticID"
            .Columns("fupStaticID").DataType = GetType(Int64)
            .PrimaryKey = New DataColumn() {.Columns("fupStaticID")}
            .Columns("fupStaticID").AutoIncrement = True
            .Columns("fupStaticID").AutoIncrementSeed = 1

            'Hidden
            .Columns.Add().ColumnName = "cfupID"
            .Columns("cfupID").DataType = GetType(Int64)
            .Columns("cfupID").DefaultValue = 0

            .Columns.Add().ColumnName = "empID"
            .Columns("empID").DataType = GetType(Int64)
            .Columns("empID").DefaultValue = 0

            .Columns.Add().ColumnName = "ccID"
            .Columns("ccID").DataType = GetType(Int64)
            .Columns("ccID").DefaultValue = 0

            ' The date and time columns have no default, so a row left unset holds DBNull. The
            ' save methods concatenate these values into the SQL text as quoted strings.
            .Columns.Add().ColumnName = "cfupDate"
            .Columns("cfupDate").DataType = GetType(Date)

            .Columns.Add().ColumnName = "cfupTime"
            .Columns("cfupTime").DataType = GetType(Date)

            .Columns.Add().ColumnName = "cfupType_usrchID"
            .Columns("cfupType_usrchID").DataType = GetType(Int64)
            .Columns("cfupType_usrchID").DefaultValue = 0


            .Columns.Add().ColumnName = "cfupNextDate"
            .Columns("cfupNextDate").DataType = GetType(Date)

            .Columns.Add().ColumnName = "cfupNextTime"
            .Columns("cfupNextTime").DataType = GetType(Date)

            .Columns.Add().ColumnName = "cfupNextRemarks"
            .Columns("cfupNextRemarks").DataType = GetType(String)
            .Columns("cfupNextRemarks").DefaultValue = ""

            ' Soft-delete flag. A flagged row stays in the table so that wp_Edit can still read
            ' its cfupID and delete the matching database row.
            .Columns.Add().ColumnName = "IsDeleted"
            .Columns("IsDeleted").DataType = GetType(Boolean)
            .Columns("IsDeleted").DefaultValue = False

        End With
        'DataView
        wp_FillFollowUpDetail()
    End Sub

    Private Sub wp_FillFollowUpDetail()
        Try
            ' The filter lives on DefaultView, which is what the grid shows when bound to the
            ' table. A row flagged later by btnCcDelete_Click therefore drops out of the grid at
            ' once without rebinding.
            dt_FollowUpDetail.DefaultView.RowFilter = "IsDeleted = False"
            grdCcFollowup.DataSource = dt_FollowUpDetail
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_FillFollowUpDetail()")
        End Try
    End Sub
#End Region

#Region "ITransaction Members"
    ''' <summary>
    ''' Both checks always run, and the later one overwrites the message and takes focus. With no
    ''' type selected and an empty name, the user sees only "Please enter a Name", and focus ends on
    ''' txtCusName.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim lstrError As String = ""
        Try
            wf_Isvalid = True

            If IsNothing(cboCusType.SelectedValue) Then
                wf_Isvalid = False
                lstrError = "Please select a Customer Type"
                cboCusType.Focus()
            End If

            If txtCusName.Text = "" Then
                wf_Isvalid = False
                lstrError = "Please enter a Name"
                txtCusName.Focus()
            End If

            If Not wf_Isvalid Then
                MsgBox(lstrError, MsgBoxStyle.Critical, "Error")
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wf_Isvalid()")
        End Try
    End Function

    ''' <summary>
    ''' Inserts the customer, then its follow-ups, inside one transaction. Any failure rolls all of
    ''' it back.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim cls As New clsDataStore.Access.Transaction
        Try

            Dim drw As DataRow
            Dim ll_Id As Long
            Dim lstrAddress As String
            Dim lstrEmail As String
            Dim lstrCustomerName As String

            ' Single quotes are doubled so the text fits inside the quoted SQL literal: O'Neil
            ' becomes O''Neil.
            lstrAddress = If(txtAddress.Text = "", "", txtAddress.Text.Replace("'", "''"))
            lstrCustomerName = If(txtCusName.Text = "", "", txtCusName.Text.Replace("'", "''"))
            lstrEmail = If(txtEmail.Text = "", "", txtEmail.Text.Replace("'", "''"))

            cls.BeginTransaction()

            ' The value InsertStatement returns is kept as the new ccID. Each follow-up insert
            ' below uses it as its foreign key, so the customer insert must come first.
            wl_CcID = cls.InsertStatement("INSERT INTO ColdCall (ccCusName,ccAddress,ccEmail,ccType_usrcid) VALUES ('" & lstrCustomerName & "','" & lstrAddress & "','" & lstrEmail & "'," & cboCusType.SelectedValue & ")")

            For Each drw In dt_FollowUpDetail.Rows
                ' Rows flagged as deleted before the first save were never in the database, so
                ' they are skipped rather than inserted.
                If drw.Item("IsDeleted") = True Then Continue For
                ll_Id = cls.InsertStatement(" INSERT INTO ColdCallFollowup(ccID,empID,cfupDate,cfupTime,cfupType_usrchID,cfupNextDate,cfupNextTime,cfupNextRemarks)" _
                                    & " VALUES (" & wl_CcID & "," & drw.Item("empID") & ",'" & drw.Item("cfupDate") & "','" & drw.Item("cfupTime") & "'," & drw.Item("cfupType_usrchID") & ",'" & drw.Item("cfupNextDate") & "','" & drw.Item("cfupNextTime") & "','" & drw.Item("cfupNextRemarks").ToString().Replace("'", "''") & "')")
            Next

            ' Commits only after every follow-up insert has succeeded.
            cls.CommitTransaction()

            MsgBox("Record Saved !", MsgBoxStyle.Information, "Record Saved")
            ' wp_Clear empties the form and sets wl_CcID back to 0, so the next Save is an add
            ' again. wp_Fill reloads grdColdCall so the new customer appears.
            wp_Clear()
            wp_Fill()
            txtCusName.Focus()

        Catch ex As Exception
            'InsertRollback
            cls.RollbackTransaction()
            ' After the rollback the id from InsertStatement refers to nothing saved, so it is
            ' reset. Otherwise the next Save would take the edit path.
            wl_CcID = 0
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Add()")
        Finally
            cls = Nothing
        End Try
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        ' Removes every row, flagged ones included. The customer type combo keeps its selection.
        dt_FollowUpDetail.Clear()
        txtAddress.Text = ""
        txtEmail.Text = ""
        txtCusName.Text = ""
        wl_CcID = 0
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    ''' <summary>
    ''' Updates the customer row for wl_CcID, then applies each follow-up row according to its
    ''' state. Flagged with cfupID 5 gives a DELETE of 5. Flagged with cfupID 0 gives nothing.
    ''' Unflagged with 0 gives an INSERT. Unflagged with 5 gives an UPDATE of 5.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim ll_UpdCount As Long
        Dim cls As New clsDataStore.Access.Transaction
        Dim ll_Id As Long
        Dim drw As DataRow
        Dim lstrAddress As String
        Dim lstrEmail As String
        Dim lstrCustomerName As String

        lstrAddress = If(txtAddress.Text = "", "", txtAddress.Text.Replace("'", "''"))
        lstrCustomerName = If(txtCusName.Text = "", "", txtCusName.Text.Replace("'", "''"))
        lstrEmail = If(txtEmail.Text = "", "", txtEmail.Text.Replace("'", "''"))
        Try
            cls.BeginTransaction()
            'UpdateQuery
            cls.UpdateStatement("UPDATE ColdCall SET ccCusName='" & lstrCustomerName & "',ccAddress='" & lstrAddress & "',ccEmail='" & lstrEmail & "',ccType_usrcid=" & cboCusType.SelectedValue & " WHERE ccID=" & wl_CcID)

            'Details
            For Each drw In dt_FollowUpDetail.Rows
                If drw.Item("IsDeleted") = True Then
                    ' A flagged row with cfupID 0 was added and removed within this session and
                    ' has nothing in the database to delete.
                    If drw.Item("CfupID") > 0 Then
                        cls.DeleteStatement("DELETE FROM ColdCallFollowup WHERE CfupID =" & drw.Item("CfupID"))
                    End If
                Else
                    If drw.Item("CfupID") = 0 Then
                        ll_Id = cls.InsertStatement(" INSERT INTO ColdCallFollowup(ccID,empID,cfupDate,cfupTime,cfupType_usrchID,cfupNextDate,cfupNextTime,cfupNextRemarks)" _
                                    & " VALUES (" & wl_CcID & "," & drw.Item("empID") & ",'" & drw.Item("cfupDate") & "','" & drw.Item("cfupTime") & "'," & drw.Item("cfupType_usrchID") & ",'" & drw.Item("cfupNextDate") & "','" & drw.Item("cfupNextTime") & "','" & drw.Item("cfupNextRemarks").ToString().Replace("'", "''") & "')")
                    Else
                        If drw.Item("CfupID") > 0 Then
                            cls.UpdateStatement("UPDATE ColdCallFollowup SET empID=" & drw.Item("empID") _
                            & ",CcID =" & wl_CcID _
                            & ",cfupdate='" & drw.Item("cfupdate") _
                            & "',cfuptime='" & drw.Item("cfuptime") _
                            & "',cfupType_usrchID=" & drw.Item("cfupType_usrchID") _
                            & ",cfupnextdate='" & drw.Item("cfupnextdate") _
                            & "',cfupnexttime='" & drw.Item("cfupnexttime") _
                            & "',cfupnextremarks='" & drw.Item("cfupnextremarks").ToString().Replace("'", "''") _
                            & "' WHERE CfupID=" & drw.Item("cfupID"))
                        End If
                    End If

                End If
            Next

            ' Commits the header update and every row statement together. On failure the Catch
            ' rolls all of them back, and wl_CcID is kept, so a retry still takes the edit path.
            cls.CommitTransaction()
            MsgBox("Record Saved", MsgBoxStyle.Information)
            wp_Clear()
            wp_Fill()

            lstrCustomerName = Nothing
            lstrAddress = Nothing
            lstrEmail = Nothing


        Catch ex As Exception
            cls.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Add")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the customer list and fills both customer type combos from the same usrChild query,
    ''' limited to active entries.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim lstrSql As String
        Try
            lstrSql = "SELECT CCID,ccCusName,ccAddress,ccEmail,ccType_UsrcID FROM ColdCall"
            ' The column order of this SELECT sets the grid indexes that AddTableStyles and
            ' grdColdCall_CellClick use.
            grdColdCall.DataSource = clsDataStore.Access.FillStatement(lstrSql)


            Const lintCustTypeUsrID As Integer = 1 ' Cust Type
            lstrSql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID = " & lintCustTypeUsrID & "" _
                   & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                   & ""

            cboCusType.DataSource = clsDataStore.Access.FillStatement(lstrSql)
            cboCusType.DisplayMember = "usrcName"
            cboCusType.ValueMember = "usrcID"
            ' The combo ends with SelectedIndex -1, so SelectedValue stays Nothing until the user
            ' picks a type. That is what makes wf_Isvalid demand a choice.
            If cboCusType.Items.Count > 0 Then
                cboCusType.SelectedIndex = 0
                cboCusType.SelectedIndex = -1
            End If

            lstrSql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID = " & lintCustTypeUsrID & "" _
                   & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                   & ""

            cboSCustomerType.DataSource = clsDataStore.Access.FillStatement(lstrSql)
            cboSCustomerType.DisplayMember = "usrcName"
            cboSCustomerType.ValueMember = "usrcID"
            If cboSCustomerType.Items.Count > 0 Then
                cboSCustomerType.SelectedIndex = 0
                cboSCustomerType.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Fill()")
        Finally
            lstrSql = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Retrieve depnding on selected grid row
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        ' Loads the customer whose id grdColdCall_CellClick placed in wl_CcID, along with its
        ' follow-ups.
        Dim dt As New DataTable
        Try
            ' Clears the previous customer's follow-ups first, so rows from two customers never
            ' mix in the shared table.
            dt_FollowUpDetail.Clear()
            'Main
            Dim lstrSql As String = "SELECT ColdCall.CcID,ColdCall.CcCusName,ColdCall.CcAddress,ColdCall.CcEmail,ColdCall.CcComments,ColdCall.ccType_usrcID,usrChild.usrcName" _
                & " FROM ColdCall INNER JOIN usrChild ON ColdCall.ccType_usrcID = usrChild.usrcID " _
                & " WHERE ccID =" & wl_CcID
            clsDataStore.Access.FillStatement(lstrSql, dt)

            If dt.Rows.Count > 0 Then
                ' DBNull fields become an empty string, or 0 for the type. A type of 0 selects no
                ' combo item.
                txtAddress.Text = IIf(IsDBNull(dt.Rows(0)("CcAddress")), "", dt.Rows(0)("CcAddress"))
                txtEmail.Text = IIf(IsDBNull(dt.Rows(0)("CcEmail")), "", dt.Rows(0)("CcEmail"))
                txtCusName.Text = IIf(IsDBNull(dt.Rows(0)("CcCusName")), "", dt.Rows(0)("CcCusName"))
                cboCusType.SelectedValue = IIf(IsDBNull(dt.Rows(0)("ccType_usrcID")), 0, dt.Rows(0)("ccType_usrcID"))
            End If

            ' The rows are filled into the existing table, so they take its schema. They arrive
            ' with cfupID greater than 0, which later sends them down the UPDATE or DELETE
            ' branches of wp_Edit.
            lstrSql = "SELECT cfupid,empid,ccid,cfupdate,cfuptime,cfuptype_usrchid,cfupnextdate,cfupnexttime,cfupnextremarks" _
                & " FROM ColdCallFollowup " _
                & " WHERE ccid =" & wl_CcID
            'fill into existing
            clsDataStore.Access.FillStatement(lstrSql, dt_FollowUpDetail)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Retrieve()")
        End Try
    End Sub
#End Region

#Region "Control Events"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " btnClose_Click")
        End Try
    End Sub
    Private Sub grdColdCall_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdColdCall.CellClick
        Try
            ' Cells(0) is the hidden CCID column. Setting wl_CcID here also switches Save into
            ' edit mode.
            wl_CcID = grdColdCall.CurrentRow.Cells(0).Value
            If wl_CcID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " grdColdCall_CellClick()")
        End Try

    End Sub
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' Validation must pass before any database work. wl_CcID then chooses between add and
            ' edit.
            If wf_Isvalid() Then

                If wl_CcID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Save Click")
        End Try
    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Puts the form back into add mode by zeroing wl_CcID and emptying the fields and
        ' follow-ups.
        wp_Clear()
    End Sub

    Private Sub btnCcAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCcAdd.Click
        Try
            Dim lfrm As New frmColdCallFollowUpDetail
            ' A StaticID of 0 matches no existing row, because fupStaticID numbering starts at 1.
            lfrm.StaticID = 0
            lfrm.dt_FollowUpDeatil = dt_FollowUpDetail
            lfrm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnFupAdd_Click")
        End Try
    End Sub

    Private Sub btnCcEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCcEdit.Click
        Dim lstrfrm As New frmColdCallFollowUpDetail
        Try
            ' The grid shows only unflagged rows, so the count can be 0 even when flagged rows
            ' remain in the table.
            If grdCcFollowup.RowCount = 0 Then
                MsgBox(" Please Select A record To Edit", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The hidden fupStaticID cell identifies the row in dt_FollowUpDetail that the dialog
            ' should work on.
            lstrfrm.StaticID = grdCcFollowup.CurrentRow.Cells("fupStaticID").Value
            lstrfrm.dt_FollowUpDeatil = dt_FollowUpDetail

            lstrfrm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " btnEdit_Click")
        End Try
    End Sub

    Private Sub btnCcDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCcDelete.Click
        Try
            If grdCcFollowup.RowCount = 0 Then
                MsgBox(" Please Select A record To Delete.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The row is looked up by primary key and flagged, not removed. It leaves the grid
            ' through the RowFilter, and its cfupID stays available to wp_Edit. If Find returns
            ' Nothing, the indexer throws and the error is shown below.
            Dim llRowIndex As Long = grdCcFollowup.CurrentRow.Cells("fupStaticID").Value
            dt_FollowUpDetail.Rows.Find(llRowIndex)("IsDeleted") = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " btnCPDDelete_Click()")
        End Try
    End Sub


#End Region

End Class
