' Stand-in for the Windows Script Host object model (a COM library, not to be had under Mono): only the
' types and members that FrmMain.CreateShortCut uses. Save writes the shortcut's fields as plain text
' lines ("Name=value") to the path given to CreateShortcut, in place of a binary .lnk file.
Imports System.IO

Namespace IWshRuntimeLibrary

    Public Class IWshShell_Class
        Public Function CreateShortcut(ByVal PathLink As String) As Object
            Return New IWshShortcut(PathLink)
        End Function
    End Class

    Public Class IWshShell_ClassClass
        Inherits IWshShell_Class
    End Class

    Public Class IWshShortcut
        Private ReadOnly FullName As String
        Public TargetPath, Description, WorkingDirectory, Hotkey, IconLocation As String
        Public WindowStyle As Integer

        Friend Sub New(ByVal PathLink As String)
            FullName = PathLink
        End Sub

        Public Sub Save()
            File.WriteAllLines(FullName, {"TargetPath=" & TargetPath, "WindowStyle=" & WindowStyle, "Description=" & Description,
                                          "WorkingDirectory=" & WorkingDirectory, "Hotkey=" & Hotkey, "IconLocation=" & IconLocation})
        End Sub
    End Class

End Namespace
