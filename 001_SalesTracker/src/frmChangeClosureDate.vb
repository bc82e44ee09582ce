' Lets the user change the closure date of one enquiry record. The caller sets EnquiryID and
' pLeadDate before showing the form. On load, the form reads the stored closure date for that
' enquiry into a text box, focuses the date picker and sets the picker's earliest allowed date to
' the lead date. Saving, from the button or Ctrl+S, writes the picked date back to the Enquiry
' table, keeps it in ClosureDate for the caller to read, and closes the form. Closing clears the
' shared ObjectForm.ObjfrmChangeClosureDate reference.
Option Explicit On
Option Strict On

Imports System.ComponentModel

Public Class frmChangeClosureDate
    Implements ITransaction

    ''' <summary>
    ''' Holds the value read on load, then after a save the picked date converted with CStr, so its
    ''' text follows the current culture rather than the yyyy/MM/dd form written to the database.
    ''' </summary>
    Public Property ClosureDate() As String
        Get
            Return ws_New_ClosureDt
        End Get
        Set(ByVal Value As String)
            ws_New_ClosureDt = Value
        End Set
    End Property

    'ws_New_ClosureDt contains the new closure date
    Private ws_New_ClosureDt As String
    Private lb_EditFlag As Boolean
    ''' <summary>
    ''' Must be set before Load, because both the retrieve and the update queries build their WHERE
    ''' clause from it; left at zero they target enqID 0.
    ''' </summary>
    Private ll_EnqID As Long

    Public Property EnquiryID() As Long
        Get
            Return ll_EnqID
        End Get
        Set(ByVal Value As Long)
            ll_EnqID = Value
        End Set
    End Property

    'wdt_LeadDate contains the lead date
    Private wdt_LeadDate As Date

    ''' <summary>
    ''' Becomes the picker's MinDate in wp_setMaxDate, so it must be set before Load; if the
    ''' assignment throws, the handler reports it in a message box.
    ''' </summary>
    Public Property pLeadDate() As Date
        Get
            Return wdt_LeadDate
        End Get
        Set(ByVal Value As Date)
            wdt_LeadDate = Value
        End Set
    End Property

    Private Sub frmChangeClosureDate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
    End Sub

    Private Sub frmChangeClosureDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form only after the user answers Yes; any other answer leaves it
            ' open.
            If e.KeyValue = CType(Keys.Escape, Integer) Then
                If MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "SalesTracker") = MsgBoxResult.Yes Then
                    wp_Close()
                End If

            End If

            If e.Control = True Then
                Select Case e.KeyData
                    ' The shortcut saves only when the Save button is both enabled and visible, so
                    ' it acts exactly when the button could be clicked.
                    Case CType(Keys.Control + Keys.S, Keys)
                        If Me.btnSave.Enabled = True And Me.btnSave.Visible = True Then
                            Call wp_Save()
                        End If

                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
    End Sub

    Private Sub frmChangeClosureDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Retrieve runs first so the text box shows the stored date before the picker is
            ' restricted to dates on or after the lead date.
            wp_Retrieve()
            dtpClosureDate.Focus()
            wp_setMaxDate()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
    End Sub

    Private Sub frmChangeClosureDate_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Try
            ObjectForm.ObjfrmChangeClosureDate = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try

            wp_Close()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
    End Sub
    Private Sub wp_Close()
        Try

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try

    End Sub

    Private Sub wp_Save()

        Try
            If IsNothing(dtpClosureDate.Value.Date) Then
                epClosureDate.SetError(Me.dtpClosureDate, "Please select Tentative Closure Date")
                Exit Sub
            End If

            Dim ls_Date As String
            ' Year, month and day are zero-padded in that order, so the text in the SQL does not
            ' depend on the user's regional settings.
            ls_Date = Format(dtpClosureDate.Value.Date, "yyyy/MM/dd")

            'Update Lead Closure Date
            clsDataStore.Access.UpdateStatement("UPDATE Enquiry SET enqClosureDate='" & ls_Date & "' WHERE Enqid =" & CStr(ll_EnqID))

            ' Reached only if the update call returns without throwing; on an exception the
            ' message box appears and the form stays open with ClosureDate unchanged.
            ws_New_ClosureDt = CStr(dtpClosureDate.Value.Date)

            'clear error message
            epClosureDate.SetError(Me.dtpClosureDate, "")
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
    End Sub


    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try

    End Sub


    Private Sub wp_SetBackColor()
        Try

            ' Applies the shared gc_BackColor to both the form and its tool strip.
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' The custom renderer is assigned after InitializeComponent because TlStrip exists only once
    ''' that call has run.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        ' The cursor is reset after the Try block, so it returns to the arrow even when the query
        ' fails.
        Me.Cursor = Cursors.WaitCursor
        Try

            Dim ls_sql As String
            ls_sql = "SELECT enqClosureDate FROM Enquiry WHERE enqID = " & CStr(ll_EnqID)

            ' The same query runs once to test for DBNull and again to read the value; on DBNull
            ' the text box and ClosureDate keep their prior values.
            If IsDBNull(clsDataStore.Access.GetSingleValue(ls_sql)) = False Then
                ws_New_ClosureDt = CStr(clsDataStore.Access.GetSingleValue(ls_sql))
                txtClosureDt.Text = ws_New_ClosureDt
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_setMaxDate()
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.dtpClosureDate.MinDate = pLeadDate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
