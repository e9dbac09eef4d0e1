' Computes derived cross-section values of VA L profiles for the selected profile group, with one
' procedure for equal legs and one for unequal legs. Each procedure first writes code, name,
' symbol and unit for its output columns into sVAProfil_GeoTypUnit. It then reads leg sizes and
' thickness from the leading columns of every row of sVAProfil_GeoData and writes the results as
' invariant-culture strings into the columns after them. Mass per metre for each material goes
' into column 6 of sVAProfil_Typ, and only after the last row is the whole set saved to
' va_profile.rdb and a message shown. All state lives in the shared arrays of mdl_sysalio_dim,
' indexed by iAuswahl.
Imports System.Globalization

Partial Module mdl_sysalio_sandbox_tools


    '------------------------------------------------
    'Funktion: Gleichschenkelige L-Profile (VA) berechnen
    '------------------------------------------------
    Public Sub Calc_Ls_G_VA()
        Dim z As Integer = 0

        ' Every read and write below uses this group index. It is read once, so the group stays
        ' fixed for the whole run.
        Dim iPrevious As Integer = mdl_sysalio_dim.iAuswahl

        ' Graphic key and miter-cut set are stored before any row is processed, so they are set
        ' even when the group has no rows.
        mdl_sysalio_dim.sVAProfil_GFX(iPrevious) = "l_101"
        mdl_sysalio_dim.iVAProfil_MiterCutSet(iPrevious) = 9

        ' Column 3 of each material row is parsed with Val, so a non-numeric entry gives 0 and
        ' every mass for that material becomes 0. Only slots 1 to 18 exist, so the group may hold
        ' at most 18 materials.
        Dim sngDummyQuoten(18) As Decimal
        For i = 1 To mdl_sysalio_dim.iVAProfil_MatAnz(iPrevious)
            sngDummyQuoten(i) = Val(mdl_sysalio_dim.sVAProfil_Mat(iPrevious, i, 3))
        Next

        Dim iTypnummer As Integer = 0
        Dim sngMasse As Decimal = 0
        Dim sVAProfil_Typ(12000, 20) As String
        For j = 1 To Int(mdl_sysalio_dim.iVAProfil_TypAnz(iPrevious) * mdl_sysalio_dim.iVAProfil_MatAnz(iPrevious))
            For i = 0 To 20
                sVAProfil_Typ(j, i) = mdl_sysalio_dim.sVAProfil_Typ(iPrevious, j, i)
            Next
        Next

        ' Input occupies GeoData columns 1 (leg b) and 2 (thickness t), and derived values start
        ' at column 3. GeoAnz becomes 10, so the seven outputs in columns 3 to 9 are counted.
        ' Changing the offset or adding outputs means changing both numbers together.
        Dim iOffsetz As Integer = 3
        mdl_sysalio_dim.iVAProfil_GeoAnz(iPrevious) = iOffsetz + 7

        '----------------------------------------------------------
        'Initialisierung - Namen und Einheiten festlegen
        'z = zaehler für offset
        '----------------------------------------------------------

        '0 Innere Breite   bi   mm
        z = 0
        ' Row 0 holds a code, row 1 the display name, row 2 the symbol and row 3 the unit, each in
        ' the same column its value is written to in GeoData.
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "1"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Innere Breite"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "bi"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "mm"
        '1 Querschnitts-Umfang   u   mm
        z = 1
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "46"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Querschnitts-Umfang"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "u"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "mm"
        '2 Querschnittsfläche   A   cm²
        z = 2
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "11"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Querschnittsfläche"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Aq"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "cm²"
        '3 Längenbezogene Mantelfläche   Am'   m²/m
        z = 3
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "12"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Längenbezogene Mantelfläche"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Am'"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "m²/m"
        '4 Abstand des Flächenschwerpunktes   ey = ez   mm
        z = 4
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "29"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "ey = ez"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "mm"
        '5 Axiales Flächenmoment 2.Grades (Flächenträgheitsmoment)   Iy = Iz   cm^4
        z = 5
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "14"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Iy = Iz"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "cm^4"
        '6 Elastisches Widerstandsmoment   Wel,y = Wel,z   cm³
        z = 6
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "22"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Wel,y = Wel,z"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "cm³"

        '----------------------------------------------------------
        'Berechnung der Geoteiltypen
        '----------------------------------------------------------

        '---- Local vars
        Dim sngBi As Decimal = 0 'Schenkelbreite
        Dim sngTi As Decimal = 0 'Blechdicke
        Dim sngBiInnen As Decimal = 0 'Innere Breite
        Dim sngUmfang As Decimal = 0 'Querschnitts-Umfang
        Dim sngAq As Decimal = 0 'Querschnittsfläche
        Dim sngAmStrich As Decimal = 0 'Mantelfläche
        '---- Trägheitsmoment
        Dim sngIy As Decimal = 0
        '---- Abstand des Flächenschwerpunktes
        Dim sngEy As Decimal = 0
        Dim sngEy1 As Decimal = 0
        '---- Widerstandsmoment
        Dim sngWel As Decimal = 0
        Dim sngEy2 As Decimal = 0

        ' One pass per profile row. Every derived value of row j comes from that row's own b and
        ' t, so the rows do not depend on each other.
        For j = 1 To mdl_sysalio_dim.iVAProfil_TypAnz(iPrevious)
            'Load from data
            sngBi = Val(Trim(Replace(mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, 1), ",", ".")))
            ' Commas are turned into points because Val reads only the point as decimal separator.
            ' An empty or non-numeric cell yields 0, which the zero checks below turn into zero
            ' results.
            sngTi = Val(Trim(Replace(mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, 2), ",", ".")))

            '----------------------------------------------------------
            'Innere Breite   bi   mm
            z = 0
            ' Inner width is b − t, e.g. b = 40, t = 4 gives 36. A whole number is written without
            ' decimals and anything else with one decimal, so 36 stays "36" while 36.25 becomes
            ' "36.2" (Math.Round on Decimal sends a midpoint to the even digit).
            sngBiInnen = sngBi - sngTi
            If Int(sngBiInnen) = sngBiInnen Then
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngBiInnen, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngBiInnen, 1).ToString("G", CultureInfo.InvariantCulture)
            End If
            '----------------------------------------------------------
            'Querschnitts-Umfang   u   mm
            z = 1
            ' The outline of an equal-leg L is outer 2b, plus inner 2(b − t), plus the two ends
            ' 2t, which sums to 4b; for b = 40 that is 160 mm.
            sngUmfang = 4 * sngBi
            If Int(sngUmfang) = sngUmfang Then
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngUmfang, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngUmfang, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            '----------------------------------------------------------
            'Querschnittsfläche   A   cm²
            z = 2
            ' Outer square minus inner square, divided by 100 to go from mm² to cm²: (1600 − 1296)
            ' / 100 = 3.04 cm² for b = 40, t = 4.
            sngAq = (sngBi * sngBi - sngBiInnen * sngBiInnen) / 100

            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngAq, 3).ToString("G", CultureInfo.InvariantCulture)

            '----------------------------------------------------------
            'Längenbezogene Mantelfläche    Am'     m²/m
            z = 3
            ' Multiplying by 1000 mm of length and dividing by 10^6 mm² per m² leaves u / 1000, so
            ' 160 mm gives 0.16 m²/m.
            sngAmStrich = sngUmfang * 1000 / 1000000 'alles in mm
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngAmStrich, 3).ToString("G", CultureInfo.InvariantCulture)

            '----------------------------------------------------------
            'Lage des Schwerpunktes ey = ez
            If sngTi * sngBi + sngBiInnen * sngTi = 0 Then
                sngEy = 0
            Else
                sngEy = (sngTi * sngBi * sngBi + sngBiInnen * sngTi * sngTi) / (sngTi * sngBi + sngBiInnen * sngTi) / 2
            End If
            ' ey above is the first moment of both legs divided by their area. Its denominator
            ' t(2b - t) equals the area in mm², and it becomes zero when t = 0; ey is then 0 (and
            ' Wel too if ey1 is 0). For b = 40 and t = 4: 6976 / 304 / 2 ≈ 11.47 mm. ey1 is the
            ' distance from the centroid to the leg tip.
            sngEy1 = sngBi - sngEy
            ' ey2 is the distance from the centroid to the inner face, 11.47 − 4 = 7.47 mm in the
            ' example. It feeds the hollow strip subtracted in Iy.
            sngEy2 = sngEy - sngTi
            z = 4
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngEy, 3).ToString("G", CultureInfo.InvariantCulture)

            'Flächenträgheitsmoment Iy = Iz   cm^4
            z = 5
            ' Iy adds three rectangles measured from the centroidal axis as width·h³/3: the full
            ' width b up to ey, minus the hollow b − t between t and ey, plus the leg of width t
            ' out to ey1. Dividing by 10000 turns mm^4 into cm^4. With b = 40, t = 4 this gives
            ' about 4.6081 cm^4.
            sngIy = (sngBi * sngEy * sngEy * sngEy - sngBiInnen * sngEy2 * sngEy2 * sngEy2 + sngTi * sngEy1 * sngEy1 * sngEy1) / 3 / 10000
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngIy, 4).ToString("G", CultureInfo.InvariantCulture)

            'Widerstandsmoment Wel,y = Wel,z   cm³
            z = 6
            ' Dividing by ey1 in mm and multiplying by 10 turns it into cm. In the example, 4.6081
            ' / 28.53 × 10 ≈ 1.615 cm³.
            If sngEy1 = 0 Then
                sngWel = 0
            Else
                sngWel = sngIy / sngEy1 * 10
            End If
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngWel, 4).ToString("G", CultureInfo.InvariantCulture)

            'QUOTEN
            For g = 1 To mdl_sysalio_dim.iVAProfil_MatAnz(iPrevious)

                'QUOTEN = Masse kg / m   ==    Fläche [cm²] / 10  *  Dichte g/cm³
                sngMasse = sngAq / 10 * sngDummyQuoten(g)

                ' Type rows are laid out profile after profile with one row per material, so row j
                ' and material g map to (j − 1)·MatAnz + g; with 3 materials, j = 2 and g = 1 give
                ' row 4. Column 6 receives the mass, e.g. 3.04 / 10 × 8 = 2.432 kg/m for a
                ' column-3 value of 8.
                iTypnummer = (j - 1) * mdl_sysalio_dim.iVAProfil_MatAnz(iPrevious) + g
                mdl_sysalio_dim.sVAProfil_Typ(iPrevious, iTypnummer, 6) = Math.Round(sngMasse, 3).ToString("G", CultureInfo.InvariantCulture)
            Next
        Next

        'Profildaten speichern
        mdl_basic_ini.VA_Profile_Save(mdl_basic_io.sAppDataFolder & "\va_profile.rdb")

        ' Saving and this message come after the loop, so the file holds every row's results. They
        ' also run when the group has no rows.
        MsgBox("Done.")

    End Sub

    '------------------------------------------------
    'Funktion: Ungleichschenkelige L-Profile (VA) berechnen
    '------------------------------------------------
    Public Sub Calc_Ls_UG_VA()
        Dim z As Integer = 0

        ' All reads and writes in this procedure use this group index, read once at the start.
        Dim iPrevious As Integer = mdl_sysalio_dim.iAuswahl

        ' Graphic key and miter-cut set for the unequal-leg group are fixed before any row is
        ' processed.
        mdl_sysalio_dim.sVAProfil_GFX(iPrevious) = "l_102"
        mdl_sysalio_dim.iVAProfil_MiterCutSet(iPrevious) = 10

        ' Material values from column 3, parsed with Val into slots 1 to 18. A non-numeric entry
        ' gives 0 and so a zero mass.
        Dim sngDummyQuoten(18) As Decimal
        For i = 1 To mdl_sysalio_dim.iVAProfil_MatAnz(iPrevious)
            sngDummyQuoten(i) = Val(mdl_sysalio_dim.sVAProfil_Mat(iPrevious, i, 3))
        Next

        Dim iTypnummer As Integer = 0
        Dim sngMasse As Decimal = 0
        Dim sVAProfil_Typ(12000, 20) As String
        For j = 1 To Int(mdl_sysalio_dim.iVAProfil_TypAnz(iPrevious) * mdl_sysalio_dim.iVAProfil_MatAnz(iPrevious))
            For i = 0 To 20
                sVAProfil_Typ(j, i) = mdl_sysalio_dim.sVAProfil_Typ(iPrevious, j, i)
            Next
        Next

        ' Three inputs come first: column 1 leg a, column 2 leg b, column 3 thickness t. Outputs
        ' therefore start at column 4, and GeoAnz = 15 counts the eleven outputs in columns 4 to
        ' 14.
        Dim iOffsetz As Integer = 4 ' Variable "x" anpassen (offset)
        mdl_sysalio_dim.iVAProfil_GeoAnz(iPrevious) = iOffsetz + 11

        '----------------------------------------------------------
        'Initialisierung - Namen und Einheiten festlegen
        'z = zaehler für offset
        '----------------------------------------------------------

        '0 Innere Höhe   ai   mm
        z = 0
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "1"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Innere Höhe"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "ai"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "mm"
        '1 Innere Breite   bi   mm
        z = 1
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "1"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Innere Breite"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "bi"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "mm"
        '2 Querschnitts-Umfang   u   mm
        z = 2
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "46"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Querschnitts-Umfang"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "u"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "mm"
        '3 Querschnittsfläche   A   cm²
        z = 3
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "11"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Querschnittsfläche"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Aq"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "cm²"
        '4 Längenbezogene Mantelfläche   Am'   m²/m
        z = 4
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "12"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Längenbezogene Mantelfläche"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Am'"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "m²/m"
        '5 Flächenabstand Querschn.-Schwerpunkt y
        z = 5
        ' The legs differ, so the two centroid distances get separate codes and columns, unlike
        ' the single ey = ez column of the equal-leg case.
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "30"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "ey"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "mm"
        '6 Flächenabstand Querschn.-Schwerpunkt z
        z = 6
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "31"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "ez"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "mm"
        '7 Axiales Flächenmoment 2.Grades (Flächenträgheitsmoment)   Iy   cm^4
        z = 7
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "15"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Iy"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "cm^4"
        '8 Axiales Flächenmoment 2.Grades (Flächenträgheitsmoment)   Iz   cm^4
        z = 8
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "16"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Iz"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "cm^4"
        '9 Elastisches Widerstandsmoment   Wel,y   cm³
        z = 9
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "23"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Wel,y"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "cm³"
        '10 Elastisches Widerstandsmoment   Wel,z   cm³
        z = 10
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 0, iOffsetz + z) = "24"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 1, iOffsetz + z) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 2, iOffsetz + z) = "Wel,z"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iPrevious, 3, iOffsetz + z) = "cm³"

        '----------------------------------------------------------
        'Berechnung der Geoteiltypen
        '----------------------------------------------------------

        '---- Local vars
        Dim sngAi As Decimal = 0 'Schenkelhöhe
        Dim sngBi As Decimal = 0 'Schenkelbreite
        Dim sngTi As Decimal = 0 'Blechdicke

        '---- Temp für alle Profilbezogene Variablen
        Dim sngAiInnen As Decimal = 0 'Innere Höhe
        Dim sngBiInnen As Decimal = 0 'Innere Breite
        Dim sngUmfang As Decimal = 0 'Querschnitts-Umfang
        Dim sngAq As Decimal = 0 'Querschnittsfläche
        Dim sngAmStrich As Decimal = 0 'Mantelfläche

        '---- Trägheitsmoment
        Dim sngIy As Decimal = 0
        Dim sngIz As Decimal = 0

        '---- Abstand des Flächenschwerpunktes
        Dim sngEy As Decimal = 0
        Dim sngEy1 As Decimal = 0
        Dim sngEz As Decimal = 0
        Dim sngEz1 As Decimal = 0

        '---- Widerstandsmoment
        Dim sngWel_y As Decimal = 0
        Dim sngWel_z As Decimal = 0

        Dim sngEy2 As Decimal = 0
        Dim sngEz2 As Decimal = 0

        ' Each row is computed from its own a, b and t. The worked numbers below use a = 60, b =
        ' 40, t = 5.
        For j = 1 To mdl_sysalio_dim.iVAProfil_TypAnz(iPrevious)
            'Load from data
            sngAi = Val(Trim(Replace(mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, 1), ",", ".")))
            sngBi = Val(Trim(Replace(mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, 2), ",", ".")))
            ' Commas become points for Val. An empty cell yields 0, which leaves area, centroid
            ' and moduli at zero through the checks below.
            sngTi = Val(Trim(Replace(mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, 3), ",", ".")))

            '----------------------------------------------------------
            'Innere Höhe   ai   mm
            z = 0
            ' Inner sizes a − t and b − t use the same whole-or-one-decimal format as the
            ' equal-leg case; the example gives 55 and 35.
            sngAiInnen = sngAi - sngTi
            If Int(sngAiInnen) = sngAiInnen Then
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngAiInnen, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngAiInnen, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            '----------------------------------------------------------
            'Innere Breite   bi   mm
            z = 1
            sngBiInnen = sngBi - sngTi

            If Int(sngBiInnen) = sngBiInnen Then
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngBiInnen, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngBiInnen, 1).ToString("G", CultureInfo.InvariantCulture)
            End If
            '----------------------------------------------------------
            'Querschnitts-Umfang   u   mm
            z = 2
            ' Outer a + b, inner (a − t) + (b − t) and the two ends 2t add up to 2a + 2b, which is
            ' 200 mm for the example.
            sngUmfang = sngAi + sngAi + sngBi + sngBi
            If Int(sngUmfang) = sngUmfang Then
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngUmfang, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngUmfang, 1).ToString("G", CultureInfo.InvariantCulture)
            End If
            '----------------------------------------------------------
            'Querschnittsfläche   A   cm²
            z = 3
            ' Outer rectangle a·b minus the inner (a − t)·(b − t), in cm²: (2400 − 1925) / 100 =
            ' 4.75 cm².
            sngAq = (sngAi * sngBi - sngAiInnen * sngBiInnen) / 100

            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngAq, 3).ToString("G", CultureInfo.InvariantCulture)

            '----------------------------------------------------------
            'Längenbezogene Mantelfläche    Am'     m²/m
            z = 4
            ' u / 1000 in effect, so the 200 mm perimeter gives 0.2 m²/m.
            sngAmStrich = sngUmfang * 1000 / 1000000 'alles in mm
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngAmStrich, 3).ToString("G", CultureInfo.InvariantCulture)

            '----------------------------------------------------------
            ' Bestimmung der Lage des Schwerpunktes ey, ez
            '----------------------------------------------------------
            If sngTi * sngAi + sngBiInnen * sngTi = 0 Then
                sngEy = 0
            Else
                sngEy = (sngTi * sngAi * sngAi + sngBiInnen * sngTi * sngTi) / (sngTi * sngAi + sngBiInnen * sngTi) / 2
            End If
            ' ey above is measured along the a leg. Its denominator t·a + (b - t)·t is the area in
            ' mm² (475 in the example), so ey = 18875 / 475 / 2 ≈ 19.87 mm. A zero thickness makes
            ' the denominator zero, and ey and ez are then 0.
            sngEy1 = sngAi - sngEy
            ' In the example ey1 = 60 − 19.87 = 40.13 mm to the tip of the a leg, and ey2 = 19.87
            ' − 5 = 14.87 mm to the inner face.
            sngEy2 = sngEy - sngTi
            ' ez mirrors ey with the legs swapped: (5·1600 + 55·25) / 475 / 2 = 9375 / 475 / 2 ≈
            ' 9.87 mm. A zero denominator gives 0, as for ey.
            If sngTi * sngBi + sngAiInnen * sngTi = 0 Then
                sngEz = 0
            Else
                sngEz = (sngTi * sngBi * sngBi + sngAiInnen * sngTi * sngTi) / (sngTi * sngBi + sngAiInnen * sngTi) / 2
            End If
            ' ez1 = 40 − 9.87 = 30.13 mm to the tip of the b leg, and ez2 = 9.87 − 5 = 4.87 mm to
            ' the inner face.
            sngEz1 = sngBi - sngEz
            sngEz2 = sngEz - sngTi

            '5 Flächenabstand Querschn.-Schwerpunkt y
            z = 5
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngEy, 3).ToString("G", CultureInfo.InvariantCulture)

            '6 Flächenabstand Querschn.-Schwerpunkt z
            z = 6
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngEz, 3).ToString("G", CultureInfo.InvariantCulture)

            '7 Axiales Flächenmoment 2.Grades (Flächenträgheitsmoment)   Iy   cm^4
            z = 7
            ' Iy uses the same three rectangles as the equal-leg case, with b for the strip up to
            ' ey and t for the a leg out to ey1. The example gives (313708 − 115035 + 323180) / 3
            ' / 10000 ≈ 17.395 cm^4.
            sngIy = (sngBi * sngEy * sngEy * sngEy - sngBiInnen * sngEy2 * sngEy2 * sngEy2 + sngTi * sngEy1 * sngEy1 * sngEy1) / 3 / 10000
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngIy, 4).ToString("G", CultureInfo.InvariantCulture)

            '8 Axiales Flächenmoment 2.Grades (Flächenträgheitsmoment)   Iz   cm^4
            z = 8
            ' Iz is the same sum about the other axis, with a and a − t: (57655 − 6345 + 136790) /
            ' 3 / 10000 ≈ 6.27 cm^4.
            sngIz = (sngAi * sngEz * sngEz * sngEz - sngAiInnen * sngEz2 * sngEz2 * sngEz2 + sngTi * sngEz1 * sngEz1 * sngEz1) / 3 / 10000
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngIz, 4).ToString("G", CultureInfo.InvariantCulture)

            '9 Elastisches Widerstandsmoment   Wel,y   cm³
            z = 9
            ' Wel,y divides by the tip distance ey1 in mm and multiplies by 10 to reach cm³:
            ' 17.395 / 40.13 × 10 ≈ 4.334 cm³. The zero check avoids a Decimal division-by-zero
            ' exception.
            If sngEy1 = 0 Then
                sngWel_y = 0
            Else
                sngWel_y = sngIy / sngEy1 * 10
            End If
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngWel_y, 4).ToString("G", CultureInfo.InvariantCulture)

            '10 Elastisches Widerstandsmoment   Wel,z   cm³
            z = 10
            ' Wel,z likewise: 6.27 / 30.13 × 10 ≈ 2.081 cm³, and 0 when ez1 is 0.
            If sngEz1 = 0 Then
                sngWel_z = 0
            Else
                sngWel_z = sngIz / sngEz1 * 10
            End If
            mdl_sysalio_dim.sVAProfil_GeoData(iPrevious, j, iOffsetz + z) = Math.Round(sngWel_z, 4).ToString("G", CultureInfo.InvariantCulture)


            'QUOTEN
            For g = 1 To mdl_sysalio_dim.iVAProfil_MatAnz(iPrevious)
                'QUOTEN = Masse kg / m   ==    Fläche [cm²] / 10  *  Dichte g/cm³
                sngMasse = sngAq / 10 * sngDummyQuoten(g)

                ' Same profile-major row mapping as the equal-leg case. With 4.75 cm² and a
                ' column-3 value of 8, the mass is 4.75 / 10 × 8 = 3.8 kg/m.
                iTypnummer = (j - 1) * mdl_sysalio_dim.iVAProfil_MatAnz(iPrevious) + g
                mdl_sysalio_dim.sVAProfil_Typ(iPrevious, iTypnummer, 6) = Math.Round(sngMasse, 3).ToString("G", CultureInfo.InvariantCulture)
            Next
        Next

        'Profildaten speichern
        mdl_basic_ini.VA_Profile_Save(mdl_basic_io.sAppDataFolder & "\va_profile.rdb")

        ' Save and message run once after all rows, even for an empty group.
        MsgBox("Done.")

    End Sub
End Module
