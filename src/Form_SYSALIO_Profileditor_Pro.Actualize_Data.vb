' Validates the length-choice checkboxes on the edit form and writes the edited profile values
' into one of the in-memory profile tables, then saves that table to its data file. Actualize_Data
' first builds a 13-character flag string from the length checkboxes. It calls PE_LengthCheck for
' each checked length and stops at the first error code found in iPE_Pro_InputError. sHAuswahl
' then picks the table, and iEquate_LL_Pointer decides whether the date, length flags and user
' length go to the current record only or are spread across related records. Every error ends at
' one label that focuses the box to correct and shows a localized message.
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.VisualBasic.VBMath

Partial Public Class Form_SYSALIO_Profileditor_Pro
    Inherits System.Windows.Forms.Form

#Region "Profil-Datenbank Pflegen"
#Region "Messanlage vom Pflegedesign"
    ''' <summary>
    ''' Nothing is written to any table until every length check has passed, so an error leaves the
    ''' tables unchanged and bPE_Data_OK False. The method reads shared form state: sHAuswahl picks
    ''' the table, iAuswahl and iPE_Index pick the record, iEquate_LL_Pointer sets how far the
    ''' length choice spreads, and iDW_HZ_Index addresses the data wizard table.
    ''' </summary>
    Private Sub Actualize_Data()
        ' Cleared first so that any exit through the error label leaves it reporting failure.
        bPE_Data_OK = False
        ' The value round-trips through the long date string, which drops the time of day; this
        ' same value is stamped into column 15 of every record touched below.
        Dim dDate As Date = Now.ToLongDateString

        ' Flag string with one character per length, in the order 1000, 2000, 3000, 4000, 5000,
        ' 6000, 8000, 10000, 12000, 15000, 18000, then the user length, then a closing 0. It is 13
        ' characters long, and index 11 holds the user-length flag.
        sLL_Choice = "0"
        If CheckBox_LL_1000.Checked = True Then
            PE_LengthCheck(1000)
            ' For the first length the flag replaces the initial 0 instead of being appended, and
            ' it is set before the error check, unlike the other lengths; on error the string is
            ' not used anyway.
            sLL_Choice = "1"
            ' A positive iPE_Pro_InputError after a check aborts before any table is changed, and
            ' the remaining lengths are not checked.
            If iPE_Pro_InputError > 0 Then GoTo L_999
        End If
        ' Each remaining length appends exactly one character, checked or not, which keeps every
        ' flag at a fixed position. Example: only 2000 and 5000 checked gives 0100100000000.
        If CheckBox_LL_2000.Checked = True Then
            PE_LengthCheck(2000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        If CheckBox_LL_3000.Checked = True Then
            PE_LengthCheck(3000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        If CheckBox_LL_4000.Checked = True Then
            PE_LengthCheck(4000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        If CheckBox_LL_5000.Checked = True Then
            PE_LengthCheck(5000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        If CheckBox_LL_6000.Checked = True Then
            PE_LengthCheck(6000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        If CheckBox_LL_8000.Checked = True Then
            PE_LengthCheck(8000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        If CheckBox_LL_10000.Checked = True Then
            PE_LengthCheck(10000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        If CheckBox_LL_12000.Checked = True Then
            PE_LengthCheck(12000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        If CheckBox_LL_15000.Checked = True Then
            PE_LengthCheck(15000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        If CheckBox_LL_18000.Checked = True Then
            PE_LengthCheck(18000)
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If

        If CheckBox_LL_User.Checked = True Then
            ' Val only accepts a period as the decimal separator, so a comma is swapped first: an
            ' entry of 1250,5 is checked as 1250.5. Text that does not start with a number makes
            ' Val return 0, and that 0 is passed to PE_LengthCheck as is.
            PE_LengthCheck(Val(Replace(TextBox_LL_User.Text, ",", ".")))
            If iPE_Pro_InputError > 0 Then GoTo L_999
            sLL_Choice += "1"
        Else : sLL_Choice += "0"
        End If
        ' Closing character, always 0, which makes the string 13 characters long.
        sLL_Choice += "0"

        'Zur Sicherheit
        If Val(sLL_Choice) = 0 Then
            ' When no box is checked all 13 characters are 0 and Val returns 0. Any checked box
            ' gives a nonzero number; for example 0010000000000 evaluates to 10000000000. Error 1
            ' shows the no-length message at the error label.
            iPE_Pro_InputError = 1
            GoTo L_999
        End If

        ' Each branch writes the same form fields into the table for one profile group: iAuswahl
        ' selects the group's slot and iPE_Index the record within it. For the group tables,
        ' columns 1, 6, 12, 14 and 16 are not touched here.
        Select Case sHAuswahl
            Case "2"
                sSProfil_Typ(iAuswahl, iPE_Index, 2) = TextBox_Supplier.Text
                sSProfil_Typ(iAuswahl, iPE_Index, 3) = TextBox_ArtikelNr.Text
                sSProfil_Typ(iAuswahl, iPE_Index, 4) = TextBox_BasicPrice.Text
                ' Column 5 stores the price-unit selection as a number in text form, not the text
                ' of a box.
                sSProfil_Typ(iAuswahl, iPE_Index, 5) = iPE_PriceUnitPointerAbsolut.ToString
                sSProfil_Typ(iAuswahl, iPE_Index, 7) = TextBox_HGW.Text
                sSProfil_Typ(iAuswahl, iPE_Index, 8) = TextBox_LLmin.Text
                sSProfil_Typ(iAuswahl, iPE_Index, 9) = TextBox_CutAdd.Text
                sSProfil_Typ(iAuswahl, iPE_Index, 10) = TextBox_EndAdd.Text
                sSProfil_Typ(iAuswahl, iPE_Index, 11) = TextBox_ClampAdd.Text
                sSProfil_Typ(iAuswahl, iPE_Index, 13) = TextBox_Bem.Text
                ' Decides how widely the date, length flags and user length are applied. 1 means
                ' only this record, 2 the block this record belongs to, 3 the record at the same
                ' position in every block, and 4 every record of the group. Any other value writes
                ' only the fields above.
                Select Case iEquate_LL_Pointer
                    Case 1 'Material
                        ' Only in this case is column 18 written even when the user-length box is
                        ' unchecked.
                        sSProfil_Typ(iAuswahl, iPE_Index, 15) = dDate
                        sSProfil_Typ(iAuswahl, iPE_Index, 17) = sLL_Choice
                        sSProfil_Typ(iAuswahl, iPE_Index, 18) = TextBox_LL_User.Text
                    Case 2 'Typ
                        ' Records lie in blocks of iSProfil_MatAnz, with iSProfil_MatPointer the
                        ' current record's position inside its block, so the loop runs from the
                        ' block's first record to its last. Example: MatAnz 4, MatPointer 3 and
                        ' iPE_Index 7 give records 5 to 8.
                        For i = Int(iPE_Index - iSProfil_MatPointer(iAuswahl) + 1) To Int(iPE_Index - iSProfil_MatPointer(iAuswahl) + iSProfil_MatAnz(iAuswahl))
                            sSProfil_Typ(iAuswahl, i, 15) = dDate
                            sSProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            ' Index 11 is the user-length flag. The user text is copied only when
                            ' that box is checked; otherwise the other records keep their own
                            ' value in column 18.
                            If sLL_Choice.Substring(11, 1) = "1" Then sSProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                    Case 3 'Serie
                        For i = 1 To Int(iSProfil_TypAnz(iAuswahl))
                            ' Picks position MatPointer in each of the TypAnz blocks. Example:
                            ' MatAnz 4, MatPointer 3 and TypAnz 3 give records 3, 7 and 11.
                            sSProfil_Typ(iAuswahl, Int((i - 1) * iSProfil_MatAnz(iAuswahl) + iSProfil_MatPointer(iAuswahl)), 15) = dDate
                            sSProfil_Typ(iAuswahl, Int((i - 1) * iSProfil_MatAnz(iAuswahl) + iSProfil_MatPointer(iAuswahl)), 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sSProfil_Typ(iAuswahl, Int((i - 1) * iSProfil_MatAnz(iAuswahl) + iSProfil_MatPointer(iAuswahl)), 18) = TextBox_LL_User.Text
                        Next
                    Case 4 'Profile
                        ' Covers every record of the group, which is TypAnz blocks of MatAnz
                        ' records each; for example 3 blocks of 4 give records 1 to 12.
                        For i = 1 To Int(iSProfil_TypAnz(iAuswahl) * iSProfil_MatAnz(iAuswahl))
                            sSProfil_Typ(iAuswahl, i, 15) = dDate
                            sSProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sSProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                End Select

            ' Same field layout and spreading rules as the branch for 2, applied to sCProfil_Typ
            ' with its own block counters.
            Case "4"
                sCProfil_Typ(iAuswahl, iPE_Index, 2) = TextBox_Supplier.Text
                sCProfil_Typ(iAuswahl, iPE_Index, 3) = TextBox_ArtikelNr.Text
                sCProfil_Typ(iAuswahl, iPE_Index, 4) = TextBox_BasicPrice.Text
                sCProfil_Typ(iAuswahl, iPE_Index, 5) = iPE_PriceUnitPointerAbsolut.ToString
                sCProfil_Typ(iAuswahl, iPE_Index, 7) = TextBox_HGW.Text
                sCProfil_Typ(iAuswahl, iPE_Index, 8) = TextBox_LLmin.Text
                sCProfil_Typ(iAuswahl, iPE_Index, 9) = TextBox_CutAdd.Text
                sCProfil_Typ(iAuswahl, iPE_Index, 10) = TextBox_EndAdd.Text
                sCProfil_Typ(iAuswahl, iPE_Index, 11) = TextBox_ClampAdd.Text
                sCProfil_Typ(iAuswahl, iPE_Index, 13) = TextBox_Bem.Text
                Select Case iEquate_LL_Pointer
                    Case 1 'Material
                        sCProfil_Typ(iAuswahl, iPE_Index, 15) = dDate
                        sCProfil_Typ(iAuswahl, iPE_Index, 17) = sLL_Choice
                        sCProfil_Typ(iAuswahl, iPE_Index, 18) = TextBox_LL_User.Text
                    Case 2 'Typ
                        For i = Int(iPE_Index - iCProfil_MatPointer(iAuswahl) + 1) To Int(iPE_Index - iCProfil_MatPointer(iAuswahl) + iCProfil_MatAnz(iAuswahl))
                            sCProfil_Typ(iAuswahl, i, 15) = dDate
                            sCProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sCProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                    Case 3 'Serie
                        For i = 1 To Int(iCProfil_TypAnz(iAuswahl))
                            sCProfil_Typ(iAuswahl, Int((i - 1) * iCProfil_MatAnz(iAuswahl) + iCProfil_MatPointer(iAuswahl)), 15) = dDate
                            sCProfil_Typ(iAuswahl, Int((i - 1) * iCProfil_MatAnz(iAuswahl) + iCProfil_MatPointer(iAuswahl)), 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sCProfil_Typ(iAuswahl, Int((i - 1) * iCProfil_MatAnz(iAuswahl) + iCProfil_MatPointer(iAuswahl)), 18) = TextBox_LL_User.Text
                        Next
                    Case 4 'Profile
                        For i = 1 To Int(iCProfil_TypAnz(iAuswahl) * iCProfil_MatAnz(iAuswahl))
                            sCProfil_Typ(iAuswahl, i, 15) = dDate
                            sCProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sCProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                End Select
            ' Same layout and spreading rules, applied to sVAProfil_Typ and its own counters.
            Case "7"
                sVAProfil_Typ(iAuswahl, iPE_Index, 2) = TextBox_Supplier.Text
                sVAProfil_Typ(iAuswahl, iPE_Index, 3) = TextBox_ArtikelNr.Text
                sVAProfil_Typ(iAuswahl, iPE_Index, 4) = TextBox_BasicPrice.Text
                sVAProfil_Typ(iAuswahl, iPE_Index, 5) = iPE_PriceUnitPointerAbsolut.ToString
                sVAProfil_Typ(iAuswahl, iPE_Index, 7) = TextBox_HGW.Text
                sVAProfil_Typ(iAuswahl, iPE_Index, 8) = TextBox_LLmin.Text
                sVAProfil_Typ(iAuswahl, iPE_Index, 9) = TextBox_CutAdd.Text
                sVAProfil_Typ(iAuswahl, iPE_Index, 10) = TextBox_EndAdd.Text
                sVAProfil_Typ(iAuswahl, iPE_Index, 11) = TextBox_ClampAdd.Text
                sVAProfil_Typ(iAuswahl, iPE_Index, 13) = TextBox_Bem.Text
                Select Case iEquate_LL_Pointer
                    Case 1 'Material
                        sVAProfil_Typ(iAuswahl, iPE_Index, 15) = dDate
                        sVAProfil_Typ(iAuswahl, iPE_Index, 17) = sLL_Choice
                        sVAProfil_Typ(iAuswahl, iPE_Index, 18) = TextBox_LL_User.Text
                    Case 2 'Typ
                        For i = Int(iPE_Index - iVAProfil_MatPointer(iAuswahl) + 1) To Int(iPE_Index - iVAProfil_MatPointer(iAuswahl) + iVAProfil_MatAnz(iAuswahl))
                            sVAProfil_Typ(iAuswahl, i, 15) = dDate
                            sVAProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sVAProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                    Case 3 'Serie
                        For i = 1 To Int(iVAProfil_TypAnz(iAuswahl))
                            sVAProfil_Typ(iAuswahl, Int((i - 1) * iVAProfil_MatAnz(iAuswahl) + iVAProfil_MatPointer(iAuswahl)), 15) = dDate
                            sVAProfil_Typ(iAuswahl, Int((i - 1) * iVAProfil_MatAnz(iAuswahl) + iVAProfil_MatPointer(iAuswahl)), 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sVAProfil_Typ(iAuswahl, Int((i - 1) * iVAProfil_MatAnz(iAuswahl) + iVAProfil_MatPointer(iAuswahl)), 18) = TextBox_LL_User.Text
                        Next
                    Case 4 'Profile
                        For i = 1 To Int(iVAProfil_TypAnz(iAuswahl) * iVAProfil_MatAnz(iAuswahl))
                            sVAProfil_Typ(iAuswahl, i, 15) = dDate
                            sVAProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sVAProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                End Select

            ' Same layout and spreading rules, applied to sAluProfil_Typ and its own counters.
            Case "8"
                sAluProfil_Typ(iAuswahl, iPE_Index, 2) = TextBox_Supplier.Text
                sAluProfil_Typ(iAuswahl, iPE_Index, 3) = TextBox_ArtikelNr.Text
                sAluProfil_Typ(iAuswahl, iPE_Index, 4) = TextBox_BasicPrice.Text
                sAluProfil_Typ(iAuswahl, iPE_Index, 5) = iPE_PriceUnitPointerAbsolut.ToString
                sAluProfil_Typ(iAuswahl, iPE_Index, 7) = TextBox_HGW.Text
                sAluProfil_Typ(iAuswahl, iPE_Index, 8) = TextBox_LLmin.Text
                sAluProfil_Typ(iAuswahl, iPE_Index, 9) = TextBox_CutAdd.Text
                sAluProfil_Typ(iAuswahl, iPE_Index, 10) = TextBox_EndAdd.Text
                sAluProfil_Typ(iAuswahl, iPE_Index, 11) = TextBox_ClampAdd.Text
                sAluProfil_Typ(iAuswahl, iPE_Index, 13) = TextBox_Bem.Text
                Select Case iEquate_LL_Pointer
                    Case 1 'Material
                        sAluProfil_Typ(iAuswahl, iPE_Index, 15) = dDate
                        sAluProfil_Typ(iAuswahl, iPE_Index, 17) = sLL_Choice
                        sAluProfil_Typ(iAuswahl, iPE_Index, 18) = TextBox_LL_User.Text
                    Case 2 'Typ
                        For i = Int(iPE_Index - iAluProfil_MatPointer(iAuswahl) + 1) To Int(iPE_Index - iAluProfil_MatPointer(iAuswahl) + iAluProfil_MatAnz(iAuswahl))
                            sAluProfil_Typ(iAuswahl, i, 15) = dDate
                            sAluProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sAluProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                    Case 3 'Serie
                        For i = 1 To Int(iAluProfil_TypAnz(iAuswahl))
                            sAluProfil_Typ(iAuswahl, Int((i - 1) * iAluProfil_MatAnz(iAuswahl) + iAluProfil_MatPointer(iAuswahl)), 15) = dDate
                            sAluProfil_Typ(iAuswahl, Int((i - 1) * iAluProfil_MatAnz(iAuswahl) + iAluProfil_MatPointer(iAuswahl)), 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sAluProfil_Typ(iAuswahl, Int((i - 1) * iAluProfil_MatAnz(iAuswahl) + iAluProfil_MatPointer(iAuswahl)), 18) = TextBox_LL_User.Text
                        Next
                    Case 4 'Profile
                        For i = 1 To Int(iAluProfil_TypAnz(iAuswahl) * iAluProfil_MatAnz(iAuswahl))
                            sAluProfil_Typ(iAuswahl, i, 15) = dDate
                            sAluProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sAluProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                End Select
            ' Same layout and spreading rules, applied to sBrassProfil_Typ and its own counters.
            Case "9"
                sBrassProfil_Typ(iAuswahl, iPE_Index, 2) = TextBox_Supplier.Text
                sBrassProfil_Typ(iAuswahl, iPE_Index, 3) = TextBox_ArtikelNr.Text
                sBrassProfil_Typ(iAuswahl, iPE_Index, 4) = TextBox_BasicPrice.Text
                sBrassProfil_Typ(iAuswahl, iPE_Index, 5) = iPE_PriceUnitPointerAbsolut.ToString
                sBrassProfil_Typ(iAuswahl, iPE_Index, 7) = TextBox_HGW.Text
                sBrassProfil_Typ(iAuswahl, iPE_Index, 8) = TextBox_LLmin.Text
                sBrassProfil_Typ(iAuswahl, iPE_Index, 9) = TextBox_CutAdd.Text
                sBrassProfil_Typ(iAuswahl, iPE_Index, 10) = TextBox_EndAdd.Text
                sBrassProfil_Typ(iAuswahl, iPE_Index, 11) = TextBox_ClampAdd.Text
                sBrassProfil_Typ(iAuswahl, iPE_Index, 13) = TextBox_Bem.Text
                Select Case iEquate_LL_Pointer
                    Case 1 'Material
                        sBrassProfil_Typ(iAuswahl, iPE_Index, 15) = dDate
                        sBrassProfil_Typ(iAuswahl, iPE_Index, 17) = sLL_Choice
                        sBrassProfil_Typ(iAuswahl, iPE_Index, 18) = TextBox_LL_User.Text
                    Case 2 'Typ
                        For i = Int(iPE_Index - iBrassProfil_MatPointer(iAuswahl) + 1) To Int(iPE_Index - iBrassProfil_MatPointer(iAuswahl) + iBrassProfil_MatAnz(iAuswahl))
                            sBrassProfil_Typ(iAuswahl, i, 15) = dDate
                            sBrassProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sBrassProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                    Case 3 'Serie
                        For i = 1 To Int(iBrassProfil_TypAnz(iAuswahl))
                            sBrassProfil_Typ(iAuswahl, Int((i - 1) * iBrassProfil_MatAnz(iAuswahl) + iBrassProfil_MatPointer(iAuswahl)), 15) = dDate
                            sBrassProfil_Typ(iAuswahl, Int((i - 1) * iBrassProfil_MatAnz(iAuswahl) + iBrassProfil_MatPointer(iAuswahl)), 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sBrassProfil_Typ(iAuswahl, Int((i - 1) * iBrassProfil_MatAnz(iAuswahl) + iBrassProfil_MatPointer(iAuswahl)), 18) = TextBox_LL_User.Text
                        Next
                    Case 4 'Profile
                        For i = 1 To Int(iBrassProfil_TypAnz(iAuswahl) * iBrassProfil_MatAnz(iAuswahl))
                            sBrassProfil_Typ(iAuswahl, i, 15) = dDate
                            sBrassProfil_Typ(iAuswahl, i, 17) = sLL_Choice
                            If sLL_Choice.Substring(11, 1) = "1" Then sBrassProfil_Typ(iAuswahl, i, 18) = TextBox_LL_User.Text
                        Next
                End Select

            ' The data wizard table is two-dimensional and addressed by iDW_HZ_Index alone. It has
            ' no spreading options, so the date, flags and user length always go to this one
            ' record.
            Case "99"
                sDW_Typ(iDW_HZ_Index, 2) = TextBox_Supplier.Text
                sDW_Typ(iDW_HZ_Index, 3) = TextBox_ArtikelNr.Text
                sDW_Typ(iDW_HZ_Index, 4) = TextBox_BasicPrice.Text
                sDW_Typ(iDW_HZ_Index, 5) = iPE_PriceUnitPointerAbsolut.ToString
                ' Only this table also takes column 6, from TextBox_KGM.
                sDW_Typ(iDW_HZ_Index, 6) = TextBox_KGM.Text
                sDW_Typ(iDW_HZ_Index, 7) = TextBox_HGW.Text
                sDW_Typ(iDW_HZ_Index, 8) = TextBox_LLmin.Text
                sDW_Typ(iDW_HZ_Index, 9) = TextBox_CutAdd.Text
                sDW_Typ(iDW_HZ_Index, 10) = TextBox_EndAdd.Text
                sDW_Typ(iDW_HZ_Index, 11) = TextBox_ClampAdd.Text
                sDW_Typ(iDW_HZ_Index, 13) = TextBox_Bem.Text
                sDW_Typ(iDW_HZ_Index, 15) = dDate
                sDW_Typ(iDW_HZ_Index, 17) = sLL_Choice
                sDW_Typ(iDW_HZ_Index, 18) = TextBox_LL_User.Text
                ' This table is not saved below; instead the Save button on the data wizard edit
                ' form is enabled so that the save can be done from there.
                frm_sysalio_datawizard_edit.Button_SaveDB.Enabled = True

        End Select

        ' Reached only after all checks passed and the fields were written.
        bPE_Data_OK = True
        'Save
        Select Case sHAuswahl
            ' Each group table is written back to its own file in the user data folder straight
            ' away; sHAuswahl 99 has no entry here.
            Case "2" : S_Profile_Save(sUserDataFolder + "\sfp-01.rdb")
            Case "4" : C_Profile_Save(sUserDataFolder + "\sfp-04.rdb")
            Case "7" : VA_Profile_Save(sUserDataFolder + "\sfp-07.rdb")
            Case "8" : Alu_Profile_Save(sUserDataFolder + "\sfp-08.rdb")
            Case "9" : Brass_Profile_Save(sUserDataFolder + "\sfp-09.rdb")
        End Select
        ' Cleared even for 99, whose data is saved later from the data wizard form.
        bProfileData_Changed = False

        ' Leaves before the error label so the success path shows no message.
        Exit Sub

L_999:
        ' Error 1 comes from the no-length test above; any other code is one found in
        ' iPE_Pro_InputError after a PE_LengthCheck call. For each code, the box to correct gets
        ' focus and has its text selected before the modal message, so the user can overtype it at
        ' once. Column 2 of sLX_MSG supplies the message text and column 1 the title.
        Select Case iPE_Pro_InputError
            Case 1 : MsgBox(sLX_MSG(79, 2), MsgBoxStyle.Critical, sLX_MSG(79, 1))
            Case 2 : TextBox_LL_User.Focus() : TextBox_LL_User.SelectAll() : MsgBox(sLX_MSG(71, 2), MsgBoxStyle.Critical, sLX_MSG(71, 1))
            ' Codes 3 and 5 both point at TextBox_CutAdd, each with its own message.
            Case 3 : TextBox_CutAdd.Focus() : TextBox_CutAdd.SelectAll() : MsgBox(sLX_MSG(72, 2), MsgBoxStyle.Critical, sLX_MSG(72, 1))
            Case 4 : TextBox_EndAdd.Focus() : TextBox_EndAdd.SelectAll() : MsgBox(sLX_MSG(73, 2), MsgBoxStyle.Critical, sLX_MSG(73, 1))
            Case 5 : TextBox_CutAdd.Focus() : TextBox_CutAdd.SelectAll() : MsgBox(sLX_MSG(74, 2), MsgBoxStyle.Critical, sLX_MSG(74, 1))
            Case 6 : TextBox_LLmin.Focus() : TextBox_LLmin.SelectAll() : MsgBox(sLX_MSG(75, 2), MsgBoxStyle.Critical, sLX_MSG(75, 1))
        End Select
        ' A code outside 1 to 6 ends here with no message and bPE_Data_OK still False.
        Exit Sub

    End Sub


#End Region

#End Region

End Class
