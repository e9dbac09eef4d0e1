Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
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
        'Panel_Brass
        '
        Me.Panel_Brass.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass18)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass17)
        Me.Panel_Brass.Controls.Add(Me.RadioButton_Standard_Brass)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass16)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass15)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass14)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass13)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass12)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass11)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass10)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass9)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass8)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass7)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass6)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass5)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass4)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass3)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass2)
        Me.Panel_Brass.Controls.Add(Me.RadioButtonBrass1)
        Me.Panel_Brass.Location = New System.Drawing.Point(1200, 250)
        Me.Panel_Brass.Name = "Panel_Brass"
        Me.Panel_Brass.Size = New System.Drawing.Size(313, 198)
        Me.Panel_Brass.TabIndex = 66
        '
        'RadioButtonBrass18
        '
        Me.RadioButtonBrass18.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass18.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass18.Image = My.Resources.Resources.red_brass_rohr
        Me.RadioButtonBrass18.Location = New System.Drawing.Point(39, 78)
        Me.RadioButtonBrass18.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass18.Name = "RadioButtonBrass18"
        Me.RadioButtonBrass18.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass18.TabIndex = 62
        Me.RadioButtonBrass18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass18.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass17
        '
        Me.RadioButtonBrass17.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass17.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass17.Image = My.Resources.Resources.red_brass_rund
        Me.RadioButtonBrass17.Location = New System.Drawing.Point(0, 78)
        Me.RadioButtonBrass17.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass17.Name = "RadioButtonBrass17"
        Me.RadioButtonBrass17.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass17.TabIndex = 61
        Me.RadioButtonBrass17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass17.UseVisualStyleBackColor = True
        '
        'RadioButton_Standard_Brass
        '
        Me.RadioButton_Standard_Brass.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Standard_Brass.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.RadioButton_Standard_Brass.Checked = True
        Me.RadioButton_Standard_Brass.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_Brass.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Standard_Brass.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Standard_Brass.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_Brass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Standard_Brass.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Standard_Brass.Location = New System.Drawing.Point(148, 156)
        Me.RadioButton_Standard_Brass.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Standard_Brass.Name = "RadioButton_Standard_Brass"
        Me.RadioButton_Standard_Brass.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Standard_Brass.TabIndex = 60
        Me.RadioButton_Standard_Brass.TabStop = True
        Me.RadioButton_Standard_Brass.Text = "Standard"
        Me.RadioButton_Standard_Brass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Standard_Brass.UseVisualStyleBackColor = False
        '
        'RadioButtonBrass16
        '
        Me.RadioButtonBrass16.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass16.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass16.Image = My.Resources.Resources.titan_rund
        Me.RadioButtonBrass16.Location = New System.Drawing.Point(273, 39)
        Me.RadioButtonBrass16.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass16.Name = "RadioButtonBrass16"
        Me.RadioButtonBrass16.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass16.TabIndex = 38
        Me.RadioButtonBrass16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass16.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass15
        '
        Me.RadioButtonBrass15.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass15.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass15.Image = My.Resources.Resources.copper_rohr
        Me.RadioButtonBrass15.Location = New System.Drawing.Point(234, 39)
        Me.RadioButtonBrass15.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass15.Name = "RadioButtonBrass15"
        Me.RadioButtonBrass15.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass15.TabIndex = 37
        Me.RadioButtonBrass15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass15.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass14
        '
        Me.RadioButtonBrass14.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass14.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass14.Image = My.Resources.Resources.copper_rund
        Me.RadioButtonBrass14.Location = New System.Drawing.Point(195, 39)
        Me.RadioButtonBrass14.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass14.Name = "RadioButtonBrass14"
        Me.RadioButtonBrass14.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass14.TabIndex = 36
        Me.RadioButtonBrass14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass14.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass13
        '
        Me.RadioButtonBrass13.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass13.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass13.Image = My.Resources.Resources.copper_vierkant
        Me.RadioButtonBrass13.Location = New System.Drawing.Point(156, 39)
        Me.RadioButtonBrass13.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass13.Name = "RadioButtonBrass13"
        Me.RadioButtonBrass13.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass13.TabIndex = 35
        Me.RadioButtonBrass13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass13.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass12
        '
        Me.RadioButtonBrass12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass12.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass12.Image = My.Resources.Resources.copper_fl
        Me.RadioButtonBrass12.Location = New System.Drawing.Point(117, 39)
        Me.RadioButtonBrass12.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass12.Name = "RadioButtonBrass12"
        Me.RadioButtonBrass12.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass12.TabIndex = 34
        Me.RadioButtonBrass12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass12.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass11
        '
        Me.RadioButtonBrass11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass11.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass11.Image = My.Resources.Resources.brass_t
        Me.RadioButtonBrass11.Location = New System.Drawing.Point(78, 39)
        Me.RadioButtonBrass11.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass11.Name = "RadioButtonBrass11"
        Me.RadioButtonBrass11.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass11.TabIndex = 33
        Me.RadioButtonBrass11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass11.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass10
        '
        Me.RadioButtonBrass10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass10.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass10.Image = My.Resources.Resources.brass_ls_ungleich
        Me.RadioButtonBrass10.Location = New System.Drawing.Point(39, 39)
        Me.RadioButtonBrass10.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass10.Name = "RadioButtonBrass10"
        Me.RadioButtonBrass10.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass10.TabIndex = 32
        Me.RadioButtonBrass10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass10.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass9
        '
        Me.RadioButtonBrass9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass9.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass9.Image = My.Resources.Resources.brass_ls_gleich
        Me.RadioButtonBrass9.Location = New System.Drawing.Point(0, 39)
        Me.RadioButtonBrass9.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass9.Name = "RadioButtonBrass9"
        Me.RadioButtonBrass9.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass9.TabIndex = 31
        Me.RadioButtonBrass9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass9.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass8
        '
        Me.RadioButtonBrass8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass8.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass8.Image = My.Resources.Resources.brass_rechteck_rohr
        Me.RadioButtonBrass8.Location = New System.Drawing.Point(273, 0)
        Me.RadioButtonBrass8.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass8.Name = "RadioButtonBrass8"
        Me.RadioButtonBrass8.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass8.TabIndex = 30
        Me.RadioButtonBrass8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass8.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass7
        '
        Me.RadioButtonBrass7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass7.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass7.Image = My.Resources.Resources.brass_vkt_rohr
        Me.RadioButtonBrass7.Location = New System.Drawing.Point(234, 0)
        Me.RadioButtonBrass7.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass7.Name = "RadioButtonBrass7"
        Me.RadioButtonBrass7.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass7.TabIndex = 29
        Me.RadioButtonBrass7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass7.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass6
        '
        Me.RadioButtonBrass6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass6.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass6.Image = My.Resources.Resources.brass_u
        Me.RadioButtonBrass6.Location = New System.Drawing.Point(195, 0)
        Me.RadioButtonBrass6.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass6.Name = "RadioButtonBrass6"
        Me.RadioButtonBrass6.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass6.TabIndex = 28
        Me.RadioButtonBrass6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass6.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass5
        '
        Me.RadioButtonBrass5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass5.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass5.Image = My.Resources.Resources.brass_rohr
        Me.RadioButtonBrass5.Location = New System.Drawing.Point(156, 0)
        Me.RadioButtonBrass5.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass5.Name = "RadioButtonBrass5"
        Me.RadioButtonBrass5.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass5.TabIndex = 27
        Me.RadioButtonBrass5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass5.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass4
        '
        Me.RadioButtonBrass4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass4.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass4.Image = My.Resources.Resources.brass_rund
        Me.RadioButtonBrass4.Location = New System.Drawing.Point(117, 0)
        Me.RadioButtonBrass4.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass4.Name = "RadioButtonBrass4"
        Me.RadioButtonBrass4.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass4.TabIndex = 26
        Me.RadioButtonBrass4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass4.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass3
        '
        Me.RadioButtonBrass3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass3.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass3.Image = My.Resources.Resources.brass_sechskant
        Me.RadioButtonBrass3.Location = New System.Drawing.Point(78, 0)
        Me.RadioButtonBrass3.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass3.Name = "RadioButtonBrass3"
        Me.RadioButtonBrass3.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass3.TabIndex = 25
        Me.RadioButtonBrass3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass3.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass2
        '
        Me.RadioButtonBrass2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass2.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass2.Image = My.Resources.Resources.brass_vierkant
        Me.RadioButtonBrass2.Location = New System.Drawing.Point(39, 0)
        Me.RadioButtonBrass2.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass2.Name = "RadioButtonBrass2"
        Me.RadioButtonBrass2.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass2.TabIndex = 24
        Me.RadioButtonBrass2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass2.UseVisualStyleBackColor = True
        '
        'RadioButtonBrass1
        '
        Me.RadioButtonBrass1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonBrass1.BackColor = System.Drawing.Color.Gainsboro
        Me.RadioButtonBrass1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButtonBrass1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButtonBrass1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButtonBrass1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButtonBrass1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonBrass1.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonBrass1.Image = My.Resources.Resources.brass_fl
        Me.RadioButtonBrass1.Location = New System.Drawing.Point(0, 0)
        Me.RadioButtonBrass1.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonBrass1.Name = "RadioButtonBrass1"
        Me.RadioButtonBrass1.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonBrass1.TabIndex = 23
        Me.RadioButtonBrass1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonBrass1.UseVisualStyleBackColor = False
        '
        'Panel_Alu
        '
        Me.Panel_Alu.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_Alu.Controls.Add(Me.RadioButton_Standard_Alu)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu30)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu28)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu26)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu22)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu32)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu31)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu29)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu27)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu24)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu25)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu23)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu21)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu20)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu19)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu18)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu17)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu16)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu15)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu14)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu13)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu12)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu11)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu10)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu9)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu8)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu7)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu6)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu5)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu4)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu3)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu2)
        Me.Panel_Alu.Controls.Add(Me.RadioButtonAlu1)
        Me.Panel_Alu.Location = New System.Drawing.Point(1550, 250)
        Me.Panel_Alu.Name = "Panel_Alu"
        Me.Panel_Alu.Size = New System.Drawing.Size(313, 198)
        Me.Panel_Alu.TabIndex = 63
        '
        'RadioButton_Standard_Alu
        '
        Me.RadioButton_Standard_Alu.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Standard_Alu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.RadioButton_Standard_Alu.Checked = True
        Me.RadioButton_Standard_Alu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_Alu.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Standard_Alu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Standard_Alu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_Alu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Standard_Alu.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Standard_Alu.Location = New System.Drawing.Point(148, 156)
        Me.RadioButton_Standard_Alu.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Standard_Alu.Name = "RadioButton_Standard_Alu"
        Me.RadioButton_Standard_Alu.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Standard_Alu.TabIndex = 60
        Me.RadioButton_Standard_Alu.TabStop = True
        Me.RadioButton_Standard_Alu.Text = "Standard"
        Me.RadioButton_Standard_Alu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Standard_Alu.UseVisualStyleBackColor = False
        '
        'RadioButtonAlu30
        '
        Me.RadioButtonAlu30.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu30.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu30.Location = New System.Drawing.Point(195, 117)
        Me.RadioButtonAlu30.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu30.Name = "RadioButtonAlu30"
        Me.RadioButtonAlu30.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu30.TabIndex = 59
        Me.RadioButtonAlu30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu30.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu28
        '
        Me.RadioButtonAlu28.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu28.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu28.Location = New System.Drawing.Point(117, 117)
        Me.RadioButtonAlu28.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu28.Name = "RadioButtonAlu28"
        Me.RadioButtonAlu28.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu28.TabIndex = 58
        Me.RadioButtonAlu28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu28.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu26
        '
        Me.RadioButtonAlu26.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu26.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu26.Location = New System.Drawing.Point(39, 117)
        Me.RadioButtonAlu26.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu26.Name = "RadioButtonAlu26"
        Me.RadioButtonAlu26.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu26.TabIndex = 57
        Me.RadioButtonAlu26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu26.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu22
        '
        Me.RadioButtonAlu22.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu22.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu22.Location = New System.Drawing.Point(195, 78)
        Me.RadioButtonAlu22.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu22.Name = "RadioButtonAlu22"
        Me.RadioButtonAlu22.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu22.TabIndex = 56
        Me.RadioButtonAlu22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu22.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu32
        '
        Me.RadioButtonAlu32.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu32.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu32.Location = New System.Drawing.Point(273, 117)
        Me.RadioButtonAlu32.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu32.Name = "RadioButtonAlu32"
        Me.RadioButtonAlu32.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu32.TabIndex = 50
        Me.RadioButtonAlu32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu32.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu31
        '
        Me.RadioButtonAlu31.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu31.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu31.Location = New System.Drawing.Point(234, 117)
        Me.RadioButtonAlu31.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu31.Name = "RadioButtonAlu31"
        Me.RadioButtonAlu31.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu31.TabIndex = 49
        Me.RadioButtonAlu31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu31.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu29
        '
        Me.RadioButtonAlu29.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu29.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu29.Location = New System.Drawing.Point(156, 117)
        Me.RadioButtonAlu29.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu29.Name = "RadioButtonAlu29"
        Me.RadioButtonAlu29.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu29.TabIndex = 48
        Me.RadioButtonAlu29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu29.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu27
        '
        Me.RadioButtonAlu27.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu27.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu27.Location = New System.Drawing.Point(78, 117)
        Me.RadioButtonAlu27.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu27.Name = "RadioButtonAlu27"
        Me.RadioButtonAlu27.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu27.TabIndex = 47
        Me.RadioButtonAlu27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu27.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu24
        '
        Me.RadioButtonAlu24.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu24.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu24.Location = New System.Drawing.Point(273, 78)
        Me.RadioButtonAlu24.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu24.Name = "RadioButtonAlu24"
        Me.RadioButtonAlu24.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu24.TabIndex = 46
        Me.RadioButtonAlu24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu24.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu25
        '
        Me.RadioButtonAlu25.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu25.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu25.Location = New System.Drawing.Point(0, 117)
        Me.RadioButtonAlu25.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu25.Name = "RadioButtonAlu25"
        Me.RadioButtonAlu25.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu25.TabIndex = 45
        Me.RadioButtonAlu25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu25.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu23
        '
        Me.RadioButtonAlu23.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu23.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu23.Location = New System.Drawing.Point(234, 78)
        Me.RadioButtonAlu23.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu23.Name = "RadioButtonAlu23"
        Me.RadioButtonAlu23.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu23.TabIndex = 44
        Me.RadioButtonAlu23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu23.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu21
        '
        Me.RadioButtonAlu21.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu21.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu21.Location = New System.Drawing.Point(156, 78)
        Me.RadioButtonAlu21.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu21.Name = "RadioButtonAlu21"
        Me.RadioButtonAlu21.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu21.TabIndex = 43
        Me.RadioButtonAlu21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu21.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu20
        '
        Me.RadioButtonAlu20.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu20.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu20.Location = New System.Drawing.Point(117, 78)
        Me.RadioButtonAlu20.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu20.Name = "RadioButtonAlu20"
        Me.RadioButtonAlu20.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu20.TabIndex = 42
        Me.RadioButtonAlu20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu20.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu19
        '
        Me.RadioButtonAlu19.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu19.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu19.Location = New System.Drawing.Point(78, 78)
        Me.RadioButtonAlu19.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu19.Name = "RadioButtonAlu19"
        Me.RadioButtonAlu19.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu19.TabIndex = 41
        Me.RadioButtonAlu19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu19.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu18
        '
        Me.RadioButtonAlu18.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu18.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu18.Location = New System.Drawing.Point(39, 78)
        Me.RadioButtonAlu18.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu18.Name = "RadioButtonAlu18"
        Me.RadioButtonAlu18.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu18.TabIndex = 40
        Me.RadioButtonAlu18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu18.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu17
        '
        Me.RadioButtonAlu17.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu17.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu17.Location = New System.Drawing.Point(0, 78)
        Me.RadioButtonAlu17.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu17.Name = "RadioButtonAlu17"
        Me.RadioButtonAlu17.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu17.TabIndex = 39
        Me.RadioButtonAlu17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu17.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu16
        '
        Me.RadioButtonAlu16.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu16.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu16.Image = My.Resources.Resources.alu_rohr
        Me.RadioButtonAlu16.Location = New System.Drawing.Point(273, 39)
        Me.RadioButtonAlu16.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu16.Name = "RadioButtonAlu16"
        Me.RadioButtonAlu16.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu16.TabIndex = 38
        Me.RadioButtonAlu16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu16.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu15
        '
        Me.RadioButtonAlu15.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu15.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu15.Image = My.Resources.Resources.alu_z
        Me.RadioButtonAlu15.Location = New System.Drawing.Point(234, 39)
        Me.RadioButtonAlu15.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu15.Name = "RadioButtonAlu15"
        Me.RadioButtonAlu15.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu15.TabIndex = 37
        Me.RadioButtonAlu15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu15.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu14
        '
        Me.RadioButtonAlu14.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu14.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu14.Image = My.Resources.Resources.alu_t
        Me.RadioButtonAlu14.Location = New System.Drawing.Point(195, 39)
        Me.RadioButtonAlu14.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu14.Name = "RadioButtonAlu14"
        Me.RadioButtonAlu14.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu14.TabIndex = 36
        Me.RadioButtonAlu14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu14.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu13
        '
        Me.RadioButtonAlu13.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu13.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu13.Image = My.Resources.Resources.alu_u
        Me.RadioButtonAlu13.Location = New System.Drawing.Point(156, 39)
        Me.RadioButtonAlu13.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu13.Name = "RadioButtonAlu13"
        Me.RadioButtonAlu13.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu13.TabIndex = 35
        Me.RadioButtonAlu13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu13.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu12
        '
        Me.RadioButtonAlu12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu12.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu12.Image = My.Resources.Resources.alu_ls_ungleich
        Me.RadioButtonAlu12.Location = New System.Drawing.Point(117, 39)
        Me.RadioButtonAlu12.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu12.Name = "RadioButtonAlu12"
        Me.RadioButtonAlu12.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu12.TabIndex = 34
        Me.RadioButtonAlu12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu12.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu11
        '
        Me.RadioButtonAlu11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu11.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu11.Image = My.Resources.Resources.alu_ls_gleich
        Me.RadioButtonAlu11.Location = New System.Drawing.Point(78, 39)
        Me.RadioButtonAlu11.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu11.Name = "RadioButtonAlu11"
        Me.RadioButtonAlu11.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu11.TabIndex = 33
        Me.RadioButtonAlu11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu11.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu10
        '
        Me.RadioButtonAlu10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu10.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu10.Image = My.Resources.Resources.alu_rechteck_rohr
        Me.RadioButtonAlu10.Location = New System.Drawing.Point(39, 39)
        Me.RadioButtonAlu10.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu10.Name = "RadioButtonAlu10"
        Me.RadioButtonAlu10.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu10.TabIndex = 32
        Me.RadioButtonAlu10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu10.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu9
        '
        Me.RadioButtonAlu9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu9.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu9.Image = My.Resources.Resources.alu_vkt_rohr
        Me.RadioButtonAlu9.Location = New System.Drawing.Point(0, 39)
        Me.RadioButtonAlu9.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu9.Name = "RadioButtonAlu9"
        Me.RadioButtonAlu9.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu9.TabIndex = 31
        Me.RadioButtonAlu9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu9.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu8
        '
        Me.RadioButtonAlu8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu8.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu8.Image = My.Resources.Resources.alu_rund_b
        Me.RadioButtonAlu8.Location = New System.Drawing.Point(273, 0)
        Me.RadioButtonAlu8.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu8.Name = "RadioButtonAlu8"
        Me.RadioButtonAlu8.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu8.TabIndex = 30
        Me.RadioButtonAlu8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu8.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu7
        '
        Me.RadioButtonAlu7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu7.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu7.Image = My.Resources.Resources.alu_rund
        Me.RadioButtonAlu7.Location = New System.Drawing.Point(234, 0)
        Me.RadioButtonAlu7.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu7.Name = "RadioButtonAlu7"
        Me.RadioButtonAlu7.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu7.TabIndex = 29
        Me.RadioButtonAlu7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu7.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu6
        '
        Me.RadioButtonAlu6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu6.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu6.Image = My.Resources.Resources.alu_sechskant_b
        Me.RadioButtonAlu6.Location = New System.Drawing.Point(195, 0)
        Me.RadioButtonAlu6.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu6.Name = "RadioButtonAlu6"
        Me.RadioButtonAlu6.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu6.TabIndex = 28
        Me.RadioButtonAlu6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu6.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu5
        '
        Me.RadioButtonAlu5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu5.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu5.Image = My.Resources.Resources.alu_sechskant
        Me.RadioButtonAlu5.Location = New System.Drawing.Point(156, 0)
        Me.RadioButtonAlu5.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu5.Name = "RadioButtonAlu5"
        Me.RadioButtonAlu5.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu5.TabIndex = 27
        Me.RadioButtonAlu5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu5.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu4
        '
        Me.RadioButtonAlu4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu4.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu4.Image = My.Resources.Resources.alu_vierkant_b
        Me.RadioButtonAlu4.Location = New System.Drawing.Point(117, 0)
        Me.RadioButtonAlu4.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu4.Name = "RadioButtonAlu4"
        Me.RadioButtonAlu4.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu4.TabIndex = 26
        Me.RadioButtonAlu4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu4.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu3
        '
        Me.RadioButtonAlu3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu3.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu3.Image = My.Resources.Resources.alu_vierkant
        Me.RadioButtonAlu3.Location = New System.Drawing.Point(78, 0)
        Me.RadioButtonAlu3.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu3.Name = "RadioButtonAlu3"
        Me.RadioButtonAlu3.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu3.TabIndex = 25
        Me.RadioButtonAlu3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu3.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu2
        '
        Me.RadioButtonAlu2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu2.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu2.Image = My.Resources.Resources.alu_fl_b
        Me.RadioButtonAlu2.Location = New System.Drawing.Point(39, 0)
        Me.RadioButtonAlu2.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu2.Name = "RadioButtonAlu2"
        Me.RadioButtonAlu2.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu2.TabIndex = 24
        Me.RadioButtonAlu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu2.UseVisualStyleBackColor = True
        '
        'RadioButtonAlu1
        '
        Me.RadioButtonAlu1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonAlu1.BackColor = System.Drawing.Color.Gainsboro
        Me.RadioButtonAlu1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButtonAlu1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButtonAlu1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButtonAlu1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButtonAlu1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonAlu1.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonAlu1.Image = My.Resources.Resources.alu_fl
        Me.RadioButtonAlu1.Location = New System.Drawing.Point(0, 0)
        Me.RadioButtonAlu1.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonAlu1.Name = "RadioButtonAlu1"
        Me.RadioButtonAlu1.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonAlu1.TabIndex = 23
        Me.RadioButtonAlu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonAlu1.UseVisualStyleBackColor = False
        '
        'Panel_Mass_Price
        '
        Me.Panel_Mass_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Mass_Price.Controls.Add(Me.Button_Combo_Unit_EPrice)
        Me.Panel_Mass_Price.Controls.Add(Me.Panel_EPreis)
        Me.Panel_Mass_Price.Controls.Add(Me.ComboBox_Unit_EPrice)
        Me.Panel_Mass_Price.Controls.Add(Me.Panel_EMasse)
        Me.Panel_Mass_Price.Location = New System.Drawing.Point(0, 526)
        Me.Panel_Mass_Price.Name = "Panel_Mass_Price"
        Me.Panel_Mass_Price.Size = New System.Drawing.Size(420, 60)
        Me.Panel_Mass_Price.TabIndex = 65
        '
        'Button_Combo_Unit_EPrice
        '
        Me.Button_Combo_Unit_EPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_EPrice.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_EPrice.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_EPrice.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_EPrice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_EPrice.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_EPrice.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_EPrice.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_EPrice.Location = New System.Drawing.Point(250, 35)
        Me.Button_Combo_Unit_EPrice.Name = "Button_Combo_Unit_EPrice"
        Me.Button_Combo_Unit_EPrice.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_EPrice.TabIndex = 67
        Me.Button_Combo_Unit_EPrice.TabStop = False
        Me.Button_Combo_Unit_EPrice.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_EPrice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_EPrice.UseVisualStyleBackColor = False
        '
        'Panel_EPreis
        '
        Me.Panel_EPreis.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_EPreis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_EPreis.Controls.Add(Me.Label_EPreis)
        Me.Panel_EPreis.Controls.Add(Me.ULabel_EPreis)
        Me.Panel_EPreis.Controls.Add(Me.Label_EPreis_Wert)
        Me.Panel_EPreis.Location = New System.Drawing.Point(10, 35)
    End Sub

End Class
