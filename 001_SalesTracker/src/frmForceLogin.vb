''' <summary>
''' Lists the employees whose session ID is not empty and lets an authorised user clear the sessions
''' of the ones they tick. On load, the code checks rights, builds a local DataTable schema, binds
''' it to the grid, styles the grid columns by position and then fills the table. The grid's "Log
''' out" check box writes to the table's Islogout column. Saving (the toolbar button or Ctrl+L)
''' sends one UPDATE for each ticked row, then clears and reloads the table, so cleared users drop
''' off the list.
''' </summary>
Public Class frmForceLogin
    Implements IMaster

#Region "Local common variables"
    ''' <summary>
    ''' The table bound to the grid. wp_datatable replaces it with a fresh instance that has the
    ''' fixed schema, which every other method relies on.
    ''' </summary>
    Dim odt_ForceLogin As New DataTable
    Dim bw_Add As Boolean
    Dim bw_Modify As Boolean
    Dim bw_Delete As Boolean
    ''' <summary>
    ''' FLStaticID of the grid row last clicked, which is the local key rather than the employee ID.
    ''' </summary>
    Dim wl_staticID As Long

#End Region

    Public Sub New()
        InitializeComponent()
        ' Gives the toolbar the shared custom renderer.
        tsforcelogin.Renderer = New ClsToolbarRenderer
    End Sub

#Region "Interfaces"
    Public Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
    End Function
    Public Sub wp_Add() Implements IMaster.wp_Add

    End Sub
    Public Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub
    Public Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub
    Public Sub wp_Edit() Implements IMaster.wp_Edit
        Try
            Dim lstr_SQLQuery As String
            Dim row As DataRow
            For Each row In odt_ForceLogin.Rows
                ' Rows loaded by wp_Fill carry only empId and empName, so Islogout keeps its
                ' default False unless the user ticked the row.
                If row.Item("Islogout") = True Then
                    ' Emptying UsrSessionID is what removes the employee from wp_Fill's result,
                    ' since that query selects only non-empty sessions. Two ticked rows mean two
                    ' separate UPDATEs.
                    lstr_SQLQuery = "UPDATE Employee Set UsrSessionID = '' Where empId = " & CLng(row.Item("empId"))
                    clsDataStore.Access.UpdateStatement(lstr_SQLQuery)
                End If
            Next
            ' Clearing removes the rows but keeps the columns, so the refill lands in the same
            ' schema and the grid shows only users who are still logged in.
            odt_ForceLogin.Clear()
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Public Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            Dim lstr_SQLQuery As String
            ' A non-empty UsrSessionID is taken to mean the employee is currently logged in.
            lstr_SQLQuery = "SELECT empId,empName From Employee Where UsrSessionID<>''"
            clsDataStore.Access.FillStatement(lstr_SQLQuery, odt_ForceLogin)
            grdforcelogin.DataSource = odt_ForceLogin
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Public Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
#End Region

#Region "Form Level Events"
    ''' <summary>
    ''' The title is reapplied on every client-size change, including the one during first layout.
    ''' </summary>
    Private Sub frmForceLogin_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Force Logout")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
    Private Sub frmForceLogin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub frmForceLogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim ll_result As Long
            If e.KeyValue = Keys.Escape Then
                ll_result = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_result = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
            If e.Control = True Then
                Select Case e.KeyData
                    ' The shortcut saves only when the Save button is both enabled and visible, so
                    ' it follows the same rights check as a click.
                    Case Keys.L + Keys.Control
                        If tsbSave.Enabled And tsbSave.Visible Then
                            wp_Edit()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub frmForceLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            wp_CheckRightsOnLoad()
            ' Order matters: the schema must exist and be bound before wp_addtablestyle indexes
            ' grid columns 0 to 3, and the fill comes last.
            wp_datatable()
            wp_addtablestyle()
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' A profile ID of -1 skips the rights check, leaving tsbSave in its designer state.
            If ObjectForm.gl_ProfileID <> -1 Then
                wf_CheckModuleRights(g_enmModule.ADMIN_FORCELOGOUT, bw_Add, bw_Modify, bw_Delete)
                ' Only the add right decides whether Save is available; the modify and delete
                ' flags are not consulted here.
                tsbSave.Enabled = bw_Add
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        Try
            wp_Edit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Own Defined Methods"
    Private Sub wp_datatable()
        Try
            odt_ForceLogin = New DataTable
            ' A local auto-increment key seeded at 1, so loaded rows get 1, 2, 3 and so on.
            ' Rows.Find uses it in the click handler.
            odt_ForceLogin.Columns.Add().ColumnName = "FLStaticID"
            odt_ForceLogin.Columns("FLStaticID").DataType = GetType(Long)
            odt_ForceLogin.PrimaryKey = New DataColumn() {odt_ForceLogin.Columns("FLStaticID")}
            odt_ForceLogin.Columns("FLStaticID").AutoIncrement = True
            odt_ForceLogin.Columns("FLStaticID").AutoIncrementSeed = 1

            ' Column order (FLStaticID, empId, empName, Islogout) fixes the grid positions 0 to 3
            ' that wp_addtablestyle addresses.
            odt_ForceLogin.Columns.Add().ColumnName = "empId"
            odt_ForceLogin.Columns("empId").DataType = GetType(Long)
            odt_ForceLogin.Columns("empId").DefaultValue = 0

            odt_ForceLogin.Columns.Add().ColumnName = "empName"
            odt_ForceLogin.Columns("empName").DataType = GetType(String)
            odt_ForceLogin.Columns("empName").DefaultValue = ""

            odt_ForceLogin.Columns.Add().ColumnName = "Islogout"
            odt_ForceLogin.Columns("Islogout").DataType = GetType(Boolean)
            odt_ForceLogin.Columns("Islogout").DefaultValue = False
            wp_fillloginUser()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Binds the grid so its columns exist before styling. Any error here is swallowed without a
    ''' message.
    ''' </summary>
    Private Sub wp_fillloginUser()
        Try
            grdforcelogin.DataSource = odt_ForceLogin

        Catch ex As Exception
        End Try
    End Sub
    Private Sub wp_addtablestyle()
        Try
            grdforcelogin.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdforcelogin
                ' Hides both ID columns, so the user sees only the name and the check box.
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "User Name"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Log out"
                .Columns(3).Width = 70
                .Columns(3).Resizable = DataGridViewTriState.True
                ' Only the check box column is editable, which is the single way Islogout becomes
                ' True.
                .Columns(3).ReadOnly = False
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Grid Related Events"
    Private Sub grdforcelogin_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdforcelogin.CellContentClick
        Try
            Dim ldr_Selectedrow As DataRow
            Dim ll_Location As Long
            If grdforcelogin.Rows.Count > 0 Then
                Button1.Focus()
                ' The hidden FLStaticID is still readable by column name and maps the current grid
                ' row back to its DataTable row.
                wl_staticID = grdforcelogin.Item("FLStaticID", grdforcelogin.CurrentRow.Index).Value
                ldr_Selectedrow = odt_ForceLogin.Rows.Find(wl_staticID)
                ll_Location = odt_ForceLogin.Rows.IndexOf(ldr_Selectedrow)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "UI related Events"
    Private Sub ugbDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

End Class
