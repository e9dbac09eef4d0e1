<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_standardprops
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Unit_BasicPrice As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_HZ As System.Windows.Forms.Panel
    Friend WithEvents TextBox_HZ As System.Windows.Forms.TextBox
    Friend WithEvents Label_HZ As System.Windows.Forms.Label
    Friend WithEvents Panel_kgm As System.Windows.Forms.Panel
    Friend WithEvents ULabel_kgm As System.Windows.Forms.Label
    Friend WithEvents TextBox_kgm As System.Windows.Forms.TextBox
    Friend WithEvents Label_kgm As System.Windows.Forms.Label
    Friend WithEvents Panel_BasicPrice As System.Windows.Forms.Panel
    Friend WithEvents ULabel_BasicPrice As System.Windows.Forms.Label
    Friend WithEvents TextBox_BasicPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label_BasicPrice As System.Windows.Forms.Label
    Friend WithEvents Panel_Length As System.Windows.Forms.Panel
    Friend WithEvents ULabel_Length As System.Windows.Forms.Label
    Friend WithEvents TextBox_Length As System.Windows.Forms.TextBox
    Friend WithEvents Label_Length As System.Windows.Forms.Label
    Friend WithEvents Panel_LLmin As System.Windows.Forms.Panel
    Friend WithEvents ULabel_LLmin As System.Windows.Forms.Label
    Friend WithEvents TextBox_LLmin As System.Windows.Forms.TextBox
    Friend WithEvents Label_LLmin As System.Windows.Forms.Label
    Friend WithEvents Panel_CutAdd As System.Windows.Forms.Panel
    Friend WithEvents ULabel_CutAdd As System.Windows.Forms.Label
    Friend WithEvents TextBox_CutAdd As System.Windows.Forms.TextBox
    Friend WithEvents Label_CutAdd As System.Windows.Forms.Label
    Friend WithEvents Panel_EndAdd As System.Windows.Forms.Panel
    Friend WithEvents ULabel_EndAdd As System.Windows.Forms.Label
    Friend WithEvents TextBox_EndAdd As System.Windows.Forms.TextBox
    Friend WithEvents Label_EndAdd As System.Windows.Forms.Label
    Friend WithEvents Panel_ArtikelNr As Panel
    Friend WithEvents TextBox_ArtikelNr As TextBox
    Friend WithEvents Label_ArtikelNr As Label
    Friend WithEvents Panel_Default As Panel
    Friend WithEvents Panel_Project As Panel
    Friend WithEvents Panel_ArtikelNr_P As Panel
    Friend WithEvents TextBox_ArtikelNr_P As TextBox
    Friend WithEvents Label_ArtikelNr_P As Label
    Friend WithEvents Panel_EndAdd_P As Panel
    Friend WithEvents ULabel_EndAdd_P As Label
    Friend WithEvents TextBox_EndAdd_P As TextBox
    Friend WithEvents Label_EndAdd_P As Label
    Friend WithEvents Panel_CutAdd_P As Panel
    Friend WithEvents ULabel_CutAdd_P As Label
    Friend WithEvents TextBox_CutAdd_P As TextBox
    Friend WithEvents Label_CutAdd_P As Label
    Friend WithEvents Panel_LLmin_P As Panel
    Friend WithEvents ULabel_LLmin_P As Label
    Friend WithEvents TextBox_LLmin_P As TextBox
    Friend WithEvents Label_LLmin_P As Label
    Friend WithEvents Panel_Length_P As Panel
    Friend WithEvents ULabel_Length_P As Label
    Friend WithEvents TextBox_Length_P As TextBox
    Friend WithEvents Label_Length_P As Label
    Friend WithEvents Panel_BasicPrice_P As Panel
    Friend WithEvents ULabel_BasicPrice_P As Label
    Friend WithEvents TextBox_BasicPrice_P As TextBox
    Friend WithEvents Label_BasicPrice_P As Label
    Friend WithEvents Panel_kgm_P As Panel
    Friend WithEvents ULabel_kgm_P As Label
    Friend WithEvents TextBox_kgm_P As TextBox
    Friend WithEvents Label_kgm_P As Label
    Friend WithEvents Panel_HZ_P As Panel
    Friend WithEvents TextBox_HZ_P As TextBox
    Friend WithEvents Label_HZ_P As Label
    Friend WithEvents ComboBox_Unit_BasicPrice_P As ComboBox
    Friend WithEvents Panel_Head_Default As Panel
    Friend WithEvents Label_Default As Label
    Friend WithEvents Panel_Head_Project As Panel
    Friend WithEvents Label_Project As Label
    Friend WithEvents Panel_Choice As Panel
    Friend WithEvents Panel_Equate_D_P As Panel
    Friend WithEvents Button_Equate_D_P As Button
    Friend WithEvents Panel_Equate_P_D As Panel
    Friend WithEvents Button_Equate_P_D As Button
    Friend WithEvents RadioButton_Default As RadioButton
    Friend WithEvents RadioButton_Project As RadioButton
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Button_Combo_Unit_BasicPrice As Button
    Friend WithEvents Button_Combo_Unit_BasicPrice_P As Button
    Friend WithEvents Button_Focus As Button
    Friend WithEvents PictureBox_CutAdd As PictureBox
    Friend WithEvents PictureBox_CutAdd_2 As PictureBox
    Friend WithEvents PictureBox_EndAdd As PictureBox
    Friend WithEvents PictureBox_EndAdd_2 As PictureBox
    Friend WithEvents PictureBox_Info_LLmin As PictureBox
    Friend WithEvents PictureBox_Info_LLmin_2 As PictureBox
    Friend WithEvents Panel_ClampAdd As Panel
    Friend WithEvents PictureBox_ClampAdd As PictureBox
    Friend WithEvents ULabel_ClampAdd As Label
    Friend WithEvents TextBox_ClampAdd As TextBox
    Friend WithEvents Label_ClampAdd As Label
    Friend WithEvents Panel_ClampAdd_P As Panel
    Friend WithEvents PictureBox_ClampAdd_2 As PictureBox
    Friend WithEvents ULabel_ClampAdd_P As Label
    Friend WithEvents TextBox_ClampAdd_P As TextBox
    Friend WithEvents Label_ClampAdd_P As Label
End Class
