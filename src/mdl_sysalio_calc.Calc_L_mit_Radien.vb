Partial Module mdl_sysalio_calc

#Region "Berechnung L-Profile"
    ''' <summary>
    ''' Equal-leg angle in mm: b is the leg length, t the thickness, r1 the radius between the legs
    ''' and r2 the radius at each leg end. A rejected dimension only sets bDW_AutoCalc_Error and
    ''' leaves the result slots as they were.
    ''' </summary>
    Sub Calc_Lg_mit_Radien(dC_b_mm As Decimal, dC_t_mm As Decimal, dC_r1_mm As Decimal, dC_r2_mm As Decimal, iC_Dec As Integer)

        Dim d6 As Decimal, d7 As Decimal, d8 As Decimal, d9 As Decimal, d10 As Decimal, d11 As Decimal, d12 As Decimal, d13 As Decimal
        Dim d14 As Decimal, d15 As Decimal, d16 As Decimal, d17 As Decimal, d18 As Decimal, d19 As Decimal, d20 As Decimal, d21 As Decimal
        Dim d22 As Decimal, d23 As Decimal, d24 As Decimal, d25 As Decimal, d26 As Decimal, d27 As Decimal, d28 As Decimal, d29 As Decimal
        Dim d30 As Decimal, d31 As Decimal, d32 As Decimal, d33 As Decimal, d34 As Decimal, d35 As Decimal, d36 As Decimal, d37 As Decimal
        Dim d38 As Decimal, d39 As Decimal, d40 As Decimal, d41 As Decimal, d42 As Decimal, d43 As Decimal, d44 As Decimal, d45 As Decimal
        Dim d46 As Decimal, d47 As Decimal, d48 As Decimal, d49 As Decimal, d50 As Decimal, d51 As Decimal, d52 As Decimal, d53 As Decimal
        Dim d54 As Decimal, d55 As Decimal, d56 As Decimal, d57 As Decimal, d58 As Decimal, d59 As Decimal, d60 As Decimal, d61 As Decimal
        Dim d62 As Decimal, d63 As Decimal, d64 As Decimal, d65 As Decimal, d66 As Decimal, d67 As Decimal, d68 As Decimal, d69 As Decimal
        Dim d70 As Decimal, d71 As Decimal, d72 As Decimal, d73 As Decimal, d74 As Decimal, d75 As Decimal, d76 As Decimal, d77 As Decimal
        Dim d78 As Decimal, d79 As Decimal, d80 As Decimal, d82 As Decimal, d84 As Decimal, d85 As Decimal, d86 As Decimal, d87 As Decimal

        If dC_b_mm = 0 Then GoTo WriteError
        If dC_t_mm = 0 Then GoTo WriteError
        If dC_r1_mm = 0 Then GoTo WriteError
        If dC_r2_mm = 0 Then GoTo WriteError
        ' A radius larger than t would make the straight end length t - r2 in the perimeter
        ' negative.
        If dC_r2_mm > dC_t_mm Then GoTo WriteError

        d6 = dC_b_mm - dC_t_mm
        If d6 <= 0 Then GoTo WriteError
        ' Both radii must fit along the inner length b - t. Otherwise 2 * (d6 - r1 - r2) in the
        ' perimeter turns negative.
        If d6 < (dC_r1_mm + dC_r2_mm) Then GoTo WriteError

        ' The outer faces count at full length (2b). The ends and inner edges lose their straight
        ' parts to one quarter arc of r1 and two quarter arcs of r2. With b=50, t=5, r1=6, r2=3:
        ' 100 + 4 + 72 + 9.42 + 9.42 = 194.85 mm.
        d7 = (2 * dC_b_mm) + (2 * (dC_t_mm - dC_r2_mm)) + (2 * (d6 - dC_r1_mm - dC_r2_mm)) + (Math.PI * dC_r1_mm / 2.0) + (Math.PI * dC_r2_mm)
        d8 = 2 * dC_r1_mm
        d9 = 2 * dC_r2_mm

        d10 = dC_b_mm * dC_t_mm
        d11 = dC_t_mm * d6
        ' (2r)² minus 0.7853981633974483 times (2r)², divided by 4, leaves r² times 0.2146. The r1
        ' area is added here. The two r2 areas are subtracted through the negative d13 and d14.
        ' For r1 = 6 this gives 7.73 mm².
        d12 = (d8 ^ 2 - 0.7853981633974483 * d8 ^ 2) / 4
        d13 = ((d9 ^ 2 - 0.7853981633974483 * d9 ^ 2) / 4) * -1
        d14 = d13
        ' With the example dimensions: 250 + 225 + 7.73 - 1.93 - 1.93 = 478.86 mm², which gives
        ' 4.79 cm² in d16.
        d15 = (d10 + d11 + d12 + d13 + d14)

        ' This converts mm² to cm². d17 is the perimeter in m.
        d16 = d15 / 100
        d17 = d7 / 1000

        d18 = dC_b_mm / 2
        d19 = dC_t_mm / 2
        d20 = dC_t_mm / 2
        d21 = (d6 / 2) + dC_t_mm
        ' The r1 area lies just beyond the inner corner, so its centroid sits past t by a fixed
        ' fraction of r1 on both axes. The r2 areas lie inside the leg ends, so their offsets are
        ' taken off b and t.
        d22 = dC_t_mm + (d_Faktor_e_Hohlkehle * dC_r1_mm)
        d23 = dC_t_mm + (d_Faktor_e_Hohlkehle * dC_r1_mm)
        d24 = dC_b_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        d25 = dC_t_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        d26 = dC_t_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        d27 = dC_b_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)

        d28 = d10 * d18
        d29 = d11 * d20
        d30 = d12 * d22
        d31 = d13 * d24
        d32 = d14 * d26

        d33 = d10 * d19
        d34 = d11 * d21
        d35 = d12 * d23
        d36 = d13 * d25
        d37 = d14 * d27

        d38 = (d28 + d29 + d30 + d31 + d32)
        d39 = (d33 + d34 + d35 + d36 + d37)

        ' d40 and d42 are the centroid distances from the outer faces. d41 and d43 are the
        ' distances to the opposite edges.
        d40 = d38 / d15
        d41 = dC_b_mm - d40
        d42 = d39 / d15
        d43 = dC_b_mm - d42

        ' d42 times the square root of 2 measures along the diagonal from the outer corner. d47 is
        ' b divided by the square root of 2.
        d44 = Math.Sqrt(2 * (d42 ^ 2))
        d45 = Math.Sqrt(2 * (dC_r2_mm ^ 2)) - dC_r2_mm
        d46 = Math.Sqrt(((dC_b_mm + dC_t_mm) ^ 2) / 2) - d44 - d45
        d47 = Math.Sqrt(2 * (dC_b_mm ^ 2)) / 2

        d48 = d40 - d18
        d49 = d40 - d20
        d50 = d40 - d22
        d51 = d40 - d24
        d52 = d40 - d26

        d53 = d42 - d19
        d54 = d42 - d21
        d55 = d42 - d23
        d56 = d42 - d25
        d57 = d42 - d27

        ' Each rectangle's moment is taken about its own centroid. The r1 area adds and each r2
        ' area subtracts, with the same fourth-power factor on both axes.
        d58 = dC_b_mm * dC_t_mm ^ 3 / 12
        d59 = dC_t_mm * dC_b_mm ^ 3 / 12
        d60 = dC_t_mm * d6 ^ 3 / 12
        d61 = d6 * dC_t_mm ^ 3 / 12
        d62 = 0.007545115642 * dC_r1_mm ^ 4
        d63 = 0.007545115642 * dC_r2_mm ^ 4

        d64 = d58 + d60 + d62 - d63 - d63
        d65 = d59 + d61 + d62 - d63 - d63

        ' These are parallel-axis terms. The x offsets (d48 to d52) sum to d76 and the y offsets
        ' (d53 to d57) sum to d77. d78 pairs d77 with d64, the sum built on t³ of the b leg.
        d66 = d10 * d48 ^ 2
        d67 = d11 * d49 ^ 2
        d68 = d12 * d50 ^ 2
        d69 = d13 * d51 ^ 2
        d70 = d14 * d52 ^ 2

        d71 = d10 * d53 ^ 2
        d72 = d11 * d54 ^ 2
        d73 = d12 * d55 ^ 2
        d74 = d13 * d56 ^ 2
        d75 = d14 * d57 ^ 2

        d76 = d66 + d67 + d68 + d69 + d70
        d77 = d71 + d72 + d73 + d74 + d75

        d78 = d64 + d77
        d79 = d65 + d76

        ' This converts mm⁴ to cm⁴. d82 stays in mm because it divides mm⁴ by mm².
        d80 = d78 / 10000

        d82 = Math.Sqrt(d78 / d15)

        ' Equal legs make the section symmetric about the diagonal, so the polar value is taken as
        ' twice d80.
        d84 = d80 + d80

        d85 = d84 * 10000

        d86 = Math.Sqrt(d85 / d15)

        ' d80 is in cm⁴ and d43 in mm, so the factor 10 turns d43 into cm and the result into cm³.
        ' For example, 100 cm⁴ / 35 mm * 10 = 28.57 cm³.
        d87 = (d80 / d43) * 10

        ' Math.Round on Decimal rounds midpoints to even and requires iC_Dec between 0 and 28. The
        ' invariant culture keeps a point as the decimal separator whatever the user's locale.
        sDW_Standard_Res(5) = Math.Round(d6, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(6) = Math.Round(d7, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(7) = Math.Round(d16, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(8) = Math.Round(d17, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(9) = Math.Round(d40, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(10) = Math.Round(d41, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(11) = Math.Round(d42, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(12) = Math.Round(d43, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(13) = Math.Round(d44, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(14) = Math.Round(d46, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(15) = Math.Round(d47, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(16) = Math.Round(d80, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(17) = Math.Round(d82, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(18) = Math.Round(d84, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(19) = Math.Round(d86, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(20) = Math.Round(d87, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        iDW_Standard_End = 20

        ' These keep unrounded values, and d16 * 100 restores the area in mm².
        dTC_Ua_mm = d7
        dTC_Aq_mm2 = d16 * 100
        Exit Sub

WriteError:
        bDW_AutoCalc_Error = True

    End Sub

    ''' <summary>
    ''' Unequal-leg angle: a is the leg along y, b the leg along x. The rest is as in
    ''' Calc_Lg_mit_Radien, but results fill slots 6 to 22.
    ''' </summary>
    Sub Calc_Lu_mit_Radien(dC_a_mm As Decimal, dC_b_mm As Decimal, dC_t_mm As Decimal, dC_r1_mm As Decimal, dC_r2_mm As Decimal, iC_Dec As Integer)

        Dim d7 As Decimal, d8 As Decimal, d9 As Decimal, d10 As Decimal, d11 As Decimal, d12 As Decimal, d13 As Decimal, d14 As Decimal
        Dim d15 As Decimal, d16 As Decimal, d17 As Decimal, d18 As Decimal, d19 As Decimal, d20 As Decimal, d21 As Decimal, d22 As Decimal
        Dim d23 As Decimal, d24 As Decimal, d25 As Decimal, d26 As Decimal, d27 As Decimal, d28 As Decimal, d29 As Decimal, d30 As Decimal
        Dim d31 As Decimal, d32 As Decimal, d33 As Decimal, d34 As Decimal, d35 As Decimal, d36 As Decimal, d37 As Decimal, d38 As Decimal
        Dim d39 As Decimal, d40 As Decimal, d41 As Decimal, d42 As Decimal, d43 As Decimal, d44 As Decimal, d45 As Decimal, d46 As Decimal
        Dim d47 As Decimal, d48 As Decimal, d49 As Decimal, d50 As Decimal, d51 As Decimal, d52 As Decimal, d53 As Decimal, d54 As Decimal
        Dim d55 As Decimal, d56 As Decimal, d57 As Decimal, d58 As Decimal, d59 As Decimal, d60 As Decimal, d61 As Decimal, d62 As Decimal
        Dim d63 As Decimal, d64 As Decimal, d65 As Decimal, d66 As Decimal, d67 As Decimal, d68 As Decimal, d69 As Decimal, d70 As Decimal
        Dim d71 As Decimal, d72 As Decimal, d73 As Decimal, d74 As Decimal, d75 As Decimal, d76 As Decimal, d77 As Decimal, d78 As Decimal
        Dim d79 As Decimal, d80 As Decimal, d81 As Decimal, d82 As Decimal, d83 As Decimal, d84 As Decimal, d85 As Decimal, d86 As Decimal

        If dC_a_mm = 0 Then GoTo WriteError
        If dC_b_mm = 0 Then GoTo WriteError
        If dC_t_mm = 0 Then GoTo WriteError
        If dC_r1_mm = 0 Then GoTo WriteError
        If dC_r2_mm = 0 Then GoTo WriteError
        If dC_r2_mm > dC_t_mm Then GoTo WriteError

        ' Each inner length must hold r1 + r2, for the same perimeter reason as the equal-leg
        ' case.
        d7 = dC_a_mm - dC_t_mm
        If d7 <= 0 Then GoTo WriteError
        If d7 < (dC_r1_mm + dC_r2_mm) Then GoTo WriteError

        d8 = dC_b_mm - dC_t_mm
        If d8 <= 0 Then GoTo WriteError
        If d8 < (dC_r1_mm + dC_r2_mm) Then GoTo WriteError

        d9 = (dC_a_mm + dC_b_mm + (2 * (dC_t_mm - dC_r2_mm)) + (d7 - dC_r1_mm - dC_r2_mm) + (d8 - dC_r1_mm - dC_r2_mm)) +
        (Math.PI * dC_r1_mm / 2) + (Math.PI * dC_r2_mm)
        d10 = 2 * dC_r1_mm
        d11 = 2 * dC_r2_mm

        d12 = dC_b_mm * dC_t_mm
        ' The a-leg rectangle leaves out the t-by-t overlap already counted in b * t.
        d13 = dC_t_mm * d7
        d14 = (d10 ^ 2 - 0.7853981633974483 * d10 ^ 2) / 4
        d15 = ((d11 ^ 2 - 0.7853981633974483 * d11 ^ 2) / 4) * -1
        d16 = d15
        d17 = d12 + d13 + d14 + d15 + d16

        d18 = d17 / 100
        d19 = d9 / 1000
        d20 = dC_b_mm / 2
        d21 = dC_t_mm / 2
        d22 = dC_t_mm / 2
        d23 = (d7 / 2) + dC_t_mm
        d24 = dC_t_mm + (d_Faktor_e_Hohlkehle * dC_r1_mm)
        d25 = dC_t_mm + (d_Faktor_e_Hohlkehle * dC_r1_mm)
        d26 = dC_b_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        d27 = dC_t_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        d28 = dC_t_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        ' The second end radius sits at the tip of the a leg, so its y position uses a, not b.
        d29 = dC_a_mm - (d_Faktor_e_Hohlkehle * dC_r2_mm)
        d30 = d12 * d20
        d31 = d13 * d22
        d32 = d14 * d24
        d33 = d15 * d26
        d34 = d16 * d28

        d35 = d12 * d21
        d36 = d13 * d23
        d37 = d14 * d25
        d38 = d15 * d27
        d39 = d16 * d29

        d40 = d30 + d31 + d32 + d33 + d34
        d41 = d35 + d36 + d37 + d38 + d39

        d42 = d40 / d17
        d43 = dC_b_mm - d42
        d44 = d41 / d17
        d45 = dC_a_mm - d44
        d46 = d42 - d20
        d47 = d42 - d22
        d48 = d42 - d24
        d49 = d42 - d26
        d50 = d42 - d28
        d51 = d44 - d21
        d52 = d44 - d23
        d53 = d44 - d25
        d54 = d44 - d27
        d55 = d44 - d29
        d56 = dC_b_mm * dC_t_mm ^ 3 / 12
        d57 = dC_t_mm * dC_b_mm ^ 3 / 12
        d58 = dC_t_mm * d7 ^ 3 / 12
        d59 = d7 * dC_t_mm ^ 3 / 12
        d60 = 0.007545115642 * dC_r1_mm ^ 4
        d61 = 0.007545115642 * dC_r2_mm ^ 4
        d62 = d56 + d58 + d60 - d61 - d61
        d63 = d57 + d59 + d60 - d61 - d61

        d64 = d12 * d46 ^ 2
        d65 = d13 * d47 ^ 2
        d66 = d14 * d48 ^ 2
        d67 = d15 * d49 ^ 2
        d68 = d16 * d50 ^ 2

        d69 = d12 * d51 ^ 2
        d70 = d13 * d52 ^ 2
        d71 = d14 * d53 ^ 2
        d72 = d15 * d54 ^ 2
        d73 = d16 * d55 ^ 2

        d74 = d64 + d65 + d66 + d67 + d68
        d75 = d69 + d70 + d71 + d72 + d73

        ' d76 is the moment about the axis parallel to b and d77 the one parallel to a. The legs
        ' differ, so both are needed.
        d76 = d62 + d75
        d77 = d63 + d74

        d78 = d76 / 10000
        d79 = d77 / 10000

        d80 = Math.Sqrt(d76 / d17)
        d81 = Math.Sqrt(d77 / d17)

        d82 = d78 + d79

        d83 = d82 * 10000

        d84 = Math.Sqrt(d83 / d17)

        ' Each modulus divides by the distance to the opposite edge on its own axis (a - ey for
        ' d78, b - ex for d79). The factor 10 converts that distance to cm.
        d85 = (d78 / d45) * 10
        d86 = (d79 / d43) * 10

        sDW_Standard_Res(6) = Math.Round(d7, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(7) = Math.Round(d8, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(8) = Math.Round(d9, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(9) = Math.Round(d18, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(10) = Math.Round(d19, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(11) = Math.Round(d42, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(12) = Math.Round(d43, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(13) = Math.Round(d44, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(14) = Math.Round(d45, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(15) = Math.Round(d78, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(16) = Math.Round(d79, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(17) = Math.Round(d80, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(18) = Math.Round(d81, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(19) = Math.Round(d82, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(20) = Math.Round(d84, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(21) = Math.Round(d85, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        sDW_Standard_Res(22) = Math.Round(d86, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
        iDW_Standard_End = 22

        dTC_Ua_mm = d9
        dTC_Aq_mm2 = d18 * 100
        Exit Sub

WriteError:
        bDW_AutoCalc_Error = True

    End Sub
#End Region

End Module
