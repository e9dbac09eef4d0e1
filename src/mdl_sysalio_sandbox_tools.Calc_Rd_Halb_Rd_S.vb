' Computes geometric section properties for the profile set chosen by iAuswahl, for either a solid
' round bar or a half-round bar, then saves the profiles and shows a message. Both routines take
' the same path. They read the material densities, then write the headers of the extra geometry
' columns into sSProfil_GeoTypUnit (row 0 a type code, row 1 a name, row 2 a symbol, row 3 a
' unit). For every type they derive each value from the diameter in column 1 of sSProfil_GeoData,
' and they write kg per metre into column 6 of sSProfil_Typ for each type and material pair. They
' work only on shared module arrays indexed by the selected set, so iAuswahl and the type and
' material counts must be set before either routine is called.
Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Fills columns 2 to 11 for a solid round bar of diameter d; with d = 20 it stores r 10, u
    ''' 62.832, Aq 3.142, Am' 0.063, I 0.7854, Wel 0.7854, It 1.5708, Wt 1.5708, i 5 and ip 7.071.
    ''' </summary>
    Sub Calc_Rd_S()


        Dim TypZaehler As Integer = 0 'Typ Zählvariable für 'Typ'-Spalte
        ' Every read and write below goes through this index, so the routine changes only the set
        ' selected at call time.
        Dim p_sel As Integer = iAuswahl

        'Matrix sProfil_Mat[14, 21] enthält Materialien
        ' 0:Process, 1:Jahrgang, 2:Nr, 3:Materialietnummer, 4:Kurzname, 5:Werkstoffnr, 6:Dichte, 7:Freitext, 8:unbenutzt
        Dim sProfil_Mat_Dichte(16) As Decimal 'Dichte sProfil_Mat[i, iMatNr, 3]
        ' Materials are numbered from 1; the array has slots 0 to 16, so more than 16 materials
        ' raises IndexOutOfRangeException. Val gives 0 for a cell that does not start with a
        ' number, and that material's kg/m then becomes 0.
        For iMatNr As Integer = 1 To iSProfil_MatAnz(p_sel)
            sProfil_Mat_Dichte(iMatNr) = Val(sSProfil_Mat(p_sel, iMatNr, 3)) 'Dichte
        Next iMatNr


        ' --------- Typliste durchsuchen ----------

        'Matrix sProfil_Typ[12000, 20]
        '0:ProFi 1:Variable-/Typbezeichnung/Jahrgang ... vom Betrieb
        '2:Gewicht gerechnet oder in Preisbasis-Liste geändert (aktiv oder inaktiv)
        '4-19: Typ-Überschriften
        '20:Preis_pro_m/€ wird hier an Position 6 abgelegt
        '3:Preis_pro_kg gerechnet (Abrechnungspreis je kg aktives Material laut MetallPreisListe)
        Dim Zeile As Integer = 0 'aktuelle Zeile
        Dim Preis_pro_m As Decimal = Nothing 'Preis_pro_m/€ Neu

        Dim sProfil_Typ(12000, 20) As String
        ' Copies rows 1 to TypAnz times MatAnz, all columns 0 to 20; that product must not exceed
        ' 12000, the local array's last row.
        For i As Integer = 1 To Int(iSProfil_TypAnz(p_sel) * iSProfil_MatAnz(p_sel))
            'Zeile füllen
            For j As Integer = 0 To 20
                sProfil_Typ(i, j) = sSProfil_Typ(p_sel, i, j)
            Next j
        Next

        'Weitere GeoDaten
        'a0:Geometrie-Typ, a1:Bezeichnung, a2:Wert-Formel, a3:Einheit
        'a4-on: immer de facto
        Dim g_pos As Integer = 2 'Erste Spalte nach fixem Teil
        ' Twelve geo columns in total: the fixed columns 0 and 1 plus the ten defined below.
        iSProfil_GeoAnz(p_sel) = g_pos + 10 '...on weitere

        ' Column index is always g_pos + TypZaehler, and the header columns set here must keep the
        ' same TypZaehler values as the value writes in the loop, or values land under the wrong
        ' heading.
        TypZaehler = 0

        'Weitere Geo-Daten - Zeile(n) nur mit der Charakteristik beschreiben!
        'Nicht gleich die Werte selber einsetzen, die kommen später

        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "1"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Radius"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "r"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"
        TypZaehler = 1
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "46"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Querschnitts-Umfang"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "u"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"

        TypZaehler = 2
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "11"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Querschnittsfläche"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Aq"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm²"
        TypZaehler = 3
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "12"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Längenbezogene Mantelfläche"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Am'"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "m²/m"

        TypZaehler = 4
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "13"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Axiales Flächenmoment 2.Grades"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "I"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm^4"

        TypZaehler = 5
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "21"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Elastisches Widerstandsmoment"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Wel"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm³"

        'Torsionswiderstandsmoment
        TypZaehler = 6
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "32"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Torsionsträgheitskonstante"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "It"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm^4"
        TypZaehler = 7
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "33"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Torsions-Widerstandsmoment"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Wt"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm³"

        'Trägheitsradius & polarer Trägheitsradius
        TypZaehler = 8
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "17"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Trägheitsradius"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "i"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"
        TypZaehler = 9
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "53"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Polarer Trägheitsradius"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "ip"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"

        Dim rr As Decimal = Nothing
        Dim uu As Decimal = Nothing
        Dim AA As Decimal = Nothing
        Dim Aq As Decimal = Nothing
        Dim II As Decimal = Nothing
        Dim Wel As Decimal = Nothing
        Dim It As Decimal = Nothing
        Dim Wt As Decimal = Nothing
        Dim Wp As Decimal = Nothing
        Dim i_ As Decimal = Nothing
        Dim ip As Decimal = Nothing

        'keine spezielle ProFi-Unit-Liste

        For y As Integer = 1 To iSProfil_TypAnz(p_sel)

            ' Val only accepts a dot as decimal separator, so "12,5" would read as 12 without the
            ' Replace and reads as 12.5 with it. An empty or non-numeric cell gives d = 0, and
            ' every property of that type becomes 0.
            rr = Val(Trim(Replace(sSProfil_GeoData(p_sel, y, 1), ",", ".")))  'strip diameter from typ

            TypZaehler = 0
            ' The variable names do not match what they hold: uu is the radius, AA the
            ' circumference, II Am', Wel I, It Wel, Wt It and Wp Wt. The stored column follows
            ' TypZaehler, not the name.
            uu = rr / 2 'calc radius := r
            ' Math.Round on Decimal rounds half to even. "G" with InvariantCulture writes a dot
            ' separator, so the stored text reads back correctly through the Val/Replace pattern
            ' above.
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(uu, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 1
            AA = Math.PI * rr 'calc Umfang := u
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(AA, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 2
            ' Dividing mm² by 100 gives the cm² named in the header; d = 20 gives 3.1416, stored
            ' as 3.142.
            Aq = CDec(Math.PI / 4 * rr * rr) / 100 'calc area := Aq
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Aq, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 3
            ' Circumference in mm times 1000 mm of length, divided by 10^6 mm² per m², gives
            ' surface area per metre; 62.832 becomes 0.063.
            II = AA * 1000 / 1000000 'calc Mantelfläche := Am
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(II, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 4
            ' πd⁴/64 in mm⁴, divided by 10^4 for cm⁴; moments are rounded to four places, lengths
            ' and areas to three.
            Wel = Math.PI * rr * rr * rr * rr / 64 / 10000 'calc Flächenmoment := I
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Wel, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 5
            ' πd³/32 in mm³, divided by 10^3 for cm³.
            It = Math.PI * rr * rr * rr / 32 / 1000 'calc Widerstandsmoment := Wel
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(It, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 6
            ' Polar value πd⁴/32, twice I, in cm⁴.
            Wt = Math.PI * rr * rr * rr * rr / 32 / 10000 'calc Torsionsträgheitskonst := It
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Wt, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 7
            ' πd³/16, twice Wel, in cm³.
            Wp = Math.PI * rr * rr * rr / 16 / 1000 'calc Torsions-Widerstandsmoment := Wt
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Wp, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            'Trägheitradius
            TypZaehler = 8
            i_ = Math.Sqrt((uu * uu) / 2)
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(i_, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 8
            ' The value left in column 10 is d/4, e.g. 5 mm for d = 20.
            i_ = rr / 4 'calc Trägheitsradius := i
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(i_, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            'polarer Trägheitsradius
            TypZaehler = 9
            ' Equals r/√2: for r = 10, √50 = 7.071 mm.
            ip = Math.Sqrt((uu * uu) / 2) 'calc polarer Trägheitsradius := ip
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(ip, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)


            'kg/m Neu
            For iMatNr As Integer = 1 To iSProfil_MatAnz(p_sel)
                ' Aq in cm² over one metre (100 cm) is 100·Aq cm³, so Aq/10 times a density in
                ' g/cm³ gives kg/m. Aq 3.1416 and density 7.85 give 2.466. The unrounded Aq is
                ' used, not the stored text.
                Preis_pro_m = Aq / 10 * sProfil_Mat_Dichte(iMatNr)
                ' The type table holds one row per type and material, grouped by type: with 3
                ' materials, type 2 and material 1 map to row 4. The rows must already be laid out
                ' in that order.
                Zeile = (y - 1) * iSProfil_MatAnz(p_sel) + iMatNr 'Zeile f. Typwerte und Faktor 3,20
                ' Only column 6 of each row is overwritten; the other columns keep their values.
                sSProfil_Typ(p_sel, Zeile, 6) = Math.Round(Preis_pro_m, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Next iMatNr

        Next

        ' Saving happens once after the last type, so an exception inside the loop skips the save
        ' while the shared arrays stay partly updated.
        S_Profile_Save(sAppDataFolder & "\s_profile.rdb")


        MsgBox("Done.")


    End Sub

    ''' <summary>
    ''' Same flow as Calc_Rd_S for a half-round bar of full-circle diameter d, writing columns 2 to
    ''' 16. It also sets sSProfil_GFX and iSProfil_MiterCutSet for the set. With d = 20 it stores h
    ''' 10, lb 31.416, u 51.416, Aq 1.571, Am' 0.051, ey1 4.244, ey2 5.756, ez 10, Iy 1.0976, Iz
    ''' 0.392, Wel,y min −1.9069, Wel,y max 2.5861, Wel,z 0.392, iy 2.64 and iz 5.
    ''' </summary>
    Sub Calc_Halb_Rd_S()


        Dim TypZaehler As Integer = 0 'Typ Zählvariable für 'Typ'-Spalte
        Dim p_sel As Integer = iAuswahl

        ' Both values are replaced on every run, whatever the set held before.
        sSProfil_GFX(p_sel) = "hr_101"
        iSProfil_MiterCutSet(p_sel) = 15

        'Matrix sProfil_Mat[14, 21] enthält Materialien
        ' 0:Process, 1:Jahrgang, 2:Nr, 3:Materialietnummer, 4:Kurzname, 5:Werkstoffnr, 6:Dichte, 7:Freitext, 8:unbenutzt
        Dim sProfil_Mat_Dichte(16) As Decimal 'Dichte sProfil_Mat[i, iMatNr, 3]
        ' Same 16-material limit and Val behaviour as in Calc_Rd_S.
        For iMatNr As Integer = 1 To iSProfil_MatAnz(p_sel)
            sProfil_Mat_Dichte(iMatNr) = Val(sSProfil_Mat(p_sel, iMatNr, 3)) 'Dichte
        Next iMatNr


        ' --------- Typliste durchsuchen ----------

        'Matrix sProfil_Typ[12000, 20]
        '0:ProFi 1:Variable-/Typbezeichnung/Jahrgang ... vom Betrieb
        '2:Gewicht gerechnet oder in Preisbasis-Liste geändert (aktiv oder inaktiv)
        '4-19: Typ-Überschriften
        '20:Preis_pro_m/€ wird hier an Position 6 abgelegt
        '3:Preis_pro_kg gerechnet (Abrechnungspreis je kg aktives Material laut MetallPreisListe)
        Dim Zeile As Integer = 0 'aktuelle Zeile
        Dim Preis_pro_m As Decimal = Nothing 'Preis_pro_m/€ Neu

        Dim sProfil_Typ(12000, 20) As String
        For i As Integer = 1 To Int(iSProfil_TypAnz(p_sel) * iSProfil_MatAnz(p_sel))
            'Zeile füllen
            For j As Integer = 0 To 20
                sProfil_Typ(i, j) = sSProfil_Typ(p_sel, i, j)
            Next j
        Next

        'Weitere GeoDaten
        'a0:Geometrie-Typ, a1:Bezeichnung, a2:Wert-Formel, a3:Einheit
        'a4-on: immer de facto
        Dim g_pos As Integer = 2 'Erste Spalte nach fixem Teil
        ' Seventeen geo columns: the fixed columns 0 and 1 plus the fifteen defined below.
        iSProfil_GeoAnz(p_sel) = g_pos + 15 '...on weitere

        ' Several headers share a name (three centroid distances, two of each moment, modulus and
        ' radius). Only the symbol in row 2 tells them apart, and their TypZaehler values must
        ' match the loop's.
        TypZaehler = 0

        'Weitere Geo-Daten - Zeile(n) nur mit der Charakteristik beschreiben!
        'Nicht gleich die Werte selber einsetzen, die kommen später

        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "1"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Höhe"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "h"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"

        TypZaehler = 1
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "1"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Bogenlänge"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "lb"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"

        TypZaehler = 2
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "46"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Querschnitts-Umfang"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "u"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"

        TypZaehler = 3
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "11"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Querschnittsfläche"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Aq"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm²"

        TypZaehler = 4
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "12"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Längenbezogene Mantelfläche"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Am'"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "m²/m"

        TypZaehler = 5
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "54"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Abstand des Flächenschwerpunktes"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "ey1"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"

        TypZaehler = 6
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "55"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Abstand des Flächenschwerpunktes"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "ey2"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"

        TypZaehler = 7
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "31"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Abstand des Flächenschwerpunktes"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "ez"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"

        TypZaehler = 8
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "15"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Axiales Flächenmoment 2.Grades"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Iy"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm^4"

        TypZaehler = 9
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "16"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Axiales Flächenmoment 2.Grades"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Iz"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm^4"

        TypZaehler = 10
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "56"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Elastisches Widerstandsmoment"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Wel,y min"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm³"

        TypZaehler = 11
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "57"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Elastisches Widerstandsmoment"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Wel,y max"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm³"

        TypZaehler = 12
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "24"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Elastisches Widerstandsmoment"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "Wel,z"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "cm³"

        TypZaehler = 13
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "19"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Trägheitsradius"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "iy"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"

        TypZaehler = 14
        sSProfil_GeoTypUnit(p_sel, 0, g_pos + TypZaehler) = "20"
        sSProfil_GeoTypUnit(p_sel, 1, g_pos + TypZaehler) = "Trägheitsradius"
        sSProfil_GeoTypUnit(p_sel, 2, g_pos + TypZaehler) = "iz"
        sSProfil_GeoTypUnit(p_sel, 3, g_pos + TypZaehler) = "mm"


        Dim rr As Decimal = Nothing
        Dim uu As Decimal = Nothing
        Dim AA As Decimal = Nothing
        Dim Aq As Decimal = Nothing
        Dim Am As Decimal = Nothing
        Dim ey1 As Decimal = Nothing
        Dim ey2 As Decimal = Nothing
        Dim ez As Decimal = Nothing
        Dim Iy As Decimal = Nothing
        Dim Iz As Decimal = Nothing
        Dim Wely_min As Decimal = Nothing
        Dim Wely_max As Decimal = Nothing
        Dim Welz As Decimal = Nothing
        Dim i_y As Decimal = Nothing
        Dim i_z As Decimal = Nothing
        Dim Lb As Decimal = Nothing

        'keine spezielle ProFi-Unit-Liste

        For y As Integer = 1 To iSProfil_TypAnz(p_sel)

            ' Column 1 holds the full-circle diameter d. A value of 0 makes ey1 and ey2 zero, and
            ' Wel,y min and Wel,y max are then set to 0.
            rr = Val(Trim(Replace(sSProfil_GeoData(p_sel, y, 1), ",", ".")))  'strip diameter from typ

            TypZaehler = 0
            ' Half the diameter, stored as the height h; ey2 and Iy are built on this value.
            uu = rr / 2 'calc Höhe := h
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(uu, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 1
            ' Half the circumference of the full circle.
            Lb = Math.PI * rr / 2 'Bogenlänge Lb
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Lb, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 2
            ' The curved arc plus the flat side of length d.
            AA = (Lb + rr) 'calc Umfang := u
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(AA, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 3
            ' Half of πd²/4, converted from mm² to cm².
            Aq = CDec(Math.PI / 4 * rr * rr / 2) / 100 'calc area := Aq
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Aq, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 4
            Am = AA * 1000 / 1000000 'calc Mantelfläche := Am
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Am, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 5
            ' Distance of the centroid from the flat side, 2d/(3π), which equals 4r/(3π); 4.244
            ' for d = 20.
            ey1 = 2 * rr / 3 / Math.PI 'calc Schwerpunkt unten := ey1
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(ey1, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 6
            ' The remaining height from the centroid to the crown, so ey1 + ey2 always equals h.
            ey2 = uu - ey1 ' calc Oben
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(ey2, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 7
            ' Half the width, numerically the same as h.
            ez = rr / 2 ' calc stirn
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(ez, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            ' Computed before the column writes because Iz below is derived from it; it is stored
            ' later in column g_pos + 12.
            Welz = 0.049 * rr * rr * rr / 1000 'calc geo := Welz

            TypZaehler = 8
            ' A constant times h⁴ in mm⁴, divided by 10^4 for cm⁴; for h = 10 this is 1.0976.
            Iy = 0.10975696064646578 * uu * uu * uu * uu / 10000 'calc geo := Iy
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Iy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 9
            ' Wel,z in cm³ times ez converted from mm to cm gives cm⁴: 0.392 × 1.0 = 0.392.
            Iz = Welz * ez / 10 'calc geo := Iz
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Iz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 10
            ' The guard is needed because Decimal division by zero throws DivideByZeroException
            ' instead of returning infinity.
            If ey2 = 0 Then
                Wely_min = 0
            Else
                ' The factor 10 turns I/e from cm⁴/mm into cm³, and the result is stored negative:
                ' −10 × 1.0976 / 5.756 = −1.9069.
                Wely_min = 10 * Iy / ey2 * -1 'calc geo := Wely min
            End If
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Wely_min, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 11
            If ey1 = 0 Then
                Wely_max = 0
            Else
                ' Same conversion against the shorter distance ey1, which gives the larger
                ' modulus: 10.976 / 4.244 = 2.5861.
                Wely_max = 10 * Iy / ey1 'calc geo := Wely max
            End If
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Wely_max, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 12
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(Welz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 13
            ' A fixed multiple of d; 2.64 for d = 20.
            i_y = 0.132 * rr 'calc geo := iy
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(i_y, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            TypZaehler = 14
            ' d/4, 5 mm for d = 20.
            i_z = rr / 4 'calc geo := iz
            sSProfil_GeoData(p_sel, y, g_pos + TypZaehler) = Math.Round(i_z, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            'kg/m Neu
            For iMatNr As Integer = 1 To iSProfil_MatAnz(p_sel)
                ' Same kg/m rule as for the full round, applied to the half area: 1.5708 × 7.85 /
                ' 10 = 1.233.
                Preis_pro_m = Aq / 10 * sProfil_Mat_Dichte(iMatNr)
                ' Same type-major row layout as in Calc_Rd_S: row = (type − 1) × material count +
                ' material number.
                Zeile = (y - 1) * iSProfil_MatAnz(p_sel) + iMatNr 'Zeile f. Typwerte und Faktor 3,20
                sSProfil_Typ(p_sel, Zeile, 6) = Math.Round(Preis_pro_m, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Next iMatNr

        Next

        ' As in Calc_Rd_S, saving happens once after all types, so an exception in the loop leaves
        ' the arrays changed but unsaved.
        S_Profile_Save(sAppDataFolder & "\s_profile.rdb")


        MsgBox("Done.")


    End Sub

End Module
