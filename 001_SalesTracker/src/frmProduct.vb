' Designer part of the product form, a Windows Form implementing ITransaction, which frees its
' component container on disposal and declares form-level fields.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose frees the container, which stays Nothing when no components
        ' were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case to release the form itself.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Declarations"
    Private odt_ProdOffer As DataTable
    Private odt_AttachFile As DataTable
    Private wl_ProdID As Long
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
    Private ll_mloc As Point

#End Region

End Class
