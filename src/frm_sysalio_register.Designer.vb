Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_register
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_register))
    Me.Panel_Register = New System.Windows.Forms.Panel()
    Me.Label_Register = New System.Windows.Forms.Label()
    Me.Button_PasteCode = New System.Windows.Forms.Button()
    Me.Panel_Key = New System.Windows.Forms.Panel()
    Me.Label_Key0 = New System.Windows.Forms.Label()
    Me.TextBox_Key0 = New System.Windows.Forms.TextBox()
    Me.TextBox_Key3 = New System.Windows.Forms.TextBox()
    Me.Label_Key3 = New System.Windows.Forms.Label()
    Me.TextBox_Key2 = New System.Windows.Forms.TextBox()
    Me.Label_Key2 = New System.Windows.Forms.Label()
    Me.TextBox_Key1 = New System.Windows.Forms.TextBox()
    Me.Label_Key1 = New System.Windows.Forms.Label()
    Me.Panel_KdNr = New System.Windows.Forms.Panel()
    Me.TextBox_KdNr = New System.Windows.Forms.TextBox()
    Me.Label_KdNr = New System.Windows.Forms.Label()
    Me.Panel_KdName = New System.Windows.Forms.Panel()
    Me.TextBox_KdName = New System.Windows.Forms.TextBox()
    Me.Label_KdName = New System.Windows.Forms.Label()
    Me.Button_Cancel = New System.Windows.Forms.Button()
    Me.Panel_Head = New System.Windows.Forms.Panel()
    Me.Label_Head = New System.Windows.Forms.Label()
    Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
    Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
    Me.Button_Apply = New System.Windows.Forms.Button()
    Me.Button_Focus = New System.Windows.Forms.Button()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.Panel_Register.SuspendLayout()
    Me.Panel_Key.SuspendLayout()
    Me.Panel_KdNr.SuspendLayout()
    Me.Panel_KdName.SuspendLayout()
    Me.Panel_Head.SuspendLayout()
    Me.Panel_Buttonbar.SuspendLayout()
    Me.SuspendLayout()
    '
    'Panel_Register
    '
    Me.Panel_Register.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Panel_Register.Controls.Add(Me.Label_Register)
    Me.Panel_Register.Controls.Add(Me.Button_PasteCode)
    Me.Panel_Register.Controls.Add(Me.Panel_Key)
    Me.Panel_Register.Controls.Add(Me.Panel_KdNr)
    Me.Panel_Register.Controls.Add(Me.Panel_KdName)
    Me.Panel_Register.Location = New System.Drawing.Point(0, 39)
    Me.Panel_Register.Name = "Panel_Register"
    Me.Panel_Register.Size = New System.Drawing.Size(420, 117)
    Me.Panel_Register.TabIndex = 12
    '
    'Label_Register
    '
    Me.Label_Register.AutoSize = True
    Me.Label_Register.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Register.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.Label_Register.Location = New System.Drawing.Point(10, 10)
    Me.Label_Register.Name = "Label_Register"
    Me.Label_Register.Size = New System.Drawing.Size(159, 19)
    Me.Label_Register.TabIndex = 36
    Me.Label_Register.Text = "_Ihre Freischalt-Daten"
    '
    'Button_PasteCode
    '
    Me.Button_PasteCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
    Me.Button_PasteCode.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
    Me.Button_PasteCode.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_PasteCode.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_PasteCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_PasteCode.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_PasteCode.ForeColor = System.Drawing.Color.Black
    Me.Button_PasteCode.Image = My.Resources.Resources.paste_16
    Me.Button_PasteCode.Location = New System.Drawing.Point(387, 85)
    Me.Button_PasteCode.Name = "Button_PasteCode"
    Me.Button_PasteCode.Size = New System.Drawing.Size(22, 22)
    Me.Button_PasteCode.TabIndex = 35
    Me.Button_PasteCode.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_PasteCode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_PasteCode.UseVisualStyleBackColor = False
    '
    'Panel_Key
    '
    Me.Panel_Key.BackgroundImage = My.Resources.Resources.input_400x22
    Me.Panel_Key.Controls.Add(Me.Label_Key0)
    Me.Panel_Key.Controls.Add(Me.TextBox_Key0)
    Me.Panel_Key.Controls.Add(Me.TextBox_Key3)
    Me.Panel_Key.Controls.Add(Me.Label_Key3)
    Me.Panel_Key.Controls.Add(Me.TextBox_Key2)
    Me.Panel_Key.Controls.Add(Me.Label_Key2)
    Me.Panel_Key.Controls.Add(Me.TextBox_Key1)
    Me.Panel_Key.Controls.Add(Me.Label_Key1)
    Me.Panel_Key.Location = New System.Drawing.Point(10, 85)
    Me.Panel_Key.Name = "Panel_Key"
    Me.Panel_Key.Size = New System.Drawing.Size(371, 22)
    Me.Panel_Key.TabIndex = 12
    '
    'Label_Key0
    '
    Me.Label_Key0.BackColor = System.Drawing.Color.Transparent
    Me.Label_Key0.ForeColor = System.Drawing.Color.Black
    Me.Label_Key0.Location = New System.Drawing.Point(174, 2)
    Me.Label_Key0.Name = "Label_Key0"
    Me.Label_Key0.Size = New System.Drawing.Size(10, 18)
    Me.Label_Key0.TabIndex = 7
    Me.Label_Key0.Text = "-"
    Me.Label_Key0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'TextBox_Key0
    '
    Me.TextBox_Key0.BackColor = System.Drawing.Color.White
    Me.TextBox_Key0.ForeColor = System.Drawing.Color.Black
    Me.TextBox_Key0.Location = New System.Drawing.Point(120, 2)
    Me.TextBox_Key0.MaxLength = 5
    Me.TextBox_Key0.Name = "TextBox_Key0"
    Me.TextBox_Key0.Size = New System.Drawing.Size(55, 20)
    Me.TextBox_Key0.TabIndex = 6
    Me.TextBox_Key0.WordWrap = False
    '
    'TextBox_Key3
    '
    Me.TextBox_Key3.BackColor = System.Drawing.Color.White
    Me.TextBox_Key3.ForeColor = System.Drawing.Color.Black
    Me.TextBox_Key3.Location = New System.Drawing.Point(315, 2)
    Me.TextBox_Key3.MaxLength = 5
    Me.TextBox_Key3.Name = "TextBox_Key3"
    Me.TextBox_Key3.Size = New System.Drawing.Size(55, 20)
    Me.TextBox_Key3.TabIndex = 5
    Me.TextBox_Key3.WordWrap = False
    '
    'Label_Key3
    '
    Me.Label_Key3.BackColor = System.Drawing.Color.Transparent
    Me.Label_Key3.ForeColor = System.Drawing.Color.Black
    Me.Label_Key3.Location = New System.Drawing.Point(305, 2)
    Me.Label_Key3.Name = "Label_Key3"
    Me.Label_Key3.Size = New System.Drawing.Size(10, 18)
    Me.Label_Key3.TabIndex = 4
    Me.Label_Key3.Text = "-"
    Me.Label_Key3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'TextBox_Key2
    '
    Me.TextBox_Key2.BackColor = System.Drawing.Color.White
    Me.TextBox_Key2.ForeColor = System.Drawing.Color.Black
    Me.TextBox_Key2.Location = New System.Drawing.Point(250, 2)
    Me.TextBox_Key2.MaxLength = 5
    Me.TextBox_Key2.Name = "TextBox_Key2"
    Me.TextBox_Key2.Size = New System.Drawing.Size(55, 20)
    Me.TextBox_Key2.TabIndex = 3
    Me.TextBox_Key2.WordWrap = False
    '
    'Label_Key2
    '
    Me.Label_Key2.BackColor = System.Drawing.Color.Transparent
    Me.Label_Key2.ForeColor = System.Drawing.Color.Black
    Me.Label_Key2.Location = New System.Drawing.Point(240, 2)
    Me.Label_Key2.Name = "Label_Key2"
    Me.Label_Key2.Size = New System.Drawing.Size(10, 18)
    Me.Label_Key2.TabIndex = 2
    Me.Label_Key2.Text = "-"
    Me.Label_Key2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'TextBox_Key1
    '
    Me.TextBox_Key1.BackColor = System.Drawing.Color.White
    Me.TextBox_Key1.ForeColor = System.Drawing.Color.Black
    Me.TextBox_Key1.Location = New System.Drawing.Point(185, 2)
    Me.TextBox_Key1.MaxLength = 5
    Me.TextBox_Key1.Name = "TextBox_Key1"
    Me.TextBox_Key1.Size = New System.Drawing.Size(55, 20)
    Me.TextBox_Key1.TabIndex = 1
    Me.TextBox_Key1.WordWrap = False
    '
    'Label_Key1
    '
    Me.Label_Key1.BackColor = System.Drawing.Color.Transparent
    Me.Label_Key1.ForeColor = System.Drawing.Color.Black
    Me.Label_Key1.Location = New System.Drawing.Point(5, 2)
    Me.Label_Key1.Name = "Label_Key1"
    Me.Label_Key1.Size = New System.Drawing.Size(115, 18)
    Me.Label_Key1.TabIndex = 0
    Me.Label_Key1.Text = "_Freischalt-Code:"
    Me.Label_Key1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Panel_KdNr
    '
    Me.Panel_KdNr.BackgroundImage = My.Resources.Resources.input_200x22
    Me.Panel_KdNr.Controls.Add(Me.TextBox_KdNr)
    Me.Panel_KdNr.Controls.Add(Me.Label_KdNr)
    Me.Panel_KdNr.Location = New System.Drawing.Point(10, 60)
    Me.Panel_KdNr.Name = "Panel_KdNr"
    Me.Panel_KdNr.Size = New System.Drawing.Size(200, 22)
    Me.Panel_KdNr.TabIndex = 11
    '
    'TextBox_KdNr
    '
    Me.TextBox_KdNr.BackColor = System.Drawing.Color.White
    Me.TextBox_KdNr.ForeColor = System.Drawing.Color.Black
    Me.TextBox_KdNr.Location = New System.Drawing.Point(120, 2)
    Me.TextBox_KdNr.MaxLength = 5
    Me.TextBox_KdNr.Name = "TextBox_KdNr"
    Me.TextBox_KdNr.Size = New System.Drawing.Size(79, 20)
    Me.TextBox_KdNr.TabIndex = 1
    Me.TextBox_KdNr.WordWrap = False
    '
    'Label_KdNr
    '
    Me.Label_KdNr.BackColor = System.Drawing.Color.Transparent
    Me.Label_KdNr.ForeColor = System.Drawing.Color.Black
    Me.Label_KdNr.Location = New System.Drawing.Point(5, 2)
    Me.Label_KdNr.Name = "Label_KdNr"
    Me.Label_KdNr.Size = New System.Drawing.Size(115, 18)
    Me.Label_KdNr.TabIndex = 0
    Me.Label_KdNr.Text = "_Kunden-Nr.:"
    Me.Label_KdNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Panel_KdName
    '
    Me.Panel_KdName.BackgroundImage = My.Resources.Resources.input_400x22
    Me.Panel_KdName.Controls.Add(Me.TextBox_KdName)
    Me.Panel_KdName.Controls.Add(Me.Label_KdName)
    Me.Panel_KdName.Location = New System.Drawing.Point(10, 35)
    Me.Panel_KdName.Name = "Panel_KdName"
    Me.Panel_KdName.Size = New System.Drawing.Size(400, 22)
    Me.Panel_KdName.TabIndex = 10
    '
    'TextBox_KdName
    '
    Me.TextBox_KdName.BackColor = System.Drawing.Color.White
    Me.TextBox_KdName.ForeColor = System.Drawing.Color.Black
    Me.TextBox_KdName.Location = New System.Drawing.Point(120, 2)
    Me.TextBox_KdName.MaxLength = 255
    Me.TextBox_KdName.Name = "TextBox_KdName"
    Me.TextBox_KdName.Size = New System.Drawing.Size(279, 20)
    Me.TextBox_KdName.TabIndex = 1
    Me.TextBox_KdName.WordWrap = False
    '
    'Label_KdName
    '
    Me.Label_KdName.BackColor = System.Drawing.Color.Transparent
    Me.Label_KdName.ForeColor = System.Drawing.Color.Black
    Me.Label_KdName.Location = New System.Drawing.Point(5, 2)
    Me.Label_KdName.Name = "Label_KdName"
    Me.Label_KdName.Size = New System.Drawing.Size(115, 18)
    Me.Label_KdName.TabIndex = 0
    Me.Label_KdName.Text = "_Registriert für:"
    Me.Label_KdName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
    Me.Button_Cancel.Location = New System.Drawing.Point(196, 9)
    Me.Button_Cancel.Name = "Button_Cancel"
    Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
    Me.Button_Cancel.TabIndex = 6
    Me.Button_Cancel.TabStop = False
    Me.Button_Cancel.Text = "_Abbrechen"
    Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_Cancel.UseVisualStyleBackColor = False
    '
    'Panel_Head
    '
    Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
    Me.Panel_Head.Controls.Add(Me.Label_Head)
    Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
    Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
    Me.Panel_Head.Name = "Panel_Head"
    Me.Panel_Head.Size = New System.Drawing.Size(457, 38)
    Me.Panel_Head.TabIndex = 13
    '
    'Label_Head
    '
    Me.Label_Head.AutoSize = True
    Me.Label_Head.BackColor = System.Drawing.Color.Transparent
    Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
    Me.Label_Head.Location = New System.Drawing.Point(48, 11)
    Me.Label_Head.Name = "Label_Head"
    Me.Label_Head.Size = New System.Drawing.Size(202, 23)
    Me.Label_Head.TabIndex = 1
    Me.Label_Head.Text = "_SOFTWARE AKTIVIEREN"
    '
    'Panel_HeadIcon
    '
    Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
    Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.activate_32
    Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
    Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
    Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
    Me.Panel_HeadIcon.TabIndex = 0
    '
    'Panel_Buttonbar
    '
    Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
    Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
    Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
    Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 160)
    Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
    Me.Panel_Buttonbar.Size = New System.Drawing.Size(457, 44)
    Me.Panel_Buttonbar.TabIndex = 14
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
    Me.Button_Apply.Location = New System.Drawing.Point(74, 9)
    Me.Button_Apply.Name = "Button_Apply"
    Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
    Me.Button_Apply.TabIndex = 7
    Me.Button_Apply.TabStop = False
    Me.Button_Apply.Text = "_Übernehmen"
    Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Button_Apply.UseVisualStyleBackColor = False
    '
    'Button_Focus
    '
    Me.Button_Focus.Location = New System.Drawing.Point(354, 210)
    Me.Button_Focus.Name = "Button_Focus"
    Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
    Me.Button_Focus.TabIndex = 48
    Me.Button_Focus.TabStop = False
    Me.Button_Focus.Text = "X"
    Me.Button_Focus.UseVisualStyleBackColor = True
    '
    'ToolTip1
    '
    Me.ToolTip1.IsBalloon = True
    '
    'frm_sysalio_register
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
    Me.CancelButton = Me.Button_Cancel
    Me.ClientSize = New System.Drawing.Size(430, 245)
    Me.Controls.Add(Me.Button_Focus)
    Me.Controls.Add(Me.Panel_Register)
    Me.Controls.Add(Me.Panel_Head)
    Me.Controls.Add(Me.Panel_Buttonbar)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frm_sysalio_register"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "frm_sysalio_register"
    Me.Panel_Register.ResumeLayout(False)
    Me.Panel_Register.PerformLayout()
    Me.Panel_Key.ResumeLayout(False)
    Me.Panel_Key.PerformLayout()
    Me.Panel_KdNr.ResumeLayout(False)
    Me.Panel_KdNr.PerformLayout()
    Me.Panel_KdName.ResumeLayout(False)
    Me.Panel_KdName.PerformLayout()
    Me.Panel_Head.ResumeLayout(False)
    Me.Panel_Head.PerformLayout()
    Me.Panel_Buttonbar.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Panel_Register As Panel
  Friend WithEvents Button_Cancel As Button
  Friend WithEvents Button_Apply As Button
  Friend WithEvents Panel_HeadIcon As Panel
  Friend WithEvents Label_Head As Label
  Friend WithEvents Panel_Head As Panel
  Friend WithEvents Panel_Buttonbar As Panel
  Friend WithEvents Panel_KdName As Panel
  Friend WithEvents TextBox_KdName As TextBox
  Friend WithEvents Label_KdName As Label
  Friend WithEvents Button_Focus As Button
  Friend WithEvents Panel_KdNr As Panel
  Friend WithEvents TextBox_KdNr As TextBox
  Friend WithEvents Label_KdNr As Label
  Friend WithEvents Panel_Key As Panel
  Friend WithEvents TextBox_Key1 As TextBox
  Friend WithEvents Label_Key1 As Label
  Friend WithEvents Label_Key2 As Label
  Friend WithEvents TextBox_Key3 As TextBox
  Friend WithEvents Label_Key3 As Label
  Friend WithEvents TextBox_Key2 As TextBox
  Friend WithEvents Button_PasteCode As Button
  Friend WithEvents ToolTip1 As ToolTip
  Friend WithEvents Label_Register As Label
  Friend WithEvents Label_Key0 As Label
  Friend WithEvents TextBox_Key0 As TextBox
End Class
