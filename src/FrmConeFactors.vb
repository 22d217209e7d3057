Option Strict Off
Option Explicit On

Friend Class FrmConeFactors
	Inherits System.Windows.Forms.Form
	
	Dim TipFactor As Single
	Dim SFactor As Single
	Dim U1Factor As Single
	Dim U2Factor As Single
	
	Private Sub FrmConeFactors_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TxtFactorTip.Text = 50 ' Reinitialize Cone Resistance Factor for Operator
		TxtFactorSleeve.Text = 0.5 ' Reinitialize Sleeve Friction Factor for Operator
		
		'IF PORE PRESSURE DATA IS AVAILBLE !
		
		If FileFormat = 1 Then ' IF FILE FORMAT IS STD FORMAT
			If StrPorePressure = "U2" Then ' we have to make sure which pressure
				LblU2.Enabled = True ' : The program is designed to load any of the three options.
				TxtFactorU2.Enabled = True ' : The default is U2, if it exist.
				Label4.enabled = True
			ElseIf StrPorePressure = "U1" Then ' If U2 is not available, U1 may be the pressure.
				LblU1.Enabled = True
				TxtFactorU1.Enabled = True
				Label2.enabled = True
			End If
			
			' Only these two combined strings enable both channels. The single-channel branches
			' above match "U1" or "U2" exactly.
			If StrPorePressure = "U2U1" Or StrPorePressure = "U1U2" Then
				LblU2.Enabled = True
				TxtFactorU2.Enabled = True
				Label4.enabled = True
				LblU1.Enabled = True
				TxtFactorU1.Enabled = True
				Label2.enabled = True
			End If
			
		End If
		
		' Format 2 enables U2 only, whatever StrPorePressure holds.
		If FileFormat = 2 Then ' If file format is Roctest, this need a complete code change.
			LblU2.Enabled = True
			TxtFactorU2.Enabled = True
			Label4.enabled = True
		End If

	End Sub
	
	Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNext.Click 
		' Non-numeric text is cleared so the empty-length check below reports it.
		If Not IsNumeric(TxtFactorTip.Text) Then
			TxtFactorTip.Text = ""
		End If
		If Not IsNumeric(TxtFactorSleeve.Text) Then
			TxtFactorSleeve.Text = ""
		End If
		'IF VALUES ARE OUT OF BOUNDS
		
		If TxtFactorTip.TextLength = 0 Then
			MsgBox(" Missing or Incorrect Data entry .. Please enter Tip ", MsgBoxStyle.Critical)
			TxtFactorTip.Focus()
		ElseIf TxtFactorSleeve.TextLength = 0 Then 
			MsgBox(" Missing or Incorrect Data entry .. Please enter Sleeve ", MsgBoxStyle.Critical)
			TxtFactorSleeve.Focus()
		Else
			
			'IF VALUES ARE WITHIN BOUNDS
			If TxtFactorU1.Enabled = True Then
				If Not IsNumeric(TxtFactorU1.Text) Then
					TxtFactorU1.Text = ""
				End If
				If TxtFactorU1.TextLength = 0 Then
					MsgBox(" Missing or Incorrect Data entry .. Please enter U1 ", MsgBoxStyle.Critical)
					TxtFactorU1.Focus()
					Exit Sub
				End If
			End If
			
			If TxtFactorU2.Enabled = True Then
				If Not IsNumeric(TxtFactorU2.Text) Then
					TxtFactorU2.Text = ""
				End If
				If TxtFactorU2.TextLength = 0 Then
					MsgBox(" Missing or Incorrect Data entry .. Please enter U2 ", MsgBoxStyle.Critical)
					TxtFactorU2.Focus()
					Exit Sub
				End If
			End If
			
			
			' Option Strict is off, so these assignments convert the text to Single implicitly.
			' The IsNumeric checks above keep them from throwing.
			TipFactor = TxtFactorTip.Text
			SFactor = TxtFactorSleeve.Text
			
			' A disabled channel is passed as 0, never as whatever text is left in its box.
			If TxtFactorU1.Enabled = True Then
				U1Factor = TxtFactorU1.Text
			Else
				U1Factor = 0
			End If
			
			If TxtFactorU2.Enabled = True Then
				U2Factor = TxtFactorU2.Text
			Else
				U2Factor = 0
			End If
			
			' Readings are converted before the plot screen opens.
			MVolts_English(TipFactor, SFactor, U1Factor, U2Factor)
			FrmPlotData.Show()
			Me.Close()
			Me.Dispose()
		End If
	End Sub
	
	Private Sub CmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBack.Click
		Me.Close()
		Me.Dispose()
	End Sub
End Class
