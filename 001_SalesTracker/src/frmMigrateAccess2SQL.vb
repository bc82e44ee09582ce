<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Base disposal sits in Finally so it still runs if disposing the components throws.
        Try
            ' components is only non-null when the designer has added non-control components, and
            ' when disposing is False nothing managed is touched here, so only the base class
            ' runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.btnAccessBrowse = New System.Windows.Forms.Button()
        Me.lblSQLInfo = New System.Windows.Forms.Label()
        Me.txtAccessDBPath = New System.Windows.Forms.TextBox()
        Me.lblDatabasePath = New System.Windows.Forms.Label()
        Me.btnMigrate = New System.Windows.Forms.Button()
        Me.txtuserid = New System.Windows.Forms.TextBox()
        Me.btnVerify = New System.Windows.Forms.Button()
        Me.txtServerName = New System.Windows.Forms.TextBox()
        Me.txtdatabasename = New System.Windows.Forms.TextBox()
        Me.txtpwd = New System.Windows.Forms.TextBox()
        Me.lblServerName = New System.Windows.Forms.Label()
        Me.lblDatabaseName = New System.Windows.Forms.Label()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.lblUserId = New System.Windows.Forms.Label()
        Me.LblAccess1 = New System.Windows.Forms.Label()
        Me.TlStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(472, 35)
        Me.TlStrip.TabIndex = 603
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 23)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAccessBrowse
        '
        Me.btnAccessBrowse.BackgroundImage = My.Resources.Resources.bFolder2018
        Me.btnAccessBrowse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAccessBrowse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnAccessBrowse.FlatAppearance.BorderSize = 0
        Me.btnAccessBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAccessBrowse.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnAccessBrowse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnAccessBrowse.Location = New System.Drawing.Point(413, 86)
        Me.btnAccessBrowse.Name = "btnAccessBrowse"
        Me.btnAccessBrowse.Size = New System.Drawing.Size(20, 20)
        Me.btnAccessBrowse.TabIndex = 1019
        Me.btnAccessBrowse.UseVisualStyleBackColor = True
        '
        'lblSQLInfo
        '
        Me.lblSQLInfo.AutoSize = True
        Me.lblSQLInfo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQLInfo.Location = New System.Drawing.Point(31, 117)
        Me.lblSQLInfo.Name = "lblSQLInfo"
        Me.lblSQLInfo.Size = New System.Drawing.Size(39, 18)
        Me.lblSQLInfo.TabIndex = 1018
        Me.lblSQLInfo.Text = "SQL"
        '
        'txtAccessDBPath
        '
        Me.txtAccessDBPath.BackColor = System.Drawing.Color.White
        Me.txtAccessDBPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccessDBPath.ForeColor = System.Drawing.Color.Black
        Me.txtAccessDBPath.Location = New System.Drawing.Point(139, 84)
        Me.txtAccessDBPath.Name = "txtAccessDBPath"
        Me.txtAccessDBPath.Size = New System.Drawing.Size(263, 23)
        Me.txtAccessDBPath.TabIndex = 1017
        '
        'lblDatabasePath
        '
        Me.lblDatabasePath.AutoSize = True
        Me.lblDatabasePath.BackColor = System.Drawing.Color.Transparent
        Me.lblDatabasePath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabasePath.ForeColor = System.Drawing.Color.Black
        Me.lblDatabasePath.Location = New System.Drawing.Point(31, 86)
        Me.lblDatabasePath.Name = "lblDatabasePath"
        Me.lblDatabasePath.Size = New System.Drawing.Size(102, 16)
        Me.lblDatabasePath.TabIndex = 1016
        Me.lblDatabasePath.Text = "Database Path *"
        '
        'btnMigrate
        '
        Me.btnMigrate.AutoSize = True
        Me.btnMigrate.Enabled = False
        Me.btnMigrate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnMigrate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMigrate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMigrate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMigrate.ForeColor = System.Drawing.Color.Black
        Me.btnMigrate.Location = New System.Drawing.Point(254, 306)
        Me.btnMigrate.Name = "btnMigrate"
        Me.btnMigrate.Size = New System.Drawing.Size(107, 28)
        Me.btnMigrate.TabIndex = 1015
        Me.btnMigrate.Text = "Migrate"
        Me.btnMigrate.UseVisualStyleBackColor = True
        '
        'txtuserid
        '
        Me.txtuserid.BackColor = System.Drawing.Color.White
        Me.txtuserid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtuserid.ForeColor = System.Drawing.Color.Black
        Me.txtuserid.Location = New System.Drawing.Point(139, 226)
        Me.txtuserid.Name = "txtuserid"
        Me.txtuserid.Size = New System.Drawing.Size(310, 23)
        Me.txtuserid.TabIndex = 1008
        '
        'btnVerify
        '
        Me.btnVerify.AutoSize = True
        Me.btnVerify.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnVerify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnVerify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerify.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerify.Location = New System.Drawing.Point(173, 306)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(75, 28)
        Me.btnVerify.TabIndex = 1011
        Me.btnVerify.Text = "Verify"
        Me.btnVerify.UseVisualStyleBackColor = True
        '
        'txtServerName
        '
        Me.txtServerName.BackColor = System.Drawing.Color.White
        Me.txtServerName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServerName.ForeColor = System.Drawing.Color.Black
        Me.txtServerName.Location = New System.Drawing.Point(139, 142)
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.Size = New System.Drawing.Size(310, 23)
        Me.txtServerName.TabIndex = 1006
        '
        'txtdatabasename
        '
        Me.txtdatabasename.BackColor = System.Drawing.Color.White
        Me.txtdatabasename.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatabasename.ForeColor = System.Drawing.Color.Black
        Me.txtdatabasename.Location = New System.Drawing.Point(139, 184)
        Me.txtdatabasename.Name = "txtdatabasename"
        Me.txtdatabasename.Size = New System.Drawing.Size(310, 23)
        Me.txtdatabasename.TabIndex = 1007
        '
        'txtpwd
        '
        Me.txtpwd.BackColor = System.Drawing.Color.White
        Me.txtpwd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpwd.ForeColor = System.Drawing.Color.Black
        Me.txtpwd.Location = New System.Drawing.Point(139, 268)
        Me.txtpwd.Name = "txtpwd"
        Me.txtpwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpwd.Size = New System.Drawing.Size(310, 23)
        Me.txtpwd.TabIndex = 1009
        '
        'lblServerName
        '
        Me.lblServerName.AutoSize = True
        Me.lblServerName.BackColor = System.Drawing.Color.Transparent
        Me.lblServerName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerName.ForeColor = System.Drawing.Color.Black
        Me.lblServerName.Location = New System.Drawing.Point(31, 145)
        Me.lblServerName.Name = "lblServerName"
        Me.lblServerName.Size = New System.Drawing.Size(95, 16)
        Me.lblServerName.TabIndex = 1010
        Me.lblServerName.Text = "Server Name *"
        '
        'lblDatabaseName
        '
        Me.lblDatabaseName.AutoSize = True
        Me.lblDatabaseName.BackColor = System.Drawing.Color.Transparent
        Me.lblDatabaseName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseName.ForeColor = System.Drawing.Color.Black
        Me.lblDatabaseName.Location = New System.Drawing.Point(31, 187)
        Me.lblDatabaseName.Name = "lblDatabaseName"
        Me.lblDatabaseName.Size = New System.Drawing.Size(110, 16)
        Me.lblDatabaseName.TabIndex = 1012
        Me.lblDatabaseName.Text = "Database Name *"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.ForeColor = System.Drawing.Color.Black
        Me.lblPassword.Location = New System.Drawing.Point(31, 271)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(75, 16)
        Me.lblPassword.TabIndex = 1014
        Me.lblPassword.Text = "Password *"
        '
        'lblUserId
        '
        Me.lblUserId.AutoSize = True
        Me.lblUserId.BackColor = System.Drawing.Color.Transparent
        Me.lblUserId.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserId.ForeColor = System.Drawing.Color.Black
        Me.lblUserId.Location = New System.Drawing.Point(31, 229)
        Me.lblUserId.Name = "lblUserId"
        Me.lblUserId.Size = New System.Drawing.Size(62, 16)
        Me.lblUserId.TabIndex = 1013
        Me.lblUserId.Text = "User ID *"
        '
        'LblAccess1
        '
        Me.LblAccess1.AutoSize = True
        Me.LblAccess1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccess1.Location = New System.Drawing.Point(31, 61)
        Me.LblAccess1.Name = "LblAccess1"
        Me.LblAccess1.Size = New System.Drawing.Size(59, 18)
        Me.LblAccess1.TabIndex = 1005
        Me.LblAccess1.Text = "Access"
        '
        'frmMigrateAccess2SQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(472, 361)
        Me.Controls.Add(Me.btnAccessBrowse)
        Me.Controls.Add(Me.lblSQLInfo)
        Me.Controls.Add(Me.txtAccessDBPath)
        Me.Controls.Add(Me.lblDatabasePath)
        Me.Controls.Add(Me.btnMigrate)
        Me.Controls.Add(Me.txtuserid)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.txtServerName)
        Me.Controls.Add(Me.txtdatabasename)
        Me.Controls.Add(Me.txtpwd)
        Me.Controls.Add(Me.lblServerName)
        Me.Controls.Add(Me.lblDatabaseName)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.lblUserId)
        Me.Controls.Add(Me.LblAccess1)
        Me.Controls.Add(Me.TlStrip)
        Me.Name = "frmMigrateAccess2SQL"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MigrateAccess2SQL"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to these controls; the fields stay Nothing
    ''' until InitializeComponent assigns them, so handlers work only after the constructor has run
    ''' it.
    ''' </summary>
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAccessBrowse As System.Windows.Forms.Button
    Friend WithEvents lblSQLInfo As System.Windows.Forms.Label
    Friend WithEvents txtAccessDBPath As System.Windows.Forms.TextBox
    Friend WithEvents lblDatabasePath As System.Windows.Forms.Label
    Friend WithEvents btnMigrate As System.Windows.Forms.Button
    Friend WithEvents txtuserid As System.Windows.Forms.TextBox
    Friend WithEvents btnVerify As System.Windows.Forms.Button
    Friend WithEvents txtServerName As System.Windows.Forms.TextBox
    Friend WithEvents txtdatabasename As System.Windows.Forms.TextBox
    Friend WithEvents txtpwd As System.Windows.Forms.TextBox
    Friend WithEvents lblServerName As System.Windows.Forms.Label
    Friend WithEvents lblDatabaseName As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUserId As System.Windows.Forms.Label
    Friend WithEvents LblAccess1 As System.Windows.Forms.Label

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' wp_verify reports its own connection and version outcomes, so this Catch only shows an error
    ''' that escapes it, as a critical message box, instead of letting it reach the UI thread
    ''' unhandled.
    ''' </summary>
    Private Sub btnVerify_Click(sender As Object, e As EventArgs) Handles btnVerify.Click
        Try
            wp_verify()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens both databases, reads the highest davID from each DataVersion table, and enables
    ''' Migrate only when both connections succeed and both hold version 10. Each side is tried even
    ''' when the other fails, so the message lists every check.
    ''' </summary>
    Private Sub wp_verify()
        ' Each database gets its own Transaction object. Both are declared outside the Try so that
        ' the Finally block can reach them whichever step fails.
        Dim ow_SQL As New ClsDataStore2.Transaction()
        Dim ow_Access As New ClsDataStore2.Transaction()

        Dim ls_result As String = ""
        Dim lb_verified As Boolean = True

        Try
            Dim ls_sql As String
            ' A Long starts at 0, so if a connection fails its version stays 0 and the version
            ' check below also reports Not OK.
            Dim ll_sql_verno As Long
            Dim ls_access As String
            Dim ll_access_verno As Long

            Try
                ' Server, database, login and password come straight from the text boxes. A blank
                ' or wrong field is not checked first; it shows up as a failed connection in the
                ' Catch below.
                ow_SQL.DatabaseType = ClsDataStore2.Transaction.dbType.SQLServer
                ow_SQL.ServerName = txtServerName.Text
                ow_SQL.DatabaseName = txtdatabasename.Text
                ow_SQL.LoginName = txtuserid.Text
                ow_SQL.Password = txtpwd.Text

                ' The version is read inside a Begin/Commit pair. The Commit is skipped when the
                ' query throws, because control jumps straight to the Catch.
                ow_SQL.BeginTransaction()
                ls_sql = "SELECT MAX(davID)as maxversion FROM DataVersion"
                ' Any failure here, including in the query or the CLng conversion, lands in the
                ' Catch and is reported as a connection failure.
                ll_sql_verno = CLng(ow_SQL.GetSingleValue(ls_sql))
                ow_SQL.CommitTransaction()

                ' Results build up as one line per check, joined with vbCrLf, so the final message
                ' reads in this order: SQL, Access, a blank line, the current version, the SQL
                ' version and the Access version.
                ls_result = ls_result & "SQL Connection   ... OK" & vbCrLf
            Catch ex As Exception
                ls_result = ls_result & "SQL Connection   ... NOT OK" & vbCrLf
                lb_verified = False
            End Try

            Try
                ' The Access side is located by the file path in txtAccessDBPath rather than by
                ' server and database names, and uses no login name.
                ow_Access.DatabaseType = ClsDataStore2.Transaction.dbType.Access
                ow_Access.DatabasePath = txtAccessDBPath.Text
                ow_Access.Password = "ACCESS_DB_PASSWORD"

                ow_Access.BeginTransaction()
                ls_access = "SELECT MAX(davID)as maxversion FROM DataVersion"
                ll_access_verno = CLng(ow_Access.GetSingleValue(ls_access))
                ow_Access.CommitTransaction()

                ls_result = ls_result & "Access Connection... OK" & vbCrLf
            Catch ex As Exception
                ls_result = ls_result & "Access Connection... NOT OK" & vbCrLf
                lb_verified = False
            End Try


            ls_result = ls_result & vbCrLf
            ' 10 is the current data version; the two comparisons below use the same number and
            ' must change with it.
            ls_result = ls_result & "DataVersion Current... " & 10 & vbCrLf
            ' Worked example: SQL returns 10 and Access returns 9, so SQL reads OK, Access reads
            ' Not OK and lb_verified becomes False. Migrate stays disabled. The test is exact
            ' equality, so a value of 11 fails as well.
            If ll_sql_verno = 10 Then
                ls_result = ls_result & "DataVersion SQL... OK" & vbCrLf
            Else
                ls_result = ls_result & "DataVersion SQL...  Not OK" & vbCrLf
                lb_verified = False
            End If

            If ll_access_verno = 10 Then
                ls_result = ls_result & "DataVersion Access... OK" & vbCrLf
            Else
                ls_result = ls_result & "DataVersion Access...  Not OK" & vbCrLf
                lb_verified = False
            End If

            ' Reached with True only when all four checks passed.
            Me.btnMigrate.Enabled = lb_verified

            ' The box uses the Information style even when a check failed. The OK / Not OK lines
            ' carry the outcome, and the Migrate button's state reflects it.
            MsgBox(ls_result, MsgBoxStyle.Information, "SalesTracker")

        Catch ex As Exception
            ' The inner Catch blocks handle connection errors, so this only runs if building or
            ' showing the result fails.
            MsgBox("Verification Failed", MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ow_SQL = Nothing
            ow_Access = Nothing
            ' The cursor reset sits in Finally, so it runs after success, after a caught failure
            ' and after the summary box has been closed.
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub


End Class
