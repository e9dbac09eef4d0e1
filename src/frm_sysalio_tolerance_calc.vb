' Implements a tolerance calculator dialog with three modes (linear sizes, radii and chamfers,
' angles) and four tolerance classes chosen in an owner-drawn combo box. Load lays out the panels,
' styles the buttons, fills the lookup tables, sets the texts and selects mode 1. The mode buttons
' call TB_Manager, and the class combo calls Language_Set_Dynamic; both paths end in Berechnung,
' so every change of mode or class recalculates at once. Berechnung maps the typed dimension to a
' range index, reads the tolerance from the table row for the class, and shows the limits or a
' dash with a warning. Mode, class and last inputs live in shared variables (iTolC_Mode,
' iTolClass, dTolC_*) that these methods read and write.
Imports System.Drawing.Drawing2D
Public Class frm_sysalio_tolerance_calc
    Private Sub frm_sysalio_tolerance_calc_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The scale mode is taken from iASM_Other(0) only when the flag in iASM_Other(1) is 1;
        ' otherwise the designer setting stays.
        If iASM_Other(1) = 1 Then
            Me.AutoScaleMode = iASM_Other(0)
        End If
        ' Button_Focus is moved off the visible area but stays focusable. The other handlers focus
        ' it to take focus away from the text boxes and buttons, which makes a text box's Leave
        ' handler run first.
        Button_Focus.Top = -100
        Button_Focus.Left = -200

        Panel_TB.Top = 39

        Panel_TC_Input.Top = 39 + Panel_TB.Height + 1

        ' The graphic panel starts 29 px below the input panel's top. The height set below makes
        ' its bottom line up with the bottom of the results panel: (InputTop+29) +
        ' (InputH+ResultsH+1-29) = ResultsTop + ResultsH.
        Panel_TC_GFX.Top = Panel_TC_Input.Top + 29
        Panel_TC_Results.Top = Panel_TC_Input.Top + Panel_TC_Input.Height + 1


        Panel_TC_GFX.Height = Panel_TC_Input.Height + Panel_TC_Results.Height + 1 - 29

        Panel_Buttonbar.Top = Panel_TC_Results.Top + Panel_TC_Results.Height + 1
        ' The client width ends at the graphic panel's right edge, and the height leaves 44 px for
        ' the button bar.
        Me.ClientSize = New Size(Panel_TC_GFX.Left + Panel_TC_GFX.Width, Panel_Buttonbar.Top + 44)

        Panel_TB.Width = Me.ClientSize.Width

        ' A button width of 116 px is assumed here: Cancel sits 10 px from the right edge, and
        ' Calc sits 6 px left of Cancel.
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
        Button_Calc.Left = Button_Cancel.Left - 116 - 6

        ' The sub label spans the three mode buttons, from 2 px left of Button_Linear to 2 px
        ' right of Button_Angular.
        Label_Sub1.Left = Button_Linear.Left - 2
        Label_Sub1.Width = Button_Angular.Right - Label_Sub1.Left + 2

        Panel_TB_SubEnd.Left = Label_Sub1.Right + 7
        Label_TB_SubEnd.Left = 0
        '-----------------------------------------------
        'Buttondesign anpassen:
        For Each c As Control In Panel_TolClass.Controls
            If (TypeOf c Is Button) Then
                CType(c, Button).BackColor = Button_BG_Color
                CType(c, Button).FlatStyle = FlatStyle.Flat
                CType(c, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(c, Button).FlatAppearance.BorderSize = 1
                CType(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each c As Control In Panel_Buttonbar.Controls
            If (TypeOf c Is Button) Then
                CType(c, Button).BackColor = Button_BG_Color
                CType(c, Button).FlatStyle = FlatStyle.Flat
                CType(c, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(c, Button).FlatAppearance.BorderSize = 1
                CType(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        '------------------------------------------------
        bTolCalc_Initiated = False
        TC_DataSet()
        Language_Set()
        Fill_Combo_TolClass()
        bTolCalc_Initiated = True
        iTolC_Mode = 1
        TB_Manager()
        ' The instance is only constructed and not kept in a variable; whatever it does happens in
        ' its constructor.
        Dim TabStopSorter As New TabStopSorter(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Adds the four class names from sLX_TolCalc(10..13), in the order A to D. The list index plus
    ''' 1 is the row used in the tolerance tables.
    ''' </summary>
    Private Sub Fill_Combo_TolClass()
        With ComboBox_TolClass
            .Items.Clear()
            For iX As Integer = 0 To 3 'A-D
                .Items.Add(sLX_TolCalc(10 + iX))
            Next

            ' Index 1 preselects the second class. The SelectedIndexChanged this raises sets
            ' iTolClass to 2.
            .SelectedIndex = 1
            .Refresh()
        End With
    End Sub

    'Comboxboxdesign anpassen:
    Private Sub ComboBox_TolClass_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_TolClass.DrawItem
        ' A negative index is passed when there is no item to draw, for example on an empty list.
        If e.Index < 0 Then Exit Sub
        Dim c_txt As String = CType(ComboBox_TolClass.Items(e.Index), String)
        ' Each And keeps one state flag, and Or joins them, so the result is nonzero when the item
        ' is hot or selected. Those items get the system highlight; the rest get alternating row
        ' colours.
        If ((e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected)) <> 0 Then 'Mouseover
            e.DrawBackground()
        Else
            ' Even indexes (0, 2) get the blue-grey colour and odd indexes get WhiteSmoke, so rows
            ' A and C differ from B and D.
            Dim BG_Color As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using BG_Brush As New SolidBrush(BG_Color)
                e.Graphics.FillRectangle(BG_Brush, e.Bounds)
            End Using
        End If

        Using cTextBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(c_txt, e.Font, cTextBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Only opens the list. A click while it is already dropped does nothing here, and focus then
    ''' moves to the off-screen sink button.
    ''' </summary>
    Private Sub Button_Combo_TolClass_Click(sender As System.Object, e As System.EventArgs) Handles Button_Combo_TolClass.Click
        With ComboBox_TolClass
            If .DroppedDown Then
            Else
                .DroppedDown = True
            End If
        End With
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_TolClass_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_TolClass.SelectedIndexChanged
        ' Turns the zero-based index into a class 1 to 4. This is the first index of every
        ' tolerance table, so the combo must keep exactly four items.
        iTolClass = ComboBox_TolClass.SelectedIndex + 1 'A-D
        Label_Dim_TolClass.Text = " " & sLX_TolCalc(10 + iTolClass - 1)
        Language_Set_Dynamic()
    End Sub

    ''' <summary>
    ''' Reads the inputs from the text boxes, picks a range index from the size and looks up the
    ''' tolerance for iTolClass. On success it writes the result labels and returns. A size outside
    ''' all ranges, or a table entry of 0, falls through to the error block at the end.
    ''' </summary>
    Private Sub Berechnung()

        If bTolCalc_Initiated = False Then
            Exit Sub
        End If

        Select Case iTolC_Mode
            Case 1 'Längenmaße.....................................................................................................................
                ' Val reads only "." as the decimal separator. The KeyPress and Leave handlers
                ' keep the box in that form.
                dTolC_Length = Val(TextBox_Dim2.Text)

                Dim dLowerLimit As Decimal
                Dim dUpperLimit As Decimal
                Dim dToleranz As Decimal
                Dim iTolRange As Integer = 0
                ' The comparisons use >, so each upper bound belongs to the lower range: 3 gives
                ' range 1 and 3.01 gives range 2. Below 0.5 stays 0 and above 8000 goes back to 0,
                ' and both count as out of range.
                If CDbl(dTolC_Length) >= 0.5 Then iTolRange = 1
                If dTolC_Length > 3 Then iTolRange = 2
                If dTolC_Length > 6 Then iTolRange = 3
                If dTolC_Length > 30 Then iTolRange = 4
                If dTolC_Length > 120 Then iTolRange = 5
                If dTolC_Length > 400 Then iTolRange = 6
                If dTolC_Length > 1000 Then iTolRange = 7
                If dTolC_Length > 2000 Then iTolRange = 8
                If dTolC_Length > 4000 Then iTolRange = 9
                If dTolC_Length > 8000 Then iTolRange = 0

                If iTolRange <> 0 Then 'Innerhalb des Bereichs?
                    ' Example: 100 mm in class 2 falls in range 4 (above 30, not above 120). Entry
                    ' (2,4) is 0.3, so the labels show ±0,3, 99,7 and 100,3.
                    dToleranz = dLTol_LengthField(iTolClass, iTolRange)

                    If dToleranz <> 0 Then 'Zulässige Toleranz?
                        dLowerLimit = dTolC_Length - dToleranz
                        dUpperLimit = dTolC_Length + dToleranz

                        ' The period is replaced with a comma for display, whatever separator CStr
                        ' produced.
                        Label_Text_Result1.Text = "±" & Replace(CStr(dToleranz), ".", ",")
                        Label_Text_Result2.Text = Replace(CStr(dLowerLimit), ".", ",")
                        Label_Text_Result3.Text = Replace(CStr(dUpperLimit), ".", ",")

                        Exit Sub
                    End If
                End If

            Case 2 'Radien/Fasen.................................................................................................................
                dTolC_Radius = Val(TextBox_Dim2.Text)

                Dim dLowerLimit As Decimal
                Dim dUpperLimit As Decimal
                Dim dToleranz As Decimal
                Dim iTolRange As Integer = 0
                ' Radii have only three ranges: 0.5 to 3, above 3 to 6, and above 6 with no upper
                ' limit. Only values under 0.5 are rejected.
                If CDbl(dTolC_Radius) >= 0.5 Then iTolRange = 1
                If dTolC_Radius > 3 Then iTolRange = 2
                If dTolC_Radius > 6 Then iTolRange = 3

                If iTolRange <> 0 Then 'Innerhalb des Bereichs?
                    dToleranz = dLTol_RadiusField(iTolClass, iTolRange)

                    If dToleranz <> 0 Then 'Zulässige Toleranz?
                        dLowerLimit = dTolC_Radius - dToleranz
                        dUpperLimit = dTolC_Radius + dToleranz

                        Label_Text_Result1.Text = "±" & Replace(CStr(dToleranz), ".", ",")
                        Label_Text_Result2.Text = Replace(CStr(dLowerLimit), ".", ",")
                        Label_Text_Result3.Text = Replace(CStr(dUpperLimit), ".", ",")

                        Exit Sub
                    End If
                End If

            Case 3 'Winkelmaße................................................................................................................
                ' Angle mode reads the angle from TextBox_Dim1. The length from TextBox_Dim2 alone
                ' picks the range, so any angle value is accepted.
                dTolC_Angle = Val(TextBox_Dim1.Text)
                dTolC_ALength = Val(TextBox_Dim2.Text)

                Dim dLowerLimit As Decimal
                Dim dUpperLimit As Decimal
                Dim dToleranzAngle As Decimal
                Dim dToleranzLength As Decimal
                Dim iTolRange As Integer = 0
                ' Any length above 0 is in range: up to 10, 50, 120, 400, then everything above
                ' 400 is range 5. Zero gives an error.
                If dTolC_ALength > 0 Then iTolRange = 1
                If dTolC_ALength > 10 Then iTolRange = 2
                If dTolC_ALength > 50 Then iTolRange = 3
                If dTolC_ALength > 120 Then iTolRange = 4
                If dTolC_ALength > 400 Then iTolRange = 5

                If iTolRange <> 0 Then 'Innerhalb des Bereichs?
                    dToleranzAngle = dLTol_AngleField(iTolClass, iTolRange)

                    If dToleranzAngle <> 0 Then 'Zulässige Toleranz?
                        dLowerLimit = dTolC_Angle - dToleranzAngle
                        dUpperLimit = dTolC_Angle + dToleranzAngle
                        ' Converts the angular tolerance in degrees to radians and turns it into a
                        ' linear deviation: length × sin(tol). Example: 100 mm in class 2 gives
                        ' range 3 and 0.333333333333333°, about 0,581773 mm. The limits for 90°
                        ' show as 89,666667 and 90,333333.
                        dToleranzLength = CDec((CDbl(dTolC_ALength) * Math.Sin(Math.PI * CDbl(dToleranzAngle) / 180.0#)))

                        'automatisches Runden der Zahlen wenn zu groß
                        If Len(Str(dToleranzAngle)) > 10 Then
                            ' Str puts a leading space before positive numbers, so this check
                            ' counts that space too. When it is true, all three values are cut to
                            ' 10 decimals before the display rounding to 6 below.
                            dToleranzAngle = Math.Round(dToleranzAngle, 10)
                            dLowerLimit = Math.Round(dLowerLimit, 10)
                            dUpperLimit = Math.Round(dUpperLimit, 10)
                        End If


                        Label_Text_Result1.Text = "±" & Replace(CStr(Math.Round(dToleranzAngle, 6)), ".", ",")
                        Label_Text_Result2.Text = Replace(CStr(Math.Round(dLowerLimit, 6)), ".", ",")
                        Label_Text_Result3.Text = Replace(CStr(Math.Round(dUpperLimit, 6)), ".", ",")
                        Label_Text_Result4.Text = "±" & Replace(CStr(Math.Round(dToleranzLength, 6)), ".", ",")

                        Exit Sub
                    End If
                End If

            ' Any other mode value leaves the labels unchanged and shows no message.
            Case Else
                Exit Sub
        End Select

        'Fehlerwert ausgeben
        Label_Text_Result1.Text = "-"
        Label_Text_Result2.Text = "-"
        Label_Text_Result3.Text = "-"
        Label_Text_Result4.Text = "-"
        TextBox_Dim2.Focus()
        TextBox_Dim2.SelectAll()
        MsgBox(sLX_MSG(168, 2), MsgBoxStyle.Exclamation, sLX_MSG(168, 1))
    End Sub

    ''' <summary>
    ''' Sets the texts that do not depend on the mode; Load calls it once. Mode-dependent texts come
    ''' from Language_Set_Dynamic.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)

        lbl_Head.Text = sLX_TolCalc(1)
        Button_Linear.Text = sLX_TolCalc(5)
        Button_Radii.Text = sLX_TolCalc(6)
        Button_Angular.Text = sLX_TolCalc(7)
        Label_Sub1.Text = sLX_TolCalc(8)
        Label_TolClass.Text = sLX_TolCalc(9)
        Label_Dim1.Text = sLX_TolCalc(25)
        ULabel_Dim1.Text = "°"
        ULabel_Dim2.Text = "mm"

        Label_Result1.Text = sLX_TolCalc(17)
        Label_Result4.Text = sLX_TolCalc(24)
        ULabel_Result4.Text = "mm"

        Button_Cancel.Text = sLX_General(38)
        Button_Calc.Text = sLX_General(32)

        ToolTip1.SetToolTip(Button_Linear, sLX_TolCalc(2))
        ToolTip1.SetToolTip(Button_Radii, sLX_TolCalc(3))
        ToolTip1.SetToolTip(Button_Angular, sLX_TolCalc(4))
    End Sub

    ''' <summary>
    ''' Updates labels, units and visible panels for iTolC_Mode and then recalculates. A default
    ''' value is written into a box only while that mode's stored value is 0. Otherwise the shared
    ''' TextBox_Dim2 keeps the text it already has when the mode changes.
    ''' </summary>
    Private Sub Language_Set_Dynamic()
        Select Case iTolC_Mode
            Case 1 'Längenmaße
                Label_Head_Input.Text = sLX_TolCalc(2)
                Panel_Dim1.Visible = False
                Label_Dim2.Text = sLX_TolCalc(14)
                If dTolC_Length = 0 Then TextBox_Dim2.Text = "100"
                ULabel_Result1.Text = "mm"
                Label_Result2.Text = sLX_TolCalc(18)
                ULabel_Result2.Text = "mm"
                Label_Result3.Text = sLX_TolCalc(19)
                ULabel_Result3.Text = "mm"
                Panel_Result4.Visible = False
            Case 2 'Radien und Fasen
                Label_Head_Input.Text = sLX_TolCalc(3)
                Panel_Dim1.Visible = False
                Label_Dim2.Text = sLX_TolCalc(15)
                If dTolC_Radius = 0 Then TextBox_Dim2.Text = "10"
                ULabel_Result1.Text = "mm"
                Label_Result2.Text = sLX_TolCalc(20)
                ULabel_Result2.Text = "mm"
                Label_Result3.Text = sLX_TolCalc(21)
                ULabel_Result3.Text = "mm"
                Panel_Result4.Visible = False
            Case 3 'Winkelmaße
                Label_Head_Input.Text = sLX_TolCalc(4)
                Panel_Dim1.Visible = True
                Label_Dim2.Text = sLX_TolCalc(16)
                If dTolC_Angle = 0 Then TextBox_Dim1.Text = "90"
                If dTolC_ALength = 0 Then TextBox_Dim2.Text = "100"
                ULabel_Result1.Text = "°"
                Label_Result2.Text = sLX_TolCalc(22)
                ULabel_Result2.Text = "°"
                Label_Result3.Text = sLX_TolCalc(23)
                ULabel_Result3.Text = "°"
                Panel_Result4.Visible = True
        End Select
        Berechnung()
    End Sub

    ''' <summary>
    ''' Fills the tables as (class 1-4, range index). The second index must match the ranges in
    ''' Berechnung: 1 to 9 for lengths, 1 to 3 for radii, 1 to 5 for angles. An entry of 0 means no
    ''' tolerance is defined, and Berechnung reports it as an error. For example, class 1 with a
    ''' length above 1000 gives 0.
    ''' </summary>
    Public Sub TC_DataSet()
        dLTol_LengthField(1, 1) = 0.05
        dLTol_LengthField(1, 2) = 0.05
        dLTol_LengthField(1, 3) = 0.1
        dLTol_LengthField(1, 4) = 0.15
        dLTol_LengthField(1, 5) = 0.2
        dLTol_LengthField(1, 6) = 0.3
        dLTol_LengthField(1, 7) = 0.5
        dLTol_LengthField(1, 8) = 0
        dLTol_LengthField(1, 9) = 0

        dLTol_LengthField(2, 1) = 0.1
        dLTol_LengthField(2, 2) = 0.1
        dLTol_LengthField(2, 3) = 0.2
        dLTol_LengthField(2, 4) = 0.3
        dLTol_LengthField(2, 5) = 0.5
        dLTol_LengthField(2, 6) = 0.8
        dLTol_LengthField(2, 7) = 1.2
        dLTol_LengthField(2, 8) = 2
        dLTol_LengthField(2, 9) = 3

        dLTol_LengthField(3, 1) = 0.2
        dLTol_LengthField(3, 2) = 0.3
        dLTol_LengthField(3, 3) = 0.5
        dLTol_LengthField(3, 4) = 0.8
        dLTol_LengthField(3, 5) = 1.2
        dLTol_LengthField(3, 6) = 2
        dLTol_LengthField(3, 7) = 3
        dLTol_LengthField(3, 8) = 4
        dLTol_LengthField(3, 9) = 5

        dLTol_LengthField(4, 1) = 0 'Leer
        dLTol_LengthField(4, 2) = 0.5
        dLTol_LengthField(4, 3) = 1
        dLTol_LengthField(4, 4) = 1.5
        dLTol_LengthField(4, 5) = 2.5
        dLTol_LengthField(4, 6) = 4
        dLTol_LengthField(4, 7) = 6
        dLTol_LengthField(4, 8) = 8
        dLTol_LengthField(4, 9) = 12

        '--------------------------------------------------------------------

        'Toleranz für Radien und Fasen:
        dLTol_RadiusField(1, 1) = 0.2
        dLTol_RadiusField(1, 2) = 0.5
        dLTol_RadiusField(1, 3) = 1

        dLTol_RadiusField(2, 1) = 0.2
        dLTol_RadiusField(2, 2) = 0.5
        dLTol_RadiusField(2, 3) = 1

        dLTol_RadiusField(3, 1) = 0.4
        dLTol_RadiusField(3, 2) = 1
        dLTol_RadiusField(3, 3) = 2

        dLTol_RadiusField(4, 1) = 0.4
        dLTol_RadiusField(4, 2) = 1
        dLTol_RadiusField(4, 3) = 2

        '--------------------------------------------------------------------

        'Toleranz für Winkelmaße:
        dLTol_AngleField(1, 1) = 1
        dLTol_AngleField(1, 2) = 0.5
        dLTol_AngleField(1, 3) = 0.333333333333333D
        dLTol_AngleField(1, 4) = 0.166666666666667D
        dLTol_AngleField(1, 5) = 0.0833333333333333D

        dLTol_AngleField(2, 1) = 1
        dLTol_AngleField(2, 2) = 0.5
        dLTol_AngleField(2, 3) = 0.333333333333333D
        dLTol_AngleField(2, 4) = 0.166666666666667D
        dLTol_AngleField(2, 5) = 0.0833333333333333D

        dLTol_AngleField(3, 1) = 1.5
        dLTol_AngleField(3, 2) = 1
        dLTol_AngleField(3, 3) = 0.5
        dLTol_AngleField(3, 4) = 0.25
        dLTol_AngleField(3, 5) = 0.166666666666667D

        dLTol_AngleField(4, 1) = 3
        dLTol_AngleField(4, 2) = 2
        dLTol_AngleField(4, 3) = 1
        dLTol_AngleField(4, 4) = 0.5
        dLTol_AngleField(4, 5) = 0.333333333333333D
    End Sub

    Private Sub TextBox_Dim1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim1.KeyPress
        With TextBox_Dim1
            Select Case Asc(e.KeyChar)
                ' Comma and period both become ".", because Val parses only "." as the decimal
                ' separator. It is added only once, at the caret in place of any selection, and an
                ' empty box gets "0.".
                Case 44, 46 ',/. check whether the user has typed a '.'
                    Dim strTest As String = .Text
                    If strTest.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        If strTest.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                ' Refuses a second zero while the box holds exactly "0", so "00" cannot be typed.
                ' A digit typed after that zero is still accepted, and Leave removes the leading
                ' zero.
                Case 48 '"0"
                    Dim strTest As String = .Text
                    If strTest.IndexOf("0") = 0 And strTest.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                ' Digits 1 to 9 and Backspace pass through unchanged. All other keys, including a
                ' minus sign, are swallowed, so negative values cannot be typed.
                Case 49, 50, 51, 52, 53, 54, 55, 56, 57 '"1..9"

                Case 8 'Back
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Normalizes the text when focus leaves. Empty or zero becomes "0", a leading "." gets a "0"
    ''' prefix, and a trailing "." is removed. The value then goes through Decimal and back with ","
    ''' replaced by ".", so Val in Berechnung can read it. Example: ".50" becomes "0.50" and then
    ''' "0.5".
    ''' </summary>
    Private Sub TextBox_Dim1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim1.Leave
        With TextBox_Dim1
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Dim m_dec As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(m_dec.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Applies the same key filter as TextBox_Dim1: one "." (typed as comma or period), no double
    ''' leading zero, and only digits and Backspace.
    ''' </summary>
    Private Sub TextBox_Dim2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim2.KeyPress
        With TextBox_Dim2
            Select Case Asc(e.KeyChar)
                Case 44, 46 ',/. check whether the user has typed a '.'
                    Dim strTest As String = .Text
                    If strTest.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        If strTest.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48 '"0"
                    Dim strTest As String = .Text
                    If strTest.IndexOf("0") = 0 And strTest.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49, 50, 51, 52, 53, 54, 55, 56, 57 '"1..9"

                Case 8 'Back
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Applies the same normalization as TextBox_Dim1_Leave to the size box shared by all three
    ''' modes.
    ''' </summary>
    Private Sub TextBox_Dim2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim2.Leave
        With TextBox_Dim2
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Dim m_dec As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(m_dec.ToString, ",", ".")
        End With
    End Sub

    Private Sub Button_Linear_Click(sender As System.Object, e As System.EventArgs) Handles Button_Linear.Click
        ' Focusing the sink first makes any pending text box Leave normalize its input before the
        ' mode switch recalculates. Clicking the active mode does nothing more.
        Button_Focus.Focus()
        If iTolC_Mode <> 1 Then
            iTolC_Mode = 1
            TB_Manager()
        End If
    End Sub


    Private Sub Button_Radii_Click(sender As System.Object, e As System.EventArgs) Handles Button_Radii.Click
        Button_Focus.Focus()
        If iTolC_Mode <> 2 Then
            iTolC_Mode = 2
            TB_Manager()
        End If
    End Sub

    Private Sub Button_Angular_Click(sender As System.Object, e As System.EventArgs) Handles Button_Angular.Click
        Button_Focus.Focus()
        If iTolC_Mode <> 3 Then
            iTolC_Mode = 3
            TB_Manager()
        End If
    End Sub

    ''' <summary>
    ''' Resets all three mode buttons to the unselected colour, highlights the active one and picks
    ''' its picture. It then updates the texts, which also recalculates, and finally loads the
    ''' picture.
    ''' </summary>
    Private Sub TB_Manager()
        Button_Linear.BackColor = Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Button_Radii.BackColor = Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Button_Angular.BackColor = Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        ' Cleared so that a mode outside 1 to 3 leaves an empty path. Image.FromFile then throws,
        ' and the catch shows the message.
        sGFX_FullFileName = ""

        Select Case iTolC_Mode
            Case 1
                Button_Linear.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
                sGFX_FullFileName = Application.StartupPath & "\gfx\tolcalc\tolcalc_linear.png"
            Case 2
                Button_Radii.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
                sGFX_FullFileName = Application.StartupPath & "\gfx\tolcalc\tolcalc_radii.png"
            Case 3
                Button_Angular.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
                sGFX_FullFileName = Application.StartupPath & "\gfx\tolcalc\tolcalc_angular.png"
        End Select
        Language_Set_Dynamic()
        Try
            ' The path is built with backslashes and converted to the platform's separator here.
            ' If loading fails, the message is shown and the picture box keeps its previous image.
            PictureBox_GFX.Image = Image.FromFile(sGFX_FullFileName.Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox_GFX.Refresh()
        Catch ex As Exception
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
        End Try
    End Sub

    Private Sub Button_Calc_Click(sender As System.Object, e As System.EventArgs) Handles Button_Calc.Click
        ' Moving focus first makes a text box that still has focus run its Leave handler, so
        ' Berechnung reads the normalized text.
        Button_Focus.Focus()
        Berechnung()
    End Sub

    Private Sub Button_Exit_Click(sender As System.Object, e As System.EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

End Class
