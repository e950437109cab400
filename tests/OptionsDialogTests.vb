''' <summary>
''' Drives the options dialog as a user would: each test writes an INI, opens the dialog through
''' Form1's button, sets controls and checks labels, tick boxes and, after Zapisz or Anuluj, the
''' file. A key found in the INI ticks its box on opening, and a ticked box marks a key to be
''' written.
''' </summary>
Public Class OptionsDialogTests
    Inherits FormTest

    <Fact>
    Public Sub OpeningShowsEveryKeyTheIniHolds()
        WriteIni("[wersja_gry]", "gothic=2", "[ustawienia]", "music=1", "[OVERRIDES]",
                 "GAME.bloodDetail=1", "PERFORMANCE.sightValue=4", "VIDEO.zVidResFullscreenBPP=32",
                 "GAME.skyEffects=1", "GAME.invMaxColumns=5", "GAME.invMaxRows=6",
                 "VIDEO.zVidResFullscreenX=1920", "VIDEO.zVidResFullscreenY=1200")
        Dim options = OpenOptions()
        Assert.True(options.Visible)
        Assert.True(options.CheckBox17.Checked)
        Assert.Equal("minimalne", options.TextBox9.Text)
        Assert.True(options.CheckBox13.Checked)
        ' Each sight step is 20 %: the value 4 read here shows 100 %, and the slider at 9 shows
        ' 200 %.
        Assert.Equal(" 100 %", options.TextBox11.Text)
        Assert.True(options.CheckBox14.Checked)
        Assert.Equal("32", options.TextBox19.Text)
        Assert.True(options.CheckBox21.Checked)
        Assert.Equal("TAK", options.TextBox23.Text)
        ' With gothic=2 under [wersja_gry] the inventory boxes and sliders stay enabled; the next
        ' test shows them disabled when that section is absent.
        Assert.True(options.CheckBox22.Checked And options.CheckBox22.Enabled And options.HScrollBar11.Enabled)
        Assert.Equal(" 5", options.TextBox24.Text)
        Assert.True(options.CheckBox23.Checked And options.CheckBox23.Enabled And options.HScrollBar12.Enabled)
        Assert.Equal(" 6", options.TextBox25.Text)
        Assert.True(options.CheckBox1.Checked)
        Assert.Equal({"1920", "1200"}, {options.TextBox12.Text, options.TextBox13.Text})
        Assert.True(options.CheckBox2.Checked)
    End Sub

    <Fact>
    Public Sub AbsentKeysLeaveTheirBoxesClearAndAnAbsentVersionLocksTheInventory()
        WriteIni("[OVERRIDES]", "VIDEO.zVidResFullscreenBPP=24")
        Dim options = OpenOptions()
        Assert.True(options.CheckBox14.Checked)
        ' BPP 24 still ticks its box but puts the slider at 0, while the slider at 1 shows 32.
        Assert.Equal(0, options.HScrollBar5.Value)
        For Each box In {options.CheckBox17, options.CheckBox13, options.CheckBox21, options.CheckBox22, options.CheckBox23, options.CheckBox1, options.CheckBox2}
            Assert.False(box.Checked, box.Text)
        Next
        Assert.False(options.CheckBox22.Enabled Or options.CheckBox23.Enabled Or options.HScrollBar11.Enabled Or options.HScrollBar12.Enabled)
    End Sub

    <Fact>
    Public Sub SlidersSetTheirLabelsAndTheWidthGivesTheHeightOfTheRatio()
        Dim options = OpenOptions()
        options.HScrollBar1.Value = 2
        options.HScrollBar2.Value = 9
        options.HScrollBar5.Value = 1
        options.HScrollBar10.Value = 1
        options.HScrollBar11.Value = 7
        options.HScrollBar12.Value = 8
        Assert.Equal({"średnie", " 200 %", "32", "TAK", " 7", " 8"},
                     {options.TextBox9.Text, options.TextBox11.Text, options.TextBox19.Text, options.TextBox23.Text, options.TextBox24.Text, options.TextBox25.Text})
        ' Moving a slider ticks its box, so the moved setting will be saved.
        Assert.True(options.CheckBox17.Checked And options.CheckBox13.Checked And options.CheckBox14.Checked And options.CheckBox21.Checked And options.CheckBox22.Checked And options.CheckBox23.Checked)

        options.RadioButton3.Checked = True
        options.TextBox12.Text = "1680"
        ' With RadioButton3 the height is 1680 × 10 / 16 = 1050; RadioButton1 gives 1680 × 9 / 16
        ' = 945 and RadioButton2 gives 1680 × 3 / 4 = 1260, so the height follows both the width
        ' and the chosen ratio.
        Assert.Equal(" 1050", options.TextBox13.Text)
        Assert.True(options.CheckBox1.Checked)
        options.RadioButton1.Checked = True
        Assert.Equal(" 945", options.TextBox13.Text)
        options.RadioButton2.Checked = True
        Assert.Equal(" 1260", options.TextBox13.Text)
        options.TextBox12.Text = ""
        ' An empty or non-numeric width leaves the last height in place.
        Assert.Equal(" 1260", options.TextBox13.Text)
        options.TextBox12.Text = "1680x"
        Assert.Equal(" 1260", options.TextBox13.Text)
    End Sub

    <Fact>
    Public Sub ZapiszWritesTheTickedSettingsAndMusicAndLeavesTheRest()
        WriteIni("; ustawienia modyfikacji", "[OVERRIDES]", "GAME.bloodDetail=2", "GAME.skyEffects=0", "",
                 "[inne]", "klucz=wartosc", "[ustawienia]", "music=1")
        Dim options = OpenOptions()
        options.CheckBox17.Checked = False
        options.HScrollBar2.Value = 4
        options.TextBox12.Text = "800"
        options.CheckBox2.Checked = False
        ' Armed before the click, because the modal box blocks PerformClick until the timer closes
        ' it.
        AnswerMessageBox()
        options.Button1.PerformClick()
        Assert.Equal("Evrovan Tool Mod: Zapisano", LastMessage)
        Assert.False(options.Visible)
        ' Unticked blood keeps its 2, ticked values are written with a leading space, new keys
        ' join the end of [OVERRIDES] before the blank line, height 600 is 800 × 3 / 4, music
        ' turns 0, and the comment and [inne] stay as they were.
        Assert.Equal({"; ustawienia modyfikacji", "[OVERRIDES]", "GAME.bloodDetail=2", "GAME.skyEffects= 0",
                      "PERFORMANCE.sightValue= 4", "VIDEO.zVidResFullscreenX=800", "VIDEO.zVidResFullscreenY= 600", "",
                      "[inne]", "klucz=wartosc", "[ustawienia]", "music=0"}, IO.File.ReadAllLines(IniPath))
    End Sub

    <Fact>
    Public Sub AnulujClosesAndWritesNothing()
        WriteIni("[OVERRIDES]", "GAME.bloodDetail=2")
        Dim options = OpenOptions()
        ' A changed slider that Anuluj discards leaves the file line for line as written.
        options.HScrollBar1.Value = 0
        options.Button2.PerformClick()
        Assert.False(options.Visible)
        Assert.Equal({"[OVERRIDES]", "GAME.bloodDetail=2"}, IO.File.ReadAllLines(IniPath))
    End Sub
End Class
