Partial Public Class Form_SYSALIO_AS_Import
    Inherits Form


    ''' <summary>
    ''' Converts rows 1 to iTxtRowCount of sASteel_ImportPartsList into the work array
    ''' sSYSALIO_PartsList2, then replaces or extends sSYSALIO_PartsList. Row 0 of every array sized here
    ''' stays unused, because all loops start at 1.
    ''' </summary>
    Private Sub SYSALIO_Converter_AS(iTxtRowCount As Integer)
        ' Scratch text shared by several profile branches below: the square doubling, the k
        ' removal, the FL size split, the RV cut and the T doubling. It is not cleared between
        ' rows. Each branch that reads it assigns it first. The FL restore reads it only after the
        ' swap has stored the imported text in it.
        Dim sHalbzeug As String
        ' Source of the leading zeros for the position number. Thirty-two characters cover the
        ' digit count of any Integer row count.
        Dim sNull As String = "00000000000000000000000000000000"

        ' Row index of the conversion loop. After the loop it is reused as the counter of the
        ' material report, which works because the row loop has finished by then.
        Dim i As Integer
        ' Result of the configured auto-assign lookup for the current row. Only a value above 0 is
        ' used, as the row index into sImp_Config_Field. A value of 0 or below leaves the columns
        ' as the profile lookup and the defaults set them.
        Dim iProfilCatPos As Integer

        ' Character position with two conventions. In the square doubling loops it counts from 1
        ' and is read through Substring(iEntry - 1, 1). In the FL and L branches it holds a
        ' 0-based IndexOf result. Each branch sets it before use, so no value carries over between
        ' rows.
        Dim iEntry As Integer
        ' Three-character cut code for columns 15 and 16. The miter step resets it to "000" for
        ' every row before it chooses a code.
        Dim sTmp_Laenge As String = "000"
        ' Output angle texts for columns 17 and 18. They hold text, not numbers, so they carry
        ' whatever decimal separator the Decimal-to-text conversion in the miter step produced.
        Dim sTmp_Gehrg_Pos1 As String = "0"
        Dim sTmp_Gehrg_Pos2 As String = "0"

        ' ReDim without Preserve drops whatever an earlier import left in these arrays. Each gets
        ' iTxtRowCount + 1 rows so that index iTxtRowCount is valid.
        ReDim sSYSALIO_PartsList2(iTxtRowCount, iPL_ColAnz)
        ' Semi-finished text per row. It is changed in place while the profile is chosen: padded
        ' to four characters, x turned into X for angles, and the FL size order swapped and then
        ' put back. Its final form feeds column 23 and the auto-assign lookup.
        ReDim sASteel_Halbzeug(iTxtRowCount)

        ' Grade text as imported, or "-" when empty. It stays unchanged and goes to column 23, to
        ' the auto-assign lookup and to the sASteel_Tmp_HZ text.
        ReDim sASteel_Material(iTxtRowCount)
        ' Normalised grade per row, such as "S235" or "1.4301", or "-". It is filled by the
        ' substring tests below and passed to every HZ_Converter_AS call in place of the imported
        ' spelling.
        ReDim sASteel_iMaterial(iTxtRowCount)
        ' Four raw angle texts per row, with second index 0 to 3 for import columns 6 to 9. Only
        ' the "-" marker is tested on them; the numbers are parsed into dAS_Winkel.
        ReDim sASteel_MiterAngles(iTxtRowCount, 3)
        ' Miter set number per row, taken by profile group from one of the four per-material
        ' tables. It selects the chain of sign patterns in the miter Select Case. The value 0,
        ' which every row starts with, falls into Case Else.
        ReDim iASteel_MiterSet(iTxtRowCount)
        ' Material group per row: 2 for the S grades, 7 for the stainless grades, -1 otherwise. It
        ' picks the Case in the profile selection and is written to column 5.
        ReDim iASteel_HAuswahl(iTxtRowCount)
        ' Profile group per row, set by the prefix branches and passed to HZ_Converter_AS. It also
        ' indexes the miter tables, so a row left at 0 reads entry 0 of the table for its
        ' material.
        ReDim iASteel_Auswahl(iTxtRowCount)

        ' The material report after the loop reads these values. They start empty on each run, so
        ' the report lists nothing from an earlier import.
        bMatNotFound = False
        ' bMatNotFound and this count are only read after PartsList_TakeImported. Nothing in this
        ' method raises them, so any report entries come from the calls made between this reset
        ' and the report.
        iMatNotFound_Anz = 0
        ' Both lists are sized to the row count. The report pairs entry n of this list with entry
        ' n of the next one, so both are read with the same index.
        ReDim sASteel_HZ_List_MatNotFound(iTxtRowCount)
        ReDim sASteel_HZ_List_MatNew(iTxtRowCount)
        ' Cleared here, then overwritten for each row with the semi-finished text, the grade and
        ' the "(imported)" marker before that row's profile lookup runs. After the loop it holds
        ' the text of the last row.
        sASteel_Tmp_HZ = ""

        ' With iTxtRowCount = 0 the loop is skipped. The replace path below then leaves an empty
        ' list and clears the current file name, while the append path adds nothing.
        For i = 1 To iTxtRowCount
            'Get Row Information

            'positions-nummer (also number / key)
            sSYSALIO_PartsList2(i, 0) = i.ToString
            ' The split at 10 keeps the position at least two digits wide. With 1 to 9 rows the
            ' Else branch would give a width of one, so row 3 would stay "3". From 10 to 99 rows
            ' the Else branch already gives two digits: with 12 rows, row 10 is "10" and row 4 is
            ' "04".
            If iTxtRowCount < 10 Then
                sSYSALIO_PartsList2(i, 1) = "0" & i.ToString
            Else
                ' Pads the position number with leading zeros to the width of the row count. With
                ' 250 rows, row 7 becomes "007" and row 45 becomes "045". Below 10 rows the width
                ' is always two, so row 3 becomes "03".
                sSYSALIO_PartsList2(i, 1) = sNull.Substring(0, iTxtRowCount.ToString.Length - i.ToString.Length) & i.ToString
            End If
            'anzahl
            If sASteel_ImportPartsList(i, 1) <> "" Then
                ' The quantity text is copied as it stands. It is not checked to be a number, so
                ' "2,5" or "abc" reaches column 2 unchanged.
                sSYSALIO_PartsList2(i, 2) = sASteel_ImportPartsList(i, 1)
            Else
                ' An empty quantity counts as one piece.
                sSYSALIO_PartsList2(i, 2) = "1"
            End If
            'artikel
            If sASteel_ImportPartsList(i, 0) <> "" Then
                ' Column 3 holds the article. With an empty article, row 12 gets the text "12".
                sSYSALIO_PartsList2(i, 3) = sASteel_ImportPartsList(i, 0)
            Else
                ' Without an article the row number is used, so the article is never empty.
                sSYSALIO_PartsList2(i, 3) = i.ToString
            End If
            'produktname
            If sASteel_ImportPartsList(i, 2) <> "" Then
                ' Column 4 holds the product name. "-" marks an empty one, so the column is never
                ' empty.
                sSYSALIO_PartsList2(i, 4) = sASteel_ImportPartsList(i, 2)
            Else
                sSYSALIO_PartsList2(i, 4) = "-"
            End If

            'semi finished material
            If sASteel_ImportPartsList(i, 3) <> "" Then
                ' Import column 3 is the semi-finished text. The "-" placeholder becomes "-   "
                ' after the padding below and matches no prefix. When the grade is recognised,
                ' such a row therefore ends in the no-index branch of its group.
                sASteel_Halbzeug(i) = sASteel_ImportPartsList(i, 3)
            Else
                sASteel_Halbzeug(i) = "-"
            End If

            'steel material (S235/..)
            If sASteel_ImportPartsList(i, 4) <> "" Then
                ' An empty grade becomes "-". It contains none of the tested grades and leaves the
                ' material group at -1.
                sASteel_Material(i) = sASteel_ImportPartsList(i, 4)
            Else
                sASteel_Material(i) = "-"
            End If
            '-------------VERY IMPORTANT-----------------------
            sASteel_Tmp_HZ = sASteel_Halbzeug(i) & " · " & sASteel_Material(i) & " · (imported)"

            'price (not used at the moment)
            sSYSALIO_PartsList2(i, 5) = "-1"
            'price
            sSYSALIO_PartsList2(i, 6) = "0"
            'costs
            sSYSALIO_PartsList2(i, 7) = "0"
            'time
            sSYSALIO_PartsList2(i, 8) = "0"
            'costs
            sSYSALIO_PartsList2(i, 9) = "0"
            'profiltyp = St
            sSYSALIO_PartsList2(i, 10) = sStBar_Profil_Typ(1)
            ' Defaults for a grade no test recognises: material "-" and group -1. No Case in the
            ' profile selection below handles -1.
            sASteel_iMaterial(i) = "-"
            ' TEST MATERIAL - BEGIN
            iASteel_HAuswahl(i) = -1
            ' The first matching test wins, and Contains is case-sensitive, so "s235" stays
            ' unmapped with group -1. "304L" still maps to 1.4301 because the "304" test comes
            ' first. The "316" test with "L" must stay ahead of the plain "316" test, or "316L"
            ' would map to 1.4401. A capital L anywhere in the text counts, not only one right
            ' after 316.
            If sASteel_Material(i).Contains("S235") Then
                ' For example, "S235JR" or "S235JRH" maps to "S235" with group 2. The three S
                ' grades share group 2 and differ only in the normalised grade passed to the
                ' lookup.
                sASteel_iMaterial(i) = "S235"
                iASteel_HAuswahl(i) = 2
            ElseIf sASteel_Material(i).Contains("S275") Then
                ' Texts such as "S275J0" match here. Because the S235 test runs first, a text that
                ' names both grades maps to S235.
                sASteel_iMaterial(i) = "S275"
                iASteel_HAuswahl(i) = 2
            ElseIf sASteel_Material(i).Contains("S355") Then
                ' Any text containing "S355", such as "S355J2H", gets group 2.
                sASteel_iMaterial(i) = "S355"
                iASteel_HAuswahl(i) = 2
            ElseIf sASteel_Material(i).Contains("304") Then
                ' Any text with "304" anywhere, for example "AISI 304" or "304L", maps to "1.4301"
                ' with group 7. This test comes before both 316 tests, so a text containing both
                ' numbers maps to 1.4301.
                sASteel_iMaterial(i) = "1.4301"
                iASteel_HAuswahl(i) = 7
            ElseIf sASteel_Material(i).Contains("316") And sASteel_Material(i).Contains("L") Then
                ' "AISI 316L" and "316 L" both reach this branch, because the test only needs
                ' "316" and a capital L somewhere in the text.
                sASteel_iMaterial(i) = "1.4404"
                iASteel_HAuswahl(i) = 7
            ElseIf sASteel_Material(i).Contains("316") Then
                ' Plain "316" without any capital L maps to "1.4401". The three stainless grades
                ' share group 7, so they use the same profile branches and differ only in the
                ' normalised grade.
                sASteel_iMaterial(i) = "1.4401"
                iASteel_HAuswahl(i) = 7
            End If
            ' TEST MATERIAL - END
            sSYSALIO_PartsList2(i, 5) = iASteel_HAuswahl(i).ToString
            '-------------------------------------------------------
            'Semi finsihed material - ITEM NUMBER
            'check:
            If sASteel_Halbzeug(i).Length < 4 Then
                ' Pads a text shorter than four characters with spaces. A three-character text
                ' such as "IPE" becomes "IPE ", long enough for the four-character "RHSØ" test
                ' below. The space stays in the text and reaches column 23 and the auto-assign
                ' lookup.
                sASteel_Halbzeug(i) = sASteel_Halbzeug(i).PadRight(4)
            End If

            'HAuswahl = 1 = Alu
            'HAuswahl = 2 = Stahl
            'HAuswahl = 7 = VA
            'HAuswahl = 8 = Alu
            'HAuswahl = 9 = MS
            'MDI-Report
            Select Case iASteel_HAuswahl(i)
            ' Prefix tests run in order and the first match wins, so longer prefixes sit ahead of
            ' shorter ones with the same start. "RHSØ" comes before "RHS", the "k" variants before
            ' the plain ones, "UPE" and "UPN" before "U", and "TPS" before "T". Replace removes
            ' every occurrence of the prefix text, not only the leading one.
            Case 2 ' = Stahl
                ' Taking four characters works because the text was padded to at least four above.
                ' "RHSØ60.3x3" passes "60.3x3" with group 3. Every HZ_Converter_AS call in this
                ' Select receives the row, the material group, the profile group, the normalised
                ' grade and a size text built from the semi-finished text.
                If sASteel_Halbzeug(i).Substring(0, 4) = "RHSØ" Then
                    iASteel_Auswahl(i) = 3 '(Rundrohr - Stahl)
                    ' This method reads bDimensionFound after these calls. The FL and RO branches
                    ' use it to decide on a fallback group, and the step after the Select Case
                    ' uses it to reset the cost columns.
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "RHSØ", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "HEA" Then
                    iASteel_Auswahl(i) = 11 '(HEA - Stahl)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "HEA", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "HEB" Then
                    ' HEB and HEM follow the same pattern with groups 10 and 12. For example, "HEB
                    ' 300" passes " 300" with its leading space, because only the prefix text is
                    ' removed.
                    iASteel_Auswahl(i) = 10 '(HEB - Stahl)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "HEB", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "HEM" Then
                    iASteel_Auswahl(i) = 12 '(HEM - Stahl)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "HEM", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "IPE" Then
                    iASteel_Auswahl(i) = 13 '(IPE - Stahl)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "IPE", ""))

                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "QRO" And sASteel_Halbzeug(i).Contains("k") Then
                    iASteel_Auswahl(i) = 4 '(Quadrat mit Kante - Stahl)
                    ' Every lowercase k goes, so "QRO60x4k" becomes "QRO60x4" and, after the next
                    ' line, "60x4".
                    sHalbzeug = Replace(sASteel_Halbzeug(i), "k", "")
                    sHalbzeug = Replace(sHalbzeug, "QRO", "")

                    ' The end value sHalbzeug.Length is read once when the loop starts. Exit For
                    ' stops the loop at the first x or X, so the insertion happens at most once
                    ' even though the text grows. A text with no x reaches the end of the loop
                    ' unchanged.
                    For iEntry = 1 To sHalbzeug.Length
                        If (sHalbzeug.Substring(iEntry - 1, 1) = "x" Or sHalbzeug.Substring(iEntry - 1, 1) = "X") Then
                            ' Copies the part up to and including the first x in front of the
                            ' text, so the square side is given twice. "QRO60x4k" becomes "60x4",
                            ' then "60x60x4". Without any x the text passes unchanged.
                            sHalbzeug = sHalbzeug.Substring(0, iEntry) & sHalbzeug
                            Exit For
                        End If
                    Next
                    ' The prefix is removed again in the call argument, so the call receives only
                    ' the doubled size text.
                    sHalbzeug = "QRO" & sHalbzeug

                    ' Group 4 receives the doubled size, for example "60x60x4" from "QRO60x4k".
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sHalbzeug, "QRO", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "QRO" Then
                    ' Same flow as the edged square, without the k removal. A QRO text with a
                    ' lowercase k anywhere is taken by the previous branch, so only texts without
                    ' a k reach group 1.
                    iASteel_Auswahl(i) = 1 '(Quadrat - Stahl)
                    'MDI-Report
                    sHalbzeug = Replace(sASteel_Halbzeug(i), "QRO", "")

                    ' Trace for "QRO50x3": the text after the prefix is "50x3", the x is found at
                    ' iEntry 3, and Substring(0, 3) = "50x" is put in front, giving "50x50x3". A
                    ' capital X, as in "50X3", is found the same way and gives "50X50X3".
                    For iEntry = 1 To sHalbzeug.Length
                        If (sHalbzeug.Substring(iEntry - 1, 1) = "x" Or sHalbzeug.Substring(iEntry - 1, 1) = "X") Then
                            ' Same doubling as for the edged square: "QRO50x3" gives "50x50x3".
                            sHalbzeug = sHalbzeug.Substring(0, iEntry) & sHalbzeug
                            Exit For
                        End If
                    Next
                    sHalbzeug = "QRO" & sHalbzeug
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sHalbzeug, "QRO", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "RHS" And sASteel_Halbzeug(i).Contains("k") Then
                    ' As with QRO, the k may sit anywhere. An RHSØ text never reaches this branch,
                    ' because the four-character test above takes it first.
                    iASteel_Auswahl(i) = 5 '(Rechteck mit Kante - Stahl)
                    ' Every lowercase k is removed before the RHS prefix, so "RHS100x50x4k" gives
                    ' "100x50x4".
                    sHalbzeug = Replace(sASteel_Halbzeug(i), "k", "")

                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sHalbzeug, "RHS", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "RHS" Then
                    ' Plain rectangle: "RHS100x50x4" passes "100x50x4" with group 2. No doubling
                    ' takes place, since the text already carries both sides.
                    iASteel_Auswahl(i) = 2 '(Rechteck - Stahl)

                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "RHS", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "TPS" Then
                    ' A trapezoid text such as "TPS35" passes "35" with group 39.
                    iASteel_Auswahl(i) = 39 '(Trapez-Sicken-Profil - Stahl)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "TPS", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "UPE" Then
                    ' "UPE200" passes "200" with group 8. The generic U branch further down would
                    ' give group 7 instead.
                    iASteel_Auswahl(i) = 8 '(UPE - Stahl [Rille hohl])
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "UPE", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "UPN" Then
                    ' UPN and the generic U branch both use group 7 for steel but remove different
                    ' text. "UPN160" passes "160", while a text that reaches the U branch loses
                    ' every capital U.
                    iASteel_Auswahl(i) = 7 '(UP - Stahl)
                    'UPN160
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "UPN", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 2) = "FL" Then
                    ' Flat bar starts in group 21, the first of up to three lookups. bAS_FL_OK
                    ' starts True for each FL row and turns False only when the size is swapped.
                    ' The restore step after the lookups tests it.
                    iASteel_Auswahl(i) = 21 '(Flachmaterial mit Radius - Stahl)
                    bAS_FL_OK = True
                    ' Text after "FL", trimmed. It is the split source, and it is later reused to
                    ' keep the imported spelling.
                    sHalbzeug = Trim(sASteel_Halbzeug(i).Substring(2))
                    ' Declared inside the branch, so both start empty for each FL row.
                    Dim sThick As String = ""
                    Dim sWidth As String = ""

                    ' IndexOf is case-sensitive, so only a lowercase x splits the size. "FL10X100"
                    ' keeps its order and is looked up as written.
                    iEntry = sHalbzeug.IndexOf("x")
                    ' Without a lowercase x there is nothing to split, and the lookups receive the
                    ' text after "FL" unchanged.
                    If iEntry >= 0 Then
                        ' For "FL10x100" the x is at index 2 of "10x100", so sThick is "10" and
                        ' sWidth is "100". Only the first x splits: "10x100x5" gives sWidth
                        ' "100x5", which Val reads as 100.
                        sThick = sHalbzeug.Substring(0, iEntry)
                        sWidth = sHalbzeug.Substring(iEntry + 1)
                        ' Val reads only a period as the decimal separator and stops at the first
                        ' character it cannot read, hence the comma replacement. When the first
                        ' number is the smaller one, the text is turned around so the larger one
                        ' comes first: "FL10x100" is looked up as "FL100x10". Equal numbers are
                        ' left as they are.
                        If Val(Replace(sThick, ",", ".")) < Val(Replace(sWidth, ",", ".")) Then
                            ' bAS_FL_OK = False records that sASteel_Halbzeug(i) no longer holds
                            ' the imported spelling and must be restored after the lookups.
                            bAS_FL_OK = False
                            ' Keeps the imported text so it can be put back after the lookups.
                            sHalbzeug = sASteel_Halbzeug(i)
                            ' The parts are joined in their raw form, so a comma decimal stays:
                            ' "FL10,5x100" becomes "FL100x10,5". The parts come from the trimmed
                            ' text, so spaces right after FL are dropped in the swapped form.
                            sASteel_Halbzeug(i) = "FL" & sWidth & "x" & sThick
                        End If
                    End If
                    ' The lookup receives the size without "FL", in the turned-around order when
                    ' the swap took place.
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "FL", ""))
                    ' Each fallback runs only while bDimensionFound is still False after the
                    ' previous call: group 21 first, then 22, then 24. If none matches,
                    ' iASteel_Auswahl(i) is left at 24.
                    If bDimensionFound = False Then
                        ' Group 22 is the second try for flat bar. It runs only when the group 21
                        ' lookup left bDimensionFound False, and it uses the same size text, in
                        ' swapped order when the swap took place.
                        iASteel_Auswahl(i) = 22 '(Flachmaterial ohne Radius - Stahl)
                        HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "FL", ""))
                    End If
                    If bDimensionFound = False Then
                        ' Third and last try, with group 24. No further check follows inside the
                        ' branch. The check after the Select Case handles a row that still has no
                        ' dimension.
                        iASteel_Auswahl(i) = 24 '(Flachmaterial Blech in Zoll - Stahl)
                        HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "FL", ""))
                    End If
                    ' Tested after all three lookups, so every lookup uses the swapped order and
                    ' only the stored text is put back.
                    If bAS_FL_OK = False Then
                        ' Restores the imported spelling, so column 23 and the auto-assign lookup
                        ' see "FL10x100" even though the lookups used "FL100x10".
                        sASteel_Halbzeug(i) = sHalbzeug
                    End If
                ElseIf sASteel_Halbzeug(i).Substring(0, 2) = "RB" Then
                    ' RB and RD both use group 26.
                    iASteel_Auswahl(i) = 26 '(Betonstahl)
                    ' For example, "RB12" passes "12" with group 26.
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "RB", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 2) = "RD" Then
                    iASteel_Auswahl(i) = 26 '(Rund - Stahl)
                    ' "RD20" passes "20" with group 26, so RB and RD texts look up their size in
                    ' the same group.
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "RD", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 2) = "RO" Then
                    ' "RO60.3x2.9" gives "60.3x2.9" with group 3, the same group the RHSØ branch
                    ' uses.
                    iASteel_Auswahl(i) = 3 '(RO - Rundrohr - Stahl)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "RO", ""))
                    ' Group 30 is tried only when group 3 found no dimension. The row then keeps
                    ' group 30 whether or not it matches.
                    If bDimensionFound = False Then
                        iASteel_Auswahl(i) = 30 '(RO - Rundrohr - Stahl)
                        HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "RO", ""))
                    End If
                ElseIf sASteel_Halbzeug(i).Substring(0, 2) = "RV" Then
                    ' Group 23 receives only the first size. "RV40x20" becomes "RV40X20" in the
                    ' local copy and is cut before the first X to "RV40". The lookup then receives
                    ' "40".
                    iASteel_Auswahl(i) = 23 '(Rechteck ohne Radius - Stahl)
                    ' Only the local copy is changed, so column 23 keeps the lowercase x for RV
                    ' texts.
                    sHalbzeug = Replace(sASteel_Halbzeug(i), "x", "X")
                    '<<----- NEW 20220223
                    sHalbzeug = sHalbzeug.Substring(0, sHalbzeug.IndexOf("X"))

                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sHalbzeug, "RV", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 1) = "L" Then
                    ' The change to capital X stays in sASteel_Halbzeug(i), so column 23 and the
                    ' auto-assign lookup also see "X".
                    sASteel_Halbzeug(i) = Replace(sASteel_Halbzeug(i), "x", "X")
                    ' Text without any capital X, used only to count the X characters through the
                    ' length difference. For "L80X60X8" the lengths are 8 and 6, so the count is
                    ' 2.
                    Dim sLW1 As String = Replace(sASteel_Halbzeug(i), "X", "")
                    ' Number of X characters in the text, taken from the length lost by removing
                    ' them.
                    Dim iLW2 As Integer = sASteel_Halbzeug(i).Length - sLW1.Length
                    ' Replace removes every capital L, not only the leading one.
                    Dim sProfile As String = Replace(sASteel_Halbzeug(i), "L", "")
                    ' Exactly one X selects the doubling path with group 17. Any other count,
                    ' including none, goes straight to group 18.
                    If iLW2 = 1 Then
                        If sProfile.Contains("X") Then
                            ' The index comes from the text that still has its L in front, which
                            ' is one character longer than sProfile. That offset makes the copied
                            ' part end right after the X instead of just before it.
                            iEntry = sASteel_Halbzeug(i).IndexOf("X")
                            ' With exactly one X the leg is given twice. iEntry is taken from the
                            ' text that still has its leading "L", so the copied part ends just
                            ' after the X: "L60X6" gives "60X6", then "60X60X6" with group 17.
                            ' Texts with no X or with two or more go to group 18 unchanged, e.g.
                            ' "L80X60X8" as "80X60X8".
                            sProfile = sProfile.Substring(0, iEntry) & sProfile
                            iASteel_Auswahl(i) = 17 '(L-Winkel ungleichschenklig - Stahl)
                            HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), sProfile)
                        End If
                    Else
                        ' Group 18 receives sProfile as it is, with every capital L removed and
                        ' the X already capitalised.
                        iASteel_Auswahl(i) = 18 '(L-Winkel - Stahl)
                        HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), sProfile)
                    End If
                ElseIf sASteel_Halbzeug(i).Substring(0, 1) = "U" Then
                    ' Every capital U is removed, not only the prefix.
                    iASteel_Auswahl(i) = 7 '(U-Profil - Stahl)
                    '"UE 160*80*10" -> "UPE 160"
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "U", ""))
                ElseIf sASteel_Halbzeug(i).Substring(0, 1) = "T" Then
                    sHalbzeug = sASteel_Halbzeug(i).Substring(1)
                    ' A T size is passed as the trimmed number twice, joined by x: "T50" becomes
                    ' "50x50".
                    sHalbzeug = Trim(sASteel_Halbzeug(i).Substring(1)) & "x" & Trim(sASteel_Halbzeug(i).Substring(1))
                    ' A T text passes its size twice, joined by a lowercase x. For a padded text
                    ' such as "T   " the trimmed part is empty, and the lookup receives just "x".
                    iASteel_Auswahl(i) = 14 '(T-Profil - Stahl)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), sHalbzeug)
                ElseIf sASteel_Halbzeug(i).Substring(0, 1) = "Z" Then
                    ' Every capital Z is removed wherever it stands. "Z100" passes "100" with
                    ' group 15.
                    iASteel_Auswahl(i) = 15 '(Z-Profil - Stahl)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "Z", ""))
                Else
                    'NO index
                    iASteel_HAuswahl(i) = -1
                    ' The Integer -1 goes into the String column through implicit conversion and
                    ' is stored as "-1", as in the other branches.
                    sSYSALIO_PartsList2(i, 5) = iASteel_HAuswahl(i)
                End If

                ' For a text no branch recognises, iASteel_Auswahl(i) is still 0 from the ReDim,
                ' so entry 0 of the miter table is used.
                iASteel_MiterSet(i) = iSProfil_MiterCutSet(iASteel_Auswahl(i))

            ' The stainless path knows fewer prefixes than the steel one: RHSØ, RHS with a k, RO,
            ' RD, FL, L and U. A plain RHS text, QRO, RB, HEA and the other beam prefixes fall
            ' through to the no-index branch here.
            Case 7 ' = VA
                '---------------------------------------------------
                If sASteel_Halbzeug(i).Substring(0, 4) = "RHSØ" Then
                    ' Stainless round tube uses group 18, as does the RO branch below.
                    ' "RHSØ42.4x2" and "RO42.4x2" are therefore both looked up in group 18 with
                    ' "42.4x2".
                    iASteel_Auswahl(i) = 18 '(Rundrohr - VA=V2A)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "RHSØ", ""))
                    '---------------------------------------------------
                ElseIf sASteel_Halbzeug(i).Substring(0, 3) = "RHS" And sASteel_Halbzeug(i).Contains("k") Then
                    ' Same k handling as for steel, with group 10 instead of 5.
                    iASteel_Auswahl(i) = 10 '(Rechteck mit Kante - VA=V2A)
                    sHalbzeug = Replace(sASteel_Halbzeug(i), "k", "")
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sHalbzeug, "RHS", ""))
                    '---------------------------------------------------
                ElseIf sASteel_Halbzeug(i).Substring(0, 2) = "RO" Then
                    ' Unlike the steel RO branch, this branch tries no fallback group when the
                    ' lookup finds no dimension.
                    iASteel_Auswahl(i) = 18 '(Rechteck - VA=V2A)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "RO", ""))
                    '---------------------------------------------------
                ElseIf sASteel_Halbzeug(i).Substring(0, 2) = "RD" Then
                    ' RD gives group 4. This path has no RB test, so an RB text falls through to
                    ' the no-index branch.
                    iASteel_Auswahl(i) = 4 '(Rund - VA=V2A)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "RD", ""))
                    '---------------------------------------------------
                ElseIf sASteel_Halbzeug(i).Substring(0, 2) = "FL" Then
                    ' Stainless flat bar is looked up once, with group 1 and the size as written.
                    ' Unlike the steel FL branch, it has no thickness and width swap and no
                    ' fallback group.
                    iASteel_Auswahl(i) = 1 '(FL - Flachmaterial - VA=V2A)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "FL", ""))
                    '---------------------------------------------------
                ElseIf sASteel_Halbzeug(i).Substring(0, 1) = "L" Then
                    ' Same leg handling as for steel, with groups 13 and 14 instead of 17 and 18.
                    sASteel_Halbzeug(i) = Replace(sASteel_Halbzeug(i), "x", "X")
                    Dim sLW1 As String = Replace(sASteel_Halbzeug(i), "X", "")
                    Dim iLW2 As Integer = sASteel_Halbzeug(i).Length - sLW1.Length
                    Dim sProfile As String = Replace(sASteel_Halbzeug(i), "L", "")
                    If iLW2 = 1 Then
                        If sProfile.Contains("X") Then
                            iEntry = sASteel_Halbzeug(i).IndexOf("X")
                            sProfile = sProfile.Substring(0, iEntry) & sProfile
                            ' One X gives group 13 with the doubled leg. For example, "L50x5"
                            ' becomes "L50X5" and passes "50X50X5".
                            iASteel_Auswahl(i) = 13 '(L-Winkel ungleichschenklig - VA=V2A)
                            HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), sProfile)
                        End If
                    Else
                        iASteel_Auswahl(i) = 14 '(L-Winkel - VA=V2A)
                        HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), sProfile)
                    End If
                    '---------------------------------------------------
                ElseIf sASteel_Halbzeug(i).Substring(0, 1) = "U" Then
                    ' Stainless U texts lose every capital U and use group 8. This path has no UPE
                    ' or UPN tests, so "UPE200" passes "PE200".
                    iASteel_Auswahl(i) = 8 '(U-Profil - Stahl)
                    HZ_Converter_AS(i, iASteel_HAuswahl(i), iASteel_Auswahl(i), sASteel_iMaterial(i), Replace(sASteel_Halbzeug(i), "U", ""))
                    '---------------------------------------------------
                Else
                    'NO index
                    iASteel_HAuswahl(i) = -1
                    ' A stainless row that reaches this branch keeps profile group 0 from the
                    ' ReDim. The miter lookup after the If therefore reads entry 0 of the
                    ' stainless table.
                    sSYSALIO_PartsList2(i, 5) = iASteel_HAuswahl(i)
                End If

                ' Indexed with the stainless group numbers set above.
                iASteel_MiterSet(i) = iVAProfil_MiterCutSet(iASteel_Auswahl(i))

            ' Only the miter set is looked up for this group. No prefix branch runs and no
            ' HZ_Converter_AS call is made, so iASteel_Auswahl(i) is still 0 from the ReDim when
            ' it indexes the table.
            Case 8 ' = Alu
                iASteel_MiterSet(i) = iAluProfil_MiterCutSet(iASteel_Auswahl(i))

            Case 9 ' = MS
                ' Same as for group 8, using the table for this group.
                iASteel_MiterSet(i) = iBrassProfil_MiterCutSet(iASteel_Auswahl(i))
            End Select

            '-------------------------------------------------------
            If bDimensionFound = False Then
                ' Without a found dimension, the group and the cost and time columns go back to
                ' their defaults. A configured assignment found just below can still override
                ' them.
                iASteel_HAuswahl(i) = -1
                ' This method never assigns bDimensionFound. For a row without any HZ_Converter_AS
                ' call (group -1, groups 8 and 9, or a text no branch recognises), the If above
                ' reads whatever the last call for an earlier row left in it.
                sSYSALIO_PartsList2(i, 5) = "-1"
                sSYSALIO_PartsList2(i, 6) = "0"
                'costs
                sSYSALIO_PartsList2(i, 7) = "0"
                'time
                sSYSALIO_PartsList2(i, 8) = "0"
                'costs
                sSYSALIO_PartsList2(i, 9) = "0"
                'profiltyp = St
                sSYSALIO_PartsList2(i, 10) = sStBar_Profil_Typ(1)

            End If

            ' TEST MATERIAL - BEGIN
            '------------------------------------------------------------------
            'Find related Profile and Material
            iProfilCatPos = Form_SYSALIO_Import.SYSALIO_Auto_Assign(sASteel_Halbzeug(i), sASteel_Material(i))

            ' A configured assignment overrides columns 5 to 10. This includes the group and the
            ' defaults set above, because it runs after them.
            If iProfilCatPos > 0 Then
                ' The configuration row supplies columns 5 to 10 from its fields 3 to 8, an offset
                ' of two. Field 3 becomes the group in column 5, and field 8 becomes the profile
                ' type in column 10.
                sSYSALIO_PartsList2(i, 5) = sImp_Config_Field(iProfilCatPos, 3)
                sSYSALIO_PartsList2(i, 6) = sImp_Config_Field(iProfilCatPos, 4)
                sSYSALIO_PartsList2(i, 7) = sImp_Config_Field(iProfilCatPos, 5)
                sSYSALIO_PartsList2(i, 8) = sImp_Config_Field(iProfilCatPos, 6)
                sSYSALIO_PartsList2(i, 9) = sImp_Config_Field(iProfilCatPos, 7)
                sSYSALIO_PartsList2(i, 10) = sImp_Config_Field(iProfilCatPos, 8)

            ElseIf bDimensionFound = False Then
                ' Miter set 0 falls into Case Else below, so the row gets cut code "000" and both
                ' angles "0".
                iASteel_MiterSet(i) = 0
            End If
            ' TEST MATERIAL - END

            '-------------------------------------------------------
            'TOLERANZ

            If sASteel_ImportPartsList(i, 5) <> "" Then
                ' Every period is removed, so "1.00" becomes "100"; commas are kept. An empty
                ' field gets "100".
                sSYSALIO_PartsList2(i, 11) = Replace(sASteel_ImportPartsList(i, 5), ".", "")
            Else
                sSYSALIO_PartsList2(i, 11) = "100"
            End If
            ' Columns 12 to 14 are read from sAS_TolString_OT, sAS_TolString_UT and sAS_TolString
            ' straight after this call, so the call must stay ahead of those reads.
            Create_TolString_AS_Import(sSYSALIO_PartsList2(i, 11))
            sSYSALIO_PartsList2(i, 12) = sAS_TolString_OT
            sSYSALIO_PartsList2(i, 13) = sAS_TolString_UT
            sSYSALIO_PartsList2(i, 14) = sAS_TolString


            'END AS TOLERANZ

            '-------------------------------------------------------
            'GEHRUNg
            If sASteel_ImportPartsList(i, 6) <> "" Then
                ' The angle text is stored as imported, without trimming or separator changes.
                ' Parsing waits until all four texts have been read.
                sASteel_MiterAngles(i, 0) = sASteel_ImportPartsList(i, 6)
            Else
                ' "-" marks a missing angle. It is read as 0 below.
                sASteel_MiterAngles(i, 0) = "-"
            End If
            If sASteel_ImportPartsList(i, 7) <> "" Then
                sASteel_MiterAngles(i, 1) = sASteel_ImportPartsList(i, 7)
            Else
                sASteel_MiterAngles(i, 1) = "-"
            End If
            If sASteel_ImportPartsList(i, 8) <> "" Then
                sASteel_MiterAngles(i, 2) = sASteel_ImportPartsList(i, 8)
            Else
                sASteel_MiterAngles(i, 2) = "-"
            End If
            If sASteel_ImportPartsList(i, 9) <> "" Then
                sASteel_MiterAngles(i, 3) = sASteel_ImportPartsList(i, 9)
            Else
                sASteel_MiterAngles(i, 3) = "-"
            End If

            ' Reset for each row, so a row whose angles match no pattern gets "000", "0", "0"
            ' instead of the previous row's values.
            sTmp_Laenge = "000"
            sTmp_Gehrg_Pos1 = "0"
            sTmp_Gehrg_Pos2 = "0"

            'Laengen Berechnung
            Dim dAS_Winkel(4) As Decimal
            ' Index 0 is unused. Indices 1 to 4 hold import columns 6 to 9.
            dAS_Winkel(1) = 0.0
            dAS_Winkel(2) = 0.0
            dAS_Winkel(3) = 0.0
            dAS_Winkel(4) = 0.0
            ' Only the exact text "-" skips parsing, so an imported angle of "-" behaves like an
            ' empty field. A text such as " -" still goes to Val, which returns 0.
            If sASteel_MiterAngles(i, 0) <> "-" Then
                ' Val reads only a period as the decimal separator, so "-22,5" is changed to
                ' "-22.5" first. Text Val cannot read gives 0, which counts as a straight cut.
                dAS_Winkel(1) = Val(Replace(sASteel_MiterAngles(i, 0), ",", "."))
            End If
            If sASteel_MiterAngles(i, 1) <> "-" Then
                ' Val returns a Double, which is converted to Decimal on assignment. "45" gives
                ' 45, and "12.5°" gives 12.5 because Val stops at the degree sign.
                dAS_Winkel(2) = Val(Replace(sASteel_MiterAngles(i, 1), ",", "."))
            End If
            If sASteel_MiterAngles(i, 2) <> "-" Then
                dAS_Winkel(3) = Val(Replace(sASteel_MiterAngles(i, 2), ",", "."))
            End If
            If sASteel_MiterAngles(i, 3) <> "-" Then
                dAS_Winkel(4) = Val(Replace(sASteel_MiterAngles(i, 3), ",", "."))
            End If

            ' Angles whose magnitude is below dAS_Gehrungsgrenzwinkel are treated as straight
            ' cuts. This runs before the rounding. With a limit of 1 and one decimal, 0.96 becomes
            ' 0, whereas rounding first would have kept 1.0.
            If CheckBox_MiterLimitAngle.Checked = True Then
                ' Math.Abs makes the limit apply to both signs. With a limit of 1, both 0.5 and
                ' -0.5 become 0, while -1 stays -1 because the test is strictly less than.
                If Math.Abs(dAS_Winkel(1)) < dAS_Gehrungsgrenzwinkel Then dAS_Winkel(1) = 0.0
                If Math.Abs(dAS_Winkel(2)) < dAS_Gehrungsgrenzwinkel Then dAS_Winkel(2) = 0.0
                If Math.Abs(dAS_Winkel(3)) < dAS_Gehrungsgrenzwinkel Then dAS_Winkel(3) = 0.0
                If Math.Abs(dAS_Winkel(4)) < dAS_Gehrungsgrenzwinkel Then dAS_Winkel(4) = 0.0

            End If
            '20220215
            If CheckBox_UseDec_Miter.Checked = True Then
                ' Math.Round on Decimal rounds half to even by default: 22.25 with one decimal
                ' gives 22.2, and 22.35 gives 22.4. A small angle such as 0.04 with one decimal
                ' rounds to 0 and then counts as a straight cut, even when the limit option is
                ' off.
                dAS_Winkel(1) = Math.Round(dAS_Winkel(1), iAS_Dec_Gehrungswinkel)
                ' With 0 decimals, 44.6 becomes 45 and 0.4 becomes 0. The latter then counts as a
                ' straight cut in the patterns below.
                dAS_Winkel(2) = Math.Round(dAS_Winkel(2), iAS_Dec_Gehrungswinkel)
                dAS_Winkel(3) = Math.Round(dAS_Winkel(3), iAS_Dec_Gehrungswinkel)
                dAS_Winkel(4) = Math.Round(dAS_Winkel(4), iAS_Dec_Gehrungswinkel)
            End If
            '----------------end-------

            Select Case iASteel_MiterSet(i)
            ' Each miter set is a chain of sign patterns over the four angles. The first pattern
            ' that matches sets the cut code and the two output angles. Tests compare against
            ' exactly 0, so an angle counts as straight only when it is zero after the limit and
            ' rounding steps above. No pattern uses three or four non-zero angles, and any
            ' combination not listed keeps "000", "0", "0". Every negative input is multiplied by
            ' -1, so the output angles are never negative.
            Case 1
                ' All four angles at zero is the straight cut and gets the base code of the set,
                ' here "050". Every set from 1 to 15 tests this pattern first.
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "050"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' -1 1
                    sTmp_Laenge = "051"
                    ' Under set 1 a single angle gives "051" whatever its sign. Angle 1 = -30 and
                    ' angle 1 = 30 both give "051" with "30".
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "051"
                    ' Decimal.ToString uses the current culture, so the separator written to
                    ' columns 17 and 18 follows the system settings. Under a German culture 22.5
                    ' is written "22,5".
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "051"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "051"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "051"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "051"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 4
                    sTmp_Laenge = "051"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    sTmp_Laenge = "051"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Which input goes to Pos1 depends on the pattern. Angle 1 = 30 and angle 3 =
                    ' 45 give "052" with Pos1 "45" and Pos2 "30".
                    sTmp_Laenge = "052"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    ' Angle 2 = 20 and angle 4 = 35 give "052" with Pos1 "35" and Pos2 "20". The
                    ' later position goes to Pos1, as in the angle 1 and 3 pattern just above.
                    sTmp_Laenge = "052"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Angle 1 = 30 with angle 3 = -45 gives "053" with Pos1 "45" and Pos2 "30".
                    ' The sign flip changes only the value written, not the column it goes to.
                    sTmp_Laenge = "053"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 2 4
                    sTmp_Laenge = "053"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 1
                    sTmp_Laenge = "053"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(3).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 2
                    ' Here the positive angle 4 goes to Pos1: angle 2 = -10 and angle 4 = 25 give
                    ' "053" with Pos1 "25" and Pos2 "10".
                    sTmp_Laenge = "053"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    ' Under set 1, code "054" gathers four patterns: angle 2 negative with angle 3
                    ' positive, angle 2 positive with angle 3 negative, angles 1 and 4 both
                    ' positive, and angles 1 and 4 both negative.
                    sTmp_Laenge = "054"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                    'w2->w1
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 2
                    sTmp_Laenge = "054"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString

                    'w1->w4
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 1 4
                    sTmp_Laenge = "054"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 1
                    sTmp_Laenge = "054"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                    'w4->w1
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 1
                    ' Code "055" gathers three patterns: angle 1 positive with angle 4 negative,
                    ' angle 1 negative with angle 4 positive, and angles 2 and 3 both negative.
                    sTmp_Laenge = "055"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                    'w1->w4
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 1 4
                    sTmp_Laenge = "055"
                    ' CStr on a Decimal uses the current culture just like ToString, so this
                    ' output looks the same as in the other branches.
                    sTmp_Gehrg_Pos1 = CStr(dAS_Winkel(4))
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                    'w2->w3
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    ' Set 1 has no Else after this last pattern. Angle 1 = -30 with angle 3 = -45,
                    ' or angle 1 = 30 with angle 2 = 20, keep "000", "0" and "0".
                    sTmp_Laenge = "055"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString
                End If
            ' Set 2 codes start at "060". A negative angle 1 or angle 3 on its own matches no
            ' pattern here and keeps "000".
            Case 2
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "060"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    ' Single angles 2 and 4 give "061" with either sign. A positive angle 1 or
                    ' angle 3 on its own gives "064" further down instead.
                    sTmp_Laenge = "061"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 4
                    sTmp_Laenge = "061"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    sTmp_Laenge = "061"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "061"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    ' Unlike set 1, this set writes angle 2 to Pos1 and angle 4 to Pos2 when both
                    ' are positive: 20 and 35 give "062" with "20" and "35".
                    sTmp_Laenge = "062"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 2
                    ' Two negative angles also give "062", but with angle 4 first: -20 and -35
                    ' give Pos1 "35" and Pos2 "20".
                    sTmp_Laenge = "062"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    ' Only angle 2 negative with angle 4 positive gives "063". The opposite signs
                    ' match no pattern in set 2 and keep "000".
                    sTmp_Laenge = "063"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "064"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "064"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "065"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Code "066" covers both mixed-sign combinations of angles 1 and 3. In each,
                    ' the negative angle's magnitude goes to Pos1.
                    sTmp_Laenge = "066"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 1
                    sTmp_Laenge = "066"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(3).ToString

                    'w1->w4
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 1 4
                    ' Only two negative angles 1 and 4 give "067". Two positive ones match no
                    ' pattern in set 2 and keep "000".
                    sTmp_Laenge = "067"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(4) * -1).ToString

                    'w4->w1
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    ' Angles 2 and 3 both positive give "068" with angle 3 in Pos1. Angle 2
                    ' negative with angle 3 positive has no pattern in set 2.
                    sTmp_Laenge = "068"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString

                End If

            ' Set 3 codes start at "040". A single angle at any position gives "041" regardless of
            ' its sign.
            Case 3
                'W1=W3 DIFFERENT
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "040"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    ' Set 3 gives "041" for each of the eight single-angle patterns, so the code
                    ' alone does not tell which position was cut.
                    sTmp_Laenge = "041"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "041"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "041"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "041"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "041"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "041"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 4
                    sTmp_Laenge = "041"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    sTmp_Laenge = "041"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"


                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Code "042" collects four equal-sign patterns: angles 1 and 3 both positive
                    ' or both negative, and angles 2 and 4 both positive or both negative. For the
                    ' 1 and 3 pairs the angle 3 value goes to Pos1; for the 2 and 4 pairs the
                    ' angle 4 value does.
                    sTmp_Laenge = "042"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 1
                    sTmp_Laenge = "042"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 3 1
                    sTmp_Laenge = "042"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 3 1
                    sTmp_Laenge = "042"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "043"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 3 1
                    ' Angle 2 = 15 and angle 4 = -40 give "043" with Pos1 "15" and Pos2 "40". The
                    ' opposite signs, just below, put angle 4 first.
                    sTmp_Laenge = "043"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(4) * -1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 1 3
                    sTmp_Laenge = "043"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 4 3
                    ' Code "044" gathers four patterns: angles 2 and 3 both negative, angle 1
                    ' negative with angle 4 positive, angles 2 and 3 both positive, and angle 1
                    ' positive with angle 4 negative.
                    sTmp_Laenge = "044"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                    'w4->w1
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 1 2
                    sTmp_Laenge = "044"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                    'w3->w4
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    sTmp_Laenge = "044"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(3).ToString

                    'w1->w4
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 1
                    sTmp_Laenge = "044"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                    'w4->w1
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 1 4
                    ' Code "045" gathers angles 1 and 4 with equal signs and angles 2 and 3 with
                    ' opposite signs. Set 3 has no pattern for angle 1 negative with angle 3
                    ' positive, so -30 and 45 keep "000".
                    sTmp_Laenge = "045"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                    'w1->w4
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 1 4
                    sTmp_Laenge = "045"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                    'w2->w3
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    sTmp_Laenge = "045"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString

                    'w3->w2
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 2
                    sTmp_Laenge = "045"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                End If
            ' Under set 4 the sign of a single angle selects the code. Angle 3 = 30 gives "021",
            ' while angle 3 = -30 gives "024" with "30".
            Case 4
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "020"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    ' Set 4 splits single angles by sign: a positive angle 1 or 3 gives "021", a
                    ' negative one "024". A positive angle 2 or negative angle 4 gives "028", and
                    ' a positive angle 4 or negative angle 2 gives "029".
                    sTmp_Laenge = "021"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "021"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"


                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "022"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "023"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "024"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "024"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Angles 1 and 3 both negative give "025" with angle 1 in Pos1, the opposite
                    ' order from the positive pair: -30 and -45 give Pos1 "30" and Pos2 "45".
                    sTmp_Laenge = "025"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(3) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    'gehrngswinile
                    'stimmt
                    sTmp_Laenge = "027"
                    ' Code "027" covers angles 2 and 4 with equal signs. The positive pair puts
                    ' angle 2 first; the negative pair puts angle 4 first.
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 2 4
                    'gehrungswinkel
                    sTmp_Laenge = "027"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "028"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 4
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "028"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "029"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "029"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "030"
                    ' Codes "030" and "031" differ in which of angles 2 and 4 is negative. Both
                    ' write the negative angle's magnitude to Pos1: angle 2 = -10 with angle 4 =
                    ' 25 gives "030" with "10" and "25".
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 2
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "031"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 1
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "032"
                    ' Angle 1 positive with angle 4 negative gives "032" with angle 1 in Pos1.
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(4) * -1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 2
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "033"
                    ' Code "033" covers angle 2 negative with angle 3 positive, and angles 1 and 4
                    ' both positive. In both, the positive angle at the lower-numbered of its two
                    ' positions goes to Pos1 only in the second pattern, so trace each pattern
                    ' before relying on the order.
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 1 4
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "033"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 1
                    'gehrungswinkel
                    'stimmt
                    'w1->w4
                    sTmp_Laenge = "034"
                    ' Angle 1 negative gives "034" with a positive angle 4 and "035" with a
                    ' negative one, both with angle 1 in Pos1. Set 4 has no pattern for angles 2
                    ' and 3 both positive, so those keep "000".
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString


                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 2 4
                    'gehrungswinkel
                    'stimmt
                    'w1->4
                    sTmp_Laenge = "035"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(4) * -1).ToString

                End If
            ' Set 5 codes run from "070" to "078".
            Case 5
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "070"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    ' Single angles 1 and 3 give "071" with either sign. Single angles 2 and 4
                    ' give "074", also with either sign.
                    sTmp_Laenge = "071"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "071"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "071"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "071"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "072"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Code "073" covers angles 1 and 3 with opposite signs. In both patterns the
                    ' negative angle's magnitude goes to Pos1.
                    sTmp_Laenge = "073"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 1
                    sTmp_Laenge = "073"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(3).ToString
                    '-------------
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "074"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"
                '-------------------------------
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 4
                    sTmp_Laenge = "074"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    sTmp_Laenge = "074"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "074"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                '--------------------------------

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    ' Code "075" covers angles 2 and 4 with equal signs, with angle 4 in Pos1 both
                    ' times.
                    sTmp_Laenge = "075"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 2
                    sTmp_Laenge = "075"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 1
                    ' In the "076", "077" and "078" patterns the positive angle goes to Pos1. Set
                    ' 5 has no pattern with angles 1 and 3 both negative, so -30 and -45 keep
                    ' "000".
                    sTmp_Laenge = "076"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 2
                    sTmp_Laenge = "077"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 1 2
                    sTmp_Laenge = "078"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                End If
            ' Set 6 codes run from "080" to "094". Most sign patterns have their own code.
            Case 6
                'gehrungswinkel  stimmt
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "080"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    ' Under set 6 single angles split by position and sign. A positive angle 3
                    ' gives "081"; a negative angle 3 or a positive angle 1 gives "083"; a
                    ' negative angle 4 gives "086"; a positive angle 2 or 4 gives "087". A
                    ' negative angle 1 or 2 alone keeps "000".
                    sTmp_Laenge = "081"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Angle 1 negative with angle 3 positive gives "082" with angle 3 in Pos1.
                    sTmp_Laenge = "082"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "083"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "083"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Here angle 1 goes to Pos1: 30 and -45 give "084" with "30" and "45".
                    sTmp_Laenge = "084"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(3) * -1).ToString
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 4
                    sTmp_Laenge = "085"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 4
                    sTmp_Laenge = "086"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "087"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    sTmp_Laenge = "087"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 2 4
                    ' Angles 2 and 4 both negative give "088" with angle 2 first.
                    sTmp_Laenge = "088"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(4) * -1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 2
                    sTmp_Laenge = "089"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    sTmp_Laenge = "090"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 1 4
                    sTmp_Laenge = "091"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    sTmp_Laenge = "092"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(3).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Angle 2 = -10 with angle 3 = 25 gives "093" with Pos1 "10" and Pos2 "25".
                    ' Both positive gives "092" just above, also with angle 2 first.
                    sTmp_Laenge = "093"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(3).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    ' Angles 2 and 4 both positive give "094" with angle 4 first.
                    sTmp_Laenge = "094"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString


                End If
            ' Set 7 lists only seven patterns. A single positive angle 1, for example, matches
            ' none and keeps "000".
            Case 7
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "100"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 3 3

                    ' A single angle 4 counts only when positive. A negative angle 4 alone keeps
                    ' "000".
                    sTmp_Laenge = "101"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 2
                    sTmp_Laenge = "102"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 2
                    sTmp_Laenge = "103"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    'w3->w1 Gehrungswinkel stimmen -> check the angles position
                    sTmp_Laenge = "104"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    sTmp_Laenge = "105"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"
                '-------
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then
                    ' Angle 1 positive with angle 3 negative gives "108" with angle 3 in Pos1. The
                    ' mirrored pair, angle 1 negative with angle 3 positive, has no pattern in set
                    ' 7.
                    sTmp_Laenge = "108"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                End If


            Case 8
                ' Only the straight cut is coded under this set. Any non-zero angle leaves "000".
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "120"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"
                End If
            ' Set 9 codes run from "130" to "138".
            Case 9
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "130"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then
                    ' Set 9 pairs its single angles unusually. A positive angle 3 or negative
                    ' angle 2 gives "131"; a negative angle 1 or positive angle 4 gives "132"; a
                    ' positive angle 2 or negative angle 3 gives "137"; a positive angle 1 gives
                    ' "138". A negative angle 4 alone matches nothing.
                    sTmp_Laenge = "131"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then
                    sTmp_Laenge = "131"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 2
                    'Gehrungswinkel
                    sTmp_Laenge = "132"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    sTmp_Laenge = "132"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 2
                    ' Code "133" covers two patterns with different orders: angle 2's magnitude
                    ' goes first when it pairs with angle 4, and angle 3 goes first when it pairs
                    ' with a negative angle 1.
                    sTmp_Laenge = "133"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString
                    '-----------
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 2
                    sTmp_Laenge = "133"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString
                    ''''''''''''''''''''
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "134"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 4 3
                    ' Code "135" covers angles 1 and 3 both negative, with angle 3 first, and
                    ' angles 2 and 4 both positive, with angle 2 first.
                    sTmp_Laenge = "135"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 3
                    sTmp_Laenge = "135"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 2
                    ' Angle 1 positive with angle 3 negative gives "136" with angle 1 in Pos1.
                    sTmp_Laenge = "136"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(3) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "137"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "137"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    'gehrungswinkel
                    'stimmt
                    sTmp_Laenge = "138"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                End If

            ' Set 10 gives most patterns their own code, from "230" to "246".
            Case 10
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "230"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    'GEHRUNGSWINKEL
                    sTmp_Laenge = "231"
                    ' Each of the eight single-angle patterns has its own code, so both the
                    ' position and the sign of the angle decide the code. For example, a positive
                    ' angle 3 is "231" but a negative angle 3 is "243".
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    'GEHRUNGSWINKEL
                    sTmp_Laenge = "232"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 1
                    'GEHRUNGSWINKEL
                    sTmp_Laenge = "233"
                    ' For every pairing of angles 1 and 3 under set 10, angle 3 goes to Pos1.
                    ' Codes "233" to "236" differ only by the signs.
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 1
                    'GEHRUNGSWINKEL
                    sTmp_Laenge = "234"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "235"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    'GEHRUNGSWINKEL
                    sTmp_Laenge = "236"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString


                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 2
                    'GEHRUNGSWINKEL
                    sTmp_Laenge = "237"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 2
                    'GEHRUNGSWINKEL checken + in sIAuswahl(2,i) ändern
                    sTmp_Laenge = "238"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    sTmp_Laenge = "239"
                    ' For every pairing of angles 2 and 4 under set 10, angle 2 goes to Pos1, with
                    ' codes "239" to "242". Set 10 has no pattern pairing angle 1 with 4 or angle
                    ' 2 with 3, so angle 1 = 30 with angle 4 = 20 keeps "000".
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 2 4
                    sTmp_Laenge = "240"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(4) * -1).ToString

                    '----------------
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 2 4
                    sTmp_Laenge = "241"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 2 4
                    sTmp_Laenge = "242"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(4) * -1).ToString

                    '-----------------------
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 2
                    sTmp_Laenge = "243"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    sTmp_Laenge = "244"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 4 1
                    'GEHRUNGSWINKEL
                    sTmp_Laenge = "245"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 3 4
                    'GEHRUNGSWINKEL
                    sTmp_Laenge = "246"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                End If

            ' Set 11 codes run from "160" to "168". A single angle at any position gives "161" or
            ' "164".
            Case 11
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "160"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "161"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "161"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "161"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "161"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"


                    '2.
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "162"
                    ' Angles 1 and 3 both positive give "162" with angle 3 first. Set 11 has no
                    ' pair pattern with a negative angle 1 and any angle 3, so those keep "000".
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then
                    sTmp_Laenge = "163"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then
                    sTmp_Laenge = "164"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "164"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 4
                    sTmp_Laenge = "164"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    sTmp_Laenge = "164"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"

                    '3.
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 1 3
                    'OK
                    sTmp_Laenge = "165"
                    ' Code "165" covers angles 2 and 4 with equal signs, with angle 4 in Pos1 both
                    ' times.
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString


                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 2
                    sTmp_Laenge = "165"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 2
                    ' Code "166" covers angles 2 and 4 with opposite signs, again with angle 4 in
                    ' Pos1 both times.
                    sTmp_Laenge = "166"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 2
                    sTmp_Laenge = "166"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString


                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 2
                    ' Code "167" covers three patterns: angle 2 negative with angle 3 positive,
                    ' with angle 3 first; and angles 1 and 4 with equal signs, with angle 1 first.
                    ' Angles 1 and 4 with opposite signs match no pattern in set 11.
                    sTmp_Laenge = "167"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString


                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 1 4
                    sTmp_Laenge = "167"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(4) * -1).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 1 4
                    sTmp_Laenge = "167"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(4).ToString


                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 2
                    ' Code "168" covers a positive angle 2 with angle 3 of either sign, with angle
                    ' 3 in Pos1.
                    sTmp_Laenge = "168"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 2
                    sTmp_Laenge = "168"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString


                End If


            ' Under set 12 every single angle gives "171", whatever its position or sign.
            Case 12
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "170"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "171"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "171"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "171"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "171"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "171"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "171"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 3 3
                    sTmp_Laenge = "171"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 3 3
                    sTmp_Laenge = "171"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    ' Codes "172" and "173" need a positive angle 1 with angle 3. "174" is angle 2
                    ' negative with angle 3 positive, and "175" is angle 1 negative with angle 4
                    ' positive. Other pairs, such as angles 2 and 4 both positive, keep "000".
                    sTmp_Laenge = "172"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 3
                    sTmp_Laenge = "173"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 2
                    sTmp_Laenge = "174"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 1
                    sTmp_Laenge = "175"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString

                End If

            ' Under set 13 every single angle gives "181", whatever its position or sign.
            Case 13
                'gehrungswinkel
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "180"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "181"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "181"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "181"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(2) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 2 2
                    sTmp_Laenge = "181"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(2).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "181"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(3) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 3
                    sTmp_Laenge = "181"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 4
                    sTmp_Laenge = "181"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = "0"
                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 4
                    sTmp_Laenge = "181"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = "0"

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) < 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 2
                    ' Code "182" covers angles 2 and 4 both negative, with angle 4 first, and
                    ' angles 1 and 3 both positive, with angle 3 first.
                    sTmp_Laenge = "182"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(2) * -1).ToString
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    sTmp_Laenge = "182"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) < 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 3
                    ' Code "183" covers angles 1 and 3 with opposite signs, with angle 1 in Pos1
                    ' both times.
                    sTmp_Laenge = "183"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(3) * -1).ToString
                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 1
                    sTmp_Laenge = "183"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(1) * -1).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(3).ToString

                ElseIf dAS_Winkel(1) = 0.0 And dAS_Winkel(2) > 0.0 And dAS_Winkel(3) > 0.0 And dAS_Winkel(4) = 0.0 Then ' 3 2
                    ' Angles 2 and 3 both positive give "184" with angle 3 first.
                    sTmp_Laenge = "184"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(3).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(2).ToString

                ElseIf dAS_Winkel(1) < 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) < 0.0 Then ' 4 1
                    ' Code "185" covers angles 1 and 4 with equal signs, with angle 4 first both
                    ' times. Angles 2 and 4 both positive match no pattern in set 13 and keep
                    ' "000".
                    sTmp_Laenge = "185"
                    sTmp_Gehrg_Pos1 = (dAS_Winkel(4) * -1).ToString
                    sTmp_Gehrg_Pos2 = (dAS_Winkel(1) * -1).ToString
                ElseIf dAS_Winkel(1) > 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) > 0.0 Then ' 4 1
                    sTmp_Laenge = "185"
                    sTmp_Gehrg_Pos1 = dAS_Winkel(4).ToString
                    sTmp_Gehrg_Pos2 = dAS_Winkel(1).ToString

                End If
            Case 14
                ' Only the straight cut is coded under this set. Any non-zero angle leaves "000".
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "190"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"
                End If
            Case 15
                ' Only the straight cut is coded under this set. Any non-zero angle leaves "000".
                If dAS_Winkel(1) = 0.0 And dAS_Winkel(2) = 0.0 And dAS_Winkel(3) = 0.0 And dAS_Winkel(4) = 0.0 Then ' 1 1
                    sTmp_Laenge = "200"
                    sTmp_Gehrg_Pos1 = "0"
                    sTmp_Gehrg_Pos2 = "0"
                End If
            ' Also reached by miter set 0 and by any set number above 15.
            Case Else
                ' These values equal the reset at the start of the row's miter step, so a row in
                ' this branch ends with "000", "0" and "0".
                sTmp_Laenge = "000"
                sTmp_Gehrg_Pos1 = "0"
                sTmp_Gehrg_Pos2 = "0"

            End Select
            'Gehrungslänge
            sSYSALIO_PartsList2(i, 15) = sTmp_Laenge
            ' Columns 15 and 16 always receive the same code.
            sSYSALIO_PartsList2(i, 16) = sTmp_Laenge
            'GEHRUNGSWINKEL
            sSYSALIO_PartsList2(i, 17) = sTmp_Gehrg_Pos1
            sSYSALIO_PartsList2(i, 18) = sTmp_Gehrg_Pos2

            'info
            sSYSALIO_PartsList2(i, 19) = "0"
            'opimierung
            sSYSALIO_PartsList2(i, 20) = "0"
            'sonderzuschnitt
            sSYSALIO_PartsList2(i, 21) = "0"
            'programmierbarer suchlauf only Gehrung
            sSYSALIO_PartsList2(i, 22) = "0"

            ' Built from sASteel_Halbzeug(i) after the changes above, so it can carry the padding
            ' space or a capital X. FL texts are back in their imported spelling.
            sSYSALIO_PartsList2(i, 23) = sASteel_Halbzeug(i) & " · " & sASteel_Material(i) & " · (imported)"

            ' Columns 26 to 32 are filled here, but the copy loops below take only columns 0 to
            ' 25.
            sSYSALIO_PartsList2(i, 24) = "-"
            sSYSALIO_PartsList2(i, 25) = "-"
            sSYSALIO_PartsList2(i, 26) = "-"
            sSYSALIO_PartsList2(i, 27) = "-"
            sSYSALIO_PartsList2(i, 28) = "-"
            sSYSALIO_PartsList2(i, 29) = "-"
            sSYSALIO_PartsList2(i, 30) = "-"
            sSYSALIO_PartsList2(i, 31) = "-"
            sSYSALIO_PartsList2(i, 32) = "-"

        Next

        ' Takes the work rows into the parts list (append or replace). Appended rows are
        ' renumbered in column 1.
        PartsList_TakeImported(iTxtRowCount, True)

        'Check if Material not found, show message
        '--------------------------------------------

        If bMatNotFound Then
            ' Entries are read from index 1 up to iMatNotFound_Anz. That count must not exceed
            ' iTxtRowCount, the size the lists were given above.
            Dim sTmpMsg As String = iMatNotFound_Anz.ToString & sLX_MSG(181, 2)
            ' Each report line is the entry number, a colon, the not-found text, an arrow and the
            ' replacement text, separated from the previous line by vbLf. With a count of 2, the
            ' first line holds the count followed by sLX_MSG(181, 2), and then come "1: …" and "2:
            ' …".
            For i = 1 To iMatNotFound_Anz
                sTmpMsg = sTmpMsg & vbLf & i.ToString & ": " &
                sASteel_HZ_List_MatNotFound(i) & " → " & sASteel_HZ_List_MatNew(i)
            Next
            ' The box shows an exclamation icon with sLX_MSG(181, 1) as its title. It is shown
            ' after PartsList_TakeImported, so the parts list already holds the imported rows when
            ' the user sees it.
            MsgBox(sTmpMsg, vbExclamation, sLX_MSG(181, 1))
        End If

    End Sub

End Class
