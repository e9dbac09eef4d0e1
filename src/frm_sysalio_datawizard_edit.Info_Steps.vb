' Edits the list of info columns of a data wizard, held in two shared arrays: sDW_GeoTypUnit
' (index 0 a numeric type code, 1 to 3 label, symbol and unit) and sDW_GeoData (one value per type
' row 1 to iDW_TypAnz). Grid row r of DataGridView_Info maps to array column r + 1, and iDW_GeoAnz
' is one past the last column in use. The click handlers insert, append, edit, remove or swap
' whole columns in both arrays, then rebuild the grids through Fill_DGV_Info and Fill_DGV_Dim.
' Which buttons are enabled depends on iDW_GeoAnz, iDW_Info_CurrentRow and iDW_Standard_AqTyp,
' where a value above 0 locks most edits. The same form part switches wizard steps by showing
' panel pairs and resizing the window, and lays out controls whenever the window is resized.
Option Explicit On
Imports System

Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

#Region "Buttons"


    ' Buttons
    Private Sub Button_Manager_Info()

        ' iDW_GeoAnz is one past the last used column, so 1 means no entry yet and only appending
        ' makes sense. 30 means 29 columns are in use, which is the cap: inserting and appending
        ' are turned off and only edit and remove remain.
        Select Case iDW_GeoAnz
            Case 1 ' Spalte "EBENE"
                Button_Info_Insert.Enabled = False
                Button_Info_Add.Enabled = True
                Button_Info_Edit.Enabled = False
                Button_Info_Remove.Enabled = False
            Case 2 To 29 ' Spalten "B/H-Tunnel"
                Button_Info_Insert.Enabled = True
                Button_Info_Add.Enabled = True
                Button_Info_Edit.Enabled = True
                Button_Info_Remove.Enabled = True
            Case 30 ' Spalte "BG-X"
                Button_Info_Insert.Enabled = False
                Button_Info_Add.Enabled = False
                Button_Info_Edit.Enabled = True
                Button_Info_Remove.Enabled = True
        End Select

        ' Runs after the Select Case so it overrides it. Add keeps whatever the case above set,
        ' while insert, edit and remove are turned off for precomputed types.
        If iDW_Standard_AqTyp > 0 Then
            ' Info-Editinhalt gesperrt (Vorberechnete Ebenen)
            Button_Info_Insert.Enabled = False
            Button_Info_Edit.Enabled = False
            Button_Info_Remove.Enabled = False
        End If

        ' Called last so the move buttons always match the current row after the info buttons
        ' change.
        Button_Manager_RecPos()

    End Sub

    ''' <summary>
    ''' Enables moving up unless the first grid row is selected, and moving down unless the last one
    ''' is. Both stay off when the list position editor is off.
    ''' </summary>
    Private Sub Button_Manager_RecPos()

        ' Buttons MarkierungsPositionierung
        If bDW_Info_ListPosEditor Then
            Button_RecPos_Up.Enabled = True
            If iDW_Info_CurrentRow = 0 Then
                Button_RecPos_Up.Enabled = False
            End If
            Button_RecPos_Down.Enabled = True
            If iDW_Info_CurrentRow = DataGridView_Info.RowCount - 1 Then
                Button_RecPos_Down.Enabled = False
            End If
        Else
            Button_RecPos_Up.Enabled = False
            Button_RecPos_Down.Enabled = False
        End If

        ' Precomputed types never allow reordering, whatever bDW_Info_ListPosEditor says.
        If iDW_Standard_AqTyp > 0 Then
            Button_RecPos_Up.Enabled = False
            Button_RecPos_Down.Enabled = False
        End If

    End Sub
#End Region

#Region "Manipulation, Modifikation Dateneigenschaften"

    ''' <summary>
    ''' Recomputes iDW_Info_CurrentRow from the grid selection, which every column operation in this
    ''' form part relies on, then updates the move, edit and remove buttons.
    ''' </summary>
    Private Sub DataGridView_Info_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView_Info.SelectionChanged

        ' bFillMode suppresses this handler while the grid is being refilled, so the transient
        ' selections made during filling do not overwrite the current row.
        If bFillMode Then Exit Sub

        ' Positionszeiger bestimmen
        iDW_Info_CurrentRow = -1
        ' Takes the first selected row. If nothing is selected the row stays -1.
        For i As Integer = 0 To DataGridView_Info.RowCount - 1
            If DataGridView_Info.Rows(i).Selected = True Then
                iDW_Info_CurrentRow = i
                Exit For
            End If
        Next

        '### STD-Probenahmetypen
        If iDW_Standard_AqTyp = 0 Then

            ' Verschieberichtung
            If bDW_Info_ListPosEditor Then
                Button_RecPos_Up.Enabled = True
                If iDW_Info_CurrentRow = 0 Then
                    Button_RecPos_Up.Enabled = False
                End If
                Button_RecPos_Down.Enabled = True
                If iDW_Info_CurrentRow = DataGridView_Info.RowCount - 1 Then
                    Button_RecPos_Down.Enabled = False
                End If
            End If

        End If

        '### Berechnete AQ-Typ-Dateien (Gewässergütemessstellenergänzung ...)
        If iDW_Standard_AqTyp > 0 And iDW_Info_CurrentRow > iDW_AqTyp_AutoCalcEnd - 2 Then
            ' Von Berechnung betroffene Elemente
            Button_Info_Remove.Enabled = True
            ' For precomputed types, only rows at or beyond iDW_AqTyp_AutoCalcEnd - 1 can be
            ' edited or removed. For example, with iDW_AqTyp_AutoCalcEnd = 5, rows 4 and up (array
            ' columns 5 and up) are editable, and rows 0 to 3 are locked.
            Button_Info_Edit.Enabled = True
        Else
            Button_Info_Remove.Enabled = False
            Button_Info_Edit.Enabled = False
        End If

        '** Übergreifend für Von/Bis (Von/Bis-Layer)
        If iDW_Standard_AqTyp = 0 Then
            ' For standard types, edit and remove end up enabled for every selection, whatever the
            ' branch above set.
            Button_Info_Remove.Enabled = True
            Button_Info_Edit.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Double-clicking a cell is a shortcut for the edit button and obeys the same enable state.
    ''' </summary>
    Private Sub DataGridView_Info_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_Info.CellDoubleClick

        ' RowIndex -1 is the column header row, which has no entry to edit.
        If e.RowIndex = -1 Then Exit Sub
        If Button_Info_Edit.Enabled = False Then Exit Sub

        AddInfo_Edit()

    End Sub

    ''' <summary>
    ''' Moves the selected column up by swapping array column iDW_Info_CurrentRow + 1 with the one
    ''' before it. It then rebuilds both grids, reselects the moved row and lets
    ''' Button_Manager_SaveDB react to the change.
    ''' </summary>
    Private Sub Button_RecPos_Up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_RecPos_Up.Click

        Button_Focus.Focus()

        ' Verschieberichtung Up
        Dim sSave_GeoTypUnit(3) As String
        ' Holds one column of type rows, so iDW_TypAnz must not exceed 999.
        Dim sSave_GeoData(999) As String
        ' Grid index of the row above. For example, current row 3 gives iColumn 2, so array
        ' columns 3 and 4 are swapped.
        Dim iColumn As Integer = iDW_Info_CurrentRow - 1

        ' Erste Zeile für Replacement ablegen
        For i As Integer = 0 To 3
            ' Buffers the upper column first so it is not lost when the current column is copied
            ' over it.
            sSave_GeoTypUnit(i) = sDW_GeoTypUnit(i, iColumn + 1)
        Next
        For i As Integer = 1 To iDW_TypAnz
            sSave_GeoData(i) = sDW_GeoData(i, iColumn + 1)
        Next

        ' Verschieben
        For i As Integer = 0 To 3
            sDW_GeoTypUnit(i, iColumn + 1) = sDW_GeoTypUnit(i, iDW_Info_CurrentRow + 1)
        Next
        For i As Integer = 1 To iDW_TypAnz
            sDW_GeoData(i, iColumn + 1) = sDW_GeoData(i, iDW_Info_CurrentRow + 1)
        Next

        ' Verschobene Spalte abschließend auffüllen
        For i As Integer = 0 To 3
            sDW_GeoTypUnit(i, iDW_Info_CurrentRow + 1) = sSave_GeoTypUnit(i)
        Next
        For i As Integer = 1 To iDW_TypAnz
            sDW_GeoData(i, iDW_Info_CurrentRow + 1) = sSave_GeoData(i)
        Next

        ' Aktualisierung beider Tabellen
        Fill_DGV_Info()
        ' Fill_DGV_Info rebuilds the rows, so the moved row has to be scrolled into view and
        ' selected again. This selection also updates iDW_Info_CurrentRow through
        ' SelectionChanged.
        DataGridView_Info.FirstDisplayedScrollingRowIndex = iColumn
        DataGridView_Info.Rows(iColumn).Selected = True
        Fill_DGV_Dim()

        ' DB aktualisieren
        Button_Manager_SaveDB()

        ' Button RecPos managen
        Button_Manager_RecPos()

    End Sub

    ''' <summary>
    ''' Mirror of the up move: swaps array column iDW_Info_CurrentRow + 1 with the one after it,
    ''' then selects the row the entry moved to.
    ''' </summary>
    Private Sub Button_RecPos_Down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_RecPos_Down.Click

        Button_Focus.Focus()

        ' Verschieberichtung Down
        Dim sSave_GeoTypUnit(3) As String
        Dim sSave_GeoData(999) As String
        ' Grid index of the row below. For example, current row 3 gives iColumn 4, so array
        ' columns 4 and 5 are swapped.
        Dim iColumn As Integer = iDW_Info_CurrentRow + 1

        ' Erste Zeile für Replacement ablegen
        For i As Integer = 0 To 3
            sSave_GeoTypUnit(i) = sDW_GeoTypUnit(i, iColumn + 1)
        Next
        For i As Integer = 1 To iDW_TypAnz
            sSave_GeoData(i) = sDW_GeoData(i, iColumn + 1)
        Next

        ' Verschieben
        For i As Integer = 0 To 3
            sDW_GeoTypUnit(i, iColumn + 1) = sDW_GeoTypUnit(i, iDW_Info_CurrentRow + 1)
        Next
        For i As Integer = 1 To iDW_TypAnz
            sDW_GeoData(i, iColumn + 1) = sDW_GeoData(i, iDW_Info_CurrentRow + 1)
        Next

        ' Verschobene Spalte abschließend auffüllen
        For i As Integer = 0 To 3
            sDW_GeoTypUnit(i, iDW_Info_CurrentRow + 1) = sSave_GeoTypUnit(i)
        Next
        For i As Integer = 1 To iDW_TypAnz
            sDW_GeoData(i, iDW_Info_CurrentRow + 1) = sSave_GeoData(i)
        Next

        ' Aktualisierung beider Tabellen
        Fill_DGV_Info()
        DataGridView_Info.FirstDisplayedScrollingRowIndex = iColumn
        DataGridView_Info.Rows(iColumn).Selected = True
        Fill_DGV_Dim()

        ' DB aktualisieren
        Button_Manager_SaveDB()

        ' Button RecPos managen
        Button_Manager_RecPos()

    End Sub

#End Region

#Region "Steps"

    ' Default Step 1 + Changed
    Private Sub RadioButton_Step1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Step1.CheckedChanged

        ' Step 1 shows panels 1 and 2 side by side in a fixed-size dialog.
        If RadioButton_Step1.Checked = True Then

            ' nach Init - Length-Check
            If bDW_Start = False Then
                ' Outside the initial start, the length input is checked first. If Get_LL reports
                ' an error, the handler leaves and the panels stay as they were.
                Get_LL()
                If iDW_Length_InputError > 0 Then Exit Sub
            End If

            ' Form-Setting alle Steps default auf grösster Steps (5/6) speichern
            ' FormBorderStyle, MaximizeBox, MinimizeBox, ClientSize, Locations
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            WindowState = FormWindowState.Normal
            ' Steps 1 and 2 always use this fixed client size, and any maximized state is undone
            ' first.
            ClientSize = New Size(845, 613)
            Panel_DWE_Def_1.Location = New Point(2, 39)
            Panel_DWE_Def_2.Location = New Point(423, 39)

            ' PanelCase auslösen
            Panel_DWE_Def_1.Visible = True
            Panel_DWE_Def_2.Visible = True
            Panel_DWE_Def_3.Visible = False
            Panel_DWE_Def_4.Visible = False
            Panel_DWE_Def_5.Visible = False
            Panel_DWE_Def_6.Visible = False

            ' iDW_LastStep records which step's panels are currently shown.
            iDW_LastStep = 1

        End If

    End Sub

    ' Changed Step 2
    Private Sub RadioButton_Step2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Step2.CheckedChanged

        ' Step 2 shows panels 3 and 4 in the same fixed layout as step 1, without running the
        ' length check.
        If RadioButton_Step2.Checked = True Then

            ' Form-Setting alle Steps default auf grösster Steps (5/6) speichern
            ' FormBorderStyle, MaximizeBox, MinimizeBox, ClientSize, Locations
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            WindowState = FormWindowState.Normal
            ClientSize = New Size(845, 613)
            Panel_DWE_Def_1.Visible = False
            Panel_DWE_Def_2.Visible = False
            Panel_DWE_Def_3.Location = New Point(2, 39)
            Panel_DWE_Def_4.Location = New Point(423, 39)

            ' PanelCase auslösen
            Panel_DWE_Def_3.Visible = True
            Panel_DWE_Def_4.Visible = True
            Panel_DWE_Def_5.Visible = False
            Panel_DWE_Def_6.Visible = False

            iDW_LastStep = 2

        End If

    End Sub

    ' Changed Step 3
    Private Sub RadioButton_Step3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Step3.CheckedChanged

        If RadioButton_Step3.Checked = True Then

            ' nach Init - Length-Check
            If bDW_Start = False Then
                ' Same length check as step 1, which blocks the switch on invalid input.
                Get_LL()
                If iDW_Length_InputError > 0 Then Exit Sub
            End If

            ' Form-Setting alle Steps default auf grösster Steps (5/6) speichern
            ' FormBorderStyle, MaximizeBox, MinimizeBox, ClientSize, Locations
            FormBorderStyle = FormBorderStyle.Sizable
            ' Steps 3 and 4 hold a single grid panel, so the window becomes resizable and
            ' maximizable.
            MaximizeBox = True
            MinimizeBox = False
            ' Restores the size stored in iDW_LastWidth and iDW_LastHeight rather than a fixed
            ' one, and the Resize handler then stretches the panel.
            ClientSize = New Size(iDW_LastWidth, iDW_LastHeight)
            Panel_DWE_Def_1.Visible = False
            Panel_DWE_Def_2.Visible = False
            Panel_DWE_Def_3.Visible = False
            Panel_DWE_Def_4.Visible = False
            Panel_DWE_Def_5.Location = New Point(2, 39)

            ' PanelCase auslösen
            Panel_DWE_Def_5.Visible = True
            Panel_DWE_Def_6.Visible = False

            iDW_LastStep = 3

        End If

    End Sub

    ' Changed Step 4
    Private Sub RadioButton_Step4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Step4.CheckedChanged

        ' Step 4 shows only panel 6, which holds the DataGridView_HZ grid.
        If RadioButton_Step4.Checked = True Then

            ' nach Init - Length-Check
            If bDW_Start = False Then
                Get_LL()
                If iDW_Length_InputError > 0 Then Exit Sub
            End If

            ' Form-Setting alle Steps default auf grösster Steps (5/6) speichern
            ' FormBorderStyle, MaximizeBox, MinimizeBox, ClientSize, Locations
            FormBorderStyle = FormBorderStyle.Sizable
            MaximizeBox = True
            MinimizeBox = False
            ClientSize = New Size(iDW_LastWidth, iDW_LastHeight)
            Panel_DWE_Def_1.Visible = False
            Panel_DWE_Def_2.Visible = False
            Panel_DWE_Def_3.Visible = False
            Panel_DWE_Def_4.Visible = False
            Panel_DWE_Def_5.Visible = False
            Panel_DWE_Def_6.Location = New Point(2, 39)

            ' PanelCase auslösen
            Panel_DWE_Def_6.Visible = True

            iDW_LastStep = 4

        End If

    End Sub

#End Region

#Region "Resize-Prozedur"

    ''' <summary>
    ''' Stretches the header, the button bar and the panels of steps 3 and 4 to the client area. It
    ''' runs on every size change, including the ClientSize assignments made by the step handlers.
    ''' </summary>
    Private Sub frm_sysalio_datawizard_edit_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Komponenten anpassen
        Panel_Head.Width = ClientSize.Width
        Panel_Buttonbar.Width = ClientSize.Width
        ' Keeps the button bar pinned 43 pixels above the bottom edge.
        Panel_Buttonbar.Top = ClientSize.Height - 43

        ' Tabelle1
        ' Tabelle1 + Schaltflächen-Panel anpassen
        Panel_DWE_Def_5.Width = ClientSize.Width - 4
        ' Panels sit at x = 2 and y = 39, so subtracting 4 and 83 keeps them clear of both edges
        ' and of the button bar. For a client area of 845 × 613, this gives 841 × 530.
        Panel_DWE_Def_5.Height = ClientSize.Height - 83
        DataGridView_Dim.Width = Panel_DWE_Def_5.Width - 12
        ' Leaves 100 pixels below the Dim grid for its button panel, which is placed 4 pixels
        ' under the grid.
        DataGridView_Dim.Height = Panel_DWE_Def_5.Height - 100
        Panel_Dim_Buttons.Top = DataGridView_Dim.Top + DataGridView_Dim.Height + 4
        Panel_Dim_Buttons.Width = Panel_DWE_Def_5.Width

        ' ### Zeile 1: Allgemein
        ' LabelAnzeige
        Label_Info_BG_Count.Left = DataGridView_Dim.Right - Label_Info_BG_Count.Width

        ' BG-Positionierungsfeld
        Button_Dim_GoUp.Left = DataGridView_Dim.Left + DataGridView_Dim.Width - Button_Dim_GoUp.Width
        ' Both Dim buttons get the same Left, aligned to the grid's right edge.
        Button_Dim_GoDown.Left = DataGridView_Dim.Left + DataGridView_Dim.Width - Button_Dim_GoDown.Width


        ' Tabelle2
        ' Tabelle2 + Schaltflächen-Panel anpassen
        Panel_DWE_Def_6.Width = ClientSize.Width - 4
        Panel_DWE_Def_6.Height = ClientSize.Height - 83
        DataGridView_HZ.Width = Panel_DWE_Def_6.Width - 12
        ' The HZ grid leaves only 68 pixels for its button panel below.
        DataGridView_HZ.Height = Panel_DWE_Def_6.Height - 68
        Panel_HZ_Buttons.Top = DataGridView_HZ.Top + DataGridView_HZ.Height + 4
        Panel_HZ_Buttons.Width = Panel_DWE_Def_6.Width

        ' ### Zeile 1: Allgemein
        ' Positionierungsfeld
        Button_HZ_GoUp.Left = DataGridView_HZ.Left + DataGridView_HZ.Width - Button_HZ_GoUp.Width - 6 - Button_HZ_GoDown.Width
        Button_HZ_GoDown.Left = DataGridView_HZ.Left + DataGridView_HZ.Width - Button_HZ_GoDown.Width

        ' Buttons Save/Exit
        Button_SaveDB.Left = ClientSize.Width - 161 - 7
        ' Both buttons are positioned from the right edge. For example, with width 845, Save lands
        ' at 677 and Exit at 510.
        Button_Exit.Left = ClientSize.Width - 161 - 161 - 6 - 7

    End Sub

#End Region

#Region "Info hinzufügen, bearbeiten, entfernen"

    ''' <summary>
    ''' Inserts a new column at the selected row and pushes the selected entry and all later ones
    ''' one place back.
    ''' </summary>
    Private Sub Button_Info_Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Info_Insert.Click

        Button_Focus.Focus()

        ' The mode value tells the modal add-info dialog which action it serves.
        ' bDW_AddInfo_Changed is read after it closes to decide whether anything is applied.
        iDataWizard_AddInfo_Mode = 1
        My.Forms.frm_sysalio_datawizard_addinfo.ShowDialog()

        If bDW_AddInfo_Changed Then

            ' Counted first, so the shift loops below run up to the new last used column.
            iDW_GeoAnz = iDW_GeoAnz + 1

            ' Spalten nach hinten verschieben
            For i As Integer = iDW_GeoAnz - 1 To iDW_Info_CurrentRow + 1 Step -1
                ' Copies backwards from the end so no column is overwritten before it has been
                ' moved. For example, with old iDW_GeoAnz 4 and current row 1, columns 3→4 and 2→3
                ' move, leaving column 2 free for the new entry.
                For j As Integer = 0 To 3
                    sDW_GeoTypUnit(j, i + 1) = sDW_GeoTypUnit(j, i)
                Next
            Next
            ' Shifts the data values the same way, one type row at a time.
            For i As Integer = 1 To iDW_TypAnz
                For j As Integer = iDW_GeoAnz - 1 To iDW_Info_CurrentRow + 1 Step -1
                    sDW_GeoData(i, j + 1) = sDW_GeoData(i, j)
                Next
            Next

            ' Neue Spalte vorbelegen
            For i As Integer = 1 To iDW_TypAnz
                ' Type code 2 gets "-" as its starting value, and every other type starts at "0".
                ' Edit uses the same rule when clearing a column.
                Select Case iDW_AddInfo_Pointer
                    Case 2
                        sDW_GeoData(i, iDW_Info_CurrentRow + 1) = "-"
                    Case Else
                        sDW_GeoData(i, iDW_Info_CurrentRow + 1) = "0"
                End Select
            Next

            ' Writes the header of the new column at iDW_Info_CurrentRow + 1 and refreshes both
            ' grids.
            Actualize_CProfileData()

        End If

    End Sub

    ''' <summary>
    ''' Appends a new column after the last one in use.
    ''' </summary>
    Private Sub Button_Info_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Info_Add.Click

        Button_Focus.Focus()

        iDataWizard_AddInfo_Mode = 2
        My.Forms.frm_sysalio_datawizard_addinfo.ShowDialog()

        If bDW_AddInfo_Changed Then

            ' Pointing the current row at the old count makes Actualize_CProfileData write into
            ' the new column. For example, iDW_GeoAnz 4 gives row 3, and column 4 is then filled
            ' with iDW_GeoAnz raised to 5.
            iDW_Info_CurrentRow = iDW_GeoAnz - 1
            iDW_GeoAnz = iDW_GeoAnz + 1

            ' Neue Spalte vorbelegen
            For i As Integer = 1 To iDW_TypAnz
                Select Case iDW_AddInfo_Pointer
                    Case 2
                        sDW_GeoData(i, iDW_GeoAnz - 1) = "-"
                    Case Else
                        sDW_GeoData(i, iDW_GeoAnz - 1) = "0"
                End Select
            Next

            Actualize_CProfileData()

        End If

    End Sub

    Private Sub Button_Info_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Info_Edit.Click

        Button_Focus.Focus()

        AddInfo_Edit()

    End Sub

    ''' <summary>
    ''' Opens the dialog in edit mode for the current column. It optionally resets that column's
    ''' values and then rewrites its header.
    ''' </summary>
    Private Sub AddInfo_Edit()

        iDataWizard_AddInfo_Mode = 3
        My.Forms.frm_sysalio_datawizard_addinfo.ShowDialog()

        Dim sClearValue As String = ""

        If bDW_AddInfo_Changed Then

            ' Daten der Spalte zurücksetzen
            If bDW_AddInfo_ClearData Then
                ' The reset value follows the same rule as for new columns: "-" for type 2, "0"
                ' otherwise.
                Select Case iDW_AddInfo_Pointer
                    Case 2
                        sClearValue = "-"
                    Case Else
                        sClearValue = "0"
                End Select
                For i As Integer = 1 To iDW_TypAnz
                    sDW_GeoData(i, iDW_Info_CurrentRow + 1) = sClearValue
                Next
            End If

            ' Always rewrites type code, label, symbol and unit from the dialog, even when the
            ' values were kept.
            Actualize_CProfileData()

        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the selected column by shifting later columns forward
    ''' and shrinking iDW_GeoAnz by one.
    ''' </summary>
    Private Sub Button_Info_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Info_Remove.Click

        Button_Focus.Focus()

        ' The message text's "#1" placeholder is replaced by the column's label, symbol and unit,
        ' and the title comes from the same message entry.
        Dim mbResult As MsgBoxResult = MsgBox(sLX_MSG(152, 2).Replace("#1", "« " & sDW_GeoTypUnit(1, iDW_Info_CurrentRow + 1) & " | " & sDW_GeoTypUnit(2, iDW_Info_CurrentRow + 1) & " | " & sDW_GeoTypUnit(3, iDW_Info_CurrentRow + 1) & " »"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sLX_MSG(152, 1))

        ' On cancel, nothing changes except that the info buttons are refreshed below.
        If mbResult = MsgBoxResult.Ok Then

            ' AutoCalc-Kennungen zurücksetzen
            If CDbl(sDW_GeoTypUnit(0, iDW_Info_CurrentRow + 1)) = 11 Then
                ' The type code is stored as text in index 0, so it is converted before comparing.
                ' Removing a column of type 11, 12 or 46 clears the matching iDW_AutoCalc flags.
                iDW_AutoCalc(0) = 0
            End If
            If CDbl(sDW_GeoTypUnit(0, iDW_Info_CurrentRow + 1)) = 12 Then
                iDW_AutoCalc(1) = 0
                iDW_AutoCalc(2) = 0
            End If
            If CDbl(sDW_GeoTypUnit(0, iDW_Info_CurrentRow + 1)) = 46 Then
                iDW_AutoCalc(1) = 0
                iDW_AutoCalc(2) = 0
            End If

            ' Nachfolgende Spalten nach vorne verschieben
            If iDW_Info_CurrentRow + 1 < iDW_GeoAnz - 1 Then
                ' Skipped when the last used column is removed. For example, with iDW_GeoAnz 5 and
                ' current row 1, columns 3, 4 and 5 move into 2, 3 and 4.
                For i As Integer = iDW_Info_CurrentRow + 1 To iDW_GeoAnz - 1
                    For j As Integer = 0 To 3
                        sDW_GeoTypUnit(j, i) = sDW_GeoTypUnit(j, i + 1)
                    Next
                Next
                For i As Integer = 1 To iDW_TypAnz
                    For j As Integer = iDW_Info_CurrentRow + 1 To iDW_GeoAnz - 1
                        sDW_GeoData(i, j) = sDW_GeoData(i, j + 1)
                    Next
                Next
            End If

            ' Letzte Spalte leeren
            For j As Integer = 0 To 3
                ' The slot that was last in use is then blanked with "-" in both arrays before the
                ' count shrinks.
                sDW_GeoTypUnit(j, iDW_GeoAnz - 1) = "-"
            Next
            For i As Integer = 1 To iDW_TypAnz
                sDW_GeoData(i, iDW_GeoAnz - 1) = "-"
            Next

            ' Decremented only after the clearing above, because that used the old count to find
            ' the last slot.
            iDW_GeoAnz = iDW_GeoAnz - 1

            ' Aktualisierung beider Tabellen
            Fill_DGV_Info()
            Fill_DGV_Dim()

            ' Removal enables saving directly. The move handlers use Button_Manager_SaveDB
            ' instead.
            Button_SaveDB.Enabled = True

        End If

        ' Runs for both OK and Cancel, so the enable state follows the new column count.
        Button_Manager_Info()

    End Sub

    ''' <summary>
    ''' Copies the dialog result into the header of column iDW_Info_CurrentRow + 1. Callers must set
    ''' iDW_Info_CurrentRow to the target row first.
    ''' </summary>
    Private Sub Actualize_CProfileData()

        If bDW_AddInfo_Changed Then

            ' The type code is stored as text, and the remove handler reads it back with CDbl.
            sDW_GeoTypUnit(0, iDW_Info_CurrentRow + 1) = Trim(iDW_AddInfo_Pointer.ToString())

            ' Type 1 takes label, symbol and unit from the dialog, and type 2 takes only the label
            ' with "-" for the rest. Any other type copies all three from sTechnical_Values at
            ' that type's row.
            Select Case iDW_AddInfo_Pointer
                Case 1
                    sDW_GeoTypUnit(1, iDW_Info_CurrentRow + 1) = Trim(My.Forms.frm_sysalio_datawizard_addinfo.TextBox_Bez.Text)
                    sDW_GeoTypUnit(2, iDW_Info_CurrentRow + 1) = Trim(My.Forms.frm_sysalio_datawizard_addinfo.TextBox_Symbol.Text)
                    sDW_GeoTypUnit(3, iDW_Info_CurrentRow + 1) = Trim(My.Forms.frm_sysalio_datawizard_addinfo.TextBox_Unit.Text)
                Case 2
                    sDW_GeoTypUnit(1, iDW_Info_CurrentRow + 1) = Trim(My.Forms.frm_sysalio_datawizard_addinfo.TextBox_Bez.Text)
                    sDW_GeoTypUnit(2, iDW_Info_CurrentRow + 1) = "-"
                    sDW_GeoTypUnit(3, iDW_Info_CurrentRow + 1) = "-"
                Case Else
                    sDW_GeoTypUnit(1, iDW_Info_CurrentRow + 1) = sTechnical_Values(iDW_AddInfo_Pointer, 1)
                    sDW_GeoTypUnit(2, iDW_Info_CurrentRow + 1) = sTechnical_Values(iDW_AddInfo_Pointer, 2)
                    sDW_GeoTypUnit(3, iDW_Info_CurrentRow + 1) = sTechnical_Values(iDW_AddInfo_Pointer, 3)
            End Select

            Fill_DGV_Info()

        End If

        ' The Dim grid is rebuilt even when the dialog reported no change.
        Fill_DGV_Dim()

    End Sub

#End Region

End Class
