' Radio buttons 8 through 40 each write their own number into iAuswahl when they become checked,
' then call Show_ProfilData. Show_ProfilData uses sHAuswahl to choose one of five profile families
' and reads that family's description and graphic file name at row iAuswahl. It then draws the
' graphic, enables the selection, material and editing controls, clears the two list flags and
' refills the material combo box. iAuswahl must be set before Show_ProfilData runs, because it is
' the row index into every family array. iLanguage picks the description column.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires both on the button being checked and on the button in the same group
    ''' being unchecked. Without the Checked test, the unchecked button's handler would also run,
    ''' could overwrite iAuswahl with its own number and would load the profile data a second time.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked Then
            ' The assignment must come before the call, because Show_ProfilData reads iAuswahl as
            ' the row index. For example, checking RadioButton8 while sHAuswahl is "2" reads
            ' sSProfil_Bez(8, iLanguage) and sSProfil_GFX(8).
            iAuswahl = 8
            Call Show_ProfilData()
        End If
    End Sub

    ''' <summary>
    ''' Each of the following handlers repeats this pattern, and the value written to iAuswahl
    ''' equals the number in the button's name. A new button needs a handler with a matching number.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked Then
            iAuswahl = 9
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked Then
            iAuswahl = 10
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked Then
            iAuswahl = 11
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton12.CheckedChanged
        If RadioButton12.Checked Then
            iAuswahl = 12
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton13.CheckedChanged
        If RadioButton13.Checked Then
            iAuswahl = 13
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton14_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton14.CheckedChanged
        If RadioButton14.Checked Then
            iAuswahl = 14
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton15_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton15.CheckedChanged
        If RadioButton15.Checked Then
            iAuswahl = 15
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton16_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton16.CheckedChanged
        If RadioButton16.Checked Then
            iAuswahl = 16
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton17_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton17.CheckedChanged
        If RadioButton17.Checked Then
            iAuswahl = 17
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton18_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton18.CheckedChanged
        If RadioButton18.Checked Then
            iAuswahl = 18
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton19_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton19.CheckedChanged
        If RadioButton19.Checked Then
            iAuswahl = 19
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton20_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton20.CheckedChanged
        If RadioButton20.Checked Then
            iAuswahl = 20
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton21_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton21.CheckedChanged
        If RadioButton21.Checked Then
            iAuswahl = 21
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton22_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton22.CheckedChanged
        If RadioButton22.Checked Then
            iAuswahl = 22
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton23_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton23.CheckedChanged
        If RadioButton23.Checked Then
            iAuswahl = 23
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton24_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton24.CheckedChanged
        If RadioButton24.Checked Then
            iAuswahl = 24
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton25_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton25.CheckedChanged
        If RadioButton25.Checked Then
            iAuswahl = 25
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton26_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton26.CheckedChanged
        If RadioButton26.Checked Then
            iAuswahl = 26
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton27_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton27.CheckedChanged
        If RadioButton27.Checked Then
            iAuswahl = 27
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton28_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton28.CheckedChanged
        If RadioButton28.Checked Then
            iAuswahl = 28
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton29_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton29.CheckedChanged
        If RadioButton29.Checked Then
            iAuswahl = 29
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton30_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton30.CheckedChanged
        If RadioButton30.Checked Then
            iAuswahl = 30
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton31_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton31.CheckedChanged
        If RadioButton31.Checked Then
            iAuswahl = 31
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton32_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton32.CheckedChanged
        If RadioButton32.Checked Then
            iAuswahl = 32
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton33_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton33.CheckedChanged
        If RadioButton33.Checked Then
            iAuswahl = 33
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton34_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton34.CheckedChanged
        If RadioButton34.Checked Then
            iAuswahl = 34
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton35_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton35.CheckedChanged
        If RadioButton35.Checked Then
            iAuswahl = 35
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton36_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton36.CheckedChanged
        If RadioButton36.Checked Then
            iAuswahl = 36
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton37_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton37.CheckedChanged
        If RadioButton37.Checked Then
            iAuswahl = 37
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton38_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton38.CheckedChanged
        If RadioButton38.Checked Then
            iAuswahl = 38
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButton39_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton39.CheckedChanged
        If RadioButton39.Checked Then
            iAuswahl = 39
            Call Show_ProfilData()
        End If
    End Sub
    ''' <summary>
    ''' 40 is the highest row set here. Every family array that Show_ProfilData can read must
    ''' therefore reach index 40; a shorter array throws IndexOutOfRangeException when this button
    ''' is checked.
    ''' </summary>
    Private Sub RadioButton40_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton40.CheckedChanged
        If RadioButton40.Checked Then
            iAuswahl = 40
            Call Show_ProfilData()
        End If
    End Sub


    ''' <summary>
    ''' This method loads the text and graphic for the profile at row iAuswahl of the family chosen
    ''' by sHAuswahl. It then makes the editing controls usable and rebuilds the material list, so
    ''' the whole form reflects the newly chosen profile.
    ''' </summary>
    Private Sub Show_ProfilData()

        ' sHAuswahl is matched as a string, and only "2", "4", "7", "8" and "9" are handled. Any
        ' other value changes neither the label nor sGFX_File. In that case Show_GFX redraws
        ' whatever file was set last, and the controls below are still enabled.
        Select Case sHAuswahl
            Case "2"
                ' The description arrays are two-dimensional, indexed by profile row and then
                ' language, so one profile has a text per language. The graphic arrays take only
                ' the profile row, so every language shares one image.
                Label_AdvancedInfo.Text = sSProfil_Bez(iAuswahl, iLanguage)
                sGFX_File = sSProfil_GFX(iAuswahl)

            ' The family branches differ only in which pair of arrays they read. Each branch fills
            ' both the label and sGFX_File, so the text and the image always come from the same
            ' family and row.
            Case "4"
                Label_AdvancedInfo.Text = sCProfil_Bez(iAuswahl, iLanguage)
                sGFX_File = sCProfil_GFX(iAuswahl)

            Case "7"
                Label_AdvancedInfo.Text = sVAProfil_Bez(iAuswahl, iLanguage)
                sGFX_File = sVAProfil_GFX(iAuswahl)

            Case "8"
                Label_AdvancedInfo.Text = sAluProfil_Bez(iAuswahl, iLanguage)
                sGFX_File = sAluProfil_GFX(iAuswahl)

            Case "9"
                Label_AdvancedInfo.Text = sBrassProfil_Bez(iAuswahl, iLanguage)
                sGFX_File = sBrassProfil_GFX(iAuswahl)
        End Select

        ' Show_GFX runs after the Select so that it sees the sGFX_File value just assigned. If it
        ' were called earlier, it would show the previous profile's graphic.
        Call Show_GFX()

        ' These controls are enabled on every call, whatever the family or row. Once any profile
        ' button has been checked they stay enabled, because nothing in this method turns them off
        ' again.
        ComboBox_Auswahl.Enabled = True
        ComboBox_Mat.Enabled = True

        ' The editor, short-designation and SFP editor buttons are unlocked here together with the
        ' selection combos. A profile row is therefore always chosen before they can be clicked.
        Button_Editor.Enabled = True
        Button_ShortDesignation.Enabled = True
        Button_SFP_Editor.Enabled = True

        ' The favourite and disabled buttons are enabled here as well, in the same unconditional
        ' way as the controls above.
        Button_SetFav.Enabled = True
        Button_SetDisabled.Enabled = True

        Button_ViewMatInfo.Enabled = True

        ' Both flags are cleared on every profile change and before the refill. This way the
        ' material list for a new profile never starts with either flag left True from an earlier
        ' selection.
        bShowFavsOnly = False
        bShowDisabledData = False

        ' The refill is the last step, so it runs after iAuswahl, the label, the graphic and both
        ' flags have all been updated for the new selection.
        Call Fill_ComboBox_Mat()

    End Sub

End Class
