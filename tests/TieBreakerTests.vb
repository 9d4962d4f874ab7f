Imports System.Text.RegularExpressions

''' <summary>The tie breaker on the day's points.</summary>
Public Class TieBreakerTests

    ''' <summary>A started game whose day points are given by hand, with the tie breaker open.</summary>
    Private Shared Function DayPoints(ByVal ParamArray players() As String) As Form1
        Dim form As Form1 = StartedForm()
        form.Button_pointsday.PerformClick()
        For Each player In players
            ' Each argument is split on "=" into a name and a points value, so "Anna=500" adds 500
            ' points for Anna; an argument without "=" would fail on index 1.
            form.TB_pointsmanual.Text = player.Split("="c)(0)
            form.NUD_manualadd.Value = player.Split("="c)(1)
            form.Button_addpoints.PerformClick()
        Next
        ' The tie breaker group must be enabled before any test can use its buttons, so this is
        ' checked once here rather than in each test.
        form.Button_TieBreaker.PerformClick()
        Assert.True(form.GB_TieBreaker.Enabled)
        Return form
    End Function

    Private Shared Function Listed(ByVal form As Form1) As String
        ' Gives every listed player, then " checked ", then the checked players, so Anna, Bob and
        ' Cleo listed with only Anna checked reads "Anna,Bob,Cleo checked Anna".
        Return String.Join(",", form.CheckedListBox1.Items.Cast(Of String)) & " checked " & String.Join(",", form.CheckedListBox1.CheckedItems.Cast(Of String))
    End Function

    <Fact>
    Sub AThreeWayTieIsBrokenFromTheStartToTheWinnerSaid()
        ' Dora's 100 points are below the shared top score of 500, so only the three players on
        ' 500 should be listed.
        Dim form As Form1 = DayPoints("Anna=500", "Bob=500", "Cleo=500", "Dora=100")
        form.Button_StartTie.PerformClick()
        Assert.Equal("Anna,Bob,Cleo checked ", Listed(form))
        Assert.Contains("Host: Tie Breaker between Anna, Bob, Cleo" & vbLf & "Host: Please ESP me a number from 1 to 100", Transcript())
        Say("ESP from Anna: 40", "ESP from Bob: 70")
        form.Button_GetNumbers.PerformClick()
        ' Cleo stays unchecked because no pick from her was given, and picking the number stays
        ' disabled until every tied player has a pick.
        Assert.Equal("Anna,Bob,Cleo checked Anna,Bob", Listed(form))
        Assert.False(form.Button_PickNumber.Enabled)
        form.MI_AutoFill.PerformClick()
        ' Cleo's number is only known from the host's message, so it is read back from the
        ' transcript.
        Dim cleo As Integer = Regex.Match(Transcript(), "Host: Cleo has been given the number (\d+)").Groups(1).Value
        Assert.True(form.Button_PickNumber.Enabled)
        form.Button_PickNumber.PerformClick()
        Dim drawn As Integer = Regex.Match(Transcript(), "Host: The number is (\d+)").Groups(1).Value
        Dim picks As New Dictionary(Of String, Integer) From {{"Anna", 40}, {"Bob", 70}, {"Cleo", cleo}}
        ' Keeps every player whose distance to the drawn number equals the smallest distance, so
        ' with 55 drawn and picks 40, 70 and 70 both Anna and Cleo are 15 away and both are kept.
        Dim nearest = picks.Where(Function(pick) Math.Abs(pick.Value - drawn) = picks.Values.Min(Function(value) Math.Abs(value - drawn))).Select(Function(pick) pick.Key).ToArray()
        ' The drawn number is only known after the draw, so both a single winner and a shared
        ' nearest distance are accepted.
        If nearest.Length = 1 Then
            Assert.EndsWith("Host: The Winner of the Tie Breaker is " & nearest(0) & vbLf, Transcript())
            Assert.Contains("Winner " & nearest(0), form.RTB_TieBreaker.Text)
        Else
            Assert.Contains(String.Join(", ", nearest) & " are equally near and pick again", Transcript())
        End If
        form.Close()
    End Sub

    <Fact>
    Sub WithoutATieThereIsNothingToBreak()
        Dim form As Form1 = DayPoints("Anna=500", "Bob=400")
        form.Button_StartTie.PerformClick()
        Assert.Equal("There is no tie to break", Boxes.Single())
        Assert.Equal(0, form.CheckedListBox1.Items.Count)
        Assert.False(form.Button_GetNumbers.Enabled)
        form.Close()
    End Sub

    <Fact>
    Sub PicksCountOnlyAsWholeNumbersFrom1To100FromTiedPlayers()
        Dim form As Form1 = DayPoints("Anna=500", "Bob=500", "Cleo=500", "Dora=100")
        form.Button_StartTie.PerformClick()
        ' Dora is not tied, 0 and 101 are outside 1 to 100, 12.5 is not whole and "Cleo: 30" lacks
        ' the "ESP from" prefix, so Anna's 55 is the only pick expected to count.
        Say("ESP from Dora: 50", "ESP from Anna: 0", "ESP from Anna: 101", "ESP from Bob: 12.5", "Cleo: 30", "ESP from Anna: 55")
        form.Button_GetNumbers.PerformClick()
        Assert.Equal("Anna,Bob,Cleo checked Anna", Listed(form))
        form.CheckedListBox1.SelectedIndex = 0
        Assert.Equal("Anna picked 55", form.GB_TieBreaker.Text)
        form.Button_NeedsToAnswer.PerformClick()
        Assert.EndsWith("Host: Still to pick a number: Bob, Cleo" & vbLf, Transcript())
        Assert.Same(form.CM_TieBreaker, form.Button_NeedsToAnswer.ContextMenu)
        ' The context menu item messages each player who still has no pick.
        form.MenuItem1.PerformClick()
        Assert.Matches("ESP to Bob: .*\nESP to Cleo: .*\n$", Transcript())
        Assert.False(form.Button_PickNumber.Enabled)
        form.Close()
    End Sub

    <Fact>
    Sub PlayersEquallyNearGoOnToANewPickAmongThemselves()
        Dim form As Form1 = DayPoints("Anna=500", "Bob=500")
        form.Button_StartTie.PerformClick()
        ' Equal picks are the same distance from any drawn number, so this pair always has to pick
        ' again.
        Say("ESP from Anna: 50", "ESP from Bob: 50")
        form.Button_GetNumbers.PerformClick()
        form.CheckedListBox1.SelectedIndex = 0
        form.Button_PickNumber.PerformClick()
        Assert.Equal("TieBreaker", form.GB_TieBreaker.Text)
        Assert.EndsWith("Host: Anna, Bob are equally near and pick again" & vbLf & "Host: Tie Breaker between Anna, Bob" & vbLf & "Host: Please ESP me a number from 1 to 100" & vbLf, Transcript())
        Assert.Equal("Anna,Bob checked ", Listed(form))
        ' Getting numbers before new messages must not revive the earlier picks of 50.
        form.Button_GetNumbers.PerformClick()
        Assert.False(form.Button_PickNumber.Enabled)
        Say("ESP from Anna: 10", "ESP from Bob: 90")
        form.Button_GetNumbers.PerformClick()
        Assert.True(form.Button_PickNumber.Enabled)
        ' Resetting empties the list and disables the pick again.
        form.Button_ReSetTie.PerformClick()
        Assert.Equal(0, form.CheckedListBox1.Items.Count)
        Assert.False(form.Button_PickNumber.Enabled)
        form.Close()
    End Sub

End Class
