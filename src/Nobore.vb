''' <summary>
''' Gathers, for each depth increment, the tip, sleeve and total pile capacities from seven
''' CPT-based methods, which it reads from their own classes. It reduces those values for scour and
''' merges six of the methods into a combined estimate. Every array is shared and indexed by
''' increment up to NumOfIncr. Initial must run before the increments are analyzed. Each Analysis
''' call reads sleeve totals at i - 1, so increments are processed upward from 1. Analysis copies
''' the method values, derives the scour factor Cg(i) from stresses, scales sleeve and tip terms by
''' sand fractions, sums them into the ultimate and forms a weighted product.
''' </summary>
Public Class Nobore
''' <summary>
''' Each method has a Tip, Sleeve and Ult array. After Analysis, Sleeve holds the friction summed
''' down to increment i, and Ult is Tip plus Sleeve.
''' </summary>
Public Shared LCPC_Tip(NumOfIncr) As Single
Public Shared LCPC_Sleeve(NumOfIncr) As Single
Public Shared LCPC_Ult(NumOfIncr) As Single

Public Shared Schmert_Tip(NumOfIncr) As Single
Public Shared Schmert_Sleeve(NumOfIncr) As Single
Public Shared Schmert_Ult(NumOfIncr) As Single

Public Shared DeRuiter_Tip(NumOfIncr) As Single
Public Shared DeRuiter_Sleeve(NumOfIncr) As Single
Public Shared DeRuiter_Ult(NumOfIncr) As Single


Public Shared Avg_Tip(NumOfIncr) As Single
Public Shared Avg_Sleeve(NumOfIncr) As Single
Public Shared Avg_Ult(NumOfIncr) As Single

Public Shared Philipponnat_Tip(NumOfIncr) As Single
Public Shared Philipponnat_Sleeve(NumOfIncr) As Single
Public Shared Philipponnat_Ult(NumOfIncr) As Single

Public Shared Probabilistic_Tip(NumOfIncr) As Single
Public Shared Probabilistic_Sleeve(NumOfIncr) As Single
Public Shared Probabilistic_Ult(NumOfIncr) As Single

Public Shared ERTC3_Tip(NumOfIncr) As Single
Public Shared ERTC3_Sleeve(NumOfIncr) As Single
Public Shared ERTC3_Ult(NumOfIncr) As Single

Public Shared Modify_Schmert_Tip(NumOfIncr) As Single
Public Shared Modify_Schmert_Sleeve(NumOfIncr) As Single
Public Shared Modify_Schmert_Ult(NumOfIncr) As Single

''' <summary>
''' Filled at the end of Analysis by the weighted product of six methods.
''' </summary>
Public Shared Combined_Tip(NumOfIncr) As Single
Public Shared Combined_Sleeve(NumOfIncr) As Single
Public Shared Combined_Ult(NumOfIncr) As Single

Public Shared Avg6_Tip(NumOfIncr) As Single
Public Shared Avg6_Sleeve(NumOfIncr) As Single
Public Shared Avg6_Ult(NumOfIncr) As Single

''' <summary>
''' Scour factor per increment. After Analysis returns, it holds whatever the Philipponnat tip block
''' left: CgBase or its sand-blended form.
''' </summary>
Public Shared Cg(NumOfIncr) As Single

''' <summary>
''' Sleeve friction added at one increment after scour scaling. These arrays are written only when
''' Philipponnat.SandValue(i) is at least 0.3; otherwise index i keeps its earlier value, which is
''' zero after Initial.
''' </summary>
Public Shared LCPCQs(NumOfIncr) As Single
Public Shared SchmertQs(NumOfIncr) As Single
Public Shared DeRuiterQs(NumOfIncr) As Single
Public Shared PhilipponnatQs(NumOfIncr) As Single
Public Shared ProbabilisticQs(NumOfIncr) As Single
Public Shared ERTC3Qs(NumOfIncr) As Single
Public Shared Modify_SchmertQs(NumOfIncr) As Single

''' <summary>
''' ReDim without Preserve replaces every array with a new zero-filled one, so this wipes all
''' increments, not just i. Running it between Analysis steps would lose the sleeve totals that step
''' i reads from i - 1.
''' </summary>
Public Shared Sub Initial(i As Integer)
    ReDim LCPC_Tip(NumOfIncr)
    ReDim LCPC_Sleeve(NumOfIncr)
    ReDim LCPC_Ult(NumOfIncr)
    ReDim Schmert_Tip(NumOfIncr)
    ReDim Schmert_Sleeve(NumOfIncr)
    ReDim Schmert_Ult(NumOfIncr)
    ReDim DeRuiter_Tip(NumOfIncr)
    ReDim DeRuiter_Sleeve(NumOfIncr)
    ReDim DeRuiter_Ult(NumOfIncr)
    ReDim Avg_Tip(NumOfIncr)
    ReDim Avg_Sleeve(NumOfIncr)
    ReDim Avg_Ult(NumOfIncr)
    ReDim Philipponnat_Tip(NumOfIncr)
    ReDim Philipponnat_Sleeve(NumOfIncr)
    ReDim Philipponnat_Ult(NumOfIncr)
    ReDim Probabilistic_Tip(NumOfIncr)
    ReDim Probabilistic_Sleeve(NumOfIncr)
    ReDim Probabilistic_Ult(NumOfIncr)
    ReDim ERTC3_Tip(NumOfIncr)
    ReDim ERTC3_Sleeve(NumOfIncr)
    ReDim ERTC3_Ult(NumOfIncr)
    ReDim Modify_Schmert_Tip(NumOfIncr)
    ReDim Modify_Schmert_Sleeve(NumOfIncr)
    ReDim Modify_Schmert_Ult(NumOfIncr)
    ReDim Combined_Tip(NumOfIncr)
    ReDim Combined_Sleeve(NumOfIncr)
    ReDim Combined_Ult(NumOfIncr)
    ReDim Avg6_Tip(NumOfIncr)
    ReDim Avg6_Sleeve(NumOfIncr)
    ReDim Avg6_Ult(NumOfIncr)
    ReDim Cg(NumOfIncr)
    ReDim LCPCQs(NumOfIncr)
    ReDim SchmertQs(NumOfIncr)
    ReDim DeRuiterQs(NumOfIncr)
    ReDim PhilipponnatQs(NumOfIncr)
    ReDim ProbabilisticQs(NumOfIncr)
    ReDim ERTC3Qs(NumOfIncr)
    ReDim Modify_SchmertQs(NumOfIncr)
    LCPC_Tip(i) = 0
    LCPC_Sleeve(i) = 0
    LCPC_Ult(i) = 0
    Schmert_Tip(i) = 0
    Schmert_Sleeve(i) = 0
    Schmert_Ult(i) = 0
    DeRuiter_Tip(i) = 0
    DeRuiter_Sleeve(i) = 0
    DeRuiter_Ult(i) = 0
    Avg_Tip(i) = 0
    Avg_Sleeve(i) = 0
    Avg_Ult(i) = 0
    Philipponnat_Tip(i) = 0
    Philipponnat_Sleeve(i) = 0
    Philipponnat_Ult(i) = 0
    Probabilistic_Tip(i) = 0
    Probabilistic_Sleeve(i) = 0
    Probabilistic_Ult(i) = 0
    ERTC3_Tip(i) = 0
    ERTC3_Sleeve(i) = 0
    ERTC3_Ult(i) = 0
    Modify_Schmert_Tip(i) = 0
    Modify_Schmert_Sleeve(i) = 0
    Modify_Schmert_Ult(i) = 0
    Combined_Tip(i) = 0
    Combined_Sleeve(i) = 0
    Combined_Ult(i) = 0
    Avg6_Tip(i) = 0
    Avg6_Sleeve(i) = 0
    Avg6_Ult(i) = 0
    Cg(i) = 0

End Sub

''' <summary>
''' Works on a single increment i. It needs Initial to have run and increment i - 1 to be complete,
''' because sleeve values are running sums.
''' </summary>
Public Shared Sub Analysis(i As Integer)
    '######################################
    'Phase 1: Analyze Pile Capacity
    '######################################

    LCPC_Tip(i) = LCPC.LCPC_Tip(i)
    ' These copied sleeve values are replaced in Phase 3, which rebuilds each one as the total at
    ' i - 1 plus the method's Qs(i).
    LCPC_Sleeve(i) = LCPC.LCPC_Sleeve(i)

    Schmert_Tip(i) = Schmert.Schmert_Tip(i)
    Schmert_Sleeve(i) = Schmert.Schmert_Sleeve(i)

    DeRuiter_Tip(i) = DeRuiter.DeRuiter_Tip(i)
    DeRuiter_Sleeve(i) = DeRuiter.DeRuiter_Sleeve(i)

    Philipponnat_Tip(i) = Philipponnat.Philipponnat_Tip(i)
    Philipponnat_Sleeve(i) = Philipponnat.Philipponnat_Sleeve(i)

    Probabilistic_Tip(i) = Probabilistic.Probabilistic_Tip(i)
    Probabilistic_Sleeve(i) = Probabilistic.Probabilistic_Sleeve(i)

    ERTC3_Tip(i) = ERTC3.ERTC3_Tip(i)
    ERTC3_Sleeve(i) = ERTC3.ERTC3_Sleeve(i)

    ' The Modified_Schmertmann class feeds the Modify_Schmert arrays.
    Modify_Schmert_Tip(i) = Modified_Schmertmann.ModSchmert_Tip(i)
    Modify_Schmert_Sleeve(i) = Modified_Schmertmann.ModSchmert_Sleeve(i)

    Dim EffArea(NumOfIncr), dry_press(NumOfIncr), buoy_press(NumOfIncr) As Single
    ' Unit weight paired with 62.4 below; their difference, 53.2, is the weight per unit depth
    ' used when the water table is above ground.
    Dim sat_un_wt As Single
    Dim GWT_adjust As Single
    '####################################
    'Phase 2: Correct for Scour
    '####################################

    '###########################################################################################################
    'Assume the strength of a pile decreases because the pile loses the support near surface due to scour
    'Only need to correct the pile capacities above the scour depth
    'modify tip capacity according to scour
    'modify sleeve friction considering the area and values for PiTP and shaft friction issued by the program
    'detemine corrected sleeve friction for critical incremental depth and remains the same for the analysis or pile length below scour
    '######################################################
    sat_un_wt = 115.6
    ' GWT_adjust is the part of depth DT(i) below DW, for example 10 - 4 = 6. A DW of zero or less
    ' counts the whole depth.
    If DW > 0 Then
        GWT_adjust = DT(i) - DW
    Else
        GWT_adjust = DT(i)
    End If
    ' Clamped so that points above DW subtract nothing from dry_press.
    If GWT_adjust < 0 Then GWT_adjust = 0

    ' Scour reduction applies only when ProjGroundSurfElev is below ProjElevation. Otherwise Cg
    ' starts at 1, and the 0.3 to 0.7 bands below leave it at 1.
    If ProjGroundSurfElev < ProjElevation Then
        ' Example with DT 10, DW 4, D_scour2 2 and RF_Scour 0.5. dry_press is 1156 - 374.4 =
        ' 781.6, and EffArea is 8 * 53.2 = 425.6. buoy_press is 781.6 - 0.5 * 356 = 603.6, so Cg
        ' is about 0.772.
        If ProjWaterTable > ProjGroundSurfElev Then
            dry_press(i) = DT(i) * sat_un_wt - GWT_adjust * 62.4
            EffArea(i) = (DT(i) - D_scour2) * (sat_un_wt - 62.4)
            buoy_press(i) = dry_press(i) - RF_Scour * (dry_press(i) - EffArea(i))
            ' dry_press is zero when DT(i) is zero. Single division then gives NaN instead of
            ' throwing, and the NaN spreads into every product that uses Cg.
            Cg(i) = buoy_press(i) / dry_press(i)

        End If

        ' The same example gives EffArea = 8 * 115.6 - 6 * 62.4 = 550.4 and buoy_press = 781.6 -
        ' 0.5 * 231.2 = 666. Cg is therefore about 0.852, a milder reduction than in the branch
        ' above.
        If ProjWaterTable <= ProjGroundSurfElev Then
            dry_press(i) = DT(i) * sat_un_wt - GWT_adjust * 62.4
            EffArea(i) = (DT(i) - D_scour2) * sat_un_wt - GWT_adjust * 62.4
            buoy_press(i) = dry_press(i) - RF_Scour * (dry_press(i) - EffArea(i))
            Cg(i) = buoy_press(i) / dry_press(i)
        End If

    Else
        Cg(i) = 1
    End If

    '#############################################
    'Phase 3: Modify the scour issue -> modify CPT reading
    'which modifies sleeve fricition values
    'Choose the critical layer = sandy layer which can be correcteded by the critical layer
    'Correct all the above critical layers
    'Consider 2 cases:
    'Case 1: Most the layer is more or less critical >> relative factor is needed 
    '       fully modify all layers above the selected critical layer by the corrected reading
    'Case 2: Turn the upper layer as the same as the selected layer
    '#############################################
    'Case 1 and consider scour
    Dim CgBase As Single = Cg(i)
    ' Sand fraction above 0.7 takes the full scour factor. Values from 0.3 to 0.7, both inclusive,
    ' take a blend. Anything lower leaves the friction unscaled.
    If Philipponnat.SandValue(i) > 0.7 Then
        LCPCQs(i) = Cg(i) * LCPC.Qs(i)
        SchmertQs(i) = Cg(i) * Schmert.Qs(i)
        DeRuiterQs(i) = Cg(i) * DeRuiter.Qs(i)
        PhilipponnatQs(i) = Cg(i) * Philipponnat.Qs(i)
        ProbabilisticQs(i) = Cg(i) * Probabilistic.Qs(i)
        ERTC3Qs(i) = Cg(i) * ERTC3.Qs(i)
        Modify_SchmertQs(i) = Cg(i) * Modified_Schmertmann.Qs(i)

        ' Index i - 1 must exist, so i = 0 raises IndexOutOfRangeException. Each total also
        ' depends on the previous call having written i - 1.
        LCPC_Sleeve(i) = LCPC_Sleeve(i - 1) + LCPCQs(i)
        Schmert_Sleeve(i) = Schmert_Sleeve(i - 1) + SchmertQs(i)
        DeRuiter_Sleeve(i) = DeRuiter_Sleeve(i - 1) + DeRuiterQs(i)
        Philipponnat_Sleeve(i) = Philipponnat_Sleeve(i - 1) + PhilipponnatQs(i)
        Probabilistic_Sleeve(i) = Probabilistic_Sleeve(i - 1) + ProbabilisticQs(i)
        ERTC3_Sleeve(i) = ERTC3_Sleeve(i - 1) + ERTC3Qs(i)
        Modify_Schmert_Sleeve(i) = Modify_Schmert_Sleeve(i - 1) + Modify_SchmertQs(i)

        'Case 2 and consider scour
    ElseIf Philipponnat.SandValue(i) >= 0.3 And Philipponnat.SandValue(i) <= 0.7 Then
        ' The expression gives 1 - (1 - Cg(i)) * SandValue, e.g. 1 - 0.25 * 0.5 = 0.875. Each
        ' tip block below starts again from the scour factor held in CgBase.
        Cg(i) = 1 - (1 - Cg(i)) * Philipponnat.SandValue(i)
        LCPCQs(i) = Cg(i) * LCPC.Qs(i)
        SchmertQs(i) = Cg(i) * Schmert.Qs(i)
        DeRuiterQs(i) = Cg(i) * DeRuiter.Qs(i)
        PhilipponnatQs(i) = Cg(i) * Philipponnat.Qs(i)
        ProbabilisticQs(i) = Cg(i) * Probabilistic.Qs(i)
        ERTC3Qs(i) = Cg(i) * ERTC3.Qs(i)
        Modify_SchmertQs(i) = Cg(i) * Modified_Schmertmann.Qs(i)

        LCPC_Sleeve(i) = LCPC_Sleeve(i - 1) + LCPCQs(i)
        Schmert_Sleeve(i) = Schmert_Sleeve(i - 1) + SchmertQs(i)
        DeRuiter_Sleeve(i) = DeRuiter_Sleeve(i - 1) + DeRuiterQs(i)
        Philipponnat_Sleeve(i) = Philipponnat_Sleeve(i - 1) + PhilipponnatQs(i)
        Probabilistic_Sleeve(i) = Probabilistic_Sleeve(i - 1) + ProbabilisticQs(i)
        ERTC3_Sleeve(i) = ERTC3_Sleeve(i - 1) + ERTC3Qs(i)
        Modify_Schmert_Sleeve(i) = Modify_Schmert_Sleeve(i - 1) + Modify_SchmertQs(i)
    Else
        ' Below 0.3 the raw Qs(i) is added and the local Qs arrays are left untouched.
        LCPC_Sleeve(i) = LCPC_Sleeve(i - 1) + LCPC.Qs(i)
        Schmert_Sleeve(i) = Schmert_Sleeve(i - 1) + Schmert.Qs(i)
        DeRuiter_Sleeve(i) = DeRuiter_Sleeve(i - 1) + DeRuiter.Qs(i)
        Philipponnat_Sleeve(i) = Philipponnat_Sleeve(i - 1) + Philipponnat.Qs(i)
        Probabilistic_Sleeve(i) = Probabilistic_Sleeve(i - 1) + Probabilistic.Qs(i)
        ERTC3_Sleeve(i) = ERTC3_Sleeve(i - 1) + ERTC3.Qs(i)
        Modify_Schmert_Sleeve(i) = Modify_Schmert_Sleeve(i - 1) + Modified_Schmertmann.Qs(i)
    End If
    Cg(i) = CgBase
    'Modification for modified Schmertmann, Case 1 and consider scour
    If Modified_Schmertmann.SandTip(i) > 0.7 Then
        ' Modified_Schmertmann.SandTip sets the scaling for five methods, while LCPC and
        ' Philipponnat tips use their own SandTip below. With Cg 0.75, a SandTip of 0.71 gives
        ' factor 0.75, but 0.7 gives 0.825.
        Schmert_Tip(i) = Cg(i) * Schmert_Tip(i)
        Modify_Schmert_Tip(i) = Cg(i) * Modify_Schmert_Tip(i)
        ERTC3_Tip(i) = Cg(i) * ERTC3_Tip(i)
        DeRuiter_Tip(i) = Cg(i) * DeRuiter_Tip(i)
        Probabilistic_Tip(i) = Cg(i) * Probabilistic_Tip(i)

    ElseIf Modified_Schmertmann.SandTip(i) >= 0.3 And Modified_Schmertmann.SandTip(i) <= 0.7 Then
        Cg(i) = 1 - (1 - Cg(i)) * Modified_Schmertmann.SandTip(i)
        Schmert_Tip(i) = Cg(i) * Schmert_Tip(i)
        Modify_Schmert_Tip(i) = Cg(i) * Modify_Schmert_Tip(i)
        ERTC3_Tip(i) = Cg(i) * ERTC3_Tip(i)
        DeRuiter_Tip(i) = Cg(i) * DeRuiter_Tip(i)
        Probabilistic_Tip(i) = Cg(i) * Probabilistic_Tip(i)
    Else
        Schmert_Tip(i) = Schmert_Tip(i)
        Modify_Schmert_Tip(i) = Modify_Schmert_Tip(i)
        ERTC3_Tip(i) = ERTC3_Tip(i)
        DeRuiter_Tip(i) = DeRuiter_Tip(i)
        Probabilistic_Tip(i) = Probabilistic_Tip(i)
    End If

    Cg(i) = CgBase
    ' LCPC tip follows the same three bands, using LCPC's own sand fraction.
    If LCPC.SandTip(i) > 0.7 Then
        LCPC_Tip(i) = Cg(i) * LCPC_Tip(i)
    ElseIf LCPC.SandTip(i) >= 0.3 And LCPC.SandTip(i) <= 0.7 Then
        Cg(i) = 1 - (1 - Cg(i)) * LCPC.SandTip(i)
        LCPC_Tip(i) = Cg(i) * LCPC_Tip(i)
    Else
        LCPC_Tip(i) = LCPC_Tip(i)
    End If

    Cg(i) = CgBase
    ' This is the last block, so its value of Cg(i) is the one that stays in the shared array.
    If Philipponnat.SandTip(i) > 0.7 Then
        Philipponnat_Tip(i) = Cg(i) * Philipponnat_Tip(i)
    ElseIf Philipponnat.SandTip(i) >= 0.3 And Philipponnat.SandTip(i) <= 0.7 Then
        Cg(i) = 1 - (1 - Cg(i)) * Philipponnat.SandTip(i)
        Philipponnat_Tip(i) = Cg(i) * Philipponnat_Tip(i)
    Else
        Philipponnat_Tip(i) = Philipponnat_Tip(i)
    End If


    ' Ultimate capacity adds the scour-adjusted tip to the scour-adjusted cumulative sleeve for
    ' the same increment.
    LCPC_Ult(i) = LCPC_Tip(i) + LCPC_Sleeve(i)
    Schmert_Ult(i) = Schmert_Tip(i) + Schmert_Sleeve(i)
    DeRuiter_Ult(i) = DeRuiter_Tip(i) + DeRuiter_Sleeve(i)
    Philipponnat_Ult(i) = Philipponnat_Tip(i) + Philipponnat_Sleeve(i)
    Probabilistic_Ult(i) = Probabilistic_Tip(i) + Probabilistic_Sleeve(i)
    ERTC3_Ult(i) = ERTC3_Tip(i) + ERTC3_Sleeve(i)
    Modify_Schmert_Ult(i) = Modify_Schmert_Tip(i) + Modify_Schmert_Sleeve(i)


    'Weighted combination of the methods per step
    Dim Avg1, Avg1a, Avg1b, Avg1c, Avg1d, Avg1e, Avg1f As Single
    ' The six exponents sum to 1.001, so the product acts as a weighted geometric mean scaled by
    ' Avg1.
    Avg1 = 0.994
    Avg1a = 0.147
    Avg1b = 0.159
    Avg1c = 0.174
    Avg1d = 0.188
    Avg1e = 0.163
    Avg1f = 0.17

    ' If all six tips equal 100, the result is 0.994 * 100 ^ 1.001, about 99.86. Any method at
    ' zero makes the result zero, and a negative value raised to these fractional powers gives
    ' NaN.
    Combined_Tip(i) = Avg1 * (LCPC_Tip(i) ^ Avg1a * Modify_Schmert_Tip(i) ^ Avg1b * DeRuiter_Tip(i) ^ Avg1c * Philipponnat_Tip(i) ^ Avg1d * Probabilistic_Tip(i) ^ Avg1e * ERTC3_Tip(i) ^ Avg1f)
    Combined_Sleeve(i) = Avg1 * (LCPC_Sleeve(i) ^ Avg1a * Modify_Schmert_Sleeve(i) ^ Avg1b * DeRuiter_Sleeve(i) ^ Avg1c * Philipponnat_Sleeve(i) ^ Avg1d * Probabilistic_Sleeve(i) ^ Avg1e * ERTC3_Sleeve(i) ^ Avg1f)
    ' The weighted product of the Ult values, which in general differs from Combined_Tip plus
    ' Combined_Sleeve.
    Combined_Ult(i) = Avg1 * (LCPC_Ult(i) ^ Avg1a * Modify_Schmert_Ult(i) ^ Avg1b * DeRuiter_Ult(i) ^ Avg1c * Philipponnat_Ult(i) ^ Avg1d * Probabilistic_Ult(i) ^ Avg1e * ERTC3_Ult(i) ^ Avg1f)

End Sub

End Class
