Option Explicit On

Imports System.Data.SqlClient

Imports System.Windows.Forms


Public Class frmFollowUpContacts
    Implements ITransaction

    ''' <summary>
    ''' Key of the contact row being edited. wp_Edit and wp_Retrieve look it up with Rows.Find, and
    ''' Load only fills the boxes when it is above zero.
    ''' </summary>
    Dim wl_conID As Long
    ''' <summary>
    ''' Written into the enqID column and into the query of every insert or update, so the caller
    ''' sets it through pEnquiryID before saving.
    ''' </summary>
    Dim wl_enqID As Long
    ''' <summary>
    ''' Chooses between wp_Add (False) and wp_Edit (True) in wp_Save, and decides whether Load fills
    ''' the boxes from the table.
    ''' </summary>
    Dim wb_EditMode As Boolean

    ''' <summary>
    ''' Contact table passed in through pContact. Saved rows are added to it or changed in it
    ''' directly, so the caller sees them after the form closes. Rows.Find needs a primary key set
    ''' on it.
    ''' </summary>
    Dim wodt_ContactDetail As DataTable

    Dim ll_mloc As New Point

#Region "Procedure and Function"
    Public Property SetlConID() As Long
        Get
            Return wl_conID
        End Get
        Set(ByVal value As Long)
            wl_conID = value
        End Set
          

    End Property

    Public Property pEnquiryID() As Long
        Get
      
            Return wl_enqID
        End Get
        Set(ByVal value As Long)
            wl_enqID = value
        End Set
    End Property

    Public Property pContact() As DataTable
        Get
            Return wodt_ContactDetail
        End Get
        Set(ByVal value As DataTable)
            wodt_ContactDetail = value
        End Set
    End Property

    Property SetEditMode() As Boolean
        Get
            Return wb_EditMode
        End Get

        Set(ByVal value As Boolean)
            wb_EditMode = value
        End Set
    End Property

    ''' <summary>
    ''' Resets the contact key on closing, so reusing this form for another edit needs SetlConID set
    ''' again; otherwise Load skips wp_Retrieve because the key is 0.
    ''' </summary>
    Private Sub frmFollowUpContacts_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            wl_conID = 0

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try

    End Sub

    Private Sub frmFollowUpContacts_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ll_result As Long
        Try
            ' Escape asks for confirmation before closing; any answer other than Yes leaves the
            ' form open.
            If e.KeyValue = Keys.Escape Then
                ll_result = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")

                If ll_result = vbYes Then
                    wp_Close()
                End If

            End If

            If e.Control Then
                ' KeyData holds the key together with all modifiers, so only Ctrl+S matches here
                ' and Ctrl+Shift+S does not. Saving is skipped while the Save button is disabled
                ' or hidden.
                Select Case e.KeyData
                    Case Keys.Control Or Keys.S
                        If btnSave.Enabled And btnSave.Visible Then wp_Save()

                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")

        End Try

    End Sub
    Private Sub wp_Close()
        Try
            Me.Close()

        Catch ex As Exception

            MsgBox(ex.Message, vbCritical, "SalesTracker")
        Finally

        End Try
    End Sub

    Private Sub frmFollowUpContacts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The cursor is reset after the Try block, so it returns to the arrow even when an
        ' exception message is shown.
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Boxes and error marks are cleared before any retrieve, so add mode always starts
            ' blank.
            txtConName.Text = ""
            txtConDesignation.Text = ""
            txtConMobile.Text = ""
            txtConTelephone.Text = ""
            txtConEmailID.Text = ""
            txtConAddress.Text = ""

            errContact.SetError(txtConName, "")
            errContact.SetError(txtConEmailID, "")

            ' Boxes are filled only in edit mode with a positive key; in add mode, or with a key
            ' of 0, they stay blank.
            If wb_EditMode = True Then
                If wl_conID > 0 Then
                    wp_Retrieve()
                End If

            End If

            Me.WindowState = FormWindowState.Normal

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Returns False on the first failed check and leaves the error icon on that box. If an
    ''' exception is caught, the function ends without a Return and so yields False, the Boolean
    ''' default.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        '*------------------------------------------------------------------------------------------------------------------------
        '  To check the validity of the data on the particular page before transfering
        '  to the server layer/server
        '*------------------------------------------------------------------------------------------------------------------------
        Try
            If txtConName.Text = "" Then
                errContact.SetError(txtConName, "Please enter a Name")
                txtConName.Focus()
                Return False

            Else
                errContact.SetError(txtConName, "")

            End If

            ' A blank or whitespace-only email skips both checks. For any other value the
            ' separator check runs first, and the address format is checked only when it passes,
            ' so each failure sets its own message.
            If Trim(txtConEmailID.Text) <> "" Then
                If ClsValidation.IsVaildEmailSeperator(txtConEmailID.Text) = True Then
                    If ClsValidation.IsValidEmail(txtConEmailID.Text) = False Then
                        errContact.SetError(txtConEmailID, "Please enter valid email Id")
                        Return False
                    End If
                Else
                    errContact.SetError(txtConEmailID, "Email ID should be seperator by ,and ;")
                    Return False
                End If
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        Finally

        End Try
    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

        Me.Cursor = Cursors.WaitCursor

        Dim ltran_objTran As New clsDataStore.Access.Transaction
        Dim lstr_Query As String
        Dim ldr_NewRow As DataRow

        Dim ll_lConID As Long

        ' The new row takes the table's schema but is added only after the commit, so a failed
        ' insert leaves the table unchanged.
        ldr_NewRow = wodt_ContactDetail.NewRow

        Try
            ' Each box is stored trimmed. An empty box gives an empty string rather than DBNull,
            ' so every column in the query below has a value to quote.
            If txtConName.Text = "" Then
                ldr_NewRow.Item("lConName") = ""
            Else
                ldr_NewRow.Item("lConName") = Trim(txtConName.Text)
            End If

            If txtConDesignation.Text = "" Then
                ldr_NewRow.Item("lConDesignation") = ""
            Else
                ldr_NewRow.Item("lConDesignation") = Trim(txtConDesignation.Text)
            End If

            If txtConMobile.Text = "" Then
                ldr_NewRow.Item("lConMobile") = ""
            Else
                ldr_NewRow.Item("lConMobile") = Trim(txtConMobile.Text)
            End If

            If txtConTelephone.Text = "" Then
                ldr_NewRow.Item("lConTelephone") = ""
            Else
                ldr_NewRow.Item("lConTelephone") = Trim(txtConTelephone.Text)
            End If

            If txtConEmailID.Text = "" Then
                ldr_NewRow.Item("lConEmailID") = ""
            Else
                ldr_NewRow.Item("lConEmailID") = Trim(txtConEmailID.Text)
            End If

            If txtConAddress.Text = "" Then
                ldr_NewRow.Item("lConAddress") = ""
            Else
                ldr_NewRow.Item("lConAddress") = Trim(txtConAddress.Text)
            End If

            ldr_NewRow.Item("enqID") = wl_enqID
        

            ltran_objTran.BeginTransaction()

            ' Single quotes in each value are doubled before going into the literal, e.g. O'Neil
            ' becomes O''Neil. enqID is placed unquoted as a number.
            lstr_Query = "INSERT INTO LeadContact(enqID, lConName, lConDesignation, lConMobile, lConTelephone, " & _
                         "lConEmailID, lConAddress) VALUES (" & wl_enqID & ",'" & ldr_NewRow("lConName").ToString.Replace("'", "''") & "','" & _
                         ldr_NewRow("lConDesignation").ToString.Replace("'", "''") & "','" & ldr_NewRow("lConMobile").ToString.Replace("'", "''") & "', " & _
                         "'" & ldr_NewRow("lConTelephone").ToString.Replace("'", "''") & "','" & ldr_NewRow("lConEmailID").ToString.Replace("'", "''") & "','" & _
                         ldr_NewRow("lConAddress").ToString.Replace("'", "''") & "' )"

            ' The value returned by InsertStatement becomes the row's lConID, which later edits
            ' use both in Rows.Find and in the WHERE clause.
            ll_lConID = ltran_objTran.InsertStatement(lstr_Query)

            ldr_NewRow.Item("lConID") = ll_lConID

            ltran_objTran.CommitTransaction()

            wodt_ContactDetail.Rows.Add(ldr_NewRow)

            ' The form closes only on success; after a failure it stays open with the entered data
            ' still in the boxes.
            Me.Close()
        Catch ex As Exception
            ' Undoes the insert so that a failure during InsertStatement or the commit leaves no
            ' partial row behind.
            ltran_objTran.RollbackTransaction()
            MsgBox(ex.Message, vbCritical, "SalesTracker")

        Finally
            ldr_NewRow = Nothing

        End Try
        Me.Cursor = Cursors.Arrow


    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear


    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete


    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Me.Cursor = Cursors.WaitCursor

        Dim ltran_objTran As New clsDataStore.Access.Transaction
        Dim lstr_Query As String
        Dim ldr_NewRow As DataRow

        Dim ll_Pos As Long
        
        Try
            ' Find throws if the table has no primary key. If no row matches, it returns Nothing
            ' and BeginEdit then raises an exception, which the Catch handles.
            ldr_NewRow = wodt_ContactDetail.Rows.Find(wl_conID)
            ' ll_Pos is the index of the same row, so the writes through .Rows(ll_Pos) below
            ' change ldr_NewRow.
            ll_Pos = wodt_ContactDetail.Rows.IndexOf(ldr_NewRow)
            ' BeginEdit holds the changes as a proposed version until EndEdit. CancelEdit in the
            ' Catch restores the original values if the database update fails.
            ldr_NewRow.BeginEdit()

            With wodt_ContactDetail

                If txtConName.Text = "" Then
                    .Rows(ll_Pos).Item("lConName") = ""
                Else
                    .Rows(ll_Pos).Item("lConName") = Trim(txtConName.Text)
                End If

                If txtConDesignation.Text = "" Then
                    .Rows(ll_Pos).Item("lConDesignation") = ""
                Else
                    .Rows(ll_Pos).Item("lConDesignation") = Trim(txtConDesignation.Text)
                End If

                If txtConMobile.Text = "" Then
                    .Rows(ll_Pos).Item("lConMobile") = ""
                Else
                    .Rows(ll_Pos).Item("lConMobile") = Trim(txtConMobile.Text)
                End If

                If txtConTelephone.Text = "" Then
                    .Rows(ll_Pos).Item("lConTelephone") = ""
                Else
                    .Rows(ll_Pos).Item("lConTelephone") = Trim(txtConTelephone.Text)
                End If

                If txtConEmailID.Text = "" Then
                    .Rows(ll_Pos).Item("lConEmailID") = ""
                Else
                    .Rows(ll_Pos).Item("lConEmailID") = Trim(txtConEmailID.Text)
                End If

                If txtConAddress.Text = "" Then
                    .Rows(ll_Pos).Item("lConAddress") = ""
                Else
                    .Rows(ll_Pos).Item("lConAddress") = Trim(txtConAddress.Text)
                End If

                .Rows(ll_Pos).Item("enqID") = wl_enqID

            End With
            ltran_objTran.BeginTransaction()

            ' The query reads the row after the changes above, so it sends the new values. Quotes
            ' are doubled as in wp_Add, and the WHERE clause uses the row's own lConID.
            lstr_Query = "UPDATE LeadContact SET enqID=" & wl_enqID & ", " & _
                        "lConName='" & ldr_NewRow("lConName").ToString.Replace("'", "''") & "', " & "lConDesignation='" & ldr_NewRow("lConDesignation").ToString.Replace("'", "''") & "', " & _
                        "lConMobile='" & ldr_NewRow("lConMobile").ToString.Replace("'", "''") & "', " & "lConTelephone='" & ldr_NewRow("lConTelephone").ToString.Replace("'", "''") & "', " & _
                        "lConEmailID='" & ldr_NewRow("lConEmailID").ToString.Replace("'", "''") & "', " & "lConAddress='" & ldr_NewRow("lConAddress").ToString.Replace("'", "''") & "' " & _
                        "WHERE lConID=" & ldr_NewRow("lConID")

            ltran_objTran.UpdateStatement(lstr_Query)

            ltran_objTran.CommitTransaction()
            ' EndEdit comes after the commit, so the in-memory row is accepted only once the
            ' database update has succeeded.
            ldr_NewRow.EndEdit()

            Me.Close()
        Catch ex As Exception
            ltran_objTran.RollbackTransaction()
            If ldr_NewRow IsNot Nothing Then ldr_NewRow.CancelEdit()
            MsgBox(ex.Message, vbCritical, "SalesTracker")

        Finally
            ll_Pos = Nothing

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill


    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Me.Cursor = Cursors.WaitCursor

        Dim ldr_NewRow As DataRow
        Try
            ' Same lookup as in wp_Edit. Each column is converted to text implicitly, so a DBNull
            ' value raises an exception; its message is shown and the boxes after it stay blank.
            ldr_NewRow = wodt_ContactDetail.Rows.Find(wl_conID)

            txtConName.Text = ldr_NewRow("lConName")
            txtConDesignation.Text = ldr_NewRow("lConDesignation")
            txtConMobile.Text = ldr_NewRow("lConMobile")
            txtConTelephone.Text = ldr_NewRow("lConTelephone")
            txtConEmailID.Text = ldr_NewRow("lConEmailID")
            txtConAddress.Text = ldr_NewRow("lConAddress")

            ldr_NewRow = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try

    End Sub
    Private Sub wp_Save()
        Try
            ' Nothing is saved when validation fails. wb_EditMode then routes to an insert or an
            ' update, and each of those closes the form itself on success.
            If wf_Isvalid() = True Then
                If wb_EditMode = False Then
                    
                    wp_Add()
                ElseIf wb_EditMode = True Then
                    wp_Edit()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' TStripContact exists only after InitializeComponent, so its renderer is set after that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TStripContact.Renderer = New ClsToolbarRenderer()            'Render the Tstrip buttons

    End Sub


#End Region

    ''' <summary>
    ''' Closes without the confirmation that Escape asks for; unsaved box contents are dropped.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")

        End Try
    End Sub
End Class
