Partial Public Class frm_sysalio_viewprops
    Inherits System.Windows.Forms.Form

    ' The dialog's own choices until Apply: alignment of parts-list column 1 (0 left, 1 centre,
    ' 2 right), width of the cut list's done column (0 standard, 1 wide) and the parts list's
    ' area and volume units (1-based rows of sUnit_Area / sUnit_Volume).
    Private iCA1 As Integer
    Private iCW15 As Integer
    Private iUnit_Area_Pointer_VP As Integer
    Private iUnit_Volume_Pointer_VP As Integer

    ''' <summary>
    ''' Writes every value the dialog shows for its list back into the settings, saves the ini and
    ''' refills the main window's grid of that list.
    ''' </summary>
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        Dim iFont, iOrientation, iGFX As Integer

        ' RadioButton1 gives font 1 and anything else gives 2. RadioButton3 gives orientation 1
        ' and anything else gives 2.
        If RadioButton1.Checked Then iFont = 1 Else iFont = 2
        If RadioButton3.Checked Then iOrientation = 1 Else iOrientation = 2
        ' Starts at 0, so the value stays 0 when neither GFX1 nor GFX2 is checked. The later test
        ' wins, so GFX2 would override GFX1.
        iGFX = 0
        If RadioButtonGFX1.Checked Then iGFX = 1
        If RadioButtonGFX2.Checked Then iGFX = 2

        ' Picks which list's settings receive the dialog state. Modes 2 and 5 share the cut-list
        ' settings. Any other mode writes nothing list-specific, but the logo and ini steps below
        ' still run.
        Select Case iViewPropMode
            Case 1
                ' Besides the column flags, this also writes bPartsList_Show_AlphaBetaAlt from
                ' CheckBox25.
                Get_PartsList_ColVisible()
                bPartsList_CopyTName = CheckBox15.Checked
                bPartsList_CopyHeaders = CheckBox16.Checked
                bPartsList_CopyProjectDescription = CheckBox17.Checked
                bPartsList_PrintProjectDescription = CheckBox18.Checked
                bPartsList_ShowPDF_Button = CheckBox_PDF_ShowButton.Checked
                iPartsList_PrintFont = iFont
                iPartsList_PrinterOrientation = iOrientation
                iPartsList_GFX_PrintSize = iGFX
                ' These pointers hold whatever the unit combo handlers last set, including the
                ' initial selection made by Fill_Combo_Unit_Ao and Fill_Combo_Unit_V.
                iUnit_Area_Pointer_PartsList = iUnit_Area_Pointer_VP
                iUnit_Volume_Pointer_PartsList = iUnit_Volume_Pointer_VP
                ' Column 1 is the first of the 16 digits Ini_Save writes.
                iPartsList_PrintColAlignment(1) = iCA1
                sPartsList_PrintColAlignment = ""
                ' Entries 2 to 16 keep their stored values. For example, iCA1 = 2 with all other
                ' entries 0 gives "2000000000000000".
                For z As Integer = 1 To 16
                    sPartsList_PrintColAlignment = sPartsList_PrintColAlignment & iPartsList_PrintColAlignment(z).ToString
                Next z
            Case 2, 5
                ' Also sets bCutList_Show_AlphaBetaAlt from CheckBox25.
                Get_CutList_ColVisible()
                bCutList_CopyTName = CheckBox15.Checked
                bCutList_CopyHeaders = CheckBox16.Checked
                bCutList_CopyProjectDescription = CheckBox17.Checked
                bCutList_PrintProjectDescription = CheckBox18.Checked
                bCutList_PrintColDone = CheckBox19.Checked
                bCutList_CopyAddInfo = CheckBox22.Checked
                bCutList_ShowSum = CheckBox_ShowSum.Checked
                iCutList_PrintFont = iFont
                iCutList_PrinterOrientation = iOrientation
                iCutList_GFX_PrintSize = iGFX
                iCutList_ColDone_Wide = iCW15
                ' The bar-view flags are written only in the cut-list modes, so the other modes
                ' leave them untouched.
                bCutListBar_Sum = RadioButton_CLB_Sum.Checked
                bBar_GFX_RL = RadioButton_BarView1.Checked
            Case 3
                Get_OffCutList_ColVisible()
                bOffCutList_CopyTName = CheckBox15.Checked
                bOffCutList_CopyHeaders = CheckBox16.Checked
                bOffCutList_CopyProjectDescription = CheckBox17.Checked
                bOffCutList_PrintProjectDescription = CheckBox18.Checked
                bOffCutList_ShowSum = CheckBox_ShowSum.Checked
                iOffCutList_PrintFont = iFont
                iOffCutList_PrinterOrientation = iOrientation
                iOffCutList_GFX_PrintSize = iGFX
            Case 4
                Get_OrderList_ColVisible()
                bOrderList_CopyTName = CheckBox15.Checked
                bOrderList_CopyHeaders = CheckBox16.Checked
                bOrderList_CopyProjectDescription = CheckBox17.Checked
                bOrderList_PrintProjectDescription = CheckBox18.Checked
                bOrderList_ShowSum = CheckBox_ShowSum.Checked
                iOrderList_PrintFont = iFont
                iOrderList_PrinterOrientation = iOrientation
                iOrderList_GFX_PrintSize = iGFX
        End Select

        ' The logo settings are written in every mode, after the list-specific block.
        bPrintLogo = CheckBox20.Checked
        ' sLogoFileName_New is set only by the logo browse and reset handlers. Until Apply runs,
        ' the stored name does not change.
        sLogoFileName = sLogoFileName_New

        ' Set only on this path; Button_Cancel_Click closes the dialog without it.
        bViewProps_Apply = True
        ' Saving comes after every assignment above, so the ini receives the new values.
        Ini_Save(sAppDataFolder & "\PreCut\sysalio.ini")

        ' Refills the grid that belongs to the same mode, so the main window shows the saved
        ' columns.
        Select Case iViewPropMode
            Case 1 : frm_sysalio_main.Fill_DGV_PartsList()
            Case 2, 5 : frm_sysalio_main.Fill_DGV_CutList()
            Case 3 : frm_sysalio_main.Fill_DGV_OffCutList()
            Case 4 : frm_sysalio_main.Fill_DGV_OrderList()
        End Select

        Me.Close()
    End Sub

    ''' <summary>
    ''' A column tick enables the unit tick of the same row (CheckBoxN / CheckBoxUN) and the
    ''' sub-option under the angle column; the print warning follows.
    ''' </summary>
    Private Sub CheckBox_Col_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged, CheckBox6.CheckedChanged, CheckBox7.CheckedChanged, CheckBox8.CheckedChanged, CheckBox9.CheckedChanged, CheckBox10.CheckedChanged, CheckBox11.CheckedChanged, CheckBox12.CheckedChanged, CheckBox13.CheckedChanged, CheckBox14.CheckedChanged, CheckBox21.CheckedChanged, CheckBox_mE_mG.CheckedChanged, CheckBox_Ao_AoG.CheckedChanged, CheckBox_VE_VG.CheckedChanged
        ' While the dialog loads, setting the ticks must not toggle unit boxes or recount the
        ' warning.
        If bViewProps_Start Then Exit Sub
        Dim cb As CheckBox = DirectCast(sender, CheckBox)
        ' Mid from position 9 drops "CheckBox", so "CheckBox10" finds "CheckBoxU10" and
        ' "CheckBox_mE_mG" finds "CheckBoxU_mE_mG". The search includes nested containers.
        Dim c() As Control = Me.Controls.Find("CheckBoxU" & Mid(cb.Name, 9), True)

        ' Columns with no unit partner find nothing and are skipped.
        If c.Length > 0 Then c(0).Enabled = cb.Checked
        Select Case iViewPropMode
            ' The parts list keys Panel25 to CheckBox10 and the cut lists key it to CheckBox11.
            ' Modes 3 and 4 leave the panel as it is.
            Case 1 : Panel25.Enabled = CheckBox10.Checked
            Case 2, 5 : Panel25.Enabled = CheckBox11.Checked
        End Select
        Check_PrinterOrientation()
    End Sub

    ''' <summary>
    ''' A unit tick shows the unit in every cell; the column caption then drops its " [unit]".
    ''' </summary>
    Private Sub CheckBoxU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxU5.CheckedChanged, CheckBoxU6.CheckedChanged, CheckBoxU7.CheckedChanged, CheckBoxU8.CheckedChanged, CheckBoxU9.CheckedChanged, CheckBoxU10.CheckedChanged, CheckBoxU11.CheckedChanged, CheckBoxU12.CheckedChanged, CheckBoxU13.CheckedChanged, CheckBoxU_mE_mG.CheckedChanged, CheckBoxU_Ao_AoG.CheckedChanged, CheckBoxU_VE_VG.CheckedChanged
        If bViewProps_Start Then Exit Sub
        Dim cbU As CheckBox = DirectCast(sender, CheckBox)
        ' Mid from position 10 drops "CheckBoxU", so "CheckBoxU_Ao_AoG" finds "CheckBox_Ao_AoG".
        Dim cb As CheckBox = DirectCast(Me.Controls.Find("CheckBox" & Mid(cbU.Name, 10), True)(0), CheckBox)

        ' Area and volume take the unit currently chosen in their combo, because that unit can
        ' change before Apply. Every other column uses the unit checkbox's own caption as its
        ' unit.
        If cbU Is CheckBoxU_Ao_AoG Then
            Unit_Caption(cb, cbU.Checked, sUnit_Area(iUnit_Area_Pointer_VP, 1))
        ElseIf cbU Is CheckBoxU_VE_VG Then
            Unit_Caption(cb, cbU.Checked, sUnit_Volume(iUnit_Volume_Pointer_VP, 1))
        Else
            Unit_Caption(cb, cbU.Checked, cbU.Text)
        End If
        Check_PrinterOrientation()
    End Sub

    ''' <summary>
    ''' Strips any existing trailing " [..]" first, so repeated calls never stack brackets. For
    ''' example, "Length [mm]" becomes "Length" when the unit is visible per cell, and becomes
    ''' "Length [mm]" again when it is not.
    ''' </summary>
    Private Sub Unit_Caption(ByVal cb As CheckBox, ByVal bUnitVisible As Boolean, ByVal sUnit As String)
        If cb.Text.EndsWith("]") And cb.Text.Contains(" [") Then cb.Text = cb.Text.Substring(0, cb.Text.LastIndexOf(" ["))
        If Not bUnitVisible Then cb.Text = cb.Text & " [" & sUnit & "]"
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when RadioButton3 loses its check, so switching the orientation
    ''' away from it recounts here too.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Check_PrinterOrientation()
    End Sub

    '--- Alignment of parts-list column 1 ---
    Private Sub Button_CA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CA1_0.Click, Button_CA1_1.Click, Button_CA1_2.Click
        ' Mid from position 12 takes the digit after "Button_CA1_", so "Button_CA1_2" sets iCA1 to
        ' 2.
        iCA1 = CInt(Val(Mid(DirectCast(sender, Button).Name, 12)))
        Button_CA1_Manager()
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' All three buttons are reset before one is highlighted. Case Else highlights the left button
    ''' for 0 and for any out-of-range value.
    ''' </summary>
    Private Sub Button_CA1_Manager()
        Button_CA1_0.BackColor = Button_BG_Color
        Button_CA1_1.BackColor = Button_BG_Color
        Button_CA1_2.BackColor = Button_BG_Color
        Select Case iCA1
            Case 1 : Button_CA1_1.BackColor = Button_BG_Checked_Color
            Case 2 : Button_CA1_2.BackColor = Button_BG_Checked_Color
            Case Else : Button_CA1_0.BackColor = Button_BG_Checked_Color
        End Select
    End Sub

    '--- Width of the cut list's done column ---
    Private Sub Button_CW15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CW15_0.Click, Button_CW15_1.Click
        ' "Button_CW15_" is 12 characters long, so the digit is read from position 13.
        iCW15 = CInt(Val(Mid(DirectCast(sender, Button).Name, 13)))
        Button_CW15_Manager()
        Button_Focus.Focus()
    End Sub

    Private Sub Button_CW15_Manager()
        Button_CW15_0.BackColor = Button_BG_Color
        Button_CW15_1.BackColor = Button_BG_Color
        ' Any value other than 1 highlights the standard-width button.
        If iCW15 = 1 Then Button_CW15_1.BackColor = Button_BG_Checked_Color Else Button_CW15_0.BackColor = Button_BG_Checked_Color
    End Sub

    '--- Area and volume units of the parts list ---
    Private Sub Fill_Combo_Unit_Ao()
        With ComboBox_Unit_Ao
            .Items.Clear()
            For Cnt As Integer = 1 To iUnit_Area_Count
                .Items.Add(sUnit_Area(Cnt, 1) + " - " + sUnit_Area(Cnt, 3))
            Next
            ' Pointers are 1-based and combo indexes are 0-based. Changing SelectedIndex raises
            ' SelectedIndexChanged, which initialises iUnit_Area_Pointer_VP from the stored
            ' parts-list pointer.
            .SelectedIndex = iUnit_Area_Pointer_PartsList - 1
            .Refresh()
        End With
    End Sub

    Private Sub Fill_Combo_Unit_V()
        With ComboBox_Unit_V
            .Items.Clear()
            For Cnt As Integer = 1 To iUnit_Volume_Count
                .Items.Add(sUnit_Volume(Cnt, 1) + " - " + sUnit_Volume(Cnt, 3))
            Next
            ' Same conversion as the area combo, and it seeds iUnit_Volume_Pointer_VP the same
            ' way.
            .SelectedIndex = iUnit_Volume_Pointer_PartsList - 1
            .Refresh()
        End With
    End Sub

    Private Sub ComboBox_Unit_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles ComboBox_Unit_Ao.DrawItem, ComboBox_Unit_V.DrawItem
        ' A negative index comes with no item to draw, for example when the combo is empty.
        If e.Index < 0 Then Exit Sub
        Dim StrSource As String = CType(DirectCast(sender, ComboBox).Items(e.Index), String)

        ' Hot or selected items get the system highlight background. Other rows alternate, so
        ' index 0 is 225,228,232 and index 1 is WhiteSmoke.
        If (e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim brushColor As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using cellBrush As SolidBrush = New SolidBrush(brushColor)
                e.Graphics.FillRectangle(cellBrush, e.Bounds)
            End Using
        End If

        Using sBrush As SolidBrush = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(StrSource, e.Font, sBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    Private Sub Button_Combo_Unit_Ao_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Combo_Unit_Ao.Click
        ' The side button opens the dropdown only if it is not already open.
        If Not ComboBox_Unit_Ao.DroppedDown Then ComboBox_Unit_Ao.DroppedDown = True
        Button_Focus.Focus()
    End Sub

    Private Sub Button_Combo_Unit_V_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Combo_Unit_V.Click
        If Not ComboBox_Unit_V.DroppedDown Then ComboBox_Unit_V.DroppedDown = True
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_Unit_Ao_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Unit_Ao.SelectedIndexChanged
        ' Converts back to a 1-based row of sUnit_Area. For example, combo index 0 gives row 1.
        iUnit_Area_Pointer_VP = ComboBox_Unit_Ao.SelectedIndex + 1
        ULabel_Ao.Text = sUnit_Area(iUnit_Area_Pointer_VP, 1)
        ' Updates the label and the column caption at once, so an unapplied unit choice is already
        ' visible in the dialog.
        Unit_Caption(CheckBox_Ao_AoG, CheckBoxU_Ao_AoG.Checked, sUnit_Area(iUnit_Area_Pointer_VP, 1))
    End Sub

    Private Sub ComboBox_Unit_V_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Unit_V.SelectedIndexChanged
        iUnit_Volume_Pointer_VP = ComboBox_Unit_V.SelectedIndex + 1
        ULabel_V.Text = sUnit_Volume(iUnit_Volume_Pointer_VP, 1)
        Unit_Caption(CheckBox_VE_VG, CheckBoxU_VE_VG.Checked, sUnit_Volume(iUnit_Volume_Pointer_VP, 1))
    End Sub

    '--- Logo ---
    Private Sub Button_SetLogoPath_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_SetLogoPath.Click
        ' Clearing FileName stops the previous choice from being preselected.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "*.png;*.jpg;*.jpeg;*.bmp;*.gif|*.png;*.jpg;*.jpeg;*.bmp;*.gif"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' If the image cannot be loaded, the exception skips the lines below, so the
                ' previous logo, name and reset state stay as they were.
                Panel_Logo.BackgroundImage = Image.FromFile(OpenFileDialog1.FileName)
                sLogoFileName_New = OpenFileDialog1.FileName
                Label_LogoFileName.Text = sLogoFileName_New
                Button_ResetLogo.Enabled = True
            Catch ex As Exception
            End Try
        End If
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Restores a built-in image chosen by bASteel_Pro. The "-" name is committed only when Apply
    ''' copies it into sLogoFileName.
    ''' </summary>
    Private Sub Button_ResetLogo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_ResetLogo.Click
        If bASteel_Pro = True Then
            Panel_Logo.BackgroundImage = My.Resources.calnovia_white_40x34
        Else
            Panel_Logo.BackgroundImage = My.Resources.lormelin_white_40x29
        End If
        sLogoFileName_New = "-"
        Label_LogoFileName.Text = sLogoFileName_New
        Button_ResetLogo.Enabled = False
        Button_Focus.Focus()
    End Sub

    Private Sub Button_DataStructure_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_DataStructure.Click
        ' Focus moves first, then the data-structure dialog opens modally and blocks until it
        ' closes.
        Button_Focus.Focus()
        frm_sysalio_datastructure.ShowDialog()
    End Sub

End Class
