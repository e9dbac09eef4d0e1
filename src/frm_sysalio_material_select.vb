''' <summary>
''' Shows either the sMat table (iMatAnz entries) or the sCMat table (iCMatAnz entries) in a grid,
''' chosen by two radio buttons through iMaterialEditor_MCShow, and lets the user pick, add, copy,
''' edit or remove entries. Fill_DGV_MatSelect rebuilds the grid and sets iMaterialEditor_Index from
''' hidden column 0, which holds each entry's 1-based slot number. After that, SelectionChanged
''' keeps the index current, while bFillMode mutes it during rebuilds. iMaterialEditor_Mode, read at
''' load, decides whether the bar shows Exit or Apply and Cancel, and what double-click or Apply
''' does: mode 1 opens the editor, mode 2 checks the pick against sDW_Mat, and modes 3 and 4 copy
''' the picked entry into sDeltaLCalc_Mat or sTC_Mat. Add, copy and edit share
''' frm_sysalio_material_edit, which is told its job by iMaterialEditor_EditMode and reports back
''' through bMaterialEditor_Changed, while removal works only on sCMat and rewrites c_material.rdb
''' in sUserDataFolder.
''' </summary>
Public Class frm_sysalio_material_select

#Region "FORM - FUNKTIONEN"

    Private Sub frm_sysalio_material_select_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Set on every load, so Button_Manager enables Edit in the sMat view whenever it enables
        ' the add buttons there.
        bGodMode = True

        ' FORM-AutoScale einschalten
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        ' Position der Elemente
        Panel_Mat.Top = 39
        ' Layout is derived from Panel_Mat: the button bar starts 1 pixel below it, and the client
        ' area ends 44 pixels below the bar's top.
        Panel_Buttonbar.Top = Panel_Mat.Top + Panel_Mat.Height + 1
        Me.ClientSize = New Size(733, Panel_Buttonbar.Top + 44)
        Panel_Mat.Width = Me.ClientSize.Width
        ' With the 733-pixel client width, Apply lands at 485 and Cancel at 607, which leaves 6
        ' pixels between two 116-pixel slots and a 10-pixel right margin.
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        ' Design
        For Each ctr As Control In Panel_TB_View.Controls
            ' Only radio buttons in the view panel get the flat style; any other control there
            ' keeps its designer look.
            If TypeOf (ctr) Is RadioButton Then
                DirectCast(ctr, RadioButton).BackColor = Button_BG_Color
                DirectCast(ctr, RadioButton).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, RadioButton).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctr, RadioButton).FlatAppearance.BorderSize = 1
                DirectCast(ctr, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each ctr As Control In Panel_TB_Edit.Controls
            If TypeOf (ctr) Is Button Then
                DirectCast(ctr, Button).BackColor = Button_BG_Color
                DirectCast(ctr, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctr, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctr, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Bar buttons differ from the edit-panel buttons only in taking Button_Border_BBar_Color
        ' for the border.
        For Each ctr As Control In Panel_Buttonbar.Controls
            If TypeOf (ctr) Is Button Then
                DirectCast(ctr, Button).BackColor = Button_BG_Color
                DirectCast(ctr, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(ctr, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctr, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Anzeigemodus für Button-Bar festlegen
        Select Case iMaterialEditor_Mode
            ' Mode 1 only edits, so the single Exit button also answers the Esc key; modes 2 to 4
            ' select a material and get Apply and Cancel instead. Any other mode keeps the
            ' designer's visibility and CancelButton.
            Case 1
                Button_Apply.Visible = False
                Button_Cancel.Visible = False
                Button_Exit.Visible = True
                Me.CancelButton = Button_Exit
            Case 2, 3, 4
                Button_Apply.Visible = True
                Button_Cancel.Visible = True
                Button_Exit.Visible = False
                Me.CancelButton = Button_Cancel
        End Select

        ' MCShow is set before the radio button is checked, so if that raises CheckedChanged the
        ' grid is filled from sMat. The explicit fill below covers a button that was already
        ' checked, where no event fires.
        iMaterialEditor_MCShow = 1
        RadioButton_Mat_M.Checked = True

        ' Beschriftungen 
        Language_Set()

        ' Liste Füllen 
        Fill_DGV_MatSelect()

        ' TAB-Index sortieren 
        Dim ts As New TabStopSorter(Me, Nothing)

        DataGridView_MatSelect.Focus()

    End Sub

#End Region

#Region "sPROGRAMMSPRACHE LADEN"

    ''' <summary>
    ''' Sets captions from the sLX_General and sLX_MatSelect text arrays by fixed index; grid
    ''' headers (entries 11 to 15) and the info labels are set in Fill_DGV_MatSelect instead.
    ''' </summary>
    Private Sub Language_Set()

        ' Formular
        Me.Text = sLX_General(1)

        ' Überschrift
        lbl_Head.Text = sLX_MatSelect(1)

        ' Radiobutton-Panel
        Label_TB_View.Text = sLX_MatSelect(2)
        RadioButton_Mat_M.Text = sLX_MatSelect(3)
        RadioButton_Mat_C.Text = sLX_MatSelect(4)

        ' Edit-Panel
        Label_TB_Edit.Text = sLX_MatSelect(5)
        Button_Mat_Add.Text = sLX_MatSelect(6)
        Button_Mat_AddCopy.Text = sLX_MatSelect(7)
        Button_Mat_Edit.Text = sLX_MatSelect(8)
        Button_Mat_Remove.Text = sLX_MatSelect(9)

        ' Buttonbar 
        Button_Exit.Text = sLX_MatSelect(10)
        ' Cancel and Apply take their texts from sLX_General, while Exit uses an sLX_MatSelect
        ' entry.
        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)

    End Sub

#End Region

#Region "FUNKTIONEN - GRUNDLAGE"

    ''' <summary>
    ''' Rebuilds columns and rows from scratch for the table chosen by iMaterialEditor_MCShow (1
    ''' means sMat, any other value sCMat), then selects the first row and refreshes the buttons.
    ''' Callers that want another row selected must do it after this returns, because it resets
    ''' iMaterialEditor_Index.
    ''' </summary>
    Private Sub Fill_DGV_MatSelect()

        ' Mutes SelectionChanged while rows are cleared and added, which is why the index is set
        ' explicitly further down.
        bFillMode = True

        With DataGridView_MatSelect

            ' Arbeitsmodus
            .RowCount = 1
            .CurrentCell = Nothing 'Mono: removing the columns must not leave a current cell behind
            .ColumnCount = 0

            .Refresh()

            ' Vorgaben
            .RowTemplate.Height = 20

            ' Spalten hinzufügen
            .Columns.Add("C_ID", "ID")
            .Columns("C_ID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("C_ID").Visible = False

            .Columns.Add("C0", "DB-Index")
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C0").Visible = False

            ' Column names match the field numbers they show: C1, C2, C3, C7 and C8 take fields 1,
            ' 2, 3, 7 and 8, while C0 takes field 0 but stays hidden.
            .Columns.Add("C1", sLX_MatSelect(11))
            .Columns("C1").MinimumWidth = 40
            .Columns("C1").Width = 135
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C1").Visible = True

            .Columns.Add("C2", sLX_MatSelect(12))
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").Width = 60
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C2").Visible = True

            .Columns.Add("C3", sLX_MatSelect(13))
            .Columns("C3").MinimumWidth = 40
            .Columns("C3").Width = 135
            .Columns("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C3").Visible = True

            .Columns.Add("C7", sLX_MatSelect(14))
            .Columns("C7").MinimumWidth = 40
            .Columns("C7").Width = 80
            .Columns("C7").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("C7").Visible = True

            .Columns.Add("C8", sLX_MatSelect(15))
            .Columns("C8").MinimumWidth = 40
            .Columns("C8").Width = 80
            .Columns("C8").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("C8").Visible = True

            ' Daten eintragen
            Select Case iMaterialEditor_MCShow
                Case 1
                    For i As Integer = 1 To iMatAnz
                        ' The first value is the slot number i as text, so row r holds slot r + 1;
                        ' Mat_Edit relies on this when it turns an index back into a row.
                        .Rows.Add({i.ToString, sMat(i, 0), sMat(i, 1), _
                                   sMat(i, 2), sMat(i, 3), sMat(i, 7), sMat(i, 8)})
                    Next
                Case Else
                    For i As Integer = 1 To iCMatAnz
                        .Rows.Add({i.ToString, sCMat(i, 0), sCMat(i, 1), _
                                   sCMat(i, 2), sCMat(i, 3), sCMat(i, 7), sCMat(i, 8)})
                    Next
            End Select

            ' Info-Label
            Label_Info_Mat_M.Text = sLX_MatSelect(3) & ": " & iMatAnz.ToString
            ' Both table counts are shown whichever table is listed, reusing the radio button
            ' texts as labels.
            Label_Info_Mat_C.Text = sLX_MatSelect(4) & ": " & iCMatAnz.ToString

            ' An empty list leaves no material chosen (index 0).
            iMaterialEditor_Index = 0
            ' Erste Zeile aufrufen 
            If .Rows.Count > 0 Then
                ' Selecting row 0 raises no index update while bFillMode is set, so the index is
                ' read directly. Example: row 0 holds "1", so iMaterialEditor_Index becomes 1.
                .Rows(0).Selected = True
                iMatSelectTmp_CurrentRow = 0

                If .Rows.Count = 1 Then iMatSelectTmp_CurrentRow = 0
                iMaterialEditor_Index = DataGridView_MatSelect.Item(0, iMatSelectTmp_CurrentRow).Value

            End If

        End With

        bFillMode = False
        ' Cleared after every rebuild, so a later check of the flag sees only changes the editor
        ' reports after this point.
        bMaterialEditor_Changed = False

        ' Button-Manager starten
        Button_Manager()

    End Sub

    ''' <summary>
    ''' Takes the first selected row and reads its slot number from column 0. With no row selected
    ''' the row stays -1 and the index 0, which Apply treats as nothing chosen.
    ''' </summary>
    Private Sub DataGridView_MatSelect_SelectionChanged(sender As Object, e As System.EventArgs) _
        Handles DataGridView_MatSelect.SelectionChanged

        If bFillMode = True Then Exit Sub

        iMatSelectTmp_CurrentRow = -1
        iMaterialEditor_Index = 0

        For i As Integer = 0 To DataGridView_MatSelect.RowCount - 1
            If DataGridView_MatSelect.Rows(i).Selected Then
                iMatSelectTmp_CurrentRow = i
                Exit For
            End If
        Next
        If iMatSelectTmp_CurrentRow >= 0 Then
            iMaterialEditor_Index = DataGridView_MatSelect.Item(0, iMatSelectTmp_CurrentRow).Value
        End If

    End Sub

    Private Sub RadioButton_Mat_M_CheckedChanged(sender As Object, e As System.EventArgs) _
        Handles RadioButton_Mat_M.CheckedChanged

        ' Only the button becoming checked refills the grid; the one being unchecked also raises
        ' the event but does nothing, so a switch fills once.
        If RadioButton_Mat_M.Checked = True Then
            iMaterialEditor_MCShow = 1
            Fill_DGV_MatSelect()
        End If

    End Sub

    Private Sub RadioButton_Mat_C_CheckedChanged(sender As Object, e As System.EventArgs) _
        Handles RadioButton_Mat_C.CheckedChanged

        If RadioButton_Mat_C.Checked = True Then
            iMaterialEditor_MCShow = 2
            Fill_DGV_MatSelect()
        End If

    End Sub

    ''' <summary>
    ''' In the sMat view, Edit and Remove start disabled, and Add, Copy and (through bGodMode) Edit
    ''' are enabled unless iCMatAnz is exactly 499. In the sCMat view, a count of 0 leaves only Add
    ''' enabled, 499 disables Add and Copy, and any other count enables all four.
    ''' </summary>
    Private Sub Button_Manager()

        Select Case iMaterialEditor_MCShow

            Case 1

                Button_Mat_Edit.Enabled = False
                Button_Mat_Remove.Enabled = False

                Select Case iCMatAnz
                    Case 499
                        Button_Mat_Add.Enabled = False
                        Button_Mat_AddCopy.Enabled = False
                    Case Else
                        Button_Mat_Add.Enabled = True
                        Button_Mat_AddCopy.Enabled = True

                        If bGodMode = True Then
                            Button_Mat_Edit.Enabled = True
                        End If

                End Select

            Case Else

                Select Case iCMatAnz
                    Case 0
                        Button_Mat_Add.Enabled = True
                        Button_Mat_AddCopy.Enabled = False
                        Button_Mat_Edit.Enabled = False
                        Button_Mat_Remove.Enabled = False
                    Case 499
                        Button_Mat_Add.Enabled = False
                        Button_Mat_AddCopy.Enabled = False
                        Button_Mat_Edit.Enabled = True
                        Button_Mat_Remove.Enabled = True
                    Case Else
                        Button_Mat_Add.Enabled = True
                        Button_Mat_AddCopy.Enabled = True
                        Button_Mat_Edit.Enabled = True
                        Button_Mat_Remove.Enabled = True
                End Select

        End Select

    End Sub
    ''' <summary>
    ''' Opens the editor with EditMode 1 at a 10-pixel offset from this form; for example, a form at
    ''' (200, 150) places it at (210, 160). ShowDialog blocks until the editor closes.
    ''' </summary>
    Private Sub Button_Mat_Add_Click(sender As Object, e As System.EventArgs) Handles Button_Mat_Add.Click

        Button_Focus.Focus()

        ' Edit-Modus setzen 
        iMaterialEditor_EditMode = 1

        ' Formular-Position
        Dim FPos As New Point(Me.Location.X + 10, Me.Location.Y + 10)
        frm_sysalio_material_edit.Location = FPos

        ' Formular anzeigen 
        frm_sysalio_material_edit.ShowDialog()

        If bMaterialEditor_Changed = True Then

            ' Checking the sCMat button refills through CheckedChanged only when it was not
            ' already checked, so the fill is repeated for the other case. Selecting the last row
            ' then runs SelectionChanged, which sets the index to that slot.
            RadioButton_Mat_C.Checked = True
            Fill_DGV_MatSelect()
            DataGridView_MatSelect.Rows(DataGridView_MatSelect.RowCount - 1).Selected = True
            Button_Manager()

        End If

    End Sub

    ''' <summary>
    ''' Same flow as Add but with EditMode 2; a change is again shown in the sCMat view with its
    ''' last row selected.
    ''' </summary>
    Private Sub Button_Mat_AddCopy_Click(sender As Object, e As System.EventArgs) Handles Button_Mat_AddCopy.Click

        Button_Focus.Focus()

        ' Edit-Modus setzen 
        iMaterialEditor_EditMode = 2

        ' Formular-Position
        Dim FPos As New Point(Me.Location.X + 10, Me.Location.Y + 10)
        frm_sysalio_material_edit.Location = FPos

        ' Formular anzeigen 
        frm_sysalio_material_edit.ShowDialog()

        If bMaterialEditor_Changed = True Then

            RadioButton_Mat_C.Checked = True
            Fill_DGV_MatSelect()
            DataGridView_MatSelect.Rows(DataGridView_MatSelect.RowCount - 1).Selected = True
            Button_Manager()

        End If

    End Sub

    Private Sub Button_Mat_Edit_Click(sender As Object, e As System.EventArgs) _
        Handles Button_Mat_Edit.Click

        Button_Focus.Focus()
        Mat_Edit()

    End Sub

#End Region

#Region "SUB-ROUTINEN"

    ''' <summary>
    ''' RowIndex -1 is the header row, so double-clicks there are ignored. Other rows act by mode:
    ''' mode 1 edits, and modes 2 to 4 run the same routines as Apply.
    ''' </summary>
    Private Sub DataGridView_MatSelect_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles DataGridView_MatSelect.CellDoubleClick

        If e.RowIndex <> -1 Then

            Select Case iMaterialEditor_Mode
                Case 1
                    Mat_Edit()
                Case 2
                    MatSelected_Editor()
                Case 3
                    MatSelected_DeltaLCalc()
                Case 4
                    MatSelected_TechnicalCalc()
                Case Else
                    Exit Select
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Opens the editor with EditMode 3 for the entry in iMaterialEditor_Index, then reselects that
    ''' entry after a refill.
    ''' </summary>
    Private Sub Mat_Edit()

        ' Edit-Modus setzen 
        iMaterialEditor_EditMode = 3

        ' Formular-Position
        Dim FPos As New Point(Me.Location.X + 10, Me.Location.Y + 10)
        frm_sysalio_material_edit.Location = FPos

        ' Formular anzeigen 
        frm_sysalio_material_edit.ShowDialog()

        ' Ergebnis weitergeben 
        If bMaterialEditor_Changed = True Then

            ' The row is taken before the refill, because the refill resets iMaterialEditor_Index
            ' to the first row's slot. Example: slot 4 gives row 3.
            Dim cIndex As Integer = iMaterialEditor_Index - 1

            Fill_DGV_MatSelect()
            ' Selecting the row runs SelectionChanged outside fill mode, which restores
            ' iMaterialEditor_Index to the edited slot.
            DataGridView_MatSelect.Rows(cIndex).Selected = True

        End If

    End Sub


    ''' <summary>
    ''' Always acts on sCMat at iMaterialEditor_Index, and Button_Manager enables Remove only in the
    ''' sCMat view.
    ''' </summary>
    Private Sub Button_Mat_Remove_Click(sender As Object, e As System.EventArgs) _
        Handles Button_Mat_Remove.Click

        Button_Focus.Focus()

        ' Rückfrage, ob das Material entfernt werden soll
        Dim Result As MsgBoxResult
        ' The prompt's #1 marker is replaced with the entry's field 1 in guillemets.
        Result = MsgBox(Prompt:=sLX_MSG(152, 2).Replace("#1", "« " & sCMat(iMaterialEditor_Index, 1) & " »"), _
                        Buttons:=MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, _
                        Title:=sLX_MSG(152, 1))

        If Result = MsgBoxResult.Ok Then


            ' Later entries move down one slot over fields 0 to 41. Example: with 5 materials,
            ' removing 2 moves 3, 4 and 5 to 2, 3 and 4, and the count becomes 4.
            If iMaterialEditor_Index <> iCMatAnz Then
                For i As Integer = iMaterialEditor_Index To iCMatAnz - 1
                    For ii = 0 To 41
                        sCMat(i, ii) = sCMat(i + 1, ii)
                    Next
                Next
            End If

            ' When the removed slot is the last one no shift runs and only the count drops; the
            ' old data stays in that slot beyond the count.
            iCMatAnz -= 1

            ' Material Daten-Datei speichern
            Call C_Mat_Save(sUserDataFolder & "\c_material.rdb")

            ' The refill selects the first row again, so after a removal the selection returns to
            ' slot 1.
            Fill_DGV_MatSelect()

        End If

        ' Buttons festlegen
        Button_Manager()

    End Sub

    ''' <summary>
    ''' Clears iDW_MatAddTableNo, the value MatSelected_Editor sets, before closing.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As System.EventArgs) Handles Button_Cancel.Click

        iDW_MatAddTableNo = 0
        Me.Close()

    End Sub

    ''' <summary>
    ''' Modes 3 and 4 copy the entry, while any other mode, including 2, runs the sDW_Mat check.
    ''' </summary>
    Private Sub Button_Apply_Click(sender As Object, e As System.EventArgs) Handles Button_Apply.Click

        ' With no material chosen (an empty list) Apply hands nothing on.
        If iMaterialEditor_Index = 0 Then Exit Sub
        Select Case iMaterialEditor_Mode
            Case 3
                MatSelected_DeltaLCalc()
            Case 4
                MatSelected_TechnicalCalc()
            Case Else
                MatSelected_Editor()
        End Select

    End Sub

    ''' <summary>
    ''' Records the table and slot, then looks for an sDW_Mat row whose field 1 equals the chosen
    ''' entry's field 0. No match closes the form with the choice kept; a match shows a notice
    ''' naming the entry and sDW_Bez and leaves the form open.
    ''' </summary>
    Private Sub MatSelected_Editor()

        ' Auswahl übernehmen
        iDW_MatAddTableNo = iMaterialEditor_MCShow
        iDW_MatAddIndex = iMaterialEditor_Index

        ' Material-Namen erfragen 
        Dim Mat_Name As String = ""
        Dim bMatFound As Boolean = False

        ' An iDW_MatAnz of 0 skips the loop and counts as no match.
        For i As Integer = 1 To iDW_MatAnz

            Select Case iDW_MatAddTableNo
                Case 1
                    If sDW_Mat(i, 1) = sMat(iDW_MatAddIndex, 0) Then
                        Mat_Name = sMat(iDW_MatAddIndex, 1)
                        bMatFound = True
                        Exit For
                    End If
                Case Else
                    If sDW_Mat(i, 1) = sCMat(iDW_MatAddIndex, 0) Then
                        Mat_Name = sCMat(iDW_MatAddIndex, 1)
                        bMatFound = True
                        Exit For
                    End If
            End Select

        Next

        ' Wenn das Material noch nicht in der Datei vorhanden ist, keine Rückfrage
        If Not bMatFound Then
            Me.Close()
            Exit Sub
        End If

        ' Hinweis, dass das Material bereits in der Datei für die aktuell gewählte Draht-Bez. vorhanden ist
        MsgBox(Prompt:=sLX_MSG(165, 2).Replace("#1", "« " & Mat_Name & " »").Replace("#2", "« " & sDW_Bez & " »"), _
               Buttons:=MsgBoxStyle.Exclamation, _
               Title:=sLX_MSG(165, 1))

    End Sub

    ''' <summary>
    ''' Clears both iDW_MatAddTableNo and iDeltaLCalc_MatTableNo before closing.
    ''' </summary>
    Private Sub Button_Exit_Click(sender As Object, e As System.EventArgs) Handles Button_Exit.Click

        iDW_MatAddTableNo = 0
        iDeltaLCalc_MatTableNo = 0
        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies all 42 fields (0 to 41) of the chosen entry from sMat or sCMat, depending on the
    ''' listed table. Field 0 is also kept separately in sDeltaLCalc_SYSALIO_MatID.
    ''' </summary>
    Private Sub MatSelected_DeltaLCalc()

        ' Kennzeichnung abspeichern
        iDeltaLCalc_MatTableNo = iMaterialEditor_MCShow
        iDeltaLCalc_MatIndex = iMaterialEditor_Index

        If iDeltaLCalc_MatTableNo = 1 Then
            For i = 0 To 41
                sDeltaLCalc_Mat(i) = sMat(iDeltaLCalc_MatIndex, i)
            Next
        Else
            For i = 0 To 41
                sDeltaLCalc_Mat(i) = sCMat(iDeltaLCalc_MatIndex, i)
            Next
        End If

        sDeltaLCalc_SYSALIO_MatID = sDeltaLCalc_Mat(0)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Does the same 42-field copy as MatSelected_DeltaLCalc, but into sTC_Mat and without a
    ''' separate field-0 value.
    ''' </summary>
    Private Sub MatSelected_TechnicalCalc()

        ' Kennzeichnung abspeichern
        iTC_MatTableNo = iMaterialEditor_MCShow
        iTC_MatIndex = iMaterialEditor_Index

        If iTC_MatTableNo = 1 Then
            For i = 0 To 41
                sTC_Mat(i) = sMat(iTC_MatIndex, i)
            Next
        Else
            For i = 0 To 41
                sTC_Mat(i) = sCMat(iTC_MatIndex, i)
            Next
        End If

        Me.Close()

    End Sub

#End Region

End Class
