' Runs the slot reels for one ListView row and handles the odds settings panel. LoadOddsReels
' turns the odds controls into the OddsReel strip, an array where each symbol appears as many
' times as its count. NewSpinAll, NewNotAll and Return1Spin then pick random indexes into that
' strip through the shared randObj, so the strip must be built before any spin. Symbol 0 acts as a
' wild and 14 is what the cherry roll forces. A roll of 1 in NUD_ChanceofTriple decides whether a
' spin may win; otherwise draws repeat until the three values form no win. Results are written as
' text into subitems 1 to 3 of the row, and the dialogs save or load the settings through
' SaveSettings and LoadSettings.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so it sets Checked itself. Only the chosen mode's
    ''' panel stays enabled and on top, and LoadOddsReels reads RB_NewOdds.Checked to decide whether
    ''' count 15 joins the strip.
    ''' </summary>
    Private Sub RB_OldOdds_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_OldOdds.Click
        RB_OldOdds.Checked = True
        Panel_OldOdds.BringToFront()
        Panel_OldOdds.Enabled = True
        Panel_NewOdds.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirrors the old-odds handler: it enables and raises Panel_NewOdds and disables
    ''' Panel_OldOdds, which makes LoadOddsReels stop at symbol 14.
    ''' </summary>
    Private Sub RB_NewOdds_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_NewOdds.Click
        RB_NewOdds.Checked = True
        Panel_NewOdds.BringToFront()
        Panel_NewOdds.Enabled = True
        Panel_OldOdds.Enabled = False
    End Sub

    ''' <summary>
    ''' Only shows and raises the odds group; edited values reach the spins when Button_oddsExit
    ''' rebuilds the strip.
    ''' </summary>
    Private Sub MI_Editodds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Editodds.Click
        GB_PayOutOdds.Visible = True
        GB_PayOutOdds.BringToFront()
    End Sub

    ''' <summary>
    ''' Puts the odds shown to use in the spins and saves them with the other settings.
    ''' </summary>
    Private Sub Button_oddsExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_oddsExit.Click
        ' The strip is rebuilt before saving, so the spins and the stored settings come from the
        ' same control values.
        LoadOddsReels()
        SaveSettings()
        GB_PayOutOdds.Visible = False
    End Sub

    Private Sub Button_SavePayouts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SavePayouts.Click
        Dim myDialog As New SaveFileDialog
        myDialog.DefaultExt = "*.sof"
        myDialog.Filter = "Slots Hoster Settings Files|*.sof"
        ' Saves only when the dialog returns OK with a non-empty file name; here SaveSettings gets
        ' the chosen path, while the exit button calls it with no argument.
        If myDialog.ShowDialog() = DialogResult.OK And myDialog.FileName.Length > 0 Then
            SaveSettings(myDialog.FileName)
        End If
    End Sub

    Private Sub Button_LoadPayouts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LoadPayouts.Click
        Dim myLoadDialog As New OpenFileDialog
        myLoadDialog.DefaultExt = "*.sof"
        myLoadDialog.Filter = "Slots Hoster Settings Files|*.sof"
        ' Uses the same OK-and-named-file guard as saving before handing the path to LoadSettings.
        If myLoadDialog.ShowDialog() = DialogResult.OK And myLoadDialog.FileName.Length > 0 Then
            LoadSettings(myLoadDialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Fills the OddsReel strip from the odds controls: reel number i stands OddsReels(i).Value
    ''' times. The new odds mode takes 0 to 14 only, whose default counts fill 120 places; the
    ''' original mode adds 15, No Winner. Both modes' spins draw from the whole strip.
    ''' </summary>
    Private Function LoadOddsReels()
        Dim lastreel As Integer = 15
        If RB_NewOdds.Checked Then lastreel = 14
        ' Bounds of -1 give an empty array, so each call starts the strip from nothing instead of
        ' adding to the previous one.
        ReDim OddsReel(-1)
        For i As Integer = 0 To lastreel
            For n As Integer = 1 To OddsReels(i).Value
                ' Grows the array by one slot per entry, so symbols sit in ascending runs; with
                ' counts 3 and 2 for symbols 1 and 2, the strip holds 1,1,1,2,2 after any 0
                ' entries.
                ReDim Preserve OddsReel(OddsReel.Length)
                OddsReel(OddsReel.Length - 1) = i
            Next
        Next
    End Function

    ''' <summary>
    ''' Spins all three reels of ListView row x1. With chance 1 in NUD_ChanceofTriple it forces a
    ''' triple, where wild 0s may replace copies; otherwise it draws each reel and redraws the third
    ''' until the row is not a win.
    ''' </summary>
    Private Function NewSpinAll(ByVal x1 As Integer)

        Dim R1, R2, R3 As Integer
        Dim winnerStop As Boolean = True

        'Generate Reel 1
        If randObj.Next(1, NUD_ChanceofTriple.Value + 1) = 1 Then
            ' Next's upper bound is exclusive, so Next(1, N + 1) returns 1 with chance 1 in N. R2
            ' and R3 copy R1, and each is separately turned into wild 0 when wilds are on and its
            ' roll hits.
            R1 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))

            If CB_WildReel.Checked AndAlso randObj.Next(1, NUD_ChanceOfwilds.Value + 1) = 1 Then
                R2 = 0
            Else
                R2 = R1
            End If

            If CB_WildReel.Checked AndAlso randObj.Next(1, NUD_ChanceOfwilds.Value + 1) = 1 Then
                R3 = 0
            Else
                R3 = R1
            End If

        Else


            ' On this path 0 and 14 come only from the wild and cherry rolls; the plain draw
            ' repeats until it hits neither.
            If randObj.Next(1, NUD_ChanceOfCherry.Value + 1) = 1 Then
                R1 = 14
            ElseIf CB_WildReel.Checked AndAlso randObj.Next(1, NUD_ChanceOfwilds.Value + 1) = 1 Then
                R1 = 0
            Else
                R1 = 0
                While R1 = 0 Or R1 = 14
                    R1 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
                End While
            End If




            ' R2 may turn wild only when R1 is non-zero, so the first two reels never both come
            ' out 0 here.
            If randObj.Next(1, NUD_ChanceOfCherry.Value + 1) = 1 Then
                R2 = 14
            ElseIf CB_WildReel.Checked AndAlso R1 > 0 AndAlso randObj.Next(1, NUD_ChanceOfwilds.Value + 1) = 1 Then
                R2 = 0
            Else
                R2 = 0
                While R2 = 0 Or R2 = 14
                    R2 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
                End While
            End If

            ' R3 is redrawn until the row stops matching the win rule. Its wild roll needs R1 and
            ' R2 non-zero and different, so a wild there never completes a pair; for example, 5
            ' and 0 on the first two reels with a drawn 5 is a win and gets drawn again.
            While winnerStop
                If randObj.Next(1, NUD_ChanceOfCherry.Value + 1) = 1 Then
                    R3 = 14
                ElseIf CB_WildReel.Checked AndAlso R1 > 0 AndAlso R2 > 0 AndAlso R1 <> R2 AndAlso randObj.Next(1, NUD_ChanceOfwilds.Value + 1) = 1 Then
                    R3 = 0
                Else
                    R3 = 0
                    While R3 = 0 Or R3 = 14
                        R3 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
                    End While
                End If

                ' Win rule: three equal values, or one 0 with the other two equal. Three cherry
                ' rolls giving 14,14,14 also match, so that row is redrawn too.
                If (R1 = R2 And R2 = R3) Or (R1 = 0 And R2 = R3) Or (R2 = 0 And R1 = R3) Or (R3 = 0 And R1 = R2) Then
                    winnerStop = True
                Else
                    winnerStop = False
                End If
            End While
        End If

        'Post results to screen
        Dim RnT As Integer = randObj.Next(1, 4)
        ' Each value lands in a random column from 1 to 3, and the loops pick again until they
        ' find a column with empty text, which shuffles the three values across the row. This
        ' relies on subitems 1 to 3 being empty on entry; with none empty, the loops would not
        ' end.
        ListView1.Items(x1).SubItems(RnT).Text = R1
        While ListView1.Items(x1).SubItems(RnT).Text <> ""
            RnT = randObj.Next(1, 4)
        End While
        ListView1.Items(x1).SubItems(RnT).Text = R2
        While ListView1.Items(x1).SubItems(RnT).Text <> ""
            RnT = randObj.Next(1, 4)
        End While
        ListView1.Items(x1).SubItems(RnT).Text = R3

    End Function

    ''' <summary>
    ''' Respins the reels of row x1 that holds leaves unmarked: each character, left to right, is 1
    ''' for a kept column and 0 for a respun one. Current values are read back from the row text, so
    ''' that text must be integer.
    ''' </summary>
    Private Function NewNotAll(ByVal x1 As Integer, ByVal holds As String)

        Dim winner, R1, R2, R3 As Integer
        Dim tempR1, tempR2 As Integer
        Dim winnerStop As Boolean = True

        R1 = CInt(ListView1.Items(x1).SubItems(1).Text)
        R2 = CInt(ListView1.Items(x1).SubItems(2).Text)
        R3 = CInt(ListView1.Items(x1).SubItems(3).Text)

        ' Here winnerStop means the respin may win, decided once with chance 1 in
        ' NUD_ChanceofTriple; later it is reused as a redraw-loop flag.
        If randObj.Next(1, NUD_ChanceofTriple.Value + 1) = 1 Then
            winnerStop = True
        Else
            winnerStop = False
        End If

        'Generate Reels
        Select Case holds
            ' With two reels kept, Return1Spin gets the two kept values in column order, and its
            ' result goes into the one free column; for 101 that is column 2.
            Case "101"
                R2 = Return1Spin(winnerStop, R1, R3)
                ListView1.Items(x1).SubItems(2).Text = R2
            Case "110"
                R3 = Return1Spin(winnerStop, R1, R2)
                ListView1.Items(x1).SubItems(3).Text = R3
            Case "011"
                R1 = Return1Spin(winnerStop, R2, R3)
                ListView1.Items(x1).SubItems(1).Text = R1
            ' One reel kept: winner takes its value. Any holds string outside the six listed cases
            ' also lands here with winner 0, and the final Select then writes nothing, so the row
            ' stays as it was.
            Case Else
                Select Case holds
                    Case "100"
                        winner = R1
                    Case "010"
                        winner = R2
                    Case "001"
                        winner = R3
                End Select
                ' A win on two respun reels also needs a random strip entry to match the held
                ' symbol. With ChanceofTriple 10 and the symbol on 12 of the default odds' 120
                ' entries, that is 1/10 × 12/120, or 1 in 100.
                If winnerStop AndAlso winner = OddsReel.GetValue(randObj.Next(0, OddsReel.Length)) Then
                    ' A kept wild 0: each respun reel stays 0 with chance 1 in NUD_ChanceOfwilds,
                    ' whatever CB_WildReel says. Otherwise the first takes a non-zero draw and the
                    ' second copies it, giving 0,x,x; if the first stayed 0, the second gets its
                    ' own non-zero draw or stays 0.
                    If winner = 0 Then
                        tempR1 = 0
                        tempR2 = 0
                        If randObj.Next(1, NUD_ChanceOfwilds.Value + 1) <> 1 Then
                            While tempR1 = 0
                                tempR1 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
                            End While
                        End If

                        If randObj.Next(1, NUD_ChanceOfwilds.Value + 1) <> 1 Then
                            If tempR1 = 0 Then
                                While tempR2 = 0
                                    tempR2 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
                                End While
                            Else
                                tempR2 = tempR1
                            End If
                        End If
                    Else
                        ' A kept non-zero symbol: each respun reel is that symbol, or 0 when wilds
                        ' are on and the wild roll hits.
                        If CB_WildReel.Checked AndAlso randObj.Next(1, NUD_ChanceOfwilds.Value + 1) = 1 Then
                            tempR1 = 0
                        Else
                            tempR1 = winner
                        End If

                        If CB_WildReel.Checked AndAlso randObj.Next(1, NUD_ChanceOfwilds.Value + 1) = 1 Then
                            tempR2 = 0
                        Else
                            tempR2 = winner
                        End If
                    End If
                Else
                    ' Losing path, built like NewSpinAll's: the first respun reel is 14, a wild 0
                    ' (only when the kept value is non-zero) or a draw that is neither 0 nor 14.
                    If randObj.Next(1, NUD_ChanceOfCherry.Value + 1) = 1 Then
                        tempR1 = 14
                    ElseIf CB_WildReel.Checked AndAlso winner > 0 AndAlso randObj.Next(1, NUD_ChanceOfwilds.Value + 1) = 1 Then
                        tempR1 = 0
                    Else
                        tempR1 = 0
                        While tempR1 = 0 Or tempR1 = 14
                            tempR1 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
                        End While
                    End If

                    ' Set to True so the loop runs at least once; tempR2 is redrawn until winner,
                    ' tempR1 and tempR2 no longer fit the win rule.
                    winnerStop = True
                    While winnerStop
                        If randObj.Next(1, NUD_ChanceOfCherry.Value + 1) = 1 Then
                            tempR2 = 14
                        ElseIf CB_WildReel.Checked AndAlso winner > 0 AndAlso tempR1 > 0 AndAlso winner <> tempR1 AndAlso randObj.Next(1, NUD_ChanceOfwilds.Value + 1) = 1 Then
                            tempR2 = 0
                        Else
                            tempR2 = 0
                            While tempR2 = 0 Or tempR2 = 14
                                tempR2 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
                            End While
                        End If

                        If (winner = tempR1 And tempR1 = tempR2) Or (winner = 0 And tempR1 = tempR2) Or (tempR1 = 0 And winner = tempR2) Or (tempR2 = 0 And winner = tempR1) Then
                            winnerStop = True
                        Else
                            winnerStop = False
                        End If
                    End While
                End If




                ' Next(1, 3) returns 1 or 2, so tempR1 and tempR2 swap columns with even odds;
                ' holds 100 puts them in columns 2 and 3, or in 3 and 2.
                If randObj.Next(1, 3) = 1 Then
                    Select Case holds
                        Case "100"

                            ListView1.Items(x1).SubItems(2).Text = tempR1
                            ListView1.Items(x1).SubItems(3).Text = tempR2

                        Case "010"

                            ListView1.Items(x1).SubItems(1).Text = tempR1
                            ListView1.Items(x1).SubItems(3).Text = tempR2

                        Case "001"

                            ListView1.Items(x1).SubItems(1).Text = tempR1
                            ListView1.Items(x1).SubItems(2).Text = tempR2

                    End Select
                Else
                    Select Case holds
                        Case "100"

                            ListView1.Items(x1).SubItems(2).Text = tempR2
                            ListView1.Items(x1).SubItems(3).Text = tempR1

                        Case "010"

                            ListView1.Items(x1).SubItems(1).Text = tempR2
                            ListView1.Items(x1).SubItems(3).Text = tempR1

                        Case "001"

                            ListView1.Items(x1).SubItems(1).Text = tempR2
                            ListView1.Items(x1).SubItems(2).Text = tempR1

                    End Select
                End If

        End Select


    End Function

    ''' <summary>
    ''' Returns the value for the single respun reel, given the two kept values R1 and R3 in column
    ''' order. On a winning spin with wilds off it always copies R3; with wilds on, tempR2 chooses
    ''' copy R3, copy R1 or 0, one in three each.
    ''' </summary>
    Private Function Return1Spin(ByVal winner As Boolean, ByVal R1 As Integer, ByVal R3 As Integer) As Integer
        Dim tempR1, tempR2 As Integer

        If CB_WildReel.Checked Then
            tempR2 = randObj.Next(1, 4)
        Else
            tempR2 = 1
        End If

        ' For example, holds 101 with kept values 5 and 0 and tempR2 = 2 gives 5, so the row reads
        ' 5,5,0.
        If winner Then
            If tempR2 = 1 Then
                tempR1 = R3
            ElseIf tempR2 = 2 Then
                tempR1 = R1
            Else
                tempR1 = 0
            End If
        ElseIf Not R1 = 14 And Not R3 = 14 And randObj.Next(1, NUD_ChanceOfCherry.Value + 1) = 1 Then
            tempR1 = 14
        ElseIf R1 = 0 And R3 = 0 Then
            While tempR1 = 0
                tempR1 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
            End While
        Else
            ' The ByVal winner is reused as the redraw flag, leaving the caller's value untouched;
            ' draws that are 0 or 14, or that would win with the kept pair, are rejected.
            winner = True
            While winner
                tempR1 = 0
                While tempR1 = 0 Or tempR1 = 14
                    tempR1 = OddsReel.GetValue(randObj.Next(0, OddsReel.Length))
                End While
                If (R1 = tempR1 And tempR1 = R3) Or (R1 = 0 And tempR1 = R3) Or (R3 = 0 And R1 = tempR1) Then
                    winner = True
                Else
                    winner = False
                End If
            End While
        End If

        Return tempR1

    End Function

End Class
