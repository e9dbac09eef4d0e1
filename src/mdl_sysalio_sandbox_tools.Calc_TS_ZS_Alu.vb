' Computes derived cross-section values for every type of the aluminium profile family selected by
' iAuswahl, in two variants that differ in which geometry columns they read and which formulas
' they apply. Each sub parses the raw dimensions from sAluProfil_GeoData, writes the derived
' values back into later columns of the same rows as invariant-culture strings, and fills matching
' key, name, symbol and unit entries in sAluProfil_GeoTypUnit. It then writes a mass per metre for
' each type-and-material row of mdl_sysalio_dim.sAluProfil_Typ, using the unrounded area and
' column 3 of sAluProfil_Mat. Finally it saves through Alu_Profile_Save to alu_profile.rdb in the
' app data folder and shows a message. Type counts, material counts and input columns of the
' selected family must already be loaded before either sub runs.
Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Handles profiles with four inputs per type (hi, bi, bic, s in columns 1 to 4). It writes
    ''' eleven derived values into columns 5 to 15, then a per-material mass into type column 6.
    ''' </summary>
    Sub Calc_TS_Alu()

        Dim obj_count As Integer = 0    'Anzahl Objekte
        Dim j As Integer                'Laufvariable

        ' Snapshot of the shared selection index; every array access below uses this family.
        Dim i_Auswahl = iAuswahl        'Aufruf aus PC-Objektfunktion

        'Kopieren von Festlegung Ali_Profil
        sAluProfil_GFX(i_Auswahl) = "t_103"
        ' Overwrites this family's graphic key and miter-cut setting with fixed values before
        ' anything is computed.
        iAluProfil_MiterCutSet(i_Auswahl) = 6

        ' Densities are indexed by material number starting at 1. Index 0 stays 0, and a material
        ' count above 18 would throw IndexOutOfRangeException.
        Dim dRoh_MatDichte(18) As Decimal

        ' With zero materials this loop and the mass loop at the end both do nothing.
        For j = 1 To iAluProfil_MatAnz(i_Auswahl)
            ' Unlike the geometry reads, no comma is replaced here, so Val reads "2,7" as 2 and
            ' non-numeric text as 0.
            dRoh_MatDichte(j) = CDec(Val(sAluProfil_Mat(i_Auswahl, j, 3)))
        Next j

        Dim Count_Typ As Integer = 0
        Dim dRoh_Typ_MassrahmenProLaufenderMeter As Decimal = 0.0

        Dim sAluProfil_Typ(12000, 20) As String
        ' Row count TypAnz × MatAnz is the same row range the mass loop addresses; more than 12000
        ' rows would overflow this local array.
        For i = 1 To Int(iAluProfil_TypAnz(i_Auswahl) * iAluProfil_MatAnz(i_Auswahl))
            For ii = 0 To 20
                sAluProfil_Typ(i, ii) = mdl_sysalio_dim.sAluProfil_Typ(i_Auswahl, i, ii)
            Next ii
        Next i


        ' Columns 1 to 4 hold the inputs, so derived values start at 5. Both the header table and
        ' sAluProfil_GeoData index columns as offset + obj_count.
        Dim iGeoDataOffset As Integer = 5           'Position innerhalb der sAluProfil-Strings 
        ' GeoAnz becomes 16, one more than the last written column, 5 + 10 = 15.
        iAluProfil_GeoAnz(i_Auswahl) = iGeoDataOffset + 11       '11 Geometrie-Strings

        obj_count = 0
        ' Each block describes one column: index 0 a numeric key, 1 the name, 2 the symbol, 3 the
        ' unit.
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "1"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Innere Steghöhe"    '2
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "hi"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 1
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "1"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Innere Schenkelbreite"    '2
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "bi"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 2
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "46"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Querschnitts-Umfang"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "u"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 3
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "11"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Querschnittsfläche"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Aq"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm²"
        obj_count = 4
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "12"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Längenbezogene Mantelfläche"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Am'"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "m²/m"
        obj_count = 5
        ' The loop stores the unrounded centroid distance z1 in this column (5 + 5 = 10).
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "30"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "ey"                                  ' Abstand zum Auflager 
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 6
        ' The loop stores bi/2 in this column (11).
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "31"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "ez"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 7
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "15"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Iy"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm^4"
        obj_count = 8
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "16"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Iz"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm^4"
        obj_count = 9
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "23"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Wel,y"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm³"
        obj_count = 10
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "24"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Wel,z"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm³"

        'counter 1
        Dim hi As Decimal = 0.0
        Dim bi As Decimal = 0.0
        Dim bic As Decimal = 0.0
        Dim s As Decimal = 0.0
        Dim b_Gurt As Decimal = 0.0
        Dim b_Schenkel As Decimal = 0.0
        Dim ei As Decimal = 0.0
        Dim u As Decimal = 0.0
        Dim Aq As Decimal = 0.0
        Dim Am As Decimal = 0.0
        Dim ey As Decimal = 0.0
        Dim Iy As Decimal = 0.0
        Dim Iz As Decimal = 0.0
        Dim Wy As Decimal = 0.0
        Dim Wz As Decimal = 0.0
        ' z1, z2 and z3 are distances in mm along hi, used by the centroid and Iy formulas.
        Dim z1 As Decimal = 0.0
        Dim z2 As Decimal = 0.0
        Dim z3 As Decimal = 0.0

        ' One pass per profile type; rows 1 to TypAnz of sAluProfil_GeoData hold the inputs.
        For i = 1 To iAluProfil_TypAnz(i_Auswahl)
            ' Commas become periods because Val only accepts a period as decimal separator, so
            ' "12,5" gives 12.5. An empty or non-numeric cell reads as 0.
            hi = CDec(Val(Trim(Replace(sAluProfil_GeoData(i_Auswahl, i, 1), ",", "."))))
            bi = CDec(Val(Trim(Replace(sAluProfil_GeoData(i_Auswahl, i, 2), ",", "."))))
            bic = CDec(Val(Trim(Replace(sAluProfil_GeoData(i_Auswahl, i, 3), ",", "."))))
            s = CDec(Val(Trim(Replace(sAluProfil_GeoData(i_Auswahl, i, 4), ",", "."))))

            'counter 1
            'Geometrie Werte auslesen
            obj_count = 0
            ' Stored in column 5; with hi=50 and s=5 this is 45. It is also the web length in the
            ' Aq and Iz formulas.
            b_Gurt = (hi - s)
            ' Whole numbers are stored without decimals and others with one place. Decimal
            ' rounding goes to even, so 18.25 is stored as 18.2.
            If Int(b_Gurt) = b_Gurt Then
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(b_Gurt, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(b_Gurt, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            obj_count = 1
            ' With bi=40 and bic=4 this is 18.
            ei = ((bi - bic) / 2)
            If Int(ei) = ei Then
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(ei, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(ei, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            obj_count = 2
            ' Outer perimeter 2·hi + 2·bi; 50 and 40 give 180 mm.
            u = ((hi + hi) + bi + bi)
            If Int(u) = u Then
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(u, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(u, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            obj_count = 3
            ' Flange bi×s plus web bic×(hi−s), divided by 100 to turn mm² into cm²; the example
            ' gives (200 + 180)/100 = 3.8. Only the stored copy is rounded, and the mass loop uses
            ' this unrounded value.
            Aq = ((bi * s) + (b_Gurt * bic)) / 100 'in cm²
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Aq, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 4
            ' Perimeter in mm times 1000 mm of length gives mm² per metre, and dividing by 10^6
            ' gives m²; 180 mm gives 0.18.
            Am = (u * 1000) / 1000000 'in m²
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Am, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)


            'Flächenschwerpunktslage
            b_Schenkel = (bi - bic)
            ' Centroid distance as the area-weighted mean of two rectangles, web bic×hi at hi/2
            ' and flange remainder b_Schenkel×s at s/2. Example hi=50, bi=40, bic=4, s=5:
            ' (10000+900)/380/2 = 14.342 mm. A zero denominator, e.g. an empty row read as 0 by
            ' Val, would make this Decimal division throw, so z1 is then 0.
            If (bic * hi) + (b_Schenkel * s) = 0 Then
                z1 = 0
            Else
                z1 = ((((bic * hi) * hi) + ((b_Schenkel * s) * s)) / ((bic * hi) + (b_Schenkel * s))) / 2
            End If
            ' Both derive from the unrounded z1; the example gives z2 = 35.658 and z3 = 9.342.
            z2 = hi - z1
            z3 = z1 - s
            ' Half of bi; the Iz formula takes both rectangles as centred on this line.
            ey = (bi / 2)
            obj_count = 5
            ' Rounded to three places only for storage; z1, z2 and z3 stay unrounded for Iy and
            ' Wy.
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(z1, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 6
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(ey, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 7
            ' Sums b·z³/3 terms about the centroid axis: bi over z1, minus b_Schenkel over z3,
            ' plus bic over z2. Dividing by 10000 turns mm⁴ into cm⁴, and the example gives about
            ' 9.0003.
            Iy = ((((((bi * z1) * z1) * z1) - (((b_Schenkel * z3) * z3) * z3) + (((bic * z2) * z2) * z2)) / 3) / 10000)

            ' Moments and section moduli keep four places, while areas and distances keep three.
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Iy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 8
            ' Each rectangle contributes b·h³/12 about the line at bi/2; the example gives (320000
            ' + 2880)/12/10000 ≈ 2.6907.
            Iz = ((((((s * bi) * bi) * bi) + (((b_Gurt * bic) * bic) * bic)) / 12) / 10000)
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Iz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 9
            ' Iy is in cm⁴ and z2 in mm; multiplying by 10 turns z2 into cm, giving cm³. z2 = 0
            ' gives Wy = 0.
            If z2 = 0 Then
                Wy = 0
            Else
                ' Example: 9.0003 / 35.658 × 10 ≈ 2.524 cm³.
                Wy = ((Iy / z2) * 10)
            End If
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Wy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 10
            ' ey = bi/2, so bi = 0 gives Wz = 0 here.
            If ey = 0 Then
                Wz = 0
            Else
                ' Example: 2.6907 / 20 × 10 ≈ 1.345 cm³.
                Wz = ((Iz / ey) * 10)
            End If
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Wz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            'counter Typ
            'Strings nach Geo Daten
            For ii = 1 To iAluProfil_MatAnz(i_Auswahl)
                ' With a column-3 value of 2.7, the example's 3.8 cm² gives 3.8 / 10 × 2.7 =
                ' 1.026.
                dRoh_Typ_MassrahmenProLaufenderMeter = (Aq / 10) * dRoh_MatDichte(ii) '' in kg/m

                ' Type rows are grouped by type, then by material, so type 2 with 3 materials and
                ' material 1 lands in row 4.
                Count_Typ = (i - 1) * iAluProfil_MatAnz(i_Auswahl) + ii

                ' Only column 6 of each type row is written; the other columns keep their loaded
                ' values.
                mdl_sysalio_dim.sAluProfil_Typ(i_Auswahl, Count_Typ, 6) = Math.Round(dRoh_Typ_MassrahmenProLaufenderMeter, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)


            Next ii
        Next i

        ' Runs only after every type is done. An exception in the loop skips the save, leaving the
        ' arrays partly updated in memory.
        mdl_basic_ini.Alu_Profile_Save(mdl_basic_io.sAppDataFolder & "\alu_profile.rdb")

        ' Modal message box; the sub returns only after it is closed.
        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Handles profiles with three inputs per type (ba, hi, bi in columns 1 to 3). It writes twelve
    ''' derived values into columns 4 to 15 and fills two mass columns, 6 and 7, per
    ''' type-and-material row.
    ''' </summary>
    Sub Calc_ZS_Alu()
        Dim obj_count As Integer = 0    'Anzahl Objekte

        Dim i_Auswahl = iAuswahl        'Aufruf aus PC-Objektfunktion

        ' The density is read per material in the loop below, one type row per material.
        Dim dRoh_MatDichte As Decimal = 0.0
        Dim Count_Typ As Integer = 0

        Dim dRoh_Typ_MassrahmenProLaufenderMeter As Decimal = 0.0
        Dim dRoh_Typ_MassrahmenProTyp As Decimal = 0.0

        Dim sAluProfil_Typ(12000, 20) As String
        For i = 1 To Int(iAluProfil_TypAnz(i_Auswahl) * iAluProfil_MatAnz(i_Auswahl))
            For ii = 0 To 20
                sAluProfil_Typ(i, ii) = mdl_sysalio_dim.sAluProfil_Typ(i_Auswahl, i, ii)
            Next ii
        Next i


        ' Derived values start at column 4 here, directly after the three inputs.
        Dim iGeoDataOffset As Integer = 4       'Position innerhalb der sAluProfil-Strings 
        ' Columns 4 to 15 are written, so GeoAnz again becomes 16, as in Calc_TS_Alu.
        iAluProfil_GeoAnz(i_Auswahl) = iGeoDataOffset + 12       '12 Geometrie-Strings

        'counter 0
        obj_count = 0
        ' Same four-entry layout as in Calc_TS_Alu: key, name, symbol, unit.
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "1"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Gesamtbreite"    '2
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "ba"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 1
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "1"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Innere Steghöhe"    '2
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "hi"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 2
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "1"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Innere Flanschbreite"    '2
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "bi"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 3
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "46"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Querschnitts-Umfang"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "u"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 4
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "11"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Querschnittsfläche"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Aq"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm²"
        obj_count = 5
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "12"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Längenbezogene Mantelfläche"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Am'"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "m²/m"
        obj_count = 6
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "30"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "ey"              ' Abstand zur Symmetrieachse
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 7
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "31"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "ez"              ' Abstand zu Oberkante Flansch
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "mm"
        obj_count = 8
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "15"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Iy"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm^4"
        obj_count = 9
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "16"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Iz"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm^4"
        obj_count = 10
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "23"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Wel,y"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm³"
        obj_count = 11
        sAluProfil_GeoTypUnit(i_Auswahl, 0, iGeoDataOffset + obj_count) = "24"
        sAluProfil_GeoTypUnit(i_Auswahl, 1, iGeoDataOffset + obj_count) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(i_Auswahl, 2, iGeoDataOffset + obj_count) = "Wel,z"
        sAluProfil_GeoTypUnit(i_Auswahl, 3, iGeoDataOffset + obj_count) = "cm³"

        'counter 1
        Dim ba As Decimal = 0.0
        Dim hi As Decimal = 0.0
        Dim bi As Decimal = 0.0
        Dim s As Decimal = 0.0
        Dim b_Steg As Decimal = 0.0
        Dim ei As Decimal = 0.0
        Dim u As Decimal = 0.0
        Dim Aq As Decimal = 0.0
        Dim Am As Decimal = 0.0
        Dim ey As Decimal = 0.0
        Dim ez As Decimal = 0.0
        Dim b_Innen As Decimal = 0.0
        Dim Iz As Decimal = 0.0
        Dim Iy As Decimal = 0.0
        Dim Wy As Decimal = 0.0
        Dim Wz As Decimal = 0.0


        For i = 1 To iAluProfil_TypAnz(i_Auswahl)
            ' Val's Double result converts implicitly to Decimal on assignment. Commas become
            ' periods, so "12,5" reads as 12.5, and blanks read as 0.
            ba = (Val(Trim(Replace(sAluProfil_GeoData(i_Auswahl, i, 1), ",", "."))))
            hi = (Val(Trim(Replace(sAluProfil_GeoData(i_Auswahl, i, 2), ",", "."))))
            bi = (Val(Trim(Replace(sAluProfil_GeoData(i_Auswahl, i, 3), ",", "."))))

            'counter 12
            'Geometrie Werte auslesen
            obj_count = 0
            ' Stored in column 4; with ba=60, hi=30 and bi=4 this is 56. A bi above 2·hi makes it
            ' negative, and the sign carries into ez, Iz and Wz.
            s = ((hi + hi) - bi)
            If Int(s) = s Then
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(s, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(s, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            obj_count = 1
            ' ba − bi; the example gives 56.
            b_Steg = (ba - bi)
            If Int(b_Steg) = b_Steg Then
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(b_Steg, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(b_Steg, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            obj_count = 2
            ' hi − bi; the example gives 26.
            ei = (hi - bi)
            If Int(ei) = ei Then
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(ei, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(ei, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            obj_count = 3
            ' 2·ba + 2·s; the example gives 232 mm.
            u = ((ba + ba) + s + s)
            If Int(u) = u Then
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(u, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(u, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            obj_count = 4
            ' The example gives (240 + 208)/100 = 4.48 cm². It is kept unrounded for the mass
            ' loop.
            Aq = ((((2 * hi) * bi) + ((b_Steg - bi) * bi)) / 100) 'in cm²
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Aq, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 5
            ' Same conversion as in Calc_TS_Alu; 232 mm gives 0.232.
            Am = (u * 1000) / 1000000 'in m²
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Am, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            ' Half of ba and half of s serve as lever arms for Wy and Wz, and b_Innen = ba − 2·bi
            ' is the width removed in Iy. The example gives 30, 28 and 52.
            ey = ba / 2
            ez = s / 2
            b_Innen = ba - bi - bi
            obj_count = 6
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(ey, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 7
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(ez, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 8
            ' Outer hi·ba³/12 minus inner ei·b_Innen³/12, in mm⁴, divided by 10000 for cm⁴. The
            ' example gives (6480000 − 3655808)/12/10000 ≈ 23.5349.
            Iy = ((((((hi * ba) * ba) * ba) - (((ei * b_Innen) * b_Innen) * b_Innen)) / 12) / 10000)
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Iy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 9
            ' ba·s³ minus two b_Steg-weighted terms in ei and hi, divided by 12 and by 10000. The
            ' example gives (10536960 − 1968512 − 7862400)/12/10000 ≈ 5.8837.
            Iz = (((((((ba * s) * s) * s) - ((((2 * ei) * ei) * ei) * b_Steg)) - ((((6 * ei) * hi) * hi) * b_Steg)) / 12) / 10000)
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Iz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 10
            ' ba = 0 makes ey zero, and Wy is then stored as 0.
            If ey = 0 Then
                Wy = 0
            Else
                ' Example: 23.5349 / 30 × 10 ≈ 7.845 cm³.
                Wy = ((Iy / ey) * 10)
            End If
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Wy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            obj_count = 11
            ' ez = s/2 is zero when 2·hi equals bi, and Wz is then stored as 0.
            If ez = 0 Then
                Wz = 0
            Else
                ' Example: 5.8837 / 28 × 10 ≈ 2.101 cm³.
                Wz = ((Iz / ez) * 10)
            End If
            sAluProfil_GeoData(i_Auswahl, i, iGeoDataOffset + obj_count) = Math.Round(Wz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)


            'counter Typ
            'Strings nach Geo Daten

            For ii = 1 To iAluProfil_MatAnz(i_Auswahl)
                ' Read again for each type, without comma replacement, so "2,7" reads as 2.
                dRoh_MatDichte = CDec(Val(sAluProfil_Mat(i_Auswahl, ii, 3)))
                ' With 2.7 the example's 4.48 cm² gives 1.2096, stored rounded to three places.
                dRoh_Typ_MassrahmenProLaufenderMeter = (Aq / 10) * dRoh_MatDichte '' in kg/m
                ' Same row layout as in Calc_TS_Alu: row = (i - 1) * MatAnz + ii.
                Count_Typ = (i - 1) * iAluProfil_MatAnz(i_Auswahl) + ii
                mdl_sysalio_dim.sAluProfil_Typ(i_Auswahl, Count_Typ, 6) = Math.Round(dRoh_Typ_MassrahmenProLaufenderMeter, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

                ' Same formula with 0.05 added to the material value first; 2.7 gives 0.448 × 2.75
                ' = 1.232 in column 7.
                dRoh_Typ_MassrahmenProTyp = (Aq / 10) * (dRoh_MatDichte + 0.05)

                mdl_sysalio_dim.sAluProfil_Typ(i_Auswahl, Count_Typ, 7) = Math.Round(dRoh_Typ_MassrahmenProTyp, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Next ii

        Next i

        ' As in Calc_TS_Alu, the save runs only after every type and material row is written.
        mdl_basic_ini.Alu_Profile_Save(mdl_basic_io.sAppDataFolder & "\alu_profile.rdb")

        MsgBox("Done.")

    End Sub

End Module
