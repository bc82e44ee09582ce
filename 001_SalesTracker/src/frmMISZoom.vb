' Shows a caller-supplied DataTable as an enlarged chart with a title and can export that chart to
' a PNG file. The caller sets pDataTable, pTitle and pCanExportToPng before the form is shown,
' because Load reads them only once to fill the label, bind the chart and enable the export
' button. Export starts from the toolbar button or Ctrl+E, and both paths run the same
' save-and-open routine. Escape asks for confirmation before closing.
Option Explicit On

Public Class frmMISZoom
    Implements IMaster

#Region "Declaration "

    Private ws_Tag As String
    ''' <summary>
    ''' Starts as an empty table, so Load binds a non-Nothing source even when the caller never sets
    ''' pDataTable.
    ''' </summary>
    Private lodt_MIS As New DataTable

    Private ws_Title As String
    ''' <summary>
    ''' Defaults to False, so export stays disabled unless the caller turns it on before Load.
    ''' </summary>
    Private wb_CanExportToPng As Boolean

#End Region

#Region "Property Procedure"

    Public Property LoadByTag() As String
        Get
            Return ws_Tag
        End Get
        Set(ByVal Value As String)
            ws_Tag = Value
        End Set
    End Property

    Public Property pDataTable() As DataTable
        Get
            Return lodt_MIS
        End Get
        Set(ByVal Value As DataTable)
            lodt_MIS = Value
        End Set
    End Property

    Public Property pTitle() As String
        Get
            Return ws_Title
        End Get
        Set(ByVal Value As String)
            ws_Title = Value
        End Set
    End Property

    Public Property pCanExportToPng() As Boolean
        Get
            Return wb_CanExportToPng
        End Get
        Set(ByVal Value As Boolean)
            wb_CanExportToPng = Value
        End Set
    End Property

#End Region

#Region "Interface"

    ''' <summary>
    ''' Returns False, the default Boolean, because nothing is assigned.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub


    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill

    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub

#End Region

#Region "Form Control Operation"

    Private Sub frmMISZoom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Dim ChkMsg As Long
            If e.KeyValue = Keys.Escape Then
                ChkMsg = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If (ChkMsg = vbYes) Then
                    wp_Close()
                End If
            End If

            ' This check is separate from the Escape check, so both run for every key press.
            If e.Control Then
                Select Case e.KeyData
                    ' KeyData holds the key plus all modifier flags, so this matches only Ctrl+E;
                    ' Ctrl+Shift+E carries the extra Shift flag and does not match.
                    Case Keys.E Or Keys.Control
                        ' Requiring the button to be enabled means the shortcut is blocked
                        ' whenever pCanExportToPng was False at load.
                        If tsbExport.Enabled And tsbExport.Visible Then wp_ExportToPng()
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmMISZoom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.Icon = My.Resources.Resources.ST_logo
            ' Rights are read here rather than in the property setter, so changing pCanExportToPng
            ' after Load does not update the button.
            wp_CheckViewRights()
            lblTitle.Text = ws_Title
            ' The table is bound once; assigning a new pDataTable after the form has loaded does
            ' not rebind the chart.
            ucMIS.DataSource = lodt_MIS
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_CheckViewRights()
        ' The cursor reset sits after the Try block, and the Catch does not rethrow, so the arrow
        ' cursor comes back even when the assignment fails.
        Me.Cursor = Cursors.WaitCursor
        Try
            tsbExport.Enabled = pCanExportToPng
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub ucMIS_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucMIS.InvalidDataReceived
        Try
            ' Replaces the chart's default message for invalid or empty data with a centred bold
            ' grey label at a fixed size.
            e.Text = "No Data."

            e.LabelStyle.FontColor = System.Drawing.Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12, System.Drawing.FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub ucLine_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucLine.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = System.Drawing.Color.DarkGray
        e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
        e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
        e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12, System.Drawing.FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub wp_ExportToPng()
        Try
            sfd_MIS.Filter = "PNG (*.png)|*.png"
            If sfd_MIS.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Working on a clone means Using disposes only the copy, and the chart keeps its
                ' own image; a non-Bitmap image makes the cast throw, and the Catch below reports
                ' it.
                Using localBitmap As System.Drawing.Bitmap = CType(ucMIS.Image.Clone, Bitmap)
                ' Every pure-white pixel becomes transparent, including white areas inside the
                ' plotted chart, not only the background.
                localBitmap.MakeTransparent(System.Drawing.Color.White)
                localBitmap.Save(sfd_MIS.FileName, System.Drawing.Imaging.ImageFormat.Png)
                End Using
                MsgBox("MIS Save Sucessfully! FileName : - " & sfd_MIS.FileName, MsgBoxStyle.Information, "SalesTracker")
                ' Runs only after the save succeeded, so the viewer always opens an existing file.
                wp_openimage(sfd_MIS.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub tsbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport.Click
        Try
            wp_ExportToPng()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            tsMIS.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_openimage(ByVal File As String)
        Try
            Dim P As New System.Diagnostics.Process()
            Dim S As New System.Diagnostics.ProcessStartInfo()

            S.FileName = File
            ' Shell execution lets a .png path open in the program associated with that file type
            ' instead of being run as an executable.
            S.UseShellExecute = True
            S.WindowStyle = ProcessWindowStyle.Maximized
            P.StartInfo = S
            Dim started As System.Diagnostics.Process = System.Diagnostics.Process.Start(S)
            ' Process.Start can return Nothing when no new process is started, so the handle is
            ' disposed only when one exists.
            If started IsNot Nothing Then started.Dispose()

            'now clean up
            P.Dispose()
            S = Nothing
            'force garbage collection to release the memory
            System.GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Init"
    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, because tsMIS exists only after the designer code
        ' has created it.
        tsMIS.Renderer = New ClsToolbarRenderer
    End Sub
#End Region

End Class
