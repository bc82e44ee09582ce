Imports System.Runtime.Serialization

''' <summary>
''' Starts the program behind the licence check: the SQL Server stand-in, the database made by the
''' program's own Create Database screen, and og_License in the state a loaded licence leaves (made
''' without its constructor, its Db* settings from the INI and LoadValues run, so an empty
''' LicensedTo reads as a free trial). Message boxes are closed as they open and their texts kept
''' in Messages. Shared by the "Program" test collection; each test then logs in through frmLogin.
''' </summary>
Public Class BehindLicence
    Implements IDisposable

    Public ReadOnly Host As New SqlServerHost()
    Public Shared ReadOnly Messages As New List(Of String)
    ''' <summary>The answer each message box gets: Yes, which an Ok-only box takes as Ok.</summary>
    Public Shared Answer As DialogResult = DialogResult.Yes
    ''' <summary>
    ''' Called once for each other modal dialog that opens, to answer it as the user would. It runs
    ''' in the timer's tick: an answer that raises a message box posts itself with BeginInvoke.
    ''' </summary>
    Public Shared OnDialog As Action(Of Form)
    Private Shared ReadOnly wo_Dialogs As New HashSet(Of Form)
    Private ReadOnly wo_Timer As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler wo_Timer.Tick, AddressOf wp_CloseMessages
        wo_Timer.Start()
        SalesTracker.lg_Edition = SalesTracker.enumEdition.Enterprise
        Dim lo_Create As New SalesTracker.frmCreateDatabase
        lo_Create.Show()
        lo_Create.txtServer.Text = Host.Server
        lo_Create.txtdbname.Text = Host.Database
        lo_Create.txtuserid.Text = "sa"
        lo_Create.txtpwd.Text = "sa"
        lo_Create.btnVerify.PerformClick()
        lo_Create.btnCreateDatabase.PerformClick()
        lo_Create.Dispose()
        AfterExit()
        Dim lo_License As PririLio.License = CType(FormatterServices.GetUninitializedObject(GetType(PririLio.License)), PririLio.License)
        lo_License.Dbtype = PririLio.License.edbtype.Sql
        lo_License.DbServer = SalesTracker.wf_ReadINI_SQLServer()
        lo_License.Dbname = SalesTracker.wf_ReadINI_SQLDBName()
        lo_License.Dblogin = SalesTracker.wf_ReadINI_SQLUserID()
        lo_License.Dbpassword = SalesTracker.wf_ReadINI_SQLPassword()
        Try
            lo_License.LoadValues()
        Catch ex As Exception
            Throw New InvalidOperationException(String.Join("|", Messages), ex)
        End Try
        SalesTracker.og_License = lo_License
        If lo_License.LicenseType = "" Then SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
    End Sub

    ''' <summary>frmLogin filled and its Ok clicked, as the user would.</summary>
    Friend Function Login(ByVal LoginID As String, ByVal Password As String) As SalesTracker.frmLogin
        Messages.Clear()
        ' A new start: screens an earlier test's main window took with it are gone.
        For Each lo_Field As Reflection.FieldInfo In GetType(SalesTracker.ObjectForm).GetFields()
            Dim lo_Screen As Form = TryCast(lo_Field.GetValue(Nothing), Form)
            If lo_Screen IsNot Nothing AndAlso lo_Screen.IsDisposed Then lo_Field.SetValue(Nothing, Nothing)
        Next
        Dim lo_Login As New SalesTracker.frmLogin
        lo_Login.Show()
        lo_Login.txtLoginID.Text = LoginID
        lo_Login.txtPassword.Text = Password
        lo_Login.btnOk.PerformClick()
        Return lo_Login
    End Function

    ''' <summary>The main menu's tool at Path (captions without "&amp;"), as the user finds it.</summary>
    Friend Shared Function MenuTool(ByVal ParamArray Path() As String) As ToolStripMenuItem
        Dim lo_Items As ToolStripItemCollection = SalesTracker.ow_Main.MainMenuStrip.Items
        Dim lo_Item As ToolStripMenuItem = Nothing
        For Each ls_Caption As String In Path
            lo_Item = lo_Items.OfType(Of ToolStripMenuItem)().First(Function(i) (i.Text & "").Replace("&", "") = ls_Caption)
            lo_Items = lo_Item.DropDownItems
        Next
        Return lo_Item
    End Function

    ''' <summary>The menu tool at Path clicked with the mouse, as the user does: the pointer's move, down and up messages on each item in turn.</summary>
    Friend Shared Sub ClickMenu(ByVal ParamArray Path() As String)
        For li_Depth As Integer = 1 To Path.Length
            Dim lo_Item As ToolStripMenuItem = MenuTool(Path.Take(li_Depth).ToArray())
            Dim lo_At As Drawing.Rectangle = lo_Item.Bounds
            Mouse(lo_Item.Owner, New Drawing.Point(lo_At.Left + lo_At.Width \ 2, lo_At.Top + lo_At.Height \ 2), &H200, &H201, &H202)
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' The mouse's Messages (WM_MOUSEMOVE &amp;H200, WM_LBUTTONDOWN &amp;H201, WM_LBUTTONUP &amp;H202,
    ''' WM_RBUTTONDOWN &amp;H204, WM_RBUTTONUP &amp;H205) at At on Target, through its window procedure,
    ''' as the pointer gives them: a button's down message says that button is held.
    ''' </summary>
    Friend Shared Sub Mouse(ByVal Target As Control, ByVal At As Drawing.Point, ByVal ParamArray Messages() As Integer)
        Dim lo_WndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each li_Message As Integer In Messages
            Dim li_Held As Integer = If(li_Message = &H201, 1, If(li_Message = &H204, 2, 0)) ' MK_LBUTTON, MK_RBUTTON
            lo_WndProc.Invoke(Target, {Message.Create(Target.Handle, li_Message, New IntPtr(li_Held), New IntPtr(At.Y << 16 Or At.X))})
        Next
    End Sub

    ''' <summary>Whether Screen covers the main window's whole client area, as a maximized screen does.</summary>
    Friend Shared Function Fills(ByVal Screen As Form) As Boolean
        Dim lo_Area As Drawing.Size = SalesTracker.ow_Main.Controls.OfType(Of MdiClient)().Single().ClientSize
        Return Screen.Width >= lo_Area.Width AndAlso Screen.Height >= lo_Area.Height
    End Function

    ''' <summary>
    ''' The screen opened afresh with the menu tool at Path (logged in as admin first when no main
    ''' window is shown): closed first if it is open, so that it reads the settings as they are now.
    ''' </summary>
    Friend Function Open(Of T As Form)(ByVal Screen As Func(Of T), ByVal ParamArray Path() As String) As T
        If SalesTracker.ow_Main Is Nothing OrElse Not SalesTracker.ow_Main.Visible Then
            Login("admin", "admin")
            AgreeToTerms()
        End If
        If Screen() IsNot Nothing Then Screen().Close()
        MenuTool(Path).PerformClick()
        Return Screen()
    End Function

    ''' <summary>A lead of the user's own, made on the My › Leads screen (which opens without an error); returns its number.</summary>
    Friend Function NewLead(ByVal Name As String) As Long
        Messages.Clear()
        Dim lo_Leads = Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        Assert.Empty(Messages)
        lo_Leads.btnNew.PerformClick()
        lo_Leads.txtName.Text = Name
        Pick(lo_Leads.cboTeam, "- NO TEAM -")
        lo_Leads.btnSave.PerformClick()
        Return CLng(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT MAX(enqID) FROM Enquiry WHERE enqName = @p0", Name).Rows(0)(0))
    End Function

    ''' <summary>The user's choice of the item shown as Text.</summary>
    Friend Shared Sub Pick(ByVal Combo As ComboBox, ByVal Text As String)
        Combo.SelectedIndex = Enumerable.Range(0, Combo.Items.Count).First(Function(i) Combo.GetItemText(Combo.Items(i)).Trim() = Text.Trim())
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Combo, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs Steps where the decimal separator is a comma (de-DE), then puts the culture back.</summary>
    Friend Shared Sub UnderDecimalComma(ByVal Steps As Action)
        Dim lo_Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Steps()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = lo_Culture
        End Try
    End Sub

    ''' <summary>The row made current at its first shown cell and clicked there (on its content when Content), as the user clicks it.</summary>
    Friend Shared Sub ClickRow(ByVal Grid As DataGridView, ByVal Row As DataGridViewRow, Optional ByVal Content As Boolean = False)
        Grid.CurrentCell = Row.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        GetType(DataGridView).GetMethod(If(Content, "OnCellContentClick", "OnCellClick"), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Grid.CurrentCell.ColumnIndex, Row.Index)})
    End Sub

    ''' <summary>Clicks the grid row whose Column holds Value, as ClickRow does; its index, -1 if none.</summary>
    Friend Shared Function ClickRow(ByVal Grid As DataGridView, ByVal Column As String, ByVal Value As Object, Optional ByVal Content As Boolean = False) As Integer
        Dim lo_Row As DataGridViewRow = Grid.Rows.Cast(Of DataGridViewRow)().LastOrDefault(Function(r) CStr(r.Cells(Column).Value) = CStr(Value))
        If lo_Row Is Nothing Then Return -1
        ClickRow(Grid, lo_Row, Content)
        Return lo_Row.Index
    End Function

    ''' <summary>Answers the next modal dialog of type T with Fill, then clicks its Save (and closes it if it stays open).</summary>
    Friend Shared Sub AnswerDialog(Of T As Form)(ByVal Fill As Action(Of T), ByVal Save As Func(Of T, ToolStripButton))
        OnDialog = Sub(d) d.BeginInvoke(Sub()
                                            Fill(CType(d, T))
                                            Save(CType(d, T)).PerformClick()
                                            If d.Visible Then d.Close()
                                        End Sub)
    End Sub

    ''' <summary>
    ''' After Application.Exit (Create Database ends with it): its quit messages would end the next
    ''' modal loops at once, so empty message boxes take them until one is really shown.
    ''' </summary>
    Friend Shared Sub AfterExit()
        For li_Try As Integer = 1 To 10
            Dim li_Count As Integer = Messages.Count
            MessageBox.Show("")
            If Messages.Count > li_Count Then Exit For
        Next
    End Sub

    ''' <summary>I Agree on the terms screen, on a database that has had its first-run wizard.</summary>
    Friend Sub AgreeToTerms()
        SalesTracker.clsDataStore.Access.UpdateStatement("UPDATE SystemSettingsChild SET sscYesNo1 = 0 WHERE sscID = " & SalesTracker.eSystemSettingsChild.Show_Wizard)
        SalesTracker.ObjFrmSplash.btnIAgreeNew.PerformClick()
    End Sub

    Friend Shared Sub wp_CloseMessages(ByVal sender As Object, ByVal e As EventArgs)
        For Each lo_Form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If lo_Form.GetType().Name = "MessageBoxForm" Then
                Dim lo_Field = lo_Form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(If(lo_Field Is Nothing, lo_Form.Text, CStr(lo_Field.GetValue(lo_Form))))
                lo_Form.DialogResult = Answer
            ElseIf lo_Form.Modal AndAlso OnDialog IsNot Nothing AndAlso wo_Dialogs.Add(lo_Form) Then
                OnDialog(lo_Form)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        wo_Timer.Dispose()
        For Each lo_Form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            lo_Form.Dispose()
        Next
        Host.Dispose()
    End Sub
End Class

''' <summary>One program, one database, for every test that runs behind the licence check.</summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of BehindLicence)
End Class
