Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports NUnit.Framework
Imports WinFlog_Control_Panel

''' <summary>
''' The jobs of the main window, through FrmMain as the program shows it: its buttons are clicked and
''' the message boxes that its code shows are answered, as a user would. Run as the README says, with
''' HOME and MONO_REGISTRY_PATH on a temporary folder and stubs/windows on PATH.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class FrmMainTests
    ''' <summary>
    ''' The text FrmMain shows after a change succeeds; Click returns box texts, so a successful
    ''' action that shows one box yields exactly {Done}.
    ''' </summary>
    Private Const Done As String = "The setting(s) completed successfully."
    ''' <summary>
    ''' Key prefixes under HKEY_CLASSES_ROOT where the menu entries go; Entry opens paths relative
    ''' to ClassesRoot, so no hive name is included here.
    ''' </summary>
    Private Const ComputerMenu As String = "CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\"
    Private Const DesktopMenu As String = "Directory\Background\shell\"
    ''' <summary>
    ''' The full name includes the hive because Registry.GetValue needs it, unlike the relative
    ''' paths used with Registry.LocalMachine.
    ''' </summary>
    Private Const WinFlogKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog"
    ''' <summary>
    ''' The tests append file names straight onto this, as in Folder &amp; "WinFlogTurnOff.exe", so
    ''' it is expected to end with a separator.
    ''' </summary>
    Private ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' The one file that the helper programs append to through STUBS_LOG; SetUp deletes it, so
    ''' Logged sees only the current test's lines.
    ''' </summary>
    Private ReadOnly Log As String = Path.Combine(Path.GetTempPath(), "winflog-stubs.log")
    ''' <summary>
    ''' A WinForms timer ticks only while the UI thread pumps messages, which a modal message box
    ''' does inside its own loop, so the handler can answer boxes shown during Show or a click.
    ''' </summary>
    Private WithEvents Answerer As New Timer With {.Interval = 100}
    Private Window As FrmMain
    ''' <summary>
    ''' Holds the texts of the boxes answered since the last Open or Click cleared it.
    ''' </summary>
    Private ReadOnly Shown As New List(Of String)
    ' The answer to a Yes/No question, and how long (ms) a box stays up before it is answered.
    Private Reply As String = "Yes"
    Private Pause As Integer

    <SetUp>
    Public Sub OpenMainWindow()
        ' Set in this process so that programs FrmMain starts inherit it and log to Log.
        Environment.SetEnvironmentVariable("STUBS_LOG", Log)
        File.Delete(Log)
        ' Tests change Reply and Pause, so both are reset before each test.
        Reply = "Yes"
        Pause = 0
        Window = Open()
    End Sub

    <TearDown>
    Public Sub CloseMainWindow()
        ' Closes whichever window is current, including one a test reopened.
        Window.Close()
    End Sub

    Private Function Open() As FrmMain
        Dim form As New FrmMain
        Shown.Clear()
        ' Loading the form may show a modal box, such as the agreement, and Show would not return
        ' until it is answered, so the timer runs across Show and stops afterwards.
        Answerer.Start()
        form.Show()
        Answerer.Stop()
        Return form
    End Function

    ''' <summary>Clicks a control of the main window and returns the texts of the boxes it showed.</summary>
    Private Function Click(ByVal name As String) As String()
        Dim control As Control = Find(name)
        Shown.Clear()
        Answerer.Start()
        If TypeOf control Is LinkLabel Then
            ' A LinkLabel's handlers run from OnLinkClicked rather than OnClick, so its first link
            ' is passed as the clicked one.
            Raise(control, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(DirectCast(control, LinkLabel).Links(0)))
        Else
            Raise(control, "OnClick", EventArgs.Empty)
        End If
        Answerer.Stop()
        Return Shown.ToArray()
    End Function

    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        ' Invoking the protected On* method runs the control's handlers synchronously on this
        ' thread; if the control has no method by that name, GetMethod returns Nothing and the
        ' call throws.
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    Private Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each box As Form In Application.OpenForms
            ' Message boxes are found by the runtime's form type name, and their text is read from
            ' its private msgbox_text field.
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                Shown.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                ' Sleeping here blocks the UI thread, so the box stays open for Pause ms before it
                ' is answered.
                Threading.Thread.Sleep(Pause)
                ' OK answers a plain box and Reply answers a Yes/No box; First throws if neither
                ' button exists.
                box.Controls.OfType(Of Button).First(Function(b) b.Text = "OK" OrElse b.Text = Reply).PerformClick()
                ' One box is answered per tick, and a box that follows is answered on a later
                ' tick.
                Exit For
            End If
        Next
    End Sub

    Private Function Find(ByVal name As String) As Control
        ' The search goes into nested containers such as tab pages; an unknown name throws on (0).
        Return Window.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Entry(ByVal key As String) As RegistryKey
        ' Returns Nothing when the key is absent, which the tests use to check that an entry was
        ' removed.
        Return Registry.ClassesRoot.OpenSubKey(key)
    End Function

    ''' <summary>Waits until the stand-ins have logged count lines that start with prefix, and returns them.</summary>
    Private Function Logged(ByVal prefix As String, ByVal count As Integer) As String()
        Dim lines As String() = {}
        ' Polls up to 200 times at 100 ms, about 20 s, then returns whatever matched, so a
        ' shortfall shows up in the caller's assertion; an empty prefix matches every line.
        For wait As Integer = 1 To 200
            If File.Exists(Log) Then lines = File.ReadAllLines(Log).Where(Function(l) l.StartsWith(prefix)).ToArray()
            If lines.Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return lines
    End Function

    <Test>
    Public Sub FirstStartAsksForTheAgreementAndLaterStartsDoNot()
        Window.Close()
        ' False makes deletion of a missing key a no-op, so the next Open is a first start.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\TorsaNix\WinFlog", False)
        Window = Open()
        Assert.That(Shown, Has.Exactly(1).Items.And.All.StartsWith("Software License Agreement"))
        Assert.That(Window.Visible)
        Assert.That(Registry.GetValue(WinFlogKey, "LicenseAgreement", Nothing), [Is].EqualTo(1))
        Assert.That(Registry.GetValue(WinFlogKey, "sPath", Nothing), [Is].EqualTo(Folder & "WinFlogTurnOff.exe"))

        Window.Close()
        ' Only sPath is removed and LicenseAgreement stays, so the reopen must rewrite sPath
        ' without asking again.
        Registry.LocalMachine.OpenSubKey("SOFTWARE\TorsaNix\WinFlog", True).DeleteValue("sPath")
        Window = Open()
        Assert.That(Shown, [Is].Empty)
        Assert.That(Registry.GetValue(WinFlogKey, "sPath", Nothing), [Is].EqualTo(Folder & "WinFlogTurnOff.exe"))
    End Sub

    <Test>
    Public Sub DecliningTheAgreementEndsTheProgramAndWritesNothing()
        ' A fresh, not yet created home, so any file found under it afterwards was written by this
        ' run.
        Dim home As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' Declining ends the whole program, so it runs in its own process rather than as a form in
        ' this one.
        Dim start As New ProcessStartInfo("mono", """" & Folder & "WinFlogControlPanel.exe""") With {.UseShellExecute = False}
        start.EnvironmentVariables("HOME") = home
        start.EnvironmentVariables("MONO_REGISTRY_PATH") = Path.Combine(home, "registry")
        Using program As Process = Process.Start(start)
            Try
                ' timeout bounds the wait for a window named DISCLAIMER; exit code 0 means xdotool
                ' found it before the limit.
                Assert.That(Run("timeout", "60 xdotool search --sync --name DISCLAIMER"), [Is].EqualTo(0))
                Run("xdotool", "key n")
                Assert.That(program.WaitForExit(30000))
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
        ' Passes when no file with "registry" in its path exists under that home, meaning nothing
        ' was written to the registry.
        Assert.That(Directory.Exists(home) AndAlso Directory.EnumerateFiles(home, "*", SearchOption.AllDirectories).Any(Function(f) f.Contains("registry")), [Is].False)
    End Sub

    Private Shared Function Run(ByVal file As String, ByVal arguments As String) As Integer
        Using command As Process = Process.Start(New ProcessStartInfo(file, arguments) With {.UseShellExecute = False})
            command.WaitForExit()
            Return command.ExitCode
        End Using
    End Function

    ''' <summary>Each check button writes its menu entry, and its X button removes it.</summary>
    <TestCase("Button1", "BtnRemoveComp", ComputerMenu & "Monitor OFF\command", "%folder%WinFlogTurnOff.exe", Nothing)>
    <TestCase("Button7", "Button4", ComputerMenu & "Turn OFF Aero\command", "c:\windows\system32\rundll32 DWMapi #104", Nothing)>
    <TestCase("Button6", "Button2", ComputerMenu & "Turn ON Aero\command", "c:\windows\system32\rundll32 DWMapi #102", Nothing)>
    <TestCase("Button25", "Button26", ComputerMenu & "Eject CD\command", "%folder%ControlCD.exe", "CDromcommand")>
    <TestCase("Button3", "BtnRemoveDesktop", DesktopMenu & "Turn OFF Monitor\command", "%folder%WinFlogTurnOff.exe", Nothing)>
    <TestCase("Button23", "Button24", DesktopMenu & "Aero ON\command", "c:\windows\system32\rundll32 DWMapi #102", Nothing)>
    <TestCase("Button21", "Button22", "Directory\Background\shellex\ContextMenuHandlers\Flip 3D", "{3080F90E-D7AD-11D9-BD98-0000947B0257}", Nothing)>
    <TestCase("Button27", "Button28", DesktopMenu & "Eject CD\command", "%folder%ControlCD.exe", "CDromcommand2")>
    Public Sub MenuEntryIsWrittenAndRemoved(ByVal check As String, ByVal remove As String, ByVal key As String, ByVal command As String, ByVal cdValue As String)
        Assert.That(Click(check), [Is].EqualTo({Done}))
        ' Reads the key's default value ("") and turns %folder% into the program folder, so
        ' "%folder%ControlCD.exe" becomes Folder & "ControlCD.exe".
        Assert.That(Entry(key).GetValue(""), [Is].EqualTo(command.Replace("%folder%", Folder)))
        If cdValue IsNot Nothing Then Assert.That(Registry.GetValue(WinFlogKey, cdValue, Nothing), [Is].EqualTo("opencd"))

        Assert.That(Click(remove), [Is].EqualTo({Done}))
        ' Removal must delete the parent key of command as well, not only the command subkey.
        Assert.That(Entry(key.Replace("\command", "")), [Is].Null)
    End Sub

    <Test>
    Public Sub MiddleMouseButtonsSetTheModeAndStartOrStopTheHelper()
        Const RunKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        Const Mode As String = "HKEY_CURRENT_USER\SOFTWARE\TorsaNix\WinFlog"
        ' Mono writes a registry change to disk 3 s later, and the helper reads it from there; a user
        ' reading the box takes that long.
        Pause = 3500
        ' Besides the box, the click starts the helper; Pause keeps the box up long enough for the
        ' helper to read the written Mode.
        Assert.That(Click("Button13"), [Is].EqualTo({Done}))
        Pause = 0
        Assert.That(Registry.GetValue(RunKey, "WinFlog", Nothing), [Is].EqualTo(Folder & "WinFlogMiddleMouse.exe"))
        ' The two lines come from separate processes, so their order is not checked.
        Assert.That(Logged("", 2), [Is].EquivalentTo({"Taskkill /IM Winflogmiddlemouse.exe /F", "WinFlogMiddleMouse Mode 1"}))

        Assert.That(Click("Button11"), [Is].EqualTo({Done}))
        Assert.That(Registry.GetValue(Mode, "Mode", Nothing), [Is].EqualTo("0"))

        Assert.That(Click("Button12"), [Is].EqualTo({"The setting(s) has been removed"}))
        Assert.That(Registry.GetValue(RunKey, "WinFlog", Nothing), [Is].Null)
        Assert.That(Click("Button14"), [Is].EqualTo({"The setting(s) has been removed"}))
    End Sub

    <Test>
    Public Sub LanguageButtonsRelabelTheLabelsAndTabs()
        ' Each row lists a button, the expected TabPage2 text and the expected Label1 text.
        Dim languages = {({"Button16", "Computer Icon 右クリックメニュー", """モニターOFF"""}),
                         ({"Button17", "Computer Icon 오른쪽 - 클릭 메뉴", """모니터OFF"""}),
                         ({"Button18", "Computer Icon Menu de Right-clic", """Moniteur OFF"""}),
                         ({"Button20", "Computer Icon Menú Del Derecho-Tecleo", """Monitor OFF"""}),
                         ({"Button19", "Computer Icon Right-Click-Menü", """Monitor OFF"""}),
                         ({"Button15", "Computer Icon Right-Click Menu", """Monitor OFF"""})}
        For Each language In languages
            Click(language(0))
            ' The button name is the failure message, so a failing row names its language.
            Assert.That({Find("TabPage2").Text, Find("Label1").Text}, [Is].EqualTo({language(1), language(2)}), language(0))
        Next
    End Sub

    <Test>
    Public Sub EntriesTakeTheNameOfTheLanguageInForce()
        Click("Button18")
        Assert.That(Click("Button1"), [Is].EqualTo({Done}))
        Assert.That(Entry(ComputerMenu & "Moniteur OFF\command"), [Is].Not.Null)

        Click("Button15")
        ' Removal looks for the entry under the name of the language in force, so removing in
        ' English leaves the French entry even though Done is shown.
        Assert.That(Click("BtnRemoveComp"), [Is].EqualTo({Done}))
        Assert.That(Entry(ComputerMenu & "Moniteur OFF"), [Is].Not.Null)
        Click("Button18")
        Click("BtnRemoveComp")
        Assert.That(Entry(ComputerMenu & "Moniteur OFF"), [Is].Null)
    End Sub

    <Test>
    Public Sub AeroButtonsRunTheCompositorSwitches()
        Assert.That(Click("Button8"), [Is].Empty)
        Assert.That(Click("Button9"), [Is].Empty)
        ' Neither button shows a box; the order of the two logged commands is not checked.
        Assert.That(Logged("rundll32", 2), [Is].EquivalentTo({"rundll32 DwmApi #104", "rundll32 DwmApi #102"}))
    End Sub

    <Test>
    Public Sub LinksOpenTheirAddresses()
        For Each link In {"LinkLabel1", "LinkLabel2", "LinkLabel3", "LinkLabel4"}
            Assert.That(Click(link), [Is].Empty)
        Next
        ' Two links log the same address, so four lines are awaited.
        Assert.That(Logged("explorer", 4), [Is].EquivalentTo({"explorer http://tweaks-blog.example/2007/11/winbubbles-features-gap.html",
            "explorer http://tweaks-blog.example/2008/01/winguggle-get-your-windows-vista.html", "explorer http://tweaks-blog.example", "explorer http://tweaks-blog.example"}))
    End Sub

    <Test>
    Public Sub ShortcutButtonsCreateTheFolderAndTheShortcut()
        ' The folder is built from the parent of LocalApplicationData: if that is /h/.local/share,
        ' this gives /h/.local/Roaming/Microsoft/Internet Explorer/Quick Launch.
        Dim quickLaunch As String = Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)) & "/Roaming/Microsoft/Internet Explorer/Quick Launch"
        For Each shortcut In {({"Button10", Environment.GetFolderPath(Environment.SpecialFolder.Desktop)}), ({"Button5", quickLaunch})}
            ' Deleting the folder forces the "does not exist" question, so with Reply "Yes" two
            ' boxes are expected: the question and Done.
            If Directory.Exists(shortcut(1)) Then Directory.Delete(shortcut(1), True)
            Assert.That(Click(shortcut(0)), Has.Length.EqualTo(2).And.Contains(Done), shortcut(0))
            ' The shortcut is read as text lines of the form "TargetPath=…".
            Assert.That(File.ReadAllLines(shortcut(1) & "/WinFlog.lnk"), Has.Member("TargetPath=" & Folder & "WinFlogTurnOff.exe"))
        Next
    End Sub

    <Test>
    Public Sub DecliningTheShortcutFolderCreatesNothing()
        Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        If Directory.Exists(desktop) Then Directory.Delete(desktop, True)
        Reply = "No"
        ' The only box is the question; with "No" the click stops there.
        Assert.That(Click("Button10"), [Is].EqualTo({desktop & " does not exist. Do you wish to create it?"}))
        Assert.That(Directory.Exists(desktop), [Is].False)
    End Sub

    <Test>
    Public Sub RemovingAnAbsentEntryShowsNoError()
        Assert.That(Entry(DesktopMenu & "Aero ON"), [Is].Null)
        Assert.That(Click("Button24"), [Is].EqualTo({Done}))
        ' The whole Run key is removed, so Button12 meets a missing key rather than a missing
        ' value.
        Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Run", False)
        Assert.That(Click("Button12"), [Is].EqualTo({"The setting(s) has been removed"}))
    End Sub
End Class
