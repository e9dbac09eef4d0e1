Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.RadioButtonVA28.Image = My.Resources.Resources.va_upa
        Me.RadioButtonVA28.Location = New System.Drawing.Point(195, 39)
        Me.RadioButtonVA28.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA28.Name = "RadioButtonVA28"
        Me.RadioButtonVA28.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA28.TabIndex = 58
        Me.RadioButtonVA28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA28.UseVisualStyleBackColor = True
        '
        'RadioButtonVA26
        '
        Me.RadioButtonVA26.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA26.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA26.Image = My.Resources.Resources.va_ipn_laser
        Me.RadioButtonVA26.Location = New System.Drawing.Point(39, 117)
        Me.RadioButtonVA26.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA26.Name = "RadioButtonVA26"
        Me.RadioButtonVA26.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA26.TabIndex = 57
        Me.RadioButtonVA26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA26.UseVisualStyleBackColor = True
        '
        'RadioButtonVA22
        '
        Me.RadioButtonVA22.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA22.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA22.Image = My.Resources.Resources.va_ls_ungleich_laser
        Me.RadioButtonVA22.Location = New System.Drawing.Point(195, 78)
        Me.RadioButtonVA22.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA22.Name = "RadioButtonVA22"
        Me.RadioButtonVA22.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA22.TabIndex = 56
        Me.RadioButtonVA22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA22.UseVisualStyleBackColor = True
        '
        'RadioButtonVA32
        '
        Me.RadioButtonVA32.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA32.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA32.Location = New System.Drawing.Point(273, 117)
        Me.RadioButtonVA32.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA32.Name = "RadioButtonVA32"
        Me.RadioButtonVA32.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA32.TabIndex = 50
        Me.RadioButtonVA32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA32.UseVisualStyleBackColor = True
        '
        'RadioButtonVA31
        '
        Me.RadioButtonVA31.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA31.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA31.Image = My.Resources.Resources.va_upfc_laser
        Me.RadioButtonVA31.Location = New System.Drawing.Point(273, 39)
        Me.RadioButtonVA31.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA31.Name = "RadioButtonVA31"
        Me.RadioButtonVA31.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA31.TabIndex = 49
        Me.RadioButtonVA31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA31.UseVisualStyleBackColor = True
        '
        'RadioButtonVA29
        '
        Me.RadioButtonVA29.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA29.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA29.Image = My.Resources.Resources.va_upa_laser
        Me.RadioButtonVA29.Location = New System.Drawing.Point(234, 39)
        Me.RadioButtonVA29.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA29.Name = "RadioButtonVA29"
        Me.RadioButtonVA29.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA29.TabIndex = 48
        Me.RadioButtonVA29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA29.UseVisualStyleBackColor = True
        '
        'RadioButtonVA27
        '
        Me.RadioButtonVA27.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA27.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA27.Image = My.Resources.Resources.va_ipn
        Me.RadioButtonVA27.Location = New System.Drawing.Point(78, 117)
        Me.RadioButtonVA27.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA27.Name = "RadioButtonVA27"
        Me.RadioButtonVA27.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA27.TabIndex = 47
        Me.RadioButtonVA27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA27.UseVisualStyleBackColor = True
        '
        'RadioButtonVA24
        '
        Me.RadioButtonVA24.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA24.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA24.Image = My.Resources.Resources.va_upn_laser
        Me.RadioButtonVA24.Location = New System.Drawing.Point(117, 39)
        Me.RadioButtonVA24.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA24.Name = "RadioButtonVA24"
        Me.RadioButtonVA24.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA24.TabIndex = 46
        Me.RadioButtonVA24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA24.UseVisualStyleBackColor = True
        '
        'RadioButtonVA25
        '
        Me.RadioButtonVA25.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA25.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA25.Image = My.Resources.Resources.va_ipe_laser
        Me.RadioButtonVA25.Location = New System.Drawing.Point(0, 117)
        Me.RadioButtonVA25.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA25.Name = "RadioButtonVA25"
        Me.RadioButtonVA25.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA25.TabIndex = 45
        Me.RadioButtonVA25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA25.UseVisualStyleBackColor = True
        '
        'RadioButtonVA23
        '
        Me.RadioButtonVA23.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA23.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA23.Image = My.Resources.Resources.va_upe_laser
        Me.RadioButtonVA23.Location = New System.Drawing.Point(156, 39)
        Me.RadioButtonVA23.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA23.Name = "RadioButtonVA23"
        Me.RadioButtonVA23.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA23.TabIndex = 44
        Me.RadioButtonVA23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA23.UseVisualStyleBackColor = True
        '
        'RadioButtonVA21
        '
        Me.RadioButtonVA21.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA21.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA21.Image = My.Resources.Resources.va_ls_gleich_laser
        Me.RadioButtonVA21.Location = New System.Drawing.Point(156, 78)
        Me.RadioButtonVA21.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA21.Name = "RadioButtonVA21"
        Me.RadioButtonVA21.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA21.TabIndex = 43
        Me.RadioButtonVA21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA21.UseVisualStyleBackColor = True
        '
        'RadioButtonVA20
        '
        Me.RadioButtonVA20.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA20.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA20.Image = My.Resources.Resources.va_t_laser
        Me.RadioButtonVA20.Location = New System.Drawing.Point(273, 78)
        Me.RadioButtonVA20.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA20.Name = "RadioButtonVA20"
        Me.RadioButtonVA20.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA20.TabIndex = 42
        Me.RadioButtonVA20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA20.UseVisualStyleBackColor = True
        '
        'RadioButtonVA19
        '
        Me.RadioButtonVA19.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA19.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA19.Image = My.Resources.Resources.va_tb_laser
        Me.RadioButtonVA19.Location = New System.Drawing.Point(234, 78)
        Me.RadioButtonVA19.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA19.Name = "RadioButtonVA19"
        Me.RadioButtonVA19.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA19.TabIndex = 41
        Me.RadioButtonVA19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA19.UseVisualStyleBackColor = True
        '
        'RadioButtonVA18
        '
        Me.RadioButtonVA18.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA18.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA18.Image = My.Resources.Resources.va_rohr
        Me.RadioButtonVA18.Location = New System.Drawing.Point(234, 117)
        Me.RadioButtonVA18.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA18.Name = "RadioButtonVA18"
        Me.RadioButtonVA18.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA18.TabIndex = 40
        Me.RadioButtonVA18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA18.UseVisualStyleBackColor = True
        '
        'RadioButtonVA17
        '
        Me.RadioButtonVA17.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA17.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA17.Image = My.Resources.Resources.va_rohr_hs
        Me.RadioButtonVA17.Location = New System.Drawing.Point(195, 117)
        Me.RadioButtonVA17.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA17.Name = "RadioButtonVA17"
        Me.RadioButtonVA17.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA17.TabIndex = 39
        Me.RadioButtonVA17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA17.UseVisualStyleBackColor = True
        '
        'RadioButtonVA16
        '
        Me.RadioButtonVA16.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA16.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA16.Image = My.Resources.Resources.va_ls_ungleich
        Me.RadioButtonVA16.Location = New System.Drawing.Point(117, 78)
        Me.RadioButtonVA16.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA16.Name = "RadioButtonVA16"
        Me.RadioButtonVA16.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA16.TabIndex = 38
        Me.RadioButtonVA16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA16.UseVisualStyleBackColor = True
        '
        'RadioButtonVA15
        '
        Me.RadioButtonVA15.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA15.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA15.Image = My.Resources.Resources.va_ls_gleich
        Me.RadioButtonVA15.Location = New System.Drawing.Point(78, 78)
        Me.RadioButtonVA15.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA15.Name = "RadioButtonVA15"
        Me.RadioButtonVA15.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA15.TabIndex = 37
        Me.RadioButtonVA15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA15.UseVisualStyleBackColor = True
        '
        'RadioButtonVA14
        '
        Me.RadioButtonVA14.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA14.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA14.Image = My.Resources.Resources.va_l_ungleich
        Me.RadioButtonVA14.Location = New System.Drawing.Point(39, 78)
        Me.RadioButtonVA14.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA14.Name = "RadioButtonVA14"
        Me.RadioButtonVA14.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA14.TabIndex = 36
        Me.RadioButtonVA14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA14.UseVisualStyleBackColor = True
        '
        'RadioButtonVA13
        '
        Me.RadioButtonVA13.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA13.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA13.Image = My.Resources.Resources.va_l_gleich
        Me.RadioButtonVA13.Location = New System.Drawing.Point(0, 78)
        Me.RadioButtonVA13.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA13.Name = "RadioButtonVA13"
        Me.RadioButtonVA13.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA13.TabIndex = 35
        Me.RadioButtonVA13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA13.UseVisualStyleBackColor = True
        '
        'RadioButtonVA12
        '
        Me.RadioButtonVA12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA12.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA12.Image = My.Resources.Resources.va_flachrund
        Me.RadioButtonVA12.Location = New System.Drawing.Point(156, 117)
        Me.RadioButtonVA12.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA12.Name = "RadioButtonVA12"
        Me.RadioButtonVA12.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA12.TabIndex = 34
        Me.RadioButtonVA12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA12.UseVisualStyleBackColor = True
        '
        'RadioButtonVA11
        '
        Me.RadioButtonVA11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA11.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA11.Image = My.Resources.Resources.va_halbrund
        Me.RadioButtonVA11.Location = New System.Drawing.Point(117, 117)
        Me.RadioButtonVA11.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA11.Name = "RadioButtonVA11"
        Me.RadioButtonVA11.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA11.TabIndex = 33
        Me.RadioButtonVA11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA11.UseVisualStyleBackColor = True
        '
        'RadioButtonVA10
        '
        Me.RadioButtonVA10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA10.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA10.Image = My.Resources.Resources.va_rechteck_rohr
        Me.RadioButtonVA10.Location = New System.Drawing.Point(39, 39)
        Me.RadioButtonVA10.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA10.Name = "RadioButtonVA10"
        Me.RadioButtonVA10.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA10.TabIndex = 32
        Me.RadioButtonVA10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA10.UseVisualStyleBackColor = True
        '
        'RadioButtonVA9
        '
        Me.RadioButtonVA9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA9.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA9.Image = My.Resources.Resources.va_vkt_rohr
        Me.RadioButtonVA9.Location = New System.Drawing.Point(0, 39)
        Me.RadioButtonVA9.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA9.Name = "RadioButtonVA9"
        Me.RadioButtonVA9.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA9.TabIndex = 31
        Me.RadioButtonVA9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA9.UseVisualStyleBackColor = True
        '
        'RadioButtonVA8
        '
        Me.RadioButtonVA8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA8.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA8.Image = My.Resources.Resources.va_upn
        Me.RadioButtonVA8.Location = New System.Drawing.Point(78, 39)
        Me.RadioButtonVA8.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA8.Name = "RadioButtonVA8"
        Me.RadioButtonVA8.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA8.TabIndex = 30
        Me.RadioButtonVA8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA8.UseVisualStyleBackColor = True
        '
        'RadioButtonVA7
        '
        Me.RadioButtonVA7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA7.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA7.Image = My.Resources.Resources.va_sechskant_b
        Me.RadioButtonVA7.Location = New System.Drawing.Point(234, 0)
        Me.RadioButtonVA7.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA7.Name = "RadioButtonVA7"
        Me.RadioButtonVA7.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA7.TabIndex = 29
        Me.RadioButtonVA7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA7.UseVisualStyleBackColor = True
        '
        'RadioButtonVA6
        '
        Me.RadioButtonVA6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA6.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA6.Image = My.Resources.Resources.va_vierkant_b
        Me.RadioButtonVA6.Location = New System.Drawing.Point(195, 0)
        Me.RadioButtonVA6.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA6.Name = "RadioButtonVA6"
        Me.RadioButtonVA6.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA6.TabIndex = 28
        Me.RadioButtonVA6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA6.UseVisualStyleBackColor = True
        '
        'RadioButtonVA5
        '
        Me.RadioButtonVA5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA5.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA5.Image = My.Resources.Resources.va_vierkant
        Me.RadioButtonVA5.Location = New System.Drawing.Point(156, 0)
        Me.RadioButtonVA5.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA5.Name = "RadioButtonVA5"
        Me.RadioButtonVA5.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA5.TabIndex = 27
        Me.RadioButtonVA5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA5.UseVisualStyleBackColor = True
        '
        'RadioButtonVA4
        '
        Me.RadioButtonVA4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA4.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA4.Image = My.Resources.Resources.va_rund_b
        Me.RadioButtonVA4.Location = New System.Drawing.Point(117, 0)
        Me.RadioButtonVA4.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA4.Name = "RadioButtonVA4"
        Me.RadioButtonVA4.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA4.TabIndex = 26
        Me.RadioButtonVA4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA4.UseVisualStyleBackColor = True
        '
        'RadioButtonVA3
        '
        Me.RadioButtonVA3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA3.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA3.Image = My.Resources.Resources.va_rund
        Me.RadioButtonVA3.Location = New System.Drawing.Point(78, 0)
        Me.RadioButtonVA3.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA3.Name = "RadioButtonVA3"
        Me.RadioButtonVA3.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA3.TabIndex = 25
        Me.RadioButtonVA3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA3.UseVisualStyleBackColor = True
        '
        'RadioButtonVA2
        '
        Me.RadioButtonVA2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA2.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA2.Image = My.Resources.Resources.va_fl_b
        Me.RadioButtonVA2.Location = New System.Drawing.Point(39, 0)
        Me.RadioButtonVA2.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA2.Name = "RadioButtonVA2"
        Me.RadioButtonVA2.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA2.TabIndex = 24
        Me.RadioButtonVA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA2.UseVisualStyleBackColor = True
        '
        'RadioButtonVA1
        '
        Me.RadioButtonVA1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA1.BackColor = System.Drawing.Color.Gainsboro
        Me.RadioButtonVA1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButtonVA1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButtonVA1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButtonVA1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButtonVA1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonVA1.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA1.Image = My.Resources.Resources.va_fl
        Me.RadioButtonVA1.Location = New System.Drawing.Point(0, 0)
        Me.RadioButtonVA1.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA1.Name = "RadioButtonVA1"
        Me.RadioButtonVA1.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA1.TabIndex = 23
        Me.RadioButtonVA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA1.UseVisualStyleBackColor = False
        '
        'Panel_Stahl
        '
        Me.Panel_Stahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_Stahl.Controls.Add(Me.RadioButton40)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton39)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton38)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton37)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton_Standard)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton36)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton35)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton34)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton33)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton32)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton31)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton30)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton29)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton28)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton27)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton26)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton25)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton24)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton23)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton22)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton21)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton20)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton19)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton18)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton17)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton16)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton15)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton14)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton13)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton12)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton11)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton10)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton9)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton8)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton7)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton6)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton5)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton4)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton3)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton2)
        Me.Panel_Stahl.Controls.Add(Me.RadioButton1)
        Me.Panel_Stahl.Location = New System.Drawing.Point(610, 35)
        Me.Panel_Stahl.Name = "Panel_Stahl"
        Me.Panel_Stahl.Size = New System.Drawing.Size(313, 198)
        Me.Panel_Stahl.TabIndex = 24
        '
        'RadioButton40
        '
        Me.RadioButton40.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton40.ForeColor = System.Drawing.Color.Black
        Me.RadioButton40.Image = My.Resources.Resources.st_hohlellipse
        Me.RadioButton40.Location = New System.Drawing.Point(195, 156)
        Me.RadioButton40.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton40.TabIndex = 64
        Me.RadioButton40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'RadioButton39
        '
        Me.RadioButton39.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton39.ForeColor = System.Drawing.Color.Black
        Me.RadioButton39.Image = My.Resources.Resources.st_tps
        Me.RadioButton39.Location = New System.Drawing.Point(234, 39)
        Me.RadioButton39.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton39.TabIndex = 63
        Me.RadioButton39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton38.ForeColor = System.Drawing.Color.Black
        Me.RadioButton38.Image = My.Resources.Resources.st_rechteck_rohr
        Me.RadioButton38.Location = New System.Drawing.Point(39, 156)
        Me.RadioButton38.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton38.TabIndex = 62
        Me.RadioButton38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton37.ForeColor = System.Drawing.Color.Black
        Me.RadioButton37.Image = My.Resources.Resources.st_vkt_rohr
        Me.RadioButton37.Location = New System.Drawing.Point(0, 156)
        Me.RadioButton37.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton37.TabIndex = 61
        Me.RadioButton37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton_Standard
        '
        Me.RadioButton_Standard.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Standard.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.RadioButton_Standard.Checked = True
        Me.RadioButton_Standard.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Standard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Standard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Standard.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Standard.Location = New System.Drawing.Point(264, 137)
        Me.RadioButton_Standard.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Standard.Name = "RadioButton_Standard"
        Me.RadioButton_Standard.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Standard.TabIndex = 60
        Me.RadioButton_Standard.TabStop = True
        Me.RadioButton_Standard.Text = "Standard"
        Me.RadioButton_Standard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Standard.UseVisualStyleBackColor = False
        '
        'RadioButton36
        '
        Me.RadioButton36.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton36.ForeColor = System.Drawing.Color.Black
        Me.RadioButton36.Image = My.Resources.Resources.st_rund_b
        Me.RadioButton36.Location = New System.Drawing.Point(195, 117)
        Me.RadioButton36.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton36.TabIndex = 59
        Me.RadioButton36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton35.ForeColor = System.Drawing.Color.Black
        Me.RadioButton35.Image = My.Resources.Resources.st_sechskant_b
        Me.RadioButton35.Location = New System.Drawing.Point(117, 117)
        Me.RadioButton35.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton35.TabIndex = 58
        Me.RadioButton35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton34.ForeColor = System.Drawing.Color.Black
        Me.RadioButton34.Image = My.Resources.Resources.st_vierkant_b
        Me.RadioButton34.Location = New System.Drawing.Point(39, 117)
        Me.RadioButton34.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton34.TabIndex = 57
        Me.RadioButton34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton33.ForeColor = System.Drawing.Color.Black
        Me.RadioButton33.Image = My.Resources.Resources.st_fl_b
        Me.RadioButton33.Location = New System.Drawing.Point(195, 78)
        Me.RadioButton33.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton33.TabIndex = 56
        Me.RadioButton33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton32.ForeColor = System.Drawing.Color.Black
        Me.RadioButton32.Image = My.Resources.Resources.beton
        Me.RadioButton32.Location = New System.Drawing.Point(273, 156)
        Me.RadioButton32.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton32.TabIndex = 54
        Me.RadioButton32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton31.ForeColor = System.Drawing.Color.Black
        Me.RadioButton31.Image = My.Resources.Resources.rohr_tol
        Me.RadioButton31.Location = New System.Drawing.Point(156, 156)
        Me.RadioButton31.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton31.TabIndex = 53
        Me.RadioButton31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton30.ForeColor = System.Drawing.Color.Black
        Me.RadioButton30.Image = My.Resources.Resources.rohr
        Me.RadioButton30.Location = New System.Drawing.Point(117, 156)
        Me.RadioButton30.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton30.TabIndex = 52
        Me.RadioButton30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton29.ForeColor = System.Drawing.Color.Black
        Me.RadioButton29.Image = My.Resources.Resources.rohr
        Me.RadioButton29.Location = New System.Drawing.Point(78, 156)
        Me.RadioButton29.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton29.TabIndex = 51
        Me.RadioButton29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton28.ForeColor = System.Drawing.Color.Black
        Me.RadioButton28.Image = My.Resources.Resources.flachrund
        Me.RadioButton28.Location = New System.Drawing.Point(273, 117)
        Me.RadioButton28.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton28.TabIndex = 50
        Me.RadioButton28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton27.ForeColor = System.Drawing.Color.Black
        Me.RadioButton27.Image = My.Resources.Resources.halbrund
        Me.RadioButton27.Location = New System.Drawing.Point(234, 117)
        Me.RadioButton27.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton27.TabIndex = 49
        Me.RadioButton27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton26.ForeColor = System.Drawing.Color.Black
        Me.RadioButton26.Image = My.Resources.Resources.rund
        Me.RadioButton26.Location = New System.Drawing.Point(156, 117)
        Me.RadioButton26.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton26.TabIndex = 48
        Me.RadioButton26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton25.ForeColor = System.Drawing.Color.Black
        Me.RadioButton25.Image = My.Resources.Resources.st_sechskant
        Me.RadioButton25.Location = New System.Drawing.Point(78, 117)
        Me.RadioButton25.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton25.TabIndex = 47
        Me.RadioButton25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton24.ForeColor = System.Drawing.Color.Black
        Me.RadioButton24.Image = My.Resources.Resources.st_band
        Me.RadioButton24.Location = New System.Drawing.Point(273, 78)
        Me.RadioButton24.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton24.TabIndex = 46
        Me.RadioButton24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton23.ForeColor = System.Drawing.Color.Black
        Me.RadioButton23.Image = My.Resources.Resources.st_vierkant
        Me.RadioButton23.Location = New System.Drawing.Point(0, 117)
        Me.RadioButton23.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton23.TabIndex = 45
        Me.RadioButton23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton22.ForeColor = System.Drawing.Color.Black
        Me.RadioButton22.Image = My.Resources.Resources.st_bfl
        Me.RadioButton22.Location = New System.Drawing.Point(234, 78)
        Me.RadioButton22.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton22.TabIndex = 44
        Me.RadioButton22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton21.ForeColor = System.Drawing.Color.Black
        Me.RadioButton21.Image = My.Resources.Resources.st_fl
        Me.RadioButton21.Location = New System.Drawing.Point(156, 78)
        Me.RadioButton21.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton21.TabIndex = 43
        Me.RadioButton21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton20.ForeColor = System.Drawing.Color.Black
        Me.RadioButton20.Image = My.Resources.Resources.st_ls_ungleich
        Me.RadioButton20.Location = New System.Drawing.Point(117, 78)
        Me.RadioButton20.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton20.TabIndex = 42
        Me.RadioButton20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton19.ForeColor = System.Drawing.Color.Black
        Me.RadioButton19.Image = My.Resources.Resources.st_ls_gleich
        Me.RadioButton19.Location = New System.Drawing.Point(78, 78)
        Me.RadioButton19.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton19.TabIndex = 41
        Me.RadioButton19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton18.ForeColor = System.Drawing.Color.Black
        Me.RadioButton18.Image = My.Resources.Resources.st_l_ungleich
        Me.RadioButton18.Location = New System.Drawing.Point(39, 78)
        Me.RadioButton18.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton18.TabIndex = 40
        Me.RadioButton18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton17.ForeColor = System.Drawing.Color.Black
        Me.RadioButton17.Image = My.Resources.Resources.st_l_gleich
        Me.RadioButton17.Location = New System.Drawing.Point(0, 78)
        Me.RadioButton17.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton17.TabIndex = 39
        Me.RadioButton17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton16.ForeColor = System.Drawing.Color.Black
        Me.RadioButton16.Image = My.Resources.Resources.kranschiene
        Me.RadioButton16.Location = New System.Drawing.Point(234, 156)
        Me.RadioButton16.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton16.TabIndex = 38
        Me.RadioButton16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton15.ForeColor = System.Drawing.Color.Black
        Me.RadioButton15.Image = My.Resources.Resources.st_z
        Me.RadioButton15.Location = New System.Drawing.Point(273, 39)
        Me.RadioButton15.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton15.TabIndex = 37
        Me.RadioButton15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton14.Image = My.Resources.Resources.st_t
        Me.RadioButton14.Location = New System.Drawing.Point(195, 39)
        Me.RadioButton14.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton14.TabIndex = 36
        Me.RadioButton14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton13.ForeColor = System.Drawing.Color.Black
        Me.RadioButton13.Image = My.Resources.Resources.st_ipe
        Me.RadioButton13.Location = New System.Drawing.Point(156, 39)
        Me.RadioButton13.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton13.TabIndex = 35
        Me.RadioButton13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton12.ForeColor = System.Drawing.Color.Black
        Me.RadioButton12.Image = My.Resources.Resources.st_ipbv_hem
        Me.RadioButton12.Location = New System.Drawing.Point(117, 39)
        Me.RadioButton12.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton12.TabIndex = 34
        Me.RadioButton12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton11.Image = My.Resources.Resources.st_ipbi_hea
        Me.RadioButton11.Location = New System.Drawing.Point(78, 39)
        Me.RadioButton11.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton11.TabIndex = 33
        Me.RadioButton11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton10.Image = My.Resources.Resources.st_ipb_heb
        Me.RadioButton10.Location = New System.Drawing.Point(39, 39)
        Me.RadioButton10.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton10.TabIndex = 32
        Me.RadioButton10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Image = My.Resources.Resources.st_ipn
        Me.RadioButton9.Location = New System.Drawing.Point(0, 39)
        Me.RadioButton9.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton9.TabIndex = 31
        Me.RadioButton9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton8.Image = My.Resources.Resources.st_upe
        Me.RadioButton8.Location = New System.Drawing.Point(273, 0)
        Me.RadioButton8.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton8.TabIndex = 30
        Me.RadioButton8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton7.ForeColor = System.Drawing.Color.Black
        Me.RadioButton7.Image = My.Resources.Resources.st_upn
        Me.RadioButton7.Location = New System.Drawing.Point(234, 0)
        Me.RadioButton7.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton7.TabIndex = 29
        Me.RadioButton7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton6.Image = My.Resources.Resources.hprohr_kalt
        Me.RadioButton6.Location = New System.Drawing.Point(195, 0)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton6.TabIndex = 28
        Me.RadioButton6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton5.Image = My.Resources.Resources.hpr_kalt
        Me.RadioButton5.Location = New System.Drawing.Point(156, 0)
        Me.RadioButton5.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton5.TabIndex = 27
        Me.RadioButton5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Image = My.Resources.Resources.hpq_kalt
        Me.RadioButton4.Location = New System.Drawing.Point(117, 0)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton4.TabIndex = 26
        Me.RadioButton4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Image = My.Resources.Resources.hprohr_warm
        Me.RadioButton3.Location = New System.Drawing.Point(78, 0)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton3.TabIndex = 25
        Me.RadioButton3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Image = My.Resources.Resources.hpr_warm
        Me.RadioButton2.Location = New System.Drawing.Point(39, 0)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton2.TabIndex = 24
        Me.RadioButton2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton1.BackColor = System.Drawing.Color.Gainsboro
        Me.RadioButton1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Image = My.Resources.Resources.hpq_warm
        Me.RadioButton1.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton1.TabIndex = 23
        Me.RadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'Panel_Gehrung
        '
        Me.Panel_Gehrung.Controls.Add(Me.Panel_CuttingLoss_Beta)
        Me.Panel_Gehrung.Controls.Add(Me.Panel_CuttingLoss_Alpha)
        Me.Panel_Gehrung.Controls.Add(Me.Panel_MiterCut)
        Me.Panel_Gehrung.Controls.Add(Me.Panel_MiterCut_Info)
        Me.Panel_Gehrung.Controls.Add(Me.Panel_Beta)
        Me.Panel_Gehrung.Controls.Add(Me.Panel_Alpha)
        Me.Panel_Gehrung.Location = New System.Drawing.Point(0, 310)
        Me.Panel_Gehrung.Name = "Panel_Gehrung"
        Me.Panel_Gehrung.Size = New System.Drawing.Size(420, 208)
        Me.Panel_Gehrung.TabIndex = 28
        '
        'Panel_CuttingLoss_Beta
        '
        Me.Panel_CuttingLoss_Beta.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_CuttingLoss_Beta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_CuttingLoss_Beta.Controls.Add(Me.Label_ECuttingLoss_Beta)
        Me.Panel_CuttingLoss_Beta.Controls.Add(Me.ULabel_CuttingLoss_Beta)
        Me.Panel_CuttingLoss_Beta.Controls.Add(Me.Label_CuttingLoss_Beta)
        Me.Panel_CuttingLoss_Beta.Location = New System.Drawing.Point(212, 183)
        Me.Panel_CuttingLoss_Beta.Name = "Panel_CuttingLoss_Beta"
        Me.Panel_CuttingLoss_Beta.Size = New System.Drawing.Size(198, 22)
        Me.Panel_CuttingLoss_Beta.TabIndex = 37
        '
        'Label_ECuttingLoss_Beta
        '
        Me.Label_ECuttingLoss_Beta.BackColor = System.Drawing.Color.Transparent
        Me.Label_ECuttingLoss_Beta.ForeColor = System.Drawing.Color.Black
        Me.Label_ECuttingLoss_Beta.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_ECuttingLoss_Beta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_ECuttingLoss_Beta.Location = New System.Drawing.Point(102, 0)
        Me.Label_ECuttingLoss_Beta.Name = "Label_ECuttingLoss_Beta"
        Me.Label_ECuttingLoss_Beta.Size = New System.Drawing.Size(72, 22)
        Me.Label_ECuttingLoss_Beta.TabIndex = 56
        Me.Label_ECuttingLoss_Beta.Text = "0.000"
        Me.Label_ECuttingLoss_Beta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_CuttingLoss_Beta
        '
        Me.ULabel_CuttingLoss_Beta.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_CuttingLoss_Beta.ForeColor = System.Drawing.Color.Black
        Me.ULabel_CuttingLoss_Beta.Location = New System.Drawing.Point(174, 2)
        Me.ULabel_CuttingLoss_Beta.Name = "ULabel_CuttingLoss_Beta"
        Me.ULabel_CuttingLoss_Beta.Size = New System.Drawing.Size(24, 18)
        Me.ULabel_CuttingLoss_Beta.TabIndex = 3
        Me.ULabel_CuttingLoss_Beta.Text = "mm"
        Me.ULabel_CuttingLoss_Beta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_CuttingLoss_Beta
        '
        Me.Label_CuttingLoss_Beta.BackColor = System.Drawing.Color.Transparent
        Me.Label_CuttingLoss_Beta.ForeColor = System.Drawing.Color.Black
        Me.Label_CuttingLoss_Beta.Location = New System.Drawing.Point(5, 2)
        Me.Label_CuttingLoss_Beta.Name = "Label_CuttingLoss_Beta"
        Me.Label_CuttingLoss_Beta.Size = New System.Drawing.Size(99, 18)
        Me.Label_CuttingLoss_Beta.TabIndex = 0
        Me.Label_CuttingLoss_Beta.Text = "_Schnittverlust (β):"
        Me.Label_CuttingLoss_Beta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_CuttingLoss_Alpha
        '
        Me.Panel_CuttingLoss_Alpha.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_CuttingLoss_Alpha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_CuttingLoss_Alpha.Controls.Add(Me.Label_ECuttingLoss_Alpha)
        Me.Panel_CuttingLoss_Alpha.Controls.Add(Me.ULabel_CuttingLoss_Alpha)
        Me.Panel_CuttingLoss_Alpha.Controls.Add(Me.Label_CuttingLoss_Alpha)
        Me.Panel_CuttingLoss_Alpha.Location = New System.Drawing.Point(212, 158)
        Me.Panel_CuttingLoss_Alpha.Name = "Panel_CuttingLoss_Alpha"
        Me.Panel_CuttingLoss_Alpha.Size = New System.Drawing.Size(198, 22)
        Me.Panel_CuttingLoss_Alpha.TabIndex = 36
        '
        'Label_ECuttingLoss_Alpha
        '
        Me.Label_ECuttingLoss_Alpha.BackColor = System.Drawing.Color.Transparent
        Me.Label_ECuttingLoss_Alpha.ForeColor = System.Drawing.Color.Black
        Me.Label_ECuttingLoss_Alpha.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_ECuttingLoss_Alpha.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_ECuttingLoss_Alpha.Location = New System.Drawing.Point(102, 0)
        Me.Label_ECuttingLoss_Alpha.Name = "Label_ECuttingLoss_Alpha"
        Me.Label_ECuttingLoss_Alpha.Size = New System.Drawing.Size(72, 22)
        Me.Label_ECuttingLoss_Alpha.TabIndex = 55
        Me.Label_ECuttingLoss_Alpha.Text = "0.000"
        Me.Label_ECuttingLoss_Alpha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_CuttingLoss_Alpha
        '
        Me.ULabel_CuttingLoss_Alpha.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_CuttingLoss_Alpha.ForeColor = System.Drawing.Color.Black
        Me.ULabel_CuttingLoss_Alpha.Location = New System.Drawing.Point(174, 2)
        Me.ULabel_CuttingLoss_Alpha.Name = "ULabel_CuttingLoss_Alpha"
        Me.ULabel_CuttingLoss_Alpha.Size = New System.Drawing.Size(24, 18)
        Me.ULabel_CuttingLoss_Alpha.TabIndex = 3
        Me.ULabel_CuttingLoss_Alpha.Text = "mm"
        Me.ULabel_CuttingLoss_Alpha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_CuttingLoss_Alpha
        '
        Me.Label_CuttingLoss_Alpha.BackColor = System.Drawing.Color.Transparent
        Me.Label_CuttingLoss_Alpha.ForeColor = System.Drawing.Color.Black
        Me.Label_CuttingLoss_Alpha.Location = New System.Drawing.Point(5, 2)
        Me.Label_CuttingLoss_Alpha.Name = "Label_CuttingLoss_Alpha"
        Me.Label_CuttingLoss_Alpha.Size = New System.Drawing.Size(99, 18)
        Me.Label_CuttingLoss_Alpha.TabIndex = 0
        Me.Label_CuttingLoss_Alpha.Text = "_Schnittverlust (α):"
        Me.Label_CuttingLoss_Alpha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_MiterCut
        '
        Me.Panel_MiterCut.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    End Sub

End Class
