Partial Class frm_sysalio_standardprops
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_standardprops))
        Me.ComboBox_Unit_BasicPrice = New System.Windows.Forms.ComboBox()
        Me.Panel_Default = New System.Windows.Forms.Panel()
        Me.Panel_ClampAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_ClampAdd = New System.Windows.Forms.PictureBox()
        Me.ULabel_ClampAdd = New System.Windows.Forms.Label()
        Me.TextBox_ClampAdd = New System.Windows.Forms.TextBox()
        Me.Label_ClampAdd = New System.Windows.Forms.Label()
        Me.Button_Combo_Unit_BasicPrice = New System.Windows.Forms.Button()
        Me.Panel_ArtikelNr = New System.Windows.Forms.Panel()
        Me.TextBox_ArtikelNr = New System.Windows.Forms.TextBox()
        Me.Label_ArtikelNr = New System.Windows.Forms.Label()
        Me.Panel_EndAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_EndAdd = New System.Windows.Forms.PictureBox()
        Me.ULabel_EndAdd = New System.Windows.Forms.Label()
        Me.TextBox_EndAdd = New System.Windows.Forms.TextBox()
        Me.Label_EndAdd = New System.Windows.Forms.Label()
        Me.Panel_CutAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_CutAdd = New System.Windows.Forms.PictureBox()
        Me.ULabel_CutAdd = New System.Windows.Forms.Label()
        Me.TextBox_CutAdd = New System.Windows.Forms.TextBox()
        Me.Label_CutAdd = New System.Windows.Forms.Label()
        Me.Panel_LLmin = New System.Windows.Forms.Panel()
        Me.PictureBox_Info_LLmin = New System.Windows.Forms.PictureBox()
        Me.ULabel_LLmin = New System.Windows.Forms.Label()
        Me.TextBox_LLmin = New System.Windows.Forms.TextBox()
        Me.Label_LLmin = New System.Windows.Forms.Label()
        Me.Panel_Length = New System.Windows.Forms.Panel()
        Me.ULabel_Length = New System.Windows.Forms.Label()
        Me.TextBox_Length = New System.Windows.Forms.TextBox()
        Me.Label_Length = New System.Windows.Forms.Label()
        Me.Panel_BasicPrice = New System.Windows.Forms.Panel()
        Me.ULabel_BasicPrice = New System.Windows.Forms.Label()
        Me.TextBox_BasicPrice = New System.Windows.Forms.TextBox()
        Me.Label_BasicPrice = New System.Windows.Forms.Label()
        Me.Panel_kgm = New System.Windows.Forms.Panel()
        Me.ULabel_kgm = New System.Windows.Forms.Label()
        Me.TextBox_kgm = New System.Windows.Forms.TextBox()
        Me.Label_kgm = New System.Windows.Forms.Label()
        Me.Panel_HZ = New System.Windows.Forms.Panel()
        Me.TextBox_HZ = New System.Windows.Forms.TextBox()
        Me.Label_HZ = New System.Windows.Forms.Label()
        Me.Panel_Project = New System.Windows.Forms.Panel()
        Me.Panel_ClampAdd_P = New System.Windows.Forms.Panel()
        Me.PictureBox_ClampAdd_2 = New System.Windows.Forms.PictureBox()
        Me.ULabel_ClampAdd_P = New System.Windows.Forms.Label()
        Me.TextBox_ClampAdd_P = New System.Windows.Forms.TextBox()
        Me.Label_ClampAdd_P = New System.Windows.Forms.Label()
        Me.Button_Combo_Unit_BasicPrice_P = New System.Windows.Forms.Button()
        Me.Panel_ArtikelNr_P = New System.Windows.Forms.Panel()
        Me.TextBox_ArtikelNr_P = New System.Windows.Forms.TextBox()
        Me.Label_ArtikelNr_P = New System.Windows.Forms.Label()
        Me.Panel_EndAdd_P = New System.Windows.Forms.Panel()
        Me.PictureBox_EndAdd_2 = New System.Windows.Forms.PictureBox()
        Me.ULabel_EndAdd_P = New System.Windows.Forms.Label()
        Me.TextBox_EndAdd_P = New System.Windows.Forms.TextBox()
        Me.Label_EndAdd_P = New System.Windows.Forms.Label()
        Me.Panel_CutAdd_P = New System.Windows.Forms.Panel()
        Me.PictureBox_CutAdd_2 = New System.Windows.Forms.PictureBox()
        Me.ULabel_CutAdd_P = New System.Windows.Forms.Label()
        Me.TextBox_CutAdd_P = New System.Windows.Forms.TextBox()
        Me.Label_CutAdd_P = New System.Windows.Forms.Label()
        Me.Panel_LLmin_P = New System.Windows.Forms.Panel()
        Me.PictureBox_Info_LLmin_2 = New System.Windows.Forms.PictureBox()
        Me.ULabel_LLmin_P = New System.Windows.Forms.Label()
        Me.TextBox_LLmin_P = New System.Windows.Forms.TextBox()
        Me.Label_LLmin_P = New System.Windows.Forms.Label()
        Me.Panel_Length_P = New System.Windows.Forms.Panel()
        Me.ULabel_Length_P = New System.Windows.Forms.Label()
        Me.TextBox_Length_P = New System.Windows.Forms.TextBox()
        Me.Label_Length_P = New System.Windows.Forms.Label()
        Me.Panel_BasicPrice_P = New System.Windows.Forms.Panel()
        Me.ULabel_BasicPrice_P = New System.Windows.Forms.Label()
        Me.TextBox_BasicPrice_P = New System.Windows.Forms.TextBox()
        Me.Label_BasicPrice_P = New System.Windows.Forms.Label()
        Me.Panel_kgm_P = New System.Windows.Forms.Panel()
        Me.ULabel_kgm_P = New System.Windows.Forms.Label()
        Me.TextBox_kgm_P = New System.Windows.Forms.TextBox()
        Me.Label_kgm_P = New System.Windows.Forms.Label()
        Me.Panel_HZ_P = New System.Windows.Forms.Panel()
        Me.TextBox_HZ_P = New System.Windows.Forms.TextBox()
        Me.Label_HZ_P = New System.Windows.Forms.Label()
        Me.ComboBox_Unit_BasicPrice_P = New System.Windows.Forms.ComboBox()
        Me.Panel_Head_Default = New System.Windows.Forms.Panel()
        Me.Label_Default = New System.Windows.Forms.Label()
        Me.Panel_Head_Project = New System.Windows.Forms.Panel()
        Me.Label_Project = New System.Windows.Forms.Label()
        Me.Panel_Choice = New System.Windows.Forms.Panel()
        Me.RadioButton_Project = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Default = New System.Windows.Forms.RadioButton()
        Me.Panel_Equate_D_P = New System.Windows.Forms.Panel()
        Me.Button_Equate_D_P = New System.Windows.Forms.Button()
        Me.Panel_Equate_P_D = New System.Windows.Forms.Panel()
        Me.Button_Equate_P_D = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Default.SuspendLayout()
        Me.Panel_ClampAdd.SuspendLayout()
        CType(Me.PictureBox_ClampAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ArtikelNr.SuspendLayout()
        Me.Panel_EndAdd.SuspendLayout()
        CType(Me.PictureBox_EndAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_CutAdd.SuspendLayout()
        CType(Me.PictureBox_CutAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_LLmin.SuspendLayout()
        CType(Me.PictureBox_Info_LLmin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Length.SuspendLayout()
        Me.Panel_BasicPrice.SuspendLayout()
        Me.Panel_kgm.SuspendLayout()
        Me.Panel_HZ.SuspendLayout()
        Me.Panel_Project.SuspendLayout()
        Me.Panel_ClampAdd_P.SuspendLayout()
        CType(Me.PictureBox_ClampAdd_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ArtikelNr_P.SuspendLayout()
        Me.Panel_EndAdd_P.SuspendLayout()
        CType(Me.PictureBox_EndAdd_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_CutAdd_P.SuspendLayout()
        CType(Me.PictureBox_CutAdd_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_LLmin_P.SuspendLayout()
        CType(Me.PictureBox_Info_LLmin_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Length_P.SuspendLayout()
        Me.Panel_BasicPrice_P.SuspendLayout()
        Me.Panel_kgm_P.SuspendLayout()
        Me.Panel_HZ_P.SuspendLayout()
        Me.Panel_Head_Default.SuspendLayout()
        Me.Panel_Head_Project.SuspendLayout()
        Me.Panel_Choice.SuspendLayout()
        Me.Panel_Equate_D_P.SuspendLayout()
        Me.Panel_Equate_P_D.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox_Unit_BasicPrice
        '
        Me.ComboBox_Unit_BasicPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_BasicPrice.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_BasicPrice.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_BasicPrice.FormattingEnabled = True
        Me.ComboBox_Unit_BasicPrice.Location = New System.Drawing.Point(260, 60)
        Me.ComboBox_Unit_BasicPrice.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_BasicPrice.Name = "ComboBox_Unit_BasicPrice"
        Me.ComboBox_Unit_BasicPrice.Size = New System.Drawing.Size(73, 21)
        Me.ComboBox_Unit_BasicPrice.TabIndex = 50
        '
        'Panel_Default
        '
        Me.Panel_Default.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Default.Controls.Add(Me.Panel_ClampAdd)
        Me.Panel_Default.Controls.Add(Me.Button_Combo_Unit_BasicPrice)
        Me.Panel_Default.Controls.Add(Me.Panel_ArtikelNr)
        Me.Panel_Default.Controls.Add(Me.Panel_EndAdd)
        Me.Panel_Default.Controls.Add(Me.Panel_CutAdd)
        Me.Panel_Default.Controls.Add(Me.Panel_LLmin)
        Me.Panel_Default.Controls.Add(Me.Panel_Length)
        Me.Panel_Default.Controls.Add(Me.Panel_BasicPrice)
        Me.Panel_Default.Controls.Add(Me.Panel_kgm)
        Me.Panel_Default.Controls.Add(Me.Panel_HZ)
        Me.Panel_Default.Controls.Add(Me.ComboBox_Unit_BasicPrice)
        Me.Panel_Default.Location = New System.Drawing.Point(0, 69)
        Me.Panel_Default.Name = "Panel_Default"
        Me.Panel_Default.Size = New System.Drawing.Size(346, 242)
        Me.Panel_Default.TabIndex = 24
        '
        'Panel_ClampAdd
        '
        Me.Panel_ClampAdd.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ClampAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ClampAdd.Controls.Add(Me.PictureBox_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.ULabel_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.TextBox_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.Label_ClampAdd)
        Me.Panel_ClampAdd.Location = New System.Drawing.Point(10, 210)
        Me.Panel_ClampAdd.Name = "Panel_ClampAdd"
        Me.Panel_ClampAdd.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ClampAdd.TabIndex = 60
        '
        'PictureBox_ClampAdd
        '
        Me.PictureBox_ClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_ClampAdd.Image = My.Resources.Resources.clampadd_16
        Me.PictureBox_ClampAdd.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_ClampAdd.Name = "PictureBox_ClampAdd"
        Me.PictureBox_ClampAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_ClampAdd.TabIndex = 111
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
        Me.Button_Combo_Unit_BasicPrice.Location = New System.Drawing.Point(314, 60)
        Me.Button_Combo_Unit_BasicPrice.Name = "Button_Combo_Unit_BasicPrice"
        Me.Button_Combo_Unit_BasicPrice.Size = New System.Drawing.Size(19, 22)
        Me.Button_Combo_Unit_BasicPrice.TabIndex = 59
        Me.Button_Combo_Unit_BasicPrice.TabStop = False
        Me.Button_Combo_Unit_BasicPrice.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_BasicPrice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_BasicPrice.UseVisualStyleBackColor = False
        '
        'Panel_ArtikelNr
        '
        Me.Panel_ArtikelNr.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ArtikelNr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ArtikelNr.Controls.Add(Me.TextBox_ArtikelNr)
        Me.Panel_ArtikelNr.Controls.Add(Me.Label_ArtikelNr)
        Me.Panel_ArtikelNr.Location = New System.Drawing.Point(10, 35)
        Me.Panel_ArtikelNr.Name = "Panel_ArtikelNr"
        Me.Panel_ArtikelNr.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ArtikelNr.TabIndex = 51
        '
        'TextBox_ArtikelNr
        '
        Me.TextBox_ArtikelNr.BackColor = System.Drawing.Color.White
        Me.TextBox_ArtikelNr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ArtikelNr.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_ArtikelNr.MaxLength = 255
        Me.TextBox_ArtikelNr.Name = "TextBox_ArtikelNr"
        Me.TextBox_ArtikelNr.Size = New System.Drawing.Size(149, 20)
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
        Me.Label_ArtikelNr.Size = New System.Drawing.Size(150, 18)
        Me.Label_ArtikelNr.TabIndex = 0
        Me.Label_ArtikelNr.Text = "_Artikel-Nr.:"
        Me.Label_ArtikelNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_EndAdd
        '
        Me.Panel_EndAdd.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_EndAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_EndAdd.Controls.Add(Me.PictureBox_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.ULabel_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.TextBox_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.Label_EndAdd)
        Me.Panel_EndAdd.Location = New System.Drawing.Point(10, 185)
        Me.Panel_EndAdd.Name = "Panel_EndAdd"
        Me.Panel_EndAdd.Size = New System.Drawing.Size(305, 22)
        Me.Panel_EndAdd.TabIndex = 27
        '
        'PictureBox_EndAdd
        '
        Me.PictureBox_EndAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_EndAdd.Image = My.Resources.Resources.endadd_16
        Me.PictureBox_EndAdd.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_EndAdd.Name = "PictureBox_EndAdd"
        Me.PictureBox_EndAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EndAdd.TabIndex = 111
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
        Me.Label_EndAdd.Text = "_Zuschlag für Stangenende:"
        Me.Label_EndAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_CutAdd
        '
        Me.Panel_CutAdd.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_CutAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_CutAdd.Controls.Add(Me.PictureBox_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.ULabel_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.TextBox_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.Label_CutAdd)
        Me.Panel_CutAdd.Location = New System.Drawing.Point(10, 160)
        Me.Panel_CutAdd.Name = "Panel_CutAdd"
        Me.Panel_CutAdd.Size = New System.Drawing.Size(305, 22)
        Me.Panel_CutAdd.TabIndex = 26
        '
        'PictureBox_CutAdd
        '
        Me.PictureBox_CutAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_CutAdd.Image = My.Resources.Resources.cutadd_16
        Me.PictureBox_CutAdd.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_CutAdd.Name = "PictureBox_CutAdd"
        Me.PictureBox_CutAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_CutAdd.TabIndex = 110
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
        Me.Label_CutAdd.Text = "_Zuschlag pro Schnitt:"
        Me.Label_CutAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_LLmin
        '
        Me.Panel_LLmin.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_LLmin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_LLmin.Controls.Add(Me.PictureBox_Info_LLmin)
        Me.Panel_LLmin.Controls.Add(Me.ULabel_LLmin)
        Me.Panel_LLmin.Controls.Add(Me.TextBox_LLmin)
        Me.Panel_LLmin.Controls.Add(Me.Label_LLmin)
        Me.Panel_LLmin.Location = New System.Drawing.Point(10, 135)
        Me.Panel_LLmin.Name = "Panel_LLmin"
        Me.Panel_LLmin.Size = New System.Drawing.Size(305, 22)
        Me.Panel_LLmin.TabIndex = 25
        '
        'PictureBox_Info_LLmin
        '
        Me.PictureBox_Info_LLmin.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Info_LLmin.Image = My.Resources.Resources.info_16
        Me.PictureBox_Info_LLmin.Location = New System.Drawing.Point(286, 3)
        Me.PictureBox_Info_LLmin.Name = "PictureBox_Info_LLmin"
        Me.PictureBox_Info_LLmin.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Info_LLmin.TabIndex = 33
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
        'Panel_Length
        '
        Me.Panel_Length.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Length.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Length.Controls.Add(Me.ULabel_Length)
        Me.Panel_Length.Controls.Add(Me.TextBox_Length)
        Me.Panel_Length.Controls.Add(Me.Label_Length)
        Me.Panel_Length.Location = New System.Drawing.Point(10, 110)
        Me.Panel_Length.Name = "Panel_Length"
        Me.Panel_Length.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Length.TabIndex = 24
        '
        'ULabel_Length
        '
        Me.ULabel_Length.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Length.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Length.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Length.Name = "ULabel_Length"
        Me.ULabel_Length.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_Length.TabIndex = 2
        Me.ULabel_Length.Text = "mm"
        Me.ULabel_Length.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Length
        '
        Me.TextBox_Length.BackColor = System.Drawing.Color.White
        Me.TextBox_Length.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Length.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Length.MaxLength = 255
        Me.TextBox_Length.Name = "TextBox_Length"
        Me.TextBox_Length.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Length.TabIndex = 4
        Me.TextBox_Length.Text = "0"
        Me.TextBox_Length.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Length.WordWrap = False
        '
        'Label_Length
        '
        Me.Label_Length.BackColor = System.Drawing.Color.Transparent
        Me.Label_Length.ForeColor = System.Drawing.Color.Black
        Me.Label_Length.Location = New System.Drawing.Point(5, 2)
        Me.Label_Length.Name = "Label_Length"
        Me.Label_Length.Size = New System.Drawing.Size(150, 18)
        Me.Label_Length.TabIndex = 0
        Me.Label_Length.Text = "_Benutzerdef. Lieferlänge:"
        Me.Label_Length.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_BasicPrice
        '
        Me.Panel_BasicPrice.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_BasicPrice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_BasicPrice.Controls.Add(Me.ULabel_BasicPrice)
        Me.Panel_BasicPrice.Controls.Add(Me.TextBox_BasicPrice)
        Me.Panel_BasicPrice.Controls.Add(Me.Label_BasicPrice)
        Me.Panel_BasicPrice.Location = New System.Drawing.Point(10, 60)
        Me.Panel_BasicPrice.Name = "Panel_BasicPrice"
        Me.Panel_BasicPrice.Size = New System.Drawing.Size(305, 22)
        Me.Panel_BasicPrice.TabIndex = 23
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
        Me.TextBox_BasicPrice.BackColor = System.Drawing.Color.White
        Me.TextBox_BasicPrice.ForeColor = System.Drawing.Color.Black
        Me.TextBox_BasicPrice.Location = New System.Drawing.Point(155, 2)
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
        'Panel_kgm
        '
        Me.Panel_kgm.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_kgm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_kgm.Controls.Add(Me.ULabel_kgm)
        Me.Panel_kgm.Controls.Add(Me.TextBox_kgm)
        Me.Panel_kgm.Controls.Add(Me.Label_kgm)
        Me.Panel_kgm.Location = New System.Drawing.Point(10, 85)
        Me.Panel_kgm.Name = "Panel_kgm"
        Me.Panel_kgm.Size = New System.Drawing.Size(305, 22)
        Me.Panel_kgm.TabIndex = 22
        '
        'ULabel_kgm
        '
        Me.ULabel_kgm.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_kgm.ForeColor = System.Drawing.Color.Black
        Me.ULabel_kgm.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_kgm.Name = "ULabel_kgm"
        Me.ULabel_kgm.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_kgm.TabIndex = 2
        Me.ULabel_kgm.Text = "kg/m"
        Me.ULabel_kgm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_kgm
        '
        Me.TextBox_kgm.BackColor = System.Drawing.Color.White
        Me.TextBox_kgm.ForeColor = System.Drawing.Color.Black
        Me.TextBox_kgm.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_kgm.MaxLength = 255
        Me.TextBox_kgm.Name = "TextBox_kgm"
        Me.TextBox_kgm.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_kgm.TabIndex = 3
        Me.TextBox_kgm.Text = "0"
        Me.TextBox_kgm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_kgm.WordWrap = False
        '
        'Label_kgm
        '
        Me.Label_kgm.BackColor = System.Drawing.Color.Transparent
        Me.Label_kgm.ForeColor = System.Drawing.Color.Black
        Me.Label_kgm.Location = New System.Drawing.Point(5, 2)
        Me.Label_kgm.Name = "Label_kgm"
        Me.Label_kgm.Size = New System.Drawing.Size(150, 18)
        Me.Label_kgm.TabIndex = 0
        Me.Label_kgm.Text = "_Längenbezogene Masse:"
        Me.Label_kgm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_HZ
        '
        Me.Panel_HZ.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HZ.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_HZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_HZ.Controls.Add(Me.TextBox_HZ)
        Me.Panel_HZ.Controls.Add(Me.Label_HZ)
        Me.Panel_HZ.Location = New System.Drawing.Point(10, 10)
        Me.Panel_HZ.Name = "Panel_HZ"
        Me.Panel_HZ.Size = New System.Drawing.Size(305, 22)
        Me.Panel_HZ.TabIndex = 21
        '
        'TextBox_HZ
        '
        Me.TextBox_HZ.BackColor = System.Drawing.Color.White
        Me.TextBox_HZ.ForeColor = System.Drawing.Color.Black
        Me.TextBox_HZ.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_HZ.MaxLength = 255
        Me.TextBox_HZ.Name = "TextBox_HZ"
        Me.TextBox_HZ.Size = New System.Drawing.Size(149, 20)
        Me.TextBox_HZ.TabIndex = 1
        Me.TextBox_HZ.Text = "_Standard 6m"
        Me.TextBox_HZ.WordWrap = False
        '
        'Label_HZ
        '
        Me.Label_HZ.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ.Location = New System.Drawing.Point(5, 2)
        Me.Label_HZ.Name = "Label_HZ"
        Me.Label_HZ.Size = New System.Drawing.Size(150, 18)
        Me.Label_HZ.TabIndex = 0
        Me.Label_HZ.Text = "_Halbzeug / Werkstoff:"
        Me.Label_HZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Project
        '
        Me.Panel_Project.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Project.Controls.Add(Me.Panel_ClampAdd_P)
        Me.Panel_Project.Controls.Add(Me.Button_Combo_Unit_BasicPrice_P)
        Me.Panel_Project.Controls.Add(Me.Panel_ArtikelNr_P)
        Me.Panel_Project.Controls.Add(Me.Panel_EndAdd_P)
        Me.Panel_Project.Controls.Add(Me.Panel_CutAdd_P)
        Me.Panel_Project.Controls.Add(Me.Panel_LLmin_P)
        Me.Panel_Project.Controls.Add(Me.Panel_Length_P)
        Me.Panel_Project.Controls.Add(Me.Panel_BasicPrice_P)
        Me.Panel_Project.Controls.Add(Me.Panel_kgm_P)
        Me.Panel_Project.Controls.Add(Me.Panel_HZ_P)
        Me.Panel_Project.Controls.Add(Me.ComboBox_Unit_BasicPrice_P)
        Me.Panel_Project.Location = New System.Drawing.Point(407, 69)
        Me.Panel_Project.Name = "Panel_Project"
        Me.Panel_Project.Size = New System.Drawing.Size(346, 242)
        Me.Panel_Project.TabIndex = 25
        '
        'Panel_ClampAdd_P
        '
        Me.Panel_ClampAdd_P.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ClampAdd_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ClampAdd_P.Controls.Add(Me.PictureBox_ClampAdd_2)
        Me.Panel_ClampAdd_P.Controls.Add(Me.ULabel_ClampAdd_P)
        Me.Panel_ClampAdd_P.Controls.Add(Me.TextBox_ClampAdd_P)
        Me.Panel_ClampAdd_P.Controls.Add(Me.Label_ClampAdd_P)
        Me.Panel_ClampAdd_P.Location = New System.Drawing.Point(10, 210)
        Me.Panel_ClampAdd_P.Name = "Panel_ClampAdd_P"
        Me.Panel_ClampAdd_P.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ClampAdd_P.TabIndex = 61
        '
        'PictureBox_ClampAdd_2
        '
        Me.PictureBox_ClampAdd_2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_ClampAdd_2.Image = My.Resources.Resources.clampadd_16
        Me.PictureBox_ClampAdd_2.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_ClampAdd_2.Name = "PictureBox_ClampAdd_2"
        Me.PictureBox_ClampAdd_2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_ClampAdd_2.TabIndex = 111
        Me.PictureBox_ClampAdd_2.TabStop = False
        '
        'ULabel_ClampAdd_P
        '
        Me.ULabel_ClampAdd_P.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_ClampAdd_P.ForeColor = System.Drawing.Color.Black
        Me.ULabel_ClampAdd_P.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_ClampAdd_P.Name = "ULabel_ClampAdd_P"
        Me.ULabel_ClampAdd_P.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_ClampAdd_P.TabIndex = 2
        Me.ULabel_ClampAdd_P.Text = "mm"
        Me.ULabel_ClampAdd_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_ClampAdd_P
        '
        Me.TextBox_ClampAdd_P.BackColor = System.Drawing.Color.White
        Me.TextBox_ClampAdd_P.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ClampAdd_P.Location = New System.Drawing.Point(175, 2)
        Me.TextBox_ClampAdd_P.MaxLength = 255
        Me.TextBox_ClampAdd_P.Name = "TextBox_ClampAdd_P"
        Me.TextBox_ClampAdd_P.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_ClampAdd_P.TabIndex = 7
        Me.TextBox_ClampAdd_P.Text = "0"
        Me.TextBox_ClampAdd_P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_ClampAdd_P.WordWrap = False
        '
        'Label_ClampAdd_P
        '
        Me.Label_ClampAdd_P.BackColor = System.Drawing.Color.Transparent
        Me.Label_ClampAdd_P.ForeColor = System.Drawing.Color.Black
        Me.Label_ClampAdd_P.Location = New System.Drawing.Point(5, 2)
        Me.Label_ClampAdd_P.Name = "Label_ClampAdd_P"
        Me.Label_ClampAdd_P.Size = New System.Drawing.Size(150, 18)
        Me.Label_ClampAdd_P.TabIndex = 0
        Me.Label_ClampAdd_P.Text = "_Klemmlänge:"
        Me.Label_ClampAdd_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Combo_Unit_BasicPrice_P
        '
        Me.Button_Combo_Unit_BasicPrice_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_BasicPrice_P.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_BasicPrice_P.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_BasicPrice_P.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_BasicPrice_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_BasicPrice_P.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_BasicPrice_P.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_BasicPrice_P.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_BasicPrice_P.Location = New System.Drawing.Point(314, 60)
        Me.Button_Combo_Unit_BasicPrice_P.Name = "Button_Combo_Unit_BasicPrice_P"
        Me.Button_Combo_Unit_BasicPrice_P.Size = New System.Drawing.Size(19, 22)
        Me.Button_Combo_Unit_BasicPrice_P.TabIndex = 60
        Me.Button_Combo_Unit_BasicPrice_P.TabStop = False
        Me.Button_Combo_Unit_BasicPrice_P.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_BasicPrice_P.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_BasicPrice_P.UseVisualStyleBackColor = False
        '
        'Panel_ArtikelNr_P
        '
        Me.Panel_ArtikelNr_P.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ArtikelNr_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ArtikelNr_P.Controls.Add(Me.TextBox_ArtikelNr_P)
        Me.Panel_ArtikelNr_P.Controls.Add(Me.Label_ArtikelNr_P)
        Me.Panel_ArtikelNr_P.Location = New System.Drawing.Point(10, 35)
        Me.Panel_ArtikelNr_P.Name = "Panel_ArtikelNr_P"
        Me.Panel_ArtikelNr_P.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ArtikelNr_P.TabIndex = 51
        '
        'TextBox_ArtikelNr_P
        '
        Me.TextBox_ArtikelNr_P.BackColor = System.Drawing.Color.White
        Me.TextBox_ArtikelNr_P.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ArtikelNr_P.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_ArtikelNr_P.MaxLength = 255
        Me.TextBox_ArtikelNr_P.Name = "TextBox_ArtikelNr_P"
        Me.TextBox_ArtikelNr_P.Size = New System.Drawing.Size(149, 20)
        Me.TextBox_ArtikelNr_P.TabIndex = 5
        Me.TextBox_ArtikelNr_P.Text = "0"
        Me.TextBox_ArtikelNr_P.WordWrap = False
        '
        'Label_ArtikelNr_P
        '
        Me.Label_ArtikelNr_P.BackColor = System.Drawing.Color.Transparent
        Me.Label_ArtikelNr_P.ForeColor = System.Drawing.Color.Black
        Me.Label_ArtikelNr_P.Location = New System.Drawing.Point(5, 2)
        Me.Label_ArtikelNr_P.Name = "Label_ArtikelNr_P"
        Me.Label_ArtikelNr_P.Size = New System.Drawing.Size(150, 18)
        Me.Label_ArtikelNr_P.TabIndex = 0
        Me.Label_ArtikelNr_P.Text = "_Artikel-Nr.:"
        Me.Label_ArtikelNr_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_EndAdd_P
        '
        Me.Panel_EndAdd_P.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_EndAdd_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_EndAdd_P.Controls.Add(Me.PictureBox_EndAdd_2)
        Me.Panel_EndAdd_P.Controls.Add(Me.ULabel_EndAdd_P)
        Me.Panel_EndAdd_P.Controls.Add(Me.TextBox_EndAdd_P)
        Me.Panel_EndAdd_P.Controls.Add(Me.Label_EndAdd_P)
        Me.Panel_EndAdd_P.Location = New System.Drawing.Point(10, 185)
        Me.Panel_EndAdd_P.Name = "Panel_EndAdd_P"
        Me.Panel_EndAdd_P.Size = New System.Drawing.Size(305, 22)
        Me.Panel_EndAdd_P.TabIndex = 27
        '
        'PictureBox_EndAdd_2
        '
        Me.PictureBox_EndAdd_2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_EndAdd_2.Image = My.Resources.Resources.endadd_16
        Me.PictureBox_EndAdd_2.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_EndAdd_2.Name = "PictureBox_EndAdd_2"
        Me.PictureBox_EndAdd_2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EndAdd_2.TabIndex = 111
        Me.PictureBox_EndAdd_2.TabStop = False
        '
        'ULabel_EndAdd_P
        '
        Me.ULabel_EndAdd_P.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_EndAdd_P.ForeColor = System.Drawing.Color.Black
        Me.ULabel_EndAdd_P.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_EndAdd_P.Name = "ULabel_EndAdd_P"
        Me.ULabel_EndAdd_P.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_EndAdd_P.TabIndex = 2
        Me.ULabel_EndAdd_P.Text = "mm"
        Me.ULabel_EndAdd_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_EndAdd_P
        '
        Me.TextBox_EndAdd_P.BackColor = System.Drawing.Color.White
        Me.TextBox_EndAdd_P.ForeColor = System.Drawing.Color.Black
        Me.TextBox_EndAdd_P.Location = New System.Drawing.Point(175, 2)
        Me.TextBox_EndAdd_P.MaxLength = 255
        Me.TextBox_EndAdd_P.Name = "TextBox_EndAdd_P"
        Me.TextBox_EndAdd_P.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_EndAdd_P.TabIndex = 7
        Me.TextBox_EndAdd_P.Text = "0"
        Me.TextBox_EndAdd_P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_EndAdd_P.WordWrap = False
        '
        'Label_EndAdd_P
        '
        Me.Label_EndAdd_P.BackColor = System.Drawing.Color.Transparent
        Me.Label_EndAdd_P.ForeColor = System.Drawing.Color.Black
        Me.Label_EndAdd_P.Location = New System.Drawing.Point(5, 2)
        Me.Label_EndAdd_P.Name = "Label_EndAdd_P"
        Me.Label_EndAdd_P.Size = New System.Drawing.Size(150, 18)
        Me.Label_EndAdd_P.TabIndex = 0
        Me.Label_EndAdd_P.Text = "_Zuschlag für Stangen-Ende:"
        Me.Label_EndAdd_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_CutAdd_P
        '
        Me.Panel_CutAdd_P.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_CutAdd_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_CutAdd_P.Controls.Add(Me.PictureBox_CutAdd_2)
        Me.Panel_CutAdd_P.Controls.Add(Me.ULabel_CutAdd_P)
        Me.Panel_CutAdd_P.Controls.Add(Me.TextBox_CutAdd_P)
        Me.Panel_CutAdd_P.Controls.Add(Me.Label_CutAdd_P)
        Me.Panel_CutAdd_P.Location = New System.Drawing.Point(10, 160)
        Me.Panel_CutAdd_P.Name = "Panel_CutAdd_P"
        Me.Panel_CutAdd_P.Size = New System.Drawing.Size(305, 22)
        Me.Panel_CutAdd_P.TabIndex = 26
        '
        'PictureBox_CutAdd_2
        '
        Me.PictureBox_CutAdd_2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_CutAdd_2.Image = My.Resources.Resources.cutadd_16
        Me.PictureBox_CutAdd_2.Location = New System.Drawing.Point(155, 3)
        Me.PictureBox_CutAdd_2.Name = "PictureBox_CutAdd_2"
        Me.PictureBox_CutAdd_2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_CutAdd_2.TabIndex = 110
        Me.PictureBox_CutAdd_2.TabStop = False
        '
        'ULabel_CutAdd_P
        '
        Me.ULabel_CutAdd_P.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_CutAdd_P.ForeColor = System.Drawing.Color.Black
        Me.ULabel_CutAdd_P.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_CutAdd_P.Name = "ULabel_CutAdd_P"
        Me.ULabel_CutAdd_P.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_CutAdd_P.TabIndex = 2
        Me.ULabel_CutAdd_P.Text = "mm"
        Me.ULabel_CutAdd_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_CutAdd_P
        '
        Me.TextBox_CutAdd_P.BackColor = System.Drawing.Color.White
        Me.TextBox_CutAdd_P.ForeColor = System.Drawing.Color.Black
        Me.TextBox_CutAdd_P.Location = New System.Drawing.Point(175, 2)
        Me.TextBox_CutAdd_P.MaxLength = 255
        Me.TextBox_CutAdd_P.Name = "TextBox_CutAdd_P"
        Me.TextBox_CutAdd_P.Size = New System.Drawing.Size(75, 20)
        Me.TextBox_CutAdd_P.TabIndex = 6
        Me.TextBox_CutAdd_P.Text = "0"
        Me.TextBox_CutAdd_P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_CutAdd_P.WordWrap = False
        '
        'Label_CutAdd_P
        '
        Me.Label_CutAdd_P.BackColor = System.Drawing.Color.Transparent
        Me.Label_CutAdd_P.ForeColor = System.Drawing.Color.Black
        Me.Label_CutAdd_P.Location = New System.Drawing.Point(5, 2)
        Me.Label_CutAdd_P.Name = "Label_CutAdd_P"
        Me.Label_CutAdd_P.Size = New System.Drawing.Size(150, 18)
        Me.Label_CutAdd_P.TabIndex = 0
        Me.Label_CutAdd_P.Text = "_Zuschlag pro Schnitt:"
        Me.Label_CutAdd_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_LLmin_P
        '
        Me.Panel_LLmin_P.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_LLmin_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_LLmin_P.Controls.Add(Me.PictureBox_Info_LLmin_2)
        Me.Panel_LLmin_P.Controls.Add(Me.ULabel_LLmin_P)
        Me.Panel_LLmin_P.Controls.Add(Me.TextBox_LLmin_P)
        Me.Panel_LLmin_P.Controls.Add(Me.Label_LLmin_P)
        Me.Panel_LLmin_P.Location = New System.Drawing.Point(10, 135)
        Me.Panel_LLmin_P.Name = "Panel_LLmin_P"
        Me.Panel_LLmin_P.Size = New System.Drawing.Size(305, 22)
        Me.Panel_LLmin_P.TabIndex = 25
        '
        'PictureBox_Info_LLmin_2
        '
        Me.PictureBox_Info_LLmin_2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Info_LLmin_2.Image = My.Resources.Resources.info_16
        Me.PictureBox_Info_LLmin_2.Location = New System.Drawing.Point(286, 3)
        Me.PictureBox_Info_LLmin_2.Name = "PictureBox_Info_LLmin_2"
        Me.PictureBox_Info_LLmin_2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Info_LLmin_2.TabIndex = 33
        Me.PictureBox_Info_LLmin_2.TabStop = False
        '
        'ULabel_LLmin_P
        '
        Me.ULabel_LLmin_P.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_LLmin_P.ForeColor = System.Drawing.Color.Black
        Me.ULabel_LLmin_P.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_LLmin_P.Name = "ULabel_LLmin_P"
        Me.ULabel_LLmin_P.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_LLmin_P.TabIndex = 2
        Me.ULabel_LLmin_P.Text = "mm"
        Me.ULabel_LLmin_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_LLmin_P
        '
        Me.TextBox_LLmin_P.BackColor = System.Drawing.Color.White
        Me.TextBox_LLmin_P.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LLmin_P.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_LLmin_P.MaxLength = 255
        Me.TextBox_LLmin_P.Name = "TextBox_LLmin_P"
        Me.TextBox_LLmin_P.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_LLmin_P.TabIndex = 5
        Me.TextBox_LLmin_P.Text = "0"
        Me.TextBox_LLmin_P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_LLmin_P.WordWrap = False
        '
        'Label_LLmin_P
        '
        Me.Label_LLmin_P.BackColor = System.Drawing.Color.Transparent
        Me.Label_LLmin_P.ForeColor = System.Drawing.Color.Black
        Me.Label_LLmin_P.Location = New System.Drawing.Point(5, 2)
        Me.Label_LLmin_P.Name = "Label_LLmin_P"
        Me.Label_LLmin_P.Size = New System.Drawing.Size(150, 18)
        Me.Label_LLmin_P.TabIndex = 0
        Me.Label_LLmin_P.Text = "_Minimale Lagerlänge:"
        Me.Label_LLmin_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Length_P
        '
        Me.Panel_Length_P.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Length_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Length_P.Controls.Add(Me.ULabel_Length_P)
        Me.Panel_Length_P.Controls.Add(Me.TextBox_Length_P)
        Me.Panel_Length_P.Controls.Add(Me.Label_Length_P)
        Me.Panel_Length_P.Location = New System.Drawing.Point(10, 110)
        Me.Panel_Length_P.Name = "Panel_Length_P"
        Me.Panel_Length_P.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Length_P.TabIndex = 24
        '
        'ULabel_Length_P
        '
        Me.ULabel_Length_P.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Length_P.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Length_P.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Length_P.Name = "ULabel_Length_P"
        Me.ULabel_Length_P.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_Length_P.TabIndex = 2
        Me.ULabel_Length_P.Text = "mm"
        Me.ULabel_Length_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Length_P
        '
        Me.TextBox_Length_P.BackColor = System.Drawing.Color.White
        Me.TextBox_Length_P.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Length_P.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Length_P.MaxLength = 255
        Me.TextBox_Length_P.Name = "TextBox_Length_P"
        Me.TextBox_Length_P.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Length_P.TabIndex = 4
        Me.TextBox_Length_P.Text = "0"
        Me.TextBox_Length_P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Length_P.WordWrap = False
        '
        'Label_Length_P
        '
        Me.Label_Length_P.BackColor = System.Drawing.Color.Transparent
        Me.Label_Length_P.ForeColor = System.Drawing.Color.Black
        Me.Label_Length_P.Location = New System.Drawing.Point(5, 2)
        Me.Label_Length_P.Name = "Label_Length_P"
        Me.Label_Length_P.Size = New System.Drawing.Size(150, 18)
        Me.Label_Length_P.TabIndex = 0
        Me.Label_Length_P.Text = "_Benutzerdef. Lieferlänge:"
        Me.Label_Length_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_BasicPrice_P
        '
        Me.Panel_BasicPrice_P.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_BasicPrice_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_BasicPrice_P.Controls.Add(Me.ULabel_BasicPrice_P)
        Me.Panel_BasicPrice_P.Controls.Add(Me.TextBox_BasicPrice_P)
        Me.Panel_BasicPrice_P.Controls.Add(Me.Label_BasicPrice_P)
        Me.Panel_BasicPrice_P.Location = New System.Drawing.Point(10, 60)
        Me.Panel_BasicPrice_P.Name = "Panel_BasicPrice_P"
        Me.Panel_BasicPrice_P.Size = New System.Drawing.Size(305, 22)
        Me.Panel_BasicPrice_P.TabIndex = 23
        '
        'ULabel_BasicPrice_P
        '
        Me.ULabel_BasicPrice_P.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_BasicPrice_P.ForeColor = System.Drawing.Color.Black
        Me.ULabel_BasicPrice_P.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_BasicPrice_P.Name = "ULabel_BasicPrice_P"
        Me.ULabel_BasicPrice_P.Size = New System.Drawing.Size(50, 18)
        Me.ULabel_BasicPrice_P.TabIndex = 2
        Me.ULabel_BasicPrice_P.Text = "sfr/Stck."
        Me.ULabel_BasicPrice_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_BasicPrice_P
        '
        Me.TextBox_BasicPrice_P.BackColor = System.Drawing.Color.White
        Me.TextBox_BasicPrice_P.ForeColor = System.Drawing.Color.Black
        Me.TextBox_BasicPrice_P.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_BasicPrice_P.MaxLength = 255
        Me.TextBox_BasicPrice_P.Name = "TextBox_BasicPrice_P"
        Me.TextBox_BasicPrice_P.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_BasicPrice_P.TabIndex = 2
        Me.TextBox_BasicPrice_P.Text = "0"
        Me.TextBox_BasicPrice_P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_BasicPrice_P.WordWrap = False
        '
        'Label_BasicPrice_P
        '
        Me.Label_BasicPrice_P.BackColor = System.Drawing.Color.Transparent
        Me.Label_BasicPrice_P.ForeColor = System.Drawing.Color.Black
        Me.Label_BasicPrice_P.Location = New System.Drawing.Point(5, 2)
        Me.Label_BasicPrice_P.Name = "Label_BasicPrice_P"
        Me.Label_BasicPrice_P.Size = New System.Drawing.Size(150, 18)
        Me.Label_BasicPrice_P.TabIndex = 0
        Me.Label_BasicPrice_P.Text = "_Grundpreis:"
        Me.Label_BasicPrice_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_kgm_P
        '
        Me.Panel_kgm_P.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_kgm_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_kgm_P.Controls.Add(Me.ULabel_kgm_P)
        Me.Panel_kgm_P.Controls.Add(Me.TextBox_kgm_P)
        Me.Panel_kgm_P.Controls.Add(Me.Label_kgm_P)
        Me.Panel_kgm_P.Location = New System.Drawing.Point(10, 85)
        Me.Panel_kgm_P.Name = "Panel_kgm_P"
        Me.Panel_kgm_P.Size = New System.Drawing.Size(305, 22)
        Me.Panel_kgm_P.TabIndex = 22
        '
        'ULabel_kgm_P
        '
        Me.ULabel_kgm_P.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_kgm_P.ForeColor = System.Drawing.Color.Black
        Me.ULabel_kgm_P.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_kgm_P.Name = "ULabel_kgm_P"
        Me.ULabel_kgm_P.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_kgm_P.TabIndex = 2
        Me.ULabel_kgm_P.Text = "kg/m"
        Me.ULabel_kgm_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_kgm_P
        '
        Me.TextBox_kgm_P.BackColor = System.Drawing.Color.White
        Me.TextBox_kgm_P.ForeColor = System.Drawing.Color.Black
        Me.TextBox_kgm_P.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_kgm_P.MaxLength = 255
        Me.TextBox_kgm_P.Name = "TextBox_kgm_P"
        Me.TextBox_kgm_P.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_kgm_P.TabIndex = 3
        Me.TextBox_kgm_P.Text = "0"
        Me.TextBox_kgm_P.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_kgm_P.WordWrap = False
        '
        'Label_kgm_P
        '
        Me.Label_kgm_P.BackColor = System.Drawing.Color.Transparent
        Me.Label_kgm_P.ForeColor = System.Drawing.Color.Black
        Me.Label_kgm_P.Location = New System.Drawing.Point(5, 2)
        Me.Label_kgm_P.Name = "Label_kgm_P"
        Me.Label_kgm_P.Size = New System.Drawing.Size(150, 18)
        Me.Label_kgm_P.TabIndex = 0
        Me.Label_kgm_P.Text = "_Längenbezogene Masse:"
        Me.Label_kgm_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_HZ_P
        '
        Me.Panel_HZ_P.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HZ_P.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_HZ_P.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_HZ_P.Controls.Add(Me.TextBox_HZ_P)
        Me.Panel_HZ_P.Controls.Add(Me.Label_HZ_P)
        Me.Panel_HZ_P.Location = New System.Drawing.Point(10, 10)
        Me.Panel_HZ_P.Name = "Panel_HZ_P"
        Me.Panel_HZ_P.Size = New System.Drawing.Size(305, 22)
        Me.Panel_HZ_P.TabIndex = 21
        '
        'TextBox_HZ_P
        '
        Me.TextBox_HZ_P.BackColor = System.Drawing.Color.White
        Me.TextBox_HZ_P.ForeColor = System.Drawing.Color.Black
        Me.TextBox_HZ_P.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_HZ_P.MaxLength = 255
        Me.TextBox_HZ_P.Name = "TextBox_HZ_P"
        Me.TextBox_HZ_P.Size = New System.Drawing.Size(149, 20)
        Me.TextBox_HZ_P.TabIndex = 1
        Me.TextBox_HZ_P.Text = "_Standard 6m"
        Me.TextBox_HZ_P.WordWrap = False
        '
        'Label_HZ_P
        '
        Me.Label_HZ_P.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ_P.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ_P.Location = New System.Drawing.Point(5, 2)
        Me.Label_HZ_P.Name = "Label_HZ_P"
        Me.Label_HZ_P.Size = New System.Drawing.Size(150, 18)
        Me.Label_HZ_P.TabIndex = 0
        Me.Label_HZ_P.Text = "_Halbzeug / Werkstoff:"
        Me.Label_HZ_P.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Unit_BasicPrice_P
        '
        Me.ComboBox_Unit_BasicPrice_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_BasicPrice_P.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_BasicPrice_P.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_BasicPrice_P.FormattingEnabled = True
        Me.ComboBox_Unit_BasicPrice_P.Location = New System.Drawing.Point(260, 60)
        Me.ComboBox_Unit_BasicPrice_P.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_BasicPrice_P.Name = "ComboBox_Unit_BasicPrice_P"
        Me.ComboBox_Unit_BasicPrice_P.Size = New System.Drawing.Size(73, 21)
        Me.ComboBox_Unit_BasicPrice_P.TabIndex = 50
        '
        'Panel_Head_Default
        '
        Me.Panel_Head_Default.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Head_Default.Controls.Add(Me.Label_Default)
        Me.Panel_Head_Default.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Head_Default.Name = "Panel_Head_Default"
        Me.Panel_Head_Default.Size = New System.Drawing.Size(376, 30)
        Me.Panel_Head_Default.TabIndex = 26
        '
        'Label_Default
        '
        Me.Label_Default.AutoEllipsis = True
        Me.Label_Default.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Default.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Default.Location = New System.Drawing.Point(10, 10)
        Me.Label_Default.Name = "Label_Default"
        Me.Label_Default.Size = New System.Drawing.Size(362, 19)
        Me.Label_Default.TabIndex = 54
        Me.Label_Default.Text = "_Standard-Voreinstellungen"
        '
        'Panel_Head_Project
        '
        Me.Panel_Head_Project.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Head_Project.Controls.Add(Me.Label_Project)
        Me.Panel_Head_Project.Location = New System.Drawing.Point(377, 39)
        Me.Panel_Head_Project.Name = "Panel_Head_Project"
        Me.Panel_Head_Project.Size = New System.Drawing.Size(376, 30)
        Me.Panel_Head_Project.TabIndex = 27
        '
        'Label_Project
        '
        Me.Label_Project.AutoEllipsis = True
        Me.Label_Project.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Project.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Project.Location = New System.Drawing.Point(10, 10)
        Me.Label_Project.Name = "Label_Project"
        Me.Label_Project.Size = New System.Drawing.Size(362, 19)
        Me.Label_Project.TabIndex = 54
        Me.Label_Project.Text = "_Projekt-Voreinstellungen"
        '
        'Panel_Choice
        '
        Me.Panel_Choice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Choice.Controls.Add(Me.RadioButton_Project)
        Me.Panel_Choice.Controls.Add(Me.RadioButton_Default)
        Me.Panel_Choice.Location = New System.Drawing.Point(0, 312)
        Me.Panel_Choice.Name = "Panel_Choice"
        Me.Panel_Choice.Size = New System.Drawing.Size(753, 36)
        Me.Panel_Choice.TabIndex = 28
        '
        'RadioButton_Project
        '
        Me.RadioButton_Project.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Project.Location = New System.Drawing.Point(388, 10)
        Me.RadioButton_Project.Name = "RadioButton_Project"
        Me.RadioButton_Project.Size = New System.Drawing.Size(348, 17)
        Me.RadioButton_Project.TabIndex = 2
        Me.RadioButton_Project.Text = "_Projekt-Voreinstellungen anwenden"
        Me.RadioButton_Project.UseVisualStyleBackColor = True
        '
        'RadioButton_Default
        '
        Me.RadioButton_Default.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Default.Location = New System.Drawing.Point(10, 10)
        Me.RadioButton_Default.Name = "RadioButton_Default"
        Me.RadioButton_Default.Size = New System.Drawing.Size(348, 17)
        Me.RadioButton_Default.TabIndex = 1
        Me.RadioButton_Default.TabStop = True
        Me.RadioButton_Default.Text = "_Standard-Voreinstellungen anwenden"
        Me.RadioButton_Default.UseVisualStyleBackColor = True
        '
        'Panel_Equate_D_P
        '
        Me.Panel_Equate_D_P.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Equate_D_P.Controls.Add(Me.Button_Equate_D_P)
        Me.Panel_Equate_D_P.Location = New System.Drawing.Point(346, 69)
        Me.Panel_Equate_D_P.Name = "Panel_Equate_D_P"
        Me.Panel_Equate_D_P.Size = New System.Drawing.Size(30, 242)
        Me.Panel_Equate_D_P.TabIndex = 29
        '
        'Button_Equate_D_P
        '
        Me.Button_Equate_D_P.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Equate_D_P.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Equate_D_P.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Equate_D_P.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Equate_D_P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Equate_D_P.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Equate_D_P.Image = My.Resources.Resources.equate_l_r_16x44
        Me.Button_Equate_D_P.Location = New System.Drawing.Point(2, 10)
        Me.Button_Equate_D_P.Name = "Button_Equate_D_P"
        Me.Button_Equate_D_P.Size = New System.Drawing.Size(19, 222)
        Me.Button_Equate_D_P.TabIndex = 73
        Me.Button_Equate_D_P.TabStop = False
        Me.Button_Equate_D_P.UseVisualStyleBackColor = False
        '
        'Panel_Equate_P_D
        '
        Me.Panel_Equate_P_D.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Equate_P_D.Controls.Add(Me.Button_Equate_P_D)
        Me.Panel_Equate_P_D.Location = New System.Drawing.Point(377, 69)
        Me.Panel_Equate_P_D.Name = "Panel_Equate_P_D"
        Me.Panel_Equate_P_D.Size = New System.Drawing.Size(30, 242)
        Me.Panel_Equate_P_D.TabIndex = 30
        '
        'Button_Equate_P_D
        '
        Me.Button_Equate_P_D.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Equate_P_D.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Equate_P_D.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Equate_P_D.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Equate_P_D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Equate_P_D.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Equate_P_D.Image = My.Resources.Resources.equate_r_l_16x44
        Me.Button_Equate_P_D.Location = New System.Drawing.Point(10, 10)
        Me.Button_Equate_P_D.Name = "Button_Equate_P_D"
        Me.Button_Equate_P_D.Size = New System.Drawing.Size(19, 222)
        Me.Button_Equate_P_D.TabIndex = 73
        Me.Button_Equate_P_D.TabStop = False
        Me.Button_Equate_P_D.UseVisualStyleBackColor = False
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 375)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(798, 44)
        Me.Panel_Buttonbar.TabIndex = 23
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
        Me.Panel_Head.Size = New System.Drawing.Size(798, 38)
        Me.Panel_Head.TabIndex = 22
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(428, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_EINSTELLUNGEN FÜR STANDARD-STANGENMATERIAL"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.prop_standard_bar_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 6)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(662, 425)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 67
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'frm_sysalio_standardprops
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(765, 458)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Equate_P_D)
        Me.Controls.Add(Me.Panel_Equate_D_P)
        Me.Controls.Add(Me.Panel_Choice)
        Me.Controls.Add(Me.Panel_Head_Project)
        Me.Controls.Add(Me.Panel_Head_Default)
        Me.Controls.Add(Me.Panel_Project)
        Me.Controls.Add(Me.Panel_Default)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_standardprops"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_standardprops"
        Me.Panel_Default.ResumeLayout(False)
        Me.Panel_ClampAdd.ResumeLayout(False)
        Me.Panel_ClampAdd.PerformLayout()
        CType(Me.PictureBox_ClampAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ArtikelNr.ResumeLayout(False)
        Me.Panel_ArtikelNr.PerformLayout()
        Me.Panel_EndAdd.ResumeLayout(False)
        Me.Panel_EndAdd.PerformLayout()
        CType(Me.PictureBox_EndAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_CutAdd.ResumeLayout(False)
        Me.Panel_CutAdd.PerformLayout()
        CType(Me.PictureBox_CutAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_LLmin.ResumeLayout(False)
        Me.Panel_LLmin.PerformLayout()
        CType(Me.PictureBox_Info_LLmin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Length.ResumeLayout(False)
        Me.Panel_Length.PerformLayout()
        Me.Panel_BasicPrice.ResumeLayout(False)
        Me.Panel_BasicPrice.PerformLayout()
        Me.Panel_kgm.ResumeLayout(False)
        Me.Panel_kgm.PerformLayout()
        Me.Panel_HZ.ResumeLayout(False)
        Me.Panel_HZ.PerformLayout()
        Me.Panel_Project.ResumeLayout(False)
        Me.Panel_ClampAdd_P.ResumeLayout(False)
        Me.Panel_ClampAdd_P.PerformLayout()
        CType(Me.PictureBox_ClampAdd_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ArtikelNr_P.ResumeLayout(False)
        Me.Panel_ArtikelNr_P.PerformLayout()
        Me.Panel_EndAdd_P.ResumeLayout(False)
        Me.Panel_EndAdd_P.PerformLayout()
        CType(Me.PictureBox_EndAdd_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_CutAdd_P.ResumeLayout(False)
        Me.Panel_CutAdd_P.PerformLayout()
        CType(Me.PictureBox_CutAdd_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_LLmin_P.ResumeLayout(False)
        Me.Panel_LLmin_P.PerformLayout()
        CType(Me.PictureBox_Info_LLmin_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Length_P.ResumeLayout(False)
        Me.Panel_Length_P.PerformLayout()
        Me.Panel_BasicPrice_P.ResumeLayout(False)
        Me.Panel_BasicPrice_P.PerformLayout()
        Me.Panel_kgm_P.ResumeLayout(False)
        Me.Panel_kgm_P.PerformLayout()
        Me.Panel_HZ_P.ResumeLayout(False)
        Me.Panel_HZ_P.PerformLayout()
        Me.Panel_Head_Default.ResumeLayout(False)
        Me.Panel_Head_Project.ResumeLayout(False)
        Me.Panel_Choice.ResumeLayout(False)
        Me.Panel_Equate_D_P.ResumeLayout(False)
        Me.Panel_Equate_P_D.ResumeLayout(False)
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
