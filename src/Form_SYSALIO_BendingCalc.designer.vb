Partial Class Form_SYSALIO_BendingCalc
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_BendingCalc))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Profil_Info = New System.Windows.Forms.Panel()
        Me.Panel_Beam_Geo = New System.Windows.Forms.Panel()
        Me.DataGridView_Geo = New System.Windows.Forms.DataGridView()
        Me.Panel_PictureBox_GFX = New System.Windows.Forms.Panel()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.Label_Head_Geo = New System.Windows.Forms.Label()
        Me.Panel_W = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_W = New System.Windows.Forms.PictureBox()
        Me.Label_U_W = New System.Windows.Forms.Label()
        Me.TextBox_W = New System.Windows.Forms.TextBox()
        Me.Label_W = New System.Windows.Forms.Label()
        Me.Panel_kgm = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_kgm = New System.Windows.Forms.PictureBox()
        Me.Label_U_kgm = New System.Windows.Forms.Label()
        Me.TextBox_kgm = New System.Windows.Forms.TextBox()
        Me.Label_kgm = New System.Windows.Forms.Label()
        Me.Panel_Orientation = New System.Windows.Forms.Panel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel_I = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_I = New System.Windows.Forms.PictureBox()
        Me.Label_U_I = New System.Windows.Forms.Label()
        Me.TextBox_I = New System.Windows.Forms.TextBox()
        Me.Label_I = New System.Windows.Forms.Label()
        Me.Panel_MatInfo = New System.Windows.Forms.Panel()
        Me.Panel_SigmaBzul = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_SigmaBzul = New System.Windows.Forms.PictureBox()
        Me.Label_U_SigmaBzul = New System.Windows.Forms.Label()
        Me.TextBox_SigmaBzul = New System.Windows.Forms.TextBox()
        Me.Label_SigmaBzul = New System.Windows.Forms.Label()
        Me.Panel_Mat = New System.Windows.Forms.Panel()
        Me.Button_ViewMatInfo = New System.Windows.Forms.Button()
        Me.Label_Mat_Text = New System.Windows.Forms.Label()
        Me.Label_Mat = New System.Windows.Forms.Label()
        Me.Panel_EModul = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_EModul = New System.Windows.Forms.PictureBox()
        Me.Label_U_EModul = New System.Windows.Forms.Label()
        Me.TextBox_EModul = New System.Windows.Forms.TextBox()
        Me.Label_EModul = New System.Windows.Forms.Label()
        Me.Label_Head_Mat = New System.Windows.Forms.Label()
        Me.Panel_Results = New System.Windows.Forms.Panel()
        Me.DataGridView_Results = New System.Windows.Forms.DataGridView()
        Me.Label_Head_Results = New System.Windows.Forms.Label()
        Me.Panel_TypeOfStress = New System.Windows.Forms.Panel()
        Me.Panel_Dzul = New System.Windows.Forms.Panel()
        Me.TextBox_Dzul = New System.Windows.Forms.TextBox()
        Me.Label_Dzul = New System.Windows.Forms.Label()
        Me.Panel_XPos = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_XPos = New System.Windows.Forms.PictureBox()
        Me.Label_U_XPos = New System.Windows.Forms.Label()
        Me.TextBox_XPos = New System.Windows.Forms.TextBox()
        Me.Label_XPos = New System.Windows.Forms.Label()
        Me.Panel_q = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_q = New System.Windows.Forms.PictureBox()
        Me.Label_U_q = New System.Windows.Forms.Label()
        Me.TextBox_q = New System.Windows.Forms.TextBox()
        Me.Label_q = New System.Windows.Forms.Label()
        Me.Label_TypeOfStress = New System.Windows.Forms.Label()
        Me.Panel_ForcePos = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_ForcePos = New System.Windows.Forms.PictureBox()
        Me.Label_U_ForcePos = New System.Windows.Forms.Label()
        Me.TextBox_ForcePos = New System.Windows.Forms.TextBox()
        Me.Label_ForcePos = New System.Windows.Forms.Label()
        Me.Panel_Force = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_Force = New System.Windows.Forms.PictureBox()
        Me.Label_U_Force = New System.Windows.Forms.Label()
        Me.TextBox_Force = New System.Windows.Forms.TextBox()
        Me.Label_Force = New System.Windows.Forms.Label()
        Me.Panel_Length = New System.Windows.Forms.Panel()
        Me.PictureBox_Warning_Length = New System.Windows.Forms.PictureBox()
        Me.Label_U_Length = New System.Windows.Forms.Label()
        Me.TextBox_Length = New System.Windows.Forms.TextBox()
        Me.Label_Length = New System.Windows.Forms.Label()
        Me.Button_Combo_TypeOfStress = New System.Windows.Forms.Button()
        Me.Panel_Img = New System.Windows.Forms.Panel()
        Me.Label_Head_TypeOfStress = New System.Windows.Forms.Label()
        Me.ComboBox_TypeOfStress = New System.Windows.Forms.ComboBox()
        Me.Panel_Beam_Data = New System.Windows.Forms.Panel()
        Me.Label_Bez_Info = New System.Windows.Forms.Label()
        Me.Button_Select_SFP = New System.Windows.Forms.Button()
        Me.Panel_HZ = New System.Windows.Forms.Panel()
        Me.Label_HZ_Text = New System.Windows.Forms.Label()
        Me.Label_HZ = New System.Windows.Forms.Label()
        Me.Label_Head_BeamData = New System.Windows.Forms.Label()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Print = New System.Windows.Forms.Button()
        Me.Button_Copy = New System.Windows.Forms.Button()
        Me.Panel_Dec = New System.Windows.Forms.Panel()
        Me.Label_Dec = New System.Windows.Forms.Label()
        Me.Button_Dec_Minus = New System.Windows.Forms.Button()
        Me.Button_Dec_Plus = New System.Windows.Forms.Button()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox_TypeOfStress_15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_TypeOfStress_13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_TypeOfStress_12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_TypeOfStress_06 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_TypeOfStress_03 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_TypeOfStress_02 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_TypeOfStress_01 = New System.Windows.Forms.PictureBox()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Profil_Info.SuspendLayout()
        Me.Panel_Beam_Geo.SuspendLayout()
        CType(Me.DataGridView_Geo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PictureBox_GFX.SuspendLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_W.SuspendLayout()
        CType(Me.PictureBox_Warning_W, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_kgm.SuspendLayout()
        CType(Me.PictureBox_Warning_kgm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Orientation.SuspendLayout()
        Me.Panel_I.SuspendLayout()
        CType(Me.PictureBox_Warning_I, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_MatInfo.SuspendLayout()
        Me.Panel_SigmaBzul.SuspendLayout()
        CType(Me.PictureBox_Warning_SigmaBzul, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Mat.SuspendLayout()
        Me.Panel_EModul.SuspendLayout()
        CType(Me.PictureBox_Warning_EModul, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Results.SuspendLayout()
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_TypeOfStress.SuspendLayout()
        Me.Panel_Dzul.SuspendLayout()
        Me.Panel_XPos.SuspendLayout()
        CType(Me.PictureBox_Warning_XPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_q.SuspendLayout()
        CType(Me.PictureBox_Warning_q, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ForcePos.SuspendLayout()
        CType(Me.PictureBox_Warning_ForcePos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Force.SuspendLayout()
        CType(Me.PictureBox_Warning_Force, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Length.SuspendLayout()
        CType(Me.PictureBox_Warning_Length, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Beam_Data.SuspendLayout()
        Me.Panel_HZ.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Dec.SuspendLayout()
        CType(Me.PictureBox_TypeOfStress_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TypeOfStress_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TypeOfStress_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TypeOfStress_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TypeOfStress_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TypeOfStress_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_TypeOfStress_01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(920, 38)
        Me.Panel_Head.TabIndex = 20
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(160, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_DEFLECTION.CALC"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.bendingcalc_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Profil_Info
        '
        Me.Panel_Profil_Info.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Profil_Info.Controls.Add(Me.Panel_Beam_Geo)
        Me.Panel_Profil_Info.Controls.Add(Me.Panel_MatInfo)
        Me.Panel_Profil_Info.Controls.Add(Me.Panel_Results)
        Me.Panel_Profil_Info.Controls.Add(Me.Panel_TypeOfStress)
        Me.Panel_Profil_Info.Controls.Add(Me.Panel_Beam_Data)
        Me.Panel_Profil_Info.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Profil_Info.Name = "Panel_Profil_Info"
        Me.Panel_Profil_Info.Size = New System.Drawing.Size(840, 666)
        Me.Panel_Profil_Info.TabIndex = 21
        '
        'Panel_Beam_Geo
        '
        Me.Panel_Beam_Geo.Controls.Add(Me.DataGridView_Geo)
        Me.Panel_Beam_Geo.Controls.Add(Me.Panel_PictureBox_GFX)
        Me.Panel_Beam_Geo.Controls.Add(Me.Label_Head_Geo)
        Me.Panel_Beam_Geo.Controls.Add(Me.Panel_W)
        Me.Panel_Beam_Geo.Controls.Add(Me.Panel_kgm)
        Me.Panel_Beam_Geo.Controls.Add(Me.Panel_Orientation)
        Me.Panel_Beam_Geo.Controls.Add(Me.Panel_I)
        Me.Panel_Beam_Geo.Location = New System.Drawing.Point(0, 149)
        Me.Panel_Beam_Geo.Name = "Panel_Beam_Geo"
        Me.Panel_Beam_Geo.Size = New System.Drawing.Size(420, 375)
        Me.Panel_Beam_Geo.TabIndex = 72
        '
        'DataGridView_Geo
        '
        Me.DataGridView_Geo.AllowUserToAddRows = False
        Me.DataGridView_Geo.AllowUserToDeleteRows = False
        Me.DataGridView_Geo.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Geo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_Geo.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.DataGridView_Geo.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Geo.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Geo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_Geo.ColumnHeadersHeight = 24
        Me.DataGridView_Geo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Geo.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_Geo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Geo.EnableHeadersVisualStyles = False
        Me.DataGridView_Geo.GridColor = System.Drawing.Color.White
        Me.DataGridView_Geo.Location = New System.Drawing.Point(218, 35)
        Me.DataGridView_Geo.MultiSelect = False
        Me.DataGridView_Geo.Name = "DataGridView_Geo"
        Me.DataGridView_Geo.ReadOnly = True
        Me.DataGridView_Geo.RowHeadersVisible = False
        Me.DataGridView_Geo.RowTemplate.Height = 17
        Me.DataGridView_Geo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Geo.ShowCellErrors = False
        Me.DataGridView_Geo.ShowCellToolTips = False
        Me.DataGridView_Geo.ShowEditingIcon = False
        Me.DataGridView_Geo.ShowRowErrors = False
        Me.DataGridView_Geo.Size = New System.Drawing.Size(192, 198)
        Me.DataGridView_Geo.TabIndex = 146
        Me.DataGridView_Geo.TabStop = False
        '
        'Panel_PictureBox_GFX
        '
        Me.Panel_PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_PictureBox_GFX.Controls.Add(Me.PictureBox_GFX)
        Me.Panel_PictureBox_GFX.Location = New System.Drawing.Point(10, 35)
        Me.Panel_PictureBox_GFX.Name = "Panel_PictureBox_GFX"
        Me.Panel_PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.Panel_PictureBox_GFX.TabIndex = 145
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
        'Label_Head_Geo
        '
        Me.Label_Head_Geo.AutoSize = True
        Me.Label_Head_Geo.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_Geo.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Geo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Geo.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Geo.Name = "Label_Head_Geo"
        Me.Label_Head_Geo.Size = New System.Drawing.Size(205, 18)
        Me.Label_Head_Geo.TabIndex = 136
        Me.Label_Head_Geo.Text = "_Geometrieabhängige Angaben"
        Me.Label_Head_Geo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_W
        '
        Me.Panel_W.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_W.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_W.Controls.Add(Me.PictureBox_Warning_W)
        Me.Panel_W.Controls.Add(Me.Label_U_W)
        Me.Panel_W.Controls.Add(Me.TextBox_W)
        Me.Panel_W.Controls.Add(Me.Label_W)
        Me.Panel_W.Location = New System.Drawing.Point(10, 318)
        Me.Panel_W.Name = "Panel_W"
        Me.Panel_W.Size = New System.Drawing.Size(400, 22)
        Me.Panel_W.TabIndex = 141
        '
        'PictureBox_Warning_W
        '
        Me.PictureBox_Warning_W.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_W.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_W.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_W.Name = "PictureBox_Warning_W"
        Me.PictureBox_Warning_W.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_W.TabIndex = 13
        Me.PictureBox_Warning_W.TabStop = False
        '
        'Label_U_W
        '
        Me.Label_U_W.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_W.ForeColor = System.Drawing.Color.Black
        Me.Label_U_W.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_W.Name = "Label_U_W"
        Me.Label_U_W.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_W.TabIndex = 2
        Me.Label_U_W.Text = "cm³"
        Me.Label_U_W.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_W
        '
        Me.TextBox_W.BackColor = System.Drawing.Color.White
        Me.TextBox_W.ForeColor = System.Drawing.Color.Black
        Me.TextBox_W.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_W.MaxLength = 255
        Me.TextBox_W.Name = "TextBox_W"
        Me.TextBox_W.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_W.TabIndex = 2
        Me.TextBox_W.Text = "0"
        Me.TextBox_W.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_W.WordWrap = False
        '
        'Label_W
        '
        Me.Label_W.BackColor = System.Drawing.Color.Transparent
        Me.Label_W.ForeColor = System.Drawing.Color.Black
        Me.Label_W.Location = New System.Drawing.Point(5, 2)
        Me.Label_W.Name = "Label_W"
        Me.Label_W.Size = New System.Drawing.Size(245, 18)
        Me.Label_W.TabIndex = 0
        Me.Label_W.Text = "_Elastisches Widerstandsmoment Wel:"
        Me.Label_W.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_kgm
        '
        Me.Panel_kgm.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_kgm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_kgm.Controls.Add(Me.PictureBox_Warning_kgm)
        Me.Panel_kgm.Controls.Add(Me.Label_U_kgm)
        Me.Panel_kgm.Controls.Add(Me.TextBox_kgm)
        Me.Panel_kgm.Controls.Add(Me.Label_kgm)
        Me.Panel_kgm.Location = New System.Drawing.Point(10, 343)
        Me.Panel_kgm.Name = "Panel_kgm"
        Me.Panel_kgm.Size = New System.Drawing.Size(400, 22)
        Me.Panel_kgm.TabIndex = 50
        '
        'PictureBox_Warning_kgm
        '
        Me.PictureBox_Warning_kgm.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_kgm.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_kgm.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_kgm.Name = "PictureBox_Warning_kgm"
        Me.PictureBox_Warning_kgm.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_kgm.TabIndex = 13
        Me.PictureBox_Warning_kgm.TabStop = False
        '
        'Label_U_kgm
        '
        Me.Label_U_kgm.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_kgm.ForeColor = System.Drawing.Color.Black
        Me.Label_U_kgm.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_kgm.Name = "Label_U_kgm"
        Me.Label_U_kgm.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_kgm.TabIndex = 2
        Me.Label_U_kgm.Text = "kg/m"
        Me.Label_U_kgm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_kgm
        '
        Me.TextBox_kgm.BackColor = System.Drawing.Color.White
        Me.TextBox_kgm.ForeColor = System.Drawing.Color.Black
        Me.TextBox_kgm.Location = New System.Drawing.Point(250, 2)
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
        Me.Label_kgm.Size = New System.Drawing.Size(245, 18)
        Me.Label_kgm.TabIndex = 0
        Me.Label_kgm.Text = "_Längenbezogene Masse m':"
        Me.Label_kgm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Orientation
        '
        Me.Panel_Orientation.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Orientation.BackgroundImage = My.Resources.Resources.input_2x_400x47
        Me.Panel_Orientation.Controls.Add(Me.RadioButton2)
        Me.Panel_Orientation.Controls.Add(Me.RadioButton1)
        Me.Panel_Orientation.Location = New System.Drawing.Point(10, 243)
        Me.Panel_Orientation.Name = "Panel_Orientation"
        Me.Panel_Orientation.Size = New System.Drawing.Size(400, 47)
        Me.Panel_Orientation.TabIndex = 51
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(4, 26)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(246, 17)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "_Querschnittslage - Biegung um z-Achse:"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(4, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(246, 17)
        Me.RadioButton1.TabIndex = 28
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "_Querschnittslage - Biegung um y-Achse:"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel_I
        '
        Me.Panel_I.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_I.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_I.Controls.Add(Me.PictureBox_Warning_I)
        Me.Panel_I.Controls.Add(Me.Label_U_I)
        Me.Panel_I.Controls.Add(Me.TextBox_I)
        Me.Panel_I.Controls.Add(Me.Label_I)
        Me.Panel_I.Location = New System.Drawing.Point(10, 293)
        Me.Panel_I.Name = "Panel_I"
        Me.Panel_I.Size = New System.Drawing.Size(400, 22)
        Me.Panel_I.TabIndex = 140
        '
        'PictureBox_Warning_I
        '
        Me.PictureBox_Warning_I.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_I.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_I.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_I.Name = "PictureBox_Warning_I"
        Me.PictureBox_Warning_I.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_I.TabIndex = 12
        Me.PictureBox_Warning_I.TabStop = False
        '
        'Label_U_I
        '
        Me.Label_U_I.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_I.ForeColor = System.Drawing.Color.Black
        Me.Label_U_I.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_I.Name = "Label_U_I"
        Me.Label_U_I.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_I.TabIndex = 2
        Me.Label_U_I.Text = "cm⁴"
        Me.Label_U_I.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_I
        '
        Me.TextBox_I.BackColor = System.Drawing.Color.White
        Me.TextBox_I.ForeColor = System.Drawing.Color.Black
        Me.TextBox_I.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_I.MaxLength = 255
        Me.TextBox_I.Name = "TextBox_I"
        Me.TextBox_I.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_I.TabIndex = 1
        Me.TextBox_I.Text = "0"
        Me.TextBox_I.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_I.WordWrap = False
        '
        'Label_I
        '
        Me.Label_I.BackColor = System.Drawing.Color.Transparent
        Me.Label_I.ForeColor = System.Drawing.Color.Black
        Me.Label_I.Location = New System.Drawing.Point(5, 2)
        Me.Label_I.Name = "Label_I"
        Me.Label_I.Size = New System.Drawing.Size(245, 18)
        Me.Label_I.TabIndex = 0
        Me.Label_I.Text = "_Axiales Flächenmoment 2.Grades I:"
        Me.Label_I.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_MatInfo
        '
        Me.Panel_MatInfo.Controls.Add(Me.Panel_SigmaBzul)
        Me.Panel_MatInfo.Controls.Add(Me.Panel_Mat)
        Me.Panel_MatInfo.Controls.Add(Me.Panel_EModul)
        Me.Panel_MatInfo.Controls.Add(Me.Label_Head_Mat)
        Me.Panel_MatInfo.Location = New System.Drawing.Point(0, 524)
        Me.Panel_MatInfo.Name = "Panel_MatInfo"
        Me.Panel_MatInfo.Size = New System.Drawing.Size(420, 117)
        Me.Panel_MatInfo.TabIndex = 71
        '
        'Panel_SigmaBzul
        '
        Me.Panel_SigmaBzul.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_SigmaBzul.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_SigmaBzul.Controls.Add(Me.PictureBox_Warning_SigmaBzul)
        Me.Panel_SigmaBzul.Controls.Add(Me.Label_U_SigmaBzul)
        Me.Panel_SigmaBzul.Controls.Add(Me.TextBox_SigmaBzul)
        Me.Panel_SigmaBzul.Controls.Add(Me.Label_SigmaBzul)
        Me.Panel_SigmaBzul.Location = New System.Drawing.Point(10, 85)
        Me.Panel_SigmaBzul.Name = "Panel_SigmaBzul"
        Me.Panel_SigmaBzul.Size = New System.Drawing.Size(400, 22)
        Me.Panel_SigmaBzul.TabIndex = 139
        '
        'PictureBox_Warning_SigmaBzul
        '
        Me.PictureBox_Warning_SigmaBzul.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_SigmaBzul.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_SigmaBzul.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_SigmaBzul.Name = "PictureBox_Warning_SigmaBzul"
        Me.PictureBox_Warning_SigmaBzul.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_SigmaBzul.TabIndex = 13
        Me.PictureBox_Warning_SigmaBzul.TabStop = False
        '
        'Label_U_SigmaBzul
        '
        Me.Label_U_SigmaBzul.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_SigmaBzul.ForeColor = System.Drawing.Color.Black
        Me.Label_U_SigmaBzul.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_SigmaBzul.Name = "Label_U_SigmaBzul"
        Me.Label_U_SigmaBzul.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_SigmaBzul.TabIndex = 2
        Me.Label_U_SigmaBzul.Text = "N/mm²"
        Me.Label_U_SigmaBzul.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_SigmaBzul
        '
        Me.TextBox_SigmaBzul.BackColor = System.Drawing.Color.White
        Me.TextBox_SigmaBzul.ForeColor = System.Drawing.Color.Black
        Me.TextBox_SigmaBzul.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_SigmaBzul.MaxLength = 255
        Me.TextBox_SigmaBzul.Name = "TextBox_SigmaBzul"
        Me.TextBox_SigmaBzul.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_SigmaBzul.TabIndex = 5
        Me.TextBox_SigmaBzul.Text = "0"
        Me.TextBox_SigmaBzul.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_SigmaBzul.WordWrap = False
        '
        'Label_SigmaBzul
        '
        Me.Label_SigmaBzul.BackColor = System.Drawing.Color.Transparent
        Me.Label_SigmaBzul.ForeColor = System.Drawing.Color.Black
        Me.Label_SigmaBzul.Location = New System.Drawing.Point(5, 2)
        Me.Label_SigmaBzul.Name = "Label_SigmaBzul"
        Me.Label_SigmaBzul.Size = New System.Drawing.Size(245, 18)
        Me.Label_SigmaBzul.TabIndex = 0
        Me.Label_SigmaBzul.Text = "_mittlere Streckgrenze Re / Dehngrenze Rp0,2:"
        Me.Label_SigmaBzul.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Mat
        '
        Me.Panel_Mat.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Mat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Mat.Controls.Add(Me.Button_ViewMatInfo)
        Me.Panel_Mat.Controls.Add(Me.Label_Mat_Text)
        Me.Panel_Mat.Controls.Add(Me.Label_Mat)
        Me.Panel_Mat.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Mat.Name = "Panel_Mat"
        Me.Panel_Mat.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Mat.TabIndex = 147
        '
        'Button_ViewMatInfo
        '
        Me.Button_ViewMatInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_ViewMatInfo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_ViewMatInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ViewMatInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ViewMatInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ViewMatInfo.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ViewMatInfo.ForeColor = System.Drawing.Color.Black
        Me.Button_ViewMatInfo.Image = My.Resources.Resources.info_16
        Me.Button_ViewMatInfo.Location = New System.Drawing.Point(378, 0)
        Me.Button_ViewMatInfo.Name = "Button_ViewMatInfo"
        Me.Button_ViewMatInfo.Size = New System.Drawing.Size(22, 22)
        Me.Button_ViewMatInfo.TabIndex = 148
        Me.Button_ViewMatInfo.TabStop = False
        Me.Button_ViewMatInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ViewMatInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ViewMatInfo.UseVisualStyleBackColor = False
        '
        'Label_Mat_Text
        '
        Me.Label_Mat_Text.AutoEllipsis = True
        Me.Label_Mat_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mat_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Mat_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Mat_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Mat_Text.Location = New System.Drawing.Point(128, 0)
        Me.Label_Mat_Text.Name = "Label_Mat_Text"
        Me.Label_Mat_Text.Size = New System.Drawing.Size(250, 22)
        Me.Label_Mat_Text.TabIndex = 53
        Me.Label_Mat_Text.Text = "---"
        Me.Label_Mat_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Mat_Text.UseMnemonic = False
        '
        'Label_Mat
        '
        Me.Label_Mat.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mat.ForeColor = System.Drawing.Color.Black
        Me.Label_Mat.Location = New System.Drawing.Point(5, 2)
        Me.Label_Mat.Name = "Label_Mat"
        Me.Label_Mat.Size = New System.Drawing.Size(123, 18)
        Me.Label_Mat.TabIndex = 0
        Me.Label_Mat.Text = "_Material / Werkstoff:"
        Me.Label_Mat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_EModul
        '
        Me.Panel_EModul.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_EModul.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_EModul.Controls.Add(Me.PictureBox_Warning_EModul)
        Me.Panel_EModul.Controls.Add(Me.Label_U_EModul)
        Me.Panel_EModul.Controls.Add(Me.TextBox_EModul)
        Me.Panel_EModul.Controls.Add(Me.Label_EModul)
        Me.Panel_EModul.Location = New System.Drawing.Point(10, 60)
        Me.Panel_EModul.Name = "Panel_EModul"
        Me.Panel_EModul.Size = New System.Drawing.Size(400, 22)
        Me.Panel_EModul.TabIndex = 138
        '
        'PictureBox_Warning_EModul
        '
        Me.PictureBox_Warning_EModul.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_EModul.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_EModul.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_EModul.Name = "PictureBox_Warning_EModul"
        Me.PictureBox_Warning_EModul.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_EModul.TabIndex = 13
        Me.PictureBox_Warning_EModul.TabStop = False
        '
        'Label_U_EModul
        '
        Me.Label_U_EModul.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_EModul.ForeColor = System.Drawing.Color.Black
        Me.Label_U_EModul.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_EModul.Name = "Label_U_EModul"
        Me.Label_U_EModul.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_EModul.TabIndex = 2
        Me.Label_U_EModul.Text = "N/mm²"
        Me.Label_U_EModul.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_EModul
        '
        Me.TextBox_EModul.BackColor = System.Drawing.Color.White
        Me.TextBox_EModul.ForeColor = System.Drawing.Color.Black
        Me.TextBox_EModul.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_EModul.MaxLength = 255
        Me.TextBox_EModul.Name = "TextBox_EModul"
        Me.TextBox_EModul.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_EModul.TabIndex = 4
        Me.TextBox_EModul.Text = "0"
        Me.TextBox_EModul.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_EModul.WordWrap = False
        '
        'Label_EModul
        '
        Me.Label_EModul.BackColor = System.Drawing.Color.Transparent
        Me.Label_EModul.ForeColor = System.Drawing.Color.Black
        Me.Label_EModul.Location = New System.Drawing.Point(5, 2)
        Me.Label_EModul.Name = "Label_EModul"
        Me.Label_EModul.Size = New System.Drawing.Size(245, 18)
        Me.Label_EModul.TabIndex = 0
        Me.Label_EModul.Text = "_Elastizitätsmodul E (bei 20°C):"
        Me.Label_EModul.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Head_Mat
        '
        Me.Label_Head_Mat.AutoSize = True
        Me.Label_Head_Mat.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_Mat.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Mat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Mat.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Mat.Name = "Label_Head_Mat"
        Me.Label_Head_Mat.Size = New System.Drawing.Size(143, 18)
        Me.Label_Head_Mat.TabIndex = 137
        Me.Label_Head_Mat.Text = "_Werkstoffkenndaten"
        Me.Label_Head_Mat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Results
        '
        Me.Panel_Results.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Results.Controls.Add(Me.DataGridView_Results)
        Me.Panel_Results.Controls.Add(Me.Label_Head_Results)
        Me.Panel_Results.Location = New System.Drawing.Point(420, 402)
        Me.Panel_Results.Name = "Panel_Results"
        Me.Panel_Results.Size = New System.Drawing.Size(420, 264)
        Me.Panel_Results.TabIndex = 70
        '
        'DataGridView_Results
        '
        Me.DataGridView_Results.AllowUserToAddRows = False
        Me.DataGridView_Results.AllowUserToDeleteRows = False
        Me.DataGridView_Results.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Results.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_Results.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Results.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Results.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Results.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_Results.ColumnHeadersHeight = 24
        Me.DataGridView_Results.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Results.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_Results.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Results.EnableHeadersVisualStyles = False
        Me.DataGridView_Results.GridColor = System.Drawing.Color.White
        Me.DataGridView_Results.Location = New System.Drawing.Point(10, 30)
        Me.DataGridView_Results.MultiSelect = False
        Me.DataGridView_Results.Name = "DataGridView_Results"
        Me.DataGridView_Results.ReadOnly = True
        Me.DataGridView_Results.RowHeadersVisible = False
        Me.DataGridView_Results.RowTemplate.Height = 17
        Me.DataGridView_Results.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Results.ShowCellErrors = False
        Me.DataGridView_Results.ShowCellToolTips = False
        Me.DataGridView_Results.ShowEditingIcon = False
        Me.DataGridView_Results.ShowRowErrors = False
        Me.DataGridView_Results.Size = New System.Drawing.Size(400, 224)
        Me.DataGridView_Results.TabIndex = 101
        Me.DataGridView_Results.TabStop = False
        '
        'Label_Head_Results
        '
        Me.Label_Head_Results.AutoSize = True
        Me.Label_Head_Results.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_Results.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Results.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Results.Location = New System.Drawing.Point(10, 6)
        Me.Label_Head_Results.Name = "Label_Head_Results"
        Me.Label_Head_Results.Size = New System.Drawing.Size(89, 19)
        Me.Label_Head_Results.TabIndex = 100
        Me.Label_Head_Results.Text = "_Ergebnisse"
        '
        'Panel_TypeOfStress
        '
        Me.Panel_TypeOfStress.Controls.Add(Me.Panel_Dzul)
        Me.Panel_TypeOfStress.Controls.Add(Me.Panel_XPos)
        Me.Panel_TypeOfStress.Controls.Add(Me.Panel_q)
        Me.Panel_TypeOfStress.Controls.Add(Me.Label_TypeOfStress)
        Me.Panel_TypeOfStress.Controls.Add(Me.Panel_ForcePos)
        Me.Panel_TypeOfStress.Controls.Add(Me.Panel_Force)
        Me.Panel_TypeOfStress.Controls.Add(Me.Panel_Length)
        Me.Panel_TypeOfStress.Controls.Add(Me.Button_Combo_TypeOfStress)
        Me.Panel_TypeOfStress.Controls.Add(Me.Panel_Img)
        Me.Panel_TypeOfStress.Controls.Add(Me.Label_Head_TypeOfStress)
        Me.Panel_TypeOfStress.Controls.Add(Me.ComboBox_TypeOfStress)
        Me.Panel_TypeOfStress.Location = New System.Drawing.Point(420, 0)
        Me.Panel_TypeOfStress.Name = "Panel_TypeOfStress"
        Me.Panel_TypeOfStress.Size = New System.Drawing.Size(420, 402)
        Me.Panel_TypeOfStress.TabIndex = 1
        '
        'Panel_Dzul
        '
        Me.Panel_Dzul.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dzul.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dzul.Controls.Add(Me.TextBox_Dzul)
        Me.Panel_Dzul.Controls.Add(Me.Label_Dzul)
        Me.Panel_Dzul.Location = New System.Drawing.Point(10, 370)
        Me.Panel_Dzul.Name = "Panel_Dzul"
        Me.Panel_Dzul.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dzul.TabIndex = 151
        '
        'TextBox_Dzul
        '
        Me.TextBox_Dzul.BackColor = System.Drawing.Color.White
        Me.TextBox_Dzul.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dzul.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dzul.MaxLength = 255
        Me.TextBox_Dzul.Name = "TextBox_Dzul"
        Me.TextBox_Dzul.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dzul.TabIndex = 11
        Me.TextBox_Dzul.Text = "1000"
        Me.TextBox_Dzul.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dzul.WordWrap = False
        '
        'Label_Dzul
        '
        Me.Label_Dzul.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dzul.ForeColor = System.Drawing.Color.Black
        Me.Label_Dzul.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dzul.Name = "Label_Dzul"
        Me.Label_Dzul.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dzul.TabIndex = 0
        Me.Label_Dzul.Text = "_Vorgabe zur zulässigen Durchbiegung ƒzul = L/:"
        Me.Label_Dzul.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_XPos
        '
        Me.Panel_XPos.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_XPos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_XPos.Controls.Add(Me.PictureBox_Warning_XPos)
        Me.Panel_XPos.Controls.Add(Me.Label_U_XPos)
        Me.Panel_XPos.Controls.Add(Me.TextBox_XPos)
        Me.Panel_XPos.Controls.Add(Me.Label_XPos)
        Me.Panel_XPos.Location = New System.Drawing.Point(6, 250)
        Me.Panel_XPos.Name = "Panel_XPos"
        Me.Panel_XPos.Size = New System.Drawing.Size(400, 22)
        Me.Panel_XPos.TabIndex = 150
        '
        'PictureBox_Warning_XPos
        '
        Me.PictureBox_Warning_XPos.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_XPos.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_XPos.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_XPos.Name = "PictureBox_Warning_XPos"
        Me.PictureBox_Warning_XPos.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_XPos.TabIndex = 13
        Me.PictureBox_Warning_XPos.TabStop = False
        '
        'Label_U_XPos
        '
        Me.Label_U_XPos.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_XPos.ForeColor = System.Drawing.Color.Black
        Me.Label_U_XPos.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_XPos.Name = "Label_U_XPos"
        Me.Label_U_XPos.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_XPos.TabIndex = 2
        Me.Label_U_XPos.Text = "mm"
        Me.Label_U_XPos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_XPos
        '
        Me.TextBox_XPos.BackColor = System.Drawing.Color.White
        Me.TextBox_XPos.ForeColor = System.Drawing.Color.Black
        Me.TextBox_XPos.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_XPos.MaxLength = 255
        Me.TextBox_XPos.Name = "TextBox_XPos"
        Me.TextBox_XPos.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_XPos.TabIndex = 7
        Me.TextBox_XPos.Text = "1000"
        Me.TextBox_XPos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_XPos.WordWrap = False
        '
        'Label_XPos
        '
        Me.Label_XPos.BackColor = System.Drawing.Color.Transparent
        Me.Label_XPos.ForeColor = System.Drawing.Color.Black
        Me.Label_XPos.Location = New System.Drawing.Point(5, 2)
        Me.Label_XPos.Name = "Label_XPos"
        Me.Label_XPos.Size = New System.Drawing.Size(245, 18)
        Me.Label_XPos.TabIndex = 0
        Me.Label_XPos.Text = "_Position zur Bestimmung von Ergebnissen X:"
        Me.Label_XPos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_q
        '
        Me.Panel_q.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_q.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_q.Controls.Add(Me.PictureBox_Warning_q)
        Me.Panel_q.Controls.Add(Me.Label_U_q)
        Me.Panel_q.Controls.Add(Me.TextBox_q)
        Me.Panel_q.Controls.Add(Me.Label_q)
        Me.Panel_q.Location = New System.Drawing.Point(6, 222)
        Me.Panel_q.Name = "Panel_q"
        Me.Panel_q.Size = New System.Drawing.Size(400, 22)
        Me.Panel_q.TabIndex = 149
        '
        'PictureBox_Warning_q
        '
        Me.PictureBox_Warning_q.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_q.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_q.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_q.Name = "PictureBox_Warning_q"
        Me.PictureBox_Warning_q.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_q.TabIndex = 13
        Me.PictureBox_Warning_q.TabStop = False
        '
        'Label_U_q
        '
        Me.Label_U_q.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_q.ForeColor = System.Drawing.Color.Black
        Me.Label_U_q.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_q.Name = "Label_U_q"
        Me.Label_U_q.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_q.TabIndex = 2
        Me.Label_U_q.Text = "N/m"
        Me.Label_U_q.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_q
        '
        Me.TextBox_q.BackColor = System.Drawing.Color.White
        Me.TextBox_q.ForeColor = System.Drawing.Color.Black
        Me.TextBox_q.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_q.MaxLength = 255
        Me.TextBox_q.Name = "TextBox_q"
        Me.TextBox_q.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_q.TabIndex = 6
        Me.TextBox_q.Text = "1000"
        Me.TextBox_q.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_q.WordWrap = False
        '
        'Label_q
        '
        Me.Label_q.BackColor = System.Drawing.Color.Transparent
        Me.Label_q.ForeColor = System.Drawing.Color.Black
        Me.Label_q.Location = New System.Drawing.Point(5, 2)
        Me.Label_q.Name = "Label_q"
        Me.Label_q.Size = New System.Drawing.Size(245, 18)
        Me.Label_q.TabIndex = 0
        Me.Label_q.Text = "_Streckenlast q:"
        Me.Label_q.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_TypeOfStress
        '
        Me.Label_TypeOfStress.AutoEllipsis = True
        Me.Label_TypeOfStress.BackColor = System.Drawing.Color.Transparent
        Me.Label_TypeOfStress.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TypeOfStress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TypeOfStress.Location = New System.Drawing.Point(10, 40)
        Me.Label_TypeOfStress.Name = "Label_TypeOfStress"
        Me.Label_TypeOfStress.Size = New System.Drawing.Size(400, 40)
        Me.Label_TypeOfStress.TabIndex = 148
        Me.Label_TypeOfStress.Text = "_Frei aufliegender Träger, gefährdeter Querschnitt in der Mitte"
        '
        'Panel_ForcePos
        '
        Me.Panel_ForcePos.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_ForcePos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ForcePos.Controls.Add(Me.PictureBox_Warning_ForcePos)
        Me.Panel_ForcePos.Controls.Add(Me.Label_U_ForcePos)
        Me.Panel_ForcePos.Controls.Add(Me.TextBox_ForcePos)
        Me.Panel_ForcePos.Controls.Add(Me.Label_ForcePos)
        Me.Panel_ForcePos.Location = New System.Drawing.Point(10, 345)
        Me.Panel_ForcePos.Name = "Panel_ForcePos"
        Me.Panel_ForcePos.Size = New System.Drawing.Size(400, 22)
        Me.Panel_ForcePos.TabIndex = 147
        '
        'PictureBox_Warning_ForcePos
        '
        Me.PictureBox_Warning_ForcePos.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_ForcePos.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_ForcePos.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_ForcePos.Name = "PictureBox_Warning_ForcePos"
        Me.PictureBox_Warning_ForcePos.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_ForcePos.TabIndex = 13
        Me.PictureBox_Warning_ForcePos.TabStop = False
        '
        'Label_U_ForcePos
        '
        Me.Label_U_ForcePos.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_ForcePos.ForeColor = System.Drawing.Color.Black
        Me.Label_U_ForcePos.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_ForcePos.Name = "Label_U_ForcePos"
        Me.Label_U_ForcePos.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_ForcePos.TabIndex = 2
        Me.Label_U_ForcePos.Text = "mm"
        Me.Label_U_ForcePos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_ForcePos
        '
        Me.TextBox_ForcePos.BackColor = System.Drawing.Color.White
        Me.TextBox_ForcePos.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ForcePos.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_ForcePos.MaxLength = 255
        Me.TextBox_ForcePos.Name = "TextBox_ForcePos"
        Me.TextBox_ForcePos.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_ForcePos.TabIndex = 10
        Me.TextBox_ForcePos.Text = "1000"
        Me.TextBox_ForcePos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_ForcePos.WordWrap = False
        '
        'Label_ForcePos
        '
        Me.Label_ForcePos.BackColor = System.Drawing.Color.Transparent
        Me.Label_ForcePos.ForeColor = System.Drawing.Color.Black
        Me.Label_ForcePos.Location = New System.Drawing.Point(5, 2)
        Me.Label_ForcePos.Name = "Label_ForcePos"
        Me.Label_ForcePos.Size = New System.Drawing.Size(245, 18)
        Me.Label_ForcePos.TabIndex = 0
        Me.Label_ForcePos.Text = "_Kraftangriffsposition L1:"
        Me.Label_ForcePos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Force
        '
        Me.Panel_Force.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Force.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Force.Controls.Add(Me.PictureBox_Warning_Force)
        Me.Panel_Force.Controls.Add(Me.Label_U_Force)
        Me.Panel_Force.Controls.Add(Me.TextBox_Force)
        Me.Panel_Force.Controls.Add(Me.Label_Force)
        Me.Panel_Force.Location = New System.Drawing.Point(10, 320)
        Me.Panel_Force.Name = "Panel_Force"
        Me.Panel_Force.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Force.TabIndex = 146
        '
        'PictureBox_Warning_Force
        '
        Me.PictureBox_Warning_Force.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_Force.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_Force.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_Force.Name = "PictureBox_Warning_Force"
        Me.PictureBox_Warning_Force.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_Force.TabIndex = 13
        Me.PictureBox_Warning_Force.TabStop = False
        '
        'Label_U_Force
        '
        Me.Label_U_Force.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_Force.ForeColor = System.Drawing.Color.Black
        Me.Label_U_Force.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_Force.Name = "Label_U_Force"
        Me.Label_U_Force.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_Force.TabIndex = 2
        Me.Label_U_Force.Text = "N"
        Me.Label_U_Force.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Force
        '
        Me.TextBox_Force.BackColor = System.Drawing.Color.White
        Me.TextBox_Force.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Force.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Force.MaxLength = 255
        Me.TextBox_Force.Name = "TextBox_Force"
        Me.TextBox_Force.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Force.TabIndex = 9
        Me.TextBox_Force.Text = "1000"
        Me.TextBox_Force.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Force.WordWrap = False
        '
        'Label_Force
        '
        Me.Label_Force.BackColor = System.Drawing.Color.Transparent
        Me.Label_Force.ForeColor = System.Drawing.Color.Black
        Me.Label_Force.Location = New System.Drawing.Point(5, 2)
        Me.Label_Force.Name = "Label_Force"
        Me.Label_Force.Size = New System.Drawing.Size(245, 18)
        Me.Label_Force.TabIndex = 0
        Me.Label_Force.Text = "_Einwirkende Kraft F:"
        Me.Label_Force.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Length
        '
        Me.Panel_Length.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Length.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Length.Controls.Add(Me.PictureBox_Warning_Length)
        Me.Panel_Length.Controls.Add(Me.Label_U_Length)
        Me.Panel_Length.Controls.Add(Me.TextBox_Length)
        Me.Panel_Length.Controls.Add(Me.Label_Length)
        Me.Panel_Length.Location = New System.Drawing.Point(10, 295)
        Me.Panel_Length.Name = "Panel_Length"
        Me.Panel_Length.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Length.TabIndex = 145
        '
        'PictureBox_Warning_Length
        '
        Me.PictureBox_Warning_Length.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_Length.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_Length.Location = New System.Drawing.Point(250, 3)
        Me.PictureBox_Warning_Length.Name = "PictureBox_Warning_Length"
        Me.PictureBox_Warning_Length.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_Length.TabIndex = 13
        Me.PictureBox_Warning_Length.TabStop = False
        '
        'Label_U_Length
        '
        Me.Label_U_Length.BackColor = System.Drawing.Color.Transparent
        Me.Label_U_Length.ForeColor = System.Drawing.Color.Black
        Me.Label_U_Length.Location = New System.Drawing.Point(345, 2)
        Me.Label_U_Length.Name = "Label_U_Length"
        Me.Label_U_Length.Size = New System.Drawing.Size(40, 18)
        Me.Label_U_Length.TabIndex = 2
        Me.Label_U_Length.Text = "mm"
        Me.Label_U_Length.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Length
        '
        Me.TextBox_Length.BackColor = System.Drawing.Color.White
        Me.TextBox_Length.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Length.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Length.MaxLength = 255
        Me.TextBox_Length.Name = "TextBox_Length"
        Me.TextBox_Length.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Length.TabIndex = 8
        Me.TextBox_Length.Text = "3000"
        Me.TextBox_Length.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Length.WordWrap = False
        '
        'Label_Length
        '
        Me.Label_Length.BackColor = System.Drawing.Color.Transparent
        Me.Label_Length.ForeColor = System.Drawing.Color.Black
        Me.Label_Length.Location = New System.Drawing.Point(5, 2)
        Me.Label_Length.Name = "Label_Length"
        Me.Label_Length.Size = New System.Drawing.Size(245, 18)
        Me.Label_Length.TabIndex = 0
        Me.Label_Length.Text = "_Länge des Trägers L:"
        Me.Label_Length.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Combo_TypeOfStress
        '
        Me.Button_Combo_TypeOfStress.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Combo_TypeOfStress.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_TypeOfStress.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_TypeOfStress.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_TypeOfStress.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_TypeOfStress.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_TypeOfStress.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_TypeOfStress.Location = New System.Drawing.Point(390, 85)
        Me.Button_Combo_TypeOfStress.Name = "Button_Combo_TypeOfStress"
        Me.Button_Combo_TypeOfStress.Size = New System.Drawing.Size(20, 198)
        Me.Button_Combo_TypeOfStress.TabIndex = 54
        Me.Button_Combo_TypeOfStress.TabStop = False
        Me.Button_Combo_TypeOfStress.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_TypeOfStress.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Combo_TypeOfStress.UseVisualStyleBackColor = False
        '
        'Panel_Img
        '
        Me.Panel_Img.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Panel_Img.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Img.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Img.Location = New System.Drawing.Point(10, 85)
        Me.Panel_Img.Name = "Panel_Img"
        Me.Panel_Img.Size = New System.Drawing.Size(381, 198)
        Me.Panel_Img.TabIndex = 143
        '
        'Label_Head_TypeOfStress
        '
        Me.Label_Head_TypeOfStress.AutoSize = True
        Me.Label_Head_TypeOfStress.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_TypeOfStress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_TypeOfStress.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_TypeOfStress.Name = "Label_Head_TypeOfStress"
        Me.Label_Head_TypeOfStress.Size = New System.Drawing.Size(285, 19)
        Me.Label_Head_TypeOfStress.TabIndex = 53
        Me.Label_Head_TypeOfStress.Text = "_Art der Beanspruchung / Eingabewerte"
        '
        'ComboBox_TypeOfStress
        '
        Me.ComboBox_TypeOfStress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox_TypeOfStress.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_TypeOfStress.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_TypeOfStress.FormattingEnabled = True
        Me.ComboBox_TypeOfStress.IntegralHeight = False
        Me.ComboBox_TypeOfStress.ItemHeight = 193
        Me.ComboBox_TypeOfStress.Location = New System.Drawing.Point(10, 85)
        Me.ComboBox_TypeOfStress.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_TypeOfStress.MaxDropDownItems = 3
        Me.ComboBox_TypeOfStress.Name = "ComboBox_TypeOfStress"
        Me.ComboBox_TypeOfStress.Size = New System.Drawing.Size(400, 199)
        Me.ComboBox_TypeOfStress.TabIndex = 144
        Me.ComboBox_TypeOfStress.TabStop = False
        '
        'Panel_Beam_Data
        '
        Me.Panel_Beam_Data.Controls.Add(Me.Label_Bez_Info)
        Me.Panel_Beam_Data.Controls.Add(Me.Button_Select_SFP)
        Me.Panel_Beam_Data.Controls.Add(Me.Panel_HZ)
        Me.Panel_Beam_Data.Controls.Add(Me.Label_Head_BeamData)
        Me.Panel_Beam_Data.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Beam_Data.Name = "Panel_Beam_Data"
        Me.Panel_Beam_Data.Size = New System.Drawing.Size(420, 149)
        Me.Panel_Beam_Data.TabIndex = 0
        '
        'Label_Bez_Info
        '
        Me.Label_Bez_Info.AutoEllipsis = True
        Me.Label_Bez_Info.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez_Info.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Bez_Info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Bez_Info.Location = New System.Drawing.Point(10, 40)
        Me.Label_Bez_Info.Name = "Label_Bez_Info"
        Me.Label_Bez_Info.Size = New System.Drawing.Size(400, 40)
        Me.Label_Bez_Info.TabIndex = 137
        Me.Label_Bez_Info.Text = "_Warmgewalzter U-Profilstahl mit parallelen Flanschflächen nach EN 10279 (DIN 102" & _
    "6-2)"
        '
        'Button_Select_SFP
        '
        Me.Button_Select_SFP.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Select_SFP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Select_SFP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Select_SFP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Select_SFP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Select_SFP.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Select_SFP.ForeColor = System.Drawing.Color.Black
        Me.Button_Select_SFP.Image = My.Resources.Resources.select_sfp_16
        Me.Button_Select_SFP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Select_SFP.Location = New System.Drawing.Point(10, 113)
        Me.Button_Select_SFP.Name = "Button_Select_SFP"
        Me.Button_Select_SFP.Size = New System.Drawing.Size(400, 26)
        Me.Button_Select_SFP.TabIndex = 144
        Me.Button_Select_SFP.TabStop = False
        Me.Button_Select_SFP.Text = "_Halbzeug-Auswahl"
        Me.Button_Select_SFP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Select_SFP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Select_SFP.UseVisualStyleBackColor = False
        '
        'Panel_HZ
        '
        Me.Panel_HZ.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_HZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_HZ.Controls.Add(Me.Label_HZ_Text)
        Me.Panel_HZ.Controls.Add(Me.Label_HZ)
        Me.Panel_HZ.Location = New System.Drawing.Point(10, 85)
        Me.Panel_HZ.Name = "Panel_HZ"
        Me.Panel_HZ.Size = New System.Drawing.Size(400, 22)
        Me.Panel_HZ.TabIndex = 143
        '
        'Label_HZ_Text
        '
        Me.Label_HZ_Text.AutoEllipsis = True
        Me.Label_HZ_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_HZ_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_HZ_Text.Location = New System.Drawing.Point(126, 0)
        Me.Label_HZ_Text.Name = "Label_HZ_Text"
        Me.Label_HZ_Text.Size = New System.Drawing.Size(272, 22)
        Me.Label_HZ_Text.TabIndex = 53
        Me.Label_HZ_Text.Text = "---"
        Me.Label_HZ_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_HZ_Text.UseMnemonic = False
        '
        'Label_HZ
        '
        Me.Label_HZ.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ.Location = New System.Drawing.Point(5, 2)
        Me.Label_HZ.Name = "Label_HZ"
        Me.Label_HZ.Size = New System.Drawing.Size(123, 18)
        Me.Label_HZ.TabIndex = 0
        Me.Label_HZ.Text = "_Halbzeug:"
        Me.Label_HZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Head_BeamData
        '
        Me.Label_Head_BeamData.AutoSize = True
        Me.Label_Head_BeamData.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_BeamData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_BeamData.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_BeamData.Name = "Label_Head_BeamData"
        Me.Label_Head_BeamData.Size = New System.Drawing.Size(194, 19)
        Me.Label_Head_BeamData.TabIndex = 52
        Me.Label_Head_BeamData.Text = "_Angaben zum Trägerprofil"
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Print)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Copy)
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_Dec)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Calc)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Exit)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 720)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(920, 44)
        Me.Panel_Buttonbar.TabIndex = 34
        '
        'Button_Print
        '
        Me.Button_Print.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Print.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Print.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Print.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Print.ForeColor = System.Drawing.Color.Black
        Me.Button_Print.Image = My.Resources.Resources.printer_16
        Me.Button_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Print.Location = New System.Drawing.Point(580, 9)
        Me.Button_Print.Name = "Button_Print"
        Me.Button_Print.Size = New System.Drawing.Size(116, 26)
        Me.Button_Print.TabIndex = 20
        Me.Button_Print.TabStop = False
        Me.Button_Print.Text = "_Drucken"
        Me.Button_Print.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Print.UseVisualStyleBackColor = False
        '
        'Button_Copy
        '
        Me.Button_Copy.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Copy.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Copy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Copy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Copy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Copy.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Copy.ForeColor = System.Drawing.Color.Black
        Me.Button_Copy.Image = My.Resources.Resources.copy_16
        Me.Button_Copy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Copy.Location = New System.Drawing.Point(450, 9)
        Me.Button_Copy.Name = "Button_Copy"
        Me.Button_Copy.Size = New System.Drawing.Size(116, 26)
        Me.Button_Copy.TabIndex = 15
        Me.Button_Copy.TabStop = False
        Me.Button_Copy.Text = "_Kopieren"
        Me.Button_Copy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Copy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Copy.UseVisualStyleBackColor = False
        '
        'Panel_Dec
        '
        Me.Panel_Dec.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Dec.Controls.Add(Me.Label_Dec)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Minus)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Plus)
        Me.Panel_Dec.Location = New System.Drawing.Point(10, 8)
        Me.Panel_Dec.Name = "Panel_Dec"
        Me.Panel_Dec.Size = New System.Drawing.Size(92, 28)
        Me.Panel_Dec.TabIndex = 13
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
        Me.Button_Dec_Minus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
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
        Me.Button_Dec_Minus.TabStop = False
        Me.Button_Dec_Minus.UseVisualStyleBackColor = False
        '
        'Button_Dec_Plus
        '
        Me.Button_Dec_Plus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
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
        Me.Button_Dec_Plus.TabStop = False
        Me.Button_Dec_Plus.UseVisualStyleBackColor = False
        '
        'Button_Calc
        '
        Me.Button_Calc.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Calc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Calc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Calc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Calc.ForeColor = System.Drawing.Color.Black
        Me.Button_Calc.Image = My.Resources.Resources.calc_16
        Me.Button_Calc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Calc.Location = New System.Drawing.Point(108, 9)
        Me.Button_Calc.Name = "Button_Calc"
        Me.Button_Calc.Size = New System.Drawing.Size(116, 26)
        Me.Button_Calc.TabIndex = 7
        Me.Button_Calc.TabStop = False
        Me.Button_Calc.Text = "_Berechnung"
        Me.Button_Calc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Calc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Calc.UseVisualStyleBackColor = False
        '
        'Button_Exit
        '
        Me.Button_Exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Exit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Exit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Exit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Exit.ForeColor = System.Drawing.Color.Black
        Me.Button_Exit.Image = My.Resources.Resources.exit_16
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(710, 9)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(116, 26)
        Me.Button_Exit.TabIndex = 6
        Me.Button_Exit.TabStop = False
        Me.Button_Exit.Text = "_Beenden"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Exit.UseVisualStyleBackColor = False
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(771, 770)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 49
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'PictureBox_TypeOfStress_15
        '
        Me.PictureBox_TypeOfStress_15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox_TypeOfStress_15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_TypeOfStress_15.Location = New System.Drawing.Point(286, 770)
        Me.PictureBox_TypeOfStress_15.Name = "PictureBox_TypeOfStress_15"
        Me.PictureBox_TypeOfStress_15.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_TypeOfStress_15.TabIndex = 56
        Me.PictureBox_TypeOfStress_15.TabStop = False
        '
        'PictureBox_TypeOfStress_13
        '
        Me.PictureBox_TypeOfStress_13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox_TypeOfStress_13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_TypeOfStress_13.Location = New System.Drawing.Point(240, 770)
        Me.PictureBox_TypeOfStress_13.Name = "PictureBox_TypeOfStress_13"
        Me.PictureBox_TypeOfStress_13.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_TypeOfStress_13.TabIndex = 55
        Me.PictureBox_TypeOfStress_13.TabStop = False
        '
        'PictureBox_TypeOfStress_12
        '
        Me.PictureBox_TypeOfStress_12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox_TypeOfStress_12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_TypeOfStress_12.Location = New System.Drawing.Point(194, 770)
        Me.PictureBox_TypeOfStress_12.Name = "PictureBox_TypeOfStress_12"
        Me.PictureBox_TypeOfStress_12.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_TypeOfStress_12.TabIndex = 54
        Me.PictureBox_TypeOfStress_12.TabStop = False
        '
        'PictureBox_TypeOfStress_06
        '
        Me.PictureBox_TypeOfStress_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox_TypeOfStress_06.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_TypeOfStress_06.Location = New System.Drawing.Point(148, 770)
        Me.PictureBox_TypeOfStress_06.Name = "PictureBox_TypeOfStress_06"
        Me.PictureBox_TypeOfStress_06.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_TypeOfStress_06.TabIndex = 53
        Me.PictureBox_TypeOfStress_06.TabStop = False
        '
        'PictureBox_TypeOfStress_03
        '
        Me.PictureBox_TypeOfStress_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox_TypeOfStress_03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_TypeOfStress_03.Location = New System.Drawing.Point(102, 770)
        Me.PictureBox_TypeOfStress_03.Name = "PictureBox_TypeOfStress_03"
        Me.PictureBox_TypeOfStress_03.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_TypeOfStress_03.TabIndex = 52
        Me.PictureBox_TypeOfStress_03.TabStop = False
        '
        'PictureBox_TypeOfStress_02
        '
        Me.PictureBox_TypeOfStress_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox_TypeOfStress_02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_TypeOfStress_02.Location = New System.Drawing.Point(56, 770)
        Me.PictureBox_TypeOfStress_02.Name = "PictureBox_TypeOfStress_02"
        Me.PictureBox_TypeOfStress_02.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_TypeOfStress_02.TabIndex = 51
        Me.PictureBox_TypeOfStress_02.TabStop = False
        '
        'PictureBox_TypeOfStress_01
        '
        Me.PictureBox_TypeOfStress_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox_TypeOfStress_01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_TypeOfStress_01.Location = New System.Drawing.Point(10, 770)
        Me.PictureBox_TypeOfStress_01.Name = "PictureBox_TypeOfStress_01"
        Me.PictureBox_TypeOfStress_01.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox_TypeOfStress_01.TabIndex = 50
        Me.PictureBox_TypeOfStress_01.TabStop = False
        '
        'Form_SYSALIO_BendingCalc
        '
        Me.AcceptButton = Me.Button_Calc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Exit
        Me.ClientSize = New System.Drawing.Size(848, 816)
        Me.Controls.Add(Me.PictureBox_TypeOfStress_15)
        Me.Controls.Add(Me.PictureBox_TypeOfStress_13)
        Me.Controls.Add(Me.PictureBox_TypeOfStress_12)
        Me.Controls.Add(Me.PictureBox_TypeOfStress_06)
        Me.Controls.Add(Me.PictureBox_TypeOfStress_03)
        Me.Controls.Add(Me.PictureBox_TypeOfStress_02)
        Me.Controls.Add(Me.PictureBox_TypeOfStress_01)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Profil_Info)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_BendingCalc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_BendingCalc"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Profil_Info.ResumeLayout(False)
        Me.Panel_Beam_Geo.ResumeLayout(False)
        Me.Panel_Beam_Geo.PerformLayout()
        CType(Me.DataGridView_Geo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PictureBox_GFX.ResumeLayout(False)
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_W.ResumeLayout(False)
        Me.Panel_W.PerformLayout()
        CType(Me.PictureBox_Warning_W, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_kgm.ResumeLayout(False)
        Me.Panel_kgm.PerformLayout()
        CType(Me.PictureBox_Warning_kgm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Orientation.ResumeLayout(False)
        Me.Panel_I.ResumeLayout(False)
        Me.Panel_I.PerformLayout()
        CType(Me.PictureBox_Warning_I, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_MatInfo.ResumeLayout(False)
        Me.Panel_MatInfo.PerformLayout()
        Me.Panel_SigmaBzul.ResumeLayout(False)
        Me.Panel_SigmaBzul.PerformLayout()
        CType(Me.PictureBox_Warning_SigmaBzul, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Mat.ResumeLayout(False)
        Me.Panel_EModul.ResumeLayout(False)
        Me.Panel_EModul.PerformLayout()
        CType(Me.PictureBox_Warning_EModul, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Results.ResumeLayout(False)
        Me.Panel_Results.PerformLayout()
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_TypeOfStress.ResumeLayout(False)
        Me.Panel_TypeOfStress.PerformLayout()
        Me.Panel_Dzul.ResumeLayout(False)
        Me.Panel_Dzul.PerformLayout()
        Me.Panel_XPos.ResumeLayout(False)
        Me.Panel_XPos.PerformLayout()
        CType(Me.PictureBox_Warning_XPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_q.ResumeLayout(False)
        Me.Panel_q.PerformLayout()
        CType(Me.PictureBox_Warning_q, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ForcePos.ResumeLayout(False)
        Me.Panel_ForcePos.PerformLayout()
        CType(Me.PictureBox_Warning_ForcePos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Force.ResumeLayout(False)
        Me.Panel_Force.PerformLayout()
        CType(Me.PictureBox_Warning_Force, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Length.ResumeLayout(False)
        Me.Panel_Length.PerformLayout()
        CType(Me.PictureBox_Warning_Length, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Beam_Data.ResumeLayout(False)
        Me.Panel_Beam_Data.PerformLayout()
        Me.Panel_HZ.ResumeLayout(False)
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Dec.ResumeLayout(False)
        CType(Me.PictureBox_TypeOfStress_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TypeOfStress_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TypeOfStress_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TypeOfStress_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TypeOfStress_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TypeOfStress_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_TypeOfStress_01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
