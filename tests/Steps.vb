' Steps that the tests share: the program's INI beside the test program, the options dialog
' opened as a user opens it, and a timer that answers the next message box.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Steps
    ' Caption and text of the last message box that AnswerMessageBox closed.
    Friend LastMessage As String

    Friend Function IniPath() As String
        Return IO.Path.Combine(Application.StartupPath, "ZalbeTo.ini")
    End Function

    Friend Sub WriteIni(ParamArray lines As String())
        IO.File.WriteAllLines(IniPath, lines)
    End Sub

    Friend Function OpenOptions() As Form2
        ZalbeTo.My.Forms.Form1.Show()
        ZalbeTo.My.Forms.Form1.Button1.PerformClick()
        Return ZalbeTo.My.Forms.Form2
    End Function

    Friend Sub AnswerMessageBox()
        LastMessage = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box.Modal Then
                        timer.Dispose()
                        LastMessage = box.Text + ": " + box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                        box.Close()
                        Exit Sub
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    Friend Sub CloseForms()
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
            form.Close()
        Next
    End Sub
End Module

' Each test leaves no form open and no INI behind.
Public MustInherit Class FormTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
        IO.File.Delete(IniPath)
    End Sub
End Class
