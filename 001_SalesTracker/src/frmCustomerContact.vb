''' <summary>
''' A dialog that adds or edits one contact row in a DataTable that the caller supplies and keeps.
''' The caller sets CustomerContact, and for an edit also CusContactstaticID, before the form loads.
''' Load then copies the row found by that key into the text boxes. OK, from the button or Ctrl+O,
''' validates the input, appends a new row when the key is 0 or overwrites the found row otherwise,
''' and closes the form, so the caller reads the result from its own table. Every column name is
''' built from a prefix picked when the table is assigned, so one form serves two table shapes.
''' </summary>
Public Class frmCustomerContact
    Implements ITransaction
    ''' <summary>
    ''' Primary key value of the row being edited; 0 means the form adds a new row instead.
    ''' FormClosing resets it to 0.
    ''' </summary>
    Private wl_CConStaticID As Long
    Private wodt_CusContact As DataTable
    ' Column prefix: cCon for customer contacts, lCon for the lead contacts of frmNewEnquiry.
    Private ws_Pfx As String = "cCon"

    Public Property CusContactstaticID() As Long
        Get
            Return wl_CConStaticID
        End Get
        Set(ByVal Value As Long)
            wl_CConStaticID = Value
        End Set
    End Property

    Public Property CustomerContact() As DataTable
        Get
            Return wodt_CusContact
        End Get
        Set(ByVal Value As DataTable)
            wodt_CusContact = Value
            ' The prefix is chosen by column name alone: a table holding "lConName" gives "lCon",
            ' so the Name field maps to "lConName", and any other table falls back to "cCon".
            ' Value must not be Nothing, or reading its Columns throws.
            ws_Pfx = If(Value.Columns.Contains("lConName"), "lCon", "cCon")
        End Set
    End Property

    Private Sub frmCustomerContact_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Clears the key and the shared form reference in ObjectForm on every close, whether
            ' after a save or a cancel.
            wl_CConStaticID = 0
            ObjectForm.go_frmCusContact = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmCustomerContact_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape closes only after a Yes to the confirmation prompt; unsaved input is then
            ' discarded.
            If e.KeyValue = Keys.Escape Then
                Dim iMsg As Long
                iMsg = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If iMsg = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
            If e.Control Then
                Dim Key As Keys = e.KeyData
                Select Case Key
                    ' KeyData is compared as a whole, so this matches only plain Ctrl+O;
                    ' Ctrl+Shift+O does not match.
                    Case Keys.Control Or Keys.O
                        ' The shortcut is honoured only while the OK button is both enabled and
                        ' visible, so it cannot save when the button itself could not.
                        If btnCusOk.Enabled = True And btnCusOk.Visible = True Then
                            wp_Ok()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmCustomerContact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            txtCusConName.Text = ""
            txtCusConDesig.Text = ""
            txtCusConMobile.Text = ""
            txtCusConTelephone.Text = ""
            txtCusConEmailID.Text = ""
            txtCusConAddress.Text = ""

            ' Fields are blanked first, so a new contact starts empty; the stored row is read only
            ' when a key was given.
            If wl_CConStaticID > 0 Then
                wp_Retrieve()
            End If
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The test is on the untrimmed text, so a name made only of spaces passes.
            If txtCusConName.Text = "" Then
                MsgBox("Please enter Name.", MsgBoxStyle.Exclamation, "SalesTracker")
                errCustomerCon.SetError(txtCusConName, "Please enter Name.")
                txtCusConName.Focus()
                wf_Isvalid = False
                Exit Function
            Else
                errCustomerCon.SetError(txtCusConName, "")
            End If

            ' Email is optional. The separator format is checked before the addresses themselves,
            ' and either failure marks the email box and returns False with no message box.
            If Trim(txtCusConEmailID.Text) <> "" Then
                If ClsValidation.IsVaildEmailSeperator(txtCusConEmailID.Text) = True Then
                    If ClsValidation.IsValidEmail(txtCusConEmailID.Text) = False Then
                        errCustomerCon.SetError(txtCusConEmailID, "Please enter valid emailId")
                        Return False
                    End If
                Else
                    errCustomerCon.SetError(txtCusConEmailID, "EmailID should be seperator by ,and ;")
                    Return False
                End If
            End If
            wf_Isvalid = True
            Exit Function
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Arrow
    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add
        Me.Cursor = Cursors.WaitCursor
        Dim rowcustomer As DataRow
        Try
            ' NewRow takes the caller's table schema, so every prefixed column, such as
            ' "cConName", must exist in it or the assignment throws and the form stays open.
            rowcustomer = wodt_CusContact.NewRow()
            ' Text is stored exactly as typed, untrimmed and without any quote handling.
            rowcustomer(ws_Pfx & "Name") = txtCusConName.Text
            rowcustomer(ws_Pfx & "Designation") = txtCusConDesig.Text
            rowcustomer(ws_Pfx & "Mobile") = txtCusConMobile.Text
            rowcustomer(ws_Pfx & "Telephone") = txtCusConTelephone.Text
            rowcustomer(ws_Pfx & "EmailID") = txtCusConEmailID.Text
            rowcustomer(ws_Pfx & "Address") = txtCusConAddress.Text
            ' The row goes straight into the caller's table before the form closes; the key stays
            ' 0.
            wodt_CusContact.Rows.Add(rowcustomer)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            rowcustomer = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim lCount As Long = 0
        Try
            Dim drSelected As DataRow
            Try
                ' Rows.Find needs a primary key on the table. If no row matches, drSelected is
                ' Nothing, IndexOf returns -1, and Rows(-1) throws, so the error is shown and the
                ' form stays open.
                drSelected = wodt_CusContact.Rows.Find(wl_CConStaticID)
                lCount = (wodt_CusContact.Rows.IndexOf(drSelected))
                With wodt_CusContact
                    ' Edited values are trimmed and single quotes doubled, so " O'Neil " is stored
                    ' as "O''Neil".
                    .Rows(lCount)(ws_Pfx & "Name") = Trim(txtCusConName.Text.Replace("'", "''"))
                    .Rows(lCount)(ws_Pfx & "Designation") = Trim(txtCusConDesig.Text.Replace("'", "''"))
                    .Rows(lCount)(ws_Pfx & "Mobile") = Trim(txtCusConMobile.Text.Replace("'", "''"))
                    .Rows(lCount)(ws_Pfx & "Telephone") = Trim(txtCusConTelephone.Text.Replace("'", "''"))
                    .Rows(lCount)(ws_Pfx & "EmailID") = Trim(txtCusConEmailID.Text.Replace("'", "''"))
                    .Rows(lCount)(ws_Pfx & "Address") = Trim(txtCusConAddress.Text.Replace("'", "''"))
                End With
                drSelected = Nothing
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        Finally
            lCount = Nothing
        End Try
    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Me.Cursor = Cursors.WaitCursor
        Dim drSelected As DataRow
        Try
            ' If the key matches no row, drSelected is Nothing and the first IsNull call throws;
            ' the catch shows the error and the fields stay blank.
            drSelected = wodt_CusContact.Rows.Find(wl_CConStaticID)
            With drSelected
                ' Null columns show as empty text, so editing and saving such a row writes empty
                ' strings back, not nulls.
                If .IsNull(ws_Pfx & "Name") Then
                    txtCusConName.Text = ""
                Else
                    txtCusConName.Text = .Item(ws_Pfx & "Name")
                End If
                If .IsNull(ws_Pfx & "Designation") Then
                    txtCusConDesig.Text = ""
                Else
                    txtCusConDesig.Text = .Item(ws_Pfx & "Designation")
                End If
                If .IsNull(ws_Pfx & "Mobile") Then
                    txtCusConMobile.Text = ""
                Else
                    txtCusConMobile.Text = .Item(ws_Pfx & "Mobile")
                End If
                If .IsNull(ws_Pfx & "Telephone") Then
                    txtCusConTelephone.Text = ""
                Else
                    txtCusConTelephone.Text = .Item(ws_Pfx & "Telephone")
                End If
                If .IsNull(ws_Pfx & "EmailID") Then
                    txtCusConEmailID.Text = ""
                Else
                    txtCusConEmailID.Text = .Item(ws_Pfx & "EmailID")
                End If
                If .IsNull(ws_Pfx & "Address") Then
                    txtCusConAddress.Text = ""
                Else
                    txtCusConAddress.Text = .Item(ws_Pfx & "Address")
                End If
            End With
            drSelected = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Gives the toolbar the renderer shared through ClsToolbarRenderer.
        TStripCusContact.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub btnCusOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusOk.Click
        Try
            wp_Ok()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The only save path for both the button and the shortcut. The key picks the branch, 0 for add
    ''' and anything else for edit. Invalid input leaves the form open with its error markers.
    ''' </summary>
    Private Sub wp_Ok()
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() Then
                If wl_CConStaticID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnCusClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCusClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shared by the Close button and Escape; either way FormClosing then resets the key and the
    ''' shared reference.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtCusConTelephone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCusConTelephone.TextChanged
    End Sub

    Private Sub txtCusConEmailID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCusConEmailID.TextChanged
    End Sub

    Private Sub txtCusConMobile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCusConMobile.TextChanged
    End Sub
End Class
