' Computes cross-section values for four bar shapes (solid square, hollow square, solid rectangle,
' hollow rectangle) from their dimensions in millimetres. Every routine follows the same path: it
' checks its inputs, derives each value in Decimal, rounds to iC_Dec places and writes
' invariant-culture strings into the shared array sDW_Standard_Res at fixed indexes. It then sets
' iDW_Standard_End to the last index written and stores the outer perimeter and area in dTC_Ua_mm
' and dTC_Aq_mm2. When the check fails, only bDW_AutoCalc_Error is set to True and the earlier
' results stay as they were. Option Strict Off lets the Double results of Math.Sqrt and ^ be
' assigned to Decimal variables without explicit conversion.
Option Strict Off
Option Explicit On
Partial Module mdl_sysalio_calc

    ''' <summary>
    ''' Solid square with side dC_a_mm. Only zero is rejected, so negative sides pass the check.
    ''' iC_Dec goes to Math.Round(Decimal, Integer), which accepts only 0 to 28 and rounds midpoints
    ''' to even.
    ''' </summary>
    Public Sub Calc_Vkt(dC_a_mm As Decimal, iC_Dec As Integer)

        ' Variablen

        Dim dC_d_mm As Decimal     ' Diagonale [mm]
        Dim dC_Ua_mm As Decimal    ' Umfang außen [mm]
        Dim dC_Aq_cm2 As Decimal   ' Querschnitt [cm2]
        Dim dC_Up_m As Decimal     ' Umfang außen [m]

        Dim dC_ZS_cm As Decimal
        Dim dC_YS_cm As Decimal

        Dim dC_I_cm4 As Decimal
        Dim dC_Iy_cm4 As Decimal
        Dim dC_Ip_cm4 As Decimal

        Dim dC_i_cm As Decimal
        Dim dC_it_cm As Decimal

        Dim dC_WX_cm3 As Decimal
        Dim dC_WXo_cm3 As Decimal

        Dim dC_AX_cm2 As Decimal

        Dim dC_IW_cm4 As Decimal
        Dim dC_WT_cm3 As Decimal

        ' BERECHNUNG

        If (dC_a_mm <> 0) Then      '   ggf. Berechnung

            ' Math.Sqrt(2) is a Double, so the product is computed in Double and narrowed back to
            ' Decimal. For a = 10 this gives 14.142….
            dC_d_mm = Math.Sqrt(2) * dC_a_mm
            dC_Ua_mm = dC_a_mm + dC_a_mm + dC_a_mm + dC_a_mm
            ' mm² divided by 100 gives cm², so a = 10 yields 1 cm².
            dC_Aq_cm2 = dC_a_mm * dC_a_mm / 100
            dC_Up_m = dC_Ua_mm / 1000

            dC_ZS_cm = dC_a_mm / 2

            ' a⁴/12 is in mm⁴, and dividing by 10000 converts it to cm⁴. For a = 10 this is 0.0833
            ' cm⁴. The same value is reused for Iy and doubled for Ip below.
            dC_I_cm4 = dC_a_mm * dC_a_mm * dC_a_mm * dC_a_mm / 12 / 10000

            dC_WX_cm3 = dC_a_mm * dC_a_mm * dC_a_mm / 6 / 1000

            dC_YS_cm = dC_d_mm / 2

            dC_Iy_cm4 = dC_I_cm4

            ' The result mixes Double and Decimal, so CDec narrows it explicitly. For a = 10 it is
            ' 0.1179 cm³, compared with 0.1667 cm³ for WX on the line above.
            dC_WXo_cm3 = CDec(Math.Sqrt(2) * dC_a_mm * dC_a_mm * dC_a_mm / 12 / 1000)

            ' sqrt of cm⁴/cm² gives cm, and the factor 10 converts it to mm. For a = 10:
            ' sqrt(0.0833 / 1) × 10 ≈ 2.887.
            dC_i_cm = (Math.Sqrt(dC_I_cm4 / dC_Aq_cm2)) * 10

            dC_Ip_cm4 = dC_I_cm4 + dC_I_cm4

            dC_it_cm = (Math.Sqrt(dC_Ip_cm4 / dC_Aq_cm2)) * 10

            dC_AX_cm2 = dC_a_mm * dC_a_mm * dC_a_mm / 4 / 1000

            ' The fixed factors 0.140833 and 0.20788 scale a⁴ and a³ directly, and the results are
            ' converted to cm⁴ and cm³ by 10000 and 1000.
            dC_IW_cm4 = 0.140833 * (dC_a_mm * dC_a_mm * dC_a_mm * dC_a_mm) / 10000
            dC_WT_cm3 = 0.20788 * (dC_a_mm * dC_a_mm * dC_a_mm) / 1000

            ' Results for this shape occupy indexes 2 to 17, in the order the values were
            ' computed. Each is rounded first and then formatted with "G" in the invariant
            ' culture, so the decimal separator is always a point.
            sDW_Standard_Res(2) = Math.Round(dC_d_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(3) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(4) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(dC_Up_m, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(dC_ZS_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(dC_I_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(dC_WX_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(dC_YS_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(dC_Iy_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(dC_WXo_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(dC_i_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(dC_Ip_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = Math.Round(dC_it_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(dC_AX_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = Math.Round(dC_IW_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = Math.Round(dC_WT_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Records the last filled index of sDW_Standard_Res. It is 17 here, 18 for the solid
            ' rectangle and 24 for the hollow rectangle.
            iDW_Standard_End = 17

            ' Multiplying the cm² area back by 100 stores the area in mm², alongside the perimeter
            ' in mm.
            dTC_Ua_mm = dC_Ua_mm    ' U-Länge [mm]
            dTC_Aq_mm2 = dC_Aq_cm2 * 100       ' Q-Fläche [mm2]

        Else

            ' Nothing else is changed on this path, so the array and the dTC_ values keep the
            ' results of the previous call.
            bDW_AutoCalc_Error = True

        End If


    End Sub

    ''' <summary>
    ''' Hollow square with outer side dC_b_mm and wall dC_t_mm. The check b/2 &gt; t guarantees that
    ''' the inner side b − 2t is positive; for b = 40 and t = 2 the test is 20 &gt; 2, giving an
    ''' inner side of 36. The results go to indexes 3 to 17.
    ''' </summary>
    Public Sub Calc_Vkt_hohl(dC_b_mm As Decimal, dC_t_mm As Decimal, iC_Dec As Integer)

        ' Variablen

        Dim dC_d_mm As Decimal     ' Diagonale [mm]
        Dim dC_a_mm As Decimal     ' Innenmaß [mm]
        Dim dC_Ua_mm As Decimal    ' Umfang außen [mm]
        Dim dC_Ui_mm As Decimal    ' Umfang innen [mm]
        Dim dC_Up_m As Decimal     ' Umfang außen [m]

        Dim dC_Aq_mm2 As Decimal   ' Querschnitt [mm2]
        Dim dC_Aq_cm2 As Decimal   ' Querschnitt [cm2]

        Dim dC_ZS_cm As Decimal

        Dim dC_I_mm4 As Decimal
        Dim dC_I_cm4 As Decimal
        Dim dC_Ip_cm4 As Decimal

        Dim dC_i_mm As Decimal
        Dim dC_it_cm As Decimal

        Dim dC_WX_cm3 As Decimal

        Dim dC_AX_cm2 As Decimal

        Dim dC_am_mm As Decimal
        Dim dC_Um_mm As Decimal
        Dim dC_Am_mm2 As Decimal
        Dim dC_K_mm As Decimal

        Dim dC_IW_cm4 As Decimal
        Dim dC_WT_cm3 As Decimal

        ' BERECHNUNG

        If (dC_b_mm <> 0) AndAlso (dC_t_mm <> 0) AndAlso (dC_b_mm / 2 > dC_t_mm) Then      '   ggf. Berechnung

            dC_d_mm = 0

            ' For b = 40 and t = 2: a = 36, Ua = 160, Ui = 144, Aq = 1600 − 1296 = 304 mm² = 3.04
            ' cm².
            dC_a_mm = dC_b_mm - dC_t_mm - dC_t_mm

            ' sqrt(2b²) equals √2·b, which matches the diagonal formula of the solid square.
            dC_d_mm = Math.Sqrt(2 * dC_b_mm * dC_b_mm)

            dC_Ua_mm = 4 * dC_b_mm
            dC_Ui_mm = 4 * dC_a_mm

            dC_Aq_mm2 = dC_b_mm * dC_b_mm - dC_a_mm * dC_a_mm
            dC_Aq_cm2 = dC_Aq_mm2 / 100

            dC_Up_m = dC_Ua_mm / 1000

            dC_ZS_cm = dC_b_mm / 2

            ' Outer minus inner square moment, in mm⁴: (40⁴ − 36⁴)/12 = 73365.33 mm⁴, which is
            ' 7.3365 cm⁴.
            dC_I_mm4 = (dC_b_mm * dC_b_mm * dC_b_mm * dC_b_mm - dC_a_mm * dC_a_mm * dC_a_mm * dC_a_mm) / 12
            dC_I_cm4 = dC_I_mm4 / 10000

            ' Stays in mm units, so i = sqrt(73365.33 / 304) ≈ 15.53 mm with no factor of 10.
            dC_i_mm = Math.Sqrt(dC_I_mm4 / dC_Aq_mm2)

            dC_Ip_cm4 = dC_I_cm4 + dC_I_cm4

            dC_it_cm = (Math.Sqrt(dC_Ip_cm4 / dC_Aq_cm2)) * 10

            ' dC_ZS_cm holds b/2 in mm (20 in the example), so I_cm4 / ZS × 10 equals I_mm4 /
            ' (b/2) / 1000. This gives 7.3365 / 20 × 10 ≈ 3.668 cm³.
            dC_WX_cm3 = (dC_I_cm4 / dC_ZS_cm) * 10

            ' VB's ^ operator works in Double, so this term is evaluated in Double and then stored
            ' as Decimal.
            dC_AX_cm2 = (dC_b_mm ^ 3 / 4 - dC_a_mm ^ 3 / 4) / 1000

            ' am is the centre-line side b − t (38 in the example), which gives the centre-line
            ' perimeter Um = 152 and enclosed area Am = 1444.
            dC_am_mm = dC_b_mm - dC_t_mm
            dC_Um_mm = 4 * dC_am_mm
            dC_Am_mm2 = dC_am_mm * dC_am_mm
            ' K = 2·Am·t/Um, which is 2 × 1444 × 2 / 152 = 38 for the example. Um is positive
            ' whenever the guard passes, so the division is defined.
            dC_K_mm = 2 * dC_Am_mm2 * dC_t_mm / dC_Um_mm

            dC_IW_cm4 = (dC_t_mm ^ 3 * dC_Um_mm / 3 + 2 * dC_K_mm * dC_Am_mm2) / 10000

            ' For the example: IW = (8 × 152/3 + 2 × 38 × 1444)/10000 ≈ 11.015, then WT = 10 ×
            ' 11.015 / (2 + 38/2) ≈ 5.245.
            dC_WT_cm3 = 10 * (dC_IW_cm4 / (dC_t_mm + dC_K_mm / dC_t_mm))

            ' Index 3 holds the inner side here, while index 3 holds the diagonal for the solid
            ' square. Each index therefore means something different for each shape.
            sDW_Standard_Res(3) = Math.Round(dC_a_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(4) = Math.Round(dC_d_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(dC_Ui_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(dC_Up_m, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(dC_ZS_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(dC_I_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(dC_i_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(dC_Ip_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(dC_it_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = Math.Round(dC_WX_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(dC_AX_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = Math.Round(dC_IW_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = Math.Round(dC_WT_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

            iDW_Standard_End = 17

            dTC_Ua_mm = dC_Ua_mm    ' U-Länge [mm]
            dTC_Aq_mm2 = dC_Aq_cm2 * 100       ' Q-Fläche [mm2]

        Else

            bDW_AutoCalc_Error = True

        End If


    End Sub

    ''' <summary>
    ''' Solid rectangle with width dC_b_mm and height dC_h_mm. Both must be non-zero, which also
    ''' keeps the b/h ratio defined. The results go to indexes 3 to 18.
    ''' </summary>
    Public Sub Calc_Fl(dC_b_mm As Decimal, dC_h_mm As Decimal, iC_Dec As Integer)

        ' Variablen

        Dim dC_d_mm As Decimal    ' Hypotenuse [mm]
        Dim dC_Ua_mm As Decimal   ' Umfang außen [mm]
        Dim dC_Up_m As Decimal    ' Umfang außen [m]

        Dim dC_Aq_mm2 As Decimal   ' Querschnitt [mm2]
        Dim dC_Aq_cm2 As Decimal   ' Querschnitt [cm2]

        Dim dC_ZSx_cm As Decimal
        Dim dC_ZSy_cm As Decimal

        Dim dC_I_cm4 As Decimal
        Dim dC_Iy_cm4 As Decimal
        Dim dC_Ip_cm4 As Decimal

        Dim dC_ix_mm As Decimal
        Dim dC_iy_mm As Decimal
        Dim dC_i_cm As Decimal

        Dim dC_WX_cm3 As Decimal
        Dim dC_WY_cm3 As Decimal

        Dim dC_AX_cm2 As Decimal
        Dim dC_AY_cm2 As Decimal

        Dim aFl As Decimal(,)

        ' BERECHNUNG

        If (dC_b_mm <> 0) AndAlso (dC_h_mm <> 0) Then      '   ggf. Berechnung

            ' Seitenverhältnis
            Dim dC_r As Decimal = dC_b_mm / dC_h_mm

            ' Faktoren b / h
            aFl = New Decimal(8, 2) {}

            aFl(1, 1) = 1
            aFl(2, 1) = 1.5D
            aFl(3, 1) = 2
            aFl(4, 1) = 3
            aFl(5, 1) = 4
            aFl(6, 1) = 6
            aFl(7, 1) = 8
            aFl(8, 1) = 10

            aFl(1, 2) = 0.20788D
            aFl(2, 2) = 0.346D
            aFl(3, 2) = 0.493D
            aFl(4, 2) = 0.801D
            aFl(5, 2) = 1.15D
            aFl(6, 2) = 1.789D
            aFl(7, 2) = 2.456D
            aFl(8, 2) = 3.123D

            ' For b = 20 and h = 10: d ≈ 22.36, Ua = 60, Aq = 200 mm² = 2 cm², Up = 0.06 m, ZSx =
            ' 10, ZSy = 5.
            dC_d_mm = Math.Sqrt((dC_b_mm * dC_b_mm) + (dC_h_mm * dC_h_mm))

            dC_Ua_mm = dC_b_mm + dC_b_mm + dC_h_mm + dC_h_mm

            dC_Aq_mm2 = dC_b_mm * dC_h_mm
            dC_Aq_cm2 = dC_Aq_mm2 / 100

            dC_Up_m = dC_Ua_mm / 1000

            dC_ZSx_cm = dC_b_mm / 2
            dC_ZSy_cm = dC_h_mm / 2

            dC_I_cm4 = dC_b_mm * dC_h_mm * dC_h_mm * dC_h_mm / 12 / 10000
            dC_Iy_cm4 = dC_b_mm * dC_b_mm * dC_b_mm * dC_h_mm / 12 / 10000

            ' The factor 0.289 approximates 1/√12, so ix ≈ h/√12 in mm (2.89 for h = 10) rather
            ' than a value taken from the moments.
            dC_ix_mm = 0.289 * dC_h_mm
            dC_iy_mm = 0.289 * dC_b_mm

            dC_Ip_cm4 = dC_I_cm4 + dC_Iy_cm4

            ' For the example, Ip = 0.8333 cm⁴ and i = sqrt(0.8333 / 2) × 10 ≈ 6.455 mm.
            dC_i_cm = (Math.Sqrt(dC_Ip_cm4 / dC_Aq_cm2)) * 10

            dC_WX_cm3 = dC_b_mm * dC_h_mm * dC_h_mm / 6 / 1000
            dC_WY_cm3 = dC_b_mm * dC_b_mm * dC_h_mm / 6 / 1000

            ' For the example, AX = 20 × 100 / 4 / 1000 = 0.5 and AY = 10 × 400 / 4000 = 1.
            dC_AX_cm2 = (((dC_b_mm * dC_h_mm * dC_h_mm) / 4) / 1000)
            dC_AY_cm2 = (((dC_h_mm * dC_b_mm * dC_b_mm) / 4) / 1000)

            ' Both ZSx and ZSy are written, as are both moments, both radii and both section
            ' moduli. This is why this shape ends one index later than the square.
            sDW_Standard_Res(3) = Math.Round(dC_d_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(4) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(dC_Up_m, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(dC_ZSx_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(dC_ZSy_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(dC_I_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(dC_Iy_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(dC_ix_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(dC_iy_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(dC_Ip_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = Math.Round(dC_i_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(dC_WX_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = Math.Round(dC_WY_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = Math.Round(dC_AX_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(18) = Math.Round(dC_AY_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

            iDW_Standard_End = 18

            dTC_Ua_mm = dC_Ua_mm    ' U-Länge [mm]
            dTC_Aq_mm2 = dC_Aq_cm2 * 100       ' Q-Fläche [mm2]

        Else

            bDW_AutoCalc_Error = True

        End If


    End Sub

    ''' <summary>
    ''' Hollow rectangle. Note the parameter order here is height, width, wall, unlike Calc_Fl's
    ''' width, height. Both b/2 &gt; t and h/2 &gt; t must hold, so both inner dimensions stay
    ''' positive. The results go to indexes 4 to 24.
    ''' </summary>
    Public Sub Calc_Fl_hohl(dC_h_mm As Decimal, dC_b_mm As Decimal, dC_t_mm As Decimal, iC_Dec As Integer)

        ' Variablen

        Dim dC_a_mm As Decimal    ' Innenmaß [mm]
        Dim dC_Hy_mm As Decimal   ' Innenmaß [mm]

        Dim dC_d_mm As Decimal    ' Hypotenuse [mm]
        Dim dC_Ua_mm As Decimal   ' Umfang außen [mm]
        Dim dC_Ui_mm As Decimal   ' Umfang innen [mm]
        Dim dC_Up_m As Decimal    ' Umfang außen [m]

        Dim dC_Aq_mm2 As Decimal   ' Querschnitt [mm2]
        Dim dC_Aq_cm2 As Decimal   ' Querschnitt [cm2]

        Dim dC_ZSx_cm As Decimal
        Dim dC_ZSy_cm As Decimal

        Dim dC_Ix_mm4 As Decimal
        Dim dC_I_cm4 As Decimal
        Dim dC_Iy_mm4 As Decimal
        Dim dC_Iy_cm4 As Decimal
        Dim dC_Ip_cm4 As Decimal

        Dim dC_ix_mm As Decimal
        Dim dC_iy_mm As Decimal
        Dim dC_ip_cm As Decimal

        Dim dC_WX_cm3 As Decimal
        Dim dC_WY_cm3 As Decimal

        Dim dC_AX_cm2 As Decimal
        Dim dC_AY_cm2 As Decimal

        Dim dC_K_mm As Decimal
        Dim dC_IW_cm4 As Decimal
        Dim dC_WT_cm3 As Decimal

        ' BERECHNUNG

        If (dC_b_mm <> 0) AndAlso (dC_h_mm <> 0) AndAlso (dC_t_mm <> 0) AndAlso (dC_b_mm / 2 > dC_t_mm) AndAlso (dC_h_mm / 2 > dC_t_mm) Then      '   ggf. Berechnung

            ' Innenmaß
            dC_a_mm = dC_b_mm - dC_t_mm - dC_t_mm

            ' For h = 60, b = 40 and t = 2: inner height Hy = 56, inner width a = 36, Ua = 200, Ui
            ' = 184.
            dC_Hy_mm = dC_h_mm - dC_t_mm - dC_t_mm

            dC_d_mm = Math.Sqrt((dC_b_mm * dC_b_mm) + (dC_h_mm * dC_h_mm))

            dC_Ua_mm = dC_b_mm + dC_b_mm + dC_h_mm + dC_h_mm
            dC_Ui_mm = dC_a_mm + dC_a_mm + dC_Hy_mm + dC_Hy_mm

            ' Outer area minus inner area: 2400 − 2016 = 384 mm², which is 3.84 cm².
            dC_Aq_mm2 = dC_b_mm * dC_h_mm - (dC_a_mm * dC_Hy_mm)
            dC_Aq_cm2 = dC_Aq_mm2 / 100

            dC_Up_m = dC_Ua_mm / 1000

            dC_ZSx_cm = dC_b_mm / 2
            dC_ZSy_cm = dC_h_mm / 2

            ' For the example: (40 × 60³ − 36 × 56³)/12 = 193152 mm⁴, or 19.3152 cm⁴.
            dC_Ix_mm4 = (dC_b_mm * dC_h_mm * dC_h_mm * dC_h_mm - dC_a_mm * dC_Hy_mm * dC_Hy_mm * dC_Hy_mm) / 12
            dC_I_cm4 = dC_Ix_mm4 / 10000

            dC_Iy_mm4 = (dC_b_mm * dC_b_mm * dC_b_mm * dC_h_mm - dC_a_mm * dC_a_mm * dC_a_mm * dC_Hy_mm) / 12
            dC_Iy_cm4 = dC_Iy_mm4 / 10000

            ' Computed in mm from the mm⁴ moments and the mm² area, so no unit factor is applied.
            dC_ix_mm = Math.Sqrt(dC_Ix_mm4 / dC_Aq_mm2)
            dC_iy_mm = Math.Sqrt(dC_Iy_mm4 / dC_Aq_mm2)

            dC_Ip_cm4 = dC_I_cm4 + dC_Iy_cm4

            dC_ip_cm = Math.Sqrt(dC_Ip_cm4 / dC_Aq_cm2) * 10

            ' The same numerator as Ix is divided by 6 and by h, which equals Ix/(h/2). For the
            ' example, 2317824 / 6 / 60 / 1000 ≈ 6.438 cm³.
            dC_WX_cm3 = (dC_b_mm * dC_h_mm * dC_h_mm * dC_h_mm - dC_a_mm * dC_Hy_mm * dC_Hy_mm * dC_Hy_mm) / 6 / dC_h_mm / 1000
            dC_WY_cm3 = (dC_b_mm * dC_b_mm * dC_b_mm * dC_h_mm - dC_a_mm * dC_a_mm * dC_a_mm * dC_Hy_mm) / 6 / dC_b_mm / 1000

            dC_AX_cm2 = (((dC_b_mm * dC_h_mm * dC_h_mm) / 4) - ((dC_a_mm * dC_Hy_mm * dC_Hy_mm) / 4)) / 1000

            dC_AY_cm2 = (((dC_h_mm * dC_b_mm * dC_b_mm) / 4) - ((dC_Hy_mm * dC_a_mm * dC_a_mm) / 4)) / 1000

            ' A1 and A2 are the centre-line height and width (58 and 38 in the example), giving Um
            ' = 192 and Am = 2204 mm².
            Dim dC_A1_mm As Decimal = dC_h_mm - dC_t_mm
            Dim dC_A2_mm As Decimal = dC_b_mm - dC_t_mm

            Dim dC_Um_mm As Decimal = 2 * dC_A1_mm + 2 * dC_A2_mm
            Dim dC_Am_mm2 As Decimal = dC_A1_mm * dC_A2_mm

            ' For the example, K = 2 × 2204 × 2 / 192 ≈ 45.92 mm.
            dC_K_mm = 2 * dC_Am_mm2 * dC_t_mm / dC_Um_mm

            ' The sum of the two side-to-wall ratios is 19 + 29 = 48 in the example. This gives IW
            ' = 2 × 2204² / 48 / 10000 ≈ 20.24 cm⁴, and WT on the next line is 10 × 20.24 / (2 +
            ' 22.96) ≈ 8.11 cm³.
            dC_IW_cm4 = 2 * (dC_A2_mm * dC_A1_mm) ^ 2 / ((dC_A2_mm / dC_t_mm) + (dC_A1_mm / dC_t_mm)) / 10000

            dC_WT_cm3 = 10 * (dC_IW_cm4 / (dC_t_mm + dC_K_mm / dC_t_mm))

            ' Inner height is written before inner width, and indexes below 4 are not written by
            ' this routine.
            sDW_Standard_Res(4) = Math.Round(dC_Hy_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(dC_a_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(dC_d_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(dC_Ui_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(dC_Up_m, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(dC_ZSx_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(dC_ZSy_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(dC_I_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = Math.Round(dC_Iy_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(dC_ix_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = Math.Round(dC_iy_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = Math.Round(dC_Ip_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(18) = Math.Round(dC_ip_cm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(19) = Math.Round(dC_WX_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(20) = Math.Round(dC_WY_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(21) = Math.Round(dC_AX_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(22) = Math.Round(dC_AY_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(23) = Math.Round(dC_IW_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(24) = Math.Round(dC_WT_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' This is the highest index any routine in this module writes, so sDW_Standard_Res
            ' must hold at least 25 entries.
            iDW_Standard_End = 24

            dTC_Ua_mm = dC_Ua_mm    ' U-Länge [mm]
            dTC_Aq_mm2 = dC_Aq_cm2 * 100       ' Q-Fläche [mm2]

        Else

            ' Reached when any dimension is zero or when a wall is at least half of its side.
            bDW_AutoCalc_Error = True

        End If

    End Sub

End Module
