Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form


    Friend WithEvents RadioButtonCus10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus39 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus35 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus33 As System.Windows.Forms.RadioButton
    Friend WithEvents Button_ViewMatInfo As System.Windows.Forms.Button
    Friend WithEvents Button_PDF As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Label_Div_Mass As System.Windows.Forms.Label
    Friend WithEvents Button_Combo_Mat As System.Windows.Forms.Button
    Friend WithEvents Button_Combo_Auswahl As System.Windows.Forms.Button
    Friend WithEvents Button_Combo_Unit_EPrice As System.Windows.Forms.Button
    Friend WithEvents Panel_HAuswahl_Info_Bottom As System.Windows.Forms.Label
    Friend WithEvents Panel_PictureBox_GFX As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_GFX As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_MiterCut_Bottom As System.Windows.Forms.Label
    Friend WithEvents Label_AuswahlInfo_Bottom As System.Windows.Forms.Label
    Friend WithEvents Panel_Tol_Option As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonTol3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTol2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTol1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Tol_Class As System.Windows.Forms.Panel
    Friend WithEvents Button_Combo_TolClass As System.Windows.Forms.Button
    Friend WithEvents Label_Dim_TolClass As System.Windows.Forms.Label
    Friend WithEvents ComboBox_TolClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Tol_Class As System.Windows.Forms.Label
    Friend WithEvents Label_Length_Tol As System.Windows.Forms.Label
    Friend WithEvents ULabel_Length As System.Windows.Forms.Label
    Friend WithEvents Panel_Tol_manuell As System.Windows.Forms.Panel
    Friend WithEvents Label_Div1 As System.Windows.Forms.Label
    Friend WithEvents ULabel_Length_Tol As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Disabled2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Empty As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Ao_V As System.Windows.Forms.Panel
    Friend WithEvents Panel_V As System.Windows.Forms.Panel
    Friend WithEvents Label_V As System.Windows.Forms.Label
End Class
