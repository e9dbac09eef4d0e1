' Builds an area calculator window: on load it stacks and sizes its panels, styles their buttons,
' localises the text, fills the unit combos and results grid, and resets to a blank state when no
' shape is selected. Selecting a shape sets the shared index iAreaCalc_Auswahl; Show_Input then
' reads that row of the sAreaCalc_Type and sAreaCalc_Input tables to show between one and four
' input fields, their unit labels and a picture of the shape. Entered values are kept per shape in
' dAreaCalc_Inp, and the decimal count in iAreaCalc_Dec, so both survive between openings of the
' form. Show_AreaCalc_GFX swaps the picture and hands the same Image object to the zoom window,
' disposing the old one only after both are updated.
Imports System.Runtime.InteropServices

Partial Public Class Form_SYSALIO_AreaCalc
    Inherits System.Windows.Forms.Form

    '################################################################################
    '################################################################# Form - Basics.

    ' _Form - Load
    Private Sub Form_SYSALIO_AreaCalc_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Index 1 of iASM_Other acts as an on/off flag; only when it is 1 is the AutoScaleMode
        ' value stored at index 0 applied.
        If iASM_Other(1) = 1 Then
            Me.AutoScaleMode = iASM_Other(0)
        End If

        ' Panel_AreaCalc is placed 1 + 38 = 39 pixels down, and every panel below is positioned
        ' from it.
        Panel_AreaCalc.Top = 1 + 38

        ' Each panel sits 1 pixel below the previous one's bottom edge, so these lines must run in
        ' this order and after the panel heights are final.
        Panel_Results.Top = Panel_AreaCalc.Top + Panel_AreaCalc.Height + 1
        Panel_Buttonbar.Top = Panel_Results.Top + Panel_Results.Height + 1

        ' The client width follows Panel_AreaCalc, and the height ends 43 + 1 pixels below the
        ' button bar's top; for example, a bar at Top 500 gives a client height of 544.
        Me.ClientSize = New System.Drawing.Size(Panel_AreaCalc.Width, Panel_Buttonbar.Top + 43 + 1)

        Panel_Head_AreaCalc_Bottom.Width = Panel_AreaCalc.Width - 20

        ' Buttons are right-aligned, each 116 wide, 10 pixels from the right edge with 6-pixel
        ' gaps; a client width of 800 puts Exit at 674, Print at 552 and Copy at 430.
        Button_Exit.Left = Me.ClientSize.Width - 116 - 10
        Button_Print.Left = Button_Exit.Left - 116 - 6
        Button_Copy.Left = Button_Print.Left - 116 - 6

        ' Moving the radio button to x = 2500 keeps it outside the visible client area unless the
        ' panel is wider than that, yet the code can still check it to trigger the blank reset.
        RadioButton_Standard_Area.Left = 2500

        ' FormClosing reads this flag to decide whether the zoom window must be closed.
        bAreaCalc_ZoomWindow_GFX_Show = False


        ' _Form Design.
        ' _Button, BackColor, FlatStyle, BorderColor, BorderSize, MouseDownBackColor, MouseOverBackColor.
        For Each c As Control In Panel_Buttonbar.Controls
            ' Only direct children of the panel are visited, and only buttons are styled; other
            ' control types keep their designer look.
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Button_BG_Color
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' _Button, BackColor, FlatStyle, BorderColor, BorderSize, MouseDownBackColor, MouseOverBackColor.
        For Each c As Control In Panel_Dec.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Button_BG_Color
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' _Button, BackColor, FlatStyle, BorderColor, BorderSize, MouseDownBackColor, MouseOverBackColor.
        For Each c As Control In Panel_InputValues.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Button_BG_Color
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' _Radiobutton, BackColor, FlatStyle, BorderColor, Checked_BackColor, MDBC.
        For Each c As Control In Panel_AreaSelection.Controls
            If TypeOf c Is RadioButton Then
                DirectCast(c, RadioButton).BackColor = Button_BG_Color_ButtonField
                DirectCast(c, RadioButton).FlatStyle = FlatStyle.Flat
                DirectCast(c, RadioButton).FlatAppearance.BorderColor = Button_Border_ButtonField_Color
                DirectCast(c, RadioButton).FlatAppearance.BorderSize = 1
                DirectCast(c, RadioButton).FlatAppearance.CheckedBackColor = Button_BG_Checked_Color
                DirectCast(c, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' _Button, BackColor, FlatStyle, BorderColor, BorderSize, MouseDownBackColor, MouseOverBackColor.
        For Each c As Control In Panel_PictureBox_GFX.Controls
            If TypeOf c Is Button Then
                ' Buttons on the picture panel get a fixed light background and no border, unlike
                ' the other button groups.
                DirectCast(c, Button).BackColor = Color.FromArgb(254, 249, 241)
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(c, Button).FlatAppearance.BorderSize = 0
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next


        '-------------
        Call Language_Set()         ' _Language.
        Call Fill_Combo_Unit_L()    ' _Fill - Combo - Unit - L.
        Call Fill_Combo_Unit_A()    ' _Fill - Combo - Unit - A.
        Call Fill_Combo_Unit_Ages() ' _Fill - Combo - Unit - Ages.
        Call Fill_DGV_Results()     ' _Fill - DataGridView - Results.
        ' Enables or disables the decimal buttons to match the stored iAreaCalc_Dec before the
        ' user can click them.
        Call Dec_Manager()          ' _Decimal - Manager.

        ' _Finisher.
        If iAreaCalc_Auswahl = 0 Then
            ' With no shape selected, checking the hidden radio button fires its CheckedChanged
            ' handler, which unchecks it again and runs Show_AreaCalc_Blank. If a shape is still
            ' selected from an earlier opening, this reset is skipped and Copy and Print keep
            ' their designer state.
            RadioButton_Standard_Area.Checked = True
            Button_Copy.Enabled = False
            Button_Print.Enabled = False
        End If

        ' _TabStop Sorter.
        Dim TSS As New TabStopSorter(Me, Nothing)

        ' _Focus.
        Button_Calc.Focus()

    End Sub


    ' _Form - FormClosing
    Private Sub Form_SYSALIO_AreaCalc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' _ZoomWindow_GFX, Close.
        If bAreaCalc_ZoomWindow_GFX_Show = True Then
            ' The zoom window is closed only when the flag says it is shown; the flag is then
            ' cleared in every case.
            Form_SYSALIO_ZoomWindow_GFX.Close()
        End If
        bAreaCalc_ZoomWindow_GFX_Show = False

        ' If a shape is selected but the first input is zero or unreadable, the selection is
        ' dropped so the next load starts blank. Commas become dots because Val only reads a dot
        ' as the decimal point; "2,5" becomes 2.5, while "abc" gives 0.
        If iAreaCalc_Auswahl > 0 And Val(Replace(TextBox_Inp1.Text, ",", ".")) = 0 Then
            iAreaCalc_Auswahl = 0
        End If

    End Sub


    ' _Language.
    Private Sub Language_Set()

        ' All visible text comes from the language tables by fixed index, so changing an index
        ' changes which translated string appears.
        Me.Text = sLX_General(1)
        Label_Head.Text = sLX_AreaCalc(1)
        Button_Calc.Text = sLX_General(32)
        Button_Exit.Text = sLX_General(38)

        Button_Copy.Text = sLX_General(57)
        ToolTip1.SetToolTip(Button_Copy, sLX_General(58))
        Button_Print.Text = sLX_General(59)
        ToolTip1.SetToolTip(Button_Print, sLX_General(60))

        Label_Head_Input.Text = sLX_AreaCalc(4)
        Label_Head_Results.Text = sLX_AreaCalc(5)

        Label_Anz_Text.Text = sLX_AreaCalc(6)
        Label_A_Text.Text = sLX_AreaCalc(7)
        Label_Ages_Text.Text = sLX_AreaCalc(8)
        Label_BaseUnit_L_Text.Text = sLX_AreaCalc(9)

        ToolTip1.SetToolTip(Button_Dec_Plus, sLX_General(33))
        ToolTip1.SetToolTip(Button_Dec_Minus, sLX_General(34))
        ToolTip1.SetToolTip(Label_Dec, sLX_General(35))

        ' The tooltip for RadioButton_AreaN is column 1 of row N of sAreaCalc_Type. Show_Input
        ' uses the same column for its heading, so a radio button's number must equal the
        ' selection index it stands for.
        ToolTip1.SetToolTip(RadioButton_Area1, sAreaCalc_Type(1, 1))
        ToolTip1.SetToolTip(RadioButton_Area2, sAreaCalc_Type(2, 1))
        ToolTip1.SetToolTip(RadioButton_Area3, sAreaCalc_Type(3, 1))
        ToolTip1.SetToolTip(RadioButton_Area4, sAreaCalc_Type(4, 1))
        ToolTip1.SetToolTip(RadioButton_Area5, sAreaCalc_Type(5, 1))
        ToolTip1.SetToolTip(RadioButton_Area6, sAreaCalc_Type(6, 1))
        ToolTip1.SetToolTip(RadioButton_Area7, sAreaCalc_Type(7, 1))
        ToolTip1.SetToolTip(RadioButton_Area8, sAreaCalc_Type(8, 1))
        ToolTip1.SetToolTip(RadioButton_Area9, sAreaCalc_Type(9, 1))
        ToolTip1.SetToolTip(RadioButton_Area10, sAreaCalc_Type(10, 1))
        ToolTip1.SetToolTip(RadioButton_Area11, sAreaCalc_Type(11, 1))
        ToolTip1.SetToolTip(RadioButton_Area12, sAreaCalc_Type(12, 1))
        ToolTip1.SetToolTip(RadioButton_Area13, sAreaCalc_Type(13, 1))
        ToolTip1.SetToolTip(RadioButton_Area14, sAreaCalc_Type(14, 1))
        ToolTip1.SetToolTip(RadioButton_Area15, sAreaCalc_Type(15, 1))
        ToolTip1.SetToolTip(RadioButton_Area16, sAreaCalc_Type(16, 1))
        ToolTip1.SetToolTip(RadioButton_Area17, sAreaCalc_Type(17, 1))
        ToolTip1.SetToolTip(RadioButton_Area18, sAreaCalc_Type(18, 1))
        ToolTip1.SetToolTip(RadioButton_Area19, sAreaCalc_Type(19, 1))
        ToolTip1.SetToolTip(RadioButton_Area20, sAreaCalc_Type(20, 1))
        ToolTip1.SetToolTip(RadioButton_Area21, sAreaCalc_Type(21, 1))
        ToolTip1.SetToolTip(RadioButton_Area22, sAreaCalc_Type(22, 1))
        ToolTip1.SetToolTip(RadioButton_Area23, sAreaCalc_Type(23, 1))
        ToolTip1.SetToolTip(RadioButton_Area24, sAreaCalc_Type(24, 1))
        ToolTip1.SetToolTip(RadioButton_Area25, sAreaCalc_Type(25, 1))
        ToolTip1.SetToolTip(RadioButton_Area26, sAreaCalc_Type(26, 1))
        ToolTip1.SetToolTip(RadioButton_Area27, sAreaCalc_Type(27, 1))
        ToolTip1.SetToolTip(RadioButton_Area28, sAreaCalc_Type(28, 1))
        ToolTip1.SetToolTip(RadioButton_Area29, sAreaCalc_Type(29, 1))
        ToolTip1.SetToolTip(RadioButton_Area30, sAreaCalc_Type(30, 1))
        ToolTip1.SetToolTip(RadioButton_Area31, sAreaCalc_Type(31, 1))

        ToolTip1.SetToolTip(Button_ZoomWindow_GFX, sLX_PartEdit(95))

    End Sub


    ' _Decimal - Manager.
    Private Sub Dec_Manager()

        ' Zero disables minus, 1 to 5 enables both, and anything else disables plus. Starting from
        ' 0 to 6, the clicks therefore keep the value in that range; at 5, plus gives 6 and
        ' disables itself.
        Select Case iAreaCalc_Dec

            Case 0
                Button_Dec_Minus.Enabled = False
                Button_Dec_Plus.Enabled = True
            Case 1 To 5
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = True
            Case Else
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = False

        End Select

        Label_Dec.Text = iAreaCalc_Dec.ToString

    End Sub


    ' _Button_Dec_Plus - Click.
    Private Sub Button_Dec_Plus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Plus.Click
        ' Focus moves to Button_Focus first, so the clicked button does not hold focus if
        ' Dec_Manager disables it at a limit.
        Button_Focus.Focus()
        iAreaCalc_Dec = iAreaCalc_Dec + 1
        Call Dec_Manager()
        ' Recalculates at once so the shown results use the new number of decimals.
        Call Calc_Area()
    End Sub


    ' _Button_Dec_Minus - Click.
    Private Sub Button_Dec_Minus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Minus.Click
        Button_Focus.Focus()
        iAreaCalc_Dec = iAreaCalc_Dec - 1
        Call Dec_Manager()
        Call Calc_Area()
    End Sub


    Private Sub Button_Calc_Click(sender As Object, e As EventArgs) Handles Button_Calc.Click

        Button_Focus.Focus()

        Call Calc_Area()

    End Sub


    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click

        Me.Close()

    End Sub

    ' _RadioButtons, CheckedChanged.
    Private Sub RadioButton_Standard_Area_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Standard_Area.CheckedChanged

        ' The handler also runs on uncheck. Setting Checked to False here re-enters it, but this
        ' test stops the second pass, so the blank reset runs once per check.
        If RadioButton_Standard_Area.Checked = True Then

            RadioButton_Standard_Area.Checked = False
            Call Show_AreaCalc_Blank()

        End If

    End Sub


    ' _Show - AreaCalc - Blank.
    Private Sub Show_AreaCalc_Blank()

        ' Both the selection and the result count are reset, so FormClosing and the next load
        ' treat the form as having no shape.
        iAreaCalc_Auswahl = 0
        iAreaCalc_ResultsCount = 0

        ' In the blank state, the heading joins the common prefix with a placeholder text instead
        ' of a shape name.
        Label_Head_AreaCalc.Text = sLX_AreaCalc(2) + sLX_AreaCalc(3)

        TextBox_Anz.Text = "1"

        TextBox_Inp1.Text = "0"
        TextBox_Inp2.Text = "0"
        TextBox_Inp3.Text = "0"
        TextBox_Inp4.Text = "0"

        Panel_Inp1.Visible = False
        Panel_Inp2.Visible = False
        Panel_Inp3.Visible = False
        Panel_Inp4.Visible = False

        ' Wipes the stored inputs for all 40 rows and 6 columns, so values remembered for any
        ' shape are lost, not just the current one.
        For i = 1 To 40
            For j = 1 To 6
                dAreaCalc_Inp(i, j) = 0
            Next
        Next

        ' Shows the neutral background picture in place of a shape drawing.
        Call Show_AreaCalc_GFX(Application.StartupPath + "\gfx\p_gfx\" + "background.png")

        Call Clear_Results()

    End Sub


    ' _Clear - Results.
    Private Sub Clear_Results()

        ' Result labels are set to zero and the grid is refilled with the count at 0.
        Label_A.Text = "0"
        Label_Ages.Text = "0"

        iAreaCalc_ResultsCount = 0

        Call Fill_DGV_Results()

    End Sub

    ' _Show - Input.
    Private Sub Show_Input()

        ' The heading uses column 1 of the selected shape's row, so iAreaCalc_Auswahl must be set
        ' before this method is called.
        Label_Head_AreaCalc.Text = sLX_AreaCalc(2) + sAreaCalc_Type(iAreaCalc_Auswahl, 1)


        Panel_Inp1.Visible = False
        Panel_Inp2.Visible = False
        Panel_Inp3.Visible = False
        Panel_Inp4.Visible = False


        ' Column 2 holds the number of inputs as text. "3" shows panels 1 to 3; any value outside
        ' 1 to 4 leaves all four hidden, since they were hidden just above.
        Select Case Val(sAreaCalc_Type(iAreaCalc_Auswahl, 2))

            Case 1
                Panel_Inp1.Visible = True

            Case 2
                Panel_Inp1.Visible = True
                Panel_Inp2.Visible = True

            Case 3
                Panel_Inp1.Visible = True
                Panel_Inp2.Visible = True
                Panel_Inp3.Visible = True

            Case 4
                Panel_Inp1.Visible = True
                Panel_Inp2.Visible = True
                Panel_Inp3.Visible = True
                Panel_Inp4.Visible = True

        End Select


        ' Column 3 of the shape row is the picture file name inside the areacalc graphics folder.
        Call Show_AreaCalc_GFX(Application.StartupPath + "\gfx\areacalc\" + sAreaCalc_Type(iAreaCalc_Auswahl, 3))

        Label_Text_Inp1.Text = sAreaCalc_Input(iAreaCalc_Auswahl, 1, 1) + " " + sAreaCalc_Input(iAreaCalc_Auswahl, 1, 2) + ":"
        ' Column 3 of each input entry is a row index into sTechnical_Values. If that row's unit
        ' is "mm", the label shows the length unit chosen through iAreaCalc_Unit_L_Pointer; any
        ' other unit is shown as stored. All four labels are filled even when their panels are
        ' hidden.
        If sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 1, 3)), 3) = "mm" Then
            ULabel_Inp1.Text = sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1)
        Else
            ULabel_Inp1.Text = sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 1, 3)), 3)
        End If


        Label_Text_Inp2.Text = sAreaCalc_Input(iAreaCalc_Auswahl, 2, 1) + " " + sAreaCalc_Input(iAreaCalc_Auswahl, 2, 2) + ":"
        If sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 2, 3)), 3) = "mm" Then
            ULabel_Inp2.Text = sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1)
        Else
            ULabel_Inp2.Text = sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 2, 3)), 3)
        End If


        Label_Text_Inp3.Text = sAreaCalc_Input(iAreaCalc_Auswahl, 3, 1) + " " + sAreaCalc_Input(iAreaCalc_Auswahl, 3, 2) + ":"
        If sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 3, 3)), 3) = "mm" Then
            ULabel_Inp3.Text = sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1)
        Else
            ULabel_Inp3.Text = sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 3, 3)), 3)
        End If


        Label_Text_Inp4.Text = sAreaCalc_Input(iAreaCalc_Auswahl, 4, 1) + " " + sAreaCalc_Input(iAreaCalc_Auswahl, 4, 2) + ":"
        If sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 4, 3)), 3) = "mm" Then
            ULabel_Inp4.Text = sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1)
        Else
            ULabel_Inp4.Text = sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 4, 3)), 3)
        End If

        ' Restores the values last kept for this shape. Commas become dots so Val reads them back
        ' under cultures that write 2.5 as "2,5".
        TextBox_Inp1.Text = Replace(dAreaCalc_Inp(iAreaCalc_Auswahl, 1).ToString, ",", ".")
        TextBox_Inp2.Text = Replace(dAreaCalc_Inp(iAreaCalc_Auswahl, 2).ToString, ",", ".")
        TextBox_Inp3.Text = Replace(dAreaCalc_Inp(iAreaCalc_Auswahl, 3).ToString, ",", ".")
        TextBox_Inp4.Text = Replace(dAreaCalc_Inp(iAreaCalc_Auswahl, 4).ToString, ",", ".")


        ' Clears results from the previously selected shape so they are not shown against the new
        ' inputs.
        Call Clear_Results()


        ' If a positive first value is already stored, focus goes to Calc; otherwise the first
        ' field is focused with its text selected for typing.
        If Val(Replace(TextBox_Inp1.Text, ",", ".")) > 0 Then

            Button_Calc.Focus()

        Else

            TextBox_Inp1.Focus()
            TextBox_Inp1.SelectAll()

        End If


    End Sub

    ' _Show - AreaCalc_GFX.
    Private Sub Show_AreaCalc_GFX(sAreaCalc_GFX_FullFileName As String)

        ' Holds the current picture so it can be disposed after it has been replaced.
        Dim oldImage As Image = PictureBox_GFX.Image

        Try

            ' Backslashes become the platform's directory separator. Image.FromFile keeps the file
            ' open until the image is disposed.
            PictureBox_GFX.Image = Image.FromFile(sAreaCalc_GFX_FullFileName.Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox_GFX.Refresh()

        Catch ex As Exception

            ' If loading fails, a message is shown and the PictureBox keeps its previous image;
            ' the check below then leaves that image undisposed.
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))

        End Try

        ' _For ZoomWindow.
        Form_SYSALIO_ZoomWindow_GFX.PictureBox_GFX.Image = PictureBox_GFX.Image

        ' Disposes the old image only if one existed and it was actually replaced, so an image
        ' still on screen is never released.
        If oldImage IsNot Nothing AndAlso oldImage IsNot PictureBox_GFX.Image Then
            oldImage.Dispose()
        End If

    End Sub


End Class
