' Declares a Windows Forms window built around a data grid of bent pile rows, with buttons, a text
' box, labels and a tooltip around it. The grid's columns are declared as separate fields so code
' can refer to each one by name. Three public data containers are created with every form instance
' for other code to fill or read. The constructor builds the controls, and Dispose releases the
' designer's component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBent
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls and grid columns through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents gvBent As DataGridView
    Friend WithEvents lblRequired As Label
    Friend WithEvents btnAddRow As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Button3 As Button
    Friend WithEvents BentNumber As DataGridViewTextBoxColumn
    Friend WithEvents Station As DataGridViewTextBoxColumn
    Friend WithEvents PileSize As DataGridViewTextBoxColumn
    Friend WithEvents PileType As DataGridViewComboBoxColumn
    Friend WithEvents HPSection As DataGridViewTextBoxColumn
    Friend WithEvents Tip As DataGridViewTextBoxColumn
    Friend WithEvents Void As DataGridViewTextBoxColumn
    Friend WithEvents Taper As DataGridViewTextBoxColumn
    Friend WithEvents Cutoff As DataGridViewTextBoxColumn
    Friend WithEvents GSElev As DataGridViewTextBoxColumn
    Friend WithEvents scour As DataGridViewTextBoxColumn
    Friend WithEvents PileLoad As DataGridViewTextBoxColumn
    Friend WithEvents ResistFactor As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Tip_elev As DataGridViewTextBoxColumn
    Friend WithEvents Pile_length As DataGridViewTextBoxColumn
    Friend WithEvents Req_Nom_Res As DataGridViewTextBoxColumn
    Friend WithEvents With_PD As DataGridViewTextBoxColumn
    Friend WithEvents Without_PD As DataGridViewTextBoxColumn

    Public datBent As New DataTable
    ''' <summary>
    ''' Declared without an As clause, so its static type is Object and its members are resolved
    ''' late-bound.
    ''' </summary>
    Public dsNew = New DataSet()
    Public dtAllBents As DataTable = New DataTable()
    Private cellNumber As Decimal

    ''' <summary>
    ''' Until InitializeComponent runs, the control fields are Nothing, so it must come before any
    ''' use of them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from finalization, and the managed
            ' components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
