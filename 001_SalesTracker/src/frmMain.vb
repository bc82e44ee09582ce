' Designer-side half of the main form: the constructor builds the controls through
' InitializeComponent, Dispose frees the component container before the base form, and the fields
' hold two timers, a toolbar manager with four dock areas, attachment settings and four counts.
#Region "Imports"
Imports System.Data.SqlClient

#End Region

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose (disposing True) touches managed components, since a finalizer
        ' must not.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed last, after its components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tmrReminder As System.Windows.Forms.Timer
    Friend WithEvents tmrlogout As System.Windows.Forms.Timer
    Friend WithEvents utmMenu As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
#End Region
    Dim wb_EnableAttachment As Boolean
    Dim ws_AttachmentPath As String
    ''' <summary>
    ''' The As Long applies to all four names, so each starts at 0.
    ''' </summary>
    Dim wl_CordinatorEmployee_Count, wl_Team_Count, wl_AdhocTeam_Count, wl_AdhocEmployee_Count As Long

End Class
