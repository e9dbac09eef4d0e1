Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        '
        'Panel_EPreis
        '
        Me.Panel_EPreis.Name = "Panel_EPreis"
        Me.Panel_EPreis.Size = New System.Drawing.Size(240, 22)
        Me.Panel_EPreis.TabIndex = 66
        '
        'Label_EPreis
        '
        Me.Label_EPreis.BackColor = System.Drawing.Color.Transparent
        Me.Label_EPreis.ForeColor = System.Drawing.Color.Black
        Me.Label_EPreis.Location = New System.Drawing.Point(5, 2)
        Me.Label_EPreis.Name = "Label_EPreis"
        Me.Label_EPreis.Size = New System.Drawing.Size(99, 18)
        Me.Label_EPreis.TabIndex = 0
        Me.Label_EPreis.Text = "_Einzelpreis:"
        Me.Label_EPreis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_EPreis
        '
        Me.ULabel_EPreis.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_EPreis.ForeColor = System.Drawing.Color.Black
        Me.ULabel_EPreis.Location = New System.Drawing.Point(194, 2)
        Me.ULabel_EPreis.Name = "ULabel_EPreis"
        Me.ULabel_EPreis.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_EPreis.TabIndex = 56
        Me.ULabel_EPreis.Text = "€"
        Me.ULabel_EPreis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_EPreis_Wert
        '
        Me.Label_EPreis_Wert.BackColor = System.Drawing.Color.Transparent
        Me.Label_EPreis_Wert.ForeColor = System.Drawing.Color.Black
        Me.Label_EPreis_Wert.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_EPreis_Wert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_EPreis_Wert.Location = New System.Drawing.Point(102, 0)
        Me.Label_EPreis_Wert.Name = "Label_EPreis_Wert"
        Me.Label_EPreis_Wert.Size = New System.Drawing.Size(92, 22)
        Me.Label_EPreis_Wert.TabIndex = 55
        Me.Label_EPreis_Wert.Text = "0,00"
        Me.Label_EPreis_Wert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Unit_EPrice
        '
        Me.ComboBox_Unit_EPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_EPrice.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_EPrice.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_EPrice.FormattingEnabled = True
        Me.ComboBox_Unit_EPrice.Location = New System.Drawing.Point(105, 35)
        Me.ComboBox_Unit_EPrice.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_EPrice.Name = "ComboBox_Unit_EPrice"
        Me.ComboBox_Unit_EPrice.Size = New System.Drawing.Size(165, 21)
        Me.ComboBox_Unit_EPrice.TabIndex = 65
        '
        'Panel_EMasse
        '
        Me.Panel_EMasse.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_EMasse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_EMasse.Controls.Add(Me.Label_Div_Mass)
        Me.Panel_EMasse.Controls.Add(Me.picCommercial_kg)
        Me.Panel_EMasse.Controls.Add(Me.ULabel_EMasse_HGW)
        Me.Panel_EMasse.Controls.Add(Me.Label_EMasse_kg_HGW)
        Me.Panel_EMasse.Controls.Add(Me.Label_EMasse_kg)
        Me.Panel_EMasse.Controls.Add(Me.ULabel_EMasse)
        Me.Panel_EMasse.Controls.Add(Me.Label_EMasse)
        Me.Panel_EMasse.Location = New System.Drawing.Point(10, 10)
        Me.Panel_EMasse.Name = "Panel_EMasse"
        Me.Panel_EMasse.Size = New System.Drawing.Size(400, 22)
        Me.Panel_EMasse.TabIndex = 33
        '
        'Label_Div_Mass
        '
        Me.Label_Div_Mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Label_Div_Mass.Location = New System.Drawing.Point(239, 0)
        Me.Label_Div_Mass.Name = "Label_Div_Mass"
        Me.Label_Div_Mass.Size = New System.Drawing.Size(1, 22)
        Me.Label_Div_Mass.TabIndex = 59
        '
        'picCommercial_kg
        '
        Me.picCommercial_kg.BackColor = System.Drawing.Color.Transparent
        Me.picCommercial_kg.Image = My.Resources.Resources.commercial_kg_16
        Me.picCommercial_kg.Location = New System.Drawing.Point(246, 3)
        Me.picCommercial_kg.Name = "picCommercial_kg"
        Me.picCommercial_kg.Size = New System.Drawing.Size(16, 16)
        Me.picCommercial_kg.TabIndex = 57
        Me.picCommercial_kg.TabStop = False
        '
        'ULabel_EMasse_HGW
        '
        Me.ULabel_EMasse_HGW.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_EMasse_HGW.ForeColor = System.Drawing.Color.Black
        Me.ULabel_EMasse_HGW.Location = New System.Drawing.Point(358, 2)
        Me.ULabel_EMasse_HGW.Name = "ULabel_EMasse_HGW"
        Me.ULabel_EMasse_HGW.Size = New System.Drawing.Size(39, 18)
        Me.ULabel_EMasse_HGW.TabIndex = 56
        Me.ULabel_EMasse_HGW.Text = "kg"
        Me.ULabel_EMasse_HGW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_EMasse_kg_HGW
        '
        Me.Label_EMasse_kg_HGW.BackColor = System.Drawing.Color.Transparent
        Me.Label_EMasse_kg_HGW.ForeColor = System.Drawing.Color.Black
        Me.Label_EMasse_kg_HGW.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_EMasse_kg_HGW.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_EMasse_kg_HGW.Location = New System.Drawing.Point(265, 0)
        Me.Label_EMasse_kg_HGW.Name = "Label_EMasse_kg_HGW"
        Me.Label_EMasse_kg_HGW.Size = New System.Drawing.Size(92, 22)
        Me.Label_EMasse_kg_HGW.TabIndex = 55
        Me.Label_EMasse_kg_HGW.Text = "0.000"
        Me.Label_EMasse_kg_HGW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_EMasse_kg
        '
        Me.Label_EMasse_kg.BackColor = System.Drawing.Color.Transparent
        Me.Label_EMasse_kg.ForeColor = System.Drawing.Color.Black
        Me.Label_EMasse_kg.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_EMasse_kg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_EMasse_kg.Location = New System.Drawing.Point(102, 0)
        Me.Label_EMasse_kg.Name = "Label_EMasse_kg"
        Me.Label_EMasse_kg.Size = New System.Drawing.Size(92, 22)
        Me.Label_EMasse_kg.TabIndex = 54
        Me.Label_EMasse_kg.Text = "0.000"
        Me.Label_EMasse_kg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_EMasse
        '
        Me.ULabel_EMasse.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_EMasse.ForeColor = System.Drawing.Color.Black
        Me.ULabel_EMasse.Location = New System.Drawing.Point(194, 2)
        Me.ULabel_EMasse.Name = "ULabel_EMasse"
        Me.ULabel_EMasse.Size = New System.Drawing.Size(36, 18)
        Me.ULabel_EMasse.TabIndex = 2
        Me.ULabel_EMasse.Text = "kg"
        Me.ULabel_EMasse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_EMasse
        '
        Me.Label_EMasse.BackColor = System.Drawing.Color.Transparent
        Me.Label_EMasse.ForeColor = System.Drawing.Color.Black
        Me.Label_EMasse.Location = New System.Drawing.Point(5, 2)
        Me.Label_EMasse.Name = "Label_EMasse"
        Me.Label_EMasse.Size = New System.Drawing.Size(99, 18)
        Me.Label_EMasse.TabIndex = 0
        Me.Label_EMasse.Text = "_Einzelmasse:"
        Me.Label_EMasse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(1824, 493)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 45
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Editor
        '
        Me.Panel_Editor.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_Editor.Controls.Add(Me.Button_ShortDesignation)
        Me.Panel_Editor.Controls.Add(Me.Label_TB_Editor)
        Me.Panel_Editor.Controls.Add(Me.Button_Editor)
        Me.Panel_Editor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel_Editor.Location = New System.Drawing.Point(430, 505)
        Me.Panel_Editor.Name = "Panel_Editor"
        Me.Panel_Editor.Size = New System.Drawing.Size(170, 173)
        Me.Panel_Editor.TabIndex = 44
        '
        'Button_ShortDesignation
        '
        Me.Button_ShortDesignation.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ShortDesignation.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShortDesignation.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ShortDesignation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShortDesignation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ShortDesignation.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ShortDesignation.ForeColor = System.Drawing.Color.Black
        Me.Button_ShortDesignation.Image = My.Resources.Resources.short_designation_16
        Me.Button_ShortDesignation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_ShortDesignation.Location = New System.Drawing.Point(10, 62)
        Me.Button_ShortDesignation.Name = "Button_ShortDesignation"
        Me.Button_ShortDesignation.Size = New System.Drawing.Size(150, 26)
        Me.Button_ShortDesignation.TabIndex = 17
        Me.Button_ShortDesignation.TabStop = False
        Me.Button_ShortDesignation.Text = "_Kurzbezeichnung"
        Me.Button_ShortDesignation.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ShortDesignation.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ShortDesignation.UseVisualStyleBackColor = False
        '
        'Label_TB_Editor
        '
        Me.Label_TB_Editor.BackColor = System.Drawing.Color.White
        Me.Label_TB_Editor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_TB_Editor.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Editor.ForeColor = System.Drawing.Color.DimGray
        Me.Label_TB_Editor.Location = New System.Drawing.Point(0, 0)
        Me.Label_TB_Editor.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Editor.Name = "Label_TB_Editor"
        Me.Label_TB_Editor.Size = New System.Drawing.Size(170, 24)
        Me.Label_TB_Editor.TabIndex = 16
        Me.Label_TB_Editor.Text = "_Eigenschaften"
        Me.Label_TB_Editor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Editor
        '
        Me.Button_Editor.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Editor.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Editor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Editor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Editor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Editor.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Editor.ForeColor = System.Drawing.Color.Black
        Me.Button_Editor.Image = My.Resources.Resources.prop_steel_16
        Me.Button_Editor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Editor.Location = New System.Drawing.Point(10, 30)
        Me.Button_Editor.Name = "Button_Editor"
        Me.Button_Editor.Size = New System.Drawing.Size(150, 26)
        Me.Button_Editor.TabIndex = 12
        Me.Button_Editor.TabStop = False
        Me.Button_Editor.Text = "_Einstellungen"
        Me.Button_Editor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Editor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Editor.UseVisualStyleBackColor = False
        '
        'DataGridView_Properties
        '
        Me.DataGridView_Properties.AllowUserToAddRows = False
        Me.DataGridView_Properties.AllowUserToDeleteRows = False
        Me.DataGridView_Properties.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Properties.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_Properties.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.DataGridView_Properties.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Properties.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Properties.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_Properties.ColumnHeadersHeight = 24
        Me.DataGridView_Properties.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Properties.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_Properties.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Properties.EnableHeadersVisualStyles = False
        Me.DataGridView_Properties.GridColor = System.Drawing.Color.White
        Me.DataGridView_Properties.Location = New System.Drawing.Point(1249, 338)
        Me.DataGridView_Properties.MultiSelect = False
        Me.DataGridView_Properties.Name = "DataGridView_Properties"
        Me.DataGridView_Properties.ReadOnly = True
        Me.DataGridView_Properties.RowHeadersVisible = False
        Me.DataGridView_Properties.RowTemplate.Height = 17
        Me.DataGridView_Properties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Properties.ShowCellErrors = False
        Me.DataGridView_Properties.ShowCellToolTips = False
        Me.DataGridView_Properties.ShowEditingIcon = False
        Me.DataGridView_Properties.ShowRowErrors = False
        Me.DataGridView_Properties.Size = New System.Drawing.Size(522, 342)
        Me.DataGridView_Properties.TabIndex = 43
        Me.DataGridView_Properties.TabStop = False
        '
        'Panel_TB_View
        '
        Me.Panel_TB_View.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_TB_View.Controls.Add(Me.Label_TB_View)
        Me.Panel_TB_View.Controls.Add(Me.Button_ShowTechnicalValues)
        Me.Panel_TB_View.Controls.Add(Me.Button_ShowProperties)
        Me.Panel_TB_View.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel_TB_View.Location = New System.Drawing.Point(430, 391)
        Me.Panel_TB_View.Name = "Panel_TB_View"
        Me.Panel_TB_View.Size = New System.Drawing.Size(170, 102)
        Me.Panel_TB_View.TabIndex = 41
        '
        'Label_TB_View
        '
        Me.Label_TB_View.BackColor = System.Drawing.Color.White
        Me.Label_TB_View.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_TB_View.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_View.ForeColor = System.Drawing.Color.DimGray
        Me.Label_TB_View.Location = New System.Drawing.Point(0, 0)
        Me.Label_TB_View.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_View.Name = "Label_TB_View"
        Me.Label_TB_View.Size = New System.Drawing.Size(170, 24)
        Me.Label_TB_View.TabIndex = 16
        Me.Label_TB_View.Text = "_Ansicht"
        Me.Label_TB_View.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_ShowTechnicalValues
        '
        Me.Button_ShowTechnicalValues.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ShowTechnicalValues.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShowTechnicalValues.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ShowTechnicalValues.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShowTechnicalValues.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ShowTechnicalValues.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ShowTechnicalValues.ForeColor = System.Drawing.Color.Black
        Me.Button_ShowTechnicalValues.Image = My.Resources.Resources.table_16
        Me.Button_ShowTechnicalValues.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_ShowTechnicalValues.Location = New System.Drawing.Point(10, 62)
        Me.Button_ShowTechnicalValues.Name = "Button_ShowTechnicalValues"
        Me.Button_ShowTechnicalValues.Size = New System.Drawing.Size(150, 26)
        Me.Button_ShowTechnicalValues.TabIndex = 13
        Me.Button_ShowTechnicalValues.TabStop = False
        Me.Button_ShowTechnicalValues.Text = "_Techn. Kennwerte"
        Me.Button_ShowTechnicalValues.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ShowTechnicalValues.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ShowTechnicalValues.UseVisualStyleBackColor = False
        '
        'Button_ShowProperties
        '
        Me.Button_ShowProperties.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ShowProperties.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShowProperties.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ShowProperties.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShowProperties.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ShowProperties.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ShowProperties.ForeColor = System.Drawing.Color.Black
        Me.Button_ShowProperties.Image = My.Resources.Resources.settings2_16
        Me.Button_ShowProperties.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_ShowProperties.Location = New System.Drawing.Point(10, 30)
        Me.Button_ShowProperties.Name = "Button_ShowProperties"
        Me.Button_ShowProperties.Size = New System.Drawing.Size(150, 26)
        Me.Button_ShowProperties.TabIndex = 12
        Me.Button_ShowProperties.TabStop = False
        Me.Button_ShowProperties.Text = "_Eigenschaften"
        Me.Button_ShowProperties.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ShowProperties.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ShowProperties.UseVisualStyleBackColor = False
        '
        'Panel_TB_Filter
        '
        Me.Panel_TB_Filter.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_TB_Filter.Controls.Add(Me.Button_SFP_Editor)
        Me.Panel_TB_Filter.Controls.Add(Me.Label_TB_Filter)
        Me.Panel_TB_Filter.Controls.Add(Me.Button_ShowDisabledData)
        Me.Panel_TB_Filter.Controls.Add(Me.Button_ShowFavsOnly)
        Me.Panel_TB_Filter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel_TB_Filter.Location = New System.Drawing.Point(430, 245)
        Me.Panel_TB_Filter.Name = "Panel_TB_Filter"
        Me.Panel_TB_Filter.Size = New System.Drawing.Size(170, 134)
        Me.Panel_TB_Filter.TabIndex = 40
        '
        'Button_SFP_Editor
        '
        Me.Button_SFP_Editor.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_SFP_Editor.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SFP_Editor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SFP_Editor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SFP_Editor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SFP_Editor.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SFP_Editor.ForeColor = System.Drawing.Color.Black
        Me.Button_SFP_Editor.Image = My.Resources.Resources.prop_mat_tab_16
        Me.Button_SFP_Editor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SFP_Editor.Location = New System.Drawing.Point(10, 94)
        Me.Button_SFP_Editor.Name = "Button_SFP_Editor"
        Me.Button_SFP_Editor.Size = New System.Drawing.Size(150, 26)
        Me.Button_SFP_Editor.TabIndex = 17
        Me.Button_SFP_Editor.TabStop = False
        Me.Button_SFP_Editor.Text = "_Zuordnungen"
        Me.Button_SFP_Editor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SFP_Editor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SFP_Editor.UseVisualStyleBackColor = False
        '
        'Label_TB_Filter
        '
        Me.Label_TB_Filter.BackColor = System.Drawing.Color.White
        Me.Label_TB_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_TB_Filter.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Filter.ForeColor = System.Drawing.Color.DimGray
        Me.Label_TB_Filter.Location = New System.Drawing.Point(0, 0)
        Me.Label_TB_Filter.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Filter.Name = "Label_TB_Filter"
        Me.Label_TB_Filter.Size = New System.Drawing.Size(170, 24)
        Me.Label_TB_Filter.TabIndex = 16
        Me.Label_TB_Filter.Text = "_Auswahlfilter"
        Me.Label_TB_Filter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_ShowDisabledData
        '
        Me.Button_ShowDisabledData.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ShowDisabledData.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShowDisabledData.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ShowDisabledData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShowDisabledData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ShowDisabledData.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ShowDisabledData.ForeColor = System.Drawing.Color.Black
        Me.Button_ShowDisabledData.Image = My.Resources.Resources.disable_16
        Me.Button_ShowDisabledData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_ShowDisabledData.Location = New System.Drawing.Point(10, 62)
        Me.Button_ShowDisabledData.Name = "Button_ShowDisabledData"
        Me.Button_ShowDisabledData.Size = New System.Drawing.Size(150, 26)
        Me.Button_ShowDisabledData.TabIndex = 13
        Me.Button_ShowDisabledData.TabStop = False
        Me.Button_ShowDisabledData.Text = "_Inaktive anzeigen"
        Me.Button_ShowDisabledData.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ShowDisabledData.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ShowDisabledData.UseVisualStyleBackColor = False
        '
        'Button_ShowFavsOnly
        '
        Me.Button_ShowFavsOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_ShowFavsOnly.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShowFavsOnly.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ShowFavsOnly.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ShowFavsOnly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ShowFavsOnly.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ShowFavsOnly.ForeColor = System.Drawing.Color.Black
        Me.Button_ShowFavsOnly.Image = My.Resources.Resources.fav_16
        Me.Button_ShowFavsOnly.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_ShowFavsOnly.Location = New System.Drawing.Point(10, 30)
        Me.Button_ShowFavsOnly.Name = "Button_ShowFavsOnly"
        Me.Button_ShowFavsOnly.Size = New System.Drawing.Size(150, 26)
        Me.Button_ShowFavsOnly.TabIndex = 12
        Me.Button_ShowFavsOnly.TabStop = False
        Me.Button_ShowFavsOnly.Text = "_Nur Favoriten"
        Me.Button_ShowFavsOnly.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ShowFavsOnly.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ShowFavsOnly.UseVisualStyleBackColor = False
        '
        'Panel_Choice
        '
        Me.Panel_Choice.Controls.Add(Me.Button_ViewMatInfo)
        Me.Panel_Choice.Controls.Add(Me.Button_SetDisabled)
        Me.Panel_Choice.Controls.Add(Me.Button_SetFav)
        Me.Panel_Choice.Controls.Add(Me.Panel_Mat)
        Me.Panel_Choice.Controls.Add(Me.Panel_Auswahl)
        Me.Panel_Choice.Controls.Add(Me.Panel_AuswahlInfo)
        Me.Panel_Choice.Location = New System.Drawing.Point(610, 245)
        Me.Panel_Choice.Name = "Panel_Choice"
        Me.Panel_Choice.Size = New System.Drawing.Size(522, 92)
        Me.Panel_Choice.TabIndex = 25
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
        Me.Button_ViewMatInfo.Location = New System.Drawing.Point(464, 60)
        Me.Button_ViewMatInfo.Name = "Button_ViewMatInfo"
        Me.Button_ViewMatInfo.Size = New System.Drawing.Size(22, 22)
        Me.Button_ViewMatInfo.TabIndex = 39
        Me.Button_ViewMatInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ViewMatInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ViewMatInfo.UseVisualStyleBackColor = False
        '
        'Button_SetDisabled
        '
        Me.Button_SetDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetDisabled.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetDisabled.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetDisabled.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetDisabled.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetDisabled.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetDisabled.ForeColor = System.Drawing.Color.Black
        Me.Button_SetDisabled.Image = My.Resources.Resources.disableadd_16
        Me.Button_SetDisabled.Location = New System.Drawing.Point(490, 35)
        Me.Button_SetDisabled.Name = "Button_SetDisabled"
        Me.Button_SetDisabled.Size = New System.Drawing.Size(22, 22)
        Me.Button_SetDisabled.TabIndex = 38
        Me.Button_SetDisabled.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetDisabled.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetDisabled.UseVisualStyleBackColor = False
        '
        'Button_SetFav
        '
        Me.Button_SetFav.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetFav.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetFav.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetFav.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetFav.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetFav.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetFav.ForeColor = System.Drawing.Color.Black
        Me.Button_SetFav.Image = My.Resources.Resources.favadd_16
        Me.Button_SetFav.Location = New System.Drawing.Point(464, 35)
        Me.Button_SetFav.Name = "Button_SetFav"
        Me.Button_SetFav.Size = New System.Drawing.Size(22, 22)
        Me.Button_SetFav.TabIndex = 34
        Me.Button_SetFav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetFav.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetFav.UseVisualStyleBackColor = False
        '
        'Panel_Mat
        '
        Me.Panel_Mat.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Mat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Mat.Controls.Add(Me.Button_Combo_Mat)
        Me.Panel_Mat.Controls.Add(Me.Label_MatText)
        Me.Panel_Mat.Controls.Add(Me.Label_Mat)
        Me.Panel_Mat.Controls.Add(Me.ComboBox_Mat)
        Me.Panel_Mat.Location = New System.Drawing.Point(0, 60)
        Me.Panel_Mat.Name = "Panel_Mat"
        Me.Panel_Mat.Size = New System.Drawing.Size(450, 22)
        Me.Panel_Mat.TabIndex = 22
        '
        'Button_Combo_Mat
        '
        Me.Button_Combo_Mat.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Mat.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Mat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Mat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Mat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Mat.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Mat.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Mat.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Mat.Location = New System.Drawing.Point(430, 0)
        Me.Button_Combo_Mat.Name = "Button_Combo_Mat"
        Me.Button_Combo_Mat.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Mat.TabIndex = 53
        Me.Button_Combo_Mat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Mat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Mat.UseVisualStyleBackColor = False
        '
        'Label_MatText
        '
        Me.Label_MatText.AutoEllipsis = True
        Me.Label_MatText.BackColor = System.Drawing.Color.Transparent
        Me.Label_MatText.ForeColor = System.Drawing.Color.Black
        Me.Label_MatText.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_MatText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_MatText.Location = New System.Drawing.Point(128, 0)
        Me.Label_MatText.Name = "Label_MatText"
        Me.Label_MatText.Size = New System.Drawing.Size(304, 22)
        Me.Label_MatText.TabIndex = 52
        Me.Label_MatText.Text = "---"
        Me.Label_MatText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'ComboBox_Mat
        '
        Me.ComboBox_Mat.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox_Mat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Mat.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Mat.FormattingEnabled = True
        Me.ComboBox_Mat.Location = New System.Drawing.Point(130, 0)
        Me.ComboBox_Mat.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Mat.Name = "ComboBox_Mat"
        Me.ComboBox_Mat.Size = New System.Drawing.Size(320, 21)
        Me.ComboBox_Mat.TabIndex = 51
        '
        'Panel_Auswahl
        '
        Me.Panel_Auswahl.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Auswahl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Auswahl.Controls.Add(Me.Button_Combo_Auswahl)
        Me.Panel_Auswahl.Controls.Add(Me.picDisabled)
        Me.Panel_Auswahl.Controls.Add(Me.picFav)
        Me.Panel_Auswahl.Controls.Add(Me.Label_AuswahlText)
        Me.Panel_Auswahl.Controls.Add(Me.Label_Auswahl)
        Me.Panel_Auswahl.Controls.Add(Me.ComboBox_Auswahl)
        Me.Panel_Auswahl.Location = New System.Drawing.Point(0, 35)
        Me.Panel_Auswahl.Name = "Panel_Auswahl"
        Me.Panel_Auswahl.Size = New System.Drawing.Size(450, 22)
        Me.Panel_Auswahl.TabIndex = 21
        '
        'Button_Combo_Auswahl
        '
        Me.Button_Combo_Auswahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Auswahl.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Auswahl.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Auswahl.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Auswahl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Auswahl.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Auswahl.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Auswahl.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Auswahl.Location = New System.Drawing.Point(430, 0)
        Me.Button_Combo_Auswahl.Name = "Button_Combo_Auswahl"
        Me.Button_Combo_Auswahl.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Auswahl.TabIndex = 57
        Me.Button_Combo_Auswahl.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Auswahl.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Auswahl.UseVisualStyleBackColor = False
        '
        'picDisabled
        '
        Me.picDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picDisabled.Image = My.Resources.Resources.disable_16
        Me.picDisabled.Location = New System.Drawing.Point(150, 5)
        Me.picDisabled.Name = "picDisabled"
        Me.picDisabled.Size = New System.Drawing.Size(12, 12)
        Me.picDisabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDisabled.TabIndex = 56
        Me.picDisabled.TabStop = False
        '
        'picFav
        '
        Me.picFav.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picFav.Image = My.Resources.Resources.fav_16
        Me.picFav.Location = New System.Drawing.Point(132, 5)
        Me.picFav.Name = "picFav"
        Me.picFav.Size = New System.Drawing.Size(12, 12)
        Me.picFav.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFav.TabIndex = 55
        Me.picFav.TabStop = False
        '
        'Label_AuswahlText
        '
        Me.Label_AuswahlText.BackColor = System.Drawing.Color.Transparent
        Me.Label_AuswahlText.ForeColor = System.Drawing.Color.Black
        Me.Label_AuswahlText.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_AuswahlText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_AuswahlText.Location = New System.Drawing.Point(128, 0)
        Me.Label_AuswahlText.Name = "Label_AuswahlText"
        Me.Label_AuswahlText.Size = New System.Drawing.Size(304, 22)
        Me.Label_AuswahlText.TabIndex = 52
        Me.Label_AuswahlText.Text = "---"
        Me.Label_AuswahlText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Auswahl
        '
        Me.Label_Auswahl.BackColor = System.Drawing.Color.Transparent
        Me.Label_Auswahl.ForeColor = System.Drawing.Color.Black
        Me.Label_Auswahl.Location = New System.Drawing.Point(5, 2)
        Me.Label_Auswahl.Name = "Label_Auswahl"
        Me.Label_Auswahl.Size = New System.Drawing.Size(123, 18)
        Me.Label_Auswahl.TabIndex = 0
        Me.Label_Auswahl.Text = "_Halbzeug (Abmaße):"
        Me.Label_Auswahl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Auswahl
        '
        Me.ComboBox_Auswahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox_Auswahl.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Auswahl.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Auswahl.FormattingEnabled = True
        Me.ComboBox_Auswahl.Location = New System.Drawing.Point(130, 0)
        Me.ComboBox_Auswahl.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Auswahl.Name = "ComboBox_Auswahl"
        Me.ComboBox_Auswahl.Size = New System.Drawing.Size(320, 21)
        Me.ComboBox_Auswahl.TabIndex = 51
        '
        'Panel_AuswahlInfo
        '
        Me.Panel_AuswahlInfo.BackColor = System.Drawing.Color.Transparent
        Me.Panel_AuswahlInfo.Controls.Add(Me.Label_AuswahlInfo_Bottom)
        Me.Panel_AuswahlInfo.Controls.Add(Me.Label_AdvancedInfo)
        Me.Panel_AuswahlInfo.Location = New System.Drawing.Point(0, 0)
        Me.Panel_AuswahlInfo.Name = "Panel_AuswahlInfo"
        Me.Panel_AuswahlInfo.Size = New System.Drawing.Size(522, 25)
        Me.Panel_AuswahlInfo.TabIndex = 0
        '
        'Label_AuswahlInfo_Bottom
        '
        Me.Label_AuswahlInfo_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_AuswahlInfo_Bottom.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AuswahlInfo_Bottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_AuswahlInfo_Bottom.Location = New System.Drawing.Point(0, 23)
        Me.Label_AuswahlInfo_Bottom.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_AuswahlInfo_Bottom.Name = "Label_AuswahlInfo_Bottom"
        Me.Label_AuswahlInfo_Bottom.Size = New System.Drawing.Size(522, 2)
        Me.Label_AuswahlInfo_Bottom.TabIndex = 18
        Me.Label_AuswahlInfo_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_AdvancedInfo
        '
        Me.Label_AdvancedInfo.AutoEllipsis = True
        Me.Label_AdvancedInfo.AutoSize = True
        Me.Label_AdvancedInfo.BackColor = System.Drawing.Color.Transparent
        Me.Label_AdvancedInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AdvancedInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_AdvancedInfo.Location = New System.Drawing.Point(2, 5)
        Me.Label_AdvancedInfo.Name = "Label_AdvancedInfo"
        Me.Label_AdvancedInfo.Size = New System.Drawing.Size(573, 13)
        Me.Label_AdvancedInfo.TabIndex = 2
        Me.Label_AdvancedInfo.Text = "_Warmgewalzter gleichschenkliger rundkantiger Winkelstahl nach DIN EN 10056-1 (DI" &
    "N 1028, etc.)"
        Me.Label_AdvancedInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_AdvancedInfo.UseMnemonic = False
        '
        'DataGridView_Results
        '
        Me.DataGridView_Results.AllowUserToAddRows = False
        Me.DataGridView_Results.AllowUserToDeleteRows = False
        Me.DataGridView_Results.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Results.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView_Results.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.DataGridView_Results.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Results.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Results.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView_Results.ColumnHeadersHeight = 24
        Me.DataGridView_Results.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Results.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView_Results.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Results.EnableHeadersVisualStyles = False
        Me.DataGridView_Results.GridColor = System.Drawing.Color.White
        Me.DataGridView_Results.Location = New System.Drawing.Point(610, 338)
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
        Me.DataGridView_Results.Size = New System.Drawing.Size(522, 342)
        Me.DataGridView_Results.TabIndex = 29
        Me.DataGridView_Results.TabStop = False
        '
        'Panel_TB_MaterialGroup
        '
        Me.Panel_TB_MaterialGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_User)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_Brass)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Label_TB_MaterialGroup)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_Alu)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_Stainless)
        Me.Panel_TB_MaterialGroup.Controls.Add(Me.Button_Steel)
        Me.Panel_TB_MaterialGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel_TB_MaterialGroup.Location = New System.Drawing.Point(430, 35)
        Me.Panel_TB_MaterialGroup.Name = "Panel_TB_MaterialGroup"
        Me.Panel_TB_MaterialGroup.Size = New System.Drawing.Size(170, 198)
        Me.Panel_TB_MaterialGroup.TabIndex = 36
        '
        'Button_User
        '
        Me.Button_User.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_User.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_User.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_User.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_User.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_User.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_User.ForeColor = System.Drawing.Color.Black
        Me.Button_User.Image = My.Resources.Resources.pl_user
        Me.Button_User.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_User.Location = New System.Drawing.Point(10, 158)
        Me.Button_User.Name = "Button_User"
        Me.Button_User.Size = New System.Drawing.Size(150, 26)
        Me.Button_User.TabIndex = 18
        Me.Button_User.TabStop = False
        Me.Button_User.Text = "_Benutzerdef."
        Me.Button_User.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_User.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_User.UseVisualStyleBackColor = False
        '
        'Button_Brass
        '
        Me.Button_Brass.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Brass.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Brass.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Brass.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Brass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Brass.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Brass.ForeColor = System.Drawing.Color.Black
        Me.Button_Brass.Image = My.Resources.Resources.pl_brass
        Me.Button_Brass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Brass.Location = New System.Drawing.Point(10, 126)
        Me.Button_Brass.Name = "Button_Brass"
        Me.Button_Brass.Size = New System.Drawing.Size(150, 26)
        Me.Button_Brass.TabIndex = 17
        Me.Button_Brass.TabStop = False
        Me.Button_Brass.Text = "_Sonstige Metalle"
        Me.Button_Brass.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Brass.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Brass.UseVisualStyleBackColor = False
        '
        'Label_TB_MaterialGroup
        '
        Me.Label_TB_MaterialGroup.BackColor = System.Drawing.Color.White
        Me.Label_TB_MaterialGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_TB_MaterialGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_MaterialGroup.ForeColor = System.Drawing.Color.DimGray
        Me.Label_TB_MaterialGroup.Location = New System.Drawing.Point(0, 0)
        Me.Label_TB_MaterialGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_MaterialGroup.Name = "Label_TB_MaterialGroup"
        Me.Label_TB_MaterialGroup.Size = New System.Drawing.Size(170, 22)
        Me.Label_TB_MaterialGroup.TabIndex = 16
        Me.Label_TB_MaterialGroup.Text = "_Werkstoffgruppen"
        Me.Label_TB_MaterialGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Alu
        '
        Me.Button_Alu.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Alu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Alu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Alu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Alu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Alu.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Alu.ForeColor = System.Drawing.Color.Black
        Me.Button_Alu.Image = My.Resources.Resources.pl_alu
        Me.Button_Alu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Alu.Location = New System.Drawing.Point(10, 94)
        Me.Button_Alu.Name = "Button_Alu"
        Me.Button_Alu.Size = New System.Drawing.Size(150, 26)
        Me.Button_Alu.TabIndex = 14
        Me.Button_Alu.TabStop = False
        Me.Button_Alu.Text = "_Aluminium"
        Me.Button_Alu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Alu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Alu.UseVisualStyleBackColor = False
        '
        'Button_Stainless
        '
        Me.Button_Stainless.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Stainless.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Stainless.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Stainless.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Stainless.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Stainless.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Stainless.ForeColor = System.Drawing.Color.Black
        Me.Button_Stainless.Image = My.Resources.Resources.pl_stainless
        Me.Button_Stainless.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Stainless.Location = New System.Drawing.Point(10, 62)
        Me.Button_Stainless.Name = "Button_Stainless"
        Me.Button_Stainless.Size = New System.Drawing.Size(150, 26)
        Me.Button_Stainless.TabIndex = 13
        Me.Button_Stainless.TabStop = False
        Me.Button_Stainless.Text = "_Edelstahl"
        Me.Button_Stainless.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Stainless.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Stainless.UseVisualStyleBackColor = False
        '
        'Button_Steel
        '
        Me.Button_Steel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Steel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Steel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Steel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Steel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Steel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Steel.ForeColor = System.Drawing.Color.Black
        Me.Button_Steel.Image = My.Resources.Resources.pl_steel
        Me.Button_Steel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Steel.Location = New System.Drawing.Point(10, 30)
        Me.Button_Steel.Name = "Button_Steel"
        Me.Button_Steel.Size = New System.Drawing.Size(150, 26)
        Me.Button_Steel.TabIndex = 12
        Me.Button_Steel.TabStop = False
        Me.Button_Steel.Text = "_Stahl"
        Me.Button_Steel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Steel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Steel.UseVisualStyleBackColor = False
        '
        'Panel_VA
        '
        Me.Panel_VA.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_VA.Controls.Add(Me.RadioButton_Standard_VA)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA30)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA28)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA26)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA22)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA32)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA31)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA29)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA27)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA24)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA25)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA23)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA21)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA20)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA19)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA18)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA17)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA16)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA15)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA14)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA13)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA12)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA11)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA10)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA9)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA8)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA7)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA6)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA5)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA4)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA3)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA2)
        Me.Panel_VA.Controls.Add(Me.RadioButtonVA1)
        Me.Panel_VA.Location = New System.Drawing.Point(1200, 10)
        Me.Panel_VA.Name = "Panel_VA"
        Me.Panel_VA.Size = New System.Drawing.Size(313, 198)
        Me.Panel_VA.TabIndex = 34
        '
        'RadioButton_Standard_VA
        '
        Me.RadioButton_Standard_VA.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Standard_VA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.RadioButton_Standard_VA.Checked = True
        Me.RadioButton_Standard_VA.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_VA.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Standard_VA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Standard_VA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_VA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Standard_VA.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Standard_VA.Location = New System.Drawing.Point(253, 137)
        Me.RadioButton_Standard_VA.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Standard_VA.Name = "RadioButton_Standard_VA"
        Me.RadioButton_Standard_VA.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Standard_VA.TabIndex = 60
        Me.RadioButton_Standard_VA.TabStop = True
        Me.RadioButton_Standard_VA.Text = "Standard"
        Me.RadioButton_Standard_VA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Standard_VA.UseVisualStyleBackColor = False
        '
        'RadioButtonVA30
        '
        Me.RadioButtonVA30.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA30.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonVA30.Image = My.Resources.Resources.va_keil
        Me.RadioButtonVA30.Location = New System.Drawing.Point(273, 0)
        Me.RadioButtonVA30.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonVA30.Name = "RadioButtonVA30"
        Me.RadioButtonVA30.Size = New System.Drawing.Size(40, 40)
        Me.RadioButtonVA30.TabIndex = 59
        Me.RadioButtonVA30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonVA30.UseVisualStyleBackColor = True
        '
        'RadioButtonVA28
        '
        Me.RadioButtonVA28.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonVA28.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
