''' <summary>
''' Blends six pile-capacity estimates into one value per depth increment, as a weighted geometric
''' mean. Each method's value is raised to its own exponent, and the product is scaled by A0.
''' Analysis reads the tip, sleeve and ultimate arrays that the other six classes fill, so those
''' analyses must run first for the same NumOfIncr.
''' </summary>
Class Combined

    Public Shared Combined_Tip(NumOfIncr) As Single
    Public Shared Combined_Sleeve(NumOfIncr) As Single
    Public Shared Combined_Ult(NumOfIncr) As Single

    Shared Sub Analysis()

        ' ReDim without Preserve discards earlier results, and index 0 is never written, so it
        ' stays zero.
        ReDim Combined_Tip(NumOfIncr)       'Combined Pile Tip Resistance (kN)
        ReDim Combined_Sleeve(NumOfIncr)    'Combined Pile Sleeve Resistance (kN)
        ReDim Combined_Ult(NumOfIncr)       'Combined Pile Ultimate Resistance (kN)

        Dim i As Integer

        ' Exponents A1 to A6 sum to 1.001, so six equal inputs of 100 give about 0.994 × 100^1.001
        ' ≈ 99.9.
        Const A0 As Single = 0.994
        Const A1 As Single = 0.147
        Const A2 As Single = 0.159
        Const A3 As Single = 0.174
        Const A4 As Single = 0.188
        Const A5 As Single = 0.163
        Const A6 As Single = 0.17

        For i = 1 To NumOfIncr

            ' A zero from any single method at this increment makes the combined value zero.
            Combined_Tip(i) = A0 * (LCPC.LCPC_Tip(i) ^ A1 *
                                    Modified_Schmertmann.ModSchmert_Tip(i) ^ A2 *
                                    DeRuiter.DeRuiter_Tip(i) ^ A3 *
                                    Philipponnat.Philipponnat_Tip(i) ^ A4 *
                                    Probabilistic.Probabilistic_Tip(i) ^ A5 *
                                    ERTC3.ERTC3_Tip(i) ^ A6)

            Combined_Sleeve(i) = A0 * (LCPC.LCPC_Sleeve(i) ^ A1 *
                                    Modified_Schmertmann.ModSchmert_Sleeve(i) ^ A2 *
                                    DeRuiter.DeRuiter_Sleeve(i) ^ A3 *
                                    Philipponnat.Philipponnat_Sleeve(i) ^ A4 *
                                    Probabilistic.Probabilistic_Sleeve(i) ^ A5 *
                                    ERTC3.ERTC3_Sleeve(i) ^ A6)

            Combined_Ult(i) = A0 * (LCPC.LCPC_Ult(i) ^ A1 *
                                    Modified_Schmertmann.ModSchmert_Ult(i) ^ A2 *
                                    DeRuiter.DeRuiter_Ult(i) ^ A3 *
                                    Philipponnat.Philipponnat_Ult(i) ^ A4 *
                                    Probabilistic.Probabilistic_Ult(i) ^ A5 *
                                    ERTC3.ERTC3_Ult(i) ^ A6)

        Next

    End Sub

End Class
