Imports System.Net.Mail

Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole calculation in one pass over form-level state. It expects sSYSALIO_PartsList
    ''' filled from row 1 with iPartsList_Count rows, iPartsList_CutsTotal and iPartsList_Faktor
    ''' set, sLL_Check holding at least twelve characters, and the profile tables for every section
    ''' type the list refers to. Results are left in the iCField_, dSYSALIO_CutList_,
    ''' sSYSALIO_OffCutList and sSYSALIO_OrderList arrays and then shown by the Fill_ routines; any
    ''' early return skips those calls.
    ''' </summary>
    Private Sub CutCalcPro()

        ' Mode value read from sKdNr. Zero is promoted to 1000, and while the parts list is read
        ' the routine returns as soon as this value is below 1000, so packing and output only run
        ' for 0 or for values of 1000 and up; a negative value also stops there.
        Dim lCalcCount As Integer

        'Laufvariablen
        Dim i, j, l, m As Integer
        ' k walks parts-list rows while the list is read, then profile indices in the packing and
        ' output loops; l is reused for profile indices, bar slots, part rows and progress values,
        ' and each loop that uses it sets it afresh.
        Dim k As Integer

        ' t1 indexes the profile table while lengths are set up; t2 and t3 hold the profile's
        ' type-group and type-name ids, and t3 is later reused for a computed table row.
        Dim t1, t2, t3 As Integer

        ' Holds one character of sLL_Check during the flag scan, then the current profile's own
        ' flag string from column 17 of its table row; an empty flag string ends the whole
        ' routine.
        Dim curr_Profil As String

        Dim bOk As Boolean
        ' Start as gross delivery lengths, with L1 the shorter after the swap, and end, once end
        ' and clamp allowances are subtracted, as the usable length written into every bar slot of
        ' the profile.
        Dim dZuschnittL1, dZuschnittL2 As Decimal
        Dim dZuschnittMax As Decimal
        ' End and clamp allowances of the current profile: the global default or the table's
        ' column 10 or 11, and 0 when the matching bUse_ flag is off.
        Dim dEndAdd, dClampAdd As Decimal
        ' Saw loss added at each end of a piece; the base value is divided by the cosine of that
        ' end's cut angle, so mitred ends take more bar length than square ends.
        Dim dCutLossAlpha, dCutLossBeta As Decimal
        ' Cut angles in degrees of the part being placed, copied from partsList_field columns 6
        ' and 7 when that part is chosen.
        Dim dAngleCutLoss_Alpha, dAngleCutLoss_Beta As Decimal

        ' Positions in sLL_Check of the first '1' (lVL) and of the last further '1' (lVLCount); -1
        ' means no such flag, and any '1' between them is ignored.
        Dim lVL, lVLCount As Integer

        ' Length taken from column 18 of the profile row; it stands for flag position 11, which
        ' has no fixed length.
        Dim dStangenL2 As Decimal

        ' Bar slot chosen for the current piece in the L1 and L2 passes; 0 means no bar can take
        ' the piece.
        Dim iOStangen As Integer
        Dim iOStangen2 As Integer
        Dim iPList_ID As Integer
        ' Counts pieces that fit on no bar, over both passes; it is only ever incremented.
        Dim lWOCount As Integer
        ' Highest bar slot used per pass for the current profile; because bars are opened in slot
        ' order, this is the number of bars the efficiency averages cover.
        Dim lEffizienzCount, lEffizienzCount_L2 As Integer
        Dim dEfficiencyL, dEfficiencyL_L2 As Decimal
        ' Set when L2 must or should replace L1 for the current profile: forced when some part of
        ' the profile reaches L1 by itself or with allowances, or chosen when the L2 bars come out
        ' better used.
        Dim bPL_field_ID_Check As Boolean

        'Haupt-Kalkulation
        '1 = Normal
        '10 = Advanced Minimization
        '1000 = Maximale Minimierung
        lCalcCount = CInt(Val(sKdNr))

        'Abfrage ob kalkuliert werden soll
        If lCalcCount = 0 Then
            ' Zero, which is also what Val returns for a non-numeric sKdNr, selects the full 1000
            ' mode.
            lCalcCount = 1000
        End If

        ' Nothing to plan; the grids and all result arrays are left exactly as they were.
        If iPartsList_Count = 0 Then
            Exit Sub
        End If

        'Vorbereitung DGV_CutList
        DataGridView_CutList.RowCount = 0
        ' The cut-list grid is emptied before any calculation, so any later early return leaves it
        ' blank instead of showing an older plan.
        DataGridView_CutList.ColumnCount = 0
        DataGridView_CutList.Refresh()

        i = 0
        j = 0
        l = 0
        m = 0
        'Intern
        'Bestimmung der Profil-Kombinationen - Vorbereitung für Cutting-List Auswertung

        iCL_ProfilTyp_Anz = 1
        'Laufvariablen initialisieren
        t1 = 0
        t2 = 0
        t3 = 0
        bOk = False

        ' Row 1 seeds the profile table. Entries 0 to 3, from parts-list columns 5, 6, 8 and 9,
        ' form the key that identifies a profile; entry 4, from column 7, is stored alongside but
        ' never compared, so rows that differ only there share the value of the first such row.
        iCL_ProfilTyp_Field(1, 0) = CInt(Val(sSYSALIO_PartsList(1, 5)))
        iCL_ProfilTyp_Field(1, 1) = CInt(Val(sSYSALIO_PartsList(1, 6)))
        iCL_ProfilTyp_Field(1, 2) = CInt(Val(sSYSALIO_PartsList(1, 8)))
        iCL_ProfilTyp_Field(1, 3) = CInt(Val(sSYSALIO_PartsList(1, 9)))

        iCL_ProfilTyp_Field(1, 4) = CInt(Val(sSYSALIO_PartsList(1, 7)))

        bOk = False
        ' Each further row adds its key when no existing entry matches all four values, giving
        ' iCL_ProfilTyp_Anz distinct profiles numbered from 1 in order of first appearance. The
        ' search is linear, so the cost grows with rows times profiles.
        For i = 2 To iPartsList_Count
            For j = 1 To iCL_ProfilTyp_Anz
                bOk = False
                If Val(sSYSALIO_PartsList(i, 5)) = iCL_ProfilTyp_Field(j, 0) Then
                    If Val(sSYSALIO_PartsList(i, 6)) = iCL_ProfilTyp_Field(j, 1) Then
                        If Val(sSYSALIO_PartsList(i, 8)) = iCL_ProfilTyp_Field(j, 2) Then
                            If Val(sSYSALIO_PartsList(i, 9)) = iCL_ProfilTyp_Field(j, 3) Then
                                bOk = True
                            End If
                        End If
                    End If
                End If
                ' bOk is cleared at the start of every comparison, so after the loop it is True
                ' only when the loop was left through this exit on a match.
                If bOk = True Then Exit For
            Next j

            ' No entry matched: append a new profile holding this row's key values and its
            ' column-7 value.
            If bOk = False Then
                iCL_ProfilTyp_Anz = iCL_ProfilTyp_Anz + 1
                iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 0) = CInt(Val(sSYSALIO_PartsList(i, 5)))
                iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 1) = CInt(Val(sSYSALIO_PartsList(i, 6)))
                iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 2) = CInt(Val(sSYSALIO_PartsList(i, 8)))
                iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 3) = CInt(Val(sSYSALIO_PartsList(i, 9)))
                iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 4) = CInt(Val(sSYSALIO_PartsList(i, 7)))

            End If
        Next i

        CutCalc_Sort_HZ()

        l = 10
        ' Profile grouping is finished; the bar shows 10 before the length setup starts.
        ProgressBar1.Value = l
        ProgressBar1.Refresh()


        'Zuschnittliste kalkulieren

        'In dEffizienz - Feld effizientesten Stangen-Zuschnitt ermitteln
        'dEffizienz Feldaufbau: dEffizienz(n, m)
        '   n = Profil-Nr.
        '   m = Werte des jeweiligen Profils (Länge 1, Effizienz 1, Länge 2, Effizienz 2)
        ReDim dEffizienzField(iCL_ProfilTyp_Anz, 3)

        'Array dStangenL_field() mit max. Length je benötigten Section_Type vorbelegen
        Dim dStangenL_field(iCL_ProfilTyp_Anz, 999) As Decimal
        ' Per profile, the remaining usable length of each potential bar, one array for L1 and one
        ' for L2; packing subtracts from these and the off-cut scan reads what is left.
        Dim dStangenL2_field(iCL_ProfilTyp_Anz, 999) As Decimal
        ' The ReDim replaces the first size with Int(iPartsList_CutsTotal * iPartsList_Faktor)
        ' slots, e.g. 40 cuts at factor 1.5 give slots 1 to 60. Slot 0 and profile row 0 are never
        ' filled, so they keep the value 0.
        ReDim dStangenL_field(iCL_ProfilTyp_Anz, Int(iPartsList_CutsTotal * iPartsList_Faktor))
        ReDim dStangenL2_field(iCL_ProfilTyp_Anz, Int(iPartsList_CutsTotal * iPartsList_Faktor))

        'Laufvariablen initialisieren
        t1 = 0
        t2 = 0
        t3 = 0
        curr_Profil = ""
        dZuschnittL1 = 0
        dZuschnittL2 = 0
        dEndAdd = 0
        dClampAdd = 0
        ' Per-profile values indexed 1 to iCL_ProfilTyp_Anz: gross lengths L1 and L2, end
        ' allowance, minimum off-cut length, base saw loss and clamp allowance. They are read by
        ' packing, the efficiency check and the off-cut and order output further down.
        ReDim dCL_Lieferlaenge(iCL_ProfilTyp_Anz)
        ReDim dCL_Lieferlaenge2(iCL_ProfilTyp_Anz)
        ReDim dCL_EndAdd(iCL_ProfilTyp_Anz)
        ReDim dCL_LLmin(iCL_ProfilTyp_Anz)
        ReDim dCL_CutAdd(iCL_ProfilTyp_Anz)
        ReDim dCL_ClampAdd(iCL_ProfilTyp_Anz)

        ' -1 marks no flag found; both stay -1 when the first twelve characters of sLL_Check hold
        ' no '1', and then every profile falls back to its own longest length.
        lVL = -1
        lVLCount = -1

        'Variante auf dem WinCut-System
        For t1 = 0 To 11
            ' The first '1' sets lVL and each later '1' overwrites lVLCount. Example:
            ' '001001000100' gives lVL 2 and lVLCount 9, with the '1' at position 5 playing no
            ' part.
            curr_Profil = sLL_Check.Substring(t1, 1)
            If curr_Profil = "1" Then
                If lVL = -1 Then
                    lVL = t1
                Else
                    lVLCount = t1
                End If
            End If
        Next

        ' For each profile, derive its two delivery lengths and its allowances, then preload every
        ' bar slot with the resulting usable lengths.
        For t1 = 1 To iCL_ProfilTyp_Anz

            ' Section types 2, 4, 7, 8 and 9 read the same columns from their own tables and
            ' follow identical steps; every other type takes fixed values from sStBar_Profil_Typ
            ' and does not look at the bUse_ flags.
            Select Case iCL_ProfilTyp_Field(t1, 0)
                Case 2  'Sortierleiste
                    t2 = iCL_ProfilTyp_Field(t1, 1)
                    t3 = iCL_ProfilTyp_Field(t1, 2)
                    bOk = True
                    ' The table row is (type-name id - 1) * material count of the group +
                    ' section-name id; e.g. type name 2, 4 materials and section 3 give row 7.
                    ' Column 17 is a flag string whose positions 0 to 11 say which lengths this
                    ' profile is available in.
                    curr_Profil = sSProfil_Typ(t2, Int((t3 - 1) * iSProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 17)

                    ' With bUse_EndAdd on, the global default wins over column 10 when
                    ' bUse_EndAdd_Default is set; the chosen value is stored per profile, 0
                    ' included.
                    If bUse_EndAdd = True Then
                        If bUse_EndAdd_Default = True Then
                            dEndAdd = dEndAdd_Default
                        Else
                            dEndAdd = Val(Trim(Replace(sSProfil_Typ(t2, Int((t3 - 1) * iSProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 10), ",", ".")))
                        End If
                    Else
                        dEndAdd = 0
                    End If
                    dCL_EndAdd(t1) = dEndAdd

                    ' Column 8 is the shortest remainder that still counts as an off-cut; shorter
                    ' remainders are not listed in the off-cut output.
                    dCL_LLmin(t1) = Val(Trim(Replace(sSProfil_Typ(t2, Int((t3 - 1) * iSProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 8), ",", ".")))

                    ' Clamp allowance is chosen like the end allowance, from column 11 or the
                    ' default; it reaches dCL_ClampAdd only after the Select ends.
                    If bUse_ClampAdd = True Then
                        If bUse_ClampAdd_Default = True Then
                            dClampAdd = dClampAdd_Default
                        Else
                            dClampAdd = Val(Trim(Replace(sSProfil_Typ(t2, Int((t3 - 1) * iSProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 11), ",", ".")))
                        End If
                    Else
                        dClampAdd = 0
                    End If

                    ' An empty flag string stops the calculation here, leaving later profiles
                    ' without lengths and skipping every output step, the grids included.
                    If curr_Profil = vbNullString Then
                        Exit Sub
                    Else
                        ' Column 18 supplies the length for flag position 11, both in the lookups
                        ' by global position and in the fallback below.
                        dStangenL2 = Val(Trim(Replace(sSProfil_Typ(t2, Int((t3 - 1) * iSProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 18), ",", ".")))
                        dZuschnittL1 = 0
                        dZuschnittL2 = 0
                        ' L1 comes from the first globally enabled length, but only when this
                        ' profile is also flagged for that position. Positions 0 to 10 map to
                        ' 1000, 2000, 3000, 4000, 5000, 6000, 8000, 10000, 12000, 15000 and 18000;
                        ' position 11 maps to the column-18 length.
                        If lVL >= 0 AndAlso curr_Profil.Substring(lVL, 1) = "1" Then
                            Select Case lVL
                                Case 0
                                    dZuschnittL1 = 1000
                                Case 1
                                    dZuschnittL1 = 2000
                                Case 2
                                    dZuschnittL1 = 3000
                                Case 3
                                    dZuschnittL1 = 4000
                                Case 4
                                    dZuschnittL1 = 5000
                                Case 5
                                    dZuschnittL1 = 6000
                                Case 6
                                    dZuschnittL1 = 8000
                                Case 7
                                    dZuschnittL1 = 10000
                                Case 8
                                    dZuschnittL1 = 12000
                                Case 9
                                    dZuschnittL1 = 15000
                                Case 10
                                    dZuschnittL1 = 18000
                                Case Else
                                    dZuschnittL1 = dStangenL2
                            End Select
                        End If
                        ' L2 is taken the same way from lVLCount; with a single '1' in sLL_Check,
                        ' lVLCount is -1 and L2 is filled in from L1 below.
                        If lVLCount >= 0 AndAlso curr_Profil.Substring(lVLCount, 1) = "1" Then
                            Select Case lVLCount
                                Case 0
                                    dZuschnittL2 = 1000
                                Case 1
                                    dZuschnittL2 = 2000
                                Case 2
                                    dZuschnittL2 = 3000
                                Case 3
                                    dZuschnittL2 = 4000
                                Case 4
                                    dZuschnittL2 = 5000
                                Case 5
                                    dZuschnittL2 = 6000
                                Case 6
                                    dZuschnittL2 = 8000
                                Case 7
                                    dZuschnittL2 = 10000
                                Case 8
                                    dZuschnittL2 = 12000
                                Case 9
                                    dZuschnittL2 = 15000
                                Case 10
                                    dZuschnittL2 = 18000
                                Case Else
                                    dZuschnittL2 = dStangenL2
                            End Select
                        End If
                        ' Neither global choice applies to this profile, so it uses its own
                        ' longest flagged length. Because the lengths rise with position, the last
                        ' '1' among positions 0 to 10 wins, e.g. flags at 4 and 5 give 6000;
                        ' position 11 replaces it only when the column-18 length is longer. L1 and
                        ' L2 then hold the same length.
                        If dZuschnittL1 = 0 And dZuschnittL2 = 0 Then
                            If curr_Profil.Substring(0, 1) = "1" Then dZuschnittL1 = 1000
                            If curr_Profil.Substring(1, 1) = "1" Then dZuschnittL1 = 2000
                            If curr_Profil.Substring(2, 1) = "1" Then dZuschnittL1 = 3000
                            If curr_Profil.Substring(3, 1) = "1" Then dZuschnittL1 = 4000
                            If curr_Profil.Substring(4, 1) = "1" Then dZuschnittL1 = 5000
                            If curr_Profil.Substring(5, 1) = "1" Then dZuschnittL1 = 6000
                            If curr_Profil.Substring(6, 1) = "1" Then dZuschnittL1 = 8000
                            If curr_Profil.Substring(7, 1) = "1" Then dZuschnittL1 = 10000
                            If curr_Profil.Substring(8, 1) = "1" Then dZuschnittL1 = 12000
                            If curr_Profil.Substring(9, 1) = "1" Then dZuschnittL1 = 15000
                            If curr_Profil.Substring(10, 1) = "1" Then dZuschnittL1 = 18000
                            If curr_Profil.Substring(11, 1) = "1" Then
                                If dStangenL2 > dZuschnittL1 Then dZuschnittL1 = dStangenL2
                            End If
                            dZuschnittL2 = dZuschnittL1
                        ElseIf dZuschnittL1 = 0 And dZuschnittL2 > 0 Then
                            ' Only L2 was found, so L1 takes the same value and the profile
                            ' effectively has one length.
                            dZuschnittL1 = dZuschnittL2
                        ElseIf dZuschnittL1 > 0 And dZuschnittL2 = 0 Then
                            ' Only L1 was found, so L2 copies it.
                            dZuschnittL2 = dZuschnittL1
                        End If

                    End If


                    ' Order the pair so that L1 is the shorter length. Example: lVL 9 gives 15000
                    ' and lVLCount 11 with a column-18 length of 6500 gives 6500; after the swap
                    ' L1 is 6500 and L2 15000.
                    dZuschnittMax = dZuschnittL1
                    If dZuschnittL1 > dZuschnittL2 Then
                        dZuschnittL1 = dZuschnittL2
                        dZuschnittL2 = dZuschnittMax
                    End If

                    ' Gross lengths are stored before any allowance is removed; order rows,
                    ' efficiencies and the started-bar test all measure against these values.
                    dCL_Lieferlaenge(t1) = dZuschnittL1
                    dCL_Lieferlaenge2(t1) = dZuschnittL2

                    ' Column 9 is the base saw loss, replaced by the global value when
                    ' bUse_CutAdd_General is set. The stored copy is what the L2 pass uses; the L1
                    ' pass reads the table again and gets the same value.
                    dCutLossBeta = Val(Trim(Replace(sSProfil_Typ(t2, Int((t3 - 1) * iSProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 9), ",", ".")))
                    If bUse_CutAdd_General = True Then
                        dCutLossBeta = dCutAdd_General
                    End If
                    ' The end allowance is taken off both lengths only when end allowances are in
                    ' use.
                    If bUse_EndAdd = True Then

                        dZuschnittL1 = dZuschnittL1 - dEndAdd
                        dZuschnittL2 = dZuschnittL2 - dEndAdd
                    End If

                    dCL_CutAdd(t1) = dCutLossBeta

                    ' The clamp allowance comes off last. Example: L1 6000, L2 6500, end 10 and
                    ' clamp 20 leave 5970 and 6470 of usable length per bar.
                    If bUse_ClampAdd = True Then
                        dZuschnittL1 = dZuschnittL1 - dClampAdd
                        dZuschnittL2 = dZuschnittL2 - dClampAdd
                    End If

                ' Same steps as type 2, reading sCProfil_Typ rows located with iCProfil_MatAnz.
                Case 4  'CombiProfil
                    t2 = iCL_ProfilTyp_Field(t1, 1)
                    t3 = iCL_ProfilTyp_Field(t1, 2)
                    bOk = True
                    curr_Profil = sCProfil_Typ(t2, Int((t3 - 1) * iCProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 17)

                    If bUse_EndAdd = True Then
                        If bUse_EndAdd_Default = True Then
                            dEndAdd = dEndAdd_Default
                        Else
                            dEndAdd = Val(Trim(Replace(sCProfil_Typ(t2, Int((t3 - 1) * iCProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 10), ",", ".")))
                        End If
                    Else
                        dEndAdd = 0
                    End If
                    dCL_EndAdd(t1) = dEndAdd

                    dCL_LLmin(t1) = Val(Trim(Replace(sCProfil_Typ(t2, Int((t3 - 1) * iCProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 8), ",", ".")))

                    If bUse_ClampAdd = True Then
                        If bUse_ClampAdd_Default = True Then
                            dClampAdd = dClampAdd_Default
                        Else
                            dClampAdd = Val(Trim(Replace(sCProfil_Typ(t2, Int((t3 - 1) * iCProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 11), ",", ".")))
                        End If
                    Else
                        dClampAdd = 0
                    End If

                    If curr_Profil = vbNullString Then
                        Exit Sub
                    Else
                        dStangenL2 = Val(Trim(Replace(sCProfil_Typ(t2, Int((t3 - 1) * iCProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 18), ",", ".")))
                        dZuschnittL1 = 0
                        dZuschnittL2 = 0
                        ' lVL and lVLCount were found once in sLL_Check, so every section type
                        ' uses the same global length positions, limited only by its own flags.
                        If lVL >= 0 AndAlso curr_Profil.Substring(lVL, 1) = "1" Then
                            Select Case lVL
                                Case 0
                                    dZuschnittL1 = 1000
                                Case 1
                                    dZuschnittL1 = 2000
                                Case 2
                                    dZuschnittL1 = 3000
                                Case 3
                                    dZuschnittL1 = 4000
                                Case 4
                                    dZuschnittL1 = 5000
                                Case 5
                                    dZuschnittL1 = 6000
                                Case 6
                                    dZuschnittL1 = 8000
                                Case 7
                                    dZuschnittL1 = 10000
                                Case 8
                                    dZuschnittL1 = 12000
                                Case 9
                                    dZuschnittL1 = 15000
                                Case 10
                                    dZuschnittL1 = 18000
                                Case Else
                                    dZuschnittL1 = dStangenL2
                            End Select
                        End If
                        If lVLCount >= 0 AndAlso curr_Profil.Substring(lVLCount, 1) = "1" Then
                            Select Case lVLCount
                                Case 0
                                    dZuschnittL2 = 1000
                                Case 1
                                    dZuschnittL2 = 2000
                                Case 2
                                    dZuschnittL2 = 3000
                                Case 3
                                    dZuschnittL2 = 4000
                                Case 4
                                    dZuschnittL2 = 5000
                                Case 5
                                    dZuschnittL2 = 6000
                                Case 6
                                    dZuschnittL2 = 8000
                                Case 7
                                    dZuschnittL2 = 10000
                                Case 8
                                    dZuschnittL2 = 12000
                                Case 9
                                    dZuschnittL2 = 15000
                                Case 10
                                    dZuschnittL2 = 18000
                                Case Else
                                    dZuschnittL2 = dStangenL2
                            End Select
                        End If
                        If dZuschnittL1 = 0 And dZuschnittL2 = 0 Then
                            If curr_Profil.Substring(0, 1) = "1" Then dZuschnittL1 = 1000
                            If curr_Profil.Substring(1, 1) = "1" Then dZuschnittL1 = 2000
                            If curr_Profil.Substring(2, 1) = "1" Then dZuschnittL1 = 3000
                            If curr_Profil.Substring(3, 1) = "1" Then dZuschnittL1 = 4000
                            If curr_Profil.Substring(4, 1) = "1" Then dZuschnittL1 = 5000
                            If curr_Profil.Substring(5, 1) = "1" Then dZuschnittL1 = 6000
                            If curr_Profil.Substring(6, 1) = "1" Then dZuschnittL1 = 8000
                            If curr_Profil.Substring(7, 1) = "1" Then dZuschnittL1 = 10000
                            If curr_Profil.Substring(8, 1) = "1" Then dZuschnittL1 = 12000
                            If curr_Profil.Substring(9, 1) = "1" Then dZuschnittL1 = 15000
                            If curr_Profil.Substring(10, 1) = "1" Then dZuschnittL1 = 18000
                            If curr_Profil.Substring(11, 1) = "1" Then
                                If dStangenL2 > dZuschnittL1 Then dZuschnittL1 = dStangenL2
                            End If
                            dZuschnittL2 = dZuschnittL1
                        ElseIf dZuschnittL1 = 0 And dZuschnittL2 > 0 Then
                            dZuschnittL1 = dZuschnittL2
                        ElseIf dZuschnittL1 > 0 And dZuschnittL2 = 0 Then
                            dZuschnittL2 = dZuschnittL1
                        End If

                    End If


                    dZuschnittMax = dZuschnittL1
                    If dZuschnittL1 > dZuschnittL2 Then
                        dZuschnittL1 = dZuschnittL2
                        dZuschnittL2 = dZuschnittMax
                    End If


                    dCL_Lieferlaenge(t1) = dZuschnittL1
                    dCL_Lieferlaenge2(t1) = dZuschnittL2

                    dCutLossBeta = Val(Trim(Replace(sCProfil_Typ(t2, Int((t3 - 1) * iCProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 9), ",", ".")))
                    If bUse_CutAdd_General = True Then
                        dCutLossBeta = dCutAdd_General
                    End If
                    If bUse_EndAdd = True Then

                        dZuschnittL1 = dZuschnittL1 - dEndAdd
                        dZuschnittL2 = dZuschnittL2 - dEndAdd
                    End If

                    dCL_CutAdd(t1) = dCutLossBeta

                    If bUse_ClampAdd = True Then
                        dZuschnittL1 = dZuschnittL1 - dClampAdd
                        dZuschnittL2 = dZuschnittL2 - dClampAdd
                    End If

                ' Same steps as type 2, reading sVAProfil_Typ rows located with iVAProfil_MatAnz.
                Case 7  'Alu-Verbinder
                    t2 = iCL_ProfilTyp_Field(t1, 1)
                    t3 = iCL_ProfilTyp_Field(t1, 2)
                    bOk = True
                    curr_Profil = sVAProfil_Typ(t2, Int((t3 - 1) * iVAProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 17)

                    If bUse_EndAdd = True Then
                        If bUse_EndAdd_Default = True Then
                            dEndAdd = dEndAdd_Default
                        Else
                            dEndAdd = Val(Trim(Replace(sVAProfil_Typ(t2, Int((t3 - 1) * iVAProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 10), ",", ".")))
                        End If
                    Else
                        dEndAdd = 0
                    End If
                    dCL_EndAdd(t1) = dEndAdd

                    dCL_LLmin(t1) = Val(Trim(Replace(sVAProfil_Typ(t2, Int((t3 - 1) * iVAProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 8), ",", ".")))

                    If bUse_ClampAdd = True Then
                        If bUse_ClampAdd_Default = True Then
                            dClampAdd = dClampAdd_Default
                        Else
                            dClampAdd = Val(Trim(Replace(sVAProfil_Typ(t2, Int((t3 - 1) * iVAProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 11), ",", ".")))
                        End If
                    Else
                        dClampAdd = 0
                    End If

                    If curr_Profil = vbNullString Then
                        Exit Sub
                    Else
                        dStangenL2 = Val(Trim(Replace(sVAProfil_Typ(t2, Int((t3 - 1) * iVAProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 18), ",", ".")))
                        dZuschnittL1 = 0
                        dZuschnittL2 = 0
                        ' curr_Profil needs at least twelve characters, because the fallback reads
                        ' positions 0 to 11 with Substring, which throws past the end of the
                        ' string.
                        If lVL >= 0 AndAlso curr_Profil.Substring(lVL, 1) = "1" Then
                            Select Case lVL
                                Case 0
                                    dZuschnittL1 = 1000
                                Case 1
                                    dZuschnittL1 = 2000
                                Case 2
                                    dZuschnittL1 = 3000
                                Case 3
                                    dZuschnittL1 = 4000
                                Case 4
                                    dZuschnittL1 = 5000
                                Case 5
                                    dZuschnittL1 = 6000
                                Case 6
                                    dZuschnittL1 = 8000
                                Case 7
                                    dZuschnittL1 = 10000
                                Case 8
                                    dZuschnittL1 = 12000
                                Case 9
                                    dZuschnittL1 = 15000
                                Case 10
                                    dZuschnittL1 = 18000
                                Case Else
                                    dZuschnittL1 = dStangenL2
                            End Select
                        End If
                        If lVLCount >= 0 AndAlso curr_Profil.Substring(lVLCount, 1) = "1" Then
                            Select Case lVLCount
                                Case 0
                                    dZuschnittL2 = 1000
                                Case 1
                                    dZuschnittL2 = 2000
                                Case 2
                                    dZuschnittL2 = 3000
                                Case 3
                                    dZuschnittL2 = 4000
                                Case 4
                                    dZuschnittL2 = 5000
                                Case 5
                                    dZuschnittL2 = 6000
                                Case 6
                                    dZuschnittL2 = 8000
                                Case 7
                                    dZuschnittL2 = 10000
                                Case 8
                                    dZuschnittL2 = 12000
                                Case 9
                                    dZuschnittL2 = 15000
                                Case 10
                                    dZuschnittL2 = 18000
                                Case Else
                                    dZuschnittL2 = dStangenL2
                            End Select
                        End If
                        If dZuschnittL1 = 0 And dZuschnittL2 = 0 Then
                            If curr_Profil.Substring(0, 1) = "1" Then dZuschnittL1 = 1000
                            If curr_Profil.Substring(1, 1) = "1" Then dZuschnittL1 = 2000
                            If curr_Profil.Substring(2, 1) = "1" Then dZuschnittL1 = 3000
                            If curr_Profil.Substring(3, 1) = "1" Then dZuschnittL1 = 4000
                            If curr_Profil.Substring(4, 1) = "1" Then dZuschnittL1 = 5000
                            If curr_Profil.Substring(5, 1) = "1" Then dZuschnittL1 = 6000
                            If curr_Profil.Substring(6, 1) = "1" Then dZuschnittL1 = 8000
                            If curr_Profil.Substring(7, 1) = "1" Then dZuschnittL1 = 10000
                            If curr_Profil.Substring(8, 1) = "1" Then dZuschnittL1 = 12000
                            If curr_Profil.Substring(9, 1) = "1" Then dZuschnittL1 = 15000
                            If curr_Profil.Substring(10, 1) = "1" Then dZuschnittL1 = 18000
                            If curr_Profil.Substring(11, 1) = "1" Then
                                If dStangenL2 > dZuschnittL1 Then dZuschnittL1 = dStangenL2
                            End If
                            dZuschnittL2 = dZuschnittL1
                        ElseIf dZuschnittL1 = 0 And dZuschnittL2 > 0 Then
                            dZuschnittL1 = dZuschnittL2
                        ElseIf dZuschnittL1 > 0 And dZuschnittL2 = 0 Then
                            dZuschnittL2 = dZuschnittL1
                        End If

                    End If


                    dZuschnittMax = dZuschnittL1
                    If dZuschnittL1 > dZuschnittL2 Then
                        dZuschnittL1 = dZuschnittL2
                        dZuschnittL2 = dZuschnittMax
                    End If


                    dCL_Lieferlaenge(t1) = dZuschnittL1
                    dCL_Lieferlaenge2(t1) = dZuschnittL2

                    dCutLossBeta = Val(Trim(Replace(sVAProfil_Typ(t2, Int((t3 - 1) * iVAProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 9), ",", ".")))
                    If bUse_CutAdd_General = True Then
                        dCutLossBeta = dCutAdd_General
                    End If
                    If bUse_EndAdd = True Then

                        dZuschnittL1 = dZuschnittL1 - dEndAdd
                        dZuschnittL2 = dZuschnittL2 - dEndAdd
                    End If

                    dCL_CutAdd(t1) = dCutLossBeta

                    If bUse_ClampAdd = True Then
                        dZuschnittL1 = dZuschnittL1 - dClampAdd
                        dZuschnittL2 = dZuschnittL2 - dClampAdd
                    End If

                ' Same steps as type 2, reading sAluProfil_Typ rows located with
                ' iAluProfil_MatAnz.
                Case 8  'Alu-Profil
                    t2 = iCL_ProfilTyp_Field(t1, 1)
                    t3 = iCL_ProfilTyp_Field(t1, 2)
                    bOk = True
                    curr_Profil = sAluProfil_Typ(t2, Int((t3 - 1) * iAluProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 17)

                    If bUse_EndAdd = True Then
                        If bUse_EndAdd_Default = True Then
                            dEndAdd = dEndAdd_Default
                        Else
                            dEndAdd = Val(Trim(Replace(sAluProfil_Typ(t2, Int((t3 - 1) * iAluProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 10), ",", ".")))
                        End If
                    Else
                        dEndAdd = 0
                    End If
                    dCL_EndAdd(t1) = dEndAdd

                    dCL_LLmin(t1) = Val(Trim(Replace(sAluProfil_Typ(t2, Int((t3 - 1) * iAluProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 8), ",", ".")))

                    If bUse_ClampAdd = True Then
                        If bUse_ClampAdd_Default = True Then
                            dClampAdd = dClampAdd_Default
                        Else
                            dClampAdd = Val(Trim(Replace(sAluProfil_Typ(t2, Int((t3 - 1) * iAluProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 11), ",", ".")))
                        End If
                    Else
                        dClampAdd = 0
                    End If

                    If curr_Profil = vbNullString Then
                        Exit Sub
                    Else
                        dStangenL2 = Val(Trim(Replace(sAluProfil_Typ(t2, Int((t3 - 1) * iAluProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 18), ",", ".")))
                        dZuschnittL1 = 0
                        dZuschnittL2 = 0
                        If lVL >= 0 AndAlso curr_Profil.Substring(lVL, 1) = "1" Then
                            Select Case lVL
                                Case 0
                                    dZuschnittL1 = 1000
                                Case 1
                                    dZuschnittL1 = 2000
                                Case 2
                                    dZuschnittL1 = 3000
                                Case 3
                                    dZuschnittL1 = 4000
                                Case 4
                                    dZuschnittL1 = 5000
                                Case 5
                                    dZuschnittL1 = 6000
                                Case 6
                                    dZuschnittL1 = 8000
                                Case 7
                                    dZuschnittL1 = 10000
                                Case 8
                                    dZuschnittL1 = 12000
                                Case 9
                                    dZuschnittL1 = 15000
                                Case 10
                                    dZuschnittL1 = 18000
                                Case Else
                                    dZuschnittL1 = dStangenL2
                            End Select
                        End If
                        If lVLCount >= 0 AndAlso curr_Profil.Substring(lVLCount, 1) = "1" Then
                            Select Case lVLCount
                                Case 0
                                    dZuschnittL2 = 1000
                                Case 1
                                    dZuschnittL2 = 2000
                                Case 2
                                    dZuschnittL2 = 3000
                                Case 3
                                    dZuschnittL2 = 4000
                                Case 4
                                    dZuschnittL2 = 5000
                                Case 5
                                    dZuschnittL2 = 6000
                                Case 6
                                    dZuschnittL2 = 8000
                                Case 7
                                    dZuschnittL2 = 10000
                                Case 8
                                    dZuschnittL2 = 12000
                                Case 9
                                    dZuschnittL2 = 15000
                                Case 10
                                    dZuschnittL2 = 18000
                                Case Else
                                    dZuschnittL2 = dStangenL2
                            End Select
                        End If
                        If dZuschnittL1 = 0 And dZuschnittL2 = 0 Then
                            If curr_Profil.Substring(0, 1) = "1" Then dZuschnittL1 = 1000
                            If curr_Profil.Substring(1, 1) = "1" Then dZuschnittL1 = 2000
                            If curr_Profil.Substring(2, 1) = "1" Then dZuschnittL1 = 3000
                            If curr_Profil.Substring(3, 1) = "1" Then dZuschnittL1 = 4000
                            If curr_Profil.Substring(4, 1) = "1" Then dZuschnittL1 = 5000
                            If curr_Profil.Substring(5, 1) = "1" Then dZuschnittL1 = 6000
                            If curr_Profil.Substring(6, 1) = "1" Then dZuschnittL1 = 8000
                            If curr_Profil.Substring(7, 1) = "1" Then dZuschnittL1 = 10000
                            If curr_Profil.Substring(8, 1) = "1" Then dZuschnittL1 = 12000
                            If curr_Profil.Substring(9, 1) = "1" Then dZuschnittL1 = 15000
                            If curr_Profil.Substring(10, 1) = "1" Then dZuschnittL1 = 18000
                            If curr_Profil.Substring(11, 1) = "1" Then
                                If dStangenL2 > dZuschnittL1 Then dZuschnittL1 = dStangenL2
                            End If
                            dZuschnittL2 = dZuschnittL1
                        ElseIf dZuschnittL1 = 0 And dZuschnittL2 > 0 Then
                            dZuschnittL1 = dZuschnittL2
                        ElseIf dZuschnittL1 > 0 And dZuschnittL2 = 0 Then
                            dZuschnittL2 = dZuschnittL1
                        End If

                    End If


                    dZuschnittMax = dZuschnittL1
                    If dZuschnittL1 > dZuschnittL2 Then
                        dZuschnittL1 = dZuschnittL2
                        dZuschnittL2 = dZuschnittMax
                    End If


                    dCL_Lieferlaenge(t1) = dZuschnittL1
                    dCL_Lieferlaenge2(t1) = dZuschnittL2

                    dCutLossBeta = Val(Trim(Replace(sAluProfil_Typ(t2, Int((t3 - 1) * iAluProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 9), ",", ".")))
                    If bUse_CutAdd_General = True Then
                        dCutLossBeta = dCutAdd_General
                    End If
                    If bUse_EndAdd = True Then

                        dZuschnittL1 = dZuschnittL1 - dEndAdd
                        dZuschnittL2 = dZuschnittL2 - dEndAdd
                    End If

                    dCL_CutAdd(t1) = dCutLossBeta

                    If bUse_ClampAdd = True Then
                        dZuschnittL1 = dZuschnittL1 - dClampAdd
                        dZuschnittL2 = dZuschnittL2 - dClampAdd
                    End If

                ' Same steps as type 2, reading sBrassProfil_Typ rows located with
                ' iBrassProfil_MatAnz.
                Case 9  'Brass-Profil
                    t2 = iCL_ProfilTyp_Field(t1, 1)
                    t3 = iCL_ProfilTyp_Field(t1, 2)
                    bOk = True
                    curr_Profil = sBrassProfil_Typ(t2, Int((t3 - 1) * iBrassProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 17)

                    If bUse_EndAdd = True Then
                        If bUse_EndAdd_Default = True Then
                            dEndAdd = dEndAdd_Default
                        Else
                            dEndAdd = Val(Trim(Replace(sBrassProfil_Typ(t2, Int((t3 - 1) * iBrassProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 10), ",", ".")))
                        End If
                    Else
                        dEndAdd = 0
                    End If
                    dCL_EndAdd(t1) = dEndAdd

                    dCL_LLmin(t1) = Val(Trim(Replace(sBrassProfil_Typ(t2, Int((t3 - 1) * iBrassProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 8), ",", ".")))

                    If bUse_ClampAdd = True Then
                        If bUse_ClampAdd_Default = True Then
                            dClampAdd = dClampAdd_Default
                        Else
                            dClampAdd = Val(Trim(Replace(sBrassProfil_Typ(t2, Int((t3 - 1) * iBrassProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 11), ",", ".")))
                        End If
                    Else
                        dClampAdd = 0
                    End If

                    If curr_Profil = vbNullString Then
                        Exit Sub
                    Else
                        dStangenL2 = Val(Trim(Replace(sBrassProfil_Typ(t2, Int((t3 - 1) * iBrassProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 18), ",", ".")))
                        dZuschnittL1 = 0
                        dZuschnittL2 = 0
                        If lVL >= 0 AndAlso curr_Profil.Substring(lVL, 1) = "1" Then
                            Select Case lVL
                                Case 0
                                    dZuschnittL1 = 1000
                                Case 1
                                    dZuschnittL1 = 2000
                                Case 2
                                    dZuschnittL1 = 3000
                                Case 3
                                    dZuschnittL1 = 4000
                                Case 4
                                    dZuschnittL1 = 5000
                                Case 5
                                    dZuschnittL1 = 6000
                                Case 6
                                    dZuschnittL1 = 8000
                                Case 7
                                    dZuschnittL1 = 10000
                                Case 8
                                    dZuschnittL1 = 12000
                                Case 9
                                    dZuschnittL1 = 15000
                                Case 10
                                    dZuschnittL1 = 18000
                                Case Else
                                    dZuschnittL1 = dStangenL2
                            End Select
                        End If
                        If lVLCount >= 0 AndAlso curr_Profil.Substring(lVLCount, 1) = "1" Then
                            Select Case lVLCount
                                Case 0
                                    dZuschnittL2 = 1000
                                Case 1
                                    dZuschnittL2 = 2000
                                Case 2
                                    dZuschnittL2 = 3000
                                Case 3
                                    dZuschnittL2 = 4000
                                Case 4
                                    dZuschnittL2 = 5000
                                Case 5
                                    dZuschnittL2 = 6000
                                Case 6
                                    dZuschnittL2 = 8000
                                Case 7
                                    dZuschnittL2 = 10000
                                Case 8
                                    dZuschnittL2 = 12000
                                Case 9
                                    dZuschnittL2 = 15000
                                Case 10
                                    dZuschnittL2 = 18000
                                Case Else
                                    dZuschnittL2 = dStangenL2
                            End Select
                        End If
                        If dZuschnittL1 = 0 And dZuschnittL2 = 0 Then
                            If curr_Profil.Substring(0, 1) = "1" Then dZuschnittL1 = 1000
                            If curr_Profil.Substring(1, 1) = "1" Then dZuschnittL1 = 2000
                            If curr_Profil.Substring(2, 1) = "1" Then dZuschnittL1 = 3000
                            If curr_Profil.Substring(3, 1) = "1" Then dZuschnittL1 = 4000
                            If curr_Profil.Substring(4, 1) = "1" Then dZuschnittL1 = 5000
                            If curr_Profil.Substring(5, 1) = "1" Then dZuschnittL1 = 6000
                            If curr_Profil.Substring(6, 1) = "1" Then dZuschnittL1 = 8000
                            If curr_Profil.Substring(7, 1) = "1" Then dZuschnittL1 = 10000
                            If curr_Profil.Substring(8, 1) = "1" Then dZuschnittL1 = 12000
                            If curr_Profil.Substring(9, 1) = "1" Then dZuschnittL1 = 15000
                            If curr_Profil.Substring(10, 1) = "1" Then dZuschnittL1 = 18000
                            If curr_Profil.Substring(11, 1) = "1" Then
                                If dStangenL2 > dZuschnittL1 Then dZuschnittL1 = dStangenL2
                            End If
                            dZuschnittL2 = dZuschnittL1
                        ElseIf dZuschnittL1 = 0 And dZuschnittL2 > 0 Then
                            dZuschnittL1 = dZuschnittL2
                        ElseIf dZuschnittL1 > 0 And dZuschnittL2 = 0 Then
                            dZuschnittL2 = dZuschnittL1
                        End If

                    End If


                    dZuschnittMax = dZuschnittL1
                    If dZuschnittL1 > dZuschnittL2 Then
                        dZuschnittL1 = dZuschnittL2
                        dZuschnittL2 = dZuschnittMax
                    End If


                    dCL_Lieferlaenge(t1) = dZuschnittL1
                    dCL_Lieferlaenge2(t1) = dZuschnittL2

                    dCutLossBeta = Val(Trim(Replace(sBrassProfil_Typ(t2, Int((t3 - 1) * iBrassProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(t1, 3), 9), ",", ".")))
                    If bUse_CutAdd_General = True Then
                        dCutLossBeta = dCutAdd_General
                    End If
                    If bUse_EndAdd = True Then

                        dZuschnittL1 = dZuschnittL1 - dEndAdd
                        dZuschnittL2 = dZuschnittL2 - dEndAdd
                    End If

                    dCL_CutAdd(t1) = dCutLossBeta

                    If bUse_ClampAdd = True Then
                        dZuschnittL1 = dZuschnittL1 - dClampAdd
                        dZuschnittL2 = dZuschnittL2 - dClampAdd
                    End If

                ' Any other section type uses one fixed length from column 18 for both L1 and L2
                ' and always subtracts its end and clamp allowances, whatever the bUse_ flags say.
                Case Else
                    dZuschnittL1 = Val(Trim(Replace(sStBar_Profil_Typ(18), ",", ".")))
                    dEndAdd = Val(Trim(Replace(sStBar_Profil_Typ(10), ",", ".")))
                    dCL_EndAdd(t1) = dEndAdd
                    dCL_LLmin(t1) = Val(Trim(Replace(sStBar_Profil_Typ(8), ",", ".")))
                    dClampAdd = Val(Trim(Replace(sStBar_Profil_Typ(11), ",", ".")))

                    dCL_Lieferlaenge(t1) = dZuschnittL1
                    ' L2 equals L1, so even if L2 is chosen later none of this profile's lengths
                    ' change.
                    dZuschnittL2 = dZuschnittL1
                    dCL_Lieferlaenge2(t1) = dZuschnittL2
                    dCutLossBeta = Val(Trim(Replace(sStBar_Profil_Typ(9), ",", ".")))
                    dZuschnittL1 = dZuschnittL1 - dEndAdd

                    dCL_CutAdd(t1) = dCutLossBeta
                    dZuschnittL1 = dZuschnittL1 - dClampAdd
                    ' The usable L2 length is set equal to the usable L1 length after both
                    ' allowances are removed.
                    dZuschnittL2 = dZuschnittL1
            End Select

            'ClampAdd je Profil merken
            dCL_ClampAdd(t1) = dClampAdd

            'In dStangenL_field dZuschnittL1 je Stangenposition für t1 (curr_Profil) einfügen
            For l = 1 To Int(iPartsList_CutsTotal * iPartsList_Faktor)

                ' Every slot of the profile starts with the usable lengths, ready for packing; the
                ' clamp allowance in effect, 0 when unused for table types, was stored just
                ' before.
                dStangenL_field(t1, l) = dZuschnittL1
                dStangenL2_field(t1, l) = dZuschnittL2

            Next l

        Next t1


        ' Decimal working copies of the parts list, one per pass, because each pass counts its
        ' pieces down on its own. Columns: 0 part number, 1 length from parts-list columns 11 plus
        ' 12, 2 pieces still to place, 3 profile index, 4 original piece count, 5 length status, 6
        ' and 7 cut angles.
        Dim partsList_field(iPartsList_Count, 7) As Decimal
        Dim partsList_field2(iPartsList_Count, 7) As Decimal

        'PartsList in partsList_field definieren und mit PartsList-Daten füllen
        j = 0
        ' Commas are turned into dots because Val reads only '.' as the decimal separator. Piece
        ' counts are scaled by iPartsList_Faktor and truncated, e.g. 3 pieces at factor 1.5 become
        ' 4.
        For k = 1 To iPartsList_Count

            'Spalte 0 "Teile-Nr."
            partsList_field(k, 0) = Val(sSYSALIO_PartsList(k, 0))
            'Spalte 1 "Länge (und Vielfaches Add1 + Add2)"
            partsList_field(k, 1) = Val(Replace(sSYSALIO_PartsList(k, 11), ",", ".")) + Val(Replace(sSYSALIO_PartsList(k, 12), ",", "."))
            'Spalte 2 "Anzahl"
            partsList_field(k, 2) = Int(Val(sSYSALIO_PartsList(k, 2)) * iPartsList_Faktor)
            'Spalte 3 PTyp_ID
            '
            'Spalte 4 Anzahl (Ausgangswert)
            partsList_field(k, 4) = Int(Val(sSYSALIO_PartsList(k, 2)) * iPartsList_Faktor)
            'Spalte 5 Startzustand "PL komplett abgearbeitet"
            '
            'Spalte 6 "Winkel 1"
            partsList_field(k, 6) = Val(Replace(sSYSALIO_PartsList(k, 17), ",", "."))
            'Spalte 7 "Winkel 2"
            partsList_field(k, 7) = Val(Replace(sSYSALIO_PartsList(k, 18), ",", "."))

            'Ermitteln des aktuellen Profiltyps k
            For l = 1 To iCL_ProfilTyp_Anz
                bOk = False
                If Val(sSYSALIO_PartsList(k, 5)) = iCL_ProfilTyp_Field(l, 0) Then
                    If Val(sSYSALIO_PartsList(k, 6)) = iCL_ProfilTyp_Field(l, 1) Then
                        If Val(sSYSALIO_PartsList(k, 8)) = iCL_ProfilTyp_Field(l, 2) Then
                            If Val(sSYSALIO_PartsList(k, 9)) = iCL_ProfilTyp_Field(l, 3) Then
                                bOk = True
                                j = l
                            End If
                        End If
                    End If
                End If
                If bOk = True Then Exit For
            Next l
            ' j is not reset for each row, so a row whose key matched no profile would keep the
            ' profile index of the previous row.
            partsList_field(k, 3) = j
            'Kopie
            For l = 0 To 7
                ' Copied before column 5 is set, so each copy receives its own status against its
                ' own length.
                partsList_field2(k, l) = partsList_field(k, l)
            Next l

            'Spalte 5 Startzustand "PL komplett abgearbeitet" - "1" = aktiv / evtl. > 1 - Problemfall
            partsList_field(k, 5) = 0
            ' Length status against L1: 1 when the bare column-11 length already reaches L1, 2
            ' when it does once the end allowance is added, 3 when it does only with end plus
            ' clamp allowance (skipped when bIgnoreClampAdd is set), otherwise 0. Example with L1
            ' 6000, end 10, clamp 20: 5995 gives 2, 5985 gives 3, 5960 gives 0.
            If Val(Replace(sSYSALIO_PartsList(k, 11), ",", ".")) >= CDbl(dCL_Lieferlaenge(j)) Then
                partsList_field(k, 5) = 1
            End If

            If partsList_field(k, 5) = 0 And Val(Replace(sSYSALIO_PartsList(k, 11), ",", ".")) + CDbl(dCL_EndAdd(CInt(partsList_field(k, 3)))) >= CDbl(dCL_Lieferlaenge(j)) Then
                partsList_field(k, 5) = 2
            End If
            'bIgnoreClampAdd
            If bIgnoreClampAdd = False Then
                If partsList_field(k, 5) = 0 And Val(Replace(sSYSALIO_PartsList(k, 11), ",", ".")) + CDbl(dCL_EndAdd(CInt(partsList_field(k, 3)))) + CDbl(dCL_ClampAdd(j)) >= CDbl(dCL_Lieferlaenge(j)) Then

                    partsList_field(k, 5) = 3
                End If
            End If

            ' The same status rules against L2, kept in the second copy; the efficiency step later
            ' compares the two statuses.
            partsList_field2(k, 5) = 0
            If Val(Replace(sSYSALIO_PartsList(k, 11), ",", ".")) >= CDbl(dCL_Lieferlaenge2(j)) Then
                partsList_field2(k, 5) = 1
            End If

            If partsList_field2(k, 5) = 0 And Val(Replace(sSYSALIO_PartsList(k, 11), ",", ".")) + CDbl(dCL_EndAdd(CInt(partsList_field2(k, 3)))) >= CDbl(dCL_Lieferlaenge2(j)) Then

                partsList_field2(k, 5) = 2
            End If
            'bIgnoreClampAdd
            If bIgnoreClampAdd = False Then
                If partsList_field2(k, 5) = 0 And Val(Replace(sSYSALIO_PartsList(k, 11), ",", ".")) + CDbl(dCL_EndAdd(CInt(partsList_field2(k, 3)))) + CDbl(dCL_ClampAdd(j)) >= CDbl(dCL_Lieferlaenge2(j)) Then
                    partsList_field2(k, 5) = 3
                End If
            End If

            ' Reading the list moves the bar from about 20 to 40, e.g. row 5 of 10 gives 30.
            l = CInt(20 + Int((k * 20) / iPartsList_Count))
            ProgressBar1.Value = l
            ProgressBar1.Refresh()
            ' Lets pending window events run, such as a cancel click that sets bCalcExit. Right
            ' after, the routine returns if bCalcExit is set or lCalcCount is below 1000, in both
            ' cases before any packing has happened.
            System.Windows.Forms.Application.DoEvents()


            'FullCut-Abbruch
            If lCalcCount < 1000 Then Exit Sub

            'Cancel-Button
            If bCalcExit = True Then Exit Sub
        Next k

        'Ermitteln der möglichen Zuschnitte je Profil pro Stange

        Dim dMinAmount As Decimal
        Dim dMaxLengthWaste As Decimal
        Dim dMinEfficiency As Decimal
        Dim dMinAmount_L2 As Decimal
        Dim dMaxLengthWaste_L2 As Decimal
        Dim dMinEfficiency_L2 As Decimal

        Dim lVL_1, lVL_1_L2 As Integer
        Dim lVL_Pos As Integer
        Dim iSortCase As Integer
        Dim bVL_found, bVL_found_L2 As Boolean

        ' Counters for the packing passes; iCutList_Count and iCutList_Count2 number the L1 and L2
        ' cut entries across all profiles.
        dMinAmount = 0
        iPList_ID = 0
        dMaxLengthWaste = 0
        iOStangen = 0
        lWOCount = 0
        dMinAmount_L2 = 0
        dMaxLengthWaste_L2 = 0
        iOStangen2 = 0

        ' The cut arrays grow by ReDim Preserve one entry at a time, starting at index 1.
        iCutList_Count = 0
        iCutList_Count2 = 0

        Dim iOffset As Integer
        ' First L1 cut index that belongs to the current profile; an L2 switch replaces the
        ' entries from here to the end.
        iOffset = 1

        ' Each profile is packed twice, once on L1 bars and once on L2 bars, and one of the two
        ' results is kept.
        For k = 1 To iCL_ProfilTyp_Anz
            ' Reset per profile so the efficiency averages count only this profile's bars.
            lEffizienzCount = 0
            lEffizienzCount_L2 = 0

            'L1-Check
            Do

                ' Per-piece values start from 0 on each round of the Do loop.
                dMinAmount = 0
                dMaxLengthWaste = 0
                dMinEfficiency = 0
                lVL_1 = 0
                lVL_Pos = 0
                iSortCase = Nothing
                bVL_found = False

                '1. Vorab checken ob überhaupt noch Teile je Profil > 0 vorhanden sind
                'Größte Teilelänge über Partslist-Feld
                dMinAmount = 0

                ' Longest-first: choose the longest part of this profile that still has pieces
                ' left; on equal lengths the earlier row wins because the test is strict. When
                ' nothing is left the Do loop ends, and since dMinAmount starts at 0, parts with
                ' length 0 or less are never chosen and their pieces stay unplaced.
                For l = 1 To iPartsList_Count

                    If partsList_field(l, 3) = k And partsList_field(l, 2) > 0 Then
                        If partsList_field(l, 1) > dMinAmount Then
                            dMinAmount = partsList_field(l, 1)
                            iPList_ID = l
                            dAngleCutLoss_Alpha = partsList_field(l, 6)
                            dAngleCutLoss_Beta = partsList_field(l, 7)
                        End If
                    End If
                Next l
                'Abbruch der Schleife wenn keine Teile-Anzahlen > 0 pro Profilnr.
                If dMinAmount = 0 Then Exit Do

                ' Each end's saw loss depends on the cut angles of the part just chosen.
                dCutLossAlpha = 0
                dCutLossBeta = 0

                'Verrechnung der CutLossValues je nach Schnittwinkel + Grundeinstellungen
                Select Case iCL_ProfilTyp_Field(k, 0)
                    Case 2  'Sortierleiste
                        t2 = iCL_ProfilTyp_Field(k, 1)
                        t3 = iCL_ProfilTyp_Field(k, 2)
                        dCutLossBeta = Val(Trim(Replace(sSProfil_Typ(t2, Int((t3 - 1) * iSProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(k, 3), 9), ",", ".")))
                        If bUse_CutAdd_General = True Then
                            dCutLossBeta = dCutAdd_General
                        End If
                        ' Loss per end = base / cos(angle). Example: base 4 mm with angles 0 and
                        ' 45 degrees gives 4 and about 5.657 mm, so a 1200 mm part needs about
                        ' 1209.657 mm of bar.
                        dCutLossAlpha = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Alpha) * Math.PI / 180)))
                        dCutLossBeta = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Beta) * Math.PI / 180)))
                    Case 4  'CombiProfil
                        t2 = iCL_ProfilTyp_Field(k, 1)
                        t3 = iCL_ProfilTyp_Field(k, 2)
                        dCutLossBeta = Val(Trim(Replace(sCProfil_Typ(t2, Int((t3 - 1) * iCProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(k, 3), 9), ",", ".")))
                        If bUse_CutAdd_General = True Then
                            dCutLossBeta = dCutAdd_General
                        End If
                        dCutLossAlpha = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Alpha) * Math.PI / 180)))
                        dCutLossBeta = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Beta) * Math.PI / 180)))
                    Case 7  'Alu-Verbinder
                        t2 = iCL_ProfilTyp_Field(k, 1)
                        t3 = iCL_ProfilTyp_Field(k, 2)
                        dCutLossBeta = Val(Trim(Replace(sVAProfil_Typ(t2, Int((t3 - 1) * iVAProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(k, 3), 9), ",", ".")))
                        If bUse_CutAdd_General = True Then
                            dCutLossBeta = dCutAdd_General
                        End If
                        dCutLossAlpha = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Alpha) * Math.PI / 180)))
                        dCutLossBeta = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Beta) * Math.PI / 180)))
                    Case 8  'Alu-Profil
                        t2 = iCL_ProfilTyp_Field(k, 1)
                        t3 = iCL_ProfilTyp_Field(k, 2)
                        dCutLossBeta = Val(Trim(Replace(sAluProfil_Typ(t2, Int((t3 - 1) * iAluProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(k, 3), 9), ",", ".")))
                        If bUse_CutAdd_General = True Then
                            dCutLossBeta = dCutAdd_General
                        End If
                        dCutLossAlpha = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Alpha) * Math.PI / 180)))
                        dCutLossBeta = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Beta) * Math.PI / 180)))
                    Case 9  'Brass-Profil
                        t2 = iCL_ProfilTyp_Field(k, 1)
                        t3 = iCL_ProfilTyp_Field(k, 2)
                        dCutLossBeta = Val(Trim(Replace(sBrassProfil_Typ(t2, Int((t3 - 1) * iBrassProfil_MatAnz(t2)) + iCL_ProfilTyp_Field(k, 3), 9), ",", ".")))
                        If bUse_CutAdd_General = True Then
                            dCutLossBeta = dCutAdd_General
                        End If
                        dCutLossAlpha = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Alpha) * Math.PI / 180)))
                        dCutLossBeta = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Beta) * Math.PI / 180)))
                    ' Standard bars take the base loss from sStBar_Profil_Typ column 9 and are not
                    ' affected by bUse_CutAdd_General.
                    Case Else
                        dCutLossBeta = Val(Trim(Replace(sStBar_Profil_Typ(9), ",", ".")))
                        dCutLossAlpha = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Alpha) * Math.PI / 180)))
                        dCutLossBeta = CDec(CDbl(dCutLossBeta) / (Math.Cos(CDbl(dAngleCutLoss_Beta) * Math.PI / 180)))
                End Select

                'Schnittverluste zur Teilelänge addieren
                dMinAmount = dMinAmount + dCutLossAlpha + dCutLossBeta

                '3. Zuschnitt suchen dessen Länge dMinAmount entspricht/übertrifft
                iOStangen = 0
                ' Best fit: among bars whose remaining length covers the need, take the one with
                ' the least left over. A value of 0 means nothing chosen yet, and only a strictly
                ' smaller remainder replaces the choice, so ties keep the lowest slot. Untouched
                ' bars all hold the full usable length, so a new bar opens only when no started
                ' one fits, and bars open in slot order.
                dMaxLengthWaste = 0
                For l = 1 To Int(iPartsList_CutsTotal * iPartsList_Faktor)
                    'Passt das Teil in die Stange?
                    If dStangenL_field(k, l) >= dMinAmount Then
                        'Bestimmung der Stange mit dem geringsten Verschnitt
                        If dMaxLengthWaste = 0 Then
                            dMaxLengthWaste = dStangenL_field(k, l)
                            iOStangen = l
                        End If
                        If dMaxLengthWaste > dStangenL_field(k, l) Then
                            dMaxLengthWaste = dStangenL_field(k, l)
                            iOStangen = l
                        End If
                        'Zusatz - Teile-Zuschnitt passt nur ohne ClampAdd (bIgnoreClampAdd zulässig)
                    ElseIf (bUse_ClampAdd = True And bIgnoreClampAdd = True) AndAlso dStangenL_field(k, l) >= dMinAmount - dCL_ClampAdd(k) Then
                        'Bestimmung der Stange mit dem geringsten Verschnitt
                        If dMaxLengthWaste = 0 Then
                            ' With clamp allowances in use and bIgnoreClampAdd set, a bar also
                            ' qualifies when the piece fits once the clamp allowance is given
                            ' back; that bar's remaining length can then drop below zero, down to
                            ' minus the clamp allowance.
                            dMaxLengthWaste = dStangenL_field(k, l)
                            iOStangen = l
                        End If
                        If dMaxLengthWaste > dStangenL_field(k, l) Then
                            dMaxLengthWaste = dStangenL_field(k, l)
                            iOStangen = l
                        End If
                    End If
                Next l

                ' Tracks the highest slot used, which equals the number of bars opened for this
                ' profile.
                If lEffizienzCount < iOStangen Then
                    lEffizienzCount = iOStangen
                End If

                'Konnte überhaupt eine Stange gefunden werden, in die das Teil passt?
                If iOStangen = 0 Then
                    ' No bar can take the piece, e.g. a part whose need is longer than the usable
                    ' L1 length.
                    lWOCount = lWOCount + 1

                    ' Slot 0 is never filled and stays 0, so this test holds for any positive
                    ' need. The piece is recorded with bar id -1 and its count still drops, so the
                    ' Do loop keeps moving toward its end.
                    If dMinAmount > dStangenL_field(k, iOStangen) Then

                        'Sonderfall nach oben:
                        '   ZuschnittLength > Stangenlänge
                        iCutList_Count = iCutList_Count + 1
                        partsList_field(iPList_ID, 2) = partsList_field(iPList_ID, 2) - 1
                        ReDim Preserve iCField_PL_ID(iCutList_Count)
                        ReDim Preserve iCField_PL_SubID(iCutList_Count)
                        ReDim Preserve iCField_PTyp_ID(iCutList_Count)
                        ReDim Preserve iCField_LL_ID(iCutList_Count)
                        iCField_PL_ID(iCutList_Count) = iPList_ID
                        ' Serial of this piece within its parts-list row, counted from 1: with 3
                        ' pieces, the first one handled leaves 2 and gets serial 1.
                        iCField_PL_SubID(iCutList_Count) = CInt(partsList_field(iPList_ID, 4) - partsList_field(iPList_ID, 2))
                        iCField_PTyp_ID(iCutList_Count) = k
                        iCField_LL_ID(iCutList_Count) = -1

                    End If

                Else

                    ' Piece placed: its full need, both saw losses included, is reserved on the
                    ' chosen bar.
                    iCutList_Count = iCutList_Count + 1
                    'Es konnte eine Stangenposition zugewiesen werden
                    '   - Zuschnitt in dStangenL_field(k, iOStangen) "reservieren" bzw. "festlegen"
                    dStangenL_field(k, iOStangen) = dStangenL_field(k, iOStangen) - dMinAmount

                    '4. PartsList bzgl. iPList_ID als abgearbeitet vermerken
                    partsList_field(iPList_ID, 2) = partsList_field(iPList_ID, 2) - 1

                    'Zuschnitt-Vorbereitung für Anlage (temporär)

                    ReDim Preserve iCField_PL_ID(iCutList_Count)
                    ReDim Preserve iCField_PL_SubID(iCutList_Count)
                    ReDim Preserve iCField_PTyp_ID(iCutList_Count)
                    ReDim Preserve iCField_LL_ID(iCutList_Count)
                    iCField_PL_ID(iCutList_Count) = iPList_ID
                    ' The same serial rule as for oversize pieces, so serials run across both
                    ' branches in the order pieces are handled.
                    iCField_PL_SubID(iCutList_Count) = CInt(partsList_field(iPList_ID, 4) - partsList_field(iPList_ID, 2))
                    iCField_PTyp_ID(iCutList_Count) = k
                    ' Slot number of the bar, used as the bar id of this cut and matched by the
                    ' off-cut rows.
                    iCField_LL_ID(iCutList_Count) = iOStangen


                    'Schnittverluste je Zuschnitt merken
                    ReDim Preserve dSYSALIO_CutList_CuttingLoss_Alpha(iCutList_Count)
                    ' Only placed pieces extend the cut-loss arrays; entries with bar id -1 do
                    ' not.
                    ReDim Preserve dSYSALIO_CutList_CuttingLoss_Beta(iCutList_Count)
                    dSYSALIO_CutList_CuttingLoss_Alpha(iCutList_Count) = dCutLossAlpha
                    dSYSALIO_CutList_CuttingLoss_Beta(iCutList_Count) = dCutLossBeta

                End If

            Loop

            'L2-Check
            Do

                ' Second pass: the same longest-first, best-fit packing on partsList_field2 and
                ' the L2 bar slots, starting from the same piece counts as the L1 pass.
                dMinAmount_L2 = 0
                dMaxLengthWaste_L2 = 0
                dMinEfficiency_L2 = 0
                lVL_1_L2 = 0
                lVL_Pos = 0
                iSortCase = Nothing
                bVL_found_L2 = False

                '1. Vorab checken ob überhaupt noch Teile je Profil > 0 vorhanden sind
                For l = 1 To iPartsList_Count

                    ' Picks the longest remaining part of this profile in the second copy, with
                    ' the same tie and zero-length rules as the L1 pass.
                    If partsList_field2(l, 3) = k And partsList_field2(l, 2) > 0 Then

                        If partsList_field2(l, 1) > dMinAmount_L2 Then
                            dMinAmount_L2 = partsList_field2(l, 1)
                            iPList_ID = l
                            dAngleCutLoss_Alpha = partsList_field2(l, 6)
                            dAngleCutLoss_Beta = partsList_field2(l, 7)
                        End If
                    End If
                Next l
                ' Ends the L2 pass once no piece of this profile is left in the second copy.
                If dMinAmount_L2 = 0 Then Exit Do

                ' Uses the stored dCL_CutAdd instead of reading the table again; it holds the same
                ' base value, with the general override already applied.
                dCutLossAlpha = CDec(CDbl(dCL_CutAdd(k)) / (Math.Cos(CDbl(dAngleCutLoss_Alpha) * Math.PI / 180)))
                dCutLossBeta = CDec(CDbl(dCL_CutAdd(k)) / (Math.Cos(CDbl(dAngleCutLoss_Beta) * Math.PI / 180)))

                'Schnittverluste zur Teilelänge addieren
                dMinAmount_L2 = dMinAmount_L2 + dCutLossAlpha + dCutLossBeta

                '3. Zuschnitt suchen dessen Länge dMinAmount_L2 entspricht/übertrifft
                iOStangen2 = 0
                dMaxLengthWaste_L2 = 0
                ' The same best-fit scan as in the L1 pass, over the L2 bar slots.
                For l = 1 To Int(iPartsList_CutsTotal * iPartsList_Faktor)
                    'Passt das Teil in die Stange?
                    If dStangenL2_field(k, l) >= dMinAmount_L2 Then
                        'Bestimmung der Stange mit dem geringsten Verschnitt
                        If dMaxLengthWaste_L2 = 0 Then
                            dMaxLengthWaste_L2 = dStangenL2_field(k, l)
                            iOStangen2 = l
                        End If
                        If dMaxLengthWaste_L2 > dStangenL2_field(k, l) Then
                            dMaxLengthWaste_L2 = dStangenL2_field(k, l)
                            iOStangen2 = l
                        End If
                        'Zusatz - Teile-Zuschnitt passt nur ohne ClampAdd (bIgnoreClampAdd zulässig)
                    ElseIf (bUse_ClampAdd = True And bIgnoreClampAdd = True) AndAlso dStangenL2_field(k, l) >= dMinAmount_L2 - dCL_ClampAdd(k) Then
                        'Bestimmung der Stange mit dem geringsten Verschnitt
                        If dMaxLengthWaste_L2 = 0 Then
                            dMaxLengthWaste_L2 = dStangenL2_field(k, l)
                            iOStangen2 = l
                        End If
                        If dMaxLengthWaste_L2 > dStangenL2_field(k, l) Then
                            dMaxLengthWaste_L2 = dStangenL2_field(k, l)
                            iOStangen2 = l
                        End If
                    End If
                Next l

                ' Highest L2 slot used, which is the number of L2 bars opened.
                If lEffizienzCount_L2 < iOStangen2 Then lEffizienzCount_L2 = iOStangen2
                'Konnte überhaupt eine Stange gefunden werden, in die das Teil passt?
                If iOStangen2 = 0 Then
                    ' Same -1 handling as in the L1 pass, written to the L2 arrays.
                    lWOCount = lWOCount + 1

                    If dMinAmount_L2 > dStangenL2_field(k, iOStangen2) Then

                        'Sonderfall nach oben:
                        '   ZuschnittLength > Stangenlänge
                        iCutList_Count2 = iCutList_Count2 + 1
                        partsList_field2(iPList_ID, 2) = partsList_field2(iPList_ID, 2) - 1
                        ReDim Preserve iCField_PL_ID2(iCutList_Count2)
                        ReDim Preserve iCField_PL_SubID2(iCutList_Count2)
                        ReDim Preserve iCField_PTyp_ID2(iCutList_Count2)
                        ReDim Preserve iCField_LL_ID2(iCutList_Count2)
                        iCField_PL_ID2(iCutList_Count2) = iPList_ID
                        iCField_PL_SubID2(iCutList_Count2) = CInt(partsList_field2(iPList_ID, 4) - partsList_field2(iPList_ID, 2))
                        iCField_PTyp_ID2(iCutList_Count2) = k
                        iCField_LL_ID2(iCutList_Count2) = -1
                    End If

                Else

                    ' Both passes add exactly one cut entry per piece, placed or not, and start
                    ' from equal piece counts, so after each profile iCutList_Count2 equals
                    ' iCutList_Count; the switch below relies on this to copy L2 entries index by
                    ' index.
                    iCutList_Count2 = iCutList_Count2 + 1
                    'Es konnte eine Stangenposition zugewiesen werden
                    '   - Zuschnitt in dStangenL2_field(k, iOStangen2) "reservieren" bzw. "festlegen"
                    dStangenL2_field(k, iOStangen2) = dStangenL2_field(k, iOStangen2) - dMinAmount_L2

                    '4. PartsList bzgl. iPList_ID als abgearbeitet vermerken
                    partsList_field2(iPList_ID, 2) = partsList_field2(iPList_ID, 2) - 1

                    'Zuschnitt-Vorbereitung für Anlage (temporär)

                    ReDim Preserve iCField_PL_ID2(iCutList_Count2)
                    ReDim Preserve iCField_PL_SubID2(iCutList_Count2)
                    ReDim Preserve iCField_PTyp_ID2(iCutList_Count2)
                    ReDim Preserve iCField_LL_ID2(iCutList_Count2)
                    iCField_PL_ID2(iCutList_Count2) = iPList_ID
                    ' Serial within the parts-list row, counted as in the L1 pass.
                    iCField_PL_SubID2(iCutList_Count2) = CInt(partsList_field2(iPList_ID, 4) - partsList_field2(iPList_ID, 2))
                    iCField_PTyp_ID2(iCutList_Count2) = k
                    iCField_LL_ID2(iCutList_Count2) = iOStangen2


                    'Schnittverluste je Zuschnitt merken
                    ReDim Preserve dSYSALIO_CutList_CuttingLoss_Alpha2(iCutList_Count2)
                    ReDim Preserve dSYSALIO_CutList_CuttingLoss_Beta2(iCutList_Count2)
                    dSYSALIO_CutList_CuttingLoss_Alpha2(iCutList_Count2) = dCutLossAlpha
                    dSYSALIO_CutList_CuttingLoss_Beta2(iCutList_Count2) = dCutLossBeta
                End If

            Loop

            'Berechnung bestehender Effizienz

            'Prüfung
            'L1 des Profils auf partsList_field vorhanden ?
            'welches Muster? - errechnen und E1 bestimmen

            'Prüfung L2 des Profils auf partsList_field vorhanden?
            'welches Muster? - errechnen und E2 bestimmen

            dEfficiencyL = 0
            ' The efficiency of a length is the average, over its opened bars, of used length
            ' divided by gross length.
            dEfficiencyL_L2 = 0
            bPL_field_ID_Check = False

            ' Reconcile the statuses for this profile. A part that reaches L1 (status 1 to 3) but
            ' not L2 gets status 0 and forces L2; a part that reaches both keeps its L2 status and
            ' also forces L2. Example with L1 6000 and L2 6500: a 6200 mm part forces L2 and ends
            ' with status 0; a 7000 mm part forces L2 and keeps status 1.
            For l = 1 To iPartsList_Count

                If partsList_field(l, 3) = k Then
                    If partsList_field(l, 5) >= 1 And partsList_field2(l, 5) = 0 Then
                        partsList_field(l, 5) = 0
                        bPL_field_ID_Check = True
                    ElseIf partsList_field(l, 5) >= 1 And partsList_field2(l, 5) >= 1 Then
                        partsList_field(l, 5) = partsList_field2(l, 5)
                        bPL_field_ID_Check = True
                    End If
                End If

            Next l


            'CASE L2-Check greift
            '
            If bPL_field_ID_Check = True Then

                'Konstante setzen wegen eingetretenen Ereignis einer L-check-Maßnahme
                dEfficiencyL = -1

                'Berechnen der restlichen Differenz L2 - dStangenL2_field(k, l) je verbleibende Stange l
                For l = 1 To lEffizienzCount_L2
                    ' In the forced case dEfficiencyL is set to -1 so the order text marks L1 as
                    ' too short, and only the L2 average is worked out.
                    If bUse_ClampAdd = True Then
                        dEfficiencyL_L2 = dEfficiencyL_L2 + (dCL_Lieferlaenge2(k) - dStangenL2_field(k, l) - dCL_ClampAdd(k)) / dCL_Lieferlaenge2(k)
                    Else
                        dEfficiencyL_L2 = dEfficiencyL_L2 + (dCL_Lieferlaenge2(k) - dStangenL2_field(k, l)) / dCL_Lieferlaenge2(k)
                    End If

                Next l

                'Durchschnitt je Stange
                If lEffizienzCount_L2 > 0 Then
                    ' With no bars opened the sum and the average both stay 0.
                    dEfficiencyL_L2 = dEfficiencyL_L2 / lEffizienzCount_L2
                End If

            End If


            'CASE L1-Check greift
            '
            If bPL_field_ID_Check = False Then

                'Berechnen der restlichen Differenz L1 - dStangenL_field(k, l) je verbleibende Stange l
                For l = 1 To lEffizienzCount

                    ' Per bar: (gross L - remaining - clamp allowance) / gross L, so the end
                    ' allowance counts as used and the clamp allowance as waste. Example: L 6000,
                    ' end 10, clamp 20 and 5500 mm of needs placed leave 470, giving (6000 - 470 -
                    ' 20) / 6000 = 0.918.
                    If bUse_ClampAdd = True Then
                        dEfficiencyL = dEfficiencyL + (dCL_Lieferlaenge(k) - dStangenL_field(k, l) - dCL_ClampAdd(k)) / dCL_Lieferlaenge(k)
                    Else
                        dEfficiencyL = dEfficiencyL + (dCL_Lieferlaenge(k) - dStangenL_field(k, l)) / dCL_Lieferlaenge(k)
                    End If

                Next l

                'Durchschnitt je Stange
                If lEffizienzCount > 0 Then
                    ' Average per bar; 0 when no L1 bar was opened.
                    dEfficiencyL = dEfficiencyL / lEffizienzCount
                End If


                'Berechnen der restlichen Differenz L2 - dStangenL2_field(k, l) je verbleibende Stange l
                For l = 1 To lEffizienzCount_L2

                    ' The same measure for the L2 bars of this profile.
                    If bUse_ClampAdd = True Then
                        dEfficiencyL_L2 = dEfficiencyL_L2 + (dCL_Lieferlaenge2(k) - dStangenL2_field(k, l) - dCL_ClampAdd(k)) / dCL_Lieferlaenge2(k)
                    Else
                        dEfficiencyL_L2 = dEfficiencyL_L2 + (dCL_Lieferlaenge2(k) - dStangenL2_field(k, l)) / dCL_Lieferlaenge2(k)
                    End If

                Next l

                'Durchschnitt je Stange
                If lEffizienzCount_L2 > 0 Then
                    dEfficiencyL_L2 = dEfficiencyL_L2 / lEffizienzCount_L2
                End If

                ' L2 wins only when strictly better used; on a tie L1 is kept.
                If dEfficiencyL_L2 > dEfficiencyL Then
                    bPL_field_ID_Check = True
                End If
            End If

            If bPL_field_ID_Check = True Then

                ' Makes every index up to iCutList_Count exist in the L1 and L2 cut-loss arrays,
                ' including trailing entries with bar id -1, before the copy loop reads them.
                ReDim Preserve dSYSALIO_CutList_CuttingLoss_Alpha(iCutList_Count)
                ReDim Preserve dSYSALIO_CutList_CuttingLoss_Beta(iCutList_Count)
                ReDim Preserve dSYSALIO_CutList_CuttingLoss_Alpha2(iCutList_Count)
                ReDim Preserve dSYSALIO_CutList_CuttingLoss_Beta2(iCutList_Count)

                'dEffizienzField:
                '   k = Profil-Nr.
                '1 (0) Länge 1 (Key)
                '2 (1) Durchschnitt je Stange
                '3 (2) Länge 2 (Value)
                '4 (3) Durchschnitt je Stange
                dEffizienzField(k, 0) = CDec(dCL_Lieferlaenge(k))
                ' Columns 0 and 2 keep both gross lengths as they were before L1 is replaced; the
                ' order text reads E1 from column 1, where -1 means L1 was forced out.
                dEffizienzField(k, 1) = CDec(dEfficiencyL)
                dEffizienzField(k, 2) = CDec(dCL_Lieferlaenge2(k))
                dEffizienzField(k, 3) = CDec(dEfficiencyL_L2)


                'Stangenlänge auf L2 festsetzen
                dCL_Lieferlaenge(k) = dCL_Lieferlaenge2(k)

                'CuttingFeld auf L2 ändern
                For l = 1 To Int(iPartsList_CutsTotal * iPartsList_Faktor)
                    ' From here on the profile's L1 length and bar slots are the L2 ones, which is
                    ' what the off-cut and order output read.
                    dStangenL_field(k, l) = dStangenL2_field(k, l)
                Next l

                'iCField-Arrays substituieren
                For l = iOffset To iCutList_Count

                    ' This profile's L1 cut entries are replaced by the L2 entries at the same
                    ' indices; earlier profiles' entries stay untouched because the range starts
                    ' at iOffset.
                    iCField_PL_ID(l) = iCField_PL_ID2(l)
                    iCField_PL_SubID(l) = iCField_PL_SubID2(l)
                    iCField_PTyp_ID(l) = iCField_PTyp_ID2(l)
                    iCField_LL_ID(l) = iCField_LL_ID2(l)

                    'CutLoss überschreiben
                    dSYSALIO_CutList_CuttingLoss_Alpha(l) = dSYSALIO_CutList_CuttingLoss_Alpha2(l)
                    dSYSALIO_CutList_CuttingLoss_Beta(l) = dSYSALIO_CutList_CuttingLoss_Beta2(l)
                Next l

            Else
                'dEffizienzField:
                '   k = Profil-Nr.
                '1 (0) Länge 1 (Key)
                '2 (1) Durchschnitt je Stange
                '3 (2) Länge 2 (Value)
                '4 (3) Durchschnitt je Stange
                dEffizienzField(k, 0) = CDec(dCL_Lieferlaenge(k))
                ' L1 is kept: both efficiencies are recorded for the order text and the L2 packing
                ' result is left unused.
                dEffizienzField(k, 1) = CDec(dEfficiencyL)
                dEffizienzField(k, 2) = CDec(dCL_Lieferlaenge2(k))
                dEffizienzField(k, 3) = CDec(dEfficiencyL_L2)

            End If

            ' The next profile's cut entries start right after the current last one.
            iOffset = iCutList_Count + 1

        Next k


        'Vorbereitung für die Anlage finalisieren

        iOffCutList_Count = 0
        ' Off-cut and order rows are numbered from 1 across all profiles.
        iOrderList_Count = 0
        ' Per profile: iOL_StangenAnz counts started bars to order, iOCL_StangenAnz counts those
        ' that leave a listed off-cut.
        ReDim iOCL_StangenAnz(iCL_ProfilTyp_Anz)
        ReDim iOL_StangenAnz(iCL_ProfilTyp_Anz)

        sSYSALIO_CutList = Nothing
        ' The cut list is recreated with one row per cut entry and columns 0 to 24.
        ReDim sSYSALIO_CutList(iCutList_Count, 24)

        ' There is at most one off-cut row per started bar and every started bar carries at least
        ' one cut, so iCutList_Count rows are enough.
        ReDim sSYSALIO_OffCutList(iCutList_Count, 13)

        Dim span_OffCutList_2_Length As Decimal
        Dim span_OrderList_PartLength, span_OrderList_WeightLength As Decimal

        ' Running values reused for each off-cut and order row.
        span_OffCutList_2_Length = 0
        span_OrderList_WeightLength = 0
        span_OrderList_PartLength = 0

        ' For each profile, list its off-cuts and write its order rows.
        For k = 1 To iCL_ProfilTyp_Anz

            iOCL_StangenAnz(k) = 0
            iOL_StangenAnz(k) = 0

            ' Column 6 is taken as weight per 1000 mm of profile, for its off-cut and order rows.
            Select Case iCL_ProfilTyp_Field(k, 0)
                Case 2  'Sortierleiste
                    ' t3 is recomputed as the profile's table row, using the same formula as in
                    ' the length setup.
                    t3 = Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3))
                    span_OrderList_WeightLength = Val(Trim(Replace(sSProfil_Typ(CInt(Val(iCL_ProfilTyp_Field(k, 1))), t3, 6), ",", ".")))
                Case 4  'CombiProfil
                    t3 = Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3))
                    span_OrderList_WeightLength = Val(Trim(Replace(sCProfil_Typ(CInt(Val(iCL_ProfilTyp_Field(k, 1))), t3, 6), ",", ".")))
                Case 7  'Alu-Verbinder
                    t3 = Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3))
                    span_OrderList_WeightLength = Val(Trim(Replace(sVAProfil_Typ(CInt(Val(iCL_ProfilTyp_Field(k, 1))), t3, 6), ",", ".")))
                Case 8  'Alu-Profil
                    t3 = Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3))
                    span_OrderList_WeightLength = Val(Trim(Replace(sAluProfil_Typ(CInt(Val(iCL_ProfilTyp_Field(k, 1))), t3, 6), ",", ".")))
                Case 9  'Brass-Profil
                    t3 = Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3))
                    span_OrderList_WeightLength = Val(Trim(Replace(sBrassProfil_Typ(CInt(Val(iCL_ProfilTyp_Field(k, 1))), t3, 6), ",", ".")))
                ' Standard bars read their weight from sStBar_Profil_Typ.
                Case Else
                    'Bodenleiste
                    span_OrderList_WeightLength = Val(Trim(Replace(sStBar_Profil_Typ(6), ",", ".")))
            End Select

            ' Scan bar slots in order. A bar counts as started when remaining + end allowance +
            ' clamp allowance is below the gross length, because an untouched bar holds exactly
            ' gross minus those allowances. As bars open in slot order, the first untouched slot
            ' marks the end of the started ones.
            For l = 1 To Int(iPartsList_CutsTotal * iPartsList_Faktor)
                'Stange angeschnitten?
                If ((dStangenL_field(k, l) + dCL_EndAdd(k)) + CDec(dCL_ClampAdd(k))) < dCL_Lieferlaenge(k) Then
                    'Vorbereitung für weitere Verarbeitung durch Anlage
                    iOL_StangenAnz(k) = iOL_StangenAnz(k) + 1

                    ' A remainder, with the clamp allowance added back, is listed as an off-cut
                    ' only when it is positive and at least the profile's minimum off-cut length.
                    ' Example: remaining 470, clamp 20, minimum 300 give a 490 mm off-cut.
                    If (dStangenL_field(k, l) + CDec(dCL_ClampAdd(k))) >= dCL_LLmin(k) And (dStangenL_field(k, l) + CDec(dCL_ClampAdd(k))) > 0 Then
                        iOCL_StangenAnz(k) = iOCL_StangenAnz(k) + 1

                        'Berechnung offCutlengths
                        iOffCutList_Count = iOffCutList_Count + 1

                        ' Columns 0 to 5 hold the running id and the profile's key values.
                        sSYSALIO_OffCutList(iOffCutList_Count, 0) = iOffCutList_Count.ToString    '"Off-Cut-List-ID"
                        sSYSALIO_OffCutList(iOffCutList_Count, 1) = iCL_ProfilTyp_Field(k, 0).ToString   '"SectionType_ID"
                        sSYSALIO_OffCutList(iOffCutList_Count, 2) = iCL_ProfilTyp_Field(k, 1).ToString   '"TypeGroup_ID"
                        sSYSALIO_OffCutList(iOffCutList_Count, 3) = iCL_ProfilTyp_Field(k, 4).ToString   '"SectionGroup_ID"
                        sSYSALIO_OffCutList(iOffCutList_Count, 4) = iCL_ProfilTyp_Field(k, 2).ToString   '"TypeName_ID"
                        sSYSALIO_OffCutList(iOffCutList_Count, 5) = iCL_ProfilTyp_Field(k, 3).ToString   '"SectionName_ID"

                        Select Case iCL_ProfilTyp_Field(k, 0)
                            Case 2
                                ' Columns 6 and 11 take columns 1 and 3 of the profile's table
                                ' row.
                                sSYSALIO_OffCutList(iOffCutList_Count, 6) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OffCutList(iOffCutList_Count, 11) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case 4
                                sSYSALIO_OffCutList(iOffCutList_Count, 6) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OffCutList(iOffCutList_Count, 11) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case 7
                                sSYSALIO_OffCutList(iOffCutList_Count, 6) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OffCutList(iOffCutList_Count, 11) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case 8
                                sSYSALIO_OffCutList(iOffCutList_Count, 6) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OffCutList(iOffCutList_Count, 11) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case 9
                                sSYSALIO_OffCutList(iOffCutList_Count, 6) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OffCutList(iOffCutList_Count, 11) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case Else
                                sSYSALIO_OffCutList(iOffCutList_Count, 6) = sStBar_Profil_Typ(1)
                                sSYSALIO_OffCutList(iOffCutList_Count, 11) = sStBar_Profil_Typ(3)
                        End Select

                        ' Bar slot number, matching the bar id stored in the cut entries.
                        sSYSALIO_OffCutList(iOffCutList_Count, 7) = l.ToString     '"Stange-Nr"

                        If bUse_ClampAdd = True Then
                            ' Off-cut length with two decimals; the clamp allowance is added back
                            ' only while clamp allowances are in use.
                            sSYSALIO_OffCutList(iOffCutList_Count, 8) = (dStangenL_field(k, l) + CDec(dCL_ClampAdd(k))).ToString("f2")
                        Else
                            sSYSALIO_OffCutList(iOffCutList_Count, 8) = (dStangenL_field(k, l)).ToString("f2")
                        End If

                        ' Scrap weight = weight per 1000 mm x (remaining + end allowance) / 1000,
                        ' rounded to 3 places. Example: 470 remaining, end 10 and weight 1.5 give
                        ' 0.72.
                        span_OffCutList_2_Length = (dStangenL_field(k, l) + dCL_EndAdd(k)) / 1000
                        span_OrderList_PartLength = Math.Round(span_OrderList_WeightLength * span_OffCutList_2_Length, 3)
                        sSYSALIO_OffCutList(iOffCutList_Count, 9) = span_OrderList_PartLength.ToString  '"Scrap-Kg"

                    End If

                Else

                    'Vorbereitung für weitere Verarbeitung durch Anlage

                    If iOL_StangenAnz(k) > 0 Then

                        ' First untouched slot reached after at least one started bar: one order
                        ' row is written for this profile with the number of started bars.
                        iOrderList_Count = iOrderList_Count + 1

                        sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString     '"OrderList-ID"
                        sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString     '"OrderList_SubID"
                        sSYSALIO_OrderList(iOrderList_Count, 2) = iOL_StangenAnz(k).ToString    '"Number Parts / current Order"
                        sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(k, 0).ToString '"SectionType_ID"
                        sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(k, 1).ToString '"TypeGroup_ID"
                        sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(k, 4).ToString '"SectionGroup_ID"
                        sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(k, 2).ToString '"TypeName_ID"
                        sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(k, 3).ToString '"SectionName_ID"

                        Select Case iCL_ProfilTyp_Field(k, 0)
                            Case 2
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case 4
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case 7
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case 8
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case 9
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                            Case Else
                                'Standardbar-L
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sStBar_Profil_Typ(3)
                        End Select

                        ' After an L2 switch this is the L2 length.
                        sSYSALIO_OrderList(iOrderList_Count, 9) = dCL_Lieferlaenge(k).ToString       '"LL1"
                        ' Weight of one full bar: weight per 1000 mm x gross length / 1000, e.g.
                        ' 1.5 x 6000 / 1000 = 9.000.
                        span_OrderList_PartLength = Math.Round(CDec((span_OrderList_WeightLength * dCL_Lieferlaenge(k)) / 1000), 3)
                        sSYSALIO_OrderList(iOrderList_Count, 10) = span_OrderList_PartLength.ToString  '"ScrapKg I."
                        sSYSALIO_OrderList(iOrderList_Count, 11) = "-"                               '"GUI Color (n/a)"
                        ' E1 is shown as a percentage with two decimals, e.g. 0.918 becomes 91.80;
                        ' a value of 0, or -1 when L1 was forced out, shows the '(L > L1)' text
                        ' instead.
                        If dEffizienzField(k, 1) > 0 Then
                            sSYSALIO_OrderList(iOrderList_Count, 16) = "L1 = " & dEffizienzField(k, 0).ToString & " mm / E1 = " & (CDec(dEffizienzField(k, 1) * 100).ToString("f2")) & " %"   '"LL_Use-Info"
                        Else
                            sSYSALIO_OrderList(iOrderList_Count, 16) = "L1 = " & dEffizienzField(k, 0).ToString & " mm / E1 = ...(L > L1)"
                        End If

                        ' The L2 text appears only when the profile has two different lengths.
                        If dEffizienzField(k, 0) <> dEffizienzField(k, 2) Then
                            sSYSALIO_OrderList(iOrderList_Count, 17) = "L2 = " & dEffizienzField(k, 2).ToString & " mm / E2 = " & (CDec(dEffizienzField(k, 3) * 100).ToString("f2")) & " %" '"LL_Use-Info"
                        Else
                            sSYSALIO_OrderList(iOrderList_Count, 17) = ""    '"LL_Use-Info"
                        End If

                    End If
                    ' The scan stops at the first untouched slot, whether or not a row was
                    ' written.
                    Exit For
                End If

            Next l


            ' If every slot was started, the scan never met an untouched slot and wrote no row;
            ' this block then writes one, but only while the order list is still empty, so it
            ' always lands at index 1.
            If iOL_StangenAnz(k) > 0 And iOrderList_Count < 1 Then

                iOrderList_Count = 1

                sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString   '"OrderList-ID"
                sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString   '"OrderList_SubID"
                sSYSALIO_OrderList(iOrderList_Count, 2) = iOL_StangenAnz(k).ToString    '"Number Parts / current Order"
                sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(k, 0).ToString   '"SectionType_ID"
                sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(k, 1).ToString   '"TypeGroup_ID"
                sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(k, 4).ToString   '"SectionGroup_ID"
                sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(k, 2).ToString   '"TypeName_ID"
                sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(k, 3).ToString   '"SectionName_ID"

                Select Case iCL_ProfilTyp_Field(k, 0)
                    Case 2
                        sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                        sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                    Case 4
                        sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                        sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                    Case 7
                        sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                        sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                    Case 8
                        sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                        sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                    Case 9
                        sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                        sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                    Case Else
                        'Standardbar-L
                        sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                        sSYSALIO_OrderList(iOrderList_Count, 15) = sStBar_Profil_Typ(3)
                End Select

                sSYSALIO_OrderList(iOrderList_Count, 9) = dCL_Lieferlaenge(k).ToString       '"LL1"
                span_OrderList_PartLength = Math.Round(CDec((span_OrderList_WeightLength * dCL_Lieferlaenge(k)) / 1000), 3)
                sSYSALIO_OrderList(iOrderList_Count, 10) = span_OrderList_PartLength.ToString   '"ScrapKg I."
                sSYSALIO_OrderList(iOrderList_Count, 11) = "-"                               '"GUI Color (n/a)"
                If dEffizienzField(k, 1) > 0 Then
                    sSYSALIO_OrderList(iOrderList_Count, 16) = "L1 = " & dEffizienzField(k, 0).ToString & " mm / E1 = " & (CDec(dEffizienzField(k, 1) * 100).ToString("f2")) & " %"   '"LL_Use-Info"
                Else
                    sSYSALIO_OrderList(iOrderList_Count, 16) = "L1 = " & dEffizienzField(k, 0).ToString & " mm / E1 = ...(L > L1)"
                End If

                If dEffizienzField(k, 0) <> dEffizienzField(k, 2) Then
                    sSYSALIO_OrderList(iOrderList_Count, 17) = "L2 = " & dEffizienzField(k, 2).ToString & " mm / E2 = " & (CDec(dEffizienzField(k, 3) * 100).ToString("f2")) & " %" '"LL_Use-Info"
                Else
                    sSYSALIO_OrderList(iOrderList_Count, 17) = ""    '"LL_Use-Info"
                End If

            End If


            'Auf Rest-Teile prüfen
            For l = 1 To iPartsList_Count
                ' Extra order rows for over-long parts of this profile, driven by the status left
                ' after reconciliation: status 1 is marked 'XXXXX' and shows the part's own
                ' length, statuses 2 and 3 are marked 'YYYYY' and show the bar length.
                If partsList_field(l, 3) = k And partsList_field(l, 5) = 1 Then
                    iOrderList_Count = iOrderList_Count + 1
                    sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString   '"OrderList-ID" DGV Pk
                    sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString   '"OrderList_SubID"
                    ' Quantity is the original scaled piece count from column 4.
                    sSYSALIO_OrderList(iOrderList_Count, 2) = partsList_field(l, 4).ToString    '"Number Parts / current Order"
                    sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(k, 0).ToString   '"SectionType_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(k, 1).ToString   '"TypeGroup_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(k, 4).ToString   '"SectionGroup_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(k, 2).ToString   '"TypeName_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(k, 3).ToString   '"SectionName_ID"

                    Select Case iCL_ProfilTyp_Field(k, 0)
                        Case 2
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 4
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 7
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 8
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 9
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case Else
                            'Standardbar-L
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                            sSYSALIO_OrderList(iOrderList_Count, 15) = "-"
                    End Select

                    ' Column 1 minus parts-list column 12 gives back the column-11 length of the
                    ' part.
                    sSYSALIO_OrderList(iOrderList_Count, 9) = (Convert.ToDouble(partsList_field(l, 1)) - Val(Replace(sSYSALIO_PartsList(l, 12), ",", ".")).ToString)  '"LL1"
                    span_OrderList_PartLength = Math.Round(span_OrderList_WeightLength * (Convert.ToDouble(partsList_field(l, 1)) - Val(Replace(sSYSALIO_PartsList(l, 12), ",", "."))) / 1000, 3)
                    sSYSALIO_OrderList(iOrderList_Count, 10) = span_OrderList_PartLength.ToString    '"ScrapKg I."
                    sSYSALIO_OrderList(iOrderList_Count, 11) = "XXXXX"                               '"GUI Color (n/a)"
                    ' The info text repeats the length just written to column 9.
                    sSYSALIO_OrderList(iOrderList_Count, 16) = "L1 = " & sSYSALIO_OrderList(iOrderList_Count, 9) & " mm / E = 100,00 %"
                    sSYSALIO_OrderList(iOrderList_Count, 17) = sLX_DGV_OrderList_Columns(18)  '"LL_Use-Info"

                ElseIf partsList_field(l, 3) = k And partsList_field(l, 5) = 2 Then
                    'Option = 2
                    iOrderList_Count = iOrderList_Count + 1
                    ' Status 2: the part reaches the bar length once the end allowance is added.
                    sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString   '"OrderList-ID" DGV Pk
                    sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString   '"OrderList_SubID"
                    sSYSALIO_OrderList(iOrderList_Count, 2) = partsList_field(l, 4).ToString    '"Number Parts / current Order"
                    sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(k, 0).ToString   '"SectionType_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(k, 1).ToString   '"TypeGroup_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(k, 4).ToString   '"SectionGroup_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(k, 2).ToString   '"TypeName_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(k, 3).ToString   '"SectionName_ID"

                    Select Case iCL_ProfilTyp_Field(k, 0)
                        Case 2
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 4
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 7
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 8
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 9
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case Else
                            'Standardbar-L
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                            sSYSALIO_OrderList(iOrderList_Count, 15) = "-"
                    End Select

                    sSYSALIO_OrderList(iOrderList_Count, 9) = dCL_Lieferlaenge(k).ToString       '"LL1"
                    ' partsList_field2 column 1 was copied from partsList_field, so this is the
                    ' same column-11 length as in the other branches.
                    span_OrderList_PartLength = Math.Round(span_OrderList_WeightLength * (partsList_field2(l, 1) - Val(Replace(sSYSALIO_PartsList(l, 12), ",", "."))) / 1000, 3)
                    sSYSALIO_OrderList(iOrderList_Count, 10) = span_OrderList_PartLength.ToString    '"ScrapKg I."
                    sSYSALIO_OrderList(iOrderList_Count, 11) = "YYYYY"                               '"GUI Color (n/a)"
                    sSYSALIO_OrderList(iOrderList_Count, 16) = "L1 = " & sSYSALIO_OrderList(iOrderList_Count, 9) & " mm / (E = 100,00 %)"
                    ' Column 17 states the part's column-11 length followed by the caption at
                    ' index 22.
                    sSYSALIO_OrderList(iOrderList_Count, 17) = "L1 = " & (Convert.ToDouble(partsList_field(l, 1)) - Val(Replace(sSYSALIO_PartsList(l, 12), ",", ".")).ToString) & " mm " & sLX_DGV_OrderList_Columns(22)  '"Restlauflänge "

                ElseIf partsList_field(l, 3) = k And partsList_field(l, 5) = 3 Then
                    'Option = 3
                    iOrderList_Count = iOrderList_Count + 1
                    ' Status 3: the part reaches the bar length only with end and clamp
                    ' allowances; same layout as status 2, with 'L =' labels and the caption at
                    ' index 23.
                    sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString   '"OrderList-ID" DGV Pk
                    sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString   '"OrderList_SubID"
                    sSYSALIO_OrderList(iOrderList_Count, 2) = partsList_field(l, 4).ToString    '"Number Parts / current Order"
                    sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(k, 0).ToString   '"SectionType_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(k, 1).ToString   '"TypeGroup_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(k, 4).ToString   '"SectionGroup_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(k, 2).ToString   '"TypeName_ID"
                    sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(k, 3).ToString   '"SectionName_ID"

                    Select Case iCL_ProfilTyp_Field(k, 0)
                        Case 2
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 4
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 7
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 8
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case 9
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 1) '"ProfilTyp"
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(k, 1), Int((iCL_ProfilTyp_Field(k, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(k, 1)) + iCL_ProfilTyp_Field(k, 3)), 3) '"ProfilNameMini"
                        Case Else
                            'Standardbar-L
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                            sSYSALIO_OrderList(iOrderList_Count, 15) = "-"
                    End Select

                    sSYSALIO_OrderList(iOrderList_Count, 9) = dCL_Lieferlaenge(k).ToString       '"LL1"
                    ' Scrap weight of the part's column-11 length, rounded to 3 places.
                    span_OrderList_PartLength = Math.Round(span_OrderList_WeightLength * (partsList_field(l, 1) - Val(Replace(sSYSALIO_PartsList(l, 12), ",", "."))) / 1000, 3)
                    sSYSALIO_OrderList(iOrderList_Count, 10) = span_OrderList_PartLength.ToString    '"ScrapKg I."
                    sSYSALIO_OrderList(iOrderList_Count, 11) = "YYYYY"                               '"GUI Color (n/a)"
                    sSYSALIO_OrderList(iOrderList_Count, 16) = "L = " & sSYSALIO_OrderList(iOrderList_Count, 9) & " mm / (E = 100,00 %)"
                    sSYSALIO_OrderList(iOrderList_Count, 17) = "L = " & (Convert.ToDouble(partsList_field(l, 1)) - Val(Replace(sSYSALIO_PartsList(l, 12), ",", ".")).ToString) & " mm " & sLX_DGV_OrderList_Columns(23) '"Restlauflänge "
                End If
            Next l

            ' Output moves the bar from 40 to 90 in proportion to profiles done, e.g. profile 2 of
            ' 5 gives 60.
            l = CInt(40 + Int((k * 50) / (iCL_ProfilTyp_Anz)))
            ProgressBar1.Value = l
            ProgressBar1.Refresh()
            ' Lets a cancel click be seen; a set bCalcExit returns before the grids are filled.
            System.Windows.Forms.Application.DoEvents()

            'Cancel-Button
            If bCalcExit = True Then Exit Sub
        Next k


        l = 90
        ' All profiles are done; the remaining steps run in this order: Create_CutField, the
        ' cut-list grid and combo box, the off-cut grid, then the order grid.
        ProgressBar1.Value = l
        ProgressBar1.Refresh()


        'CutList-Check & Anpassung
        Create_CutField()

        'CutList-Ausgabe
        Fill_DGV_CutList()

        Fill_ComboBox_HZ()

        l = 93
        ProgressBar1.Value = l
        ProgressBar1.Refresh()

        'OffCut-Ausgabe
        Fill_DGV_OffCutList()

        l = 97
        ProgressBar1.Value = l
        ProgressBar1.Refresh()

        'OrderList-Ausgabe
        Fill_DGV_OrderList()


        l = 100
        ProgressBar1.Value = l
        ProgressBar1.Refresh()

        ' Reached only after every step has completed; any earlier return leaves this flag as it
        ' was.
        bProjectChanged_Calc = False

    End Sub

End Class
