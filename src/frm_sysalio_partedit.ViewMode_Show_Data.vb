Imports System.Drawing.Printing

Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

#Region "Form - Events"


    ''' <summary>
    ''' Only the checked transition sets mode 2 and rebuilds the tolerance string, so the unchecked
    ''' event of the previous radio button does not rebuild it a second time.
    ''' </summary>
    Private Sub RadioButtonTol2_Minus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol2_Minus.CheckedChanged
        If RadioButtonTol2_Minus.Checked = True Then
            ' The mode is stored before Create_TolString runs, so the rebuilt tolerance string is
            ' built with mode 2.
            iLTol2_Mode = 2
            Create_TolString()
        End If
    End Sub

    ''' <summary>
    ''' Toggles between view 0 (simple) and 1 (expert); any other starting value above 1 also wraps
    ''' to 0.
    ''' </summary>
    Private Sub Button_Advanced_Click(sender As Object, e As EventArgs) Handles Button_Advanced.Click
        Button_Focus.Focus()

        ' Focus goes to Button_Focus first, as in the other button handlers of this form.
        iPartEditViewMode = iPartEditViewMode + 1
        If iPartEditViewMode > 1 Then iPartEditViewMode = 0
        ' The branch is chosen on the value after the increment and wrap, so a click from the
        ' simple view runs the expert branch and a click from the expert view runs the simple
        ' branch.
        Select Case iPartEditViewMode
            Case 0 '- "very_simple"
                ' Going back to the simple view hands off to StandardBar_Reset; the shared layout
                ' and display refresh at the end of this method still runs afterwards.
                StandardBar_Reset()
            Case 1 '-"expert"
                ' Expert view always reopens on the group used last, with no profile chosen;
                ' Show_Blank clears the picture, combos and grids for that empty state.
                sHAuswahl = sHAuswahl_Last
                ' Show_Blank also sets iAuswahl to 0, so the selection is empty whether or not
                ' this line runs first.
                iAuswahl = 0
                Show_Blank()

                ' Group "4" has no case of its own here and gets the default heading text. This
                ' block is repeated in PartListAdd_Extended, so keep the two in step.
                Select Case sHAuswahl_Last
                    ' The test reads sHAuswahl_Last, not sHAuswahl; the two hold the same value
                    ' here until Case Else overwrites sHAuswahl.
                    Case "2"
                        Label_AdvancedHead.Text = sLX_PartEdit(47)
                    Case "7"
                        Label_AdvancedHead.Text = sLX_PartEdit(48)
                    Case "8"
                        Label_AdvancedHead.Text = sLX_PartEdit(49)
                    Case "9"
                        Label_AdvancedHead.Text = sLX_PartEdit(50)
                    Case Else
                        ' Any other group (none used yet) is the custom group the heading names.
                        sHAuswahl = "4"
                        ' Only sHAuswahl is rewritten; sHAuswahl_Last keeps its old value.
                        ' Example: sHAuswahl_Last = "" ends with sHAuswahl = "4" and heading entry
                        ' 51, and the next switch to expert comes back to this same branch.
                        Label_AdvancedHead.Text = sLX_PartEdit(51)
                End Select
        End Select

        ' Layout and the mass/price and Ao/V displays are refreshed after the mode and selection
        ' change, so they reflect the new state.
        PanelManager()
        ' These three calls read the mode, group and selection set above, so they must stay after
        ' the Select Case.
        Show_Mass_Price_CutLoss()
        Show_Ao_V()
    End Sub

    ''' <summary>
    ''' Opens the standard-properties dialog and, only when it reports a change through
    ''' bStdBar_Changed, updates the description label and the mass, price and cut-loss display.
    ''' </summary>
    Private Sub Button_StandardProperties_Click(sender As Object, e As EventArgs) Handles Button_StandardProperties.Click

        Button_Focus.Focus()

        ' Modal, so bStdBar_Changed is read only after the dialog has closed.
        frm_sysalio_standardprops.ShowDialog()

        ' When the flag is False the dialog is treated as having changed nothing, and the form is
        ' left exactly as it was.
        If bStdBar_Changed = True Then
            'Set Results Datagrid and other Values
            If sSYSALIO_PartsList(iDB_Index, 5) = "-1" Then
                ' The leading space is for display only; Button_CopyHZ_Click trims it off before
                ' copying.
                Label_HZ_Text.Text = " " & sStdBar_Descr
            End If
            ' This runs for any reported change, even when column 5 of row iDB_Index in
            ' sSYSALIO_PartsList is not "-1" and the label above was left alone.
            Show_Mass_Price_CutLoss()
        End If

    End Sub

    ''' <summary>
    ''' Copies the description label to the clipboard as plain text, stripped of surrounding spaces.
    ''' </summary>
    Private Sub Button_CopyHZ_Click(sender As Object, e As EventArgs) Handles Button_CopyHZ.Click
        Button_Focus.Focus()

        ' The clipboard is emptied first so it holds only the trimmed text afterwards.
        Clipboard.Clear()
        ' Trim removes both leading and trailing spaces. Example: " ABC 12" becomes "ABC 12". An
        ' empty label puts an empty string on the clipboard.
        Clipboard.SetData(DataFormats.Text, Trim(Label_HZ_Text.Text))
    End Sub

#End Region

#Region "Form - Show Data"

    ''' <summary>
    ''' Opens the expert view directly, doing the same steps as the expert branch of
    ''' Button_Advanced_Click without toggling.
    ''' </summary>
    Private Sub PartListAdd_Extended()
        ' The mode is assigned rather than incremented, so calling this method again while already
        ' in expert view keeps expert view instead of toggling back.
        iPartEditViewMode = 1
        ' The group is copied from the one used last before the heading choice below, which may
        ' still replace it with "4".
        sHAuswahl = sHAuswahl_Last
        iAuswahl = 0
        ' Show_Blank runs after iAuswahl is zeroed and before the heading and panels are set, so
        ' the panels are laid out on an already cleared form.
        Show_Blank()

        Select Case sHAuswahl_Last
            Case "2"
                Label_AdvancedHead.Text = sLX_PartEdit(47)
            Case "7"
                Label_AdvancedHead.Text = sLX_PartEdit(48)
            Case "8"
                Label_AdvancedHead.Text = sLX_PartEdit(49)
            Case "9"
                Label_AdvancedHead.Text = sLX_PartEdit(50)
            Case Else
                ' Example: sHAuswahl_Last = "3" sets sHAuswahl to "4" and shows heading entry 51,
                ' while sHAuswahl_Last itself still holds "3".
                sHAuswahl = "4"
                Label_AdvancedHead.Text = sLX_PartEdit(51)
        End Select

        ' Same refresh order as in Button_Advanced_Click: layout first, then the mass/price and
        ' Ao/V displays, both of which read the state set above.
        PanelManager()
        Show_Mass_Price_CutLoss()
        Show_Ao_V()
    End Sub

    ''' <summary>
    ''' Sizes the form and places the button bar for the current view. Buttons are 116 wide with a 6
    ''' gap and a 10 right margin. Example: width 420 gives Cancel.Left = 420 - 116 - 10 = 294 and
    ''' Apply.Left = 294 - 116 - 6 = 172.
    ''' </summary>
    Private Sub Show_PartViewMode()
        Select Case iPartEditViewMode
            Case 0 '- "very_simple"
                ' The simple view has a fixed width of 420; the height follows the button bar so
                ' it keeps 44 pixels below the bar's top. Example: Panel_Buttonbar.Top = 300 gives
                ' a client height of 344.
                Me.ClientSize = New Size(420 _
                                         , Panel_Buttonbar.Top + 44)
                ' The edit panel is stretched to the new client width so it spans the whole form
                ' in either view.
                Panel_PartEdit.Width = Me.ClientSize.Width
                Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
                ' Exit and Cancel share the same position.
                Button_Exit.Left = Button_Cancel.Left
                Button_Apply.Left = Button_Cancel.Left - 116 - 6

                ' The standard-properties button exists only in the simple view; the expert branch
                ' hides it again further down.
                Button_StandardProperties.Visible = True

                ' In the simple view the toggle button offers the expert view: text entry 10 with
                ' the image after the text and tooltip entry 27. The expert branch swaps these for
                ' entries 11 and 28 with the image before the text.
                Button_Advanced.Text = sLX_PartEdit(10)
                Button_Advanced.ImageAlign = ContentAlignment.MiddleRight
                Button_Advanced.Image = My.Resources.advanced_16
                Button_Advanced.TextImageRelation = TextImageRelation.TextBeforeImage
                ToolTip_Advanced.SetToolTip(Button_Advanced, sLX_PartEdit(27))

                ' The Ao/V panel is never shown in the simple view, whatever iPartEditMode holds.
                Panel_Ao_V.Visible = False

                ' The standard bar needs no profile choice: Apply is open and its miter cuts are shown.
                Button_Apply.Enabled = True
                Show_GFX_G()

            Case 1 '-"expert"
                ' Both branches give the same size; they differ only in whether Panel_Ao_V shows,
                ' hidden for modes 0 and 4.
                Select Case iPartEditMode
                    Case 0, 4 '-Add and Change
                        ' The width is the right edge of Panel_Choice plus a 10 pixel margin.
                        ' Example: Left 400 and Width 600 give 1010, so Cancel.Left = 1010 - 116 -
                        ' 10 = 884 and Apply.Left = 884 - 116 - 6 = 762.
                        Me.ClientSize = New Size(Panel_Choice.Left + Panel_Choice.Width + 10 _
                                                 , Panel_Buttonbar.Top + 44)
                        Panel_Ao_V.Visible = False
                    Case Else
                        Me.ClientSize = New Size(Panel_Choice.Left + Panel_Choice.Width + 10 _
                                                 , Panel_Buttonbar.Top + 44)
                        Panel_Ao_V.Visible = True
                End Select
                ' The button bar is placed with the same formulas as in the simple view, only from
                ' the wider client width.
                Panel_PartEdit.Width = Me.ClientSize.Width
                Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
                Button_Exit.Left = Button_Cancel.Left
                Button_Apply.Left = Button_Cancel.Left - 116 - 6

                ' Print and Copy are shown but disabled until a selection enables them.
                Button_Print.Visible = True
                Button_Print.Enabled = False
                Button_Copy.Visible = True
                Button_Copy.Enabled = False

                Select Case iPartEditMode
                    ' In mode 0 the Print/Copy/Deflection row is lined up left of Exit; in the
                    ' other modes it is lined up left of Apply.
                    Case 0 '-Add
                        ' Each button sits one slot (116 + 6 = 122) left of the one before.
                        ' Example: with Exit.Left = 884, Print = 762, Copy = 640 and
                        ' DeflectionCalc = 518.
                        Button_Print.Left = Button_Exit.Left - 116 - 6
                        Button_Copy.Left = Button_Print.Left - 116 - 6
                        Button_DeflectionCalc.Left = Button_Copy.Left - 116 - 6
                        Button_DeflectionCalc.Visible = True
                        ' The deflection button is shown but starts disabled, like Print and Copy.
                        Button_DeflectionCalc.Enabled = False

                    ' Mode 4 has no deflection button, so only Print and Copy are placed.
                    Case 4 '-Goto
                        ' Example: with Apply.Left = 762, Print = 640 and Copy = 518, one slot
                        ' further left than in mode 0.
                        Button_Print.Left = Button_Apply.Left - 116 - 6
                        Button_Copy.Left = Button_Print.Left - 116 - 6
                        ' The deflection button is hidden here, so its position is left untouched.
                        Button_DeflectionCalc.Visible = False
                    Case Else
                        Button_Print.Left = Button_Apply.Left - 116 - 6
                        Button_Copy.Left = Button_Print.Left - 116 - 6
                        ' Modes other than 0 and 4 place all three buttons left of Apply and show
                        ' the deflection button disabled.
                        Button_DeflectionCalc.Left = Button_Copy.Left - 116 - 6
                        Button_DeflectionCalc.Visible = True
                        Button_DeflectionCalc.Enabled = False
                End Select

                ' Hidden in expert view; the simple branch is the only place that shows it again.
                Button_StandardProperties.Visible = False

                ' The toggle button now offers the way back to the simple view, mirrored from the
                ' simple branch above.
                Button_Advanced.Text = sLX_PartEdit(11)
                Button_Advanced.ImageAlign = ContentAlignment.MiddleLeft
                Button_Advanced.Image = My.Resources.simple_16
                Button_Advanced.TextImageRelation = TextImageRelation.ImageBeforeText
                ToolTip_Advanced.SetToolTip(Button_Advanced, sLX_PartEdit(28))

                ' Restores the radio button for iAuswahl within the current group. Valid ranges
                ' are 1-40 for "2" and "4", 1-31 for "7", 1-16 for "8" and 1-18 for "9"; anything
                ' higher shows a message. Any other group sets no radio button.
                Select Case sHAuswahl
                    ' Group "2" maps iAuswahl 1 to 40 onto RadioButton1 to RadioButton40; 0 means
                    ' no profile chosen.
                    Case "2"
                        Select Case iAuswahl
                            ' With no profile chosen, every action that needs a profile is
                            ' disabled.
                            Case 0
                                ' When this changes the value, RadioButton_Standard_CheckedChanged
                                ' runs and calls Show_Blank, which clears the picture, combos and
                                ' grids and sets iAuswahl back to 0.
                                RadioButton_Standard.Checked = True
                                Button_ShowFavsOnly.Enabled = False
                                Button_SetFav.Enabled = False
                                picFav.Visible = False
                                Button_ShowDisabledData.Enabled = False
                                Button_SetDisabled.Enabled = False
                                picDisabled.Visible = False
                                Button_ViewMatInfo.Enabled = False
                                Button_Editor.Enabled = False
                                Button_ShortDesignation.Enabled = False
                                Button_SFP_Editor.Enabled = False
                                ' Apply stays off until a profile is chosen; the simple view is
                                ' the only branch here that enables it unconditionally.
                                Button_Apply.Enabled = False
                                Button_Print.Enabled = False
                                Button_Copy.Enabled = False
                                Button_DeflectionCalc.Enabled = False
                            Case 1
                                ' Setting Checked raises CheckedChanged only when the value
                                ' actually changes, which is why Show_ProfilData is also called
                                ' after this block.
                                RadioButton1.Checked = True
                            Case 2
                                RadioButton2.Checked = True
                            Case 3
                                RadioButton3.Checked = True
                            Case 4
                                RadioButton4.Checked = True
                            Case 5
                                RadioButton5.Checked = True
                            Case 6
                                RadioButton6.Checked = True
                            Case 7
                                RadioButton7.Checked = True
                            Case 8
                                RadioButton8.Checked = True
                            Case 9
                                RadioButton9.Checked = True
                            Case 10
                                RadioButton10.Checked = True
                            Case 11
                                RadioButton11.Checked = True
                            Case 12
                                RadioButton12.Checked = True
                            Case 13
                                RadioButton13.Checked = True
                            Case 14
                                RadioButton14.Checked = True
                            Case 15
                                RadioButton15.Checked = True
                            Case 16
                                RadioButton16.Checked = True
                            Case 17
                                RadioButton17.Checked = True
                            Case 18
                                RadioButton18.Checked = True
                            Case 19
                                RadioButton19.Checked = True
                            Case 20
                                RadioButton20.Checked = True
                            Case 21
                                RadioButton21.Checked = True
                            Case 22
                                RadioButton22.Checked = True
                            Case 23
                                RadioButton23.Checked = True
                            Case 24
                                RadioButton24.Checked = True
                            Case 25
                                RadioButton25.Checked = True
                            Case 26
                                RadioButton26.Checked = True
                            Case 27
                                RadioButton27.Checked = True
                            Case 28
                                RadioButton28.Checked = True
                            Case 29
                                RadioButton29.Checked = True
                            Case 30
                                RadioButton30.Checked = True
                            Case 31
                                RadioButton31.Checked = True
                            Case 32
                                RadioButton32.Checked = True
                            Case 33
                                RadioButton33.Checked = True
                            Case 34
                                RadioButton34.Checked = True
                            Case 35
                                RadioButton35.Checked = True
                            Case 36
                                RadioButton36.Checked = True
                            Case 37
                                RadioButton37.Checked = True
                            Case 38
                                RadioButton38.Checked = True
                            Case 39
                                RadioButton39.Checked = True
                            Case 40
                                RadioButton40.Checked = True
                            Case Else
                                ' Any iAuswahl above 40 lands here. Example: 41 shows the message,
                                ' and because 41 > 0 Show_ProfilData is still called after the
                                ' Select. A negative value also shows the message but loads no
                                ' profile.
                                MsgBox("Code missing in Show_PartViewMode - St")
                        End Select
                    ' Group "4" uses the RadioButtonCus series with the same 0 to 40 layout as
                    ' group "2".
                    Case "4"
                        Select Case iAuswahl
                            Case 0
                                ' Checking the standard entry of this group raises its
                                ' CheckedChanged handler when the value changes, which calls
                                ' Show_Blank.
                                RadioButton_Standard_Cus.Checked = True
                                Button_ShowFavsOnly.Enabled = False
                                Button_SetFav.Enabled = False
                                picFav.Visible = False
                                Button_ShowDisabledData.Enabled = False
                                Button_SetDisabled.Enabled = False
                                picDisabled.Visible = False
                                Button_ViewMatInfo.Enabled = False
                                Button_Editor.Enabled = False
                                Button_ShortDesignation.Enabled = False
                                Button_SFP_Editor.Enabled = False
                                Button_Apply.Enabled = False
                                Button_Print.Enabled = False
                                Button_Copy.Enabled = False
                                Button_DeflectionCalc.Enabled = False
                            Case 1
                                RadioButtonCus1.Checked = True
                            Case 2
                                RadioButtonCus2.Checked = True
                            Case 3
                                RadioButtonCus3.Checked = True
                            Case 4
                                RadioButtonCus4.Checked = True
                            Case 5
                                RadioButtonCus5.Checked = True
                            Case 6
                                RadioButtonCus6.Checked = True
                            Case 7
                                RadioButtonCus7.Checked = True
                            Case 8
                                RadioButtonCus8.Checked = True
                            Case 9
                                RadioButtonCus9.Checked = True
                            Case 10
                                RadioButtonCus10.Checked = True
                            Case 11
                                RadioButtonCus11.Checked = True
                            Case 12
                                RadioButtonCus12.Checked = True
                            Case 13
                                RadioButtonCus13.Checked = True
                            Case 14
                                RadioButtonCus14.Checked = True
                            Case 15
                                RadioButtonCus15.Checked = True
                            Case 16
                                RadioButtonCus16.Checked = True
                            Case 17
                                RadioButtonCus17.Checked = True
                            Case 18
                                RadioButtonCus18.Checked = True
                            Case 19
                                RadioButtonCus19.Checked = True
                            Case 20
                                RadioButtonCus20.Checked = True
                            Case 21
                                RadioButtonCus21.Checked = True
                            Case 22
                                RadioButtonCus22.Checked = True
                            Case 23
                                RadioButtonCus23.Checked = True
                            Case 24
                                RadioButtonCus24.Checked = True
                            Case 25
                                RadioButtonCus25.Checked = True
                            Case 26
                                RadioButtonCus26.Checked = True
                            Case 27
                                RadioButtonCus27.Checked = True
                            Case 28
                                RadioButtonCus28.Checked = True
                            Case 29
                                RadioButtonCus29.Checked = True
                            Case 30
                                RadioButtonCus30.Checked = True
                            Case 31
                                RadioButtonCus31.Checked = True
                            Case 32
                                RadioButtonCus32.Checked = True
                            Case 33
                                RadioButtonCus33.Checked = True
                            Case 34
                                RadioButtonCus34.Checked = True
                            Case 35
                                RadioButtonCus35.Checked = True
                            Case 36
                                RadioButtonCus36.Checked = True
                            Case 37
                                RadioButtonCus37.Checked = True
                            Case 38
                                RadioButtonCus38.Checked = True
                            Case 39
                                RadioButtonCus39.Checked = True
                            Case 40
                                RadioButtonCus40.Checked = True
                            Case Else
                                ' Reached for iAuswahl above 40 or below 0, as in group "2".
                                MsgBox("Code missing in Show_PartViewMode - Custom")
                        End Select
                    ' Group "7" uses the RadioButtonVA series and only covers 1 to 31, so values
                    ' 32 to 40 that are valid in groups "2" and "4" fall to Case Else here.
                    Case "7"
                        Select Case iAuswahl
                            Case 0
                                ' Same disabled set as the other groups' case 0, so the no-profile
                                ' state looks the same in every group.
                                RadioButton_Standard_VA.Checked = True
                                Button_ShowFavsOnly.Enabled = False
                                Button_SetFav.Enabled = False
                                picFav.Visible = False
                                Button_ShowDisabledData.Enabled = False
                                Button_SetDisabled.Enabled = False
                                picDisabled.Visible = False
                                Button_ViewMatInfo.Enabled = False
                                Button_Editor.Enabled = False
                                Button_ShortDesignation.Enabled = False
                                Button_SFP_Editor.Enabled = False
                                Button_Apply.Enabled = False
                                Button_Print.Enabled = False
                                Button_Copy.Enabled = False
                                Button_DeflectionCalc.Enabled = False
                            Case 1
                                RadioButtonVA1.Checked = True
                            Case 2
                                RadioButtonVA2.Checked = True
                            Case 3
                                RadioButtonVA3.Checked = True
                            Case 4
                                RadioButtonVA4.Checked = True
                            Case 5
                                RadioButtonVA5.Checked = True
                            Case 6
                                RadioButtonVA6.Checked = True
                            Case 7
                                RadioButtonVA7.Checked = True
                            Case 8
                                RadioButtonVA8.Checked = True
                            Case 9
                                RadioButtonVA9.Checked = True
                            Case 10
                                RadioButtonVA10.Checked = True
                            Case 11
                                RadioButtonVA11.Checked = True
                            Case 12
                                RadioButtonVA12.Checked = True
                            Case 13
                                RadioButtonVA13.Checked = True
                            Case 14
                                RadioButtonVA14.Checked = True
                            Case 15
                                RadioButtonVA15.Checked = True
                            Case 16
                                RadioButtonVA16.Checked = True
                            Case 17
                                RadioButtonVA17.Checked = True
                            Case 18
                                RadioButtonVA18.Checked = True
                            Case 19
                                RadioButtonVA19.Checked = True
                            Case 20
                                RadioButtonVA20.Checked = True
                            Case 21
                                RadioButtonVA21.Checked = True
                            Case 22
                                RadioButtonVA22.Checked = True
                            Case 23
                                RadioButtonVA23.Checked = True
                            Case 24
                                RadioButtonVA24.Checked = True
                            Case 25
                                RadioButtonVA25.Checked = True
                            Case 26
                                RadioButtonVA26.Checked = True
                            Case 27
                                RadioButtonVA27.Checked = True
                            Case 28
                                RadioButtonVA28.Checked = True
                            Case 29
                                RadioButtonVA29.Checked = True
                            Case 30
                                RadioButtonVA30.Checked = True
                            Case 31
                                RadioButtonVA31.Checked = True
                            Case Else
                                ' Example: iAuswahl = 32 kept from group "2" shows this message
                                ' when the group is "7".
                                MsgBox("Code missing in Show_PartViewMode - VA")
                        End Select
                    ' Group "8" uses the RadioButtonAlu series with 1 to 16.
                    Case "8"
                        Select Case iAuswahl
                            Case 0
                                RadioButton_Standard_Alu.Checked = True
                                Button_ShowFavsOnly.Enabled = False
                                Button_SetFav.Enabled = False
                                picFav.Visible = False
                                Button_ShowDisabledData.Enabled = False
                                Button_SetDisabled.Enabled = False
                                picDisabled.Visible = False
                                Button_ViewMatInfo.Enabled = False
                                Button_Editor.Enabled = False
                                Button_ShortDesignation.Enabled = False
                                Button_SFP_Editor.Enabled = False
                                Button_Apply.Enabled = False
                                Button_Print.Enabled = False
                                Button_Copy.Enabled = False
                                Button_DeflectionCalc.Enabled = False
                            Case 1
                                RadioButtonAlu1.Checked = True
                            Case 2
                                RadioButtonAlu2.Checked = True
                            Case 3
                                RadioButtonAlu3.Checked = True
                            Case 4
                                RadioButtonAlu4.Checked = True
                            Case 5
                                RadioButtonAlu5.Checked = True
                            Case 6
                                RadioButtonAlu6.Checked = True
                            Case 7
                                RadioButtonAlu7.Checked = True
                            Case 8
                                RadioButtonAlu8.Checked = True
                            Case 9
                                RadioButtonAlu9.Checked = True
                            Case 10
                                RadioButtonAlu10.Checked = True
                            Case 11
                                RadioButtonAlu11.Checked = True
                            Case 12
                                RadioButtonAlu12.Checked = True
                            Case 13
                                RadioButtonAlu13.Checked = True
                            Case 14
                                RadioButtonAlu14.Checked = True
                            Case 15
                                RadioButtonAlu15.Checked = True
                            Case 16
                                RadioButtonAlu16.Checked = True
                            Case Else
                                ' Reached for any iAuswahl from 17 upward or below 0 in this
                                ' group.
                                MsgBox("Code missing in Show_PartViewMode - Alu")
                        End Select
                    ' Group "9" uses the RadioButtonBrass series with 1 to 18.
                    Case "9"
                        Select Case iAuswahl
                            Case 0
                                RadioButton_Standard_Brass.Checked = True
                                Button_ShowFavsOnly.Enabled = False
                                Button_SetFav.Enabled = False
                                picFav.Visible = False
                                Button_ShowDisabledData.Enabled = False
                                Button_SetDisabled.Enabled = False
                                picDisabled.Visible = False
                                Button_ViewMatInfo.Enabled = False
                                Button_Editor.Enabled = False
                                Button_ShortDesignation.Enabled = False
                                Button_SFP_Editor.Enabled = False
                                Button_Apply.Enabled = False
                                Button_Print.Enabled = False
                                Button_Copy.Enabled = False
                                Button_DeflectionCalc.Enabled = False
                            Case 1
                                RadioButtonBrass1.Checked = True
                            Case 2
                                RadioButtonBrass2.Checked = True
                            Case 3
                                RadioButtonBrass3.Checked = True
                            Case 4
                                RadioButtonBrass4.Checked = True
                            Case 5
                                RadioButtonBrass5.Checked = True
                            Case 6
                                RadioButtonBrass6.Checked = True
                            Case 7
                                RadioButtonBrass7.Checked = True
                            Case 8
                                RadioButtonBrass8.Checked = True
                            Case 9
                                RadioButtonBrass9.Checked = True
                            Case 10
                                RadioButtonBrass10.Checked = True
                            Case 11
                                RadioButtonBrass11.Checked = True
                            Case 12
                                RadioButtonBrass12.Checked = True
                            Case 13
                                RadioButtonBrass13.Checked = True
                            Case 14
                                RadioButtonBrass14.Checked = True
                            Case 15
                                RadioButtonBrass15.Checked = True
                            Case 16
                                RadioButtonBrass16.Checked = True
                            Case 17
                                RadioButtonBrass17.Checked = True
                            Case 18
                                RadioButtonBrass18.Checked = True
                            Case Else
                                ' Reached for any iAuswahl from 19 upward or below 0 in this
                                ' group.
                                MsgBox("Code missing in Show_PartViewMode - Brass")
                        End Select
                End Select
                ' Covers the case where the radio button was already checked and its handler did
                ' not run. When it did run, the profile data is loaded twice.
                If iAuswahl > 0 Then
                    ' With iAuswahl = 0 nothing is loaded, so the blank state set by case 0 stays
                    ' on screen.
                    Show_ProfilData()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Builds the picture path from sGFX_File and shows it in the form and the zoom window.
    ''' </summary>
    Private Sub Show_GFX()

        ' Cleared first so no path from the previous call can be used if no branch below assigns
        ' one.
        sGFX_FullFileName = ""

        ' For group "4", sGFX_File is used as a full path unless it is "-" or "background"; for
        ' all other groups it is a file name under gfx\p_gfx.
        Select Case sHAuswahl
            Case "4"
                'castings
                If sGFX_File = "-" Or sGFX_File = "background" Then
                    ' The path is built with backslashes and then each one is swapped for the
                    ' platform's separator; on Windows the separator is a backslash, so the string
                    ' is unchanged there.
                    sGFX_FullFileName = (Application.StartupPath & "\gfx\p_gfx\background.png").Replace("\", IO.Path.DirectorySeparatorChar)

                Else
                    ' A custom picture is taken as given: no start-up folder is prefixed and no
                    ' separator replacement is done.
                    sGFX_FullFileName = sGFX_File
                End If
            Case Else ' a real GFX
                ' "background" is stored without an extension, so it is mapped to the png file
                ' here.
                If sGFX_File = "background" Then sGFX_File = "background.png"

                ' Example: sGFX_File = "p1.png" gives the start-up folder followed by
                ' \gfx\p_gfx\p1.png, with separators adjusted for the platform.
                sGFX_FullFileName = (Application.StartupPath & "\gfx\p_gfx\" & sGFX_File).Replace("\", IO.Path.DirectorySeparatorChar)
        End Select

        ' If loading fails, a message is shown and PictureBox_GFX keeps its previous image, which
        ' is then also passed to the zoom window below. Image.FromFile holds the file open for as
        ' long as the image is in use.
        Try
            ' The old image is kept only so it can be disposed after the new one is in place; if
            ' FromFile throws, the assignment and the dispose are both skipped.
            Dim imgOld As Image = PictureBox_GFX.Image
            PictureBox_GFX.Image = Image.FromFile(sGFX_FullFileName)
            ' Disposing releases the file that the previous image held open.
            If imgOld IsNot Nothing Then imgOld.Dispose()
            ' Refresh repaints the picture box at once instead of waiting for the next paint
            ' message.
            PictureBox_GFX.Refresh()
        Catch ex As Exception
            ' Both texts come from the message table: entry (60, 2) is the body and (60, 1) is the
            ' title.
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
        End Try

        'Zoomwindow
        Form_SYSALIO_ZoomWindow_GFX.PictureBox_GFX.Image = PictureBox_GFX.Image
        ' Show_GFX_G runs after both picture boxes hold the image, on every call, including when
        ' loading failed.
        Show_GFX_G()

    End Sub

    ''' <summary>
    ''' Handles the no-profile entry of group "2": on becoming checked, the form returns to the
    ''' blank state.
    ''' </summary>
    Private Sub RadioButton_Standard_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Standard.CheckedChanged

        ' Only the checked transition does the work; the unchecked event raised when another radio
        ' button takes over is ignored.
        If RadioButton_Standard.Checked = True Then
            RadioButton_Standard_VA.Checked = False

            ' Show_Blank also sets iAuswahl to 0, so choosing this entry drops any profile that
            ' was chosen before.
            Show_Blank()

        End If

    End Sub

    ''' <summary>
    ''' Handles the no-profile entry of group "7" by returning the form to the blank state.
    ''' </summary>
    Private Sub RadioButton_Standard_VA_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Standard_VA.CheckedChanged
        If RadioButton_Standard_VA.Checked = True Then
            ' Unchecking itself raises CheckedChanged a second time; that nested call sees Checked
            ' = False and does nothing, so Show_Blank still runs only once per check.
            RadioButton_Standard_VA.Checked = False

            ' Runs after the nested CheckedChanged has returned, so the blank state is set last.
            Show_Blank()

        End If
    End Sub

    ''' <summary>
    ''' Handles the no-profile entry of group "8", following the same pattern as the group "7"
    ''' handler.
    ''' </summary>
    Private Sub RadioButton_Standard_Alu_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Standard_Alu.CheckedChanged
        If RadioButton_Standard_Alu.Checked = True Then
            ' As in the group "7" handler, the nested CheckedChanged from this line sees False and
            ' returns at once.
            RadioButton_Standard_Alu.Checked = False

            Show_Blank()

        End If
    End Sub

    ''' <summary>
    ''' Handles the no-profile entry of group "9", following the same pattern as the group "7"
    ''' handler.
    ''' </summary>
    Private Sub RadioButton_Standard_Brass_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Standard_Brass.CheckedChanged
        If RadioButton_Standard_Brass.Checked = True Then
            RadioButton_Standard_Brass.Checked = False

            ' Clears the picture, combos, grids and selection for this group.
            Show_Blank()

        End If
    End Sub

    ''' <summary>
    ''' Handles the no-profile entry of group "4", following the same pattern as the group "7"
    ''' handler.
    ''' </summary>
    Private Sub RadioButton_Standard_Cus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Standard_Cus.CheckedChanged
        If RadioButton_Standard_Cus.Checked = True Then
            RadioButton_Standard_Cus.Checked = False

            ' Clears the picture, combos, grids and selection for the custom group.
            Show_Blank()

        End If
    End Sub

    ''' <summary>
    ''' Resets to the no-profile state. The background picture, both combos, both grids and the info
    ''' text are cleared together so nothing from the previous profile stays visible.
    ''' </summary>
    Private Sub Show_Blank()
        ' Also reset here, so every caller of Show_Blank ends up with no selection.
        iAuswahl = 0
        ' A base name without extension; Show_GFX turns it into the background.png path for every
        ' group.
        sGFX_File = "background"
        ' Show_GFX turns the base name into the background.png path and also refreshes the zoom
        ' window and runs Show_GFX_G.
        Show_GFX()

        ' Both combo boxes are disabled along with their labels because they need a chosen
        ' profile; Show_ProfilData is the path that fills the form again.
        ComboBox_Auswahl.Enabled = False
        Label_AuswahlText.Text = ""

        ComboBox_Mat.Enabled = False
        Label_MatText.Text = ""

        ' The flag makes Fill_DGV_Results only clear the grid. It must be set back to False right
        ' after, or later fills would also only clear.
        bDGV_Results_ClearOnly = True
        ' Runs with the clear-only flag set, so the results grid ends up empty.
        Fill_DGV_Results()
        bDGV_Results_ClearOnly = False

        ' Same clear-only pattern for the properties grid; reset the flag right after for the same
        ' reason.
        bDGV_Properties_ClearOnly = True
        ' Same clear-only call for the properties grid, between the set and reset of its own flag.
        Fill_DGV_Properties()
        bDGV_Properties_ClearOnly = False

        ' The info text shows text entry 25 whenever no profile is chosen.
        Label_AdvancedInfo.Text = sLX_PartEdit(25)
    End Sub

#Region "Form - Choice Table =1"


    ''' <summary>
    ''' The number here matches the RadioButtonN case for group "2" in Show_PartViewMode, so a view
    ''' switch can restore this choice. iAuswahl is set before Show_ProfilData runs.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            ' The number must be stored before Show_ProfilData, which reads iAuswahl to know which
            ' profile to load.
            iAuswahl = 1
            ' Runs only on the checked transition, so one click loads the profile once even though
            ' the previously checked button also raises CheckedChanged.
            Show_ProfilData()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1 with iAuswahl = 2.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            iAuswahl = 2
            Show_ProfilData()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1 with iAuswahl = 3.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged

        If RadioButton3.Checked = True Then
            iAuswahl = 3
            Show_ProfilData()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1 with iAuswahl = 4.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged

        If RadioButton4.Checked = True Then
            iAuswahl = 4
            Show_ProfilData()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1 with iAuswahl = 5.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged

        If RadioButton5.Checked = True Then
            iAuswahl = 5
            Show_ProfilData()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1 with iAuswahl = 6.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged

        If RadioButton6.Checked = True Then
            iAuswahl = 6
            Show_ProfilData()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as RadioButton1 with iAuswahl = 7; the value must match the Case 7 of group "2"
    ''' in Show_PartViewMode, or a view switch would restore a different button.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged

        If RadioButton7.Checked = True Then
            ' Set before the load, as in the other handlers of this group.
            iAuswahl = 7
            Show_ProfilData()
        End If
    End Sub

#End Region


#End Region

End Class
