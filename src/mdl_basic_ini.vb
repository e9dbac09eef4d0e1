' Loads a tab-separated settings table with DB_Load and turns its rows into module-level settings:
' edition flags, language, units, PDF options, list column layouts, import options and recent
' files. If the table's version (row 0, column 1) is outside 4.1 to 4.5 and differs from the
' running application's major.minor, the old rows are first moved into a template table's newer
' row layout. After that, each setting is read from a fixed row and column of sDB_Field, and '-',
' empty or zero values are replaced by defaults. The list sections share one iRow counter, so
' changing the row count of one section shifts every later section. Set_StandardProps runs only
' after all globals are filled.
Partial Module mdl_basic_ini


    Sub Ini_Load(ByVal sFName As String)
        Dim sPF_Temp As String
        Dim iRow As Integer
        sPF_Temp = Application.ProductVersion
        sPF_Temp = sPF_Temp.Substring(0, 3)
        iRow = 0


        ' Rows land in sDB_Field, indexed (row, column), and the code below uses columns 0 to 4 of
        ' each row.
        DB_Load(sFName, vbTab)

        sIni_Version = sDB_Field(0, 1)

        ' Versions 4.1 to 4.5 already use the current layout and are read as they are.
        ' Substring(0, 3) needs at least three characters of version text.
        If sIni_Version.Substring(0, 3) <> "4.1" AndAlso sIni_Version.Substring(0, 3) <> "4.2" _
            AndAlso sIni_Version.Substring(0, 3) <> "4.3" AndAlso sIni_Version.Substring(0, 3) <> "4.4" _
            AndAlso sIni_Version.Substring(0, 3) <> "4.5" Then

            ' A table that already carries this program's own major.minor is not migrated again.
            If sPF_Temp <> sIni_Version.Substring(0, 3) Then

                Dim iZE As Integer
                Dim sDB_Field_2(,) As String

                iZE = iDB_Field_ZeilenCount

                ' ReDim (iZE, 4) gives iZE + 1 rows of five columns. Only rows 0 to iZE - 1 are
                ' filled, which matches the row count from the load.
                ReDim sDB_Field_2(iZE, 4)

                ' The old rows are kept in sDB_Field_2 so they can still be read after the
                ' template load below refills sDB_Field.
                For i = 0 To iZE - 1
                    sDB_Field_2(i, 0) = sDB_Field(i, 0)
                    sDB_Field_2(i, 1) = sDB_Field(i, 1)
                    sDB_Field_2(i, 2) = sDB_Field(i, 2)
                    sDB_Field_2(i, 3) = sDB_Field(i, 3)
                    sDB_Field_2(i, 4) = sDB_Field(i, 4)

                Next i

                ' The template supplies the current row layout and defaults. The old values copied
                ' above are then written over it, and the rest of Ini_Load reads the merged
                ' result.
                DB_Load(Application.StartupPath & "\ini\PreCut\sysalio.ini", vbTab)


                ' A 4.0 table already has five columns per row but fewer rows, so whole blocks are
                ' copied, each with its own fixed row shift.
                If sIni_Version.Substring(0, 3) = "4.0" Then

                    ' The version is restamped with the running version and the date with today's
                    ' date. Edition (column 2) and serial (row 1) are carried over.
                    sDB_Field(0, 1) = Application.ProductVersion
                    sDB_Field(0, 2) = sDB_Field_2(0, 2)

                    sDB_Field(1, 1) = sDB_Field_2(1, 1)
                    sDB_Field(2, 1) = Now.ToShortDateString.ToString


                    ' Rows 3 to 14 keep their positions.
                    For y = 4 To 15
                        For x = 0 To 4
                            sDB_Field(y - 1, x) = sDB_Field_2(y - 1, x)
                        Next x
                    Next y

                    ' Target row y - 1 takes old row y - 11. For example, y = 26 copies old row 15
                    ' into row 25, and y = 107 copies old row 96 into row 106. Template rows 15 to
                    ' 24 keep their loaded values.
                    For y = 26 To 107
                        For x = 0 To 4
                            sDB_Field(y - 1, x) = sDB_Field_2(y - 11, x)
                        Next x
                    Next y

                    ' Old rows 97 to 118 go to rows 115 to 136. Template rows 107 to 114 stay as
                    ' loaded.
                    For y = 116 To 137
                        For x = 0 To 4
                            sDB_Field(y - 1, x) = sDB_Field_2(y - 19, x)
                        Next x
                    Next y

                    ' Old rows 119 to 160 go to rows 141 to 182.
                    For y = 142 To 183
                        For x = 0 To 4
                            sDB_Field(y - 1, x) = sDB_Field_2(y - 23, x)
                        Next x
                    Next y

                    ' Old rows 161 to 179 go to rows 193 to 211, which are the rows later read
                    ' into sStBar_Default.
                    For y = 194 To 212
                        For x = 0 To 4
                            sDB_Field(y - 1, x) = sDB_Field_2(y - 33, x)
                        Next x
                    Next y

                    ' Old rows 180 to 192 go to rows 222 to 234. These include the rows later read
                    ' for bDelQuest, bLoadLast and the recent-file list.
                    For y = 223 To 235
                        For x = 0 To 4
                            sDB_Field(y - 1, x) = sDB_Field_2(y - 43, x)
                        Next x
                    Next y

                Else

                    ' Older layouts are moved field by field. Unlike the 4.0 branch, row 0 column
                    ' 2 keeps the template's value here.
                    sDB_Field(0, 1) = Application.ProductVersion

                    sDB_Field(1, 1) = sDB_Field_2(1, 1)
                    sDB_Field(2, 1) = Now.ToShortDateString.ToString

                    sDB_Field(3, 1) = sDB_Field_2(3, 1)

                    ' The old language code "eng" becomes "en". Any other value, including empty,
                    ' becomes "de".
                    Select Case sDB_Field_2(4, 1)
                        Case "eng"
                            sDB_Field(4, 1) = "en"
                        Case Else
                            sDB_Field(4, 1) = "de"
                    End Select

                    ' If old row 6 is named with a "price" prefix, its value is not carried over
                    ' and "-" is stored instead. The later read treats "-" as leaving
                    ' sUserDataFolder unchanged. Substring(0, 5) needs a name of at least five
                    ' characters.
                    If sDB_Field_2(6, 0).Substring(0, 5) = "price" Then
                        sDB_Field(6, 1) = "-"
                    Else
                        sDB_Field(6, 1) = sDB_Field_2(6, 1)
                    End If

                    ' The PDF rows are copied only when the old row names match. Otherwise the
                    ' template values stay.
                    If sDB_Field_2(7, 0).Substring(0, 4) = "pdf1" Then
                        sDB_Field(7, 1) = sDB_Field_2(7, 1)
                        sDB_Field(7, 2) = sDB_Field_2(7, 2)
                        sDB_Field(7, 3) = sDB_Field_2(7, 3)
                        sDB_Field(7, 4) = sDB_Field_2(7, 4)
                    End If
                    If sDB_Field_2(8, 0).Substring(0, 4) = "pdf2" Then
                        sDB_Field(8, 1) = sDB_Field_2(8, 1)
                        sDB_Field(8, 2) = sDB_Field_2(8, 2)
                        sDB_Field(8, 3) = sDB_Field_2(8, 3)
                        sDB_Field(8, 4) = sDB_Field_2(8, 4)
                    End If
                    ' Row 9 (the tolerance defaults read later) is carried over only from 3.2 and
                    ' 3.3 tables.
                    If sIni_Version.Substring(0, 3) = "3.2" Or sIni_Version.Substring(0, 3) = "3.3" Then
                        sDB_Field(9, 1) = sDB_Field_2(9, 1)
                        sDB_Field(9, 2) = sDB_Field_2(9, 2)
                        sDB_Field(9, 3) = sDB_Field_2(9, 3)
                        sDB_Field(9, 4) = sDB_Field_2(9, 4)
                    End If

                    sDB_Field(10, 1) = sDB_Field_2(10, 1)

                    sDB_Field(11, 1) = sDB_Field_2(11, 1)
                    sDB_Field(11, 2) = sDB_Field_2(11, 2)
                    sDB_Field(11, 3) = sDB_Field_2(11, 3)

                    ' A 3.3 table already has row 14 in place. Older tables take the row-14 values
                    ' from old rows 12 and 13.
                    If sIni_Version.Substring(0, 3) = "3.3" Then
                        sDB_Field(14, 1) = sDB_Field_2(14, 1)
                        sDB_Field(14, 2) = sDB_Field_2(14, 2)
                        sDB_Field(14, 3) = sDB_Field_2(14, 3)

                    Else
                        sDB_Field(14, 1) = sDB_Field_2(12, 1)
                        ' The width is raised to at least 1163. For example, "900" becomes "1163",
                        ' and empty text (Val = 0) also becomes "1163".
                        If Val(sDB_Field_2(13, 2)) < 1163 Then '1163
                            sDB_Field(14, 2) = "1163"
                        Else
                            sDB_Field(14, 2) = sDB_Field_2(13, 2)
                        End If
                        sDB_Field(14, 3) = sDB_Field_2(14, 3)

                    End If

                    ' Old rows 15 to 40 move down by 10, into rows 25 to 50, where the parts-list
                    ' column block starts. An empty or Nothing column 4 becomes "-", because VB
                    ' string comparison treats Nothing and "" as equal.
                    For i = 15 To 40
                        sDB_Field(i + 10, 1) = sDB_Field_2(i, 1)
                        sDB_Field(i + 10, 2) = sDB_Field_2(i, 2)
                        sDB_Field(i + 10, 3) = sDB_Field_2(i, 3)
                        If sDB_Field_2(i, 4) = Nothing Then
                            sDB_Field(i + 10, 4) = "-"
                        Else
                            sDB_Field(i + 10, 4) = sDB_Field_2(i, 4)
                        End If
                    Next i

                    ' Old rows 41 to 89 shift by 17, into rows 58 to 106. For example, i = 41 goes
                    ' to row 58, the first row after the 33 parts-list column rows.
                    For i = 41 To 89
                        sDB_Field(i + 17, 1) = sDB_Field_2(i, 1)
                        sDB_Field(i + 17, 2) = sDB_Field_2(i, 2)
                        sDB_Field(i + 17, 3) = sDB_Field_2(i, 3)
                        If sDB_Field_2(i, 4) = Nothing Then
                            sDB_Field(i + 17, 4) = "-"
                        Else
                            sDB_Field(i + 17, 4) = sDB_Field_2(i, 4)
                        End If
                    Next i


                    ' Old rows 90 to 111 shift by 25, into rows 115 to 136.
                    For i = 90 To 111
                        sDB_Field(i + 25, 1) = sDB_Field_2(i, 1)
                        sDB_Field(i + 25, 2) = sDB_Field_2(i, 2)
                        sDB_Field(i + 25, 3) = sDB_Field_2(i, 3)
                        If sDB_Field_2(i, 4) = Nothing Then
                            sDB_Field(i + 25, 4) = "-"
                        Else
                            sDB_Field(i + 25, 4) = sDB_Field_2(i, 4)
                        End If
                    Next i

                    ' Old rows 112 to 143 shift by 29, into rows 141 to 172.
                    For i = 112 To 143
                        sDB_Field(i + 29, 1) = sDB_Field_2(i, 1)
                        sDB_Field(i + 29, 2) = sDB_Field_2(i, 2)
                        sDB_Field(i + 29, 3) = sDB_Field_2(i, 3)
                        If sDB_Field_2(i, 4) = Nothing Then
                            sDB_Field(i + 29, 4) = "-"
                        Else
                            sDB_Field(i + 29, 4) = sDB_Field_2(i, 4)
                        End If
                    Next i

                    ' Old rows 144 to 146 are not copied. Old rows 147 to 165 shift by 46, into
                    ' rows 193 to 211.
                    For i = 147 To 165
                        sDB_Field(i + 46, 1) = sDB_Field_2(i, 1)
                        sDB_Field(i + 46, 2) = sDB_Field_2(i, 2)
                        sDB_Field(i + 46, 3) = sDB_Field_2(i, 3)
                        If sDB_Field_2(i, 4) = Nothing Then
                            sDB_Field(i + 46, 4) = "-"
                        Else
                            sDB_Field(i + 46, 4) = sDB_Field_2(i, 4)
                        End If
                    Next i

                    ' Old rows 166 to 178 shift by 56, into rows 222 to 234.
                    For i = 166 To 178
                        sDB_Field(i + 56, 1) = sDB_Field_2(i, 1)
                        sDB_Field(i + 56, 2) = sDB_Field_2(i, 2)
                        sDB_Field(i + 56, 3) = sDB_Field_2(i, 3)
                        If sDB_Field_2(i, 4) = Nothing Then
                            sDB_Field(i + 56, 4) = "-"
                        Else
                            sDB_Field(i + 56, 4) = sDB_Field_2(i, 4)
                        End If
                    Next i


                End If


            End If

        End If

        ' Row 0 column 2 selects the edition. "as" copies sKey(4) into sKey(2), "bs4" leaves
        ' sKey(2) as it was, and any other value copies sKey(3) into sKey(2).
        If sDB_Field(0, 2) = "as" Then
            bASteel_Pro = True
        Else
            bASteel_Pro = False
        End If

        If bASteel_Pro = True Then
            sKey(2) = sKey(4)
        End If

        If sDB_Field(0, 2) = "bs4" Then
            bSYSALIO_BasicEdition = True
        Else
            bSYSALIO_BasicEdition = False
        End If

        If bASteel_Pro = False And bSYSALIO_BasicEdition = False Then
            sKey(2) = sKey(3)
        End If


        ' Serial number, timestamp and run count come from column 1 of rows 1 to 3. Val turns "-"
        ' or empty text into 0 runs.
        sSerialNoIni = sDB_Field(1, 1)
        sTStamp = sDB_Field(2, 1)
        lRuns = Val(sDB_Field(3, 1))

        ' The default "2" is written back into the table, so later readers of sDB_Field(3, 3) also
        ' see 2.
        If sDB_Field(3, 3) = "-" Then sDB_Field(3, 3) = "2"
        iCutCalcMode = Val(sDB_Field(3, 3))


        ' Flags here and below are switched on only by a numeric value of exactly 1. Val of "-",
        ' empty text or any other number turns them off.
        If Val(sDB_Field(3, 4)) = 1 Then
            bCutCalc_ShowSettingsSFP = True
        Else
            bCutCalc_ShowSettingsSFP = False
        End If

        sLanguage = sDB_Field(4, 1)

        ' "en" maps to 2. Everything else, including the migrated "de", maps to 1.
        Select Case sLanguage

            Case "en"
                iLanguage = 2

            Case Else
                iLanguage = 1

        End Select

        ' Both flag strings need at least 13 characters. A shorter value, such as "-", is replaced
        ' by a fixed 13-character default.
        If sDB_Field(4, 3).Length < 13 Then
            sLL_Radio = "0000010000000"
        Else
            sLL_Radio = sDB_Field(4, 3)
        End If

        If sDB_Field(4, 4).Length < 13 Then
            sLL_Check = "0000010010000"
        Else
            sLL_Check = sDB_Field(4, 4)
        End If

        If Val(sDB_Field(5, 1)) = 1 Then
            bSetAutoUpdateCheck = True
        Else
            bSetAutoUpdateCheck = False
        End If


        If Val(sDB_Field(5, 2)) = 1 Then
            bUpdate_ExchangeRates = True
        Else
            bUpdate_ExchangeRates = False
        End If

        ' This call comes after the update flags are set and before the row-6 folder value is
        ' read.
        SYSALIO_PriceList()

        ' "-" and the listed values leave sUserDataFolder unchanged. Any other text in column 1 is
        ' taken as the folder.
        Select Case Trim(sDB_Field(6, 1))

            Case "-", "49.90", "49,90", "59.90", "59,90"

            Case Else

                sUserDataFolder = sDB_Field(6, 1)

        End Select

        ' The flag is cleared first, so only an exact "1" (after trimming) turns it on.
        bBigFonts = False

        If Trim(sDB_Field(6, 3)) = "1" Then
            bBigFonts = True
        End If


        '''''''''''''''PDF
        Select Case Trim(sDB_Field(7, 1))

            ' Only "1" shows the button. "0" and any other value hide it.
            Case "0"
                bDS_ShowPDF_Button = False

            Case "1"
                bDS_ShowPDF_Button = True

            Case Else
                bDS_ShowPDF_Button = False

        End Select

        sDS_PDF_BasePath = sDB_Field(7, 2)

        ' An empty path is stored as "-", so "-" is the single marker for an unset path.
        If sDS_PDF_BasePath = "" Then sDS_PDF_BasePath = "-"

        ' Val reads the leading number, so "-" or empty text gives rule 0 and length 0.
        iPDF_Rule_SubPath = Val(sDB_Field(7, 3))
        iPDF_SubPathLength = Val(sDB_Field(7, 4))


        iPDF_Rule_FileName = Val(sDB_Field(8, 1))

        sDS_PDF_LinkChar = sDB_Field(8, 2)


        If Val(sDB_Field(8, 3)) = 1 Then
            bPartsList_ShowPDF_Button = True
        Else
            bPartsList_ShowPDF_Button = False
        End If

        ''''''''''''''''''''''''''''

        sPE_Tol_Default(1) = sDB_Field(9, 1)
        ' The four tolerance defaults stay as strings. Each "-" is replaced by its own default.
        If sPE_Tol_Default(1) = "-" Then sPE_Tol_Default(1) = "3"
        sPE_Tol_Default(2) = sDB_Field(9, 2)
        If sPE_Tol_Default(2) = "-" Then sPE_Tol_Default(2) = "1"
        sPE_Tol_Default(3) = sDB_Field(9, 3)
        If sPE_Tol_Default(3) = "-" Then sPE_Tol_Default(3) = "0"
        sPE_Tol_Default(4) = sDB_Field(9, 4)
        If sPE_Tol_Default(4) = "-" Then sPE_Tol_Default(4) = "-1"

        iDec = Val(sDB_Field(10, 1))

        iUnit_Volume_Pointer = Val(sDB_Field(11, 1))
        ' A 0 here also covers "-" and empty text, and it falls back to pointer 4. The area
        ' pointer falls back to 5.
        If iUnit_Volume_Pointer = 0 Then iUnit_Volume_Pointer = 4
        iUnit_Mass = Val(sDB_Field(11, 2))
        iUnit_Price = Val(sDB_Field(11, 3))
        iUnit_Area_Pointer = Val(sDB_Field(11, 4))
        If iUnit_Area_Pointer = 0 Then iUnit_Area_Pointer = 5

        ' These three pointers are fixed at 2 whatever the table holds.
        iAreaCalc_Unit_L_Pointer = 2
        iAreaCalc_Unit_A_Pointer = 2
        iAreaCalc_Unit_Ages_Pointer = 2

        If Val(sDB_Field(12, 1)) = 1 Then
            bUse_CutAdd_General = True
        Else
            bUse_CutAdd_General = False
        End If

        sCutAdd_General = sDB_Field(12, 2)
        ' Val stops at a comma, so "12,5" would read as 12. Replacing commas with points first
        ' gives 12.5.
        dCutAdd_General = Val(sCutAdd_General.Replace(",", "."))

        iUnit_Area_Pointer_PartsList = Val(sDB_Field(13, 1))
        ' Parts-list area and volume pointers fall back to 4 when they read as 0.
        If iUnit_Area_Pointer_PartsList = 0 Then iUnit_Area_Pointer_PartsList = 4
        iUnit_Volume_Pointer_PartsList = Val(sDB_Field(13, 2))
        If iUnit_Volume_Pointer_PartsList = 0 Then iUnit_Volume_Pointer_PartsList = 4


        If Val(sDB_Field(14, 1)) = 1 Then
            bMainWindow_maximized = True
        Else
            bMainWindow_maximized = False
        End If

        ' Window size comes from row 14, which migration may have raised to a width of at least
        ' 1163.
        iMainWindow_width = Val(sDB_Field(14, 2))
        iMainWindow_height = Val(sDB_Field(14, 3))

        If Val(sDB_Field(15, 1)) = 1 Then
            bUse_ClampAdd = True
        Else
            bUse_ClampAdd = False
        End If

        If Val(sDB_Field(15, 2)) = 1 Then
            bUse_ClampAdd_Default = True
        Else
            bUse_ClampAdd_Default = False
        End If


        ' "300" is written back as the default before conversion. A comma decimal is handled as in
        ' the cut allowance above.
        If sDB_Field(15, 3) = "-" Then sDB_Field(15, 3) = "300"

        dClampAdd_Default = Val(sDB_Field(15, 3).Replace(",", "."))


        If Val(sDB_Field(15, 4)) = 1 Then
            bIgnoreClampAdd = True
        Else
            bIgnoreClampAdd = False
        End If

        ' When unset, the end-allowance flag takes its value from row 12 column 3. For example,
        ' "-" with row 12 column 3 = "1" turns it on.
        If sDB_Field(16, 1) = "-" And Val(sDB_Field(12, 3)) = 1 Then sDB_Field(16, 1) = "1"

        If Val(sDB_Field(16, 1)) = 1 Then
            bUse_EndAdd = True
        Else
            bUse_EndAdd = False
        End If


        If Val(sDB_Field(16, 2)) = 1 Then
            bUse_EndAdd_Default = True
        Else
            bUse_EndAdd_Default = False
        End If

        ' The default "10" is written back, and a comma decimal is converted as above.
        If sDB_Field(16, 3) = "-" Then sDB_Field(16, 3) = "10"
        dEndAdd_Default = Val(sDB_Field(16, 3).Replace(",", "."))

        ' An unset graphics flag defaults to "1", so it is on.
        If sDB_Field(16, 4) = "-" Then sDB_Field(16, 4) = "1"

        If Val(sDB_Field(16, 4)) = 1 Then
            bBar_GFX_RL = True
        Else
            bBar_GFX_RL = False
        End If


        '''''''''''''' PL-Settings

        iRow = 24

        ' iRow starts at 24 and is incremented before each read, so columns x = 0 to 32 use rows
        ' 25 to 57. The option rows that follow are 58 to 62.
        For x = 0 To 32
            iRow = iRow + 1


            iPartsList_ColWidth(x) = Val(sDB_Field(iRow, 1))
            iPartsList_ColPos(x) = Val(sDB_Field(iRow, 2))

            If Val(sDB_Field(iRow, 3)) = 1 Then
                bPartsList_ColVisible(x) = True
            Else
                bPartsList_ColVisible(x) = False
            End If

            If Val(sDB_Field(iRow, 4)) = 1 Then
                bPartsList_ColUnitVisible(x) = True
            Else
                bPartsList_ColUnitVisible(x) = False
            End If

        Next x

        ' The same counter continues past the column rows. Each increment moves to the next option
        ' row.
        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bPartsList_CopyProjectDescription = True
        Else
            bPartsList_CopyProjectDescription = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bPartsList_CopyTName = True
        Else
            bPartsList_CopyTName = False
        End If


        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bPartsList_CopyHeaders = True
        Else
            bPartsList_CopyHeaders = False
        End If

        If Val(sDB_Field(iRow, 2)) = 1 Then
            bPartsList_Show_AlphaBetaAlt = True
        Else
            bPartsList_Show_AlphaBetaAlt = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bPartsList_PrintProjectDescription = True
        Else
            bPartsList_PrintProjectDescription = False
        End If


        iRow = iRow + 1

        iPartsList_PrintFont = Val(sDB_Field(iRow, 1))
        iPartsList_PrinterOrientation = Val(sDB_Field(iRow, 2))
        iPartsList_GFX_PrintSize = Val(sDB_Field(iRow, 3))

        sPartsList_PrintColAlignment = sDB_Field(iRow, 4)
        ' A value shorter than 16 characters falls back to all zeros. Each of the first 16
        ' characters must be a digit, because CInt converts them one at a time into entries 1 to
        ' 16.
        If sPartsList_PrintColAlignment.Length < 16 Then sPartsList_PrintColAlignment = "0000000000000000"

        For z = 1 To 16
            iPartsList_PrintColAlignment(z) = CInt(sPartsList_PrintColAlignment.Substring((z - 1), 1))
        Next z

        ''''''''''''''''''''''''''


        '''''''''''''' CL-Settings

        For x = 0 To 24

            ' Cut-list columns x = 0 to 24 use rows 63 to 87. Its option rows follow at 88 to 93.
            iRow = iRow + 1

            iCutList_ColWidth(x) = Val(sDB_Field(iRow, 1))
            iCutList_ColPos(x) = Val(sDB_Field(iRow, 2))

            If Val(sDB_Field(iRow, 3)) = 1 Then
                bCutList_ColVisible(x) = True
            Else
                bCutList_ColVisible(x) = False
            End If

            If Val(sDB_Field(iRow, 4)) = 1 Then
                bCutList_ColUnitVisible(x) = True
            Else
                bCutList_ColUnitVisible(x) = False
            End If

        Next x

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bCutList_CopyProjectDescription = True
        Else
            bCutList_CopyProjectDescription = False
        End If

        If Val(sDB_Field(iRow, 3)) = 1 Then
            bCutList_ShowSum = True
        Else
            bCutList_ShowSum = False
        End If


        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bCutList_CopyTName = True
        Else
            bCutList_CopyTName = False
        End If

        If Val(sDB_Field(iRow, 2)) = 1 Then
            bCutList_CopyAddInfo = True
        Else
            bCutList_CopyAddInfo = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bCutList_CopyHeaders = True
        Else
            bCutList_CopyHeaders = False
        End If

        If Val(sDB_Field(iRow, 2)) = 1 Then
            bCutList_Show_AlphaBetaAlt = True
        Else
            bCutList_Show_AlphaBetaAlt = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bCutList_PrintProjectDescription = True
        Else
            bCutList_PrintProjectDescription = False
        End If

        ' "-" is replaced by "2" in the table before the sum mode is read.
        If sDB_Field(iRow, 2) = "-" Then sDB_Field(iRow, 2) = "2"
        iPrint_CutListBar_Sum_Mode = Val(sDB_Field(iRow, 2))


        iRow = iRow + 1
        iCutList_PrintFont = Val(sDB_Field(iRow, 1))
        iCutList_PrinterOrientation = Val(sDB_Field(iRow, 2))
        iCutList_GFX_PrintSize = Val(sDB_Field(iRow, 3))


        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bCutList_PrintColDone = True
        Else
            bCutList_PrintColDone = False
        End If

        iCutList_ColDone_Wide = Val(sDB_Field(iRow, 2))


        If Val(sDB_Field(iRow, 3)) = 1 Then
            bCutListBar_Sum = True
        Else
            bCutListBar_Sum = False
        End If

        '''''''''''''''''''''''''''

        '''''''''''''' OffCutList
        For x = 0 To 20

            ' Off-cut list columns x = 0 to 20 use rows 94 to 114. Its option rows are 115 to 119.
            iRow = iRow + 1

            iOffCutList_ColWidth(x) = Val(sDB_Field(iRow, 1))
            iOffCutList_ColPos(x) = Val(sDB_Field(iRow, 2))

            If Val(sDB_Field(iRow, 3)) = 1 Then
                bOffCutList_ColVisible(x) = True
            Else
                bOffCutList_ColVisible(x) = False
            End If

            If Val(sDB_Field(iRow, 4)) = 1 Then
                bOffCutList_ColUnitVisible(x) = True
            Else
                bOffCutList_ColUnitVisible(x) = False
            End If

        Next x

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bOffCutList_CopyProjectDescription = True
        Else
            bOffCutList_CopyProjectDescription = False
        End If

        If Val(sDB_Field(iRow, 3)) = 1 Then
            bOffCutList_ShowSum = True
        Else
            bOffCutList_ShowSum = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bOffCutList_CopyTName = True
        Else
            bOffCutList_CopyTName = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bOffCutList_CopyHeaders = True
        Else
            bOffCutList_CopyHeaders = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bOffCutList_PrintProjectDescription = True
        Else
            bOffCutList_PrintProjectDescription = False
        End If

        iRow = iRow + 1
        iOffCutList_PrintFont = Val(sDB_Field(iRow, 1))
        iOffCutList_PrinterOrientation = Val(sDB_Field(iRow, 2))
        iOffCutList_GFX_PrintSize = Val(sDB_Field(iRow, 3))

        '''''''''''''''''''''''''''''''''''''''''

        '''''''''''''' OrderList
        For x = 0 To 20

            ' Order-list columns x = 0 to 20 use rows 120 to 140. Its option rows are 141 to 145.
            iRow = iRow + 1

            iOrderList_ColWidth(x) = Val(sDB_Field(iRow, 1))
            iOrderList_ColPos(x) = Val(sDB_Field(iRow, 2))


            If Val(sDB_Field(iRow, 3)) = 1 Then
                bOrderList_ColVisible(x) = True
            Else
                bOrderList_ColVisible(x) = False
            End If

            If Val(sDB_Field(iRow, 4)) = 1 Then
                bOrderList_ColUnitVisible(x) = True
            Else
                bOrderList_ColUnitVisible(x) = False
            End If

        Next x

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bOrderList_CopyProjectDescription = True
        Else
            bOrderList_CopyProjectDescription = False
        End If

        If Val(sDB_Field(iRow, 3)) = 1 Then
            bOrderList_ShowSum = True
        Else
            bOrderList_ShowSum = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bOrderList_CopyTName = True
        Else
            bOrderList_CopyTName = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bOrderList_CopyHeaders = True
        Else
            bOrderList_CopyHeaders = False
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bOrderList_PrintProjectDescription = True
        Else
            bOrderList_PrintProjectDescription = False
        End If

        iRow = iRow + 1
        iOrderList_PrintFont = Val(sDB_Field(iRow, 1))
        iOrderList_PrinterOrientation = Val(sDB_Field(iRow, 2))
        iOrderList_GFX_PrintSize = Val(sDB_Field(iRow, 3))

        iRow = iRow + 1

        ' Row 146 holds the logo setting. When the logo is off, the file name is set to "-"
        ' whatever column 2 holds.
        If Val(sDB_Field(iRow, 1)) = 1 Then
            bPrintLogo = True
            sLogoFileName = sDB_Field(iRow, 2)
        Else
            bPrintLogo = False
            sLogoFileName = "-"
        End If


        '''''''''''''''''''''''''''''''''''''''''
        '''''''''''''' Import
        For x = 0 To 32

            ' Import and export column flags for x = 0 to 32 use rows 147 to 179.
            iRow = iRow + 1

            'Spaltenaufteilung bPartsList_ImportCol
            If Val(sDB_Field(iRow, 1)) = 1 Then
                bPartsList_ImportCol(x) = True
            Else
                bPartsList_ImportCol(x) = False
            End If

            If Val(sDB_Field(iRow, 2)) = 1 Then
                bPartsList_ExportCol(x) = True
            Else
                bPartsList_ExportCol(x) = False
            End If

            If Val(sDB_Field(iRow, 3)) = 1 Then
                bPartsList_ExportUnitCol(x) = True
            Else
                bPartsList_ExportUnitCol(x) = False
            End If


            ' Column 4 is read only for x = 0 (sort mode, default 1) and x = 1 to 7
            ' (iImport_Sequence(1) to (7), default 0). "-" is replaced in the table before
            ' reading.
            Select Case x

                Case 0

                    If sDB_Field(iRow, 4) = "-" Then
                        sDB_Field(iRow, 4) = "1"
                    End If
                    iImport_SortMode = Val(sDB_Field(iRow, 4))

                Case 1 To 7
                    If sDB_Field(iRow, 4) = "-" Then
                        sDB_Field(iRow, 4) = "0"
                    End If
                    iImport_Sequence(x) = Val(sDB_Field(iRow, 4))

                Case Else

            End Select

        Next x

        ' Import option rows continue at 180 to 184.
        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bImport_ShowSaveDialog = True
        Else
            bImport_ShowSaveDialog = False
        End If

        If Val(sDB_Field(iRow, 2)) = 1 Then
            bPartsList_ExportProjectDescription = True
        Else
            bPartsList_ExportProjectDescription = False
        End If

        ' Only "-" gives separator 1. Other non-numeric text gives 0 through Val.
        If sDB_Field(iRow, 3) = "-" Then
            iImport_Separator = 1
        Else
            iImport_Separator = Val(sDB_Field(iRow, 3))
        End If

        ' An unset value falls back to ten "1" characters.
        If sDB_Field(iRow, 4) = "-" Then
            sAS_PD_Print = "1111111111"
        Else
            sAS_PD_Print = sDB_Field(iRow, 4)
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bSYSALIO_Import_Pos_Adjusting = True
        Else
            bSYSALIO_Import_Pos_Adjusting = False
        End If

        If Val(sDB_Field(iRow, 2)) = 1 Then
            bPartsList_ExportTName = True
        Else
            bPartsList_ExportTName = False
        End If

        If Val(sDB_Field(iRow, 3)) = 1 Then
            iImport_DecimalSeparator = 1
        Else
            iImport_DecimalSeparator = 0
        End If

        iRow = iRow + 1

        If Val(sDB_Field(iRow, 1)) = 1 Then
            bImport_DeleteColumnHeader = True
        Else
            bImport_DeleteColumnHeader = False
        End If

        If Val(sDB_Field(iRow, 2)) = 1 Then
            bPartsList_ExportHeaders = True
        Else
            bPartsList_ExportHeaders = False
        End If

        If Val(sDB_Field(iRow, 3)) = 1 Then
            bImport_RemoveQuotes = True
        Else
            bImport_RemoveQuotes = False
        End If

        If Val(sDB_Field(iRow, 4)) = 1 Then
            bASteel_Override_PD = True
        Else
            bASteel_Override_PD = False
        End If

        ' Rows 183 and 184 are the last rows read by the running counter.
        iRow = iRow + 1
        iImp_Config_UseConfigurationFile = Val(sDB_Field(iRow, 1))

        iRow = iRow + 1
        sImp_Config_FileNameFull = sDB_Field(iRow, 1)

        '------------------------------------------------------------------------

        iRow = 192
        ' The counter jumps to a fixed position instead of continuing, so the 19 sStBar_Default
        ' entries always come from rows 193 to 211.
        For x = 0 To 18
            iRow = iRow + 1
            sStBar_Default(x) = sDB_Field(iRow, 1)
        Next x

        ' Row 222 again comes from a fixed position. Select Case handles only 0 and 1, so any
        ' other value leaves bDelQuest and bPartEditAddAlwaysExtended at whatever they held before
        ' this call.
        iRow = 221
        iRow = iRow + 1

        Select Case Val(sDB_Field(iRow, 1))

            Case 0
                bDelQuest = False

            Case 1
                bDelQuest = True


        End Select

        Select Case Val(sDB_Field(iRow, 3))

            Case 0
                bPartEditAddAlwaysExtended = False

            Case 1
                bPartEditAddAlwaysExtended = True


        End Select

        '------------------------------------------------------------------------

        iRow = iRow + 1

        ' Row 223 follows the same rule: values other than 0 or 1 leave bLoadLast unchanged.
        Select Case Val(sDB_Field(iRow, 1))

            Case 0
                bLoadLast = False

            Case 1
                bLoadLast = True


        End Select

        iRow = iRow + 1

        ' Row 224 gives the number of recent entries, read from rows 225 onward. For example, 3
        ' reads rows 225 to 227 into sRecent4(0) to (2), and 0 or "-" reads none.
        iRecentMax = Val(sDB_Field(iRow, 1))

        For i = 0 To (iRecentMax - 1)
            iRow = iRow + 1
            sRecent4(i) = sDB_Field(iRow, 1)

        Next

        ' Runs last, after every global above has been set from the table.
        Set_StandardProps()


    End Sub

End Module
