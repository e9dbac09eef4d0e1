Partial Public Class frm_sysalio_datawizard_start
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the customer profile buttons for slots one through forty: icon first, then
    ''' visibility, then tooltip, and finally calls Show_Blank. sCProfil_IconFullFileName is a
    ''' shared field and still holds the last profile's path when the loop ends.
    ''' </summary>
    Private Sub Button_Manager()
        '#####################################################################################################
        ' RadioButtons normierungs

        sCProfil_IconFullFileName = ""

        ' Profile arrays are read from index 1 up to the count, not from 0. With a count of zero
        ' or less the loop body never runs. For indexes above 40 none of the If lines below match,
        ' so those profiles get no image and raise no error.
        For d As Integer = 1 To iCProfil_Anz

            ' A "-" in the icon list means the profile has no icon of its own and falls back to
            ' the numbered default set. Any other value is taken as a complete file path.
            If sCProfil_IconFile(d) = "-" Then
                If d < 10 Then
                    ' The backslashes are written out and then swapped for the platform separator.
                    ' The swap covers the whole string, including the StartupPath part. On Windows
                    ' the separator is itself a backslash, so Replace leaves the text unchanged
                    ' there.
                    sCProfil_IconFullFileName = (Application.StartupPath &
                                                     "\gfx\user_icons\user_0" & d.ToString & "_32x32.png").Replace("\", IO.Path.DirectorySeparatorChar)
                Else
                    ' From slot 10 on, the number already has two digits and goes in unpadded, so
                    ' slot 23 resolves to user_23_32x32.png. Indexes above 40 still build a name
                    ' here, but no button below ever uses it.
                    sCProfil_IconFullFileName = (Application.StartupPath &
                                                     "\gfx\user_icons\user_" & d.ToString & "_32x32.png").Replace("\", IO.Path.DirectorySeparatorChar)
                End If
            Else
                ' A stored entry goes to FromFile exactly as written. It is not prefixed with the
                ' startup folder and does not pass through the separator swap that the default
                ' icon names get.
                sCProfil_IconFullFileName = sCProfil_IconFile(d)
            End If

            ' Each profile gets its own Try, so one missing or unreadable icon costs only that
            ' button's image. The loop goes on with the next profile, and the button keeps
            ' whatever image it had before.
            Try
                '####################################################################################
                '####################################################################################
                If d = 1 Then RadioButtonCus1.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Button N always belongs to profile N, and exactly one of these lines matches per
                ' pass. Image.FromFile keeps the file open while the image is in use, so the icon
                ' files stay locked for as long as the buttons show them.
                If d = 2 Then RadioButtonCus2.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Each If is tested on every pass, independently of the others. All forty
                ' comparisons run for each profile, even after an earlier line has already
                ' matched.
                If d = 3 Then RadioButtonCus3.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' These lines test only d, not the profile count. The loop bound already keeps d
                ' between 1 and iCProfil_Anz, so a button past the count is never touched here.
                If d = 4 Then RadioButtonCus4.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 5 Then RadioButtonCus5.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' A profile in slot 6 whose icon entry is "-" ends up with user_06_32x32.png. Any
                ' other entry in slot 6 loads that entry's file instead.
                If d = 6 Then RadioButtonCus6.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 7 Then RadioButtonCus7.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' When FromFile throws, control jumps straight to the Catch and skips the
                ' remaining If lines of this pass. None of those lines can match the same d, so no
                ' other button loses an image.
                If d = 8 Then RadioButtonCus8.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                '####################################################################################
                If d = 9 Then RadioButtonCus9.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Button 10 is the first whose default icon comes from the unpadded branch above.
                ' Its default file is user_10_32x32.png rather than a name with a leading zero.
                If d = 10 Then RadioButtonCus10.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 11 Then RadioButtonCus11.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Button N's CheckedChanged handler sets iDataWizard_Auswahl to N. The icon loaded
                ' for slot 12 here therefore belongs to the same profile that clicking button 12
                ' selects.
                If d = 12 Then RadioButtonCus12.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 13 Then RadioButtonCus13.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' sCProfil_IconFullFileName is reassigned at the top of every pass before any of
                ' these lines read it. No path from an earlier profile can leak into this slot's
                ' image.
                If d = 14 Then RadioButtonCus14.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 15 Then RadioButtonCus15.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 16 Then RadioButtonCus16.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                '####################################################################################
                If d = 17 Then RadioButtonCus17.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Images are set only inside this loop. The delete handler moves every later
                ' profile down one slot, so icons match their profiles again only after this
                ' method runs on the changed data.
                If d = 18 Then RadioButtonCus18.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 19 Then RadioButtonCus19.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Passing a path that names no file, or a file that is not a readable image, makes
                ' FromFile throw. The throw goes to the shared Catch below.
                If d = 20 Then RadioButtonCus20.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 21 Then RadioButtonCus21.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 22 Then RadioButtonCus22.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 23 Then RadioButtonCus23.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' With a profile count of 24, d stops at 24. In that call no line from here down
                ' to slot 40 can match, and those buttons keep whatever images they had.
                If d = 24 Then RadioButtonCus24.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                '####################################################################################
                If d = 25 Then RadioButtonCus25.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Lines past the profile count are still evaluated on every pass, but each of them
                ' compares false.
                If d = 26 Then RadioButtonCus26.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 27 Then RadioButtonCus27.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 28 Then RadioButtonCus28.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 29 Then RadioButtonCus29.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Slot 30 with "-" loads user_30_32x32.png. Slot 30 with any other icon entry
                ' loads that entry as a path.
                If d = 30 Then RadioButtonCus30.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 31 Then RadioButtonCus31.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 32 Then RadioButtonCus32.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                '####################################################################################
                If d = 33 Then RadioButtonCus33.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' From slot 33 on, the default names follow the same two-digit pattern as slots 10
                ' to 32, for example user_34_32x32.png.
                If d = 34 Then RadioButtonCus34.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 35 Then RadioButtonCus35.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 36 Then RadioButtonCus36.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 37 Then RadioButtonCus37.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                If d = 38 Then RadioButtonCus38.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Slot 39 is the last but one. Its default icon is user_39_32x32.png, and slot 40
                ' below closes the block.
                If d = 39 Then RadioButtonCus39.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                ' Slot 40 is the last button, so a profile with a higher index loads nothing here.
                If d = 40 Then RadioButtonCus40.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)


            Catch ex As Exception

                ' This message appears once for every profile whose icon fails to load, so a
                ' broken icon folder can raise up to forty boxes in a row before the form
                ' finishes.
                MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))

            End Try

        Next

        ' Visibility is set after the image pass and does not depend on whether the icon loaded,
        ' so a profile with a failed icon still shows its button. These lines only ever switch
        ' buttons on; buttons above the count keep the visibility they already had.
        If iCProfil_Anz > 0 Then RadioButtonCus1.Visible = True
        ' Button N is shown once the count reaches N, written as count > N - 1. A count of 2 shows
        ' buttons 1 and 2 and leaves button 3 as it was.
        If iCProfil_Anz > 1 Then RadioButtonCus2.Visible = True
        If iCProfil_Anz > 2 Then RadioButtonCus3.Visible = True
        If iCProfil_Anz > 3 Then RadioButtonCus4.Visible = True
        If iCProfil_Anz > 4 Then RadioButtonCus5.Visible = True
        ' Each test stands alone. With a count of 6, the tests up to this one pass and every later
        ' test fails.
        If iCProfil_Anz > 5 Then RadioButtonCus6.Visible = True
        If iCProfil_Anz > 6 Then RadioButtonCus7.Visible = True
        If iCProfil_Anz > 7 Then RadioButtonCus8.Visible = True
        If iCProfil_Anz > 8 Then RadioButtonCus9.Visible = True
        ' A count of 10 switches on button 10 here. Button 10 is the first slot with a two-digit
        ' number.
        If iCProfil_Anz > 9 Then RadioButtonCus10.Visible = True
        If iCProfil_Anz > 10 Then RadioButtonCus11.Visible = True
        If iCProfil_Anz > 11 Then RadioButtonCus12.Visible = True
        If iCProfil_Anz > 12 Then RadioButtonCus13.Visible = True
        If iCProfil_Anz > 13 Then RadioButtonCus14.Visible = True
        If iCProfil_Anz > 14 Then RadioButtonCus15.Visible = True
        If iCProfil_Anz > 15 Then RadioButtonCus16.Visible = True
        If iCProfil_Anz > 16 Then RadioButtonCus17.Visible = True
        If iCProfil_Anz > 17 Then RadioButtonCus18.Visible = True
        If iCProfil_Anz > 18 Then RadioButtonCus19.Visible = True
        ' With a count of 20, this is the last test that passes, and buttons 21 to 40 stay as they
        ' were.
        If iCProfil_Anz > 19 Then RadioButtonCus20.Visible = True
        If iCProfil_Anz > 20 Then RadioButtonCus21.Visible = True
        If iCProfil_Anz > 21 Then RadioButtonCus22.Visible = True
        If iCProfil_Anz > 22 Then RadioButtonCus23.Visible = True
        If iCProfil_Anz > 23 Then RadioButtonCus24.Visible = True
        If iCProfil_Anz > 24 Then RadioButtonCus25.Visible = True
        If iCProfil_Anz > 25 Then RadioButtonCus26.Visible = True
        If iCProfil_Anz > 26 Then RadioButtonCus27.Visible = True
        If iCProfil_Anz > 27 Then RadioButtonCus28.Visible = True
        If iCProfil_Anz > 28 Then RadioButtonCus29.Visible = True
        ' A count of zero or less fails every test in this block, so no button is switched on.
        If iCProfil_Anz > 29 Then RadioButtonCus30.Visible = True
        If iCProfil_Anz > 30 Then RadioButtonCus31.Visible = True
        If iCProfil_Anz > 31 Then RadioButtonCus32.Visible = True
        If iCProfil_Anz > 32 Then RadioButtonCus33.Visible = True
        If iCProfil_Anz > 33 Then RadioButtonCus34.Visible = True
        If iCProfil_Anz > 34 Then RadioButtonCus35.Visible = True
        If iCProfil_Anz > 35 Then RadioButtonCus36.Visible = True
        If iCProfil_Anz > 36 Then RadioButtonCus37.Visible = True
        If iCProfil_Anz > 37 Then RadioButtonCus38.Visible = True
        ' A count of 39 passes this test and fails the next one, leaving button 40 as it was.
        If iCProfil_Anz > 38 Then RadioButtonCus39.Visible = True
        ' A count above 40 shows all forty buttons and nothing more, so profiles past the fortieth
        ' cannot be picked on this screen.
        If iCProfil_Anz > 39 Then RadioButtonCus40.Visible = True

        '###################################################################
        ' ToolTip initial

        ToolTip_Auswahl.SetToolTip(RadioButtonCus1,
                                  sCProfil_Bez(1, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(1) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(1).ToString)
        ' Tooltips are written for all forty buttons whatever the profile count, so the name array
        ' needs indexes up to 40 with a column for the current iLanguage, and both count arrays
        ' need indexes up to 40 as well. The same pattern repeats through button 40. Each tip has
        ' the name on the first line, then the type and material counts after texts 97 and 98: a
        ' type count of 12 and a material count of 3 give "<text 97>12  |  <text 98>3".
        ToolTip_Auswahl.SetToolTip(RadioButtonCus2,
                                  sCProfil_Bez(2, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(2) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(2).ToString)
        ' The type count is joined with & and the material count with ToString. Both come out as
        ' plain decimal digits, so the two halves of the tip are formatted alike.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus3,
                                  sCProfil_Bez(3, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(3) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(3).ToString)
        ' Nothing in this block sits inside a Try. A slot or iLanguage index outside the arrays'
        ' bounds raises an exception that ends this method before Show_Blank runs.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus4,
                                  sCProfil_Bez(4, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(4) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(4).ToString)
        ' SetToolTip replaces any earlier tip on the same control. Calling this method again after
        ' the language or the profile data changes rewrites all forty tips.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus5,
                                  sCProfil_Bez(5, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(5) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(5).ToString)
        ' Texts 97 and 98 are looked up again for every tip, so all forty tips carry the same
        ' labels for the current language.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus6,
                                  sCProfil_Bez(6, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(6) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(6).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus7,
                                  sCProfil_Bez(7, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(7) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(7).ToString)
        ' Show_ProfileData puts sCProfil_Bez for the selected slot and iLanguage into
        ' Label_AdvancedInfo. After a click, that label matches the first line of the clicked
        ' button's tip.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus8,
                                  sCProfil_Bez(8, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(8) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(8).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus9,
                                  sCProfil_Bez(9, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(9) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(9).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus10,
                                  sCProfil_Bez(10, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(10) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(10).ToString)
        ' A tip is set even for a slot beyond the profile count. Such a button is visible only if
        ' an earlier call showed it, because the block above never hides a button.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus11,
                                  sCProfil_Bez(11, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(11) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(11).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus12,
                                  sCProfil_Bez(12, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(12) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(12).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus13,
                                  sCProfil_Bez(13, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(13) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(13).ToString)
        ' A slot holding an empty name and zero counts gets a tip with an empty first line and 0
        ' for both counts. The delete handler leaves its last slot in exactly that state.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus14,
                                  sCProfil_Bez(14, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(14) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(14).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus15,
                                  sCProfil_Bez(15, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(15) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(15).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus16,
                                  sCProfil_Bez(16, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(16) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(16).ToString)
        ' The name comes only from the iLanguage column of sCProfil_Bez. The short names in
        ' sCProfil_BezK play no part in the tips.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus17,
                                  sCProfil_Bez(17, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(17) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(17).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus18,
                                  sCProfil_Bez(18, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(18) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(18).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus19,
                                  sCProfil_Bez(19, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(19) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(19).ToString)
        ' vbNewLine puts the profile name and the two counts on separate lines of the tip.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus20,
                                  sCProfil_Bez(20, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(20) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(20).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus21,
                                  sCProfil_Bez(21, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(21) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(21).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus22,
                                  sCProfil_Bez(22, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(22) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(22).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus23,
                                  sCProfil_Bez(23, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(23) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(23).ToString)
        ' The delete handler uses these same two counts as loop bounds for the type entries. A
        ' profile whose tip reads 3 types and 2 materials holds six entries in sCProfil_Typ.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus24,
                                  sCProfil_Bez(24, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(24) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(24).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus25,
                                  sCProfil_Bez(25, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(25) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(25).ToString)
        ' The two counts are split by a pipe with two spaces on each side, so both numbers sit on
        ' the tip's second line.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus26,
                                  sCProfil_Bez(26, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(26) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(26).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus27,
                                  sCProfil_Bez(27, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(27) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(27).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus28,
                                  sCProfil_Bez(28, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(28) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(28).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus29,
                                  sCProfil_Bez(29, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(29) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(29).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus30,
                                  sCProfil_Bez(30, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(30) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(30).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus31,
                                  sCProfil_Bez(31, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(31) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(31).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus32,
                                  sCProfil_Bez(32, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(32) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(32).ToString)
        ' iCProfil_MatAnz is read here for every slot up to 40, whether or not a profile exists
        ' there.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus33,
                                  sCProfil_Bez(33, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(33) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(33).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus34,
                                  sCProfil_Bez(34, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(34) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(34).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus35,
                                  sCProfil_Bez(35, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(35) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(35).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus36,
                                  sCProfil_Bez(36, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(36) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(36).ToString)
        ' The delete handler zeroes a slot's counts only after clearing its data. A tip built for
        ' that slot after a delete therefore shows 0 and 0 rather than stale counts.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus37,
                                  sCProfil_Bez(37, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(37) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(37).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus38,
                                  sCProfil_Bez(38, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(38) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(38).ToString)
        ToolTip_Auswahl.SetToolTip(RadioButtonCus39,
                                  sCProfil_Bez(39, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(39) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(39).ToString)
        ' After the fortieth tip, Show_Blank sets the selection to 0 and disables Edit and Delete.
        ' No profile counts as chosen right after the buttons are built, even if a radio button is
        ' still checked.
        ToolTip_Auswahl.SetToolTip(RadioButtonCus40,
                                  sCProfil_Bez(40, iLanguage) & vbNewLine &
                                  sLX_PartEdit(97) & iCProfil_TypAnz(40) & "  |  " &
                                  sLX_PartEdit(98) & iCProfil_MatAnz(40).ToString)

        '###################################################################

        Show_Blank()

    End Sub


End Class
