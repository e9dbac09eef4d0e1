' Owner-draws the entries of the part selection combo box and turns a chosen entry into a profile
' row for the family given by sHAuswahl. Each entry gets an alternating row colour and a marker
' icon chosen by its first character. When an entry is selected, iComboBoxIndexField maps it to a
' geometry pointer. That pointer and the material pointer give a row in the family's Typ table,
' whose type text goes into labels and whose column 16 gives the favourite flag. The favourite
' button flips that same column-16 value for the row the pointers currently point to, such as the
' one the selection handler set, then refills the combo box and marks the profile data as changed.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every item must be a string of at least one character, because the first character is a
    ''' marker and is not shown. An empty item would make Substring(0, 1) throw.
    ''' </summary>
    Private Sub ComboBox_Auswahl_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Auswahl.DrawItem
        ' A negative index comes when the control paints without a real item, so there is nothing
        ' to draw.
        If e.Index < 0 Then Exit Sub
        Dim item As String = ComboBox_Auswahl.Items(e.Index)

        ' Hot-tracked or selected rows keep the system highlight background, so the alternating
        ' colours below apply only to unselected rows.
        If (e.State And DrawItemState.HotLight) > 0 Or (e.State And DrawItemState.Selected) > 0 Then
            e.DrawBackground()
        Else
            ' Even indexes get the grey-blue tone and odd indexes get WhiteSmoke. For example,
            ' index 0 is (225, 228, 232) and index 1 is WhiteSmoke, which gives a striped list.
            Dim c As Color = IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke)
            Using br As New SolidBrush(c)
                e.Graphics.FillRectangle(br, e.Bounds)
            End Using
        End If

        'Kennzeichnungen:
        Select Case item.Substring(0, 1)
            ' The 12 by 12 icon sits at the top-left corner of the row. Any marker other than "1"
            ' or "5" draws no icon, but it is still removed from the text.
            Case "1"
                e.Graphics.DrawImage(picFav.Image, e.Bounds.Left, e.Bounds.Top, 12, 12)
            Case "5"
                e.Graphics.DrawImage(picDisabled.Image, e.Bounds.Left, e.Bounds.Top, 12, 12)
        End Select
        ' Removes the one-character marker, so an item "1HEB 200" is shown as "HEB 200".
        item = item.Substring(1)

        Using brText As New SolidBrush(e.ForeColor)
            ' The text uses the state-dependent ForeColor from the event, so it stays readable on
            ' the highlight background of selected rows.
            e.Graphics.DrawString(item, e.Font, brText, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the list from a separate button. Focus then moves to Button_Focus, so the combo box
    ''' does not keep keyboard focus after the click.
    ''' </summary>
    Private Sub Button_Combo_Auswahl_Click(sender As Object, e As EventArgs) Handles Button_Combo_Auswahl.Click
        With ComboBox_Auswahl
            If Not .DroppedDown Then
                .DroppedDown = True
            End If
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Each family case follows the same steps: set and clamp the pointers, build the display
    ''' labels, then read the favourite flag. A value of sHAuswahl outside 2, 4, 7, 8 and 9 leaves
    ''' the labels as they were, but the filters, grids and buttons are still refreshed.
    ''' </summary>
    Private Sub ComboBox_Auswahl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Auswahl.SelectedIndexChanged
        ' Reset before the Select Case, so an unmatched family leaves the favourite flag at 0
        ' rather than the value from the previous selection.
        iActiveData_Fav = 0
        Dim sAuswahl As String = ""
        Dim sType As String = ""
        Select Case sHAuswahl
            Case "2"
                ' SelectedIndex is zero-based but iComboBoxIndexField is read one-based, so the
                ' first list entry uses element 1. The stored value is a geometry number, not a
                ' list position.
                iSProfil_GeoPointer(iAuswahl) = iComboBoxIndexField(ComboBox_Auswahl.SelectedIndex + 1)
                ' Both pointers are raised to at least 1, because the row formula below subtracts
                ' 1 from the geometry pointer and adds the material pointer. A value of 0 would
                ' land on row 0 or lower.
                If iSProfil_GeoPointer(iAuswahl) < 1 Then
                    iSProfil_GeoPointer(iAuswahl) = 1
                End If
                If iSProfil_MatPointer(iAuswahl) < 1 Then
                    iSProfil_MatPointer(iAuswahl) = 1
                End If
                sAuswahl = sSProfil_GeoData(iAuswahl, iSProfil_GeoPointer(iAuswahl), 0)
                ' The displayed text swaps every occurrence of designation BezK(…, 1) for the
                ' currently selected designation variant BezK_No. The label below keeps the
                ' unreplaced text from the data table.
                Label_AuswahlText.Text = "     " & Replace(sAuswahl, sSProfil_BezK(iAuswahl, 1), sSProfil_BezK(iAuswahl, iSProfil_BezK_No(iAuswahl)))
                Label_AuswahlText_Original.Text = "     " & sSProfil_GeoData(iAuswahl, iSProfil_GeoPointer(iAuswahl), 0)
                ' The Typ row is (geometry − 1) × MatAnz + material. For example, geometry 3,
                ' MatAnz 4 and material 2 give (2 × 4) + 2 = 10. Column 1 of that row holds the
                ' type text.
                sType = sSProfil_Typ(iAuswahl, CInt(Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) + iSProfil_MatPointer(iAuswahl)), 1)
                Label_HZ_Text.Text = " " & Replace(sType, sSProfil_BezK(iAuswahl, 1), sSProfil_BezK(iAuswahl, iSProfil_BezK_No(iAuswahl)))
                Label_HZ_Text_Original.Text = " " & sSProfil_Typ(iAuswahl, CInt(Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) + iSProfil_MatPointer(iAuswahl)), 1)
                ' Val turns the text in column 16 into a number. Text that is empty or not numeric
                ' gives 0, so the entry counts as not a favourite.
                iActiveData_Fav = Val(sSProfil_Typ(iAuswahl, CInt(Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) + iSProfil_MatPointer(iAuswahl)), 16))

            ' Same steps as family 2, but on the C profile arrays.
            Case "4"
                iCProfil_GeoPointer(iAuswahl) = iComboBoxIndexField(ComboBox_Auswahl.SelectedIndex + 1)
                If iCProfil_GeoPointer(iAuswahl) < 1 Then
                    iCProfil_GeoPointer(iAuswahl) = 1
                End If
                If iCProfil_MatPointer(iAuswahl) < 1 Then
                    iCProfil_MatPointer(iAuswahl) = 1
                End If
                sAuswahl = sCProfil_GeoData(iAuswahl, iCProfil_GeoPointer(iAuswahl), 0)
                Label_AuswahlText.Text = "     " & Replace(sAuswahl, sCProfil_BezK(iAuswahl, 1), sCProfil_BezK(iAuswahl, iCProfil_BezK_No(iAuswahl)))
                Label_AuswahlText_Original.Text = "     " & sCProfil_GeoData(iAuswahl, iCProfil_GeoPointer(iAuswahl), 0)
                sType = sCProfil_Typ(iAuswahl, CInt(Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) + iCProfil_MatPointer(iAuswahl)), 1)
                Label_HZ_Text.Text = " " & Replace(sType, sCProfil_BezK(iAuswahl, 1), sCProfil_BezK(iAuswahl, iCProfil_BezK_No(iAuswahl)))
                Label_HZ_Text_Original.Text = " " & sCProfil_Typ(iAuswahl, CInt(Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) + iCProfil_MatPointer(iAuswahl)), 1)
                iActiveData_Fav = Val(sCProfil_Typ(iAuswahl, CInt(Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) + iCProfil_MatPointer(iAuswahl)), 16))

            Case "7"
                iVAProfil_GeoPointer(iAuswahl) = iComboBoxIndexField(ComboBox_Auswahl.SelectedIndex + 1)
                If iVAProfil_GeoPointer(iAuswahl) < 1 Then
                    iVAProfil_GeoPointer(iAuswahl) = 1
                End If
                If iVAProfil_MatPointer(iAuswahl) < 1 Then
                    iVAProfil_MatPointer(iAuswahl) = 1
                End If
                sAuswahl = sVAProfil_GeoData(iAuswahl, iVAProfil_GeoPointer(iAuswahl), 0)
                Label_AuswahlText.Text = "     " & Replace(sAuswahl, sVAProfil_BezK(iAuswahl, 1), sVAProfil_BezK(iAuswahl, iVAProfil_BezK_No(iAuswahl)))
                Label_AuswahlText_Original.Text = "     " & sVAProfil_GeoData(iAuswahl, iVAProfil_GeoPointer(iAuswahl), 0)
                sType = sVAProfil_Typ(iAuswahl, CInt(Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) + iVAProfil_MatPointer(iAuswahl)), 1)
                Label_HZ_Text.Text = " " & Replace(sType, sVAProfil_BezK(iAuswahl, 1), sVAProfil_BezK(iAuswahl, iVAProfil_BezK_No(iAuswahl)))
                Label_HZ_Text_Original.Text = " " & sVAProfil_Typ(iAuswahl, CInt(Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) + iVAProfil_MatPointer(iAuswahl)), 1)
                iActiveData_Fav = Val(sVAProfil_Typ(iAuswahl, CInt(Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) + iVAProfil_MatPointer(iAuswahl)), 16))

            Case "8"
                iAluProfil_GeoPointer(iAuswahl) = iComboBoxIndexField(ComboBox_Auswahl.SelectedIndex + 1)
                If iAluProfil_GeoPointer(iAuswahl) < 1 Then
                    iAluProfil_GeoPointer(iAuswahl) = 1
                End If
                If iAluProfil_MatPointer(iAuswahl) < 1 Then
                    iAluProfil_MatPointer(iAuswahl) = 1
                End If
                sAuswahl = sAluProfil_GeoData(iAuswahl, iAluProfil_GeoPointer(iAuswahl), 0)
                Label_AuswahlText.Text = "     " & Replace(sAuswahl, sAluProfil_BezK(iAuswahl, 1), sAluProfil_BezK(iAuswahl, iAluProfil_BezK_No(iAuswahl)))
                Label_AuswahlText_Original.Text = "     " & sAluProfil_GeoData(iAuswahl, iAluProfil_GeoPointer(iAuswahl), 0)
                sType = sAluProfil_Typ(iAuswahl, CInt(Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) + iAluProfil_MatPointer(iAuswahl)), 1)
                Label_HZ_Text.Text = " " & Replace(sType, sAluProfil_BezK(iAuswahl, 1), sAluProfil_BezK(iAuswahl, iAluProfil_BezK_No(iAuswahl)))
                Label_HZ_Text_Original.Text = " " & sAluProfil_Typ(iAuswahl, CInt(Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) + iAluProfil_MatPointer(iAuswahl)), 1)
                iActiveData_Fav = Val(sAluProfil_Typ(iAuswahl, CInt(Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) + iAluProfil_MatPointer(iAuswahl)), 16))

            Case "9"
                iBrassProfil_GeoPointer(iAuswahl) = iComboBoxIndexField(ComboBox_Auswahl.SelectedIndex + 1)
                If iBrassProfil_GeoPointer(iAuswahl) < 1 Then
                    iBrassProfil_GeoPointer(iAuswahl) = 1
                End If
                If iBrassProfil_MatPointer(iAuswahl) < 1 Then
                    iBrassProfil_MatPointer(iAuswahl) = 1
                End If
                sAuswahl = sBrassProfil_GeoData(iAuswahl, iBrassProfil_GeoPointer(iAuswahl), 0)
                Label_AuswahlText.Text = "     " & Replace(sAuswahl, sBrassProfil_BezK(iAuswahl, 1), sBrassProfil_BezK(iAuswahl, iBrassProfil_BezK_No(iAuswahl)))
                Label_AuswahlText_Original.Text = "     " & sBrassProfil_GeoData(iAuswahl, iBrassProfil_GeoPointer(iAuswahl), 0)
                sType = sBrassProfil_Typ(iAuswahl, CInt(Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) + iBrassProfil_MatPointer(iAuswahl)), 1)
                Label_HZ_Text.Text = " " & Replace(sType, sBrassProfil_BezK(iAuswahl, 1), sBrassProfil_BezK(iAuswahl, iBrassProfil_BezK_No(iAuswahl)))
                Label_HZ_Text_Original.Text = " " & sBrassProfil_Typ(iAuswahl, CInt(Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) + iBrassProfil_MatPointer(iAuswahl)), 1)
                iActiveData_Fav = Val(sBrassProfil_Typ(iAuswahl, CInt(Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) + iBrassProfil_MatPointer(iAuswahl)), 16))

        End Select

        'formulareigene Filter setzen * gilt für alle Profiltypen
        Filter_Manager()

        ' These run after the pointers and labels are updated, so anything they read from the
        ' pointer arrays reflects the new selection.
        Fill_DGV_Results()
        Fill_DGV_Properties()

        ' The action buttons are enabled only once a selection has been processed. Nothing in this
        ' handler disables them again.
        Button_Apply.Enabled = True
        Button_Print.Enabled = True
        Button_Copy.Enabled = True
        Button_DeflectionCalc.Enabled = True

    End Sub

    ''' <summary>
    ''' Flips the favourite flag of the currently pointed-to row in the active family and then
    ''' rebuilds the combo box list.
    ''' </summary>
    Private Sub Button_SetFav_Click(sender As Object, e As EventArgs) Handles Button_SetFav.Click
        Button_Focus.Focus()
        ' In shareware mode a message is shown and nothing is changed, not even
        ' bProfileData_Changed.
        If bShareware Then
            MsgBox(sLX_MSG(1, 2), MsgBoxStyle.Exclamation, sLX_MSG(1, 1))
            Return
        End If
        ' Each case uses the same row formula as the selection handler, (geometry − 1) × MatAnz +
        ' material, so it acts on the row whose type text is shown.
        Dim iTmpActual_Fav As Integer = 0
        Select Case sHAuswahl
            Case "2"
                iTmpActual_Fav = Val(sSProfil_Typ(iAuswahl, CInt(Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) + iSProfil_MatPointer(iAuswahl)), 16))
                ' Only a value of exactly 1 is switched off. Any other value, including empty text
                ' or another number, becomes "1", so a second click always goes back to "0".
                If iTmpActual_Fav = 1 Then
                    sSProfil_Typ(iAuswahl, CInt(Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) + iSProfil_MatPointer(iAuswahl)), 16) = "0"
                Else
                    sSProfil_Typ(iAuswahl, CInt(Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl)) + iSProfil_MatPointer(iAuswahl)), 16) = "1"
                End If

            Case "4"
                iTmpActual_Fav = Val(sCProfil_Typ(iAuswahl, CInt(Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) + iCProfil_MatPointer(iAuswahl)), 16))
                If iTmpActual_Fav = 1 Then
                    sCProfil_Typ(iAuswahl, CInt(Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) + iCProfil_MatPointer(iAuswahl)), 16) = "0"
                Else
                    sCProfil_Typ(iAuswahl, CInt(Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl)) + iCProfil_MatPointer(iAuswahl)), 16) = "1"
                End If

            Case "7"
                iTmpActual_Fav = Val(sVAProfil_Typ(iAuswahl, CInt(Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) + iVAProfil_MatPointer(iAuswahl)), 16))
                If iTmpActual_Fav = 1 Then
                    sVAProfil_Typ(iAuswahl, CInt(Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) + iVAProfil_MatPointer(iAuswahl)), 16) = "0"
                Else
                    sVAProfil_Typ(iAuswahl, CInt(Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl)) + iVAProfil_MatPointer(iAuswahl)), 16) = "1"
                End If

            Case "8"
                iTmpActual_Fav = Val(sAluProfil_Typ(iAuswahl, CInt(Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) + iAluProfil_MatPointer(iAuswahl)), 16))
                If iTmpActual_Fav = 1 Then
                    sAluProfil_Typ(iAuswahl, CInt(Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) + iAluProfil_MatPointer(iAuswahl)), 16) = "0"
                Else
                    sAluProfil_Typ(iAuswahl, CInt(Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl)) + iAluProfil_MatPointer(iAuswahl)), 16) = "1"
                End If

            Case "9"
                iTmpActual_Fav = Val(sBrassProfil_Typ(iAuswahl, CInt(Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) + iBrassProfil_MatPointer(iAuswahl)), 16))
                If iTmpActual_Fav = 1 Then
                    sBrassProfil_Typ(iAuswahl, CInt(Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) + iBrassProfil_MatPointer(iAuswahl)), 16) = "0"
                Else
                    sBrassProfil_Typ(iAuswahl, CInt(Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl)) + iBrassProfil_MatPointer(iAuswahl)), 16) = "1"
                End If

        End Select
        ' The list is rebuilt so that the entries reflect the changed column-16 value.
        Fill_ComboBox_Auswahl()
        ' Set whenever the button passes the shareware check, even if sHAuswahl matched no family
        ' and no flag was changed.
        bProfileData_Changed = True
    End Sub

End Class
