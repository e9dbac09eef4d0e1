Partial Class frm_sysalio_datawizard_start
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_datawizard_start))
        Me.Panel_DataWizardStart = New System.Windows.Forms.Panel()
        Me.Panel_Action = New System.Windows.Forms.Panel()
        Me.Button_Delete = New System.Windows.Forms.Button()
        Me.Button_Edit = New System.Windows.Forms.Button()
        Me.Button_New = New System.Windows.Forms.Button()
        Me.Panel_HAuswahl_Info = New System.Windows.Forms.Panel()
        Me.Panel_HAuswahl_Info_Bottom = New System.Windows.Forms.Label()
        Me.Label_AdvancedHead = New System.Windows.Forms.Label()
        Me.Panel_TB_MaterialGroup = New System.Windows.Forms.Panel()
        Me.Button_User = New System.Windows.Forms.Button()
        Me.Button_Brass = New System.Windows.Forms.Button()
        Me.Label_TB_MaterialGroup = New System.Windows.Forms.Label()
        Me.Button_Alu = New System.Windows.Forms.Button()
        Me.Button_Stainless = New System.Windows.Forms.Button()
        Me.Button_Steel = New System.Windows.Forms.Button()
        Me.Panel_PictureBox_GFX = New System.Windows.Forms.Panel()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.Panel_AuswahlInfo = New System.Windows.Forms.Panel()
        Me.Label_AuswahlInfo_Bottom = New System.Windows.Forms.Label()
        Me.Label_AdvancedInfo = New System.Windows.Forms.Label()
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
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.ToolTip_Auswahl = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_DataWizardStart.SuspendLayout()
        Me.Panel_Action.SuspendLayout()
        Me.Panel_HAuswahl_Info.SuspendLayout()
        Me.Panel_TB_MaterialGroup.SuspendLayout()
        Me.Panel_PictureBox_GFX.SuspendLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_AuswahlInfo.SuspendLayout()
        Me.Panel_Custom.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_DataWizardStart
        '
        Me.Panel_DataWizardStart.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_DataWizardStart.Controls.Add(Me.Panel_Action)
        Me.Panel_DataWizardStart.Controls.Add(Me.Panel_HAuswahl_Info)
        Me.Panel_DataWizardStart.Controls.Add(Me.Panel_TB_MaterialGroup)
        Me.Panel_DataWizardStart.Controls.Add(Me.Panel_PictureBox_GFX)
        Me.Panel_DataWizardStart.Controls.Add(Me.Panel_AuswahlInfo)
        Me.Panel_DataWizardStart.Controls.Add(Me.Panel_Custom)
        Me.Panel_DataWizardStart.Location = New System.Drawing.Point(0, 39)
        Me.Panel_DataWizardStart.Name = "Panel_DataWizardStart"
        Me.Panel_DataWizardStart.Size = New System.Drawing.Size(920, 277)
        Me.Panel_DataWizardStart.TabIndex = 31
        '
        'Panel_Action
        '
        Me.Panel_Action.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_Action.Controls.Add(Me.Button_Delete)
        Me.Panel_Action.Controls.Add(Me.Button_Edit)
        Me.Panel_Action.Controls.Add(Me.Button_New)
        Me.Panel_Action.Location = New System.Drawing.Point(722, 35)
        Me.Panel_Action.Name = "Panel_Action"
        Me.Panel_Action.Size = New System.Drawing.Size(188, 198)
        Me.Panel_Action.TabIndex = 80
        '
        'Button_Delete
        '
        Me.Button_Delete.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Delete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Delete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Delete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Delete.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Delete.ForeColor = System.Drawing.Color.Black
        Me.Button_Delete.Image = Global.sysalio.My.Resources.Resources.editor_delete_profile_32x16
        Me.Button_Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Delete.Location = New System.Drawing.Point(10, 96)
        Me.Button_Delete.Name = "Button_Delete"
        Me.Button_Delete.Size = New System.Drawing.Size(168, 26)
        Me.Button_Delete.TabIndex = 76
        Me.Button_Delete.TabStop = False
        Me.Button_Delete.Text = "_Profil-Typ entfernen"
        Me.Button_Delete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Delete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Delete.UseVisualStyleBackColor = False
        '
        'Button_Edit
        '
        Me.Button_Edit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Edit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Edit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Edit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Edit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Edit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Edit.ForeColor = System.Drawing.Color.Black
        Me.Button_Edit.Image = Global.sysalio.My.Resources.Resources.editor_edit_profile_32x16
        Me.Button_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Edit.Location = New System.Drawing.Point(10, 65)
        Me.Button_Edit.Name = "Button_Edit"
        Me.Button_Edit.Size = New System.Drawing.Size(168, 26)
        Me.Button_Edit.TabIndex = 75
        Me.Button_Edit.TabStop = False
        Me.Button_Edit.Text = "_Profil-Typ editieren"
        Me.Button_Edit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Edit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Edit.UseVisualStyleBackColor = False
        '
        'Button_New
        '
        Me.Button_New.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_New.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_New.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_New.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_New.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_New.ForeColor = System.Drawing.Color.Black
        Me.Button_New.Image = Global.sysalio.My.Resources.Resources.editor_new_profile_32x16
        Me.Button_New.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_New.Location = New System.Drawing.Point(10, 34)
        Me.Button_New.Name = "Button_New"
        Me.Button_New.Size = New System.Drawing.Size(168, 26)
        Me.Button_New.TabIndex = 74
        Me.Button_New.TabStop = False
        Me.Button_New.Text = "_Profil-Typ erstellen"
        Me.Button_New.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_New.UseVisualStyleBackColor = False
        '
        'Panel_HAuswahl_Info
        '
        Me.Panel_HAuswahl_Info.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HAuswahl_Info.Controls.Add(Me.Panel_HAuswahl_Info_Bottom)
        Me.Panel_HAuswahl_Info.Controls.Add(Me.Label_AdvancedHead)
        Me.Panel_HAuswahl_Info.Location = New System.Drawing.Point(10, 0)
        Me.Panel_HAuswahl_Info.Name = "Panel_HAuswahl_Info"
        Me.Panel_HAuswahl_Info.Size = New System.Drawing.Size(900, 30)
        Me.Panel_HAuswahl_Info.TabIndex = 79
        '
        'Panel_HAuswahl_Info_Bottom
        '
        Me.Panel_HAuswahl_Info_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Panel_HAuswahl_Info_Bottom.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_HAuswahl_Info_Bottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Panel_HAuswahl_Info_Bottom.Location = New System.Drawing.Point(0, 28)
        Me.Panel_HAuswahl_Info_Bottom.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_HAuswahl_Info_Bottom.Name = "Panel_HAuswahl_Info_Bottom"
        Me.Panel_HAuswahl_Info_Bottom.Size = New System.Drawing.Size(900, 2)
        Me.Panel_HAuswahl_Info_Bottom.TabIndex = 17
        Me.Panel_HAuswahl_Info_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_AdvancedHead
        '
        Me.Label_AdvancedHead.AutoSize = True
        Me.Label_AdvancedHead.BackColor = System.Drawing.Color.Transparent
        Me.Label_AdvancedHead.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AdvancedHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_AdvancedHead.Location = New System.Drawing.Point(2, 6)
        Me.Label_AdvancedHead.Name = "Label_AdvancedHead"
        Me.Label_AdvancedHead.Size = New System.Drawing.Size(269, 19)
        Me.Label_AdvancedHead.TabIndex = 3
        Me.Label_AdvancedHead.Text = "_WERKSTOFF-GRUPPE: STAHL-PROFILE"
        '
        'Panel_TB_MaterialGroup
        '
        Me.Panel_TB_MaterialGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_User)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_Brass)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Label_TB_MaterialGroup)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_Alu)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_Stainless)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_Steel)
        Me.Panel_TB_MaterialGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel_TB_MaterialGroup.Location = New System.Drawing.Point(10, 35)
        Me.Panel_TB_MaterialGroup.Name = "Panel_TB_MaterialGroup"
        Me.Panel_TB_MaterialGroup.Size = New System.Drawing.Size(170, 232)
        Me.Panel_TB_MaterialGroup.TabIndex = 78
        '
        'Button_User
        '
        Me.Button_User.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_User.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_User.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_User.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_User.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_User.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_User.ForeColor = System.Drawing.Color.Black
        Me.Button_User.Image = Global.sysalio.My.Resources.Resources.pl_user
        Me.Button_User.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_User.Location = New System.Drawing.Point(10, 158)
        Me.Button_User.Name = "Button_User"
        Me.Button_User.Size = New System.Drawing.Size(150, 26)
        Me.Button_User.TabIndex = 18
        Me.Button_User.TabStop = False
        Me.Button_User.Text = "_Benutzerdef."
        Me.Button_User.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_User.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_User.UseVisualStyleBackColor = False
        '
        'Button_Brass
        '
        Me.Button_Brass.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Brass.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Brass.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Brass.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Brass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Brass.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Brass.ForeColor = System.Drawing.Color.Black
        Me.Button_Brass.Image = Global.sysalio.My.Resources.Resources.pl_brass
        Me.Button_Brass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Brass.Location = New System.Drawing.Point(10, 126)
        Me.Button_Brass.Name = "Button_Brass"
        Me.Button_Brass.Size = New System.Drawing.Size(150, 26)
        Me.Button_Brass.TabIndex = 17
        Me.Button_Brass.TabStop = False
        Me.Button_Brass.Text = "_Sonstige Metalle"
        Me.Button_Brass.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Brass.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Brass.UseVisualStyleBackColor = False
        '
        'Label_TB_MaterialGroup
        '
        Me.Label_TB_MaterialGroup.BackColor = System.Drawing.Color.White
        Me.Label_TB_MaterialGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_TB_MaterialGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_MaterialGroup.ForeColor = System.Drawing.Color.DimGray
        Me.Label_TB_MaterialGroup.Location = New System.Drawing.Point(0, 0)
        Me.Label_TB_MaterialGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_MaterialGroup.Name = "Label_TB_MaterialGroup"
        Me.Label_TB_MaterialGroup.Size = New System.Drawing.Size(170, 22)
        Me.Label_TB_MaterialGroup.TabIndex = 16
        Me.Label_TB_MaterialGroup.Text = "_Werkstoffbereich"
        Me.Label_TB_MaterialGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Alu
        '
        Me.Button_Alu.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Alu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Alu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Alu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Alu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Alu.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Alu.ForeColor = System.Drawing.Color.Black
        Me.Button_Alu.Image = Global.sysalio.My.Resources.Resources.pl_alu
        Me.Button_Alu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Alu.Location = New System.Drawing.Point(10, 94)
        Me.Button_Alu.Name = "Button_Alu"
        Me.Button_Alu.Size = New System.Drawing.Size(150, 26)
        Me.Button_Alu.TabIndex = 14
        Me.Button_Alu.TabStop = False
        Me.Button_Alu.Text = "_Aluminium"
        Me.Button_Alu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Alu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Alu.UseVisualStyleBackColor = False
        '
        'Button_Stainless
        '
        Me.Button_Stainless.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Stainless.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Stainless.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Stainless.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Stainless.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Stainless.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Stainless.ForeColor = System.Drawing.Color.Black
        Me.Button_Stainless.Image = Global.sysalio.My.Resources.Resources.pl_stainless
        Me.Button_Stainless.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Stainless.Location = New System.Drawing.Point(10, 62)
        Me.Button_Stainless.Name = "Button_Stainless"
        Me.Button_Stainless.Size = New System.Drawing.Size(150, 26)
        Me.Button_Stainless.TabIndex = 13
        Me.Button_Stainless.TabStop = False
        Me.Button_Stainless.Text = "_Edelstahl"
        Me.Button_Stainless.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Stainless.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Stainless.UseVisualStyleBackColor = False
        '
        'Button_Steel
        '
        Me.Button_Steel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Steel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Steel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Steel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Steel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Steel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Steel.ForeColor = System.Drawing.Color.Black
        Me.Button_Steel.Image = Global.sysalio.My.Resources.Resources.pl_steel
        Me.Button_Steel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Steel.Location = New System.Drawing.Point(10, 30)
        Me.Button_Steel.Name = "Button_Steel"
        Me.Button_Steel.Size = New System.Drawing.Size(150, 26)
        Me.Button_Steel.TabIndex = 12
        Me.Button_Steel.TabStop = False
        Me.Button_Steel.Text = "_Stahl"
        Me.Button_Steel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Steel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Steel.UseVisualStyleBackColor = False
        '
        'Panel_PictureBox_GFX
        '
        Me.Panel_PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_PictureBox_GFX.Controls.Add(Me.PictureBox_GFX)
        Me.Panel_PictureBox_GFX.Location = New System.Drawing.Point(514, 35)
        Me.Panel_PictureBox_GFX.Name = "Panel_PictureBox_GFX"
        Me.Panel_PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.Panel_PictureBox_GFX.TabIndex = 77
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
        'Panel_AuswahlInfo
        '
        Me.Panel_AuswahlInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_AuswahlInfo.Controls.Add(Me.Label_AuswahlInfo_Bottom)
        Me.Panel_AuswahlInfo.Controls.Add(Me.Label_AdvancedInfo)
        Me.Panel_AuswahlInfo.Location = New System.Drawing.Point(190, 243)
        Me.Panel_AuswahlInfo.Name = "Panel_AuswahlInfo"
        Me.Panel_AuswahlInfo.Size = New System.Drawing.Size(720, 24)
        Me.Panel_AuswahlInfo.TabIndex = 70
        '
        'Label_AuswahlInfo_Bottom
        '
        Me.Label_AuswahlInfo_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_AuswahlInfo_Bottom.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AuswahlInfo_Bottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_AuswahlInfo_Bottom.Location = New System.Drawing.Point(0, 22)
        Me.Label_AuswahlInfo_Bottom.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_AuswahlInfo_Bottom.Name = "Label_AuswahlInfo_Bottom"
        Me.Label_AuswahlInfo_Bottom.Size = New System.Drawing.Size(720, 2)
        Me.Label_AuswahlInfo_Bottom.TabIndex = 20
        Me.Label_AuswahlInfo_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_AdvancedInfo
        '
        Me.Label_AdvancedInfo.AutoEllipsis = True
        Me.Label_AdvancedInfo.BackColor = System.Drawing.Color.Transparent
        Me.Label_AdvancedInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AdvancedInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_AdvancedInfo.Location = New System.Drawing.Point(2, 4)
        Me.Label_AdvancedInfo.Name = "Label_AdvancedInfo"
        Me.Label_AdvancedInfo.Size = New System.Drawing.Size(714, 16)
        Me.Label_AdvancedInfo.TabIndex = 2
        Me.Label_AdvancedInfo.Text = "_Warmgewalzter gleichschenkliger rundkantiger Winkelstahl nach DIN EN 10056-1 (D" &
    "IN 1028, etc.)"
        Me.Label_AdvancedInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Panel_Custom.Location = New System.Drawing.Point(190, 35)
        Me.Panel_Custom.Name = "Panel_Custom"
        Me.Panel_Custom.Size = New System.Drawing.Size(314, 198)
        Me.Panel_Custom.TabIndex = 69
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
        Me.RadioButtonCus24.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus24.TabIndex = 46
        Me.RadioButtonCus24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus24.UseVisualStyleBackColor = True
        '
        'RadioButtonCus25
        '
        Me.RadioButtonCus25.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus25.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus25.Location = New System.Drawing.Point(0, 117)
        Me.RadioButtonCus25.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus25.Name = "RadioButtonCus25"
        Me.RadioButtonCus25.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus25.TabIndex = 45
        Me.RadioButtonCus25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus25.UseVisualStyleBackColor = True
        '
        'RadioButtonCus23
        '
        Me.RadioButtonCus23.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus23.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus23.Location = New System.Drawing.Point(234, 78)
        Me.RadioButtonCus23.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus23.Name = "RadioButtonCus23"
        Me.RadioButtonCus23.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus23.TabIndex = 44
        Me.RadioButtonCus23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus23.UseVisualStyleBackColor = True
        '
        'RadioButtonCus21
        '
        Me.RadioButtonCus21.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus21.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus21.Location = New System.Drawing.Point(156, 78)
        Me.RadioButtonCus21.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus21.Name = "RadioButtonCus21"
        Me.RadioButtonCus21.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus21.TabIndex = 43
        Me.RadioButtonCus21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus21.UseVisualStyleBackColor = True
        '
        'RadioButtonCus20
        '
        Me.RadioButtonCus20.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus20.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus20.Location = New System.Drawing.Point(117, 78)
        Me.RadioButtonCus20.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus20.Name = "RadioButtonCus20"
        Me.RadioButtonCus20.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus20.TabIndex = 42
        Me.RadioButtonCus20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus20.UseVisualStyleBackColor = True
        '
        'RadioButtonCus19
        '
        Me.RadioButtonCus19.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus19.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus19.Location = New System.Drawing.Point(78, 78)
        Me.RadioButtonCus19.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus19.Name = "RadioButtonCus19"
        Me.RadioButtonCus19.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus19.TabIndex = 41
        Me.RadioButtonCus19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus19.UseVisualStyleBackColor = True
        '
        'RadioButtonCus18
        '
        Me.RadioButtonCus18.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus18.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus18.Location = New System.Drawing.Point(39, 78)
        Me.RadioButtonCus18.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus18.Name = "RadioButtonCus18"
        Me.RadioButtonCus18.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus18.TabIndex = 40
        Me.RadioButtonCus18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus18.UseVisualStyleBackColor = True
        '
        'RadioButtonCus17
        '
        Me.RadioButtonCus17.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus17.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus17.Location = New System.Drawing.Point(0, 78)
        Me.RadioButtonCus17.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus17.Name = "RadioButtonCus17"
        Me.RadioButtonCus17.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus17.TabIndex = 39
        Me.RadioButtonCus17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus17.UseVisualStyleBackColor = True
        '
        'RadioButtonCus16
        '
        Me.RadioButtonCus16.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus16.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus16.Location = New System.Drawing.Point(273, 39)
        Me.RadioButtonCus16.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus16.Name = "RadioButtonCus16"
        Me.RadioButtonCus16.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus16.TabIndex = 38
        Me.RadioButtonCus16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus16.UseVisualStyleBackColor = True
        '
        'RadioButtonCus15
        '
        Me.RadioButtonCus15.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus15.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus15.Location = New System.Drawing.Point(234, 39)
        Me.RadioButtonCus15.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus15.Name = "RadioButtonCus15"
        Me.RadioButtonCus15.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus15.TabIndex = 37
        Me.RadioButtonCus15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus15.UseVisualStyleBackColor = True
        '
        'RadioButtonCus14
        '
        Me.RadioButtonCus14.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus14.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus14.Location = New System.Drawing.Point(195, 39)
        Me.RadioButtonCus14.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus14.Name = "RadioButtonCus14"
        Me.RadioButtonCus14.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus14.TabIndex = 36
        Me.RadioButtonCus14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus14.UseVisualStyleBackColor = True
        '
        'RadioButtonCus13
        '
        Me.RadioButtonCus13.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus13.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus13.Location = New System.Drawing.Point(156, 39)
        Me.RadioButtonCus13.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus13.Name = "RadioButtonCus13"
        Me.RadioButtonCus13.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus13.TabIndex = 35
        Me.RadioButtonCus13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus13.UseVisualStyleBackColor = True
        '
        'RadioButtonCus12
        '
        Me.RadioButtonCus12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus12.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus12.Location = New System.Drawing.Point(117, 39)
        Me.RadioButtonCus12.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus12.Name = "RadioButtonCus12"
        Me.RadioButtonCus12.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus12.TabIndex = 34
        Me.RadioButtonCus12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus12.UseVisualStyleBackColor = True
        '
        'RadioButtonCus11
        '
        Me.RadioButtonCus11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus11.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus11.Location = New System.Drawing.Point(78, 39)
        Me.RadioButtonCus11.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus11.Name = "RadioButtonCus11"
        Me.RadioButtonCus11.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus11.TabIndex = 33
        Me.RadioButtonCus11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus11.UseVisualStyleBackColor = True
        '
        'RadioButtonCus10
        '
        Me.RadioButtonCus10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus10.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus10.Location = New System.Drawing.Point(39, 39)
        Me.RadioButtonCus10.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus10.Name = "RadioButtonCus10"
        Me.RadioButtonCus10.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus10.TabIndex = 32
        Me.RadioButtonCus10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus10.UseVisualStyleBackColor = True
        '
        'RadioButtonCus9
        '
        Me.RadioButtonCus9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus9.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus9.Location = New System.Drawing.Point(0, 39)
        Me.RadioButtonCus9.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus9.Name = "RadioButtonCus9"
        Me.RadioButtonCus9.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus9.TabIndex = 31
        Me.RadioButtonCus9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus9.UseVisualStyleBackColor = True
        '
        'RadioButtonCus8
        '
        Me.RadioButtonCus8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus8.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus8.Location = New System.Drawing.Point(273, 0)
        Me.RadioButtonCus8.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus8.Name = "RadioButtonCus8"
        Me.RadioButtonCus8.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus8.TabIndex = 30
        Me.RadioButtonCus8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus8.UseVisualStyleBackColor = True
        '
        'RadioButtonCus7
        '
        Me.RadioButtonCus7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus7.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus7.Location = New System.Drawing.Point(234, 0)
        Me.RadioButtonCus7.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus7.Name = "RadioButtonCus7"
        Me.RadioButtonCus7.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus7.TabIndex = 29
        Me.RadioButtonCus7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus7.UseVisualStyleBackColor = True
        '
        'RadioButtonCus6
        '
        Me.RadioButtonCus6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus6.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus6.Location = New System.Drawing.Point(195, 0)
        Me.RadioButtonCus6.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus6.Name = "RadioButtonCus6"
        Me.RadioButtonCus6.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus6.TabIndex = 28
        Me.RadioButtonCus6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus6.UseVisualStyleBackColor = True
        '
        'RadioButtonCus5
        '
        Me.RadioButtonCus5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus5.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus5.Location = New System.Drawing.Point(156, 0)
        Me.RadioButtonCus5.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus5.Name = "RadioButtonCus5"
        Me.RadioButtonCus5.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus5.TabIndex = 27
        Me.RadioButtonCus5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus5.UseVisualStyleBackColor = True
        '
        'RadioButtonCus4
        '
        Me.RadioButtonCus4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus4.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus4.Location = New System.Drawing.Point(117, 0)
        Me.RadioButtonCus4.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus4.Name = "RadioButtonCus4"
        Me.RadioButtonCus4.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus4.TabIndex = 26
        Me.RadioButtonCus4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus4.UseVisualStyleBackColor = True
        '
        'RadioButtonCus3
        '
        Me.RadioButtonCus3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus3.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus3.Location = New System.Drawing.Point(78, 0)
        Me.RadioButtonCus3.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus3.Name = "RadioButtonCus3"
        Me.RadioButtonCus3.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus3.TabIndex = 25
        Me.RadioButtonCus3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus3.UseVisualStyleBackColor = True
        '
        'RadioButtonCus2
        '
        Me.RadioButtonCus2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus2.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus2.Location = New System.Drawing.Point(39, 0)
        Me.RadioButtonCus2.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus2.Name = "RadioButtonCus2"
        Me.RadioButtonCus2.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus2.TabIndex = 24
        Me.RadioButtonCus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus2.UseVisualStyleBackColor = True
        '
        'RadioButtonCus1
        '
        Me.RadioButtonCus1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonCus1.BackColor = System.Drawing.Color.Gainsboro
        Me.RadioButtonCus1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButtonCus1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButtonCus1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButtonCus1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButtonCus1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonCus1.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCus1.Location = New System.Drawing.Point(0, 0)
        Me.RadioButtonCus1.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonCus1.Name = "RadioButtonCus1"
        Me.RadioButtonCus1.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonCus1.TabIndex = 23
        Me.RadioButtonCus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonCus1.UseVisualStyleBackColor = False
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(845, 379)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 47
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cancel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Cancel.ForeColor = System.Drawing.Color.Black
        Me.Button_Cancel.Image = Global.sysalio.My.Resources.Resources.cancel_16
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(582, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 7
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 330)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(996, 44)
        Me.Panel_Buttonbar.TabIndex = 48
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(996, 38)
        Me.Panel_Head.TabIndex = 30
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
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = Global.sysalio.My.Resources.Resources.editor_cprofile_48x32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(48, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'frm_sysalio_datawizard_start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(928, 418)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_DataWizardStart)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_datawizard_start"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frm_sysalio_datawizard_start"
        Me.Panel_DataWizardStart.ResumeLayout(False)
        Me.Panel_Action.ResumeLayout(False)
        Me.Panel_HAuswahl_Info.ResumeLayout(False)
        Me.Panel_HAuswahl_Info.PerformLayout()
        Me.Panel_TB_MaterialGroup.ResumeLayout(False)
        Me.Panel_PictureBox_GFX.ResumeLayout(False)
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_AuswahlInfo.ResumeLayout(False)
        Me.Panel_Custom.ResumeLayout(False)
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
