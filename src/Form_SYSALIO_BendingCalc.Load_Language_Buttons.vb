' Prepares the bending calculator form when it opens and handles its decimal, calculate, exit and
' profile-selection buttons. Load sizes and places the panels and button bar, gives the buttons in
' five panels the same flat colour scheme, then applies the language texts. It then sets the
' profile-selection button from iDefCalc_DataMode, shows the profile and material data, loads the
' stress-case pictures and validates the inputs. The decimal buttons change the shared
' iDefCalc_Dec and then rerun Calc_Bending. The profile button opens the part editor as a dialog
' and reloads the profile data unless the user cancelled.
Imports System.IO.Path
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Partial Public Class Form_SYSALIO_BendingCalc
    Inherits System.Windows.Forms.Form

#Region "Form_Load / Form_Closing"
    Private Sub Form_SYSALIO_BendingCalc_Load(
                  ByVal sender As System.Object,
                  ByVal e As System.EventArgs) Handles MyBase.Load
        ' Element 1 of iASM_Other works as a switch; only when it equals 1 is the form's
        ' AutoScaleMode taken from element 0.
        If iASM_Other(1) = 1 Then
            Me.AutoScaleMode = iASM_Other(0)
        End If

        ' Fixed vertical layout: the info panel starts at y 39, the button bar sits 1 pixel below
        ' it, and the client area ends 44 pixels below the bar. For example, an info panel 500
        ' high puts the bar at 540 and makes the client height 584.
        Panel_Profil_Info.Top = 39
        Panel_Buttonbar.Top = Panel_Profil_Info.Top + Panel_Profil_Info.Height + 1
        Me.ClientSize = New Size(Panel_Profil_Info.Width, Panel_Buttonbar.Top + 44)

        ' Lays out the three bar buttons from the right edge, allowing 116 per button, a 10 pixel
        ' right margin and 6 pixel gaps. With a client width of 800, Exit goes to 674, Print to
        ' 552 and Copy to 430.
        Button_Exit.Left = Me.ClientSize.Width - 116 - 10
        Button_Print.Left = Button_Exit.Left - 116 - 6
        Button_Copy.Left = Button_Print.Left - 116 - 6

        ' The same styling loop runs for each of five panels. Controls lists only direct children,
        ' so a button inside a nested container in a panel keeps its designer style.
        For Each Ctrl As Control In Panel_Beam_Data.Controls
            If TypeOf Ctrl Is Button Then
                CType(Ctrl, Button).BackColor = Button_BG_Color
                CType(Ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(Ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(Ctrl, Button).FlatAppearance.BorderSize = 1
                CType(Ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(Ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each Ctrl As Control In Panel_Mat.Controls
            If TypeOf Ctrl Is Button Then
                CType(Ctrl, Button).BackColor = Button_BG_Color
                CType(Ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(Ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(Ctrl, Button).FlatAppearance.BorderSize = 1
                CType(Ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(Ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each Ctrl As Control In Panel_TypeOfStress.Controls
            If TypeOf Ctrl Is Button Then
                CType(Ctrl, Button).BackColor = Button_BG_Color
                CType(Ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(Ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(Ctrl, Button).FlatAppearance.BorderSize = 1
                CType(Ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(Ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each Ctrl As Control In Panel_Buttonbar.Controls
            If TypeOf Ctrl Is Button Then
                CType(Ctrl, Button).BackColor = Button_BG_Color
                CType(Ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(Ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(Ctrl, Button).FlatAppearance.BorderSize = 1
                CType(Ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(Ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each Ctrl As Control In Panel_Dec.Controls
            If TypeOf Ctrl Is Button Then
                CType(Ctrl, Button).BackColor = Button_BG_Color
                CType(Ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(Ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(Ctrl, Button).FlatAppearance.BorderSize = 1
                CType(Ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(Ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Texts are set before the data is shown, so the data code that follows, such as clearing
        ' Label_Mat_Text, is not overwritten by the language texts.
        Language_Set()

        ' Only data mode 2 disables profile selection; modes 0, 1 and any other value leave it
        ' enabled.
        Select Case iDefCalc_DataMode
            Case 0 ' direct call from PartEdit of an Profile that was just saved
                Button_Select_SFP.Enabled = True
            Case 1 ' Other programm call (after "From Table" has been clicked
                Button_Select_SFP.Enabled = True
            Case 2 ' Other programm call first time (General DataMode)
                Button_Select_SFP.Enabled = False
            Case Else
                Button_Select_SFP.Enabled = True
        End Select

        Call Show_ProfileData()

        Button_ViewMatInfo.Enabled = False


        ' Panel_q and Panel_XPos are moved to Panel_Force's position, so all three share one place
        ' on the form.
        Panel_q.Location = Panel_Force.Location
        Panel_XPos.Location = Panel_Force.Location

        ' A material ID counts as set only when it has more than one character; otherwise the
        ' material label is blanked and the info button stays disabled from the line above.
        If sDefCalc_MatID.Length > 1 Then
            Button_ViewMatInfo.Enabled = True
        Else
            Label_Mat_Text.Text = ""
        End If

        ' The first image that fails to load shows one message and skips all images after it;
        ' images loaded before the failure stay shown. Backslashes are replaced with the platform
        ' separator so the path also resolves where that separator is different.
        Try
            Dim Bitmap_01 As New Bitmap((Application.StartupPath & "\gfx\deflection_calc\dc_01.png").Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox_TypeOfStress_01.Image = Bitmap_01
            Dim Bitmap_02 As New Bitmap((Application.StartupPath & "\gfx\deflection_calc\dc_02.png").Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox_TypeOfStress_02.Image = Bitmap_02
            Dim Bitmap_03 As New Bitmap((Application.StartupPath & "\gfx\deflection_calc\dc_03.png").Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox_TypeOfStress_03.Image = Bitmap_03
            Dim Bitmap_06 As New Bitmap((Application.StartupPath & "\gfx\deflection_calc\dc_06.png").Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox_TypeOfStress_06.Image = Bitmap_06

            Dim Bitmap_12 As New Bitmap((Application.StartupPath & "\gfx\deflection_calc\dc_12.png").Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox_TypeOfStress_12.Image = Bitmap_12
            Dim Bitmap_13 As New Bitmap((Application.StartupPath & "\gfx\deflection_calc\dc_13.png").Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox_TypeOfStress_13.Image = Bitmap_13
            Dim Bitmap_15 As New Bitmap((Application.StartupPath & "\gfx\deflection_calc\dc_15.png").Replace("\", IO.Path.DirectorySeparatorChar))
            PictureBox_TypeOfStress_15.Image = Bitmap_15
        Catch ex As Exception
            MsgBox(sLX_MSG(60, 2), vbExclamation, sLX_MSG(60, 1))
        End Try

        ' Val returns 0 for empty or non-numeric text, so a blank, zero or unparsable
        ' allowed-deflection field is reset to 1000.
        If Val(TextBox_Dzul.Text) = 0 Then
            TextBox_Dzul.Text = "1000"
        End If

        Call Fill_ComboBox_TypeOfStress()
        Call Dec_Manager()

        ' The item height is set after the combo box is filled, making room for each tall
        ' stress-case entry.
        ComboBox_TypeOfStress.ItemHeight = 190


        Call Check_InpValues()

        ' Copy and Print are enabled only when dDefCalc_m_kg is positive, as it stands after
        ' Check_InpValues has run.
        If dDefCalc_m_kg > 0 Then
            Button_Copy.Enabled = True
            Button_Print.Enabled = True
        Else
            Button_Copy.Enabled = False
            Button_Print.Enabled = False
        End If

        Dim TabSorter = New TabStopSorter(Me, Nothing)

        ' Focus goes to Button_Focus so that no input field starts with the caret.
        Button_Focus.Focus()

        ' The twinkle counter is reset on each load, but Timer1 is started only in data mode 0.
        iTwinkleButtonCounter = 0
        If iDefCalc_DataMode = 0 Then
            Timer1.Start()
        End If
    End Sub

    Private Sub Form_SYSALIO_BendingCalc_FormClosing(
                    ByVal sender As Object,
                    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Mode 2 becomes mode 1 on close, so the next time the form opens, profile selection is
        ' enabled.
        If iDefCalc_DataMode = 2 Then iDefCalc_DataMode = 1
    End Sub

#End Region

#Region "Set_Language"
    ''' <summary>
    ''' Takes all captions and tooltips from the global indexed string tables by number; every
    ''' warning icon gets the same tooltip text, entry 72.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)

        Label_Head.Text = sLX_DefCalc(1)
        Label_Head_BeamData.Text = sLX_DefCalc(2)
        Label_HZ.Text = sLX_DefCalc(4)
        Button_Select_SFP.Text = sLX_DefCalc(5)
        Label_Head_Geo.Text = sLX_DefCalc(6)
        RadioButton1.Text = sLX_DefCalc(7)
        RadioButton2.Text = sLX_DefCalc(8)
        Label_kgm.Text = sLX_DefCalc(9)
        Label_Head_Mat.Text = sLX_DefCalc(10)
        Label_Mat.Text = sLX_DefCalc(11)
        Label_EModul.Text = sLX_DefCalc(12)
        Label_SigmaBzul.Text = sLX_DefCalc(13)
        Label_Head_TypeOfStress.Text = sLX_DefCalc(14)
        Label_Length.Text = sLX_DefCalc(15)
        Label_Force.Text = sLX_DefCalc(16)
        Label_q.Text = sLX_DefCalc(17)
        Label_ForcePos.Text = sLX_DefCalc(18)
        Label_XPos.Text = sLX_DefCalc(37)
        Label_Dzul.Text = sLX_DefCalc(41)
        Label_Head_Results.Text = sLX_DefCalc(19)

        Button_Calc.Text = sLX_General(32)
        Button_Exit.Text = sLX_General(38)
        Button_Copy.Text = sLX_General(57)
        ToolTip1.SetToolTip(Button_Copy, sLX_General(58))
        Button_Print.Text = sLX_General(59)
        ToolTip1.SetToolTip(Button_Print, sLX_General(60))

        ToolTip1.SetToolTip(Button_Dec_Plus, sLX_General(33))
        ToolTip1.SetToolTip(Button_Dec_Minus, sLX_General(34))
        ToolTip1.SetToolTip(Label_Dec, sLX_General(35))
        ToolTip1.SetToolTip(Button_ViewMatInfo, sLX_PartEdit(82))

        ToolTip1.SetToolTip(PictureBox_Warning_I, sLX_DefCalc(72))
        ToolTip1.SetToolTip(PictureBox_Warning_W, sLX_DefCalc(72))
        ToolTip1.SetToolTip(PictureBox_Warning_kgm, sLX_DefCalc(72))
        ToolTip1.SetToolTip(PictureBox_Warning_EModul, sLX_DefCalc(72))
        ToolTip1.SetToolTip(PictureBox_Warning_SigmaBzul, sLX_DefCalc(72))
        ToolTip1.SetToolTip(PictureBox_Warning_q, sLX_DefCalc(72))
        ToolTip1.SetToolTip(PictureBox_Warning_XPos, sLX_DefCalc(72))
        ToolTip1.SetToolTip(PictureBox_Warning_Length, sLX_DefCalc(72))
        ToolTip1.SetToolTip(PictureBox_Warning_Force, sLX_DefCalc(72))
        ToolTip1.SetToolTip(PictureBox_Warning_ForcePos, sLX_DefCalc(72))
    End Sub

    ''' <summary>
    ''' Enables the decimal buttons from iDefCalc_Dec: at 0 only plus is enabled, from 1 to 5 both
    ''' are, and at 6 or more only minus is. For example, pressing plus at 5 gives 6 and disables
    ''' plus, which keeps the count from rising further.
    ''' </summary>
    Private Sub Dec_Manager()
        Dim i As Integer
        i = iDefCalc_Dec
        Select Case i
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
        Label_Dec.Text = iDefCalc_Dec.ToString
    End Sub

    Private Sub Button_Dec_Plus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Dec_Plus.Click
        Button_Focus.Focus()
        ' The counter is changed first, then the buttons and label are updated, and then
        ' Calc_Bending runs again so the results follow the new count.
        iDefCalc_Dec = iDefCalc_Dec + 1
        Call Dec_Manager()
        Call Calc_Bending()
    End Sub

    Private Sub Button_Dec_Minus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Dec_Minus.Click
        Button_Focus.Focus()
        iDefCalc_Dec = iDefCalc_Dec - 1
        Call Dec_Manager()
        Call Calc_Bending()
    End Sub

    Private Sub Button_Calc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Calc.Click
        Button_Focus.Focus()
        Call Calc_Bending()
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub

    Private Sub Button_Select_SFP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Select_SFP.Click
        Dim wpl As Point
        Button_Focus.Focus()
        ' Mode 4 and the bDefCalc_CallFromDefCalc flag are set before the dialog opens so the part
        ' editor can tell who called it. The dialog is placed 60 pixels right of and below this
        ' form.
        iPartEditMode = 4
        bDefCalc_CallFromDefCalc = True
        wpl.X = Me.Location.X + 60
        wpl.Y = Me.Location.Y + 60
        frm_sysalio_partedit.Location = wpl
        frm_sysalio_partedit.ShowDialog()
        ' Only a confirmed selection clears the flag, switches to data mode 1 and reloads the
        ' profile. After a cancel, bDefCalc_CallFromDefCalc stays True and the shown data is not
        ' changed.
        If bPartEdit_Canceled = False Then
            bDefCalc_CallFromDefCalc = False
            iDefCalc_DataMode = 1
            Call Show_ProfileData()
        End If
    End Sub
#End Region


End Class
