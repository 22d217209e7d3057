' Builds the form through the designer setup, releases its components on disposal, and declares
' the fields that hold its state, starting with empty or fixed defaults.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Math
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.DataVisualization.Charting
Imports MelvoLor.FrmDesignPile

Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and only when the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in the Finally block so the base form still releases its resources even if
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Public DesignMethod As String = ""

    ''' <summary>
    ''' Created empty up front, so the field is never Nothing when first read.
    ''' </summary>
    Public dat As DataTable = New DataTable()
    Sub New()
        InitializeComponent()
    End Sub
    Private skipevent As Boolean = True

    Private checkedcounter As Integer = 0
    Private legendcounter As Integer = 1
    Private graph As Integer = 0

End Class
