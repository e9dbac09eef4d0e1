' Computes cross-section properties for two profile shapes from dimensions in millimetres: a T
' section whose web meets the flange through two fillet radii, and a U channel. Each Sub first
' rejects zero or geometrically impossible dimensions by jumping to ERR1, which only sets the
' module flag bDW_AutoCalc_Error. Otherwise it derives perimeter, area, centroid, second moments
' of area, radii of gyration and section moduli. It rounds each value to iC_Dec decimals and
' writes it as an invariant-culture string into the shared array sDW_Standard_Res, then sets
' iDW_Standard_End to the last index filled. Both Subs also store perimeter and area in the module
' fields dTC_Ua_mm and dTC_Aq_mm2.
Imports System.Math
Imports System.Globalization

Partial Module mdl_sysalio_calc



    '--- Kastenprofile und ähnliches. aus mdl_sysalio_dim ---

    Public Sub Calc_TS_mit_Radien(ByVal dC_h_mm As Decimal, ByVal dC_b_mm As Decimal, _
                               ByVal dC_tw_mm As Decimal, ByVal dC_tf_mm As Decimal, ByVal dC_r_mm As Decimal, ByVal iC_Dec As Integer)

        ' Nothing for a Decimal is zero, so this line rejects any zero dimension. Negative values
        ' are not rejected here.
        If dC_h_mm = Nothing OrElse dC_b_mm = Nothing OrElse dC_tw_mm = Nothing OrElse dC_tf_mm = Nothing OrElse dC_r_mm = Nothing Then GoTo ERR1

        '"  T Profil  mit Radien   "

        Dim dH As Decimal = dC_h_mm - dC_tf_mm                                 '-- Abstand zwischen den Schwerpunkte Flanschen
        ' dH is the web height below the flange underside. It must be positive and at least r so
        ' the fillet fits, e.g. h=100, tf=10 gives 90.
        If dH <= Nothing OrElse dH < dC_r_mm Then GoTo ERR1
        Dim dHP As Decimal = (dC_b_mm - dC_tw_mm) / 2                          '-- Länge des Ausladungsteils
        ' dHP is the flange overhang on each side of the web, e.g. b=100, tw=10 gives 45, and it
        ' must also hold the radius.
        If dHP <= Nothing OrElse dHP < dC_r_mm Then GoTo ERR1
        Dim dHP_m_r As Decimal = dH - dC_r_mm                                  '-- Steglänge abzüglich innerem Radius
        Dim dBP_m_r As Decimal = dHP - dC_r_mm                                 '-- Länge Ausladungsteil abzüglich innerem Radius
        Dim dD As Decimal = 2 * dC_r_mm                                        '-- Radienlänge
        ' Walks the outline: flange top b, two flange edges, the straight flange underside parts
        ' on both sides, the web end tw, both straight web faces, and two quarter arcs whose
        ' combined length is π·r, written as PI·dD/2.
        Dim dU As Decimal = dC_b_mm + 2 * dC_tf_mm + 2 * dBP_m_r + _
                            dC_tw_mm + 2 * dHP_m_r + PI * dD / 2               '-- Profilumfang

        Dim dA1 As Decimal = dC_b_mm * dC_tf_mm                                '-- Teilfläche 1: Flansch
        Dim dA2 As Decimal = dC_tw_mm * dH                                     '-- Teilfläche 2: Vertikal (Steg)
        ' Each fillet is the square r² minus a quarter circle, (4r² − π·r²)/4 = r²(1 − π/4); r=10
        ' gives about 21.46 mm².
        Dim dA3 As Decimal = (dD ^ 2 - (PI / 4) * dD ^ 2) / 4                  '-- Teilfläche 3: Ausrundung links
        Dim dA4 As Decimal = dA3                                               '-- Teilfläche 4: Ausrundung rechts
        Dim dA As Decimal = dA1 + dA2 + dA3 + dA4
        Dim dA_cm2 As Decimal = dA / 100

        Dim dU_m As Decimal = dU / 1000
        ' Coordinates run horizontally from the left flange edge and vertically from the free end
        ' of the web, so the flange centroid sits at (b/2, h − tf/2).
        Dim dCy As Decimal = dC_b_mm / 2                                       '-- Teilfläche 1: horizontaler Abstand
        Dim dCx As Decimal = dC_h_mm - dC_tf_mm / 2                            '-- Teilfläche 1: vertikaler Abstand

        Dim dAy2 As Decimal = dC_b_mm / 2
        Dim dAx2 As Decimal = dH / 2
        ' Fillet centroids are offset from the web-flange corner by d_Faktor_e_Hohlkehle times r.
        ' The left fillet lies left of the web face at dHP and below the flange underside at dH,
        ' and the right fillet mirrors it about b/2.
        Dim dAy3 As Decimal = dHP - d_Faktor_e_Hohlkehle * dC_r_mm
        Dim dAx3 As Decimal = dH - d_Faktor_e_Hohlkehle * dC_r_mm
        Dim dAy4 As Decimal = dC_b_mm - dHP + d_Faktor_e_Hohlkehle * dC_r_mm
        Dim dAx4 As Decimal = dH - d_Faktor_e_Hohlkehle * dC_r_mm

        Dim dSy1 As Decimal = dA1 * dCy
        Dim dSy2 As Decimal = dA2 * dAy2
        Dim dSy3 As Decimal = dA3 * dAy3
        Dim dSy4 As Decimal = dA4 * dAy4
        Dim dSx1 As Decimal = dA1 * dCx
        Dim dSx2 As Decimal = dA2 * dAx2
        Dim dSx3 As Decimal = dA3 * dAx3
        Dim dSx4 As Decimal = dA4 * dAx4
        Dim dSy As Decimal = dSy1 + dSy2 + dSy3 + dSy4
        Dim dSx As Decimal = dSx1 + dSx2 + dSx3 + dSx4

        ' The horizontal centroid is taken as b/2 from symmetry, not from dSy. The vertical
        ' centroid dScxm is the first moment divided by total area, measured from the web end.
        Dim dScx As Decimal = dC_b_mm / 2                                      'Bx1
        Dim dScxm As Decimal = dSx / dA
        ' Distance from the centroid to the flange top.
        Dim dScx_dScxm As Decimal = dC_h_mm - dScxm                            '~dSCX

        ' Flange and web are both centred at b/2, so dAy1M and dAy2M are zero and only the fillets
        ' add parallel-axis terms about the vertical axis.
        Dim dAy1M As Decimal = dScx - dCy                                      '-- ac(y1): Abstand Haupt-Achse.
        Dim dAy2M As Decimal = dScx - dAy2
        Dim dAy3M As Decimal = dScx - dAy3
        Dim dAy4M As Decimal = dScx - dAy4
        Dim dAx1M As Decimal = dScxm - dCx
        Dim dAx2M As Decimal = dScxm - dAx2
        Dim dAx3M As Decimal = dScxm - dAx3
        Dim dAx4M As Decimal = dScxm - dAx4

        Dim dIy1 As Decimal = dC_b_mm * (dC_tf_mm ^ 3) / 12
        Dim dIx1 As Decimal = dC_tf_mm * (dC_b_mm ^ 3) / 12
        Dim dIy2 As Decimal = dC_tw_mm * (dH ^ 3) / 12
        Dim dIx2 As Decimal = dH * (dC_tw_mm ^ 3) / 12
        ' The fillet's own moment is a fixed coefficient times r⁴. The same value enters both the
        ' horizontal-axis sum and the vertical-axis sum.
        Dim dIy3 As Decimal = 0.007545115642 * dC_r_mm ^ 4
        Dim dIy4 As Decimal = 0.007545115642 * dC_r_mm ^ 4

        ' The E sums refer to the horizontal centroid axis and the C sums to the vertical axis.
        Dim dIE1_mm4 As Decimal = dIy1 + dIy2 + dIy3 + dIy4
        Dim dIC1_mm4 As Decimal = dIx1 + dIx2 + dIy3 + dIy4

        ' Parallel-axis terms are area times squared offset. The group using horizontal offsets
        ' feeds the vertical-axis total dIC1A, and the group using vertical offsets feeds dIE1A.
        Dim dIx1_Ax As Decimal = dA1 * (dAy1M ^ 2)                             '-- Trägheitsmoment Satz des Steiner Ergänzungs.
        Dim dIx2_Ax As Decimal = dA2 * (dAy2M ^ 2)
        Dim dIx3_Ax As Decimal = dA3 * (dAy3M ^ 2)
        Dim dIx4_Ax As Decimal = dA4 * (dAy4M ^ 2)
        Dim dIy1_Ay As Decimal = dA1 * (dAx1M ^ 2)
        Dim dIy2_Ay As Decimal = dA2 * (dAx2M ^ 2)
        Dim dIy3_Ay As Decimal = dA3 * (dAx3M ^ 2)
        Dim dIy4_Ay As Decimal = dA4 * (dAx4M ^ 2)
        Dim dIC1A_mm4 As Decimal = dIx1_Ax + dIx2_Ax + dIx3_Ax + dIx4_Ax
        Dim dIE1A_mm4 As Decimal = dIy1_Ay + dIy2_Ay + dIy3_Ay + dIy4_Ay
        Dim dIE1ws_mm4 As Decimal = dIE1_mm4 + dIE1A_mm4                       '-- Schwerpunkt-Achse Y
        Dim dIC1ws_mm4 As Decimal = dIC1_mm4 + dIC1A_mm4                       '-- Schwerpunkt-Achse X
        Dim dIE1ws_cm4 As Decimal = dIE1ws_mm4 / 10000
        Dim dIC1ws_cm4 As Decimal = dIC1ws_mm4 / 10000
        ' Radii of gyration come out in mm from sqrt(mm⁴/mm²). Sqrt works in Double and the result
        ' is stored back as Decimal.
        Dim dIEy1_sw As Decimal = Sqrt(dIE1ws_mm4 / dA)
        Dim dICy1_sw As Decimal = Sqrt(dIC1ws_mm4 / dA)
        Dim dIpC1ws_cm4 As Decimal = dIE1ws_cm4 + dIC1ws_cm4
        ' The polar sum is converted back to mm⁴ so its radius is also in mm.
        Dim dIpC1ws_mm4 As Decimal = dIpC1ws_cm4 * 10000
        Dim dID1ws_sw As Decimal = Sqrt(dIpC1ws_mm4 / dA)


        Dim dWw1_cm3 As Decimal = dIE1ws_cm4 / dScxm * 10
        Dim dWf1_cm3 As Decimal = dIC1ws_cm4 / dScx * 10

        ' Slots 6 to 23 are written. Math.Round throws if iC_Dec is below 0 or above 28.
        sDW_Standard_Res(6) = Round(dH, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                                '-- Steghöhe innen
        sDW_Standard_Res(7) = Round(dHP_m_r, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                           '-- Stegbreite innen
        sDW_Standard_Res(8) = Round(dHP, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                               '-- Steglänge bis Radius
        sDW_Standard_Res(9) = Round(dBP_m_r, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                           '-- Stegbreite bis Radius
        sDW_Standard_Res(10) = Round(dU, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                               '-- Umfang
        sDW_Standard_Res(11) = Round(dA_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                           '-- Fläche
        sDW_Standard_Res(12) = Round(dU_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                             '-- Umfang in m
        sDW_Standard_Res(13) = Round(dScx, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                             '-- Schwerpunkt
        sDW_Standard_Res(14) = Round(dScx_dScxm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                       '-- Schwerpunkt
        sDW_Standard_Res(15) = Round(dScxm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                            '-- Schwerpunkt y Achse
        sDW_Standard_Res(16) = Round(dIE1ws_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                        '-- Flächenträgheitsmoment
        sDW_Standard_Res(17) = Round(dIC1ws_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                        '-- Flächenträgheitsmoment
        sDW_Standard_Res(18) = Round(dIEy1_sw, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                         '-- Flächenträgheitsradius
        sDW_Standard_Res(19) = Round(dICy1_sw, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                         '-- Flächenträgheitsradius
        sDW_Standard_Res(20) = Round(dIpC1ws_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                       '-- Summe der Flächenträgheitsmomente
        sDW_Standard_Res(21) = Round(dID1ws_sw, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                        '-- Polarer (Summe) Trägheitsradius
        sDW_Standard_Res(22) = Round(dWw1_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                         '-- Widerstandsmoment
        sDW_Standard_Res(23) = Round(dWf1_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)                         '-- Widerstandsmoment
        iDW_Standard_End = 23
        dTC_Ua_mm = dU
        ' Undoes the earlier /100, so this field holds the area in mm².
        dTC_Aq_mm2 = dA_cm2 * 100
        Exit Sub
ERR1:
        ' The error path leaves sDW_Standard_Res, iDW_Standard_End and the dTC fields as they were
        ' before the call.
        bDW_AutoCalc_Error = True

    End Sub

    ''' <summary>
    ''' h is the overall height across both flanges, b the flange width including the web, tw the
    ''' web thickness and tf the flange thickness. Unlike the T section, there are no fillet radii.
    ''' </summary>
    Public Sub Calc_US(ByVal dC_h_mm As Decimal, ByVal dC_b_mm As Decimal, _
                           ByVal dC_tw_mm As Decimal, ByVal dC_tf_mm As Decimal, ByVal iC_Dec As Integer)

        If dC_h_mm = Nothing OrElse dC_b_mm = Nothing OrElse dC_tw_mm = Nothing OrElse dC_tf_mm = Nothing Then GoTo ERR1
        '--- U Profil (Stegblech zwischen den Schenkel) ---

        '  | 2 |  * 1 =  | 1 fs | ws | 1 fs |    
        '  |  /        |  /   |   /|   /    |                 
        '  | /  ->     | /    |  / |  /     |                 
        '  | /         | /    | /  |  /     |
        '  |   /       |   /  |/   |   /    |
        '  |  /        |  /   |   /|   /    |
        '  | 1 |         | 1 fs | ws | 1 fs |
        '  |   /       |   /  |  / |   /    |
        'wenn Schenkel vorn: <ws> bis zu den ende des Schenkel(Eckteil)

        'Länge Steg
        Dim ds As Decimal = dC_h_mm - dC_tf_mm - dC_tf_mm
        ' ds is the clear web length between the flanges, e.g. h=100, tf=8 gives 84.
        If ds <= Nothing Then GoTo ERR1

        'Breite Stegblech zwischen den Schenkeln === > (kann so wegfallen:) breite von "nach dC_r_auflauf"
        Dim dws As Decimal = dC_b_mm - dC_tw_mm
        ' dws is the flange length beyond the web. With b=50 and tw=6 it is 44, the perimeter
        ' becomes 2·100 + 2·50 + 2·44 = 388 mm, and the area becomes (84·6 + 2·50·8)/100 = 13.04
        ' cm².
        If dws <= Nothing Then GoTo ERR1

        'Profillänge Appid auf dem Druck Baulinie
        Dim dUa_mm As Decimal = (2 * dC_h_mm) + (2 * dC_b_mm) + (2 * dws)

        'Profilfläche
        Dim dAq_cm2 As Decimal = ((ds * dC_tw_mm) + (2 * dC_b_mm * dC_tf_mm)) / 100


        '"  Abstandsmaße   "

        'Länge Profil
        Dim dUn_m As Decimal = dUa_mm / 1000

        'Profilhöhe = 2 * dC_Cx + dC_tf_mm
        Dim dCx As Decimal = dC_h_mm / 2 'dC_Cx

        ' Centroid distance from the web back is ΣA·x/A, with flanges centred at b/2 and the web
        ' at tw/2. For the example it is 43024/1304/2 ≈ 16.50 mm, while the vertical centroid is
        ' h/2 by symmetry.
        Dim dSy1 As Decimal = (2 * dC_tf_mm * dC_b_mm ^ 2 + ds * dC_tw_mm ^ 2) / (2 * dC_tf_mm * dC_b_mm + ds * dC_tw_mm) / 2
        ' Distance from the centroid to the flange tips, ≈ 33.50 mm in the example.
        Dim dCy As Decimal = dC_b_mm - dSy1

        '"  Trägheitsmoment  "

        Dim dIy1_cm4 As Decimal = (dC_b_mm * dC_h_mm ^ 3 - dws * ds ^ 3) / 12 / 10000
        ' The horizontal-axis moment above is the outer rectangle minus the void between the
        ' flanges. This one takes the b·t³/3 terms about the web back and subtracts A·dSy1² to
        ' shift them to the centroid.
        Dim dIx1_cm4 As Decimal = (((2 * dC_tf_mm) * dC_b_mm ^ 3 + ds * dC_tw_mm ^ 3) / 3 - _
                               (2 * dC_tf_mm * dC_b_mm + ds * dC_tw_mm) * (dSy1 ^ 2)) / 10000

        ' "Flächenträgheitsradius"
        Dim dAq_mm2 As Decimal = dAq_cm2 * 100
        ' The cm⁴ values are multiplied back to mm⁴ so the radii are in mm.
        Dim dIy1_mm4 As Decimal = dIy1_cm4 * 10000
        Dim dIx1_mm4 As Decimal = dIx1_cm4 * 10000

        'Flächenträgheitsradius   'wenn nicht i2_Min wenn nicht i_2Min, dann i2_Max
        Dim dIy1_i2min As Decimal = Sqrt(dIy1_mm4 / dAq_mm2)

        '" Flächenträgheitsradius i2Max "
        Dim dIx1_i2max As Decimal = Sqrt(dIx1_mm4 / dAq_mm2)

        '" Polarer (Summe) Trägheitsradius "
        Dim dIb_cm4 As Decimal = dIx1_cm4 + dIy1_cm4   'wenn alle Elemente auf A1 liegen.
        ' The polar sum is converted to mm⁴ for the polar radius.
        Dim dIb_mm4 As Decimal = dIb_cm4 * 10000

        '" polarer radius i1:
        Dim dIb_i1 As Decimal = Sqrt(dIb_mm4 / dAq_mm2)

        '"  Widerstandsmoment  "

        '" Widerstandsmoment Wel x-y
        Dim dW_cm3 As Decimal = dIy1_cm4 / dCx * 10
        '" Widerstandsmoment Wel x-y
        Dim dWy1_cm3 As Decimal = dIx1_cm4 / dSy1 * 10 * -1
        ' dW divides by h/2. dWy1 divides by the web-back distance dSy1 and is negated, so it is
        ' negative for positive inputs. dWz1 divides by the flange-tip distance dCy.
        Dim dWz1_cm3 As Decimal = dIx1_cm4 / dCy * 10

        '"  Torsion  "

        '" Trägheitsmoment der Flächen Schwerpunktes
        Dim dA_cm4 As Decimal = 0.37333333333333335 * ((2 * dC_b_mm * dC_tf_mm ^ 3) + (ds * dC_tw_mm ^ 3)) / 10000

        '" Krümmungsradiusràndel(grösste Wanddicke)
        Dim dTw As Decimal = dC_tw_mm
        ' The torsion constant above applies a fixed factor to the summed b·t³ terms of both
        ' flanges and the web. The torsion modulus then divides it by the larger of the two
        ' thicknesses, times 10 to reach cm³.
        If dC_tf_mm > dC_tw_mm Then
            dTw = dC_tf_mm
        End If

        '" Warping Widerstandsmoment
        Dim dWs_cm3 As Decimal = (10 * dA_cm4) / dTw

        'Ergebnis ausgeben!
        sDW_Standard_Res(5) = Round(ds, iC_Dec).ToString("G", CultureInfo.InvariantCulture)           ' Hight Line
        ' Results fill slots 5 to 23, one slot lower at the start than the T section. The same
        ' iC_Dec range limit of Math.Round applies.
        sDW_Standard_Res(6) = Round(dws, iC_Dec).ToString("G", CultureInfo.InvariantCulture)          'Breite Stegblech zwischen den Schenkeln
        sDW_Standard_Res(7) = Round(dUa_mm, iC_Dec).ToString("G", CultureInfo.InvariantCulture)       'Umfang
        sDW_Standard_Res(8) = Round(dAq_cm2, iC_Dec).ToString("G", CultureInfo.InvariantCulture)      'Fläche Profil
        sDW_Standard_Res(9) = Round(dUn_m, iC_Dec).ToString("G", CultureInfo.InvariantCulture)        'Umfang in Meter
        sDW_Standard_Res(10) = Round(dSy1, iC_Dec).ToString("G", CultureInfo.InvariantCulture)        'Schwerpunkt
        sDW_Standard_Res(11) = Round(dCy, iC_Dec).ToString("G", CultureInfo.InvariantCulture)         'Schwerpunkt
        sDW_Standard_Res(12) = Round(dCx, iC_Dec).ToString("G", CultureInfo.InvariantCulture)         'Schwerpunkt
        sDW_Standard_Res(13) = Round(dIy1_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)    'Trägheitsmoment
        sDW_Standard_Res(14) = Round(dIx1_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)    'Trägheitsmoment
        sDW_Standard_Res(15) = Round(dIy1_i2min, iC_Dec).ToString("G", CultureInfo.InvariantCulture)  'Flächenträgheitsradius
        sDW_Standard_Res(16) = Round(dIx1_i2max, iC_Dec).ToString("G", CultureInfo.InvariantCulture)  'Flächenträgheitsradius
        sDW_Standard_Res(17) = Round(dIb_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)     'polares Trägheitsmoment
        sDW_Standard_Res(18) = Round(dIb_i1, iC_Dec).ToString("G", CultureInfo.InvariantCulture)      'polarer Radius
        sDW_Standard_Res(19) = Round(dW_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)      'Widerstandsmoment
        sDW_Standard_Res(20) = Round(dWy1_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)    'Widerstandsmoment
        sDW_Standard_Res(21) = Round(dWz1_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)
        sDW_Standard_Res(22) = Round(dA_cm4, iC_Dec).ToString("G", CultureInfo.InvariantCulture)      'Trägheitsmoment Torsion
        sDW_Standard_Res(23) = Round(dWs_cm3, iC_Dec).ToString("G", CultureInfo.InvariantCulture)         'Warping Widerstandsmoment
        iDW_Standard_End = 23
        dTC_Ua_mm = dUa_mm
        ' Undoes the /100, so this field holds the area in mm².
        dTC_Aq_mm2 = dAq_cm2 * 100
        Exit Sub
ERR1:
        ' Only the flag is set, and all earlier outputs remain unchanged.
        bDW_AutoCalc_Error = True
    End Sub

End Module
