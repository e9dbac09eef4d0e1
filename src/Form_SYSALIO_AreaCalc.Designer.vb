<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_SYSALIO_AreaCalc
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel_Head As Panel
    Friend WithEvents Label_Head As Label
    Friend WithEvents Panel_HeadIcon As Panel
    Friend WithEvents Panel_Buttonbar As Panel
    Friend WithEvents Panel_Dec As Panel
    Friend WithEvents Label_Dec As Label
    Friend WithEvents Button_Dec_Minus As Button
    Friend WithEvents Button_Dec_Plus As Button
    Friend WithEvents Button_Calc As Button
    Friend WithEvents Button_Exit As Button
    Friend WithEvents Panel_AreaCalc As Panel
    Friend WithEvents Button_Focus As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Panel_AreaSelection As Panel
    Friend WithEvents RadioButton_Standard_Area As RadioButton
    Friend WithEvents RadioButton_Area16 As RadioButton
    Friend WithEvents RadioButton_Area15 As RadioButton
    Friend WithEvents RadioButton_Area14 As RadioButton
    Friend WithEvents RadioButton_Area13 As RadioButton
    Friend WithEvents RadioButton_Area12 As RadioButton
    Friend WithEvents RadioButton_Area11 As RadioButton
    Friend WithEvents RadioButton_Area10 As RadioButton
    Friend WithEvents RadioButton_Area9 As RadioButton
    Friend WithEvents RadioButton_Area8 As RadioButton
    Friend WithEvents RadioButton_Area7 As RadioButton
    Friend WithEvents RadioButton_Area6 As RadioButton
    Friend WithEvents RadioButton_Area5 As RadioButton
    Friend WithEvents RadioButton_Area4 As RadioButton
    Friend WithEvents RadioButton_Area3 As RadioButton
    Friend WithEvents RadioButton_Area2 As RadioButton
    Friend WithEvents RadioButton_Area1 As RadioButton
    Friend WithEvents Panel_PictureBox_GFX As Panel
    Friend WithEvents PictureBox_GFX As PictureBox
    Friend WithEvents Panel_InputValues As Panel
    Friend WithEvents Panel_Inp1 As Panel
    Friend WithEvents ULabel_Inp1 As Label
    Friend WithEvents TextBox_Inp1 As TextBox
    Friend WithEvents Label_Text_Inp1 As Label
    Friend WithEvents Panel_Inp4 As Panel
    Friend WithEvents ULabel_Inp4 As Label
    Friend WithEvents TextBox_Inp4 As TextBox
    Friend WithEvents Label_Text_Inp4 As Label
    Friend WithEvents Panel_Inp3 As Panel
    Friend WithEvents ULabel_Inp3 As Label
    Friend WithEvents TextBox_Inp3 As TextBox
    Friend WithEvents Label_Text_Inp3 As Label
    Friend WithEvents Panel_Inp2 As Panel
    Friend WithEvents ULabel_Inp2 As Label
    Friend WithEvents TextBox_Inp2 As TextBox
    Friend WithEvents Label_Text_Inp2 As Label
    Friend WithEvents Label_Head_AreaCalc As Label
    Friend WithEvents Panel_Anz As Panel
    Friend WithEvents TextBox_Anz As TextBox
    Friend WithEvents Label_Anz_Text As Label
    Friend WithEvents Label_Head_Input As Label
    Friend WithEvents Panel_Results As Panel
    Friend WithEvents Panel_Area_Results As Panel
    Friend WithEvents Button_Combo_Unit_Ages As Button
    Friend WithEvents Button_Combo_Unit_A As Button
    Friend WithEvents Panel_Ages As Panel
    Friend WithEvents Label_Ages_Text As Label
    Friend WithEvents ULabel_Ages As Label
    Friend WithEvents Label_Ages As Label
    Friend WithEvents Panel_A As Panel
    Friend WithEvents Label_A_Text As Label
    Friend WithEvents ULabel_A As Label
    Friend WithEvents Label_A As Label
    Friend WithEvents ComboBox_Unit_A As ComboBox
    Friend WithEvents ComboBox_Unit_Ages As ComboBox
    Friend WithEvents DataGridView_Results As DataGridView
    Friend WithEvents Button_Combo_Unit_L As Button
    Friend WithEvents Panel_BaseUnit As Panel
    Friend WithEvents Label_BaseUnit_L As Label
    Friend WithEvents Label_BaseUnit_L_Text As Label
    Friend WithEvents ComboBox_Unit_L As ComboBox
    Friend WithEvents RadioButton_Area22 As RadioButton
    Friend WithEvents RadioButton_Area21 As RadioButton
    Friend WithEvents RadioButton_Area20 As RadioButton
    Friend WithEvents RadioButton_Area19 As RadioButton
    Friend WithEvents RadioButton_Area18 As RadioButton
    Friend WithEvents RadioButton_Area17 As RadioButton
    Friend WithEvents RadioButton_Area23 As RadioButton
    Friend WithEvents RadioButton_Area24 As RadioButton
    Friend WithEvents Panel_Head_AreaCalc_Bottom As Label
    Friend WithEvents Label_Head_Results As Label
    Friend WithEvents Button_ZoomWindow_GFX As Button
    Friend WithEvents RadioButton_Area31 As RadioButton
    Friend WithEvents RadioButton_Area29 As RadioButton
    Friend WithEvents RadioButton_Area28 As RadioButton
    Friend WithEvents RadioButton_Area30 As RadioButton
    Friend WithEvents RadioButton_Area27 As RadioButton
    Friend WithEvents RadioButton_Area26 As RadioButton
    Friend WithEvents RadioButton_Area25 As RadioButton
    Friend WithEvents Button_Copy As Button
    Friend WithEvents Button_Print As Button
End Class
