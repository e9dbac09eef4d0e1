' Computes cross-section properties for two profile shapes from dimensions in millimetres:
' `Calc_US_mit_Radien` handles a channel-like section with a web, two flanges and two fillet
' radii, and `Calc_ZS` handles a section with a web and two flanges of width bf. Both methods
' follow the same path: checks that every input is nonzero, checks that derived clear dimensions
' are positive, then computes perimeter, area, centroid, second moments, radii of gyration and
' section moduli. On success each method writes the results as rounded strings into the
' module-level array sDW_Standard_Res, sets iDW_Standard_End, dTC_Ua_mm and dTC_Aq_mm2, then
' leaves early. Any failed check falls through to setting bDW_AutoCalc_Error and leaves all
' outputs untouched, so callers must read the flag before trusting the array.
Imports System.Globalization

Partial Module mdl_sysalio_calc

#Region "Calculation"

#Region "Standard_Release"


    ''' <summary>
    ''' Calc UPN mit Radien
    ''' </summary>
    ''' <param name="dC_h_mm">h</param>
    ''' <param name="dC_b_mm">b</param>
    ''' <param name="dC_tw_mm">tw ... Stegdicke</param>
    ''' <param name="dC_tf_mm">ft ... Flanschdicke</param>
    ''' <param name="dC_r_mm">r</param>
    ''' <param name="iC_Dec">Nachkommastellen 3</param>
    Public Sub Calc_US_mit_Radien(ByVal dC_h_mm As Decimal,
                                  ByVal dC_b_mm As Decimal,
                                  ByVal dC_tw_mm As Decimal,
                                  ByVal dC_tf_mm As Decimal,
                                  ByVal dC_r_mm As Decimal,
                                  ByVal iC_Dec As Integer)

        '###########################################################################################
        'Alle Eingabewerte ungleich 0?
        If dC_h_mm <> 0 Then
            If dC_b_mm <> 0 Then
                If dC_tw_mm <> 0 Then
                    If dC_tf_mm <> 0 Then
                        ' Only exact zero is rejected here, so negative values pass these tests.
                        ' The difference checks below then require h - 2·tf and b - tw to be
                        ' positive.
                        If dC_r_mm <> 0 Then

                            'h - 2 * tf 
                            Dim dCG1_h_2tf As Decimal = (dC_h_mm - dC_tf_mm - dC_tf_mm)


                            '###########################################################################################
                            'h - 2 * tf > 0
                            'h - 2 * tf >= 2r
                            If dCG1_h_2tf > 0 AndAlso dCG1_h_2tf >= 2 * dC_r_mm Then

                                '###########################################################################################
                                'b - tw > 0
                                'b - tw >= r
                                Dim dCG2_b_tw As Decimal = (dC_b_mm - dC_tw_mm)
                                ' For example, b = 50, tw = 6 and r = 10 gives b - tw = 44, which
                                ' passes both tests. With r = 45 the same inputs fail, because the
                                ' fillet would not fit in the flange outstand.
                                If dCG2_b_tw > 0 AndAlso dCG2_b_tw >= dC_r_mm Then

                                    '###########################################################################################
                                    'Länge Neutralachse Steg
                                    'h - ft - ft - 2r
                                    'Zwischen zwei Radien
                                    Dim dLN_Gerade_Steg As Decimal = (dCG1_h_2tf - dC_r_mm - dC_r_mm)

                                    '###########################################################################################
                                    'Länge Neutralachse Flansch
                                    'b - tw - r
                                    Dim dLN_FL_Gerade As Decimal = (dCG2_b_tw - dC_r_mm)
                                    '2r
                                    Dim dCG0_2r As Decimal = 2 * dC_r_mm


                                    '###########################################################################################
                                    'Abwicklung U gesamt
                                    Dim dTC_Un_mm As Decimal = dC_h_mm + 2 * dC_b_mm + 2 * dC_tf_mm + 2 * dLN_FL_Gerade + dLN_Gerade_Steg + Math.PI * dCG0_2r / 2

                                    '###########################################################################################
                                    'Flächen für Gesamtquerschnitt
                                    '#############################
                                    'A_TC_f               Mittelstück Steg
                                    Dim dA_TC_f As Decimal = dC_tw_mm * dC_h_mm
                                    'A_TC_o               Gerader Teil des Flansches
                                    Dim dA_TC_o As Decimal = dCG2_b_tw * dC_tf_mm
                                    ' The second flange is taken as identical to the first, so its
                                    ' area is copied rather than recomputed. That copy keeps the
                                    ' section mirror-symmetric about mid-height.
                                    Dim dTC_A_o2_mm2 As Decimal = dA_TC_o
                                    'A_TC_W               Dicker Teil Outer
                                    'dCG0_2r
                                    Dim dA_TC_w As Decimal = (dCG0_2r ^ 2 - (Math.PI / 4 * dCG0_2r ^ 2)) / 4
                                    ' The second fillet reuses the first fillet's area. Because
                                    ' the expression above uses Math.PI and ^, it is evaluated in
                                    ' Double and converted back to Decimal. With r = 10 it gives
                                    ' (400 - 314.159) / 4 ≈ 21.46 mm².
                                    Dim dTC_A_w2_mm2 As Decimal = dA_TC_w

                                    'Summe aller Flächen
                                    Dim dA_TC_i As Decimal = (dA_TC_f + dA_TC_o + dTC_A_o2_mm2 + dA_TC_w + dTC_A_w2_mm2)

                                    '###########################################################################################
                                    'Aq in cm2
                                    Dim dTC_Aq_cm2 As Decimal = dA_TC_i / 100

                                    '###########################################################################################
                                    'Ua in m
                                    Dim dTC_Ua_m As Decimal = dTC_Un_mm / 1000

                                    '###########################################################################################
                                    'Lage des Schwerpunktes errechnen
                                    'S_i = (Y_i*A_i)/(SA_i)
                                    'Y_i = Lage der Teilschwerpunkte
                                    '################################
                                    'Y
                                    Dim dY_TC_f As Decimal = dC_tw_mm / 2
                                    ' The Y_ names mix both directions. The values tw/2 and tw +
                                    ' (b - tw)/2 are horizontal positions measured from the outer
                                    ' web face. The values h/2, tf/2 and h - tf/2 are vertical
                                    ' positions measured from one outer flange face.
                                    Dim dY_TC_o As Decimal = dC_h_mm / 2
                                    Dim dY_TC_u As Decimal = dC_tw_mm + dCG2_b_tw / 2
                                    Dim dY_TC_o2 As Decimal = dC_tf_mm / 2
                                    Dim dY_TC_u2 As Decimal = dC_tw_mm + dCG2_b_tw / 2
                                    Dim dY_TC_o_Radius As Decimal = dC_h_mm - dC_tf_mm / 2

                                    'X
                                    Dim dX_TC_w As Decimal = dC_tw_mm + d_Faktor_e_Hohlkehle * dC_r_mm
                                    ' Fillet centroids are offset from the inner web face (tw) or
                                    ' the inner flange faces (tf and h - tf) by the module-level
                                    ' factor d_Faktor_e_Hohlkehle times r. Changing that factor
                                    ' moves every fillet centroid at once.
                                    Dim dX_TC_f As Decimal = dC_tf_mm + d_Faktor_e_Hohlkehle * dC_r_mm
                                    Dim dX_TC_o As Decimal = dC_tw_mm + d_Faktor_e_Hohlkehle * dC_r_mm
                                    Dim dX_TC_u As Decimal = dC_h_mm - dC_tf_mm - d_Faktor_e_Hohlkehle * dC_r_mm


                                    '######################################################################################################################
                                    'Yi * Ai
                                    Dim dYiAi_TC_f As Decimal = dA_TC_f * dY_TC_f
                                    ' Horizontal first moments: each part's area times its
                                    ' horizontal centroid position. Their sum divided by the total
                                    ' area gives the centroid distance from the outer web face.
                                    Dim dYiAi_TC_o As Decimal = dA_TC_o * dY_TC_u
                                    Dim dYiAi_TC_u As Decimal = dTC_A_o2_mm2 * dY_TC_u2
                                    Dim dYiAi_TC_o2 As Decimal = dA_TC_w * dX_TC_w
                                    Dim dYiAi_TC_u2 As Decimal = dTC_A_w2_mm2 * dX_TC_o

                                    ' Vertical first moments, pairing each part's area with its
                                    ' vertical centroid position.
                                    Dim dXiAi_TC_f As Decimal = dA_TC_f * dY_TC_o
                                    Dim dXiAi_TC_o As Decimal = dA_TC_o * dY_TC_o2
                                    Dim dXiAi_TC_u As Decimal = dTC_A_o2_mm2 * dY_TC_o_Radius
                                    Dim dXiAi_TC_o2 As Decimal = dA_TC_w * dX_TC_f
                                    Dim dXiAi_TC_u2 As Decimal = dTC_A_w2_mm2 * dX_TC_u

                                    '###########################################################################################
                                    'SUMME
                                    Dim dYiAi_TC_summe As Decimal = dYiAi_TC_f + dYiAi_TC_o + dYiAi_TC_u + dYiAi_TC_o2 + dYiAi_TC_u2
                                    Dim dXiAi_TC_summe As Decimal = dXiAi_TC_f + dXiAi_TC_o + dXiAi_TC_u + dXiAi_TC_o2 + dXiAi_TC_u2


                                    '######################################################################################################################
                                    'Orts X zum Schwerpunkt
                                    Dim dXsp_TC_summe As Decimal = dYiAi_TC_summe / dA_TC_i
                                    ' Distance from the centroid to the flange tips, the far edge
                                    ' in the horizontal direction. For example, b = 50 and a
                                    ' centroid 15 mm from the web back give 35 mm, which is later
                                    ' used as the extreme-fibre distance for Wz.
                                    Dim dTC_xs_mm As Decimal = dC_b_mm - dXsp_TC_summe
                                    ' The vertical centroid is taken at mid-height because both
                                    ' flanges and both fillets are equal.
                                    Dim dTC_ys_mm As Decimal = dC_h_mm / 2

                                    ' Horizontal lever arms from each part's centroid to the
                                    ' overall centroid, used in the A·d² terms below. The sign
                                    ' does not matter, because each arm is squared.
                                    Dim dAX_TC_f As Decimal = dXsp_TC_summe - dY_TC_f
                                    Dim dAX_TC_o As Decimal = dXsp_TC_summe - dY_TC_u
                                    Dim dAX_TC_u As Decimal = dXsp_TC_summe - dY_TC_u2
                                    Dim dAX_TC_o2 As Decimal = dXsp_TC_summe - dX_TC_w
                                    Dim dAX_TC_u2 As Decimal = dXsp_TC_summe - dX_TC_o


                                    ' Vertical lever arms from each part's centroid to mid-height.
                                    ' The web's arm is zero, because its centroid is at h/2.
                                    Dim dAY_TC_f As Decimal = dTC_ys_mm - dY_TC_o
                                    Dim dAY_TC_o As Decimal = dTC_ys_mm - dY_TC_o2
                                    Dim dAY_TC_u As Decimal = dTC_ys_mm - dY_TC_o_Radius
                                    Dim dAY_TC_o2 As Decimal = dTC_ys_mm - dX_TC_f
                                    Dim dAY_TC_u2 As Decimal = dTC_ys_mm - dX_TC_u


                                    '######################################################################################################################
                                    'Ix = Iy = Ip
                                    Dim dI_TC_f As Decimal = (dC_tw_mm * dC_h_mm ^ 3 / 12)
                                    ' Each rectangle gets its own inertia about both axes, as
                                    ' b·h³/12 with the sides swapped. For example, h = 100 and tw
                                    ' = 6 give 500000 mm⁴ in one direction and 1800 mm⁴ in the
                                    ' other.
                                    Dim dI_TC_f2 As Decimal = (dC_h_mm * dC_tw_mm ^ 3 / 12)

                                    ' The flange outstand of width b - tw and thickness tf. For
                                    ' example, 44 by 10 gives 3666.67 mm⁴ and 70986.67 mm⁴.
                                    Dim dI_TC_o As Decimal = (dCG2_b_tw * dC_tf_mm ^ 3 / 12)
                                    Dim dI_TC_o2 As Decimal = (dC_tf_mm * dCG2_b_tw ^ 3 / 12)

                                    ' The second flange has the same dimensions, so its own
                                    ' inertias equal the first flange's.
                                    Dim dI_TC_u As Decimal = dI_TC_o
                                    Dim dI_TC_u2 As Decimal = dI_TC_o2

                                    'Radius
                                    Dim dI_u_TC_o As Decimal = 0.007545115642 * (dC_r_mm ^ 4)
                                    ' The same r⁴ term is used for both fillets and added about
                                    ' both axes. Doubling r multiplies it by 16.
                                    Dim dI_u_TC_o2 As Decimal = 0.007545115642 * (dC_r_mm ^ 4)


                                    '######################################################################################################################
                                    'Jx = Jy = Jp
                                    Dim dJxy_TC_f As Decimal = dI_TC_f + dI_TC_o + dI_TC_u + dI_u_TC_o + dI_u_TC_o2
                                    ' Sums of the parts' own inertias: the first about the
                                    ' horizontal axis, the second about the vertical axis. The
                                    ' parallel-axis terms are added below.
                                    Dim dJxy_TC_f2 As Decimal = dI_TC_f2 + dI_TC_o2 + dI_TC_u2 + dI_u_TC_o + dI_u_TC_o2

                                    ' Parallel-axis (Steiner) terms A·d² for the vertical axis,
                                    ' using the horizontal lever arms.
                                    Dim dITC_XiAi2_f As Decimal = dA_TC_f * dAX_TC_f ^ 2
                                    Dim dITC_XiAi2_o As Decimal = dA_TC_o * dAX_TC_o ^ 2
                                    Dim dITC_XiAi2_u As Decimal = dTC_A_o2_mm2 * dAX_TC_u ^ 2
                                    Dim dITC_XiAi2_o2 As Decimal = dA_TC_w * dAX_TC_o2 ^ 2
                                    Dim dITC_XiAi2_u2 As Decimal = dTC_A_w2_mm2 * dAX_TC_u2 ^ 2

                                    ' Parallel-axis terms A·d² for the horizontal axis, using the
                                    ' vertical lever arms.
                                    Dim dITC_ZiAi2_f As Decimal = dA_TC_f * dAY_TC_f ^ 2
                                    Dim dITC_ZiAi2_o As Decimal = dA_TC_o * dAY_TC_o ^ 2
                                    Dim dITC_ZiAi2_u As Decimal = dTC_A_o2_mm2 * dAY_TC_u ^ 2
                                    Dim dITC_ZiAi2_o2 As Decimal = dA_TC_w * dAY_TC_o2 ^ 2
                                    Dim dITC_ZiAi2_u2 As Decimal = dTC_A_w2_mm2 * dAY_TC_u2 ^ 2

                                    '#########################################################################
                                    Dim dITC_XiAi2_sum As Decimal = dITC_XiAi2_f + dITC_XiAi2_o + dITC_XiAi2_u + dITC_XiAi2_o2 + dITC_XiAi2_u2
                                    Dim dITC_ZiAi2_sum As Decimal = dITC_ZiAi2_f + dITC_ZiAi2_o + dITC_ZiAi2_u + dITC_ZiAi2_o2 + dITC_ZiAi2_u2

                                    '#########################################################################
                                    'Iy des Gesamtquerschnittes
                                    Dim dIy_TC_i As Decimal = dJxy_TC_f + dITC_ZiAi2_sum

                                    '#########################################################################
                                    'Iz des Gesamtquerschnittes
                                    Dim dIz_TC_i As Decimal = dJxy_TC_f2 + dITC_XiAi2_sum


                                    '######################################################################################
                                    Dim dIy_TC_i_10000 As Decimal = dIy_TC_i / 10000
                                    ' Dividing by 10000 converts mm⁴ to cm⁴. The display and the
                                    ' polar sum below use these cm⁴ values.
                                    Dim dIz_TC_i_10000 As Decimal = dIz_TC_i / 10000

                                    Dim dEy_TC_i As Decimal = Math.Sqrt(dIy_TC_i / dA_TC_i)
                                    Dim dEz_TC_i As Decimal = Math.Sqrt(dIz_TC_i / dA_TC_i)


                                    ' Polar moment as Iy + Iz in cm⁴. It is scaled back to mm⁴ so
                                    ' that the polar radius comes out in mm, like Ey and Ez.
                                    Dim dIp_TC_i As Decimal = (dIy_TC_i_10000 + dIz_TC_i_10000)
                                    Dim dIp_TC_i_10000 As Decimal = dIp_TC_i * 10000
                                    Dim dEp_TC_i As Decimal = Math.Sqrt(dIp_TC_i_10000 / dA_TC_i)


                                    '#########################################################################
                                    'Wy ... Y Element
                                    Dim dWye_10_TC_i As Decimal = dIy_TC_i_10000 / dTC_ys_mm * 10
                                    'Wz ... Z-Element
                                    Dim dWz_10_TC_i As Decimal = dIz_TC_i_10000 / dTC_xs_mm * 10

                                    '###########################################################################################
                                    'Display
                                    sDW_Standard_Res(6) = Math.Round(dCG1_h_2tf, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    ' Results are rounded with Math.Round on Decimal, which rounds
                                    ' halves to even (2.0005 becomes 2.000 at three places). They
                                    ' are formatted with the invariant culture so the decimal
                                    ' separator is always a point. iC_Dec must lie between 0 and
                                    ' 28, or Math.Round throws.
                                    sDW_Standard_Res(7) = Math.Round(dLN_Gerade_Steg, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(8) = Math.Round(dCG2_b_tw, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(9) = Math.Round(dLN_FL_Gerade, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    ' Index 10 holds the developed length in mm, and index 12
                                    ' holds the same value in m.
                                    sDW_Standard_Res(10) = Math.Round(dTC_Un_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(11) = Math.Round(dTC_Aq_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(12) = Math.Round(dTC_Ua_m, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

                                    ' Index 13 is the centroid distance from the web back, and
                                    ' index 14 is its distance from the flange tips.
                                    sDW_Standard_Res(13) = Math.Round(dXsp_TC_summe, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(14) = Math.Round(dTC_xs_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(15) = Math.Round(dTC_ys_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

                                    ' Second moments in cm⁴, then the radii of gyration in mm.
                                    sDW_Standard_Res(16) = Math.Round(dIy_TC_i_10000, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(17) = Math.Round(dIz_TC_i_10000, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

                                    sDW_Standard_Res(18) = Math.Round(dEy_TC_i, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(19) = Math.Round(dEz_TC_i, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

                                    sDW_Standard_Res(20) = Math.Round(dIp_TC_i, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(21) = Math.Round(dEp_TC_i, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

                                    sDW_Standard_Res(22) = Math.Round(dWye_10_TC_i, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                    sDW_Standard_Res(23) = Math.Round(dWz_10_TC_i, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

                                    ' Marks index 23 as the last filled result slot. This method
                                    ' never writes slots below 6.
                                    iDW_Standard_End = 23
                                    '###########################################################################################
                                    'Umfang bei WBA_Model
                                    dTC_Ua_mm = dTC_Un_mm

                                    '###########################################################################################
                                    'Aq * 100
                                    dTC_Aq_mm2 = dTC_Aq_cm2 * 100
                                    ' Leaving here skips the error flag below. The flag is only
                                    ' ever set to True in these methods, so on success it keeps
                                    ' whatever value it had before.
                                    Exit Sub

                                End If 'b - tw
                            End If 'h - 2 * tf
                        End If 'r <> 0
                    End If ' tf <> 0
                End If '  Tw <> 0
            End If ' b <> 0
        End If 'h <> 0

        ' Reached when any nonzero check or dimension check fails. No result slot,
        ' iDW_Standard_End, dTC_Ua_mm or dTC_Aq_mm2 is changed on this path.
        bDW_AutoCalc_Error = True

    End Sub


    ''' <summary>
    ''' Calc ZS
    ''' </summary>
    ''' <param name="dC_h_mm">h ..schlanke Profilhöhe</param>
    ''' <param name="dC_bf_mm">b ...für Z-Profile</param>
    ''' <param name="dC_tw_mm">t2</param>
    ''' <param name="dC_tf_mm">t1</param>
    ''' <param name="iC_Dec">Nachkommastellen 3</param>
    Public Sub Calc_ZS(ByVal dC_h_mm As Decimal,
                       ByVal dC_bf_mm As Decimal,
                       ByVal dC_tw_mm As Decimal,
                       ByVal dC_tf_mm As Decimal,
                       ByVal iC_Dec As Integer)


        ' Same pattern as above: only exact zero is rejected, and the difference checks below then
        ' require h > tf and bf > tw.
        If dC_h_mm <> 0 Then
            If dC_bf_mm <> 0 Then
                If dC_tw_mm <> 0 Then
                    If dC_tf_mm <> 0 Then

                        ' Overall width, taken as two flange widths minus one web thickness. For
                        ' example, bf = 50 and tw = 6 give 94 mm. It feeds the perimeter, the
                        ' horizontal centroid distance and Iz.
                        Dim dCG1_b_tw As Decimal = (2 * dC_bf_mm - dC_tw_mm)
                        Dim dCG2_h_tf As Decimal = (dC_h_mm - dC_tf_mm)

                        If dCG2_h_tf > 0 Then
                            Dim dCG3_bf_tw As Decimal = (dC_bf_mm - dC_tw_mm)
                            If dCG3_bf_tw > 0 Then


                                ' Perimeter as twice the height plus twice the overall width. For
                                ' example, h = 100 with the 94 above gives 388 mm.
                                Dim dU_TC_i_mm As Decimal = 2 * dC_h_mm + 2 * dCG1_b_tw
                                ' Area of the web h·tw plus two flange outstands (bf - tw)·tf,
                                ' divided by 100 for cm². For example, (600 + 2·44·8)/100 = 13.04
                                ' cm².
                                Dim dAq_TC_i_cm2 As Decimal = (dC_h_mm * dC_tw_mm + 2 * dCG3_bf_tw * dC_tf_mm) / 100

                                Dim dU_TC_i_m As Decimal = dU_TC_i_mm / 1000
                                ' Half the overall width is used as the horizontal extreme-fibre
                                ' distance for Wz. In the example it is 47 mm.
                                Dim dys_TC_i_mm As Decimal = dCG1_b_tw / 2

                                ' Half the height is used as the vertical extreme-fibre distance
                                ' for Wy.
                                Dim dxs_mm As Decimal = dC_h_mm / 2
                                ' Clear height between the flanges. For example, 100 - 8 - 8 = 84
                                ' mm.
                                Dim dh_2tf_mm As Decimal = dC_h_mm - dC_tf_mm - dC_tf_mm

                                ' Iy as the outer bf × h rectangle minus the (bf - tw) ×
                                ' clear-height gap, divided by 12, then by 10000 for cm⁴. For
                                ' example, (50·100³ - 44·84³)/12/10000 ≈ 199.342 cm⁴.
                                Dim dIy_TC_i_cm4 As Decimal = (dC_bf_mm * dC_h_mm ^ 3 - dCG3_bf_tw * (dh_2tf_mm) ^ 3) / 12 / 10000
                                ' Iz from the overall-width rectangle with the outstand terms
                                ' subtracted, in cm⁴. For example, (83058400 - 15673856 -
                                ' 60720000)/12/10000 ≈ 55.538 cm⁴.
                                Dim dIz_TC_i_cm4 As Decimal = (dC_h_mm * dCG1_b_tw ^ 3 - 2 * dCG3_bf_tw ^ 3 * dCG2_h_tf - (6 * dCG3_bf_tw * dC_bf_mm ^ 2 * dCG2_h_tf)) / 12 / 10000


                                ' Area and inertias are converted back to mm² and mm⁴ so that the
                                ' radii of gyration come out in mm.
                                Dim dAq_TC_i_mm2 As Decimal = dAq_TC_i_cm2 * 100

                                Dim dIy_TC_i_mm4 As Decimal = dIy_TC_i_cm4 * 10000
                                Dim dIz_TC_i_mm4 As Decimal = dIz_TC_i_cm4 * 10000

                                ' For example, sqrt(1993418.67 / 1304) ≈ 39.10 mm for Ey.
                                Dim dEy_TC_i_mm As Decimal = Math.Sqrt(dIy_TC_i_mm4 / dAq_TC_i_mm2)
                                Dim dEz_TC_i_mm As Decimal = Math.Sqrt(dIz_TC_i_mm4 / dAq_TC_i_mm2)

                                ' Polar moment as Iy + Iz in cm⁴, scaled back to mm⁴ for its
                                ' radius of gyration.
                                Dim dIp_TC_i_cm4 As Decimal = (dIy_TC_i_cm4 + dIz_TC_i_cm4)
                                Dim dIp_TC_i_mm4 As Decimal = dIp_TC_i_cm4 * 10000
                                Dim dEp_TC_i_mm As Decimal = Math.Sqrt(dIp_TC_i_mm4 / dAq_TC_i_mm2)

                                ' Section moduli in cm³: for example, 199.342 / 50 × 10 ≈ 39.868
                                ' cm³ and 55.538 / 47 × 10 ≈ 11.817 cm³.
                                Dim dWy_TC_i_cm3 As Decimal = (dIy_TC_i_cm4 / dxs_mm) * 10
                                Dim dWz_TC_i_cm3 As Decimal = (dIz_TC_i_cm4 / dys_TC_i_mm) * 10


                                ' This method fills slots 5 to 20 with the same rounding and
                                ' invariant formatting used above. Slots above 20 keep whatever an
                                ' earlier call wrote; iDW_Standard_End tells readers where the
                                ' current results stop.
                                sDW_Standard_Res(5) = Math.Round(dCG1_b_tw, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(6) = Math.Round(dCG2_h_tf, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(7) = Math.Round(dCG3_bf_tw, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(8) = Math.Round(dU_TC_i_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(9) = Math.Round(dAq_TC_i_cm2, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(10) = Math.Round(dU_TC_i_m, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(11) = Math.Round(dys_TC_i_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(12) = Math.Round(dxs_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(13) = Math.Round(dIy_TC_i_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(14) = Math.Round(dIz_TC_i_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(15) = Math.Round(dEy_TC_i_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(16) = Math.Round(dEz_TC_i_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(17) = Math.Round(dIp_TC_i_cm4, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(18) = Math.Round(dEp_TC_i_mm, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(19) = Math.Round(dWy_TC_i_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)
                                sDW_Standard_Res(20) = Math.Round(dWz_TC_i_cm3, iC_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture)

                                ' Marks index 20 as the last slot written by this shape.
                                iDW_Standard_End = 20

                                ' These module-level totals are stored in mm and mm², not in the
                                ' cm units used for display.
                                dTC_Ua_mm = dU_TC_i_mm

                                dTC_Aq_mm2 = dAq_TC_i_cm2 * 100
                                ' Success path: leaves before the error flag is set.
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Reached only when a check above fails. The result array and the module-level totals keep
        ' their previous contents.
        bDW_AutoCalc_Error = True


    End Sub


#End Region


#End Region

End Module
