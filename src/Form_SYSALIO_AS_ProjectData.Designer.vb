<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SYSALIO_AS_ProjectData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_AS_ProjectData))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_AS_PD = New System.Windows.Forms.Panel()
        Me.Label_Head_Settings = New System.Windows.Forms.Label()
        Me.Panel_Override_PD = New System.Windows.Forms.Panel()
        Me.CheckBox_Override_PD = New System.Windows.Forms.CheckBox()
        Me.Label_Div1 = New System.Windows.Forms.Label()
        Me.Panel_Zeichner = New System.Windows.Forms.Panel()
        Me.PictureBox_Print_Zeichner = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_Zeichner = New System.Windows.Forms.CheckBox()
        Me.TextBox_Zeichner = New System.Windows.Forms.TextBox()
        Me.Label_Zeichner = New System.Windows.Forms.Label()
        Me.Panel_Datum_Konstruktion = New System.Windows.Forms.Panel()
        Me.PictureBox_Print_Datum_Konstruktion = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_Datum_Konstruktion = New System.Windows.Forms.CheckBox()
        Me.TextBox_Datum_Konstruktion = New System.Windows.Forms.TextBox()
        Me.Label_Datum_Konstruktion = New System.Windows.Forms.Label()
        Me.DateTimePicker_Konstruktion = New System.Windows.Forms.DateTimePicker()
        Me.Panel_Konstrukteur = New System.Windows.Forms.Panel()
        Me.PictureBox_Print_Konstrukteur = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_Konstrukteur = New System.Windows.Forms.CheckBox()
        Me.TextBox_Konstrukteur = New System.Windows.Forms.TextBox()
        Me.Label_Konstrukteur = New System.Windows.Forms.Label()
        Me.Panel_Datum_Auftrag = New System.Windows.Forms.Panel()
        Me.TextBox_Datum_Auftrag = New System.Windows.Forms.TextBox()
        Me.PictureBox_Print_Datum_Auftrag = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_Datum_Auftrag = New System.Windows.Forms.CheckBox()
        Me.Label_Datum_Auftrag = New System.Windows.Forms.Label()
        Me.DateTimePicker_Auftrag = New System.Windows.Forms.DateTimePicker()
        Me.Panel_AG = New System.Windows.Forms.Panel()
        Me.PictureBox_Print_AG = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_AG = New System.Windows.Forms.CheckBox()
        Me.TextBox_AG = New System.Windows.Forms.TextBox()
        Me.Label_AG = New System.Windows.Forms.Label()
        Me.Panel_Bauort = New System.Windows.Forms.Panel()
        Me.PictureBox_Print_Bauort = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_Bauort = New System.Windows.Forms.CheckBox()
        Me.TextBox_Bauort = New System.Windows.Forms.TextBox()
        Me.Label_Bauort = New System.Windows.Forms.Label()
        Me.Panel_Bauwerk = New System.Windows.Forms.Panel()
        Me.PictureBox_Print_Bauwerk = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_Bauwerk = New System.Windows.Forms.CheckBox()
        Me.TextBox_Bauwerk = New System.Windows.Forms.TextBox()
        Me.Label_Bauwerk = New System.Windows.Forms.Label()
        Me.Panel_Bauherr = New System.Windows.Forms.Panel()
        Me.PictureBox_Print_Bauherr = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_Bauherr = New System.Windows.Forms.CheckBox()
        Me.TextBox_Bauherr = New System.Windows.Forms.TextBox()
        Me.Label_Bauherr = New System.Windows.Forms.Label()
        Me.Panel_Projekt_Nr = New System.Windows.Forms.Panel()
        Me.PictureBox_Print_Projekt_Nr = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_Projekt_Nr = New System.Windows.Forms.CheckBox()
        Me.TextBox_Projekt_Nr = New System.Windows.Forms.TextBox()
        Me.Label_Projekt_Nr = New System.Windows.Forms.Label()
        Me.Panel_Projekt = New System.Windows.Forms.Panel()
        Me.PictureBox_Print_Projekt = New System.Windows.Forms.PictureBox()
        Me.CheckBox_Print_Projekt = New System.Windows.Forms.CheckBox()
        Me.TextBox_Projekt = New System.Windows.Forms.TextBox()
        Me.Label_Projekt = New System.Windows.Forms.Label()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_AS_PD.SuspendLayout()
        Me.Panel_Override_PD.SuspendLayout()
        Me.Panel_Zeichner.SuspendLayout()
        CType(Me.PictureBox_Print_Zeichner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Datum_Konstruktion.SuspendLayout()
        CType(Me.PictureBox_Print_Datum_Konstruktion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Konstrukteur.SuspendLayout()
        CType(Me.PictureBox_Print_Konstrukteur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Datum_Auftrag.SuspendLayout()
        CType(Me.PictureBox_Print_Datum_Auftrag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_AG.SuspendLayout()
        CType(Me.PictureBox_Print_AG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bauort.SuspendLayout()
        CType(Me.PictureBox_Print_Bauort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bauwerk.SuspendLayout()
        CType(Me.PictureBox_Print_Bauwerk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bauherr.SuspendLayout()
        CType(Me.PictureBox_Print_Bauherr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Projekt_Nr.SuspendLayout()
        CType(Me.PictureBox_Print_Projekt_Nr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Projekt.SuspendLayout()
        CType(Me.PictureBox_Print_Projekt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(636, 38)
        Me.Panel_Head.TabIndex = 20
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(275, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_ADVANCE STEEL - PROJEKTDATEN"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.as_projectdata_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 380)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(636, 46)
        Me.Panel_Buttonbar.TabIndex = 23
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
        'Panel_AS_PD
        '
        Me.Panel_AS_PD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_AS_PD.Controls.Add(Me.Label_Head_Settings)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Override_PD)
        Me.Panel_AS_PD.Controls.Add(Me.Label_Div1)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Zeichner)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Datum_Konstruktion)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Konstrukteur)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Datum_Auftrag)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_AG)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Bauort)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Bauwerk)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Bauherr)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Projekt_Nr)
        Me.Panel_AS_PD.Controls.Add(Me.Panel_Projekt)
        Me.Panel_AS_PD.Location = New System.Drawing.Point(0, 39)
        Me.Panel_AS_PD.Name = "Panel_AS_PD"
        Me.Panel_AS_PD.Size = New System.Drawing.Size(420, 335)
        Me.Panel_AS_PD.TabIndex = 22
        '
        'Label_Head_Settings
        '
        Me.Label_Head_Settings.AutoSize = True
        Me.Label_Head_Settings.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head_Settings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Head_Settings.Location = New System.Drawing.Point(10, 278)
        Me.Label_Head_Settings.Name = "Label_Head_Settings"
        Me.Label_Head_Settings.Size = New System.Drawing.Size(238, 19)
        Me.Label_Head_Settings.TabIndex = 124
        Me.Label_Head_Settings.Text = "_Kopier- und Druck-Einstellungen"
        '
        'Panel_Override_PD
        '
        Me.Panel_Override_PD.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Override_PD.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Override_PD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Override_PD.Controls.Add(Me.CheckBox_Override_PD)
        Me.Panel_Override_PD.Location = New System.Drawing.Point(10, 303)
        Me.Panel_Override_PD.Name = "Panel_Override_PD"
        Me.Panel_Override_PD.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Override_PD.TabIndex = 123
        '
        'CheckBox_Override_PD
        '
        Me.CheckBox_Override_PD.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Override_PD.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Override_PD.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_Override_PD.Name = "CheckBox_Override_PD"
        Me.CheckBox_Override_PD.Size = New System.Drawing.Size(393, 19)
        Me.CheckBox_Override_PD.TabIndex = 1
        Me.CheckBox_Override_PD.TabStop = False
        Me.CheckBox_Override_PD.Text = "_Advance Steel - Projektdaten statt Projektbeschreibung verwenden"
        Me.CheckBox_Override_PD.UseVisualStyleBackColor = False
        '
        'Label_Div1
        '
        Me.Label_Div1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div1.Location = New System.Drawing.Point(0, 267)
        Me.Label_Div1.Name = "Label_Div1"
        Me.Label_Div1.Size = New System.Drawing.Size(420, 1)
        Me.Label_Div1.TabIndex = 115
        '
        'Panel_Zeichner
        '
        Me.Panel_Zeichner.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Zeichner.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Zeichner.Controls.Add(Me.PictureBox_Print_Zeichner)
        Me.Panel_Zeichner.Controls.Add(Me.CheckBox_Print_Zeichner)
        Me.Panel_Zeichner.Controls.Add(Me.TextBox_Zeichner)
        Me.Panel_Zeichner.Controls.Add(Me.Label_Zeichner)
        Me.Panel_Zeichner.Location = New System.Drawing.Point(10, 235)
        Me.Panel_Zeichner.Name = "Panel_Zeichner"
        Me.Panel_Zeichner.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Zeichner.TabIndex = 37
        '
        'PictureBox_Print_Zeichner
        '
        Me.PictureBox_Print_Zeichner.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_Zeichner.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_Zeichner.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_Zeichner.Name = "PictureBox_Print_Zeichner"
        Me.PictureBox_Print_Zeichner.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_Zeichner.TabIndex = 107
        Me.PictureBox_Print_Zeichner.TabStop = False
        '
        'CheckBox_Print_Zeichner
        '
        Me.CheckBox_Print_Zeichner.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_Zeichner.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_Zeichner.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_Zeichner.Name = "CheckBox_Print_Zeichner"
        Me.CheckBox_Print_Zeichner.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_Zeichner.TabIndex = 106
        Me.CheckBox_Print_Zeichner.TabStop = False
        Me.CheckBox_Print_Zeichner.UseVisualStyleBackColor = False
        '
        'TextBox_Zeichner
        '
        Me.TextBox_Zeichner.BackColor = System.Drawing.Color.White
        Me.TextBox_Zeichner.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Zeichner.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_Zeichner.MaxLength = 255
        Me.TextBox_Zeichner.Name = "TextBox_Zeichner"
        Me.TextBox_Zeichner.Size = New System.Drawing.Size(212, 20)
        Me.TextBox_Zeichner.TabIndex = 1
        Me.TextBox_Zeichner.Text = "-"
        Me.TextBox_Zeichner.WordWrap = False
        '
        'Label_Zeichner
        '
        Me.Label_Zeichner.BackColor = System.Drawing.Color.Transparent
        Me.Label_Zeichner.ForeColor = System.Drawing.Color.Black
        Me.Label_Zeichner.Location = New System.Drawing.Point(5, 2)
        Me.Label_Zeichner.Name = "Label_Zeichner"
        Me.Label_Zeichner.Size = New System.Drawing.Size(135, 18)
        Me.Label_Zeichner.TabIndex = 0
        Me.Label_Zeichner.Text = "_Zeichner:"
        Me.Label_Zeichner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Datum_Konstruktion
        '
        Me.Panel_Datum_Konstruktion.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Datum_Konstruktion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Datum_Konstruktion.Controls.Add(Me.PictureBox_Print_Datum_Konstruktion)
        Me.Panel_Datum_Konstruktion.Controls.Add(Me.CheckBox_Print_Datum_Konstruktion)
        Me.Panel_Datum_Konstruktion.Controls.Add(Me.TextBox_Datum_Konstruktion)
        Me.Panel_Datum_Konstruktion.Controls.Add(Me.Label_Datum_Konstruktion)
        Me.Panel_Datum_Konstruktion.Controls.Add(Me.DateTimePicker_Konstruktion)
        Me.Panel_Datum_Konstruktion.Location = New System.Drawing.Point(10, 210)
        Me.Panel_Datum_Konstruktion.Name = "Panel_Datum_Konstruktion"
        Me.Panel_Datum_Konstruktion.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Datum_Konstruktion.TabIndex = 36
        '
        'PictureBox_Print_Datum_Konstruktion
        '
        Me.PictureBox_Print_Datum_Konstruktion.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_Datum_Konstruktion.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_Datum_Konstruktion.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_Datum_Konstruktion.Name = "PictureBox_Print_Datum_Konstruktion"
        Me.PictureBox_Print_Datum_Konstruktion.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_Datum_Konstruktion.TabIndex = 107
        Me.PictureBox_Print_Datum_Konstruktion.TabStop = False
        '
        'CheckBox_Print_Datum_Konstruktion
        '
        Me.CheckBox_Print_Datum_Konstruktion.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_Datum_Konstruktion.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_Datum_Konstruktion.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_Datum_Konstruktion.Name = "CheckBox_Print_Datum_Konstruktion"
        Me.CheckBox_Print_Datum_Konstruktion.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_Datum_Konstruktion.TabIndex = 106
        Me.CheckBox_Print_Datum_Konstruktion.TabStop = False
        Me.CheckBox_Print_Datum_Konstruktion.UseVisualStyleBackColor = False
        '
        'TextBox_Datum_Konstruktion
        '
        Me.TextBox_Datum_Konstruktion.BackColor = System.Drawing.Color.White
        Me.TextBox_Datum_Konstruktion.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Datum_Konstruktion.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_Datum_Konstruktion.MaxLength = 10
        Me.TextBox_Datum_Konstruktion.Name = "TextBox_Datum_Konstruktion"
        Me.TextBox_Datum_Konstruktion.ReadOnly = True
        Me.TextBox_Datum_Konstruktion.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_Datum_Konstruktion.TabIndex = 1
        Me.TextBox_Datum_Konstruktion.TabStop = False
        Me.TextBox_Datum_Konstruktion.Text = "01.01.2023"
        Me.TextBox_Datum_Konstruktion.Visible = False
        Me.TextBox_Datum_Konstruktion.WordWrap = False
        '
        'Label_Datum_Konstruktion
        '
        Me.Label_Datum_Konstruktion.BackColor = System.Drawing.Color.Transparent
        Me.Label_Datum_Konstruktion.ForeColor = System.Drawing.Color.Black
        Me.Label_Datum_Konstruktion.Location = New System.Drawing.Point(5, 2)
        Me.Label_Datum_Konstruktion.Name = "Label_Datum_Konstruktion"
        Me.Label_Datum_Konstruktion.Size = New System.Drawing.Size(135, 18)
        Me.Label_Datum_Konstruktion.TabIndex = 0
        Me.Label_Datum_Konstruktion.Text = "_Datum der Konstruktion:"
        Me.Label_Datum_Konstruktion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker_Konstruktion
        '
        Me.DateTimePicker_Konstruktion.CalendarForeColor = System.Drawing.Color.Black
        Me.DateTimePicker_Konstruktion.CalendarMonthBackground = System.Drawing.Color.WhiteSmoke
        Me.DateTimePicker_Konstruktion.CalendarTitleBackColor = System.Drawing.Color.Gainsboro
        Me.DateTimePicker_Konstruktion.CalendarTitleForeColor = System.Drawing.Color.Black
        Me.DateTimePicker_Konstruktion.CalendarTrailingForeColor = System.Drawing.Color.DimGray
        Me.DateTimePicker_Konstruktion.Checked = False
        Me.DateTimePicker_Konstruktion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_Konstruktion.Location = New System.Drawing.Point(140, 2)
        Me.DateTimePicker_Konstruktion.Name = "DateTimePicker_Konstruktion"
        Me.DateTimePicker_Konstruktion.ShowCheckBox = True
        Me.DateTimePicker_Konstruktion.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePicker_Konstruktion.TabIndex = 112
        '
        'Panel_Konstrukteur
        '
        Me.Panel_Konstrukteur.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Konstrukteur.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Konstrukteur.Controls.Add(Me.PictureBox_Print_Konstrukteur)
        Me.Panel_Konstrukteur.Controls.Add(Me.CheckBox_Print_Konstrukteur)
        Me.Panel_Konstrukteur.Controls.Add(Me.TextBox_Konstrukteur)
        Me.Panel_Konstrukteur.Controls.Add(Me.Label_Konstrukteur)
        Me.Panel_Konstrukteur.Location = New System.Drawing.Point(10, 185)
        Me.Panel_Konstrukteur.Name = "Panel_Konstrukteur"
        Me.Panel_Konstrukteur.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Konstrukteur.TabIndex = 35
        '
        'PictureBox_Print_Konstrukteur
        '
        Me.PictureBox_Print_Konstrukteur.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_Konstrukteur.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_Konstrukteur.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_Konstrukteur.Name = "PictureBox_Print_Konstrukteur"
        Me.PictureBox_Print_Konstrukteur.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_Konstrukteur.TabIndex = 107
        Me.PictureBox_Print_Konstrukteur.TabStop = False
        '
        'CheckBox_Print_Konstrukteur
        '
        Me.CheckBox_Print_Konstrukteur.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_Konstrukteur.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_Konstrukteur.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_Konstrukteur.Name = "CheckBox_Print_Konstrukteur"
        Me.CheckBox_Print_Konstrukteur.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_Konstrukteur.TabIndex = 106
        Me.CheckBox_Print_Konstrukteur.TabStop = False
        Me.CheckBox_Print_Konstrukteur.UseVisualStyleBackColor = False
        '
        'TextBox_Konstrukteur
        '
        Me.TextBox_Konstrukteur.BackColor = System.Drawing.Color.White
        Me.TextBox_Konstrukteur.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Konstrukteur.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_Konstrukteur.MaxLength = 255
        Me.TextBox_Konstrukteur.Name = "TextBox_Konstrukteur"
        Me.TextBox_Konstrukteur.Size = New System.Drawing.Size(212, 20)
        Me.TextBox_Konstrukteur.TabIndex = 1
        Me.TextBox_Konstrukteur.Text = "-"
        Me.TextBox_Konstrukteur.WordWrap = False
        '
        'Label_Konstrukteur
        '
        Me.Label_Konstrukteur.BackColor = System.Drawing.Color.Transparent
        Me.Label_Konstrukteur.ForeColor = System.Drawing.Color.Black
        Me.Label_Konstrukteur.Location = New System.Drawing.Point(5, 2)
        Me.Label_Konstrukteur.Name = "Label_Konstrukteur"
        Me.Label_Konstrukteur.Size = New System.Drawing.Size(135, 18)
        Me.Label_Konstrukteur.TabIndex = 0
        Me.Label_Konstrukteur.Text = "_Konstrukteur:"
        Me.Label_Konstrukteur.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Datum_Auftrag
        '
        Me.Panel_Datum_Auftrag.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Datum_Auftrag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Datum_Auftrag.Controls.Add(Me.TextBox_Datum_Auftrag)
        Me.Panel_Datum_Auftrag.Controls.Add(Me.PictureBox_Print_Datum_Auftrag)
        Me.Panel_Datum_Auftrag.Controls.Add(Me.CheckBox_Print_Datum_Auftrag)
        Me.Panel_Datum_Auftrag.Controls.Add(Me.Label_Datum_Auftrag)
        Me.Panel_Datum_Auftrag.Controls.Add(Me.DateTimePicker_Auftrag)
        Me.Panel_Datum_Auftrag.Location = New System.Drawing.Point(10, 160)
        Me.Panel_Datum_Auftrag.Name = "Panel_Datum_Auftrag"
        Me.Panel_Datum_Auftrag.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Datum_Auftrag.TabIndex = 34
        '
        'TextBox_Datum_Auftrag
        '
        Me.TextBox_Datum_Auftrag.BackColor = System.Drawing.Color.White
        Me.TextBox_Datum_Auftrag.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Datum_Auftrag.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_Datum_Auftrag.MaxLength = 10
        Me.TextBox_Datum_Auftrag.Name = "TextBox_Datum_Auftrag"
        Me.TextBox_Datum_Auftrag.ReadOnly = True
        Me.TextBox_Datum_Auftrag.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_Datum_Auftrag.TabIndex = 109
        Me.TextBox_Datum_Auftrag.TabStop = False
        Me.TextBox_Datum_Auftrag.Text = "08.03.2023"
        Me.TextBox_Datum_Auftrag.Visible = False
        Me.TextBox_Datum_Auftrag.WordWrap = False
        '
        'PictureBox_Print_Datum_Auftrag
        '
        Me.PictureBox_Print_Datum_Auftrag.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_Datum_Auftrag.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_Datum_Auftrag.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_Datum_Auftrag.Name = "PictureBox_Print_Datum_Auftrag"
        Me.PictureBox_Print_Datum_Auftrag.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_Datum_Auftrag.TabIndex = 107
        Me.PictureBox_Print_Datum_Auftrag.TabStop = False
        '
        'CheckBox_Print_Datum_Auftrag
        '
        Me.CheckBox_Print_Datum_Auftrag.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_Datum_Auftrag.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_Datum_Auftrag.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_Datum_Auftrag.Name = "CheckBox_Print_Datum_Auftrag"
        Me.CheckBox_Print_Datum_Auftrag.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_Datum_Auftrag.TabIndex = 106
        Me.CheckBox_Print_Datum_Auftrag.TabStop = False
        Me.CheckBox_Print_Datum_Auftrag.UseVisualStyleBackColor = False
        '
        'Label_Datum_Auftrag
        '
        Me.Label_Datum_Auftrag.BackColor = System.Drawing.Color.Transparent
        Me.Label_Datum_Auftrag.ForeColor = System.Drawing.Color.Black
        Me.Label_Datum_Auftrag.Location = New System.Drawing.Point(5, 2)
        Me.Label_Datum_Auftrag.Name = "Label_Datum_Auftrag"
        Me.Label_Datum_Auftrag.Size = New System.Drawing.Size(135, 18)
        Me.Label_Datum_Auftrag.TabIndex = 0
        Me.Label_Datum_Auftrag.Text = "_Datum des Auftrages:"
        Me.Label_Datum_Auftrag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker_Auftrag
        '
        Me.DateTimePicker_Auftrag.CalendarForeColor = System.Drawing.Color.Black
        Me.DateTimePicker_Auftrag.CalendarMonthBackground = System.Drawing.Color.WhiteSmoke
        Me.DateTimePicker_Auftrag.CalendarTitleBackColor = System.Drawing.Color.Gainsboro
        Me.DateTimePicker_Auftrag.CalendarTitleForeColor = System.Drawing.Color.Black
        Me.DateTimePicker_Auftrag.CalendarTrailingForeColor = System.Drawing.Color.DimGray
        Me.DateTimePicker_Auftrag.Checked = False
        Me.DateTimePicker_Auftrag.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_Auftrag.Location = New System.Drawing.Point(140, 2)
        Me.DateTimePicker_Auftrag.Name = "DateTimePicker_Auftrag"
        Me.DateTimePicker_Auftrag.ShowCheckBox = True
        Me.DateTimePicker_Auftrag.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePicker_Auftrag.TabIndex = 111
        Me.DateTimePicker_Auftrag.TabStop = False
        Me.DateTimePicker_Auftrag.Value = New Date(2023, 4, 26, 0, 0, 0, 0)
        '
        'Panel_AG
        '
        Me.Panel_AG.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_AG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_AG.Controls.Add(Me.PictureBox_Print_AG)
        Me.Panel_AG.Controls.Add(Me.CheckBox_Print_AG)
        Me.Panel_AG.Controls.Add(Me.TextBox_AG)
        Me.Panel_AG.Controls.Add(Me.Label_AG)
        Me.Panel_AG.Location = New System.Drawing.Point(10, 135)
        Me.Panel_AG.Name = "Panel_AG"
        Me.Panel_AG.Size = New System.Drawing.Size(400, 22)
        Me.Panel_AG.TabIndex = 33
        '
        'PictureBox_Print_AG
        '
        Me.PictureBox_Print_AG.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_AG.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_AG.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_AG.Name = "PictureBox_Print_AG"
        Me.PictureBox_Print_AG.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_AG.TabIndex = 107
        Me.PictureBox_Print_AG.TabStop = False
        '
        'CheckBox_Print_AG
        '
        Me.CheckBox_Print_AG.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_AG.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_AG.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_AG.Name = "CheckBox_Print_AG"
        Me.CheckBox_Print_AG.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_AG.TabIndex = 106
        Me.CheckBox_Print_AG.TabStop = False
        Me.CheckBox_Print_AG.UseVisualStyleBackColor = False
        '
        'TextBox_AG
        '
        Me.TextBox_AG.BackColor = System.Drawing.Color.White
        Me.TextBox_AG.ForeColor = System.Drawing.Color.Black
        Me.TextBox_AG.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_AG.MaxLength = 255
        Me.TextBox_AG.Name = "TextBox_AG"
        Me.TextBox_AG.Size = New System.Drawing.Size(212, 20)
        Me.TextBox_AG.TabIndex = 1
        Me.TextBox_AG.Text = "-"
        Me.TextBox_AG.WordWrap = False
        '
        'Label_AG
        '
        Me.Label_AG.BackColor = System.Drawing.Color.Transparent
        Me.Label_AG.ForeColor = System.Drawing.Color.Black
        Me.Label_AG.Location = New System.Drawing.Point(5, 2)
        Me.Label_AG.Name = "Label_AG"
        Me.Label_AG.Size = New System.Drawing.Size(135, 18)
        Me.Label_AG.TabIndex = 0
        Me.Label_AG.Text = "_Auftraggeber:"
        Me.Label_AG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bauort
        '
        Me.Panel_Bauort.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bauort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bauort.Controls.Add(Me.PictureBox_Print_Bauort)
        Me.Panel_Bauort.Controls.Add(Me.CheckBox_Print_Bauort)
        Me.Panel_Bauort.Controls.Add(Me.TextBox_Bauort)
        Me.Panel_Bauort.Controls.Add(Me.Label_Bauort)
        Me.Panel_Bauort.Location = New System.Drawing.Point(10, 110)
        Me.Panel_Bauort.Name = "Panel_Bauort"
        Me.Panel_Bauort.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bauort.TabIndex = 32
        '
        'PictureBox_Print_Bauort
        '
        Me.PictureBox_Print_Bauort.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_Bauort.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_Bauort.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_Bauort.Name = "PictureBox_Print_Bauort"
        Me.PictureBox_Print_Bauort.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_Bauort.TabIndex = 107
        Me.PictureBox_Print_Bauort.TabStop = False
        '
        'CheckBox_Print_Bauort
        '
        Me.CheckBox_Print_Bauort.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_Bauort.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_Bauort.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_Bauort.Name = "CheckBox_Print_Bauort"
        Me.CheckBox_Print_Bauort.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_Bauort.TabIndex = 106
        Me.CheckBox_Print_Bauort.TabStop = False
        Me.CheckBox_Print_Bauort.UseVisualStyleBackColor = False
        '
        'TextBox_Bauort
        '
        Me.TextBox_Bauort.BackColor = System.Drawing.Color.White
        Me.TextBox_Bauort.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bauort.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_Bauort.MaxLength = 255
        Me.TextBox_Bauort.Name = "TextBox_Bauort"
        Me.TextBox_Bauort.Size = New System.Drawing.Size(212, 20)
        Me.TextBox_Bauort.TabIndex = 1
        Me.TextBox_Bauort.Text = "-"
        Me.TextBox_Bauort.WordWrap = False
        '
        'Label_Bauort
        '
        Me.Label_Bauort.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bauort.ForeColor = System.Drawing.Color.Black
        Me.Label_Bauort.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bauort.Name = "Label_Bauort"
        Me.Label_Bauort.Size = New System.Drawing.Size(135, 18)
        Me.Label_Bauort.TabIndex = 0
        Me.Label_Bauort.Text = "_Bauort:"
        Me.Label_Bauort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bauwerk
        '
        Me.Panel_Bauwerk.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bauwerk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bauwerk.Controls.Add(Me.PictureBox_Print_Bauwerk)
        Me.Panel_Bauwerk.Controls.Add(Me.CheckBox_Print_Bauwerk)
        Me.Panel_Bauwerk.Controls.Add(Me.TextBox_Bauwerk)
        Me.Panel_Bauwerk.Controls.Add(Me.Label_Bauwerk)
        Me.Panel_Bauwerk.Location = New System.Drawing.Point(10, 85)
        Me.Panel_Bauwerk.Name = "Panel_Bauwerk"
        Me.Panel_Bauwerk.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bauwerk.TabIndex = 31
        '
        'PictureBox_Print_Bauwerk
        '
        Me.PictureBox_Print_Bauwerk.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_Bauwerk.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_Bauwerk.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_Bauwerk.Name = "PictureBox_Print_Bauwerk"
        Me.PictureBox_Print_Bauwerk.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_Bauwerk.TabIndex = 107
        Me.PictureBox_Print_Bauwerk.TabStop = False
        '
        'CheckBox_Print_Bauwerk
        '
        Me.CheckBox_Print_Bauwerk.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_Bauwerk.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_Bauwerk.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_Bauwerk.Name = "CheckBox_Print_Bauwerk"
        Me.CheckBox_Print_Bauwerk.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_Bauwerk.TabIndex = 106
        Me.CheckBox_Print_Bauwerk.TabStop = False
        Me.CheckBox_Print_Bauwerk.UseVisualStyleBackColor = False
        '
        'TextBox_Bauwerk
        '
        Me.TextBox_Bauwerk.BackColor = System.Drawing.Color.White
        Me.TextBox_Bauwerk.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bauwerk.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_Bauwerk.MaxLength = 255
        Me.TextBox_Bauwerk.Name = "TextBox_Bauwerk"
        Me.TextBox_Bauwerk.Size = New System.Drawing.Size(212, 20)
        Me.TextBox_Bauwerk.TabIndex = 1
        Me.TextBox_Bauwerk.Text = "-"
        Me.TextBox_Bauwerk.WordWrap = False
        '
        'Label_Bauwerk
        '
        Me.Label_Bauwerk.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bauwerk.ForeColor = System.Drawing.Color.Black
        Me.Label_Bauwerk.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bauwerk.Name = "Label_Bauwerk"
        Me.Label_Bauwerk.Size = New System.Drawing.Size(135, 18)
        Me.Label_Bauwerk.TabIndex = 0
        Me.Label_Bauwerk.Text = "_Bauwerk:"
        Me.Label_Bauwerk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bauherr
        '
        Me.Panel_Bauherr.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Bauherr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bauherr.Controls.Add(Me.PictureBox_Print_Bauherr)
        Me.Panel_Bauherr.Controls.Add(Me.CheckBox_Print_Bauherr)
        Me.Panel_Bauherr.Controls.Add(Me.TextBox_Bauherr)
        Me.Panel_Bauherr.Controls.Add(Me.Label_Bauherr)
        Me.Panel_Bauherr.Location = New System.Drawing.Point(10, 60)
        Me.Panel_Bauherr.Name = "Panel_Bauherr"
        Me.Panel_Bauherr.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Bauherr.TabIndex = 30
        '
        'PictureBox_Print_Bauherr
        '
        Me.PictureBox_Print_Bauherr.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_Bauherr.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_Bauherr.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_Bauherr.Name = "PictureBox_Print_Bauherr"
        Me.PictureBox_Print_Bauherr.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_Bauherr.TabIndex = 107
        Me.PictureBox_Print_Bauherr.TabStop = False
        '
        'CheckBox_Print_Bauherr
        '
        Me.CheckBox_Print_Bauherr.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_Bauherr.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_Bauherr.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_Bauherr.Name = "CheckBox_Print_Bauherr"
        Me.CheckBox_Print_Bauherr.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_Bauherr.TabIndex = 106
        Me.CheckBox_Print_Bauherr.TabStop = False
        Me.CheckBox_Print_Bauherr.UseVisualStyleBackColor = False
        '
        'TextBox_Bauherr
        '
        Me.TextBox_Bauherr.BackColor = System.Drawing.Color.White
        Me.TextBox_Bauherr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Bauherr.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_Bauherr.MaxLength = 255
        Me.TextBox_Bauherr.Name = "TextBox_Bauherr"
        Me.TextBox_Bauherr.Size = New System.Drawing.Size(212, 20)
        Me.TextBox_Bauherr.TabIndex = 1
        Me.TextBox_Bauherr.Text = "-"
        Me.TextBox_Bauherr.WordWrap = False
        '
        'Label_Bauherr
        '
        Me.Label_Bauherr.BackColor = System.Drawing.Color.Transparent
        Me.Label_Bauherr.ForeColor = System.Drawing.Color.Black
        Me.Label_Bauherr.Location = New System.Drawing.Point(5, 2)
        Me.Label_Bauherr.Name = "Label_Bauherr"
        Me.Label_Bauherr.Size = New System.Drawing.Size(135, 18)
        Me.Label_Bauherr.TabIndex = 0
        Me.Label_Bauherr.Text = "_Bauherr:"
        Me.Label_Bauherr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Projekt_Nr
        '
        Me.Panel_Projekt_Nr.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Projekt_Nr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Projekt_Nr.Controls.Add(Me.PictureBox_Print_Projekt_Nr)
        Me.Panel_Projekt_Nr.Controls.Add(Me.CheckBox_Print_Projekt_Nr)
        Me.Panel_Projekt_Nr.Controls.Add(Me.TextBox_Projekt_Nr)
        Me.Panel_Projekt_Nr.Controls.Add(Me.Label_Projekt_Nr)
        Me.Panel_Projekt_Nr.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Projekt_Nr.Name = "Panel_Projekt_Nr"
        Me.Panel_Projekt_Nr.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Projekt_Nr.TabIndex = 29
        '
        'PictureBox_Print_Projekt_Nr
        '
        Me.PictureBox_Print_Projekt_Nr.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_Projekt_Nr.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_Projekt_Nr.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_Projekt_Nr.Name = "PictureBox_Print_Projekt_Nr"
        Me.PictureBox_Print_Projekt_Nr.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_Projekt_Nr.TabIndex = 107
        Me.PictureBox_Print_Projekt_Nr.TabStop = False
        '
        'CheckBox_Print_Projekt_Nr
        '
        Me.CheckBox_Print_Projekt_Nr.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_Projekt_Nr.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_Projekt_Nr.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_Projekt_Nr.Name = "CheckBox_Print_Projekt_Nr"
        Me.CheckBox_Print_Projekt_Nr.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_Projekt_Nr.TabIndex = 106
        Me.CheckBox_Print_Projekt_Nr.TabStop = False
        Me.CheckBox_Print_Projekt_Nr.UseVisualStyleBackColor = False
        '
        'TextBox_Projekt_Nr
        '
        Me.TextBox_Projekt_Nr.BackColor = System.Drawing.Color.White
        Me.TextBox_Projekt_Nr.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Projekt_Nr.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_Projekt_Nr.MaxLength = 255
        Me.TextBox_Projekt_Nr.Name = "TextBox_Projekt_Nr"
        Me.TextBox_Projekt_Nr.Size = New System.Drawing.Size(212, 20)
        Me.TextBox_Projekt_Nr.TabIndex = 1
        Me.TextBox_Projekt_Nr.Text = "-"
        Me.TextBox_Projekt_Nr.WordWrap = False
        '
        'Label_Projekt_Nr
        '
        Me.Label_Projekt_Nr.BackColor = System.Drawing.Color.Transparent
        Me.Label_Projekt_Nr.ForeColor = System.Drawing.Color.Black
        Me.Label_Projekt_Nr.Location = New System.Drawing.Point(5, 2)
        Me.Label_Projekt_Nr.Name = "Label_Projekt_Nr"
        Me.Label_Projekt_Nr.Size = New System.Drawing.Size(135, 18)
        Me.Label_Projekt_Nr.TabIndex = 0
        Me.Label_Projekt_Nr.Text = "_Projekt-Nr.:"
        Me.Label_Projekt_Nr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Projekt
        '
        Me.Panel_Projekt.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_Projekt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Projekt.Controls.Add(Me.PictureBox_Print_Projekt)
        Me.Panel_Projekt.Controls.Add(Me.CheckBox_Print_Projekt)
        Me.Panel_Projekt.Controls.Add(Me.TextBox_Projekt)
        Me.Panel_Projekt.Controls.Add(Me.Label_Projekt)
        Me.Panel_Projekt.Location = New System.Drawing.Point(10, 10)
        Me.Panel_Projekt.Name = "Panel_Projekt"
        Me.Panel_Projekt.Size = New System.Drawing.Size(400, 22)
        Me.Panel_Projekt.TabIndex = 28
        '
        'PictureBox_Print_Projekt
        '
        Me.PictureBox_Print_Projekt.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Print_Projekt.Image = My.Resources.Resources.printer_16
        Me.PictureBox_Print_Projekt.Location = New System.Drawing.Point(380, 3)
        Me.PictureBox_Print_Projekt.Name = "PictureBox_Print_Projekt"
        Me.PictureBox_Print_Projekt.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Print_Projekt.TabIndex = 107
        Me.PictureBox_Print_Projekt.TabStop = False
        '
        'CheckBox_Print_Projekt
        '
        Me.CheckBox_Print_Projekt.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Print_Projekt.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Print_Projekt.Location = New System.Drawing.Point(360, 4)
        Me.CheckBox_Print_Projekt.Name = "CheckBox_Print_Projekt"
        Me.CheckBox_Print_Projekt.Size = New System.Drawing.Size(17, 17)
        Me.CheckBox_Print_Projekt.TabIndex = 106
        Me.CheckBox_Print_Projekt.TabStop = False
        Me.CheckBox_Print_Projekt.UseMnemonic = False
        Me.CheckBox_Print_Projekt.UseVisualStyleBackColor = False
        '
        'TextBox_Projekt
        '
        Me.TextBox_Projekt.BackColor = System.Drawing.Color.White
        Me.TextBox_Projekt.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Projekt.Location = New System.Drawing.Point(140, 2)
        Me.TextBox_Projekt.MaxLength = 255
        Me.TextBox_Projekt.Name = "TextBox_Projekt"
        Me.TextBox_Projekt.Size = New System.Drawing.Size(212, 20)
        Me.TextBox_Projekt.TabIndex = 1
        Me.TextBox_Projekt.Text = "-"
        Me.TextBox_Projekt.WordWrap = False
        '
        'Label_Projekt
        '
        Me.Label_Projekt.BackColor = System.Drawing.Color.Transparent
        Me.Label_Projekt.ForeColor = System.Drawing.Color.Black
        Me.Label_Projekt.Location = New System.Drawing.Point(5, 2)
        Me.Label_Projekt.Name = "Label_Projekt"
        Me.Label_Projekt.Size = New System.Drawing.Size(135, 18)
        Me.Label_Projekt.TabIndex = 0
        Me.Label_Projekt.Text = "_Projekt:"
        Me.Label_Projekt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(352, 432)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 49
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Form_SYSALIO_AS_ProjectData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(431, 473)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_AS_PD)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_AS_ProjectData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_AS_ProjectData"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_AS_PD.ResumeLayout(False)
        Me.Panel_AS_PD.PerformLayout()
        Me.Panel_Override_PD.ResumeLayout(False)
        Me.Panel_Zeichner.ResumeLayout(False)
        Me.Panel_Zeichner.PerformLayout()
        CType(Me.PictureBox_Print_Zeichner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Datum_Konstruktion.ResumeLayout(False)
        Me.Panel_Datum_Konstruktion.PerformLayout()
        CType(Me.PictureBox_Print_Datum_Konstruktion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Konstrukteur.ResumeLayout(False)
        Me.Panel_Konstrukteur.PerformLayout()
        CType(Me.PictureBox_Print_Konstrukteur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Datum_Auftrag.ResumeLayout(False)
        Me.Panel_Datum_Auftrag.PerformLayout()
        CType(Me.PictureBox_Print_Datum_Auftrag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_AG.ResumeLayout(False)
        Me.Panel_AG.PerformLayout()
        CType(Me.PictureBox_Print_AG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bauort.ResumeLayout(False)
        Me.Panel_Bauort.PerformLayout()
        CType(Me.PictureBox_Print_Bauort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bauwerk.ResumeLayout(False)
        Me.Panel_Bauwerk.PerformLayout()
        CType(Me.PictureBox_Print_Bauwerk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bauherr.ResumeLayout(False)
        Me.Panel_Bauherr.PerformLayout()
        CType(Me.PictureBox_Print_Bauherr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Projekt_Nr.ResumeLayout(False)
        Me.Panel_Projekt_Nr.PerformLayout()
        CType(Me.PictureBox_Print_Projekt_Nr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Projekt.ResumeLayout(False)
        Me.Panel_Projekt.PerformLayout()
        CType(Me.PictureBox_Print_Projekt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_Head As Panel
    Friend WithEvents Label_Head As Label
    Friend WithEvents Panel_HeadIcon As Panel
    Friend WithEvents Panel_Buttonbar As Panel
    Friend WithEvents Button_Cancel As Button
    Friend WithEvents Button_Apply As Button
    Friend WithEvents Panel_AS_PD As Panel
    Friend WithEvents Panel_Projekt As Panel
    Friend WithEvents TextBox_Projekt As TextBox
    Friend WithEvents Label_Projekt As Label
    Friend WithEvents PictureBox_Print_Projekt As PictureBox
    Friend WithEvents CheckBox_Print_Projekt As CheckBox
    Friend WithEvents Panel_Projekt_Nr As Panel
    Friend WithEvents PictureBox_Print_Projekt_Nr As PictureBox
    Friend WithEvents CheckBox_Print_Projekt_Nr As CheckBox
    Friend WithEvents TextBox_Projekt_Nr As TextBox
    Friend WithEvents Label_Projekt_Nr As Label
    Friend WithEvents Panel_Bauherr As Panel
    Friend WithEvents PictureBox_Print_Bauherr As PictureBox
    Friend WithEvents CheckBox_Print_Bauherr As CheckBox
    Friend WithEvents TextBox_Bauherr As TextBox
    Friend WithEvents Label_Bauherr As Label
    Friend WithEvents Panel_Bauwerk As Panel
    Friend WithEvents PictureBox_Print_Bauwerk As PictureBox
    Friend WithEvents CheckBox_Print_Bauwerk As CheckBox
    Friend WithEvents TextBox_Bauwerk As TextBox
    Friend WithEvents Label_Bauwerk As Label
    Friend WithEvents Panel_Bauort As Panel
    Friend WithEvents PictureBox_Print_Bauort As PictureBox
    Friend WithEvents CheckBox_Print_Bauort As CheckBox
    Friend WithEvents TextBox_Bauort As TextBox
    Friend WithEvents Label_Bauort As Label
    Friend WithEvents Panel_AG As Panel
    Friend WithEvents PictureBox_Print_AG As PictureBox
    Friend WithEvents CheckBox_Print_AG As CheckBox
    Friend WithEvents TextBox_AG As TextBox
    Friend WithEvents Label_AG As Label
    Friend WithEvents Panel_Datum_Auftrag As Panel
    Friend WithEvents PictureBox_Print_Datum_Auftrag As PictureBox
    Friend WithEvents CheckBox_Print_Datum_Auftrag As CheckBox
    Friend WithEvents Label_Datum_Auftrag As Label
    Friend WithEvents Panel_Zeichner As Panel
    Friend WithEvents PictureBox_Print_Zeichner As PictureBox
    Friend WithEvents CheckBox_Print_Zeichner As CheckBox
    Friend WithEvents TextBox_Zeichner As TextBox
    Friend WithEvents Label_Zeichner As Label
    Friend WithEvents Panel_Datum_Konstruktion As Panel
    Friend WithEvents PictureBox_Print_Datum_Konstruktion As PictureBox
    Friend WithEvents CheckBox_Print_Datum_Konstruktion As CheckBox
    Friend WithEvents TextBox_Datum_Konstruktion As TextBox
    Friend WithEvents Label_Datum_Konstruktion As Label
    Friend WithEvents Panel_Konstrukteur As Panel
    Friend WithEvents PictureBox_Print_Konstrukteur As PictureBox
    Friend WithEvents CheckBox_Print_Konstrukteur As CheckBox
    Friend WithEvents TextBox_Konstrukteur As TextBox
    Friend WithEvents Label_Konstrukteur As Label
    Friend WithEvents TextBox_Datum_Auftrag As TextBox
    Friend WithEvents Button_Focus As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents DateTimePicker_Auftrag As DateTimePicker
    Friend WithEvents DateTimePicker_Konstruktion As DateTimePicker
    Friend WithEvents Label_Div1 As Label
    Friend WithEvents Panel_Override_PD As Panel
    Friend WithEvents CheckBox_Override_PD As CheckBox
    Friend WithEvents Label_Head_Settings As Label
End Class
