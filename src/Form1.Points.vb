' Keeps three standings, for the current round, the day and the month, each as a pair of parallel
' arrays: one holds avatar names and the other holds the points at the same index. The operator
' can view, adjust, announce and roll up these standings. The view buttons mark the active
' standing by disabling that standing's own button, and the add, change, say and move handlers act
' only on the standing whose button is disabled. The ShowPoints methods rebuild each standing's
' text box, name list and total from the arrays, borrowing TB_pointsmanual as a scratch field and
' clearing it afterwards. Names are looked up with Array.IndexOf, and a new name takes the first
' slot holding Nothing. Announcements go through DapiSpeak, and busy-wait loops space the spoken
' lines by interval milliseconds.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Function ShowPointsround()
        ' Rebuilds the round display from scratch. Each non-empty name slot gives one line "name =
        ' points" in RTB_pointsround and one combo entry, and Total_Round becomes the sum of those
        ' slots' points. For example, names {Bob, Nothing, Al} with points {5, 0, 3} give the
        ' lines "Bob = 5" and "Al = 3" and a total of 8.
        RTB_pointsround.Clear()
        ' Set while the box is empty so that all text appended below is right aligned.
        RTB_pointsround.SelectionAlignment = HorizontalAlignment.Right
        Total_Round = 0
        CB_Pointsround.Items.Clear()
        For A = 0 To myarround.Length - 1
            TB_pointsmanual.Clear()
            ' TB_pointsmanual is only a conversion buffer here, and an empty or Nothing name reads
            ' back as "" so its slot is skipped. Any name the user had typed in this box is lost
            ' whenever a list is rebuilt.
            TB_pointsmanual.Text = CStr(myarround.GetValue(A))
            If Not TB_pointsmanual.Text = "" Then
                CB_Pointsround.Items.Add(TB_pointsmanual.Text)
                RTB_pointsround.AppendText(TB_pointsmanual.Text)
                RTB_pointsround.AppendText(" = ")
                TB_pointsmanual.Clear()
                ' GetValue returns Object, so this addition is late bound, and it runs only for
                ' slots with a name; points in unnamed slots never count toward the total.
                Total_Round = Total_Round + myarround2.GetValue(A)
                TB_pointsmanual.Text = CStr(myarround2.GetValue(A))
                RTB_pointsround.AppendText(TB_pointsmanual.Text)
                ' Every entry ends with vbNewLine, whose last character is vbLf; the say methods
                ' cut the text into lines at each vbLf and depend on every line being terminated
                ' this way.
                RTB_pointsround.AppendText(vbNewLine)
            End If
        Next
        TB_pointsmanual.Clear()
        ' This placeholder is the text the change and selection handlers test for to know that no
        ' avatar was picked.
        CB_Pointsround.Text = "Pick Avatar"
    End Function

    Private Function ShowPointsDay()
        ' Same pass as ShowPointsround, over the day arrays, with Total_Day as the sum.
        RTB_pointsday.Clear()
        RTB_pointsday.SelectionAlignment = HorizontalAlignment.Right
        Total_Day = 0
        CB_Pointsday.Items.Clear()
        For A = 0 To myarrday.Length - 1
            TB_pointsmanual.Clear()
            TB_pointsmanual.Text = CStr(myarrday.GetValue(A))
            If Not TB_pointsmanual.Text = "" Then
                CB_Pointsday.Items.Add(TB_pointsmanual.Text)
                RTB_pointsday.AppendText(TB_pointsmanual.Text)
                RTB_pointsday.AppendText(" = ")
                TB_pointsmanual.Clear()
                Total_Day = Total_Day + myarrday2.GetValue(A)
                TB_pointsmanual.Text = CStr(myarrday2.GetValue(A))
                RTB_pointsday.AppendText(TB_pointsmanual.Text)
                RTB_pointsday.AppendText(vbNewLine)
            End If
        Next
        TB_pointsmanual.Clear()
        CB_Pointsday.Text = "Pick Avatar"
    End Function

    Private Function ShowPointsMonth()
        ' Same pass as ShowPointsround, over the month arrays, with Total_Month as the sum.
        RTB_pointsmonth.Clear()
        RTB_pointsmonth.SelectionAlignment = HorizontalAlignment.Right
        Total_Month = 0
        CB_Pointsmonth.Items.Clear()
        For A = 0 To myarrmonth.Length - 1
            TB_pointsmanual.Clear()
            TB_pointsmanual.Text = CStr(myarrmonth.GetValue(A))
            If Not TB_pointsmanual.Text = "" Then
                CB_Pointsmonth.Items.Add(TB_pointsmanual.Text)
                RTB_pointsmonth.AppendText(TB_pointsmanual.Text)
                RTB_pointsmonth.AppendText(" = ")
                TB_pointsmanual.Clear()
                Total_Month = Total_Month + myarrmonth2.GetValue(A)
                TB_pointsmanual.Text = CStr(myarrmonth2.GetValue(A))
                RTB_pointsmonth.AppendText(TB_pointsmanual.Text)
                RTB_pointsmonth.AppendText(vbNewLine)
            End If
        Next
        TB_pointsmanual.Clear()
        CB_Pointsmonth.Text = "Pick Avatar"
    End Function

    Private Function Manual_add_round()
        Dim A As Integer
        Dim secondpoint As String
        Dim finalpoint As String
        Dim sayfinalpoint As String
        ' Adds NUD_manualadd to the named avatar's round points, or enrolls the name with that
        ' value if absent. The name is read from TB_pointsmanual before ReSort_Points runs,
        ' because rebuilding a list with the ShowPoints methods clears that box.
        If Not TB_pointsmanual.Text = "" Then
            ' Array.IndexOf uses exact, case-sensitive equality, so "bob" does not match "Bob" and
            ' would be enrolled as a separate entry.
            A = Array.IndexOf(myarround, TB_pointsmanual.Text)
            If A > -1 Then
                ' Convert.ToInt32 rounds a decimal to the nearest integer, with halves going to
                ' the even neighbour, so 2.5 becomes 2 and 3.5 becomes 4.
                Dim point As Integer = Convert.ToInt32(NUD_manualadd.Value)
                Dim playerpoints As Integer = CInt(myarround2.GetValue(A))
                ' The control's value is a delta: with 10 points stored and 5 in NUD_manualadd,
                ' the new value is 15, and the announcement says the points changed from 10 to 15.
                point = point + playerpoints
                finalpoint = CStr(point)
                secondpoint = CStr(playerpoints)
                sayfinalpoint = "This Rounds Points for" & " " & TB_pointsmanual.Text & " " & "have been Manually Changed from" & " " & secondpoint & " " & "to" & " " & finalpoint
                DapiSpeak(sayfinalpoint, 5000)
                myarround2.SetValue(point, A)
            Else
                ' An unknown name takes the first slot holding Nothing, which is what unused or
                ' cleared name slots contain. The name and its points are written to that same
                ' index, so the two arrays stay aligned.
                A = Array.IndexOf(myarround, Nothing)
                myarround.SetValue(TB_pointsmanual.Text, A)
                Dim point As Integer = Convert.ToInt32(NUD_manualadd.Value)
                myarround2.SetValue(point, A)
                finalpoint = CStr(point)
                sayfinalpoint = TB_pointsmanual.Text & " Has been Manually added to this round with " & finalpoint & " Points"
                DapiSpeak(sayfinalpoint, 5000)
            End If
            ReSort_Points()
        Else : MsgBox("No Avatar Selected") : End If

    End Function

    Private Function Manual_add_score_day()
        Dim A As Integer
        Dim secondpoint As String
        Dim finalpoint As String
        Dim sayfinalpoint As String
        If Not TB_pointsmanual.Text = "" Then
            ' Same lookup, then add or enroll, as Manual_add_round, applied to the day arrays with
            ' the same exact name matching.
            A = Array.IndexOf(myarrday, TB_pointsmanual.Text)
            If A > -1 Then
                Dim point As Integer = Convert.ToInt32(NUD_manualadd.Value)
                Dim playerpoints As Integer = CInt(myarrday2.GetValue(A))
                point = point + playerpoints
                finalpoint = CStr(point)
                secondpoint = CStr(playerpoints)
                sayfinalpoint = "Todays Points for" & " " & TB_pointsmanual.Text & " " & "have been Manually Changed from" & " " & secondpoint & " " & "to" & " " & finalpoint
                DapiSpeak(sayfinalpoint, 5000)
                myarrday2.SetValue(point, A)
            Else
                A = Array.IndexOf(myarrday, Nothing)
                myarrday.SetValue(TB_pointsmanual.Text, A)
                Dim point As Integer = Convert.ToInt32(NUD_manualadd.Value)
                myarrday2.SetValue(point, A)

                finalpoint = CStr(point)
                sayfinalpoint = TB_pointsmanual.Text & " Has been Manually added to Today with " & finalpoint & " Points"
                DapiSpeak(sayfinalpoint, 5000)
            End If
            ReSort_Points()
        Else : MsgBox("No Avatar Selected") : End If

    End Function

    Private Function Manual_add_month()
        Dim A As Integer
        Dim secondpoint As String
        Dim finalpoint As String
        Dim sayfinalpoint As String
        If Not TB_pointsmanual.Text = "" Then
            ' Same lookup, then add or enroll, as Manual_add_round, applied to the month arrays.
            A = Array.IndexOf(myarrmonth, TB_pointsmanual.Text)
            If A > -1 Then
                Dim point As Integer = Convert.ToInt32(NUD_manualadd.Value)
                Dim playerpoints As Integer = CInt(myarrmonth2.GetValue(A))
                point = point + playerpoints
                finalpoint = CStr(point)
                secondpoint = CStr(playerpoints)
                sayfinalpoint = "The Monthly Points for" & " " & TB_pointsmanual.Text & " " & "have been Manually Changed from" & " " & secondpoint & " " & "to" & " " & finalpoint
                DapiSpeak(sayfinalpoint, 5000)
                myarrmonth2.SetValue(point, A)
            Else
                A = Array.IndexOf(myarrmonth, Nothing)
                myarrmonth.SetValue(TB_pointsmanual.Text, A)
                Dim point As Integer = Convert.ToInt32(NUD_manualadd.Value)
                myarrmonth2.SetValue(point, A)
                finalpoint = CStr(point)
                sayfinalpoint = TB_pointsmanual.Text & " Has been Manually added to The Monthly Score with " & finalpoint & " Points"
                DapiSpeak(sayfinalpoint, 5000)
            End If
            ReSort_Points()
        Else : MsgBox("No Avatar Selected") : End If

    End Function

    ''' <summary>
    ''' The view handlers here leave at most one of the three standing buttons disabled, so at most
    ''' one add runs per click. In the week-by-week view none of them is disabled, so nothing is
    ''' added. The add button stays disabled until the chosen method returns.
    ''' </summary>
    Private Sub Button_addpoints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_addpoints.Click
        Button_addpoints.Enabled = False
        If Button_pointsround.Enabled = False Then
            Manual_add_round()
        End If

        If Button_pointsday.Enabled = False Then
            Manual_add_score_day()
        End If

        If Button_pointsmonth.Enabled = False Then
            Manual_add_month()
        End If
        Button_addpoints.Enabled = True
    End Sub

    Private Function ChangeRoundScore()
        Dim A As Integer
        Dim sayavatar As String
        Dim newpoints As String
        Dim playerpoints As String
        Dim reason As String

        ' Unlike Manual_add_round, this sets an absolute value: with 10 stored and 7 in
        ' NUD_pointschange, the points become 7. The avatar comes from the combo text, whose list
        ' ShowPointsround fills with the names in the round.
        sayavatar = CB_Pointsround.Text
        ' With the placeholder showing, nothing is changed or re-sorted. A typed name that is not
        ' in the array skips the change but still reaches ReSort_Points.
        If Not CB_Pointsround.Text = "Pick Avatar" Then

            A = Array.IndexOf(myarround, sayavatar)
            If A > -1 Then
                Dim point As Integer = Convert.ToInt32(NUD_pointschange.Value)
                newpoints = CStr(point)
                playerpoints = CStr(myarround2.GetValue(A))
                reason = "This Rounds Points for" & " " & sayavatar & " " & "have been Manually Changed from" & " " & playerpoints & " " & "to" & " " & newpoints
                DapiSpeak(reason, 5000)
                myarround2.SetValue(point, A)
            End If
            ReSort_Points()
        End If

    End Function

    Private Function ChangeDayScore()
        Dim A As Integer
        Dim sayavatar As String
        Dim newpoints As String
        Dim playerpoints As String
        Dim reason As String

        ' Same absolute change as ChangeRoundScore, for the day standing and its combo.
        sayavatar = CB_Pointsday.Text
        If Not CB_Pointsday.Text = "Pick Avatar" Then

            A = Array.IndexOf(myarrday, sayavatar)
            If A > -1 Then
                Dim point As Integer = Convert.ToInt32(NUD_pointschange.Value)
                newpoints = CStr(point)
                playerpoints = CStr(myarrday2.GetValue(A))
                reason = "Todays Points for" & " " & sayavatar & " " & "have been Manually Changed from" & " " & playerpoints & " " & "to" & " " & newpoints
                DapiSpeak(reason, 5000)
                myarrday2.SetValue(point, A)
            End If
            ReSort_Points()
        End If
    End Function

    Private Function ChangeMonthScore()
        Dim A As Integer
        Dim sayavatar As String
        Dim newpoints As String
        Dim playerpoints As String
        Dim reason As String
        ' Same absolute change as ChangeRoundScore, for the month standing and its combo.
        sayavatar = CB_Pointsmonth.Text
        If Not CB_Pointsmonth.Text = "Pick Avatar" Then
            A = Array.IndexOf(myarrmonth, sayavatar)
            If A > -1 Then
                Dim point As Integer = Convert.ToInt32(NUD_pointschange.Value)
                newpoints = CStr(point)
                playerpoints = CStr(myarrmonth2.GetValue(A))
                reason = "The Monthly Points for" & " " & sayavatar & " " & "have been Manually Changed from" & " " & playerpoints & " " & "to" & " " & newpoints
                DapiSpeak(reason, 5000)
                myarrmonth2.SetValue(point, A)
            End If
            ReSort_Points()
        End If
    End Function
    Private Sub Button_changepoints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_changepoints.Click
        ' Dispatches like Button_addpoints_Click, but to the change method of the active standing.
        Button_changepoints.Enabled = False
        If Button_pointsround.Enabled = False Then
            ChangeRoundScore()
        End If
        If Button_pointsday.Enabled = False Then
            ChangeDayScore()
        End If
        If Button_pointsmonth.Enabled = False Then
            ChangeMonthScore()
        End If
        Button_changepoints.Enabled = True
    End Sub

    Private Sub CB_Pointsround_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Pointsround.SelectedIndexChanged
        ' Preloads NUD_pointschange with the picked avatar's current round points, so a change
        ' starts from the stored value; with Bob at 5, picking Bob shows 5.
        Dim sayavatar As String = CB_Pointsround.Text
        If Not CB_Pointsround.Text = "Pick Avatar" Then
            Dim A As Integer = Array.IndexOf(myarround, sayavatar)
            If A > -1 Then
                Dim playerpoints As Integer = CInt(myarround2.GetValue(A))
                NUD_pointschange.Value = playerpoints
            End If
        End If
    End Sub

    Private Sub CB_Pointsday_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Pointsday.SelectedIndexChanged
        ' Same preload as the round handler, from the day arrays.
        Dim sayavatar As String = CB_Pointsday.Text
        If Not CB_Pointsday.Text = "Pick Avatar" Then
            Dim A As Integer = Array.IndexOf(myarrday, sayavatar)
            If A > -1 Then
                Dim playerpoints As Integer = CInt(myarrday2.GetValue(A))
                NUD_pointschange.Value = playerpoints
            End If
        End If
    End Sub

    Private Sub CB_Pointsmonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Pointsmonth.SelectedIndexChanged
        ' Same preload as the round handler, from the month arrays.
        Dim sayavatar As String = CB_Pointsmonth.Text
        If Not CB_Pointsmonth.Text = "Pick Avatar" Then
            Dim A As Integer = Array.IndexOf(myarrmonth, sayavatar)
            If A > -1 Then
                Dim playerpoints As Integer = CInt(myarrmonth2.GetValue(A))
                NUD_pointschange.Value = playerpoints
            End If
        End If
    End Sub

    Private Sub Button_pointsround_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_pointsround.Click
        ' Brings the round box and its combo to the top and marks round as the active standing by
        ' disabling its own button. Moving points is switched off in this view.
        RTB_pointsround.BringToFront()
        CB_Pointsround.BringToFront()
        CB_Pointsround.Enabled = True
        Button_pointsround.Enabled = False
        Button_pointsday.Enabled = True
        Button_pointsmonth.Enabled = True
        Button_pointsWBW.Enabled = True
        button_movepoints.Text = ""
        button_movepoints.Enabled = False
    End Sub

    Private Sub Button_pointsday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_pointsday.Click
        ' The day view is the only view that enables button_movepoints, captioned for moving the
        ' day's points to the month.
        RTB_pointsday.BringToFront()
        CB_Pointsday.BringToFront()
        CB_Pointsday.Enabled = True
        Button_pointsround.Enabled = True
        Button_pointsday.Enabled = False
        Button_pointsmonth.Enabled = True
        Button_pointsWBW.Enabled = True
        button_movepoints.Text = "Add to Month"
        button_movepoints.Enabled = True
    End Sub

    Private Sub Button_pointsmonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_pointsmonth.Click
        ' Month becomes the active standing, and the move button is cleared and disabled because
        ' there is no later standing to move into.
        RTB_pointsmonth.BringToFront()
        CB_Pointsmonth.BringToFront()
        CB_Pointsmonth.Enabled = True
        Button_pointsround.Enabled = True
        Button_pointsday.Enabled = True
        Button_pointsmonth.Enabled = False
        button_movepoints.Text = ""
        button_movepoints.Enabled = False
        Button_pointsWBW.Enabled = True
    End Sub

    Private Sub Button_pointsWBW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_pointsWBW.Click
        ' All three combos are disabled and all three standing buttons enabled, so the add, change
        ' and say handlers find no active standing and do nothing.
        RTB_weekbyweek.BringToFront()
        CB_Pointsmonth.Enabled = False
        CB_Pointsday.Enabled = False
        CB_Pointsround.Enabled = False
        Button_pointsround.Enabled = True
        Button_pointsday.Enabled = True
        Button_pointsmonth.Enabled = True
        Button_pointsWBW.Enabled = False
        button_movepoints.Text = ""
        button_movepoints.Enabled = False
    End Sub

    Private Function say_roundpoints()
        Dim message As String
        Dim question As Integer
        Dim n As Integer
        Dim ts As TimeSpan

        n = 1
        If Not DapiIsVZThere() Then MsgBox("VZones is not running") : Exit Function
        ' Fewer than 4 characters is treated as no entries, since any real line such as "A = 1"
        ' plus its break is longer. Unlike the day and month versions, this speaks the
        ' TB_NoWinners text instead of showing an error box.
        If RTB_pointsround.TextLength < 4 Then
            DapiSpeak(TB_NoWinners.Text, 5000)
        Else
            ' The time is stamped before speaking, so the wait below counts the DapiSpeak call
            ' itself toward interval.
            a = Now                 'Get time From System Clock 
            Dim messagenumber As String = "Points For Round " + RoundNumber.ToString
            DapiSpeak(messagenumber, 5000)
            ag = Now                'Get time From System Clock
            ts = ag.Subtract(a)         'Subtract the first time from second

            ' Busy-waits on the UI thread until interval milliseconds have passed since the stamp;
            ' the form does not respond during the wait.
            Do While ts.TotalMilliseconds < interval
                ag = Now
                ts = ag.Subtract(a)
            Loop

            'get message
            Do While n < RTB_pointsround.TextLength
                a = Now
                ' n is the 1-based start of the current line, and InStr finds the vbLf that closes
                ' it. Tracing "Bob = 5", LF, "Al = 3", LF (length 15): the first LF is at 8,
                ' Mid(text, 1, 7) gives "Bob = 5" and n becomes 9. The next LF is at 15, Mid(text,
                ' 9, 6) gives "Al = 3", n becomes 16, and the loop ends.
                question = InStr(n, RTB_pointsround.Text, vbLf)
                message = Mid(RTB_pointsround.Text, n, question - n) 'message without the comma/carriage return

                DapiSpeak(message, 5000)

                ag = Now                'Get time From System Clock
                ts = ag.Subtract(a)         'Subtract the first time from second

                ' Each line gets its own pause of interval milliseconds, measured from the stamp
                ' taken just before that line was spoken.
                Do While ts.TotalMilliseconds < interval
                    ag = Now
                    ts = ag.Subtract(a)
                Loop

                n = question + 1
            Loop
            message = " ++ End of Points ++ "
            DapiSpeak(message, 5000)
        End If

    End Function

    Private Function say_daypoints()
        Dim message As String
        Dim question As Integer
        Dim n As Integer
        Dim ts As TimeSpan
        n = 1
        If Not DapiIsVZThere() Then MsgBox("VZones is not running") : Exit Function
        ' Unlike say_roundpoints, an empty day standing shows an error and nothing is spoken.
        If RTB_pointsday.TextLength < 4 Then MsgBox("Error, No Points to Say") : Exit Function
        ' Enabled as soon as the day standing passes both checks, before the header is spoken.
        Button_TieBreaker.Enabled = True
        b = Now                 'Get time From System Clock
        Dim message2 As String = "Points For Today"
        DapiSpeak(message2, 5000)
        ah = Now                'Get time From System Clock
        ts = ah.Subtract(b)         'Subtract the first time from second

        Do While ts.TotalMilliseconds < interval
            ah = Now
            ts = ah.Subtract(b)
        Loop

        'get message
        Do While n < RTB_pointsday.TextLength
            b = Now
            ' Same line walk as say_roundpoints, relying on every line ending with vbLf.
            question = InStr(n, RTB_pointsday.Text, vbLf)
            message = Mid(RTB_pointsday.Text, n, question - n) 'message without the comma/carriage return
            DapiSpeak(message, 5000)

            ah = Now                'Get time From System Clock
            ts = ah.Subtract(b)         'Subtract the first time from second

            ' Same per-line pause of interval milliseconds as in say_roundpoints.
            Do While ts.TotalMilliseconds < interval
                ah = Now
                ts = ah.Subtract(b)
            Loop

            n = question + 1
        Loop
        message = " ++ End of Points ++ "
        DapiSpeak(message, 5000)
    End Function

    Private Function say_monthpoints()
        Dim message As String
        Dim question As Integer
        Dim n As Integer
        Dim ts As TimeSpan
        n = 1
        If Not DapiIsVZThere() Then MsgBox("VZones is not running") : Exit Function
        ' An empty month standing shows an error and nothing is spoken, as with the day.
        If RTB_pointsmonth.TextLength < 4 Then MsgBox("Error, No Points to Say") : Exit Function

        c = Now   'Get time From System Clock
        Dim message3 As String = "Total Points for this Month"
        DapiSpeak(message3, 5000)
        ai = Now                'Get time From System Clock
        ts = ai.Subtract(c)         'Subtract the first time from second

        Do While ts.TotalMilliseconds < interval
            ai = Now
            ts = ai.Subtract(c)
        Loop

        'get message
        Do While n < RTB_pointsmonth.TextLength
            c = Now                 'Get time From System Clock
            ' Same line walk and per-line pacing as say_roundpoints, over the month text.
            question = InStr(n, RTB_pointsmonth.Text, vbLf)
            message = Mid(RTB_pointsmonth.Text, n, question - n) 'message without the comma/carriage return
            DapiSpeak(message, 5000)
            ai = Now                'Get time From System Clock
            ts = ai.Subtract(c)         'Subtract the first time from second

            Do While ts.TotalMilliseconds < interval
                ai = Now
                ts = ai.Subtract(c)
            Loop
            n = question + 1
        Loop
        message = " ++ End of Points ++ "
        DapiSpeak(message, 5000)
    End Function

    ''' <summary>
    ''' Says the first NUD_ListTopPlayers entries of the day standings with their points, paced by
    ''' interval as say_daypoints is.
    ''' </summary>
    Private Sub MI_ListTopPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_ListTopPlayers.Click
        If Not DapiIsVZThere() Then MsgBox("VZones is not running") : Exit Sub
        If RTB_pointsday.TextLength < 4 Then MsgBox("Error, No Points to Say") : Exit Sub
        ' Splitting on vbLf leaves an empty last element after the final line break, and the empty
        ' check below drops it.
        Dim Lines() As String = Split(RTB_pointsday.Text, vbLf)
        Dim Said As Integer = 0
        ' Mid from position 6 drops the first five characters of the menu caption, and "Todays "
        ' is put in front of what remains.
        SayLines("Todays " & Mid(MI_ListTopPlayers.Text, 6))
        For n As Integer = 0 To Lines.Length - 1
            ' Only spoken lines are counted, so with NUD_ListTopPlayers at 3 the first three
            ' non-empty lines of the text are said, in their current order. The loop still visits
            ' the remaining lines without speaking them.
            If Lines(n) <> "" And Said < NUD_ListTopPlayers.Value Then
                SayLines(Lines(n))
                Said = Said + 1
            End If
        Next
        SayLines(" ++ End of Points ++ ")
    End Sub

    Private Sub Button_saypoints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_saypoints.Click
        ' Dispatches like Button_addpoints_Click, reading out whichever standing is active.
        Button_saypoints.Enabled = False

        If Button_pointsround.Enabled = False Then
            say_roundpoints()
        End If

        If Button_pointsday.Enabled = False Then
            say_daypoints()
        End If

        If Button_pointsmonth.Enabled = False Then
            say_monthpoints()
        End If
        Button_saypoints.Enabled = True
    End Sub

    Private Sub button_movepoints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button_movepoints.Click
        ' In the round view, the round is folded into the day and the day view is shown; in the
        ' day view, Day_to_month runs and the month view is shown. PerformClick runs the view
        ' handler, which also resets the move button's caption and state for the new view.
        If Button_pointsround.Enabled = False Then
            round_to_day()
            Button_pointsday.PerformClick()
        ElseIf Button_pointsday.Enabled = False Then
            Day_to_month()
            Button_pointsmonth.PerformClick()
        End If

    End Sub

    Private Function round_to_day()
        Dim DayIndex As Integer
        Dim good As MsgBoxResult
        Dim point As Integer
        Dim playerpoints As Integer

        ' Nothing changes unless the user answers Yes.
        good = MsgBox("Are You Sure you want to Move the Points to the Daily Total ?", MsgBoxStyle.YesNo)
        If good = MsgBoxResult.Yes Then

            ' Each named round entry is merged into the day by exact name. With Bob at 5 for the
            ' round and 10 for the day, the day becomes 15; Al at 3 with no day entry takes the
            ' first free day slot with 3.
            For RoundIndex = 0 To myarround.Length - 1
                TB_pointsmanual.Clear()
                ' TB_pointsmanual is again only a scratch buffer here, so a name the user had
                ' typed in it is overwritten.
                TB_pointsmanual.Text = CStr(myarround.GetValue(RoundIndex))
                If Not TB_pointsmanual.Text = "" Then
                    DayIndex = Array.IndexOf(myarrday, TB_pointsmanual.Text)
                    If DayIndex > -1 Then
                        point = CInt(myarround2.GetValue(RoundIndex))

                        playerpoints = CInt(myarrday2.GetValue(DayIndex))

                        point = point + playerpoints
                        myarrday2.SetValue(point, DayIndex)

                    Else 'DayIndex > -1
                        ' Free day slots are those holding Nothing, as in the manual add methods,
                        ' and the name and its points share the index found here.
                        DayIndex = Array.IndexOf(myarrday, Nothing)

                        myarrday.SetValue(TB_pointsmanual.Text, DayIndex)

                        point = CInt(myarround2.GetValue(RoundIndex))
                        myarrday2.SetValue(point, DayIndex)

                    End If
                End If
            Next
            TB_pointsmanual.Clear()
            ' The round arrays are cleared only after the loop has read every slot. Array.Clear
            ' resets each name to Nothing, which is what the next round's adds look for as a free
            ' slot.
            Array.Clear(myarround, 0, myarround.Length)
            Array.Clear(myarround2, 0, myarround2.Length)
            ReSort_Points()
        End If

    End Function

End Class
