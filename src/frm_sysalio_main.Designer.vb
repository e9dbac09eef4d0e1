Partial Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel_TB_Settings = New System.Windows.Forms.Panel()
        Me.Panel_TB_Settings_Sub4 = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_Settings_Sub4 = New System.Windows.Forms.Label()
        Me.Button_DataStructure = New System.Windows.Forms.Button()
        Me.Label_TB_Settings_Sub4 = New System.Windows.Forms.Label()
        Me.Panel_TB_Settings_Sub3 = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_Settings_Sub3 = New System.Windows.Forms.Label()
        Me.Button_PropOrderList = New System.Windows.Forms.Button()
        Me.Label_TB_Settings_Sub3 = New System.Windows.Forms.Label()
        Me.Button_PropOffcutList = New System.Windows.Forms.Button()
        Me.Button_PropCutList = New System.Windows.Forms.Button()
        Me.Button_PropPartsList = New System.Windows.Forms.Button()
        Me.Panel_TB_Settings_Sub2 = New System.Windows.Forms.Panel()
        Me.Button_Settings_SFP = New System.Windows.Forms.Button()
        Me.Label_Div_TB_Settings_Sub2 = New System.Windows.Forms.Label()
        Me.Label_TB_Settings_Sub2 = New System.Windows.Forms.Label()
        Me.Button_StandardProperties = New System.Windows.Forms.Button()
        Me.Panel_TB_Settings_SubEnd = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_Settings_SubEnd = New System.Windows.Forms.Label()
        Me.Panel_TB_Settings_Sub1 = New System.Windows.Forms.Panel()
        Me.Button_ExchangeRates = New System.Windows.Forms.Button()
        Me.Label_TB_Settings_Sub1 = New System.Windows.Forms.Label()
        Me.Button_General = New System.Windows.Forms.Button()
        Me.Panel_TB_CutList = New System.Windows.Forms.Panel()
        Me.Panel_TB_CutList_Sub3 = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_CutList_Sub3 = New System.Windows.Forms.Label()
        Me.Label_TB_CutList_Sub3 = New System.Windows.Forms.Label()
        Me.Button_Copy_CutList = New System.Windows.Forms.Button()
        Me.Button_Print_CutList = New System.Windows.Forms.Button()
        Me.Panel_TB_CutList_SubEnd = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_CutList_SubEnd = New System.Windows.Forms.Label()
        Me.Panel_TB_CutList_Sub2 = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_CutList_Sub2 = New System.Windows.Forms.Label()
        Me.Button_ViewCutListBar = New System.Windows.Forms.Button()
        Me.Label_TB_CutList_Sub2 = New System.Windows.Forms.Label()
        Me.Button_ViewOrderList = New System.Windows.Forms.Button()
        Me.Button_ViewOffcutList = New System.Windows.Forms.Button()
        Me.Button_ViewCutList = New System.Windows.Forms.Button()
        Me.Panel_TB_CutList_Sub1 = New System.Windows.Forms.Panel()
        Me.Button_XCalc = New System.Windows.Forms.Button()
        Me.Panel_Stck_PL = New System.Windows.Forms.Panel()
        Me.TextBox_Stck_PL = New System.Windows.Forms.TextBox()
        Me.Label_Stck_PL = New System.Windows.Forms.Label()
        Me.Label_TB_CutList_Sub1 = New System.Windows.Forms.Label()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.Panel_TB_PartsList = New System.Windows.Forms.Panel()
        Me.Panel_TB_PartsList_Sub4 = New System.Windows.Forms.Panel()
        Me.Button_AS_ProjectData = New System.Windows.Forms.Button()
        Me.Button_AS_Import = New System.Windows.Forms.Button()
        Me.Label_Div_TB_PartsList_Sub4 = New System.Windows.Forms.Label()
        Me.Label_TB_PartsList_Sub4 = New System.Windows.Forms.Label()
        Me.Panel_TB_PartsList_Sub3 = New System.Windows.Forms.Panel()
        Me.Button_Export = New System.Windows.Forms.Button()
        Me.Button_Import = New System.Windows.Forms.Button()
        Me.Label_Div_TB_PartsList_Sub3 = New System.Windows.Forms.Label()
        Me.Label_TB_PartsList_Sub3 = New System.Windows.Forms.Label()
        Me.Panel_TB_PartsList_SubEnd = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_PartsList_SubEnd = New System.Windows.Forms.Label()
        Me.Panel_TB_PartsList_Sub2 = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_PartsList_Sub2 = New System.Windows.Forms.Label()
        Me.Button_RecPos_Down = New System.Windows.Forms.Button()
        Me.Button_RecPos_Up = New System.Windows.Forms.Button()
        Me.Button_RecDel = New System.Windows.Forms.Button()
        Me.Button_RecEdit = New System.Windows.Forms.Button()
        Me.Label_TB_PartsList_Sub2 = New System.Windows.Forms.Label()
        Me.Button_RecCopy = New System.Windows.Forms.Button()
        Me.Button_RecAdd = New System.Windows.Forms.Button()
        Me.Panel_TB_PartsList_Sub1 = New System.Windows.Forms.Panel()
        Me.Button_Print_PartsList = New System.Windows.Forms.Button()
        Me.Button_ProjectDescription = New System.Windows.Forms.Button()
        Me.Button_Copy_PartsList = New System.Windows.Forms.Button()
        Me.Button_Recent4 = New System.Windows.Forms.Button()
        Me.ComboBox_Recent4 = New System.Windows.Forms.ComboBox()
        Me.Button_SaveFileAs = New System.Windows.Forms.Button()
        Me.Button_NewProject = New System.Windows.Forms.Button()
        Me.Button_OpenFile = New System.Windows.Forms.Button()
        Me.Button_SaveFile = New System.Windows.Forms.Button()
        Me.Label_TB_PartsList_Sub1 = New System.Windows.Forms.Label()
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.Label_W_Pos = New System.Windows.Forms.Label()
        Me.ComboBox_W_Pos = New System.Windows.Forms.ComboBox()
        Me.Label_W_Expand = New System.Windows.Forms.Label()
        Me.Panel_Icon = New System.Windows.Forms.Panel()
        Me.Panel_TB_Top = New System.Windows.Forms.Panel()
        Me.RadioButton_Extras = New System.Windows.Forms.RadioButton()
        Me.Label_SW = New System.Windows.Forms.Label()
        Me.RadioButton_Help = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Settings = New System.Windows.Forms.RadioButton()
        Me.RadioButton_CutList = New System.Windows.Forms.RadioButton()
        Me.RadioButton_PartsList = New System.Windows.Forms.RadioButton()
        Me.Label_Top = New System.Windows.Forms.Label()
        Me.Label_W_Max = New System.Windows.Forms.Label()
        Me.Label_W_Min = New System.Windows.Forms.Label()
        Me.Label_W_End = New System.Windows.Forms.Label()
        Me.Panel_SB = New System.Windows.Forms.Panel()
        Me.Label_SB_Mass_Price = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label_SB_Stopwatch = New System.Windows.Forms.Label()
        Me.PictureBox_TrafficLight = New System.Windows.Forms.PictureBox()
        Me.Label_SB_TotalCuts = New System.Windows.Forms.Label()
        Me.Label_SB_PL_PosAnz = New System.Windows.Forms.Label()
        Me.Label_SB_DateTime = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip_Label_Window = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_DataGridView_PartList = New System.Windows.Forms.Panel()
        Me.DataGridView_PartList = New System.Windows.Forms.DataGridView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel_DataGridView_CutList = New System.Windows.Forms.Panel()
        Me.DataGridView_CutList = New System.Windows.Forms.DataGridView()
        Me.Panel_DataGridView_OffcutList = New System.Windows.Forms.Panel()
        Me.DataGridView_OffcutList = New System.Windows.Forms.DataGridView()
        Me.Panel_DataGridView_OrderList = New System.Windows.Forms.Panel()
        Me.DataGridView_OrderList = New System.Windows.Forms.DataGridView()
        Me.Panel_TB_Help = New System.Windows.Forms.Panel()
        Me.Panel_TB_Help_Sub4 = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_Help_Sub4 = New System.Windows.Forms.Label()
        Me.Label_TB_Help_Sub4 = New System.Windows.Forms.Label()
        Me.Button_About_SYSALIO = New System.Windows.Forms.Button()
        Me.Button_Intro = New System.Windows.Forms.Button()
        Me.Panel_TB_Help_SubEnd = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_Help_SubEnd = New System.Windows.Forms.Label()
        Me.Panel_TB_Help_Sub3 = New System.Windows.Forms.Panel()
        Me.Button_HP_calnovia = New System.Windows.Forms.Button()
        Me.Label_Div_TB_Help_Sub3 = New System.Windows.Forms.Label()
        Me.Button_Mail_lormelin = New System.Windows.Forms.Button()
        Me.Label_TB_Help_Sub3 = New System.Windows.Forms.Label()
        Me.Button_HP_lormelin = New System.Windows.Forms.Button()
        Me.Button_UpdateCheck = New System.Windows.Forms.Button()
        Me.Panel_TB_Help_Sub2 = New System.Windows.Forms.Panel()
        Me.Button_SelectEdition = New System.Windows.Forms.Button()
        Me.Label_Div_TB_Help_Sub2 = New System.Windows.Forms.Label()
        Me.Button_OrderAssistant = New System.Windows.Forms.Button()
        Me.Button_EULA = New System.Windows.Forms.Button()
        Me.Label_TB_Help_Sub2 = New System.Windows.Forms.Label()
        Me.Button_Activate = New System.Windows.Forms.Button()
        Me.Panel_TB_Help_Sub1 = New System.Windows.Forms.Panel()
        Me.Label_TB_Help_Sub1 = New System.Windows.Forms.Label()
        Me.Button_Handbook = New System.Windows.Forms.Button()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip_RecPos_Up = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip_RecPos_Down = New System.Windows.Forms.ToolTip(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Panel_CutListBar = New System.Windows.Forms.Panel()
        Me.Panel_Actual_Scheme = New System.Windows.Forms.Panel()
        Me.Label_Actual_Scheme_Text = New System.Windows.Forms.Label()
        Me.Label_Actual_Scheme = New System.Windows.Forms.Label()
        Me.Panel_Cuttings = New System.Windows.Forms.Panel()
        Me.Label_Cuttings_Text = New System.Windows.Forms.Label()
        Me.Label_Cuttings = New System.Windows.Forms.Label()
        Me.Panel_Schemes = New System.Windows.Forms.Panel()
        Me.Label_Schemes_Text = New System.Windows.Forms.Label()
        Me.Label_Schemes = New System.Windows.Forms.Label()
        Me.Panel_ActualBar_Sum = New System.Windows.Forms.Panel()
        Me.Button_Bar_MoveNext = New System.Windows.Forms.Button()
        Me.Button_Bar_MoveBack = New System.Windows.Forms.Button()
        Me.Label_ActualBar_Sum_Text = New System.Windows.Forms.Label()
        Me.Label_ActualBar_Sum = New System.Windows.Forms.Label()
        Me.Label_CutListGFX = New System.Windows.Forms.Label()
        Me.Panel_ActualBar = New System.Windows.Forms.Panel()
        Me.Button_Combo_Bar = New System.Windows.Forms.Button()
        Me.Label_ActualBar_Text = New System.Windows.Forms.Label()
        Me.Label_ActualBar = New System.Windows.Forms.Label()
        Me.ComboBox_Bar = New System.Windows.Forms.ComboBox()
        Me.Panel_HZ = New System.Windows.Forms.Panel()
        Me.Button_Combo_HZ = New System.Windows.Forms.Button()
        Me.Button_CopyHZ = New System.Windows.Forms.Button()
        Me.Label_HZ_Text = New System.Windows.Forms.Label()
        Me.Label_HZ = New System.Windows.Forms.Label()
        Me.ComboBox_HZ = New System.Windows.Forms.ComboBox()
        Me.PictureBox_Bar = New System.Windows.Forms.PictureBox()
        Me.Panel_DataGridView_CutListBar = New System.Windows.Forms.Panel()
        Me.Panel_ClampAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_Clamping = New System.Windows.Forms.PictureBox()
        Me.Label_ClampAdd_Text = New System.Windows.Forms.Label()
        Me.ULabel_ClampAdd = New System.Windows.Forms.Label()
        Me.Label_ClampAdd = New System.Windows.Forms.Label()
        Me.Panel_EndAdd = New System.Windows.Forms.Panel()
        Me.Label_EndAdd_Text = New System.Windows.Forms.Label()
        Me.ULabel_EndAdd = New System.Windows.Forms.Label()
        Me.Label_EndAdd = New System.Windows.Forms.Label()
        Me.Panel_CutAdd = New System.Windows.Forms.Panel()
        Me.Label_CutAdd_Text = New System.Windows.Forms.Label()
        Me.ULabel_CutAdd = New System.Windows.Forms.Label()
        Me.Label_CutAdd = New System.Windows.Forms.Label()
        Me.Panel_Offcut = New System.Windows.Forms.Panel()
        Me.Label_Offcut_Text = New System.Windows.Forms.Label()
        Me.ULabel_Offcut = New System.Windows.Forms.Label()
        Me.Label_Offcut = New System.Windows.Forms.Label()
        Me.Panel_Efficiency = New System.Windows.Forms.Panel()
        Me.Label_Efficiency_Text = New System.Windows.Forms.Label()
        Me.ULabel_Efficiency = New System.Windows.Forms.Label()
        Me.Label_Efficiency = New System.Windows.Forms.Label()
        Me.Panel_BarLength = New System.Windows.Forms.Panel()
        Me.Label_BarLength_Text = New System.Windows.Forms.Label()
        Me.ULabel_BarLength = New System.Windows.Forms.Label()
        Me.Label_BarLength = New System.Windows.Forms.Label()
        Me.DataGridView_CutListBar = New System.Windows.Forms.DataGridView()
        Me.ToolTip_Menu = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_TB_Extras = New System.Windows.Forms.Panel()
        Me.Panel_TB_Extras_Sub3 = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_Extras_Sub3 = New System.Windows.Forms.Label()
        Me.Label_TB_Extras_Sub3 = New System.Windows.Forms.Label()
        Me.Button_View_ProfileData = New System.Windows.Forms.Button()
        Me.Panel_TB_Extras_Sub2 = New System.Windows.Forms.Panel()
        Me.Button_TechnicalCalc = New System.Windows.Forms.Button()
        Me.Button_AreaCalc = New System.Windows.Forms.Button()
        Me.Button_DeflectionCalc = New System.Windows.Forms.Button()
        Me.Button_ValueFinder = New System.Windows.Forms.Button()
        Me.Label_Div_TB_Extras_Sub2 = New System.Windows.Forms.Label()
        Me.Button_DeltaLCalc = New System.Windows.Forms.Button()
        Me.Label_TB_Extras_Sub2 = New System.Windows.Forms.Label()
        Me.Button_TolCalc = New System.Windows.Forms.Button()
        Me.Panel_TB_Extras_SubEnd = New System.Windows.Forms.Panel()
        Me.Label_Div_TB_Extras_SubEnd = New System.Windows.Forms.Label()
        Me.Panel_TB_Extras_Sub1 = New System.Windows.Forms.Panel()
        Me.Button_Mat_Editor = New System.Windows.Forms.Button()
        Me.Label_TB_Extras_Sub1 = New System.Windows.Forms.Label()
        Me.Button_HZ_Editor = New System.Windows.Forms.Button()
        Me.PictureBox_Bar_H = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Bar_Q = New System.Windows.Forms.PictureBox()
        Me.picPDF = New System.Windows.Forms.PictureBox()
        Me.picEmpty = New System.Windows.Forms.PictureBox()
        Me.Panel_TB_Settings.SuspendLayout()
        Me.Panel_TB_Settings_Sub4.SuspendLayout()
        Me.Panel_TB_Settings_Sub3.SuspendLayout()
        Me.Panel_TB_Settings_Sub2.SuspendLayout()
        Me.Panel_TB_Settings_SubEnd.SuspendLayout()
        Me.Panel_TB_Settings_Sub1.SuspendLayout()
        Me.Panel_TB_CutList.SuspendLayout()
        Me.Panel_TB_CutList_Sub3.SuspendLayout()
        Me.Panel_TB_CutList_SubEnd.SuspendLayout()
        Me.Panel_TB_CutList_Sub2.SuspendLayout()
        Me.Panel_TB_CutList_Sub1.SuspendLayout()
        Me.Panel_Stck_PL.SuspendLayout()
        Me.Panel_TB_PartsList.SuspendLayout()
        Me.Panel_TB_PartsList_Sub4.SuspendLayout()
        Me.Panel_TB_PartsList_Sub3.SuspendLayout()
        Me.Panel_TB_PartsList_SubEnd.SuspendLayout()
        Me.Panel_TB_PartsList_Sub2.SuspendLayout()
        Me.Panel_TB_PartsList_Sub1.SuspendLayout()
        Me.Panel_Top.SuspendLayout()
        Me.Panel_TB_Top.SuspendLayout()
        Me.Panel_SB.SuspendLayout()
        CType(Me.PictureBox_TrafficLight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_DataGridView_PartList.SuspendLayout()
        CType(Me.DataGridView_PartList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_DataGridView_CutList.SuspendLayout()
        CType(Me.DataGridView_CutList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_DataGridView_OffcutList.SuspendLayout()
        CType(Me.DataGridView_OffcutList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_DataGridView_OrderList.SuspendLayout()
        CType(Me.DataGridView_OrderList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_TB_Help.SuspendLayout()
        Me.Panel_TB_Help_Sub4.SuspendLayout()
        Me.Panel_TB_Help_SubEnd.SuspendLayout()
        Me.Panel_TB_Help_Sub3.SuspendLayout()
        Me.Panel_TB_Help_Sub2.SuspendLayout()
        Me.Panel_TB_Help_Sub1.SuspendLayout()
        Me.Panel_CutListBar.SuspendLayout()
        Me.Panel_Actual_Scheme.SuspendLayout()
        Me.Panel_Cuttings.SuspendLayout()
        Me.Panel_Schemes.SuspendLayout()
        Me.Panel_ActualBar_Sum.SuspendLayout()
        Me.Panel_ActualBar.SuspendLayout()
        Me.Panel_HZ.SuspendLayout()
        CType(Me.PictureBox_Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_DataGridView_CutListBar.SuspendLayout()
        Me.Panel_ClampAdd.SuspendLayout()
        CType(Me.PictureBox_Warning_Clamping, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_EndAdd.SuspendLayout()
        Me.Panel_CutAdd.SuspendLayout()
        Me.Panel_Offcut.SuspendLayout()
        Me.Panel_Efficiency.SuspendLayout()
        Me.Panel_BarLength.SuspendLayout()
        CType(Me.DataGridView_CutListBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_TB_Extras.SuspendLayout()
        Me.Panel_TB_Extras_Sub3.SuspendLayout()
        Me.Panel_TB_Extras_Sub2.SuspendLayout()
        Me.Panel_TB_Extras_SubEnd.SuspendLayout()
        Me.Panel_TB_Extras_Sub1.SuspendLayout()
        CType(Me.PictureBox_Bar_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Bar_Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_TB_Settings
        '
        Me.Panel_TB_Settings.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel_TB_Settings.Controls.Add(Me.Panel_TB_Settings_Sub4)
        Me.Panel_TB_Settings.Controls.Add(Me.Panel_TB_Settings_Sub3)
        Me.Panel_TB_Settings.Controls.Add(Me.Panel_TB_Settings_Sub2)
        Me.Panel_TB_Settings.Controls.Add(Me.Panel_TB_Settings_SubEnd)
        Me.Panel_TB_Settings.Controls.Add(Me.Panel_TB_Settings_Sub1)
        Me.Panel_TB_Settings.Location = New System.Drawing.Point(2, 225)
        Me.Panel_TB_Settings.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_TB_Settings.Name = "Panel_TB_Settings"
        Me.Panel_TB_Settings.Size = New System.Drawing.Size(1400, 80)
        Me.Panel_TB_Settings.TabIndex = 0
        '
        'Panel_TB_Settings_Sub4
        '
        Me.Panel_TB_Settings_Sub4.Controls.Add(Me.Label_Div_TB_Settings_Sub4)
        Me.Panel_TB_Settings_Sub4.Controls.Add(Me.Button_DataStructure)
        Me.Panel_TB_Settings_Sub4.Controls.Add(Me.Label_TB_Settings_Sub4)
        Me.Panel_TB_Settings_Sub4.Location = New System.Drawing.Point(1100, 0)
        Me.Panel_TB_Settings_Sub4.Name = "Panel_TB_Settings_Sub4"
        Me.Panel_TB_Settings_Sub4.Size = New System.Drawing.Size(247, 80)
        Me.Panel_TB_Settings_Sub4.TabIndex = 19
        '
        'Label_Div_TB_Settings_Sub4
        '
        Me.Label_Div_TB_Settings_Sub4.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_Settings_Sub4.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_Settings_Sub4.Name = "Label_Div_TB_Settings_Sub4"
        Me.Label_Div_TB_Settings_Sub4.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_Settings_Sub4.TabIndex = 106
        '
        'Button_DataStructure
        '
        Me.Button_DataStructure.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_DataStructure.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_DataStructure.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_DataStructure.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_DataStructure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_DataStructure.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DataStructure.Image = My.Resources.Resources.datastructure_32
        Me.Button_DataStructure.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_DataStructure.Location = New System.Drawing.Point(10, 6)
        Me.Button_DataStructure.Name = "Button_DataStructure"
        Me.Button_DataStructure.Size = New System.Drawing.Size(106, 56)
        Me.Button_DataStructure.TabIndex = 16
        Me.Button_DataStructure.TabStop = False
        Me.Button_DataStructure.Text = "_Struktur"
        Me.Button_DataStructure.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_DataStructure.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_DataStructure.UseVisualStyleBackColor = False
        '
        'Label_TB_Settings_Sub4
        '
        Me.Label_TB_Settings_Sub4.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_Settings_Sub4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Settings_Sub4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Settings_Sub4.Location = New System.Drawing.Point(4, 64)
        Me.Label_TB_Settings_Sub4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Settings_Sub4.Name = "Label_TB_Settings_Sub4"
        Me.Label_TB_Settings_Sub4.Size = New System.Drawing.Size(200, 16)
        Me.Label_TB_Settings_Sub4.TabIndex = 14
        Me.Label_TB_Settings_Sub4.Text = "_Daten"
        Me.Label_TB_Settings_Sub4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_TB_Settings_Sub3
        '
        Me.Panel_TB_Settings_Sub3.Controls.Add(Me.Label_Div_TB_Settings_Sub3)
        Me.Panel_TB_Settings_Sub3.Controls.Add(Me.Button_PropOrderList)
        Me.Panel_TB_Settings_Sub3.Controls.Add(Me.Label_TB_Settings_Sub3)
        Me.Panel_TB_Settings_Sub3.Controls.Add(Me.Button_PropOffcutList)
        Me.Panel_TB_Settings_Sub3.Controls.Add(Me.Button_PropCutList)
        Me.Panel_TB_Settings_Sub3.Controls.Add(Me.Button_PropPartsList)
        Me.Panel_TB_Settings_Sub3.Location = New System.Drawing.Point(610, 0)
        Me.Panel_TB_Settings_Sub3.Name = "Panel_TB_Settings_Sub3"
        Me.Panel_TB_Settings_Sub3.Size = New System.Drawing.Size(485, 80)
        Me.Panel_TB_Settings_Sub3.TabIndex = 18
        '
        'Label_Div_TB_Settings_Sub3
        '
        Me.Label_Div_TB_Settings_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_Settings_Sub3.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_Settings_Sub3.Name = "Label_Div_TB_Settings_Sub3"
        Me.Label_Div_TB_Settings_Sub3.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_Settings_Sub3.TabIndex = 106
        '
        'Button_PropOrderList
        '
        Me.Button_PropOrderList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_PropOrderList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PropOrderList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_PropOrderList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PropOrderList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PropOrderList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PropOrderList.Image = My.Resources.Resources.prop_orderlist_32
        Me.Button_PropOrderList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_PropOrderList.Location = New System.Drawing.Point(340, 6)
        Me.Button_PropOrderList.Name = "Button_PropOrderList"
        Me.Button_PropOrderList.Size = New System.Drawing.Size(106, 56)
        Me.Button_PropOrderList.TabIndex = 17
        Me.Button_PropOrderList.TabStop = False
        Me.Button_PropOrderList.Text = "_Bestell-Liste"
        Me.Button_PropOrderList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PropOrderList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_PropOrderList.UseVisualStyleBackColor = False
        '
        'Label_TB_Settings_Sub3
        '
        Me.Label_TB_Settings_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_Settings_Sub3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Settings_Sub3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Settings_Sub3.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_Settings_Sub3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Settings_Sub3.Name = "Label_TB_Settings_Sub3"
        Me.Label_TB_Settings_Sub3.Size = New System.Drawing.Size(455, 16)
        Me.Label_TB_Settings_Sub3.TabIndex = 16
        Me.Label_TB_Settings_Sub3.Text = "_Einstellungen für Ansicht, Drucken und Kopieren"
        Me.Label_TB_Settings_Sub3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_PropOffcutList
        '
        Me.Button_PropOffcutList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_PropOffcutList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PropOffcutList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_PropOffcutList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PropOffcutList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PropOffcutList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PropOffcutList.Image = My.Resources.Resources.prop_offcut_list_32
        Me.Button_PropOffcutList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_PropOffcutList.Location = New System.Drawing.Point(230, 6)
        Me.Button_PropOffcutList.Name = "Button_PropOffcutList"
        Me.Button_PropOffcutList.Size = New System.Drawing.Size(106, 56)
        Me.Button_PropOffcutList.TabIndex = 14
        Me.Button_PropOffcutList.TabStop = False
        Me.Button_PropOffcutList.Text = "_Reste-Liste"
        Me.Button_PropOffcutList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PropOffcutList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_PropOffcutList.UseVisualStyleBackColor = False
        '
        'Button_PropCutList
        '
        Me.Button_PropCutList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_PropCutList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PropCutList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_PropCutList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PropCutList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PropCutList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PropCutList.Image = My.Resources.Resources.prop_cutlist_32
        Me.Button_PropCutList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_PropCutList.Location = New System.Drawing.Point(120, 6)
        Me.Button_PropCutList.Name = "Button_PropCutList"
        Me.Button_PropCutList.Size = New System.Drawing.Size(106, 56)
        Me.Button_PropCutList.TabIndex = 13
        Me.Button_PropCutList.TabStop = False
        Me.Button_PropCutList.Text = "_Zuschnitt-Liste"
        Me.Button_PropCutList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PropCutList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_PropCutList.UseVisualStyleBackColor = False
        '
        'Button_PropPartsList
        '
        Me.Button_PropPartsList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_PropPartsList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PropPartsList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_PropPartsList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PropPartsList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PropPartsList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PropPartsList.Image = My.Resources.Resources.prop_partslist_32
        Me.Button_PropPartsList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_PropPartsList.Location = New System.Drawing.Point(10, 6)
        Me.Button_PropPartsList.Name = "Button_PropPartsList"
        Me.Button_PropPartsList.Size = New System.Drawing.Size(106, 56)
        Me.Button_PropPartsList.TabIndex = 12
        Me.Button_PropPartsList.TabStop = False
        Me.Button_PropPartsList.Text = "_Stückliste"
        Me.Button_PropPartsList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PropPartsList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_PropPartsList.UseVisualStyleBackColor = False
        '
        'Panel_TB_Settings_Sub2
        '
        Me.Panel_TB_Settings_Sub2.Controls.Add(Me.Button_Settings_SFP)
        Me.Panel_TB_Settings_Sub2.Controls.Add(Me.Label_Div_TB_Settings_Sub2)
        Me.Panel_TB_Settings_Sub2.Controls.Add(Me.Label_TB_Settings_Sub2)
        Me.Panel_TB_Settings_Sub2.Controls.Add(Me.Button_StandardProperties)
        Me.Panel_TB_Settings_Sub2.Location = New System.Drawing.Point(340, 0)
        Me.Panel_TB_Settings_Sub2.Name = "Panel_TB_Settings_Sub2"
        Me.Panel_TB_Settings_Sub2.Size = New System.Drawing.Size(264, 80)
        Me.Panel_TB_Settings_Sub2.TabIndex = 17
        '
        'Button_Settings_SFP
        '
        Me.Button_Settings_SFP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Settings_SFP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Settings_SFP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Settings_SFP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Settings_SFP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Settings_SFP.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Settings_SFP.Image = My.Resources.Resources.settings_sfp_32
        Me.Button_Settings_SFP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Settings_SFP.Location = New System.Drawing.Point(120, 6)
        Me.Button_Settings_SFP.Name = "Button_Settings_SFP"
        Me.Button_Settings_SFP.Size = New System.Drawing.Size(106, 56)
        Me.Button_Settings_SFP.TabIndex = 107
        Me.Button_Settings_SFP.TabStop = False
        Me.Button_Settings_SFP.Text = "_Normprofile"
        Me.Button_Settings_SFP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Settings_SFP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Settings_SFP.UseVisualStyleBackColor = False
        '
        'Label_Div_TB_Settings_Sub2
        '
        Me.Label_Div_TB_Settings_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_Settings_Sub2.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_Settings_Sub2.Name = "Label_Div_TB_Settings_Sub2"
        Me.Label_Div_TB_Settings_Sub2.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_Settings_Sub2.TabIndex = 106
        '
        'Label_TB_Settings_Sub2
        '
        Me.Label_TB_Settings_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_Settings_Sub2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Settings_Sub2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Settings_Sub2.Location = New System.Drawing.Point(4, 64)
        Me.Label_TB_Settings_Sub2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Settings_Sub2.Name = "Label_TB_Settings_Sub2"
        Me.Label_TB_Settings_Sub2.Size = New System.Drawing.Size(200, 16)
        Me.Label_TB_Settings_Sub2.TabIndex = 14
        Me.Label_TB_Settings_Sub2.Text = "_Berechnung"
        Me.Label_TB_Settings_Sub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_StandardProperties
        '
        Me.Button_StandardProperties.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_StandardProperties.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_StandardProperties.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_StandardProperties.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_StandardProperties.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_StandardProperties.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_StandardProperties.Image = My.Resources.Resources.prop_standard_bar_32
        Me.Button_StandardProperties.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_StandardProperties.Location = New System.Drawing.Point(10, 6)
        Me.Button_StandardProperties.Name = "Button_StandardProperties"
        Me.Button_StandardProperties.Size = New System.Drawing.Size(106, 56)
        Me.Button_StandardProperties.TabIndex = 13
        Me.Button_StandardProperties.TabStop = False
        Me.Button_StandardProperties.Text = "_Standardstang"
        Me.Button_StandardProperties.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_StandardProperties.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_StandardProperties.UseVisualStyleBackColor = False
        '
        'Panel_TB_Settings_SubEnd
        '
        Me.Panel_TB_Settings_SubEnd.Controls.Add(Me.Label_Div_TB_Settings_SubEnd)
        Me.Panel_TB_Settings_SubEnd.Location = New System.Drawing.Point(1350, 0)
        Me.Panel_TB_Settings_SubEnd.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_TB_Settings_SubEnd.Name = "Panel_TB_Settings_SubEnd"
        Me.Panel_TB_Settings_SubEnd.Size = New System.Drawing.Size(24, 80)
        Me.Panel_TB_Settings_SubEnd.TabIndex = 16
        '
        'Label_Div_TB_Settings_SubEnd
        '
        Me.Label_Div_TB_Settings_SubEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_Settings_SubEnd.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_Settings_SubEnd.Name = "Label_Div_TB_Settings_SubEnd"
        Me.Label_Div_TB_Settings_SubEnd.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_Settings_SubEnd.TabIndex = 106
        '
        'Panel_TB_Settings_Sub1
        '
        Me.Panel_TB_Settings_Sub1.Controls.Add(Me.Button_ExchangeRates)
        Me.Panel_TB_Settings_Sub1.Controls.Add(Me.Label_TB_Settings_Sub1)
        Me.Panel_TB_Settings_Sub1.Controls.Add(Me.Button_General)
        Me.Panel_TB_Settings_Sub1.Location = New System.Drawing.Point(0, 0)
        Me.Panel_TB_Settings_Sub1.Name = "Panel_TB_Settings_Sub1"
        Me.Panel_TB_Settings_Sub1.Size = New System.Drawing.Size(306, 80)
        Me.Panel_TB_Settings_Sub1.TabIndex = 14
        '
        'Button_ExchangeRates
        '
        Me.Button_ExchangeRates.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ExchangeRates.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ExchangeRates.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ExchangeRates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ExchangeRates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ExchangeRates.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ExchangeRates.Image = My.Resources.Resources.currency_update_32
        Me.Button_ExchangeRates.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_ExchangeRates.Location = New System.Drawing.Point(118, 6)
        Me.Button_ExchangeRates.Name = "Button_ExchangeRates"
        Me.Button_ExchangeRates.Size = New System.Drawing.Size(106, 56)
        Me.Button_ExchangeRates.TabIndex = 15
        Me.Button_ExchangeRates.TabStop = False
        Me.Button_ExchangeRates.Text = "_Wechselkurse"
        Me.Button_ExchangeRates.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ExchangeRates.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_ExchangeRates.UseVisualStyleBackColor = False
        '
        'Label_TB_Settings_Sub1
        '
        Me.Label_TB_Settings_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_Settings_Sub1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Settings_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Settings_Sub1.Location = New System.Drawing.Point(4, 64)
        Me.Label_TB_Settings_Sub1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Settings_Sub1.Name = "Label_TB_Settings_Sub1"
        Me.Label_TB_Settings_Sub1.Size = New System.Drawing.Size(200, 16)
        Me.Label_TB_Settings_Sub1.TabIndex = 14
        Me.Label_TB_Settings_Sub1.Text = "_Allgemein"
        Me.Label_TB_Settings_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_General
        '
        Me.Button_General.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_General.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_General.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_General.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_General.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_General.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_General.Image = My.Resources.Resources.settings_32
        Me.Button_General.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_General.Location = New System.Drawing.Point(8, 6)
        Me.Button_General.Name = "Button_General"
        Me.Button_General.Size = New System.Drawing.Size(106, 56)
        Me.Button_General.TabIndex = 13
        Me.Button_General.TabStop = False
        Me.Button_General.Text = "_Allgemein"
        Me.Button_General.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_General.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_General.UseVisualStyleBackColor = False
        '
        'Panel_TB_CutList
        '
        Me.Panel_TB_CutList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel_TB_CutList.Controls.Add(Me.Panel_TB_CutList_Sub3)
        Me.Panel_TB_CutList.Controls.Add(Me.Panel_TB_CutList_SubEnd)
        Me.Panel_TB_CutList.Controls.Add(Me.Panel_TB_CutList_Sub2)
        Me.Panel_TB_CutList.Controls.Add(Me.Panel_TB_CutList_Sub1)
        Me.Panel_TB_CutList.Location = New System.Drawing.Point(2, 142)
        Me.Panel_TB_CutList.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_TB_CutList.Name = "Panel_TB_CutList"
        Me.Panel_TB_CutList.Size = New System.Drawing.Size(1346, 80)
        Me.Panel_TB_CutList.TabIndex = 3
        '
        'Panel_TB_CutList_Sub3
        '
        Me.Panel_TB_CutList_Sub3.Controls.Add(Me.Label_Div_TB_CutList_Sub3)
        Me.Panel_TB_CutList_Sub3.Controls.Add(Me.Label_TB_CutList_Sub3)
        Me.Panel_TB_CutList_Sub3.Controls.Add(Me.Button_Copy_CutList)
        Me.Panel_TB_CutList_Sub3.Controls.Add(Me.Button_Print_CutList)
        Me.Panel_TB_CutList_Sub3.Location = New System.Drawing.Point(900, 0)
        Me.Panel_TB_CutList_Sub3.Name = "Panel_TB_CutList_Sub3"
        Me.Panel_TB_CutList_Sub3.Size = New System.Drawing.Size(359, 80)
        Me.Panel_TB_CutList_Sub3.TabIndex = 16
        '
        'Label_Div_TB_CutList_Sub3
        '
        Me.Label_Div_TB_CutList_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_CutList_Sub3.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_CutList_Sub3.Name = "Label_Div_TB_CutList_Sub3"
        Me.Label_Div_TB_CutList_Sub3.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_CutList_Sub3.TabIndex = 106
        '
        'Label_TB_CutList_Sub3
        '
        Me.Label_TB_CutList_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_CutList_Sub3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_CutList_Sub3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_CutList_Sub3.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_CutList_Sub3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_CutList_Sub3.Name = "Label_TB_CutList_Sub3"
        Me.Label_TB_CutList_Sub3.Size = New System.Drawing.Size(333, 16)
        Me.Label_TB_CutList_Sub3.TabIndex = 16
        Me.Label_TB_CutList_Sub3.Text = "_Liste"
        Me.Label_TB_CutList_Sub3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Copy_CutList
        '
        Me.Button_Copy_CutList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Copy_CutList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Copy_CutList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Copy_CutList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Copy_CutList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Copy_CutList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Copy_CutList.Image = My.Resources.Resources.copy_32
        Me.Button_Copy_CutList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Copy_CutList.Location = New System.Drawing.Point(100, 6)
        Me.Button_Copy_CutList.Name = "Button_Copy_CutList"
        Me.Button_Copy_CutList.Size = New System.Drawing.Size(86, 56)
        Me.Button_Copy_CutList.TabIndex = 13
        Me.Button_Copy_CutList.TabStop = False
        Me.Button_Copy_CutList.Text = "_Kopieren"
        Me.Button_Copy_CutList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Copy_CutList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Copy_CutList.UseVisualStyleBackColor = False
        '
        'Button_Print_CutList
        '
        Me.Button_Print_CutList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Print_CutList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Print_CutList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Print_CutList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Print_CutList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Print_CutList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Print_CutList.Image = My.Resources.Resources.printer_32
        Me.Button_Print_CutList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Print_CutList.Location = New System.Drawing.Point(10, 6)
        Me.Button_Print_CutList.Name = "Button_Print_CutList"
        Me.Button_Print_CutList.Size = New System.Drawing.Size(86, 56)
        Me.Button_Print_CutList.TabIndex = 12
        Me.Button_Print_CutList.TabStop = False
        Me.Button_Print_CutList.Text = "_Drucken"
        Me.Button_Print_CutList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Print_CutList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Print_CutList.UseVisualStyleBackColor = False
        '
        'Panel_TB_CutList_SubEnd
        '
        Me.Panel_TB_CutList_SubEnd.Controls.Add(Me.Label_Div_TB_CutList_SubEnd)
        Me.Panel_TB_CutList_SubEnd.Location = New System.Drawing.Point(1300, 0)
        Me.Panel_TB_CutList_SubEnd.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_TB_CutList_SubEnd.Name = "Panel_TB_CutList_SubEnd"
        Me.Panel_TB_CutList_SubEnd.Size = New System.Drawing.Size(24, 80)
        Me.Panel_TB_CutList_SubEnd.TabIndex = 15
        '
        'Label_Div_TB_CutList_SubEnd
        '
        Me.Label_Div_TB_CutList_SubEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_CutList_SubEnd.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_CutList_SubEnd.Name = "Label_Div_TB_CutList_SubEnd"
        Me.Label_Div_TB_CutList_SubEnd.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_CutList_SubEnd.TabIndex = 106
        '
        'Panel_TB_CutList_Sub2
        '
        Me.Panel_TB_CutList_Sub2.Controls.Add(Me.Label_Div_TB_CutList_Sub2)
        Me.Panel_TB_CutList_Sub2.Controls.Add(Me.Button_ViewCutListBar)
        Me.Panel_TB_CutList_Sub2.Controls.Add(Me.Label_TB_CutList_Sub2)
        Me.Panel_TB_CutList_Sub2.Controls.Add(Me.Button_ViewOrderList)
        Me.Panel_TB_CutList_Sub2.Controls.Add(Me.Button_ViewOffcutList)
        Me.Panel_TB_CutList_Sub2.Controls.Add(Me.Button_ViewCutList)
        Me.Panel_TB_CutList_Sub2.Location = New System.Drawing.Point(350, 0)
        Me.Panel_TB_CutList_Sub2.Name = "Panel_TB_CutList_Sub2"
        Me.Panel_TB_CutList_Sub2.Size = New System.Drawing.Size(469, 80)
        Me.Panel_TB_CutList_Sub2.TabIndex = 14
        '
        'Label_Div_TB_CutList_Sub2
        '
        Me.Label_Div_TB_CutList_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_CutList_Sub2.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_CutList_Sub2.Name = "Label_Div_TB_CutList_Sub2"
        Me.Label_Div_TB_CutList_Sub2.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_CutList_Sub2.TabIndex = 106
        '
        'Button_ViewCutListBar
        '
        Me.Button_ViewCutListBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ViewCutListBar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ViewCutListBar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ViewCutListBar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ViewCutListBar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ViewCutListBar.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ViewCutListBar.Image = My.Resources.Resources.cutlist_bar_32
        Me.Button_ViewCutListBar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_ViewCutListBar.Location = New System.Drawing.Point(120, 6)
        Me.Button_ViewCutListBar.Name = "Button_ViewCutListBar"
        Me.Button_ViewCutListBar.Size = New System.Drawing.Size(106, 56)
        Me.Button_ViewCutListBar.TabIndex = 17
        Me.Button_ViewCutListBar.TabStop = False
        Me.Button_ViewCutListBar.Text = "_Z-Liste Bar"
        Me.Button_ViewCutListBar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ViewCutListBar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_ViewCutListBar.UseVisualStyleBackColor = False
        '
        'Label_TB_CutList_Sub2
        '
        Me.Label_TB_CutList_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_CutList_Sub2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_CutList_Sub2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_CutList_Sub2.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_CutList_Sub2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_CutList_Sub2.Name = "Label_TB_CutList_Sub2"
        Me.Label_TB_CutList_Sub2.Size = New System.Drawing.Size(436, 16)
        Me.Label_TB_CutList_Sub2.TabIndex = 16
        Me.Label_TB_CutList_Sub2.Text = "_Ansicht"
        Me.Label_TB_CutList_Sub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_ViewOrderList
        '
        Me.Button_ViewOrderList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ViewOrderList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ViewOrderList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ViewOrderList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ViewOrderList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ViewOrderList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ViewOrderList.Image = My.Resources.Resources.orderlist_32
        Me.Button_ViewOrderList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_ViewOrderList.Location = New System.Drawing.Point(340, 6)
        Me.Button_ViewOrderList.Name = "Button_ViewOrderList"
        Me.Button_ViewOrderList.Size = New System.Drawing.Size(106, 56)
        Me.Button_ViewOrderList.TabIndex = 14
        Me.Button_ViewOrderList.TabStop = False
        Me.Button_ViewOrderList.Text = "_Bestell-Liste"
        Me.Button_ViewOrderList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ViewOrderList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_ViewOrderList.UseVisualStyleBackColor = False
        '
        'Button_ViewOffcutList
        '
        Me.Button_ViewOffcutList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ViewOffcutList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ViewOffcutList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ViewOffcutList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ViewOffcutList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ViewOffcutList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ViewOffcutList.Image = My.Resources.Resources.offcut_list_32
        Me.Button_ViewOffcutList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_ViewOffcutList.Location = New System.Drawing.Point(230, 6)
        Me.Button_ViewOffcutList.Name = "Button_ViewOffcutList"
        Me.Button_ViewOffcutList.Size = New System.Drawing.Size(106, 56)
        Me.Button_ViewOffcutList.TabIndex = 13
        Me.Button_ViewOffcutList.TabStop = False
        Me.Button_ViewOffcutList.Text = "_Reste-Liste"
        Me.Button_ViewOffcutList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ViewOffcutList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_ViewOffcutList.UseVisualStyleBackColor = False
        '
        'Button_ViewCutList
        '
        Me.Button_ViewCutList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ViewCutList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ViewCutList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ViewCutList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ViewCutList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ViewCutList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ViewCutList.Image = My.Resources.Resources.cutlist_32
        Me.Button_ViewCutList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_ViewCutList.Location = New System.Drawing.Point(10, 6)
        Me.Button_ViewCutList.Name = "Button_ViewCutList"
        Me.Button_ViewCutList.Size = New System.Drawing.Size(106, 56)
        Me.Button_ViewCutList.TabIndex = 12
        Me.Button_ViewCutList.TabStop = False
        Me.Button_ViewCutList.Text = "_Zuschnitt-Liste"
        Me.Button_ViewCutList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ViewCutList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_ViewCutList.UseVisualStyleBackColor = False
        '
        'Panel_TB_CutList_Sub1
        '
        Me.Panel_TB_CutList_Sub1.Controls.Add(Me.Button_XCalc)
        Me.Panel_TB_CutList_Sub1.Controls.Add(Me.Panel_Stck_PL)
        Me.Panel_TB_CutList_Sub1.Controls.Add(Me.Label_TB_CutList_Sub1)
        Me.Panel_TB_CutList_Sub1.Controls.Add(Me.Button_Calc)
        Me.Panel_TB_CutList_Sub1.Location = New System.Drawing.Point(0, 0)
        Me.Panel_TB_CutList_Sub1.Name = "Panel_TB_CutList_Sub1"
        Me.Panel_TB_CutList_Sub1.Size = New System.Drawing.Size(335, 80)
        Me.Panel_TB_CutList_Sub1.TabIndex = 13
        '
        'Button_XCalc
        '
        Me.Button_XCalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_XCalc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_XCalc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_XCalc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_XCalc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_XCalc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_XCalc.Image = My.Resources.Resources.cancel_16
        Me.Button_XCalc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_XCalc.Location = New System.Drawing.Point(8, 6)
        Me.Button_XCalc.Name = "Button_XCalc"
        Me.Button_XCalc.Size = New System.Drawing.Size(200, 26)
        Me.Button_XCalc.TabIndex = 16
        Me.Button_XCalc.TabStop = False
        Me.Button_XCalc.Text = "_Berechnung abbrechen"
        Me.Button_XCalc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_XCalc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_XCalc.UseVisualStyleBackColor = False
        Me.Button_XCalc.Visible = False
        '
        'Panel_Stck_PL
        '
        Me.Panel_Stck_PL.BackgroundImage = My.Resources.Resources.input_200x22_f
        Me.Panel_Stck_PL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Stck_PL.Controls.Add(Me.TextBox_Stck_PL)
        Me.Panel_Stck_PL.Controls.Add(Me.Label_Stck_PL)
        Me.Panel_Stck_PL.Location = New System.Drawing.Point(8, 40)
        Me.Panel_Stck_PL.Name = "Panel_Stck_PL"
        Me.Panel_Stck_PL.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Stck_PL.TabIndex = 15
        '
        'TextBox_Stck_PL
        '
        Me.TextBox_Stck_PL.BackColor = System.Drawing.Color.White
        Me.TextBox_Stck_PL.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Stck_PL.Location = New System.Drawing.Point(171, 2)
        Me.TextBox_Stck_PL.MaxLength = 2
        Me.TextBox_Stck_PL.Name = "TextBox_Stck_PL"
        Me.TextBox_Stck_PL.Size = New System.Drawing.Size(28, 20)
        Me.TextBox_Stck_PL.TabIndex = 1
        Me.TextBox_Stck_PL.Text = "99"
        Me.TextBox_Stck_PL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Stck_PL.WordWrap = False
        '
        'Label_Stck_PL
        '
        Me.Label_Stck_PL.BackColor = System.Drawing.Color.Transparent
        Me.Label_Stck_PL.ForeColor = System.Drawing.Color.Black
        Me.Label_Stck_PL.Location = New System.Drawing.Point(5, 2)
        Me.Label_Stck_PL.Name = "Label_Stck_PL"
        Me.Label_Stck_PL.Size = New System.Drawing.Size(164, 18)
        Me.Label_Stck_PL.TabIndex = 0
        Me.Label_Stck_PL.Text = "_Benötigte Gesamtanz. (1...99):"
        Me.Label_Stck_PL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_TB_CutList_Sub1
        '
        Me.Label_TB_CutList_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
