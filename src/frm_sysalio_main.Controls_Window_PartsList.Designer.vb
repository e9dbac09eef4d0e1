Partial Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel_TB_Settings As System.Windows.Forms.Panel
    Friend WithEvents Panel_TB_CutList As System.Windows.Forms.Panel
    Friend WithEvents Panel_TB_PartsList As System.Windows.Forms.Panel
    Friend WithEvents Panel_Top As System.Windows.Forms.Panel
    Friend WithEvents Label_W_End As System.Windows.Forms.Label
    Friend WithEvents Label_W_Min As System.Windows.Forms.Label
    Friend WithEvents Label_W_Max As System.Windows.Forms.Label
    Friend WithEvents Label_Top As System.Windows.Forms.Label
    Friend WithEvents Panel_TB_PartsList_Sub2 As System.Windows.Forms.Panel
    Friend WithEvents Button_RecDel As System.Windows.Forms.Button
    Friend WithEvents Button_RecEdit As System.Windows.Forms.Button
    Friend WithEvents Label_TB_PartsList_Sub2 As System.Windows.Forms.Label
    Friend WithEvents Button_RecCopy As System.Windows.Forms.Button
    Friend WithEvents Button_RecAdd As System.Windows.Forms.Button
    Friend WithEvents Panel_TB_PartsList_Sub1 As System.Windows.Forms.Panel
    Friend WithEvents Button_NewProject As System.Windows.Forms.Button
    Friend WithEvents Button_OpenFile As System.Windows.Forms.Button
    Friend WithEvents Label_TB_PartsList_Sub1 As System.Windows.Forms.Label
    Friend WithEvents Button_SaveFile As System.Windows.Forms.Button
    Friend WithEvents Panel_TB_PartsList_SubEnd As System.Windows.Forms.Panel
    Friend WithEvents Panel_SB As System.Windows.Forms.Panel
    Friend WithEvents Panel_TB_Top As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label_SB_DateTime As System.Windows.Forms.Label
    Friend WithEvents ToolTip_Label_Window As System.Windows.Forms.ToolTip
    Friend WithEvents Label_SB_PL_PosAnz As System.Windows.Forms.Label
    Friend WithEvents Label_SB_TotalCuts As System.Windows.Forms.Label
    Friend WithEvents Panel_DataGridView_PartList As System.Windows.Forms.Panel
    Friend WithEvents DataGridView_PartList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel_Icon As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_PartsList As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_CutList As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Settings As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button_SaveFileAs As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Recent4 As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Recent4 As Button
    Friend WithEvents Button_Copy_PartsList As Button
    Friend WithEvents Button_ProjectDescription As Button
    Friend WithEvents picEmpty As PictureBox
End Class
