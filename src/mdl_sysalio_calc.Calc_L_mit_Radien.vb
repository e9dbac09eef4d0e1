' Computes cross-section values of L-shaped profiles with a rounded inner corner and rounded leg
' tips, once for equal legs and once for unequal legs, and writes them as rounded
' invariant-culture strings into the shared array sDW_Standard_Res. Both subs follow the same
' path: check the dimensions, split the section into two leg rectangles, one added root-fillet
' piece and two subtracted toe pieces, sum areas and first moments to find the centroid, then
' build second moments from local terms plus parallel-axis terms. Results go to module-level
' state: sDW_Standard_Res from a fixed start slot, iDW_Standard_End as the last slot written, and
' the unrounded perimeter and area in dTC_Ua_mm and dTC_Aq_mm2. Invalid dimensions skip all of
' that and only set bDW_AutoCalc_Error.
Partial Module mdl_sysalio_calc

#Region "Berechnung L-Profile"
    ''' <summary>
    ''' Equal-leg version. Both legs have outer length dC_b_mm and thickness dC_t_mm. dC_r1_mm
    ''' rounds the inner corner and dC_r2_mm the two leg tips. iC_Dec is the number of decimals used
    ''' when results are rounded for output. All dimensions are in mm.
    ''' </summary>
    Sub Calc_Lg_mit_Radien(dC_b_mm As Decimal, dC_t_mm As Decimal, dC_r1_mm As Decimal, dC_r2_mm As Decimal, iC_Dec As Integer)

        ' Each piece gets its own locals, numbered 1 to 5. Pieces 1 and 2 are the leg rectangles,
        ' 3 is the root fillet, and 4 and 5 are the toe fillets. The same numbering runs through
        ' areas, first moments, offsets and second moments.
        Dim dC_l1_mm As Decimal, dC_Ua_mm As Decimal, dC_dr1_mm As Decimal, dC_dr2_mm As Decimal, dC_A1_mm2 As Decimal, dC_A2_mm2 As Decimal, dC_A3_mm2 As Decimal, dC_A4_mm2 As Decimal
        Dim dC_A5_mm2 As Decimal, dC_A_mm2 As Decimal, dC_A_cm2 As Decimal, dC_Ua_m As Decimal, dC_y1_mm As Decimal, dC_z1_mm As Decimal, dC_y2_mm As Decimal, dC_z2_mm As Decimal
        Dim dC_y3_mm As Decimal, dC_z3_mm As Decimal, dC_y4_mm As Decimal, dC_z4_mm As Decimal, dC_y5_mm As Decimal, dC_z5_mm As Decimal, dC_Ay1_mm3 As Decimal, dC_Ay2_mm3 As Decimal
        Dim dC_Ay3_mm3 As Decimal, dC_Ay4_mm3 As Decimal, dC_Ay5_mm3 As Decimal, dC_Az1_mm3 As Decimal, dC_Az2_mm3 As Decimal, dC_Az3_mm3 As Decimal, dC_Az4_mm3 As Decimal, dC_Az5_mm3 As Decimal
        Dim dC_SAy_mm3 As Decimal, dC_SAz_mm3 As Decimal, dC_ey1_mm As Decimal, dC_ey2_mm As Decimal, dC_ez1_mm As Decimal, dC_ez2_mm As Decimal, dC_eu_mm As Decimal, dC_Diag_r2_mm As Decimal
        Dim dC_v_mm As Decimal, dC_e_half_mm As Decimal, dC_dy1_mm As Decimal, dC_dy2_mm As Decimal, dC_dy3_mm As Decimal, dC_dy4_mm As Decimal, dC_dy5_mm As Decimal, dC_dz1_mm As Decimal
        Dim dC_dz2_mm As Decimal, dC_dz3_mm As Decimal, dC_dz4_mm As Decimal, dC_dz5_mm As Decimal, dC_Iy1_mm4 As Decimal, dC_Iz1_mm4 As Decimal, dC_Iy2_mm4 As Decimal, dC_Iz2_mm4 As Decimal
        Dim dC_Ir1_mm4 As Decimal, dC_Ir2_mm4 As Decimal, dC_Iy0_mm4 As Decimal, dC_Iz0_mm4 As Decimal, dC_Sz1_mm4 As Decimal, dC_Sz2_mm4 As Decimal, dC_Sz3_mm4 As Decimal, dC_Sz4_mm4 As Decimal
        Dim dC_Sz5_mm4 As Decimal, dC_Sy1_mm4 As Decimal, dC_Sy2_mm4 As Decimal, dC_Sy3_mm4 As Decimal, dC_Sy4_mm4 As Decimal, dC_Sy5_mm4 As Decimal, dC_Sz_mm4 As Decimal, dC_Sy_mm4 As Decimal
        Dim dC_Iy_mm4 As Decimal, dC_Iz_mm4 As Decimal, dC_Iy_cm4 As Decimal, dC_iy_mm As Decimal, dC_Ip_cm4 As Decimal, dC_Ip_mm4 As Decimal, dC_ip_mm As Decimal, dC_Wy_cm3 As Decimal

        ' Only exact zero is rejected here. A negative dimension gets through unless it makes one
        ' of the later comparisons fail. Any failure jumps to WriteError, so no result slot or
        ' stored value is touched.
        If dC_b_mm = 0 Then GoTo WriteError
        If dC_t_mm = 0 Then GoTo WriteError
        If dC_r1_mm = 0 Then GoTo WriteError
        If dC_r2_mm = 0 Then GoTo WriteError
        ' The tip radius may not exceed the thickness, because dC_t_mm - dC_r2_mm in the perimeter
        ' is the straight part left at each leg end.
        If dC_r2_mm > dC_t_mm Then GoTo WriteError

        ' dC_l1_mm is a leg's inner length, measured from the inside face of the other leg. With b
        ' = 50 and t = 5 it is 45.
        dC_l1_mm = dC_b_mm - dC_t_mm
        If dC_l1_mm <= 0 Then GoTo WriteError
        ' Both radii must fit along the inner length b - t. Otherwise 2 * (dC_l1_mm - r1 - r2) in
        ' the perimeter turns negative.
        If dC_l1_mm < (dC_r1_mm + dC_r2_mm) Then GoTo WriteError

        ' The terms are two outer faces of length b, two leg ends shortened by r2, two inner faces
        ' shortened by both radii, a quarter arc of r1 and two quarter arcs of r2. With b = 50, t
        ' = 5, r1 = 6 and r2 = 3 this gives 100 + 4 + 72 + 9.42 + 9.42 = 194.85 mm. Math.PI is
        ' Double, so the sum is converted to Decimal on assignment.
        dC_Ua_mm = (2 * dC_b_mm) + (2 * (dC_t_mm - dC_r2_mm)) + (2 * (dC_l1_mm - dC_r1_mm - dC_r2_mm)) + (Math.PI * dC_r1_mm / 2.0) + (Math.PI * dC_r2_mm)
        ' The fillet area formulas below are written with these diameters instead of the radii.
        dC_dr1_mm = 2 * dC_r1_mm
        dC_dr2_mm = 2 * dC_r2_mm

        ' A1 is the whole b-by-t leg including the corner square. A2 is only the remaining l1-by-t
        ' part of the other leg, so the corner square is counted once.
        dC_A1_mm2 = dC_b_mm * dC_t_mm
        dC_A2_mm2 = dC_t_mm * dC_l1_mm
        ' (2r)² minus 0.7853981633974483 times (2r)², divided by 4, leaves r² times 0.2146. The r1
        ' area is added here. The two r2 areas are subtracted through the negative dC_A4_mm2 and
        ' dC_A5_mm2. For r1 = 6 this gives 7.73 mm².
        dC_A3_mm2 = (dC_dr1_mm ^ 2 - 0.7853981633974483 * dC_dr1_mm ^ 2) / 4
        ' The factor -1 makes both toe pieces negative. Every later sum of areas, first moments
        ' and parallel-axis terms therefore subtracts them without a separate minus sign.
        dC_A4_mm2 = ((dC_dr2_mm ^ 2 - 0.7853981633974483 * dC_dr2_mm ^ 2) / 4) * -1
        dC_A5_mm2 = dC_A4_mm2
        ' With the example dimensions: 250 + 225 + 7.73 - 1.93 - 1.93 = 478.86 mm², which gives
        ' 4.79 cm² in dC_A_cm2.
        dC_A_mm2 = (dC_A1_mm2 + dC_A2_mm2 + dC_A3_mm2 + dC_A4_mm2 + dC_A5_mm2)

        ' This converts mm² to cm². dC_Ua_m is the perimeter in m.
        dC_A_cm2 = dC_A_mm2 / 100
        dC_Ua_m = dC_Ua_mm / 1000

        ' Each yN/zN pair is the centroid of piece N, measured from the outer corner, with y along
        ' the first leg and z along the second. With b = 50 and t = 5, piece 1 sits at (25, 2.5)
        ' and piece 2 at (2.5, 27.5).
        dC_y1_mm = dC_b_mm / 2
        dC_z1_mm = dC_t_mm / 2
        dC_y2_mm = dC_t_mm / 2
        dC_z2_mm = (dC_l1_mm / 2) + dC_t_mm
        ' The fillet pieces sit d_Faktor_e_Hohlkehle times their radius away from corner lines.
        ' The root piece lies beyond the inner faces at t, and each toe piece lies back from its
        ' leg's tip corner, at (b, t) or at (t, b).
        dC_y3_mm = dC_t_mm + (d_Faktor_e_Hohlkehle * dC_r1_mm)
        dC_z3_mm = dC_t_mm + (d_Faktor_e_Hohlkehle * dC_r1_mm)
        dC_y4_mm = dC_b_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        dC_z4_mm = dC_t_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        dC_y5_mm = dC_t_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        dC_z5_mm = dC_b_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)

        ' These are first moments about the two outer faces. Because A4 and A5 are negative, the
        ' toe pieces reduce them.
        dC_Ay1_mm3 = dC_A1_mm2 * dC_y1_mm
        dC_Ay2_mm3 = dC_A2_mm2 * dC_y2_mm
        dC_Ay3_mm3 = dC_A3_mm2 * dC_y3_mm
        dC_Ay4_mm3 = dC_A4_mm2 * dC_y4_mm
        dC_Ay5_mm3 = dC_A5_mm2 * dC_y5_mm

        dC_Az1_mm3 = dC_A1_mm2 * dC_z1_mm
        dC_Az2_mm3 = dC_A2_mm2 * dC_z2_mm
        dC_Az3_mm3 = dC_A3_mm2 * dC_z3_mm
        dC_Az4_mm3 = dC_A4_mm2 * dC_z4_mm
        dC_Az5_mm3 = dC_A5_mm2 * dC_z5_mm

        dC_SAy_mm3 = (dC_Ay1_mm3 + dC_Ay2_mm3 + dC_Ay3_mm3 + dC_Ay4_mm3 + dC_Ay5_mm3)
        dC_SAz_mm3 = (dC_Az1_mm3 + dC_Az2_mm3 + dC_Az3_mm3 + dC_Az4_mm3 + dC_Az5_mm3)

        ' dC_ey1_mm and dC_ez1_mm are the centroid distances from the outer faces. dC_ey2_mm and
        ' dC_ez2_mm are the distances to the opposite edges.
        dC_ey1_mm = dC_SAy_mm3 / dC_A_mm2
        dC_ey2_mm = dC_b_mm - dC_ey1_mm
        dC_ez1_mm = dC_SAz_mm3 / dC_A_mm2
        ' Both legs are b long, so the far edge in z is also at b.
        dC_ez2_mm = dC_b_mm - dC_ez1_mm

        ' dC_ez1_mm times the square root of 2 measures along the diagonal from the outer corner.
        ' dC_e_half_mm is b divided by the square root of 2.
        dC_eu_mm = Math.Sqrt(2 * (dC_ez1_mm ^ 2))
        ' This is √2·r2 minus r2, about 0.414 times r2, or 1.24 mm for r2 = 3.
        dC_Diag_r2_mm = Math.Sqrt(2 * (dC_r2_mm ^ 2)) - dC_r2_mm
        ' (b + t)/√2 is written as the root of (b + t)²/2, which is 38.89 mm for b = 50 and t = 5.
        ' The diagonal centroid distance and the r2 term are then taken off it.
        dC_v_mm = Math.Sqrt(((dC_b_mm + dC_t_mm) ^ 2) / 2) - dC_eu_mm - dC_Diag_r2_mm
        dC_e_half_mm = Math.Sqrt(2 * (dC_b_mm ^ 2)) / 2

        ' These are the offsets of each piece's centroid from the section centroid. They are
        ' squared below, so their sign does not matter.
        dC_dy1_mm = dC_ey1_mm - dC_y1_mm
        dC_dy2_mm = dC_ey1_mm - dC_y2_mm
        dC_dy3_mm = dC_ey1_mm - dC_y3_mm
        dC_dy4_mm = dC_ey1_mm - dC_y4_mm
        dC_dy5_mm = dC_ey1_mm - dC_y5_mm

        dC_dz1_mm = dC_ez1_mm - dC_z1_mm
        dC_dz2_mm = dC_ez1_mm - dC_z2_mm
        dC_dz3_mm = dC_ez1_mm - dC_z3_mm
        dC_dz4_mm = dC_ez1_mm - dC_z4_mm
        dC_dz5_mm = dC_ez1_mm - dC_z5_mm

        ' These are the local moments of the leg rectangles about their own centroid axes. For the
        ' y values, the first leg uses t³ and the second uses l1³, and the z values swap them.
        dC_Iy1_mm4 = dC_b_mm * dC_t_mm ^ 3 / 12
        dC_Iz1_mm4 = dC_t_mm * dC_b_mm ^ 3 / 12
        dC_Iy2_mm4 = dC_t_mm * dC_l1_mm ^ 3 / 12
        dC_Iz2_mm4 = dC_l1_mm * dC_t_mm ^ 3 / 12
        ' Each fillet piece's own moment is the constant 0.007545115642 times r⁴, and the same
        ' value serves both axes.
        dC_Ir1_mm4 = 0.007545115642 * dC_r1_mm ^ 4
        dC_Ir2_mm4 = 0.007545115642 * dC_r2_mm ^ 4

        ' The root term is added once and the toe term subtracted twice, matching one A3 against
        ' the two negative areas A4 and A5.
        dC_Iy0_mm4 = dC_Iy1_mm4 + dC_Iy2_mm4 + dC_Ir1_mm4 - dC_Ir2_mm4 - dC_Ir2_mm4
        dC_Iz0_mm4 = dC_Iz1_mm4 + dC_Iz2_mm4 + dC_Ir1_mm4 - dC_Ir2_mm4 - dC_Ir2_mm4

        ' These are parallel-axis terms. The offsets along b (dC_dy1_mm to dC_dy5_mm) sum to
        ' dC_Sz_mm4 and those across b (dC_dz1_mm to dC_dz5_mm) sum to dC_Sy_mm4. dC_Iy_mm4 pairs
        ' dC_Sy_mm4 with dC_Iy0_mm4, the sum built on t³ of the b leg.
        dC_Sz1_mm4 = dC_A1_mm2 * dC_dy1_mm ^ 2
        dC_Sz2_mm4 = dC_A2_mm2 * dC_dy2_mm ^ 2
        dC_Sz3_mm4 = dC_A3_mm2 * dC_dy3_mm ^ 2
        ' A4 is negative, so this term and the next one lower dC_Sz_mm4 even though the squared
        ' offset is positive.
        dC_Sz4_mm4 = dC_A4_mm2 * dC_dy4_mm ^ 2
        dC_Sz5_mm4 = dC_A5_mm2 * dC_dy5_mm ^ 2

        dC_Sy1_mm4 = dC_A1_mm2 * dC_dz1_mm ^ 2
        dC_Sy2_mm4 = dC_A2_mm2 * dC_dz2_mm ^ 2
        dC_Sy3_mm4 = dC_A3_mm2 * dC_dz3_mm ^ 2
        dC_Sy4_mm4 = dC_A4_mm2 * dC_dz4_mm ^ 2
        dC_Sy5_mm4 = dC_A5_mm2 * dC_dz5_mm ^ 2

        dC_Sz_mm4 = dC_Sz1_mm4 + dC_Sz2_mm4 + dC_Sz3_mm4 + dC_Sz4_mm4 + dC_Sz5_mm4
        dC_Sy_mm4 = dC_Sy1_mm4 + dC_Sy2_mm4 + dC_Sy3_mm4 + dC_Sy4_mm4 + dC_Sy5_mm4

        dC_Iy_mm4 = dC_Iy0_mm4 + dC_Sy_mm4
        dC_Iz_mm4 = dC_Iz0_mm4 + dC_Sz_mm4

        ' This converts mm⁴ to cm⁴. dC_iy_mm stays in mm because it divides mm⁴ by mm².
        dC_Iy_cm4 = dC_Iy_mm4 / 10000

        ' Math.Sqrt takes a Double, so the Decimal quotient is widened and the root is narrowed
        ' back to Decimal on assignment.
        dC_iy_mm = Math.Sqrt(dC_Iy_mm4 / dC_A_mm2)

        ' Equal legs make the section symmetric about the diagonal, so the polar value is taken as
        ' twice dC_Iy_cm4.
        dC_Ip_cm4 = dC_Iy_cm4 + dC_Iy_cm4

        ' This goes back to mm⁴ so that dividing by dC_A_mm2 gives dC_ip_mm in mm.
        dC_Ip_mm4 = dC_Ip_cm4 * 10000

        dC_ip_mm = Math.Sqrt(dC_Ip_mm4 / dC_A_mm2)

        ' dC_Iy_cm4 is in cm⁴ and dC_ez2_mm in mm, so the factor 10 turns dC_ez2_mm into cm and the
        ' result into cm³. For example, 100 cm⁴ / 35 mm * 10 = 28.57 cm³.
        dC_Wy_cm3 = (dC_Iy_cm4 / dC_ez2_mm) * 10

        ' Each value is rounded to iC_Dec decimals and formatted with the invariant culture, so
        ' the decimal separator is a point whatever the current culture. Math.Round on Decimal
        ' rounds halves to even and throws if iC_Dec is outside 0 to 28.
        sDW_Standard_Res(5) = Math.Round(dC_l1_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(6) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(7) = Math.Round(dC_A_cm2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(8) = Math.Round(dC_Ua_m, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(9) = Math.Round(dC_ey1_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(10) = Math.Round(dC_ey2_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(11) = Math.Round(dC_ez1_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(12) = Math.Round(dC_ez2_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(13) = Math.Round(dC_eu_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(14) = Math.Round(dC_v_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(15) = Math.Round(dC_e_half_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(16) = Math.Round(dC_Iy_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(17) = Math.Round(dC_iy_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(18) = Math.Round(dC_Ip_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(19) = Math.Round(dC_ip_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(20) = Math.Round(dC_Wy_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        ' iDW_Standard_End marks the last slot written. Slots 5 to 20 hold the sixteen results in
        ' the order above.
        iDW_Standard_End = 20

        ' These keep unrounded values, and dC_A_cm2 * 100 restores the area in mm².
        dTC_Ua_mm = dC_Ua_mm
        dTC_Aq_mm2 = dC_A_cm2 * 100
        ' Exit Sub keeps the success path from falling through into WriteError.
        Exit Sub

WriteError:
        ' Only the flag is set. The earlier contents of sDW_Standard_Res, iDW_Standard_End,
        ' dTC_Ua_mm and dTC_Aq_mm2 stay as they were, and nothing in this sub clears the flag
        ' again.
        bDW_AutoCalc_Error = True

    End Sub

    ''' <summary>
    ''' Unequal-leg version. dC_a_mm is the outer length of the leg along z and dC_b_mm that of the
    ''' leg along y. The other parameters mean the same as in Calc_Lg_mit_Radien.
    ''' </summary>
    Sub Calc_Lu_mit_Radien(dC_a_mm As Decimal, dC_b_mm As Decimal, dC_t_mm As Decimal, dC_r1_mm As Decimal, dC_r2_mm As Decimal, iC_Dec As Integer)

        Dim dC_l1_mm As Decimal, dC_l2_mm As Decimal, dC_Ua_mm As Decimal, dC_dr1_mm As Decimal, dC_dr2_mm As Decimal, dC_A1_mm2 As Decimal, dC_A2_mm2 As Decimal, dC_A3_mm2 As Decimal
        Dim dC_A4_mm2 As Decimal, dC_A5_mm2 As Decimal, dC_A_mm2 As Decimal, dC_A_cm2 As Decimal, dC_Ua_m As Decimal, dC_y1_mm As Decimal, dC_z1_mm As Decimal, dC_y2_mm As Decimal
        Dim dC_z2_mm As Decimal, dC_y3_mm As Decimal, dC_z3_mm As Decimal, dC_y4_mm As Decimal, dC_z4_mm As Decimal, dC_y5_mm As Decimal, dC_z5_mm As Decimal, dC_Ay1_mm3 As Decimal
        Dim dC_Ay2_mm3 As Decimal, dC_Ay3_mm3 As Decimal, dC_Ay4_mm3 As Decimal, dC_Ay5_mm3 As Decimal, dC_Az1_mm3 As Decimal, dC_Az2_mm3 As Decimal, dC_Az3_mm3 As Decimal, dC_Az4_mm3 As Decimal
        Dim dC_Az5_mm3 As Decimal, dC_SAy_mm3 As Decimal, dC_SAz_mm3 As Decimal, dC_ey1_mm As Decimal, dC_ey2_mm As Decimal, dC_ez1_mm As Decimal, dC_ez2_mm As Decimal, dC_dy1_mm As Decimal
        Dim dC_dy2_mm As Decimal, dC_dy3_mm As Decimal, dC_dy4_mm As Decimal, dC_dy5_mm As Decimal, dC_dz1_mm As Decimal, dC_dz2_mm As Decimal, dC_dz3_mm As Decimal, dC_dz4_mm As Decimal
        Dim dC_dz5_mm As Decimal, dC_Iy1_mm4 As Decimal, dC_Iz1_mm4 As Decimal, dC_Iy2_mm4 As Decimal, dC_Iz2_mm4 As Decimal, dC_Ir1_mm4 As Decimal, dC_Ir2_mm4 As Decimal, dC_Iy0_mm4 As Decimal
        Dim dC_Iz0_mm4 As Decimal, dC_Sz1_mm4 As Decimal, dC_Sz2_mm4 As Decimal, dC_Sz3_mm4 As Decimal, dC_Sz4_mm4 As Decimal, dC_Sz5_mm4 As Decimal, dC_Sy1_mm4 As Decimal, dC_Sy2_mm4 As Decimal
        Dim dC_Sy3_mm4 As Decimal, dC_Sy4_mm4 As Decimal, dC_Sy5_mm4 As Decimal, dC_Sz_mm4 As Decimal, dC_Sy_mm4 As Decimal, dC_Iy_mm4 As Decimal, dC_Iz_mm4 As Decimal, dC_Iy_cm4 As Decimal
        Dim dC_Iz_cm4 As Decimal, dC_iy_mm As Decimal, dC_iz_mm As Decimal, dC_Ip_cm4 As Decimal, dC_Ip_mm4 As Decimal, dC_ip_mm As Decimal, dC_Wy_cm3 As Decimal, dC_Wz_cm3 As Decimal

        ' These are the same zero and tip-radius checks as in the equal-leg sub. The fit check
        ' below then runs separately for each leg's inner length.
        If dC_a_mm = 0 Then GoTo WriteError
        If dC_b_mm = 0 Then GoTo WriteError
        If dC_t_mm = 0 Then GoTo WriteError
        If dC_r1_mm = 0 Then GoTo WriteError
        If dC_r2_mm = 0 Then GoTo WriteError
        If dC_r2_mm > dC_t_mm Then GoTo WriteError

        ' dC_l1_mm is the inner length of the a leg and dC_l2_mm that of the b leg. Each must have
        ' room for both radii.
        dC_l1_mm = dC_a_mm - dC_t_mm
        If dC_l1_mm <= 0 Then GoTo WriteError
        If dC_l1_mm < (dC_r1_mm + dC_r2_mm) Then GoTo WriteError

        dC_l2_mm = dC_b_mm - dC_t_mm
        If dC_l2_mm <= 0 Then GoTo WriteError
        If dC_l2_mm < (dC_r1_mm + dC_r2_mm) Then GoTo WriteError

        ' Each outer face and each inner face now appears once with its own length. With a = 60, b
        ' = 40, t = 5, r1 = 6 and r2 = 3 this gives 60 + 40 + 4 + 46 + 26 + 18.85 = 194.85 mm.
        dC_Ua_mm = (dC_a_mm + dC_b_mm + (2 * (dC_t_mm - dC_r2_mm)) + (dC_l1_mm - dC_r1_mm - dC_r2_mm) + (dC_l2_mm - dC_r1_mm - dC_r2_mm)) +
        (Math.PI * dC_r1_mm / 2) + (Math.PI * dC_r2_mm)
        dC_dr1_mm = 2 * dC_r1_mm
        dC_dr2_mm = 2 * dC_r2_mm

        ' The b leg takes the full b-by-t rectangle and the a leg only its l1-by-t remainder. With
        ' the numbers above, A1 = 200 and A2 = 275 mm². dC_l2_mm enters only the checks, the
        ' perimeter and the output.
        dC_A1_mm2 = dC_b_mm * dC_t_mm
        dC_A2_mm2 = dC_t_mm * dC_l1_mm
        dC_A3_mm2 = (dC_dr1_mm ^ 2 - 0.7853981633974483 * dC_dr1_mm ^ 2) / 4
        dC_A4_mm2 = ((dC_dr2_mm ^ 2 - 0.7853981633974483 * dC_dr2_mm ^ 2) / 4) * -1
        dC_A5_mm2 = dC_A4_mm2
        dC_A_mm2 = dC_A1_mm2 + dC_A2_mm2 + dC_A3_mm2 + dC_A4_mm2 + dC_A5_mm2

        dC_A_cm2 = dC_A_mm2 / 100
        dC_Ua_m = dC_Ua_mm / 1000
        dC_y1_mm = dC_b_mm / 2
        dC_z1_mm = dC_t_mm / 2
        dC_y2_mm = dC_t_mm / 2
        dC_z2_mm = (dC_l1_mm / 2) + dC_t_mm
        dC_y3_mm = dC_t_mm + (d_Faktor_e_Hohlkehle * dC_r1_mm)
        dC_z3_mm = dC_t_mm + (d_Faktor_e_Hohlkehle * dC_r1_mm)
        ' The first toe piece stays at the tip of the b leg, so its y position uses b.
        dC_y4_mm = dC_b_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        dC_z4_mm = dC_t_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        dC_y5_mm = dC_t_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        ' The second end radius sits at the tip of the a leg, so its position along a uses a, not
        ' b.
        dC_z5_mm = dC_a_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        dC_Ay1_mm3 = dC_A1_mm2 * dC_y1_mm
        dC_Ay2_mm3 = dC_A2_mm2 * dC_y2_mm
        dC_Ay3_mm3 = dC_A3_mm2 * dC_y3_mm
        dC_Ay4_mm3 = dC_A4_mm2 * dC_y4_mm
        dC_Ay5_mm3 = dC_A5_mm2 * dC_y5_mm

        dC_Az1_mm3 = dC_A1_mm2 * dC_z1_mm
        dC_Az2_mm3 = dC_A2_mm2 * dC_z2_mm
        dC_Az3_mm3 = dC_A3_mm2 * dC_z3_mm
        dC_Az4_mm3 = dC_A4_mm2 * dC_z4_mm
        dC_Az5_mm3 = dC_A5_mm2 * dC_z5_mm

        dC_SAy_mm3 = dC_Ay1_mm3 + dC_Ay2_mm3 + dC_Ay3_mm3 + dC_Ay4_mm3 + dC_Ay5_mm3
        dC_SAz_mm3 = dC_Az1_mm3 + dC_Az2_mm3 + dC_Az3_mm3 + dC_Az4_mm3 + dC_Az5_mm3

        ' ey2 measures to the tip of the b leg and ez2 to the tip of the a leg, so each modulus
        ' below uses the far edge of its own axis.
        dC_ey1_mm = dC_SAy_mm3 / dC_A_mm2
        dC_ey2_mm = dC_b_mm - dC_ey1_mm
        dC_ez1_mm = dC_SAz_mm3 / dC_A_mm2
        dC_ez2_mm = dC_a_mm - dC_ez1_mm
        dC_dy1_mm = dC_ey1_mm - dC_y1_mm
        dC_dy2_mm = dC_ey1_mm - dC_y2_mm
        dC_dy3_mm = dC_ey1_mm - dC_y3_mm
        dC_dy4_mm = dC_ey1_mm - dC_y4_mm
        dC_dy5_mm = dC_ey1_mm - dC_y5_mm
        dC_dz1_mm = dC_ez1_mm - dC_z1_mm
        dC_dz2_mm = dC_ez1_mm - dC_z2_mm
        dC_dz3_mm = dC_ez1_mm - dC_z3_mm
        dC_dz4_mm = dC_ez1_mm - dC_z4_mm
        dC_dz5_mm = dC_ez1_mm - dC_z5_mm
        ' These are the same local rectangle formulas as in the equal-leg sub, with l1 = a - t as
        ' the a leg's inner length.
        dC_Iy1_mm4 = dC_b_mm * dC_t_mm ^ 3 / 12
        dC_Iz1_mm4 = dC_t_mm * dC_b_mm ^ 3 / 12
        dC_Iy2_mm4 = dC_t_mm * dC_l1_mm ^ 3 / 12
        dC_Iz2_mm4 = dC_l1_mm * dC_t_mm ^ 3 / 12
        dC_Ir1_mm4 = 0.007545115642 * dC_r1_mm ^ 4
        dC_Ir2_mm4 = 0.007545115642 * dC_r2_mm ^ 4
        dC_Iy0_mm4 = dC_Iy1_mm4 + dC_Iy2_mm4 + dC_Ir1_mm4 - dC_Ir2_mm4 - dC_Ir2_mm4
        dC_Iz0_mm4 = dC_Iz1_mm4 + dC_Iz2_mm4 + dC_Ir1_mm4 - dC_Ir2_mm4 - dC_Ir2_mm4

        ' Here both parallel-axis sums are used, each built from the offsets across its own axis.
        dC_Sz1_mm4 = dC_A1_mm2 * dC_dy1_mm ^ 2
        dC_Sz2_mm4 = dC_A2_mm2 * dC_dy2_mm ^ 2
        dC_Sz3_mm4 = dC_A3_mm2 * dC_dy3_mm ^ 2
        dC_Sz4_mm4 = dC_A4_mm2 * dC_dy4_mm ^ 2
        dC_Sz5_mm4 = dC_A5_mm2 * dC_dy5_mm ^ 2

        dC_Sy1_mm4 = dC_A1_mm2 * dC_dz1_mm ^ 2
        dC_Sy2_mm4 = dC_A2_mm2 * dC_dz2_mm ^ 2
        dC_Sy3_mm4 = dC_A3_mm2 * dC_dz3_mm ^ 2
        dC_Sy4_mm4 = dC_A4_mm2 * dC_dz4_mm ^ 2
        dC_Sy5_mm4 = dC_A5_mm2 * dC_dz5_mm ^ 2

        dC_Sz_mm4 = dC_Sz1_mm4 + dC_Sz2_mm4 + dC_Sz3_mm4 + dC_Sz4_mm4 + dC_Sz5_mm4
        dC_Sy_mm4 = dC_Sy1_mm4 + dC_Sy2_mm4 + dC_Sy3_mm4 + dC_Sy4_mm4 + dC_Sy5_mm4

        ' dC_Iy_mm4 is the moment about the axis parallel to b and dC_Iz_mm4 the one parallel to a.
        ' The legs differ, so both are needed.
        dC_Iy_mm4 = dC_Iy0_mm4 + dC_Sy_mm4
        dC_Iz_mm4 = dC_Iz0_mm4 + dC_Sz_mm4

        dC_Iy_cm4 = dC_Iy_mm4 / 10000
        dC_Iz_cm4 = dC_Iz_mm4 / 10000

        dC_iy_mm = Math.Sqrt(dC_Iy_mm4 / dC_A_mm2)
        dC_iz_mm = Math.Sqrt(dC_Iz_mm4 / dC_A_mm2)

        ' With unequal legs, the polar value is the sum of both axis moments rather than twice one
        ' of them.
        dC_Ip_cm4 = dC_Iy_cm4 + dC_Iz_cm4

        dC_Ip_mm4 = dC_Ip_cm4 * 10000

        dC_ip_mm = Math.Sqrt(dC_Ip_mm4 / dC_A_mm2)

        ' Each modulus divides by the distance to the opposite edge on its own axis (dC_ez2_mm =
        ' a - dC_ez1_mm for dC_Iy_cm4, dC_ey2_mm = b - dC_ey1_mm for dC_Iz_cm4). The factor 10
        ' converts that distance to cm.
        dC_Wy_cm3 = (dC_Iy_cm4 / dC_ez2_mm) * 10
        dC_Wz_cm3 = (dC_Iz_cm4 / dC_ey2_mm) * 10

        ' Results start at slot 6, one higher than in Calc_Lg_mit_Radien. They add l2, Iz, iz and
        ' Wz and leave out the three diagonal values, giving seventeen slots up to 22.
        sDW_Standard_Res(6) = Math.Round(dC_l1_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(7) = Math.Round(dC_l2_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(8) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(9) = Math.Round(dC_A_cm2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(10) = Math.Round(dC_Ua_m, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(11) = Math.Round(dC_ey1_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(12) = Math.Round(dC_ey2_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(13) = Math.Round(dC_ez1_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(14) = Math.Round(dC_ez2_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(15) = Math.Round(dC_Iy_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(16) = Math.Round(dC_Iz_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(17) = Math.Round(dC_iy_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(18) = Math.Round(dC_iz_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(19) = Math.Round(dC_Ip_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(20) = Math.Round(dC_ip_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(21) = Math.Round(dC_Wy_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(22) = Math.Round(dC_Wz_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        iDW_Standard_End = 22

        dTC_Ua_mm = dC_Ua_mm
        dTC_Aq_mm2 = dC_A_cm2 * 100
        Exit Sub

WriteError:
        ' As in the equal-leg sub, only the flag is set, and all outputs keep their earlier
        ' values.
        bDW_AutoCalc_Error = True

    End Sub
#End Region

End Module
