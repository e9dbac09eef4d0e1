Partial Class frm_sysalio_viewprops
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_viewprops))
        Me.Panel_Props = New System.Windows.Forms.Panel()
        Me.Label_BarView_Head = New System.Windows.Forms.Label()
        Me.Label_Div3 = New System.Windows.Forms.Label()
        Me.Panel_BarView = New System.Windows.Forms.Panel()
        Me.PictureBox_BarView = New System.Windows.Forms.PictureBox()
        Me.RadioButton_BarView2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_BarView1 = New System.Windows.Forms.RadioButton()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Button_Combo_Unit_V = New System.Windows.Forms.Button()
        Me.Button_Combo_Unit_Ao = New System.Windows.Forms.Button()
        Me.Panel_VE_VG = New System.Windows.Forms.Panel()
        Me.ULabel_V = New System.Windows.Forms.Label()
        Me.PictureBox_VE_VG = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU_VE_VG = New System.Windows.Forms.CheckBox()
        Me.CheckBox_VE_VG = New System.Windows.Forms.CheckBox()
        Me.Panel_Ao_AoG = New System.Windows.Forms.Panel()
        Me.ULabel_Ao = New System.Windows.Forms.Label()
        Me.PictureBox_Ao_AoG = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU_Ao_AoG = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Ao_AoG = New System.Windows.Forms.CheckBox()
        Me.Panel_mE_mG = New System.Windows.Forms.Panel()
        Me.PictureBox_mE_mG = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU_mE_mG = New System.Windows.Forms.CheckBox()
        Me.CheckBox_mE_mG = New System.Windows.Forms.CheckBox()
        Me.Panel_CopyAddInfo = New System.Windows.Forms.Panel()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Panel_CLB_Sum = New System.Windows.Forms.Panel()
        Me.RadioButton_CLB_Single = New System.Windows.Forms.RadioButton()
        Me.RadioButton_CLB_Sum = New System.Windows.Forms.RadioButton()
        Me.Button_ResetLogo = New System.Windows.Forms.Button()
        Me.Label_Div2 = New System.Windows.Forms.Label()
        Me.Label_Div1 = New System.Windows.Forms.Label()
        Me.Panel_PDF_ShowButton = New System.Windows.Forms.Panel()
        Me.Button_DataStructure = New System.Windows.Forms.Button()
        Me.PictureBox_PDF = New System.Windows.Forms.PictureBox()
        Me.CheckBox_PDF_ShowButton = New System.Windows.Forms.CheckBox()
        Me.Panel_ShowSum = New System.Windows.Forms.Panel()
        Me.CheckBox_ShowSum = New System.Windows.Forms.CheckBox()
        Me.Panel_GFX = New System.Windows.Forms.Panel()
        Me.RadioButtonGFX2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonGFX1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonGFX0 = New System.Windows.Forms.RadioButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Panel_Format = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning = New System.Windows.Forms.PictureBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Label_LogoFileName = New System.Windows.Forms.Label()
        Me.Button_SetLogoPath = New System.Windows.Forms.Button()
        Me.Panel_Logo = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Button_CW15_1 = New System.Windows.Forms.Button()
        Me.Button_CW15_0 = New System.Windows.Forms.Button()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Panel_RB = New System.Windows.Forms.Panel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Label_Print = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Label_Copy = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CheckBoxU8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CheckBoxU7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxU5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label_Info = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button_CA1_0 = New System.Windows.Forms.Button()
        Me.Button_CA1_1 = New System.Windows.Forms.Button()
        Me.Button_CA1_2 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox_Unit_V = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Unit_Ao = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip4 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Props.SuspendLayout()
        Me.Panel_BarView.SuspendLayout()
        CType(Me.PictureBox_BarView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        Me.Panel_VE_VG.SuspendLayout()
        CType(Me.PictureBox_VE_VG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Ao_AoG.SuspendLayout()
        CType(Me.PictureBox_Ao_AoG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_mE_mG.SuspendLayout()
        CType(Me.PictureBox_mE_mG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_CopyAddInfo.SuspendLayout()
        Me.Panel_CLB_Sum.SuspendLayout()
        Me.Panel_PDF_ShowButton.SuspendLayout()
        CType(Me.PictureBox_PDF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ShowSum.SuspendLayout()
        Me.Panel_GFX.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel_Format.SuspendLayout()
        CType(Me.PictureBox_Warning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel_RB.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Props
        '
        Me.Panel_Props.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Props.Controls.Add(Me.Label_BarView_Head)
        Me.Panel_Props.Controls.Add(Me.Label_Div3)
        Me.Panel_Props.Controls.Add(Me.Panel_BarView)
        Me.Panel_Props.Controls.Add(Me.Panel25)
        Me.Panel_Props.Controls.Add(Me.Button_Combo_Unit_V)
        Me.Panel_Props.Controls.Add(Me.Button_Combo_Unit_Ao)
        Me.Panel_Props.Controls.Add(Me.Panel_VE_VG)
        Me.Panel_Props.Controls.Add(Me.Panel_Ao_AoG)
        Me.Panel_Props.Controls.Add(Me.Panel_mE_mG)
        Me.Panel_Props.Controls.Add(Me.Panel_CopyAddInfo)
        Me.Panel_Props.Controls.Add(Me.Panel_CLB_Sum)
        Me.Panel_Props.Controls.Add(Me.Button_ResetLogo)
        Me.Panel_Props.Controls.Add(Me.Label_Div2)
        Me.Panel_Props.Controls.Add(Me.Label_Div1)
        Me.Panel_Props.Controls.Add(Me.Panel_PDF_ShowButton)
        Me.Panel_Props.Controls.Add(Me.Panel_ShowSum)
        Me.Panel_Props.Controls.Add(Me.Panel_GFX)
        Me.Panel_Props.Controls.Add(Me.Panel19)
        Me.Panel_Props.Controls.Add(Me.Panel_Format)
        Me.Panel_Props.Controls.Add(Me.Label_LogoFileName)
        Me.Panel_Props.Controls.Add(Me.Button_SetLogoPath)
        Me.Panel_Props.Controls.Add(Me.Panel_Logo)
        Me.Panel_Props.Controls.Add(Me.Panel22)
        Me.Panel_Props.Controls.Add(Me.Panel21)
        Me.Panel_Props.Controls.Add(Me.Panel_RB)
        Me.Panel_Props.Controls.Add(Me.Panel18)
        Me.Panel_Props.Controls.Add(Me.Label_Print)
        Me.Panel_Props.Controls.Add(Me.Panel17)
        Me.Panel_Props.Controls.Add(Me.Panel16)
        Me.Panel_Props.Controls.Add(Me.Panel15)
        Me.Panel_Props.Controls.Add(Me.Label_Copy)
        Me.Panel_Props.Controls.Add(Me.Panel14)
        Me.Panel_Props.Controls.Add(Me.Panel13)
        Me.Panel_Props.Controls.Add(Me.Panel12)
        Me.Panel_Props.Controls.Add(Me.Panel11)
        Me.Panel_Props.Controls.Add(Me.Panel10)
        Me.Panel_Props.Controls.Add(Me.Panel9)
        Me.Panel_Props.Controls.Add(Me.Panel8)
        Me.Panel_Props.Controls.Add(Me.Panel7)
        Me.Panel_Props.Controls.Add(Me.Panel6)
        Me.Panel_Props.Controls.Add(Me.Panel5)
        Me.Panel_Props.Controls.Add(Me.Panel4)
        Me.Panel_Props.Controls.Add(Me.Panel3)
        Me.Panel_Props.Controls.Add(Me.Panel2)
        Me.Panel_Props.Controls.Add(Me.Label_Info)
        Me.Panel_Props.Controls.Add(Me.Panel1)
        Me.Panel_Props.Controls.Add(Me.ComboBox_Unit_V)
        Me.Panel_Props.Controls.Add(Me.ComboBox_Unit_Ao)
        Me.Panel_Props.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Props.Name = "Panel_Props"
        Me.Panel_Props.Size = New System.Drawing.Size(1091, 702)
        Me.Panel_Props.TabIndex = 24
        '
        'Label_BarView_Head
        '
        Me.Label_BarView_Head.AutoSize = True
        Me.Label_BarView_Head.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BarView_Head.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_BarView_Head.Location = New System.Drawing.Point(10, 620)
        Me.Label_BarView_Head.Name = "Label_BarView_Head"
        Me.Label_BarView_Head.Size = New System.Drawing.Size(183, 19)
        Me.Label_BarView_Head.TabIndex = 115
        Me.Label_BarView_Head.Text = "_Ansicht der Stangenliste"
        '
        'Label_Div3
        '
        Me.Label_Div3.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div3.Location = New System.Drawing.Point(0, 612)
        Me.Label_Div3.Name = "Label_Div3"
        Me.Label_Div3.Size = New System.Drawing.Size(639, 1)
        Me.Label_Div3.TabIndex = 114
        '
        'Panel_BarView
        '
        Me.Panel_BarView.BackColor = System.Drawing.Color.Transparent
        Me.Panel_BarView.BackgroundImage = My.Resources.Resources.input_2x_305x47
        Me.Panel_BarView.Controls.Add(Me.PictureBox_BarView)
        Me.Panel_BarView.Controls.Add(Me.RadioButton_BarView2)
        Me.Panel_BarView.Controls.Add(Me.RadioButton_BarView1)
        Me.Panel_BarView.Location = New System.Drawing.Point(324, 645)
        Me.Panel_BarView.Name = "Panel_BarView"
        Me.Panel_BarView.Size = New System.Drawing.Size(305, 47)
        Me.Panel_BarView.TabIndex = 113
        '
        'PictureBox_BarView
        '
        Me.PictureBox_BarView.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_BarView.Image = My.Resources.Resources.bar_view_rl_32
        Me.PictureBox_BarView.Location = New System.Drawing.Point(270, 5)
        Me.PictureBox_BarView.Name = "PictureBox_BarView"
        Me.PictureBox_BarView.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_BarView.TabIndex = 112
        Me.PictureBox_BarView.TabStop = False
        '
        'RadioButton_BarView2
        '
        Me.RadioButton_BarView2.AutoSize = True
        Me.RadioButton_BarView2.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton_BarView2.Name = "RadioButton_BarView2"
        Me.RadioButton_BarView2.Size = New System.Drawing.Size(239, 17)
        Me.RadioButton_BarView2.TabIndex = 0
        Me.RadioButton_BarView2.Text = "_Schnittfolge von links nach rechts darstellen"
        Me.RadioButton_BarView2.UseVisualStyleBackColor = True
        '
        'RadioButton_BarView1
        '
        Me.RadioButton_BarView1.AutoSize = True
        Me.RadioButton_BarView1.Checked = True
        Me.RadioButton_BarView1.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton_BarView1.Name = "RadioButton_BarView1"
        Me.RadioButton_BarView1.Size = New System.Drawing.Size(239, 17)
        Me.RadioButton_BarView1.TabIndex = 28
        Me.RadioButton_BarView1.TabStop = True
        Me.RadioButton_BarView1.Text = "_Schnittfolge von rechts nach links darstellen"
        Me.RadioButton_BarView1.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Transparent
        Me.Panel25.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel25.Controls.Add(Me.CheckBox25)
        Me.Panel25.Location = New System.Drawing.Point(348, 215)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(281, 22)
        Me.Panel25.TabIndex = 112
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox25.ForeColor = System.Drawing.Color.Black
        Me.CheckBox25.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox25.TabIndex = 1
        Me.CheckBox25.Text = "_Bemerkungen"
        Me.CheckBox25.UseVisualStyleBackColor = False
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
        Me.Button_Combo_Unit_V.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_V.Location = New System.Drawing.Point(1038, 153)
        Me.Button_Combo_Unit_V.Name = "Button_Combo_Unit_V"
        Me.Button_Combo_Unit_V.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_V.TabIndex = 110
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
        Me.Button_Combo_Unit_Ao.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_Ao.Location = New System.Drawing.Point(1038, 128)
        Me.Button_Combo_Unit_Ao.Name = "Button_Combo_Unit_Ao"
        Me.Button_Combo_Unit_Ao.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_Ao.TabIndex = 72
        Me.Button_Combo_Unit_Ao.TabStop = False
        Me.Button_Combo_Unit_Ao.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_Ao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_Ao.UseVisualStyleBackColor = False
        '
        'Panel_VE_VG
        '
        Me.Panel_VE_VG.BackColor = System.Drawing.Color.Transparent
        Me.Panel_VE_VG.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_VE_VG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_VE_VG.Controls.Add(Me.ULabel_V)
        Me.Panel_VE_VG.Controls.Add(Me.PictureBox_VE_VG)
        Me.Panel_VE_VG.Controls.Add(Me.CheckBoxU_VE_VG)
        Me.Panel_VE_VG.Controls.Add(Me.CheckBox_VE_VG)
        Me.Panel_VE_VG.Location = New System.Drawing.Point(656, 89)
        Me.Panel_VE_VG.Name = "Panel_VE_VG"
        Me.Panel_VE_VG.Size = New System.Drawing.Size(308, 22)
        Me.Panel_VE_VG.TabIndex = 109
        '
        'ULabel_V
        '
        Me.ULabel_V.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_V.ForeColor = System.Drawing.Color.Black
        Me.ULabel_V.Location = New System.Drawing.Point(247, 2)
        Me.ULabel_V.Name = "ULabel_V"
        Me.ULabel_V.Size = New System.Drawing.Size(38, 18)
        Me.ULabel_V.TabIndex = 57
        Me.ULabel_V.Text = "m³"
        Me.ULabel_V.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox_VE_VG
        '
        Me.PictureBox_VE_VG.Image = My.Resources.Resources.printer_x_16
        Me.PictureBox_VE_VG.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox_VE_VG.Name = "PictureBox_VE_VG"
        Me.PictureBox_VE_VG.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_VE_VG.TabIndex = 7
        Me.PictureBox_VE_VG.TabStop = False
        '
        'CheckBoxU_VE_VG
        '
        Me.CheckBoxU_VE_VG.AutoSize = True
        Me.CheckBoxU_VE_VG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU_VE_VG.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU_VE_VG.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU_VE_VG.Name = "CheckBoxU_VE_VG"
        Me.CheckBoxU_VE_VG.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU_VE_VG.TabIndex = 4
        Me.CheckBoxU_VE_VG.Text = "_[Einheit]"
        Me.CheckBoxU_VE_VG.UseVisualStyleBackColor = False
        '
        'CheckBox_VE_VG
        '
        Me.CheckBox_VE_VG.AutoSize = True
        Me.CheckBox_VE_VG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_VE_VG.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_VE_VG.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox_VE_VG.Name = "CheckBox_VE_VG"
        Me.CheckBox_VE_VG.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_VE_VG.TabIndex = 1
        Me.CheckBox_VE_VG.Text = "_VE_VG"
        Me.CheckBox_VE_VG.UseVisualStyleBackColor = False
        '
        'Panel_Ao_AoG
        '
        Me.Panel_Ao_AoG.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Ao_AoG.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Ao_AoG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Ao_AoG.Controls.Add(Me.ULabel_Ao)
        Me.Panel_Ao_AoG.Controls.Add(Me.PictureBox_Ao_AoG)
        Me.Panel_Ao_AoG.Controls.Add(Me.CheckBoxU_Ao_AoG)
        Me.Panel_Ao_AoG.Controls.Add(Me.CheckBox_Ao_AoG)
        Me.Panel_Ao_AoG.Location = New System.Drawing.Point(656, 64)
        Me.Panel_Ao_AoG.Name = "Panel_Ao_AoG"
        Me.Panel_Ao_AoG.Size = New System.Drawing.Size(308, 22)
        Me.Panel_Ao_AoG.TabIndex = 108
        '
        'ULabel_Ao
        '
        Me.ULabel_Ao.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Ao.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Ao.Location = New System.Drawing.Point(247, 2)
        Me.ULabel_Ao.Name = "ULabel_Ao"
        Me.ULabel_Ao.Size = New System.Drawing.Size(38, 18)
        Me.ULabel_Ao.TabIndex = 57
        Me.ULabel_Ao.Text = "m²"
        Me.ULabel_Ao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox_Ao_AoG
        '
        Me.PictureBox_Ao_AoG.Image = My.Resources.Resources.printer_x_16
        Me.PictureBox_Ao_AoG.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox_Ao_AoG.Name = "PictureBox_Ao_AoG"
        Me.PictureBox_Ao_AoG.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Ao_AoG.TabIndex = 7
        Me.PictureBox_Ao_AoG.TabStop = False
        '
        'CheckBoxU_Ao_AoG
        '
        Me.CheckBoxU_Ao_AoG.AutoSize = True
        Me.CheckBoxU_Ao_AoG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU_Ao_AoG.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU_Ao_AoG.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU_Ao_AoG.Name = "CheckBoxU_Ao_AoG"
        Me.CheckBoxU_Ao_AoG.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU_Ao_AoG.TabIndex = 4
        Me.CheckBoxU_Ao_AoG.Text = "_[Einheit]"
        Me.CheckBoxU_Ao_AoG.UseVisualStyleBackColor = False
        '
        'CheckBox_Ao_AoG
        '
        Me.CheckBox_Ao_AoG.AutoSize = True
        Me.CheckBox_Ao_AoG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Ao_AoG.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Ao_AoG.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox_Ao_AoG.Name = "CheckBox_Ao_AoG"
        Me.CheckBox_Ao_AoG.Size = New System.Drawing.Size(72, 17)
        Me.CheckBox_Ao_AoG.TabIndex = 1
        Me.CheckBox_Ao_AoG.Text = "_Ao_AoG"
        Me.CheckBox_Ao_AoG.UseVisualStyleBackColor = False
        '
        'Panel_mE_mG
        '
        Me.Panel_mE_mG.BackColor = System.Drawing.Color.Transparent
        Me.Panel_mE_mG.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_mE_mG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_mE_mG.Controls.Add(Me.PictureBox_mE_mG)
        Me.Panel_mE_mG.Controls.Add(Me.CheckBoxU_mE_mG)
        Me.Panel_mE_mG.Controls.Add(Me.CheckBox_mE_mG)
        Me.Panel_mE_mG.Location = New System.Drawing.Point(656, 40)
        Me.Panel_mE_mG.Name = "Panel_mE_mG"
        Me.Panel_mE_mG.Size = New System.Drawing.Size(305, 22)
        Me.Panel_mE_mG.TabIndex = 107
        '
        'PictureBox_mE_mG
        '
        Me.PictureBox_mE_mG.Image = My.Resources.Resources.printer_x_16
        Me.PictureBox_mE_mG.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox_mE_mG.Name = "PictureBox_mE_mG"
        Me.PictureBox_mE_mG.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_mE_mG.TabIndex = 7
        Me.PictureBox_mE_mG.TabStop = False
        '
        'CheckBoxU_mE_mG
        '
        Me.CheckBoxU_mE_mG.AutoSize = True
        Me.CheckBoxU_mE_mG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU_mE_mG.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU_mE_mG.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU_mE_mG.Name = "CheckBoxU_mE_mG"
        Me.CheckBoxU_mE_mG.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU_mE_mG.TabIndex = 4
        Me.CheckBoxU_mE_mG.Text = "_[Einheit]"
        Me.CheckBoxU_mE_mG.UseVisualStyleBackColor = False
        '
        'CheckBox_mE_mG
        '
        Me.CheckBox_mE_mG.AutoSize = True
        Me.CheckBox_mE_mG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_mE_mG.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_mE_mG.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox_mE_mG.Name = "CheckBox_mE_mG"
        Me.CheckBox_mE_mG.Size = New System.Drawing.Size(69, 17)
        Me.CheckBox_mE_mG.TabIndex = 1
        Me.CheckBox_mE_mG.Text = "_mE_mG"
        Me.CheckBox_mE_mG.UseVisualStyleBackColor = False
        '
        'Panel_CopyAddInfo
        '
        Me.Panel_CopyAddInfo.BackColor = System.Drawing.Color.Transparent
        Me.Panel_CopyAddInfo.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_CopyAddInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_CopyAddInfo.Controls.Add(Me.CheckBox22)
        Me.Panel_CopyAddInfo.Location = New System.Drawing.Point(324, 330)
        Me.Panel_CopyAddInfo.Name = "Panel_CopyAddInfo"
        Me.Panel_CopyAddInfo.Size = New System.Drawing.Size(305, 22)
        Me.Panel_CopyAddInfo.TabIndex = 106
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox22.ForeColor = System.Drawing.Color.Black
        Me.CheckBox22.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(171, 17)
        Me.CheckBox22.TabIndex = 1
        Me.CheckBox22.Text = "_Zusatzinformationen kopieren"
        Me.CheckBox22.UseVisualStyleBackColor = False
        '
        'Panel_CLB_Sum
        '
        Me.Panel_CLB_Sum.BackColor = System.Drawing.Color.Transparent
        Me.Panel_CLB_Sum.BackgroundImage = My.Resources.Resources.input_2x_305x47
        Me.Panel_CLB_Sum.Controls.Add(Me.RadioButton_CLB_Single)
        Me.Panel_CLB_Sum.Controls.Add(Me.RadioButton_CLB_Sum)
        Me.Panel_CLB_Sum.Location = New System.Drawing.Point(10, 645)
        Me.Panel_CLB_Sum.Name = "Panel_CLB_Sum"
        Me.Panel_CLB_Sum.Size = New System.Drawing.Size(305, 47)
        Me.Panel_CLB_Sum.TabIndex = 105
        '
        'RadioButton_CLB_Single
        '
        Me.RadioButton_CLB_Single.AutoSize = True
        Me.RadioButton_CLB_Single.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton_CLB_Single.Name = "RadioButton_CLB_Single"
        Me.RadioButton_CLB_Single.Size = New System.Drawing.Size(170, 17)
        Me.RadioButton_CLB_Single.TabIndex = 0
        Me.RadioButton_CLB_Single.Text = "_jede Stange einzeln anzeigen"
        Me.RadioButton_CLB_Single.UseVisualStyleBackColor = True
        '
        'RadioButton_CLB_Sum
        '
        Me.RadioButton_CLB_Sum.AutoSize = True
        Me.RadioButton_CLB_Sum.Checked = True
        Me.RadioButton_CLB_Sum.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton_CLB_Sum.Name = "RadioButton_CLB_Sum"
        Me.RadioButton_CLB_Sum.Size = New System.Drawing.Size(293, 17)
        Me.RadioButton_CLB_Sum.TabIndex = 28
        Me.RadioButton_CLB_Sum.TabStop = True
        Me.RadioButton_CLB_Sum.Text = "_Stangen mit gleichen Schnittschemen zusammenfassen"
        Me.RadioButton_CLB_Sum.UseVisualStyleBackColor = True
        '
        'Button_ResetLogo
        '
        Me.Button_ResetLogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_ResetLogo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_ResetLogo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ResetLogo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ResetLogo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ResetLogo.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ResetLogo.ForeColor = System.Drawing.Color.Black
        Me.Button_ResetLogo.Image = My.Resources.Resources.reset_16
        Me.Button_ResetLogo.Location = New System.Drawing.Point(230, 561)
        Me.Button_ResetLogo.Name = "Button_ResetLogo"
        Me.Button_ResetLogo.Size = New System.Drawing.Size(22, 22)
        Me.Button_ResetLogo.TabIndex = 104
        Me.Button_ResetLogo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ResetLogo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ResetLogo.UseVisualStyleBackColor = False
        '
        'Label_Div2
        '
        Me.Label_Div2.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div2.Location = New System.Drawing.Point(0, 387)
        Me.Label_Div2.Name = "Label_Div2"
        Me.Label_Div2.Size = New System.Drawing.Size(639, 1)
        Me.Label_Div2.TabIndex = 103
        '
        'Label_Div1
        '
        Me.Label_Div1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div1.Location = New System.Drawing.Point(0, 297)
        Me.Label_Div1.Name = "Label_Div1"
        Me.Label_Div1.Size = New System.Drawing.Size(639, 1)
        Me.Label_Div1.TabIndex = 102
        '
        'Panel_PDF_ShowButton
        '
        Me.Panel_PDF_ShowButton.BackColor = System.Drawing.Color.Transparent
        Me.Panel_PDF_ShowButton.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_PDF_ShowButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_PDF_ShowButton.Controls.Add(Me.Button_DataStructure)
        Me.Panel_PDF_ShowButton.Controls.Add(Me.PictureBox_PDF)
        Me.Panel_PDF_ShowButton.Controls.Add(Me.CheckBox_PDF_ShowButton)
        Me.Panel_PDF_ShowButton.Location = New System.Drawing.Point(10, 265)
        Me.Panel_PDF_ShowButton.Name = "Panel_PDF_ShowButton"
        Me.Panel_PDF_ShowButton.Size = New System.Drawing.Size(305, 22)
        Me.Panel_PDF_ShowButton.TabIndex = 101
        '
        'Button_DataStructure
        '
        Me.Button_DataStructure.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_DataStructure.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_DataStructure.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_DataStructure.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_DataStructure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_DataStructure.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DataStructure.Image = My.Resources.Resources.datastructure_16
        Me.Button_DataStructure.Location = New System.Drawing.Point(283, 0)
        Me.Button_DataStructure.Name = "Button_DataStructure"
        Me.Button_DataStructure.Size = New System.Drawing.Size(22, 22)
        Me.Button_DataStructure.TabIndex = 106
        Me.Button_DataStructure.TabStop = False
        Me.Button_DataStructure.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_DataStructure.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DataStructure.UseVisualStyleBackColor = False
        '
        'PictureBox_PDF
        '
        Me.PictureBox_PDF.Image = My.Resources.Resources.pdf_24
        Me.PictureBox_PDF.Location = New System.Drawing.Point(20, -1)
        Me.PictureBox_PDF.Name = "PictureBox_PDF"
        Me.PictureBox_PDF.Size = New System.Drawing.Size(26, 26)
        Me.PictureBox_PDF.TabIndex = 105
        Me.PictureBox_PDF.TabStop = False
        '
        'CheckBox_PDF_ShowButton
        '
        Me.CheckBox_PDF_ShowButton.AutoSize = True
        Me.CheckBox_PDF_ShowButton.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_PDF_ShowButton.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_PDF_ShowButton.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox_PDF_ShowButton.Name = "CheckBox_PDF_ShowButton"
        Me.CheckBox_PDF_ShowButton.Size = New System.Drawing.Size(261, 17)
        Me.CheckBox_PDF_ShowButton.TabIndex = 1
        Me.CheckBox_PDF_ShowButton.Text = "        _Link-Button für PDF-Zeichnungsdokumente"
        Me.CheckBox_PDF_ShowButton.UseVisualStyleBackColor = False
        '
        'Panel_ShowSum
        '
        Me.Panel_ShowSum.BackColor = System.Drawing.Color.Transparent
        Me.Panel_ShowSum.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ShowSum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_ShowSum.Controls.Add(Me.CheckBox_ShowSum)
        Me.Panel_ShowSum.Location = New System.Drawing.Point(324, 265)
        Me.Panel_ShowSum.Name = "Panel_ShowSum"
        Me.Panel_ShowSum.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ShowSum.TabIndex = 39
        '
        'CheckBox_ShowSum
        '
        Me.CheckBox_ShowSum.AutoSize = True
        Me.CheckBox_ShowSum.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_ShowSum.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_ShowSum.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox_ShowSum.Name = "CheckBox_ShowSum"
        Me.CheckBox_ShowSum.Size = New System.Drawing.Size(148, 17)
        Me.CheckBox_ShowSum.TabIndex = 1
        Me.CheckBox_ShowSum.Text = "_Zeile für Gesamtsummen"
        Me.CheckBox_ShowSum.UseVisualStyleBackColor = False
        '
        'Panel_GFX
        '
        Me.Panel_GFX.BackColor = System.Drawing.Color.Transparent
        Me.Panel_GFX.BackgroundImage = My.Resources.Resources.input_3x_305x72
        Me.Panel_GFX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_GFX.Controls.Add(Me.RadioButtonGFX2)
        Me.Panel_GFX.Controls.Add(Me.RadioButtonGFX1)
        Me.Panel_GFX.Controls.Add(Me.RadioButtonGFX0)
        Me.Panel_GFX.Location = New System.Drawing.Point(324, 420)
        Me.Panel_GFX.Name = "Panel_GFX"
        Me.Panel_GFX.Size = New System.Drawing.Size(305, 72)
        Me.Panel_GFX.TabIndex = 38
        '
        'RadioButtonGFX2
        '
        Me.RadioButtonGFX2.AutoSize = True
        Me.RadioButtonGFX2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonGFX2.Location = New System.Drawing.Point(4, 53)
        Me.RadioButtonGFX2.Name = "RadioButtonGFX2"
        Me.RadioButtonGFX2.Size = New System.Drawing.Size(207, 17)
        Me.RadioButtonGFX2.TabIndex = 29
        Me.RadioButtonGFX2.Text = "_Grafiken stark vergrößert ausdrucken"
        Me.RadioButtonGFX2.UseVisualStyleBackColor = False
        '
        'RadioButtonGFX1
        '
        Me.RadioButtonGFX1.AutoSize = True
        Me.RadioButtonGFX1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonGFX1.Location = New System.Drawing.Point(4, 28)
        Me.RadioButtonGFX1.Name = "RadioButtonGFX1"
        Me.RadioButtonGFX1.Size = New System.Drawing.Size(181, 17)
        Me.RadioButtonGFX1.TabIndex = 0
        Me.RadioButtonGFX1.Text = "_Grafiken vergrößert ausdrucken"
        Me.RadioButtonGFX1.UseVisualStyleBackColor = False
        '
        'RadioButtonGFX0
        '
        Me.RadioButtonGFX0.AutoSize = True
        Me.RadioButtonGFX0.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonGFX0.Checked = True
        Me.RadioButtonGFX0.Location = New System.Drawing.Point(4, 3)
        Me.RadioButtonGFX0.Name = "RadioButtonGFX0"
        Me.RadioButtonGFX0.Size = New System.Drawing.Size(214, 17)
        Me.RadioButtonGFX0.TabIndex = 28
        Me.RadioButtonGFX0.TabStop = True
        Me.RadioButtonGFX0.Text = "_Grafiken in Standardgröße ausdrucken"
        Me.RadioButtonGFX0.UseVisualStyleBackColor = False
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Panel19.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel19.Controls.Add(Me.CheckBox21)
        Me.Panel19.Location = New System.Drawing.Point(324, 190)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(305, 22)
        Me.Panel19.TabIndex = 36
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox21.ForeColor = System.Drawing.Color.Black
        Me.CheckBox21.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox21.TabIndex = 1
        Me.CheckBox21.Text = "_Bemerkungen"
        Me.CheckBox21.UseVisualStyleBackColor = False
        '
        'Panel_Format
        '
        Me.Panel_Format.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Format.BackgroundImage = My.Resources.Resources.input_2x_305x47
        Me.Panel_Format.Controls.Add(Me.PictureBox_Warning)
        Me.Panel_Format.Controls.Add(Me.RadioButton4)
        Me.Panel_Format.Controls.Add(Me.RadioButton3)
        Me.Panel_Format.Location = New System.Drawing.Point(324, 535)
        Me.Panel_Format.Name = "Panel_Format"
        Me.Panel_Format.Size = New System.Drawing.Size(305, 47)
        Me.Panel_Format.TabIndex = 35
        '
        'PictureBox_Warning
        '
        Me.PictureBox_Warning.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning.Location = New System.Drawing.Point(212, 3)
        Me.PictureBox_Warning.Name = "PictureBox_Warning"
        Me.PictureBox_Warning.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning.TabIndex = 29
        Me.PictureBox_Warning.TabStop = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(144, 17)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.Text = "_Ausdruck im Querformat"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(147, 17)
        Me.RadioButton3.TabIndex = 28
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "_Ausdruck im Hochformat"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label_LogoFileName
        '
        Me.Label_LogoFileName.AutoSize = True
        Me.Label_LogoFileName.BackColor = System.Drawing.Color.Transparent
        Me.Label_LogoFileName.ForeColor = System.Drawing.Color.Black
        Me.Label_LogoFileName.Location = New System.Drawing.Point(10, 590)
        Me.Label_LogoFileName.Name = "Label_LogoFileName"
        Me.Label_LogoFileName.Size = New System.Drawing.Size(35, 13)
        Me.Label_LogoFileName.TabIndex = 34
        Me.Label_LogoFileName.Text = "_Pfad"
        Me.Label_LogoFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_SetLogoPath
        '
        Me.Button_SetLogoPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetLogoPath.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetLogoPath.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetLogoPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetLogoPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetLogoPath.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetLogoPath.ForeColor = System.Drawing.Color.Black
        Me.Button_SetLogoPath.Image = My.Resources.Resources.open_16
        Me.Button_SetLogoPath.Location = New System.Drawing.Point(209, 561)
        Me.Button_SetLogoPath.Name = "Button_SetLogoPath"
        Me.Button_SetLogoPath.Size = New System.Drawing.Size(22, 22)
        Me.Button_SetLogoPath.TabIndex = 33
        Me.Button_SetLogoPath.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetLogoPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetLogoPath.UseVisualStyleBackColor = False
        '
        'Panel_Logo
        '
        Me.Panel_Logo.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Logo.BackgroundImage = My.Resources.Resources.lormelin_white_40x29
        Me.Panel_Logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Logo.Location = New System.Drawing.Point(255, 535)
        Me.Panel_Logo.Name = "Panel_Logo"
        Me.Panel_Logo.Size = New System.Drawing.Size(60, 48)
        Me.Panel_Logo.TabIndex = 31
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel22.Controls.Add(Me.CheckBox20)
        Me.Panel22.Location = New System.Drawing.Point(10, 561)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(200, 22)
        Me.Panel22.TabIndex = 30
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox20.ForeColor = System.Drawing.Color.Black
        Me.CheckBox20.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(187, 17)
        Me.CheckBox20.TabIndex = 1
        Me.CheckBox20.Text = "_Eigenes Firmen-Logo verwenden"
        Me.CheckBox20.UseVisualStyleBackColor = False
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel21.Controls.Add(Me.Button_CW15_1)
        Me.Panel21.Controls.Add(Me.Button_CW15_0)
        Me.Panel21.Controls.Add(Me.CheckBox19)
        Me.Panel21.Location = New System.Drawing.Point(10, 445)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(305, 22)
        Me.Panel21.TabIndex = 29
        '
        'Button_CW15_1
        '
        Me.Button_CW15_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_CW15_1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_CW15_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_CW15_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_CW15_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CW15_1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CW15_1.Image = My.Resources.Resources.colwidth_wide_16
        Me.Button_CW15_1.Location = New System.Drawing.Point(283, 0)
        Me.Button_CW15_1.Name = "Button_CW15_1"
        Me.Button_CW15_1.Size = New System.Drawing.Size(22, 22)
        Me.Button_CW15_1.TabIndex = 57
        Me.Button_CW15_1.TabStop = False
        Me.Button_CW15_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_CW15_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_CW15_1.UseVisualStyleBackColor = False
        '
        'Button_CW15_0
        '
        Me.Button_CW15_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_CW15_0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_CW15_0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_CW15_0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_CW15_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CW15_0.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CW15_0.Image = My.Resources.Resources.colwidth_standard_16
        Me.Button_CW15_0.Location = New System.Drawing.Point(262, 0)
        Me.Button_CW15_0.Name = "Button_CW15_0"
        Me.Button_CW15_0.Size = New System.Drawing.Size(22, 22)
        Me.Button_CW15_0.TabIndex = 56
        Me.Button_CW15_0.TabStop = False
        Me.Button_CW15_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_CW15_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_CW15_0.UseVisualStyleBackColor = False
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox19.ForeColor = System.Drawing.Color.Black
        Me.CheckBox19.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(169, 17)
        Me.CheckBox19.TabIndex = 1
        Me.CheckBox19.Text = "_Spalte ""erledigt"" voranstellen"
        Me.CheckBox19.UseVisualStyleBackColor = False
        '
        'Panel_RB
        '
        Me.Panel_RB.BackColor = System.Drawing.Color.Transparent
        Me.Panel_RB.BackgroundImage = My.Resources.Resources.input_2x_305x47
        Me.Panel_RB.Controls.Add(Me.RadioButton2)
        Me.Panel_RB.Controls.Add(Me.RadioButton1)
        Me.Panel_RB.Location = New System.Drawing.Point(10, 474)
        Me.Panel_RB.Name = "Panel_RB"
        Me.Panel_RB.Size = New System.Drawing.Size(305, 47)
        Me.Panel_RB.TabIndex = 28
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(227, 17)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "_Ausdruck mit großer Schriftgröße erstellen"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(237, 17)
        Me.RadioButton1.TabIndex = 28
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "_Ausdruck mit normaler Schriftgröße erstellen"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Transparent
        Me.Panel18.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel18.Controls.Add(Me.CheckBox18)
        Me.Panel18.Location = New System.Drawing.Point(10, 420)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(305, 22)
        Me.Panel18.TabIndex = 27
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox18.ForeColor = System.Drawing.Color.Black
        Me.CheckBox18.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(171, 17)
        Me.CheckBox18.TabIndex = 1
        Me.CheckBox18.Text = "_Projektbeschreibung drucken"
        Me.CheckBox18.UseVisualStyleBackColor = False
        '
        'Label_Print
        '
        Me.Label_Print.AutoSize = True
        Me.Label_Print.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Print.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Print.Location = New System.Drawing.Point(10, 395)
        Me.Label_Print.Name = "Label_Print"
        Me.Label_Print.Size = New System.Drawing.Size(153, 19)
        Me.Label_Print.TabIndex = 26
        Me.Label_Print.Text = "_Druck-Einstellungen"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Transparent
        Me.Panel17.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel17.Controls.Add(Me.CheckBox17)
        Me.Panel17.Location = New System.Drawing.Point(10, 330)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(305, 22)
        Me.Panel17.TabIndex = 25
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox17.ForeColor = System.Drawing.Color.Black
        Me.CheckBox17.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox17.TabIndex = 1
        Me.CheckBox17.Text = "_Projektbeschreibung kopieren"
        Me.CheckBox17.UseVisualStyleBackColor = False
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Transparent
        Me.Panel16.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel16.Controls.Add(Me.CheckBox16)
        Me.Panel16.Location = New System.Drawing.Point(324, 355)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(305, 22)
        Me.Panel16.TabIndex = 23
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox16.ForeColor = System.Drawing.Color.Black
        Me.CheckBox16.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(139, 17)
        Me.CheckBox16.TabIndex = 1
        Me.CheckBox16.Text = "_Spaltenköpfe kopieren"
        Me.CheckBox16.UseVisualStyleBackColor = False
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel15.Controls.Add(Me.CheckBox15)
        Me.Panel15.Location = New System.Drawing.Point(10, 355)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(305, 22)
        Me.Panel15.TabIndex = 22
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox15.ForeColor = System.Drawing.Color.Black
        Me.CheckBox15.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(178, 17)
        Me.CheckBox15.TabIndex = 1
        Me.CheckBox15.Text = "_Tabellenbezeichnung kopieren"
        Me.CheckBox15.UseVisualStyleBackColor = False
        '
        'Label_Copy
        '
        Me.Label_Copy.AutoSize = True
        Me.Label_Copy.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Copy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Copy.Location = New System.Drawing.Point(10, 305)
        Me.Label_Copy.Name = "Label_Copy"
        Me.Label_Copy.Size = New System.Drawing.Size(159, 19)
        Me.Label_Copy.TabIndex = 21
        Me.Label_Copy.Text = "_Kopier-Einstellungen"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Transparent
        Me.Panel14.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel14.Controls.Add(Me.CheckBox14)
        Me.Panel14.Location = New System.Drawing.Point(324, 165)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(305, 22)
        Me.Panel14.TabIndex = 20
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox14.ForeColor = System.Drawing.Color.Black
        Me.CheckBox14.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox14.TabIndex = 1
        Me.CheckBox14.Text = "_Bemerkungen"
        Me.CheckBox14.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel13.Controls.Add(Me.PictureBox13)
        Me.Panel13.Controls.Add(Me.CheckBoxU13)
        Me.Panel13.Controls.Add(Me.CheckBox13)
        Me.Panel13.Location = New System.Drawing.Point(324, 140)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(305, 22)
        Me.Panel13.TabIndex = 19
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.printer_x_16
        Me.PictureBox13.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox13.TabIndex = 7
        Me.PictureBox13.TabStop = False
        '
        'CheckBoxU13
        '
        Me.CheckBoxU13.AutoSize = True
        Me.CheckBoxU13.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU13.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU13.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU13.Name = "CheckBoxU13"
        Me.CheckBoxU13.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU13.TabIndex = 4
        Me.CheckBoxU13.Text = "_[Einheit]"
        Me.CheckBoxU13.UseVisualStyleBackColor = False
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox13.ForeColor = System.Drawing.Color.Black
        Me.CheckBox13.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox13.TabIndex = 1
        Me.CheckBox13.Text = "_Bemerkungen"
        Me.CheckBox13.UseVisualStyleBackColor = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel12.Controls.Add(Me.PictureBox12)
        Me.Panel12.Controls.Add(Me.CheckBoxU12)
        Me.Panel12.Controls.Add(Me.CheckBox12)
        Me.Panel12.Location = New System.Drawing.Point(324, 115)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(305, 22)
        Me.Panel12.TabIndex = 18
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.printer_x_16
        Me.PictureBox12.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox12.TabIndex = 6
        Me.PictureBox12.TabStop = False
        '
        'CheckBoxU12
        '
        Me.CheckBoxU12.AutoSize = True
        Me.CheckBoxU12.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU12.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU12.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU12.Name = "CheckBoxU12"
        Me.CheckBoxU12.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU12.TabIndex = 4
        Me.CheckBoxU12.Text = "_[Einheit]"
        Me.CheckBoxU12.UseVisualStyleBackColor = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox12.ForeColor = System.Drawing.Color.Black
        Me.CheckBox12.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox12.TabIndex = 1
        Me.CheckBox12.Text = "_Bemerkungen"
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel11.Controls.Add(Me.PictureBox11)
        Me.Panel11.Controls.Add(Me.CheckBoxU11)
        Me.Panel11.Controls.Add(Me.CheckBox11)
        Me.Panel11.Location = New System.Drawing.Point(324, 90)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(305, 22)
        Me.Panel11.TabIndex = 17
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.printer_x_16
        Me.PictureBox11.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox11.TabIndex = 5
        Me.PictureBox11.TabStop = False
        '
        'CheckBoxU11
        '
        Me.CheckBoxU11.AutoSize = True
        Me.CheckBoxU11.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU11.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU11.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU11.Name = "CheckBoxU11"
        Me.CheckBoxU11.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU11.TabIndex = 4
        Me.CheckBoxU11.Text = "_[Einheit]"
        Me.CheckBoxU11.UseVisualStyleBackColor = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox11.ForeColor = System.Drawing.Color.Black
        Me.CheckBox11.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox11.TabIndex = 1
        Me.CheckBox11.Text = "_Bemerkungen"
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel10.Controls.Add(Me.PictureBox10)
        Me.Panel10.Controls.Add(Me.CheckBoxU10)
        Me.Panel10.Controls.Add(Me.CheckBox10)
        Me.Panel10.Location = New System.Drawing.Point(324, 65)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(305, 22)
        Me.Panel10.TabIndex = 16
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.copy_x_16
        Me.PictureBox10.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox10.TabIndex = 11
        Me.PictureBox10.TabStop = False
        '
        'CheckBoxU10
        '
        Me.CheckBoxU10.AutoSize = True
        Me.CheckBoxU10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU10.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU10.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU10.Name = "CheckBoxU10"
        Me.CheckBoxU10.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU10.TabIndex = 4
        Me.CheckBoxU10.Text = "_[Einheit]"
        Me.CheckBoxU10.UseVisualStyleBackColor = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox10.ForeColor = System.Drawing.Color.Black
        Me.CheckBox10.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox10.TabIndex = 1
        Me.CheckBox10.Text = "_Bemerkungen"
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel9.Controls.Add(Me.PictureBox9)
        Me.Panel9.Controls.Add(Me.CheckBoxU9)
        Me.Panel9.Controls.Add(Me.CheckBox9)
        Me.Panel9.Location = New System.Drawing.Point(324, 40)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(305, 22)
        Me.Panel9.TabIndex = 15
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.copy_x_16
        Me.PictureBox9.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox9.TabIndex = 10
        Me.PictureBox9.TabStop = False
        '
        'CheckBoxU9
        '
        Me.CheckBoxU9.AutoSize = True
        Me.CheckBoxU9.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU9.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU9.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU9.Name = "CheckBoxU9"
        Me.CheckBoxU9.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU9.TabIndex = 4
        Me.CheckBoxU9.Text = "_[Einheit]"
        Me.CheckBoxU9.UseVisualStyleBackColor = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox9.ForeColor = System.Drawing.Color.Black
        Me.CheckBox9.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox9.TabIndex = 1
        Me.CheckBox9.Text = "_Bemerkungen"
        Me.CheckBox9.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel8.Controls.Add(Me.CheckBoxU8)
        Me.Panel8.Controls.Add(Me.CheckBox8)
        Me.Panel8.Location = New System.Drawing.Point(10, 215)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(305, 22)
        Me.Panel8.TabIndex = 14
        '
        'CheckBoxU8
        '
        Me.CheckBoxU8.AutoSize = True
        Me.CheckBoxU8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU8.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU8.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU8.Name = "CheckBoxU8"
        Me.CheckBoxU8.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU8.TabIndex = 4
        Me.CheckBoxU8.Text = "_[Einheit]"
        Me.CheckBoxU8.UseVisualStyleBackColor = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.ForeColor = System.Drawing.Color.Black
        Me.CheckBox8.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Text = "_Bemerkungen"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel7.Controls.Add(Me.CheckBoxU7)
        Me.Panel7.Controls.Add(Me.CheckBox7)
        Me.Panel7.Location = New System.Drawing.Point(10, 190)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(305, 22)
        Me.Panel7.TabIndex = 13
        '
        'CheckBoxU7
        '
        Me.CheckBoxU7.AutoSize = True
        Me.CheckBoxU7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU7.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU7.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU7.Name = "CheckBoxU7"
        Me.CheckBoxU7.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU7.TabIndex = 3
        Me.CheckBoxU7.Text = "_[Einheit]"
        Me.CheckBoxU7.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox7.TabIndex = 1
        Me.CheckBox7.Text = "_Bemerkungen"
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel6.Controls.Add(Me.PictureBox6)
        Me.Panel6.Controls.Add(Me.CheckBoxU6)
        Me.Panel6.Controls.Add(Me.CheckBox6)
        Me.Panel6.Location = New System.Drawing.Point(10, 165)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(305, 22)
        Me.Panel6.TabIndex = 12
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.copy_x_16
        Me.PictureBox6.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.TabIndex = 9
        Me.PictureBox6.TabStop = False
        '
        'CheckBoxU6
        '
        Me.CheckBoxU6.AutoSize = True
        Me.CheckBoxU6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU6.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU6.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU6.Name = "CheckBoxU6"
        Me.CheckBoxU6.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU6.TabIndex = 4
        Me.CheckBoxU6.Text = "_[Einheit]"
        Me.CheckBoxU6.UseVisualStyleBackColor = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "_Bemerkungen"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Controls.Add(Me.PictureBox5)
        Me.Panel5.Controls.Add(Me.CheckBoxU5)
        Me.Panel5.Controls.Add(Me.CheckBox5)
        Me.Panel5.Location = New System.Drawing.Point(10, 140)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(305, 22)
        Me.Panel5.TabIndex = 11
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.copy_x_16
        Me.PictureBox5.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.TabIndex = 9
        Me.PictureBox5.TabStop = False
        '
        'CheckBoxU5
        '
        Me.CheckBoxU5.AutoSize = True
        Me.CheckBoxU5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU5.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU5.Location = New System.Drawing.Point(230, 4)
        Me.CheckBoxU5.Name = "CheckBoxU5"
        Me.CheckBoxU5.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU5.TabIndex = 5
        Me.CheckBoxU5.Text = "_[Einheit]"
        Me.CheckBoxU5.UseVisualStyleBackColor = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "_Bemerkungen"
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Controls.Add(Me.CheckBox4)
        Me.Panel4.Location = New System.Drawing.Point(10, 115)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(305, 22)
        Me.Panel4.TabIndex = 10
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox4.TabIndex = 1
        Me.CheckBox4.Text = "_Bemerkungen"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Location = New System.Drawing.Point(10, 90)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(305, 22)
        Me.Panel3.TabIndex = 9
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.copy_x_16
        Me.PictureBox3.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.TabIndex = 9
        Me.PictureBox3.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "_Bemerkungen"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.CheckBox2)
        Me.Panel2.Location = New System.Drawing.Point(10, 65)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(305, 22)
        Me.Panel2.TabIndex = 8
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.copy_x_16
        Me.PictureBox2.Location = New System.Drawing.Point(206, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "_Bemerkungen"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Label_Info
        '
        Me.Label_Info.AutoSize = True
        Me.Label_Info.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Info.Location = New System.Drawing.Point(10, 10)
        Me.Label_Info.Name = "Label_Info"
        Me.Label_Info.Size = New System.Drawing.Size(509, 19)
        Me.Label_Info.TabIndex = 7
        Me.Label_Info.Text = "_Tabellenspalten anzeigen / ausblenden (Ansicht, Drucken und Kopieren)"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Controls.Add(Me.Button_CA1_0)
        Me.Panel1.Controls.Add(Me.Button_CA1_1)
        Me.Panel1.Controls.Add(Me.Button_CA1_2)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Location = New System.Drawing.Point(10, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(305, 22)
        Me.Panel1.TabIndex = 5
        '
        'Button_CA1_0
        '
        Me.Button_CA1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_CA1_0.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_CA1_0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_CA1_0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_CA1_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CA1_0.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CA1_0.Image = My.Resources.Resources.align_left_16
        Me.Button_CA1_0.Location = New System.Drawing.Point(241, 0)
        Me.Button_CA1_0.Name = "Button_CA1_0"
        Me.Button_CA1_0.Size = New System.Drawing.Size(22, 22)
        Me.Button_CA1_0.TabIndex = 55
        Me.Button_CA1_0.TabStop = False
        Me.Button_CA1_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_CA1_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_CA1_0.UseVisualStyleBackColor = False
        '
        'Button_CA1_1
        '
        Me.Button_CA1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_CA1_1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_CA1_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_CA1_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_CA1_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CA1_1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CA1_1.Image = My.Resources.Resources.align_center_16
        Me.Button_CA1_1.Location = New System.Drawing.Point(262, 0)
        Me.Button_CA1_1.Name = "Button_CA1_1"
        Me.Button_CA1_1.Size = New System.Drawing.Size(22, 22)
        Me.Button_CA1_1.TabIndex = 56
        Me.Button_CA1_1.TabStop = False
        Me.Button_CA1_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_CA1_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_CA1_1.UseVisualStyleBackColor = False
        '
        'Button_CA1_2
        '
        Me.Button_CA1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_CA1_2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_CA1_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_CA1_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_CA1_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CA1_2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CA1_2.Image = My.Resources.Resources.align_right_16
        Me.Button_CA1_2.Location = New System.Drawing.Point(283, 0)
        Me.Button_CA1_2.Name = "Button_CA1_2"
        Me.Button_CA1_2.Size = New System.Drawing.Size(22, 22)
        Me.Button_CA1_2.TabIndex = 57
        Me.Button_CA1_2.TabStop = False
        Me.Button_CA1_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_CA1_2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_CA1_2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "_Bemerkungen"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'ComboBox_Unit_V
        '
        Me.ComboBox_Unit_V.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_V.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_V.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_V.FormattingEnabled = True
        Me.ComboBox_Unit_V.Location = New System.Drawing.Point(862, 153)
        Me.ComboBox_Unit_V.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_V.Name = "ComboBox_Unit_V"
        Me.ComboBox_Unit_V.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Unit_V.TabIndex = 111
        '
        'ComboBox_Unit_Ao
        '
        Me.ComboBox_Unit_Ao.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Ao.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_Ao.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Ao.FormattingEnabled = True
        Me.ComboBox_Unit_Ao.Location = New System.Drawing.Point(862, 128)
        Me.ComboBox_Unit_Ao.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Ao.Name = "ComboBox_Unit_Ao"
        Me.ComboBox_Unit_Ao.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Unit_Ao.TabIndex = 70
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolTip4
        '
        Me.ToolTip4.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(796, 759)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 66
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 750)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(693, 43)
        Me.Panel_Buttonbar.TabIndex = 25
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cancel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Cancel.ForeColor = System.Drawing.Color.Black
        Me.Button_Cancel.Image = My.Resources.Resources.cancel_16
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(511, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 8
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Apply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Button_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Apply.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Apply.ForeColor = System.Drawing.Color.Black
        Me.Button_Apply.Image = My.Resources.Resources.accept_16
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(389, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 9
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(693, 38)
        Me.Panel_Head.TabIndex = 23
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(360, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_ANSICHTS-EINSTELLUNGEN FÜR STÜCKLISTE"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.prop_partslist_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'frm_sysalio_viewprops
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(1116, 802)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Props)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_viewprops"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_viewprops"
        Me.Panel_Props.ResumeLayout(False)
        Me.Panel_Props.PerformLayout()
        Me.Panel_BarView.ResumeLayout(False)
        Me.Panel_BarView.PerformLayout()
        CType(Me.PictureBox_BarView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel_VE_VG.ResumeLayout(False)
        Me.Panel_VE_VG.PerformLayout()
        CType(Me.PictureBox_VE_VG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Ao_AoG.ResumeLayout(False)
        Me.Panel_Ao_AoG.PerformLayout()
        CType(Me.PictureBox_Ao_AoG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_mE_mG.ResumeLayout(False)
        Me.Panel_mE_mG.PerformLayout()
        CType(Me.PictureBox_mE_mG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_CopyAddInfo.ResumeLayout(False)
        Me.Panel_CopyAddInfo.PerformLayout()
        Me.Panel_CLB_Sum.ResumeLayout(False)
        Me.Panel_CLB_Sum.PerformLayout()
        Me.Panel_PDF_ShowButton.ResumeLayout(False)
        Me.Panel_PDF_ShowButton.PerformLayout()
        CType(Me.PictureBox_PDF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ShowSum.ResumeLayout(False)
        Me.Panel_ShowSum.PerformLayout()
        Me.Panel_GFX.ResumeLayout(False)
        Me.Panel_GFX.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel_Format.ResumeLayout(False)
        Me.Panel_Format.PerformLayout()
        CType(Me.PictureBox_Warning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel_RB.ResumeLayout(False)
        Me.Panel_RB.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
