Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

#Region "Form - Buttonbar"

    ''' <summary>
    ''' Writes the part into sSYSALIO_PartsList: modes 1 and 2 append a row after the last one,
    ''' mode 3 overwrites row iDB_Index. Mode 4 hands the profile to the deflection calculation.
    ''' A length of 0 (what TextBox_Length_Leave makes of an empty or invalid entry) is refused
    ''' (message 69, in the style of the other input-error messages 65 and 71).
    ''' </summary>
    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        Dim iRow As Integer

        ' Moving the focus to Button_Focus first makes WinForms raise Leave on the control being
        ' edited, so a value still being typed (for example in TextBox_Length) is settled by its
        ' Leave handler before anything below reads it. The other buttons of the form start the
        ' same way.
        Button_Focus.Focus()

        ' Mode 4 never reaches the length and tolerance checks or the parts list; it returns right
        ' after GetData_BendingCalc.
        If iPartEditMode = 4 Then
            GetData_BendingCalc()
            Exit Sub
        End If

        ' Val only reads a point as the decimal separator, so commas are replaced first: "1250,5"
        ' becomes "1250.5" and gives 1250.5, while Val("1250,5") would stop at the comma and give
        ' 1250. An empty box gives 0 and is refused here, as is any negative length.
        If Val(Replace(TextBox_Length.Text, ",", ".")) <= 0 Then
            TextBox_Length.Focus()
            TextBox_Length.SelectAll()
            MsgBox(sLX_MSG(69, 2), MsgBoxStyle.Critical, sLX_MSG(69, 1))
            Exit Sub
        End If

        ' Same rule as the import forms' Check_Tolerances: with both signs equal the first value
        ' must be the upper limit.
        If RadioButtonTol3.Checked = True Then
            ' Worked cases: with both signs Plus, 0.2 and 0.1 pass but 0.1 and 0.2 (or 0.2 and
            ' 0.2) are refused. With both signs Minus the test is reversed, so 0.1 and 0.2 pass
            ' but 0.2 and 0.1 are refused.
            If (RadioButtonTol1_Plus.Checked = True And RadioButtonTol2_Plus.Checked = True And Val(Replace(TextBox_LTol1.Text, ",", ".")) <= Val(Replace(TextBox_LTol2.Text, ",", "."))) _
                Or (RadioButtonTol1_Minus.Checked = True And RadioButtonTol2_Minus.Checked = True And Val(Replace(TextBox_LTol1.Text, ",", ".")) >= Val(Replace(TextBox_LTol2.Text, ",", "."))) Then
                ' The second value gets the focus because the first is taken as the reference
                ' limit.
                TextBox_LTol2.Focus() : TextBox_LTol2.SelectAll()
                MsgBox(sLX_MSG(89, 2), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, sLX_MSG(89, 1))
                Exit Sub
            End If
        End If

        ' Mode 3 writes over the row being edited; every other mode appends. Rows start at 1, and
        ' this method never writes row 0.
        If iPartEditMode = 3 Then
            iRow = iDB_Index
        Else
            ' Appending is refused once the count has reached iPartsList_CountMax, so this path
            ' never pushes iPartsList_Count past that limit. Example: with a maximum of 500 and
            ' 500 rows, the message shows and nothing is written.
            If iPartsList_Count >= iPartsList_CountMax Then
                MsgBox(sLX_MSG(130, 2) & vbCrLf & sLX_MSG(130, 3), vbExclamation, sLX_MSG(130, 1))
                Exit Sub
            End If
            ' The new row follows the last one. With 5 rows in the list, the part goes into row 6.
            iRow = iPartsList_Count + 1
        End If

        ' Create_TolString runs right before columns 12 to 14 take the sPE_Tol_String values, so
        ' they are built from the tolerance controls as they stand now.
        Create_TolString()

        ' Column 0 keeps the row's own number as text.
        sSYSALIO_PartsList(iRow, 0) = iRow.ToString
        sSYSALIO_PartsList(iRow, 1) = Trim(TextBox_Pos.Text)
        sSYSALIO_PartsList(iRow, 2) = Trim(TextBox_Stck.Text)
        sSYSALIO_PartsList(iRow, 3) = Trim(TextBox_ZNr.Text)
        sSYSALIO_PartsList(iRow, 4) = Trim(TextBox_Descr.Text)
        ' The simple view always takes the standard bar.
        If iPartEditViewMode = 0 Or iAuswahl < 1 Then StandardBar_Reset()
        ' Columns 5 and 6 store the group code and the index within that group. The Select below
        ' uses the same pair to choose the per-group pointer arrays.
        sSYSALIO_PartsList(iRow, 5) = sHAuswahl
        sSYSALIO_PartsList(iRow, 6) = iAuswahl.ToString
        ' Column 7 is the picture index: the groups sit 40 apart in P_Bitmap (0 is the standard
        ' bar).
        Select Case sHAuswahl
            ' In group "2" the picture index equals iAuswahl (5 gives 5). The other groups add
            ' their offset, so index 5 gives 45 in "7", 85 in "8", 125 in "9" and 165 in "4".
            Case "2"
                sSYSALIO_PartsList(iRow, 7) = iAuswahl.ToString
                ' Columns 8 and 9 copy the geometry and material pointers that the chosen group's
                ' arrays hold for iAuswahl.
                sSYSALIO_PartsList(iRow, 8) = iSProfil_GeoPointer(iAuswahl).ToString
                sSYSALIO_PartsList(iRow, 9) = iSProfil_MatPointer(iAuswahl).ToString
            Case "7"
                sSYSALIO_PartsList(iRow, 7) = (iAuswahl + 40).ToString
                sSYSALIO_PartsList(iRow, 8) = iVAProfil_GeoPointer(iAuswahl).ToString
                sSYSALIO_PartsList(iRow, 9) = iVAProfil_MatPointer(iAuswahl).ToString
            Case "8"
                sSYSALIO_PartsList(iRow, 7) = (iAuswahl + 80).ToString
                sSYSALIO_PartsList(iRow, 8) = iAluProfil_GeoPointer(iAuswahl).ToString
                sSYSALIO_PartsList(iRow, 9) = iAluProfil_MatPointer(iAuswahl).ToString
            Case "9"
                sSYSALIO_PartsList(iRow, 7) = (iAuswahl + 120).ToString
                sSYSALIO_PartsList(iRow, 8) = iBrassProfil_GeoPointer(iAuswahl).ToString
                sSYSALIO_PartsList(iRow, 9) = iBrassProfil_MatPointer(iAuswahl).ToString
            Case "4"
                sSYSALIO_PartsList(iRow, 7) = (iAuswahl + 160).ToString
                sSYSALIO_PartsList(iRow, 8) = iCProfil_GeoPointer(iAuswahl).ToString
                sSYSALIO_PartsList(iRow, 9) = iCProfil_MatPointer(iAuswahl).ToString
            ' Any other group code, such as "-1", stores "0" for the picture, geometry and
            ' material columns.
            Case Else
                sSYSALIO_PartsList(iRow, 7) = "0"
                sSYSALIO_PartsList(iRow, 8) = "0"
                sSYSALIO_PartsList(iRow, 9) = "0"
        End Select
        ' The catalogue text (not the short designation shown) identifies the profile in the list.
        sSYSALIO_PartsList(iRow, 10) = Trim(Label_HZ_Text_Original.Text)
        ' Decimal numbers are stored with a point whatever the user typed, so later Val calls read
        ' them in full. For example, "0,5" is stored as "0.5".
        sSYSALIO_PartsList(iRow, 11) = Replace(Trim(TextBox_Length.Text), ",", ".")
        sSYSALIO_PartsList(iRow, 12) = Replace(sPE_Tol_String_12_OT, ",", ".")
        sSYSALIO_PartsList(iRow, 13) = Replace(sPE_Tol_String_13_UT, ",", ".")
        sSYSALIO_PartsList(iRow, 14) = Replace(sPE_Tol_String_Tmp, ",", ".")
        ' An empty sG_Index is replaced by "000" before it is stored, and the same value goes into
        ' both column 15 and column 16.
        If sG_Index = "" Then sG_Index = "000"
        sSYSALIO_PartsList(iRow, 15) = sG_Index
        sSYSALIO_PartsList(iRow, 16) = sG_Index
        sSYSALIO_PartsList(iRow, 17) = Replace(Trim(TextBox_Alpha.Text), ",", ".")
        sSYSALIO_PartsList(iRow, 18) = Replace(Trim(TextBox_Beta.Text), ",", ".")
        ' The remark is written before the placeholder loop, and that loop skips column 23 so the
        ' remark survives.
        sSYSALIO_PartsList(iRow, 23) = Trim(TextBox_Bem.Text)
        ' Mass, price, area and volume (19-22, 25-30) and the short material code (24) are derived
        ' by Fill_DGV_PartsList; 31 and 32 are unused.
        For i As Integer = 19 To 32
            ' Every derived column except 23 starts as "-", so in mode 3 the values computed for
            ' the old part do not stay in the row.
            If i <> 23 Then sSYSALIO_PartsList(iRow, i) = "-"
        Next
        ' Any column still empty, for example a blank position or drawing number, is stored as
        ' "-". After the loop above, only columns 0 to 18 and 23 can actually change here.
        For i As Integer = 0 To 32
            If sSYSALIO_PartsList(iRow, i) = "" Then sSYSALIO_PartsList(iRow, i) = "-"
        Next

        ' An append raises the count by one. In mode 3 iRow is an existing row, so the count stays
        ' the same.
        If iRow > iPartsList_Count Then iPartsList_Count = iRow
        ' iDB_Index now points at the row just written, whichever mode was used.
        iDB_Index = iRow
        ' A group code of "-1" does not replace the remembered last group.
        If sHAuswahl <> "-1" Then sHAuswahl_Last = sHAuswahl

        ' Catalogue changes are written before the form closes, on this path as well as on Cancel
        ' and Exit.
        Profile_SaveChanged()

        ' Apply is the only button in this file that sets the flag to False. Cancel and Exit both
        ' set it to True.
        bPartEdit_Canceled = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel leaves the parts list alone but still keeps the catalogue changes made while the form
    ''' was open.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Button_Focus.Focus()
        Profile_SaveChanged()
        bPartEdit_Canceled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Exit of the profile data view (mode 0): keeps the shown profile for the next view.
    ''' </summary>
    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        Button_Focus.Focus()
        ' GetData_View_ProfileData runs before the save and the close, while the form's controls
        ' still show the profile.
        GetData_View_ProfileData()
        Profile_SaveChanged()
        bPartEdit_Canceled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Favourites, disabled entries and short designations changed here are kept in the user's
    ''' profile catalogues (the files the profile editor writes).
    ''' </summary>
    Private Sub Profile_SaveChanged()
        ' Nothing is written unless something marked the catalogues as changed. The flag is
        ' cleared at the end, so a second call writes nothing.
        If bProfileData_Changed = False Then Exit Sub
        ' One file per group in sUserDataFolder. For groups 4, 7, 8 and 9 the number in the file
        ' name is the same as the group code used in sHAuswahl.
        S_Profile_Save(sUserDataFolder + "\sfp-01.rdb")
        C_Profile_Save(sUserDataFolder + "\sfp-04.rdb")
        VA_Profile_Save(sUserDataFolder + "\sfp-07.rdb")
        Alu_Profile_Save(sUserDataFolder + "\sfp-08.rdb")
        Brass_Profile_Save(sUserDataFolder + "\sfp-09.rdb")
        bProfileData_Changed = False
    End Sub

    Private Sub Button_Print_Click(sender As Object, e As EventArgs) Handles Button_Print.Click
        Button_Focus.Focus()
        ' The report type is stored in the shared iPrintReport_Type before the modal print dialog
        ' opens.
        iPrintReport_Type = 1
        Form_SYSALIO_Print_Reports.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the profile data shown (description, designation, material and the visible table)
    ''' tab-separated to the clipboard.
    ''' </summary>
    Private Sub Button_Copy_Click(sender As Object, e As EventArgs) Handles Button_Copy.Click
        Dim sClip As String = ""
        Dim dgv As DataGridView = DataGridView_Results
        ' The properties grid is copied when it is visible; otherwise the results grid is copied.
        If DataGridView_Properties.Visible Then dgv = DataGridView_Properties
        Button_Focus.Focus()
        sClip = Trim(Label_AdvancedInfo.Text) & vbCrLf
        sClip = sClip & Trim(Label_HZ.Text) & vbTab & Trim(Label_HZ_Text.Text) & vbCrLf
        sClip = sClip & Trim(Label_Mat.Text) & vbTab & Trim(Label_MatText.Text) & vbCrLf & vbCrLf
        ' Each grid row becomes one line, with a tab after every cell including the last. A cell
        ' with no value still adds its tab, so the columns stay aligned: cells "a", nothing and
        ' "c" give "a", tab, tab, "c", tab.
        For i As Integer = 0 To dgv.RowCount - 1
            For j As Integer = 0 To dgv.ColumnCount - 1
                If dgv.Rows(i).Cells(j).Value IsNot Nothing Then sClip = sClip & dgv.Rows(i).Cells(j).Value.ToString
                sClip = sClip & vbTab
            Next
            sClip = sClip & vbCrLf
        Next
        ' The clipboard is cleared and then given the text as plain text only.
        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, sClip)
    End Sub

    Private Sub Button_PDF_Click(sender As Object, e As EventArgs) Handles Button_PDF.Click
        Button_Focus.Focus()
        ' The drawing number and description are put into shared variables before
        ' PDF_Drawing_Loader runs.
        sPDF_ZNr = Trim(TextBox_ZNr.Text)
        sPDF_Descr = Trim(TextBox_Descr.Text)
        PDF_Drawing_Loader()
    End Sub

    ''' <summary>
    ''' Opens or closes the zoom window beside the form (as in the area calculator).
    ''' </summary>
    Private Sub Button_ZoomWindow_GFX_Click(sender As Object, e As EventArgs) Handles Button_ZoomWindow_GFX.Click
        Dim Help_Point As New System.Drawing.Point
        Button_Focus.Focus()
        ' The zoom window is placed just right of the form. With the form at X = 100 and a client
        ' width of 800, it opens at X = 901, at the same height as the form. The position is set
        ' whether the window is being opened or closed.
        Help_Point.X = Me.Location.X + Me.ClientSize.Width + 1
        Help_Point.Y = Me.Location.Y
        Form_SYSALIO_ZoomWindow_GFX.Location = Help_Point
        ' bZoomWindow_GFX_Show records whether the window is open, and each click switches it. The
        ' zoom shows whatever image PictureBox_GFX holds at the moment it opens.
        Select Case bZoomWindow_GFX_Show
            Case True
                bZoomWindow_GFX_Show = False
                Form_SYSALIO_ZoomWindow_GFX.Close()
            Case False
                bZoomWindow_GFX_Show = True
                Form_SYSALIO_ZoomWindow_GFX.PictureBox_GFX.Image = Me.PictureBox_GFX.Image
                Form_SYSALIO_ZoomWindow_GFX.Show()
        End Select
    End Sub

    Private Sub Button_ShortDesignation_Click(sender As Object, e As EventArgs) Handles Button_ShortDesignation.Click
        Button_Focus.Focus()
        Form_SYSALIO_ShortDesignation.ShowDialog()
        ' Only a change reported by the dialog marks the catalogues for saving in
        ' Profile_SaveChanged and refills the selection combo, so new short designations appear at
        ' once.
        If bSD_BezK_changed = True Then
            bProfileData_Changed = True
            Fill_ComboBox_Auswahl()
        End If
    End Sub

#End Region

#Region "Form - Material groups, filters, tables"

    ''' <summary>
    ''' Each material button selects its group with no profile chosen (pattern of the data
    ''' wizard's start page); clicking the shown group again changes nothing.
    ''' </summary>
    Private Sub Button_Steel_Click(sender As Object, e As EventArgs) Handles Button_Steel.Click
        Button_Focus.Focus()
        ' sHAuswahl is changed before Show_Blank and PanelManager run, so both run with the new
        ' group already set. The other four material buttons follow the same order.
        If sHAuswahl <> "2" Then
            sHAuswahl = "2"
            Show_Blank()
            PanelManager()
        End If
    End Sub

    Private Sub Button_Stainless_Click(sender As Object, e As EventArgs) Handles Button_Stainless.Click
        Button_Focus.Focus()
        If sHAuswahl <> "7" Then
            sHAuswahl = "7"
            Show_Blank()
            PanelManager()
        End If
    End Sub

    Private Sub Button_Alu_Click(sender As Object, e As EventArgs) Handles Button_Alu.Click
        Button_Focus.Focus()
        If sHAuswahl <> "8" Then
            sHAuswahl = "8"
            Show_Blank()
            PanelManager()
        End If
    End Sub

    Private Sub Button_Brass_Click(sender As Object, e As EventArgs) Handles Button_Brass.Click
        Button_Focus.Focus()
        If sHAuswahl <> "9" Then
            sHAuswahl = "9"
            Show_Blank()
            PanelManager()
        End If
    End Sub

    Private Sub Button_User_Click(sender As Object, e As EventArgs) Handles Button_User.Click
        Button_Focus.Focus()
        If sHAuswahl <> "4" Then
            sHAuswahl = "4"
            Show_Blank()
            PanelManager()
        End If
    End Sub

    Private Sub Button_ShowFavsOnly_Click(sender As Object, e As EventArgs) Handles Button_ShowFavsOnly.Click
        Button_Focus.Focus()
        ' bShowFavsOnly_Switched is True only while Fill_ComboBox_Auswahl runs, which marks that
        ' refill as caused by the toggle. It is back to False before Filter_Manager runs.
        bShowFavsOnly = Not bShowFavsOnly
        bShowFavsOnly_Switched = True
        Fill_ComboBox_Auswahl()
        bShowFavsOnly_Switched = False
        Filter_Manager()
    End Sub

    Private Sub Button_ShowDisabledData_Click(sender As Object, e As EventArgs) Handles Button_ShowDisabledData.Click
        Button_Focus.Focus()
        ' Same pattern as the favourites toggle, here using bShowDisabledData_Switched.
        bShowDisabledData = Not bShowDisabledData
        bShowDisabledData_Switched = True
        Fill_ComboBox_Auswahl()
        bShowDisabledData_Switched = False
        Filter_Manager()
    End Sub

    Private Sub Button_ShowTechnicalValues_Click(sender As Object, e As EventArgs) Handles Button_ShowTechnicalValues.Click
        Button_Focus.Focus()
        ' View 0 is the technical values. Unlike view 1, it is not refilled here before
        ' TableView_Manager switches the view.
        iPE_TableView = 0
        TableView_Manager()
    End Sub

    Private Sub Button_ShowProperties_Click(sender As Object, e As EventArgs) Handles Button_ShowProperties.Click
        Button_Focus.Focus()
        ' The properties grid is filled before TableView_Manager switches to it.
        iPE_TableView = 1
        Fill_DGV_Properties()
        TableView_Manager()
    End Sub

#End Region

#Region "Form - Tolerances"

    Private Sub RadioButtonTol1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol1.CheckedChanged
        ' If the three buttons share a container, checking one unchecks another, and both raise
        ' CheckedChanged, so Tol_Manager runs twice per switch.
        Tol_Manager()
    End Sub

    Private Sub RadioButtonTol2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol2.CheckedChanged
        Tol_Manager()
    End Sub

    Private Sub RadioButtonTol3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol3.CheckedChanged
        Tol_Manager()
    End Sub

    Private Sub RadioButtonTol1_PlusMinus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol1_PlusMinus.CheckedChanged
        ' Unchecking also raises CheckedChanged, so each sign handler acts only for the button
        ' that became checked.
        If RadioButtonTol1_PlusMinus.Checked = True Then
            ' In mode 3 (±) the second value panel is hidden and copies the first: 0.5 becomes
            ' ±0.5 with both values at 0.5.
            iLTol1_Mode = 3
            Panel_Tol2.Visible = False
            TextBox_LTol2.Text = TextBox_LTol1.Text
            ' Plus is shown again for the second sign, because choosing Minus first hides it.
            RadioButtonTol2_Plus.Visible = True
            Create_TolString()
        End If
    End Sub

    Private Sub RadioButtonTol1_Plus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol1_Plus.CheckedChanged
        If RadioButtonTol1_Plus.Checked = True Then
            iLTol1_Mode = 1
            Panel_Tol2.Visible = True
            ' Choosing Plus first resets the second sign to Minus, so a new entry starts as +
            ' first value and − second value.
            RadioButtonTol2_Minus.Checked = True
            RadioButtonTol2_Plus.Visible = True
            Create_TolString()
        End If
    End Sub

    Private Sub RadioButtonTol1_Minus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol1_Minus.CheckedChanged
        If RadioButtonTol1_Minus.Checked = True Then
            iLTol1_Mode = 2
            Panel_Tol2.Visible = True
            RadioButtonTol2_Minus.Checked = True
            ' With Minus first, the second sign is set to Minus and Plus is hidden, so the pair
            ' can only be − / −. The Minus rule in Button_Apply_Click then checks the order of the
            ' two values.
            RadioButtonTol2_Plus.Visible = False
            Create_TolString()
        End If
    End Sub

    Private Sub RadioButtonTol2_Plus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol2_Plus.CheckedChanged
        If RadioButtonTol2_Plus.Checked = True Then
            ' When the second sign turns Plus, a second value at or above the first is reset to
            ' "0". For example, first 0.2 and second 0.3 gives second 0, which then passes the
            ' Plus / Plus rule in Button_Apply_Click. If the first value is 0, the second also
            ' becomes 0 and Apply still refuses the pair.
            If Val(Replace(TextBox_LTol2.Text, ",", ".")) >= Val(Replace(TextBox_LTol1.Text, ",", ".")) Then TextBox_LTol2.Text = "0"
            iLTol2_Mode = 1
            Create_TolString()
        End If
    End Sub

    Private Sub ComboBox_TolClass_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_TolClass.DrawItem
        Combo_DrawItem(ComboBox_TolClass, e)
    End Sub

    Private Sub Button_Combo_TolClass_Click(sender As Object, e As EventArgs) Handles Button_Combo_TolClass.Click
        ' The arrow button opens the list only if it is closed, then moves the focus away from the
        ' combo. The unit combos use the same pattern.
        If Not ComboBox_TolClass.DroppedDown Then ComboBox_TolClass.DroppedDown = True
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_TolClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_TolClass.SelectedIndexChanged
        ' SelectedIndex counts from 0 and iTolClass from 1. The label text comes from sLX_TolCalc
        ' starting at entry 10, so index 0 gives class 1 and entry 10, and index 2 gives class 3
        ' and entry 12.
        iTolClass = ComboBox_TolClass.SelectedIndex + 1
        Label_Dim_TolClass.Text = " " & sLX_TolCalc(10 + iTolClass - 1)
        Create_TolString()
    End Sub

    ''' <summary>
    ''' Owner drawing of the combos of this form: hot or selected items get the system highlight,
    ''' the others alternate grey-blue and WhiteSmoke.
    ''' </summary>
    Private Sub Combo_DrawItem(cb As ComboBox, e As DrawItemEventArgs)
        ' DrawItem can arrive with index −1 (the edit area with nothing selected). Leaving early
        ' avoids reading Items(−1).
        If e.Index < 0 Then Exit Sub
        Dim text As String = CStr(cb.Items(e.Index))
        ' DrawItemState is a flag set, so each state is tested with a bitwise And.
        If (e.State And DrawItemState.HotLight) <> 0 Or (e.State And DrawItemState.Selected) <> 0 Then
            e.DrawBackground()
        Else
            ' Even indexes get the grey-blue colour and odd ones WhiteSmoke: item 0 is grey-blue,
            ' item 1 WhiteSmoke, item 2 grey-blue.
            Dim BackColor As System.Drawing.Color = IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke)
            Using br As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(br, e.Bounds)
            End Using
        End If
        ' The text is drawn from the top-left corner of the item bounds in e.ForeColor. Both
        ' brushes are disposed by their Using blocks.
        Using brText As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(text, e.Font, brText, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

#End Region

#Region "Form - Units"

    Private Sub ComboBox_Unit_EPrice_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_EPrice.DrawItem
        Combo_DrawItem(ComboBox_Unit_EPrice, e)
    End Sub

    Private Sub Button_Combo_Unit_EPrice_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_EPrice.Click
        If Not ComboBox_Unit_EPrice.DroppedDown Then ComboBox_Unit_EPrice.DroppedDown = True
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_Unit_EPrice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_EPrice.SelectedIndexChanged
        ' While the form is starting, filling and preselecting the combo triggers no
        ' recalculation. After that, the 1-based currency pointer picks row index + 1 of
        ' sCurrencyField, and column 1 of that row is the unit label.
        If bPartEdit_Start = True Then Exit Sub
        iCurrencyPointer = ComboBox_Unit_EPrice.SelectedIndex + 1
        ULabel_EPreis.Text = sCurrencyField(iCurrencyPointer, 1)
        Show_Mass_Price_CutLoss()
    End Sub

    Private Sub ComboBox_Unit_Ao_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_Ao.DrawItem
        Combo_DrawItem(ComboBox_Unit_Ao, e)
    End Sub

    Private Sub Button_Combo_Unit_Ao_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_Ao.Click
        If Not ComboBox_Unit_Ao.DroppedDown Then ComboBox_Unit_Ao.DroppedDown = True
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_Unit_Ao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_Ao.SelectedIndexChanged
        ' Same start guard and 1-based pointer as the price unit. Area and volume both refresh
        ' through Show_Ao_V.
        If bPartEdit_Start = True Then Exit Sub
        iUnit_Area_Pointer = ComboBox_Unit_Ao.SelectedIndex + 1
        ULabel_Ao.Text = sUnit_Area(iUnit_Area_Pointer, 1)
        Show_Ao_V()
    End Sub

    Private Sub ComboBox_Unit_V_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_V.DrawItem
        Combo_DrawItem(ComboBox_Unit_V, e)
    End Sub

    Private Sub Button_Combo_Unit_V_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_V.Click
        If Not ComboBox_Unit_V.DroppedDown Then ComboBox_Unit_V.DroppedDown = True
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_Unit_V_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_V.SelectedIndexChanged
        If bPartEdit_Start = True Then Exit Sub
        iUnit_Volume_Pointer = ComboBox_Unit_V.SelectedIndex + 1
        ULabel_V.Text = sUnit_Volume(iUnit_Volume_Pointer, 1)
        Show_Ao_V()
    End Sub

#End Region

#Region "Form - Profiles"

    Private Sub RadioButtonVA1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA1.CheckedChanged
        ' Each profile button sets iAuswahl only when it becomes checked, then shows that
        ' profile's data.
        If RadioButtonVA1.Checked Then
            iAuswahl = 1
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA2.CheckedChanged
        If RadioButtonVA2.Checked Then
            iAuswahl = 2
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA3.CheckedChanged
        If RadioButtonVA3.Checked Then
            iAuswahl = 3
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA4.CheckedChanged
        If RadioButtonVA4.Checked Then
            iAuswahl = 4
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA5.CheckedChanged
        If RadioButtonVA5.Checked Then
            iAuswahl = 5
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA6.CheckedChanged
        If RadioButtonVA6.Checked Then
            iAuswahl = 6
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA7.CheckedChanged
        If RadioButtonVA7.Checked Then
            iAuswahl = 7
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA8.CheckedChanged
        If RadioButtonVA8.Checked Then
            iAuswahl = 8
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA9.CheckedChanged
        If RadioButtonVA9.Checked Then
            iAuswahl = 9
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA10.CheckedChanged
        If RadioButtonVA10.Checked Then
            iAuswahl = 10
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA11_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA11.CheckedChanged
        If RadioButtonVA11.Checked Then
            iAuswahl = 11
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA12_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA12.CheckedChanged
        If RadioButtonVA12.Checked Then
            iAuswahl = 12
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA13_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA13.CheckedChanged
        If RadioButtonVA13.Checked Then
            iAuswahl = 13
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA14.CheckedChanged
        If RadioButtonVA14.Checked Then
            iAuswahl = 14
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA15_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA15.CheckedChanged
        If RadioButtonVA15.Checked Then
            iAuswahl = 15
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA16_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA16.CheckedChanged
        If RadioButtonVA16.Checked Then
            iAuswahl = 16
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA17_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA17.CheckedChanged
        If RadioButtonVA17.Checked Then
            iAuswahl = 17
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA18_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA18.CheckedChanged
        If RadioButtonVA18.Checked Then
            iAuswahl = 18
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA19_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA19.CheckedChanged
        If RadioButtonVA19.Checked Then
            iAuswahl = 19
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA20_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA20.CheckedChanged
        If RadioButtonVA20.Checked Then
            iAuswahl = 20
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA21_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA21.CheckedChanged
        If RadioButtonVA21.Checked Then
            iAuswahl = 21
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA22_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA22.CheckedChanged
        If RadioButtonVA22.Checked Then
            iAuswahl = 22
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA23_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA23.CheckedChanged
        If RadioButtonVA23.Checked Then
            iAuswahl = 23
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA24_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA24.CheckedChanged
        If RadioButtonVA24.Checked Then
            iAuswahl = 24
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA25_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA25.CheckedChanged
        If RadioButtonVA25.Checked Then
            iAuswahl = 25
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA26_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA26.CheckedChanged
        If RadioButtonVA26.Checked Then
            iAuswahl = 26
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA27_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA27.CheckedChanged
        If RadioButtonVA27.Checked Then
            iAuswahl = 27
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA28_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA28.CheckedChanged
        If RadioButtonVA28.Checked Then
            iAuswahl = 28
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA29_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA29.CheckedChanged
        If RadioButtonVA29.Checked Then
            iAuswahl = 29
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA30_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA30.CheckedChanged
        If RadioButtonVA30.Checked Then
            iAuswahl = 30
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonVA31_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVA31.CheckedChanged
        If RadioButtonVA31.Checked Then
            iAuswahl = 31
            Show_ProfilData()
        End If
    End Sub

    ''' <summary>
    ''' The Cus buttons reuse indexes 27 to 31, the same numbers as VA27 to VA31. Which catalogue an
    ''' index refers to is settled by sHAuswahl, as the Select in Button_Apply_Click shows.
    ''' </summary>
    Private Sub RadioButtonCus27_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus27.CheckedChanged
        If RadioButtonCus27.Checked Then
            iAuswahl = 27
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus28_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus28.CheckedChanged
        If RadioButtonCus28.Checked Then
            iAuswahl = 28
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus29_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus29.CheckedChanged
        If RadioButtonCus29.Checked Then
            iAuswahl = 29
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus30_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus30.CheckedChanged
        If RadioButtonCus30.Checked Then
            iAuswahl = 30
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus31_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus31.CheckedChanged
        If RadioButtonCus31.Checked Then
            iAuswahl = 31
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus32_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus32.CheckedChanged
        If RadioButtonCus32.Checked Then
            iAuswahl = 32
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus33_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus33.CheckedChanged
        If RadioButtonCus33.Checked Then
            iAuswahl = 33
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus34_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus34.CheckedChanged
        If RadioButtonCus34.Checked Then
            iAuswahl = 34
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus35_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus35.CheckedChanged
        If RadioButtonCus35.Checked Then
            iAuswahl = 35
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus36_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus36.CheckedChanged
        If RadioButtonCus36.Checked Then
            iAuswahl = 36
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus37_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus37.CheckedChanged
        If RadioButtonCus37.Checked Then
            iAuswahl = 37
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus38_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus38.CheckedChanged
        If RadioButtonCus38.Checked Then
            iAuswahl = 38
            Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus39_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus39.CheckedChanged
        If RadioButtonCus39.Checked Then
            iAuswahl = 39
            Show_ProfilData()
        End If
    End Sub

    ''' <summary>
    ''' Cus40 gives the highest index set in this file, 40.
    ''' </summary>
    Private Sub RadioButtonCus40_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCus40.CheckedChanged
        If RadioButtonCus40.Checked Then
            iAuswahl = 40
            Show_ProfilData()
        End If
    End Sub

#End Region

End Class
