''' <summary>
''' Shows one selected profile family as a grid of geometry rows by material columns, where each
''' check box mirrors field 16 of a type record, and writes the edited states back into that
''' family's shared arrays. Load copies the family chosen by sHAuswahl and iAuswahl into the shared
''' two-dimensional sSFP_DGV_Field, whose row 0 holds column headers and column 0 holds row labels.
''' Fill_DGV_CheckBoxes then builds the grid from that table. Clicking a cell writes "0" or "5" into
''' it and enables Apply. Apply asks for confirmation, maps each cell back to its type record and
''' calls the family's save routine, while Cancel only clears bSFP_DataChanged before closing.
''' Toggling the favourites box rebuilds the grid from sSFP_DGV_Field, so edits not yet applied
''' survive the rebuild.
''' </summary>
Public Class frm_sysalio_sfp_editor

    ''' <summary>
    ''' The order matters: sSFP_DGV_Field, iSFP_TypAnz and iSFP_MatAnz must be filled by the Select
    ''' Case before Fill_DGV_CheckBoxes reads them. Apply starts disabled and bSFP_DataChanged
    ''' starts False, so a form closed without any cell edit reports no change.
    ''' </summary>
    Private Sub frm_sysalio_sfp_editor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '--- Aufbau Fenster
        If iASM_Other(1) = 1 Then
            ' The form's AutoScaleMode is replaced only when iASM_Other(1) equals 1, and the value
            ' comes from iASM_Other(0).
            Me.AutoScaleMode = iASM_Other(0)
        End If

        '--- Variablen initialisieren
        bSFP_DataChanged = False

        '--- Button disable
        Button_Apply.Enabled = False

        '--- Buttons ganz nach rechts
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        ' Two 116-pixel buttons with a 6-pixel gap and a 10-pixel right margin. With
        ' ClientSize.Width 800, Apply.Left is 552 and ends at 668, and Cancel.Left is 674 and ends
        ' at 790, leaving 10 pixels to the edge. Resize repeats the same arithmetic.
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        Dim myControl As System.Windows.Forms.Control
        ' Each Button in the button bar gets the same flat colours and a 1-pixel border. Controls
        ' outside Panel_Buttonbar keep their designer look.
        For Each myControl In Me.Panel_Buttonbar.Controls
            If TypeOf (myControl) Is Button Then
                CType(myControl, Button).BackColor = Button_BG_Color
                CType(myControl, Button).FlatStyle = FlatStyle.Flat
                CType(myControl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(myControl, Button).FlatAppearance.BorderSize = 1
                CType(myControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(myControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next myControl

        ' A second pass gives every CheckBox in the bar, including CheckBox_ShowFavs, the same
        ' flat styling as the buttons.
        For Each myControl In Me.Panel_Buttonbar.Controls
            If TypeOf (myControl) Is CheckBox Then
                CType(myControl, CheckBox).BackColor = Button_BG_Color
                CType(myControl, CheckBox).FlatStyle = FlatStyle.Flat
                CType(myControl, CheckBox).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(myControl, CheckBox).FlatAppearance.BorderSize = 1
                CType(myControl, CheckBox).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(myControl, CheckBox).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next myControl

        '--- Sprachfelder belegen
        Call Language_Set()

        '--- CheckBox ShowFavs

        RemoveHandler CheckBox_ShowFavs.CheckedChanged, AddressOf CheckBox_ShowFavs_CheckedChanged
        ' The handler is detached while the saved state is copied in. Otherwise CheckedChanged
        ' would run and call Fill_DGV_CheckBoxes before the Select Case below has filled
        ' sSFP_DGV_Field and the counts.
        CheckBox_ShowFavs.Checked = bSFP_ShowFavs
        AddHandler CheckBox_ShowFavs.CheckedChanged, AddressOf CheckBox_ShowFavs_CheckedChanged
        ' This is kept in step with CheckedChanged, so the box's background reflects whether
        ' favourites are shown.
        CheckBox_ShowFavs.UseVisualStyleBackColor = Not bSFP_ShowFavs

        '--- Auswahl Info zeichnem
        Select Case Val(sHAuswahl)
            ' Each family branch fills the same shared table. Any other sHAuswahl matches no
            ' branch, so the sSFP_* fields keep whatever they held before and the grid is built
            ' from those values. Row 0 gets the material headers, column 0 gets the geometry
            ' labels, and cell (i, n) gets field 16 of the type record.
            Case 2
                Label_Auswahl_lnfo.Text = sSProfil_Bez(iAuswahl, iLanguage)

                iSFP_TypAnz = iSProfil_TypAnz(iAuswahl)
                iSFP_MatAnz = iSProfil_MatAnz(iAuswahl)

                ' The header row is rebuilt on every pass of i and gives the same text each time.
                ' With iSFP_TypAnz of 0 the loop does not run, and neither headers nor cells are
                ' written.
                For i = 1 To iSFP_TypAnz
                    sSFP_DGV_Field(i, 0) = sSProfil_GeoData(iAuswahl, i, 0)
                    For n = 1 To iSFP_MatAnz
                        sSFP_DGV_Field(0, n) = sSProfil_Mat(iAuswahl, n, 2)
                        ' A header joins up to three lines. Parts 3 and 4 are appended on new
                        ' lines only when they are not the placeholder "-", so a material whose
                        ' parts 2, 3 and 4 are "A", "-" and "C" becomes "A" and "C" on two lines.
                        If sSProfil_Mat(iAuswahl, n, 3) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sSProfil_Mat(iAuswahl, n, 3)
                        If sSProfil_Mat(iAuswahl, n, 4) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sSProfil_Mat(iAuswahl, n, 4)
                        ' The type records of one profile are laid out row by row, iSFP_MatAnz per
                        ' geometry. With iSFP_MatAnz 3, geometry i=2 and material n=1 give index
                        ' (2-1)*3+1 = 4. Apply uses the same formula, so the two must stay
                        ' identical.
                        iSFP_TypIndex = Int((i - 1) * iSFP_MatAnz + n)
                        ' The raw text of field 16 is copied unchanged. Fill_DGV_CheckBoxes
                        ' decides from it whether a cell is checked or highlighted.
                        sSFP_DGV_Field(i, n) = sSProfil_Typ(iAuswahl, iSFP_TypIndex, 16)
                    Next n
                Next

            ' The same mapping as case 2, applied to the sCProfil arrays.
            Case 4
                Label_Auswahl_lnfo.Text = sCProfil_Bez(iAuswahl, iLanguage)

                iSFP_MatAnz = iCProfil_MatAnz(iAuswahl)
                iSFP_TypAnz = iCProfil_TypAnz(iAuswahl)

                For i = 1 To iSFP_TypAnz
                    sSFP_DGV_Field(i, 0) = sCProfil_GeoData(iAuswahl, i, 0)
                    For n = 1 To iSFP_MatAnz
                        sSFP_DGV_Field(0, n) = sCProfil_Mat(iAuswahl, n, 2)
                        If sCProfil_Mat(iAuswahl, n, 3) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sCProfil_Mat(iAuswahl, n, 3)
                        If sCProfil_Mat(iAuswahl, n, 4) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sCProfil_Mat(iAuswahl, n, 4)
                        iSFP_TypIndex = Int((i - 1) * iSFP_MatAnz + n)
                        sSFP_DGV_Field(i, n) = sCProfil_Typ(iAuswahl, iSFP_TypIndex, 16)
                    Next n
                Next

            ' The same mapping as case 2, applied to the sVAProfil arrays.
            Case 7
                Label_Auswahl_lnfo.Text = sVAProfil_Bez(iAuswahl, iLanguage)

                iSFP_MatAnz = iVAProfil_MatAnz(iAuswahl)
                iSFP_TypAnz = iVAProfil_TypAnz(iAuswahl)

                For i = 1 To iSFP_TypAnz
                    sSFP_DGV_Field(i, 0) = sVAProfil_GeoData(iAuswahl, i, 0)
                    For n = 1 To iSFP_MatAnz
                        sSFP_DGV_Field(0, n) = sVAProfil_Mat(iAuswahl, n, 2)
                        If sVAProfil_Mat(iAuswahl, n, 3) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sVAProfil_Mat(iAuswahl, n, 3)
                        If sVAProfil_Mat(iAuswahl, n, 4) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sVAProfil_Mat(iAuswahl, n, 4)
                        iSFP_TypIndex = Int((i - 1) * iSFP_MatAnz + n)
                        sSFP_DGV_Field(i, n) = sVAProfil_Typ(iAuswahl, iSFP_TypIndex, 16)
                    Next n
                Next
            ' The same mapping as case 2, applied to the sAluProfil arrays.
            Case 8
                Label_Auswahl_lnfo.Text = sAluProfil_Bez(iAuswahl, iLanguage)

                iSFP_MatAnz = iAluProfil_MatAnz(iAuswahl)
                iSFP_TypAnz = iAluProfil_TypAnz(iAuswahl)

                For i = 1 To iSFP_TypAnz
                    sSFP_DGV_Field(i, 0) = sAluProfil_GeoData(iAuswahl, i, 0)
                    For n = 1 To iSFP_MatAnz
                        sSFP_DGV_Field(0, n) = sAluProfil_Mat(iAuswahl, n, 2)
                        If sAluProfil_Mat(iAuswahl, n, 3) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sAluProfil_Mat(iAuswahl, n, 3)
                        If sAluProfil_Mat(iAuswahl, n, 4) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sAluProfil_Mat(iAuswahl, n, 4)
                        iSFP_TypIndex = Int((i - 1) * iSFP_MatAnz + n)
                        sSFP_DGV_Field(i, n) = sAluProfil_Typ(iAuswahl, iSFP_TypIndex, 16)
                    Next n
                Next
            ' The same mapping as case 2, applied to the sBrassProfil arrays.
            Case 9
                Label_Auswahl_lnfo.Text = sBrassProfil_Bez(iAuswahl, iLanguage)

                iSFP_MatAnz = iBrassProfil_MatAnz(iAuswahl)
                iSFP_TypAnz = iBrassProfil_TypAnz(iAuswahl)

                For i = 1 To iSFP_TypAnz
                    sSFP_DGV_Field(i, 0) = sBrassProfil_GeoData(iAuswahl, i, 0)
                    For n = 1 To iSFP_MatAnz
                        sSFP_DGV_Field(0, n) = sBrassProfil_Mat(iAuswahl, n, 2)
                        If sBrassProfil_Mat(iAuswahl, n, 3) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sBrassProfil_Mat(iAuswahl, n, 3)
                        If sBrassProfil_Mat(iAuswahl, n, 4) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sBrassProfil_Mat(iAuswahl, n, 4)
                        iSFP_TypIndex = Int((i - 1) * iSFP_MatAnz + n)
                        sSFP_DGV_Field(i, n) = sBrassProfil_Typ(iAuswahl, iSFP_TypIndex, 16)
                    Next n
                Next
            ' The sDW arrays have no profile dimension, so iAuswahl is not used here and the index
            ' formula runs directly on sDW_Typ.
            Case 99
                Label_Auswahl_lnfo.Text = sDW_Bez

                iSFP_MatAnz = iDW_MatAnz
                iSFP_TypAnz = iDW_TypAnz

                For i = 1 To iSFP_TypAnz
                    sSFP_DGV_Field(i, 0) = sDW_GeoData(i, 0)
                    For n = 1 To iSFP_MatAnz
                        sSFP_DGV_Field(0, n) = sDW_Mat(n, 2)
                        If sDW_Mat(n, 3) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sDW_Mat(n, 3)
                        If sDW_Mat(n, 4) <> "-" Then sSFP_DGV_Field(0, n) = sSFP_DGV_Field(0, n) + vbCrLf + sDW_Mat(n, 4)
                        iSFP_TypIndex = Int((i - 1) * iSFP_MatAnz + n)
                        sSFP_DGV_Field(i, n) = sDW_Typ(iSFP_TypIndex, 16)
                    Next n
                Next
        End Select

        '--- DVG Aufbauen + Belegen
        Call Fill_DGV_CheckBoxes()

        '--- Tabstopp-Sorter
        Dim TS As New TabStopSorter(Me, Nothing)

        '--- focus auf unsichtbaren Dummy-Button setzen
        Button_Focus.Focus()

        ' Mono scales the controls after the first Resize has placed them, which pushes the button
        ' bar out of the window; laying them out once more here puts it back.
        frm_sysalio_sfp_editor_Resize(Me, EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Lays out all panels from the client size. Load calls it once more explicitly after building
    ''' the grid.
    ''' </summary>
    Private Sub frm_sysalio_sfp_editor_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        ' Moving the dummy button 100 pixels past the right edge keeps it out of view while it can
        ' still take the focus that Load and the click handlers give it.
        Button_Focus.Left = Me.ClientSize.Width + 100

        Panel_Head.Width = Me.ClientSize.Width

        Panel_DGV.Width = Me.ClientSize.Width
        ' 84 pixels are reserved for the head panel and the button bar. At ClientSize.Height 600
        ' the grid panel is 516 tall and the button bar starts at 556, leaving it 44 pixels.
        Panel_DGV.Height = Me.ClientSize.Height - 84

        Panel_Buttonbar.Width = Me.ClientSize.Width
        Panel_Buttonbar.Top = Me.ClientSize.Height - 44

        ' The same right-aligned positions as in Load, recomputed so the buttons follow a width
        ' change.
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        Panel_Auswahl_Info.Width = Panel_DGV.Width - 20
        Label_Auswahl_lnfo.Width = Panel_Auswahl_Info.Width - 4
        Label_Auswahl_Info_Bottom.Width = Panel_Auswahl_Info.Width

        ' The grid is inset 20 pixels in width and 50 pixels in height inside Panel_DGV, which
        ' leaves room above it for the selection info panel.
        DataGridView_CheckBoxes.Width = Panel_DGV.Width - 20
        DataGridView_CheckBoxes.Height = Panel_DGV.Height - 50

    End Sub

    ''' <summary>
    ''' Fills captions from the shared language tables. The indices pick entries from sLX_General
    ''' and sLX_ProfilEditor.
    ''' </summary>
    Private Sub Language_Set()

        Me.Text = sLX_General(1)

        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)

        CheckBox_ShowFavs.Text = sLX_ProfilEditor(11)

        Label_Head.Text = sLX_ProfilEditor(10)
        Label_Info.Text = sLX_ProfilEditor(18)

    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid from sSFP_DGV_Field, iSFP_TypAnz and iSFP_MatAnz. Rows and columns
    ''' are cleared first, so a repeated call from CheckedChanged does not add duplicate columns.
    ''' </summary>
    Private Sub Fill_DGV_CheckBoxes()

        Dim DGV_Text As DataGridViewTextBoxCell
        Dim DGV_CheckBox As DataGridViewCheckBoxCell
        Dim DGV_Row As DataGridViewRow

        Dim FavCellStyle As New DataGridViewCellStyle()
        ' Back colour and selection colour are the same yellow, so a highlighted cell keeps its
        ' colour while selected. One style object is shared by all highlighted cells.
        FavCellStyle.BackColor = Color.FromArgb(255, 216, 60)
        FavCellStyle.SelectionBackColor = Color.FromArgb(255, 216, 60)

        With DataGridView_CheckBoxes

            '--- MultiColumn-Listbox definieren + vorbereiten.          
            .RowCount = 0 'Zeilen 
            ' Setting ColumnCount to 0 also removes any rows, so the later Columns.Add calls start
            ' from an empty grid.
            .ColumnCount = 0  'Spalten-Anzahl 
            .Refresh()
            .RowTemplate.Height = 20

            '--- Spalten definieren
            .Columns.Add("C0", sLX_PartEdit(20))
            ' Column C0 holds the geometry labels from sSFP_DGV_Field(k, 0). It is the only text
            ' column, and the click handlers keep it read-only.
            .Columns("C0").MinimumWidth = 150
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C0").SortMode = DataGridViewColumnSortMode.NotSortable

            ' Columns C1 to C18 sit at grid column indices 1 to 18, matching the material index n
            ' in sSFP_DGV_Field. The click handlers rely on this when they use e.ColumnIndex
            ' directly as the field column. C1 is always visible.
            .Columns.Add("C1", sSFP_DGV_Field(0, 1))
            .Columns("C1").MinimumWidth = 40
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("C1").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C2", sSFP_DGV_Field(0, 2))
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Each further column is visible only when iSFP_MatAnz reaches its number. With
            ' iSFP_MatAnz 4, C1 to C4 show and C5 to C18 are hidden. The grid has at most 18
            ' material columns.
            If iSFP_MatAnz > 1 Then .Columns("C2").Visible = True Else .Columns("C2").Visible = False
            .Columns("C2").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C3", sSFP_DGV_Field(0, 3))
            .Columns("C3").MinimumWidth = 40
            .Columns("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 2 Then .Columns("C3").Visible = True Else .Columns("C3").Visible = False
            .Columns("C3").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C4", sSFP_DGV_Field(0, 4))
            .Columns("C4").MinimumWidth = 40
            .Columns("C4").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 3 Then .Columns("C4").Visible = True Else .Columns("C4").Visible = False
            .Columns("C4").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C5", sSFP_DGV_Field(0, 5))
            .Columns("C5").MinimumWidth = 40
            .Columns("C5").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 4 Then .Columns("C5").Visible = True Else .Columns("C5").Visible = False
            .Columns("C5").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C6", sSFP_DGV_Field(0, 6))
            .Columns("C6").MinimumWidth = 40
            .Columns("C6").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 5 Then .Columns("C6").Visible = True Else .Columns("C6").Visible = False
            .Columns("C6").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C7", sSFP_DGV_Field(0, 7))
            .Columns("C7").MinimumWidth = 40
            .Columns("C7").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 6 Then .Columns("C7").Visible = True Else .Columns("C7").Visible = False
            .Columns("C7").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C8", sSFP_DGV_Field(0, 8))
            .Columns("C8").MinimumWidth = 40
            .Columns("C8").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 7 Then .Columns("C8").Visible = True Else .Columns("C8").Visible = False
            .Columns("C8").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C9", sSFP_DGV_Field(0, 9))
            .Columns("C9").MinimumWidth = 40
            .Columns("C9").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 8 Then .Columns("C9").Visible = True Else .Columns("C9").Visible = False
            .Columns("C9").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C10", sSFP_DGV_Field(0, 10))
            .Columns("C10").MinimumWidth = 40
            .Columns("C10").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 9 Then .Columns("C10").Visible = True Else .Columns("C10").Visible = False
            .Columns("C10").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C11", sSFP_DGV_Field(0, 11))
            .Columns("C11").MinimumWidth = 40
            .Columns("C11").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 10 Then .Columns("C11").Visible = True Else .Columns("C11").Visible = False
            .Columns("C11").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C12", sSFP_DGV_Field(0, 12))
            .Columns("C12").MinimumWidth = 40
            .Columns("C12").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 11 Then .Columns("C12").Visible = True Else .Columns("C12").Visible = False
            .Columns("C12").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C13", sSFP_DGV_Field(0, 13))
            .Columns("C13").MinimumWidth = 40
            .Columns("C13").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 12 Then .Columns("C13").Visible = True Else .Columns("C13").Visible = False
            .Columns("C13").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C14", sSFP_DGV_Field(0, 14))
            .Columns("C14").MinimumWidth = 40
            .Columns("C14").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 13 Then .Columns("C14").Visible = True Else .Columns("C14").Visible = False
            .Columns("C14").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C15", sSFP_DGV_Field(0, 15))
            .Columns("C15").MinimumWidth = 40
            .Columns("C15").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 14 Then .Columns("C15").Visible = True Else .Columns("C15").Visible = False
            .Columns("C15").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C16", sSFP_DGV_Field(0, 16))
            .Columns("C16").MinimumWidth = 40
            .Columns("C16").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 15 Then .Columns("C16").Visible = True Else .Columns("C16").Visible = False
            .Columns("C16").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C17", sSFP_DGV_Field(0, 17))
            .Columns("C17").MinimumWidth = 40
            .Columns("C17").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 16 Then .Columns("C17").Visible = True Else .Columns("C17").Visible = False
            .Columns("C17").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns.Add("C18", sSFP_DGV_Field(0, 18))
            .Columns("C18").MinimumWidth = 40
            .Columns("C18").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If iSFP_MatAnz > 17 Then .Columns("C18").Visible = True Else .Columns("C18").Visible = False
            .Columns("C18").SortMode = DataGridViewColumnSortMode.NotSortable

            '--- Zeilen einfügen + Selection
            For Row = 1 To iSFP_TypAnz

                ' Each row gets one text cell and then exactly iSFP_MatAnz check box cells,
                ' filling C0 and the visible material columns in order.
                DGV_Row = New DataGridViewRow()

                DGV_Text = New DataGridViewTextBoxCell()
                DGV_Text.Value = sSFP_DGV_Field(Row, 0)
                DGV_Row.Cells.Add(DGV_Text)

                For n = 1 To iSFP_MatAnz
                    DGV_CheckBox = New DataGridViewCheckBoxCell()
                    ' Only a value whose Val is 5 gives an unchecked box. Every other value,
                    ' including "0", "1" and an empty string, gives a checked box.
                    If Val(sSFP_DGV_Field(Row, n)) = 5 Then
                        DGV_CheckBox.Value = False
                    Else
                        DGV_CheckBox.Value = True
                    End If
                    DGV_Row.Cells.Add(DGV_CheckBox)
                Next

                .Rows.Add(DGV_Row)

                ' The highlight is applied after Rows.Add because .Item addresses cells in the
                ' grid. Grid rows are 0-based and field rows are 1-based, so field row Row is grid
                ' row Row - 1.
                If bSFP_ShowFavs Then
                    For n = 1 To iSFP_MatAnz
                        If Val(sSFP_DGV_Field(Row, n)) = 1 Then
                            ' Only cells whose value is 1 are highlighted, and only while
                            ' bSFP_ShowFavs is set. The check box state is still decided by the
                            ' rule above.
                            .Item(n, Row - 1).Style = FavCellStyle
                        End If
                    Next
                End If

            Next

            ' This needs iSFP_TypAnz of at least 1, because with no rows Rows(0) has nothing to
            ' select.
            .Rows(0).Selected = True
        End With

        ' The counts are appended to the language text as they are. Any separator must be part of
        ' the text entry itself.
        Label_TypAnz.Text = sLX_ProfilEditor(19) + iSFP_TypAnz.ToString
        Label_MatAnz.Text = sLX_ProfilEditor(20) + iSFP_MatAnz.ToString

    End Sub

    ''' <summary>
    ''' Ignores clicks on the header row (RowIndex -1). Column 0 is made read-only. Any other column
    ''' is made editable on enter and is passed straight on to CellValueChanged, so a click records
    ''' the change at once.
    ''' </summary>
    Private Sub DataGridView_CheckBoxes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_CheckBoxes.CellClick

        If e.RowIndex <> -1 Then

            iSFP_CellEdit_Row = e.RowIndex
            iSFP_CellEdit_Col = e.ColumnIndex

            Dim isClick As Boolean = False

            With DataGridView_CheckBoxes
                Select Case iSFP_CellEdit_Col
                    Case 0
                        ' ReadOnly and EditMode apply to the whole grid and are switched on every
                        ' click, depending on which column was hit.
                        .ReadOnly = True
                        .EditMode = DataGridViewEditMode.EditProgrammatically
                    Case Else
                        .ReadOnly = False
                        .EditMode = DataGridViewEditMode.EditOnEnter
                        isClick = True
                End Select
            End With

            ' The same event arguments are passed on, so CellValueChanged sees the clicked row and
            ' column.
            If isClick = True Then Call DataGridView_CheckBoxes_CellValueChanged(DataGridView_CheckBoxes, e)

        End If

    End Sub

    ''' <summary>
    ''' Records a change to one material cell in sSFP_DGV_Field and enables Apply. Column 0 only
    ''' toggles the grid back to read-only. The profile arrays are not touched until Apply.
    ''' </summary>
    Private Sub DataGridView_CheckBoxes_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_CheckBoxes.CellValueChanged

        If e.RowIndex <> -1 Then

            ' The row and column are kept in shared fields that are also used to address
            ' sSFP_DGV_Field below.
            iSFP_CellEdit_Row = e.RowIndex
            iSFP_CellEdit_Col = e.ColumnIndex

            With DataGridView_CheckBoxes
                Select Case iSFP_CellEdit_Col
                    Case 0
                        .ReadOnly = True
                        .EditMode = DataGridViewEditMode.EditProgrammatically
                    Case Else
                        .ReadOnly = False
                        .EditMode = DataGridViewEditMode.EditOnEnter
                        ' The state is read from CurrentCell rather than from the cell at e's
                        ' indices. A True value stores "0", and anything else stores "5".
                        If .CurrentCell.Value = True Then
                            ' Grid row 0 is field row 1, hence the + 1. The column index already
                            ' equals the material index n.
                            sSFP_DGV_Field(iSFP_CellEdit_Row + 1, iSFP_CellEdit_Col) = "0"
                        Else
                            sSFP_DGV_Field(iSFP_CellEdit_Row + 1, iSFP_CellEdit_Col) = "5"
                        End If

                        ' Once set, bSFP_DataChanged stays True even if the user toggles the cell
                        ' back. Only Cancel or reloading the form clears it.
                        bSFP_DataChanged = True
                        Button_Apply.Enabled = True
                End Select
            End With
        End If

    End Sub

    ''' <summary>
    ''' Discards the session. sSFP_DGV_Field may still hold edits, but nothing is copied into the
    ''' profile arrays or saved.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click

        '--- focus auf unsichtbaren Dummy-Button setzen
        Button_Focus.Focus()

        ' This is cleared so that a later reader of bSFP_DataChanged sees no change after Cancel.
        bSFP_DataChanged = False
        Close()

    End Sub

    ''' <summary>
    ''' Copies the grid states back into field 16 of the selected family's type records and saves
    ''' that family.
    ''' </summary>
    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click

        '--- focus auf unsichtbaren Dummy-Button setzen
        Button_Focus.Focus()

        Dim response As MsgBoxResult
        ' The message text and title come from the language table entry sLX_MSG(132, ...).
        response = MsgBox(sLX_MSG(132, 2), vbOKCancel + vbInformation, sLX_MSG(132, 1))
        ' Any answer other than OK leaves the form open with all edits intact.
        If response <> vbOK Then Exit Sub

        ' sHAuswahl is matched here as text, while Load matches Val(sHAuswahl), so the two only
        ' select the same family for exact strings such as "2".
        Select Case sHAuswahl
            Case "2"
                For t = 1 To iSFP_TypAnz
                    For m = 1 To iSFP_MatAnz

                        ' This is the same row-by-row index as in Load, so cell (t, m) goes back
                        ' to the record it was read from.
                        iSFP_TypIndex = Int((t - 1) * iSFP_MatAnz + m)

                        ' "0" clears the field unless its current value is 1, in which case it is
                        ' kept. "1" leaves it as is. Every other text becomes "5". A cell never
                        ' clicked still holds the text loaded from field 16, so an original value
                        ' other than 0 or 1 is written back as "5".
                        Select Case sSFP_DGV_Field(t, m)
                            Case "0"
                                If Val(sSProfil_Typ(iAuswahl, iSFP_TypIndex, 16)) <> 1 Then
                                    sSProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "0"
                                End If
                            Case "1"
                                '--- nix tun, ist exklusiv...
                            Case Else
                                ' Unchecked cells carry "5" from CellValueChanged and land here.
                                sSProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "5"
                        End Select

                    Next
                Next
                ' The whole family array is written to the user data folder after all cells are
                ' mapped, so a save covers every profile of that family.
                S_Profile_Save(sUserDataFolder + "\" + "sfp-01.rdb")

            Case "4"
                For t = 1 To iSFP_TypAnz
                    For m = 1 To iSFP_MatAnz

                        iSFP_TypIndex = Int((t - 1) * iSFP_MatAnz + m)

                        Select Case sSFP_DGV_Field(t, m)
                            Case "0"
                                If Val(sCProfil_Typ(iAuswahl, iSFP_TypIndex, 16)) <> 1 Then
                                    sCProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "0"
                                End If
                            Case "1"
                                '--- nix tun, ist exklusiv...
                            Case Else
                                sCProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "5"
                        End Select

                    Next
                Next
                C_Profile_Save(sUserDataFolder + "\" + "sfp-04.rdb")

            Case "7"
                For t = 1 To iSFP_TypAnz
                    For m = 1 To iSFP_MatAnz

                        iSFP_TypIndex = Int((t - 1) * iSFP_MatAnz + m)

                        Select Case sSFP_DGV_Field(t, m)
                            Case "0"
                                If Val(sVAProfil_Typ(iAuswahl, iSFP_TypIndex, 16)) <> 1 Then
                                    sVAProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "0"
                                End If
                            Case "1"
                                '--- nix tun, ist exklusiv...
                            Case Else
                                sVAProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "5"
                        End Select

                    Next
                Next
                VA_Profile_Save(sUserDataFolder + "\" + "sfp-07.rdb")

            Case "8"
                For t = 1 To iSFP_TypAnz
                    For m = 1 To iSFP_MatAnz

                        iSFP_TypIndex = Int((t - 1) * iSFP_MatAnz + m)

                        Select Case sSFP_DGV_Field(t, m)
                            Case "0"
                                If Val(sAluProfil_Typ(iAuswahl, iSFP_TypIndex, 16)) <> 1 Then
                                    sAluProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "0"
                                End If
                            Case "1"
                                '--- nix tun, ist exklusiv...
                            Case Else
                                sAluProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "5"
                        End Select

                    Next
                Next
                Alu_Profile_Save(sUserDataFolder + "\" + "sfp-08.rdb")

            Case "9"
                For t = 1 To iSFP_TypAnz
                    For m = 1 To iSFP_MatAnz

                        iSFP_TypIndex = Int((t - 1) * iSFP_MatAnz + m)

                        Select Case sSFP_DGV_Field(t, m)
                            Case "0"
                                If Val(sBrassProfil_Typ(iAuswahl, iSFP_TypIndex, 16)) <> 1 Then
                                    sBrassProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "0"
                                End If
                            Case "1"
                                '--- nix tun, ist exklusiv...
                            Case Else
                                sBrassProfil_Typ(iAuswahl, iSFP_TypIndex, 16) = "5"
                        End Select

                    Next
                Next
                Brass_Profile_Save(sUserDataFolder + "\" + "sfp-09.rdb")
            ' This branch updates sDW_Typ in memory only and calls no save routine here.
            Case "99"
                For t = 1 To iSFP_TypAnz
                    For m = 1 To iSFP_MatAnz

                        iSFP_TypIndex = Int((t - 1) * iSFP_MatAnz + m)

                        Select Case sSFP_DGV_Field(t, m)
                            Case "0"
                                If Val(sDW_Typ(iSFP_TypIndex, 16)) <> 1 Then
                                    sDW_Typ(iSFP_TypIndex, 16) = "0"
                                End If
                            Case "1"
                                '--- nix tun, ist exklusiv...
                            Case Else
                                sDW_Typ(iSFP_TypIndex, 16) = "5"
                        End Select

                    Next
                Next
        End Select

        ' bSFP_DataChanged is left as the edits set it, unlike in Cancel. An unmatched sHAuswahl
        ' still closes the form after the confirmation.
        Close()

    End Sub

    ''' <summary>
    ''' Stores the new favourites setting and rebuilds the grid so the highlights match it. The
    ''' rebuild reads sSFP_DGV_Field, so edits not yet applied are kept.
    ''' </summary>
    Private Sub CheckBox_ShowFavs_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_ShowFavs.CheckedChanged

        '--- focus auf unsichtbaren Dummy-Button setzen
        Button_Focus.Focus()

        ' bSFP_DataChanged and Apply are not changed here, because showing favourites alters no
        ' data.
        bSFP_ShowFavs = CheckBox_ShowFavs.Checked
        CheckBox_ShowFavs.UseVisualStyleBackColor = Not bSFP_ShowFavs

        Label_MatAnz.Visible = False
        Label_Info.Visible = True
        ' Refresh paints the info label immediately. The rebuild runs on the UI thread, so without
        ' it the label would not appear until the rebuild ends.
        Label_Info.Refresh()

        ' Label_MatAnz is hidden while the label is shown and made visible again afterwards.
        ' Fill_DGV_CheckBoxes rewrites its text.
        Call Fill_DGV_CheckBoxes()

        Label_Info.Visible = False
        Label_MatAnz.Visible = True

    End Sub

End Class
