' Fills the data wizard's working fields (the sDW_ and iDW_ variables) for one aluminium or brass
' profile and then shows them on the form. When iDataWizard_Mode is 1, the Set methods load
' defaults for a new profile. When it is 2, they copy the stored profile at index
' iDataWizard_Auswahl. In both modes they then push the default-length settings into the
' checkboxes and text boxes and refill the material and info grids. Show_ProfileData reads the
' name, icon and graphic fields the Set methods write, so it shows the chosen profile only when
' called after one of them.
Option Explicit On

Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

#Region "Set Profile Data_Tmp"
    '#####################################################################################
    '###
    '### Set Profile Data_Tmp
    '###
    '#####################################################################################
    Private Sub Set_AluProfileData_Tmp()

        ' Any mode other than 1 or 2 skips both branches, so the working fields keep what they
        ' last held and only the controls below are refreshed from them.
        Select Case iDataWizard_Mode
            Case 1
                '### NEW ###
                iDW_UID = iAluProfil_UniqueIDCounter + 1
                ' A new profile takes the slot after the last stored one and an ID one past the
                ' counter. For example, with 7 stored profiles and a counter of 12 it gets slot 8
                ' and ID 13. Neither counter is changed here.
                iDataWizard_Auswahl = iAluProfil_Anz + 1

                ' Show_ProfileData treats "-" in the icon and graphic fields as "no file" and
                ' falls back to default images.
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
                ' ReDim clears the old contents. Edit mode later fills material rows 1 to MatAnz
                ' with fields 0 to 40 inside these bounds.
                ReDim sDW_Mat(12, 41)

                iDW_TypAnz = 0
                ReDim sDW_Typ(12000, 20)

                ' The geometry count starts at 1, matching the single placeholder entry written to
                ' column 0 below.
                iDW_GeoAnz = 1
                ReDim sDW_GeoTypUnit(3, 30)
                ReDim sDW_GeoData(999, 30)

                ' The string holds one character per length checkbox, in the order 1000 to 18000
                ' and then User. "000001000000" has its only 1 at index 5, so only the 6000 box
                ' ends up checked by the loop-free block at the end.
                sDW_DefaultChoice_LL = "000001000000"
                CheckBox_LL_6000.Checked = True

                sDW_Default_LL_mm = "0"
                sDW_Default_LLmin = "0"
                sDW_Default_CutAdd = "1.5"
                sDW_Default_EndAdd = "10"
                sDW_Default_ClampAdd = "300"

                For i As Integer = 0 To 2
                    iDW_AutoCalc(i) = 0
                Next i

                ReDim sDW_Typ(12000, 20)

                ' Column 0 of the geometry table gets a placeholder entry, with rows 0 to 3 set to
                ' "0", "Bez", "0" and "-".
                sDW_GeoTypUnit(0, 0) = "0"
                sDW_GeoTypUnit(1, 0) = "Bez"
                sDW_GeoTypUnit(2, 0) = "0"
                sDW_GeoTypUnit(3, 0) = "-"
            Case 2
                '### EDIT ###
                Dim j As Integer
                ' Edit mode needs iDataWizard_Auswahl to index an existing stored profile. The
                ' long and short names are copied only for the current iLanguage.
                iDW_UID = iAluProfil_UniqueID(iDataWizard_Auswahl)
                sDW_Bez = sAluProfil_Bez(iDataWizard_Auswahl, iLanguage)
                sDW_BezK = sAluProfil_BezK(iDataWizard_Auswahl, iLanguage)
                sDW_GFXFile = sAluProfil_GFX(iDataWizard_Auswahl)
                sDW_IconFile = sAluProfil_IconFile(iDataWizard_Auswahl)

                iDW_MiterCutSet = iAluProfil_MiterCutSet(iDataWizard_Auswahl)
                iDW_Standard_AqTyp = iAluProfil_Standard_AqTyp(iDataWizard_Auswahl)
                iDW_Standard_Dec = iAluProfil_Standard_Dec(iDataWizard_Auswahl)
                iDW_Standard_Start = iAluProfil_Standard_Start(iDataWizard_Auswahl)
                iDW_MatAnz = iAluProfil_MatAnz(iDataWizard_Auswahl)
                iDW_MatPointer = 0
                ' Material rows are 1-based, and fields 0 to 40 are copied per row.
                For i As Integer = 1 To iDW_MatAnz
                    For j = 0 To 40
                        sDW_Mat(i, j) = sAluProfil_Mat(iDataWizard_Auswahl, i, j)
                    Next j
                Next i

                iDW_TypAnz = iAluProfil_TypAnz(iDataWizard_Auswahl)
                ' sDW_Typ holds one row per type and material combination, numbered consecutively
                ' by j. For example, 3 types with 2 materials copy rows 1 to 6. If either count is
                ' 0, nothing is copied.
                j = 0
                For i1 As Integer = 1 To iDW_TypAnz
                    For i2 As Integer = 1 To iDW_MatAnz
                        j = j + 1
                        For k As Integer = 0 To 20
                            sDW_Typ(j, k) = sAluProfil_Typ(iDataWizard_Auswahl, j, k)
                        Next k
                    Next i2
                Next i1

                iDW_GeoAnz = iAluProfil_GeoAnz(iDataWizard_Auswahl)
                ' Unit rows 0 to 3 are copied for columns 1 to GeoAnz, while geometry data below
                ' uses columns 0 to GeoAnz-1 for each type row 1 to TypAnz.
                For l As Integer = 0 To 3
                    For k As Integer = 1 To iDW_GeoAnz
                        sDW_GeoTypUnit(l, k) = sAluProfil_GeoTypUnit(iDataWizard_Auswahl, l, k)
                    Next k
                Next l
                For j = 1 To iDW_TypAnz
                    For k As Integer = 0 To iDW_GeoAnz - 1
                        sDW_GeoData(j, k) = sAluProfil_GeoData(iDataWizard_Auswahl, j, k)
                    Next k
                Next j

                ' --- Overide all entries with 1.TypEntry ----
                sDW_DefaultChoice_LL = sDW_Typ(1, 17)
                ' The defaults come from row 1 of sDW_Typ only: field 17 is the 12-character flag
                ' string, 18 the user length, 8 the minimum length, and 9 to 11 the cut, end and
                ' clamp additions.
                sDW_Default_LL_mm = sDW_Typ(1, 18)
                sDW_Default_LLmin = sDW_Typ(1, 8)
                sDW_Default_CutAdd = sDW_Typ(1, 9)
                sDW_Default_EndAdd = sDW_Typ(1, 10)
                sDW_Default_ClampAdd = sDW_Typ(1, 11)


                For i As Integer = 0 To 2
                    iDW_AutoCalc(i) = iAluProfil_AutoCalc(iDataWizard_Auswahl, i)
                Next i

                ' This copies the same TypAnz times MatAnz rows as the nested loop above, again
                ' from the stored profile.
                For i1 As Integer = 1 To (iDW_TypAnz * iDW_MatAnz)
                    For i2 As Integer = 0 To 20
                        sDW_Typ(i1, i2) = sAluProfil_Typ(iDataWizard_Auswahl, i1, i2)
                    Next i2
                Next i1

        End Select
        ' Each flag character goes through Val and is converted to Boolean: "1" checks the box,
        ' while "0" or a non-digit clears it. The string needs at least 12 characters, or
        ' Substring throws.
        CheckBox_LL_1000.Checked = Val(sDW_DefaultChoice_LL.Substring(0, 1))
        CheckBox_LL_2000.Checked = Val(sDW_DefaultChoice_LL.Substring(1, 1))
        CheckBox_LL_3000.Checked = Val(sDW_DefaultChoice_LL.Substring(2, 1))
        CheckBox_LL_4000.Checked = Val(sDW_DefaultChoice_LL.Substring(3, 1))
        CheckBox_LL_5000.Checked = Val(sDW_DefaultChoice_LL.Substring(4, 1))
        CheckBox_LL_6000.Checked = Val(sDW_DefaultChoice_LL.Substring(5, 1))
        CheckBox_LL_8000.Checked = Val(sDW_DefaultChoice_LL.Substring(6, 1))
        CheckBox_LL_10000.Checked = Val(sDW_DefaultChoice_LL.Substring(7, 1))
        CheckBox_LL_12000.Checked = Val(sDW_DefaultChoice_LL.Substring(8, 1))
        CheckBox_LL_15000.Checked = Val(sDW_DefaultChoice_LL.Substring(9, 1))
        CheckBox_LL_18000.Checked = Val(sDW_DefaultChoice_LL.Substring(10, 1))
        CheckBox_LL_User.Checked = Val(sDW_DefaultChoice_LL.Substring(11, 1))
        ' The user-length text box is editable only while the User flag (character 11) is set.
        TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
        TextBox_LL_User.Text = sDW_Default_LL_mm
        TextBox_LLmin.Text = sDW_Default_LLmin
        TextBox_CutAdd.Text = sDW_Default_CutAdd
        TextBox_EndAdd.Text = sDW_Default_EndAdd
        TextBox_ClampAdd.Text = sDW_Default_ClampAdd

        ' The grids are refilled last so they read the working arrays just set above.
        Fill_DGV_Mat()
        Fill_DGV_Info()

    End Sub

    ''' <summary>
    ''' Takes the same steps as Set_AluProfileData_Tmp but reads the brass arrays and counters. Keep
    ''' the two methods in step when changing either.
    ''' </summary>
    Private Sub Set_BrassProfileData_Tmp()

        Select Case iDataWizard_Mode
            Case 1
                '### NEW ###
                iDW_UID = iBrassProfil_UniqueIDCounter + 1
                ' As in the aluminium case, the new slot and ID are one past the brass count and
                ' counter, and neither counter is updated here.
                iDataWizard_Auswahl = iBrassProfil_Anz + 1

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
                ReDim sDW_Mat(12, 41)

                iDW_TypAnz = 0
                ReDim sDW_Typ(12000, 20)

                iDW_GeoAnz = 1
                ReDim sDW_GeoTypUnit(3, 30)
                ReDim sDW_GeoData(999, 30)

                ' Only the 6000 flag is set, and the checkbox block after the Select applies it.
                sDW_DefaultChoice_LL = "000001000000"
                CheckBox_LL_6000.Checked = True

                sDW_Default_LL_mm = "0"
                sDW_Default_LLmin = "0"
                sDW_Default_CutAdd = "1.5"
                sDW_Default_EndAdd = "10"
                sDW_Default_ClampAdd = "300"

                For i As Integer = 0 To 2
                    iDW_AutoCalc(i) = 0
                Next i

                ReDim sDW_Typ(12000, 20)

                sDW_GeoTypUnit(0, 0) = "0"
                sDW_GeoTypUnit(1, 0) = "Bez"
                sDW_GeoTypUnit(2, 0) = "0"
                sDW_GeoTypUnit(3, 0) = "-"
            Case 2
                '### EDIT ###
                Dim j As Integer
                ' The stored brass profile at iDataWizard_Auswahl must exist. Names are taken in
                ' the current iLanguage.
                iDW_UID = iBrassProfil_UniqueID(iDataWizard_Auswahl)
                sDW_Bez = sBrassProfil_Bez(iDataWizard_Auswahl, iLanguage)
                sDW_BezK = sBrassProfil_BezK(iDataWizard_Auswahl, iLanguage)
                sDW_GFXFile = sBrassProfil_GFX(iDataWizard_Auswahl)
                sDW_IconFile = sBrassProfil_IconFile(iDataWizard_Auswahl)

                iDW_MiterCutSet = iBrassProfil_MiterCutSet(iDataWizard_Auswahl)
                iDW_Standard_AqTyp = iBrassProfil_Standard_AqTyp(iDataWizard_Auswahl)
                iDW_Standard_Dec = iBrassProfil_Standard_Dec(iDataWizard_Auswahl)
                iDW_Standard_Start = iBrassProfil_Standard_Start(iDataWizard_Auswahl)
                iDW_MatAnz = iBrassProfil_MatAnz(iDataWizard_Auswahl)
                iDW_MatPointer = 0
                For i As Integer = 1 To iDW_MatAnz
                    For j = 0 To 40
                        sDW_Mat(i, j) = sBrassProfil_Mat(iDataWizard_Auswahl, i, j)
                    Next j
                Next i

                iDW_TypAnz = iBrassProfil_TypAnz(iDataWizard_Auswahl)
                j = 0
                ' Rows are numbered consecutively across type and material pairs, so 4 types with
                ' 3 materials fill rows 1 to 12.
                For i1 As Integer = 1 To iDW_TypAnz
                    For i2 As Integer = 1 To iDW_MatAnz
                        j = j + 1
                        For k As Integer = 0 To 20
                            sDW_Typ(j, k) = sBrassProfil_Typ(iDataWizard_Auswahl, j, k)
                        Next k
                    Next i2
                Next i1

                iDW_GeoAnz = iBrassProfil_GeoAnz(iDataWizard_Auswahl)
                For l As Integer = 0 To 3
                    For k As Integer = 1 To iDW_GeoAnz
                        sDW_GeoTypUnit(l, k) = sBrassProfil_GeoTypUnit(iDataWizard_Auswahl, l, k)
                    Next k
                Next l
                For j = 1 To iDW_TypAnz
                    For k As Integer = 0 To iDW_GeoAnz - 1
                        sDW_GeoData(j, k) = sBrassProfil_GeoData(iDataWizard_Auswahl, j, k)
                    Next k
                Next j

                ' --- Overide all entries with 1.TypEntry ----
                sDW_DefaultChoice_LL = sDW_Typ(1, 17)
                sDW_Default_LL_mm = sDW_Typ(1, 18)
                sDW_Default_LLmin = sDW_Typ(1, 8)
                sDW_Default_CutAdd = sDW_Typ(1, 9)
                sDW_Default_EndAdd = sDW_Typ(1, 10)
                sDW_Default_ClampAdd = sDW_Typ(1, 11)

                For i As Integer = 0 To 2
                    iDW_AutoCalc(i) = iBrassProfil_AutoCalc(iDataWizard_Auswahl, i)
                Next i

                ' This repeats the row copy for all TypAnz times MatAnz rows.
                For i1 As Integer = 1 To (iDW_TypAnz * iDW_MatAnz)
                    For i2 As Integer = 0 To 20
                        sDW_Typ(i1, i2) = sBrassProfil_Typ(iDataWizard_Auswahl, i1, i2)
                    Next i2
                Next i1

        End Select

        ' Each of the 12 flag characters becomes one checkbox state. A string shorter than 12
        ' characters makes Substring throw.
        CheckBox_LL_1000.Checked = Val(sDW_DefaultChoice_LL.Substring(0, 1))
        CheckBox_LL_2000.Checked = Val(sDW_DefaultChoice_LL.Substring(1, 1))
        CheckBox_LL_3000.Checked = Val(sDW_DefaultChoice_LL.Substring(2, 1))
        CheckBox_LL_4000.Checked = Val(sDW_DefaultChoice_LL.Substring(3, 1))
        CheckBox_LL_5000.Checked = Val(sDW_DefaultChoice_LL.Substring(4, 1))
        CheckBox_LL_6000.Checked = Val(sDW_DefaultChoice_LL.Substring(5, 1))
        CheckBox_LL_8000.Checked = Val(sDW_DefaultChoice_LL.Substring(6, 1))
        CheckBox_LL_10000.Checked = Val(sDW_DefaultChoice_LL.Substring(7, 1))
        CheckBox_LL_12000.Checked = Val(sDW_DefaultChoice_LL.Substring(8, 1))
        CheckBox_LL_15000.Checked = Val(sDW_DefaultChoice_LL.Substring(9, 1))
        CheckBox_LL_18000.Checked = Val(sDW_DefaultChoice_LL.Substring(10, 1))
        CheckBox_LL_User.Checked = Val(sDW_DefaultChoice_LL.Substring(11, 1))
        TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
        TextBox_LL_User.Text = sDW_Default_LL_mm
        TextBox_LLmin.Text = sDW_Default_LLmin
        TextBox_CutAdd.Text = sDW_Default_CutAdd
        TextBox_EndAdd.Text = sDW_Default_EndAdd
        TextBox_ClampAdd.Text = sDW_Default_ClampAdd

        Fill_DGV_Mat()
        Fill_DGV_Info()

    End Sub

    ''' <summary>
    ''' Shows the working name, icon and graphic, then refills the template and MC combo boxes and
    ''' the dimension and HZ grids.
    ''' </summary>
    Private Sub Show_ProfileData()

        TextBox_HZ.Text = sDW_Bez
        TextBox_HZ_short.Text = sDW_BezK
        Button_SetAll_HZ_short.Enabled = False

        ' Only selection 4 (user profiles) allows choosing or resetting a custom icon. Every other
        ' selection gets the standard icon.
        Select Case iDW_HAuswahl
            Case 4 '### USER ###
                Button_SetPath_Icon.Enabled = True
                Button_Reset_Icon.Enabled = True
                sCProfil_IconFullFileName = ""

                If sDW_IconFile = "-" Then
                    If iDataWizard_Auswahl < 10 Then
                        ' Without a stored icon, the default user icon name uses the profile index
                        ' zero-padded to two digits. For example, index 7 gives user_07_32x32.png
                        ' and index 12 gives user_12_32x32.png. Backslashes become the platform
                        ' separator.
                        sCProfil_IconFullFileName = (Application.StartupPath & "\gfx\user_icons\user_0" & iDataWizard_Auswahl.ToString & "_32x32.png").Replace("\", IO.Path.DirectorySeparatorChar)
                    Else
                        sCProfil_IconFullFileName = (Application.StartupPath & "\gfx\user_icons\user_" & iDataWizard_Auswahl.ToString & "_32x32.png").Replace("\", IO.Path.DirectorySeparatorChar)
                    End If
                    Label_FileName_Icon.Text = "-"
                    ' Reset is disabled because there is no custom icon to reset.
                    Button_Reset_Icon.Enabled = False
                Else
                    sCProfil_IconFullFileName = sDW_IconFile
                    Label_FileName_Icon.Text = sCProfil_IconFullFileName
                    Button_Reset_Icon.Enabled = True
                End If

                ' Image.FromFile throws on a missing or unreadable file. The catch only shows the
                ' localized message, so the button keeps its previous image.
                Try
                    Button_CusTest.Image = Image.FromFile(sCProfil_IconFullFileName)
                    Replace_LoadedImage(imgDW_IconLoaded, Button_CusTest.Image)
                Catch ex As Exception
                    MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1)) '## Konnte Datei nicht laden##
                End Try
            Case Else
                ' Non-user profiles cannot change their icon.
                Button_SetPath_Icon.Enabled = False
                Button_Reset_Icon.Enabled = False
                Show_ButtonIcon_Standard()
        End Select

        sGFX_File = sDW_GFXFile
        ' No stored graphic means the common background.png is shown and reset is disabled.
        If sGFX_File = "-" Then
            sGFX_File = (Application.StartupPath & "\gfx\p_gfx\background.png").Replace("\", IO.Path.DirectorySeparatorChar)
            Label_FileName_GFX.Text = "-"
            Button_Reset_GFX.Enabled = False
        Else
            Select Case iDW_HAuswahl
                Case 4 '### USER ###
                    ' For user profiles the stored graphic is used as a full path exactly as
                    ' saved.
                    Label_FileName_GFX.Text = sGFX_File
                    Button_Reset_GFX.Enabled = True
                Case Else
                    ' For other profiles the stored value is a file name under gfx\p_gfx in the
                    ' startup folder. For example, "x.png" becomes StartupPath\gfx\p_gfx\x.png.
                    sGFX_File = (Application.StartupPath & "\gfx\p_gfx\" & sGFX_File).Replace("\", IO.Path.DirectorySeparatorChar)
                    Label_FileName_GFX.Text = sGFX_File
                    Button_Reset_GFX.Enabled = False
            End Select
        End If

        ' A load failure shows the same localized message and leaves the picture box as it was.
        Try
            PictureBox_GFX.Image = Image.FromFile(sGFX_File)
            Replace_LoadedImage(imgDW_GFXLoaded, PictureBox_GFX.Image)
            PictureBox_GFX.Refresh()
        Catch ex As Exception
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1)) '## Konnte Datei nicht laden##
        End Try

        ' The combo boxes and grids are filled after the images, whether or not an image failed to
        ' load.
        Fill_ComboBox_Templates()
        Fill_Combo_MC()

        Fill_DGV_Dim()
        Fill_DGV_HZ()


    End Sub
#End Region

End Class
