Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_partedit))
        Me.Button_Copy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Copy.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Copy.ForeColor = System.Drawing.Color.Black
        Me.Button_Copy.Image = My.Resources.Resources.copy_16
        Me.Button_Copy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Copy.Location = New System.Drawing.Point(8, 9)
        Me.Button_Copy.Name = "Button_Copy"
        Me.Button_Copy.Size = New System.Drawing.Size(116, 26)
        Me.Button_Copy.TabIndex = 15
        Me.Button_Copy.TabStop = False
        Me.Button_Copy.Text = "_Kopieren"
        Me.Button_Copy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Copy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Copy.UseVisualStyleBackColor = False
        '
        'Button_Exit
        '
        Me.Button_Exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Exit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Exit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Button_Exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Exit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Exit.ForeColor = System.Drawing.Color.Black
        Me.Button_Exit.Image = My.Resources.Resources.exit_16
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(544, 9)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(116, 26)
        Me.Button_Exit.TabIndex = 11
        Me.Button_Exit.Text = "_Beenden"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Exit.UseVisualStyleBackColor = False
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cancel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Cancel.ForeColor = System.Drawing.Color.Black
        Me.Button_Cancel.Image = My.Resources.Resources.cancel_16
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(392, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 7
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Apply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Button_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Apply.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Apply.ForeColor = System.Drawing.Color.Black
        Me.Button_Apply.Image = My.Resources.Resources.accept_16
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(270, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 8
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
        Me.Panel_Head.Size = New System.Drawing.Size(1920, 38)
        Me.Panel_Head.TabIndex = 21
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 9)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(309, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_STÜCKLISTENPOSITION HINZUFÜGEN"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.rec_add_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'ToolTip_Info_CL
        '
        Me.ToolTip_Info_CL.OwnerDraw = True
        '
        'Label_AuswahlText_Original
        '
        Me.Label_AuswahlText_Original.BackColor = System.Drawing.Color.Transparent
        Me.Label_AuswahlText_Original.ForeColor = System.Drawing.Color.Black
        Me.Label_AuswahlText_Original.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_AuswahlText_Original.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_AuswahlText_Original.Location = New System.Drawing.Point(737, 780)
        Me.Label_AuswahlText_Original.Name = "Label_AuswahlText_Original"
        Me.Label_AuswahlText_Original.Size = New System.Drawing.Size(304, 22)
        Me.Label_AuswahlText_Original.TabIndex = 55
        Me.Label_AuswahlText_Original.Text = "---"
        Me.Label_AuswahlText_Original.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_AuswahlText_Original.Visible = False
        '
        'Label_HZ_Text_Original
        '
        Me.Label_HZ_Text_Original.AutoEllipsis = True
        Me.Label_HZ_Text_Original.BackColor = System.Drawing.Color.Transparent
        Me.Label_HZ_Text_Original.ForeColor = System.Drawing.Color.Black
        Me.Label_HZ_Text_Original.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_HZ_Text_Original.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_HZ_Text_Original.Location = New System.Drawing.Point(108, 780)
        Me.Label_HZ_Text_Original.Name = "Label_HZ_Text_Original"
        Me.Label_HZ_Text_Original.Size = New System.Drawing.Size(276, 22)
        Me.Label_HZ_Text_Original.TabIndex = 54
        Me.Label_HZ_Text_Original.Text = "---"
        Me.Label_HZ_Text_Original.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_HZ_Text_Original.UseMnemonic = False
        Me.Label_HZ_Text_Original.Visible = False
        '
        'Button_DeflectionCalc
        '
        Me.Button_DeflectionCalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_DeflectionCalc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_DeflectionCalc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_DeflectionCalc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_DeflectionCalc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_DeflectionCalc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_DeflectionCalc.ForeColor = System.Drawing.Color.Black
        Me.Button_DeflectionCalc.Image = My.Resources.Resources.deflection_calc_16
        Me.Button_DeflectionCalc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DeflectionCalc.Location = New System.Drawing.Point(727, 9)
        Me.Button_DeflectionCalc.Name = "Button_DeflectionCalc"
        Me.Button_DeflectionCalc.Size = New System.Drawing.Size(116, 26)
        Me.Button_DeflectionCalc.TabIndex = 19
        Me.Button_DeflectionCalc.TabStop = False
        Me.Button_DeflectionCalc.Text = "Deflection.Calc"
        Me.Button_DeflectionCalc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_DeflectionCalc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DeflectionCalc.UseVisualStyleBackColor = False
        '
        'frm_sysalio_partedit
        '
        Me.AcceptButton = Me.Button_Apply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(2014, 807)
        Me.Controls.Add(Me.Label_AuswahlText_Original)
        Me.Controls.Add(Me.Label_HZ_Text_Original)
        Me.Controls.Add(Me.Panel_PartEdit)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_partedit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frm_sysalio_partedit"
        Me.Panel_PartEdit.ResumeLayout(False)
        CType(Me.PictureBox_Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Ao_V.ResumeLayout(False)
        Me.Panel_V.ResumeLayout(False)
        Me.Panel_Ao.ResumeLayout(False)
        CType(Me.PictureBox_Disabled2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Empty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PictureBox_GFX.ResumeLayout(False)
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Custom.ResumeLayout(False)
        Me.Panel_Brass.ResumeLayout(False)
        Me.Panel_Alu.ResumeLayout(False)
        Me.Panel_Mass_Price.ResumeLayout(False)
        Me.Panel_EPreis.ResumeLayout(False)
        Me.Panel_EMasse.ResumeLayout(False)
        CType(Me.picCommercial_kg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Editor.ResumeLayout(False)
        CType(Me.DataGridView_Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_TB_View.ResumeLayout(False)
        Me.Panel_TB_Filter.ResumeLayout(False)
        Me.Panel_Choice.ResumeLayout(False)
        Me.Panel_Mat.ResumeLayout(False)
        Me.Panel_Auswahl.ResumeLayout(False)
        CType(Me.picDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_AuswahlInfo.ResumeLayout(False)
        Me.Panel_AuswahlInfo.PerformLayout()
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_TB_MaterialGroup.ResumeLayout(False)
        Me.Panel_VA.ResumeLayout(False)
        Me.Panel_Stahl.ResumeLayout(False)
        Me.Panel_Gehrung.ResumeLayout(False)
        Me.Panel_CuttingLoss_Beta.ResumeLayout(False)
        Me.Panel_CuttingLoss_Alpha.ResumeLayout(False)
        Me.Panel_MiterCut.ResumeLayout(False)
        Me.Panel_MiterCut_Info.ResumeLayout(False)
        Me.Panel_MiterCut_Info.PerformLayout()
        CType(Me.PictureBox_Info_CL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Beta.ResumeLayout(False)
        Me.Panel_Beta.PerformLayout()
        CType(Me.PictureBox_Warning_Beta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Alpha.ResumeLayout(False)
        Me.Panel_Alpha.PerformLayout()
        CType(Me.PictureBox_Warning_Alpha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Halbzeug.ResumeLayout(False)
        Me.Panel_HZ.ResumeLayout(False)
        Me.Panel_Bem.ResumeLayout(False)
        Me.Panel_Bem.PerformLayout()
        Me.Panel_Tolerances.ResumeLayout(False)
        Me.Panel_Tol_manuell.ResumeLayout(False)
        Me.Panel_Tol1.ResumeLayout(False)
        Me.Panel_Tol1.PerformLayout()
        Me.Panel_Tol2.ResumeLayout(False)
        Me.Panel_Tol2.PerformLayout()
        Me.Panel_Tol_Class.ResumeLayout(False)
        Me.Panel_Tol_Option.ResumeLayout(False)
        Me.Panel_Tol_Option.PerformLayout()
        Me.Panel_Length.ResumeLayout(False)
        Me.Panel_Length.PerformLayout()
        Me.Panel_Descr.ResumeLayout(False)
        Me.Panel_Descr.PerformLayout()
        Me.Panel_ZNr.ResumeLayout(False)
        Me.Panel_ZNr.PerformLayout()
        Me.Panel_Stck.ResumeLayout(False)
        Me.Panel_Stck.PerformLayout()
        Me.Panel_Pos.ResumeLayout(False)
        Me.Panel_Pos.PerformLayout()
        Me.Panel_HAuswahl_Info.ResumeLayout(False)
        Me.Panel_HAuswahl_Info.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
