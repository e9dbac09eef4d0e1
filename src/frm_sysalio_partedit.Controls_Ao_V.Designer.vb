Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    Friend WithEvents ULabel_V As System.Windows.Forms.Label
    Friend WithEvents Label_EV As System.Windows.Forms.Label
    Friend WithEvents Panel_Ao As System.Windows.Forms.Panel
    Friend WithEvents Label_Ao As System.Windows.Forms.Label
    Friend WithEvents ULabel_Ao As System.Windows.Forms.Label
    Friend WithEvents Label_EAo As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Unit_Ao As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Unit_V As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Combo_Unit_V As System.Windows.Forms.Button
    Friend WithEvents Button_Combo_Unit_Ao As System.Windows.Forms.Button
    Friend WithEvents PictureBox_Warning_Alpha As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Warning_Beta As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton_G17 As System.Windows.Forms.RadioButton
    Friend WithEvents Button_ZoomWindow_GFX As System.Windows.Forms.Button
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox_Properties As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButtonBrass18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonBrass17 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox_Info_CL As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip_Info_CL As System.Windows.Forms.ToolTip
    Friend WithEvents Button_Copy As System.Windows.Forms.Button
    Friend WithEvents Button_Print As System.Windows.Forms.Button
    Friend WithEvents Label_HZ_Text_Original As System.Windows.Forms.Label
    Friend WithEvents Label_AuswahlText_Original As System.Windows.Forms.Label
    Friend WithEvents Button_ShortDesignation As System.Windows.Forms.Button
    Friend WithEvents Button_DeflectionCalc As System.Windows.Forms.Button
End Class
