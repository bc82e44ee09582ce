' Lists the rows of the LastNo table in a grid and lets the user replace the last number of the
' selected row. Loading first fills the grid from a query and then styles its columns by position,
' so the SELECT's column order and the styling must agree. The OK button asks for a number, writes
' it inside a transaction, and then refills the grid. Escape asks for confirmation before closing,
' while the Close button closes at once.
Imports SalesTracker.clsDataStore

Public Class frmUpdateLastNo

    Private Sub frmUpdateLastNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim msgReply As Long
                ' Only a Yes answer closes the form; any other reply leaves it open.
                msgReply = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If msgReply = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control Or Keys.O
                        If btnOk.Enabled = True And btnOk.Visible = True Then
                        End If
                End Select
            End If
        Catch EX As Exception
            MsgBox(EX.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub frmUpdateLastNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The fill must come first because the styling indexes columns 0 to 2, which exist
            ' only once the grid has been bound to the query result.
            Call wp_Fill_LastNoGrid()
            Call wp_AddTableStyle_LastNo()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_AddTableStyle_LastNo()
        Me.Cursor = Cursors.WaitCursor
        Try
            grdLastNo.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdLastNo
                ' Column 0 holds lnoID; it is hidden but kept because wp_Retieveby_LastNo reads it
                ' by name to build the WHERE clause.
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Last Number"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 180
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Description"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 140
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Fill_LastNoGrid()
        Dim _sql As String

        Me.Cursor = Cursors.WaitCursor
        Try
            ' The order lnoID, lnoLastNumber, lnoDescription fixes the positions 0, 1 and 2 that
            ' wp_AddTableStyle_LastNo styles.
            _sql = "SELECT lnoID,lnoLastNumber, lnoDescription From LastNo "
            grdLastNo.DataSource = Access.FillStatement(_sql)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grdLastNo_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLastNo.CellClick
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Retieveby_LastNo()
        Dim trans As New Access.Transaction
        Dim lnoId As Long, newLastNO As String
        Dim sql As String
        Try
            ' An empty grid has no current row to read, so the method stops before touching
            ' CurrentRow.
            If grdLastNo.RowCount = 0 Then
                Exit Sub
            End If

            lnoId = CLng(grdLastNo.Item("lnoID", grdLastNo.CurrentRow.Index).Value)

            newLastNO = InputBox("Please Enter New Last Number", "SalesTracker")
            ' Input that is not numeric skips the update silently and leaves the table and grid
            ' unchanged.
            If IsNumeric(newLastNO) Then
                ' For input 1500 on the row with lnoID 7, the statement becomes "UPDATE LastNo SET
                ' lnoLastNumber=1500 WHERE lnoID=  7". Formatting with the invariant culture keeps
                ' the decimal separator a dot whatever the user's locale.
                trans.BeginTransaction()
                ' The value passes through CDbl, so the statement gets a number rather than the
                ' typed text.
                sql = "UPDATE LastNo SET lnoLastNumber=" & CDbl(newLastNO).ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE lnoID=  " & lnoId
                trans.UpdateStatement(sql)
                trans.CommitTransaction()
                ' Refilling after the commit makes the grid show the value now stored in the
                ' table.
                Call wp_Fill_LastNoGrid()
            End If

        Catch ex As Exception
            ' If the update or the commit fails, the rollback undoes the change, and the grid is
            ' not refilled.
            trans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Both the confirmed Escape key and the Close button close the form through this method.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' TlStrip is created inside InitializeComponent, so the renderer can only be set after that
    ''' call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            ' Pressing OK is the only path shown that reaches the prompt-and-update method.
            Call wp_Retieveby_LastNo()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


End Class
