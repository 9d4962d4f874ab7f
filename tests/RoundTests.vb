Imports System.Text.RegularExpressions

''' <summary>Playing rounds: registrations, the two spins with their holds, and File > Recover.</summary>
Public Class RoundTests

    ''' <summary>Round 1 started, with Anna, Bob and Cleo registered by ESP.</summary>
    Private Shared Function ThreePlayers() As Form1
        ' Setting the countdown to 0 makes NextRound spin at once, instead of saying the seconds
        ' first.
        Dim form As Form1 = StartedForm()
        form.NUD_Countdown.Value = 0
        ' Bob's capitalised phrase still registers him. Cleo says the phrase both in the room and
        ' by ESP, and the first test below checks that she is listed only once.
        Say("ESP from Anna: register me!", "ESP from Bob: Register Me!", "Cleo: register me!", "ESP from Cleo: register me!")
        form.Button_GetRegs.PerformClick()
        Return form
    End Function

    ''' <summary>
    ''' Joins reel cells 1 to 3 of a player's row with commas, so ",," means all three reels are
    ''' empty.
    ''' </summary>
    Private Shared Function Reels(ByVal form As Form1, ByVal name As String) As String
        Dim item As ListViewItem = Row(form, name)
        Return item.SubItems(1).Text & "," & item.SubItems(2).Text & "," & item.SubItems(3).Text
    End Function

    Private Shared Function DayPoints(ByVal form As Form1, ByVal name As String) As Integer
        ' Reads "name = points" from RTB_pointsday. (?m) lets ^ match at each line start, and the
        ' optional minus lets a negative total match.
        Return Regex.Match(form.RTB_pointsday.Text, "(?m)^" & name & " = (-?\d+)").Groups(1).Value
    End Function

    <Fact>
    Sub AWholeRoundFromRegistrationsToTheNextRound()
        Dim form As Form1 = ThreePlayers()
        Assert.Equal(New String() {"Anna", "Bob", "Cleo"}, form.ListView1.Items.Cast(Of ListViewItem).Select(Function(item) item.Text).ToArray())

        form.Button_NextRound.PerformClick()
        Dim first As String = SaidSince("Host: Activating your machine..one moment please..")
        ' Each of the three players gets one FIRST line with three two-digit reels and 2900
        ' credits. \w+ accepts any name, so the count of 3 is what ties the lines to the players.
        Assert.Equal(3, Regex.Matches(first, "ESP to \w+: FIRST:xxx\d\dxxx\d\dxxx\d\d:xx2900x").Count)
        Assert.Equal(2900, DayPoints(form, "Cleo"))
        Assert.Equal("2nd Spin", form.Button_NextRound.Text)
        ' NextRound stays off until the holds are checked. Button_GetRegs now reads holds, and all
        ' three players start as left to hold.
        Assert.False(form.Button_NextRound.Enabled)
        Assert.Equal("Get Holds", form.Button_GetRegs.Text)
        Assert.Equal("Left To Hold = 3", form.Label_lefttohold.Text)

        ' A hold is three 0/1 digits, where 1 keeps that reel. Bob holding nothing still counts as
        ' an answer, so 3 - 2 = 1 is left.
        Say("ESP from Anna: i hold 1 0 1", "ESP from Bob: i hold 0 0 0")
        form.Button_GetRegs.PerformClick()
        Assert.Equal("101", Row(form, "Anna").SubItems(4).Text)
        Assert.Equal("Left To Hold = 1", form.Label_lefttohold.Text)

        ' Cleo holds her first reel by hand.
        Row(form, "Cleo").Selected = True
        ' Selecting a row puts the name into TB_ManualHoldsAvie. The reel label must show a value
        ' before clicking it means anything.
        Assert.Equal("Cleo", form.TB_ManualHoldsAvie.Text)
        Assert.NotEqual("", form.Label_Reel1.Text)
        ' Labels have no PerformClick, so Driver.Click raises OnClick directly. Marking only reel
        ' 1 gives "100" after Update Holds.
        Click(form.Label_Reel1)
        form.Button_UpdateHolds.PerformClick()
        Assert.Equal("100", Row(form, "Cleo").SubItems(4).Text)

        form.Button_CheckHolds.PerformClick()
        Assert.True(form.Button_NextRound.Enabled)
        ' The reels are taken before the final spin, so the reels each player held can be compared
        ' after it.
        Dim anna As String = Reels(form, "Anna"), cleo As String = Reels(form, "Cleo")

        form.Button_NextRound.PerformClick()
        ' Anna held reels 1 and 3, so columns 0 and 2 must not change. Her free reel may or may
        ' not change, so it is not checked.
        Assert.Equal(anna.Split(","c)(0), Reels(form, "Anna").Split(","c)(0))
        Assert.Equal(anna.Split(","c)(2), Reels(form, "Anna").Split(","c)(2))
        Assert.Equal(cleo.Split(","c)(0), Reels(form, "Cleo").Split(","c)(0))
        Dim final As String = SaidSince("Host:  ** Sending Final Spins ** ")
        For Each name In New String() {"Anna", "Bob", "Cleo"}
            ' The final credits are the day's, with what the spin won added.
            Dim won As Match = Regex.Match(form.RTB_pointsround.Text, "(?m)^" & name & " = (\d+)")
            Dim credits As Integer = 2900 + If(won.Success, CInt(won.Groups(1).Value), 0)
            Assert.Equal(credits, DayPoints(form, name))
            Assert.Matches("ESP to " & name & ": FINAL:xxx\d\dxxx\d\dxxx\d\d:xx" & credits & "x", final)
        Next
        Assert.Equal("Next Round", form.Button_NextRound.Text)
        Assert.True(form.Button_NextRound.Enabled)

        ' The next round empties the reel and hold cells but keeps the players listed.
        form.Button_NextRound.PerformClick()
        Assert.Contains(vbLf & "Host: Starting round 2 of 15" & vbLf, Transcript())
        Assert.Equal(",,", Reels(form, "Anna"))
        Assert.Equal("", Row(form, "Anna").SubItems(4).Text)
        Assert.Equal("1st Spin", form.Button_NextRound.Text)
        form.Close()
    End Sub

    <Fact>
    Sub EncryptedSpinsReachEachOfSixPlayers()
        Dim form As Form1 = StartedForm()
        ' With CB_EncryptNoneAuto checked, registration takes "slots card active", and the spins
        ' go out as FirstSpin and LastSpin lines instead of FIRST and FINAL. Six players check
        ' that every one of them gets both lines.
        form.CB_EncryptNoneAuto.Checked = True
        Dim names() As String = {"Anna", "Bob", "Cleo", "Dora", "Eve", "Finn"}
        For Each name In names
            Say("ESP from " & name & ": slots card active")
        Next
        form.Button_GetRegs.PerformClick()
        PlayRound(form)
        Dim said As String = SaidSince("Host: Activating your machine")
        For Each name In names
            Assert.Contains("ESP to " & name & ": FirstSpin:", said)
            Assert.Contains("ESP to " & name & ": LastSpin:", said)
        Next
        form.Close()
    End Sub

    <Fact>
    Sub TheCountdownSaysTheSecondsLeftAndThenSpins()
        Dim form As Form1 = ThreePlayers()
        form.NUD_Countdown.Value = 2
        ' Right after the click with a 2-second countdown, NextRound is disabled and nothing about
        ' activating has been said yet.
        form.Button_NextRound.PerformClick()
        Assert.False(form.Button_NextRound.Enabled)
        Assert.DoesNotContain("Activating", SaidSince("Host: Starting round 1"))
        ' The countdown advances only while Windows messages are pumped, so the test runs DoEvents
        ' until the first spin arrives. It gives up after 8 seconds rather than hang.
        Dim giveUp As Date = Now.AddSeconds(8)
        Do While form.Button_NextRound.Text <> "2nd Spin" And Now < giveUp
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' The seconds must be said in order, each on its own line, with the spin coming straight
        ' after "1...".
        Assert.Matches("Host: 2\.\.\.\nHost: 1\.\.\.\nHost: Activating your machine", SaidSince("Host: Starting round 1"))
        form.Close()
    End Sub

    <Fact>
    Sub AskForRegsAsksForThePhraseThatGetRegsTakesInEachMode()
        Dim form As Form1 = StartedForm()
        ' Ask for Regs says the phrase of the current mode. With encryption on, Get Regs takes
        ' only Bob's "slots card active" and ignores Anna's "register me!".
        form.Button_AskForRegs.PerformClick()
        Assert.Contains("register me!", SaidSince("Host: Registration is open for round 1"))
        form.CB_EncryptNoneAuto.Checked = True
        form.Button_AskForRegs.PerformClick()
        Assert.Contains("slots card active", SaidSince("Host: Registration is open for round 1"))
        Say("ESP from Anna: register me!", "ESP from Bob: slots card active")
        form.Button_GetRegs.PerformClick()
        Assert.Equal("Bob", form.ListView1.Items.Cast(Of ListViewItem).Single().Text)
        form.Close()
    End Sub

    <Fact>
    Sub RecoverCarriesOnTheGameAfterANewStartOfTheProgram()
        Dim form As Form1 = ThreePlayers()
        form.Button_NextRound.PerformClick()
        Dim bob As String = Reels(form, "Bob")
        form.Close()

        ' The same folder and transcript are kept, but the shared fields are reset and hostname
        ' becomes "Unknown". Everything asserted next must therefore come back through Recover.
        form = NewForm(Nothing, True)
        form.MI_Recover.PerformClick()
        Assert.Equal("Host", Form1.hostname)
        Assert.Equal("Round 1 of 15", form.Label_RoundNumber.Text)
        Assert.Equal("2nd Spin", form.Button_NextRound.Text)
        Assert.Equal("Get Holds", form.Button_GetRegs.Text)
        Assert.Equal("Left To Hold = 3", form.Label_lefttohold.Text)
        Assert.Equal(3, form.ListView1.Items.Count)
        Assert.Equal(bob, Reels(form, "Bob"))
        Assert.Equal(2900, DayPoints(form, "Anna"))

        ' Bob holds all three reels, so his reels must match the ones from before the restart.
        ' Override lets the final spin run even though Anna and Cleo sent no holds.
        Say("ESP from Bob: i hold 1 1 1")
        form.NUD_Countdown.Value = 0
        form.MI_OverRideCheck.PerformClick()
        form.Button_NextRound.PerformClick()
        Assert.Equal(bob, Reels(form, "Bob"))
        Assert.Contains("ESP to Bob: FINAL:", SaidSince("Host:  ** Sending Final Spins ** "))
        form.Close()
    End Sub

    <Fact>
    Sub HoldsCountOnlyFromListedPlayersAndOnlyInNoughtsAndOnes()
        Dim form As Form1 = ThreePlayers()
        ' A hold said before the first spin must not count. After the spin, Anna's row is checked
        ' as still empty.
        Say("ESP from Anna: i hold 1 1 1")
        form.Button_NextRound.PerformClick()
        ' Zed is not listed and gains no row, Anna's "2" is not a 0 or 1, and Cleo's hold is not
        ' an ESP. Only Bob's hold is taken.
        Say("ESP from Zed: i hold 1 1 1", "ESP from Anna: i hold 1 2 1", "Cleo: i hold 1 1 1")
        ' The chat's last line may have no line feed yet.
        File.AppendAllText("vzchat.txt", "ESP from Bob: i hold 1 1 1")
        form.Button_CheckHolds.PerformClick()
        Assert.Equal(3, form.ListView1.Items.Count)
        Assert.Equal("", Row(form, "Anna").SubItems(4).Text)
        Assert.Equal("111", Row(form, "Bob").SubItems(4).Text)
        Assert.Equal("Left To Hold = 2", form.Label_lefttohold.Text)
        Assert.False(form.Button_NextRound.Enabled)
        ' Check Holds names each player still to hold, one per line, then asks for holds again.
        Assert.Contains("Host: Anna" & vbLf & "Host: Cleo" & vbLf & "Host: Please Send in your holds now", SaidSince("Host: Checking everyone"))
        form.Close()
    End Sub

    <Fact>
    Sub ADeletedPlayerStaysOutAtTheNextGetRegs()
        Dim form As Form1 = ThreePlayers()
        Row(form, "Bob").Selected = True
        ' Delete Player asks first. Answering Yes removes Bob, and his older registration still in
        ' the chat does not bring him back.
        AnswerBoxes(DialogResult.Yes)
        form.MI_DeletePlayer.PerformClick()
        ' The chat's last line may have no line feed yet.
        File.AppendAllText("vzchat.txt", "ESP from Dora: register me!")
        form.Button_GetRegs.PerformClick()
        Assert.Equal(New String() {"Anna", "Cleo", "Dora"}, form.ListView1.Items.Cast(Of ListViewItem).Select(Function(item) item.Text).ToArray())
        Assert.DoesNotContain("Bob", form.RTB_pointsday.Text)
        form.Close()
    End Sub

    <Fact>
    Sub ALateJoinerStartsWithTheCreditsLessTheRoundsMissed()
        ' With activation cost 250, Bob joins at round 2 with 2750 credits. The next spin takes
        ' 250 more: 2750 - 250 = 2500.
        Dim form As Form1 = StartedForm()
        form.NUD_Countdown.Value = 0
        form.NUD_ActivationCost.Value = 250
        Say("ESP from Anna: register me!")
        form.Button_GetRegs.PerformClick()
        PlayRound(form)
        form.Button_NextRound.PerformClick()
        Say("ESP from Bob: register me!")
        form.Button_GetRegs.PerformClick()
        Assert.Equal(2750, DayPoints(form, "Bob"))
        form.Button_NextRound.PerformClick()
        Assert.Equal(2500, DayPoints(form, "Bob"))
        form.Close()
    End Sub

End Class
