''' <summary>
''' Adjusts the tip, sleeve and total loads already stored per depth increment by the LCPC, Schmert,
''' DeRuiter, Philipponnat, Probabilistic, ERTC3 and Modified_Schmertmann classes, using an
''' effective-stress ratio Cg built from D_scour and RF_Scour, and keeps the results in shared _lt
''' arrays. Initial sizes and clears those arrays first. Analysis then handles one increment per
''' call and must run in increasing order of i, because from Ds onward each sleeve total is built on
''' the value at i - 1. Each increment also gets a weighted geometric combination of six of the
''' methods.
''' </summary>
Public Class LongTermScour
    ''' <summary>
    ''' Arrays run from 0 to NumOfIncr. For each method, Tip holds the adjusted tip load, Sleeve the
    ''' side load summed to that increment, and Ult their sum.
    ''' </summary>
    Public Shared LCPC_Tip_lt(NumOfIncr) As Single
    Public Shared LCPC_Sleeve_lt(NumOfIncr) As Single
    Public Shared LCPC_Ult_lt(NumOfIncr) As Single

    Public Shared Schmert_Tip_lt(NumOfIncr) As Single
    Public Shared Schmert_Sleeve_lt(NumOfIncr) As Single
    Public Shared Schmert_Ult_lt(NumOfIncr) As Single

    Public Shared DeRuiter_Tip_lt(NumOfIncr) As Single
    Public Shared DeRuiter_Sleeve_lt(NumOfIncr) As Single
    Public Shared DeRuiter_Ult_lt(NumOfIncr) As Single

    Public Shared Avg_Tip_lt(NumOfIncr) As Single
    Public Shared Avg_Sleeve_lt(NumOfIncr) As Single
    Public Shared Avg_Ult_lt(NumOfIncr) As Single

    Public Shared Philipponnat_Tip_lt(NumOfIncr) As Single
    Public Shared Philipponnat_Sleeve_lt(NumOfIncr) As Single
    Public Shared Philipponnat_Ult_lt(NumOfIncr) As Single

    Public Shared Probabilistic_Tip_lt(NumOfIncr) As Single
    Public Shared Probabilistic_Sleeve_lt(NumOfIncr) As Single
    Public Shared Probabilistic_Ult_lt(NumOfIncr) As Single

    Public Shared ERTC3_Tip_lt(NumOfIncr) As Single
    Public Shared ERTC3_Sleeve_lt(NumOfIncr) As Single
    Public Shared ERTC3_Ult_lt(NumOfIncr) As Single

    Public Shared Modify_Schmert_Tip_lt(NumOfIncr) As Single
    Public Shared Modify_Schmert_Sleeve_lt(NumOfIncr) As Single
    Public Shared Modify_Schmert_Ult_lt(NumOfIncr) As Single

    Public Shared Combined_Tip_lt(NumOfIncr) As Single
    Public Shared Combined_Sleeve_lt(NumOfIncr) As Single
    Public Shared Combined_Ult_lt(NumOfIncr) As Single

    Public Shared Avg6_Tip_lt(NumOfIncr) As Single
    Public Shared Avg6_Sleeve_lt(NumOfIncr) As Single
    Public Shared Avg6_Ult_lt(NumOfIncr) As Single

    ''' <summary>
    ''' Adjusted over original effective stress at each increment, used to scale the loads of
    ''' sand-dominated increments.
    ''' </summary>
    Public Shared Cg(NumOfIncr) As Single

    ''' <summary>
    ''' Side load of one increment after scaling by Cg. Filled only at or below Ds where the sand
    ''' value is at least 0.5.
    ''' </summary>
    Public Shared LCPCQs(NumOfIncr) As Single
    Public Shared SchmertQs(NumOfIncr) As Single
    Public Shared DeRuiterQs(NumOfIncr) As Single
    Public Shared PhilipponnatQs(NumOfIncr) As Single
    Public Shared ProbabilisticQs(NumOfIncr) As Single
    Public Shared ERTC3Qs(NumOfIncr) As Single
    Public Shared Modify_SchmertQs(NumOfIncr) As Single
    Public Sub New()

    End Sub
    Public Shared Sub Initial(i As Integer)

        ' ReDim without Preserve gives each array a new zero-filled block of NumOfIncr + 1
        ' elements, so every increment is cleared, not only i.
        ReDim LCPC_Tip_lt(NumOfIncr)
        ReDim LCPC_Sleeve_lt(NumOfIncr)
        ReDim LCPC_Ult_lt(NumOfIncr)
        ReDim Schmert_Tip_lt(NumOfIncr)
        ReDim Schmert_Sleeve_lt(NumOfIncr)
        ReDim Schmert_Ult_lt(NumOfIncr)
        ReDim DeRuiter_Tip_lt(NumOfIncr)
        ReDim DeRuiter_Sleeve_lt(NumOfIncr)
        ReDim DeRuiter_Ult_lt(NumOfIncr)
        ReDim Avg_Tip_lt(NumOfIncr)
        ReDim Avg_Sleeve_lt(NumOfIncr)
        ReDim Avg_Ult_lt(NumOfIncr)
        ReDim Philipponnat_Tip_lt(NumOfIncr)
        ReDim Philipponnat_Sleeve_lt(NumOfIncr)
        ReDim Philipponnat_Ult_lt(NumOfIncr)
        ReDim Probabilistic_Tip_lt(NumOfIncr)
        ReDim Probabilistic_Sleeve_lt(NumOfIncr)
        ReDim Probabilistic_Ult_lt(NumOfIncr)
        ReDim ERTC3_Tip_lt(NumOfIncr)
        ReDim ERTC3_Sleeve_lt(NumOfIncr)
        ReDim ERTC3_Ult_lt(NumOfIncr)
        ReDim Modify_Schmert_Tip_lt(NumOfIncr)
        ReDim Modify_Schmert_Sleeve_lt(NumOfIncr)
        ReDim Modify_Schmert_Ult_lt(NumOfIncr)
        ReDim Combined_Tip_lt(NumOfIncr)
        ReDim Combined_Sleeve_lt(NumOfIncr)
        ReDim Combined_Ult_lt(NumOfIncr)
        ReDim Avg6_Tip_lt(NumOfIncr)
        ReDim Avg6_Sleeve_lt(NumOfIncr)
        ReDim Avg6_Ult_lt(NumOfIncr)
        ReDim Cg(NumOfIncr)

        ReDim LCPCQs(NumOfIncr)
        ReDim SchmertQs(NumOfIncr)
        ReDim DeRuiterQs(NumOfIncr)
        ReDim PhilipponnatQs(NumOfIncr)
        ReDim ProbabilisticQs(NumOfIncr)
        ReDim ERTC3Qs(NumOfIncr)
        ReDim Modify_SchmertQs(NumOfIncr)

        LCPC_Tip_lt(i) = 0
        LCPC_Sleeve_lt(i) = 0
        LCPC_Ult_lt(i) = 0
        Schmert_Tip_lt(i) = 0
        Schmert_Sleeve_lt(i) = 0
        Schmert_Ult_lt(i) = 0

        DeRuiter_Tip_lt(i) = 0
        DeRuiter_Sleeve_lt(i) = 0
        DeRuiter_Ult_lt(i) = 0
        Avg_Tip_lt(i) = 0
        Avg_Sleeve_lt(i) = 0
        Avg_Ult_lt(i) = 0

        Philipponnat_Tip_lt(i) = 0
        Philipponnat_Sleeve_lt(i) = 0
        Philipponnat_Ult_lt(i) = 0

        Probabilistic_Tip_lt(i) = 0
        Probabilistic_Sleeve_lt(i) = 0
        Probabilistic_Ult_lt(i) = 0

        ERTC3_Tip_lt(i) = 0
        ERTC3_Sleeve_lt(i) = 0
        ERTC3_Ult_lt(i) = 0

        Modify_Schmert_Tip_lt(i) = 0
        Modify_Schmert_Sleeve_lt(i) = 0
        Modify_Schmert_Ult_lt(i) = 0

        Combined_Tip_lt(i) = 0
        Combined_Sleeve_lt(i) = 0
        Combined_Ult_lt(i) = 0

        Avg6_Tip_lt(i) = 0
        Avg6_Sleeve_lt(i) = 0
        Avg6_Ult_lt(i) = 0

        Cg(i) = 0

    End Sub
    ''' <summary>
    ''' Sleeve values start as the method's value at i minus its value at D2, so side load is
    ''' counted only below D2. Tips are copied unchanged before any scaling.
    ''' </summary>
    Public Shared Sub Analysis(i As Integer, D2 As Integer)
        LCPC_Tip_lt(i) = LCPC.LCPC_Tip(i)
        LCPC_Sleeve_lt(i) = LCPC.LCPC_Sleeve(i) - LCPC.LCPC_Sleeve(D2)

        Schmert_Tip_lt(i) = Schmert.Schmert_Tip(i)
        Schmert_Sleeve_lt(i) = Schmert.Schmert_Sleeve(i) - Schmert.Schmert_Sleeve(D2)

        DeRuiter_Tip_lt(i) = DeRuiter.DeRuiter_Tip(i)
        DeRuiter_Sleeve_lt(i) = DeRuiter.DeRuiter_Sleeve(i) - DeRuiter.DeRuiter_Sleeve(D2)

        Philipponnat_Tip_lt(i) = Philipponnat.Philipponnat_Tip(i)
        Philipponnat_Sleeve_lt(i) = Philipponnat.Philipponnat_Sleeve(i) - Philipponnat.Philipponnat_Sleeve(D2)

        Probabilistic_Tip_lt(i) = Probabilistic.Probabilistic_Tip(i)
        Probabilistic_Sleeve_lt(i) = Probabilistic.Probabilistic_Sleeve(i) - Probabilistic.Probabilistic_Sleeve(D2)

        ERTC3_Tip_lt(i) = ERTC3.ERTC3_Tip(i)
        ERTC3_Sleeve_lt(i) = ERTC3.ERTC3_Sleeve(i) - ERTC3.ERTC3_Sleeve(D2)

        Modify_Schmert_Tip_lt(i) = Modified_Schmertmann.ModSchmert_Tip(i)
        Modify_Schmert_Sleeve_lt(i) = Modified_Schmertmann.ModSchmert_Sleeve(i) - Modified_Schmertmann.ModSchmert_Sleeve(D2)


        Dim SigEffA(NumOfIncr) As Single
        Dim SigEff(NumOfIncr) As Single, SigEffPile(NumOfIncr) As Single
        Dim GammaPipe As Single = 115.6
        Dim Sig As Single

        ' Sig is the height used for pore pressure: depth below DW, clamped at zero. When DW is
        ' zero or less, the whole depth DT(i) counts.
        If DW > 0 Then
            Sig = DT(i) - DW
        Else
            Sig = DT(i)
        End If
        If Sig < 0 Then Sig = 0

        ' This condition and the next are complementary, so Cg(i) is set on every call. RF_Scour
        ' blends SigEff with SigEffA: 0 gives Cg = 1 and 1 gives the full SigEffA ratio. Above the
        ' scour level, the removed D_scour of soil is counted at GammaPipe - 62.4.
        If ProjWaterTable > ProjChannelScourElev Then
            SigEff(i) = (DT(i) * GammaPipe - Sig * 62.4)
            SigEffA(i) = ((DT(i) - D_scour) * (GammaPipe - 62.4))
            SigEffPile(i) = SigEff(i) - RF_Scour * (SigEff(i) - SigEffA(i))
            ' Example with water above the scour level, DT = 20, DW = 0, D_scour = 5, RF_Scour =
            ' 0.5: SigEff = 2312 - 1248 = 1064, SigEffA = 15 * 53.2 = 798, SigEffPile = 1064 - 0.5
            ' * 266 = 931, Cg = 0.875.
            Cg(i) = SigEffPile(i) / SigEff(i)
        End If

        ' Here the removed soil is counted at full GammaPipe, and the same Sig * 62.4 is
        ' subtracted as in SigEff.
        If ProjWaterTable <= ProjChannelScourElev Then
            SigEff(i) = (DT(i) * GammaPipe - Sig * 62.4)
            SigEffA(i) = ((DT(i) - D_scour) * (GammaPipe) - Sig * 62.4)
            SigEffPile(i) = SigEff(i) - RF_Scour * (SigEff(i) - SigEffA(i))
            Cg(i) = SigEffPile(i) / SigEff(i)
        End If


        ' From Ds down, each sleeve total is rebuilt as a running sum from i - 1, replacing the
        ' D2-based value set above. This needs i - 1 to exist and to have been filled by the
        ' previous call.
        If Not i < Ds Then
            ' Philipponnat's sand value alone picks whether all seven side loads are scaled by Cg
            ' or added unchanged.
            If Philipponnat.SandValue(i) >= 0.5 Then
                LCPCQs(i) = Cg(i) * (LCPC.Qs(i))
                SchmertQs(i) = Cg(i) * (Schmert.Qs(i))
                DeRuiterQs(i) = Cg(i) * (DeRuiter.Qs(i))
                PhilipponnatQs(i) = Cg(i) * (Philipponnat.Qs(i))

                ProbabilisticQs(i) = Cg(i) * (Probabilistic.Qs(i))
                ERTC3Qs(i) = Cg(i) * (ERTC3.Qs(i))
                Modify_SchmertQs(i) = Cg(i) * (Modified_Schmertmann.Qs(i))

                LCPC_Sleeve_lt(i) = LCPC_Sleeve_lt(i - 1) + LCPCQs(i)
                Schmert_Sleeve_lt(i) = Schmert_Sleeve_lt(i - 1) + SchmertQs(i)
                DeRuiter_Sleeve_lt(i) = DeRuiter_Sleeve_lt(i - 1) + DeRuiterQs(i)
                Philipponnat_Sleeve_lt(i) = Philipponnat_Sleeve_lt(i - 1) + PhilipponnatQs(i)

                Probabilistic_Sleeve_lt(i) = Probabilistic_Sleeve_lt(i - 1) + ProbabilisticQs(i)
                ERTC3_Sleeve_lt(i) = ERTC3_Sleeve_lt(i - 1) + ERTC3Qs(i)
                Modify_Schmert_Sleeve_lt(i) = Modify_Schmert_Sleeve_lt(i - 1) + Modify_SchmertQs(i)
            Else
                LCPC_Sleeve_lt(i) = LCPC_Sleeve_lt(i - 1) + LCPC.Qs(i)
                Schmert_Sleeve_lt(i) = Schmert_Sleeve_lt(i - 1) + Schmert.Qs(i)
                DeRuiter_Sleeve_lt(i) = DeRuiter_Sleeve_lt(i - 1) + DeRuiter.Qs(i)
                Philipponnat_Sleeve_lt(i) = Philipponnat_Sleeve_lt(i - 1) + Philipponnat.Qs(i)

                Probabilistic_Sleeve_lt(i) = Probabilistic_Sleeve_lt(i - 1) + Probabilistic.Qs(i)
                ERTC3_Sleeve_lt(i) = ERTC3_Sleeve_lt(i - 1) + ERTC3.Qs(i)
                Modify_Schmert_Sleeve_lt(i) = Modify_Schmert_Sleeve_lt(i - 1) + Modified_Schmertmann.Qs(i)

            End If
        End If

        ' Each tip is scaled according to a sand fraction near the tip. Modified_Schmertmann's
        ' fraction covers five methods; LCPC and Philipponnat use their own.
        If Modified_Schmertmann.SandTip(i) >= 0.5 Then
            Schmert_Tip_lt(i) = Cg(i) * (Schmert_Tip_lt(i))
            Modify_Schmert_Tip_lt(i) = Cg(i) * (Modify_Schmert_Tip_lt(i))
            ERTC3_Tip_lt(i) = Cg(i) * (ERTC3_Tip_lt(i))
            DeRuiter_Tip_lt(i) = Cg(i) * (DeRuiter_Tip_lt(i))
            Probabilistic_Tip_lt(i) = Cg(i) * (Probabilistic_Tip_lt(i))
        End If

        If LCPC.SandTip(i) >= 0.5 Then
            LCPC_Tip_lt(i) = Cg(i) * (LCPC_Tip_lt(i))
        End If

        If Philipponnat.SandTip(i) >= 0.5 Then
            Philipponnat_Tip_lt(i) = Cg(i) * (Philipponnat_Tip_lt(i))
        End If

        ' Totals take the tip and sleeve after both adjustments, so they must come last.
        LCPC_Ult_lt(i) = LCPC_Tip_lt(i) + LCPC_Sleeve_lt(i)
        Schmert_Ult_lt(i) = Schmert_Tip_lt(i) + Schmert_Sleeve_lt(i)
        DeRuiter_Ult_lt(i) = DeRuiter_Tip_lt(i) + DeRuiter_Sleeve_lt(i)
        Philipponnat_Ult_lt(i) = Philipponnat_Tip_lt(i) + Philipponnat_Sleeve_lt(i)
        Probabilistic_Ult_lt(i) = Probabilistic_Tip_lt(i) + Probabilistic_Sleeve_lt(i)
        ERTC3_Ult_lt(i) = ERTC3_Tip_lt(i) + ERTC3_Sleeve_lt(i)
        Modify_Schmert_Ult_lt(i) = Modify_Schmert_Tip_lt(i) + Modify_Schmert_Sleeve_lt(i)


        ' The exponents sum to 1.001. If all six inputs equal 100, the result is 0.994 *
        ' 100^1.001, about 99.9. The plain Schmert values take no part.
        Dim X, A8, A9, A10, A11, A12, A13 As Single
        X = 0.994
        A8 = 0.147
        A9 = 0.159
        A10 = 0.174
        A11 = 0.188
        A12 = 0.163
        A13 = 0.17

        ' VB's ^ uses Math.Pow, so a zero input makes the product zero, and a negative input with
        ' these fractional exponents gives NaN.
        Combined_Tip_lt(i) = X * ((LCPC_Tip_lt(i)) ^ A8 * (Modify_Schmert_Tip_lt(i)) ^ A9 * (DeRuiter_Tip_lt(i)) ^ A10 * (Philipponnat_Tip_lt(i)) ^ A11 * (Probabilistic_Tip_lt(i)) ^ A12 * (ERTC3_Tip_lt(i)) ^ A13)
        Combined_Sleeve_lt(i) = X * ((LCPC_Sleeve_lt(i)) ^ A8 * (Modify_Schmert_Sleeve_lt(i)) ^ A9 * (DeRuiter_Sleeve_lt(i)) ^ A10 * (Philipponnat_Sleeve_lt(i)) ^ A11 * (Probabilistic_Sleeve_lt(i)) ^ A12 * (ERTC3_Sleeve_lt(i)) ^ A13)
        Combined_Ult_lt(i) = X * ((LCPC_Ult_lt(i)) ^ A8 * (Modify_Schmert_Ult_lt(i)) ^ A9 * (DeRuiter_Ult_lt(i)) ^ A10 * (Philipponnat_Ult_lt(i)) ^ A11 * (Probabilistic_Ult_lt(i)) ^ A12 * (ERTC3_Ult_lt(i)) ^ A13)


    End Sub
End Class
