' Stand-in for the Windows Script Host's WScript.Shell, which needs COM and is not to be had off
' Windows. CreateObject("WScript.Shell") finds this class by its ProgId. A shortcut is written as a
' small text file of its fields instead of a Windows .lnk file.
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function CreateShortcut(Pfad As String) As WScriptShortcut
        Return New WScriptShortcut With {.FullName = Pfad}
    End Function
End Class

Public Class WScriptShortcut
    Public FullName, TargetPath, Arguments, WorkingDirectory, IconLocation As String

    Public Sub Save()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(FullName)))
        IO.File.WriteAllLines(FullName, {"TargetPath=" & TargetPath, "Arguments=" & Arguments, "WorkingDirectory=" & WorkingDirectory, "IconLocation=" & IconLocation})
    End Sub
End Class
