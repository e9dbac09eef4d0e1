Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()    ' enthält Positionen und Properties
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G17)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G16)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G15)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G00)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G14)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G13)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G12)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G11)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G10)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G09)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G08)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G07)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G06)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G05)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G04)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G03)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G02)
        Me.Panel_MiterCut.Controls.Add(Me.RadioButton_G01)
        Me.Panel_MiterCut.Location = New System.Drawing.Point(10, 35)
        Me.Panel_MiterCut.Name = "Panel_MiterCut"
        Me.Panel_MiterCut.Size = New System.Drawing.Size(400, 120)
        Me.Panel_MiterCut.TabIndex = 34
        '
        'RadioButton_G17
        '
        Me.RadioButton_G17.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G17.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G17.Location = New System.Drawing.Point(171, 78)
        Me.RadioButton_G17.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G17.Name = "RadioButton_G17"
        Me.RadioButton_G17.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G17.TabIndex = 51
        Me.RadioButton_G17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G17.UseVisualStyleBackColor = True
        '
        'RadioButton_G16
        '
        Me.RadioButton_G16.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G16.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G16.Location = New System.Drawing.Point(114, 78)
        Me.RadioButton_G16.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G16.Name = "RadioButton_G16"
        Me.RadioButton_G16.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G16.TabIndex = 50
        Me.RadioButton_G16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G16.UseVisualStyleBackColor = True
        '
        'RadioButton_G15
        '
        Me.RadioButton_G15.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G15.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G15.Location = New System.Drawing.Point(57, 78)
        Me.RadioButton_G15.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G15.Name = "RadioButton_G15"
        Me.RadioButton_G15.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G15.TabIndex = 49
        Me.RadioButton_G15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G15.UseVisualStyleBackColor = True
        '
        'RadioButton_G00
        '
        Me.RadioButton_G00.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G00.Checked = True
        Me.RadioButton_G00.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G00.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton_G00.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G00.Name = "RadioButton_G00"
        Me.RadioButton_G00.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G00.TabIndex = 48
        Me.RadioButton_G00.TabStop = True
        Me.RadioButton_G00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G00.UseVisualStyleBackColor = True
        '
        'RadioButton_G14
        '
        Me.RadioButton_G14.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G14.Location = New System.Drawing.Point(0, 78)
        Me.RadioButton_G14.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G14.Name = "RadioButton_G14"
        Me.RadioButton_G14.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G14.TabIndex = 47
        Me.RadioButton_G14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G14.UseVisualStyleBackColor = True
        '
        'RadioButton_G13
        '
        Me.RadioButton_G13.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G13.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G13.Location = New System.Drawing.Point(342, 39)
        Me.RadioButton_G13.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G13.Name = "RadioButton_G13"
        Me.RadioButton_G13.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G13.TabIndex = 46
        Me.RadioButton_G13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G13.UseVisualStyleBackColor = True
        '
        'RadioButton_G12
        '
        Me.RadioButton_G12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G12.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G12.Location = New System.Drawing.Point(285, 39)
        Me.RadioButton_G12.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G12.Name = "RadioButton_G12"
        Me.RadioButton_G12.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G12.TabIndex = 45
        Me.RadioButton_G12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G12.UseVisualStyleBackColor = True
        '
        'RadioButton_G11
        '
        Me.RadioButton_G11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G11.Location = New System.Drawing.Point(228, 39)
        Me.RadioButton_G11.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G11.Name = "RadioButton_G11"
        Me.RadioButton_G11.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G11.TabIndex = 44
        Me.RadioButton_G11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G11.UseVisualStyleBackColor = True
        '
        'RadioButton_G10
        '
        Me.RadioButton_G10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G10.Location = New System.Drawing.Point(171, 39)
        Me.RadioButton_G10.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G10.Name = "RadioButton_G10"
        Me.RadioButton_G10.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G10.TabIndex = 43
        Me.RadioButton_G10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G10.UseVisualStyleBackColor = True
        '
        'RadioButton_G09
        '
        Me.RadioButton_G09.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G09.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G09.Location = New System.Drawing.Point(114, 39)
        Me.RadioButton_G09.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G09.Name = "RadioButton_G09"
        Me.RadioButton_G09.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G09.TabIndex = 42
        Me.RadioButton_G09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G09.UseVisualStyleBackColor = True
        '
        'RadioButton_G08
        '
        Me.RadioButton_G08.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G08.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G08.Location = New System.Drawing.Point(57, 39)
        Me.RadioButton_G08.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G08.Name = "RadioButton_G08"
        Me.RadioButton_G08.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G08.TabIndex = 41
        Me.RadioButton_G08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G08.UseVisualStyleBackColor = True
        '
        'RadioButton_G07
        '
        Me.RadioButton_G07.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G07.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G07.Location = New System.Drawing.Point(0, 39)
        Me.RadioButton_G07.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G07.Name = "RadioButton_G07"
        Me.RadioButton_G07.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G07.TabIndex = 40
        Me.RadioButton_G07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G07.UseVisualStyleBackColor = True
        '
        'RadioButton_G06
        '
        Me.RadioButton_G06.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G06.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G06.Location = New System.Drawing.Point(342, 0)
        Me.RadioButton_G06.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G06.Name = "RadioButton_G06"
        Me.RadioButton_G06.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G06.TabIndex = 39
        Me.RadioButton_G06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G06.UseVisualStyleBackColor = True
        '
        'RadioButton_G05
        '
        Me.RadioButton_G05.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G05.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G05.Location = New System.Drawing.Point(285, 0)
        Me.RadioButton_G05.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G05.Name = "RadioButton_G05"
        Me.RadioButton_G05.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G05.TabIndex = 38
        Me.RadioButton_G05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G05.UseVisualStyleBackColor = True
        '
        'RadioButton_G04
        '
        Me.RadioButton_G04.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G04.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G04.Location = New System.Drawing.Point(228, 0)
        Me.RadioButton_G04.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G04.Name = "RadioButton_G04"
        Me.RadioButton_G04.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G04.TabIndex = 37
        Me.RadioButton_G04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G04.UseVisualStyleBackColor = True
        '
        'RadioButton_G03
        '
        Me.RadioButton_G03.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G03.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G03.Location = New System.Drawing.Point(171, 0)
        Me.RadioButton_G03.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G03.Name = "RadioButton_G03"
        Me.RadioButton_G03.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G03.TabIndex = 36
        Me.RadioButton_G03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G03.UseVisualStyleBackColor = True
        '
        'RadioButton_G02
        '
        Me.RadioButton_G02.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G02.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G02.Location = New System.Drawing.Point(114, 0)
        Me.RadioButton_G02.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G02.Name = "RadioButton_G02"
        Me.RadioButton_G02.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G02.TabIndex = 35
        Me.RadioButton_G02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G02.UseVisualStyleBackColor = True
        '
        'RadioButton_G01
        '
        Me.RadioButton_G01.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_G01.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_G01.Location = New System.Drawing.Point(57, 0)
        Me.RadioButton_G01.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_G01.Name = "RadioButton_G01"
        Me.RadioButton_G01.Size = New System.Drawing.Size(58, 40)
        Me.RadioButton_G01.TabIndex = 34
        Me.RadioButton_G01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_G01.UseVisualStyleBackColor = True
        '
        'Panel_MiterCut_Info
        '
        Me.Panel_MiterCut_Info.BackColor = System.Drawing.Color.Transparent
        Me.Panel_MiterCut_Info.Controls.Add(Me.PictureBox_Info_CL)
        Me.Panel_MiterCut_Info.Controls.Add(Me.Panel_MiterCut_Bottom)
        Me.Panel_MiterCut_Info.Controls.Add(Me.Label_GehrungHead)
        Me.Panel_MiterCut_Info.Location = New System.Drawing.Point(10, 0)
        Me.Panel_MiterCut_Info.Name = "Panel_MiterCut_Info"
        Me.Panel_MiterCut_Info.Size = New System.Drawing.Size(400, 30)
        Me.Panel_MiterCut_Info.TabIndex = 35
        '
        'PictureBox_Info_CL
        '
        Me.PictureBox_Info_CL.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Info_CL.Image = My.Resources.Resources.info_16
        Me.PictureBox_Info_CL.Location = New System.Drawing.Point(382, 8)
        Me.PictureBox_Info_CL.Name = "PictureBox_Info_CL"
        Me.PictureBox_Info_CL.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Info_CL.TabIndex = 19
        Me.PictureBox_Info_CL.TabStop = False
        '
        'Panel_MiterCut_Bottom
        '
        Me.Panel_MiterCut_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Panel_MiterCut_Bottom.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_MiterCut_Bottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Panel_MiterCut_Bottom.Location = New System.Drawing.Point(0, 28)
        Me.Panel_MiterCut_Bottom.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_MiterCut_Bottom.Name = "Panel_MiterCut_Bottom"
        Me.Panel_MiterCut_Bottom.Size = New System.Drawing.Size(400, 2)
        Me.Panel_MiterCut_Bottom.TabIndex = 18
        Me.Panel_MiterCut_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_GehrungHead
        '
        Me.Label_GehrungHead.AutoSize = True
        Me.Label_GehrungHead.BackColor = System.Drawing.Color.Transparent
        Me.Label_GehrungHead.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_GehrungHead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_GehrungHead.Location = New System.Drawing.Point(2, 6)
        Me.Label_GehrungHead.Name = "Label_GehrungHead"
        Me.Label_GehrungHead.Size = New System.Drawing.Size(243, 19)
        Me.Label_GehrungHead.TabIndex = 3
        Me.Label_GehrungHead.Text = "_GEHRUNGSSCHNITTE (OPTIONAL)"
        '
        'Panel_Beta
        '
        Me.Panel_Beta.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Beta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Beta.Controls.Add(Me.PictureBox_Warning_Beta)
        Me.Panel_Beta.Controls.Add(Me.ULabel_Beta)
        Me.Panel_Beta.Controls.Add(Me.TextBox_Beta)
        Me.Panel_Beta.Controls.Add(Me.Label_Beta)
        Me.Panel_Beta.Location = New System.Drawing.Point(10, 183)
        Me.Panel_Beta.Name = "Panel_Beta"
        Me.Panel_Beta.Size = New System.Drawing.Size(198, 22)
        Me.Panel_Beta.TabIndex = 11
        '
        'PictureBox_Warning_Beta
        '
        Me.PictureBox_Warning_Beta.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_Beta.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_Beta.Location = New System.Drawing.Point(105, 3)
        Me.PictureBox_Warning_Beta.Name = "PictureBox_Warning_Beta"
        Me.PictureBox_Warning_Beta.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_Beta.TabIndex = 12
        Me.PictureBox_Warning_Beta.TabStop = False
        '
        'ULabel_Beta
        '
        Me.ULabel_Beta.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Beta.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Beta.Location = New System.Drawing.Point(174, 2)
        Me.ULabel_Beta.Name = "ULabel_Beta"
        Me.ULabel_Beta.Size = New System.Drawing.Size(20, 18)
        Me.ULabel_Beta.TabIndex = 4
        Me.ULabel_Beta.Text = "°"
        Me.ULabel_Beta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Beta
        '
        Me.TextBox_Beta.BackColor = System.Drawing.Color.White
        Me.TextBox_Beta.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Beta.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Beta.MaxLength = 16
        Me.TextBox_Beta.Name = "TextBox_Beta"
        Me.TextBox_Beta.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Beta.TabIndex = 1
        Me.TextBox_Beta.Text = "0"
        Me.TextBox_Beta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Beta.WordWrap = False
        '
        'Label_Beta
        '
        Me.Label_Beta.BackColor = System.Drawing.Color.Transparent
        Me.Label_Beta.ForeColor = System.Drawing.Color.Black
        Me.Label_Beta.Location = New System.Drawing.Point(5, 2)
        Me.Label_Beta.Name = "Label_Beta"
        Me.Label_Beta.Size = New System.Drawing.Size(99, 18)
        Me.Label_Beta.TabIndex = 0
        Me.Label_Beta.Text = "_Gehrungsw β:"
        Me.Label_Beta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Alpha
        '
        Me.Panel_Alpha.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Alpha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Alpha.Controls.Add(Me.PictureBox_Warning_Alpha)
        Me.Panel_Alpha.Controls.Add(Me.ULabel_Alpha)
        Me.Panel_Alpha.Controls.Add(Me.TextBox_Alpha)
        Me.Panel_Alpha.Controls.Add(Me.Label_Alpha)
        Me.Panel_Alpha.Location = New System.Drawing.Point(10, 158)
        Me.Panel_Alpha.Name = "Panel_Alpha"
        Me.Panel_Alpha.Size = New System.Drawing.Size(198, 22)
        Me.Panel_Alpha.TabIndex = 10
        '
        'PictureBox_Warning_Alpha
        '
        Me.PictureBox_Warning_Alpha.BackColor = System.Drawing.Color.White
        Me.PictureBox_Warning_Alpha.Image = My.Resources.Resources.warning_16
        Me.PictureBox_Warning_Alpha.Location = New System.Drawing.Point(105, 3)
        Me.PictureBox_Warning_Alpha.Name = "PictureBox_Warning_Alpha"
        Me.PictureBox_Warning_Alpha.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Warning_Alpha.TabIndex = 11
        Me.PictureBox_Warning_Alpha.TabStop = False
        '
        'ULabel_Alpha
        '
        Me.ULabel_Alpha.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Alpha.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Alpha.Location = New System.Drawing.Point(174, 2)
        Me.ULabel_Alpha.Name = "ULabel_Alpha"
        Me.ULabel_Alpha.Size = New System.Drawing.Size(20, 18)
        Me.ULabel_Alpha.TabIndex = 3
        Me.ULabel_Alpha.Text = "°"
        Me.ULabel_Alpha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Alpha
        '
        Me.TextBox_Alpha.BackColor = System.Drawing.Color.White
        Me.TextBox_Alpha.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Alpha.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Alpha.MaxLength = 16
        Me.TextBox_Alpha.Name = "TextBox_Alpha"
        Me.TextBox_Alpha.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Alpha.TabIndex = 1
        Me.TextBox_Alpha.Text = "0"
        Me.TextBox_Alpha.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Alpha.WordWrap = False
        '
        'Label_Alpha
        '
        Me.Label_Alpha.BackColor = System.Drawing.Color.Transparent
        Me.Label_Alpha.ForeColor = System.Drawing.Color.Black
        Me.Label_Alpha.Location = New System.Drawing.Point(5, 2)
        Me.Label_Alpha.Name = "Label_Alpha"
        Me.Label_Alpha.Size = New System.Drawing.Size(99, 18)
        Me.Label_Alpha.TabIndex = 0
        Me.Label_Alpha.Text = "_Gehrungsw α:"
        Me.Label_Alpha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Halbzeug
        '
        Me.Panel_Halbzeug.Controls.Add(Me.Button_Advanced)
        Me.Panel_Halbzeug.Controls.Add(Me.Button_StandardProperties)
        Me.Panel_Halbzeug.Controls.Add(Me.Panel_HZ)
        Me.Panel_Halbzeug.Location = New System.Drawing.Point(0, 110)
        Me.Panel_Halbzeug.Name = "Panel_Halbzeug"
        Me.Panel_Halbzeug.Size = New System.Drawing.Size(420, 70)
        Me.Panel_Halbzeug.TabIndex = 23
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
        Me.Button_Advanced.Location = New System.Drawing.Point(294, 40)
        Me.Button_Advanced.Name = "Button_Advanced"
        Me.Button_Advanced.Size = New System.Drawing.Size(116, 26)
        Me.Button_Advanced.TabIndex = 24
        Me.Button_Advanced.TabStop = False
        Me.Button_Advanced.Text = "_Erweitert"
        Me.Button_Advanced.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Advanced.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button_Advanced.UseVisualStyleBackColor = False
        '
        'Button_StandardProperties
        '
        Me.Button_StandardProperties.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_StandardProperties.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_StandardProperties.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_StandardProperties.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_StandardProperties.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_StandardProperties.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_StandardProperties.ForeColor = System.Drawing.Color.Black
        Me.Button_StandardProperties.Image = My.Resources.Resources.prop_standard_bar_16
        Me.Button_StandardProperties.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_StandardProperties.Location = New System.Drawing.Point(114, 40)
        Me.Button_StandardProperties.Name = "Button_StandardProperties"
        Me.Button_StandardProperties.Size = New System.Drawing.Size(116, 26)
        Me.Button_StandardProperties.TabIndex = 23
        Me.Button_StandardProperties.TabStop = False
        Me.Button_StandardProperties.Text = "_Einstellungen"
        Me.Button_StandardProperties.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_StandardProperties.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_StandardProperties.UseVisualStyleBackColor = False
        '
        'Panel_HZ
        '
        Me.Panel_HZ.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_HZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_HZ.Controls.Add(Me.Button_CopyHZ)
        Me.Panel_HZ.Controls.Add(Me.Label_HZ_Text)
        Me.Panel_HZ.Controls.Add(Me.Label_HZ)
        Me.Panel_HZ.Location = New System.Drawing.Point(10, 10)
        Me.Panel_HZ.Name = "Panel_HZ"
        Me.Panel_HZ.Size = New System.Drawing.Size(400, 22)
        Me.Panel_HZ.TabIndex = 20
        '
        'Button_CopyHZ
        '
        Me.Button_CopyHZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_CopyHZ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_CopyHZ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_CopyHZ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_CopyHZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CopyHZ.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CopyHZ.Image = My.Resources.Resources.copy_16
        Me.Button_CopyHZ.Location = New System.Drawing.Point(378, 0)
        Me.Button_CopyHZ.Name = "Button_CopyHZ"
        Me.Button_CopyHZ.Size = New System.Drawing.Size(22, 22)
        Me.Button_CopyHZ.TabIndex = 54
        Me.Button_CopyHZ.TabStop = False
        Me.Button_CopyHZ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_CopyHZ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_CopyHZ.UseVisualStyleBackColor = False
        '
        'Label_HZ_Text
        '
        Me.Label_HZ_Text.AutoEllipsis = True
        Me.Label_HZ_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_HZ_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_HZ_Text.Location = New System.Drawing.Point(102, 0)
        Me.Label_HZ_Text.Name = "Label_HZ_Text"
        Me.Label_HZ_Text.Size = New System.Drawing.Size(276, 22)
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
        Me.Label_HZ.Size = New System.Drawing.Size(99, 18)
        Me.Label_HZ.TabIndex = 0
        Me.Label_HZ.Text = "_Halbzeug:"
        Me.Label_HZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bem
        '
        Me.Panel_Bem.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Bem.Controls.Add(Me.TextBox_Bem)
        Me.Panel_Bem.Controls.Add(Me.Label_Bem)
        Me.Panel_Bem.Location = New System.Drawing.Point(10, 596)
        Me.Panel_Bem.Name = "Panel_Bem"
        Me.Panel_Bem.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bem.TabIndex = 18
        '
        'TextBox_Bem
        '
        Me.TextBox_Bem.BackColor = System.Drawing.Color.White
        Me.TextBox_Bem.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bem.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Bem.MaxLength = 255
        Me.TextBox_Bem.Name = "TextBox_Bem"
        Me.TextBox_Bem.Size = New System.Drawing.Size(295, 20)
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
        'Panel_Tolerances
        '
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_manuell)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_Class)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_Option)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Length)
        Me.Panel_Tolerances.Location = New System.Drawing.Point(0, 190)
        Me.Panel_Tolerances.Name = "Panel_Tolerances"
        Me.Panel_Tolerances.Size = New System.Drawing.Size(420, 110)
        Me.Panel_Tolerances.TabIndex = 17
        '
        'Panel_Tol_manuell
        '
        Me.Panel_Tol_manuell.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Tol_manuell.BackgroundImage = My.Resources.Resources.input_3x_305x72
        Me.Panel_Tol_manuell.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Tol_manuell.Controls.Add(Me.Panel_Tol1)
        Me.Panel_Tol_manuell.Controls.Add(Me.Panel_Tol2)
        Me.Panel_Tol_manuell.Location = New System.Drawing.Point(256, 35)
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
        Me.RadioButtonTol1.Location = New System.Drawing.Point(4, 3)
        Me.RadioButtonTol1.Name = "RadioButtonTol1"
        Me.RadioButtonTol1.Size = New System.Drawing.Size(131, 17)
        Me.RadioButtonTol1.TabIndex = 28
        Me.RadioButtonTol1.TabStop = True
        Me.RadioButtonTol1.Text = "_ohne Längentoleranz"
        Me.RadioButtonTol1.UseVisualStyleBackColor = False
        '
        'Panel_Length
        '
        Me.Panel_Length.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Length.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Length.Controls.Add(Me.ULabel_Length_Tol)
        Me.Panel_Length.Controls.Add(Me.Label_Length_Tol)
        Me.Panel_Length.Controls.Add(Me.ULabel_Length)
        Me.Panel_Length.Controls.Add(Me.TextBox_Length)
        Me.Panel_Length.Controls.Add(Me.Label_Length)
        Me.Panel_Length.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Length.Name = "Panel_Length"
        Me.Panel_Length.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Length.TabIndex = 17
        '
        'ULabel_Length_Tol
        '
        Me.ULabel_Length_Tol.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Length_Tol.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Length_Tol.Location = New System.Drawing.Point(376, 2)
        Me.ULabel_Length_Tol.Name = "ULabel_Length_Tol"
        Me.ULabel_Length_Tol.Size = New System.Drawing.Size(24, 18)
        Me.ULabel_Length_Tol.TabIndex = 55
        Me.ULabel_Length_Tol.Text = "mm"
        Me.ULabel_Length_Tol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Length_Tol
        '
        Me.Label_Length_Tol.AutoEllipsis = True
        Me.Label_Length_Tol.BackColor = System.Drawing.Color.Transparent
        Me.Label_Length_Tol.ForeColor = System.Drawing.Color.Black
        Me.Label_Length_Tol.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Length_Tol.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Length_Tol.Location = New System.Drawing.Point(240, 0)
        Me.Label_Length_Tol.Name = "Label_Length_Tol"
        Me.Label_Length_Tol.Size = New System.Drawing.Size(136, 22)
        Me.Label_Length_Tol.TabIndex = 54
        Me.Label_Length_Tol.Text = "---"
        Me.Label_Length_Tol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Length_Tol.UseMnemonic = False
        '
        'ULabel_Length
        '
        Me.ULabel_Length.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Length.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Length.Location = New System.Drawing.Point(198, 2)
        Me.ULabel_Length.Name = "ULabel_Length"
        Me.ULabel_Length.Size = New System.Drawing.Size(30, 18)
        Me.ULabel_Length.TabIndex = 4
        Me.ULabel_Length.Text = "mm"
        Me.ULabel_Length.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Length
        '
        Me.TextBox_Length.BackColor = System.Drawing.Color.White
        Me.TextBox_Length.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Length.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Length.MaxLength = 16
        Me.TextBox_Length.Name = "TextBox_Length"
        Me.TextBox_Length.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Length.TabIndex = 1
        Me.TextBox_Length.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Length.WordWrap = False
        '
        'Label_Length
        '
        Me.Label_Length.BackColor = System.Drawing.Color.Transparent
        Me.Label_Length.ForeColor = System.Drawing.Color.Black
        Me.Label_Length.Location = New System.Drawing.Point(5, 2)
        Me.Label_Length.Name = "Label_Length"
        Me.Label_Length.Size = New System.Drawing.Size(99, 18)
        Me.Label_Length.TabIndex = 0
        Me.Label_Length.Text = "_Länge [mm]:"
        Me.Label_Length.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Descr
        '
        Me.Panel_Descr.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Descr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Descr.Controls.Add(Me.TextBox_Descr)
        Me.Panel_Descr.Controls.Add(Me.Label_Descr)
        Me.Panel_Descr.Location = New System.Drawing.Point(10, 85)
        Me.Panel_Descr.Name = "Panel_Descr"
        Me.Panel_Descr.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Descr.TabIndex = 11
        '
        'TextBox_Descr
        '
        Me.TextBox_Descr.BackColor = System.Drawing.Color.White
        Me.TextBox_Descr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Descr.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Descr.MaxLength = 255
        Me.TextBox_Descr.Name = "TextBox_Descr"
        Me.TextBox_Descr.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_Descr.TabIndex = 1
        Me.TextBox_Descr.Text = "10"
        Me.TextBox_Descr.WordWrap = False
        '
        'Label_Descr
        '
        Me.Label_Descr.BackColor = System.Drawing.Color.Transparent
        Me.Label_Descr.ForeColor = System.Drawing.Color.Black
        Me.Label_Descr.Location = New System.Drawing.Point(5, 2)
        Me.Label_Descr.Name = "Label_Descr"
        Me.Label_Descr.Size = New System.Drawing.Size(99, 18)
        Me.Label_Descr.TabIndex = 0
        Me.Label_Descr.Text = "_Benennung:"
        Me.Label_Descr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_ZNr
        '
        Me.Panel_ZNr.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_ZNr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_ZNr.Controls.Add(Me.TextBox_ZNr)
        Me.Panel_ZNr.Controls.Add(Me.Label_ZNr)
        Me.Panel_ZNr.Location = New System.Drawing.Point(10, 60)
        Me.Panel_ZNr.Name = "Panel_ZNr"
        Me.Panel_ZNr.Size = New System.Drawing.Size(305, 22)
        Me.Panel_ZNr.TabIndex = 10
        '
        'TextBox_ZNr
        '
        Me.TextBox_ZNr.BackColor = System.Drawing.Color.White
        Me.TextBox_ZNr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ZNr.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_ZNr.MaxLength = 255
        Me.TextBox_ZNr.Name = "TextBox_ZNr"
        Me.TextBox_ZNr.Size = New System.Drawing.Size(200, 20)
        Me.TextBox_ZNr.TabIndex = 1
        Me.TextBox_ZNr.Text = "10"
        Me.TextBox_ZNr.WordWrap = False
        '
        'Label_ZNr
        '
        Me.Label_ZNr.BackColor = System.Drawing.Color.Transparent
        Me.Label_ZNr.ForeColor = System.Drawing.Color.Black
        Me.Label_ZNr.Location = New System.Drawing.Point(5, 2)
        Me.Label_ZNr.Name = "Label_ZNr"
        Me.Label_ZNr.Size = New System.Drawing.Size(99, 18)
        Me.Label_ZNr.TabIndex = 0
        Me.Label_ZNr.Text = "_Zeichnungs-Nr.:"
        Me.Label_ZNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Stck
        '
        Me.Panel_Stck.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Stck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Stck.Controls.Add(Me.TextBox_Stck)
        Me.Panel_Stck.Controls.Add(Me.Label_Stck)
        Me.Panel_Stck.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Stck.Name = "Panel_Stck"
        Me.Panel_Stck.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Stck.TabIndex = 9
        '
        'TextBox_Stck
        '
        Me.TextBox_Stck.BackColor = System.Drawing.Color.White
        Me.TextBox_Stck.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Stck.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Stck.MaxLength = 16
        Me.TextBox_Stck.Name = "TextBox_Stck"
        Me.TextBox_Stck.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Stck.TabIndex = 1
        Me.TextBox_Stck.Text = "10"
        Me.TextBox_Stck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Stck.WordWrap = False
        '
        'Label_Stck
        '
        Me.Label_Stck.BackColor = System.Drawing.Color.Transparent
        Me.Label_Stck.ForeColor = System.Drawing.Color.Black
        Me.Label_Stck.Location = New System.Drawing.Point(5, 2)
        Me.Label_Stck.Name = "Label_Stck"
        Me.Label_Stck.Size = New System.Drawing.Size(99, 18)
        Me.Label_Stck.TabIndex = 0
        Me.Label_Stck.Text = "_Stückzahl:"
        Me.Label_Stck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Pos
        '
        Me.Panel_Pos.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Pos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Pos.Controls.Add(Me.TextBox_Pos)
        Me.Panel_Pos.Controls.Add(Me.Label_Pos)
        Me.Panel_Pos.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Pos.Name = "Panel_Pos"
        Me.Panel_Pos.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Pos.TabIndex = 8
        '
        'TextBox_Pos
        '
        Me.TextBox_Pos.BackColor = System.Drawing.Color.White
        Me.TextBox_Pos.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Pos.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Pos.MaxLength = 64
        Me.TextBox_Pos.Name = "TextBox_Pos"
        Me.TextBox_Pos.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Pos.TabIndex = 1
        Me.TextBox_Pos.Text = "10"
        Me.TextBox_Pos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Pos.WordWrap = False
        '
        'Label_Pos
        '
        Me.Label_Pos.BackColor = System.Drawing.Color.Transparent
        Me.Label_Pos.ForeColor = System.Drawing.Color.Black
        Me.Label_Pos.Location = New System.Drawing.Point(5, 2)
        Me.Label_Pos.Name = "Label_Pos"
        Me.Label_Pos.Size = New System.Drawing.Size(99, 18)
        Me.Label_Pos.TabIndex = 0
        Me.Label_Pos.Text = "_Position:"
        Me.Label_Pos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_HAuswahl_Info
        '
        Me.Panel_HAuswahl_Info.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HAuswahl_Info.Controls.Add(Me.Panel_HAuswahl_Info_Bottom)
        Me.Panel_HAuswahl_Info.Controls.Add(Me.Label_AdvancedHead)
        Me.Panel_HAuswahl_Info.Location = New System.Drawing.Point(430, 0)
        Me.Panel_HAuswahl_Info.Name = "Panel_HAuswahl_Info"
        Me.Panel_HAuswahl_Info.Size = New System.Drawing.Size(702, 30)
        Me.Panel_HAuswahl_Info.TabIndex = 27
        '
        'Panel_HAuswahl_Info_Bottom
        '
        Me.Panel_HAuswahl_Info_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Panel_HAuswahl_Info_Bottom.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_HAuswahl_Info_Bottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Panel_HAuswahl_Info_Bottom.Location = New System.Drawing.Point(0, 28)
        Me.Panel_HAuswahl_Info_Bottom.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_HAuswahl_Info_Bottom.Name = "Panel_HAuswahl_Info_Bottom"
        Me.Panel_HAuswahl_Info_Bottom.Size = New System.Drawing.Size(702, 2)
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
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_DeflectionCalc)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Print)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Copy)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Exit)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 730)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(1920, 44)
        Me.Panel_Buttonbar.TabIndex = 20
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
        Me.Button_Print.Location = New System.Drawing.Point(130, 9)
        Me.Button_Print.Name = "Button_Print"
        Me.Button_Print.Size = New System.Drawing.Size(116, 26)
        Me.Button_Print.TabIndex = 16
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
    End Sub

End Class
