' Fills ComboBox_Auswahl from one of five profile families, chosen by sHAuswahl, for the record at
' index iAuswahl, and then selects the entry that matches that family's current geo pointer. Each
' family keeps a type code in column 16 of its Typ array. Code 1 rows are always listed, code 5
' rows need bShowDisabledData, and rows with any other code are listed unless bShowFavsOnly is
' set. While filling, iComboBoxIndexField records which data row each combo position came from,
' and the selection step reads that map back to turn the stored row pointer into a combo index.
' The method reads the form-level flags bShowFavsOnly, bShowDisabledData and their _Switched
' variants, recomputes bContainsFavs and bContainsDisabledData, and can write bShowDisabledData
' and the family's geo pointer.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

#Region "(sub) Fill_ComboBox_Auswahl"

    ''' <summary>
    ''' Needs sHAuswahl, iAuswahl and the chosen family's arrays to be loaded first, because all
    ''' input comes from form fields. If sHAuswahl is not 2, 4, 7, 8 or 9, the combo is left cleared
    ''' and empty.
    ''' </summary>
    Private Sub Fill_ComboBox_Auswahl()

        Dim sTyp As String
        ' Counts the entries actually added. It is also the highest iComboBoxIndexField slot
        ' written by this call, so it is smaller than the family's type count whenever rows are
        ' filtered out.
        Dim GeoDaten_AnzInAuswahl As Integer = 0
        ' Both flags are cleared first so that afterwards they describe only the list built by
        ' this call. bContainsDisabledData stays False when bShowFavsOnly is set, even if code 5
        ' rows exist, because it is only set inside the Not bShowFavsOnly test.
        bContainsFavs = False
        bContainsDisabledData = False

        ' These are the find and replace texts applied to every label, loaded per branch from the
        ' family's BezK array. When BezK_No is 1, both texts are the same slot and labels pass
        ' through unchanged.
        Dim ReplaceString1 = ""
        Dim ReplaceString2 = ""


        With ComboBox_Auswahl
            ' Every call rebuilds the list from scratch, so combo positions are renumbered and any
            ' earlier SelectedIndex no longer refers to the same row.
            .Items.Clear()

            Select Case sHAuswahl
                Case "2"
                    'Show SPROFIL GeoData

                    iTypIndexActual = (iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl) + iSProfil_MatPointer(iAuswahl)

                    ' iTypIndexActual, set just above, locates the type row of the currently
                    ' pointed geo entry. Rows are grouped per geo entry, MatAnz rows per group,
                    ' and MatPointer picks the row inside a group. Example: GeoPointer 3, MatAnz
                    ' 4, MatPointer 2 gives (3-1)*4+2 = 10. A current entry with code 5 turns
                    ' bShowDisabledData on so that entry gets listed. This method never sets the
                    ' flag back to False.
                    If Val(sSProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 5 Then
                        bShowDisabledData = True
                    End If

                    '20110502 ------------------------------------------------------------------------------------------------------------"
                    ReplaceString1 = sSProfil_BezK(iAuswahl, 1)                                             '  FH 40    BP 40       Standard1
                    ' Each displayed label has the slot-1 text replaced by the slot chosen by
                    ' BezK_No. Replace returns a new string, so the stored GeoData text is not
                    ' changed, only the copy shown in the combo.
                    ReplaceString2 = sSProfil_BezK(iAuswahl, iSProfil_BezK_No(iAuswahl))                    '  FH 40    BP 35       Standard2
                    '---End---20110502 "


                    For n = 1 To iSProfil_TypAnz(iAuswahl) 'MaxTypes
                        ' Uses the same layout formula as iTypIndexActual, with n in place of the
                        ' geo pointer. With MatAnz 4 and MatPointer 2, n=1 reads type row 2 and
                        ' n=2 reads type row 6.
                        iTypIndex = (n - 1) * iSProfil_MatAnz(iAuswahl) + iSProfil_MatPointer(iAuswahl)
                        sTyp = sSProfil_Typ(iAuswahl, iTypIndex, 16)
                        ' Val converts the column-16 text to a number. Text that does not start
                        ' with a number gives 0 and therefore falls to Case Else.
                        Select Case Val(sTyp)
                            Case 1
                                bContainsFavs = True
                                ' The item text is the raw type code, five spaces, then column 0
                                ' of the GeoData row after replacement. Code 1 rows are added in
                                ' every mode.
                                .Items.Add(sTyp + "     " + Replace(sSProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                ' Maps the 1-based combo position to data row n, so combo index k
                                ' corresponds to slot k+1. Example: if rows 1 and 3 are added and
                                ' row 2 is skipped, slots 1 and 2 hold 1 and 3.
                                iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n

                            Case 5
                                ' Code 5 rows are hidden outright while bShowFavsOnly is set.
                                ' Otherwise they also need bShowDisabledData to be shown.
                                If Not bShowFavsOnly Then

                                    ' This flag is set even when the row is then not shown, so it
                                    ' reports that code 5 rows exist for this record.
                                    bContainsDisabledData = True

                                    If bShowDisabledData Then
                                        .Items.Add(sTyp + "     " + Replace(sSProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                        GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                        iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                    End If

                                End If

                            Case Else
                                ' Every other code, including 0 from non-numeric text, is listed
                                ' unless bShowFavsOnly is set.
                                If Not bShowFavsOnly Then
                                    .Items.Add(sTyp + "     " + Replace(sSProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                    GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                    iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                End If
                        End Select

                    Next

                    ' This branch handles selection after the favourites mode was toggled. The
                    ' clamp writes 1 back into the family's pointer array, so the stored pointer
                    ' itself changes, not just the lookup.
                    If bShowFavsOnly_Switched Then
                        If iSProfil_GeoPointer(iAuswahl) < 1 Then
                            iSProfil_GeoPointer(iAuswahl) = 1
                        End If

                        ' When bShowFavsOnly is set, only a code 1 entry is certain to be listed.
                        ' So the stored pointer is searched for only when the current entry has
                        ' code 1; otherwise the first entry is selected.
                        If Val(sSProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 1 Then
                            For n = 1 To iSProfil_TypAnz(iAuswahl) 'MaxTypes
                                ' Reverse lookup through iComboBoxIndexField: the first slot whose
                                ' row number equals the geo pointer gives combo index n-1. This
                                ' loop runs up to the family's type count rather than
                                ' GeoDaten_AnzInAuswahl.
                                If iComboBoxIndexField(n) = iSProfil_GeoPointer(iAuswahl) Then
                                    ' Setting SelectedIndex raises the combo's
                                    ' SelectedIndexChanged event, so its handler runs here, before
                                    ' this method returns.
                                    .SelectedIndex = n - 1
                                    Exit For
                                End If
                            Next
                        Else
                            ' Falls back to the first entry when the current geo entry is not a
                            ' code 1 row.
                            .SelectedIndex = 0
                        End If

                        ' Refresh repaints the combo at once. Only the two _Switched branches call
                        ' it.
                        .Refresh()

                    ElseIf bShowDisabledData_Switched Then

                        ' After the disabled-data mode was toggled, the clamped pointer is looked
                        ' up without checking its type code. If no slot matches, this method sets
                        ' no index.
                        If iSProfil_GeoPointer(iAuswahl) < 1 Then
                            iSProfil_GeoPointer(iAuswahl) = 1
                        End If
                        For n = 1 To iSProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iSProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                        .Refresh()

                    ElseIf Val(sSProfil_Typ(iAuswahl, iTypIndexActual, 16)) < 2 Then
                        ' This is the default case for a current code below 2, such as 1 or 0. The
                        ' search is bounded by GeoDaten_AnzInAuswahl, so only slots written during
                        ' this call are compared.
                        For n = 1 To GeoDaten_AnzInAuswahl
                            If iComboBoxIndexField(n) = iSProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    Else
                        ' Covers a current code of 2 or more with neither mode switched. A current
                        ' code 5 entry is in the list here because bShowDisabledData was forced on
                        ' above, unless bShowFavsOnly removed it during the fill.
                        For n = 1 To iSProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iSProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    End If

                ' Same steps as the case "2" branch, applied to the CProfil arrays: current type
                ' row, disabled-data forcing, label replacement, filtered fill, then selection.
                Case "4"
                    'Show CPROFIL GeoData
                    iTypIndexActual = (iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl) + iCProfil_MatPointer(iAuswahl)

                    ' With iCProfil_GeoPointer 1 the formula reduces to iCProfil_MatPointer, the
                    ' row inside the first group.
                    If Val(sCProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 5 Then
                        bShowDisabledData = True
                    End If

                    '20110502 ------------------------------------------------------------------------------------------------------------"
                    ReplaceString1 = sCProfil_BezK(iAuswahl, 1)                                             '  FH 40    BP 40       Standard1
                    ' The replacement slot comes from iCProfil_BezK_No for this record, so each
                    ' record can use its own replacement label.
                    ReplaceString2 = sCProfil_BezK(iAuswahl, iCProfil_BezK_No(iAuswahl))                    '  FH 40    BP 35       Standard2
                    '---End---20110502 "


                    For n = 1 To iCProfil_TypAnz(iAuswahl) 'MaxTypes
                        ' Changing iCProfil_MatAnz or iCProfil_MatPointer shifts which type row
                        ' every geo entry of this record reads.
                        iTypIndex = (n - 1) * iCProfil_MatAnz(iAuswahl) + iCProfil_MatPointer(iAuswahl)
                        sTyp = sCProfil_Typ(iAuswahl, iTypIndex, 16)
                        ' Adds the same three-way filter as the other branches; only the arrays
                        ' differ.
                        Select Case Val(sTyp)
                            Case 1
                                bContainsFavs = True
                                .Items.Add(sTyp + "     " + Replace(sCProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                ' iComboBoxIndexField is shared by all branches. In one call, only
                                ' the branch chosen by sHAuswahl writes it.
                                iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                            Case 5
                                If Not bShowFavsOnly Then

                                    ' As above, this marks hidden code 5 rows for the caller even
                                    ' when bShowDisabledData keeps them out of the list.
                                    bContainsDisabledData = True

                                    If bShowDisabledData Then
                                        .Items.Add(sTyp + "     " + Replace(sCProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                        GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                        iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                    End If
                                End If
                            Case Else
                                If Not bShowFavsOnly Then
                                    .Items.Add(sTyp + "     " + Replace(sCProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                    GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                    iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                End If
                        End Select
                    Next
                    ' The clamp to at least 1 is stored back into iCProfil_GeoPointer for this
                    ' record.
                    If bShowFavsOnly_Switched Then
                        If iCProfil_GeoPointer(iAuswahl) < 1 Then
                            iCProfil_GeoPointer(iAuswahl) = 1
                        End If

                        ' The code 1 test reads the current entry's type row computed at the top
                        ' of this branch, not a row from the fill loop.
                        If Val(sCProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 1 Then
                            For n = 1 To iCProfil_TypAnz(iAuswahl) 'MaxTypes
                                If iComboBoxIndexField(n) = iCProfil_GeoPointer(iAuswahl) Then
                                    .SelectedIndex = n - 1
                                    Exit For
                                End If
                            Next
                        Else
                            ' Selects the first entry because a non-code-1 current entry is not
                            ' listed in this mode.
                            .SelectedIndex = 0
                        End If

                        .Refresh()

                    ElseIf bShowDisabledData_Switched Then

                        ' The disabled-data toggle path does a direct pointer lookup, as in the
                        ' case "2" branch.
                        If iCProfil_GeoPointer(iAuswahl) < 1 Then
                            iCProfil_GeoPointer(iAuswahl) = 1
                        End If
                        For n = 1 To iCProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iCProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                        .Refresh()

                    ElseIf Val(sCProfil_Typ(iAuswahl, iTypIndexActual, 16)) < 2 Then
                        ' Bounded by the number of added entries, so a pointer whose row was
                        ' filtered out finds no slot and no index is set here.
                        For n = 1 To GeoDaten_AnzInAuswahl
                            If iComboBoxIndexField(n) = iCProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    Else
                        ' Full type-count search for a current code of 2 or more.
                        For n = 1 To iCProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iCProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    End If

                ' Same steps again, applied to the VAProfil arrays.
                Case "7"
                    'Show VAPROFIL GeoData
                    iTypIndexActual = (iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl) + iVAProfil_MatPointer(iAuswahl)

                    ' Forces bShowDisabledData on when the current VAProfil entry has code 5. The
                    ' flag persists across later calls.
                    If Val(sVAProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 5 Then
                        bShowDisabledData = True
                    End If

                    '20110502 ------------------------------------------------------------------------------------------------------------"
                    ReplaceString1 = sVAProfil_BezK(iAuswahl, 1)                                             '  FH 40    BP 40       Standard1
                    ' iVAProfil_BezK_No picks the replacement label slot for this record.
                    ReplaceString2 = sVAProfil_BezK(iAuswahl, iVAProfil_BezK_No(iAuswahl))                    '  FH 40    BP 35       Standard2
                    '---End---20110502 "

                    For n = 1 To iVAProfil_TypAnz(iAuswahl) 'MaxTypes
                        iTypIndex = (n - 1) * iVAProfil_MatAnz(iAuswahl) + iVAProfil_MatPointer(iAuswahl)
                        sTyp = sVAProfil_Typ(iAuswahl, iTypIndex, 16)
                        ' A code 1 row is added and also sets bContainsFavs. Code 5 and other
                        ' codes follow the bShowFavsOnly and bShowDisabledData rules.
                        Select Case Val(sTyp)
                            Case 1
                                bContainsFavs = True
                                .Items.Add(sTyp + "     " + Replace(sVAProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                            Case 5
                                If Not bShowFavsOnly Then
                                    bContainsDisabledData = True
                                    If bShowDisabledData Then
                                        .Items.Add(sTyp + "     " + Replace(sVAProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                        GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                        iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                    End If
                                End If
                            Case Else
                                If Not bShowFavsOnly Then
                                    .Items.Add(sTyp + "     " + Replace(sVAProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                    GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                    iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                End If
                        End Select
                    Next
                    ' The favourites toggle path clamps iVAProfil_GeoPointer to at least 1 and
                    ' stores it back.
                    If bShowFavsOnly_Switched Then
                        If iVAProfil_GeoPointer(iAuswahl) < 1 Then
                            iVAProfil_GeoPointer(iAuswahl) = 1
                        End If

                        ' Only a current code 1 entry is searched for. Any other code selects
                        ' index 0.
                        If Val(sVAProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 1 Then
                            For n = 1 To iVAProfil_TypAnz(iAuswahl) 'MaxTypes
                                If iComboBoxIndexField(n) = iVAProfil_GeoPointer(iAuswahl) Then
                                    .SelectedIndex = n - 1
                                    Exit For
                                End If
                            Next
                        Else
                            .SelectedIndex = 0
                        End If

                        .Refresh()

                    ElseIf bShowDisabledData_Switched Then

                        If iVAProfil_GeoPointer(iAuswahl) < 1 Then
                            iVAProfil_GeoPointer(iAuswahl) = 1
                        End If
                        For n = 1 To iVAProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iVAProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                        .Refresh()

                    ElseIf Val(sVAProfil_Typ(iAuswahl, iTypIndexActual, 16)) < 2 Then
                        ' Searches only the slots filled by this call, up to
                        ' GeoDaten_AnzInAuswahl.
                        For n = 1 To GeoDaten_AnzInAuswahl
                            If iComboBoxIndexField(n) = iVAProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    Else
                        ' In the remaining case, the lookup runs over iVAProfil_TypAnz slots.
                        For n = 1 To iVAProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iVAProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    End If

                ' Same steps again, applied to the AluProfil arrays.
                Case "8"
                    'Show ALUPROFIL GeoData
                    iTypIndexActual = (iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl) + iAluProfil_MatPointer(iAuswahl)

                    ' The type row is computed from iAluProfil_GeoPointer, MatAnz and MatPointer.
                    ' Example: pointer 2, MatAnz 3, MatPointer 1 gives row 4.
                    If Val(sAluProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 5 Then
                        bShowDisabledData = True
                    End If

                    '20110502 ------------------------------------------------------------------------------------------------------------"
                    ReplaceString1 = sAluProfil_BezK(iAuswahl, 1)                                             '  FH 40    BP 40       Standard1
                    ' Labels of this family get slot 1 of sAluProfil_BezK replaced by the slot
                    ' from iAluProfil_BezK_No.
                    ReplaceString2 = sAluProfil_BezK(iAuswahl, iAluProfil_BezK_No(iAuswahl))                    '  FH 40    BP 35       Standard2
                    '---End---20110502 "

                    For n = 1 To iAluProfil_TypAnz(iAuswahl) 'MaxTypes
                        iTypIndex = (n - 1) * iAluProfil_MatAnz(iAuswahl) + iAluProfil_MatPointer(iAuswahl)
                        sTyp = sAluProfil_Typ(iAuswahl, iTypIndex, 16)
                        ' Converts the type code with Val before the three-way filter, so
                        ' non-numeric codes count as 0.
                        Select Case Val(sTyp)
                            Case 1
                                bContainsFavs = True
                                .Items.Add(sTyp + "     " + Replace(sAluProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                            Case 5
                                If Not bShowFavsOnly Then
                                    bContainsDisabledData = True
                                    If bShowDisabledData Then
                                        .Items.Add(sTyp + "     " + Replace(sAluProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                        GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                        iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                    End If
                                End If
                            Case Else
                                If Not bShowFavsOnly Then
                                    .Items.Add(sTyp + "     " + Replace(sAluProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                    GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                    iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                End If
                        End Select
                    Next
                    ' The clamp writes into iAluProfil_GeoPointer, changing the stored pointer for
                    ' this record.
                    If bShowFavsOnly_Switched Then
                        If iAluProfil_GeoPointer(iAuswahl) < 1 Then
                            iAluProfil_GeoPointer(iAuswahl) = 1
                        End If

                        If Val(sAluProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 1 Then
                            For n = 1 To iAluProfil_TypAnz(iAuswahl) 'MaxTypes
                                If iComboBoxIndexField(n) = iAluProfil_GeoPointer(iAuswahl) Then
                                    .SelectedIndex = n - 1
                                    Exit For
                                End If
                            Next
                        Else
                            ' The first entry is chosen when the current AluProfil entry is not
                            ' code 1.
                            .SelectedIndex = 0
                        End If

                        .Refresh()

                    ElseIf bShowDisabledData_Switched Then

                        If iAluProfil_GeoPointer(iAuswahl) < 1 Then
                            iAluProfil_GeoPointer(iAuswahl) = 1
                        End If
                        For n = 1 To iAluProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iAluProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                        .Refresh()

                    ElseIf Val(sAluProfil_Typ(iAuswahl, iTypIndexActual, 16)) < 2 Then
                        ' A match sets the combo index to slot number minus one, because the map
                        ' is 1-based and SelectedIndex is 0-based.
                        For n = 1 To GeoDaten_AnzInAuswahl
                            If iComboBoxIndexField(n) = iAluProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    Else
                        ' Full-count lookup for a current code of 2 or more.
                        For n = 1 To iAluProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iAluProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    End If

                ' Same steps again, applied to the BrassProfil arrays.
                Case "9"
                    'Show BRASSPROFIL GeoData
                    iTypIndexActual = (iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl) + iBrassProfil_MatPointer(iAuswahl)

                    ' A current code 5 entry turns bShowDisabledData on before the fill, so the
                    ' entry is included unless bShowFavsOnly is set.
                    If Val(sBrassProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 5 Then
                        bShowDisabledData = True
                    End If

                    '20110502 ------------------------------------------------------------------------------------------------------------"
                    ReplaceString1 = sBrassProfil_BezK(iAuswahl, 1)                                             '  FH 40    BP 40       Standard1
                    ' The replacement label for this record comes from sBrassProfil_BezK at slot
                    ' iBrassProfil_BezK_No.
                    ReplaceString2 = sBrassProfil_BezK(iAuswahl, iBrassProfil_BezK_No(iAuswahl))                    '  FH 40    BP 35       Standard2
                    '---End---20110502 "

                    For n = 1 To iBrassProfil_TypAnz(iAuswahl) 'MaxTypes
                        iTypIndex = (n - 1) * iBrassProfil_MatAnz(iAuswahl) + iBrassProfil_MatPointer(iAuswahl)
                        sTyp = sBrassProfil_Typ(iAuswahl, iTypIndex, 16)
                        ' Runs the same filter as the other branches; GeoData column 0 of row n
                        ' supplies the label.
                        Select Case Val(sTyp)
                            Case 1
                                bContainsFavs = True
                                .Items.Add(sTyp + "     " + Replace(sBrassProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                            Case 5
                                If Not bShowFavsOnly Then
                                    bContainsDisabledData = True
                                    If bShowDisabledData Then
                                        .Items.Add(sTyp + "     " + Replace(sBrassProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                        GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                        iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                    End If
                                End If
                            Case Else
                                If Not bShowFavsOnly Then
                                    .Items.Add(sTyp + "     " + Replace(sBrassProfil_GeoData(iAuswahl, n, 0), ReplaceString1, ReplaceString2))    '20110502 +++  Edit material direct
                                    GeoDaten_AnzInAuswahl = GeoDaten_AnzInAuswahl + 1
                                    iComboBoxIndexField(GeoDaten_AnzInAuswahl) = n
                                End If
                        End Select
                    Next
                    ' After the favourites toggle, the clamped pointer is stored back into
                    ' iBrassProfil_GeoPointer.
                    If bShowFavsOnly_Switched Then
                        If iBrassProfil_GeoPointer(iAuswahl) < 1 Then
                            iBrassProfil_GeoPointer(iAuswahl) = 1
                        End If

                        If Val(sBrassProfil_Typ(iAuswahl, iTypIndexActual, 16)) = 1 Then
                            For n = 1 To iBrassProfil_TypAnz(iAuswahl) 'MaxTypes
                                If iComboBoxIndexField(n) = iBrassProfil_GeoPointer(iAuswahl) Then
                                    .SelectedIndex = n - 1
                                    Exit For
                                End If
                            Next
                        Else
                            .SelectedIndex = 0
                        End If

                        .Refresh()

                    ElseIf bShowDisabledData_Switched Then

                        ' The disabled-data toggle path looks the pointer up directly and then
                        ' repaints.
                        If iBrassProfil_GeoPointer(iAuswahl) < 1 Then
                            iBrassProfil_GeoPointer(iAuswahl) = 1
                        End If
                        For n = 1 To iBrassProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iBrassProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                        .Refresh()

                    ElseIf Val(sBrassProfil_Typ(iAuswahl, iTypIndexActual, 16)) < 2 Then
                        ' Bounded by GeoDaten_AnzInAuswahl, like the matching branch of every
                        ' family.
                        For n = 1 To GeoDaten_AnzInAuswahl
                            If iComboBoxIndexField(n) = iBrassProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    Else
                        ' The last case searches iBrassProfil_TypAnz slots. If no slot matches,
                        ' this method sets no selection.
                        For n = 1 To iBrassProfil_TypAnz(iAuswahl) 'MaxTypes
                            If iComboBoxIndexField(n) = iBrassProfil_GeoPointer(iAuswahl) Then
                                .SelectedIndex = n - 1
                                Exit For
                            End If
                        Next
                    End If
            End Select
        End With
    End Sub

#End Region   '(sub) Fill_ComboBox_Auswahl

End Class
