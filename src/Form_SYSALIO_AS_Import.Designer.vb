Partial Class Form_SYSALIO_AS_Import
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_AS_Import))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_AS_Import = New System.Windows.Forms.Panel()
        Me.Button_Import_AS_again = New System.Windows.Forms.Button()
        Me.Panel_AS_ImportConfig = New System.Windows.Forms.Panel()
        Me.Label_Div_ImportConfig3 = New System.Windows.Forms.Label()
        Me.Label_Miscellaneous = New System.Windows.Forms.Label()
        Me.Panel_UseDec_Miter = New System.Windows.Forms.Panel()
        Me.CheckBox_UseDec_Miter = New System.Windows.Forms.CheckBox()
        Me.Panel_Dec = New System.Windows.Forms.Panel()
        Me.Label_Dec = New System.Windows.Forms.Label()
        Me.Button_Dec_Minus = New System.Windows.Forms.Button()
        Me.Button_Dec_Plus = New System.Windows.Forms.Button()
        Me.Panel_MiterLimitAngle = New System.Windows.Forms.Panel()
        Me.ULabel_MLA = New System.Windows.Forms.Label()
        Me.TextBox_MiterLimitAngle = New System.Windows.Forms.TextBox()
        Me.CheckBox_MiterLimitAngle = New System.Windows.Forms.CheckBox()
        Me.Label_Div_ImportConfig2 = New System.Windows.Forms.Label()
        Me.Label_SFP_Assigments = New System.Windows.Forms.Label()
        Me.Label_MiterAngle = New System.Windows.Forms.Label()
        Me.PanelImport_ShowSaveDialog = New System.Windows.Forms.Panel()
        Me.CheckBox_Import_ShowSaveDialog = New System.Windows.Forms.CheckBox()
        Me.Label_Div_ImportConfig1 = New System.Windows.Forms.Label()
        Me.Panel_AutoExtend_Confirmation = New System.Windows.Forms.Panel()
        Me.CheckBox_AutoExtend_Confirmation = New System.Windows.Forms.CheckBox()
        Me.Label_Imp_Config_Anz = New System.Windows.Forms.Label()
        Me.Button_SFP_Assignments = New System.Windows.Forms.Button()
        Me.Panel_Config_AutoExtend = New System.Windows.Forms.Panel()
        Me.CheckBox_Config_AutoExtend = New System.Windows.Forms.CheckBox()
        Me.Label_ImportConfig = New System.Windows.Forms.Label()
        Me.Label_Head_Import = New System.Windows.Forms.Label()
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
        Me.Label_DivTol = New System.Windows.Forms.Label()
        Me.Label_LengthTol_Default = New System.Windows.Forms.Label()
        Me.Panel_Tol_Option = New System.Windows.Forms.Panel()
        Me.RadioButtonTol3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol1 = New System.Windows.Forms.RadioButton()
        Me.Button_Import_AS = New System.Windows.Forms.Button()
        Me.Label_Head_Settings = New System.Windows.Forms.Label()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Head.SuspendLayout()
        Me.Panel_AS_Import.SuspendLayout()
        Me.Panel_AS_ImportConfig.SuspendLayout()
        Me.Panel_UseDec_Miter.SuspendLayout()
        Me.Panel_Dec.SuspendLayout()
        Me.Panel_MiterLimitAngle.SuspendLayout()
        Me.PanelImport_ShowSaveDialog.SuspendLayout()
        Me.Panel_AutoExtend_Confirmation.SuspendLayout()
        Me.Panel_Config_AutoExtend.SuspendLayout()
        Me.Panel_Tolerances.SuspendLayout()
        Me.Panel_Tol_manuell.SuspendLayout()
        Me.Panel_Tol1.SuspendLayout()
        Me.Panel_Tol2.SuspendLayout()
        Me.Panel_Tol_Class.SuspendLayout()
        Me.Panel_Tol_Option.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(536, 38)
        Me.Panel_Head.TabIndex = 19
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(255, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_ADVANCE STEEL - CSV-IMPORT"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.as_import_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_AS_Import
        '
        Me.Panel_AS_Import.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_AS_Import.Controls.Add(Me.Button_Import_AS_again)
        Me.Panel_AS_Import.Controls.Add(Me.Panel_AS_ImportConfig)
        Me.Panel_AS_Import.Controls.Add(Me.Label_Head_Import)
        Me.Panel_AS_Import.Controls.Add(Me.Panel_Tolerances)
        Me.Panel_AS_Import.Controls.Add(Me.Button_Import_AS)
        Me.Panel_AS_Import.Controls.Add(Me.Label_Head_Settings)
        Me.Panel_AS_Import.Location = New System.Drawing.Point(0, 39)
        Me.Panel_AS_Import.Name = "Panel_AS_Import"
        Me.Panel_AS_Import.Size = New System.Drawing.Size(536, 567)
        Me.Panel_AS_Import.TabIndex = 20
        '
        'Button_Import_AS_again
        '
        Me.Button_Import_AS_again.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Import_AS_again.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Import_AS_again.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Import_AS_again.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Import_AS_again.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Import_AS_again.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Import_AS_again.ForeColor = System.Drawing.Color.Black
        Me.Button_Import_AS_again.Image = My.Resources.Resources.update_16
        Me.Button_Import_AS_again.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Import_AS_again.Location = New System.Drawing.Point(216, 531)
        Me.Button_Import_AS_again.Name = "Button_Import_AS_again"
        Me.Button_Import_AS_again.Size = New System.Drawing.Size(194, 26)
        Me.Button_Import_AS_again.TabIndex = 125
        Me.Button_Import_AS_again.TabStop = False
        Me.Button_Import_AS_again.Text = "_Letzte CSV erneut laden"
        Me.Button_Import_AS_again.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Import_AS_again.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Import_AS_again.UseVisualStyleBackColor = False
        '
        'Panel_AS_ImportConfig
        '
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Label_Div_ImportConfig3)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Label_Miscellaneous)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Panel_UseDec_Miter)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Panel_Dec)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Panel_MiterLimitAngle)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Label_Div_ImportConfig2)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Label_SFP_Assigments)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Label_MiterAngle)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.PanelImport_ShowSaveDialog)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Label_Div_ImportConfig1)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Panel_AutoExtend_Confirmation)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Label_Imp_Config_Anz)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Button_SFP_Assignments)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Panel_Config_AutoExtend)
        Me.Panel_AS_ImportConfig.Controls.Add(Me.Label_ImportConfig)
        Me.Panel_AS_ImportConfig.Location = New System.Drawing.Point(0, 151)
        Me.Panel_AS_ImportConfig.Name = "Panel_AS_ImportConfig"
        Me.Panel_AS_ImportConfig.Size = New System.Drawing.Size(420, 340)
        Me.Panel_AS_ImportConfig.TabIndex = 124
        '
        'Label_Div_ImportConfig3
        '
        Me.Label_Div_ImportConfig3.BackColor = System.Drawing.Color.LightGray
        Me.Label_Div_ImportConfig3.Location = New System.Drawing.Point(6, 276)
        Me.Label_Div_ImportConfig3.Name = "Label_Div_ImportConfig3"
        Me.Label_Div_ImportConfig3.Size = New System.Drawing.Size(408, 1)
        Me.Label_Div_ImportConfig3.TabIndex = 140
        '
        'Label_Miscellaneous
        '
        Me.Label_Miscellaneous.AutoSize = True
        Me.Label_Miscellaneous.BackColor = System.Drawing.Color.Transparent
        Me.Label_Miscellaneous.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Miscellaneous.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Miscellaneous.Location = New System.Drawing.Point(10, 286)
        Me.Label_Miscellaneous.Name = "Label_Miscellaneous"
        Me.Label_Miscellaneous.Size = New System.Drawing.Size(74, 18)
        Me.Label_Miscellaneous.TabIndex = 139
        Me.Label_Miscellaneous.Text = "_Sonstiges"
        Me.Label_Miscellaneous.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_UseDec_Miter
        '
        Me.Panel_UseDec_Miter.BackColor = System.Drawing.Color.Transparent
        Me.Panel_UseDec_Miter.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_UseDec_Miter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_UseDec_Miter.Controls.Add(Me.CheckBox_UseDec_Miter)
        Me.Panel_UseDec_Miter.Location = New System.Drawing.Point(10, 210)
        Me.Panel_UseDec_Miter.Name = "Panel_UseDec_Miter"
        Me.Panel_UseDec_Miter.Size = New System.Drawing.Size(400, 22)
        Me.Panel_UseDec_Miter.TabIndex = 138
        '
        'CheckBox_UseDec_Miter
        '
        Me.CheckBox_UseDec_Miter.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_UseDec_Miter.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_UseDec_Miter.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_UseDec_Miter.Name = "CheckBox_UseDec_Miter"
        Me.CheckBox_UseDec_Miter.Size = New System.Drawing.Size(393, 19)
        Me.CheckBox_UseDec_Miter.TabIndex = 1
        Me.CheckBox_UseDec_Miter.TabStop = False
        Me.CheckBox_UseDec_Miter.Text = "_Dezimalstellen für Gehrungswinkel anpassen"
        Me.CheckBox_UseDec_Miter.UseVisualStyleBackColor = False
        '
        'Panel_Dec
        '
        Me.Panel_Dec.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Dec.Controls.Add(Me.Label_Dec)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Minus)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Plus)
        Me.Panel_Dec.Location = New System.Drawing.Point(215, 238)
        Me.Panel_Dec.Name = "Panel_Dec"
        Me.Panel_Dec.Size = New System.Drawing.Size(92, 28)
        Me.Panel_Dec.TabIndex = 137
        '
        'Label_Dec
        '
        Me.Label_Dec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Dec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Dec.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Dec.ForeColor = System.Drawing.Color.Black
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
        Me.Button_Dec_Minus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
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
        Me.Button_Dec_Plus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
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
        'Panel_MiterLimitAngle
        '
        Me.Panel_MiterLimitAngle.BackColor = System.Drawing.Color.Transparent
        Me.Panel_MiterLimitAngle.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_MiterLimitAngle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_MiterLimitAngle.Controls.Add(Me.ULabel_MLA)
        Me.Panel_MiterLimitAngle.Controls.Add(Me.TextBox_MiterLimitAngle)
        Me.Panel_MiterLimitAngle.Controls.Add(Me.CheckBox_MiterLimitAngle)
        Me.Panel_MiterLimitAngle.Location = New System.Drawing.Point(10, 186)
        Me.Panel_MiterLimitAngle.Name = "Panel_MiterLimitAngle"
        Me.Panel_MiterLimitAngle.Size = New System.Drawing.Size(400, 22)
        Me.Panel_MiterLimitAngle.TabIndex = 136
        '
        'ULabel_MLA
        '
        Me.ULabel_MLA.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_MLA.ForeColor = System.Drawing.Color.Black
        Me.ULabel_MLA.Location = New System.Drawing.Point(376, 2)
        Me.ULabel_MLA.Name = "ULabel_MLA"
        Me.ULabel_MLA.Size = New System.Drawing.Size(20, 18)
        Me.ULabel_MLA.TabIndex = 4
        Me.ULabel_MLA.Text = "°"
        Me.ULabel_MLA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_MiterLimitAngle
        '
        Me.TextBox_MiterLimitAngle.BackColor = System.Drawing.Color.White
        Me.TextBox_MiterLimitAngle.ForeColor = System.Drawing.Color.Black
        Me.TextBox_MiterLimitAngle.Location = New System.Drawing.Point(344, 2)
        Me.TextBox_MiterLimitAngle.MaxLength = 8
        Me.TextBox_MiterLimitAngle.Name = "TextBox_MiterLimitAngle"
        Me.TextBox_MiterLimitAngle.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_MiterLimitAngle.TabIndex = 2
        Me.TextBox_MiterLimitAngle.TabStop = False
        Me.TextBox_MiterLimitAngle.Text = "22.5"
        Me.TextBox_MiterLimitAngle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_MiterLimitAngle.WordWrap = False
        '
        'CheckBox_MiterLimitAngle
        '
        Me.CheckBox_MiterLimitAngle.AutoSize = True
        Me.CheckBox_MiterLimitAngle.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_MiterLimitAngle.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_MiterLimitAngle.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_MiterLimitAngle.Name = "CheckBox_MiterLimitAngle"
        Me.CheckBox_MiterLimitAngle.Size = New System.Drawing.Size(314, 17)
        Me.CheckBox_MiterLimitAngle.TabIndex = 1
        Me.CheckBox_MiterLimitAngle.TabStop = False
        Me.CheckBox_MiterLimitAngle.Text = "_beim Import nur Gehrungswinkel berücksichtigen ab (0°...5°)"
        Me.CheckBox_MiterLimitAngle.UseVisualStyleBackColor = False
        '
        'Label_Div_ImportConfig2
        '
        Me.Label_Div_ImportConfig2.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div_ImportConfig2.Location = New System.Drawing.Point(0, 339)
        Me.Label_Div_ImportConfig2.Name = "Label_Div_ImportConfig2"
        Me.Label_Div_ImportConfig2.Size = New System.Drawing.Size(420, 1)
        Me.Label_Div_ImportConfig2.TabIndex = 133
        '
        'Label_SFP_Assigments
        '
        Me.Label_SFP_Assigments.AutoSize = True
        Me.Label_SFP_Assigments.BackColor = System.Drawing.Color.Transparent
        Me.Label_SFP_Assigments.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SFP_Assigments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_SFP_Assigments.Location = New System.Drawing.Point(10, 40)
        Me.Label_SFP_Assigments.Name = "Label_SFP_Assigments"
        Me.Label_SFP_Assigments.Size = New System.Drawing.Size(301, 18)
        Me.Label_SFP_Assigments.TabIndex = 135
        Me.Label_SFP_Assigments.Text = "_Halbzeug-Zuordnungen (manuell zugewiesen)"
        Me.Label_SFP_Assigments.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_MiterAngle
        '
        Me.Label_MiterAngle.AutoSize = True
        Me.Label_MiterAngle.BackColor = System.Drawing.Color.Transparent
        Me.Label_MiterAngle.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_MiterAngle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_MiterAngle.Location = New System.Drawing.Point(10, 162)
        Me.Label_MiterAngle.Name = "Label_MiterAngle"
        Me.Label_MiterAngle.Size = New System.Drawing.Size(257, 18)
        Me.Label_MiterAngle.TabIndex = 134
        Me.Label_MiterAngle.Text = "_Gehrungswinkel automatisch anpassen"
        Me.Label_MiterAngle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelImport_ShowSaveDialog
        '
        Me.PanelImport_ShowSaveDialog.BackColor = System.Drawing.Color.Transparent
        Me.PanelImport_ShowSaveDialog.BackgroundImage = My.Resources.Resources.input_400x22
        Me.PanelImport_ShowSaveDialog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelImport_ShowSaveDialog.Controls.Add(Me.CheckBox_Import_ShowSaveDialog)
        Me.PanelImport_ShowSaveDialog.Location = New System.Drawing.Point(10, 307)
        Me.PanelImport_ShowSaveDialog.Name = "PanelImport_ShowSaveDialog"
        Me.PanelImport_ShowSaveDialog.Size = New System.Drawing.Size(400, 22)
        Me.PanelImport_ShowSaveDialog.TabIndex = 133
        '
        'CheckBox_Import_ShowSaveDialog
        '
        Me.CheckBox_Import_ShowSaveDialog.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Import_ShowSaveDialog.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Import_ShowSaveDialog.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_Import_ShowSaveDialog.Name = "CheckBox_Import_ShowSaveDialog"
        Me.CheckBox_Import_ShowSaveDialog.Size = New System.Drawing.Size(393, 19)
        Me.CheckBox_Import_ShowSaveDialog.TabIndex = 1
        Me.CheckBox_Import_ShowSaveDialog.TabStop = False
        Me.CheckBox_Import_ShowSaveDialog.Text = "_Dialogfenster ""Speichern unter..."" nach Import automatisch anzeigen"
        Me.CheckBox_Import_ShowSaveDialog.UseVisualStyleBackColor = False
        '
        'Label_Div_ImportConfig1
        '
        Me.Label_Div_ImportConfig1.BackColor = System.Drawing.Color.LightGray
        Me.Label_Div_ImportConfig1.Location = New System.Drawing.Point(6, 152)
        Me.Label_Div_ImportConfig1.Name = "Label_Div_ImportConfig1"
        Me.Label_Div_ImportConfig1.Size = New System.Drawing.Size(408, 1)
        Me.Label_Div_ImportConfig1.TabIndex = 132
        '
        'Panel_AutoExtend_Confirmation
        '
        Me.Panel_AutoExtend_Confirmation.BackColor = System.Drawing.Color.Transparent
        Me.Panel_AutoExtend_Confirmation.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_AutoExtend_Confirmation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_AutoExtend_Confirmation.Controls.Add(Me.CheckBox_AutoExtend_Confirmation)
        Me.Panel_AutoExtend_Confirmation.Location = New System.Drawing.Point(10, 88)
        Me.Panel_AutoExtend_Confirmation.Name = "Panel_AutoExtend_Confirmation"
        Me.Panel_AutoExtend_Confirmation.Size = New System.Drawing.Size(400, 22)
        Me.Panel_AutoExtend_Confirmation.TabIndex = 131
        '
        'CheckBox_AutoExtend_Confirmation
        '
        Me.CheckBox_AutoExtend_Confirmation.AutoSize = True
        Me.CheckBox_AutoExtend_Confirmation.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_AutoExtend_Confirmation.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_AutoExtend_Confirmation.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_AutoExtend_Confirmation.Name = "CheckBox_AutoExtend_Confirmation"
        Me.CheckBox_AutoExtend_Confirmation.Size = New System.Drawing.Size(341, 17)
        Me.CheckBox_AutoExtend_Confirmation.TabIndex = 1
        Me.CheckBox_AutoExtend_Confirmation.Text = "_Bestätigungsaufforderung vor jeder Erweiterung der Zuordnungen"
        Me.CheckBox_AutoExtend_Confirmation.UseVisualStyleBackColor = False
        '
        'Label_Imp_Config_Anz
        '
        Me.Label_Imp_Config_Anz.AutoSize = True
        Me.Label_Imp_Config_Anz.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Imp_Config_Anz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Imp_Config_Anz.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Imp_Config_Anz.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Imp_Config_Anz.Location = New System.Drawing.Point(203, 126)
        Me.Label_Imp_Config_Anz.Name = "Label_Imp_Config_Anz"
        Me.Label_Imp_Config_Anz.Padding = New System.Windows.Forms.Padding(2)
        Me.Label_Imp_Config_Anz.Size = New System.Drawing.Size(17, 18)
        Me.Label_Imp_Config_Anz.TabIndex = 130
        Me.Label_Imp_Config_Anz.Text = "0"
        Me.Label_Imp_Config_Anz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_SFP_Assignments
        '
        Me.Button_SFP_Assignments.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SFP_Assignments.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SFP_Assignments.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SFP_Assignments.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SFP_Assignments.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SFP_Assignments.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SFP_Assignments.ForeColor = System.Drawing.Color.Black
        Me.Button_SFP_Assignments.Image = My.Resources.Resources.imp_assigments_16
        Me.Button_SFP_Assignments.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SFP_Assignments.Location = New System.Drawing.Point(10, 116)
        Me.Button_SFP_Assignments.Name = "Button_SFP_Assignments"
        Me.Button_SFP_Assignments.Size = New System.Drawing.Size(200, 26)
        Me.Button_SFP_Assignments.TabIndex = 129
        Me.Button_SFP_Assignments.TabStop = False
        Me.Button_SFP_Assignments.Text = "_Halbzeug-Zuordnungen"
        Me.Button_SFP_Assignments.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SFP_Assignments.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SFP_Assignments.UseVisualStyleBackColor = False
        '
        'Panel_Config_AutoExtend
        '
        Me.Panel_Config_AutoExtend.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Config_AutoExtend.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Config_AutoExtend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Config_AutoExtend.Controls.Add(Me.CheckBox_Config_AutoExtend)
        Me.Panel_Config_AutoExtend.Location = New System.Drawing.Point(10, 64)
        Me.Panel_Config_AutoExtend.Name = "Panel_Config_AutoExtend"
        Me.Panel_Config_AutoExtend.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Config_AutoExtend.TabIndex = 128
        '
        'CheckBox_Config_AutoExtend
        '
        Me.CheckBox_Config_AutoExtend.AutoSize = True
        Me.CheckBox_Config_AutoExtend.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Config_AutoExtend.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Config_AutoExtend.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_Config_AutoExtend.Name = "CheckBox_Config_AutoExtend"
        Me.CheckBox_Config_AutoExtend.Size = New System.Drawing.Size(379, 17)
        Me.CheckBox_Config_AutoExtend.TabIndex = 1
        Me.CheckBox_Config_AutoExtend.Text = "_Halbzeug-Zuordnungen nach Import automatisch erweitern und speichern"
        Me.CheckBox_Config_AutoExtend.UseVisualStyleBackColor = False
        '
        'Label_ImportConfig
        '
        Me.Label_ImportConfig.AutoSize = True
        Me.Label_ImportConfig.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ImportConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_ImportConfig.Location = New System.Drawing.Point(10, 10)
        Me.Label_ImportConfig.Name = "Label_ImportConfig"
        Me.Label_ImportConfig.Size = New System.Drawing.Size(163, 19)
        Me.Label_ImportConfig.TabIndex = 43
        Me.Label_ImportConfig.Text = "_Import-Konfiguration"
        '
        'Label_Head_Import
        '
        Me.Label_Head_Import.AutoSize = True
        Me.Label_Head_Import.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Import.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Import.Location = New System.Drawing.Point(10, 501)
        Me.Label_Head_Import.Name = "Label_Head_Import"
        Me.Label_Head_Import.Size = New System.Drawing.Size(143, 19)
        Me.Label_Head_Import.TabIndex = 113
        Me.Label_Head_Import.Text = "_Daten importieren"
        '
        'Panel_Tolerances
        '
        Me.Panel_Tolerances.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_manuell)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_Class)
        Me.Panel_Tolerances.Controls.Add(Me.Label_DivTol)
        Me.Panel_Tolerances.Controls.Add(Me.Label_LengthTol_Default)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_Option)
        Me.Panel_Tolerances.Location = New System.Drawing.Point(0, 30)
        Me.Panel_Tolerances.Name = "Panel_Tolerances"
        Me.Panel_Tolerances.Size = New System.Drawing.Size(520, 118)
        Me.Panel_Tolerances.TabIndex = 112
        '
        'Panel_Tol_manuell
        '
        Me.Panel_Tol_manuell.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Tol_manuell.BackgroundImage = My.Resources.Resources.input_3x_305x72
        Me.Panel_Tol_manuell.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Tol_manuell.Controls.Add(Me.Panel_Tol1)
        Me.Panel_Tol_manuell.Controls.Add(Me.Panel_Tol2)
        Me.Panel_Tol_manuell.Location = New System.Drawing.Point(280, 35)
        Me.Panel_Tol_manuell.Name = "Panel_Tol_manuell"
        Me.Panel_Tol_manuell.Size = New System.Drawing.Size(198, 72)
        Me.Panel_Tol_manuell.TabIndex = 102
        '
        'Panel_Tol1
        '
        Me.Panel_Tol1.Controls.Add(Me.TextBox_LTol1)
        Me.Panel_Tol1.Controls.Add(Me.RadioButtonTol1_Minus)
        Me.Panel_Tol1.Controls.Add(Me.RadioButtonTol1_Plus)
        Me.Panel_Tol1.Controls.Add(Me.RadioButtonTol1_PlusMinus)
        Me.Panel_Tol1.Location = New System.Drawing.Point(40, 12)
        Me.Panel_Tol1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Tol1.Name = "Panel_Tol1"
        Me.Panel_Tol1.Size = New System.Drawing.Size(120, 22)
        Me.Panel_Tol1.TabIndex = 22
        '
        'TextBox_LTol1
        '
        Me.TextBox_LTol1.BackColor = System.Drawing.Color.White
        Me.TextBox_LTol1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LTol1.Location = New System.Drawing.Point(64, 2)
        Me.TextBox_LTol1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_LTol1.MaxLength = 8
        Me.TextBox_LTol1.Name = "TextBox_LTol1"
        Me.TextBox_LTol1.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_LTol1.TabIndex = 20
        Me.TextBox_LTol1.Text = "0.5"
        Me.TextBox_LTol1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_LTol1.WordWrap = False
        '
        'RadioButtonTol1_Minus
        '
        Me.RadioButtonTol1_Minus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol1_Minus.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButtonTol1_Minus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RadioButtonTol1_Minus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol1_Minus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol1_Minus.Image = My.Resources.Resources.tol_minus_16
        Me.RadioButtonTol1_Minus.Location = New System.Drawing.Point(42, 0)
        Me.RadioButtonTol1_Minus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol1_Minus.Name = "RadioButtonTol1_Minus"
        Me.RadioButtonTol1_Minus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol1_Minus.TabIndex = 2
        Me.RadioButtonTol1_Minus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol1_Minus.UseVisualStyleBackColor = False
        '
        'RadioButtonTol1_Plus
        '
        Me.RadioButtonTol1_Plus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol1_Plus.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButtonTol1_Plus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RadioButtonTol1_Plus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol1_Plus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol1_Plus.Image = My.Resources.Resources.tol_plus_16
        Me.RadioButtonTol1_Plus.Location = New System.Drawing.Point(21, 0)
        Me.RadioButtonTol1_Plus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol1_Plus.Name = "RadioButtonTol1_Plus"
        Me.RadioButtonTol1_Plus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol1_Plus.TabIndex = 1
        Me.RadioButtonTol1_Plus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol1_Plus.UseVisualStyleBackColor = False
        '
        'RadioButtonTol1_PlusMinus
        '
        Me.RadioButtonTol1_PlusMinus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol1_PlusMinus.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButtonTol1_PlusMinus.Checked = True
        Me.RadioButtonTol1_PlusMinus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RadioButtonTol1_PlusMinus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol1_PlusMinus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol1_PlusMinus.Image = My.Resources.Resources.tol_plusminus_16
        Me.RadioButtonTol1_PlusMinus.Location = New System.Drawing.Point(0, 0)
        Me.RadioButtonTol1_PlusMinus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol1_PlusMinus.Name = "RadioButtonTol1_PlusMinus"
        Me.RadioButtonTol1_PlusMinus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol1_PlusMinus.TabIndex = 0
        Me.RadioButtonTol1_PlusMinus.TabStop = True
        Me.RadioButtonTol1_PlusMinus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol1_PlusMinus.UseVisualStyleBackColor = False
        '
        'Panel_Tol2
        '
        Me.Panel_Tol2.Controls.Add(Me.RadioButtonTol2_Minus)
        Me.Panel_Tol2.Controls.Add(Me.RadioButtonTol2_Plus)
        Me.Panel_Tol2.Controls.Add(Me.TextBox_LTol2)
        Me.Panel_Tol2.Location = New System.Drawing.Point(40, 37)
        Me.Panel_Tol2.Name = "Panel_Tol2"
        Me.Panel_Tol2.Size = New System.Drawing.Size(120, 22)
        Me.Panel_Tol2.TabIndex = 23
        '
        'RadioButtonTol2_Minus
        '
        Me.RadioButtonTol2_Minus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol2_Minus.Checked = True
        Me.RadioButtonTol2_Minus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol2_Minus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol2_Minus.Image = My.Resources.Resources.tol_minus_16
        Me.RadioButtonTol2_Minus.Location = New System.Drawing.Point(42, 0)
        Me.RadioButtonTol2_Minus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol2_Minus.Name = "RadioButtonTol2_Minus"
        Me.RadioButtonTol2_Minus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol2_Minus.TabIndex = 24
        Me.RadioButtonTol2_Minus.TabStop = True
        Me.RadioButtonTol2_Minus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol2_Minus.UseVisualStyleBackColor = True
        '
        'RadioButtonTol2_Plus
        '
        Me.RadioButtonTol2_Plus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol2_Plus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol2_Plus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol2_Plus.Image = My.Resources.Resources.tol_plus_16
        Me.RadioButtonTol2_Plus.Location = New System.Drawing.Point(21, 0)
        Me.RadioButtonTol2_Plus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol2_Plus.Name = "RadioButtonTol2_Plus"
        Me.RadioButtonTol2_Plus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol2_Plus.TabIndex = 23
        Me.RadioButtonTol2_Plus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol2_Plus.UseVisualStyleBackColor = True
        '
        'TextBox_LTol2
        '
        Me.TextBox_LTol2.BackColor = System.Drawing.Color.White
        Me.TextBox_LTol2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LTol2.Location = New System.Drawing.Point(64, 2)
        Me.TextBox_LTol2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_LTol2.MaxLength = 8
        Me.TextBox_LTol2.Name = "TextBox_LTol2"
        Me.TextBox_LTol2.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_LTol2.TabIndex = 22
        Me.TextBox_LTol2.Text = "0.5"
        Me.TextBox_LTol2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_LTol2.WordWrap = False
        '
        'Panel_Tol_Class
        '
        Me.Panel_Tol_Class.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Tol_Class.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Tol_Class.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Tol_Class.Controls.Add(Me.Button_Combo_TolClass)
        Me.Panel_Tol_Class.Controls.Add(Me.Label_Dim_TolClass)
        Me.Panel_Tol_Class.Controls.Add(Me.ComboBox_TolClass)
        Me.Panel_Tol_Class.Controls.Add(Me.Label_Tol_Class)
        Me.Panel_Tol_Class.Location = New System.Drawing.Point(212, 60)
        Me.Panel_Tol_Class.Name = "Panel_Tol_Class"
        Me.Panel_Tol_Class.Size = New System.Drawing.Size(198, 22)
        Me.Panel_Tol_Class.TabIndex = 101
        '
        'Button_Combo_TolClass
        '
        Me.Button_Combo_TolClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_TolClass.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_TolClass.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_TolClass.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_TolClass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_TolClass.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_TolClass.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_TolClass.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_TolClass.Location = New System.Drawing.Point(178, 0)
        Me.Button_Combo_TolClass.Name = "Button_Combo_TolClass"
        Me.Button_Combo_TolClass.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_TolClass.TabIndex = 58
        Me.Button_Combo_TolClass.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_TolClass.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_TolClass.UseVisualStyleBackColor = False
        '
        'Label_Dim_TolClass
        '
        Me.Label_Dim_TolClass.AutoEllipsis = True
        Me.Label_Dim_TolClass.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim_TolClass.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim_TolClass.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Dim_TolClass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Dim_TolClass.Location = New System.Drawing.Point(102, 0)
        Me.Label_Dim_TolClass.Name = "Label_Dim_TolClass"
        Me.Label_Dim_TolClass.Size = New System.Drawing.Size(94, 22)
        Me.Label_Dim_TolClass.TabIndex = 54
        Me.Label_Dim_TolClass.Text = "---"
        Me.Label_Dim_TolClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_TolClass
        '
        Me.ComboBox_TolClass.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox_TolClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_TolClass.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_TolClass.FormattingEnabled = True
        Me.ComboBox_TolClass.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox_TolClass.Location = New System.Drawing.Point(104, 0)
        Me.ComboBox_TolClass.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_TolClass.Name = "ComboBox_TolClass"
        Me.ComboBox_TolClass.Size = New System.Drawing.Size(94, 21)
        Me.ComboBox_TolClass.TabIndex = 1
        '
        'Label_Tol_Class
        '
        Me.Label_Tol_Class.BackColor = System.Drawing.Color.Transparent
        Me.Label_Tol_Class.ForeColor = System.Drawing.Color.Black
        Me.Label_Tol_Class.Location = New System.Drawing.Point(5, 2)
        Me.Label_Tol_Class.Name = "Label_Tol_Class"
        Me.Label_Tol_Class.Size = New System.Drawing.Size(99, 18)
        Me.Label_Tol_Class.TabIndex = 0
        Me.Label_Tol_Class.Text = "_Toleranzklasse:"
        Me.Label_Tol_Class.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_DivTol
        '
        Me.Label_DivTol.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_DivTol.Location = New System.Drawing.Point(0, 117)
        Me.Label_DivTol.Name = "Label_DivTol"
        Me.Label_DivTol.Size = New System.Drawing.Size(420, 1)
        Me.Label_DivTol.TabIndex = 133
        '
        'Label_LengthTol_Default
        '
        Me.Label_LengthTol_Default.AutoSize = True
        Me.Label_LengthTol_Default.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_LengthTol_Default.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_LengthTol_Default.Location = New System.Drawing.Point(10, 10)
        Me.Label_LengthTol_Default.Name = "Label_LengthTol_Default"
        Me.Label_LengthTol_Default.Size = New System.Drawing.Size(241, 18)
        Me.Label_LengthTol_Default.TabIndex = 106
        Me.Label_LengthTol_Default.Text = "_Voreinstellungen für Längentoleranz"
        '
        'Panel_Tol_Option
        '
        Me.Panel_Tol_Option.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Tol_Option.BackgroundImage = My.Resources.Resources.input_3x_305x72
        Me.Panel_Tol_Option.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Tol_Option.Controls.Add(Me.RadioButtonTol3)
        Me.Panel_Tol_Option.Controls.Add(Me.RadioButtonTol2)
        Me.Panel_Tol_Option.Controls.Add(Me.RadioButtonTol1)
        Me.Panel_Tol_Option.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Tol_Option.Name = "Panel_Tol_Option"
        Me.Panel_Tol_Option.Size = New System.Drawing.Size(200, 72)
        Me.Panel_Tol_Option.TabIndex = 39
        '
        'RadioButtonTol3
        '
        Me.RadioButtonTol3.AutoSize = True
        Me.RadioButtonTol3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonTol3.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol3.Location = New System.Drawing.Point(4, 53)
        Me.RadioButtonTol3.Name = "RadioButtonTol3"
        Me.RadioButtonTol3.Size = New System.Drawing.Size(143, 17)
        Me.RadioButtonTol3.TabIndex = 29
        Me.RadioButtonTol3.Text = "_Längentoleranz manuell"
        Me.RadioButtonTol3.UseVisualStyleBackColor = False
        '
        'RadioButtonTol2
        '
        Me.RadioButtonTol2.AutoSize = True
        Me.RadioButtonTol2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonTol2.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol2.Location = New System.Drawing.Point(4, 28)
        Me.RadioButtonTol2.Name = "RadioButtonTol2"
        Me.RadioButtonTol2.Size = New System.Drawing.Size(198, 17)
        Me.RadioButtonTol2.TabIndex = 0
        Me.RadioButtonTol2.Text = "_Allgemeintoleranz (DIN ISO 2768-1)"
        Me.RadioButtonTol2.UseVisualStyleBackColor = False
        '
        'RadioButtonTol1
        '
        Me.RadioButtonTol1.AutoSize = True
        Me.RadioButtonTol1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonTol1.Checked = True
        Me.RadioButtonTol1.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol1.Location = New System.Drawing.Point(4, 3)
        Me.RadioButtonTol1.Name = "RadioButtonTol1"
        Me.RadioButtonTol1.Size = New System.Drawing.Size(131, 17)
        Me.RadioButtonTol1.TabIndex = 28
        Me.RadioButtonTol1.TabStop = True
        Me.RadioButtonTol1.Text = "_ohne Längentoleranz"
        Me.RadioButtonTol1.UseVisualStyleBackColor = False
        '
        'Button_Import_AS
        '
        Me.Button_Import_AS.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Import_AS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Import_AS.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Import_AS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Import_AS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Import_AS.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Import_AS.ForeColor = System.Drawing.Color.Black
        Me.Button_Import_AS.Image = My.Resources.Resources.as_import_16
        Me.Button_Import_AS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Import_AS.Location = New System.Drawing.Point(10, 531)
        Me.Button_Import_AS.Name = "Button_Import_AS"
        Me.Button_Import_AS.Size = New System.Drawing.Size(200, 26)
        Me.Button_Import_AS.TabIndex = 111
        Me.Button_Import_AS.TabStop = False
        Me.Button_Import_AS.Text = "_Advance Steel - CSV Import"
        Me.Button_Import_AS.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Import_AS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Import_AS.UseVisualStyleBackColor = False
        '
        'Label_Head_Settings
        '
        Me.Label_Head_Settings.AutoSize = True
        Me.Label_Head_Settings.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Settings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Settings.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Settings.Name = "Label_Head_Settings"
        Me.Label_Head_Settings.Size = New System.Drawing.Size(109, 19)
        Me.Label_Head_Settings.TabIndex = 105
        Me.Label_Head_Settings.Text = "_Einstellungen"
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 610)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(536, 46)
        Me.Panel_Buttonbar.TabIndex = 21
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
        Me.Button_Cancel.Image = My.Resources.Resources.cancel_16
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(392, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 7
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Apply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Apply.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Apply.ForeColor = System.Drawing.Color.Black
        Me.Button_Apply.Image = My.Resources.Resources.accept_16
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(270, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 8
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(465, 662)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 48
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Form_SYSALIO_AS_Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(543, 693)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_AS_Import)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_AS_Import"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_AS_Import"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_AS_Import.ResumeLayout(False)
        Me.Panel_AS_Import.PerformLayout()
        Me.Panel_AS_ImportConfig.ResumeLayout(False)
        Me.Panel_AS_ImportConfig.PerformLayout()
        Me.Panel_UseDec_Miter.ResumeLayout(False)
        Me.Panel_Dec.ResumeLayout(False)
        Me.Panel_MiterLimitAngle.ResumeLayout(False)
        Me.Panel_MiterLimitAngle.PerformLayout()
        Me.PanelImport_ShowSaveDialog.ResumeLayout(False)
        Me.Panel_AutoExtend_Confirmation.ResumeLayout(False)
        Me.Panel_AutoExtend_Confirmation.PerformLayout()
        Me.Panel_Config_AutoExtend.ResumeLayout(False)
        Me.Panel_Config_AutoExtend.PerformLayout()
        Me.Panel_Tolerances.ResumeLayout(False)
        Me.Panel_Tolerances.PerformLayout()
        Me.Panel_Tol_manuell.ResumeLayout(False)
        Me.Panel_Tol1.ResumeLayout(False)
        Me.Panel_Tol1.PerformLayout()
        Me.Panel_Tol2.ResumeLayout(False)
        Me.Panel_Tol2.PerformLayout()
        Me.Panel_Tol_Class.ResumeLayout(False)
        Me.Panel_Tol_Option.ResumeLayout(False)
        Me.Panel_Tol_Option.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
