<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_exchange_rates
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_exchange_rates))
        Me.Panel_ExchangeRates = New System.Windows.Forms.Panel()
        Me.Panel_Update = New System.Windows.Forms.Panel()
        Me.CheckBox_Update = New System.Windows.Forms.CheckBox()
        Me.Label_Date = New System.Windows.Forms.Label()
        Me.Label_Rates = New System.Windows.Forms.Label()
        Me.DataGridView_Rates = New System.Windows.Forms.DataGridView()
        Me.Button_Update_ECB = New System.Windows.Forms.Button()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.lbl_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_ExchangeRates.SuspendLayout()
        Me.Panel_Update.SuspendLayout()
        CType(Me.DataGridView_Rates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_ExchangeRates
        '
        Me.Panel_ExchangeRates.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_ExchangeRates.Controls.Add(Me.Panel_Update)
        Me.Panel_ExchangeRates.Controls.Add(Me.Label_Date)
        Me.Panel_ExchangeRates.Controls.Add(Me.Label_Rates)
        Me.Panel_ExchangeRates.Controls.Add(Me.DataGridView_Rates)
        Me.Panel_ExchangeRates.Controls.Add(Me.Button_Update_ECB)
        Me.Panel_ExchangeRates.Location = New System.Drawing.Point(0, 39)
        Me.Panel_ExchangeRates.Name = "Panel_ExchangeRates"
        Me.Panel_ExchangeRates.Size = New System.Drawing.Size(520, 369)
        Me.Panel_ExchangeRates.TabIndex = 31
        '
        'Panel_Update
        '
        Me.Panel_Update.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Update.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Update.Controls.Add(Me.CheckBox_Update)
        Me.Panel_Update.Location = New System.Drawing.Point(10, 302)
        Me.Panel_Update.Name = "Panel_Update"
        Me.Panel_Update.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Update.TabIndex = 33
        '
        'CheckBox_Update
        '
        Me.CheckBox_Update.AutoSize = True
        Me.CheckBox_Update.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Update.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_Update.Name = "CheckBox_Update"
        Me.CheckBox_Update.Size = New System.Drawing.Size(398, 17)
        Me.CheckBox_Update.TabIndex = 1
        Me.CheckBox_Update.Text = "_bei Programmstart automatisch aktualisieren (Internet-Verbindung erforderlich) "
        Me.CheckBox_Update.UseVisualStyleBackColor = False
        '
        'Label_Date
        '
        Me.Label_Date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Date.ForeColor = System.Drawing.Color.Black
        Me.Label_Date.Location = New System.Drawing.Point(289, 12)
        Me.Label_Date.Name = "Label_Date"
        Me.Label_Date.Size = New System.Drawing.Size(213, 13)
        Me.Label_Date.TabIndex = 32
        Me.Label_Date.Text = "_Letzte Aktualisierung: 24.10.2018"
        Me.Label_Date.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label_Rates
        '
        Me.Label_Rates.AutoSize = True
        Me.Label_Rates.ForeColor = System.Drawing.Color.Black
        Me.Label_Rates.Location = New System.Drawing.Point(10, 12)
        Me.Label_Rates.Name = "Label_Rates"
        Me.Label_Rates.Size = New System.Drawing.Size(126, 13)
        Me.Label_Rates.TabIndex = 31
        Me.Label_Rates.Text = "_Wechselkurse: 1,00 € ="
        '
        'DataGridView_Rates
        '
        Me.DataGridView_Rates.AllowUserToAddRows = False
        Me.DataGridView_Rates.AllowUserToDeleteRows = False
        Me.DataGridView_Rates.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Rates.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_Rates.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Rates.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Rates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Rates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_Rates.ColumnHeadersHeight = 24
        Me.DataGridView_Rates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Rates.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_Rates.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Rates.EnableHeadersVisualStyles = False
        Me.DataGridView_Rates.GridColor = System.Drawing.Color.White
        Me.DataGridView_Rates.Location = New System.Drawing.Point(10, 30)
        Me.DataGridView_Rates.MultiSelect = False
        Me.DataGridView_Rates.Name = "DataGridView_Rates"
        Me.DataGridView_Rates.ReadOnly = True
        Me.DataGridView_Rates.RowHeadersVisible = False
        Me.DataGridView_Rates.RowTemplate.Height = 17
        Me.DataGridView_Rates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Rates.ShowCellErrors = False
        Me.DataGridView_Rates.ShowCellToolTips = False
        Me.DataGridView_Rates.ShowEditingIcon = False
        Me.DataGridView_Rates.ShowRowErrors = False
        Me.DataGridView_Rates.Size = New System.Drawing.Size(500, 266)
        Me.DataGridView_Rates.TabIndex = 30
        Me.DataGridView_Rates.TabStop = False
        '
        'Button_Update_ECB
        '
        Me.Button_Update_ECB.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Update_ECB.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Update_ECB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Update_ECB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Update_ECB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Update_ECB.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Update_ECB.ForeColor = System.Drawing.Color.Black
        Me.Button_Update_ECB.Image = My.Resources.Resources.update_16
        Me.Button_Update_ECB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Update_ECB.Location = New System.Drawing.Point(394, 334)
        Me.Button_Update_ECB.Name = "Button_Update_ECB"
        Me.Button_Update_ECB.Size = New System.Drawing.Size(116, 26)
        Me.Button_Update_ECB.TabIndex = 29
        Me.Button_Update_ECB.TabStop = False
        Me.Button_Update_ECB.Text = "_Aktualisieren"
        Me.Button_Update_ECB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Update_ECB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Update_ECB.UseVisualStyleBackColor = False
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(465, 470)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 46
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
        Me.Button_Cancel.Location = New System.Drawing.Point(396, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 7
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 420)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(646, 44)
        Me.Panel_Buttonbar.TabIndex = 30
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
        Me.Button_Apply.Location = New System.Drawing.Point(274, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 8
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.lbl_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(646, 38)
        Me.Panel_Head.TabIndex = 29
        '
        'lbl_Head
        '
        Me.lbl_Head.AutoSize = True
        Me.lbl_Head.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.lbl_Head.Location = New System.Drawing.Point(60, 11)
        Me.lbl_Head.Name = "lbl_Head"
        Me.lbl_Head.Size = New System.Drawing.Size(143, 23)
        Me.lbl_Head.TabIndex = 1
        Me.lbl_Head.Text = "_WECHSELKURSE"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.White
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.currency_update_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(48, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'frm_sysalio_exchange_rates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(540, 506)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_ExchangeRates)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_exchange_rates"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_exchange_rates"
        Me.Panel_ExchangeRates.ResumeLayout(False)
        Me.Panel_ExchangeRates.PerformLayout()
        Me.Panel_Update.ResumeLayout(False)
        Me.Panel_Update.PerformLayout()
        CType(Me.DataGridView_Rates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As Panel
    Friend WithEvents lbl_Head As Label
    Friend WithEvents Panel_HeadIcon As Panel
    Friend WithEvents Panel_Buttonbar As Panel
    Friend WithEvents Button_Cancel As Button
    Friend WithEvents Button_Apply As Button
    Friend WithEvents Panel_ExchangeRates As Panel
    Friend WithEvents Button_Update_ECB As Button
    Friend WithEvents DataGridView_Rates As DataGridView
    Friend WithEvents Label_Date As Label
    Friend WithEvents Label_Rates As Label
    Friend WithEvents Panel_Update As Panel
    Friend WithEvents CheckBox_Update As CheckBox
    Friend WithEvents Button_Focus As Button
End Class
