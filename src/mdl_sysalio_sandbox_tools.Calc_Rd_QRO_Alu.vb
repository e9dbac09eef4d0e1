' Derives cross-section properties for the profile set chosen by iAuswahl and writes them back
' into the shared sAluProfil arrays. Calc_Rd_Alu treats each type as a solid round bar, using the
' diameter in geometry column 1. Calc_QRO_Alu treats each type as a square hollow section, using
' the outer width in column 1 and the wall thickness in column 2. Each method first fills the
' header rows of sAluProfil_GeoTypUnit, then the derived geometry columns of every type starting
' at ix_ref, then columns 6 and 7 of each type's material rows in sAluProfil_Typ. Both end by
' calling Alu_Profile_Save on alu_profile.rdb and showing a message.
Partial Module mdl_sysalio_sandbox_tools


    Public Sub Calc_Rd_Alu()

        ' idf is the offset inside the derived block; one value indexes both the header column and
        ' the data column, so a quantity's label and value stay aligned.
        Dim idf As Integer = 0
        ' iAuswahl is read once here, so every read and write in this call goes to the same
        ' profile set.
        Dim Auswahl = iAuswahl
        ' Holds the column-3 value of each material, indexed from 1 by material number so M(k)
        ' lines up with the k loop further down.
        Dim M(18) As Decimal
        For mat = 1 To iAluProfil_MatAnz(Auswahl)
            ' Val returns a Double, which is converted to Decimal on assignment; Val stops at the
            ' first character it cannot read, and text it cannot read at all gives 0.
            M(mat) = Val(sAluProfil_Mat(Auswahl, mat, 3))
        Next

        Dim idx As Integer
        Dim Gewicht As Decimal = 0
        Dim KGewicht As Decimal = 0

        Dim sQuerschnika(12000, 20) As String
        For i = 1 To iAluProfil_TypAnz(Auswahl) * iAluProfil_MatAnz(Auswahl)
            For j = 0 To 20
                sQuerschnika(i, j) = sAluProfil_Typ(Auswahl, i, j)
            Next
        Next
        ' Column 1 holds the input diameter, so the ten derived values go to columns 2 to 11.
        Dim ix_ref As Integer = 2
        Dim uAnz = 10

        ' GeoAnz becomes 2 + 10 = 12.
        iAluProfil_GeoAnz(Auswahl) = ix_ref + uAnz

        idf = 0
        ' Each header column gets four rows: 0 a numeric code, 1 the German label, 2 the symbol
        ' and 3 the unit.
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "1"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Radius"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "r"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "mm"

        idf = 1
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "46"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Querschnitts-Umfang"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "u"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "mm"

        idf = 2
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "11"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Querschnittsfläche"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "Aq"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "cm²"

        idf = 3
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "12"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Längenbezogene Mantelfläche"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "Am'"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "m²/m"

        idf = 4
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "13"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "I"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "cm^4"

        idf = 5
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "21"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "Wel"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "cm³"

        idf = 6
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "32"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Torsionsträgheitskonstante"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "It"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "cm^4"

        idf = 7
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "33"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Torsions-Widerstandsmoment"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "Wt"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "cm³"

        idf = 8
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "17"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Trägheitsradius"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "i"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "mm"

        idf = 9
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "53"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Polarer Trägheitsradius"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "ip"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "mm"

        Dim d As Decimal = 0.0
        Dim r As Decimal = 0.0
        Dim A As Decimal = 0.0
        Dim u As Decimal = 0.0
        Dim Am As Decimal = 0.0
        Dim Ia As Decimal = 0.0
        Dim Wel As Decimal = 0.0
        Dim lt As Decimal = 0.0
        Dim Wt As Decimal = 0.0
        Dim iw As Decimal = 0.0
        Dim ip As Decimal = 0.0


        For i = 1 To iAluProfil_TypAnz(Auswahl)
            ' Commas become periods because Val only accepts a period as the decimal separator:
            ' "20,5" is read as 20.5, not 20. The example d = 20 is traced below.
            d = Val(Trim(Replace(sAluProfil_GeoData(Auswahl, i, 1), ",", ".")))

            idf = 0
            ' r is reused for the polar radius of gyration at idf 9, so this step must stay before
            ' it; d = 20 gives r = 10.
            r = d / 2
            ' Math.Round on a Decimal rounds halves to even, and InvariantCulture keeps the
            ' period, so Val can read the stored string back.
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(r, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 1
            ' Math.PI is a Double, so the product is a Double that is converted back to Decimal on
            ' assignment; d = 20 gives 62.832 mm.
            u = Math.PI * d
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(u, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 2
            ' Dividing by 100 turns mm² into cm²: d = 20 gives 314.159 / 100 = 3.142. The
            ' unrounded A also feeds both weight columns below.
            A = CDec(Math.PI / 4 * d * d) / 100
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(A, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 3
            ' The perimeter in mm times a 1000 mm length gives mm² per metre, and dividing by
            ' 1,000,000 gives m²/m: d = 20 gives 0.062832, stored as 0.063.
            Am = (u * 1000) / 1000000
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(Am, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 4
            ' Dividing by 10000 turns mm^4 into cm^4: d = 20 gives 160000·π/64/10000 = 0.7854.
            Ia = Math.PI * d * d * d * d / 64 / 10000
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(Ia, 4).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 5
            ' Dividing by 1000 turns mm³ into cm³: d = 20 gives 8000·π/32/1000 = 0.7854.
            Wel = Math.PI * d * d * d / 32 / 1000
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(Wel, 4).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 6
            ' This is twice the axial moment, in cm^4: d = 20 gives 1.5708.
            lt = Math.PI * d * d * d * d / 32 / 10000
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(lt, 4).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 7
            ' This is twice the elastic modulus, in cm³: d = 20 gives 1.5708.
            Wt = Math.PI * d * d * d / 16 / 1000
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(Wt, 4).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 8
            ' For a solid circle sqrt(I/A) reduces to d/4, so no division by A is needed; d = 20
            ' gives 5 mm.
            iw = d / 4
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(iw, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 9
            ' Math.Sqrt works on Double, so r*r is converted from Decimal; d = 20 gives sqrt(50) =
            ' 7.071 mm.
            ip = Math.Sqrt((r * r) / 2)
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(ip, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            ' -- update sAluProfil_Typ
            For k = 1 To iAluProfil_MatAnz(Auswahl)
                ' Uses the unrounded A in cm²: with A = 3.1416 and M(k) = 2.7, Gewicht is
                ' 0.31416·2.7 = 0.848.
                Gewicht = (A / 10) * M(k)
                ' Type rows are grouped by type, with one row per material: with 3 materials, type
                ' i = 2 and material k = 1 map to row 4.
                idx = ((i - 1) * iAluProfil_MatAnz(Auswahl)) + k
                sAluProfil_Typ(Auswahl, idx, 6) = Math.Round(Gewicht, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                'zur Bestimmung der KuVerbrauch spez f1, sowohl KupferLeiter und Rohr
                KGewicht = (A / 10) * (M(k) + 0.0486)
                ' This is the same as column 6 with 0.0486 added to the material value: A = 3.1416
                ' and M = 2.7 give 0.31416·2.7486, stored as 0.864.
                sAluProfil_Typ(Auswahl, idx, 7) = Math.Round(KGewicht, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            Next
        Next


        '-- save Alu_Profile
        Alu_Profile_Save(sAppDataFolder & "\alu_profile.rdb")

        ' This message appears only after every type and material row has been rewritten and the
        ' save call has returned.
        MsgBox("Done.")

    End Sub


    ''' <summary>
    ''' Follows the same flow as Calc_Rd_Alu but takes two geometry inputs, so the derived block
    ''' starts one column later.
    ''' </summary>
    Public Sub Calc_QRO_Alu()

        Dim idf As Integer = 0
        Dim Auswahl = iAuswahl
        ' M is read per material below, and each profile gets one row per material, as in
        ' Calc_Rd_Alu.
        Dim M As Decimal = 0.0  '-- Masse in kg/m
        Dim idx As Integer
        Dim Gewicht As Decimal = 0.0
        Dim KGewicht As Decimal = 0.0

        Dim sQuerschnika(12000, 20) As String
        For i = 1 To iAluProfil_TypAnz(Auswahl) * iAluProfil_MatAnz(Auswahl)
            For j = 0 To 20
                sQuerschnika(i, j) = sAluProfil_Typ(Auswahl, i, j)
            Next
        Next
        ' Columns 1 and 2 hold the outer width ea and the wall thickness ei, so derived values
        ' take columns 3 to 12 and GeoAnz becomes 13.
        Dim ix_ref As Integer = 3
        Dim uAnz = 10

        iAluProfil_GeoAnz(Auswahl) = ix_ref + uAnz

        idf = 0
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "1"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Lichte Breite"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "bi"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "mm"

        idf = 1
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "1"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Äußerere Diagonale"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "e"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "mm"

        idf = 2
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "46"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Äußerer Querschnitts-Umfang"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "ua"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "mm"

        idf = 3
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "46"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Innerer Querschnitts-Umfang"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "ui"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "mm"

        idf = 4
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "11"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Querschnittsfläche"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "Aq"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "cm²"

        idf = 5
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "12"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Längenbezogene Mantelfläche"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "Am'"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "m²/m"

        idf = 6
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "29"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "ey = ez"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "mm"

        idf = 7
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "14"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "Iy = Iz"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "cm^4"

        idf = 8
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "22"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "Wel,y = Wel,z"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "cm³"

        idf = 9
        sAluProfil_GeoTypUnit(Auswahl, 0, ix_ref + idf) = "33"
        sAluProfil_GeoTypUnit(Auswahl, 1, ix_ref + idf) = "Torsions-Widerstandsmoment"
        sAluProfil_GeoTypUnit(Auswahl, 2, ix_ref + idf) = "Wt"
        sAluProfil_GeoTypUnit(Auswahl, 3, ix_ref + idf) = "cm³"

        Dim ea As Decimal = 0.0
        Dim ei As Decimal = 0.0
        Dim bi As Decimal = 0.0
        Dim eu As Decimal = 0.0
        Dim ua As Decimal = 0.0
        Dim ui As Decimal = 0.0
        Dim Aq As Decimal = 0.0
        Dim Am As Decimal = 0.0
        Dim ey As Decimal = 0.0
        Dim Iyz As Decimal = 0.0
        Dim Wel As Decimal = 0.0
        Dim Wt As Decimal = 0.0

        For i = 1 To iAluProfil_TypAnz(Auswahl)
            ' Both inputs have commas turned into periods for Val; the example ea = 40, ei = 2 is
            ' traced below.
            ea = Val(Trim(Replace(sAluProfil_GeoData(Auswahl, i, 1), ",", ".")))
            ei = Val(Trim(Replace(sAluProfil_GeoData(Auswahl, i, 2), ",", ".")))

            idf = 0
            ' The inner clear width is the outer width less two walls: 40 − 2 − 2 = 36. bi feeds
            ' ui, Aq, Iyz, Wel and Wt, so it must be computed first.
            bi = ea - ei - ei
            ' Whole numbers are stored without decimals and others with one: bi = 36 gives "36",
            ' and ei = 1.25 gives 37.5 and "37.5".
            If Int(bi) = bi Then
                sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(bi, 0).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(bi, 1).ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If

            idf = 1
            ' This is the diagonal of the outer square, computed as a Double: 1.41421·40 = 56.569.
            eu = Math.Sqrt(2) * ea
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(eu, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 2
            ' ua = 160 for ea = 40; it is also the input of Am below.
            ua = 4 * ea
            If Int(ua) = ua Then
                sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(ua, 0).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(ua, 1).ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If

            idf = 3
            ' This is the perimeter of the inner square: 4·36 = 144.
            ui = 4 * bi
            If Int(ui) = ui Then
                sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(ui, 0).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(ui, 1).ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If

            idf = 4
            ' The outer square minus the inner square, with mm² turned into cm²: (1600 − 1296)/100
            ' = 3.04.
            Aq = (ea * ea - bi * bi) / 100
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(Aq, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 5
            ' Only the outer perimeter counts here: 160·1000/1,000,000 = 0.16 m²/m.
            Am = (ua * 1000) / 1000000
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(Am, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 6
            ' The section is symmetric, so the centroid lies at half the outer width on both axes:
            ' 20 mm.
            ey = ea / 2
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(ey, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 7
            ' (40^4 − 36^4)/12 = 880384/12 mm^4, divided by 10000 for cm^4, gives 7.3365; the
            ' value is the same for both axes.
            Iyz = ((ea * ea * ea * ea) - (bi * bi * bi * bi)) / 12 / 10000
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(Iyz, 4).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 8
            ' An empty or zero outer width would make this Decimal division throw, so Wel is then
            ' stored as 0.
            If ea = 0 Then
                Wel = 0
            Else
                ' This equals Iyz divided by ea/2, with /1000 for cm³: 880384/40/6/1000 = 3.6683.
                Wel = ((ea * ea * ea * ea) - (bi * bi * bi * bi)) / ea / 6 / 1000
            End If
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(Wel, 4).ToString(System.Globalization.CultureInfo.InvariantCulture)

            idf = 9
            ' Multiplies the wall thickness by (ea + bi)²/2, in cm³: 2·76·76/2/1000 = 5.776.
            Wt = (ei * (ea + bi)) * (ea + bi) / 2 / 1000
            sAluProfil_GeoData(Auswahl, i, ix_ref + idf) = Math.Round(Wt, 4).ToString(System.Globalization.CultureInfo.InvariantCulture)

            ' -- update sAluProfil_Typ

            For k = 1 To iAluProfil_MatAnz(Auswahl)
                M = Val(sAluProfil_Mat(Auswahl, k, 3))
                ' Aq = 3.04 gives 0.304 times the material value.
                Gewicht = (Aq / 10) * M
                ' Uses the same row layout as Calc_Rd_Alu, grouped by type with one row per
                ' material.
                idx = ((i - 1) * iAluProfil_MatAnz(Auswahl)) + k
                sAluProfil_Typ(Auswahl, idx, 6) = Math.Round(Gewicht, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                'zur Bestimmung der KuVerbrauch spez f1, sowohl KupferLeiter und Rohr
                KGewicht = (Aq / 10) * (M + 0.05)
                ' Column 7 adds 0.05 here, where Calc_Rd_Alu adds 0.0486.
                sAluProfil_Typ(Auswahl, idx, 7) = Math.Round(KGewicht, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Next

        Next

        '-- save Alu_Profile
        Alu_Profile_Save(sAppDataFolder & "\alu_profile.rdb")

        ' As in Calc_Rd_Alu, this appears only after all rows have been written and the save call
        ' has returned.
        MsgBox("Done.")

    End Sub

End Module
