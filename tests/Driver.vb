Imports System.Reflection

''' <summary>
''' Drives Form1 as a host would, with the chat client's stand-in: each test gets a new folder
''' with an empty transcript (vzchat.txt) as its current folder, and a new form shown in it.
''' </summary>
Module Driver

    ''' <summary>The texts of the message boxes answered since AnswerBoxes.</summary>
    Public Boxes As New List(Of String)
    Private BoxAnswer As DialogResult
    Private WithEvents BoxTimer As New Timer With {.Interval = 50}

    ''' <summary>
    ''' A new start of the program in a new folder, with these files in it, or, when files is
    ''' Nothing and again is True, in the same folder.
    ''' </summary>
    Function NewForm(Optional ByVal files As Dictionary(Of String, String) = Nothing, Optional ByVal again As Boolean = False) As Form1
        If Not again Then
            Dim folder As String = Path.Combine(Path.GetTempPath(), "slotshoster-" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(folder)
            Directory.SetCurrentDirectory(folder)
            File.WriteAllText("vzchat.txt", "")
        End If
        If files IsNot Nothing Then
            For Each pair In files
                File.WriteAllText(pair.Key, pair.Value)
            Next
        End If
        ' The game lives in shared fields, which a new start of the program would find empty.
        Form1.hostname = "Unknown"
        Form1.RoundNumber = 0
        For Each table As Array In New Array() {Form1.myarround, Form1.myarround2, Form1.myarrday, Form1.myarrday2, Form1.myarrmonth, Form1.myarrmonth2, Form1.AlreadyWon, Form1.MacroArray}
            Array.Clear(table, 0, table.Length)
        Next
        ' A message box nobody expects is closed with OK, so no test waits on it.
        AnswerBoxes(DialogResult.OK)
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Form1.interval = 20
        Form1.ESPinterval = 20
        Return form
    End Function

    ''' <summary>Starts the game, and so round 1, with the host's name learnt from the chat.</summary>
    Function StartedForm() As Form1
        Dim form As Form1 = NewForm()
        form.Button_Start.PerformClick()
        Return form
    End Function

    ''' <summary>Plays the current round's two spins with whoever is listed, the holds check overridden.</summary>
    Sub PlayRound(ByVal form As Form1)
        form.NUD_Countdown.Value = 0
        form.Button_NextRound.PerformClick()
        form.MI_OverRideCheck.PerformClick()
        form.Button_NextRound.PerformClick()
    End Sub

    Function Transcript() As String
        Return File.ReadAllText("vzchat.txt")
    End Function

    ''' <summary>What the room said after the last line that holds mark.</summary>
    Function SaidSince(ByVal mark As String) As String
        Dim text As String = Transcript()
        Return text.Substring(text.LastIndexOf(mark))
    End Function

    ''' <summary>Another avatar talks: a line appended to the transcript.</summary>
    Sub Say(ByVal ParamArray lines() As String)
        For Each line In lines
            File.AppendAllText("vzchat.txt", line & vbLf)
        Next
    End Sub

    ''' <summary>Answers each message box from now on with answer, keeping its text in Boxes.</summary>
    Sub AnswerBoxes(ByVal answer As DialogResult)
        Boxes.Clear()
        BoxAnswer = answer
        BoxTimer.Start()
    End Sub

    ''' <summary>Answers the next file dialog with this file, in the current folder.</summary>
    Sub AnswerFileDialog(ByVal name As String)
        FileAnswer = Path.GetFullPath(name)
    End Sub

    Private FileAnswer As String

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(child) AllControls(child).Concat({child}))
    End Function

    Private Sub BoxTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles BoxTimer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If FileAnswer IsNot Nothing AndAlso open.GetType().Name = "DialogForm" AndAlso open.Visible Then
                ' The file name box is the one plain combo box that takes typing.
                AllControls(open).OfType(Of ComboBox).First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown).Text = FileAnswer
                FileAnswer = Nothing
                AllControls(open).OfType(Of Button).First(Function(button) button.Text.Replace("&", "") = "Save" Or button.Text.Replace("&", "") = "Open").PerformClick()
            End If
            Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing AndAlso open.Visible Then
                Boxes.Add(text.GetValue(open))
                open.DialogResult = BoxAnswer
            End If
        Next
    End Sub

    ''' <summary>A click on a control that has no PerformClick, such as a label.</summary>
    Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    Function Row(ByVal form As Form1, ByVal name As String) As ListViewItem
        Return form.ListView1.Items.Cast(Of ListViewItem).First(Function(item) item.Text = name)
    End Function

End Module
