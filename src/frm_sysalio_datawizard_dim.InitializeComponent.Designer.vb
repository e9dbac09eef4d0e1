Partial Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_datawizard_dim))
        Me.Panel_Dim = New System.Windows.Forms.Panel()
        Me.Button_ZoomWindow_GFX = New System.Windows.Forms.Button()
        Me.Panel_TB_Chars = New System.Windows.Forms.Panel()
        Me.Label_TB_Chars = New System.Windows.Forms.Label()
        Me.Button_Char_03 = New System.Windows.Forms.Button()
        Me.Button_Char_02 = New System.Windows.Forms.Button()
        Me.Button_Char_06 = New System.Windows.Forms.Button()
        Me.Button_Char_05 = New System.Windows.Forms.Button()
        Me.Button_Char_12 = New System.Windows.Forms.Button()
        Me.Button_Char_08 = New System.Windows.Forms.Button()
        Me.Button_Char_11 = New System.Windows.Forms.Button()
        Me.Button_Char_04 = New System.Windows.Forms.Button()
        Me.Button_Char_10 = New System.Windows.Forms.Button()
        Me.Button_Char_09 = New System.Windows.Forms.Button()
        Me.Button_Char_07 = New System.Windows.Forms.Button()
        Me.Button_Char_01 = New System.Windows.Forms.Button()
        Me.Panel_Dim30 = New System.Windows.Forms.Panel()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim30 = New System.Windows.Forms.Label()
        Me.TextBox_Dim30 = New System.Windows.Forms.TextBox()
        Me.Label_Dim30 = New System.Windows.Forms.Label()
        Me.Panel_Dim29 = New System.Windows.Forms.Panel()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim29 = New System.Windows.Forms.Label()
        Me.TextBox_Dim29 = New System.Windows.Forms.TextBox()
        Me.Label_Dim29 = New System.Windows.Forms.Label()
        Me.Panel_Dim28 = New System.Windows.Forms.Panel()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim28 = New System.Windows.Forms.Label()
        Me.TextBox_Dim28 = New System.Windows.Forms.TextBox()
        Me.Label_Dim28 = New System.Windows.Forms.Label()
        Me.Panel_Dim27 = New System.Windows.Forms.Panel()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim27 = New System.Windows.Forms.Label()
        Me.TextBox_Dim27 = New System.Windows.Forms.TextBox()
        Me.Label_Dim27 = New System.Windows.Forms.Label()
        Me.Panel_Dim26 = New System.Windows.Forms.Panel()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim26 = New System.Windows.Forms.Label()
        Me.TextBox_Dim26 = New System.Windows.Forms.TextBox()
        Me.Label_Dim26 = New System.Windows.Forms.Label()
        Me.Panel_Dim25 = New System.Windows.Forms.Panel()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim25 = New System.Windows.Forms.Label()
        Me.TextBox_Dim25 = New System.Windows.Forms.TextBox()
        Me.Label_Dim25 = New System.Windows.Forms.Label()
        Me.Panel_Dim24 = New System.Windows.Forms.Panel()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim24 = New System.Windows.Forms.Label()
        Me.TextBox_Dim24 = New System.Windows.Forms.TextBox()
        Me.Label_Dim24 = New System.Windows.Forms.Label()
        Me.Panel_Dim23 = New System.Windows.Forms.Panel()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim23 = New System.Windows.Forms.Label()
        Me.TextBox_Dim23 = New System.Windows.Forms.TextBox()
        Me.Label_Dim23 = New System.Windows.Forms.Label()
        Me.Panel_Dim22 = New System.Windows.Forms.Panel()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim22 = New System.Windows.Forms.Label()
        Me.TextBox_Dim22 = New System.Windows.Forms.TextBox()
        Me.Label_Dim22 = New System.Windows.Forms.Label()
        Me.Panel_Dim21 = New System.Windows.Forms.Panel()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim21 = New System.Windows.Forms.Label()
        Me.TextBox_Dim21 = New System.Windows.Forms.TextBox()
        Me.Label_Dim21 = New System.Windows.Forms.Label()
        Me.Panel_Dim20 = New System.Windows.Forms.Panel()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim20 = New System.Windows.Forms.Label()
        Me.TextBox_Dim20 = New System.Windows.Forms.TextBox()
        Me.Label_Dim20 = New System.Windows.Forms.Label()
        Me.Panel_Dim19 = New System.Windows.Forms.Panel()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim19 = New System.Windows.Forms.Label()
        Me.TextBox_Dim19 = New System.Windows.Forms.TextBox()
        Me.Label_Dim19 = New System.Windows.Forms.Label()
        Me.Panel_Dim18 = New System.Windows.Forms.Panel()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim18 = New System.Windows.Forms.Label()
        Me.TextBox_Dim18 = New System.Windows.Forms.TextBox()
        Me.Label_Dim18 = New System.Windows.Forms.Label()
        Me.Panel_Dim17 = New System.Windows.Forms.Panel()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim17 = New System.Windows.Forms.Label()
        Me.TextBox_Dim17 = New System.Windows.Forms.TextBox()
        Me.Label_Dim17 = New System.Windows.Forms.Label()
        Me.Panel_Dim16 = New System.Windows.Forms.Panel()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim16 = New System.Windows.Forms.Label()
        Me.TextBox_Dim16 = New System.Windows.Forms.TextBox()
        Me.Label_Dim16 = New System.Windows.Forms.Label()
        Me.Panel_Dim15 = New System.Windows.Forms.Panel()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim15 = New System.Windows.Forms.Label()
        Me.TextBox_Dim15 = New System.Windows.Forms.TextBox()
        Me.Label_Dim15 = New System.Windows.Forms.Label()
        Me.Panel_Dim14 = New System.Windows.Forms.Panel()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim14 = New System.Windows.Forms.Label()
        Me.TextBox_Dim14 = New System.Windows.Forms.TextBox()
        Me.Label_Dim14 = New System.Windows.Forms.Label()
        Me.Panel_Dim13 = New System.Windows.Forms.Panel()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim13 = New System.Windows.Forms.Label()
        Me.TextBox_Dim13 = New System.Windows.Forms.TextBox()
        Me.Label_Dim13 = New System.Windows.Forms.Label()
        Me.Panel_Dim12 = New System.Windows.Forms.Panel()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim12 = New System.Windows.Forms.Label()
        Me.TextBox_Dim12 = New System.Windows.Forms.TextBox()
        Me.Label_Dim12 = New System.Windows.Forms.Label()
        Me.Panel_Dim11 = New System.Windows.Forms.Panel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim11 = New System.Windows.Forms.Label()
        Me.TextBox_Dim11 = New System.Windows.Forms.TextBox()
        Me.Label_Dim11 = New System.Windows.Forms.Label()
        Me.Panel_Dim10 = New System.Windows.Forms.Panel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim10 = New System.Windows.Forms.Label()
        Me.TextBox_Dim10 = New System.Windows.Forms.TextBox()
        Me.Label_Dim10 = New System.Windows.Forms.Label()
        Me.Panel_Dim9 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim9 = New System.Windows.Forms.Label()
        Me.TextBox_Dim9 = New System.Windows.Forms.TextBox()
        Me.Label_Dim9 = New System.Windows.Forms.Label()
        Me.Panel_Dim8 = New System.Windows.Forms.Panel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim8 = New System.Windows.Forms.Label()
        Me.TextBox_Dim8 = New System.Windows.Forms.TextBox()
        Me.Label_Dim8 = New System.Windows.Forms.Label()
        Me.Panel_Dim7 = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim7 = New System.Windows.Forms.Label()
        Me.TextBox_Dim7 = New System.Windows.Forms.TextBox()
        Me.Label_Dim7 = New System.Windows.Forms.Label()
        Me.Panel_Dim6 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim6 = New System.Windows.Forms.Label()
        Me.TextBox_Dim6 = New System.Windows.Forms.TextBox()
        Me.Label_Dim6 = New System.Windows.Forms.Label()
        Me.Panel_Dim5 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim5 = New System.Windows.Forms.Label()
        Me.TextBox_Dim5 = New System.Windows.Forms.TextBox()
        Me.Label_Dim5 = New System.Windows.Forms.Label()
        Me.Panel_Dim4 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim4 = New System.Windows.Forms.Label()
        Me.TextBox_Dim4 = New System.Windows.Forms.TextBox()
        Me.Label_Dim4 = New System.Windows.Forms.Label()
        Me.Panel_Dim3 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim3 = New System.Windows.Forms.Label()
        Me.TextBox_Dim3 = New System.Windows.Forms.TextBox()
        Me.Label_Dim3 = New System.Windows.Forms.Label()
        Me.Panel_Dim2 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim2 = New System.Windows.Forms.Label()
        Me.TextBox_Dim2 = New System.Windows.Forms.TextBox()
        Me.Label_Dim2 = New System.Windows.Forms.Label()
        Me.Panel_HZ_short = New System.Windows.Forms.Panel()
        Me.Button_Copy_HZ_Short = New System.Windows.Forms.Button()
        Me.Label_HZ_short_Text = New System.Windows.Forms.Label()
        Me.Label_HZ_short = New System.Windows.Forms.Label()
        Me.Panel_Bez = New System.Windows.Forms.Panel()
        Me.TextBox_Bez = New System.Windows.Forms.TextBox()
        Me.Label_Bez = New System.Windows.Forms.Label()
        Me.Panel_Dim1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ULabel_Dim1 = New System.Windows.Forms.Label()
        Me.TextBox_Dim1 = New System.Windows.Forms.TextBox()
        Me.Label_Dim1 = New System.Windows.Forms.Label()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.Label_Dim = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Panel_Dec = New System.Windows.Forms.Panel()
        Me.Label_Dec = New System.Windows.Forms.Label()
        Me.Button_Dec_Minus = New System.Windows.Forms.Button()
        Me.Button_Dec_Plus = New System.Windows.Forms.Button()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Dim.SuspendLayout()
        Me.Panel_TB_Chars.SuspendLayout()
        Me.Panel_Dim30.SuspendLayout()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim29.SuspendLayout()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim28.SuspendLayout()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim27.SuspendLayout()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim26.SuspendLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim25.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim24.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim23.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim22.SuspendLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim21.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim20.SuspendLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim19.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim18.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim17.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim16.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim15.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim14.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim13.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim12.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim11.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim10.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim9.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim8.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim7.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_HZ_short.SuspendLayout()
        Me.Panel_Bez.SuspendLayout()
        Me.Panel_Dim1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Dec.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Dim
        '
        Me.Panel_Dim.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Dim.Controls.Add(Me.Button_ZoomWindow_GFX)
        Me.Panel_Dim.Controls.Add(Me.Panel_TB_Chars)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim30)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim29)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim28)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim27)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim26)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim25)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim24)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim23)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim22)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim21)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim20)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim19)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim18)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim17)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim16)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim15)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim14)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim13)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim12)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim11)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim10)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim9)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim8)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim7)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim6)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim5)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim4)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim3)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim2)
        Me.Panel_Dim.Controls.Add(Me.Panel_HZ_short)
        Me.Panel_Dim.Controls.Add(Me.Panel_Bez)
        Me.Panel_Dim.Controls.Add(Me.Panel_Dim1)
        Me.Panel_Dim.Controls.Add(Me.PictureBox_GFX)
        Me.Panel_Dim.Controls.Add(Me.Label_Dim)
        Me.Panel_Dim.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Dim.Name = "Panel_Dim"
        Me.Panel_Dim.Size = New System.Drawing.Size(830, 526)
        Me.Panel_Dim.TabIndex = 58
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
        Me.Button_ZoomWindow_GFX.Image = My.Resources.Resources.new_window_16
        Me.Button_ZoomWindow_GFX.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_ZoomWindow_GFX.Location = New System.Drawing.Point(797, 31)
        Me.Button_ZoomWindow_GFX.Name = "Button_ZoomWindow_GFX"
        Me.Button_ZoomWindow_GFX.Size = New System.Drawing.Size(22, 22)
        Me.Button_ZoomWindow_GFX.TabIndex = 125
        Me.Button_ZoomWindow_GFX.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ZoomWindow_GFX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ZoomWindow_GFX.UseVisualStyleBackColor = False
        '
        'Panel_TB_Chars
        '
        Me.Panel_TB_Chars.BackColor = System.Drawing.Color.Transparent
        Me.Panel_TB_Chars.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_TB_Chars.Controls.Add(Me.Label_TB_Chars)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_03)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_02)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_06)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_05)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_12)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_08)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_11)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_04)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_10)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_09)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_07)
        Me.Panel_TB_Chars.Controls.Add(Me.Button_Char_01)
        Me.Panel_TB_Chars.Location = New System.Drawing.Point(420, 30)
        Me.Panel_TB_Chars.Name = "Panel_TB_Chars"
        Me.Panel_TB_Chars.Size = New System.Drawing.Size(198, 94)
        Me.Panel_TB_Chars.TabIndex = 124
        '
        'Label_TB_Chars
        '
        Me.Label_TB_Chars.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_TB_Chars.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Chars.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Chars.Location = New System.Drawing.Point(0, 76)
        Me.Label_TB_Chars.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Chars.Name = "Label_TB_Chars"
        Me.Label_TB_Chars.Size = New System.Drawing.Size(196, 16)
        Me.Label_TB_Chars.TabIndex = 107
        Me.Label_TB_Chars.Text = "_Sonderzeichen"
        Me.Label_TB_Chars.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Char_03
        '
        Me.Button_Char_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_03.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_03.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_03.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_03.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_03.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_03.Location = New System.Drawing.Point(40, 10)
        Me.Button_Char_03.Name = "Button_Char_03"
        Me.Button_Char_03.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_03.TabIndex = 51
        Me.Button_Char_03.TabStop = False
        Me.Button_Char_03.Text = "□"
        Me.Button_Char_03.UseVisualStyleBackColor = False
        '
        'Button_Char_02
        '
        Me.Button_Char_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_02.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_02.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_02.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_02.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_02.Location = New System.Drawing.Point(10, 40)
        Me.Button_Char_02.Name = "Button_Char_02"
        Me.Button_Char_02.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_02.TabIndex = 50
        Me.Button_Char_02.TabStop = False
        Me.Button_Char_02.Text = "±"
        Me.Button_Char_02.UseVisualStyleBackColor = False
        '
        'Button_Char_06
        '
        Me.Button_Char_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_06.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_06.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_06.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_06.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_06.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_06.Location = New System.Drawing.Point(70, 40)
        Me.Button_Char_06.Name = "Button_Char_06"
        Me.Button_Char_06.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_06.TabIndex = 49
        Me.Button_Char_06.TabStop = False
        Me.Button_Char_06.Text = "⅔"
        Me.Button_Char_06.UseVisualStyleBackColor = False
        '
        'Button_Char_05
        '
        Me.Button_Char_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_05.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_05.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_05.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_05.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_05.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_05.Location = New System.Drawing.Point(70, 10)
        Me.Button_Char_05.Name = "Button_Char_05"
        Me.Button_Char_05.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_05.TabIndex = 48
        Me.Button_Char_05.TabStop = False
        Me.Button_Char_05.Text = "⅓"
        Me.Button_Char_05.UseVisualStyleBackColor = False
        '
        'Button_Char_12
        '
        Me.Button_Char_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_12.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_12.Location = New System.Drawing.Point(160, 40)
        Me.Button_Char_12.Name = "Button_Char_12"
        Me.Button_Char_12.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_12.TabIndex = 47
        Me.Button_Char_12.TabStop = False
        Me.Button_Char_12.Text = "⅞"
        Me.Button_Char_12.UseVisualStyleBackColor = False
        '
        'Button_Char_08
        '
        Me.Button_Char_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_08.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_08.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_08.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_08.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_08.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_08.Location = New System.Drawing.Point(100, 40)
        Me.Button_Char_08.Name = "Button_Char_08"
        Me.Button_Char_08.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_08.TabIndex = 46
        Me.Button_Char_08.TabStop = False
        Me.Button_Char_08.Text = "¾"
        Me.Button_Char_08.UseVisualStyleBackColor = False
        '
        'Button_Char_11
        '
        Me.Button_Char_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_11.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_11.Location = New System.Drawing.Point(160, 10)
        Me.Button_Char_11.Name = "Button_Char_11"
        Me.Button_Char_11.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_11.TabIndex = 45
        Me.Button_Char_11.TabStop = False
        Me.Button_Char_11.Text = "⅝"
        Me.Button_Char_11.UseVisualStyleBackColor = False
        '
        'Button_Char_04
        '
        Me.Button_Char_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_04.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_04.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_04.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_04.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_04.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_04.Location = New System.Drawing.Point(40, 40)
        Me.Button_Char_04.Name = "Button_Char_04"
        Me.Button_Char_04.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_04.TabIndex = 44
        Me.Button_Char_04.TabStop = False
        Me.Button_Char_04.Text = "½"
        Me.Button_Char_04.UseVisualStyleBackColor = False
        '
        'Button_Char_10
        '
        Me.Button_Char_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_10.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_10.Location = New System.Drawing.Point(130, 40)
        Me.Button_Char_10.Name = "Button_Char_10"
        Me.Button_Char_10.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_10.TabIndex = 43
        Me.Button_Char_10.TabStop = False
        Me.Button_Char_10.Text = "⅜"
        Me.Button_Char_10.UseVisualStyleBackColor = False
        '
        'Button_Char_09
        '
        Me.Button_Char_09.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_09.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_09.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_09.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_09.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_09.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_09.Location = New System.Drawing.Point(130, 10)
        Me.Button_Char_09.Name = "Button_Char_09"
        Me.Button_Char_09.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_09.TabIndex = 42
        Me.Button_Char_09.TabStop = False
        Me.Button_Char_09.Text = "⅛"
        Me.Button_Char_09.UseVisualStyleBackColor = False
        '
        'Button_Char_07
        '
        Me.Button_Char_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_07.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_07.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_07.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_07.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_07.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_07.Location = New System.Drawing.Point(100, 10)
        Me.Button_Char_07.Name = "Button_Char_07"
        Me.Button_Char_07.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_07.TabIndex = 41
        Me.Button_Char_07.TabStop = False
        Me.Button_Char_07.Text = "¼"
        Me.Button_Char_07.UseVisualStyleBackColor = False
        '
        'Button_Char_01
        '
        Me.Button_Char_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Char_01.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Char_01.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Char_01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Char_01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Char_01.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Char_01.ForeColor = System.Drawing.Color.Black
        Me.Button_Char_01.Location = New System.Drawing.Point(10, 10)
        Me.Button_Char_01.Name = "Button_Char_01"
        Me.Button_Char_01.Size = New System.Drawing.Size(26, 26)
        Me.Button_Char_01.TabIndex = 40
        Me.Button_Char_01.TabStop = False
        Me.Button_Char_01.Text = "ø"
        Me.Button_Char_01.UseVisualStyleBackColor = False
        '
        'Panel_Dim30
        '
        Me.Panel_Dim30.BackColor = System.Drawing.Color.White
        Me.Panel_Dim30.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim30.Controls.Add(Me.PictureBox30)
        Me.Panel_Dim30.Controls.Add(Me.ULabel_Dim30)
        Me.Panel_Dim30.Controls.Add(Me.TextBox_Dim30)
        Me.Panel_Dim30.Controls.Add(Me.Label_Dim30)
        Me.Panel_Dim30.Location = New System.Drawing.Point(420, 494)
        Me.Panel_Dim30.Name = "Panel_Dim30"
        Me.Panel_Dim30.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim30.TabIndex = 123
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.Color.White
        Me.PictureBox30.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox30.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox30.TabIndex = 10
        Me.PictureBox30.TabStop = False
        '
        'ULabel_Dim30
        '
        Me.ULabel_Dim30.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim30.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim30.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim30.Name = "ULabel_Dim30"
        Me.ULabel_Dim30.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim30.TabIndex = 2
        Me.ULabel_Dim30.Text = "cm³"
        Me.ULabel_Dim30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim30
        '
        Me.TextBox_Dim30.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim30.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim30.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim30.MaxLength = 255
        Me.TextBox_Dim30.Name = "TextBox_Dim30"
        Me.TextBox_Dim30.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim30.TabIndex = 6
        Me.TextBox_Dim30.Text = "0"
        Me.TextBox_Dim30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim30.WordWrap = False
        '
        'Label_Dim30
        '
        Me.Label_Dim30.AutoEllipsis = True
        Me.Label_Dim30.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim30.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim30.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim30.Name = "Label_Dim30"
        Me.Label_Dim30.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim30.TabIndex = 0
        Me.Label_Dim30.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim29
        '
        Me.Panel_Dim29.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim29.Controls.Add(Me.PictureBox29)
        Me.Panel_Dim29.Controls.Add(Me.ULabel_Dim29)
        Me.Panel_Dim29.Controls.Add(Me.TextBox_Dim29)
        Me.Panel_Dim29.Controls.Add(Me.Label_Dim29)
        Me.Panel_Dim29.Location = New System.Drawing.Point(10, 494)
        Me.Panel_Dim29.Name = "Panel_Dim29"
        Me.Panel_Dim29.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim29.TabIndex = 122
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.White
        Me.PictureBox29.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox29.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox29.TabIndex = 10
        Me.PictureBox29.TabStop = False
        '
        'ULabel_Dim29
        '
        Me.ULabel_Dim29.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim29.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim29.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim29.Name = "ULabel_Dim29"
        Me.ULabel_Dim29.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim29.TabIndex = 2
        Me.ULabel_Dim29.Text = "cm³"
        Me.ULabel_Dim29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim29
        '
        Me.TextBox_Dim29.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim29.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim29.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim29.MaxLength = 255
        Me.TextBox_Dim29.Name = "TextBox_Dim29"
        Me.TextBox_Dim29.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim29.TabIndex = 6
        Me.TextBox_Dim29.Text = "0"
        Me.TextBox_Dim29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim29.WordWrap = False
        '
        'Label_Dim29
        '
        Me.Label_Dim29.AutoEllipsis = True
        Me.Label_Dim29.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim29.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim29.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim29.Name = "Label_Dim29"
        Me.Label_Dim29.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim29.TabIndex = 0
        Me.Label_Dim29.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim28
        '
        Me.Panel_Dim28.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim28.Controls.Add(Me.PictureBox28)
        Me.Panel_Dim28.Controls.Add(Me.ULabel_Dim28)
        Me.Panel_Dim28.Controls.Add(Me.TextBox_Dim28)
        Me.Panel_Dim28.Controls.Add(Me.Label_Dim28)
        Me.Panel_Dim28.Location = New System.Drawing.Point(420, 470)
        Me.Panel_Dim28.Name = "Panel_Dim28"
        Me.Panel_Dim28.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim28.TabIndex = 121
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.White
        Me.PictureBox28.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox28.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox28.TabIndex = 10
        Me.PictureBox28.TabStop = False
        '
        'ULabel_Dim28
        '
        Me.ULabel_Dim28.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim28.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim28.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim28.Name = "ULabel_Dim28"
        Me.ULabel_Dim28.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim28.TabIndex = 2
        Me.ULabel_Dim28.Text = "cm³"
        Me.ULabel_Dim28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim28
        '
        Me.TextBox_Dim28.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim28.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim28.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim28.MaxLength = 255
        Me.TextBox_Dim28.Name = "TextBox_Dim28"
        Me.TextBox_Dim28.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim28.TabIndex = 6
        Me.TextBox_Dim28.Text = "0"
        Me.TextBox_Dim28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim28.WordWrap = False
        '
        'Label_Dim28
        '
        Me.Label_Dim28.AutoEllipsis = True
        Me.Label_Dim28.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim28.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim28.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim28.Name = "Label_Dim28"
        Me.Label_Dim28.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim28.TabIndex = 0
        Me.Label_Dim28.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim27
        '
        Me.Panel_Dim27.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim27.Controls.Add(Me.PictureBox27)
        Me.Panel_Dim27.Controls.Add(Me.ULabel_Dim27)
        Me.Panel_Dim27.Controls.Add(Me.TextBox_Dim27)
        Me.Panel_Dim27.Controls.Add(Me.Label_Dim27)
        Me.Panel_Dim27.Location = New System.Drawing.Point(10, 470)
        Me.Panel_Dim27.Name = "Panel_Dim27"
        Me.Panel_Dim27.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim27.TabIndex = 120
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.White
        Me.PictureBox27.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox27.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox27.TabIndex = 10
        Me.PictureBox27.TabStop = False
        '
        'ULabel_Dim27
        '
        Me.ULabel_Dim27.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim27.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim27.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim27.Name = "ULabel_Dim27"
        Me.ULabel_Dim27.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim27.TabIndex = 2
        Me.ULabel_Dim27.Text = "cm³"
        Me.ULabel_Dim27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim27
        '
        Me.TextBox_Dim27.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim27.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim27.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim27.MaxLength = 255
        Me.TextBox_Dim27.Name = "TextBox_Dim27"
        Me.TextBox_Dim27.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim27.TabIndex = 6
        Me.TextBox_Dim27.Text = "0"
        Me.TextBox_Dim27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim27.WordWrap = False
        '
        'Label_Dim27
        '
        Me.Label_Dim27.AutoEllipsis = True
        Me.Label_Dim27.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim27.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim27.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim27.Name = "Label_Dim27"
        Me.Label_Dim27.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim27.TabIndex = 0
        Me.Label_Dim27.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim26
        '
        Me.Panel_Dim26.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim26.Controls.Add(Me.PictureBox26)
        Me.Panel_Dim26.Controls.Add(Me.ULabel_Dim26)
        Me.Panel_Dim26.Controls.Add(Me.TextBox_Dim26)
        Me.Panel_Dim26.Controls.Add(Me.Label_Dim26)
        Me.Panel_Dim26.Location = New System.Drawing.Point(420, 446)
        Me.Panel_Dim26.Name = "Panel_Dim26"
        Me.Panel_Dim26.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim26.TabIndex = 119
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.White
        Me.PictureBox26.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox26.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox26.TabIndex = 10
        Me.PictureBox26.TabStop = False
        '
        'ULabel_Dim26
        '
        Me.ULabel_Dim26.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim26.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim26.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim26.Name = "ULabel_Dim26"
        Me.ULabel_Dim26.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim26.TabIndex = 2
        Me.ULabel_Dim26.Text = "cm³"
        Me.ULabel_Dim26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim26
        '
        Me.TextBox_Dim26.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim26.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim26.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim26.MaxLength = 255
        Me.TextBox_Dim26.Name = "TextBox_Dim26"
        Me.TextBox_Dim26.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim26.TabIndex = 6
        Me.TextBox_Dim26.Text = "0"
        Me.TextBox_Dim26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim26.WordWrap = False
        '
        'Label_Dim26
        '
        Me.Label_Dim26.AutoEllipsis = True
        Me.Label_Dim26.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim26.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim26.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim26.Name = "Label_Dim26"
        Me.Label_Dim26.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim26.TabIndex = 0
        Me.Label_Dim26.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim25
        '
        Me.Panel_Dim25.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim25.Controls.Add(Me.PictureBox25)
        Me.Panel_Dim25.Controls.Add(Me.ULabel_Dim25)
        Me.Panel_Dim25.Controls.Add(Me.TextBox_Dim25)
        Me.Panel_Dim25.Controls.Add(Me.Label_Dim25)
        Me.Panel_Dim25.Location = New System.Drawing.Point(10, 446)
        Me.Panel_Dim25.Name = "Panel_Dim25"
        Me.Panel_Dim25.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim25.TabIndex = 118
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.White
        Me.PictureBox25.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox25.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox25.TabIndex = 10
        Me.PictureBox25.TabStop = False
        '
        'ULabel_Dim25
        '
        Me.ULabel_Dim25.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim25.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim25.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim25.Name = "ULabel_Dim25"
        Me.ULabel_Dim25.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim25.TabIndex = 2
        Me.ULabel_Dim25.Text = "cm³"
        Me.ULabel_Dim25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim25
        '
        Me.TextBox_Dim25.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim25.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim25.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim25.MaxLength = 255
        Me.TextBox_Dim25.Name = "TextBox_Dim25"
        Me.TextBox_Dim25.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim25.TabIndex = 6
        Me.TextBox_Dim25.Text = "0"
        Me.TextBox_Dim25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim25.WordWrap = False
        '
        'Label_Dim25
        '
        Me.Label_Dim25.AutoEllipsis = True
        Me.Label_Dim25.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim25.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim25.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim25.Name = "Label_Dim25"
        Me.Label_Dim25.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim25.TabIndex = 0
        Me.Label_Dim25.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim24
        '
        Me.Panel_Dim24.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim24.Controls.Add(Me.PictureBox24)
        Me.Panel_Dim24.Controls.Add(Me.ULabel_Dim24)
        Me.Panel_Dim24.Controls.Add(Me.TextBox_Dim24)
        Me.Panel_Dim24.Controls.Add(Me.Label_Dim24)
        Me.Panel_Dim24.Location = New System.Drawing.Point(420, 422)
        Me.Panel_Dim24.Name = "Panel_Dim24"
        Me.Panel_Dim24.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim24.TabIndex = 117
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.Color.White
        Me.PictureBox24.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox24.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox24.TabIndex = 10
        Me.PictureBox24.TabStop = False
        '
        'ULabel_Dim24
        '
        Me.ULabel_Dim24.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim24.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim24.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim24.Name = "ULabel_Dim24"
        Me.ULabel_Dim24.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim24.TabIndex = 2
        Me.ULabel_Dim24.Text = "cm³"
        Me.ULabel_Dim24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim24
        '
        Me.TextBox_Dim24.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim24.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim24.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim24.MaxLength = 255
        Me.TextBox_Dim24.Name = "TextBox_Dim24"
        Me.TextBox_Dim24.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim24.TabIndex = 6
        Me.TextBox_Dim24.Text = "0"
        Me.TextBox_Dim24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim24.WordWrap = False
        '
        'Label_Dim24
        '
        Me.Label_Dim24.AutoEllipsis = True
        Me.Label_Dim24.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim24.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim24.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim24.Name = "Label_Dim24"
        Me.Label_Dim24.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim24.TabIndex = 0
        Me.Label_Dim24.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim23
        '
        Me.Panel_Dim23.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim23.Controls.Add(Me.PictureBox23)
        Me.Panel_Dim23.Controls.Add(Me.ULabel_Dim23)
        Me.Panel_Dim23.Controls.Add(Me.TextBox_Dim23)
        Me.Panel_Dim23.Controls.Add(Me.Label_Dim23)
        Me.Panel_Dim23.Location = New System.Drawing.Point(10, 422)
        Me.Panel_Dim23.Name = "Panel_Dim23"
        Me.Panel_Dim23.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim23.TabIndex = 116
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.Color.White
        Me.PictureBox23.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox23.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox23.TabIndex = 10
        Me.PictureBox23.TabStop = False
        '
        'ULabel_Dim23
        '
        Me.ULabel_Dim23.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim23.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim23.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim23.Name = "ULabel_Dim23"
        Me.ULabel_Dim23.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim23.TabIndex = 2
        Me.ULabel_Dim23.Text = "cm³"
        Me.ULabel_Dim23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim23
        '
        Me.TextBox_Dim23.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim23.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim23.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim23.MaxLength = 255
        Me.TextBox_Dim23.Name = "TextBox_Dim23"
        Me.TextBox_Dim23.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim23.TabIndex = 6
        Me.TextBox_Dim23.Text = "0"
        Me.TextBox_Dim23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim23.WordWrap = False
        '
        'Label_Dim23
        '
        Me.Label_Dim23.AutoEllipsis = True
        Me.Label_Dim23.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim23.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim23.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim23.Name = "Label_Dim23"
        Me.Label_Dim23.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim23.TabIndex = 0
        Me.Label_Dim23.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim22
        '
        Me.Panel_Dim22.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim22.Controls.Add(Me.PictureBox22)
        Me.Panel_Dim22.Controls.Add(Me.ULabel_Dim22)
        Me.Panel_Dim22.Controls.Add(Me.TextBox_Dim22)
        Me.Panel_Dim22.Controls.Add(Me.Label_Dim22)
        Me.Panel_Dim22.Location = New System.Drawing.Point(420, 398)
        Me.Panel_Dim22.Name = "Panel_Dim22"
        Me.Panel_Dim22.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim22.TabIndex = 115
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.Color.White
        Me.PictureBox22.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox22.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox22.TabIndex = 10
        Me.PictureBox22.TabStop = False
        '
        'ULabel_Dim22
        '
        Me.ULabel_Dim22.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim22.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim22.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim22.Name = "ULabel_Dim22"
        Me.ULabel_Dim22.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim22.TabIndex = 2
        Me.ULabel_Dim22.Text = "cm³"
        Me.ULabel_Dim22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim22
        '
        Me.TextBox_Dim22.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim22.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim22.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim22.MaxLength = 255
        Me.TextBox_Dim22.Name = "TextBox_Dim22"
        Me.TextBox_Dim22.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim22.TabIndex = 6
        Me.TextBox_Dim22.Text = "0"
        Me.TextBox_Dim22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim22.WordWrap = False
        '
        'Label_Dim22
        '
        Me.Label_Dim22.AutoEllipsis = True
        Me.Label_Dim22.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim22.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim22.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim22.Name = "Label_Dim22"
        Me.Label_Dim22.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim22.TabIndex = 0
        Me.Label_Dim22.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim21
        '
        Me.Panel_Dim21.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim21.Controls.Add(Me.PictureBox21)
        Me.Panel_Dim21.Controls.Add(Me.ULabel_Dim21)
        Me.Panel_Dim21.Controls.Add(Me.TextBox_Dim21)
        Me.Panel_Dim21.Controls.Add(Me.Label_Dim21)
        Me.Panel_Dim21.Location = New System.Drawing.Point(10, 398)
        Me.Panel_Dim21.Name = "Panel_Dim21"
        Me.Panel_Dim21.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim21.TabIndex = 114
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.Color.White
        Me.PictureBox21.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox21.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox21.TabIndex = 10
        Me.PictureBox21.TabStop = False
        '
        'ULabel_Dim21
        '
        Me.ULabel_Dim21.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim21.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim21.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim21.Name = "ULabel_Dim21"
        Me.ULabel_Dim21.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim21.TabIndex = 2
        Me.ULabel_Dim21.Text = "cm³"
        Me.ULabel_Dim21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim21
        '
        Me.TextBox_Dim21.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim21.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim21.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim21.MaxLength = 255
        Me.TextBox_Dim21.Name = "TextBox_Dim21"
        Me.TextBox_Dim21.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim21.TabIndex = 6
        Me.TextBox_Dim21.Text = "0"
        Me.TextBox_Dim21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim21.WordWrap = False
        '
        'Label_Dim21
        '
        Me.Label_Dim21.AutoEllipsis = True
        Me.Label_Dim21.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim21.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim21.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim21.Name = "Label_Dim21"
        Me.Label_Dim21.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim21.TabIndex = 0
        Me.Label_Dim21.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim20
        '
        Me.Panel_Dim20.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim20.Controls.Add(Me.PictureBox20)
        Me.Panel_Dim20.Controls.Add(Me.ULabel_Dim20)
        Me.Panel_Dim20.Controls.Add(Me.TextBox_Dim20)
        Me.Panel_Dim20.Controls.Add(Me.Label_Dim20)
        Me.Panel_Dim20.Location = New System.Drawing.Point(420, 374)
        Me.Panel_Dim20.Name = "Panel_Dim20"
        Me.Panel_Dim20.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim20.TabIndex = 113
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.White
        Me.PictureBox20.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox20.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox20.TabIndex = 10
        Me.PictureBox20.TabStop = False
        '
        'ULabel_Dim20
        '
        Me.ULabel_Dim20.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim20.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim20.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim20.Name = "ULabel_Dim20"
        Me.ULabel_Dim20.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim20.TabIndex = 2
        Me.ULabel_Dim20.Text = "cm³"
        Me.ULabel_Dim20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim20
        '
        Me.TextBox_Dim20.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim20.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim20.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim20.MaxLength = 255
        Me.TextBox_Dim20.Name = "TextBox_Dim20"
        Me.TextBox_Dim20.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim20.TabIndex = 6
        Me.TextBox_Dim20.Text = "0"
        Me.TextBox_Dim20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim20.WordWrap = False
        '
        'Label_Dim20
        '
        Me.Label_Dim20.AutoEllipsis = True
        Me.Label_Dim20.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim20.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim20.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim20.Name = "Label_Dim20"
        Me.Label_Dim20.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim20.TabIndex = 0
        Me.Label_Dim20.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim19
        '
        Me.Panel_Dim19.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim19.Controls.Add(Me.PictureBox19)
        Me.Panel_Dim19.Controls.Add(Me.ULabel_Dim19)
        Me.Panel_Dim19.Controls.Add(Me.TextBox_Dim19)
        Me.Panel_Dim19.Controls.Add(Me.Label_Dim19)
        Me.Panel_Dim19.Location = New System.Drawing.Point(10, 374)
        Me.Panel_Dim19.Name = "Panel_Dim19"
        Me.Panel_Dim19.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim19.TabIndex = 112
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.Color.White
        Me.PictureBox19.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox19.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox19.TabIndex = 10
        Me.PictureBox19.TabStop = False
        '
        'ULabel_Dim19
        '
        Me.ULabel_Dim19.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim19.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim19.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim19.Name = "ULabel_Dim19"
        Me.ULabel_Dim19.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim19.TabIndex = 2
        Me.ULabel_Dim19.Text = "cm³"
        Me.ULabel_Dim19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim19
        '
        Me.TextBox_Dim19.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim19.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim19.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim19.MaxLength = 255
        Me.TextBox_Dim19.Name = "TextBox_Dim19"
        Me.TextBox_Dim19.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim19.TabIndex = 6
        Me.TextBox_Dim19.Text = "0"
        Me.TextBox_Dim19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim19.WordWrap = False
        '
        'Label_Dim19
        '
        Me.Label_Dim19.AutoEllipsis = True
        Me.Label_Dim19.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim19.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim19.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim19.Name = "Label_Dim19"
        Me.Label_Dim19.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim19.TabIndex = 0
        Me.Label_Dim19.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim18
        '
        Me.Panel_Dim18.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim18.Controls.Add(Me.PictureBox18)
        Me.Panel_Dim18.Controls.Add(Me.ULabel_Dim18)
        Me.Panel_Dim18.Controls.Add(Me.TextBox_Dim18)
        Me.Panel_Dim18.Controls.Add(Me.Label_Dim18)
        Me.Panel_Dim18.Location = New System.Drawing.Point(420, 350)
        Me.Panel_Dim18.Name = "Panel_Dim18"
        Me.Panel_Dim18.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim18.TabIndex = 111
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.White
        Me.PictureBox18.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox18.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox18.TabIndex = 10
        Me.PictureBox18.TabStop = False
        '
        'ULabel_Dim18
        '
        Me.ULabel_Dim18.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim18.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim18.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim18.Name = "ULabel_Dim18"
        Me.ULabel_Dim18.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim18.TabIndex = 2
        Me.ULabel_Dim18.Text = "cm³"
        Me.ULabel_Dim18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim18
        '
        Me.TextBox_Dim18.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim18.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim18.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim18.MaxLength = 255
        Me.TextBox_Dim18.Name = "TextBox_Dim18"
        Me.TextBox_Dim18.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim18.TabIndex = 6
        Me.TextBox_Dim18.Text = "0"
        Me.TextBox_Dim18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim18.WordWrap = False
        '
        'Label_Dim18
        '
        Me.Label_Dim18.AutoEllipsis = True
        Me.Label_Dim18.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim18.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim18.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim18.Name = "Label_Dim18"
        Me.Label_Dim18.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim18.TabIndex = 0
        Me.Label_Dim18.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim17
        '
        Me.Panel_Dim17.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim17.Controls.Add(Me.PictureBox17)
        Me.Panel_Dim17.Controls.Add(Me.ULabel_Dim17)
        Me.Panel_Dim17.Controls.Add(Me.TextBox_Dim17)
        Me.Panel_Dim17.Controls.Add(Me.Label_Dim17)
        Me.Panel_Dim17.Location = New System.Drawing.Point(10, 350)
        Me.Panel_Dim17.Name = "Panel_Dim17"
        Me.Panel_Dim17.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim17.TabIndex = 110
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.White
        Me.PictureBox17.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox17.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox17.TabIndex = 10
        Me.PictureBox17.TabStop = False
        '
        'ULabel_Dim17
        '
        Me.ULabel_Dim17.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim17.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim17.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim17.Name = "ULabel_Dim17"
        Me.ULabel_Dim17.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim17.TabIndex = 2
        Me.ULabel_Dim17.Text = "cm³"
        Me.ULabel_Dim17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim17
        '
        Me.TextBox_Dim17.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim17.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim17.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim17.MaxLength = 255
        Me.TextBox_Dim17.Name = "TextBox_Dim17"
        Me.TextBox_Dim17.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim17.TabIndex = 6
        Me.TextBox_Dim17.Text = "0"
        Me.TextBox_Dim17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim17.WordWrap = False
        '
        'Label_Dim17
        '
        Me.Label_Dim17.AutoEllipsis = True
        Me.Label_Dim17.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim17.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim17.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim17.Name = "Label_Dim17"
        Me.Label_Dim17.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim17.TabIndex = 0
        Me.Label_Dim17.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim16
        '
        Me.Panel_Dim16.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim16.Controls.Add(Me.PictureBox16)
        Me.Panel_Dim16.Controls.Add(Me.ULabel_Dim16)
        Me.Panel_Dim16.Controls.Add(Me.TextBox_Dim16)
        Me.Panel_Dim16.Controls.Add(Me.Label_Dim16)
        Me.Panel_Dim16.Location = New System.Drawing.Point(420, 326)
        Me.Panel_Dim16.Name = "Panel_Dim16"
        Me.Panel_Dim16.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim16.TabIndex = 109
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.White
        Me.PictureBox16.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox16.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox16.TabIndex = 10
        Me.PictureBox16.TabStop = False
        '
        'ULabel_Dim16
        '
        Me.ULabel_Dim16.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim16.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim16.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim16.Name = "ULabel_Dim16"
        Me.ULabel_Dim16.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim16.TabIndex = 2
        Me.ULabel_Dim16.Text = "cm³"
        Me.ULabel_Dim16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim16
        '
        Me.TextBox_Dim16.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim16.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim16.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim16.MaxLength = 255
        Me.TextBox_Dim16.Name = "TextBox_Dim16"
        Me.TextBox_Dim16.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim16.TabIndex = 6
        Me.TextBox_Dim16.Text = "0"
        Me.TextBox_Dim16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim16.WordWrap = False
        '
        'Label_Dim16
        '
        Me.Label_Dim16.AutoEllipsis = True
        Me.Label_Dim16.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim16.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim16.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim16.Name = "Label_Dim16"
        Me.Label_Dim16.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim16.TabIndex = 0
        Me.Label_Dim16.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim15
        '
        Me.Panel_Dim15.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim15.Controls.Add(Me.PictureBox15)
        Me.Panel_Dim15.Controls.Add(Me.ULabel_Dim15)
        Me.Panel_Dim15.Controls.Add(Me.TextBox_Dim15)
        Me.Panel_Dim15.Controls.Add(Me.Label_Dim15)
        Me.Panel_Dim15.Location = New System.Drawing.Point(10, 326)
        Me.Panel_Dim15.Name = "Panel_Dim15"
        Me.Panel_Dim15.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim15.TabIndex = 108
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.White
        Me.PictureBox15.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox15.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox15.TabIndex = 10
        Me.PictureBox15.TabStop = False
        '
        'ULabel_Dim15
        '
        Me.ULabel_Dim15.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim15.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim15.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim15.Name = "ULabel_Dim15"
        Me.ULabel_Dim15.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim15.TabIndex = 2
        Me.ULabel_Dim15.Text = "cm³"
        Me.ULabel_Dim15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim15
        '
        Me.TextBox_Dim15.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim15.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim15.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim15.MaxLength = 255
        Me.TextBox_Dim15.Name = "TextBox_Dim15"
        Me.TextBox_Dim15.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim15.TabIndex = 6
        Me.TextBox_Dim15.Text = "0"
        Me.TextBox_Dim15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim15.WordWrap = False
        '
        'Label_Dim15
        '
        Me.Label_Dim15.AutoEllipsis = True
        Me.Label_Dim15.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim15.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim15.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim15.Name = "Label_Dim15"
        Me.Label_Dim15.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim15.TabIndex = 0
        Me.Label_Dim15.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim14
        '
        Me.Panel_Dim14.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim14.Controls.Add(Me.PictureBox14)
        Me.Panel_Dim14.Controls.Add(Me.ULabel_Dim14)
        Me.Panel_Dim14.Controls.Add(Me.TextBox_Dim14)
        Me.Panel_Dim14.Controls.Add(Me.Label_Dim14)
        Me.Panel_Dim14.Location = New System.Drawing.Point(420, 302)
        Me.Panel_Dim14.Name = "Panel_Dim14"
        Me.Panel_Dim14.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim14.TabIndex = 107
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.White
        Me.PictureBox14.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox14.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox14.TabIndex = 10
        Me.PictureBox14.TabStop = False
        '
        'ULabel_Dim14
        '
        Me.ULabel_Dim14.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim14.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim14.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim14.Name = "ULabel_Dim14"
        Me.ULabel_Dim14.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim14.TabIndex = 2
        Me.ULabel_Dim14.Text = "cm³"
        Me.ULabel_Dim14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim14
        '
        Me.TextBox_Dim14.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim14.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim14.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim14.MaxLength = 255
        Me.TextBox_Dim14.Name = "TextBox_Dim14"
        Me.TextBox_Dim14.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim14.TabIndex = 6
        Me.TextBox_Dim14.Text = "0"
        Me.TextBox_Dim14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim14.WordWrap = False
        '
        'Label_Dim14
        '
        Me.Label_Dim14.AutoEllipsis = True
        Me.Label_Dim14.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim14.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim14.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim14.Name = "Label_Dim14"
        Me.Label_Dim14.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim14.TabIndex = 0
        Me.Label_Dim14.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim13
        '
        Me.Panel_Dim13.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim13.Controls.Add(Me.PictureBox13)
        Me.Panel_Dim13.Controls.Add(Me.ULabel_Dim13)
        Me.Panel_Dim13.Controls.Add(Me.TextBox_Dim13)
        Me.Panel_Dim13.Controls.Add(Me.Label_Dim13)
        Me.Panel_Dim13.Location = New System.Drawing.Point(10, 302)
        Me.Panel_Dim13.Name = "Panel_Dim13"
        Me.Panel_Dim13.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim13.TabIndex = 106
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.White
        Me.PictureBox13.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox13.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox13.TabIndex = 10
        Me.PictureBox13.TabStop = False
        '
        'ULabel_Dim13
        '
        Me.ULabel_Dim13.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim13.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim13.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim13.Name = "ULabel_Dim13"
        Me.ULabel_Dim13.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim13.TabIndex = 2
        Me.ULabel_Dim13.Text = "cm³"
        Me.ULabel_Dim13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim13
        '
        Me.TextBox_Dim13.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim13.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim13.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim13.MaxLength = 255
        Me.TextBox_Dim13.Name = "TextBox_Dim13"
        Me.TextBox_Dim13.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim13.TabIndex = 6
        Me.TextBox_Dim13.Text = "0"
        Me.TextBox_Dim13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim13.WordWrap = False
        '
        'Label_Dim13
        '
        Me.Label_Dim13.AutoEllipsis = True
        Me.Label_Dim13.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim13.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim13.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim13.Name = "Label_Dim13"
        Me.Label_Dim13.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim13.TabIndex = 0
        Me.Label_Dim13.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim12
        '
        Me.Panel_Dim12.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim12.Controls.Add(Me.PictureBox12)
        Me.Panel_Dim12.Controls.Add(Me.ULabel_Dim12)
        Me.Panel_Dim12.Controls.Add(Me.TextBox_Dim12)
        Me.Panel_Dim12.Controls.Add(Me.Label_Dim12)
        Me.Panel_Dim12.Location = New System.Drawing.Point(420, 278)
        Me.Panel_Dim12.Name = "Panel_Dim12"
        Me.Panel_Dim12.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim12.TabIndex = 104
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.White
        Me.PictureBox12.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox12.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox12.TabIndex = 10
        Me.PictureBox12.TabStop = False
        '
        'ULabel_Dim12
        '
        Me.ULabel_Dim12.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim12.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim12.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim12.Name = "ULabel_Dim12"
        Me.ULabel_Dim12.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim12.TabIndex = 2
        Me.ULabel_Dim12.Text = "cm³"
        Me.ULabel_Dim12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim12
        '
        Me.TextBox_Dim12.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim12.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim12.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim12.MaxLength = 255
        Me.TextBox_Dim12.Name = "TextBox_Dim12"
        Me.TextBox_Dim12.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim12.TabIndex = 6
        Me.TextBox_Dim12.Text = "0"
        Me.TextBox_Dim12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim12.WordWrap = False
        '
        'Label_Dim12
        '
        Me.Label_Dim12.AutoEllipsis = True
        Me.Label_Dim12.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim12.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim12.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim12.Name = "Label_Dim12"
        Me.Label_Dim12.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim12.TabIndex = 0
        Me.Label_Dim12.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim11
        '
        Me.Panel_Dim11.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim11.Controls.Add(Me.PictureBox11)
        Me.Panel_Dim11.Controls.Add(Me.ULabel_Dim11)
        Me.Panel_Dim11.Controls.Add(Me.TextBox_Dim11)
        Me.Panel_Dim11.Controls.Add(Me.Label_Dim11)
        Me.Panel_Dim11.Location = New System.Drawing.Point(10, 278)
        Me.Panel_Dim11.Name = "Panel_Dim11"
        Me.Panel_Dim11.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim11.TabIndex = 104
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.White
        Me.PictureBox11.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox11.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox11.TabIndex = 10
        Me.PictureBox11.TabStop = False
        '
        'ULabel_Dim11
        '
        Me.ULabel_Dim11.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim11.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim11.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim11.Name = "ULabel_Dim11"
        Me.ULabel_Dim11.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim11.TabIndex = 2
        Me.ULabel_Dim11.Text = "cm³"
        Me.ULabel_Dim11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim11
        '
        Me.TextBox_Dim11.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim11.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim11.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim11.MaxLength = 255
        Me.TextBox_Dim11.Name = "TextBox_Dim11"
        Me.TextBox_Dim11.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim11.TabIndex = 6
        Me.TextBox_Dim11.Text = "0"
        Me.TextBox_Dim11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim11.WordWrap = False
        '
        'Label_Dim11
        '
        Me.Label_Dim11.AutoEllipsis = True
        Me.Label_Dim11.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim11.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim11.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim11.Name = "Label_Dim11"
        Me.Label_Dim11.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim11.TabIndex = 0
        Me.Label_Dim11.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim10
        '
        Me.Panel_Dim10.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim10.Controls.Add(Me.PictureBox10)
        Me.Panel_Dim10.Controls.Add(Me.ULabel_Dim10)
        Me.Panel_Dim10.Controls.Add(Me.TextBox_Dim10)
        Me.Panel_Dim10.Controls.Add(Me.Label_Dim10)
        Me.Panel_Dim10.Location = New System.Drawing.Point(420, 254)
        Me.Panel_Dim10.Name = "Panel_Dim10"
        Me.Panel_Dim10.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim10.TabIndex = 105
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.White
        Me.PictureBox10.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox10.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox10.TabIndex = 10
        Me.PictureBox10.TabStop = False
        '
        'ULabel_Dim10
        '
        Me.ULabel_Dim10.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim10.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim10.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim10.Name = "ULabel_Dim10"
        Me.ULabel_Dim10.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim10.TabIndex = 2
        Me.ULabel_Dim10.Text = "cm³"
        Me.ULabel_Dim10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim10
        '
        Me.TextBox_Dim10.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim10.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim10.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim10.MaxLength = 255
        Me.TextBox_Dim10.Name = "TextBox_Dim10"
        Me.TextBox_Dim10.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim10.TabIndex = 6
        Me.TextBox_Dim10.Text = "0"
        Me.TextBox_Dim10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim10.WordWrap = False
        '
        'Label_Dim10
        '
        Me.Label_Dim10.AutoEllipsis = True
        Me.Label_Dim10.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim10.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim10.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim10.Name = "Label_Dim10"
        Me.Label_Dim10.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim10.TabIndex = 0
        Me.Label_Dim10.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim9
        '
        Me.Panel_Dim9.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim9.Controls.Add(Me.PictureBox9)
        Me.Panel_Dim9.Controls.Add(Me.ULabel_Dim9)
        Me.Panel_Dim9.Controls.Add(Me.TextBox_Dim9)
        Me.Panel_Dim9.Controls.Add(Me.Label_Dim9)
        Me.Panel_Dim9.Location = New System.Drawing.Point(10, 254)
        Me.Panel_Dim9.Name = "Panel_Dim9"
        Me.Panel_Dim9.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim9.TabIndex = 104
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.White
        Me.PictureBox9.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox9.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox9.TabIndex = 10
        Me.PictureBox9.TabStop = False
        '
        'ULabel_Dim9
        '
        Me.ULabel_Dim9.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim9.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim9.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim9.Name = "ULabel_Dim9"
        Me.ULabel_Dim9.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim9.TabIndex = 2
        Me.ULabel_Dim9.Text = "cm³"
        Me.ULabel_Dim9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim9
        '
        Me.TextBox_Dim9.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim9.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim9.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim9.MaxLength = 255
        Me.TextBox_Dim9.Name = "TextBox_Dim9"
        Me.TextBox_Dim9.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim9.TabIndex = 6
        Me.TextBox_Dim9.Text = "0"
        Me.TextBox_Dim9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim9.WordWrap = False
        '
        'Label_Dim9
        '
        Me.Label_Dim9.AutoEllipsis = True
        Me.Label_Dim9.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim9.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim9.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim9.Name = "Label_Dim9"
        Me.Label_Dim9.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim9.TabIndex = 0
        Me.Label_Dim9.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim8
        '
        Me.Panel_Dim8.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim8.Controls.Add(Me.PictureBox8)
        Me.Panel_Dim8.Controls.Add(Me.ULabel_Dim8)
        Me.Panel_Dim8.Controls.Add(Me.TextBox_Dim8)
        Me.Panel_Dim8.Controls.Add(Me.Label_Dim8)
        Me.Panel_Dim8.Location = New System.Drawing.Point(420, 230)
        Me.Panel_Dim8.Name = "Panel_Dim8"
        Me.Panel_Dim8.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim8.TabIndex = 103
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.White
        Me.PictureBox8.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox8.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox8.TabIndex = 10
        Me.PictureBox8.TabStop = False
        '
        'ULabel_Dim8
        '
        Me.ULabel_Dim8.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim8.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim8.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim8.Name = "ULabel_Dim8"
        Me.ULabel_Dim8.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim8.TabIndex = 2
        Me.ULabel_Dim8.Text = "cm³"
        Me.ULabel_Dim8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim8
        '
        Me.TextBox_Dim8.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim8.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim8.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim8.MaxLength = 255
        Me.TextBox_Dim8.Name = "TextBox_Dim8"
        Me.TextBox_Dim8.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim8.TabIndex = 6
        Me.TextBox_Dim8.Text = "0"
        Me.TextBox_Dim8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim8.WordWrap = False
        '
        'Label_Dim8
        '
        Me.Label_Dim8.AutoEllipsis = True
        Me.Label_Dim8.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim8.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim8.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim8.Name = "Label_Dim8"
        Me.Label_Dim8.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim8.TabIndex = 0
        Me.Label_Dim8.Text = "8_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim7
        '
        Me.Panel_Dim7.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim7.Controls.Add(Me.PictureBox7)
        Me.Panel_Dim7.Controls.Add(Me.ULabel_Dim7)
        Me.Panel_Dim7.Controls.Add(Me.TextBox_Dim7)
        Me.Panel_Dim7.Controls.Add(Me.Label_Dim7)
        Me.Panel_Dim7.Location = New System.Drawing.Point(10, 230)
        Me.Panel_Dim7.Name = "Panel_Dim7"
        Me.Panel_Dim7.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim7.TabIndex = 102
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox7.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.TabIndex = 10
        Me.PictureBox7.TabStop = False
        '
        'ULabel_Dim7
        '
        Me.ULabel_Dim7.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim7.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim7.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim7.Name = "ULabel_Dim7"
        Me.ULabel_Dim7.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim7.TabIndex = 2
        Me.ULabel_Dim7.Text = "cm³"
        Me.ULabel_Dim7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim7
        '
        Me.TextBox_Dim7.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim7.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim7.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim7.MaxLength = 255
        Me.TextBox_Dim7.Name = "TextBox_Dim7"
        Me.TextBox_Dim7.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim7.TabIndex = 6
        Me.TextBox_Dim7.Text = "0"
        Me.TextBox_Dim7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim7.WordWrap = False
        '
        'Label_Dim7
        '
        Me.Label_Dim7.AutoEllipsis = True
        Me.Label_Dim7.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim7.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim7.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim7.Name = "Label_Dim7"
        Me.Label_Dim7.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim7.TabIndex = 0
        Me.Label_Dim7.Text = "7_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim6
        '
        Me.Panel_Dim6.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim6.Controls.Add(Me.PictureBox6)
        Me.Panel_Dim6.Controls.Add(Me.ULabel_Dim6)
        Me.Panel_Dim6.Controls.Add(Me.TextBox_Dim6)
        Me.Panel_Dim6.Controls.Add(Me.Label_Dim6)
        Me.Panel_Dim6.Location = New System.Drawing.Point(10, 206)
        Me.Panel_Dim6.Name = "Panel_Dim6"
        Me.Panel_Dim6.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim6.TabIndex = 101
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox6.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'ULabel_Dim6
        '
        Me.ULabel_Dim6.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim6.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim6.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim6.Name = "ULabel_Dim6"
        Me.ULabel_Dim6.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim6.TabIndex = 2
        Me.ULabel_Dim6.Text = "cm³"
        Me.ULabel_Dim6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim6
        '
        Me.TextBox_Dim6.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim6.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim6.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim6.MaxLength = 255
        Me.TextBox_Dim6.Name = "TextBox_Dim6"
        Me.TextBox_Dim6.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim6.TabIndex = 6
        Me.TextBox_Dim6.Text = "0"
        Me.TextBox_Dim6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim6.WordWrap = False
        '
        'Label_Dim6
        '
        Me.Label_Dim6.AutoEllipsis = True
        Me.Label_Dim6.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim6.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim6.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim6.Name = "Label_Dim6"
        Me.Label_Dim6.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim6.TabIndex = 0
        Me.Label_Dim6.Text = "6_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim5
        '
        Me.Panel_Dim5.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim5.Controls.Add(Me.PictureBox5)
        Me.Panel_Dim5.Controls.Add(Me.ULabel_Dim5)
        Me.Panel_Dim5.Controls.Add(Me.TextBox_Dim5)
        Me.Panel_Dim5.Controls.Add(Me.Label_Dim5)
        Me.Panel_Dim5.Location = New System.Drawing.Point(10, 182)
        Me.Panel_Dim5.Name = "Panel_Dim5"
        Me.Panel_Dim5.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim5.TabIndex = 100
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox5.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.TabIndex = 10
        Me.PictureBox5.TabStop = False
        '
        'ULabel_Dim5
        '
        Me.ULabel_Dim5.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim5.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim5.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim5.Name = "ULabel_Dim5"
        Me.ULabel_Dim5.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim5.TabIndex = 2
        Me.ULabel_Dim5.Text = "cm³"
        Me.ULabel_Dim5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim5
        '
        Me.TextBox_Dim5.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim5.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim5.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim5.MaxLength = 255
        Me.TextBox_Dim5.Name = "TextBox_Dim5"
        Me.TextBox_Dim5.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim5.TabIndex = 6
        Me.TextBox_Dim5.Text = "0"
        Me.TextBox_Dim5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim5.WordWrap = False
        '
        'Label_Dim5
        '
        Me.Label_Dim5.AutoEllipsis = True
        Me.Label_Dim5.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim5.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim5.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim5.Name = "Label_Dim5"
        Me.Label_Dim5.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim5.TabIndex = 0
        Me.Label_Dim5.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim4
        '
        Me.Panel_Dim4.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim4.Controls.Add(Me.PictureBox4)
        Me.Panel_Dim4.Controls.Add(Me.ULabel_Dim4)
        Me.Panel_Dim4.Controls.Add(Me.TextBox_Dim4)
        Me.Panel_Dim4.Controls.Add(Me.Label_Dim4)
        Me.Panel_Dim4.Location = New System.Drawing.Point(10, 158)
        Me.Panel_Dim4.Name = "Panel_Dim4"
        Me.Panel_Dim4.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim4.TabIndex = 99
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox4.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        '
        'ULabel_Dim4
        '
        Me.ULabel_Dim4.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim4.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim4.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim4.Name = "ULabel_Dim4"
        Me.ULabel_Dim4.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim4.TabIndex = 2
        Me.ULabel_Dim4.Text = "cm³"
        Me.ULabel_Dim4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim4
        '
        Me.TextBox_Dim4.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim4.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim4.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim4.MaxLength = 255
        Me.TextBox_Dim4.Name = "TextBox_Dim4"
        Me.TextBox_Dim4.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim4.TabIndex = 6
        Me.TextBox_Dim4.Text = "0"
        Me.TextBox_Dim4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim4.WordWrap = False
        '
        'Label_Dim4
        '
        Me.Label_Dim4.AutoEllipsis = True
        Me.Label_Dim4.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim4.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim4.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim4.Name = "Label_Dim4"
        Me.Label_Dim4.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim4.TabIndex = 0
        Me.Label_Dim4.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim3
        '
        Me.Panel_Dim3.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim3.Controls.Add(Me.PictureBox3)
        Me.Panel_Dim3.Controls.Add(Me.ULabel_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.TextBox_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.Label_Dim3)
        Me.Panel_Dim3.Location = New System.Drawing.Point(10, 134)
        Me.Panel_Dim3.Name = "Panel_Dim3"
        Me.Panel_Dim3.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim3.TabIndex = 98
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox3.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'ULabel_Dim3
        '
        Me.ULabel_Dim3.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim3.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim3.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim3.Name = "ULabel_Dim3"
        Me.ULabel_Dim3.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim3.TabIndex = 2
        Me.ULabel_Dim3.Text = "cm³"
        Me.ULabel_Dim3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim3
        '
        Me.TextBox_Dim3.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim3.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim3.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim3.MaxLength = 255
        Me.TextBox_Dim3.Name = "TextBox_Dim3"
        Me.TextBox_Dim3.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim3.TabIndex = 6
        Me.TextBox_Dim3.Text = "0"
        Me.TextBox_Dim3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim3.WordWrap = False
        '
        'Label_Dim3
        '
        Me.Label_Dim3.AutoEllipsis = True
        Me.Label_Dim3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim3.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim3.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim3.Name = "Label_Dim3"
        Me.Label_Dim3.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim3.TabIndex = 0
        Me.Label_Dim3.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim2
        '
        Me.Panel_Dim2.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim2.Controls.Add(Me.PictureBox2)
        Me.Panel_Dim2.Controls.Add(Me.ULabel_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.TextBox_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.Label_Dim2)
        Me.Panel_Dim2.Location = New System.Drawing.Point(10, 110)
        Me.Panel_Dim2.Name = "Panel_Dim2"
        Me.Panel_Dim2.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim2.TabIndex = 97
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox2.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'ULabel_Dim2
        '
        Me.ULabel_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim2.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim2.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim2.Name = "ULabel_Dim2"
        Me.ULabel_Dim2.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim2.TabIndex = 2
        Me.ULabel_Dim2.Text = "cm³"
        Me.ULabel_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim2
        '
        Me.TextBox_Dim2.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim2.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim2.MaxLength = 255
        Me.TextBox_Dim2.Name = "TextBox_Dim2"
        Me.TextBox_Dim2.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim2.TabIndex = 6
        Me.TextBox_Dim2.Text = "0"
        Me.TextBox_Dim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim2.WordWrap = False
        '
        'Label_Dim2
        '
        Me.Label_Dim2.AutoEllipsis = True
        Me.Label_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim2.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim2.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim2.Name = "Label_Dim2"
        Me.Label_Dim2.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim2.TabIndex = 0
        Me.Label_Dim2.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_HZ_short
        '
        Me.Panel_HZ_short.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_HZ_short.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_HZ_short.Controls.Add(Me.Button_Copy_HZ_Short)
        Me.Panel_HZ_short.Controls.Add(Me.Label_HZ_short_Text)
        Me.Panel_HZ_short.Controls.Add(Me.Label_HZ_short)
        Me.Panel_HZ_short.Location = New System.Drawing.Point(10, 30)
        Me.Panel_HZ_short.Name = "Panel_HZ_short"
        Me.Panel_HZ_short.Size = New System.Drawing.Size(400, 22)
        Me.Panel_HZ_short.TabIndex = 96
        '
        'Button_Copy_HZ_Short
        '
        Me.Button_Copy_HZ_Short.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Copy_HZ_Short.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Copy_HZ_Short.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Copy_HZ_Short.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Copy_HZ_Short.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Copy_HZ_Short.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Copy_HZ_Short.ForeColor = System.Drawing.Color.Black
        Me.Button_Copy_HZ_Short.Image = My.Resources.Resources.equate_r_d_32x16
        Me.Button_Copy_HZ_Short.Location = New System.Drawing.Point(104, 0)
        Me.Button_Copy_HZ_Short.Name = "Button_Copy_HZ_Short"
        Me.Button_Copy_HZ_Short.Size = New System.Drawing.Size(49, 22)
        Me.Button_Copy_HZ_Short.TabIndex = 55
        Me.Button_Copy_HZ_Short.TabStop = False
        Me.Button_Copy_HZ_Short.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Copy_HZ_Short.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Copy_HZ_Short.UseVisualStyleBackColor = False
        '
        'Label_HZ_short_Text
        '
        Me.Label_HZ_short_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ_short_Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_HZ_short_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ_short_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_HZ_short_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_HZ_short_Text.Location = New System.Drawing.Point(149, 0)
        Me.Label_HZ_short_Text.Name = "Label_HZ_short_Text"
        Me.Label_HZ_short_Text.Size = New System.Drawing.Size(250, 22)
        Me.Label_HZ_short_Text.TabIndex = 54
        Me.Label_HZ_short_Text.Text = " _EN 12345 - PP"
        Me.Label_HZ_short_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'Panel_Bez
        '
        Me.Panel_Bez.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bez.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bez.Controls.Add(Me.TextBox_Bez)
        Me.Panel_Bez.Controls.Add(Me.Label_Bez)
        Me.Panel_Bez.Location = New System.Drawing.Point(10, 54)
        Me.Panel_Bez.Name = "Panel_Bez"
        Me.Panel_Bez.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bez.TabIndex = 95
        '
        'TextBox_Bez
        '
        Me.TextBox_Bez.BackColor = System.Drawing.Color.White
        Me.TextBox_Bez.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bez.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Bez.MaxLength = 255
        Me.TextBox_Bez.Name = "TextBox_Bez"
        Me.TextBox_Bez.Size = New System.Drawing.Size(295, 20)
        Me.TextBox_Bez.TabIndex = 0
        Me.TextBox_Bez.Text = "-"
        Me.TextBox_Bez.WordWrap = False
        '
        'Label_Bez
        '
        Me.Label_Bez.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez.ForeColor = System.Drawing.Color.Black
        Me.Label_Bez.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bez.Name = "Label_Bez"
        Me.Label_Bez.Size = New System.Drawing.Size(99, 18)
        Me.Label_Bez.TabIndex = 0
        Me.Label_Bez.Text = "_Bezeichnung:"
        Me.Label_Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim1
        '
        Me.Panel_Dim1.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim1.Controls.Add(Me.PictureBox1)
        Me.Panel_Dim1.Controls.Add(Me.ULabel_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.TextBox_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.Label_Dim1)
        Me.Panel_Dim1.Location = New System.Drawing.Point(10, 86)
        Me.Panel_Dim1.Name = "Panel_Dim1"
        Me.Panel_Dim1.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim1.TabIndex = 94
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox1.Location = New System.Drawing.Point(251, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'ULabel_Dim1
        '
        Me.ULabel_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim1.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim1.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim1.Name = "ULabel_Dim1"
        Me.ULabel_Dim1.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim1.TabIndex = 2
        Me.ULabel_Dim1.Text = "cm³"
        Me.ULabel_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim1
        '
        Me.TextBox_Dim1.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim1.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim1.MaxLength = 255
        Me.TextBox_Dim1.Name = "TextBox_Dim1"
        Me.TextBox_Dim1.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim1.TabIndex = 6
        Me.TextBox_Dim1.Text = "0"
        Me.TextBox_Dim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim1.WordWrap = False
        '
        'Label_Dim1
        '
        Me.Label_Dim1.AutoEllipsis = True
        Me.Label_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim1.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim1.Name = "Label_Dim1"
        Me.Label_Dim1.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim1.TabIndex = 0
        Me.Label_Dim1.Text = "_Plastisches Widerstandsmoment Wpl,y = Wpl,z:"
        Me.Label_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox_GFX
        '
        Me.PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PictureBox_GFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_GFX.Location = New System.Drawing.Point(622, 30)
        Me.PictureBox_GFX.Name = "PictureBox_GFX"
        Me.PictureBox_GFX.Padding = New System.Windows.Forms.Padding(1)
        Me.PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.PictureBox_GFX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_GFX.TabIndex = 93
        Me.PictureBox_GFX.TabStop = False
        '
        'Label_Dim
        '
        Me.Label_Dim.AutoSize = True
        Me.Label_Dim.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Dim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Dim.Location = New System.Drawing.Point(10, 6)
        Me.Label_Dim.Name = "Label_Dim"
        Me.Label_Dim.Size = New System.Drawing.Size(272, 19)
        Me.Label_Dim.TabIndex = 92
        Me.Label_Dim.Text = "_Baugröße / Abmessungen bearbeiten"
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(744, 630)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 59
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_Dec)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Calc)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 580)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(867, 44)
        Me.Panel_Buttonbar.TabIndex = 57
        '
        'Panel_Dec
        '
        Me.Panel_Dec.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Dec.Controls.Add(Me.Label_Dec)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Minus)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Plus)
        Me.Panel_Dec.Location = New System.Drawing.Point(11, 8)
        Me.Panel_Dec.Name = "Panel_Dec"
        Me.Panel_Dec.Size = New System.Drawing.Size(92, 28)
        Me.Panel_Dec.TabIndex = 12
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
        'Button_Calc
        '
        Me.Button_Calc.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Calc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Calc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Calc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Calc.ForeColor = System.Drawing.Color.Black
        Me.Button_Calc.Image = My.Resources.Resources.calc_autocalc_16
        Me.Button_Calc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Calc.Location = New System.Drawing.Point(128, 9)
        Me.Button_Calc.Name = "Button_Calc"
        Me.Button_Calc.Size = New System.Drawing.Size(116, 26)
        Me.Button_Calc.TabIndex = 10
        Me.Button_Calc.Text = "_Berechnung"
        Me.Button_Calc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Calc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Calc.UseVisualStyleBackColor = False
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
        Me.Button_Apply.Location = New System.Drawing.Point(250, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 9
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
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
        Me.Button_Cancel.Location = New System.Drawing.Point(372, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 7
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(867, 38)
        Me.Panel_Head.TabIndex = 56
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
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.editor_cprofile_48x32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(48, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'frm_sysalio_datawizard_dim
        '
        Me.AcceptButton = Me.Button_Apply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(841, 668)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Dim)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_datawizard_dim"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_datawizard_dim"
        Me.Panel_Dim.ResumeLayout(False)
        Me.Panel_Dim.PerformLayout()
        Me.Panel_TB_Chars.ResumeLayout(False)
        Me.Panel_Dim30.ResumeLayout(False)
        Me.Panel_Dim30.PerformLayout()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim29.ResumeLayout(False)
        Me.Panel_Dim29.PerformLayout()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim28.ResumeLayout(False)
        Me.Panel_Dim28.PerformLayout()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim27.ResumeLayout(False)
        Me.Panel_Dim27.PerformLayout()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim26.ResumeLayout(False)
        Me.Panel_Dim26.PerformLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim25.ResumeLayout(False)
        Me.Panel_Dim25.PerformLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim24.ResumeLayout(False)
        Me.Panel_Dim24.PerformLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim23.ResumeLayout(False)
        Me.Panel_Dim23.PerformLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim22.ResumeLayout(False)
        Me.Panel_Dim22.PerformLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim21.ResumeLayout(False)
        Me.Panel_Dim21.PerformLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim20.ResumeLayout(False)
        Me.Panel_Dim20.PerformLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim19.ResumeLayout(False)
        Me.Panel_Dim19.PerformLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim18.ResumeLayout(False)
        Me.Panel_Dim18.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim17.ResumeLayout(False)
        Me.Panel_Dim17.PerformLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim16.ResumeLayout(False)
        Me.Panel_Dim16.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim15.ResumeLayout(False)
        Me.Panel_Dim15.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim14.ResumeLayout(False)
        Me.Panel_Dim14.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim13.ResumeLayout(False)
        Me.Panel_Dim13.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim12.ResumeLayout(False)
        Me.Panel_Dim12.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim11.ResumeLayout(False)
        Me.Panel_Dim11.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim10.ResumeLayout(False)
        Me.Panel_Dim10.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim9.ResumeLayout(False)
        Me.Panel_Dim9.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim8.ResumeLayout(False)
        Me.Panel_Dim8.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim7.ResumeLayout(False)
        Me.Panel_Dim7.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim6.ResumeLayout(False)
        Me.Panel_Dim6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim5.ResumeLayout(False)
        Me.Panel_Dim5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim4.ResumeLayout(False)
        Me.Panel_Dim4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim3.ResumeLayout(False)
        Me.Panel_Dim3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim2.ResumeLayout(False)
        Me.Panel_Dim2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_HZ_short.ResumeLayout(False)
        Me.Panel_Bez.ResumeLayout(False)
        Me.Panel_Bez.PerformLayout()
        Me.Panel_Dim1.ResumeLayout(False)
        Me.Panel_Dim1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Dec.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
