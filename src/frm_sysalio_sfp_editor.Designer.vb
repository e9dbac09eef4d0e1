<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_sfp_editor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_sfp_editor))
        Me.Panel_DGV = New System.Windows.Forms.Panel()
        Me.DataGridView_CheckBoxes = New System.Windows.Forms.DataGridView()
        Me.Panel_Auswahl_Info = New System.Windows.Forms.Panel()
        Me.Label_Auswahl_Info_Bottom = New System.Windows.Forms.Label()
        Me.Label_Auswahl_lnfo = New System.Windows.Forms.Label()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Label_MatAnz = New System.Windows.Forms.Label()
        Me.Label_TypAnz = New System.Windows.Forms.Label()
        Me.Label_Info = New System.Windows.Forms.Label()
        Me.CheckBox_ShowFavs = New System.Windows.Forms.CheckBox()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_DGV.SuspendLayout()
        CType(Me.DataGridView_CheckBoxes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Auswahl_Info.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_DGV
        '
        Me.Panel_DGV.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_DGV.Controls.Add(Me.DataGridView_CheckBoxes)
        Me.Panel_DGV.Controls.Add(Me.Panel_Auswahl_Info)
        Me.Panel_DGV.Location = New System.Drawing.Point(0, 39)
        Me.Panel_DGV.Name = "Panel_DGV"
        Me.Panel_DGV.Size = New System.Drawing.Size(640, 360)
        Me.Panel_DGV.TabIndex = 46
        '
        'DataGridView_CheckBoxes
        '
        Me.DataGridView_CheckBoxes.AllowUserToAddRows = False
        Me.DataGridView_CheckBoxes.AllowUserToDeleteRows = False
        Me.DataGridView_CheckBoxes.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_CheckBoxes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_CheckBoxes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView_CheckBoxes.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_CheckBoxes.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DataGridView_CheckBoxes.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_CheckBoxes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_CheckBoxes.ColumnHeadersHeight = 48
        Me.DataGridView_CheckBoxes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_CheckBoxes.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_CheckBoxes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_CheckBoxes.EnableHeadersVisualStyles = False
        Me.DataGridView_CheckBoxes.GridColor = System.Drawing.Color.White
        Me.DataGridView_CheckBoxes.Location = New System.Drawing.Point(10, 40)
        Me.DataGridView_CheckBoxes.MultiSelect = False
        Me.DataGridView_CheckBoxes.Name = "DataGridView_CheckBoxes"
        Me.DataGridView_CheckBoxes.ReadOnly = True
        Me.DataGridView_CheckBoxes.RowHeadersVisible = False
        Me.DataGridView_CheckBoxes.RowTemplate.Height = 17
        Me.DataGridView_CheckBoxes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_CheckBoxes.ShowCellErrors = False
        Me.DataGridView_CheckBoxes.ShowCellToolTips = False
        Me.DataGridView_CheckBoxes.ShowEditingIcon = False
        Me.DataGridView_CheckBoxes.ShowRowErrors = False
        Me.DataGridView_CheckBoxes.Size = New System.Drawing.Size(620, 310)
        Me.DataGridView_CheckBoxes.TabIndex = 46
        Me.DataGridView_CheckBoxes.TabStop = False
        '
        'Panel_Auswahl_Info
        '
        Me.Panel_Auswahl_Info.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Auswahl_Info.Controls.Add(Me.Label_Auswahl_Info_Bottom)
        Me.Panel_Auswahl_Info.Controls.Add(Me.Label_Auswahl_lnfo)
        Me.Panel_Auswahl_Info.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Auswahl_Info.Name = "Panel_Auswahl_Info"
        Me.Panel_Auswahl_Info.Size = New System.Drawing.Size(620, 25)
        Me.Panel_Auswahl_Info.TabIndex = 47
        '
        'Label_Auswahl_Info_Bottom
        '
        Me.Label_Auswahl_Info_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_Auswahl_Info_Bottom.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Auswahl_Info_Bottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Auswahl_Info_Bottom.Location = New System.Drawing.Point(0, 23)
        Me.Label_Auswahl_Info_Bottom.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_Auswahl_Info_Bottom.Name = "Label_Auswahl_Info_Bottom"
        Me.Label_Auswahl_Info_Bottom.Size = New System.Drawing.Size(620, 2)
        Me.Label_Auswahl_Info_Bottom.TabIndex = 19
        Me.Label_Auswahl_Info_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Auswahl_lnfo
        '
        Me.Label_Auswahl_lnfo.AutoEllipsis = True
        Me.Label_Auswahl_lnfo.BackColor = System.Drawing.Color.Transparent
        Me.Label_Auswahl_lnfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Auswahl_lnfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Auswahl_lnfo.Location = New System.Drawing.Point(2, 5)
        Me.Label_Auswahl_lnfo.Name = "Label_Auswahl_lnfo"
        Me.Label_Auswahl_lnfo.Size = New System.Drawing.Size(497, 16)
        Me.Label_Auswahl_lnfo.TabIndex = 2
        Me.Label_Auswahl_lnfo.Text = "_Warmgewalzter gleichschenkliger rundkantiger Winkelstahl nach DIN EN 10056-1 (D" &
    "IN 1028, etc.)"
        Me.Label_Auswahl_lnfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Auswahl_lnfo.UseMnemonic = False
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
        Me.Button_Cancel.Location = New System.Drawing.Point(511, 9)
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
        Me.Panel_Buttonbar.Controls.Add(Me.Label_MatAnz)
        Me.Panel_Buttonbar.Controls.Add(Me.Label_TypAnz)
        Me.Panel_Buttonbar.Controls.Add(Me.Label_Info)
        Me.Panel_Buttonbar.Controls.Add(Me.CheckBox_ShowFavs)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 420)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(752, 44)
        Me.Panel_Buttonbar.TabIndex = 47
        '
        'Label_MatAnz
        '
        Me.Label_MatAnz.AutoSize = True
        Me.Label_MatAnz.BackColor = System.Drawing.Color.Transparent
        Me.Label_MatAnz.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_MatAnz.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_MatAnz.Location = New System.Drawing.Point(145, 21)
        Me.Label_MatAnz.Name = "Label_MatAnz"
        Me.Label_MatAnz.Size = New System.Drawing.Size(112, 15)
        Me.Label_MatAnz.TabIndex = 27
        Me.Label_MatAnz.Text = "_Materialien: 1234"
        '
        'Label_TypAnz
        '
        Me.Label_TypAnz.AutoSize = True
        Me.Label_TypAnz.BackColor = System.Drawing.Color.Transparent
        Me.Label_TypAnz.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TypAnz.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_TypAnz.Location = New System.Drawing.Point(145, 6)
        Me.Label_TypAnz.Name = "Label_TypAnz"
        Me.Label_TypAnz.Size = New System.Drawing.Size(176, 15)
        Me.Label_TypAnz.TabIndex = 26
        Me.Label_TypAnz.Text = "_Halbzeug-Abmessungen: 1234"
        '
        'Label_Info
        '
        Me.Label_Info.AutoSize = True
        Me.Label_Info.BackColor = System.Drawing.Color.Transparent
        Me.Label_Info.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label_Info.Location = New System.Drawing.Point(145, 21)
        Me.Label_Info.Name = "Label_Info"
        Me.Label_Info.Size = New System.Drawing.Size(209, 15)
        Me.Label_Info.TabIndex = 24
        Me.Label_Info.Text = "_Aktualisierung läuft - bitte warten ..."
        Me.Label_Info.Visible = False
        '
        'CheckBox_ShowFavs
        '
        Me.CheckBox_ShowFavs.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox_ShowFavs.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.CheckBox_ShowFavs.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.CheckBox_ShowFavs.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.CheckBox_ShowFavs.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.CheckBox_ShowFavs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.CheckBox_ShowFavs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_ShowFavs.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_ShowFavs.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_ShowFavs.Image = My.Resources.Resources.fav_16
        Me.CheckBox_ShowFavs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CheckBox_ShowFavs.Location = New System.Drawing.Point(10, 9)
        Me.CheckBox_ShowFavs.Name = "CheckBox_ShowFavs"
        Me.CheckBox_ShowFavs.Size = New System.Drawing.Size(130, 26)
        Me.CheckBox_ShowFavs.TabIndex = 23
        Me.CheckBox_ShowFavs.Text = "_Favoriten zeigen"
        Me.CheckBox_ShowFavs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBox_ShowFavs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckBox_ShowFavs.UseVisualStyleBackColor = False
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
        Me.Button_Apply.Location = New System.Drawing.Point(389, 9)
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
        Me.Panel_Head.Size = New System.Drawing.Size(752, 38)
        Me.Panel_Head.TabIndex = 23
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(452, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_HALBZEUG-EDITOR - Werkstoff-Zuordnungen bearbeiten"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.prop_mat_tab_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(575, 470)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 52
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'frm_sysalio_sfp_editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(660, 509)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_DGV)
        Me.Controls.Add(Me.Panel_Head)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(640, 235)
        Me.Name = "frm_sysalio_sfp_editor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_sfp_editor"
        Me.Panel_DGV.ResumeLayout(False)
        CType(Me.DataGridView_CheckBoxes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Auswahl_Info.ResumeLayout(False)
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Buttonbar.PerformLayout()
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_DGV As System.Windows.Forms.Panel
    Friend WithEvents Panel_Auswahl_Info As System.Windows.Forms.Panel
    Friend WithEvents Label_Auswahl_lnfo As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents CheckBox_ShowFavs As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Info As System.Windows.Forms.Label
    Friend WithEvents Label_TypAnz As System.Windows.Forms.Label
    Friend WithEvents Label_MatAnz As System.Windows.Forms.Label
    Friend WithEvents Label_Auswahl_Info_Bottom As System.Windows.Forms.Label
    Friend WithEvents DataGridView_CheckBoxes As System.Windows.Forms.DataGridView
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
End Class
