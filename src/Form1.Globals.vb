Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Vars - Dont change

    Public Shared version_no As String = "v1.05"
    Public Shared LastUpdated As String = "19th Apr 2008"


    'Vars - Big Globals

    Public Shared interval As Int32 = 500
    Public Shared ESPinterval As Int32 = 500
    Public Shared hostname As String = "Unknown"
    ''' <summary>
    ''' 11 slots, indices 0 to 10.
    ''' </summary>
    Public Shared MacroArray(0 To 10) As String
    ''' <summary>
    ''' VB upper bounds are inclusive, so each of these arrays has 501 slots (indices 0 to 500).
    ''' Index 501 throws IndexOutOfRangeException.
    ''' </summary>
    Public Shared AlreadyWon(0 To 500) As String
    Public Shared myarround(0 To 500) As String
    Public Shared myarround2(0 To 500) As Integer
    Public Shared myarrday(0 To 500) As String
    Public Shared myarrday2(0 To 500) As Integer
    Public Shared myarrmonth(0 To 500) As String
    Public Shared myarrmonth2(0 To 500) As Integer
    Public Shared RoundNumber As Integer = 0
    Public Shared GetText(0 To 500) As String
    Public Shared GetTextPick(0 To 500) As Integer
    Public Shared RoundNames(0 To 500) As String
    Public Shared RoundPick(0 To 500) As Integer
    ''' <summary>
    ''' One shared Random serves the whole program. On .NET Framework, new Random instances made in
    ''' quick succession can share a time-based seed and return the same sequence.
    ''' </summary>
    Public Shared randObj As Random = New Random()
    ''' <summary>
    ''' Three slots, each Nothing until an array is assigned to it.
    ''' </summary>
    Public Shared TBArray(0 To 2) As Array
    Public Shared TBArray2(0 To 2) As Array
    Public Shared TBAN As Integer = 1
    ''' <summary>
    ''' NormalReel has 15 slots (0 to 14) and NoWinnerReel has 13 (0 to 12).
    ''' </summary>
    Public Shared NormalReel(0 To 14) As Integer
    Public Shared NoWinnerReel(0 To 12) As Integer
    ''' <summary>
    ''' Shared fields are initialized in declaration order, so version_no must stay declared above
    ''' this line. If it moved below, it would still be Nothing here and the version would drop out
    ''' of the text.
    ''' </summary>
    Public Shared hostername As String = " * Slots Hoster by Jordan " & version_no & " * "

    Public Shared CountDownTimeLeft As Int32 = 0

    ''' <summary>
    ''' Times taken from Now around each chat line, for the pause that follows it. They are left
    ''' untyped because the For loops of ShowPoints* and of SecondSpin and GetHolds count with a
    ''' and x as well.
    ''' </summary>
    Public Shared a, ag, ah, ai, b, c, aa, ba, bb, bc, be, bf, v, w, x, z
    Public Shared startimer7, startimer8, startimer9, startimer11, endtimer6, endtimer7, endtimer8, endtimer9, endtimer10

    ''' <summary>
    ''' These are instance fields, not Shared, and every slot is Nothing until a control is stored
    ''' in it. OddsReels has 16 slots and PayOuts has 17.
    ''' </summary>
    Dim OddsReels(0 To 15) As System.Windows.Forms.NumericUpDown
    Dim PayOuts(0 To 16) As System.Windows.Forms.NumericUpDown

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The WithEvents controls below stay Nothing until InitializeComponent has run, so any setup
    ''' code must come after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, not when disposing is False.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed on every path.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region

End Class
