Partial Class frm_sysalio_main
  Inherits System.Windows.Forms.Form

  'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
  'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
  'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart2()
    '
    'Label_TB_CutList_Sub1
    '
    Me.Label_TB_CutList_Sub1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_TB_CutList_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_TB_CutList_Sub1.Location = New System.Drawing.Point(4, 64)
    Me.Label_TB_CutList_Sub1.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_TB_CutList_Sub1.Name = "Label_TB_CutList_Sub1"
    Me.Label_TB_CutList_Sub1.Size = New System.Drawing.Size(314, 16)
    Me.Label_TB_CutList_Sub1.TabIndex = 14
    Me.Label_TB_CutList_Sub1.Text = "_Berechnung"
    Me.Label_TB_CutList_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Button_Calc
    '
    Me.Button_Calc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_Calc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Calc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_Calc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Calc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_Calc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_Calc.Image = My.Resources.Resources.calc_32
    Me.Button_Calc.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_Calc.Location = New System.Drawing.Point(212, 6)
    Me.Button_Calc.Name = "Button_Calc"
    Me.Button_Calc.Size = New System.Drawing.Size(106, 56)
    Me.Button_Calc.TabIndex = 13
    Me.Button_Calc.TabStop = False
    Me.Button_Calc.Text = "_Berechnung"
    Me.Button_Calc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_Calc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_Calc.UseVisualStyleBackColor = False
    '
    'Panel_TB_PartsList
    '
    Me.Panel_TB_PartsList.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
    Me.Panel_TB_PartsList.Controls.Add(Me.Panel_TB_PartsList_Sub4)
    Me.Panel_TB_PartsList.Controls.Add(Me.Panel_TB_PartsList_Sub3)
    Me.Panel_TB_PartsList.Controls.Add(Me.Panel_TB_PartsList_SubEnd)
    Me.Panel_TB_PartsList.Controls.Add(Me.Panel_TB_PartsList_Sub2)
    Me.Panel_TB_PartsList.Controls.Add(Me.Panel_TB_PartsList_Sub1)
    Me.Panel_TB_PartsList.Location = New System.Drawing.Point(2, 59)
    Me.Panel_TB_PartsList.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel_TB_PartsList.Name = "Panel_TB_PartsList"
    Me.Panel_TB_PartsList.Size = New System.Drawing.Size(1637, 80)
    Me.Panel_TB_PartsList.TabIndex = 5
    '
    'Panel_TB_PartsList_Sub4
    '
    Me.Panel_TB_PartsList_Sub4.Controls.Add(Me.Button_AS_ProjectData)
    Me.Panel_TB_PartsList_Sub4.Controls.Add(Me.Button_AS_Import)
    Me.Panel_TB_PartsList_Sub4.Controls.Add(Me.Label_Div_TB_PartsList_Sub4)
    Me.Panel_TB_PartsList_Sub4.Controls.Add(Me.Label_TB_PartsList_Sub4)
    Me.Panel_TB_PartsList_Sub4.Location = New System.Drawing.Point(1250, 0)
    Me.Panel_TB_PartsList_Sub4.Name = "Panel_TB_PartsList_Sub4"
    Me.Panel_TB_PartsList_Sub4.Size = New System.Drawing.Size(174, 80)
    Me.Panel_TB_PartsList_Sub4.TabIndex = 18
    '
    'Button_AS_ProjectData
    '
    Me.Button_AS_ProjectData.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
    Me.Button_AS_ProjectData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button_AS_ProjectData.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_AS_ProjectData.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_AS_ProjectData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_AS_ProjectData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_AS_ProjectData.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_AS_ProjectData.Image = My.Resources.Resources.as_projectdata_16
    Me.Button_AS_ProjectData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button_AS_ProjectData.Location = New System.Drawing.Point(10, 36)
    Me.Button_AS_ProjectData.Name = "Button_AS_ProjectData"
    Me.Button_AS_ProjectData.Size = New System.Drawing.Size(156, 26)
    Me.Button_AS_ProjectData.TabIndex = 108
    Me.Button_AS_ProjectData.TabStop = False
    Me.Button_AS_ProjectData.Text = "_AS: Projektdaten"
    Me.Button_AS_ProjectData.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_AS_ProjectData.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_AS_ProjectData.UseVisualStyleBackColor = False
    '
    'Button_AS_Import
    '
    Me.Button_AS_Import.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
    Me.Button_AS_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button_AS_Import.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_AS_Import.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_AS_Import.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_AS_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_AS_Import.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_AS_Import.Image = My.Resources.Resources.as_import_16
    Me.Button_AS_Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button_AS_Import.Location = New System.Drawing.Point(10, 6)
    Me.Button_AS_Import.Name = "Button_AS_Import"
    Me.Button_AS_Import.Size = New System.Drawing.Size(156, 26)
    Me.Button_AS_Import.TabIndex = 107
    Me.Button_AS_Import.TabStop = False
    Me.Button_AS_Import.Text = "_AS: CSV-Import"
    Me.Button_AS_Import.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_AS_Import.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_AS_Import.UseVisualStyleBackColor = False
    '
    'Label_Div_TB_PartsList_Sub4
    '
    Me.Label_Div_TB_PartsList_Sub4.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Label_Div_TB_PartsList_Sub4.Location = New System.Drawing.Point(4, 4)
    Me.Label_Div_TB_PartsList_Sub4.Name = "Label_Div_TB_PartsList_Sub4"
    Me.Label_Div_TB_PartsList_Sub4.Size = New System.Drawing.Size(1, 76)
    Me.Label_Div_TB_PartsList_Sub4.TabIndex = 106
    '
    'Label_TB_PartsList_Sub4
    '
    Me.Label_TB_PartsList_Sub4.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
    Me.Label_TB_PartsList_Sub4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_TB_PartsList_Sub4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_TB_PartsList_Sub4.Location = New System.Drawing.Point(6, 64)
    Me.Label_TB_PartsList_Sub4.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_TB_PartsList_Sub4.Name = "Label_TB_PartsList_Sub4"
    Me.Label_TB_PartsList_Sub4.Size = New System.Drawing.Size(147, 16)
    Me.Label_TB_PartsList_Sub4.TabIndex = 16
    Me.Label_TB_PartsList_Sub4.Text = "_Advance Steel"
    Me.Label_TB_PartsList_Sub4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Panel_TB_PartsList_Sub3
    '
    Me.Panel_TB_PartsList_Sub3.Controls.Add(Me.Button_Export)
    Me.Panel_TB_PartsList_Sub3.Controls.Add(Me.Button_Import)
    Me.Panel_TB_PartsList_Sub3.Controls.Add(Me.Label_Div_TB_PartsList_Sub3)
    Me.Panel_TB_PartsList_Sub3.Controls.Add(Me.Label_TB_PartsList_Sub3)
    Me.Panel_TB_PartsList_Sub3.Location = New System.Drawing.Point(1130, 0)
    Me.Panel_TB_PartsList_Sub3.Name = "Panel_TB_PartsList_Sub3"
    Me.Panel_TB_PartsList_Sub3.Size = New System.Drawing.Size(113, 80)
    Me.Panel_TB_PartsList_Sub3.TabIndex = 17
    '
    'Button_Export
    '
    Me.Button_Export.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
    Me.Button_Export.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button_Export.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Export.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_Export.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Export.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_Export.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_Export.ForeColor = System.Drawing.Color.Black
    Me.Button_Export.Image = My.Resources.Resources.export_16
    Me.Button_Export.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button_Export.Location = New System.Drawing.Point(10, 36)
    Me.Button_Export.Name = "Button_Export"
    Me.Button_Export.Size = New System.Drawing.Size(86, 26)
    Me.Button_Export.TabIndex = 108
    Me.Button_Export.TabStop = False
    Me.Button_Export.Text = "_Export"
    Me.Button_Export.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_Export.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_Export.UseVisualStyleBackColor = False
    '
    'Button_Import
    '
    Me.Button_Import.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
    Me.Button_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button_Import.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Import.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_Import.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_Import.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_Import.ForeColor = System.Drawing.Color.Black
    Me.Button_Import.Image = My.Resources.Resources.import_16
    Me.Button_Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button_Import.Location = New System.Drawing.Point(10, 6)
    Me.Button_Import.Name = "Button_Import"
    Me.Button_Import.Size = New System.Drawing.Size(86, 26)
    Me.Button_Import.TabIndex = 107
    Me.Button_Import.TabStop = False
    Me.Button_Import.Text = "_Import"
    Me.Button_Import.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_Import.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_Import.UseVisualStyleBackColor = False
    '
    'Label_Div_TB_PartsList_Sub3
    '
    Me.Label_Div_TB_PartsList_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Label_Div_TB_PartsList_Sub3.Location = New System.Drawing.Point(4, 4)
    Me.Label_Div_TB_PartsList_Sub3.Name = "Label_Div_TB_PartsList_Sub3"
    Me.Label_Div_TB_PartsList_Sub3.Size = New System.Drawing.Size(1, 76)
    Me.Label_Div_TB_PartsList_Sub3.TabIndex = 106
    '
    'Label_TB_PartsList_Sub3
    '
    Me.Label_TB_PartsList_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
    Me.Label_TB_PartsList_Sub3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_TB_PartsList_Sub3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_TB_PartsList_Sub3.Location = New System.Drawing.Point(6, 64)
    Me.Label_TB_PartsList_Sub3.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_TB_PartsList_Sub3.Name = "Label_TB_PartsList_Sub3"
    Me.Label_TB_PartsList_Sub3.Size = New System.Drawing.Size(92, 16)
    Me.Label_TB_PartsList_Sub3.TabIndex = 16
    Me.Label_TB_PartsList_Sub3.Text = "_Daten"
    Me.Label_TB_PartsList_Sub3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Panel_TB_PartsList_SubEnd
    '
    Me.Panel_TB_PartsList_SubEnd.Controls.Add(Me.Label_Div_TB_PartsList_SubEnd)
    Me.Panel_TB_PartsList_SubEnd.Location = New System.Drawing.Point(1600, 0)
    Me.Panel_TB_PartsList_SubEnd.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel_TB_PartsList_SubEnd.Name = "Panel_TB_PartsList_SubEnd"
    Me.Panel_TB_PartsList_SubEnd.Size = New System.Drawing.Size(24, 80)
    Me.Panel_TB_PartsList_SubEnd.TabIndex = 12
    '
    'Label_Div_TB_PartsList_SubEnd
    '
    Me.Label_Div_TB_PartsList_SubEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Label_Div_TB_PartsList_SubEnd.Location = New System.Drawing.Point(4, 4)
    Me.Label_Div_TB_PartsList_SubEnd.Name = "Label_Div_TB_PartsList_SubEnd"
    Me.Label_Div_TB_PartsList_SubEnd.Size = New System.Drawing.Size(1, 76)
    Me.Label_Div_TB_PartsList_SubEnd.TabIndex = 106
    '
    'Panel_TB_PartsList_Sub2
    '
    Me.Panel_TB_PartsList_Sub2.Controls.Add(Me.Label_Div_TB_PartsList_Sub2)
    Me.Panel_TB_PartsList_Sub2.Controls.Add(Me.Button_RecPos_Down)
    Me.Panel_TB_PartsList_Sub2.Controls.Add(Me.Button_RecPos_Up)
    Me.Panel_TB_PartsList_Sub2.Controls.Add(Me.Button_RecDel)
    Me.Panel_TB_PartsList_Sub2.Controls.Add(Me.Button_RecEdit)
    Me.Panel_TB_PartsList_Sub2.Controls.Add(Me.Label_TB_PartsList_Sub2)
    Me.Panel_TB_PartsList_Sub2.Controls.Add(Me.Button_RecCopy)
    Me.Panel_TB_PartsList_Sub2.Controls.Add(Me.Button_RecAdd)
    Me.Panel_TB_PartsList_Sub2.Location = New System.Drawing.Point(720, 0)
    Me.Panel_TB_PartsList_Sub2.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel_TB_PartsList_Sub2.Name = "Panel_TB_PartsList_Sub2"
    Me.Panel_TB_PartsList_Sub2.Size = New System.Drawing.Size(409, 80)
    Me.Panel_TB_PartsList_Sub2.TabIndex = 10
    '
    'Label_Div_TB_PartsList_Sub2
    '
    Me.Label_Div_TB_PartsList_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Label_Div_TB_PartsList_Sub2.Location = New System.Drawing.Point(4, 4)
    Me.Label_Div_TB_PartsList_Sub2.Name = "Label_Div_TB_PartsList_Sub2"
    Me.Label_Div_TB_PartsList_Sub2.Size = New System.Drawing.Size(1, 76)
    Me.Label_Div_TB_PartsList_Sub2.TabIndex = 105
    '
    'Button_RecPos_Down
    '
    Me.Button_RecPos_Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_RecPos_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button_RecPos_Down.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecPos_Down.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_RecPos_Down.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecPos_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_RecPos_Down.Font = New System.Drawing.Font("Calibri", 9.0!)
    Me.Button_RecPos_Down.Image = My.Resources.Resources.rec_pos_down_16
    Me.Button_RecPos_Down.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button_RecPos_Down.Location = New System.Drawing.Point(370, 36)
    Me.Button_RecPos_Down.Name = "Button_RecPos_Down"
    Me.Button_RecPos_Down.Size = New System.Drawing.Size(26, 26)
    Me.Button_RecPos_Down.TabIndex = 18
    Me.Button_RecPos_Down.TabStop = False
    Me.Button_RecPos_Down.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_RecPos_Down.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_RecPos_Down.UseVisualStyleBackColor = False
    '
    'Button_RecPos_Up
    '
    Me.Button_RecPos_Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_RecPos_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button_RecPos_Up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecPos_Up.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_RecPos_Up.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecPos_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_RecPos_Up.Font = New System.Drawing.Font("Calibri", 9.0!)
    Me.Button_RecPos_Up.Image = My.Resources.Resources.rec_pos_up_16
    Me.Button_RecPos_Up.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button_RecPos_Up.Location = New System.Drawing.Point(370, 6)
    Me.Button_RecPos_Up.Name = "Button_RecPos_Up"
    Me.Button_RecPos_Up.Size = New System.Drawing.Size(26, 26)
    Me.Button_RecPos_Up.TabIndex = 17
    Me.Button_RecPos_Up.TabStop = False
    Me.Button_RecPos_Up.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_RecPos_Up.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_RecPos_Up.UseVisualStyleBackColor = False
    '
    'Button_RecDel
    '
    Me.Button_RecDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_RecDel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_RecDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_RecDel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_RecDel.ForeColor = System.Drawing.Color.Black
    Me.Button_RecDel.Image = My.Resources.Resources.rec_del_32
    Me.Button_RecDel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_RecDel.Location = New System.Drawing.Point(280, 6)
    Me.Button_RecDel.Name = "Button_RecDel"
    Me.Button_RecDel.Size = New System.Drawing.Size(86, 56)
    Me.Button_RecDel.TabIndex = 12
    Me.Button_RecDel.TabStop = False
    Me.Button_RecDel.Text = "_Entfernen"
    Me.Button_RecDel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_RecDel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_RecDel.UseVisualStyleBackColor = False
    '
    'Button_RecEdit
    '
    Me.Button_RecEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_RecEdit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecEdit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_RecEdit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_RecEdit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_RecEdit.ForeColor = System.Drawing.Color.Black
    Me.Button_RecEdit.Image = My.Resources.Resources.rec_edit_32
    Me.Button_RecEdit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_RecEdit.Location = New System.Drawing.Point(190, 6)
    Me.Button_RecEdit.Name = "Button_RecEdit"
    Me.Button_RecEdit.Size = New System.Drawing.Size(86, 56)
    Me.Button_RecEdit.TabIndex = 11
    Me.Button_RecEdit.TabStop = False
    Me.Button_RecEdit.Text = "_Editieren"
    Me.Button_RecEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_RecEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_RecEdit.UseVisualStyleBackColor = False
    '
    'Label_TB_PartsList_Sub2
    '
    Me.Label_TB_PartsList_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Label_TB_PartsList_Sub2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_TB_PartsList_Sub2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_TB_PartsList_Sub2.Location = New System.Drawing.Point(10, 64)
    Me.Label_TB_PartsList_Sub2.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_TB_PartsList_Sub2.Name = "Label_TB_PartsList_Sub2"
    Me.Label_TB_PartsList_Sub2.Size = New System.Drawing.Size(387, 16)
    Me.Label_TB_PartsList_Sub2.TabIndex = 10
    Me.Label_TB_PartsList_Sub2.Text = "_Stücklistenposition"
    Me.Label_TB_PartsList_Sub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Button_RecCopy
    '
    Me.Button_RecCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_RecCopy.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecCopy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_RecCopy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_RecCopy.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_RecCopy.ForeColor = System.Drawing.Color.Black
    Me.Button_RecCopy.Image = My.Resources.Resources.rec_copy_32
    Me.Button_RecCopy.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_RecCopy.Location = New System.Drawing.Point(100, 6)
    Me.Button_RecCopy.Name = "Button_RecCopy"
    Me.Button_RecCopy.Size = New System.Drawing.Size(86, 56)
    Me.Button_RecCopy.TabIndex = 7
    Me.Button_RecCopy.TabStop = False
    Me.Button_RecCopy.Text = "_Kopieren"
    Me.Button_RecCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_RecCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_RecCopy.UseVisualStyleBackColor = False
    '
    'Button_RecAdd
    '
    Me.Button_RecAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_RecAdd.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_RecAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_RecAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_RecAdd.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_RecAdd.ForeColor = System.Drawing.Color.Black
    Me.Button_RecAdd.Image = My.Resources.Resources.rec_add_32
    Me.Button_RecAdd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_RecAdd.Location = New System.Drawing.Point(10, 6)
    Me.Button_RecAdd.Name = "Button_RecAdd"
    Me.Button_RecAdd.Size = New System.Drawing.Size(86, 56)
    Me.Button_RecAdd.TabIndex = 6
    Me.Button_RecAdd.TabStop = False
    Me.Button_RecAdd.Text = "_Hinzufügen"
    Me.Button_RecAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_RecAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_RecAdd.UseVisualStyleBackColor = False
    '
    'Panel_TB_PartsList_Sub1
    '
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.Button_Print_PartsList)
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.Button_ProjectDescription)
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.Button_Copy_PartsList)
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.Button_Recent4)
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.ComboBox_Recent4)
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.Button_SaveFileAs)
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.Button_NewProject)
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.Button_OpenFile)
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.Button_SaveFile)
    Me.Panel_TB_PartsList_Sub1.Controls.Add(Me.Label_TB_PartsList_Sub1)
    Me.Panel_TB_PartsList_Sub1.Location = New System.Drawing.Point(0, 0)
    Me.Panel_TB_PartsList_Sub1.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel_TB_PartsList_Sub1.Name = "Panel_TB_PartsList_Sub1"
    Me.Panel_TB_PartsList_Sub1.Size = New System.Drawing.Size(689, 80)
    Me.Panel_TB_PartsList_Sub1.TabIndex = 11
    '
    'Button_Print_PartsList
    '
    Me.Button_Print_PartsList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_Print_PartsList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Print_PartsList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_Print_PartsList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Print_PartsList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_Print_PartsList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_Print_PartsList.ForeColor = System.Drawing.Color.Black
    Me.Button_Print_PartsList.Image = My.Resources.Resources.printer_32
    Me.Button_Print_PartsList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_Print_PartsList.Location = New System.Drawing.Point(547, 6)
    Me.Button_Print_PartsList.Name = "Button_Print_PartsList"
    Me.Button_Print_PartsList.Size = New System.Drawing.Size(86, 56)
    Me.Button_Print_PartsList.TabIndex = 20
    Me.Button_Print_PartsList.TabStop = False
    Me.Button_Print_PartsList.Text = "_Drucken"
    Me.Button_Print_PartsList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_Print_PartsList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_Print_PartsList.UseVisualStyleBackColor = False
    '
    'Button_ProjectDescription
    '
    Me.Button_ProjectDescription.AutoEllipsis = True
    Me.Button_ProjectDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_ProjectDescription.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button_ProjectDescription.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_ProjectDescription.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_ProjectDescription.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_ProjectDescription.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_ProjectDescription.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_ProjectDescription.ForeColor = System.Drawing.Color.Black
    Me.Button_ProjectDescription.Image = My.Resources.Resources.projectdescr_16
    Me.Button_ProjectDescription.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button_ProjectDescription.Location = New System.Drawing.Point(297, 36)
    Me.Button_ProjectDescription.Name = "Button_ProjectDescription"
    Me.Button_ProjectDescription.Size = New System.Drawing.Size(156, 26)
    Me.Button_ProjectDescription.TabIndex = 19
    Me.Button_ProjectDescription.TabStop = False
    Me.Button_ProjectDescription.Text = "_Projektbeschreibung"
    Me.Button_ProjectDescription.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_ProjectDescription.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_ProjectDescription.UseVisualStyleBackColor = False
    '
    'Button_Copy_PartsList
    '
    Me.Button_Copy_PartsList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_Copy_PartsList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button_Copy_PartsList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Copy_PartsList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_Copy_PartsList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Copy_PartsList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_Copy_PartsList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_Copy_PartsList.ForeColor = System.Drawing.Color.Black
    Me.Button_Copy_PartsList.Image = My.Resources.Resources.copy_32
    Me.Button_Copy_PartsList.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_Copy_PartsList.Location = New System.Drawing.Point(457, 6)
    Me.Button_Copy_PartsList.Name = "Button_Copy_PartsList"
    Me.Button_Copy_PartsList.Size = New System.Drawing.Size(86, 56)
    Me.Button_Copy_PartsList.TabIndex = 18
    Me.Button_Copy_PartsList.TabStop = False
    Me.Button_Copy_PartsList.Text = "_Kopieren"
    Me.Button_Copy_PartsList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_Copy_PartsList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_Copy_PartsList.UseVisualStyleBackColor = False
    '
    'Button_Recent4
    '
    Me.Button_Recent4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_Recent4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Recent4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_Recent4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_Recent4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_Recent4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_Recent4.Image = My.Resources.Resources.combo_dropdown_16
    Me.Button_Recent4.Location = New System.Drawing.Point(183, 6)
    Me.Button_Recent4.Name = "Button_Recent4"
    Me.Button_Recent4.Size = New System.Drawing.Size(20, 56)
    Me.Button_Recent4.TabIndex = 16
    Me.Button_Recent4.TabStop = False
    Me.Button_Recent4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_Recent4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_Recent4.UseVisualStyleBackColor = False
    '
    'ComboBox_Recent4
    '
    Me.ComboBox_Recent4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.ComboBox_Recent4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.ComboBox_Recent4.DropDownWidth = 800
    Me.ComboBox_Recent4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.ComboBox_Recent4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ComboBox_Recent4.ForeColor = System.Drawing.Color.Black
    Me.ComboBox_Recent4.FormattingEnabled = True
    Me.ComboBox_Recent4.IntegralHeight = False
    Me.ComboBox_Recent4.ItemHeight = 18
    Me.ComboBox_Recent4.Location = New System.Drawing.Point(183, 38)
    Me.ComboBox_Recent4.Margin = New System.Windows.Forms.Padding(0)
    Me.ComboBox_Recent4.MinimumSize = New System.Drawing.Size(18, 0)
    Me.ComboBox_Recent4.Name = "ComboBox_Recent4"
    Me.ComboBox_Recent4.Size = New System.Drawing.Size(18, 24)
    Me.ComboBox_Recent4.TabIndex = 14
    Me.ComboBox_Recent4.TabStop = False
    '
    'Button_SaveFileAs
    '
    Me.Button_SaveFileAs.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_SaveFileAs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button_SaveFileAs.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_SaveFileAs.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_SaveFileAs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_SaveFileAs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_SaveFileAs.Font = New System.Drawing.Font("Calibri", 9.0!)
    Me.Button_SaveFileAs.ForeColor = System.Drawing.Color.Black
    Me.Button_SaveFileAs.Image = My.Resources.Resources.saveas_16
    Me.Button_SaveFileAs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button_SaveFileAs.Location = New System.Drawing.Point(297, 6)
    Me.Button_SaveFileAs.Name = "Button_SaveFileAs"
    Me.Button_SaveFileAs.Size = New System.Drawing.Size(156, 26)
    Me.Button_SaveFileAs.TabIndex = 15
    Me.Button_SaveFileAs.TabStop = False
    Me.Button_SaveFileAs.Text = "_Speichern unter..."
    Me.Button_SaveFileAs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_SaveFileAs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_SaveFileAs.UseVisualStyleBackColor = False
    '
    'Button_NewProject
    '
    Me.Button_NewProject.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
    Me.Button_NewProject.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_NewProject.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_NewProject.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
    Me.Button_NewProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_NewProject.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_NewProject.ForeColor = System.Drawing.Color.Black
    Me.Button_NewProject.Image = My.Resources.Resources.new_32
    Me.Button_NewProject.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_NewProject.Location = New System.Drawing.Point(8, 6)
    Me.Button_NewProject.Name = "Button_NewProject"
    Me.Button_NewProject.Size = New System.Drawing.Size(86, 56)
    Me.Button_NewProject.TabIndex = 7
    Me.Button_NewProject.TabStop = False
    Me.Button_NewProject.Text = "_Neu"
    Me.Button_NewProject.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_NewProject.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_NewProject.UseVisualStyleBackColor = False
    '
    'Button_OpenFile
    '
    Me.Button_OpenFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
    Me.Button_OpenFile.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_OpenFile.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_OpenFile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_OpenFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_OpenFile.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_OpenFile.ForeColor = System.Drawing.Color.Black
    Me.Button_OpenFile.Image = My.Resources.Resources.open_32
    Me.Button_OpenFile.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_OpenFile.Location = New System.Drawing.Point(98, 6)
    Me.Button_OpenFile.Name = "Button_OpenFile"
    Me.Button_OpenFile.Size = New System.Drawing.Size(86, 56)
    Me.Button_OpenFile.TabIndex = 6
    Me.Button_OpenFile.TabStop = False
    Me.Button_OpenFile.Text = "_Öffnen"
    Me.Button_OpenFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_OpenFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_OpenFile.UseVisualStyleBackColor = False
    '
    'Button_SaveFile
    '
    Me.Button_SaveFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.Button_SaveFile.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_SaveFile.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_SaveFile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_SaveFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_SaveFile.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_SaveFile.ForeColor = System.Drawing.Color.Black
    Me.Button_SaveFile.Image = My.Resources.Resources.save_32
    Me.Button_SaveFile.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.Button_SaveFile.Location = New System.Drawing.Point(207, 6)
    Me.Button_SaveFile.Name = "Button_SaveFile"
    Me.Button_SaveFile.Size = New System.Drawing.Size(86, 56)
    Me.Button_SaveFile.TabIndex = 3
    Me.Button_SaveFile.TabStop = False
    Me.Button_SaveFile.Text = "_Speichern"
    Me.Button_SaveFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_SaveFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.Button_SaveFile.UseVisualStyleBackColor = False
    '
    'Label_TB_PartsList_Sub1
    '
    Me.Label_TB_PartsList_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
    Me.Label_TB_PartsList_Sub1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_TB_PartsList_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_TB_PartsList_Sub1.Location = New System.Drawing.Point(4, 64)
    Me.Label_TB_PartsList_Sub1.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_TB_PartsList_Sub1.Name = "Label_TB_PartsList_Sub1"
    Me.Label_TB_PartsList_Sub1.Size = New System.Drawing.Size(620, 16)
    Me.Label_TB_PartsList_Sub1.TabIndex = 5
    Me.Label_TB_PartsList_Sub1.Text = "_Datei"
    Me.Label_TB_PartsList_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Panel_Top
    '
    Me.Panel_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Panel_Top.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Panel_Top.Controls.Add(Me.Label_W_Pos)
    Me.Panel_Top.Controls.Add(Me.ComboBox_W_Pos)
    Me.Panel_Top.Controls.Add(Me.Label_W_Expand)
    Me.Panel_Top.Controls.Add(Me.Panel_Icon)
    Me.Panel_Top.Controls.Add(Me.Panel_TB_Top)
    Me.Panel_Top.Controls.Add(Me.Label_Top)
    Me.Panel_Top.Controls.Add(Me.Label_W_Max)
    Me.Panel_Top.Controls.Add(Me.Label_W_Min)
    Me.Panel_Top.Controls.Add(Me.Label_W_End)
    Me.Panel_Top.Location = New System.Drawing.Point(2, 2)
    Me.Panel_Top.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel_Top.Name = "Panel_Top"
    Me.Panel_Top.Size = New System.Drawing.Size(1331, 56)
    Me.Panel_Top.TabIndex = 6
    '
    'Label_W_Pos
    '
    Me.Label_W_Pos.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_W_Pos.ForeColor = System.Drawing.Color.Black
    Me.Label_W_Pos.Image = My.Resources.Resources.wpos_16
    Me.Label_W_Pos.Location = New System.Drawing.Point(219, 0)
    Me.Label_W_Pos.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_W_Pos.Name = "Label_W_Pos"
    Me.Label_W_Pos.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
    Me.Label_W_Pos.Size = New System.Drawing.Size(44, 26)
    Me.Label_W_Pos.TabIndex = 53
    Me.Label_W_Pos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'ComboBox_W_Pos
    '
    Me.ComboBox_W_Pos.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.ComboBox_W_Pos.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.ComboBox_W_Pos.DropDownWidth = 140
    Me.ComboBox_W_Pos.ForeColor = System.Drawing.Color.WhiteSmoke
    Me.ComboBox_W_Pos.FormattingEnabled = True
    Me.ComboBox_W_Pos.ItemHeight = 20
    Me.ComboBox_W_Pos.Location = New System.Drawing.Point(163, 4)
    Me.ComboBox_W_Pos.Margin = New System.Windows.Forms.Padding(2)
    Me.ComboBox_W_Pos.Name = "ComboBox_W_Pos"
    Me.ComboBox_W_Pos.Size = New System.Drawing.Size(44, 26)
    Me.ComboBox_W_Pos.TabIndex = 52
    Me.ComboBox_W_Pos.TabStop = False
    '
    'Label_W_Expand
    '
    Me.Label_W_Expand.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_W_Expand.ForeColor = System.Drawing.Color.Black
    Me.Label_W_Expand.Image = My.Resources.Resources.wexpand_16
    Me.Label_W_Expand.Location = New System.Drawing.Point(1254, 27)
    Me.Label_W_Expand.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_W_Expand.Name = "Label_W_Expand"
    Me.Label_W_Expand.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
    Me.Label_W_Expand.Size = New System.Drawing.Size(44, 26)
    Me.Label_W_Expand.TabIndex = 20
    Me.Label_W_Expand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label_W_Expand.Visible = False
    '
    'Panel_Icon
    '
    Me.Panel_Icon.BackColor = System.Drawing.Color.Transparent
    Me.Panel_Icon.BackgroundImage = My.Resources.Resources.sysalio_48
    Me.Panel_Icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.Panel_Icon.Location = New System.Drawing.Point(3, 2)
    Me.Panel_Icon.Name = "Panel_Icon"
    Me.Panel_Icon.Size = New System.Drawing.Size(50, 50)
    Me.Panel_Icon.TabIndex = 19
    '
    'Panel_TB_Top
    '
    Me.Panel_TB_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Panel_TB_Top.Controls.Add(Me.RadioButton_Extras)
    Me.Panel_TB_Top.Controls.Add(Me.Label_SW)
    Me.Panel_TB_Top.Controls.Add(Me.RadioButton_Help)
    Me.Panel_TB_Top.Controls.Add(Me.RadioButton_Settings)
    Me.Panel_TB_Top.Controls.Add(Me.RadioButton_CutList)
    Me.Panel_TB_Top.Controls.Add(Me.RadioButton_PartsList)
    Me.Panel_TB_Top.Location = New System.Drawing.Point(56, 28)
    Me.Panel_TB_Top.Margin = New System.Windows.Forms.Padding(0)
    Me.Panel_TB_Top.Name = "Panel_TB_Top"
    Me.Panel_TB_Top.Size = New System.Drawing.Size(1160, 28)
    Me.Panel_TB_Top.TabIndex = 8
    '
    'RadioButton_Extras
    '
    Me.RadioButton_Extras.Appearance = System.Windows.Forms.Appearance.Button
    Me.RadioButton_Extras.AutoSize = True
    Me.RadioButton_Extras.FlatAppearance.BorderSize = 0
    Me.RadioButton_Extras.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.RadioButton_Extras.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.RadioButton_Extras.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.RadioButton_Extras.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.RadioButton_Extras.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RadioButton_Extras.ForeColor = System.Drawing.Color.White
    Me.RadioButton_Extras.Image = My.Resources.Resources.extra_16
    Me.RadioButton_Extras.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.RadioButton_Extras.Location = New System.Drawing.Point(351, 0)
    Me.RadioButton_Extras.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
    Me.RadioButton_Extras.Name = "RadioButton_Extras"
    Me.RadioButton_Extras.Size = New System.Drawing.Size(78, 28)
    Me.RadioButton_Extras.TabIndex = 11
    Me.RadioButton_Extras.Text = "_Extras"
    Me.RadioButton_Extras.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.RadioButton_Extras.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.RadioButton_Extras.UseVisualStyleBackColor = True
    '
    'Label_SW
    '
    Me.Label_SW.AutoSize = True
    Me.Label_SW.BackColor = System.Drawing.Color.Transparent
    Me.Label_SW.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_SW.ForeColor = System.Drawing.Color.GreenYellow
    Me.Label_SW.Location = New System.Drawing.Point(700, 4)
    Me.Label_SW.Name = "Label_SW"
    Me.Label_SW.Size = New System.Drawing.Size(320, 15)
    Me.Label_SW.TabIndex = 21
    Me.Label_SW.Text = "_unregistrierte Test-Version - Testzeitraum ist abgelaufen"
    '
    'RadioButton_Help
    '
    Me.RadioButton_Help.Appearance = System.Windows.Forms.Appearance.Button
    Me.RadioButton_Help.AutoSize = True
    Me.RadioButton_Help.FlatAppearance.BorderSize = 0
    Me.RadioButton_Help.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.RadioButton_Help.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.RadioButton_Help.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.RadioButton_Help.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.RadioButton_Help.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RadioButton_Help.ForeColor = System.Drawing.Color.White
    Me.RadioButton_Help.Image = My.Resources.Resources.help_16
    Me.RadioButton_Help.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.RadioButton_Help.Location = New System.Drawing.Point(557, 0)
    Me.RadioButton_Help.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
    Me.RadioButton_Help.Name = "RadioButton_Help"
    Me.RadioButton_Help.Size = New System.Drawing.Size(71, 28)
    Me.RadioButton_Help.TabIndex = 13
    Me.RadioButton_Help.Text = "_Hilfe"
    Me.RadioButton_Help.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.RadioButton_Help.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.RadioButton_Help.UseVisualStyleBackColor = True
    '
    'RadioButton_Settings
    '
    Me.RadioButton_Settings.Appearance = System.Windows.Forms.Appearance.Button
    Me.RadioButton_Settings.AutoSize = True
    Me.RadioButton_Settings.FlatAppearance.BorderSize = 0
    Me.RadioButton_Settings.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.RadioButton_Settings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.RadioButton_Settings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.RadioButton_Settings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.RadioButton_Settings.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RadioButton_Settings.ForeColor = System.Drawing.Color.White
    Me.RadioButton_Settings.Image = My.Resources.Resources.properties_16
    Me.RadioButton_Settings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.RadioButton_Settings.Location = New System.Drawing.Point(423, 0)
    Me.RadioButton_Settings.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
    Me.RadioButton_Settings.Name = "RadioButton_Settings"
    Me.RadioButton_Settings.Size = New System.Drawing.Size(126, 28)
    Me.RadioButton_Settings.TabIndex = 12
    Me.RadioButton_Settings.Text = "_Einstellungen"
    Me.RadioButton_Settings.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.RadioButton_Settings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.RadioButton_Settings.UseVisualStyleBackColor = True
    '
    'RadioButton_CutList
    '
    Me.RadioButton_CutList.Appearance = System.Windows.Forms.Appearance.Button
    Me.RadioButton_CutList.AutoSize = True
    Me.RadioButton_CutList.FlatAppearance.BorderSize = 0
    Me.RadioButton_CutList.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.RadioButton_CutList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.RadioButton_CutList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.RadioButton_CutList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.RadioButton_CutList.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RadioButton_CutList.ForeColor = System.Drawing.Color.White
    Me.RadioButton_CutList.Image = My.Resources.Resources.cutlist_16
    Me.RadioButton_CutList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.RadioButton_CutList.Location = New System.Drawing.Point(150, 0)
    Me.RadioButton_CutList.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
    Me.RadioButton_CutList.Name = "RadioButton_CutList"
    Me.RadioButton_CutList.Size = New System.Drawing.Size(210, 28)
    Me.RadioButton_CutList.TabIndex = 10
    Me.RadioButton_CutList.Text = "_Zuschnitt- und Bestell-Liste"
    Me.RadioButton_CutList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.RadioButton_CutList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.RadioButton_CutList.UseVisualStyleBackColor = True
    '
    'RadioButton_PartsList
    '
    Me.RadioButton_PartsList.Appearance = System.Windows.Forms.Appearance.Button
    Me.RadioButton_PartsList.AutoSize = True
    Me.RadioButton_PartsList.Checked = True
    Me.RadioButton_PartsList.FlatAppearance.BorderSize = 0
    Me.RadioButton_PartsList.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
    Me.RadioButton_PartsList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.RadioButton_PartsList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.RadioButton_PartsList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.RadioButton_PartsList.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RadioButton_PartsList.ForeColor = System.Drawing.Color.White
    Me.RadioButton_PartsList.Image = My.Resources.Resources.partslist_16
    Me.RadioButton_PartsList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.RadioButton_PartsList.Location = New System.Drawing.Point(6, 0)
    Me.RadioButton_PartsList.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
    Me.RadioButton_PartsList.Name = "RadioButton_PartsList"
    Me.RadioButton_PartsList.Size = New System.Drawing.Size(101, 28)
    Me.RadioButton_PartsList.TabIndex = 9
    Me.RadioButton_PartsList.TabStop = True
    Me.RadioButton_PartsList.Text = "_Stückliste"
    Me.RadioButton_PartsList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.RadioButton_PartsList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.RadioButton_PartsList.UseVisualStyleBackColor = True
    '
    'Label_Top
    '
    Me.Label_Top.AutoSize = True
    Me.Label_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(97, Byte), Integer))
    Me.Label_Top.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Top.ForeColor = System.Drawing.Color.Gainsboro
    Me.Label_Top.Location = New System.Drawing.Point(312, 0)
    Me.Label_Top.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
    Me.Label_Top.Name = "Label_Top"
    Me.Label_Top.Padding = New System.Windows.Forms.Padding(5)
    Me.Label_Top.Size = New System.Drawing.Size(209, 29)
    Me.Label_Top.TabIndex = 7
    Me.Label_Top.Text = "_Pre-Cut Optimizer - Test.sysalio"
    '
    'Label_W_Max
    '
    Me.Label_W_Max.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_W_Max.ForeColor = System.Drawing.Color.Black
    Me.Label_W_Max.Image = My.Resources.Resources.wmax_16
    Me.Label_W_Max.Location = New System.Drawing.Point(657, 0)
    Me.Label_W_Max.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_W_Max.Name = "Label_W_Max"
    Me.Label_W_Max.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
    Me.Label_W_Max.Size = New System.Drawing.Size(44, 26)
    Me.Label_W_Max.TabIndex = 6
    Me.Label_W_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label_W_Min
    '
    Me.Label_W_Min.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_W_Min.ForeColor = System.Drawing.Color.Black
    Me.Label_W_Min.Image = My.Resources.Resources.wmin_16
    Me.Label_W_Min.Location = New System.Drawing.Point(602, 0)
    Me.Label_W_Min.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_W_Min.Name = "Label_W_Min"
    Me.Label_W_Min.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
    Me.Label_W_Min.Size = New System.Drawing.Size(44, 26)
    Me.Label_W_Min.TabIndex = 5
    Me.Label_W_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label_W_End
    '
    Me.Label_W_End.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_W_End.ForeColor = System.Drawing.Color.Black
    Me.Label_W_End.Image = My.Resources.Resources.wend_16
    Me.Label_W_End.Location = New System.Drawing.Point(713, 0)
    Me.Label_W_End.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_W_End.Name = "Label_W_End"
    Me.Label_W_End.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
    Me.Label_W_End.Size = New System.Drawing.Size(44, 26)
    Me.Label_W_End.TabIndex = 4
    Me.Label_W_End.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Panel_SB
    '
    Me.Panel_SB.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Panel_SB.Controls.Add(Me.Label_SB_Mass_Price)
    Me.Panel_SB.Controls.Add(Me.ProgressBar1)
    Me.Panel_SB.Controls.Add(Me.Label_SB_Stopwatch)
    Me.Panel_SB.Controls.Add(Me.PictureBox_TrafficLight)
    Me.Panel_SB.Controls.Add(Me.Label_SB_TotalCuts)
    Me.Panel_SB.Controls.Add(Me.Label_SB_PL_PosAnz)
    Me.Panel_SB.Controls.Add(Me.Label_SB_DateTime)
    Me.Panel_SB.Location = New System.Drawing.Point(2, 662)
    Me.Panel_SB.Name = "Panel_SB"
    Me.Panel_SB.Size = New System.Drawing.Size(1331, 20)
    Me.Panel_SB.TabIndex = 13
    '
    'Label_SB_Mass_Price
    '
    Me.Label_SB_Mass_Price.AutoEllipsis = True
    Me.Label_SB_Mass_Price.BackColor = System.Drawing.Color.Transparent
    Me.Label_SB_Mass_Price.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_SB_Mass_Price.ForeColor = System.Drawing.Color.White
    Me.Label_SB_Mass_Price.Location = New System.Drawing.Point(560, 1)
    Me.Label_SB_Mass_Price.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_SB_Mass_Price.Name = "Label_SB_Mass_Price"
    Me.Label_SB_Mass_Price.Padding = New System.Windows.Forms.Padding(2)
    Me.Label_SB_Mass_Price.Size = New System.Drawing.Size(64, 18)
    Me.Label_SB_Mass_Price.TabIndex = 24
    Me.Label_SB_Mass_Price.Text = "|  _Gesamt..."
    '
    'ProgressBar1
    '
    Me.ProgressBar1.Location = New System.Drawing.Point(710, 5)
    Me.ProgressBar1.Name = "ProgressBar1"
    Me.ProgressBar1.Size = New System.Drawing.Size(120, 12)
    Me.ProgressBar1.TabIndex = 23
    Me.ProgressBar1.Visible = False
    '
    'Label_SB_Stopwatch
    '
    Me.Label_SB_Stopwatch.AutoSize = True
    Me.Label_SB_Stopwatch.BackColor = System.Drawing.Color.Transparent
    Me.Label_SB_Stopwatch.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_SB_Stopwatch.ForeColor = System.Drawing.Color.White
    Me.Label_SB_Stopwatch.Location = New System.Drawing.Point(560, 1)
    Me.Label_SB_Stopwatch.Margin = New System.Windows.Forms.Padding(0)
    Me.Label_SB_Stopwatch.Name = "Label_SB_Stopwatch"
    Me.Label_SB_Stopwatch.Padding = New System.Windows.Forms.Padding(2)
  End Sub

End Class
