Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.DirectoryServices

Partial Public Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

    'Form-Load:
    Private Sub Form_SYSALIO_TechnicalCalc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The scale mode from element 0 applies only when element 1 equals 1; otherwise the
        ' designer setting stays.
        If iASM_Other(1) = 1 Then
            Me.AutoScaleMode = CType(iASM_Other(0), Windows.Forms.AutoScaleMode)
        End If

        ' Moves the button outside the visible client area, so it exists on the form but cannot be
        ' seen.
        Button_Focus.Top = -100 : Button_Focus.Left = -200

        ' Stays True while the combos and the material are filled below, and is reset only after
        ' that setup has finished.
        bTechCalc_Start = True

        'Form-Position positionieren:
        Panel_TC.Top = 39
        Panel_Buttonbar.Top = Panel_TC.Top + Panel_TC.Height + 1
        ' The width ends at the right edge of Panel_Results2, and the height leaves 44 px for the
        ' button bar. With Panel_TC.Height = 500, the bar sits at 540 and the client height is
        ' 584.
        Me.ClientSize = New System.Drawing.Size(Panel_Results2.Left + Panel_Results2.Width, Panel_Buttonbar.Top + 44)
        ' Buttons are aligned from the right, each 116 px wide with 6 px gaps and a 10 px margin.
        ' With a width of 800, Exit = 674, Print = 552, Copy = 430 and DeflectionCalc = 308. This
        ' must follow the ClientSize line above.
        Button_Exit.Left = Me.ClientSize.Width - 116 - 10
        Button_Print.Left = Button_Exit.Left - 116 - 6
        Button_Copy.Left = Button_Print.Left - 116 - 6
        Button_DeflectionCalc.Left = Button_Copy.Left - 116 - 6

        'Button-Style, -BackColor, -FlatStyle... bestimmen:
        For Each ctrl As Control In Panel_TC.Controls
            ' Only direct children of each panel are reached; buttons nested inside child
            ' containers keep their designer style.
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl As Control In Panel_Templates.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl As Control In Panel_Material.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl As Control In Panel_Results.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' The button bar and Panel_Dec use the bar border colour instead of the normal border
        ' colour.
        For Each ctrl As Control In Panel_Buttonbar.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl As Control In Panel_Dec.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each ctrl As Control In Panel_PictureBox_GFX.Controls
            If TypeOf ctrl Is Button Then
                ' Graphics-panel buttons get a fixed background colour and no border.
                CType(ctrl, Button).BackColor = Color.FromArgb(254, 249, 241)
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 0
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        Language_Set()

        Call Fill_ComboBox_Templates()

        Call Set_Units_TC()
        Call Fill_Combo_Unit_Aoa()
        Call Fill_Combo_Unit_Aq()
        Call Fill_Combo_Unit_Vol()
        Call Fill_Combo_Unit_Mass()

        ' An index of 0 means no material has been chosen yet. The first entry of table 1 becomes
        ' the default, and its 42 fields (0 to 41) are copied before Show_Material reads them.
        If iTC_MatIndex = 0 Then
            iTC_MatTableNo = 1
            iTC_MatIndex = 1
            For i As Integer = 0 To 41
                sTC_Mat(i) = sMat(iTC_MatIndex, i)
            Next
        End If

        ' This must run after the default material fields are copied above.
        Call Show_Material()

        Dim NewTab As New TabStopSorter(Me)

        bTechCalc_Start = False

        ' Val only accepts a period as the decimal separator, so commas are replaced first;
        ' without this, "12,5" would read as 12. Empty or non-numeric text also gives 0, which
        ' leaves Copy, Print and Deflection disabled.
        If Val(Replace(Label_Aq_Text.Text, ",", ".")) = 0 Then
            Button_Copy.Enabled = False
            Button_Print.Enabled = False
            Button_DeflectionCalc.Enabled = False
        End If


        Button_Calc.Focus()

    End Sub

    Private Sub Form_SYSALIO_TechnicalCalc_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If bZoomWindow_GFX_Show Then My.Forms.Form_SYSALIO_ZoomWindow_GFX.Close()
        ' The flag is cleared even when no zoom window was open, so it never outlives this form.
        bZoomWindow_GFX_Show = False

    End Sub

End Class
