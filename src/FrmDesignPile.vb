' Declares the controls of a designer-marked partial form class, plus public fields that other
' code can read or write on a form instance and private working fields. The declarations carry no
' logic of their own.
Imports System.Windows.Forms.DataVisualization.Charting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents lets Handles clauses attach event handlers to these controls, and Friend
    ''' scope makes them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents PanelDesign As System.Windows.Forms.Panel
    Friend WithEvents btnBatch As System.Windows.Forms.Button
    Friend WithEvents lblGraphingDisplay_Caution As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblClose As LinkLabel
    Friend WithEvents Label12 As Label
    Friend WithEvents lblDesignLocalScour As Label
    Friend WithEvents lblDesignChannelScour As Label
    Friend WithEvents lblDesignWaterTable As Label
    Friend WithEvents lblDesignElevation As Label
    Friend WithEvents lblDesignGroundSurface As Label
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents Label14 As Label
    Friend WithEvents lblDepth_DesignPanel As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label13 As Label

    ''' <summary>
    ''' These are plain public fields rather than properties, so callers set them directly with no
    ''' checks.
    ''' </summary>
    Public PileType As Short
    Public PileShape As Short
    Public PileTopElev As Single
    Public PileTipElev As Single
    Public Diam As Single
    Public EqDiam As Single
    Public Perimeter As Single
    Public Area As Single
    Public SizeChoice As Single
    Public PileMin As String
    Public PileMax As String
    ''' <summary>
    ''' Dim fields at class level are private, so they stay invisible outside this class.
    ''' </summary>
    Dim N As Short
    Dim FileName As String
    Dim FileNum As Short
    Dim temp As Integer
    Dim OutputPileShape As String
End Class
