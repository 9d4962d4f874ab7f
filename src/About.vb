''' <summary>
''' The About box: the program's name, version and last update, and a button that closes it.
''' Closing it enables the form that opened it again.
''' </summary>
Public Class About
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label_About As Label
    Friend WithEvents Button_AboutOK As Button
    Private OpenedBy As Form

    Public Sub New(ByVal owner As Form)
        MyBase.New()
        OpenedBy = owner
        Label_About = New Label
        Label_About.Location = New Point(8, 8)
        Label_About.Size = New Size(232, 48)
        Label_About.Text = "Slots Hoster " & Form1.version_no & vbNewLine & "Last Updated " & Form1.LastUpdated
        Button_AboutOK = New Button
        Button_AboutOK.Location = New Point(88, 64)
        Button_AboutOK.Text = "OK"
        Controls.Add(Label_About)
        Controls.Add(Button_AboutOK)
        ClientSize = New Size(248, 96)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Text = "About"
    End Sub

    Private Sub Button_AboutOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AboutOK.Click
        Close()
    End Sub

    Private Sub About_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        OpenedBy.Enabled = True
    End Sub

End Class
