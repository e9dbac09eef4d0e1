Partial Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    'INFO: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle16 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_main))
        Button_Combo_Bar.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_Combo_Bar.ForeColor = Color.Black
        Button_Combo_Bar.Image = My.Resources.combo_dropdown_16
        Button_Combo_Bar.Location = New Point(180, 0)
        Button_Combo_Bar.Name = "Button_Combo_Bar"
        Button_Combo_Bar.Size = New Size(20, 22)
        Button_Combo_Bar.TabIndex = 62
        Button_Combo_Bar.TextAlign = ContentAlignment.BottomCenter
        Button_Combo_Bar.TextImageRelation = TextImageRelation.ImageBeforeText
        Button_Combo_Bar.UseVisualStyleBackColor = False
        Label_ActualBar_Text.BackColor = Color.Transparent
        Label_ActualBar_Text.ForeColor = Color.Black
        Label_ActualBar_Text.Image = My.Resources.combo_label_300x22_f
        Label_ActualBar_Text.ImageAlign = ContentAlignment.MiddleLeft
        Label_ActualBar_Text.Location = New Point(108, 0)
        Label_ActualBar_Text.Name = "Label_ActualBar_Text"
        Label_ActualBar_Text.Size = New Size(73, 22)
        Label_ActualBar_Text.TabIndex = 55
        Label_ActualBar_Text.Text = "# 001 - 001"
        Label_ActualBar_Text.TextAlign = ContentAlignment.MiddleRight
        Label_ActualBar.BackColor = Color.Transparent
        Label_ActualBar.ForeColor = Color.Black
        Label_ActualBar.Location = New Point(5, 2)
        Label_ActualBar.Name = "Label_ActualBar"
        Label_ActualBar.Size = New Size(103, 18)
        Label_ActualBar.TabIndex = 0
        Label_ActualBar.Text = "_Stangen-Nr.:"
        Label_ActualBar.TextAlign = ContentAlignment.MiddleRight
        ComboBox_Bar.BackColor = Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        ComboBox_Bar.DrawMode = DrawMode.OwnerDrawFixed
        ComboBox_Bar.ForeColor = Color.Black
        ComboBox_Bar.FormattingEnabled = True
        ComboBox_Bar.Location = New Point(110, 0)
        ComboBox_Bar.Margin = New Padding(3, 3, 3, 1)
        ComboBox_Bar.Name = "ComboBox_Bar"
        ComboBox_Bar.Size = New Size(90, 21)
        ComboBox_Bar.TabIndex = 56
        Panel_HZ.BackColor = Color.Transparent
        Panel_HZ.BackgroundImage = My.Resources.input_500x22_f
        Panel_HZ.BackgroundImageLayout = ImageLayout.None
        Panel_HZ.Controls.Add(Button_Combo_HZ)
        Panel_HZ.Controls.Add(Button_CopyHZ)
        Panel_HZ.Controls.Add(Label_HZ_Text)
        Panel_HZ.Controls.Add(Label_HZ)
        Panel_HZ.Controls.Add(ComboBox_HZ)
        Panel_HZ.Location = New Point(6, 7)
        Panel_HZ.Name = "Panel_HZ"
        Panel_HZ.Size = New Size(500, 22)
        Panel_HZ.TabIndex = 21
        Button_Combo_HZ.BackColor = Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Button_Combo_HZ.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Button_Combo_HZ.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_Combo_HZ.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_Combo_HZ.FlatStyle = FlatStyle.Flat
        Button_Combo_HZ.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_Combo_HZ.ForeColor = Color.Black
        Button_Combo_HZ.Image = My.Resources.combo_dropdown_16
        Button_Combo_HZ.Location = New Point(459, 0)
        Button_Combo_HZ.Name = "Button_Combo_HZ"
        Button_Combo_HZ.Size = New Size(20, 22)
        Button_Combo_HZ.TabIndex = 62
        Button_Combo_HZ.TextAlign = ContentAlignment.BottomCenter
        Button_Combo_HZ.TextImageRelation = TextImageRelation.ImageBeforeText
        Button_Combo_HZ.UseVisualStyleBackColor = False
        Button_CopyHZ.BackColor = Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Button_CopyHZ.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Button_CopyHZ.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_CopyHZ.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_CopyHZ.FlatStyle = FlatStyle.Flat
        Button_CopyHZ.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_CopyHZ.Image = My.Resources.copy_16
        Button_CopyHZ.Location = New Point(478, 0)
        Button_CopyHZ.Name = "Button_CopyHZ"
        Button_CopyHZ.Size = New Size(22, 22)
        Button_CopyHZ.TabIndex = 54
        Button_CopyHZ.TabStop = False
        Button_CopyHZ.TextAlign = ContentAlignment.BottomCenter
        Button_CopyHZ.TextImageRelation = TextImageRelation.ImageBeforeText
        Button_CopyHZ.UseVisualStyleBackColor = False
        Label_HZ_Text.BackColor = Color.Transparent
        Label_HZ_Text.ForeColor = Color.Black
        Label_HZ_Text.Image = My.Resources.combo_label_358x22_f
        Label_HZ_Text.ImageAlign = ContentAlignment.MiddleLeft
        Label_HZ_Text.Location = New Point(128, 0)
        Label_HZ_Text.Name = "Label_HZ_Text"
        Label_HZ_Text.Size = New Size(331, 22)
        Label_HZ_Text.TabIndex = 53
        Label_HZ_Text.Text = "---"
        Label_HZ_Text.TextAlign = ContentAlignment.MiddleLeft
        Label_HZ.BackColor = Color.Transparent
        Label_HZ.ForeColor = Color.Black
        Label_HZ.Location = New Point(5, 2)
        Label_HZ.Name = "Label_HZ"
        Label_HZ.Size = New Size(123, 18)
        Label_HZ.TabIndex = 0
        Label_HZ.Text = "_Halbzeug:"
        Label_HZ.TextAlign = ContentAlignment.MiddleRight
        ComboBox_HZ.BackColor = Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        ComboBox_HZ.DrawMode = DrawMode.OwnerDrawFixed
        ComboBox_HZ.ForeColor = Color.Black
        ComboBox_HZ.FormattingEnabled = True
        ComboBox_HZ.Location = New Point(130, 0)
        ComboBox_HZ.Margin = New Padding(3, 3, 3, 1)
        ComboBox_HZ.Name = "ComboBox_HZ"
        ComboBox_HZ.Size = New Size(349, 21)
        ComboBox_HZ.TabIndex = 55
        PictureBox_Bar.BackColor = Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        PictureBox_Bar.BorderStyle = BorderStyle.FixedSingle
        PictureBox_Bar.Image = My.Resources.accept_16
        PictureBox_Bar.Location = New Point(6, 35)
        PictureBox_Bar.Name = "PictureBox_Bar"
        PictureBox_Bar.Size = New Size(1001, 32)
        PictureBox_Bar.TabIndex = 0
        PictureBox_Bar.TabStop = False
        Panel_DataGridView_CutListBar.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Panel_DataGridView_CutListBar.Controls.Add(Panel_ClampAdd)
        Panel_DataGridView_CutListBar.Controls.Add(Panel_EndAdd)
        Panel_DataGridView_CutListBar.Controls.Add(Panel_CutAdd)
        Panel_DataGridView_CutListBar.Controls.Add(Panel_Offcut)
        Panel_DataGridView_CutListBar.Controls.Add(Panel_Efficiency)
        Panel_DataGridView_CutListBar.Controls.Add(Panel_BarLength)
        Panel_DataGridView_CutListBar.Controls.Add(DataGridView_CutListBar)
        Panel_DataGridView_CutListBar.Location = New Point(289, 404)
        Panel_DataGridView_CutListBar.Margin = New Padding(0)
        Panel_DataGridView_CutListBar.Name = "Panel_DataGridView_CutListBar"
        Panel_DataGridView_CutListBar.Size = New Size(1076, 250)
        Panel_DataGridView_CutListBar.TabIndex = 28
        Panel_ClampAdd.BackgroundImage = My.Resources.input_200x22_f
        Panel_ClampAdd.BackgroundImageLayout = ImageLayout.Stretch
        Panel_ClampAdd.Controls.Add(PictureBox_Warning_Clamping)
        Panel_ClampAdd.Controls.Add(Label_ClampAdd_Text)
        Panel_ClampAdd.Controls.Add(ULabel_ClampAdd)
        Panel_ClampAdd.Controls.Add(Label_ClampAdd)
        Panel_ClampAdd.Location = New Point(509, 190)
        Panel_ClampAdd.Name = "Panel_ClampAdd"
        Panel_ClampAdd.Size = New Size(200, 22)
        Panel_ClampAdd.TabIndex = 106
        PictureBox_Warning_Clamping.BackColor = Color.Transparent
        PictureBox_Warning_Clamping.Image = My.Resources.warning_16
        PictureBox_Warning_Clamping.Location = New Point(109, 3)
        PictureBox_Warning_Clamping.Name = "PictureBox_Warning_Clamping"
        PictureBox_Warning_Clamping.Size = New Size(16, 16)
        PictureBox_Warning_Clamping.TabIndex = 73
        PictureBox_Warning_Clamping.TabStop = False
        PictureBox_Warning_Clamping.Visible = False
        Label_ClampAdd_Text.BackColor = Color.Transparent
        Label_ClampAdd_Text.ForeColor = Color.Black
        Label_ClampAdd_Text.Image = My.Resources.combo_label_300x22_f
        Label_ClampAdd_Text.ImageAlign = ContentAlignment.MiddleLeft
        Label_ClampAdd_Text.Location = New Point(108, 0)
        Label_ClampAdd_Text.Name = "Label_ClampAdd_Text"
        Label_ClampAdd_Text.Size = New Size(62, 22)
        Label_ClampAdd_Text.TabIndex = 55
        Label_ClampAdd_Text.Text = "123,45"
        Label_ClampAdd_Text.TextAlign = ContentAlignment.MiddleRight
        ULabel_ClampAdd.BackColor = Color.Transparent
        ULabel_ClampAdd.ForeColor = Color.Black
        ULabel_ClampAdd.Location = New Point(172, 2)
        ULabel_ClampAdd.Name = "ULabel_ClampAdd"
        ULabel_ClampAdd.Size = New Size(26, 18)
        ULabel_ClampAdd.TabIndex = 3
        ULabel_ClampAdd.Text = "mm"
        ULabel_ClampAdd.TextAlign = ContentAlignment.MiddleLeft
        Label_ClampAdd.BackColor = Color.Transparent
        Label_ClampAdd.ForeColor = Color.Black
        Label_ClampAdd.Location = New Point(5, 2)
        Label_ClampAdd.Name = "Label_ClampAdd"
        Label_ClampAdd.Size = New Size(103, 18)
        Label_ClampAdd.TabIndex = 0
        Label_ClampAdd.Text = "_Klemmlänge:"
        Label_ClampAdd.TextAlign = ContentAlignment.MiddleRight
        Panel_EndAdd.BackgroundImage = My.Resources.input_200x22_f
        Panel_EndAdd.BackgroundImageLayout = ImageLayout.Stretch
        Panel_EndAdd.Controls.Add(Label_EndAdd_Text)
        Panel_EndAdd.Controls.Add(ULabel_EndAdd)
        Panel_EndAdd.Controls.Add(Label_EndAdd)
        Panel_EndAdd.Location = New Point(418, 218)
        Panel_EndAdd.Name = "Panel_EndAdd"
        Panel_EndAdd.Size = New Size(200, 22)
        Panel_EndAdd.TabIndex = 46
        Label_EndAdd_Text.BackColor = Color.Transparent
        Label_EndAdd_Text.ForeColor = Color.Black
        Label_EndAdd_Text.Image = My.Resources.combo_label_300x22_f
        Label_EndAdd_Text.ImageAlign = ContentAlignment.MiddleLeft
        Label_EndAdd_Text.Location = New Point(108, 0)
        Label_EndAdd_Text.Name = "Label_EndAdd_Text"
        Label_EndAdd_Text.Size = New Size(62, 22)
        Label_EndAdd_Text.TabIndex = 55
        Label_EndAdd_Text.Text = "123,45"
        Label_EndAdd_Text.TextAlign = ContentAlignment.MiddleRight
        ULabel_EndAdd.BackColor = Color.Transparent
        ULabel_EndAdd.ForeColor = Color.Black
        ULabel_EndAdd.Location = New Point(172, 2)
        ULabel_EndAdd.Name = "ULabel_EndAdd"
        ULabel_EndAdd.Size = New Size(26, 18)
        ULabel_EndAdd.TabIndex = 3
        ULabel_EndAdd.Text = "mm"
        ULabel_EndAdd.TextAlign = ContentAlignment.MiddleLeft
        Label_EndAdd.BackColor = Color.Transparent
        Label_EndAdd.ForeColor = Color.Black
        Label_EndAdd.Location = New Point(5, 2)
        Label_EndAdd.Name = "Label_EndAdd"
        Label_EndAdd.Size = New Size(103, 18)
        Label_EndAdd.TabIndex = 0
        Label_EndAdd.Text = "_End-Abzug:"
        Label_EndAdd.TextAlign = ContentAlignment.MiddleRight
        Panel_CutAdd.BackgroundImage = My.Resources.input_200x22_f
        Panel_CutAdd.BackgroundImageLayout = ImageLayout.Stretch
        Panel_CutAdd.Controls.Add(Label_CutAdd_Text)
        Panel_CutAdd.Controls.Add(ULabel_CutAdd)
        Panel_CutAdd.Controls.Add(Label_CutAdd)
        Panel_CutAdd.Location = New Point(212, 218)
        Panel_CutAdd.Name = "Panel_CutAdd"
        Panel_CutAdd.Size = New Size(200, 22)
        Panel_CutAdd.TabIndex = 45
        Label_CutAdd_Text.BackColor = Color.Transparent
        Label_CutAdd_Text.ForeColor = Color.Black
        Label_CutAdd_Text.Image = My.Resources.combo_label_300x22_f
        Label_CutAdd_Text.ImageAlign = ContentAlignment.MiddleLeft
        Label_CutAdd_Text.Location = New Point(108, 0)
        Label_CutAdd_Text.Name = "Label_CutAdd_Text"
        Label_CutAdd_Text.Size = New Size(62, 22)
        Label_CutAdd_Text.TabIndex = 55
        Label_CutAdd_Text.Text = "123,45"
        Label_CutAdd_Text.TextAlign = ContentAlignment.MiddleRight
        ULabel_CutAdd.BackColor = Color.Transparent
        ULabel_CutAdd.ForeColor = Color.Black
        ULabel_CutAdd.Location = New Point(172, 2)
        ULabel_CutAdd.Name = "ULabel_CutAdd"
        ULabel_CutAdd.Size = New Size(26, 18)
        ULabel_CutAdd.TabIndex = 3
        ULabel_CutAdd.Text = "mm"
        ULabel_CutAdd.TextAlign = ContentAlignment.MiddleLeft
        Label_CutAdd.BackColor = Color.Transparent
        Label_CutAdd.ForeColor = Color.Black
        Label_CutAdd.Location = New Point(5, 2)
        Label_CutAdd.Name = "Label_CutAdd"
        Label_CutAdd.Size = New Size(103, 18)
        Label_CutAdd.TabIndex = 0
        Label_CutAdd.Text = "_Schnittbreite:"
        Label_CutAdd.TextAlign = ContentAlignment.MiddleRight
        Panel_Offcut.BackgroundImage = My.Resources.input_200x22_f
        Panel_Offcut.BackgroundImageLayout = ImageLayout.Stretch
        Panel_Offcut.Controls.Add(Label_Offcut_Text)
        Panel_Offcut.Controls.Add(ULabel_Offcut)
        Panel_Offcut.Controls.Add(Label_Offcut)
        Panel_Offcut.Location = New Point(624, 218)
        Panel_Offcut.Name = "Panel_Offcut"
        Panel_Offcut.Size = New Size(200, 22)
        Panel_Offcut.TabIndex = 44
        Label_Offcut_Text.BackColor = Color.Transparent
        Label_Offcut_Text.ForeColor = Color.Black
        Label_Offcut_Text.Image = My.Resources.combo_label_300x22_f
        Label_Offcut_Text.ImageAlign = ContentAlignment.MiddleLeft
        Label_Offcut_Text.Location = New Point(108, 0)
        Label_Offcut_Text.Name = "Label_Offcut_Text"
        Label_Offcut_Text.Size = New Size(62, 22)
        Label_Offcut_Text.TabIndex = 55
        Label_Offcut_Text.Text = "123,45"
        Label_Offcut_Text.TextAlign = ContentAlignment.MiddleRight
        ULabel_Offcut.BackColor = Color.Transparent
        ULabel_Offcut.ForeColor = Color.Black
        ULabel_Offcut.Location = New Point(172, 2)
        ULabel_Offcut.Name = "ULabel_Offcut"
        ULabel_Offcut.Size = New Size(26, 18)
        ULabel_Offcut.TabIndex = 3
        ULabel_Offcut.Text = "mm"
        ULabel_Offcut.TextAlign = ContentAlignment.MiddleLeft
        Label_Offcut.BackColor = Color.Transparent
        Label_Offcut.ForeColor = Color.Black
        Label_Offcut.Location = New Point(5, 2)
        Label_Offcut.Name = "Label_Offcut"
        Label_Offcut.Size = New Size(103, 18)
        Label_Offcut.TabIndex = 0
        Label_Offcut.Text = "_Restlänge:"
        Label_Offcut.TextAlign = ContentAlignment.MiddleRight
        Panel_Efficiency.BackgroundImage = My.Resources.input_200x22_f
        Panel_Efficiency.BackgroundImageLayout = ImageLayout.Stretch
        Panel_Efficiency.Controls.Add(Label_Efficiency_Text)
        Panel_Efficiency.Controls.Add(ULabel_Efficiency)
        Panel_Efficiency.Controls.Add(Label_Efficiency)
        Panel_Efficiency.Location = New Point(830, 218)
        Panel_Efficiency.Name = "Panel_Efficiency"
        Panel_Efficiency.Size = New Size(200, 22)
        Panel_Efficiency.TabIndex = 43
        Label_Efficiency_Text.BackColor = Color.Transparent
        Label_Efficiency_Text.ForeColor = Color.Black
        Label_Efficiency_Text.Image = My.Resources.combo_label_300x22_f
        Label_Efficiency_Text.ImageAlign = ContentAlignment.MiddleLeft
        Label_Efficiency_Text.Location = New Point(108, 0)
        Label_Efficiency_Text.Name = "Label_Efficiency_Text"
        Label_Efficiency_Text.Size = New Size(62, 22)
        Label_Efficiency_Text.TabIndex = 55
        Label_Efficiency_Text.Text = "99,99"
        Label_Efficiency_Text.TextAlign = ContentAlignment.MiddleRight
        ULabel_Efficiency.BackColor = Color.Transparent
        ULabel_Efficiency.ForeColor = Color.Black
        ULabel_Efficiency.Location = New Point(172, 2)
        ULabel_Efficiency.Name = "ULabel_Efficiency"
        ULabel_Efficiency.Size = New Size(26, 18)
        ULabel_Efficiency.TabIndex = 3
        ULabel_Efficiency.Text = "%"
        ULabel_Efficiency.TextAlign = ContentAlignment.MiddleLeft
        Label_Efficiency.BackColor = Color.Transparent
        Label_Efficiency.ForeColor = Color.Black
        Label_Efficiency.Location = New Point(5, 2)
        Label_Efficiency.Name = "Label_Efficiency"
        Label_Efficiency.Size = New Size(103, 18)
        Label_Efficiency.TabIndex = 0
        Label_Efficiency.Text = "_Effizienz:"
        Label_Efficiency.TextAlign = ContentAlignment.MiddleRight
        Panel_BarLength.BackgroundImage = My.Resources.input_200x22_f
        Panel_BarLength.BackgroundImageLayout = ImageLayout.Stretch
        Panel_BarLength.Controls.Add(Label_BarLength_Text)
        Panel_BarLength.Controls.Add(ULabel_BarLength)
        Panel_BarLength.Controls.Add(Label_BarLength)
        Panel_BarLength.Location = New Point(6, 218)
        Panel_BarLength.Name = "Panel_BarLength"
        Panel_BarLength.Size = New Size(200, 22)
        Panel_BarLength.TabIndex = 42
        Label_BarLength_Text.BackColor = Color.Transparent
        Label_BarLength_Text.ForeColor = Color.Black
        Label_BarLength_Text.Image = My.Resources.combo_label_300x22_f
        Label_BarLength_Text.ImageAlign = ContentAlignment.MiddleLeft
        Label_BarLength_Text.Location = New Point(108, 0)
        Label_BarLength_Text.Name = "Label_BarLength_Text"
        Label_BarLength_Text.Size = New Size(62, 22)
        Label_BarLength_Text.TabIndex = 55
        Label_BarLength_Text.Text = "12000"
        Label_BarLength_Text.TextAlign = ContentAlignment.MiddleRight
        ULabel_BarLength.BackColor = Color.Transparent
        ULabel_BarLength.ForeColor = Color.Black
        ULabel_BarLength.Location = New Point(172, 2)
        ULabel_BarLength.Name = "ULabel_BarLength"
        ULabel_BarLength.Size = New Size(26, 18)
        ULabel_BarLength.TabIndex = 3
        ULabel_BarLength.Text = "mm"
        ULabel_BarLength.TextAlign = ContentAlignment.MiddleLeft
        Label_BarLength.BackColor = Color.Transparent
        Label_BarLength.ForeColor = Color.Black
        Label_BarLength.Location = New Point(5, 2)
        Label_BarLength.Name = "Label_BarLength"
        Label_BarLength.Size = New Size(103, 18)
        Label_BarLength.TabIndex = 0
        Label_BarLength.Text = "_Lieferlänge:"
        Label_BarLength.TextAlign = ContentAlignment.MiddleRight
        DataGridView_CutListBar.AllowUserToAddRows = False
        DataGridView_CutListBar.AllowUserToDeleteRows = False
        DataGridView_CutListBar.AllowUserToResizeRows = False
        DataGridViewCellStyle16.BackColor = Color.WhiteSmoke
        DataGridViewCellStyle16.ForeColor = Color.Black
        DataGridViewCellStyle16.SelectionBackColor = Color.LightSteelBlue
        DataGridViewCellStyle16.SelectionForeColor = Color.Black
        DataGridView_CutListBar.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        DataGridView_CutListBar.BackgroundColor = Color.WhiteSmoke
        DataGridView_CutListBar.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridView_CutListBar.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle17.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = SystemColors.Control
        DataGridViewCellStyle17.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = Color.LightSteelBlue
        DataGridViewCellStyle17.SelectionForeColor = Color.Black
        DataGridViewCellStyle17.WrapMode = DataGridViewTriState.[True]
        DataGridView_CutListBar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        DataGridView_CutListBar.ColumnHeadersHeight = 32
        DataGridView_CutListBar.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle18.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle18.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = Color.LightSteelBlue
        DataGridViewCellStyle18.SelectionForeColor = Color.Black
        DataGridViewCellStyle18.WrapMode = DataGridViewTriState.[False]
        DataGridView_CutListBar.DefaultCellStyle = DataGridViewCellStyle18
        DataGridView_CutListBar.EditMode = DataGridViewEditMode.EditProgrammatically
        DataGridView_CutListBar.EnableHeadersVisualStyles = False
        DataGridView_CutListBar.GridColor = Color.White
        DataGridView_CutListBar.Location = New Point(6, 3)
        DataGridView_CutListBar.MultiSelect = False
        DataGridView_CutListBar.Name = "DataGridView_CutListBar"
        DataGridView_CutListBar.ReadOnly = True
        DataGridView_CutListBar.RowHeadersVisible = False
        DataGridView_CutListBar.RowTemplate.Height = 17
        DataGridView_CutListBar.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView_CutListBar.ShowCellErrors = False
        DataGridView_CutListBar.ShowCellToolTips = False
        DataGridView_CutListBar.ShowEditingIcon = False
        DataGridView_CutListBar.ShowRowErrors = False
        DataGridView_CutListBar.Size = New Size(376, 209)
        DataGridView_CutListBar.TabIndex = 105
        Panel_TB_Extras.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Panel_TB_Extras.Controls.Add(Panel_TB_Extras_Sub3)
        Panel_TB_Extras.Controls.Add(Panel_TB_Extras_Sub2)
        Panel_TB_Extras.Controls.Add(Panel_TB_Extras_SubEnd)
        Panel_TB_Extras.Controls.Add(Panel_TB_Extras_Sub1)
        Panel_TB_Extras.Location = New Point(2, 688)
        Panel_TB_Extras.Margin = New Padding(0)
        Panel_TB_Extras.Name = "Panel_TB_Extras"
        Panel_TB_Extras.Size = New Size(1324, 80)
        Panel_TB_Extras.TabIndex = 29
        Panel_TB_Extras_Sub3.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Panel_TB_Extras_Sub3.Controls.Add(Label_Div_TB_Extras_Sub3)
        Panel_TB_Extras_Sub3.Controls.Add(Label_TB_Extras_Sub3)
        Panel_TB_Extras_Sub3.Controls.Add(Button_View_ProfileData)
        Panel_TB_Extras_Sub3.Location = New Point(1050, 0)
        Panel_TB_Extras_Sub3.Name = "Panel_TB_Extras_Sub3"
        Panel_TB_Extras_Sub3.Size = New Size(181, 80)
        Panel_TB_Extras_Sub3.TabIndex = 19
        Label_Div_TB_Extras_Sub3.BackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Label_Div_TB_Extras_Sub3.Location = New Point(4, 4)
        Label_Div_TB_Extras_Sub3.Name = "Label_Div_TB_Extras_Sub3"
        Label_Div_TB_Extras_Sub3.Size = New Size(1, 76)
        Label_Div_TB_Extras_Sub3.TabIndex = 106
        Label_TB_Extras_Sub3.BackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Label_TB_Extras_Sub3.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label_TB_Extras_Sub3.ForeColor = Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Label_TB_Extras_Sub3.Location = New Point(4, 64)
        Label_TB_Extras_Sub3.Margin = New Padding(0)
        Label_TB_Extras_Sub3.Name = "Label_TB_Extras_Sub3"
        Label_TB_Extras_Sub3.Size = New Size(152, 16)
        Label_TB_Extras_Sub3.TabIndex = 14
        Label_TB_Extras_Sub3.Text = "_Information"
        Label_TB_Extras_Sub3.TextAlign = ContentAlignment.MiddleCenter
        Button_View_ProfileData.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Button_View_ProfileData.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_View_ProfileData.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_View_ProfileData.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_View_ProfileData.FlatStyle = FlatStyle.Flat
        Button_View_ProfileData.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_View_ProfileData.Image = My.Resources.info_sfp_32
        Button_View_ProfileData.ImageAlign = ContentAlignment.TopCenter
        Button_View_ProfileData.Location = New Point(10, 6)
        Button_View_ProfileData.Name = "Button_View_ProfileData"
        Button_View_ProfileData.Size = New Size(106, 56)
        Button_View_ProfileData.TabIndex = 13
        Button_View_ProfileData.TabStop = False
        Button_View_ProfileData.Text = "_Normprofile"
        Button_View_ProfileData.TextAlign = ContentAlignment.BottomCenter
        Button_View_ProfileData.TextImageRelation = TextImageRelation.ImageAboveText
        Button_View_ProfileData.UseVisualStyleBackColor = False
        Panel_TB_Extras_Sub2.Controls.Add(Button_TechnicalCalc)
        Panel_TB_Extras_Sub2.Controls.Add(Button_AreaCalc)
        Panel_TB_Extras_Sub2.Controls.Add(Button_DeflectionCalc)
        Panel_TB_Extras_Sub2.Controls.Add(Button_ValueFinder)
        Panel_TB_Extras_Sub2.Controls.Add(Label_Div_TB_Extras_Sub2)
        Panel_TB_Extras_Sub2.Controls.Add(Button_DeltaLCalc)
        Panel_TB_Extras_Sub2.Controls.Add(Label_TB_Extras_Sub2)
        Panel_TB_Extras_Sub2.Controls.Add(Button_TolCalc)
        Panel_TB_Extras_Sub2.Location = New Point(340, 0)
        Panel_TB_Extras_Sub2.Name = "Panel_TB_Extras_Sub2"
        Panel_TB_Extras_Sub2.Size = New Size(679, 80)
        Panel_TB_Extras_Sub2.TabIndex = 17
        Button_TechnicalCalc.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Button_TechnicalCalc.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_TechnicalCalc.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_TechnicalCalc.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_TechnicalCalc.FlatStyle = FlatStyle.Flat
        Button_TechnicalCalc.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_TechnicalCalc.Image = My.Resources.technical_calc_32
        Button_TechnicalCalc.ImageAlign = ContentAlignment.TopCenter
        Button_TechnicalCalc.Location = New Point(340, 6)
        Button_TechnicalCalc.Name = "Button_TechnicalCalc"
        Button_TechnicalCalc.Size = New Size(106, 56)
        Button_TechnicalCalc.TabIndex = 110
        Button_TechnicalCalc.TabStop = False
        Button_TechnicalCalc.Text = "_Technical.Calc"
        Button_TechnicalCalc.TextAlign = ContentAlignment.BottomCenter
        Button_TechnicalCalc.TextImageRelation = TextImageRelation.ImageAboveText
        Button_TechnicalCalc.UseVisualStyleBackColor = False
        Button_AreaCalc.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Button_AreaCalc.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_AreaCalc.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_AreaCalc.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_AreaCalc.FlatStyle = FlatStyle.Flat
        Button_AreaCalc.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_AreaCalc.Image = My.Resources.areacalc_32
        Button_AreaCalc.ImageAlign = ContentAlignment.TopCenter
        Button_AreaCalc.Location = New Point(10, 6)
        Button_AreaCalc.Name = "Button_AreaCalc"
        Button_AreaCalc.Size = New Size(106, 56)
        Button_AreaCalc.TabIndex = 109
        Button_AreaCalc.TabStop = False
        Button_AreaCalc.Text = "_Area.Calc"
        Button_AreaCalc.TextAlign = ContentAlignment.BottomCenter
        Button_AreaCalc.TextImageRelation = TextImageRelation.ImageAboveText
        Button_AreaCalc.UseVisualStyleBackColor = False
        Button_DeflectionCalc.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Button_DeflectionCalc.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_DeflectionCalc.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_DeflectionCalc.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_DeflectionCalc.FlatStyle = FlatStyle.Flat
        Button_DeflectionCalc.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_DeflectionCalc.Image = My.Resources.bendingcalc_32
        Button_DeflectionCalc.ImageAlign = ContentAlignment.TopCenter
        Button_DeflectionCalc.Location = New Point(450, 6)
        Button_DeflectionCalc.Name = "Button_DeflectionCalc"
        Button_DeflectionCalc.Size = New Size(106, 56)
        Button_DeflectionCalc.TabIndex = 108
        Button_DeflectionCalc.TabStop = False
        Button_DeflectionCalc.Text = "_Deflection.Calc"
        Button_DeflectionCalc.TextAlign = ContentAlignment.BottomCenter
        Button_DeflectionCalc.TextImageRelation = TextImageRelation.ImageAboveText
        Button_DeflectionCalc.UseVisualStyleBackColor = False
        Button_ValueFinder.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Button_ValueFinder.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_ValueFinder.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_ValueFinder.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_ValueFinder.FlatStyle = FlatStyle.Flat
        Button_ValueFinder.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_ValueFinder.Image = My.Resources.valuefinder_32
        Button_ValueFinder.ImageAlign = ContentAlignment.TopCenter
        Button_ValueFinder.Location = New Point(560, 6)
        Button_ValueFinder.Name = "Button_ValueFinder"
        Button_ValueFinder.Size = New Size(106, 56)
        Button_ValueFinder.TabIndex = 107
        Button_ValueFinder.TabStop = False
        Button_ValueFinder.Text = "_ValueFinder"
        Button_ValueFinder.TextAlign = ContentAlignment.BottomCenter
        Button_ValueFinder.TextImageRelation = TextImageRelation.ImageAboveText
        Button_ValueFinder.UseVisualStyleBackColor = False
        Label_Div_TB_Extras_Sub2.BackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Label_Div_TB_Extras_Sub2.Location = New Point(4, 4)
        Label_Div_TB_Extras_Sub2.Name = "Label_Div_TB_Extras_Sub2"
        Label_Div_TB_Extras_Sub2.Size = New Size(1, 76)
        Label_Div_TB_Extras_Sub2.TabIndex = 106
        Button_DeltaLCalc.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Button_DeltaLCalc.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_DeltaLCalc.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_DeltaLCalc.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_DeltaLCalc.FlatStyle = FlatStyle.Flat
        Button_DeltaLCalc.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_DeltaLCalc.Image = My.Resources.deltalcalc_32
        Button_DeltaLCalc.ImageAlign = ContentAlignment.TopCenter
        Button_DeltaLCalc.Location = New Point(230, 6)
        Button_DeltaLCalc.Name = "Button_DeltaLCalc"
        Button_DeltaLCalc.Size = New Size(106, 56)
        Button_DeltaLCalc.TabIndex = 16
        Button_DeltaLCalc.TabStop = False
        Button_DeltaLCalc.Text = "_DeltaLCalc"
        Button_DeltaLCalc.TextAlign = ContentAlignment.BottomCenter
        Button_DeltaLCalc.TextImageRelation = TextImageRelation.ImageAboveText
        Button_DeltaLCalc.UseVisualStyleBackColor = False
        Label_TB_Extras_Sub2.BackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Label_TB_Extras_Sub2.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label_TB_Extras_Sub2.ForeColor = Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Label_TB_Extras_Sub2.Location = New Point(4, 64)
        Label_TB_Extras_Sub2.Margin = New Padding(0)
        Label_TB_Extras_Sub2.Name = "Label_TB_Extras_Sub2"
        Label_TB_Extras_Sub2.Size = New Size(442, 16)
        Label_TB_Extras_Sub2.TabIndex = 14
        Label_TB_Extras_Sub2.Text = "_Tools"
        Label_TB_Extras_Sub2.TextAlign = ContentAlignment.MiddleCenter
        Button_TolCalc.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Button_TolCalc.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_TolCalc.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_TolCalc.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_TolCalc.FlatStyle = FlatStyle.Flat
        Button_TolCalc.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_TolCalc.Image = My.Resources.tolcalc_32
        Button_TolCalc.ImageAlign = ContentAlignment.TopCenter
        Button_TolCalc.Location = New Point(120, 6)
        Button_TolCalc.Name = "Button_TolCalc"
        Button_TolCalc.Size = New Size(106, 56)
        Button_TolCalc.TabIndex = 13
        Button_TolCalc.TabStop = False
        Button_TolCalc.Text = "_ToleranceCalc"
        Button_TolCalc.TextAlign = ContentAlignment.BottomCenter
        Button_TolCalc.TextImageRelation = TextImageRelation.ImageAboveText
        Button_TolCalc.UseVisualStyleBackColor = False
        Panel_TB_Extras_SubEnd.Controls.Add(Label_Div_TB_Extras_SubEnd)
        Panel_TB_Extras_SubEnd.Location = New Point(1250, 0)
        Panel_TB_Extras_SubEnd.Margin = New Padding(0)
        Panel_TB_Extras_SubEnd.Name = "Panel_TB_Extras_SubEnd"
        Panel_TB_Extras_SubEnd.Size = New Size(24, 80)
        Panel_TB_Extras_SubEnd.TabIndex = 16
        Label_Div_TB_Extras_SubEnd.BackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Label_Div_TB_Extras_SubEnd.Location = New Point(4, 4)
        Label_Div_TB_Extras_SubEnd.Name = "Label_Div_TB_Extras_SubEnd"
        Label_Div_TB_Extras_SubEnd.Size = New Size(1, 76)
        Label_Div_TB_Extras_SubEnd.TabIndex = 106
        Panel_TB_Extras_Sub1.Controls.Add(Button_Mat_Editor)
        Panel_TB_Extras_Sub1.Controls.Add(Label_TB_Extras_Sub1)
        Panel_TB_Extras_Sub1.Controls.Add(Button_HZ_Editor)
        Panel_TB_Extras_Sub1.Location = New Point(0, 0)
        Panel_TB_Extras_Sub1.Name = "Panel_TB_Extras_Sub1"
        Panel_TB_Extras_Sub1.Size = New Size(306, 80)
        Panel_TB_Extras_Sub1.TabIndex = 14
        Button_Mat_Editor.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Button_Mat_Editor.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_Mat_Editor.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_Mat_Editor.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_Mat_Editor.FlatStyle = FlatStyle.Flat
        Button_Mat_Editor.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_Mat_Editor.Image = My.Resources.editor_material_48x32
        Button_Mat_Editor.ImageAlign = ContentAlignment.TopCenter
        Button_Mat_Editor.Location = New Point(118, 6)
        Button_Mat_Editor.Name = "Button_Mat_Editor"
        Button_Mat_Editor.Size = New Size(106, 56)
        Button_Mat_Editor.TabIndex = 15
        Button_Mat_Editor.TabStop = False
        Button_Mat_Editor.Text = "_Material-Editor"
        Button_Mat_Editor.TextAlign = ContentAlignment.BottomCenter
        Button_Mat_Editor.TextImageRelation = TextImageRelation.ImageAboveText
        Button_Mat_Editor.UseVisualStyleBackColor = False
        Label_TB_Extras_Sub1.BackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Label_TB_Extras_Sub1.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label_TB_Extras_Sub1.ForeColor = Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Label_TB_Extras_Sub1.Location = New Point(4, 64)
        Label_TB_Extras_Sub1.Margin = New Padding(0)
        Label_TB_Extras_Sub1.Name = "Label_TB_Extras_Sub1"
        Label_TB_Extras_Sub1.Size = New Size(205, 16)
        Label_TB_Extras_Sub1.TabIndex = 14
        Label_TB_Extras_Sub1.Text = "_Datenbanken"
        Label_TB_Extras_Sub1.TextAlign = ContentAlignment.MiddleCenter
        Button_HZ_Editor.BackColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Button_HZ_Editor.FlatAppearance.BorderColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_HZ_Editor.FlatAppearance.MouseDownBackColor = Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Button_HZ_Editor.FlatAppearance.MouseOverBackColor = Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Button_HZ_Editor.FlatStyle = FlatStyle.Flat
        Button_HZ_Editor.Font = New Font("Calibri", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Button_HZ_Editor.Image = My.Resources.editor_cprofile_48x32
        Button_HZ_Editor.ImageAlign = ContentAlignment.TopCenter
        Button_HZ_Editor.Location = New Point(8, 6)
        Button_HZ_Editor.Name = "Button_HZ_Editor"
        Button_HZ_Editor.Size = New Size(106, 56)
        Button_HZ_Editor.TabIndex = 13
        Button_HZ_Editor.TabStop = False
        Button_HZ_Editor.Text = "_Halbzeug-Editor"
        Button_HZ_Editor.TextAlign = ContentAlignment.BottomCenter
        Button_HZ_Editor.TextImageRelation = TextImageRelation.ImageAboveText
        Button_HZ_Editor.UseVisualStyleBackColor = False
        PictureBox_Bar_H.BackColor = Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        PictureBox_Bar_H.BorderStyle = BorderStyle.FixedSingle
        PictureBox_Bar_H.Image = My.Resources.accept_16
        PictureBox_Bar_H.Location = New Point(2, 885)
        PictureBox_Bar_H.Name = "PictureBox_Bar_H"
        PictureBox_Bar_H.Size = New Size(649, 32)
        PictureBox_Bar_H.TabIndex = 116
        PictureBox_Bar_H.TabStop = False
        PictureBox_Bar_H.Visible = False
        PictureBox_Bar_Q.BackColor = Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        PictureBox_Bar_Q.BorderStyle = BorderStyle.FixedSingle
        PictureBox_Bar_Q.Image = My.Resources.accept_16
        PictureBox_Bar_Q.Location = New Point(2, 847)
        PictureBox_Bar_Q.Name = "PictureBox_Bar_Q"
        PictureBox_Bar_Q.Size = New Size(1025, 32)
        PictureBox_Bar_Q.TabIndex = 115
        PictureBox_Bar_Q.TabStop = False
        PictureBox_Bar_Q.Visible = False
        picPDF.ErrorImage = My.Resources.empty_16
        picPDF.Image = My.Resources.pdf_24
        picPDF.Location = New Point(1465, 13)
        picPDF.Name = "picPDF"
        picPDF.Size = New Size(24, 27)
        picPDF.TabIndex = 30
        picPDF.TabStop = False
        picPDF.Visible = False
        picEmpty.ErrorImage = My.Resources.empty_16
        picEmpty.Image = My.Resources.empty_16
        picEmpty.Location = New Point(1496, 12)
        picEmpty.Name = "picEmpty"
        picEmpty.Size = New Size(24, 27)
        picEmpty.TabIndex = 20
        picEmpty.TabStop = False
        picEmpty.Visible = False
        AutoScaleDimensions = New SizeF(96.0!, 96.0!)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(235, Byte), Integer))
        ClientSize = New Size(1752, 930)
        ControlBox = False
        Controls.Add(PictureBox_Bar_H)
        Controls.Add(PictureBox_Bar_Q)
        Controls.Add(picPDF)
        Controls.Add(Panel_TB_Extras)
        Controls.Add(Panel_CutListBar)
        Controls.Add(Panel_DataGridView_CutListBar)
        Controls.Add(WebBrowser1)
        Controls.Add(Button_Focus)
        Controls.Add(Panel_TB_Help)
        Controls.Add(Panel_DataGridView_OrderList)
        Controls.Add(Panel_DataGridView_OffcutList)
        Controls.Add(Panel_DataGridView_CutList)
        Controls.Add(Panel_TB_CutList)
        Controls.Add(picEmpty)
        Controls.Add(Panel_DataGridView_PartList)
        Controls.Add(Panel_Top)
        Controls.Add(Panel_TB_PartsList)
        Controls.Add(Panel_TB_Settings)
        Controls.Add(Panel_SB)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        KeyPreview = True
        Name = "frm_sysalio_main"
        StartPosition = FormStartPosition.Manual
        Panel_TB_Settings.ResumeLayout(False)
        Panel_TB_Settings_Sub4.ResumeLayout(False)
        Panel_TB_Settings_Sub3.ResumeLayout(False)
        Panel_TB_Settings_Sub2.ResumeLayout(False)
        Panel_TB_Settings_SubEnd.ResumeLayout(False)
        Panel_TB_Settings_Sub1.ResumeLayout(False)
        Panel_TB_CutList.ResumeLayout(False)
        Panel_TB_CutList_Sub3.ResumeLayout(False)
        Panel_TB_CutList_SubEnd.ResumeLayout(False)
        Panel_TB_CutList_Sub2.ResumeLayout(False)
        Panel_TB_CutList_Sub1.ResumeLayout(False)
        Panel_Stck_PL.ResumeLayout(False)
        Panel_Stck_PL.PerformLayout()
        Panel_TB_PartsList.ResumeLayout(False)
        Panel_TB_PartsList_Sub4.ResumeLayout(False)
        Panel_TB_PartsList_Sub3.ResumeLayout(False)
        Panel_TB_PartsList_SubEnd.ResumeLayout(False)
        Panel_TB_PartsList_Sub2.ResumeLayout(False)
        Panel_TB_PartsList_Sub1.ResumeLayout(False)
        Panel_Top.ResumeLayout(False)
        Panel_Top.PerformLayout()
        Panel_TB_Top.ResumeLayout(False)
        Panel_TB_Top.PerformLayout()
        Panel_SB.ResumeLayout(False)
        Panel_SB.PerformLayout()
        CType(PictureBox_TrafficLight, ComponentModel.ISupportInitialize).EndInit()
        Panel_DataGridView_PartList.ResumeLayout(False)
        CType(DataGridView_PartList, ComponentModel.ISupportInitialize).EndInit()
        Panel_DataGridView_CutList.ResumeLayout(False)
        CType(DataGridView_CutList, ComponentModel.ISupportInitialize).EndInit()
        Panel_DataGridView_OffcutList.ResumeLayout(False)
        CType(DataGridView_OffcutList, ComponentModel.ISupportInitialize).EndInit()
        Panel_DataGridView_OrderList.ResumeLayout(False)
        CType(DataGridView_OrderList, ComponentModel.ISupportInitialize).EndInit()
        Panel_TB_Help.ResumeLayout(False)
        Panel_TB_Help_Sub4.ResumeLayout(False)
        Panel_TB_Help_SubEnd.ResumeLayout(False)
        Panel_TB_Help_Sub3.ResumeLayout(False)
        Panel_TB_Help_Sub2.ResumeLayout(False)
        Panel_TB_Help_Sub1.ResumeLayout(False)
        Panel_CutListBar.ResumeLayout(False)
        Panel_CutListBar.PerformLayout()
        Panel_Actual_Scheme.ResumeLayout(False)
        Panel_Cuttings.ResumeLayout(False)
        Panel_Schemes.ResumeLayout(False)
        Panel_ActualBar_Sum.ResumeLayout(False)
        Panel_ActualBar.ResumeLayout(False)
        Panel_HZ.ResumeLayout(False)
        CType(PictureBox_Bar, ComponentModel.ISupportInitialize).EndInit()
        Panel_DataGridView_CutListBar.ResumeLayout(False)
        Panel_ClampAdd.ResumeLayout(False)
        CType(PictureBox_Warning_Clamping, ComponentModel.ISupportInitialize).EndInit()
        Panel_EndAdd.ResumeLayout(False)
        Panel_CutAdd.ResumeLayout(False)
        Panel_Offcut.ResumeLayout(False)
        Panel_Efficiency.ResumeLayout(False)
        Panel_BarLength.ResumeLayout(False)
        CType(DataGridView_CutListBar, ComponentModel.ISupportInitialize).EndInit()
        Panel_TB_Extras.ResumeLayout(False)
        Panel_TB_Extras_Sub3.ResumeLayout(False)
        Panel_TB_Extras_Sub2.ResumeLayout(False)
        Panel_TB_Extras_SubEnd.ResumeLayout(False)
        Panel_TB_Extras_Sub1.ResumeLayout(False)
        CType(PictureBox_Bar_H, ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox_Bar_Q, ComponentModel.ISupportInitialize).EndInit()
        CType(picPDF, ComponentModel.ISupportInitialize).EndInit()
        CType(picEmpty, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)

    End Sub

End Class
