' Sets the form's captions and tooltips from indexed language string arrays, and handles the
' buttons for decimal places, calculate and exit. The plus and minus buttons change iTechCalc_Dec,
' then Dec_Manager sets which of them is enabled and shows the count, and only after that does
' Calc_Technical recalculate.
Option Strict On

Imports System.Windows.Forms
Imports Microsoft.win32
Imports System.Security.Permissions

Partial Public Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each text is read by a fixed index from sLX_General, sLX_TechCalc or sLX_PartEdit, so every
    ''' index used here must exist in its array.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        Label_Head.Text = sLX_TechCalc(1)
        Label_Head_Input.Text = sLX_TechCalc(2)
        Label_Templates.Text = sLX_TechCalc(3)
        Label_Dim7.Text = sLX_TechCalc(4)
        Label_Head_Material.Text = sLX_TechCalc(5)
        Button_Select_Material.Text = sLX_TechCalc(6)
        Label_Mat.Text = sLX_TechCalc(7)
        Label_Rho.Text = sLX_TechCalc(8)
        Label_Head_Results.Text = sLX_TechCalc(9)
        Label_Aq.Text = sLX_TechCalc(10)
        Label_Aoa.Text = sLX_TechCalc(11)
        Label_Vol.Text = sLX_TechCalc(12)
        Label_Mass.Text = sLX_TechCalc(13)
        ' The Aoa info icon's tooltip joins two entries with a line break.
        ToolTip1.SetToolTip(PictureBox_Info_Aoa, sLX_TechCalc(17) & vbNewLine & sLX_TechCalc(18))
        Label_Head_Results2.Text = sLX_TechCalc(14)
        Button_Calc.Text = sLX_General(32)
        Button_Exit.Text = sLX_General(38)
        Button_Copy.Text = sLX_General(57)
        ToolTip1.SetToolTip(Button_Copy, sLX_General(58))
        Button_Print.Text = sLX_General(59)
        ToolTip1.SetToolTip(Button_Print, sLX_General(60))
        Button_DeflectionCalc.Text = sLX_TechCalc(19)
        ToolTip1.SetToolTip(Button_DeflectionCalc, sLX_TechCalc(20))
        ToolTip1.SetToolTip(Button_Dec_Plus, sLX_General(33))
        ToolTip1.SetToolTip(Button_Dec_Minus, sLX_General(34))
        ToolTip1.SetToolTip(Label_Dec, sLX_General(35))
        ToolTip1.SetToolTip(Button_ZoomWindow_GFX, sLX_PartEdit(95))

    End Sub

    ''' <summary>
    ''' Keeps the count within 0 to 6 through the buttons. At 0 minus is disabled, and at 6 or more
    ''' plus is disabled. For example, pressing plus at 5 gives 6, which falls into Case Else and
    ''' disables plus.
    ''' </summary>
    Private Sub Dec_Manager()
        Select Case iTechCalc_Dec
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
        Label_Dec.Text = iTechCalc_Dec.ToString
    End Sub

    Private Sub Button_Dec_Plus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Plus.Click
        ' Focus moves off the clicked button before Dec_Manager may disable it.
        Button_Focus.Focus()
        iTechCalc_Dec += 1
        Dec_Manager()
        ' The new decimal count is set before the recalculation runs.
        Calc_Technical()
    End Sub

    Private Sub Button_Dec_Minus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Minus.Click
        Button_Focus.Focus()
        iTechCalc_Dec -= 1
        Dec_Manager()
        Calc_Technical()
    End Sub

    Private Sub Button_Calc_Click(sender As Object, e As EventArgs) Handles Button_Calc.Click
        Button_Focus.Focus()
        ' Recalculates without changing the decimal count.
        Calc_Technical()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub


End Class
