Option Explicit On
Partial Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_TechnicalCalc))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_DeflectionCalc = New System.Windows.Forms.Button()
        Me.Button_Print = New System.Windows.Forms.Button()
        Me.Button_Copy = New System.Windows.Forms.Button()
        Me.Panel_Dec = New System.Windows.Forms.Panel()
        Me.Label_Dec = New System.Windows.Forms.Label()
        Me.Button_Dec_Minus = New System.Windows.Forms.Button()
        Me.Button_Dec_Plus = New System.Windows.Forms.Button()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_TC = New System.Windows.Forms.Panel()
        Me.Button_Combo_Templates = New System.Windows.Forms.Button()
        Me.Panel_Results = New System.Windows.Forms.Panel()
        Me.PictureBox_Info_Aoa = New System.Windows.Forms.PictureBox()
        Me.Panel_Mass = New System.Windows.Forms.Panel()
        Me.Label_Mass_Text = New System.Windows.Forms.Label()
        Me.ULabel_Mass = New System.Windows.Forms.Label()
        Me.Label_Mass = New System.Windows.Forms.Label()
        Me.Button_Combo_Unit_Mass = New System.Windows.Forms.Button()
        Me.ComboBox_Unit_Mass = New System.Windows.Forms.ComboBox()
        Me.Panel_Vol = New System.Windows.Forms.Panel()
        Me.Label_Vol_Text = New System.Windows.Forms.Label()
        Me.ULabel_Vol = New System.Windows.Forms.Label()
        Me.Label_Vol = New System.Windows.Forms.Label()
        Me.Button_Combo_Unit_Vol = New System.Windows.Forms.Button()
        Me.ComboBox_Unit_Vol = New System.Windows.Forms.ComboBox()
        Me.Panel_Aoa = New System.Windows.Forms.Panel()
        Me.Label_Aoa_Text = New System.Windows.Forms.Label()
        Me.ULabel_Aoa = New System.Windows.Forms.Label()
        Me.Label_Aoa = New System.Windows.Forms.Label()
        Me.Button_Combo_Unit_Aoa = New System.Windows.Forms.Button()
        Me.ComboBox_Unit_Aoa = New System.Windows.Forms.ComboBox()
        Me.Panel_Aq = New System.Windows.Forms.Panel()
        Me.Label_Aq_Text = New System.Windows.Forms.Label()
        Me.ULabel_Aq = New System.Windows.Forms.Label()
        Me.Label_Aq = New System.Windows.Forms.Label()
        Me.Label_Head_Results = New System.Windows.Forms.Label()
        Me.Button_Combo_Unit_Aq = New System.Windows.Forms.Button()
        Me.ComboBox_Unit_Aq = New System.Windows.Forms.ComboBox()
        Me.Label_Div1 = New System.Windows.Forms.Label()
        Me.Panel_Material = New System.Windows.Forms.Panel()
        Me.Label_Div2 = New System.Windows.Forms.Label()
        Me.Panel_Rho = New System.Windows.Forms.Panel()
        Me.Label_Rho_Text = New System.Windows.Forms.Label()
        Me.ULabel_Rho = New System.Windows.Forms.Label()
        Me.Label_Rho = New System.Windows.Forms.Label()
        Me.Button_Select_Material = New System.Windows.Forms.Button()
        Me.Panel_Mat = New System.Windows.Forms.Panel()
        Me.Label_Mat_Text = New System.Windows.Forms.Label()
        Me.Label_Mat = New System.Windows.Forms.Label()
        Me.Label_Head_Material = New System.Windows.Forms.Label()
        Me.Panel_PictureBox_GFX = New System.Windows.Forms.Panel()
        Me.Button_ZoomWindow_GFX = New System.Windows.Forms.Button()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.Panel_Dim7 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim7 = New System.Windows.Forms.Label()
        Me.TextBox_Dim7 = New System.Windows.Forms.TextBox()
        Me.Label_Dim7 = New System.Windows.Forms.Label()
        Me.Panel_Dim6 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim6 = New System.Windows.Forms.Label()
        Me.TextBox_Dim6 = New System.Windows.Forms.TextBox()
        Me.Label_Dim6 = New System.Windows.Forms.Label()
        Me.Panel_Dim5 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim5 = New System.Windows.Forms.Label()
        Me.TextBox_Dim5 = New System.Windows.Forms.TextBox()
        Me.Label_Dim5 = New System.Windows.Forms.Label()
        Me.Panel_Dim4 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim4 = New System.Windows.Forms.Label()
        Me.TextBox_Dim4 = New System.Windows.Forms.TextBox()
        Me.Label_Dim4 = New System.Windows.Forms.Label()
        Me.Panel_Dim3 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim3 = New System.Windows.Forms.Label()
        Me.TextBox_Dim3 = New System.Windows.Forms.TextBox()
        Me.Label_Dim3 = New System.Windows.Forms.Label()
        Me.Panel_Dim2 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim2 = New System.Windows.Forms.Label()
        Me.TextBox_Dim2 = New System.Windows.Forms.TextBox()
        Me.Label_Dim2 = New System.Windows.Forms.Label()
        Me.Panel_Dim1 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim1 = New System.Windows.Forms.Label()
        Me.TextBox_Dim1 = New System.Windows.Forms.TextBox()
        Me.Label_Dim1 = New System.Windows.Forms.Label()
        Me.Panel_Templates = New System.Windows.Forms.Panel()
        Me.Label_Templates_Text = New System.Windows.Forms.Label()
        Me.Label_Templates = New System.Windows.Forms.Label()
        Me.ComboBox_Templates = New System.Windows.Forms.ComboBox()
        Me.Label_Head_Input = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Results2 = New System.Windows.Forms.Panel()
        Me.Label_Head_Results2 = New System.Windows.Forms.Label()
        Me.DataGridView_Results = New System.Windows.Forms.DataGridView()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Dec.SuspendLayout()
        Me.Panel_TC.SuspendLayout()
        Me.Panel_Results.SuspendLayout()
        CType(Me.PictureBox_Info_Aoa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Mass.SuspendLayout()
        Me.Panel_Vol.SuspendLayout()
        Me.Panel_Aoa.SuspendLayout()
        Me.Panel_Aq.SuspendLayout()
        Me.Panel_Material.SuspendLayout()
        Me.Panel_Rho.SuspendLayout()
        Me.Panel_Mat.SuspendLayout()
        Me.Panel_PictureBox_GFX.SuspendLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dim7.SuspendLayout()
        Me.Panel_Dim6.SuspendLayout()
        Me.Panel_Dim5.SuspendLayout()
        Me.Panel_Dim4.SuspendLayout()
        Me.Panel_Dim3.SuspendLayout()
        Me.Panel_Dim2.SuspendLayout()
        Me.Panel_Dim1.SuspendLayout()
        Me.Panel_Templates.SuspendLayout()
        Me.Panel_Results2.SuspendLayout()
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
        Me.Panel_Head.Size = New System.Drawing.Size(1130, 38)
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
        Me.Label_Head.Size = New System.Drawing.Size(150, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_TECHNICAL.CALC"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.technical_calc_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_DeflectionCalc)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Print)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Copy)
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_Dec)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Calc)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Exit)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 560)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(1130, 44)
        Me.Panel_Buttonbar.TabIndex = 35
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
        Me.Button_DeflectionCalc.Location = New System.Drawing.Point(350, 9)
        Me.Button_DeflectionCalc.Name = "Button_DeflectionCalc"
        Me.Button_DeflectionCalc.Size = New System.Drawing.Size(116, 26)
        Me.Button_DeflectionCalc.TabIndex = 18
        Me.Button_DeflectionCalc.TabStop = False
        Me.Button_DeflectionCalc.Text = "Deflection.Calc"
        Me.Button_DeflectionCalc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_DeflectionCalc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DeflectionCalc.UseVisualStyleBackColor = False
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
        Me.Button_Print.TabIndex = 17
        Me.Button_Print.TabStop = False
        Me.Button_Print.Text = "_Drucken"
        Me.Button_Print.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Print.UseVisualStyleBackColor = False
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
        Me.Button_Copy.TabIndex = 14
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
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(1082, 526)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 50
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_TC
        '
        Me.Panel_TC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_TC.Controls.Add(Me.Button_Combo_Templates)
        Me.Panel_TC.Controls.Add(Me.Panel_Results)
        Me.Panel_TC.Controls.Add(Me.Label_Div1)
        Me.Panel_TC.Controls.Add(Me.Panel_Material)
        Me.Panel_TC.Controls.Add(Me.Panel_PictureBox_GFX)
        Me.Panel_TC.Controls.Add(Me.Panel_Dim7)
        Me.Panel_TC.Controls.Add(Me.Panel_Dim6)
        Me.Panel_TC.Controls.Add(Me.Panel_Dim5)
        Me.Panel_TC.Controls.Add(Me.Panel_Dim4)
        Me.Panel_TC.Controls.Add(Me.Panel_Dim3)
        Me.Panel_TC.Controls.Add(Me.Panel_Dim2)
        Me.Panel_TC.Controls.Add(Me.Panel_Dim1)
        Me.Panel_TC.Controls.Add(Me.Panel_Templates)
        Me.Panel_TC.Controls.Add(Me.Label_Head_Input)
        Me.Panel_TC.Location = New System.Drawing.Point(0, 39)
        Me.Panel_TC.Name = "Panel_TC"
        Me.Panel_TC.Size = New System.Drawing.Size(533, 518)
        Me.Panel_TC.TabIndex = 51
        '
        'Button_Combo_Templates
        '
        Me.Button_Combo_Templates.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Templates.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Templates.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Templates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Templates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Templates.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Templates.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Templates.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Templates.Location = New System.Drawing.Point(503, 35)
        Me.Button_Combo_Templates.Name = "Button_Combo_Templates"
        Me.Button_Combo_Templates.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Templates.TabIndex = 60
        Me.Button_Combo_Templates.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Templates.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Templates.UseVisualStyleBackColor = False
        '
        'Panel_Results
        '
        Me.Panel_Results.Controls.Add(Me.PictureBox_Info_Aoa)
        Me.Panel_Results.Controls.Add(Me.Panel_Mass)
        Me.Panel_Results.Controls.Add(Me.Button_Combo_Unit_Mass)
        Me.Panel_Results.Controls.Add(Me.ComboBox_Unit_Mass)
        Me.Panel_Results.Controls.Add(Me.Panel_Vol)
        Me.Panel_Results.Controls.Add(Me.Button_Combo_Unit_Vol)
        Me.Panel_Results.Controls.Add(Me.ComboBox_Unit_Vol)
        Me.Panel_Results.Controls.Add(Me.Panel_Aoa)
        Me.Panel_Results.Controls.Add(Me.Button_Combo_Unit_Aoa)
        Me.Panel_Results.Controls.Add(Me.ComboBox_Unit_Aoa)
        Me.Panel_Results.Controls.Add(Me.Panel_Aq)
        Me.Panel_Results.Controls.Add(Me.Label_Head_Results)
        Me.Panel_Results.Controls.Add(Me.Button_Combo_Unit_Aq)
        Me.Panel_Results.Controls.Add(Me.ComboBox_Unit_Aq)
        Me.Panel_Results.Location = New System.Drawing.Point(0, 375)
        Me.Panel_Results.Name = "Panel_Results"
        Me.Panel_Results.Size = New System.Drawing.Size(533, 142)
        Me.Panel_Results.TabIndex = 150
        '
        'PictureBox_Info_Aoa
        '
        Me.PictureBox_Info_Aoa.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Info_Aoa.Image = My.Resources.Resources.info_16
        Me.PictureBox_Info_Aoa.Location = New System.Drawing.Point(341, 64)
        Me.PictureBox_Info_Aoa.Name = "PictureBox_Info_Aoa"
        Me.PictureBox_Info_Aoa.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Info_Aoa.TabIndex = 164
        Me.PictureBox_Info_Aoa.TabStop = False
        '
        'Panel_Mass
        '
        Me.Panel_Mass.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Mass.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Mass.Controls.Add(Me.Label_Mass_Text)
        Me.Panel_Mass.Controls.Add(Me.ULabel_Mass)
        Me.Panel_Mass.Controls.Add(Me.Label_Mass)
        Me.Panel_Mass.Location = New System.Drawing.Point(10, 110)
        Me.Panel_Mass.Name = "Panel_Mass"
        Me.Panel_Mass.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Mass.TabIndex = 161
        '
        'Label_Mass_Text
        '
        Me.Label_Mass_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mass_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Mass_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Mass_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Mass_Text.Location = New System.Drawing.Point(155, 0)
        Me.Label_Mass_Text.Name = "Label_Mass_Text"
        Me.Label_Mass_Text.Size = New System.Drawing.Size(95, 22)
        Me.Label_Mass_Text.TabIndex = 57
        Me.Label_Mass_Text.Text = "0.000"
        Me.Label_Mass_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Mass
        '
        Me.ULabel_Mass.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Mass.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Mass.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Mass.Name = "ULabel_Mass"
        Me.ULabel_Mass.Size = New System.Drawing.Size(50, 18)
        Me.ULabel_Mass.TabIndex = 2
        Me.ULabel_Mass.Text = "kg"
        Me.ULabel_Mass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Mass
        '
        Me.Label_Mass.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mass.ForeColor = System.Drawing.Color.Black
        Me.Label_Mass.Location = New System.Drawing.Point(5, 2)
        Me.Label_Mass.Name = "Label_Mass"
        Me.Label_Mass.Size = New System.Drawing.Size(150, 18)
        Me.Label_Mass.TabIndex = 0
        Me.Label_Mass.Text = "_Masse m:"
        Me.Label_Mass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Combo_Unit_Mass
        '
        Me.Button_Combo_Unit_Mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_Mass.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_Mass.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_Mass.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_Mass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_Mass.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_Mass.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_Mass.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_Mass.Location = New System.Drawing.Point(315, 110)
        Me.Button_Combo_Unit_Mass.Name = "Button_Combo_Unit_Mass"
        Me.Button_Combo_Unit_Mass.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_Mass.TabIndex = 162
        Me.Button_Combo_Unit_Mass.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_Mass.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_Mass.UseVisualStyleBackColor = False
        '
        'ComboBox_Unit_Mass
        '
        Me.ComboBox_Unit_Mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Mass.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_Mass.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Mass.FormattingEnabled = True
        Me.ComboBox_Unit_Mass.Location = New System.Drawing.Point(167, 110)
        Me.ComboBox_Unit_Mass.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Mass.Name = "ComboBox_Unit_Mass"
        Me.ComboBox_Unit_Mass.Size = New System.Drawing.Size(168, 21)
        Me.ComboBox_Unit_Mass.TabIndex = 163
        '
        'Panel_Vol
        '
        Me.Panel_Vol.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Vol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Vol.Controls.Add(Me.Label_Vol_Text)
        Me.Panel_Vol.Controls.Add(Me.ULabel_Vol)
        Me.Panel_Vol.Controls.Add(Me.Label_Vol)
        Me.Panel_Vol.Location = New System.Drawing.Point(10, 85)
        Me.Panel_Vol.Name = "Panel_Vol"
        Me.Panel_Vol.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Vol.TabIndex = 158
        '
        'Label_Vol_Text
        '
        Me.Label_Vol_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Vol_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Vol_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Vol_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Vol_Text.Location = New System.Drawing.Point(155, 0)
        Me.Label_Vol_Text.Name = "Label_Vol_Text"
        Me.Label_Vol_Text.Size = New System.Drawing.Size(95, 22)
        Me.Label_Vol_Text.TabIndex = 57
        Me.Label_Vol_Text.Text = "0.000"
        Me.Label_Vol_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Vol
        '
        Me.ULabel_Vol.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Vol.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Vol.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Vol.Name = "ULabel_Vol"
        Me.ULabel_Vol.Size = New System.Drawing.Size(50, 18)
        Me.ULabel_Vol.TabIndex = 2
        Me.ULabel_Vol.Text = "mm³"
        Me.ULabel_Vol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Vol
        '
        Me.Label_Vol.BackColor = System.Drawing.Color.Transparent
        Me.Label_Vol.ForeColor = System.Drawing.Color.Black
        Me.Label_Vol.Location = New System.Drawing.Point(5, 2)
        Me.Label_Vol.Name = "Label_Vol"
        Me.Label_Vol.Size = New System.Drawing.Size(150, 18)
        Me.Label_Vol.TabIndex = 0
        Me.Label_Vol.Text = "_Volumen V:"
        Me.Label_Vol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Combo_Unit_Vol
        '
        Me.Button_Combo_Unit_Vol.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_Vol.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_Vol.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_Vol.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_Vol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_Vol.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_Vol.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_Vol.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_Vol.Location = New System.Drawing.Point(315, 85)
        Me.Button_Combo_Unit_Vol.Name = "Button_Combo_Unit_Vol"
        Me.Button_Combo_Unit_Vol.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_Vol.TabIndex = 159
        Me.Button_Combo_Unit_Vol.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_Vol.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_Vol.UseVisualStyleBackColor = False
        '
        'ComboBox_Unit_Vol
        '
        Me.ComboBox_Unit_Vol.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Vol.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_Vol.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Vol.FormattingEnabled = True
        Me.ComboBox_Unit_Vol.Location = New System.Drawing.Point(167, 85)
        Me.ComboBox_Unit_Vol.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Vol.Name = "ComboBox_Unit_Vol"
        Me.ComboBox_Unit_Vol.Size = New System.Drawing.Size(168, 21)
        Me.ComboBox_Unit_Vol.TabIndex = 160
        '
        'Panel_Aoa
        '
        Me.Panel_Aoa.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Aoa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Aoa.Controls.Add(Me.Label_Aoa_Text)
        Me.Panel_Aoa.Controls.Add(Me.ULabel_Aoa)
        Me.Panel_Aoa.Controls.Add(Me.Label_Aoa)
        Me.Panel_Aoa.Location = New System.Drawing.Point(10, 60)
        Me.Panel_Aoa.Name = "Panel_Aoa"
        Me.Panel_Aoa.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Aoa.TabIndex = 155
        '
        'Label_Aoa_Text
        '
        Me.Label_Aoa_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Aoa_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Aoa_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Aoa_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Aoa_Text.Location = New System.Drawing.Point(155, 0)
        Me.Label_Aoa_Text.Name = "Label_Aoa_Text"
        Me.Label_Aoa_Text.Size = New System.Drawing.Size(95, 22)
        Me.Label_Aoa_Text.TabIndex = 57
        Me.Label_Aoa_Text.Text = "0.000"
        Me.Label_Aoa_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Aoa
        '
        Me.ULabel_Aoa.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Aoa.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Aoa.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Aoa.Name = "ULabel_Aoa"
        Me.ULabel_Aoa.Size = New System.Drawing.Size(50, 18)
        Me.ULabel_Aoa.TabIndex = 2
        Me.ULabel_Aoa.Text = "mm²"
        Me.ULabel_Aoa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Aoa
        '
        Me.Label_Aoa.BackColor = System.Drawing.Color.Transparent
        Me.Label_Aoa.ForeColor = System.Drawing.Color.Black
        Me.Label_Aoa.Location = New System.Drawing.Point(5, 2)
        Me.Label_Aoa.Name = "Label_Aoa"
        Me.Label_Aoa.Size = New System.Drawing.Size(150, 18)
        Me.Label_Aoa.TabIndex = 0
        Me.Label_Aoa.Text = "_Äußere Oberfläche Aoa:"
        Me.Label_Aoa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Combo_Unit_Aoa
        '
        Me.Button_Combo_Unit_Aoa.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_Aoa.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_Aoa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_Aoa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_Aoa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_Aoa.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_Aoa.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_Aoa.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_Aoa.Location = New System.Drawing.Point(315, 60)
        Me.Button_Combo_Unit_Aoa.Name = "Button_Combo_Unit_Aoa"
        Me.Button_Combo_Unit_Aoa.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_Aoa.TabIndex = 156
        Me.Button_Combo_Unit_Aoa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_Aoa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_Aoa.UseVisualStyleBackColor = False
        '
        'ComboBox_Unit_Aoa
        '
        Me.ComboBox_Unit_Aoa.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Aoa.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_Aoa.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Aoa.FormattingEnabled = True
        Me.ComboBox_Unit_Aoa.Location = New System.Drawing.Point(167, 60)
        Me.ComboBox_Unit_Aoa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Aoa.Name = "ComboBox_Unit_Aoa"
        Me.ComboBox_Unit_Aoa.Size = New System.Drawing.Size(168, 21)
        Me.ComboBox_Unit_Aoa.TabIndex = 157
        '
        'Panel_Aq
        '
        Me.Panel_Aq.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Aq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Aq.Controls.Add(Me.Label_Aq_Text)
        Me.Panel_Aq.Controls.Add(Me.ULabel_Aq)
        Me.Panel_Aq.Controls.Add(Me.Label_Aq)
        Me.Panel_Aq.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Aq.Name = "Panel_Aq"
        Me.Panel_Aq.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Aq.TabIndex = 151
        '
        'Label_Aq_Text
        '
        Me.Label_Aq_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Aq_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Aq_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Aq_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Aq_Text.Location = New System.Drawing.Point(155, 0)
        Me.Label_Aq_Text.Name = "Label_Aq_Text"
        Me.Label_Aq_Text.Size = New System.Drawing.Size(95, 22)
        Me.Label_Aq_Text.TabIndex = 57
        Me.Label_Aq_Text.Text = "0.000"
        Me.Label_Aq_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Aq
        '
        Me.ULabel_Aq.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Aq.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Aq.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Aq.Name = "ULabel_Aq"
        Me.ULabel_Aq.Size = New System.Drawing.Size(50, 18)
        Me.ULabel_Aq.TabIndex = 2
        Me.ULabel_Aq.Text = "mm²"
        Me.ULabel_Aq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Aq
        '
        Me.Label_Aq.BackColor = System.Drawing.Color.Transparent
        Me.Label_Aq.ForeColor = System.Drawing.Color.Black
        Me.Label_Aq.Location = New System.Drawing.Point(5, 2)
        Me.Label_Aq.Name = "Label_Aq"
        Me.Label_Aq.Size = New System.Drawing.Size(150, 18)
        Me.Label_Aq.TabIndex = 0
        Me.Label_Aq.Text = "_Querschnittsfläche Aq:"
        Me.Label_Aq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Head_Results
        '
        Me.Label_Head_Results.AutoSize = True
        Me.Label_Head_Results.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Results.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Results.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Results.Name = "Label_Head_Results"
        Me.Label_Head_Results.Size = New System.Drawing.Size(89, 19)
        Me.Label_Head_Results.TabIndex = 149
        Me.Label_Head_Results.Text = "_Ergebnisse"
        '
        'Button_Combo_Unit_Aq
        '
        Me.Button_Combo_Unit_Aq.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Unit_Aq.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Unit_Aq.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Unit_Aq.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Unit_Aq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Combo_Unit_Aq.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Combo_Unit_Aq.ForeColor = System.Drawing.Color.Black
        Me.Button_Combo_Unit_Aq.Image = My.Resources.Resources.combo_dropdown_16
        Me.Button_Combo_Unit_Aq.Location = New System.Drawing.Point(315, 35)
        Me.Button_Combo_Unit_Aq.Name = "Button_Combo_Unit_Aq"
        Me.Button_Combo_Unit_Aq.Size = New System.Drawing.Size(20, 22)
        Me.Button_Combo_Unit_Aq.TabIndex = 152
        Me.Button_Combo_Unit_Aq.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Combo_Unit_Aq.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Combo_Unit_Aq.UseVisualStyleBackColor = False
        '
        'ComboBox_Unit_Aq
        '
        Me.ComboBox_Unit_Aq.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox_Unit_Aq.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Unit_Aq.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Unit_Aq.FormattingEnabled = True
        Me.ComboBox_Unit_Aq.Location = New System.Drawing.Point(167, 35)
        Me.ComboBox_Unit_Aq.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Unit_Aq.Name = "ComboBox_Unit_Aq"
        Me.ComboBox_Unit_Aq.Size = New System.Drawing.Size(168, 21)
        Me.ComboBox_Unit_Aq.TabIndex = 153
        '
        'Label_Div1
        '
        Me.Label_Div1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div1.Location = New System.Drawing.Point(0, 278)
        Me.Label_Div1.Name = "Label_Div1"
        Me.Label_Div1.Size = New System.Drawing.Size(533, 1)
        Me.Label_Div1.TabIndex = 149
        '
        'Panel_Material
        '
        Me.Panel_Material.Controls.Add(Me.Label_Div2)
        Me.Panel_Material.Controls.Add(Me.Panel_Rho)
        Me.Panel_Material.Controls.Add(Me.Button_Select_Material)
        Me.Panel_Material.Controls.Add(Me.Panel_Mat)
        Me.Panel_Material.Controls.Add(Me.Label_Head_Material)
        Me.Panel_Material.Location = New System.Drawing.Point(0, 278)
        Me.Panel_Material.Name = "Panel_Material"
        Me.Panel_Material.Size = New System.Drawing.Size(533, 97)
        Me.Panel_Material.TabIndex = 148
        '
        'Label_Div2
        '
        Me.Label_Div2.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div2.Location = New System.Drawing.Point(0, 96)
        Me.Label_Div2.Name = "Label_Div2"
        Me.Label_Div2.Size = New System.Drawing.Size(728, 1)
        Me.Label_Div2.TabIndex = 152
        '
        'Panel_Rho
        '
        Me.Panel_Rho.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Rho.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Rho.Controls.Add(Me.Label_Rho_Text)
        Me.Panel_Rho.Controls.Add(Me.ULabel_Rho)
        Me.Panel_Rho.Controls.Add(Me.Label_Rho)
        Me.Panel_Rho.Location = New System.Drawing.Point(10, 60)
        Me.Panel_Rho.Name = "Panel_Rho"
        Me.Panel_Rho.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Rho.TabIndex = 151
        '
        'Label_Rho_Text
        '
        Me.Label_Rho_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Rho_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Rho_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Rho_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Rho_Text.Location = New System.Drawing.Point(155, 0)
        Me.Label_Rho_Text.Name = "Label_Rho_Text"
        Me.Label_Rho_Text.Size = New System.Drawing.Size(95, 22)
        Me.Label_Rho_Text.TabIndex = 56
        Me.Label_Rho_Text.Text = "0.000"
        Me.Label_Rho_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Rho
        '
        Me.ULabel_Rho.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Rho.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Rho.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Rho.Name = "ULabel_Rho"
        Me.ULabel_Rho.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Rho.TabIndex = 2
        Me.ULabel_Rho.Text = "kg/dm³"
        Me.ULabel_Rho.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Rho
        '
        Me.Label_Rho.AutoEllipsis = True
        Me.Label_Rho.BackColor = System.Drawing.Color.Transparent
        Me.Label_Rho.ForeColor = System.Drawing.Color.Black
        Me.Label_Rho.Location = New System.Drawing.Point(5, 2)
        Me.Label_Rho.Name = "Label_Rho"
        Me.Label_Rho.Size = New System.Drawing.Size(150, 18)
        Me.Label_Rho.TabIndex = 0
        Me.Label_Rho.Text = "_Dichte ρ (bei 20°C):"
        Me.Label_Rho.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Select_Material
        '
        Me.Button_Select_Material.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Select_Material.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Select_Material.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Select_Material.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Select_Material.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Select_Material.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Select_Material.ForeColor = System.Drawing.Color.Black
        Me.Button_Select_Material.Image = My.Resources.Resources.mat_standard_16
        Me.Button_Select_Material.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Select_Material.Location = New System.Drawing.Point(325, 60)
        Me.Button_Select_Material.Name = "Button_Select_Material"
        Me.Button_Select_Material.Size = New System.Drawing.Size(198, 26)
        Me.Button_Select_Material.TabIndex = 150
        Me.Button_Select_Material.TabStop = False
        Me.Button_Select_Material.Text = "_Material-Auswahl"
        Me.Button_Select_Material.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Select_Material.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Select_Material.UseVisualStyleBackColor = False
        '
        'Panel_Mat
        '
        Me.Panel_Mat.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Mat.Controls.Add(Me.Label_Mat_Text)
        Me.Panel_Mat.Controls.Add(Me.Label_Mat)
        Me.Panel_Mat.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Mat.Name = "Panel_Mat"
        Me.Panel_Mat.Size = New System.Drawing.Size(513, 22)
        Me.Panel_Mat.TabIndex = 149
        '
        'Label_Mat_Text
        '
        Me.Label_Mat_Text.AutoEllipsis = True
        Me.Label_Mat_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mat_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Mat_Text.Image = My.Resources.Resources.combo_label_400x22
        Me.Label_Mat_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Mat_Text.Location = New System.Drawing.Point(155, 0)
        Me.Label_Mat_Text.Name = "Label_Mat_Text"
        Me.Label_Mat_Text.Size = New System.Drawing.Size(355, 22)
        Me.Label_Mat_Text.TabIndex = 53
        Me.Label_Mat_Text.Text = "---"
        Me.Label_Mat_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Mat_Text.UseMnemonic = False
        '
        'Label_Mat
        '
        Me.Label_Mat.BackColor = System.Drawing.Color.Transparent
        Me.Label_Mat.ForeColor = System.Drawing.Color.Black
        Me.Label_Mat.Location = New System.Drawing.Point(5, 2)
        Me.Label_Mat.Name = "Label_Mat"
        Me.Label_Mat.Size = New System.Drawing.Size(150, 18)
        Me.Label_Mat.TabIndex = 0
        Me.Label_Mat.Text = "_Material / Werkstoff:"
        Me.Label_Mat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Head_Material
        '
        Me.Label_Head_Material.AutoSize = True
        Me.Label_Head_Material.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Material.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Material.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Material.Name = "Label_Head_Material"
        Me.Label_Head_Material.Size = New System.Drawing.Size(241, 19)
        Me.Label_Head_Material.TabIndex = 148
        Me.Label_Head_Material.Text = "_Angaben zu Material / Werkstoff"
        '
        'Panel_PictureBox_GFX
        '
        Me.Panel_PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel_PictureBox_GFX.Controls.Add(Me.Button_ZoomWindow_GFX)
        Me.Panel_PictureBox_GFX.Controls.Add(Me.PictureBox_GFX)
        Me.Panel_PictureBox_GFX.Location = New System.Drawing.Point(325, 70)
        Me.Panel_PictureBox_GFX.Name = "Panel_PictureBox_GFX"
        Me.Panel_PictureBox_GFX.Size = New System.Drawing.Size(198, 198)
        Me.Panel_PictureBox_GFX.TabIndex = 85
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
        Me.Button_ZoomWindow_GFX.TabIndex = 40
        Me.Button_ZoomWindow_GFX.TabStop = False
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
        'Panel_Dim7
        '
        Me.Panel_Dim7.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Dim7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim7.Controls.Add(Me.ULabel_Dim7)
        Me.Panel_Dim7.Controls.Add(Me.TextBox_Dim7)
        Me.Panel_Dim7.Controls.Add(Me.Label_Dim7)
        Me.Panel_Dim7.Location = New System.Drawing.Point(10, 246)
        Me.Panel_Dim7.Name = "Panel_Dim7"
        Me.Panel_Dim7.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Dim7.TabIndex = 109
        '
        'ULabel_Dim7
        '
        Me.ULabel_Dim7.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim7.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim7.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Dim7.Name = "ULabel_Dim7"
        Me.ULabel_Dim7.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim7.TabIndex = 2
        Me.ULabel_Dim7.Text = "mm"
        Me.ULabel_Dim7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim7
        '
        Me.TextBox_Dim7.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim7.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim7.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Dim7.MaxLength = 255
        Me.TextBox_Dim7.Name = "TextBox_Dim7"
        Me.TextBox_Dim7.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim7.TabIndex = 6
        Me.TextBox_Dim7.Text = "1000"
        Me.TextBox_Dim7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim7.WordWrap = False
        '
        'Label_Dim7
        '
        Me.Label_Dim7.AutoEllipsis = True
        Me.Label_Dim7.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim7.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim7.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim7.Name = "Label_Dim7"
        Me.Label_Dim7.Size = New System.Drawing.Size(150, 18)
        Me.Label_Dim7.TabIndex = 0
        Me.Label_Dim7.Text = "_Länge des Profils:"
        Me.Label_Dim7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim6
        '
        Me.Panel_Dim6.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Dim6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim6.Controls.Add(Me.ULabel_Dim6)
        Me.Panel_Dim6.Controls.Add(Me.TextBox_Dim6)
        Me.Panel_Dim6.Controls.Add(Me.Label_Dim6)
        Me.Panel_Dim6.Location = New System.Drawing.Point(10, 195)
        Me.Panel_Dim6.Name = "Panel_Dim6"
        Me.Panel_Dim6.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Dim6.TabIndex = 108
        '
        'ULabel_Dim6
        '
        Me.ULabel_Dim6.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim6.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim6.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Dim6.Name = "ULabel_Dim6"
        Me.ULabel_Dim6.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim6.TabIndex = 2
        Me.ULabel_Dim6.Text = "cm³"
        Me.ULabel_Dim6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim6
        '
        Me.TextBox_Dim6.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim6.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim6.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Dim6.MaxLength = 255
        Me.TextBox_Dim6.Name = "TextBox_Dim6"
        Me.TextBox_Dim6.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim6.TabIndex = 6
        Me.TextBox_Dim6.Text = "0"
        Me.TextBox_Dim6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim6.WordWrap = False
        '
        'Label_Dim6
        '
        Me.Label_Dim6.AutoEllipsis = True
        Me.Label_Dim6.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim6.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim6.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim6.Name = "Label_Dim6"
        Me.Label_Dim6.Size = New System.Drawing.Size(150, 18)
        Me.Label_Dim6.TabIndex = 0
        Me.Label_Dim6.Text = "_Abmessung XXX 6"
        Me.Label_Dim6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim5
        '
        Me.Panel_Dim5.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Dim5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim5.Controls.Add(Me.ULabel_Dim5)
        Me.Panel_Dim5.Controls.Add(Me.TextBox_Dim5)
        Me.Panel_Dim5.Controls.Add(Me.Label_Dim5)
        Me.Panel_Dim5.Location = New System.Drawing.Point(10, 170)
        Me.Panel_Dim5.Name = "Panel_Dim5"
        Me.Panel_Dim5.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Dim5.TabIndex = 107
        '
        'ULabel_Dim5
        '
        Me.ULabel_Dim5.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim5.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim5.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Dim5.Name = "ULabel_Dim5"
        Me.ULabel_Dim5.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim5.TabIndex = 2
        Me.ULabel_Dim5.Text = "cm³"
        Me.ULabel_Dim5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim5
        '
        Me.TextBox_Dim5.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim5.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim5.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Dim5.MaxLength = 255
        Me.TextBox_Dim5.Name = "TextBox_Dim5"
        Me.TextBox_Dim5.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim5.TabIndex = 6
        Me.TextBox_Dim5.Text = "0"
        Me.TextBox_Dim5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim5.WordWrap = False
        '
        'Label_Dim5
        '
        Me.Label_Dim5.AutoEllipsis = True
        Me.Label_Dim5.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim5.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim5.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim5.Name = "Label_Dim5"
        Me.Label_Dim5.Size = New System.Drawing.Size(150, 18)
        Me.Label_Dim5.TabIndex = 0
        Me.Label_Dim5.Text = "_Abmessung XXX 5"
        Me.Label_Dim5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim4
        '
        Me.Panel_Dim4.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Dim4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim4.Controls.Add(Me.ULabel_Dim4)
        Me.Panel_Dim4.Controls.Add(Me.TextBox_Dim4)
        Me.Panel_Dim4.Controls.Add(Me.Label_Dim4)
        Me.Panel_Dim4.Location = New System.Drawing.Point(10, 145)
        Me.Panel_Dim4.Name = "Panel_Dim4"
        Me.Panel_Dim4.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Dim4.TabIndex = 106
        '
        'ULabel_Dim4
        '
        Me.ULabel_Dim4.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim4.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim4.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Dim4.Name = "ULabel_Dim4"
        Me.ULabel_Dim4.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim4.TabIndex = 2
        Me.ULabel_Dim4.Text = "cm³"
        Me.ULabel_Dim4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim4
        '
        Me.TextBox_Dim4.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim4.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim4.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Dim4.MaxLength = 255
        Me.TextBox_Dim4.Name = "TextBox_Dim4"
        Me.TextBox_Dim4.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim4.TabIndex = 6
        Me.TextBox_Dim4.Text = "0"
        Me.TextBox_Dim4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim4.WordWrap = False
        '
        'Label_Dim4
        '
        Me.Label_Dim4.AutoEllipsis = True
        Me.Label_Dim4.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim4.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim4.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim4.Name = "Label_Dim4"
        Me.Label_Dim4.Size = New System.Drawing.Size(150, 18)
        Me.Label_Dim4.TabIndex = 0
        Me.Label_Dim4.Text = "__Abmessung XXX 4"
        Me.Label_Dim4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim3
        '
        Me.Panel_Dim3.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Dim3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim3.Controls.Add(Me.ULabel_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.TextBox_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.Label_Dim3)
        Me.Panel_Dim3.Location = New System.Drawing.Point(10, 120)
        Me.Panel_Dim3.Name = "Panel_Dim3"
        Me.Panel_Dim3.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Dim3.TabIndex = 105
        '
        'ULabel_Dim3
        '
        Me.ULabel_Dim3.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim3.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim3.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Dim3.Name = "ULabel_Dim3"
        Me.ULabel_Dim3.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim3.TabIndex = 2
        Me.ULabel_Dim3.Text = "cm³"
        Me.ULabel_Dim3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim3
        '
        Me.TextBox_Dim3.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim3.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim3.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Dim3.MaxLength = 255
        Me.TextBox_Dim3.Name = "TextBox_Dim3"
        Me.TextBox_Dim3.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim3.TabIndex = 6
        Me.TextBox_Dim3.Text = "0"
        Me.TextBox_Dim3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim3.WordWrap = False
        '
        'Label_Dim3
        '
        Me.Label_Dim3.AutoEllipsis = True
        Me.Label_Dim3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim3.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim3.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim3.Name = "Label_Dim3"
        Me.Label_Dim3.Size = New System.Drawing.Size(150, 18)
        Me.Label_Dim3.TabIndex = 0
        Me.Label_Dim3.Text = "_Abmessung XXX 3"
        Me.Label_Dim3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim2
        '
        Me.Panel_Dim2.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Dim2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim2.Controls.Add(Me.ULabel_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.TextBox_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.Label_Dim2)
        Me.Panel_Dim2.Location = New System.Drawing.Point(10, 95)
        Me.Panel_Dim2.Name = "Panel_Dim2"
        Me.Panel_Dim2.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Dim2.TabIndex = 104
        '
        'ULabel_Dim2
        '
        Me.ULabel_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim2.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim2.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Dim2.Name = "ULabel_Dim2"
        Me.ULabel_Dim2.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim2.TabIndex = 2
        Me.ULabel_Dim2.Text = "cm³"
        Me.ULabel_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim2
        '
        Me.TextBox_Dim2.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim2.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Dim2.MaxLength = 255
        Me.TextBox_Dim2.Name = "TextBox_Dim2"
        Me.TextBox_Dim2.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim2.TabIndex = 6
        Me.TextBox_Dim2.Text = "0"
        Me.TextBox_Dim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim2.WordWrap = False
        '
        'Label_Dim2
        '
        Me.Label_Dim2.AutoEllipsis = True
        Me.Label_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim2.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim2.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim2.Name = "Label_Dim2"
        Me.Label_Dim2.Size = New System.Drawing.Size(150, 18)
        Me.Label_Dim2.TabIndex = 0
        Me.Label_Dim2.Text = "_Abmessung XXX 2"
        Me.Label_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim1
        '
        Me.Panel_Dim1.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Dim1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim1.Controls.Add(Me.ULabel_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.TextBox_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.Label_Dim1)
        Me.Panel_Dim1.Location = New System.Drawing.Point(10, 70)
        Me.Panel_Dim1.Name = "Panel_Dim1"
        Me.Panel_Dim1.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Dim1.TabIndex = 103
        '
        'ULabel_Dim1
        '
        Me.ULabel_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim1.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim1.Location = New System.Drawing.Point(250, 2)
        Me.ULabel_Dim1.Name = "ULabel_Dim1"
        Me.ULabel_Dim1.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim1.TabIndex = 2
        Me.ULabel_Dim1.Text = "cm³"
        Me.ULabel_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim1
        '
        Me.TextBox_Dim1.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim1.Location = New System.Drawing.Point(155, 2)
        Me.TextBox_Dim1.MaxLength = 255
        Me.TextBox_Dim1.Name = "TextBox_Dim1"
        Me.TextBox_Dim1.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim1.TabIndex = 6
        Me.TextBox_Dim1.Text = "0"
        Me.TextBox_Dim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim1.WordWrap = False
        '
        'Label_Dim1
        '
        Me.Label_Dim1.AutoEllipsis = True
        Me.Label_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim1.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim1.Name = "Label_Dim1"
        Me.Label_Dim1.Size = New System.Drawing.Size(150, 18)
        Me.Label_Dim1.TabIndex = 0
        Me.Label_Dim1.Text = "_Abmessung XXX 1"
        Me.Label_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Templates
        '
        Me.Panel_Templates.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Templates.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Templates.Controls.Add(Me.Label_Templates_Text)
        Me.Panel_Templates.Controls.Add(Me.Label_Templates)
        Me.Panel_Templates.Controls.Add(Me.ComboBox_Templates)
        Me.Panel_Templates.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Templates.Name = "Panel_Templates"
        Me.Panel_Templates.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Templates.TabIndex = 84
        '
        'Label_Templates_Text
        '
        Me.Label_Templates_Text.AutoEllipsis = True
        Me.Label_Templates_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Templates_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Templates_Text.Image = My.Resources.Resources.combo_label_400x22
        Me.Label_Templates_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Templates_Text.Location = New System.Drawing.Point(155, 0)
        Me.Label_Templates_Text.Name = "Label_Templates_Text"
        Me.Label_Templates_Text.Size = New System.Drawing.Size(338, 22)
        Me.Label_Templates_Text.TabIndex = 52
        Me.Label_Templates_Text.Text = "---"
        Me.Label_Templates_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Templates
        '
        Me.Label_Templates.BackColor = System.Drawing.Color.Transparent
        Me.Label_Templates.ForeColor = System.Drawing.Color.Black
        Me.Label_Templates.Location = New System.Drawing.Point(5, 2)
        Me.Label_Templates.Name = "Label_Templates"
        Me.Label_Templates.Size = New System.Drawing.Size(150, 18)
        Me.Label_Templates.TabIndex = 0
        Me.Label_Templates.Text = "_Querschnitts-Vorlage:"
        Me.Label_Templates.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Templates
        '
        Me.ComboBox_Templates.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox_Templates.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox_Templates.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Templates.FormattingEnabled = True
        Me.ComboBox_Templates.Location = New System.Drawing.Point(155, 0)
        Me.ComboBox_Templates.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_Templates.Name = "ComboBox_Templates"
        Me.ComboBox_Templates.Size = New System.Drawing.Size(358, 21)
        Me.ComboBox_Templates.TabIndex = 51
        '
        'Label_Head_Input
        '
        Me.Label_Head_Input.AutoSize = True
        Me.Label_Head_Input.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Input.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Input.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Input.Name = "Label_Head_Input"
        Me.Label_Head_Input.Size = New System.Drawing.Size(283, 19)
        Me.Label_Head_Input.TabIndex = 53
        Me.Label_Head_Input.Text = "_Querschnittsvorlage und Eingabewerte"
        '
        'Panel_Results2
        '
        Me.Panel_Results2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Results2.Controls.Add(Me.Label_Head_Results2)
        Me.Panel_Results2.Controls.Add(Me.DataGridView_Results)
        Me.Panel_Results2.Location = New System.Drawing.Point(534, 39)
        Me.Panel_Results2.Name = "Panel_Results2"
        Me.Panel_Results2.Size = New System.Drawing.Size(542, 518)
        Me.Panel_Results2.TabIndex = 52
        '
        'Label_Head_Results2
        '
        Me.Label_Head_Results2.AutoSize = True
        Me.Label_Head_Results2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Results2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Results2.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Results2.Name = "Label_Head_Results2"
        Me.Label_Head_Results2.Size = New System.Drawing.Size(170, 19)
        Me.Label_Head_Results2.TabIndex = 152
        Me.Label_Head_Results2.Text = "_Technische Kennwerte"
        '
        'DataGridView_Results
        '
        Me.DataGridView_Results.AllowUserToAddRows = False
        Me.DataGridView_Results.AllowUserToDeleteRows = False
        Me.DataGridView_Results.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Results.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_Results.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.DataGridView_Results.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Results.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Results.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_Results.ColumnHeadersHeight = 24
        Me.DataGridView_Results.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Results.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_Results.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Results.EnableHeadersVisualStyles = False
        Me.DataGridView_Results.GridColor = System.Drawing.Color.White
        Me.DataGridView_Results.Location = New System.Drawing.Point(10, 35)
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
        Me.DataGridView_Results.Size = New System.Drawing.Size(522, 473)
        Me.DataGridView_Results.TabIndex = 151
        Me.DataGridView_Results.TabStop = False
        '
        'Form_SYSALIO_TechnicalCalc
        '
        Me.AcceptButton = Me.Button_Calc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Exit
        Me.ClientSize = New System.Drawing.Size(1144, 610)
        Me.Controls.Add(Me.Panel_Results2)
        Me.Controls.Add(Me.Panel_TC)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_TechnicalCalc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_TechnicalCalc"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Dec.ResumeLayout(False)
        Me.Panel_TC.ResumeLayout(False)
        Me.Panel_TC.PerformLayout()
        Me.Panel_Results.ResumeLayout(False)
        Me.Panel_Results.PerformLayout()
        CType(Me.PictureBox_Info_Aoa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Mass.ResumeLayout(False)
        Me.Panel_Vol.ResumeLayout(False)
        Me.Panel_Aoa.ResumeLayout(False)
        Me.Panel_Aq.ResumeLayout(False)
        Me.Panel_Material.ResumeLayout(False)
        Me.Panel_Material.PerformLayout()
        Me.Panel_Rho.ResumeLayout(False)
        Me.Panel_Mat.ResumeLayout(False)
        Me.Panel_PictureBox_GFX.ResumeLayout(False)
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dim7.ResumeLayout(False)
        Me.Panel_Dim7.PerformLayout()
        Me.Panel_Dim6.ResumeLayout(False)
        Me.Panel_Dim6.PerformLayout()
        Me.Panel_Dim5.ResumeLayout(False)
        Me.Panel_Dim5.PerformLayout()
        Me.Panel_Dim4.ResumeLayout(False)
        Me.Panel_Dim4.PerformLayout()
        Me.Panel_Dim3.ResumeLayout(False)
        Me.Panel_Dim3.PerformLayout()
        Me.Panel_Dim2.ResumeLayout(False)
        Me.Panel_Dim2.PerformLayout()
        Me.Panel_Dim1.ResumeLayout(False)
        Me.Panel_Dim1.PerformLayout()
        Me.Panel_Templates.ResumeLayout(False)
        Me.Panel_Results2.ResumeLayout(False)
        Me.Panel_Results2.PerformLayout()
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
