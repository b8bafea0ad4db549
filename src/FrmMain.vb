' Implements a Windows Forms settings window whose buttons add or remove right-click menu entries
' under HKEY_CLASSES_ROOT, create .lnk shortcuts, run rundll32 commands, and register a helper
' executable in the current user's Run key. Most menu entries take their key name from the text of
' Label1–Label4 or Label9 with the surrounding quote characters removed. The language buttons
' rewrite those labels, so they decide which key names the add and remove buttons touch. Add
' handlers write a key's default value, and remove handlers delete the command subkey before its
' parent. On load the form shows a license prompt unless HKEY_LOCAL_MACHINE already records
' acceptance, and it stores the turn-off executable's path there.
Imports IWshRuntimeLibrary
Imports System.IO
Imports Microsoft.Win32
''' <summary>
''' Holds no fields of its own. Registry paths and executable locations are rebuilt inside each
''' handler from label text and AppDomain.CurrentDomain.BaseDirectory, so a change to one path has
''' to be repeated in every handler that uses it.
''' </summary>
Public Class FrmMain
    ''' <summary>
    ''' Returns False when the user declines to create the folder, or after showing the error when any
    ''' step throws. Returns True only after Save has written the .lnk.
    ''' </summary>
    Private Function CreateShortCut(ByVal shortcutName As String, ByVal creationDir As String, ByVal targetFullpath As String, ByVal workingDir As String, ByVal iconFile As String, ByVal iconNumber As Integer) As Boolean
        ' The Try covers the folder prompt and Directory.CreateDirectory as well as the COM calls,
        ' so a folder that cannot be created also ends in the error box and a False result.
        Try
            'Create the directory if neccessary
            If Not Directory.Exists(creationDir) Then

                ' The user is asked before a missing folder is created, because the shortcut file
                ' cannot be saved into a directory that does not exist.
                Dim result As DialogResult = MsgBox(creationDir & " does not exist. Do you wish to create it?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
                ' Only Yes continues. Any other answer returns False before the shell object is
                ' created, so nothing is written to disk.
                If result = DialogResult.Yes Then
                    ' CreateDirectory also creates any missing parent folders along creationDir,
                    ' so a deep path needs only this one call.
                    Directory.CreateDirectory(creationDir)
                Else
                    'Quit processing of create shortcut function
                    Return False
                End If
            End If

            'Set up an instance of IWshShell_Class that we can use
            Dim ws As IWshRuntimeLibrary.IWshShell_Class = New IWshRuntimeLibrary.IWshShell_ClassClass

            'Now create a shortcut object by calling the CreateShortcut function on the object.  This 
            'will not actually create the shortcut on the file system until we call the Save() function of the 
            'IWshShortcut instance returned by calling CreateShotcut.
            Dim ss As IWshRuntimeLibrary.IWshShortcut = DirectCast(ws.CreateShortcut(creationDir & "\" & shortcutName & ".lnk"), IWshRuntimeLibrary.IWshShortcut)

            'Set properties for the shortcut
            ss.TargetPath = targetFullpath
            ss.WindowStyle = 1
            ' The description shown for the shortcut is the same string used for the .lnk file
            ' name, so callers choose both with one argument.
            ss.Description = shortcutName
            ss.WorkingDirectory = workingDir
            ' An empty Hotkey assigns no keyboard shortcut. The icon location below joins file and
            ' index as "path, index", so for example "...\Icon.ico" with index 0 becomes
            ' "...\Icon.ico, 0".
            ss.Hotkey = ""

            'Set the icon location for the shortcut
            'NOTE: Even if you do NOT want an icon other than the one associated with the target executable,
            'this must be set in order to set the icon number to 0. IconNumber is important in case the Exe file
            'you are linking to has more than one icon.  If this is the case, and no IconLocation is set,
            'a shortcut to icon 0 of that Exe will always be created upon the call to Save of the shortcut.
            ss.IconLocation = iconFile & ", " & iconNumber

            'Actually create the shortcut as a file on the file system
            ss.Save()

            'Return true to indicate that the shortcut creation was a success!
            Return True

        Catch e As Exception

            'In the unfortunate event that an exception is thrown, we will show it and return false

            'This could happen, for example, if the user attempted to create a shortcut in a part of the file system that they
            'did not have permission to write to!
            MessageBox.Show("Error: " & e.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The error has already been shown here, so callers treat False as "nothing more to
            ' report" and show no success message.
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Creates a WinFlog shortcut to WinFlogTurnOff.exe in a Quick Launch folder that lives under
    ''' the roaming application-data folder.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Try
            Dim created As Boolean = CreateShortCut("WinFlog", Mid(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), 1, Len(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)) - 6) & "\Roaming\Microsoft\Internet Explorer\Quick Launch", AppDomain.CurrentDomain.BaseDirectory & "WinFlogTurnOff.exe", AppDomain.CurrentDomain.BaseDirectory, AppDomain.CurrentDomain.BaseDirectory & "\Icon.ico", 0)
            ' Success needs both the result of CreateShortCut and the .lnk being present.
            If created AndAlso File.Exists(Mid(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), 1, Len(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)) - 6) & "\Roaming\Microsoft\Internet Explorer\Quick Launch" & "\WinFlog.lnk") Then
                ' The success box appears only when CreateShortCut returned True and the expected
                ' WinFlog.lnk is found at the same derived path. A declined folder prompt
                ' therefore ends silently.
                MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
  
    ''' <summary>
    ''' Adds a right-click entry under the CLSID key whose command runs rundll32 with DWMapi ordinal
    ''' #104. The entry's name is Label3's current caption.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            ' Mid(text, 2, Len - 2) strips the first and last characters, which are the quotes
            ' kept in the caption. For example, the 15-character caption "Turn OFF Aero" with its
            ' quotes gives Turn OFF Aero. An empty or one-character caption makes the length
            ' negative, and Mid throws; the Catch below reports that.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & Mid(Label3.Text, 2, Len(Label3.Text) - 2) & "\command", Nothing, "c:\windows\system32\rundll32 DWMapi #104")
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the entry added by Button7. It derives the name from Label3 again, so it finds the
    ''' key only while Label3 shows the same language as when the entry was added.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' The command subkey is deleted first because DeleteSubKey refuses to remove a key
            ' that still has subkeys. Passing False means a missing key is skipped instead of
            ' raising an error.
            My.Computer.Registry.ClassesRoot.DeleteSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & Mid(Label3.Text, 2, Len(Label3.Text) - 2) & "\command", False)
            My.Computer.Registry.ClassesRoot.DeleteSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & Mid(Label3.Text, 2, Len(Label3.Text) - 2), False)
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors Button7 for Label4's caption, but the command runs DWMapi ordinal #102 instead of
    ''' #104.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & Mid(Label4.Text, 2, Len(Label4.Text) - 2) & "\command", Nothing, "c:\windows\system32\rundll32 DWMapi #102")
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors Button4 for Label4's entry, deleting the child key before the parent for the same
    ''' reason.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            My.Computer.Registry.ClassesRoot.DeleteSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & Mid(Label4.Text, 2, Len(Label4.Text) - 2) & "\command", False)
            My.Computer.Registry.ClassesRoot.DeleteSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & Mid(Label4.Text, 2, Len(Label4.Text) - 2), False)
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            ' Shell starts rundll32 with a hidden window and returns without waiting, so only a
            ' failure to launch reaches the Catch.
            Shell("rundll32 DwmApi #104", vbHide)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            ' Same as Button8, but calls ordinal #102.
            Shell("rundll32 DwmApi #102", vbHide)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a right-click entry under the CLSID key, named from Label1's caption, whose default
    ''' command value is the full path of WinFlogTurnOff.exe in the application folder.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Registry.SetValue with Nothing as the value name writes the key's default value and
            ' creates the "...\shell\<name>\command" chain if it is missing, so a repeated click
            ' simply overwrites the value.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & Mid(Label1.Text, 2, Len(Label1.Text) - 2) & "\command", Nothing, AppDomain.CurrentDomain.BaseDirectory & "WinFlogTurnOff.exe")
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes Button1's entry. The name comes from Label1's current caption, so the caption must
    ''' match the one that was shown when the entry was added.
    ''' </summary>
    Private Sub BtnRemoveComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveComp.Click
        Try
            My.Computer.Registry.ClassesRoot.DeleteSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & Mid(Label1.Text, 2, Len(Label1.Text) - 2) & "\command", False)
            My.Computer.Registry.ClassesRoot.DeleteSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\" & Mid(Label1.Text, 2, Len(Label1.Text) - 2), False)
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the same WinFlogTurnOff.exe command as Button1, but under Directory\Background\shell,
    ''' named from Label2's caption.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
       
        Try
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\" & Mid(Label2.Text, 2, Len(Label2.Text) - 2) & "\command", Nothing, AppDomain.CurrentDomain.BaseDirectory & "WinFlogTurnOff.exe")
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes Button3's entry from Directory\Background\shell, deleting command first and then its
    ''' parent.
    ''' </summary>
    Private Sub BtnRemoveDesktop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveDesktop.Click
        Try
            My.Computer.Registry.ClassesRoot.DeleteSubKey("Directory\Background\shell\" & Mid(Label2.Text, 2, Len(Label2.Text) - 2) & "\command", False)
            My.Computer.Registry.ClassesRoot.DeleteSubKey("Directory\Background\shell\" & Mid(Label2.Text, 2, Len(Label2.Text) - 2), False)
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Try
            ' Passes the address to explorer through Shell with a minimized, focused window.
            ' Launch failures show the error box.
            Shell("explorer http://tweaks-blog.example", vbMinimizedFocus)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Works the same way as LinkLabel4 but with a longer address. Its error box uses a
            ' different caption from the other handlers.
            Shell("explorer http://tweaks-blog.example/2007/11/winbubbles-features-gap.html", vbMinimizedFocus)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinGuggle", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            Shell("explorer http://tweaks-blog.example/2008/01/winguggle-get-your-windows-vista.html", vbMinimizedFocus)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            Shell("explorer http://tweaks-blog.example", vbMinimizedFocus)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        
    End Sub
    ''' <summary>
    ''' Runs when the form loads. It either confirms that the license was accepted earlier or asks
    ''' now, and in both branches it records sPath.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' GetValue yields Nothing when the key or value is absent, and Nothing compared with 1 is
        ' False, so a first run, or a machine where the value was never written, goes to the
        ' prompt.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "LicenseAgreement", Nothing) = 1 Then
            Try
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "sPath", AppDomain.CurrentDomain.BaseDirectory & "WinFlogTurnOff.exe", RegistryValueKind.String)
            Catch ex As Exception
                MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            ' Answering No calls End, which terminates the whole application at once. The form
            ' never appears and nothing is written.
            If MessageBox.Show("Software License Agreement" & vbCrLf & vbCrLf & "BY DOWNLOADING OR USING ANY SOFTWARE / DOCUMENTATIONS / BLOGS / ARTICLES FROM TWEAKS-BLOG.EXAMPLE AND OTHER AFFILIATE WEBSITES. " & vbCrLf & vbCrLf & "YOU ACKNOWLEDGE THAT YOU HAVE READ THE LICENSE AGREEMENT INCLUDED IN THE ZIP FILE AND YOU AGREE TO BE BOUND BY ITS TERMS. " & vbCrLf & vbCrLf & "IF YOU AGREE TO THE TERMS AND CONDITIONS, CLICK Yes. ", "DISCLAIMER", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then
                End
            End If
            ' Acceptance is stored as DWord 1 so the check above passes on later starts. This
            ' write sits outside the Try, unlike the sPath write that follows.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "LicenseAgreement", 1, RegistryValueKind.DWord)
            Try
                ' sPath is rewritten on every accepted start, so it follows the application folder
                ' if the program is moved.
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "sPath", AppDomain.CurrentDomain.BaseDirectory & "WinFlogTurnOff.exe", RegistryValueKind.String)
            Catch ex As Exception
                MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Creates the same WinFlog shortcut as Button5, but in the Desktop folder returned by
    ''' GetFolderPath.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            ' As with the Quick Launch button, success needs both the result of CreateShortCut and
            ' the .lnk under the Desktop folder.
            Dim created As Boolean = CreateShortCut("WinFlog", Environment.GetFolderPath(Environment.SpecialFolder.Desktop), AppDomain.CurrentDomain.BaseDirectory & "WinFlogTurnOff.exe", AppDomain.CurrentDomain.BaseDirectory, AppDomain.CurrentDomain.BaseDirectory & "Icon.ico", 0)
            ' Confirms that the .lnk exists at the Desktop path before reporting success, matching
            ' Button5's check.
            If created AndAlso File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\WinFlog.lnk") Then
                MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Switches the captions to English. Labels 1–4 and 9 keep surrounding quote characters because
    ''' the registry handlers strip exactly one character from each end.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Label1.Text = """Monitor OFF"""
        Label2.Text = """Turn OFF Monitor"""
        Label3.Text = """Turn OFF Aero"""
        Label4.Text = """Turn ON Aero"""
        Label5.Text = "Turn ON Flip3d after the Middle Mouse" & vbCrLf & "Button / Scroll wheel is clicked"
        Label6.Text = "Turn OFF Aero after the Middle Mouse" & vbCrLf & "Button / Scroll wheel is clicked"
        Label9.Text = """Aero ON"""
        TabPage2.Text = "Computer Icon Right-Click Menu"
        TabPage4.Text = "Desktop / Explorer Right-Click Menu"
        ' Records the selected language name in Button1.Tag. Each language button sets it to its
        ' own string.
        Button1.Tag = "english"
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Japanese captions. Label1 and Label2 share one text here, so their entries get the same
        ' key name, but under different parent keys (CLSID versus Directory\Background).
        Label1.Text = """モニターOFF"""
        Label2.Text = """モニターOFF"""
        Label3.Text = """AeroのOFF"""
        Label4.Text = """AeroのON"""
        Label5.Text = "Flip 3dのON, 真ん中のボタンをクリックした後" & vbCrLf & "/ スクロールホイールをクリックします。"
        Label6.Text = "AeroのOFF, 真ん中のボタンをクリックした後" & vbCrLf & "/ スクロールホイールをクリックします。"
        Label9.Text = """AeroのON"""
        Button1.Tag = "japanese"
        TabPage2.Text = "Computer Icon 右クリックメニュー"
        TabPage4.Text = "Desktop / Explorer 右クリックメニュー"
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Korean captions. This set and the French, Spanish and German ones below all give Label1
        ' and Label2 the same text.
        Label1.Text = """모니터OFF"""
        Label2.Text = """모니터OFF"""
        Label3.Text = """Aero OFF"""
        Label4.Text = """Aero ON"""
        Label5.Text = "Flip 3d ON, 중간 마우스 버튼을 클릭 후"
        Label6.Text = "Aero OFF, 중간 마우스 버튼을 클릭 후"
        Label9.Text = """Aero ON"""
        TabPage2.Text = "Computer Icon 오른쪽 - 클릭 메뉴"
        TabPage4.Text = "Desktop / Explorer 오른쪽 - 클릭 메뉴"
        Button1.Tag = "korean"
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' French captions. Label5 and Label6 carry no quotes; only the quoted labels feed registry
        ' key names in this form.
        Label1.Text = """Moniteur OFF"""
        Label2.Text = """Moniteur OFF"""
        Label3.Text = """Aero OFF"""
        Label4.Text = """Aero ON"""
        Label5.Text = "Flip 3d ON, Après le Moyen-bouton de la souris" & vbCrLf & " ou la molette de défilement est de cliquer"
        Label6.Text = "Aero OFF, Après le Moyen-bouton de la souris" & vbCrLf & " ou la molette de défilement est de cliquer"
        Label9.Text = """Aero ON"""
        TabPage2.Text = "Computer Icon Menu de Right-clic"
        TabPage4.Text = "Desktop / Explorer Menu de Right-clic"
        Button1.Tag = "french"
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' Spanish captions. Button1.Tag is set last in this handler, with the same effect as in
        ' the others.
        Label1.Text = """Monitor OFF"""
        Label2.Text = """Monitor OFF"""
        Label3.Text = """Aero OFF"""
        Label4.Text = """Aero ON"""
        Label5.Text = "Flip 3d ON, Después de que el botón central del ratón o" & vbCrLf & "la rueda de desplazamiento se haga clic en"
        Label6.Text = "Aero OFF, Después de que el botón central del ratón o" & vbCrLf & "la rueda de desplazamiento se haga clic en"
        Label9.Text = """Aero ON"""
        TabPage2.Text = "Computer Icon Menú Del Derecho-Tecleo"
        TabPage4.Text = "Desktop / Explorer Menú Del Derecho-Tecleo"
        Button1.Tag = "spanish"
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' German captions, following the same layout as the other language handlers.
        Label1.Text = """Monitor OFF"""
        Label2.Text = """Monitor OFF"""
        Label3.Text = """Aero OFF"""
        Label4.Text = """Aero ON"""
        Label5.Text = "Flip 3d ON, Nach der mittleren Maustaste" & vbCrLf & " oder Scroll-Rad ist klicken Sie auf"
        Label6.Text = "Aero OFF, Nach der mittleren Maustaste" & vbCrLf & " oder Scroll-Rad ist klicken Sie auf"
        Label9.Text = """Aero ON"""
        TabPage2.Text = "Computer Icon Right-Click-Menü"
        TabPage4.Text = "Desktop / Explorer Right-Click-Menü"
        Button1.Tag = "german"
    End Sub

    ''' <summary>
    ''' Handles both Button11 and Button13. The clicked button decides the Mode string, and the rest
    ''' of the steps are shared.
    ''' </summary>
    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click, Button13.Click
        Try
            ' Any running WinFlogMiddleMouse instance is killed before the settings change and the
            ' relaunch at the end, so the relaunched copy starts after Mode is written.
            Shell("Taskkill /IM Winflogmiddlemouse.exe /F", vbHide)
            ' The Run value under HKEY_CURRENT_USER makes Windows start WinFlogMiddleMouse.exe at
            ' logon for this user. Writing it again overwrites the previous path.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "WinFlog", AppDomain.CurrentDomain.BaseDirectory & "WinFlogMiddleMouse.exe")
            ' sender identifies the clicked button. Button11 stores "0" and Button13 stores "1" as
            ' a string value under HKEY_CURRENT_USER, not under the HKEY_LOCAL_MACHINE key that
            ' Load uses.
            If sender Is Button11 Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\TorsaNix\WinFlog", "Mode", "0", RegistryValueKind.String)
            ElseIf sender Is Button13 Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\TorsaNix\WinFlog", "Mode", "1", RegistryValueKind.String)
            End If
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The helper is relaunched hidden only after the success box is dismissed, because
            ' MessageBox.Show blocks until then.
            Shell(AppDomain.CurrentDomain.BaseDirectory & "WinFlogMiddleMouse.exe", vbHide)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both Button12 and Button14 and undoes Button11/Button13: it stops the helper and
    ''' removes its Run entry. The Mode value is left in place.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click, Button14.Click
        Try
            ' CreateSubKey opens the Run key for writing, or creates it if absent, and Using
            ' closes it when the block ends.
            Using reg As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                Shell("Taskkill /IM Winflogmiddlemouse.exe /F", vbHide)
                ' Passing False means a missing WinFlog value is ignored, so the removed message
                ' also appears when nothing was registered.
                reg.DeleteValue("WinFlog", False)
            End Using
            MessageBox.Show("The setting(s) has been removed", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Adds a fixed-name "Eject CD" entry under the CLSID key that runs ControlCD.exe. Unlike the
    ''' label-based entries, its name does not change with the language.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        Try
            ' Stores "opencd" as CDromcommand under HKEY_LOCAL_MACHINE. The background-menu
            ' variant in Button27 writes a separate CDromcommand2 value.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "CDromcommand", "opencd")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Eject CD\command", Nothing, AppDomain.CurrentDomain.BaseDirectory & "ControlCD.exe")
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Try
            ' Same as Button25, but for the Directory\Background menu, using the CDromcommand2
            ' value name.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\TorsaNix\WinFlog", "CDromcommand2", "opencd")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\Eject CD\command", Nothing, AppDomain.CurrentDomain.BaseDirectory & "ControlCD.exe")
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Try
            ' Removes Button25's fixed "Eject CD" entry, child key first. A missing key is
            ' ignored.
            My.Computer.Registry.ClassesRoot.DeleteSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Eject CD\command", False)
            My.Computer.Registry.ClassesRoot.DeleteSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Eject CD", False)
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Try
            ' Removes the Flip 3D handler key that Button21 creates, deleting a command child
            ' first in case one exists, then the key itself.
            My.Computer.Registry.ClassesRoot.DeleteSubKey("Directory\Background\shellex\ContextMenuHandlers\Flip 3D\command", False)
            My.Computer.Registry.ClassesRoot.DeleteSubKey("Directory\Background\shellex\ContextMenuHandlers\Flip 3D", False)
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Removes Button23's entry, named from Label9's current caption, so it matches only while the
    ''' caption is unchanged.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Try
            My.Computer.Registry.ClassesRoot.DeleteSubKey("Directory\Background\shell\" & Mid(Label9.Text, 2, Len(Label9.Text) - 2) & "\command", False)
            My.Computer.Registry.ClassesRoot.DeleteSubKey("Directory\Background\shell\" & Mid(Label9.Text, 2, Len(Label9.Text) - 2), False)
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Try
            ' Removes Button27's fixed "Eject CD" entry from the background menu, child key first.
            My.Computer.Registry.ClassesRoot.DeleteSubKey("Directory\Background\shell\Eject CD\command", False)
            My.Computer.Registry.ClassesRoot.DeleteSubKey("Directory\Background\shell\Eject CD", False)
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a background right-click entry named from Label9's caption that runs DWMapi ordinal
    ''' #102, the same command as Button6.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Try
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\" & Mid(Label9.Text, 2, Len(Label9.Text) - 2) & "\command", Nothing, "c:\windows\system32\rundll32 DWMapi #102")
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Try
            ' Writes the default value of ContextMenuHandlers\Flip 3D as a class ID string, which
            ' registers a shell extension rather than a command line. Button22 removes this key.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shellex\ContextMenuHandlers\Flip 3D", Nothing, "{3080F90E-D7AD-11D9-BD98-0000947B0257}")
            MessageBox.Show("The setting(s) completed successfully.", "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "WinFlog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
