' Declares one list column header for the form, exposing its events.
Option Strict Off

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this header's events.
    ''' </summary>
    Public WithEvents CH_Reel1 As System.Windows.Forms.ColumnHeader
#End Region

End Class
