' Stand-in for the Windows Script Host shell object (COM ProgId "WScript.Shell"), which has no COM
' server here: CreateObject("WScript.Shell") makes this class instead. Only what the callers use:
' CreateShortcut(path) and the shortcut's TargetPath, Description and Save. Save writes the shortcut
' file at its path as a desktop launcher entry (target and description in plain text).
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.WScript

    <ProgId("WScript.Shell")>
    Public Class Shell
        Public Function CreateShortcut(ByVal path As String) As Object
            Return New Shortcut With {.FullName = path}
        End Function
    End Class

    Public Class Shortcut
        Public FullName As String
        Public TargetPath As String = ""
        Public Description As String = ""

        Public Sub Save()
            File.WriteAllText(FullName, "[Desktop Entry]" & vbLf & "Type=Application" & vbLf &
                "Name=" & Path.GetFileNameWithoutExtension(FullName) & vbLf &
                "Comment=" & Description & vbLf & "Exec=mono """ & TargetPath.Replace("\", "/") & """" & vbLf)
        End Sub
    End Class

End Namespace
