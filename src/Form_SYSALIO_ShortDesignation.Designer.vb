<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SYSALIO_ShortDesignation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_ShortDesignation))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_ShortDesignations = New System.Windows.Forms.Panel()
        Me.Label_Div2 = New System.Windows.Forms.Label()
        Me.Label_Div1 = New System.Windows.Forms.Label()
        Me.Label_Material_Group = New System.Windows.Forms.Label()
        Me.Label_Head_Material_Group = New System.Windows.Forms.Label()
        Me.Label_Bez_Info = New System.Windows.Forms.Label()
        Me.Label_Head_SFP = New System.Windows.Forms.Label()
        Me.Label_Head_ShortDesignation = New System.Windows.Forms.Label()
        Me.Panel_Bez1 = New System.Windows.Forms.Panel()
        Me.Label_Bez1 = New System.Windows.Forms.Label()
        Me.Panel_Bez3 = New System.Windows.Forms.Panel()
        Me.TextBox_Bez3 = New System.Windows.Forms.TextBox()
        Me.Label_Bez3 = New System.Windows.Forms.Label()
        Me.Label_Bez1_Text = New System.Windows.Forms.Label()
        Me.Panel_Bez2 = New System.Windows.Forms.Panel()
        Me.Label_Bez2_Text = New System.Windows.Forms.Label()
        Me.Label_Bez2 = New System.Windows.Forms.Label()
        Me.Panel_RadioBez = New System.Windows.Forms.Panel()
        Me.RadioButton_SD3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_SD2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_SD1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox_Material_Group = New System.Windows.Forms.PictureBox()
        Me.PictureBox_SFP = New System.Windows.Forms.PictureBox()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_ShortDesignations.SuspendLayout()
        Me.Panel_Bez1.SuspendLayout()
        Me.Panel_Bez3.SuspendLayout()
        Me.Panel_Bez2.SuspendLayout()
        Me.Panel_RadioBez.SuspendLayout()
        CType(Me.PictureBox_Material_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_SFP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(510, 38)
        Me.Panel_Head.TabIndex = 25
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(348, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_HALBZEUG-KURZBEZEICHNUNG ANPASSEN"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.short_designation_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(364, 362)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 51
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 310)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(510, 46)
        Me.Panel_Buttonbar.TabIndex = 50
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
        Me.Button_Cancel.Location = New System.Drawing.Point(292, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 7
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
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
        Me.Button_Apply.Location = New System.Drawing.Point(170, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 8
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Panel_ShortDesignations
        '
        Me.Panel_ShortDesignations.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_ShortDesignations.Controls.Add(Me.PictureBox_SFP)
        Me.Panel_ShortDesignations.Controls.Add(Me.PictureBox_Material_Group)
        Me.Panel_ShortDesignations.Controls.Add(Me.Panel_RadioBez)
        Me.Panel_ShortDesignations.Controls.Add(Me.Panel_Bez2)
        Me.Panel_ShortDesignations.Controls.Add(Me.Panel_Bez3)
        Me.Panel_ShortDesignations.Controls.Add(Me.Panel_Bez1)
        Me.Panel_ShortDesignations.Controls.Add(Me.Label_Head_ShortDesignation)
        Me.Panel_ShortDesignations.Controls.Add(Me.Label_Div2)
        Me.Panel_ShortDesignations.Controls.Add(Me.Label_Div1)
        Me.Panel_ShortDesignations.Controls.Add(Me.Label_Material_Group)
        Me.Panel_ShortDesignations.Controls.Add(Me.Label_Head_Material_Group)
        Me.Panel_ShortDesignations.Controls.Add(Me.Label_Bez_Info)
        Me.Panel_ShortDesignations.Controls.Add(Me.Label_Head_SFP)
        Me.Panel_ShortDesignations.Location = New System.Drawing.Point(0, 39)
        Me.Panel_ShortDesignations.Name = "Panel_ShortDesignations"
        Me.Panel_ShortDesignations.Size = New System.Drawing.Size(446, 262)
        Me.Panel_ShortDesignations.TabIndex = 52
        '
        'Label_Div2
        '
        Me.Label_Div2.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div2.Location = New System.Drawing.Point(0, 145)
        Me.Label_Div2.Name = "Label_Div2"
        Me.Label_Div2.Size = New System.Drawing.Size(533, 1)
        Me.Label_Div2.TabIndex = 151
        '
        'Label_Div1
        '
        Me.Label_Div1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div1.Location = New System.Drawing.Point(0, 65)
        Me.Label_Div1.Name = "Label_Div1"
        Me.Label_Div1.Size = New System.Drawing.Size(533, 1)
        Me.Label_Div1.TabIndex = 150
        '
        'Label_Material_Group
        '
        Me.Label_Material_Group.AutoEllipsis = True
        Me.Label_Material_Group.BackColor = System.Drawing.Color.Transparent
        Me.Label_Material_Group.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Material_Group.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Material_Group.Location = New System.Drawing.Point(45, 35)
        Me.Label_Material_Group.Name = "Label_Material_Group"
        Me.Label_Material_Group.Size = New System.Drawing.Size(391, 18)
        Me.Label_Material_Group.TabIndex = 140
        Me.Label_Material_Group.Text = "_Stahl-Profile"
        '
        'Label_Head_Material_Group
        '
        Me.Label_Head_Material_Group.AutoSize = True
        Me.Label_Head_Material_Group.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Material_Group.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Material_Group.Location = New System.Drawing.Point(10, 10)
        Me.Label_Head_Material_Group.Name = "Label_Head_Material_Group"
        Me.Label_Head_Material_Group.Size = New System.Drawing.Size(140, 19)
        Me.Label_Head_Material_Group.TabIndex = 139
        Me.Label_Head_Material_Group.Text = "_Werkstoff-Gruppe"
        '
        'Label_Bez_Info
        '
        Me.Label_Bez_Info.AutoEllipsis = True
        Me.Label_Bez_Info.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez_Info.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Bez_Info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Bez_Info.Location = New System.Drawing.Point(48, 100)
        Me.Label_Bez_Info.Name = "Label_Bez_Info"
        Me.Label_Bez_Info.Size = New System.Drawing.Size(388, 40)
        Me.Label_Bez_Info.TabIndex = 138
        Me.Label_Bez_Info.Text = "_Warmgewalzter U-Profilstahl mit parallelen Flanschflächen nach EN 10279 (DIN 102" &
    "6-2)"
        '
        'Label_Head_SFP
        '
        Me.Label_Head_SFP.AutoSize = True
        Me.Label_Head_SFP.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_SFP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_SFP.Location = New System.Drawing.Point(10, 75)
        Me.Label_Head_SFP.Name = "Label_Head_SFP"
        Me.Label_Head_SFP.Size = New System.Drawing.Size(170, 19)
        Me.Label_Head_SFP.TabIndex = 54
        Me.Label_Head_SFP.Text = "_Halbzeug-Bezeichnung"
        '
        'Label_Head_ShortDesignation
        '
        Me.Label_Head_ShortDesignation.AutoSize = True
        Me.Label_Head_ShortDesignation.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_ShortDesignation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_ShortDesignation.Location = New System.Drawing.Point(10, 155)
        Me.Label_Head_ShortDesignation.Name = "Label_Head_ShortDesignation"
        Me.Label_Head_ShortDesignation.Size = New System.Drawing.Size(180, 19)
        Me.Label_Head_ShortDesignation.TabIndex = 153
        Me.Label_Head_ShortDesignation.Text = "_Aktive Kurzbezeichnung"
        '
        'Panel_Bez1
        '
        Me.Panel_Bez1.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bez1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bez1.Controls.Add(Me.Label_Bez1_Text)
        Me.Panel_Bez1.Controls.Add(Me.Label_Bez1)
        Me.Panel_Bez1.Location = New System.Drawing.Point(10, 180)
        Me.Panel_Bez1.Name = "Panel_Bez1"
        Me.Panel_Bez1.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bez1.TabIndex = 154
        '
        'Label_Bez1
        '
        Me.Label_Bez1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez1.ForeColor = System.Drawing.Color.Black
        Me.Label_Bez1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bez1.Name = "Label_Bez1"
        Me.Label_Bez1.Size = New System.Drawing.Size(130, 18)
        Me.Label_Bez1.TabIndex = 0
        Me.Label_Bez1.Text = "_Kurzbezeichnung DE:"
        Me.Label_Bez1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bez3
        '
        Me.Panel_Bez3.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bez3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bez3.Controls.Add(Me.TextBox_Bez3)
        Me.Panel_Bez3.Controls.Add(Me.Label_Bez3)
        Me.Panel_Bez3.Location = New System.Drawing.Point(10, 230)
        Me.Panel_Bez3.Name = "Panel_Bez3"
        Me.Panel_Bez3.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bez3.TabIndex = 155
        '
        'TextBox_Bez3
        '
        Me.TextBox_Bez3.BackColor = System.Drawing.Color.White
        Me.TextBox_Bez3.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bez3.Location = New System.Drawing.Point(135, 2)
        Me.TextBox_Bez3.MaxLength = 40
        Me.TextBox_Bez3.Name = "TextBox_Bez3"
        Me.TextBox_Bez3.Size = New System.Drawing.Size(264, 20)
        Me.TextBox_Bez3.TabIndex = 0
        Me.TextBox_Bez3.Text = "1234567890123456789012345678901234567890"
        Me.TextBox_Bez3.WordWrap = False
        '
        'Label_Bez3
        '
        Me.Label_Bez3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez3.ForeColor = System.Drawing.Color.Black
        Me.Label_Bez3.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bez3.Name = "Label_Bez3"
        Me.Label_Bez3.Size = New System.Drawing.Size(130, 18)
        Me.Label_Bez3.TabIndex = 0
        Me.Label_Bez3.Text = "_Kurzbezeichnung:"
        Me.Label_Bez3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Bez1_Text
        '
        Me.Label_Bez1_Text.AutoEllipsis = True
        Me.Label_Bez1_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez1_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Bez1_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Bez1_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Bez1_Text.Location = New System.Drawing.Point(135, 0)
        Me.Label_Bez1_Text.Name = "Label_Bez1_Text"
        Me.Label_Bez1_Text.Size = New System.Drawing.Size(262, 22)
        Me.Label_Bez1_Text.TabIndex = 55
        Me.Label_Bez1_Text.Text = "---"
        Me.Label_Bez1_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Bez1_Text.UseMnemonic = False
        '
        'Panel_Bez2
        '
        Me.Panel_Bez2.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bez2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bez2.Controls.Add(Me.Label_Bez2_Text)
        Me.Panel_Bez2.Controls.Add(Me.Label_Bez2)
        Me.Panel_Bez2.Location = New System.Drawing.Point(10, 205)
        Me.Panel_Bez2.Name = "Panel_Bez2"
        Me.Panel_Bez2.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bez2.TabIndex = 158
        '
        'Label_Bez2_Text
        '
        Me.Label_Bez2_Text.AutoEllipsis = True
        Me.Label_Bez2_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez2_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Bez2_Text.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_Bez2_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Bez2_Text.Location = New System.Drawing.Point(135, 0)
        Me.Label_Bez2_Text.Name = "Label_Bez2_Text"
        Me.Label_Bez2_Text.Size = New System.Drawing.Size(262, 22)
        Me.Label_Bez2_Text.TabIndex = 55
        Me.Label_Bez2_Text.Text = "---"
        Me.Label_Bez2_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Bez2_Text.UseMnemonic = False
        '
        'Label_Bez2
        '
        Me.Label_Bez2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bez2.ForeColor = System.Drawing.Color.Black
        Me.Label_Bez2.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bez2.Name = "Label_Bez2"
        Me.Label_Bez2.Size = New System.Drawing.Size(130, 18)
        Me.Label_Bez2.TabIndex = 0
        Me.Label_Bez2.Text = "_Kurzbezeichnung EN:"
        Me.Label_Bez2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_RadioBez
        '
        Me.Panel_RadioBez.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel_RadioBez.Controls.Add(Me.RadioButton_SD3)
        Me.Panel_RadioBez.Controls.Add(Me.RadioButton_SD2)
        Me.Panel_RadioBez.Controls.Add(Me.RadioButton_SD1)
        Me.Panel_RadioBez.Location = New System.Drawing.Point(413, 180)
        Me.Panel_RadioBez.Name = "Panel_RadioBez"
        Me.Panel_RadioBez.Size = New System.Drawing.Size(23, 72)
        Me.Panel_RadioBez.TabIndex = 159
        '
        'RadioButton_SD3
        '
        Me.RadioButton_SD3.AutoSize = True
        Me.RadioButton_SD3.Location = New System.Drawing.Point(5, 54)
        Me.RadioButton_SD3.Name = "RadioButton_SD3"
        Me.RadioButton_SD3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_SD3.TabIndex = 2
        Me.RadioButton_SD3.UseVisualStyleBackColor = True
        '
        'RadioButton_SD2
        '
        Me.RadioButton_SD2.AutoSize = True
        Me.RadioButton_SD2.Location = New System.Drawing.Point(5, 29)
        Me.RadioButton_SD2.Name = "RadioButton_SD2"
        Me.RadioButton_SD2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_SD2.TabIndex = 1
        Me.RadioButton_SD2.UseVisualStyleBackColor = True
        '
        'RadioButton_SD1
        '
        Me.RadioButton_SD1.AutoSize = True
        Me.RadioButton_SD1.Checked = True
        Me.RadioButton_SD1.Location = New System.Drawing.Point(5, 4)
        Me.RadioButton_SD1.Name = "RadioButton_SD1"
        Me.RadioButton_SD1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton_SD1.TabIndex = 0
        Me.RadioButton_SD1.TabStop = True
        Me.RadioButton_SD1.UseVisualStyleBackColor = True
        '
        'PictureBox_Material_Group
        '
        Me.PictureBox_Material_Group.Image = My.Resources.Resources.pl_user
        Me.PictureBox_Material_Group.Location = New System.Drawing.Point(10, 35)
        Me.PictureBox_Material_Group.Name = "PictureBox_Material_Group"
        Me.PictureBox_Material_Group.Size = New System.Drawing.Size(32, 16)
        Me.PictureBox_Material_Group.TabIndex = 160
        Me.PictureBox_Material_Group.TabStop = False
        '
        'PictureBox_SFP
        '
        Me.PictureBox_SFP.Image = My.Resources.Resources.ipbi_hea
        Me.PictureBox_SFP.Location = New System.Drawing.Point(10, 100)
        Me.PictureBox_SFP.Name = "PictureBox_SFP"
        Me.PictureBox_SFP.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_SFP.TabIndex = 161
        Me.PictureBox_SFP.TabStop = False
        '
        'Form_SYSALIO_ShortDesignation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(452, 393)
        Me.Controls.Add(Me.Panel_ShortDesignations)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_ShortDesignation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_ShortDesignation"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_ShortDesignations.ResumeLayout(False)
        Me.Panel_ShortDesignations.PerformLayout()
        Me.Panel_Bez1.ResumeLayout(False)
        Me.Panel_Bez3.ResumeLayout(False)
        Me.Panel_Bez3.PerformLayout()
        Me.Panel_Bez2.ResumeLayout(False)
        Me.Panel_RadioBez.ResumeLayout(False)
        Me.Panel_RadioBez.PerformLayout()
        CType(Me.PictureBox_Material_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_SFP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_Head As Panel
    Friend WithEvents Label_Head As Label
    Friend WithEvents Panel_HeadIcon As Panel
    Friend WithEvents Button_Focus As Button
    Friend WithEvents Panel_Buttonbar As Panel
    Friend WithEvents Button_Cancel As Button
    Friend WithEvents Button_Apply As Button
    Friend WithEvents Panel_ShortDesignations As Panel
    Friend WithEvents Label_Head_SFP As Label
    Friend WithEvents Label_Bez_Info As Label
    Friend WithEvents Label_Head_Material_Group As Label
    Friend WithEvents Label_Material_Group As Label
    Friend WithEvents Label_Div1 As Label
    Friend WithEvents Label_Div2 As Label
    Friend WithEvents Label_Head_ShortDesignation As Label
    Friend WithEvents Panel_Bez1 As Panel
    Friend WithEvents Label_Bez1 As Label
    Friend WithEvents Panel_Bez3 As Panel
    Friend WithEvents TextBox_Bez3 As TextBox
    Friend WithEvents Label_Bez3 As Label
    Friend WithEvents Label_Bez1_Text As Label
    Friend WithEvents Panel_Bez2 As Panel
    Friend WithEvents Label_Bez2_Text As Label
    Friend WithEvents Label_Bez2 As Label
    Friend WithEvents Panel_RadioBez As Panel
    Friend WithEvents RadioButton_SD3 As RadioButton
    Friend WithEvents RadioButton_SD2 As RadioButton
    Friend WithEvents RadioButton_SD1 As RadioButton
    Friend WithEvents PictureBox_Material_Group As PictureBox
    Friend WithEvents PictureBox_SFP As PictureBox
End Class
