Partial Public Class Form_SYSALIO_BendingCalc
    Inherits System.Windows.Forms.Form

#Region "Profildaten / Eingaben prüfen / Beanspruchungsart"

    ''' <summary>
    ''' Shows the profile, geometry and material the calculation starts from, by iDefCalc_DataMode:
    ''' 0/1 the profile handed over by GetData_BendingCalc, 3 the template of the technical-values
    ''' calculator, 2 (and others) blank inputs. I and W come from the technical-value codes (Set_IW).
    ''' </summary>
    Private Sub Show_ProfileData()
        ' Only rows 0, 2 and 3 of sGeoTyp are filled and read here: row 0 holds the
        ' technical-value code, row 2 the label and row 3 the unit. Each array has 31 slots,
        ' indexed 0 to 30.
        Dim sGeoTyp(3, 30) As String
        Dim sGeoData(30) As String
        Dim iGeoAnz As Integer = 0

        dDefCalc_Iy = 0 : dDefCalc_Iz = 0 : dDefCalc_Wy = 0 : dDefCalc_Wz = 0
        sDefCalc_MatID = ""
        Label_Bez_Info.Text = ""
        Label_HZ_Text.Text = "---"
        Label_Mat_Text.Text = "---"
        PictureBox_GFX.Image = Nothing

        ' Setting ColumnCount to 0 also removes every row, so the geometry grid is rebuilt from
        ' empty on each call.
        With DataGridView_Geo
            .RowCount = 1
            .ColumnCount = 0
            .Columns.Add("C0", "")
            .Columns("C0").Width = 110
            .Columns.Add("C1", "")
            .Columns("C1").Width = 50
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Add("C2", "")
            .Columns("C2").Width = 30
        End With

        Select Case iDefCalc_DataMode
            Case 0, 1 ' Profil aus PartEdit (GetData_BendingCalc)
                Dim iA As Integer = iDefCalc_Auswahl
                Dim iG As Integer = iDefCalc_GeoPointer
                For i As Integer = 0 To 30
                    Select Case iDefCalc_HAuswahl
                        Case 2
                            iGeoAnz = iSProfil_GeoAnz(iA) : sGeoTyp(0, i) = sSProfil_GeoTypUnit(iA, 0, i) : sGeoTyp(2, i) = sSProfil_GeoTypUnit(iA, 2, i) : sGeoTyp(3, i) = sSProfil_GeoTypUnit(iA, 3, i) : sGeoData(i) = sSProfil_GeoData(iA, iG, i)
                            If i = 0 Then Label_Bez_Info.Text = sSProfil_Bez(iA, iLanguage)
                        Case 4
                            iGeoAnz = iCProfil_GeoAnz(iA) : sGeoTyp(0, i) = sCProfil_GeoTypUnit(iA, 0, i) : sGeoTyp(2, i) = sCProfil_GeoTypUnit(iA, 2, i) : sGeoTyp(3, i) = sCProfil_GeoTypUnit(iA, 3, i) : sGeoData(i) = sCProfil_GeoData(iA, iG, i)
                            If i = 0 Then Label_Bez_Info.Text = sCProfil_Bez(iA, iLanguage)
                        Case 7
                            iGeoAnz = iVAProfil_GeoAnz(iA) : sGeoTyp(0, i) = sVAProfil_GeoTypUnit(iA, 0, i) : sGeoTyp(2, i) = sVAProfil_GeoTypUnit(iA, 2, i) : sGeoTyp(3, i) = sVAProfil_GeoTypUnit(iA, 3, i) : sGeoData(i) = sVAProfil_GeoData(iA, iG, i)
                            If i = 0 Then Label_Bez_Info.Text = sVAProfil_Bez(iA, iLanguage)
                        Case 8
                            iGeoAnz = iAluProfil_GeoAnz(iA) : sGeoTyp(0, i) = sAluProfil_GeoTypUnit(iA, 0, i) : sGeoTyp(2, i) = sAluProfil_GeoTypUnit(iA, 2, i) : sGeoTyp(3, i) = sAluProfil_GeoTypUnit(iA, 3, i) : sGeoData(i) = sAluProfil_GeoData(iA, iG, i)
                            If i = 0 Then Label_Bez_Info.Text = sAluProfil_Bez(iA, iLanguage)
                        Case 9
                            iGeoAnz = iBrassProfil_GeoAnz(iA) : sGeoTyp(0, i) = sBrassProfil_GeoTypUnit(iA, 0, i) : sGeoTyp(2, i) = sBrassProfil_GeoTypUnit(iA, 2, i) : sGeoTyp(3, i) = sBrassProfil_GeoTypUnit(iA, 3, i) : sGeoData(i) = sBrassProfil_GeoData(iA, iG, i)
                            If i = 0 Then Label_Bez_Info.Text = sBrassProfil_Bez(iA, iLanguage)
                    End Select
                Next
                ' Clamping to 31 keeps the loop below inside the 0 to 30 slots copied above.
                If iGeoAnz > 31 Then iGeoAnz = 31
                ' Slot 0 is skipped. Only slots 1 to iGeoAnz-1 are shown and fed to Set_IW.
                For i As Integer = 1 To iGeoAnz - 1
                    Dim iCode As Integer = CInt(Val(sGeoTyp(0, i)))
                    ' Val stops at the first character it cannot read and only accepts a point as
                    ' the decimal separator, so commas are turned into points first. For example,
                    ' "12,5" becomes "12.5", which gives 12.5. An empty or Nothing entry gives 0.
                    Dim dValue As Decimal = CDec(Val(Replace(sGeoData(i) & "", ",", ".")))
                    Set_IW(iCode, dValue)
                    If iCode < 2 And dValue <> 0 Then DataGridView_Geo.Rows.Add(sGeoTyp(2, i) & ":", CStr(dValue), sGeoTyp(3, i))
                    If iCode > 2 And dValue <> 0 Then DataGridView_Geo.Rows.Add(sTechnical_Values(iCode, 2) & ":", CStr(dValue), sTechnical_Values(iCode, 3))
                Next
                Label_HZ_Text.Text = sDefCalc_HZ
                Label_Mat_Text.Text = sDefCalc_MatBez
                For i As Integer = 1 To iMatAnz
                    For j As Integer = 1 To 3
                        ' The material name is compared only up to the first
                        ' two-spaces-plus-parenthesis. For example, "X  (Y)" is matched as "X".
                        ' Columns 1 to 3 of each material row are checked, and every match calls
                        ' Show_Mat_E_Re, so the last matching row decides E and Re.
                        If Trim(sMat(i, j)) <> "" And Trim(Split(sDefCalc_MatBez & "", "  (")(0)) = Trim(sMat(i, j)) Then
                            sDefCalc_MatID = sMat(i, 0)
                            Show_Mat_E_Re(sMat(i, 8), sMat(i, 34))
                        End If
                    Next
                Next
                ' ToString follows the current culture, so a comma decimal separator is turned
                ' back into a point for display.
                TextBox_kgm.Text = Replace(dDefCalc_kgm.ToString, ",", ".")
                ' Backslashes are converted to the platform's separator. If the file cannot be
                ' loaded, the exception is swallowed and the picture stays empty, as cleared
                ' above.
                Try
                    PictureBox_GFX.Image = New Bitmap(Replace(sDefCalc_GFX_FullFileName & "", "\", IO.Path.DirectorySeparatorChar))
                Catch ex As Exception
                End Try

            Case 3 ' Technische-Werte-Rechner
                ' Only the non-blank input rows numbered below iTC_Standard_Start are listed.
                For i As Integer = 1 To 6
                    If i < iTC_Standard_Start And sTechCalc_Input(i, 1) <> "" Then DataGridView_Geo.Rows.Add(sTechCalc_Input(i, 1), sTechCalc_Input(i, 2), sTechCalc_Input(i, 3))
                Next
                For i As Integer = iTC_Standard_Start To iTC_Standard_End
                    Dim dValue As Decimal = CDec(Val(Replace(sTC_Results(i) & "", ",", ".")))
                    Set_IW(iTC_AI_Pointer(i), dValue)
                Next
                Label_Bez_Info.Text = sLX_TechCalc(1)
                ' The header and material texts are copied straight from the technical-values
                ' calculator's controls, so that form must still hold its current state.
                Label_HZ_Text.Text = Form_SYSALIO_TechnicalCalc.Label_Templates_Text.Text
                Label_Mat_Text.Text = Form_SYSALIO_TechnicalCalc.Label_Mat_Text.Text
                sDefCalc_MatID = sTC_Mat(0) & ""
                Show_Mat_E_Re(sTC_Mat(8), sTC_Mat(34))
                TextBox_kgm.Text = Replace(dTC_kgm.ToString, ",", ".")
                PictureBox_GFX.Image = Form_SYSALIO_TechnicalCalc.PictureBox_GFX.Image

            Case Else ' allgemeine Eingabe
                TextBox_kgm.Text = "0"
        End Select

        ' Querschnittslage nur wählbar, wenn beide Achsen Werte haben
        Panel_Orientation.Visible = (dDefCalc_Iy > 0 And dDefCalc_Iz > 0)
        ' Forcing the y axis here can raise RadioButton1_CheckedChanged, which recalculates if the
        ' form handle exists. Show_IW then runs again below either way.
        If Panel_Orientation.Visible = False Then RadioButton1.Checked = True
        Show_IW()

        ' The material info button is enabled only when the material ID has at least two
        ' characters.
        Button_ViewMatInfo.Enabled = (sDefCalc_MatID.Length > 1)
        Call Check_InpValues()
    End Sub

    ''' <summary>
    ''' Takes I [cm⁴] and W [cm³] from a value with technical-value code iCode: 13/14 I (Iy = Iz),
    ''' 15 Iy, 16 Iz, 21/22 Wel (Wel,y = Wel,z), 23 Wel,y, 56 Wel,y min, 24 Wel,z. A later code
    ''' overwrites an earlier one.
    ''' </summary>
    Private Sub Set_IW(iCode As Integer, dValue As Decimal)
        Select Case iCode
            Case 13, 14 : dDefCalc_Iy = dValue : dDefCalc_Iz = dValue
            Case 15 : dDefCalc_Iy = dValue
            Case 16 : dDefCalc_Iz = dValue
            Case 21, 22 : dDefCalc_Wy = dValue : dDefCalc_Wz = dValue
            Case 23, 56 : dDefCalc_Wy = dValue
            Case 24 : dDefCalc_Wz = dValue
        End Select
    End Sub

    ''' <summary>
    ''' E-modulus at 20 °C (material column 8) and Re / Rp0,2 min (column 34), the columns the
    ''' material editor shows them in.
    ''' </summary>
    Private Sub Show_Mat_E_Re(sE As String, sRe As String)
        ' Val followed by CStr can produce a comma under a culture that uses one, so it is
        ' replaced again. Under a comma culture, "2,1" becomes 2.1 and then "2,1", which is
        ' finally shown as "2.1". Non-numeric text shows "0".
        TextBox_EModul.Text = Replace(CStr(Val(Replace(sE & "", ",", "."))), ",", ".")
        TextBox_SigmaBzul.Text = Replace(CStr(Val(Replace(sRe & "", ",", "."))), ",", ".")
    End Sub

    ''' <summary>
    ''' Writes I and W about the axis chosen by RadioButton1 (y) / RadioButton2 (z) into the inputs.
    ''' </summary>
    Private Sub Show_IW()
        ' The label texts come from columns 1 and 2 of technical-value rows 15 and 23 for the y
        ' axis, and rows 16 and 24 for the z axis.
        If RadioButton1.Checked Then
            Label_I.Text = sTechnical_Values(15, 1) & " " & sTechnical_Values(15, 2) & ":"
            Label_W.Text = sTechnical_Values(23, 1) & " " & sTechnical_Values(23, 2) & ":"
            If iDefCalc_DataMode <> 2 Then TextBox_I.Text = Replace(dDefCalc_Iy.ToString, ",", ".")
            If iDefCalc_DataMode <> 2 Then TextBox_W.Text = Replace(dDefCalc_Wy.ToString, ",", ".")
        Else
            Label_I.Text = sTechnical_Values(16, 1) & " " & sTechnical_Values(16, 2) & ":"
            Label_W.Text = sTechnical_Values(24, 1) & " " & sTechnical_Values(24, 2) & ":"
            If iDefCalc_DataMode <> 2 Then TextBox_I.Text = Replace(dDefCalc_Iz.ToString, ",", ".")
            If iDefCalc_DataMode <> 2 Then TextBox_W.Text = Replace(dDefCalc_Wz.ToString, ",", ".")
        End If
    End Sub

    ''' <summary>
    ''' Shows a warning picture beside every input that is 0, and beside the force or x position
    ''' when it lies beyond the length. Calculates nothing.
    ''' </summary>
    Private Sub Check_InpValues()
        ' An empty box gives Val 0, so it counts as missing. Warnings are also set for inputs
        ' whose panels are hidden.
        Dim dL As Decimal = Val(Replace(TextBox_Length.Text, ",", "."))
        PictureBox_Warning_I.Visible = (Val(Replace(TextBox_I.Text, ",", ".")) = 0)
        PictureBox_Warning_W.Visible = (Val(Replace(TextBox_W.Text, ",", ".")) = 0)
        PictureBox_Warning_kgm.Visible = (Val(Replace(TextBox_kgm.Text, ",", ".")) = 0)
        PictureBox_Warning_EModul.Visible = (Val(Replace(TextBox_EModul.Text, ",", ".")) = 0)
        PictureBox_Warning_SigmaBzul.Visible = (Val(Replace(TextBox_SigmaBzul.Text, ",", ".")) = 0)
        PictureBox_Warning_Length.Visible = (dL = 0)
        PictureBox_Warning_Force.Visible = (Val(Replace(TextBox_Force.Text, ",", ".")) = 0)
        ' Only a position strictly beyond the length is flagged. A position equal to the length
        ' passes.
        PictureBox_Warning_ForcePos.Visible = (Val(Replace(TextBox_ForcePos.Text, ",", ".")) > dL)
        PictureBox_Warning_q.Visible = (Val(Replace(TextBox_q.Text, ",", ".")) = 0)
        PictureBox_Warning_XPos.Visible = (Val(Replace(TextBox_XPos.Text, ",", ".")) > dL)
    End Sub

    ''' <summary>
    ''' Lists the seven load cases (index 0..6 as Calc_Bending reads them, texts sLX_DefCalc(43..49))
    ''' and selects the simply supported beam with centre load (1) the first time.
    ''' </summary>
    Private Sub Fill_ComboBox_TypeOfStress()
        ' Items.Clear resets the selection to -1, so the old index is saved and restored after
        ' refilling. Restoring it raises SelectedIndexChanged, which recalculates.
        Dim iSel As Integer = ComboBox_TypeOfStress.SelectedIndex
        With ComboBox_TypeOfStress
            .Items.Clear()
            For i As Integer = 43 To 49
                .Items.Add(sLX_DefCalc(i) & "")
            Next
            If iSel < 0 Then iSel = 1
            .SelectedIndex = iSel
        End With
    End Sub

    Private Sub ComboBox_TypeOfStress_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_TypeOfStress.DrawItem
        ' Index -1 is passed when there is no item to draw.
        If e.Index < 0 Then Exit Sub
        e.DrawBackground()
        Dim img As Image = TypeOfStress_Image(e.Index)
        ' The picture is drawn at the item's top-left corner, and the text is drawn over it one
        ' pixel further in.
        If img IsNot Nothing Then e.Graphics.DrawImage(img, e.Bounds.X + 1, e.Bounds.Y + 1)
        Using textBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(CStr(ComboBox_TypeOfStress.Items(e.Index)), e.Font, textBrush, e.Bounds.X + 2, e.Bounds.Y + 2)
        End Using
        e.DrawFocusRectangle()
    End Sub

    Private Function TypeOfStress_Image(iIndex As Integer) As Image
        ' Index 6 and anything outside 0 to 5 get the last picture.
        Select Case iIndex
            Case 0 : Return PictureBox_TypeOfStress_01.Image
            Case 1 : Return PictureBox_TypeOfStress_02.Image
            Case 2 : Return PictureBox_TypeOfStress_03.Image
            Case 3 : Return PictureBox_TypeOfStress_06.Image
            Case 4 : Return PictureBox_TypeOfStress_12.Image
            Case 5 : Return PictureBox_TypeOfStress_13.Image
            Case Else : Return PictureBox_TypeOfStress_15.Image
        End Select
    End Function

    Private Sub ComboBox_TypeOfStress_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_TypeOfStress.SelectedIndexChanged
        Dim i As Integer = ComboBox_TypeOfStress.SelectedIndex
        If i < 0 Then Exit Sub
        Panel_Img.BackgroundImage = TypeOfStress_Image(i)
        Label_TypeOfStress.Text = CStr(ComboBox_TypeOfStress.Items(i))
        ' Eingaben je Lastfall (wie im Ausdruck): 1,3 F; 2 F + Lage; 4,5 q + x; 6 q; 0 F + x
        Panel_Force.Visible = (i <= 3)
        Panel_ForcePos.Visible = (i = 2)
        Panel_q.Visible = (i >= 4)
        Panel_XPos.Visible = (i = 0 Or i = 4 Or i = 5)
        Call Calc_Bending()
    End Sub

    Private Sub Button_Combo_TypeOfStress_Click(sender As Object, e As EventArgs) Handles Button_Combo_TypeOfStress.Click
        With ComboBox_TypeOfStress
            ' The list only opens if it is not already dropped down, and focus then leaves the
            ' button.
            If .DroppedDown = False Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        ' Both buttons share this handler. The one being unchecked is skipped, so each switch
        ' recalculates once. Nothing runs before the form's handle exists.
        If Not CType(sender, RadioButton).Checked Or Not IsHandleCreated Then Exit Sub
        Show_IW()
        Call Calc_Bending()
    End Sub

    'Materialinfo anzeigen (Materialeditor Ansicht, Mode 5)
    Private Sub Button_ViewMatInfo_Click(sender As Object, e As EventArgs) Handles Button_ViewMatInfo.Click
        Button_Focus.Focus()
        ' The material editor reads these shared fields, so they must be set before ShowDialog.
        sMatView_Index = sDefCalc_MatID
        iMaterialEditor_EditMode = 5
        frm_sysalio_material_edit.ShowDialog()
    End Sub

    Private Sub Button_Copy_Click(sender As Object, e As EventArgs) Handles Button_Copy.Click
        Dim sOut As String
        Button_Focus.Focus()
        If bExpired Then Exit Sub

        ' Recalculating first makes the copied results match the current inputs.
        Calc_Bending()
        sOut = Label_Head.Text & vbCrLf & vbCrLf
        sOut &= Label_Head_BeamData.Text & vbCrLf
        sOut &= Label_Bez_Info.Text & vbCrLf
        sOut &= Label_HZ.Text & Chr(9) & Trim(Label_HZ_Text.Text) & vbCrLf
        If Panel_Orientation.Visible And RadioButton1.Checked Then sOut &= RadioButton1.Text & vbCrLf
        If Panel_Orientation.Visible And RadioButton2.Checked Then sOut &= RadioButton2.Text & vbCrLf
        ' The text boxes hold points; the copied text uses commas and tab-separated columns.
        sOut &= Label_I.Text & Chr(9) & Replace(TextBox_I.Text, ".", ",") & Chr(9) & Label_U_I.Text & vbCrLf
        sOut &= Label_W.Text & Chr(9) & Replace(TextBox_W.Text, ".", ",") & Chr(9) & Label_U_W.Text & vbCrLf
        sOut &= Label_kgm.Text & Chr(9) & Replace(TextBox_kgm.Text, ".", ",") & Chr(9) & Label_U_kgm.Text & vbCrLf
        sOut &= vbCrLf
        sOut &= Label_Head_Mat.Text & vbCrLf
        sOut &= Label_Mat.Text & Chr(9) & Label_Mat_Text.Text & vbCrLf
        sOut &= Label_EModul.Text & Chr(9) & Replace(TextBox_EModul.Text, ".", ",") & Chr(9) & Label_U_EModul.Text & vbCrLf
        sOut &= Label_SigmaBzul.Text & Chr(9) & Replace(TextBox_SigmaBzul.Text, ".", ",") & Chr(9) & Label_U_SigmaBzul.Text & vbCrLf
        sOut &= vbCrLf
        sOut &= Label_Head_TypeOfStress.Text & vbCrLf
        sOut &= Label_TypeOfStress.Text & vbCrLf
        sOut &= Label_Length.Text & Chr(9) & Replace(TextBox_Length.Text, ".", ",") & Chr(9) & Label_U_Length.Text & vbCrLf
        If Panel_Force.Visible Then sOut &= Label_Force.Text & Chr(9) & Replace(TextBox_Force.Text, ".", ",") & Chr(9) & Label_U_Force.Text & vbCrLf
        If Panel_ForcePos.Visible Then sOut &= Label_ForcePos.Text & Chr(9) & Replace(TextBox_ForcePos.Text, ".", ",") & Chr(9) & Label_U_ForcePos.Text & vbCrLf
        If Panel_q.Visible Then sOut &= Label_q.Text & Chr(9) & Replace(TextBox_q.Text, ".", ",") & Chr(9) & Label_U_q.Text & vbCrLf
        If Panel_XPos.Visible Then sOut &= Label_XPos.Text & Chr(9) & Replace(TextBox_XPos.Text, ".", ",") & Chr(9) & Label_U_XPos.Text & vbCrLf
        sOut &= Label_Dzul.Text & Chr(9) & Replace(TextBox_Dzul.Text, ".", ",") & vbCrLf
        sOut &= vbCrLf
        sOut &= Label_Head_Results.Text & vbCrLf
        With DataGridView_Results
            ' The value cells already hold comma text after Fill_DGV_Results. Concatenating with
            ' "" keeps an empty cell from failing Replace.
            For iL As Integer = 1 To .RowCount
                sOut &= .Rows(iL - 1).Cells(0).Value & Chr(9) & Replace(.Rows(iL - 1).Cells(1).Value & "", ".", ",") & Chr(9) & .Rows(iL - 1).Cells(2).Value & vbCrLf
            Next iL
        End With

        ' The clipboard is cleared, then plain text is set, and the message box confirms the copy.
        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, sOut)
        MsgBox(sLX_MSG(53, 7), MsgBoxStyle.Information, sLX_MSG(53, 1))
    End Sub

    '+++++++++++ Length / Force / ForcePos: same rules as TextBox_I +++++++++++

    Private Sub TextBox_Length_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Length.KeyPress, TextBox_Force.KeyPress, TextBox_ForcePos.KeyPress
        ' The same handler serves the length, force and force-position boxes.
        Dim tbInput As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        Select Case Asc(e.KeyChar)
            Case 44, 46 ' =, und .
                ' When the box is empty, a leading 0 is added, so "," typed first gives "0.".
                ' Either separator key inserts at most one point, and the key itself is always
                ' swallowed.
                If tbInput.Text.Length = 0 Then tbInput.AppendText("0")
                If tbInput.Text.IndexOf(".") = -1 Then tbInput.SelectedText = "."
                e.Handled = True
            Case 48 ' und 0
                ' A second 0 is refused only when the whole text is exactly "0".
                If tbInput.Text = "0" Then e.Handled = True
            ' Digits 1 to 9 and backspace pass through unchanged.
            Case 49 To 57, 8
            Case Else
                ' Any other key, including a minus sign, is swallowed.
                e.Handled = True
        End Select
    End Sub

    Private Sub TextBox_Length_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Length.Leave, TextBox_Force.Leave, TextBox_ForcePos.Leave
        With CType(sender, System.Windows.Forms.TextBox)
            ' Empty or zero text becomes "0". Otherwise, a trailing point left by the key handler
            ' is cut off, so "12." becomes "12".
            If Len(.Text) = 0 Or Val(Replace$(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            ' The round trip through Decimal normalises the text. For example, "007.50" becomes
            ' 7.5 and is shown as "7.5". The warnings are refreshed, but nothing is recalculated
            ' here.
            Dim myDecimal As Decimal = Val(Replace$(.Text, ",", "."))
            .Text = Replace$(myDecimal.ToString, ",", ".")
            Call Check_InpValues()
        End With
    End Sub

#End Region

End Class
