''' <summary>
''' Holds, for each depth increment, the tip, sleeve and total capacity from seven methods, plus a
''' weighted product of six of them. Each value is taken from that method's own shared arrays and
''' then reduced by a factor Cg. Initial must run first, because it reallocates every array to
''' NumOfIncr + 1 zeroed elements, and running it again discards all earlier increments. Analysis
''' writes only index i of these arrays, but it reads the sleeve values stored at i - 1. The running
''' sleeve sums therefore assume increments are analysed in increasing order, starting at 1 or
''' higher.
''' </summary>
Public Class ShortTermCasing
    ''' <summary>
    ''' Each method has a triple of arrays indexed by increment: tip, sleeve and their sum (Ult),
    ''' all filled by Analysis.
    ''' </summary>
    Public Shared LCPC_Tip_sc(NumOfIncr) As Single : Public Shared LCPC_Sleeve_sc(NumOfIncr) As Single
    Public Shared LCPC_Ult_sc(NumOfIncr) As Single
    Public Shared Schmert_Tip_sc(NumOfIncr) As Single : Public Shared Schmert_Sleeve_sc(NumOfIncr) As Single
    Public Shared Schmert_Ult_sc(NumOfIncr) As Single
    Public Shared DeRuiter_Tip_sc(NumOfIncr) As Single : Public Shared DeRuiter_Sleeve_sc(NumOfIncr) As Single
    Public Shared DeRuiter_Ult_sc(NumOfIncr) As Single
    Public Shared Avg_Tip_sc(NumOfIncr) As Single : Public Shared Avg_Sleeve_sc(NumOfIncr) As Single
    Public Shared Avg_Ult_sc(NumOfIncr) As Single
    Public Shared Philipponnat_Tip_sc(NumOfIncr) As Single : Public Shared Philipponnat_Sleeve_sc(NumOfIncr) As Single
    Public Shared Philipponnat_Ult_sc(NumOfIncr) As Single
    Public Shared Probabilistic_Tip_sc(NumOfIncr) As Single : Public Shared Probabilistic_Sleeve_sc(NumOfIncr) As Single
    Public Shared Probabilistic_Ult_sc(NumOfIncr) As Single
    Public Shared ERTC3_Tip_sc(NumOfIncr) As Single : Public Shared ERTC3_Sleeve_sc(NumOfIncr) As Single
    Public Shared ERTC3_Ult_sc(NumOfIncr) As Single
    Public Shared Modify_Schmert_Tip_sc(NumOfIncr) As Single : Public Shared Modify_Schmert_Sleeve_sc(NumOfIncr) As Single
    Public Shared Modify_Schmert_Ult_sc(NumOfIncr) As Single

    Public Shared Avg6_Tip_sc(NumOfIncr) As Single : Public Shared Avg6_Sleeve_sc(NumOfIncr) As Single
    ''' <summary>
    ''' Cg holds the unscaled reduction factor for each increment; Analysis changes it temporarily
    ''' while scaling and restores it before returning.
    ''' </summary>
    Public Shared Cg(NumOfIncr) As Single : Public Shared Avg6_Ult_sc(NumOfIncr) As Single

    Public Shared Combined_Tip_sc(NumOfIncr) As Single : Public Shared Combined_Sleeve_sc(NumOfIncr) As Single
    ''' <summary>
    ''' These Qs arrays hold each method's per-increment sleeve contribution after the Cg reduction;
    ''' the branch for low SandValue leaves them untouched.
    ''' </summary>
    Public Shared Combined_Ult_sc(NumOfIncr) As Single : Public Shared LCPCQs(NumOfIncr) As Single
    Public Shared SchmertQs(NumOfIncr) As Single : Public Shared DeRuiterQs(NumOfIncr) As Single
    Public Shared PhilipponnatQs(NumOfIncr) As Single : Public Shared ProbabilisticQs(NumOfIncr) As Single
    Public Shared ERTC3Qs(NumOfIncr) As Single : Public Shared Modify_SchmertQs(NumOfIncr) As Single
    Public Sub New()

    End Sub
    ''' <summary>
    ''' ReDim without Preserve replaces each array with a new all-zero one, so every increment is
    ''' cleared, not just index i. The Qs arrays are reset here too.
    ''' </summary>
    Public Shared Sub Initial(ByVal i As Integer)
        ReDim LCPC_Tip_sc(NumOfIncr) : ReDim LCPC_Sleeve_sc(NumOfIncr)
        ReDim LCPC_Ult_sc(NumOfIncr)
        ReDim Schmert_Tip_sc(NumOfIncr) : ReDim Schmert_Sleeve_sc(NumOfIncr)
        ReDim Schmert_Ult_sc(NumOfIncr)
        ReDim DeRuiter_Tip_sc(NumOfIncr) : ReDim DeRuiter_Sleeve_sc(NumOfIncr)
        ReDim DeRuiter_Ult_sc(NumOfIncr)
        ReDim Avg_Tip_sc(NumOfIncr) : ReDim Avg_Sleeve_sc(NumOfIncr)
        ReDim Avg_Ult_sc(NumOfIncr)
        ReDim Philipponnat_Tip_sc(NumOfIncr) : ReDim Philipponnat_Sleeve_sc(NumOfIncr)
        ReDim Philipponnat_Ult_sc(NumOfIncr)
        ReDim Probabilistic_Tip_sc(NumOfIncr) : ReDim Probabilistic_Sleeve_sc(NumOfIncr)
        ReDim Probabilistic_Ult_sc(NumOfIncr)
        ReDim ERTC3_Tip_sc(NumOfIncr) : ReDim ERTC3_Sleeve_sc(NumOfIncr)
        ReDim ERTC3_Ult_sc(NumOfIncr)
        ReDim Modify_Schmert_Tip_sc(NumOfIncr) : ReDim Modify_Schmert_Sleeve_sc(NumOfIncr)
        ReDim Modify_Schmert_Ult_sc(NumOfIncr)

        ReDim Avg6_Tip_sc(NumOfIncr) : ReDim Avg6_Sleeve_sc(NumOfIncr)
        ReDim Avg6_Ult_sc(NumOfIncr) : ReDim Cg(NumOfIncr)

        ReDim Combined_Tip_sc(NumOfIncr) : ReDim Combined_Sleeve_sc(NumOfIncr)
        ReDim Combined_Ult_sc(NumOfIncr) : ReDim LCPCQs(NumOfIncr)
        ReDim SchmertQs(NumOfIncr) : ReDim DeRuiterQs(NumOfIncr)
        ReDim PhilipponnatQs(NumOfIncr) : ReDim ProbabilisticQs(NumOfIncr)
        ReDim ERTC3Qs(NumOfIncr) : ReDim Modify_SchmertQs(NumOfIncr)
        LCPC_Tip_sc(i) = 0 : LCPC_Sleeve_sc(i) = 0 : LCPC_Ult_sc(i) = 0
        Schmert_Tip_sc(i) = 0 : Schmert_Sleeve_sc(i) = 0 : Schmert_Ult_sc(i) = 0
        DeRuiter_Tip_sc(i) = 0 : DeRuiter_Sleeve_sc(i) = 0 : DeRuiter_Ult_sc(i) = 0
        Avg_Tip_sc(i) = 0 : Avg_Sleeve_sc(i) = 0 : Avg_Ult_sc(i) = 0
        Philipponnat_Tip_sc(i) = 0 : Philipponnat_Sleeve_sc(i) = 0 : Philipponnat_Ult_sc(i) = 0
        Probabilistic_Tip_sc(i) = 0 : Probabilistic_Sleeve_sc(i) = 0 : Probabilistic_Ult_sc(i) = 0
        ERTC3_Tip_sc(i) = 0 : ERTC3_Sleeve_sc(i) = 0 : ERTC3_Ult_sc(i) = 0
        Modify_Schmert_Tip_sc(i) = 0 : Modify_Schmert_Sleeve_sc(i) = 0 : Modify_Schmert_Ult_sc(i) = 0

        Avg6_Tip_sc(i) = 0 : Avg6_Sleeve_sc(i) = 0 : Avg6_Ult_sc(i) = 0
        Combined_Tip_sc(i) = 0 : Combined_Sleeve_sc(i) = 0 : Combined_Ult_sc(i) = 0 : Cg(i) = 0

    End Sub

    ''' <summary>
    ''' The method classes' arrays must already hold values at i and at D1. The sleeve rebuild reads
    ''' index i - 1, so an i of 0 raises an index-out-of-range exception.
    ''' </summary>
    Public Shared Sub Analysis(ByVal i As Integer, ByVal D1 As Integer)
        LCPC_Tip_sc(i) = LCPC.LCPC_Tip(i)
        ' Subtracting the cumulative value at D1 gives the friction gained from increment D1 down
        ' to i.
        LCPC_Sleeve_sc(i) = LCPC.LCPC_Sleeve(i) - LCPC.LCPC_Sleeve(D1)
        ' This preliminary total is replaced at the end, once the Cg reductions have been applied.
        LCPC_Ult_sc(i) = LCPC_Tip_sc(i) + LCPC_Sleeve_sc(i)

        Schmert_Tip_sc(i) = Schmert.Schmert_Tip(i)
        Schmert_Sleeve_sc(i) = Schmert.Schmert_Sleeve(i) - Schmert.Schmert_Sleeve(D1)
        Schmert_Ult_sc(i) = Schmert_Tip_sc(i) + Schmert_Sleeve_sc(i)

        DeRuiter_Tip_sc(i) = DeRuiter.DeRuiter_Tip(i)
        DeRuiter_Sleeve_sc(i) = DeRuiter.DeRuiter_Sleeve(i) - DeRuiter.DeRuiter_Sleeve(D1)
        DeRuiter_Ult_sc(i) = DeRuiter_Tip_sc(i) + DeRuiter_Sleeve_sc(i)

        Philipponnat_Tip_sc(i) = Philipponnat.Philipponnat_Tip(i)
        Philipponnat_Sleeve_sc(i) = Philipponnat.Philipponnat_Sleeve(i) - Philipponnat.Philipponnat_Sleeve(D1)
        Philipponnat_Ult_sc(i) = Philipponnat_Tip_sc(i) + Philipponnat_Sleeve_sc(i)

        Probabilistic_Tip_sc(i) = Probabilistic.Probabilistic_Tip(i)
        Probabilistic_Sleeve_sc(i) = Probabilistic.Probabilistic_Sleeve(i) - Probabilistic.Probabilistic_Sleeve(D1)
        Probabilistic_Ult_sc(i) = Probabilistic_Tip_sc(i) + Probabilistic_Sleeve_sc(i)

        ERTC3_Tip_sc(i) = ERTC3.ERTC3_Tip(i)
        ERTC3_Sleeve_sc(i) = ERTC3.ERTC3_Sleeve(i) - ERTC3.ERTC3_Sleeve(D1)
        ERTC3_Ult_sc(i) = ERTC3_Tip_sc(i) + ERTC3_Sleeve_sc(i)

        Modify_Schmert_Tip_sc(i) = Modified_Schmertmann.ModSchmert_Tip(i)
        Modify_Schmert_Sleeve_sc(i) = Modified_Schmertmann.ModSchmert_Sleeve(i) - Modified_Schmertmann.ModSchmert_Sleeve(D1)
        Modify_Schmert_Ult_sc(i) = Modify_Schmert_Tip_sc(i) + Modify_Schmert_Sleeve_sc(i)


        '-----------------------------------Capacity of piles---------------------------------

        Dim AvgS_u(NumOfIncr) As Single, AVG_UltP(NumOfIncr) As Single, AVG_UltS_u(NumOfIncr) As Single
        ' BW_surcharge and 62.4 are the two per-depth multipliers used to build the stress terms
        ' below.
        Dim BW_surcharge As Single = 115.6
        Dim Depth4GWT As Single
        ' A DW of zero or less means depth is measured from the top, so the full DT(i) is used.
        ' The clamp that follows keeps increments above DW at zero.
        If DW > 0 Then
            Depth4GWT = DT(i) - DW
        Else
            Depth4GWT = DT(i)
        End If
        If Depth4GWT < 0 Then Depth4GWT = 0

        ' When the ground surface is not below ProjElevation, Cg is 1 and nothing is reduced. The
        ' two inner conditions cover every water-table case, so Cg is always set.
        If ProjGroundSurfElev < ProjElevation Then ' Below Ground Elevation
            If ProjWaterTable > ProjGroundSurfElev Then ' GWT is above the ground surface
                ' Example: DT 10 and DW 0 give Depth4GWT 10, so this is 1156 - 624 = 532.
                AVG_UltS_u(i) = DT(i) * BW_surcharge - (Depth4GWT) * 62.4
                ' With the water table above the ground surface, the whole depth below D_scour2
                ' uses the difference of the two multipliers. The other branch subtracts the
                ' Depth4GWT term instead.
                AVG_UltP(i) = (DT(i) - D_scour2) * (BW_surcharge - 62.4)
                AvgS_u(i) = AVG_UltS_u(i) - RF_Scour * (AVG_UltS_u(i) - AVG_UltP(i))
                ' This equals 1 - RF_Scour * (1 - AVG_UltP / AVG_UltS_u). Single division by a
                ' zero AVG_UltS_u gives NaN or infinity rather than an exception.
                Cg(i) = AvgS_u(i) / AVG_UltS_u(i)
            End If

            If ProjWaterTable <= ProjGroundSurfElev Then ' GWT is at or below the ground surface
                AVG_UltS_u(i) = DT(i) * BW_surcharge - (Depth4GWT) * 62.4
                ' Continuing the example with D_scour2 2 and RF_Scour 0.5: AVG_UltP is 924.8 - 624
                ' = 300.8, AvgS_u is 532 - 0.5 * 231.2 = 416.4, and Cg is about 0.783.
                AVG_UltP(i) = (DT(i) - D_scour2) * BW_surcharge - (Depth4GWT) * 62.4
                AvgS_u(i) = AVG_UltS_u(i) - RF_Scour * (AVG_UltS_u(i) - AVG_UltP(i))
                Cg(i) = AvgS_u(i) / AVG_UltS_u(i)
            End If
        Else ' Above Ground Elevation
            Cg(i) = 1
        End If
        ' CgBase keeps the unscaled factor, so each scaled branch below starts from it rather than
        ' from an already scaled Cg.
        Dim CgBase As Single = Cg(i)

        ' Above 0.7 the full Cg applies. From 0.3 to 0.7 its reduction is scaled by SandValue, and
        ' below 0.3 the unreduced Qs is added. Every branch rebuilds the cumulative sleeve from the
        ' previous increment, replacing the value set at the top of this method.
        If Philipponnat.SandValue(i) > 0.7 Then
            LCPCQs(i) = Cg(i) * LCPC.Qs(i)
            SchmertQs(i) = Cg(i) * Schmert.Qs(i)
            DeRuiterQs(i) = Cg(i) * DeRuiter.Qs(i)
            PhilipponnatQs(i) = Cg(i) * Philipponnat.Qs(i)
            ProbabilisticQs(i) = Cg(i) * Probabilistic.Qs(i)
            ERTC3Qs(i) = Cg(i) * ERTC3.Qs(i)
            Modify_SchmertQs(i) = Cg(i) * Modified_Schmertmann.Qs(i)

            ' Each sum adds this increment's Qs to the value stored at i - 1. An increment never
            ' analysed still holds the zero left by Initial, so the sum effectively starts at the
            ' first increment processed.
            LCPC_Sleeve_sc(i) = LCPC_Sleeve_sc(i - 1) + LCPCQs(i)
            Schmert_Sleeve_sc(i) = Schmert_Sleeve_sc(i - 1) + SchmertQs(i)
            DeRuiter_Sleeve_sc(i) = DeRuiter_Sleeve_sc(i - 1) + DeRuiterQs(i)
            Philipponnat_Sleeve_sc(i) = Philipponnat_Sleeve_sc(i - 1) + PhilipponnatQs(i)
            Probabilistic_Sleeve_sc(i) = Probabilistic_Sleeve_sc(i - 1) + ProbabilisticQs(i)
            ERTC3_Sleeve_sc(i) = ERTC3_Sleeve_sc(i - 1) + ERTC3Qs(i)
            Modify_Schmert_Sleeve_sc(i) = Modify_Schmert_Sleeve_sc(i - 1) + Modify_SchmertQs(i)
        ElseIf (Philipponnat.SandValue(i) >= 0.3) AndAlso (Philipponnat.SandValue(i) <= 0.7) Then
            ' This gives 1 - (1 - Cg) * SandValue, taken from the unreduced Cg of this increment.
            ' Example: Cg 0.875 and SandValue 0.5 give 0.9375.
            Cg(i) = 1 - (1 - CgBase) * Philipponnat.SandValue(i)
            LCPCQs(i) = Cg(i) * LCPC.Qs(i)
            SchmertQs(i) = Cg(i) * Schmert.Qs(i)
            DeRuiterQs(i) = Cg(i) * DeRuiter.Qs(i)
            PhilipponnatQs(i) = Cg(i) * Philipponnat.Qs(i)
            ProbabilisticQs(i) = Cg(i) * Probabilistic.Qs(i)
            ERTC3Qs(i) = Cg(i) * ERTC3.Qs(i)
            Modify_SchmertQs(i) = Cg(i) * Modified_Schmertmann.Qs(i)

            LCPC_Sleeve_sc(i) = LCPC_Sleeve_sc(i - 1) + LCPCQs(i)
            Schmert_Sleeve_sc(i) = Schmert_Sleeve_sc(i - 1) + SchmertQs(i)
            DeRuiter_Sleeve_sc(i) = DeRuiter_Sleeve_sc(i - 1) + DeRuiterQs(i)
            Philipponnat_Sleeve_sc(i) = Philipponnat_Sleeve_sc(i - 1) + PhilipponnatQs(i)
            Probabilistic_Sleeve_sc(i) = Probabilistic_Sleeve_sc(i - 1) + ProbabilisticQs(i)
            ERTC3_Sleeve_sc(i) = ERTC3_Sleeve_sc(i - 1) + ERTC3Qs(i)
            Modify_Schmert_Sleeve_sc(i) = Modify_Schmert_Sleeve_sc(i - 1) + Modify_SchmertQs(i)
        Else
            ' The Qs arrays are not written here, so at index i they keep whatever value they last
            ' held.
            LCPC_Sleeve_sc(i) = LCPC_Sleeve_sc(i - 1) + LCPC.Qs(i)
            Schmert_Sleeve_sc(i) = Schmert_Sleeve_sc(i - 1) + Schmert.Qs(i)
            DeRuiter_Sleeve_sc(i) = DeRuiter_Sleeve_sc(i - 1) + DeRuiter.Qs(i)
            Philipponnat_Sleeve_sc(i) = Philipponnat_Sleeve_sc(i - 1) + Philipponnat.Qs(i)
            Probabilistic_Sleeve_sc(i) = Probabilistic_Sleeve_sc(i - 1) + Probabilistic.Qs(i)
            ERTC3_Sleeve_sc(i) = ERTC3_Sleeve_sc(i - 1) + ERTC3.Qs(i)
            Modify_Schmert_Sleeve_sc(i) = Modify_Schmert_Sleeve_sc(i - 1) + Modified_Schmertmann.Qs(i)
        End If

        ' Tip scaling uses separate soil indicators. It starts again from CgBase so the sleeve's
        ' SandValue scaling does not carry over.
        Cg(i) = CgBase
        If LCPC.SandTip(i) > 0.7 Then
            LCPC_Tip_sc(i) = Cg(i) * LCPC_Tip_sc(i)
        ElseIf (LCPC.SandTip(i) >= 0.3) AndAlso (LCPC.SandTip(i) <= 0.7) Then
            ' Example: CgBase 0.8 and SandTip 0.4 give 1 - 0.2 * 0.4 = 0.92.
            Cg(i) = 1 - (1 - CgBase) * LCPC.SandTip(i)
            LCPC_Tip_sc(i) = Cg(i) * LCPC_Tip_sc(i)
        Else
            LCPC_Tip_sc(i) = LCPC_Tip_sc(i)
        End If

        ' Five methods share the indicator from Modified_Schmertmann, so they are all scaled by
        ' the same factor.
        Cg(i) = CgBase
        If Modified_Schmertmann.SandTip(i) > 0.7 Then
            Schmert_Tip_sc(i) = Cg(i) * Schmert_Tip_sc(i)
            Modify_Schmert_Tip_sc(i) = Cg(i) * Modify_Schmert_Tip_sc(i)
            ERTC3_Tip_sc(i) = Cg(i) * ERTC3_Tip_sc(i)
            DeRuiter_Tip_sc(i) = Cg(i) * DeRuiter_Tip_sc(i)
            Probabilistic_Tip_sc(i) = Cg(i) * Probabilistic_Tip_sc(i)
        ElseIf (Modified_Schmertmann.SandTip(i) >= 0.3) AndAlso (Modified_Schmertmann.SandTip(i) <= 0.7) Then
            Cg(i) = 1 - (1 - CgBase) * Modified_Schmertmann.SandTip(i)
            Schmert_Tip_sc(i) = Cg(i) * Schmert_Tip_sc(i)
            Modify_Schmert_Tip_sc(i) = Cg(i) * Modify_Schmert_Tip_sc(i)
            ERTC3_Tip_sc(i) = Cg(i) * ERTC3_Tip_sc(i)
            DeRuiter_Tip_sc(i) = Cg(i) * DeRuiter_Tip_sc(i)
            Probabilistic_Tip_sc(i) = Cg(i) * Probabilistic_Tip_sc(i)
        Else
            Schmert_Tip_sc(i) = Schmert_Tip_sc(i)
            Modify_Schmert_Tip_sc(i) = Modify_Schmert_Tip_sc(i)
            ERTC3_Tip_sc(i) = ERTC3_Tip_sc(i)
            DeRuiter_Tip_sc(i) = DeRuiter_Tip_sc(i)
            Probabilistic_Tip_sc(i) = Probabilistic_Tip_sc(i)
        End If

        Cg(i) = CgBase
        ' Philipponnat's tip is scaled by its own SandTip, independently of the other methods.
        If Philipponnat.SandTip(i) > 0.7 Then
            Philipponnat_Tip_sc(i) = Cg(i) * Philipponnat_Tip_sc(i)
        ElseIf (Philipponnat.SandTip(i) >= 0.3) AndAlso (Philipponnat.SandTip(i) <= 0.7) Then
            Cg(i) = 1 - (1 - CgBase) * Philipponnat.SandTip(i)
            Philipponnat_Tip_sc(i) = Cg(i) * Philipponnat_Tip_sc(i)
        Else
            Philipponnat_Tip_sc(i) = Philipponnat_Tip_sc(i)
        End If
        ' Restoring CgBase leaves Cg(i) as the unscaled factor for any later reader, whichever
        ' branches ran.
        Cg(i) = CgBase

        ' Totals are rebuilt because both the tips and the sleeves have changed since the
        ' preliminary sums at the top.
        LCPC_Ult_sc(i) = LCPC_Tip_sc(i) + LCPC_Sleeve_sc(i)
        Schmert_Ult_sc(i) = Schmert_Tip_sc(i) + Schmert_Sleeve_sc(i)
        DeRuiter_Ult_sc(i) = DeRuiter_Tip_sc(i) + DeRuiter_Sleeve_sc(i)
        Philipponnat_Ult_sc(i) = Philipponnat_Tip_sc(i) + Philipponnat_Sleeve_sc(i)
        Probabilistic_Ult_sc(i) = Probabilistic_Tip_sc(i) + Probabilistic_Sleeve_sc(i)
        ERTC3_Ult_sc(i) = ERTC3_Tip_sc(i) + ERTC3_Sleeve_sc(i)
        Modify_Schmert_Ult_sc(i) = Modify_Schmert_Tip_sc(i) + Modify_Schmert_Sleeve_sc(i)

        '---------------------------------------------------Combined Method----------------------------------

        Dim Cstar As Single, Alpha1 As Single, Alpha2 As Single, Alpha3 As Single, Alpha4 As Single
        Dim Alpha5 As Single, Alpha6 As Single

        ' The six exponents add up to 1.001, so the combined value is close to a weighted
        ' geometric mean of the six methods scaled by Cstar. Schmert_*_sc is not part of it.
        Cstar = 0.994
        Alpha1 = 0.147   'LCPC
        Alpha2 = 0.159   'Modify_Scmert
        Alpha3 = 0.174 'DeRuiter
        Alpha4 = 0.188
        Alpha5 = 0.163
        Alpha6 = 0.17

        ' Example: if all six tips are 100, the result is 0.994 * 100 ^ 1.001, about 99.86. A zero
        ' from any method makes the result zero.
        Combined_Tip_sc(i) = Cstar * (LCPC_Tip_sc(i) ^ Alpha1 * Modify_Schmert_Tip_sc(i) ^ Alpha2 * DeRuiter_Tip_sc(i) ^ Alpha3 * Philipponnat_Tip_sc(i) ^ Alpha4 * Probabilistic_Tip_sc(i) ^ Alpha5 * ERTC3_Tip_sc(i) ^ Alpha6)
        ' VB's ^ works in Double, so a negative sleeve raised to these fractional exponents yields
        ' NaN, which is stored in the Single array.
        Combined_Sleeve_sc(i) = Cstar * (LCPC_Sleeve_sc(i) ^ Alpha1 * Modify_Schmert_Sleeve_sc(i) ^ Alpha2 * DeRuiter_Sleeve_sc(i) ^ Alpha3 * Philipponnat_Sleeve_sc(i) ^ Alpha4 * Probabilistic_Sleeve_sc(i) ^ Alpha5 * ERTC3_Sleeve_sc(i) ^ Alpha6)
        Combined_Ult_sc(i) = Cstar * (LCPC_Ult_sc(i) ^ Alpha1 * Modify_Schmert_Ult_sc(i) ^ Alpha2 * DeRuiter_Ult_sc(i) ^ Alpha3 * Philipponnat_Ult_sc(i) ^ Alpha4 * Probabilistic_Ult_sc(i) ^ Alpha5 * ERTC3_Ult_sc(i) ^ Alpha6)

    End Sub

End Class
