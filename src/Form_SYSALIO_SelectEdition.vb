''' <summary>
''' Lets the user view or change the program edition: on load it lays out and styles the form, then
''' picks which buttons show from the shareware, Professional and demo-account flags. In shareware
''' mode the edition can be switched freely and applied. In the full version it can only be upgraded
''' through the order or activation dialogs. Apply writes the chosen edition back into the shared
''' global flags and refreshes the main window. The upgrade flags are cleared on every load, set
''' only while the order dialog runs, and cleared again when it returns.
''' </summary>
Public Class Form_SYSALIO_SelectEdition
    Private Sub Form_SYSALIO_SelectEdition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Project_Main_Button_PartsList As Boolean = True

        ' AutoScaleMode is taken from iASM_Other(0) only when iASM_Other(1) is 1; otherwise the
        ' designer setting stays.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        bProfilEditor_Accept = False
        ' Button_Focus is moved off-screen so the click handlers can hand focus to it without
        ' anything visible being highlighted.
        Button_Focus.Top = -100
        Button_Focus.Left = -200

        Panel_Edition.Top = 39
        Panel_Buttonbar.Top = Panel_Edition.Top + Panel_Edition.Height + 1
        Me.ClientSize = New Size(Panel_Edition.Width, Panel_Buttonbar.Top + 44)
        ' Right-aligns Apply and Cancel with a 10 px margin and a 6 px gap, assuming 116 px
        ' buttons. With a client width of 500, Apply goes to 252 and Cancel to 374.
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        For Each ctl As Control In Panel_Edition.Controls
            If TypeOf (ctl) Is Button Then
                With DirectCast(ctl, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next
        For Each ctl As Control In Panel_Buttonbar.Controls
            If TypeOf (ctl) Is Button Then
                With DirectCast(ctl, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_BBar_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next

        Language_Set()
        Button_Upgrade.Enabled = True
        ' Standard is the default choice; Basic overrides Professional if both flags are set.
        RadioButton_Edition2.Checked = True
        If bSYSALIO_BasicEdition Then
            RadioButton_Edition1.Checked = True
        ElseIf bASteel_Pro Then
            RadioButton_Edition3.Checked = True
        End If

        ' OK and Cancel are never shown together, so OK takes Cancel's slot.
        Button_OK.Left = Button_Cancel.Left
        Button_OK.Visible = False
        Button_Demo_ChangeEdition.Visible = False

        If bShareware Then 'Testversion
            Panel_Edition_Option.Enabled = True
            Button_Upgrade.Visible = False
            Label_SW.Visible = True
            Button_Apply.Visible = True
            Button_OrderAssistant.Visible = False
            Button_Activate.Visible = False
        Else 'Vollversion
            Panel_Edition_Option.Enabled = False
            Label_SW.Visible = False
            Button_Apply.Visible = False

            ' Project_Main_Button_PartsList is always True, so this branch runs when the
            ' Professional flag is set. That is the highest edition, so only OK is offered. Lower
            ' full editions get Upgrade, with the order and activation buttons shown but disabled
            ' until Upgrade is clicked.
            If bASteel_Pro = Project_Main_Button_PartsList Then
                Button_OK.Visible = True
                Button_Cancel.Visible = False
                Button_Upgrade.Visible = False
                Button_OrderAssistant.Visible = False
                Button_Activate.Visible = False
            Else
                Button_OK.Visible = False
                Button_Cancel.Visible = True

                Button_Upgrade.Visible = True
                Button_OrderAssistant.Visible = True
                Button_OrderAssistant.Enabled = False
                Button_Activate.Visible = True
                Button_Activate.Enabled = False
            End If

            'Demo für Demo-Kunden - Testzeitraum
            If (sKdNr = "01000" And sKdName = "DEMOFIRMA") Or (sKdNr = "01654" And sKdName = "Max Mustermann") Then
                Button_Demo_ChangeEdition.Visible = True
                Button_OK.Visible = False
                Button_Apply.Visible = True
                Button_Cancel.Visible = True
                Button_Upgrade.Visible = False
                ' The form grows by 32 px over the normal height (76 instead of 44) to make room
                ' for the extra demo button.
                Me.ClientSize = New Size(Panel_Edition.Width, Panel_Buttonbar.Top + 76)
            End If
        End If

        Dim tabSorter As New mdl_basic_ini.TabStopSorter(Me, Nothing)
        ' Resets the upgrade flags so values from an earlier visit cannot reach the order form.
        bSYSALIO_UpgradeEdition = False
        bSYSALIO_Upgrade_To_Standard = False
        bSYSALIO_Upgrade_To_Professional = False
    End Sub

    Private Sub Language_Set()
        Me.Text = sLX_General(1)

        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)
        Button_OK.Text = sLX_General(10)

        Label_Head.Text = sLX_Edition(1)
        Label_Edition.Text = sLX_Edition(2)
        ' Shareware gets a different edition caption from the normal one.
        If bShareware Then Label_Edition.Text = sLX_Edition(8)

        RadioButton_Edition1.Text = sLX_Edition(3)
        RadioButton_Edition2.Text = sLX_Edition(4)
        RadioButton_Edition3.Text = sLX_Edition(5)
        Button_Upgrade.Text = sLX_Edition(6)
        Button_OrderAssistant.Text = sLX_Main_Help(6)
        Button_Activate.Text = sLX_Edition(10)
        Button_EditionInfo.Text = sLX_Edition(11)
        ' Copies the main form's current shareware label text instead of looking up a language
        ' string.
        Label_SW.Text = frm_sysalio_main.Label_SW.Text

        ToolTip1.SetToolTip(PictureBox_Info, sLX_Edition(7))
    End Sub

    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        ' Edition 2 (Standard) is stored as both flags False.
        bSYSALIO_BasicEdition = RadioButton_Edition1.Checked
        bASteel_Pro = RadioButton_Edition3.Checked

        If bSYSALIO_BasicEdition Then
            ' The window title is the common prefix plus an edition-specific suffix. Basic also
            ' turns off extended part editing and the parts-list PDF button, then refills the
            ' parts list. Those flags are only cleared here and never set back on for other
            ' editions.
            sLX_General(1) = sSYSALIO_General & sLX_General(41)
            bPartEditAddAlwaysExtended = False
            bPartsList_ShowPDF_Button = False
            frm_sysalio_main.Fill_DGV_PartsList()
        ElseIf bASteel_Pro Then
            sLX_General(1) = sSYSALIO_General & sLX_General(40)
            bPartEditAddAlwaysExtended = True
        Else
            sLX_General(1) = sSYSALIO_General & sLX_General(43)
            bPartEditAddAlwaysExtended = True
        End If

        ' Pushes the new title, with the short file name, to the main window's caption and top
        ' label.
        frm_sysalio_main.Text = sLX_General(1) & " - " & sSYSALIO_FileNameShort
        frm_sysalio_main.Label_Top.Text = sLX_General(1) & " - " & sSYSALIO_FileNameShort

        ' Reinitialises the main window's toolbar after the edition flags change.
        frm_sysalio_main.TB_Init()
        Me.Close()
    End Sub
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub
    Private Sub Button_Upgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Upgrade.Click
        Button_Focus.Focus()
        Panel_Edition_Option.Enabled = True
        ' Upgrading never allows Basic. Standard is also blocked unless the current edition is
        ' Basic, so only higher editions stay selectable.
        RadioButton_Edition1.Enabled = False
        ' Enables the order and activation buttons that were disabled on load, and marks the
        ' session as an upgrade.
        bSYSALIO_UpgradeEdition = True
        If bSYSALIO_BasicEdition = False Then RadioButton_Edition2.Enabled = False

        Label_Edition.Text = sLX_Edition(9)
        Button_OrderAssistant.Enabled = True
        Button_Activate.Enabled = True
    End Sub
    Private Sub RadioButton_Edition1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Edition1.CheckedChanged
        If RadioButton_Edition1.Checked Then
            ' The checked edition is shown in bold; the font is rebuilt from the current one with
            ' only the style changed.
            RadioButton_Edition1.Font = New Font(RadioButton_Edition1.Font, FontStyle.Bold)
        Else
            RadioButton_Edition1.Font = New Font(RadioButton_Edition1.Font, FontStyle.Regular)
        End If
    End Sub
    Private Sub RadioButton_Edition2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Edition2.CheckedChanged
        If RadioButton_Edition2.Checked Then
            RadioButton_Edition2.Font = New Font(RadioButton_Edition2.Font, FontStyle.Bold)
        Else
            RadioButton_Edition2.Font = New Font(RadioButton_Edition2.Font, FontStyle.Regular)
        End If
    End Sub
    Private Sub RadioButton_Edition3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Edition3.CheckedChanged
        If RadioButton_Edition3.Checked Then
            RadioButton_Edition3.Font = New Font(RadioButton_Edition3.Font, FontStyle.Bold)
        Else
            RadioButton_Edition3.Font = New Font(RadioButton_Edition3.Font, FontStyle.Regular)
        End If
    End Sub
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Button_Focus.Focus()
        Me.Close()
    End Sub
    Private Sub Button_Demo_ChangeEdition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Demo_ChangeEdition.Click
        Button_Focus.Focus()
        ' The demo path unlocks all editions for applying, and disables Upgrade so the
        ' upgrade-only restrictions cannot be turned on.
        Panel_Edition_Option.Enabled = True
        RadioButton_Edition1.Enabled = True
        RadioButton_Edition2.Enabled = True
        Button_Upgrade.Enabled = False
        bSYSALIO_UpgradeEdition = False
    End Sub
    Private Sub Button_OrderAssistant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OrderAssistant.Click
        Button_Focus.Focus()
        ' The target edition flags are only valid while the modal order form is open. They are
        ' cleared as soon as it returns, and the dialog closes either way.
        bSYSALIO_Upgrade_To_Standard = RadioButton_Edition2.Checked
        bSYSALIO_Upgrade_To_Professional = RadioButton_Edition3.Checked
        frm_sysalio_orderform.ShowDialog()
        bSYSALIO_UpgradeEdition = False
        bSYSALIO_Upgrade_To_Standard = False
        bSYSALIO_Upgrade_To_Professional = False
        Me.Close()
    End Sub
    Private Sub Button_Activate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Activate.Click
        Button_Focus.Focus()
        ' Activation runs as a modal dialog; this form closes whatever its result.
        frm_sysalio_register.ShowDialog()
        Me.Close()
    End Sub
    Private Sub Button_EditionInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_EditionInfo.Click
        Button_Focus.Focus()
        Try
            ' Opens the edition comparison by combining the language prefix with a language
            ' string. Any failure shows localized message 105 rather than raising an error.
            Shell_Open(sLanguage & sLX_General(44)) 'Editions-Vergleich
        Catch ex As Exception
            MsgBox(sLX_MSG(105, 2), MsgBoxStyle.Critical, sLX_MSG(105, 1))
        End Try
    End Sub
End Class
