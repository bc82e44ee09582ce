' Designer-side partial of a Windows Forms form that holds the component container released in
' Dispose, one button declared WithEvents so Handles clauses can attach to it, and private
' per-instance fields of integer, string, flag, DataTable and control-panel attachment types.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLeadDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, not during finalization, and
            ' the Nothing check covers a form where no designer component was added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call is in Finally so the base form still releases its resources if disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnMnuContacts As System.Windows.Forms.Button

    Private wl_enqID As Int64
    Private ws_rtName As String
    Private ws_rtAddress As String
    Private ws_rtContact As String
    Private ws_rtTaxNo As String
    Private wl_QhID As Int64
    Private wb_IsFTP As Boolean
    Private wb_EnableAttachment As Boolean
    Private ws_AttachmentPath As String
    Private wb_EnableAttachment_S As Boolean
    Private ls_callingfrm As String
    Private wl_teamID As Int64
    Private wodt_ReportTitle_Team As DataTable
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
    Private wo_cpAttachment As clsControlPanel.Attachment
    Private wo_cpAttachmentS As clsControlPanel.AttachmentS
    Private wb_ClosureViewDetails As Boolean

End Class
