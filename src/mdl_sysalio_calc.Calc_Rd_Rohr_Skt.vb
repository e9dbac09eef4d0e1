Imports System.Globalization

Partial Module mdl_sysalio_calc

#Region "Calculate - Suggestion"

    ''' <summary>
    ''' Fills the result slots 2 to 13 for a solid round bar of diameter d. On zero d only the error
    ''' flag is set, and the result slots and iDW_Standard_End keep their old values. The flag is
    ''' never reset to False here. Example for d = 20: r = 10, perimeter 62.83, area 3.1416 (314.16
    ''' mm² / 100), d/4 = 5, sqrt(r²/2) = 7.07.
    ''' </summary>
    Public Sub Calc_Rd(ByVal dC_d_mm As Decimal, ByVal iC_Dec As Integer)

        ' The unit suffixes on these locals do not fix the stored units: each value's scale comes
        ' from the divisor in its formula. Values divided by 10000 are in cm⁴, a cube divided by
        ' 1000 is in cm³, and a length divided by 1000 is in m.
        Dim dC_r_mm As Decimal
        Dim dC_Ua_mm As Decimal
        Dim dC_Aq_cm2 As Decimal
        Dim dC_u_m As Decimal
        Dim dC_wy_mm3 As Decimal
        Dim dC_Wz_mm3 As Decimal
        Dim dC_iy_mm4 As Decimal
        Dim dC_Iz_mm4 As Decimal
        Dim dC_wp_mm3 As Decimal
        Dim dC_ip_mm4 As Decimal
        Dim dC_s_mm As Decimal
        Dim dC_Sy_mm3 As Decimal

        ' Only d = 0 takes the error branch. Any other value is computed and overwrites slots 2 to
        ' 13.
        If dC_d_mm <> 0 Then
            dC_r_mm = dC_d_mm / 2
            ' Math.PI is a Double, and so is every result of the ^ operator. Each formula that
            ' uses either is therefore evaluated in Double and converted to Decimal on assignment,
            ' so the results carry Double precision rather than full Decimal precision.
            dC_Ua_mm = Math.PI * dC_d_mm
            ' The division by 100 takes mm² to cm², and the division by 10000 below takes mm⁴ to
            ' cm⁴. For d = 20, π·d⁴/64 = 7853.98 mm⁴ is stored as 0.7854.
            dC_Aq_cm2 = (Math.PI / 4 * dC_d_mm * dC_d_mm) / 100
            dC_u_m = dC_Ua_mm / 1000
            dC_wy_mm3 = Math.PI * dC_d_mm * dC_d_mm * dC_d_mm * dC_d_mm / 64 / 10000
            ' For d = 20 this is π·8000/32/1000 = 0.7854. dC_iy_mm4 and dC_Iz_mm4 below are
            ' exactly twice dC_wy_mm3 and twice this value, so both come to 1.5708.
            dC_Wz_mm3 = Math.PI * dC_d_mm * dC_d_mm * dC_d_mm / 32 / 1000
            dC_iy_mm4 = Math.PI * dC_d_mm * dC_d_mm * dC_d_mm * dC_d_mm / 32 / 10000
            dC_Iz_mm4 = Math.PI * dC_d_mm * dC_d_mm * dC_d_mm / 16 / 1000
            dC_wp_mm3 = dC_d_mm / 4
            ' Math.Sqrt works on Double, so the result is converted back to Decimal. Very large
            ' dimensions can overflow that Decimal conversion.
            dC_ip_mm4 = CDec(Math.Sqrt(dC_r_mm * dC_r_mm / 2))
            ' Doubling dC_wy_mm3 gives the same value as dC_iy_mm4, which is 1.5708 for d = 20.
            dC_s_mm = dC_wy_mm3 + dC_wy_mm3
            ' d³/6/1000 gives 8000/6/1000 = 1.3333 for d = 20.
            dC_Sy_mm3 = dC_d_mm ^ 3 / 6 / 1000

            ' Math.Round on Decimal uses round-half-to-even, and iC_Dec must be 0 to 28.
            ' InvariantCulture keeps '.' as the separator whatever the UI culture is.
            sDW_Standard_Res(2) = Math.Round(dC_r_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(3) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(4) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(dC_u_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            ' The slot order differs from the computation order. Slot 6 takes dC_wy_mm3, 7 takes
            ' dC_wp_mm3, 8 takes dC_s_mm and 9 takes dC_ip_mm4, then slots 10 to 13 take the Wz,
            ' Sy, iy and Iz values. Whatever reads sDW_Standard_Res depends on these exact
            ' indices.
            sDW_Standard_Res(6) = Math.Round(dC_wy_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(dC_wp_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(dC_s_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(dC_ip_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(dC_Wz_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(dC_Sy_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(dC_iy_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(dC_Iz_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            ' iDW_Standard_End records the last slot written: 13 here, 18 for both tube routines
            ' and 16 for the hexagon. Slots beyond it are not cleared, so they can still hold
            ' values from an earlier, longer calculation.
            iDW_Standard_End = 13

            ' dTC_Ua_mm and dTC_Aq_mm2 are shared by all four routines. They hold the perimeter
            ' and area of whichever section last passed its guard, and a rejected call leaves them
            ' unchanged.
            dTC_Ua_mm = dC_Ua_mm
            ' Undoes the /100 above, so dTC_Aq_mm2 holds mm² again (314.16 for d = 20).
            dTC_Aq_mm2 = dC_Aq_cm2 * 100


        Else
            bDW_AutoCalc_Error = True
        End If

    End Sub

    ''' <summary>
    ''' Tube with outside diameter da and wall t. The check 2t &lt; da keeps di above zero, which
    ''' the area and the square roots below rely on. Example: da = 40, t = 5 gives di = 30, area
    ''' 5.4978 (549.78 mm²), I 8.590 (85903 mm⁴), W 4.295.
    ''' </summary>
    Public Sub Calc_Rohr(ByVal dC_da_mm As Decimal, ByVal dC_t_mm As Decimal, ByVal iC_Dec As Integer)

        Dim dC_di_mm As Decimal
        Dim dC_r_mm As Decimal
        Dim dC_ri_mm As Decimal
        Dim dC_Ua_mm As Decimal
        Dim dC_Ui_mm As Decimal
        Dim dC_Aq_cm2 As Decimal
        Dim dC_u_m As Decimal
        Dim dC_ui_m As Decimal
        Dim dC_wy_mm3 As Decimal
        Dim dC_Wz_mm3 As Decimal
        Dim dC_iy_mm4 As Decimal
        Dim dC_Iz_mm4 As Decimal
        Dim dC_ip_mm As Decimal
        Dim dC_s_mm As Decimal
        Dim dC_s_mm2 As Decimal
        Dim dC_Sy_mm3 As Decimal

        ' AndAlso stops at the first False condition. For example, da = 40 with t = 5 passes, da =
        ' 40 with t = 20 fails because 40 is not below 40, and t = 0 fails as well.
        If dC_da_mm <> 0 AndAlso dC_t_mm <> 0 AndAlso dC_t_mm + dC_t_mm < dC_da_mm Then

            ' di = da − 2t, which is 30 for da = 40, t = 5.
            dC_di_mm = dC_da_mm - dC_t_mm - dC_t_mm
            dC_r_mm = dC_da_mm / 2
            dC_ri_mm = dC_di_mm / 2

            dC_Ua_mm = Math.PI * dC_da_mm
            dC_Ui_mm = Math.PI * dC_di_mm
            ' The ring area is the outer circle minus the inner one. For 40 × 5 that is (1256.64 −
            ' 706.86)/100 = 5.4978.
            dC_Aq_cm2 = ((Math.PI / 4 * dC_da_mm * dC_da_mm - Math.PI / 4 * dC_di_mm * dC_di_mm) / 100)
            dC_u_m = dC_Ua_mm / 1000
            dC_ui_m = dC_Ui_mm / 1000

            ' da⁴ − di⁴ = 2560000 − 810000 = 1750000 for 40 × 5. This difference feeds all four
            ' results here, and since ^ yields Double, very large diameters can overflow the
            ' conversion back to Decimal.
            dC_wy_mm3 = Math.PI * (dC_da_mm ^ 4 - dC_di_mm ^ 4) / 64 / 10000
            ' Dividing by da is safe only because the guard rejects da = 0.
            dC_Wz_mm3 = Math.PI * (dC_da_mm ^ 4 - dC_di_mm ^ 4) / 32 / dC_da_mm / 1000
            ' For 40 × 5, dC_iy_mm4 = 17.18 and dC_Iz_mm4 = 8.590, which are twice dC_wy_mm3 and
            ' twice dC_Wz_mm3 respectively.
            dC_iy_mm4 = Math.PI * (dC_da_mm ^ 4 - dC_di_mm ^ 4) / 32 / 10000
            dC_Iz_mm4 = Math.PI * (dC_da_mm ^ 4 - dC_di_mm ^ 4) / 16 / dC_da_mm / 1000
            ' sqrt(cm⁴ / cm²) gives cm, and the ×10 gives mm. For da = 40, di = 30 this is
            ' sqrt(8.590 / 5.4978)·10 = 12.5. It needs dC_wy_mm3 and dC_Aq_cm2 computed first.
            dC_ip_mm = CDec(Math.Sqrt(dC_wy_mm3 / dC_Aq_cm2) * 10)
            dC_s_mm = dC_wy_mm3 + dC_wy_mm3
            ' This is the same root as dC_ip_mm but taken from the doubled value: sqrt(17.18 /
            ' 5.4978)·10 = 17.68 for 40 × 5, which is √2 times dC_ip_mm.
            dC_s_mm2 = CDec(Math.Sqrt(dC_s_mm / dC_Aq_cm2) * 10)
            ' (64000 − 27000)/6/1000 = 6.1667 for 40 × 5.
            dC_Sy_mm3 = (dC_da_mm ^ 3 - dC_di_mm ^ 3) / 6 / 1000

            ' Slot 2 is not written here. Results start at slot 3 with di and run to slot 18, a
            ' different layout from Calc_Rd's.
            sDW_Standard_Res(3) = Math.Round(dC_di_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(4) = Math.Round(dC_r_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(dC_ri_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(dC_Ui_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(dC_u_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(dC_ui_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(dC_wy_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(dC_ip_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(dC_s_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = Math.Round(dC_s_mm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(dC_Wz_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = Math.Round(dC_Sy_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = Math.Round(dC_iy_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(18) = Math.Round(dC_Iz_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            iDW_Standard_End = 18

            ' These are the same shared outputs as in Calc_Rd. For 40 × 5, dTC_Aq_mm2 becomes
            ' 549.78.
            dTC_Ua_mm = dC_Ua_mm
            dTC_Aq_mm2 = dC_Aq_cm2 * 100

        Else
            ' Any failed guard condition only raises the flag. Slots 3 to 18, iDW_Standard_End and
            ' both dTC_ values keep whatever an earlier call stored.
            bDW_AutoCalc_Error = True
        End If

    End Sub

    ''' <summary>
    ''' Same formulas as Calc_Rohr, with the wall derived as (da − di)/2 instead of taken as input.
    ''' di = 0 is rejected, and da must be strictly larger than di.
    ''' </summary>
    Public Sub Calc_Hohlrundstab(ByVal dC_da_mm As Decimal,
                                 ByVal dC_di_mm As Decimal,
                                 ByVal iC_Dec As Integer)

        Dim dC_t_mm As Decimal
        Dim dC_ra_mm As Decimal
        Dim dC_ri_mm As Decimal
        Dim dC_Ua_mm As Decimal
        Dim dC_Ui_mm As Decimal
        Dim dC_Aq_cm2 As Decimal
        Dim dC_u_m As Decimal
        Dim dC_ui_m As Decimal
        Dim dC_wy_mm3 As Decimal
        Dim dC_Wz_mm3 As Decimal
        Dim dC_iy_mm4 As Decimal
        Dim dC_Iz_mm4 As Decimal
        Dim dC_ip_mm As Decimal
        Dim dC_s_mm As Decimal
        Dim dC_s_mm2 As Decimal
        Dim dC_Sy_mm3 As Decimal

        ' da = 40 with di = 30 is accepted, while di = 0, da = di and da < di are all rejected. A
        ' solid section therefore cannot be computed here; Calc_Rd covers that case.
        If dC_da_mm <> 0 AndAlso dC_di_mm <> 0 AndAlso dC_da_mm > dC_di_mm Then

            ' t = (40 − 30)/2 = 5, so Calc_Hohlrundstab(40, 30, n) fills slots 4 to 18 with the
            ' same numbers as Calc_Rohr(40, 5, n).
            dC_t_mm = (dC_da_mm - dC_di_mm) / 2
            dC_ra_mm = dC_da_mm / 2
            dC_ri_mm = dC_di_mm / 2

            dC_Ua_mm = Math.PI * dC_da_mm
            dC_Ui_mm = Math.PI * dC_di_mm
            dC_Aq_cm2 = ((Math.PI / 4 * dC_da_mm * dC_da_mm - Math.PI / 4 * dC_di_mm * dC_di_mm) / 100)
            dC_u_m = dC_Ua_mm / 1000
            dC_ui_m = dC_Ui_mm / 1000

            dC_wy_mm3 = Math.PI * (dC_da_mm ^ 4 - dC_di_mm ^ 4) / 64 / 10000
            dC_Wz_mm3 = Math.PI * (dC_da_mm ^ 4 - dC_di_mm ^ 4) / 32 / dC_da_mm / 1000
            dC_iy_mm4 = Math.PI * (dC_da_mm ^ 4 - dC_di_mm ^ 4) / 32 / 10000
            dC_Iz_mm4 = Math.PI * (dC_da_mm ^ 4 - dC_di_mm ^ 4) / 16 / dC_da_mm / 1000
            dC_ip_mm = CDec(Math.Sqrt(dC_wy_mm3 / dC_Aq_cm2) * 10)
            dC_s_mm = dC_wy_mm3 + dC_wy_mm3
            dC_s_mm2 = CDec(Math.Sqrt(dC_s_mm / dC_Aq_cm2) * 10)
            dC_Sy_mm3 = (dC_da_mm ^ 3 - dC_di_mm ^ 3) / 6 / 1000

            ' Slot 3 holds the wall t here, where Calc_Rohr stores the inner diameter. Every slot
            ' from 4 to 18 has the same meaning in both routines.
            sDW_Standard_Res(3) = Math.Round(dC_t_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(4) = Math.Round(dC_ra_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(dC_ri_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(dC_Ui_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(dC_u_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(dC_ui_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(dC_wy_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(dC_ip_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(dC_s_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = Math.Round(dC_s_mm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(dC_Wz_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = Math.Round(dC_Sy_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = Math.Round(dC_iy_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(18) = Math.Round(dC_Iz_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            iDW_Standard_End = 18

            dTC_Ua_mm = dC_Ua_mm
            dTC_Aq_mm2 = dC_Aq_cm2 * 100

        Else
            ' As in Calc_Rohr, a rejected input only sets the flag and leaves all results and
            ' shared values from the previous call in place.
            bDW_AutoCalc_Error = True
        End If

    End Sub

    ''' <summary>
    ''' Hexagon with across-flats width SW. For SW = 10: r0 = 11.547, h0 = 5.774, perimeter 34.64,
    ''' area 0.866 (86.6 mm²), ra = 5, re = 5.774.
    ''' </summary>
    Public Sub Calc_Skt(ByVal dC_SW_mm As Decimal,
                        ByVal iC_Dec As Integer)

        Dim dC_r0_mm As Decimal
        Dim dC_h0_mm As Decimal
        Dim dC_Ua_mm As Decimal
        Dim dC_u_m As Decimal
        Dim dC_Aq_cm2 As Decimal
        Dim dC_ra_mm As Decimal
        Dim dC_re_mm As Decimal
        Dim dC_iy_mm4 As Decimal
        Dim dC_wp_mm3 As Decimal
        Dim dC_ip_mm4 As Decimal
        Dim dC_ip_mm As Decimal
        Dim dC_s_mm As Decimal
        Dim dC_s_mm2 As Decimal
        Dim dC_Sy_mm3 As Decimal
        Dim dC_It_mm4 As Decimal

        If dC_SW_mm <> 0 Then

            ' Math.Cos and Math.Sin take radians, hence the 30·π/180.
            dC_r0_mm = CDec(dC_SW_mm / Math.Cos(30 * (Math.PI / 180)))
            ' r0·sin 30° is r0/2, which is 5.774 for SW = 10 and is the hexagon's side length. Six
            ' of these sides give the perimeter on the next line.
            dC_h0_mm = CDec(dC_r0_mm * Math.Sin(30 * (Math.PI / 180)))
            dC_Ua_mm = 6 * dC_h0_mm
            ' Perimeter·SW/4 equals √3/2·SW², the hexagon area. The /100 gives cm², as in the
            ' round sections.
            dC_Aq_cm2 = dC_Ua_mm * dC_SW_mm / 4 / 100
            dC_u_m = dC_Ua_mm / 1000
            ' ra = SW/2 = 5 for SW = 10.
            dC_ra_mm = dC_SW_mm / 2
            ' re is also half of r0, so it matches dC_h0_mm (5.774 for SW = 10) up to the rounding
            ' of the Double sine.
            dC_re_mm = dC_r0_mm / 2
            ' 5√3·SW⁴/144 gives 601.4 for SW = 10, which is stored as 0.06014 after the /10000.
            dC_iy_mm4 = CDec(5 * Math.Sqrt(3) * dC_SW_mm * dC_SW_mm * dC_SW_mm * dC_SW_mm / 144 / 10000)
            ' sqrt(0.06014 / 0.866)·10 = 2.635 mm for SW = 10.
            dC_ip_mm = CDec(Math.Sqrt(dC_iy_mm4 / dC_Aq_cm2) * 10)
            ' Doubling gives 0.1203 for SW = 10. dC_s_mm2 is then sqrt(0.1203 / 0.866)·10 = 3.727,
            ' which is √2 times dC_ip_mm.
            dC_s_mm = dC_iy_mm4 + dC_iy_mm4
            dC_s_mm2 = CDec(Math.Sqrt(dC_s_mm / dC_Aq_cm2) * 10)
            ' 5·SW³/48/1000 gives 5·1000/48/1000 = 0.1042 for SW = 10.
            dC_Sy_mm3 = 5 * dC_SW_mm * dC_SW_mm * dC_SW_mm / 48 / 1000
            ' 5·SW³/(24·√3) gives 120.3 for SW = 10, which is stored as 0.1203 after the /1000.
            dC_It_mm4 = CDec(5 * dC_SW_mm * dC_SW_mm * dC_SW_mm / 24 / Math.Sqrt(3) / 1000)
            ' Fixed factors times SW⁴ and SW³, using the same 10000 and 1000 scales as the other
            ' results.
            dC_wp_mm3 = 0.1169137859 * dC_SW_mm * dC_SW_mm * dC_SW_mm * dC_SW_mm / 10000
            dC_ip_mm4 = 0.188 * dC_SW_mm * dC_SW_mm * dC_SW_mm / 1000

            ' The hexagon uses slots 2 to 16, ending with the two fixed-factor values in slots 15
            ' and 16.
            sDW_Standard_Res(2) = Math.Round(dC_r0_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(3) = Math.Round(dC_h0_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(4) = Math.Round(dC_Ua_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(dC_Aq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(dC_u_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(dC_ra_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(dC_re_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(dC_iy_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(dC_ip_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(dC_s_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(dC_s_mm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(dC_Sy_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = Math.Round(dC_It_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(dC_wp_mm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = Math.Round(dC_ip_mm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
            iDW_Standard_End = 16

            dTC_Ua_mm = dC_Ua_mm
            dTC_Aq_mm2 = dC_Aq_cm2 * 100

        Else
            ' As in the round sections, a zero width only raises the flag. Slots 2 to 16,
            ' iDW_Standard_End and both dTC_ values are left untouched.
            bDW_AutoCalc_Error = True
        End If

    End Sub

#End Region


End Module
