' Computes cross-section properties for four bar shapes: a half-round bar, a flat half-round bar
' whose curved side is a circular segment, an equal-leg angle and an unequal-leg angle. Each
' routine takes dimensions in mm and a decimal count, checks that the dimensions are nonzero (for
' angles, also that the legs are longer than the thickness), and then computes lengths in mm,
' areas in cm² and second moments in cm⁴. Each result is written as a rounded, invariant-culture
' string into the shared sDW_Standard_Res array, with iDW_Standard_End marking the last slot
' filled. Perimeter and area in mm and mm² are copied to dTC_Ua_mm and dTC_Aq_mm2. On invalid
' input only bDW_AutoCalc_Error is set, so earlier results stay in place.
Partial Module mdl_sysalio_calc


    ''' <summary>
    ''' Fills result slots 2 to 20 for a half circle of diameter dC_d_mm. Worked example with d =
    ''' 10: Ui = 15.708, Ua = 25.708, Aq = 0.3927 cm², Sy = 2.122 and Sy_r = 2.878.
    ''' </summary>
    Public Sub Calc_Halbrund(ByVal dC_d_mm As Decimal, ByVal iC_Dec As Integer)

        'Halbkreis (50% des Umfanges eines Vollkreises)
        'Die Hamlqrundstäbe nach DIN 1013 sind nicht identisch 
        ''mit dem Halbkreis (50% von d * pi)

        If dC_d_mm <> 0 Then
            Dim d_2 As Decimal = dC_d_mm / 2 'Halb-Kreis-Durchmesser (Halb-Kreis-Radius)
            ' The outer perimeter is the curved half circumference plus the straight diameter edge
            ' that closes the half circle.
            Dim Ua As Decimal = (dC_d_mm * Math.PI) / 2 + dC_d_mm 'Umfang extern
            Dim Ui As Decimal = (dC_d_mm * Math.PI) / 2 'Umfang intern
            ' This is half of πd²/4 in mm². Dividing by 100 gives cm², the area unit that all the
            ' later J and i formulas expect.
            Dim Aq As Decimal = (Math.PI / 4 * dC_d_mm * dC_d_mm / 2) / 100 'Querschnitt metallisch
            Dim U As Decimal = Ua / 1000 'Umfang in m

            Dim Sx As Decimal = d_2 'Fläche * Schwerpunktabstand x
            ' 2d/(3π), which equals 4r/(3π), is the centroid's distance from the flat edge. Sy_r
            ' is the remaining distance from the centroid to the apex of the arc.
            Dim Sy As Decimal = (2 * dC_d_mm) / 3 / Math.PI 'Schwerpunktabstand y
            Dim Sy_r As Decimal = d_2 - Sy

            ' Dividing by 10000 turns mm⁴ into cm⁴. For d = 10, J_x = 0.10976·625/10000 ≈ 0.00686
            ' cm⁴ and J_y ≈ 0.02454 cm⁴.
            Dim J_x As Decimal = 0.10975696064646578 * d_2 * d_2 * d_2 * d_2 / 10000 '(Pi/8 - 8/(9*Pi)) * r^4
            Dim J_y As Decimal = Math.PI * d_2 * d_2 * d_2 * d_2 / 8 / 10000
            Dim J_z As Decimal = J_x + J_y
            ' J is in cm⁴ and the distance is in mm. Multiplying by 10 is the same as dividing by
            ' the distance in cm, so W comes out in cm³.
            Dim W_x As Decimal = (10 * J_x) / Sy_r
            Dim W_y As Decimal = (10 * J_y) / d_2
            Dim W_z As Decimal = 10 * J_x / Sy

            Dim J_t As Decimal = Math.PI * d_2 * d_2 * d_2 / 8 / 1000
            Dim WT_t As Decimal = (0.132 * dC_d_mm)
            Dim le As Decimal = dC_d_mm / 4
            Dim i_x As Decimal = Math.Sqrt((J_z / Aq)) * 10
            Dim i_y As Decimal = Math.Pow(dC_d_mm, 3) / 12 / 1000

            ' Math.Round on a Decimal uses round-half-to-even by default, and it throws if iC_Dec
            ' is outside 0 to 28. The invariant culture keeps a dot as the decimal separator
            ' whatever the user's locale is.
            sDW_Standard_Res(2) = Math.Round(d_2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(3) = Math.Round(Ui, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(4) = Math.Round(Ua, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(Aq, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(U, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(7) = Math.Round(Sx, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(Sy, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(Sy_r, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(10) = Math.Round(J_x, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(J_y, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(W_y, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(W_z, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(14) = Math.Round(W_x, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(J_t, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = Math.Round(WT_t, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = Math.Round(le, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(18) = Math.Round(J_z, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(19) = Math.Round(i_x, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(20) = Math.Round(i_y, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            ' Marks slot 20 as the last slot that is valid for this shape. The slot layout differs
            ' between the routines, so a reader of the array needs this value together with the
            ' shape that produced it.
            iDW_Standard_End = 20

            ' Ua is already in mm. Aq is in cm², so it is multiplied by 100 to store mm².
            dTC_Ua_mm = Ua
            dTC_Aq_mm2 = Aq * 100

        Else
            ' This flag is only ever set here and never cleared, so a previous error stays set
            ' until the caller resets it.
            bDW_AutoCalc_Error = True
        End If

    End Sub

    ''' <summary>
    ''' Treats the profile as a circular segment with chord dC_b_mm and height dC_h_mm, and fills
    ''' slots 3 to 19. Example with b = 20 and h = 5: R = 2.5 + (400/8)/5 = 12.5, al = 2·acos(0.6) ≈
    ''' 106.26°, Ua ≈ 23.18, Ult ≈ 43.18 and Aq ≈ 0.699 cm².
    ''' </summary>
    Public Sub Calc_Flachhalbrund(ByVal dC_b_mm As Decimal, ByVal dC_h_mm As Decimal, ByVal iC_Dec As Integer)

        If dC_b_mm <> 0 AndAlso dC_h_mm <> 0 Then
            'http://books.google.de/books?id=jVSIu6fACiIC&pg=PA302&lpg=PA302&dq=Berechnung+flachhalbrund+stahl&source=bl&ots=1SusrNMe4j&sig=8GCRrQuDzQV0unVVjvp8aoU6rmk&hl=de&sa=X&ei=Je45UNyOFMjLtAaug4CIBA&ved=0CEkQ6AEwAw#v=onepage&q=Berechnung%20flachhalbrund%20stahl&f=false
            'Radius
            Dim R As Decimal = (dC_h_mm / 2) + ((dC_b_mm * dC_b_mm / 8) / dC_h_mm)

            ' R comes from the standard chord–sagitta relation R = h/2 + b²/(8h). Because 2R ≥ h,
            ' the ratio passed to Acos below stays within −1 to 1 for positive inputs.
            Dim D As Decimal = R + R
            ' The half-angle has cosine (R−h)/R, which is the distance from the circle centre to
            ' the chord divided by R. Doubling it gives the full opening angle in degrees.
            Dim al As Decimal = 2 * (Math.Acos((R - dC_h_mm) / R) * 180 / Math.PI) 'mittlere Faserlänge in Grad
            Dim Ua As Decimal = (D * Math.PI * al / 360) 'Profil abgewickelte Länge
            Dim Ult As Decimal = dC_b_mm + Ua 'äußere abgewickelte Länge
            ' The sector area is arc·R/2. Subtracting the triangle chord·(R−h)/2 between the
            ' centre and the chord leaves the segment area, which is then divided by 100 to give
            ' cm².
            Dim Aq As Decimal = (0.5 * ((Ua * R) - (dC_b_mm * (R - dC_h_mm)))) / 100
            Dim Ult_m As Decimal = Ult / 1000
            Dim l_psi As Decimal = (al * Math.PI) / 180
            ' This is the segment centroid's distance from the circle centre. In the example,
            ' sin(ψ/2) = 0.8 and ψ − sinψ ≈ 0.895, which gives Sx ≈ 9.54, Sy ≈ 2.96 from the chord
            ' and Sy_ges ≈ 2.04 to the top.
            Dim Sx As Decimal = (4 / 3 * (R * Math.Sin(l_psi / 2) ^ 3)) / (l_psi - Math.Sin(l_psi))
            Dim Sy As Decimal = R - Sx
            Dim Sy_ges As Decimal = dC_h_mm - Sy
            Dim d_2 As Decimal = dC_b_mm / 2

            Dim phi2 As Decimal = l_psi / 2
            ' Math.Sin and the ^ operator work in Double. Each value is converted back to Decimal
            ' on assignment, and a NaN or infinite result would throw at that point.
            Dim J_x As Decimal = (R ^ 4 * (((4 * phi2) - Math.Sin(4 * phi2)) / 16 - (8 / 9 * (Math.Sin(phi2) ^ 6 / (2 * phi2 - Math.Sin(2 * phi2)))))) / 10000

            Dim J_y As Decimal = ((R ^ 4) / 4 * (phi2 - (2 / 3) * Math.Sin(2 * phi2) + (1 / 12) * Math.Sin(4 * phi2))) / 10000
            Dim J_z As Decimal = J_x + J_y

            ' The polar radius of gyration in mm: J_z·10000 gives mm⁴ and Aq·100 gives mm².
            Dim i_p As Decimal = Math.Sqrt((J_z * 10000) / (Aq * 100))

            ' This expression is algebraically the same as Sy, so W_xs divides J_x by the distance
            ' from the centroid to the chord.
            Dim Sx_d_l As Decimal = R - (4 * R * Math.Sin(phi2) ^ 3 / (3 * (l_psi - Math.Sin(l_psi))))

            ' Multiplying by 10 converts cm⁴ divided by mm into cm³, as in Calc_Halbrund. W_ys
            ' uses half the chord as the outer-fibre distance.
            Dim W_xs As Decimal = (J_x / Sx_d_l) * 10
            Dim W_ys As Decimal = (J_y / d_2) * 10
            ' Slot 3 receives the full circle diameter, not the chord. Slot 2 is not touched by
            ' this routine.
            sDW_Standard_Res(3) = Math.Round(D, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            sDW_Standard_Res(4) = Math.Round(R, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(5) = Math.Round(Ua, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(6) = Math.Round(al, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            sDW_Standard_Res(7) = Math.Round(Ult, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(8) = Math.Round(Aq, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(9) = Math.Round(Ult_m, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            sDW_Standard_Res(10) = Math.Round(d_2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(11) = Math.Round(Sy, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(12) = Math.Round(Sy_ges, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(13) = Math.Round(Sx, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            sDW_Standard_Res(14) = Math.Round(J_x, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(15) = Math.Round(J_y, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(16) = Math.Round(J_z, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(17) = Math.Round(i_p, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(18) = Math.Round(W_xs, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            sDW_Standard_Res(19) = Math.Round(W_ys, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iDW_Standard_End = 19

            ' Here the stored perimeter is the outer developed length, chord plus arc, rather than
            ' the arc alone.
            dTC_Ua_mm = Ult
            dTC_Aq_mm2 = Aq * 100

        Else
            bDW_AutoCalc_Error = True
        End If

    End Sub

    ''' <summary>
    ''' Handles an equal-leg angle with leg length dC_b_mm and thickness dC_t_mm, and fills slots 3
    ''' to 20. The section is split into one full leg b×t plus a second leg of length R = b − t,
    ''' which avoids counting the corner square twice.
    ''' </summary>
    Public Sub Calc_LS_g(ByVal dC_b_mm As Decimal, dC_t_mm As Decimal, ByVal iC_Dec As Integer)
        'Taschenbuch für Konstruktion 652ff
        'Rechnungsgrößen von Kantenprofilen

        If dC_b_mm <> 0 AndAlso dC_t_mm <> 0 Then

            ' R must be positive. If t ≥ b there is no second leg, and the error flag is set
            ' instead.
            Dim R As Decimal = dC_b_mm - dC_t_mm

            If R > 0 Then

                ' The outline runs b, t, b−t, b−t, t and b, which adds up to 4b.
                Dim Ua As Decimal = 4 * dC_b_mm

                ' Example with b = 50 and t = 5: R = 45 and Aq = (225 + 250)/100 = 4.75 cm².
                Dim Aq As Decimal = ((R * dC_t_mm) + (dC_b_mm * dC_t_mm)) / 100
                Dim U As Decimal = Ua / 1000
                ' This is the first moment of both rectangles about the outer edge divided by the
                ' total area, which gives the centroid distance from that edge. For b = 50 and t =
                ' 5: (12500 + 1125)/475/2 ≈ 14.34 mm, so _B ≈ 35.66 mm.
                Dim _A As Decimal = ((dC_t_mm * dC_b_mm ^ 2) + (R * dC_t_mm ^ 2)) / ((dC_t_mm * dC_b_mm) + (R * dC_t_mm)) / 2
                Dim _B As Decimal = dC_b_mm - _A
                Dim _C As Decimal = _A
                Dim D As Decimal = _B
                ' E is the centroid's distance from the corner along the diagonal, √2·A. G is half
                ' the leg's diagonal projection, b·√2/2.
                Dim E As Decimal = Math.Sqrt(2 * _A ^ 2)
                Dim F As Decimal = Math.Sqrt(((dC_b_mm + dC_t_mm) ^ 2 / 2)) - E
                Dim G As Decimal = Math.Sqrt(2 * dC_b_mm ^ 2) / 2

                ' Uses the parallel-axis theorem: the rectangles' moment about the outer edge is
                ' Σ(w·h³)/3, minus area·A² to move it to the centroid. The example gives (630625/3
                ' − 475·205.7)/10000 ≈ 11.25 cm⁴.
                Dim Jx As Decimal = ((dC_t_mm * dC_b_mm ^ 3 + R * dC_t_mm ^ 3) / 3 - (((dC_t_mm * dC_b_mm) + (R * dC_t_mm)) * _A ^ 2)) / 10000

                Dim ix As Decimal = Math.Sqrt((Jx * 10000) / (Aq * 100))

                ' Both legs are equal, so Jy is set to the sum of the two equal axis moments.
                Dim Jy As Decimal = Jx + Jx

                Dim iy As Decimal = Math.Sqrt((Jy * 10000) / (Aq * 100))
                Dim Wx As Decimal = (Jx / _B) * 10
                ' The torsion constant is built as 0.33·Σ(length·t³) over both legs, with the
                ' lengths b and b − t, and is converted to cm⁴.
                Dim Jt As Decimal = 0.33 * (dC_b_mm * dC_t_mm ^ 3 + R * dC_t_mm ^ 3) / 10000

                ' Dividing by the wall thickness, with ×10 for cm⁴ over mm, gives the torsional
                ' section modulus in cm³.
                Dim WTv As Decimal = (10 * Jt) / dC_t_mm

                sDW_Standard_Res(3) = Math.Round(R, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(4) = Math.Round(Ua, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(5) = Math.Round(Aq, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(6) = Math.Round(U, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(7) = Math.Round(_C, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(8) = Math.Round(D, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(9) = Math.Round(_A, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(10) = Math.Round(_B, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(11) = Math.Round(E, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(12) = Math.Round(F, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(13) = Math.Round(G, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(14) = Math.Round(Jx, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(15) = Math.Round(ix, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(16) = Math.Round(Jy, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(17) = Math.Round(iy, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(18) = Math.Round(Wx, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(19) = Math.Round(Jt, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                sDW_Standard_Res(20) = Math.Round(WTv, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

                iDW_Standard_End = 20

                dTC_Ua_mm = Ua
                dTC_Aq_mm2 = Aq * 100

            Else
                bDW_AutoCalc_Error = True
            End If

        Else
            bDW_AutoCalc_Error = True
        End If

    End Sub

    ''' <summary>
    ''' Handles an unequal-leg angle with legs dC_a_mm and dC_b_mm and thickness dC_s_mm, and fills
    ''' slots 4 to 22. Each leg dimension is checked separately, and each nested failure sets the
    ''' same error flag.
    ''' </summary>
    Public Sub Calc_LS_ug(ByVal dC_a_mm As Decimal, dC_b_mm As Decimal, dC_s_mm As Decimal, ByVal iC_Dec As Integer)
        'Taschenbuch für Konstruktion 654
        'Rechnungsgrößen von einigen häufig vorkommenden Querschnittsformen

        If dC_a_mm <> 0 AndAlso dC_b_mm <> 0 AndAlso dC_s_mm <> 0 Then

            ' C and D are the leg lengths beyond the other leg's thickness. Both must be positive,
            ' otherwise a leg would have no free length.
            Dim C As Decimal = dC_a_mm - dC_s_mm

            If C > 0 Then

                Dim D As Decimal = dC_b_mm - dC_s_mm

                If D > 0 Then

                    ' As with the equal angle, the outline adds up to twice the sum of the two leg
                    ' lengths.
                    Dim Ua As Decimal = (2 * dC_a_mm) + (2 * dC_b_mm)

                    ' Example with a = 60, b = 40 and s = 5: C = 55, D = 35, Aq = (200 + 275)/100
                    ' = 4.75 cm² and Ua = 200 mm.
                    Dim Aq As Decimal = ((dC_s_mm * dC_b_mm) + (C * dC_s_mm)) / 100
                    Dim U As Decimal = Ua / 1000
                    'Schwerpunktslage
                    'S = y
                    Dim v As Decimal = ((dC_s_mm * dC_b_mm ^ 2) + (C * dC_s_mm ^ 2)) / ((dC_s_mm * dC_b_mm) + (C * dC_s_mm)) / 2
                    ' v is the centroid distance from the outer edge, measured using leg b. In the
                    ' example, v = (8000 + 1375)/950 ≈ 9.87, so w ≈ 30.13. Measured using leg a, E
                    ' ≈ 19.87 and F ≈ 40.13.
                    Dim w As Decimal = dC_b_mm - v '1. Kante (unten)
                    Dim E As Decimal = ((dC_s_mm * dC_a_mm ^ 2) + (D * dC_s_mm ^ 2)) / ((dC_s_mm * dC_a_mm) + (D * dC_s_mm)) / 2 '2 Kante (oben)
                    Dim F As Decimal = dC_a_mm - E ': 2. Kante (oben)

                    ' Each second moment uses the same parallel-axis pattern as Calc_LS_g. Jx uses
                    ' leg a with D and E, and Jx2 uses leg b with C and v, each divided by 10000
                    ' for cm⁴.
                    Dim Jx As Decimal = ((dC_s_mm * dC_a_mm ^ 3 + D * dC_s_mm ^ 3) / 3 - (((dC_s_mm * dC_a_mm) + (D * dC_s_mm)) * E ^ 2)) / 10000
                    Dim Jx2 As Decimal = ((dC_s_mm * dC_b_mm ^ 3 + C * dC_s_mm ^ 3) / 3 - (((dC_s_mm * dC_b_mm) + (C * dC_s_mm))) * v ^ 2) / 10000
                    Dim ix As Decimal = Math.Sqrt((Jx * 10000) / (Aq * 100))
                    Dim ix2 As Decimal = Math.Sqrt((Jx2 * 10000) / (Aq * 100))

                    ' Jy is the sum of the two axis moments. ix, ix2 and iy convert cm⁴ and cm²
                    ' back to mm⁴ and mm², so each radius of gyration comes out in mm.
                    Dim Jy As Decimal = Jx + Jx2
                    Dim iy As Decimal = Math.Sqrt((Jy * 10000) / (Aq * 100))
                    ' Each section modulus divides by that leg's far-edge distance, F or w, and
                    ' multiplies by 10 to give cm³.
                    Dim Wx As Decimal = (Jx / F) * 10
                    Dim Wx2 As Decimal = (Jx2 / w) * 10

                    ' The torsion constant uses the developed wall lengths a and b − s, each
                    ' multiplied by s³.
                    Dim Jt As Decimal = 0.33 * ((dC_a_mm * dC_s_mm ^ 3 + D * dC_s_mm ^ 3)) / 10000

                    Dim WTv As Decimal = (10 * Jt) / dC_s_mm

                    sDW_Standard_Res(4) = Math.Round(C, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(5) = Math.Round(D, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(6) = Math.Round(Ua, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(7) = Math.Round(Aq, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(8) = Math.Round(U, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(9) = Math.Round(v, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(10) = Math.Round(w, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(11) = Math.Round(E, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(12) = Math.Round(F, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(13) = Math.Round(Jx, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(14) = Math.Round(Jx2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(15) = Math.Round(ix, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(16) = Math.Round(ix2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(17) = Math.Round(Jy, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(18) = Math.Round(iy, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(19) = Math.Round(Wx, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(20) = Math.Round(Wx2, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(21) = Math.Round(Jt, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                    sDW_Standard_Res(22) = Math.Round(WTv, iC_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

                    ' This routine ends at slot 22, so slots 21 and 22 hold values that the other
                    ' three routines never write.
                    iDW_Standard_End = 22

                    dTC_Ua_mm = Ua
                    dTC_Aq_mm2 = Aq * 100
                Else
                    bDW_AutoCalc_Error = True
                End If


            Else
                    bDW_AutoCalc_Error = True
            End If

        Else
            bDW_AutoCalc_Error = True
        End If

    End Sub
End Module
