' Validates the pile-design inputs on this form and, when they pass, recalculates and redraws the
' capacity results. CalculateMethods is the single entry point. It checks the method, graph and
' pile selections and parses the datum, ground, water table and scour boxes into the shared Proj*
' fields. It then shifts the Elev layer profile to the datum and calls PileGeometry,
' CalculateCapacityMethods and the plotting routines. Each elevation box has a TextChanged handler
' that clears entries that are non-numeric, have more than two decimals or exceed 999.999. Each
' also has a Leave handler that reruns CalculateMethods while Chart2 is visible, so edits made
' after a first calculation refresh the results.
Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure with a message box, mostly moving
    ''' focus to the control to fix. Nothing is calculated or plotted unless every check passes.
    ''' Form-level values such as ProjElevation and the Elev array are written as the checks
    ''' proceed, so a failure partway through keeps the values already updated, including a datum
    ''' shift of the layers.
    ''' </summary>
    Private Sub CalculateMethods()

        ''Check that at least one Design Method box is checked On CPT Pile Design form and if not display msg and focus to control
        If chbxLCPC.Checked = False And chbxSchmert.Checked = False And chbxdeRuiter.Checked = False _
               And chbxPhilipponnat.Checked = False And chbxProbabilistic.Checked = False And chbxERTC3.Checked = False _
               And chbxModSchmert.Checked = False And chbxCombined.Checked = False Then
            MsgBox(" Select at least one method of Design", MsgBoxStyle.Critical)
            Me.chbxPhilipponnat.Focus()
            Exit Sub
        End If

        ' Calculation is refused while the graphing combo still shows the text "Selection
        ' required", so a display must be picked first.
        If cmbxGraphing.Text = "Selection required" Then
            MsgBox(" Select a graphing display", MsgBoxStyle.Critical)
            Me.cmbxGraphing.Focus()
            Exit Sub
        End If

        ' PileType and PileShape count as unselected when Nothing, and SizeChoice counts as
        ' unselected when it is zero.
        If IsNothing(PileType) Then
            MsgBox(" Selection of Pile Type is required before capacity methods can be calculated.", MsgBoxStyle.Critical)
            Me.cmbPileType.Focus()
            Exit Sub
        End If
        If IsNothing(PileShape) Then
            MsgBox(" Selection of Pile Shape is required before capacity methods can be calculated.", MsgBoxStyle.Critical)
            Me.cmbPileShape.Focus()
            Exit Sub
        End If
        If SizeChoice = 0 Then
            MsgBox(" Selection of Pile Size is required before capacity methods can be calculated.", MsgBoxStyle.Critical)
            Me.cmbPileShape.Focus()
            Exit Sub
        End If
        Dim ProjElevationText As String
        ProjElevationText = TxtElevation.Text
        ' TryParse writes the parsed value into ProjElevation; if it fails the routine exits
        ' before any soil layer is moved.
        If Decimal.TryParse(ProjElevationText, ProjElevation) = True Then
            ProjElevation = TxtElevation.Text
        Else
            MsgBox(" Datum Elevation is required and must be numeric. ", MsgBoxStyle.Critical, " Data Entry Message")
            Exit Sub
        End If
        'Check to see if the Datum Elevation has changed, If yes, adjust Layer Soil Elevations
        If Elev(0) <> ProjElevation Then
            'Elev1 is the primary soil layer changed by the new datum
            Dim Elev1 As Single
            ' Elev1 is the offset from the old top elevation to the new datum, and subtracting it
            ' from every entry moves the whole profile so Elev(0) equals the datum. Example:
            ' Elev(0) = 100 and datum 105 give Elev1 = -5, so a layer at 90 becomes 95.
            Elev1 = Elev(0) - ProjElevation
            For i = 0 To Elev.Count - 1
                Elev(i) = Elev(i) - Elev1 'Add the difference from new datum to every soil layer
            Next
        End If
        ' The ground, water table and scour boxes only have to parse as decimals here. The
        ' ordering rules quoted in their messages are enforced further down, inside the YToggle =
        ' -1 block.
        Dim GroundSurTxt As String
        GroundSurTxt = TxtGroundElev.Text
        If Decimal.TryParse(GroundSurTxt, ProjGroundSurfElev) = True Then
            ProjGroundSurfElev = CDec(TxtGroundElev.Text)
        Else
            MsgBox(" Ground Surface Elevation is required and must be less than or equal to Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
            Exit Sub
        End If
        Dim WaterTableTxt As String
        WaterTableTxt = TxtWaterTable.Text
        If Decimal.TryParse(WaterTableTxt, ProjWaterTable) = True Then
            ProjWaterTable = CDec(TxtWaterTable.Text)
        Else
            MsgBox(" Water Table Elevation is required and must be less than or equal to Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
            Exit Sub
        End If
        Dim ChannelScourTxt As String
        ChannelScourTxt = TxtChannelScourElev.Text
        If Decimal.TryParse(ChannelScourTxt, ProjChannelScourElev) = True Then
            ProjChannelScourElev = CDec(TxtChannelScourElev.Text)
        Else
            MsgBox(" Channel Scour Elevation is required and must be less than Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
            Exit Sub
        End If
        Dim LocalScourTxt As String
        LocalScourTxt = TxtLocalScour.Text
        If Decimal.TryParse(LocalScourTxt, ProjLocalScour) = True Then
            ProjLocalScour = CDec(TxtLocalScour.Text)
        Else
            MsgBox(" Local Scour \ Casing  Elevation is required and must be less than or equal to Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
            Exit Sub
        End If
        ' When YToggle holds any other value, the ordering and range checks are skipped and the
        ' parsed elevations go straight to the calculation.
        If YToggle = -1 Then 'Verify Elevation checks when Classify Soil is Not check marked
            If ProjGroundSurfElev > ProjElevation Then
                MsgBox(" Ground Surface Elevation must be less than or equal to Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
                Exit Sub
            End If
            If ProjWaterTable > ProjElevation Then
                MsgBox(" Water Table Elevation must be less than or equal to Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
                Exit Sub
            End If
            If ProjChannelScourElev > ProjElevation Then
                MsgBox(" Channel Scour Elevation must be less than Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
                Exit Sub
            End If
            If ProjLocalScour > ProjElevation Then
                MsgBox(" Local Scour must be less than or equal to Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
                Exit Sub
            End If
            ' Together with the checks above, this gives the order datum >= channel scour >= local
            ' scour.
            If ProjLocalScour > ProjChannelScourElev Then
                MsgBox(" Local Scour must be less than or equal to Channel Scour Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
                Exit Sub
            End If
            ' A ground surface below the local scour is raised to the local scour elevation. For
            ' example, ground 90 with local scour 92 makes ProjGroundSurfElev 92.
            If ProjGroundSurfElev < ProjLocalScour Then
                ProjGroundSurfElev = ProjLocalScour
            End If
            ' The empty Then branch is the passing case. The deepest profile elevation
            ' Elev(NumOfIncr) must be at or below the water table, ground, channel scour and local
            ' scour, so each entered level lies within the profile. Otherwise the range message is
            ' shown and the routine exits.
            If Elev(NumOfIncr) <= ProjWaterTable And Elev(NumOfIncr) <= ProjGroundSurfElev And Elev(NumOfIncr) <= ProjChannelScourElev And Elev(NumOfIncr) <= ProjLocalScour Then
            Else
                MsgBox(" Based on the Datum elevation entered, the range of values is " & Elevation(0) & " to " & Elevation(NumOfLines) & ". One or more of the elevation or scour numbers are not within range.          Please revise", MsgBoxStyle.Critical, " Data Entry Message")
                Exit Sub
            End If
        End If
        'Set the flag so Layers are adjusted to the calculate form when DETAIL button is clicked
        AutoLayers = 1
        ' TipOpt is tested after PileGeometry runs. Values 1 and 2 continue unchanged, 3 stops the
        ' routine before any capacity is calculated, and any other value is reset to 0 before
        ' continuing.
        Call PileGeometry()
        If TipOpt = 1 Or TipOpt = 2 Then
        Else
            If TipOpt = 3 Then Exit Sub
            TipOpt = 0 'Reset tipopt to 0
        End If
        ' The chart caption label is hidden once capacities are calculated; the soil chart is
        ' drawn before the capacity plot only while Chart2 is hidden.
        Call CalculateCapacityMethods()
        lblCharts.Visible = False
        If Chart2.Visible = True Then
            'do nothing
        Else
            Call PlotSoilChart() 'If Classify Layers is not check only plot the capacity design chart
        End If
        Call PlotData()
        Call PlotSoilChart()
        Call PlotData_Legend()
        ' Reaching this point means every check passed and the calculation ran. Save, switch,
        ' batch and the classification controls therefore appear only after a successful
        ' calculation.
        btnSave.Visible = True
        Label6.Visible = True
        lblSoil.Visible = True 'Make Classification Caption Visible
        cboClassification.Visible = True 'make sure the Classification Methods are selected
        btnSwitch.Visible = True 'Make Switch button visible after methods are calculated
        btnBatch.Visible = True 'Make Batch button visible after methods are calculated
    End Sub

    Private Sub TxtElevation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtElevation.TextChanged
        ' While skipevent is True the box is not validated at all.
        If skipevent = True Then Exit Sub
        ' Text of one character is never checked, so a lone "-" or "." can be typed as the start
        ' of a number. This test is also where the handler ends when Clear raises TextChanged
        ' again with empty text.
        If TxtElevation.Text.Length > 1 Then
            If IsNumeric(TxtElevation.Text) = False Then
                TxtElevation.Clear()
            Else
                If TxtElevation.Text.Length > 0 Then
                    ' Splitting on "." puts the decimal digits in strParts(1). "12.345" yields
                    ' "345", three digits, so the message is shown and the box cleared.
                    Dim strParts As Array = TxtElevation.Text.Split(New Char() {CChar(".")})
                    If strParts.Length > 1 Then
                        If CStr(strParts(1)).Length > 2 Then ' Code to make strParts(1) variable  
                            'number of decimals register as error 
                            MsgBox(" Datum Elevation can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                            TxtElevation.Clear()
                            Exit Sub
                        End If
                    End If
                    ' With at most two decimals and a limit of 999.999, 999.99 is the largest
                    ' accepted entry, while 1000 triggers the message and clears the box.
                    If CSng(TxtElevation.Text) > 999.999 Then
                        MsgBox(" Datum Elevation can not be greater than 999.99. ", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtElevation.Clear()
                    Else
                        Exit Sub
                    End If
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub TxtElevation_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtElevation.Leave
        ' Leaving the box recalculates only while Chart2 is visible; before results are first
        ' shown, leaving does nothing.
        If Chart2.Visible = True Then Call CalculateMethods()
    End Sub

    Private Sub TxtWaterTable_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWaterTable.TextChanged
        If skipevent = True Then Exit Sub
        ''Make sure the rules for numbers are being observed
        If TxtWaterTable.Text.Length > 1 Then
            If IsNumeric(TxtWaterTable.Text) = False Then
                TxtWaterTable.Clear()
            Else
                If TxtWaterTable.Text.Length > 0 Then
                    Dim strParts As Array = TxtWaterTable.Text.Split(New Char() {CChar(".")})
                    If strParts.Length > 1 Then
                        If CStr(strParts(1)).Length > 2 Then ' Code to make strParts(1) variable  
                            'number of decimals register as error                      
                            MsgBox(" Water Table Elevation can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                            TxtWaterTable.Clear()
                            Exit Sub
                        End If
                    End If
                    If CSng(TxtWaterTable.Text) > 999.999 Then
                        MsgBox(" Water Table can not be greater than 999.99. ", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtWaterTable.Clear()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub TxtWaterTable_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWaterTable.Leave
        ' As with the datum box, a changed water table is applied to the results only when focus
        ' leaves and Chart2 is showing.
        If Chart2.Visible = True Then Call CalculateMethods()
    End Sub

    Private Sub TxtGroundElev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGroundElev.TextChanged
        If skipevent = True Then Exit Sub
        ' Ground surface entry follows the same one-character, numeric, two-decimal and 999.999
        ' rules as the other elevation boxes.
        If TxtGroundElev.Text.Length > 1 Then
            If IsNumeric(TxtGroundElev.Text) = False Then
                TxtGroundElev.Clear()
            Else
                If TxtGroundElev.Text.Length > 0 Then
                    Dim strParts As Array = TxtGroundElev.Text.Split(New Char() {CChar(".")})
                    If strParts.Length > 1 Then
                        If CStr(strParts(1)).Length > 2 Then ' Code to make strParts(1) variable  
                            'number of decimals register as error                     
                            MsgBox(" Ground Surface Elevation can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                            TxtGroundElev.Clear()
                            Exit Sub
                        End If
                    End If
                    If CSng(TxtGroundElev.Text) > 999.999 Then
                        MsgBox(" Ground Surface Elevation can not be greater than 999.99. ", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtGroundElev.Clear()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub TxtGroundElev_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGroundElev.Leave
        ' Recalculating here also reapplies the rule that lifts the ground surface to the local
        ' scour when it lies below it.
        If Chart2.Visible = True Then Call CalculateMethods()
    End Sub

    Private Sub TxtChannelScourElev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtChannelScourElev.TextChanged
        If skipevent = True Then Exit Sub
        ' Channel scour text is checked with the same rules, so its ordering against the datum and
        ' local scour is only tested in CalculateMethods.
        If TxtChannelScourElev.Text.Length > 1 Then
            If IsNumeric(TxtChannelScourElev.Text) = False Then
                TxtChannelScourElev.Clear()
            Else
                If TxtChannelScourElev.Text.Length > 0 Then
                    Dim strParts As Array = TxtChannelScourElev.Text.Split(New Char() {CChar(".")})
                    If strParts.Length > 1 Then
                        If CStr(strParts(1)).Length > 2 Then ' Code to make strParts(1) variable  
                            'number of decimals register as error                      
                            MsgBox(" Channel Scour Elevation can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                            TxtChannelScourElev.Clear()
                            Exit Sub
                        End If
                    End If
                    If CSng(TxtChannelScourElev.Text) > 999.999 Then
                        MsgBox(" Channel Scour Elevation can not be greater than 999.99. ", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtChannelScourElev.Clear()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub TxtChannelScourElev_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtChannelScourElev.Leave
        ' Leaving this box reruns the full validation, so a channel scour now below the local
        ' scour is reported at that point.
        If Chart2.Visible = True Then Call CalculateMethods()
    End Sub

    Private Sub TxtLocalScour_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLocalScour.TextChanged
        If skipevent = True Then Exit Sub
        ' Local scour text is checked with the same rules as the other elevation boxes before
        ' CalculateMethods compares it with the channel scour and ground surface.
        If TxtLocalScour.Text.Length > 1 Then
            If IsNumeric(TxtLocalScour.Text) = False Then
                TxtLocalScour.Clear()
            Else
                If TxtLocalScour.Text.Length > 0 Then
                    Dim strParts As Array = TxtLocalScour.Text.Split(New Char() {CChar(".")})
                    If strParts.Length > 1 Then
                        If CStr(strParts(1)).Length > 2 Then ' Code to make strParts(1) variable  
                            'number of decimals register as error                      
                            MsgBox(" Local Scour can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                            TxtLocalScour.Clear()
                            Exit Sub
                        End If
                    End If
                    If CSng(TxtLocalScour.Text) > 999.999 Then
                        MsgBox(" Local Scour can not be greater than 999.99. ", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtLocalScour.Clear()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub TxtLocalScour_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLocalScour.Leave
        ' Recalculation here can change the ground surface used, since CalculateMethods raises it
        ' to a higher local scour.
        If Chart2.Visible = True Then Call CalculateMethods()
    End Sub

End Class
