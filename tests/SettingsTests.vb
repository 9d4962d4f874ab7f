''' <summary>The settings screens, the macros, the delays and the top players list.</summary>
Public Class SettingsTests

    <Fact>
    Sub AMacroIsEditedByNumberSavedAndReadAgainAtTheNextStart()
        Dim form As Form1 = NewForm()
        ' NumericUpDown2 picks the macro, and the group title and text follow it. Switching to 3
        ' and back after Save shows the text was kept. Restarting in the same folder shows it was
        ' written to disk.
        form.MI_EditMacros.PerformClick()
        Assert.True(form.GroupBox_Macro.Enabled)
        form.NumericUpDown2.Value = 4
        Assert.Equal("Macro 4", form.GroupBox_Macro.Text)
        Assert.Equal("Macro 4", form.RichTextBox2.Text)
        form.RichTextBox2.Text = "Welcome" & vbLf & "Have fun"
        form.Button_SaveMacros.PerformClick()
        form.NumericUpDown2.Value = 3
        Assert.Equal("Macro 3", form.RichTextBox2.Text)
        form.NumericUpDown2.Value = 4
        Assert.Equal("Welcome" & vbLf & "Have fun", form.RichTextBox2.Text)
        form.Close()
        form = NewForm(Nothing, True)
        form.NumericUpDown2.Value = 4
        Assert.Equal("Welcome" & vbLf & "Have fun", form.RichTextBox2.Text)
        form.Close()
    End Sub

    <Fact>
    Sub AMacroIsSaidLineByLineOrESPdToTheNameGiven()
        ' Macro 2 has a blank line in the middle, yet the transcript holds only two Host lines.
        ' With CheckBox1 checked, macro 1 goes by ESP to the name in TextBox3.
        Dim form As Form1 = NewForm(New Dictionary(Of String, String) From {{"SlotsHost.file", "@~@0@~@@~@1@~@one@~@2@~@Welcome" & vbLf & vbLf & "Have fun@~@3@~@"}})
        form.Button_macro2.PerformClick()
        Assert.Equal("Host: Welcome" & vbLf & "Host: Have fun" & vbLf, Transcript())
        form.CheckBox1.Checked = True
        form.TextBox3.Text = "Anna"
        form.Button_macro1.PerformClick()
        Assert.EndsWith("ESP to Anna: one" & vbLf, Transcript())
        form.Close()
    End Sub

    <Fact>
    Sub ChangedOddsArePutToUseAndSavedOnExit()
        Dim form As Form1 = NewForm()
        form.MI_Editodds.PerformClick()
        Assert.True(form.GB_PayOutOdds.Visible)
        ' Choosing the original mode enables its panel. Exit puts ReelOdds15's 200 into the strip
        ' and writes it to SlotsHost.sof.
        form.RB_OldOdds.PerformClick()
        Assert.True(form.Panel_OldOdds.Enabled)
        form.ReelOdds15.Value = 200
        form.Button_oddsExit.PerformClick()
        Assert.False(form.GB_PayOutOdds.Visible)
        Assert.Equal(200, Form1.OddsReel.Count(Function(reel) reel = 15))
        Assert.Contains(vbLf & "Odds15 = 200" & vbLf, File.ReadAllText("SlotsHost.sof"))
        Assert.Contains(vbLf & "Old Odds = True" & vbLf, File.ReadAllText("SlotsHost.sof"))
        form.Close()
    End Sub

    <Fact>
    Sub TheNewOddsModeSpinsAfterTheOddsWereLoweredInTheOriginalMode()
        Dim form As Form1 = StartedForm()
        form.MI_Editodds.PerformClick()
        form.RB_OldOdds.PerformClick()
        ' All fifteen ReelOdds controls are set to 1 in the original mode. The new mode chosen
        ' afterwards must still deliver a first spin to both players.
        For i As Integer = 0 To 14
            CType(form.Controls.Find("ReelOdds" & i, True).Single(), NumericUpDown).Value = 1
        Next
        form.RB_NewOdds.PerformClick()
        form.Button_oddsExit.PerformClick()
        Say("ESP from Anna: register me!", "ESP from Bob: register me!")
        form.Button_GetRegs.PerformClick()
        form.NUD_Countdown.Value = 0
        form.Button_NextRound.PerformClick()
        Assert.Contains("ESP to Anna: FIRST:", Transcript())
        Assert.Contains("ESP to Bob: FIRST:", Transcript())
        form.Close()
    End Sub

    <Fact>
    Sub SettingsAreSavedToAndLoadedFromAChosenFile()
        Dim form As Form1 = NewForm()
        form.MI_Editodds.PerformClick()
        form.NUD_ActivationCost.Value = 55
        ' AnswerFileDialog makes Driver's timer type the file name into the next Save or Open
        ' dialog. Changing the value to 77 before loading proves that 55 came from the file.
        AnswerFileDialog("mine.sof")
        form.Button_SavePayouts.PerformClick()
        Assert.Contains(vbLf & "Activation Cost = 55" & vbLf, File.ReadAllText("mine.sof"))
        form.NUD_ActivationCost.Value = 77
        AnswerFileDialog("mine.sof")
        form.Button_LoadPayouts.PerformClick()
        Assert.Equal(55, form.NUD_ActivationCost.Value)
        form.Close()
    End Sub

    <Fact>
    Sub GeneralSettingsAreSavedOnExitAndKeptForTheNextStart()
        Dim form As Form1 = NewForm()
        form.MI_GeneralSettings.PerformClick()
        ' Child index 0 is the topmost control. Settings come to the front, and on exit the
        ' regular group is back on top.
        Assert.Equal(0, form.Controls.GetChildIndex(form.GB_GenSettings))
        form.NUD_ListTopPlayers.Value = 5
        form.NUD_NumberOfRounds.Value = 9
        form.ESPdelay_num.SelectedIndex = 10
        form.Button_ExitSettings.PerformClick()
        Assert.Equal(0, form.Controls.GetChildIndex(form.Group_regular))
        Assert.Equal("List Top 5 Players", form.MI_ListTopPlayers.Text)
        form.Close()
        ' Restarting in the same folder checks that the rounds, the top-players count and the ESP
        ' delay were all written out on exit.
        form = NewForm(Nothing, True)
        Assert.Equal(9, form.NUD_NumberOfRounds.Value)
        Assert.Equal("List Top 5 Players", form.MI_ListTopPlayers.Text)
        Assert.Equal(10, form.ESPdelay_num.SelectedIndex)
        form.Close()
    End Sub

    <Fact>
    Sub TheDelaysAreTheSecondsTheChosenItemsName()
        Dim form As Form1 = NewForm()
        ' In these three cases, the delay in milliseconds is (index + 1) × 100. For example, index
        ' 6 gives 700.
        form.delay_num.SelectedIndex = 0
        Assert.Equal(100, Form1.interval)
        form.delay_num.SelectedIndex = 9
        Assert.Equal(1000, Form1.interval)
        form.ESPdelay_num.SelectedIndex = 6
        Assert.Equal(700, Form1.ESPinterval)
        form.Close()
    End Sub

    <Fact>
    Sub TheTopPlayersOfTheDayAreSaidWithTheirPoints()
        Dim form As Form1 = NewForm()
        ' With no points yet, the error box is closed by the OK answer NewForm set up, and its
        ' text is captured in Boxes.
        form.MI_ListTopPlayers.PerformClick()
        Assert.Equal("Error, No Points to Say", Boxes.Single())
        form.Button_pointsday.PerformClick()
        For Each player In New String() {"Anna=30", "Bob=80", "Cleo=50"}
            form.TB_pointsmanual.Text = player.Split("="c)(0)
            form.NUD_manualadd.Value = player.Split("="c)(1)
            form.Button_addpoints.PerformClick()
        Next
        ' Only the top two are said, highest first, so Anna's 30 is left out. \r? allows a
        ' carriage return after each points line.
        form.NUD_ListTopPlayers.Value = 2
        form.Button_ExitSettings.PerformClick()
        form.MI_ListTopPlayers.PerformClick()
        Assert.Matches("Host: Todays Top 2 Players\nHost: Bob = 80\r?\nHost: Cleo = 50\r?\nHost:  \+\+ End of Points \+\+ \n$", SaidSince("Host: Todays Top"))
        form.Close()
    End Sub

End Class
