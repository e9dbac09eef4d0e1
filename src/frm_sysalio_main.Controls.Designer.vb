Partial Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Import As System.Windows.Forms.Button
    Friend WithEvents Label_Div_TB_PartsList_Sub3 As System.Windows.Forms.Label
    Friend WithEvents Label_TB_PartsList_Sub3 As System.Windows.Forms.Label
    Friend WithEvents Panel_TB_PartsList_Sub4 As System.Windows.Forms.Panel
    Friend WithEvents Button_AS_ProjectData As System.Windows.Forms.Button
    Friend WithEvents Button_AS_Import As System.Windows.Forms.Button
    Friend WithEvents Label_Div_TB_PartsList_Sub4 As System.Windows.Forms.Label
    Friend WithEvents Label_TB_PartsList_Sub4 As System.Windows.Forms.Label
    Friend WithEvents Button_SelectEdition As System.Windows.Forms.Button
    Friend WithEvents Button_HP_calnovia As System.Windows.Forms.Button
    Friend WithEvents Label_W_Expand As System.Windows.Forms.Label
    Friend WithEvents ComboBox_W_Pos As System.Windows.Forms.ComboBox
    Friend WithEvents Label_W_Pos As System.Windows.Forms.Label
    Friend WithEvents Button_DeflectionCalc As System.Windows.Forms.Button
    Friend WithEvents Button_AreaCalc As System.Windows.Forms.Button
    Friend WithEvents Panel_ClampAdd As System.Windows.Forms.Panel
    Friend WithEvents Label_ClampAdd_Text As System.Windows.Forms.Label
    Friend WithEvents ULabel_ClampAdd As System.Windows.Forms.Label
    Friend WithEvents Label_ClampAdd As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Warning_Clamping As System.Windows.Forms.PictureBox
    Friend WithEvents Button_TechnicalCalc As System.Windows.Forms.Button

End Class
