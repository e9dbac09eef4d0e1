' Computes geometry values and per-material masses for the profile family selected by iAuswahl,
' writes them into the shared profile arrays and then saves them. Calc_FlachHalbRund_S handles a
' circular-segment section given by chord and height. Calc_Vkt_S handles a solid square given by
' its side. Each routine reads the material densities, writes header entries (code, name, symbol,
' unit) into sSProfil_GeoTypUnit, and then works through each type row of sSProfil_GeoData. For
' every row it reads the parameters, stores the rounded results back into the same row behind the
' leading columns, and writes one mass per type and material into column 6 of sSProfil_Typ. Both
' finish by calling sysalio.S_Profile_Save on s_profile.rdb in sAppDataFolder and showing a
' message, so the arrays at index iAuswahl must be filled before either runs.
Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Works on the family at index iAuswahl. Each type row needs columns 1 and 2 of
    ''' sSProfil_GeoData filled, and sSProfil_Typ must hold TypAnz × MatAnz rows grouped type by
    ''' type, because the masses are written in that order.
    ''' </summary>
    Public Sub Calc_FlachHalbRund_S()
        'Berechnung der Geometrie-Daten
        '   und
        'Berechnung der Masse für unbearbeitete Stäbe nach DIN 1022 (01.76).    (nicht mehr in DIN 1013, März 1988; siehe 540610.xls oder zb.mathcad)

        Dim i_geo As Integer = 0
        ' i fixes the family for every shared-array access in this routine.
        Dim i As Integer = iAuswahl

        ' Fixed graphic key and miter-cut setting for this family; both are overwritten on every
        ' run.
        sSProfil_GFX(i) = "hr_102"
        iSProfil_MiterCutSet(i) = 15


        '*** Dichten in Constanten zuweisen

        Dim m_mat(16) As Decimal
        ' Densities come from column 3 of each material row into m_mat(1 to MatAnz). m_mat has
        ' indices 0 to 16, so more than 16 materials raises an IndexOutOfRangeException. Val stops
        ' at the first character it cannot read, so the density text must use a period.
        For j As Integer = 1 To iSProfil_MatAnz(i)
            m_mat(j) = Val(sSProfil_Mat(i, j, 3))
        Next


        '*** Typ-Datenbank anlegen

        Dim Masse_Iterator As Integer = 0
        Dim Masse_fD As Decimal = 0.0
        ' Holds up to 12000 type-material rows of 21 columns; the copy below fails when TypAnz ×
        ' MatAnz exceeds 12000.
        Dim arrs_Typ(12000, 20) As String


        '*** Profile alle durchrechnen

        For j As Integer = 1 To Int(iSProfil_TypAnz(i) * iSProfil_MatAnz(i))

            ' Copies columns 0 to 20 of each type-material row of the family into the local table.
            For k As Integer = 0 To 20
                arrs_Typ(j, k) = sSProfil_Typ(i, j, k)
            Next

        Next

        'Anzahl der Vorspalten für Nummererierung, Art, Größe.
        '  (Spalten die vor die Geometrie-Spalten kommen)
        Dim NoCols_Pre As Integer = 3

        ' The count includes the three leading columns: 3 + 6 = 9, so geometry occupies indices 3 to
        ' 8.
        iSProfil_GeoAnz(i) = NoCols_Pre + 6
        ' Each header block writes four fields into column NoCols_Pre + i_geo: field 0 a numeric
        ' code, 1 the name, 2 the symbol and 3 the unit.
        i_geo = 0

        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "1"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Radius"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "r"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "mm"

        i_geo = 1
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "1"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Bogenlänge"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "lb"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "mm"

        i_geo = 2
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "1"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Mittelpunktswinkel"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "α"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "°"

        i_geo = 3
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "46"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Querschnitts-Umfang"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "u"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "mm"

        i_geo = 4
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "11"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Querschnittsfläche"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "Aq"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "cm²"

        i_geo = 5
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "12"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Längenbezogene Mantelfläche"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "Am'"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "m²/m"

        i_geo = 6

        i_geo = 7

        i_geo = 8

        'Variable deklarieren
        Dim p1 As Decimal = 0 'Parameter 1 (r).
        Dim p2 As Decimal = 0 'Parameter 2 (a).
        Dim r As Decimal = 0 'Radius.
        Dim lb As Decimal = 0 'Bogenlänge.
        Dim A As Decimal = 0 'Mittelpunktswinkel.
        Dim u As Decimal = 0 'Umfang
        Dim Aq As Decimal = 0 'Querschnittsfläche.
        Dim Am As Decimal = 0 'Mantelfläche

        ' One pass per type. Results go back into row j of sSProfil_GeoData, and the masses go to
        ' the MatAnz rows that belong to type j in sSProfil_Typ.
        For j As Integer = 1 To iSProfil_TypAnz(i)

            'Geometrie-Parameter zuweisen.
            p1 = Val(Trim(Replace(sSProfil_GeoData(i, j, 1), ",", ".")))
            ' p2 comes from column 2, the height, which lies before the geometry columns. The
            ' comma is replaced because Val only reads a period as decimal separator and returns
            ' 0 for text that does not start with a number.
            p2 = Val(Trim(Replace(sSProfil_GeoData(i, j, 2), ",", ".")))

            'Geometrie-Berechnungen (Kreis).
            '
            'Abzuarbeitende Definitionsreihenfolge:
            '1.) r()
            '2.) lb()
            '3.) α()
            '4.) u()
            '5.) Aq()
            '6.) Am'()
            '

            'Geometrie-Berechnungen (FlachHalbRund).
            i_geo = 0
            ' Radius of the circle from chord p1 and height p2 of the segment: r = h/2 + c²/(8h).
            ' For p1 = 20 and p2 = 5 this gives r = 2.5 + 10 = 12.5 mm. An empty or zero height
            ' p2 gives r = 0 and α = 0 below, so lb and Aq are 0 too.
            If p2 = 0 Then
                r = 0
            Else
                r = (p2 / 2) + ((p1 * p1 / 8) / p2)
            End If
            ' Rounded to three decimals and written with the invariant culture, so the stored text
            ' uses a period, the form the Val calls read back.
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(r, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 1
            If r = 0 Then
                A = 0
            Else
                ' Central angle in degrees from cos(α/2) = (r − h)/r. For r = 12.5 and p2 = 5,
                ' acos(0.6) ≈ 53.13°, so α ≈ 106.26°. When p2 is half of p1, r equals p2 and α is
                ' 180°; a larger p2 gives a negative cosine and α above 180°. CDec turns the
                ' Double result back into Decimal.
                A = CDec(2 * (Math.Acos((r - p2) / r) * 180 / Math.PI))
            End If
            ' Arc length from the radius and the angle in degrees: π × 12.5 × 106.26 / 180 ≈
            ' 23.182 mm.
            lb = CDec(Math.PI * r * A / 180)
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(lb, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 2
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(A, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 3
            ' The outline is the arc plus the flat chord: 23.182 + 20 = 43.182 mm.
            u = lb + p1
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(u, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 4
            ' Segment area is the sector r·lb/2 minus the triangle c·(r − h)/2, rearranged to
            ' (r·(lb − c) + c·h)/2. For the example this is (12.5 × 3.182 + 100) / 2 ≈ 69.89 mm²,
            ' stored as 0.699 cm² after the division below.
            Aq = ((r * (lb - p1)) + (p1 * p2)) / 2
            Aq = Aq / 100                                                                   'cm².
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Aq, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 5
            ' For the example, the outline of 43.182 mm gives 0.043 m² per metre after rounding.
            Am = u * 1000 / 1000000                                            '1000: m -> mm, 1000000: mm² -> m².
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Am, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 6

            i_geo = 7

            i_geo = 8

            '*** Massen berechnen

            For j2 As Integer = 1 To iSProfil_MatAnz(i)
                ' Aq is already in cm² here, and Aq / 10 is multiplied by the density. For Aq =
                ' 0.699 and a density of 7.85 the stored mass is 0.549.
                Masse_fD = (Aq / 10) * m_mat(j2) 'mm² -> cm². 
                ' Rows of sSProfil_Typ are grouped by type with MatAnz rows each: with 3
                ' materials, type 2 and material 1 map to row 4.
                Masse_Iterator = ((j - 1) * iSProfil_MatAnz(i)) + j2
                ' Only column 6 of each row is overwritten; the other columns keep their values.
                sSProfil_Typ(i, Masse_Iterator, 6) = Math.Round(Masse_fD, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Next

        Next


        '*** Speichern

        Call sysalio.S_Profile_Save(sAppDataFolder & "\s_profile.rdb")


        '*** Meldung

        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Follows the same flow as the routine above for a solid square of side a, read from column 1.
    ''' It uses two leading columns, thirteen computed values at indices 2 to 14 and three "-"
    ''' placeholders after them. The graphic key and miter-cut setting are left unchanged.
    ''' </summary>
    Public Sub Calc_Vkt_S()

        '** Vorlage für Berechnung der Geometrie-Daten
        '   und 
        '   Berechnung der Masse für unbearbeitete Stäbe nach DIN 1022 (01.76).    (nicht mehr in DIN 1013, März 1988; siehe 540610.xls oder zb.mathcad)


        Dim i_geo As Integer = 0
        Dim i As Integer = iAuswahl


        '*** Dichten in Constanten zuweisen

        Dim m_mat(16) As Decimal
        ' Same density rule as above: at most 16 materials, and the density text must use a
        ' period.
        For j As Integer = 1 To iSProfil_MatAnz(i)
            m_mat(j) = Val(sSProfil_Mat(i, j, 3))
        Next


        '*** Typ-Datenbank anlegen

        Dim Masse_Iterator As Integer = 0
        Dim Masse_fD As Decimal = 0.0
        Dim arrs_Typ(12000, 20) As String


        '*** Profile alle durchrechnen

        For j As Integer = 1 To Int(iSProfil_TypAnz(i) * iSProfil_MatAnz(i))

            For k As Integer = 0 To 20
                arrs_Typ(j, k) = sSProfil_Typ(i, j, k)
            Next

        Next


        'Anzahl der Vorspalten für Nummererierung, Art, Größe.
        '   (Spalten die vor die Geometrie-Spalten kommen)
        Dim NoCols_Pre As Integer = 2

        ' 2 + 13 = 15 counts the leading columns plus the thirteen computed ones at indices 2 to
        ' 14.
        iSProfil_GeoAnz(i) = NoCols_Pre + 13
        i_geo = 0

        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "1"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Diagonale"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "e"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "mm"

        i_geo = 1
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "46"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Querschnitts-Umfang"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "u"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "mm"

        i_geo = 2
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "11"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Querschnittsfläche"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "Aq"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "cm²"

        i_geo = 3
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "12"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Längenbezogene Mantelfläche"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "Am'"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "m²/m"

        i_geo = 4
        ' Centroid, second moment and section modulus each name y and z together because a square
        ' gives equal values about both axes.
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "29"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Abstand des Flächenschwerpunktes"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "ey = ez"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "mm"

        i_geo = 5
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "14"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Axiales Flächenmoment 2.Grades"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "Iy = Iz"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "cm^4"

        i_geo = 6
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "22"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Elastisches Widerstandsmoment"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "Wel,y = Wel,z"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "cm³"

        i_geo = 7
        ' u and v are the diagonal axes, and their entries share values for the same reason.
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "49"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Position der Achsen"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "eu = ev"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "mm"

        i_geo = 8
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "34"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Axiales Flächenmoment 2.Grades"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "Iu = Iv"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "cm^4"

        i_geo = 9
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "50"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Elastisches Widerstandsmoment"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "Wel,u = Wel,v"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "cm³"

        i_geo = 10
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "32"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Torsionsträgheitskonstante"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "It"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "cm^4"

        i_geo = 11
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "33"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Torsions-Widerstandsmoment"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "Wt"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "cm³"

        i_geo = 12
        sSProfil_GeoTypUnit(i, 0, NoCols_Pre + i_geo) = "17"
        sSProfil_GeoTypUnit(i, 1, NoCols_Pre + i_geo) = "Trägheitsradius"
        sSProfil_GeoTypUnit(i, 2, NoCols_Pre + i_geo) = "i"
        sSProfil_GeoTypUnit(i, 3, NoCols_Pre + i_geo) = "mm"

        ' After the last header (i_geo = 12), fills header indices 15 to 17 with "-" in all four
        ' fields, matching the placeholders written into each data row.
        For j As Integer = i_geo + 1 To i_geo + 3
            For k As Integer = 0 To 3
                sSProfil_GeoTypUnit(i, k, NoCols_Pre + j) = "-"
            Next
        Next

        'Variable deklarieren
        Dim Parameter_1 As Decimal = 0 'Größe des Vierkantstahls
        Dim e_Diag As Decimal = 0 'Diagonale des Vierkants 
        Dim Umfang As Decimal = 0 'Umfang des Vierkants
        Dim Aq As Decimal = 0 'Querschnittsfläche des Vierkants 
        Dim Am As Decimal = 0 'Mantelfläche des Vierkants 
        Dim Schwerpunkt_ey As Decimal = 0
        Dim Iy As Decimal = 0
        Dim Wely As Decimal = 0
        Dim Iy_AchsePos As Decimal = 0
        Dim Iu As Decimal = 0
        Dim Welu As Decimal = 0
        Dim I_T As Decimal = 0 'Torsionsträgheitskonstante 
        Dim W_T As Decimal = 0 'Torsions-Widerstandsmoment 
        Dim Massentraegheitsradius As Decimal = 0 'i

        'Geometrie-Berechnungen (Vierkant).
        For j As Integer = 1 To iSProfil_TypAnz(i)

            'Geometrie-Parameter zuweisen.
            Parameter_1 = Val(Trim(Replace(sSProfil_GeoData(i, j, 1), ",", ".")))

            i_geo = 0
            ' Diagonal √2·a, which is 14.142 mm for a = 10. Math.Sqrt works in Double, and the
            ' product is converted to Decimal on assignment.
            e_Diag = Math.Sqrt(2) * Parameter_1
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(e_Diag, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 1
            ' Four sides give 40 mm for a = 10. An empty or non-numeric size reads as 0, and every
            ' value of that row then becomes 0.
            Umfang = Parameter_1 + Parameter_1 + Parameter_1 + Parameter_1
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Umfang, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 2
            ' a² in mm² divided by 100 gives cm², which is 1 cm² for a = 10.
            Aq = (Parameter_1 * Parameter_1) / 100 'cm². 
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Aq, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 3
            ' The outline in mm times a 1000 mm length gives mm² per metre, and dividing by
            ' 1,000,000 gives m²: 40 mm becomes 0.04 m²/m.
            Am = (Umfang * 1000) / 1000000
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Am, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 4
            ' The centroid lies at half the side, which is 5 mm for a = 10.
            Schwerpunkt_ey = Parameter_1 / 2
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Schwerpunkt_ey, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 5
            ' a⁴/12 in mm⁴, divided by 10,000 for cm⁴. For a = 10 this is 833.33 mm⁴, stored as
            ' 0.0833. Moments are rounded to four decimals and lengths to three.
            Iy = (((Parameter_1 * Parameter_1 * Parameter_1 * Parameter_1) / 12)) / 10000
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Iy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 6
            ' a³/6 in mm³, divided by 1000 for cm³, which gives 0.1667 for a = 10.
            Wely = (((Parameter_1 * Parameter_1 * Parameter_1) / 6)) / 1000
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Wely, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 7
            ' Half the diagonal is the distance from the centre to a corner along u or v: 7.071 mm
            ' for a = 10.
            Iy_AchsePos = e_Diag / 2
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Iy_AchsePos, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 8
            ' A square has the same second moment about every centroidal axis, so the diagonal
            ' value equals Iy.
            Iu = Iy
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Iu, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 9
            ' Iu divided by the corner distance e/2 = a/√2 gives √2·a³/12, converted to cm³:
            ' 0.1179 for a = 10.
            Welu = Math.Sqrt(2) * Parameter_1 * Parameter_1 * Parameter_1 / 12 / 1000
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Welu, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 10
            ' Torsion constant 0.141·a⁴ for a solid square, in cm⁴, which gives 0.141 for a = 10.
            I_T = 0.141 * (Parameter_1 * Parameter_1 * Parameter_1 * Parameter_1) / 10000
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(I_T, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 11
            ' Torsion section modulus 0.208·a³, in cm³, which gives 0.208 for a = 10.
            W_T = 0.208 * (Parameter_1 * Parameter_1 * Parameter_1) / 1000
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(W_T, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            i_geo = 12
            ' Iy in cm⁴ over Aq in cm² gives cm². The root is in cm, and ×10 turns it into mm. For
            ' a = 10: √(0.0833 / 1) × 10 ≈ 2.887 mm. Size 0 makes Aq zero, and i is then stored
            ' as 0.
            If Aq = 0 Then
                Massentraegheitsradius = 0
            Else
                Massentraegheitsradius = Math.Sqrt(Iy / Aq) * 10
            End If
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo) = Math.Round(Massentraegheitsradius, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            ' Data placeholders at indices 15 to 17, matching the "-" headers.
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo + 1) = "-"
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo + 2) = "-"
            sSProfil_GeoData(i, j, NoCols_Pre + i_geo + 3) = "-"

            '*** Massen berechnen

            For j2 As Integer = 1 To iSProfil_MatAnz(i)
                ' Same mass rule as in the first routine: for a = 10 and a density of 7.85 the
                ' stored value is 0.785.
                Masse_fD = (Aq / 10) * m_mat(j2) 'mm² -> cm². 
                ' Same row order as in the first routine, with the MatAnz rows of type j following
                ' those of type j − 1.
                Masse_Iterator = ((j - 1) * iSProfil_MatAnz(i)) + j2
                sSProfil_Typ(i, Masse_Iterator, 6) = Math.Round(Masse_fD, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Next

        Next


        '*** Speichern
        Call sysalio.S_Profile_Save(sAppDataFolder & "\s_profile.rdb")


        '*** Meldung
        MsgBox("Done.")

    End Sub
End Module
