' Gives the database-creation form a custom toolbar renderer when it is built and can repaint the
' form and its toolbar in the shared background colour, showing any error in a message box.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Data.OleDb

Partial Public Class frmCreateDatabase
    Inherits System.Windows.Forms.Form

    Private osqlTrans As New clsDataStore.Access.Transaction()

    Public Sub New()
        InitializeComponent()
        TstripSettings.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TstripSettings.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    
End Class
