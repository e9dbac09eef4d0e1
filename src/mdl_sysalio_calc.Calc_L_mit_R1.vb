' Computes section values for an L-shaped cross-section with one inner corner radius. One routine
' handles equal legs (b, t, r1) and one handles unequal legs (a, b, t, r1). Each routine splits
' the section into two rectangles plus a corner piece: a square of side r1 less a quarter circle.
' It sums areas and first moments to locate the centroid, then adds own and parallel-axis second
' moments to derive radii of gyration and section moduli. Results go as rounded invariant-culture
' strings into sDW_Standard_Res, setting iDW_Standard_End, dTC_Ua_mm and dTC_Aq_mm2; rejected
' input only sets bDW_AutoCalc_Error.
Imports System.Globalization

Partial Module mdl_sysalio_calc

    ''' <summary>
    ''' Multiplied by r1 to give the corner piece's extra arm beyond the thickness t in both
    ''' first-moment sums; r1 = 5 adds about 1.117 mm.
    ''' </summary>
    Public Const d_Faktor_e_Hohlkehle As Decimal = 0.223367938945752D
    ''' <summary>
    ''' Multiplied by r1 to the fourth power to give the corner piece's own second moment, added to
    ''' both axes; r1 = 5 gives 625 times this, about 4.716.
    ''' </summary>
    Public Const d_Faktor_I_Hohlkehle As Decimal = 0.007545115642D

    ''' <summary>
    ''' Equal-leg case: leg length b, thickness t, corner radius r1, and iC_Dec decimals for output
    ''' rounding. Arithmetic stays in Decimal, except that each ^ and Math.Sqrt runs in Double
    ''' before CType brings it back, so those results carry Double precision.
    ''' </summary>
    Public Sub Calc_Lg_mit_R1(dC_b_mm As Decimal, dC_t_mm As Decimal, dC_r1_mm As Decimal, iC_Dec As Integer)

        ' Richtige Schnittgeometrie berechnn

        Dim dTC_b_mm As Decimal
        Dim dTC_t_mm As Decimal
        Dim dTC_r1_mm As Decimal
        Dim dTC_h_mm As Decimal

        Dim dTC_U_mm As Decimal
        Dim dTC_U_m As Decimal
        Dim dTC_U1_mm As Decimal

        Dim dTC_A1_mm2 As Decimal
        Dim dTC_A2_mm2 As Decimal
        Dim dTC_A3_mm2 As Decimal

        Dim dTC_A_mm2 As Decimal
        Dim dTC_Aq_cm2 As Decimal

        Dim dTC_cA1_mm As Decimal
        Dim dTC_cA2_mm As Decimal
        Dim dTC_cA3_mm As Decimal
        Dim dTC_cA4_mm As Decimal

        Dim dTC_ceA1_mm As Decimal
        Dim dTC_ceA2_mm As Decimal
        Dim dTC_ceU_mm As Decimal
        Dim dTC_ceU2_mm As Decimal

        Dim dTC_cA_mm As Decimal
        Dim dTC_ceA_Waage As Decimal
        Dim dTC_cB_mm As Decimal
        Dim dTC_cB_Waage As Decimal

        Dim dTC_cy_mm As Decimal

        Dim dTC_c1_mm As Decimal
        Dim dTC_c2_mm As Decimal
        Dim dTC_c3_mm As Decimal
        Dim dTC_c4_mm As Decimal
        Dim dTC_c5_mm As Decimal
        Dim dTC_c6_mm As Decimal
        Dim dTC_c7_mm As Decimal
        Dim dTC_c8_mm As Decimal

        Dim dTC_I1_cm4 As Decimal
        Dim dTC_I2_cm4 As Decimal
        Dim dTC_I3_cm4 As Decimal
        Dim dTC_I4_cm4 As Decimal

        Dim dTC_I1_XX_cm4 As Decimal

        Dim dTC_I_XX_cm4 As Decimal
        Dim dTC_I_YY_cm4 As Decimal

        Dim dTC_i_XX_mm As Decimal
        Dim dTC_ip_mm As Decimal
        Dim dTC_W_XX_cm3 As Decimal

        ' Kontrolle

        If dC_b_mm <> 0 AndAlso dC_t_mm <> 0 AndAlso dC_r1_mm <> 0 Then

            ' DefaultParameter

            dTC_b_mm = dC_b_mm
            dTC_t_mm = dC_t_mm
            dTC_r1_mm = dC_r1_mm

            ' Dimensionen berechnen

            dTC_h_mm = dTC_b_mm - dTC_t_mm

            ' Kontrollcheck für Ausmitte größer Kantenradius

            If (dTC_h_mm > 0) AndAlso (dTC_h_mm >= dTC_r1_mm) Then

                ' ##################### GEOMETRIE #####################

                ' ---------------- Umfänge
                dTC_U_mm = CType((2 * dTC_b_mm) + (2 * dTC_t_mm) + (2 * (dTC_h_mm - dTC_r1_mm)) + (Math.PI * dTC_r1_mm / 2), Decimal) ' Gesamtlänge
                ' U1 is the diameter, so U1²(1 - π/4)/4 reduces to r1² - π·r1²/4; r1 = 5 gives 25
                ' - 19.635 = 5.365 mm². The perimeter before it adds two edges b, two ends t, two
                ' straight runs h - r1 and a quarter arc: b = 50, t = 5, r1 = 5 gives 100 + 10 +
                ' 80 + 7.854 = 197.854 mm.
                dTC_U1_mm = 2 * dTC_r1_mm

                ' A1 is the full b × t leg and A2 the t × h leg standing on it, so the two never
                ' overlap.
                dTC_A1_mm2 = dTC_b_mm * dTC_t_mm
                dTC_A2_mm2 = dTC_t_mm * dTC_h_mm
                dTC_A3_mm2 = CType(((dTC_U1_mm ^ 2) - (Math.PI / 4 * (dTC_U1_mm ^ 2))) / 4, Decimal)

                ' With b = 50, t = 5, r1 = 5 the total is 250 + 225 + 5.365 = 480.365 mm², giving
                ' Aq = 4.80365 cm²; U_m is the perimeter in metres.
                dTC_A_mm2 = dTC_A1_mm2 + dTC_A2_mm2 + dTC_A3_mm2
                dTC_Aq_cm2 = dTC_A_mm2 / 100
                dTC_U_m = dTC_U_mm / 1000

                ' Länge a'
                dTC_cA1_mm = dTC_b_mm / 2
                ' The A direction uses arms b/2 for A1 and t/2 for A2, the B direction t/2 for A1
                ' and h/2 + t for A2, since A2 starts above A1's thickness; the corner piece gets
                ' the same arm in both directions.
                dTC_cA2_mm = dTC_t_mm / 2
                dTC_cA3_mm = dTC_t_mm / 2
                dTC_cA4_mm = (dTC_h_mm / 2) + dTC_t_mm

                dTC_ceA1_mm = dTC_t_mm + (d_Faktor_e_Hohlkehle * dTC_r1_mm)
                dTC_ceA2_mm = dTC_t_mm + (d_Faktor_e_Hohlkehle * dTC_r1_mm)

                ' Fläche mit Arm 
                Dim dTC_ceA1_mm3 As Decimal = dTC_A1_mm2 * dTC_cA1_mm
                ' Each product is a part's area times its arm; the three A products and three B
                ' products are summed separately to find the centroid.
                Dim dTC_ceA2_mm3 As Decimal = dTC_A2_mm2 * dTC_cA3_mm
                Dim dTC_ceA3_mm3 As Decimal = dTC_A3_mm2 * dTC_ceA1_mm
                Dim dTC_ceB1_mm3 As Decimal = dTC_A1_mm2 * dTC_cA2_mm
                Dim dTC_ceB2_mm3 As Decimal = dTC_A2_mm2 * dTC_cA4_mm
                Dim dTC_ceB3_mm3 As Decimal = dTC_A3_mm2 * dTC_ceA2_mm

                ' Schwerachse bestimmen
                dTC_ceU_mm = dTC_ceA1_mm3 + dTC_ceA2_mm3 + dTC_ceA3_mm3
                dTC_ceU2_mm = dTC_ceB1_mm3 + dTC_ceB2_mm3 + dTC_ceB3_mm3

                ' In the example both sums are about 6845.3 mm³, so cA = cB ≈ 14.25 mm, and the
                ' Waage values b - cA and b - cB are about 35.75 mm.
                dTC_cA_mm = dTC_ceU_mm / dTC_A_mm2
                dTC_ceA_Waage = dTC_b_mm - dTC_cA_mm
                dTC_cB_mm = dTC_ceU2_mm / dTC_A_mm2
                dTC_cB_Waage = dTC_b_mm - dTC_cB_mm

                ' cy is cB·√2, about 20.15 mm in the example; c1 is (b + t)/√2 - cy ≈ 18.74 and c2
                ' is b/√2 ≈ 35.36. These three feed only the output slots 12 to 14.
                dTC_cy_mm = CType(Math.Sqrt((2 * (dTC_cB_mm ^ 2))), Decimal)

                ' Abstand des Schnittpunktes von Y-Achse bis zu Bauteilaußenseite
                dTC_c1_mm = CType((Math.Sqrt(((dTC_b_mm + dTC_t_mm) ^ 2 / 2)) - dTC_cy_mm), Decimal)
                dTC_c2_mm = CType(Math.Sqrt(2 * (dTC_b_mm ^ 2)) / 2, Decimal)

                ' Abstand des Schnittpunktes von X-Achse bis zu Bauteilaußenseite
                dTC_c3_mm = dTC_cA_mm - dTC_cA1_mm
                ' Each part's centroid offset from the section centroid, c3 to c5 in the A
                ' direction and c6 to c8 in the B direction; signs drop out once squared.
                dTC_c4_mm = dTC_cA_mm - dTC_cA3_mm
                dTC_c5_mm = dTC_cA_mm - dTC_ceA1_mm
                dTC_c6_mm = dTC_cB_mm - dTC_cA2_mm
                dTC_c7_mm = dTC_cB_mm - dTC_cA4_mm
                dTC_c8_mm = dTC_cB_mm - dTC_ceA2_mm

                ' Flächenträgheitsmoment Rechteck A1
                dTC_I1_cm4 = CType((dTC_b_mm * (dTC_t_mm ^ 3) / 12), Decimal)
                ' Own moments bh³/12 of A1 about both of its axes, still in mm⁴ despite the cm4
                ' names; b = 50, t = 5 gives 520.83 and 52083.3.
                dTC_I2_cm4 = CType((dTC_t_mm * (dTC_b_mm ^ 3) / 12), Decimal)

                ' Flächenträgheitsmoment Rechteck A2
                dTC_I3_cm4 = CType((dTC_t_mm * (dTC_h_mm ^ 3) / 12), Decimal)
                ' Same for A2 with t = 5, h = 45: 37968.75 and 468.75 mm⁴.
                dTC_I4_cm4 = CType((dTC_h_mm * (dTC_t_mm ^ 3) / 12), Decimal)

                ' ---------------- Flächenträgheitsmoment
                dTC_I1_XX_cm4 = CType((d_Faktor_I_Hohlkehle * (dTC_r1_mm ^ 4)), Decimal)

                ' Own-moment totals per axis, with the corner piece's term added to each.
                dTC_I_XX_cm4 = dTC_I1_cm4 + dTC_I3_cm4 + dTC_I1_XX_cm4
                dTC_I_YY_cm4 = dTC_I2_cm4 + dTC_I4_cm4 + dTC_I1_XX_cm4

                ' Ganze Köper ------------------------------
                ' XX
                Dim dI_XX_1cm4 As Decimal = CType(dTC_A1_mm2 * (dTC_c3_mm ^ 2), Decimal)
                ' Parallel-axis terms: each part's area times its squared offset, computed via ^
                ' in Double.
                Dim dI_XX_2cm4 As Decimal = CType(dTC_A2_mm2 * (dTC_c4_mm ^ 2), Decimal)
                Dim dI_XX_3cm4 As Decimal = CType(dTC_A3_mm2 * (dTC_c5_mm ^ 2), Decimal)

                ' YY
                Dim dI_YY_1cm4 As Decimal = CType(dTC_A1_mm2 * (dTC_c6_mm ^ 2), Decimal)
                Dim dI_YY_2cm4 As Decimal = CType(dTC_A2_mm2 * (dTC_c7_mm ^ 2), Decimal)
                Dim dI_YY_3cm4 As Decimal = CType(dTC_A3_mm2 * (dTC_c8_mm ^ 2), Decimal)

                ' Summed parallel-axis terms per direction, combined with the own-moment totals
                ' next.
                Dim dI_XX_cm4 As Decimal = dI_XX_1cm4 + dI_XX_2cm4 + dI_XX_3cm4
                Dim dI_YY_cm4 As Decimal = dI_YY_1cm4 + dI_YY_2cm4 + dI_YY_3cm4

                Dim dI_XX_ges_cm4 As Decimal = dTC_I_XX_cm4 + dI_YY_cm4
                Dim dI_YY_ges_cm4 As Decimal = dTC_I_YY_cm4 + dI_XX_cm4

                ' a' ---------------- Trägheitsradius Fix -------------------

                ' Trägheitsradius
                Dim dI_XX_cm4a As Decimal = dI_XX_ges_cm4 / 10000

                ' sqrt of mm⁴ over mm² gives the radius in mm; the value just above is the same
                ' moment divided by 10⁴, so it is in cm⁴ for output.
                dTC_i_XX_mm = CType(Math.Sqrt(dI_XX_ges_cm4 / dTC_A_mm2), Decimal)

                ' I_XY
                Dim dI_XY_cmq4 As Decimal = dI_XX_cm4a + dI_XX_cm4a
                ' Back to mm⁴ so the polar radius below again comes out in mm.
                Dim dI_XY_mm4 As Decimal = dI_XY_cmq4 * 10000

                '  ---------------- Schlankheitsgrad

                dTC_ip_mm = CType(Math.Sqrt(dI_XY_mm4 / dTC_A_mm2), Decimal)
                ' A cm⁴ moment divided by a distance in mm is cm³ times 0.1, hence the factor 10.
                dTC_W_XX_cm3 = ((dI_XX_cm4a / dTC_cB_Waage) * 10) '* 10 = von dm zu mm -> * 100 danach wieder /10 weil nur 1 mal quadriert

#Region "StringOutput"
                ' Math.Round on Decimal uses banker's rounding by default and takes iC_Dec from 0
                ' to 28; format G with the invariant culture always writes a point as the
                ' separator. Slots 4 to 19 are filled.
                sDW_Standard_Res(4) = Math.Round(dTC_h_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(5) = Math.Round(dTC_U_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(6) = Math.Round(dTC_Aq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(7) = Math.Round(dTC_U_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(8) = Math.Round(dTC_cA_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(9) = Math.Round(dTC_ceA_Waage, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(10) = Math.Round(dTC_cB_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(11) = Math.Round(dTC_cB_Waage, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(12) = Math.Round(dTC_cy_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(13) = Math.Round(dTC_c1_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(14) = Math.Round(dTC_c2_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(15) = Math.Round(dI_XX_cm4a, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(16) = Math.Round(dTC_i_XX_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(17) = Math.Round(dI_XY_cmq4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(18) = Math.Round(dTC_ip_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                sDW_Standard_Res(19) = Math.Round(dTC_W_XX_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)

                ' Records 19 as the highest slot this routine filled.
                iDW_Standard_End = 19
#End Region

                ' Keeps the perimeter in mm and the area back in mm² in module fields that outlive
                ' this call.
                dTC_Ua_mm = dTC_U_mm
                dTC_Aq_mm2 = dTC_Aq_cm2 * 100

            Else
                ' Reached when h is zero, negative or shorter than r1, which would make the
                ' straight run h - r1 negative. Nothing but the flag is written, and this routine
                ' never resets the flag to False.
                bDW_AutoCalc_Error = True    ' Werte stimmen nicht überein
            End If
        Else
            ' Any zero input lands here; negative values pass this test and meet only the h check.
            bDW_AutoCalc_Error = True    ' Werte stimmen nicht überein
        End If

    End Sub

    ''' <summary>
    ''' Unequal-leg case: a sets the run h = a - t and b the run e = b - t. All four inputs must be
    ''' non-zero, and h and e each positive and at least r1. Steps mirror the equal-leg routine, but
    ''' with separate X and Y radii and moduli, writing slots 5 to 21.
    ''' </summary>
    Public Sub Calc_Lu_mit_R1(dC_a_mm As Decimal, dC_b_mm As Decimal, dC_t_mm As Decimal, dC_r1_mm As Decimal, iC_Dec As Integer)

        ' Richtige Schnittgeometrie berechnn

        Dim dTC_a_mm As Decimal
        Dim dTC_b_mm As Decimal
        Dim dTC_t_mm As Decimal
        Dim dTC_r1_mm As Decimal
        Dim dTC_h_mm As Decimal

        Dim dTC_U_mm As Decimal
        Dim dTC_U_m As Decimal
        Dim dTC_U1_mm As Decimal

        Dim dTC_A1_mm2 As Decimal
        Dim dTC_A2_mm2 As Decimal
        Dim dTC_A3_mm2 As Decimal
        Dim dTC_A_mm2 As Decimal
        Dim dTC_Aq_cm2 As Decimal

        Dim dTC_cA1_mm As Decimal
        Dim dTC_cA2_mm As Decimal
        Dim dTC_cA3_mm As Decimal
        Dim dTC_cA4_mm As Decimal

        Dim dTC_ceA1_mm As Decimal
        Dim dTC_ceA2_mm As Decimal

        Dim dTC_cA_mm As Decimal
        Dim dTC_ceA_Waage As Decimal
        Dim dTC_cB_mm As Decimal
        Dim dTC_cB_Waage As Decimal

        Dim dTC_c3_mm As Decimal
        Dim dTC_c4_mm As Decimal
        Dim dTC_c5_mm As Decimal
        Dim dTC_c6_mm As Decimal
        Dim dTC_c7_mm As Decimal
        Dim dTC_c8_mm As Decimal

        Dim dTC_I1_cm4 As Decimal
        Dim dTC_I2_cm4 As Decimal
        Dim dTC_I3_cm4 As Decimal
        Dim dTC_I4_cm4 As Decimal

        Dim dTC_I1_XX_cm4 As Decimal

        Dim dTC_I_XX_cm4 As Decimal
        Dim dTC_I_YY_cm4 As Decimal

        Dim dTC_i_XX_mm As Decimal
        Dim dTC_i_YY_mm As Decimal
        Dim dTC_ip_mm As Decimal
        Dim dTC_W_XX_cm3 As Decimal
        Dim dTC_W_YY_cm3 As Decimal

        ' Kontrolle

        If dC_a_mm <> 0 AndAlso dC_b_mm <> 0 AndAlso dC_t_mm <> 0 AndAlso dC_r1_mm <> 0 Then

            ' DefaultParameter
            dTC_a_mm = dC_a_mm
            dTC_b_mm = dC_b_mm
            dTC_t_mm = dC_t_mm
            dTC_r1_mm = dC_r1_mm

            ' Dimensionen berechnen

            dTC_h_mm = dTC_a_mm - dTC_t_mm

            ' Kontrollcheck Maß 'h' größer als der Kantenradius

            If (dTC_h_mm > 0) AndAlso (dTC_h_mm >= dTC_r1_mm) Then

                ' e is the straight run along b beside the corner, checked the same way as h.
                Dim dTC_e_mm As Decimal = dTC_b_mm - dTC_t_mm

                ' Kontrollcheck Maß 'e' größer als der Kantenradius

                If (dTC_e_mm > 0) AndAlso (dTC_e_mm >= dTC_r1_mm) Then

                    ' ##################### GEOMETRIE #####################

                    ' ---------------- Umfänge
                    dTC_U_mm = CType((dTC_a_mm + dTC_b_mm + (2 * dTC_t_mm) + (dTC_h_mm - dTC_r1_mm) + (dTC_e_mm - dTC_r1_mm) + Math.PI * dTC_r1_mm / 2), Decimal)
                    ' The perimeter above counts a and b once each: a = 60, b = 40, t = 5, r1 = 5
                    ' gives h = 55, e = 35 and 60 + 40 + 10 + 50 + 30 + 7.854 = 197.854 mm.
                    dTC_U1_mm = 2 * dTC_r1_mm

                    ' With the example sizes, A1 = 200, A2 = 275 and the corner piece 5.365 mm²,
                    ' so A = 480.365 mm².
                    dTC_A1_mm2 = dTC_b_mm * dTC_t_mm
                    dTC_A2_mm2 = dTC_t_mm * dTC_h_mm
                    dTC_A3_mm2 = CType(((dTC_U1_mm ^ 2) - (Math.PI / 4 * (dTC_U1_mm ^ 2))) / 4, Decimal)

                    dTC_A_mm2 = dTC_A1_mm2 + dTC_A2_mm2 + dTC_A3_mm2
                    dTC_Aq_cm2 = dTC_A_mm2 / 100
                    dTC_U_m = dTC_U_mm / 1000

                    ' Länge a'
                    dTC_cA1_mm = dTC_b_mm / 2
                    ' Same arms as the equal-leg routine: b/2 and t/2 for A1, t/2 and h/2 + t for
                    ' A2.
                    dTC_cA2_mm = dTC_t_mm / 2
                    dTC_cA3_mm = dTC_t_mm / 2
                    dTC_cA4_mm = (dTC_h_mm / 2) + dTC_t_mm

                    dTC_ceA1_mm = dTC_t_mm + (d_Faktor_e_Hohlkehle * dTC_r1_mm)
                    dTC_ceA2_mm = dTC_t_mm + (d_Faktor_e_Hohlkehle * dTC_r1_mm)

                    ' Fläche mit Arm 
                    Dim dTC_ceA1_mm3 As Decimal = dTC_A1_mm2 * dTC_cA1_mm
                    ' Area-arm products for each part, summed per direction just below.
                    Dim dTC_ceA2_mm3 As Decimal = dTC_A2_mm2 * dTC_cA3_mm
                    Dim dTC_ceA3_mm3 As Decimal = dTC_A3_mm2 * dTC_ceA1_mm
                    Dim dTC_ceB1_mm3 As Decimal = dTC_A1_mm2 * dTC_cA2_mm
                    Dim dTC_ceB2_mm3 As Decimal = dTC_A2_mm2 * dTC_cA4_mm
                    Dim dTC_ceB3_mm3 As Decimal = dTC_A3_mm2 * dTC_ceA2_mm

                    ' Schwerachse bestimmen
                    Dim dTC_ceU_mm As Decimal = dTC_ceA1_mm3 + dTC_ceA2_mm3 + dTC_ceA3_mm3
                    Dim dTC_ceU2_mm As Decimal = dTC_ceB1_mm3 + dTC_ceB2_mm3 + dTC_ceB3_mm3

                    ' In the example cA ≈ 4720.3 / 480.365 ≈ 9.83 mm, so ceA_Waage = b - cA ≈
                    ' 30.17 mm. Likewise cB ≈ 9470.3 / 480.365 ≈ 19.72 mm, so cB_Waage = a - cB ≈
                    ' 40.28 mm.
                    dTC_cA_mm = dTC_ceU_mm / dTC_A_mm2
                    dTC_ceA_Waage = dTC_b_mm - dTC_cA_mm
                    dTC_cB_mm = dTC_ceU2_mm / dTC_A_mm2
                    dTC_cB_Waage = dTC_a_mm - dTC_cB_mm

                    ' Abstand des Schnittpunktes von X-Achse bis zu Bauteilaußenseite
                    dTC_c3_mm = dTC_cA_mm - dTC_cA1_mm
                    ' Centroid offsets of each part, squared later as parallel-axis distances.
                    dTC_c4_mm = dTC_cA_mm - dTC_cA3_mm
                    dTC_c5_mm = dTC_cA_mm - dTC_ceA1_mm
                    dTC_c6_mm = dTC_cB_mm - dTC_cA2_mm
                    dTC_c7_mm = dTC_cB_mm - dTC_cA4_mm
                    dTC_c8_mm = dTC_cB_mm - dTC_ceA2_mm

                    ' Flächenträgheitsmoment Rechteck A1
                    dTC_I1_cm4 = CType((dTC_b_mm * (dTC_t_mm ^ 3) / 12), Decimal)
                    ' Own moments of A1 about both axes in mm⁴: b = 40, t = 5 gives 416.67 and
                    ' 26666.7.
                    dTC_I2_cm4 = CType((dTC_t_mm * (dTC_b_mm ^ 3) / 12), Decimal)

                    ' Flächenträgheitsmoment Rechteck A2
                    dTC_I3_cm4 = CType((dTC_t_mm * (dTC_h_mm ^ 3) / 12), Decimal)
                    ' Own moments of A2 with t = 5, h = 55: 69322.9 and 572.92 mm⁴.
                    dTC_I4_cm4 = CType((dTC_h_mm * (dTC_t_mm ^ 3) / 12), Decimal)

                    ' ---------------- Flächenträgheitsmoment
                    dTC_I1_XX_cm4 = CType((d_Faktor_I_Hohlkehle * (dTC_r1_mm ^ 4)), Decimal)

                    ' The corner piece's own moment is added to both axis totals.
                    dTC_I_XX_cm4 = dTC_I1_cm4 + dTC_I3_cm4 + dTC_I1_XX_cm4
                    dTC_I_YY_cm4 = dTC_I2_cm4 + dTC_I4_cm4 + dTC_I1_XX_cm4

                    ' Ganze Köper ------------------------------
                    ' XX
                    Dim dI_XX_1cm4 As Decimal = CType(dTC_A1_mm2 * (dTC_c3_mm ^ 2), Decimal)
                    ' Parallel-axis terms per part, area times squared offset.
                    Dim dI_XX_2cm4 As Decimal = CType(dTC_A2_mm2 * (dTC_c4_mm ^ 2), Decimal)
                    Dim dI_XX_3cm4 As Decimal = CType(dTC_A3_mm2 * (dTC_c5_mm ^ 2), Decimal)

                    ' YY
                    Dim dI_YY_1cm4 As Decimal = CType(dTC_A1_mm2 * (dTC_c6_mm ^ 2), Decimal)
                    Dim dI_YY_2cm4 As Decimal = CType(dTC_A2_mm2 * (dTC_c7_mm ^ 2), Decimal)
                    Dim dI_YY_3cm4 As Decimal = CType(dTC_A3_mm2 * (dTC_c8_mm ^ 2), Decimal)

                    ' Direction sums, combined with the own-moment totals next.
                    Dim dI_XX_cm4 As Decimal = dI_XX_1cm4 + dI_XX_2cm4 + dI_XX_3cm4
                    Dim dI_YY_cm4 As Decimal = dI_YY_1cm4 + dI_YY_2cm4 + dI_YY_3cm4

                    Dim dI_XX_ges_cm4 As Decimal = dTC_I_XX_cm4 + dI_YY_cm4
                    Dim dI_YY_ges_cm4 As Decimal = dTC_I_YY_cm4 + dI_XX_cm4

                    '  ---------------- Trägheitsradius Fix-------------------

                    ' Trägheitsradius
                    Dim dI_XX_cm4a As Decimal = dI_XX_ges_cm4 / 10000
                    ' Both totals in cm⁴ for output; the radii below still use the mm⁴ values.
                    Dim dI_YY_cm4a As Decimal = dI_YY_ges_cm4 / 10000

                    ' sqrt(mm⁴ / mm²) gives each radius of gyration in mm.
                    dTC_i_XX_mm = CType(Math.Sqrt(dI_XX_ges_cm4 / dTC_A_mm2), Decimal)
                    dTC_i_YY_mm = CType(Math.Sqrt(dI_YY_ges_cm4 / dTC_A_mm2), Decimal)

                    ' I_XY
                    Dim dI_XY_cmq4 As Decimal = dI_XX_cm4a + dI_YY_cm4a
                    ' Sum of the two axis moments in cm⁴, taken back to mm⁴ for the polar radius
                    ' below.
                    Dim dI_XY_mm4 As Decimal = dI_XY_cmq4 * 10000

                    '  ---------------- Schlankheitsgrad

                    dTC_ip_mm = CType(Math.Sqrt(dI_XY_mm4 / dTC_A_mm2), Decimal)
                    dTC_W_XX_cm3 = ((dI_XX_cm4a / dTC_cB_Waage) * 10) '* 10 = von dm zu mm -> * 100 danach wieder /10 weil nur 1 mal quadriert
                    ' The Y modulus divides by b - cA, with the same factor 10 turning cm⁴/mm into
                    ' cm³.
                    dTC_W_YY_cm3 = ((dI_YY_cm4a / dTC_ceA_Waage) * 10)

#Region "StringOutput"
                    ' Same rounding and formatting as the equal-leg routine; h goes to slot 5 and
                    ' e to 6.
                    sDW_Standard_Res(5) = Math.Round(dTC_h_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(6) = Math.Round(dTC_e_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(7) = Math.Round(dTC_U_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(8) = Math.Round(dTC_Aq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(9) = Math.Round(dTC_U_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(10) = Math.Round(dTC_cA_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(11) = Math.Round(dTC_ceA_Waage, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(12) = Math.Round(dTC_cB_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(13) = Math.Round(dTC_cB_Waage, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(14) = Math.Round(dI_XX_cm4a, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(15) = Math.Round(dI_YY_cm4a, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(16) = Math.Round(dTC_i_XX_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(17) = Math.Round(dTC_i_YY_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(18) = Math.Round(dI_XY_cmq4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(19) = Math.Round(dTC_ip_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(20) = Math.Round(dTC_W_XX_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
                    sDW_Standard_Res(21) = Math.Round(dTC_W_YY_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)

                    ' Records 21 as the highest slot filled.
                    iDW_Standard_End = 21
#End Region

                    ' Perimeter in mm and area in mm² kept in module fields after the call.
                    dTC_Ua_mm = dTC_U_mm
                    dTC_Aq_mm2 = dTC_Aq_cm2 * 100

                Else
                    ' e is zero, negative or shorter than r1; only the flag is set.
                    bDW_AutoCalc_Error = True    ' Werte stimmen nicht überein
                End If
            Else
                ' h is zero, negative or shorter than r1, and e is never checked.
                bDW_AutoCalc_Error = True    ' Werte stimmen nicht überein
            End If
        Else
            ' Any of the four inputs is zero.
            bDW_AutoCalc_Error = True    ' Werte stimmen nicht überein
        End If

    End Sub

End Module
