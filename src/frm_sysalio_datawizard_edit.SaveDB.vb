' Copies the profile being edited in the data wizard from its working fields (the sDW_ and iDW_
' values and the two name text boxes) into one of five families of profile arrays, then writes
' that whole family to its database file. The family is chosen by iDW_HAuswahl: 2, 7, 8 and 9 each
' have their own arrays and file, and every other value uses the CProfil arrays. Within the
' family, the entry at index iDataWizard_Auswahl is overwritten. Blank names and blank geometry
' cells are stored as "-", and these fills are also written back into the working fields.
Imports System.IO

Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

    Private Sub Button_SaveDB_Click(sender As Object, e As EventArgs) Handles Button_SaveDB.Click
        ' Moving focus to another control makes the control that had it raise its Leave and
        ' Validating events before any field below is read.
        Button_Focus.Focus()

        ' All five branches run the same steps in the same order on different arrays. A change to
        ' one branch usually has to be made in the other four as well.
        Select Case iDW_HAuswahl
            Case 2
                ' In mode 1, the selected index becomes the new entry count and iDW_UID becomes
                ' the new unique-ID counter, so the entry is added at position
                ' iDataWizard_Auswahl. In any other mode the count and counter stay as they are.
                If iDataWizard_Mode = 1 Then
                    iSProfil_Anz = iDataWizard_Auswahl
                    iSProfil_UniqueIDCounter = iDW_UID
                End If

                ' The unique ID is stored in every mode, not only when adding.
                iSProfil_UniqueID(iDataWizard_Auswahl) = iDW_UID

                ' A name that is empty or only spaces is replaced by "-" in the text box as well,
                ' so the user sees what gets stored. LTrim then removes leading spaces only, so "
                ' Rohr  " is stored as "Rohr  ".
                If Trim(TextBox_HZ.Text) = "" Then
                    TextBox_HZ.Text = "-"
                End If
                sDW_Bez = LTrim(TextBox_HZ.Text)
                ' The long and short names are stored only in the column for the current
                ' iLanguage, so names in other languages keep their earlier values.
                sSProfil_Bez(iDataWizard_Auswahl, iLanguage) = sDW_Bez

                If Trim(TextBox_HZ_short.Text) = "" Then
                    TextBox_HZ_short.Text = "-"
                End If
                sDW_BezK = LTrim(TextBox_HZ_short.Text)
                sSProfil_BezK(iDataWizard_Auswahl, iLanguage) = sDW_BezK

                ' Only the file name part is stored, so "C:\Bilder\p1.png" becomes "p1.png". The
                ' icon is always set to "-" in this branch.
                sSProfil_GFX(iDataWizard_Auswahl) = Path.GetFileName(sDW_GFXFile)
                sSProfil_IconFile(iDataWizard_Auswahl) = "-"
                iSProfil_MiterCutSet(iDataWizard_Auswahl) = iDW_MiterCutSet
                iSProfil_Standard_AqTyp(iDataWizard_Auswahl) = iDW_Standard_AqTyp
                iSProfil_Standard_Dec(iDataWizard_Auswahl) = iDW_Standard_Dec
                iSProfil_Standard_Start(iDataWizard_Auswahl) = iDW_Standard_Start
                'Werkstoffdaten
                iSProfil_MatAnz(iDataWizard_Auswahl) = iDW_MatAnz          'Anzahl der Materialdatensätze
                ' Each material row i gets the fixed short name "M" & i in field 0, for example
                ' "M3" for row 3, followed by its 40 data fields. Only rows 1 to iDW_MatAnz are
                ' written.
                Dim i As Integer
                For i = 1 To iDW_MatAnz
                    sSProfil_Mat(iDataWizard_Auswahl, i, 0) = "M" & i.ToString         'Kurzbezeichnung
                    For j = 1 To 40
                        sSProfil_Mat(iDataWizard_Auswahl, i, j) = sDW_Mat(i, j)       'Materialdaten
                    Next
                Next
                'Typdefinitionen
                iSProfil_TypAnz(iDataWizard_Auswahl) = iDW_TypAnz
                ' The counter i runs through one flat list of type-and-material combinations, so
                ' row i equals (m - 1) * iDW_MatAnz + k. For example, with 2 types and 3 materials
                ' the rows run 1 to 6, and rows 4 to 6 belong to type 2. Each row copies fields 0
                ' to 20.
                i = 0
                For m = 1 To iDW_TypAnz
                    For k = 1 To iDW_MatAnz
                        i = i + 1
                        For j = 0 To 20
                            sSProfil_Typ(iDataWizard_Auswahl, i, j) = sDW_Typ(i, j)
                        Next
                    Next
                Next
                'Geometriedefinitionen
                iSProfil_GeoAnz(iDataWizard_Auswahl) = iDW_GeoAnz
                ' The three AutoCalc entries, indexes 0 to 2, are copied one to one.
                For i = 0 To 2
                    iSProfil_AutoCalc(iDataWizard_Auswahl, i) = iDW_AutoCalc(i)
                Next
                ' Unit rows 0 to 3 and columns 1 to 30 are always all written. Columns past
                ' iDW_GeoAnz are forced to "-", so with iDW_GeoAnz = 5 the columns 6 to 30 become
                ' "-".
                For i = 0 To 3
                    For j = 1 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoTypUnit(i, j) = Nothing Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        sSProfil_GeoTypUnit(iDataWizard_Auswahl, i, j) = sDW_GeoTypUnit(i, j)
                    Next
                Next

                ' The geometry values use one row per type, rows 1 to iDW_TypAnz, with columns 0
                ' to 30. Column 0 is never past iDW_GeoAnz when iDW_GeoAnz is 0 or more, so it is
                ' only filled with "-" when it is empty.
                For m = 1 To iDW_TypAnz
                    For j = 0 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoData(m, j) = Nothing Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        sSProfil_GeoData(iDataWizard_Auswahl, m, j) = sDW_GeoData(m, j)
                    Next
                Next

                ' Writes the whole SProfil family, not just the edited entry, to sfp-01.rdb in the
                ' user data folder. This call is reached only after every array above has been
                ' updated.
                S_Profile_Save(sUserDataFolder & "\sfp-01.rdb")

            ' The same steps as case 2, on the VAProfil arrays and saved to sfp-07.rdb. Here the
            ' loop counters are declared explicitly as Integer.
            Case 7 'VA
                If iDataWizard_Mode = 1 Then
                    iVAProfil_Anz = iDataWizard_Auswahl
                    iVAProfil_UniqueIDCounter = iDW_UID
                End If

                iVAProfil_UniqueID(iDataWizard_Auswahl) = iDW_UID
                If Trim(TextBox_HZ.Text) = "" Then
                    TextBox_HZ.Text = "-"
                End If
                sDW_Bez = LTrim(TextBox_HZ.Text)
                sVAProfil_Bez(iDataWizard_Auswahl, iLanguage) = sDW_Bez

                If Trim(TextBox_HZ_short.Text) = "" Then
                    TextBox_HZ_short.Text = "-"
                End If
                sDW_BezK = LTrim(TextBox_HZ_short.Text)
                sVAProfil_BezK(iDataWizard_Auswahl, iLanguage) = sDW_BezK

                ' As in case 2, only the file name of the graphic is kept and the icon is set to
                ' "-".
                sVAProfil_GFX(iDataWizard_Auswahl) = Path.GetFileName(sDW_GFXFile)
                sVAProfil_IconFile(iDataWizard_Auswahl) = "-"

                iVAProfil_MiterCutSet(iDataWizard_Auswahl) = iDW_MiterCutSet
                iVAProfil_Standard_AqTyp(iDataWizard_Auswahl) = iDW_Standard_AqTyp
                iVAProfil_Standard_Dec(iDataWizard_Auswahl) = iDW_Standard_Dec
                iVAProfil_Standard_Start(iDataWizard_Auswahl) = iDW_Standard_Start

                'Werkstoffdaten
                iVAProfil_MatAnz(iDataWizard_Auswahl) = iDW_MatAnz          'Anzahl der Materialdatensätze
                Dim j As Integer
                Dim i As Integer
                For i = 1 To iDW_MatAnz
                    sVAProfil_Mat(iDataWizard_Auswahl, i, 0) = "M" & i.ToString         'Kurzbezeichnung
                    For j = 1 To 40
                        sVAProfil_Mat(iDataWizard_Auswahl, i, j) = sDW_Mat(i, j)       'Materialdaten
                    Next
                Next
                'Typdefinitionen
                iVAProfil_TypAnz(iDataWizard_Auswahl) = iDW_TypAnz
                Dim k As Integer
                Dim m As Integer
                ' i is reset to 0 after the material loop so that the flat type-row count starts
                ' again at 1.
                i = 0
                For m = 1 To iDW_TypAnz
                    For k = 1 To iDW_MatAnz
                        i = i + 1
                        For j = 0 To 20
                            sVAProfil_Typ(iDataWizard_Auswahl, i, j) = sDW_Typ(i, j)
                        Next
                    Next
                Next
                'Geometriedefinitionen
                iVAProfil_GeoAnz(iDataWizard_Auswahl) = iDW_GeoAnz
                For i = 0 To 2
                    iVAProfil_AutoCalc(iDataWizard_Auswahl, i) = iDW_AutoCalc(i)
                Next
                For i = 0 To 3
                    For j = 1 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoTypUnit(i, j) = Nothing Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        sVAProfil_GeoTypUnit(iDataWizard_Auswahl, i, j) = sDW_GeoTypUnit(i, j)
                    Next
                Next

                For m = 1 To iDW_TypAnz
                    For j = 0 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoData(m, j) = Nothing Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        sVAProfil_GeoData(iDataWizard_Auswahl, m, j) = sDW_GeoData(m, j)
                    Next
                Next

                ' Saves the whole VA family after its arrays are complete.
                VA_Profile_Save(sUserDataFolder & "\sfp-07.rdb")


            ' The same steps as case 2, on the AluProfil arrays and saved to sfp-08.rdb.
            Case 8 'Aluminium
                If iDataWizard_Mode = 1 Then
                    iAluProfil_Anz = iDataWizard_Auswahl
                    iAluProfil_UniqueIDCounter = iDW_UID
                End If

                iAluProfil_UniqueID(iDataWizard_Auswahl) = iDW_UID
                If Trim(TextBox_HZ.Text) = "" Then
                    TextBox_HZ.Text = "-"
                End If
                sDW_Bez = LTrim(TextBox_HZ.Text)
                sAluProfil_Bez(iDataWizard_Auswahl, iLanguage) = sDW_Bez

                If Trim(TextBox_HZ_short.Text) = "" Then
                    TextBox_HZ_short.Text = "-"
                End If
                sDW_BezK = LTrim(TextBox_HZ_short.Text)
                sAluProfil_BezK(iDataWizard_Auswahl, iLanguage) = sDW_BezK

                sAluProfil_GFX(iDataWizard_Auswahl) = Path.GetFileName(sDW_GFXFile)
                sAluProfil_IconFile(iDataWizard_Auswahl) = "-"

                iAluProfil_MiterCutSet(iDataWizard_Auswahl) = iDW_MiterCutSet
                iAluProfil_Standard_AqTyp(iDataWizard_Auswahl) = iDW_Standard_AqTyp
                iAluProfil_Standard_Dec(iDataWizard_Auswahl) = iDW_Standard_Dec
                iAluProfil_Standard_Start(iDataWizard_Auswahl) = iDW_Standard_Start

                'Werkstoffdaten
                iAluProfil_MatAnz(iDataWizard_Auswahl) = iDW_MatAnz          'Anzahl der Materialdatensätze
                Dim j As Integer
                Dim i As Integer
                For i = 1 To iDW_MatAnz
                    sAluProfil_Mat(iDataWizard_Auswahl, i, 0) = "M" & i.ToString         'Kurzbezeichnung
                    For j = 1 To 40
                        sAluProfil_Mat(iDataWizard_Auswahl, i, j) = sDW_Mat(i, j)       'Materialdaten
                    Next
                Next
                'Typdefinitionen
                iAluProfil_TypAnz(iDataWizard_Auswahl) = iDW_TypAnz
                Dim k As Integer
                Dim m As Integer
                i = 0
                For m = 1 To iDW_TypAnz
                    For k = 1 To iDW_MatAnz
                        i = i + 1
                        For j = 0 To 20
                            sAluProfil_Typ(iDataWizard_Auswahl, i, j) = sDW_Typ(i, j)
                        Next
                    Next
                Next
                'Geometriedefinitionen
                iAluProfil_GeoAnz(iDataWizard_Auswahl) = iDW_GeoAnz
                For i = 0 To 2
                    iAluProfil_AutoCalc(iDataWizard_Auswahl, i) = iDW_AutoCalc(i)
                Next
                For i = 0 To 3
                    For j = 1 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoTypUnit(i, j) = Nothing Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        sAluProfil_GeoTypUnit(iDataWizard_Auswahl, i, j) = sDW_GeoTypUnit(i, j)
                    Next
                Next

                For m = 1 To iDW_TypAnz
                    For j = 0 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoData(m, j) = Nothing Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        sAluProfil_GeoData(iDataWizard_Auswahl, m, j) = sDW_GeoData(m, j)
                    Next
                Next

                ' Writes the complete Alu family file.
                Alu_Profile_Save(sUserDataFolder & "\sfp-08.rdb")

            ' The same steps as case 2, on the BrassProfil arrays and saved to sfp-09.rdb.
            Case 9 'Brass
                If iDataWizard_Mode = 1 Then
                    iBrassProfil_Anz = iDataWizard_Auswahl
                    iBrassProfil_UniqueIDCounter = iDW_UID
                End If

                iBrassProfil_UniqueID(iDataWizard_Auswahl) = iDW_UID
                If Trim(TextBox_HZ.Text) = "" Then
                    TextBox_HZ.Text = "-"
                End If
                sDW_Bez = LTrim(TextBox_HZ.Text)
                sBrassProfil_Bez(iDataWizard_Auswahl, iLanguage) = sDW_Bez

                If Trim(TextBox_HZ_short.Text) = "" Then
                    TextBox_HZ_short.Text = "-"
                End If
                sDW_BezK = LTrim(TextBox_HZ_short.Text)
                sBrassProfil_BezK(iDataWizard_Auswahl, iLanguage) = sDW_BezK

                sBrassProfil_GFX(iDataWizard_Auswahl) = Path.GetFileName(sDW_GFXFile)
                sBrassProfil_IconFile(iDataWizard_Auswahl) = "-"

                iBrassProfil_MiterCutSet(iDataWizard_Auswahl) = iDW_MiterCutSet
                iBrassProfil_Standard_AqTyp(iDataWizard_Auswahl) = iDW_Standard_AqTyp
                iBrassProfil_Standard_Dec(iDataWizard_Auswahl) = iDW_Standard_Dec
                iBrassProfil_Standard_Start(iDataWizard_Auswahl) = iDW_Standard_Start

                'Werkstoffdaten
                iBrassProfil_MatAnz(iDataWizard_Auswahl) = iDW_MatAnz          'Anzahl der Materialdatensätze
                Dim j As Integer
                Dim i As Integer
                For i = 1 To iDW_MatAnz
                    sBrassProfil_Mat(iDataWizard_Auswahl, i, 0) = "M" & i.ToString         'Kurzbezeichnung
                    For j = 1 To 40
                        sBrassProfil_Mat(iDataWizard_Auswahl, i, j) = sDW_Mat(i, j)       'Materialdaten
                    Next
                Next
                'Typdefinitionen
                iBrassProfil_TypAnz(iDataWizard_Auswahl) = iDW_TypAnz
                Dim k As Integer
                Dim m As Integer
                i = 0
                For m = 1 To iDW_TypAnz
                    For k = 1 To iDW_MatAnz
                        i = i + 1
                        For j = 0 To 20
                            sBrassProfil_Typ(iDataWizard_Auswahl, i, j) = sDW_Typ(i, j)
                        Next
                    Next
                Next
                'Geometriedefinitionen
                iBrassProfil_GeoAnz(iDataWizard_Auswahl) = iDW_GeoAnz
                For i = 0 To 2
                    iBrassProfil_AutoCalc(iDataWizard_Auswahl, i) = iDW_AutoCalc(i)
                Next
                For i = 0 To 3
                    For j = 1 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoTypUnit(i, j) = Nothing Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        sBrassProfil_GeoTypUnit(iDataWizard_Auswahl, i, j) = sDW_GeoTypUnit(i, j)
                    Next
                Next

                For m = 1 To iDW_TypAnz
                    For j = 0 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoData(m, j) = Nothing Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        sBrassProfil_GeoData(iDataWizard_Auswahl, m, j) = sDW_GeoData(m, j)
                    Next
                Next

                ' Writes the complete Brass family file.
                Brass_Profile_Save(sUserDataFolder & "\sfp-09.rdb")

            ' Every other iDW_HAuswahl value, including 0 and negative values, stores into the
            ' CProfil arrays and saves to sfp-04.rdb.
            Case Else
                ' Besides the count and the ID counter, adding an entry in this family also sets
                ' its BezK_No to 1. The other four branches have no such field.
                If iDataWizard_Mode = 1 Then
                    iCProfil_Anz = iDataWizard_Auswahl
                    iCProfil_UniqueIDCounter = iDW_UID
                    iCProfil_BezK_No(iDataWizard_Auswahl) = 1
                End If

                iCProfil_UniqueID(iDataWizard_Auswahl) = iDW_UID

                If Trim(TextBox_HZ.Text) = "" Then
                    TextBox_HZ.Text = "-"
                End If
                sDW_Bez = LTrim(TextBox_HZ.Text)
                sCProfil_Bez(iDataWizard_Auswahl, iLanguage) = sDW_Bez

                If Trim(TextBox_HZ_short.Text) = "" Then
                    TextBox_HZ_short.Text = "-"
                End If
                sDW_BezK = LTrim(TextBox_HZ_short.Text)
                sCProfil_BezK(iDataWizard_Auswahl, iLanguage) = sDW_BezK

                ' Unlike the other four branches, the graphic path is stored unchanged, directory
                ' included, and the icon file is taken from sDW_IconFile instead of being set to
                ' "-".
                sCProfil_GFX(iDataWizard_Auswahl) = sDW_GFXFile
                sCProfil_IconFile(iDataWizard_Auswahl) = sDW_IconFile
                iCProfil_MiterCutSet(iDataWizard_Auswahl) = iDW_MiterCutSet
                iCProfil_Standard_AqTyp(iDataWizard_Auswahl) = iDW_Standard_AqTyp
                iCProfil_Standard_Dec(iDataWizard_Auswahl) = iDW_Standard_Dec
                iCProfil_Standard_Start(iDataWizard_Auswahl) = iDW_Standard_Start

                'Werkstoffdaten
                iCProfil_MatAnz(iDataWizard_Auswahl) = iDW_MatAnz          'Anzahl der Materialdatensätze
                Dim j As Integer
                Dim i As Integer
                ' Material rows again get "M" & i in field 0, with the 40 data fields copied after
                ' it.
                For i = 1 To iDW_MatAnz
                    sCProfil_Mat(iDataWizard_Auswahl, i, 0) = "M" & i.ToString         'Kurzbezeichnung
                    For j = 1 To 40
                        sCProfil_Mat(iDataWizard_Auswahl, i, j) = sDW_Mat(i, j)       'Materialdaten
                    Next
                Next
                'Typdefinitionen
                iCProfil_TypAnz(iDataWizard_Auswahl) = iDW_TypAnz
                Dim k As Integer
                Dim m As Integer
                ' The same flat type-by-material numbering as in case 2, so sDW_Typ must already
                ' be laid out type by type in that order.
                i = 0
                For m = 1 To iDW_TypAnz
                    For k = 1 To iDW_MatAnz
                        i = i + 1
                        For j = 0 To 20
                            sCProfil_Typ(iDataWizard_Auswahl, i, j) = sDW_Typ(i, j)
                        Next
                    Next
                Next

                'Geometriedefinitionen
                iCProfil_GeoAnz(iDataWizard_Auswahl) = iDW_GeoAnz
                For i = 0 To 2
                    iCProfil_AutoCalc(iDataWizard_Auswahl, i) = iDW_AutoCalc(i)
                Next

                ' As in the other branches, all 4 × 30 unit cells are written, and unused or empty
                ' cells become "-".
                For i = 0 To 3
                    For j = 1 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoTypUnit(i, j) = Nothing Then
                            sDW_GeoTypUnit(i, j) = "-"
                        End If
                        sCProfil_GeoTypUnit(iDataWizard_Auswahl, i, j) = sDW_GeoTypUnit(i, j)
                    Next
                Next

                ' Geometry rows 1 to iDW_TypAnz, columns 0 to 30, with the same "-" fill.
                For m = 1 To iDW_TypAnz
                    For j = 0 To 30
                        If j > iDW_GeoAnz Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        'Daten dürfen nicht leer bleiben
                        If sDW_GeoData(m, j) = Nothing Then
                            sDW_GeoData(m, j) = "-"
                        End If
                        sCProfil_GeoData(iDataWizard_Auswahl, m, j) = sDW_GeoData(m, j)
                    Next
                Next

                ' Writes the complete C family file after the entry has been stored.
                C_Profile_Save(sUserDataFolder & "\sfp-04.rdb")

        End Select

        ' The button is disabled only after the chosen save call returns normally. If the save
        ' throws, the button stays enabled.
        Button_SaveDB.Enabled = False

    End Sub

End Class
