' Toggles a disabled mark on the currently selected profile material entry. sHAuswahl picks one of
' five array families, and column 16 of that family's type array holds the mark. The form's list
' is then rebuilt and the profile data is flagged as changed. The arrays, pointers and flags are
' all shared state that the handler reads and writes in place.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    Private Sub Button_SetDisabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetDisabled.Click
        Dim iMatID As Integer

        ' Focus moves before the shareware check, so it happens even when the handler exits early.
        Button_Focus.Focus()

        ' In shareware mode only a message is shown and no data changes.
        If bShareware = True Then
            MsgBox(sLX_MSG(1, 2), MsgBoxStyle.Exclamation, sLX_MSG(1, 1))
            Exit Sub
        End If

        ' If sHAuswahl matches no case below, no array is touched, but the list is still refilled
        ' and the changed flag is still set.
        iMatID = 0

        Select Case sHAuswahl
            Case "2"
                ' The column is (GeoPointer - 1) * MatAnz + MatPointer. For example, GeoPointer 3,
                ' MatAnz 4 and MatPointer 2 give column 10. Val turns any text that is not numeric
                ' into 0, so such a cell counts as not disabled.
                iMatID = CInt(Val(sSProfil_Typ(iAuswahl, Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) _
                    + iSProfil_MatPointer(iAuswahl), 16)))
                ' A stored 5 becomes "0". Any other value becomes "5", so repeated clicks flip
                ' between the two.
                If iMatID = 5 Then
                    sSProfil_Typ(iAuswahl, Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) _
                        + iSProfil_MatPointer(iAuswahl), 16) = "0" 'enable element
                Else
                    sSProfil_Typ(iAuswahl, Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) _
                        + iSProfil_MatPointer(iAuswahl), 16) = "5" 'disable element
                    ' Only disabling changes these view flags. Enabling leaves them as they were.
                    bShowFavsOnly = False
                    bShowDisabledData = True
                End If
            ' Cases "4", "7", "8" and "9" repeat the same toggle on their own array family with
            ' the same index formula.
            Case "4"
                iMatID = CInt(Val(sCProfil_Typ(iAuswahl, Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) _
                    + iCProfil_MatPointer(iAuswahl), 16)))
                If iMatID = 5 Then
                    sCProfil_Typ(iAuswahl, Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) _
                        + iCProfil_MatPointer(iAuswahl), 16) = "0" 'enable element
                Else
                    sCProfil_Typ(iAuswahl, Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) _
                        + iCProfil_MatPointer(iAuswahl), 16) = "5" 'disable element
                    bShowFavsOnly = False
                    bShowDisabledData = True
                End If
            Case "7"
                iMatID = CInt(Val(sVAProfil_Typ(iAuswahl, Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) _
                    + iVAProfil_MatPointer(iAuswahl), 16)))
                If iMatID = 5 Then
                    sVAProfil_Typ(iAuswahl, Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) _
                        + iVAProfil_MatPointer(iAuswahl), 16) = "0" 'enable element
                Else
                    sVAProfil_Typ(iAuswahl, Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) _
                        + iVAProfil_MatPointer(iAuswahl), 16) = "5" 'disable element
                    bShowFavsOnly = False
                    bShowDisabledData = True
                End If
            Case "8"
                iMatID = CInt(Val(sAluProfil_Typ(iAuswahl, Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) _
                    + iAluProfil_MatPointer(iAuswahl), 16)))
                If iMatID = 5 Then
                    sAluProfil_Typ(iAuswahl, Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) _
                        + iAluProfil_MatPointer(iAuswahl), 16) = "0" 'enable element
                Else
                    sAluProfil_Typ(iAuswahl, Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) _
                        + iAluProfil_MatPointer(iAuswahl), 16) = "5" 'disable element
                    bShowFavsOnly = False
                    bShowDisabledData = True
                End If
            Case "9"
                iMatID = CInt(Val(sBrassProfil_Typ(iAuswahl, Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) _
                    + iBrassProfil_MatPointer(iAuswahl), 16)))
                If iMatID = 5 Then
                    sBrassProfil_Typ(iAuswahl, Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) _
                        + iBrassProfil_MatPointer(iAuswahl), 16) = "0" 'enable element
                Else
                    sBrassProfil_Typ(iAuswahl, Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) _
                        + iBrassProfil_MatPointer(iAuswahl), 16) = "5" 'disable element
                    bShowFavsOnly = False
                    bShowDisabledData = True
                End If
        End Select

        ' The list is rebuilt from the updated arrays, and the changed flag is set even when no
        ' case ran.
        Call Fill_ComboBox_Auswahl()
        bProfileData_Changed = True
    End Sub
End Class
