' Reads one shared set of column checkboxes into visibility arrays for several lists, sets the
' form's captions and tooltips from language string tables, enlarges fonts, and warns when too
' many columns are ticked. The same CheckBox controls serve every list, and iViewPropMode picks
' the Get_*_ColVisible routine that maps them. Each list has its own index layout in its own
' array. Check_PrinterOrientation calls that getter and then counts the ticked entries, so running
' the check already rewrites the shared arrays. While bViewProps_Start is true, both the check and
' the order-list getter do nothing.
Partial Public Class frm_sysalio_viewprops
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only RadioButton3 can show the warning; in any other state PictureBox_Warning stays hidden.
    ''' Modes 2 and 5 both count the cut list. Mode 3 allows 8 columns, while the other modes allow
    ''' 6. Entries a getter does not write, such as index 0 of the parts list, keep their earlier
    ''' values and still count.
    ''' </summary>
    Private Sub Check_PrinterOrientation()
        If Not bViewProps_Start Then
            Dim iVC As Integer = 0

            ' Hidden first, so a count that is back at or under the limit clears a warning left by
            ' an earlier call.
            PictureBox_Warning.Visible = False
            If RadioButton3.Checked Then
                Select Case iViewPropMode
                    Case 1
                        Get_PartsList_ColVisible()
                        ' Mirrored pairs count twice. For example, CheckBox1 to CheckBox4 plus
                        ' CheckBox10 set indices 1 to 4, 17 and 18, giving 6 with no warning. One
                        ' more tick gives 7 and shows it. The loop ends at 30, the last index the
                        ' getter writes (the Ao/AoG and VE/VG pairs are 27/28 and 29/30).
                        For X As Integer = 0 To 30
                            If bPartsList_ColVisible(X) Then iVC = iVC + 1
                        Next
                        If iVC > 6 Then PictureBox_Warning.Visible = True

                    Case 2
                        Get_CutList_ColVisible()
                        ' Counts 0 to 24, but Get_CutList_ColVisible writes no index above 22.
                        ' Index 18 copies 17, so CheckBox11 counts twice. Example: CheckBox1 to
                        ' CheckBox6 set indices 0 to 4 and 7, giving 6 and no warning; adding
                        ' CheckBox11 gives 8 and shows it.
                        For X As Integer = 0 To 24
                            If bCutList_ColVisible(X) Then iVC = iVC + 1
                        Next
                        If iVC > 6 Then PictureBox_Warning.Visible = True

                    Case 3
                        Get_OffCutList_ColVisible()
                        ' The getter writes eight indices with no mirrored pairs, so ticking all
                        ' eight mapped checkboxes gives 8, which does not pass the limit. Only
                        ' true values left at the unwritten indices 1, 2, 4, 5 and 8 can push the
                        ' count above it.
                        For X As Integer = 0 To 12
                            If bOffCutList_ColVisible(X) Then iVC = iVC + 1
                        Next
                        If iVC > 8 Then PictureBox_Warning.Visible = True

                    Case 4
                        Get_OrderList_ColVisible()
                        ' Ends at 17, so the pair 16/17 that CheckBox11 sets counts twice.
                        For X As Integer = 0 To 17
                            If bOrderList_ColVisible(X) Then iVC = iVC + 1
                        Next
                        If iVC > 6 Then PictureBox_Warning.Visible = True

                    Case 5
                        ' Same cut-list count and limit as mode 2.
                        Get_CutList_ColVisible()
                        For X As Integer = 0 To 24
                            If bCutList_ColVisible(X) Then iVC = iVC + 1
                        Next
                        If iVC > 6 Then PictureBox_Warning.Visible = True
                End Select
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fonts come from iFH0 for the heading, iFH1 bold for the panel labels and iFTX for the other
    ''' controls. Most position changes are relative to the current Top, so a second call moves
    ''' those controls up another 2 pixels. CheckBox1 to CheckBox7 and CheckBox_PDF_ShowButton
    ''' instead get an absolute Top of 2.
    ''' </summary>
    Private Sub Set_BigFonts()

        Label_Head.Font = New System.Drawing.Font(Label_Head.Font.FontFamily, iFH0, FontStyle.Regular)
        Label_Head.Top = Label_Head.Top - 2

        ' Only direct children of each panel are visited, so labels or radio buttons inside nested
        ' containers keep their font and position.
        For Each C As Control In Panel_Props.Controls
            If TypeOf C Is Label Then
                DirectCast(C, Label).Font = New System.Drawing.Font(DirectCast(C, Label).Font.FontFamily, iFH1, FontStyle.Bold)
                DirectCast(C, Label).Top = DirectCast(C, Label).Top - 2
            End If
        Next

        CheckBox1.Font = New System.Drawing.Font(CheckBox1.Font.FontFamily, iFTX, FontStyle.Regular)
        CheckBox1.Top = 2
        CheckBox2.Font = New System.Drawing.Font(CheckBox2.Font.FontFamily, iFTX, FontStyle.Regular)
        CheckBox2.Top = 2
        CheckBox3.Font = New System.Drawing.Font(CheckBox3.Font.FontFamily, iFTX, FontStyle.Regular)
        CheckBox3.Top = 2
        CheckBox4.Font = New System.Drawing.Font(CheckBox4.Font.FontFamily, iFTX, FontStyle.Regular)
        CheckBox4.Top = 2
        CheckBox5.Font = New System.Drawing.Font(CheckBox5.Font.FontFamily, iFTX, FontStyle.Regular)
        CheckBox5.Top = 2
        CheckBox6.Font = New System.Drawing.Font(CheckBox6.Font.FontFamily, iFTX, FontStyle.Regular)
        CheckBox6.Top = 2
        CheckBox7.Font = New System.Drawing.Font(CheckBox7.Font.FontFamily, iFTX, FontStyle.Regular)
        CheckBox7.Top = 2

        CheckBox_PDF_ShowButton.Font = New System.Drawing.Font(CheckBox_PDF_ShowButton.Font.FontFamily, iFTX, FontStyle.Regular)
        CheckBox_PDF_ShowButton.Top = 2

        For Each C As Control In Panel_RB.Controls
            If TypeOf C Is RadioButton Then
                DirectCast(C, RadioButton).Font = New System.Drawing.Font(DirectCast(C, RadioButton).Font.FontFamily, iFTX, FontStyle.Regular)
                DirectCast(C, RadioButton).Top = DirectCast(C, RadioButton).Top - 2
            End If
        Next

        For Each C As Control In Panel_GFX.Controls
            If TypeOf C Is RadioButton Then
                DirectCast(C, RadioButton).Font = New System.Drawing.Font(DirectCast(C, RadioButton).Font.FontFamily, iFTX, FontStyle.Regular)
                DirectCast(C, RadioButton).Top = DirectCast(C, RadioButton).Top - 2
            End If
        Next
        For Each C As Control In Panel_Format.Controls
            If TypeOf C Is RadioButton Then
                DirectCast(C, RadioButton).Font = New System.Drawing.Font(DirectCast(C, RadioButton).Font.FontFamily, iFTX, FontStyle.Regular)
                DirectCast(C, RadioButton).Top = DirectCast(C, RadioButton).Top - 2
            End If
        Next
        For Each C As Control In Panel_CLB_Sum.Controls
            If TypeOf C Is RadioButton Then
                DirectCast(C, RadioButton).Font = New System.Drawing.Font(DirectCast(C, RadioButton).Font.FontFamily, iFTX, FontStyle.Regular)
                DirectCast(C, RadioButton).Top = DirectCast(C, RadioButton).Top - 2
            End If
        Next

        ' The combo box and the button-bar buttons change font only, not position.
        ComboBox_Unit_Ao.Font = New System.Drawing.Font(ComboBox_Unit_Ao.Font.FontFamily, iFTX, FontStyle.Regular)

        For Each C As Control In Panel_Buttonbar.Controls
            If TypeOf C Is Button Then
                DirectCast(C, Button).Font = New System.Drawing.Font(DirectCast(C, Button).Font.FontFamily, iFTX, FontStyle.Regular)
            End If
        Next

    End Sub


    ''' <summary>
    ''' Every caption and tooltip is an index into sLX_General, sLX_ViewProps or sLX_Main_Settings,
    ''' so each index used here must exist in whichever language table is loaded.
    ''' </summary>
    Private Sub Language_Set()

        Me.Text = sLX_General(1)
        Label_Info.Text = sLX_ViewProps(5)
        Label_Copy.Text = sLX_ViewProps(6)

        CheckBox15.Text = sLX_ViewProps(7)
        CheckBox16.Text = sLX_ViewProps(8)

        CheckBox22.Text = sLX_ViewProps(39)

        ' VB's And evaluates both flags. CheckBox17 and CheckBox18 take entries 45 and 46 only
        ' when both flags are true; otherwise they take 9 and 11.
        If bASteel_Pro And bASteel_Override_PD Then
            CheckBox17.Text = sLX_ViewProps(45)
            CheckBox18.Text = sLX_ViewProps(46)
        Else
            CheckBox17.Text = sLX_ViewProps(9)
            CheckBox18.Text = sLX_ViewProps(11)
        End If
        Label_Print.Text = sLX_ViewProps(10)
        RadioButton1.Text = sLX_ViewProps(12)
        RadioButton2.Text = sLX_ViewProps(13)

        CheckBox19.Text = sLX_ViewProps(14)

        CheckBox20.Text = sLX_ViewProps(15)

        ToolTip1.SetToolTip(Button_SetLogoPath, sLX_ViewProps(16))

        ' All of these unit checkboxes share tooltip 17, and the picture boxes below share 18 or
        ' 19, so editing one table entry changes every control that uses it.
        ToolTip1.SetToolTip(CheckBoxU6, sLX_ViewProps(17))
        ToolTip1.SetToolTip(CheckBoxU7, sLX_ViewProps(17))
        ToolTip1.SetToolTip(CheckBoxU8, sLX_ViewProps(17))
        ToolTip1.SetToolTip(CheckBoxU9, sLX_ViewProps(17))
        ToolTip1.SetToolTip(CheckBoxU10, sLX_ViewProps(17))
        ToolTip1.SetToolTip(CheckBoxU11, sLX_ViewProps(17))
        ToolTip1.SetToolTip(CheckBoxU12, sLX_ViewProps(17))
        ToolTip1.SetToolTip(CheckBoxU13, sLX_ViewProps(17))

        ToolTip1.SetToolTip(CheckBoxU_mE_mG, sLX_ViewProps(17))
        ToolTip1.SetToolTip(CheckBoxU_Ao_AoG, sLX_ViewProps(17))
        ToolTip1.SetToolTip(CheckBoxU_VE_VG, sLX_ViewProps(17))

        ToolTip1.SetToolTip(PictureBox11, sLX_ViewProps(18))
        ToolTip1.SetToolTip(PictureBox12, sLX_ViewProps(18))
        ToolTip1.SetToolTip(PictureBox13, sLX_ViewProps(18))
        ToolTip1.SetToolTip(PictureBox_mE_mG, sLX_ViewProps(18))
        ToolTip1.SetToolTip(PictureBox_Ao_AoG, sLX_ViewProps(18))
        ToolTip1.SetToolTip(PictureBox_VE_VG, sLX_ViewProps(18))

        ToolTip1.SetToolTip(PictureBox2, sLX_ViewProps(19))
        ToolTip1.SetToolTip(PictureBox3, sLX_ViewProps(19))
        ToolTip1.SetToolTip(PictureBox5, sLX_ViewProps(19))
        ToolTip1.SetToolTip(PictureBox6, sLX_ViewProps(19))
        ToolTip1.SetToolTip(PictureBox9, sLX_ViewProps(19))
        ToolTip1.SetToolTip(PictureBox10, sLX_ViewProps(19))

        RadioButton3.Text = sLX_ViewProps(20)
        RadioButton4.Text = sLX_ViewProps(21)

        ToolTip4.ToolTipTitle = sLX_General(1)
        ' Entries 22 and 23 are joined with a carriage return into two lines, under the same title
        ' string as the form caption.
        ToolTip4.SetToolTip(PictureBox_Warning, sLX_ViewProps(22) & vbCr & sLX_ViewProps(23))


        RadioButtonGFX0.Text = sLX_ViewProps(24)
        RadioButtonGFX1.Text = sLX_ViewProps(25)
        RadioButtonGFX2.Text = sLX_ViewProps(26)

        ' Shows the stored logo file name unchanged; it does not come from a language table.
        Label_LogoFileName.Text = sLogoFileName

        CheckBox_ShowSum.Text = sLX_ViewProps(27)

        ' The eight leading spaces move the caption right inside the checkbox.
        CheckBox_PDF_ShowButton.Text = "        " & sLX_ViewProps(29)

        Label_BarView_Head.Text = sLX_ViewProps(48)
        RadioButton_BarView1.Text = sLX_ViewProps(49)
        RadioButton_BarView2.Text = sLX_ViewProps(50)

        RadioButton_CLB_Sum.Text = sLX_ViewProps(35)
        RadioButton_CLB_Single.Text = sLX_ViewProps(36)

        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)

        ToolTip1.SetToolTip(Button_CA1_0, sLX_ViewProps(30))
        ToolTip1.SetToolTip(Button_CA1_1, sLX_ViewProps(31))
        ToolTip1.SetToolTip(Button_CA1_2, sLX_ViewProps(32))
        ToolTip1.SetToolTip(Button_DataStructure, sLX_Main_Settings(14))

        ToolTip1.SetToolTip(Button_ResetLogo, sLX_ViewProps(33))


        ToolTip1.SetToolTip(Button_CW15_0, sLX_ViewProps(37))
        ToolTip1.SetToolTip(Button_CW15_1, sLX_ViewProps(38))


    End Sub

    ''' <summary>
    ''' Closes without reading the checkboxes. Values that Check_PrinterOrientation already wrote
    ''' into the shared visibility arrays are not undone here.
    ''' </summary>
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The parts-list layout differs from the other lists; for example, CheckBox1 sets index 1 here
    ''' but index 0 in the cut and off-cut lists. Indices 0, 5, 6, 8, 9, 11 to 13 and 15 are never
    ''' written and keep their values. CheckBox7 is not read.
    ''' </summary>
    Private Sub Get_PartsList_ColVisible()
        bPartsList_ColVisible(1) = CheckBox1.Checked
        bPartsList_ColVisible(2) = CheckBox2.Checked
        bPartsList_ColVisible(3) = CheckBox3.Checked
        bPartsList_ColVisible(4) = CheckBox4.Checked
        bPartsList_ColVisible(7) = CheckBox5.Checked
        bPartsList_ColVisible(10) = CheckBox6.Checked
        bPartsList_ColVisible(14) = CheckBox8.Checked
        bPartsList_ColVisible(16) = CheckBox9.Checked
        bPartsList_ColVisible(17) = CheckBox10.Checked
        ' Each mirrored index copies the array value written on the line before, not the checkbox,
        ' so the pair always matches. Reversing the two lines would copy the old value.
        bPartsList_ColVisible(18) = bPartsList_ColVisible(17)
        bPartsList_ColVisible(19) = CheckBox11.Checked
        ' CheckBox25 sets a separate flag here and in the cut list, so it adds nothing to any
        ' column count.
        bPartsList_Show_AlphaBetaAlt = CheckBox25.Checked
        bPartsList_ColVisible(20) = bPartsList_ColVisible(19)
        bPartsList_ColVisible(21) = CheckBox12.Checked
        bPartsList_ColVisible(22) = bPartsList_ColVisible(21)
        bPartsList_ColVisible(23) = CheckBox13.Checked
        bPartsList_ColVisible(24) = CheckBox14.Checked
        bPartsList_ColVisible(25) = CheckBox_mE_mG.Checked
        bPartsList_ColVisible(26) = bPartsList_ColVisible(25)
        bPartsList_ColVisible(27) = CheckBox_Ao_AoG.Checked
        bPartsList_ColVisible(28) = bPartsList_ColVisible(27)
        bPartsList_ColVisible(29) = CheckBox_VE_VG.Checked
        bPartsList_ColVisible(30) = bPartsList_ColVisible(29)

        ' For each pair, both unit indices read the unit checkbox directly. CheckBoxU5, U6, U9 and
        ' U13 are not read for this list.
        bPartsList_ColUnitVisible(11) = CheckBoxU7.Checked
        bPartsList_ColUnitVisible(14) = CheckBoxU8.Checked
        bPartsList_ColUnitVisible(17) = CheckBoxU10.Checked
        bPartsList_ColUnitVisible(18) = CheckBoxU10.Checked
        bPartsList_ColUnitVisible(19) = CheckBoxU11.Checked
        bPartsList_ColUnitVisible(20) = CheckBoxU11.Checked
        bPartsList_ColUnitVisible(21) = CheckBoxU12.Checked
        bPartsList_ColUnitVisible(22) = CheckBoxU12.Checked
        bPartsList_ColUnitVisible(25) = CheckBoxU_mE_mG.Checked
        bPartsList_ColUnitVisible(26) = CheckBoxU_mE_mG.Checked
        bPartsList_ColUnitVisible(27) = CheckBoxU_Ao_AoG.Checked
        bPartsList_ColUnitVisible(28) = CheckBoxU_Ao_AoG.Checked
        bPartsList_ColUnitVisible(29) = CheckBoxU_VE_VG.Checked
        bPartsList_ColUnitVisible(30) = CheckBoxU_VE_VG.Checked

    End Sub

    ''' <summary>
    ''' Only 17/18 form a mirrored pair in the cut list. CheckBox21 is read by this list alone, and
    ''' CheckBox8 is not read. Indices 5, 6, 8, 9, 11 to 13, 15, 23 and 24 keep their earlier
    ''' values.
    ''' </summary>
    Private Sub Get_CutList_ColVisible()
        bCutList_ColVisible(0) = CheckBox1.Checked
        bCutList_ColVisible(1) = CheckBox2.Checked
        bCutList_ColVisible(2) = CheckBox3.Checked
        bCutList_ColVisible(3) = CheckBox4.Checked
        bCutList_ColVisible(4) = CheckBox5.Checked
        bCutList_ColVisible(7) = CheckBox6.Checked
        bCutList_ColVisible(10) = CheckBox7.Checked
        bCutList_ColVisible(14) = CheckBox9.Checked
        bCutList_ColVisible(16) = CheckBox10.Checked
        bCutList_ColVisible(17) = CheckBox11.Checked
        bCutList_ColVisible(18) = bCutList_ColVisible(17)
        bCutList_ColVisible(19) = CheckBox12.Checked
        bCutList_ColVisible(20) = CheckBox13.Checked
        bCutList_ColVisible(21) = CheckBox14.Checked
        bCutList_ColVisible(22) = CheckBox21.Checked

        bCutList_Show_AlphaBetaAlt = CheckBox25.Checked

        ' Unit flags 17 and 18 both follow CheckBoxU11, matching the mirrored column pair.
        bCutList_ColUnitVisible(11) = CheckBoxU8.Checked
        bCutList_ColUnitVisible(14) = CheckBoxU9.Checked
        bCutList_ColUnitVisible(17) = CheckBoxU11.Checked
        bCutList_ColUnitVisible(18) = CheckBoxU11.Checked
        bCutList_ColUnitVisible(19) = CheckBoxU12.Checked
        bCutList_ColUnitVisible(20) = CheckBoxU13.Checked

    End Sub

    ''' <summary>
    ''' CheckBox5 is not read, and no index is mirrored, so each ticked checkbox adds exactly one to
    ''' the count.
    ''' </summary>
    Private Sub Get_OffCutList_ColVisible()

        bOffCutList_ColVisible(0) = CheckBox1.Checked
        bOffCutList_ColVisible(3) = CheckBox2.Checked
        bOffCutList_ColVisible(6) = CheckBox3.Checked
        bOffCutList_ColVisible(7) = CheckBox4.Checked
        bOffCutList_ColVisible(9) = CheckBox6.Checked
        bOffCutList_ColVisible(10) = CheckBox7.Checked
        bOffCutList_ColVisible(11) = CheckBox8.Checked
        bOffCutList_ColVisible(12) = CheckBox9.Checked

        bOffCutList_ColUnitVisible(8) = CheckBoxU5.Checked
        bOffCutList_ColUnitVisible(9) = CheckBoxU6.Checked
        bOffCutList_ColUnitVisible(10) = CheckBoxU7.Checked
        bOffCutList_ColUnitVisible(12) = CheckBoxU9.Checked

    End Sub

    ''' <summary>
    ''' While bViewProps_Start is true, nothing is written and the order-list arrays keep their
    ''' values. Check_PrinterOrientation applies the same guard before calling this.
    ''' </summary>
    Private Sub Get_OrderList_ColVisible()

        If Not bViewProps_Start Then

            bOrderList_ColVisible(1) = CheckBox1.Checked
            bOrderList_ColVisible(2) = CheckBox2.Checked
            bOrderList_ColVisible(5) = CheckBox3.Checked
            bOrderList_ColVisible(8) = CheckBox4.Checked

            bOrderList_ColVisible(10) = CheckBox6.Checked
            bOrderList_ColVisible(12) = CheckBox7.Checked
            bOrderList_ColVisible(13) = CheckBox8.Checked
            bOrderList_ColVisible(14) = CheckBox9.Checked
            bOrderList_ColVisible(15) = CheckBox10.Checked

            ' Both halves of the pair read CheckBox11 directly, rather than copying index 16.
            bOrderList_ColVisible(16) = CheckBox11.Checked
            bOrderList_ColVisible(17) = CheckBox11.Checked


            bOrderList_ColUnitVisible(9) = CheckBoxU5.Checked
            bOrderList_ColUnitVisible(10) = CheckBoxU6.Checked
            bOrderList_ColUnitVisible(12) = CheckBoxU7.Checked
            bOrderList_ColUnitVisible(13) = CheckBoxU8.Checked
            bOrderList_ColUnitVisible(14) = CheckBoxU9.Checked

        End If

    End Sub

End Class
