' Fills the geometry and weight tables of the selected steel profile, treating each type row
' either as a solid hexagon bar (Calc_Skt_S) or as a round tube (Calc_Rohr_S), and saves the
' result. Both subs take the profile index from iAuswahl and read one value per material from
' sSProfil_Mat. They then write a caption, symbol and unit for twelve result columns into
' sSProfil_GeoTypUnit. Next they loop over every type row: they parse the input dimensions from
' sSProfil_GeoData, store each derived value back there as invariant-culture text, and put one
' weight per material into sSProfil_Typ. Each sub ends by calling S_Profile_Save on s_profile.rdb
' in sAppDataFolder and showing a message, so the profile tables must already be loaded before
' either runs.
Imports System.Globalization
Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Takes column 1 of each type row as the width across flats d of a regular hexagon and writes
    ''' the derived values to columns 2 to 13.
    ''' </summary>
    Sub Calc_Skt_S()

        ' Sechskant Stahl

        Dim Zaehler As Integer = 0

        Dim i_clcProfil As Integer

        Dim DiaAw As Decimal

        Dim iAnzSp As Integer
        ' Filled from index 1, so up to 16 materials fit; a 17th would throw
        ' IndexOutOfRangeException.
        Dim decAwSp(16) As Decimal

        ' The profile index is read once here, and every table access below uses it.
        i_clcProfil = iAuswahl

        ' Versorgung valider Materialien in Profildatei

        For i = 1 To iSProfil_MatAnz(i_clcProfil)
            ' Val returns a Double that is stored as Decimal. A non-numeric cell becomes 0, and
            ' because Val stops at the first character it cannot read and no comma is replaced
            ' here, "7,85" would be read as 7.
            decAwSp(i) = Val(sSProfil_Mat(i_clcProfil, i, 3))
        Next

        '

        iAnzSp = 0

        DiaAw = 0

        Dim sSProfil_Typen_Save(12000, 20) As String

        ' Copies the first TypAnz × MatAnz rows, columns 0 to 20, of the type table into a local
        ' array before column 6 is recalculated below; more than 12000 rows would throw
        ' IndexOutOfRangeException.
        For xx = 1 To Int(iSProfil_TypAnz(i_clcProfil) * iSProfil_MatAnz(i_clcProfil))
            For yy = 0 To 20
                sSProfil_Typen_Save(xx, yy) = sSProfil_Typ(i_clcProfil, xx, yy)
            Next
        Next

        ' Column 1 holds the input, so results start at column 2 and Zaehler 0 to 11 map to
        ' columns 2 to 13.
        Dim x_Zaehler_Start As Integer = 2

        '
        iSProfil_GeoAnz(i_clcProfil) = x_Zaehler_Start + 12
        '
        ' alle Typen
        '
        ' 0 = Nr; 1 = ZStr 1; 2 = ZStr 2; 3 = ZStr 3 
        '
        ' 4 = Bezeichnung; 5 = Demo; 6 = Sortierung; 7 = aw1; 8 = aw2; 9 = aw3
        '
        '
        ' alle Berechnungen
        '
        ' 0 = Nr; 1 = ZStr 1; 2 = ZStr 2; 3 = ZStr 3 
        '
        ' 4 = Bezeichnung; 5 = Demo; 6 = Sortierung; 7 = aw1; 8 = aw2; 9 = aw3
        '

        Zaehler = 0

        ' 01 Diagonalkreis / Umkreis

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "1"
        ' Each block fills index 0 (a code string), 1 (caption), 2 (symbol) and 3 (unit) for
        ' column x_Zaehler_Start + Zaehler. The calculation loop writes its value under the same
        ' Zaehler, so captions and values only line up while both sides keep the same numbering.
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Diagonale"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "e"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"


        Zaehler = 1

        ' 02 Seitenlänge a

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "1"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Kantenlänge"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "a"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"


        Zaehler = 2

        ' 03 Umfang

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "46"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Querschnitts-Umfang"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "u"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"

        Zaehler = 3

        ' 04 Querschnittsfläche

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "11"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Querschnittsfläche"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Aq"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm²"


        Zaehler = 4

        '05 längenbez. Mantelfläche

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "12"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Längenbezogene Mantelfläche"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Am'"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "m²/m"

        '

        Zaehler = 5

        ' Abstand Flächenschwerpunkt y

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "30"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Abstand des Flächenschwerpunktes"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "ey"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"

        Zaehler = 6

        ' Abstand Flächenschwerpunkt z

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "31"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Abstand des Flächenschwerpunktes"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "ez"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"

        Zaehler = 7

        ' 06 Flächenträgheitsmoment I

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "14"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Axiales Flächenmoment 2.Grades"
        ' One column serves both axes because a regular hexagon has the same second moment about y
        ' and z.
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Iy = Iz"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm^4"


        Zaehler = 8

        'Widerstandsmoment Wel y (für Holzbau)

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "23"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Elastisches Widerstandsmoment"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Wel,y"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm³"

        Zaehler = 9

        'Widerstandsmoment Wel z (für Holzbau)

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "24"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Elastisches Widerstandsmoment"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Wel,z"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm³"


        Zaehler = 10

        ' Torsions-Widerstandsmoment (für Holzbau)

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "33"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Torsions-Widerstandsmoment"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Wt"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm³"


        Zaehler = 11

        ' 01 Trägheitsradius

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "17"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Trägheitsradius"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "i"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"

        '

        ' alle Detailberechnungen

        Dim a As Decimal
        Dim d As Decimal
        Dim Ag As Decimal
        Dim Am As Decimal
        Dim Schwere As Decimal

        Dim It As Decimal
        Dim Iy_z As Decimal

        Dim Quadrat As Decimal
        Dim Welle As Decimal
        Dim eY As Decimal
        Dim eZ As Decimal

        Dim iAw1 As Decimal
        Dim iAw2 As Decimal
        Dim iAw3 As Decimal


        ' One pass per type row. An empty input cell parses as d = 0, and every result then comes
        ' out as 0 without an exception.
        For i = 1 To iSProfil_TypAnz(i_clcProfil)

            ' 1 Diagnonale (Eingabewerte)

            d = Val(Trim(Replace(sSProfil_GeoData(i_clcProfil, i, 1), ",", ".")))

            '2 Berechnung Kantenlänge

            Zaehler = 0
            ' d was read with commas turned into dots because Val only accepts a dot. The value
            ' kept in a is the corner-to-corner diagonal e = d / cos 30°, which goes into the
            ' column captioned Diagonale: for d = 20 it is 23.094. CDec brings the Double quotient
            ' back to Decimal.
            a = CDec(d / Math.Cos(30 / 180 * Math.PI))
            ' Every result is formatted with the invariant culture, so the stored text uses a dot
            ' and reads back through the Replace/Val parsing in any locale.
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(a, 3).ToString("G", CultureInfo.InvariantCulture)

            '3 Berechnung Umfang

            Zaehler = 1
            ' Half the diagonal equals the edge length of a regular hexagon: 11.547 for d = 20.
            ' Welle is reused further down for the section moduli.
            Welle = a * Math.Sin(30 / 180 * Math.PI)
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Welle, 3).ToString("G", CultureInfo.InvariantCulture)

            Zaehler = 2
            ' Six edges make the perimeter: 69.282 mm for d = 20.
            Ag = 6 * Welle
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Ag, 3).ToString("G", CultureInfo.InvariantCulture)


            '4 Berechnung Querschnittsfläche (Brutto, cm²)

            Zaehler = 3
            ' Area is perimeter × apothem / 2 with apothem d/2, i.e. Ag·d/4 in mm², then /100 for
            ' cm²: 69.282 · 20 / 4 = 346.41 mm², stored as 3.464. Am holds this area.
            Am = (((Ag * d) / 4) / 100)
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Am, 3).ToString("G", CultureInfo.InvariantCulture)

            '5 Berechnung  Mantelfläche

            Zaehler = 4
            ' Perimeter in mm times 1000 mm of length gives mm² per metre, and /1,000,000 turns
            ' that into m²/m: 0.069 for d = 20. Schwere holds this surface value.
            Schwere = ((Ag * 1000) / 1000000)
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Schwere, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Abstand Schwerpunkt y

            Zaehler = 5
            ' Half the diagonal, the centre-to-corner distance: 11.547 for d = 20.
            eY = a / 2
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(eY, 3).ToString("G", CultureInfo.InvariantCulture)


            ' Abstand Schwerpunkt Z

            Zaehler = 6
            ' Half the width across flats: 10 for d = 20.
            eZ = d / 2
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(eZ, 3).ToString("G", CultureInfo.InvariantCulture)

            '6 Iy (cm^4)

            Zaehler = 7
            ' 5√3·d⁴/144 in mm⁴, /10000 for cm⁴. This and the following moduli are rounded to 4
            ' places rather than 3.
            Iy_z = ((5 * Math.Sqrt(3) * d * d * d * d) / 144) / 10000
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Iy_z, 4).ToString("G", CultureInfo.InvariantCulture)


            '8  Wel,y

            Zaehler = 8
            Welle = ((((5 * d) * d) * d) / 48) / 1000
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Welle, 4).ToString("G", CultureInfo.InvariantCulture)

            '8  Wel,z

            Zaehler = 9
            Welle = (((((5 * d) * d) * d) / 24) / Math.Sqrt(3)) / 1000
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Welle, 4).ToString("G", CultureInfo.InvariantCulture)

            ' 9 Wt (cm³)

            Zaehler = 10
            ' 0.188·d³ in mm³, /1000 for cm³: 1.504 for d = 20. The variable It holds this value,
            ' which goes into the Wt column.
            It = (0.188 * d * d * d) / 1000
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(It, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Trägheitsradius

            Zaehler = 11
            ' Iy_z and Am are both Decimal, so a diameter of 0 (Val turns an empty or non-numeric
            ' cell into that 0) would make this division throw; i is then stored as 0. cm^4 over
            ' cm² gives cm², the root is in cm, and *10 gives mm. For d = 20:
            ' sqrt(0.9623 / 3.464) * 10 = 5.27.
            If Am = 0 Then
                Quadrat = 0
            Else
                Quadrat = (Math.Sqrt((Iy_z / Am)) * 10)
            End If
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Quadrat, 3).ToString("G", CultureInfo.InvariantCulture)


            ' Eigenschaft 1 (Gewicht)

            For x = 1 To iSProfil_MatAnz(i_clcProfil)

                ' Am/10 turns cm² into dm³ per metre of bar, which is scaled by material x's
                ' value. Am = 3.464 with a value of 7.85 gives 2.719.
                iAw1 = (Am / 10) * decAwSp(x)

                ' sSProfil_Typ holds MatAnz consecutive rows per type, in material order: with 3
                ' materials, type 2 material 1 is row 4.
                iAnzSp = ((i - 1) * (iSProfil_MatAnz(i_clcProfil))) + x
                ' Column 6 of that row is overwritten with the value rounded to 3 places.
                sSProfil_Typ(i_clcProfil, iAnzSp, 6) = Math.Round(iAw1, 3).ToString("G", CultureInfo.InvariantCulture)

            Next

        Next

        '----------------------------------------------------------------------
        ' Save S_Profile
        '----------------------------------------------------------------------

        Call S_Profile_Save(sAppDataFolder & "\s_profile.rdb")

        ' Shown only after S_Profile_Save returns, once every row has been recalculated.
        MsgBox("Done.")


    End Sub
    ''' <summary>
    ''' Takes column 1 of each type row as outer diameter Da and column 2 as a wall thickness, and
    ''' writes the derived values to columns 3 to 14.
    ''' </summary>
    Sub Calc_Rohr_S()

        ' Rohr Stahl

        Dim Zaehler As Integer = 0

        Dim i_clcProfil As Integer

        Dim DiaAw As Decimal

        Dim iAnzSp As Integer
        Dim decAwSp(16) As Decimal

        i_clcProfil = iAuswahl

        ' Versorgung valider Materialien in Profildatei

        For i = 1 To iSProfil_MatAnz(i_clcProfil)
            ' Same material read as in Calc_Skt_S, with the same 16-entry limit and the same comma
            ' behaviour of Val.
            decAwSp(i) = Val(sSProfil_Mat(i_clcProfil, i, 3))
        Next

        '

        iAnzSp = 0

        DiaAw = 0

        Dim sSProfil_Typen_Save(12000, 20) As String

        ' Same snapshot of the type table as in Calc_Skt_S, with the same 12000-row limit.
        For xx = 1 To Int(iSProfil_TypAnz(i_clcProfil) * iSProfil_MatAnz(i_clcProfil))
            For yy = 0 To 20
                sSProfil_Typen_Save(xx, yy) = sSProfil_Typ(i_clcProfil, xx, yy)
            Next
        Next

        ' Columns 1 and 2 both hold input here, so results start one column later than for the
        ' hexagon.
        Dim x_Zaehler_Start As Integer = 3

        '
        iSProfil_GeoAnz(i_clcProfil) = x_Zaehler_Start + 12
        '
        ' alle Typen
        '
        ' 0 = Nr; 1 = ZStr 1; 2 = ZStr 2; 3 = ZStr 3 
        '
        ' 4 = Bezeichnung; 5 = Demo; 6 = Sortierung; 7 = aw1; 8 = aw2; 9 = aw3
        '
        '
        ' alle Berechnungen
        '
        ' 0 = Nr; 1 = ZStr 1; 2 = ZStr 2; 3 = ZStr 3 
        '
        ' 4 = Bezeichnung; 5 = Demo; 6 = Sortierung; 7 = aw1; 8 = aw2; 9 = aw3
        '

        Zaehler = 0

        ' 01 Innendurchmesser

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "1"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Innendurchmesser"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "di"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"


        Zaehler = 1

        ' 02 Außenradius

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "1"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Außenradius"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "ra"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"


        Zaehler = 2

        ' 02 Innenradius

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "1"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Innenradius"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "ri"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"


        Zaehler = 3

        ' 03 Umfang außen

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "47"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Äußerer Querschnitts-Umfang"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "ua"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"

        Zaehler = 4

        ' 03.1 Umfang innen

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "48"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Innerer Querschnitts-Umfang"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "ui"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"


        Zaehler = 5

        ' 04 Querschnittsfläche

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "11"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Querschnittsfläche"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Aq"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm²"


        Zaehler = 6

        '05 längenbez. Mantelfläche

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "12"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Längenbezogene Mantelfläche"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Am'"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "m²/m"

        Zaehler = 7

        ' 06 Flächenträgheitsmoment I

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "13"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Axiales Flächenmoment 2.Grades"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "I"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm^4"


        Zaehler = 8

        'Widerstandsmoment Wel (für Holzbau)

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "21"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Elastisches Widerstandsmoment"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Wel"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm³"


        Zaehler = 9

        ' Trägheitsmoment It

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "32"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Torsionsträgheitskonstante"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "It"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm^4"


        Zaehler = 10

        ' Torsions-Widerstandsmoment (für Holzbau)

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "33"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Torsions-Widerstandsmoment"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "Wt"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "cm³"


        Zaehler = 11

        ' 01 Trägheitsradius

        sSProfil_GeoTypUnit(i_clcProfil, 0, x_Zaehler_Start + Zaehler) = "17"
        sSProfil_GeoTypUnit(i_clcProfil, 1, x_Zaehler_Start + Zaehler) = "Trägheitsradius"
        sSProfil_GeoTypUnit(i_clcProfil, 2, x_Zaehler_Start + Zaehler) = "i"
        sSProfil_GeoTypUnit(i_clcProfil, 3, x_Zaehler_Start + Zaehler) = "mm"

        '


        Dim Da As Decimal
        Dim Di As Decimal

        Dim Quadrat As Decimal
        Dim Welle As Decimal

        Dim iAw1 As Decimal
        Dim iAw2 As Decimal
        Dim iAw3 As Decimal


        For i = 1 To iSProfil_TypAnz(i_clcProfil)

            ' 1 Da

            Da = Val(Trim(Replace(sSProfil_GeoData(i_clcProfil, i, 1), ",", ".")))
            ' Subtracted twice from Da below, so this column acts as a wall thickness rather than
            ' an inner diameter.
            Di = Val(Trim(Replace(sSProfil_GeoData(i_clcProfil, i, 2), ",", ".")))

            ' 1 Innendurchmesser

            Zaehler = 0
            ' ri is the inner diameter Da − 2·t: Da = 60, t = 5 gives 50, written to the column
            ' captioned Innendurchmesser. A thickness above Da/2 gives a negative value, which
            ' flows into every later result.
            Dim ri As Decimal = Da - Di - Di
            ' Whole values are written without decimals and others with one place. Math.Round on a
            ' Decimal rounds half to even, so a radius of 30.25 is stored as 30.2.
            If ri = Int(ri) Then
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(ri, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(ri, 1).ToString("G", CultureInfo.InvariantCulture)
            End If


            ' 2 Berechnung Radius Außen

            Zaehler = 1

            ' Da = 60 gives 30.
            Dim ra As Decimal = Da / 2
            If ra = Int(ra) Then
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(ra, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(ra, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            ' 2 Berechnung Radius Innen

            Zaehler = 2

            ' Half the inner diameter: 25 for the 60/5 tube.
            Dim rInnen As Decimal = ri / 2
            If rInnen = Int(rInnen) Then
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(rInnen, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(rInnen, 1).ToString("G", CultureInfo.InvariantCulture)
            End If


            ' 3 Berechnung Umfang außen

            Zaehler = 3

            ' π·Da is computed in Double and converted to Decimal. 60 gives 188.496 mm, and
            ' fractional perimeters keep 3 places instead of 1.
            Dim Ua As Decimal = Math.PI * Da
            If Ua = Int(Ua) Then
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Ua, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Ua, 3).ToString("G", CultureInfo.InvariantCulture)
            End If

            ' 3 Berechnung Umfang Innen

            Zaehler = 4

            ' Inner perimeter from the inner diameter: 157.08 for ri = 50.
            Dim uI As Decimal = Math.PI * ri
            If uI = Int(uI) Then
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(uI, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(uI, 3).ToString("G", CultureInfo.InvariantCulture)
            End If


            '4 Berechnung Querschnittsfläche (Brutto, cm²)

            Zaehler = 5
            ' Ring area π/4·(Da² − ri²) in mm², /100 for cm²: (3600 − 2500)·π/4 = 863.94 mm².
            Dim q_Cm As Decimal = CDec(((Math.PI / 4) * Da * Da) - ((Math.PI / 4) * ri * ri)) / 100
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(q_Cm, 3).ToString("G", CultureInfo.InvariantCulture)

            '5 Berechnung  Mantelfläche

            Zaehler = 6
            ' Only the outer perimeter counts here, in m² per metre: 0.188 for Da = 60.
            Dim A_Int As Decimal = ((Ua * 1000) / 1000000)
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(A_Int, 3).ToString("G", CultureInfo.InvariantCulture)

            '6 Iy (cm^4)

            Zaehler = 7
            ' Ring second moment π(Da⁴ − ri⁴)/64; ^ yields a Double, and /10000 turns mm⁴ into
            ' cm⁴.
            Dim Iy_z As Decimal = ((Math.PI) * ((Da ^ 4) - (ri ^ 4)) / 64) / 10000
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Iy_z, 4).ToString("G", CultureInfo.InvariantCulture)

            '8  Wel

            Zaehler = 8
            ' Math.PI makes this a Double expression. With Da = 0 it would yield NaN, which the
            ' conversion to Decimal cannot take, so Wel and Wt are then stored as 0. Otherwise
            ' this is I / (Da/2), with /1000 for mm³ to cm³. Da = 60, ri = 50 gives 10.979.
            Dim Wel As Decimal
            If Da = 0 Then
                Wel = 0
            Else
                Wel = ((Math.PI) * ((Da ^ 4) - (ri ^ 4)) / 32 / Da) / 1000
            End If
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Wel, 4).ToString("G", CultureInfo.InvariantCulture)


            ' 7 It (cm^4)
            ' 2 · Iy oder 2 · Iz   --> It

            Zaehler = 9
            ' Twice the axial moment, i.e. the polar moment of the ring: 65.876 cm⁴ for 60/50.
            Dim It As Decimal = ((Math.PI) * ((Da ^ 4) - (ri ^ 4)) / 32) / 10000
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(It, 4).ToString("G", CultureInfo.InvariantCulture)

            ' 9 Wt (cm³)

            Zaehler = 10
            Dim Wt As Decimal
            If Da = 0 Then
                Wt = 0
            Else
                ' It divided by Da/2, in mm³ and then /1000 for cm³: 21.958 for 60/50. This is
                ' twice Wel.
                Wt = ((Math.PI) * ((Da ^ 4) - (ri ^ 4)) / 16 / Da) / 1000
            End If
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Wt, 4).ToString("G", CultureInfo.InvariantCulture)


            ' Trägheitsradius

            Zaehler = 11
            ' For 60/50: sqrt(32.938 / 8.639) * 10 = 19.53 mm. A zero area (empty row) would make
            ' this Decimal division throw, so i is then 0.
            If q_Cm = 0 Then
                Quadrat = 0
            Else
                Quadrat = (Math.Sqrt((Iy_z / q_Cm)) * 10)
            End If
            sSProfil_GeoData(i_clcProfil, i, x_Zaehler_Start + Zaehler) = Math.Round(Quadrat, 3).ToString("G", CultureInfo.InvariantCulture)


            ' Eigenschaft 1 (Gewicht)

            For x = 1 To iSProfil_MatAnz(i_clcProfil)

                ' Same per-material value as for the hexagon, using the ring area: 8.639 / 10 ·
                ' 7.85 = 6.782.
                iAw1 = (q_Cm / 10) * decAwSp(x)

                ' Same row layout as in Calc_Skt_S, with MatAnz rows per type in material order.
                iAnzSp = ((i - 1) * (iSProfil_MatAnz(i_clcProfil))) + x
                sSProfil_Typ(i_clcProfil, iAnzSp, 6) = Math.Round(iAw1, 3).ToString("G", CultureInfo.InvariantCulture)

            Next

        Next

        '----------------------------------------------------------------------
        ' Save S_Profile
        '----------------------------------------------------------------------

        Call S_Profile_Save(sAppDataFolder & "\s_profile.rdb")

        ' Reached only after S_Profile_Save has returned for the recalculated tables.
        MsgBox("Done.")


    End Sub


End Module
