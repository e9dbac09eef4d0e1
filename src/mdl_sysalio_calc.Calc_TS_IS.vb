' Computes cross-section properties from outer dimensions in millimetres for three profile shapes:
' a T-section with one flange, an I-section with square corners, and an I-section with root
' fillets of radius r. Each routine first checks the dimensions, then derives area, perimeter,
' edge distances, second moments, radii of gyration and section moduli. It writes them as rounded
' invariant-culture strings into consecutive slots of the shared sDW_Standard_Res array and stores
' the last slot used in iDW_Standard_End. dTC_Ua_mm and dTC_Aq_mm2 receive perimeter and area in
' mm units. Invalid input only sets bDW_AutoCalc_Error and returns, so results from an earlier
' call stay in place.
Imports System.Globalization

Partial Module mdl_sysalio_calc

#Region "Calc_TS_H"

    Public Sub Calc_TS(dC_h_mm As Decimal, dC_b_mm As Decimal, dC_tw_mm As Decimal, dC_tf_mm As Decimal, iC_Dec As Integer)

        ' Only zero is rejected here; a negative dimension gets past this check and is caught
        ' below only if it makes hi or bti non-positive. These routines set the flag to True but
        ' never clear it.
        If dC_h_mm = 0 OrElse dC_b_mm = 0 OrElse dC_tw_mm = 0 OrElse dC_tf_mm = 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        ' Web height below the single flange, e.g. h=100, tf=10 gives 90.
        Dim dhi As Decimal = dC_h_mm - dC_tf_mm
        If dhi <= 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        ' Flange outstand on each side of the web, so any web at least as wide as the flange is
        ' rejected.
        Dim dbti As Decimal = (dC_b_mm - dC_tw_mm) / 2
        If dbti <= 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        Dim db As Decimal = (dC_b_mm - dC_tw_mm)
        ' The outline perimeter reduces to 2h+2b because the flange undersides, flange edges and
        ' web sides cancel out to that sum; e.g. h=b=100 gives 400 mm.
        Dim du As Decimal = (dC_h_mm + dC_h_mm + dC_b_mm + dC_b_mm)
        ' Web plus full flange in mm², divided by 100 for cm²; with h=b=100, tw=tf=10 this is
        ' (900+1000)/100 = 19 cm².
        Dim dAq_cm2 As Decimal = ((dhi * dC_tw_mm) + (dC_b_mm * dC_tf_mm)) / 100
        Dim dUa_m As Decimal = du / 1000

        ' Centroid measured from the outer flange face: full-height web strip plus the two
        ' outstands, first moment over area. Example: (10*100² + 90*10²)/(1000+900)/2 ≈ 28.68 mm.
        Dim dzs_mm As Decimal = ((dC_tw_mm * (dC_h_mm ^ 2)) + (db * (dC_tf_mm ^ 2))) / ((dC_tw_mm * dC_h_mm) + (db * dC_tf_mm)) / 2
        ' Distance from the centroid to the web tip, the far fibre used for the section modulus
        ' below.
        Dim dzv_mm As Decimal = dC_h_mm - dzs_mm

        Dim dez_mm As Decimal = dC_b_mm / 2
        ' Second moment about the flange face (sum of b·h³/3 terms), shifted to the centroid by
        ' subtracting A·zs². The example gives (3363333 − 1900·28.68²)/10000 ≈ 180 cm⁴.
        Dim dIy_cm4 As Decimal = (((dC_tw_mm * (dC_h_mm ^ 3)) + (db * (dC_tf_mm ^ 3))) / 3 - ((dC_tw_mm * dC_h_mm) + (db * dC_tf_mm)) * (dzs_mm ^ 2)) / 10000
        ' Flange and web rectangles both lie on the vertical symmetry axis, so their b·h³/12 terms
        ' simply add.
        Dim dIz_cm4 As Decimal = ((dC_tf_mm * (dC_b_mm ^ 3)) + (dhi * (dC_tw_mm ^ 3))) / 12 / 10000

        ' Area and inertias go back to mm² and mm⁴ so the square roots below return radii in mm;
        ' the ^ operator and Math.Sqrt work in Double, and the result is narrowed back to Decimal
        ' on assignment.
        Dim dAqxI As Decimal = dAq_cm2 * 100
        Dim dIy_mm4 As Decimal = dIy_cm4 * 10000
        Dim dIz_mm4 As Decimal = dIz_cm4 * 10000

        Dim dIyxAqd As Decimal = Math.Sqrt(dIy_mm4 / dAqxI)
        Dim dIzxAqd As Decimal = Math.Sqrt(dIz_mm4 / dAqxI)

        Dim dIyz_cm4 As Decimal = dIy_cm4 + dIz_cm4
        Dim dIyz_mm4 As Decimal = dIyz_cm4 * 10000

        ' Polar radius of gyration from the sum of both axis inertias.
        Dim dIo_mm As Decimal = Math.Sqrt(dIyz_mm4 / dAqxI)

        ' cm⁴ divided by mm, times 10, gives cm³; the example yields 180/71.32*10 ≈ 25.2 cm³.
        Dim dWyoben_cm3 As Decimal = (dIy_cm4 / dzv_mm) * 10
        ' Iz divided by the half flange width b/2, with the mm³ result divided by 1000 for cm³.
        Dim dWALTernst_cm3 As Decimal = ((dC_tf_mm * (dC_b_mm ^ 3)) + (dhi * (dC_tw_mm ^ 3))) / 6 / dC_b_mm / 1000
        Dim dIw_cm6 As Decimal = 0.37333333333333335 * ((dC_b_mm * (dC_tf_mm ^ 3)) + (dhi * (dC_tw_mm ^ 3))) / 10000
        ' Larger of web and flange thickness, used as the divisor on the next line.
        Dim dtr_mm As Decimal = dC_tw_mm
        If dC_tf_mm > dC_tw_mm Then dtr_mm = dC_tf_mm
        Dim diyuru_cm4 As Decimal = (10 * dIw_cm6) / dtr_mm

        ' Math.Round on Decimal uses banker's rounding by default and accepts only 0 to 28
        ' decimals; InvariantCulture keeps a period as decimal separator regardless of locale.
        sDW_Standard_Res(5) = Math.Round(dhi, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(6) = Math.Round(dbti, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(7) = Math.Round(du, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(8) = Math.Round(dAq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(9) = Math.Round(dUa_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(10) = Math.Round(dez_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(11) = Math.Round(dzs_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(12) = Math.Round(dzv_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(13) = Math.Round(dIy_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(14) = Math.Round(dIz_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(15) = Math.Round(dIyxAqd, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(16) = Math.Round(dIzxAqd, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(17) = Math.Round(dIyz_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(18) = Math.Round(dIo_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(19) = Math.Round(dWyoben_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(20) = Math.Round(dWALTernst_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(21) = Math.Round(dIw_cm6, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(22) = Math.Round(diyuru_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        ' Last slot written, so readers know where this shape's results stop (22 here, 21 for
        ' Calc_IS).
        iDW_Standard_End = 22

        ' Perimeter stays in mm and area is converted back to mm² for consumers of these shared
        ' fields.
        dTC_Ua_mm = du
        dTC_Aq_mm2 = dAq_cm2 * 100

    End Sub

    Public Sub Calc_IS(dC_h_mm As Decimal, dC_b_mm As Decimal, dC_tw_mm As Decimal, dC_tf_mm As Decimal, iC_Dec As Integer)

        If dC_h_mm = 0 OrElse dC_b_mm = 0 OrElse dC_tw_mm = 0 OrElse dC_tf_mm = 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        ' Clear web height between two flanges; e.g. h=200, tf=10 gives 180.
        Dim dhi As Decimal = dC_h_mm - dC_tf_mm - dC_tf_mm
        If dhi <= 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        Dim dbti As Decimal = (dC_b_mm - dC_tw_mm) / 2
        If dbti <= 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        Dim db As Decimal = (dC_b_mm - dC_tw_mm)
        ' Outline perimeter: two flange outer faces, four flange edges and inner faces, and two
        ' web sides. Example: h=200, b=100, tw=6 gives 788 mm.
        Dim du As Decimal = 2 * dC_h_mm + 4 * dC_b_mm - 2 * dC_tw_mm
        Dim dAq_cm2 As Decimal = ((dhi * dC_tw_mm) + 2 * dC_b_mm * dC_tf_mm) / 100
        Dim dUa_m As Decimal = du / 1000

        Dim dezs_mm As Decimal = dC_b_mm / 2
        Dim dezb_mm As Decimal = dC_h_mm / 2
        ' Bounding rectangle minus the two side cut-outs beside the web. Example: (100·200³ −
        ' 94·180³)/12 ≈ 2098.3 cm⁴.
        Dim dIy_cm4 As Decimal = ((dC_b_mm * (dC_h_mm ^ 3)) - (db * (dhi ^ 3))) / 12 / 10000
        Dim dIz_cm4 As Decimal = ((2 * dC_tf_mm * (dC_b_mm ^ 3)) + ((dhi) * (dC_tw_mm ^ 3))) / 12 / 10000

        Dim dAqxI As Decimal = dAq_cm2 * 100
        Dim dIy_mm4 As Decimal = dIy_cm4 * 10000
        Dim dIz_mm4 As Decimal = dIz_cm4 * 10000

        Dim dIyxAqd As Decimal = Math.Sqrt(dIy_mm4 / dAqxI)
        Dim dIzxAqd As Decimal = Math.Sqrt(dIz_mm4 / dAqxI)

        Dim dIyz_cm4 As Decimal = dIy_cm4 + dIz_cm4
        Dim dIyz_mm4 As Decimal = dIyz_cm4 * 10000

        Dim dIo_mm As Decimal = Math.Sqrt(dIyz_mm4 / dAqxI)

        ' Symmetric shape, so the extreme fibre sits at h/2 (and b/2 for Wz); the example gives
        ' 2098.3/100*10 ≈ 209.8 cm³.
        Dim dWybig_cm3 As Decimal = (dIy_cm4 / dezb_mm) * 10
        Dim dWzbig_cm3 As Decimal = (dIz_cm4 / dezs_mm) * 10
        Dim dIw_cm6 As Decimal = 0.43333333333333335 * ((2 * dC_b_mm * (dC_tf_mm ^ 3)) + (dhi * (dC_tw_mm ^ 3))) / 10000
        Dim dtr_mm As Decimal = dC_tw_mm
        If dC_tf_mm > dC_tw_mm Then dtr_mm = dC_tf_mm
        Dim diyuru_cm4 As Decimal = (10 * dIw_cm6) / dtr_mm

        sDW_Standard_Res(5) = Math.Round(dhi, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(6) = Math.Round(dbti, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(7) = Math.Round(du, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(8) = Math.Round(dAq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(9) = Math.Round(dUa_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(10) = Math.Round(dezs_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(11) = Math.Round(dezb_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(12) = Math.Round(dIy_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(13) = Math.Round(dIz_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(14) = Math.Round(dIyxAqd, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(15) = Math.Round(dIzxAqd, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(16) = Math.Round(dIyz_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(17) = Math.Round(dIo_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(18) = Math.Round(dWybig_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(19) = Math.Round(dWzbig_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(20) = Math.Round(dIw_cm6, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(21) = Math.Round(diyuru_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        iDW_Standard_End = 21

        dTC_Ua_mm = du
        dTC_Aq_mm2 = dAq_cm2 * 100

    End Sub

    ''' <summary>
    ''' Same I-section as Calc_IS but with four root fillets of radius r between web and flanges,
    ''' which adds extra area and inertia and two more geometry checks.
    ''' </summary>
    Public Sub Calc_IS_R(dC_h_mm As Decimal, dC_b_mm As Decimal, dC_tw_mm As Decimal, dC_tf_mm As Decimal, dC_r_mm As Decimal, iC_Dec As Integer)

        If dC_h_mm = 0 OrElse dC_b_mm = 0 OrElse dC_tw_mm = 0 OrElse dC_tf_mm = 0 OrElse dC_r_mm = 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        Dim d2r_mm As Decimal = dC_r_mm + dC_r_mm

        Dim dhi As Decimal = dC_h_mm - dC_tf_mm - dC_tf_mm
        If dhi <= 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        Dim dbti As Decimal = (dC_b_mm - dC_tw_mm) / 2
        If dbti <= 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        Dim db As Decimal = (dC_b_mm - dC_tw_mm)

        ' Straight part of the web between the fillets; it must stay positive, so 2r must be less
        ' than hi.
        Dim dhir_mm As Decimal = dhi - 2 * dC_r_mm
        If dhir_mm <= 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        ' Straight part of each flange outstand beyond a fillet.
        Dim dbi As Decimal = dbti - dC_r_mm
        If dbi <= 0 Then
            bDW_AutoCalc_Error = True
            Exit Sub
        End If

        ' 2(h−2r) covers both the straight web faces and the four flange tips, 4(bti−r) the
        ' straight flange undersides, and π·2r the four quarter-circle arcs.
        Dim du As Decimal = 2 * (dC_h_mm - (2 * dC_r_mm)) + 4 * (dbti - dC_r_mm) + 2 * dC_b_mm + Math.PI * d2r_mm
        ' The added term 4r² − πr² is the area of the four fillets, each a square r×r minus a
        ' quarter circle.
        Dim dAq_cm2 As Decimal = (((dhi * dC_tw_mm) + 2 * dC_b_mm * dC_tf_mm) + ((d2r_mm * d2r_mm) - (Math.PI / 4 * (d2r_mm ^ 2)))) / 100
        Dim dUa_m As Decimal = du / 1000

        Dim dezs_mm As Decimal = dC_b_mm / 2
        Dim dezb_mm As Decimal = dC_h_mm / 2
        ' Fixed factor times r⁴, added once per fillet to both inertias below; it stays in mm⁴
        ' despite the suffix.
        Dim dA0_cm2 As Decimal = 0.007545115642 * (dC_r_mm ^ 4)
        Dim dAr_cm2 As Decimal = ((d2r_mm * d2r_mm) - (Math.PI / 4 * (d2r_mm ^ 2))) / 4

        ' Lever arms from the fillet to each centroidal axis; d_Faktor_e_Hohlkehle scales r to
        ' place the fillet's own centroid.
        Dim d1 As Decimal = (dhi / 2) - (d_Faktor_e_Hohlkehle * dC_r_mm)
        Dim d2 As Decimal = (dC_tw_mm / 2) + (d_Faktor_e_Hohlkehle * dC_r_mm)

        ' Parallel-axis terms Ar·d², each added once per fillet.
        Dim dF1 As Decimal = (dAr_cm2 * d1) * d1
        Dim dF2 As Decimal = (dAr_cm2 * d2) * d2

        Dim dIy1_mm4 As Decimal = ((dC_b_mm * (dC_h_mm ^ 3)) - (db * (dhi ^ 3))) / 12
        Dim dIz1_mm4 As Decimal = ((2 * dC_tf_mm * (dC_b_mm ^ 3)) + ((dhi) * (dC_tw_mm ^ 3))) / 12

        ' Square-cornered I-section inertia plus four fillet contributions, each made of its own
        ' term and its shift term.
        Dim dIy0_mm4 As Decimal = dIy1_mm4 + (4 * dA0_cm2) + (4 * dF1)
        Dim dIz0_mm4 As Decimal = dIz1_mm4 + (4 * dA0_cm2) + (4 * dF2)

        Dim dIy_cm4 As Decimal = dIy0_mm4 / 10000
        Dim dIz_cm4 As Decimal = dIz0_mm4 / 10000

        Dim dAqxI As Decimal = dAq_cm2 * 100
        Dim dIy_mm4 As Decimal = dIy_cm4 * 10000
        Dim dIz_mm4 As Decimal = dIz_cm4 * 10000

        Dim dIyxAqd As Decimal = Math.Sqrt(dIy_mm4 / dAqxI)
        Dim dIzxAqd As Decimal = Math.Sqrt(dIz_mm4 / dAqxI)

        Dim dIyz_cm4 As Decimal = dIy_cm4 + dIz_cm4
        Dim dIyz_mm4 As Decimal = dIyz_cm4 * 10000

        Dim dIo_mm As Decimal = Math.Sqrt(dIyz_mm4 / dAqxI)

        Dim dWybig_cm3 As Decimal = (dIy_cm4 / dezb_mm) * 10
        Dim dWzbig_cm3 As Decimal = (dIz_cm4 / dezs_mm) * 10

        ' This layout starts at slot 6 and adds hir and bi, so slot numbers for the same quantity
        ' differ from Calc_IS.
        sDW_Standard_Res(6) = Math.Round(dhi, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(7) = Math.Round(dhir_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(8) = Math.Round(dbti, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(9) = Math.Round(dbi, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(10) = Math.Round(du, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(11) = Math.Round(dAq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(12) = Math.Round(dUa_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(13) = Math.Round(dezs_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(14) = Math.Round(dezb_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(15) = Math.Round(dIy_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(16) = Math.Round(dIz_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(17) = Math.Round(dIyxAqd, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(18) = Math.Round(dIzxAqd, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(19) = Math.Round(dIyz_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(20) = Math.Round(dIo_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(21) = Math.Round(dWybig_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(22) = Math.Round(dWzbig_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        iDW_Standard_End = 22

        dTC_Ua_mm = du
        dTC_Aq_mm2 = dAq_cm2 * 100

    End Sub

#End Region

End Module
