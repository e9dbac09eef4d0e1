Imports System.Object
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class frm_sysalio_main
    Inherits Form

#Region "CutCalc"

    ''' <summary>
    ''' Groups the parts list, sets a usable bar length per group, places every piece longest first
    ''' by best fit into a pool of bars, then builds the offcut and order lists and fills the grids.
    ''' Nothing is built when the parts list is empty, a group has no length flags, or the run is
    ''' cancelled.
    ''' </summary>
    Private Sub CutCalc()
        ' Hold the angles of the part picked in the current fitting pass, in degrees, read from
        ' parts-list columns 17 and 18. They are copied in the same step as the cut length, so the
        ' loss calculation always uses the angles of the part whose length was chosen.
        Dim dPP_CutAngle_A As Decimal
        Dim dPP_CutAngle_B As Decimal
        ' Never changes, so every comparison against it is a plain test of the other flag.
        Dim bUse_CutAdd_First As Boolean = True
        ' Used in two phases. During group setup it holds the saw allowance that is stored into
        ' dCL_CutAdd. During fitting it is read again for each piece to work out the loss. It is
        ' set to zero between the phases, so neither phase relies on the other's last value.
        Dim dCutAdd As Decimal = 0
        ' Loss at end A and at end B of the current piece. Both are reset before each piece. For a
        ' piece that gets a bar, they are saved into the two cutting-loss arrays under that
        ' piece's cut number.
        Dim dCuttingLoss_A As Decimal
        Dim dCuttingLoss_B As Decimal
        Dim iBladeWidth As Integer

        ' Value written to ProgressBar1. It is 0, then 10 after grouping, 20 to 40 during the
        ' parts pass, 40 to 90 over the groups, and then 90, 93, 97 and 100 around the grid fills.
        Dim iProgress As Integer
        Dim bFound As Boolean
        ' Remaining usable length per group and bar slot, indexed (group, slot). Every slot of a
        ' group starts at the same usable length, and each placed cut subtracts from exactly one
        ' slot. A slot that still holds its starting length is therefore a bar that was never
        ' opened.
        Dim dBarRest(,) As Decimal
        ' iProfil_ID, iProfil_Var and iProfil_Mat hold group fields 1, 2 and 3. Each profile
        ' branch reloads them from the group before it reads a table.
        Dim iProfil_ID As Integer
        Dim iProfil_Var As Integer
        Dim iProfil_Mat As Integer
        ' Flag string taken from column 17 of a profile row, one character per position, where "1"
        ' marks a length as offered. Positions 0 to 10 map to 1000, 2000, 3000, 4000, 5000, 6000,
        ' 8000, 10000, 12000, 15000 and 18000 mm. Position 11 selects the special length.
        Dim sLL_MaxLength_Typ As String
        Dim dLL_Length As Decimal
        Dim dLL_Special As Decimal
        Dim dEndAdd As Decimal
        Dim dLL_ClampAdd As Decimal
        Dim iLL_Radio As Integer
        Dim dParts(,) As Decimal
        Dim iPartsTyp As Integer
        Dim dPP_CutLength As Decimal
        Dim iPartsPos As Integer
        Dim dBestRest As Decimal
        ' Has two uses. In fitting it is the slot chosen for the current piece, with 0 meaning
        ' none fits. After a group is placed it is reused as the highest used slot, which bounds
        ' the efficiency average.
        Dim iCL_LL_Pos As Integer
        Dim iNoBarCount As Integer
        ' dWeightLength is an offcut length in metres. dWeight is the rounded weight written into
        ' the offcut or order list.
        Dim dWeightLength As Decimal
        Dim dWeightPerMeter As Decimal
        Dim dWeight As Decimal
        Dim dEfficiency As Decimal

        Dim iPos As Integer
        Dim iTyp As Integer
        Dim iBar As Integer
        Dim iRadio As Integer

        ' Val reads the leading number of sKdNr. Zero is raised to 1000 so it passes the check in
        ' the parts pass; any other value below 1000 ends the run there.
        iBladeWidth = Val(sKdNr)
        ' Example: a leading 1500 stays 1500 and the run continues. A leading 500 stays 500, and
        ' the run stops after the first part is prepared, because the check sits inside the parts
        ' loop.
        If iBladeWidth = 0 Then
            iBladeWidth = 1000
        End If

        ' With no parts the whole body is skipped. The cut list grid keeps its rows, the progress
        ' bar is not touched and bProjectChanged_Calc keeps its value.
        If iPartsList_Count <> 0 Then
            ' The grid is cleared before any calculation. Every early exit further down therefore
            ' leaves an empty cut list grid rather than the previous result.
            DataGridView_CutList.RowCount = 0
            DataGridView_CutList.ColumnCount = 0
            DataGridView_CutList.Refresh()
            ' The first part seeds group 1 unconditionally, so iCL_ProfilTyp_Anz is at least 1 for
            ' any non-empty list.
            iProgress = 0
            iCL_ProfilTyp_Anz = 1
            bFound = False
            ' Group fields 0 to 3 form the key. Field 0, from list column 5, is the type code that
            ' the Select Case statements switch on. Fields 1, 2 and 3, from columns 6, 8 and 9,
            ' are used as profile ID, variant and material. Val gives 0 for text without a leading
            ' number, so such a key becomes zeros and its group falls to the stock bar branch.
            iCL_ProfilTyp_Field(1, 0) = Val(sSYSALIO_PartsList(1, 5))
            iCL_ProfilTyp_Field(1, 1) = Val(sSYSALIO_PartsList(1, 6))
            iCL_ProfilTyp_Field(1, 2) = Val(sSYSALIO_PartsList(1, 8))
            iCL_ProfilTyp_Field(1, 3) = Val(sSYSALIO_PartsList(1, 9))
            ' Field 4 carries column 7 but is not part of the key, so the first part of a group
            ' supplies it for the whole group.
            iCL_ProfilTyp_Field(1, 4) = Val(sSYSALIO_PartsList(1, 7))

            ' Builds the distinct groups. A part joins the first group whose columns 5, 6, 8 and 9
            ' all match; otherwise it opens a new one. The first part seeds group 1, so the loop
            ' starts at 2.
            For iPos = 2 To iPartsList_Count
                ' Linear search over the groups found so far, so grouping costs up to parts ×
                ' groups comparisons. Example: keys A, B, A give groups A and B, and the third
                ' part stops at group 1.
                For iTyp = 1 To iCL_ProfilTyp_Anz
                    bFound = False
                    If Val(sSYSALIO_PartsList(iPos, 5)) = iCL_ProfilTyp_Field(iTyp, 0) AndAlso Val(sSYSALIO_PartsList(iPos, 6)) = iCL_ProfilTyp_Field(iTyp, 1) AndAlso Val(sSYSALIO_PartsList(iPos, 8)) = iCL_ProfilTyp_Field(iTyp, 2) AndAlso Val(sSYSALIO_PartsList(iPos, 9)) = iCL_ProfilTyp_Field(iTyp, 3) Then
                        bFound = True
                    End If
                    ' bFound is reset for every group and the loop exits on a match, so after the
                    ' loop it tells whether any group matched.
                    If bFound Then
                        Exit For
                    End If
                Next
                If Not bFound Then
                    ' The field array is not resized here, so it must already have room for a row
                    ' for every distinct key. A new group takes the next row, and its field 4
                    ' comes from this part's column 7.
                    iCL_ProfilTyp_Anz = iCL_ProfilTyp_Anz + 1
                    iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 0) = Val(sSYSALIO_PartsList(iPos, 5))
                    iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 1) = Val(sSYSALIO_PartsList(iPos, 6))
                    iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 2) = Val(sSYSALIO_PartsList(iPos, 8))
                    iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 3) = Val(sSYSALIO_PartsList(iPos, 9))
                    iCL_ProfilTyp_Field(iCL_ProfilTyp_Anz, 4) = Val(sSYSALIO_PartsList(iPos, 7))
                End If
            Next

            CutCalc_Sort_HZ()
            ' Grouping is complete at 10 %.
            iProgress = 10
            ProgressBar1.Value = iProgress
            ProgressBar1.Refresh()

            ' One efficiency row per group with four columns. Columns 0 and 2 receive the delivery
            ' length and columns 1 and 3 the average used share. All four are written after that
            ' group's pieces are placed.
            ReDim dEffizienzField(iCL_ProfilTyp_Anz, 3)
            ReDim dBarRest(iCL_ProfilTyp_Anz, 999)
            ' One bar slot per possible piece: every piece goes into one bar or none, so the pool
            ' never needs more bars than pieces. Index 0 is not filled by the loops, which all
            ' start at 1.
            ReDim dBarRest(iCL_ProfilTyp_Anz, Int(iPartsList_CutsTotal * iPartsList_Faktor))
            ' These values are reset once for the whole run, not once per group.
            iProfil_ID = 0
            iProfil_Var = 0
            iProfil_Mat = 0
            sLL_MaxLength_Typ = ""
            dLL_Length = 0
            dLL_Special = 0
            dEndAdd = 0
            dLL_ClampAdd = 0
            ' Per-group arrays indexed 1 to iCL_ProfilTyp_Anz: delivery length, end allowance,
            ' minimum offcut length, saw allowance and clamp allowance. Index 0 is not used. Later
            ' phases read the allowances from these arrays rather than from the profile tables.
            ReDim dCL_Lieferlaenge(iCL_ProfilTyp_Anz)
            ReDim dCL_EndAdd(iCL_ProfilTyp_Anz)
            ReDim dCL_LLmin(iCL_ProfilTyp_Anz)
            ReDim dCL_CutAdd(iCL_ProfilTyp_Anz)
            ReDim dCL_ClampAdd(iCL_ProfilTyp_Anz)

            ' Example: a "1" only at position 5 of sLL_Radio gives iLL_Radio 5. In mode 3 that
            ' selects 6000 for every group whose own flag string offers 6000.
            iLL_Radio = 0
            ' The last "1" among the first 12 characters of sLL_Radio wins; with none, index 0 is
            ' used. sLL_Radio needs at least 12 characters or Substring throws.
            For iRadio = 0 To 11
                If sLL_Radio.Substring(iRadio, 1) = "1" Then
                    iLL_Radio = iRadio
                End If
            Next

            ' For each group, this loop settles the delivery length and the allowances, and then
            ' fills all of the group's bar slots with the usable length. The saw allowance is
            ' stored here as well, but the fitting reads it again per piece.
            For iTyp = 1 To iCL_ProfilTyp_Anz
                ' Each type code reads its settings from its own table, all with the same column
                ' layout. Codes other than 2, 4, 7, 8 and 9 use the single sStBar_Profil_Typ
                ' record.
                Select Case iCL_ProfilTyp_Field(iTyp, 0)
                    ' Case 2 loads ID, variant and material from group fields 1 to 3. These three
                    ' values select the same row for every column read in this branch.
                    Case 2
                        iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                        iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                        iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                        ' Row inside the profile table is (variant − 1) × materials of this
                        ' profile + material. Example: 3 materials, variant 2, material 1 gives
                        ' row 4. Column 17 holds the bar length flag string.
                        sLL_MaxLength_Typ = sSProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iSProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 17)
                        ' True only when bUse_EndAdd is set; otherwise the end allowance is zero.
                        If bUse_EndAdd = bUse_CutAdd_First Then
                            ' With the default flag set, the single value dEndAdd_Default replaces
                            ' the table's column 10 for every profile in every group.
                            If bUse_EndAdd_Default Then
                                dEndAdd = dEndAdd_Default
                            Else
                                ' Commas are changed to dots and spaces are trimmed before Val, so
                                ' a cell such as " 20,5" reads as 20.5. Val stops at the first
                                ' character it cannot read, and a cell with no leading number
                                ' gives 0.
                                dEndAdd = Val(Trim(Replace(sSProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iSProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 10), ",", ".")))
                            End If
                        Else
                            dEndAdd = 0
                        End If
                        ' The stored end allowance is used later in the oversize class test, in
                        ' the used-bar test and in the offcut weight. It is deducted from the bar
                        ' length only further below.
                        dCL_EndAdd(iTyp) = dEndAdd
                        ' Column 8 gives the shortest rest that still counts as an offcut. It is
                        ' stored whatever the allowance flags say, and only the offcut test after
                        ' fitting reads it.
                        dCL_LLmin(iTyp) = Val(Trim(Replace(sSProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iSProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 8), ",", ".")))
                        ' True only when bUse_ClampAdd is set; otherwise the clamp allowance is
                        ' zero.
                        If bUse_ClampAdd = bUse_CutAdd_First Then
                            ' As with the end allowance, when its default flag is set,
                            ' dClampAdd_Default replaces column 11 for every profile.
                            If bUse_ClampAdd_Default Then
                                dLL_ClampAdd = dClampAdd_Default
                            Else
                                dLL_ClampAdd = Val(Trim(Replace(sSProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iSProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 11), ",", ".")))
                            End If
                        Else
                            dLL_ClampAdd = 0
                        End If
                        ' In VB a string equals Nothing when it is Nothing or empty. This ends the
                        ' whole calculation, not just this group: the cut list grid is already
                        ' cleared and the progress bar stays at 10.
                        If sLL_MaxLength_Typ = Nothing Then Exit Sub
                        ' Flags are tested from the shortest length upward, so the longest flagged
                        ' standard length wins. The flag string needs at least 12 characters or
                        ' Substring throws.
                        If sLL_MaxLength_Typ.Substring(0, 1) = "1" Then dLL_Length = 1000
                        ' Example: a flag string with "1" at positions 5 and 8 first sets 6000 and
                        ' then 12000, so 12000 stands.
                        If sLL_MaxLength_Typ.Substring(1, 1) = "1" Then dLL_Length = 2000
                        If sLL_MaxLength_Typ.Substring(2, 1) = "1" Then dLL_Length = 3000
                        If sLL_MaxLength_Typ.Substring(3, 1) = "1" Then dLL_Length = 4000
                        If sLL_MaxLength_Typ.Substring(4, 1) = "1" Then dLL_Length = 5000
                        If sLL_MaxLength_Typ.Substring(5, 1) = "1" Then dLL_Length = 6000
                        If sLL_MaxLength_Typ.Substring(6, 1) = "1" Then dLL_Length = 8000
                        If sLL_MaxLength_Typ.Substring(7, 1) = "1" Then dLL_Length = 10000
                        If sLL_MaxLength_Typ.Substring(8, 1) = "1" Then dLL_Length = 12000
                        If sLL_MaxLength_Typ.Substring(9, 1) = "1" Then dLL_Length = 15000
                        If sLL_MaxLength_Typ.Substring(10, 1) = "1" Then dLL_Length = 18000
                        ' Flag 11 selects the special length from column 18. Mode 1 keeps the
                        ' longer of it and the standard length; modes 2 and 3 use it outright.
                        If sLL_MaxLength_Typ.Substring(11, 1) = "1" Then
                            ' Column 18 is read only when flag 11 is set. Otherwise dLL_Special is
                            ' left as it was.
                            dLL_Special = Val(Trim(Replace(sSProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iSProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 18), ",", ".")))
                            ' Any iCutCalcMode other than 1, 2 or 3 leaves the standard length
                            ' untouched, even with flag 11 set. Example in mode 1: a standard 6000
                            ' with a special 6500 gives 6500, and with a special 5000 it stays
                            ' 6000.
                            Select Case iCutCalcMode
                                Case 1
                                    If dLL_Special > dLL_Length Then dLL_Length = dLL_Special
                                Case 2, 3
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        ' In mode 3 a radio choice that this profile also flags overrides the
                        ' length, and choice 11 means the special length. When the profile lacks
                        ' the chosen flag, the length from above stands.
                        If iCutCalcMode = 3 And sLL_MaxLength_Typ.Substring(iLL_Radio, 1) = "1" Then
                            ' Case Else is reached only for iLL_Radio 11. The enclosing test
                            ' requires flag 11 for that choice, so dLL_Special was read from this
                            ' profile's column 18 just above.
                            Select Case iLL_Radio
                                Case 0
                                    dLL_Length = 1000
                                Case 1
                                    dLL_Length = 2000
                                Case 2
                                    dLL_Length = 3000
                                Case 3
                                    dLL_Length = 4000
                                Case 4
                                    dLL_Length = 5000
                                Case 5
                                    dLL_Length = 6000
                                Case 6
                                    dLL_Length = 8000
                                Case 7
                                    dLL_Length = 10000
                                Case 8
                                    dLL_Length = 12000
                                Case 9
                                    dLL_Length = 15000
                                Case 10
                                    dLL_Length = 18000
                                Case Else
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        ' The full delivery length is stored before any allowance comes off; it is
                        ' the reference for efficiency, order rows and the oversize classes.
                        dCL_Lieferlaenge(iTyp) = dLL_Length
                        ' The saw allowance comes from column 9 unless bUse_CutAdd_General
                        ' replaces it with dCutAdd_General. It is stored for the group but not
                        ' taken off the bar length, because the fitting charges it per cut.
                        dCutAdd = Val(Trim(Replace(sSProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iSProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                        If bUse_CutAdd_General Then
                            ' Example: column 9 holds 4, bUse_CutAdd_General is set and
                            ' dCutAdd_General is 3, so the group stores and charges 3.
                            dCutAdd = dCutAdd_General
                        End If
                        ' dEndAdd is already zero when bUse_EndAdd is off, so either guard on its
                        ' own keeps the end allowance out of the usable length.
                        If bUse_EndAdd Then
                            ' The bar slots receive the usable length: delivery length less end
                            ' allowance, then less clamp allowance. Example: 6000 − 20 − 150 =
                            ' 5830.
                            dLL_Length = dLL_Length - dEndAdd
                        End If
                        ' Stored after the general override, so dCL_CutAdd holds the value
                        ' actually charged per cut.
                        dCL_CutAdd(iTyp) = dCutAdd
                        ' If the allowances reach or exceed the delivery length, the usable length
                        ' is zero or negative. No piece then passes the plain fit test, and the
                        ' group's pieces are listed with bar -1 unless the clamp fallback admits
                        ' them.
                        If bUse_ClampAdd Then
                            dLL_Length = dLL_Length - dLL_ClampAdd
                        End If

                    ' Same steps as type code 2, read from sCProfil_Typ.
                    Case 4
                        ' Type 4 reads sCProfil_Typ and uses iCProfil_MatAnz as the materials
                        ' count in the row formula. The fitting, weight and list branches for type
                        ' 4 further down use the same pair, so all of them address the same row.
                        iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                        iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                        iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                        sLL_MaxLength_Typ = sCProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iCProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 17)
                        If bUse_EndAdd = bUse_CutAdd_First Then
                            If bUse_EndAdd_Default Then
                                dEndAdd = dEndAdd_Default
                            Else
                                dEndAdd = Val(Trim(Replace(sCProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iCProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 10), ",", ".")))
                            End If
                        Else
                            dEndAdd = 0
                        End If
                        dCL_EndAdd(iTyp) = dEndAdd
                        dCL_LLmin(iTyp) = Val(Trim(Replace(sCProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iCProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 8), ",", ".")))
                        If bUse_ClampAdd = bUse_CutAdd_First Then
                            If bUse_ClampAdd_Default Then
                                dLL_ClampAdd = dClampAdd_Default
                            Else
                                dLL_ClampAdd = Val(Trim(Replace(sCProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iCProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 11), ",", ".")))
                            End If
                        Else
                            dLL_ClampAdd = 0
                        End If
                        If sLL_MaxLength_Typ = Nothing Then Exit Sub
                        If sLL_MaxLength_Typ.Substring(0, 1) = "1" Then dLL_Length = 1000
                        If sLL_MaxLength_Typ.Substring(1, 1) = "1" Then dLL_Length = 2000
                        If sLL_MaxLength_Typ.Substring(2, 1) = "1" Then dLL_Length = 3000
                        If sLL_MaxLength_Typ.Substring(3, 1) = "1" Then dLL_Length = 4000
                        If sLL_MaxLength_Typ.Substring(4, 1) = "1" Then dLL_Length = 5000
                        If sLL_MaxLength_Typ.Substring(5, 1) = "1" Then dLL_Length = 6000
                        If sLL_MaxLength_Typ.Substring(6, 1) = "1" Then dLL_Length = 8000
                        If sLL_MaxLength_Typ.Substring(7, 1) = "1" Then dLL_Length = 10000
                        If sLL_MaxLength_Typ.Substring(8, 1) = "1" Then dLL_Length = 12000
                        If sLL_MaxLength_Typ.Substring(9, 1) = "1" Then dLL_Length = 15000
                        If sLL_MaxLength_Typ.Substring(10, 1) = "1" Then dLL_Length = 18000
                        If sLL_MaxLength_Typ.Substring(11, 1) = "1" Then
                            dLL_Special = Val(Trim(Replace(sCProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iCProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 18), ",", ".")))
                            Select Case iCutCalcMode
                                Case 1
                                    If dLL_Special > dLL_Length Then dLL_Length = dLL_Special
                                Case 2, 3
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        ' iLL_Radio is set once before the group loop, so one radio choice applies
                        ' to every group of every table. Each group takes it only when its own
                        ' flag string offers that length.
                        If iCutCalcMode = 3 And sLL_MaxLength_Typ.Substring(iLL_Radio, 1) = "1" Then
                            Select Case iLL_Radio
                                Case 0
                                    dLL_Length = 1000
                                Case 1
                                    dLL_Length = 2000
                                Case 2
                                    dLL_Length = 3000
                                Case 3
                                    dLL_Length = 4000
                                Case 4
                                    dLL_Length = 5000
                                Case 5
                                    dLL_Length = 6000
                                Case 6
                                    dLL_Length = 8000
                                Case 7
                                    dLL_Length = 10000
                                Case 8
                                    dLL_Length = 12000
                                Case 9
                                    dLL_Length = 15000
                                Case 10
                                    dLL_Length = 18000
                                Case Else
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        dCL_Lieferlaenge(iTyp) = dLL_Length
                        dCutAdd = Val(Trim(Replace(sCProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iCProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                        If bUse_CutAdd_General Then
                            dCutAdd = dCutAdd_General
                        End If
                        If bUse_EndAdd Then
                            dLL_Length = dLL_Length - dEndAdd
                        End If
                        dCL_CutAdd(iTyp) = dCutAdd
                        If bUse_ClampAdd Then
                            dLL_Length = dLL_Length - dLL_ClampAdd
                        End If

                    ' Same steps as type code 2, read from sVAProfil_Typ.
                    Case 7
                        ' Type 7 uses sVAProfil_Typ and iVAProfil_MatAnz throughout. A change to
                        ' the flag or mode handling in case 2 has to be repeated here and in cases
                        ' 4, 8 and 9 to keep the types consistent.
                        iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                        iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                        iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                        sLL_MaxLength_Typ = sVAProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iVAProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 17)
                        If bUse_EndAdd = bUse_CutAdd_First Then
                            If bUse_EndAdd_Default Then
                                dEndAdd = dEndAdd_Default
                            Else
                                dEndAdd = Val(Trim(Replace(sVAProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iVAProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 10), ",", ".")))
                            End If
                        Else
                            dEndAdd = 0
                        End If
                        dCL_EndAdd(iTyp) = dEndAdd
                        dCL_LLmin(iTyp) = Val(Trim(Replace(sVAProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iVAProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 8), ",", ".")))
                        If bUse_ClampAdd = bUse_CutAdd_First Then
                            If bUse_ClampAdd_Default Then
                                dLL_ClampAdd = dClampAdd_Default
                            Else
                                dLL_ClampAdd = Val(Trim(Replace(sVAProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iVAProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 11), ",", ".")))
                            End If
                        Else
                            dLL_ClampAdd = 0
                        End If
                        If sLL_MaxLength_Typ = Nothing Then Exit Sub
                        If sLL_MaxLength_Typ.Substring(0, 1) = "1" Then dLL_Length = 1000
                        If sLL_MaxLength_Typ.Substring(1, 1) = "1" Then dLL_Length = 2000
                        If sLL_MaxLength_Typ.Substring(2, 1) = "1" Then dLL_Length = 3000
                        If sLL_MaxLength_Typ.Substring(3, 1) = "1" Then dLL_Length = 4000
                        If sLL_MaxLength_Typ.Substring(4, 1) = "1" Then dLL_Length = 5000
                        If sLL_MaxLength_Typ.Substring(5, 1) = "1" Then dLL_Length = 6000
                        If sLL_MaxLength_Typ.Substring(6, 1) = "1" Then dLL_Length = 8000
                        If sLL_MaxLength_Typ.Substring(7, 1) = "1" Then dLL_Length = 10000
                        If sLL_MaxLength_Typ.Substring(8, 1) = "1" Then dLL_Length = 12000
                        If sLL_MaxLength_Typ.Substring(9, 1) = "1" Then dLL_Length = 15000
                        If sLL_MaxLength_Typ.Substring(10, 1) = "1" Then dLL_Length = 18000
                        If sLL_MaxLength_Typ.Substring(11, 1) = "1" Then
                            dLL_Special = Val(Trim(Replace(sVAProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iVAProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 18), ",", ".")))
                            Select Case iCutCalcMode
                                Case 1
                                    If dLL_Special > dLL_Length Then dLL_Length = dLL_Special
                                Case 2, 3
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        If iCutCalcMode = 3 And sLL_MaxLength_Typ.Substring(iLL_Radio, 1) = "1" Then
                            Select Case iLL_Radio
                                Case 0
                                    dLL_Length = 1000
                                Case 1
                                    dLL_Length = 2000
                                Case 2
                                    dLL_Length = 3000
                                Case 3
                                    dLL_Length = 4000
                                Case 4
                                    dLL_Length = 5000
                                Case 5
                                    dLL_Length = 6000
                                Case 6
                                    dLL_Length = 8000
                                Case 7
                                    dLL_Length = 10000
                                Case 8
                                    dLL_Length = 12000
                                Case 9
                                    dLL_Length = 15000
                                Case 10
                                    dLL_Length = 18000
                                Case Else
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        dCL_Lieferlaenge(iTyp) = dLL_Length
                        dCutAdd = Val(Trim(Replace(sVAProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iVAProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                        If bUse_CutAdd_General Then
                            dCutAdd = dCutAdd_General
                        End If
                        If bUse_EndAdd Then
                            dLL_Length = dLL_Length - dEndAdd
                        End If
                        dCL_CutAdd(iTyp) = dCutAdd
                        If bUse_ClampAdd Then
                            dLL_Length = dLL_Length - dLL_ClampAdd
                        End If

                    ' Same steps as type code 2, read from sAluProfil_Typ.
                    Case 8
                        ' Type 8 uses sAluProfil_Typ and iAluProfil_MatAnz. The flag and mode
                        ' handling are the same as in case 2, so column 17 of this table is
                        ' expected to hold the same 12-position flag string.
                        iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                        iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                        iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                        sLL_MaxLength_Typ = sAluProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iAluProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 17)
                        If bUse_EndAdd = bUse_CutAdd_First Then
                            If bUse_EndAdd_Default Then
                                dEndAdd = dEndAdd_Default
                            Else
                                dEndAdd = Val(Trim(Replace(sAluProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iAluProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 10), ",", ".")))
                            End If
                        Else
                            dEndAdd = 0
                        End If
                        dCL_EndAdd(iTyp) = dEndAdd
                        dCL_LLmin(iTyp) = Val(Trim(Replace(sAluProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iAluProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 8), ",", ".")))
                        If bUse_ClampAdd = bUse_CutAdd_First Then
                            If bUse_ClampAdd_Default Then
                                dLL_ClampAdd = dClampAdd_Default
                            Else
                                dLL_ClampAdd = Val(Trim(Replace(sAluProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iAluProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 11), ",", ".")))
                            End If
                        Else
                            dLL_ClampAdd = 0
                        End If
                        If sLL_MaxLength_Typ = Nothing Then Exit Sub
                        If sLL_MaxLength_Typ.Substring(0, 1) = "1" Then dLL_Length = 1000
                        If sLL_MaxLength_Typ.Substring(1, 1) = "1" Then dLL_Length = 2000
                        If sLL_MaxLength_Typ.Substring(2, 1) = "1" Then dLL_Length = 3000
                        If sLL_MaxLength_Typ.Substring(3, 1) = "1" Then dLL_Length = 4000
                        If sLL_MaxLength_Typ.Substring(4, 1) = "1" Then dLL_Length = 5000
                        If sLL_MaxLength_Typ.Substring(5, 1) = "1" Then dLL_Length = 6000
                        If sLL_MaxLength_Typ.Substring(6, 1) = "1" Then dLL_Length = 8000
                        If sLL_MaxLength_Typ.Substring(7, 1) = "1" Then dLL_Length = 10000
                        If sLL_MaxLength_Typ.Substring(8, 1) = "1" Then dLL_Length = 12000
                        If sLL_MaxLength_Typ.Substring(9, 1) = "1" Then dLL_Length = 15000
                        If sLL_MaxLength_Typ.Substring(10, 1) = "1" Then dLL_Length = 18000
                        If sLL_MaxLength_Typ.Substring(11, 1) = "1" Then
                            dLL_Special = Val(Trim(Replace(sAluProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iAluProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 18), ",", ".")))
                            Select Case iCutCalcMode
                                Case 1
                                    If dLL_Special > dLL_Length Then dLL_Length = dLL_Special
                                Case 2, 3
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        If iCutCalcMode = 3 And sLL_MaxLength_Typ.Substring(iLL_Radio, 1) = "1" Then
                            Select Case iLL_Radio
                                Case 0
                                    dLL_Length = 1000
                                Case 1
                                    dLL_Length = 2000
                                Case 2
                                    dLL_Length = 3000
                                Case 3
                                    dLL_Length = 4000
                                Case 4
                                    dLL_Length = 5000
                                Case 5
                                    dLL_Length = 6000
                                Case 6
                                    dLL_Length = 8000
                                Case 7
                                    dLL_Length = 10000
                                Case 8
                                    dLL_Length = 12000
                                Case 9
                                    dLL_Length = 15000
                                Case 10
                                    dLL_Length = 18000
                                Case Else
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        dCL_Lieferlaenge(iTyp) = dLL_Length
                        dCutAdd = Val(Trim(Replace(sAluProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iAluProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                        If bUse_CutAdd_General Then
                            dCutAdd = dCutAdd_General
                        End If
                        If bUse_EndAdd Then
                            dLL_Length = dLL_Length - dEndAdd
                        End If
                        dCL_CutAdd(iTyp) = dCutAdd
                        If bUse_ClampAdd Then
                            dLL_Length = dLL_Length - dLL_ClampAdd
                        End If

                    ' Same steps as type code 2, read from sBrassProfil_Typ.
                    Case 9
                        ' Type 9 uses sBrassProfil_Typ with iBrassProfil_MatAnz, in the same row
                        ' formula as the other profile tables.
                        iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                        iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                        iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                        sLL_MaxLength_Typ = sBrassProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iBrassProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 17)
                        If bUse_EndAdd = bUse_CutAdd_First Then
                            If bUse_EndAdd_Default Then
                                dEndAdd = dEndAdd_Default
                            Else
                                dEndAdd = Val(Trim(Replace(sBrassProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iBrassProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 10), ",", ".")))
                            End If
                        Else
                            dEndAdd = 0
                        End If
                        dCL_EndAdd(iTyp) = dEndAdd
                        dCL_LLmin(iTyp) = Val(Trim(Replace(sBrassProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iBrassProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 8), ",", ".")))
                        If bUse_ClampAdd = bUse_CutAdd_First Then
                            If bUse_ClampAdd_Default Then
                                dLL_ClampAdd = dClampAdd_Default
                            Else
                                dLL_ClampAdd = Val(Trim(Replace(sBrassProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iBrassProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 11), ",", ".")))
                            End If
                        Else
                            dLL_ClampAdd = 0
                        End If
                        If sLL_MaxLength_Typ = Nothing Then Exit Sub
                        If sLL_MaxLength_Typ.Substring(0, 1) = "1" Then dLL_Length = 1000
                        If sLL_MaxLength_Typ.Substring(1, 1) = "1" Then dLL_Length = 2000
                        If sLL_MaxLength_Typ.Substring(2, 1) = "1" Then dLL_Length = 3000
                        If sLL_MaxLength_Typ.Substring(3, 1) = "1" Then dLL_Length = 4000
                        If sLL_MaxLength_Typ.Substring(4, 1) = "1" Then dLL_Length = 5000
                        If sLL_MaxLength_Typ.Substring(5, 1) = "1" Then dLL_Length = 6000
                        If sLL_MaxLength_Typ.Substring(6, 1) = "1" Then dLL_Length = 8000
                        If sLL_MaxLength_Typ.Substring(7, 1) = "1" Then dLL_Length = 10000
                        If sLL_MaxLength_Typ.Substring(8, 1) = "1" Then dLL_Length = 12000
                        If sLL_MaxLength_Typ.Substring(9, 1) = "1" Then dLL_Length = 15000
                        If sLL_MaxLength_Typ.Substring(10, 1) = "1" Then dLL_Length = 18000
                        If sLL_MaxLength_Typ.Substring(11, 1) = "1" Then
                            dLL_Special = Val(Trim(Replace(sBrassProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iBrassProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 18), ",", ".")))
                            Select Case iCutCalcMode
                                Case 1
                                    If dLL_Special > dLL_Length Then dLL_Length = dLL_Special
                                Case 2, 3
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        If iCutCalcMode = 3 And sLL_MaxLength_Typ.Substring(iLL_Radio, 1) = "1" Then
                            Select Case iLL_Radio
                                Case 0
                                    dLL_Length = 1000
                                Case 1
                                    dLL_Length = 2000
                                Case 2
                                    dLL_Length = 3000
                                Case 3
                                    dLL_Length = 4000
                                Case 4
                                    dLL_Length = 5000
                                Case 5
                                    dLL_Length = 6000
                                Case 6
                                    dLL_Length = 8000
                                Case 7
                                    dLL_Length = 10000
                                Case 8
                                    dLL_Length = 12000
                                Case 9
                                    dLL_Length = 15000
                                Case 10
                                    dLL_Length = 18000
                                Case Else
                                    dLL_Length = dLL_Special
                            End Select
                        End If
                        dCL_Lieferlaenge(iTyp) = dLL_Length
                        dCutAdd = Val(Trim(Replace(sBrassProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iBrassProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                        If bUse_CutAdd_General Then
                            dCutAdd = dCutAdd_General
                        End If
                        If bUse_EndAdd Then
                            dLL_Length = dLL_Length - dEndAdd
                        End If
                        dCL_CutAdd(iTyp) = dCutAdd
                        If bUse_ClampAdd Then
                            dLL_Length = dLL_Length - dLL_ClampAdd
                        End If

                    ' The stock bar path always deducts both allowances, whatever bUse_EndAdd and
                    ' bUse_ClampAdd say.
                    Case Else
                        ' The stock bar record is a single row. Its delivery length is column 18
                        ' as read, with no flag string, no iCutCalcMode and no radio choice
                        ' involved. There is no flag check either, so a stock bar group never ends
                        ' the run at this point.
                        dLL_Length = Val(Trim(Replace(sStBar_Profil_Typ(18), ",", ".")))
                        dEndAdd = Val(Trim(Replace(sStBar_Profil_Typ(10), ",", ".")))
                        dCL_EndAdd(iTyp) = dEndAdd
                        ' The minimum offcut length comes from column 8 of the stock record, as
                        ' with the profile tables.
                        dCL_LLmin(iTyp) = Val(Trim(Replace(sStBar_Profil_Typ(8), ",", ".")))
                        dLL_ClampAdd = Val(Trim(Replace(sStBar_Profil_Typ(11), ",", ".")))
                        dCL_Lieferlaenge(iTyp) = dLL_Length
                        ' bUse_CutAdd_General is not applied on this path, so stock bars keep
                        ' their own column 9 saw allowance in both setup and fitting.
                        dCutAdd = Val(Trim(Replace(sStBar_Profil_Typ(9), ",", ".")))
                        ' Example: column 18 holds 6000, the end allowance is 20 and the clamp
                        ' allowance is 150, giving a usable 5830 in every bar slot. This is the
                        ' same arithmetic as a profile path with both allowance flags on.
                        dLL_Length = dLL_Length - dEndAdd
                        dCL_CutAdd(iTyp) = dCutAdd
                        dLL_Length = dLL_Length - dLL_ClampAdd
                End Select
                ' Stored for every group. It is zero for profile tables whose clamp allowance is
                ' off, so later formulas can add it without checking the flag.
                dCL_ClampAdd(iTyp) = dLL_ClampAdd
                ' Every bar of the group starts with the same usable length, which the used-bar
                ' test later relies on.
                For iBar = 1 To Int(iPartsList_CutsTotal * iPartsList_Faktor)
                    dBarRest(iTyp, iBar) = dLL_Length
                Next
            Next

            ' dParts columns: 0 is a copy of list column 0, 1 the fitted length, 2 the pieces
            ' still to place, 3 the group index, 4 the starting piece count, 5 the oversize class
            ' 0 to 3, and 6 and 7 the angles of ends A and B. Row i of dParts describes the same
            ' part as row i of the parts list.
            ReDim dParts(iPartsList_Count, 7)
            iPartsTyp = 0
            For iPos = 1 To iPartsList_Count
                dParts(iPos, 0) = Val(sSYSALIO_PartsList(iPos, 0))
                ' Val reads only a dot as decimal separator, so commas are replaced first and
                ' "1234,5" reads as 1234.5. The fitted length is column 11 plus column 12.
                dParts(iPos, 1) = Val(Replace(sSYSALIO_PartsList(iPos, 11), ",", ".")) + Val(Replace(sSYSALIO_PartsList(iPos, 12), ",", "."))
                ' Column 2 is the count still to place and column 4 keeps the starting count; both
                ' are multiplied by iPartsList_Faktor and truncated by Int.
                dParts(iPos, 2) = Int(Val(sSYSALIO_PartsList(iPos, 2)) * iPartsList_Faktor)
                dParts(iPos, 4) = Int(Val(sSYSALIO_PartsList(iPos, 2)) * iPartsList_Faktor)
                ' The angles are in degrees, because the fitting multiplies them by π/180 before
                ' taking the cosine. A cell with no number reads 0, where the loss equals the
                ' plain saw allowance.
                dParts(iPos, 6) = Val(Replace(sSYSALIO_PartsList(iPos, 17), ",", "."))
                dParts(iPos, 7) = Val(Replace(sSYSALIO_PartsList(iPos, 18), ",", "."))
                For iTyp = 1 To iCL_ProfilTyp_Anz
                    ' Matches on the same four columns as the grouping, so each part finds the
                    ' group its own key created.
                    bFound = False
                    ' Every part matches a group because the groups were built from this same list
                    ' with the same four-column key, so iPartsTyp is always set here.
                    If Val(sSYSALIO_PartsList(iPos, 5)) = iCL_ProfilTyp_Field(iTyp, 0) AndAlso Val(sSYSALIO_PartsList(iPos, 6)) = iCL_ProfilTyp_Field(iTyp, 1) AndAlso Val(sSYSALIO_PartsList(iPos, 8)) = iCL_ProfilTyp_Field(iTyp, 2) AndAlso Val(sSYSALIO_PartsList(iPos, 9)) = iCL_ProfilTyp_Field(iTyp, 3) Then
                        bFound = True
                        iPartsTyp = iTyp
                    End If
                    If bFound Then
                        Exit For
                    End If
                Next
                ' The group index stored here drives both the fitting filter and the per-part
                ' order rows later on.
                dParts(iPos, 3) = iPartsTyp
                ' Class 0 is the default and adds no extra order row.
                dParts(iPos, 5) = 0
                ' Sorts each part into a class for the order list: 1 when column 11 alone reaches
                ' the delivery length, 2 when it does so only with the end allowance added, 3 when
                ' it also needs the clamp allowance. Each class is tested only if the earlier ones
                ' failed, and class 3 is never set while bIgnoreClampAdd is on. A classified part
                ' still goes through the fitting below.
                If Val(Replace(sSYSALIO_PartsList(iPos, 11), ",", ".")) >= dCL_Lieferlaenge(iPartsTyp) Then
                    dParts(iPos, 5) = 1
                End If
                ' Example with delivery 6000, end allowance 20, clamp 150 and bIgnoreClampAdd off.
                ' A column 11 of 6000 gives class 1. 5990 reaches 6010 with the end allowance,
                ' class 2. 5900 reaches 5920, then 6070 with the clamp allowance, class 3. 5800
                ' reaches only 5970 and stays class 0. Only column 11 is tested, not the fitted
                ' length that includes column 12.
                If dParts(iPos, 5) = 0 And Val(Replace(sSYSALIO_PartsList(iPos, 11), ",", ".")) + dCL_EndAdd(dParts(iPos, 3)) >= dCL_Lieferlaenge(iPartsTyp) Then
                    dParts(iPos, 5) = 2
                End If
                ' AndAlso skips the class 3 arithmetic entirely when bIgnoreClampAdd is on.
                If Not bIgnoreClampAdd AndAlso (dParts(iPos, 5) = 0 And Val(Replace(sSYSALIO_PartsList(iPos, 11), ",", ".")) + dCL_EndAdd(dParts(iPos, 3)) + dCL_ClampAdd(iPartsTyp) >= dCL_Lieferlaenge(iPartsTyp)) Then
                    dParts(iPos, 5) = 3
                End If
                ' This pass fills 20 to 40 % of the progress bar. Example: 50 parts, part 25 gives
                ' 20 + 10 = 30.
                iProgress = 20 + Int(iPos * 20 / iPartsList_Count)
                ' Refresh repaints the bar at once, because the form does no other painting while
                ' this loop runs.
                ProgressBar1.Value = iProgress
                ProgressBar1.Refresh()
                ' DoEvents lets the form process pending input, so bCalcExit is rechecked after
                ' each part.
                Application.DoEvents()
                ' An iBladeWidth below 1000 or a set bCalcExit ends the run here, after the cut
                ' list grid was cleared and before any list is built.
                If iBladeWidth < 1000 OrElse bCalcExit Then
                    Exit Sub
                End If
            Next

            ' iCutList_Count restarts at zero, so the cut arrays are rebuilt from index 1 by ReDim
            ' Preserve.
            dPP_CutLength = 0
            ' Fitting state. The cut counter restarts at zero, so cut numbers begin at 1 on every
            ' run.
            iPartsPos = 0
            dCutAdd = 0
            dBestRest = 0
            iCL_LL_Pos = 0
            iNoBarCount = 0
            iCutList_Count = 0

            ' Within a group, each pass of the Do loop handles one piece, the longest one left,
            ' and either places it in a bar or lists it with bar -1. The loop ends once no part of
            ' the group has pieces left.
            For iTyp = 1 To iCL_ProfilTyp_Anz
                Do
                    dPP_CutLength = 0
                    ' A part whose fitted length is zero or less never beats the starting 0. It is
                    ' never picked, its count is never reduced and it adds no row to the cut list.
                    For iPos = 1 To iPartsList_Count
                        ' Takes the longest part of this group that still has pieces left, so long
                        ' pieces claim bars first. The strict comparison keeps the earliest list
                        ' position among equal lengths. The two angles travel with the chosen
                        ' part.
                        If dParts(iPos, 3) = iTyp And dParts(iPos, 2) > 0 AndAlso dParts(iPos, 1) > dPP_CutLength Then
                            dPP_CutLength = dParts(iPos, 1)
                            iPartsPos = iPos
                            dPP_CutAngle_A = dParts(iPos, 6)
                            dPP_CutAngle_B = dParts(iPos, 7)
                        End If
                    Next
                    ' No piece of this group is left to place.
                    If dPP_CutLength = 0 Then
                        Exit Do
                    End If

                    ' Reset before the type switch sets the losses for this piece.
                    dCuttingLoss_A = 0
                    dCuttingLoss_B = 0
                    ' Read again per piece because the angles change from part to part; only the
                    ' saw allowance, from column 9 or the general value, enters the loss.
                    Select Case iCL_ProfilTyp_Field(iTyp, 0)
                        ' Case 2 reloads ID, variant and material from the group and reads column
                        ' 9 again. The result equals dCL_CutAdd for the group, because the same
                        ' column and the same general override are applied.
                        Case 2
                            iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                            iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                            iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                            dCutAdd = Val(Trim(Replace(sSProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iSProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                            If bUse_CutAdd_General Then
                                dCutAdd = dCutAdd_General
                            End If
                            ' Each mitred end costs the saw allowance divided by the cosine of its
                            ' angle in degrees. Example: 4 mm at 45° gives 4 / 0.7071 ≈ 5.66 mm,
                            ' at 0° it stays 4 mm. The loss grows without bound as the angle nears
                            ' 90.
                            dCuttingLoss_A = dCutAdd / Math.Cos(dPP_CutAngle_A * Math.PI / 180)
                            dCuttingLoss_B = dCutAdd / Math.Cos(dPP_CutAngle_B * Math.PI / 180)
                        ' Cases 4, 7, 8 and 9 repeat case 2, each with its own table and materials
                        ' count array.
                        Case 4
                            iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                            iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                            iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                            dCutAdd = Val(Trim(Replace(sCProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iCProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                            If bUse_CutAdd_General Then
                                dCutAdd = dCutAdd_General
                            End If
                            dCuttingLoss_A = dCutAdd / Math.Cos(dPP_CutAngle_A * Math.PI / 180)
                            dCuttingLoss_B = dCutAdd / Math.Cos(dPP_CutAngle_B * Math.PI / 180)
                        Case 7
                            iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                            iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                            iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                            dCutAdd = Val(Trim(Replace(sVAProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iVAProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                            If bUse_CutAdd_General Then
                                dCutAdd = dCutAdd_General
                            End If
                            dCuttingLoss_A = dCutAdd / Math.Cos(dPP_CutAngle_A * Math.PI / 180)
                            dCuttingLoss_B = dCutAdd / Math.Cos(dPP_CutAngle_B * Math.PI / 180)
                        Case 8
                            iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                            iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                            iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                            dCutAdd = Val(Trim(Replace(sAluProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iAluProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                            If bUse_CutAdd_General Then
                                dCutAdd = dCutAdd_General
                            End If
                            dCuttingLoss_A = dCutAdd / Math.Cos(dPP_CutAngle_A * Math.PI / 180)
                            dCuttingLoss_B = dCutAdd / Math.Cos(dPP_CutAngle_B * Math.PI / 180)
                        Case 9
                            iProfil_ID = iCL_ProfilTyp_Field(iTyp, 1)
                            iProfil_Var = iCL_ProfilTyp_Field(iTyp, 2)
                            iProfil_Mat = iCL_ProfilTyp_Field(iTyp, 3)
                            dCutAdd = Val(Trim(Replace(sBrassProfil_Typ(iProfil_ID, Int((iProfil_Var - 1) * iBrassProfil_MatAnz(iProfil_ID)) + iProfil_Mat, 9), ",", ".")))
                            If bUse_CutAdd_General Then
                                dCutAdd = dCutAdd_General
                            End If
                            dCuttingLoss_A = dCutAdd / Math.Cos(dPP_CutAngle_A * Math.PI / 180)
                            dCuttingLoss_B = dCutAdd / Math.Cos(dPP_CutAngle_B * Math.PI / 180)
                        ' As in setup, the stock bar path takes column 9 without the general
                        ' override.
                        Case Else
                            dCutAdd = Val(Trim(Replace(sStBar_Profil_Typ(9), ",", ".")))
                            ' Example: a column 9 of 3 with angles 0 and 60 gives 3 + 3 / 0.5 = 9
                            ' mm of loss for the piece.
                            dCuttingLoss_A = dCutAdd / Math.Cos(dPP_CutAngle_A * Math.PI / 180)
                            dCuttingLoss_B = dCutAdd / Math.Cos(dPP_CutAngle_B * Math.PI / 180)
                    End Select
                    ' Example: a 1000 mm part with ends at 45° and 0° and a 4 mm allowance needs
                    ' 1000 + 5.66 + 4 = 1009.66 mm of bar.
                    dPP_CutLength = dPP_CutLength + dCuttingLoss_A + dCuttingLoss_B

                    ' The best-fit search restarts for every piece. An iCL_LL_Pos of 0 together
                    ' with a dBestRest of 0 means no bar has been chosen yet.
                    iCL_LL_Pos = 0
                    dBestRest = 0
                    ' All slots of the group are scanned for every piece, so fitting a group costs
                    ' pieces × slots comparisons.
                    For iBar = 1 To Int(iPartsList_CutsTotal * iPartsList_Faktor)
                        ' Best fit: the bar whose rest is the smallest that still holds the cut
                        ' wins. Example: rests 1200, 450 and 5830 with a 400 mm cut choose the 450
                        ' bar, leaving 50. A dBestRest of 0 stands for nothing chosen yet.
                        If dBarRest(iTyp, iBar) >= dPP_CutLength Then
                            If dBestRest = 0 Then
                                dBestRest = dBarRest(iTyp, iBar)
                                iCL_LL_Pos = iBar
                            End If
                            If dBestRest > dBarRest(iTyp, iBar) Then
                                dBestRest = dBarRest(iTyp, iBar)
                                iCL_LL_Pos = iBar
                            End If
                        ElseIf bUse_ClampAdd And bIgnoreClampAdd AndAlso dBarRest(iTyp, iBar) >= dPP_CutLength - dCL_ClampAdd(iTyp) Then
                            If dBestRest = 0 Then
                                dBestRest = dBarRest(iTyp, iBar)
                                iCL_LL_Pos = iBar
                            End If
                            If dBestRest > dBarRest(iTyp, iBar) Then
                                dBestRest = dBarRest(iTyp, iBar)
                                iCL_LL_Pos = iBar
                            End If
                        End If
                    Next

                    ' No bar can take the piece: it is counted in iNoBarCount and listed with bar
                    ' -1.
                    If iCL_LL_Pos = 0 Then
                        ' Counts the pieces for which no bar qualified.
                        iNoBarCount = iNoBarCount + 1
                        ' Slot 0 of dBarRest is never filled and stays zero, so with a positive
                        ' cut length this test always holds and the piece is listed with bar -1.
                        If dPP_CutLength > dBarRest(iTyp, iCL_LL_Pos) Then
                            ' Every cut-list entry, placed or not, takes the next cut number, so
                            ' cut numbers run from 1 to iCutList_Count without gaps.
                            iCutList_Count = iCutList_Count + 1
                            ' The piece is counted down even though no bar takes it. Without this
                            ' the same longest part would be picked on every pass and the Do loop
                            ' would never end.
                            dParts(iPartsPos, 2) = dParts(iPartsPos, 2) - 1
                            ' The four cut arrays grow together in both branches, so index i in
                            ' each describes cut i: its part row, its piece number, its group and
                            ' its bar slot.
                            ReDim Preserve iCField_PL_ID(iCutList_Count)
                            ReDim Preserve iCField_PL_SubID(iCutList_Count)
                            ReDim Preserve iCField_PTyp_ID(iCutList_Count)
                            ReDim Preserve iCField_LL_ID(iCutList_Count)
                            iCField_PL_ID(iCutList_Count) = iPartsPos
                            ' Running piece number within this part: starting count minus what
                            ' remains. Example: count 3, the first piece placed leaves 2, so this
                            ' is piece 1.
                            iCField_PL_SubID(iCutList_Count) = dParts(iPartsPos, 4) - dParts(iPartsPos, 2)
                            iCField_PTyp_ID(iCutList_Count) = iTyp
                            ' -1 marks a cut without a bar. A cut that was placed carries a slot
                            ' of 1 or higher.
                            iCField_LL_ID(iCutList_Count) = -1
                        End If
                    Else
                        ' A placed piece takes the next cut number in the same way as an unplaced
                        ' one.
                        iCutList_Count = iCutList_Count + 1
                        ' The full cut length, losses included, comes off the bar's rest.
                        dBarRest(iTyp, iCL_LL_Pos) = dBarRest(iTyp, iCL_LL_Pos) - dPP_CutLength
                        ' Counting down moves the longest-first search on to the next piece, as in
                        ' the no-bar branch.
                        dParts(iPartsPos, 2) = dParts(iPartsPos, 2) - 1
                        ReDim Preserve iCField_PL_ID(iCutList_Count)
                        ReDim Preserve iCField_PL_SubID(iCutList_Count)
                        ReDim Preserve iCField_PTyp_ID(iCutList_Count)
                        ReDim Preserve iCField_LL_ID(iCutList_Count)
                        iCField_PL_ID(iCutList_Count) = iPartsPos
                        iCField_PL_SubID(iCutList_Count) = dParts(iPartsPos, 4) - dParts(iPartsPos, 2)
                        iCField_PTyp_ID(iCutList_Count) = iTyp
                        ' The stored slot is the same index that the offcut list shows in column 7
                        ' for the rest left in that slot.
                        iCField_LL_ID(iCutList_Count) = iCL_LL_Pos
                        ' The cutting-loss arrays are grown only here, for pieces that got a bar.
                        ReDim Preserve dSYSALIO_CutList_CuttingLoss_Alpha(iCutList_Count)
                        ReDim Preserve dSYSALIO_CutList_CuttingLoss_Beta(iCutList_Count)
                        ' Saved under the same cut number as the four arrays above, so the per-end
                        ' losses can be matched to cut i.
                        dSYSALIO_CutList_CuttingLoss_Alpha(iCutList_Count) = dCuttingLoss_A
                        dSYSALIO_CutList_CuttingLoss_Beta(iCutList_Count) = dCuttingLoss_B
                    End If
                Loop

                dEfficiency = 0
                ' Averages the used share of each bar over bars 1 to iCL_LL_Pos, the last used bar
                ' of this group; it stays zero when no bar was used. Example:
                ' delivery 6000, rest 830, clamp 150 gives (6000 − 830 − 150) / 6000 ≈ 0.837.
                iCL_LL_Pos = 0
                ' Uses the same used-bar test as the offcut scan below, and the highest slot that
                ' passes becomes the averaging limit. Example: slots 1 to 3 used give iCL_LL_Pos 3
                ' and an average over three bars.
                For iBar = 1 To Int(iPartsList_CutsTotal * iPartsList_Faktor)
                    If dBarRest(iTyp, iBar) + dCL_EndAdd(iTyp) + dCL_ClampAdd(iTyp) < dCL_Lieferlaenge(iTyp) Then
                        iCL_LL_Pos = iBar
                    End If
                Next
                For iBar = 1 To iCL_LL_Pos
                    ' With bUse_ClampAdd off, the clamp share is not taken off. For profile groups
                    ' dCL_ClampAdd is already zero in that case. The stock bar path stores its
                    ' column 11 value regardless, so for stock bars the clamp length then counts
                    ' as used.
                    If bUse_ClampAdd Then
                        dEfficiency = dEfficiency + (dCL_Lieferlaenge(iTyp) - dBarRest(iTyp, iBar) - dCL_ClampAdd(iTyp)) / dCL_Lieferlaenge(iTyp)
                    Else
                        dEfficiency = dEfficiency + (dCL_Lieferlaenge(iTyp) - dBarRest(iTyp, iBar)) / dCL_Lieferlaenge(iTyp)
                    End If
                Next
                ' Guards the division, so a group with no used bar keeps an efficiency of 0.
                If iCL_LL_Pos > 0 Then
                    dEfficiency = dEfficiency / iCL_LL_Pos
                End If
                ' Columns 2 and 3 start as copies of the length and efficiency.
                dEffizienzField(iTyp, 0) = dCL_Lieferlaenge(iTyp)
                dEffizienzField(iTyp, 1) = dEfficiency
                dEffizienzField(iTyp, 2) = dCL_Lieferlaenge(iTyp)
                dEffizienzField(iTyp, 3) = dEfficiency
            Next

            ' The offcut and order counters restart on every run. Per group, iOCL_StangenAnz
            ' counts the bars that give an offcut and iOL_StangenAnz the bars to order.
            iOffCutList_Count = 0
            iOrderList_Count = 0
            ReDim iOCL_StangenAnz(iCL_ProfilTyp_Anz)
            ReDim iOL_StangenAnz(iCL_ProfilTyp_Anz)
            ' The cut list array is released and recreated with one row per cut and 25 columns.
            ' This method writes none of its rows.
            sSYSALIO_CutList = Nothing
            ReDim sSYSALIO_CutList(iCutList_Count, 24)
            ' Each offcut comes from a used bar and each used bar holds at least one piece, so
            ' iCutList_Count rows are enough for the offcut list.
            ReDim sSYSALIO_OffCutList(iCutList_Count, 13)
            ' These are reset once here. Each group's branch below sets dWeightPerMeter before any
            ' weight is computed.
            dWeightLength = 0
            dWeightPerMeter = 0
            dWeight = 0

            For iTyp = 1 To iCL_ProfilTyp_Anz
                ' The ReDim above has already zeroed both counters, so these assignments only make
                ' the per-group start explicit.
                iOCL_StangenAnz(iTyp) = 0
                iOL_StangenAnz(iTyp) = 0
                ' The weight per metre comes from column 6 of the group's row, or from column 6 of
                ' the stock record for any other type code.
                Select Case iCL_ProfilTyp_Field(iTyp, 0)
                    Case 2
                        dWeightPerMeter = Val(Trim(Replace(sSProfil_Typ(Val(iCL_ProfilTyp_Field(iTyp, 1)), Int((iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3)), 6), ",", ".")))
                    Case 4
                        dWeightPerMeter = Val(Trim(Replace(sCProfil_Typ(Val(iCL_ProfilTyp_Field(iTyp, 1)), Int((iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3)), 6), ",", ".")))
                    Case 7
                        dWeightPerMeter = Val(Trim(Replace(sVAProfil_Typ(Val(iCL_ProfilTyp_Field(iTyp, 1)), Int((iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3)), 6), ",", ".")))
                    Case 8
                        dWeightPerMeter = Val(Trim(Replace(sAluProfil_Typ(Val(iCL_ProfilTyp_Field(iTyp, 1)), Int((iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3)), 6), ",", ".")))
                    Case 9
                        dWeightPerMeter = Val(Trim(Replace(sBrassProfil_Typ(Val(iCL_ProfilTyp_Field(iTyp, 1)), Int((iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3)), 6), ",", ".")))
                    Case Else
                        dWeightPerMeter = Val(Trim(Replace(sStBar_Profil_Typ(6), ",", ".")))
                End Select
                ' Bars are scanned from slot 1. Each used slot adds to the order count and may add
                ' an offcut row, and the first unused slot ends the scan.
                For iBar = 1 To Int(iPartsList_CutsTotal * iPartsList_Faktor)
                    ' A bar counts as used when its rest plus the end and clamp allowances falls
                    ' short of the delivery length. An untouched bar was filled with exactly the
                    ' delivery length less those same allowances, so the Decimal sum matches and
                    ' the test fails for it.
                    If dBarRest(iTyp, iBar) + dCL_EndAdd(iTyp) + dCL_ClampAdd(iTyp) < dCL_Lieferlaenge(iTyp) Then
                        ' Every used bar is counted for ordering, whether or not its rest becomes
                        ' an offcut.
                        iOL_StangenAnz(iTyp) = iOL_StangenAnz(iTyp) + 1
                        ' The rest becomes an offcut only when, with the clamp allowance added
                        ' back, it reaches the group's minimum length and is positive.
                        If dBarRest(iTyp, iBar) + dCL_ClampAdd(iTyp) >= dCL_LLmin(iTyp) And dBarRest(iTyp, iBar) + dCL_ClampAdd(iTyp) > 0 Then
                            ' Example: a rest of 830 with clamp 150 gives 980, which is an offcut
                            ' when the minimum is 500. A rest of 200 gives 350, so it is left out
                            ' of the offcut list but the bar is still ordered. Offcut numbers in
                            ' column 0 run across all groups, while iOCL_StangenAnz counts per
                            ' group.
                            iOCL_StangenAnz(iTyp) = iOCL_StangenAnz(iTyp) + 1
                            iOffCutList_Count = iOffCutList_Count + 1
                            ' Columns 1 to 5 repeat the group key: 1 the type code, 2 the profile
                            ' ID, 3 the group's field 4, 4 the variant and 5 the material.
                            sSYSALIO_OffCutList(iOffCutList_Count, 0) = iOffCutList_Count.ToString
                            sSYSALIO_OffCutList(iOffCutList_Count, 1) = iCL_ProfilTyp_Field(iTyp, 0).ToString
                            sSYSALIO_OffCutList(iOffCutList_Count, 2) = iCL_ProfilTyp_Field(iTyp, 1).ToString
                            sSYSALIO_OffCutList(iOffCutList_Count, 3) = iCL_ProfilTyp_Field(iTyp, 4).ToString
                            sSYSALIO_OffCutList(iOffCutList_Count, 4) = iCL_ProfilTyp_Field(iTyp, 2).ToString
                            sSYSALIO_OffCutList(iOffCutList_Count, 5) = iCL_ProfilTyp_Field(iTyp, 3).ToString
                            Select Case iCL_ProfilTyp_Field(iTyp, 0)
                                Case 2
                                    ' Columns 6 and 11 copy columns 1 and 3 of the group's row.
                                    ' These row expressions leave out Int but give the same index
                                    ' as the setup formula for whole numbers.
                                    sSYSALIO_OffCutList(iOffCutList_Count, 6) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OffCutList(iOffCutList_Count, 11) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case 4
                                    sSYSALIO_OffCutList(iOffCutList_Count, 6) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OffCutList(iOffCutList_Count, 11) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case 7
                                    sSYSALIO_OffCutList(iOffCutList_Count, 6) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OffCutList(iOffCutList_Count, 11) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case 8
                                    sSYSALIO_OffCutList(iOffCutList_Count, 6) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OffCutList(iOffCutList_Count, 11) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case 9
                                    sSYSALIO_OffCutList(iOffCutList_Count, 6) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OffCutList(iOffCutList_Count, 11) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case Else
                                    sSYSALIO_OffCutList(iOffCutList_Count, 6) = sStBar_Profil_Typ(1)
                                    sSYSALIO_OffCutList(iOffCutList_Count, 11) = sStBar_Profil_Typ(3)
                            End Select
                            ' Column 7 is the slot index, the same number the cut list stores as
                            ' each piece's bar.
                            sSYSALIO_OffCutList(iOffCutList_Count, 7) = iBar.ToString
                            ' The reported offcut length includes the clamp allowance when that
                            ' allowance is in use.
                            If bUse_ClampAdd Then
                                ' "f2" writes two decimals in the current culture's format.
                                ' Example: a rest of 830 with clamp 150 is written as 980.00, or
                                ' as 980,00 under a comma culture.
                                sSYSALIO_OffCutList(iOffCutList_Count, 8) = (dBarRest(iTyp, iBar) + dCL_ClampAdd(iTyp)).ToString("f2")
                            Else
                                sSYSALIO_OffCutList(iOffCutList_Count, 8) = dBarRest(iTyp, iBar).ToString("f2")
                            End If
                            ' Weight uses the rest plus the end allowance, converted from mm to m.
                            ' Example: rest 830, end allowance 20, 1.5 per metre gives 0.85 × 1.5
                            ' = 1.275.
                            dWeightLength = (dBarRest(iTyp, iBar) + dCL_EndAdd(iTyp)) / 1000
                            dWeight = Math.Round(dWeightPerMeter * dWeightLength, 3)
                            ' The weight uses the default ToString, so its decimal separator also
                            ' follows the current culture.
                            sSYSALIO_OffCutList(iOffCutList_Count, 9) = dWeight.ToString
                        End If
                    Else
                        ' One order row per group for the number of used bars at the delivery
                        ' length. E is the group's efficiency in percent, formatted with the
                        ' current culture's decimal separator.
                        If iOL_StangenAnz(iTyp) > 0 Then
                            ' Columns 0 and 1 both take the running row number.
                            iOrderList_Count = iOrderList_Count + 1
                            sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString
                            sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString
                            sSYSALIO_OrderList(iOrderList_Count, 2) = iOL_StangenAnz(iTyp).ToString
                            sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(iTyp, 0).ToString
                            sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(iTyp, 1).ToString
                            sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(iTyp, 4).ToString
                            sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(iTyp, 2).ToString
                            sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(iTyp, 3).ToString
                            Select Case iCL_ProfilTyp_Field(iTyp, 0)
                                Case 2
                                    sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case 4
                                    sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case 7
                                    sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case 8
                                    sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case 9
                                    sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                    sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                                Case Else
                                    sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                                    sSYSALIO_OrderList(iOrderList_Count, 15) = sStBar_Profil_Typ(3)
                            End Select
                            ' Column 9 holds the delivery length. The "-" in column 11 marks a
                            ' standard bar row and sets it apart from the XXXXX and YYYYY rows
                            ' written for oversize parts.
                            sSYSALIO_OrderList(iOrderList_Count, 9) = dCL_Lieferlaenge(iTyp).ToString
                            ' Weight of one delivery bar: weight per metre × delivery length /
                            ' 1000.
                            dWeight = Math.Round(dWeightPerMeter * dCL_Lieferlaenge(iTyp) / 1000, 3)
                            sSYSALIO_OrderList(iOrderList_Count, 10) = dWeight.ToString
                            sSYSALIO_OrderList(iOrderList_Count, 11) = "-"
                            ' Example: a delivery length of 6000 and an efficiency of 0.837 give
                            ' "L = 6000 mm / E = 83.70 %".
                            sSYSALIO_OrderList(iOrderList_Count, 16) = "L = " & dEffizienzField(iTyp, 0).ToString & " mm / E = " & (dEffizienzField(iTyp, 1) * 100).ToString("f2") & " %"
                            sSYSALIO_OrderList(iOrderList_Count, 17) = ""
                        End If
                        ' Stops at the first untouched bar. This holds because bars are opened
                        ' strictly in index order: untouched bars all hold the same rest, the
                        ' strict comparison keeps the first of them, and a used bar that still
                        ' fits always has the smaller rest, so the used bars form an unbroken run
                        ' from index 1.
                        Exit For
                    End If
                Next

                ' The scan above writes this group's order row only on reaching an untouched bar.
                ' When every slot was used it ends without one; this block then writes the row,
                ' but only while the order list is still empty.
                If iOL_StangenAnz(iTyp) > 0 And iOrderList_Count < 1 Then
                    ' Writing 1 outright has the same effect as an increment here, because the
                    ' guard admits only an empty list.
                    iOrderList_Count = 1
                    sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString
                    sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString
                    sSYSALIO_OrderList(iOrderList_Count, 2) = iOL_StangenAnz(iTyp).ToString
                    sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(iTyp, 0).ToString
                    sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(iTyp, 1).ToString
                    sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(iTyp, 4).ToString
                    sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(iTyp, 2).ToString
                    sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(iTyp, 3).ToString
                    Select Case iCL_ProfilTyp_Field(iTyp, 0)
                        Case 2
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                        Case 4
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                        Case 7
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                        Case 8
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                        Case 9
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                        Case Else
                            sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                            sSYSALIO_OrderList(iOrderList_Count, 15) = sStBar_Profil_Typ(3)
                    End Select
                    ' Columns 9, 10, 11, 16 and 17 are filled exactly as in the standard row
                    ' written during the scan.
                    sSYSALIO_OrderList(iOrderList_Count, 9) = dCL_Lieferlaenge(iTyp).ToString
                    dWeight = Math.Round(dWeightPerMeter * dCL_Lieferlaenge(iTyp) / 1000, 3)
                    sSYSALIO_OrderList(iOrderList_Count, 10) = dWeight.ToString
                    sSYSALIO_OrderList(iOrderList_Count, 11) = "-"
                    sSYSALIO_OrderList(iOrderList_Count, 16) = "L = " & dEffizienzField(iTyp, 0).ToString & " mm / E = " & (dEffizienzField(iTyp, 1) * 100).ToString("f2") & " %"
                    sSYSALIO_OrderList(iOrderList_Count, 17) = ""
                End If

                ' After the group's bar row, when one was written, each part of this group with
                ' class 1, 2 or 3 adds one more row, in parts-list order. Class 0 parts add none.
                For iPos = 1 To iPartsList_Count
                    ' Parts marked in the preparation pass get an extra order row for their full
                    ' starting count. Class 1 is ordered at the part's own length and marked
                    ' XXXXX.
                    If dParts(iPos, 3) = iTyp And dParts(iPos, 5) = 1 Then
                        iOrderList_Count = iOrderList_Count + 1
                        sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString
                        sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString
                        ' Column 2 takes the starting count from dParts column 4, already
                        ' multiplied by iPartsList_Faktor, rather than the count left after
                        ' fitting.
                        sSYSALIO_OrderList(iOrderList_Count, 2) = dParts(iPos, 4).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(iTyp, 0).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(iTyp, 1).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(iTyp, 4).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(iTyp, 2).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(iTyp, 3).ToString
                        Select Case iCL_ProfilTyp_Field(iTyp, 0)
                            Case 2
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 4
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 7
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 8
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 9
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case Else
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                                ' For stock bars these rows put "-" in column 15, while the
                                ' group's standard row writes column 3 of the stock record there.
                                sSYSALIO_OrderList(iOrderList_Count, 15) = "-"
                        End Select
                        ' dParts column 1 is the list length plus column 12, so subtracting column
                        ' 12 gives back the column 11 length. Example: 6500 + 10 is stored as 6510
                        ' and written as 6500.
                        sSYSALIO_OrderList(iOrderList_Count, 9) = CStr(dParts(iPos, 1) - CDbl(Val(Replace(sSYSALIO_PartsList(iPos, 12), ",", ".")).ToString))
                        ' The class 1 weight is taken at the part's column 11 length, the same
                        ' length written to column 9. Example: 6500 at 1.5 per metre gives 9.75.
                        dWeight = Math.Round(dWeightPerMeter * (dParts(iPos, 1) - Val(Replace(sSYSALIO_PartsList(iPos, 12), ",", "."))) / 1000, 3)
                        sSYSALIO_OrderList(iOrderList_Count, 10) = dWeight.ToString
                        ' XXXXX in column 11 marks a row ordered at the part's own length.
                        sSYSALIO_OrderList(iOrderList_Count, 11) = "XXXXX"
                        ' The efficiency text is a fixed literal with a comma separator whatever
                        ' the culture. The length is taken from column 9 of this row.
                        sSYSALIO_OrderList(iOrderList_Count, 16) = "L = " & sSYSALIO_OrderList(iOrderList_Count, 9) & " mm / E = 100,00 %"
                        ' Column 17 takes entry 18 of sLX_DGV_OrderList_Columns. Class 2 and class
                        ' 3 rows use entries 22 and 23 instead, with the part length in front.
                        sSYSALIO_OrderList(iOrderList_Count, 17) = sLX_DGV_OrderList_Columns(18)
                    ElseIf dParts(iPos, 3) = iTyp And dParts(iPos, 5) = 2 Then
                        iOrderList_Count = iOrderList_Count + 1
                        sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString
                        sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString
                        sSYSALIO_OrderList(iOrderList_Count, 2) = dParts(iPos, 4).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(iTyp, 0).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(iTyp, 1).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(iTyp, 4).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(iTyp, 2).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(iTyp, 3).ToString
                        Select Case iCL_ProfilTyp_Field(iTyp, 0)
                            Case 2
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 4
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 7
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 8
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 9
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case Else
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = "-"
                        End Select
                        ' Example for class 2: with delivery 6000 and a part of 5990, column 9
                        ' shows 6000 and column 17 shows "L = 5990 mm" followed by entry 22.
                        sSYSALIO_OrderList(iOrderList_Count, 9) = dCL_Lieferlaenge(iTyp).ToString
                        dWeight = Math.Round(dWeightPerMeter * (dParts(iPos, 1) - Val(Replace(sSYSALIO_PartsList(iPos, 12), ",", "."))) / 1000, 3)
                        sSYSALIO_OrderList(iOrderList_Count, 10) = dWeight.ToString
                        ' YYYYY marks a row ordered at the delivery length, and the efficiency in
                        ' column 16 is put in parentheses.
                        sSYSALIO_OrderList(iOrderList_Count, 11) = "YYYYY"
                        sSYSALIO_OrderList(iOrderList_Count, 16) = "L = " & sSYSALIO_OrderList(iOrderList_Count, 9) & " mm / (E = 100,00 %)"
                        sSYSALIO_OrderList(iOrderList_Count, 17) = "L = " & CStr(dParts(iPos, 1) - CDbl(Val(Replace(sSYSALIO_PartsList(iPos, 12), ",", ".")).ToString)) & " mm " & sLX_DGV_OrderList_Columns(22)
                    ElseIf dParts(iPos, 3) = iTyp And dParts(iPos, 5) = 3 Then
                        iOrderList_Count = iOrderList_Count + 1
                        sSYSALIO_OrderList(iOrderList_Count, 0) = iOrderList_Count.ToString
                        sSYSALIO_OrderList(iOrderList_Count, 1) = iOrderList_Count.ToString
                        sSYSALIO_OrderList(iOrderList_Count, 2) = dParts(iPos, 4).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 3) = iCL_ProfilTyp_Field(iTyp, 0).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 4) = iCL_ProfilTyp_Field(iTyp, 1).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 5) = iCL_ProfilTyp_Field(iTyp, 4).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 6) = iCL_ProfilTyp_Field(iTyp, 2).ToString
                        sSYSALIO_OrderList(iOrderList_Count, 7) = iCL_ProfilTyp_Field(iTyp, 3).ToString
                        Select Case iCL_ProfilTyp_Field(iTyp, 0)
                            Case 2
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sSProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iSProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 4
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sCProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iCProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 7
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sVAProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iVAProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 8
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sAluProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iAluProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case 9
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = sBrassProfil_Typ(iCL_ProfilTyp_Field(iTyp, 1), (iCL_ProfilTyp_Field(iTyp, 2) - 1) * iBrassProfil_MatAnz(iCL_ProfilTyp_Field(iTyp, 1)) + iCL_ProfilTyp_Field(iTyp, 3), 3)
                            Case Else
                                sSYSALIO_OrderList(iOrderList_Count, 8) = sStBar_Profil_Typ(1)
                                sSYSALIO_OrderList(iOrderList_Count, 15) = "-"
                        End Select
                        sSYSALIO_OrderList(iOrderList_Count, 9) = dCL_Lieferlaenge(iTyp).ToString
                        dWeight = Math.Round(dWeightPerMeter * (dParts(iPos, 1) - Val(Replace(sSYSALIO_PartsList(iPos, 12), ",", "."))) / 1000, 3)
                        sSYSALIO_OrderList(iOrderList_Count, 10) = dWeight.ToString
                        sSYSALIO_OrderList(iOrderList_Count, 11) = "YYYYY"
                        sSYSALIO_OrderList(iOrderList_Count, 16) = "L = " & sSYSALIO_OrderList(iOrderList_Count, 9) & " mm / (E = 100,00 %)"
                        sSYSALIO_OrderList(iOrderList_Count, 17) = "L = " & CStr(dParts(iPos, 1) - CDbl(Val(Replace(sSYSALIO_PartsList(iPos, 12), ",", ".")).ToString)) & " mm " & sLX_DGV_OrderList_Columns(23)
                    End If
                Next

                ' Groups fill 40 to 90 % of the progress bar. Example: 4 groups, after group 2
                ' gives 40 + 25 = 65.
                iProgress = 40 + Int(iTyp * 50 / iCL_ProfilTyp_Anz)
                ProgressBar1.Value = iProgress
                ProgressBar1.Refresh()
                ' bCalcExit is checked after each group. An exit here leaves the offcut and order
                ' lists filled only up to this group, with none of the grids refilled.
                Application.DoEvents()
                If bCalcExit Then
                    Exit Sub
                End If
            Next

            ' The grid steps run only after every group has been placed and listed, so the cut
            ' arrays, the offcut list, the order list and the efficiency field are complete before
            ' Create_CutField is called.
            iProgress = 90
            ProgressBar1.Value = iProgress
            ProgressBar1.Refresh()
            ' Fixed order: Create_CutField, then the cut list grid and Fill_ComboBox_HZ, then the
            ' offcut grid and the order grid, with the progress bar stepped between them.
            Create_CutField()
            Fill_DGV_CutList()
            Fill_ComboBox_HZ()
            iProgress = 93
            ProgressBar1.Value = iProgress
            ProgressBar1.Refresh()
            Fill_DGV_OffCutList()
            iProgress = 97
            ProgressBar1.Value = iProgress
            ProgressBar1.Refresh()
            Fill_DGV_OrderList()
            iProgress = 100
            ProgressBar1.Value = iProgress
            ' Reaching 100 marks a complete run.
            ProgressBar1.Refresh()
            ' Cleared only after a full run; every early exit leaves it as it was.
            bProjectChanged_Calc = False
        End If

    End Sub

#End Region

End Class
