Partial Class Form_SYSALIO_Profileditor_Pro
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_Profileditor_Pro))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Editor = New System.Windows.Forms.Panel()
        Me.Panel_ClampAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_ClampAdd_global = New System.Windows.Forms.PictureBox()
        Me.PictureBox_ClampAdd = New System.Windows.Forms.PictureBox()
        Me.ULabel_ClampAdd = New System.Windows.Forms.Label()
        Me.TextBox_ClampAdd = New System.Windows.Forms.TextBox()
        Me.Label_ClampAdd = New System.Windows.Forms.Label()
        Me.Button_Combo_Equate_LL = New System.Windows.Forms.Button()
        Me.Panel_Equate_LL = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_Option = New System.Windows.Forms.PictureBox()
        Me.Label_Equate_LL_Text = New System.Windows.Forms.Label()
        Me.Label_Equate_LL = New System.Windows.Forms.Label()
        Me.Label_Length_Available = New System.Windows.Forms.Label()
        Me.DataGridView_Info = New System.Windows.Forms.DataGridView()
        Me.Button_Combo_CurrencyBaseUnit = New System.Windows.Forms.Button()
        Me.Button_Combo_Unit_BasicPrice = New System.Windows.Forms.Button()
        Me.Button_EquateMass = New System.Windows.Forms.Button()
        Me.Panel_CurrencyUnit = New System.Windows.Forms.Panel()
        Me.Label_CurrencyUnit_Text = New System.Windows.Forms.Label()
        Me.Label_CurrencyUnit = New System.Windows.Forms.Label()
        Me.ComboBox_CurrencyBaseUnit = New System.Windows.Forms.ComboBox()
        Me.Panel_KGM = New System.Windows.Forms.Panel()
        Me.TextBox_KGM = New System.Windows.Forms.TextBox()
        Me.Label_KGM_Text = New System.Windows.Forms.Label()
        Me.ULabel_KGM = New System.Windows.Forms.Label()
        Me.Label_KGM = New System.Windows.Forms.Label()
        Me.Panel_HGW = New System.Windows.Forms.Panel()
        Me.ULabel_HGW = New System.Windows.Forms.Label()
        Me.TextBox_HGW = New System.Windows.Forms.TextBox()
        Me.Label_HGW = New System.Windows.Forms.Label()
        Me.Panel_Date = New System.Windows.Forms.Panel()
        Me.Label_Date_Text = New System.Windows.Forms.Label()
        Me.Label_Date = New System.Windows.Forms.Label()
        Me.Panel_Bem = New System.Windows.Forms.Panel()
        Me.TextBox_Bem = New System.Windows.Forms.TextBox()
        Me.Label_Bem = New System.Windows.Forms.Label()
        Me.Panel_BasicPrice = New System.Windows.Forms.Panel()
        Me.ULabel_BasicPrice = New System.Windows.Forms.Label()
        Me.TextBox_BasicPrice = New System.Windows.Forms.TextBox()
        Me.Label_BasicPrice = New System.Windows.Forms.Label()
        Me.Panel_Supplier = New System.Windows.Forms.Panel()
        Me.TextBox_Supplier = New System.Windows.Forms.TextBox()
        Me.Label_Supplier = New System.Windows.Forms.Label()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.ComboBox_Unit_BasicPrice = New System.Windows.Forms.ComboBox()
        Me.Panel_AuswahlInfo = New System.Windows.Forms.Panel()
        Me.Label_AuswahlInfo_Bottom = New System.Windows.Forms.Label()
        Me.Label_AdvancedInfo = New System.Windows.Forms.Label()
        Me.Panel_ArtikelNr = New System.Windows.Forms.Panel()
        Me.TextBox_ArtikelNr = New System.Windows.Forms.TextBox()
        Me.Label_ArtikelNr = New System.Windows.Forms.Label()
        Me.Panel_HZ = New System.Windows.Forms.Panel()
        Me.Label_HZ_Text = New System.Windows.Forms.Label()
        Me.Label_HZ = New System.Windows.Forms.Label()
        Me.Panel_LL = New System.Windows.Forms.Panel()
        Me.CheckBox_LL_10000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_8000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_4000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_5000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_18000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_15000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_User = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_12000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_6000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_3000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_1000 = New System.Windows.Forms.CheckBox()
        Me.Panel_LL_User = New System.Windows.Forms.Panel()
        Me.ULabel_LL_User = New System.Windows.Forms.Label()
        Me.TextBox_LL_User = New System.Windows.Forms.TextBox()
        Me.Label_LL_User = New System.Windows.Forms.Label()
        Me.Panel_LLmin = New System.Windows.Forms.Panel()
        Me.PictureBox_Info_LLmin = New System.Windows.Forms.PictureBox()
        Me.ULabel_LLmin = New System.Windows.Forms.Label()
        Me.TextBox_LLmin = New System.Windows.Forms.TextBox()
        Me.Label_LLmin = New System.Windows.Forms.Label()
        Me.Panel_CutAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_CutAdd_global = New System.Windows.Forms.PictureBox()
        Me.PictureBox_CutAdd = New System.Windows.Forms.PictureBox()
        Me.ULabel_CutAdd = New System.Windows.Forms.Label()
        Me.TextBox_CutAdd = New System.Windows.Forms.TextBox()
        Me.Label_CutAdd = New System.Windows.Forms.Label()
        Me.Panel_EndAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_EndAdd_global = New System.Windows.Forms.PictureBox()
        Me.PictureBox_EndAdd = New System.Windows.Forms.PictureBox()
        Me.ULabel_EndAdd = New System.Windows.Forms.Label()
        Me.TextBox_EndAdd = New System.Windows.Forms.TextBox()
        Me.Label_EndAdd = New System.Windows.Forms.Label()
        Me.ComboBox_Equate_LL = New System.Windows.Forms.ComboBox()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Label_SW = New System.Windows.Forms.Label()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Editor.SuspendLayout()
        Me.Panel_ClampAdd.SuspendLayout()
        CType(Me.PictureBox_ClampAdd_global, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ClampAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Equate_LL.SuspendLayout()
        CType(Me.PictureBox_Warning_Option, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_CurrencyUnit.SuspendLayout()
        Me.Panel_KGM.SuspendLayout()
        Me.Panel_HGW.SuspendLayout()
        Me.Panel_Date.SuspendLayout()
        Me.Panel_Bem.SuspendLayout()
        Me.Panel_BasicPrice.SuspendLayout()
        Me.Panel_Supplier.SuspendLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_AuswahlInfo.SuspendLayout()
        Me.Panel_ArtikelNr.SuspendLayout()
        Me.Panel_HZ.SuspendLayout()
        Me.Panel_LL.SuspendLayout()
        Me.Panel_LL_User.SuspendLayout()
        Me.Panel_LLmin.SuspendLayout()
        CType(Me.PictureBox_Info_LLmin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_CutAdd.SuspendLayout()
        CType(Me.PictureBox_CutAdd_global, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_CutAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_EndAdd.SuspendLayout()
        CType(Me.PictureBox_EndAdd_global, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_EndAdd, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel_Head.Size = New System.Drawing.Size(662, 38)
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
        Me.Label_Head.Size = New System.Drawing.Size(139, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_PROFIL-EDITOR"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.prop_steel_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Editor
        '
        Me.Panel_Editor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Editor.Controls.Add(Me.Panel_ClampAdd)
        Me.Panel_Editor.Controls.Add(Me.Button_Combo_Equate_LL)
        Me.Panel_Editor.Controls.Add(Me.Panel_Equate_LL)
        Me.Panel_Editor.Controls.Add(Me.Label_Length_Available)
        Me.Panel_Editor.Controls.Add(Me.DataGridView_Info)
        Me.Panel_Editor.Controls.Add(Me.Button_Combo_CurrencyBaseUnit)
        Me.Panel_Editor.Controls.Add(Me.Button_Combo_Unit_BasicPrice)
        Me.Panel_Editor.Controls.Add(Me.Button_EquateMass)
        Me.Panel_Editor.Controls.Add(Me.Panel_CurrencyUnit)
        Me.Panel_Editor.Controls.Add(Me.ComboBox_CurrencyBaseUnit)
        Me.Panel_Editor.Controls.Add(Me.Panel_KGM)
        Me.Panel_Editor.Controls.Add(Me.Panel_HGW)
        Me.Panel_Editor.Controls.Add(Me.Panel_Date)
        Me.Panel_Editor.Controls.Add(Me.Panel_Bem)
        Me.Panel_Editor.Controls.Add(Me.Panel_BasicPrice)
        Me.Panel_Editor.Controls.Add(Me.Panel_Supplier)
        Me.Panel_Editor.Controls.Add(Me.PictureBox_GFX)
        Me.Panel_Editor.Controls.Add(Me.ComboBox_Unit_BasicPrice)
        Me.Panel_Editor.Controls.Add(Me.Panel_AuswahlInfo)
        Me.Panel_Editor.Controls.Add(Me.Panel_ArtikelNr)
        Me.Panel_Editor.Controls.Add(Me.Panel_HZ)
        Me.Panel_Editor.Controls.Add(Me.Panel_LL)
        Me.Panel_Editor.Controls.Add(Me.Panel_LLmin)
        Me.Panel_Editor.Controls.Add(Me.Panel_CutAdd)
        Me.Panel_Editor.Controls.Add(Me.Panel_EndAdd)
        Me.Panel_Editor.Controls.Add(Me.ComboBox_Equate_LL)
        Me.Panel_Editor.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Editor.Name = "Panel_Editor"
        Me.Panel_Editor.Size = New System.Drawing.Size(660, 724)
        Me.Panel_Editor.TabIndex = 24
        '
        'Panel_ClampAdd
        '
        Me.Panel_ClampAdd.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ClampAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ClampAdd.Controls.Add(Me.PictureBox_ClampAdd_global)
        Me.Panel_ClampAdd.Controls.Add(Me.PictureBox_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.ULabel_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.TextBox_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.Label_ClampAdd)
        Me.Panel_ClampAdd.Location = New System.Drawing.Point(345, 383)
        Me.Panel_ClampAdd.Name = "Panel_ClampAdd"
        Me.Panel_ClampAdd.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ClampAdd.TabIndex = 112
        '
        'PictureBox_ClampAdd_global
        '
        Me.PictureBox_ClampAdd_global.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_ClampAdd_global.Image = My.Resources.Resources.global_value_16
        Me.PictureBox_ClampAdd_global.Location = New System.Drawing.Point(286, 3)
        Me.PictureBox_ClampAdd_global.Name = "PictureBox_ClampAdd_global"
        Me.PictureBox_ClampAdd_global.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_ClampAdd_global.TabIndex = 33
        Me.PictureBox_ClampAdd_global.TabStop = False
        '
        'PictureBox_ClampAdd
        '
        Me.PictureBox_ClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_ClampAdd.Image = My.Resources.Resources.clampadd_16
        Me.PictureBox_ClampAdd.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_ClampAdd.Name = "PictureBox_ClampAdd"
        Me.PictureBox_ClampAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_ClampAdd.TabIndex = 30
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
        Me.TextBox_ClampAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_ClampAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ClampAdd.Location = New System.Drawing.Point(175, 1)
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
        'Button_Combo_Equate_LL
        '
        Me.Button_Combo_Equate_LL.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Equate_LL.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Equate_LL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Equate_LL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Equate_LL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Equate_LL.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Equate_LL.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Equate_LL.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Equate_LL.Location = New System.Drawing.Point(630, 248)
        Me.Button_Combo_Equate_LL.Name = "Button_Combo_Equate_LL"
        Me.Button_Combo_Equate_LL.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Equate_LL.TabIndex = 110
        Me.Button_Combo_Equate_LL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Equate_LL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Equate_LL.UseVisualStyleBackColor = False
        '
        'Panel_Equate_LL
        '
        Me.Panel_Equate_LL.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Equate_LL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Equate_LL.Controls.Add(Me.PictureBox_Warning_Option)
        Me.Panel_Equate_LL.Controls.Add(Me.Label_Equate_LL_Text)
        Me.Panel_Equate_LL.Controls.Add(Me.Label_Equate_LL)
        Me.Panel_Equate_LL.Location = New System.Drawing.Point(10, 248)
        Me.Panel_Equate_LL.Name = "Panel_Equate_LL"
        Me.Panel_Equate_LL.Size = New System.Drawing.Size(621, 22)
        Me.Panel_Equate_LL.TabIndex = 109
        '
        'PictureBox_Warning_Option
        '
        Me.PictureBox_Warning_Option.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Warning_Option.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_Option.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox_Warning_Option.Name = "PictureBox_Warning_Option"
        Me.PictureBox_Warning_Option.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_Option.TabIndex = 55
        Me.PictureBox_Warning_Option.TabStop = False
        '
        'Label_Equate_LL_Text
        '
        Me.Label_Equate_LL_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Equate_LL_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Equate_LL_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Equate_LL_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Equate_LL_Text.Location = New System.Drawing.Point(104, 0)
        Me.Label_Equate_LL_Text.Name = "Label_Equate_LL_Text"
        Me.Label_Equate_LL_Text.Size = New System.Drawing.Size(517, 22)
        Me.Label_Equate_LL_Text.TabIndex = 54
        Me.Label_Equate_LL_Text.Text = "_Lieferlängen nur für diese Baugröße mit dem aktuellen Werkstoff anpassen"
        Me.Label_Equate_LL_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Equate_LL
        '
        Me.Label_Equate_LL.BackColor = System.Drawing.Color.Transparent
        Me.Label_Equate_LL.ForeColor = System.Drawing.Color.Black
        Me.Label_Equate_LL.Location = New System.Drawing.Point(5, 2)
        Me.Label_Equate_LL.Name = "Label_Equate_LL"
        Me.Label_Equate_LL.Size = New System.Drawing.Size(99, 18)
        Me.Label_Equate_LL.TabIndex = 0
        Me.Label_Equate_LL.Text = "_Optionen:"
        Me.Label_Equate_LL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Length_Available
        '
        Me.Label_Length_Available.AutoSize = True
        Me.Label_Length_Available.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Length_Available.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Length_Available.Location = New System.Drawing.Point(10, 70)
        Me.Label_Length_Available.Name = "Label_Length_Available"
        Me.Label_Length_Available.Size = New System.Drawing.Size(165, 18)
        Me.Label_Length_Available.TabIndex = 107
        Me.Label_Length_Available.Text = "_Verfügbare Lieferlängen"
        '
        'DataGridView_Info
        '
        Me.DataGridView_Info.AllowUserToAddRows = False
        Me.DataGridView_Info.AllowUserToDeleteRows = False
        Me.DataGridView_Info.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Info.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_Info.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.DataGridView_Info.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridView_Info.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Info.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_Info.ColumnHeadersHeight = 32
        Me.DataGridView_Info.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Info.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_Info.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Info.EnableHeadersVisualStyles = False
        Me.DataGridView_Info.GridColor = System.Drawing.Color.White
        Me.DataGridView_Info.Location = New System.Drawing.Point(10, 440)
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
        Me.DataGridView_Info.Size = New System.Drawing.Size(640, 274)
        Me.DataGridView_Info.TabIndex = 74
        Me.DataGridView_Info.TabStop = False
        '
        'Button_Combo_CurrencyBaseUnit
        '
        Me.Button_Combo_CurrencyBaseUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_CurrencyBaseUnit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_CurrencyBaseUnit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_CurrencyBaseUnit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_CurrencyBaseUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_CurrencyBaseUnit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_CurrencyBaseUnit.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_CurrencyBaseUnit.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_CurrencyBaseUnit.Location = New System.Drawing.Point(315, 408)
        Me.Button_Combo_CurrencyBaseUnit.Name = "Button_Combo_CurrencyBaseUnit"
        Me.Button_Combo_CurrencyBaseUnit.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_CurrencyBaseUnit.TabIndex = 73
        Me.Button_Combo_CurrencyBaseUnit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_CurrencyBaseUnit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_CurrencyBaseUnit.UseVisualStyleBackColor = False
        '
        'Button_Combo_Unit_BasicPrice
        '
        Me.Button_Combo_Unit_BasicPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_BasicPrice.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_BasicPrice.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_BasicPrice.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_BasicPrice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_BasicPrice.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_BasicPrice.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_BasicPrice.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_BasicPrice.Location = New System.Drawing.Point(315, 333)
        Me.Button_Combo_Unit_BasicPrice.Name = "Button_Combo_Unit_BasicPrice"
        Me.Button_Combo_Unit_BasicPrice.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_BasicPrice.TabIndex = 72
        Me.Button_Combo_Unit_BasicPrice.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_BasicPrice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_BasicPrice.UseVisualStyleBackColor = False
        '
        'Button_EquateMass
        '
        Me.Button_EquateMass.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_EquateMass.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_EquateMass.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_EquateMass.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_EquateMass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_EquateMass.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_EquateMass.Image = My.Resources.Resources.equate_16x44
        Me.Button_EquateMass.Location = New System.Drawing.Point(315, 358)
        Me.Button_EquateMass.Name = "Button_EquateMass"
        Me.Button_EquateMass.Size = New System.Drawing.Size(20, 47)
        Me.Button_EquateMass.TabIndex = 71
        Me.Button_EquateMass.TabStop = False
        Me.Button_EquateMass.UseVisualStyleBackColor = False
        '
        'Panel_CurrencyUnit
        '
        Me.Panel_CurrencyUnit.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_CurrencyUnit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_CurrencyUnit.Controls.Add(Me.Label_CurrencyUnit_Text)
        Me.Panel_CurrencyUnit.Controls.Add(Me.Label_CurrencyUnit)
        Me.Panel_CurrencyUnit.Location = New System.Drawing.Point(10, 408)
        Me.Panel_CurrencyUnit.Name = "Panel_CurrencyUnit"
        Me.Panel_CurrencyUnit.Size = New System.Drawing.Size(305, 22)
        Me.Panel_CurrencyUnit.TabIndex = 68
        '
        'Label_CurrencyUnit_Text
        '
        Me.Label_CurrencyUnit_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_CurrencyUnit_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_CurrencyUnit_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_CurrencyUnit_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_CurrencyUnit_Text.Location = New System.Drawing.Point(104, 0)
        Me.Label_CurrencyUnit_Text.Name = "Label_CurrencyUnit_Text"
        Me.Label_CurrencyUnit_Text.Size = New System.Drawing.Size(201, 22)
        Me.Label_CurrencyUnit_Text.TabIndex = 54
        Me.Label_CurrencyUnit_Text.Text = "0"
        Me.Label_CurrencyUnit_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_CurrencyUnit
        '
        Me.Label_CurrencyUnit.BackColor = System.Drawing.Color.Transparent
        Me.Label_CurrencyUnit.ForeColor = System.Drawing.Color.Black
        Me.Label_CurrencyUnit.Location = New System.Drawing.Point(5, 2)
        Me.Label_CurrencyUnit.Name = "Label_CurrencyUnit"
        Me.Label_CurrencyUnit.Size = New System.Drawing.Size(99, 18)
        Me.Label_CurrencyUnit.TabIndex = 0
        Me.Label_CurrencyUnit.Text = "_Währungseinheit:"
        Me.Label_CurrencyUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_CurrencyBaseUnit
        '
        Me.ComboBox_CurrencyBaseUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_CurrencyBaseUnit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_CurrencyBaseUnit.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_CurrencyBaseUnit.FormattingEnabled = True
        Me.ComboBox_CurrencyBaseUnit.Location = New System.Drawing.Point(116, 408)
        Me.ComboBox_CurrencyBaseUnit.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_CurrencyBaseUnit.Name = "ComboBox_CurrencyBaseUnit"
        Me.ComboBox_CurrencyBaseUnit.Size = New System.Drawing.Size(219, 21)
        Me.ComboBox_CurrencyBaseUnit.TabIndex = 69
        '
        'Panel_KGM
        '
        Me.Panel_KGM.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_KGM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_KGM.Controls.Add(Me.TextBox_KGM)
        Me.Panel_KGM.Controls.Add(Me.Label_KGM_Text)
        Me.Panel_KGM.Controls.Add(Me.ULabel_KGM)
        Me.Panel_KGM.Controls.Add(Me.Label_KGM)
        Me.Panel_KGM.Location = New System.Drawing.Point(10, 358)
        Me.Panel_KGM.Name = "Panel_KGM"
        Me.Panel_KGM.Size = New System.Drawing.Size(305, 22)
        Me.Panel_KGM.TabIndex = 66
        '
        'TextBox_KGM
        '
        Me.TextBox_KGM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_KGM.ForeColor = System.Drawing.Color.Black
        Me.TextBox_KGM.Location = New System.Drawing.Point(155, 1)
        Me.TextBox_KGM.MaxLength = 255
        Me.TextBox_KGM.Name = "TextBox_KGM"
        Me.TextBox_KGM.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_KGM.TabIndex = 55
        Me.TextBox_KGM.Text = "0"
        Me.TextBox_KGM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_KGM.WordWrap = False
        '
        'Label_KGM_Text
        '
        Me.Label_KGM_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_KGM_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_KGM_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_KGM_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_KGM_Text.Location = New System.Drawing.Point(153, 0)
        Me.Label_KGM_Text.Name = "Label_KGM_Text"
        Me.Label_KGM_Text.Size = New System.Drawing.Size(97, 22)
        Me.Label_KGM_Text.TabIndex = 54
        Me.Label_KGM_Text.Text = "0"
        Me.Label_KGM_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_KGM
        '
        Me.ULabel_KGM.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_KGM.ForeColor = System.Drawing.Color.Black
        Me.ULabel_KGM.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_KGM.Name = "ULabel_KGM"
        Me.ULabel_KGM.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_KGM.TabIndex = 2
        Me.ULabel_KGM.Text = "kg/m"
        Me.ULabel_KGM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_KGM
        '
        Me.Label_KGM.BackColor = System.Drawing.Color.Transparent
        Me.Label_KGM.ForeColor = System.Drawing.Color.Black
        Me.Label_KGM.Location = New System.Drawing.Point(5, 2)
        Me.Label_KGM.Name = "Label_KGM"
        Me.Label_KGM.Size = New System.Drawing.Size(150, 18)
        Me.Label_KGM.TabIndex = 0
        Me.Label_KGM.Text = "_Längenbezogene Masse:"
        Me.Label_KGM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_HGW
        '
        Me.Panel_HGW.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_HGW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_HGW.Controls.Add(Me.ULabel_HGW)
        Me.Panel_HGW.Controls.Add(Me.TextBox_HGW)
        Me.Panel_HGW.Controls.Add(Me.Label_HGW)
        Me.Panel_HGW.Location = New System.Drawing.Point(10, 383)
        Me.Panel_HGW.Name = "Panel_HGW"
        Me.Panel_HGW.Size = New System.Drawing.Size(305, 22)
        Me.Panel_HGW.TabIndex = 65
        '
        'ULabel_HGW
        '
        Me.ULabel_HGW.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_HGW.ForeColor = System.Drawing.Color.Black
        Me.ULabel_HGW.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_HGW.Name = "ULabel_HGW"
        Me.ULabel_HGW.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_HGW.TabIndex = 2
        Me.ULabel_HGW.Text = "kg/m"
        Me.ULabel_HGW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_HGW
        '
        Me.TextBox_HGW.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_HGW.ForeColor = System.Drawing.Color.Black
        Me.TextBox_HGW.Location = New System.Drawing.Point(155, 1)
        Me.TextBox_HGW.MaxLength = 255
        Me.TextBox_HGW.Name = "TextBox_HGW"
        Me.TextBox_HGW.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_HGW.TabIndex = 5
        Me.TextBox_HGW.Text = "0"
        Me.TextBox_HGW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_HGW.WordWrap = False
        '
        'Label_HGW
        '
        Me.Label_HGW.BackColor = System.Drawing.Color.Transparent
        Me.Label_HGW.ForeColor = System.Drawing.Color.Black
        Me.Label_HGW.Location = New System.Drawing.Point(5, 2)
        Me.Label_HGW.Name = "Label_HGW"
        Me.Label_HGW.Size = New System.Drawing.Size(150, 18)
        Me.Label_HGW.TabIndex = 0
        Me.Label_HGW.Text = "_Handelsgewicht:"
        Me.Label_HGW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Date
        '
        Me.Panel_Date.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Date.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Date.Controls.Add(Me.Label_Date_Text)
        Me.Panel_Date.Controls.Add(Me.Label_Date)
        Me.Panel_Date.Location = New System.Drawing.Point(452, 283)
        Me.Panel_Date.Name = "Panel_Date"
        Me.Panel_Date.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Date.TabIndex = 64
        '
        'Label_Date_Text
        '
        Me.Label_Date_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Date_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Date_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Date_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Date_Text.Location = New System.Drawing.Point(106, 0)
        Me.Label_Date_Text.Name = "Label_Date_Text"
        Me.Label_Date_Text.Size = New System.Drawing.Size(90, 22)
        Me.Label_Date_Text.TabIndex = 53
        Me.Label_Date_Text.Text = "88.88.8888"
        Me.Label_Date_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Date
        '
        Me.Label_Date.BackColor = System.Drawing.Color.Transparent
        Me.Label_Date.ForeColor = System.Drawing.Color.Black
        Me.Label_Date.Location = New System.Drawing.Point(5, 2)
        Me.Label_Date.Name = "Label_Date"
        Me.Label_Date.Size = New System.Drawing.Size(103, 18)
        Me.Label_Date.TabIndex = 0
        Me.Label_Date.Text = "_Änderungsdatum:"
        Me.Label_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bem
        '
        Me.Panel_Bem.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bem.Controls.Add(Me.TextBox_Bem)
        Me.Panel_Bem.Controls.Add(Me.Label_Bem)
        Me.Panel_Bem.Location = New System.Drawing.Point(345, 408)
        Me.Panel_Bem.Name = "Panel_Bem"
        Me.Panel_Bem.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Bem.TabIndex = 63
        '
        'TextBox_Bem
        '
        Me.TextBox_Bem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Bem.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bem.Location = New System.Drawing.Point(104, 1)
        Me.TextBox_Bem.MaxLength = 255
        Me.TextBox_Bem.Name = "TextBox_Bem"
        Me.TextBox_Bem.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_Bem.TabIndex = 1
        Me.TextBox_Bem.Text = "10"
        Me.TextBox_Bem.WordWrap = False
        '
        'Label_Bem
        '
        Me.Label_Bem.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bem.ForeColor = System.Drawing.Color.Black
        Me.Label_Bem.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bem.Name = "Label_Bem"
        Me.Label_Bem.Size = New System.Drawing.Size(99, 18)
        Me.Label_Bem.TabIndex = 0
        Me.Label_Bem.Text = "_Bemerkungen:"
        Me.Label_Bem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_BasicPrice
        '
        Me.Panel_BasicPrice.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_BasicPrice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_BasicPrice.Controls.Add(Me.ULabel_BasicPrice)
        Me.Panel_BasicPrice.Controls.Add(Me.TextBox_BasicPrice)
        Me.Panel_BasicPrice.Controls.Add(Me.Label_BasicPrice)
        Me.Panel_BasicPrice.Location = New System.Drawing.Point(10, 333)
        Me.Panel_BasicPrice.Name = "Panel_BasicPrice"
        Me.Panel_BasicPrice.Size = New System.Drawing.Size(305, 22)
        Me.Panel_BasicPrice.TabIndex = 62
        '
        'ULabel_BasicPrice
        '
        Me.ULabel_BasicPrice.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_BasicPrice.ForeColor = System.Drawing.Color.Black
        Me.ULabel_BasicPrice.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_BasicPrice.Name = "ULabel_BasicPrice"
        Me.ULabel_BasicPrice.Size = New System.Drawing.Size(50, 18)
        Me.ULabel_BasicPrice.TabIndex = 2
        Me.ULabel_BasicPrice.Text = "sfr/Stck."
        Me.ULabel_BasicPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_BasicPrice
        '
        Me.TextBox_BasicPrice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_BasicPrice.ForeColor = System.Drawing.Color.Black
        Me.TextBox_BasicPrice.Location = New System.Drawing.Point(155, 1)
        Me.TextBox_BasicPrice.MaxLength = 255
        Me.TextBox_BasicPrice.Name = "TextBox_BasicPrice"
        Me.TextBox_BasicPrice.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_BasicPrice.TabIndex = 2
        Me.TextBox_BasicPrice.Text = "0"
        Me.TextBox_BasicPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_BasicPrice.WordWrap = False
        '
        'Label_BasicPrice
        '
        Me.Label_BasicPrice.BackColor = System.Drawing.Color.Transparent
        Me.Label_BasicPrice.ForeColor = System.Drawing.Color.Black
        Me.Label_BasicPrice.Location = New System.Drawing.Point(5, 2)
        Me.Label_BasicPrice.Name = "Label_BasicPrice"
        Me.Label_BasicPrice.Size = New System.Drawing.Size(150, 18)
        Me.Label_BasicPrice.TabIndex = 0
        Me.Label_BasicPrice.Text = "_Grundpreis:"
        Me.Label_BasicPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Supplier
        '
        Me.Panel_Supplier.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Supplier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Supplier.Controls.Add(Me.TextBox_Supplier)
        Me.Panel_Supplier.Controls.Add(Me.Label_Supplier)
        Me.Panel_Supplier.Location = New System.Drawing.Point(10, 283)
        Me.Panel_Supplier.Name = "Panel_Supplier"
        Me.Panel_Supplier.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Supplier.TabIndex = 41
        '
        'TextBox_Supplier
        '
        Me.TextBox_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Supplier.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Supplier.Location = New System.Drawing.Point(104, 1)
        Me.TextBox_Supplier.MaxLength = 255
        Me.TextBox_Supplier.Name = "TextBox_Supplier"
        Me.TextBox_Supplier.Size = New System.Drawing.Size(295, 20)
        Me.TextBox_Supplier.TabIndex = 5
        Me.TextBox_Supplier.Text = "0"
        Me.TextBox_Supplier.WordWrap = False
        '
        'Label_Supplier
        '
        Me.Label_Supplier.BackColor = System.Drawing.Color.Transparent
        Me.Label_Supplier.ForeColor = System.Drawing.Color.Black
        Me.Label_Supplier.Location = New System.Drawing.Point(5, 2)
        Me.Label_Supplier.Name = "Label_Supplier"
        Me.Label_Supplier.Size = New System.Drawing.Size(99, 18)
        Me.Label_Supplier.TabIndex = 0
        Me.Label_Supplier.Text = "_Lieferant:"
        Me.Label_Supplier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox_GFX
        '
        Me.PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PictureBox_GFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_GFX.Location = New System.Drawing.Point(452, 40)
        Me.PictureBox_GFX.Name = "PictureBox_GFX"
        Me.PictureBox_GFX.Padding = New System.Windows.Forms.Padding(1)
        Me.PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.PictureBox_GFX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_GFX.TabIndex = 40
        Me.PictureBox_GFX.TabStop = False
        '
        'ComboBox_Unit_BasicPrice
        '
        Me.ComboBox_Unit_BasicPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_BasicPrice.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_BasicPrice.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_BasicPrice.FormattingEnabled = True
        Me.ComboBox_Unit_BasicPrice.Location = New System.Drawing.Point(260, 333)
        Me.ComboBox_Unit_BasicPrice.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_BasicPrice.Name = "ComboBox_Unit_BasicPrice"
        Me.ComboBox_Unit_BasicPrice.Size = New System.Drawing.Size(75, 21)
        Me.ComboBox_Unit_BasicPrice.TabIndex = 61
        '
        'Panel_AuswahlInfo
        '
        Me.Panel_AuswahlInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_AuswahlInfo.Controls.Add(Me.Label_AuswahlInfo_Bottom)
        Me.Panel_AuswahlInfo.Controls.Add(Me.Label_AdvancedInfo)
        Me.Panel_AuswahlInfo.Location = New System.Drawing.Point(10, 10)
        Me.Panel_AuswahlInfo.Name = "Panel_AuswahlInfo"
        Me.Panel_AuswahlInfo.Size = New System.Drawing.Size(640, 24)
        Me.Panel_AuswahlInfo.TabIndex = 39
        '
        'Label_AuswahlInfo_Bottom
        '
        Me.Label_AuswahlInfo_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_AuswahlInfo_Bottom.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AuswahlInfo_Bottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_AuswahlInfo_Bottom.Location = New System.Drawing.Point(0, 22)
        Me.Label_AuswahlInfo_Bottom.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_AuswahlInfo_Bottom.Name = "Label_AuswahlInfo_Bottom"
        Me.Label_AuswahlInfo_Bottom.Size = New System.Drawing.Size(640, 2)
        Me.Label_AuswahlInfo_Bottom.TabIndex = 19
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
        Me.Label_AdvancedInfo.Size = New System.Drawing.Size(630, 16)
        Me.Label_AdvancedInfo.TabIndex = 2
        Me.Label_AdvancedInfo.Text = "_Warmgewalzter gleichschenkliger rundkantiger Winkelstahl nach DIN EN 10056-1 (D" &
    "IN 1028, etc.)"
        Me.Label_AdvancedInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_ArtikelNr
        '
        Me.Panel_ArtikelNr.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ArtikelNr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ArtikelNr.Controls.Add(Me.TextBox_ArtikelNr)
        Me.Panel_ArtikelNr.Controls.Add(Me.Label_ArtikelNr)
        Me.Panel_ArtikelNr.Location = New System.Drawing.Point(10, 308)
        Me.Panel_ArtikelNr.Name = "Panel_ArtikelNr"
        Me.Panel_ArtikelNr.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ArtikelNr.TabIndex = 38
        '
        'TextBox_ArtikelNr
        '
        Me.TextBox_ArtikelNr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_ArtikelNr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ArtikelNr.Location = New System.Drawing.Point(104, 1)
        Me.TextBox_ArtikelNr.MaxLength = 255
        Me.TextBox_ArtikelNr.Name = "TextBox_ArtikelNr"
        Me.TextBox_ArtikelNr.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_ArtikelNr.TabIndex = 5
        Me.TextBox_ArtikelNr.Text = "0"
        Me.TextBox_ArtikelNr.WordWrap = False
        '
        'Label_ArtikelNr
        '
        Me.Label_ArtikelNr.BackColor = System.Drawing.Color.Transparent
        Me.Label_ArtikelNr.ForeColor = System.Drawing.Color.Black
        Me.Label_ArtikelNr.Location = New System.Drawing.Point(5, 2)
        Me.Label_ArtikelNr.Name = "Label_ArtikelNr"
        Me.Label_ArtikelNr.Size = New System.Drawing.Size(99, 18)
        Me.Label_ArtikelNr.TabIndex = 0
        Me.Label_ArtikelNr.Text = "_Artikel-Nr.:"
        Me.Label_ArtikelNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_HZ
        '
        Me.Panel_HZ.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_HZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_HZ.Controls.Add(Me.Label_HZ_Text)
        Me.Panel_HZ.Controls.Add(Me.Label_HZ)
        Me.Panel_HZ.Location = New System.Drawing.Point(10, 40)
        Me.Panel_HZ.Name = "Panel_HZ"
        Me.Panel_HZ.Size = New System.Drawing.Size(400, 22)
        Me.Panel_HZ.TabIndex = 37
        '
        'Label_HZ_Text
        '
        Me.Label_HZ_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_HZ_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_HZ_Text.Location = New System.Drawing.Point(102, 0)
        Me.Label_HZ_Text.Name = "Label_HZ_Text"
        Me.Label_HZ_Text.Size = New System.Drawing.Size(296, 22)
        Me.Label_HZ_Text.TabIndex = 53
        Me.Label_HZ_Text.Text = "---"
        Me.Label_HZ_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_HZ
        '
        Me.Label_HZ.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ.Location = New System.Drawing.Point(5, 2)
        Me.Label_HZ.Name = "Label_HZ"
        Me.Label_HZ.Size = New System.Drawing.Size(99, 18)
        Me.Label_HZ.TabIndex = 0
        Me.Label_HZ.Text = "_Halbzeug:"
        Me.Label_HZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_LL
        '
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_10000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_8000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_4000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_5000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_18000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_15000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_User)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_12000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_6000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_3000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_2000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_1000)
        Me.Panel_LL.Controls.Add(Me.Panel_LL_User)
        Me.Panel_LL.Location = New System.Drawing.Point(10, 90)
        Me.Panel_LL.Name = "Panel_LL"
        Me.Panel_LL.Size = New System.Drawing.Size(400, 155)
        Me.Panel_LL.TabIndex = 36
        '
        'CheckBox_LL_10000
        '
        Me.CheckBox_LL_10000.AutoSize = True
        Me.CheckBox_LL_10000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_10000.Location = New System.Drawing.Point(209, 25)
        Me.CheckBox_LL_10000.Name = "CheckBox_LL_10000"
        Me.CheckBox_LL_10000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_10000.TabIndex = 44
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
        Me.CheckBox_LL_8000.TabIndex = 43
        Me.CheckBox_LL_8000.Text = "_Lieferlänge 8.000 mm / 8 m"
        Me.CheckBox_LL_8000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_4000
        '
        Me.CheckBox_LL_4000.AutoSize = True
        Me.CheckBox_LL_4000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_4000.Location = New System.Drawing.Point(6, 65)
        Me.CheckBox_LL_4000.Name = "CheckBox_LL_4000"
        Me.CheckBox_LL_4000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_4000.TabIndex = 42
        Me.CheckBox_LL_4000.Text = "_Lieferlänge 4.000 mm / 4 m"
        Me.CheckBox_LL_4000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_5000
        '
        Me.CheckBox_LL_5000.AutoSize = True
        Me.CheckBox_LL_5000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_5000.Location = New System.Drawing.Point(6, 85)
        Me.CheckBox_LL_5000.Name = "CheckBox_LL_5000"
        Me.CheckBox_LL_5000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_5000.TabIndex = 41
        Me.CheckBox_LL_5000.Text = "_Lieferlänge 5.000 mm / 5 m"
        Me.CheckBox_LL_5000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_18000
        '
        Me.CheckBox_LL_18000.AutoSize = True
        Me.CheckBox_LL_18000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_18000.Location = New System.Drawing.Point(209, 85)
        Me.CheckBox_LL_18000.Name = "CheckBox_LL_18000"
        Me.CheckBox_LL_18000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_18000.TabIndex = 40
        Me.CheckBox_LL_18000.Text = "_Lieferlänge 18.000 mm / 18 m"
        Me.CheckBox_LL_18000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_15000
        '
        Me.CheckBox_LL_15000.AutoSize = True
        Me.CheckBox_LL_15000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_15000.Location = New System.Drawing.Point(209, 65)
        Me.CheckBox_LL_15000.Name = "CheckBox_LL_15000"
        Me.CheckBox_LL_15000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_15000.TabIndex = 39
        Me.CheckBox_LL_15000.Text = "_Lieferlänge 15.000 mm / 15 m"
        Me.CheckBox_LL_15000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_User
        '
        Me.CheckBox_LL_User.AutoSize = True
        Me.CheckBox_LL_User.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_User.Location = New System.Drawing.Point(6, 130)
        Me.CheckBox_LL_User.Name = "CheckBox_LL_User"
        Me.CheckBox_LL_User.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_LL_User.TabIndex = 38
        Me.CheckBox_LL_User.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_12000
        '
        Me.CheckBox_LL_12000.AutoSize = True
        Me.CheckBox_LL_12000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_12000.Location = New System.Drawing.Point(209, 45)
        Me.CheckBox_LL_12000.Name = "CheckBox_LL_12000"
        Me.CheckBox_LL_12000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_12000.TabIndex = 37
        Me.CheckBox_LL_12000.Text = "_Lieferlänge 12.000 mm / 12 m"
        Me.CheckBox_LL_12000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_6000
        '
        Me.CheckBox_LL_6000.AutoSize = True
        Me.CheckBox_LL_6000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_6000.Location = New System.Drawing.Point(6, 105)
        Me.CheckBox_LL_6000.Name = "CheckBox_LL_6000"
        Me.CheckBox_LL_6000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_6000.TabIndex = 36
        Me.CheckBox_LL_6000.Text = "_Lieferlänge 6.000 mm / 6 m"
        Me.CheckBox_LL_6000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_3000
        '
        Me.CheckBox_LL_3000.AutoSize = True
        Me.CheckBox_LL_3000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_3000.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox_LL_3000.Name = "CheckBox_LL_3000"
        Me.CheckBox_LL_3000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_3000.TabIndex = 35
        Me.CheckBox_LL_3000.Text = "_Lieferlänge 3.000 mm / 3 m"
        Me.CheckBox_LL_3000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_2000
        '
        Me.CheckBox_LL_2000.AutoSize = True
        Me.CheckBox_LL_2000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_2000.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox_LL_2000.Name = "CheckBox_LL_2000"
        Me.CheckBox_LL_2000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_2000.TabIndex = 34
        Me.CheckBox_LL_2000.Text = "_Lieferlänge 2.000 mm / 2 m"
        Me.CheckBox_LL_2000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_1000
        '
        Me.CheckBox_LL_1000.AutoSize = True
        Me.CheckBox_LL_1000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_1000.Location = New System.Drawing.Point(6, 5)
        Me.CheckBox_LL_1000.Name = "CheckBox_LL_1000"
        Me.CheckBox_LL_1000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_1000.TabIndex = 33
        Me.CheckBox_LL_1000.Text = "_Lieferlänge 1.000 mm / 1 m"
        Me.CheckBox_LL_1000.UseVisualStyleBackColor = True
        '
        'Panel_LL_User
        '
        Me.Panel_LL_User.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_LL_User.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_LL_User.Controls.Add(Me.ULabel_LL_User)
        Me.Panel_LL_User.Controls.Add(Me.TextBox_LL_User)
        Me.Panel_LL_User.Controls.Add(Me.Label_LL_User)
        Me.Panel_LL_User.Location = New System.Drawing.Point(26, 125)
        Me.Panel_LL_User.Name = "Panel_LL_User"
        Me.Panel_LL_User.Size = New System.Drawing.Size(281, 22)
        Me.Panel_LL_User.TabIndex = 31
        '
        'ULabel_LL_User
        '
        Me.ULabel_LL_User.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_LL_User.ForeColor = System.Drawing.Color.Black
        Me.ULabel_LL_User.Location = New System.Drawing.Point(226, 2)
        Me.ULabel_LL_User.Name = "ULabel_LL_User"
        Me.ULabel_LL_User.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_LL_User.TabIndex = 2
        Me.ULabel_LL_User.Text = "mm"
        Me.ULabel_LL_User.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_LL_User
        '
        Me.TextBox_LL_User.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_LL_User.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LL_User.Location = New System.Drawing.Point(131, 1)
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
        Me.Label_LL_User.Location = New System.Drawing.Point(5, 2)
        Me.Label_LL_User.Name = "Label_LL_User"
        Me.Label_LL_User.Size = New System.Drawing.Size(126, 18)
        Me.Label_LL_User.TabIndex = 0
        Me.Label_LL_User.Text = "_Benutzerdef. Lieferl.:"
        Me.Label_LL_User.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_LLmin
        '
        Me.Panel_LLmin.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_LLmin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_LLmin.Controls.Add(Me.PictureBox_Info_LLmin)
        Me.Panel_LLmin.Controls.Add(Me.ULabel_LLmin)
        Me.Panel_LLmin.Controls.Add(Me.TextBox_LLmin)
        Me.Panel_LLmin.Controls.Add(Me.Label_LLmin)
        Me.Panel_LLmin.Location = New System.Drawing.Point(345, 308)
        Me.Panel_LLmin.Name = "Panel_LLmin"
        Me.Panel_LLmin.Size = New System.Drawing.Size(305, 22)
        Me.Panel_LLmin.TabIndex = 30
        '
        'PictureBox_Info_LLmin
        '
        Me.PictureBox_Info_LLmin.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Info_LLmin.Image = My.Resources.Resources.info_16
        Me.PictureBox_Info_LLmin.Location = New System.Drawing.Point(286, 3)
        Me.PictureBox_Info_LLmin.Name = "PictureBox_Info_LLmin"
        Me.PictureBox_Info_LLmin.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Info_LLmin.TabIndex = 32
        Me.PictureBox_Info_LLmin.TabStop = False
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
        Me.TextBox_LLmin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_LLmin.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LLmin.Location = New System.Drawing.Point(155, 1)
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
        Me.Panel_CutAdd.Controls.Add(Me.PictureBox_CutAdd_global)
        Me.Panel_CutAdd.Controls.Add(Me.PictureBox_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.ULabel_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.TextBox_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.Label_CutAdd)
        Me.Panel_CutAdd.Location = New System.Drawing.Point(345, 333)
        Me.Panel_CutAdd.Name = "Panel_CutAdd"
        Me.Panel_CutAdd.Size = New System.Drawing.Size(305, 22)
        Me.Panel_CutAdd.TabIndex = 31
        '
        'PictureBox_CutAdd_global
        '
        Me.PictureBox_CutAdd_global.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_CutAdd_global.Image = My.Resources.Resources.global_value_16
        Me.PictureBox_CutAdd_global.Location = New System.Drawing.Point(286, 3)
        Me.PictureBox_CutAdd_global.Name = "PictureBox_CutAdd_global"
        Me.PictureBox_CutAdd_global.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_CutAdd_global.TabIndex = 32
        Me.PictureBox_CutAdd_global.TabStop = False
        '
        'PictureBox_CutAdd
        '
        Me.PictureBox_CutAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_CutAdd.Image = My.Resources.Resources.cutadd_16
        Me.PictureBox_CutAdd.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_CutAdd.Name = "PictureBox_CutAdd"
        Me.PictureBox_CutAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_CutAdd.TabIndex = 31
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
        Me.TextBox_CutAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_CutAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBox_CutAdd.Location = New System.Drawing.Point(175, 1)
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
        Me.Panel_EndAdd.Controls.Add(Me.PictureBox_EndAdd_global)
        Me.Panel_EndAdd.Controls.Add(Me.PictureBox_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.ULabel_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.TextBox_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.Label_EndAdd)
        Me.Panel_EndAdd.Location = New System.Drawing.Point(345, 358)
        Me.Panel_EndAdd.Name = "Panel_EndAdd"
        Me.Panel_EndAdd.Size = New System.Drawing.Size(305, 22)
        Me.Panel_EndAdd.TabIndex = 33
        '
        'PictureBox_EndAdd_global
        '
        Me.PictureBox_EndAdd_global.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_EndAdd_global.Image = My.Resources.Resources.global_value_16
        Me.PictureBox_EndAdd_global.Location = New System.Drawing.Point(286, 3)
        Me.PictureBox_EndAdd_global.Name = "PictureBox_EndAdd_global"
        Me.PictureBox_EndAdd_global.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EndAdd_global.TabIndex = 33
        Me.PictureBox_EndAdd_global.TabStop = False
        '
        'PictureBox_EndAdd
        '
        Me.PictureBox_EndAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_EndAdd.Image = My.Resources.Resources.endadd_16
        Me.PictureBox_EndAdd.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_EndAdd.Name = "PictureBox_EndAdd"
        Me.PictureBox_EndAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EndAdd.TabIndex = 30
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
        Me.TextBox_EndAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_EndAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBox_EndAdd.Location = New System.Drawing.Point(175, 1)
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
        'ComboBox_Equate_LL
        '
        Me.ComboBox_Equate_LL.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Equate_LL.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Equate_LL.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Equate_LL.FormattingEnabled = True
        Me.ComboBox_Equate_LL.Location = New System.Drawing.Point(114, 248)
        Me.ComboBox_Equate_LL.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Equate_LL.Name = "ComboBox_Equate_LL"
        Me.ComboBox_Equate_LL.Size = New System.Drawing.Size(536, 21)
        Me.ComboBox_Equate_LL.TabIndex = 111
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Label_SW)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 770)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(662, 44)
        Me.Panel_Buttonbar.TabIndex = 25
        '
        'Label_SW
        '
        Me.Label_SW.AutoSize = True
        Me.Label_SW.BackColor = System.Drawing.Color.Transparent
        Me.Label_SW.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SW.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label_SW.Location = New System.Drawing.Point(10, 21)
        Me.Label_SW.Name = "Label_SW"
        Me.Label_SW.Size = New System.Drawing.Size(296, 15)
        Me.Label_SW.TabIndex = 22
        Me.Label_SW.Text = "_Test-Version - Änderungen sind nicht übernehmbar!"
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
        Me.Button_Cancel.Location = New System.Drawing.Point(527, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 7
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
        Me.Button_Apply.Location = New System.Drawing.Point(405, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 8
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(593, 820)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 47
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Form_SYSALIO_Profileditor_Pro
        '
        Me.AcceptButton = Me.Button_Apply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(665, 850)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Editor)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_Profileditor_Pro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_Profileditor_Pro"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Editor.ResumeLayout(False)
        Me.Panel_Editor.PerformLayout()
        Me.Panel_ClampAdd.ResumeLayout(False)
        Me.Panel_ClampAdd.PerformLayout()
        CType(Me.PictureBox_ClampAdd_global, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_ClampAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Equate_LL.ResumeLayout(False)
        CType(Me.PictureBox_Warning_Option, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_Info, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_CurrencyUnit.ResumeLayout(False)
        Me.Panel_KGM.ResumeLayout(False)
        Me.Panel_KGM.PerformLayout()
        Me.Panel_HGW.ResumeLayout(False)
        Me.Panel_HGW.PerformLayout()
        Me.Panel_Date.ResumeLayout(False)
        Me.Panel_Bem.ResumeLayout(False)
        Me.Panel_Bem.PerformLayout()
        Me.Panel_BasicPrice.ResumeLayout(False)
        Me.Panel_BasicPrice.PerformLayout()
        Me.Panel_Supplier.ResumeLayout(False)
        Me.Panel_Supplier.PerformLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_AuswahlInfo.ResumeLayout(False)
        Me.Panel_ArtikelNr.ResumeLayout(False)
        Me.Panel_ArtikelNr.PerformLayout()
        Me.Panel_HZ.ResumeLayout(False)
        Me.Panel_LL.ResumeLayout(False)
        Me.Panel_LL.PerformLayout()
        Me.Panel_LL_User.ResumeLayout(False)
        Me.Panel_LL_User.PerformLayout()
        Me.Panel_LLmin.ResumeLayout(False)
        Me.Panel_LLmin.PerformLayout()
        CType(Me.PictureBox_Info_LLmin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_CutAdd.ResumeLayout(False)
        Me.Panel_CutAdd.PerformLayout()
        CType(Me.PictureBox_CutAdd_global, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_CutAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_EndAdd.ResumeLayout(False)
        Me.Panel_EndAdd.PerformLayout()
        CType(Me.PictureBox_EndAdd_global, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_EndAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Buttonbar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
