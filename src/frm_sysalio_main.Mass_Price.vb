' Turns one row of a shared string table into computed figures. It reads quantity, material code,
' profile index, length index, rotation and length from the row, looks up rates in the catalogue
' arrays chosen by the material code, derives per-piece and total weight, volume, area and price,
' and writes them back into the same row as text. Numbers are parsed with Val after commas become
' dots, and written with culture formatting to three or two decimals. The catalogue arrays, the
' unit tables with their parts-list pointers, and the currency table with iCurrencyPointer are
' only read here, so they must be filled before a call.
Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes weight, volume, area and prices for one row of the list chosen by iDGV_Type (1
    ''' parts, 2 cut, 3 off-cut, 4 order) and writes them back as text. Area and volume (columns 27 to
    ''' 30) are kept only by the parts list.
    ''' </summary>
    Public Sub Mass_Price_Actualizer(ByVal iDGV_Type As Integer, ByVal iSYSALIO_ListPos As Integer)

        ' The profile pointer is the first index into every catalogue array below, and length
        ' index and rotation combine into the row index inside that profile.
        Dim iSYSALIO_SProfile_Len As Integer
        Dim iSYSALIO_SProfile_Rot As Integer
        Dim iSYSALIO_SProfile_Pointer As Integer

        ' These values come from the geometry matrix and feed only area and volume; they stay zero
        ' for the Case Else material.
        Dim dSProfile_Geo_KG_Per_M As Decimal
        Dim dSProfile_Geo_Surface_Qm As Decimal
        Dim iSProfile_Geo_LengthPointer As Integer
        Dim iSProfile_Geo_AreaPointer As Integer

        ' These values come from columns 4 to 7 of a type row and feed weight, volume and price.
        Dim dStBarProfile_Geo_KG_Per_M As Decimal
        Dim dStBarProfile_Geo_Surface_Qm As Decimal
        Dim dStBarProfile_Geo_Volume_CBM As Decimal
        Dim iStBarUnit As Integer

        ' The defaults survive only when iDGV_Type is outside 1 to 4: the factor stays 1, code "0"
        ' falls to Case Else, and length 0 makes every length-based figure zero.
        Dim dFactor As Decimal = 1
        Dim sMatArtKz As String = "0"
        Dim dLength As Decimal = 0

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Select Case iDGV_Type

            Case 1
                'PartsList
                'Hole die Quantify des Artikels
                dFactor = Val(Trim(sSYSALIO_PartsList(iSYSALIO_ListPos, 2)))
                'Mat Art Kz
                sMatArtKz = sSYSALIO_PartsList(iSYSALIO_ListPos, 5)
                ' Val turns an empty or text cell into 0, and assigning its Double to an Integer
                ' rounds any fraction.
                iSYSALIO_SProfile_Pointer = Val(Trim(sSYSALIO_PartsList(iSYSALIO_ListPos, 6)))
                iSYSALIO_SProfile_Len = Val(Trim(sSYSALIO_PartsList(iSYSALIO_ListPos, 8)))
                ' Val accepts only a dot as decimal separator and stops at the first other
                ' character, which is why the length below has commas swapped for dots; "12,5"
                ' would otherwise give 12.
                iSYSALIO_SProfile_Rot = Val(Trim(sSYSALIO_PartsList(iSYSALIO_ListPos, 9)))
                'Hole die Length des Artikels
                dLength = Val(Replace(sSYSALIO_PartsList(iSYSALIO_ListPos, 11), ",", "."))

            ' The factor is fixed at 1 here, so totals computed below equal single values, and
            ' only single values are written back for cut and off-cut rows.
            Case 2
                'CutList
                'Hole die Quantify des Artikels
                dFactor = 1
                'Mat Art Kz
                sMatArtKz = sSYSALIO_CutList(iSYSALIO_ListPos, 5)
                iSYSALIO_SProfile_Pointer = Val(Trim(sSYSALIO_CutList(iSYSALIO_ListPos, 6)))
                iSYSALIO_SProfile_Len = Val(Trim(sSYSALIO_CutList(iSYSALIO_ListPos, 8)))
                iSYSALIO_SProfile_Rot = Val(Trim(sSYSALIO_CutList(iSYSALIO_ListPos, 9)))
                'Hole die Length des Artikels
                dLength = Val(Replace(sSYSALIO_CutList(iSYSALIO_ListPos, 11), ",", "."))

            Case 3
                'OffCutList
                'Hole die Quantify des Artikels
                dFactor = 1
                'Mat Art Kz
                sMatArtKz = sSYSALIO_OffCutList(iSYSALIO_ListPos, 1)
                iSYSALIO_SProfile_Pointer = Val(Trim(sSYSALIO_OffCutList(iSYSALIO_ListPos, 2)))
                iSYSALIO_SProfile_Len = Val(Trim(sSYSALIO_OffCutList(iSYSALIO_ListPos, 4)))
                iSYSALIO_SProfile_Rot = Val(Trim(sSYSALIO_OffCutList(iSYSALIO_ListPos, 5)))
                'Hole die Length des Artikels
                dLength = Val(Replace(sSYSALIO_OffCutList(iSYSALIO_ListPos, 8), ",", "."))

            ' As in the parts list, the quantity here is read through Val, so an empty or
            ' non-numeric cell gives 0.
            Case 4
                'OrderList
                'Hole die Quantify des Artikels
                dFactor = Val(Trim(sSYSALIO_OrderList(iSYSALIO_ListPos, 2)))
                'Mat Art Kz
                sMatArtKz = sSYSALIO_OrderList(iSYSALIO_ListPos, 3)
                iSYSALIO_SProfile_Pointer = Val(Trim(sSYSALIO_OrderList(iSYSALIO_ListPos, 4)))
                iSYSALIO_SProfile_Len = Val(Trim(sSYSALIO_OrderList(iSYSALIO_ListPos, 6)))
                iSYSALIO_SProfile_Rot = Val(Trim(sSYSALIO_OrderList(iSYSALIO_ListPos, 7)))
                'Hole die Length des Artikels
                dLength = Val(Replace(sSYSALIO_OrderList(iSYSALIO_ListPos, 9), ",", "."))

        End Select

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++
        'DB Headerdata holen
        'Holt den KG per Meter dazu die längen- und die Breitenposi in der Matrix
        dStBarProfile_Geo_Surface_Qm = 0.0
        ' Zero is the fallback for every value a branch below does not set, such as the area when
        ' no geometry column matches.
        dStBarProfile_Geo_Volume_CBM = 0.0
        dStBarProfile_Geo_KG_Per_M = 0.0
        iStBarUnit = 0

        iSProfile_Geo_LengthPointer = 0
        iSProfile_Geo_AreaPointer = 0
        dSProfile_Geo_KG_Per_M = 0.0
        dSProfile_Geo_Surface_Qm = 0.0

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Select Case sMatArtKz
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Case "2"
                'S-Profil
                Dim iPointer As Integer = Int(iSYSALIO_SProfile_Len - 1) * Int(iSProfil_MatAnz(iSYSALIO_SProfile_Pointer)) + Int(iSYSALIO_SProfile_Rot)
                ' The row index just computed is (length index - 1) * MatAnz entry + rotation; for
                ' length index 3, MatAnz 4 and rotation 2 it is 2 * 4 + 2 = 10, so each length
                ' block holds MatAnz rotation rows.
                dStBarProfile_Geo_KG_Per_M = Val(Replace(sSProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 4), ",", "."))
                ' Column 5 is a code that selects the price formula further down; a non-numeric
                ' entry gives 0, which matches no price case.
                iStBarUnit = Val(sSProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 5)) 'Typ Umrechner
                dStBarProfile_Geo_Surface_Qm = Val(Replace(sSProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 6), ",", "."))
                dStBarProfile_Geo_Volume_CBM = Val(Replace(sSProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 7), ",", "."))

                'Die Längen und Breitenposition von der Matrix ermitteln
                For i = 2 To iSProfil_GeoAnz(iSYSALIO_SProfile_Pointer)

                    ' Row 0 of the unit table labels each geometry column with a code. The scan
                    ' starts at column 2 and a later match overwrites an earlier one. If no column
                    ' carries 11, the length pointer stays 0 and column 0 of the geometry data is
                    ' read. If GeoAnz is below 2, the loop does not run.
                    Select Case Val(sSProfil_GeoTypUnit(iSYSALIO_SProfile_Pointer, 0, i))
                        Case 11
                            'Gewicht in KG per M
                            iSProfile_Geo_LengthPointer = i
                        ' Codes 12 and 60 both mark the area column.
                        Case 12, 60
                            'W
                            iSProfile_Geo_AreaPointer = i
                    End Select
                Next

                ' The geometry value is divided by 10000, so 250 becomes 0.025; a zero or empty
                ' result here later skips the whole area and volume block.
                dSProfile_Geo_KG_Per_M = Val(Replace(sSProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_LengthPointer), ",", ".")) / 10000
                ' Without an area column the surface value stays 0, yet the area block below still
                ' runs when the per-metre value is positive.
                If iSProfile_Geo_AreaPointer > 0 Then dSProfile_Geo_Surface_Qm = Val(Replace(sSProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_AreaPointer), ",", "."))
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Case "4"
                'C-Profil
                Dim iPointer As Integer = Int(iSYSALIO_SProfile_Len - 1) * Int(iCProfil_MatAnz(iSYSALIO_SProfile_Pointer)) + Int(iSYSALIO_SProfile_Rot)
                ' These are the same lookups as the "2" branch, made on the C-profile arrays; the
                ' "7", "8" and "9" branches repeat them on their own arrays.
                dStBarProfile_Geo_KG_Per_M = Val(Replace(sCProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 4), ",", "."))
                iStBarUnit = Val(sCProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 5)) 'Typ Umrechner
                dStBarProfile_Geo_Surface_Qm = Val(Replace(sCProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 6), ",", "."))
                dStBarProfile_Geo_Volume_CBM = Val(Replace(sCProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 7), ",", "."))

                'Die Längen und Breitenposition von der Matrix ermitteln
                For i = 2 To iCProfil_GeoAnz(iSYSALIO_SProfile_Pointer)

                    Select Case Val(sCProfil_GeoTypUnit(iSYSALIO_SProfile_Pointer, 0, i))
                        Case 11
                            'Gewicht in KG per M
                            iSProfile_Geo_LengthPointer = i
                        Case 12, 60
                            'W
                            iSProfile_Geo_AreaPointer = i
                    End Select
                Next

                dSProfile_Geo_KG_Per_M = Val(Replace(sCProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_LengthPointer), ",", ".")) / 10000
                If iSProfile_Geo_AreaPointer > 0 Then dSProfile_Geo_Surface_Qm = Val(Replace(sCProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_AreaPointer), ",", "."))
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Case "7"
                'V/A-Profil
                Dim iPointer As Integer = Int(iSYSALIO_SProfile_Len - 1) * Int(iVAProfil_MatAnz(iSYSALIO_SProfile_Pointer)) + Int(iSYSALIO_SProfile_Rot)
                dStBarProfile_Geo_KG_Per_M = Val(Replace(sVAProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 4), ",", "."))
                iStBarUnit = Val(sVAProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 5)) 'Typ Umrechner
                dStBarProfile_Geo_Surface_Qm = Val(Replace(sVAProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 6), ",", "."))
                dStBarProfile_Geo_Volume_CBM = Val(Replace(sVAProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 7), ",", "."))

                'Die Längen und Breitenposition von der Matrix ermitteln
                For i = 2 To iVAProfil_GeoAnz(iSYSALIO_SProfile_Pointer)

                    Select Case Val(sVAProfil_GeoTypUnit(iSYSALIO_SProfile_Pointer, 0, i))
                        Case 11
                            'Gewicht in KG per M
                            iSProfile_Geo_LengthPointer = i
                        Case 12, 60
                            'W
                            iSProfile_Geo_AreaPointer = i
                    End Select
                Next

                dSProfile_Geo_KG_Per_M = Val(Replace(sVAProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_LengthPointer), ",", ".")) / 10000
                If iSProfile_Geo_AreaPointer > 0 Then dSProfile_Geo_Surface_Qm = Val(Replace(sVAProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_AreaPointer), ",", "."))
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Case "8"
                'Alu-Profil
                Dim iPointer As Integer = Int(iSYSALIO_SProfile_Len - 1) * Int(iAluProfil_MatAnz(iSYSALIO_SProfile_Pointer)) + Int(iSYSALIO_SProfile_Rot)
                dStBarProfile_Geo_KG_Per_M = Val(Replace(sAluProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 4), ",", "."))
                iStBarUnit = Val(sAluProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 5)) 'Typ Umrechner
                dStBarProfile_Geo_Surface_Qm = Val(Replace(sAluProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 6), ",", "."))
                dStBarProfile_Geo_Volume_CBM = Val(Replace(sAluProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 7), ",", "."))

                'Die Längen und Breitenposition von der Matrix ermitteln
                For i = 2 To iAluProfil_GeoAnz(iSYSALIO_SProfile_Pointer)

                    Select Case Val(sAluProfil_GeoTypUnit(iSYSALIO_SProfile_Pointer, 0, i))
                        Case 11
                            'Gewicht in KG per M
                            iSProfile_Geo_LengthPointer = i
                        Case 12, 60
                            'W
                            iSProfile_Geo_AreaPointer = i
                    End Select
                Next

                dSProfile_Geo_KG_Per_M = Val(Replace(sAluProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_LengthPointer), ",", ".")) / 10000
                If iSProfile_Geo_AreaPointer > 0 Then dSProfile_Geo_Surface_Qm = Val(Replace(sAluProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_AreaPointer), ",", "."))
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Case "9"
                'Brass-Profil
                Dim iPointer As Integer = Int(iSYSALIO_SProfile_Len - 1) * Int(iBrassProfil_MatAnz(iSYSALIO_SProfile_Pointer)) + Int(iSYSALIO_SProfile_Rot)
                dStBarProfile_Geo_KG_Per_M = Val(Replace(sBrassProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 4), ",", "."))
                iStBarUnit = Val(sBrassProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 5)) 'Typ Umrechner
                dStBarProfile_Geo_Surface_Qm = Val(Replace(sBrassProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 6), ",", "."))
                dStBarProfile_Geo_Volume_CBM = Val(Replace(sBrassProfil_Typ(iSYSALIO_SProfile_Pointer, iPointer, 7), ",", "."))

                'Die Längen und Breitenposition von der Matrix ermitteln
                For i = 2 To iBrassProfil_GeoAnz(iSYSALIO_SProfile_Pointer)

                    Select Case Val(sBrassProfil_GeoTypUnit(iSYSALIO_SProfile_Pointer, 0, i))
                        Case 11
                            'Gewicht in KG per M
                            iSProfile_Geo_LengthPointer = i
                        Case 12, 60
                            'W
                            iSProfile_Geo_AreaPointer = i
                    End Select
                Next

                dSProfile_Geo_KG_Per_M = Val(Replace(sBrassProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_LengthPointer), ",", ".")) / 10000
                If iSProfile_Geo_AreaPointer > 0 Then dSProfile_Geo_Surface_Qm = Val(Replace(sBrassProfil_GeoData(iSYSALIO_SProfile_Pointer, iSYSALIO_SProfile_Len, iSProfile_Geo_AreaPointer), ",", "."))
                '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Case Else
                'St?ck-Profil
                dStBarProfile_Geo_KG_Per_M = Val(Replace(sStBar_Profil_Typ(4), ",", "."))
                ' Any code other than "2", "4", "7", "8" or "9", including an empty one, reads one
                ' shared type row with no row index, so profile pointer, length index and rotation
                ' are ignored.
                iStBarUnit = Val(sStBar_Profil_Typ(5)) 'Typ Umrechner
                dStBarProfile_Geo_Volume_CBM = Val(Replace(sStBar_Profil_Typ(6), ",", "."))
                ' Column 6 feeds both volume and surface here, so the weight and volume computed
                ' below come out equal for these items.
                dStBarProfile_Geo_Surface_Qm = dStBarProfile_Geo_Volume_CBM

                ' A zero per-metre value makes the area and volume block skip, so a parts row gets
                ' "0" in columns 27 to 30.
                dSProfile_Geo_KG_Per_M = 0.0
                dSProfile_Geo_Surface_Qm = 0.0

        End Select
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Dim dSinglePartGrossWeight As Decimal = Math.Round(((dStBarProfile_Geo_Surface_Qm * dLength) / 1000), 3)
        ' Each per-piece figure is a column value times length/1000. With 2.5 and length 1200 the
        ' piece figure is 3.000, and quantity 4 gives 12.000. The total multiplies the already
        ' rounded piece value, and Math.Round on Decimal rounds halves to even.
        Dim dSinglePartTotalGrossWeight As Decimal = Math.Round((dFactor * dSinglePartGrossWeight), 3)

        Dim dSinglePartVolume As Decimal = Math.Round(((dStBarProfile_Geo_Volume_CBM * dLength) / 1000), 3)
        Dim dSinglePartTotalVolume As Decimal = Math.Round((dFactor * dSinglePartVolume), 3)

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'DGV_Parts_List

        Select Case iDGV_Type
            ' ToString uses the current culture, so the text written here may carry a comma
            ' decimal, which the comma-to-dot replace on reading handles.
            Case 1
                'DGV_Parts_List
                sSYSALIO_PartsList(iSYSALIO_ListPos, 19) = dSinglePartVolume.ToString("f3")
                sSYSALIO_PartsList(iSYSALIO_ListPos, 20) = dSinglePartTotalVolume.ToString("f3")

                sSYSALIO_PartsList(iSYSALIO_ListPos, 25) = dSinglePartGrossWeight.ToString("f3")
                sSYSALIO_PartsList(iSYSALIO_ListPos, 26) = dSinglePartTotalGrossWeight.ToString("f3")

            ' Cut and off-cut rows get only the single-piece volume; weight and totals are
            ' computed but not stored for them.
            Case 2
                'DGV_CutList
                sSYSALIO_CutList(iSYSALIO_ListPos, 19) = dSinglePartVolume.ToString("f3")

            Case 3
                'DGV_OffCutList
                sSYSALIO_OffCutList(iSYSALIO_ListPos, 9) = dSinglePartVolume.ToString("f3")

            ' Order rows get single and total volume but no weight.
            Case 4
                'DGV_OrderList
                sSYSALIO_OrderList(iSYSALIO_ListPos, 10) = dSinglePartVolume.ToString("f3")
                sSYSALIO_OrderList(iSYSALIO_ListPos, 12) = dSinglePartTotalVolume.ToString("f3")

        End Select
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Dim dSurfaceBase As Decimal = 0.0
        Dim dVolumeBase As Decimal = 0.0
        Dim dSurfaceArea As Decimal = 0.0
        Dim dTotalSurfaceArea As Decimal = 0.0
        Dim dVolume As Decimal = 0.0
        Dim dTotalVolume As Decimal = 0.0

        ' This block runs only for the five profile materials with a positive per-metre value;
        ' otherwise all six results stay 0.
        If dSProfile_Geo_KG_Per_M > 0 Then

            'S-Profil
            dSurfaceBase = ((dSProfile_Geo_Surface_Qm * dLength) / 1000) + dSProfile_Geo_KG_Per_M + dSProfile_Geo_KG_Per_M
            ' The surface base just computed is surface * length/1000 plus twice the per-metre
            ' value; with 0.2, 1500 and 0.01 it is 0.3 + 0.02 = 0.32. The volume base is per-metre
            ' * length/1000.
            dVolumeBase = ((dSProfile_Geo_KG_Per_M * dLength) / 1000)

            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'Quadratmeter der Fläche
            dSurfaceArea = dSurfaceBase * Val(Replace(sUnit_Area(iUnit_Area_Pointer_PartsList, 2), ",", "."))
            ' The factor comes from column 2 of the row picked by the parts-list pointer, whatever
            ' the list type. The total is taken from the unrounded area: area 0.1236 with quantity
            ' 10 gives 1.236, not 0.124 * 10 = 1.240.
            dTotalSurfaceArea = Math.Round((dFactor * dSurfaceArea), 3)
            dSurfaceArea = Math.Round(dSurfaceArea, 3)

            'Volumen
            dVolume = dVolumeBase * Val(Replace(sUnit_Volume(iUnit_Volume_Pointer_PartsList, 2), ",", "."))
            dTotalVolume = Math.Round((dFactor * dVolume), 3)
            dVolume = Math.Round(dVolume, 3)

        End If

        If iDGV_Type = 1 Then
            'Store Surface Area
            sSYSALIO_PartsList(iSYSALIO_ListPos, 27) = dSurfaceArea.ToString("f3")
            'Store TotalSurface Area
            sSYSALIO_PartsList(iSYSALIO_ListPos, 28) = dTotalSurfaceArea.ToString("f3")

            ' A zero area is stored as "0" rather than "0.000"; the check looks only at the single
            ' value, so a zero quantity alone still leaves "0.000" as total.
            If dSurfaceArea = 0 Then
                sSYSALIO_PartsList(iSYSALIO_ListPos, 27) = "0"
                sSYSALIO_PartsList(iSYSALIO_ListPos, 28) = "0"
            End If

            'Store Volume
            sSYSALIO_PartsList(iSYSALIO_ListPos, 29) = dVolume.ToString("f3")
            'Store Total Volume
            sSYSALIO_PartsList(iSYSALIO_ListPos, 30) = dTotalVolume.ToString("f3")

            If dVolume = 0 Then
                sSYSALIO_PartsList(iSYSALIO_ListPos, 29) = "0"
                sSYSALIO_PartsList(iSYSALIO_ListPos, 30) = "0"
            End If
        End If

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Dim dPreIS As Decimal = 0.0 'VK pro M horzant oder vertikal

        ' No price is computed unless column 4 is positive, and unit codes not listed below leave
        ' the price at 0.
        If dStBarProfile_Geo_KG_Per_M > 0 Then

            Select Case iStBarUnit
                Case 1 '"EUR/M" 'Euro per Meter

                    ' Code 1: column-7 value * length/1000 * column-4 value; with 0.5, 2000 and 3
                    ' this gives 1 * 3 = 3.
                    dPreIS = ((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M

                Case 2 '"EUR/KG" 'Euro per Kilogramm

                    ' Code 2 is code 1 divided by a further 1000, so the same inputs give 0.003.
                    dPreIS = (((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M) / 1000

                Case 3 '"EUR/ST" 'Euro per stck

                    ' Code 3 ignores column 7: length 2000 and column-4 value 3 give 2 * 3 = 6.
                    dPreIS = (dLength / 1000) * dStBarProfile_Geo_KG_Per_M

                Case 7 '"CHF/M" 'Sfr per Meter

                    ' Foreign-currency codes divide by the rate in column 2 of that currency's row
                    ' in sCurrencyField (row 2 for CHF, 3 for USD, 4 for GBP, 5 for JPY). That
                    ' rate cell must hold a nonzero number.
                    dPreIS = (((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M) / Val(sCurrencyField(2, 2))

                ' Each group of three currency codes repeats the formulas of codes 1, 2 and 3 in
                ' that order, then divides by its row's rate.
                Case 8 '"CHF/KG" 'Sfr per Kilogramm'

                    dPreIS = ((((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M) / 1000) / Val(sCurrencyField(2, 2))

                Case 9 '"CHF/ST" ' Sfr per stck'

                    dPreIS = ((dLength / 1000) * dStBarProfile_Geo_KG_Per_M) / Val(sCurrencyField(2, 2))

                Case 13 '"USD/M" 'US-$ per Meter
                    dPreIS = (((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M) / Val(sCurrencyField(3, 2))

                Case 14 '"USD/KG" 'US-$ per Kilogramm'
                    dPreIS = ((((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M) / 1000) / Val(sCurrencyField(3, 2))

                Case 15 '"USD/ST" 'US-$ per stck'

                    dPreIS = ((dLength / 1000) * dStBarProfile_Geo_KG_Per_M) / Val(sCurrencyField(3, 2))

                Case 19 '"CNY/M" 'Renminbi per Meter
                    dPreIS = (((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M) / Val(sCurrencyField(4, 2))

                Case 20 '"CNY/KG" 'Renminbi per Kilogramm'
                    dPreIS = ((((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M) / 1000) / Val(sCurrencyField(4, 2))

                Case 21 '"CNY/ST" ' Renminbi per stck'
                    dPreIS = ((dLength / 1000) * dStBarProfile_Geo_KG_Per_M) / Val(sCurrencyField(4, 2))

                Case 25 '"CAD/M" 'Kanada $ per Meter
                    dPreIS = (((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M) / Val(sCurrencyField(5, 2))

                Case 26 '"CAD/KG" ' Kanada $ per Kilogramm
                    dPreIS = ((((dStBarProfile_Geo_Volume_CBM * dLength) / 1000) * dStBarProfile_Geo_KG_Per_M) / 1000) / Val(sCurrencyField(5, 2))

                Case 27 ' "CAD/ST" ' Kanada $ per stck
                    dPreIS = ((dLength / 1000) * dStBarProfile_Geo_KG_Per_M) / Val(sCurrencyField(5, 2))
            End Select

        End If
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Dim dUnitPriceGBR As Decimal = Math.Round((dPreIS * Val(sCurrencyField(iCurrencyPointer, 2))), 2)
        ' The unit price just computed is the base price times column 2 of the row at
        ' iCurrencyPointer, rounded to two places. The total multiplies that rounded unit price,
        ' so base 3 with rate 1.1 gives 3.30, and quantity 5 gives 16.50.
        Dim dTotalPriceGBR As Decimal = Math.Round((dFactor * dUnitPriceGBR), 2)
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Select Case iDGV_Type
            Case 1
                'DGV_Parts_List
                sSYSALIO_PartsList(iSYSALIO_ListPos, 21) = dUnitPriceGBR.ToString("f2")
                sSYSALIO_PartsList(iSYSALIO_ListPos, 22) = dTotalPriceGBR.ToString("f2")

            ' As with the volumes, cut and off-cut rows store only the unit price, while order
            ' rows store unit and total.
            Case 2
                'DGV_CutList
                sSYSALIO_CutList(iSYSALIO_ListPos, 20) = dUnitPriceGBR.ToString("f2")

            Case 3
                'DGV_OffCutList
                sSYSALIO_OffCutList(iSYSALIO_ListPos, 10) = dUnitPriceGBR.ToString("f2")

            Case 4
                'DGV_OrderList
                sSYSALIO_OrderList(iSYSALIO_ListPos, 13) = dUnitPriceGBR.ToString("f2")
                sSYSALIO_OrderList(iSYSALIO_ListPos, 14) = dTotalPriceGBR.ToString("f2")

        End Select

    End Sub
End Class
