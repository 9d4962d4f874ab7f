Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tie breaker: the players who share the top of TBArray(TBAN)/TBArray2(TBAN) (1 is the
    ''' day) each ESP a number from 1 to 100, a number is drawn, and the nearest pick wins.
    ''' RoundNames holds the players still in the tie, RoundPick their picks (0 is none yet),
    ''' at the same index as in CheckedListBox1.
    ''' </summary>
    Private Sub Button_TieBreaker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TieBreaker.Click
        GB_TieBreaker.BringToFront()
        GB_TieBreaker.Enabled = True
    End Sub

    Private Sub Button_ExitTie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ExitTie.Click
        GB_TieBreaker.Enabled = False
        GB_TieBreaker.SendToBack()
    End Sub

    Private Sub Button_StartTie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_StartTie.Click
        If Not DapiIsVZThere() Then MsgBox("VZones is not running") : Exit Sub
        Dim Names As Array = TBArray(TBAN), Points As Array = TBArray2(TBAN)
        Dim Top As Integer = Integer.MinValue, Tied As Integer = 0
        For i As Integer = 0 To Names.Length - 1
            If Names.GetValue(i) <> Nothing And Points.GetValue(i) > Top Then Top = Points.GetValue(i)
        Next
        Array.Clear(RoundNames, 0, RoundNames.Length)
        For i As Integer = 0 To Names.Length - 1
            If Names.GetValue(i) <> Nothing And Points.GetValue(i) = Top Then
                RoundNames(Tied) = Names.GetValue(i)
                Tied = Tied + 1
            End If
        Next
        If Tied < 2 Then MsgBox("There is no tie to break") : Exit Sub
        RTB_TieBreaker.AppendText("Tie on " & Top & " points" & vbLf)
        StartTieRound(Tied)
        Button_ListWhoCanAnswer.Enabled = True
        Button_NeedsToAnswer.Enabled = True
        Button_GetNumbers.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists the first count players of RoundNames unchecked, with no picks, and asks them in the
    ''' room for a number; Get Pics reads the picks sent after this start line.
    ''' </summary>
    Private Function StartTieRound(ByVal count As Integer)
        Array.Clear(RoundPick, 0, RoundPick.Length)
        CheckedListBox1.Items.Clear()
        For i As Integer = 0 To count - 1
            CheckedListBox1.Items.Add(RoundNames(i))
        Next
        Button_PickNumber.Enabled = False
        GB_TieBreaker.Text = "TieBreaker"
        RTB_TieBreaker.AppendText("Started between " & TiedNames() & vbLf)
        SayLines("Tie Breaker between " & TiedNames(), "Please ESP me a number from 1 to 100")
    End Function

    Private Function TiedNames() As String
        Return String.Join(", ", RoundNames, 0, CheckedListBox1.Items.Count)
    End Function

    ''' <summary>Says each line, pausing interval after each.</summary>
    Private Function SayLines(ByVal ParamArray Lines() As String)
        For Each message In Lines
            startimer7 = Now
            DapiSpeak(message, 5000)
            While Now.Subtract(startimer7).TotalMilliseconds < interval
            End While
        Next
    End Function

    Private Sub Button_ListWhoCanAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ListWhoCanAnswer.Click
        SayLines("Only " & TiedNames() & " can answer")
    End Sub

    ''' <summary>
    ''' Reads the chat after the last start line: "ESP from name: number" with a whole number from
    ''' 1 to 100 from a tied player is that player's pick. Pick a Number waits for every pick.
    ''' </summary>
    Private Sub Button_GetNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetNumbers.Click
        If Not DapiIsVZThere() Then MsgBox("VZones is not running") : Exit Sub
        Dim FString As New String(Char.MinValue, 32678)
        Dim Chat As String = DapiGetText(FString, Len(FString), 5000)
        Dim Start As Integer = Chat.LastIndexOf(vbLf & hostname & ": Tie Breaker between ")
        For Each Line In Split(Chat.Substring(Math.Max(Start, 0)), vbLf)
            Dim Sent() As String = Split(Line, ": ", 2)
            Dim Player As Integer = CheckedListBox1.Items.IndexOf(Mid(Sent(0), 10))
            Dim Pick As Integer
            If Sent.Length = 2 AndAlso Sent(0).StartsWith("ESP from ") AndAlso Player > -1 AndAlso Integer.TryParse(Sent(1), Pick) AndAlso Pick >= 1 AndAlso Pick <= 100 Then SetPick(Player, Pick)
        Next
        Button_PickNumber.Enabled = Array.IndexOf(RoundPick, 0, 0, CheckedListBox1.Items.Count) = -1
    End Sub

    Private Function SetPick(ByVal Player As Integer, ByVal Pick As Integer)
        If RoundPick(Player) = Pick Then Exit Function
        RoundPick(Player) = Pick
        CheckedListBox1.SetItemChecked(Player, True)
        RTB_TieBreaker.AppendText(RoundNames(Player) & " picked " & Pick & vbLf)
    End Function

    ''' <summary>Auto Pick: each player still without a pick is given a random one.</summary>
    Private Sub MI_AutoFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_AutoFill.Click
        For Player As Integer = 0 To CheckedListBox1.Items.Count - 1
            If RoundPick(Player) = 0 Then
                SetPick(Player, randObj.Next(1, 101))
                SayLines(RoundNames(Player) & " has been given the number " & RoundPick(Player))
            End If
        Next
        Button_PickNumber.Enabled = CheckedListBox1.Items.Count > 0
    End Sub

    Private Function StillToPick() As String()
        Return PickedNear(0, 0)
    End Function

    ''' <summary>The players whose pick is Distance from Number; no pick yet is 0.</summary>
    Private Function PickedNear(ByVal Number As Integer, ByVal Distance As Integer) As String()
        Dim Names(-1) As String
        For Player As Integer = 0 To CheckedListBox1.Items.Count - 1
            If Math.Abs(RoundPick(Player) - Number) = Distance Then
                ReDim Preserve Names(Names.Length)
                Names(Names.Length - 1) = RoundNames(Player)
            End If
        Next
        Return Names
    End Function

    Private Sub Button_NeedsToAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NeedsToAnswer.Click
        If StillToPick().Length > 0 Then
            SayLines("Still to pick a number: " & String.Join(", ", StillToPick()))
        Else
            SayLines("Everyone has picked a number")
        End If
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        For Each Player In StillToPick()
            startimer7 = Now
            DapiESP(Player, "Please ESP me your number from 1 to 100 for the Tie Breaker", 5000)
            While Now.Subtract(startimer7).TotalMilliseconds < ESPinterval
            End While
        Next
    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        Dim Player As Integer = CheckedListBox1.SelectedIndex
        If Player = -1 Then Exit Sub
        If RoundPick(Player) = 0 Then
            GB_TieBreaker.Text = RoundNames(Player) & ": no pick yet"
        Else
            GB_TieBreaker.Text = RoundNames(Player) & " picked " & RoundPick(Player)
        End If
    End Sub

    ''' <summary>
    ''' Draws a number from 1 to 100: the nearest pick wins; players equally near go on to a new
    ''' pick among themselves.
    ''' </summary>
    Private Sub Button_PickNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PickNumber.Click
        Dim Drawn As Integer = randObj.Next(1, 101)
        Dim Nearest As Integer = 100
        For Player As Integer = 0 To CheckedListBox1.Items.Count - 1
            If Math.Abs(RoundPick(Player) - Drawn) < Nearest Then Nearest = Math.Abs(RoundPick(Player) - Drawn)
        Next
        Dim Winners() As String = PickedNear(Drawn, Nearest)
        RTB_TieBreaker.AppendText("Number drawn " & Drawn & vbLf)
        SayLines("The number is " & Drawn)
        If Winners.Length = 1 Then
            RTB_TieBreaker.AppendText("Winner " & Winners(0) & vbLf)
            SayLines("The Winner of the Tie Breaker is " & Winners(0))
            Button_PickNumber.Enabled = False
        Else
            SayLines(String.Join(", ", Winners) & " are equally near and pick again")
            Array.Clear(RoundNames, 0, RoundNames.Length)
            Winners.CopyTo(RoundNames, 0)
            StartTieRound(Winners.Length)
        End If
    End Sub

    Private Sub Button_ReSetTie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ReSetTie.Click
        Array.Clear(RoundNames, 0, RoundNames.Length)
        Array.Clear(RoundPick, 0, RoundPick.Length)
        CheckedListBox1.Items.Clear()
        RTB_TieBreaker.Clear()
        GB_TieBreaker.Text = "TieBreaker"
        Button_GetNumbers.Enabled = False
        Button_PickNumber.Enabled = False
        Button_ListWhoCanAnswer.Enabled = False
        Button_NeedsToAnswer.Enabled = False
    End Sub

End Class
