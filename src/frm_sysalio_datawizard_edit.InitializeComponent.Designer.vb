Partial Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_datawizard_edit))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_DWE_Def_2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RadioButton_HGW1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_HGW2 = New System.Windows.Forms.RadioButton()
        Me.Button_Mat_Remove = New System.Windows.Forms.Button()
        Me.Button_Mat_Add = New System.Windows.Forms.Button()
        Me.DataGridView_Mat = New System.Windows.Forms.DataGridView()
        Me.Label_Def_Mat = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label_Div4 = New System.Windows.Forms.Label()
        Me.Panel_MC = New System.Windows.Forms.Panel()
        Me.Button_Combo_MC = New System.Windows.Forms.Button()
        Me.Label_MC_Text = New System.Windows.Forms.Label()
        Me.Label_MC = New System.Windows.Forms.Label()
        Me.ComboBox_MC = New System.Windows.Forms.ComboBox()
        Me.PictureBox_MC = New System.Windows.Forms.PictureBox()
        Me.Label_Def_MC = New System.Windows.Forms.Label()
        Me.Panel_DWE_Def_3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button_SetAll_ClampAdd = New System.Windows.Forms.Button()
        Me.Panel_ClampAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_ClampAdd = New System.Windows.Forms.PictureBox()
        Me.ULabel_ClampAdd = New System.Windows.Forms.Label()
        Me.TextBox_ClampAdd = New System.Windows.Forms.TextBox()
        Me.Label_ClampAdd = New System.Windows.Forms.Label()
        Me.Button_SetAll_EndAdd = New System.Windows.Forms.Button()
        Me.Button_SetAll_CutAdd = New System.Windows.Forms.Button()
        Me.Label_Def_General2 = New System.Windows.Forms.Label()
        Me.Button_SetAll_LLmin = New System.Windows.Forms.Button()
        Me.Panel_LLmin = New System.Windows.Forms.Panel()
        Me.ULabel_LLmin = New System.Windows.Forms.Label()
        Me.TextBox_LLmin = New System.Windows.Forms.TextBox()
        Me.Label_LLmin = New System.Windows.Forms.Label()
        Me.Panel_CutAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_CutAdd = New System.Windows.Forms.PictureBox()
        Me.ULabel_CutAdd = New System.Windows.Forms.Label()
        Me.TextBox_CutAdd = New System.Windows.Forms.TextBox()
        Me.Label_CutAdd = New System.Windows.Forms.Label()
        Me.Panel_EndAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_EndAdd = New System.Windows.Forms.PictureBox()
        Me.ULabel_EndAdd = New System.Windows.Forms.Label()
        Me.TextBox_EndAdd = New System.Windows.Forms.TextBox()
        Me.Label_EndAdd = New System.Windows.Forms.Label()
        Me.Panel_LL = New System.Windows.Forms.Panel()
        Me.CheckBox_LL_10000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_8000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_4000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_18000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_5000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_15000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_User = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_12000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_6000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_3000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_1000 = New System.Windows.Forms.CheckBox()
        Me.Label_Div5 = New System.Windows.Forms.Label()
        Me.Button_SetAll_LL = New System.Windows.Forms.Button()
        Me.Panel_LL_User = New System.Windows.Forms.Panel()
        Me.ULabel_LL_User = New System.Windows.Forms.Label()
        Me.TextBox_LL_User = New System.Windows.Forms.TextBox()
        Me.Label_LL_User = New System.Windows.Forms.Label()
        Me.Label_Def_General = New System.Windows.Forms.Label()
        Me.Panel_DWE_Def_4 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button_Info_Edit = New System.Windows.Forms.Button()
        Me.Button_RecPos_Down = New System.Windows.Forms.Button()
        Me.Button_RecPos_Up = New System.Windows.Forms.Button()
        Me.Button_Info_Remove = New System.Windows.Forms.Button()
        Me.Button_Info_Add = New System.Windows.Forms.Button()
        Me.Button_Info_Insert = New System.Windows.Forms.Button()
        Me.DataGridView_Info = New System.Windows.Forms.DataGridView()
        Me.Label_Def_Info = New System.Windows.Forms.Label()
        Me.Panel_DWE_Def_5 = New System.Windows.Forms.Panel()
        Me.Label_Info_BG_Count = New System.Windows.Forms.Label()
        Me.Panel_Dim_Buttons = New System.Windows.Forms.Panel()
        Me.Button_Dim_GoUp = New System.Windows.Forms.Button()
        Me.Panel_Dec = New System.Windows.Forms.Panel()
        Me.Label_Dec = New System.Windows.Forms.Label()
        Me.Button_Dec_Minus = New System.Windows.Forms.Button()
        Me.Button_Dec_Plus = New System.Windows.Forms.Button()
        Me.Button_Dim_GoDown = New System.Windows.Forms.Button()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.Panel_ColumnsSize = New System.Windows.Forms.Panel()
        Me.CheckBox_ColumnSize = New System.Windows.Forms.CheckBox()
        Me.Button_Dim_Edit = New System.Windows.Forms.Button()
        Me.Button_DimPos_Down = New System.Windows.Forms.Button()
        Me.Button_DimPos_Up = New System.Windows.Forms.Button()
        Me.Button_Dim_Remove = New System.Windows.Forms.Button()
        Me.Button_Dim_Add = New System.Windows.Forms.Button()
        Me.Button_Dim_Insert = New System.Windows.Forms.Button()
        Me.DataGridView_Dim = New System.Windows.Forms.DataGridView()
        Me.Label_Create_Dim = New System.Windows.Forms.Label()
        Me.Panel_DWE_Def_6 = New System.Windows.Forms.Panel()
        Me.Panel_HZ_Buttons = New System.Windows.Forms.Panel()
        Me.Label_VDiv1 = New System.Windows.Forms.Label()
        Me.Button_HZ_GoDown = New System.Windows.Forms.Button()
        Me.Button_HZ_GoUp = New System.Windows.Forms.Button()
        Me.Button_SFP_Editor = New System.Windows.Forms.Button()
        Me.Button_RemoveFlag = New System.Windows.Forms.Button()
        Me.Button_SetDisabled = New System.Windows.Forms.Button()
        Me.Button_SetFav = New System.Windows.Forms.Button()
        Me.Panel_ColumnsSizeHZ = New System.Windows.Forms.Panel()
        Me.CheckBox_ColumnSizeHZ = New System.Windows.Forms.CheckBox()
        Me.Button_HZ_Edit = New System.Windows.Forms.Button()
        Me.DataGridView_HZ = New System.Windows.Forms.DataGridView()
        Me.Label_HZ_Data = New System.Windows.Forms.Label()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.PictureBox_TrafficLight = New System.Windows.Forms.PictureBox()
        Me.Button_SaveDB = New System.Windows.Forms.Button()
        Me.Panel_Step = New System.Windows.Forms.Panel()
        Me.Label_Step = New System.Windows.Forms.Label()
        Me.RadioButton_Step4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Step3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Step2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Step1 = New System.Windows.Forms.RadioButton()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.picFav = New System.Windows.Forms.PictureBox()
        Me.picDisabled = New System.Windows.Forms.PictureBox()
        Me.picEmpty = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button_SetAll_HZ_short = New System.Windows.Forms.Button()
        Me.Label_Div2 = New System.Windows.Forms.Label()
        Me.Panel_HZ_short = New System.Windows.Forms.Panel()
        Me.TextBox_HZ_short = New System.Windows.Forms.TextBox()
        Me.Label_HZ_short = New System.Windows.Forms.Label()
        Me.Panel_HZ = New System.Windows.Forms.Panel()
        Me.TextBox_HZ = New System.Windows.Forms.TextBox()
        Me.Label_HZ = New System.Windows.Forms.Label()
        Me.Label_Def_HZ = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label_Div3 = New System.Windows.Forms.Label()
        Me.Label_Def_Icon2 = New System.Windows.Forms.Label()
        Me.Button_CusTest = New System.Windows.Forms.Button()
        Me.Label_FileName_Icon = New System.Windows.Forms.Label()
        Me.Button_SetPath_Icon = New System.Windows.Forms.Button()
        Me.Button_Reset_Icon = New System.Windows.Forms.Button()
        Me.Label_Def_Icon = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button_Reset_GFX = New System.Windows.Forms.Button()
        Me.Button_SetPath_GFX = New System.Windows.Forms.Button()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.Label_FileName_GFX = New System.Windows.Forms.Label()
        Me.Label_Def_GFX = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label_Div1 = New System.Windows.Forms.Label()
        Me.Panel_Templates = New System.Windows.Forms.Panel()
        Me.Button_Combo_Templates = New System.Windows.Forms.Button()
        Me.Label_Templates_Text = New System.Windows.Forms.Label()
        Me.Label_Templates = New System.Windows.Forms.Label()
        Me.ComboBox_Templates = New System.Windows.Forms.ComboBox()
        Me.Label_Def_Templates = New System.Windows.Forms.Label()
        Me.Panel_DWE_Def_1 = New System.Windows.Forms.Panel()
        Me.Panel_DWE_Def_2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.DataGridView_Mat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel_MC.SuspendLayout()
        CType(Me.PictureBox_MC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_DWE_Def_3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel_ClampAdd.SuspendLayout()
        CType(Me.PictureBox_ClampAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_LLmin.SuspendLayout()
        Me.Panel_CutAdd.SuspendLayout()
        CType(Me.PictureBox_CutAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_EndAdd.SuspendLayout()
        CType(Me.PictureBox_EndAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_LL.SuspendLayout()
        Me.Panel_LL_User.SuspendLayout()
        Me.Panel_DWE_Def_4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.DataGridView_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_DWE_Def_5.SuspendLayout()
        Me.Panel_Dim_Buttons.SuspendLayout()
        Me.Panel_Dec.SuspendLayout()
        Me.Panel_ColumnsSize.SuspendLayout()
        CType(Me.DataGridView_Dim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_DWE_Def_6.SuspendLayout()
        Me.Panel_HZ_Buttons.SuspendLayout()
        Me.Panel_ColumnsSizeHZ.SuspendLayout()
        CType(Me.DataGridView_HZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttonbar.SuspendLayout()
        CType(Me.PictureBox_TrafficLight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Step.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        CType(Me.picFav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel_HZ_short.SuspendLayout()
        Me.Panel_HZ.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel_Templates.SuspendLayout()
        Me.Panel_DWE_Def_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(1026, 575)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 48
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_DWE_Def_2
        '
        Me.Panel_DWE_Def_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_DWE_Def_2.Controls.Add(Me.Panel5)
        Me.Panel_DWE_Def_2.Controls.Add(Me.Panel4)
        Me.Panel_DWE_Def_2.Location = New System.Drawing.Point(423, 39)
        Me.Panel_DWE_Def_2.Name = "Panel_DWE_Def_2"
        Me.Panel_DWE_Def_2.Size = New System.Drawing.Size(420, 530)
        Me.Panel_DWE_Def_2.TabIndex = 49
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.RadioButton_HGW1)
        Me.Panel5.Controls.Add(Me.RadioButton_HGW2)
        Me.Panel5.Controls.Add(Me.Button_Mat_Remove)
        Me.Panel5.Controls.Add(Me.Button_Mat_Add)
        Me.Panel5.Controls.Add(Me.DataGridView_Mat)
        Me.Panel5.Controls.Add(Me.Label_Def_Mat)
        Me.Panel5.Location = New System.Drawing.Point(0, 195)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(420, 335)
        Me.Panel5.TabIndex = 85
        '
        'RadioButton_HGW1
        '
        Me.RadioButton_HGW1.AutoSize = True
        Me.RadioButton_HGW1.Checked = True
        Me.RadioButton_HGW1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_HGW1.Location = New System.Drawing.Point(10, 292)
        Me.RadioButton_HGW1.Name = "RadioButton_HGW1"
        Me.RadioButton_HGW1.Size = New System.Drawing.Size(403, 17)
        Me.RadioButton_HGW1.TabIndex = 86
        Me.RadioButton_HGW1.TabStop = True
        Me.RadioButton_HGW1.Text = "_Handelsgewichte mit den berechneten längenbezogenen Massen gleichsetzen"
        Me.RadioButton_HGW1.UseVisualStyleBackColor = True
        '
        'RadioButton_HGW2
        '
        Me.RadioButton_HGW2.AutoSize = True
        Me.RadioButton_HGW2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_HGW2.Location = New System.Drawing.Point(10, 312)
        Me.RadioButton_HGW2.Name = "RadioButton_HGW2"
        Me.RadioButton_HGW2.Size = New System.Drawing.Size(368, 17)
        Me.RadioButton_HGW2.TabIndex = 85
        Me.RadioButton_HGW2.Text = "_Handelsgewichte vom Ausgangsmaterial (erster Werkstoff) übernehmen"
        Me.RadioButton_HGW2.UseVisualStyleBackColor = True
        '
        'Button_Mat_Remove
        '
        Me.Button_Mat_Remove.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Mat_Remove.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Mat_Remove.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Mat_Remove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Mat_Remove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Mat_Remove.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Mat_Remove.ForeColor = System.Drawing.Color.Black
        Me.Button_Mat_Remove.Image = My.Resources.Resources.delete_16
        Me.Button_Mat_Remove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Mat_Remove.Location = New System.Drawing.Point(250, 262)
        Me.Button_Mat_Remove.Name = "Button_Mat_Remove"
        Me.Button_Mat_Remove.Size = New System.Drawing.Size(161, 26)
        Me.Button_Mat_Remove.TabIndex = 84
        Me.Button_Mat_Remove.TabStop = False
        Me.Button_Mat_Remove.Text = "_Werkstoff entfernen"
        Me.Button_Mat_Remove.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Mat_Remove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Mat_Remove.UseVisualStyleBackColor = False
        '
        'Button_Mat_Add
        '
        Me.Button_Mat_Add.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Mat_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Mat_Add.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Mat_Add.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Mat_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Mat_Add.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Mat_Add.ForeColor = System.Drawing.Color.Black
        Me.Button_Mat_Add.Image = My.Resources.Resources.add_16
        Me.Button_Mat_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Mat_Add.Location = New System.Drawing.Point(10, 262)
        Me.Button_Mat_Add.Name = "Button_Mat_Add"
        Me.Button_Mat_Add.Size = New System.Drawing.Size(161, 26)
        Me.Button_Mat_Add.TabIndex = 83
        Me.Button_Mat_Add.TabStop = False
        Me.Button_Mat_Add.Text = "_Werkstoff hinzufügen"
        Me.Button_Mat_Add.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Mat_Add.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Mat_Add.UseVisualStyleBackColor = False
        '
        'DataGridView_Mat
        '
        Me.DataGridView_Mat.AllowUserToAddRows = False
        Me.DataGridView_Mat.AllowUserToDeleteRows = False
        Me.DataGridView_Mat.AllowUserToResizeRows = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Mat.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView_Mat.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Mat.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Mat.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Mat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView_Mat.ColumnHeadersHeight = 32
        Me.DataGridView_Mat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Mat.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridView_Mat.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Mat.EnableHeadersVisualStyles = False
        Me.DataGridView_Mat.GridColor = System.Drawing.Color.White
        Me.DataGridView_Mat.Location = New System.Drawing.Point(10, 30)
        Me.DataGridView_Mat.MultiSelect = False
        Me.DataGridView_Mat.Name = "DataGridView_Mat"
        Me.DataGridView_Mat.ReadOnly = True
        Me.DataGridView_Mat.RowHeadersVisible = False
        Me.DataGridView_Mat.RowTemplate.Height = 17
        Me.DataGridView_Mat.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Mat.ShowCellErrors = False
        Me.DataGridView_Mat.ShowCellToolTips = False
        Me.DataGridView_Mat.ShowEditingIcon = False
        Me.DataGridView_Mat.ShowRowErrors = False
        Me.DataGridView_Mat.Size = New System.Drawing.Size(400, 226)
        Me.DataGridView_Mat.TabIndex = 82
        '
        'Label_Def_Mat
        '
        Me.Label_Def_Mat.AutoSize = True
        Me.Label_Def_Mat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_Mat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_Mat.Location = New System.Drawing.Point(10, 6)
        Me.Label_Def_Mat.Name = "Label_Def_Mat"
        Me.Label_Def_Mat.Size = New System.Drawing.Size(186, 19)
        Me.Label_Def_Mat.TabIndex = 81
        Me.Label_Def_Mat.Text = "_Werkstoffe / Materialien"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label_Div4)
        Me.Panel4.Controls.Add(Me.Panel_MC)
        Me.Panel4.Controls.Add(Me.PictureBox_MC)
        Me.Panel4.Controls.Add(Me.Label_Def_MC)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(420, 190)
        Me.Panel4.TabIndex = 83
        '
        'Label_Div4
        '
        Me.Label_Div4.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div4.Location = New System.Drawing.Point(6, 189)
        Me.Label_Div4.Name = "Label_Div4"
        Me.Label_Div4.Size = New System.Drawing.Size(406, 1)
        Me.Label_Div4.TabIndex = 106
        '
        'Panel_MC
        '
        Me.Panel_MC.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_MC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_MC.Controls.Add(Me.Button_Combo_MC)
        Me.Panel_MC.Controls.Add(Me.Label_MC_Text)
        Me.Panel_MC.Controls.Add(Me.Label_MC)
        Me.Panel_MC.Controls.Add(Me.ComboBox_MC)
        Me.Panel_MC.Location = New System.Drawing.Point(10, 30)
        Me.Panel_MC.Name = "Panel_MC"
        Me.Panel_MC.Size = New System.Drawing.Size(400, 22)
        Me.Panel_MC.TabIndex = 82
        '
        'Button_Combo_MC
        '
        Me.Button_Combo_MC.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_MC.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_MC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_MC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_MC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_MC.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_MC.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_MC.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_MC.Location = New System.Drawing.Point(381, 0)
        Me.Button_Combo_MC.Name = "Button_Combo_MC"
        Me.Button_Combo_MC.Size = New System.Drawing.Size(19, 22)
        Me.Button_Combo_MC.TabIndex = 60
        Me.Button_Combo_MC.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_MC.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_MC.UseVisualStyleBackColor = False
        '
        'Label_MC_Text
        '
        Me.Label_MC_Text.AutoEllipsis = True
        Me.Label_MC_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_MC_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_MC_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_MC_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_MC_Text.Location = New System.Drawing.Point(128, 0)
        Me.Label_MC_Text.Name = "Label_MC_Text"
        Me.Label_MC_Text.Size = New System.Drawing.Size(254, 22)
        Me.Label_MC_Text.TabIndex = 52
        Me.Label_MC_Text.Text = "---"
        Me.Label_MC_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_MC
        '
        Me.Label_MC.BackColor = System.Drawing.Color.Transparent
        Me.Label_MC.ForeColor = System.Drawing.Color.Black
        Me.Label_MC.Location = New System.Drawing.Point(5, 2)
        Me.Label_MC.Name = "Label_MC"
        Me.Label_MC.Size = New System.Drawing.Size(123, 18)
        Me.Label_MC.TabIndex = 0
        Me.Label_MC.Text = "_Gehrungsschnitt-Set:"
        Me.Label_MC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_MC
        '
        Me.ComboBox_MC.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox_MC.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_MC.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_MC.FormattingEnabled = True
        Me.ComboBox_MC.Location = New System.Drawing.Point(130, 0)
        Me.ComboBox_MC.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_MC.Name = "ComboBox_MC"
        Me.ComboBox_MC.Size = New System.Drawing.Size(269, 21)
        Me.ComboBox_MC.TabIndex = 51
        '
        'PictureBox_MC
        '
        Me.PictureBox_MC.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox_MC.Location = New System.Drawing.Point(10, 61)
        Me.PictureBox_MC.Name = "PictureBox_MC"
        Me.PictureBox_MC.Size = New System.Drawing.Size(400, 118)
        Me.PictureBox_MC.TabIndex = 81
        Me.PictureBox_MC.TabStop = False
        '
        'Label_Def_MC
        '
        Me.Label_Def_MC.AutoSize = True
        Me.Label_Def_MC.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_MC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_MC.Location = New System.Drawing.Point(10, 6)
        Me.Label_Def_MC.Name = "Label_Def_MC"
        Me.Label_Def_MC.Size = New System.Drawing.Size(207, 19)
        Me.Label_Def_MC.TabIndex = 80
        Me.Label_Def_MC.Text = "_Gehrungsschnitte (optional)"
        '
        'Panel_DWE_Def_3
        '
        Me.Panel_DWE_Def_3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_DWE_Def_3.Controls.Add(Me.Panel6)
        Me.Panel_DWE_Def_3.Location = New System.Drawing.Point(846, 39)
        Me.Panel_DWE_Def_3.Name = "Panel_DWE_Def_3"
        Me.Panel_DWE_Def_3.Size = New System.Drawing.Size(420, 530)
        Me.Panel_DWE_Def_3.TabIndex = 51
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.Button_SetAll_ClampAdd)
        Me.Panel6.Controls.Add(Me.Panel_ClampAdd)
        Me.Panel6.Controls.Add(Me.Button_SetAll_EndAdd)
        Me.Panel6.Controls.Add(Me.Button_SetAll_CutAdd)
        Me.Panel6.Controls.Add(Me.Label_Def_General2)
        Me.Panel6.Controls.Add(Me.Button_SetAll_LLmin)
        Me.Panel6.Controls.Add(Me.Panel_LLmin)
        Me.Panel6.Controls.Add(Me.Panel_CutAdd)
        Me.Panel6.Controls.Add(Me.Panel_EndAdd)
        Me.Panel6.Controls.Add(Me.Panel_LL)
        Me.Panel6.Controls.Add(Me.Label_Def_General)
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(420, 525)
        Me.Panel6.TabIndex = 0
        '
        'Button_SetAll_ClampAdd
        '
        Me.Button_SetAll_ClampAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetAll_ClampAdd.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetAll_ClampAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetAll_ClampAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetAll_ClampAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetAll_ClampAdd.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetAll_ClampAdd.ForeColor = System.Drawing.Color.Black
        Me.Button_SetAll_ClampAdd.Image = My.Resources.Resources.refresh_16
        Me.Button_SetAll_ClampAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetAll_ClampAdd.Location = New System.Drawing.Point(250, 496)
        Me.Button_SetAll_ClampAdd.Name = "Button_SetAll_ClampAdd"
        Me.Button_SetAll_ClampAdd.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetAll_ClampAdd.TabIndex = 91
        Me.Button_SetAll_ClampAdd.TabStop = False
        Me.Button_SetAll_ClampAdd.Text = "_Anwenden für alle BG"
        Me.Button_SetAll_ClampAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetAll_ClampAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetAll_ClampAdd.UseVisualStyleBackColor = False
        '
        'Panel_ClampAdd
        '
        Me.Panel_ClampAdd.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ClampAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ClampAdd.Controls.Add(Me.PictureBox_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.ULabel_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.TextBox_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.Label_ClampAdd)
        Me.Panel_ClampAdd.Location = New System.Drawing.Point(10, 466)
        Me.Panel_ClampAdd.Name = "Panel_ClampAdd"
        Me.Panel_ClampAdd.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ClampAdd.TabIndex = 90
        '
        'PictureBox_ClampAdd
        '
        Me.PictureBox_ClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_ClampAdd.Image = My.Resources.Resources.clampadd_16
        Me.PictureBox_ClampAdd.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_ClampAdd.Name = "PictureBox_ClampAdd"
        Me.PictureBox_ClampAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_ClampAdd.TabIndex = 31
        Me.PictureBox_ClampAdd.TabStop = False
        '
        'ULabel_ClampAdd
        '
        Me.ULabel_ClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_ClampAdd.ForeColor = System.Drawing.Color.Black
        Me.ULabel_ClampAdd.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_ClampAdd.Name = "ULabel_ClampAdd"
        Me.ULabel_ClampAdd.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_ClampAdd.TabIndex = 2
        Me.ULabel_ClampAdd.Text = "mm"
        Me.ULabel_ClampAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_ClampAdd
        '
        Me.TextBox_ClampAdd.BackColor = System.Drawing.Color.White
        Me.TextBox_ClampAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ClampAdd.Location = New System.Drawing.Point(175, 2)
        Me.TextBox_ClampAdd.MaxLength = 255
        Me.TextBox_ClampAdd.Name = "TextBox_ClampAdd"
        Me.TextBox_ClampAdd.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_ClampAdd.TabIndex = 7
        Me.TextBox_ClampAdd.Text = "0"
        Me.TextBox_ClampAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_ClampAdd.WordWrap = False
        '
        'Label_ClampAdd
        '
        Me.Label_ClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.Label_ClampAdd.ForeColor = System.Drawing.Color.Black
        Me.Label_ClampAdd.Location = New System.Drawing.Point(5, 2)
        Me.Label_ClampAdd.Name = "Label_ClampAdd"
        Me.Label_ClampAdd.Size = New System.Drawing.Size(150, 18)
        Me.Label_ClampAdd.TabIndex = 0
        Me.Label_ClampAdd.Text = "_Klemmlänge:"
        Me.Label_ClampAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_SetAll_EndAdd
        '
        Me.Button_SetAll_EndAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetAll_EndAdd.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetAll_EndAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetAll_EndAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetAll_EndAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetAll_EndAdd.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetAll_EndAdd.ForeColor = System.Drawing.Color.Black
        Me.Button_SetAll_EndAdd.Image = My.Resources.Resources.refresh_16
        Me.Button_SetAll_EndAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetAll_EndAdd.Location = New System.Drawing.Point(250, 426)
        Me.Button_SetAll_EndAdd.Name = "Button_SetAll_EndAdd"
        Me.Button_SetAll_EndAdd.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetAll_EndAdd.TabIndex = 89
        Me.Button_SetAll_EndAdd.TabStop = False
        Me.Button_SetAll_EndAdd.Text = "_Anwenden für alle BG"
        Me.Button_SetAll_EndAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetAll_EndAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetAll_EndAdd.UseVisualStyleBackColor = False
        '
        'Button_SetAll_CutAdd
        '
        Me.Button_SetAll_CutAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetAll_CutAdd.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetAll_CutAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetAll_CutAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetAll_CutAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetAll_CutAdd.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetAll_CutAdd.ForeColor = System.Drawing.Color.Black
        Me.Button_SetAll_CutAdd.Image = My.Resources.Resources.refresh_16
        Me.Button_SetAll_CutAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetAll_CutAdd.Location = New System.Drawing.Point(250, 356)
        Me.Button_SetAll_CutAdd.Name = "Button_SetAll_CutAdd"
        Me.Button_SetAll_CutAdd.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetAll_CutAdd.TabIndex = 88
        Me.Button_SetAll_CutAdd.TabStop = False
        Me.Button_SetAll_CutAdd.Text = "_Anwenden für alle BG"
        Me.Button_SetAll_CutAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetAll_CutAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetAll_CutAdd.UseVisualStyleBackColor = False
        '
        'Label_Def_General2
        '
        Me.Label_Def_General2.AutoSize = True
        Me.Label_Def_General2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_General2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_General2.Location = New System.Drawing.Point(6, 28)
        Me.Label_Def_General2.Name = "Label_Def_General2"
        Me.Label_Def_General2.Size = New System.Drawing.Size(412, 15)
        Me.Label_Def_General2.TabIndex = 87
        Me.Label_Def_General2.Text = "_für alle neuen Baugrößen (BG) des ausgewählten Materials / Werkstoffes"
        '
        'Button_SetAll_LLmin
        '
        Me.Button_SetAll_LLmin.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetAll_LLmin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetAll_LLmin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetAll_LLmin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetAll_LLmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetAll_LLmin.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetAll_LLmin.ForeColor = System.Drawing.Color.Black
        Me.Button_SetAll_LLmin.Image = My.Resources.Resources.refresh_16
        Me.Button_SetAll_LLmin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetAll_LLmin.Location = New System.Drawing.Point(250, 286)
        Me.Button_SetAll_LLmin.Name = "Button_SetAll_LLmin"
        Me.Button_SetAll_LLmin.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetAll_LLmin.TabIndex = 86
        Me.Button_SetAll_LLmin.TabStop = False
        Me.Button_SetAll_LLmin.Text = "_Anwenden für alle BG"
        Me.Button_SetAll_LLmin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetAll_LLmin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetAll_LLmin.UseVisualStyleBackColor = False
        '
        'Panel_LLmin
        '
        Me.Panel_LLmin.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_LLmin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_LLmin.Controls.Add(Me.ULabel_LLmin)
        Me.Panel_LLmin.Controls.Add(Me.TextBox_LLmin)
        Me.Panel_LLmin.Controls.Add(Me.Label_LLmin)
        Me.Panel_LLmin.Location = New System.Drawing.Point(10, 256)
        Me.Panel_LLmin.Name = "Panel_LLmin"
        Me.Panel_LLmin.Size = New System.Drawing.Size(305, 22)
        Me.Panel_LLmin.TabIndex = 83
        '
        'ULabel_LLmin
        '
        Me.ULabel_LLmin.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_LLmin.ForeColor = System.Drawing.Color.Black
        Me.ULabel_LLmin.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_LLmin.Name = "ULabel_LLmin"
        Me.ULabel_LLmin.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_LLmin.TabIndex = 2
        Me.ULabel_LLmin.Text = "mm"
        Me.ULabel_LLmin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_LLmin
        '
        Me.TextBox_LLmin.BackColor = System.Drawing.Color.White
        Me.TextBox_LLmin.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LLmin.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_LLmin.MaxLength = 255
        Me.TextBox_LLmin.Name = "TextBox_LLmin"
        Me.TextBox_LLmin.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_LLmin.TabIndex = 5
        Me.TextBox_LLmin.Text = "0"
        Me.TextBox_LLmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_LLmin.WordWrap = False
        '
        'Label_LLmin
        '
        Me.Label_LLmin.BackColor = System.Drawing.Color.Transparent
        Me.Label_LLmin.ForeColor = System.Drawing.Color.Black
        Me.Label_LLmin.Location = New System.Drawing.Point(5, 2)
        Me.Label_LLmin.Name = "Label_LLmin"
        Me.Label_LLmin.Size = New System.Drawing.Size(150, 18)
        Me.Label_LLmin.TabIndex = 0
        Me.Label_LLmin.Text = "_Minimale Lagerlänge:"
        Me.Label_LLmin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_CutAdd
        '
        Me.Panel_CutAdd.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_CutAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_CutAdd.Controls.Add(Me.PictureBox_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.ULabel_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.TextBox_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.Label_CutAdd)
        Me.Panel_CutAdd.Location = New System.Drawing.Point(10, 326)
        Me.Panel_CutAdd.Name = "Panel_CutAdd"
        Me.Panel_CutAdd.Size = New System.Drawing.Size(305, 22)
        Me.Panel_CutAdd.TabIndex = 84
        '
        'PictureBox_CutAdd
        '
        Me.PictureBox_CutAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_CutAdd.Image = My.Resources.Resources.cutadd_16
        Me.PictureBox_CutAdd.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_CutAdd.Name = "PictureBox_CutAdd"
        Me.PictureBox_CutAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_CutAdd.TabIndex = 32
        Me.PictureBox_CutAdd.TabStop = False
        '
        'ULabel_CutAdd
        '
        Me.ULabel_CutAdd.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_CutAdd.ForeColor = System.Drawing.Color.Black
        Me.ULabel_CutAdd.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_CutAdd.Name = "ULabel_CutAdd"
        Me.ULabel_CutAdd.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_CutAdd.TabIndex = 2
        Me.ULabel_CutAdd.Text = "mm"
        Me.ULabel_CutAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_CutAdd
        '
        Me.TextBox_CutAdd.BackColor = System.Drawing.Color.White
        Me.TextBox_CutAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBox_CutAdd.Location = New System.Drawing.Point(175, 2)
        Me.TextBox_CutAdd.MaxLength = 255
        Me.TextBox_CutAdd.Name = "TextBox_CutAdd"
        Me.TextBox_CutAdd.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_CutAdd.TabIndex = 6
        Me.TextBox_CutAdd.Text = "0"
        Me.TextBox_CutAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_CutAdd.WordWrap = False
        '
        'Label_CutAdd
        '
        Me.Label_CutAdd.BackColor = System.Drawing.Color.Transparent
        Me.Label_CutAdd.ForeColor = System.Drawing.Color.Black
        Me.Label_CutAdd.Location = New System.Drawing.Point(5, 2)
        Me.Label_CutAdd.Name = "Label_CutAdd"
        Me.Label_CutAdd.Size = New System.Drawing.Size(150, 18)
        Me.Label_CutAdd.TabIndex = 0
        Me.Label_CutAdd.Text = "_Schnittbreite:"
        Me.Label_CutAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_EndAdd
        '
        Me.Panel_EndAdd.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_EndAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_EndAdd.Controls.Add(Me.PictureBox_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.ULabel_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.TextBox_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.Label_EndAdd)
        Me.Panel_EndAdd.Location = New System.Drawing.Point(10, 396)
        Me.Panel_EndAdd.Name = "Panel_EndAdd"
        Me.Panel_EndAdd.Size = New System.Drawing.Size(305, 22)
        Me.Panel_EndAdd.TabIndex = 85
        '
        'PictureBox_EndAdd
        '
        Me.PictureBox_EndAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_EndAdd.Image = My.Resources.Resources.endadd_16
        Me.PictureBox_EndAdd.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_EndAdd.Name = "PictureBox_EndAdd"
        Me.PictureBox_EndAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EndAdd.TabIndex = 31
        Me.PictureBox_EndAdd.TabStop = False
        '
        'ULabel_EndAdd
        '
        Me.ULabel_EndAdd.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_EndAdd.ForeColor = System.Drawing.Color.Black
        Me.ULabel_EndAdd.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_EndAdd.Name = "ULabel_EndAdd"
        Me.ULabel_EndAdd.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_EndAdd.TabIndex = 2
        Me.ULabel_EndAdd.Text = "mm"
        Me.ULabel_EndAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_EndAdd
        '
        Me.TextBox_EndAdd.BackColor = System.Drawing.Color.White
        Me.TextBox_EndAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBox_EndAdd.Location = New System.Drawing.Point(175, 2)
        Me.TextBox_EndAdd.MaxLength = 255
        Me.TextBox_EndAdd.Name = "TextBox_EndAdd"
        Me.TextBox_EndAdd.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_EndAdd.TabIndex = 7
        Me.TextBox_EndAdd.Text = "0"
        Me.TextBox_EndAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_EndAdd.WordWrap = False
        '
        'Label_EndAdd
        '
        Me.Label_EndAdd.BackColor = System.Drawing.Color.Transparent
        Me.Label_EndAdd.ForeColor = System.Drawing.Color.Black
        Me.Label_EndAdd.Location = New System.Drawing.Point(5, 2)
        Me.Label_EndAdd.Name = "Label_EndAdd"
        Me.Label_EndAdd.Size = New System.Drawing.Size(150, 18)
        Me.Label_EndAdd.TabIndex = 0
        Me.Label_EndAdd.Text = "_Abzug für Stangen-Ende:"
        Me.Label_EndAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_LL
        '
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_10000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_8000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_4000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_18000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_5000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_15000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_User)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_12000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_6000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_3000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_2000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_1000)
        Me.Panel_LL.Controls.Add(Me.Label_Div5)
        Me.Panel_LL.Controls.Add(Me.Button_SetAll_LL)
        Me.Panel_LL.Controls.Add(Me.Panel_LL_User)
        Me.Panel_LL.Location = New System.Drawing.Point(0, 50)
        Me.Panel_LL.Name = "Panel_LL"
        Me.Panel_LL.Size = New System.Drawing.Size(420, 192)
        Me.Panel_LL.TabIndex = 82
        '
        'CheckBox_LL_10000
        '
        Me.CheckBox_LL_10000.AutoSize = True
        Me.CheckBox_LL_10000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_10000.Location = New System.Drawing.Point(209, 25)
        Me.CheckBox_LL_10000.Name = "CheckBox_LL_10000"
        Me.CheckBox_LL_10000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_10000.TabIndex = 118
        Me.CheckBox_LL_10000.Text = "_Lieferlänge 10.000 mm / 10 m"
        Me.CheckBox_LL_10000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_8000
        '
        Me.CheckBox_LL_8000.AutoSize = True
        Me.CheckBox_LL_8000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_8000.Location = New System.Drawing.Point(209, 5)
        Me.CheckBox_LL_8000.Name = "CheckBox_LL_8000"
        Me.CheckBox_LL_8000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_8000.TabIndex = 117
        Me.CheckBox_LL_8000.Text = "_Lieferlänge 8.000 mm / 8 m"
        Me.CheckBox_LL_8000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_4000
        '
        Me.CheckBox_LL_4000.AutoSize = True
        Me.CheckBox_LL_4000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_4000.Location = New System.Drawing.Point(10, 65)
        Me.CheckBox_LL_4000.Name = "CheckBox_LL_4000"
        Me.CheckBox_LL_4000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_4000.TabIndex = 116
        Me.CheckBox_LL_4000.Text = "_Lieferlänge 4.000 mm / 4 m"
        Me.CheckBox_LL_4000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_18000
        '
        Me.CheckBox_LL_18000.AutoSize = True
        Me.CheckBox_LL_18000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_18000.Location = New System.Drawing.Point(209, 85)
        Me.CheckBox_LL_18000.Name = "CheckBox_LL_18000"
        Me.CheckBox_LL_18000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_18000.TabIndex = 115
        Me.CheckBox_LL_18000.Text = "_Lieferlänge 18.000 mm / 18 m"
        Me.CheckBox_LL_18000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_5000
        '
        Me.CheckBox_LL_5000.AutoSize = True
        Me.CheckBox_LL_5000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_5000.Location = New System.Drawing.Point(10, 85)
        Me.CheckBox_LL_5000.Name = "CheckBox_LL_5000"
        Me.CheckBox_LL_5000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_5000.TabIndex = 114
        Me.CheckBox_LL_5000.Text = "_Lieferlänge 5.000 mm / 5 m"
        Me.CheckBox_LL_5000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_15000
        '
        Me.CheckBox_LL_15000.AutoSize = True
        Me.CheckBox_LL_15000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_15000.Location = New System.Drawing.Point(209, 65)
        Me.CheckBox_LL_15000.Name = "CheckBox_LL_15000"
        Me.CheckBox_LL_15000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_15000.TabIndex = 113
        Me.CheckBox_LL_15000.Text = "_Lieferlänge 15.000 mm / 15 m"
        Me.CheckBox_LL_15000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_User
        '
        Me.CheckBox_LL_User.AutoSize = True
        Me.CheckBox_LL_User.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_User.Location = New System.Drawing.Point(10, 130)
        Me.CheckBox_LL_User.Name = "CheckBox_LL_User"
        Me.CheckBox_LL_User.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_LL_User.TabIndex = 112
        Me.CheckBox_LL_User.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_12000
        '
        Me.CheckBox_LL_12000.AutoSize = True
        Me.CheckBox_LL_12000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_12000.Location = New System.Drawing.Point(209, 45)
        Me.CheckBox_LL_12000.Name = "CheckBox_LL_12000"
        Me.CheckBox_LL_12000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_12000.TabIndex = 111
        Me.CheckBox_LL_12000.Text = "_Lieferlänge 12.000 mm / 12 m"
        Me.CheckBox_LL_12000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_6000
        '
        Me.CheckBox_LL_6000.AutoSize = True
        Me.CheckBox_LL_6000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_6000.Location = New System.Drawing.Point(10, 105)
        Me.CheckBox_LL_6000.Name = "CheckBox_LL_6000"
        Me.CheckBox_LL_6000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_6000.TabIndex = 110
        Me.CheckBox_LL_6000.Text = "_Lieferlänge 6.000 mm / 6 m"
        Me.CheckBox_LL_6000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_3000
        '
        Me.CheckBox_LL_3000.AutoSize = True
        Me.CheckBox_LL_3000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_3000.Location = New System.Drawing.Point(10, 45)
        Me.CheckBox_LL_3000.Name = "CheckBox_LL_3000"
        Me.CheckBox_LL_3000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_3000.TabIndex = 109
        Me.CheckBox_LL_3000.Text = "_Lieferlänge 3.000 mm / 3 m"
        Me.CheckBox_LL_3000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_2000
        '
        Me.CheckBox_LL_2000.AutoSize = True
        Me.CheckBox_LL_2000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_2000.Location = New System.Drawing.Point(10, 25)
        Me.CheckBox_LL_2000.Name = "CheckBox_LL_2000"
        Me.CheckBox_LL_2000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_2000.TabIndex = 108
        Me.CheckBox_LL_2000.Text = "_Lieferlänge 2.000 mm / 2 m"
        Me.CheckBox_LL_2000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_1000
        '
        Me.CheckBox_LL_1000.AutoSize = True
        Me.CheckBox_LL_1000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_1000.Location = New System.Drawing.Point(10, 5)
        Me.CheckBox_LL_1000.Name = "CheckBox_LL_1000"
        Me.CheckBox_LL_1000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_1000.TabIndex = 107
        Me.CheckBox_LL_1000.Text = "_Lieferlänge 1.000 mm / 1 m"
        Me.CheckBox_LL_1000.UseVisualStyleBackColor = True
        '
        'Label_Div5
        '
        Me.Label_Div5.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div5.Location = New System.Drawing.Point(6, 186)
        Me.Label_Div5.Name = "Label_Div5"
        Me.Label_Div5.Size = New System.Drawing.Size(406, 1)
        Me.Label_Div5.TabIndex = 106
        '
        'Button_SetAll_LL
        '
        Me.Button_SetAll_LL.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetAll_LL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetAll_LL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetAll_LL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetAll_LL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetAll_LL.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetAll_LL.ForeColor = System.Drawing.Color.Black
        Me.Button_SetAll_LL.Image = My.Resources.Resources.refresh_16
        Me.Button_SetAll_LL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetAll_LL.Location = New System.Drawing.Point(250, 153)
        Me.Button_SetAll_LL.Name = "Button_SetAll_LL"
        Me.Button_SetAll_LL.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetAll_LL.TabIndex = 87
        Me.Button_SetAll_LL.TabStop = False
        Me.Button_SetAll_LL.Text = "_Anwenden für alle BG"
        Me.Button_SetAll_LL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetAll_LL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetAll_LL.UseVisualStyleBackColor = False
        '
        'Panel_LL_User
        '
        Me.Panel_LL_User.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_LL_User.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_LL_User.Controls.Add(Me.ULabel_LL_User)
        Me.Panel_LL_User.Controls.Add(Me.TextBox_LL_User)
        Me.Panel_LL_User.Controls.Add(Me.Label_LL_User)
        Me.Panel_LL_User.Location = New System.Drawing.Point(30, 125)
        Me.Panel_LL_User.Name = "Panel_LL_User"
        Me.Panel_LL_User.Size = New System.Drawing.Size(285, 22)
        Me.Panel_LL_User.TabIndex = 31
        '
        'ULabel_LL_User
        '
        Me.ULabel_LL_User.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_LL_User.ForeColor = System.Drawing.Color.Black
        Me.ULabel_LL_User.Location = New System.Drawing.Point(230, 2)
        Me.ULabel_LL_User.Name = "ULabel_LL_User"
        Me.ULabel_LL_User.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_LL_User.TabIndex = 2
        Me.ULabel_LL_User.Text = "mm"
        Me.ULabel_LL_User.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_LL_User
        '
        Me.TextBox_LL_User.BackColor = System.Drawing.Color.White
        Me.TextBox_LL_User.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LL_User.Location = New System.Drawing.Point(135, 2)
        Me.TextBox_LL_User.MaxLength = 255
        Me.TextBox_LL_User.Name = "TextBox_LL_User"
        Me.TextBox_LL_User.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_LL_User.TabIndex = 5
        Me.TextBox_LL_User.Text = "0"
        Me.TextBox_LL_User.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_LL_User.WordWrap = False
        '
        'Label_LL_User
        '
        Me.Label_LL_User.BackColor = System.Drawing.Color.Transparent
        Me.Label_LL_User.ForeColor = System.Drawing.Color.Black
        Me.Label_LL_User.Location = New System.Drawing.Point(10, 2)
        Me.Label_LL_User.Name = "Label_LL_User"
        Me.Label_LL_User.Size = New System.Drawing.Size(126, 18)
        Me.Label_LL_User.TabIndex = 0
        Me.Label_LL_User.Text = "_Benutzerdef. Lieferl.:"
        Me.Label_LL_User.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Def_General
        '
        Me.Label_Def_General.AutoSize = True
        Me.Label_Def_General.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_General.Location = New System.Drawing.Point(10, 6)
        Me.Label_Def_General.Name = "Label_Def_General"
        Me.Label_Def_General.Size = New System.Drawing.Size(232, 19)
        Me.Label_Def_General.TabIndex = 81
        Me.Label_Def_General.Text = "_Allgemeine Grundeinstellungen"
        '
        'Panel_DWE_Def_4
        '
        Me.Panel_DWE_Def_4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_DWE_Def_4.Controls.Add(Me.Panel7)
        Me.Panel_DWE_Def_4.Location = New System.Drawing.Point(1267, 39)
        Me.Panel_DWE_Def_4.Name = "Panel_DWE_Def_4"
        Me.Panel_DWE_Def_4.Size = New System.Drawing.Size(420, 530)
        Me.Panel_DWE_Def_4.TabIndex = 52
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.Button_Info_Edit)
        Me.Panel7.Controls.Add(Me.Button_RecPos_Down)
        Me.Panel7.Controls.Add(Me.Button_RecPos_Up)
        Me.Panel7.Controls.Add(Me.Button_Info_Remove)
        Me.Panel7.Controls.Add(Me.Button_Info_Add)
        Me.Panel7.Controls.Add(Me.Button_Info_Insert)
        Me.Panel7.Controls.Add(Me.DataGridView_Info)
        Me.Panel7.Controls.Add(Me.Label_Def_Info)
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(420, 525)
        Me.Panel7.TabIndex = 91
        '
        'Button_Info_Edit
        '
        Me.Button_Info_Edit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Info_Edit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Info_Edit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Info_Edit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Info_Edit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Info_Edit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Info_Edit.ForeColor = System.Drawing.Color.Black
        Me.Button_Info_Edit.Image = My.Resources.Resources.editor_data_edit_16
        Me.Button_Info_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Info_Edit.Location = New System.Drawing.Point(177, 464)
        Me.Button_Info_Edit.Name = "Button_Info_Edit"
        Me.Button_Info_Edit.Size = New System.Drawing.Size(161, 26)
        Me.Button_Info_Edit.TabIndex = 97
        Me.Button_Info_Edit.TabStop = False
        Me.Button_Info_Edit.Text = "_Zusatzinfo editieren"
        Me.Button_Info_Edit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Info_Edit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Info_Edit.UseVisualStyleBackColor = False
        '
        'Button_RecPos_Down
        '
        Me.Button_RecPos_Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_RecPos_Down.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_RecPos_Down.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_RecPos_Down.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_RecPos_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RecPos_Down.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_RecPos_Down.ForeColor = System.Drawing.Color.Black
        Me.Button_RecPos_Down.Image = My.Resources.Resources.rec_pos_down_16
        Me.Button_RecPos_Down.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_RecPos_Down.Location = New System.Drawing.Point(385, 496)
        Me.Button_RecPos_Down.Name = "Button_RecPos_Down"
        Me.Button_RecPos_Down.Size = New System.Drawing.Size(26, 26)
        Me.Button_RecPos_Down.TabIndex = 96
        Me.Button_RecPos_Down.TabStop = False
        Me.Button_RecPos_Down.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_RecPos_Down.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_RecPos_Down.UseVisualStyleBackColor = False
        '
        'Button_RecPos_Up
        '
        Me.Button_RecPos_Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_RecPos_Up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_RecPos_Up.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_RecPos_Up.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_RecPos_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RecPos_Up.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_RecPos_Up.ForeColor = System.Drawing.Color.Black
        Me.Button_RecPos_Up.Image = My.Resources.Resources.rec_pos_up_16
        Me.Button_RecPos_Up.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_RecPos_Up.Location = New System.Drawing.Point(385, 464)
        Me.Button_RecPos_Up.Name = "Button_RecPos_Up"
        Me.Button_RecPos_Up.Size = New System.Drawing.Size(26, 26)
        Me.Button_RecPos_Up.TabIndex = 95
        Me.Button_RecPos_Up.TabStop = False
        Me.Button_RecPos_Up.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_RecPos_Up.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_RecPos_Up.UseVisualStyleBackColor = False
        '
        'Button_Info_Remove
        '
        Me.Button_Info_Remove.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Info_Remove.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Info_Remove.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Info_Remove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Info_Remove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Info_Remove.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Info_Remove.ForeColor = System.Drawing.Color.Black
        Me.Button_Info_Remove.Image = My.Resources.Resources.editor_data_remove_16
        Me.Button_Info_Remove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Info_Remove.Location = New System.Drawing.Point(177, 496)
        Me.Button_Info_Remove.Name = "Button_Info_Remove"
        Me.Button_Info_Remove.Size = New System.Drawing.Size(161, 26)
        Me.Button_Info_Remove.TabIndex = 94
        Me.Button_Info_Remove.TabStop = False
        Me.Button_Info_Remove.Text = "_Zusatzinfo entfernen"
        Me.Button_Info_Remove.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Info_Remove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Info_Remove.UseVisualStyleBackColor = False
        '
        'Button_Info_Add
        '
        Me.Button_Info_Add.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Info_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Info_Add.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Info_Add.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Info_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Info_Add.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Info_Add.ForeColor = System.Drawing.Color.Black
        Me.Button_Info_Add.Image = My.Resources.Resources.editor_data_add_16
        Me.Button_Info_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Info_Add.Location = New System.Drawing.Point(10, 496)
        Me.Button_Info_Add.Name = "Button_Info_Add"
        Me.Button_Info_Add.Size = New System.Drawing.Size(161, 26)
        Me.Button_Info_Add.TabIndex = 93
        Me.Button_Info_Add.TabStop = False
        Me.Button_Info_Add.Text = "_Zusatzinfo hinzufügen"
        Me.Button_Info_Add.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Info_Add.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Info_Add.UseVisualStyleBackColor = False
        '
        'Button_Info_Insert
        '
        Me.Button_Info_Insert.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Info_Insert.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Info_Insert.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Info_Insert.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Info_Insert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Info_Insert.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Info_Insert.ForeColor = System.Drawing.Color.Black
        Me.Button_Info_Insert.Image = My.Resources.Resources.editor_data_insert_161
        Me.Button_Info_Insert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Info_Insert.Location = New System.Drawing.Point(10, 464)
        Me.Button_Info_Insert.Name = "Button_Info_Insert"
        Me.Button_Info_Insert.Size = New System.Drawing.Size(161, 26)
        Me.Button_Info_Insert.TabIndex = 92
        Me.Button_Info_Insert.TabStop = False
        Me.Button_Info_Insert.Text = "_Zusatzinfo einfügen"
        Me.Button_Info_Insert.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Info_Insert.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Info_Insert.UseVisualStyleBackColor = False
        '
        'DataGridView_Info
        '
        Me.DataGridView_Info.AllowUserToAddRows = False
        Me.DataGridView_Info.AllowUserToDeleteRows = False
        Me.DataGridView_Info.AllowUserToResizeRows = False
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Info.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridView_Info.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Info.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Info.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Info.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridView_Info.ColumnHeadersHeight = 24
        Me.DataGridView_Info.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Info.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridView_Info.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Info.EnableHeadersVisualStyles = False
        Me.DataGridView_Info.GridColor = System.Drawing.Color.White
        Me.DataGridView_Info.Location = New System.Drawing.Point(10, 30)
        Me.DataGridView_Info.MultiSelect = False
        Me.DataGridView_Info.Name = "DataGridView_Info"
        Me.DataGridView_Info.ReadOnly = True
        Me.DataGridView_Info.RowHeadersVisible = False
        Me.DataGridView_Info.RowTemplate.Height = 17
        Me.DataGridView_Info.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Info.ShowCellErrors = False
        Me.DataGridView_Info.ShowCellToolTips = False
        Me.DataGridView_Info.ShowEditingIcon = False
        Me.DataGridView_Info.ShowRowErrors = False
        Me.DataGridView_Info.Size = New System.Drawing.Size(400, 428)
        Me.DataGridView_Info.TabIndex = 91
        '
        'Label_Def_Info
        '
        Me.Label_Def_Info.AutoSize = True
        Me.Label_Def_Info.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_Info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_Info.Location = New System.Drawing.Point(10, 6)
        Me.Label_Def_Info.Name = "Label_Def_Info"
        Me.Label_Def_Info.Size = New System.Drawing.Size(303, 19)
        Me.Label_Def_Info.TabIndex = 90
        Me.Label_Def_Info.Text = "_Zusatzinformationen definieren (optional)"
        '
        'Panel_DWE_Def_5
        '
        Me.Panel_DWE_Def_5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_DWE_Def_5.Controls.Add(Me.Label_Info_BG_Count)
        Me.Panel_DWE_Def_5.Controls.Add(Me.Panel_Dim_Buttons)
        Me.Panel_DWE_Def_5.Controls.Add(Me.DataGridView_Dim)
        Me.Panel_DWE_Def_5.Controls.Add(Me.Label_Create_Dim)
        Me.Panel_DWE_Def_5.Location = New System.Drawing.Point(0, 620)
        Me.Panel_DWE_Def_5.Name = "Panel_DWE_Def_5"
        Me.Panel_DWE_Def_5.Size = New System.Drawing.Size(841, 183)
        Me.Panel_DWE_Def_5.TabIndex = 53
        '
        'Label_Info_BG_Count
        '
        Me.Label_Info_BG_Count.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Info_BG_Count.AutoSize = True
        Me.Label_Info_BG_Count.BackColor = System.Drawing.Color.Transparent
        Me.Label_Info_BG_Count.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info_BG_Count.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Info_BG_Count.Location = New System.Drawing.Point(664, 9)
        Me.Label_Info_BG_Count.Name = "Label_Info_BG_Count"
        Me.Label_Info_BG_Count.Size = New System.Drawing.Size(167, 15)
        Me.Label_Info_BG_Count.TabIndex = 113
        Me.Label_Info_BG_Count.Text = "_Anzahl der Baugrößen: 1234"
        '
        'Panel_Dim_Buttons
        '
        Me.Panel_Dim_Buttons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Dim_Buttons.Controls.Add(Me.Button_Dim_GoUp)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Panel_Dec)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Button_Dim_GoDown)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Button_Calc)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Panel_ColumnsSize)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Button_Dim_Edit)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Button_DimPos_Down)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Button_DimPos_Up)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Button_Dim_Remove)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Button_Dim_Add)
        Me.Panel_Dim_Buttons.Controls.Add(Me.Button_Dim_Insert)
        Me.Panel_Dim_Buttons.Location = New System.Drawing.Point(0, 115)
        Me.Panel_Dim_Buttons.Name = "Panel_Dim_Buttons"
        Me.Panel_Dim_Buttons.Size = New System.Drawing.Size(841, 68)
        Me.Panel_Dim_Buttons.TabIndex = 104
        '
        'Button_Dim_GoUp
        '
        Me.Button_Dim_GoUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Dim_GoUp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Dim_GoUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dim_GoUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dim_GoUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dim_GoUp.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dim_GoUp.ForeColor = System.Drawing.Color.Black
        Me.Button_Dim_GoUp.Image = My.Resources.Resources.go_up_16
        Me.Button_Dim_GoUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Dim_GoUp.Location = New System.Drawing.Point(808, 2)
        Me.Button_Dim_GoUp.Name = "Button_Dim_GoUp"
        Me.Button_Dim_GoUp.Size = New System.Drawing.Size(26, 26)
        Me.Button_Dim_GoUp.TabIndex = 117
        Me.Button_Dim_GoUp.TabStop = False
        Me.Button_Dim_GoUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Dim_GoUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Dim_GoUp.UseVisualStyleBackColor = False
        '
        'Panel_Dec
        '
        Me.Panel_Dec.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Dec.Controls.Add(Me.Label_Dec)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Minus)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Plus)
        Me.Panel_Dec.Location = New System.Drawing.Point(390, 1)
        Me.Panel_Dec.Name = "Panel_Dec"
        Me.Panel_Dec.Size = New System.Drawing.Size(92, 28)
        Me.Panel_Dec.TabIndex = 116
        '
        'Label_Dec
        '
        Me.Label_Dec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Dec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Dec.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Dec.ForeColor = System.Drawing.Color.Black
        Me.Label_Dec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Dec.Location = New System.Drawing.Point(64, 1)
        Me.Label_Dec.Name = "Label_Dec"
        Me.Label_Dec.Size = New System.Drawing.Size(26, 26)
        Me.Label_Dec.TabIndex = 55
        Me.Label_Dec.Text = "3"
        Me.Label_Dec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Dec_Minus
        '
        Me.Button_Dec_Minus.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Dec_Minus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Dec_Minus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dec_Minus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dec_Minus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dec_Minus.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dec_Minus.ForeColor = System.Drawing.Color.Black
        Me.Button_Dec_Minus.Image = My.Resources.Resources.decminus_24
        Me.Button_Dec_Minus.Location = New System.Drawing.Point(33, 1)
        Me.Button_Dec_Minus.Name = "Button_Dec_Minus"
        Me.Button_Dec_Minus.Size = New System.Drawing.Size(26, 26)
        Me.Button_Dec_Minus.TabIndex = 11
        Me.Button_Dec_Minus.UseVisualStyleBackColor = False
        '
        'Button_Dec_Plus
        '
        Me.Button_Dec_Plus.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Dec_Plus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Dec_Plus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dec_Plus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dec_Plus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dec_Plus.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dec_Plus.ForeColor = System.Drawing.Color.Black
        Me.Button_Dec_Plus.Image = My.Resources.Resources.decplus_24
        Me.Button_Dec_Plus.Location = New System.Drawing.Point(1, 1)
        Me.Button_Dec_Plus.Name = "Button_Dec_Plus"
        Me.Button_Dec_Plus.Size = New System.Drawing.Size(26, 26)
        Me.Button_Dec_Plus.TabIndex = 10
        Me.Button_Dec_Plus.UseVisualStyleBackColor = False
        '
        'Button_Dim_GoDown
        '
        Me.Button_Dim_GoDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Dim_GoDown.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Dim_GoDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dim_GoDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dim_GoDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dim_GoDown.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dim_GoDown.ForeColor = System.Drawing.Color.Black
        Me.Button_Dim_GoDown.Image = My.Resources.Resources.go_down_16
        Me.Button_Dim_GoDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Dim_GoDown.Location = New System.Drawing.Point(808, 34)
        Me.Button_Dim_GoDown.Name = "Button_Dim_GoDown"
        Me.Button_Dim_GoDown.Size = New System.Drawing.Size(26, 26)
        Me.Button_Dim_GoDown.TabIndex = 115
        Me.Button_Dim_GoDown.TabStop = False
        Me.Button_Dim_GoDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Dim_GoDown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Dim_GoDown.UseVisualStyleBackColor = False
        '
        'Button_Calc
        '
        Me.Button_Calc.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Calc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Calc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Calc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Calc.ForeColor = System.Drawing.Color.Black
        Me.Button_Calc.Image = My.Resources.Resources.calc_autocalc_16
        Me.Button_Calc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Calc.Location = New System.Drawing.Point(486, 2)
        Me.Button_Calc.Name = "Button_Calc"
        Me.Button_Calc.Size = New System.Drawing.Size(161, 26)
        Me.Button_Calc.TabIndex = 111
        Me.Button_Calc.Text = "_Berechnung"
        Me.Button_Calc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Calc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Calc.UseVisualStyleBackColor = False
        '
        'Panel_ColumnsSize
        '
        Me.Panel_ColumnsSize.BackColor = System.Drawing.Color.Transparent
        Me.Panel_ColumnsSize.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ColumnsSize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_ColumnsSize.Controls.Add(Me.CheckBox_ColumnSize)
        Me.Panel_ColumnsSize.Location = New System.Drawing.Point(391, 38)
        Me.Panel_ColumnsSize.Name = "Panel_ColumnsSize"
        Me.Panel_ColumnsSize.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ColumnsSize.TabIndex = 110
        '
        'CheckBox_ColumnSize
        '
        Me.CheckBox_ColumnSize.AutoSize = True
        Me.CheckBox_ColumnSize.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_ColumnSize.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_ColumnSize.Name = "CheckBox_ColumnSize"
        Me.CheckBox_ColumnSize.Size = New System.Drawing.Size(229, 17)
        Me.CheckBox_ColumnSize.TabIndex = 1
        Me.CheckBox_ColumnSize.Text = "_Spaltenbreiten an Fenstergröße anpassen"
        Me.CheckBox_ColumnSize.UseVisualStyleBackColor = False
        '
        'Button_Dim_Edit
        '
        Me.Button_Dim_Edit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Dim_Edit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Dim_Edit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dim_Edit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dim_Edit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dim_Edit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dim_Edit.ForeColor = System.Drawing.Color.Black
        Me.Button_Dim_Edit.Image = My.Resources.Resources.editor_data_edit_16
        Me.Button_Dim_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Dim_Edit.Location = New System.Drawing.Point(173, 2)
        Me.Button_Dim_Edit.Name = "Button_Dim_Edit"
        Me.Button_Dim_Edit.Size = New System.Drawing.Size(161, 26)
        Me.Button_Dim_Edit.TabIndex = 109
        Me.Button_Dim_Edit.TabStop = False
        Me.Button_Dim_Edit.Text = "_Baugröße editieren"
        Me.Button_Dim_Edit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Dim_Edit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Dim_Edit.UseVisualStyleBackColor = False
        '
        'Button_DimPos_Down
        '
        Me.Button_DimPos_Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_DimPos_Down.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_DimPos_Down.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_DimPos_Down.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_DimPos_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_DimPos_Down.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DimPos_Down.ForeColor = System.Drawing.Color.Black
        Me.Button_DimPos_Down.Image = My.Resources.Resources.rec_pos_down_16
        Me.Button_DimPos_Down.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DimPos_Down.Location = New System.Drawing.Point(340, 34)
        Me.Button_DimPos_Down.Name = "Button_DimPos_Down"
        Me.Button_DimPos_Down.Size = New System.Drawing.Size(26, 26)
        Me.Button_DimPos_Down.TabIndex = 108
        Me.Button_DimPos_Down.TabStop = False
        Me.Button_DimPos_Down.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_DimPos_Down.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DimPos_Down.UseVisualStyleBackColor = False
        '
        'Button_DimPos_Up
        '
        Me.Button_DimPos_Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_DimPos_Up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_DimPos_Up.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_DimPos_Up.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_DimPos_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_DimPos_Up.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DimPos_Up.ForeColor = System.Drawing.Color.Black
        Me.Button_DimPos_Up.Image = My.Resources.Resources.rec_pos_up_16
        Me.Button_DimPos_Up.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DimPos_Up.Location = New System.Drawing.Point(340, 2)
        Me.Button_DimPos_Up.Name = "Button_DimPos_Up"
        Me.Button_DimPos_Up.Size = New System.Drawing.Size(26, 26)
        Me.Button_DimPos_Up.TabIndex = 107
        Me.Button_DimPos_Up.TabStop = False
        Me.Button_DimPos_Up.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_DimPos_Up.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DimPos_Up.UseVisualStyleBackColor = False
        '
        'Button_Dim_Remove
        '
        Me.Button_Dim_Remove.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Dim_Remove.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Dim_Remove.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dim_Remove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dim_Remove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dim_Remove.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dim_Remove.ForeColor = System.Drawing.Color.Black
        Me.Button_Dim_Remove.Image = My.Resources.Resources.editor_data_remove_16
        Me.Button_Dim_Remove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Dim_Remove.Location = New System.Drawing.Point(173, 34)
        Me.Button_Dim_Remove.Name = "Button_Dim_Remove"
        Me.Button_Dim_Remove.Size = New System.Drawing.Size(161, 26)
        Me.Button_Dim_Remove.TabIndex = 106
        Me.Button_Dim_Remove.TabStop = False
        Me.Button_Dim_Remove.Text = "_Baugröße entfernen"
        Me.Button_Dim_Remove.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Dim_Remove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Dim_Remove.UseVisualStyleBackColor = False
        '
        'Button_Dim_Add
        '
        Me.Button_Dim_Add.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Dim_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Dim_Add.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dim_Add.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dim_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dim_Add.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dim_Add.ForeColor = System.Drawing.Color.Black
        Me.Button_Dim_Add.Image = My.Resources.Resources.editor_data_add_16
        Me.Button_Dim_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Dim_Add.Location = New System.Drawing.Point(6, 34)
        Me.Button_Dim_Add.Name = "Button_Dim_Add"
        Me.Button_Dim_Add.Size = New System.Drawing.Size(161, 26)
        Me.Button_Dim_Add.TabIndex = 105
        Me.Button_Dim_Add.TabStop = False
        Me.Button_Dim_Add.Text = "_Baugröße hinzufügen"
        Me.Button_Dim_Add.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Dim_Add.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Dim_Add.UseVisualStyleBackColor = False
        '
        'Button_Dim_Insert
        '
        Me.Button_Dim_Insert.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Dim_Insert.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Dim_Insert.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dim_Insert.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dim_Insert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dim_Insert.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dim_Insert.ForeColor = System.Drawing.Color.Black
        Me.Button_Dim_Insert.Image = My.Resources.Resources.editor_data_insert_161
        Me.Button_Dim_Insert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Dim_Insert.Location = New System.Drawing.Point(6, 2)
        Me.Button_Dim_Insert.Name = "Button_Dim_Insert"
        Me.Button_Dim_Insert.Size = New System.Drawing.Size(161, 26)
        Me.Button_Dim_Insert.TabIndex = 104
        Me.Button_Dim_Insert.TabStop = False
        Me.Button_Dim_Insert.Text = "_Baugröße einfügen"
        Me.Button_Dim_Insert.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Dim_Insert.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Dim_Insert.UseVisualStyleBackColor = False
        '
        'DataGridView_Dim
        '
        Me.DataGridView_Dim.AllowUserToAddRows = False
        Me.DataGridView_Dim.AllowUserToDeleteRows = False
        Me.DataGridView_Dim.AllowUserToResizeRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Dim.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridView_Dim.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_Dim.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Dim.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Dim.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Dim.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridView_Dim.ColumnHeadersHeight = 48
        Me.DataGridView_Dim.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Dim.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridView_Dim.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Dim.EnableHeadersVisualStyles = False
        Me.DataGridView_Dim.GridColor = System.Drawing.Color.White
        Me.DataGridView_Dim.Location = New System.Drawing.Point(6, 30)
        Me.DataGridView_Dim.MultiSelect = False
        Me.DataGridView_Dim.Name = "DataGridView_Dim"
        Me.DataGridView_Dim.ReadOnly = True
        Me.DataGridView_Dim.RowHeadersVisible = False
        Me.DataGridView_Dim.RowTemplate.Height = 17
        Me.DataGridView_Dim.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Dim.ShowCellErrors = False
        Me.DataGridView_Dim.ShowCellToolTips = False
        Me.DataGridView_Dim.ShowEditingIcon = False
        Me.DataGridView_Dim.ShowRowErrors = False
        Me.DataGridView_Dim.Size = New System.Drawing.Size(829, 81)
        Me.DataGridView_Dim.TabIndex = 92
        '
        'Label_Create_Dim
        '
        Me.Label_Create_Dim.AutoSize = True
        Me.Label_Create_Dim.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Create_Dim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Create_Dim.Location = New System.Drawing.Point(10, 6)
        Me.Label_Create_Dim.Name = "Label_Create_Dim"
        Me.Label_Create_Dim.Size = New System.Drawing.Size(281, 19)
        Me.Label_Create_Dim.TabIndex = 91
        Me.Label_Create_Dim.Text = "_Baugrößen / Abmessungen bearbeiten"
        '
        'Panel_DWE_Def_6
        '
        Me.Panel_DWE_Def_6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_DWE_Def_6.Controls.Add(Me.Panel_HZ_Buttons)
        Me.Panel_DWE_Def_6.Controls.Add(Me.DataGridView_HZ)
        Me.Panel_DWE_Def_6.Controls.Add(Me.Label_HZ_Data)
        Me.Panel_DWE_Def_6.Location = New System.Drawing.Point(847, 620)
        Me.Panel_DWE_Def_6.Name = "Panel_DWE_Def_6"
        Me.Panel_DWE_Def_6.Size = New System.Drawing.Size(841, 183)
        Me.Panel_DWE_Def_6.TabIndex = 54
        '
        'Panel_HZ_Buttons
        '
        Me.Panel_HZ_Buttons.Controls.Add(Me.Label_VDiv1)
        Me.Panel_HZ_Buttons.Controls.Add(Me.Button_HZ_GoDown)
        Me.Panel_HZ_Buttons.Controls.Add(Me.Button_HZ_GoUp)
        Me.Panel_HZ_Buttons.Controls.Add(Me.Button_SFP_Editor)
        Me.Panel_HZ_Buttons.Controls.Add(Me.Button_RemoveFlag)
        Me.Panel_HZ_Buttons.Controls.Add(Me.Button_SetDisabled)
        Me.Panel_HZ_Buttons.Controls.Add(Me.Button_SetFav)
        Me.Panel_HZ_Buttons.Controls.Add(Me.Panel_ColumnsSizeHZ)
        Me.Panel_HZ_Buttons.Controls.Add(Me.Button_HZ_Edit)
        Me.Panel_HZ_Buttons.Location = New System.Drawing.Point(0, 149)
        Me.Panel_HZ_Buttons.Name = "Panel_HZ_Buttons"
        Me.Panel_HZ_Buttons.Size = New System.Drawing.Size(841, 34)
        Me.Panel_HZ_Buttons.TabIndex = 104
        '
        'Label_VDiv1
        '
        Me.Label_VDiv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_VDiv1.Location = New System.Drawing.Point(179, 2)
        Me.Label_VDiv1.Name = "Label_VDiv1"
        Me.Label_VDiv1.Size = New System.Drawing.Size(1, 28)
        Me.Label_VDiv1.TabIndex = 120
        '
        'Button_HZ_GoDown
        '
        Me.Button_HZ_GoDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_HZ_GoDown.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_HZ_GoDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_HZ_GoDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_HZ_GoDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_HZ_GoDown.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_HZ_GoDown.ForeColor = System.Drawing.Color.Black
        Me.Button_HZ_GoDown.Image = My.Resources.Resources.go_down_16
        Me.Button_HZ_GoDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_HZ_GoDown.Location = New System.Drawing.Point(808, 3)
        Me.Button_HZ_GoDown.Name = "Button_HZ_GoDown"
        Me.Button_HZ_GoDown.Size = New System.Drawing.Size(26, 26)
        Me.Button_HZ_GoDown.TabIndex = 119
        Me.Button_HZ_GoDown.TabStop = False
        Me.Button_HZ_GoDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_HZ_GoDown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_HZ_GoDown.UseVisualStyleBackColor = False
        '
        'Button_HZ_GoUp
        '
        Me.Button_HZ_GoUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_HZ_GoUp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_HZ_GoUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_HZ_GoUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_HZ_GoUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_HZ_GoUp.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_HZ_GoUp.ForeColor = System.Drawing.Color.Black
        Me.Button_HZ_GoUp.Image = My.Resources.Resources.go_up_16
        Me.Button_HZ_GoUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_HZ_GoUp.Location = New System.Drawing.Point(774, 3)
        Me.Button_HZ_GoUp.Name = "Button_HZ_GoUp"
        Me.Button_HZ_GoUp.Size = New System.Drawing.Size(26, 26)
        Me.Button_HZ_GoUp.TabIndex = 118
        Me.Button_HZ_GoUp.TabStop = False
        Me.Button_HZ_GoUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_HZ_GoUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_HZ_GoUp.UseVisualStyleBackColor = False
        '
        'Button_SFP_Editor
        '
        Me.Button_SFP_Editor.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SFP_Editor.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SFP_Editor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SFP_Editor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SFP_Editor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SFP_Editor.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SFP_Editor.ForeColor = System.Drawing.Color.Black
        Me.Button_SFP_Editor.Image = My.Resources.Resources.prop_mat_tab_16
        Me.Button_SFP_Editor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SFP_Editor.Location = New System.Drawing.Point(287, 3)
        Me.Button_SFP_Editor.Name = "Button_SFP_Editor"
        Me.Button_SFP_Editor.Size = New System.Drawing.Size(161, 26)
        Me.Button_SFP_Editor.TabIndex = 117
        Me.Button_SFP_Editor.TabStop = False
        Me.Button_SFP_Editor.Text = "_Mat.-Zuordnungen"
        Me.Button_SFP_Editor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SFP_Editor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SFP_Editor.UseVisualStyleBackColor = False
        '
        'Button_RemoveFlag
        '
        Me.Button_RemoveFlag.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_RemoveFlag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_RemoveFlag.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_RemoveFlag.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_RemoveFlag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RemoveFlag.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_RemoveFlag.ForeColor = System.Drawing.Color.Black
        Me.Button_RemoveFlag.Image = My.Resources.Resources.remove_flag_16
        Me.Button_RemoveFlag.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_RemoveFlag.Location = New System.Drawing.Point(255, 3)
        Me.Button_RemoveFlag.Name = "Button_RemoveFlag"
        Me.Button_RemoveFlag.Size = New System.Drawing.Size(26, 26)
        Me.Button_RemoveFlag.TabIndex = 115
        Me.Button_RemoveFlag.TabStop = False
        Me.Button_RemoveFlag.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_RemoveFlag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_RemoveFlag.UseVisualStyleBackColor = False
        '
        'Button_SetDisabled
        '
        Me.Button_SetDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetDisabled.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetDisabled.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetDisabled.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetDisabled.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetDisabled.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetDisabled.ForeColor = System.Drawing.Color.Black
        Me.Button_SetDisabled.Image = My.Resources.Resources.disableadd_16
        Me.Button_SetDisabled.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetDisabled.Location = New System.Drawing.Point(223, 3)
        Me.Button_SetDisabled.Name = "Button_SetDisabled"
        Me.Button_SetDisabled.Size = New System.Drawing.Size(26, 26)
        Me.Button_SetDisabled.TabIndex = 114
        Me.Button_SetDisabled.TabStop = False
        Me.Button_SetDisabled.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetDisabled.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetDisabled.UseVisualStyleBackColor = False
        '
        'Button_SetFav
        '
        Me.Button_SetFav.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetFav.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetFav.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetFav.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetFav.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetFav.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetFav.ForeColor = System.Drawing.Color.Black
        Me.Button_SetFav.Image = My.Resources.Resources.favadd_16
        Me.Button_SetFav.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetFav.Location = New System.Drawing.Point(191, 3)
        Me.Button_SetFav.Name = "Button_SetFav"
        Me.Button_SetFav.Size = New System.Drawing.Size(26, 26)
        Me.Button_SetFav.TabIndex = 113
        Me.Button_SetFav.TabStop = False
        Me.Button_SetFav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetFav.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetFav.UseVisualStyleBackColor = False
        '
        'Panel_ColumnsSizeHZ
        '
        Me.Panel_ColumnsSizeHZ.BackColor = System.Drawing.Color.Transparent
        Me.Panel_ColumnsSizeHZ.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ColumnsSizeHZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_ColumnsSizeHZ.Controls.Add(Me.CheckBox_ColumnSizeHZ)
        Me.Panel_ColumnsSizeHZ.Location = New System.Drawing.Point(458, 7)
        Me.Panel_ColumnsSizeHZ.Name = "Panel_ColumnsSizeHZ"
        Me.Panel_ColumnsSizeHZ.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ColumnsSizeHZ.TabIndex = 110
        '
        'CheckBox_ColumnSizeHZ
        '
        Me.CheckBox_ColumnSizeHZ.AutoSize = True
        Me.CheckBox_ColumnSizeHZ.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_ColumnSizeHZ.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_ColumnSizeHZ.Name = "CheckBox_ColumnSizeHZ"
        Me.CheckBox_ColumnSizeHZ.Size = New System.Drawing.Size(229, 17)
        Me.CheckBox_ColumnSizeHZ.TabIndex = 1
        Me.CheckBox_ColumnSizeHZ.Text = "_Spaltenbreiten an Fenstergröße anpassen"
        Me.CheckBox_ColumnSizeHZ.UseVisualStyleBackColor = False
        '
        'Button_HZ_Edit
        '
        Me.Button_HZ_Edit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_HZ_Edit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_HZ_Edit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_HZ_Edit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_HZ_Edit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_HZ_Edit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_HZ_Edit.ForeColor = System.Drawing.Color.Black
        Me.Button_HZ_Edit.Image = My.Resources.Resources.prop_steel_16
        Me.Button_HZ_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_HZ_Edit.Location = New System.Drawing.Point(6, 3)
        Me.Button_HZ_Edit.Name = "Button_HZ_Edit"
        Me.Button_HZ_Edit.Size = New System.Drawing.Size(161, 26)
        Me.Button_HZ_Edit.TabIndex = 109
        Me.Button_HZ_Edit.TabStop = False
        Me.Button_HZ_Edit.Text = "_Einstellungen"
        Me.Button_HZ_Edit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_HZ_Edit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_HZ_Edit.UseVisualStyleBackColor = False
        '
        'DataGridView_HZ
        '
        Me.DataGridView_HZ.AllowUserToAddRows = False
        Me.DataGridView_HZ.AllowUserToDeleteRows = False
        Me.DataGridView_HZ.AllowUserToResizeRows = False
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_HZ.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridView_HZ.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_HZ.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_HZ.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_HZ.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_HZ.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridView_HZ.ColumnHeadersHeight = 48
        Me.DataGridView_HZ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_HZ.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridView_HZ.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_HZ.EnableHeadersVisualStyles = False
        Me.DataGridView_HZ.GridColor = System.Drawing.Color.White
        Me.DataGridView_HZ.Location = New System.Drawing.Point(6, 30)
        Me.DataGridView_HZ.MultiSelect = False
        Me.DataGridView_HZ.Name = "DataGridView_HZ"
        Me.DataGridView_HZ.ReadOnly = True
        Me.DataGridView_HZ.RowHeadersVisible = False
        Me.DataGridView_HZ.RowTemplate.Height = 17
        Me.DataGridView_HZ.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_HZ.ShowCellErrors = False
        Me.DataGridView_HZ.ShowCellToolTips = False
        Me.DataGridView_HZ.ShowEditingIcon = False
        Me.DataGridView_HZ.ShowRowErrors = False
        Me.DataGridView_HZ.Size = New System.Drawing.Size(829, 113)
        Me.DataGridView_HZ.TabIndex = 92
        '
        'Label_HZ_Data
        '
        Me.Label_HZ_Data.AutoSize = True
        Me.Label_HZ_Data.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_HZ_Data.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_HZ_Data.Location = New System.Drawing.Point(10, 6)
        Me.Label_HZ_Data.Name = "Label_HZ_Data"
        Me.Label_HZ_Data.Size = New System.Drawing.Size(280, 19)
        Me.Label_HZ_Data.TabIndex = 91
        Me.Label_HZ_Data.Text = "_Halbzeug-spezifische Daten bearbeiten"
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.PictureBox_TrafficLight)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_SaveDB)
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_Step)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Exit)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 570)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(946, 44)
        Me.Panel_Buttonbar.TabIndex = 50
        '
        'PictureBox_TrafficLight
        '
        Me.PictureBox_TrafficLight.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_TrafficLight.Image = My.Resources.Resources.trafficlight_green
        Me.PictureBox_TrafficLight.Location = New System.Drawing.Point(433, 13)
        Me.PictureBox_TrafficLight.Name = "PictureBox_TrafficLight"
        Me.PictureBox_TrafficLight.Size = New System.Drawing.Size(14, 19)
        Me.PictureBox_TrafficLight.TabIndex = 22
        Me.PictureBox_TrafficLight.TabStop = False
        '
        'Button_SaveDB
        '
        Me.Button_SaveDB.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SaveDB.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SaveDB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SaveDB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SaveDB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SaveDB.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SaveDB.ForeColor = System.Drawing.Color.Black
        Me.Button_SaveDB.Image = My.Resources.Resources.save_16
        Me.Button_SaveDB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SaveDB.Location = New System.Drawing.Point(706, 9)
        Me.Button_SaveDB.Name = "Button_SaveDB"
        Me.Button_SaveDB.Size = New System.Drawing.Size(161, 26)
        Me.Button_SaveDB.TabIndex = 15
        Me.Button_SaveDB.Text = "_Datenbank sichern"
        Me.Button_SaveDB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SaveDB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SaveDB.UseVisualStyleBackColor = False
        '
        'Panel_Step
        '
        Me.Panel_Step.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Panel_Step.Controls.Add(Me.Label_Step)
        Me.Panel_Step.Controls.Add(Me.RadioButton_Step4)
        Me.Panel_Step.Controls.Add(Me.RadioButton_Step3)
        Me.Panel_Step.Controls.Add(Me.RadioButton_Step2)
        Me.Panel_Step.Controls.Add(Me.RadioButton_Step1)
        Me.Panel_Step.Location = New System.Drawing.Point(2, 5)
        Me.Panel_Step.Name = "Panel_Step"
        Me.Panel_Step.Size = New System.Drawing.Size(420, 34)
        Me.Panel_Step.TabIndex = 14
        '
        'Label_Step
        '
        Me.Label_Step.AutoSize = True
        Me.Label_Step.BackColor = System.Drawing.Color.Transparent
        Me.Label_Step.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Step.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Step.Location = New System.Drawing.Point(6, 8)
        Me.Label_Step.Name = "Label_Step"
        Me.Label_Step.Size = New System.Drawing.Size(150, 19)
        Me.Label_Step.TabIndex = 92
        Me.Label_Step.Text = "_Bearbeitungsschritt"
        '
        'RadioButton_Step4
        '
        Me.RadioButton_Step4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Step4.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButton_Step4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Step4.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Step4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Step4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Step4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Step4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Step4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Step4.Location = New System.Drawing.Point(375, 4)
        Me.RadioButton_Step4.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Step4.Name = "RadioButton_Step4"
        Me.RadioButton_Step4.Size = New System.Drawing.Size(36, 26)
        Me.RadioButton_Step4.TabIndex = 16
        Me.RadioButton_Step4.Text = "4"
        Me.RadioButton_Step4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Step4.UseVisualStyleBackColor = False
        '
        'RadioButton_Step3
        '
        Me.RadioButton_Step3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Step3.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButton_Step3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Step3.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Step3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Step3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Step3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Step3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Step3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Step3.Location = New System.Drawing.Point(335, 4)
        Me.RadioButton_Step3.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Step3.Name = "RadioButton_Step3"
        Me.RadioButton_Step3.Size = New System.Drawing.Size(36, 26)
        Me.RadioButton_Step3.TabIndex = 15
        Me.RadioButton_Step3.Text = "3"
        Me.RadioButton_Step3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Step3.UseVisualStyleBackColor = False
        '
        'RadioButton_Step2
        '
        Me.RadioButton_Step2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Step2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButton_Step2.Checked = True
        Me.RadioButton_Step2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Step2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Step2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Step2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Step2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Step2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Step2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Step2.Location = New System.Drawing.Point(295, 4)
        Me.RadioButton_Step2.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Step2.Name = "RadioButton_Step2"
        Me.RadioButton_Step2.Size = New System.Drawing.Size(36, 26)
        Me.RadioButton_Step2.TabIndex = 14
        Me.RadioButton_Step2.TabStop = True
        Me.RadioButton_Step2.Text = "2"
        Me.RadioButton_Step2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Step2.UseVisualStyleBackColor = False
        '
        'RadioButton_Step1
        '
        Me.RadioButton_Step1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Step1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.RadioButton_Step1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Step1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Step1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Step1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Step1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Step1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Step1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Step1.Location = New System.Drawing.Point(255, 4)
        Me.RadioButton_Step1.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Step1.Name = "RadioButton_Step1"
        Me.RadioButton_Step1.Size = New System.Drawing.Size(36, 26)
        Me.RadioButton_Step1.TabIndex = 11
        Me.RadioButton_Step1.Text = "1"
        Me.RadioButton_Step1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Step1.UseVisualStyleBackColor = False
        '
        'Button_Exit
        '
        Me.Button_Exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Exit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Exit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Exit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Exit.ForeColor = System.Drawing.Color.Black
        Me.Button_Exit.Image = My.Resources.Resources.exit_16
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(539, 9)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(161, 26)
        Me.Button_Exit.TabIndex = 7
        Me.Button_Exit.Text = "_Editor beenden"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Exit.UseVisualStyleBackColor = False
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(1132, 38)
        Me.Panel_Head.TabIndex = 31
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.editor_cprofile_48x32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(48, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(60, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(166, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_HALBZEUG-EDITOR"
        '
        'picFav
        '
        Me.picFav.BackColor = System.Drawing.Color.Transparent
        Me.picFav.Image = My.Resources.Resources.fav_16
        Me.picFav.Location = New System.Drawing.Point(958, 578)
        Me.picFav.Name = "picFav"
        Me.picFav.Size = New System.Drawing.Size(12, 12)
        Me.picFav.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFav.TabIndex = 57
        Me.picFav.TabStop = False
        Me.picFav.Visible = False
        '
        'picDisabled
        '
        Me.picDisabled.BackColor = System.Drawing.Color.Transparent
        Me.picDisabled.Image = My.Resources.Resources.disable_16
        Me.picDisabled.Location = New System.Drawing.Point(976, 578)
        Me.picDisabled.Name = "picDisabled"
        Me.picDisabled.Size = New System.Drawing.Size(12, 12)
        Me.picDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDisabled.TabIndex = 58
        Me.picDisabled.TabStop = False
        Me.picDisabled.Visible = False
        '
        'picEmpty
        '
        Me.picEmpty.BackColor = System.Drawing.Color.Transparent
        Me.picEmpty.Image = My.Resources.Resources.empty_16
        Me.picEmpty.Location = New System.Drawing.Point(994, 578)
        Me.picEmpty.Name = "picEmpty"
        Me.picEmpty.Size = New System.Drawing.Size(12, 12)
        Me.picEmpty.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEmpty.TabIndex = 59
        Me.picEmpty.TabStop = False
        Me.picEmpty.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Button_SetAll_HZ_short)
        Me.Panel1.Controls.Add(Me.Label_Div2)
        Me.Panel1.Controls.Add(Me.Panel_HZ_short)
        Me.Panel1.Controls.Add(Me.Panel_HZ)
        Me.Panel1.Controls.Add(Me.Label_Def_HZ)
        Me.Panel1.Location = New System.Drawing.Point(0, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 89)
        Me.Panel1.TabIndex = 79
        '
        'Button_SetAll_HZ_short
        '
        Me.Button_SetAll_HZ_short.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetAll_HZ_short.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetAll_HZ_short.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetAll_HZ_short.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetAll_HZ_short.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetAll_HZ_short.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetAll_HZ_short.ForeColor = System.Drawing.Color.Black
        Me.Button_SetAll_HZ_short.Image = My.Resources.Resources.refresh_16
        Me.Button_SetAll_HZ_short.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetAll_HZ_short.Location = New System.Drawing.Point(250, 55)
        Me.Button_SetAll_HZ_short.Name = "Button_SetAll_HZ_short"
        Me.Button_SetAll_HZ_short.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetAll_HZ_short.TabIndex = 107
        Me.Button_SetAll_HZ_short.TabStop = False
        Me.Button_SetAll_HZ_short.Text = "_Anwenden für alle BG"
        Me.Button_SetAll_HZ_short.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetAll_HZ_short.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetAll_HZ_short.UseVisualStyleBackColor = False
        '
        'Label_Div2
        '
        Me.Label_Div2.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div2.Location = New System.Drawing.Point(6, 88)
        Me.Label_Div2.Name = "Label_Div2"
        Me.Label_Div2.Size = New System.Drawing.Size(406, 1)
        Me.Label_Div2.TabIndex = 106
        '
        'Panel_HZ_short
        '
        Me.Panel_HZ_short.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_HZ_short.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_HZ_short.Controls.Add(Me.TextBox_HZ_short)
        Me.Panel_HZ_short.Controls.Add(Me.Label_HZ_short)
        Me.Panel_HZ_short.Location = New System.Drawing.Point(10, 55)
        Me.Panel_HZ_short.Name = "Panel_HZ_short"
        Me.Panel_HZ_short.Size = New System.Drawing.Size(230, 22)
        Me.Panel_HZ_short.TabIndex = 28
        '
        'TextBox_HZ_short
        '
        Me.TextBox_HZ_short.BackColor = System.Drawing.Color.White
        Me.TextBox_HZ_short.ForeColor = System.Drawing.Color.Black
        Me.TextBox_HZ_short.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_HZ_short.MaxLength = 40
        Me.TextBox_HZ_short.Name = "TextBox_HZ_short"
        Me.TextBox_HZ_short.Size = New System.Drawing.Size(125, 20)
        Me.TextBox_HZ_short.TabIndex = 1
        Me.TextBox_HZ_short.Text = "-"
        Me.TextBox_HZ_short.WordWrap = False
        '
        'Label_HZ_short
        '
        Me.Label_HZ_short.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ_short.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ_short.Location = New System.Drawing.Point(5, 2)
        Me.Label_HZ_short.Name = "Label_HZ_short"
        Me.Label_HZ_short.Size = New System.Drawing.Size(99, 18)
        Me.Label_HZ_short.TabIndex = 0
        Me.Label_HZ_short.Text = "_Kurzbezeichnung:"
        Me.Label_HZ_short.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_HZ
        '
        Me.Panel_HZ.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_HZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_HZ.Controls.Add(Me.TextBox_HZ)
        Me.Panel_HZ.Controls.Add(Me.Label_HZ)
        Me.Panel_HZ.Location = New System.Drawing.Point(10, 30)
        Me.Panel_HZ.Name = "Panel_HZ"
        Me.Panel_HZ.Size = New System.Drawing.Size(400, 22)
        Me.Panel_HZ.TabIndex = 27
        '
        'TextBox_HZ
        '
        Me.TextBox_HZ.BackColor = System.Drawing.Color.White
        Me.TextBox_HZ.ForeColor = System.Drawing.Color.Black
        Me.TextBox_HZ.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_HZ.MaxLength = 255
        Me.TextBox_HZ.Name = "TextBox_HZ"
        Me.TextBox_HZ.Size = New System.Drawing.Size(295, 20)
        Me.TextBox_HZ.TabIndex = 1
        Me.TextBox_HZ.Text = "-"
        Me.TextBox_HZ.WordWrap = False
        '
        'Label_HZ
        '
        Me.Label_HZ.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ.Location = New System.Drawing.Point(5, 2)
        Me.Label_HZ.Name = "Label_HZ"
        Me.Label_HZ.Size = New System.Drawing.Size(99, 18)
        Me.Label_HZ.TabIndex = 0
        Me.Label_HZ.Text = "_Halbzeug-Bez.:"
        Me.Label_HZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Def_HZ
        '
        Me.Label_Def_HZ.AutoSize = True
        Me.Label_Def_HZ.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_HZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_HZ.Location = New System.Drawing.Point(10, 6)
        Me.Label_Def_HZ.Name = "Label_Def_HZ"
        Me.Label_Def_HZ.Size = New System.Drawing.Size(170, 19)
        Me.Label_Def_HZ.TabIndex = 26
        Me.Label_Def_HZ.Text = "_Halbzeug-Bezeichnung"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.Label_Div3)
        Me.Panel2.Controls.Add(Me.Label_Def_Icon2)
        Me.Panel2.Controls.Add(Me.Button_CusTest)
        Me.Panel2.Controls.Add(Me.Label_FileName_Icon)
        Me.Panel2.Controls.Add(Me.Button_SetPath_Icon)
        Me.Panel2.Controls.Add(Me.Button_Reset_Icon)
        Me.Panel2.Controls.Add(Me.Label_Def_Icon)
        Me.Panel2.Location = New System.Drawing.Point(0, 153)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(420, 126)
        Me.Panel2.TabIndex = 80
        '
        'Label_Div3
        '
        Me.Label_Div3.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div3.Location = New System.Drawing.Point(6, 125)
        Me.Label_Div3.Name = "Label_Div3"
        Me.Label_Div3.Size = New System.Drawing.Size(406, 1)
        Me.Label_Div3.TabIndex = 106
        '
        'Label_Def_Icon2
        '
        Me.Label_Def_Icon2.AutoSize = True
        Me.Label_Def_Icon2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Def_Icon2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_Icon2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_Icon2.Location = New System.Drawing.Point(10, 24)
        Me.Label_Def_Icon2.Name = "Label_Def_Icon2"
        Me.Label_Def_Icon2.Size = New System.Drawing.Size(247, 15)
        Me.Label_Def_Icon2.TabIndex = 88
        Me.Label_Def_Icon2.Text = "_für Auswahl-Buttons, Listen und Ausdrucke"
        '
        'Button_CusTest
        '
        Me.Button_CusTest.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_CusTest.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_CusTest.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_CusTest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CusTest.Location = New System.Drawing.Point(10, 44)
        Me.Button_CusTest.Name = "Button_CusTest"
        Me.Button_CusTest.Size = New System.Drawing.Size(40, 40)
        Me.Button_CusTest.TabIndex = 85
        Me.Button_CusTest.TabStop = False
        Me.Button_CusTest.UseVisualStyleBackColor = True
        '
        'Label_FileName_Icon
        '
        Me.Label_FileName_Icon.AutoSize = True
        Me.Label_FileName_Icon.BackColor = System.Drawing.Color.Transparent
        Me.Label_FileName_Icon.ForeColor = System.Drawing.Color.Black
        Me.Label_FileName_Icon.Location = New System.Drawing.Point(10, 107)
        Me.Label_FileName_Icon.Name = "Label_FileName_Icon"
        Me.Label_FileName_Icon.Size = New System.Drawing.Size(35, 13)
        Me.Label_FileName_Icon.TabIndex = 81
        Me.Label_FileName_Icon.Text = "_Pfad"
        Me.Label_FileName_Icon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_SetPath_Icon
        '
        Me.Button_SetPath_Icon.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetPath_Icon.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetPath_Icon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetPath_Icon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetPath_Icon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetPath_Icon.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetPath_Icon.ForeColor = System.Drawing.Color.Black
        Me.Button_SetPath_Icon.Image = My.Resources.Resources.open_16
        Me.Button_SetPath_Icon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetPath_Icon.Location = New System.Drawing.Point(250, 44)
        Me.Button_SetPath_Icon.Name = "Button_SetPath_Icon"
        Me.Button_SetPath_Icon.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetPath_Icon.TabIndex = 80
        Me.Button_SetPath_Icon.TabStop = False
        Me.Button_SetPath_Icon.Text = "_Icon zuweisen"
        Me.Button_SetPath_Icon.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetPath_Icon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetPath_Icon.UseVisualStyleBackColor = False
        '
        'Button_Reset_Icon
        '
        Me.Button_Reset_Icon.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Reset_Icon.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Reset_Icon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Reset_Icon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Reset_Icon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Reset_Icon.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Reset_Icon.ForeColor = System.Drawing.Color.Black
        Me.Button_Reset_Icon.Image = My.Resources.Resources.reset_16
        Me.Button_Reset_Icon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Reset_Icon.Location = New System.Drawing.Point(250, 76)
        Me.Button_Reset_Icon.Name = "Button_Reset_Icon"
        Me.Button_Reset_Icon.Size = New System.Drawing.Size(161, 26)
        Me.Button_Reset_Icon.TabIndex = 79
        Me.Button_Reset_Icon.TabStop = False
        Me.Button_Reset_Icon.Text = "_Icon zurücksetzen"
        Me.Button_Reset_Icon.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Reset_Icon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Reset_Icon.UseVisualStyleBackColor = False
        '
        'Label_Def_Icon
        '
        Me.Label_Def_Icon.AutoSize = True
        Me.Label_Def_Icon.BackColor = System.Drawing.Color.Transparent
        Me.Label_Def_Icon.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_Icon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_Icon.Location = New System.Drawing.Point(10, 6)
        Me.Label_Def_Icon.Name = "Label_Def_Icon"
        Me.Label_Def_Icon.Size = New System.Drawing.Size(113, 19)
        Me.Label_Def_Icon.TabIndex = 77
        Me.Label_Def_Icon.Text = "_Halbzeug-Icon"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Button_Reset_GFX)
        Me.Panel3.Controls.Add(Me.Button_SetPath_GFX)
        Me.Panel3.Controls.Add(Me.PictureBox_GFX)
        Me.Panel3.Controls.Add(Me.Label_FileName_GFX)
        Me.Panel3.Controls.Add(Me.Label_Def_GFX)
        Me.Panel3.Location = New System.Drawing.Point(0, 279)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(420, 251)
        Me.Panel3.TabIndex = 81
        '
        'Button_Reset_GFX
        '
        Me.Button_Reset_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Reset_GFX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Reset_GFX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Reset_GFX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Reset_GFX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Reset_GFX.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Reset_GFX.ForeColor = System.Drawing.Color.Black
        Me.Button_Reset_GFX.Image = My.Resources.Resources.reset_16
        Me.Button_Reset_GFX.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Reset_GFX.Location = New System.Drawing.Point(250, 63)
        Me.Button_Reset_GFX.Name = "Button_Reset_GFX"
        Me.Button_Reset_GFX.Size = New System.Drawing.Size(161, 26)
        Me.Button_Reset_GFX.TabIndex = 83
        Me.Button_Reset_GFX.TabStop = False
        Me.Button_Reset_GFX.Text = "_Grafik zurücksetzen"
        Me.Button_Reset_GFX.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Reset_GFX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Reset_GFX.UseVisualStyleBackColor = False
        '
        'Button_SetPath_GFX
        '
        Me.Button_SetPath_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetPath_GFX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetPath_GFX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetPath_GFX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetPath_GFX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetPath_GFX.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetPath_GFX.ForeColor = System.Drawing.Color.Black
        Me.Button_SetPath_GFX.Image = My.Resources.Resources.open_16
        Me.Button_SetPath_GFX.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetPath_GFX.Location = New System.Drawing.Point(250, 31)
        Me.Button_SetPath_GFX.Name = "Button_SetPath_GFX"
        Me.Button_SetPath_GFX.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetPath_GFX.TabIndex = 82
        Me.Button_SetPath_GFX.TabStop = False
        Me.Button_SetPath_GFX.Text = "_Grafik zuweisen"
        Me.Button_SetPath_GFX.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetPath_GFX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetPath_GFX.UseVisualStyleBackColor = False
        '
        'PictureBox_GFX
        '
        Me.PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PictureBox_GFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_GFX.Location = New System.Drawing.Point(10, 30)
        Me.PictureBox_GFX.Name = "PictureBox_GFX"
        Me.PictureBox_GFX.Padding = New System.Windows.Forms.Padding(1)
        Me.PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.PictureBox_GFX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_GFX.TabIndex = 81
        Me.PictureBox_GFX.TabStop = False
        '
        'Label_FileName_GFX
        '
        Me.Label_FileName_GFX.AutoSize = True
        Me.Label_FileName_GFX.BackColor = System.Drawing.Color.Transparent
        Me.Label_FileName_GFX.ForeColor = System.Drawing.Color.Black
        Me.Label_FileName_GFX.Location = New System.Drawing.Point(10, 233)
        Me.Label_FileName_GFX.Name = "Label_FileName_GFX"
        Me.Label_FileName_GFX.Size = New System.Drawing.Size(35, 13)
        Me.Label_FileName_GFX.TabIndex = 80
        Me.Label_FileName_GFX.Text = "_Pfad"
        Me.Label_FileName_GFX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Def_GFX
        '
        Me.Label_Def_GFX.AutoSize = True
        Me.Label_Def_GFX.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_GFX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_GFX.Location = New System.Drawing.Point(10, 6)
        Me.Label_Def_GFX.Name = "Label_Def_GFX"
        Me.Label_Def_GFX.Size = New System.Drawing.Size(130, 19)
        Me.Label_Def_GFX.TabIndex = 79
        Me.Label_Def_GFX.Text = "_Maßbild / Grafik"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.Label_Div1)
        Me.Panel8.Controls.Add(Me.Panel_Templates)
        Me.Panel8.Controls.Add(Me.Label_Def_Templates)
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(420, 62)
        Me.Panel8.TabIndex = 82
        '
        'Label_Div1
        '
        Me.Label_Div1.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div1.Location = New System.Drawing.Point(6, 61)
        Me.Label_Div1.Name = "Label_Div1"
        Me.Label_Div1.Size = New System.Drawing.Size(406, 1)
        Me.Label_Div1.TabIndex = 105
        '
        'Panel_Templates
        '
        Me.Panel_Templates.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Templates.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Templates.Controls.Add(Me.Button_Combo_Templates)
        Me.Panel_Templates.Controls.Add(Me.Label_Templates_Text)
        Me.Panel_Templates.Controls.Add(Me.Label_Templates)
        Me.Panel_Templates.Controls.Add(Me.ComboBox_Templates)
        Me.Panel_Templates.Location = New System.Drawing.Point(10, 30)
        Me.Panel_Templates.Name = "Panel_Templates"
        Me.Panel_Templates.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Templates.TabIndex = 83
        '
        'Button_Combo_Templates
        '
        Me.Button_Combo_Templates.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Templates.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Templates.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Templates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Templates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Templates.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Templates.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Templates.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Templates.Location = New System.Drawing.Point(381, 0)
        Me.Button_Combo_Templates.Name = "Button_Combo_Templates"
        Me.Button_Combo_Templates.Size = New System.Drawing.Size(19, 22)
        Me.Button_Combo_Templates.TabIndex = 60
        Me.Button_Combo_Templates.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Templates.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Templates.UseVisualStyleBackColor = False
        '
        'Label_Templates_Text
        '
        Me.Label_Templates_Text.AutoEllipsis = True
        Me.Label_Templates_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Templates_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Templates_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Templates_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Templates_Text.Location = New System.Drawing.Point(128, 0)
        Me.Label_Templates_Text.Name = "Label_Templates_Text"
        Me.Label_Templates_Text.Size = New System.Drawing.Size(254, 22)
        Me.Label_Templates_Text.TabIndex = 52
        Me.Label_Templates_Text.Text = "---"
        Me.Label_Templates_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Templates
        '
        Me.Label_Templates.BackColor = System.Drawing.Color.Transparent
        Me.Label_Templates.ForeColor = System.Drawing.Color.Black
        Me.Label_Templates.Location = New System.Drawing.Point(5, 2)
        Me.Label_Templates.Name = "Label_Templates"
        Me.Label_Templates.Size = New System.Drawing.Size(123, 18)
        Me.Label_Templates.TabIndex = 0
        Me.Label_Templates.Text = "_Querschnitts-Vorlage:"
        Me.Label_Templates.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Templates
        '
        Me.ComboBox_Templates.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox_Templates.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Templates.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Templates.FormattingEnabled = True
        Me.ComboBox_Templates.Location = New System.Drawing.Point(130, 0)
        Me.ComboBox_Templates.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Templates.Name = "ComboBox_Templates"
        Me.ComboBox_Templates.Size = New System.Drawing.Size(269, 21)
        Me.ComboBox_Templates.TabIndex = 51
        '
        'Label_Def_Templates
        '
        Me.Label_Def_Templates.AutoSize = True
        Me.Label_Def_Templates.BackColor = System.Drawing.Color.Transparent
        Me.Label_Def_Templates.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Def_Templates.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Def_Templates.Location = New System.Drawing.Point(10, 6)
        Me.Label_Def_Templates.Name = "Label_Def_Templates"
        Me.Label_Def_Templates.Size = New System.Drawing.Size(206, 19)
        Me.Label_Def_Templates.TabIndex = 78
        Me.Label_Def_Templates.Text = "_Halbzeug-Vorlage (optional)"
        '
        'Panel_DWE_Def_1
        '
        Me.Panel_DWE_Def_1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_DWE_Def_1.Controls.Add(Me.Panel8)
        Me.Panel_DWE_Def_1.Controls.Add(Me.Panel3)
        Me.Panel_DWE_Def_1.Controls.Add(Me.Panel2)
        Me.Panel_DWE_Def_1.Controls.Add(Me.Panel1)
        Me.Panel_DWE_Def_1.Location = New System.Drawing.Point(2, 39)
        Me.Panel_DWE_Def_1.Name = "Panel_DWE_Def_1"
        Me.Panel_DWE_Def_1.Size = New System.Drawing.Size(420, 530)
        Me.Panel_DWE_Def_1.TabIndex = 32
        '
        'frm_sysalio_datawizard_edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1713, 854)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_DWE_Def_6)
        Me.Controls.Add(Me.Panel_DWE_Def_5)
        Me.Controls.Add(Me.Panel_DWE_Def_4)
        Me.Controls.Add(Me.Panel_DWE_Def_3)
        Me.Controls.Add(Me.Panel_DWE_Def_2)
        Me.Controls.Add(Me.Panel_DWE_Def_1)
        Me.Controls.Add(Me.Panel_Head)
        Me.Controls.Add(Me.picFav)
        Me.Controls.Add(Me.picDisabled)
        Me.Controls.Add(Me.picEmpty)
        Me.Controls.Add(Me.Button_Focus)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_sysalio_datawizard_edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frm_sysalio_datawizard_edit"
        Me.Panel_DWE_Def_2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.DataGridView_Mat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel_MC.ResumeLayout(False)
        CType(Me.PictureBox_MC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_DWE_Def_3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel_ClampAdd.ResumeLayout(False)
        Me.Panel_ClampAdd.PerformLayout()
        CType(Me.PictureBox_ClampAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_LLmin.ResumeLayout(False)
        Me.Panel_LLmin.PerformLayout()
        Me.Panel_CutAdd.ResumeLayout(False)
        Me.Panel_CutAdd.PerformLayout()
        CType(Me.PictureBox_CutAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_EndAdd.ResumeLayout(False)
        Me.Panel_EndAdd.PerformLayout()
        CType(Me.PictureBox_EndAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_LL.ResumeLayout(False)
        Me.Panel_LL.PerformLayout()
        Me.Panel_LL_User.ResumeLayout(False)
        Me.Panel_LL_User.PerformLayout()
        Me.Panel_DWE_Def_4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.DataGridView_Info, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_DWE_Def_5.ResumeLayout(False)
        Me.Panel_DWE_Def_5.PerformLayout()
        Me.Panel_Dim_Buttons.ResumeLayout(False)
        Me.Panel_Dec.ResumeLayout(False)
        Me.Panel_ColumnsSize.ResumeLayout(False)
        Me.Panel_ColumnsSize.PerformLayout()
        CType(Me.DataGridView_Dim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_DWE_Def_6.ResumeLayout(False)
        Me.Panel_DWE_Def_6.PerformLayout()
        Me.Panel_HZ_Buttons.ResumeLayout(False)
        Me.Panel_ColumnsSizeHZ.ResumeLayout(False)
        Me.Panel_ColumnsSizeHZ.PerformLayout()
        CType(Me.DataGridView_HZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttonbar.ResumeLayout(False)
        CType(Me.PictureBox_TrafficLight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Step.ResumeLayout(False)
        Me.Panel_Step.PerformLayout()
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        CType(Me.picFav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel_HZ_short.ResumeLayout(False)
        Me.Panel_HZ_short.PerformLayout()
        Me.Panel_HZ.ResumeLayout(False)
        Me.Panel_HZ.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel_Templates.ResumeLayout(False)
        Me.Panel_DWE_Def_1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
