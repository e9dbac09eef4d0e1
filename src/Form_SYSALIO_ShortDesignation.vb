''' <summary>
''' Lets the user pick which of three short designations a selected profile uses: the first or
''' second stored designation, or a free text of their own. Load reads the shared selectors
''' sHAuswahl (material group) and iAuswahl (profile index) to choose one of five parallel sets of
''' global arrays. It fills the labels and icons from that set and checks the radio button matching
''' the stored choice. Apply writes the choice back into the same set as 1, 2 or 28, with the free
''' text stored in slot 28. It then sets bSD_BezK_changed, so after the form closes the caller can
''' tell Apply from Cancel. Load and Apply must both see the same sHAuswahl and iAuswahl values.
''' </summary>
Public Class Form_SYSALIO_ShortDesignation

    Private Sub Form_SYSALIO_ShortDesignation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The scaling mode is only overridden when the flag in iASM_Other(1) is 1, and the mode
        ' then comes from iASM_Other(0).
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        '---------------------------------------------
        'position shortname panel and buttons
        '---------------------------------------------
        Button_Focus.Top = -100 : Button_Focus.Left = -200

        Panel_ShortDesignations.Top = 39
        ' The button bar sits 1 px below the panel, and the client height adds 44 px for the bar,
        ' so a panel 200 px high gives a bar top of 240 and a client height of 284.
        Panel_Buttonbar.Top = Panel_ShortDesignations.Top + Panel_ShortDesignations.Height + 1
        Me.ClientSize = New System.Drawing.Size(Panel_ShortDesignations.Width, Panel_Buttonbar.Top + 44)

        ' Buttons are 116 px wide: Cancel ends 10 px from the right edge and Apply sits 6 px left
        ' of it, so a 500 px wide client puts Cancel at 374 and Apply at 252.
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
        Button_Apply.Left = Button_Cancel.Left - 116 - 6

        'set colors
        For Each myControl As Control In Panel_Buttonbar.Controls
            ' Only buttons in the bar get the flat colour scheme; other controls in the bar keep
            ' their look.
            If TypeOf (myControl) Is Button Then
                CType(myControl, Button).BackColor = Button_BG_Color
                CType(myControl, Button).FlatStyle = FlatStyle.Flat
                CType(myControl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(myControl, Button).FlatAppearance.BorderSize = 1
                CType(myControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(myControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        Call Language_Set()

        ' The info text is copied from the part edit form's default instance, so that form's label
        ' must already be filled.
        Label_Bez_Info.Text = frm_sysalio_partedit.Label_AdvancedInfo.Text

        ' Every branch reads slots 1, 2 and 28 of its group's designation array; the Else branch
        ' covers any selector other than 2, 7, 8 or 9.
        Select Case sHAuswahl
            Case "2"
                Label_Material_Group.Text = sLX_PartEdit(42)
                Label_Bez1_Text.Text = sSProfil_BezK(iAuswahl, 1)
                Label_Bez2_Text.Text = sSProfil_BezK(iAuswahl, 2)
                TextBox_Bez3.Text = sSProfil_BezK(iAuswahl, 28)
                iSD_BezK_Tmp_Auswahl = iSProfil_BezK_No(iAuswahl)
                PictureBox_Material_Group.Image = My.Resources.pl_steel 'form icon
                ' P_Bitmap holds a block of 40 entries per group, so profile 3 uses entry 3 here,
                ' 43 for stainless, 83 for aluminium and 123 for brass.
                PictureBox_SFP.Image = P_Bitmap(iAuswahl)
            Case "7"
                Label_Material_Group.Text = sLX_PartEdit(43)
                Label_Bez1_Text.Text = sVAProfil_BezK(iAuswahl, 1)
                Label_Bez2_Text.Text = sVAProfil_BezK(iAuswahl, 2)
                TextBox_Bez3.Text = sVAProfil_BezK(iAuswahl, 28)
                iSD_BezK_Tmp_Auswahl = iVAProfil_BezK_No(iAuswahl)
                PictureBox_Material_Group.Image = My.Resources.pl_stainless 'form icon
                PictureBox_SFP.Image = P_Bitmap(iAuswahl + 40)
            Case "8"
                Label_Material_Group.Text = sLX_PartEdit(44)
                Label_Bez1_Text.Text = sAluProfil_BezK(iAuswahl, 1)
                Label_Bez2_Text.Text = sAluProfil_BezK(iAuswahl, 2)
                TextBox_Bez3.Text = sAluProfil_BezK(iAuswahl, 28)
                iSD_BezK_Tmp_Auswahl = iAluProfil_BezK_No(iAuswahl)
                PictureBox_Material_Group.Image = My.Resources.pl_alu 'form icon
                PictureBox_SFP.Image = P_Bitmap(iAuswahl + 80)
            Case "9"
                Label_Material_Group.Text = sLX_PartEdit(45)
                Label_Bez1_Text.Text = sBrassProfil_BezK(iAuswahl, 1)
                Label_Bez2_Text.Text = sBrassProfil_BezK(iAuswahl, 2)
                TextBox_Bez3.Text = sBrassProfil_BezK(iAuswahl, 28)
                iSD_BezK_Tmp_Auswahl = iBrassProfil_BezK_No(iAuswahl)
                PictureBox_Material_Group.Image = My.Resources.pl_brass 'form icon
                PictureBox_SFP.Image = P_Bitmap(iAuswahl + 120)
            Case Else 'custompartlib
                Label_Material_Group.Text = sLX_PartEdit(46)
                Label_Bez1_Text.Text = sCProfil_BezK(iAuswahl, 1)
                Label_Bez2_Text.Text = sCProfil_BezK(iAuswahl, 2)
                TextBox_Bez3.Text = sCProfil_BezK(iAuswahl, 28)
                iSD_BezK_Tmp_Auswahl = iCProfil_BezK_No(iAuswahl)
                PictureBox_Material_Group.Image = My.Resources.pl_user 'form icon

                ' The file image is disposed when the Using ends, so a separate Bitmap copy is
                ' shown. If loading fails, a message appears and the picture box keeps whatever
                ' image it already had.
                Try
                    'load custompart icon
                    Using imgIcon As System.Drawing.Image = System.Drawing.Image.FromFile(sCProfil_IconFile(iAuswahl))
                        PictureBox_SFP.Image = New System.Drawing.Bitmap(imgIcon)
                    End Using
                Catch ex As Exception
                    MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
                End Try
        End Select

        ' Any stored number other than 1 or 2, including the 28 written by Apply, selects the free
        ' text. Setting Checked raises the CheckedChanged handlers, which set whether the text box
        ' is enabled.
        Select Case iSD_BezK_Tmp_Auswahl
            Case 1 : RadioButton_SD1.Checked = True
            Case 2 : RadioButton_SD2.Checked = True
            Case Else : RadioButton_SD3.Checked = True
        End Select

        ' Cleared on every load, so an Apply from an earlier opening is never reported again.
        bSD_BezK_changed = False

    End Sub

    Private Sub Language_Set()
        Me.Text = sLX_General(1)

        Label_Head.Text = sLX_ShortDes(1)
        Label_Head_Material_Group.Text = sLX_ShortDes(2)
        Label_Head_SFP.Text = sLX_ShortDes(3)
        Label_Head_ShortDesignation.Text = sLX_ShortDes(4)
        Label_Bez1.Text = sLX_ShortDes(5)
        Label_Bez2.Text = sLX_ShortDes(6)
        Label_Bez3.Text = sLX_ShortDes(7)


        'button
        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)
    End Sub

    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        Dim sBez3 As String
        ' Moves the focus off the text box before its contents are read.
        Button_Focus.Focus()

        ' The text is trimmed, so input made only of spaces counts as empty.
        sBez3 = Trim(TextBox_Bez3.Text)

        '***************************************************
        'Check inputs for validity
        '***************************************************
        If RadioButton_SD3.Checked And (sBez3.Length = 0) Then
            TextBox_Bez3.Focus()
            TextBox_Bez3.SelectAll()
            MsgBox(sLX_MSG(98, 2), MsgBoxStyle.Information, sLX_MSG(98, 1))
            Exit Sub
        End If


        '***************************************************
        'Apply inputs
        '***************************************************

        If RadioButton_SD3.Checked Then
            ' The stored text gets one trailing space, e.g. "M8" is stored as "M8 ". Load puts "M8
            ' " back into the box, and the Trim above removes it again, so spaces do not pile up.
            sBez3 = sBez3 & " "
        End If

        ' The branch must match the one Load took, or the choice is written to another group's
        ' arrays.
        Select Case sHAuswahl
            Case "2"
                If RadioButton_SD1.Checked Then iSProfil_BezK_No(iAuswahl) = 1
                If RadioButton_SD2.Checked Then iSProfil_BezK_No(iAuswahl) = 2
                ' In a single-line If, the statement after the colon also depends on the
                ' condition, so slot 28 is only overwritten when the free text is chosen.
                If RadioButton_SD3.Checked Then iSProfil_BezK_No(iAuswahl) = 28 : sSProfil_BezK(iAuswahl, 28) = sBez3
            Case "7"
                If RadioButton_SD1.Checked Then iVAProfil_BezK_No(iAuswahl) = 1
                If RadioButton_SD2.Checked Then iVAProfil_BezK_No(iAuswahl) = 2
                If RadioButton_SD3.Checked Then iVAProfil_BezK_No(iAuswahl) = 28 : sVAProfil_BezK(iAuswahl, 28) = sBez3
            Case "8"
                If RadioButton_SD1.Checked Then iAluProfil_BezK_No(iAuswahl) = 1
                If RadioButton_SD2.Checked Then iAluProfil_BezK_No(iAuswahl) = 2
                If RadioButton_SD3.Checked Then iAluProfil_BezK_No(iAuswahl) = 28 : sAluProfil_BezK(iAuswahl, 28) = sBez3
            Case "9"
                If RadioButton_SD1.Checked Then iBrassProfil_BezK_No(iAuswahl) = 1
                If RadioButton_SD2.Checked Then iBrassProfil_BezK_No(iAuswahl) = 2
                If RadioButton_SD3.Checked Then iBrassProfil_BezK_No(iAuswahl) = 28 : sBrassProfil_BezK(iAuswahl, 28) = sBez3
            Case Else
                If RadioButton_SD1.Checked Then iCProfil_BezK_No(iAuswahl) = 1
                If RadioButton_SD2.Checked Then iCProfil_BezK_No(iAuswahl) = 2
                If RadioButton_SD3.Checked Then iCProfil_BezK_No(iAuswahl) = 28 : sCProfil_BezK(iAuswahl, 28) = sBez3
        End Select

        ' Callers read this flag after Close to decide whether to refresh the designation.
        bSD_BezK_changed = True 'set flag to mark short designation has changed

        Me.Close()

    End Sub

    ''' <summary>
    ''' Cancel leaves the arrays and bSD_BezK_changed untouched, so the flag stays False from Load.
    ''' </summary>
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Button_Focus.Focus()

        Me.Close()

    End Sub

    Private Sub RadioButton_SD1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_SD1.CheckedChanged
        ' Each handler acts only for the button that became checked; the event raised by the
        ' button being unchecked does nothing.
        If RadioButton_SD1.Checked Then
            TextBox_Bez3.Enabled = False
        End If
    End Sub

    Private Sub RadioButton_SD2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_SD2.CheckedChanged
        If RadioButton_SD2.Checked Then
            TextBox_Bez3.Enabled = False
        End If
    End Sub

    Private Sub RadioButton_SD3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_SD3.CheckedChanged
        If RadioButton_SD3.Checked Then
            TextBox_Bez3.Enabled = True
            ' Focus and selection let the user type over the old free text at once.
            TextBox_Bez3.Focus()
            TextBox_Bez3.SelectAll()
        End If
    End Sub

    Private Sub TextBox_Bez3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Bez3.KeyPress

        Dim sBox As TextBox = TextBox_Bez3

        'only allow valid characters into shortdesignation

        Select Case Asc(e.KeyChar)
            Case 32 To 176 'allow all charaters
            Case 8 'allow backspaces
            Case Else : e.Handled = True    'set key input to Nothing
        End Select

    End Sub

End Class
