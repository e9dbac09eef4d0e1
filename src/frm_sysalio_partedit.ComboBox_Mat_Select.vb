' When the material combo box changes, this handler stores the chosen material as a 1-based
' pointer for the current entry iAuswahl, in one of five parallel array sets chosen by sHAuswahl.
' It then shows the material name and a type text from that family's table in two labels. Next it
' resets the favourites state and enables the favourite button. Finally it refills the results
' grid and the selection combo box. The geometry and material pointers together index a flattened
' table of type texts.
Imports System.Windows.Forms

Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    Private Sub ComboBox_Mat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Mat.SelectedIndexChanged
        Dim MatString As String = ""
        Dim sType As String


        ' Values other than "2", "4", "7", "8" and "9" update no pointer or label, but the
        ' favourites reset and both refills below still run.
        Select Case sHAuswahl
            Case "2" 'Verteilprofil
                ' SelectedIndex is 0-based while the pointers are 1-based; with no selection
                ' SelectedIndex is -1, giving 0, which the clamp two lines down raises to 1.
                iSProfil_MatPointer(iAuswahl) = ComboBox_Mat.SelectedIndex + 1
                If iSProfil_GeoPointer(iAuswahl) < 1 Then iSProfil_GeoPointer(iAuswahl) = 1
                If iSProfil_MatPointer(iAuswahl) < 1 Then iSProfil_MatPointer(iAuswahl) = 1
                MatString = " " & Convert.ToString(ComboBox_Mat.SelectedItem)
                ' A text longer than 43 characters, counting the leading space, becomes its first
                ' 42 characters plus "...", so 45 characters in all.
                If MatString.Length > 43 Then MatString = MatString.Substring(0, 42) & "..."
                Label_MatText.Text = MatString
                ' The flat index is (geometry - 1) * material count + material; e.g. geometry 2,
                ' three materials and material 1 give (2 - 1) * 3 + 1 = 4. The last index is fixed
                ' at 1.
                sType = sSProfil_Typ(iAuswahl, CInt(Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) + iSProfil_MatPointer(iAuswahl)), 1)

                Label_HZ_Text.Text = " " & sType
            Case "4" 'Hülsenprofil
                iCProfil_MatPointer(iAuswahl) = ComboBox_Mat.SelectedIndex + 1
                If iCProfil_GeoPointer(iAuswahl) < 1 Then iCProfil_GeoPointer(iAuswahl) = 1
                If iCProfil_MatPointer(iAuswahl) < 1 Then iCProfil_MatPointer(iAuswahl) = 1
                MatString = " " & Convert.ToString(ComboBox_Mat.SelectedItem)
                If MatString.Length > 43 Then MatString = MatString.Substring(0, 42) & "..."
                Label_MatText.Text = MatString
                sType = sCProfil_Typ(iAuswahl, CInt(Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) + iCProfil_MatPointer(iAuswahl)), 1)

                Label_HZ_Text.Text = " " & sType
            Case "7" 'VA Profil
                iVAProfil_MatPointer(iAuswahl) = ComboBox_Mat.SelectedIndex + 1
                If iVAProfil_GeoPointer(iAuswahl) < 1 Then iVAProfil_GeoPointer(iAuswahl) = 1
                If iVAProfil_MatPointer(iAuswahl) < 1 Then iVAProfil_MatPointer(iAuswahl) = 1
                MatString = " " & Convert.ToString(ComboBox_Mat.SelectedItem)
                If MatString.Length > 43 Then MatString = MatString.Substring(0, 42) & "..."
                Label_MatText.Text = MatString
                sType = sVAProfil_Typ(iAuswahl, CInt(Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) + iVAProfil_MatPointer(iAuswahl)), 1)

                Label_HZ_Text.Text = " " & sType
            Case "8" 'Alu Profil
                iAluProfil_MatPointer(iAuswahl) = ComboBox_Mat.SelectedIndex + 1
                If iAluProfil_GeoPointer(iAuswahl) < 1 Then iAluProfil_GeoPointer(iAuswahl) = 1
                If iAluProfil_MatPointer(iAuswahl) < 1 Then iAluProfil_MatPointer(iAuswahl) = 1
                MatString = " " & Convert.ToString(ComboBox_Mat.SelectedItem)
                If MatString.Length > 43 Then MatString = MatString.Substring(0, 42) & "..."
                Label_MatText.Text = MatString
                sType = sAluProfil_Typ(iAuswahl, CInt(Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) + iAluProfil_MatPointer(iAuswahl)), 1)

                Label_HZ_Text.Text = " " & sType
            Case "9" 'Brass Profil
                iBrassProfil_MatPointer(iAuswahl) = ComboBox_Mat.SelectedIndex + 1
                If iBrassProfil_GeoPointer(iAuswahl) < 1 Then iBrassProfil_GeoPointer(iAuswahl) = 1
                If iBrassProfil_MatPointer(iAuswahl) < 1 Then iBrassProfil_MatPointer(iAuswahl) = 1
                MatString = " " & Convert.ToString(ComboBox_Mat.SelectedItem)
                If MatString.Length > 43 Then MatString = MatString.Substring(0, 42) & "..."
                Label_MatText.Text = MatString
                sType = sBrassProfil_Typ(iAuswahl, CInt(Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) + iBrassProfil_MatPointer(iAuswahl)), 1)

                Label_HZ_Text.Text = " " & sType
        End Select

        ' bPartEdit_Start is true only while the favourites flags and the button below are set,
        ' and is false again before the refills run.
        bPartEdit_Start = True


        bShowFavsOnly = False
        bShowFavsOnly_Switched = False

        Button_SetFav.Enabled = True


        bPartEdit_Start = False

        ' The refills run after the pointer and labels are updated, grid first, then the selection
        ' combo box.
        Fill_DGV_Results()
        Fill_ComboBox_Auswahl()
    End Sub

End Class
