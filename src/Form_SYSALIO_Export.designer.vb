<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SYSALIO_Export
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_Export))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Export = New System.Windows.Forms.Panel()
        Me.Label_ExportInfo_3 = New System.Windows.Forms.Label()
        Me.Label_ExportInfo_2 = New System.Windows.Forms.Label()
        Me.Label_ExportInfo_1 = New System.Windows.Forms.Label()
        Me.Panel_VG = New System.Windows.Forms.Panel()
        Me.CheckBox_VG_Unit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_VG = New System.Windows.Forms.CheckBox()
        Me.Panel_VE = New System.Windows.Forms.Panel()
        Me.CheckBox_VE_Unit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_VE = New System.Windows.Forms.CheckBox()
        Me.Panel_AoG = New System.Windows.Forms.Panel()
        Me.CheckBox_AoG_Unit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AoG = New System.Windows.Forms.CheckBox()
        Me.Panel_AoE = New System.Windows.Forms.Panel()
        Me.CheckBox_AoE_Unit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AoE = New System.Windows.Forms.CheckBox()
        Me.Panel_mG = New System.Windows.Forms.Panel()
        Me.CheckBox_mG_Unit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_mG = New System.Windows.Forms.CheckBox()
        Me.Panel_mE = New System.Windows.Forms.Panel()
        Me.CheckBox_mE_Unit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_mE = New System.Windows.Forms.CheckBox()
        Me.Label_Execute_Export = New System.Windows.Forms.Label()
        Me.Label_Div3 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.CheckBoxU23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.CheckBoxU24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Panel_mG_HG = New System.Windows.Forms.Panel()
        Me.CheckBox_mG_HG_Unit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_mG_HG = New System.Windows.Forms.CheckBox()
        Me.Label_Export_Text = New System.Windows.Forms.Label()
        Me.Label_Export_CSV = New System.Windows.Forms.Label()
        Me.Button_Export_Text = New System.Windows.Forms.Button()
        Me.Button_Export_CSV = New System.Windows.Forms.Button()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Label_Export_Settings = New System.Windows.Forms.Label()
        Me.Panel_mE_HG = New System.Windows.Forms.Panel()
        Me.CheckBox_mE_HG_Unit = New System.Windows.Forms.CheckBox()
        Me.CheckBox_mE_HG = New System.Windows.Forms.CheckBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.CheckBoxU11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.CheckBoxU10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CheckBoxU8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CheckBoxU7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Export.SuspendLayout()
        Me.Panel_VG.SuspendLayout()
        Me.Panel_VE.SuspendLayout()
        Me.Panel_AoG.SuspendLayout()
        Me.Panel_AoE.SuspendLayout()
        Me.Panel_mG.SuspendLayout()
        Me.Panel_mE.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel_mG_HG.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel_mE_HG.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(1046, 38)
        Me.Panel_Head.TabIndex = 25
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(60, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(189, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_STÜCKLISTEN-EXPORT"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.export_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Export
        '
        Me.Panel_Export.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Export.Controls.Add(Me.Label_ExportInfo_3)
        Me.Panel_Export.Controls.Add(Me.Label_ExportInfo_2)
        Me.Panel_Export.Controls.Add(Me.Label_ExportInfo_1)
        Me.Panel_Export.Controls.Add(Me.Panel_VG)
        Me.Panel_Export.Controls.Add(Me.Panel_VE)
        Me.Panel_Export.Controls.Add(Me.Panel_AoG)
        Me.Panel_Export.Controls.Add(Me.Panel_AoE)
        Me.Panel_Export.Controls.Add(Me.Panel_mG)
        Me.Panel_Export.Controls.Add(Me.Panel_mE)
        Me.Panel_Export.Controls.Add(Me.Label_Execute_Export)
        Me.Panel_Export.Controls.Add(Me.Label_Div3)
        Me.Panel_Export.Controls.Add(Me.Panel22)
        Me.Panel_Export.Controls.Add(Me.Panel23)
        Me.Panel_Export.Controls.Add(Me.Panel24)
        Me.Panel_Export.Controls.Add(Me.Panel_mG_HG)
        Me.Panel_Export.Controls.Add(Me.Label_Export_Text)
        Me.Panel_Export.Controls.Add(Me.Label_Export_CSV)
        Me.Panel_Export.Controls.Add(Me.Button_Export_Text)
        Me.Panel_Export.Controls.Add(Me.Button_Export_CSV)
        Me.Panel_Export.Controls.Add(Me.Panel15)
        Me.Panel_Export.Controls.Add(Me.Panel14)
        Me.Panel_Export.Controls.Add(Me.Panel13)
        Me.Panel_Export.Controls.Add(Me.Label_Export_Settings)
        Me.Panel_Export.Controls.Add(Me.Panel_mE_HG)
        Me.Panel_Export.Controls.Add(Me.Panel11)
        Me.Panel_Export.Controls.Add(Me.Panel10)
        Me.Panel_Export.Controls.Add(Me.Panel9)
        Me.Panel_Export.Controls.Add(Me.Panel8)
        Me.Panel_Export.Controls.Add(Me.Panel7)
        Me.Panel_Export.Controls.Add(Me.Panel6)
        Me.Panel_Export.Controls.Add(Me.Panel5)
        Me.Panel_Export.Controls.Add(Me.Panel4)
        Me.Panel_Export.Controls.Add(Me.Panel3)
        Me.Panel_Export.Controls.Add(Me.Panel2)
        Me.Panel_Export.Controls.Add(Me.Panel1)
        Me.Panel_Export.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Export.Name = "Panel_Export"
        Me.Panel_Export.Size = New System.Drawing.Size(955, 516)
        Me.Panel_Export.TabIndex = 28
        '
        'Label_ExportInfo_3
        '
        Me.Label_ExportInfo_3.AutoSize = True
        Me.Label_ExportInfo_3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ExportInfo_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_ExportInfo_3.Location = New System.Drawing.Point(10, 425)
        Me.Label_ExportInfo_3.Name = "Label_ExportInfo_3"
        Me.Label_ExportInfo_3.Size = New System.Drawing.Size(513, 18)
        Me.Label_ExportInfo_3.TabIndex = 117
        Me.Label_ExportInfo_3.Text = "_Wählen SIe aus, in welchem Datenformat Sie die Stückliste exportieren möchten"
        '
        'Label_ExportInfo_2
        '
        Me.Label_ExportInfo_2.AutoSize = True
        Me.Label_ExportInfo_2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ExportInfo_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_ExportInfo_2.Location = New System.Drawing.Point(10, 152)
        Me.Label_ExportInfo_2.Name = "Label_ExportInfo_2"
        Me.Label_ExportInfo_2.Size = New System.Drawing.Size(312, 18)
        Me.Label_ExportInfo_2.TabIndex = 116
        Me.Label_ExportInfo_2.Text = "_Auswahl der zu exportierenden Tabellenspalten"
        '
        'Label_ExportInfo_1
        '
        Me.Label_ExportInfo_1.AutoSize = True
        Me.Label_ExportInfo_1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ExportInfo_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_ExportInfo_1.Location = New System.Drawing.Point(10, 40)
        Me.Label_ExportInfo_1.Name = "Label_ExportInfo_1"
        Me.Label_ExportInfo_1.Size = New System.Drawing.Size(351, 18)
        Me.Label_ExportInfo_1.TabIndex = 115
        Me.Label_ExportInfo_1.Text = "_Legen Sie fest, welche Daten exportiert werden sollen"
        '
        'Panel_VG
        '
        Me.Panel_VG.BackColor = System.Drawing.Color.Transparent
        Me.Panel_VG.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_VG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_VG.Controls.Add(Me.CheckBox_VG_Unit)
        Me.Panel_VG.Controls.Add(Me.CheckBox_VG)
        Me.Panel_VG.Location = New System.Drawing.Point(640, 302)
        Me.Panel_VG.Name = "Panel_VG"
        Me.Panel_VG.Size = New System.Drawing.Size(305, 22)
        Me.Panel_VG.TabIndex = 114
        '
        'CheckBox_VG_Unit
        '
        Me.CheckBox_VG_Unit.AutoSize = True
        Me.CheckBox_VG_Unit.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_VG_Unit.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_VG_Unit.Location = New System.Drawing.Point(230, 3)
        Me.CheckBox_VG_Unit.Name = "CheckBox_VG_Unit"
        Me.CheckBox_VG_Unit.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_VG_Unit.TabIndex = 4
        Me.CheckBox_VG_Unit.Text = "_[Einheit]"
        Me.CheckBox_VG_Unit.UseVisualStyleBackColor = False
        '
        'CheckBox_VG
        '
        Me.CheckBox_VG.AutoSize = True
        Me.CheckBox_VG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_VG.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_VG.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_VG.Name = "CheckBox_VG"
        Me.CheckBox_VG.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox_VG.TabIndex = 1
        Me.CheckBox_VG.Text = "_VG"
        Me.CheckBox_VG.UseVisualStyleBackColor = False
        '
        'Panel_VE
        '
        Me.Panel_VE.BackColor = System.Drawing.Color.Transparent
        Me.Panel_VE.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_VE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_VE.Controls.Add(Me.CheckBox_VE_Unit)
        Me.Panel_VE.Controls.Add(Me.CheckBox_VE)
        Me.Panel_VE.Location = New System.Drawing.Point(640, 277)
        Me.Panel_VE.Name = "Panel_VE"
        Me.Panel_VE.Size = New System.Drawing.Size(305, 22)
        Me.Panel_VE.TabIndex = 113
        '
        'CheckBox_VE_Unit
        '
        Me.CheckBox_VE_Unit.AutoSize = True
        Me.CheckBox_VE_Unit.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_VE_Unit.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_VE_Unit.Location = New System.Drawing.Point(230, 3)
        Me.CheckBox_VE_Unit.Name = "CheckBox_VE_Unit"
        Me.CheckBox_VE_Unit.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_VE_Unit.TabIndex = 4
        Me.CheckBox_VE_Unit.Text = "_[Einheit]"
        Me.CheckBox_VE_Unit.UseVisualStyleBackColor = False
        '
        'CheckBox_VE
        '
        Me.CheckBox_VE.AutoSize = True
        Me.CheckBox_VE.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_VE.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_VE.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_VE.Name = "CheckBox_VE"
        Me.CheckBox_VE.Size = New System.Drawing.Size(46, 17)
        Me.CheckBox_VE.TabIndex = 1
        Me.CheckBox_VE.Text = "_VE"
        Me.CheckBox_VE.UseVisualStyleBackColor = False
        '
        'Panel_AoG
        '
        Me.Panel_AoG.BackColor = System.Drawing.Color.Transparent
        Me.Panel_AoG.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_AoG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_AoG.Controls.Add(Me.CheckBox_AoG_Unit)
        Me.Panel_AoG.Controls.Add(Me.CheckBox_AoG)
        Me.Panel_AoG.Location = New System.Drawing.Point(640, 252)
        Me.Panel_AoG.Name = "Panel_AoG"
        Me.Panel_AoG.Size = New System.Drawing.Size(305, 22)
        Me.Panel_AoG.TabIndex = 112
        '
        'CheckBox_AoG_Unit
        '
        Me.CheckBox_AoG_Unit.AutoSize = True
        Me.CheckBox_AoG_Unit.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_AoG_Unit.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_AoG_Unit.Location = New System.Drawing.Point(230, 3)
        Me.CheckBox_AoG_Unit.Name = "CheckBox_AoG_Unit"
        Me.CheckBox_AoG_Unit.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_AoG_Unit.TabIndex = 4
        Me.CheckBox_AoG_Unit.Text = "_[Einheit]"
        Me.CheckBox_AoG_Unit.UseVisualStyleBackColor = False
        '
        'CheckBox_AoG
        '
        Me.CheckBox_AoG.AutoSize = True
        Me.CheckBox_AoG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_AoG.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_AoG.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_AoG.Name = "CheckBox_AoG"
        Me.CheckBox_AoG.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox_AoG.TabIndex = 1
        Me.CheckBox_AoG.Text = "_AoG"
        Me.CheckBox_AoG.UseVisualStyleBackColor = False
        '
        'Panel_AoE
        '
        Me.Panel_AoE.BackColor = System.Drawing.Color.Transparent
        Me.Panel_AoE.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_AoE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_AoE.Controls.Add(Me.CheckBox_AoE_Unit)
        Me.Panel_AoE.Controls.Add(Me.CheckBox_AoE)
        Me.Panel_AoE.Location = New System.Drawing.Point(640, 227)
        Me.Panel_AoE.Name = "Panel_AoE"
        Me.Panel_AoE.Size = New System.Drawing.Size(305, 22)
        Me.Panel_AoE.TabIndex = 111
        '
        'CheckBox_AoE_Unit
        '
        Me.CheckBox_AoE_Unit.AutoSize = True
        Me.CheckBox_AoE_Unit.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_AoE_Unit.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_AoE_Unit.Location = New System.Drawing.Point(230, 3)
        Me.CheckBox_AoE_Unit.Name = "CheckBox_AoE_Unit"
        Me.CheckBox_AoE_Unit.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_AoE_Unit.TabIndex = 4
        Me.CheckBox_AoE_Unit.Text = "_[Einheit]"
        Me.CheckBox_AoE_Unit.UseVisualStyleBackColor = False
        '
        'CheckBox_AoE
        '
        Me.CheckBox_AoE.AutoSize = True
        Me.CheckBox_AoE.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_AoE.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_AoE.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_AoE.Name = "CheckBox_AoE"
        Me.CheckBox_AoE.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox_AoE.TabIndex = 1
        Me.CheckBox_AoE.Text = "_AoE"
        Me.CheckBox_AoE.UseVisualStyleBackColor = False
        '
        'Panel_mG
        '
        Me.Panel_mG.BackColor = System.Drawing.Color.Transparent
        Me.Panel_mG.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_mG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_mG.Controls.Add(Me.CheckBox_mG_Unit)
        Me.Panel_mG.Controls.Add(Me.CheckBox_mG)
        Me.Panel_mG.Location = New System.Drawing.Point(325, 277)
        Me.Panel_mG.Name = "Panel_mG"
        Me.Panel_mG.Size = New System.Drawing.Size(305, 22)
        Me.Panel_mG.TabIndex = 110
        '
        'CheckBox_mG_Unit
        '
        Me.CheckBox_mG_Unit.AutoSize = True
        Me.CheckBox_mG_Unit.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_mG_Unit.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_mG_Unit.Location = New System.Drawing.Point(230, 3)
        Me.CheckBox_mG_Unit.Name = "CheckBox_mG_Unit"
        Me.CheckBox_mG_Unit.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_mG_Unit.TabIndex = 4
        Me.CheckBox_mG_Unit.Text = "_[Einheit]"
        Me.CheckBox_mG_Unit.UseVisualStyleBackColor = False
        '
        'CheckBox_mG
        '
        Me.CheckBox_mG.AutoSize = True
        Me.CheckBox_mG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_mG.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_mG.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_mG.Name = "CheckBox_mG"
        Me.CheckBox_mG.Size = New System.Drawing.Size(48, 17)
        Me.CheckBox_mG.TabIndex = 1
        Me.CheckBox_mG.Text = "_mG"
        Me.CheckBox_mG.UseVisualStyleBackColor = False
        '
        'Panel_mE
        '
        Me.Panel_mE.BackColor = System.Drawing.Color.Transparent
        Me.Panel_mE.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_mE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_mE.Controls.Add(Me.CheckBox_mE_Unit)
        Me.Panel_mE.Controls.Add(Me.CheckBox_mE)
        Me.Panel_mE.Location = New System.Drawing.Point(325, 252)
        Me.Panel_mE.Name = "Panel_mE"
        Me.Panel_mE.Size = New System.Drawing.Size(305, 22)
        Me.Panel_mE.TabIndex = 109
        '
        'CheckBox_mE_Unit
        '
        Me.CheckBox_mE_Unit.AutoSize = True
        Me.CheckBox_mE_Unit.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_mE_Unit.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_mE_Unit.Location = New System.Drawing.Point(230, 3)
        Me.CheckBox_mE_Unit.Name = "CheckBox_mE_Unit"
        Me.CheckBox_mE_Unit.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_mE_Unit.TabIndex = 4
        Me.CheckBox_mE_Unit.Text = "_[Einheit]"
        Me.CheckBox_mE_Unit.UseVisualStyleBackColor = False
        '
        'CheckBox_mE
        '
        Me.CheckBox_mE.AutoSize = True
        Me.CheckBox_mE.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_mE.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_mE.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_mE.Name = "CheckBox_mE"
        Me.CheckBox_mE.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox_mE.TabIndex = 1
        Me.CheckBox_mE.Text = "_mE"
        Me.CheckBox_mE.UseVisualStyleBackColor = False
        '
        'Label_Execute_Export
        '
        Me.Label_Execute_Export.AutoSize = True
        Me.Label_Execute_Export.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Execute_Export.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Execute_Export.Location = New System.Drawing.Point(10, 395)
        Me.Label_Execute_Export.Name = "Label_Execute_Export"
        Me.Label_Execute_Export.Size = New System.Drawing.Size(141, 19)
        Me.Label_Execute_Export.TabIndex = 108
        Me.Label_Execute_Export.Text = "_Daten exportieren"
        '
        'Label_Div3
        '
        Me.Label_Div3.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div3.Location = New System.Drawing.Point(0, 384)
        Me.Label_Div3.Name = "Label_Div3"
        Me.Label_Div3.Size = New System.Drawing.Size(955, 1)
        Me.Label_Div3.TabIndex = 107
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel22.Controls.Add(Me.CheckBox22)
        Me.Panel22.Location = New System.Drawing.Point(640, 327)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(305, 22)
        Me.Panel22.TabIndex = 40
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox22.ForeColor = System.Drawing.Color.Black
        Me.CheckBox22.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox22.TabIndex = 1
        Me.CheckBox22.Text = "_Bemerkungen"
        Me.CheckBox22.UseVisualStyleBackColor = False
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Transparent
        Me.Panel23.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel23.Controls.Add(Me.CheckBoxU23)
        Me.Panel23.Controls.Add(Me.CheckBox23)
        Me.Panel23.Location = New System.Drawing.Point(640, 202)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(305, 22)
        Me.Panel23.TabIndex = 39
        '
        'CheckBoxU23
        '
        Me.CheckBoxU23.AutoSize = True
        Me.CheckBoxU23.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU23.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU23.Location = New System.Drawing.Point(230, 3)
        Me.CheckBoxU23.Name = "CheckBoxU23"
        Me.CheckBoxU23.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU23.TabIndex = 4
        Me.CheckBoxU23.Text = "_[Einheit]"
        Me.CheckBoxU23.UseVisualStyleBackColor = False
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox23.ForeColor = System.Drawing.Color.Black
        Me.CheckBox23.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox23.TabIndex = 1
        Me.CheckBox23.Text = "_GP"
        Me.CheckBox23.UseVisualStyleBackColor = False
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.Transparent
        Me.Panel24.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel24.Controls.Add(Me.CheckBoxU24)
        Me.Panel24.Controls.Add(Me.CheckBox24)
        Me.Panel24.Location = New System.Drawing.Point(640, 177)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(305, 22)
        Me.Panel24.TabIndex = 38
        '
        'CheckBoxU24
        '
        Me.CheckBoxU24.AutoSize = True
        Me.CheckBoxU24.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU24.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU24.Location = New System.Drawing.Point(230, 3)
        Me.CheckBoxU24.Name = "CheckBoxU24"
        Me.CheckBoxU24.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU24.TabIndex = 4
        Me.CheckBoxU24.Text = "_[Einheit]"
        Me.CheckBoxU24.UseVisualStyleBackColor = False
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox24.ForeColor = System.Drawing.Color.Black
        Me.CheckBox24.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(46, 17)
        Me.CheckBox24.TabIndex = 1
        Me.CheckBox24.Text = "_EP"
        Me.CheckBox24.UseVisualStyleBackColor = False
        '
        'Panel_mG_HG
        '
        Me.Panel_mG_HG.BackColor = System.Drawing.Color.Transparent
        Me.Panel_mG_HG.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_mG_HG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_mG_HG.Controls.Add(Me.CheckBox_mG_HG_Unit)
        Me.Panel_mG_HG.Controls.Add(Me.CheckBox_mG_HG)
        Me.Panel_mG_HG.Location = New System.Drawing.Point(325, 327)
        Me.Panel_mG_HG.Name = "Panel_mG_HG"
        Me.Panel_mG_HG.Size = New System.Drawing.Size(305, 22)
        Me.Panel_mG_HG.TabIndex = 37
        '
        'CheckBox_mG_HG_Unit
        '
        Me.CheckBox_mG_HG_Unit.AutoSize = True
        Me.CheckBox_mG_HG_Unit.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_mG_HG_Unit.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_mG_HG_Unit.Location = New System.Drawing.Point(230, 3)
        Me.CheckBox_mG_HG_Unit.Name = "CheckBox_mG_HG_Unit"
        Me.CheckBox_mG_HG_Unit.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_mG_HG_Unit.TabIndex = 4
        Me.CheckBox_mG_HG_Unit.Text = "_[Einheit]"
        Me.CheckBox_mG_HG_Unit.UseVisualStyleBackColor = False
        '
        'CheckBox_mG_HG
        '
        Me.CheckBox_mG_HG.AutoSize = True
        Me.CheckBox_mG_HG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_mG_HG.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_mG_HG.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_mG_HG.Name = "CheckBox_mG_HG"
        Me.CheckBox_mG_HG.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox_mG_HG.TabIndex = 1
        Me.CheckBox_mG_HG.Text = "_mG - H"
        Me.CheckBox_mG_HG.UseVisualStyleBackColor = False
        '
        'Label_Export_Text
        '
        Me.Label_Export_Text.AutoSize = True
        Me.Label_Export_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Export_Text.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Export_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Export_Text.Location = New System.Drawing.Point(477, 455)
        Me.Label_Export_Text.Name = "Label_Export_Text"
        Me.Label_Export_Text.Size = New System.Drawing.Size(211, 18)
        Me.Label_Export_Text.TabIndex = 36
        Me.Label_Export_Text.Text = "_Textformat (Tabstopp-getrennt)"
        Me.Label_Export_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Export_CSV
        '
        Me.Label_Export_CSV.AutoSize = True
        Me.Label_Export_CSV.BackColor = System.Drawing.Color.Transparent
        Me.Label_Export_CSV.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Export_CSV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Export_CSV.Location = New System.Drawing.Point(10, 455)
        Me.Label_Export_CSV.Name = "Label_Export_CSV"
        Me.Label_Export_CSV.Size = New System.Drawing.Size(297, 18)
        Me.Label_Export_CSV.TabIndex = 35
        Me.Label_Export_CSV.Text = "_CSV-Dokument mit Trennzeichen (Semikolon)"
        Me.Label_Export_CSV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_Export_Text
        '
        Me.Button_Export_Text.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Export_Text.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_Export_Text.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Export_Text.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Export_Text.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Export_Text.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Export_Text.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Export_Text.ForeColor = System.Drawing.Color.Black
        Me.Button_Export_Text.Image = My.Resources.Resources.notepad_16
        Me.Button_Export_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Export_Text.Location = New System.Drawing.Point(477, 480)
        Me.Button_Export_Text.Name = "Button_Export_Text"
        Me.Button_Export_Text.Size = New System.Drawing.Size(200, 26)
        Me.Button_Export_Text.TabIndex = 27
        Me.Button_Export_Text.TabStop = False
        Me.Button_Export_Text.Text = "_Text-Dokument speichern"
        Me.Button_Export_Text.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Export_Text.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Export_Text.UseVisualStyleBackColor = False
        '
        'Button_Export_CSV
        '
        Me.Button_Export_CSV.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Export_CSV.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Export_CSV.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Export_CSV.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Export_CSV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Export_CSV.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Export_CSV.ForeColor = System.Drawing.Color.Black
        Me.Button_Export_CSV.Image = My.Resources.Resources.csv_16
        Me.Button_Export_CSV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Export_CSV.Location = New System.Drawing.Point(10, 480)
        Me.Button_Export_CSV.Name = "Button_Export_CSV"
        Me.Button_Export_CSV.Size = New System.Drawing.Size(200, 26)
        Me.Button_Export_CSV.TabIndex = 26
        Me.Button_Export_CSV.TabStop = False
        Me.Button_Export_CSV.Text = "_CSV-Dokument speichern"
        Me.Button_Export_CSV.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Export_CSV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Export_CSV.UseVisualStyleBackColor = False
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel15.Controls.Add(Me.CheckBox15)
        Me.Panel15.Location = New System.Drawing.Point(10, 115)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(305, 22)
        Me.Panel15.TabIndex = 25
        '
        'CheckBox15
        '
        Me.CheckBox15.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox15.ForeColor = System.Drawing.Color.Black
        Me.CheckBox15.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(295, 19)
        Me.CheckBox15.TabIndex = 1
        Me.CheckBox15.Text = "_Spaltenköpfe"
        Me.CheckBox15.UseVisualStyleBackColor = False
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Transparent
        Me.Panel14.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel14.Controls.Add(Me.CheckBox14)
        Me.Panel14.Location = New System.Drawing.Point(10, 90)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(305, 22)
        Me.Panel14.TabIndex = 23
        '
        'CheckBox14
        '
        Me.CheckBox14.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox14.ForeColor = System.Drawing.Color.Black
        Me.CheckBox14.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(295, 19)
        Me.CheckBox14.TabIndex = 1
        Me.CheckBox14.Text = "_Stückliste (inkl. Dateipfad)"
        Me.CheckBox14.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel13.Controls.Add(Me.CheckBox13)
        Me.Panel13.Location = New System.Drawing.Point(10, 65)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(305, 22)
        Me.Panel13.TabIndex = 22
        '
        'CheckBox13
        '
        Me.CheckBox13.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox13.ForeColor = System.Drawing.Color.Black
        Me.CheckBox13.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(295, 19)
        Me.CheckBox13.TabIndex = 1
        Me.CheckBox13.Text = "_Projektbeschreibung"
        Me.CheckBox13.UseVisualStyleBackColor = False
        '
        'Label_Export_Settings
        '
        Me.Label_Export_Settings.AutoSize = True
        Me.Label_Export_Settings.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Export_Settings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Export_Settings.Location = New System.Drawing.Point(10, 10)
        Me.Label_Export_Settings.Name = "Label_Export_Settings"
        Me.Label_Export_Settings.Size = New System.Drawing.Size(262, 19)
        Me.Label_Export_Settings.TabIndex = 21
        Me.Label_Export_Settings.Text = "_Einstellungen für Stücklisten-Export"
        '
        'Panel_mE_HG
        '
        Me.Panel_mE_HG.BackColor = System.Drawing.Color.Transparent
        Me.Panel_mE_HG.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel_mE_HG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_mE_HG.Controls.Add(Me.CheckBox_mE_HG_Unit)
        Me.Panel_mE_HG.Controls.Add(Me.CheckBox_mE_HG)
        Me.Panel_mE_HG.Location = New System.Drawing.Point(325, 302)
        Me.Panel_mE_HG.Name = "Panel_mE_HG"
        Me.Panel_mE_HG.Size = New System.Drawing.Size(305, 22)
        Me.Panel_mE_HG.TabIndex = 18
        '
        'CheckBox_mE_HG_Unit
        '
        Me.CheckBox_mE_HG_Unit.AutoSize = True
        Me.CheckBox_mE_HG_Unit.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_mE_HG_Unit.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_mE_HG_Unit.Location = New System.Drawing.Point(230, 3)
        Me.CheckBox_mE_HG_Unit.Name = "CheckBox_mE_HG_Unit"
        Me.CheckBox_mE_HG_Unit.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox_mE_HG_Unit.TabIndex = 4
        Me.CheckBox_mE_HG_Unit.Text = "_[Einheit]"
        Me.CheckBox_mE_HG_Unit.UseVisualStyleBackColor = False
        '
        'CheckBox_mE_HG
        '
        Me.CheckBox_mE_HG.AutoSize = True
        Me.CheckBox_mE_HG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_mE_HG.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_mE_HG.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_mE_HG.Name = "CheckBox_mE_HG"
        Me.CheckBox_mE_HG.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox_mE_HG.TabIndex = 1
        Me.CheckBox_mE_HG.Text = "_mE - H"
        Me.CheckBox_mE_HG.UseVisualStyleBackColor = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel11.Controls.Add(Me.CheckBoxU11)
        Me.Panel11.Controls.Add(Me.CheckBox11)
        Me.Panel11.Location = New System.Drawing.Point(325, 227)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(305, 22)
        Me.Panel11.TabIndex = 17
        '
        'CheckBoxU11
        '
        Me.CheckBoxU11.AutoSize = True
        Me.CheckBoxU11.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU11.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU11.Location = New System.Drawing.Point(230, 3)
        Me.CheckBoxU11.Name = "CheckBoxU11"
        Me.CheckBoxU11.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU11.TabIndex = 3
        Me.CheckBoxU11.Text = "_[Einheit]"
        Me.CheckBoxU11.UseVisualStyleBackColor = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox11.ForeColor = System.Drawing.Color.Black
        Me.CheckBox11.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox11.TabIndex = 1
        Me.CheckBox11.Text = "_Beta"
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel10.Controls.Add(Me.CheckBoxU10)
        Me.Panel10.Controls.Add(Me.CheckBox10)
        Me.Panel10.Location = New System.Drawing.Point(325, 202)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(305, 22)
        Me.Panel10.TabIndex = 16
        '
        'CheckBoxU10
        '
        Me.CheckBoxU10.AutoSize = True
        Me.CheckBoxU10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU10.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU10.Location = New System.Drawing.Point(230, 3)
        Me.CheckBoxU10.Name = "CheckBoxU10"
        Me.CheckBoxU10.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU10.TabIndex = 3
        Me.CheckBoxU10.Text = "_[Einheit]"
        Me.CheckBoxU10.UseVisualStyleBackColor = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox10.ForeColor = System.Drawing.Color.Black
        Me.CheckBox10.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox10.TabIndex = 1
        Me.CheckBox10.Text = "_Alpha"
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel9.Controls.Add(Me.CheckBox9)
        Me.Panel9.Location = New System.Drawing.Point(325, 177)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(305, 22)
        Me.Panel9.TabIndex = 15
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox9.ForeColor = System.Drawing.Color.Black
        Me.CheckBox9.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox9.TabIndex = 1
        Me.CheckBox9.Text = "_Gehrungsschnitte (Index)"
        Me.CheckBox9.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel8.Controls.Add(Me.CheckBoxU8)
        Me.Panel8.Controls.Add(Me.CheckBox8)
        Me.Panel8.Location = New System.Drawing.Point(10, 352)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(305, 22)
        Me.Panel8.TabIndex = 14
        '
        'CheckBoxU8
        '
        Me.CheckBoxU8.AutoSize = True
        Me.CheckBoxU8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU8.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU8.Location = New System.Drawing.Point(230, 3)
        Me.CheckBoxU8.Name = "CheckBoxU8"
        Me.CheckBoxU8.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU8.TabIndex = 3
        Me.CheckBoxU8.Text = "_[Einheit]"
        Me.CheckBoxU8.UseVisualStyleBackColor = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.ForeColor = System.Drawing.Color.Black
        Me.CheckBox8.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(105, 17)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Text = "_Längentoleranz"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel7.Controls.Add(Me.CheckBoxU7)
        Me.Panel7.Controls.Add(Me.CheckBox7)
        Me.Panel7.Location = New System.Drawing.Point(10, 327)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(305, 22)
        Me.Panel7.TabIndex = 13
        '
        'CheckBoxU7
        '
        Me.CheckBoxU7.AutoSize = True
        Me.CheckBoxU7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxU7.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxU7.Location = New System.Drawing.Point(230, 3)
        Me.CheckBoxU7.Name = "CheckBoxU7"
        Me.CheckBoxU7.Size = New System.Drawing.Size(70, 17)
        Me.CheckBoxU7.TabIndex = 2
        Me.CheckBoxU7.Text = "_[Einheit]"
        Me.CheckBoxU7.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(62, 17)
        Me.CheckBox7.TabIndex = 1
        Me.CheckBox7.Text = "_Länge"
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel6.Controls.Add(Me.CheckBox6)
        Me.Panel6.Location = New System.Drawing.Point(10, 302)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(305, 22)
        Me.Panel6.TabIndex = 12
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "_Bemerkungen"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Controls.Add(Me.CheckBox5)
        Me.Panel5.Location = New System.Drawing.Point(10, 277)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(305, 22)
        Me.Panel5.TabIndex = 11
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Text = "_Bemerkungen"
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Controls.Add(Me.CheckBox4)
        Me.Panel4.Location = New System.Drawing.Point(10, 252)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(305, 22)
        Me.Panel4.TabIndex = 10
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox4.TabIndex = 1
        Me.CheckBox4.Text = "_Bemerkungen"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Location = New System.Drawing.Point(10, 227)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(305, 22)
        Me.Panel3.TabIndex = 9
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "_Bemerkungen"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.CheckBox2)
        Me.Panel2.Location = New System.Drawing.Point(10, 202)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(305, 22)
        Me.Panel2.TabIndex = 8
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "_Bemerkungen"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.input_305x22
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Location = New System.Drawing.Point(10, 177)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(305, 22)
        Me.Panel1.TabIndex = 5
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(98, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "_Bemerkungen"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 560)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(1046, 44)
        Me.Panel_Buttonbar.TabIndex = 29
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
        Me.Button_Cancel.Location = New System.Drawing.Point(834, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 8
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Apply.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_Apply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Apply.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Apply.ForeColor = System.Drawing.Color.Black
        Me.Button_Apply.Image = My.Resources.Resources.accept_16
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(712, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 9
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(885, 610)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 48
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        '
        'SaveFileDialog1
        '
        '
        'Form_SYSALIO_Export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(966, 642)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Export)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_Export"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_Export"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Export.ResumeLayout(False)
        Me.Panel_Export.PerformLayout()
        Me.Panel_VG.ResumeLayout(False)
        Me.Panel_VG.PerformLayout()
        Me.Panel_VE.ResumeLayout(False)
        Me.Panel_VE.PerformLayout()
        Me.Panel_AoG.ResumeLayout(False)
        Me.Panel_AoG.PerformLayout()
        Me.Panel_AoE.ResumeLayout(False)
        Me.Panel_AoE.PerformLayout()
        Me.Panel_mG.ResumeLayout(False)
        Me.Panel_mG.PerformLayout()
        Me.Panel_mE.ResumeLayout(False)
        Me.Panel_mE.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel_mG_HG.ResumeLayout(False)
        Me.Panel_mG_HG.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel_mE_HG.ResumeLayout(False)
        Me.Panel_mE_HG.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Export As System.Windows.Forms.Panel
    Friend WithEvents Label_Div3 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxU23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxU24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_mG_HG As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_mG_HG_Unit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_mG_HG As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Export_Text As System.Windows.Forms.Label
    Friend WithEvents Label_Export_CSV As System.Windows.Forms.Label
    Friend WithEvents Button_Export_Text As System.Windows.Forms.Button
    Friend WithEvents Button_Export_CSV As System.Windows.Forms.Button
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Export_Settings As System.Windows.Forms.Label
    Friend WithEvents Panel_mE_HG As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_mE_HG_Unit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_mE_HG As System.Windows.Forms.CheckBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxU11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxU10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxU8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxU7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label_Execute_Export As System.Windows.Forms.Label
    Friend WithEvents Panel_mG As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_mG_Unit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_mG As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_mE As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_mE_Unit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_mE As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_VG As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_VG_Unit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_VG As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_VE As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_VE_Unit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_VE As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_AoG As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_AoG_Unit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_AoG As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_AoE As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_AoE_Unit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_AoE As System.Windows.Forms.CheckBox
    Friend WithEvents Label_ExportInfo_1 As Label
    Friend WithEvents Label_ExportInfo_2 As Label
    Friend WithEvents Label_ExportInfo_3 As Label
End Class
