' Serializes the in-memory profile tables into the shared sDB_Field grid and hands the grid to
' DB_Save_Test, which writes it out as a tab-separated file. The grid starts with one header row,
' then holds a fixed sequence of rows for each profile: header, names, materials, types, geometry
' headers and geometry data. The file also holds a weight-per-length helper and a routine that
' empties the main form's four lists and resets their related controls. TabStopSorter assigns tab
' order to a control tree by screen position through a nested comparer.
#Region "Imports"

Imports System.Drawing.Printing


#End Region '------------------------------------------

Partial Module mdl_basic_ini

#Region " Functions: C_Profile.DB"

    '   C-Profiles Datenbank

    Public Sub C_Profile_Save(sFName_CProfile As String)

        ' Shareware mode returns before anything is built or written, so no profile file is
        ' produced.
        If bShareware = True Then
            Exit Sub
        End If

        Dim iZeCnt As Integer = 0
        Dim iProfilCnt As Integer = 0
        Dim iColCnt As Integer = 0
        Dim iTyp_AnzTot As Integer = 0
        Dim i As Integer = 0
        Dim ii As Integer = 0

        ' Keeps the target path in the module-wide sFName that mdl_basic_io also uses.
        sFName = sFName_CProfile

        Erase sDB_Field
        ' Erase then ReDim leaves every cell Nothing, so a cell no profile fills stays empty and
        ' DB_Save_Test writes it as "-". Rows 0 to 49999 leave room for 2380 profiles of 21 rows
        ' each after the header row.
        ReDim sDB_Field(50000 - 1, 100 - 1)

        ' Row 0 holds the format tag in column 0, then label and value pairs in columns 1 to 6 for
        ' the profile count, the next unique ID and the file version; profile rows start at row 1.
        sDB_Field(0, 0) = "SYSALIO045-CProfile"
        sDB_Field(0, 1) = "Count:"
        sDB_Field(0, 2) = iCProfil_Anz.ToString

        sDB_Field(0, 3) = "UID_Count:"
        sDB_Field(0, 4) = iCProfil_UniqueIDCounter.ToString

        sDB_Field(0, 5) = "Version:"
        sDB_Field(0, 6) = iDB_FileVersion.ToString

        ' Each profile takes 10 + M + T*M + T rows (M materials, T types). With M = 2 and T =
        ' 3 that is 21 rows.
        For iProfilCnt = 1 To iCProfil_Anz

            ' iZeCnt holds the index of the last row written; each block first advances it and
            ' then fills that row.
            iZeCnt = iZeCnt + 1
            sDB_Field(iZeCnt, 0) = "ID:"
            sDB_Field(iZeCnt, 1) = iProfilCnt.ToString
            sDB_Field(iZeCnt, 2) = "UID:"
            sDB_Field(iZeCnt, 3) = CStr(iCProfil_UniqueID(iProfilCnt))
            sDB_Field(iZeCnt, 4) = "MC-Set:"
            sDB_Field(iZeCnt, 5) = iCProfil_MiterCutSet(iProfilCnt).ToString
            sDB_Field(iZeCnt, 6) = "Icon:"
            sDB_Field(iZeCnt, 7) = sCProfil_IconFile(iProfilCnt)
            sDB_Field(iZeCnt, 8) = "GFX:"
            sDB_Field(iZeCnt, 9) = sCProfil_GFX(iProfilCnt)
            sDB_Field(iZeCnt, 10) = "S-AqTyp:"
            sDB_Field(iZeCnt, 11) = CStr(iCProfil_Standard_AqTyp(iProfilCnt))
            sDB_Field(iZeCnt, 12) = "S-Dec:"
            sDB_Field(iZeCnt, 13) = CStr(iCProfil_Standard_Dec(iProfilCnt))
            sDB_Field(iZeCnt, 14) = "S-Start:"
            sDB_Field(iZeCnt, 15) = CStr(iCProfil_Standard_Start(iProfilCnt))

            ' Two rows are filled together, both marked "A": the long name goes in row iZeCnt and
            ' the short name in the row below, one column per language from column 1. The
            ' increment after the loop then moves past the second row.
            iZeCnt += 1
            sDB_Field(iZeCnt, 0) = "A"
            sDB_Field(iZeCnt + 1, 0) = "A"
            For i = 1 To iLanguageCount
                sDB_Field(iZeCnt, i) = sCProfil_Bez(iProfilCnt, i)
                sDB_Field(iZeCnt + 1, i) = sCProfil_BezK(iProfilCnt, i)
            Next i
            ' This runs after the language loop, so with 29 or more languages the short name in
            ' column 29 is replaced by this number.
            sDB_Field(iZeCnt + 1, 29) = iCProfil_BezK_No(iProfilCnt).ToString
            iZeCnt += 1

            iZeCnt += 1
            sDB_Field(iZeCnt, 0) = "MAT"
            sDB_Field(iZeCnt, 1) = CStr(iCProfil_MatAnz(iProfilCnt))
            For i = 1 To iCProfil_MatAnz(iProfilCnt)
                iZeCnt += 1
                ' Each material gets one row labelled M1, M2 and so on, with its eight fields in
                ' columns 1 to 8.
                For ii = 1 To 8
                    sDB_Field(iZeCnt, 0) = "M" & i.ToString
                    sDB_Field(iZeCnt, ii) = sCProfil_Mat(iProfilCnt, i, ii)
                Next ii
            Next i

            iZeCnt += 1
            sDB_Field(iZeCnt, 0) = "TYP"
            sDB_Field(iZeCnt, 1) = iCProfil_TypAnz(iProfilCnt).ToString
            ' iTyp_AnzTot restarts for each profile and walks a flat index over type × material
            ' rows; with 3 materials, type 2 material 1 is index 4. Each such row copies columns 0
            ' to 20 as stored, so its label in column 0 also comes from the stored data.
            iTyp_AnzTot = 0
            For i = 1 To iCProfil_TypAnz(iProfilCnt)
                For ii = 1 To iCProfil_MatAnz(iProfilCnt)
                    iZeCnt += 1
                    iTyp_AnzTot += 1
                    For iColCnt = 0 To 20
                        sDB_Field(iZeCnt, iColCnt) = sCProfil_Typ(iProfilCnt, iTyp_AnzTot, iColCnt)
                    Next iColCnt
                Next ii
            Next i

            iZeCnt += 1
            sDB_Field(iZeCnt, 0) = "GEO"
            sDB_Field(iZeCnt, 1) = iCProfil_GeoAnz(iProfilCnt).ToString
            ' Columns 2 to 4 of the GEO row carry the three auto-calc values, after the geometry
            ' count in column 1.
            For i = 0 To 2 Step +1
                sDB_Field(iZeCnt, 2 + i) = iCProfil_AutoCalc(iProfilCnt, i).ToString
            Next i

            'Typ, Bez, Unit
            sCProfil_GeoTypUnit(iProfilCnt, 0, 0) = "0"
            ' Column 0 of each of the four geometry header rows is set to a fixed marker in the
            ' profile array itself. Both the saved rows and the in-memory table therefore carry
            ' these markers, whatever was stored there before.
            sCProfil_GeoTypUnit(iProfilCnt, 1, 0) = "Bez"
            sCProfil_GeoTypUnit(iProfilCnt, 2, 0) = "0"
            sCProfil_GeoTypUnit(iProfilCnt, 3, 0) = "-"

            iZeCnt += 1
            For i = 0 To 30
                sDB_Field(iZeCnt, i) = sCProfil_GeoTypUnit(iProfilCnt, 0, i)
            Next i
            iZeCnt += 1
            For i = 0 To 30
                sDB_Field(iZeCnt, i) = sCProfil_GeoTypUnit(iProfilCnt, 1, i)
            Next i
            iZeCnt += 1
            For i = 0 To 30
                sDB_Field(iZeCnt, i) = sCProfil_GeoTypUnit(iProfilCnt, 2, i)
            Next i
            iZeCnt += 1
            For i = 0 To 30
                sDB_Field(iZeCnt, i) = sCProfil_GeoTypUnit(iProfilCnt, 3, i)
            Next i

            'Daten
            For i = 1 To iCProfil_TypAnz(iProfilCnt)
                ' There is one geometry data row per type, not per material, and each copies
                ' columns 0 to 30.
                iZeCnt += 1
                For ii = 0 To 30
                    sDB_Field(iZeCnt, ii) = sCProfil_GeoData(iProfilCnt, i, ii)
                Next ii
            Next i

        Next iProfilCnt

        ' iZeCnt is now the last row index, so rows 0 to iZeCnt are written. The value 30 makes
        ' DB_Save_Test emit columns 0 to 29, followed by a closing x field.
        DB_Save_Test(sFName, vbTab, iZeCnt, 30)

    End Sub


#End Region '---------------------------------------------------------------------------------

    ''' <summary>
    ''' Area in cm² times density in kg/dm³ divided by 10 gives kg per metre, since 1 cm² over 1 m
    ''' is 0.1 dm³; 5 cm² at 2.7 kg/dm³ gives 1.35.
    ''' </summary>
    Public Function dAC_kgm(dAC_Aq_cm2 As Decimal, dAC_Rho_kg_dm3 As Decimal) As Decimal
        Return dAC_Aq_cm2 * dAC_Rho_kg_dm3 / 10D
    End Function

    '
    '   DGV Reset (löschen der Listen)
    '
    Public Sub DGV_Reset()

        ' Each list count is zeroed before its Fill call, so every grid is rebuilt empty. The two
        ' combo boxes are cleared and stay disabled until new data fills them.
        With frm_sysalio_main

            .TextBox_Stck_PL.Text = 1

            iCutList_Count = 0
            .Fill_DGV_CutList()

            iOffCutList_Count = 0
            .Fill_DGV_OffCutList()

            iOrderList_Count = 0
            .Fill_DGV_OrderList()

            iCutListBar_Count = 0
            .Fill_DGV_CutListBar()

            .ComboBox_HZ.Items.Clear()
            .ComboBox_HZ.Enabled = False

            .ComboBox_Bar.Items.Clear()
            .ComboBox_Bar.Enabled = False

            ' Centres the label horizontally: a client width of 800 and a label width of 200 give
            ' Left 300, and Int drops any half pixel.
            .Label_Top.Left = Int((.ClientSize.Width - .Label_Top.Width) / 2)

        End With

    End Sub

#Region " TabStopSorter"
    '
    ' TAB Stops der dynamischen Controls richtig setzen
    '
    ' ### USAGE: dim tbSorter as new TabStopSorter(Me.tlp_Hauptformular) 
    '

    Public Class TabStopSorter

        ''' <summary>
        ''' Collects the direct children of StartControl, or with typCtrl only those whose runtime
        ''' type equals that of one of the sample controls. It sorts them by position and numbers
        ''' their TabIndex from 0. Each child that has children of its own gets a new sorter without
        ''' the filter, so nested containers are ordered in full and each container's numbering
        ''' starts again at 0.
        ''' </summary>
        Public Sub New(StartControl As Control, Optional ByVal typCtrl() As Control = Nothing)
            Dim ctrl As New List(Of Control)
            Dim c As Integer = 0

            For Each ctrlControl As Control In StartControl.Controls
                Dim ctrllen As Int16

                If IsNothing(typCtrl) Then
                    ctrl.Add(ctrlControl)
                Else
                    For ctrllen = 0 To typCtrl.Length - 1
                        If ctrlControl.GetType.Equals(typCtrl(ctrllen).GetType) Then
                            ctrl.Add(ctrlControl)
                        End If
                    Next ctrllen

                End If

            Next ctrlControl

            ctrl.Sort(New ControlComparer())

            For Each ctrlControl As Control In ctrl
                ctrlControl.TabIndex = c
                c += 1

                If ctrlControl.Controls.Count > 0 Then
                    ' The instance is not kept; its constructor does all the work.
                    Dim subSorter As New TabStopSorter(ctrlControl)
                End If

            Next

        End Sub

        Private Class ControlComparer
            Implements Generic.IComparer(Of Control)

            Public Sub New()
            End Sub

            ''' <summary>
            ''' Orders top to bottom, then left to right when Top is equal. At Top 10, Left 5 comes
            ''' before Left 50, while Top 9 comes before Top 10 whatever the Left values, since Top
            ''' is compared exactly.
            ''' </summary>
            Public Function Compare(x As Control, y As Control) As Integer Implements IComparer(Of Control).Compare
                If (x.Top <> y.Top) Then
                    Return x.Top.CompareTo(y.Top)
                Else
                    Return x.Left.CompareTo(y.Left)
                End If
            End Function
        End Class

    End Class

#End Region '----------------------------------------------------------------


End Module
