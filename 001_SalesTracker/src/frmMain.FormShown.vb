' Part of the main form class that attaches a handler to the form's Shown event through a Handles
' clause.
Imports SalesTracker.Objects
Imports SalesTracker.DataAccess
Imports System.Data.SqlClient
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shown fires only the first time the form is displayed, after Load, so code here runs once
    ''' against a visible window.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub


End Class
