Imports System.Reflection
Imports WC3_Item_Skill_Designer.My

''' <summary>
''' Gives every test run a fresh AppData and starts the server stand-in that http_proxy points at.
''' </summary>
<SetUpFixture>
Public Class Harness
    Public Shared AppData As String
    Public Shared Server As Process

    <OneTimeSetUp>
    Public Sub Start()
        AppData = Path.Combine(Path.GetTempPath(), "wc3isd-tests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(AppData)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", AppData)
        Dim proxy As String = Environment.GetEnvironmentVariable("http_proxy")
        If proxy IsNot Nothing Then
            Dim exe As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "UpdateServer.exe")
            Server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & New Uri(proxy).Port) With {.UseShellExecute = False})
            Threading.Thread.Sleep(1500)
        End If
    End Sub

    <OneTimeTearDown>
    Public Sub [Stop]()
        If Server IsNot Nothing AndAlso Not Server.HasExited Then Server.Kill()
    End Sub

    Public Shared ReadOnly Property Data As String
        Get
            Return Path.Combine(AppData, "eltera", "wc3itemdesigner")
        End Get
    End Property

    ''' <summary>
    ''' The main window's default instance, shown behind the validity check: Form1_Load's handler is
    ''' detached, and what Load does after the check runs here.
    ''' </summary>
    Public Shared Function MainWindow() As frmMainWindow
        Dim f As frmMainWindow = MyProject.Forms.frmMainWindow
        If f.Visible Then Return f
        Dim load As MethodInfo = GetType(frmMainWindow).GetMethod("Form1_Load", BindingFlags.NonPublic Or BindingFlags.Instance)
        RemoveHandler f.Load, DirectCast([Delegate].CreateDelegate(GetType(EventHandler), f, load), EventHandler)
        InstallLanguage("English")
        Invoke(f, "ApplyLanguage", "English")
        f.hw_cpu_id = modUniqueIDs.getCPUID()
        f.hw_mac_adress = modUniqueIDs.getMacAddress()
        f.hw_mainboard_id = modUniqueIDs.getMotherboardID()
        f.hw_machineid = modCrypt.MD5StringHash(f.hw_cpu_id & f.hw_mac_adress & f.hw_mainboard_id)
        f.cboxLanguage.SelectedIndex = 0
        Try
            modXML.LoadSettings("default")
        Catch ex As FileNotFoundException
        End Try
        Invoke(f, "UpdateStatistics")
        f.objTooltip = New cToolTipGenerator(f.txtItemTextLayout.Text)
        Invoke(f, "RefreshProjectlist", f, Nothing)
        modXML.ComboboxRefresh()
        Invoke(f, "ResetAllFiels", "All")
        For Each docked As Control In {f.ListView5, f.lstBoost, f.ListView11, f.ListView12, f.ListView17}
            docked.Dock = DockStyle.Fill
        Next
        modXML.ComboboxRefresh()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Shared Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim m As MethodInfo = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Return m.Invoke(target, args)
    End Function

    ''' <summary>Clicks a control's handler by raising its event the way a user's click does.</summary>
    Public Shared Sub Click(ByVal c As Object)
        c.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    '''<summary>Raises a control's event through its protected On... method, as user input does.</summary>
    Public Shared Sub Raise(ByVal c As Object, ByVal onEvent As String, ByVal args As EventArgs)
        c.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing).Invoke(c, New Object() {args})
        Application.DoEvents()
    End Sub

    '''<summary>Brings the tab pages that hold a control to the front, as a user does before using it.</summary>
    Public Shared Sub Reveal(ByVal c As Control)
        Dim page As Control = c
        While page IsNot Nothing
            If TypeOf page Is TabPage Then CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
            page = page.Parent
        End While
        Application.DoEvents()
    End Sub

    Public Shared Sub LinkClick(ByVal l As LinkLabel)
        Raise(l, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(l.Links(0)))
    End Sub

    Public Shared Sub DoubleClick(ByVal lv As ListView, ByVal index As Integer)
        lv.SelectedItems.Clear()
        lv.Items(index).Selected = True
        Raise(lv, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
    End Sub

    Public Shared Sub PressDelete(ByVal c As Control, ByVal Optional index As Integer = -1)
        If index >= 0 Then
            CType(c, ListView).SelectedItems.Clear()
            CType(c, ListView).Items(index).Selected = True
        End If
        Raise(c, "OnKeyDown", New KeyEventArgs(Keys.Delete))
    End Sub

    Public Shared Sub InstallLanguage(ByVal name As String)
        Directory.CreateDirectory(Path.Combine(Data, "lang"))
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "lang", name), Path.Combine(Data, "lang", name), True)
    End Sub
End Class

''' <summary>
''' Answers the message boxes a job raises: each box's text is kept, and the box is closed with the
''' next answer given (OK when none is left). Outside a test's own Answers, a box is closed with OK.
''' </summary>
Public Class Answers
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly _answers As Queue(Of DialogResult)
    Private Shared _current As Answers
    '''<summary>The file a file dialog is answered with; Nothing cancels it.</summary>
    Public Shared FileToPick As String
    Private Shared _picked As Form
    Private Shared WithEvents _timer As New Timer With {.Interval = 100, .Enabled = True}

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        _answers = New Queue(Of DialogResult)(answers)
        _current = Me
    End Sub

    Private Shared Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "DialogForm" AndAlso f.Visible AndAlso f IsNot _picked Then
                Dim dialog As Object = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                If FileToPick Is Nothing Then
                    f.DialogResult = DialogResult.Cancel
                Else
                    _picked = f
                    GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog).Text = FileToPick
                    ' Later, so that an overwrite question it raises is answered by the next tick.
                    f.BeginInvoke(New MethodInvoker(Sub() GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dialog, New Object() {Nothing, EventArgs.Empty})))
                End If
            End If
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text As String = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).ToString
                If _current Is Nothing Then
                    f.DialogResult = DialogResult.OK
                Else
                    _current.Texts.Add(text)
                    f.DialogResult = If(_current._answers.Count > 0, _current._answers.Dequeue(), DialogResult.OK)
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _current = Nothing
    End Sub
End Class
