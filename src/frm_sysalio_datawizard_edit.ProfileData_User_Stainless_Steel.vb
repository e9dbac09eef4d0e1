' Loads one profile record into the form's shared working fields (the sDW_ and iDW_ variables) so
' the data wizard can edit it. There is one method per profile table family: CProfil, VAProfil and
' SProfil. Each method branches on iDataWizard_Mode. Mode 1 resets the working fields to blank
' defaults for a new record placed after the last existing one, and mode 2 copies the record at
' iDataWizard_Auswahl out of that family's arrays. Both paths then push the length-choice flags
' and default values into the check boxes and text boxes and finish with Fill_DGV_Mat and
' Fill_DGV_Info.
Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the working copy from the CProfil arrays. iDataWizard_Mode must be set before the
    ''' call, and for mode 2 so must iDataWizard_Auswahl and iLanguage.
    ''' </summary>
    Private Sub Set_CProfileData_Tmp()
        Dim i, iRow, j, k As Integer

        ' Any mode other than 1 or 2 skips both branches, so the controls below are refreshed from
        ' whatever working values are already held.
        Select Case iDataWizard_Mode
            Case 1

                'Neuanlage
                iDW_UID = iCProfil_UniqueIDCounter + 1
                ' The new record takes the slot after the last one and the next unique ID. For
                ' example, 40 records with a counter of 57 give index 41 and UID 58. Neither
                ' counter is changed here.
                iDataWizard_Auswahl = iCProfil_Anz + 1
                sDW_Bez = "-"
                sDW_BezK = "-"
                sDW_GFXFile = "-"
                sDW_IconFile = "-"
                iDW_MiterCutSet = 0
                iDW_Standard_AqTyp = 0
                iDW_Standard_Dec = 3
                iDW_Standard_Start = 0
                iDW_MatAnz = 0
                iDW_MatPointer = 0
                ' ReDim without Preserve discards all earlier contents. The bounds give 13
                ' material rows (0 to 12) and 42 columns, and 12001 type rows with 21 columns,
                ' matching the 0 to 20 column loops used for copying.
                sDW_Mat = Nothing : ReDim sDW_Mat(12, 41)
                iDW_TypAnz = 0
                sDW_Typ = Nothing : ReDim sDW_Typ(12000, 20)
                iDW_GeoAnz = 1
                sDW_GeoTypUnit = Nothing : ReDim sDW_GeoTypUnit(3, 30)
                sDW_GeoData = Nothing : ReDim sDW_GeoData(999, 30)
                ' Twelve one-character flags, one per check box from LL_1000 to LL_User in that
                ' order. Only the sixth is 1 here, so a new record starts with just the 6000
                ' choice ticked.
                sDW_DefaultChoice_LL = "000001000000"
                CheckBox_LL_6000.Checked = True
                sDW_Default_LL_mm = "0"
                sDW_Default_LLmin = "0"
                sDW_Default_CutAdd = "1.5"
                sDW_Default_EndAdd = "10"
                sDW_Default_ClampAdd = "300"
                ' Clears all three AutoCalc switches, the same count that mode 2 copies.
                For i = 0 To 2
                    iDW_AutoCalc(i) = 0
                Next i
                sDW_Typ = Nothing : ReDim sDW_Typ(12000, 20)
                ' Column 0 of the geometry header gets fixed entries in its four rows, and
                ' iDW_GeoAnz was set to 1 above to count this column.
                sDW_GeoTypUnit(0, 0) = "0"
                sDW_GeoTypUnit(1, 0) = "Bez"
                sDW_GeoTypUnit(2, 0) = "0"
                sDW_GeoTypUnit(3, 0) = "-"


            Case 2

                'Auswahl aus Liste
                iDW_UID = iCProfil_UniqueID(iDataWizard_Auswahl)
                ' Both names are read from the column for the current iLanguage only, so other
                ' languages are not part of the working copy.
                sDW_Bez = sCProfil_Bez(iDataWizard_Auswahl, iLanguage)
                sDW_BezK = sCProfil_BezK(iDataWizard_Auswahl, iLanguage)
                sDW_GFXFile = sCProfil_GFX(iDataWizard_Auswahl)
                sDW_IconFile = sCProfil_IconFile(iDataWizard_Auswahl)
                iDW_MiterCutSet = iCProfil_MiterCutSet(iDataWizard_Auswahl)
                iDW_Standard_AqTyp = iCProfil_Standard_AqTyp(iDataWizard_Auswahl)
                iDW_Standard_Dec = iCProfil_Standard_Dec(iDataWizard_Auswahl)
                iDW_Standard_Start = iCProfil_Standard_Start(iDataWizard_Auswahl)
                iDW_MatAnz = iCProfil_MatAnz(iDataWizard_Auswahl)
                iDW_MatPointer = 0
                ' Materials occupy rows 1 to iDW_MatAnz with columns 0 to 40, and row 0 is left
                ' untouched. This branch does not reallocate the working arrays, so they must
                ' already be allocated large enough for the record being copied.
                For j = 1 To iDW_MatAnz
                    For k = 0 To 40
                        sDW_Mat(j, k) = sCProfil_Mat(iDataWizard_Auswahl, j, k)
                    Next k
                Next j
                iDW_TypAnz = iCProfil_TypAnz(iDataWizard_Auswahl)
                ' Type rows are stored type-major with one row per type and material pair,
                ' numbered from 1. With 3 types and 2 materials, iRow runs 1 to 6, and type 2 with
                ' material 1 is row 3.
                iRow = 0
                For i = 1 To iDW_TypAnz
                    For j = 1 To iDW_MatAnz
                        iRow = iRow + 1
                        For k = 0 To 20
                            sDW_Typ(iRow, k) = sCProfil_Typ(iDataWizard_Auswahl, iRow, k)
                        Next k
                    Next j
                Next i
                iDW_GeoAnz = iCProfil_GeoAnz(iDataWizard_Auswahl)
                ' Only columns 1 to iDW_GeoAnz of the four header rows are copied, so column 0
                ' keeps whatever it held before.
                For j = 0 To 3
                    For i = 1 To iDW_GeoAnz
                        sDW_GeoTypUnit(j, i) = sCProfil_GeoTypUnit(iDataWizard_Auswahl, j, i)
                    Next i
                Next j
                ' Geometry data has one row per type, not per type and material pair, with columns
                ' 0 to iDW_GeoAnz minus 1.
                For i = 1 To iDW_TypAnz
                    For j = 0 To iDW_GeoAnz - 1
                        sDW_GeoData(i, j) = sCProfil_GeoData(iDataWizard_Auswahl, i, j)
                    Next j
                Next i
                ' The length defaults come from fixed columns 17, 18 and 8 to 11 of row 1, the
                ' first type and material row. If the record has no types or no materials, row 1
                ' was not copied and keeps its earlier content.
                sDW_DefaultChoice_LL = sDW_Typ(1, 17)
                sDW_Default_LL_mm = sDW_Typ(1, 18)
                sDW_Default_LLmin = sDW_Typ(1, 8)
                sDW_Default_CutAdd = sDW_Typ(1, 9)
                sDW_Default_EndAdd = sDW_Typ(1, 10)
                sDW_Default_ClampAdd = sDW_Typ(1, 11)
                For j = 0 To 2
                    iDW_AutoCalc(j) = iCProfil_AutoCalc(iDataWizard_Auswahl, j)
                Next j
                ' Copies all iDW_TypAnz times iDW_MatAnz rows of the type table in one pass over
                ' the same row range as above.
                For i = 1 To iDW_TypAnz * iDW_MatAnz
                    For j = 0 To 20
                        sDW_Typ(i, j) = sCProfil_Typ(iDataWizard_Auswahl, i, j)
                    Next j
                Next i

        End Select

        ' Each flag is one character of sDW_DefaultChoice_LL, so the string needs at least 12
        ' characters or Substring throws. Val turns "1" into 1 (ticked), and "0" or a non-digit
        ' into 0 (unticked).
        CheckBox_LL_1000.Checked = (Val(sDW_DefaultChoice_LL.Substring(0, 1)) <> 0)
        CheckBox_LL_2000.Checked = (Val(sDW_DefaultChoice_LL.Substring(1, 1)) <> 0)
        CheckBox_LL_3000.Checked = (Val(sDW_DefaultChoice_LL.Substring(2, 1)) <> 0)
        CheckBox_LL_4000.Checked = (Val(sDW_DefaultChoice_LL.Substring(3, 1)) <> 0)
        CheckBox_LL_5000.Checked = (Val(sDW_DefaultChoice_LL.Substring(4, 1)) <> 0)
        CheckBox_LL_6000.Checked = (Val(sDW_DefaultChoice_LL.Substring(5, 1)) <> 0)
        CheckBox_LL_8000.Checked = (Val(sDW_DefaultChoice_LL.Substring(6, 1)) <> 0)
        CheckBox_LL_10000.Checked = (Val(sDW_DefaultChoice_LL.Substring(7, 1)) <> 0)
        CheckBox_LL_12000.Checked = (Val(sDW_DefaultChoice_LL.Substring(8, 1)) <> 0)
        CheckBox_LL_15000.Checked = (Val(sDW_DefaultChoice_LL.Substring(9, 1)) <> 0)
        CheckBox_LL_18000.Checked = (Val(sDW_DefaultChoice_LL.Substring(10, 1)) <> 0)
        CheckBox_LL_User.Checked = (Val(sDW_DefaultChoice_LL.Substring(11, 1)) <> 0)
        ' The free length box is editable only while the user-length flag is set.
        TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
        TextBox_LL_User.Text = sDW_Default_LL_mm
        TextBox_LLmin.Text = sDW_Default_LLmin
        TextBox_CutAdd.Text = sDW_Default_CutAdd
        TextBox_EndAdd.Text = sDW_Default_EndAdd
        TextBox_ClampAdd.Text = sDW_Default_ClampAdd


        ' The two grid fills run last, once every working field and control above has been set for
        ' either mode.
        Fill_DGV_Mat()
        Fill_DGV_Info()
    End Sub

    ''' <summary>
    ''' Mirrors Set_CProfileData_Tmp field for field but reads and counts the VAProfil arrays. A
    ''' change to the working-field layout has to be made in all three methods.
    ''' </summary>
    Private Sub Set_VAProfileData_Tmp()
        Dim i, iRow, j, k As Integer

        ' A mode other than 1 or 2 leaves the working fields as they are and only refreshes the
        ' controls.
        Select Case iDataWizard_Mode
            Case 1

                'Neuanlage
                iDW_UID = iVAProfil_UniqueIDCounter + 1
                ' New records take index iVAProfil_Anz plus 1 and UID iVAProfil_UniqueIDCounter
                ' plus 1, and neither value is written back here.
                iDataWizard_Auswahl = iVAProfil_Anz + 1
                sDW_Bez = "-"
                sDW_BezK = "-"
                sDW_GFXFile = "-"
                sDW_IconFile = "-"
                iDW_MiterCutSet = 0
                iDW_Standard_AqTyp = 0
                iDW_Standard_Dec = 3
                iDW_Standard_Start = 0
                iDW_MatAnz = 0
                iDW_MatPointer = 0
                sDW_Mat = Nothing : ReDim sDW_Mat(12, 41)
                iDW_TypAnz = 0
                sDW_Typ = Nothing : ReDim sDW_Typ(12000, 20)
                iDW_GeoAnz = 1
                sDW_GeoTypUnit = Nothing : ReDim sDW_GeoTypUnit(3, 30)
                sDW_GeoData = Nothing : ReDim sDW_GeoData(999, 30)
                ' Same default flag string as the other families, with only the sixth flag, for
                ' the 6000 box, set.
                sDW_DefaultChoice_LL = "000001000000"
                CheckBox_LL_6000.Checked = True
                sDW_Default_LL_mm = "0"
                sDW_Default_LLmin = "0"
                sDW_Default_CutAdd = "1.5"
                sDW_Default_EndAdd = "10"
                sDW_Default_ClampAdd = "300"
                For i = 0 To 2
                    iDW_AutoCalc(i) = 0
                Next i
                sDW_Typ = Nothing : ReDim sDW_Typ(12000, 20)
                ' Seeds column 0 of the four geometry header rows, which the mode 2 copy further
                ' down never overwrites.
                sDW_GeoTypUnit(0, 0) = "0"
                sDW_GeoTypUnit(1, 0) = "Bez"
                sDW_GeoTypUnit(2, 0) = "0"
                sDW_GeoTypUnit(3, 0) = "-"


            Case 2

                'Auswahl aus Liste
                iDW_UID = iVAProfil_UniqueID(iDataWizard_Auswahl)
                ' Names are read for the active language column only.
                sDW_Bez = sVAProfil_Bez(iDataWizard_Auswahl, iLanguage)
                sDW_BezK = sVAProfil_BezK(iDataWizard_Auswahl, iLanguage)
                sDW_GFXFile = sVAProfil_GFX(iDataWizard_Auswahl)
                sDW_IconFile = sVAProfil_IconFile(iDataWizard_Auswahl)
                iDW_MiterCutSet = iVAProfil_MiterCutSet(iDataWizard_Auswahl)
                iDW_Standard_AqTyp = iVAProfil_Standard_AqTyp(iDataWizard_Auswahl)
                iDW_Standard_Dec = iVAProfil_Standard_Dec(iDataWizard_Auswahl)
                iDW_Standard_Start = iVAProfil_Standard_Start(iDataWizard_Auswahl)
                iDW_MatAnz = iVAProfil_MatAnz(iDataWizard_Auswahl)
                iDW_MatPointer = 0
                For j = 1 To iDW_MatAnz
                    For k = 0 To 40
                        sDW_Mat(j, k) = sVAProfil_Mat(iDataWizard_Auswahl, j, k)
                    Next k
                Next j
                ' Rows are numbered consecutively across type and material pairs, so row count
                ' equals iDW_TypAnz times iDW_MatAnz. For example, 4 types and 3 materials use
                ' rows 1 to 12.
                iDW_TypAnz = iVAProfil_TypAnz(iDataWizard_Auswahl)
                iRow = 0
                For i = 1 To iDW_TypAnz
                    For j = 1 To iDW_MatAnz
                        iRow = iRow + 1
                        For k = 0 To 20
                            sDW_Typ(iRow, k) = sVAProfil_Typ(iDataWizard_Auswahl, iRow, k)
                        Next k
                    Next j
                Next i
                ' The geometry column count read here also bounds the header and data loops that
                ' follow.
                iDW_GeoAnz = iVAProfil_GeoAnz(iDataWizard_Auswahl)
                For j = 0 To 3
                    For i = 1 To iDW_GeoAnz
                        sDW_GeoTypUnit(j, i) = sVAProfil_GeoTypUnit(iDataWizard_Auswahl, j, i)
                    Next i
                Next j
                ' One geometry row per type, independent of the material count.
                For i = 1 To iDW_TypAnz
                    For j = 0 To iDW_GeoAnz - 1
                        sDW_GeoData(i, j) = sVAProfil_GeoData(iDataWizard_Auswahl, i, j)
                    Next j
                Next i
                ' Defaults are taken from columns 17, 18 and 8 to 11 of the first type and
                ' material row, so they reflect only that row.
                sDW_DefaultChoice_LL = sDW_Typ(1, 17)
                sDW_Default_LL_mm = sDW_Typ(1, 18)
                sDW_Default_LLmin = sDW_Typ(1, 8)
                sDW_Default_CutAdd = sDW_Typ(1, 9)
                sDW_Default_EndAdd = sDW_Typ(1, 10)
                sDW_Default_ClampAdd = sDW_Typ(1, 11)
                For j = 0 To 2
                    iDW_AutoCalc(j) = iVAProfil_AutoCalc(iDataWizard_Auswahl, j)
                Next j
                For i = 1 To iDW_TypAnz * iDW_MatAnz
                    For j = 0 To 20
                        sDW_Typ(i, j) = sVAProfil_Typ(iDataWizard_Auswahl, i, j)
                    Next j
                Next i

        End Select


        ' sDW_DefaultChoice_LL must hold at least 12 characters here in both modes, one per check
        ' box.
        CheckBox_LL_1000.Checked = (Val(sDW_DefaultChoice_LL.Substring(0, 1)) <> 0)
        CheckBox_LL_2000.Checked = (Val(sDW_DefaultChoice_LL.Substring(1, 1)) <> 0)
        CheckBox_LL_3000.Checked = (Val(sDW_DefaultChoice_LL.Substring(2, 1)) <> 0)
        CheckBox_LL_4000.Checked = (Val(sDW_DefaultChoice_LL.Substring(3, 1)) <> 0)
        CheckBox_LL_5000.Checked = (Val(sDW_DefaultChoice_LL.Substring(4, 1)) <> 0)
        CheckBox_LL_6000.Checked = (Val(sDW_DefaultChoice_LL.Substring(5, 1)) <> 0)
        CheckBox_LL_8000.Checked = (Val(sDW_DefaultChoice_LL.Substring(6, 1)) <> 0)
        CheckBox_LL_10000.Checked = (Val(sDW_DefaultChoice_LL.Substring(7, 1)) <> 0)
        CheckBox_LL_12000.Checked = (Val(sDW_DefaultChoice_LL.Substring(8, 1)) <> 0)
        CheckBox_LL_15000.Checked = (Val(sDW_DefaultChoice_LL.Substring(9, 1)) <> 0)
        CheckBox_LL_18000.Checked = (Val(sDW_DefaultChoice_LL.Substring(10, 1)) <> 0)
        CheckBox_LL_User.Checked = (Val(sDW_DefaultChoice_LL.Substring(11, 1)) <> 0)
        ' Enabling follows the user-length check box that was set just above.
        TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
        TextBox_LL_User.Text = sDW_Default_LL_mm
        TextBox_LLmin.Text = sDW_Default_LLmin
        TextBox_CutAdd.Text = sDW_Default_CutAdd
        TextBox_EndAdd.Text = sDW_Default_EndAdd
        TextBox_ClampAdd.Text = sDW_Default_ClampAdd

        ' Called after all fields and controls are set, whichever mode ran.
        Fill_DGV_Mat()
        Fill_DGV_Info()
    End Sub

    ''' <summary>
    ''' Same as Set_VAProfileData_Tmp but reads the steel (S) profile tables.
    ''' </summary>
    Private Sub Set_SProfileData_Tmp()
        Dim i, iRow, j, k As Integer

        ' Modes other than 1 and 2 only refresh the controls from the current working values.
        Select Case iDataWizard_Mode
            Case 1

                ' A new record gets the next UID and the slot after the last SProfil record, for
                ' example index 13 when 12 records exist.
                iDW_UID = iSProfil_UniqueIDCounter + 1
                iDataWizard_Auswahl = iSProfil_Anz + 1
                sDW_Bez = "-"
                sDW_BezK = "-"
                sDW_GFXFile = "-"
                sDW_IconFile = "-"
                iDW_MiterCutSet = 0
                iDW_Standard_AqTyp = 0
                iDW_Standard_Dec = 3
                iDW_Standard_Start = 0
                iDW_MatAnz = 0
                iDW_MatPointer = 0
                sDW_Mat = Nothing : ReDim sDW_Mat(12, 41)
                iDW_TypAnz = 0
                sDW_Typ = Nothing : ReDim sDW_Typ(12000, 20)
                iDW_GeoAnz = 1
                sDW_GeoTypUnit = Nothing : ReDim sDW_GeoTypUnit(3, 30)
                ' Geometry data is sized for rows 0 to 999 and columns 0 to 30, and the header for
                ' 4 rows with columns 0 to 30.
                sDW_GeoData = Nothing : ReDim sDW_GeoData(999, 30)
                sDW_DefaultChoice_LL = "000001000000"
                CheckBox_LL_6000.Checked = True
                sDW_Default_LL_mm = "0"
                sDW_Default_LLmin = "0"
                sDW_Default_CutAdd = "1.5"
                sDW_Default_EndAdd = "10"
                sDW_Default_ClampAdd = "300"
                For i = 0 To 2
                    iDW_AutoCalc(i) = 0
                Next i
                sDW_Typ = Nothing : ReDim sDW_Typ(12000, 20)
                ' Column 0 of the header rows is fixed here for a new record, and iDW_GeoAnz = 1
                ' counts it.
                sDW_GeoTypUnit(0, 0) = "0"
                sDW_GeoTypUnit(1, 0) = "Bez"
                sDW_GeoTypUnit(2, 0) = "0"
                sDW_GeoTypUnit(3, 0) = "-"


            Case 2

                iDW_UID = iSProfil_UniqueID(iDataWizard_Auswahl)
                sDW_Bez = sSProfil_Bez(iDataWizard_Auswahl, iLanguage)
                sDW_BezK = sSProfil_BezK(iDataWizard_Auswahl, iLanguage)
                sDW_GFXFile = sSProfil_GFX(iDataWizard_Auswahl)
                sDW_IconFile = sSProfil_IconFile(iDataWizard_Auswahl)
                iDW_MiterCutSet = iSProfil_MiterCutSet(iDataWizard_Auswahl)
                iDW_Standard_AqTyp = iSProfil_Standard_AqTyp(iDataWizard_Auswahl)
                iDW_Standard_Dec = iSProfil_Standard_Dec(iDataWizard_Auswahl)
                iDW_Standard_Start = iSProfil_Standard_Start(iDataWizard_Auswahl)
                ' Materials are copied into rows 1 to iDW_MatAnz, columns 0 to 40, of the existing
                ' sDW_Mat, which is not reallocated in this branch.
                iDW_MatAnz = iSProfil_MatAnz(iDataWizard_Auswahl)
                iDW_MatPointer = 0
                For j = 1 To iDW_MatAnz
                    For k = 0 To 40
                        sDW_Mat(j, k) = sSProfil_Mat(iDataWizard_Auswahl, j, k)
                    Next k
                Next j
                ' Type rows run type-major, so with 2 types and 5 materials, type 2 with material
                ' 1 lands in row 6.
                iDW_TypAnz = iSProfil_TypAnz(iDataWizard_Auswahl)
                iRow = 0
                For i = 1 To iDW_TypAnz
                    For j = 1 To iDW_MatAnz
                        iRow = iRow + 1
                        For k = 0 To 20
                            sDW_Typ(iRow, k) = sSProfil_Typ(iDataWizard_Auswahl, iRow, k)
                        Next k
                    Next j
                Next i
                ' Header rows 0 to 3 are copied for columns 1 to iDW_GeoAnz, while column 0 keeps
                ' its earlier content.
                iDW_GeoAnz = iSProfil_GeoAnz(iDataWizard_Auswahl)
                For j = 0 To 3
                    For i = 1 To iDW_GeoAnz
                        sDW_GeoTypUnit(j, i) = sSProfil_GeoTypUnit(iDataWizard_Auswahl, j, i)
                    Next i
                Next j
                For i = 1 To iDW_TypAnz
                    For j = 0 To iDW_GeoAnz - 1
                        sDW_GeoData(i, j) = sSProfil_GeoData(iDataWizard_Auswahl, i, j)
                    Next j
                Next i
                ' Length defaults are read from columns 17, 18 and 8 to 11 of row 1, which exists
                ' only if the record has at least one type and one material.
                sDW_DefaultChoice_LL = sDW_Typ(1, 17)
                sDW_Default_LL_mm = sDW_Typ(1, 18)
                sDW_Default_LLmin = sDW_Typ(1, 8)
                sDW_Default_CutAdd = sDW_Typ(1, 9)
                sDW_Default_EndAdd = sDW_Typ(1, 10)
                sDW_Default_ClampAdd = sDW_Typ(1, 11)
                For j = 0 To 2
                    iDW_AutoCalc(j) = iSProfil_AutoCalc(iDataWizard_Auswahl, j)
                Next j
                For i = 1 To iDW_TypAnz * iDW_MatAnz
                    For j = 0 To 20
                        sDW_Typ(i, j) = sSProfil_Typ(iDataWizard_Auswahl, i, j)
                    Next j
                Next i

        End Select


        ' Each of the 12 characters sets one check box, and any character other than a nonzero
        ' digit leaves its box unticked.
        CheckBox_LL_1000.Checked = (Val(sDW_DefaultChoice_LL.Substring(0, 1)) <> 0)
        CheckBox_LL_2000.Checked = (Val(sDW_DefaultChoice_LL.Substring(1, 1)) <> 0)
        CheckBox_LL_3000.Checked = (Val(sDW_DefaultChoice_LL.Substring(2, 1)) <> 0)
        CheckBox_LL_4000.Checked = (Val(sDW_DefaultChoice_LL.Substring(3, 1)) <> 0)
        CheckBox_LL_5000.Checked = (Val(sDW_DefaultChoice_LL.Substring(4, 1)) <> 0)
        CheckBox_LL_6000.Checked = (Val(sDW_DefaultChoice_LL.Substring(5, 1)) <> 0)
        CheckBox_LL_8000.Checked = (Val(sDW_DefaultChoice_LL.Substring(6, 1)) <> 0)
        CheckBox_LL_10000.Checked = (Val(sDW_DefaultChoice_LL.Substring(7, 1)) <> 0)
        CheckBox_LL_12000.Checked = (Val(sDW_DefaultChoice_LL.Substring(8, 1)) <> 0)
        CheckBox_LL_15000.Checked = (Val(sDW_DefaultChoice_LL.Substring(9, 1)) <> 0)
        CheckBox_LL_18000.Checked = (Val(sDW_DefaultChoice_LL.Substring(10, 1)) <> 0)
        CheckBox_LL_User.Checked = (Val(sDW_DefaultChoice_LL.Substring(11, 1)) <> 0)
        TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
        TextBox_LL_User.Text = sDW_Default_LL_mm
        TextBox_LLmin.Text = sDW_Default_LLmin
        TextBox_CutAdd.Text = sDW_Default_CutAdd
        TextBox_EndAdd.Text = sDW_Default_EndAdd
        TextBox_ClampAdd.Text = sDW_Default_ClampAdd

        ' Grid refresh happens only after every working field and control value above is in place.
        Fill_DGV_Mat()
        Fill_DGV_Info()
    End Sub


End Class
