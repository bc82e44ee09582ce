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
