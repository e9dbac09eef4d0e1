' Computes cross-section properties from dimensions in millimetres for three shapes. The first is
' a profile assembled from seven signed parts: a web, two flange outstands, two added inner
' fillets and two removed corners. The other two are a solid ellipse and a hollow ellipse with a
' uniform wall. Each routine checks its inputs, derives perimeter, area, second moments, radii of
' gyration and moduli, and writes them as invariant-culture strings rounded to iC_Dec places into
' consecutive slots of the shared sDW_Standard_Res array, recording the last slot in
' iDW_Standard_End. On success it also stores the outer perimeter in dTC_Ua_mm and the area in mm²
' in dTC_Aq_mm2, then returns early. On rejected input it only sets bDW_AutoCalc_Error to True and
' leaves the other shared values as they were.
Partial Module mdl_sysalio_calc

    ''' <summary>
    ''' Results reach the caller only through module-level state. Besides all six dimensions being
    ''' nonzero, it needs h − tf positive and at least r1, and bf − tw positive and at least r2; any
    ''' failed check falls through to the error flag at the end.
    ''' </summary>
    Public Sub Calc_ZNP(ByVal dC_h_mm As Decimal, ByVal dC_bf_mm As Decimal, ByVal dC_tw_mm As Decimal, ByVal dC_tf_mm As Decimal, ByVal dC_r1_mm As Decimal, ByVal dC_r2_mm As Decimal, ByVal iC_Dec As Integer)

        Dim dC_ha_mm, dC_hi_mm, dC_u_mm As Decimal

        ' Only zero is rejected here; negative dimensions pass this test and are caught, if at
        ' all, by the later checks.
        If dC_h_mm <> 0 AndAlso dC_bf_mm <> 0 AndAlso dC_tw_mm <> 0 AndAlso dC_tf_mm <> 0 AndAlso dC_r1_mm <> 0 AndAlso dC_r2_mm <> 0 Then
            'Determine Formula values
            dC_ha_mm = 2 * dC_bf_mm - dC_tw_mm
            ' ha = 2·bf − tw is the overall width, since the two flange outstands lie on opposite
            ' sides of the web, e.g. bf = 60, tw = 8 gives ha = 112.
            dC_hi_mm = dC_h_mm - dC_tf_mm

            If dC_hi_mm > 0 AndAlso dC_hi_mm >= dC_r1_mm Then
                ' u is the flange outstand beyond the web, e.g. 60 − 8 = 52; it must be positive
                ' and leave room for the r2 rounding.
                dC_u_mm = dC_bf_mm - dC_tw_mm
                If dC_u_mm > 0 AndAlso dC_u_mm >= dC_r2_mm Then

                    ' Clear straight web length between the fillets, e.g. h = 200, tf = 10, r1 =
                    ' 10 gives 200 − 20 − 20 = 160.
                    Dim dC_ki_mm As Decimal = ((dC_h_mm - 2 * dC_tf_mm) - 2 * dC_r1_mm)
                    ' Straight part of the flange outstand left after both radii, e.g. 52 − 10 − 6
                    ' = 36.
                    Dim dC_z_mm As Decimal = (dC_u_mm - dC_r1_mm - dC_r2_mm)
                    ' The fillet diameters 2·r1 and 2·r2. The perimeter and corner-area formulas
                    ' below are built on them.
                    Dim dC_dr1_mm As Decimal = 2 * dC_r1_mm
                    Dim dC_dr2_mm As Decimal = 2 * dC_r2_mm

                    'Determine Section characteristics
                    Dim dC_Ua_mm As Decimal = 2 * (dC_hi_mm - dC_r1_mm) + 2 * dC_bf_mm + 2 * (dC_tf_mm - dC_r2_mm) + 2 * dC_z_mm + Math.PI * dC_dr1_mm / 2 + Math.PI * dC_dr2_mm / 2
                    ' Ua sums the straight outline edges plus, since π·d/2 = π·r, two quarter-arcs
                    ' per radius. A1 takes the web over the full height h, so the flange parts A2
                    ' and A3 use only the outstand u to avoid counting the overlap twice.
                    Dim dC_A1_mm2 As Decimal = dC_tw_mm * dC_h_mm
                    Dim dC_A2_mm2 As Decimal = dC_u_mm * dC_tf_mm
                    Dim dC_A3_mm2 As Decimal = dC_A2_mm2
                    ' Each fillet adds a square of side r minus a quarter circle: r²(1 − π/4),
                    ' e.g. r1 = 10 gives 21.46 mm².
                    Dim dC_A4_mm2 As Decimal = (dC_dr1_mm ^ 2 - Math.PI / 4 * dC_dr1_mm ^ 2) / 4
                    Dim dC_A5_mm2 As Decimal = dC_A4_mm2
                    ' Same corner area for r2 but negated, so A6 and A7 remove material; their
                    ' first and second moments below subtract automatically through the sign.
                    Dim dC_A6_mm2 As Decimal = (dC_dr2_mm ^ 2 - Math.PI / 4 * dC_dr2_mm ^ 2) / 4 * (-1)
                    Dim dC_A7_mm2 As Decimal = dC_A6_mm2
                    Dim dC_A_mm2 As Decimal = dC_A1_mm2 + dC_A2_mm2 + dC_A3_mm2 + dC_A4_mm2 + dC_A5_mm2 + dC_A6_mm2 + dC_A7_mm2
                    ' Dividing by 100 converts mm² to cm².
                    Dim dC_A_cm2 As Decimal = dC_A_mm2 / 100
                    ' A perimeter in mm divided by 1000 equals, numerically, the outer surface in
                    ' m² per metre of length.
                    Dim dC_Aa_m2 As Decimal = dC_Ua_mm / 1000

                    ' Part centroids in a frame with y across the width (0 to ha) and z up the
                    ' height (0 to h). The web sits at mid-width, the lower flange spans bf to ha
                    ' and the upper flange spans 0 to u.
                    Dim dC_y1_mm As Decimal = dC_ha_mm / 2
                    Dim dC_z1_mm As Decimal = dC_h_mm / 2
                    Dim dC_y2_mm As Decimal = dC_bf_mm + dC_u_mm / 2
                    Dim dC_z2_mm As Decimal = dC_tf_mm / 2
                    Dim dC_y3_mm As Decimal = dC_u_mm / 2
                    Dim dC_z3_mm As Decimal = dC_h_mm - dC_tf_mm / 2
                    ' Fillet and corner centroids are offset from their corners by the module
                    ' factor d_Faktor_e_Hohlkehle times the radius.
                    Dim dC_y4_mm As Decimal = dC_bf_mm + d_Faktor_e_Hohlkehle * dC_r1_mm
                    Dim dC_z4_mm As Decimal = dC_tf_mm + d_Faktor_e_Hohlkehle * dC_r1_mm
                    Dim dC_y5_mm As Decimal = dC_u_mm - d_Faktor_e_Hohlkehle * dC_r1_mm
                    Dim dC_z5_mm As Decimal = (dC_h_mm - dC_tf_mm) - d_Faktor_e_Hohlkehle * dC_r1_mm
                    Dim dC_y6_mm As Decimal = dC_ha_mm - d_Faktor_e_Hohlkehle * dC_r2_mm
                    Dim dC_z6_mm As Decimal = dC_tf_mm - d_Faktor_e_Hohlkehle * dC_r2_mm
                    Dim dC_y7_mm As Decimal = d_Faktor_e_Hohlkehle * dC_r2_mm
                    Dim dC_z7_mm As Decimal = (dC_h_mm - dC_tf_mm) + d_Faktor_e_Hohlkehle * dC_r2_mm

                    Dim dC_Ay1_mm3 As Decimal = dC_A1_mm2 * dC_y1_mm
                    Dim dC_Ay2_mm3 As Decimal = dC_A2_mm2 * dC_y2_mm
                    Dim dC_Ay3_mm3 As Decimal = dC_A3_mm2 * dC_y3_mm
                    Dim dC_Ay4_mm3 As Decimal = dC_A4_mm2 * dC_y4_mm
                    Dim dC_Ay5_mm3 As Decimal = dC_A5_mm2 * dC_y5_mm
                    Dim dC_Ay6_mm3 As Decimal = dC_A6_mm2 * dC_y6_mm
                    Dim dC_Ay7_mm3 As Decimal = dC_A7_mm2 * dC_y7_mm
                    Dim dC_Az1_mm3 As Decimal = dC_A1_mm2 * dC_z1_mm
                    Dim dC_Az2_mm3 As Decimal = dC_A2_mm2 * dC_z2_mm
                    Dim dC_Az3_mm3 As Decimal = dC_A3_mm2 * dC_z3_mm
                    Dim dC_Az4_mm3 As Decimal = dC_A4_mm2 * dC_z4_mm
                    Dim dC_Az5_mm3 As Decimal = dC_A5_mm2 * dC_z5_mm
                    Dim dC_Az6_mm3 As Decimal = dC_A6_mm2 * dC_z6_mm
                    Dim dC_Az7_mm3 As Decimal = dC_A7_mm2 * dC_z7_mm

                    Dim dC_SAy_mm3 As Decimal = dC_Ay1_mm3 + dC_Ay2_mm3 + dC_Ay3_mm3 + dC_Ay4_mm3 + dC_Ay5_mm3 + dC_Ay6_mm3 + dC_Ay7_mm3
                    Dim dC_SAz_mm3 As Decimal = dC_Az1_mm3 + dC_Az2_mm3 + dC_Az3_mm3 + dC_Az4_mm3 + dC_Az5_mm3 + dC_Az6_mm3 + dC_Az7_mm3

                    'Determine Standard Results
                    Dim dC_cB_mm As Decimal = dC_ha_mm / 2
                    ' Parts come in pairs mirrored through the point (ha/2, h/2), e.g. y2 + y3 =
                    ' bf + u = ha, so the centroid is taken there. cB lies on the width axis and
                    ' yC on the height axis.
                    Dim dC_yC_mm As Decimal = dC_h_mm / 2

                    ' Offsets of each part centroid from the section centroid, used for the
                    ' parallel-axis terms.
                    Dim dC_dy1_mm As Decimal = dC_cB_mm - dC_y1_mm
                    Dim dC_dy2_mm As Decimal = dC_cB_mm - dC_y2_mm
                    Dim dC_dy3_mm As Decimal = dC_cB_mm - dC_y3_mm
                    Dim dC_dy4_mm As Decimal = dC_cB_mm - dC_y4_mm
                    Dim dC_dy5_mm As Decimal = dC_cB_mm - dC_y5_mm
                    Dim dC_dy6_mm As Decimal = dC_cB_mm - dC_y6_mm
                    Dim dC_dy7_mm As Decimal = dC_cB_mm - dC_y7_mm
                    Dim dC_dz1_mm As Decimal = dC_yC_mm - dC_z1_mm
                    Dim dC_dz2_mm As Decimal = dC_yC_mm - dC_z2_mm
                    Dim dC_dz3_mm As Decimal = dC_yC_mm - dC_z3_mm
                    Dim dC_dz4_mm As Decimal = dC_yC_mm - dC_z4_mm
                    Dim dC_dz5_mm As Decimal = dC_yC_mm - dC_z5_mm
                    Dim dC_dz6_mm As Decimal = dC_yC_mm - dC_z6_mm
                    Dim dC_dz7_mm As Decimal = dC_yC_mm - dC_z7_mm

                    ' Own second moments of the rectangles about their own centroid axes, b·d³/12.
                    Dim dC_Iy1_mm4 As Decimal = dC_tw_mm * dC_h_mm ^ 3 / 12
                    Dim dC_Iz1_mm4 As Decimal = dC_h_mm * dC_tw_mm ^ 3 / 12
                    Dim dC_Iy2_mm4 As Decimal = dC_u_mm * dC_tf_mm ^ 3 / 12
                    Dim dC_Iz2_mm4 As Decimal = dC_tf_mm * dC_u_mm ^ 3 / 12
                    Dim dC_Iy3_mm4 As Decimal = dC_Iy2_mm4
                    Dim dC_Iz3_mm4 As Decimal = dC_Iz2_mm4
                    ' Own moment of each fillet as a fixed coefficient times r⁴. It is added twice
                    ' for the r1 fillets and subtracted twice for the r2 corners, matching the
                    ' signs of A4 to A7.
                    Dim dC_Ir1_mm4 As Decimal = 0.007545115642 * dC_r1_mm ^ 4
                    Dim dC_Ir2_mm4 As Decimal = 0.007545115642 * dC_r2_mm ^ 4
                    Dim dC_Iy0_mm4 As Decimal = dC_Iy1_mm4 + dC_Iy2_mm4 + dC_Iy3_mm4 + 2 * dC_Ir1_mm4 - 2 * dC_Ir2_mm4
                    Dim dC_Iz0_mm4 As Decimal = dC_Iz1_mm4 + dC_Iz2_mm4 + dC_Iz3_mm4 + 2 * dC_Ir1_mm4 - 2 * dC_Ir2_mm4

                    ' Parallel-axis terms A·d². The Sz terms use horizontal offsets and feed Iz;
                    ' the Sy terms use vertical offsets and feed Iy.
                    Dim dC_Sz1_mm4 As Decimal = dC_A1_mm2 * dC_dy1_mm ^ 2
                    Dim dC_Sz2_mm4 As Decimal = dC_A2_mm2 * dC_dy2_mm ^ 2
                    Dim dC_Sz3_mm4 As Decimal = dC_A3_mm2 * dC_dy3_mm ^ 2
                    Dim dC_Sz4_mm4 As Decimal = dC_A4_mm2 * dC_dy4_mm ^ 2
                    Dim dC_Sz5_mm4 As Decimal = dC_A5_mm2 * dC_dy5_mm ^ 2
                    Dim dC_Sz6_mm4 As Decimal = dC_A6_mm2 * dC_dy6_mm ^ 2
                    Dim dC_Sz7_mm4 As Decimal = dC_A7_mm2 * dC_dy7_mm ^ 2
                    Dim dC_Sy1_mm4 As Decimal = dC_A1_mm2 * dC_dz1_mm ^ 2
                    Dim dC_Sy2_mm4 As Decimal = dC_A2_mm2 * dC_dz2_mm ^ 2
                    Dim dC_Sy3_mm4 As Decimal = dC_A3_mm2 * dC_dz3_mm ^ 2
                    Dim dC_Sy4_mm4 As Decimal = dC_A4_mm2 * dC_dz4_mm ^ 2
                    Dim dC_Sy5_mm4 As Decimal = dC_A5_mm2 * dC_dz5_mm ^ 2
                    Dim dC_Sy6_mm4 As Decimal = dC_A6_mm2 * dC_dz6_mm ^ 2
                    Dim dC_Sy7_mm4 As Decimal = dC_A7_mm2 * dC_dz7_mm ^ 2
                    Dim dC_Sz_mm4 As Decimal = dC_Sz1_mm4 + dC_Sz2_mm4 + dC_Sz3_mm4 + dC_Sz4_mm4 + dC_Sz5_mm4 + dC_Sz6_mm4 + dC_Sz7_mm4
                    Dim dC_Sy_mm4 As Decimal = dC_Sy1_mm4 + dC_Sy2_mm4 + dC_Sy3_mm4 + dC_Sy4_mm4 + dC_Sy5_mm4 + dC_Sy6_mm4 + dC_Sy7_mm4

                    'Determine Basic Results
                    Dim dC_Iy_mm4 As Decimal = dC_Iy0_mm4 + dC_Sy_mm4
                    ' Dividing by 10000 converts mm⁴ to cm⁴.
                    Dim dC_Iz_mm4 As Decimal = dC_Iz0_mm4 + dC_Sz_mm4
                    Dim dC_Iy_cm4 As Decimal = dC_Iy_mm4 / 10000
                    Dim dC_Iz_cm4 As Decimal = dC_Iz_mm4 / 10000
                    ' Math.Sqrt works on Double, so the Decimal ratio is widened and the result
                    ' narrowed back; a NaN here would throw OverflowException on conversion to
                    ' Decimal.
                    Dim dC_iy_mm As Decimal = Math.Sqrt(dC_Iy_mm4 / dC_A_mm2)
                    Dim dC_iz_mm As Decimal = Math.Sqrt(dC_Iz_mm4 / dC_A_mm2)
                    ' Polar moment about the centroid. The mm⁴ form is rebuilt only to compute ip
                    ' in mm.
                    Dim dC_Ip_cm4 As Decimal = dC_Iy_cm4 + dC_Iz_cm4
                    Dim dC_Ip_mm4 As Decimal = dC_Ip_cm4 * 10000
                    Dim dC_ip_mm As Decimal = Math.Sqrt(dC_Ip_mm4 / dC_A_mm2)
                    Dim dC_Wy_cm3 As Decimal = dC_Iy_cm4 / dC_yC_mm * 10
                    Dim dC_Wz_cm3 As Decimal = dC_Iz_cm4 / dC_cB_mm * 10

                    'Write Results
                    sDW_Standard_Res(7) = Math.Round(dC_ha_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    ' Math.Round on Decimal accepts 0 to 28 decimals and throws
                    ' ArgumentOutOfRangeException otherwise. The invariant "G" format always uses
                    ' a dot separator. Slots 7 to 24 are filled.
                    sDW_Standard_Res(8) = Math.Round(dC_hi_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(9) = Math.Round(dC_ki_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(10) = Math.Round(dC_u_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(11) = Math.Round(dC_z_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(12) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(13) = Math.Round(dC_A_cm2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(14) = Math.Round(dC_Aa_m2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(15) = Math.Round(dC_cB_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(16) = Math.Round(dC_yC_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(17) = Math.Round(dC_Iy_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(18) = Math.Round(dC_Iz_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(19) = Math.Round(dC_iy_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(20) = Math.Round(dC_iz_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(21) = Math.Round(dC_Ip_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(22) = Math.Round(dC_ip_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(23) = Math.Round(dC_Wy_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(24) = Math.Round(dC_Wz_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    ' Marks the last slot written, so readers of sDW_Standard_Res know where this
                    ' shape's results end.
                    iDW_Standard_End = 24

                    dTC_Ua_mm = dC_Ua_mm
                    ' Converts back to mm², giving the same value as A_mm2.
                    dTC_Aq_mm2 = dC_A_cm2 * 100
                    ' Leaving here is what keeps the error flag below from being set on success.
                    Exit Sub
                End If
            End If
        End If

        ' Reached only when a nested check fails; this routine sets the flag but never clears it.
        bDW_AutoCalc_Error = True

    End Sub

    ''' <summary>
    ''' h and b are the full axis lengths of a solid ellipse; only nonzero values are required.
    ''' </summary>
    Public Sub Calc_Ellipse(ByVal dC_h_mm As Decimal, ByVal dC_b_mm As Decimal, ByVal iC_Dec As Integer)

        If dC_h_mm <> 0 AndAlso dC_b_mm <> 0 Then

            'Determine Formula values
            Dim dC_a_mm As Decimal
            Dim dC_b2_mm As Decimal
            Dim dC_hb_mm As Decimal
            Dim dC_Aq_cm2 As Decimal
            Dim dC_hb_m As Decimal
            Dim dC_ic_mm As Decimal
            Dim dC_ih_mm As Decimal
            Dim dC_yzz_cm As Decimal
            Dim dC_zyz_cm As Decimal

            ' Semi-axes: a along h and b2 along b.
            dC_a_mm = dC_h_mm / 2
            dC_b2_mm = dC_b_mm / 2

            ' Perimeter approximation from the axis sum and the geometric mean, e.g. h = 100, b =
            ' 50: 2.3562·150 − 1.5708·70.711 ≈ 242.36 mm.
            dC_hb_mm = (2.356194490192345 * (dC_h_mm + dC_b_mm) - 1.5707963267948966 * Math.Sqrt(dC_h_mm * dC_b_mm))
            ' For example, h = 100 and b = 50 gives 39.27 cm².
            dC_Aq_cm2 = Math.PI / 4 * dC_h_mm * dC_b_mm / 100  '[cm^2]
            dC_hb_m = dC_hb_mm / 1000
            ' Extreme-fibre distances: half the width and half the height.
            dC_ic_mm = dC_b_mm / 2
            dC_ih_mm = dC_h_mm / 2

            ' π·a³·b2/4 in mm⁴, then /10000 to cm⁴. For h = 100, b = 50 this gives 245.44 cm⁴, and
            ' the next line gives 61.36 cm⁴.
            dC_yzz_cm = Math.PI * dC_a_mm * dC_a_mm * dC_a_mm * dC_b2_mm / 4 / 10000 '[cm^4]
            dC_zyz_cm = Math.PI * dC_b2_mm * dC_b2_mm * dC_b2_mm * dC_a_mm / 4 / 10000 '[cm^4]

            ' cm⁴/cm² gives cm², its root cm, and ×10 turns it into mm. With the example above, iz
            ' = 25 mm and iy = 12.5 mm.
            Dim dC_iz_cm As Decimal = Math.Sqrt(dC_yzz_cm / dC_Aq_cm2) * 10
            Dim dC_iy_cm As Decimal = Math.Sqrt(dC_zyz_cm / dC_Aq_cm2) * 10

            ' Polar moment as the sum of both axes, e.g. 306.80 cm⁴, giving i ≈ 27.95 mm with the
            ' same ×10 conversion.
            Dim dC_izz_cm As Decimal = dC_yzz_cm + dC_zyz_cm
            Dim dC_izz_mm4 As Decimal = dC_izz_cm * 10000
            Dim dC_i_cm As Decimal = Math.Sqrt(dC_izz_cm / dC_Aq_cm2) * 10

            Dim dC_Iz_mm4 As Decimal = Math.PI * dC_a_mm * dC_a_mm * dC_b2_mm / 4 / 1000
            Dim dC_Iy_mm4 As Decimal = Math.PI * dC_a_mm * dC_b2_mm * dC_b2_mm / 4 / 1000

            'Write Results
            sDW_Standard_Res(3) = Math.Round(dC_hb_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            ' Slots 3 to 15 are filled; the same rounding range rules apply.
            sDW_Standard_Res(4) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(dC_hb_m, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(dC_ic_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(dC_ih_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(dC_yzz_cm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(dC_zyz_cm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(dC_iz_cm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(dC_iy_cm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(dC_izz_cm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(dC_i_cm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = Math.Round(dC_Iz_mm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(dC_Iy_mm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            iDW_Standard_End = 15

            ' The approximate perimeter and the area in mm² are shared for use outside this
            ' module.
            dTC_Ua_mm = dC_hb_mm
            dTC_Aq_mm2 = dC_Aq_cm2 * 100
            Exit Sub

        Else
            ' Any zero dimension skips all results and only raises the flag.
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' h and b are outer axis lengths and t is the wall thickness.
    ''' </summary>
    Public Sub Calc_Hohlellipse(ByVal dC_h_mm As Decimal, ByVal dC_b_mm As Decimal, ByVal dC_t_mm As Decimal, ByVal iC_Dec As Integer)

        If dC_h_mm <> 0 AndAlso dC_b_mm <> 0 AndAlso dC_t_mm <> 0 Then
            ' Strict inequalities keep both inner axes positive, e.g. h = 100 with t = 50 is
            ' rejected because hi would be 0.
            If (dC_h_mm / 2) > dC_t_mm AndAlso (dC_b_mm / 2) > dC_t_mm Then

                Dim dC_Test As Decimal = (dC_h_mm / 2)
                Dim dC_test2 As Decimal = (dC_b_mm / 2)

                'Determine Formula values
                Dim dC_hi_mm As Decimal = dC_h_mm - dC_t_mm - dC_t_mm
                ' Inner axes lose one wall thickness on each side.
                Dim dC_bi_mm As Decimal = dC_b_mm - dC_t_mm - dC_t_mm
                ' Same perimeter approximation as for the solid ellipse, applied to the outer axes
                ' and then to the inner axes.
                Dim dC_Ua_mm As Decimal = 2.356194490192345 * (dC_h_mm + dC_b_mm) - 1.5707963267948966 * Math.Sqrt(dC_h_mm * dC_b_mm)
                Dim dC_Ui_mm As Decimal = 2.356194490192345 * (dC_hi_mm + dC_bi_mm) - 1.5707963267948966 * Math.Sqrt(dC_hi_mm * dC_bi_mm)

                'Determine Basic Results
                Dim dC_Aq_cm2 As Decimal = Math.PI / 4 * (dC_h_mm * dC_b_mm - (dC_h_mm - 2 * dC_t_mm) * (dC_b_mm - 2 * dC_t_mm)) / 100
                ' Aq is the outer ellipse area minus the inner one, e.g. h = 100, b = 50, t = 5:
                ' π/4·(5000 − 90·40) = 1099.56 mm², or 11.00 cm².
                Dim dC_Ua_m As Decimal = dC_Ua_mm / 1000
                Dim dC_ic_mm As Decimal = dC_b_mm / 2
                Dim dC_ih_mm As Decimal = dC_h_mm / 2

                ' Outer minus inner π·b·h³/64, converted to cm⁴; Iz swaps the roles of h and b.
                Dim dC_Iy_cm4 As Decimal = Math.PI / 64 * (dC_b_mm * dC_h_mm ^ 3 - (dC_b_mm - 2 * dC_t_mm) * (dC_h_mm - 2 * dC_t_mm) ^ 3) / 10000
                Dim dC_Iz_cm4 As Decimal = Math.PI / 64 * (dC_h_mm * dC_b_mm ^ 3 - (dC_h_mm - 2 * dC_t_mm) * (dC_b_mm - 2 * dC_t_mm) ^ 3) / 10000
                ' Same ×10 step as in Calc_Ellipse, giving radii in mm from cm⁴ and cm².
                Dim dC_iy_mm As Decimal = Math.Sqrt(dC_Iy_cm4 / dC_Aq_cm2) * 10
                Dim dC_iz_mm As Decimal = Math.Sqrt(dC_Iz_cm4 / dC_Aq_cm2) * 10
                Dim dC_Ip_cm4 As Decimal = dC_Iy_cm4 + dC_Iz_cm4
                Dim dC_Ip_mm4 As Decimal = dC_Ip_cm4 * 10000
                Dim dC_ip_mm As Decimal = Math.Sqrt(dC_Ip_cm4 / dC_Aq_cm2) * 10

                Dim dC_Wy_cm3 As Decimal = 20 * dC_Iy_cm4 / dC_h_mm
                Dim dC_Wz_cm3 As Decimal = 20 * dC_Iz_cm4 / dC_b_mm
                ' Plastic modulus of a solid ellipse is h²·b/6 in mm³; outer minus inner, with
                ' /1000 for cm³, gives /6000. Example: (500000 − 8100·40)/6000 ≈ 29.33 cm³.
                Dim dC_Wy_pl_cm3 As Decimal = (dC_h_mm ^ 2 * dC_b_mm - (dC_h_mm - dC_t_mm - dC_t_mm) ^ 2 * (dC_b_mm - dC_t_mm - dC_t_mm)) / 6000
                Dim dC_Wz_pl_cm3 As Decimal = (dC_b_mm ^ 2 * dC_h_mm - (dC_b_mm - dC_t_mm - dC_t_mm) ^ 2 * (dC_h_mm - dC_t_mm - dC_t_mm)) / 6000

                'Determine Special Results
                Dim dC_Am_mm2 As Decimal = Math.PI * (dC_h_mm - dC_t_mm) * (dC_b_mm - dC_t_mm) / 4
                Dim dC_k_rad As Decimal = (1.5707963267948966 * (dC_h_mm + dC_b_mm) * (1 + (1 / 4) * ((dC_h_mm - dC_b_mm) / (dC_h_mm + dC_b_mm)) ^ 2))
                ' Am is the area enclosed by the wall midline (axes h − t and b − t). Um is that
                ' midline's perimeter from a series form, whose numerator h − b equals the
                ' difference of the midline axes.
                Dim dC_Um_mm As Decimal = (1.5707963267948966 * (dC_h_mm + dC_b_mm - dC_t_mm - dC_t_mm) * (1 + (1 / 4) * ((dC_h_mm - dC_b_mm) / (dC_h_mm + dC_b_mm - dC_t_mm - dC_t_mm)) ^ 2))
                ' Closed thin-wall torsion term 4·Am²·t/Um plus the open-wall term Um·t³/3,
                ' converted from mm⁴ to cm⁴.
                Dim dC_It_cm4 As Decimal = (((4 * dC_Am_mm2 ^ 2 * dC_t_mm) / dC_Um_mm + dC_Um_mm * dC_t_mm ^ 3 / 3) / 10000)
                ' Torsion modulus divides It by a length in mm, so ×10 yields cm³.
                Dim dC_Wt_cm3 As Decimal = 10 * dC_It_cm4 / (dC_t_mm + 2 * dC_Am_mm2 / dC_Um_mm)

                'Write Results
                sDW_Standard_Res(4) = Math.Round(dC_hi_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                ' Slots 4 to 23 are filled, rounded the same way as in the other routines.
                sDW_Standard_Res(5) = Math.Round(dC_bi_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(6) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(7) = Math.Round(dC_Ui_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(8) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(9) = Math.Round(dC_Ua_m, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(10) = Math.Round(dC_ic_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(11) = Math.Round(dC_ih_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(12) = Math.Round(dC_Iy_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(13) = Math.Round(dC_Iz_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(14) = Math.Round(dC_iy_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(15) = Math.Round(dC_iz_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(16) = Math.Round(dC_Ip_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(17) = Math.Round(dC_ip_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(18) = Math.Round(dC_Wy_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(19) = Math.Round(dC_Wz_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(20) = Math.Round(dC_Wy_pl_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(21) = Math.Round(dC_Wz_pl_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(22) = Math.Round(dC_It_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(23) = Math.Round(dC_Wt_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                iDW_Standard_End = 23

                dTC_Ua_mm = dC_Ua_mm
                dTC_Aq_mm2 = dC_Aq_cm2 * 100
                Exit Sub

            End If
        End If

        ' Reached when any dimension is zero or the wall is at least half of either axis.
        bDW_AutoCalc_Error = True

    End Sub

End Module
