Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds round points to the day totals by player name. A known name gets its points added, e.g.
    ''' 5 round + 12 day = 17. A new name takes the first Nothing slot. Names and points share an
    ''' index in each pair of arrays.
    ''' </summary>
    Private Function roundtoday2()
        Dim x, aa, value, value2 As Integer

        For x = 0 To myarround.Length - 1
            TB_pointsmanual.Clear()
            ' Going through the text box turns a Nothing slot into "", so empty slots are skipped.
            TB_pointsmanual.Text = myarround.GetValue(x)
            If (TB_pointsmanual.Text = "") Then Continue For
            aa = Array.IndexOf(myarrday, TB_pointsmanual.Text)
            If (aa > -1) Then
                value = myarround2.GetValue(x)
                value2 = myarrday2.GetValue(aa)
                value = value + value2
                myarrday2.SetValue(value, aa)
            Else 'add points 
                ' The day arrays need a free Nothing slot for each new name.
                aa = Array.IndexOf(myarrday, Nothing)
                myarrday.SetValue(TB_pointsmanual.Text, aa)
                value = myarround2.GetValue(x)
                myarrday2.SetValue(value, aa)
            End If
        Next
        TB_pointsmanual.Clear()
        ReSort_Points()
        Return Nothing
    End Function

    ''' <summary>
    ''' Asks first. On Yes, it copies the day text to the week by week log when that text is longer
    ''' than 3 chars. It then merges day points into month points the same way as roundtoday2 and
    ''' empties the day arrays.
    ''' </summary>
    Private Function Day_to_month()
        'Need to copy day points to month points
        Static d As Date

        If MsgBox("Are You Sure you want to Move the Points to the Monthly Total ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            'Save Day By Day info to Week by Week richtextbox
            If RTB_pointsday.TextLength > 3 Then
                d = Now
                RTB_weekbyweek.AppendText("=========Week by Week Points============")
                RTB_weekbyweek.AppendText(Chr(13) & Chr(10))
                RTB_weekbyweek.AppendText("====== Added on " & CStr(d) & " ======")
                RTB_weekbyweek.AppendText(Chr(13) & Chr(10))
                RTB_weekbyweek.AppendText(RTB_pointsday.Text)
            End If

            'Do it
            Dim x, aa, value, value2 As Integer
            For x = 0 To myarrday.Length - 1
                TB_pointsmanual.Clear()
                TB_pointsmanual.Text = myarrday.GetValue(x)
                If (TB_pointsmanual.Text = "") Then Continue For
                aa = Array.IndexOf(myarrmonth, TB_pointsmanual.Text)
                If (aa > -1) Then
                    value = myarrday2.GetValue(x)
                    value2 = myarrmonth2.GetValue(aa)
                    value = value + value2
                    myarrmonth2.SetValue(value, aa)
                Else 'add points 
                    aa = Array.IndexOf(myarrmonth, Nothing)
                    myarrmonth.SetValue(TB_pointsmanual.Text, aa)
                    value = myarrday2.GetValue(x)
                    myarrmonth2.SetValue(value, aa)
                End If
            Next
            TB_pointsmanual.Clear()
            ' Clearing must come after the merge loop, or the day points would be lost.
            Array.Clear(myarrday, 0, myarrday.Length)
            Array.Clear(myarrday2, 0, myarrday2.Length)
            ReSort_Points()

        End If

    End Function

    Private Sub Button_Loadpoints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Loadpoints.Click

        'Only shows allowed file types and allows user to browse         
        'first create the dialog box object and assign some properties
        Dim myLoadDialog As New OpenFileDialog
        myLoadDialog.DefaultExt = "*.hps"
        myLoadDialog.Filter = "Fenbedex's Points Files|*.hps"

        'show the dialog box and then test to see if the user clicked OK and a file is selected.
        'if both test true, then load the points file
        If myLoadDialog.ShowDialog = DialogResult.OK And myLoadDialog.FileName.Length > 0 Then
            loadpointsfile(myLoadDialog.FileName)
        End If

    End Sub

    Private Sub Button_savepoints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_savepoints.Click

        'Only shows allowed file types and allows user to browse         
        'first create the dialog box object and assign some properties
        Dim myDialog As New SaveFileDialog
        myDialog.DefaultExt = "*.hps"
        myDialog.Filter = "Fenbedex's Points Files|*.hps"

        'show the dialog box and then test to see if the user clicked OK and a file is selected.
        'if both test true, then save the points file
        If myDialog.ShowDialog() = DialogResult.OK And myDialog.FileName.Length > 0 Then
            savePointsfile(myDialog.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Sends a macro one line at a time, split on line feeds, skipping empty lines and pausing
    ''' interval ms after each line.
    ''' </summary>
    Private Function SayMacro(ByVal MacroNo As Integer)
        Static t1, t2 As Date
        ' The form stays disabled while the macro is sent and is enabled again on every path,
        ' including when no macro is stored.
        Enabled = False
        If (MacroArray.GetValue(MacroNo) <> Nothing) Then
            Dim thismsg As String = MacroArray.GetValue(MacroNo)

            If Not DapiIsVZThere() Then
                MsgBox("VZones is not running")
            Else

                Dim last As Integer 'position of previous \n
                Dim current As Integer
                Dim sayit As String
                Dim tl As TimeSpan

                last = 1
                current = 2
                ' current starts at 2 only so the loop runs. Once no line feed is left, current
                ' becomes 0 and the loop ends after the last piece.
                Do While thismsg <> "" And last < (thismsg.Length + 1) And current > 0
                    current = InStr(last, thismsg, Chr(10))
                    ' When the macro starts with a quote, the whole first line up to the first
                    ' line feed is left unsaid, not just the quote.
                    If (last = 1 And Mid(thismsg, 1, 1) = Chr(34)) Then
                        'Old bug fix, removes the quote sign thats added when you use save form ! 
                    Else

                        If current > 0 Then
                            'new line character found in msg
                            If (current - last) > 0 Then
                                'only do message bits if message length is greater than 0, 
                                'not just if a linefeed character is found --2,11,27,32--

                                'setup and record time
                                t1 = Now
                                ' Lines go through DapiESP to the name in TextBox3 only when
                                ' CheckBox1 is ticked and that box is not empty. Otherwise
                                ' DapiSpeak says them.
                                If Not CheckBox1.Checked Or TextBox3.TextLength < 1 Then
                                    sayit = Mid(thismsg, last, current - last)
                                    DapiSpeak(sayit, 60000)
                                Else
                                    DapiESP(TextBox3.Text, Mid(thismsg, last, current - last), 60000)
                                End If
                                'Compared it to interval
                                t2 = Now
                                tl = t2.Subtract(t1)
                                ' Busy-waits on the UI thread until interval ms have passed since
                                ' before the send, so send time counts. With interval 1500 and a
                                ' 400 ms send, it waits 1100 ms more.
                                Do Until tl.TotalMilliseconds >= interval
                                    t2 = Now
                                    tl = t2.Subtract(t1)
                                Loop

                            End If
                        Else
                            If Mid(thismsg, last, 1) = Chr(10) Then
                                'the msg ends with a \n
                            Else
                                'no new line character found and we are not at the end

                                t1 = Now
                                If Not CheckBox1.Checked Or TextBox3.TextLength < 1 Then
                                    sayit = Mid(thismsg, last)
                                    DapiSpeak(sayit, 60000)
                                Else
                                    DapiESP(TextBox3.Text, Mid(thismsg, last), 60000)
                                End If
                                t2 = Now
                                tl = t2.Subtract(t1)
                                Do Until tl.TotalMilliseconds >= interval
                                    t2 = Now
                                    tl = t2.Subtract(t1)
                                Loop
                            End If
                        End If

                    End If
                    'reset last line first char to one after last \n
                    last = current + 1

                Loop
            End If

        Else 'No Macro to Say
            MsgBox("No Macro to Say")

        End If
        Enabled = True

    End Function

    Private Function SaveMacrostofile(ByVal filename As String)
        Dim x As Integer
        Dim delimitcount As String = "0"
        Dim thistext As String = "" 'At Moment it uses a string that grows and grows!

        Do While x < MacroArray.Length
            thistext = thistext & "@~@" & delimitcount & "@~@"
            If MacroArray.GetValue(x) <> Nothing Then
                thistext = thistext + MacroArray.GetValue(x)
            Else
                thistext = thistext + "Macro " & delimitcount

            End If

            x = x + 1
            delimitcount = x
        Loop
        delimitcount = x
        thistext = thistext & "@~@" & delimitcount & "@~@"


        ' FileMode.Create overwrites an existing file.
        Dim writer As New System.IO.FileStream(filename, IO.FileMode.Create)

        Dim w As New System.IO.StreamWriter(writer)

        w.WriteLine(thistext.ToString)
        w.Close()
        writer.Close()
    End Function

    Private Function LoadMacrosFromfile(ByVal filename As String)
        Dim MacroPtr As Integer = 0
        Dim delimitcount As String = "1"
        Dim delimitcountasinteger As Integer

        'reset pointers at start of new file read
        Dim startchar As Integer = 1
        Dim thischar As Integer
        Dim stuff As String


        ' FileMode.Open throws if the file does not exist.
        Dim reader As New System.IO.FileStream(filename, IO.FileMode.Open)
        Dim Stuffinfile As String 'Store entire file contents in here rather than reading it page by page

        Dim r As New System.IO.StreamReader(reader)
        Stuffinfile = r.ReadToEnd
        r.Close()
        reader.Close()

        ' Starts by looking for marker 1. The file's leading "@~@0@~@" is also 7 chars, so slot 0
        ' gets the text after it.
        stuff = "@~@" & delimitcount & "@~@"  'Establish what we are looking for in the file
        thischar = InStr(startchar, Stuffinfile, stuff) 'find first delimitcount in the file
        Dim incrementlength As Integer = stuff.Length

        ' Each marker "@~@n@~@" closes slot n-1, and the text between the previous marker and this
        ' one becomes that macro.
        Do While MacroPtr < MacroArray.Length And thischar > 0

            'set code to put stuff into macrolist
            MacroArray.SetValue(Mid(Stuffinfile, startchar + incrementlength, (thischar - startchar - incrementlength)), MacroPtr)
            MacroPtr = MacroPtr + 1
            'Set Delimit Counter to find next delimit@~@ sign
            delimitcountasinteger = MacroPtr + 1
            delimitcount = delimitcountasinteger
            'increment length is used to increase the amout to cut off the actual delimit sign
            incrementlength = stuff.Length
            'set stuff to thexxt line to find
            stuff = "@~@" & delimitcount & "@~@"
            'set startchar to value of for the last delimit@~@ found in the file
            startchar = thischar
            'find next delimit@~@ sign
            thischar = InStr(startchar, Stuffinfile, stuff)
        Loop

        ' A missing marker leaves the remaining slots as "Macro n". Extra macros in a longer file
        ' are ignored, and anything after the last marker, such as the trailing newline, is
        ' dropped.
        If thischar = 0 Then
            Do While MacroPtr < MacroArray.Length
                MacroArray.SetValue("Macro " & MacroPtr.ToString, MacroPtr)
                MacroPtr = MacroPtr + 1
            Loop
        End If

        'Load Macro 1 into Numbox
        NumericUpDown2.Value = 1
        ' The macro buttons use slots 1 to 10, so MacroArray needs at least 11 slots. Slot 0 is
        ' saved and loaded but never shown.
        RichTextBox2.Text = MacroArray.GetValue(1)
        GroupBox_Macro.Text = "Macro 1"
        'Set ToolTips
        SetMacroToolTips()

    End Function

    ''' <summary>
    ''' The tooltip is the macro's first line, cut to 30 chars, without a leading quote. A macro
    ''' starting with a line feed gives " ", and an empty one gives "MacroEmpty".
    ''' </summary>
    Private Function ToolTipText(ByVal MacroNo As Integer)
        Dim fromhere As String
        Dim thischar As Integer
        fromhere = MacroArray.GetValue(MacroNo)

        If Mid(fromhere, 1, 1) = Chr(34) Then
            fromhere = Mid(fromhere, 2)
        End If

        thischar = InStr(fromhere, Chr(10))
        If thischar > 30 Then
            Return (Mid(fromhere, 1, 30))
        ElseIf thischar <> 0 Then
            If thischar = 1 Then
                Return (" ")
            Else
                Return (Mid(fromhere, 1, thischar - 1))
            End If
        Else
            If fromhere.Length > 30 Then
                Return (Mid(fromhere, 1, 30))
            ElseIf fromhere.Length > 0 Then
                Return (fromhere)
            Else
                Return ("MacroEmpty")
            End If
        End If
    End Function


    Private Sub MenuItemEditMacros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_EditMacros.Click
        GroupBox_Macro.BringToFront()
        GroupBox_Macro.Enabled = True
    End Sub

    Private Sub Button_MacroExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MacroExit.Click
        GroupBox_Macro.Enabled = False
        GroupBox_Macro.SendToBack()

        If MI_BasicView.Checked Then
            BasicDisplay()
        End If

    End Sub
    Private Function SetMacroToolTips()
        ToolTip1.SetToolTip(Button_macro1, ToolTipText(1))
        ToolTip1.SetToolTip(Button_macro2, ToolTipText(2))
        ToolTip1.SetToolTip(Button_macro3, ToolTipText(3))
        ToolTip1.SetToolTip(Button_macro4, ToolTipText(4))
        ToolTip1.SetToolTip(Button_macro5, ToolTipText(5))
        ToolTip1.SetToolTip(Button_macro6, ToolTipText(6))
        ToolTip1.SetToolTip(Button_macro7, ToolTipText(7))
        ToolTip1.SetToolTip(Button_macro8, ToolTipText(8))
        ToolTip1.SetToolTip(Button_macro9, ToolTipText(9))
        ToolTip1.SetToolTip(Button_macro10, ToolTipText(10))

    End Function

    ''' <summary>
    ''' The macro editor shows the macro of the number chosen.
    ''' </summary>
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        RichTextBox2.Text = MacroArray(NumericUpDown2.Value)
        GroupBox_Macro.Text = "Macro " & NumericUpDown2.Value.ToString
    End Sub

    ''' <summary>
    ''' Buttons 1 to 10 say the macro of their number.
    ''' </summary>
    Private Sub Button_macro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_macro1.Click, Button_macro2.Click, Button_macro3.Click, Button_macro4.Click, Button_macro5.Click, Button_macro6.Click, Button_macro7.Click, Button_macro8.Click, Button_macro9.Click, Button_macro10.Click
        SayMacro(CInt(sender.Text))
    End Sub

    Private Sub Button_SaveMacros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SaveMacros.Click
        Dim MacroNo As Integer = NumericUpDown2.Value
        Dim thistext As String = RichTextBox2.Text
        MacroArray.SetValue(thistext, MacroNo)
        ' Saves the whole macro array, not just the edited slot, to SlotsHost.file in recoverpath.
        SaveMacrostofile(recoverpath + "\SlotsHost.file")
        SetMacroToolTips()
    End Sub

    ''' <summary>
    ''' Draws a random player from ListView1 who is not yet in AlreadyWon. The winner gets a DapiESP
    ''' message and is then announced.
    ''' </summary>
    Private Sub Button_DP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DP.Click
        Static t1, t2 As Date
        Button_DP.Enabled = False

        If ListView1.Items.Count = 0 Then
            MsgBox("Error No Winners to Draw From")
        Else

            Dim rndNumber As New Random()
            Dim x, count, Row As Integer

            'First Check that everyone has not been called
            x = 0
            count = 0 'how many players are there????
            ' Only looks for one player who has not won yet. Setting x to the count ends the loop
            ' early, and count becomes a yes/no flag.
            Do While x < ListView1.Items.Count
                'check outside loop
                If Array.IndexOf(AlreadyWon, ListView1.Items.Item(x).SubItems(0).Text) = -1 Then
                    x = ListView1.Items.Count
                    count = 1
                End If
                x = x + 1
            Loop
            Dim thistext As String
            Dim stest As TimeSpan

            ' Answering No leaves count at 0, so nothing is drawn.
            If count = 0 Then 'everyone has won so lets reset

                If MsgBox("All current Players have been called" + Chr(10) + "Do you wish to Reset ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    t1 = Now
                    Array.Clear(AlreadyWon, 0, AlreadyWon.Length)
                    thistext = "Everyone Called, Resetting List"
                    DapiSpeak(thistext, 5000)
                    count = 1
                    t2 = Now

                    stest = t2.Subtract(t1)

                    Do Until stest.TotalMilliseconds >= interval
                        t2 = Now
                        stest = t2.Subtract(t1)
                    Loop

                End If
            End If

            If count = 1 Then
                t1 = Now
                thistext = "Drawing a Player at Random..."
                DapiSpeak(thistext, 5000)
                ' The upper bound of Next is exclusive, so x is 1 to 9999.
                x = rndNumber.Next(1, 10000)

                count = 0
                'reset because we do know we can call someone !
                Row = -1 'put -1 in this because code needs to start from that number !
                ' Walks the list round and round and stops on the x-th player not in AlreadyWon.
                ' Example: with 3 such players and x = 7, it wraps twice and stops on the first of
                ' them. The check above makes sure at least one exists, so the walk ends.
                Do While count < x
                    Row = Row + 1
                    If Row >= ListView1.Items.Count Then Row = 0 'reset to zero, dont do above code ! as Delay does better randomizing
                    If Array.IndexOf(AlreadyWon, ListView1.Items.Item(Row).SubItems(0).Text) = -1 Then
                        count = count + 1
                    End If
                Loop
                t2 = Now
                stest = t2.Subtract(t1)
                ' The pause counts from before the draw walk, so a long walk shortens the wait.
                Do Until stest.TotalMilliseconds >= interval
                    t2 = Now
                    stest = t2.Subtract(t1)
                Loop

                ' AlreadyWon needs a free Nothing slot for every winner until it is reset.
                x = Array.IndexOf(AlreadyWon, Nothing)
                AlreadyWon.SetValue(ListView1.Items.Item(Row).SubItems(0).Text, x)
                thistext = ListView1.Items.Item(Row).SubItems(0).Text
                Dim drawnmessage As String

                'get over above array problem a different way!
                drawnmessage = "You have been Drawn"

                DapiESP(thistext, drawnmessage, 5000)

                drawnmessage = "The Winner Is - " + ListView1.Items.Item(Row).SubItems(0).Text 'get over above array problem a different way!
                DapiSpeak(drawnmessage, 5000)

            End If

        End If
        Button_DP.Enabled = True

    End Sub

    Private Sub MI_AllDPs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_AllDPs.Click
        Static t1, t2 As Date
        Dim x, count, added, Slot As Integer
        Dim stest As TimeSpan
        count = 0
        added = 0
        'first how many DPs are there this hour
        For x = 0 To AlreadyWon.Length - 1 Step 1

            If AlreadyWon.GetValue(x) <> Nothing Then
                count = count + 1
                added = x
            End If
        Next

        Dim thistext As String

        ' A single winner is read as one sentence. More winners are read as a list with an
        ' interval pause after each name. added holds the index of the last filled slot.
        If count = 1 Then
            thistext = "Todays DP winner was " & AlreadyWon.GetValue(added).ToString
            DapiSpeak(thistext, 5000)
            'Second get the list of DPs won this hour and read them out
        ElseIf count > 1 Then
            thistext = " * The following have won a DP this hour * "
            DapiSpeak(thistext, 5000)

            Slot = 0
            Do While Slot <= AlreadyWon.Length - 1
                If AlreadyWon.GetValue(Slot) <> Nothing Then
                    t1 = Now
                    thistext = AlreadyWon.GetValue(Slot).ToString
                    DapiSpeak(thistext, 5000)
                    t2 = Now
                    stest = t2.Subtract(t1)
                    Do Until stest.TotalMilliseconds >= interval
                        t2 = Now
                        stest = t2.Subtract(t1)
                    Loop

                End If
                Slot = Slot + 1
            Loop
            thistext = " * End of List * "
            DapiSpeak(thistext, 5000)
        Else
            MsgBox("Error, no one has won a DP yet")
        End If
    End Sub


    ''' <summary>
    ''' Returns True only once the host name is found, and every other path returns Nothing. On
    ''' failure the start controls are enabled again.
    ''' </summary>
    Private Function Start(ByVal Recovering As Boolean)
        Static t1, t2 As Date
        MI_Start.Enabled = False
        MI_Recover.Enabled = False

        Button_Start.Enabled = False

        If DapiIsVZThere() = False Then
            MsgBox("VZones is not running")
            Button_Start.Enabled = True 'own start button
            MI_Start.Enabled = True
            MI_Recover.Enabled = True
            Exit Function
        End If


        Dim thistext As String
        Dim GaveUp As Integer
        Dim tl As TimeSpan
        GaveUp = 0

        'added for new hosts card !
        t1 = Now
        DapiSpeak(hostername, 5000)
        t2 = Now
        tl = t2.Subtract(t1)
        Do Until tl.TotalMilliseconds >= 250       'this is bad ! interval has to be one.
            t2 = Now
            tl = t2.Subtract(t1)
        Loop

        t1 = Now
        thistext = "To download the Card or Hoster, please goto http://www.cardhoster.example"
        DapiSpeak(thistext, 5000)

        t2 = Now
        tl = t2.Subtract(t1)
        Do Until tl.TotalSeconds >= 1
            t2 = Now
            tl = t2.Subtract(t1)
        Loop
        t1 = Now


        t2 = Now
        tl = t2.Subtract(t1)
        Dim Buffer As New String(ChrW(0), 32678)
        ' Polls the chat text for up to 10 seconds from t1, and only while hostname is still
        ' "Unknown". If the name is already known, the search is skipped and the game starts.
        Do While hostname = "Unknown" And GaveUp = 0 And tl.TotalSeconds < 10
            RTB_Temp.Clear()
            RTB_Temp.Text = DapiGetText(Buffer, Len(Buffer), 5000)
            ' Waits for at least 5 chars of chat text. It gives up if DapiIsVZThere fails or 10
            ' seconds pass.
            Do While RTB_Temp.TextLength < 5 And GaveUp = 0
                If Not DapiIsVZThere() Then
                    MsgBox("VZones is not running")
                    GaveUp = 1
                Else
                    RTB_Temp.Text = DapiGetText(Buffer, Len(Buffer), 5000)
                End If
                t2 = Now
                tl = t2.Subtract(t1)
                If tl.TotalSeconds > 10 Then GaveUp = 1
            Loop

            If GaveUp = 0 Then
                Dim nextline As Integer
                Dim firstline As Integer
                Dim namendofline As Integer
                nextline = InStr(1, RTB_Temp.Text, hostername)

                If nextline > 0 Then
                    firstline = 0
                    Dim x As Integer = 1
                    ' Leaves nextline at the last mention of hostername and firstline at the
                    ' mention before it, or 0 if there is only one, so the line feed scan below
                    ' starts there.
                    Do While x > 0
                        x = InStr(nextline + 1, RTB_Temp.Text, hostername)
                        If x > 0 Then
                            firstline = nextline
                            nextline = x
                        End If
                    Loop
                    x = firstline
                    ' Moves firstline to the last line feed that comes before nextline.
                    Do While x < nextline
                        x = InStr(firstline + 1, RTB_Temp.Text, Chr(10))
                        If x = 0 Then x = RTB_Temp.TextLength + 1
                        If x < nextline Then
                            firstline = x
                        End If
                    Loop
                    namendofline = InStr(firstline + 1, RTB_Temp.Text, ": ")
                    ' Chat lines are taken to read "Name: message". The name runs from just after
                    ' the last line feed before the newest mention of hostername up to the first
                    ' ": ". Example: "Bob: hi" LF "Anna: " & hostername gives "Anna".
                    hostname = Mid(RTB_Temp.Text, firstline + 1, namendofline - firstline - 1)
                End If
            End If

            t2 = Now
            tl = t2.Subtract(t1)
        Loop


        If GaveUp = 0 And hostname <> "Unknown" Then
            Button_TieBreaker.Enabled = True 'own Tie breaker button
            Button_DP.Enabled = True
            Button_GetRegs.Enabled = True
            Button_AskForRegs.Enabled = True
            Button_NextRound.Enabled = True
            Button_UpdateHolds.Enabled = True
            Button_CheckHolds.Enabled = True
            Button_AllGood.Enabled = True
            Button_Saytriples.Enabled = True
            Button_SayRoundPoints.Enabled = True
            Button_GameTotal.Enabled = True

            'added for new hosts card !
            MI_Start.Visible = False
            MI_Recover.Visible = False

            ' When recovering, the current round is kept; otherwise round 1 starts.
            If Recovering = False Then
                StartNextRound() 'Start from round1
            End If
            MI_Reset.Enabled = True
            MI_Reset.Visible = True

            Return True
        Else
            MsgBox("Error Getting Host Name, Try Again...")
            Button_Start.Enabled = True 'own start button
            MI_Start.Enabled = True
            MI_Recover.Enabled = True
        End If

    End Function

    ''' <summary>
    ''' Starts round RoundNumber + 1 with blank reels, holds and wins, and an empty round table,
    ''' or, once the last of NUD_NumberOfRounds is done, says the game is over and starts none.
    ''' </summary>
    Private Function StartNextRound()
        If RoundNumber >= NUD_NumberOfRounds.Value Then
            DapiSpeak(" ** Game Over - That was the last round ** ", 5000)
            Button_NextRound.Enabled = False
            Exit Function
        End If
        RoundNumber = RoundNumber + 1
        Label_RoundNumber.Text = "Round " & RoundNumber & " of " & NUD_NumberOfRounds.Value
        Array.Clear(myarround, 0, myarround.Length)
        Array.Clear(myarround2, 0, myarround2.Length)
        For Each Row As ListViewItem In ListView1.Items
            For col As Integer = 1 To 5
                Row.SubItems(col).Text = ""
            Next
        Next
        Button_NextRound.Text = "1st Spin"
        Button_NextRound.Enabled = True
        Button_GetRegs.Text = "Get Regs"
        ' Registration closes from round NUD_CloseAtRound on; 0 never closes it.
        Dim RegsOpen As Boolean = NUD_CloseAtRound.Value = 0 Or RoundNumber < NUD_CloseAtRound.Value
        Button_AskForRegs.Enabled = RegsOpen
        Button_GetRegs.Enabled = RegsOpen
        ReSort_Points()
        DapiSpeak("Starting round " & RoundNumber & " of " & NUD_NumberOfRounds.Value, 5000)
    End Function

    ''' <summary>
    ''' File > Recover, for a host whose program stopped mid-game: reads back what RunBackup wrote
    ''' and the points in SlotsHostPoints.hps, and starts again in the same round.
    ''' </summary>
    Private Sub MI_Recover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Recover.Click
        If Not IO.File.Exists(recoverpath & "\SlotsHost.rec") Then MsgBox("No Game to Recover") : Exit Sub
        RTB_FileTemp.LoadFile(recoverpath & "\SlotsHost.rec", RichTextBoxStreamType.PlainText)
        Dim Lines() As String = Split(RTB_FileTemp.Text, vbLf)
        RoundNumber = Lines(0)
        hostname = Lines(1)
        ListView1.Items.Clear()
        For n As Integer = 4 To Lines.Length - 1
            If Lines(n) <> "" Then ListView1.Items.Add(New ListViewItem(Split(Lines(n), vbTab)))
        Next
        SBP_PlayersAmount.Text = ListView1.Items.Count.ToString
        Label_RoundNumber.Text = "Round " & RoundNumber & " of " & NUD_NumberOfRounds.Value
        loadpointsfile(recoverpath & "\SlotsHostPoints.hps")
        If Start(True) Then
            Button_NextRound.Text = Lines(2)
            Button_GetRegs.Text = Lines(3)
            If Lines(2) = "2nd Spin" Then ShowLeftToHold()
        End If
    End Sub

    Private Sub MI_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_exit.Click
        Close()
    End Sub


    Private Sub Button_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Start.Click
        Button_Start.Enabled = False
        MI_Start.Enabled = False
        MI_Recover.Enabled = False

        Start(False)

    End Sub

    Private Sub MI_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Start.Click
        Button_Start.PerformClick()
    End Sub

End Class
