''' <summary>
''' Runs the real application startup and checks, from a timer tick inside its message loop, that
''' Form1 is the only open form and that its button opens options read from the INI.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub MainFormIsForm1AndOpcjeShowsTheOptionsFromTheIni()
        WriteIni("[ustawienia]", "music=1", "[OVERRIDES]", "GAME.bloodDetail=1")
        ' Stays non-null if no tick runs; the tick replaces it with Nothing or the caught error,
        ' rethrown once Run returns.
        Dim failure As New Exception("The message loop ran no tick.")
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                timer.Dispose()
                Try
                    failure = Nothing
                    Assert.Same(ZalbeTo.My.Forms.Form1, Application.OpenForms.Cast(Of Form).Single())
                    Dim options = OpenOptions()
                    Assert.True(options.Visible)
                    Assert.True(options.CheckBox2.Checked)
                    Assert.Equal("minimalne", options.TextBox9.Text)
                Catch ex As Exception
                    failure = ex
                End Try
                CloseForms()
            End Sub
        timer.Start()
        ZalbeTo.My.Application.Run(New String() {})
        If failure IsNot Nothing Then Throw failure
    End Sub
End Class
