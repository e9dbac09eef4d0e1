<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
    Friend WithEvents Button_Focus As Button
    Friend WithEvents Panel_TC As Panel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label_Head_Input As Label
    Friend WithEvents Panel_Templates As Panel
    Friend WithEvents Button_Combo_Templates As Button
    Friend WithEvents Label_Templates_Text As Label
    Friend WithEvents Label_Templates As Label
    Friend WithEvents ComboBox_Templates As ComboBox
    Friend WithEvents Panel_PictureBox_GFX As Panel
    Friend WithEvents Button_ZoomWindow_GFX As Button
    Friend WithEvents PictureBox_GFX As PictureBox
    Friend WithEvents Panel_Dim7 As Panel
    Friend WithEvents ULabel_Dim7 As Label
    Friend WithEvents TextBox_Dim7 As TextBox
    Friend WithEvents Label_Dim7 As Label
    Friend WithEvents Panel_Dim6 As Panel
    Friend WithEvents ULabel_Dim6 As Label
    Friend WithEvents TextBox_Dim6 As TextBox
    Friend WithEvents Label_Dim6 As Label
    Friend WithEvents Panel_Dim5 As Panel
    Friend WithEvents ULabel_Dim5 As Label
    Friend WithEvents TextBox_Dim5 As TextBox
    Friend WithEvents Label_Dim5 As Label
    Friend WithEvents Panel_Dim4 As Panel
    Friend WithEvents ULabel_Dim4 As Label
    Friend WithEvents TextBox_Dim4 As TextBox
    Friend WithEvents Label_Dim4 As Label
    Friend WithEvents Panel_Dim3 As Panel
    Friend WithEvents ULabel_Dim3 As Label
    Friend WithEvents TextBox_Dim3 As TextBox
    Friend WithEvents Label_Dim3 As Label
    Friend WithEvents Panel_Dim2 As Panel
    Friend WithEvents ULabel_Dim2 As Label
    Friend WithEvents TextBox_Dim2 As TextBox
    Friend WithEvents Label_Dim2 As Label
    Friend WithEvents Panel_Dim1 As Panel
    Friend WithEvents ULabel_Dim1 As Label
    Friend WithEvents TextBox_Dim1 As TextBox
    Friend WithEvents Label_Dim1 As Label
    Friend WithEvents Panel_Material As Panel
    Friend WithEvents Panel_Rho As Panel
    Friend WithEvents ULabel_Rho As Label
    Friend WithEvents Label_Rho As Label
    Friend WithEvents Button_Select_Material As Button
    Friend WithEvents Panel_Mat As Panel
    Friend WithEvents Label_Mat_Text As Label
    Friend WithEvents Label_Mat As Label
    Friend WithEvents Label_Head_Material As Label
    Friend WithEvents Label_Rho_Text As Label
    Friend WithEvents Label_Div1 As Label
    Friend WithEvents Panel_Results As Panel
    Friend WithEvents Label_Head_Results As Label
    Friend WithEvents Button_Combo_Unit_Aq As Button
    Friend WithEvents Panel_Aq As Panel
    Friend WithEvents Label_Aq_Text As Label
    Friend WithEvents ULabel_Aq As Label
    Friend WithEvents Label_Aq As Label
    Friend WithEvents ComboBox_Unit_Aq As ComboBox
    Friend WithEvents Panel_Mass As Panel
    Friend WithEvents Label_Mass_Text As Label
    Friend WithEvents ULabel_Mass As Label
    Friend WithEvents Label_Mass As Label
    Friend WithEvents Button_Combo_Unit_Mass As Button
    Friend WithEvents ComboBox_Unit_Mass As ComboBox
    Friend WithEvents Panel_Vol As Panel
    Friend WithEvents Label_Vol_Text As Label
    Friend WithEvents ULabel_Vol As Label
    Friend WithEvents Label_Vol As Label
    Friend WithEvents Button_Combo_Unit_Vol As Button
    Friend WithEvents ComboBox_Unit_Vol As ComboBox
    Friend WithEvents Panel_Aoa As Panel
    Friend WithEvents Label_Aoa_Text As Label
    Friend WithEvents ULabel_Aoa As Label
    Friend WithEvents Label_Aoa As Label
    Friend WithEvents Button_Combo_Unit_Aoa As Button
    Friend WithEvents ComboBox_Unit_Aoa As ComboBox
    Friend WithEvents Label_Div2 As Label
    Friend WithEvents Panel_Results2 As Panel
    Friend WithEvents Label_Head_Results2 As Label
    Friend WithEvents DataGridView_Results As DataGridView
    Friend WithEvents Button_Copy As Button
    Friend WithEvents Button_Print As Button
    Friend WithEvents PictureBox_Info_Aoa As PictureBox
    Friend WithEvents Button_DeflectionCalc As Button
End Class
