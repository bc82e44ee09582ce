' Windows Forms designer partial class that declares the form's controls as fields: labels and
' text boxes for mail signature, maximum file sizes, disk quotas and usage (each in FTP and Dms
' variants), and header and thank-you notes with count labels. It also holds two control-panel
' attachment fields, and its Dispose override tears down the component container before the base
' form.
Imports SalesTracker.clsCommon
Imports Microsoft.Office.Interop
Imports ZipHelper.Zip
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCpNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base Dispose runs even if disposing the container throws.
        Try
            ' The container is touched only on explicit disposal (disposing True) and only when it
            ' was created, so a Nothing container is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs on every path, so the form's own resources are released whether or not
            ' components existed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these controls, and Friend exposes
    ''' them within the assembly.
    ''' </summary>
    Friend WithEvents lblCusMailSignature As System.Windows.Forms.Label
    Friend WithEvents lblMaxFileSize As System.Windows.Forms.Label
    Friend WithEvents txtMaxFileSize_FTP As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxFileSize_Dms As System.Windows.Forms.TextBox
    Friend WithEvents lblAttchMaxFileSize As System.Windows.Forms.Label
    Friend WithEvents txtDiskQuotaDms As System.Windows.Forms.TextBox
    Friend WithEvents lblDiskQuotaDMS As System.Windows.Forms.Label
    Friend WithEvents txtDiskQuotaFTP As System.Windows.Forms.TextBox
    Friend WithEvents lblDiskQuotaFTP As System.Windows.Forms.Label
    Friend WithEvents txtDiskUsedDMS As System.Windows.Forms.TextBox
    Friend WithEvents lblDiskUsedDMS As System.Windows.Forms.Label
    Friend WithEvents txtDiskUsedFTP As System.Windows.Forms.TextBox
    Friend WithEvents lblDiskUsedFtp As System.Windows.Forms.Label
    ''' <summary>
    ''' Tab page control from the Infragistics UltraWinTabControl library, unlike the standard
    ''' WinForms controls around it.
    ''' </summary>
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtThankYouNote As System.Windows.Forms.TextBox
    Friend WithEvents txtHeaderNote As System.Windows.Forms.TextBox
    Friend WithEvents btnQuotationThankyouNote As System.Windows.Forms.Button
    Friend WithEvents lblThankYouNote As System.Windows.Forms.Label
    Friend WithEvents lblHeaderNote As System.Windows.Forms.Label
    Friend WithEvents lblNotesCountThankYou As System.Windows.Forms.Label
    Friend WithEvents lblNotesCountHeader As System.Windows.Forms.Label

    '*****************************************************************
    '* ModuleName       :   frmControlPanel
    '* Description      :   To handle General Control Panel details
    '*****************************************************************

    Private wo_CpAttachment As clsControlPanel.Attachment
    ''' <summary>
    ''' Neither attachment field is initialized here, so both stay Nothing until assigned.
    ''' </summary>
    Private wo_CpAttachmentS As clsControlPanel.AttachmentS

End Class
