' Rebuilds the order-list grid from the shared sSYSALIO_OrderList array and handles the toolbar
' buttons that open the settings, exchange-rate, standard-property, view-property, edition, help
' and licence dialogs. Fill_DGV_OrderList clears and recreates every column, adds one row per
' order entry with right-padded number text and designation keys swapped, then inserts the image
' column and optionally calls DGV_OrderList_ShowSum for a bold totals row. The CellFormatting
' handler fills that image column, finding it by its position. Several button handlers refill the
' parts, cut, offcut and order grids in that order, so the order list is rebuilt last.
Imports System.Math

Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ' Befüllen Datengrid Orderlist
    Public Sub Fill_DGV_OrderList()
        Dim sProf_Bez_K As String = ""
        Dim sProf_Bez_No As String = ""
        Dim sProf_Bez As String = ""
        Dim sColUnit As String = ""
        ' Sixteen zeros that are cut down to left-pad each running row number to the digit count
        ' of iOrderList_Count.
        Dim sOrderList_C1 As String = "0000000000000000"
        ' Forty spaces that are cut down to right-align numbers. iLen_Dummi sets the target width
        ' of the integer part, so the integer part of a value may have at most ten digits.
        Dim sDummi As String = "                                        "
        Dim iLen_Dummi As Integer = 10 'Wegen Rechtsbündigkeit
        Dim sLen_Dummi As String = ""
        Dim dDummi As Double
        ' Both totals are added with += inside the row loop, so they must be reset here or each
        ' refill would add onto the previous total.
        dOrderList_Summe_mG = 0.0 'Teilmenge initialisieren
        dOrderList_Summe_GP = 0.0 'Gesamtpreis initialisieren
        '2015_06_13
        Dim DGC_CC1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        DGC_CC1.BackColor = Color.FromArgb(249, 164, 168)
        DGC_CC1.SelectionBackColor = Color.Tomato
        '2020_10_21 Yellow for manually changed values
        Dim DGC_CC2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        DGC_CC2.BackColor = Color.Yellow
        DGC_CC2.SelectionBackColor = Color.Gold
        With DataGridView_OrderList
            ' Dropping all rows and columns makes every call a full rebuild, so adding a column
            ' below never finds an existing column of the same name.
            .RowCount = 0
            .ColumnCount = 0
            ' No Refresh here: Mono's grid would paint from its old horizontal scroll column and fail.
            'Für DGV
            .RowTemplate.Height = 34 'bei 20 minimal kleinste Spaltenhöhe für Bilder
            ' C0 is hidden, but it still takes the first value of each Rows.Add call, so it must
            ' stay in first place.
            .Columns.Add("C0", "")
            .Columns("C0").Visible = False
            .Columns.Add("C1", sLX_DGV_OrderList_Columns(1))
            .Columns("C1").Width = iOrderList_ColWidth(1)
            .Columns("C1").MinimumWidth = 40
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If bOrderList_ColVisible(1) = False Then .Columns("C1").Visible = False
            .Columns.Add("C2", sLX_DGV_OrderList_Columns(2))
            .Columns("C2").Width = iOrderList_ColWidth(2)
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns.Add("C15", sLX_DGV_OrderList_Columns(15))
            .Columns("C15").Width = iOrderList_ColWidth(15)
            .Columns("C15").MinimumWidth = 40
            .Columns("C15").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If bOrderList_ColVisible(15) = False Then .Columns("C15").Visible = False
            .Columns.Add("C3", "")  'C.SFP_UP_Typ
            .Columns("C3").Visible = False
            .Columns.Add("C4", "")      'C.SFP_UP_No
            .Columns("C4").Visible = False
            .Columns.Add("C6", "")      'C.Profil_Größe
            .Columns("C6").Visible = False
            .Columns.Add("C7", "")      'C.Profil_ID
            .Columns("C7").Visible = False
            .Columns.Add("C8", sLX_DGV_OrderList_Columns(8))
            .Columns("C8").Width = iOrderList_ColWidth(8)
            .Columns("C8").MinimumWidth = 40
            .Columns("C8").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If bOrderList_ColVisible(8) = False Then .Columns("C8").Visible = False
            ' The unit goes either into the header or into every cell, never into both. When
            ' bOrderList_ColUnitVisible is True, the header stays bare and the row loop appends
            ' the unit to each cell instead.
            If bOrderList_ColUnitVisible(9) = True Then
                sColUnit = sLX_DGV_OrderList_Columns(9)
            Else
                sColUnit = sLX_DGV_OrderList_Columns(9) & " [" & sUnit_Length & "]"
            End If
            .Columns.Add("C9", sColUnit)       'C.Profil_Länge Teilelänge
            .Columns("C9").Width = iOrderList_ColWidth(9)
            .Columns("C9").MinimumWidth = 40
            .Columns("C9").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bOrderList_ColUnitVisible(10) = True Then
                sColUnit = sLX_DGV_OrderList_Columns(10)
            Else
                sColUnit = sLX_DGV_OrderList_Columns(10) & " [" & sUnit_Mass & "]"
            End If
            .Columns.Add("C10", sColUnit)       'C.Profil_Gewicht
            .Columns("C10").Width = iOrderList_ColWidth(10)
            .Columns("C10").MinimumWidth = 40
            .Columns("C10").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bOrderList_ColVisible(10) = False Then .Columns("C10").Visible = False
            .Columns.Add("C11", "")  'Original-Stück-Nummer!
            .Columns("C11").Visible = False
            If bOrderList_ColUnitVisible(12) = True Then
                sColUnit = sLX_DGV_OrderList_Columns(12)
            Else
                sColUnit = sLX_DGV_OrderList_Columns(12) & " [" & sUnit_Mass & "]"
            End If
            .Columns.Add("C12", sColUnit)       'Gesamtgewicht der Sorte in KG bzw. Stück (4-stellig)
            .Columns("C12").Width = iOrderList_ColWidth(12)
            .Columns("C12").MinimumWidth = 40
            .Columns("C12").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bOrderList_ColVisible(12) = False Then .Columns("C12").Visible = False
            If bOrderList_ColUnitVisible(13) = True Then
                sColUnit = sLX_DGV_OrderList_Columns(13)
            Else
                ' sCurrencyField(iCurrencyPointer, 1) supplies the currency label. After a
                ' currency change, Button_General_Click rebuilds the grid, so the header follows
                ' the new currency.
                sColUnit = sLX_DGV_OrderList_Columns(13) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
            End If
            .Columns.Add("C13", sColUnit)       'Preis pro Einheit Gewicht bzw. Stück (4-stellig)
            .Columns("C13").Width = iOrderList_ColWidth(13)
            .Columns("C13").MinimumWidth = 50
            .Columns("C13").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bOrderList_ColVisible(13) = False Then .Columns("C13").Visible = False
            If bOrderList_ColUnitVisible(14) = True Then
                sColUnit = sLX_DGV_OrderList_Columns(14)
            Else
                sColUnit = sLX_DGV_OrderList_Columns(14) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
            End If
            .Columns.Add("C14", sColUnit)       'Gesamtpreis der Sorte
            .Columns("C14").Width = iOrderList_ColWidth(14)
            .Columns("C14").MinimumWidth = 50
            .Columns("C14").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bOrderList_ColVisible(14) = False Then .Columns("C14").Visible = False
            '2015_06_09 Alternative für Profil- und Flächenberechnungsart Stückzahl mit Prozent Ausschuss
            Select Case iCutCalcMode
                Case 4
                    .Columns.Add("C16", sLX_DGV_OrderList_Columns(16))
                    .Columns.Add("C17", sLX_DGV_OrderList_Columns(17))
                Case Else
                    .Columns.Add("C16", sLX_DGV_OrderList_Columns(19))
                    .Columns.Add("C17", sLX_DGV_OrderList_Columns(20))
            End Select

            .Columns("C16").Width = iOrderList_ColWidth(16)
            .Columns("C16").MinimumWidth = 160
            .Columns("C16").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If bOrderList_ColVisible(16) = False Then .Columns("C16").Visible = False
            .Columns("C17").Width = iOrderList_ColWidth(17)
            .Columns("C17").MinimumWidth = 160
            .Columns("C17").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' A hidden C16 also hides C17. The flag is written back into the shared
            ' bOrderList_ColVisible array, so the change outlasts this call.
            If bOrderList_ColVisible(16) = False Then bOrderList_ColVisible(17) = False
            If bOrderList_ColVisible(17) = False Then .Columns("C17").Visible = False
            ' C18 to C20 are hidden holders. Rows.Add fills C18 with sSYSALIO_OrderList(i, 18).
            For i As Integer = 18 To 20 'Initialisierung unsichtbarer Var.-Spalten
                .Columns.Add("C" & i.ToString, "")
                .Columns("C" & i.ToString).Visible = False
            Next
            ' The image column is created here but only inserted after all rows exist. This keeps
            ' the Rows.Add value lists below free of an image value.
            Dim Col5 As DataGridViewImageColumn = New DataGridViewImageColumn
            Col5.Name = "C5"
            Col5.HeaderText = ""
            Col5.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            ' Warenkorb mit Inhalt Füllen
            For i As Integer = 1 To iOrderList_Count
                ' Row numbers are zero-padded to the length of the count. With 125 entries, i = 7
                ' gives "00" & "7" = "007", so the numbers sort correctly as text.
                sSYSALIO_OrderList(i, 1) = sOrderList_C1.Substring(0, iOrderList_Count.ToString.Length - i.ToString.Length) & i.ToString
                '2015_06_10 Call Price/Mass Actualizer
                Mass_Price_Actualizer(4, i)
                ' Val only accepts a dot as the decimal separator, so commas are turned into dots
                ' first: "1,5" becomes "1.5" and adds 1.5. Without the Replace, it would stop at
                ' the comma and add 1.
                dOrderList_Summe_mG += Val(Replace(sSYSALIO_OrderList(i, 12), ",", ".")) 'Teilmenge addieren
                dOrderList_Summe_GP += Val(Replace(sSYSALIO_OrderList(i, 14), ",", ".")) 'Gesamtpreis addieren
                'Ab hier für Spaltenweise Rechtsbündigkeit
                dDummi = Floor(Val(sSYSALIO_OrderList(i, 2))) : sLen_Dummi = dDummi.ToString
                sCellText_OL(2) = sDummi.Substring(0, iLen_Dummi - sLen_Dummi.Length) & sSYSALIO_OrderList(i, 2)
                dDummi = Floor(Val(sSYSALIO_OrderList(i, 9))) : sLen_Dummi = dDummi.ToString
                sCellText_OL(9) = sDummi.Substring(0, iLen_Dummi - sLen_Dummi.Length) & sSYSALIO_OrderList(i, 9)
                If bOrderList_ColUnitVisible(9) = True Then sCellText_OL(9) = sCellText_OL(9) & " " & sUnit_Length
                dDummi = Floor(Val(sSYSALIO_OrderList(i, 10))) : sLen_Dummi = dDummi.ToString
                sCellText_OL(10) = sDummi.Substring(0, iLen_Dummi - sLen_Dummi.Length) & sSYSALIO_OrderList(i, 10)
                If bOrderList_ColUnitVisible(10) = True Then sCellText_OL(10) = sCellText_OL(10) & " " & sUnit_Mass
                dDummi = Floor(Val(sSYSALIO_OrderList(i, 12))) : sLen_Dummi = dDummi.ToString
                sCellText_OL(12) = sDummi.Substring(0, iLen_Dummi - sLen_Dummi.Length) & sSYSALIO_OrderList(i, 12)
                If bOrderList_ColUnitVisible(12) = True Then sCellText_OL(12) = sCellText_OL(12) & " " & sUnit_Mass
                dDummi = Floor(Val(sSYSALIO_OrderList(i, 13))) : sLen_Dummi = dDummi.ToString
                sCellText_OL(13) = sDummi.Substring(0, iLen_Dummi - sLen_Dummi.Length) & sSYSALIO_OrderList(i, 13)
                If bOrderList_ColUnitVisible(13) = True Then sCellText_OL(13) = sCellText_OL(13) & " " & sCurrencyField(iCurrencyPointer, 1)
                dDummi = Floor(Val(sSYSALIO_OrderList(i, 14))) : sLen_Dummi = dDummi.ToString
                sCellText_OL(14) = sDummi.Substring(0, iLen_Dummi - sLen_Dummi.Length) & sSYSALIO_OrderList(i, 14)
                If bOrderList_ColUnitVisible(14) = True Then sCellText_OL(14) = sCellText_OL(14) & " " & sCurrencyField(iCurrencyPointer, 1)
                '2015_06_17 Bezeichnungsschlüssel
                Select Case sSYSALIO_OrderList(i, 3)
                    Case Is = "2" 'Stahlprofil
                        sProf_Bez_K = sSProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), 1)
                        sProf_Bez_No = sSProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), iSProfil_BezK_No(Val(sSYSALIO_OrderList(i, 4))))
                        sProf_Bez = Replace(sSYSALIO_OrderList(i, 8), sProf_Bez_K, sProf_Bez_No)
                    Case Is = "4" 'Kunststoffprofil
                        sProf_Bez_K = sCProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), 1)
                        sProf_Bez_No = sCProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), iCProfil_BezK_No(Val(sSYSALIO_OrderList(i, 4))))
                        sProf_Bez = Replace(sSYSALIO_OrderList(i, 8), sProf_Bez_K, sProf_Bez_No)
                    Case Is = "7" 'Vakuumprofil
                        sProf_Bez_K = sVAProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), 1)
                        sProf_Bez_No = sVAProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), iVAProfil_BezK_No(Val(sSYSALIO_OrderList(i, 4))))
                        sProf_Bez = Replace(sSYSALIO_OrderList(i, 8), sProf_Bez_K, sProf_Bez_No)
                    Case Is = "8" 'Aluminiumprofil
                        sProf_Bez_K = sAluProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), 1)
                        sProf_Bez_No = sAluProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), iAluProfil_BezK_No(Val(sSYSALIO_OrderList(i, 4))))
                        sProf_Bez = Replace(sSYSALIO_OrderList(i, 8), sProf_Bez_K, sProf_Bez_No)
                    Case Is = "9" 'Brass Profil
                        sProf_Bez_K = sBrassProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), 1)
                        sProf_Bez_No = sBrassProfil_BezK(Val(sSYSALIO_OrderList(i, 4)), iBrassProfil_BezK_No(Val(sSYSALIO_OrderList(i, 4))))
                        sProf_Bez = Replace(sSYSALIO_OrderList(i, 8), sProf_Bez_K, sProf_Bez_No)
                    Case Else
                        sProf_Bez = sSYSALIO_OrderList(i, 8)  'Sonst
                End Select
                ' Empty or Nothing entries are replaced by "-" in sSYSALIO_OrderList itself, not only
                ' in the grid.
                If sSYSALIO_OrderList(i, 17) = Nothing Or sSYSALIO_OrderList(i, 17) = "" Then sSYSALIO_OrderList(i, 17) = "-" '2020_10_21
                If sSYSALIO_OrderList(i, 18) = Nothing Or sSYSALIO_OrderList(i, 18) = "" Then sSYSALIO_OrderList(i, 18) = "-" '2020_10_21
                ' Values are placed by column position, not by name, so the 18 values fill C0, C1,
                ' C2, C15, C3, C4, C6, C7, C8, C9 … C14, C16, C17, C18 in the order the columns
                ' were added above. C15 sits fourth and so takes sSYSALIO_OrderList(i, 15); adding,
                ' removing or reordering a column shifts every later value.
                .Rows.Add(sSYSALIO_OrderList(i, 0), sSYSALIO_OrderList(i, 1), sCellText_OL(2), sSYSALIO_OrderList(i, 15), sSYSALIO_OrderList(i, 3), sSYSALIO_OrderList(i, 5), sSYSALIO_OrderList(i, 6), sSYSALIO_OrderList(i, 7), sProf_Bez, sCellText_OL(9), sCellText_OL(10), sSYSALIO_OrderList(i, 11), sCellText_OL(12), sCellText_OL(13), sCellText_OL(14), sSYSALIO_OrderList(i, 16), sSYSALIO_OrderList(i, 17), sSYSALIO_OrderList(i, 18))
                ' Grid rows are zero-based while entries start at 1, hence i - 1. Entries marked
                ' "XXXXX" in column 11 get the red style from DGC_CC1, and "YYYYY" gets the yellow
                ' style from DGC_CC2. Only visible cells among C9, C16 and C17 are styled.
                If sSYSALIO_OrderList(i, 11) = "XXXXX" Then 'Cuts - 2015_06_09
                    If .Columns("C9").Visible Then .Item("C9", i - 1).Selected = True : .Item("C9", i - 1).Style = DGC_CC1
                    If .Columns("C16").Visible Then .Item("C16", i - 1).Selected = True : .Item("C16", i - 1).Style = DGC_CC1
                    If .Columns("C17").Visible Then .Item("C17", i - 1).Selected = True : .Item("C17", i - 1).Style = DGC_CC1
                ElseIf sSYSALIO_OrderList(i, 11) = "YYYYY" Then 'Remark() - 2020_10_21
                    If .Columns("C9").Visible Then .Item("C9", i - 1).Selected = True : .Item("C9", i - 1).Style = DGC_CC2
                    If .Columns("C16").Visible Then .Item("C16", i - 1).Selected = True : .Item("C16", i - 1).Style = DGC_CC2
                    If .Columns("C17").Visible Then .Item("C17", i - 1).Selected = True : .Item("C17", i - 1).Style = DGC_CC2
                End If
            Next
            'Zeige Summe_mG am Ende des Warenkorbs
            If iOrderList_Count >= 1 Then
                ' The totals are kept in sCellText_OL slots 22 and 24 because
                ' DGV_OrderList_ShowSum reads them from there. The mass total is shown with three
                ' decimals and the price total with two.
                sCellText_OL(22) = dOrderList_Summe_mG.ToString("f3")
                If bOrderList_ColUnitVisible(12) Then sCellText_OL(22) = dOrderList_Summe_mG.ToString("f3") & " " & sUnit_Mass
                sCellText_OL(24) = dOrderList_Summe_GP.ToString("f2")
                If bOrderList_ColUnitVisible(14) Then sCellText_OL(24) = dOrderList_Summe_GP.ToString("f2") & " " & sCurrencyField(iCurrencyPointer, 1)
                ' Inserting at index 5 puts the image column after C0, C1, C2, C15 and C3, just
                ' before C4. The CellFormatting handler looks for column index 5, so both places
                ' must change together. An empty order list never gets this column.
                .Columns.Insert(5, Col5)
                If bOrderList_ColVisible(5) = False Then .Columns("C5").Visible = False
                ' The totals row is skipped while bOrderList_DGVColHeadClick is set, even if sums
                ' are enabled.
                If bOrderList_ShowSum = True And bOrderList_DGVColHeadClick = False Then
                    DGV_OrderList_ShowSum()
                End If
            End If
        End With
    End Sub

    ' SUM anzeigen in DGV OrderList
    Private Sub DGV_OrderList_ShowSum()
        ' Adds one bold totals row below the data rows. It must run after C5 has been inserted,
        ' because its values are placed by column position.
        With DataGridView_OrderList
            Dim dgcs_Summe As New DataGridViewCellStyle()
            dgcs_Summe.Font = New Font(DefaultFont, FontStyle.Bold)
            If .Columns("C12").Visible Or .Columns("C14").Visible Then 'Zeige Summe
                ' With C5 at index 5, the positions map as follows: "∑:" lands in C1, "201" lands
                ' in C4, the mass total lands in C12 and the price total lands in C14. "201" is
                ' inside the range CellFormatting checks, so this row also gets a P_Bitmap image.
                .Rows.Add(" ", "∑:", " ", " ", " ", " ", "201", " ", " ", " ", " ", " ", " ", sCellText_OL(22), " ", sCellText_OL(24), " ")
                ' Data rows occupy indexes 0 to iOrderList_Count - 1, so the new totals row has
                ' index iOrderList_Count.
                If .Columns("C1").Visible Then .Item("C1", iOrderList_Count).Selected = True : .Item("C1", iOrderList_Count).Style = dgcs_Summe
            End If
            If .Columns("C12").Visible Then
                .Item("C12", iOrderList_Count).Selected = True
                .Item("C12", iOrderList_Count).Style = dgcs_Summe
            End If
            If .Columns("C14").Visible Then
                .Item("C14", iOrderList_Count).Selected = True
                .Item("C14", iOrderList_Count).Style = dgcs_Summe
            End If
            ' Scrolls the grid back to the first row and the visible column with the lowest index.
            ' Hidden columns cannot be the displayed cell.
            For i As Integer = 0 To .Columns.Count
                If .Columns.Item(i).Visible = True Then 'sichtbare Spalte mit kleinstem Index
                    If .Rows.Count > 0 Then .FirstDisplayedCell = CType(.Rows(0).Cells(i), DataGridViewCell)
                    Exit For
                End If
            Next
            If .Rows.Count > 0 Then .Rows(0).Selected = True 'Markiere erste, evt. auch unsichtbare Zeile
        End With
    End Sub

    ' Bild einsetzen DGV Orderlist
    Private Sub DataGridView_OrderList_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView_OrderList.CellFormatting
        ' Row index -1 is the header row, which has no C4 value to look up.
        If e.RowIndex > -1 Then 'Nicht die colHeader-Zeile / Wichtig, da Value = ""
            ' Index 5 is where Fill_DGV_OrderList inserts the C5 image column. The image itself is
            ' never stored in the cells; it is supplied each time a cell is painted.
            If e.ColumnIndex = 5 Then  'wird in Fill_DGV_OrderList() in diese Spalte eingesetzt
                ' The bounds are compared as text, not as numbers, so a C4 value counts as in
                ' range by character order. Anything outside that range shows EmptyBitmap.
                If DataGridView_OrderList.Rows(e.RowIndex).Cells("C4").Value >= "0" AndAlso DataGridView_OrderList.Rows(e.RowIndex).Cells("C4").Value <= "999" Then
                    e.Value = P_Bitmap(DataGridView_OrderList.Rows(e.RowIndex).Cells("C4").Value)
                Else
                    e.Value = EmptyBitmap
                End If
            End If
        End If
    End Sub

    'Button General Settings
    Private Sub Button_General_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_General.Click
        ' Settings Form anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        ' The currency pointer is saved before the dialog, so a change made in the dialog can be
        ' detected afterwards. The language is compared against sLangOld instead.
        iCurrencyPointer_Old = iCurrencyPointer
        frm_sysalio_settings.ShowDialog()
        ' Everything below is reloaded only when the language or currency actually changed. Units
        ' and type names are loaded first, then the four grids are refilled, with the order list
        ' last so its totals use the refreshed prices.
        If sLanguage <> sLangOld Or iCurrencyPointer <> iCurrencyPointer_Old Then
            '2023-09-20
            Language_Set() 'Menüs neu aufbauen
            Units_BasicPrice_Load() 'Kosten, Preiseinheiten
            '2023-11-23
            Units_Length_Load()
            Units_Area_Load()
            Units_Volume_Load()
            Units_Mass_Load() 'Namen je Sprache
            '2022-10-30
            Technical_Values_Load()
            VF_Types_Load() 'Verwendungszweck-Profile
            AreaCalc_Types_Load() 'Berechnungsarten
            Fill_DGV_PartsList() 'DGV_PartList, Labels
            Fill_DGV_CutList() 'Neu füllen für Menge laut Struktur und Preise
            Fill_DGV_OffCutList() 'Neu füllen für Preise
            Fill_DGV_OrderList() 'Neu füllen als letzter wegen Summierungen
            '2021-04-13 Fixing software position
            Label_SW.Left = RadioButton_Help.Right + 20 'Software-Version
        End If
    End Sub

    'Button Exchange Rates
    Private Sub Button_ExchangeRates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ExchangeRates.Click
        ' Exchange Rates Form anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        frm_sysalio_exchange_rates.ShowDialog()
        ' The four grids are refilled in the same order as after a settings change, but only when
        ' the exchange-rate dialog reports a change.
        If bExchangeRates_Changed Then 'Preise mit den neuen Kursen
            Fill_DGV_PartsList()
            Fill_DGV_CutList()
            Fill_DGV_OffCutList()
            Fill_DGV_OrderList()
        End If
    End Sub

    'Button Standard Properties
    Private Sub Button_StandardProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_StandardProperties.Click
        ' Standard Properties Form anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        ' This dialog, like the other property and settings dialogs below, is blocked while
        ' bExpired is set.
        If bExpired = False Then
            frm_sysalio_standardprops.ShowDialog()
            '2023-06-01 Auf Sortenebene standardisiertes Profil einsetzen, wenn Rohteilmaß = 0.
            If bStdBar_Changed Then
                For i As Integer = 1 To iPartsList_Count
                    ' Parts whose column 5 value is below 1 after trimming, including blank
                    ' entries since Val("") is 0, get the first standardized profile type in
                    ' column 10.
                    If Val(Trim(sSYSALIO_PartsList(i, 5))) < 1 Then 'Rohteiloberfläche
                        sSYSALIO_PartsList(i, 10) = sStBar_Profil_Typ(1) 'Standardisiertes Profil einsetzen
                        bProjectChanged_Save = True
                        bProjectChanged_Calc = True
                    End If
                Next
                ' bProjectChanged_Save is not reset here, so the grids are also refilled when it
                ' was already set before this dialog.
                If bProjectChanged_Save Then
                    Fill_DGV_PartsList() 'DGV_PartList, Labels
                    Fill_DGV_CutList() 'Neu füllen für Menge laut Struktur und Preise
                    Fill_DGV_OffCutList() 'Neu füllen für Preise
                    Fill_DGV_OrderList() 'Neu füllen als letzter wegen Summierungen
                End If
            End If
            ' TB_Manager runs after every dialog call that is not blocked, whether or not anything
            ' changed.
            TB_Manager()
        End If
    End Sub

    ' Button Settings_SFP
    Private Sub Button_Settings_SFP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Settings_SFP.Click
        'Settings Hierarchie anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            ' Start mode 1 tells the shared SFP settings dialog how to open when launched from
            ' this button.
            iSettings_SFP_StartMode = 1
            frm_sysalio_settings_sfp.ShowDialog()
        End If
    End Sub

    'Button View Props_PartsList
    Private Sub Button_PropPartsList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PropPartsList.Click
        'View Properties Parts List anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            ' The same dialog frm_sysalio_viewprops is opened from four buttons; only iViewPropMode (1
            ' to 4) and, for the cut list, iViewProp_Ref differ.
            iViewPropMode = 1
            bViewProps_Start = True
            frm_sysalio_viewprops.ShowDialog()
        End If
    End Sub

    ' Button View Propertis_CutList
    Private Sub Button_PropCutList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PropCutList.Click
        'View Properties Cutliste anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            iViewPropMode = 2
            bViewProps_Start = True
            iViewProp_Ref = 1
            frm_sysalio_viewprops.ShowDialog()
            ' Applying cut-list view properties reruns the calculation through the Calc button
            ' handler, but only when the parts grid has rows. The handler receives this click's
            ' sender and arguments.
            If bViewProps_Apply And DataGridView_PartList.RowCount > 0 Then Button_Calc_Click(sender, e)
        End If
    End Sub

    ' Button View Propertis_OffCutList
    Private Sub Button_PropOffcutList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PropOffcutList.Click
        'View Properties Offcutliste anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            iViewPropMode = 3
            bViewProps_Start = True
            ' Mode 3 selects the offcut-list view in the shared dialog.
            frm_sysalio_viewprops.ShowDialog()
        End If
    End Sub

    ' Button View Propertis_OrderList
    Private Sub Button_PropOrderList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PropOrderList.Click
        'View Properties Warenkorb anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            iViewPropMode = 4
            bViewProps_Start = True
            ' Mode 4 selects the order-list view in the shared dialog.
            frm_sysalio_viewprops.ShowDialog()
        End If
    End Sub

    ' Button Hilfe
    Private Sub Button_Handbook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Handbook.Click
        ' Hilfe anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        ' The help file is shown by BASIC_ShowHelpFile.
        BASIC_ShowHelpFile()
    End Sub

    ' Button SelectEdition
    Private Sub Button_SelectEdition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SelectEdition.Click
        Button_Focus.Focus() 'Delete focus from Button
        Form_SYSALIO_SelectEdition.ShowDialog()
        ' XHideActivate runs only when the edition dialog leaves bRegSuccess set to True.
        If bRegSuccess = True Then XHideActivate() '2024_02_20
    End Sub

    ' Button EULA
    Private Sub Button_EULA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_EULA.Click
        ' Endbenutzerlizenz (EULA) anzeigen
        Button_Focus.Focus() '2020-06-26 Delete focus from Button
        ' The licence text is shown by BASIC_ShowLicenseText, with no expiry check, unlike the
        ' settings dialogs.
        BASIC_ShowLicenseText()
    End Sub

End Class
