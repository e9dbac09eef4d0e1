<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_viewprops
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
    Friend WithEvents Panel_Props As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Info As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Copy As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Print As System.Windows.Forms.Label
    Friend WithEvents Panel_RB As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Logo As System.Windows.Forms.Panel
    Friend WithEvents Button_SetLogoPath As System.Windows.Forms.Button
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label_LogoFileName As System.Windows.Forms.Label
    Friend WithEvents CheckBoxU7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU6 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxU5 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Format As System.Windows.Forms.Panel
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox_Warning As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip4 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_GFX As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonGFX2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonGFX1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonGFX0 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_ShowSum As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_ShowSum As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_PDF_ShowButton As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_PDF_ShowButton As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_PDF As System.Windows.Forms.PictureBox
    Friend WithEvents Button_CA1_2 As System.Windows.Forms.Button
    Friend WithEvents Button_CA1_1 As System.Windows.Forms.Button
    Friend WithEvents Button_CA1_0 As System.Windows.Forms.Button
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Label_Div1 As System.Windows.Forms.Label
    Friend WithEvents Label_Div2 As System.Windows.Forms.Label
    Friend WithEvents Button_ResetLogo As System.Windows.Forms.Button
    Friend WithEvents Panel_CLB_Sum As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_CLB_Single As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_CLB_Sum As System.Windows.Forms.RadioButton
    Friend WithEvents Button_CW15_0 As System.Windows.Forms.Button
    Friend WithEvents Button_CW15_1 As System.Windows.Forms.Button
    Friend WithEvents Panel_CopyAddInfo As System.Windows.Forms.Panel
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_mE_mG As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_mE_mG As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxU_mE_mG As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_mE_mG As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_VE_VG As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_VE_VG As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxU_VE_VG As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_VE_VG As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Ao_AoG As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_Ao_AoG As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxU_Ao_AoG As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Ao_AoG As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_Unit_Ao As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Combo_Unit_Ao As System.Windows.Forms.Button
    Friend WithEvents ULabel_Ao As System.Windows.Forms.Label
    Friend WithEvents Button_Combo_Unit_V As System.Windows.Forms.Button
    Friend WithEvents ULabel_V As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Unit_V As System.Windows.Forms.ComboBox
    Friend WithEvents Button_DataStructure As System.Windows.Forms.Button
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_BarView As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_BarView2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_BarView1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox_BarView As System.Windows.Forms.PictureBox
    Friend WithEvents Label_BarView_Head As System.Windows.Forms.Label
    Friend WithEvents Label_Div3 As System.Windows.Forms.Label
End Class
