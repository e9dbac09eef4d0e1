Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    'Materialinfo anzeigen (Materialeditor Ansicht, Mode 5)
    Private Sub Button_ViewMatInfo_Click(sender As Object, e As EventArgs) Handles Button_ViewMatInfo.Click
        Button_Focus.Focus()
        ' Column 1 of the profile's material row holds the material ID ("M..." standard, "C_n" user).
        Select Case sHAuswahl
            ' Only groups 2, 4, 7, 8 and 9 set the index here, each using that group's current
            ' material pointer; for any other group sMatView_Index keeps its earlier value.
            Case "2" : sMatView_Index = sSProfil_Mat(iAuswahl, iSProfil_MatPointer(iAuswahl), 1)
            Case "4" : sMatView_Index = sCProfil_Mat(iAuswahl, iCProfil_MatPointer(iAuswahl), 1)
            Case "7" : sMatView_Index = sVAProfil_Mat(iAuswahl, iVAProfil_MatPointer(iAuswahl), 1)
            Case "8" : sMatView_Index = sAluProfil_Mat(iAuswahl, iAluProfil_MatPointer(iAuswahl), 1)
            Case "9" : sMatView_Index = sBrassProfil_Mat(iAuswahl, iBrassProfil_MatPointer(iAuswahl), 1)
        End Select
        ' The mode is set before ShowDialog, which blocks until the material editor closes.
        iMaterialEditor_EditMode = 5
        frm_sysalio_material_edit.ShowDialog()
    End Sub

    'Profil-Editor (Preise, Lieferlängen, Zuschläge) der aktuellen Baugröße
    Private Sub Button_Editor_Click(sender As Object, e As EventArgs) Handles Button_Editor.Click
        Button_Focus.Focus()
        Form_SYSALIO_Profileditor_Pro.ShowDialog()
        ' The material combo is refilled only when the profile editor set bProfilEditor_Accept, so
        ' a cancelled edit leaves the list unchanged.
        If bProfilEditor_Accept = True Then Call Fill_ComboBox_Mat()
    End Sub

    'Werkstoff-Zuordnungen des aktuellen Halbzeugs
    Private Sub Button_SFP_Editor_Click(sender As Object, e As EventArgs) Handles Button_SFP_Editor.Click
        Button_Focus.Focus()
        frm_sysalio_sfp_editor.ShowDialog()
        ' The same rule applies here: only a set bSFP_DataChanged triggers the refill.
        If bSFP_DataChanged = True Then Call Fill_ComboBox_Mat()
    End Sub

End Class
