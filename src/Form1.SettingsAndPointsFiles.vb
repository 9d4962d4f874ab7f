' Loads and saves the form's settings and its player points, and sets up the control arrays they
' depend on. Form1_Load fills the OddsReels and PayOuts arrays through SetControlArray before
' LoadSettings indexes them, then reads SlotsHost.sof from the start-up working directory or falls
' back to the default odds panel. Settings are a plain-text file of "key = value" lines:
' SaveSettings writes it and LoadSettings searches it, both through the RTB_Temp box, with
' MakeNumber pulling the digits out of each value. Points files hold round, daily and monthly
' sections of "name = points" lines; loadpointsfile fills paired name and score arrays, and
' ReSort_Points orders them, shows them and rewrites SlotsHostPoints.hps.
Imports System.IO
Imports RacHostLib

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' SaveSettings and LoadSettings build and parse whole files in RTB_Temp. Redraw is turned
        ' off for it and two other text boxes so that repeated edits don't repaint them.
        Me.RTB_FileTemp.SuspendLayout()
        SendMessage(Me.RTB_FileTemp.Handle, WM_SETREDRAW, 0, Nothing)
        Me.TB_Temp.SuspendLayout()
        SendMessage(Me.TB_Temp.Handle, WM_SETREDRAW, 0, Nothing)
        Me.RTB_Temp.SuspendLayout()
        SendMessage(Me.RTB_Temp.Handle, WM_SETREDRAW, 0, Nothing)

        ' Must come before LoadSettings below, which reaches the odds and payout controls only
        ' through the arrays filled here.
        SetControlArray()

        Group_regular.BringToFront()

        Me.Text += " " & version_no

        DapiStart("HSlotsHost")

        ' The working directory at start-up becomes the folder for the macros, settings and points
        ' files, and every fixed path in this file is built from it.
        recoverpath = CurDir()

        ' Setting an index raises the SelectedIndexChanged handlers, so interval and ESPinterval
        ' get their starting values here. A saved settings file may change them below.
        delay_num.SelectedIndex = 3
        ESPdelay_num.SelectedIndex = 3

        ' A missing macros file is written out by SaveMacrostofile first and then read back, so
        ' loading takes the same path either way.
        If File.Exists(recoverpath & "\SlotsHost.file") = True Then
            LoadMacrosFromfile(recoverpath & "\SlotsHost.file")
        Else
            SaveMacrostofile(recoverpath & "\SlotsHost.file")
            LoadMacrosFromfile(recoverpath & "\SlotsHost.file")
        End If

        ' Without a settings file the form starts on the new-odds panel in normal view. Otherwise
        ' LoadSettings makes the same panel and view choices from the file.
        If File.Exists(recoverpath & "\SlotsHost.sof") = True Then
            LoadSettings()
        Else
            RB_NewOdds.Checked = True
            Panel_NewOdds.BringToFront()
            Panel_NewOdds.Enabled = True
            Panel_OldOdds.Enabled = False
            LoadOddsReels()
            NormalDisplay()
            MI_BasicView.Checked = False : MI_NormalView.Checked = True
        End If

        Label_RoundNumber.Text = "Round 0 of " & NUD_NumberOfRounds.Value.ToString

    End Sub


    Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

        ' Pairs with the DapiStart call in Form1_Load.
        DapiStop()

    End Sub

    ''' <summary>
    ''' Writes every setting to filename, or to SlotsHost.sof in recoverpath when none is given: a
    ''' header line, then one "key = value" line per setting, each ended by a line feed.
    ''' LoadSettings searches for exactly these key texts and value forms, so changing one needs the
    ''' matching change there.
    ''' </summary>
    Private Function SaveSettings(Optional ByVal filename As String = "")
        If filename = "" Then filename = recoverpath & "\SlotsHost.sof"

        RTB_Temp.Text = "SlotsHoster Settings File" & vbLf
        ' The ranges 0 to 15 and 0 to 16 match what SetControlArray fills. The index is part of
        ' the key, as in "Odds3 = 25".
        For i As Integer = 0 To 15
            RTB_Temp.AppendText("Odds" & i.ToString & " = " & OddsReels(i).Value.ToString & vbLf)
        Next

        For i As Integer = 0 To 16
            RTB_Temp.AppendText("PayOuts" & i.ToString & " = " & PayOuts(i).Value.ToString & vbLf)
        Next

        RTB_Temp.AppendText("Activation Cost = " & NUD_ActivationCost.Value.ToString & vbLf)
        RTB_Temp.AppendText("Starting Credit = " & NUD_StartCredit.Value.ToString & vbLf)

        RTB_Temp.AppendText("Text Speed = " & delay_num.SelectedIndex.ToString & vbLf)
        RTB_Temp.AppendText("ESP Speed = " & ESPdelay_num.SelectedIndex.ToString & vbLf)
        RTB_Temp.AppendText("No Of Rounds = " & NUD_NumberOfRounds.Value.ToString & vbLf)
        RTB_Temp.AppendText("Close at Round = " & NUD_CloseAtRound.Value.ToString & vbLf)
        RTB_Temp.AppendText("List Top # = " & NUD_ListTopPlayers.Value.ToString & vbLf)

        ' CheckState.ToString writes "Checked" or "Unchecked", while the menu and radio items
        ' below write "True" or "False". LoadSettings tests for these exact words.
        RTB_Temp.AppendText("Use Wild = " & CB_WildReel.CheckState.ToString & vbLf)
        RTB_Temp.AppendText("None Auto = " & CB_EncryptNoneAuto.CheckState.ToString & vbLf)
        RTB_Temp.AppendText("Always On Top = " & CB_AlwaysOnTop.CheckState.ToString & vbLf)
        RTB_Temp.AppendText("Custom NoWinners = " & TB_NoWinners.Text & vbLf)
        RTB_Temp.AppendText("Basic View = " & MI_BasicView.Checked.ToString & vbLf)
        RTB_Temp.AppendText("CountDown = " & NUD_Countdown.Value.ToString & vbLf)
        RTB_Temp.AppendText("Old Odds = " & RB_OldOdds.Checked.ToString & vbLf)
        RTB_Temp.AppendText("Chance of Triple = " & NUD_ChanceofTriple.Value.ToString & vbLf)
        RTB_Temp.AppendText("Chance of Cherry = " & NUD_ChanceOfCherry.Value.ToString & vbLf)
        RTB_Temp.AppendText("Chance of Wild = " & NUD_ChanceOfwilds.Value.ToString & vbLf)
        RTB_Temp.SaveFile(filename, RichTextBoxStreamType.PlainText)
    End Function

    ''' <summary>
    ''' Reads a settings file back into the controls. Each value is found by searching for a line
    ''' feed plus its key, so a key matches only at the start of a line and never inside the header
    ''' or another key; the value runs up to the next line feed. A missing key leaves its control as
    ''' it was, except the check boxes, the view and the odds panel, which fall back to defaults.
    ''' </summary>
    Private Function LoadSettings(Optional ByVal filename As String = "")
        If filename = "" Then filename = recoverpath & "\SlotsHost.sof"

        RTB_Temp.LoadFile(filename, RichTextBoxStreamType.PlainText)
        ' LoadFile can drop the file's last line feed, which ends the last key.
        RTB_Temp.AppendText(vbLf)

        Dim num, i As Integer

        For I2 As Integer = 0 To 15
            ' For "\nOdds3 = 25\n", i first lands on the line feed and then on " = ", so Mid gives
            ' " = 25" and MakeNumber returns 25. Starting at the key would take in the index digit
            ' as well and give 325. The trailing " = " in the search keeps Odds1 from matching
            ' Odds10.
            i = InStr(RTB_Temp.Text, vbLf & "Odds" & I2.ToString & " = ")
            If i > 0 Then
                i = InStr(i, RTB_Temp.Text, " = ")
                num = InStr(i, RTB_Temp.Text, vbLf)

                num = MakeNumber(Mid(RTB_Temp.Text, i, num - i))

                ' Values above the control's Maximum are capped rather than assigned. MakeNumber
                ' keeps only digits, so the number is never negative.
                If num > OddsReels(I2).Maximum Then
                    OddsReels(I2).Value = OddsReels(I2).Maximum

                Else
                    OddsReels(I2).Value = num
                End If
            End If
        Next

        For I2 As Integer = 0 To 16
            i = InStr(RTB_Temp.Text, vbLf & "PayOuts" & I2.ToString & " = ")
            If i > 0 Then
                i = InStr(i, RTB_Temp.Text, " = ")
                num = InStr(i, RTB_Temp.Text, vbLf)

                num = MakeNumber(Mid(RTB_Temp.Text, i, num - i))

                If num > PayOuts(I2).Maximum Then
                    PayOuts(I2).Value = PayOuts(I2).Maximum

                Else
                    PayOuts(I2).Value = num
                End If
            End If
        Next

        ' Keys without digits are read from the key's first letter: MakeNumber skips every
        ' non-digit, so "Activation Cost = 5" yields 5.
        i = InStr(RTB_Temp.Text, vbLf & "Activation Cost = ")
        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)

            NUD_ActivationCost.Value = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        i = InStr(RTB_Temp.Text, vbLf & "Starting Credit = ")
        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)

            NUD_StartCredit.Value = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        i = InStr(RTB_Temp.Text, vbLf & "Text Speed = ")
        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)

            ' The file stores the list index, not the delay itself. Setting it raises
            ' delay_num_SelectedIndexChanged, which recomputes interval.
            delay_num.SelectedIndex = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        i = InStr(RTB_Temp.Text, vbLf & "ESP Speed = ")
        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)

            ESPdelay_num.SelectedIndex = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        i = InStr(RTB_Temp.Text, vbLf & "No Of Rounds = ")
        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)

            NUD_NumberOfRounds.Value = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        i = InStr(RTB_Temp.Text, vbLf & "Close at Round = ")

        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)

            NUD_CloseAtRound.Value = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        i = InStr(RTB_Temp.Text, vbLf & "List Top # = ")

        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)

            NUD_ListTopPlayers.Value = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        i = InStr(RTB_Temp.Text, vbLf & "Custom NoWinners = ")
        If i > 0 Then
            ' 20 is the length of the line feed plus "Custom NoWinners = ", so i lands on the
            ' message's first character. The text is kept as written and does not go through
            ' MakeNumber.
            i = i + 20
            num = InStr(i, RTB_Temp.Text, vbLf)

            TB_NoWinners.Text = Mid(RTB_Temp.Text, i, num - i)
            ' An empty saved message is replaced by the default one.
            If TB_NoWinners.Text = "" Then TB_NoWinners.Text = "Hosts Stingy Round - No winners this time"
        End If

        i = InStr(RTB_Temp.Text, vbLf & "CountDown = ")
        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)

            NUD_Countdown.Value = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        ' Each match includes the value and the line feed after it, so only the exact word counts.
        ' Use Wild stays on unless the file says Unchecked; the next two stay off unless it says
        ' Checked.
        If InStr(RTB_Temp.Text, vbLf & "Use Wild = Unchecked" & vbLf) > 0 Then
            CB_WildReel.Checked = False
        Else
            CB_WildReel.Checked = True
        End If

        If InStr(RTB_Temp.Text, vbLf & "None Auto = Checked" & vbLf) > 0 Then
            CB_EncryptNoneAuto.Checked = True
        Else
            CB_EncryptNoneAuto.Checked = False
        End If

        ' The saved choice also sets the form's TopMost, not just the check box.
        If InStr(RTB_Temp.Text, vbLf & "Always On Top = Checked" & vbLf) > 0 Then
            CB_AlwaysOnTop.Checked = True
            Me.TopMost = True
        Else
            CB_AlwaysOnTop.Checked = False
            Me.TopMost = False
        End If

        If InStr(RTB_Temp.Text, vbLf & "Basic View = True" & vbLf) > 0 Then
            BasicDisplay()
            MI_BasicView.Checked = True : MI_NormalView.Checked = False
        Else
            NormalDisplay()
            MI_BasicView.Checked = False : MI_NormalView.Checked = True
        End If

        i = InStr(RTB_Temp.Text, vbLf & "Chance of Triple = ")
        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)
            NUD_ChanceofTriple.Value = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        i = InStr(RTB_Temp.Text, vbLf & "Chance of Cherry = ")
        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)
            NUD_ChanceOfCherry.Value = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If

        i = InStr(RTB_Temp.Text, vbLf & "Chance of Wild = ")
        If i > 0 Then
            i = i + 1
            num = InStr(i, RTB_Temp.Text, vbLf)
            NUD_ChanceOfwilds.Value = MakeNumber(Mid(RTB_Temp.Text, i, num - i))
        End If


        ' Only one odds panel is enabled and in front at a time. LoadOddsReels runs after that
        ' choice is made.
        If InStr(RTB_Temp.Text, vbLf & "Old Odds = True" & vbLf) > 0 Then
            RB_OldOdds.Checked = True

            Panel_OldOdds.BringToFront()
            Panel_OldOdds.Enabled = True
            Panel_NewOdds.Enabled = False
        Else
            RB_NewOdds.Checked = True

            Panel_NewOdds.BringToFront()
            Panel_NewOdds.Enabled = True
            Panel_OldOdds.Enabled = False
        End If
        LoadOddsReels()
        ListTopPlayersText()

    End Function

    ''' <summary>
    ''' Sets the menu caption from NUD_ListTopPlayers, using the singular form for a value of 1 or
    ''' less.
    ''' </summary>
    Private Function ListTopPlayersText()
        If NUD_ListTopPlayers.Value > 1 Then
            MI_ListTopPlayers.Text = "List Top " & NUD_ListTopPlayers.Value.ToString & " Players"
        Else
            MI_ListTopPlayers.Text = "List Top Player"
        End If

    End Function

    ''' <summary>
    ''' The whole number written in a settings line, read from its digits alone, so a key name
    ''' or " = " before it is passed over: "No Of Rounds = 12" gives 12. No digits give 0.
    ''' </summary>
    Private Function MakeNumber(ByVal text As String) As Integer
        Dim digits As String = ""
        For Each ch As Char In text
            If Char.IsDigit(ch) Then digits = digits & ch
        Next
        Return Val(digits)
    End Function

    Private Sub MI_GeneralSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_GeneralSettings.Click
        GB_GenSettings.BringToFront()
    End Sub

    Private Sub Button_ExitSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ExitSettings.Click
        ' Leaving the settings view saves them at once to the default file, then refreshes the
        ' top-players caption in case its count changed.
        SaveSettings()
        Group_regular.BringToFront()
        ListTopPlayersText()
    End Sub

    ''' <summary>
    ''' The talk and ESP delays are the seconds that the chosen item names, in milliseconds:
    ''' "0.3 Seconds" gives 300.
    ''' </summary>
    Private Sub delay_num_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delay_num.SelectedIndexChanged
        interval = Val(delay_num.Text) * 1000
    End Sub

    Private Sub ESPdelay_num_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESPdelay_num.SelectedIndexChanged
        ' Same conversion as delay_num: an item reading "2 Seconds" gives an ESPinterval of 2000.
        ESPinterval = Val(ESPdelay_num.Text) * 1000
    End Sub

    ''' <summary>
    ''' Gathers the separately named controls into indexed arrays so the settings loops can address
    ''' them by number. OddsReels(n) is the control saved under "Odds n", and PayOuts(n) is the one
    ''' saved under "PayOuts n". TBArray holds the round, day and month name arrays, and TBArray2
    ''' holds their matching points arrays in the same order.
    ''' </summary>
    Public Sub SetControlArray()
        TBArray(0) = myarround
        TBArray(1) = myarrday
        TBArray(2) = myarrmonth

        TBArray2(0) = myarround2
        TBArray2(1) = myarrday2
        TBArray2(2) = myarrmonth2

        OddsReels(0) = ReelOdds0
        OddsReels(1) = ReelOdds1
        OddsReels(2) = ReelOdds2
        OddsReels(3) = ReelOdds3
        OddsReels(4) = ReelOdds4
        OddsReels(5) = ReelOdds5
        OddsReels(6) = ReelOdds6
        OddsReels(7) = ReelOdds7
        OddsReels(8) = ReelOdds8
        OddsReels(9) = ReelOdds9
        OddsReels(10) = ReelOdds10
        OddsReels(11) = ReelOdds11
        OddsReels(12) = ReelOdds12
        OddsReels(13) = ReelOdds13
        OddsReels(14) = ReelOdds14
        OddsReels(15) = ReelOdds15

        PayOuts(0) = NUD_Payout0
        PayOuts(1) = NUD_Payout1
        PayOuts(2) = NUD_Payout2
        PayOuts(3) = NUD_Payout3
        PayOuts(4) = NUD_Payout4
        PayOuts(5) = NUD_Payout5
        PayOuts(6) = NUD_Payout6
        PayOuts(7) = NUD_Payout7
        PayOuts(8) = NUD_Payout8
        PayOuts(9) = NUD_Payout9
        PayOuts(10) = NUD_Payout10
        PayOuts(11) = NUD_Payout11
        PayOuts(12) = NUD_Payout12
        PayOuts(13) = NUD_Payout13
        PayOuts(14) = NUD_Payout14
        PayOuts(15) = NUD_Payout15
        PayOuts(16) = NUD_Payout16
    End Sub


    ''' <summary>
    ''' Writes the round, daily and monthly points from their display boxes to filename as plain
    ''' text, each section under its header line, followed by the week-by-week text, which carries
    ''' its own header. The header texts must match the ones loadpointsfile searches for. An empty
    ''' filename only clears RTB_Points and writes nothing.
    ''' </summary>
    Private Function savePointsfile(ByVal filename As String)

        RTB_Points.Clear()
        If filename <> "" Then
            RTB_Points.Text = "============Round Points==============="
            RTB_Points.AppendText(ChrW(13) & ChrW(10)) 'new line
            RTB_Points.AppendText(RTB_pointsround.Text)
            RTB_Points.AppendText("============Daily Points===============")
            RTB_Points.AppendText(ChrW(13) & ChrW(10)) 'new line
            RTB_Points.AppendText(RTB_pointsday.Text)
            RTB_Points.AppendText("===========Monthly Points==============")
            RTB_Points.AppendText(ChrW(13) & ChrW(10)) 'new line
            RTB_Points.AppendText(RTB_pointsmonth.Text)
            RTB_Points.AppendText(RTB_weekbyweek.Text)
            RTB_Points.SaveFile(filename, RichTextBoxStreamType.PlainText)
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the three pairs of name and points arrays from a points file and keeps the
    ''' week-by-week section as text. ReSort_Points runs on every call, even for an empty filename
    ''' or a rejected file, so SlotsHostPoints.hps is always rewritten from the current arrays.
    ''' </summary>
    Private Function loadpointsfile(ByVal filename As String)

        RTB_Points.Clear()
        If filename <> "" Then

            RTB_Points.LoadFile(filename, RichTextBoxStreamType.PlainText)
            ' The added line feed ends the last entry, which the per-entry line-feed search needs.
            RTB_Points.AppendText(vbLf)
            Dim Entry, EndPos, RoundPos, NamePos, DayPos, MonthPos, WeekPos As Integer

            RoundPos = InStr(1, RTB_Points.Text, "============Round Points===============")
            DayPos = InStr(1, RTB_Points.Text, "============Daily Points===============")
            MonthPos = InStr(1, RTB_Points.Text, "===========Monthly Points==============")
            WeekPos = InStr(1, RTB_Points.Text, "=========Week by Week Points============")
            ' Without a week section, the monthly section runs to the end of the text.
            If WeekPos < 1 Then WeekPos = RTB_Points.TextLength

            ' A missing round, daily or monthly header rejects the file and leaves the arrays
            ' untouched.
            If RoundPos < 1 Or DayPos < 1 Or MonthPos < 1 Then
                MsgBox("Error Unable to Load, Unsupported File")
            Else

                ' Cleared slots hold Nothing for names and 0 for points.
                Array.Clear(myarround, 0, myarround.Length)
                Array.Clear(myarround2, 0, myarround.Length)
                Array.Clear(myarrday, 0, myarrday.Length)
                Array.Clear(myarrday2, 0, myarrday2.Length)
                Array.Clear(myarrmonth, 0, myarrmonth.Length)
                Array.Clear(myarrmonth2, 0, myarrmonth2.Length)

                ' Names start right after the round header, which is taken to be at position 1.
                ' Its 39 characters plus a line break make 40, so the first name is at 41.
                NamePos = 41

                ' A gap of exactly 40 means the section holds only its header, so the loop is
                ' skipped.
                If DayPos - RoundPos > 40 Then
                    Entry = 0
                    ' Each pass reads one line such as "Player1 = 12": the text before " = " goes
                    ' into myarround and 12 into myarround2 at the same index, and NamePos moves
                    ' past the line feed. The loop ends once NamePos reaches the daily header.
                    Do While NamePos < DayPos
                        'find the next " = "
                        EndPos = InStr(NamePos, RTB_Points.Text, " = ")
                        TB_pointsmanual.Text = Mid(RTB_Points.Text, NamePos, EndPos - NamePos)
                        myarround.SetValue(TB_pointsmanual.Text, Entry)
                        NamePos = EndPos + 3

                        EndPos = InStr(NamePos, RTB_Points.Text, vbLf)
                        TB_pointsmanual.Text = Mid(RTB_Points.Text, NamePos, EndPos - NamePos)

                        myarround2.SetValue(CInt(TB_pointsmanual.Text), Entry)
                        NamePos = EndPos + 1
                        Entry += 1
                    Loop
                End If

                Entry = 0
                ' After the round loop, NamePos sits on the daily header, so adding 40 skips that
                ' header and its line break. The monthly step below works the same way.
                NamePos += 40

                If MonthPos - DayPos > 40 Then

                    Do While NamePos < MonthPos
                        'find the next " = "
                        EndPos = InStr(NamePos, RTB_Points.Text, " = ")
                        TB_pointsmanual.Text = Mid(RTB_Points.Text, NamePos, EndPos - NamePos)
                        myarrday.SetValue(TB_pointsmanual.Text, Entry)
                        NamePos = EndPos + 3
                        EndPos = InStr(NamePos, RTB_Points.Text, vbLf)
                        TB_pointsmanual.Text = Mid(RTB_Points.Text, NamePos, EndPos - NamePos)

                        myarrday2.SetValue(CInt(TB_pointsmanual.Text), Entry)

                        NamePos = EndPos + 1
                        Entry += 1
                    Loop
                End If

                Entry = 0
                NamePos += 40
                If WeekPos - MonthPos > 40 Then

                    Do While NamePos < WeekPos
                        'find the next " = "
                        EndPos = InStr(NamePos, RTB_Points.Text, " = ")
                        TB_pointsmanual.Text = Mid(RTB_Points.Text, NamePos, EndPos - NamePos)
                        myarrmonth.SetValue(TB_pointsmanual.Text, Entry)
                        NamePos = EndPos + 3
                        EndPos = InStr(NamePos, RTB_Points.Text, vbLf)
                        TB_pointsmanual.Text = Mid(RTB_Points.Text, NamePos, EndPos - NamePos)

                        myarrmonth2.SetValue(CInt(TB_pointsmanual.Text), Entry)
                        NamePos = EndPos + 1
                        Entry += 1
                    Loop
                End If

                RTB_weekbyweek.Clear()
                ' The week section is kept whole, header included, for savePointsfile to write
                ' back. When no week header was found, WeekPos is the text length, so only the
                ' final line feed is copied and the length test clears it.
                RTB_weekbyweek.Text = Mid(RTB_Points.Text, WeekPos)
                If RTB_weekbyweek.TextLength < 10 Then
                    RTB_weekbyweek.Clear()
                End If
            End If

        End If
        ReSort_Points()

    End Function

    Private Function ReSort_Points()

        ' Array.Sort orders each points array ascending and moves the names along with it.
        ' Reversing both then puts the highest points first while keeping each name beside its
        ' score. Equal scores may not keep their earlier order.
        Array.Sort(myarround2, myarround)
        Array.Reverse(myarround)
        Array.Reverse(myarround2)
        Array.Sort(myarrday2, myarrday)
        Array.Reverse(myarrday)
        Array.Reverse(myarrday2)
        Array.Sort(myarrmonth2, myarrmonth)
        Array.Reverse(myarrmonth)
        Array.Reverse(myarrmonth2)

        ' The sorted arrays are shown and then written to the standard points file.
        ShowPointsround()
        ShowPointsDay()
        ShowPointsMonth()

        savePointsfile(recoverpath & "\SlotsHostPoints.hps")
    End Function


End Class
