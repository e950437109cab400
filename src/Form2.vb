''' <summary>
''' Edits overrides in an INI file beside the executable, whose name comes from Form1.nazwa. On
''' load, each key is read through Form1.GetPrivateProfileString into the shared buffer
''' Form1.objResult, using "-1" as the default to mean the key is missing. Keys that are found set
''' their scrollbar or text box and tick a paired checkbox. The change handlers also tick that
''' checkbox, so any edit marks the setting for saving. The save button writes only the ticked
''' overrides, writes the music flag either way, and then closes the form.
''' </summary>
Public Class Form2
    Private Sub TextBox12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged, RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton1.CheckedChanged

        ' Non-numeric width text leaves the height box as it is, but the checkbox below is still
        ' ticked.
        If Not IsNumeric(TextBox12.Text) Then

        Else
            ' Each radio button picks an aspect ratio, and the height is the truncated width times
            ' that ratio. For example, a width of 800 with 0.625 gives 500, and with 0.75 gives
            ' 600; a width of 1280 with 0.5625 gives 720. Str puts a leading space before positive
            ' results, such as " 600".
            If RadioButton3.Checked = True Then
                TextBox13.Text = Str(Int(Int(TextBox12.Text) * 0.625))
            End If

            If RadioButton2.Checked = True Then
                TextBox13.Text = Str(Int(Int(TextBox12.Text) * 0.75))
            End If
            If RadioButton1.Checked = True Then
                TextBox13.Text = Str(Int(Int(TextBox12.Text) * 0.5625))
            End If
        End If
        ' The radio buttons share this handler, so switching the ratio also marks the resolution
        ' for saving.
        CheckBox1.Checked = True


    End Sub
    Private Sub HScrollBar10_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HScrollBar10.ValueChanged
        ' Only 0 and 1 are mapped here, and the raw value, not this label, is what gets saved.
        If HScrollBar10.Value = 0 Then TextBox23.Text = "NIE"
        If HScrollBar10.Value = 1 Then TextBox23.Text = "TAK"
        CheckBox21.Checked = True
    End Sub

    Private Sub HScrollBar11_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HScrollBar11.ValueChanged
        TextBox24.Text = Str(HScrollBar11.Value)
        CheckBox22.Checked = True
    End Sub

    Private Sub HScrollBar12_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HScrollBar12.ValueChanged
        TextBox25.Text = Str(HScrollBar12.Value)
        CheckBox23.Checked = True
    End Sub

    Private Sub HScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar1.ValueChanged
        CheckBox17.Checked = True
        ' The four labels match scrollbar values 0 to 3, and Button1_Click saves the number
        ' itself.
        If HScrollBar1.Value = 0 Then TextBox9.Text = "wyłączone"
        If HScrollBar1.Value = 1 Then TextBox9.Text = "minimalne"
        If HScrollBar1.Value = 2 Then TextBox9.Text = "średnie"
        If HScrollBar1.Value = 3 Then TextBox9.Text = "wysokie"
    End Sub

    Private Sub HScrollBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HScrollBar2.ValueChanged
        ' The label is a percentage in steps of 20, so value 0 shows " 20 %" and value 4 shows "
        ' 100 %". The saved key gets the raw scrollbar value, not the percentage.
        TextBox11.Text = Str((HScrollBar2.Value + 1) * 20) + " %"
        CheckBox13.Checked = True
    End Sub

    Private Sub HScrollBar5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HScrollBar5.ValueChanged
        ' Position 0 stands for 16 bits per pixel and position 1 for 32. Button1_Click writes
        ' these same literals.
        If HScrollBar5.Value = 0 Then TextBox19.Text = "16"
        If HScrollBar5.Value = 1 Then TextBox19.Text = "32"
        CheckBox14.Checked = True
    End Sub



    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = Form1.Icon
        Dim x As String = "wersja_gry"
        Dim z As String = "gothic"
        Dim w As String = "1"
        ' Reads the game version with a default of "1". When the value is 1, the inventory column
        ' and row controls are disabled. Int raises an error if the buffer does not hold a number.
        Form1.GetPrivateProfileString(x, z, w, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        If Int(Form1.objResult.ToString) = 1 Then
            Me.CheckBox22.Enabled = False
            Me.CheckBox23.Enabled = False
            Me.HScrollBar11.Enabled = False
            Me.HScrollBar12.Enabled = False
        End If

        CheckBox1.Checked = False

        x = "ustawienia"
        w = "music"
        z = "-1"
        ' From here on, w holds the key and z holds the default, the reverse of the block above.
        Form1.GetPrivateProfileString(x, w, z, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        If Int(Form1.objResult.ToString) = 1 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If

        x = "OVERRIDES"
        w = "GAME.bloodDetail"
        z = "-1"
        Form1.GetPrivateProfileString(x, w, z, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        ' A result of -1 means the key is missing, because that is the default passed in.
        If Int(Form1.objResult.ToString) <> -1 Then
            CheckBox17.Checked = True
            ' The string is converted to the scrollbar's integer Value, and a number outside the
            ' scrollbar's range raises an error. Setting Value fires HScrollBar1_ValueChanged,
            ' which refreshes the label and ticks the checkbox again.
            HScrollBar1.Value = Form1.objResult.ToString
        Else
            CheckBox17.Checked = False
        End If

        x = "OVERRIDES"
        w = "PERFORMANCE.sightValue"
        z = "-1"
        Form1.GetPrivateProfileString(x, w, z, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        If Int(Form1.objResult.ToString) <> -1 Then
            CheckBox13.Checked = True
            HScrollBar2.Value = Form1.objResult.ToString
        Else
            CheckBox13.Checked = False
        End If

        x = "OVERRIDES"
        w = "VIDEO.zVidResFullscreenBPP"
        z = "-1"
        Form1.GetPrivateProfileString(x, w, z, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        If Int(Form1.objResult.ToString) <> -1 Then
            CheckBox14.Checked = True
            ' The string is compared with 32 as a number, so any stored depth other than 32
            ' selects the 16 position.
            If Form1.objResult.ToString = 32 Then
                HScrollBar5.Value = 1
            Else
                HScrollBar5.Value = 0
            End If
        Else
            CheckBox14.Checked = False
        End If

        x = "OVERRIDES"
        w = "GAME.skyEffects"
        z = "-1"
        Form1.GetPrivateProfileString(x, w, z, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        If Int(Form1.objResult.ToString) <> -1 Then
            CheckBox21.Checked = True
            HScrollBar10.Value = Form1.objResult.ToString
        Else
            CheckBox21.Checked = False
        End If

        x = "OVERRIDES"
        w = "GAME.invMaxColumns"
        z = "-1"
        Form1.GetPrivateProfileString(x, w, z, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        If Int(Form1.objResult.ToString) <> -1 Then
            CheckBox22.Checked = True
            ' Programmatically ticking this checkbox still works when the control was disabled
            ' above, so a stored value is loaded and saved again.
            HScrollBar11.Value = Form1.objResult.ToString
        Else
            CheckBox22.Checked = False
        End If

        x = "OVERRIDES"
        w = "GAME.invMaxRows"
        z = "-1"
        Form1.GetPrivateProfileString(x, w, z, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        If Int(Form1.objResult.ToString) <> -1 Then
            CheckBox23.Checked = True
            HScrollBar12.Value = Form1.objResult.ToString
        Else
            CheckBox23.Checked = False
        End If

        x = "OVERRIDES"
        w = "VIDEO.zVidResFullscreenX"
        z = "-1"
        Form1.GetPrivateProfileString(x, w, z, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        If Int(Form1.objResult.ToString) <> -1 Then
            CheckBox1.Checked = True
            ' Setting the width fires TextBox12_TextChanged, which may overwrite the height from
            ' the selected ratio. Reading the stored height after this step lets the file's value
            ' win.
            TextBox12.Text = Form1.objResult.ToString

            x = "OVERRIDES"
            w = "VIDEO.zVidResFullscreenY"
            z = "-1"
            Form1.GetPrivateProfileString(x, w, z, Form1.objResult, Form1.objResult.Capacity, Application.StartupPath + "\" + Form1.nazwa + ".ini")
            TextBox13.Text = Form1.objResult.ToString
        Else
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without writing anything, so all edits are dropped.
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim x, z, w As String
        ' CheckBox17, CheckBox13, CheckBox14, CheckBox21, CheckBox22, CheckBox23, CheckBox1
        If CheckBox17.Checked Then
            x = "OVERRIDES"
            w = "GAME.bloodDetail"
            ' Str gives a leading space, so value 2 is written as " 2".
            z = Str(HScrollBar1.Value)
            Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        End If

        If CheckBox13.Checked Then
            x = "OVERRIDES"
            w = "PERFORMANCE.sightValue"
            z = Str(HScrollBar2.Value)
            Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        End If

        ' Only positions 0 and 1 exist in HScrollBar5_ValueChanged, and each position writes its
        ' own literal depth.
        If CheckBox14.Checked Then
            If HScrollBar5.Value = 0 Then
                x = "OVERRIDES"
                w = "VIDEO.zVidResFullscreenBPP"
                z = "16"
                Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
            End If
            If HScrollBar5.Value = 1 Then
                x = "OVERRIDES"
                w = "VIDEO.zVidResFullscreenBPP"
                z = "32"
                Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
            End If

        End If

        If CheckBox21.Checked Then
            x = "OVERRIDES"
            w = "GAME.skyEffects"
            z = Str(HScrollBar10.Value)
            Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        End If
        If CheckBox22.Checked Then
            x = "OVERRIDES"
            w = "GAME.invMaxColumns"
            z = Str(HScrollBar11.Value)
            Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        End If
        If CheckBox23.Checked Then
            x = "OVERRIDES"
            w = "GAME.invMaxRows"
            z = Str(HScrollBar12.Value)
            Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        End If

        ' Both texts are written as they stand, with no numeric check. The height may carry the
        ' leading space from Str.
        If CheckBox1.Checked Then
            x = "OVERRIDES"
            w = "VIDEO.zVidResFullscreenX"
            z = TextBox12.Text
            Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")

            x = "OVERRIDES"
            w = "VIDEO.zVidResFullscreenY"
            z = TextBox13.Text
            Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        End If
        ' The music flag is written whether or not it changed, as "1" or "0", unlike the
        ' overrides, which are skipped when unticked.
        If CheckBox2.Checked Then
            x = "ustawienia"
            w = "music"
            z = "1"
            Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        Else
            x = "ustawienia"
            w = "music"
            z = "0"
            Form1.WritePrivateProfileString(x, w, z, Application.StartupPath + "\" + Form1.nazwa + ".ini")
        End If
        ' The message is shown once all writes have been issued, without looking at what the write
        ' calls return.
        MsgBox("Zapisano", , "Evrovan Tool Mod")
        Me.Close()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens Form3 through its default instance as a modeless window, so this form stays
        ' usable.
        Form3.Show()
    End Sub
End Class
