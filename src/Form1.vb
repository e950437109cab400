Public Class Form1
    ' Windows' INI calls; the options dialog reads and writes the INI file through them.
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    ' Receives each value that GetPrivateProfileString reads.
    Public objResult As New System.Text.StringBuilder(256)
    ' The INI's name without ".ini": ZalbeTo.ini beside ZalbeTo.exe.
    Public nazwa As String = "ZalbeTo"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form2.Show()
    End Sub
End Class
