Partial Public Class frm_sysalio_material_edit
    Inherits System.Windows.Forms.Form

#Region "Designer"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_material_edit))
        Me.Panel_MatEdit = New System.Windows.Forms.Panel()
        Me.Button_Advanced = New System.Windows.Forms.Button()
        Me.Panel_Dim28 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim28 = New System.Windows.Forms.Label()
        Me.TextBox_Dim28 = New System.Windows.Forms.TextBox()
        Me.Label_Dim28 = New System.Windows.Forms.Label()
        Me.Panel_Dim27 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim27 = New System.Windows.Forms.Label()
        Me.TextBox_Dim27 = New System.Windows.Forms.TextBox()
        Me.Label_Dim27 = New System.Windows.Forms.Label()
        Me.Panel_Dim22 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim22 = New System.Windows.Forms.Label()
        Me.TextBox_Dim22 = New System.Windows.Forms.TextBox()
        Me.Label_Dim22 = New System.Windows.Forms.Label()
        Me.Panel_Dim21 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim21 = New System.Windows.Forms.Label()
        Me.TextBox_Dim21 = New System.Windows.Forms.TextBox()
        Me.Label_Dim21 = New System.Windows.Forms.Label()
        Me.Panel_RB_YieldPoint = New System.Windows.Forms.Panel()
        Me.RadioButton_YieldPoint_2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_YieldPoint_1 = New System.Windows.Forms.RadioButton()
        Me.Panel_Dim13 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim13 = New System.Windows.Forms.Label()
        Me.TextBox_Dim13 = New System.Windows.Forms.TextBox()
        Me.Label_Dim13 = New System.Windows.Forms.Label()
        Me.Panel_Dim8 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim8 = New System.Windows.Forms.Label()
        Me.TextBox_Dim8 = New System.Windows.Forms.TextBox()
        Me.Label_Dim8 = New System.Windows.Forms.Label()
        Me.Panel_Dim2 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim2 = New System.Windows.Forms.Label()
        Me.TextBox_Dim2 = New System.Windows.Forms.TextBox()
        Me.Label_Dim2 = New System.Windows.Forms.Label()
        Me.Panel_Typ = New System.Windows.Forms.Panel()
        Me.Button_Combo_Typ = New System.Windows.Forms.Button()
        Me.Label_TypText = New System.Windows.Forms.Label()
        Me.Label_Typ = New System.Windows.Forms.Label()
        Me.ComboBox_Typ = New System.Windows.Forms.ComboBox()
        Me.Panel_RadioBez = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel_Dim1 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim1 = New System.Windows.Forms.Label()
        Me.TextBox_Dim1 = New System.Windows.Forms.TextBox()
        Me.Label_Dim1 = New System.Windows.Forms.Label()
        Me.Panel_WNr = New System.Windows.Forms.Panel()
        Me.TextBox_WNr = New System.Windows.Forms.TextBox()
        Me.Label_WNr = New System.Windows.Forms.Label()
        Me.Panel_Bez2 = New System.Windows.Forms.Panel()
        Me.TextBox_Bez2 = New System.Windows.Forms.TextBox()
        Me.Label_Bez2 = New System.Windows.Forms.Label()
        Me.Label_MatEdit = New System.Windows.Forms.Label()
        Me.Panel_Bez = New System.Windows.Forms.Panel()
        Me.TextBox_Bez = New System.Windows.Forms.TextBox()
        Me.Label_Bez = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_MatEdit_EModul = New System.Windows.Forms.Panel()
        Me.Panel_Dim7 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim7 = New System.Windows.Forms.Label()
        Me.TextBox_Dim7 = New System.Windows.Forms.TextBox()
        Me.Label_Dim7 = New System.Windows.Forms.Label()
        Me.Panel_Dim6 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim6 = New System.Windows.Forms.Label()
        Me.TextBox_Dim6 = New System.Windows.Forms.TextBox()
        Me.Label_Dim6 = New System.Windows.Forms.Label()
        Me.Panel_Dim5 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim5 = New System.Windows.Forms.Label()
        Me.TextBox_Dim5 = New System.Windows.Forms.TextBox()
        Me.Label_Dim5 = New System.Windows.Forms.Label()
        Me.Panel_Dim4 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim4 = New System.Windows.Forms.Label()
        Me.TextBox_Dim4 = New System.Windows.Forms.TextBox()
        Me.Label_Dim4 = New System.Windows.Forms.Label()
        Me.Panel_Dim3 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim3 = New System.Windows.Forms.Label()
        Me.TextBox_Dim3 = New System.Windows.Forms.TextBox()
        Me.Label_Dim3 = New System.Windows.Forms.Label()
        Me.Panel_MatEdit_Alpha = New System.Windows.Forms.Panel()
        Me.Panel_Dim20 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim20 = New System.Windows.Forms.Label()
        Me.TextBox_Dim20 = New System.Windows.Forms.TextBox()
        Me.Label_Dim20 = New System.Windows.Forms.Label()
        Me.Panel_Dim19 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim19 = New System.Windows.Forms.Label()
        Me.TextBox_Dim19 = New System.Windows.Forms.TextBox()
        Me.Label_Dim19 = New System.Windows.Forms.Label()
        Me.Panel_Dim18 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim18 = New System.Windows.Forms.Label()
        Me.TextBox_Dim18 = New System.Windows.Forms.TextBox()
        Me.Label_Dim18 = New System.Windows.Forms.Label()
        Me.Panel_Dim17 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim17 = New System.Windows.Forms.Label()
        Me.TextBox_Dim17 = New System.Windows.Forms.TextBox()
        Me.Label_Dim17 = New System.Windows.Forms.Label()
        Me.Panel_Dim16 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim16 = New System.Windows.Forms.Label()
        Me.TextBox_Dim16 = New System.Windows.Forms.TextBox()
        Me.Label_Dim16 = New System.Windows.Forms.Label()
        Me.Panel_Dim15 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim15 = New System.Windows.Forms.Label()
        Me.TextBox_Dim15 = New System.Windows.Forms.TextBox()
        Me.Label_Dim15 = New System.Windows.Forms.Label()
        Me.Panel_Dim14 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim14 = New System.Windows.Forms.Label()
        Me.TextBox_Dim14 = New System.Windows.Forms.TextBox()
        Me.Label_Dim14 = New System.Windows.Forms.Label()
        Me.Panel_Dim12 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim12 = New System.Windows.Forms.Label()
        Me.TextBox_Dim12 = New System.Windows.Forms.TextBox()
        Me.Label_Dim12 = New System.Windows.Forms.Label()
        Me.Panel_Dim11 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim11 = New System.Windows.Forms.Label()
        Me.TextBox_Dim11 = New System.Windows.Forms.TextBox()
        Me.Label_Dim11 = New System.Windows.Forms.Label()
        Me.Panel_Dim10 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim10 = New System.Windows.Forms.Label()
        Me.TextBox_Dim10 = New System.Windows.Forms.TextBox()
        Me.Label_Dim10 = New System.Windows.Forms.Label()
        Me.Panel_Dim9 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim9 = New System.Windows.Forms.Label()
        Me.TextBox_Dim9 = New System.Windows.Forms.TextBox()
        Me.Label_Dim9 = New System.Windows.Forms.Label()
        Me.Panel_MatEdit_RmRe = New System.Windows.Forms.Panel()
        Me.Panel_Dim32 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim32 = New System.Windows.Forms.Label()
        Me.TextBox_Dim32 = New System.Windows.Forms.TextBox()
        Me.Label_Dim32 = New System.Windows.Forms.Label()
        Me.Panel_Dim31 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim31 = New System.Windows.Forms.Label()
        Me.TextBox_Dim31 = New System.Windows.Forms.TextBox()
        Me.Label_Dim31 = New System.Windows.Forms.Label()
        Me.Panel_Dim30 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim30 = New System.Windows.Forms.Label()
        Me.TextBox_Dim30 = New System.Windows.Forms.TextBox()
        Me.Label_Dim30 = New System.Windows.Forms.Label()
        Me.Panel_Dim29 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim29 = New System.Windows.Forms.Label()
        Me.TextBox_Dim29 = New System.Windows.Forms.TextBox()
        Me.Label_Dim29 = New System.Windows.Forms.Label()
        Me.Panel_Dim26 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim26 = New System.Windows.Forms.Label()
        Me.TextBox_Dim26 = New System.Windows.Forms.TextBox()
        Me.Label_Dim26 = New System.Windows.Forms.Label()
        Me.Panel_Dim25 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim25 = New System.Windows.Forms.Label()
        Me.TextBox_Dim25 = New System.Windows.Forms.TextBox()
        Me.Label_Dim25 = New System.Windows.Forms.Label()
        Me.Panel_Dim24 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim24 = New System.Windows.Forms.Label()
        Me.TextBox_Dim24 = New System.Windows.Forms.TextBox()
        Me.Label_Dim24 = New System.Windows.Forms.Label()
        Me.Panel_Dim23 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim23 = New System.Windows.Forms.Label()
        Me.TextBox_Dim23 = New System.Windows.Forms.TextBox()
        Me.Label_Dim23 = New System.Windows.Forms.Label()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_MatEdit.SuspendLayout()
        Me.Panel_Dim28.SuspendLayout()
        Me.Panel_Dim27.SuspendLayout()
        Me.Panel_Dim22.SuspendLayout()
        Me.Panel_Dim21.SuspendLayout()
        Me.Panel_RB_YieldPoint.SuspendLayout()
        Me.Panel_Dim13.SuspendLayout()
        Me.Panel_Dim8.SuspendLayout()
        Me.Panel_Dim2.SuspendLayout()
        Me.Panel_Typ.SuspendLayout()
        Me.Panel_RadioBez.SuspendLayout()
        Me.Panel_Dim1.SuspendLayout()
        Me.Panel_WNr.SuspendLayout()
        Me.Panel_Bez2.SuspendLayout()
        Me.Panel_Bez.SuspendLayout()
        Me.Panel_MatEdit_EModul.SuspendLayout()
        Me.Panel_Dim7.SuspendLayout()
        Me.Panel_Dim6.SuspendLayout()
        Me.Panel_Dim5.SuspendLayout()
        Me.Panel_Dim4.SuspendLayout()
        Me.Panel_Dim3.SuspendLayout()
        Me.Panel_MatEdit_Alpha.SuspendLayout()
        Me.Panel_Dim20.SuspendLayout()
        Me.Panel_Dim19.SuspendLayout()
        Me.Panel_Dim18.SuspendLayout()
        Me.Panel_Dim17.SuspendLayout()
        Me.Panel_Dim16.SuspendLayout()
        Me.Panel_Dim15.SuspendLayout()
        Me.Panel_Dim14.SuspendLayout()
        Me.Panel_Dim12.SuspendLayout()
        Me.Panel_Dim11.SuspendLayout()
        Me.Panel_Dim10.SuspendLayout()
        Me.Panel_Dim9.SuspendLayout()
        Me.Panel_MatEdit_RmRe.SuspendLayout()
        Me.Panel_Dim32.SuspendLayout()
        Me.Panel_Dim31.SuspendLayout()
        Me.Panel_Dim30.SuspendLayout()
        Me.Panel_Dim29.SuspendLayout()
        Me.Panel_Dim26.SuspendLayout()
        Me.Panel_Dim25.SuspendLayout()
        Me.Panel_Dim24.SuspendLayout()
        Me.Panel_Dim23.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_MatEdit
        '
        Me.Panel_MatEdit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_MatEdit.Controls.Add(Me.Button_Advanced)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Dim28)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Dim27)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Dim22)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Dim21)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_RB_YieldPoint)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Dim13)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Dim8)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Dim2)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Typ)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_RadioBez)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Dim1)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_WNr)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Bez2)
        Me.Panel_MatEdit.Controls.Add(Me.Label_MatEdit)
        Me.Panel_MatEdit.Controls.Add(Me.Panel_Bez)
        Me.Panel_MatEdit.Location = New System.Drawing.Point(0, 39)
        Me.Panel_MatEdit.Name = "Panel_MatEdit"
        Me.Panel_MatEdit.Size = New System.Drawing.Size(440, 453)
        Me.Panel_MatEdit.TabIndex = 60
        '
        'Button_Advanced
        '
        Me.Button_Advanced.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Advanced.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Advanced.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Advanced.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Advanced.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Advanced.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Advanced.ForeColor = System.Drawing.Color.Black
        Me.Button_Advanced.Image = My.Resources.Resources.advanced_16
        Me.Button_Advanced.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Advanced.Location = New System.Drawing.Point(294, 417)
        Me.Button_Advanced.Name = "Button_Advanced"
        Me.Button_Advanced.Size = New System.Drawing.Size(116, 26)
        Me.Button_Advanced.TabIndex = 125
        Me.Button_Advanced.TabStop = False
        Me.Button_Advanced.Text = "_Erweitert"
        Me.Button_Advanced.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Advanced.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button_Advanced.UseVisualStyleBackColor = False
        '
        'Panel_Dim28
        '
        Me.Panel_Dim28.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim28.Controls.Add(Me.ULabel_Dim28)
        Me.Panel_Dim28.Controls.Add(Me.TextBox_Dim28)
        Me.Panel_Dim28.Controls.Add(Me.Label_Dim28)
        Me.Panel_Dim28.Location = New System.Drawing.Point(10, 385)
        Me.Panel_Dim28.Name = "Panel_Dim28"
        Me.Panel_Dim28.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim28.TabIndex = 124
        '
        'ULabel_Dim28
        '
        Me.ULabel_Dim28.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim28.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim28.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim28.Name = "ULabel_Dim28"
        Me.ULabel_Dim28.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim28.TabIndex = 2
        Me.ULabel_Dim28.Text = "N/mm²"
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
        Me.Label_Dim28.Text = "_Streckgrenze Re / Dehngrenze Rp0,2 (max):"
        Me.Label_Dim28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim27
        '
        Me.Panel_Dim27.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim27.Controls.Add(Me.ULabel_Dim27)
        Me.Panel_Dim27.Controls.Add(Me.TextBox_Dim27)
        Me.Panel_Dim27.Controls.Add(Me.Label_Dim27)
        Me.Panel_Dim27.Location = New System.Drawing.Point(10, 360)
        Me.Panel_Dim27.Name = "Panel_Dim27"
        Me.Panel_Dim27.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim27.TabIndex = 123
        '
        'ULabel_Dim27
        '
        Me.ULabel_Dim27.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim27.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim27.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim27.Name = "ULabel_Dim27"
        Me.ULabel_Dim27.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim27.TabIndex = 2
        Me.ULabel_Dim27.Text = "N/mm²"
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
        Me.Label_Dim27.Text = "_Streckgrenze Re / Dehngrenze Rp0,2 (min):"
        Me.Label_Dim27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim22
        '
        Me.Panel_Dim22.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim22.Controls.Add(Me.ULabel_Dim22)
        Me.Panel_Dim22.Controls.Add(Me.TextBox_Dim22)
        Me.Panel_Dim22.Controls.Add(Me.Label_Dim22)
        Me.Panel_Dim22.Location = New System.Drawing.Point(10, 335)
        Me.Panel_Dim22.Name = "Panel_Dim22"
        Me.Panel_Dim22.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim22.TabIndex = 122
        '
        'ULabel_Dim22
        '
        Me.ULabel_Dim22.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim22.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim22.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim22.Name = "ULabel_Dim22"
        Me.ULabel_Dim22.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim22.TabIndex = 2
        Me.ULabel_Dim22.Text = "N/mm²"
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
        Me.Label_Dim22.Text = "_Zugfestigkeit Rm (max):"
        Me.Label_Dim22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim21
        '
        Me.Panel_Dim21.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim21.Controls.Add(Me.ULabel_Dim21)
        Me.Panel_Dim21.Controls.Add(Me.TextBox_Dim21)
        Me.Panel_Dim21.Controls.Add(Me.Label_Dim21)
        Me.Panel_Dim21.Location = New System.Drawing.Point(10, 310)
        Me.Panel_Dim21.Name = "Panel_Dim21"
        Me.Panel_Dim21.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim21.TabIndex = 121
        '
        'ULabel_Dim21
        '
        Me.ULabel_Dim21.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim21.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim21.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim21.Name = "ULabel_Dim21"
        Me.ULabel_Dim21.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim21.TabIndex = 2
        Me.ULabel_Dim21.Text = "N/mm²"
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
        Me.Label_Dim21.Text = "_Zugfestigkeit Rm (min):"
        Me.Label_Dim21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_RB_YieldPoint
        '
        Me.Panel_RB_YieldPoint.BackColor = System.Drawing.Color.Transparent
        Me.Panel_RB_YieldPoint.BackgroundImage = My.Resources.Resources.input_2x_400x47
        Me.Panel_RB_YieldPoint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_RB_YieldPoint.Controls.Add(Me.RadioButton_YieldPoint_2)
        Me.Panel_RB_YieldPoint.Controls.Add(Me.RadioButton_YieldPoint_1)
        Me.Panel_RB_YieldPoint.Location = New System.Drawing.Point(10, 260)
        Me.Panel_RB_YieldPoint.Name = "Panel_RB_YieldPoint"
        Me.Panel_RB_YieldPoint.Size = New System.Drawing.Size(400, 47)
        Me.Panel_RB_YieldPoint.TabIndex = 120
        '
        'RadioButton_YieldPoint_2
        '
        Me.RadioButton_YieldPoint_2.AutoSize = True
        Me.RadioButton_YieldPoint_2.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton_YieldPoint_2.Name = "RadioButton_YieldPoint_2"
        Me.RadioButton_YieldPoint_2.Size = New System.Drawing.Size(260, 17)
        Me.RadioButton_YieldPoint_2.TabIndex = 0
        Me.RadioButton_YieldPoint_2.Text = "_Fließgrenze nicht ausgeprägt (spröder Werkstoff)"
        Me.RadioButton_YieldPoint_2.UseVisualStyleBackColor = True
        '
        'RadioButton_YieldPoint_1
        '
        Me.RadioButton_YieldPoint_1.AutoSize = True
        Me.RadioButton_YieldPoint_1.Checked = True
        Me.RadioButton_YieldPoint_1.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton_YieldPoint_1.Name = "RadioButton_YieldPoint_1"
        Me.RadioButton_YieldPoint_1.Size = New System.Drawing.Size(225, 17)
        Me.RadioButton_YieldPoint_1.TabIndex = 28
        Me.RadioButton_YieldPoint_1.TabStop = True
        Me.RadioButton_YieldPoint_1.Text = "_Fließgrenze ausgeprägt (zäher Werkstoff)"
        Me.RadioButton_YieldPoint_1.UseVisualStyleBackColor = True
        '
        'Panel_Dim13
        '
        Me.Panel_Dim13.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim13.Controls.Add(Me.ULabel_Dim13)
        Me.Panel_Dim13.Controls.Add(Me.TextBox_Dim13)
        Me.Panel_Dim13.Controls.Add(Me.Label_Dim13)
        Me.Panel_Dim13.Location = New System.Drawing.Point(10, 225)
        Me.Panel_Dim13.Name = "Panel_Dim13"
        Me.Panel_Dim13.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim13.TabIndex = 110
        '
        'ULabel_Dim13
        '
        Me.ULabel_Dim13.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim13.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim13.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim13.Name = "ULabel_Dim13"
        Me.ULabel_Dim13.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim13.TabIndex = 2
        Me.ULabel_Dim13.Text = "Kˉ¹"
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
        Me.Label_Dim13.Text = "_Längenausdehnungskoeffizient α (20°C...100°C):"
        Me.Label_Dim13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim8
        '
        Me.Panel_Dim8.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim8.Controls.Add(Me.ULabel_Dim8)
        Me.Panel_Dim8.Controls.Add(Me.TextBox_Dim8)
        Me.Panel_Dim8.Controls.Add(Me.Label_Dim8)
        Me.Panel_Dim8.Location = New System.Drawing.Point(9, 200)
        Me.Panel_Dim8.Name = "Panel_Dim8"
        Me.Panel_Dim8.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim8.TabIndex = 109
        '
        'ULabel_Dim8
        '
        Me.ULabel_Dim8.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim8.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim8.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim8.Name = "ULabel_Dim8"
        Me.ULabel_Dim8.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim8.TabIndex = 2
        Me.ULabel_Dim8.Text = "N/mm²"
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
        Me.Label_Dim8.Text = "_Schubmodul G (Gleitmodul, bei 20°C):"
        Me.Label_Dim8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim2
        '
        Me.Panel_Dim2.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim2.Controls.Add(Me.ULabel_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.TextBox_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.Label_Dim2)
        Me.Panel_Dim2.Location = New System.Drawing.Point(10, 175)
        Me.Panel_Dim2.Name = "Panel_Dim2"
        Me.Panel_Dim2.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim2.TabIndex = 106
        '
        'ULabel_Dim2
        '
        Me.ULabel_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim2.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim2.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim2.Name = "ULabel_Dim2"
        Me.ULabel_Dim2.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim2.TabIndex = 2
        Me.ULabel_Dim2.Text = "N/mm²"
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
        Me.Label_Dim2.Text = "_Elastizitätsmodul E (bei 20°C):"
        Me.Label_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Typ
        '
        Me.Panel_Typ.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Typ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Typ.Controls.Add(Me.Button_Combo_Typ)
        Me.Panel_Typ.Controls.Add(Me.Label_TypText)
        Me.Panel_Typ.Controls.Add(Me.Label_Typ)
        Me.Panel_Typ.Controls.Add(Me.ComboBox_Typ)
        Me.Panel_Typ.Location = New System.Drawing.Point(10, 115)
        Me.Panel_Typ.Name = "Panel_Typ"
        Me.Panel_Typ.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Typ.TabIndex = 105
        '
        'Button_Combo_Typ
        '
        Me.Button_Combo_Typ.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Typ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Typ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Typ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Typ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Typ.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Typ.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Typ.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Typ.Location = New System.Drawing.Point(381, 0)
        Me.Button_Combo_Typ.Name = "Button_Combo_Typ"
        Me.Button_Combo_Typ.Size = New System.Drawing.Size(19, 22)
        Me.Button_Combo_Typ.TabIndex = 59
        Me.Button_Combo_Typ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Typ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Typ.UseVisualStyleBackColor = False
        '
        'Label_TypText
        '
        Me.Label_TypText.AutoEllipsis = True
        Me.Label_TypText.BackColor = System.Drawing.Color.Transparent
        Me.Label_TypText.ForeColor = System.Drawing.Color.Black
        Me.Label_TypText.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_TypText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_TypText.Location = New System.Drawing.Point(102, 0)
        Me.Label_TypText.Name = "Label_TypText"
        Me.Label_TypText.Size = New System.Drawing.Size(280, 22)
        Me.Label_TypText.TabIndex = 53
        Me.Label_TypText.Text = "---"
        Me.Label_TypText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Typ
        '
        Me.Label_Typ.BackColor = System.Drawing.Color.Transparent
        Me.Label_Typ.ForeColor = System.Drawing.Color.Black
        Me.Label_Typ.Location = New System.Drawing.Point(5, 2)
        Me.Label_Typ.Name = "Label_Typ"
        Me.Label_Typ.Size = New System.Drawing.Size(99, 18)
        Me.Label_Typ.TabIndex = 0
        Me.Label_Typ.Text = "_Klassifikation:"
        Me.Label_Typ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Typ
        '
        Me.ComboBox_Typ.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox_Typ.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Typ.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Typ.FormattingEnabled = True
        Me.ComboBox_Typ.Location = New System.Drawing.Point(104, 0)
        Me.ComboBox_Typ.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Typ.Name = "ComboBox_Typ"
        Me.ComboBox_Typ.Size = New System.Drawing.Size(295, 21)
        Me.ComboBox_Typ.TabIndex = 51
        '
        'Panel_RadioBez
        '
        Me.Panel_RadioBez.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel_RadioBez.Controls.Add(Me.RadioButton3)
        Me.Panel_RadioBez.Controls.Add(Me.RadioButton2)
        Me.Panel_RadioBez.Controls.Add(Me.RadioButton1)
        Me.Panel_RadioBez.Location = New System.Drawing.Point(413, 30)
        Me.Panel_RadioBez.Name = "Panel_RadioBez"
        Me.Panel_RadioBez.Size = New System.Drawing.Size(23, 72)
        Me.Panel_RadioBez.TabIndex = 104
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(5, 54)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(5, 29)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(5, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Panel_Dim1
        '
        Me.Panel_Dim1.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim1.Controls.Add(Me.ULabel_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.TextBox_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.Label_Dim1)
        Me.Panel_Dim1.Location = New System.Drawing.Point(10, 150)
        Me.Panel_Dim1.Name = "Panel_Dim1"
        Me.Panel_Dim1.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim1.TabIndex = 100
        '
        'ULabel_Dim1
        '
        Me.ULabel_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim1.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim1.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim1.Name = "ULabel_Dim1"
        Me.ULabel_Dim1.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim1.TabIndex = 2
        Me.ULabel_Dim1.Text = "kg/dm³"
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
        Me.Label_Dim1.Text = "_Dichte ρ (bei 20°C):"
        Me.Label_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_WNr
        '
        Me.Panel_WNr.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_WNr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_WNr.Controls.Add(Me.TextBox_WNr)
        Me.Panel_WNr.Controls.Add(Me.Label_WNr)
        Me.Panel_WNr.Location = New System.Drawing.Point(10, 55)
        Me.Panel_WNr.Name = "Panel_WNr"
        Me.Panel_WNr.Size = New System.Drawing.Size(400, 22)
        Me.Panel_WNr.TabIndex = 99
        '
        'TextBox_WNr
        '
        Me.TextBox_WNr.BackColor = System.Drawing.Color.White
        Me.TextBox_WNr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_WNr.Location = New System.Drawing.Point(136, 2)
        Me.TextBox_WNr.MaxLength = 255
        Me.TextBox_WNr.Name = "TextBox_WNr"
        Me.TextBox_WNr.Size = New System.Drawing.Size(264, 20)
        Me.TextBox_WNr.TabIndex = 1
        Me.TextBox_WNr.Text = "-"
        Me.TextBox_WNr.WordWrap = False
        '
        'Label_WNr
        '
        Me.Label_WNr.BackColor = System.Drawing.Color.Transparent
        Me.Label_WNr.ForeColor = System.Drawing.Color.Black
        Me.Label_WNr.Location = New System.Drawing.Point(5, 2)
        Me.Label_WNr.Name = "Label_WNr"
        Me.Label_WNr.Size = New System.Drawing.Size(132, 18)
        Me.Label_WNr.TabIndex = 0
        Me.Label_WNr.Text = "_Werkstoff-Nr. (optional):"
        Me.Label_WNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bez2
        '
        Me.Panel_Bez2.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bez2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bez2.Controls.Add(Me.TextBox_Bez2)
        Me.Panel_Bez2.Controls.Add(Me.Label_Bez2)
        Me.Panel_Bez2.Location = New System.Drawing.Point(10, 80)
        Me.Panel_Bez2.Name = "Panel_Bez2"
        Me.Panel_Bez2.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bez2.TabIndex = 98
        '
        'TextBox_Bez2
        '
        Me.TextBox_Bez2.BackColor = System.Drawing.Color.White
        Me.TextBox_Bez2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bez2.Location = New System.Drawing.Point(136, 2)
        Me.TextBox_Bez2.MaxLength = 255
        Me.TextBox_Bez2.Name = "TextBox_Bez2"
        Me.TextBox_Bez2.Size = New System.Drawing.Size(264, 20)
        Me.TextBox_Bez2.TabIndex = 2
        Me.TextBox_Bez2.Text = "-"
        Me.TextBox_Bez2.WordWrap = False
        '
        'Label_Bez2
        '
        Me.Label_Bez2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez2.ForeColor = System.Drawing.Color.Black
        Me.Label_Bez2.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bez2.Name = "Label_Bez2"
        Me.Label_Bez2.Size = New System.Drawing.Size(132, 18)
        Me.Label_Bez2.TabIndex = 0
        Me.Label_Bez2.Text = "_Sonstige Bezeichnung:"
        Me.Label_Bez2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_MatEdit
        '
        Me.Label_MatEdit.AutoSize = True
        Me.Label_MatEdit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_MatEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_MatEdit.Location = New System.Drawing.Point(10, 6)
        Me.Label_MatEdit.Name = "Label_MatEdit"
        Me.Label_MatEdit.Size = New System.Drawing.Size(236, 19)
        Me.Label_MatEdit.TabIndex = 97
        Me.Label_MatEdit.Text = "_Material / Werkstoff bearbeiten"
        '
        'Panel_Bez
        '
        Me.Panel_Bez.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bez.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bez.Controls.Add(Me.TextBox_Bez)
        Me.Panel_Bez.Controls.Add(Me.Label_Bez)
        Me.Panel_Bez.Location = New System.Drawing.Point(10, 30)
        Me.Panel_Bez.Name = "Panel_Bez"
        Me.Panel_Bez.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bez.TabIndex = 96
        '
        'TextBox_Bez
        '
        Me.TextBox_Bez.BackColor = System.Drawing.Color.White
        Me.TextBox_Bez.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bez.Location = New System.Drawing.Point(136, 2)
        Me.TextBox_Bez.MaxLength = 255
        Me.TextBox_Bez.Name = "TextBox_Bez"
        Me.TextBox_Bez.Size = New System.Drawing.Size(264, 20)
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
        Me.Label_Bez.Size = New System.Drawing.Size(132, 18)
        Me.Label_Bez.TabIndex = 0
        Me.Label_Bez.Text = "_Bezeichnung:"
        Me.Label_Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_MatEdit_EModul
        '
        Me.Panel_MatEdit_EModul.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_MatEdit_EModul.Controls.Add(Me.Panel_Dim7)
        Me.Panel_MatEdit_EModul.Controls.Add(Me.Panel_Dim6)
        Me.Panel_MatEdit_EModul.Controls.Add(Me.Panel_Dim5)
        Me.Panel_MatEdit_EModul.Controls.Add(Me.Panel_Dim4)
        Me.Panel_MatEdit_EModul.Controls.Add(Me.Panel_Dim3)
        Me.Panel_MatEdit_EModul.Location = New System.Drawing.Point(441, 39)
        Me.Panel_MatEdit_EModul.Name = "Panel_MatEdit_EModul"
        Me.Panel_MatEdit_EModul.Size = New System.Drawing.Size(420, 142)
        Me.Panel_MatEdit_EModul.TabIndex = 61
        '
        'Panel_Dim7
        '
        Me.Panel_Dim7.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim7.Controls.Add(Me.ULabel_Dim7)
        Me.Panel_Dim7.Controls.Add(Me.TextBox_Dim7)
        Me.Panel_Dim7.Controls.Add(Me.Label_Dim7)
        Me.Panel_Dim7.Location = New System.Drawing.Point(10, 110)
        Me.Panel_Dim7.Name = "Panel_Dim7"
        Me.Panel_Dim7.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim7.TabIndex = 107
        '
        'ULabel_Dim7
        '
        Me.ULabel_Dim7.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim7.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim7.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim7.Name = "ULabel_Dim7"
        Me.ULabel_Dim7.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim7.TabIndex = 2
        Me.ULabel_Dim7.Text = "N/mm²"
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
        Me.Label_Dim7.Text = "_Elastizitätsmodul E (bei 500°C):"
        Me.Label_Dim7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim6
        '
        Me.Panel_Dim6.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim6.Controls.Add(Me.ULabel_Dim6)
        Me.Panel_Dim6.Controls.Add(Me.TextBox_Dim6)
        Me.Panel_Dim6.Controls.Add(Me.Label_Dim6)
        Me.Panel_Dim6.Location = New System.Drawing.Point(10, 85)
        Me.Panel_Dim6.Name = "Panel_Dim6"
        Me.Panel_Dim6.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim6.TabIndex = 106
        '
        'ULabel_Dim6
        '
        Me.ULabel_Dim6.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim6.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim6.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim6.Name = "ULabel_Dim6"
        Me.ULabel_Dim6.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim6.TabIndex = 2
        Me.ULabel_Dim6.Text = "N/mm²"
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
        Me.Label_Dim6.Text = "_Elastizitätsmodul E (bei 400°C):"
        Me.Label_Dim6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim5
        '
        Me.Panel_Dim5.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim5.Controls.Add(Me.ULabel_Dim5)
        Me.Panel_Dim5.Controls.Add(Me.TextBox_Dim5)
        Me.Panel_Dim5.Controls.Add(Me.Label_Dim5)
        Me.Panel_Dim5.Location = New System.Drawing.Point(10, 60)
        Me.Panel_Dim5.Name = "Panel_Dim5"
        Me.Panel_Dim5.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim5.TabIndex = 105
        '
        'ULabel_Dim5
        '
        Me.ULabel_Dim5.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim5.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim5.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim5.Name = "ULabel_Dim5"
        Me.ULabel_Dim5.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim5.TabIndex = 2
        Me.ULabel_Dim5.Text = "N/mm²"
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
        Me.Label_Dim5.Text = "_Elastizitätsmodul E (bei 300°C):"
        Me.Label_Dim5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim4
        '
        Me.Panel_Dim4.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim4.Controls.Add(Me.ULabel_Dim4)
        Me.Panel_Dim4.Controls.Add(Me.TextBox_Dim4)
        Me.Panel_Dim4.Controls.Add(Me.Label_Dim4)
        Me.Panel_Dim4.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Dim4.Name = "Panel_Dim4"
        Me.Panel_Dim4.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim4.TabIndex = 104
        '
        'ULabel_Dim4
        '
        Me.ULabel_Dim4.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim4.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim4.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim4.Name = "ULabel_Dim4"
        Me.ULabel_Dim4.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim4.TabIndex = 2
        Me.ULabel_Dim4.Text = "N/mm²"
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
        Me.Label_Dim4.Text = "_Elastizitätsmodul E (bei 200°C):"
        Me.Label_Dim4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim3
        '
        Me.Panel_Dim3.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim3.Controls.Add(Me.ULabel_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.TextBox_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.Label_Dim3)
        Me.Panel_Dim3.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Dim3.Name = "Panel_Dim3"
        Me.Panel_Dim3.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim3.TabIndex = 103
        '
        'ULabel_Dim3
        '
        Me.ULabel_Dim3.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim3.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim3.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim3.Name = "ULabel_Dim3"
        Me.ULabel_Dim3.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim3.TabIndex = 2
        Me.ULabel_Dim3.Text = "N/mm²"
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
        Me.Label_Dim3.Text = "_Elastizitätsmodul E (bei 100°C):"
        Me.Label_Dim3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_MatEdit_Alpha
        '
        Me.Panel_MatEdit_Alpha.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim20)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim19)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim18)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim17)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim16)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim15)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim14)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim12)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim11)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim10)
        Me.Panel_MatEdit_Alpha.Controls.Add(Me.Panel_Dim9)
        Me.Panel_MatEdit_Alpha.Location = New System.Drawing.Point(862, 39)
        Me.Panel_MatEdit_Alpha.Name = "Panel_MatEdit_Alpha"
        Me.Panel_MatEdit_Alpha.Size = New System.Drawing.Size(420, 453)
        Me.Panel_MatEdit_Alpha.TabIndex = 62
        '
        'Panel_Dim20
        '
        Me.Panel_Dim20.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim20.Controls.Add(Me.ULabel_Dim20)
        Me.Panel_Dim20.Controls.Add(Me.TextBox_Dim20)
        Me.Panel_Dim20.Controls.Add(Me.Label_Dim20)
        Me.Panel_Dim20.Location = New System.Drawing.Point(10, 270)
        Me.Panel_Dim20.Name = "Panel_Dim20"
        Me.Panel_Dim20.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim20.TabIndex = 115
        '
        'ULabel_Dim20
        '
        Me.ULabel_Dim20.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim20.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim20.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim20.Name = "ULabel_Dim20"
        Me.ULabel_Dim20.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim20.TabIndex = 2
        Me.ULabel_Dim20.Text = "Kˉ¹"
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
        Me.Label_Dim20.Text = "_Längenausdehnungskoeffizient α (20°C...1000°C):"
        Me.Label_Dim20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim19
        '
        Me.Panel_Dim19.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim19.Controls.Add(Me.ULabel_Dim19)
        Me.Panel_Dim19.Controls.Add(Me.TextBox_Dim19)
        Me.Panel_Dim19.Controls.Add(Me.Label_Dim19)
        Me.Panel_Dim19.Location = New System.Drawing.Point(10, 245)
        Me.Panel_Dim19.Name = "Panel_Dim19"
        Me.Panel_Dim19.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim19.TabIndex = 114
        '
        'ULabel_Dim19
        '
        Me.ULabel_Dim19.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim19.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim19.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim19.Name = "ULabel_Dim19"
        Me.ULabel_Dim19.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim19.TabIndex = 2
        Me.ULabel_Dim19.Text = "Kˉ¹"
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
        Me.Label_Dim19.Text = "_Längenausdehnungskoeffizient α (20°C...800°C):"
        Me.Label_Dim19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim18
        '
        Me.Panel_Dim18.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim18.Controls.Add(Me.ULabel_Dim18)
        Me.Panel_Dim18.Controls.Add(Me.TextBox_Dim18)
        Me.Panel_Dim18.Controls.Add(Me.Label_Dim18)
        Me.Panel_Dim18.Location = New System.Drawing.Point(10, 220)
        Me.Panel_Dim18.Name = "Panel_Dim18"
        Me.Panel_Dim18.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim18.TabIndex = 113
        '
        'ULabel_Dim18
        '
        Me.ULabel_Dim18.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim18.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim18.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim18.Name = "ULabel_Dim18"
        Me.ULabel_Dim18.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim18.TabIndex = 2
        Me.ULabel_Dim18.Text = "Kˉ¹"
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
        Me.Label_Dim18.Text = "_Längenausdehnungskoeffizient α (20°C...600°C):"
        Me.Label_Dim18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim17
        '
        Me.Panel_Dim17.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim17.Controls.Add(Me.ULabel_Dim17)
        Me.Panel_Dim17.Controls.Add(Me.TextBox_Dim17)
        Me.Panel_Dim17.Controls.Add(Me.Label_Dim17)
        Me.Panel_Dim17.Location = New System.Drawing.Point(10, 195)
        Me.Panel_Dim17.Name = "Panel_Dim17"
        Me.Panel_Dim17.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim17.TabIndex = 112
        '
        'ULabel_Dim17
        '
        Me.ULabel_Dim17.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim17.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim17.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim17.Name = "ULabel_Dim17"
        Me.ULabel_Dim17.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim17.TabIndex = 2
        Me.ULabel_Dim17.Text = "Kˉ¹"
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
        Me.Label_Dim17.Text = "_Längenausdehnungskoeffizient α (20°C...500°C):"
        Me.Label_Dim17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim16
        '
        Me.Panel_Dim16.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim16.Controls.Add(Me.ULabel_Dim16)
        Me.Panel_Dim16.Controls.Add(Me.TextBox_Dim16)
        Me.Panel_Dim16.Controls.Add(Me.Label_Dim16)
        Me.Panel_Dim16.Location = New System.Drawing.Point(10, 170)
        Me.Panel_Dim16.Name = "Panel_Dim16"
        Me.Panel_Dim16.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim16.TabIndex = 111
        '
        'ULabel_Dim16
        '
        Me.ULabel_Dim16.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim16.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim16.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim16.Name = "ULabel_Dim16"
        Me.ULabel_Dim16.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim16.TabIndex = 2
        Me.ULabel_Dim16.Text = "Kˉ¹"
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
        Me.Label_Dim16.Text = "_Längenausdehnungskoeffizient α (20°C...400°C):"
        Me.Label_Dim16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim15
        '
        Me.Panel_Dim15.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim15.Controls.Add(Me.ULabel_Dim15)
        Me.Panel_Dim15.Controls.Add(Me.TextBox_Dim15)
        Me.Panel_Dim15.Controls.Add(Me.Label_Dim15)
        Me.Panel_Dim15.Location = New System.Drawing.Point(10, 145)
        Me.Panel_Dim15.Name = "Panel_Dim15"
        Me.Panel_Dim15.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim15.TabIndex = 110
        '
        'ULabel_Dim15
        '
        Me.ULabel_Dim15.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim15.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim15.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim15.Name = "ULabel_Dim15"
        Me.ULabel_Dim15.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim15.TabIndex = 2
        Me.ULabel_Dim15.Text = "Kˉ¹"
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
        Me.Label_Dim15.Text = "_Längenausdehnungskoeffizient α (20°C...300°C):"
        Me.Label_Dim15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim14
        '
        Me.Panel_Dim14.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim14.Controls.Add(Me.ULabel_Dim14)
        Me.Panel_Dim14.Controls.Add(Me.TextBox_Dim14)
        Me.Panel_Dim14.Controls.Add(Me.Label_Dim14)
        Me.Panel_Dim14.Location = New System.Drawing.Point(10, 120)
        Me.Panel_Dim14.Name = "Panel_Dim14"
        Me.Panel_Dim14.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim14.TabIndex = 109
        '
        'ULabel_Dim14
        '
        Me.ULabel_Dim14.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim14.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim14.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim14.Name = "ULabel_Dim14"
        Me.ULabel_Dim14.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim14.TabIndex = 2
        Me.ULabel_Dim14.Text = "Kˉ¹"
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
        Me.Label_Dim14.Text = "_Längenausdehnungskoeffizient α (20°C...200°C):"
        Me.Label_Dim14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim12
        '
        Me.Panel_Dim12.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim12.Controls.Add(Me.ULabel_Dim12)
        Me.Panel_Dim12.Controls.Add(Me.TextBox_Dim12)
        Me.Panel_Dim12.Controls.Add(Me.Label_Dim12)
        Me.Panel_Dim12.Location = New System.Drawing.Point(10, 85)
        Me.Panel_Dim12.Name = "Panel_Dim12"
        Me.Panel_Dim12.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim12.TabIndex = 108
        '
        'ULabel_Dim12
        '
        Me.ULabel_Dim12.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim12.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim12.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim12.Name = "ULabel_Dim12"
        Me.ULabel_Dim12.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim12.TabIndex = 2
        Me.ULabel_Dim12.Text = "Kˉ¹"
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
        Me.Label_Dim12.Text = "_Längenausdehnungskoeffizient α (-25°C...20°C):"
        Me.Label_Dim12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim11
        '
        Me.Panel_Dim11.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim11.Controls.Add(Me.ULabel_Dim11)
        Me.Panel_Dim11.Controls.Add(Me.TextBox_Dim11)
        Me.Panel_Dim11.Controls.Add(Me.Label_Dim11)
        Me.Panel_Dim11.Location = New System.Drawing.Point(10, 60)
        Me.Panel_Dim11.Name = "Panel_Dim11"
        Me.Panel_Dim11.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim11.TabIndex = 107
        '
        'ULabel_Dim11
        '
        Me.ULabel_Dim11.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim11.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim11.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim11.Name = "ULabel_Dim11"
        Me.ULabel_Dim11.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim11.TabIndex = 2
        Me.ULabel_Dim11.Text = "Kˉ¹"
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
        Me.Label_Dim11.Text = "_Längenausdehnungskoeffizient α (-50°C...20°C):"
        Me.Label_Dim11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim10
        '
        Me.Panel_Dim10.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim10.Controls.Add(Me.ULabel_Dim10)
        Me.Panel_Dim10.Controls.Add(Me.TextBox_Dim10)
        Me.Panel_Dim10.Controls.Add(Me.Label_Dim10)
        Me.Panel_Dim10.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Dim10.Name = "Panel_Dim10"
        Me.Panel_Dim10.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim10.TabIndex = 106
        '
        'ULabel_Dim10
        '
        Me.ULabel_Dim10.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim10.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim10.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim10.Name = "ULabel_Dim10"
        Me.ULabel_Dim10.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim10.TabIndex = 2
        Me.ULabel_Dim10.Text = "Kˉ¹"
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
        Me.Label_Dim10.Text = "_Längenausdehnungskoeffizient α (-80°C...20°C):"
        Me.Label_Dim10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim9
        '
        Me.Panel_Dim9.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim9.Controls.Add(Me.ULabel_Dim9)
        Me.Panel_Dim9.Controls.Add(Me.TextBox_Dim9)
        Me.Panel_Dim9.Controls.Add(Me.Label_Dim9)
        Me.Panel_Dim9.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Dim9.Name = "Panel_Dim9"
        Me.Panel_Dim9.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim9.TabIndex = 105
        '
        'ULabel_Dim9
        '
        Me.ULabel_Dim9.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim9.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim9.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim9.Name = "ULabel_Dim9"
        Me.ULabel_Dim9.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim9.TabIndex = 2
        Me.ULabel_Dim9.Text = "Kˉ¹"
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
        Me.Label_Dim9.Text = "_Längenausdehnungskoeffizient α (-120°C...20°C):"
        Me.Label_Dim9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_MatEdit_RmRe
        '
        Me.Panel_MatEdit_RmRe.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_MatEdit_RmRe.Controls.Add(Me.Panel_Dim32)
        Me.Panel_MatEdit_RmRe.Controls.Add(Me.Panel_Dim31)
        Me.Panel_MatEdit_RmRe.Controls.Add(Me.Panel_Dim30)
        Me.Panel_MatEdit_RmRe.Controls.Add(Me.Panel_Dim29)
        Me.Panel_MatEdit_RmRe.Controls.Add(Me.Panel_Dim26)
        Me.Panel_MatEdit_RmRe.Controls.Add(Me.Panel_Dim25)
        Me.Panel_MatEdit_RmRe.Controls.Add(Me.Panel_Dim24)
        Me.Panel_MatEdit_RmRe.Controls.Add(Me.Panel_Dim23)
        Me.Panel_MatEdit_RmRe.Location = New System.Drawing.Point(441, 182)
        Me.Panel_MatEdit_RmRe.Name = "Panel_MatEdit_RmRe"
        Me.Panel_MatEdit_RmRe.Size = New System.Drawing.Size(420, 310)
        Me.Panel_MatEdit_RmRe.TabIndex = 63
        '
        'Panel_Dim32
        '
        Me.Panel_Dim32.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim32.Controls.Add(Me.ULabel_Dim32)
        Me.Panel_Dim32.Controls.Add(Me.TextBox_Dim32)
        Me.Panel_Dim32.Controls.Add(Me.Label_Dim32)
        Me.Panel_Dim32.Location = New System.Drawing.Point(10, 185)
        Me.Panel_Dim32.Name = "Panel_Dim32"
        Me.Panel_Dim32.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim32.TabIndex = 129
        '
        'ULabel_Dim32
        '
        Me.ULabel_Dim32.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim32.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim32.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim32.Name = "ULabel_Dim32"
        Me.ULabel_Dim32.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim32.TabIndex = 2
        Me.ULabel_Dim32.Text = "N/mm²"
        Me.ULabel_Dim32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim32
        '
        Me.TextBox_Dim32.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim32.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim32.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim32.MaxLength = 255
        Me.TextBox_Dim32.Name = "TextBox_Dim32"
        Me.TextBox_Dim32.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim32.TabIndex = 6
        Me.TextBox_Dim32.Text = "0"
        Me.TextBox_Dim32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim32.WordWrap = False
        '
        'Label_Dim32
        '
        Me.Label_Dim32.AutoEllipsis = True
        Me.Label_Dim32.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim32.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim32.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim32.Name = "Label_Dim32"
        Me.Label_Dim32.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim32.TabIndex = 0
        Me.Label_Dim32.Text = "_Streckgrenze Re / Dehngrenze Rp0,2  (t ≤ 250 mm):"
        Me.Label_Dim32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim31
        '
        Me.Panel_Dim31.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim31.Controls.Add(Me.ULabel_Dim31)
        Me.Panel_Dim31.Controls.Add(Me.TextBox_Dim31)
        Me.Panel_Dim31.Controls.Add(Me.Label_Dim31)
        Me.Panel_Dim31.Location = New System.Drawing.Point(10, 160)
        Me.Panel_Dim31.Name = "Panel_Dim31"
        Me.Panel_Dim31.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim31.TabIndex = 128
        '
        'ULabel_Dim31
        '
        Me.ULabel_Dim31.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim31.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim31.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim31.Name = "ULabel_Dim31"
        Me.ULabel_Dim31.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim31.TabIndex = 2
        Me.ULabel_Dim31.Text = "N/mm²"
        Me.ULabel_Dim31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim31
        '
        Me.TextBox_Dim31.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim31.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim31.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim31.MaxLength = 255
        Me.TextBox_Dim31.Name = "TextBox_Dim31"
        Me.TextBox_Dim31.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim31.TabIndex = 6
        Me.TextBox_Dim31.Text = "0"
        Me.TextBox_Dim31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim31.WordWrap = False
        '
        'Label_Dim31
        '
        Me.Label_Dim31.AutoEllipsis = True
        Me.Label_Dim31.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim31.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim31.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim31.Name = "Label_Dim31"
        Me.Label_Dim31.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim31.TabIndex = 0
        Me.Label_Dim31.Text = "_Streckgrenze Re / Dehngrenze Rp0,2  (t ≤ 100 mm):"
        Me.Label_Dim31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim30
        '
        Me.Panel_Dim30.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim30.Controls.Add(Me.ULabel_Dim30)
        Me.Panel_Dim30.Controls.Add(Me.TextBox_Dim30)
        Me.Panel_Dim30.Controls.Add(Me.Label_Dim30)
        Me.Panel_Dim30.Location = New System.Drawing.Point(10, 135)
        Me.Panel_Dim30.Name = "Panel_Dim30"
        Me.Panel_Dim30.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim30.TabIndex = 127
        '
        'ULabel_Dim30
        '
        Me.ULabel_Dim30.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim30.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim30.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim30.Name = "ULabel_Dim30"
        Me.ULabel_Dim30.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim30.TabIndex = 2
        Me.ULabel_Dim30.Text = "N/mm²"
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
        Me.Label_Dim30.Text = "_Streckgrenze Re / Dehngrenze Rp0,2  (t ≤ 40 mm):"
        Me.Label_Dim30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim29
        '
        Me.Panel_Dim29.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim29.Controls.Add(Me.ULabel_Dim29)
        Me.Panel_Dim29.Controls.Add(Me.TextBox_Dim29)
        Me.Panel_Dim29.Controls.Add(Me.Label_Dim29)
        Me.Panel_Dim29.Location = New System.Drawing.Point(10, 110)
        Me.Panel_Dim29.Name = "Panel_Dim29"
        Me.Panel_Dim29.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim29.TabIndex = 126
        '
        'ULabel_Dim29
        '
        Me.ULabel_Dim29.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim29.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim29.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim29.Name = "ULabel_Dim29"
        Me.ULabel_Dim29.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim29.TabIndex = 2
        Me.ULabel_Dim29.Text = "N/mm²"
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
        Me.Label_Dim29.Text = "_Streckgrenze Re / Dehngrenze Rp0,2  (t ≤ 16 mm):"
        Me.Label_Dim29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim26
        '
        Me.Panel_Dim26.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim26.Controls.Add(Me.ULabel_Dim26)
        Me.Panel_Dim26.Controls.Add(Me.TextBox_Dim26)
        Me.Panel_Dim26.Controls.Add(Me.Label_Dim26)
        Me.Panel_Dim26.Location = New System.Drawing.Point(10, 85)
        Me.Panel_Dim26.Name = "Panel_Dim26"
        Me.Panel_Dim26.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim26.TabIndex = 125
        '
        'ULabel_Dim26
        '
        Me.ULabel_Dim26.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim26.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim26.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim26.Name = "ULabel_Dim26"
        Me.ULabel_Dim26.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim26.TabIndex = 2
        Me.ULabel_Dim26.Text = "N/mm²"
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
        Me.Label_Dim26.Text = "_Zugfestigkeit Rm (t ≤ 250 mm):"
        Me.Label_Dim26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim25
        '
        Me.Panel_Dim25.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim25.Controls.Add(Me.ULabel_Dim25)
        Me.Panel_Dim25.Controls.Add(Me.TextBox_Dim25)
        Me.Panel_Dim25.Controls.Add(Me.Label_Dim25)
        Me.Panel_Dim25.Location = New System.Drawing.Point(10, 60)
        Me.Panel_Dim25.Name = "Panel_Dim25"
        Me.Panel_Dim25.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim25.TabIndex = 124
        '
        'ULabel_Dim25
        '
        Me.ULabel_Dim25.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim25.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim25.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim25.Name = "ULabel_Dim25"
        Me.ULabel_Dim25.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim25.TabIndex = 2
        Me.ULabel_Dim25.Text = "N/mm²"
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
        Me.Label_Dim25.Text = "_Zugfestigkeit Rm (t ≤ 100 mm):"
        Me.Label_Dim25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim24
        '
        Me.Panel_Dim24.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim24.Controls.Add(Me.ULabel_Dim24)
        Me.Panel_Dim24.Controls.Add(Me.TextBox_Dim24)
        Me.Panel_Dim24.Controls.Add(Me.Label_Dim24)
        Me.Panel_Dim24.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Dim24.Name = "Panel_Dim24"
        Me.Panel_Dim24.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim24.TabIndex = 123
        '
        'ULabel_Dim24
        '
        Me.ULabel_Dim24.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim24.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim24.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim24.Name = "ULabel_Dim24"
        Me.ULabel_Dim24.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim24.TabIndex = 2
        Me.ULabel_Dim24.Text = "N/mm²"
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
        Me.Label_Dim24.Text = "_Zugfestigkeit Rm (t ≤ 40 mm):"
        Me.Label_Dim24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim23
        '
        Me.Panel_Dim23.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim23.Controls.Add(Me.ULabel_Dim23)
        Me.Panel_Dim23.Controls.Add(Me.TextBox_Dim23)
        Me.Panel_Dim23.Controls.Add(Me.Label_Dim23)
        Me.Panel_Dim23.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Dim23.Name = "Panel_Dim23"
        Me.Panel_Dim23.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim23.TabIndex = 122
        '
        'ULabel_Dim23
        '
        Me.ULabel_Dim23.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim23.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim23.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim23.Name = "ULabel_Dim23"
        Me.ULabel_Dim23.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim23.TabIndex = 2
        Me.ULabel_Dim23.Text = "N/mm²"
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
        Me.Label_Dim23.Text = "_Zugfestigkeit Rm (t ≤ 16 mm):"
        Me.Label_Dim23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(757, 550)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 64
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
        Me.Button_Cancel.Image = My.Resources.Resources.cancel_16
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(296, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 7
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_OK)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 500)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(1302, 44)
        Me.Panel_Buttonbar.TabIndex = 59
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
        Me.Button_Apply.Location = New System.Drawing.Point(174, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 10
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_OK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_OK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_OK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_OK.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OK.ForeColor = System.Drawing.Color.Black
        Me.Button_OK.Image = My.Resources.Resources.accept_16
        Me.Button_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_OK.Location = New System.Drawing.Point(500, 9)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(116, 26)
        Me.Button_OK.TabIndex = 9
        Me.Button_OK.Text = "_OK"
        Me.Button_OK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_OK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_OK.UseVisualStyleBackColor = False
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(1302, 38)
        Me.Panel_Head.TabIndex = 58
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(60, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(162, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_MATERIAL-EDITOR"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.editor_material_48x32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(48, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'frm_sysalio_material_edit
        '
        Me.AcceptButton = Me.Button_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(1299, 584)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_MatEdit_RmRe)
        Me.Controls.Add(Me.Panel_MatEdit_Alpha)
        Me.Controls.Add(Me.Panel_MatEdit_EModul)
        Me.Controls.Add(Me.Panel_MatEdit)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_material_edit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frm_sysalio_material_edit"
        Me.Panel_MatEdit.ResumeLayout(False)
        Me.Panel_MatEdit.PerformLayout()
        Me.Panel_Dim28.ResumeLayout(False)
        Me.Panel_Dim28.PerformLayout()
        Me.Panel_Dim27.ResumeLayout(False)
        Me.Panel_Dim27.PerformLayout()
        Me.Panel_Dim22.ResumeLayout(False)
        Me.Panel_Dim22.PerformLayout()
        Me.Panel_Dim21.ResumeLayout(False)
        Me.Panel_Dim21.PerformLayout()
        Me.Panel_RB_YieldPoint.ResumeLayout(False)
        Me.Panel_RB_YieldPoint.PerformLayout()
        Me.Panel_Dim13.ResumeLayout(False)
        Me.Panel_Dim13.PerformLayout()
        Me.Panel_Dim8.ResumeLayout(False)
        Me.Panel_Dim8.PerformLayout()
        Me.Panel_Dim2.ResumeLayout(False)
        Me.Panel_Dim2.PerformLayout()
        Me.Panel_Typ.ResumeLayout(False)
        Me.Panel_RadioBez.ResumeLayout(False)
        Me.Panel_RadioBez.PerformLayout()
        Me.Panel_Dim1.ResumeLayout(False)
        Me.Panel_Dim1.PerformLayout()
        Me.Panel_WNr.ResumeLayout(False)
        Me.Panel_WNr.PerformLayout()
        Me.Panel_Bez2.ResumeLayout(False)
        Me.Panel_Bez2.PerformLayout()
        Me.Panel_Bez.ResumeLayout(False)
        Me.Panel_Bez.PerformLayout()
        Me.Panel_MatEdit_EModul.ResumeLayout(False)
        Me.Panel_Dim7.ResumeLayout(False)
        Me.Panel_Dim7.PerformLayout()
        Me.Panel_Dim6.ResumeLayout(False)
        Me.Panel_Dim6.PerformLayout()
        Me.Panel_Dim5.ResumeLayout(False)
        Me.Panel_Dim5.PerformLayout()
        Me.Panel_Dim4.ResumeLayout(False)
        Me.Panel_Dim4.PerformLayout()
        Me.Panel_Dim3.ResumeLayout(False)
        Me.Panel_Dim3.PerformLayout()
        Me.Panel_MatEdit_Alpha.ResumeLayout(False)
        Me.Panel_Dim20.ResumeLayout(False)
        Me.Panel_Dim20.PerformLayout()
        Me.Panel_Dim19.ResumeLayout(False)
        Me.Panel_Dim19.PerformLayout()
        Me.Panel_Dim18.ResumeLayout(False)
        Me.Panel_Dim18.PerformLayout()
        Me.Panel_Dim17.ResumeLayout(False)
        Me.Panel_Dim17.PerformLayout()
        Me.Panel_Dim16.ResumeLayout(False)
        Me.Panel_Dim16.PerformLayout()
        Me.Panel_Dim15.ResumeLayout(False)
        Me.Panel_Dim15.PerformLayout()
        Me.Panel_Dim14.ResumeLayout(False)
        Me.Panel_Dim14.PerformLayout()
        Me.Panel_Dim12.ResumeLayout(False)
        Me.Panel_Dim12.PerformLayout()
        Me.Panel_Dim11.ResumeLayout(False)
        Me.Panel_Dim11.PerformLayout()
        Me.Panel_Dim10.ResumeLayout(False)
        Me.Panel_Dim10.PerformLayout()
        Me.Panel_Dim9.ResumeLayout(False)
        Me.Panel_Dim9.PerformLayout()
        Me.Panel_MatEdit_RmRe.ResumeLayout(False)
        Me.Panel_Dim32.ResumeLayout(False)
        Me.Panel_Dim32.PerformLayout()
        Me.Panel_Dim31.ResumeLayout(False)
        Me.Panel_Dim31.PerformLayout()
        Me.Panel_Dim30.ResumeLayout(False)
        Me.Panel_Dim30.PerformLayout()
        Me.Panel_Dim29.ResumeLayout(False)
        Me.Panel_Dim29.PerformLayout()
        Me.Panel_Dim26.ResumeLayout(False)
        Me.Panel_Dim26.PerformLayout()
        Me.Panel_Dim25.ResumeLayout(False)
        Me.Panel_Dim25.PerformLayout()
        Me.Panel_Dim24.ResumeLayout(False)
        Me.Panel_Dim24.PerformLayout()
        Me.Panel_Dim23.ResumeLayout(False)
        Me.Panel_Dim23.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
