Partial Class Form_SYSALIO_Import
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_Import))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Import = New System.Windows.Forms.Panel()
        Me.Panel_Mat = New System.Windows.Forms.Panel()
        Me.TextBox_Mat = New System.Windows.Forms.TextBox()
        Me.CheckBox_Mat = New System.Windows.Forms.CheckBox()
        Me.Panel_DecimalSeparator = New System.Windows.Forms.Panel()
        Me.RadioButton_DecSep2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_DecSep1 = New System.Windows.Forms.RadioButton()
        Me.Label_DecimalSeparator = New System.Windows.Forms.Label()
        Me.Panel_RemoveQuotes = New System.Windows.Forms.Panel()
        Me.CheckBox_RemoveQuotes = New System.Windows.Forms.CheckBox()
        Me.Label_Miscellaneous = New System.Windows.Forms.Label()
        Me.PanelImport_ShowSaveDialog = New System.Windows.Forms.Panel()
        Me.CheckBox_Import_ShowSaveDialog = New System.Windows.Forms.CheckBox()
        Me.Label_Import_CSV = New System.Windows.Forms.Label()
        Me.Label_Div4 = New System.Windows.Forms.Label()
        Me.Label_ImportInfo_1 = New System.Windows.Forms.Label()
        Me.Button_Import_CSV = New System.Windows.Forms.Button()
        Me.Label_Head_Import = New System.Windows.Forms.Label()
        Me.Panel_Tolerances = New System.Windows.Forms.Panel()
        Me.Label_LengthTol_Default = New System.Windows.Forms.Label()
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
        Me.Panel_DeleteColumnHeader = New System.Windows.Forms.Panel()
        Me.CheckBox_DeleteColumnHeader = New System.Windows.Forms.CheckBox()
        Me.Panel_SortMode = New System.Windows.Forms.Panel()
        Me.RadioButton_SortModeManual = New System.Windows.Forms.RadioButton()
        Me.RadioButton_SortModeFixed = New System.Windows.Forms.RadioButton()
        Me.Label_Import_Separator = New System.Windows.Forms.Label()
        Me.Panel_Separator = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label_Import_MCP = New System.Windows.Forms.Label()
        Me.Button_Import_MCP = New System.Windows.Forms.Button()
        Me.Label_Import_Clipboard = New System.Windows.Forms.Label()
        Me.Button_Import_Clipboard = New System.Windows.Forms.Button()
        Me.Label_Import_Text = New System.Windows.Forms.Label()
        Me.Button_Import_Text = New System.Windows.Forms.Button()
        Me.Panel_Length = New System.Windows.Forms.Panel()
        Me.TextBox_Length = New System.Windows.Forms.TextBox()
        Me.CheckBox_Length = New System.Windows.Forms.CheckBox()
        Me.Panel_HZ = New System.Windows.Forms.Panel()
        Me.TextBox_HZ = New System.Windows.Forms.TextBox()
        Me.CheckBox_HZ = New System.Windows.Forms.CheckBox()
        Me.Panel_Benennung = New System.Windows.Forms.Panel()
        Me.TextBox_Benennung = New System.Windows.Forms.TextBox()
        Me.CheckBox_Benennung = New System.Windows.Forms.CheckBox()
        Me.Panel_ZNr = New System.Windows.Forms.Panel()
        Me.TextBox_ZNr = New System.Windows.Forms.TextBox()
        Me.CheckBox_ZNr = New System.Windows.Forms.CheckBox()
        Me.Panel_Stck = New System.Windows.Forms.Panel()
        Me.TextBox_Stck = New System.Windows.Forms.TextBox()
        Me.CheckBox_Stck = New System.Windows.Forms.CheckBox()
        Me.Panel_Pos = New System.Windows.Forms.Panel()
        Me.TextBox_Pos = New System.Windows.Forms.TextBox()
        Me.CheckBox_Pos_Adjusting = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Pos = New System.Windows.Forms.CheckBox()
        Me.Label_Import = New System.Windows.Forms.Label()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_ImportConfig = New System.Windows.Forms.Panel()
        Me.Panel_ImportConfig2 = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning = New System.Windows.Forms.PictureBox()
        Me.Button_Imp_New = New System.Windows.Forms.Button()
        Me.Label_SFP_Assigments = New System.Windows.Forms.Label()
        Me.Panel_AutoExtend_Confirmation = New System.Windows.Forms.Panel()
        Me.CheckBox_AutoExtend_Confirmation = New System.Windows.Forms.CheckBox()
        Me.Label_Imp_Config_Anz = New System.Windows.Forms.Label()
        Me.Panel_Descr = New System.Windows.Forms.Panel()
        Me.TextBox_Descr = New System.Windows.Forms.TextBox()
        Me.Label_Descr = New System.Windows.Forms.Label()
        Me.Button_SFP_Assignments = New System.Windows.Forms.Button()
        Me.Panel_Config_AutoExtend = New System.Windows.Forms.Panel()
        Me.CheckBox_Config_AutoExtend = New System.Windows.Forms.CheckBox()
        Me.Button_Imp_SaveAs = New System.Windows.Forms.Button()
        Me.Button_Imp_Save = New System.Windows.Forms.Button()
        Me.Label_IMP_FileName = New System.Windows.Forms.Label()
        Me.Button_Imp_Open = New System.Windows.Forms.Button()
        Me.Panel_ImpVariante = New System.Windows.Forms.Panel()
        Me.RadioButton_ImpStandard = New System.Windows.Forms.RadioButton()
        Me.RadioButton_ImpConfig = New System.Windows.Forms.RadioButton()
        Me.Label_ConfigInfo = New System.Windows.Forms.Label()
        Me.Label_ImportConfig = New System.Windows.Forms.Label()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Import.SuspendLayout()
        Me.Panel_Mat.SuspendLayout()
        Me.Panel_DecimalSeparator.SuspendLayout()
        Me.Panel_RemoveQuotes.SuspendLayout()
        Me.PanelImport_ShowSaveDialog.SuspendLayout()
        Me.Panel_Tolerances.SuspendLayout()
        Me.Panel_Tol_manuell.SuspendLayout()
        Me.Panel_Tol1.SuspendLayout()
        Me.Panel_Tol2.SuspendLayout()
        Me.Panel_Tol_Class.SuspendLayout()
        Me.Panel_Tol_Option.SuspendLayout()
        Me.Panel_DeleteColumnHeader.SuspendLayout()
        Me.Panel_SortMode.SuspendLayout()
        Me.Panel_Separator.SuspendLayout()
        Me.Panel_Length.SuspendLayout()
        Me.Panel_HZ.SuspendLayout()
        Me.Panel_Benennung.SuspendLayout()
        Me.Panel_ZNr.SuspendLayout()
        Me.Panel_Stck.SuspendLayout()
        Me.Panel_Pos.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_ImportConfig.SuspendLayout()
        Me.Panel_ImportConfig2.SuspendLayout()
        CType(Me.PictureBox_Warning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_AutoExtend_Confirmation.SuspendLayout()
        Me.Panel_Descr.SuspendLayout()
        Me.Panel_Config_AutoExtend.SuspendLayout()
        Me.Panel_ImpVariante.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(1077, 38)
        Me.Panel_Head.TabIndex = 26
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(60, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(192, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_STÜCKLISTEN-IMPORT"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.import_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Import
        '
        Me.Panel_Import.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Import.Controls.Add(Me.Panel_Mat)
        Me.Panel_Import.Controls.Add(Me.Panel_DecimalSeparator)
        Me.Panel_Import.Controls.Add(Me.Label_DecimalSeparator)
        Me.Panel_Import.Controls.Add(Me.Panel_RemoveQuotes)
        Me.Panel_Import.Controls.Add(Me.Label_Miscellaneous)
        Me.Panel_Import.Controls.Add(Me.PanelImport_ShowSaveDialog)
        Me.Panel_Import.Controls.Add(Me.Label_Import_CSV)
        Me.Panel_Import.Controls.Add(Me.Label_Div4)
        Me.Panel_Import.Controls.Add(Me.Label_ImportInfo_1)
        Me.Panel_Import.Controls.Add(Me.Button_Import_CSV)
        Me.Panel_Import.Controls.Add(Me.Label_Head_Import)
        Me.Panel_Import.Controls.Add(Me.Panel_Tolerances)
        Me.Panel_Import.Controls.Add(Me.Panel_DeleteColumnHeader)
        Me.Panel_Import.Controls.Add(Me.Panel_SortMode)
        Me.Panel_Import.Controls.Add(Me.Label_Import_Separator)
        Me.Panel_Import.Controls.Add(Me.Panel_Separator)
        Me.Panel_Import.Controls.Add(Me.Label_Import_MCP)
        Me.Panel_Import.Controls.Add(Me.Button_Import_MCP)
        Me.Panel_Import.Controls.Add(Me.Label_Import_Clipboard)
        Me.Panel_Import.Controls.Add(Me.Button_Import_Clipboard)
        Me.Panel_Import.Controls.Add(Me.Label_Import_Text)
        Me.Panel_Import.Controls.Add(Me.Button_Import_Text)
        Me.Panel_Import.Controls.Add(Me.Panel_Length)
        Me.Panel_Import.Controls.Add(Me.Panel_HZ)
        Me.Panel_Import.Controls.Add(Me.Panel_Benennung)
        Me.Panel_Import.Controls.Add(Me.Panel_ZNr)
        Me.Panel_Import.Controls.Add(Me.Panel_Stck)
        Me.Panel_Import.Controls.Add(Me.Panel_Pos)
        Me.Panel_Import.Controls.Add(Me.Label_Import)
        Me.Panel_Import.Location = New System.Drawing.Point(421, 39)
        Me.Panel_Import.Name = "Panel_Import"
        Me.Panel_Import.Size = New System.Drawing.Size(642, 684)
        Me.Panel_Import.TabIndex = 29
        '
        'Panel_Mat
        '
        Me.Panel_Mat.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Mat.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Mat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Mat.Controls.Add(Me.TextBox_Mat)
        Me.Panel_Mat.Controls.Add(Me.CheckBox_Mat)
        Me.Panel_Mat.Location = New System.Drawing.Point(10, 304)
        Me.Panel_Mat.Name = "Panel_Mat"
        Me.Panel_Mat.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Mat.TabIndex = 125
        '
        'TextBox_Mat
        '
        Me.TextBox_Mat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Mat.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Mat.Location = New System.Drawing.Point(370, 1)
        Me.TextBox_Mat.MaxLength = 2
        Me.TextBox_Mat.Name = "TextBox_Mat"
        Me.TextBox_Mat.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_Mat.TabIndex = 4
        Me.TextBox_Mat.Text = "99"
        Me.TextBox_Mat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Mat.WordWrap = False
        '
        'CheckBox_Mat
        '
        Me.CheckBox_Mat.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Mat.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Mat.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_Mat.Name = "CheckBox_Mat"
        Me.CheckBox_Mat.Size = New System.Drawing.Size(360, 19)
        Me.CheckBox_Mat.TabIndex = 1
        Me.CheckBox_Mat.TabStop = False
        Me.CheckBox_Mat.Text = "_separate Spalte für Werkstoff"
        Me.CheckBox_Mat.UseVisualStyleBackColor = False
        '
        'Panel_DecimalSeparator
        '
        Me.Panel_DecimalSeparator.BackColor = System.Drawing.Color.Transparent
        Me.Panel_DecimalSeparator.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_DecimalSeparator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_DecimalSeparator.Controls.Add(Me.RadioButton_DecSep2)
        Me.Panel_DecimalSeparator.Controls.Add(Me.RadioButton_DecSep1)
        Me.Panel_DecimalSeparator.Location = New System.Drawing.Point(10, 503)
        Me.Panel_DecimalSeparator.Name = "Panel_DecimalSeparator"
        Me.Panel_DecimalSeparator.Size = New System.Drawing.Size(400, 22)
        Me.Panel_DecimalSeparator.TabIndex = 124
        '
        'RadioButton_DecSep2
        '
        Me.RadioButton_DecSep2.AutoSize = True
        Me.RadioButton_DecSep2.Checked = True
        Me.RadioButton_DecSep2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_DecSep2.Location = New System.Drawing.Point(204, 3)
        Me.RadioButton_DecSep2.Name = "RadioButton_DecSep2"
        Me.RadioButton_DecSep2.Size = New System.Drawing.Size(132, 17)
        Me.RadioButton_DecSep2.TabIndex = 30
        Me.RadioButton_DecSep2.TabStop = True
        Me.RadioButton_DecSep2.Text = "_Komma (z.B.: 123,45)"
        Me.RadioButton_DecSep2.UseVisualStyleBackColor = True
        '
        'RadioButton_DecSep1
        '
        Me.RadioButton_DecSep1.AutoSize = True
        Me.RadioButton_DecSep1.Checked = True
        Me.RadioButton_DecSep1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_DecSep1.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton_DecSep1.Name = "RadioButton_DecSep1"
        Me.RadioButton_DecSep1.Size = New System.Drawing.Size(125, 17)
        Me.RadioButton_DecSep1.TabIndex = 29
        Me.RadioButton_DecSep1.TabStop = True
        Me.RadioButton_DecSep1.Text = "_Punkt (z.B.: 123.45)"
        Me.RadioButton_DecSep1.UseVisualStyleBackColor = True
        '
        'Label_DecimalSeparator
        '
        Me.Label_DecimalSeparator.AutoSize = True
        Me.Label_DecimalSeparator.BackColor = System.Drawing.Color.Transparent
        Me.Label_DecimalSeparator.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_DecimalSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_DecimalSeparator.Location = New System.Drawing.Point(10, 478)
        Me.Label_DecimalSeparator.Name = "Label_DecimalSeparator"
        Me.Label_DecimalSeparator.Size = New System.Drawing.Size(260, 18)
        Me.Label_DecimalSeparator.TabIndex = 123
        Me.Label_DecimalSeparator.Text = "_Dezimaltrennzeichen bei Zahlenwerten"
        Me.Label_DecimalSeparator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_RemoveQuotes
        '
        Me.Panel_RemoveQuotes.BackColor = System.Drawing.Color.Transparent
        Me.Panel_RemoveQuotes.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_RemoveQuotes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_RemoveQuotes.Controls.Add(Me.CheckBox_RemoveQuotes)
        Me.Panel_RemoveQuotes.Location = New System.Drawing.Point(10, 90)
        Me.Panel_RemoveQuotes.Name = "Panel_RemoveQuotes"
        Me.Panel_RemoveQuotes.Size = New System.Drawing.Size(400, 22)
        Me.Panel_RemoveQuotes.TabIndex = 122
        '
        'CheckBox_RemoveQuotes
        '
        Me.CheckBox_RemoveQuotes.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_RemoveQuotes.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_RemoveQuotes.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_RemoveQuotes.Name = "CheckBox_RemoveQuotes"
        Me.CheckBox_RemoveQuotes.Size = New System.Drawing.Size(393, 19)
        Me.CheckBox_RemoveQuotes.TabIndex = 1
        Me.CheckBox_RemoveQuotes.TabStop = False
        Me.CheckBox_RemoveQuotes.Text = "_Anführungszeichen entfernen (am jeweiligen Daten-Anfang und Ende)"
        Me.CheckBox_RemoveQuotes.UseVisualStyleBackColor = False
        '
        'Label_Miscellaneous
        '
        Me.Label_Miscellaneous.AutoSize = True
        Me.Label_Miscellaneous.BackColor = System.Drawing.Color.Transparent
        Me.Label_Miscellaneous.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Miscellaneous.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Miscellaneous.Location = New System.Drawing.Point(10, 627)
        Me.Label_Miscellaneous.Name = "Label_Miscellaneous"
        Me.Label_Miscellaneous.Size = New System.Drawing.Size(74, 18)
        Me.Label_Miscellaneous.TabIndex = 121
        Me.Label_Miscellaneous.Text = "_Sonstiges"
        Me.Label_Miscellaneous.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelImport_ShowSaveDialog
        '
        Me.PanelImport_ShowSaveDialog.BackColor = System.Drawing.Color.Transparent
        Me.PanelImport_ShowSaveDialog.BackgroundImage = My.Resources.Resources.input_400x22
        Me.PanelImport_ShowSaveDialog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelImport_ShowSaveDialog.Controls.Add(Me.CheckBox_Import_ShowSaveDialog)
        Me.PanelImport_ShowSaveDialog.Location = New System.Drawing.Point(10, 652)
        Me.PanelImport_ShowSaveDialog.Name = "PanelImport_ShowSaveDialog"
        Me.PanelImport_ShowSaveDialog.Size = New System.Drawing.Size(400, 22)
        Me.PanelImport_ShowSaveDialog.TabIndex = 120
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
        'Label_Import_CSV
        '
        Me.Label_Import_CSV.AutoSize = True
        Me.Label_Import_CSV.BackColor = System.Drawing.Color.Transparent
        Me.Label_Import_CSV.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Import_CSV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Import_CSV.Location = New System.Drawing.Point(432, 111)
        Me.Label_Import_CSV.Name = "Label_Import_CSV"
        Me.Label_Import_CSV.Size = New System.Drawing.Size(145, 18)
        Me.Label_Import_CSV.TabIndex = 119
        Me.Label_Import_CSV.Text = "_Import aus CSV-Datei"
        Me.Label_Import_CSV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Div4
        '
        Me.Label_Div4.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div4.Location = New System.Drawing.Point(420, 0)
        Me.Label_Div4.Name = "Label_Div4"
        Me.Label_Div4.Size = New System.Drawing.Size(1, 684)
        Me.Label_Div4.TabIndex = 109
        '
        'Label_ImportInfo_1
        '
        Me.Label_ImportInfo_1.AutoSize = True
        Me.Label_ImportInfo_1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ImportInfo_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_ImportInfo_1.Location = New System.Drawing.Point(10, 40)
        Me.Label_ImportInfo_1.Name = "Label_ImportInfo_1"
        Me.Label_ImportInfo_1.Size = New System.Drawing.Size(378, 18)
        Me.Label_ImportInfo_1.TabIndex = 118
        Me.Label_ImportInfo_1.Text = "_Legen Sie fest, welche Daten wie importiert werden sollen"
        '
        'Button_Import_CSV
        '
        Me.Button_Import_CSV.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Import_CSV.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Import_CSV.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Import_CSV.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Import_CSV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Import_CSV.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Import_CSV.ForeColor = System.Drawing.Color.Black
        Me.Button_Import_CSV.Image = My.Resources.Resources.csv_16
        Me.Button_Import_CSV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Import_CSV.Location = New System.Drawing.Point(432, 136)
        Me.Button_Import_CSV.Name = "Button_Import_CSV"
        Me.Button_Import_CSV.Size = New System.Drawing.Size(200, 26)
        Me.Button_Import_CSV.TabIndex = 117
        Me.Button_Import_CSV.TabStop = False
        Me.Button_Import_CSV.Text = "_CSV-Dokument"
        Me.Button_Import_CSV.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Import_CSV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Import_CSV.UseVisualStyleBackColor = False
        '
        'Label_Head_Import
        '
        Me.Label_Head_Import.AutoSize = True
        Me.Label_Head_Import.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Import.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Import.Location = New System.Drawing.Point(432, 10)
        Me.Label_Head_Import.Name = "Label_Head_Import"
        Me.Label_Head_Import.Size = New System.Drawing.Size(143, 19)
        Me.Label_Head_Import.TabIndex = 116
        Me.Label_Head_Import.Text = "_Daten importieren"
        '
        'Panel_Tolerances
        '
        Me.Panel_Tolerances.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Tolerances.Controls.Add(Me.Label_LengthTol_Default)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_manuell)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_Class)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_Option)
        Me.Panel_Tolerances.Location = New System.Drawing.Point(0, 356)
        Me.Panel_Tolerances.Name = "Panel_Tolerances"
        Me.Panel_Tolerances.Size = New System.Drawing.Size(491, 110)
        Me.Panel_Tolerances.TabIndex = 115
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
        Me.TextBox_LTol1.Location = New System.Drawing.Point(66, 2)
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
        Me.TextBox_LTol2.Location = New System.Drawing.Point(66, 2)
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
        Me.RadioButtonTol1.Location = New System.Drawing.Point(4, 4)
        Me.RadioButtonTol1.Name = "RadioButtonTol1"
        Me.RadioButtonTol1.Size = New System.Drawing.Size(131, 17)
        Me.RadioButtonTol1.TabIndex = 28
        Me.RadioButtonTol1.TabStop = True
        Me.RadioButtonTol1.Text = "_ohne Längentoleranz"
        Me.RadioButtonTol1.UseVisualStyleBackColor = False
        '
        'Panel_DeleteColumnHeader
        '
        Me.Panel_DeleteColumnHeader.BackColor = System.Drawing.Color.Transparent
        Me.Panel_DeleteColumnHeader.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_DeleteColumnHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_DeleteColumnHeader.Controls.Add(Me.CheckBox_DeleteColumnHeader)
        Me.Panel_DeleteColumnHeader.Location = New System.Drawing.Point(10, 65)
        Me.Panel_DeleteColumnHeader.Name = "Panel_DeleteColumnHeader"
        Me.Panel_DeleteColumnHeader.Size = New System.Drawing.Size(400, 22)
        Me.Panel_DeleteColumnHeader.TabIndex = 111
        '
        'CheckBox_DeleteColumnHeader
        '
        Me.CheckBox_DeleteColumnHeader.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_DeleteColumnHeader.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_DeleteColumnHeader.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_DeleteColumnHeader.Name = "CheckBox_DeleteColumnHeader"
        Me.CheckBox_DeleteColumnHeader.Size = New System.Drawing.Size(393, 19)
        Me.CheckBox_DeleteColumnHeader.TabIndex = 1
        Me.CheckBox_DeleteColumnHeader.TabStop = False
        Me.CheckBox_DeleteColumnHeader.Text = "_Kopfzeile (Spaltenüberschriften bzw. Zeile 1) automatisch entfernen"
        Me.CheckBox_DeleteColumnHeader.UseVisualStyleBackColor = False
        '
        'Panel_SortMode
        '
        Me.Panel_SortMode.BackColor = System.Drawing.Color.Transparent
        Me.Panel_SortMode.BackgroundImage = My.Resources.Resources.input_2x_400x47
        Me.Panel_SortMode.Controls.Add(Me.RadioButton_SortModeManual)
        Me.Panel_SortMode.Controls.Add(Me.RadioButton_SortModeFixed)
        Me.Panel_SortMode.Location = New System.Drawing.Point(10, 122)
        Me.Panel_SortMode.Name = "Panel_SortMode"
        Me.Panel_SortMode.Size = New System.Drawing.Size(400, 47)
        Me.Panel_SortMode.TabIndex = 110
        '
        'RadioButton_SortModeManual
        '
        Me.RadioButton_SortModeManual.AutoSize = True
        Me.RadioButton_SortModeManual.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_SortModeManual.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton_SortModeManual.Name = "RadioButton_SortModeManual"
        Me.RadioButton_SortModeManual.Size = New System.Drawing.Size(372, 17)
        Me.RadioButton_SortModeManual.TabIndex = 0
        Me.RadioButton_SortModeManual.Text = "_Position der zu importierenden Tabellenspalten manuell zuweisen (1...99)"
        Me.RadioButton_SortModeManual.UseVisualStyleBackColor = True
        '
        'RadioButton_SortModeFixed
        '
        Me.RadioButton_SortModeFixed.AutoSize = True
        Me.RadioButton_SortModeFixed.Checked = True
        Me.RadioButton_SortModeFixed.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_SortModeFixed.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton_SortModeFixed.Name = "RadioButton_SortModeFixed"
        Me.RadioButton_SortModeFixed.Size = New System.Drawing.Size(300, 17)
        Me.RadioButton_SortModeFixed.TabIndex = 28
        Me.RadioButton_SortModeFixed.TabStop = True
        Me.RadioButton_SortModeFixed.Text = "_Tabellenspalten in vorgegebener Reihenfolge importieren"
        Me.RadioButton_SortModeFixed.UseVisualStyleBackColor = True
        '
        'Label_Import_Separator
        '
        Me.Label_Import_Separator.AutoSize = True
        Me.Label_Import_Separator.BackColor = System.Drawing.Color.Transparent
        Me.Label_Import_Separator.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Import_Separator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Import_Separator.Location = New System.Drawing.Point(10, 540)
        Me.Label_Import_Separator.Name = "Label_Import_Separator"
        Me.Label_Import_Separator.Size = New System.Drawing.Size(144, 18)
        Me.Label_Import_Separator.TabIndex = 108
        Me.Label_Import_Separator.Text = "_Spaltentrennzeichen"
        Me.Label_Import_Separator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Separator
        '
        Me.Panel_Separator.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Separator.BackgroundImage = My.Resources.Resources.input_2x_400x47
        Me.Panel_Separator.Controls.Add(Me.RadioButton3)
        Me.Panel_Separator.Controls.Add(Me.RadioButton2)
        Me.Panel_Separator.Controls.Add(Me.RadioButton1)
        Me.Panel_Separator.Location = New System.Drawing.Point(10, 565)
        Me.Panel_Separator.Name = "Panel_Separator"
        Me.Panel_Separator.Size = New System.Drawing.Size(400, 47)
        Me.Panel_Separator.TabIndex = 107
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(204, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(66, 17)
        Me.RadioButton3.TabIndex = 29
        Me.RadioButton3.Text = "_Komma"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "_Semikolon"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(70, 17)
        Me.RadioButton1.TabIndex = 28
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "_Tabstop"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label_Import_MCP
        '
        Me.Label_Import_MCP.AutoSize = True
        Me.Label_Import_MCP.BackColor = System.Drawing.Color.Transparent
        Me.Label_Import_MCP.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Import_MCP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Import_MCP.Location = New System.Drawing.Point(432, 478)
        Me.Label_Import_MCP.Name = "Label_Import_MCP"
        Me.Label_Import_MCP.Size = New System.Drawing.Size(152, 18)
        Me.Label_Import_MCP.TabIndex = 41
        Me.Label_Import_MCP.Text = "_MassCalc professional"
        Me.Label_Import_MCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Import_MCP
        '
        Me.Button_Import_MCP.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Import_MCP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Import_MCP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Import_MCP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Import_MCP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Import_MCP.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Import_MCP.ForeColor = System.Drawing.Color.Black
        Me.Button_Import_MCP.Image = My.Resources.Resources.masscalc_16
        Me.Button_Import_MCP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Import_MCP.Location = New System.Drawing.Point(432, 503)
        Me.Button_Import_MCP.Name = "Button_Import_MCP"
        Me.Button_Import_MCP.Size = New System.Drawing.Size(200, 26)
        Me.Button_Import_MCP.TabIndex = 40
        Me.Button_Import_MCP.TabStop = False
        Me.Button_Import_MCP.Text = "_Stückliste importieren"
        Me.Button_Import_MCP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Import_MCP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Import_MCP.UseVisualStyleBackColor = False
        '
        'Label_Import_Clipboard
        '
        Me.Label_Import_Clipboard.AutoSize = True
        Me.Label_Import_Clipboard.BackColor = System.Drawing.Color.Transparent
        Me.Label_Import_Clipboard.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Import_Clipboard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Import_Clipboard.Location = New System.Drawing.Point(432, 182)
        Me.Label_Import_Clipboard.Name = "Label_Import_Clipboard"
        Me.Label_Import_Clipboard.Size = New System.Drawing.Size(183, 18)
        Me.Label_Import_Clipboard.TabIndex = 39
        Me.Label_Import_Clipboard.Text = "_Import aus Zwischenablage"
        Me.Label_Import_Clipboard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Import_Clipboard
        '
        Me.Button_Import_Clipboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Import_Clipboard.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Import_Clipboard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Import_Clipboard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Import_Clipboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Import_Clipboard.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Import_Clipboard.ForeColor = System.Drawing.Color.Black
        Me.Button_Import_Clipboard.Image = My.Resources.Resources.paste_16
        Me.Button_Import_Clipboard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Import_Clipboard.Location = New System.Drawing.Point(432, 207)
        Me.Button_Import_Clipboard.Name = "Button_Import_Clipboard"
        Me.Button_Import_Clipboard.Size = New System.Drawing.Size(200, 26)
        Me.Button_Import_Clipboard.TabIndex = 38
        Me.Button_Import_Clipboard.TabStop = False
        Me.Button_Import_Clipboard.Text = "_Clipboard"
        Me.Button_Import_Clipboard.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Import_Clipboard.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Import_Clipboard.UseVisualStyleBackColor = False
        '
        'Label_Import_Text
        '
        Me.Label_Import_Text.AutoSize = True
        Me.Label_Import_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Import_Text.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Import_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Import_Text.Location = New System.Drawing.Point(432, 40)
        Me.Label_Import_Text.Name = "Label_Import_Text"
        Me.Label_Import_Text.Size = New System.Drawing.Size(142, 18)
        Me.Label_Import_Text.TabIndex = 37
        Me.Label_Import_Text.Text = "_Import aus Textdatei"
        Me.Label_Import_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Import_Text
        '
        Me.Button_Import_Text.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Import_Text.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Import_Text.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Import_Text.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Import_Text.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Import_Text.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Import_Text.ForeColor = System.Drawing.Color.Black
        Me.Button_Import_Text.Image = My.Resources.Resources.notepad_16
        Me.Button_Import_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Import_Text.Location = New System.Drawing.Point(432, 65)
        Me.Button_Import_Text.Name = "Button_Import_Text"
        Me.Button_Import_Text.Size = New System.Drawing.Size(200, 26)
        Me.Button_Import_Text.TabIndex = 36
        Me.Button_Import_Text.TabStop = False
        Me.Button_Import_Text.Text = "_Text-Dokument"
        Me.Button_Import_Text.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Import_Text.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Import_Text.UseVisualStyleBackColor = False
        '
        'Panel_Length
        '
        Me.Panel_Length.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Length.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Length.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Length.Controls.Add(Me.TextBox_Length)
        Me.Panel_Length.Controls.Add(Me.CheckBox_Length)
        Me.Panel_Length.Location = New System.Drawing.Point(10, 329)
        Me.Panel_Length.Name = "Panel_Length"
        Me.Panel_Length.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Length.TabIndex = 28
        '
        'TextBox_Length
        '
        Me.TextBox_Length.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Length.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Length.Location = New System.Drawing.Point(370, 1)
        Me.TextBox_Length.MaxLength = 2
        Me.TextBox_Length.Name = "TextBox_Length"
        Me.TextBox_Length.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_Length.TabIndex = 4
        Me.TextBox_Length.Text = "99"
        Me.TextBox_Length.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Length.WordWrap = False
        '
        'CheckBox_Length
        '
        Me.CheckBox_Length.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Length.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Length.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_Length.Name = "CheckBox_Length"
        Me.CheckBox_Length.Size = New System.Drawing.Size(145, 19)
        Me.CheckBox_Length.TabIndex = 1
        Me.CheckBox_Length.TabStop = False
        Me.CheckBox_Length.Text = "_Länge [mm]"
        Me.CheckBox_Length.UseVisualStyleBackColor = False
        '
        'Panel_HZ
        '
        Me.Panel_HZ.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HZ.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_HZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_HZ.Controls.Add(Me.TextBox_HZ)
        Me.Panel_HZ.Controls.Add(Me.CheckBox_HZ)
        Me.Panel_HZ.Location = New System.Drawing.Point(10, 279)
        Me.Panel_HZ.Name = "Panel_HZ"
        Me.Panel_HZ.Size = New System.Drawing.Size(400, 22)
        Me.Panel_HZ.TabIndex = 27
        '
        'TextBox_HZ
        '
        Me.TextBox_HZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_HZ.ForeColor = System.Drawing.Color.Black
        Me.TextBox_HZ.Location = New System.Drawing.Point(370, 1)
        Me.TextBox_HZ.MaxLength = 2
        Me.TextBox_HZ.Name = "TextBox_HZ"
        Me.TextBox_HZ.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_HZ.TabIndex = 4
        Me.TextBox_HZ.Text = "99"
        Me.TextBox_HZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_HZ.WordWrap = False
        '
        'CheckBox_HZ
        '
        Me.CheckBox_HZ.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_HZ.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_HZ.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_HZ.Name = "CheckBox_HZ"
        Me.CheckBox_HZ.Size = New System.Drawing.Size(360, 19)
        Me.CheckBox_HZ.TabIndex = 1
        Me.CheckBox_HZ.TabStop = False
        Me.CheckBox_HZ.Text = "_Halbzeug + Werkstoff (wird zu Bemerkung)"
        Me.CheckBox_HZ.UseVisualStyleBackColor = False
        '
        'Panel_Benennung
        '
        Me.Panel_Benennung.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Benennung.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Benennung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Benennung.Controls.Add(Me.TextBox_Benennung)
        Me.Panel_Benennung.Controls.Add(Me.CheckBox_Benennung)
        Me.Panel_Benennung.Location = New System.Drawing.Point(10, 254)
        Me.Panel_Benennung.Name = "Panel_Benennung"
        Me.Panel_Benennung.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Benennung.TabIndex = 26
        '
        'TextBox_Benennung
        '
        Me.TextBox_Benennung.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Benennung.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Benennung.Location = New System.Drawing.Point(370, 1)
        Me.TextBox_Benennung.MaxLength = 2
        Me.TextBox_Benennung.Name = "TextBox_Benennung"
        Me.TextBox_Benennung.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_Benennung.TabIndex = 4
        Me.TextBox_Benennung.Text = "99"
        Me.TextBox_Benennung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Benennung.WordWrap = False
        '
        'CheckBox_Benennung
        '
        Me.CheckBox_Benennung.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Benennung.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Benennung.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_Benennung.Name = "CheckBox_Benennung"
        Me.CheckBox_Benennung.Size = New System.Drawing.Size(360, 19)
        Me.CheckBox_Benennung.TabIndex = 1
        Me.CheckBox_Benennung.TabStop = False
        Me.CheckBox_Benennung.Text = "_Benennung"
        Me.CheckBox_Benennung.UseVisualStyleBackColor = False
        '
        'Panel_ZNr
        '
        Me.Panel_ZNr.BackColor = System.Drawing.Color.Transparent
        Me.Panel_ZNr.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_ZNr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_ZNr.Controls.Add(Me.TextBox_ZNr)
        Me.Panel_ZNr.Controls.Add(Me.CheckBox_ZNr)
        Me.Panel_ZNr.Location = New System.Drawing.Point(10, 229)
        Me.Panel_ZNr.Name = "Panel_ZNr"
        Me.Panel_ZNr.Size = New System.Drawing.Size(400, 22)
        Me.Panel_ZNr.TabIndex = 25
        '
        'TextBox_ZNr
        '
        Me.TextBox_ZNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_ZNr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ZNr.Location = New System.Drawing.Point(370, 1)
        Me.TextBox_ZNr.MaxLength = 2
        Me.TextBox_ZNr.Name = "TextBox_ZNr"
        Me.TextBox_ZNr.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_ZNr.TabIndex = 4
        Me.TextBox_ZNr.Text = "99"
        Me.TextBox_ZNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_ZNr.WordWrap = False
        '
        'CheckBox_ZNr
        '
        Me.CheckBox_ZNr.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_ZNr.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_ZNr.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_ZNr.Name = "CheckBox_ZNr"
        Me.CheckBox_ZNr.Size = New System.Drawing.Size(360, 19)
        Me.CheckBox_ZNr.TabIndex = 1
        Me.CheckBox_ZNr.TabStop = False
        Me.CheckBox_ZNr.Text = "_Zeichnungs-Nr."
        Me.CheckBox_ZNr.UseVisualStyleBackColor = False
        '
        'Panel_Stck
        '
        Me.Panel_Stck.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Stck.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Stck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Stck.Controls.Add(Me.TextBox_Stck)
        Me.Panel_Stck.Controls.Add(Me.CheckBox_Stck)
        Me.Panel_Stck.Location = New System.Drawing.Point(10, 204)
        Me.Panel_Stck.Name = "Panel_Stck"
        Me.Panel_Stck.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Stck.TabIndex = 24
        '
        'TextBox_Stck
        '
        Me.TextBox_Stck.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Stck.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Stck.Location = New System.Drawing.Point(370, 1)
        Me.TextBox_Stck.MaxLength = 2
        Me.TextBox_Stck.Name = "TextBox_Stck"
        Me.TextBox_Stck.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_Stck.TabIndex = 4
        Me.TextBox_Stck.Text = "99"
        Me.TextBox_Stck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Stck.WordWrap = False
        '
        'CheckBox_Stck
        '
        Me.CheckBox_Stck.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Stck.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Stck.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_Stck.Name = "CheckBox_Stck"
        Me.CheckBox_Stck.Size = New System.Drawing.Size(360, 19)
        Me.CheckBox_Stck.TabIndex = 1
        Me.CheckBox_Stck.TabStop = False
        Me.CheckBox_Stck.Text = "_Stck."
        Me.CheckBox_Stck.UseVisualStyleBackColor = False
        '
        'Panel_Pos
        '
        Me.Panel_Pos.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Pos.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Pos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Pos.Controls.Add(Me.TextBox_Pos)
        Me.Panel_Pos.Controls.Add(Me.CheckBox_Pos_Adjusting)
        Me.Panel_Pos.Controls.Add(Me.CheckBox_Pos)
        Me.Panel_Pos.Location = New System.Drawing.Point(10, 179)
        Me.Panel_Pos.Name = "Panel_Pos"
        Me.Panel_Pos.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Pos.TabIndex = 23
        '
        'TextBox_Pos
        '
        Me.TextBox_Pos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Pos.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Pos.Location = New System.Drawing.Point(370, 1)
        Me.TextBox_Pos.MaxLength = 2
        Me.TextBox_Pos.Name = "TextBox_Pos"
        Me.TextBox_Pos.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_Pos.TabIndex = 3
        Me.TextBox_Pos.Text = "99"
        Me.TextBox_Pos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Pos.WordWrap = False
        '
        'CheckBox_Pos_Adjusting
        '
        Me.CheckBox_Pos_Adjusting.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Pos_Adjusting.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Pos_Adjusting.Location = New System.Drawing.Point(150, 3)
        Me.CheckBox_Pos_Adjusting.Name = "CheckBox_Pos_Adjusting"
        Me.CheckBox_Pos_Adjusting.Size = New System.Drawing.Size(214, 19)
        Me.CheckBox_Pos_Adjusting.TabIndex = 2
        Me.CheckBox_Pos_Adjusting.TabStop = False
        Me.CheckBox_Pos_Adjusting.Text = "_Position angleichen (1 → 01)"
        Me.CheckBox_Pos_Adjusting.UseVisualStyleBackColor = False
        '
        'CheckBox_Pos
        '
        Me.CheckBox_Pos.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Pos.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Pos.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_Pos.Name = "CheckBox_Pos"
        Me.CheckBox_Pos.Size = New System.Drawing.Size(145, 19)
        Me.CheckBox_Pos.TabIndex = 1
        Me.CheckBox_Pos.TabStop = False
        Me.CheckBox_Pos.Text = "_Position"
        Me.CheckBox_Pos.UseVisualStyleBackColor = False
        '
        'Label_Import
        '
        Me.Label_Import.AutoSize = True
        Me.Label_Import.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Import.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Import.Location = New System.Drawing.Point(10, 10)
        Me.Label_Import.Name = "Label_Import"
        Me.Label_Import.Size = New System.Drawing.Size(264, 19)
        Me.Label_Import.TabIndex = 22
        Me.Label_Import.Text = "_Einstellungen für Stücklisten-Import"
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 727)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(1077, 44)
        Me.Panel_Buttonbar.TabIndex = 30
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
        Me.Button_Cancel.Location = New System.Drawing.Point(934, 9)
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
        Me.Button_Apply.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_Apply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Apply.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Apply.ForeColor = System.Drawing.Color.Black
        Me.Button_Apply.Image = My.Resources.Resources.accept_16
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(812, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 9
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(1008, 777)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 49
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel_ImportConfig
        '
        Me.Panel_ImportConfig.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_ImportConfig.Controls.Add(Me.Panel_ImportConfig2)
        Me.Panel_ImportConfig.Controls.Add(Me.Panel_ImpVariante)
        Me.Panel_ImportConfig.Controls.Add(Me.Label_ConfigInfo)
        Me.Panel_ImportConfig.Controls.Add(Me.Label_ImportConfig)
        Me.Panel_ImportConfig.Location = New System.Drawing.Point(0, 39)
        Me.Panel_ImportConfig.Name = "Panel_ImportConfig"
        Me.Panel_ImportConfig.Size = New System.Drawing.Size(420, 684)
        Me.Panel_ImportConfig.TabIndex = 126
        '
        'Panel_ImportConfig2
        '
        Me.Panel_ImportConfig2.Controls.Add(Me.PictureBox_Warning)
        Me.Panel_ImportConfig2.Controls.Add(Me.Button_Imp_New)
        Me.Panel_ImportConfig2.Controls.Add(Me.Label_SFP_Assigments)
        Me.Panel_ImportConfig2.Controls.Add(Me.Panel_AutoExtend_Confirmation)
        Me.Panel_ImportConfig2.Controls.Add(Me.Label_Imp_Config_Anz)
        Me.Panel_ImportConfig2.Controls.Add(Me.Panel_Descr)
        Me.Panel_ImportConfig2.Controls.Add(Me.Button_SFP_Assignments)
        Me.Panel_ImportConfig2.Controls.Add(Me.Panel_Config_AutoExtend)
        Me.Panel_ImportConfig2.Controls.Add(Me.Button_Imp_SaveAs)
        Me.Panel_ImportConfig2.Controls.Add(Me.Button_Imp_Save)
        Me.Panel_ImportConfig2.Controls.Add(Me.Label_IMP_FileName)
        Me.Panel_ImportConfig2.Controls.Add(Me.Button_Imp_Open)
        Me.Panel_ImportConfig2.Location = New System.Drawing.Point(0, 116)
        Me.Panel_ImportConfig2.Name = "Panel_ImportConfig2"
        Me.Panel_ImportConfig2.Size = New System.Drawing.Size(420, 407)
        Me.Panel_ImportConfig2.TabIndex = 123
        '
        'PictureBox_Warning
        '
        Me.PictureBox_Warning.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning.Location = New System.Drawing.Point(10, 112)
        Me.PictureBox_Warning.Name = "PictureBox_Warning"
        Me.PictureBox_Warning.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning.TabIndex = 138
        Me.PictureBox_Warning.TabStop = False
        '
        'Button_Imp_New
        '
        Me.Button_Imp_New.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Imp_New.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Imp_New.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Imp_New.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Imp_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Imp_New.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Imp_New.ForeColor = System.Drawing.Color.Black
        Me.Button_Imp_New.Image = My.Resources.Resources.imp_new_16
        Me.Button_Imp_New.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Imp_New.Location = New System.Drawing.Point(10, 10)
        Me.Button_Imp_New.Name = "Button_Imp_New"
        Me.Button_Imp_New.Size = New System.Drawing.Size(195, 26)
        Me.Button_Imp_New.TabIndex = 137
        Me.Button_Imp_New.TabStop = False
        Me.Button_Imp_New.Text = "_Neue Konfiguration erstellen"
        Me.Button_Imp_New.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Imp_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Imp_New.UseVisualStyleBackColor = False
        '
        'Label_SFP_Assigments
        '
        Me.Label_SFP_Assigments.AutoSize = True
        Me.Label_SFP_Assigments.BackColor = System.Drawing.Color.Transparent
        Me.Label_SFP_Assigments.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SFP_Assigments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_SFP_Assigments.Location = New System.Drawing.Point(10, 165)
        Me.Label_SFP_Assigments.Name = "Label_SFP_Assigments"
        Me.Label_SFP_Assigments.Size = New System.Drawing.Size(301, 18)
        Me.Label_SFP_Assigments.TabIndex = 136
        Me.Label_SFP_Assigments.Text = "_Halbzeug-Zuordnungen (manuell zugewiesen)"
        Me.Label_SFP_Assigments.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_AutoExtend_Confirmation
        '
        Me.Panel_AutoExtend_Confirmation.BackColor = System.Drawing.Color.Transparent
        Me.Panel_AutoExtend_Confirmation.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_AutoExtend_Confirmation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_AutoExtend_Confirmation.Controls.Add(Me.CheckBox_AutoExtend_Confirmation)
        Me.Panel_AutoExtend_Confirmation.Location = New System.Drawing.Point(10, 213)
        Me.Panel_AutoExtend_Confirmation.Name = "Panel_AutoExtend_Confirmation"
        Me.Panel_AutoExtend_Confirmation.Size = New System.Drawing.Size(400, 22)
        Me.Panel_AutoExtend_Confirmation.TabIndex = 127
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
        Me.Label_Imp_Config_Anz.Location = New System.Drawing.Point(198, 251)
        Me.Label_Imp_Config_Anz.Name = "Label_Imp_Config_Anz"
        Me.Label_Imp_Config_Anz.Padding = New System.Windows.Forms.Padding(2)
        Me.Label_Imp_Config_Anz.Size = New System.Drawing.Size(17, 18)
        Me.Label_Imp_Config_Anz.TabIndex = 126
        Me.Label_Imp_Config_Anz.Text = "0"
        Me.Label_Imp_Config_Anz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Descr
        '
        Me.Panel_Descr.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Descr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Descr.Controls.Add(Me.TextBox_Descr)
        Me.Panel_Descr.Controls.Add(Me.Label_Descr)
        Me.Panel_Descr.Location = New System.Drawing.Point(10, 88)
        Me.Panel_Descr.Name = "Panel_Descr"
        Me.Panel_Descr.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Descr.TabIndex = 125
        '
        'TextBox_Descr
        '
        Me.TextBox_Descr.BackColor = System.Drawing.Color.White
        Me.TextBox_Descr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Descr.Location = New System.Drawing.Point(199, 2)
        Me.TextBox_Descr.MaxLength = 255
        Me.TextBox_Descr.Name = "TextBox_Descr"
        Me.TextBox_Descr.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_Descr.TabIndex = 1
        Me.TextBox_Descr.Text = "-"
        Me.TextBox_Descr.WordWrap = False
        '
        'Label_Descr
        '
        Me.Label_Descr.BackColor = System.Drawing.Color.Transparent
        Me.Label_Descr.ForeColor = System.Drawing.Color.Black
        Me.Label_Descr.Location = New System.Drawing.Point(5, 2)
        Me.Label_Descr.Name = "Label_Descr"
        Me.Label_Descr.Size = New System.Drawing.Size(194, 18)
        Me.Label_Descr.TabIndex = 0
        Me.Label_Descr.Text = "_Import-Konfiguration - Beschreibung:"
        Me.Label_Descr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Button_SFP_Assignments.Location = New System.Drawing.Point(10, 241)
        Me.Button_SFP_Assignments.Name = "Button_SFP_Assignments"
        Me.Button_SFP_Assignments.Size = New System.Drawing.Size(195, 26)
        Me.Button_SFP_Assignments.TabIndex = 124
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
        Me.Panel_Config_AutoExtend.Location = New System.Drawing.Point(10, 189)
        Me.Panel_Config_AutoExtend.Name = "Panel_Config_AutoExtend"
        Me.Panel_Config_AutoExtend.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Config_AutoExtend.TabIndex = 123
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
        'Button_Imp_SaveAs
        '
        Me.Button_Imp_SaveAs.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Imp_SaveAs.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Imp_SaveAs.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Imp_SaveAs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Imp_SaveAs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Imp_SaveAs.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Imp_SaveAs.ForeColor = System.Drawing.Color.Black
        Me.Button_Imp_SaveAs.Image = My.Resources.Resources.imp_saveas_16
        Me.Button_Imp_SaveAs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Imp_SaveAs.Location = New System.Drawing.Point(215, 42)
        Me.Button_Imp_SaveAs.Name = "Button_Imp_SaveAs"
        Me.Button_Imp_SaveAs.Size = New System.Drawing.Size(195, 26)
        Me.Button_Imp_SaveAs.TabIndex = 46
        Me.Button_Imp_SaveAs.TabStop = False
        Me.Button_Imp_SaveAs.Text = "_Konfig. speichern unter..."
        Me.Button_Imp_SaveAs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Imp_SaveAs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Imp_SaveAs.UseVisualStyleBackColor = False
        '
        'Button_Imp_Save
        '
        Me.Button_Imp_Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Imp_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Imp_Save.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Imp_Save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Imp_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Imp_Save.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Imp_Save.ForeColor = System.Drawing.Color.Black
        Me.Button_Imp_Save.Image = My.Resources.Resources.imp_save_16
        Me.Button_Imp_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Imp_Save.Location = New System.Drawing.Point(215, 10)
        Me.Button_Imp_Save.Name = "Button_Imp_Save"
        Me.Button_Imp_Save.Size = New System.Drawing.Size(195, 26)
        Me.Button_Imp_Save.TabIndex = 45
        Me.Button_Imp_Save.TabStop = False
        Me.Button_Imp_Save.Text = "_Konfiguration speichern"
        Me.Button_Imp_Save.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Imp_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Imp_Save.UseVisualStyleBackColor = False
        '
        'Label_IMP_FileName
        '
        Me.Label_IMP_FileName.AutoEllipsis = True
        Me.Label_IMP_FileName.BackColor = System.Drawing.Color.Transparent
        Me.Label_IMP_FileName.ForeColor = System.Drawing.Color.Black
        Me.Label_IMP_FileName.Location = New System.Drawing.Point(10, 115)
        Me.Label_IMP_FileName.Name = "Label_IMP_FileName"
        Me.Label_IMP_FileName.Size = New System.Drawing.Size(400, 13)
        Me.Label_IMP_FileName.TabIndex = 44
        Me.Label_IMP_FileName.Text = "      keine Import-Konfiguration geladen / Pfad"
        Me.Label_IMP_FileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Imp_Open
        '
        Me.Button_Imp_Open.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Imp_Open.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Imp_Open.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Imp_Open.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Imp_Open.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Imp_Open.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Imp_Open.ForeColor = System.Drawing.Color.Black
        Me.Button_Imp_Open.Image = My.Resources.Resources.imp_open_16
        Me.Button_Imp_Open.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Imp_Open.Location = New System.Drawing.Point(10, 42)
        Me.Button_Imp_Open.Name = "Button_Imp_Open"
        Me.Button_Imp_Open.Size = New System.Drawing.Size(195, 26)
        Me.Button_Imp_Open.TabIndex = 42
        Me.Button_Imp_Open.TabStop = False
        Me.Button_Imp_Open.Text = "_Konfiguration öffnen"
        Me.Button_Imp_Open.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Imp_Open.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Imp_Open.UseVisualStyleBackColor = False
        '
        'Panel_ImpVariante
        '
        Me.Panel_ImpVariante.BackColor = System.Drawing.Color.Transparent
        Me.Panel_ImpVariante.BackgroundImage = My.Resources.Resources.input_2x_400x47
        Me.Panel_ImpVariante.Controls.Add(Me.RadioButton_ImpStandard)
        Me.Panel_ImpVariante.Controls.Add(Me.RadioButton_ImpConfig)
        Me.Panel_ImpVariante.Location = New System.Drawing.Point(10, 65)
        Me.Panel_ImpVariante.Name = "Panel_ImpVariante"
        Me.Panel_ImpVariante.Size = New System.Drawing.Size(400, 47)
        Me.Panel_ImpVariante.TabIndex = 121
        '
        'RadioButton_ImpStandard
        '
        Me.RadioButton_ImpStandard.AutoSize = True
        Me.RadioButton_ImpStandard.Checked = True
        Me.RadioButton_ImpStandard.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_ImpStandard.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton_ImpStandard.Name = "RadioButton_ImpStandard"
        Me.RadioButton_ImpStandard.Size = New System.Drawing.Size(298, 17)
        Me.RadioButton_ImpStandard.TabIndex = 0
        Me.RadioButton_ImpStandard.TabStop = True
        Me.RadioButton_ImpStandard.Text = "_Standard-Einstellungen für Stücklisten-Import verwenden"
        Me.RadioButton_ImpStandard.UseVisualStyleBackColor = True
        '
        'RadioButton_ImpConfig
        '
        Me.RadioButton_ImpConfig.AutoSize = True
        Me.RadioButton_ImpConfig.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_ImpConfig.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton_ImpConfig.Name = "RadioButton_ImpConfig"
        Me.RadioButton_ImpConfig.Size = New System.Drawing.Size(283, 17)
        Me.RadioButton_ImpConfig.TabIndex = 28
        Me.RadioButton_ImpConfig.Text = "_Import-Konfiguration für Stücklisten-Import verwenden"
        Me.RadioButton_ImpConfig.UseVisualStyleBackColor = True
        '
        'Label_ConfigInfo
        '
        Me.Label_ConfigInfo.AutoSize = True
        Me.Label_ConfigInfo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ConfigInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_ConfigInfo.Location = New System.Drawing.Point(10, 40)
        Me.Label_ConfigInfo.Name = "Label_ConfigInfo"
        Me.Label_ConfigInfo.Size = New System.Drawing.Size(367, 18)
        Me.Label_ConfigInfo.TabIndex = 119
        Me.Label_ConfigInfo.Text = "_Komfortabler Import mittels erweiterbarer Konfiguration"
        '
        'Label_ImportConfig
        '
        Me.Label_ImportConfig.AutoSize = True
        Me.Label_ImportConfig.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ImportConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_ImportConfig.Location = New System.Drawing.Point(10, 10)
        Me.Label_ImportConfig.Name = "Label_ImportConfig"
        Me.Label_ImportConfig.Size = New System.Drawing.Size(163, 19)
        Me.Label_ImportConfig.TabIndex = 42
        Me.Label_ImportConfig.Text = "_Import-Konfiguration"
        '
        'Form_SYSALIO_Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(1091, 816)
        Me.Controls.Add(Me.Panel_ImportConfig)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Import)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_Import"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_Import"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Import.ResumeLayout(False)
        Me.Panel_Import.PerformLayout()
        Me.Panel_Mat.ResumeLayout(False)
        Me.Panel_Mat.PerformLayout()
        Me.Panel_DecimalSeparator.ResumeLayout(False)
        Me.Panel_DecimalSeparator.PerformLayout()
        Me.Panel_RemoveQuotes.ResumeLayout(False)
        Me.PanelImport_ShowSaveDialog.ResumeLayout(False)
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
        Me.Panel_DeleteColumnHeader.ResumeLayout(False)
        Me.Panel_SortMode.ResumeLayout(False)
        Me.Panel_SortMode.PerformLayout()
        Me.Panel_Separator.ResumeLayout(False)
        Me.Panel_Separator.PerformLayout()
        Me.Panel_Length.ResumeLayout(False)
        Me.Panel_Length.PerformLayout()
        Me.Panel_HZ.ResumeLayout(False)
        Me.Panel_HZ.PerformLayout()
        Me.Panel_Benennung.ResumeLayout(False)
        Me.Panel_Benennung.PerformLayout()
        Me.Panel_ZNr.ResumeLayout(False)
        Me.Panel_ZNr.PerformLayout()
        Me.Panel_Stck.ResumeLayout(False)
        Me.Panel_Stck.PerformLayout()
        Me.Panel_Pos.ResumeLayout(False)
        Me.Panel_Pos.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_ImportConfig.ResumeLayout(False)
        Me.Panel_ImportConfig.PerformLayout()
        Me.Panel_ImportConfig2.ResumeLayout(False)
        Me.Panel_ImportConfig2.PerformLayout()
        CType(Me.PictureBox_Warning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_AutoExtend_Confirmation.ResumeLayout(False)
        Me.Panel_AutoExtend_Confirmation.PerformLayout()
        Me.Panel_Descr.ResumeLayout(False)
        Me.Panel_Descr.PerformLayout()
        Me.Panel_Config_AutoExtend.ResumeLayout(False)
        Me.Panel_Config_AutoExtend.PerformLayout()
        Me.Panel_ImpVariante.ResumeLayout(False)
        Me.Panel_ImpVariante.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
