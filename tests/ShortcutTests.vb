''' <summary>
''' Opens the shortcut form through the options dialog's Button3, renames the shortcut, and checks
''' that the saved file names the program and its folder.
''' </summary>
Public Class ShortcutTests
    Inherits FormTest

    <Fact>
    Public Sub StworzPutsAShortcutToTheProgramOnTheDesktop()
        Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' Remembers whether the desktop folder was missing, so cleanup deletes only a folder this
        ' test made.
        Dim made = Not IO.Directory.Exists(desktop)
        IO.Directory.CreateDirectory(desktop)
        Dim shortcut = IO.Path.Combine(desktop, "Skrót testu.lnk")
        Try
            OpenOptions().Button3.PerformClick()
            Dim form = ZalbeTo.My.Forms.Form3
            Assert.True(form.Visible)
            Assert.Equal("ZalbeTo", form.TextBox1.Text)
            form.TextBox1.Text = "Skrót testu"
            AnswerMessageBox()
            form.Button1.PerformClick()
            Assert.Equal("Evrovan Tool Mod: Utworzono skrót", LastMessage)
            Assert.False(form.Visible)
            Assert.Equal({"TargetPath=" + Application.ExecutablePath, "WorkingDirectory=" + Application.StartupPath}, IO.File.ReadAllLines(shortcut))
        Finally
            ' Deletes the shortcut even when an assertion fails.
            IO.File.Delete(shortcut)
            If made Then IO.Directory.Delete(desktop)
        End Try
    End Sub
End Class
