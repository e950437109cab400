' Stand-in for the COM object "WScript.Shell" (Windows Script Host), which Linux lacks.
' CreateObject("WScript.Shell") makes this class through its ProgId; it is built only off
' Windows. It holds just what Form3 uses: CreateShortcut, and a shortcut that Save writes as a
' small text file naming its target and working folder.
<System.Runtime.InteropServices.ProgId("WScript.Shell")> _
Public Class WScriptShell
    Public Function CreateShortcut(ByVal path As String) As WScriptShortcut
        Return New WScriptShortcut(path)
    End Function
End Class

Public Class WScriptShortcut
    Private ReadOnly path As String
    Public TargetPath As String = ""
    Public WorkingDirectory As String = ""

    Public Sub New(ByVal path As String)
        Me.path = path.Replace("\", System.IO.Path.DirectorySeparatorChar)
    End Sub

    Public Sub Save()
        System.IO.File.WriteAllText(path, "TargetPath=" + TargetPath + vbCrLf + "WorkingDirectory=" + WorkingDirectory + vbCrLf)
    End Sub
End Class
