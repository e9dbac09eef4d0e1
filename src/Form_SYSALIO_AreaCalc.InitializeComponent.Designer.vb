Partial Class Form_SYSALIO_AreaCalc
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_AreaCalc))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Copy = New System.Windows.Forms.Button()
        Me.Panel_Dec = New System.Windows.Forms.Panel()
        Me.Label_Dec = New System.Windows.Forms.Label()
        Me.Button_Dec_Minus = New System.Windows.Forms.Button()
        Me.Button_Dec_Plus = New System.Windows.Forms.Button()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Panel_AreaCalc = New System.Windows.Forms.Panel()
        Me.Panel_Head_AreaCalc_Bottom = New System.Windows.Forms.Label()
        Me.Label_Head_AreaCalc = New System.Windows.Forms.Label()
        Me.Panel_InputValues = New System.Windows.Forms.Panel()
        Me.Button_Combo_Unit_L = New System.Windows.Forms.Button()
        Me.Panel_BaseUnit = New System.Windows.Forms.Panel()
        Me.Label_BaseUnit_L = New System.Windows.Forms.Label()
        Me.Label_BaseUnit_L_Text = New System.Windows.Forms.Label()
        Me.Label_Head_Input = New System.Windows.Forms.Label()
        Me.Panel_Anz = New System.Windows.Forms.Panel()
        Me.TextBox_Anz = New System.Windows.Forms.TextBox()
        Me.Label_Anz_Text = New System.Windows.Forms.Label()
        Me.Panel_Inp4 = New System.Windows.Forms.Panel()
        Me.ULabel_Inp4 = New System.Windows.Forms.Label()
        Me.TextBox_Inp4 = New System.Windows.Forms.TextBox()
        Me.Label_Text_Inp4 = New System.Windows.Forms.Label()
        Me.Panel_Inp3 = New System.Windows.Forms.Panel()
        Me.ULabel_Inp3 = New System.Windows.Forms.Label()
        Me.TextBox_Inp3 = New System.Windows.Forms.TextBox()
        Me.Label_Text_Inp3 = New System.Windows.Forms.Label()
        Me.Panel_Inp2 = New System.Windows.Forms.Panel()
        Me.ULabel_Inp2 = New System.Windows.Forms.Label()
        Me.TextBox_Inp2 = New System.Windows.Forms.TextBox()
        Me.Label_Text_Inp2 = New System.Windows.Forms.Label()
        Me.Panel_Inp1 = New System.Windows.Forms.Panel()
        Me.ULabel_Inp1 = New System.Windows.Forms.Label()
        Me.TextBox_Inp1 = New System.Windows.Forms.TextBox()
        Me.Label_Text_Inp1 = New System.Windows.Forms.Label()
        Me.ComboBox_Unit_L = New System.Windows.Forms.ComboBox()
        Me.Panel_PictureBox_GFX = New System.Windows.Forms.Panel()
        Me.Button_ZoomWindow_GFX = New System.Windows.Forms.Button()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.Panel_AreaSelection = New System.Windows.Forms.Panel()
        Me.RadioButton_Area31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Standard_Area = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Area1 = New System.Windows.Forms.RadioButton()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Results = New System.Windows.Forms.Panel()
        Me.Panel_Area_Results = New System.Windows.Forms.Panel()
        Me.Label_Head_Results = New System.Windows.Forms.Label()
        Me.Button_Combo_Unit_Ages = New System.Windows.Forms.Button()
        Me.Button_Combo_Unit_A = New System.Windows.Forms.Button()
        Me.Panel_Ages = New System.Windows.Forms.Panel()
        Me.Label_Ages_Text = New System.Windows.Forms.Label()
        Me.ULabel_Ages = New System.Windows.Forms.Label()
        Me.Label_Ages = New System.Windows.Forms.Label()
        Me.Panel_A = New System.Windows.Forms.Panel()
        Me.Label_A_Text = New System.Windows.Forms.Label()
        Me.ULabel_A = New System.Windows.Forms.Label()
        Me.Label_A = New System.Windows.Forms.Label()
        Me.ComboBox_Unit_A = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Unit_Ages = New System.Windows.Forms.ComboBox()
        Me.DataGridView_Results = New System.Windows.Forms.DataGridView()
        Me.Button_Print = New System.Windows.Forms.Button()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Dec.SuspendLayout()
        Me.Panel_AreaCalc.SuspendLayout()
        Me.Panel_InputValues.SuspendLayout()
        Me.Panel_BaseUnit.SuspendLayout()
        Me.Panel_Anz.SuspendLayout()
        Me.Panel_Inp4.SuspendLayout()
        Me.Panel_Inp3.SuspendLayout()
        Me.Panel_Inp2.SuspendLayout()
        Me.Panel_Inp1.SuspendLayout()
        Me.Panel_PictureBox_GFX.SuspendLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_AreaSelection.SuspendLayout()
        Me.Panel_Results.SuspendLayout()
        Me.Panel_Area_Results.SuspendLayout()
        Me.Panel_Ages.SuspendLayout()
        Me.Panel_A.SuspendLayout()
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(963, 38)
        Me.Panel_Head.TabIndex = 21
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(104, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_AREA.CALC"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.areacalc_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Print)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Copy)
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_Dec)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Calc)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Exit)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 470)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(963, 44)
        Me.Panel_Buttonbar.TabIndex = 35
        '
        'Button_Copy
        '
        Me.Button_Copy.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Copy.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Copy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Copy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Copy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Copy.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Copy.ForeColor = System.Drawing.Color.Black
        Me.Button_Copy.Image = My.Resources.Resources.copy_16
        Me.Button_Copy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Copy.Location = New System.Drawing.Point(480, 9)
        Me.Button_Copy.Name = "Button_Copy"
        Me.Button_Copy.Size = New System.Drawing.Size(116, 26)
        Me.Button_Copy.TabIndex = 15
        Me.Button_Copy.TabStop = False
        Me.Button_Copy.Text = "_Kopieren"
        Me.Button_Copy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Copy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Copy.UseVisualStyleBackColor = False
        '
        'Panel_Dec
        '
        Me.Panel_Dec.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Dec.Controls.Add(Me.Label_Dec)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Minus)
        Me.Panel_Dec.Controls.Add(Me.Button_Dec_Plus)
        Me.Panel_Dec.Location = New System.Drawing.Point(10, 8)
        Me.Panel_Dec.Name = "Panel_Dec"
        Me.Panel_Dec.Size = New System.Drawing.Size(92, 28)
        Me.Panel_Dec.TabIndex = 13
        '
        'Label_Dec
        '
        Me.Label_Dec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Dec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Dec.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Dec.ForeColor = System.Drawing.Color.Black
        Me.Label_Dec.Location = New System.Drawing.Point(64, 1)
        Me.Label_Dec.Name = "Label_Dec"
        Me.Label_Dec.Size = New System.Drawing.Size(26, 26)
        Me.Label_Dec.TabIndex = 55
        Me.Label_Dec.Text = "3"
        Me.Label_Dec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Dec_Minus
        '
        Me.Button_Dec_Minus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Dec_Minus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dec_Minus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dec_Minus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dec_Minus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dec_Minus.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dec_Minus.ForeColor = System.Drawing.Color.Black
        Me.Button_Dec_Minus.Image = My.Resources.Resources.decminus_24
        Me.Button_Dec_Minus.Location = New System.Drawing.Point(33, 1)
        Me.Button_Dec_Minus.Name = "Button_Dec_Minus"
        Me.Button_Dec_Minus.Size = New System.Drawing.Size(26, 26)
        Me.Button_Dec_Minus.TabIndex = 11
        Me.Button_Dec_Minus.TabStop = False
        Me.Button_Dec_Minus.UseVisualStyleBackColor = False
        '
        'Button_Dec_Plus
        '
        Me.Button_Dec_Plus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Dec_Plus.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dec_Plus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Dec_Plus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Dec_Plus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Dec_Plus.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Dec_Plus.ForeColor = System.Drawing.Color.Black
        Me.Button_Dec_Plus.Image = My.Resources.Resources.decplus_24
        Me.Button_Dec_Plus.Location = New System.Drawing.Point(1, 1)
        Me.Button_Dec_Plus.Name = "Button_Dec_Plus"
        Me.Button_Dec_Plus.Size = New System.Drawing.Size(26, 26)
        Me.Button_Dec_Plus.TabIndex = 10
        Me.Button_Dec_Plus.TabStop = False
        Me.Button_Dec_Plus.UseVisualStyleBackColor = False
        '
        'Button_Calc
        '
        Me.Button_Calc.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Calc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Calc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Calc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Calc.ForeColor = System.Drawing.Color.Black
        Me.Button_Calc.Image = My.Resources.Resources.calc_16
        Me.Button_Calc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Calc.Location = New System.Drawing.Point(108, 9)
        Me.Button_Calc.Name = "Button_Calc"
        Me.Button_Calc.Size = New System.Drawing.Size(116, 26)
        Me.Button_Calc.TabIndex = 7
        Me.Button_Calc.TabStop = False
        Me.Button_Calc.Text = "_Berechnung"
        Me.Button_Calc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Calc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Calc.UseVisualStyleBackColor = False
        '
        'Button_Exit
        '
        Me.Button_Exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Exit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Exit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Exit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Exit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Exit.ForeColor = System.Drawing.Color.Black
        Me.Button_Exit.Image = My.Resources.Resources.exit_16
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(744, 9)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(116, 26)
        Me.Button_Exit.TabIndex = 6
        Me.Button_Exit.TabStop = False
        Me.Button_Exit.Text = "_Beenden"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Exit.UseVisualStyleBackColor = False
        '
        'Panel_AreaCalc
        '
        Me.Panel_AreaCalc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_AreaCalc.Controls.Add(Me.Panel_Head_AreaCalc_Bottom)
        Me.Panel_AreaCalc.Controls.Add(Me.Label_Head_AreaCalc)
        Me.Panel_AreaCalc.Controls.Add(Me.Panel_InputValues)
        Me.Panel_AreaCalc.Controls.Add(Me.Panel_PictureBox_GFX)
        Me.Panel_AreaCalc.Controls.Add(Me.Panel_AreaSelection)
        Me.Panel_AreaCalc.Location = New System.Drawing.Point(0, 39)
        Me.Panel_AreaCalc.Name = "Panel_AreaCalc"
        Me.Panel_AreaCalc.Size = New System.Drawing.Size(856, 243)
        Me.Panel_AreaCalc.TabIndex = 36
        '
        'Panel_Head_AreaCalc_Bottom
        '
        Me.Panel_Head_AreaCalc_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Panel_Head_AreaCalc_Bottom.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Head_AreaCalc_Bottom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Panel_Head_AreaCalc_Bottom.Location = New System.Drawing.Point(10, 28)
        Me.Panel_Head_AreaCalc_Bottom.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Head_AreaCalc_Bottom.Name = "Panel_Head_AreaCalc_Bottom"
        Me.Panel_Head_AreaCalc_Bottom.Size = New System.Drawing.Size(836, 2)
        Me.Panel_Head_AreaCalc_Bottom.TabIndex = 151
        Me.Panel_Head_AreaCalc_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Head_AreaCalc
        '
        Me.Label_Head_AreaCalc.AutoSize = True
        Me.Label_Head_AreaCalc.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_AreaCalc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_AreaCalc.Location = New System.Drawing.Point(10, 6)
        Me.Label_Head_AreaCalc.Name = "Label_Head_AreaCalc"
        Me.Label_Head_AreaCalc.Size = New System.Drawing.Size(377, 19)
        Me.Label_Head_AreaCalc.TabIndex = 150
        Me.Label_Head_AreaCalc.Text = "_Flächenberechnung für:  kein Flächentyp ausgewählt"
        '
        'Panel_InputValues
        '
        Me.Panel_InputValues.Controls.Add(Me.Button_Combo_Unit_L)
        Me.Panel_InputValues.Controls.Add(Me.Panel_BaseUnit)
        Me.Panel_InputValues.Controls.Add(Me.Label_Head_Input)
        Me.Panel_InputValues.Controls.Add(Me.Panel_Anz)
        Me.Panel_InputValues.Controls.Add(Me.Panel_Inp4)
        Me.Panel_InputValues.Controls.Add(Me.Panel_Inp3)
        Me.Panel_InputValues.Controls.Add(Me.Panel_Inp2)
        Me.Panel_InputValues.Controls.Add(Me.Panel_Inp1)
        Me.Panel_InputValues.Controls.Add(Me.ComboBox_Unit_L)
        Me.Panel_InputValues.Location = New System.Drawing.Point(532, 35)
        Me.Panel_InputValues.Name = "Panel_InputValues"
        Me.Panel_InputValues.Size = New System.Drawing.Size(323, 198)
        Me.Panel_InputValues.TabIndex = 149
        '
        'Button_Combo_Unit_L
        '
        Me.Button_Combo_Unit_L.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_L.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_L.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_L.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_L.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_L.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_L.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_L.Location = New System.Drawing.Point(260, 35)
        Me.Button_Combo_Unit_L.Name = "Button_Combo_Unit_L"
        Me.Button_Combo_Unit_L.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_L.TabIndex = 156
        Me.Button_Combo_Unit_L.TabStop = False
        Me.Button_Combo_Unit_L.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_L.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_L.UseVisualStyleBackColor = False
        '
        'Panel_BaseUnit
        '
        Me.Panel_BaseUnit.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_BaseUnit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_BaseUnit.Controls.Add(Me.Label_BaseUnit_L)
        Me.Panel_BaseUnit.Controls.Add(Me.Label_BaseUnit_L_Text)
        Me.Panel_BaseUnit.Location = New System.Drawing.Point(10, 35)
        Me.Panel_BaseUnit.Name = "Panel_BaseUnit"
        Me.Panel_BaseUnit.Size = New System.Drawing.Size(250, 22)
        Me.Panel_BaseUnit.TabIndex = 155
        '
        'Label_BaseUnit_L
        '
        Me.Label_BaseUnit_L.BackColor = System.Drawing.Color.Transparent
        Me.Label_BaseUnit_L.ForeColor = System.Drawing.Color.Black
        Me.Label_BaseUnit_L.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_BaseUnit_L.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_BaseUnit_L.Location = New System.Drawing.Point(155, 0)
        Me.Label_BaseUnit_L.Name = "Label_BaseUnit_L"
        Me.Label_BaseUnit_L.Size = New System.Drawing.Size(94, 22)
        Me.Label_BaseUnit_L.TabIndex = 56
        Me.Label_BaseUnit_L.Text = "mm"
        Me.Label_BaseUnit_L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_BaseUnit_L_Text
        '
        Me.Label_BaseUnit_L_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_BaseUnit_L_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_BaseUnit_L_Text.Location = New System.Drawing.Point(5, 2)
        Me.Label_BaseUnit_L_Text.Name = "Label_BaseUnit_L_Text"
        Me.Label_BaseUnit_L_Text.Size = New System.Drawing.Size(150, 18)
        Me.Label_BaseUnit_L_Text.TabIndex = 0
        Me.Label_BaseUnit_L_Text.Text = "_Basis-Maßeinheit:"
        Me.Label_BaseUnit_L_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Head_Input
        '
        Me.Label_Head_Input.AutoSize = True
        Me.Label_Head_Input.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_Input.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Input.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Input.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Input.Name = "Label_Head_Input"
        Me.Label_Head_Input.Size = New System.Drawing.Size(111, 19)
        Me.Label_Head_Input.TabIndex = 154
        Me.Label_Head_Input.Text = "_Eingabewerte"
        '
        'Panel_Anz
        '
        Me.Panel_Anz.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Anz.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Anz.Controls.Add(Me.TextBox_Anz)
        Me.Panel_Anz.Controls.Add(Me.Label_Anz_Text)
        Me.Panel_Anz.Location = New System.Drawing.Point(10, 176)
        Me.Panel_Anz.Name = "Panel_Anz"
        Me.Panel_Anz.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Anz.TabIndex = 153
        '
        'TextBox_Anz
        '
        Me.TextBox_Anz.BackColor = System.Drawing.Color.White
        Me.TextBox_Anz.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Anz.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Anz.MaxLength = 255
        Me.TextBox_Anz.Name = "TextBox_Anz"
        Me.TextBox_Anz.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Anz.TabIndex = 5
        Me.TextBox_Anz.Text = "1"
        Me.TextBox_Anz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Anz.WordWrap = False
        '
        'Label_Anz_Text
        '
        Me.Label_Anz_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Anz_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Anz_Text.Location = New System.Drawing.Point(5, 2)
        Me.Label_Anz_Text.Name = "Label_Anz_Text"
        Me.Label_Anz_Text.Size = New System.Drawing.Size(150, 18)
        Me.Label_Anz_Text.TabIndex = 0
        Me.Label_Anz_Text.Text = "_Gesamtanzahl / Stückzahl:"
        Me.Label_Anz_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Inp4
        '
        Me.Panel_Inp4.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Inp4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Inp4.Controls.Add(Me.ULabel_Inp4)
        Me.Panel_Inp4.Controls.Add(Me.TextBox_Inp4)
        Me.Panel_Inp4.Controls.Add(Me.Label_Text_Inp4)
        Me.Panel_Inp4.Location = New System.Drawing.Point(10, 135)
        Me.Panel_Inp4.Name = "Panel_Inp4"
        Me.Panel_Inp4.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Inp4.TabIndex = 152
        '
        'ULabel_Inp4
        '
        Me.ULabel_Inp4.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Inp4.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Inp4.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Inp4.Name = "ULabel_Inp4"
        Me.ULabel_Inp4.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_Inp4.TabIndex = 2
        Me.ULabel_Inp4.Text = "mm"
        Me.ULabel_Inp4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Inp4
        '
        Me.TextBox_Inp4.BackColor = System.Drawing.Color.White
        Me.TextBox_Inp4.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Inp4.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Inp4.MaxLength = 255
        Me.TextBox_Inp4.Name = "TextBox_Inp4"
        Me.TextBox_Inp4.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Inp4.TabIndex = 5
        Me.TextBox_Inp4.Text = "0"
        Me.TextBox_Inp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Inp4.WordWrap = False
        '
        'Label_Text_Inp4
        '
        Me.Label_Text_Inp4.BackColor = System.Drawing.Color.Transparent
        Me.Label_Text_Inp4.ForeColor = System.Drawing.Color.Black
        Me.Label_Text_Inp4.Location = New System.Drawing.Point(5, 2)
        Me.Label_Text_Inp4.Name = "Label_Text_Inp4"
        Me.Label_Text_Inp4.Size = New System.Drawing.Size(150, 18)
        Me.Label_Text_Inp4.TabIndex = 0
        Me.Label_Text_Inp4.Text = "_Aussenbreite b:"
        Me.Label_Text_Inp4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Inp3
        '
        Me.Panel_Inp3.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Inp3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Inp3.Controls.Add(Me.ULabel_Inp3)
        Me.Panel_Inp3.Controls.Add(Me.TextBox_Inp3)
        Me.Panel_Inp3.Controls.Add(Me.Label_Text_Inp3)
        Me.Panel_Inp3.Location = New System.Drawing.Point(10, 110)
        Me.Panel_Inp3.Name = "Panel_Inp3"
        Me.Panel_Inp3.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Inp3.TabIndex = 151
        '
        'ULabel_Inp3
        '
        Me.ULabel_Inp3.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Inp3.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Inp3.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Inp3.Name = "ULabel_Inp3"
        Me.ULabel_Inp3.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_Inp3.TabIndex = 2
        Me.ULabel_Inp3.Text = "mm"
        Me.ULabel_Inp3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Inp3
        '
        Me.TextBox_Inp3.BackColor = System.Drawing.Color.White
        Me.TextBox_Inp3.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Inp3.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Inp3.MaxLength = 255
        Me.TextBox_Inp3.Name = "TextBox_Inp3"
        Me.TextBox_Inp3.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Inp3.TabIndex = 5
        Me.TextBox_Inp3.Text = "0"
        Me.TextBox_Inp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Inp3.WordWrap = False
        '
        'Label_Text_Inp3
        '
        Me.Label_Text_Inp3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Text_Inp3.ForeColor = System.Drawing.Color.Black
        Me.Label_Text_Inp3.Location = New System.Drawing.Point(5, 2)
        Me.Label_Text_Inp3.Name = "Label_Text_Inp3"
        Me.Label_Text_Inp3.Size = New System.Drawing.Size(150, 18)
        Me.Label_Text_Inp3.TabIndex = 0
        Me.Label_Text_Inp3.Text = "_Aussenbreite b:"
        Me.Label_Text_Inp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Inp2
        '
        Me.Panel_Inp2.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Inp2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Inp2.Controls.Add(Me.ULabel_Inp2)
        Me.Panel_Inp2.Controls.Add(Me.TextBox_Inp2)
        Me.Panel_Inp2.Controls.Add(Me.Label_Text_Inp2)
        Me.Panel_Inp2.Location = New System.Drawing.Point(10, 85)
        Me.Panel_Inp2.Name = "Panel_Inp2"
        Me.Panel_Inp2.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Inp2.TabIndex = 150
        '
        'ULabel_Inp2
        '
        Me.ULabel_Inp2.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Inp2.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Inp2.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Inp2.Name = "ULabel_Inp2"
        Me.ULabel_Inp2.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_Inp2.TabIndex = 2
        Me.ULabel_Inp2.Text = "mm"
        Me.ULabel_Inp2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Inp2
        '
        Me.TextBox_Inp2.BackColor = System.Drawing.Color.White
        Me.TextBox_Inp2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Inp2.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Inp2.MaxLength = 255
        Me.TextBox_Inp2.Name = "TextBox_Inp2"
        Me.TextBox_Inp2.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Inp2.TabIndex = 5
        Me.TextBox_Inp2.Text = "0"
        Me.TextBox_Inp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Inp2.WordWrap = False
        '
        'Label_Text_Inp2
        '
        Me.Label_Text_Inp2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Text_Inp2.ForeColor = System.Drawing.Color.Black
        Me.Label_Text_Inp2.Location = New System.Drawing.Point(5, 2)
        Me.Label_Text_Inp2.Name = "Label_Text_Inp2"
        Me.Label_Text_Inp2.Size = New System.Drawing.Size(150, 18)
        Me.Label_Text_Inp2.TabIndex = 0
        Me.Label_Text_Inp2.Text = "_Aussenbreite b:"
        Me.Label_Text_Inp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Inp1
        '
        Me.Panel_Inp1.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Inp1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Inp1.Controls.Add(Me.ULabel_Inp1)
        Me.Panel_Inp1.Controls.Add(Me.TextBox_Inp1)
        Me.Panel_Inp1.Controls.Add(Me.Label_Text_Inp1)
        Me.Panel_Inp1.Location = New System.Drawing.Point(10, 60)
        Me.Panel_Inp1.Name = "Panel_Inp1"
        Me.Panel_Inp1.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Inp1.TabIndex = 149
        '
        'ULabel_Inp1
        '
        Me.ULabel_Inp1.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Inp1.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Inp1.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Inp1.Name = "ULabel_Inp1"
        Me.ULabel_Inp1.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_Inp1.TabIndex = 2
        Me.ULabel_Inp1.Text = "mm"
        Me.ULabel_Inp1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Inp1
        '
        Me.TextBox_Inp1.BackColor = System.Drawing.Color.White
        Me.TextBox_Inp1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Inp1.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Inp1.MaxLength = 255
        Me.TextBox_Inp1.Name = "TextBox_Inp1"
        Me.TextBox_Inp1.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Inp1.TabIndex = 5
        Me.TextBox_Inp1.Text = "0"
        Me.TextBox_Inp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Inp1.WordWrap = False
        '
        'Label_Text_Inp1
        '
        Me.Label_Text_Inp1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Text_Inp1.ForeColor = System.Drawing.Color.Black
        Me.Label_Text_Inp1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Text_Inp1.Name = "Label_Text_Inp1"
        Me.Label_Text_Inp1.Size = New System.Drawing.Size(150, 18)
        Me.Label_Text_Inp1.TabIndex = 0
        Me.Label_Text_Inp1.Text = "_Aussenbreite b:"
        Me.Label_Text_Inp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Unit_L
        '
        Me.ComboBox_Unit_L.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_L.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_L.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_L.FormattingEnabled = True
        Me.ComboBox_Unit_L.Location = New System.Drawing.Point(167, 35)
        Me.ComboBox_Unit_L.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_L.Name = "ComboBox_Unit_L"
        Me.ComboBox_Unit_L.Size = New System.Drawing.Size(113, 21)
        Me.ComboBox_Unit_L.TabIndex = 157
        '
        'Panel_PictureBox_GFX
        '
        Me.Panel_PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_PictureBox_GFX.Controls.Add(Me.Button_ZoomWindow_GFX)
        Me.Panel_PictureBox_GFX.Controls.Add(Me.PictureBox_GFX)
        Me.Panel_PictureBox_GFX.Location = New System.Drawing.Point(333, 35)
        Me.Panel_PictureBox_GFX.Name = "Panel_PictureBox_GFX"
        Me.Panel_PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.Panel_PictureBox_GFX.TabIndex = 146
        '
        'Button_ZoomWindow_GFX
        '
        Me.Button_ZoomWindow_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.Button_ZoomWindow_GFX.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_ZoomWindow_GFX.FlatAppearance.BorderSize = 0
        Me.Button_ZoomWindow_GFX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ZoomWindow_GFX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ZoomWindow_GFX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ZoomWindow_GFX.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ZoomWindow_GFX.ForeColor = System.Drawing.Color.Black
        Me.Button_ZoomWindow_GFX.Image = My.Resources.Resources.new_window_16
        Me.Button_ZoomWindow_GFX.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_ZoomWindow_GFX.Location = New System.Drawing.Point(175, 1)
        Me.Button_ZoomWindow_GFX.Name = "Button_ZoomWindow_GFX"
        Me.Button_ZoomWindow_GFX.Size = New System.Drawing.Size(22, 22)
        Me.Button_ZoomWindow_GFX.TabIndex = 41
        Me.Button_ZoomWindow_GFX.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ZoomWindow_GFX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ZoomWindow_GFX.UseVisualStyleBackColor = False
        '
        'PictureBox_GFX
        '
        Me.PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PictureBox_GFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_GFX.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_GFX.Name = "PictureBox_GFX"
        Me.PictureBox_GFX.Padding = New System.Windows.Forms.Padding(1)
        Me.PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.PictureBox_GFX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_GFX.TabIndex = 27
        Me.PictureBox_GFX.TabStop = False
        '
        'Panel_AreaSelection
        '
        Me.Panel_AreaSelection.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area31)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area29)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area28)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area30)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area27)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area26)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area25)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area24)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area23)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area22)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area21)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area20)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area19)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area18)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area17)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Standard_Area)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area16)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area15)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area14)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area13)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area12)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area11)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area10)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area9)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area8)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area7)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area6)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area5)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area4)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area3)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area2)
        Me.Panel_AreaSelection.Controls.Add(Me.RadioButton_Area1)
        Me.Panel_AreaSelection.Location = New System.Drawing.Point(10, 35)
        Me.Panel_AreaSelection.Name = "Panel_AreaSelection"
        Me.Panel_AreaSelection.Size = New System.Drawing.Size(313, 198)
        Me.Panel_AreaSelection.TabIndex = 67
        '
        'RadioButton_Area31
        '
        Me.RadioButton_Area31.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area31.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area31.Image = My.Resources.Resources.ac_rechteck_rund_gebogen
        Me.RadioButton_Area31.Location = New System.Drawing.Point(234, 117)
        Me.RadioButton_Area31.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area31.Name = "RadioButton_Area31"
        Me.RadioButton_Area31.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area31.TabIndex = 75
        Me.RadioButton_Area31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area31.UseVisualStyleBackColor = True
        '
        'RadioButton_Area29
        '
        Me.RadioButton_Area29.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area29.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area29.Image = My.Resources.Resources.ac_polygon
        Me.RadioButton_Area29.Location = New System.Drawing.Point(156, 117)
        Me.RadioButton_Area29.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area29.Name = "RadioButton_Area29"
        Me.RadioButton_Area29.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area29.TabIndex = 74
        Me.RadioButton_Area29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area29.UseVisualStyleBackColor = True
        '
        'RadioButton_Area28
        '
        Me.RadioButton_Area28.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area28.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area28.Image = My.Resources.Resources.ac_hexagonring
        Me.RadioButton_Area28.Location = New System.Drawing.Point(117, 117)
        Me.RadioButton_Area28.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area28.Name = "RadioButton_Area28"
        Me.RadioButton_Area28.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area28.TabIndex = 73
        Me.RadioButton_Area28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area28.UseVisualStyleBackColor = True
        '
        'RadioButton_Area30
        '
        Me.RadioButton_Area30.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area30.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area30.Image = My.Resources.Resources.ac_polygonring
        Me.RadioButton_Area30.Location = New System.Drawing.Point(195, 117)
        Me.RadioButton_Area30.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area30.Name = "RadioButton_Area30"
        Me.RadioButton_Area30.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area30.TabIndex = 72
        Me.RadioButton_Area30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area30.UseVisualStyleBackColor = True
        '
        'RadioButton_Area27
        '
        Me.RadioButton_Area27.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area27.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area27.Image = My.Resources.Resources.ac_hexagon
        Me.RadioButton_Area27.Location = New System.Drawing.Point(78, 117)
        Me.RadioButton_Area27.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area27.Name = "RadioButton_Area27"
        Me.RadioButton_Area27.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area27.TabIndex = 71
        Me.RadioButton_Area27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area27.UseVisualStyleBackColor = True
        '
        'RadioButton_Area26
        '
        Me.RadioButton_Area26.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area26.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area26.Image = My.Resources.Resources.ac_pentagonring
        Me.RadioButton_Area26.Location = New System.Drawing.Point(39, 117)
        Me.RadioButton_Area26.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area26.Name = "RadioButton_Area26"
        Me.RadioButton_Area26.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area26.TabIndex = 70
        Me.RadioButton_Area26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area26.UseVisualStyleBackColor = True
        '
        'RadioButton_Area25
        '
        Me.RadioButton_Area25.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area25.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area25.Image = My.Resources.Resources.ac_pentagon
        Me.RadioButton_Area25.Location = New System.Drawing.Point(0, 117)
        Me.RadioButton_Area25.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area25.Name = "RadioButton_Area25"
        Me.RadioButton_Area25.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area25.TabIndex = 69
        Me.RadioButton_Area25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area25.UseVisualStyleBackColor = True
        '
        'RadioButton_Area24
        '
        Me.RadioButton_Area24.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area24.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area24.Image = My.Resources.Resources.ac_hohlkehle
        Me.RadioButton_Area24.Location = New System.Drawing.Point(273, 78)
        Me.RadioButton_Area24.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area24.Name = "RadioButton_Area24"
        Me.RadioButton_Area24.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area24.TabIndex = 68
        Me.RadioButton_Area24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area24.UseVisualStyleBackColor = True
        '
        'RadioButton_Area23
        '
        Me.RadioButton_Area23.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area23.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area23.Image = My.Resources.Resources.ac_ellipse
        Me.RadioButton_Area23.Location = New System.Drawing.Point(234, 78)
        Me.RadioButton_Area23.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area23.Name = "RadioButton_Area23"
        Me.RadioButton_Area23.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area23.TabIndex = 67
        Me.RadioButton_Area23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area23.UseVisualStyleBackColor = True
        '
        'RadioButton_Area22
        '
        Me.RadioButton_Area22.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area22.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area22.Image = My.Resources.Resources.ac_kreissegment
        Me.RadioButton_Area22.Location = New System.Drawing.Point(195, 78)
        Me.RadioButton_Area22.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area22.Name = "RadioButton_Area22"
        Me.RadioButton_Area22.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area22.TabIndex = 66
        Me.RadioButton_Area22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area22.UseVisualStyleBackColor = True
        '
        'RadioButton_Area21
        '
        Me.RadioButton_Area21.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area21.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area21.Image = My.Resources.Resources.ac_kreisabschnitt
        Me.RadioButton_Area21.Location = New System.Drawing.Point(156, 78)
        Me.RadioButton_Area21.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area21.Name = "RadioButton_Area21"
        Me.RadioButton_Area21.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area21.TabIndex = 65
        Me.RadioButton_Area21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area21.UseVisualStyleBackColor = True
        '
        'RadioButton_Area20
        '
        Me.RadioButton_Area20.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area20.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area20.Image = My.Resources.Resources.ac_halbkreis
        Me.RadioButton_Area20.Location = New System.Drawing.Point(117, 78)
        Me.RadioButton_Area20.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area20.Name = "RadioButton_Area20"
        Me.RadioButton_Area20.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area20.TabIndex = 64
        Me.RadioButton_Area20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area20.UseVisualStyleBackColor = True
        '
        'RadioButton_Area19
        '
        Me.RadioButton_Area19.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area19.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area19.Image = My.Resources.Resources.ac_kreisringsegment
        Me.RadioButton_Area19.Location = New System.Drawing.Point(78, 78)
        Me.RadioButton_Area19.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area19.Name = "RadioButton_Area19"
        Me.RadioButton_Area19.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area19.TabIndex = 63
        Me.RadioButton_Area19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area19.UseVisualStyleBackColor = True
        '
        'RadioButton_Area18
        '
        Me.RadioButton_Area18.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area18.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area18.Image = My.Resources.Resources.ac_kreisring
        Me.RadioButton_Area18.Location = New System.Drawing.Point(39, 78)
        Me.RadioButton_Area18.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area18.Name = "RadioButton_Area18"
        Me.RadioButton_Area18.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area18.TabIndex = 62
        Me.RadioButton_Area18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area18.UseVisualStyleBackColor = True
        '
        'RadioButton_Area17
        '
        Me.RadioButton_Area17.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area17.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area17.Image = My.Resources.Resources.ac_kreis
        Me.RadioButton_Area17.Location = New System.Drawing.Point(0, 78)
        Me.RadioButton_Area17.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area17.Name = "RadioButton_Area17"
        Me.RadioButton_Area17.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area17.TabIndex = 61
        Me.RadioButton_Area17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area17.UseVisualStyleBackColor = True
        '
        'RadioButton_Standard_Area
        '
        Me.RadioButton_Standard_Area.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Standard_Area.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.RadioButton_Standard_Area.Checked = True
        Me.RadioButton_Standard_Area.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_Area.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Standard_Area.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Standard_Area.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Standard_Area.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Standard_Area.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Standard_Area.Location = New System.Drawing.Point(141, 156)
        Me.RadioButton_Standard_Area.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Standard_Area.Name = "RadioButton_Standard_Area"
        Me.RadioButton_Standard_Area.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Standard_Area.TabIndex = 60
        Me.RadioButton_Standard_Area.TabStop = True
        Me.RadioButton_Standard_Area.Text = "Standard"
        Me.RadioButton_Standard_Area.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Standard_Area.UseVisualStyleBackColor = False
        '
        'RadioButton_Area16
        '
        Me.RadioButton_Area16.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area16.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area16.Image = My.Resources.Resources.ac_dreieck4
        Me.RadioButton_Area16.Location = New System.Drawing.Point(273, 39)
        Me.RadioButton_Area16.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area16.Name = "RadioButton_Area16"
        Me.RadioButton_Area16.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area16.TabIndex = 38
        Me.RadioButton_Area16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area16.UseVisualStyleBackColor = True
        '
        'RadioButton_Area15
        '
        Me.RadioButton_Area15.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area15.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area15.Image = My.Resources.Resources.ac_dreieck3
        Me.RadioButton_Area15.Location = New System.Drawing.Point(234, 39)
        Me.RadioButton_Area15.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area15.Name = "RadioButton_Area15"
        Me.RadioButton_Area15.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area15.TabIndex = 37
        Me.RadioButton_Area15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area15.UseVisualStyleBackColor = True
        '
        'RadioButton_Area14
        '
        Me.RadioButton_Area14.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area14.Image = My.Resources.Resources.ac_dreieck2
        Me.RadioButton_Area14.Location = New System.Drawing.Point(195, 39)
        Me.RadioButton_Area14.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area14.Name = "RadioButton_Area14"
        Me.RadioButton_Area14.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area14.TabIndex = 36
        Me.RadioButton_Area14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area14.UseVisualStyleBackColor = True
        '
        'RadioButton_Area13
        '
        Me.RadioButton_Area13.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area13.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area13.Image = My.Resources.Resources.ac_dreieck1
        Me.RadioButton_Area13.Location = New System.Drawing.Point(156, 39)
        Me.RadioButton_Area13.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area13.Name = "RadioButton_Area13"
        Me.RadioButton_Area13.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area13.TabIndex = 35
        Me.RadioButton_Area13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area13.UseVisualStyleBackColor = True
        '
        'RadioButton_Area12
        '
        Me.RadioButton_Area12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area12.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area12.Image = My.Resources.Resources.ac_drachenviereck_konkav
        Me.RadioButton_Area12.Location = New System.Drawing.Point(117, 39)
        Me.RadioButton_Area12.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area12.Name = "RadioButton_Area12"
        Me.RadioButton_Area12.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area12.TabIndex = 34
        Me.RadioButton_Area12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area12.UseVisualStyleBackColor = True
        '
        'RadioButton_Area11
        '
        Me.RadioButton_Area11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area11.Image = My.Resources.Resources.ac_drachenviereck
        Me.RadioButton_Area11.Location = New System.Drawing.Point(78, 39)
        Me.RadioButton_Area11.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area11.Name = "RadioButton_Area11"
        Me.RadioButton_Area11.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area11.TabIndex = 33
        Me.RadioButton_Area11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area11.UseVisualStyleBackColor = True
        '
        'RadioButton_Area10
        '
        Me.RadioButton_Area10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area10.Image = My.Resources.Resources.ac_rhombus
        Me.RadioButton_Area10.Location = New System.Drawing.Point(39, 39)
        Me.RadioButton_Area10.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area10.Name = "RadioButton_Area10"
        Me.RadioButton_Area10.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area10.TabIndex = 32
        Me.RadioButton_Area10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area10.UseVisualStyleBackColor = True
        '
        'RadioButton_Area9
        '
        Me.RadioButton_Area9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area9.Image = My.Resources.Resources.ac_rhomboid
        Me.RadioButton_Area9.Location = New System.Drawing.Point(0, 39)
        Me.RadioButton_Area9.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area9.Name = "RadioButton_Area9"
        Me.RadioButton_Area9.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area9.TabIndex = 31
        Me.RadioButton_Area9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area9.UseVisualStyleBackColor = True
        '
        'RadioButton_Area8
        '
        Me.RadioButton_Area8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area8.Image = My.Resources.Resources.ac_trapez
        Me.RadioButton_Area8.Location = New System.Drawing.Point(273, 0)
        Me.RadioButton_Area8.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area8.Name = "RadioButton_Area8"
        Me.RadioButton_Area8.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area8.TabIndex = 30
        Me.RadioButton_Area8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area8.UseVisualStyleBackColor = True
        '
        'RadioButton_Area7
        '
        Me.RadioButton_Area7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area7.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area7.Image = My.Resources.Resources.ac_viereck_parallel
        Me.RadioButton_Area7.Location = New System.Drawing.Point(234, 0)
        Me.RadioButton_Area7.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area7.Name = "RadioButton_Area7"
        Me.RadioButton_Area7.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area7.TabIndex = 29
        Me.RadioButton_Area7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area7.UseVisualStyleBackColor = True
        '
        'RadioButton_Area6
        '
        Me.RadioButton_Area6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area6.Image = My.Resources.Resources.ac_rechteck_rund_einseitig
        Me.RadioButton_Area6.Location = New System.Drawing.Point(195, 0)
        Me.RadioButton_Area6.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area6.Name = "RadioButton_Area6"
        Me.RadioButton_Area6.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area6.TabIndex = 28
        Me.RadioButton_Area6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area6.UseVisualStyleBackColor = True
        '
        'RadioButton_Area5
        '
        Me.RadioButton_Area5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area5.Image = My.Resources.Resources.ac_rechteck_rund
        Me.RadioButton_Area5.Location = New System.Drawing.Point(156, 0)
        Me.RadioButton_Area5.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area5.Name = "RadioButton_Area5"
        Me.RadioButton_Area5.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area5.TabIndex = 27
        Me.RadioButton_Area5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area5.UseVisualStyleBackColor = True
        '
        'RadioButton_Area4
        '
        Me.RadioButton_Area4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area4.Image = My.Resources.Resources.ac_rechteckring_radien
        Me.RadioButton_Area4.Location = New System.Drawing.Point(117, 0)
        Me.RadioButton_Area4.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area4.Name = "RadioButton_Area4"
        Me.RadioButton_Area4.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area4.TabIndex = 26
        Me.RadioButton_Area4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area4.UseVisualStyleBackColor = True
        '
        'RadioButton_Area3
        '
        Me.RadioButton_Area3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area3.Image = My.Resources.Resources.ac_rechteck_radien
        Me.RadioButton_Area3.Location = New System.Drawing.Point(78, 0)
        Me.RadioButton_Area3.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area3.Name = "RadioButton_Area3"
        Me.RadioButton_Area3.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area3.TabIndex = 25
        Me.RadioButton_Area3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area3.UseVisualStyleBackColor = True
        '
        'RadioButton_Area2
        '
        Me.RadioButton_Area2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area2.Image = My.Resources.Resources.ac_rechteckring
        Me.RadioButton_Area2.Location = New System.Drawing.Point(39, 0)
        Me.RadioButton_Area2.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area2.Name = "RadioButton_Area2"
        Me.RadioButton_Area2.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area2.TabIndex = 24
        Me.RadioButton_Area2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area2.UseVisualStyleBackColor = True
        '
        'RadioButton_Area1
        '
        Me.RadioButton_Area1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Area1.BackColor = System.Drawing.Color.Gainsboro
        Me.RadioButton_Area1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Area1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Area1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Area1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Area1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Area1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Area1.Image = My.Resources.Resources.ac_rechteck
        Me.RadioButton_Area1.Location = New System.Drawing.Point(0, 0)
        Me.RadioButton_Area1.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Area1.Name = "RadioButton_Area1"
        Me.RadioButton_Area1.Size = New System.Drawing.Size(40, 40)
        Me.RadioButton_Area1.TabIndex = 23
        Me.RadioButton_Area1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton_Area1.UseVisualStyleBackColor = False
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(874, 425)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 50
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Results
        '
        Me.Panel_Results.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Results.Controls.Add(Me.Panel_Area_Results)
        Me.Panel_Results.Controls.Add(Me.DataGridView_Results)
        Me.Panel_Results.Location = New System.Drawing.Point(0, 290)
        Me.Panel_Results.Name = "Panel_Results"
        Me.Panel_Results.Size = New System.Drawing.Size(856, 172)
        Me.Panel_Results.TabIndex = 152
        '
        'Panel_Area_Results
        '
        Me.Panel_Area_Results.Controls.Add(Me.Label_Head_Results)
        Me.Panel_Area_Results.Controls.Add(Me.Button_Combo_Unit_Ages)
        Me.Panel_Area_Results.Controls.Add(Me.Button_Combo_Unit_A)
        Me.Panel_Area_Results.Controls.Add(Me.Panel_Ages)
        Me.Panel_Area_Results.Controls.Add(Me.Panel_A)
        Me.Panel_Area_Results.Controls.Add(Me.ComboBox_Unit_A)
        Me.Panel_Area_Results.Controls.Add(Me.ComboBox_Unit_Ages)
        Me.Panel_Area_Results.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Area_Results.Name = "Panel_Area_Results"
        Me.Panel_Area_Results.Size = New System.Drawing.Size(420, 162)
        Me.Panel_Area_Results.TabIndex = 108
        '
        'Label_Head_Results
        '
        Me.Label_Head_Results.AutoSize = True
        Me.Label_Head_Results.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_Results.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Results.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Results.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Results.Name = "Label_Head_Results"
        Me.Label_Head_Results.Size = New System.Drawing.Size(89, 19)
        Me.Label_Head_Results.TabIndex = 101
        Me.Label_Head_Results.Text = "_Ergebnisse"
        '
        'Button_Combo_Unit_Ages
        '
        Me.Button_Combo_Unit_Ages.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_Ages.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_Ages.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_Ages.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_Ages.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_Ages.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_Ages.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_Ages.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_Ages.Location = New System.Drawing.Point(390, 60)
        Me.Button_Combo_Unit_Ages.Name = "Button_Combo_Unit_Ages"
        Me.Button_Combo_Unit_Ages.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_Ages.TabIndex = 72
        Me.Button_Combo_Unit_Ages.TabStop = False
        Me.Button_Combo_Unit_Ages.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_Ages.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_Ages.UseVisualStyleBackColor = False
        '
        'Button_Combo_Unit_A
        '
        Me.Button_Combo_Unit_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_A.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_A.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_A.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_A.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_A.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_A.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_A.Location = New System.Drawing.Point(390, 35)
        Me.Button_Combo_Unit_A.Name = "Button_Combo_Unit_A"
        Me.Button_Combo_Unit_A.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_A.TabIndex = 71
        Me.Button_Combo_Unit_A.TabStop = False
        Me.Button_Combo_Unit_A.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_A.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_A.UseVisualStyleBackColor = False
        '
        'Panel_Ages
        '
        Me.Panel_Ages.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Ages.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Ages.Controls.Add(Me.Label_Ages_Text)
        Me.Panel_Ages.Controls.Add(Me.ULabel_Ages)
        Me.Panel_Ages.Controls.Add(Me.Label_Ages)
        Me.Panel_Ages.Location = New System.Drawing.Point(10, 60)
        Me.Panel_Ages.Name = "Panel_Ages"
        Me.Panel_Ages.Size = New System.Drawing.Size(380, 22)
        Me.Panel_Ages.TabIndex = 68
        '
        'Label_Ages_Text
        '
        Me.Label_Ages_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Ages_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Ages_Text.Location = New System.Drawing.Point(5, 2)
        Me.Label_Ages_Text.Name = "Label_Ages_Text"
        Me.Label_Ages_Text.Size = New System.Drawing.Size(167, 18)
        Me.Label_Ages_Text.TabIndex = 0
        Me.Label_Ages_Text.Text = "_Gesamtfläche:"
        Me.Label_Ages_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Ages
        '
        Me.ULabel_Ages.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Ages.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Ages.Location = New System.Drawing.Point(334, 2)
        Me.ULabel_Ages.Name = "ULabel_Ages"
        Me.ULabel_Ages.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_Ages.TabIndex = 56
        Me.ULabel_Ages.Text = "m³"
        Me.ULabel_Ages.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Ages
        '
        Me.Label_Ages.BackColor = System.Drawing.Color.Transparent
        Me.Label_Ages.ForeColor = System.Drawing.Color.Black
        Me.Label_Ages.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Ages.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Ages.Location = New System.Drawing.Point(170, 0)
        Me.Label_Ages.Name = "Label_Ages"
        Me.Label_Ages.Size = New System.Drawing.Size(164, 22)
        Me.Label_Ages.TabIndex = 55
        Me.Label_Ages.Text = "0,00"
        Me.Label_Ages.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_A
        '
        Me.Panel_A.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_A.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_A.Controls.Add(Me.Label_A_Text)
        Me.Panel_A.Controls.Add(Me.ULabel_A)
        Me.Panel_A.Controls.Add(Me.Label_A)
        Me.Panel_A.Location = New System.Drawing.Point(10, 35)
        Me.Panel_A.Name = "Panel_A"
        Me.Panel_A.Size = New System.Drawing.Size(380, 22)
        Me.Panel_A.TabIndex = 67
        '
        'Label_A_Text
        '
        Me.Label_A_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_A_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_A_Text.Location = New System.Drawing.Point(5, 2)
        Me.Label_A_Text.Name = "Label_A_Text"
        Me.Label_A_Text.Size = New System.Drawing.Size(167, 18)
        Me.Label_A_Text.TabIndex = 0
        Me.Label_A_Text.Text = "_Einzelfläche:"
        Me.Label_A_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_A
        '
        Me.ULabel_A.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_A.ForeColor = System.Drawing.Color.Black
        Me.ULabel_A.Location = New System.Drawing.Point(334, 2)
        Me.ULabel_A.Name = "ULabel_A"
        Me.ULabel_A.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_A.TabIndex = 56
        Me.ULabel_A.Text = "m²"
        Me.ULabel_A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_A
        '
        Me.Label_A.BackColor = System.Drawing.Color.Transparent
        Me.Label_A.ForeColor = System.Drawing.Color.Black
        Me.Label_A.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_A.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_A.Location = New System.Drawing.Point(170, 0)
        Me.Label_A.Name = "Label_A"
        Me.Label_A.Size = New System.Drawing.Size(164, 22)
        Me.Label_A.TabIndex = 55
        Me.Label_A.Text = "0,00"
        Me.Label_A.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Unit_A
        '
        Me.ComboBox_Unit_A.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_A.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_A.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_A.FormattingEnabled = True
        Me.ComboBox_Unit_A.Location = New System.Drawing.Point(240, 35)
        Me.ComboBox_Unit_A.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_A.Name = "ComboBox_Unit_A"
        Me.ComboBox_Unit_A.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Unit_A.TabIndex = 69
        '
        'ComboBox_Unit_Ages
        '
        Me.ComboBox_Unit_Ages.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Ages.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_Ages.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Ages.FormattingEnabled = True
        Me.ComboBox_Unit_Ages.Location = New System.Drawing.Point(240, 60)
        Me.ComboBox_Unit_Ages.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Ages.Name = "ComboBox_Unit_Ages"
        Me.ComboBox_Unit_Ages.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Unit_Ages.TabIndex = 70
        '
        'DataGridView_Results
        '
        Me.DataGridView_Results.AllowUserToAddRows = False
        Me.DataGridView_Results.AllowUserToDeleteRows = False
        Me.DataGridView_Results.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Results.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_Results.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Results.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Results.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Results.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_Results.ColumnHeadersHeight = 24
        Me.DataGridView_Results.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Results.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView_Results.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Results.EnableHeadersVisualStyles = False
        Me.DataGridView_Results.GridColor = System.Drawing.Color.White
        Me.DataGridView_Results.Location = New System.Drawing.Point(426, 35)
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
        Me.DataGridView_Results.Size = New System.Drawing.Size(421, 127)
        Me.DataGridView_Results.TabIndex = 101
        Me.DataGridView_Results.TabStop = False
        '
        'Button_Print
        '
        Me.Button_Print.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Print.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Print.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Print.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Print.ForeColor = System.Drawing.Color.Black
        Me.Button_Print.Image = My.Resources.Resources.printer_16
        Me.Button_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Print.Location = New System.Drawing.Point(610, 9)
        Me.Button_Print.Name = "Button_Print"
        Me.Button_Print.Size = New System.Drawing.Size(116, 26)
        Me.Button_Print.TabIndex = 18
        Me.Button_Print.TabStop = False
        Me.Button_Print.Text = "_Drucken"
        Me.Button_Print.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Print.UseVisualStyleBackColor = False
        '
        'Form_SYSALIO_AreaCalc
        '
        Me.AcceptButton = Me.Button_Calc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Exit
        Me.ClientSize = New System.Drawing.Size(937, 519)
        Me.Controls.Add(Me.Panel_Results)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_AreaCalc)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_AreaCalc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_AreaCalc"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Dec.ResumeLayout(False)
        Me.Panel_AreaCalc.ResumeLayout(False)
        Me.Panel_AreaCalc.PerformLayout()
        Me.Panel_InputValues.ResumeLayout(False)
        Me.Panel_InputValues.PerformLayout()
        Me.Panel_BaseUnit.ResumeLayout(False)
        Me.Panel_Anz.ResumeLayout(False)
        Me.Panel_Anz.PerformLayout()
        Me.Panel_Inp4.ResumeLayout(False)
        Me.Panel_Inp4.PerformLayout()
        Me.Panel_Inp3.ResumeLayout(False)
        Me.Panel_Inp3.PerformLayout()
        Me.Panel_Inp2.ResumeLayout(False)
        Me.Panel_Inp2.PerformLayout()
        Me.Panel_Inp1.ResumeLayout(False)
        Me.Panel_Inp1.PerformLayout()
        Me.Panel_PictureBox_GFX.ResumeLayout(False)
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_AreaSelection.ResumeLayout(False)
        Me.Panel_Results.ResumeLayout(False)
        Me.Panel_Area_Results.ResumeLayout(False)
        Me.Panel_Area_Results.PerformLayout()
        Me.Panel_Ages.ResumeLayout(False)
        Me.Panel_A.ResumeLayout(False)
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
