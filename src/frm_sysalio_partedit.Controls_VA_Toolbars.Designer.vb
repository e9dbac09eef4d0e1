Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButtonVA16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVA23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_TB_MaterialGroup As System.Windows.Forms.Panel
    Friend WithEvents Button_Brass As System.Windows.Forms.Button
    Friend WithEvents Label_TB_MaterialGroup As System.Windows.Forms.Label
    Friend WithEvents Button_Alu As System.Windows.Forms.Button
    Friend WithEvents Button_Stainless As System.Windows.Forms.Button
    Friend WithEvents Button_Steel As System.Windows.Forms.Button
    Friend WithEvents Button_User As System.Windows.Forms.Button
    Friend WithEvents Panel_TB_Filter As System.Windows.Forms.Panel
    Friend WithEvents Label_TB_Filter As System.Windows.Forms.Label
    Friend WithEvents Button_ShowDisabledData As System.Windows.Forms.Button
    Friend WithEvents Button_ShowFavsOnly As System.Windows.Forms.Button
    Friend WithEvents Panel_TB_View As System.Windows.Forms.Panel
    Friend WithEvents Label_TB_View As System.Windows.Forms.Label
    Friend WithEvents Button_ShowTechnicalValues As System.Windows.Forms.Button
    Friend WithEvents Button_ShowProperties As System.Windows.Forms.Button
    Friend WithEvents DataGridView_Properties As System.Windows.Forms.DataGridView
    Friend WithEvents Panel_Editor As System.Windows.Forms.Panel
    Friend WithEvents Label_TB_Editor As System.Windows.Forms.Label
    Friend WithEvents Button_Editor As System.Windows.Forms.Button
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Panel_Alu As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_Standard_Alu As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAlu30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAlu28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAlu26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAlu22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAlu32 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAlu31 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAlu29 As System.Windows.Forms.RadioButton

End Class
