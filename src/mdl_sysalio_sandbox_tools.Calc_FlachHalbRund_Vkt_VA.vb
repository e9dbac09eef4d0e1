Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Calculates flat half-round geometry for the profile currently selected in
    ''' mdl_sysalio_dim.iAuswahl. It fills the unit headers and geometry columns from index 3 on, writes
    ''' a weight for each material to column 6, saves the profile file once, and then shows a
    ''' message.
    ''' </summary>
    Public Sub Calc_FlachHalbRund_VA()

        Dim i As Integer                            'Index-Variable

        Dim iAuswahl As Integer                     'Auswahl-Position

        Dim iGeo As Integer

        Dim dMat(16) As Decimal                     'Zugriffsvariable auf Materialwerte


        'Für "Durchziehtabellen"
        Dim iTyp As Integer
        Dim dTrSch As Decimal
        Dim dTrGsk As Decimal
        Dim dTrKgw As Decimal
        Dim sAutSar(,) As String
        Dim iGeoPos As Integer
        Dim dH As Decimal
        Dim dB As Decimal
        Dim dA As Decimal
        Dim dM As Decimal
        Dim dE As Decimal
        Dim dAp As Decimal
        Dim dAm As Decimal
        Dim dD As Decimal
        Dim dAx As Decimal


        iGeo = 0        'Per Definition immer Null für den Typ 1 im iVAProfil_GeoTypUnit() !

        'Variable für Array-Position ermitteln, die aktuell im Interface bearbeitet wird

        iAuswahl = mdl_sysalio_dim.iAuswahl

        sVAProfil_GFX(iAuswahl) = "hr_102"
        iVAProfil_MiterCutSet(iAuswahl) = 15


        '1. Materialdicken einlesen
        'z.B. 1.0 | 2.09.15 | 3.17
        '     | 4.09.15 | 5.18 | 6.201
        '     | 7.21.09 | 8.22.09 | 9.24.09


        For i = 1 To iVAProfil_MatAnz(iAuswahl)
            ' Val stops at the first character it cannot read. Because dMat has indices 0 to 16
            ' and starts filling at 1, MatAnz must not exceed 16.
            dMat(i) = Val(sVAProfil_Mat(iAuswahl, i, 3))
        Next


        'Auslesen der bestehenden Formeln und Ersetzen in sFormel()
        'sArt() für die Typen-Nummer(n)
        'Typ 1 vertikal und Typ 6 horizontal entsprechen der Struktur des Ur-Profils (Aufruf aus AWT-Matrix)

        'Typen-Schleife

        dM = 0
        ' Rows run 0 to 12000, so TypAnz·MatAnz must stay at or below 12000.
        sAutSar = New String(12000, 20) {}      'Aktuelle Profilstammdaten
        For i = 1 To Int(iVAProfil_TypAnz(iAuswahl) * iVAProfil_MatAnz(iAuswahl))               'Alle Kombinationen
            For j = 0 To 20
                sAutSar(i, j) = sVAProfil_Typ(iAuswahl, i, j)   'Speicherung der Struktur aus sVAProfil_Typ()
            Next
        Next

        'Neuverteilung der Geometriedaten
        'aufgrund der Abhängigkeit der Formeln von RW61 zu RW62!

        'Hinweis: Hier nur Auszug (addieren/subtrahieren) für notwendige Formeln anfügen! 

        'Geometriefelder ab Position 3 in sVAProfil_GeoData() anlegen

        'Berechnung Anschnitte def: iVA_prf_mit_set


        iGeoPos = 3
        iVAProfil_GeoAnz(iAuswahl) = iGeoPos + 6    'Feldzähler ab 0 !

        iGeo = 0
        ' Header rows per column: 0 is the code, 1 the name, 2 the symbol and 3 the unit. Columns
        ' 1 and 2 of the geometry data hold the inputs h and b, so computed fields start at
        ' iGeoPos = 3.
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "1" 'Radius des Rundkreises
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Radius"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "r"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "mm"
        iGeo = 1
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "1" 'Bogenlänge Radius
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Bogenlänge"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "lb"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "mm"
        iGeo = 2
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "1" 'Mittelpunktswinkel
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Mittelpunktswinkel"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "α"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "°"

        iGeo = 3
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "46"    'Umfang
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Querschnitts-Umfang"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "u"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "mm"
        iGeo = 4
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "11"    'Querschnittsfläche
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Querschnittsfläche" 'umbenannt am 11.08.2010
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "Aq"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "cm²"
        iGeo = 5
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "12"    'Mantelfläche
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Längenbezogene Mantelfläche" 'umbenannt am 11.08.2010

        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "Am'"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "m²/m"
        iGeo = 6

        iGeo = 7

        iGeo = 8

        'Berechnung Geometrie

        'Durchlaufen der Profil-Typen (1...n)

        For j = 1 To iVAProfil_TypAnz(iAuswahl)

            ' Val reads only a period as the decimal separator and stops at other characters, so
            ' commas are replaced first. Empty or unreadable text yields 0.
            dE = Val(Trim(Replace(sVAProfil_GeoData(iAuswahl, j, 1), ",", ".")))   'h
            dD = Val(Trim(Replace(sVAProfil_GeoData(iAuswahl, j, 2), ",", ".")))   'b


            iGeo = 0 'Radius 
            ' Radius of the circle from chord h (dE) and segment height b (dD): r = b/2 + h²/(8b).
            ' For example, h = 20, b = 10 gives r = 5 + 400/80 = 10. An empty or zero b gives
            ' r = 0 and α = 0 below, so lb and Aq are 0 too.
            If dD = 0 Then
                dAp = 0
            Else
                dAp = ((dD / 2) + ((dE * dE) / 8) / dD)   'Radius
            End If
            ' Math.Round on a Decimal rounds midpoints to even. InvariantCulture writes a period,
            ' so Val can read the value back later.
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dAp, 3).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 1 'Bogenlänge
            ' Centre angle in degrees, 2·acos((r − b)/r). Because r ≥ b/2, the argument stays
            ' within −1…1 for b > 0. With r = 10, b = 10 it is 2·acos(0) = 180°, and with h = 0 it
            ' reaches 360°.
            If dAp = 0 Then
                dAx = 0
            Else
                dAx = (2 * (Math.Acos((dAp - dD) / dAp) * 180 / Math.PI))
            End If
            dAm = (Math.PI * dAp * dAx / 180)
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dAm, 3).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 2 'Mittelpunktswinkel
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dAx, 3).ToString(Globalization.CultureInfo.InvariantCulture)

            iGeo = 3 '11 Umfang
            dM = dAm + dE
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dM, 3).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 4 '12 Querschnittsfläche
            ' Segment area (r·(lb − h) + h·b)/2, then mm² to cm². With r = 10, lb = 31.416, h =
            ' 20, b = 10 this gives (114.16 + 200)/2 = 157.08 mm², which is 1.571 cm², a half
            ' circle.
            dB = (((dAp * (dAm - dE)) + (dE * dD)) / 2) / 100
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dB, 3).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 5 '13 Mantelfläche
            ' Perimeter in mm times 1000 mm of length, divided by 10⁶, gives m² per metre. A
            ' perimeter of 51.416 mm gives 0.051.
            dA = ((dM * 1000) / 1000000) 'm² 
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dA, 3).ToString(Globalization.CultureInfo.InvariantCulture)

            iGeo = 6
            iGeo = 7
            iGeo = 8

            'Berechnung MVP für MatArt Butt und Rndr
            For j2 = 1 To iVAProfil_MatAnz(iAuswahl)

                'Berechnung Butt: Q=dB/10)*dMat
                dH = ((dB / 10) * dMat(j2))
                ' Rows of sVAProfil_Typ are grouped by type, then by material: row = (type −
                ' 1)·MatAnz + material. With 3 materials, type 2 and material 1 give row 4. This
                ' must match the TypAnz·MatAnz rows copied above.
                iTyp = (((j - 1) * iVAProfil_MatAnz(iAuswahl)) + j2)
                sVAProfil_Typ(iAuswahl, iTyp, 6) = Math.Round(dH, 3).ToString(Globalization.CultureInfo.InvariantCulture)

            Next

        Next

        'Speicherung Dateneinträge in die Datei "VA_Profile.rdb"

        VA_Profile_Save(sAppDataFolder + "\va_profile.rdb")

        ' Shown only after every type has been calculated and the file saved.
        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Calculates square-profile geometry for the selected profile from the side length in geometry
    ''' column 1. It writes 13 computed fields from index 2 on, and weights to columns 6 and 7 for
    ''' each material, then saves and shows a message.
    ''' </summary>
    Public Sub Calc_Vkt_VA()

        Dim i As Integer                            'Index-Variable

        Dim iAuswahl As Integer                     'Auswahl-Position

        Dim iGeo As Integer

        Dim dMat(16) As Decimal                     'Zugriffsvariable auf Materialwerte


        'Für "Durchziehtabellen"
        Dim iTyp As Integer
        Dim dH As Decimal
        Dim dH_Vk As Decimal

        Dim sAutSar(,) As String
        Dim iGeoPos As Integer
        Dim dB As Decimal
        Dim dA As Decimal
        Dim dM As Decimal
        Dim dE As Decimal
        Dim dIy As Decimal
        Dim dFp As Decimal
        Dim dIp As Decimal
        Dim dWyel As Decimal
        Dim dDp As Decimal
        Dim dIpwiderst As Decimal


        iGeo = 0        'Per Definition immer Null für den Typ 1 im iVAProfil_GeoTypUnit() !

        'Variable für Array-Position ermitteln, die aktuell im Interface bearbeitet wird

        iAuswahl = mdl_sysalio_dim.iAuswahl


        '1. Materialdicken einlesen
        'z.B. 1.0 | 2.09.15 | 3.17
        '     | 4.09.15 | 5.18 | 6.201
        '     | 7.21.09 | 8.22.09 | 9.24.09


        For i = 1 To iVAProfil_MatAnz(iAuswahl)
            dMat(i) = Val(sVAProfil_Mat(iAuswahl, i, 3))
        Next


        'Auslesen der bestehenden Formeln und Ersetzen in sFormel()
        'sArt() für die Typen-Nummer(n)
        'Typ 1 vertikal und Typ 6 horizontal entsprechen der Struktur des Ur-Profils (Aufruf aus AWT-Matrix)

        'Typen-Schleife

        dH_Vk = 0
        dM = 0
        sAutSar = New String(12000, 20) {}      'Aktuelle Profilstammdaten
        For i = 1 To Int(iVAProfil_TypAnz(iAuswahl) * iVAProfil_MatAnz(iAuswahl))               'Alle Kombinationen
            For j = 0 To 20
                sAutSar(i, j) = sVAProfil_Typ(iAuswahl, i, j)   'Speicherung der Struktur aus sVAProfil_Typ()
            Next
        Next

        'Neuverteilung der Geometriedaten
        'aufgrund der Abhängigkeit der Formeln von RW61 zu RW62!

        'Hinweis: Hier nur Auszug (addieren/subtrahieren) für notwendige Formeln anfügen! 

        'Geometriefelder ab Position 3 in sVAProfil_GeoData() anlegen

        'Berechnung Anschnitte def: iVA_prf_mit_set


        iGeoPos = 2
        ' Computed fields run from 2 to 14, and the highest written index is 17.
        iVAProfil_GeoAnz(iAuswahl) = iGeoPos + 13    'Feldzähler ab 0 !

        iGeo = 0
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "1" 'Diagonale Quadrat
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Diagonale"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "e"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "mm"
        iGeo = 1
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "46"    'Umfang
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Querschnitts-Umfang"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "u"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "mm"

        iGeo = 2
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "11"    'Querschnittsfläche
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Querschnittsfläche" 'umbenannt am 11.08.2010
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "Aq"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "cm²"
        iGeo = 3
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "12"    'Mantelfläche
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Längenbezogene Mantelfläche" 'umbenannt am 11.08.2010
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "Am'"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "m²/m"

        iGeo = 4
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "29"    'Abstand des Flächenschwerpunktes
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Abstand des Flächenschwerpunktes" 'umbenannt am 11.08.2010
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "ey = ez"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "mm"

        iGeo = 5
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "14"    'Axiales Flächenmoment 2.Grades
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Axiales Flächenmoment 2.Grades" 'umbenannt am 11.08.2010
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "Iy = Iz"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "cm^4"

        iGeo = 6
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "22"    'Elastisches Widerstandsmoment
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Elastisches Widerstandsmoment"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "Wel,y = Wel,z"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "cm³"

        iGeo = 7

        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "49"    'Position der Achsen
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Position der Achsen"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "eu = ev"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "mm"

        iGeo = 8

        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "34"    'Axiales Flächenmoment 2.Grades
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Axiales Flächenmoment 2.Grades" 'umbenannt am 11.08.2010
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "Iu = Iv"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "cm^4"

        iGeo = 9
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "50"    'Elastisches Widerstandsmoment
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Elastisches Widerstandsmoment"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "Wel,u = Wel,v"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "cm³"

        iGeo = 10
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "32"    'Torsionsträgheitskonstante
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Torsionsträgheitskonstante"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "It"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "cm^4"

        iGeo = 11
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "33"    'Torsions-Widerstandsmoment
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Torsions-Widerstandsmoment"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "Wt"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "cm³"


        iGeo = 12
        sVAProfil_GeoTypUnit(iAuswahl, 0, iGeoPos + iGeo) = "17"    'Trägheitsradius
        sVAProfil_GeoTypUnit(iAuswahl, 1, iGeoPos + iGeo) = "Trägheitsradius"
        sVAProfil_GeoTypUnit(iAuswahl, 2, iGeoPos + iGeo) = "i"
        sVAProfil_GeoTypUnit(iAuswahl, 3, iGeoPos + iGeo) = "mm"

        ' Fills header columns 15 to 17 with "-". These must stay in step with the three "-" data
        ' fields written after iyi.
        For ii = iGeo + 1 To iGeo + 3
            For jj = 0 To 3
                sVAProfil_GeoTypUnit(iAuswahl, jj, iGeoPos + ii) = "-"
            Next
        Next


        'Berechnung Geometrie

        'Durchlaufen der Profil-Typen (1...n)

        For j = 1 To iVAProfil_TypAnz(iAuswahl)

            dE = Val(Trim(Replace(sVAProfil_GeoData(iAuswahl, j, 1), ",", ".")))   'h
            iGeo = 0 'Diagonale Quadrtat
            ' For a = 10 the diagonal is 14.142 mm. Half of it, used below for eu = ev, is 7.071.
            dH = (Math.Sqrt(2) * dE)
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dH, 3).ToString(Globalization.CultureInfo.InvariantCulture)


            iGeo = 1 '11 Umfang
            dM = dE + dE + dE + dE
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dM, 3).ToString(Globalization.CultureInfo.InvariantCulture)


            iGeo = 2 '12 Querschnittsfläche
            ' Side squared, converted from mm² to cm². For a = 10 this gives 1.0.
            dB = ((dE * dE) / 100) 'cm²
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dB, 3).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 3 '13 Mantelfläche
            dA = ((dM * 1000) / 1000000) 'm² 
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dA, 3).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 4 ' ey=ez
            dFp = (dE / 2)
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dFp, 3).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 5 '20 Iy
            ' a⁴/12 converted from mm⁴ to cm⁴. For a = 10 this gives 0.0833. Iu = Iv further down
            ' reuses this value, since a square has the same moment about every centroidal axis.
            dIy = (((dE * dE * dE) * dE) / 12) / 10000
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dIy, 4).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 6 '21 Wel,y
            ' a³/6 converted from mm³ to cm³. For a = 10 this gives 0.1667.
            dIp = (((dE * dE) * dE) / 6) / 1000
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dIp, 4).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 7 '49 Position der Achsen eu=ev
            dDp = (dH / 2)
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dDp, 3).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 8 '34 Axiales Flächenmoment 2.Grades, Iu = Iv
            dIpwiderst = dIy
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dIpwiderst, 4).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 9 '50 Wpu = Wpv
            ' Elastic modulus about the diagonal axes, √2·a³/12, from mm³ to cm³. For a = 10 it is
            ' 0.1179.
            dIpwiderst = (((Math.Sqrt(2) * dE * dE * dE) / 12) / 1000)
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dIpwiderst, 4).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 10 '21 Iyi
            ' 0.141·a⁴ and, below, 0.208·a³ are the torsion coefficients for a solid square. Both
            ' are scaled from mm⁴ and mm³ to cm⁴ and cm³. For a = 10 they give It = 0.141 and Wt =
            ' 0.208.
            dIpwiderst = (0.141 * (dE * dE * dE * dE)) / 10000
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dIpwiderst, 4).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 11 '21 Wyi
            dIpwiderst = (0.208 * (dE * dE * dE)) / 1000
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dIpwiderst, 4).ToString(Globalization.CultureInfo.InvariantCulture)
            iGeo = 12 '17 iyi 
            ' Radius of gyration √(I/A), with cm converted to mm by ×10. For a = 10 this is
            ' √(0.0833/1)·10 = 2.887 mm. A side of 0 makes Aq zero, and iyi is then stored as 0.
            If dB = 0 Then
                dIpwiderst = 0
            Else
                dIpwiderst = Math.Sqrt(dIy / dB) * 10
            End If
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo) = Math.Round(dIpwiderst, 3).ToString(Globalization.CultureInfo.InvariantCulture)
            ' These three placeholders line up with the "-" headers set after index 12.
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo + 1) = "-"
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo + 2) = "-"
            sVAProfil_GeoData(iAuswahl, j, iGeoPos + iGeo + 3) = "-"
            'Berechnung MVP für MatArt Butt und Rndr
            For j2 = 1 To iVAProfil_MatAnz(iAuswahl)


                'Berechnung Kante: Q = F / 4 * t25 0,46 kg/m
                dH = (dB / 10) * dMat(j2)
                iTyp = (((j - 1) * iVAProfil_MatAnz(iAuswahl)) + j2)
                sVAProfil_Typ(iAuswahl, iTyp, 6) = Math.Round(dH, 3).ToString(Globalization.CultureInfo.InvariantCulture)

                'Berechnung Vk = F / exx * t 8 kg/m
                dH_Vk = (dB / 10) * 8
                sVAProfil_Typ(iAuswahl, iTyp, 7) = Math.Round(dH_Vk, 3).ToString(Globalization.CultureInfo.InvariantCulture)

            Next

        Next

        'Speicherung Dateneinträge in die Datei "VA_Profile.rdb"

        VA_Profile_Save(sAppDataFolder + "\va_profile.rdb")

        MsgBox("Done.")

    End Sub

End Module
