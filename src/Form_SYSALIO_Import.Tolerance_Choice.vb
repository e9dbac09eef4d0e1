Partial Public Class Form_SYSALIO_Import
    Inherits System.Windows.Forms.Form

#Region "Tolerances"
    ' Tolenz-Voreinstellungen (wie Form_SYSALIO_AS_Import)
    ' Tol 1: keine Toleranz
    ' Tol 2: Toleranzklasse ISO 2768
    ' Tol 3: Individuell

    ''' <summary>
    ''' Standard mode: shows the default tolerance of sPE_Tol_Default (1 mode, 2 class index, 3 and
    ''' 4 the two signed values).
    ''' </summary>
    Private Sub Show_DefaultTol()
        Show_Tol(sPE_Tol_Default)
    End Sub

    ''' <summary>
    ''' Configuration mode: shows the tolerance of the configuration file, held in sImp_Config_Tol
    ''' with the same layout as sPE_Tol_Default.
    ''' </summary>
    Private Sub Show_ImpConfig_Tol()
        Show_Tol(sImp_Config_Tol)
    End Sub

    ''' <summary>
    ''' Loads a tolerance array (entries 1 to 4) into the controls. The sign radios are set before
    ''' the mode radios because their CheckedChanged handlers set iLTol1_Mode, iLTol2_Mode and the
    ''' second-value panel from the signs.
    ''' </summary>
    Private Sub Show_Tol(ByVal sTol() As String)

        ' The combo is refilled before its index is set, since an index outside the item list
        ' would throw.
        Fill_Combo_TolClass()
        ' Setting the index raises SelectedIndexChanged, which updates iTolClass and the class
        ' label; sTol(2) must be 0 to 3.
        ComboBox_TolClass.SelectedIndex = CInt(Val(sTol(2)))
        ' The boxes hold only magnitudes, while the sign lives in the radio buttons; for example
        ' "-0,5" becomes 0.5.
        TextBox_LTol1.Text = Math.Abs(Val(Replace(sTol(3), ",", "."))).ToString
        TextBox_LTol2.Text = Math.Abs(Val(Replace(sTol(4), ",", "."))).ToString

        ' Zero counts as plus.
        If Val(Replace(sTol(3), ",", ".")) >= 0 Then
            ' Its handler forces Tol2 to minus, so the second sign is set after this to restore
            ' the stored one.
            RadioButtonTol1_Plus.Checked = True
        Else
            RadioButtonTol1_Minus.Checked = True
        End If

        ' Checking Tol2 plus runs its handler, which resets the second box to "0" unless it is
        ' below the first; 0.5 / 0.2 stays, while 0.2 / 0.5 becomes 0.2 / 0.
        If Val(Replace(sTol(4), ",", ".")) >= 0 Then
            RadioButtonTol2_Plus.Checked = True
        Else
            RadioButtonTol2_Minus.Checked = True
        End If

        ' Opposite values with a zero sum are shown as plus/minus.
        If Val(Replace(sTol(3), ",", ".")) + Val(Replace(sTol(4), ",", ".")) = 0 Then RadioButtonTol1_PlusMinus.Checked = True

        ' A mode other than 1 to 3 leaves the mode radios as they were.
        Select Case Val(sTol(1))
            Case 1
                RadioButtonTol1.Checked = True
            Case 2
                RadioButtonTol2.Checked = True
            Case 3
                RadioButtonTol3.Checked = True
        End Select

        ' Called directly because an already checked mode radio raises no CheckedChanged event.
        Tol_Manager()

    End Sub

    ''' <summary>
    ''' Switching modes raises this for both the unchecked and the checked button, and Tol_Manager
    ''' reads the current states each time.
    ''' </summary>
    Private Sub RadioButtonTol1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol1.CheckedChanged
        Tol_Manager()
    End Sub

    Private Sub RadioButtonTol2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol2.CheckedChanged
        Tol_Manager()
    End Sub

    Private Sub RadioButtonTol3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol3.CheckedChanged
        Tol_Manager()
    End Sub

    ''' <summary>
    ''' If no mode radio is checked, both panels keep their current visibility.
    ''' </summary>
    Private Sub Tol_Manager()
        If RadioButtonTol1.Checked = True Then
            Panel_Tol_Class.Visible = False
            Panel_Tol_manuell.Visible = False
        End If
        If RadioButtonTol2.Checked = True Then
            Panel_Tol_Class.Visible = True
            Panel_Tol_manuell.Visible = False
        End If
        If RadioButtonTol3.Checked = True Then
            Panel_Tol_Class.Visible = False
            Panel_Tol_manuell.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Symmetric mode copies the first value into the second box only at this moment. It also shows
    ''' Tol2 plus again, after minus mode hid it.
    ''' </summary>
    Private Sub RadioButtonTol1_PlusMinus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol1_PlusMinus.CheckedChanged
        If RadioButtonTol1_PlusMinus.Checked = True Then
            iLTol1_Mode = 3
            Panel_Tol2.Visible = False
            TextBox_LTol2.Text = TextBox_LTol1.Text
            RadioButtonTol2_Plus.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' A plus first value makes minus the default second sign.
    ''' </summary>
    Private Sub RadioButtonTol1_Plus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol1_Plus.CheckedChanged
        If RadioButtonTol1_Plus.Checked = True Then
            iLTol1_Mode = 1
            Panel_Tol2.Visible = True
            RadioButtonTol2_Minus.Checked = True
            RadioButtonTol2_Plus.Visible = True
        End If
    End Sub

    Private Sub RadioButtonTol1_Minus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol1_Minus.CheckedChanged
        If RadioButtonTol1_Minus.Checked = True Then
            iLTol1_Mode = 2
            Panel_Tol2.Visible = True
            RadioButtonTol2_Minus.Checked = True
            ' A minus first value allows only a minus second value.
            RadioButtonTol2_Plus.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A plus second value must lie below the first; 0.3 with a second value of 0.5 resets the box
    ''' to "0".
    ''' </summary>
    Private Sub RadioButtonTol2_Plus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol2_Plus.CheckedChanged
        If RadioButtonTol2_Plus.Checked = True Then
            If Val(Replace(TextBox_LTol2.Text, ",", ".")) >= Val(Replace(TextBox_LTol1.Text, ",", ".")) Then TextBox_LTol2.Text = "0"
            iLTol2_Mode = 1
        End If
    End Sub

    Private Sub RadioButtonTol2_Minus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonTol2_Minus.CheckedChanged
        If RadioButtonTol2_Minus.Checked = True Then
            iLTol2_Mode = 2
        End If
    End Sub
#End Region

#Region "fillCombobox Tol"
    Private Sub Fill_Combo_TolClass()
        With ComboBox_TolClass
            .Items.Clear()
            ' Four classes with texts sLX_TolCalc(10) to (13), at combo indexes 0 to 3.
            For i = 0 To 3
                .Items.Add(sLX_TolCalc(10 + i))
            Next
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Hovered or selected items use the system background, and the others alternate by index, even
    ''' ones gray-blue and odd ones WhiteSmoke. An index of -1 draws nothing.
    ''' </summary>
    Private Sub ComboBox_TolClass_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_TolClass.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim text As String = CStr(ComboBox_TolClass.Items(e.Index))
        If (e.State And DrawItemState.HotLight) <> 0 Or (e.State And DrawItemState.Selected) <> 0 Then
            e.DrawBackground()
        Else
            Dim BackColor As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            e.Graphics.FillRectangle(New SolidBrush(BackColor), e.Bounds)
        End If
        e.Graphics.DrawString(text, e.Font, New SolidBrush(e.ForeColor), e.Bounds.X, e.Bounds.Y)
    End Sub

    Private Sub Button_Combo_TolClass_Click(sender As Object, e As EventArgs) Handles Button_Combo_TolClass.Click
        With ComboBox_TolClass
            If .DroppedDown = False Then .DroppedDown = True
        End With
        ' Focus moves away so the button does not keep the focus frame.
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_TolClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_TolClass.SelectedIndexChanged
        ' The class is 1-based: index 1 gives class 2 and label text sLX_TolCalc(11). With no
        ' selection (-1) the class is 0 and the label reads sLX_TolCalc(9).
        iTolClass = ComboBox_TolClass.SelectedIndex + 1
        Label_Dim_TolClass.Text = " " & sLX_TolCalc(10 + iTolClass - 1)
    End Sub
#End Region

End Class
