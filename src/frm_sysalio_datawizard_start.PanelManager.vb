' Builds the profile-picker page of a wizard form. It fills a panel of forty image radio buttons
' with pictures, positions and tooltips copied from the default instance of frm_sysalio_partedit,
' choosing the set by the value of iDW_HAuswahl. PanelManager first puts the panel back into a
' neutral state: every radio button directly inside Panel_Custom is hidden, the five material
' buttons are un-highlighted and all forty entries return to their default positions. A Select
' Case then shows the subset for one value and highlights its button, with names and counts read
' from shared arrays indexed by profile number and iLanguage and captions from sLX_PartEdit. Value
' 4 highlights its button and calls Button_Manager instead of filling entries here. Whatever the
' branch, the method ends by checking RadioButton_Standard_Cus.
Partial Public Class frm_sysalio_datawizard_start
    Inherits System.Windows.Forms.Form

#Region "Manager"
    ''' <summary>
    ''' Rebuilds the profile picker in Panel_Custom for the material in iDW_HAuswahl. It first puts
    ''' the panel into a neutral state: radio buttons hidden, no material highlighted, default
    ''' positions. Then one branch shows exactly the buttons of the chosen material. Calling it
    ''' again after a material change therefore leaves nothing over from the previous material.
    ''' Images and positions are read from frm_sysalio_partedit, so this page shows the same grid as
    ''' that form.
    ''' </summary>
    Private Sub PanelManager()

        ' Walks only the direct children of Panel_Custom. A radio button inside a nested
        ' container, such as a group box or an inner panel, is not in this collection and keeps
        ' its current visibility. Changing Visible adds or removes no controls, so the loop can
        ' change it while enumerating the collection.
        For Each grp As Control In Panel_Custom.Controls
            ' The type test leaves labels, buttons and any other non-radio controls in the panel
            ' as they are, so only the picker entries are reset.
            If TypeOf grp Is RadioButton Then
                ' The cast always succeeds because of the type test above. Hiding every entry
                ' first lets each branch below switch on only the buttons it needs. For example,
                ' case 8 shows sixteen entries, so RadioButtonCus17 to RadioButtonCus40 stay
                ' hidden even if the previous call had shown all forty under case 2.
                CType(grp, RadioButton).Visible = False
            End If
        Next

        'Farben Buttons:
        Button_Steel.BackColor = Button_BG_Color
        ' All five material buttons get the plain color before the Select Case, so at most one of
        ' them ends up with Button_BG_Checked_Color. When iDW_HAuswahl matches none of 2, 4, 7, 8
        ' or 9, all five stay plain.
        Button_Stainless.BackColor = Button_BG_Color
        Button_Alu.BackColor = Button_BG_Color
        Button_Brass.BackColor = Button_BG_Color
        ' The user button is reset as well. Without this, switching from case 4 to case 2 would
        ' leave both Button_User and Button_Steel in the checked color.
        Button_User.BackColor = Button_BG_Color
        '------------------------------------------------------------------------------
        Dim frm As frm_sysalio_partedit
        ' Using the form type name as a value gives the Visual Basic default instance of
        ' frm_sysalio_partedit, which is created on first access if none exists yet. Every Location
        ' and Image read below comes from that one instance, so its layout is what this page
        ' copies.
        frm = frm_sysalio_partedit
        '------------------------------------------------------------------------------
        RadioButtonCus1.Location = frm.RadioButtonCus1.Location
        ' Location is a Point structure, so each assignment copies the coordinates. Moving the
        ' button on frm_sysalio_partedit later does not move this one until this method runs
        ' again. Each RadioButtonCusN first takes the position of the same-named button on that
        ' form.
        RadioButtonCus2.Location = frm.RadioButtonCus2.Location
        RadioButtonCus3.Location = frm.RadioButtonCus3.Location
        RadioButtonCus4.Location = frm.RadioButtonCus4.Location
        RadioButtonCus5.Location = frm.RadioButtonCus5.Location
        RadioButtonCus6.Location = frm.RadioButtonCus6.Location
        RadioButtonCus7.Location = frm.RadioButtonCus7.Location
        RadioButtonCus8.Location = frm.RadioButtonCus8.Location
        ' In the four branches that fill the panel here, each button made visible gets its
        ' location overwritten again. These default positions therefore stay in effect only on
        ' buttons that remain hidden, and during case 4, where this method sets no position
        ' itself.
        RadioButtonCus9.Location = frm.RadioButtonCus9.Location
        RadioButtonCus10.Location = frm.RadioButtonCus10.Location
        RadioButtonCus11.Location = frm.RadioButtonCus11.Location
        RadioButtonCus12.Location = frm.RadioButtonCus12.Location
        RadioButtonCus13.Location = frm.RadioButtonCus13.Location
        RadioButtonCus14.Location = frm.RadioButtonCus14.Location
        RadioButtonCus15.Location = frm.RadioButtonCus15.Location
        RadioButtonCus16.Location = frm.RadioButtonCus16.Location
        RadioButtonCus17.Location = frm.RadioButtonCus17.Location
        RadioButtonCus18.Location = frm.RadioButtonCus18.Location
        RadioButtonCus19.Location = frm.RadioButtonCus19.Location
        RadioButtonCus20.Location = frm.RadioButtonCus20.Location
        ' Entries from RadioButtonCus19 upward are shown by fewer branches. Case 9 stops at 18 and
        ' case 8 at 16, so under those values these positions belong to hidden buttons.
        RadioButtonCus21.Location = frm.RadioButtonCus21.Location
        RadioButtonCus22.Location = frm.RadioButtonCus22.Location
        RadioButtonCus23.Location = frm.RadioButtonCus23.Location
        RadioButtonCus24.Location = frm.RadioButtonCus24.Location
        RadioButtonCus25.Location = frm.RadioButtonCus25.Location
        RadioButtonCus26.Location = frm.RadioButtonCus26.Location
        RadioButtonCus27.Location = frm.RadioButtonCus27.Location
        RadioButtonCus28.Location = frm.RadioButtonCus28.Location
        RadioButtonCus29.Location = frm.RadioButtonCus29.Location
        RadioButtonCus30.Location = frm.RadioButtonCus30.Location
        ' RadioButtonCus32 and above are made visible only by case 2, because case 7 stops at
        ' entry 31.
        RadioButtonCus31.Location = frm.RadioButtonCus31.Location
        RadioButtonCus32.Location = frm.RadioButtonCus32.Location
        RadioButtonCus33.Location = frm.RadioButtonCus33.Location
        RadioButtonCus34.Location = frm.RadioButtonCus34.Location
        RadioButtonCus35.Location = frm.RadioButtonCus35.Location
        RadioButtonCus36.Location = frm.RadioButtonCus36.Location
        RadioButtonCus37.Location = frm.RadioButtonCus37.Location
        RadioButtonCus38.Location = frm.RadioButtonCus38.Location
        RadioButtonCus39.Location = frm.RadioButtonCus39.Location
        ' RadioButtonCus40 is the highest entry. Only case 2 shows it, and case 2 is the only
        ' branch that reads index 40 of its arrays.
        RadioButtonCus40.Location = frm.RadioButtonCus40.Location
        '------------------------------------------------------------------------------

        Select Case iDW_HAuswahl
            ' Case 2 fills all forty entries. Entry N is paired with frm.RadioButtonN and with row
            ' N of sSProfil_Bez, iSProfil_TypAnz and iSProfil_MatAnz, so those arrays need valid
            ' indices 1 to 40. An array with a smaller upper bound raises IndexOutOfRangeException
            ' partway through, leaving earlier entries shown and later ones hidden.
            Case 2
                ' All five buttons were reset above, so this leaves Button_Steel as the only
                ' highlighted material button.
                Button_Steel.BackColor = Button_BG_Checked_Color
                '-----------------------------------------------------
                Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(47)

                ' Each shown entry goes through the same three steps (visibility, picture and
                ' position) and then gets its tooltip. Their order within one entry does not
                ' change the final state. All three are needed because the reset above restores
                ' visibility and default position but not the picture, so a hidden entry still
                ' holds the image from an earlier call.
                RadioButtonCus1.Visible = True
                ' The picture is read from frm_sysalio_partedit each time this runs, so this page
                ' follows whatever image that button holds at that moment.
                RadioButtonCus1.Image = frm.RadioButton1.Image
                ' Overrides the default spot set at the top, because the material's own button on
                ' frm_sysalio_partedit may sit somewhere other than the matching Cus button.
                RadioButtonCus1.Location = frm.RadioButton1.Location
                ' The tooltip is the profile name for the current language, a line break, then two
                ' captioned counts split by a spaced vertical bar. For example, with
                ' iSProfil_TypAnz(1) = 5 and iSProfil_MatAnz(1) = 12, the second line is the text
                ' of sLX_PartEdit(97) followed by 5, then "  |  ", then the text of
                ' sLX_PartEdit(98) followed by 12.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus1, sSProfil_Bez(1, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(1) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(1).ToString)
                RadioButtonCus2.Visible = True
                ' Image is a reference type, so this entry and frm.RadioButton2 now refer to the
                ' same Image object rather than separate copies. Whatever happens to that object
                ' is seen on both forms.
                RadioButtonCus2.Image = frm.RadioButton2.Image
                RadioButtonCus2.Location = frm.RadioButton2.Location
                ' The first count relies on the & operator's implicit conversion to String, while
                ' the second calls ToString explicitly. For an integer count both give the same
                ' digits, so the two halves of the line read alike.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus2, sSProfil_Bez(2, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(2) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(2).ToString)
                RadioButtonCus3.Visible = True
                RadioButtonCus3.Image = frm.RadioButton3.Image
                RadioButtonCus3.Location = frm.RadioButton3.Location
                ' SetToolTip replaces any text ToolTip_Auswahl held for this control. After a
                ' material change, each shown entry therefore carries only the new caption.
                ' Entries left hidden keep their old tooltip, which does not appear while they are
                ' invisible.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus3, sSProfil_Bez(3, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(3) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(3).ToString)
                RadioButtonCus4.Visible = True
                RadioButtonCus4.Image = frm.RadioButton4.Image
                RadioButtonCus4.Location = frm.RadioButton4.Location
                ' iLanguage selects the column of the two-dimensional name array, so the same row
                ' number yields that profile's name in the chosen language. A value of iLanguage
                ' outside the array's second dimension throws here.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus4, sSProfil_Bez(4, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(4) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(4).ToString)
                RadioButtonCus5.Visible = True
                RadioButtonCus5.Image = frm.RadioButton5.Image
                RadioButtonCus5.Location = frm.RadioButton5.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus5, sSProfil_Bez(5, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(5) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(5).ToString)
                RadioButtonCus6.Visible = True
                RadioButtonCus6.Image = frm.RadioButton6.Image
                RadioButtonCus6.Location = frm.RadioButton6.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus6, sSProfil_Bez(6, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(6) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(6).ToString)
                RadioButtonCus7.Visible = True
                RadioButtonCus7.Image = frm.RadioButton7.Image
                RadioButtonCus7.Location = frm.RadioButton7.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus7, sSProfil_Bez(7, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(7) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(7).ToString)
                RadioButtonCus8.Visible = True
                RadioButtonCus8.Image = frm.RadioButton8.Image
                RadioButtonCus8.Location = frm.RadioButton8.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus8, sSProfil_Bez(8, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(8) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(8).ToString)
                RadioButtonCus9.Visible = True
                RadioButtonCus9.Image = frm.RadioButton9.Image
                RadioButtonCus9.Location = frm.RadioButton9.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus9, sSProfil_Bez(9, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(9) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(9).ToString)
                RadioButtonCus10.Visible = True
                RadioButtonCus10.Image = frm.RadioButton10.Image
                RadioButtonCus10.Location = frm.RadioButton10.Location
                ' From entry 10 to entry 40 nothing changes but the index. To add or remove an
                ' entry in this branch, change the matching frm.RadioButtonN, the sSProfil arrays
                ' and this block together. Keep the same index in the control name, the picture
                ' source, the position source and all three array reads.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus10, sSProfil_Bez(10, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(10) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(10).ToString)
                RadioButtonCus11.Visible = True
                RadioButtonCus11.Image = frm.RadioButton11.Image
                RadioButtonCus11.Location = frm.RadioButton11.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus11, sSProfil_Bez(11, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(11) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(11).ToString)
                RadioButtonCus12.Visible = True
                RadioButtonCus12.Image = frm.RadioButton12.Image
                RadioButtonCus12.Location = frm.RadioButton12.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus12, sSProfil_Bez(12, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(12) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(12).ToString)
                RadioButtonCus13.Visible = True
                RadioButtonCus13.Image = frm.RadioButton13.Image
                RadioButtonCus13.Location = frm.RadioButton13.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus13, sSProfil_Bez(13, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(13) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(13).ToString)
                RadioButtonCus14.Visible = True
                RadioButtonCus14.Image = frm.RadioButton14.Image
                RadioButtonCus14.Location = frm.RadioButton14.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus14, sSProfil_Bez(14, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(14) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(14).ToString)
                RadioButtonCus15.Visible = True
                RadioButtonCus15.Image = frm.RadioButton15.Image
                RadioButtonCus15.Location = frm.RadioButton15.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus15, sSProfil_Bez(15, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(15) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(15).ToString)
                RadioButtonCus16.Visible = True
                RadioButtonCus16.Image = frm.RadioButton16.Image
                RadioButtonCus16.Location = frm.RadioButton16.Location
                ' The name and counts are read at the moment this runs. If the shared arrays
                ' change afterwards, the tooltip keeps the old numbers until PanelManager is
                ' called again.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus16, sSProfil_Bez(16, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(16) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(16).ToString)
                RadioButtonCus17.Visible = True
                RadioButtonCus17.Image = frm.RadioButton17.Image
                RadioButtonCus17.Location = frm.RadioButton17.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus17, sSProfil_Bez(17, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(17) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(17).ToString)
                RadioButtonCus18.Visible = True
                RadioButtonCus18.Image = frm.RadioButton18.Image
                RadioButtonCus18.Location = frm.RadioButton18.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus18, sSProfil_Bez(18, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(18) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(18).ToString)
                RadioButtonCus19.Visible = True
                RadioButtonCus19.Image = frm.RadioButton19.Image
                RadioButtonCus19.Location = frm.RadioButton19.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus19, sSProfil_Bez(19, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(19) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(19).ToString)
                RadioButtonCus20.Visible = True
                RadioButtonCus20.Image = frm.RadioButton20.Image
                RadioButtonCus20.Location = frm.RadioButton20.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus20, sSProfil_Bez(20, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(20) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(20).ToString)
                RadioButtonCus21.Visible = True
                RadioButtonCus21.Image = frm.RadioButton21.Image
                RadioButtonCus21.Location = frm.RadioButton21.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus21, sSProfil_Bez(21, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(21) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(21).ToString)
                RadioButtonCus22.Visible = True
                RadioButtonCus22.Image = frm.RadioButton22.Image
                RadioButtonCus22.Location = frm.RadioButton22.Location
                ' The vbCrLf splits each tooltip into two lines: the name alone on top and both
                ' counts underneath.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus22, sSProfil_Bez(22, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(22) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(22).ToString)
                RadioButtonCus23.Visible = True
                RadioButtonCus23.Image = frm.RadioButton23.Image
                RadioButtonCus23.Location = frm.RadioButton23.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus23, sSProfil_Bez(23, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(23) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(23).ToString)
                RadioButtonCus24.Visible = True
                RadioButtonCus24.Image = frm.RadioButton24.Image
                RadioButtonCus24.Location = frm.RadioButton24.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus24, sSProfil_Bez(24, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(24) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(24).ToString)
                RadioButtonCus25.Visible = True
                RadioButtonCus25.Image = frm.RadioButton25.Image
                RadioButtonCus25.Location = frm.RadioButton25.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus25, sSProfil_Bez(25, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(25) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(25).ToString)
                RadioButtonCus26.Visible = True
                RadioButtonCus26.Image = frm.RadioButton26.Image
                RadioButtonCus26.Location = frm.RadioButton26.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus26, sSProfil_Bez(26, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(26) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(26).ToString)
                RadioButtonCus27.Visible = True
                RadioButtonCus27.Image = frm.RadioButton27.Image
                RadioButtonCus27.Location = frm.RadioButton27.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus27, sSProfil_Bez(27, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(27) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(27).ToString)
                RadioButtonCus28.Visible = True
                RadioButtonCus28.Image = frm.RadioButton28.Image
                RadioButtonCus28.Location = frm.RadioButton28.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus28, sSProfil_Bez(28, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(28) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(28).ToString)
                RadioButtonCus29.Visible = True
                RadioButtonCus29.Image = frm.RadioButton29.Image
                RadioButtonCus29.Location = frm.RadioButton29.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus29, sSProfil_Bez(29, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(29) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(29).ToString)
                RadioButtonCus30.Visible = True
                RadioButtonCus30.Image = frm.RadioButton30.Image
                RadioButtonCus30.Location = frm.RadioButton30.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus30, sSProfil_Bez(30, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(30) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(30).ToString)
                RadioButtonCus31.Visible = True
                RadioButtonCus31.Image = frm.RadioButton31.Image
                RadioButtonCus31.Location = frm.RadioButton31.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus31, sSProfil_Bez(31, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(31) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(31).ToString)
                RadioButtonCus32.Visible = True
                RadioButtonCus32.Image = frm.RadioButton32.Image
                RadioButtonCus32.Location = frm.RadioButton32.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus32, sSProfil_Bez(32, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(32) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(32).ToString)
                RadioButtonCus33.Visible = True
                RadioButtonCus33.Image = frm.RadioButton33.Image
                RadioButtonCus33.Location = frm.RadioButton33.Location
                ' From entry 32 on, only this branch ever sets a tooltip, so those entries carry
                ' one only after case 2 has run at least once.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus33, sSProfil_Bez(33, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(33) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(33).ToString)
                RadioButtonCus34.Visible = True
                RadioButtonCus34.Image = frm.RadioButton34.Image
                RadioButtonCus34.Location = frm.RadioButton34.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus34, sSProfil_Bez(34, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(34) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(34).ToString)
                RadioButtonCus35.Visible = True
                RadioButtonCus35.Image = frm.RadioButton35.Image
                RadioButtonCus35.Location = frm.RadioButton35.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus35, sSProfil_Bez(35, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(35) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(35).ToString)
                RadioButtonCus36.Visible = True
                RadioButtonCus36.Image = frm.RadioButton36.Image
                RadioButtonCus36.Location = frm.RadioButton36.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus36, sSProfil_Bez(36, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(36) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(36).ToString)
                RadioButtonCus37.Visible = True
                RadioButtonCus37.Image = frm.RadioButton37.Image
                RadioButtonCus37.Location = frm.RadioButton37.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus37, sSProfil_Bez(37, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(37) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(37).ToString)
                RadioButtonCus38.Visible = True
                RadioButtonCus38.Image = frm.RadioButton38.Image
                RadioButtonCus38.Location = frm.RadioButton38.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus38, sSProfil_Bez(38, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(38) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(38).ToString)
                RadioButtonCus39.Visible = True
                RadioButtonCus39.Image = frm.RadioButton39.Image
                RadioButtonCus39.Location = frm.RadioButton39.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus39, sSProfil_Bez(39, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(39) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(39).ToString)
                RadioButtonCus40.Visible = True
                RadioButtonCus40.Image = frm.RadioButton40.Image
                RadioButtonCus40.Location = frm.RadioButton40.Location
                ' After this the Select Case is left with all forty entries shown at their own
                ' positions. The final step below still checks RadioButton_Standard_Cus.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus40, sSProfil_Bez(40, iLanguage) & vbCrLf & sLX_PartEdit(97) & iSProfil_TypAnz(40) & "  |  " & sLX_PartEdit(98) & iSProfil_MatAnz(40).ToString)
                '-----------------------------------------------------
            Case 4
                ' Case 4 highlights Button_User and sets the header. Unlike the other branches, it
                ' makes no radio button visible here and sets no image or tooltip.
                Button_User.BackColor = Button_BG_Checked_Color
                '-----------------------------------------------------
                Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(51)
                ' Button_Manager starts with the panel in the neutral state prepared above: each
                ' direct radio button of Panel_Custom hidden and all forty entries at their
                ' default positions. RadioButton_Standard_Cus is still checked after it returns,
                ' because that step follows the Select Case.
                Button_Manager()
                '-----------------------------------------------------
            Case 7
                ' Case 7 fills entries 1 to 31, pairing entry N with frm.RadioButtonVAN and with
                ' row N of the sVAProfil and iVAProfil arrays. Entries 32 to 40 stay hidden from
                ' the reset.
                Button_Stainless.BackColor = Button_BG_Checked_Color
                '-----------------------------------------------------
                Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(48)

                RadioButtonCus1.Visible = True
                ' As in case 2, the picture is shared rather than duplicated, so this entry shows
                ' whatever RadioButtonVA1 holds on the other form at the time of the call.
                RadioButtonCus1.Image = frm.RadioButtonVA1.Image
                ' This position replaces the default taken from frm.RadioButtonCus1, so entry 1
                ' appears where RadioButtonVA1 sits on frm_sysalio_partedit.
                RadioButtonCus1.Location = frm.RadioButtonVA1.Location
                ' Same tooltip layout as case 2, but the name and both counts come from the VA
                ' arrays. For example, with iVAProfil_TypAnz(1) = 3 and iVAProfil_MatAnz(1) = 7,
                ' the second line is the sLX_PartEdit(97) text with 3, the spaced bar, then the
                ' sLX_PartEdit(98) text with 7.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus1, sVAProfil_Bez(1, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(1) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(1).ToString)
                RadioButtonCus2.Visible = True
                RadioButtonCus2.Image = frm.RadioButtonVA2.Image
                RadioButtonCus2.Location = frm.RadioButtonVA2.Location
                ' The VA arrays are read up to index 31 in this branch, so their first dimension
                ' needs an upper bound of at least 31.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus2, sVAProfil_Bez(2, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(2) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(2).ToString)
                RadioButtonCus3.Visible = True
                RadioButtonCus3.Image = frm.RadioButtonVA3.Image
                RadioButtonCus3.Location = frm.RadioButtonVA3.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus3, sVAProfil_Bez(3, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(3) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(3).ToString)
                RadioButtonCus4.Visible = True
                RadioButtonCus4.Image = frm.RadioButtonVA4.Image
                RadioButtonCus4.Location = frm.RadioButtonVA4.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus4, sVAProfil_Bez(4, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(4) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(4).ToString)
                RadioButtonCus5.Visible = True
                RadioButtonCus5.Image = frm.RadioButtonVA5.Image
                RadioButtonCus5.Location = frm.RadioButtonVA5.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus5, sVAProfil_Bez(5, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(5) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(5).ToString)
                RadioButtonCus6.Visible = True
                RadioButtonCus6.Image = frm.RadioButtonVA6.Image
                RadioButtonCus6.Location = frm.RadioButtonVA6.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus6, sVAProfil_Bez(6, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(6) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(6).ToString)
                RadioButtonCus7.Visible = True
                RadioButtonCus7.Image = frm.RadioButtonVA7.Image
                RadioButtonCus7.Location = frm.RadioButtonVA7.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus7, sVAProfil_Bez(7, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(7) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(7).ToString)
                RadioButtonCus8.Visible = True
                RadioButtonCus8.Image = frm.RadioButtonVA8.Image
                RadioButtonCus8.Location = frm.RadioButtonVA8.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus8, sVAProfil_Bez(8, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(8) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(8).ToString)
                RadioButtonCus9.Visible = True
                RadioButtonCus9.Image = frm.RadioButtonVA9.Image
                RadioButtonCus9.Location = frm.RadioButtonVA9.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus9, sVAProfil_Bez(9, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(9) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(9).ToString)
                RadioButtonCus10.Visible = True
                RadioButtonCus10.Image = frm.RadioButtonVA10.Image
                RadioButtonCus10.Location = frm.RadioButtonVA10.Location
                ' The same RadioButtonCus10 carries a different picture and tooltip under each
                ' value. Which row it stands for depends on iDW_HAuswahl at the time of the last
                ' call.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus10, sVAProfil_Bez(10, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(10) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(10).ToString)
                RadioButtonCus11.Visible = True
                RadioButtonCus11.Image = frm.RadioButtonVA11.Image
                RadioButtonCus11.Location = frm.RadioButtonVA11.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus11, sVAProfil_Bez(11, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(11) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(11).ToString)
                RadioButtonCus12.Visible = True
                RadioButtonCus12.Image = frm.RadioButtonVA12.Image
                RadioButtonCus12.Location = frm.RadioButtonVA12.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus12, sVAProfil_Bez(12, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(12) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(12).ToString)
                RadioButtonCus13.Visible = True
                RadioButtonCus13.Image = frm.RadioButtonVA13.Image
                RadioButtonCus13.Location = frm.RadioButtonVA13.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus13, sVAProfil_Bez(13, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(13) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(13).ToString)
                RadioButtonCus14.Visible = True
                RadioButtonCus14.Image = frm.RadioButtonVA14.Image
                RadioButtonCus14.Location = frm.RadioButtonVA14.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus14, sVAProfil_Bez(14, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(14) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(14).ToString)
                RadioButtonCus15.Visible = True
                RadioButtonCus15.Image = frm.RadioButtonVA15.Image
                RadioButtonCus15.Location = frm.RadioButtonVA15.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus15, sVAProfil_Bez(15, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(15) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(15).ToString)
                RadioButtonCus16.Visible = True
                RadioButtonCus16.Image = frm.RadioButtonVA16.Image
                RadioButtonCus16.Location = frm.RadioButtonVA16.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus16, sVAProfil_Bez(16, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(16) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(16).ToString)
                RadioButtonCus17.Visible = True
                RadioButtonCus17.Image = frm.RadioButtonVA17.Image
                RadioButtonCus17.Location = frm.RadioButtonVA17.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus17, sVAProfil_Bez(17, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(17) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(17).ToString)
                RadioButtonCus18.Visible = True
                RadioButtonCus18.Image = frm.RadioButtonVA18.Image
                RadioButtonCus18.Location = frm.RadioButtonVA18.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus18, sVAProfil_Bez(18, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(18) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(18).ToString)
                RadioButtonCus19.Visible = True
                RadioButtonCus19.Image = frm.RadioButtonVA19.Image
                RadioButtonCus19.Location = frm.RadioButtonVA19.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus19, sVAProfil_Bez(19, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(19) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(19).ToString)
                RadioButtonCus20.Visible = True
                RadioButtonCus20.Image = frm.RadioButtonVA20.Image
                RadioButtonCus20.Location = frm.RadioButtonVA20.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus20, sVAProfil_Bez(20, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(20) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(20).ToString)
                RadioButtonCus21.Visible = True
                RadioButtonCus21.Image = frm.RadioButtonVA21.Image
                RadioButtonCus21.Location = frm.RadioButtonVA21.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus21, sVAProfil_Bez(21, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(21) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(21).ToString)
                RadioButtonCus22.Visible = True
                RadioButtonCus22.Image = frm.RadioButtonVA22.Image
                RadioButtonCus22.Location = frm.RadioButtonVA22.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus22, sVAProfil_Bez(22, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(22) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(22).ToString)
                RadioButtonCus23.Visible = True
                RadioButtonCus23.Image = frm.RadioButtonVA23.Image
                RadioButtonCus23.Location = frm.RadioButtonVA23.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus23, sVAProfil_Bez(23, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(23) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(23).ToString)
                RadioButtonCus24.Visible = True
                RadioButtonCus24.Image = frm.RadioButtonVA24.Image
                RadioButtonCus24.Location = frm.RadioButtonVA24.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus24, sVAProfil_Bez(24, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(24) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(24).ToString)
                RadioButtonCus25.Visible = True
                RadioButtonCus25.Image = frm.RadioButtonVA25.Image
                RadioButtonCus25.Location = frm.RadioButtonVA25.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus25, sVAProfil_Bez(25, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(25) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(25).ToString)
                RadioButtonCus26.Visible = True
                RadioButtonCus26.Image = frm.RadioButtonVA26.Image
                RadioButtonCus26.Location = frm.RadioButtonVA26.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus26, sVAProfil_Bez(26, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(26) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(26).ToString)
                RadioButtonCus27.Visible = True
                RadioButtonCus27.Image = frm.RadioButtonVA27.Image
                RadioButtonCus27.Location = frm.RadioButtonVA27.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus27, sVAProfil_Bez(27, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(27) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(27).ToString)
                RadioButtonCus28.Visible = True
                RadioButtonCus28.Image = frm.RadioButtonVA28.Image
                RadioButtonCus28.Location = frm.RadioButtonVA28.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus28, sVAProfil_Bez(28, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(28) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(28).ToString)
                RadioButtonCus29.Visible = True
                RadioButtonCus29.Image = frm.RadioButtonVA29.Image
                RadioButtonCus29.Location = frm.RadioButtonVA29.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus29, sVAProfil_Bez(29, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(29) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(29).ToString)
                RadioButtonCus30.Visible = True
                RadioButtonCus30.Image = frm.RadioButtonVA30.Image
                RadioButtonCus30.Location = frm.RadioButtonVA30.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus30, sVAProfil_Bez(30, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(30) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(30).ToString)
                RadioButtonCus31.Visible = True
                RadioButtonCus31.Image = frm.RadioButtonVA31.Image
                RadioButtonCus31.Location = frm.RadioButtonVA31.Location
                ' Last entry of case 7. The reset hid every entry, so RadioButtonCus32 to
                ' RadioButtonCus40 stay invisible under this value even if case 2 showed them
                ' before, though they still hold the pictures and tooltips from that earlier call.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus31, sVAProfil_Bez(31, iLanguage) & vbCrLf & sLX_PartEdit(97) & iVAProfil_TypAnz(31) & "  |  " & sLX_PartEdit(98) & iVAProfil_MatAnz(31).ToString)
                '-----------------------------------------------------
            Case 8
                ' Case 8 fills entries 1 to 16 from frm.RadioButtonAluN and the sAluProfil and
                ' iAluProfil arrays, which therefore need indices 1 to 16.
                Button_Alu.BackColor = Button_BG_Checked_Color
                '-----------------------------------------------------
                Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(49)

                RadioButtonCus1.Visible = True
                ' The picture object is shared with RadioButtonAlu1 on the other form, just as in
                ' the other branches.
                RadioButtonCus1.Image = frm.RadioButtonAlu1.Image
                RadioButtonCus1.Location = frm.RadioButtonAlu1.Location
                ' Built like the other tooltips, from row 1 of the Alu arrays. For example, with
                ' iAluProfil_TypAnz(1) = 2 and iAluProfil_MatAnz(1) = 9, the counts line shows 2
                ' after the sLX_PartEdit(97) text and 9 after the sLX_PartEdit(98) text.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus1, sAluProfil_Bez(1, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(1) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(1).ToString)
                RadioButtonCus2.Visible = True
                RadioButtonCus2.Image = frm.RadioButtonAlu2.Image
                RadioButtonCus2.Location = frm.RadioButtonAlu2.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus2, sAluProfil_Bez(2, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(2) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(2).ToString)
                RadioButtonCus3.Visible = True
                RadioButtonCus3.Image = frm.RadioButtonAlu3.Image
                RadioButtonCus3.Location = frm.RadioButtonAlu3.Location
                ' Alu entries take both picture and position from the RadioButtonAluN controls.
                ' The sixteen shown entries therefore follow that group's layout on
                ' frm_sysalio_partedit, not the default grid copied at the top.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus3, sAluProfil_Bez(3, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(3) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(3).ToString)
                RadioButtonCus4.Visible = True
                RadioButtonCus4.Image = frm.RadioButtonAlu4.Image
                RadioButtonCus4.Location = frm.RadioButtonAlu4.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus4, sAluProfil_Bez(4, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(4) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(4).ToString)
                RadioButtonCus5.Visible = True
                RadioButtonCus5.Image = frm.RadioButtonAlu5.Image
                RadioButtonCus5.Location = frm.RadioButtonAlu5.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus5, sAluProfil_Bez(5, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(5) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(5).ToString)
                RadioButtonCus6.Visible = True
                RadioButtonCus6.Image = frm.RadioButtonAlu6.Image
                RadioButtonCus6.Location = frm.RadioButtonAlu6.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus6, sAluProfil_Bez(6, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(6) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(6).ToString)
                RadioButtonCus7.Visible = True
                RadioButtonCus7.Image = frm.RadioButtonAlu7.Image
                RadioButtonCus7.Location = frm.RadioButtonAlu7.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus7, sAluProfil_Bez(7, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(7) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(7).ToString)
                RadioButtonCus8.Visible = True
                RadioButtonCus8.Image = frm.RadioButtonAlu8.Image
                RadioButtonCus8.Location = frm.RadioButtonAlu8.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus8, sAluProfil_Bez(8, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(8) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(8).ToString)
                RadioButtonCus9.Visible = True
                RadioButtonCus9.Image = frm.RadioButtonAlu9.Image
                RadioButtonCus9.Location = frm.RadioButtonAlu9.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus9, sAluProfil_Bez(9, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(9) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(9).ToString)
                RadioButtonCus10.Visible = True
                RadioButtonCus10.Image = frm.RadioButtonAlu10.Image
                RadioButtonCus10.Location = frm.RadioButtonAlu10.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus10, sAluProfil_Bez(10, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(10) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(10).ToString)
                RadioButtonCus11.Visible = True
                RadioButtonCus11.Image = frm.RadioButtonAlu11.Image
                RadioButtonCus11.Location = frm.RadioButtonAlu11.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus11, sAluProfil_Bez(11, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(11) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(11).ToString)
                RadioButtonCus12.Visible = True
                RadioButtonCus12.Image = frm.RadioButtonAlu12.Image
                RadioButtonCus12.Location = frm.RadioButtonAlu12.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus12, sAluProfil_Bez(12, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(12) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(12).ToString)
                RadioButtonCus13.Visible = True
                RadioButtonCus13.Image = frm.RadioButtonAlu13.Image
                RadioButtonCus13.Location = frm.RadioButtonAlu13.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus13, sAluProfil_Bez(13, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(13) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(13).ToString)
                RadioButtonCus14.Visible = True
                RadioButtonCus14.Image = frm.RadioButtonAlu14.Image
                RadioButtonCus14.Location = frm.RadioButtonAlu14.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus14, sAluProfil_Bez(14, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(14) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(14).ToString)
                RadioButtonCus15.Visible = True
                RadioButtonCus15.Image = frm.RadioButtonAlu15.Image
                RadioButtonCus15.Location = frm.RadioButtonAlu15.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus15, sAluProfil_Bez(15, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(15) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(15).ToString)
                RadioButtonCus16.Visible = True
                RadioButtonCus16.Image = frm.RadioButtonAlu16.Image
                RadioButtonCus16.Location = frm.RadioButtonAlu16.Location
                ' Last entry of case 8. From here the panel shows sixteen buttons, and entries 17
                ' to 40 stay hidden at their default positions.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus16, sAluProfil_Bez(16, iLanguage) & vbCrLf & sLX_PartEdit(97) & iAluProfil_TypAnz(16) & "  |  " & sLX_PartEdit(98) & iAluProfil_MatAnz(16).ToString)
                '-----------------------------------------------------
            Case 9
                ' Case 9 fills entries 1 to 18 from frm.RadioButtonBrassN and the sBrassProfil and
                ' iBrassProfil arrays, which need indices 1 to 18.
                Button_Brass.BackColor = Button_BG_Checked_Color
                '-----------------------------------------------------
                Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(50)

                RadioButtonCus1.Visible = True
                RadioButtonCus1.Image = frm.RadioButtonBrass1.Image
                ' This overrides the default position, so entry 1 lands where RadioButtonBrass1
                ' sits on the other form.
                RadioButtonCus1.Location = frm.RadioButtonBrass1.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus1, sBrassProfil_Bez(1, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(1) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(1).ToString)
                RadioButtonCus2.Visible = True
                RadioButtonCus2.Image = frm.RadioButtonBrass2.Image
                RadioButtonCus2.Location = frm.RadioButtonBrass2.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus2, sBrassProfil_Bez(2, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(2) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(2).ToString)
                RadioButtonCus3.Visible = True
                RadioButtonCus3.Image = frm.RadioButtonBrass3.Image
                RadioButtonCus3.Location = frm.RadioButtonBrass3.Location
                ' Brass names are read with the same iLanguage column as the other branches.
                ' Changing iLanguage and calling PanelManager again changes every shown name.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus3, sBrassProfil_Bez(3, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(3) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(3).ToString)
                RadioButtonCus4.Visible = True
                RadioButtonCus4.Image = frm.RadioButtonBrass4.Image
                RadioButtonCus4.Location = frm.RadioButtonBrass4.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus4, sBrassProfil_Bez(4, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(4) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(4).ToString)
                RadioButtonCus5.Visible = True
                RadioButtonCus5.Image = frm.RadioButtonBrass5.Image
                RadioButtonCus5.Location = frm.RadioButtonBrass5.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus5, sBrassProfil_Bez(5, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(5) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(5).ToString)
                RadioButtonCus6.Visible = True
                RadioButtonCus6.Image = frm.RadioButtonBrass6.Image
                RadioButtonCus6.Location = frm.RadioButtonBrass6.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus6, sBrassProfil_Bez(6, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(6) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(6).ToString)
                RadioButtonCus7.Visible = True
                RadioButtonCus7.Image = frm.RadioButtonBrass7.Image
                RadioButtonCus7.Location = frm.RadioButtonBrass7.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus7, sBrassProfil_Bez(7, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(7) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(7).ToString)
                RadioButtonCus8.Visible = True
                RadioButtonCus8.Image = frm.RadioButtonBrass8.Image
                RadioButtonCus8.Location = frm.RadioButtonBrass8.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus8, sBrassProfil_Bez(8, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(8) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(8).ToString)
                RadioButtonCus9.Visible = True
                RadioButtonCus9.Image = frm.RadioButtonBrass9.Image
                RadioButtonCus9.Location = frm.RadioButtonBrass9.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus9, sBrassProfil_Bez(9, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(9) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(9).ToString)
                RadioButtonCus10.Visible = True
                RadioButtonCus10.Image = frm.RadioButtonBrass10.Image
                RadioButtonCus10.Location = frm.RadioButtonBrass10.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus10, sBrassProfil_Bez(10, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(10) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(10).ToString)
                RadioButtonCus11.Visible = True
                RadioButtonCus11.Image = frm.RadioButtonBrass11.Image
                RadioButtonCus11.Location = frm.RadioButtonBrass11.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus11, sBrassProfil_Bez(11, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(11) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(11).ToString)
                RadioButtonCus12.Visible = True
                RadioButtonCus12.Image = frm.RadioButtonBrass12.Image
                RadioButtonCus12.Location = frm.RadioButtonBrass12.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus12, sBrassProfil_Bez(12, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(12) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(12).ToString)
                RadioButtonCus13.Visible = True
                RadioButtonCus13.Image = frm.RadioButtonBrass13.Image
                RadioButtonCus13.Location = frm.RadioButtonBrass13.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus13, sBrassProfil_Bez(13, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(13) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(13).ToString)
                RadioButtonCus14.Visible = True
                RadioButtonCus14.Image = frm.RadioButtonBrass14.Image
                RadioButtonCus14.Location = frm.RadioButtonBrass14.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus14, sBrassProfil_Bez(14, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(14) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(14).ToString)
                RadioButtonCus15.Visible = True
                RadioButtonCus15.Image = frm.RadioButtonBrass15.Image
                RadioButtonCus15.Location = frm.RadioButtonBrass15.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus15, sBrassProfil_Bez(15, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(15) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(15).ToString)
                RadioButtonCus16.Visible = True
                RadioButtonCus16.Image = frm.RadioButtonBrass16.Image
                RadioButtonCus16.Location = frm.RadioButtonBrass16.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus16, sBrassProfil_Bez(16, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(16) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(16).ToString)
                RadioButtonCus17.Visible = True
                RadioButtonCus17.Image = frm.RadioButtonBrass17.Image
                RadioButtonCus17.Location = frm.RadioButtonBrass17.Location
                ToolTip_Auswahl.SetToolTip(RadioButtonCus17, sBrassProfil_Bez(17, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(17) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(17).ToString)
                RadioButtonCus18.Visible = True
                RadioButtonCus18.Image = frm.RadioButtonBrass18.Image
                RadioButtonCus18.Location = frm.RadioButtonBrass18.Location
                ' Last entry of case 9. Entries 19 to 40 remain hidden, so under this value the
                ' panel shows eighteen buttons.
                ToolTip_Auswahl.SetToolTip(RadioButtonCus18, sBrassProfil_Bez(18, iLanguage) & vbCrLf & sLX_PartEdit(97) & iBrassProfil_TypAnz(18) & "  |  " & sLX_PartEdit(98) & iBrassProfil_MatAnz(18).ToString)
                '-----------------------------------------------------
        End Select
        ' Clears only this local reference. The default instance of frm_sysalio_partedit is neither
        ' closed nor disposed by this and stays reachable through the type name.
        frm = Nothing
        ' Runs after every branch, including case 4 and values that match no Case, so the page
        ' always ends with RadioButton_Standard_Cus checked. With the default AutoCheck setting,
        ' checking it clears any other radio button with the same parent. CheckedChanged fires
        ' only if it was not already checked, so repeated calls raise no new event on it.
        RadioButton_Standard_Cus.Checked = True

    End Sub

#End Region

End Class
