' Runs each round of the slot game on the form: players register by ESP, are charged and given a
' first spin, send back holds, then get a final spin that is scored and sent to them. ListView1 is
' the shared table, with one row per player holding the name, three reel numbers, a hold pattern
' and a result. The parallel arrays myarrday/myarrday2 keep each player's name and day credits,
' and myarround/myarround2 collect this round's winners with their winnings. Button_NextRound's
' text carries the stage: SpinReels sets it to 2nd Spin after the first spin, and SecondSpin sets
' it to Next Round. Most announcements and ESPs are followed by a busy wait of interval or
' ESPinterval milliseconds so messages go out paced. RunBackup rewrites the recovery file after
' registrations, holds, spins and deletions.
Option Explicit On 

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Final spin of a round: re-spins each row by its hold pattern, scores it, records winners,
    ''' then sends every player the final reels and updates the totals. Holds "111" keep all three
    ''' reels; "" or "000" clear the reels and spin all three; any other pattern is passed with the
    ''' row to NotAll or NewNotAll, chosen by the odds radio button.
    ''' </summary>
    Private Function SecondSpin()

        Dim CurrentName As String
        Dim LastSpin As String
        ' Cherries and Triples count winning rows for the labels and status bar set at the end.
        Dim Cherries As Integer = 0
        Dim Triples As Integer = 0
        Dim DisplayNumber As Integer = 0
        Dim R1 As Integer
        Dim R2 As Integer
        Dim R3 As Integer
        Dim R1S As String
        Dim R2S As String
        Dim R3S As String
        Dim BetCredits As Integer = 0

        For X = 0 To ListView1.Items.Count - 1
            ' Column 4 is the hold pattern from GetHolds or Update Holds, one 0 or 1 per reel.
            LastSpin = ListView1.Items(X).SubItems(4).Text

            ' All three reels held: the row keeps its first-spin reels and goes straight to
            ' scoring.
            If LastSpin = "111" Then
            ElseIf LastSpin = "" Or LastSpin = "000" Then
                ' No holds received and nothing held are treated alike, as a full re-spin with the
                ' reel columns cleared first.
                ListView1.Items(X).SubItems(1).Text = ""
                ListView1.Items(X).SubItems(2).Text = ""
                ListView1.Items(X).SubItems(3).Text = ""
                If RB_OldOdds.Checked Then
                    SpinAll3(X)
                Else ' NEW
                    NewSpinAll(X)
                End If
            Else

                If RB_OldOdds.Checked Then
                    NotAll(X, LastSpin)
                Else ' NEW
                    NewNotAll(X, LastSpin)
                End If

            End If
            ' Reel text is converted to Integer implicitly.
            R1 = ListView1.Items(X).SubItems(1).Text
            R2 = ListView1.Items(X).SubItems(2).Text
            R3 = ListView1.Items(X).SubItems(3).Text
            ' Zero counts as wild in a triple: each pair of reels must match or contain a zero.
            ' For 0,5,5 all three tests pass and it scores as a triple of 5; for 3,0,4 the third
            ' test fails, since 4 and 3 differ and neither is 0, so it falls to the cherry check.
            If (R1 = R2 Or (R1 = 0 Or R2 = 0)) And (R2 = R3 Or (R2 = 0 Or R3 = 0)) And (R3 = R1 Or (R1 = 0 Or R3 = 0)) Then
                BetCredits = Scoretriple(R1, R2, R3)
                ListView1.Items(X).SubItems(5).Text = "Triple"
                Triples = Triples + 1
            Else
                ' Not a triple: ScoreCherry pays when any reel shows 0 or 14, otherwise returns 0,
                ' which leaves the result column blank.
                BetCredits = ScoreCherry(R1, R2, R3)
                If BetCredits > 0 Then
                    ListView1.Items(X).SubItems(5).Text = "Cherry"
                    Cherries = Cherries + 1
                Else
                    ListView1.Items(X).SubItems(5).Text = ""
                End If
            End If
            If BetCredits > 0 Then

                ' A winner goes into the first empty slot of myarround, with the winnings at the
                ' same index of myarround2, keeping the two arrays parallel.
                DisplayNumber = Array.IndexOf(myarround, Nothing)
                If DisplayNumber = -1 Then
                    ' ReDim Preserve to an upper bound of Length + 5 grows each array by six, e.g.
                    ' 10 slots become 16, so the second IndexOf finds the first new slot at index
                    ' 10.
                    ReDim Preserve myarround(myarround.Length + 5)
                    ReDim Preserve myarround2(myarround2.Length + 5)
                    DisplayNumber = Array.IndexOf(myarround, Nothing)
                End If
                myarround.SetValue(ListView1.Items(X).SubItems(0).Text, DisplayNumber)
                myarround2.SetValue(BetCredits, DisplayNumber)
            End If
        Next

        ' The next Button_NextRound click will start a new round; RunBackup below saves this text
        ' together with the final reels.
        Button_NextRound.Text = "Next Round"

        ' Saving and re-sorting come before any spin is sent, so the recovery file already holds
        ' the final reels and results while the spins go out.
        RunBackup()
        roundtoday2()
        ReSort_Points()
        ' The wait is measured from just before the announcement, so the pause of interval
        ' milliseconds includes the time DapiSpeak itself takes.
        v = Now
        DapiSpeak(" ** Sending Final Spins ** ", 5000)
        ba = Now
        Dim SpanTh As TimeSpan = ba.Subtract(v)

        While (SpanTh.TotalMilliseconds < interval)
            ba = Now
            SpanTh = ba.Subtract(v)
        End While

        ' Second pass sends each player the final reels, each send followed by a wait of
        ' ESPinterval milliseconds from just before it.
        For X = 0 To ListView1.Items.Count - 1
            v = Now
            CurrentName = ListView1.Items(X).SubItems(0).Text
            R1 = ListView1.Items(X).SubItems(1).Text
            R2 = ListView1.Items(X).SubItems(2).Text
            R3 = ListView1.Items(X).SubItems(3).Text

            ' Reels are padded to two digits for the message, e.g. 7 becomes 07 while 12 stays 12.
            If R1 < 10 Then
                R1S = "0" + R1.ToString
            Else
                R1S = R1
            End If

            If R2 < 10 Then
                R2S = "0" + R2.ToString
            Else
                R2S = R2
            End If

            If R3 < 10 Then
                R3S = "0" + R3.ToString
            Else
                R3S = R3
            End If

            ' The credits sent are the player's day balance from myarrday2, found by name in
            ' myarrday, not this round's winnings.
            Dim WhereAmI As Integer = Array.IndexOf(myarrday, CurrentName)
            BetCredits = myarrday2.GetValue(WhereAmI)

            ' With CB_EncryptNoneAuto checked the spin goes through SpinEncrypt with False for a
            ' final spin; otherwise as plain text such as FINAL:xxx07xxx12xxx03:xx40x.
            If CB_EncryptNoneAuto.Checked Then
                SpinEncrypt(CurrentName, False, R1, R2, R3, BetCredits)
            Else
                DapiESP(CurrentName, "FINAL:xxx" + R1S + "xxx" + R2S + "xxx" + R3S + ":xx" + BetCredits.ToString + "x", 5000)
            End If

            ba = Now
            SpanTh = ba.Subtract(v)
            While (SpanTh.TotalMilliseconds < ESPinterval)
                ba = Now
                SpanTh = ba.Subtract(v)
            End While
        Next

        DapiSpeak(" ** Spin your Reel's Now ** ", 5000)
        ' Holds no longer apply after the final spin, so the hold label is reset and the hold
        ' buttons and menu item are disabled below.
        Label_lefttohold.Text = "Left To Hold = N/A"
        Label_lefttohold.ForeColor = Control.DefaultForeColor
        ' These totals are this round's counts only.
        SBP_TriplesAmount.Text = Triples.ToString
        Label_Triples.Text = "Triples = " + Triples.ToString
        SBP_CherriesAmount.Text = Cherries.ToString
        Label_Cherries.Text = "Cherries / Wilds = " + Cherries.ToString

        Button_GetRegs.Enabled = False
        Button_UpdateHolds.Enabled = False
        Button_CheckHolds.Enabled = False
        MI_ESPReqHolds.Enabled = False
    End Function

    ''' <summary>
    ''' Re-announces and re-sends every player's final spin from the table, in SecondSpin's format
    ''' and pacing, without re-spinning or re-scoring.
    ''' </summary>
    Private Function Say2ndSpins()
        w = Now
        DapiSpeak("Re-Sending All Final Spins Now", 5000)
        bb = Now
        Dim SpanI As TimeSpan = bb.Subtract(w)

        While (SpanI.TotalMilliseconds < interval)
            bb = Now
            SpanI = bb.Subtract(w)
        End While

        For I = 0 To ListView1.Items.Count - 1
            w = Now
            Dim CurrentName As String = ListView1.Items(I).SubItems(0).Text
            Dim R1 As Integer = ListView1.Items(I).SubItems(1).Text
            Dim R2 As Integer = ListView1.Items(I).SubItems(2).Text
            Dim R3 As Integer = ListView1.Items(I).SubItems(3).Text

            Dim R1S As String
            Dim R2S As String
            Dim R3S As String

            If R1 < 10 Then
                R1S = "0" + R1.ToString
            Else
                R1S = R1
            End If

            If R2 < 10 Then
                R2S = "0" + R2.ToString
            Else
                R2S = R2
            End If

            If R3 < 10 Then
                R3S = "0" + R3.ToString
            Else
                R3S = R3
            End If

            ' Credits are the day balance, looked up by name as in SecondSpin.
            Dim WhereAmI As Integer = Array.IndexOf(myarrday, CurrentName)
            Dim BetCredits As Integer = myarrday2.GetValue(WhereAmI)

            If CB_EncryptNoneAuto.Checked Then
                SpinEncrypt(CurrentName, False, R1, R2, R3, BetCredits)
            Else
                DapiESP(CurrentName, "FINAL:xxx" + R1S + "xxx" + R2S + "xxx" + R3S + ":xx" + BetCredits.ToString + "x", 5000)
            End If

            bb = Now
            SpanI = bb.Subtract(w)

            While (SpanI.TotalMilliseconds < ESPinterval)
                bb = Now
                SpanI = bb.Subtract(w)
            End While
        Next
        DapiSpeak(" ** All Spins ReSent ** ", 5000)

    End Function

    ''' <summary>
    ''' The twin of Say2ndSpins for the first spins.
    ''' </summary>
    Private Function Say1stSpins()
        SayLines("Re-Sending All First Spins Now")
        SendFirstSpins()
        DapiSpeak(" ** All Spins ReSent ** ", 5000)
    End Function

    ''' <summary>
    ''' ESPs each listed player the first spin with the day credits, FIRST:xxx07xxx12xxx03:xx40x
    ''' or SpinEncrypt with True, paced by ESPinterval.
    ''' </summary>
    Private Function SendFirstSpins()
        For Each Row As ListViewItem In ListView1.Items
            w = Now
            Dim BetCredits As Integer = myarrday2.GetValue(Array.IndexOf(myarrday, Row.Text))
            If CB_EncryptNoneAuto.Checked Then
                SpinEncrypt(Row.Text, True, Row.SubItems(1).Text, Row.SubItems(2).Text, Row.SubItems(3).Text, BetCredits)
            Else
                ' Format with "00" pads the same way as the If blocks in SecondSpin, e.g. 7 to 07.
                DapiESP(Row.Text, "FIRST:xxx" & Format(CInt(Row.SubItems(1).Text), "00") & "xxx" & Format(CInt(Row.SubItems(2).Text), "00") & "xxx" & Format(CInt(Row.SubItems(3).Text), "00") & ":xx" & BetCredits & "x", 5000)
            End If
            ' Empty busy loop: holds until ESPinterval milliseconds have passed since just before
            ' this player's send.
            While Now.Subtract(w).TotalMilliseconds < ESPinterval
            End While
        Next
    End Function

    ''' <summary>
    ''' Payout for a row that passed SecondSpin's wild-zero triple test. All zeros pay NUD_Payout0;
    ''' otherwise the first non-zero reel picks the PayOuts entry, e.g. 0,0,7 pays PayOuts(7). With
    ''' no declared return type the result is an Object, converted to Integer by the caller.
    ''' </summary>
    Private Function Scoretriple(ByVal R1 As Integer, ByVal R2 As Integer, ByVal R3 As Integer)
        Dim TempScore As Object = 0
        If R1 = 0 And R2 = 0 And R3 = 0 Then
            TempScore = NUD_Payout0.Value
        ElseIf R1 <> 0 Then
            TempScore = PayOuts(R1).Value
        ElseIf R2 <> 0 Then
            TempScore = PayOuts(R2).Value
        Else
            TempScore = PayOuts(R3).Value
        End If
        Return TempScore

    End Function


    ''' <summary>
    ''' Counts reels showing 0 or 14: exactly one pays NUD_Payout16, two or three pay NUD_Payout15,
    ''' none pays 0. Reached only when the triple test failed, e.g. 14,3,5 pays NUD_Payout16 and
    ''' 0,14,3 pays NUD_Payout15.
    ''' </summary>
    Private Function ScoreCherry(ByVal R1 As Integer, ByVal R2 As Integer, ByVal R3 As Integer)
        Dim WildCardsFound As Integer = 0
        If R1 = 0 Or R1 = 14 Then WildCardsFound = 1
        If R2 = 0 Or R2 = 14 Then WildCardsFound = WildCardsFound + 1
        If R3 = 0 Or R3 = 14 Then WildCardsFound = WildCardsFound + 1
        If WildCardsFound = 1 Then
            Return NUD_Payout16.Value
        ElseIf WildCardsFound > 1 Then
            Return NUD_Payout15.Value
        Else
            Return 0
        End If
    End Function
#Region "Get Regs and Holds"
    ''' <summary>
    ''' The button is disabled while fetching so it cannot be clicked again mid-run; its text
    ''' selects registrations or holds.
    ''' </summary>
    Private Sub Button_GetRegs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetRegs.Click
        Button_GetRegs.Enabled = False

        If Button_GetRegs.Text = "Get Regs" Then
            GetRegs()
        ElseIf Button_GetRegs.Text = "Get Holds" Then
            GetHolds()
        End If
        Button_GetRegs.Enabled = True
    End Sub
    ''' <summary>
    ''' Reads the captured chat text, finds the host's latest "Starting round N of" line for the
    ''' current round, and registers each player who ESPed the registration phrase after it.
    ''' </summary>
    Private Function GetRegs()
        Dim CurrentName As String
        Dim Startat As Integer
        Dim MySpan As TimeSpan
        Dim WhereAmI As Integer
        Dim LoopCounter As Integer
        Dim foundS, foundE As Integer
        Dim ESPString As String
        Dim RegisterMeText As String
        ' The phrase must equal the whole ESP text ignoring case, and follows CB_EncryptNoneAuto
        ' the same way as Button_AskForRegs.
        If CB_EncryptNoneAuto.Checked Then
            RegisterMeText = "slots card active"
        Else
            RegisterMeText = "register me!"
        End If
        If DapiIsVZThere() = 0 Then
            MsgBox("VZones is not running")
        Else
            RTB_Temp.Clear()
            Dim FString As New String(Char.MinValue, 32678)
            RTB_Temp.Text = DapiGetText(FString, Len(FString), 5000)
            If RTB_Temp.TextLength < 5 Then 'Dapi TimeOut
                MsgBox("DapiTimeOut - No Text Grabbed")
            Else
                LoopCounter = 1
                foundS = 1
                ' Advances past every match, so LoopCounter ends one past the last Starting round
                ' line for this round, or stays 1 if there is none; only ESPs after it count.
                While foundS > 0 ' Find start of Round
                    foundS = InStr(LoopCounter, RTB_Temp.Text, vbLf + hostname + ": Starting round " + RoundNumber.ToString + " of ")
                    If foundS > 0 Then LoopCounter = foundS + 1
                End While

                While LoopCounter < RTB_Temp.TextLength And LoopCounter > 0

                    ' Each ESP line has the form "ESP from <name>: <text>" and runs to the next
                    ' line feed.
                    foundS = InStr(LoopCounter, RTB_Temp.Text, vbLf + "ESP from ")
                    If foundS > 0 Then
                        ' Skips the line feed; the name starts 9 characters on, after "ESP from ",
                        ' and ends before the first ": ".
                        foundS = foundS + 1
                        foundE = InStr(foundS, RTB_Temp.Text, ": ")
                        If foundE < 1 Then foundE = RTB_Temp.TextLength
                        CurrentName = Mid(RTB_Temp.Text, foundS + 9, foundE - foundS - 9)

                        ' LoopCounter moves to the end of this line so the next search starts
                        ' after it; with no later line feed it goes past the end, which stops the
                        ' loop.
                        LoopCounter = InStr(foundE, RTB_Temp.Text, vbLf)
                        If LoopCounter < 1 Then LoopCounter = RTB_Temp.TextLength + 1
                        ESPString = Mid(RTB_Temp.Text, foundE + 2, LoopCounter - foundE - 2)
                        If LCase(ESPString) = RegisterMeText Then
                            ' Only players not yet listed and not reported removed by the host
                            ' later in the text are added, so running Get Regs again neither
                            ' duplicates nor restores anyone.
                            If AvieIndex(CurrentName) = -1 And InStr(foundE, RTB_Temp.Text, vbLf + hostname + ": " + CurrentName + " has been removed from the game") = 0 Then
                                ListView1.Items.Add(CurrentName)
                                WhereAmI = AvieIndex(CurrentName)
                                ' One empty subitem per remaining column, so columns 1 to 5 can be
                                ' read and written by index.
                                For J = 0 To ListView1.Columns.Count - 2
                                    ListView1.Items(WhereAmI).SubItems.Add("")
                                Next
                                ' Takes a free slot in the day arrays, possibly one cleared by
                                ' Delete Player, growing both by six when none is free.
                                WhereAmI = Array.IndexOf(myarrday, Nothing)
                                If WhereAmI = -1 Then
                                    ReDim Preserve myarrday(myarrday.Length + 5)
                                    ReDim Preserve myarrday2(myarrday2.Length + 5)
                                    WhereAmI = Array.IndexOf(myarrday, Nothing)

                                End If


                                ' A late joiner starts as if the activation cost had been taken
                                ' for each earlier round, e.g. start 100, cost 10, round 3 gives
                                ' 100 - 10 * 2 = 80.
                                Startat = (NUD_StartCredit.Value - (NUD_ActivationCost.Value * (RoundNumber - 1)))
                                myarrday.SetValue(CurrentName, WhereAmI)
                                myarrday2.SetValue(Startat, WhereAmI)
                                x = Now
                                DapiESP(CurrentName, "Registration Accepted", 5000)
                                bc = Now
                                MySpan = bc.Subtract(x)


                                While (MySpan.TotalMilliseconds < interval)
                                    bc = Now
                                    MySpan = bc.Subtract(x)
                                End While

                            End If
                        End If
                    Else
                        ' No further ESP lines: ends the scan.
                        LoopCounter = 0
                    End If

                End While

            End If
        End If
        ' Runs even when nothing was grabbed: sorts the list, saves, re-sorts points and updates
        ' the player count.
        LoopCounter = 0
        ListView1.Sort()
        RunBackup()
        ReSort_Points()
        SBP_PlayersAmount.Text = ListView1.Items.Count.ToString
    End Function

    ''' <summary>
    ''' The ListView1 row whose name column is name, else -1.
    ''' </summary>
    Private Function AvieIndex(ByVal name As String) As Integer
        ' Linear search; if a name appears twice the first row wins.
        For i As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).Text = name Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Writes SlotsHost.rec in recoverpath, for File > Recover to carry on the game: the round
    ''' number, the host name, the texts of Button_NextRound and Button_GetRegs (the round's
    ''' state), a line each, then a line for each ListView1 row with its six columns split by
    ''' tabs. The points are kept in SlotsHostPoints.hps by ReSort_Points.
    ''' </summary>
    Private Function RunBackup()
        RTB_FileTemp.Text = RoundNumber.ToString & vbLf & hostname & vbLf & Button_NextRound.Text & vbLf & Button_GetRegs.Text & vbLf
        For Each Row As ListViewItem In ListView1.Items
            ' Cells(5) has six entries, columns 0 to 5, so each row needs all six subitems, as
            ' GetRegs adds them.
            Dim Cells(5) As String
            For col As Integer = 0 To 5
                Cells(col) = Row.SubItems(col).Text
            Next
            RTB_FileTemp.AppendText(String.Join(vbTab, Cells) & vbLf)
        Next
        ' The save replaces the file each time, so it reflects the table as it is now.
        RTB_FileTemp.SaveFile(recoverpath & "\SlotsHost.rec", RichTextBoxStreamType.PlainText)
    End Function

    ''' <summary>
    ''' Parses the captured chat for hold ESPs sent after the host's latest "Activating your
    ''' machine" line, which SpinReels speaks at the first spin, and writes valid ones to the Holds
    ''' column.
    ''' </summary>
    Private Function GetHolds()
        Dim CurrentName As String
        Dim Row As Integer
        Dim R1 As String
        Dim R2 As String
        Dim R3 As String
        Dim LoopCounter As Integer
        Dim foundS, foundE As Integer
        Dim ESPString As String
        If DapiIsVZThere() = 0 Then
            MsgBox("VZones is not running")
        Else
            RTB_Temp.Clear()
            Dim FString As New String(Char.MinValue, 32678)
            RTB_Temp.Text = DapiGetText(FString, Len(FString), 5000)
            If RTB_Temp.TextLength < 5 Then 'Dapi TimeOut
                MsgBox("DapiTimeOut - No Text Grabbed")
            Else
                LoopCounter = 1
                foundS = 1
                While foundS > 0 ' Find start of Holds
                    foundS = InStr(LoopCounter, RTB_Temp.Text, vbLf + hostname + ": Activating your machine..one moment please..")
                    If foundS > 0 Then LoopCounter = foundS + 1
                End While

                While LoopCounter < RTB_Temp.TextLength And LoopCounter > 0

                    foundS = InStr(LoopCounter, RTB_Temp.Text, vbLf + "ESP from ")
                    If foundS > 0 Then
                        foundS = foundS + 1
                        foundE = InStr(foundS, RTB_Temp.Text, ": ")
                        If foundE < 1 Then foundE = RTB_Temp.TextLength
                        CurrentName = Mid(RTB_Temp.Text, foundS + 9, foundE - foundS - 9)

                        LoopCounter = InStr(foundE, RTB_Temp.Text, vbLf)
                        If LoopCounter < 1 Then LoopCounter = RTB_Temp.TextLength + 1
                        ESPString = Mid(RTB_Temp.Text, foundE + 2, LoopCounter - foundE - 2)
                        If ESPString.Length = 12 Then
                            If LCase(Mid(ESPString, 1, 7)) = "i hold " Then
                                Row = AvieIndex(CurrentName)
                                R1 = Mid(ESPString, 8, 1)
                                R2 = Mid(ESPString, 10, 1)
                                R3 = Mid(ESPString, 12, 1)

                                ' Unlisted senders and flags other than 0 or 1 are ignored;
                                ' because the scan runs forward, a later valid ESP from the same
                                ' player overwrites an earlier one.
                                If Row > -1 Then
                                    If (R1 = "1" Or R1 = "0") And (R2 = "1" Or R2 = "0") And (R3 = "1" Or R3 = "0") Then ListView1.Items(Row).SubItems(4).Text = R1 & R2 & R3
                                End If
                            End If
                        End If
                    Else
                        LoopCounter = 0
                    End If
                End While
            End If
        End If
        ' Saves and refreshes the count of players still without holds.
        RunBackup()
        ShowLeftToHold()
    End Function

    ''' <summary>
    ''' Shows on Label_lefttohold and the status bar how many listed players have no holds yet.
    ''' </summary>
    Private Function ShowLeftToHold()
        Dim AllFound As Integer
        AllFound = 0

        For X = 0 To ListView1.Items.Count - 1
            ' An empty Holds column means none received; "000" counts as received.
            If ListView1.Items(X).SubItems(4).Text = "" Then
                AllFound = AllFound + 1
            End If

        Next

        SBP_Left2HoldAmount.Text = AllFound.ToString
        If AllFound = 0 Then
            Label_lefttohold.Text = "All Holds Are In!!"
            Label_lefttohold.ForeColor = Color.Green
        Else
            Label_lefttohold.Text = "Left To Hold = " + AllFound.ToString
            Label_lefttohold.ForeColor = Control.DefaultForeColor
        End If
    End Function

    ''' <summary>
    ''' Refreshes holds, then speaks the name of each player still without them; Button_NextRound is
    ''' enabled only when none are missing, otherwise players are asked again and the host must
    ''' check again or override.
    ''' </summary>
    Private Sub Button_CheckHolds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CheckHolds.Click
        Button_CheckHolds.Enabled = False
        Dim AllIn As Boolean = True
        GetHolds()
        z = Now
        Dim MySpan As TimeSpan
        Dim Counter As Integer
        DapiSpeak("Checking everyone has send in their Holds", 5000)
        be = Now
        MySpan = be.Subtract(z)

        While (MySpan.TotalMilliseconds < interval)
            be = Now
            MySpan = be.Subtract(z)
        End While

        For Counter = 0 To ListView1.Items.Count - 1
            If ListView1.Items(Counter).SubItems(4).Text = "" Then
                AllIn = False
                z = Now
                ' Each missing name is spoken on its own, paced by interval.
                DapiSpeak(ListView1.Items(Counter).SubItems(0).Text, 5000)
                be = Now
                MySpan = be.Subtract(z)

                While (MySpan.TotalMilliseconds < interval)
                    be = Now
                    MySpan = be.Subtract(z)
                End While
            End If
        Next

        If AllIn = True Then
            DapiSpeak("All Ok", 5000)
            Button_NextRound.Enabled = True
        Else
            DapiSpeak("Please Send in your holds now", 5000)
        End If
        Button_CheckHolds.Enabled = True

    End Sub

    ''' <summary>
    ''' By its text: Next Round starts the next round; 1st Spin and 2nd Spin spin, after a
    ''' countdown of NUD_Countdown seconds when that is above 0, with the button disabled.
    ''' </summary>
    Private Sub Button_NextRound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NextRound.Click
        ' Any other text goes through the countdown, with the button disabled until SpinReels, a
        ' holds check or the override enables it again.
        If Button_NextRound.Text = "Next Round" Then
            StartNextRound()
        Else
            Button_NextRound.Enabled = False
            CountDownTimeLeft = NUD_Countdown.Value
            If CountDownTimeLeft > 0 Then
                CountdownTimer.Start()
            Else
                SpinReels()
            End If
        End If
    End Sub

    Private Sub CountdownTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CountdownTimer.Tick
        ' With NUD_Countdown at 3, the ticks speak 3, 2 and 1, and the fourth tick stops the timer
        ' and spins.
        If CountDownTimeLeft > 0 Then
            DapiSpeak(CountDownTimeLeft.ToString & "...", 5000)
            CountDownTimeLeft = CountDownTimeLeft - 1
        Else
            CountdownTimer.Stop()
            SpinReels()
        End If
    End Sub

    ''' <summary>
    ''' The spin that Button_NextRound reads. The first charges each listed player
    ''' NUD_ActivationCost from the day credits, spins every row and ESPs the spins; 2nd Spin then
    ''' waits for Check Holds or its override. The second spin is SecondSpin.
    ''' </summary>
    Private Function SpinReels()
        ' The second spin needs only SecondSpin; the button is enabled again and now reads Next
        ' Round.
        If Button_NextRound.Text = "2nd Spin" Then
            SecondSpin()
            Button_NextRound.Enabled = True
            Exit Function
        End If
        ' The time is taken before the announcement, so the later wait of interval milliseconds
        ' overlaps the charging and spinning.
        v = Now
        DapiSpeak("Activating your machine..one moment please..", 5000)
        For Each Row As ListViewItem In ListView1.Items
            Dim WhereAmI As Integer = Array.IndexOf(myarrday, Row.Text)
            ' Charges NUD_ActivationCost against the player's day balance, found by name.
            myarrday2(WhereAmI) = myarrday2(WhereAmI) - NUD_ActivationCost.Value
            ' The same odds choice as in SecondSpin picks the routine that spins all three reels.
            If RB_OldOdds.Checked Then
                SpinAll3(Row.Index)
            Else
                NewSpinAll(Row.Index)
            End If
        Next
        ReSort_Points()
        While Now.Subtract(v).TotalMilliseconds < interval
        End While
        SendFirstSpins()
        DapiSpeak(" ** Send in your Holds Now ** ", 5000)
        ' Moves the stage on: the next click does the second spin, Get Regs now fetches holds, and
        ' the hold controls are enabled.
        Button_NextRound.Text = "2nd Spin"
        Button_GetRegs.Text = "Get Holds"
        Button_GetRegs.Enabled = True
        Button_UpdateHolds.Enabled = True
        Button_CheckHolds.Enabled = True
        MI_ESPReqHolds.Enabled = True
        ' Shows how many still owe holds, then saves the new stage and reels.
        ShowLeftToHold()
        RunBackup()
    End Function

    Private Sub Button_AskForRegs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AskForRegs.Click
        If Not DapiIsVZThere() Then MsgBox("VZones is not running") : Exit Sub
        Dim RegisterMeText As String = "register me!"
        If CB_EncryptNoneAuto.Checked Then RegisterMeText = "slots card active"
        ' The phrase announced matches the one GetRegs accepts under the same CB_EncryptNoneAuto
        ' setting.
        DapiSpeak("Registration is open for round " & RoundNumber & " - ESP me " & RegisterMeText & " to play", 5000)
    End Sub

    ''' <summary>
    ''' Manual holds: the chosen player's three reels on Label_Reel1-3, green where held.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged, ListView1.Click
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim Row As ListViewItem = ListView1.SelectedItems(0)
        TB_ManualHoldsAvie.Text = Row.Text
        Dim Reels() As Label = {Label_Reel1, Label_Reel2, Label_Reel3}
        For n As Integer = 0 To 2
            Reels(n).Text = ""
            ' An empty reel column leaves the label blank; otherwise the label shows Returnitem of
            ' the reel number.
            If Row.SubItems(n + 1).Text <> "" Then Reels(n).Text = Returnitem(Row.SubItems(n + 1).Text)
            ' Character n+1 of the Holds pattern marks reel n held; Mid past the end gives "", so
            ' an empty pattern shows nothing held.
            ShowHold(Reels(n), Mid(Row.SubItems(4).Text, n + 1, 1) = "1")
        Next
    End Sub

    ''' <summary>
    ''' Light green marks a held reel; Update Holds reads this colour back, so the colour is the
    ''' only record of a manual hold until that button is pressed.
    ''' </summary>
    Private Function ShowHold(ByVal Reel As Label, ByVal Held As Boolean)
        If Held Then
            Reel.BackColor = Color.LightGreen
        Else
            Reel.BackColor = Control.DefaultBackColor
        End If
    End Function

    Private Sub Label_Reel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_Reel1.Click, Label_Reel2.Click, Label_Reel3.Click
        ' Toggles the clicked reel: not light green becomes held, held becomes cleared; sender is
        ' used late-bound as the Label.
        ShowHold(sender, sender.BackColor <> Color.LightGreen)
    End Sub

    ''' <summary>
    ''' Writes the three hold flags of the reel labels into the chosen player's Holds column, as an
    ''' "i hold 1 0 1" ESP would ("101").
    ''' </summary>
    Private Sub Button_UpdateHolds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_UpdateHolds.Click
        ' The player comes from TB_ManualHoldsAvie, filled by selecting a row, and must still be
        ' listed.
        Dim Row As Integer = AvieIndex(TB_ManualHoldsAvie.Text)
        If Row = -1 Then MsgBox("No Avie Selected") : Exit Sub
        Dim Holds As String = ""
        For Each Reel As Label In New Label() {Label_Reel1, Label_Reel2, Label_Reel3}
            ' Light green gives 1, anything else 0, reel 1 first.
            Holds = Holds & IIf(Reel.BackColor = Color.LightGreen, "1", "0")
        Next
        ListView1.Items(Row).SubItems(4).Text = Holds
        ShowLeftToHold()
        RunBackup()
    End Sub

    Private Sub NUD_NumberOfRounds_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_NumberOfRounds.ValueChanged
        ' Keeps the round label in step with the chosen number of rounds.
        Label_RoundNumber.Text = "Round " + RoundNumber.ToString + " of " + NUD_NumberOfRounds.Value.ToString
    End Sub

    Private Sub TB_NoWinners_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NoWinners.Leave
        ' An emptied box gets the default no-winners message back when focus leaves it.
        If TB_NoWinners.Text = "" Then
            TB_NoWinners.Text = "Hosts Stingy Round - No winners this time"
        End If
    End Sub

    ''' <summary>
    ''' Lets the host go on to the second spin without all holds: holds are fetched once more, then
    ''' Button_NextRound is enabled regardless.
    ''' </summary>
    Private Sub MI_OverRideCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_OverRideCheck.Click
        GetHolds()
        DapiSpeak("The Host has Overridden The Check for Holds", 5000)
        Button_NextRound.Enabled = True
    End Sub

    ''' <summary>
    ''' ESPs a reminder to each player whose Holds column is empty, paced by interval; the All Ok
    ''' box shows only when nobody was missing.
    ''' </summary>
    Private Sub MI_ESPNoneHolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ESPNoneHolders.Click
        Dim AllIn As Boolean = True
        Dim Counter As Integer
        For Counter = 0 To ListView1.Items.Count - 1
            If ListView1.Items(Counter).SubItems(4).Text = "" Then
                AllIn = False
                aa = Now
                DapiESP(ListView1.Items(Counter).SubItems(0).Text, "I have not yet received your Holds, Please send them in now", 5000)
                bf = Now
                Dim MySpan As TimeSpan = bf.Subtract(aa)

                While (MySpan.TotalMilliseconds < interval)

                    bf = Now
                    MySpan = bf.Subtract(aa)
                End While
            End If
        Next
        If AllIn = True Then MsgBox("All Ok")
    End Sub


#End Region

#Region "RightClick Menu"

    ''' <summary>
    ''' Removes the selected player and frees their day slot by setting it to Nothing with 0
    ''' credits, so GetRegs can reuse the slot.
    ''' </summary>
    Private Sub MI_DeletePlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_DeletePlayer.Click
        'Delete a person That has left the game, Looks for its data and wipes it out'
        If ListView1.SelectedIndices.Count > 0 Then
            Dim id As Integer = ListView1.SelectedIndices(0)
            Dim Gone As String = ListView1.Items(id).SubItems(0).Text
            If MsgBox("Are you sure you want to Delete " & Gone & " ?", vbYesNo) = vbYes Then
                ListView1.Items.RemoveAt(id)
                DapiSpeak(Gone & " has been removed from the game", 5000)
                id = Array.IndexOf(myarrday, Gone)
                If id > -1 Then
                    myarrday.SetValue(Nothing, id)
                    myarrday2.SetValue(0, id)
                End If
            End If
            ' Saving, re-sorting points and updating the count happen whether or not the deletion
            ' was confirmed.
            RunBackup()
            ReSort_Points()
            SBP_PlayersAmount.Text = ListView1.Items.Count.ToString
        Else
            MsgBox("No Avie Selected")
        End If
    End Sub

    ''' <summary>
    ''' Re-sends one player's current reels by stage: while the text reads 2nd Spin the first spin
    ''' has gone out, so it is resent as FIRST; on Next Round the final spin has gone out and is
    ''' resent as FINAL; any other stage has no spin to send.
    ''' </summary>
    Private Sub MI_ReSendRolls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ReSendRolls.Click
        Dim R1 As Integer
        Dim R2 As Integer
        Dim R3 As Integer
        If ListView1.SelectedIndices.Count > 0 Then
            Dim id As Integer = ListView1.SelectedIndices(0)
            ' All three reel columns must be filled before anything is sent.
            If ListView1.Items(id).SubItems(1).Text <> "" AndAlso ListView1.Items(id).SubItems(2).Text <> "" AndAlso ListView1.Items(id).SubItems(3).Text <> "" Then

                Dim InHandName As String = ListView1.Items(id).SubItems(0).Text
                Dim R1S As String
                Dim R2S As String
                Dim R3S As String

                R1 = ListView1.Items(id).SubItems(1).Text
                R2 = ListView1.Items(id).SubItems(2).Text
                R3 = ListView1.Items(id).SubItems(3).Text
                If R1 < 10 Then
                    R1S = "0" + R1.ToString
                Else
                    R1S = R1
                End If

                If R2 < 10 Then
                    R2S = "0" + R2.ToString
                Else
                    R2S = R2
                End If

                If R3 < 10 Then
                    R3S = "0" + R3.ToString
                Else
                    R3S = R3
                End If
                ' Credits come from the day balance, as in the other spin senders.
                id = Array.IndexOf(myarrday, InHandName)
                Dim creditsplayed As Integer
                creditsplayed = myarrday2.GetValue(id)
                If Button_NextRound.Text = "2nd Spin" Then
                    If CB_EncryptNoneAuto.Checked Then
                        SpinEncrypt(InHandName, True, R1, R2, R3, creditsplayed)
                    Else
                        DapiESP(InHandName, "FIRST:xxx" + R1S + "xxx" + R2S + "xxx" + R3S + ":xx" + creditsplayed.ToString + "x", 5000)
                    End If
                ElseIf Button_NextRound.Text = "Next Round" Then
                    If CB_EncryptNoneAuto.Checked Then
                        SpinEncrypt(InHandName, False, R1, R2, R3, creditsplayed)
                    Else
                        DapiESP(InHandName, "FINAL:xxx" + R1S + "xxx" + R2S + "xxx" + R3S + ":xx" + creditsplayed.ToString + "x", 5000)
                    End If
                Else
                    MsgBox("No Spin Data to Say")
                End If
            Else
                MsgBox("Error, You must be in the middle of a round")
            End If
        Else
            MsgBox("No Avie Selected")
        End If
    End Sub

    ''' <summary>
    ''' Fetches holds first so a player whose hold has just arrived is not reminded, then ESPs the
    ''' selected player only if their Holds column is still empty.
    ''' </summary>
    Private Sub MI_ESPReqHolds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ESPReqHolds.Click
        If ListView1.SelectedIndices.Count > 0 Then
            GetHolds()
            Dim TheID As Integer = ListView1.SelectedIndices(0)
            If ListView1.Items(TheID).SubItems(4).Text = "" Then 'Only ESP IF no holds
                DapiESP(ListView1.Items(TheID).SubItems(0).Text, "I have not yet received your Holds, Please send them in now", 5000)
            Else
                MsgBox("Holds already received")
            End If
        Else
            MsgBox("No Avie Selected")
        End If
    End Sub

#End Region

End Class
