''' <summary>Starting the program and the game, and the rounds of a game.</summary>
Public Class GameTests

    ''' <summary>
    ''' Wraps one file name and its text in the dictionary NewForm takes, so a test can put a single
    ''' file into the new folder before the form starts.
    ''' </summary>
    Private Shared Function Files(ByVal name As String, ByVal text As String) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {{name, text}}
    End Function

    <Fact>
    Sub TheWindowOpensAndMakesOrReadsItsMacrosFile()
        ' NewForm starts in an empty temporary folder holding only vzchat.txt, so SlotsHost.file
        ' must be created by the form itself. Only the start of its default contents is checked.
        Dim form As Form1 = NewForm()
        Assert.True(form.Visible)
        Assert.StartsWith("@~@0@~@Macro 0@~@1@~@Macro 1@~@2@~@", File.ReadAllText("SlotsHost.file"))
        form.Close()
        ' Here SlotsHost.file exists before the form starts. Its "Welcome all" entry showing in
        ' RichTextBox2 proves the file is read rather than overwritten with defaults.
        form = NewForm(Files("SlotsHost.file", "@~@0@~@@~@1@~@Welcome all@~@2@~@Bye@~@3@~@"))
        Assert.Equal("Welcome all", form.RichTextBox2.Text)
        form.Close()
    End Sub

    <Fact>
    Sub StartLearnsTheHostsNameFromTheChatAndStartsRoundOne()
        ' NewForm sets hostname to "Unknown" before the form starts. Seeing "Host" here therefore
        ' proves that Start learnt the name from the chat.
        Dim form As Form1 = StartedForm()
        Assert.Equal("Host", Form1.hostname)
        ' A line feed on both sides makes the match a whole transcript line, so a longer line
        ' holding the same words would not pass.
        Assert.Contains(vbLf & "Host: Starting round 1 of 15" & vbLf, Transcript())
        Assert.Equal("Round 1 of 15", form.Label_RoundNumber.Text)
        Assert.Equal("1st Spin", form.Button_NextRound.Text)
        Assert.True(form.Button_GetRegs.Enabled)
        form.Close()
    End Sub

    <Fact>
    Sub AboutOpensAndItsCloseEnablesTheFormAgain()
        Dim form As Form1 = NewForm()
        form.MI_About.PerformClick()
        Dim box As About = Application.OpenForms.OfType(Of About).Single()
        Assert.False(form.Enabled)
        Assert.Contains("v1.05", box.Label_About.Text)
        box.Button_AboutOK.PerformClick()
        Assert.True(form.Enabled)
        form.Close()
    End Sub

    <Fact>
    Sub ASettingsFileWithChangedValuesLoadsIntoTheControlsAndTheOriginalOddsStrip()
        ' Only some keys are given. The ones asserted below must reach their controls, and the
        ' remaining keys keep whatever the form starts with.
        Dim form As Form1 = NewForm(Files("SlotsHost.sof", "SlotsHoster Settings File" & vbLf & "Odds3 = 20" & vbLf & "Odds15 = 50" & vbLf &
            "PayOuts12 = 9000" & vbLf & "Activation Cost = 250" & vbLf & "No Of Rounds = 5" & vbLf & "List Top # = 7" & vbLf &
            "Use Wild = Unchecked" & vbLf & "Custom NoWinners = No luck 4 you" & vbLf & "Old Odds = True" & vbLf))
        Assert.Equal(20, form.ReelOdds3.Value)
        Assert.Equal(9000, form.NUD_Payout12.Value)
        Assert.Equal(250, form.NUD_ActivationCost.Value)
        Assert.False(form.CB_WildReel.Checked)
        Assert.Equal("No luck 4 you", form.TB_NoWinners.Text)
        Assert.Equal("Round 0 of 5", form.Label_RoundNumber.Text)
        Assert.Equal("List Top 7 Players", form.MI_ListTopPlayers.Text)
        ' The original mode's strip holds No Winner (15) too, as often as its control says.
        Assert.True(form.RB_OldOdds.Checked)
        ' The expected length works out as 120 - 4 + 20 + 50 = 186. The two counts below must
        ' equal the file's Odds15 and Odds3 values exactly.
        Assert.Equal(120 - 4 + 20 + 50, Form1.OddsReel.Length)
        Assert.Equal(50, Form1.OddsReel.Count(Function(reel) reel = 15))
        Assert.Equal(20, Form1.OddsReel.Count(Function(reel) reel = 3))
        form.Close()
    End Sub

    <Fact>
    Sub TheNewOddsStripFillsThe120PlacesItsSpinsDrawFromWithoutNoWinner()
        ' Odds15 is set to 30 here, yet the new mode must still leave value 15 out of all 120
        ' places.
        Dim form As Form1 = NewForm(Files("SlotsHost.sof", "SlotsHoster Settings File" & vbLf & "Odds15 = 30" & vbLf & "Old Odds = False" & vbLf))
        Assert.True(form.RB_NewOdds.Checked)
        Assert.Equal(120, Form1.OddsReel.Length)
        Assert.DoesNotContain(15, Form1.OddsReel)
        Assert.Equal(15, Form1.OddsReel.Count(Function(reel) reel = 14))
        form.Close()
    End Sub

    <Fact>
    Sub RegistrationClosesAtItsRoundAndTheGameEndsAfterTheLastRound()
        Dim form As Form1 = NewForm()
        ' With two rounds, and registration closing at round 2, the test can see registration
        ' switch off and the game end in few clicks.
        form.NUD_NumberOfRounds.Value = 2
        form.NUD_CloseAtRound.Value = 2
        form.Button_Start.PerformClick()
        Assert.True(form.Button_AskForRegs.Enabled)
        PlayRound(form)
        ' PlayRound leaves the form after round 1's final spin. One more NextRound click is needed
        ' to start round 2.
        form.Button_NextRound.PerformClick()
        Assert.Equal("Round 2 of 2", form.Label_RoundNumber.Text)
        Assert.False(form.Button_AskForRegs.Enabled)
        Assert.False(form.Button_GetRegs.Enabled)
        PlayRound(form)
        ' Past the last round, the same click ends the game instead. RoundNumber stays at 2, and
        ' "Game Over" is said after round 2's start line.
        form.Button_NextRound.PerformClick()
        Assert.Equal(2, Form1.RoundNumber)
        Assert.Contains("Game Over", SaidSince("Host: Starting round 2 of 2"))
        Assert.False(form.Button_NextRound.Enabled)
        form.Close()
    End Sub

End Class
