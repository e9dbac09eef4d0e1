<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_valuefinder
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
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Input = New System.Windows.Forms.Panel()
        Me.Label_Head_Input = New System.Windows.Forms.Label()
        Me.Panel_Typ = New System.Windows.Forms.Panel()
        Me.Label_Typ = New System.Windows.Forms.Label()
        Me.ComboBox_Typ = New System.Windows.Forms.ComboBox()
        Me.Panel_Dim1 = New System.Windows.Forms.Panel()
        Me.Label_Dim1 = New System.Windows.Forms.Label()
        Me.TextBox_Dim1 = New System.Windows.Forms.TextBox()
        Me.ULabel_Dim1 = New System.Windows.Forms.Label()
        Me.Panel_Dim2 = New System.Windows.Forms.Panel()
        Me.RadioButton_Tol_Percent = New System.Windows.Forms.RadioButton()
        Me.TextBox_Dim2 = New System.Windows.Forms.TextBox()
        Me.ULabel_Dim2 = New System.Windows.Forms.Label()
        Me.Panel_Dim3 = New System.Windows.Forms.Panel()
        Me.RadioButton_Tol_Value = New System.Windows.Forms.RadioButton()
        Me.TextBox_Dim3 = New System.Windows.Forms.TextBox()
        Me.ULabel_Dim3 = New System.Windows.Forms.Label()
        Me.Label_Head_DB = New System.Windows.Forms.Label()
        Me.Button_Expand = New System.Windows.Forms.Button()
        Me.Panel_DB = New System.Windows.Forms.Panel()
        Me.CheckBox_Steel = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Stainless = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Alu = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Brass = New System.Windows.Forms.CheckBox()
        Me.CheckBox_User = New System.Windows.Forms.CheckBox()
        Me.Panel_Results = New System.Windows.Forms.Panel()
        Me.Label_Head_Results = New System.Windows.Forms.Label()
        Me.DataGridView_Hits = New System.Windows.Forms.DataGridView()
        Me.Label_Hits = New System.Windows.Forms.Label()
        Me.Panel_GFX = New System.Windows.Forms.Panel()
        Me.Label_Head_GFX = New System.Windows.Forms.Label()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.Label_Profil_Bez = New System.Windows.Forms.Label()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Search = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Input.SuspendLayout()
        Me.Panel_Typ.SuspendLayout()
        Me.Panel_Dim1.SuspendLayout()
        Me.Panel_Dim2.SuspendLayout()
        Me.Panel_Dim3.SuspendLayout()
        Me.Panel_DB.SuspendLayout()
        Me.Panel_Results.SuspendLayout()
        CType(Me.DataGridView_Hits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_GFX.SuspendLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(1000, 420)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 66
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(1130, 38)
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
        Me.Label_Head.Text = "_ValueFinder"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.valuefinder_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Input
        '
        Me.Panel_Input.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Input.Controls.Add(Me.Panel_DB)
        Me.Panel_Input.Controls.Add(Me.Button_Expand)
        Me.Panel_Input.Controls.Add(Me.Label_Head_DB)
        Me.Panel_Input.Controls.Add(Me.Panel_Dim3)
        Me.Panel_Input.Controls.Add(Me.Panel_Dim2)
        Me.Panel_Input.Controls.Add(Me.Panel_Dim1)
        Me.Panel_Input.Controls.Add(Me.Panel_Typ)
        Me.Panel_Input.Controls.Add(Me.Label_Head_Input)
        Me.Panel_Input.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Input.Name = "Panel_Input"
        Me.Panel_Input.Size = New System.Drawing.Size(420, 360)
        Me.Panel_Input.TabIndex = 67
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
        Me.Label_Head_Input.Text = "_Suchwert"
        '
        'Panel_Typ
        '
        Me.Panel_Typ.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Typ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Typ.Controls.Add(Me.ComboBox_Typ)
        Me.Panel_Typ.Controls.Add(Me.Label_Typ)
        Me.Panel_Typ.Location = New System.Drawing.Point(10, 30)
        Me.Panel_Typ.Name = "Panel_Typ"
        Me.Panel_Typ.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Typ.TabIndex = 100
        '
        'Label_Typ
        '
        Me.Label_Typ.BackColor = System.Drawing.Color.Transparent
        Me.Label_Typ.ForeColor = System.Drawing.Color.Black
        Me.Label_Typ.Location = New System.Drawing.Point(5, 2)
        Me.Label_Typ.Name = "Label_Typ"
        Me.Label_Typ.Size = New System.Drawing.Size(100, 18)
        Me.Label_Typ.TabIndex = 0
        Me.Label_Typ.Text = "_Wert:"
        Me.Label_Typ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox_Typ
        '
        Me.ComboBox_Typ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Typ.FormattingEnabled = True
        Me.ComboBox_Typ.Location = New System.Drawing.Point(110, 0)
        Me.ComboBox_Typ.MaxDropDownItems = 20
        Me.ComboBox_Typ.Name = "ComboBox_Typ"
        Me.ComboBox_Typ.Size = New System.Drawing.Size(288, 21)
        Me.ComboBox_Typ.TabIndex = 1
        '
        'Panel_Dim1
        '
        Me.Panel_Dim1.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim1.Controls.Add(Me.ULabel_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.TextBox_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.Label_Dim1)
        Me.Panel_Dim1.Location = New System.Drawing.Point(10, 55)
        Me.Panel_Dim1.Name = "Panel_Dim1"
        Me.Panel_Dim1.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim1.TabIndex = 101
        '
        'Label_Dim1
        '
        Me.Label_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim1.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim1.Name = "Label_Dim1"
        Me.Label_Dim1.Size = New System.Drawing.Size(245, 18)
        Me.Label_Dim1.TabIndex = 0
        Me.Label_Dim1.Text = "_Wert:"
        Me.Label_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.TextBox_Dim1.TabIndex = 2
        Me.TextBox_Dim1.Text = "0"
        Me.TextBox_Dim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim1.WordWrap = False
        '
        'ULabel_Dim1
        '
        Me.ULabel_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim1.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim1.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim1.Name = "ULabel_Dim1"
        Me.ULabel_Dim1.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim1.TabIndex = 2
        Me.ULabel_Dim1.Text = "-"
        Me.ULabel_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Dim2
        '
        Me.Panel_Dim2.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim2.Controls.Add(Me.ULabel_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.TextBox_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.RadioButton_Tol_Percent)
        Me.Panel_Dim2.Location = New System.Drawing.Point(10, 80)
        Me.Panel_Dim2.Name = "Panel_Dim2"
        Me.Panel_Dim2.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim2.TabIndex = 102
        '
        'RadioButton_Tol_Percent
        '
        Me.RadioButton_Tol_Percent.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_Tol_Percent.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Tol_Percent.Location = New System.Drawing.Point(5, 2)
        Me.RadioButton_Tol_Percent.Name = "RadioButton_Tol_Percent"
        Me.RadioButton_Tol_Percent.Size = New System.Drawing.Size(240, 18)
        Me.RadioButton_Tol_Percent.TabIndex = 0
        Me.RadioButton_Tol_Percent.TabStop = True
        Me.RadioButton_Tol_Percent.Text = "_Toleranz in %:"
        Me.RadioButton_Tol_Percent.UseVisualStyleBackColor = False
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
        Me.TextBox_Dim2.TabIndex = 3
        Me.TextBox_Dim2.Text = "0"
        Me.TextBox_Dim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim2.WordWrap = False
        '
        'ULabel_Dim2
        '
        Me.ULabel_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim2.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim2.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim2.Name = "ULabel_Dim2"
        Me.ULabel_Dim2.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim2.TabIndex = 2
        Me.ULabel_Dim2.Text = "%"
        Me.ULabel_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Dim3
        '
        Me.Panel_Dim3.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Dim3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim3.Controls.Add(Me.ULabel_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.TextBox_Dim3)
        Me.Panel_Dim3.Controls.Add(Me.RadioButton_Tol_Value)
        Me.Panel_Dim3.Location = New System.Drawing.Point(10, 105)
        Me.Panel_Dim3.Name = "Panel_Dim3"
        Me.Panel_Dim3.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Dim3.TabIndex = 103
        '
        'RadioButton_Tol_Value
        '
        Me.RadioButton_Tol_Value.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_Tol_Value.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Tol_Value.Location = New System.Drawing.Point(5, 2)
        Me.RadioButton_Tol_Value.Name = "RadioButton_Tol_Value"
        Me.RadioButton_Tol_Value.Size = New System.Drawing.Size(240, 18)
        Me.RadioButton_Tol_Value.TabIndex = 0
        Me.RadioButton_Tol_Value.TabStop = True
        Me.RadioButton_Tol_Value.Text = "_Toleranz als Wert:"
        Me.RadioButton_Tol_Value.UseVisualStyleBackColor = False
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
        Me.TextBox_Dim3.TabIndex = 4
        Me.TextBox_Dim3.Text = "0"
        Me.TextBox_Dim3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim3.WordWrap = False
        '
        'ULabel_Dim3
        '
        Me.ULabel_Dim3.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim3.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim3.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_Dim3.Name = "ULabel_Dim3"
        Me.ULabel_Dim3.Size = New System.Drawing.Size(52, 18)
        Me.ULabel_Dim3.TabIndex = 2
        Me.ULabel_Dim3.Text = "-"
        Me.ULabel_Dim3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Head_DB
        '
        Me.Label_Head_DB.AutoSize = True
        Me.Label_Head_DB.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_DB.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_DB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_DB.Location = New System.Drawing.Point(10, 145)
        Me.Label_Head_DB.Name = "Label_Head_DB"
        Me.Label_Head_DB.Size = New System.Drawing.Size(111, 19)
        Me.Label_Head_DB.TabIndex = 104
        Me.Label_Head_DB.Text = "_Datenbanken"
        '
        'Button_Expand
        '
        Me.Button_Expand.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Expand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Expand.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Expand.ForeColor = System.Drawing.Color.Black
        Me.Button_Expand.Location = New System.Drawing.Point(10, 170)
        Me.Button_Expand.Name = "Button_Expand"
        Me.Button_Expand.Size = New System.Drawing.Size(200, 24)
        Me.Button_Expand.TabIndex = 5
        Me.Button_Expand.TabStop = False
        Me.Button_Expand.Text = "_Optionen"
        Me.Button_Expand.UseVisualStyleBackColor = False
        '
        'Panel_DB
        '
        Me.Panel_DB.BackColor = System.Drawing.Color.Transparent
        Me.Panel_DB.Controls.Add(Me.CheckBox_User)
        Me.Panel_DB.Controls.Add(Me.CheckBox_Brass)
        Me.Panel_DB.Controls.Add(Me.CheckBox_Alu)
        Me.Panel_DB.Controls.Add(Me.CheckBox_Stainless)
        Me.Panel_DB.Controls.Add(Me.CheckBox_Steel)
        Me.Panel_DB.Location = New System.Drawing.Point(10, 198)
        Me.Panel_DB.Name = "Panel_DB"
        Me.Panel_DB.Size = New System.Drawing.Size(400, 130)
        Me.Panel_DB.TabIndex = 105
        '
        'CheckBox_Steel
        '
        Me.CheckBox_Steel.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Steel.Location = New System.Drawing.Point(10, 2)
        Me.CheckBox_Steel.Name = "CheckBox_Steel"
        Me.CheckBox_Steel.Size = New System.Drawing.Size(380, 22)
        Me.CheckBox_Steel.TabIndex = 6
        Me.CheckBox_Steel.Text = "_Stahl-Profile"
        '
        'CheckBox_Stainless
        '
        Me.CheckBox_Stainless.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Stainless.Location = New System.Drawing.Point(10, 27)
        Me.CheckBox_Stainless.Name = "CheckBox_Stainless"
        Me.CheckBox_Stainless.Size = New System.Drawing.Size(380, 22)
        Me.CheckBox_Stainless.TabIndex = 7
        Me.CheckBox_Stainless.Text = "_Edelstahl-Profile"
        '
        'CheckBox_Alu
        '
        Me.CheckBox_Alu.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Alu.Location = New System.Drawing.Point(10, 52)
        Me.CheckBox_Alu.Name = "CheckBox_Alu"
        Me.CheckBox_Alu.Size = New System.Drawing.Size(380, 22)
        Me.CheckBox_Alu.TabIndex = 8
        Me.CheckBox_Alu.Text = "_Aluminium-Profile"
        '
        'CheckBox_Brass
        '
        Me.CheckBox_Brass.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Brass.Location = New System.Drawing.Point(10, 77)
        Me.CheckBox_Brass.Name = "CheckBox_Brass"
        Me.CheckBox_Brass.Size = New System.Drawing.Size(380, 22)
        Me.CheckBox_Brass.TabIndex = 9
        Me.CheckBox_Brass.Text = "_Messing-Profile"
        '
        'CheckBox_User
        '
        Me.CheckBox_User.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_User.Location = New System.Drawing.Point(10, 102)
        Me.CheckBox_User.Name = "CheckBox_User"
        Me.CheckBox_User.Size = New System.Drawing.Size(380, 22)
        Me.CheckBox_User.TabIndex = 10
        Me.CheckBox_User.Text = "_Benutzerdefinierte Profile"
        '
        'Panel_Results
        '
        Me.Panel_Results.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Results.Controls.Add(Me.Label_Hits)
        Me.Panel_Results.Controls.Add(Me.DataGridView_Hits)
        Me.Panel_Results.Controls.Add(Me.Label_Head_Results)
        Me.Panel_Results.Location = New System.Drawing.Point(421, 39)
        Me.Panel_Results.Name = "Panel_Results"
        Me.Panel_Results.Size = New System.Drawing.Size(446, 360)
        Me.Panel_Results.TabIndex = 68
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
        Me.Label_Head_Results.Text = "_Treffer"
        '
        'DataGridView_Hits
        '
        Me.DataGridView_Hits.AllowUserToAddRows = False
        Me.DataGridView_Hits.AllowUserToDeleteRows = False
        Me.DataGridView_Hits.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_Hits.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_Hits.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_Hits.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_Hits.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_Hits.ColumnHeadersHeight = 24
        Me.DataGridView_Hits.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_Hits.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_Hits.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_Hits.EnableHeadersVisualStyles = False
        Me.DataGridView_Hits.GridColor = System.Drawing.Color.White
        Me.DataGridView_Hits.Location = New System.Drawing.Point(10, 30)
        Me.DataGridView_Hits.MultiSelect = False
        Me.DataGridView_Hits.Name = "DataGridView_Hits"
        Me.DataGridView_Hits.ReadOnly = True
        Me.DataGridView_Hits.RowHeadersVisible = False
        Me.DataGridView_Hits.RowTemplate.Height = 17
        Me.DataGridView_Hits.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Hits.ShowCellErrors = False
        Me.DataGridView_Hits.ShowCellToolTips = False
        Me.DataGridView_Hits.ShowEditingIcon = False
        Me.DataGridView_Hits.ShowRowErrors = False
        Me.DataGridView_Hits.Size = New System.Drawing.Size(426, 295)
        Me.DataGridView_Hits.TabIndex = 101
        Me.DataGridView_Hits.TabStop = False
        '
        'Label_Hits
        '
        Me.Label_Hits.BackColor = System.Drawing.Color.Transparent
        Me.Label_Hits.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Hits.ForeColor = System.Drawing.Color.Black
        Me.Label_Hits.Location = New System.Drawing.Point(10, 330)
        Me.Label_Hits.Name = "Label_Hits"
        Me.Label_Hits.Size = New System.Drawing.Size(426, 22)
        Me.Label_Hits.TabIndex = 102
        Me.Label_Hits.Text = ""
        Me.Label_Hits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_GFX
        '
        Me.Panel_GFX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_GFX.Controls.Add(Me.Label_Profil_Bez)
        Me.Panel_GFX.Controls.Add(Me.PictureBox_GFX)
        Me.Panel_GFX.Controls.Add(Me.Label_Head_GFX)
        Me.Panel_GFX.Location = New System.Drawing.Point(868, 39)
        Me.Panel_GFX.Name = "Panel_GFX"
        Me.Panel_GFX.Size = New System.Drawing.Size(262, 360)
        Me.Panel_GFX.TabIndex = 69
        '
        'Label_Head_GFX
        '
        Me.Label_Head_GFX.AutoSize = True
        Me.Label_Head_GFX.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_GFX.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_GFX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_GFX.Location = New System.Drawing.Point(10, 6)
        Me.Label_Head_GFX.Name = "Label_Head_GFX"
        Me.Label_Head_GFX.Size = New System.Drawing.Size(89, 19)
        Me.Label_Head_GFX.TabIndex = 100
        Me.Label_Head_GFX.Text = "_Profil"
        '
        'PictureBox_GFX
        '
        Me.PictureBox_GFX.BackColor = System.Drawing.Color.White
        Me.PictureBox_GFX.Location = New System.Drawing.Point(10, 30)
        Me.PictureBox_GFX.Name = "PictureBox_GFX"
        Me.PictureBox_GFX.Size = New System.Drawing.Size(242, 242)
        Me.PictureBox_GFX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_GFX.TabIndex = 101
        Me.PictureBox_GFX.TabStop = False
        '
        'Label_Profil_Bez
        '
        Me.Label_Profil_Bez.BackColor = System.Drawing.Color.Transparent
        Me.Label_Profil_Bez.ForeColor = System.Drawing.Color.Black
        Me.Label_Profil_Bez.Location = New System.Drawing.Point(10, 280)
        Me.Label_Profil_Bez.Name = "Label_Profil_Bez"
        Me.Label_Profil_Bez.Size = New System.Drawing.Size(242, 70)
        Me.Label_Profil_Bez.TabIndex = 102
        Me.Label_Profil_Bez.Text = ""
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Search)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 400)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(1130, 44)
        Me.Panel_Buttonbar.TabIndex = 33
        '
        'Button_Search
        '
        Me.Button_Search.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Search.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Search.ForeColor = System.Drawing.Color.Black
        Me.Button_Search.Image = My.Resources.Resources.calc_16
        Me.Button_Search.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Search.Location = New System.Drawing.Point(10, 9)
        Me.Button_Search.Name = "Button_Search"
        Me.Button_Search.Size = New System.Drawing.Size(116, 26)
        Me.Button_Search.TabIndex = 11
        Me.Button_Search.Text = "_Suchen"
        Me.Button_Search.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Search.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Search.UseVisualStyleBackColor = False
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cancel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Cancel.ForeColor = System.Drawing.Color.Black
        Me.Button_Cancel.Image = My.Resources.Resources.exit_16
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(1004, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 12
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Beenden"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'frm_sysalio_valuefinder
        '
        Me.AcceptButton = Me.Button_Search
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(1130, 444)
        Me.Controls.Add(Me.Panel_GFX)
        Me.Controls.Add(Me.Panel_Results)
        Me.Controls.Add(Me.Panel_Input)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_valuefinder"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_valuefinder"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Typ.ResumeLayout(False)
        Me.Panel_Dim1.ResumeLayout(False)
        Me.Panel_Dim1.PerformLayout()
        Me.Panel_Dim2.ResumeLayout(False)
        Me.Panel_Dim2.PerformLayout()
        Me.Panel_Dim3.ResumeLayout(False)
        Me.Panel_Dim3.PerformLayout()
        Me.Panel_DB.ResumeLayout(False)
        Me.Panel_Input.ResumeLayout(False)
        Me.Panel_Input.PerformLayout()
        CType(Me.DataGridView_Hits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Results.ResumeLayout(False)
        Me.Panel_Results.PerformLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_GFX.ResumeLayout(False)
        Me.Panel_GFX.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Input As System.Windows.Forms.Panel
    Friend WithEvents Label_Head_Input As System.Windows.Forms.Label
    Friend WithEvents Panel_Typ As System.Windows.Forms.Panel
    Friend WithEvents Label_Typ As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Typ As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Dim1 As System.Windows.Forms.Panel
    Friend WithEvents Label_Dim1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dim1 As System.Windows.Forms.TextBox
    Friend WithEvents ULabel_Dim1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Dim2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_Tol_Percent As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox_Dim2 As System.Windows.Forms.TextBox
    Friend WithEvents ULabel_Dim2 As System.Windows.Forms.Label
    Friend WithEvents Panel_Dim3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_Tol_Value As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox_Dim3 As System.Windows.Forms.TextBox
    Friend WithEvents ULabel_Dim3 As System.Windows.Forms.Label
    Friend WithEvents Label_Head_DB As System.Windows.Forms.Label
    Friend WithEvents Button_Expand As System.Windows.Forms.Button
    Friend WithEvents Panel_DB As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_Steel As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Stainless As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Alu As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Brass As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_User As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Results As System.Windows.Forms.Panel
    Friend WithEvents Label_Head_Results As System.Windows.Forms.Label
    Friend WithEvents DataGridView_Hits As System.Windows.Forms.DataGridView
    Friend WithEvents Label_Hits As System.Windows.Forms.Label
    Friend WithEvents Panel_GFX As System.Windows.Forms.Panel
    Friend WithEvents Label_Head_GFX As System.Windows.Forms.Label
    Friend WithEvents PictureBox_GFX As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Profil_Bez As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Search As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
