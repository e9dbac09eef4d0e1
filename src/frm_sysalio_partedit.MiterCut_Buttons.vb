Imports System.Drawing.Drawing2D
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the miter-cut buttons in Panel_MiterCut from iPartEditViewMode and, in mode 1, from
    ''' the cut set of the chosen profile type. Then it checks the button whose Tag equals sG_Index.
    ''' Each Tag is the three-digit name of its picture file under gfx\miter_cut in the startup
    ''' folder. Image.FromFile keeps each file open while its image lives, and every call loads the
    ''' images again.
    ''' </summary>
    Private Sub Show_GFX_G()
        ' ControlCntr is declared once and reused by the clearing loop and by the final check
        ' loop. Both loops walk Panel_MiterCut.Controls, which lists only the panel's direct
        ' children. A radio button placed inside a nested container of the panel is therefore
        ' neither reset nor checked by this method.
        Dim ControlCntr As Control
        ' Every button is hidden first because the sets show different counts: one button in set
        ' 14, up to seventeen in set 10. Without this, buttons left over from a larger set would
        ' stay visible with their old images and tags. Their images are released and their tags
        ' cleared as well.
        For Each ControlCntr In Panel_MiterCut.Controls
            ' The TypeOf test lets both loops pass over any child of the panel that is not a
            ' RadioButton, such as a label, without touching it. Any RadioButton child is reset
            ' here, whichever set it showed before.
            If TypeOf ControlCntr Is RadioButton Then
                ' Hiding a button leaves its Checked state as it was. A button checked under an
                ' earlier set can still hold Checked = True while it is hidden.
                CType(ControlCntr, RadioButton).Visible = False
                ' With Tag set to Nothing, the final loop's IsNot Nothing test skips this button,
                ' unless a Case below gives it a new tag during this same call.
                CType(ControlCntr, RadioButton).Tag = Nothing
                ' The old image is read out before Image is set to Nothing. It can then be
                ' disposed after the button no longer refers to it.
                Dim imgOld As Image = CType(ControlCntr, RadioButton).Image
                CType(ControlCntr, RadioButton).Image = Nothing
                ' The null test covers buttons that carry no image, such as one the previous call
                ' left hidden. Disposing releases the image and the file that Image.FromFile held
                ' open. The images from the previous call are therefore let go before this call
                ' loads new ones.
                If imgOld IsNot Nothing Then imgOld.Dispose()
            End If
        Next

        'Kein
        Me.RadioButton_G00.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\000.png")).Replace("\", IO.Path.DirectorySeparatorChar))
        ' G00 is shown in every mode and every set. Its image, on the line above, is loaded
        ' outside any Try. A missing or unreadable 000.png therefore throws out of this method
        ' before any other button is set up, and the final check loop does not run.
        Me.RadioButton_G00.Tag = "000"
        ' Its tag "000" is the text the final loop compares with sG_Index. A stored "000"
        ' therefore matches G00 whatever mode or set is shown, whenever that loop runs.
        Me.RadioButton_G00.Visible = True

        ' Only modes 0 and 1 add buttons. Any other mode leaves G00 as the only visible button and
        ' sG_Index untouched.
        Select Case iPartEditViewMode
            ' Mode 0 fills G01 to G04 in order. G05 to G17 keep the hidden, untagged state that
            ' the clearing loop gave them.
            Case 0
                ' Mode 0 offers four fixed shapes, 001 to 004. Unlike mode 1, it never resets
                ' sG_Index. A value from a mode 1 set such as "050" stays as it is and matches
                ' none of the tags shown here.
                Try
                    'A_VQ90
                    Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\001.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                    ' Within each button the image is loaded before Tag and Visible are set. If
                    ' FromFile throws for 001.png, G01 keeps the Nothing tag and the hidden state
                    ' from the clearing loop, and control jumps to the Catch.
                    Me.RadioButton_G01.Tag = "001"
                    ' Visible is set last, so a button appears only once its image and its tag are
                    ' both in place.
                    Me.RadioButton_G01.Visible = True

                    ' The whole joined string, StartupPath included, has each backslash replaced
                    ' by IO.Path.DirectorySeparatorChar. Where that character is a backslash,
                    ' nothing changes. Where it is "/", the part "\gfx\miter_cut\002.png" becomes
                    ' "/gfx/miter_cut/002.png".
                    Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\002.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                    Me.RadioButton_G02.Tag = "002"
                    Me.RadioButton_G02.Visible = True

                    Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\003.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                    Me.RadioButton_G03.Tag = "003"
                    Me.RadioButton_G03.Visible = True

                    Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\004.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                    Me.RadioButton_G04.Tag = "004"
                    ' G04 is the last button mode 0 fills. When no load fails, mode 0 ends with
                    ' five buttons shown, G00 to G04.
                    Me.RadioButton_G04.Visible = True
                Catch ex As Exception
                    ' The Catch takes any exception from the four loads. The loads run in order,
                    ' so if 003.png fails, G01 and G02 stay visible with their tags, G03 and G04
                    ' stay hidden, and one modal message box appears before the final loop runs.
                    ' Its text is sLX_MSG(60, 2) and its title is sLX_MSG(60, 1).
                    MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                End Try

            ' Mode 1 works in two steps. The profile type in sHAuswahl and the index iAuswahl pick
            ' a set number. That number then picks the files, tags and accepted code range below.
            Case 1
                ' As a local Integer, iGNr is created at 0 on every call, so no set number carries
                ' over from an earlier call.
                Dim iGNr As Integer
                ' The cut-set arrays are read with iAuswahl outside any Try. An error in this
                ' lookup is not caught by the message handlers below and leaves the method.
                Select Case sHAuswahl
                    ' sHAuswahl is matched as text. Only the exact one-character strings "2", "4",
                    ' "7", "8" and "9" select an array; "02" or " 2" select none.
                    Case "2"
                        ' iAuswahl is the index into the array that belongs to the chosen type.
                        ' The same index therefore refers to an entry of a different array under
                        ' each of the five types.
                        iGNr = iSProfil_MiterCutSet(iAuswahl)
                    Case "4"
                        iGNr = iCProfil_MiterCutSet(iAuswahl)
                    Case "7"
                        iGNr = iVAProfil_MiterCutSet(iAuswahl)
                    Case "8"
                        iGNr = iAluProfil_MiterCutSet(iAuswahl)
                    Case "9"
                        ' All five branches write the same variable, so only the set number
                        ' decides the buttons below, not the array it came from. Two types whose
                        ' arrays hold the same number show identical buttons.
                        iGNr = iBrassProfil_MiterCutSet(iAuswahl)
                End Select

                ' iGNr stays 0 when sHAuswahl is none of the five codes above. Neither 0 nor any
                ' number outside 1 to 17 matches a Case. Then only G00 is shown and sG_Index is
                ' neither tested nor reset.
                Dim sG_Prev As String = sG_Index
                ' sG_Prev, copied just above, keeps the text sG_Index had on entry. The range test
                ' in each set's Try can overwrite sG_Index before the restore step after this
                ' Select reads the copy.
                Select Case iGNr
                    Case 1
                        ' Set 1 shows six tags, 050 to 055, on G01 to G06. Its accepted range, 50
                        ' to 59, is wider than that. A stored "058" is kept and matches no button.
                        Try
                            'A_VQ45Min
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\050.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Each tag is the file name without ".png". G01 here shows 050.png and
                            ' carries "050", which the final loop later compares with sG_Index.
                            Me.RadioButton_G01.Tag = "050"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\051.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "051"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\052.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "052"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\053.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "053"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\054.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "054"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\055.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "055"
                            Me.RadioButton_G06.Visible = True

                            ' Val reads the leading digits, so "054" gives 54 and is kept, while
                            ' "060" gives 60 and falls back to "050". Val("000") is 0, which is
                            ' below the lower bound of every set in this Select, so the range test
                            ' resets it; the G00 choice is put back after this Select. Text with no leading
                            ' digits also reads as 0 and is reset the same way.
                            If (Val(sG_Index) < 50 Or Val(sG_Index) > 59) = True Then
                                ' The fallback is the tag just given to G01, so after a reset the
                                ' final loop checks the first button of set 1. Example: a stored
                                ' "130" reads as 130, is above 59, and becomes "050".
                                sG_Index = "050"
                            End If
                        Catch ex As Exception
                            ' The range reset sits at the end of the Try. A failed load skips it,
                            ' so sG_Index keeps its old value even if that lies outside this set.
                            ' Buttons loaded before the failing file stay visible and the rest
                            ' stay hidden.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 2
                        ' Set 2 shows nine tags, 060 to 068, and accepts 60 to 69. For example,
                        ' "075" reads as 75, which is above 69, and becomes "060".
                        Try
                            'A_VQ45Max
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\060.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Set 2 fills G01 to G09 in numeric order, so tag "06n" sits on button
                            ' n+1. For example, "064" is on G05.
                            Me.RadioButton_G01.Tag = "060"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\061.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "061"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\062.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "062"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\063.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "063"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\064.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "064"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\065.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "065"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\066.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "066"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\067.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "067"
                            Me.RadioButton_G08.Visible = True

                            Me.RadioButton_G09.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\068.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G09.Tag = "068"
                            Me.RadioButton_G09.Visible = True
                            ' The Or evaluates both comparisons, and "= True" leaves the result as
                            ' it is. The test is true only when the value read lies outside 60 to
                            ' 69. Example: "068" reads as 68, passes, and is kept, so G09 is
                            ' checked later.
                            If (Val(sG_Index) < 60 Or Val(sG_Index) > 69) = True Then
                                ' The reset goes to "060", the tag on G01 of this set. For
                                ' example, a stored "040" from set 3 reads as 40, is below 60, and
                                ' ends here.
                                sG_Index = "060"
                            End If
                        Catch ex As Exception
                            ' This handler runs when any of the nine loads fails, before the range
                            ' test. A single message box appears, and sG_Index reaches the restore
                            ' step and the final loop unchanged.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 3
                        ' Set 3 uses the 040 block, numbered below set 1. It accepts 40 to 49 and
                        ' falls back to "040".
                        Try
                            'C_UG28Klein
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\040.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Set 3 fills G01 to G06 in numeric order, 040 on G01 through 045 on
                            ' G06.
                            Me.RadioButton_G01.Tag = "040"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\041.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "041"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\042.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "042"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\043.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "043"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\044.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "044"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\045.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "045"
                            Me.RadioButton_G06.Visible = True
                            ' "050" from set 1 reads as 50, which is above 49, so switching to
                            ' this set turns it into "040".
                            If (Val(sG_Index) < 40 Or Val(sG_Index) > 49) = True Then
                                ' The reset goes to "040", the G01 tag. A value such as "039"
                                ' reads as 39, falls below 40, and is reset here too, while "045"
                                ' passes and checks G06.
                                sG_Index = "040"
                            End If
                        Catch ex As Exception
                            ' A failure here leaves the buttons loaded so far on show. For
                            ' example, a missing 043.png leaves G01 to G03 visible and G04 to G06
                            ' hidden.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    ' Set 4 fills sixteen buttons, G01 to G16, in numeric order from 020 to 035,
                    ' so G17 stays hidden.
                    Case 4
                        Try
                            ' T_RU45
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\020.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G01.Tag = "020"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\021.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "021"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\022.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "022"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\023.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "023"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\024.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "024"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\025.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "025"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\026.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "026"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\027.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "027"
                            Me.RadioButton_G08.Visible = True

                            Me.RadioButton_G09.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\028.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G09.Tag = "028"
                            Me.RadioButton_G09.Visible = True

                            Me.RadioButton_G10.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\029.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G10.Tag = "029"
                            Me.RadioButton_G10.Visible = True

                            Me.RadioButton_G11.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\030.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G11.Tag = "030"
                            Me.RadioButton_G11.Visible = True

                            Me.RadioButton_G12.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\031.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G12.Tag = "031"
                            Me.RadioButton_G12.Visible = True

                            Me.RadioButton_G13.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\032.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G13.Tag = "032"
                            Me.RadioButton_G13.Visible = True

                            Me.RadioButton_G14.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\033.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G14.Tag = "033"
                            Me.RadioButton_G14.Visible = True

                            Me.RadioButton_G15.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\034.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G15.Tag = "034"
                            Me.RadioButton_G15.Visible = True

                            Me.RadioButton_G16.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\035.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G16.Tag = "035"
                            Me.RadioButton_G16.Visible = True
                            ' The range 20 to 39 covers twenty codes, while the tags shown run
                            ' from 020 to 035. A stored "038" is kept and matches nothing. "019"
                            ' gives 19 and is reset to "020".
                            If (Val(sG_Index) < 20 Or Val(sG_Index) > 39) = True Then
                                ' The reset goes to "020", the G01 tag. Example: "035" reads as
                                ' 35, passes, and is kept, so G16 is checked later. "040" reads as
                                ' 40, is above 39, and becomes "020".
                                sG_Index = "020"
                            End If

                        Catch ex As Exception
                            ' This message uses the same sLX_MSG pair as every other handler in
                            ' this method, so it names neither the set nor the file that failed to
                            ' load.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 5
                        ' Set 5 shows 070 to 078 on nine buttons and accepts 70 to 79.
                        Try
                            'C_UG45
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\070.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Set 5's nine buttons run in numeric order, so "07n" sits on button
                            ' n+1. For example, "076" is on G07.
                            Me.RadioButton_G01.Tag = "070"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\071.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "071"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\072.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "072"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\073.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "073"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\074.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "074"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\075.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "075"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\076.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "076"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\077.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "077"
                            Me.RadioButton_G08.Visible = True

                            Me.RadioButton_G09.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\078.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G09.Tag = "078"
                            Me.RadioButton_G09.Visible = True
                            ' Example: "080" from set 6 reads as 80, is above 79, and is reset to
                            ' "070" on the next line. "074" passes and checks G05.
                            If (Val(sG_Index) < 70 Or Val(sG_Index) > 79) = True Then
                                sG_Index = "070"
                            End If

                        Catch ex As Exception
                            ' MsgBox is modal. After the box is closed, control leaves this Case
                            ' and goes on to the restore step and the final check loop.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 6
                        ' Set 6 shows fifteen buttons, G01 to G15. G16 and G17 stay hidden with
                        ' no tag.
                        Try
                            ' B_'C_UG28>    C_UG95 (für Einfache Minimalcut)
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\080.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G01.Tag = "080"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\081.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "081"
                            Me.RadioButton_G02.Visible = True

                            ' The buttons are not in numeric order: 083 comes before 082, 087
                            ' before 086, and 094 sits between 086 and 088. The Tag, not the
                            ' button position, identifies the shape, so moving a button changes
                            ' only where it appears.
                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\083.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "083"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\082.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "082"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\084.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "084"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\085.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "085"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\087.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "087"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\086.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "086"
                            Me.RadioButton_G08.Visible = True

                            Me.RadioButton_G09.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\094.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Tag 094 sits on G09, so a stored "094" checks the ninth button even
                            ' though 094 is the highest code shown in this set.
                            Me.RadioButton_G09.Tag = "094"
                            Me.RadioButton_G09.Visible = True

                            Me.RadioButton_G10.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\088.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G10.Tag = "088"
                            Me.RadioButton_G10.Visible = True

                            Me.RadioButton_G11.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\089.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G11.Tag = "089"
                            Me.RadioButton_G11.Visible = True

                            Me.RadioButton_G12.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\090.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G12.Tag = "090"
                            Me.RadioButton_G12.Visible = True

                            Me.RadioButton_G13.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\091.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G13.Tag = "091"
                            Me.RadioButton_G13.Visible = True

                            Me.RadioButton_G14.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\092.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G14.Tag = "092"
                            Me.RadioButton_G14.Visible = True

                            Me.RadioButton_G15.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\093.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G15.Tag = "093"
                            Me.RadioButton_G15.Visible = True

                            ' This set accepts 80 to 99, twenty codes, but shows only 080 to 094.
                            ' A stored "095" passes and is kept, yet no button carries that tag,
                            ' so nothing new is checked.
                            If (Val(sG_Index) < 80 Or Val(sG_Index) > 99) = True Then
                                ' The reset goes to "080" on G01. Example: "079" from set 5 reads
                                ' as 79, is below 80, and becomes "080".
                                sG_Index = "080"
                            End If

                        Catch ex As Exception
                            ' Files load in button order. Since 094 loads ninth, a missing 094.png
                            ' leaves G01 to G08 shown and G09 to G15 hidden, including the buttons
                            ' for lower codes such as 088.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    ' Set 7 fills G01 to G08. Codes 100 to 105 go on G01 to G06, then 107 and 108
                    ' go on G07 and G08.
                    Case 7
                        Try
                            'C_UG95Range
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\100.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' These tags already have three digits, so Val reads them whole.
                            ' Val("100") is 100, which the range test below compares with 100 to
                            ' 109.
                            Me.RadioButton_G01.Tag = "100"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\101.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "101"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\102.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "102"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\103.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "103"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\104.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "104"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\105.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "105"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\107.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "107"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\108.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "108"
                            Me.RadioButton_G08.Visible = True

                            ' Tags 100 to 105, 107 and 108 are shown; 106 and 109 are not. A
                            ' stored "106" lies within 100 to 109, is kept, and matches no button.
                            If (Val(sG_Index) < 100 Or Val(sG_Index) > 109) = True Then
                                ' The reset goes to "100" on G01. Example: "099" reads as 99, is
                                ' below 100, and becomes "100". "108" passes and checks G08.
                                sG_Index = "100"
                            End If

                        Catch ex As Exception
                            ' A missing 107.png leaves G01 to G06 shown with 100 to 105 and keeps
                            ' G07 and G08 hidden.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 8
                        ' Set 8 offers four shapes. G05 and higher stay hidden, and their tags
                        ' are cleared, so the final check loop never matches them.
                        Try
                            ' C_KL95Kl
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\120.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Set 8 numbers its four buttons straight, 120 on G01 through 123 on
                            ' G04.
                            Me.RadioButton_G01.Tag = "120"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\121.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "121"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\122.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "122"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\123.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "123"
                            Me.RadioButton_G04.Visible = True

                            ' The range 120 to 129 keeps "124" to "129" as they are, although only
                            ' 120 to 123 are shown.
                            If (Val(sG_Index) < 120 Or Val(sG_Index) > 129) = True Then
                                ' The reset goes to "120". Example: "130" from set 9 reads as 130,
                                ' is above 129, and becomes "120".
                                sG_Index = "120"
                            End If

                        Catch ex As Exception
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 9
                        ' Set 9 places 137 and 138 on G04 and G05, ahead of 133 to 136. It accepts
                        ' 130 to 139. A stored "139" is kept without a matching button.
                        Try
                            'C_KL95Gr
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\130.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' G01 to G03 carry 130 to 132 in order. From G04 on, the tags leave
                            ' numeric order.
                            Me.RadioButton_G01.Tag = "130"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\131.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "131"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\132.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "132"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\137.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "137"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\138.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "138"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\133.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "133"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\136.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "136"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\134.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "134"
                            Me.RadioButton_G08.Visible = True

                            Me.RadioButton_G09.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\135.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G09.Tag = "135"
                            Me.RadioButton_G09.Visible = True

                            If (Val(sG_Index) < 130 Or Val(sG_Index) > 139) = True Then
                                ' The reset goes to "130". Example: "120" from set 8 reads as 120,
                                ' is below 130, and becomes "130". "137" passes and checks G04,
                                ' the fourth button.
                                sG_Index = "130"
                            End If

                        Catch ex As Exception
                            ' Files load in button order, not code order. A missing 137.png
                            ' therefore hides G04 to G09, including the buttons for 133 to 136.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 10
                        ' Set 10 is the only set that reaches G17. Its tags are in display order,
                        ' not numeric order: 243, 244, 245 and 246 appear between lower codes.
                        Try
                            'Z-Prof
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\230.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' G01 to G03 carry 230 to 232 in order before the tags leave numeric
                            ' order.
                            Me.RadioButton_G01.Tag = "230"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\231.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "231"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\232.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "232"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\243.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "243"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\244.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "244"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\233.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "233"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\236.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "236"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\234.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "234"
                            Me.RadioButton_G08.Visible = True

                            Me.RadioButton_G09.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\235.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G09.Tag = "235"
                            Me.RadioButton_G09.Visible = True

                            Me.RadioButton_G10.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\237.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G10.Tag = "237"
                            Me.RadioButton_G10.Visible = True

                            Me.RadioButton_G11.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\238.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G11.Tag = "238"
                            Me.RadioButton_G11.Visible = True

                            Me.RadioButton_G12.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\245.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G12.Tag = "245"
                            Me.RadioButton_G12.Visible = True

                            Me.RadioButton_G13.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\246.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G13.Tag = "246"
                            Me.RadioButton_G13.Visible = True

                            Me.RadioButton_G14.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\239.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G14.Tag = "239"
                            Me.RadioButton_G14.Visible = True

                            Me.RadioButton_G15.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\242.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G15.Tag = "242"
                            Me.RadioButton_G15.Visible = True

                            Me.RadioButton_G16.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\240.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G16.Tag = "240"
                            Me.RadioButton_G16.Visible = True

                            ' 241 on G17 is the last load in this set, so a failure anywhere above
                            ' it leaves G17 hidden.
                            Me.RadioButton_G17.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\241.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G17.Tag = "241"
                            Me.RadioButton_G17.Visible = True

                            ' The range 230 to 249 is twenty codes wide, and the tags shown stop
                            ' at 246. A stored "248" is kept and checks nothing. Set 16 starts at
                            ' 250, directly above this range.
                            If (Val(sG_Index) < 230 Or Val(sG_Index) > 249) = True Then
                                ' The reset goes to "230". Example: "229" reads as 229, is below
                                ' 230, and becomes "230". "241" passes and checks G17.
                                sG_Index = "230"
                            End If

                        Catch ex As Exception
                            ' A missing 245.png, loaded twelfth, leaves G01 to G11 shown and G12
                            ' to G17 hidden. The hidden buttons include those for 239 to 242.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 11
                        ' Set 11 shows 160 to 168 and accepts 160 to 169. Codes 140 to 159 belong
                        ' to no set in this Select, so a stored "150" falls back to "160".
                        Try
                            'B_DB125KL
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\160.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Set 11 fills G01 to G09 in numeric order, so "16n" sits on button
                            ' n+1. For example, "163" is on G04.
                            Me.RadioButton_G01.Tag = "160"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\161.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "161"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\162.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "162"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\163.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "163"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\164.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "164"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\165.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "165"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\166.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "166"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\167.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "167"
                            Me.RadioButton_G08.Visible = True

                            Me.RadioButton_G09.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\168.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G09.Tag = "168"
                            Me.RadioButton_G09.Visible = True
                            If (Val(sG_Index) < 160 Or Val(sG_Index) > 169) = True Then
                                ' The reset goes to "160". Example: "170" from set 12 reads as
                                ' 170, is above 169, and becomes "160".
                                sG_Index = "160"
                            End If
                        Catch ex As Exception
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 12
                        ' Set 12 shows 170 to 175 and accepts 170 to 179.
                        Try
                            'Sabo_Kleiner_Links / Rechts
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\170.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Six buttons carry 170 on G01 through 175 on G06. G07 onward stay
                            ' hidden.
                            Me.RadioButton_G01.Tag = "170"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\171.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "171"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\172.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "172"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\173.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "173"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\174.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "174"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\175.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "175"
                            Me.RadioButton_G06.Visible = True

                            If (Val(sG_Index) < 170 Or Val(sG_Index) > 179) = True Then
                                ' The reset goes to "170". Example: "185" from set 13 reads as
                                ' 185, is above 179, and becomes "170". "176" passes and is kept,
                                ' and no button carries it.
                                sG_Index = "170"
                            End If
                        Catch ex As Exception
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 13
                        ' Set 13 shows 180 to 185 and accepts 180 to 189.
                        Try
                            'Sabo_Kleiner_Oben
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\180.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' 180 to 185 go on G01 to G06 in order.
                            Me.RadioButton_G01.Tag = "180"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\181.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "181"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\182.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "182"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\183.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "183"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\184.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "184"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\185.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "185"
                            Me.RadioButton_G06.Visible = True
                            If (Val(sG_Index) < 180 Or Val(sG_Index) > 189) = True Then
                                ' The reset goes to "180". Example: "179" reads as 179, is below
                                ' 180, and becomes "180".
                                sG_Index = "180"
                            End If
                        Catch ex As Exception
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    ' Set 14 shows G01 next to G00 and nothing else. G02 to G17 keep the hidden,
                    ' untagged state from the clearing loop.
                    Case 14
                        Try
                            'Sabo_Kleiner_Unten
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\190.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Only one file is loaded. A missing 190.png leaves only G00 shown and
                            ' skips the range test, so sG_Index stays unchanged.
                            Me.RadioButton_G01.Tag = "190"
                            Me.RadioButton_G01.Visible = True

                            ' Set 14 offers only the single shape 190. Any stored value from 191
                            ' to 199 still passes this test and is kept, although no button shows
                            ' it.
                            If (Val(sG_Index) < 190 Or Val(sG_Index) > 199) = True Then
                                ' The reset goes to "190". Example: "000" reads as 0, is below
                                ' 190, and is set to "190" here. The restore step after the Select
                                ' then puts back "000".
                                sG_Index = "190"
                            End If
                        Catch ex As Exception
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 15
                        ' Set 15 shows four shapes, 200 to 203, and accepts 200 to 209.
                        Try
                            'Sabo_Links_Kleiner
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\200.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' 200 goes on G01 through 203 on G04, in order.
                            Me.RadioButton_G01.Tag = "200"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\201.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "201"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\202.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "202"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\203.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "203"
                            Me.RadioButton_G04.Visible = True
                            If (Val(sG_Index) < 200 Or Val(sG_Index) > 209) = True Then
                                ' The reset goes to "200". Example: "210" reads as 210, is above
                                ' 209, and becomes "200". No Case in this Select accepts 210 to
                                ' 229.
                                sG_Index = "200"
                            End If

                        Catch ex As Exception
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 16
                        ' Set 16 shows 250 to 258 and accepts 250 to 259. For example, "248" from
                        ' set 10 reads as 248, which is below 250, and becomes "250".
                        Try
                            ' A_VQ90Min
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\250.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Nine buttons run in numeric order, so "25n" sits on button n+1. For
                            ' example, "257" is on G08.
                            Me.RadioButton_G01.Tag = "250"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\251.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "251"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\252.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "252"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\253.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "253"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\254.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "254"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\255.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "255"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\256.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "256"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\257.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "257"
                            Me.RadioButton_G08.Visible = True

                            Me.RadioButton_G09.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\258.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G09.Tag = "258"
                            Me.RadioButton_G09.Visible = True

                            If (Val(sG_Index) < 250 Or Val(sG_Index) > 259) = True Then
                                ' The reset goes to "250". Example: "260" reads as 260, is above
                                ' 259, and becomes "250".
                                sG_Index = "250"
                            End If

                        Catch ex As Exception
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                    Case 17
                        ' Set 17 shows 270 to 278 and accepts 270 to 279. Codes 260 to 269 fall
                        ' back to "270".
                        Try
                            'B_KL95
                            Me.RadioButton_G01.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\270.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            ' Nine buttons run in numeric order, so "27n" sits on button n+1. For
                            ' example, "278" is on G09.
                            Me.RadioButton_G01.Tag = "270"
                            Me.RadioButton_G01.Visible = True

                            Me.RadioButton_G02.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\271.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G02.Tag = "271"
                            Me.RadioButton_G02.Visible = True

                            Me.RadioButton_G03.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\272.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G03.Tag = "272"
                            Me.RadioButton_G03.Visible = True

                            Me.RadioButton_G04.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\273.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G04.Tag = "273"
                            Me.RadioButton_G04.Visible = True

                            Me.RadioButton_G05.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\274.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G05.Tag = "274"
                            Me.RadioButton_G05.Visible = True

                            Me.RadioButton_G06.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\275.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G06.Tag = "275"
                            Me.RadioButton_G06.Visible = True

                            Me.RadioButton_G07.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\276.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G07.Tag = "276"
                            Me.RadioButton_G07.Visible = True

                            Me.RadioButton_G08.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\277.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G08.Tag = "277"
                            Me.RadioButton_G08.Visible = True

                            Me.RadioButton_G09.Image = Image.FromFile((Application.StartupPath & ("\gfx\miter_cut\278.png")).Replace("\", IO.Path.DirectorySeparatorChar))
                            Me.RadioButton_G09.Tag = "278"
                            Me.RadioButton_G09.Visible = True
                            If (Val(sG_Index) < 270 Or Val(sG_Index) > 279) = True Then
                                ' The reset goes to "270". Example: "280" reads as 280, is above
                                ' 279, and becomes "270".
                                sG_Index = "270"
                            End If

                        Catch ex As Exception
                            ' As in the other sets, the Catch sits inside this Case, so the
                            ' restore step below still runs after the message box is closed.
                            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                        End Try
                End Select
                ' This compares the entry value as exact text. It runs after every set Case, after
                ' a caught load failure, and when no Case matched. Example: with sG_Index "000"
                ' and set 5, the range test turns it into "070", this line puts back "000", and
                ' the final loop checks G00. An entry of "0" is not restored: it reads as 0 and
                ' ends as the set's first tag.
                If sG_Prev = "000" Then sG_Index = "000"
        End Select

        'check selections
        For Each ControlCntr In Panel_MiterCut.Controls
            ' This loop runs in every mode and after a caught load failure. It compares sG_Index
            ' with each tag given during this call. Setting Checked raises the RadioButton's
            ' CheckedChanged event when the value changes, so any handler on these buttons runs
            ' inside this loop.
            If TypeOf ControlCntr Is RadioButton Then
                ' Tag holds a String, so this compares text, not numbers. sG_Index must match the
                ' three-digit form exactly. "050" checks the first button of set 1, but "50"
                ' passes the Val range test above as 50 and then matches no tag. Hidden buttons
                ' have no Tag and are skipped.
                If CType(ControlCntr, RadioButton).Tag IsNot Nothing AndAlso CType(ControlCntr, RadioButton).Tag = sG_Index Then
                    ' A match only sets Checked to True; this loop never unchecks a button. When
                    ' no tag matches, any earlier check is left as it was, whether that button is
                    ' visible or hidden.
                    CType(ControlCntr, RadioButton).Checked = True
                End If
            End If
        Next

    End Sub
End Class
