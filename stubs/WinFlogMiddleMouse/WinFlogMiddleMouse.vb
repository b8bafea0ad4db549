' Stand-in for WinFlogMiddleMouse.exe, the suite's middle mouse helper, whose source is not here. It
' reports the Mode value that FrmMain wrote under HKEY_CURRENT_USER\SOFTWARE\TorsaNix\WinFlog, on
' standard output or, where STUBS_LOG names a file, at the end of that file, and ends.
Module WinFlogMiddleMouse
    Sub Main()
        Dim line As String = "WinFlogMiddleMouse Mode " & CStr(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\TorsaNix\WinFlog", "Mode", ""))
        Dim log As String = Environment.GetEnvironmentVariable("STUBS_LOG")
        If String.IsNullOrEmpty(log) Then
            Console.WriteLine(line)
        Else
            IO.File.AppendAllText(log, line & vbLf)
        End If
    End Sub
End Module
