' Builds the part editor's material combo box from one of five profile tables in mdl_sysalio_dim,
' and paints its rows by hand. Fill_ComboBox_Mat picks the table from the string
' mdl_sysalio_dim.sHAuswahl and reads the rows of the profile at index iAuswahl. It turns each row
' into one display line, then selects the row named by that profile's 1-based material pointer,
' writing the clamped pointer back into the module. The counts, rows and pointers are read at call
' time, so the list shows whatever those shared arrays hold at that moment. The DrawItem handler
' paints every line with alternating backgrounds, and the button handler opens the list.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the list from scratch on every call. For each row, column 5 holds a number that
    ''' picks the name column (that number plus 1) and the two other columns that make the bracketed
    ''' detail suffix. The three inner branches differ only in those column choices.
    ''' </summary>
    Private Sub Fill_ComboBox_Mat()
        Dim Zaehler As Integer = 1
        Dim Rueckgabe As String = ""
        Dim d1 As String = ""
        Dim d2 As String = ""

        With ComboBox_Mat
            ' Clearing comes first, so an sHAuswahl value not handled below leaves the combo empty
            ' with nothing selected.
            .Items.Clear()
            ' Only the values 2, 4, 7, 8 and 9 fill the list. Each uses its own count array, row
            ' array and pointer array, all indexed first by iAuswahl.
            Select Case mdl_sysalio_dim.sHAuswahl
                Case Is = "2"
                    ' Rows are 1-based and the loop bound is evaluated once at loop start. A count
                    ' of 0 skips the loop, so no items are added.
                    For Zeile As Integer = 1 To Int(mdl_sysalio_dim.iSProfil_MatAnz(mdl_sysalio_dim.iAuswahl))
                        ' Val reads the number in column 5. Empty or non-numeric text gives 0,
                        ' which falls to Case Else and makes column 1 the name, with columns 2 and
                        ' 3 as details.
                        Zaehler = Val(mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 5))

                        ' Resetting here keeps one row's suffix from carrying into the next row's
                        ' item.
                        Rueckgabe = "" : d1 = "" : d2 = ""

                        ' Example of the column choice for values 1 to 3: 1 names the item from
                        ' column 2 with details 3 and 4; 2 names it from column 3 with details 2
                        ' and 4; 3 names it from column 4 with details 2 and 3. The detail columns
                        ' are the two of columns 2 to 4 that are not the name.
                        Select Case Zaehler
                            Case Is = 1
                                ' d1 and d2 take the cell text here; the length tests below decide
                                ' whether any of it is shown.
                                If mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d1 = mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)
                                If mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                ' The suffix is built only when at least one detail is longer than
                                ' one character, so empty cells and one-character cells such as
                                ' "-" never appear in the text.
                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    ' The first detail leads when it is long enough; otherwise the
                                    ' second one does.
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    ' Worked examples: d1 "M8" and d2 "A2" give "  (M8 / A2)"; d1
                                    ' "-" and d2 "A2" give "  (A2)"; d1 "M8" and d2 "" give "
                                    ' (M8)"; if both are empty or one character long there is no
                                    ' suffix.
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                            ' Same suffix rules as Case 1, but columns 2 and 4 are the details
                            ' because column 3 is the name.
                            Case Is = 2
                                If mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If

                            ' Handles 0, 3 and every other value, always with columns 2 and 3 as
                            ' details. If the value plus 1 falls outside the array's third
                            ' dimension, the name lookup below raises an index error at run time.
                            Case Else
                                If mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d2 = mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                        End Select
                        ' Each item is the name column followed by the suffix, which starts with
                        ' two spaces. Items follow row order, so list index 0 is row 1, which the
                        ' pointer arithmetic below relies on.
                        .Items.Add(mdl_sysalio_dim.sSProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, Zaehler + 1) & Rueckgabe)
                    Next Zeile
                    ' The stored pointer is 1-based while SelectedIndex is 0-based. A pointer
                    ' below 1 is raised to 1, and one past the end of the list (a part saved
                    ' before the profile lost materials) is lowered to the last row. Both are
                    ' written back into the shared array, so the stored value changes as well as
                    ' the selection. With a count of 0 the pointer ends at 0 and nothing is
                    ' selected.
                    If mdl_sysalio_dim.iSProfil_MatPointer(mdl_sysalio_dim.iAuswahl) < 1 Then mdl_sysalio_dim.iSProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = 1
                    If mdl_sysalio_dim.iSProfil_MatPointer(mdl_sysalio_dim.iAuswahl) > .Items.Count Then mdl_sysalio_dim.iSProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = .Items.Count
                    ' SelectedIndex is set only after the loop, because the upper clamp compares
                    ' against Items.Count, which equals the row count only once every row has been
                    ' added.
                    .SelectedIndex = mdl_sysalio_dim.iSProfil_MatPointer(mdl_sysalio_dim.iAuswahl) - 1

                ' Same row layout, suffix rules and pointer handling as case 2, using sCProfil_Mat
                ' rows, the iCProfil_MatAnz count and the iCProfil_MatPointer pointer.
                Case Is = "4"
                    For Zeile As Integer = 1 To Int(mdl_sysalio_dim.iCProfil_MatAnz(mdl_sysalio_dim.iAuswahl))
                        Zaehler = Val(mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 5))

                        Rueckgabe = "" : d1 = "" : d2 = ""

                        Select Case Zaehler
                            Case Is = 1
                                If mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d1 = mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)
                                If mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                            Case Is = 2
                                If mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If

                            Case Else
                                If mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d2 = mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                        End Select
                        .Items.Add(mdl_sysalio_dim.sCProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, Zaehler + 1) & Rueckgabe)
                    Next Zeile
                    If mdl_sysalio_dim.iCProfil_MatPointer(mdl_sysalio_dim.iAuswahl) < 1 Then mdl_sysalio_dim.iCProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = 1
                    ' The clamped pointer is stored back in iCProfil_MatPointer. With an empty
                    ' list it ends at 0, so SelectedIndex becomes -1.
                    If mdl_sysalio_dim.iCProfil_MatPointer(mdl_sysalio_dim.iAuswahl) > .Items.Count Then mdl_sysalio_dim.iCProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = .Items.Count
                    .SelectedIndex = mdl_sysalio_dim.iCProfil_MatPointer(mdl_sysalio_dim.iAuswahl) - 1

                ' Same logic as case 2, using sVAProfil_Mat, iVAProfil_MatAnz and
                ' iVAProfil_MatPointer.
                Case Is = "7"
                    For Zeile As Integer = 1 To Int(mdl_sysalio_dim.iVAProfil_MatAnz(mdl_sysalio_dim.iAuswahl))
                        Zaehler = Val(mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 5))

                        Rueckgabe = "" : d1 = "" : d2 = ""

                        Select Case Zaehler
                            Case Is = 1
                                If mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d1 = mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)
                                If mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                            Case Is = 2
                                If mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If

                            Case Else
                                If mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d2 = mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                        End Select
                        .Items.Add(mdl_sysalio_dim.sVAProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, Zaehler + 1) & Rueckgabe)
                    Next Zeile
                    If mdl_sysalio_dim.iVAProfil_MatPointer(mdl_sysalio_dim.iAuswahl) < 1 Then mdl_sysalio_dim.iVAProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = 1
                    ' The clamp rewrites iVAProfil_MatPointer itself, so a later reader of the
                    ' module sees the corrected value too.
                    If mdl_sysalio_dim.iVAProfil_MatPointer(mdl_sysalio_dim.iAuswahl) > .Items.Count Then mdl_sysalio_dim.iVAProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = .Items.Count
                    .SelectedIndex = mdl_sysalio_dim.iVAProfil_MatPointer(mdl_sysalio_dim.iAuswahl) - 1

                ' Same logic as case 2, using sAluProfil_Mat, iAluProfil_MatAnz and
                ' iAluProfil_MatPointer.
                Case Is = "8"
                    For Zeile As Integer = 1 To Int(mdl_sysalio_dim.iAluProfil_MatAnz(mdl_sysalio_dim.iAuswahl))
                        Zaehler = Val(mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 5))

                        Rueckgabe = "" : d1 = "" : d2 = ""

                        Select Case Zaehler
                            Case Is = 1
                                If mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d1 = mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)
                                If mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                            Case Is = 2
                                If mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If

                            Case Else
                                If mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d2 = mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                        End Select
                        .Items.Add(mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, Zaehler + 1) & Rueckgabe)
                    Next Zeile
                    If mdl_sysalio_dim.iAluProfil_MatPointer(mdl_sysalio_dim.iAuswahl) < 1 Then mdl_sysalio_dim.iAluProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = 1
                    ' An empty list lowers iAluProfil_MatPointer to 0 here, after the line above
                    ' raised it to 1.
                    If mdl_sysalio_dim.iAluProfil_MatPointer(mdl_sysalio_dim.iAuswahl) > .Items.Count Then mdl_sysalio_dim.iAluProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = .Items.Count
                    .SelectedIndex = mdl_sysalio_dim.iAluProfil_MatPointer(mdl_sysalio_dim.iAuswahl) - 1

                ' Same logic as case 2, using sBrassProfil_Mat, iBrassProfil_MatAnz and
                ' iBrassProfil_MatPointer.
                Case Is = "9"
                    For Zeile As Integer = 1 To Int(mdl_sysalio_dim.iBrassProfil_MatAnz(mdl_sysalio_dim.iAuswahl))
                        Zaehler = Val(mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 5))

                        Rueckgabe = "" : d1 = "" : d2 = ""

                        Select Case Zaehler
                            Case Is = 1
                                If mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d1 = mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)
                                If mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                            Case Is = 2
                                If mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "" Or mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4) <> "-" Then d2 = mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 4)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If

                            Case Else
                                If mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "" Or mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2) <> "-" Then d1 = mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 2)
                                If mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "" Or mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3) <> "-" Then d2 = mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, 3)

                                If Len(d1) > 1 Or Len(d2) > 1 Then
                                    If Len(d1) > 1 Then Rueckgabe = "  (" & d1 Else Rueckgabe = "  (" & d2
                                    If Len(d1) > 1 And Len(d2) > 1 Then Rueckgabe = Rueckgabe & " / " & d2
                                    Rueckgabe = Rueckgabe & ")"
                                End If
                        End Select
                        .Items.Add(mdl_sysalio_dim.sBrassProfil_Mat(mdl_sysalio_dim.iAuswahl, Zeile, Zaehler + 1) & Rueckgabe)
                    Next Zeile
                    If mdl_sysalio_dim.iBrassProfil_MatPointer(mdl_sysalio_dim.iAuswahl) < 1 Then mdl_sysalio_dim.iBrassProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = 1
                    If mdl_sysalio_dim.iBrassProfil_MatPointer(mdl_sysalio_dim.iAuswahl) > .Items.Count Then mdl_sysalio_dim.iBrassProfil_MatPointer(mdl_sysalio_dim.iAuswahl) = .Items.Count
                    ' The 1-based pointer becomes the 0-based index; for example, a stored 3
                    ' selects the third item at index 2.
                    .SelectedIndex = mdl_sysalio_dim.iBrassProfil_MatPointer(mdl_sysalio_dim.iAuswahl) - 1

            End Select
            ' Refresh forces a repaint, so the owner-drawn rows handled below are drawn with the
            ' new contents.
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Paints one row of the combo. WinForms raises this event only when the combo's DrawMode is an
    ''' owner-draw setting, and e supplies the row index, bounds, state, font and fore colour.
    ''' </summary>
    Private Sub ComboBox_Mat_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Mat.DrawItem
        Dim itemText As String

        ' An index of -1 comes with the edit area when nothing is selected, for instance after the
        ' fill left the list empty. Only the background is painted, and Items is never read with
        ' -1.
        If e.Index < 0 Then
            e.DrawBackground()
            Exit Sub
        End If

        ' The item object is converted to String implicitly; the fill adds only strings, so this
        ' holds for every item it creates.
        itemText = ComboBox_Mat.Items(e.Index)

        ' State is a flag set, so each flag is masked out and the two results are ORed. A non-zero
        ' result means the row is hot-tracked or selected, and DrawBackground gives it the system
        ' highlight background.
        If CBool((e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected)) Then
            e.DrawBackground()
        Else
            ' Rows that are not highlighted alternate by index: even rows (0, 2, 4, ...) get the
            ' RGB 225, 228, 232 tint and odd rows get WhiteSmoke. IIf evaluates both colours and
            ' returns Object, hence the CType back to Color.
            Dim itemBackColor As System.Drawing.Color = CType(IIf(e.Index Mod 2 = 0, System.Drawing.Color.FromArgb(225, 228, 232), System.Drawing.Color.WhiteSmoke), System.Drawing.Color)
            ' The brush is created per paint and disposed by Using when the fill is done.
            Using br As New SolidBrush(itemBackColor)
                e.Graphics.FillRectangle(br, e.Bounds)
            End Using
        End If

        ' The text is drawn in e.ForeColor, which follows the row state, and starts at the row's
        ' top-left corner with no padding. The two leading spaces of the suffix are drawn as part
        ' of the string.
        Using brText As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(itemText, e.Font, brText, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the material list from a separate button; this handler only ever opens the list and
    ''' never closes it.
    ''' </summary>
    Private Sub Button_Combo_Mat_Click(sender As System.Object, e As System.EventArgs) Handles Button_Combo_Mat.Click
        With ComboBox_Mat
            If Not .DroppedDown Then .DroppedDown = True
        End With
        ' Focus then moves to Button_Focus instead of staying on the clicked button.
        Button_Focus.Focus()
    End Sub
End Class
