<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_tolerance_calc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_tolerance_calc))
        Me.Panel_TC_Input = New System.Windows.Forms.Panel()
        Me.Panel_Dim2 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim2 = New System.Windows.Forms.Label()
        Me.TextBox_Dim2 = New System.Windows.Forms.TextBox()
        Me.Label_Dim2 = New System.Windows.Forms.Label()
        Me.Panel_TolClass = New System.Windows.Forms.Panel()
        Me.Button_Combo_TolClass = New System.Windows.Forms.Button()
        Me.Label_Dim_TolClass = New System.Windows.Forms.Label()
        Me.ComboBox_TolClass = New System.Windows.Forms.ComboBox()
        Me.Label_TolClass = New System.Windows.Forms.Label()
        Me.Panel_Dim1 = New System.Windows.Forms.Panel()
        Me.ULabel_Dim1 = New System.Windows.Forms.Label()
        Me.TextBox_Dim1 = New System.Windows.Forms.TextBox()
        Me.Label_Dim1 = New System.Windows.Forms.Label()
        Me.Label_Head_Input = New System.Windows.Forms.Label()
        Me.Panel_TC_Results = New System.Windows.Forms.Panel()
        Me.Panel_Result4 = New System.Windows.Forms.Panel()
        Me.Label_Text_Result4 = New System.Windows.Forms.Label()
        Me.ULabel_Result4 = New System.Windows.Forms.Label()
        Me.Label_Result4 = New System.Windows.Forms.Label()
        Me.Panel_Result3 = New System.Windows.Forms.Panel()
        Me.Label_Text_Result3 = New System.Windows.Forms.Label()
        Me.ULabel_Result3 = New System.Windows.Forms.Label()
        Me.Label_Result3 = New System.Windows.Forms.Label()
        Me.Panel_Result2 = New System.Windows.Forms.Panel()
        Me.Label_Text_Result2 = New System.Windows.Forms.Label()
        Me.ULabel_Result2 = New System.Windows.Forms.Label()
        Me.Label_Result2 = New System.Windows.Forms.Label()
        Me.Panel_Result1 = New System.Windows.Forms.Panel()
        Me.Label_Text_Result1 = New System.Windows.Forms.Label()
        Me.ULabel_Result1 = New System.Windows.Forms.Label()
        Me.Label_Result1 = New System.Windows.Forms.Label()
        Me.Panel_TB = New System.Windows.Forms.Panel()
        Me.Panel_TB_SubEnd = New System.Windows.Forms.Panel()
        Me.Label_TB_SubEnd = New System.Windows.Forms.Label()
        Me.Label_Sub1 = New System.Windows.Forms.Label()
        Me.Button_Radii = New System.Windows.Forms.Button()
        Me.Button_Linear = New System.Windows.Forms.Button()
        Me.Button_Angular = New System.Windows.Forms.Button()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_TC_GFX = New System.Windows.Forms.Panel()
        Me.PictureBox_GFX = New System.Windows.Forms.PictureBox()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.lbl_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_TC_Input.SuspendLayout()
        Me.Panel_Dim2.SuspendLayout()
        Me.Panel_TolClass.SuspendLayout()
        Me.Panel_Dim1.SuspendLayout()
        Me.Panel_TC_Results.SuspendLayout()
        Me.Panel_Result4.SuspendLayout()
        Me.Panel_Result3.SuspendLayout()
        Me.Panel_Result2.SuspendLayout()
        Me.Panel_Result1.SuspendLayout()
        Me.Panel_TB.SuspendLayout()
        Me.Panel_TB_SubEnd.SuspendLayout()
        Me.Panel_TC_GFX.SuspendLayout()
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_TC_Input
        '
        Me.Panel_TC_Input.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_TC_Input.Controls.Add(Me.Panel_Dim2)
        Me.Panel_TC_Input.Controls.Add(Me.Panel_TolClass)
        Me.Panel_TC_Input.Controls.Add(Me.Panel_Dim1)
        Me.Panel_TC_Input.Controls.Add(Me.Label_Head_Input)
        Me.Panel_TC_Input.Location = New System.Drawing.Point(0, 120)
        Me.Panel_TC_Input.Name = "Panel_TC_Input"
        Me.Panel_TC_Input.Size = New System.Drawing.Size(534, 122)
        Me.Panel_TC_Input.TabIndex = 15
        '
        'Panel_Dim2
        '
        Me.Panel_Dim2.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Dim2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim2.Controls.Add(Me.ULabel_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.TextBox_Dim2)
        Me.Panel_Dim2.Controls.Add(Me.Label_Dim2)
        Me.Panel_Dim2.Location = New System.Drawing.Point(10, 90)
        Me.Panel_Dim2.Name = "Panel_Dim2"
        Me.Panel_Dim2.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Dim2.TabIndex = 101
        '
        'ULabel_Dim2
        '
        Me.ULabel_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim2.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim2.Location = New System.Drawing.Point(266, 2)
        Me.ULabel_Dim2.Name = "ULabel_Dim2"
        Me.ULabel_Dim2.Size = New System.Drawing.Size(36, 18)
        Me.ULabel_Dim2.TabIndex = 2
        Me.ULabel_Dim2.Text = "mm"
        Me.ULabel_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim2
        '
        Me.TextBox_Dim2.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim2.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim2.Location = New System.Drawing.Point(183, 2)
        Me.TextBox_Dim2.MaxLength = 255
        Me.TextBox_Dim2.Name = "TextBox_Dim2"
        Me.TextBox_Dim2.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_Dim2.TabIndex = 5
        Me.TextBox_Dim2.Text = "0"
        Me.TextBox_Dim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Dim2.WordWrap = False
        '
        'Label_Dim2
        '
        Me.Label_Dim2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Dim2.ForeColor = System.Drawing.Color.Black
        Me.Label_Dim2.Location = New System.Drawing.Point(5, 2)
        Me.Label_Dim2.Name = "Label_Dim2"
        Me.Label_Dim2.Size = New System.Drawing.Size(178, 18)
        Me.Label_Dim2.TabIndex = 0
        Me.Label_Dim2.Text = "_Kleinster Radius / kleinste Fase:"
        Me.Label_Dim2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_TolClass
        '
        Me.Panel_TolClass.BackColor = System.Drawing.Color.Transparent
        Me.Panel_TolClass.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_TolClass.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_TolClass.Controls.Add(Me.Button_Combo_TolClass)
        Me.Panel_TolClass.Controls.Add(Me.Label_Dim_TolClass)
        Me.Panel_TolClass.Controls.Add(Me.ComboBox_TolClass)
        Me.Panel_TolClass.Controls.Add(Me.Label_TolClass)
        Me.Panel_TolClass.Location = New System.Drawing.Point(10, 40)
        Me.Panel_TolClass.Name = "Panel_TolClass"
        Me.Panel_TolClass.Size = New System.Drawing.Size(305, 22)
        Me.Panel_TolClass.TabIndex = 100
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
        Me.Button_Combo_TolClass.Location = New System.Drawing.Point(285, 0)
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
        Me.Label_Dim_TolClass.Location = New System.Drawing.Point(182, 0)
        Me.Label_Dim_TolClass.Name = "Label_Dim_TolClass"
        Me.Label_Dim_TolClass.Size = New System.Drawing.Size(104, 22)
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
        Me.ComboBox_TolClass.Location = New System.Drawing.Point(184, 0)
        Me.ComboBox_TolClass.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.ComboBox_TolClass.Name = "ComboBox_TolClass"
        Me.ComboBox_TolClass.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_TolClass.TabIndex = 1
        '
        'Label_TolClass
        '
        Me.Label_TolClass.BackColor = System.Drawing.Color.Transparent
        Me.Label_TolClass.ForeColor = System.Drawing.Color.Black
        Me.Label_TolClass.Location = New System.Drawing.Point(5, 2)
        Me.Label_TolClass.Name = "Label_TolClass"
        Me.Label_TolClass.Size = New System.Drawing.Size(178, 18)
        Me.Label_TolClass.TabIndex = 0
        Me.Label_TolClass.Text = "_Toleranzklasse:"
        Me.Label_TolClass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Dim1
        '
        Me.Panel_Dim1.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Dim1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Dim1.Controls.Add(Me.ULabel_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.TextBox_Dim1)
        Me.Panel_Dim1.Controls.Add(Me.Label_Dim1)
        Me.Panel_Dim1.Location = New System.Drawing.Point(10, 65)
        Me.Panel_Dim1.Name = "Panel_Dim1"
        Me.Panel_Dim1.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Dim1.TabIndex = 99
        '
        'ULabel_Dim1
        '
        Me.ULabel_Dim1.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Dim1.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Dim1.Location = New System.Drawing.Point(266, 2)
        Me.ULabel_Dim1.Name = "ULabel_Dim1"
        Me.ULabel_Dim1.Size = New System.Drawing.Size(36, 18)
        Me.ULabel_Dim1.TabIndex = 2
        Me.ULabel_Dim1.Text = "mm"
        Me.ULabel_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Dim1
        '
        Me.TextBox_Dim1.BackColor = System.Drawing.Color.White
        Me.TextBox_Dim1.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Dim1.Location = New System.Drawing.Point(183, 2)
        Me.TextBox_Dim1.MaxLength = 255
        Me.TextBox_Dim1.Name = "TextBox_Dim1"
        Me.TextBox_Dim1.Size = New System.Drawing.Size(82, 20)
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
        Me.Label_Dim1.Size = New System.Drawing.Size(178, 18)
        Me.Label_Dim1.TabIndex = 0
        Me.Label_Dim1.Text = "_Kleinster Radius / kleinste Fase:"
        Me.Label_Dim1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Head_Input
        '
        Me.Label_Head_Input.AutoSize = True
        Me.Label_Head_Input.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head_Input.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Input.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Input.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Input.Name = "Label_Head_Input"
        Me.Label_Head_Input.Size = New System.Drawing.Size(401, 19)
        Me.Label_Head_Input.TabIndex = 98
        Me.Label_Head_Input.Text = "_Allgemeintoleranzen für Radien / Fasen (DIN ISO 2768-1)"
        '
        'Panel_TC_Results
        '
        Me.Panel_TC_Results.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_TC_Results.Controls.Add(Me.Panel_Result4)
        Me.Panel_TC_Results.Controls.Add(Me.Panel_Result3)
        Me.Panel_TC_Results.Controls.Add(Me.Panel_Result2)
        Me.Panel_TC_Results.Controls.Add(Me.Panel_Result1)
        Me.Panel_TC_Results.Location = New System.Drawing.Point(0, 242)
        Me.Panel_TC_Results.Name = "Panel_TC_Results"
        Me.Panel_TC_Results.Size = New System.Drawing.Size(325, 117)
        Me.Panel_TC_Results.TabIndex = 16
        '
        'Panel_Result4
        '
        Me.Panel_Result4.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Result4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Result4.Controls.Add(Me.Label_Text_Result4)
        Me.Panel_Result4.Controls.Add(Me.ULabel_Result4)
        Me.Panel_Result4.Controls.Add(Me.Label_Result4)
        Me.Panel_Result4.Location = New System.Drawing.Point(10, 85)
        Me.Panel_Result4.Name = "Panel_Result4"
        Me.Panel_Result4.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Result4.TabIndex = 102
        '
        'Label_Text_Result4
        '
        Me.Label_Text_Result4.BackColor = System.Drawing.Color.Transparent
        Me.Label_Text_Result4.ForeColor = System.Drawing.Color.Black
        Me.Label_Text_Result4.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Text_Result4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Text_Result4.Location = New System.Drawing.Point(182, 0)
        Me.Label_Text_Result4.Name = "Label_Text_Result4"
        Me.Label_Text_Result4.Size = New System.Drawing.Size(82, 22)
        Me.Label_Text_Result4.TabIndex = 54
        Me.Label_Text_Result4.Text = "0"
        Me.Label_Text_Result4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Result4
        '
        Me.ULabel_Result4.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Result4.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Result4.Location = New System.Drawing.Point(266, 2)
        Me.ULabel_Result4.Name = "ULabel_Result4"
        Me.ULabel_Result4.Size = New System.Drawing.Size(36, 18)
        Me.ULabel_Result4.TabIndex = 2
        Me.ULabel_Result4.Text = "mm"
        Me.ULabel_Result4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result4
        '
        Me.Label_Result4.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result4.ForeColor = System.Drawing.Color.Black
        Me.Label_Result4.Location = New System.Drawing.Point(5, 2)
        Me.Label_Result4.Name = "Label_Result4"
        Me.Label_Result4.Size = New System.Drawing.Size(178, 18)
        Me.Label_Result4.TabIndex = 0
        Me.Label_Result4.Text = "_Max. lotrechte Endabweichung:"
        Me.Label_Result4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Result3
        '
        Me.Panel_Result3.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Result3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Result3.Controls.Add(Me.Label_Text_Result3)
        Me.Panel_Result3.Controls.Add(Me.ULabel_Result3)
        Me.Panel_Result3.Controls.Add(Me.Label_Result3)
        Me.Panel_Result3.Location = New System.Drawing.Point(10, 60)
        Me.Panel_Result3.Name = "Panel_Result3"
        Me.Panel_Result3.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Result3.TabIndex = 101
        '
        'Label_Text_Result3
        '
        Me.Label_Text_Result3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Text_Result3.ForeColor = System.Drawing.Color.Black
        Me.Label_Text_Result3.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Text_Result3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Text_Result3.Location = New System.Drawing.Point(182, 0)
        Me.Label_Text_Result3.Name = "Label_Text_Result3"
        Me.Label_Text_Result3.Size = New System.Drawing.Size(82, 22)
        Me.Label_Text_Result3.TabIndex = 54
        Me.Label_Text_Result3.Text = "0"
        Me.Label_Text_Result3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Result3
        '
        Me.ULabel_Result3.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Result3.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Result3.Location = New System.Drawing.Point(266, 2)
        Me.ULabel_Result3.Name = "ULabel_Result3"
        Me.ULabel_Result3.Size = New System.Drawing.Size(36, 18)
        Me.ULabel_Result3.TabIndex = 2
        Me.ULabel_Result3.Text = "mm"
        Me.ULabel_Result3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result3
        '
        Me.Label_Result3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result3.ForeColor = System.Drawing.Color.Black
        Me.Label_Result3.Location = New System.Drawing.Point(5, 2)
        Me.Label_Result3.Name = "Label_Result3"
        Me.Label_Result3.Size = New System.Drawing.Size(178, 18)
        Me.Label_Result3.TabIndex = 0
        Me.Label_Result3.Text = "_Max. lotrechte Endabweichung:"
        Me.Label_Result3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Result2
        '
        Me.Panel_Result2.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Result2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Result2.Controls.Add(Me.Label_Text_Result2)
        Me.Panel_Result2.Controls.Add(Me.ULabel_Result2)
        Me.Panel_Result2.Controls.Add(Me.Label_Result2)
        Me.Panel_Result2.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Result2.Name = "Panel_Result2"
        Me.Panel_Result2.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Result2.TabIndex = 100
        '
        'Label_Text_Result2
        '
        Me.Label_Text_Result2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Text_Result2.ForeColor = System.Drawing.Color.Black
        Me.Label_Text_Result2.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Text_Result2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Text_Result2.Location = New System.Drawing.Point(182, 0)
        Me.Label_Text_Result2.Name = "Label_Text_Result2"
        Me.Label_Text_Result2.Size = New System.Drawing.Size(82, 22)
        Me.Label_Text_Result2.TabIndex = 54
        Me.Label_Text_Result2.Text = "0"
        Me.Label_Text_Result2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Result2
        '
        Me.ULabel_Result2.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Result2.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Result2.Location = New System.Drawing.Point(266, 2)
        Me.ULabel_Result2.Name = "ULabel_Result2"
        Me.ULabel_Result2.Size = New System.Drawing.Size(36, 18)
        Me.ULabel_Result2.TabIndex = 2
        Me.ULabel_Result2.Text = "mm"
        Me.ULabel_Result2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result2
        '
        Me.Label_Result2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result2.ForeColor = System.Drawing.Color.Black
        Me.Label_Result2.Location = New System.Drawing.Point(5, 2)
        Me.Label_Result2.Name = "Label_Result2"
        Me.Label_Result2.Size = New System.Drawing.Size(178, 18)
        Me.Label_Result2.TabIndex = 0
        Me.Label_Result2.Text = "_Max. lotrechte Endabweichung:"
        Me.Label_Result2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Result1
        '
        Me.Panel_Result1.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_Result1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Result1.Controls.Add(Me.Label_Text_Result1)
        Me.Panel_Result1.Controls.Add(Me.ULabel_Result1)
        Me.Panel_Result1.Controls.Add(Me.Label_Result1)
        Me.Panel_Result1.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Result1.Name = "Panel_Result1"
        Me.Panel_Result1.Size = New System.Drawing.Size(305, 22)
        Me.Panel_Result1.TabIndex = 99
        '
        'Label_Text_Result1
        '
        Me.Label_Text_Result1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Text_Result1.ForeColor = System.Drawing.Color.Black
        Me.Label_Text_Result1.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Text_Result1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Text_Result1.Location = New System.Drawing.Point(182, 0)
        Me.Label_Text_Result1.Name = "Label_Text_Result1"
        Me.Label_Text_Result1.Size = New System.Drawing.Size(82, 22)
        Me.Label_Text_Result1.TabIndex = 54
        Me.Label_Text_Result1.Text = "0"
        Me.Label_Text_Result1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ULabel_Result1
        '
        Me.ULabel_Result1.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_Result1.ForeColor = System.Drawing.Color.Black
        Me.ULabel_Result1.Location = New System.Drawing.Point(266, 2)
        Me.ULabel_Result1.Name = "ULabel_Result1"
        Me.ULabel_Result1.Size = New System.Drawing.Size(36, 18)
        Me.ULabel_Result1.TabIndex = 2
        Me.ULabel_Result1.Text = "mm"
        Me.ULabel_Result1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Result1
        '
        Me.Label_Result1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result1.ForeColor = System.Drawing.Color.Black
        Me.Label_Result1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Result1.Name = "Label_Result1"
        Me.Label_Result1.Size = New System.Drawing.Size(178, 18)
        Me.Label_Result1.TabIndex = 0
        Me.Label_Result1.Text = "_Max. lotrechte Endabweichung:"
        Me.Label_Result1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_TB
        '
        Me.Panel_TB.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Panel_TB.Controls.Add(Me.Panel_TB_SubEnd)
        Me.Panel_TB.Controls.Add(Me.Label_Sub1)
        Me.Panel_TB.Controls.Add(Me.Button_Radii)
        Me.Panel_TB.Controls.Add(Me.Button_Linear)
        Me.Panel_TB.Controls.Add(Me.Button_Angular)
        Me.Panel_TB.Location = New System.Drawing.Point(0, 39)
        Me.Panel_TB.Name = "Panel_TB"
        Me.Panel_TB.Size = New System.Drawing.Size(625, 80)
        Me.Panel_TB.TabIndex = 31
        '
        'Panel_TB_SubEnd
        '
        Me.Panel_TB_SubEnd.Controls.Add(Me.Label_TB_SubEnd)
        Me.Panel_TB_SubEnd.Location = New System.Drawing.Point(400, 0)
        Me.Panel_TB_SubEnd.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_TB_SubEnd.Name = "Panel_TB_SubEnd"
        Me.Panel_TB_SubEnd.Size = New System.Drawing.Size(24, 80)
        Me.Panel_TB_SubEnd.TabIndex = 38
        '
        'Label_TB_SubEnd
        '
        Me.Label_TB_SubEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_SubEnd.Location = New System.Drawing.Point(4, 4)
        Me.Label_TB_SubEnd.Name = "Label_TB_SubEnd"
        Me.Label_TB_SubEnd.Size = New System.Drawing.Size(1, 76)
        Me.Label_TB_SubEnd.TabIndex = 104
        '
        'Label_Sub1
        '
        Me.Label_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Label_Sub1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Sub1.Location = New System.Drawing.Point(4, 64)
        Me.Label_Sub1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_Sub1.Name = "Label_Sub1"
        Me.Label_Sub1.Size = New System.Drawing.Size(330, 16)
        Me.Label_Sub1.TabIndex = 37
        Me.Label_Sub1.Text = "_Auswahl"
        Me.Label_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Radii
        '
        Me.Button_Radii.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Button_Radii.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Radii.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button_Radii.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Radii.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Radii.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Radii.ForeColor = System.Drawing.Color.Black
        Me.Button_Radii.Image = My.Resources.Resources.tolcalc_rf_32
        Me.Button_Radii.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Radii.Location = New System.Drawing.Point(118, 6)
        Me.Button_Radii.Name = "Button_Radii"
        Me.Button_Radii.Size = New System.Drawing.Size(106, 56)
        Me.Button_Radii.TabIndex = 36
        Me.Button_Radii.TabStop = False
        Me.Button_Radii.Text = "_Radien / Fasen"
        Me.Button_Radii.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Radii.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Radii.UseVisualStyleBackColor = False
        '
        'Button_Linear
        '
        Me.Button_Linear.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Button_Linear.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Linear.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button_Linear.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Linear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Linear.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Linear.ForeColor = System.Drawing.Color.Black
        Me.Button_Linear.Image = My.Resources.Resources.tolcalc_l_32
        Me.Button_Linear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Linear.Location = New System.Drawing.Point(8, 6)
        Me.Button_Linear.Name = "Button_Linear"
        Me.Button_Linear.Size = New System.Drawing.Size(106, 56)
        Me.Button_Linear.TabIndex = 35
        Me.Button_Linear.TabStop = False
        Me.Button_Linear.Text = "_Längenmaße"
        Me.Button_Linear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Linear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Linear.UseVisualStyleBackColor = False
        '
        'Button_Angular
        '
        Me.Button_Angular.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.Button_Angular.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Angular.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button_Angular.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Angular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Angular.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Angular.ForeColor = System.Drawing.Color.Black
        Me.Button_Angular.Image = My.Resources.Resources.tolcalc_a_32
        Me.Button_Angular.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Angular.Location = New System.Drawing.Point(228, 6)
        Me.Button_Angular.Name = "Button_Angular"
        Me.Button_Angular.Size = New System.Drawing.Size(106, 56)
        Me.Button_Angular.TabIndex = 34
        Me.Button_Angular.TabStop = False
        Me.Button_Angular.Text = "_Winkelmaße"
        Me.Button_Angular.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Angular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Angular.UseVisualStyleBackColor = False
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(479, 435)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 65
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_TC_GFX
        '
        Me.Panel_TC_GFX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_TC_GFX.Controls.Add(Me.PictureBox_GFX)
        Me.Panel_TC_GFX.Location = New System.Drawing.Point(324, 149)
        Me.Panel_TC_GFX.Name = "Panel_TC_GFX"
        Me.Panel_TC_GFX.Size = New System.Drawing.Size(210, 210)
        Me.Panel_TC_GFX.TabIndex = 66
        '
        'PictureBox_GFX
        '
        Me.PictureBox_GFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PictureBox_GFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_GFX.Location = New System.Drawing.Point(10, 11)
        Me.PictureBox_GFX.Name = "PictureBox_GFX"
        Me.PictureBox_GFX.Padding = New System.Windows.Forms.Padding(1)
        Me.PictureBox_GFX.Size = New System.Drawing.Size(190, 190)
        Me.PictureBox_GFX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_GFX.TabIndex = 41
        Me.PictureBox_GFX.TabStop = False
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
        Me.Button_Calc.Location = New System.Drawing.Point(79, 9)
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
        Me.Button_Cancel.Location = New System.Drawing.Point(199, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 6
        Me.Button_Cancel.Text = "_Beenden"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Calc)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 386)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(625, 43)
        Me.Panel_Buttonbar.TabIndex = 32
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.lbl_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(627, 38)
        Me.Panel_Head.TabIndex = 14
        '
        'lbl_Head
        '
        Me.lbl_Head.AutoSize = True
        Me.lbl_Head.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.lbl_Head.Location = New System.Drawing.Point(48, 11)
        Me.lbl_Head.Name = "lbl_Head"
        Me.lbl_Head.Size = New System.Drawing.Size(123, 23)
        Me.lbl_Head.TabIndex = 1
        Me.lbl_Head.Text = "_ToleranceCalc"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.tolcalc_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'frm_sysalio_tolerance_calc
        '
        Me.AcceptButton = Me.Button_Calc
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(561, 473)
        Me.Controls.Add(Me.Panel_TC_GFX)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_TB)
        Me.Controls.Add(Me.Panel_TC_Results)
        Me.Controls.Add(Me.Panel_TC_Input)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_tolerance_calc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_tolerance_calc"
        Me.Panel_TC_Input.ResumeLayout(False)
        Me.Panel_TC_Input.PerformLayout()
        Me.Panel_Dim2.ResumeLayout(False)
        Me.Panel_Dim2.PerformLayout()
        Me.Panel_TolClass.ResumeLayout(False)
        Me.Panel_Dim1.ResumeLayout(False)
        Me.Panel_Dim1.PerformLayout()
        Me.Panel_TC_Results.ResumeLayout(False)
        Me.Panel_Result4.ResumeLayout(False)
        Me.Panel_Result3.ResumeLayout(False)
        Me.Panel_Result2.ResumeLayout(False)
        Me.Panel_Result1.ResumeLayout(False)
        Me.Panel_TB.ResumeLayout(False)
        Me.Panel_TB_SubEnd.ResumeLayout(False)
        Me.Panel_TC_GFX.ResumeLayout(False)
        CType(Me.PictureBox_GFX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel 'Kopfzeile
    Friend WithEvents lbl_Head As System.Windows.Forms.Label 'Überschrift
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel 'Icon für Kopfzeile
    Friend WithEvents Panel_TC_Input As System.Windows.Forms.Panel 'Eingabe
    Friend WithEvents Panel_TC_Results As System.Windows.Forms.Panel
    Friend WithEvents Panel_TB As System.Windows.Forms.Panel 'Toolbar
    Friend WithEvents Label_Sub1 As System.Windows.Forms.Label
    Friend WithEvents Button_Radii As System.Windows.Forms.Button
    Friend WithEvents Button_Linear As System.Windows.Forms.Button
    Friend WithEvents Button_Angular As System.Windows.Forms.Button
    Friend WithEvents Label_Head_Input As System.Windows.Forms.Label
    Friend WithEvents Panel_Dim1 As System.Windows.Forms.Panel
    Friend WithEvents ULabel_Dim1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dim1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dim1 As System.Windows.Forms.Label
    Friend WithEvents Panel_TolClass As System.Windows.Forms.Panel
    Friend WithEvents ComboBox_TolClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label_TolClass As System.Windows.Forms.Label
    Friend WithEvents Panel_Dim2 As System.Windows.Forms.Panel
    Friend WithEvents ULabel_Dim2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Dim2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Dim2 As System.Windows.Forms.Label
    Friend WithEvents Panel_Result4 As System.Windows.Forms.Panel
    Friend WithEvents Label_Text_Result4 As System.Windows.Forms.Label
    Friend WithEvents ULabel_Result4 As System.Windows.Forms.Label
    Friend WithEvents Label_Result4 As System.Windows.Forms.Label
    Friend WithEvents Panel_Result3 As System.Windows.Forms.Panel
    Friend WithEvents Label_Text_Result3 As System.Windows.Forms.Label
    Friend WithEvents ULabel_Result3 As System.Windows.Forms.Label
    Friend WithEvents Label_Result3 As System.Windows.Forms.Label
    Friend WithEvents Panel_Result2 As System.Windows.Forms.Panel
    Friend WithEvents Label_Text_Result2 As System.Windows.Forms.Label
    Friend WithEvents ULabel_Result2 As System.Windows.Forms.Label
    Friend WithEvents Label_Result2 As System.Windows.Forms.Label
    Friend WithEvents Panel_Result1 As System.Windows.Forms.Panel
    Friend WithEvents Label_Text_Result1 As System.Windows.Forms.Label
    Friend WithEvents ULabel_Result1 As System.Windows.Forms.Label
    Friend WithEvents Label_Result1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Calc As System.Windows.Forms.Button 'OK
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button 'Abbrechen
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Label_Dim_TolClass As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel_TC_GFX As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_GFX As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_TB_SubEnd As System.Windows.Forms.Panel
    Friend WithEvents Button_Combo_TolClass As System.Windows.Forms.Button
    Friend WithEvents Label_TB_SubEnd As System.Windows.Forms.Label
End Class
