' Rebuilds the form's three-column results grid (label, value, unit) for the selected part and
' records two area figures while doing so. The code in sHAuswahl picks one of five array families
' (SProfil, CProfil, VAProfil, AluProfil, BrassProfil), each indexed by iAuswahl, and every branch
' runs the same steps. First come two kg/m rows from the type table, then one row per geometry
' entry of the current geometry; entries coded 11, 12 and 60 set dPE_Actual_Aq_m2 and
' dPE_Actual_Am_m2_m. Show_Mass_Price_CutLoss and Show_Ao_V run only after the grid and both area
' fields are set.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

#Region "functions"


    ''' <summary>
    ''' Each call starts from an empty grid, so calling it again after a selection change never
    ''' duplicates columns or rows. A selection code other than "2", "4", "7", "8" or "9" leaves the
    ''' grid with headers only and both areas at 0.
    ''' </summary>
    Private Sub Fill_DGV_Results()
        With DataGridView_Results
            ' Setting ColumnCount to 0 removes every column and with it every existing row, so the
            ' columns added below are the only ones present.
            .RowCount = 1
            .ColumnCount = 0
            .Refresh()
            .RowTemplate.Height = 20
            ' Column C0 holds the label text, with a wide minimum width so long labels stay
            ' readable. Header texts come from entries 22, 23 and 24 of sLX_PartEdit.
            .Columns.Add("C0", sLX_PartEdit(22))
            .Columns("C0").MinimumWidth = 302
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' Column C1 holds the numeric value and is right-aligned so the figures line up.
            .Columns.Add("C1", sLX_PartEdit(23))
            .Columns("C1").MinimumWidth = 80
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Column C2 holds the unit text that belongs to the value in C1.
            .Columns.Add("C2", sLX_PartEdit(24))
            .Columns("C2").MinimumWidth = 70
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' Both areas are reset before the branch runs. They stay 0 when no entry carries code
            ' 11, 12 or 60, when bDGV_Results_ClearOnly is set, or when the selection code matches
            ' no branch.
            dPE_Actual_Aq_m2 = 0
            dPE_Actual_Am_m2_m = 0
            Select Case sHAuswahl
                Case Is = "2"
                    ' The mass rows appear only when the part has materials. The type-table row is
                    ' (GeoPointer - 1) * MatAnz + MatPointer; for example GeoPointer 3, MatAnz 4
                    ' and MatPointer 2 give row (3 - 1) * 4 + 2 = 10. Columns 6 and 7 of that row
                    ' supply the two kg/m values.
                    If iSProfil_MatAnz(iAuswahl) > 0 Then
                        ' Val reads only a period as the decimal point, so the comma is replaced
                        ' first: "7,85" becomes 7.85, where Val("7,85") would give 7. CStr then
                        ' formats the number with the current culture's separator.
                        .Rows.Add(sLX_PartEdit(30) & ":", CStr(Val(Replace(sSProfil_Typ(iAuswahl, (Int(iSProfil_GeoPointer(iAuswahl) - 1) * Int(iSProfil_MatAnz(iAuswahl)) + Int(iSProfil_MatPointer(iAuswahl))), 6), ",", "."))), "kg/m")
                        .Rows.Add(sLX_PartEdit(31) & ":", CStr(Val(Replace(sSProfil_Typ(iAuswahl, (Int(iSProfil_GeoPointer(iAuswahl) - 1) * Int(iSProfil_MatAnz(iAuswahl)) + Int(iSProfil_MatPointer(iAuswahl))), 7), ",", "."))), "kg/m")
                    End If
                    ' When only the mass rows are wanted, the geometry rows and the area capture
                    ' are skipped. The calls to Show_Mass_Price_CutLoss and Show_Ao_V at the end
                    ' still run.
                    If bDGV_Results_ClearOnly = True Then Exit Select
                    ' Entry 0 is never shown. A GeoAnz of 1 or less gives no iterations.
                    For i As Integer = 1 To iSProfil_GeoAnz(iAuswahl) - 1
                        ' Only entries whose text reads as a nonzero number get a numeric row. Val
                        ' returns 0 for empty text or text that does not start with a digit.
                        If Val(Replace(sSProfil_GeoData(iAuswahl, iSProfil_GeoPointer(iAuswahl), i), ",", ".")) <> 0 Then
                            ' Type code 0 or 1 takes its label parts (rows 1 and 2) and its unit
                            ' (row 3) from the part's own GeoTypUnit table.
                            If Val(sSProfil_GeoTypUnit(iAuswahl, 0, i)) < 2 Then
                                .Rows.Add(sSProfil_GeoTypUnit(iAuswahl, 1, i) & " " & sSProfil_GeoTypUnit(iAuswahl, 2, i) & ":", CStr(Val(Replace(sSProfil_GeoData(iAuswahl, iSProfil_GeoPointer(iAuswahl), i), ",", "."))), sSProfil_GeoTypUnit(iAuswahl, 3, i))
                            Else
                                ' Any other type code is used as a row index into
                                ' sTechnical_Values, whose columns 1 and 2 form the label and
                                ' column 3 the unit.
                                .Rows.Add(sTechnical_Values(Val(sSProfil_GeoTypUnit(iAuswahl, 0, i)), 1) & " " & sTechnical_Values(Val(sSProfil_GeoTypUnit(iAuswahl, 0, i)), 2) & ":", CStr(Val(Replace(sSProfil_GeoData(iAuswahl, iSProfil_GeoPointer(iAuswahl), i), ",", "."))), sTechnical_Values(Val(sSProfil_GeoTypUnit(iAuswahl, 0, i)), 3))
                            End If
                        Else
                            ' An entry whose value reads as 0 appears only when its type code is
                            ' 2. It is then shown as its raw text with a blank unit, so
                            ' text-valued entries can still be listed; every other zero entry is
                            ' omitted.
                            If Val(sSProfil_GeoTypUnit(iAuswahl, 0, i)) = 2 Then .Rows.Add(sSProfil_GeoTypUnit(iAuswahl, 1, i) & ":", sSProfil_GeoData(iAuswahl, iSProfil_GeoPointer(iAuswahl), i), " ")
                        End If
                        ' The area capture runs for every entry, shown or not. If several entries
                        ' share a code, the last one in index order wins.
                        Select Case Val(sSProfil_GeoTypUnit(iAuswahl, 0, i))
                            Case Is = 11
                                ' The value for code 11 is divided by 10000, so a stored 25
                                ' becomes 0.0025.
                                dPE_Actual_Aq_m2 = (Val(Replace(sSProfil_GeoData(iAuswahl, iSProfil_GeoPointer(iAuswahl), i), ",", "."))) / 10000
                            Case Is = 12, 60
                                ' Codes 12 and 60 both feed the same field unscaled, so whichever
                                ' of them comes later overwrites the other.
                                dPE_Actual_Am_m2_m = (Val(Replace(sSProfil_GeoData(iAuswahl, iSProfil_GeoPointer(iAuswahl), i), ",", ".")))
                        End Select
                    Next

                ' Code "4" repeats the "2" branch step for step on the CProfil arrays, including
                ' the mass-row index formula and the area capture.
                Case Is = "4"
                    If iCProfil_MatAnz(iAuswahl) > 0 Then
                        .Rows.Add(sLX_PartEdit(30) & ":", CStr(Val(Replace(sCProfil_Typ(iAuswahl, (Int(iCProfil_GeoPointer(iAuswahl) - 1) * Int(iCProfil_MatAnz(iAuswahl)) + Int(iCProfil_MatPointer(iAuswahl))), 6), ",", "."))), "kg/m")
                        .Rows.Add(sLX_PartEdit(31) & ":", CStr(Val(Replace(sCProfil_Typ(iAuswahl, (Int(iCProfil_GeoPointer(iAuswahl) - 1) * Int(iCProfil_MatAnz(iAuswahl)) + Int(iCProfil_MatPointer(iAuswahl))), 7), ",", "."))), "kg/m")
                    End If
                    ' This skip works as in the "2" branch: both areas stay at 0.
                    If bDGV_Results_ClearOnly = True Then Exit Select
                    For i As Integer = 1 To iCProfil_GeoAnz(iAuswahl) - 1
                        If Val(Replace(sCProfil_GeoData(iAuswahl, iCProfil_GeoPointer(iAuswahl), i), ",", ".")) <> 0 Then
                            If Val(sCProfil_GeoTypUnit(iAuswahl, 0, i)) < 2 Then
                                .Rows.Add(sCProfil_GeoTypUnit(iAuswahl, 1, i) & " " & sCProfil_GeoTypUnit(iAuswahl, 2, i) & ":", CStr(Val(Replace(sCProfil_GeoData(iAuswahl, iCProfil_GeoPointer(iAuswahl), i), ",", "."))), sCProfil_GeoTypUnit(iAuswahl, 3, i))
                            Else
                                .Rows.Add(sTechnical_Values(Val(sCProfil_GeoTypUnit(iAuswahl, 0, i)), 1) & " " & sTechnical_Values(Val(sCProfil_GeoTypUnit(iAuswahl, 0, i)), 2) & ":", CStr(Val(Replace(sCProfil_GeoData(iAuswahl, iCProfil_GeoPointer(iAuswahl), i), ",", "."))), sTechnical_Values(Val(sCProfil_GeoTypUnit(iAuswahl, 0, i)), 3))
                            End If
                        Else
                            If Val(sCProfil_GeoTypUnit(iAuswahl, 0, i)) = 2 Then .Rows.Add(sCProfil_GeoTypUnit(iAuswahl, 1, i) & ":", sCProfil_GeoData(iAuswahl, iCProfil_GeoPointer(iAuswahl), i), " ")
                        End If
                        Select Case Val(sCProfil_GeoTypUnit(iAuswahl, 0, i))
                            Case Is = 11
                                dPE_Actual_Aq_m2 = (Val(Replace(sCProfil_GeoData(iAuswahl, iCProfil_GeoPointer(iAuswahl), i), ",", "."))) / 10000
                            Case Is = 12, 60
                                dPE_Actual_Am_m2_m = (Val(Replace(sCProfil_GeoData(iAuswahl, iCProfil_GeoPointer(iAuswahl), i), ",", ".")))
                        End Select
                    Next

                ' Code "7" repeats the same steps on the VAProfil arrays.
                Case Is = "7"
                    If iVAProfil_MatAnz(iAuswahl) > 0 Then
                        .Rows.Add(sLX_PartEdit(30) & ":", CStr(Val(Replace(sVAProfil_Typ(iAuswahl, (Int(iVAProfil_GeoPointer(iAuswahl) - 1) * Int(iVAProfil_MatAnz(iAuswahl)) + Int(iVAProfil_MatPointer(iAuswahl))), 6), ",", "."))), "kg/m")
                        .Rows.Add(sLX_PartEdit(31) & ":", CStr(Val(Replace(sVAProfil_Typ(iAuswahl, (Int(iVAProfil_GeoPointer(iAuswahl) - 1) * Int(iVAProfil_MatAnz(iAuswahl)) + Int(iVAProfil_MatPointer(iAuswahl))), 7), ",", "."))), "kg/m")
                    End If
                    If bDGV_Results_ClearOnly = True Then Exit Select
                    ' The loop bound, zero handling and label sources match the "2" branch.
                    For i As Integer = 1 To iVAProfil_GeoAnz(iAuswahl) - 1
                        If Val(Replace(sVAProfil_GeoData(iAuswahl, iVAProfil_GeoPointer(iAuswahl), i), ",", ".")) <> 0 Then
                            If Val(sVAProfil_GeoTypUnit(iAuswahl, 0, i)) < 2 Then
                                .Rows.Add(sVAProfil_GeoTypUnit(iAuswahl, 1, i) & " " & sVAProfil_GeoTypUnit(iAuswahl, 2, i) & ":", CStr(Val(Replace(sVAProfil_GeoData(iAuswahl, iVAProfil_GeoPointer(iAuswahl), i), ",", "."))), sVAProfil_GeoTypUnit(iAuswahl, 3, i))
                            Else
                                .Rows.Add(sTechnical_Values(Val(sVAProfil_GeoTypUnit(iAuswahl, 0, i)), 1) & " " & sTechnical_Values(Val(sVAProfil_GeoTypUnit(iAuswahl, 0, i)), 2) & ":", CStr(Val(Replace(sVAProfil_GeoData(iAuswahl, iVAProfil_GeoPointer(iAuswahl), i), ",", "."))), sTechnical_Values(Val(sVAProfil_GeoTypUnit(iAuswahl, 0, i)), 3))
                            End If
                        Else
                            If Val(sVAProfil_GeoTypUnit(iAuswahl, 0, i)) = 2 Then .Rows.Add(sVAProfil_GeoTypUnit(iAuswahl, 1, i) & ":", sVAProfil_GeoData(iAuswahl, iVAProfil_GeoPointer(iAuswahl), i), " ")
                        End If
                        Select Case Val(sVAProfil_GeoTypUnit(iAuswahl, 0, i))
                            Case Is = 11
                                dPE_Actual_Aq_m2 = (Val(Replace(sVAProfil_GeoData(iAuswahl, iVAProfil_GeoPointer(iAuswahl), i), ",", "."))) / 10000
                            Case Is = 12, 60
                                dPE_Actual_Am_m2_m = (Val(Replace(sVAProfil_GeoData(iAuswahl, iVAProfil_GeoPointer(iAuswahl), i), ",", ".")))
                        End Select
                    Next

                ' Code "8" repeats the same steps on the AluProfil arrays.
                Case Is = "8"
                    If iAluProfil_MatAnz(iAuswahl) > 0 Then
                        .Rows.Add(sLX_PartEdit(30) & ":", CStr(Val(Replace(sAluProfil_Typ(iAuswahl, (Int(iAluProfil_GeoPointer(iAuswahl) - 1) * Int(iAluProfil_MatAnz(iAuswahl)) + Int(iAluProfil_MatPointer(iAuswahl))), 6), ",", "."))), "kg/m")
                        .Rows.Add(sLX_PartEdit(31) & ":", CStr(Val(Replace(sAluProfil_Typ(iAuswahl, (Int(iAluProfil_GeoPointer(iAuswahl) - 1) * Int(iAluProfil_MatAnz(iAuswahl)) + Int(iAluProfil_MatPointer(iAuswahl))), 7), ",", "."))), "kg/m")
                    End If
                    If bDGV_Results_ClearOnly = True Then Exit Select
                    For i As Integer = 1 To iAluProfil_GeoAnz(iAuswahl) - 1
                        If Val(Replace(sAluProfil_GeoData(iAuswahl, iAluProfil_GeoPointer(iAuswahl), i), ",", ".")) <> 0 Then
                            If Val(sAluProfil_GeoTypUnit(iAuswahl, 0, i)) < 2 Then
                                .Rows.Add(sAluProfil_GeoTypUnit(iAuswahl, 1, i) & " " & sAluProfil_GeoTypUnit(iAuswahl, 2, i) & ":", CStr(Val(Replace(sAluProfil_GeoData(iAuswahl, iAluProfil_GeoPointer(iAuswahl), i), ",", "."))), sAluProfil_GeoTypUnit(iAuswahl, 3, i))
                            Else
                                .Rows.Add(sTechnical_Values(Val(sAluProfil_GeoTypUnit(iAuswahl, 0, i)), 1) & " " & sTechnical_Values(Val(sAluProfil_GeoTypUnit(iAuswahl, 0, i)), 2) & ":", CStr(Val(Replace(sAluProfil_GeoData(iAuswahl, iAluProfil_GeoPointer(iAuswahl), i), ",", "."))), sTechnical_Values(Val(sAluProfil_GeoTypUnit(iAuswahl, 0, i)), 3))
                            End If
                        Else
                            If Val(sAluProfil_GeoTypUnit(iAuswahl, 0, i)) = 2 Then .Rows.Add(sAluProfil_GeoTypUnit(iAuswahl, 1, i) & ":", sAluProfil_GeoData(iAuswahl, iAluProfil_GeoPointer(iAuswahl), i), " ")
                        End If
                        Select Case Val(sAluProfil_GeoTypUnit(iAuswahl, 0, i))
                            Case Is = 11
                                ' The same divide-by-10000 scaling applies as in the other
                                ' branches.
                                dPE_Actual_Aq_m2 = (Val(Replace(sAluProfil_GeoData(iAuswahl, iAluProfil_GeoPointer(iAuswahl), i), ",", "."))) / 10000
                            Case Is = 12, 60
                                dPE_Actual_Am_m2_m = (Val(Replace(sAluProfil_GeoData(iAuswahl, iAluProfil_GeoPointer(iAuswahl), i), ",", ".")))
                        End Select
                    Next

                ' Code "9" repeats the same steps on the BrassProfil arrays.
                Case Is = "9"
                    If iBrassProfil_MatAnz(iAuswahl) > 0 Then
                        .Rows.Add(sLX_PartEdit(30) & ":", CStr(Val(Replace(sBrassProfil_Typ(iAuswahl, (Int(iBrassProfil_GeoPointer(iAuswahl) - 1) * Int(iBrassProfil_MatAnz(iAuswahl)) + Int(iBrassProfil_MatPointer(iAuswahl))), 6), ",", "."))), "kg/m")
                        .Rows.Add(sLX_PartEdit(31) & ":", CStr(Val(Replace(sBrassProfil_Typ(iAuswahl, (Int(iBrassProfil_GeoPointer(iAuswahl) - 1) * Int(iBrassProfil_MatAnz(iAuswahl)) + Int(iBrassProfil_MatPointer(iAuswahl))), 7), ",", "."))), "kg/m")
                    End If
                    If bDGV_Results_ClearOnly = True Then Exit Select
                    For i As Integer = 1 To iBrassProfil_GeoAnz(iAuswahl) - 1
                        If Val(Replace(sBrassProfil_GeoData(iAuswahl, iBrassProfil_GeoPointer(iAuswahl), i), ",", ".")) <> 0 Then
                            If Val(sBrassProfil_GeoTypUnit(iAuswahl, 0, i)) < 2 Then
                                .Rows.Add(sBrassProfil_GeoTypUnit(iAuswahl, 1, i) & " " & sBrassProfil_GeoTypUnit(iAuswahl, 2, i) & ":", CStr(Val(Replace(sBrassProfil_GeoData(iAuswahl, iBrassProfil_GeoPointer(iAuswahl), i), ",", "."))), sBrassProfil_GeoTypUnit(iAuswahl, 3, i))
                            Else
                                .Rows.Add(sTechnical_Values(Val(sBrassProfil_GeoTypUnit(iAuswahl, 0, i)), 1) & " " & sTechnical_Values(Val(sBrassProfil_GeoTypUnit(iAuswahl, 0, i)), 2) & ":", CStr(Val(Replace(sBrassProfil_GeoData(iAuswahl, iBrassProfil_GeoPointer(iAuswahl), i), ",", "."))), sTechnical_Values(Val(sBrassProfil_GeoTypUnit(iAuswahl, 0, i)), 3))
                            End If
                        Else
                            If Val(sBrassProfil_GeoTypUnit(iAuswahl, 0, i)) = 2 Then .Rows.Add(sBrassProfil_GeoTypUnit(iAuswahl, 1, i) & ":", sBrassProfil_GeoData(iAuswahl, iBrassProfil_GeoPointer(iAuswahl), i), " ")
                        End If
                        Select Case Val(sBrassProfil_GeoTypUnit(iAuswahl, 0, i))
                            Case Is = 11
                                dPE_Actual_Aq_m2 = (Val(Replace(sBrassProfil_GeoData(iAuswahl, iBrassProfil_GeoPointer(iAuswahl), i), ",", "."))) / 10000
                            Case Is = 12, 60
                                ' As in the other branches, a later code 12 or 60 entry overwrites
                                ' an earlier one.
                                dPE_Actual_Am_m2_m = (Val(Replace(sBrassProfil_GeoData(iAuswahl, iBrassProfil_GeoPointer(iAuswahl), i), ",", ".")))
                        End Select
                    Next
            End Select
        End With

        ' These two calls come after the With block, so they read the finished grid and the
        ' just-set area fields. Moving them earlier would let them see the previous part's values
        ' or zero.
        Show_Mass_Price_CutLoss()
        Show_Ao_V()
    End Sub

#End Region

End Class
