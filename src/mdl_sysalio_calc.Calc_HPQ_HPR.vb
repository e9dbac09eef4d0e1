' Computes section properties of square (HPQ) and rectangular (HPR) hollow sections with constant
' wall thickness and rounded outer and inner corners, from millimetre dimensions. Each routine
' first checks its geometric preconditions. If they fail, it only sets the module flag
' bDW_AutoCalc_Error and returns. Otherwise it builds sharp-cornered values, corrects them for
' four outer fillets cut away and four inner fillets added, and then derives radii of gyration,
' section moduli and a thin-walled torsion constant. Results are rounded to iC_Dec places and
' written as invariant-culture strings into fixed slots of sDW_Standard_Res, with iDW_Standard_End
' marking the last slot; outer perimeter and area are also kept unrounded in dTC_Ua_mm and
' dTC_Aq_mm2.
Partial Module mdl_sysalio_calc

#Region "HPQ - quadratisches Hohlprofil mit konstanter Wanddicke und Radien"

    ''' <summary>
    ''' b is the outer side, t the wall, Ra and Ri the outer and inner corner radii, all in mm.
    ''' iC_Dec goes to Math.Round for Decimal, so it must lie between 0 and 28 or the rounding
    ''' throws. Double terms from Math.PI, Math.Sqrt and ^ are narrowed to Decimal implicitly.
    ''' </summary>
    Public Sub Calc_HPQ_mit_Radien(dC_b_mm As Decimal, dC_t_mm As Decimal, dC_Ra_mm As Decimal, dC_Ri_mm As Decimal, iC_Dec As Integer)
        'Kontrolle der Vorraussetzungen
        If dC_b_mm <> 0 AndAlso dC_t_mm <> 0 AndAlso dC_Ri_mm <> 0 AndAlso dC_Ra_mm <> 0 AndAlso dC_b_mm / 2 > dC_t_mm AndAlso dC_Ra_mm >= dC_Ri_mm AndAlso 2 * dC_Ra_mm < dC_b_mm AndAlso 2 * dC_Ri_mm <= (dC_b_mm - dC_t_mm - dC_t_mm) Then
            ' Reached only when every dimension is nonzero, t is below b/2, Ra >= Ri, both outer
            ' radii fit strictly inside b and both inner radii fit in the clear width. The example
            ' b=100, t=5, Ra=10, Ri=5 passes and is traced below; c, the clear inner width, is 90.
            Dim dC_c_mm As Decimal = dC_b_mm - dC_t_mm - dC_t_mm
            ' Straight part of each inner face between the inner fillets: 90 - 2*5 = 80.
            Dim dC_d_mm As Decimal = dC_c_mm - dC_Ri_mm - dC_Ri_mm
            Dim dC_e_mm As Decimal = 0
            If dC_Ra_mm > 0 Then
                ' A rounded corner shortens the corner-to-corner diagonal by sqrt(2)*Ra - Ra, once
                ' at each end. For Ra=10 that is 4.142, so e = 141.421 - 8.284 = 133.137.
                Dim dT0_Temp As Decimal = CDec(Math.Sqrt(2 * dC_Ra_mm * dC_Ra_mm) - dC_Ra_mm)
                dC_e_mm = CDec(Math.Sqrt(2 * dC_b_mm * dC_b_mm)) - dT0_Temp - dT0_Temp
            Else
                dC_e_mm = Math.Sqrt(2 * dC_b_mm * dC_b_mm)
            End If
            ' Four straight lengths b - 2Ra plus one full circle from the four quarter arcs: 4*80
            ' + 20π = 382.83.
            Dim dC_f_mm As Decimal = (4 * (dC_b_mm - dC_Ra_mm - dC_Ra_mm)) + (Math.PI * (dC_Ra_mm + dC_Ra_mm))
            ' Inner perimeter built the same way on c and Ri: 4*80 + 10π = 351.42.
            Dim dC_g_mm As Decimal = (4 * (dC_c_mm - dC_Ri_mm - dC_Ri_mm)) + (Math.PI * (dC_Ri_mm + dC_Ri_mm))
            ' Area is four wall strips of length d and thickness t (1600 mm² here) plus four
            ' corner blocks.
            Dim dT0_Luh As Decimal = 4 * dC_d_mm * dC_t_mm
            ' (b - d)/2 equals t + Ri, so each corner block is a (t+Ri) square: 10*10 = 100.
            Dim dT0_Ob_Ro_Sch As Decimal = ((dC_b_mm - dC_d_mm) / 2) * ((dC_b_mm - dC_d_mm) / 2)
            Dim dT0_Lob_Ro As Decimal = 4 * dT0_Ob_Ro_Sch
            ' The four inner quarter circles form one circle of radius Ri, which is hollow and is
            ' taken out of the corner blocks: 78.54.
            Dim dT0_Lo_Ri As Decimal = System.Math.PI / 4 * (dC_Ri_mm + dC_Ri_mm) * (dC_Ri_mm + dC_Ri_mm)
            ' Material lost at the outer corners, a 2Ra square minus the circle of radius Ra: 400
            ' - 314.16 = 85.84.
            Dim dT0_Lo_Ra As Decimal = (4 * dC_Ra_mm * dC_Ra_mm) - System.Math.PI / 4 * (dC_Ra_mm + dC_Ra_mm) * (dC_Ra_mm + dC_Ra_mm)
            Dim cT0__x1 As Decimal = dT0_Lob_Ro - dT0_Lo_Ri - dT0_Lo_Ra
            ' 1600 + 400 - 78.54 - 85.84 = 1835.62 mm², matching (b² - (4-π)Ra²) - (c² -
            ' (4-π)Ri²).
            Dim dC_Aq_mm2 As Decimal = dT0_Luh + cT0__x1
            Dim dC_Aq_cm2 As Decimal = dC_Aq_mm2 / 100
            Dim dC_U_m As Decimal = dC_f_mm / 1000
            Dim dC_Zb_mm As Decimal = dC_b_mm / 2
            ' Second moment of the sharp-cornered tube (outer square minus inner square) about a
            ' centre axis parallel to a side.
            Dim dC_Iy_Sum_mm4 As Decimal = ((dC_b_mm * dC_b_mm * dC_b_mm * dC_b_mm) - (dC_c_mm * dC_c_mm * dC_c_mm * dC_c_mm)) / 12
            ' Own second moment of one fillet, scaled by the module factor d_Faktor_I_Hohlkehle.
            Dim dC_WoEPos_Ra As Decimal = d_Faktor_I_Hohlkehle * dC_Ra_mm * dC_Ra_mm * dC_Ra_mm * dC_Ra_mm
            Dim dC_WoeNeg_Ri As Decimal = d_Faktor_I_Hohlkehle * dC_Ri_mm * dC_Ri_mm * dC_Ri_mm * dC_Ri_mm
            ' Area of one fillet, the radius square minus its quarter circle: (400 - 314.16)/4 =
            ' 21.46 mm² for Ra=10.
            Dim dC_x_Ra_upd As Decimal = ((4 * dC_Ra_mm * dC_Ra_mm) - (Math.PI * dC_Ra_mm * dC_Ra_mm)) / 4
            Dim dC_x_Ri_upd As Decimal = ((4 * dC_Ri_mm * dC_Ri_mm) - (Math.PI * dC_Ri_mm * dC_Ri_mm)) / 4
            ' Fillet centroid distance from the axis, half the face width less
            ' d_Faktor_e_Hohlkehle times the radius; the dC_Wop terms are area times this distance
            ' squared.
            Dim dC_SPs_mm As Decimal = (dC_b_mm / 2) - (d_Faktor_e_Hohlkehle * dC_Ra_mm)
            Dim dC_SPi_mm As Decimal = (dC_c_mm / 2) - (d_Faktor_e_Hohlkehle * dC_Ri_mm)
            Dim dC_Wop_Ra As Decimal = dC_x_Ra_upd * dC_SPs_mm * dC_SPs_mm
            Dim dC_Wop_Ri As Decimal = dC_x_Ri_upd * dC_SPi_mm * dC_SPi_mm
            ' Outer fillets are cut away, so their own and parallel-axis parts are subtracted;
            ' inner fillets are material the sharp inner square removed, so theirs are added back.
            Dim dC_Iy_mm4 As Decimal = dC_Iy_Sum_mm4 - (4 * dC_WoEPos_Ra) + (4 * dC_WoeNeg_Ri) - (4 * dC_Wop_Ra) + (4 * dC_Wop_Ri)
            Dim dC_Iy_cm4 As Decimal = dC_Iy_mm4 / 10000
            ' Math.Sqrt works in Double; a negative quotient gives NaN, which throws on conversion
            ' to Decimal.
            Dim dC_iy_mm As Decimal = Math.Sqrt(dC_Iy_mm4 / dC_Aq_mm2)
            ' cm⁴ divided by a fibre distance in mm, times 10, gives cm³; with Zb = 50 mm, Wy =
            ' Iy_cm4 / 5.
            Dim dC_Wy_cm3 As Decimal = (dC_Iy_cm4 / dC_Zb_mm) * 10
            Dim dC_Aeinzel_Ra_mm2 As Decimal = dC_x_Ra_upd
            Dim dC_Aeinzel_Ri_mm2 As Decimal = dC_x_Ri_upd
            ' Fillet weighting distances measured from the centre, with the same constant applied
            ' to Ra and Ri.
            Dim dC_iuv_mm As Decimal = (dC_b_mm / 2) - (0.22336793894575216 * dC_Ra_mm)
            Dim dC_ioh_mm As Decimal = (dC_c_mm / 2) - (0.22336793894575216 * dC_Ri_mm)
            ' Every term is a length cubed (b³, area times distance), so dividing by 1000 rescales
            ' mm³ by 10³. Fillets enter as in Iy: outer subtracted, inner added.
            Dim dC_Iyu_cm4 As Decimal = ((dC_b_mm ^ 3 / 4) - (dC_c_mm ^ 3 / 4) - (4 * (dC_Aeinzel_Ra_mm2 * dC_iuv_mm)) + (4 * (dC_Aeinzel_Ri_mm2 * dC_ioh_mm))) / 1000
            ' Mean corner radius of the wall midline: (10+5)/2 = 7.5.
            Dim dC_Zground_mm As Decimal = ((dC_Ra_mm + dC_Ri_mm) / 2)
            ' Midline length: 4(b-t), shortened by 2r(4-π) for the rounded corners, gives 380 -
            ' 12.88 = 367.12.
            Dim dC_t1_mm As Decimal = (2 * ((dC_b_mm - dC_t_mm) + (dC_b_mm - dC_t_mm))) - (2 * dC_Zground_mm * (4 - Math.PI))
            ' Area enclosed by the midline: 95² - 7.5²*(4-π) = 9025 - 48.28 = 8976.72.
            Dim dC_bt_mm As Decimal = ((dC_b_mm - dC_t_mm) * (dC_b_mm - dC_t_mm)) - ((dC_Zground_mm * dC_Zground_mm) * (4 - Math.PI))
            ' 2*8976.72*5/367.12 ≈ 244.5.
            Dim dC_Zmiddle_mm As Decimal = (2 * dC_bt_mm * dC_t_mm) / dC_t1_mm
            ' Thin-walled torsion formula t³·s/3 + 2·K·Am, about 440.5 cm⁴ for the example. It is
            ' the same formula the rectangular routine stores as dC_It_Cm4.
            Dim dC_Iz_Cm4 As Decimal = ((dC_t_mm ^ 3 * dC_t1_mm / 3) + (2 * dC_Zmiddle_mm * dC_bt_mm)) / 10000
            ' Torsion modulus I/(t + K/t); the divisor is in mm, hence the factor 10.
            Dim dC_Wz_Cm3 As Decimal = 10 * (dC_Iz_Cm4 / (dC_t_mm + (dC_Zmiddle_mm / dC_t_mm)))
            ' Both axes of a square have the same second moment, so the polar value is twice Iy.
            Dim dC_IP_Cm4 As Decimal = dC_Iy_cm4 + dC_Iy_cm4
            ' sqrt(cm⁴/cm²) is in cm; ×10 turns it into mm.
            Dim dC_iz_mm As Decimal = Math.Sqrt(dC_IP_Cm4 / dC_Aq_cm2) * 10
            'Zuweisung der Berechnungsergebnisse
            sDW_Standard_Res(5) = System.Math.Round(dC_c_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            ' Decimal Math.Round rounds midpoints to even. The invariant culture makes the decimal
            ' separator a dot on any system. The slot order is fixed, starting with c in slot 5.
            sDW_Standard_Res(6) = System.Math.Round(dC_e_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = System.Math.Round(dC_f_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = System.Math.Round(dC_g_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = System.Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = System.Math.Round(dC_U_m, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = System.Math.Round(dC_Zb_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = System.Math.Round(dC_Iy_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = System.Math.Round(dC_iy_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = System.Math.Round(dC_IP_Cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = System.Math.Round(dC_iz_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = System.Math.Round(dC_Wy_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = System.Math.Round(dC_Iyu_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(18) = System.Math.Round(dC_Iz_Cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(19) = System.Math.Round(dC_Wz_Cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            ' The square routine fills slots 5 to 19.
            iDW_Standard_End = 19
            ' These are kept unrounded, in mm and mm²; the area goes through cm² and back.
            dTC_Ua_mm = dC_f_mm
            dTC_Aq_mm2 = dC_Aq_cm2 * 100
        Else
            ' Only the flag is set here. Neither routine clears it, and no slot or end marker
            ' changes, so earlier contents remain.
            bDW_AutoCalc_Error = True
        End If
    End Sub

#End Region

#Region "HPR - rechteckiges Hohlprofil mit konstanter Wanddicke und Radien"

    ''' <summary>
    ''' Same scheme as the square routine, with separate height h and width b; Iy uses h³ and fibre
    ''' distance h/2.
    ''' </summary>
    Public Sub Calc_HPR_mit_Radien(dC_h_mm As Decimal, dC_b_mm As Decimal, dC_t_mm As Decimal, dC_Ra_mm As Decimal, dC_Ri_mm As Decimal, iC_Dec As Integer)
        'Kontrolle der Vorraussetzungen
        If dC_h_mm <> 0 AndAlso dC_b_mm <> 0 AndAlso dC_t_mm <> 0 AndAlso dC_Ri_mm <> 0 AndAlso dC_Ra_mm <> 0 AndAlso dC_h_mm >= dC_b_mm AndAlso dC_b_mm / 2 >= dC_t_mm AndAlso dC_Ra_mm >= dC_Ri_mm AndAlso 2 * dC_Ra_mm <= dC_b_mm AndAlso 2 * dC_Ri_mm <= ((dC_b_mm - dC_t_mm) - dC_t_mm) Then
            ' The guard also requires h >= b and, unlike the square routine, allows equality in
            ' b/2 >= t and 2Ra <= b. With h=200, b=100, t=5, Ra=10, Ri=5, c and d are 190 and 90.
            Dim dC_c_mm As Decimal = dC_h_mm - dC_t_mm - dC_t_mm
            Dim dC_d_mm As Decimal = dC_b_mm - dC_t_mm - dC_t_mm
            ' Straight inner flats between the fillets: 180 vertical, 80 horizontal.
            Dim dC_ic_mm As Decimal = dC_c_mm - dC_Ri_mm - dC_Ri_mm
            Dim dC_ib_mm As Decimal = dC_d_mm - dC_Ri_mm - dC_Ri_mm
            Dim dC_e_mm As Decimal = 0
            If dC_Ra_mm > 0 Then
                Dim dT0_Temp As Decimal = CDec(Math.Sqrt(2 * dC_Ra_mm * dC_Ra_mm) - dC_Ra_mm)
                ' Diagonal of the h-by-b rectangle, shortened at both rounded corners: 223.607 -
                ' 8.284 = 215.323.
                dC_e_mm = CDec(Math.Sqrt((dC_h_mm * dC_h_mm) + (dC_b_mm * dC_b_mm))) - dT0_Temp - dT0_Temp
            Else
                dC_e_mm = Math.Sqrt((dC_h_mm * dC_h_mm) + (dC_b_mm * dC_b_mm))
            End If
            ' 2*180 + 2*80 + 20π = 582.83.
            Dim dC_f_mm As Decimal = ((2 * (dC_h_mm - dC_Ra_mm - dC_Ra_mm)) + (2 * (dC_b_mm - dC_Ra_mm - dC_Ra_mm))) + (Math.PI * (dC_Ra_mm + dC_Ra_mm))
            Dim dC_g_mm As Decimal = ((2 * (dC_c_mm - dC_Ri_mm - dC_Ri_mm)) + (2 * (dC_d_mm - dC_Ri_mm - dC_Ri_mm))) + (Math.PI * (dC_Ri_mm + dC_Ri_mm))
            ' Wall strips: two of length ib (800 mm²) and two of length ic (1800 mm²).
            Dim dT0_Luh As Decimal = 2 * dC_ib_mm * dC_t_mm
            Dim dT0_Louh As Decimal = 2 * dC_ic_mm * dC_t_mm
            ' h - ic equals 2(t+Ri), so each corner is again a (t+Ri) square of 100 mm².
            Dim dT0_Ob_Ro_Sch As Decimal = ((dC_h_mm - dC_ic_mm) / 2) * ((dC_h_mm - dC_ic_mm) / 2)
            Dim dT0_Lob_Ro As Decimal = 4 * dT0_Ob_Ro_Sch
            Dim dT0_Lo_Ri As Decimal = System.Math.PI / 4 * (dC_Ri_mm + dC_Ri_mm) * (dC_Ri_mm + dC_Ri_mm)
            Dim dT0_Lo_Ra As Decimal = (4 * dC_Ra_mm * dC_Ra_mm) - System.Math.PI / 4 * (dC_Ra_mm + dC_Ra_mm) * (dC_Ra_mm + dC_Ra_mm)
            Dim cT0__x1 As Decimal = dT0_Lob_Ro - dT0_Lo_Ri - dT0_Lo_Ra
            ' 800 + 1800 + 400 - 78.54 - 85.84 = 2835.62 mm².
            Dim dC_Aq_mm2 As Decimal = dT0_Luh + dT0_Louh + cT0__x1
            Dim dC_Aq_cm2 As Decimal = dC_Aq_mm2 / 100
            Dim dC_U_m As Decimal = dC_f_mm / 1000
            Dim dC_Zb_mm As Decimal = dC_b_mm / 2
            Dim dC_Zh_mm As Decimal = dC_h_mm / 2
            ' Sharp-cornered values, outer rectangle minus inner: Iy cubes the heights h and c, Iz
            ' cubes the widths b and d.
            Dim dC_Iy_Sum_mm4 As Decimal = ((dC_h_mm * dC_h_mm * dC_h_mm * dC_b_mm) - (dC_c_mm * dC_c_mm * dC_c_mm * dC_d_mm)) / 12
            Dim dC_Iz_Sum_mm4 As Decimal = ((dC_b_mm * dC_b_mm * dC_b_mm * dC_h_mm) - (dC_d_mm * dC_d_mm * dC_d_mm * dC_c_mm)) / 12
            Dim dC_WoEPos_Ra As Decimal = d_Faktor_I_Hohlkehle * dC_Ra_mm * dC_Ra_mm * dC_Ra_mm * dC_Ra_mm
            Dim dC_WoEneg_Ri As Decimal = d_Faktor_I_Hohlkehle * dC_Ri_mm * dC_Ri_mm * dC_Ri_mm * dC_Ri_mm
            Dim dC_x_Ra_upd As Decimal = ((4 * dC_Ra_mm * dC_Ra_mm) - (Math.PI * dC_Ra_mm * dC_Ra_mm)) / 4
            Dim dC_x_Ri_upd As Decimal = ((4 * dC_Ri_mm * dC_Ri_mm) - (Math.PI * dC_Ri_mm * dC_Ri_mm)) / 4
            ' Distances from h/2 and c/2 correct Iy, and those from b/2 and d/2 correct Iz;
            ' swapping the _z and _y sets would mix the axes.
            Dim dC_SPs_z_mm As Decimal = (dC_h_mm / 2) - (d_Faktor_e_Hohlkehle * dC_Ra_mm)
            Dim dC_SPi_z_mm As Decimal = (dC_c_mm / 2) - (d_Faktor_e_Hohlkehle * dC_Ri_mm)
            Dim dC_Wop_Ra_z As Decimal = dC_x_Ra_upd * dC_SPs_z_mm * dC_SPs_z_mm
            Dim dC_Wop_Ri_z As Decimal = dC_x_Ri_upd * dC_SPi_z_mm * dC_SPi_z_mm
            Dim dC_SPs_y_mm As Decimal = (dC_b_mm / 2) - (d_Faktor_e_Hohlkehle * dC_Ra_mm)
            Dim dC_SPi_y_mm As Decimal = (dC_d_mm / 2) - (d_Faktor_e_Hohlkehle * dC_Ri_mm)
            Dim dC_Wop_Ra_y As Decimal = dC_x_Ra_upd * dC_SPs_y_mm * dC_SPs_y_mm
            Dim dC_Wop_Ri_y As Decimal = dC_x_Ri_upd * dC_SPi_y_mm * dC_SPi_y_mm
            Dim dC_Iy_mm4 As Decimal = dC_Iy_Sum_mm4 - (4 * dC_WoEPos_Ra) + (4 * dC_WoEneg_Ri) - (4 * dC_Wop_Ra_z) + (4 * dC_Wop_Ri_z)
            Dim dC_Iy_cm4 As Decimal = dC_Iy_mm4 / 10000
            Dim dC_Iz_mm4 As Decimal = dC_Iz_Sum_mm4 - (4 * dC_WoEPos_Ra) + (4 * dC_WoEneg_Ri) - (4 * dC_Wop_Ra_y) + (4 * dC_Wop_Ri_y)
            Dim dC_Iz_cm4 As Decimal = dC_Iz_mm4 / 10000
            Dim dC_iy_mm As Decimal = Math.Sqrt(dC_Iy_mm4 / dC_Aq_mm2)
            Dim dC_iz_mm As Decimal = Math.Sqrt(dC_Iz_mm4 / dC_Aq_mm2)
            ' Each modulus uses its own fibre distance: Iy over h/2 = 100 mm, Iz over b/2 = 50 mm.
            Dim dC_Wy_cm3 As Decimal = (dC_Iy_cm4 / dC_Zh_mm) * 10
            Dim dC_Wz_cm3 As Decimal = (dC_Iz_cm4 / dC_Zb_mm) * 10
            Dim dC_Aeinzel_Ra_mm2 As Decimal = dC_x_Ra_upd
            Dim dC_Aeinzel_Ri_mm2 As Decimal = dC_x_Ri_upd
            ' iv and ix come from the outer half-dimensions with Ra, iu and ij from the inner ones
            ' with Ri. Each pair is matched to the dimension squared in its sum.
            Dim dC_iv_mm As Decimal = (dC_h_mm / 2) - (0.22336793894575216 * dC_Ra_mm)
            Dim dC_ix_mm As Decimal = (dC_b_mm / 2) - (0.22336793894575216 * dC_Ra_mm)
            Dim dC_iu_mm As Decimal = (dC_c_mm / 2) - (0.22336793894575216 * dC_Ri_mm)
            Dim dC_ij_mm As Decimal = (dC_d_mm / 2) - (0.22336793894575216 * dC_Ri_mm)
            Dim dC_Ixu_mm4 As Decimal = ((dC_b_mm * dC_h_mm * dC_h_mm / 4) - (dC_d_mm * dC_c_mm * dC_c_mm / 4) - (4 * (dC_Aeinzel_Ra_mm2 * dC_iv_mm)) + (4 * (dC_Aeinzel_Ri_mm2 * dC_iu_mm))) / 1000
            Dim dC_Iyu_mm4 As Decimal = ((dC_h_mm * dC_b_mm * dC_b_mm / 4) - (dC_c_mm * dC_d_mm * dC_d_mm / 4) - (4 * (dC_Aeinzel_Ra_mm2 * dC_ix_mm)) + (4 * (dC_Aeinzel_Ri_mm2 * dC_ij_mm))) / 1000
            Dim dC_Zground_mm As Decimal = ((dC_Ra_mm + dC_Ri_mm) / 2)
            ' Midline length from (h-t) and (b-t): 2*(195+95) - 15*(4-π) = 567.12; the enclosed
            ' area is 18525 - 48.28 = 18476.72.
            Dim dC_t1_mm As Decimal = (2 * ((dC_h_mm - dC_t_mm) + (dC_b_mm - dC_t_mm))) - (2 * dC_Zground_mm * (4 - Math.PI))
            Dim dC_bt_mm As Decimal = ((dC_h_mm - dC_t_mm) * (dC_b_mm - dC_t_mm)) - ((dC_Zground_mm * dC_Zground_mm) * (4 - Math.PI))
            ' 2*18476.72*5/567.12 ≈ 325.8.
            Dim dC_Zmiddle_mm As Decimal = (2 * dC_bt_mm * dC_t_mm) / dC_t1_mm
            Dim dC_It_Cm4 As Decimal = ((dC_t_mm ^ 3 * dC_t1_mm / 3) + (2 * dC_Zmiddle_mm * dC_bt_mm)) / 10000
            Dim dC_Wt_Cm3 As Decimal = 10 * (dC_It_Cm4 / (dC_t_mm + (dC_Zmiddle_mm / dC_t_mm)))
            ' Here the polar value adds the two different axis moments.
            Dim dC_IP_Cm4 As Decimal = dC_Iy_cm4 + dC_Iz_cm4
            Dim dC_ip_mm As Decimal = Math.Sqrt(dC_IP_Cm4 / dC_Aq_cm2) * 10
            'Zuweisung der Berechnungsergebnisse
            sDW_Standard_Res(6) = System.Math.Round(dC_c_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            ' Slot 6 above holds c. Rounding and formatting follow the same rules as in the square
            ' routine, up to slot 26.
            sDW_Standard_Res(7) = System.Math.Round(dC_d_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = System.Math.Round(dC_e_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = System.Math.Round(dC_f_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = System.Math.Round(dC_g_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = System.Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = System.Math.Round(dC_U_m, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = System.Math.Round(dC_Zb_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = System.Math.Round(dC_Zh_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = System.Math.Round(dC_Iy_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = System.Math.Round(dC_Iz_cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = System.Math.Round(dC_iy_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(18) = System.Math.Round(dC_iz_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(19) = System.Math.Round(dC_IP_Cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(20) = System.Math.Round(dC_ip_mm, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(21) = System.Math.Round(dC_Wy_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(22) = System.Math.Round(dC_Wz_cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(23) = System.Math.Round(dC_Ixu_mm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(24) = System.Math.Round(dC_Iyu_mm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(25) = System.Math.Round(dC_It_Cm4, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(26) = System.Math.Round(dC_Wt_Cm3, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            ' This routine fills slots 6 to 26.
            iDW_Standard_End = 26
            dTC_Ua_mm = dC_f_mm
            dTC_Aq_mm2 = dC_Aq_cm2 * 100
        Else
            ' Same failure handling as the square routine; nothing else is written.
            bDW_AutoCalc_Error = True
        End If
    End Sub

#End Region

End Module
