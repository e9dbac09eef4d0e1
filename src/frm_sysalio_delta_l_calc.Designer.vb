<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_delta_l_calc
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_delta_l_calc))
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Mat = New System.Windows.Forms.Panel()
        Me.Label_SW = New System.Windows.Forms.Label()
        Me.Button_MatSelect = New System.Windows.Forms.Button()
        Me.DataGridView_Mat = New System.Windows.Forms.DataGridView()
        Me.Label_Head_Mat = New System.Windows.Forms.Label()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Copy = New System.Windows.Forms.Button()
        Me.Panel_Dec = New System.Windows.Forms.Panel()
        Me.Label_Dec = New System.Windows.Forms.Label()
        Me.Button_Dec_Minus = New System.Windows.Forms.Button()
        Me.Button_Dec_Plus = New System.Windows.Forms.Button()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Input = New System.Windows.Forms.Panel()
        Me.Panel_Dim6 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim6 = New System.Windows.Forms.Label()
        Me.TextBox_Dim6 = New System.Windows.Forms.TextBox()
        Me.Label_Dim6 = New System.Windows.Forms.Label()
        Me.Panel_Dim5 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim5 = New System.Windows.Forms.Label()
        Me.TextBox_Dim5 = New System.Windows.Forms.TextBox()
        Me.Label_Dim5 = New System.Windows.Forms.Label()
        Me.Panel_Alpha = New System.Windows.Forms.Panel()
        Me.RadioButton_Alpha_M = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Alpha_A = New System.Windows.Forms.RadioButton()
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
        Me.Label_Head_Input = New System.Windows.Forms.Label()
        Me.Panel_Results = New System.Windows.Forms.Panel()
        Me.DataGridView_Results = New System.Windows.Forms.DataGridView()
        Me.Label_Head_Results = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button_Print = New System.Windows.Forms.Button()
        Me.Panel_Mat.SuspendLayout()
        CType(Me.DataGridView_Mat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Dec.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Input.SuspendLayout()
        Me.Panel_Dim6.SuspendLayout()
        Me.Panel_Dim5.SuspendLayout()
        Me.Panel_Alpha.SuspendLayout()
        Me.Panel_Dim4.SuspendLayout()
        Me.Panel_Dim3.SuspendLayout()
        Me.Panel_Dim2.SuspendLayout()
        Me.Panel_Dim1.SuspendLayout()
        Me.Panel_Results.SuspendLayout()
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(873, 439)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 66
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Mat
        '
        Me.Panel_Mat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Mat.Controls.Add(Me.Label_SW)
        Me.Panel_Mat.Controls.Add(Me.Button_MatSelect)
        Me.Panel_Mat.Controls.Add(Me.DataGridView_Mat)
        Me.Panel_Mat.Controls.Add(Me.Label_Head_Mat)
        Me.Panel_Mat.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Mat.Name = "Panel_Mat"
        Me.Panel_Mat.Size = New System.Drawing.Size(446, 436)
        Me.Panel_Mat.TabIndex = 67
        '
        'Label_SW
        '
        Me.Label_SW.BackColor = System.Drawing.Color.Transparent
        Me.Label_SW.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SW.ForeColor = System.Drawing.Color.Red
        Me.Label_SW.Location = New System.Drawing.Point(177, 400)
        Me.Label_SW.Name = "Label_SW"
        Me.Label_SW.Size = New System.Drawing.Size(259, 38)
        Me.Label_SW.TabIndex = 102
        Me.Label_SW.Text = "_Materialauswahl ist in der Test-Version nicht möglich!"
        '
        'Button_MatSelect
        '
        Me.Button_MatSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_MatSelect.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_MatSelect.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_MatSelect.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_MatSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_MatSelect.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_MatSelect.ForeColor = System.Drawing.Color.Black
        Me.Button_MatSelect.Image = My.Resources.Resources.mat_standard_16
        Me.Button_MatSelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_MatSelect.Location = New System.Drawing.Point(10, 400)
        Me.Button_MatSelect.Name = "Button_MatSelect"
        Me.Button_MatSelect.Size = New System.Drawing.Size(161, 26)
        Me.Button_MatSelect.TabIndex = 101
        Me.Button_MatSelect.TabStop = False
        Me.Button_MatSelect.Text = "_Materialauswahl"
        Me.Button_MatSelect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MatSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_MatSelect.UseVisualStyleBackColor = False
        '
        'DataGridView_Mat
        '
        Me.DataGridView_Mat.AllowUserToAddRows = False
        Me.DataGridView_Mat.AllowUserToDeleteRows = False
        Me.DataGridView_Mat.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Mat.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_Mat.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Mat.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Mat.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Mat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_Mat.ColumnHeadersHeight = 24
        Me.DataGridView_Mat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Mat.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_Mat.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Mat.EnableHeadersVisualStyles = False
        Me.DataGridView_Mat.GridColor = System.Drawing.Color.White
        Me.DataGridView_Mat.Location = New System.Drawing.Point(10, 30)
        Me.DataGridView_Mat.MultiSelect = False
        Me.DataGridView_Mat.Name = "DataGridView_Mat"
        Me.DataGridView_Mat.ReadOnly = True
        Me.DataGridView_Mat.RowHeadersVisible = False
        Me.DataGridView_Mat.RowTemplate.Height = 17
        Me.DataGridView_Mat.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Mat.ShowCellErrors = False
        Me.DataGridView_Mat.ShowCellToolTips = False
        Me.DataGridView_Mat.ShowEditingIcon = False
        Me.DataGridView_Mat.ShowRowErrors = False
        Me.DataGridView_Mat.Size = New System.Drawing.Size(426, 360)
        Me.DataGridView_Mat.TabIndex = 100
        Me.DataGridView_Mat.TabStop = False
        '
        'Label_Head_Mat
        '
        Me.Label_Head_Mat.AutoSize = True
        Me.Label_Head_Mat.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_Mat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Mat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Mat.Location = New System.Drawing.Point(10, 6)
        Me.Label_Head_Mat.Name = "Label_Head_Mat"
        Me.Label_Head_Mat.Size = New System.Drawing.Size(241, 19)
        Me.Label_Head_Mat.TabIndex = 99
        Me.Label_Head_Mat.Text = "_Angaben zu Material / Werkstoff"
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Print)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Copy)
        Me.Panel_Buttonbar.Controls.Add(Me.Panel_Dec)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Calc)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 480)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(920, 44)
        Me.Panel_Buttonbar.TabIndex = 33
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
        Me.Button_Copy.TabIndex = 16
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
        Me.Button_Calc.Text = "_Berechnung"
        Me.Button_Calc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Calc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Calc.UseVisualStyleBackColor = False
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
        Me.Button_Cancel.Image = My.Resources.Resources.exit_16
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(744, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 6
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Beenden"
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
        Me.Panel_Head.Size = New System.Drawing.Size(920, 38)
        Me.Panel_Head.TabIndex = 15
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(98, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_DeltaLCalc"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.deltalcalc_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Input
        '
        Me.Panel_Input.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Input.Controls.Add(Me.Panel_Dim6)
        Me.Panel_Input.Controls.Add(Me.Panel_Dim5)
        Me.Panel_Input.Controls.Add(Me.Panel_Alpha)
        Me.Panel_Input.Controls.Add(Me.Panel_Dim4)
        Me.Panel_Input.Controls.Add(Me.Panel_Dim3)
        Me.Panel_Input.Controls.Add(Me.Panel_Dim2)
        Me.Panel_Input.Controls.Add(Me.Panel_Dim1)
        Me.Panel_Input.Controls.Add(Me.Label_Head_Input)
        Me.Panel_Input.Location = New System.Drawing.Point(447, 39)
        Me.Panel_Input.Name = "Panel_Input"
        Me.Panel_Input.Size = New System.Drawing.Size(420, 245)
        Me.Panel_Input.TabIndex = 68
        '
        'Panel_Dim6
        '
        Me.Panel_Dim6.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim6.Controls.Add(Me.ULabel_Dim6)
        Me.Panel_Dim6.Controls.Add(Me.TextBox_Dim6)
        Me.Panel_Dim6.Controls.Add(Me.Label_Dim6)
        Me.Panel_Dim6.Location = New System.Drawing.Point(10, 215)
        Me.Panel_Dim6.Name = "Panel_Dim6"
        Me.Panel_Dim6.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim6.TabIndex = 108
        '
        'ULabel_Dim6
        '
        Me.ULabel_Dim6.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim6.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim6.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim6.Name = "ULabel_Dim6"
        Me.ULabel_Dim6.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim6.TabIndex = 2
        Me.ULabel_Dim6.Text = "Kˉ¹"
        Me.ULabel_Dim6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim6
        '
        Me.TextBox_Dim6.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim6.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim6.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim6.MaxLength = 255
        Me.TextBox_Dim6.Name = "TextBox_Dim6"
        Me.TextBox_Dim6.ShortcutsEnabled = False
        Me.TextBox_Dim6.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim6.TabIndex = 5
        Me.TextBox_Dim6.Text = "0"
        Me.TextBox_Dim6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim6.WordWrap = False
        '
        'Label_Dim6
        '
        Me.Label_Dim6.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim6.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim6.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim6.Name = "Label_Dim6"
        Me.Label_Dim6.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim6.TabIndex = 0
        Me.Label_Dim6.Text = "Längenausdehnungskoeff. α bei Tmin:"
        Me.Label_Dim6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim5
        '
        Me.Panel_Dim5.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim5.Controls.Add(Me.ULabel_Dim5)
        Me.Panel_Dim5.Controls.Add(Me.TextBox_Dim5)
        Me.Panel_Dim5.Controls.Add(Me.Label_Dim5)
        Me.Panel_Dim5.Location = New System.Drawing.Point(10, 190)
        Me.Panel_Dim5.Name = "Panel_Dim5"
        Me.Panel_Dim5.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim5.TabIndex = 107
        '
        'ULabel_Dim5
        '
        Me.ULabel_Dim5.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim5.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim5.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim5.Name = "ULabel_Dim5"
        Me.ULabel_Dim5.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim5.TabIndex = 2
        Me.ULabel_Dim5.Text = "Kˉ¹"
        Me.ULabel_Dim5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim5
        '
        Me.TextBox_Dim5.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim5.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim5.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim5.MaxLength = 255
        Me.TextBox_Dim5.Name = "TextBox_Dim5"
        Me.TextBox_Dim5.ShortcutsEnabled = False
        Me.TextBox_Dim5.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim5.TabIndex = 5
        Me.TextBox_Dim5.Text = "0"
        Me.TextBox_Dim5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim5.WordWrap = False
        '
        'Label_Dim5
        '
        Me.Label_Dim5.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim5.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim5.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim5.Name = "Label_Dim5"
        Me.Label_Dim5.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim5.TabIndex = 0
        Me.Label_Dim5.Text = "Längenausdehnungskoeff. α bei Tmin:"
        Me.Label_Dim5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Alpha
        '
        Me.Panel_Alpha.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Alpha.BackgroundImage = My.Resources.Resources.input_2x_400x47
        Me.Panel_Alpha.Controls.Add(Me.RadioButton_Alpha_M)
        Me.Panel_Alpha.Controls.Add(Me.RadioButton_Alpha_A)
        Me.Panel_Alpha.Location = New System.Drawing.Point(10, 135)
        Me.Panel_Alpha.Name = "Panel_Alpha"
        Me.Panel_Alpha.Size = New System.Drawing.Size(400, 47)
        Me.Panel_Alpha.TabIndex = 106
        '
        'RadioButton_Alpha_M
        '
        Me.RadioButton_Alpha_M.AutoSize = True
        Me.RadioButton_Alpha_M.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton_Alpha_M.Name = "RadioButton_Alpha_M"
        Me.RadioButton_Alpha_M.Size = New System.Drawing.Size(218, 17)
        Me.RadioButton_Alpha_M.TabIndex = 0
        Me.RadioButton_Alpha_M.Text = "_Längenausdehnungskoeffizient manuell"
        Me.RadioButton_Alpha_M.UseVisualStyleBackColor = True
        '
        'RadioButton_Alpha_A
        '
        Me.RadioButton_Alpha_A.AutoSize = True
        Me.RadioButton_Alpha_A.Checked = True
        Me.RadioButton_Alpha_A.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton_Alpha_A.Name = "RadioButton_Alpha_A"
        Me.RadioButton_Alpha_A.Size = New System.Drawing.Size(239, 17)
        Me.RadioButton_Alpha_A.TabIndex = 28
        Me.RadioButton_Alpha_A.TabStop = True
        Me.RadioButton_Alpha_A.Text = "_Längenausdehnungskoeffizient automatisch"
        Me.RadioButton_Alpha_A.UseVisualStyleBackColor = True
        '
        'Panel_Dim4
        '
        Me.Panel_Dim4.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim4.Controls.Add(Me.ULabel_Dim4)
        Me.Panel_Dim4.Controls.Add(Me.TextBox_Dim4)
        Me.Panel_Dim4.Controls.Add(Me.Label_Dim4)
        Me.Panel_Dim4.Location = New System.Drawing.Point(10, 105)
        Me.Panel_Dim4.Name = "Panel_Dim4"
        Me.Panel_Dim4.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim4.TabIndex = 105
        '
        'ULabel_Dim4
        '
        Me.ULabel_Dim4.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim4.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim4.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim4.Name = "ULabel_Dim4"
        Me.ULabel_Dim4.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim4.TabIndex = 2
        Me.ULabel_Dim4.Text = "°C"
        Me.ULabel_Dim4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim4
        '
        Me.TextBox_Dim4.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim4.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim4.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim4.MaxLength = 255
        Me.TextBox_Dim4.Name = "TextBox_Dim4"
        Me.TextBox_Dim4.ShortcutsEnabled = False
        Me.TextBox_Dim4.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim4.TabIndex = 5
        Me.TextBox_Dim4.Text = "100"
        Me.TextBox_Dim4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim4.WordWrap = False
        '
        'Label_Dim4
        '
        Me.Label_Dim4.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim4.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim4.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim4.Name = "Label_Dim4"
        Me.Label_Dim4.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim4.TabIndex = 0
        Me.Label_Dim4.Text = "_Maximaltemperatur:"
        Me.Label_Dim4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim3
        '
        Me.Panel_Dim3.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim3.Controls.Add(Me.ULabel_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.TextBox_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.Label_Dim3)
        Me.Panel_Dim3.Location = New System.Drawing.Point(10, 80)
        Me.Panel_Dim3.Name = "Panel_Dim3"
        Me.Panel_Dim3.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim3.TabIndex = 104
        '
        'ULabel_Dim3
        '
        Me.ULabel_Dim3.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim3.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim3.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim3.Name = "ULabel_Dim3"
        Me.ULabel_Dim3.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim3.TabIndex = 2
        Me.ULabel_Dim3.Text = "°C"
        Me.ULabel_Dim3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim3
        '
        Me.TextBox_Dim3.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim3.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim3.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim3.MaxLength = 255
        Me.TextBox_Dim3.Name = "TextBox_Dim3"
        Me.TextBox_Dim3.ShortcutsEnabled = False
        Me.TextBox_Dim3.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim3.TabIndex = 5
        Me.TextBox_Dim3.Text = "0"
        Me.TextBox_Dim3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim3.WordWrap = False
        '
        'Label_Dim3
        '
        Me.Label_Dim3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim3.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim3.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim3.Name = "Label_Dim3"
        Me.Label_Dim3.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim3.TabIndex = 0
        Me.Label_Dim3.Text = "_Minimaltemperatur:"
        Me.Label_Dim3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim2
        '
        Me.Panel_Dim2.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim2.Controls.Add(Me.ULabel_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.TextBox_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.Label_Dim2)
        Me.Panel_Dim2.Location = New System.Drawing.Point(10, 55)
        Me.Panel_Dim2.Name = "Panel_Dim2"
        Me.Panel_Dim2.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim2.TabIndex = 103
        '
        'ULabel_Dim2
        '
        Me.ULabel_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim2.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim2.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim2.Name = "ULabel_Dim2"
        Me.ULabel_Dim2.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim2.TabIndex = 2
        Me.ULabel_Dim2.Text = "°C"
        Me.ULabel_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim2
        '
        Me.TextBox_Dim2.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim2.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim2.MaxLength = 255
        Me.TextBox_Dim2.Name = "TextBox_Dim2"
        Me.TextBox_Dim2.ShortcutsEnabled = False
        Me.TextBox_Dim2.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim2.TabIndex = 5
        Me.TextBox_Dim2.Text = "20"
        Me.TextBox_Dim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim2.WordWrap = False
        '
        'Label_Dim2
        '
        Me.Label_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim2.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim2.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim2.Name = "Label_Dim2"
        Me.Label_Dim2.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim2.TabIndex = 0
        Me.Label_Dim2.Text = "_Ausgangstemperatur:"
        Me.Label_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim1
        '
        Me.Panel_Dim1.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim1.Controls.Add(Me.ULabel_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.TextBox_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.Label_Dim1)
        Me.Panel_Dim1.Location = New System.Drawing.Point(10, 30)
        Me.Panel_Dim1.Name = "Panel_Dim1"
        Me.Panel_Dim1.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim1.TabIndex = 102
        '
        'ULabel_Dim1
        '
        Me.ULabel_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim1.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim1.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim1.Name = "ULabel_Dim1"
        Me.ULabel_Dim1.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim1.TabIndex = 2
        Me.ULabel_Dim1.Text = "mm"
        Me.ULabel_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim1
        '
        Me.TextBox_Dim1.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim1.Location = New System.Drawing.Point(250, 2)
        Me.TextBox_Dim1.MaxLength = 255
        Me.TextBox_Dim1.Name = "TextBox_Dim1"
        Me.TextBox_Dim1.ShortcutsEnabled = False
        Me.TextBox_Dim1.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_Dim1.TabIndex = 5
        Me.TextBox_Dim1.Text = "0"
        Me.TextBox_Dim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim1.WordWrap = False
        '
        'Label_Dim1
        '
        Me.Label_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim1.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim1.Name = "Label_Dim1"
        Me.Label_Dim1.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim1.TabIndex = 0
        Me.Label_Dim1.Text = "_Ausgangslänge:"
        Me.Label_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Head_Input
        '
        Me.Label_Head_Input.AutoSize = True
        Me.Label_Head_Input.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_Input.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Input.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Input.Location = New System.Drawing.Point(10, 6)
        Me.Label_Head_Input.Name = "Label_Head_Input"
        Me.Label_Head_Input.Size = New System.Drawing.Size(111, 19)
        Me.Label_Head_Input.TabIndex = 99
        Me.Label_Head_Input.Text = "_Eingabewerte"
        '
        'Panel_Results
        '
        Me.Panel_Results.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Results.Controls.Add(Me.DataGridView_Results)
        Me.Panel_Results.Controls.Add(Me.Label_Head_Results)
        Me.Panel_Results.Location = New System.Drawing.Point(447, 285)
        Me.Panel_Results.Name = "Panel_Results"
        Me.Panel_Results.Size = New System.Drawing.Size(420, 190)
        Me.Panel_Results.TabIndex = 69
        '
        'DataGridView_Results
        '
        Me.DataGridView_Results.AllowUserToAddRows = False
        Me.DataGridView_Results.AllowUserToDeleteRows = False
        Me.DataGridView_Results.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Results.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_Results.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Results.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_Results.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Results.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_Results.ColumnHeadersHeight = 24
        Me.DataGridView_Results.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Results.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_Results.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Results.EnableHeadersVisualStyles = False
        Me.DataGridView_Results.GridColor = System.Drawing.Color.White
        Me.DataGridView_Results.Location = New System.Drawing.Point(10, 30)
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
        Me.DataGridView_Results.Size = New System.Drawing.Size(400, 150)
        Me.DataGridView_Results.TabIndex = 101
        Me.DataGridView_Results.TabStop = False
        '
        'Label_Head_Results
        '
        Me.Label_Head_Results.AutoSize = True
        Me.Label_Head_Results.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_Results.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Results.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Results.Location = New System.Drawing.Point(10, 6)
        Me.Label_Head_Results.Name = "Label_Head_Results"
        Me.Label_Head_Results.Size = New System.Drawing.Size(89, 19)
        Me.Label_Head_Results.TabIndex = 100
        Me.Label_Head_Results.Text = "_Ergebnisse"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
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
        Me.Button_Print.TabIndex = 19
        Me.Button_Print.TabStop = False
        Me.Button_Print.Text = "_Drucken"
        Me.Button_Print.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Print.UseVisualStyleBackColor = False
        '
        'frm_sysalio_delta_l_calc
        '
        Me.AcceptButton = Me.Button_Calc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(933, 538)
        Me.Controls.Add(Me.Panel_Results)
        Me.Controls.Add(Me.Panel_Input)
        Me.Controls.Add(Me.Panel_Mat)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_delta_l_calc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_delta_l_calc"
        Me.Panel_Mat.ResumeLayout(False)
        Me.Panel_Mat.PerformLayout()
        CType(Me.DataGridView_Mat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Dec.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Input.ResumeLayout(False)
        Me.Panel_Input.PerformLayout()
        Me.Panel_Dim6.ResumeLayout(False)
        Me.Panel_Dim6.PerformLayout()
        Me.Panel_Dim5.ResumeLayout(False)
        Me.Panel_Dim5.PerformLayout()
        Me.Panel_Alpha.ResumeLayout(False)
        Me.Panel_Alpha.PerformLayout()
        Me.Panel_Dim4.ResumeLayout(False)
        Me.Panel_Dim4.PerformLayout()
        Me.Panel_Dim3.ResumeLayout(False)
        Me.Panel_Dim3.PerformLayout()
        Me.Panel_Dim2.ResumeLayout(False)
        Me.Panel_Dim2.PerformLayout()
        Me.Panel_Dim1.ResumeLayout(False)
        Me.Panel_Dim1.PerformLayout()
        Me.Panel_Results.ResumeLayout(False)
        Me.Panel_Results.PerformLayout()
        CType(Me.DataGridView_Results, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Calc As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Panel_Mat As System.Windows.Forms.Panel
    Friend WithEvents Label_Head_Mat As System.Windows.Forms.Label
    Friend WithEvents Panel_Input As System.Windows.Forms.Panel
    Friend WithEvents Label_Head_Input As System.Windows.Forms.Label
    Friend WithEvents Panel_Dim2 As System.Windows.Forms.Panel
    Friend WithEvents ULabel_Dim2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dim2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dim2 As System.Windows.Forms.Label
    Friend WithEvents Panel_Dim1 As System.Windows.Forms.Panel
    Friend WithEvents ULabel_Dim1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dim1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dim1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Dim4 As System.Windows.Forms.Panel
    Friend WithEvents ULabel_Dim4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dim4 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dim4 As System.Windows.Forms.Label
    Friend WithEvents Panel_Dim3 As System.Windows.Forms.Panel
    Friend WithEvents ULabel_Dim3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dim3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dim3 As System.Windows.Forms.Label
    Friend WithEvents Panel_Results As System.Windows.Forms.Panel
    Friend WithEvents Label_Head_Results As System.Windows.Forms.Label
    Friend WithEvents DataGridView_Mat As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView_Results As System.Windows.Forms.DataGridView
    Friend WithEvents Button_MatSelect As System.Windows.Forms.Button
    Friend WithEvents Panel_Dim5 As System.Windows.Forms.Panel
    Friend WithEvents ULabel_Dim5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dim5 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dim5 As System.Windows.Forms.Label
    Friend WithEvents Panel_Alpha As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_Alpha_M As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Alpha_A As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Dec As System.Windows.Forms.Panel
    Friend WithEvents Label_Dec As System.Windows.Forms.Label
    Friend WithEvents Button_Dec_Minus As System.Windows.Forms.Button
    Friend WithEvents Button_Dec_Plus As System.Windows.Forms.Button
    Friend WithEvents Panel_Dim6 As System.Windows.Forms.Panel
    Friend WithEvents ULabel_Dim6 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dim6 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dim6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label_SW As System.Windows.Forms.Label
    Friend WithEvents Button_Copy As System.Windows.Forms.Button
    Friend WithEvents Button_Print As System.Windows.Forms.Button
End Class
