Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel_PartEdit = New System.Windows.Forms.Panel()
        Me.PictureBox_Properties = New System.Windows.Forms.PictureBox()
        Me.Panel_Ao_V = New System.Windows.Forms.Panel()
        Me.Button_Combo_Unit_V = New System.Windows.Forms.Button()
        Me.Button_Combo_Unit_Ao = New System.Windows.Forms.Button()
        Me.Panel_V = New System.Windows.Forms.Panel()
        Me.Label_V = New System.Windows.Forms.Label()
        Me.ULabel_V = New System.Windows.Forms.Label()
        Me.Label_EV = New System.Windows.Forms.Label()
        Me.Panel_Ao = New System.Windows.Forms.Panel()
        Me.Label_Ao = New System.Windows.Forms.Label()
        Me.ULabel_Ao = New System.Windows.Forms.Label()
        Me.Label_EAo = New System.Windows.Forms.Label()
        Me.ComboBox_Unit_Ao = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Unit_V = New System.Windows.Forms.ComboBox()
        Me.PictureBox_Disabled2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Empty = New System.Windows.Forms.PictureBox()
        Me.Label_Div1 = New System.Windows.Forms.Label()
        Me.Panel_PictureBox_GFX = New System.Windows.Forms.Panel()
        Me.Button_ZoomWindow_GFX = New System.Windows.Forms.Button()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.Button_PDF = New System.Windows.Forms.Button()
        Me.Panel_Custom = New System.Windows.Forms.Panel()
        Me.RadioButtonCus40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Standard_Cus = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus39 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus38 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus37 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus36 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus35 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus34 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus33 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus30 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus28 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus26 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus22 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus32 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus31 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus29 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus27 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus24 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus25 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus23 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus21 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus20 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus19 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus18 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus17 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus16 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus15 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus14 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus13 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus12 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus11 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus10 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus9 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus8 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus7 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus6 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCus1 = New System.Windows.Forms.RadioButton()
        Me.Panel_Brass = New System.Windows.Forms.Panel()
        Me.RadioButtonBrass18 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Standard_Brass = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass16 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass15 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass14 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass13 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass12 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass11 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass10 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass9 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass8 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass7 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass6 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonBrass1 = New System.Windows.Forms.RadioButton()
        Me.Panel_Alu = New System.Windows.Forms.Panel()
        Me.RadioButton_Standard_Alu = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu30 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu28 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu26 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu22 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu32 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu31 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu29 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu27 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu24 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu25 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu23 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu21 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu20 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu19 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu18 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu17 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu16 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu15 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu14 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu13 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu12 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu11 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu10 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu9 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu8 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu7 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu6 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAlu1 = New System.Windows.Forms.RadioButton()
        Me.Panel_Mass_Price = New System.Windows.Forms.Panel()
        Me.Button_Combo_Unit_EPrice = New System.Windows.Forms.Button()
        Me.Panel_EPreis = New System.Windows.Forms.Panel()
        Me.Label_EPreis = New System.Windows.Forms.Label()
        Me.ULabel_EPreis = New System.Windows.Forms.Label()
        Me.Label_EPreis_Wert = New System.Windows.Forms.Label()
        Me.ComboBox_Unit_EPrice = New System.Windows.Forms.ComboBox()
        Me.Panel_EMasse = New System.Windows.Forms.Panel()
        Me.Label_Div_Mass = New System.Windows.Forms.Label()
        Me.picCommercial_kg = New System.Windows.Forms.PictureBox()
        Me.ULabel_EMasse_HGW = New System.Windows.Forms.Label()
        Me.Label_EMasse_kg_HGW = New System.Windows.Forms.Label()
        Me.Label_EMasse_kg = New System.Windows.Forms.Label()
        Me.ULabel_EMasse = New System.Windows.Forms.Label()
        Me.Label_EMasse = New System.Windows.Forms.Label()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Editor = New System.Windows.Forms.Panel()
        Me.Button_ShortDesignation = New System.Windows.Forms.Button()
        Me.Label_TB_Editor = New System.Windows.Forms.Label()
        Me.Button_Editor = New System.Windows.Forms.Button()
        Me.DataGridView_Properties = New System.Windows.Forms.DataGridView()
        Me.Panel_TB_View = New System.Windows.Forms.Panel()
        Me.Label_TB_View = New System.Windows.Forms.Label()
        Me.Button_ShowTechnicalValues = New System.Windows.Forms.Button()
        Me.Button_ShowProperties = New System.Windows.Forms.Button()
        Me.Panel_TB_Filter = New System.Windows.Forms.Panel()
        Me.Button_SFP_Editor = New System.Windows.Forms.Button()
        Me.Label_TB_Filter = New System.Windows.Forms.Label()
        Me.Button_ShowDisabledData = New System.Windows.Forms.Button()
        Me.Button_ShowFavsOnly = New System.Windows.Forms.Button()
        Me.Panel_Choice = New System.Windows.Forms.Panel()
        Me.Button_ViewMatInfo = New System.Windows.Forms.Button()
        Me.Button_SetDisabled = New System.Windows.Forms.Button()
        Me.Button_SetFav = New System.Windows.Forms.Button()
        Me.Panel_Mat = New System.Windows.Forms.Panel()
        Me.Button_Combo_Mat = New System.Windows.Forms.Button()
        Me.Label_MatText = New System.Windows.Forms.Label()
        Me.Label_Mat = New System.Windows.Forms.Label()
        Me.ComboBox_Mat = New System.Windows.Forms.ComboBox()
        Me.Panel_Auswahl = New System.Windows.Forms.Panel()
        Me.Button_Combo_Auswahl = New System.Windows.Forms.Button()
        Me.picDisabled = New System.Windows.Forms.PictureBox()
        Me.picFav = New System.Windows.Forms.PictureBox()
        Me.Label_AuswahlText = New System.Windows.Forms.Label()
        Me.Label_Auswahl = New System.Windows.Forms.Label()
        Me.ComboBox_Auswahl = New System.Windows.Forms.ComboBox()
        Me.Panel_AuswahlInfo = New System.Windows.Forms.Panel()
        Me.Label_AuswahlInfo_Bottom = New System.Windows.Forms.Label()
        Me.Label_AdvancedInfo = New System.Windows.Forms.Label()
        Me.DataGridView_Results = New System.Windows.Forms.DataGridView()
        Me.Panel_TB_MaterialGroup = New System.Windows.Forms.Panel()
        Me.Button_User = New System.Windows.Forms.Button()
        Me.Button_Brass = New System.Windows.Forms.Button()
        Me.Label_TB_MaterialGroup = New System.Windows.Forms.Label()
        Me.Button_Alu = New System.Windows.Forms.Button()
        Me.Button_Stainless = New System.Windows.Forms.Button()
        Me.Button_Steel = New System.Windows.Forms.Button()
        Me.Panel_VA = New System.Windows.Forms.Panel()
        Me.RadioButton_Standard_VA = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA30 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA28 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA26 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA22 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA32 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA31 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA29 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA27 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA24 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA25 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA23 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA21 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA20 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA19 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA18 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA17 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA16 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA15 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA14 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA13 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA12 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA11 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA10 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA9 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA8 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA7 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA6 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVA1 = New System.Windows.Forms.RadioButton()
        Me.Panel_Stahl = New System.Windows.Forms.Panel()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Standard = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel_Gehrung = New System.Windows.Forms.Panel()
        Me.Panel_CuttingLoss_Beta = New System.Windows.Forms.Panel()
        Me.Label_ECuttingLoss_Beta = New System.Windows.Forms.Label()
        Me.ULabel_CuttingLoss_Beta = New System.Windows.Forms.Label()
        Me.Label_CuttingLoss_Beta = New System.Windows.Forms.Label()
        Me.Panel_CuttingLoss_Alpha = New System.Windows.Forms.Panel()
        Me.Label_ECuttingLoss_Alpha = New System.Windows.Forms.Label()
        Me.ULabel_CuttingLoss_Alpha = New System.Windows.Forms.Label()
        Me.Label_CuttingLoss_Alpha = New System.Windows.Forms.Label()
        Me.Panel_MiterCut = New System.Windows.Forms.Panel()
        Me.RadioButton_G17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G00 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G09 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G08 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G07 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G06 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G05 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G04 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G03 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G02 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_G01 = New System.Windows.Forms.RadioButton()
        Me.Panel_MiterCut_Info = New System.Windows.Forms.Panel()
        Me.PictureBox_Info_CL = New System.Windows.Forms.PictureBox()
        Me.Panel_MiterCut_Bottom = New System.Windows.Forms.Label()
        Me.Label_GehrungHead = New System.Windows.Forms.Label()
        Me.Panel_Beta = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_Beta = New System.Windows.Forms.PictureBox()
        Me.ULabel_Beta = New System.Windows.Forms.Label()
        Me.TextBox_Beta = New System.Windows.Forms.TextBox()
        Me.Label_Beta = New System.Windows.Forms.Label()
        Me.Panel_Alpha = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_Alpha = New System.Windows.Forms.PictureBox()
        Me.ULabel_Alpha = New System.Windows.Forms.Label()
        Me.TextBox_Alpha = New System.Windows.Forms.TextBox()
        Me.Label_Alpha = New System.Windows.Forms.Label()
        Me.Panel_Halbzeug = New System.Windows.Forms.Panel()
        Me.Button_Advanced = New System.Windows.Forms.Button()
        Me.Button_StandardProperties = New System.Windows.Forms.Button()
        Me.Panel_HZ = New System.Windows.Forms.Panel()
        Me.Button_CopyHZ = New System.Windows.Forms.Button()
        Me.Label_HZ_Text = New System.Windows.Forms.Label()
        Me.Label_HZ = New System.Windows.Forms.Label()
        Me.Panel_Bem = New System.Windows.Forms.Panel()
        Me.TextBox_Bem = New System.Windows.Forms.TextBox()
        Me.Label_Bem = New System.Windows.Forms.Label()
        Me.Panel_Tolerances = New System.Windows.Forms.Panel()
        Me.Panel_Tol_manuell = New System.Windows.Forms.Panel()
        Me.Panel_Tol1 = New System.Windows.Forms.Panel()
        Me.TextBox_LTol1 = New System.Windows.Forms.TextBox()
        Me.RadioButtonTol1_Minus = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol1_Plus = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol1_PlusMinus = New System.Windows.Forms.RadioButton()
        Me.Panel_Tol2 = New System.Windows.Forms.Panel()
        Me.RadioButtonTol2_Minus = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol2_Plus = New System.Windows.Forms.RadioButton()
        Me.TextBox_LTol2 = New System.Windows.Forms.TextBox()
        Me.Panel_Tol_Class = New System.Windows.Forms.Panel()
        Me.Button_Combo_TolClass = New System.Windows.Forms.Button()
        Me.Label_Dim_TolClass = New System.Windows.Forms.Label()
        Me.ComboBox_TolClass = New System.Windows.Forms.ComboBox()
        Me.Label_Tol_Class = New System.Windows.Forms.Label()
        Me.Panel_Tol_Option = New System.Windows.Forms.Panel()
        Me.RadioButtonTol3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol1 = New System.Windows.Forms.RadioButton()
        Me.Panel_Length = New System.Windows.Forms.Panel()
        Me.ULabel_Length_Tol = New System.Windows.Forms.Label()
        Me.Label_Length_Tol = New System.Windows.Forms.Label()
        Me.ULabel_Length = New System.Windows.Forms.Label()
        Me.TextBox_Length = New System.Windows.Forms.TextBox()
        Me.Label_Length = New System.Windows.Forms.Label()
        Me.Panel_Descr = New System.Windows.Forms.Panel()
        Me.TextBox_Descr = New System.Windows.Forms.TextBox()
        Me.Label_Descr = New System.Windows.Forms.Label()
        Me.Panel_ZNr = New System.Windows.Forms.Panel()
        Me.TextBox_ZNr = New System.Windows.Forms.TextBox()
        Me.Label_ZNr = New System.Windows.Forms.Label()
        Me.Panel_Stck = New System.Windows.Forms.Panel()
        Me.TextBox_Stck = New System.Windows.Forms.TextBox()
        Me.Label_Stck = New System.Windows.Forms.Label()
        Me.Panel_Pos = New System.Windows.Forms.Panel()
        Me.TextBox_Pos = New System.Windows.Forms.TextBox()
        Me.Label_Pos = New System.Windows.Forms.Label()
        Me.Panel_HAuswahl_Info = New System.Windows.Forms.Panel()
        Me.Panel_HAuswahl_Info_Bottom = New System.Windows.Forms.Label()
        Me.Label_AdvancedHead = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Advanced = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_G00 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Auswahl = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_FavAdd = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_ShowFavsOnly = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Commercial = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_Menu = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Print = New System.Windows.Forms.Button()
        Me.Button_Copy = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.ToolTip_Info_CL = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label_AuswahlText_Original = New System.Windows.Forms.Label()
        Me.Label_HZ_Text_Original = New System.Windows.Forms.Label()
        Me.Button_DeflectionCalc = New System.Windows.Forms.Button()
        Me.Panel_PartEdit.SuspendLayout()
        CType(Me.PictureBox_Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Ao_V.SuspendLayout()
        Me.Panel_V.SuspendLayout()
        Me.Panel_Ao.SuspendLayout()
        CType(Me.PictureBox_Disabled2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Empty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PictureBox_GFX.SuspendLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Custom.SuspendLayout()
        Me.Panel_Brass.SuspendLayout()
        Me.Panel_Alu.SuspendLayout()
        Me.Panel_Mass_Price.SuspendLayout()
        Me.Panel_EPreis.SuspendLayout()
        Me.Panel_EMasse.SuspendLayout()
        CType(Me.picCommercial_kg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Editor.SuspendLayout()
        CType(Me.DataGridView_Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_TB_View.SuspendLayout()
        Me.Panel_TB_Filter.SuspendLayout()
        Me.Panel_Choice.SuspendLayout()
        Me.Panel_Mat.SuspendLayout()
        Me.Panel_Auswahl.SuspendLayout()
        CType(Me.picDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_AuswahlInfo.SuspendLayout()
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_TB_MaterialGroup.SuspendLayout()
        Me.Panel_VA.SuspendLayout()
        Me.Panel_Stahl.SuspendLayout()
        Me.Panel_Gehrung.SuspendLayout()
        Me.Panel_CuttingLoss_Beta.SuspendLayout()
        Me.Panel_CuttingLoss_Alpha.SuspendLayout()
        Me.Panel_MiterCut.SuspendLayout()
        Me.Panel_MiterCut_Info.SuspendLayout()
        CType(Me.PictureBox_Info_CL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Beta.SuspendLayout()
        CType(Me.PictureBox_Warning_Beta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Alpha.SuspendLayout()
        CType(Me.PictureBox_Warning_Alpha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Halbzeug.SuspendLayout()
        Me.Panel_HZ.SuspendLayout()
        Me.Panel_Bem.SuspendLayout()
        Me.Panel_Tolerances.SuspendLayout()
        Me.Panel_Tol_manuell.SuspendLayout()
        Me.Panel_Tol1.SuspendLayout()
        Me.Panel_Tol2.SuspendLayout()
        Me.Panel_Tol_Class.SuspendLayout()
        Me.Panel_Tol_Option.SuspendLayout()
        Me.Panel_Length.SuspendLayout()
        Me.Panel_Descr.SuspendLayout()
        Me.Panel_ZNr.SuspendLayout()
        Me.Panel_Stck.SuspendLayout()
        Me.Panel_Pos.SuspendLayout()
        Me.Panel_HAuswahl_Info.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_PartEdit
        '
        Me.Panel_PartEdit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_PartEdit.Controls.Add(Me.PictureBox_Properties)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Ao_V)
        Me.Panel_PartEdit.Controls.Add(Me.PictureBox_Disabled2)
        Me.Panel_PartEdit.Controls.Add(Me.PictureBox_Empty)
        Me.Panel_PartEdit.Controls.Add(Me.Label_Div1)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_PictureBox_GFX)
        Me.Panel_PartEdit.Controls.Add(Me.Button_PDF)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Custom)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Brass)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Alu)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Mass_Price)
        Me.Panel_PartEdit.Controls.Add(Me.Button_Focus)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Editor)
        Me.Panel_PartEdit.Controls.Add(Me.DataGridView_Properties)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_TB_View)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_TB_Filter)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Choice)
        Me.Panel_PartEdit.Controls.Add(Me.DataGridView_Results)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_TB_MaterialGroup)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_VA)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Stahl)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Gehrung)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Halbzeug)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Bem)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Tolerances)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Descr)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_ZNr)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Stck)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_Pos)
        Me.Panel_PartEdit.Controls.Add(Me.Panel_HAuswahl_Info)
        Me.Panel_PartEdit.Location = New System.Drawing.Point(0, 39)
        Me.Panel_PartEdit.Name = "Panel_PartEdit"
        Me.Panel_PartEdit.Size = New System.Drawing.Size(1943, 688)
        Me.Panel_PartEdit.TabIndex = 0
        '
        'PictureBox_Properties
        '
        Me.PictureBox_Properties.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox_Properties.Image = Global.sysalio.My.Resources.Resources.global_value_16
        Me.PictureBox_Properties.Location = New System.Drawing.Point(1823, 570)
        Me.PictureBox_Properties.Name = "PictureBox_Properties"
        Me.PictureBox_Properties.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Properties.TabIndex = 108
        Me.PictureBox_Properties.TabStop = False
        Me.PictureBox_Properties.Visible = False
        '
        'Panel_Ao_V
        '
        Me.Panel_Ao_V.Controls.Add(Me.Button_Combo_Unit_V)
        Me.Panel_Ao_V.Controls.Add(Me.Button_Combo_Unit_Ao)
        Me.Panel_Ao_V.Controls.Add(Me.Panel_V)
        Me.Panel_Ao_V.Controls.Add(Me.Panel_Ao)
        Me.Panel_Ao_V.Controls.Add(Me.ComboBox_Unit_Ao)
        Me.Panel_Ao_V.Controls.Add(Me.ComboBox_Unit_V)
        Me.Panel_Ao_V.Location = New System.Drawing.Point(0, 621)
        Me.Panel_Ao_V.Name = "Panel_Ao_V"
        Me.Panel_Ao_V.Size = New System.Drawing.Size(420, 60)
        Me.Panel_Ao_V.TabIndex = 107
        '
        'Button_Combo_Unit_V
        '
        Me.Button_Combo_Unit_V.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_V.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_V.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_V.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_V.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_V.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_V.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_V.Image = Global.sysalio.My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_V.Location = New System.Drawing.Point(390, 35)
        Me.Button_Combo_Unit_V.Name = "Button_Combo_Unit_V"
        Me.Button_Combo_Unit_V.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_V.TabIndex = 72
        Me.Button_Combo_Unit_V.TabStop = False
        Me.Button_Combo_Unit_V.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_V.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_V.UseVisualStyleBackColor = False
        '
        'Button_Combo_Unit_Ao
        '
        Me.Button_Combo_Unit_Ao.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_Ao.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_Ao.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_Ao.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_Ao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_Ao.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_Ao.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_Ao.Image = Global.sysalio.My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_Ao.Location = New System.Drawing.Point(390, 10)
        Me.Button_Combo_Unit_Ao.Name = "Button_Combo_Unit_Ao"
        Me.Button_Combo_Unit_Ao.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_Ao.TabIndex = 71
        Me.Button_Combo_Unit_Ao.TabStop = False
        Me.Button_Combo_Unit_Ao.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_Ao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_Ao.UseVisualStyleBackColor = False
        '
        'Panel_V
        '
        Me.Panel_V.BackgroundImage = Global.sysalio.My.Resources.Resources.input_400x22
        Me.Panel_V.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_V.Controls.Add(Me.Label_V)
        Me.Panel_V.Controls.Add(Me.ULabel_V)
        Me.Panel_V.Controls.Add(Me.Label_EV)
        Me.Panel_V.Location = New System.Drawing.Point(10, 35)
        Me.Panel_V.Name = "Panel_V"
        Me.Panel_V.Size = New System.Drawing.Size(380, 22)
        Me.Panel_V.TabIndex = 68
        '
        'Label_V
        '
        Me.Label_V.BackColor = System.Drawing.Color.Transparent
        Me.Label_V.ForeColor = System.Drawing.Color.Black
        Me.Label_V.Location = New System.Drawing.Point(5, 2)
        Me.Label_V.Name = "Label_V"
        Me.Label_V.Size = New System.Drawing.Size(167, 18)
        Me.Label_V.TabIndex = 0
        Me.Label_V.Text = "_Volumen V (ca.):"
        Me.Label_V.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_V
        '
        Me.ULabel_V.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_V.ForeColor = System.Drawing.Color.Black
        Me.ULabel_V.Location = New System.Drawing.Point(334, 2)
        Me.ULabel_V.Name = "ULabel_V"
        Me.ULabel_V.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_V.TabIndex = 56
        Me.ULabel_V.Text = "m³"
        Me.ULabel_V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_EV
        '
        Me.Label_EV.BackColor = System.Drawing.Color.Transparent
        Me.Label_EV.ForeColor = System.Drawing.Color.Black
        Me.Label_EV.Image = Global.sysalio.My.Resources.Resources.combo_label_300x22
        Me.Label_EV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_EV.Location = New System.Drawing.Point(170, 0)
        Me.Label_EV.Name = "Label_EV"
        Me.Label_EV.Size = New System.Drawing.Size(164, 22)
        Me.Label_EV.TabIndex = 55
        Me.Label_EV.Text = "0,00"
        Me.Label_EV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Ao
        '
        Me.Panel_Ao.BackgroundImage = Global.sysalio.My.Resources.Resources.input_400x22
        Me.Panel_Ao.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Ao.Controls.Add(Me.Label_Ao)
        Me.Panel_Ao.Controls.Add(Me.ULabel_Ao)
        Me.Panel_Ao.Controls.Add(Me.Label_EAo)
        Me.Panel_Ao.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Ao.Name = "Panel_Ao"
        Me.Panel_Ao.Size = New System.Drawing.Size(380, 22)
        Me.Panel_Ao.TabIndex = 67
        '
        'Label_Ao
        '
        Me.Label_Ao.BackColor = System.Drawing.Color.Transparent
        Me.Label_Ao.ForeColor = System.Drawing.Color.Black
        Me.Label_Ao.Location = New System.Drawing.Point(5, 2)
        Me.Label_Ao.Name = "Label_Ao"
        Me.Label_Ao.Size = New System.Drawing.Size(167, 18)
        Me.Label_Ao.TabIndex = 0
        Me.Label_Ao.Text = "_Außenoberfläche Ao (ca.):"
        Me.Label_Ao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Ao
        '
        Me.ULabel_Ao.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Ao.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Ao.Location = New System.Drawing.Point(334, 2)
        Me.ULabel_Ao.Name = "ULabel_Ao"
        Me.ULabel_Ao.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_Ao.TabIndex = 56
        Me.ULabel_Ao.Text = "m²"
        Me.ULabel_Ao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_EAo
        '
        Me.Label_EAo.BackColor = System.Drawing.Color.Transparent
        Me.Label_EAo.ForeColor = System.Drawing.Color.Black
        Me.Label_EAo.Image = Global.sysalio.My.Resources.Resources.combo_label_300x22
        Me.Label_EAo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_EAo.Location = New System.Drawing.Point(170, 0)
        Me.Label_EAo.Name = "Label_EAo"
        Me.Label_EAo.Size = New System.Drawing.Size(164, 22)
        Me.Label_EAo.TabIndex = 55
        Me.Label_EAo.Text = "0,00"
        Me.Label_EAo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Unit_Ao
        '
        Me.ComboBox_Unit_Ao.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Ao.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_Ao.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Ao.FormattingEnabled = True
        Me.ComboBox_Unit_Ao.Location = New System.Drawing.Point(240, 10)
        Me.ComboBox_Unit_Ao.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Ao.Name = "ComboBox_Unit_Ao"
        Me.ComboBox_Unit_Ao.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Unit_Ao.TabIndex = 69
        '
        'ComboBox_Unit_V
        '
        Me.ComboBox_Unit_V.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_V.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_V.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_V.FormattingEnabled = True
        Me.ComboBox_Unit_V.Location = New System.Drawing.Point(240, 35)
        Me.ComboBox_Unit_V.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_V.Name = "ComboBox_Unit_V"
        Me.ComboBox_Unit_V.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Unit_V.TabIndex = 70
        '
        'PictureBox_Disabled2
        '
        Me.PictureBox_Disabled2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PictureBox_Disabled2.Image = Global.sysalio.My.Resources.Resources.disable_16
        Me.PictureBox_Disabled2.Location = New System.Drawing.Point(1824, 543)
        Me.PictureBox_Disabled2.Name = "PictureBox_Disabled2"
        Me.PictureBox_Disabled2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Disabled2.TabIndex = 106
        Me.PictureBox_Disabled2.TabStop = False
        Me.PictureBox_Disabled2.Visible = False
        '
        'PictureBox_Empty
        '
        Me.PictureBox_Empty.Image = Global.sysalio.My.Resources.Resources.empty_16
        Me.PictureBox_Empty.Location = New System.Drawing.Point(1847, 543)
        Me.PictureBox_Empty.Name = "PictureBox_Empty"
        Me.PictureBox_Empty.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Empty.TabIndex = 105
        Me.PictureBox_Empty.TabStop = False
        Me.PictureBox_Empty.Visible = False
        '
        'Label_Div1
        '
        Me.Label_Div1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_Div1.Location = New System.Drawing.Point(10, 525)
        Me.Label_Div1.Name = "Label_Div1"
        Me.Label_Div1.Size = New System.Drawing.Size(400, 1)
        Me.Label_Div1.TabIndex = 104
        '
        'Panel_PictureBox_GFX
        '
        Me.Panel_PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_PictureBox_GFX.Controls.Add(Me.Button_ZoomWindow_GFX)
        Me.Panel_PictureBox_GFX.Controls.Add(Me.PictureBox_GFX)
        Me.Panel_PictureBox_GFX.Location = New System.Drawing.Point(934, 35)
        Me.Panel_PictureBox_GFX.Name = "Panel_PictureBox_GFX"
        Me.Panel_PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.Panel_PictureBox_GFX.TabIndex = 70
        '
        'Button_ZoomWindow_GFX
        '
        Me.Button_ZoomWindow_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Button_ZoomWindow_GFX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_ZoomWindow_GFX.FlatAppearance.BorderSize = 0
        Me.Button_ZoomWindow_GFX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ZoomWindow_GFX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ZoomWindow_GFX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ZoomWindow_GFX.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ZoomWindow_GFX.ForeColor = System.Drawing.Color.Black
        Me.Button_ZoomWindow_GFX.Image = Global.sysalio.My.Resources.Resources.new_window_16
        Me.Button_ZoomWindow_GFX.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_ZoomWindow_GFX.Location = New System.Drawing.Point(175, 1)
        Me.Button_ZoomWindow_GFX.Name = "Button_ZoomWindow_GFX"
        Me.Button_ZoomWindow_GFX.Size = New System.Drawing.Size(22, 22)
        Me.Button_ZoomWindow_GFX.TabIndex = 40
        Me.Button_ZoomWindow_GFX.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ZoomWindow_GFX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ZoomWindow_GFX.UseVisualStyleBackColor = False
        '
        'PictureBox_GFX
        '
        Me.PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PictureBox_GFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_GFX.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_GFX.Name = "PictureBox_GFX"
        Me.PictureBox_GFX.Padding = New System.Windows.Forms.Padding(1)
        Me.PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.PictureBox_GFX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_GFX.TabIndex = 27
        Me.PictureBox_GFX.TabStop = False
        '
        'Button_PDF
        '
        Me.Button_PDF.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_PDF.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_PDF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_PDF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PDF.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PDF.ForeColor = System.Drawing.Color.Black
        Me.Button_PDF.Image = Global.sysalio.My.Resources.Resources.pdf_24
        Me.Button_PDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PDF.Location = New System.Drawing.Point(325, 60)
        Me.Button_PDF.Name = "Button_PDF"
        Me.Button_PDF.Size = New System.Drawing.Size(81, 26)
        Me.Button_PDF.TabIndex = 69
        Me.Button_PDF.TabStop = False
        Me.Button_PDF.Text = "     _PDF"
        Me.Button_PDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PDF.UseVisualStyleBackColor = False
        '
        'Panel_Custom
        '
        Me.Panel_Custom.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus40)
        Me.Panel_Custom.Controls.Add(Me.RadioButton_Standard_Cus)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus39)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus38)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus37)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus36)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus35)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus34)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus33)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus30)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus28)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus26)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus22)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus32)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus31)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus29)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus27)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus24)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus25)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus23)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus21)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus20)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus19)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus18)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus17)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus16)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus15)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus14)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus13)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus12)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus11)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus10)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus9)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus8)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus7)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus6)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus5)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus4)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus3)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus2)
        Me.Panel_Custom.Controls.Add(Me.RadioButtonCus1)
        Me.Panel_Custom.Location = New System.Drawing.Point(1550, 10)
        Me.Panel_Custom.Name = "Panel_Custom"
        Me.Panel_Custom.Size = New System.Drawing.Size(313, 198)
        Me.Panel_Custom.TabIndex = 68
        '
        'RadioButtonCus40
        '
        Me.RadioButtonCus40.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus40.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus40.Location = New System.Drawing.Point(273, 156)
        Me.RadioButtonCus40.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus40.Name = "RadioButtonCus40"
        Me.RadioButtonCus40.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus40.TabIndex = 68
        Me.RadioButtonCus40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus40.UseVisualStyleBackColor = True
        '
        'RadioButton_Standard_Cus
        '
        Me.RadioButton_Standard_Cus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Standard_Cus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.RadioButton_Standard_Cus.Checked = True
        Me.RadioButton_Standard_Cus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_Cus.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Standard_Cus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Standard_Cus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_Cus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Standard_Cus.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Standard_Cus.Location = New System.Drawing.Point(214, 142)
        Me.RadioButton_Standard_Cus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Standard_Cus.Name = "RadioButton_Standard_Cus"
        Me.RadioButton_Standard_Cus.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Standard_Cus.TabIndex = 60
        Me.RadioButton_Standard_Cus.TabStop = True
        Me.RadioButton_Standard_Cus.Text = "Standard"
        Me.RadioButton_Standard_Cus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Standard_Cus.UseVisualStyleBackColor = False
        '
        'RadioButtonCus39
        '
        Me.RadioButtonCus39.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus39.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus39.Location = New System.Drawing.Point(234, 156)
        Me.RadioButtonCus39.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus39.Name = "RadioButtonCus39"
        Me.RadioButtonCus39.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus39.TabIndex = 67
        Me.RadioButtonCus39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus39.UseVisualStyleBackColor = True
        '
        'RadioButtonCus38
        '
        Me.RadioButtonCus38.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus38.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus38.Location = New System.Drawing.Point(195, 156)
        Me.RadioButtonCus38.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus38.Name = "RadioButtonCus38"
        Me.RadioButtonCus38.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus38.TabIndex = 66
        Me.RadioButtonCus38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus38.UseVisualStyleBackColor = True
        '
        'RadioButtonCus37
        '
        Me.RadioButtonCus37.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus37.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus37.Location = New System.Drawing.Point(156, 156)
        Me.RadioButtonCus37.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus37.Name = "RadioButtonCus37"
        Me.RadioButtonCus37.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus37.TabIndex = 65
        Me.RadioButtonCus37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus37.UseVisualStyleBackColor = True
        '
        'RadioButtonCus36
        '
        Me.RadioButtonCus36.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus36.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus36.Location = New System.Drawing.Point(117, 156)
        Me.RadioButtonCus36.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus36.Name = "RadioButtonCus36"
        Me.RadioButtonCus36.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus36.TabIndex = 64
        Me.RadioButtonCus36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus36.UseVisualStyleBackColor = True
        '
        'RadioButtonCus35
        '
        Me.RadioButtonCus35.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus35.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus35.Location = New System.Drawing.Point(78, 156)
        Me.RadioButtonCus35.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus35.Name = "RadioButtonCus35"
        Me.RadioButtonCus35.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus35.TabIndex = 63
        Me.RadioButtonCus35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus35.UseVisualStyleBackColor = True
        '
        'RadioButtonCus34
        '
        Me.RadioButtonCus34.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus34.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus34.Location = New System.Drawing.Point(39, 156)
        Me.RadioButtonCus34.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus34.Name = "RadioButtonCus34"
        Me.RadioButtonCus34.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus34.TabIndex = 62
        Me.RadioButtonCus34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus34.UseVisualStyleBackColor = True
        '
        'RadioButtonCus33
        '
        Me.RadioButtonCus33.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus33.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus33.Location = New System.Drawing.Point(0, 156)
        Me.RadioButtonCus33.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus33.Name = "RadioButtonCus33"
        Me.RadioButtonCus33.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus33.TabIndex = 61
        Me.RadioButtonCus33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus33.UseVisualStyleBackColor = True
        '
        'RadioButtonCus30
        '
        Me.RadioButtonCus30.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus30.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus30.Location = New System.Drawing.Point(195, 117)
        Me.RadioButtonCus30.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus30.Name = "RadioButtonCus30"
        Me.RadioButtonCus30.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus30.TabIndex = 59
        Me.RadioButtonCus30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus30.UseVisualStyleBackColor = True
        '
        'RadioButtonCus28
        '
        Me.RadioButtonCus28.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus28.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus28.Location = New System.Drawing.Point(117, 117)
        Me.RadioButtonCus28.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus28.Name = "RadioButtonCus28"
        Me.RadioButtonCus28.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus28.TabIndex = 58
        Me.RadioButtonCus28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus28.UseVisualStyleBackColor = True
        '
        'RadioButtonCus26
        '
        Me.RadioButtonCus26.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus26.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus26.Location = New System.Drawing.Point(39, 117)
        Me.RadioButtonCus26.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus26.Name = "RadioButtonCus26"
        Me.RadioButtonCus26.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus26.TabIndex = 57
        Me.RadioButtonCus26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus26.UseVisualStyleBackColor = True
        '
        'RadioButtonCus22
        '
        Me.RadioButtonCus22.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus22.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus22.Location = New System.Drawing.Point(195, 78)
        Me.RadioButtonCus22.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus22.Name = "RadioButtonCus22"
        Me.RadioButtonCus22.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus22.TabIndex = 56
        Me.RadioButtonCus22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus22.UseVisualStyleBackColor = True
        '
        'RadioButtonCus32
        '
        Me.RadioButtonCus32.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus32.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus32.Location = New System.Drawing.Point(273, 117)
        Me.RadioButtonCus32.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus32.Name = "RadioButtonCus32"
        Me.RadioButtonCus32.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus32.TabIndex = 50
        Me.RadioButtonCus32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus32.UseVisualStyleBackColor = True
        '
        'RadioButtonCus31
        '
        Me.RadioButtonCus31.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus31.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus31.Location = New System.Drawing.Point(234, 117)
        Me.RadioButtonCus31.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus31.Name = "RadioButtonCus31"
        Me.RadioButtonCus31.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus31.TabIndex = 49
        Me.RadioButtonCus31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus31.UseVisualStyleBackColor = True
        '
        'RadioButtonCus29
        '
        Me.RadioButtonCus29.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus29.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus29.Location = New System.Drawing.Point(156, 117)
        Me.RadioButtonCus29.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus29.Name = "RadioButtonCus29"
        Me.RadioButtonCus29.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus29.TabIndex = 48
        Me.RadioButtonCus29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus29.UseVisualStyleBackColor = True
        '
        'RadioButtonCus27
        '
        Me.RadioButtonCus27.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus27.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus27.Location = New System.Drawing.Point(78, 117)
        Me.RadioButtonCus27.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus27.Name = "RadioButtonCus27"
        Me.RadioButtonCus27.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus27.TabIndex = 47
        Me.RadioButtonCus27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus27.UseVisualStyleBackColor = True
        '
        'RadioButtonCus24
        '
        Me.RadioButtonCus24.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus24.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus24.Location = New System.Drawing.Point(273, 78)
        Me.RadioButtonCus24.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus24.Name = "RadioButtonCus24"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
