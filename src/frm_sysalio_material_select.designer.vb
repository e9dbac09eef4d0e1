<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_material_select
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_material_select))
        Me.Panel_Mat = New System.Windows.Forms.Panel()
        Me.Panel_TB_Edit = New System.Windows.Forms.Panel()
        Me.Label_TB_Edit = New System.Windows.Forms.Label()
        Me.Button_Mat_AddCopy = New System.Windows.Forms.Button()
        Me.Button_Mat_Edit = New System.Windows.Forms.Button()
        Me.Button_Mat_Remove = New System.Windows.Forms.Button()
        Me.Button_Mat_Add = New System.Windows.Forms.Button()
        Me.Panel_TB_View = New System.Windows.Forms.Panel()
        Me.Label_TB_View = New System.Windows.Forms.Label()
        Me.RadioButton_Mat_C = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Mat_M = New System.Windows.Forms.RadioButton()
        Me.DataGridView_MatSelect = New System.Windows.Forms.DataGridView()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Label_Info_Mat_C = New System.Windows.Forms.Label()
        Me.Label_Info_Mat_M = New System.Windows.Forms.Label()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.lbl_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Mat.SuspendLayout()
        Me.Panel_TB_Edit.SuspendLayout()
        Me.Panel_TB_View.SuspendLayout()
        CType(Me.DataGridView_MatSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Mat
        '
        Me.Panel_Mat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Mat.Controls.Add(Me.Panel_TB_Edit)
        Me.Panel_Mat.Controls.Add(Me.Panel_TB_View)
        Me.Panel_Mat.Controls.Add(Me.DataGridView_MatSelect)
        Me.Panel_Mat.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Mat.Name = "Panel_Mat"
        Me.Panel_Mat.Size = New System.Drawing.Size(730, 455)
        Me.Panel_Mat.TabIndex = 59
        '
        'Panel_TB_Edit
        '
        Me.Panel_TB_Edit.BackColor = System.Drawing.Color.Transparent
        Me.Panel_TB_Edit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_TB_Edit.Controls.Add(Me.Label_TB_Edit)
        Me.Panel_TB_Edit.Controls.Add(Me.Button_Mat_AddCopy)
        Me.Panel_TB_Edit.Controls.Add(Me.Button_Mat_Edit)
        Me.Panel_TB_Edit.Controls.Add(Me.Button_Mat_Remove)
        Me.Panel_TB_Edit.Controls.Add(Me.Button_Mat_Add)
        Me.Panel_TB_Edit.Location = New System.Drawing.Point(10, 121)
        Me.Panel_TB_Edit.Name = "Panel_TB_Edit"
        Me.Panel_TB_Edit.Size = New System.Drawing.Size(183, 160)
        Me.Panel_TB_Edit.TabIndex = 102
        '
        'Label_TB_Edit
        '
        Me.Label_TB_Edit.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_TB_Edit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Edit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Edit.Location = New System.Drawing.Point(0, 142)
        Me.Label_TB_Edit.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Edit.Name = "Label_TB_Edit"
        Me.Label_TB_Edit.Size = New System.Drawing.Size(181, 16)
        Me.Label_TB_Edit.TabIndex = 106
        Me.Label_TB_Edit.Text = "_Bearbeiten"
        Me.Label_TB_Edit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Mat_AddCopy
        '
        Me.Button_Mat_AddCopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Mat_AddCopy.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Mat_AddCopy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Mat_AddCopy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Mat_AddCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Mat_AddCopy.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Mat_AddCopy.ForeColor = System.Drawing.Color.Black
        Me.Button_Mat_AddCopy.Image = My.Resources.Resources.editor_data_addcopy_16
        Me.Button_Mat_AddCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Mat_AddCopy.Location = New System.Drawing.Point(10, 42)
        Me.Button_Mat_AddCopy.Name = "Button_Mat_AddCopy"
        Me.Button_Mat_AddCopy.Size = New System.Drawing.Size(161, 26)
        Me.Button_Mat_AddCopy.TabIndex = 105
        Me.Button_Mat_AddCopy.TabStop = False
        Me.Button_Mat_AddCopy.Text = "_Material kopieren"
        Me.Button_Mat_AddCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Mat_AddCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Mat_AddCopy.UseVisualStyleBackColor = False
        '
        'Button_Mat_Edit
        '
        Me.Button_Mat_Edit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Mat_Edit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Mat_Edit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Mat_Edit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Mat_Edit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Mat_Edit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Mat_Edit.ForeColor = System.Drawing.Color.Black
        Me.Button_Mat_Edit.Image = My.Resources.Resources.editor_data_edit_16
        Me.Button_Mat_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Mat_Edit.Location = New System.Drawing.Point(10, 74)
        Me.Button_Mat_Edit.Name = "Button_Mat_Edit"
        Me.Button_Mat_Edit.Size = New System.Drawing.Size(161, 26)
        Me.Button_Mat_Edit.TabIndex = 104
        Me.Button_Mat_Edit.TabStop = False
        Me.Button_Mat_Edit.Text = "_Material editieren"
        Me.Button_Mat_Edit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Mat_Edit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Mat_Edit.UseVisualStyleBackColor = False
        '
        'Button_Mat_Remove
        '
        Me.Button_Mat_Remove.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Mat_Remove.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Mat_Remove.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Mat_Remove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Mat_Remove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Mat_Remove.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Mat_Remove.ForeColor = System.Drawing.Color.Black
        Me.Button_Mat_Remove.Image = My.Resources.Resources.editor_data_remove_16
        Me.Button_Mat_Remove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Mat_Remove.Location = New System.Drawing.Point(10, 106)
        Me.Button_Mat_Remove.Name = "Button_Mat_Remove"
        Me.Button_Mat_Remove.Size = New System.Drawing.Size(161, 26)
        Me.Button_Mat_Remove.TabIndex = 103
        Me.Button_Mat_Remove.TabStop = False
        Me.Button_Mat_Remove.Text = "_Material entfernen"
        Me.Button_Mat_Remove.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Mat_Remove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Mat_Remove.UseVisualStyleBackColor = False
        '
        'Button_Mat_Add
        '
        Me.Button_Mat_Add.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Mat_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Mat_Add.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Mat_Add.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Mat_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Mat_Add.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Mat_Add.ForeColor = System.Drawing.Color.Black
        Me.Button_Mat_Add.Image = My.Resources.Resources.editor_data_add_16
        Me.Button_Mat_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Mat_Add.Location = New System.Drawing.Point(10, 10)
        Me.Button_Mat_Add.Name = "Button_Mat_Add"
        Me.Button_Mat_Add.Size = New System.Drawing.Size(161, 26)
        Me.Button_Mat_Add.TabIndex = 102
        Me.Button_Mat_Add.TabStop = False
        Me.Button_Mat_Add.Text = "_Material hinzufügen"
        Me.Button_Mat_Add.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Mat_Add.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Mat_Add.UseVisualStyleBackColor = False
        '
        'Panel_TB_View
        '
        Me.Panel_TB_View.BackColor = System.Drawing.Color.Transparent
        Me.Panel_TB_View.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_TB_View.Controls.Add(Me.Label_TB_View)
        Me.Panel_TB_View.Controls.Add(Me.RadioButton_Mat_C)
        Me.Panel_TB_View.Controls.Add(Me.RadioButton_Mat_M)
        Me.Panel_TB_View.Location = New System.Drawing.Point(10, 10)
        Me.Panel_TB_View.Name = "Panel_TB_View"
        Me.Panel_TB_View.Size = New System.Drawing.Size(183, 96)
        Me.Panel_TB_View.TabIndex = 84
        '
        'Label_TB_View
        '
        Me.Label_TB_View.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_TB_View.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_View.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_View.Location = New System.Drawing.Point(0, 78)
        Me.Label_TB_View.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_View.Name = "Label_TB_View"
        Me.Label_TB_View.Size = New System.Drawing.Size(181, 16)
        Me.Label_TB_View.TabIndex = 17
        Me.Label_TB_View.Text = "_Ansicht"
        Me.Label_TB_View.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioButton_Mat_C
        '
        Me.RadioButton_Mat_C.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Mat_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButton_Mat_C.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RadioButton_Mat_C.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Mat_C.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Mat_C.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Mat_C.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Mat_C.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Mat_C.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Mat_C.Image = My.Resources.Resources.mat_user_16
        Me.RadioButton_Mat_C.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadioButton_Mat_C.Location = New System.Drawing.Point(10, 42)
        Me.RadioButton_Mat_C.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Mat_C.Name = "RadioButton_Mat_C"
        Me.RadioButton_Mat_C.Size = New System.Drawing.Size(161, 26)
        Me.RadioButton_Mat_C.TabIndex = 16
        Me.RadioButton_Mat_C.Text = "_Benutzerdef. Mat."
        Me.RadioButton_Mat_C.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RadioButton_Mat_C.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadioButton_Mat_C.UseVisualStyleBackColor = False
        '
        'RadioButton_Mat_M
        '
        Me.RadioButton_Mat_M.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton_Mat_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.RadioButton_Mat_M.Checked = True
        Me.RadioButton_Mat_M.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RadioButton_Mat_M.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.RadioButton_Mat_M.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadioButton_Mat_M.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.RadioButton_Mat_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton_Mat_M.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_Mat_M.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Mat_M.Image = My.Resources.Resources.mat_standard_16
        Me.RadioButton_Mat_M.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadioButton_Mat_M.Location = New System.Drawing.Point(10, 10)
        Me.RadioButton_Mat_M.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButton_Mat_M.Name = "RadioButton_Mat_M"
        Me.RadioButton_Mat_M.Size = New System.Drawing.Size(161, 26)
        Me.RadioButton_Mat_M.TabIndex = 15
        Me.RadioButton_Mat_M.TabStop = True
        Me.RadioButton_Mat_M.Text = "_Standard-Materialien"
        Me.RadioButton_Mat_M.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.RadioButton_Mat_M.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadioButton_Mat_M.UseVisualStyleBackColor = False
        '
        'DataGridView_MatSelect
        '
        Me.DataGridView_MatSelect.AllowUserToAddRows = False
        Me.DataGridView_MatSelect.AllowUserToDeleteRows = False
        Me.DataGridView_MatSelect.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_MatSelect.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_MatSelect.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_MatSelect.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_MatSelect.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_MatSelect.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_MatSelect.ColumnHeadersHeight = 32
        Me.DataGridView_MatSelect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_MatSelect.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_MatSelect.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_MatSelect.EnableHeadersVisualStyles = False
        Me.DataGridView_MatSelect.GridColor = System.Drawing.Color.White
        Me.DataGridView_MatSelect.Location = New System.Drawing.Point(205, 10)
        Me.DataGridView_MatSelect.MultiSelect = False
        Me.DataGridView_MatSelect.Name = "DataGridView_MatSelect"
        Me.DataGridView_MatSelect.ReadOnly = True
        Me.DataGridView_MatSelect.RowHeadersVisible = False
        Me.DataGridView_MatSelect.RowTemplate.Height = 17
        Me.DataGridView_MatSelect.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_MatSelect.ShowCellErrors = False
        Me.DataGridView_MatSelect.ShowCellToolTips = False
        Me.DataGridView_MatSelect.ShowEditingIcon = False
        Me.DataGridView_MatSelect.ShowRowErrors = False
        Me.DataGridView_MatSelect.Size = New System.Drawing.Size(514, 435)
        Me.DataGridView_MatSelect.TabIndex = 83
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(647, 550)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 60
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
        Me.Button_Cancel.Location = New System.Drawing.Point(605, 9)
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
        Me.Panel_Buttonbar.Controls.Add(Me.Label_Info_Mat_C)
        Me.Panel_Buttonbar.Controls.Add(Me.Label_Info_Mat_M)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Exit)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 500)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(805, 44)
        Me.Panel_Buttonbar.TabIndex = 58
        '
        'Label_Info_Mat_C
        '
        Me.Label_Info_Mat_C.AutoSize = True
        Me.Label_Info_Mat_C.BackColor = System.Drawing.Color.Transparent
        Me.Label_Info_Mat_C.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info_Mat_C.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Info_Mat_C.Location = New System.Drawing.Point(204, 21)
        Me.Label_Info_Mat_C.Name = "Label_Info_Mat_C"
        Me.Label_Info_Mat_C.Size = New System.Drawing.Size(141, 15)
        Me.Label_Info_Mat_C.TabIndex = 26
        Me.Label_Info_Mat_C.Text = "_Benutzerdef. Mat.: 1234"
        '
        'Label_Info_Mat_M
        '
        Me.Label_Info_Mat_M.AutoSize = True
        Me.Label_Info_Mat_M.BackColor = System.Drawing.Color.Transparent
        Me.Label_Info_Mat_M.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info_Mat_M.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Info_Mat_M.Location = New System.Drawing.Point(204, 6)
        Me.Label_Info_Mat_M.Name = "Label_Info_Mat_M"
        Me.Label_Info_Mat_M.Size = New System.Drawing.Size(166, 15)
        Me.Label_Info_Mat_M.TabIndex = 25
        Me.Label_Info_Mat_M.Text = "_Standard-Materialien: 1234"
        '
        'Button_Exit
        '
        Me.Button_Exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Exit.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Exit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Exit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Exit.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Exit.ForeColor = System.Drawing.Color.Black
        Me.Button_Exit.Image = My.Resources.Resources.exit_16
        Me.Button_Exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Exit.Location = New System.Drawing.Point(12, 9)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(161, 26)
        Me.Button_Exit.TabIndex = 10
        Me.Button_Exit.TabStop = False
        Me.Button_Exit.Text = "_Editor beenden"
        Me.Button_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Exit.UseVisualStyleBackColor = False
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
        Me.Button_Apply.Location = New System.Drawing.Point(483, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 9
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
        Me.Panel_Head.Size = New System.Drawing.Size(805, 38)
        Me.Panel_Head.TabIndex = 57
        '
        'lbl_Head
        '
        Me.lbl_Head.AutoSize = True
        Me.lbl_Head.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.lbl_Head.Location = New System.Drawing.Point(60, 11)
        Me.lbl_Head.Name = "lbl_Head"
        Me.lbl_Head.Size = New System.Drawing.Size(162, 23)
        Me.lbl_Head.TabIndex = 1
        Me.lbl_Head.Text = "_MATERIAL-EDITOR"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.editor_material_48x32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(48, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'frm_sysalio_material_select
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(739, 582)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Mat)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_material_select"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_material_select"
        Me.Panel_Mat.ResumeLayout(False)
        Me.Panel_TB_Edit.ResumeLayout(False)
        Me.Panel_TB_View.ResumeLayout(False)
        CType(Me.DataGridView_MatSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Buttonbar.PerformLayout()
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents lbl_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Panel_Mat As System.Windows.Forms.Panel
    Friend WithEvents DataGridView_MatSelect As System.Windows.Forms.DataGridView
    Friend WithEvents Panel_TB_View As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_Mat_M As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Mat_C As System.Windows.Forms.RadioButton
    Friend WithEvents Label_TB_View As System.Windows.Forms.Label
    Friend WithEvents Panel_TB_Edit As System.Windows.Forms.Panel
    Friend WithEvents Label_TB_Edit As System.Windows.Forms.Label
    Friend WithEvents Button_Mat_AddCopy As System.Windows.Forms.Button
    Friend WithEvents Button_Mat_Edit As System.Windows.Forms.Button
    Friend WithEvents Button_Mat_Remove As System.Windows.Forms.Button
    Friend WithEvents Button_Mat_Add As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Label_Info_Mat_C As System.Windows.Forms.Label
    Friend WithEvents Label_Info_Mat_M As System.Windows.Forms.Label
End Class
