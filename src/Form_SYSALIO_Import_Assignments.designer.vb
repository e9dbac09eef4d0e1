<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SYSALIO_Import_Assignments
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_Import_Assignments))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Imp_Config_Anz = New System.Windows.Forms.Label()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Del_All = New System.Windows.Forms.Button()
        Me.Button_Del_Assignment = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_Assignments = New System.Windows.Forms.Panel()
        Me.DataGridView_Import_Assignments = New System.Windows.Forms.DataGridView()
        Me.Panel_Descr = New System.Windows.Forms.Panel()
        Me.Label_Descr = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Assignments.SuspendLayout()
        CType(Me.DataGridView_Import_Assignments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Descr.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Imp_Config_Anz)
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(662, 38)
        Me.Panel_Head.TabIndex = 27
        '
        'Label_Imp_Config_Anz
        '
        Me.Label_Imp_Config_Anz.AutoSize = True
        Me.Label_Imp_Config_Anz.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Imp_Config_Anz.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Imp_Config_Anz.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Imp_Config_Anz.Location = New System.Drawing.Point(299, 16)
        Me.Label_Imp_Config_Anz.Name = "Label_Imp_Config_Anz"
        Me.Label_Imp_Config_Anz.Padding = New System.Windows.Forms.Padding(2)
        Me.Label_Imp_Config_Anz.Size = New System.Drawing.Size(17, 18)
        Me.Label_Imp_Config_Anz.TabIndex = 127
        Me.Label_Imp_Config_Anz.Text = "1"
        Me.Label_Imp_Config_Anz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(60, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(233, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_HALBZEUG-ZUORDNUNGEN"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.imp_assignments_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(575, 425)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 51
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Del_All)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Del_Assignment)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 372)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(662, 44)
        Me.Panel_Buttonbar.TabIndex = 50
        '
        'Button_Del_All
        '
        Me.Button_Del_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Del_All.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Del_All.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Del_All.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Del_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Del_All.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Del_All.ForeColor = System.Drawing.Color.Black
        Me.Button_Del_All.Image = My.Resources.Resources.editor_data_delete_all_16
        Me.Button_Del_All.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Del_All.Location = New System.Drawing.Point(202, 9)
        Me.Button_Del_All.Name = "Button_Del_All"
        Me.Button_Del_All.Size = New System.Drawing.Size(186, 26)
        Me.Button_Del_All.TabIndex = 11
        Me.Button_Del_All.TabStop = False
        Me.Button_Del_All.Text = "_alle Zuordnungen löschen"
        Me.Button_Del_All.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Del_All.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Del_All.UseVisualStyleBackColor = False
        '
        'Button_Del_Assignment
        '
        Me.Button_Del_Assignment.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Del_Assignment.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Del_Assignment.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Del_Assignment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Del_Assignment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Del_Assignment.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Del_Assignment.ForeColor = System.Drawing.Color.Black
        Me.Button_Del_Assignment.Image = My.Resources.Resources.editor_data_remove_16
        Me.Button_Del_Assignment.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Del_Assignment.Location = New System.Drawing.Point(10, 9)
        Me.Button_Del_Assignment.Name = "Button_Del_Assignment"
        Me.Button_Del_Assignment.Size = New System.Drawing.Size(186, 26)
        Me.Button_Del_Assignment.TabIndex = 10
        Me.Button_Del_Assignment.TabStop = False
        Me.Button_Del_Assignment.Text = "_Zuordnung löschen"
        Me.Button_Del_Assignment.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Del_Assignment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Del_Assignment.UseVisualStyleBackColor = False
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
        Me.Button_Cancel.Location = New System.Drawing.Point(534, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 8
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Apply.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_Apply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Apply.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Apply.ForeColor = System.Drawing.Color.Black
        Me.Button_Apply.Image = My.Resources.Resources.imp_save_16
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(412, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 9
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Speichern"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Panel_Assignments
        '
        Me.Panel_Assignments.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Assignments.Controls.Add(Me.DataGridView_Import_Assignments)
        Me.Panel_Assignments.Controls.Add(Me.Panel_Descr)
        Me.Panel_Assignments.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Assignments.Name = "Panel_Assignments"
        Me.Panel_Assignments.Size = New System.Drawing.Size(650, 327)
        Me.Panel_Assignments.TabIndex = 52
        '
        'DataGridView_Import_Assignments
        '
        Me.DataGridView_Import_Assignments.AllowUserToAddRows = False
        Me.DataGridView_Import_Assignments.AllowUserToDeleteRows = False
        Me.DataGridView_Import_Assignments.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Import_Assignments.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_Import_Assignments.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Import_Assignments.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Import_Assignments.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Import_Assignments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_Import_Assignments.ColumnHeadersHeight = 32
        Me.DataGridView_Import_Assignments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Import_Assignments.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_Import_Assignments.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Import_Assignments.EnableHeadersVisualStyles = False
        Me.DataGridView_Import_Assignments.GridColor = System.Drawing.Color.White
        Me.DataGridView_Import_Assignments.Location = New System.Drawing.Point(10, 41)
        Me.DataGridView_Import_Assignments.MultiSelect = False
        Me.DataGridView_Import_Assignments.Name = "DataGridView_Import_Assignments"
        Me.DataGridView_Import_Assignments.ReadOnly = True
        Me.DataGridView_Import_Assignments.RowHeadersVisible = False
        Me.DataGridView_Import_Assignments.RowTemplate.Height = 17
        Me.DataGridView_Import_Assignments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Import_Assignments.ShowCellErrors = False
        Me.DataGridView_Import_Assignments.ShowCellToolTips = False
        Me.DataGridView_Import_Assignments.ShowEditingIcon = False
        Me.DataGridView_Import_Assignments.ShowRowErrors = False
        Me.DataGridView_Import_Assignments.Size = New System.Drawing.Size(620, 272)
        Me.DataGridView_Import_Assignments.TabIndex = 105
        '
        'Panel_Descr
        '
        Me.Panel_Descr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Descr.Controls.Add(Me.Label_Descr)
        Me.Panel_Descr.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Descr.Name = "Panel_Descr"
        Me.Panel_Descr.Size = New System.Drawing.Size(620, 25)
        Me.Panel_Descr.TabIndex = 47
        '
        'Label_Descr
        '
        Me.Label_Descr.AutoEllipsis = True
        Me.Label_Descr.AutoSize = True
        Me.Label_Descr.BackColor = System.Drawing.Color.Transparent
        Me.Label_Descr.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Descr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Descr.Location = New System.Drawing.Point(2, 5)
        Me.Label_Descr.Name = "Label_Descr"
        Me.Label_Descr.Size = New System.Drawing.Size(206, 19)
        Me.Label_Descr.TabIndex = 2
        Me.Label_Descr.Text = "_Import-Konfiguration: _Test"
        Me.Label_Descr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Descr.UseMnemonic = False
        '
        'Form_SYSALIO_Import_Assignments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(684, 465)
        Me.Controls.Add(Me.Panel_Assignments)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(700, 400)
        Me.Name = "Form_SYSALIO_Import_Assignments"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_Import_Assignments"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Assignments.ResumeLayout(False)
        CType(Me.DataGridView_Import_Assignments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Descr.ResumeLayout(False)
        Me.Panel_Descr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_Head As Panel
    Friend WithEvents Label_Head As Label
    Friend WithEvents Panel_HeadIcon As Panel
    Friend WithEvents Button_Focus As Button
    Friend WithEvents Panel_Buttonbar As Panel
    Friend WithEvents Button_Cancel As Button
    Friend WithEvents Button_Apply As Button
    Friend WithEvents Panel_Assignments As Panel
    Friend WithEvents Panel_Descr As Panel
    Friend WithEvents Label_Descr As Label
    Friend WithEvents DataGridView_Import_Assignments As DataGridView
    Friend WithEvents Button_Del_All As Button
    Friend WithEvents Button_Del_Assignment As Button
    Friend WithEvents Label_Imp_Config_Anz As Label
    Friend WithEvents ToolTip1 As ToolTip
End Class
