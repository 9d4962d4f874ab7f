' Declares the form's controls, the native functions it calls, and a few values shared by the
' whole class, but holds no logic of its own. Each control is a Friend WithEvents field, so any
' method with a Handles clause naming a field gets that field's events. Assigning a new object to
' the field moves that wiring to the new object. The vzdapi.dll functions exchange only strings,
' booleans and integers. SendMessage with WM_SETREDRAW lets a window's painting be paused and
' resumed. The Shared fields exist once for the class and can be read without a Form1 instance.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are Friend, any code in the assembly can reach them. Renaming one means
    ''' updating every reference to it and every Handles clause that names it.
    ''' </summary>
    Friend WithEvents Label25 As Label
    ''' <summary>
    ''' The NUD_Payout0 to NUD_Payout16 fields are scattered through this list. Field order has no
    ''' effect at run time, so the declarations can be regrouped freely.
    ''' </summary>
    Friend WithEvents NUD_Payout2 As NumericUpDown
    Friend WithEvents Label26 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents GB_Spacer As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Button_ExitSettings As Button
    Friend WithEvents NUD_Payout14 As NumericUpDown
    Friend WithEvents GB_GenSettings As GroupBox
    Friend WithEvents NUD_Payout15 As NumericUpDown
    Friend WithEvents Label27 As Label
    ''' <summary>
    ''' MainMenu, MenuItem and ContextMenu are the older Windows Forms menu classes. A MenuItem
    ''' raises Click when chosen and Popup just before its submenu opens, so a Handles clause on
    ''' these fields would listen for those events.
    ''' </summary>
    Friend WithEvents MI_GeneralSettings As MenuItem
    Friend WithEvents MI_Editodds As MenuItem
    Friend WithEvents MI_EditMacros As MenuItem
    Friend WithEvents MenuItem3 As MenuItem
    Friend WithEvents MenuItem2 As MenuItem
    Friend WithEvents MainMenu1 As MainMenu
    Friend WithEvents TB_pointsmanual As TextBox
    Friend WithEvents Button_addpoints As Button
    Friend WithEvents NUD_manualadd As NumericUpDown
    Friend WithEvents NUD_Payout6 As NumericUpDown
    Friend WithEvents Label_Reel3 As Label
    Friend WithEvents Label_Reel2 As Label
    Friend WithEvents NUD_Payout16 As NumericUpDown
    Friend WithEvents Label28 As Label
    Friend WithEvents Label_Reel1 As Label
    Friend WithEvents Button_UpdateHolds As Button
    Friend WithEvents TB_ManualHoldsAvie As TextBox
    Friend WithEvents CH_Holds As ColumnHeader
    Friend WithEvents Button_oddsExit As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents ReelOdds2 As NumericUpDown
    Friend WithEvents ReelOdds6 As NumericUpDown
    Friend WithEvents NUD_Payout7 As NumericUpDown
    Friend WithEvents ReelOdds7 As NumericUpDown
    Friend WithEvents ReelOdds10 As NumericUpDown
    Friend WithEvents ReelOdds11 As NumericUpDown
    Friend WithEvents NUD_ActivationCost As NumericUpDown
    Friend WithEvents ReelOdds12 As NumericUpDown
    Friend WithEvents Label29 As Label
    Friend WithEvents ReelOdds13 As NumericUpDown
    ''' <summary>
    ''' ReelOdds0 to ReelOdds15 hold their Value as a Decimal, clamped between Minimum and Maximum.
    ''' Copying it into an Integer needs a conversion, and VB's Integer conversions round a .5 to
    ''' the nearest even number, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents ReelOdds1 As NumericUpDown
    Friend WithEvents ReelOdds8 As NumericUpDown
    Friend WithEvents Lable6 As Label
    Friend WithEvents ReelOdds5 As NumericUpDown
    Friend WithEvents ReelOdds3 As NumericUpDown
    Friend WithEvents NUD_Payout10 As NumericUpDown
    Friend WithEvents ReelOdds9 As NumericUpDown
    Friend WithEvents Label15 As Label
    Friend WithEvents ReelOdds14 As NumericUpDown
    Friend WithEvents Label14 As Label
    ''' <summary>
    ''' ESPdelay_num and delay_num are ComboBoxes, so their Text holds whatever string the user
    ''' types unless DropDownStyle is DropDownList. Turning that Text into a number can fail on
    ''' input that is not numeric.
    ''' </summary>
    Friend WithEvents ESPdelay_num As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents NUD_Payout11 As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ReelOdds4 As NumericUpDown
    Friend WithEvents NUD_StartCredit As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents ReelOdds15 As NumericUpDown
    Friend WithEvents ReelOdds0 As NumericUpDown
    Friend WithEvents Label31 As Label
    Friend WithEvents TB_Temp As TextBox
    Friend WithEvents RTB_Temp As RichTextBox
    Friend WithEvents NUD_Payout12 As NumericUpDown
    Friend WithEvents CH_Reel3 As ColumnHeader
    Friend WithEvents CH_Reel2 As ColumnHeader
    Friend WithEvents delay_num As ComboBox
    Friend WithEvents MI_AutoFill As MenuItem
    Friend WithEvents CM_AutoFill As ContextMenu
    Friend WithEvents Label38 As Label
    Friend WithEvents CH_Name As ColumnHeader
    ''' <summary>
    ''' The ColumnHeader fields CH_Name, CH_Reel2, CH_Reel3, CH_Holds and CH_triples only label
    ''' ListView1's columns. A row's values after the first are SubItems read by index, so
    ''' reordering the columns changes which index holds which value.
    ''' </summary>
    Friend WithEvents ListView1 As ListView
    Friend WithEvents CM_TieBreaker As ContextMenu
    Friend WithEvents GB_TieBreaker As GroupBox
    Friend WithEvents GB_PayOutOdds As GroupBox
    Friend WithEvents NUD_Payout13 As NumericUpDown
    Friend WithEvents Button_ReSetTie As Button
    Friend WithEvents Button_NeedsToAnswer As Button
    Friend WithEvents Button_ListWhoCanAnswer As Button
    ''' <summary>
    ''' In a CheckedListBox, whether an item is checked is separate from whether it is selected.
    ''' CheckedItems returns only the checked items, whichever item happens to be highlighted.
    ''' </summary>
    Friend WithEvents CheckedListBox1 As CheckedListBox
    Friend WithEvents Button_PickNumber As Button
    Friend WithEvents Button_GetNumbers As Button
    Friend WithEvents Button_StartTie As Button
    Friend WithEvents NUD_NumberOfRounds As NumericUpDown
    Friend WithEvents Button_ExitTie As Button
    Friend WithEvents RTB_TieBreaker As RichTextBox
    Friend WithEvents MenuItem1 As MenuItem
    Friend WithEvents Button_TieBreaker As Button
    Friend WithEvents NUD_Payout1 As NumericUpDown
    Friend WithEvents Button_macro8 As Button
    Friend WithEvents Button_macro7 As Button
    Friend WithEvents Button_macro6 As Button
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents Label32 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents RichTextBox2 As RichTextBox
    Friend WithEvents NUD_CloseAtRound As NumericUpDown
    Friend WithEvents Button_Start As Button
    Friend WithEvents Button_DP As Button
    ''' <summary>
    ''' A single ToolTip component serves many controls. Each control's tip text is set by calling
    ''' SetToolTip on this object, not through a property of the control.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents NUD_Payout8 As NumericUpDown
    Friend WithEvents Button_SaveMacros As Button
    Friend WithEvents Button_MacroExit As Button
    Friend WithEvents Button_macro5 As Button
    Friend WithEvents TB_NoWinners As TextBox
    Friend WithEvents Button_macro4 As Button
    Friend WithEvents Button_macro3 As Button
    Friend WithEvents Label33 As Label
    Friend WithEvents Button_macro2 As Button
    Friend WithEvents Button_macro1 As Button
    Friend WithEvents NUD_ListTopPlayers As NumericUpDown
    Friend WithEvents GroupBox_Macro As System.Windows.Forms.GroupBox
    Friend WithEvents Button_pointsWBW As Button
    Friend WithEvents NUD_Payout5 As NumericUpDown
    Friend WithEvents RTB_weekbyweek As RichTextBox
    Friend WithEvents RTB_Points As RichTextBox
    Friend WithEvents Button_savepoints As Button
    Friend WithEvents Button_Loadpoints As Button
    Friend WithEvents Button_changepoints As Button
    Friend WithEvents button_movepoints As Button
    Friend WithEvents NUD_pointschange As NumericUpDown
    Friend WithEvents CB_Pointsmonth As ComboBox
    Friend WithEvents Label34 As Label
    Friend WithEvents CB_Pointsday As ComboBox
    Friend WithEvents CB_EncryptNoneAuto As CheckBox
    Friend WithEvents Label37 As Label
    Friend WithEvents NUD_Payout3 As NumericUpDown
    Friend WithEvents CB_Pointsround As ComboBox
    Friend WithEvents Button_saypoints As Button
    Friend WithEvents RTB_pointsday As RichTextBox
    Friend WithEvents Button_pointsmonth As Button
    Friend WithEvents Button_pointsday As Button
    Friend WithEvents Button_pointsround As Button
    Friend WithEvents RTB_pointsmonth As RichTextBox
    Friend WithEvents RTB_pointsround As RichTextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents CB_WildReel As CheckBox
    Friend WithEvents NUD_Payout9 As NumericUpDown
    Friend WithEvents Group_regular As System.Windows.Forms.GroupBox
    Friend WithEvents MI_AllDPs As System.Windows.Forms.MenuItem
    Friend WithEvents CM_AllDPS As System.Windows.Forms.ContextMenu
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents NUD_ChanceOfwilds As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_ChanceOfCherry As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_ChanceofTriple As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents RB_NewOdds As System.Windows.Forms.RadioButton
    Friend WithEvents NUD_Payout4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CM_ListTop As System.Windows.Forms.ContextMenu
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents RB_OldOdds As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_NewOdds As System.Windows.Forms.Panel
    Friend WithEvents Panel_OldOdds As System.Windows.Forms.Panel
    ''' <summary>
    ''' As a Windows Forms Timer, its Tick event runs on the UI thread, so a handler can change
    ''' controls directly. It ticks only while Enabled is True, and a slow Tick handler delays the
    ''' next tick rather than overlapping it.
    ''' </summary>
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
    Friend WithEvents NUD_Countdown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents MI_About As System.Windows.Forms.MenuItem
    Friend WithEvents Label_Cherries As System.Windows.Forms.Label
    Friend WithEvents Label_Triples As System.Windows.Forms.Label
    Friend WithEvents Label_lefttohold As System.Windows.Forms.Label
    Friend WithEvents NUD_Payout0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MI_Reset As System.Windows.Forms.MenuItem
    Friend WithEvents MI_ListTopPlayers As System.Windows.Forms.MenuItem
    Friend WithEvents Button_GameTotal As System.Windows.Forms.Button
    Friend WithEvents Button_SavePayouts As System.Windows.Forms.Button
    Friend WithEvents Button_SayRoundPoints As System.Windows.Forms.Button
    Friend WithEvents MI_ViewSettings As System.Windows.Forms.MenuItem
    Friend WithEvents GB_BasicSize As System.Windows.Forms.GroupBox
    Friend WithEvents GB_NormalSize As System.Windows.Forms.GroupBox
    Friend WithEvents MI_BasicView As System.Windows.Forms.MenuItem
    Friend WithEvents MI_NormalView As System.Windows.Forms.MenuItem
    Friend WithEvents MI_SayAllSpins As System.Windows.Forms.MenuItem
    Friend WithEvents CM_SayAllSpins As System.Windows.Forms.ContextMenu
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents MI_ListPlayersOnly As System.Windows.Forms.MenuItem
    Friend WithEvents CB_AlwaysOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents Button_macro9 As System.Windows.Forms.Button
    Friend WithEvents MI_ESPSpinText As System.Windows.Forms.MenuItem
    Friend WithEvents MI_ReSendALL As System.Windows.Forms.MenuItem
    Friend WithEvents Button_LoadPayouts As System.Windows.Forms.Button
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MI_SayPlayerSpins As System.Windows.Forms.MenuItem
    Friend WithEvents MI_ESPReqHolds As System.Windows.Forms.MenuItem
    Friend WithEvents MI_ReSendRolls As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MI_DeletePlayer As System.Windows.Forms.MenuItem
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents CM_ListBox As System.Windows.Forms.ContextMenu
    Friend WithEvents MI_ESPNoneHolders As System.Windows.Forms.MenuItem
    Friend WithEvents MI_OverRideCheck As System.Windows.Forms.MenuItem
    Friend WithEvents Button_macro10 As System.Windows.Forms.Button
    Friend WithEvents CM_OverRideCheck As System.Windows.Forms.ContextMenu
    Friend WithEvents Label_RoundNumber As System.Windows.Forms.Label
    Friend WithEvents RTB_FileTemp As System.Windows.Forms.RichTextBox
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MI_exit As System.Windows.Forms.MenuItem
    Friend WithEvents MI_Start As System.Windows.Forms.MenuItem
    Friend WithEvents MI_Recover As System.Windows.Forms.MenuItem
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents Button_AskForRegs As System.Windows.Forms.Button
    Friend WithEvents Button_NextRound As System.Windows.Forms.Button
    Friend WithEvents Button_GetRegs As System.Windows.Forms.Button
    Friend WithEvents Button_CheckHolds As System.Windows.Forms.Button
    Friend WithEvents CH_triples As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_Saytriples As System.Windows.Forms.Button
    Friend WithEvents Button_AllGood As System.Windows.Forms.Button
    ''' <summary>
    ''' A StatusBar shows its StatusBarPanel items only when ShowPanels is True. Otherwise it shows
    ''' its own Text and the panels stay hidden.
    ''' </summary>
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents SBP_Players As System.Windows.Forms.StatusBarPanel
    Friend WithEvents SBP_PlayersAmount As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents SBP_Left2Hold As System.Windows.Forms.StatusBarPanel
    Friend WithEvents SBP_Left2HoldAmount As System.Windows.Forms.StatusBarPanel
    Friend WithEvents SBP_Triples As System.Windows.Forms.StatusBarPanel
    Friend WithEvents SBP_TriplesAmount As System.Windows.Forms.StatusBarPanel
    Friend WithEvents SBP_Cherries As System.Windows.Forms.StatusBarPanel
    Friend WithEvents SBP_CherriesAmount As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Label43 As System.Windows.Forms.Label

#Region " API Functions & Constants "

    ''' <summary>
    ''' DapiStart takes only an application name and returns a Boolean as its success signal. The
    ''' other Dapi functions take no session handle, so any state they share between calls is kept
    ''' inside vzdapi.dll.
    ''' </summary>
    Private Declare Function DapiStart Lib "vzdapi.dll" (ByVal AppName As String) As Boolean
    ''' <summary>
    ''' DapiStop returns an Integer, not a Boolean like DapiStart. In VB, True converts to the
    ''' Integer -1, and any nonzero Integer converts to True.
    ''' </summary>
    Private Declare Function DapiStop Lib "vzdapi.dll" () As Integer
    Private Declare Function DapiIsVZThere Lib "vzdapi.dll" () As Boolean
    ''' <summary>
    ''' The buffer, its length and a timeout go in, and the text comes back as the return value.
    ''' Without Auto or a character set, Declare marshals strings as ANSI, so characters outside the
    ''' system code page do not survive the round trip.
    ''' </summary>
    Private Declare Function DapiGetText Lib "vzdapi.dll" (ByVal Buffer As String, ByVal length As Integer, ByVal Timeout As Integer) As String
    ''' <summary>
    ''' Like the other Dapi declarations this one is Private, so only Form1's own code can call into
    ''' vzdapi.dll. Other classes have to go through Form1's members.
    ''' </summary>
    Private Declare Function DapiSpeak Lib "vzdapi.dll" (ByVal txt As String, ByVal Timeout As Integer) As Boolean
    ''' <summary>
    ''' The avatar name comes first and the message second. Both are Strings, so swapping them still
    ''' compiles. The message is only read, so it is passed in as LPStr and not copied back.
    ''' </summary>
    Private Declare Function DapiESP Lib "vzdapi.dll" (ByVal Avatar As String, <MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean

    ''' <summary>
    ''' Declared Auto, so on Unicode Windows it binds to SendMessageW. It is Public, unlike the Dapi
    ''' functions. Because lParam is ByRef IntPtr, the address of the caller's variable is passed.
    ''' WM_SETREDRAW ignores lParam, so a variable holding IntPtr.Zero is enough.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByRef lParam As IntPtr) As Integer

    ''' <summary>
    ''' This is the Win32 WM_SETREDRAW message (0x000B). Sent with wParam 0, it stops a window from
    ''' repainting; sent with any nonzero wParam, it allows painting again. Changes made while
    ''' painting was off appear only after the window is invalidated afterwards, for example with
    ''' Refresh.
    ''' </summary>
    Private Const WM_SETREDRAW As Integer = 11

#End Region

#Region " Public Variables & Arrays "


    Public Shared recoverpath As String            'To take the path they want and to give to the recover source
    ''' <summary>
    ''' One As clause covers all three names, so each is an Integer. As Shared fields they start at
    ''' 0 and keep their values across every Form1 instance until the process ends.
    ''' </summary>
    Public Shared Total_Round, Total_Day, Total_Month As Integer
    ''' <summary>
    ''' Declared without bounds, so it is Nothing until it is assigned or ReDim'd, and indexing it
    ''' before then throws NullReferenceException. ReDim OddsReel(15) gives 16 elements, indexed 0
    ''' to 15. A ReDim without Preserve clears any values already stored.
    ''' </summary>
    Public Shared OddsReel() As Integer

#End Region

#Region " Form.Designer Functions "

    ' This is needed for the Form.Designer to work and not give errors.
    Private components As System.ComponentModel.IContainer

#End Region

End Class
