<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SYSALIO_Print_Reports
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_Print_Reports))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_TB = New System.Windows.Forms.Panel()
        Me.Label_Sub1 = New System.Windows.Forms.Label()
        Me.Button_PrintPreview = New System.Windows.Forms.Button()
        Me.Button_Print = New System.Windows.Forms.Button()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_TB.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(525, 38)
        Me.Panel_Head.TabIndex = 25
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(128, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_DRUCK-MENÜ"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = Global.sysalio.My.Resources.Resources.printer_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(192, 180)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 33
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 130)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(525, 44)
        Me.Panel_Buttonbar.TabIndex = 32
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
        Me.Button_Cancel.Image = Global.sysalio.My.Resources.Resources.cancel_16
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(110, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 8
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Panel_TB
        '
        Me.Panel_TB.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Panel_TB.Controls.Add(Me.Label_Sub1)
        Me.Panel_TB.Controls.Add(Me.Button_PrintPreview)
        Me.Panel_TB.Controls.Add(Me.Button_Print)
        Me.Panel_TB.Location = New System.Drawing.Point(0, 39)
        Me.Panel_TB.Name = "Panel_TB"
        Me.Panel_TB.Size = New System.Drawing.Size(247, 80)
        Me.Panel_TB.TabIndex = 34
        '
        'Label_Sub1
        '
        Me.Label_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_Sub1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Sub1.Location = New System.Drawing.Point(4, 64)
        Me.Label_Sub1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_Sub1.Name = "Label_Sub1"
        Me.Label_Sub1.Size = New System.Drawing.Size(226, 16)
        Me.Label_Sub1.TabIndex = 37
        Me.Label_Sub1.Text = "_Halbzeug-Datenblatt"
        Me.Label_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_PrintPreview
        '
        Me.Button_PrintPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Button_PrintPreview.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PrintPreview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button_PrintPreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_PrintPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PrintPreview.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PrintPreview.ForeColor = System.Drawing.Color.Black
        Me.Button_PrintPreview.Image = Global.sysalio.My.Resources.Resources.printpreview_32
        Me.Button_PrintPreview.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_PrintPreview.Location = New System.Drawing.Point(8, 6)
        Me.Button_PrintPreview.Name = "Button_PrintPreview"
        Me.Button_PrintPreview.Size = New System.Drawing.Size(106, 56)
        Me.Button_PrintPreview.TabIndex = 36
        Me.Button_PrintPreview.TabStop = False
        Me.Button_PrintPreview.Text = "_Druckvorschau"
        Me.Button_PrintPreview.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PrintPreview.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_PrintPreview.UseVisualStyleBackColor = False
        '
        'Button_Print
        '
        Me.Button_Print.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Button_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Print.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button_Print.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Print.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Print.ForeColor = System.Drawing.Color.Black
        Me.Button_Print.Image = Global.sysalio.My.Resources.Resources.printer_32
        Me.Button_Print.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Print.Location = New System.Drawing.Point(118, 6)
        Me.Button_Print.Name = "Button_Print"
        Me.Button_Print.Size = New System.Drawing.Size(106, 56)
        Me.Button_Print.TabIndex = 34
        Me.Button_Print.TabStop = False
        Me.Button_Print.Text = "_Drucken"
        Me.Button_Print.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Print.UseVisualStyleBackColor = False
        '
        'Form_SYSALIO_Print_Reports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(263, 220)
        Me.Controls.Add(Me.Panel_TB)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_Print_Reports"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_Print_Reports"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_TB.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Panel_TB As System.Windows.Forms.Panel
    Friend WithEvents Label_Sub1 As System.Windows.Forms.Label
    Friend WithEvents Button_PrintPreview As System.Windows.Forms.Button
    Friend WithEvents Button_Print As System.Windows.Forms.Button
End Class
