' Form1 announces round results to chat and generates reel results, all centred on ListView1,
' where column 0 holds a player's name, columns 1 to 3 hold reel numbers and column 5 holds a
' result label. Button_NextRound's caption serves as the round phase: "2nd Spin" means first spins
' exist, and "Next Round" means last spins exist. The listing handlers disable the form and
' busy-wait between lines, so consecutive DapiSpeak calls start at least interval milliseconds
' apart. SpinAll3 and NotAll draw from OddsReel with the shared randObj and write reel numbers
' back into the rows. Those numbers are later turned into names by Returnitem.
Option Strict Off

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Speaks the selected player's three reels publicly, choosing "1st" or "Last" wording from the
    ''' round phase. If no row is selected, it does nothing.
    ''' </summary>
    Private Sub MI_SayPlayerSpins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_SayPlayerSpins.Click
        If ListView1.SelectedIndices.Count > 0 Then
            Dim Row As Integer = ListView1.SelectedIndices(0)
            Dim mystringb As String
            ' The button caption is the only phase signal here. Any caption other than these two
            ' means no spins are stored yet.
            If Button_NextRound.Text = "2nd Spin" Then
                mystringb = ListView1.Items(Row).SubItems(0).Text + "'s 1st Spins were - " + Returnitem(ListView1.Items(Row).SubItems(1).Text) + " , " + Returnitem(ListView1.Items(Row).SubItems(2).Text) + " , " + Returnitem(ListView1.Items(Row).SubItems(3).Text)
                DapiSpeak(mystringb, 5000)
            ElseIf Button_NextRound.Text = "Next Round" Then
                mystringb = ListView1.Items(Row).SubItems(0).Text + "'s Last Spins were - " + Returnitem(ListView1.Items(Row).SubItems(1).Text) + " , " + Returnitem(ListView1.Items(Row).SubItems(2).Text) + " , " + Returnitem(ListView1.Items(Row).SubItems(3).Text)
                DapiSpeak(mystringb, 5000)
            Else
                MsgBox("No Spin Data to Say")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the same reel summary as MI_SayPlayerSpins, but through DapiESP addressed to the
    ''' selected name. Unlike that handler, it reports when no row is selected.
    ''' </summary>
    Private Sub MI_ESPSpinText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ESPSpinText.Click
        If ListView1.SelectedIndices.Count > 0 Then

            Dim Row As Integer = ListView1.SelectedIndices(0)
            Dim mystringa As String
            Dim mystringb As String
            If Button_NextRound.Text = "2nd Spin" Then
                mystringa = ListView1.Items(Row).SubItems(0).Text
                mystringb = "Your 1st Spins were - " + Returnitem(ListView1.Items(Row).SubItems(1).Text) + " , " + Returnitem(ListView1.Items(Row).SubItems(2).Text) + " , " + Returnitem(ListView1.Items(Row).SubItems(3).Text)
                DapiESP(mystringa, mystringb, 5000)
            ElseIf Button_NextRound.Text = "Next Round" Then
                mystringa = ListView1.Items(Row).SubItems(0).Text
                mystringb = "Your Last Spins were - " + Returnitem(ListView1.Items(Row).SubItems(1).Text) + " , " + Returnitem(ListView1.Items(Row).SubItems(2).Text) + " , " + Returnitem(ListView1.Items(Row).SubItems(3).Text)
                DapiESP(mystringa, mystringb, 5000)
            Else
                MsgBox("No Spin Data to Say")
            End If
        Else
            MsgBox("No Avie Selected")
        End If
    End Sub

    ''' <summary>
    ''' Re-announces the whole round by delegating to Say1stSpins or Say2ndSpins, depending on which
    ''' phase the button caption shows.
    ''' </summary>
    Private Sub MI_ReSendALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ReSendALL.Click

        If Button_NextRound.Text = "2nd Spin" Then
            Say1stSpins()
        ElseIf Button_NextRound.Text = "Next Round" Then
            Say2ndSpins()
        Else
            MsgBox("No Spin Data to Say")
        End If
    End Sub

    ''' <summary>
    ''' Lists every row whose result column reads exactly "Triple". The form is disabled for the
    ''' whole listing, because the busy-wait loops block the UI thread until the last line is sent.
    ''' </summary>
    Private Sub Button_Saytriples_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Saytriples.Click
        Enabled = False
        Dim NoWinners As Boolean = True
        ' The timer starts before the announcement is sent, so sending time counts toward the
        ' interval gap between chat lines.
        startimer7 = Now
        Dim mypause As TimeSpan
        Dim i As Integer
        Dim mystring As String
        mystring = "Listing Triples For this Spin"
        DapiSpeak(mystring, 5000)
        endtimer6 = Now
        mypause = endtimer6.Subtract(startimer7)

        ' Spins until interval milliseconds have passed since startimer7. For example, with
        ' interval 1500 and a send taking 200 ms, it waits about 1300 ms more.
        While mypause.TotalMilliseconds < interval
            endtimer6 = Now
            mypause = endtimer6.Subtract(startimer7)
        End While

        For i = 0 To ListView1.Items.Count - 1
            ' Column 5 holds "Triple" for a triple. NoWinners stays True only when no row
            ' matched.
            If ListView1.Items(i).SubItems(5).Text = "Triple" Then
                NoWinners = False
                startimer7 = Now
                mystring = ListView1.Items(i).SubItems(0).Text + " - " + Returnitem(ListView1.Items(i).SubItems(1).Text) + " , " + Returnitem(ListView1.Items(i).SubItems(2).Text) + " , " + Returnitem(ListView1.Items(i).SubItems(3).Text)
                DapiSpeak(mystring, 5000)
                endtimer6 = Now
                mypause = endtimer6.Subtract(startimer7)
                While mypause.TotalMilliseconds < interval
                    endtimer6 = Now
                    mypause = endtimer6.Subtract(startimer7)
                End While
            End If
        Next
        ' The closing line depends on whether any row matched, so listeners always get either a
        ' "no triple" notice or an end marker.
        If NoWinners = True Then
            mystring = "No one got a triple this spin"
            DapiSpeak(mystring, 5000)
        Else
            mystring = " ** End Of List ** "
            DapiSpeak(mystring, 5000)
        End If
        Enabled = True
    End Sub

    ''' <summary>
    ''' Same pacing pattern as Button_Saytriples, but any non-empty result column counts. A row with
    ''' any result label is read out, not only triples.
    ''' </summary>
    Private Sub Button_AllGood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AllGood.Click
        Enabled = False
        Dim NoWinners As Boolean = True
        startimer11 = Now
        Dim mypause As TimeSpan
        Dim i As Integer
        Dim mystring As String
        mystring = "Listing All Good Spin's"
        DapiSpeak(mystring, 5000)
        endtimer10 = Now
        mypause = endtimer10.Subtract(startimer11)

        While mypause.TotalMilliseconds < interval
            endtimer10 = Now
            mypause = endtimer10.Subtract(startimer11)
        End While

        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(5).Text <> "" Then
                NoWinners = False
                startimer11 = Now
                mystring = ListView1.Items(i).SubItems(0).Text + " - " + Returnitem(ListView1.Items(i).SubItems(1).Text) + " , " + Returnitem(ListView1.Items(i).SubItems(2).Text) + " , " + Returnitem(ListView1.Items(i).SubItems(3).Text)
                DapiSpeak(mystring, 5000)
                endtimer10 = Now
                mypause = endtimer10.Subtract(startimer11)
                While mypause.TotalMilliseconds < interval
                    endtimer10 = Now
                    mypause = endtimer10.Subtract(startimer11)
                End While
            End If
        Next
        If NoWinners = True Then
            mystring = "No one scored this Spin"
            DapiSpeak(mystring, 5000)
        Else
            mystring = " ** End Of List ** "
            DapiSpeak(mystring, 5000)
        End If
        Enabled = True
    End Sub
    ''' <summary>
    ''' Packs one spin into a scrambled token and sends it privately to Aviename. It returns no
    ''' value.
    ''' </summary>
    Private Function SpinEncrypt(ByVal Aviename As String, ByVal FirstSpin As Boolean, ByVal r1 As Integer, ByVal r2 As Integer, ByVal r3 As Integer, ByVal Points As Integer)
        Dim randomparta As Integer
        ' A single random base from 65 to 229 is added to every character code in the token. For
        ' example, with base 100 and r1 = 5, the reel character gets code 105.
        randomparta = randObj.Next(65, 230)

        Dim myencryptedtext As String = ""

        ' Four padding characters, each the base plus 0 to 13, come before the payload. Four more
        ' follow it, so the reel characters always sit at positions 6 to 8.
        myencryptedtext = Chr(randObj.Next(0, 14) + randomparta)
        myencryptedtext = myencryptedtext + Chr(randObj.Next(0, 14) + randomparta)
        myencryptedtext = myencryptedtext + Chr(randObj.Next(0, 14) + randomparta)
        myencryptedtext = myencryptedtext + Chr(randObj.Next(0, 14) + randomparta)

        ' A fixed value of 3 over the base comes just ahead of the three reel values, giving a
        ' known reference inside the random offset.
        myencryptedtext = myencryptedtext + Chr(3 + randomparta)
        myencryptedtext = myencryptedtext + Chr(r1 + randomparta)
        myencryptedtext = myencryptedtext + Chr(r2 + randomparta)
        myencryptedtext = myencryptedtext + Chr(r3 + randomparta)
        myencryptedtext = myencryptedtext + Chr(randObj.Next(0, 14) + randomparta)
        myencryptedtext = myencryptedtext + Chr(randObj.Next(0, 14) + randomparta)
        myencryptedtext = myencryptedtext + Chr(randObj.Next(0, 14) + randomparta)
        myencryptedtext = myencryptedtext + Chr(randObj.Next(0, 14) + randomparta)


        ' Ten specific characters are swapped for printable ASCII substitutes after the token is
        ' built. The sent text therefore never contains the left-hand characters.
        myencryptedtext = Replace(myencryptedtext, "°", "!")
        myencryptedtext = Replace(myencryptedtext, "±", "+")
        myencryptedtext = Replace(myencryptedtext, "²", "#")
        myencryptedtext = Replace(myencryptedtext, "³", "$")
        myencryptedtext = Replace(myencryptedtext, "´", "%")
        myencryptedtext = Replace(myencryptedtext, "µ", "&")
        myencryptedtext = Replace(myencryptedtext, "¶", "'")
        myencryptedtext = Replace(myencryptedtext, "·", "(")
        myencryptedtext = Replace(myencryptedtext, "¸", ")")
        myencryptedtext = Replace(myencryptedtext, "¹", "*")
        Dim mystring As String
        ' The prefix tells which spin of the round this is, and the points follow after the final
        ' colon. Example: "FirstSpin:<12 chars>:40".
        If FirstSpin = True Then
            mystring = "FirstSpin:" + myencryptedtext + ":" + Points.ToString
            DapiESP(Aviename, mystring, 5000)
        Else
            mystring = "LastSpin:" + myencryptedtext + ":" + Points.ToString
            DapiESP(Aviename, mystring, 5000)
        End If
    End Function

    ''' <summary>
    ''' The symbol's name for a reel number, as the labels beside the odds controls give them.
    ''' </summary>
    Private Function Returnitem(ByVal reel As Integer) As String
        ' The index is a reel number from 0 to 14. Spins use 0 only when wild reels are on, so
        ' "Wilds" is position 0. Callers pass column text, which is converted to Integer because
        ' Option Strict is Off.
        Dim symbols() As String = {"Wilds", "Bells", "Grapes", "$'s", "7's", "Gold", "Dimonds", "Hearts", "Gems", "Bar", "Suns", "Lemons", "Apples", "Stars", "Cherry"}
        Return symbols(reel)
    End Function

    ''' <summary>
    ''' Keeps the window's TopMost property in step with the checkbox.
    ''' </summary>
    Private Sub CB_AlwaysOnTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_AlwaysOnTop.CheckedChanged
        If CB_AlwaysOnTop.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

    End Sub

    ''' <summary>
    ''' Announces the player count with singular or plural wording, then each name on its own paced
    ''' line.
    ''' </summary>
    Private Sub MI_ListPlayersOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ListPlayersOnly.Click
        Enabled = False
        Dim mypause As TimeSpan
        Dim i As Integer
        Dim mystring As String
        startimer8 = Now

        ' The count is spoken even when the list is empty. The loop then runs zero times, and no
        ' end marker follows.
        If ListView1.Items.Count = 0 Then
            mystring = "There are No Players Yet"
            DapiSpeak(mystring, 5000)
        ElseIf ListView1.Items.Count = 1 Then
            mystring = "There is 1 Player on the list :-"
            DapiSpeak(mystring, 5000)
        Else
            mystring = "There are " + ListView1.Items.Count.ToString + " Players on the list :-"
            DapiSpeak(mystring, 5000)
        End If

        endtimer7 = Now
        mypause = endtimer7.Subtract(startimer8)
        While mypause.TotalMilliseconds < interval
            endtimer7 = Now
            mypause = endtimer7.Subtract(startimer8)
        End While

        For i = 0 To ListView1.Items.Count - 1
            startimer8 = Now
            DapiSpeak(ListView1.Items(i).SubItems(0).Text, 5000)
            endtimer7 = Now
            mypause = endtimer7.Subtract(startimer8)
            While mypause.TotalMilliseconds < interval
                endtimer7 = Now
                mypause = endtimer7.Subtract(startimer8)
            End While
        Next
        ' The end marker is sent only for two or more players, since a single name needs no
        ' closing line.
        If ListView1.Items.Count > 1 Then
            mystring = " + End of List + "
            DapiSpeak(mystring, 5000)
        End If
        Enabled = True

    End Sub

    ''' <summary>
    ''' Reads every player's reels, skipping rows whose first reel column is empty, so players who
    ''' have not spun are left out of the list.
    ''' </summary>
    Private Sub MI_SayAllSpins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_SayAllSpins.Click
        Enabled = False
        If ListView1.Items.Count > 0 Then
            startimer9 = Now
            Dim mypause As TimeSpan
            Dim i As Integer
            Dim mystring As String
            mystring = "Listing Everyones Spins"
            DapiSpeak(mystring, 5000)
            endtimer8 = Now
            mypause = endtimer8.Subtract(startimer9)

            While mypause.TotalMilliseconds < interval
                endtimer8 = Now
                mypause = endtimer8.Subtract(startimer9)
            End While

            For i = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).SubItems(1).Text <> "" Then
                    startimer9 = Now
                    mystring = ListView1.Items(i).SubItems(0).Text + " - " + Returnitem(ListView1.Items(i).SubItems(1).Text) + " , " + Returnitem(ListView1.Items(i).SubItems(2).Text) + " , " + Returnitem(ListView1.Items(i).SubItems(3).Text)
                    DapiSpeak(mystring, 5000)
                    endtimer8 = Now
                    mypause = endtimer8.Subtract(startimer9)
                    While mypause.TotalMilliseconds < interval
                        endtimer8 = Now
                        mypause = endtimer8.Subtract(startimer9)
                    End While
                End If
            Next
            mystring = " ** End Of List ** "
            DapiSpeak(mystring, 5000)
        Else
            MsgBox("There are no names to list")
        End If
        Enabled = True
    End Sub
    ''' <summary>
    ''' Resizes the form to the size of the GB_NormalSize group box, which acts as a size template,
    ''' and shows the status bar.
    ''' </summary>
    Private Function NormalDisplay()
        Me.Size = GB_NormalSize.Size
        StatusBar1.Visible = True
        StatusBar1.BringToFront()


    End Function

    ''' <summary>
    ''' The compact layout takes its size from GB_BasicSize and hides the status bar.
    ''' </summary>
    Private Function BasicDisplay()
        Me.Size = GB_BasicSize.Size
        StatusBar1.Visible = False
        StatusBar1.SendToBack()

    End Function

    ''' <summary>
    ''' The two view menu items act as a radio pair. Each click sets both check marks, applies the
    ''' layout and persists the choice through SaveSettings.
    ''' </summary>
    Private Sub MI_NormalView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_NormalView.Click
        MI_NormalView.Checked = True
        MI_BasicView.Checked = False
        NormalDisplay()
        SaveSettings("")

    End Sub

    Private Sub MI_BasicView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_BasicView.Click
        MI_NormalView.Checked = False
        MI_BasicView.Checked = True
        BasicDisplay()
        SaveSettings("")
    End Sub

    Private Sub Button_SayRoundPoints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SayRoundPoints.Click
        say_roundpoints()
    End Sub

    Private Sub Button_GameTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GameTotal.Click
        say_daypoints()
    End Sub

    ''' <summary>
    ''' After the user confirms, this clears the player list, round number and every points array
    ''' and the week-by-week text. It then re-sorts, sends three paced announcements and begins a
    ''' fresh round with StartNextRound.
    ''' </summary>
    Private Sub MI_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Reset.Click
        Dim answer As MsgBoxResult
        Dim mystring As String
        Dim mypause As TimeSpan
        answer = MsgBox("Are you sure you want to reset?", MsgBoxStyle.YesNo)
        If answer = MsgBoxResult.Yes Then
            startimer11 = Now
            mystring = "Resetting Hoster...."
            DapiSpeak(mystring, 5000)
            ListView1.Items.Clear()
            RoundNumber = 0
            Array.Clear(AlreadyWon, 0, AlreadyWon.Length)
            Array.Clear(myarround, 0, myarround.Length)
            Array.Clear(myarround2, 0, myarround.Length)
            Array.Clear(myarrday, 0, myarrday.Length)
            Array.Clear(myarrday2, 0, myarrday2.Length)
            Array.Clear(myarrmonth, 0, myarrmonth.Length)
            Array.Clear(myarrmonth2, 0, myarrmonth2.Length)
            RTB_weekbyweek.Clear()
            ' ReSort_Points runs after the arrays are cleared, so any points display it refreshes
            ' shows the reset state.
            ReSort_Points()
            endtimer9 = Now
            mypause = endtimer9.Subtract(startimer11)
            ' Fixed 1-second gap after the reset announcement. The later gaps use interval.
            While mypause.TotalMilliseconds < 1000
                endtimer9 = Now
                mypause = endtimer9.Subtract(startimer11)
            End While
            startimer11 = Now
            mystring = " * Slots Hoster by Fenbedex " + version_no + " * "
            DapiSpeak(mystring, 5000)
            endtimer9 = Now
            mypause = endtimer9.Subtract(startimer11)
            While mypause.TotalMilliseconds < interval
                endtimer9 = Now
                mypause = endtimer9.Subtract(startimer11)
            End While
            startimer11 = Now
            mystring = "To download the Card or Hoster, please goto http://www.slotshoster.example"
            DapiSpeak(mystring, 5000)
            endtimer9 = Now
            mypause = endtimer9.Subtract(startimer11)
            While mypause.TotalMilliseconds < interval
                endtimer9 = Now
                mypause = endtimer9.Subtract(startimer11)
            End While
            ' The next round starts only after the final announcement's interval has elapsed.
            StartNextRound()

        End If
    End Sub

    ''' <summary>
    ''' The main form stays disabled after this handler returns. Nothing here re-enables it.
    ''' </summary>
    Private Sub MI_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_About.Click
        Dim myAboutBox As New About(Me)
        myAboutBox.Show()
        Me.Enabled = False

    End Sub
    ''' <summary>
    ''' Fills columns 1 to 3 of row x1 with one fresh spin. Those columns must be empty on entry,
    ''' because each placement searches for an empty column.
    ''' </summary>
    Private Function SpinAll3(ByVal x1 As Integer)
        Dim r1, r2, r3 As Integer
        Dim wildreel As Integer
        ' OddsReel is a weighted pool, so values that repeat in it are drawn more often. When wild
        ' reels are off, a drawn 0 is re-drawn, so the wild symbol can never be the forced reel.
        If CB_WildReel.Checked = True Then
            wildreel = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
        Else
            wildreel = 0
            While wildreel = 0
                wildreel = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
            End While
        End If

        ' A drawn 15 means no symbol is forced. All three reels come from 1 to 13, and r3 is
        ' re-rolled until the three are not all equal, so this branch never yields a triple.
        If wildreel = 15 Then
            r1 = randObj.Next(1, 14)
            r2 = randObj.Next(1, 14)
            r3 = randObj.Next(1, 14)
            While r1 = r2 And r2 = r3
                r3 = randObj.Next(1, 14)
            End While

        Else
            ' Otherwise the drawn symbol is guaranteed to appear once. The other two reels are
            ' random, from 1 to 14, or from 0 to 14 when wild reels are allowed.
            r1 = wildreel
            If CB_WildReel.Checked = True Then
                r2 = randObj.Next(0, 15)
            Else
                r2 = randObj.Next(1, 15)
            End If

            r3 = randObj.Next(1, 15)
        End If

        Dim splitspin As Integer
        ' The three values land in random columns, so the forced symbol is not always in column 1.
        ' Each loop draws a column index until it finds one that is still empty.
        splitspin = randObj.Next(1, 4)

        ListView1.Items(x1).SubItems(splitspin).Text = r1
        While ListView1.Items(x1).SubItems(splitspin).Text <> ""
            splitspin = randObj.Next(1, 4)
        End While
        ListView1.Items(x1).SubItems(splitspin).Text = r2
        While ListView1.Items(x1).SubItems(splitspin).Text <> ""
            splitspin = randObj.Next(1, 4)
        End While
        ListView1.Items(x1).SubItems(splitspin).Text = r3

    End Function
    ''' <summary>
    ''' Re-spins row x1 while keeping held reels. holds is a three-character mask where "1" keeps
    ''' that column's current number and "0" replaces it. For example, "101" re-spins only column 2.
    ''' </summary>
    Private Function NotAll(ByVal x1 As Integer, ByVal holds As String)
        Dim r1, r2, r3 As Integer
        Dim myhold As Integer
        Dim wildreel As Integer
        If CB_WildReel.Checked = True Then
            wildreel = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
        Else
            wildreel = 0
            While wildreel = 0
                wildreel = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
            End While
        End If
        ' This is the branch where no symbol is forced. Held columns are read back as numbers, and
        ' the rest get 1 to 13.
        If wildreel = 15 Then
            r1 = randObj.Next(1, 14)
            r2 = randObj.Next(1, 14)
            r3 = randObj.Next(1, 14)
            If Mid(holds, 1, 1) = "1" Then
                r1 = ListView1.Items(x1).SubItems(1).Text
            End If
            If Mid(holds, 2, 1) = "1" Then
                r2 = ListView1.Items(x1).SubItems(2).Text
            End If
            If Mid(holds, 3, 1) = "1" Then
                r3 = ListView1.Items(x1).SubItems(3).Text
            End If
            ' Each pair test treats 0 as matching anything, so all three reels count as alike when
            ' every pair is equal or involves a 0. For example, 0, 7, 7 with holds "100" matches,
            ' and r2 is re-rolled.
            If (r1 = r2 Or r1 = 0 Or r2 = 0) And (r2 = r3 Or r2 = 0 Or r3 = 0) And (r3 = r1 Or r1 = 0 Or r3 = 0) Then
                ' Only the first unheld reel is re-rolled, until it differs from its old value,
                ' which breaks the match. If all three are held, nothing changes.
                If Mid(holds, 1, 1) = "0" Then
                    myhold = r1
                    While myhold = r1
                        r1 = randObj.Next(1, 14)
                    End While
                ElseIf Mid(holds, 2, 1) = "0" Then
                    myhold = r2
                    While myhold = r2
                        r2 = randObj.Next(1, 14)
                    End While
                ElseIf Mid(holds, 3, 1) = "0" Then
                    myhold = r3
                    While myhold = r3
                        r3 = randObj.Next(1, 14)
                    End While
                End If
            End If
            ListView1.Items(x1).SubItems(1).Text = r1
            ListView1.Items(x1).SubItems(2).Text = r2
            ListView1.Items(x1).SubItems(3).Text = r3
        Else
            ' This branch forces the drawn symbol. The unheld columns are filled left to right
            ' with r1, then r2, then r3, and held columns are skipped.
            r1 = wildreel
            If CB_WildReel.Checked = True Then
                r2 = randObj.Next(0, 15)
            Else
                r2 = randObj.Next(1, 15)
            End If
            r3 = randObj.Next(1, 15)
            ' Example: with holds "100", column 2 gets r1 and column 3 gets r2. With "110", only
            ' column 3 changes, and it gets r1.
            If Mid(holds, 1, 1) = "0" Then
                ListView1.Items(x1).SubItems(1).Text = r1
                If Mid(holds, 2, 1) = "0" Then
                    ListView1.Items(x1).SubItems(2).Text = r2
                End If
                If Mid(holds, 3, 1) = "0" Then
                    ListView1.Items(x1).SubItems(3).Text = r3
                End If
            ElseIf Mid(holds, 2, 1) = "0" Then
                ListView1.Items(x1).SubItems(2).Text = r1
                If Mid(holds, 3, 1) = "0" Then
                    ListView1.Items(x1).SubItems(3).Text = r2
                End If
            ElseIf Mid(holds, 3, 1) = "0" Then
                ListView1.Items(x1).SubItems(3).Text = r1
            End If

        End If
    End Function
End Class
