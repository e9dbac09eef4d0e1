<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_settings))
        Me.Panel_General = New System.Windows.Forms.Panel()
        Me.Panel_BigFont = New System.Windows.Forms.Panel()
        Me.RadioButton_BF1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_BF0 = New System.Windows.Forms.RadioButton()
        Me.Label_PartsListAddPos = New System.Windows.Forms.Label()
        Me.Label_General = New System.Windows.Forms.Label()
        Me.Panel_Tolerances = New System.Windows.Forms.Panel()
        Me.Panel_Tol_manuell = New System.Windows.Forms.Panel()
        Me.Panel_Tol1 = New System.Windows.Forms.Panel()
        Me.TextBox_LTol1 = New System.Windows.Forms.TextBox()
        Me.RadioButtonTol1_Minus = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol1_Plus = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol1_PlusMinus = New System.Windows.Forms.RadioButton()
        Me.Panel_Tol2 = New System.Windows.Forms.Panel()
        Me.RadioButtonTol2_Minus = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol2_Plus = New System.Windows.Forms.RadioButton()
        Me.TextBox_LTol2 = New System.Windows.Forms.TextBox()
        Me.Panel_Tol_Class = New System.Windows.Forms.Panel()
        Me.Button_Combo_TolClass = New System.Windows.Forms.Button()
        Me.Label_Dim_TolClass = New System.Windows.Forms.Label()
        Me.ComboBox_TolClass = New System.Windows.Forms.ComboBox()
        Me.Label_Tol_Class = New System.Windows.Forms.Label()
        Me.Label_LengthTol_Default = New System.Windows.Forms.Label()
        Me.Panel_Tol_Option = New System.Windows.Forms.Panel()
        Me.RadioButtonTol3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTol1 = New System.Windows.Forms.RadioButton()
        Me.Label_Div1 = New System.Windows.Forms.Label()
        Me.Panel_PE_ext = New System.Windows.Forms.Panel()
        Me.CheckBox_PE_ext = New System.Windows.Forms.CheckBox()
        Me.Panel_CurrencyBaseUnit = New System.Windows.Forms.Panel()
        Me.Button_Combo_CurrencyBaseUnit = New System.Windows.Forms.Button()
        Me.Label_CurrencyBaseUnit_Text = New System.Windows.Forms.Label()
        Me.ComboBox_CurrencyBaseUnit = New System.Windows.Forms.ComboBox()
        Me.Label_CurrencyBaseUnit = New System.Windows.Forms.Label()
        Me.Panel_LoadLast = New System.Windows.Forms.Panel()
        Me.CheckBox_LoadLast = New System.Windows.Forms.CheckBox()
        Me.Panel_Language = New System.Windows.Forms.Panel()
        Me.Button_Combo_Language = New System.Windows.Forms.Button()
        Me.Label_Language_Text = New System.Windows.Forms.Label()
        Me.ComboBox_Language = New System.Windows.Forms.ComboBox()
        Me.Label_Language = New System.Windows.Forms.Label()
        Me.Panel_VCheck = New System.Windows.Forms.Panel()
        Me.CheckBox_VCheck = New System.Windows.Forms.CheckBox()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_General.SuspendLayout()
        Me.Panel_BigFont.SuspendLayout()
        Me.Panel_Tolerances.SuspendLayout()
        Me.Panel_Tol_manuell.SuspendLayout()
        Me.Panel_Tol1.SuspendLayout()
        Me.Panel_Tol2.SuspendLayout()
        Me.Panel_Tol_Class.SuspendLayout()
        Me.Panel_Tol_Option.SuspendLayout()
        Me.Panel_PE_ext.SuspendLayout()
        Me.Panel_CurrencyBaseUnit.SuspendLayout()
        Me.Panel_LoadLast.SuspendLayout()
        Me.Panel_Language.SuspendLayout()
        Me.Panel_VCheck.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_General
        '
        Me.Panel_General.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_General.Controls.Add(Me.Panel_BigFont)
        Me.Panel_General.Controls.Add(Me.Label_PartsListAddPos)
        Me.Panel_General.Controls.Add(Me.Label_General)
        Me.Panel_General.Controls.Add(Me.Panel_Tolerances)
        Me.Panel_General.Controls.Add(Me.Label_Div1)
        Me.Panel_General.Controls.Add(Me.Panel_PE_ext)
        Me.Panel_General.Controls.Add(Me.Panel_CurrencyBaseUnit)
        Me.Panel_General.Controls.Add(Me.Panel_LoadLast)
        Me.Panel_General.Controls.Add(Me.Panel_Language)
        Me.Panel_General.Controls.Add(Me.Panel_VCheck)
        Me.Panel_General.Location = New System.Drawing.Point(0, 39)
        Me.Panel_General.Name = "Panel_General"
        Me.Panel_General.Size = New System.Drawing.Size(520, 395)
        Me.Panel_General.TabIndex = 16
        '
        'Panel_BigFont
        '
        Me.Panel_BigFont.BackColor = System.Drawing.Color.Transparent
        Me.Panel_BigFont.BackgroundImage = My.Resources.Resources.input_2x_500x47
        Me.Panel_BigFont.Controls.Add(Me.RadioButton_BF1)
        Me.Panel_BigFont.Controls.Add(Me.RadioButton_BF0)
        Me.Panel_BigFont.Location = New System.Drawing.Point(10, 155)
        Me.Panel_BigFont.Name = "Panel_BigFont"
        Me.Panel_BigFont.Size = New System.Drawing.Size(500, 47)
        Me.Panel_BigFont.TabIndex = 106
        '
        'RadioButton_BF1
        '
        Me.RadioButton_BF1.AutoSize = True
        Me.RadioButton_BF1.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton_BF1.Name = "RadioButton_BF1"
        Me.RadioButton_BF1.Size = New System.Drawing.Size(334, 17)
        Me.RadioButton_BF1.TabIndex = 0
        Me.RadioButton_BF1.Text = "_Bildschirm-Texte in Pre-Cut Optimizer: große Schriftgröße  (*Beta)"
        Me.RadioButton_BF1.UseVisualStyleBackColor = True
        '
        'RadioButton_BF0
        '
        Me.RadioButton_BF0.AutoSize = True
        Me.RadioButton_BF0.Checked = True
        Me.RadioButton_BF0.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton_BF0.Name = "RadioButton_BF0"
        Me.RadioButton_BF0.Size = New System.Drawing.Size(312, 17)
        Me.RadioButton_BF0.TabIndex = 28
        Me.RadioButton_BF0.TabStop = True
        Me.RadioButton_BF0.Text = "_Bildschirm-Texte in Pre-Cut Optimizer: Standard-Schriftgröße"
        Me.RadioButton_BF0.UseVisualStyleBackColor = True
        '
        'Label_PartsListAddPos
        '
        Me.Label_PartsListAddPos.AutoSize = True
        Me.Label_PartsListAddPos.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PartsListAddPos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_PartsListAddPos.Location = New System.Drawing.Point(10, 225)
        Me.Label_PartsListAddPos.Name = "Label_PartsListAddPos"
        Me.Label_PartsListAddPos.Size = New System.Drawing.Size(227, 19)
        Me.Label_PartsListAddPos.TabIndex = 105
        Me.Label_PartsListAddPos.Text = "_Stücklistenposition hinzufügen"
        '
        'Label_General
        '
        Me.Label_General.AutoSize = True
        Me.Label_General.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_General.Location = New System.Drawing.Point(10, 10)
        Me.Label_General.Name = "Label_General"
        Me.Label_General.Size = New System.Drawing.Size(250, 19)
        Me.Label_General.TabIndex = 104
        Me.Label_General.Text = "_Generelle Programmeinstellungen"
        '
        'Panel_Tolerances
        '
        Me.Panel_Tolerances.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_manuell)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_Class)
        Me.Panel_Tolerances.Controls.Add(Me.Label_LengthTol_Default)
        Me.Panel_Tolerances.Controls.Add(Me.Panel_Tol_Option)
        Me.Panel_Tolerances.Location = New System.Drawing.Point(0, 275)
        Me.Panel_Tolerances.Name = "Panel_Tolerances"
        Me.Panel_Tolerances.Size = New System.Drawing.Size(520, 110)
        Me.Panel_Tolerances.TabIndex = 67
        '
        'Panel_Tol_manuell
        '
        Me.Panel_Tol_manuell.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Tol_manuell.BackgroundImage = My.Resources.Resources.input_3x_305x72
        Me.Panel_Tol_manuell.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Tol_manuell.Controls.Add(Me.Panel_Tol1)
        Me.Panel_Tol_manuell.Controls.Add(Me.Panel_Tol2)
        Me.Panel_Tol_manuell.Location = New System.Drawing.Point(280, 34)
        Me.Panel_Tol_manuell.Name = "Panel_Tol_manuell"
        Me.Panel_Tol_manuell.Size = New System.Drawing.Size(198, 72)
        Me.Panel_Tol_manuell.TabIndex = 102
        '
        'Panel_Tol1
        '
        Me.Panel_Tol1.Controls.Add(Me.TextBox_LTol1)
        Me.Panel_Tol1.Controls.Add(Me.RadioButtonTol1_Minus)
        Me.Panel_Tol1.Controls.Add(Me.RadioButtonTol1_Plus)
        Me.Panel_Tol1.Controls.Add(Me.RadioButtonTol1_PlusMinus)
        Me.Panel_Tol1.Location = New System.Drawing.Point(40, 12)
        Me.Panel_Tol1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Tol1.Name = "Panel_Tol1"
        Me.Panel_Tol1.Size = New System.Drawing.Size(120, 22)
        Me.Panel_Tol1.TabIndex = 22
        '
        'TextBox_LTol1
        '
        Me.TextBox_LTol1.BackColor = System.Drawing.Color.White
        Me.TextBox_LTol1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LTol1.Location = New System.Drawing.Point(66, 2)
        Me.TextBox_LTol1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_LTol1.MaxLength = 8
        Me.TextBox_LTol1.Name = "TextBox_LTol1"
        Me.TextBox_LTol1.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_LTol1.TabIndex = 20
        Me.TextBox_LTol1.Text = "0,88"
        Me.TextBox_LTol1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_LTol1.WordWrap = False
        '
        'RadioButtonTol1_Minus
        '
        Me.RadioButtonTol1_Minus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol1_Minus.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButtonTol1_Minus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RadioButtonTol1_Minus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol1_Minus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol1_Minus.Image = My.Resources.Resources.tol_minus_16
        Me.RadioButtonTol1_Minus.Location = New System.Drawing.Point(42, 0)
        Me.RadioButtonTol1_Minus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol1_Minus.Name = "RadioButtonTol1_Minus"
        Me.RadioButtonTol1_Minus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol1_Minus.TabIndex = 2
        Me.RadioButtonTol1_Minus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol1_Minus.UseVisualStyleBackColor = False
        '
        'RadioButtonTol1_Plus
        '
        Me.RadioButtonTol1_Plus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol1_Plus.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButtonTol1_Plus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RadioButtonTol1_Plus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol1_Plus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol1_Plus.Image = My.Resources.Resources.tol_plus_16
        Me.RadioButtonTol1_Plus.Location = New System.Drawing.Point(21, 0)
        Me.RadioButtonTol1_Plus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol1_Plus.Name = "RadioButtonTol1_Plus"
        Me.RadioButtonTol1_Plus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol1_Plus.TabIndex = 1
        Me.RadioButtonTol1_Plus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol1_Plus.UseVisualStyleBackColor = False
        '
        'RadioButtonTol1_PlusMinus
        '
        Me.RadioButtonTol1_PlusMinus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol1_PlusMinus.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButtonTol1_PlusMinus.Checked = True
        Me.RadioButtonTol1_PlusMinus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RadioButtonTol1_PlusMinus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol1_PlusMinus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol1_PlusMinus.Image = My.Resources.Resources.tol_plusminus_16
        Me.RadioButtonTol1_PlusMinus.Location = New System.Drawing.Point(0, 0)
        Me.RadioButtonTol1_PlusMinus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol1_PlusMinus.Name = "RadioButtonTol1_PlusMinus"
        Me.RadioButtonTol1_PlusMinus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol1_PlusMinus.TabIndex = 0
        Me.RadioButtonTol1_PlusMinus.TabStop = True
        Me.RadioButtonTol1_PlusMinus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol1_PlusMinus.UseVisualStyleBackColor = False
        '
        'Panel_Tol2
        '
        Me.Panel_Tol2.Controls.Add(Me.RadioButtonTol2_Minus)
        Me.Panel_Tol2.Controls.Add(Me.RadioButtonTol2_Plus)
        Me.Panel_Tol2.Controls.Add(Me.TextBox_LTol2)
        Me.Panel_Tol2.Location = New System.Drawing.Point(40, 37)
        Me.Panel_Tol2.Name = "Panel_Tol2"
        Me.Panel_Tol2.Size = New System.Drawing.Size(120, 22)
        Me.Panel_Tol2.TabIndex = 23
        '
        'RadioButtonTol2_Minus
        '
        Me.RadioButtonTol2_Minus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol2_Minus.Checked = True
        Me.RadioButtonTol2_Minus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol2_Minus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol2_Minus.Image = My.Resources.Resources.tol_minus_16
        Me.RadioButtonTol2_Minus.Location = New System.Drawing.Point(42, 0)
        Me.RadioButtonTol2_Minus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol2_Minus.Name = "RadioButtonTol2_Minus"
        Me.RadioButtonTol2_Minus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol2_Minus.TabIndex = 24
        Me.RadioButtonTol2_Minus.TabStop = True
        Me.RadioButtonTol2_Minus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol2_Minus.UseVisualStyleBackColor = True
        '
        'RadioButtonTol2_Plus
        '
        Me.RadioButtonTol2_Plus.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButtonTol2_Plus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonTol2_Plus.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol2_Plus.Image = My.Resources.Resources.tol_plus_16
        Me.RadioButtonTol2_Plus.Location = New System.Drawing.Point(21, 0)
        Me.RadioButtonTol2_Plus.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonTol2_Plus.Name = "RadioButtonTol2_Plus"
        Me.RadioButtonTol2_Plus.Size = New System.Drawing.Size(22, 22)
        Me.RadioButtonTol2_Plus.TabIndex = 23
        Me.RadioButtonTol2_Plus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTol2_Plus.UseVisualStyleBackColor = True
        '
        'TextBox_LTol2
        '
        Me.TextBox_LTol2.BackColor = System.Drawing.Color.White
        Me.TextBox_LTol2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LTol2.Location = New System.Drawing.Point(66, 2)
        Me.TextBox_LTol2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_LTol2.MaxLength = 8
        Me.TextBox_LTol2.Name = "TextBox_LTol2"
        Me.TextBox_LTol2.Size = New System.Drawing.Size(40, 20)
        Me.TextBox_LTol2.TabIndex = 22
        Me.TextBox_LTol2.Text = "0,11"
        Me.TextBox_LTol2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_LTol2.WordWrap = False
        '
        'Panel_Tol_Class
        '
        Me.Panel_Tol_Class.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Tol_Class.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Tol_Class.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Tol_Class.Controls.Add(Me.Button_Combo_TolClass)
        Me.Panel_Tol_Class.Controls.Add(Me.Label_Dim_TolClass)
        Me.Panel_Tol_Class.Controls.Add(Me.ComboBox_TolClass)
        Me.Panel_Tol_Class.Controls.Add(Me.Label_Tol_Class)
        Me.Panel_Tol_Class.Location = New System.Drawing.Point(212, 59)
        Me.Panel_Tol_Class.Name = "Panel_Tol_Class"
        Me.Panel_Tol_Class.Size = New System.Drawing.Size(198, 22)
        Me.Panel_Tol_Class.TabIndex = 101
        '
        'Button_Combo_TolClass
        '
        Me.Button_Combo_TolClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_TolClass.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_TolClass.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_TolClass.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_TolClass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_TolClass.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_TolClass.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_TolClass.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_TolClass.Location = New System.Drawing.Point(178, 0)
        Me.Button_Combo_TolClass.Name = "Button_Combo_TolClass"
        Me.Button_Combo_TolClass.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_TolClass.TabIndex = 58
        Me.Button_Combo_TolClass.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_TolClass.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_TolClass.UseVisualStyleBackColor = False
        '
        'Label_Dim_TolClass
        '
        Me.Label_Dim_TolClass.AutoEllipsis = True
        Me.Label_Dim_TolClass.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim_TolClass.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim_TolClass.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Dim_TolClass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Dim_TolClass.Location = New System.Drawing.Point(102, 0)
        Me.Label_Dim_TolClass.Name = "Label_Dim_TolClass"
        Me.Label_Dim_TolClass.Size = New System.Drawing.Size(94, 22)
        Me.Label_Dim_TolClass.TabIndex = 54
        Me.Label_Dim_TolClass.Text = "---"
        Me.Label_Dim_TolClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_TolClass
        '
        Me.ComboBox_TolClass.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox_TolClass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_TolClass.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_TolClass.FormattingEnabled = True
        Me.ComboBox_TolClass.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox_TolClass.Location = New System.Drawing.Point(104, 0)
        Me.ComboBox_TolClass.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_TolClass.Name = "ComboBox_TolClass"
        Me.ComboBox_TolClass.Size = New System.Drawing.Size(94, 21)
        Me.ComboBox_TolClass.TabIndex = 1
        '
        'Label_Tol_Class
        '
        Me.Label_Tol_Class.BackColor = System.Drawing.Color.Transparent
        Me.Label_Tol_Class.ForeColor = System.Drawing.Color.Black
        Me.Label_Tol_Class.Location = New System.Drawing.Point(5, 2)
        Me.Label_Tol_Class.Name = "Label_Tol_Class"
        Me.Label_Tol_Class.Size = New System.Drawing.Size(99, 18)
        Me.Label_Tol_Class.TabIndex = 0
        Me.Label_Tol_Class.Text = "_Toleranzklasse:"
        Me.Label_Tol_Class.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_LengthTol_Default
        '
        Me.Label_LengthTol_Default.AutoSize = True
        Me.Label_LengthTol_Default.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_LengthTol_Default.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_LengthTol_Default.Location = New System.Drawing.Point(10, 10)
        Me.Label_LengthTol_Default.Name = "Label_LengthTol_Default"
        Me.Label_LengthTol_Default.Size = New System.Drawing.Size(241, 18)
        Me.Label_LengthTol_Default.TabIndex = 106
        Me.Label_LengthTol_Default.Text = "_Voreinstellungen für Längentoleranz"
        '
        'Panel_Tol_Option
        '
        Me.Panel_Tol_Option.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Tol_Option.BackgroundImage = My.Resources.Resources.input_3x_305x72
        Me.Panel_Tol_Option.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Tol_Option.Controls.Add(Me.RadioButtonTol3)
        Me.Panel_Tol_Option.Controls.Add(Me.RadioButtonTol2)
        Me.Panel_Tol_Option.Controls.Add(Me.RadioButtonTol1)
        Me.Panel_Tol_Option.Location = New System.Drawing.Point(10, 34)
        Me.Panel_Tol_Option.Name = "Panel_Tol_Option"
        Me.Panel_Tol_Option.Size = New System.Drawing.Size(200, 72)
        Me.Panel_Tol_Option.TabIndex = 39
        '
        'RadioButtonTol3
        '
        Me.RadioButtonTol3.AutoSize = True
        Me.RadioButtonTol3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonTol3.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol3.Location = New System.Drawing.Point(4, 53)
        Me.RadioButtonTol3.Name = "RadioButtonTol3"
        Me.RadioButtonTol3.Size = New System.Drawing.Size(143, 17)
        Me.RadioButtonTol3.TabIndex = 29
        Me.RadioButtonTol3.Text = "_Längentoleranz manuell"
        Me.RadioButtonTol3.UseVisualStyleBackColor = False
        '
        'RadioButtonTol2
        '
        Me.RadioButtonTol2.AutoSize = True
        Me.RadioButtonTol2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonTol2.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol2.Location = New System.Drawing.Point(4, 28)
        Me.RadioButtonTol2.Name = "RadioButtonTol2"
        Me.RadioButtonTol2.Size = New System.Drawing.Size(198, 17)
        Me.RadioButtonTol2.TabIndex = 0
        Me.RadioButtonTol2.Text = "_Allgemeintoleranz (DIN ISO 2768-1)"
        Me.RadioButtonTol2.UseVisualStyleBackColor = False
        '
        'RadioButtonTol1
        '
        Me.RadioButtonTol1.AutoSize = True
        Me.RadioButtonTol1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonTol1.Checked = True
        Me.RadioButtonTol1.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonTol1.Location = New System.Drawing.Point(4, 3)
        Me.RadioButtonTol1.Name = "RadioButtonTol1"
        Me.RadioButtonTol1.Size = New System.Drawing.Size(131, 17)
        Me.RadioButtonTol1.TabIndex = 28
        Me.RadioButtonTol1.TabStop = True
        Me.RadioButtonTol1.Text = "_ohne Längentoleranz"
        Me.RadioButtonTol1.UseVisualStyleBackColor = False
        '
        'Label_Div1
        '
        Me.Label_Div1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div1.Location = New System.Drawing.Point(0, 215)
        Me.Label_Div1.Name = "Label_Div1"
        Me.Label_Div1.Size = New System.Drawing.Size(520, 1)
        Me.Label_Div1.TabIndex = 103
        '
        'Panel_PE_ext
        '
        Me.Panel_PE_ext.BackColor = System.Drawing.Color.Transparent
        Me.Panel_PE_ext.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_PE_ext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_PE_ext.Controls.Add(Me.CheckBox_PE_ext)
        Me.Panel_PE_ext.Location = New System.Drawing.Point(10, 250)
        Me.Panel_PE_ext.Name = "Panel_PE_ext"
        Me.Panel_PE_ext.Size = New System.Drawing.Size(500, 22)
        Me.Panel_PE_ext.TabIndex = 6
        '
        'CheckBox_PE_ext
        '
        Me.CheckBox_PE_ext.AutoSize = True
        Me.CheckBox_PE_ext.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_PE_ext.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_PE_ext.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_PE_ext.Name = "CheckBox_PE_ext"
        Me.CheckBox_PE_ext.Size = New System.Drawing.Size(446, 17)
        Me.CheckBox_PE_ext.TabIndex = 1
        Me.CheckBox_PE_ext.Text = "_Stücklisten-Position hinzufügen immer im erweiterten Modus starten (Normprofil-A" & _
    "uswahl)"
        Me.CheckBox_PE_ext.UseVisualStyleBackColor = False
        '
        'Panel_CurrencyBaseUnit
        '
        Me.Panel_CurrencyBaseUnit.BackColor = System.Drawing.Color.Transparent
        Me.Panel_CurrencyBaseUnit.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_CurrencyBaseUnit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_CurrencyBaseUnit.Controls.Add(Me.Button_Combo_CurrencyBaseUnit)
        Me.Panel_CurrencyBaseUnit.Controls.Add(Me.Label_CurrencyBaseUnit_Text)
        Me.Panel_CurrencyBaseUnit.Controls.Add(Me.ComboBox_CurrencyBaseUnit)
        Me.Panel_CurrencyBaseUnit.Controls.Add(Me.Label_CurrencyBaseUnit)
        Me.Panel_CurrencyBaseUnit.Location = New System.Drawing.Point(10, 60)
        Me.Panel_CurrencyBaseUnit.Name = "Panel_CurrencyBaseUnit"
        Me.Panel_CurrencyBaseUnit.Size = New System.Drawing.Size(400, 22)
        Me.Panel_CurrencyBaseUnit.TabIndex = 5
        '
        'Button_Combo_CurrencyBaseUnit
        '
        Me.Button_Combo_CurrencyBaseUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_CurrencyBaseUnit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_CurrencyBaseUnit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_CurrencyBaseUnit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_CurrencyBaseUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_CurrencyBaseUnit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_CurrencyBaseUnit.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_CurrencyBaseUnit.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_CurrencyBaseUnit.Location = New System.Drawing.Point(380, 0)
        Me.Button_Combo_CurrencyBaseUnit.Name = "Button_Combo_CurrencyBaseUnit"
        Me.Button_Combo_CurrencyBaseUnit.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_CurrencyBaseUnit.TabIndex = 60
        Me.Button_Combo_CurrencyBaseUnit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_CurrencyBaseUnit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_CurrencyBaseUnit.UseVisualStyleBackColor = False
        '
        'Label_CurrencyBaseUnit_Text
        '
        Me.Label_CurrencyBaseUnit_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_CurrencyBaseUnit_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_CurrencyBaseUnit_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_CurrencyBaseUnit_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_CurrencyBaseUnit_Text.Location = New System.Drawing.Point(170, 0)
        Me.Label_CurrencyBaseUnit_Text.Name = "Label_CurrencyBaseUnit_Text"
        Me.Label_CurrencyBaseUnit_Text.Size = New System.Drawing.Size(210, 22)
        Me.Label_CurrencyBaseUnit_Text.TabIndex = 62
        Me.Label_CurrencyBaseUnit_Text.Text = " -"
        Me.Label_CurrencyBaseUnit_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_CurrencyBaseUnit
        '
        Me.ComboBox_CurrencyBaseUnit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox_CurrencyBaseUnit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_CurrencyBaseUnit.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_CurrencyBaseUnit.FormattingEnabled = True
        Me.ComboBox_CurrencyBaseUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox_CurrencyBaseUnit.Location = New System.Drawing.Point(172, 0)
        Me.ComboBox_CurrencyBaseUnit.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_CurrencyBaseUnit.Name = "ComboBox_CurrencyBaseUnit"
        Me.ComboBox_CurrencyBaseUnit.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_CurrencyBaseUnit.TabIndex = 1
        '
        'Label_CurrencyBaseUnit
        '
        Me.Label_CurrencyBaseUnit.BackColor = System.Drawing.Color.Transparent
        Me.Label_CurrencyBaseUnit.ForeColor = System.Drawing.Color.Black
        Me.Label_CurrencyBaseUnit.Location = New System.Drawing.Point(5, 2)
        Me.Label_CurrencyBaseUnit.Name = "Label_CurrencyBaseUnit"
        Me.Label_CurrencyBaseUnit.Size = New System.Drawing.Size(166, 18)
        Me.Label_CurrencyBaseUnit.TabIndex = 0
        Me.Label_CurrencyBaseUnit.Text = "_Basis-Währungseinheit:"
        Me.Label_CurrencyBaseUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_LoadLast
        '
        Me.Panel_LoadLast.BackColor = System.Drawing.Color.Transparent
        Me.Panel_LoadLast.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_LoadLast.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_LoadLast.Controls.Add(Me.CheckBox_LoadLast)
        Me.Panel_LoadLast.Location = New System.Drawing.Point(10, 120)
        Me.Panel_LoadLast.Name = "Panel_LoadLast"
        Me.Panel_LoadLast.Size = New System.Drawing.Size(500, 22)
        Me.Panel_LoadLast.TabIndex = 4
        '
        'CheckBox_LoadLast
        '
        Me.CheckBox_LoadLast.AutoSize = True
        Me.CheckBox_LoadLast.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_LoadLast.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LoadLast.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_LoadLast.Name = "CheckBox_LoadLast"
        Me.CheckBox_LoadLast.Size = New System.Drawing.Size(327, 17)
        Me.CheckBox_LoadLast.TabIndex = 1
        Me.CheckBox_LoadLast.Text = "_zuletzt geöffnetes Projekt bei Programmstart automatisch laden"
        Me.CheckBox_LoadLast.UseVisualStyleBackColor = False
        '
        'Panel_Language
        '
        Me.Panel_Language.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Language.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Language.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Language.Controls.Add(Me.Button_Combo_Language)
        Me.Panel_Language.Controls.Add(Me.Label_Language_Text)
        Me.Panel_Language.Controls.Add(Me.ComboBox_Language)
        Me.Panel_Language.Controls.Add(Me.Label_Language)
        Me.Panel_Language.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Language.Name = "Panel_Language"
        Me.Panel_Language.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Language.TabIndex = 3
        '
        'Button_Combo_Language
        '
        Me.Button_Combo_Language.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Language.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Language.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Language.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Language.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Language.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Language.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Language.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Language.Location = New System.Drawing.Point(380, 0)
        Me.Button_Combo_Language.Name = "Button_Combo_Language"
        Me.Button_Combo_Language.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Language.TabIndex = 60
        Me.Button_Combo_Language.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Language.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Language.UseVisualStyleBackColor = False
        '
        'Label_Language_Text
        '
        Me.Label_Language_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Language_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Language_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Language_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Language_Text.Location = New System.Drawing.Point(170, 0)
        Me.Label_Language_Text.Name = "Label_Language_Text"
        Me.Label_Language_Text.Size = New System.Drawing.Size(210, 22)
        Me.Label_Language_Text.TabIndex = 61
        Me.Label_Language_Text.Text = " -"
        Me.Label_Language_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_Language
        '
        Me.ComboBox_Language.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox_Language.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Language.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Language.FormattingEnabled = True
        Me.ComboBox_Language.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox_Language.Location = New System.Drawing.Point(172, 0)
        Me.ComboBox_Language.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Language.Name = "ComboBox_Language"
        Me.ComboBox_Language.Size = New System.Drawing.Size(228, 21)
        Me.ComboBox_Language.TabIndex = 1
        '
        'Label_Language
        '
        Me.Label_Language.BackColor = System.Drawing.Color.Transparent
        Me.Label_Language.ForeColor = System.Drawing.Color.Black
        Me.Label_Language.Location = New System.Drawing.Point(5, 2)
        Me.Label_Language.Name = "Label_Language"
        Me.Label_Language.Size = New System.Drawing.Size(166, 18)
        Me.Label_Language.TabIndex = 0
        Me.Label_Language.Text = "_Sprache / Language:"
        Me.Label_Language.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_VCheck
        '
        Me.Panel_VCheck.BackColor = System.Drawing.Color.Transparent
        Me.Panel_VCheck.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_VCheck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_VCheck.Controls.Add(Me.CheckBox_VCheck)
        Me.Panel_VCheck.Location = New System.Drawing.Point(10, 95)
        Me.Panel_VCheck.Name = "Panel_VCheck"
        Me.Panel_VCheck.Size = New System.Drawing.Size(500, 22)
        Me.Panel_VCheck.TabIndex = 2
        '
        'CheckBox_VCheck
        '
        Me.CheckBox_VCheck.AutoSize = True
        Me.CheckBox_VCheck.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_VCheck.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_VCheck.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_VCheck.Name = "CheckBox_VCheck"
        Me.CheckBox_VCheck.Size = New System.Drawing.Size(472, 17)
        Me.CheckBox_VCheck.TabIndex = 1
        Me.CheckBox_VCheck.Text = "_bei Programmstart automatisch Version auf Aktualität prüfen (Internet-Verbindung" & _
    " erforderlich) "
        Me.CheckBox_VCheck.UseVisualStyleBackColor = False
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 450)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(541, 44)
        Me.Panel_Buttonbar.TabIndex = 15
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
        Me.Button_Apply.Location = New System.Drawing.Point(279, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 7
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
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
        Me.Button_Cancel.Location = New System.Drawing.Point(399, 9)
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
        Me.Panel_Head.Size = New System.Drawing.Size(541, 38)
        Me.Panel_Head.TabIndex = 14
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(250, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_ALLGEMEINE EINSTELLUNGEN"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.settings_32
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(465, 500)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 66
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'frm_sysalio_settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(533, 535)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.Controls.Add(Me.Panel_General)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_settings"
        Me.Panel_General.ResumeLayout(False)
        Me.Panel_General.PerformLayout()
        Me.Panel_BigFont.ResumeLayout(False)
        Me.Panel_BigFont.PerformLayout()
        Me.Panel_Tolerances.ResumeLayout(False)
        Me.Panel_Tolerances.PerformLayout()
        Me.Panel_Tol_manuell.ResumeLayout(False)
        Me.Panel_Tol1.ResumeLayout(False)
        Me.Panel_Tol1.PerformLayout()
        Me.Panel_Tol2.ResumeLayout(False)
        Me.Panel_Tol2.PerformLayout()
        Me.Panel_Tol_Class.ResumeLayout(False)
        Me.Panel_Tol_Option.ResumeLayout(False)
        Me.Panel_Tol_Option.PerformLayout()
        Me.Panel_PE_ext.ResumeLayout(False)
        Me.Panel_PE_ext.PerformLayout()
        Me.Panel_CurrencyBaseUnit.ResumeLayout(False)
        Me.Panel_LoadLast.ResumeLayout(False)
        Me.Panel_LoadLast.PerformLayout()
        Me.Panel_Language.ResumeLayout(False)
        Me.Panel_VCheck.ResumeLayout(False)
        Me.Panel_VCheck.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Panel_General As System.Windows.Forms.Panel
    Friend WithEvents Panel_LoadLast As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_LoadLast As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Language As System.Windows.Forms.Panel
    Friend WithEvents ComboBox_Language As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Language As System.Windows.Forms.Label
    Friend WithEvents Panel_VCheck As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_VCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_CurrencyBaseUnit As System.Windows.Forms.Panel
    Friend WithEvents ComboBox_CurrencyBaseUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label_CurrencyBaseUnit As System.Windows.Forms.Label
    Friend WithEvents Panel_PE_ext As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_PE_ext As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Combo_CurrencyBaseUnit As System.Windows.Forms.Button
    Friend WithEvents Button_Combo_Language As System.Windows.Forms.Button
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Label_Language_Text As System.Windows.Forms.Label
    Friend WithEvents Label_CurrencyBaseUnit_Text As System.Windows.Forms.Label
    Friend WithEvents Label_Div1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Tolerances As System.Windows.Forms.Panel
    Friend WithEvents Panel_Tol_manuell As System.Windows.Forms.Panel
    Friend WithEvents Panel_Tol1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox_LTol1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonTol1_Minus As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTol1_Plus As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTol1_PlusMinus As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Tol2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonTol2_Minus As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTol2_Plus As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox_LTol2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Tol_Class As System.Windows.Forms.Panel
    Friend WithEvents Button_Combo_TolClass As System.Windows.Forms.Button
    Friend WithEvents Label_Dim_TolClass As System.Windows.Forms.Label
    Friend WithEvents ComboBox_TolClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Tol_Class As System.Windows.Forms.Label
    Friend WithEvents Panel_Tol_Option As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonTol3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTol2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTol1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label_General As System.Windows.Forms.Label
    Friend WithEvents Label_PartsListAddPos As System.Windows.Forms.Label
    Friend WithEvents Label_LengthTol_Default As System.Windows.Forms.Label
    Friend WithEvents Panel_BigFont As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_BF1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_BF0 As System.Windows.Forms.RadioButton
End Class
