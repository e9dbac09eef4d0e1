<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_datawizard_addinfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_datawizard_addinfo))
        Me.Panel_AddInfo = New System.Windows.Forms.Panel()
        Me.Label_AutoCalc = New System.Windows.Forms.Label()
        Me.Panel_AutoCalc = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox_AutoCalc = New System.Windows.Forms.CheckBox()
        Me.Panel_Unit = New System.Windows.Forms.Panel()
        Me.Label_Unit_Text = New System.Windows.Forms.Label()
        Me.TextBox_Unit = New System.Windows.Forms.TextBox()
        Me.Label_Unit = New System.Windows.Forms.Label()
        Me.Panel_Symbol = New System.Windows.Forms.Panel()
        Me.Label_Symbol_Text = New System.Windows.Forms.Label()
        Me.TextBox_Symbol = New System.Windows.Forms.TextBox()
        Me.Label_Symbol = New System.Windows.Forms.Label()
        Me.Panel_Bez = New System.Windows.Forms.Panel()
        Me.Label_Bez_Text = New System.Windows.Forms.Label()
        Me.Label_Bez = New System.Windows.Forms.Label()
        Me.TextBox_Bez = New System.Windows.Forms.TextBox()
        Me.Panel_Typ = New System.Windows.Forms.Panel()
        Me.Button_Combo_Typ = New System.Windows.Forms.Button()
        Me.Label_TypText = New System.Windows.Forms.Label()
        Me.Label_Typ = New System.Windows.Forms.Label()
        Me.ComboBox_Typ = New System.Windows.Forms.ComboBox()
        Me.Label_AddInfo = New System.Windows.Forms.Label()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.PicExist = New System.Windows.Forms.PictureBox()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_AddInfo.SuspendLayout()
        Me.Panel_AutoCalc.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Unit.SuspendLayout()
        Me.Panel_Symbol.SuspendLayout()
        Me.Panel_Bez.SuspendLayout()
        Me.Panel_Typ.SuspendLayout()
        CType(Me.PicExist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_AddInfo
        '
        Me.Panel_AddInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_AddInfo.Controls.Add(Me.Label_AutoCalc)
        Me.Panel_AddInfo.Controls.Add(Me.Panel_AutoCalc)
        Me.Panel_AddInfo.Controls.Add(Me.Panel_Unit)
        Me.Panel_AddInfo.Controls.Add(Me.Panel_Symbol)
        Me.Panel_AddInfo.Controls.Add(Me.Panel_Bez)
        Me.Panel_AddInfo.Controls.Add(Me.Panel_Typ)
        Me.Panel_AddInfo.Controls.Add(Me.Label_AddInfo)
        Me.Panel_AddInfo.Location = New System.Drawing.Point(0, 39)
        Me.Panel_AddInfo.Name = "Panel_AddInfo"
        Me.Panel_AddInfo.Size = New System.Drawing.Size(420, 175)
        Me.Panel_AddInfo.TabIndex = 54
        '
        'Label_AutoCalc
        '
        Me.Label_AutoCalc.BackColor = System.Drawing.Color.Transparent
        Me.Label_AutoCalc.ForeColor = System.Drawing.Color.Black
        Me.Label_AutoCalc.Image = My.Resources.Resources.autocalc_16
        Me.Label_AutoCalc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_AutoCalc.Location = New System.Drawing.Point(216, 106)
        Me.Label_AutoCalc.Name = "Label_AutoCalc"
        Me.Label_AutoCalc.Size = New System.Drawing.Size(392, 18)
        Me.Label_AutoCalc.TabIndex = 97
        Me.Label_AutoCalc.Text = "     _AutoCalc aktiviert - Wert wird automatisch berechnet"
        Me.Label_AutoCalc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_AutoCalc
        '
        Me.Panel_AutoCalc.BackColor = System.Drawing.Color.Transparent
        Me.Panel_AutoCalc.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_AutoCalc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_AutoCalc.Controls.Add(Me.PictureBox1)
        Me.Panel_AutoCalc.Controls.Add(Me.CheckBox_AutoCalc)
        Me.Panel_AutoCalc.Location = New System.Drawing.Point(10, 140)
        Me.Panel_AutoCalc.Name = "Panel_AutoCalc"
        Me.Panel_AutoCalc.Size = New System.Drawing.Size(400, 22)
        Me.Panel_AutoCalc.TabIndex = 96
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.autocalc_16
        Me.PictureBox1.Location = New System.Drawing.Point(20, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'CheckBox_AutoCalc
        '
        Me.CheckBox_AutoCalc.AutoSize = True
        Me.CheckBox_AutoCalc.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_AutoCalc.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_AutoCalc.Name = "CheckBox_AutoCalc"
        Me.CheckBox_AutoCalc.Size = New System.Drawing.Size(359, 17)
        Me.CheckBox_AutoCalc.TabIndex = 1
        Me.CheckBox_AutoCalc.Text = "     _automatic calculation of the length-related surface area Am' [m²/m]"
        Me.CheckBox_AutoCalc.UseVisualStyleBackColor = False
        '
        'Panel_Unit
        '
        Me.Panel_Unit.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Unit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Unit.Controls.Add(Me.Label_Unit_Text)
        Me.Panel_Unit.Controls.Add(Me.TextBox_Unit)
        Me.Panel_Unit.Controls.Add(Me.Label_Unit)
        Me.Panel_Unit.Location = New System.Drawing.Point(10, 105)
        Me.Panel_Unit.Name = "Panel_Unit"
        Me.Panel_Unit.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Unit.TabIndex = 95
        '
        'Label_Unit_Text
        '
        Me.Label_Unit_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Unit_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Unit_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Unit_Text.Location = New System.Drawing.Point(102, 0)
        Me.Label_Unit_Text.Name = "Label_Unit_Text"
        Me.Label_Unit_Text.Size = New System.Drawing.Size(96, 22)
        Me.Label_Unit_Text.TabIndex = 54
        Me.Label_Unit_Text.Text = "---"
        Me.Label_Unit_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Unit
        '
        Me.TextBox_Unit.BackColor = System.Drawing.Color.White
        Me.TextBox_Unit.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Unit.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Unit.MaxLength = 255
        Me.TextBox_Unit.Name = "TextBox_Unit"
        Me.TextBox_Unit.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Unit.TabIndex = 1
        Me.TextBox_Unit.Text = "10"
        Me.TextBox_Unit.WordWrap = False
        '
        'Label_Unit
        '
        Me.Label_Unit.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit.Location = New System.Drawing.Point(5, 2)
        Me.Label_Unit.Name = "Label_Unit"
        Me.Label_Unit.Size = New System.Drawing.Size(99, 18)
        Me.Label_Unit.TabIndex = 0
        Me.Label_Unit.Text = "_Einheit:"
        Me.Label_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Symbol
        '
        Me.Panel_Symbol.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Symbol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Symbol.Controls.Add(Me.Label_Symbol_Text)
        Me.Panel_Symbol.Controls.Add(Me.TextBox_Symbol)
        Me.Panel_Symbol.Controls.Add(Me.Label_Symbol)
        Me.Panel_Symbol.Location = New System.Drawing.Point(10, 80)
        Me.Panel_Symbol.Name = "Panel_Symbol"
        Me.Panel_Symbol.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Symbol.TabIndex = 94
        '
        'Label_Symbol_Text
        '
        Me.Label_Symbol_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Symbol_Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Symbol_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Symbol_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Symbol_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Symbol_Text.Location = New System.Drawing.Point(102, 0)
        Me.Label_Symbol_Text.Name = "Label_Symbol_Text"
        Me.Label_Symbol_Text.Size = New System.Drawing.Size(96, 22)
        Me.Label_Symbol_Text.TabIndex = 54
        Me.Label_Symbol_Text.Text = "---"
        Me.Label_Symbol_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Symbol
        '
        Me.TextBox_Symbol.BackColor = System.Drawing.Color.White
        Me.TextBox_Symbol.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Symbol.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Symbol.MaxLength = 255
        Me.TextBox_Symbol.Name = "TextBox_Symbol"
        Me.TextBox_Symbol.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Symbol.TabIndex = 1
        Me.TextBox_Symbol.Text = "10"
        Me.TextBox_Symbol.WordWrap = False
        '
        'Label_Symbol
        '
        Me.Label_Symbol.BackColor = System.Drawing.Color.Transparent
        Me.Label_Symbol.ForeColor = System.Drawing.Color.Black
        Me.Label_Symbol.Location = New System.Drawing.Point(5, 2)
        Me.Label_Symbol.Name = "Label_Symbol"
        Me.Label_Symbol.Size = New System.Drawing.Size(99, 18)
        Me.Label_Symbol.TabIndex = 0
        Me.Label_Symbol.Text = "_Symbol:"
        Me.Label_Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bez
        '
        Me.Panel_Bez.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bez.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bez.Controls.Add(Me.Label_Bez_Text)
        Me.Panel_Bez.Controls.Add(Me.Label_Bez)
        Me.Panel_Bez.Controls.Add(Me.TextBox_Bez)
        Me.Panel_Bez.Location = New System.Drawing.Point(10, 55)
        Me.Panel_Bez.Name = "Panel_Bez"
        Me.Panel_Bez.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bez.TabIndex = 93
        '
        'Label_Bez_Text
        '
        Me.Label_Bez_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez_Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Bez_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Bez_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Bez_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Bez_Text.Location = New System.Drawing.Point(102, 0)
        Me.Label_Bez_Text.Name = "Label_Bez_Text"
        Me.Label_Bez_Text.Size = New System.Drawing.Size(296, 22)
        Me.Label_Bez_Text.TabIndex = 53
        Me.Label_Bez_Text.Text = "---"
        Me.Label_Bez_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Bez
        '
        Me.Label_Bez.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez.ForeColor = System.Drawing.Color.Black
        Me.Label_Bez.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bez.Name = "Label_Bez"
        Me.Label_Bez.Size = New System.Drawing.Size(99, 18)
        Me.Label_Bez.TabIndex = 0
        Me.Label_Bez.Text = "_Bezeichnung:"
        Me.Label_Bez.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_Bez
        '
        Me.TextBox_Bez.BackColor = System.Drawing.Color.White
        Me.TextBox_Bez.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bez.Location = New System.Drawing.Point(104, 2)
        Me.TextBox_Bez.MaxLength = 255
        Me.TextBox_Bez.Name = "TextBox_Bez"
        Me.TextBox_Bez.Size = New System.Drawing.Size(295, 20)
        Me.TextBox_Bez.TabIndex = 54
        Me.TextBox_Bez.Text = "10"
        Me.TextBox_Bez.WordWrap = False
        '
        'Panel_Typ
        '
        Me.Panel_Typ.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Typ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Typ.Controls.Add(Me.Button_Combo_Typ)
        Me.Panel_Typ.Controls.Add(Me.Label_TypText)
        Me.Panel_Typ.Controls.Add(Me.Label_Typ)
        Me.Panel_Typ.Controls.Add(Me.ComboBox_Typ)
        Me.Panel_Typ.Location = New System.Drawing.Point(10, 30)
        Me.Panel_Typ.Name = "Panel_Typ"
        Me.Panel_Typ.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Typ.TabIndex = 92
        '
        'Button_Combo_Typ
        '
        Me.Button_Combo_Typ.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Typ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Typ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Typ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Typ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Typ.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Typ.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Typ.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Typ.Location = New System.Drawing.Point(381, 0)
        Me.Button_Combo_Typ.Name = "Button_Combo_Typ"
        Me.Button_Combo_Typ.Size = New System.Drawing.Size(19, 22)
        Me.Button_Combo_Typ.TabIndex = 61
        Me.Button_Combo_Typ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Typ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Typ.UseVisualStyleBackColor = False
        '
        'Label_TypText
        '
        Me.Label_TypText.AutoEllipsis = True
        Me.Label_TypText.BackColor = System.Drawing.Color.Transparent
        Me.Label_TypText.ForeColor = System.Drawing.Color.Black
        Me.Label_TypText.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_TypText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_TypText.Location = New System.Drawing.Point(102, 0)
        Me.Label_TypText.Name = "Label_TypText"
        Me.Label_TypText.Size = New System.Drawing.Size(280, 22)
        Me.Label_TypText.TabIndex = 53
        Me.Label_TypText.Text = "---"
        Me.Label_TypText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Typ
        '
        Me.Label_Typ.BackColor = System.Drawing.Color.Transparent
        Me.Label_Typ.ForeColor = System.Drawing.Color.Black
        Me.Label_Typ.Location = New System.Drawing.Point(5, 2)
        Me.Label_Typ.Name = "Label_Typ"
        Me.Label_Typ.Size = New System.Drawing.Size(99, 18)
        Me.Label_Typ.TabIndex = 0
        Me.Label_Typ.Text = "_Typ:"
        Me.Label_Typ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Typ
        '
        Me.ComboBox_Typ.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox_Typ.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Typ.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Typ.FormattingEnabled = True
        Me.ComboBox_Typ.Location = New System.Drawing.Point(104, 0)
        Me.ComboBox_Typ.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Typ.Name = "ComboBox_Typ"
        Me.ComboBox_Typ.Size = New System.Drawing.Size(295, 21)
        Me.ComboBox_Typ.TabIndex = 51
        '
        'Label_AddInfo
        '
        Me.Label_AddInfo.AutoSize = True
        Me.Label_AddInfo.BackColor = System.Drawing.Color.Transparent
        Me.Label_AddInfo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AddInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_AddInfo.Location = New System.Drawing.Point(10, 6)
        Me.Label_AddInfo.Name = "Label_AddInfo"
        Me.Label_AddInfo.Size = New System.Drawing.Size(232, 19)
        Me.Label_AddInfo.TabIndex = 91
        Me.Label_AddInfo.Text = "_Zusatzinformationen definieren"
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
        Me.Button_Cancel.Location = New System.Drawing.Point(296, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 7
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'PicExist
        '
        Me.PicExist.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PicExist.Image = My.Resources.Resources.accept_16
        Me.PicExist.Location = New System.Drawing.Point(497, 184)
        Me.PicExist.Name = "PicExist"
        Me.PicExist.Size = New System.Drawing.Size(12, 12)
        Me.PicExist.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicExist.TabIndex = 56
        Me.PicExist.TabStop = False
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 220)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(531, 44)
        Me.Panel_Buttonbar.TabIndex = 55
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
        Me.Button_Apply.Location = New System.Drawing.Point(174, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 9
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
        Me.Panel_Head.Size = New System.Drawing.Size(531, 38)
        Me.Panel_Head.TabIndex = 31
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(60, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(166, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_HALBZEUG-EDITOR"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.editor_cprofile_48x32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(48, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(476, 138)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 60
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'frm_sysalio_datawizard_addinfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(557, 286)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.PicExist)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_AddInfo)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_datawizard_addinfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_datawizard_addinfo"
        Me.Panel_AddInfo.ResumeLayout(False)
        Me.Panel_AddInfo.PerformLayout()
        Me.Panel_AutoCalc.ResumeLayout(False)
        Me.Panel_AutoCalc.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Unit.ResumeLayout(False)
        Me.Panel_Unit.PerformLayout()
        Me.Panel_Symbol.ResumeLayout(False)
        Me.Panel_Symbol.PerformLayout()
        Me.Panel_Bez.ResumeLayout(False)
        Me.Panel_Bez.PerformLayout()
        Me.Panel_Typ.ResumeLayout(False)
        CType(Me.PicExist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_AddInfo As System.Windows.Forms.Panel
    Friend WithEvents Label_AddInfo As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Panel_Typ As System.Windows.Forms.Panel
    Friend WithEvents Label_Typ As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Typ As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Bez As System.Windows.Forms.Panel
    Friend WithEvents Label_Bez_Text As System.Windows.Forms.Label
    Friend WithEvents Label_Bez As System.Windows.Forms.Label
    Friend WithEvents Panel_Symbol As System.Windows.Forms.Panel
    Friend WithEvents Label_Symbol_Text As System.Windows.Forms.Label
    Friend WithEvents TextBox_Symbol As System.Windows.Forms.TextBox
    Friend WithEvents Label_Symbol As System.Windows.Forms.Label
    Friend WithEvents TextBox_Bez As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Unit As System.Windows.Forms.Panel
    Friend WithEvents Label_Unit_Text As System.Windows.Forms.Label
    Friend WithEvents TextBox_Unit As System.Windows.Forms.TextBox
    Friend WithEvents Label_Unit As System.Windows.Forms.Label
    Friend WithEvents Label_TypText As System.Windows.Forms.Label
    Friend WithEvents Panel_AutoCalc As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_AutoCalc As System.Windows.Forms.CheckBox
    Friend WithEvents PicExist As System.Windows.Forms.PictureBox
    Friend WithEvents Label_AutoCalc As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Button_Combo_Typ As System.Windows.Forms.Button
End Class
