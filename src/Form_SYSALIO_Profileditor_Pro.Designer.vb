<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SYSALIO_Profileditor_Pro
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
    Friend WithEvents Panel_Editor As System.Windows.Forms.Panel
    Friend WithEvents Button_Combo_CurrencyBaseUnit As System.Windows.Forms.Button
    Friend WithEvents Button_Combo_Unit_BasicPrice As System.Windows.Forms.Button
    Friend WithEvents Button_EquateMass As System.Windows.Forms.Button
    Friend WithEvents Panel_CurrencyUnit As System.Windows.Forms.Panel
    Friend WithEvents Label_CurrencyUnit_Text As System.Windows.Forms.Label
    Friend WithEvents Label_CurrencyUnit As System.Windows.Forms.Label
    Friend WithEvents ComboBox_CurrencyBaseUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_KGM As System.Windows.Forms.Panel
    Friend WithEvents TextBox_KGM As System.Windows.Forms.TextBox
    Friend WithEvents Label_KGM_Text As System.Windows.Forms.Label
    Friend WithEvents ULabel_KGM As System.Windows.Forms.Label
    Friend WithEvents Label_KGM As System.Windows.Forms.Label
    Friend WithEvents Panel_HGW As System.Windows.Forms.Panel
    Friend WithEvents ULabel_HGW As System.Windows.Forms.Label
    Friend WithEvents TextBox_HGW As System.Windows.Forms.TextBox
    Friend WithEvents Label_HGW As System.Windows.Forms.Label
    Friend WithEvents Panel_Date As System.Windows.Forms.Panel
    Friend WithEvents Label_Date_Text As System.Windows.Forms.Label
    Friend WithEvents Label_Date As System.Windows.Forms.Label
    Friend WithEvents Panel_Bem As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Bem As System.Windows.Forms.TextBox
    Friend WithEvents Label_Bem As System.Windows.Forms.Label
    Friend WithEvents Panel_BasicPrice As System.Windows.Forms.Panel
    Friend WithEvents ULabel_BasicPrice As System.Windows.Forms.Label
    Friend WithEvents TextBox_BasicPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label_BasicPrice As System.Windows.Forms.Label
    Friend WithEvents Panel_Supplier As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Supplier As System.Windows.Forms.TextBox
    Friend WithEvents Label_Supplier As System.Windows.Forms.Label
    Friend WithEvents PictureBox_GFX As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox_Unit_BasicPrice As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_AuswahlInfo As System.Windows.Forms.Panel
    Friend WithEvents Label_AuswahlInfo_Bottom As System.Windows.Forms.Label
    Friend WithEvents Label_AdvancedInfo As System.Windows.Forms.Label
    Friend WithEvents Panel_ArtikelNr As System.Windows.Forms.Panel
    Friend WithEvents TextBox_ArtikelNr As System.Windows.Forms.TextBox
    Friend WithEvents Label_ArtikelNr As System.Windows.Forms.Label
    Friend WithEvents Panel_HZ As System.Windows.Forms.Panel
    Friend WithEvents Label_HZ_Text As System.Windows.Forms.Label
    Friend WithEvents Label_HZ As System.Windows.Forms.Label
    Friend WithEvents Panel_LL As System.Windows.Forms.Panel
    Friend WithEvents Panel_LL_User As System.Windows.Forms.Panel
    Friend WithEvents ULabel_LL_User As System.Windows.Forms.Label
    Friend WithEvents TextBox_LL_User As System.Windows.Forms.TextBox
    Friend WithEvents Label_LL_User As System.Windows.Forms.Label
    Friend WithEvents Panel_LLmin As System.Windows.Forms.Panel
    Friend WithEvents ULabel_LLmin As System.Windows.Forms.Label
    Friend WithEvents TextBox_LLmin As System.Windows.Forms.TextBox
    Friend WithEvents Label_LLmin As System.Windows.Forms.Label
    Friend WithEvents Panel_CutAdd As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_CutAdd As System.Windows.Forms.PictureBox
    Friend WithEvents ULabel_CutAdd As System.Windows.Forms.Label
    Friend WithEvents TextBox_CutAdd As System.Windows.Forms.TextBox
    Friend WithEvents Label_CutAdd As System.Windows.Forms.Label
    Friend WithEvents Panel_EndAdd As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_EndAdd As System.Windows.Forms.PictureBox
    Friend WithEvents ULabel_EndAdd As System.Windows.Forms.Label
    Friend WithEvents TextBox_EndAdd As System.Windows.Forms.TextBox
    Friend WithEvents Label_EndAdd As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Label_SW As System.Windows.Forms.Label
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents CheckBox_LL_User As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_12000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_6000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_3000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_1000 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridView_Info As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox_Info_LLmin As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Length_Available As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Equate_LL As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Combo_Equate_LL As System.Windows.Forms.Button
    Friend WithEvents Panel_Equate_LL As System.Windows.Forms.Panel
    Friend WithEvents Label_Equate_LL_Text As System.Windows.Forms.Label
    Friend WithEvents Label_Equate_LL As System.Windows.Forms.Label
    Friend WithEvents Panel_ClampAdd As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_ClampAdd As System.Windows.Forms.PictureBox
    Friend WithEvents ULabel_ClampAdd As System.Windows.Forms.Label
    Friend WithEvents TextBox_ClampAdd As System.Windows.Forms.TextBox
    Friend WithEvents Label_ClampAdd As System.Windows.Forms.Label
    Friend WithEvents PictureBox_CutAdd_global As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_ClampAdd_global As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_EndAdd_global As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox_LL_18000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_15000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_5000 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_Warning_Option As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox_LL_4000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_10000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_8000 As System.Windows.Forms.CheckBox
End Class
