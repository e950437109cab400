''' <summary>
''' Creates a desktop shortcut to this program named from TextBox1, which opens holding Form1.nazwa,
''' then confirms with a message box and closes.
''' </summary>
Public Class Form3
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Form1.nazwa
    End Sub

    ' Makes <desktop>\<name>.lnk, a shortcut that starts this program in its own folder.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both are untyped Objects, so the shortcut members are bound late, at run time.
        Dim shell, skrot
        shell = CreateObject("WScript.Shell")
        skrot = shell.CreateShortcut(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\" + TextBox1.Text + ".lnk")
        skrot.TargetPath = Application.ExecutablePath
        skrot.WorkingDirectory = Application.StartupPath
        skrot.Save()
        MsgBox("Utworzono skrót", , "Evrovan Tool Mod")
        Me.Close()
    End Sub
End Class
