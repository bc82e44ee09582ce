' Shows a Crystal report in the viewer crvReport. The caller sets ReportName, Title,
' SelectionFormula and the four header-text properties before the form is shown, because Load
' reads them only once. Load sets the caption and icon and calls ViewReport. ViewReport builds the
' .rpt path from INI settings, applies logon info to every table, fills header formula fields for
' certain reports, applies the record filter and hands the document to the viewer. FormClosed
' detaches that document and disposes it.
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

''' <summary>
''' The IMaster members below have empty bodies. All of this form's work comes from the properties
''' and the Load, KeyDown and FormClosed handlers.
''' </summary>
Public Class frmReport : Implements IMaster
    Public wl_ID As Long                'to store passed id
    Private ls_ReportName As String     'to store report name
    ''' <summary>
    ''' These four values are written into the report as string literals only for the quote and lead
    ''' reports listed in ViewReport.
    ''' </summary>
    Private ws_rtName As String         'to store name pdf
    Private ws_rtAddress As String      'to store address pdf
    Private ws_rtContact As String      'to store contact pdf
    Private ws_rtTaxNo As String        'to store ST No pdf
    ''' <summary>
    ''' Passed to ViewReport on Load. An empty string leaves whatever record selection the .rpt file
    ''' already holds.
    ''' </summary>
    Private sl_SelectionFormula As String   'to store selection formula
    Private sl_Title As String              'to store the title

    ''' <summary>
    ''' A file name looked up under an RPT folder. ViewReport also matches it exactly against its
    ''' list of quote and lead report names.
    ''' </summary>
    Public Property ReportName() As String
        Get
            Return Me.ls_ReportName
        End Get
        Set(ByVal value As String)
            ls_ReportName = value
        End Set
    End Property
    Public Property SelectionFormula() As String
        Get
            Return Me.sl_SelectionFormula
        End Get
        Set(ByVal value As String)
            sl_SelectionFormula = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return sl_Title
        End Get
        Set(ByVal value As String)
            sl_Title = value
        End Set
    End Property

    Public Property pRtName() As String
        Get
            Return Me.ws_rtName
        End Get
        Set(ByVal value As String)
            ws_rtName = value
        End Set
    End Property
    Public Property pRtAddress() As String
        Get
            Return Me.ws_rtAddress
        End Get
        Set(ByVal value As String)
            ws_rtAddress = value
        End Set
    End Property
    Public Property pRtContact() As String
        Get
            Return Me.ws_rtContact
        End Get
        Set(ByVal value As String)
            ws_rtContact = value
        End Set
    End Property
    Public Property pRtTaxNo() As String
        Get
            Return Me.ws_rtTaxNo
        End Get
        Set(ByVal value As String)
            ws_rtTaxNo = value
        End Set
    End Property

    ''' <summary>
    ''' With no body, wf_Isvalid returns the Boolean default, False.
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

    Private Sub frmReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'purpose :   *Event Occure due to key press:
        '               *KeyDown

        Dim ll_Message As Long              'to store messagebox reply

        Try
            If e.KeyValue = Keys.Escape Then
                ' The MsgBoxResult reply is stored in a Long and compared with MsgBoxResult.Yes.
                ll_Message = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Message = MsgBoxResult.Yes Then
                    wp_Close()
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Close()

        'purpose :   Close Form

        Try
            ' Closing raises FormClosed, which releases the report held by the viewer.
            Me.Close()                                      'close form

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    Private Sub frmReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'purpose :   release the report shown in the viewer
        Dim lo_Report As ReportDocument = TryCast(crvReport.ReportSource, ReportDocument)
        crvReport.ReportSource = Nothing
        If lo_Report IsNot Nothing Then
            lo_Report.Close()
            lo_Report.Dispose()
        End If
    End Sub
    Private Sub frmReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'purpose: *Event Occure due to load form:
        '               *Load
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Text = Title
            Me.Icon = My.Resources.ST_logo
            ' Only the selection formula is passed, so param keeps its empty default.
            ViewReport(SelectionFormula)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' The Catch above does not rethrow, so the cursor is restored even when loading fails.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the report named by ReportName, connects it, optionally filters it and assigns it to
    ''' the viewer. On failure it shows the error together with the attempted file path.
    ''' </summary>
    Private Sub ViewReport(Optional ByVal sSelectionFormula As String = "", Optional ByVal param As String = "")
        Dim _Report As ReportDocument                       'holds report
        Dim _logonInfo As TableLogOnInfo                    'holds log on information
        Dim _paramDV As ParameterDiscreteValue              'hold parameter values
        Dim _currentParameterValues As ParameterValues      'hold current parameter values
        Dim lintRowCount As Integer
        Dim lintCount As Integer                            'counter 
        Dim lintPos As Integer                              'Position
        Dim prm() As String                                 'seperate parameters
        Dim prm2() As String                                'seperate parameters
        Dim lsRPTFileName As String                         'rpt file name to be called

        Me.Cursor = Cursors.WaitCursor
        _Report = New ReportDocument

        _logonInfo = New TableLogOnInfo

        _paramDV = New ParameterDiscreteValue

        Dim _XMLDoc As New ReportDocument

        lsRPTFileName = ""

        Try

            'check if the relation fields are given
            If lintPos = 1 Then
                If InStr(_Report.DataDefinition.ParameterFields(0).ParameterFieldName, ".", CompareMethod.Text) > 0 Then
                    lintPos = 0
                End If

            End If


            'If parameters are passed
            If lintPos > 0 And Trim(param) <> "" Then
                ' param has the form "name=value&name2=value2". For "Region=North&Rep=7", Region
                ' gets "North" and Rep gets "7". A piece without "=" is skipped.
                prm = param.Split("&") 'break the parameters into single string values

                'loop and assign values to parameters
                For lintCount = 0 To UBound(prm)
                    If InStr(prm(lintCount), "=") > 0 Then
                        prm2 = prm(lintCount).Split("=")

                        'pass the value
                        _paramDV.Value = prm2(1)

                        'get the current values of the parameter
                        _currentParameterValues = _Report.DataDefinition.ParameterFields(prm2(0)).CurrentValues

                        'pass the value to parameter
                        _currentParameterValues.Add(_paramDV)

                        'pass the parameter value to crystal report setting
                        _Report.DataDefinition.ParameterFields(prm2(0)).ApplyCurrentValues(_currentParameterValues)

                    End If
                Next

            End If

            ' Depending on the license and edition globals, connects to SQL Server using INI
            ' credentials with the .rpt under the application path, or otherwise uses the database
            ' file path from the INI.
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                _logonInfo.ConnectionInfo.ServerName = wf_ReadINI_SQLServer()
                _logonInfo.ConnectionInfo.DatabaseName = wf_ReadINI_SQLDBName()
                _logonInfo.ConnectionInfo.UserID = wf_ReadINI_SQLUserID()
                _logonInfo.ConnectionInfo.Password = wf_ReadINI_SQLPassword()
                lsRPTFileName = sl_ApplicationPath & "\RPT\" & ReportName 'get file path to call

                'call Report based on available path from ini 
                _Report.Load(lsRPTFileName)
            Else
                _logonInfo.ConnectionInfo.Password = "<database-password>"
                ' For the file database, ServerName and DatabaseName both receive the full
                ' database file path.
                _logonInfo.ConnectionInfo.ServerName = wf_ReadINI_DBPath()
                _logonInfo.ConnectionInfo.DatabaseName = wf_ReadINI_DBPath()
                lsRPTFileName = wf_ReadINI_DBPath()
                ' Lowercasing lets the case-sensitive Replace match. For example,
                ' "C:\App\DB\SalesTracker.mdb" becomes "c:\app\db\salestracker.mdb" and then
                ' "c:\app", giving "c:\app\RPT\" & ReportName. If the path does not contain that
                ' exact file name, the whole database path stays in front of "\RPT\".
                lsRPTFileName = LCase(lsRPTFileName)
                lsRPTFileName = lsRPTFileName.Replace("\db\salestracker.mdb", "")
                lsRPTFileName = lsRPTFileName & "\RPT\" & ReportName 'get file path to call

                'call Report based on available path from ini 
                _Report.Load(lsRPTFileName)
            End If


            'handle the log on info
            For lintRowCount = 0 To _Report.Database.Tables.Count - 1
                ' The same logon is applied to each table after Load, so the report connects with
                ' these settings rather than those saved in the .rpt file.
                _Report.Database.Tables(lintRowCount).ApplyLogOnInfo(_logonInfo)

            Next

            'To pass selection
            Select Case ReportName
                ' Each listed report must define the four ff_ formula fields. A missing field
                ' makes FormulaFields throw, and the Catch below reports it. Other reports skip
                ' this step.
                Case "ST_Pro_Quote_SQL.rpt", "ST_Pro_Quote_Access.rpt", "ST_Pre_Quote_SQL.rpt", "ST_Ent_Quote_SQL.rpt", "ST_Std_Quote_SQL.rpt", "ST_Std_Quote_Access.rpt", "ST_Ent_Won_Lead_SQL.rpt", "ST_Pre_Won_Lead_SQL.rpt", "ST_Ent_Lead_History_SQL.rpt", "ST_Pro_Won_Lead_SQL.rpt", "ST_Pro_Won_Lead_Access.rpt"
                    With _Report
                        ' Single quotes are doubled so the value stays one Crystal string literal.
                        ' For example, O'Neil becomes 'O''Neil'.
                        .DataDefinition.FormulaFields("ff_rtName").Text = "'" & Replace(Me.pRtName, "'", "''") & "'"
                        .DataDefinition.FormulaFields("ff_rtAddress").Text = "'" & Replace(Me.pRtAddress, "'", "''") & "'"
                        .DataDefinition.FormulaFields("ff_rtContact").Text = "'" & Replace(Me.pRtContact, "'", "''") & "'"
                        .DataDefinition.FormulaFields("ff_rtTaxNumber").Text = "'" & Replace(Me.pRtTaxNo, "'", "''") & "'"
                    End With
            End Select

            'if selection is passed then pass it
            If sSelectionFormula.Length > 0 Then
                ' Replaces any record selection formula stored in the .rpt file.
                _Report.RecordSelectionFormula = sSelectionFormula
            End If

            'assign report
            crvReport.ReportSource = Nothing
            ' The viewer now owns the document. FormClosed closes and disposes it.
            crvReport.ReportSource = _Report
            crvReport.Show()

            _logonInfo = Nothing

        Catch ex As Exception
            ' The path is appended so a wrong or missing .rpt location shows in the message.
            MsgBox(ex.Message + vbCrLf + lsRPTFileName, MsgBoxStyle.Critical, "SalesTracker")
            ' Disposes the document only if it was never handed to the viewer. A document already
            ' shown is released later by FormClosed.
            If crvReport.ReportSource IsNot _Report Then
                _Report.Dispose()
            End If
        End Try

        _XMLDoc.Dispose()

        Me.Cursor = Cursors.Arrow
    End Sub
End Class
