<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_datastructure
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_datastructure))
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel_PDF = New System.Windows.Forms.Panel()
        Me.Panel_FileName = New System.Windows.Forms.Panel()
        Me.Label_FilenameExample = New System.Windows.Forms.Label()
        Me.Panel_LinkChar = New System.Windows.Forms.Panel()
        Me.TextBox_LinkChar = New System.Windows.Forms.TextBox()
        Me.Label_LinkChar = New System.Windows.Forms.Label()
        Me.RadioButton_FN2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_FN1 = New System.Windows.Forms.RadioButton()
        Me.Label_PDF_Rules_FileName = New System.Windows.Forms.Label()
        Me.PictureBox_PDF = New System.Windows.Forms.PictureBox()
        Me.Panel_PDF_ShowButton = New System.Windows.Forms.Panel()
        Me.CheckBox_PDF_ShowButton = New System.Windows.Forms.CheckBox()
        Me.Panel_BaseFolder = New System.Windows.Forms.Panel()
        Me.Label_Div1 = New System.Windows.Forms.Label()
        Me.Label_Path_PDF = New System.Windows.Forms.Label()
        Me.Label_PDF_BaseFolder = New System.Windows.Forms.Label()
        Me.Button_SetPath_PDF = New System.Windows.Forms.Button()
        Me.Panel_SubFolder = New System.Windows.Forms.Panel()
        Me.Label_Div2 = New System.Windows.Forms.Label()
        Me.Label_Path_PD = New System.Windows.Forms.Label()
        Me.Button_ProjectDescription = New System.Windows.Forms.Button()
        Me.Label_PDF_Rules_Subfolder = New System.Windows.Forms.Label()
        Me.Panel_Chars = New System.Windows.Forms.Panel()
        Me.TextBox_Chars = New System.Windows.Forms.TextBox()
        Me.Label_Chars = New System.Windows.Forms.Label()
        Me.RadioButton_RS3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_RS2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_RS1 = New System.Windows.Forms.RadioButton()
        Me.Label_PDF = New System.Windows.Forms.Label()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_UserData = New System.Windows.Forms.Panel()
        Me.Label_Path_UserData = New System.Windows.Forms.Label()
        Me.Button_SetPath_UserData = New System.Windows.Forms.Button()
        Me.Label_UserData = New System.Windows.Forms.Label()
        Me.Panel_PDF.SuspendLayout()
        Me.Panel_FileName.SuspendLayout()
        Me.Panel_LinkChar.SuspendLayout()
        CType(Me.PictureBox_PDF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PDF_ShowButton.SuspendLayout()
        Me.Panel_BaseFolder.SuspendLayout()
        Me.Panel_SubFolder.SuspendLayout()
        Me.Panel_Chars.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_UserData.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(472, 629)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 67
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_PDF
        '
        Me.Panel_PDF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_PDF.Controls.Add(Me.Panel_FileName)
        Me.Panel_PDF.Controls.Add(Me.PictureBox_PDF)
        Me.Panel_PDF.Controls.Add(Me.Panel_PDF_ShowButton)
        Me.Panel_PDF.Controls.Add(Me.Panel_BaseFolder)
        Me.Panel_PDF.Controls.Add(Me.Panel_SubFolder)
        Me.Panel_PDF.Controls.Add(Me.Label_PDF)
        Me.Panel_PDF.Location = New System.Drawing.Point(0, 135)
        Me.Panel_PDF.Name = "Panel_PDF"
        Me.Panel_PDF.Size = New System.Drawing.Size(550, 430)
        Me.Panel_PDF.TabIndex = 69
        '
        'Panel_FileName
        '
        Me.Panel_FileName.Controls.Add(Me.Label_FilenameExample)
        Me.Panel_FileName.Controls.Add(Me.Panel_LinkChar)
        Me.Panel_FileName.Controls.Add(Me.RadioButton_FN2)
        Me.Panel_FileName.Controls.Add(Me.RadioButton_FN1)
        Me.Panel_FileName.Controls.Add(Me.Label_PDF_Rules_FileName)
        Me.Panel_FileName.Location = New System.Drawing.Point(0, 309)
        Me.Panel_FileName.Name = "Panel_FileName"
        Me.Panel_FileName.Size = New System.Drawing.Size(550, 118)
        Me.Panel_FileName.TabIndex = 101
        '
        'Label_FilenameExample
        '
        Me.Label_FilenameExample.AutoSize = True
        Me.Label_FilenameExample.BackColor = System.Drawing.Color.Transparent
        Me.Label_FilenameExample.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FilenameExample.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_FilenameExample.Location = New System.Drawing.Point(30, 100)
        Me.Label_FilenameExample.Name = "Label_FilenameExample"
        Me.Label_FilenameExample.Size = New System.Drawing.Size(294, 15)
        Me.Label_FilenameExample.TabIndex = 102
        Me.Label_FilenameExample.Text = "_Beispiel für den Dateinamen: 12345-Benennung.pdf"
        '
        'Panel_LinkChar
        '
        Me.Panel_LinkChar.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_LinkChar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_LinkChar.Controls.Add(Me.TextBox_LinkChar)
        Me.Panel_LinkChar.Controls.Add(Me.Label_LinkChar)
        Me.Panel_LinkChar.Location = New System.Drawing.Point(30, 70)
        Me.Panel_LinkChar.Name = "Panel_LinkChar"
        Me.Panel_LinkChar.Size = New System.Drawing.Size(200, 22)
        Me.Panel_LinkChar.TabIndex = 101
        '
        'TextBox_LinkChar
        '
        Me.TextBox_LinkChar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_LinkChar.ForeColor = System.Drawing.Color.Black
        Me.TextBox_LinkChar.Location = New System.Drawing.Point(171, 1)
        Me.TextBox_LinkChar.MaxLength = 3
        Me.TextBox_LinkChar.Name = "TextBox_LinkChar"
        Me.TextBox_LinkChar.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_LinkChar.TabIndex = 1
        Me.TextBox_LinkChar.Text = "-"
        Me.TextBox_LinkChar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_LinkChar.WordWrap = False
        '
        'Label_LinkChar
        '
        Me.Label_LinkChar.BackColor = System.Drawing.Color.Transparent
        Me.Label_LinkChar.ForeColor = System.Drawing.Color.Black
        Me.Label_LinkChar.Location = New System.Drawing.Point(5, 2)
        Me.Label_LinkChar.Name = "Label_LinkChar"
        Me.Label_LinkChar.Size = New System.Drawing.Size(164, 18)
        Me.Label_LinkChar.TabIndex = 0
        Me.Label_LinkChar.Text = "_Verbindungszeichen (max. 3):"
        Me.Label_LinkChar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButton_FN2
        '
        Me.RadioButton_FN2.AutoSize = True
        Me.RadioButton_FN2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_FN2.Location = New System.Drawing.Point(12, 50)
        Me.RadioButton_FN2.Name = "RadioButton_FN2"
        Me.RadioButton_FN2.Size = New System.Drawing.Size(363, 17)
        Me.RadioButton_FN2.TabIndex = 100
        Me.RadioButton_FN2.Text = "_Dateiname = Zeichnungs-Nr.    & Verbindungszeichen &    Benennung "
        Me.RadioButton_FN2.UseMnemonic = False
        Me.RadioButton_FN2.UseVisualStyleBackColor = True
        '
        'RadioButton_FN1
        '
        Me.RadioButton_FN1.AutoSize = True
        Me.RadioButton_FN1.Checked = True
        Me.RadioButton_FN1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_FN1.Location = New System.Drawing.Point(12, 30)
        Me.RadioButton_FN1.Name = "RadioButton_FN1"
        Me.RadioButton_FN1.Size = New System.Drawing.Size(167, 17)
        Me.RadioButton_FN1.TabIndex = 99
        Me.RadioButton_FN1.TabStop = True
        Me.RadioButton_FN1.Text = "_Dateiname = Zeichnungs-Nr."
        Me.RadioButton_FN1.UseVisualStyleBackColor = True
        '
        'Label_PDF_Rules_FileName
        '
        Me.Label_PDF_Rules_FileName.AutoSize = True
        Me.Label_PDF_Rules_FileName.BackColor = System.Drawing.Color.Transparent
        Me.Label_PDF_Rules_FileName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PDF_Rules_FileName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_PDF_Rules_FileName.Location = New System.Drawing.Point(10, 6)
        Me.Label_PDF_Rules_FileName.Name = "Label_PDF_Rules_FileName"
        Me.Label_PDF_Rules_FileName.Size = New System.Drawing.Size(304, 18)
        Me.Label_PDF_Rules_FileName.TabIndex = 98
        Me.Label_PDF_Rules_FileName.Text = "_Regel für automatische Dateinamen-Erstellung"
        '
        'PictureBox_PDF
        '
        Me.PictureBox_PDF.Image = My.Resources.Resources.pdf_24
        Me.PictureBox_PDF.Location = New System.Drawing.Point(10, 30)
        Me.PictureBox_PDF.Name = "PictureBox_PDF"
        Me.PictureBox_PDF.Size = New System.Drawing.Size(26, 26)
        Me.PictureBox_PDF.TabIndex = 100
        Me.PictureBox_PDF.TabStop = False
        '
        'Panel_PDF_ShowButton
        '
        Me.Panel_PDF_ShowButton.BackColor = System.Drawing.Color.Transparent
        Me.Panel_PDF_ShowButton.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_PDF_ShowButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_PDF_ShowButton.Controls.Add(Me.CheckBox_PDF_ShowButton)
        Me.Panel_PDF_ShowButton.Location = New System.Drawing.Point(40, 32)
        Me.Panel_PDF_ShowButton.Name = "Panel_PDF_ShowButton"
        Me.Panel_PDF_ShowButton.Size = New System.Drawing.Size(500, 22)
        Me.Panel_PDF_ShowButton.TabIndex = 99
        '
        'CheckBox_PDF_ShowButton
        '
        Me.CheckBox_PDF_ShowButton.AutoSize = True
        Me.CheckBox_PDF_ShowButton.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_PDF_ShowButton.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_PDF_ShowButton.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_PDF_ShowButton.Name = "CheckBox_PDF_ShowButton"
        Me.CheckBox_PDF_ShowButton.Size = New System.Drawing.Size(312, 17)
        Me.CheckBox_PDF_ShowButton.TabIndex = 1
        Me.CheckBox_PDF_ShowButton.Text = "_Verknüpfungen mit PDF-Zeichnungsdokumenten aktivieren"
        Me.CheckBox_PDF_ShowButton.UseVisualStyleBackColor = False
        '
        'Panel_BaseFolder
        '
        Me.Panel_BaseFolder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_BaseFolder.Controls.Add(Me.Label_Div1)
        Me.Panel_BaseFolder.Controls.Add(Me.Label_Path_PDF)
        Me.Panel_BaseFolder.Controls.Add(Me.Label_PDF_BaseFolder)
        Me.Panel_BaseFolder.Controls.Add(Me.Button_SetPath_PDF)
        Me.Panel_BaseFolder.Location = New System.Drawing.Point(0, 60)
        Me.Panel_BaseFolder.Name = "Panel_BaseFolder"
        Me.Panel_BaseFolder.Size = New System.Drawing.Size(550, 94)
        Me.Panel_BaseFolder.TabIndex = 98
        '
        'Label_Div1
        '
        Me.Label_Div1.BackColor = System.Drawing.Color.LightGray
        Me.Label_Div1.Location = New System.Drawing.Point(6, 89)
        Me.Label_Div1.Name = "Label_Div1"
        Me.Label_Div1.Size = New System.Drawing.Size(538, 1)
        Me.Label_Div1.TabIndex = 103
        '
        'Label_Path_PDF
        '
        Me.Label_Path_PDF.AutoEllipsis = True
        Me.Label_Path_PDF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Path_PDF.ForeColor = System.Drawing.Color.Black
        Me.Label_Path_PDF.Location = New System.Drawing.Point(12, 60)
        Me.Label_Path_PDF.Name = "Label_Path_PDF"
        Me.Label_Path_PDF.Size = New System.Drawing.Size(526, 20)
        Me.Label_Path_PDF.TabIndex = 97
        Me.Label_Path_PDF.Text = "-------------------_Pfad---------------------------------------------------------------------------------------------------------------------------------------"
        Me.Label_Path_PDF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_PDF_BaseFolder
        '
        Me.Label_PDF_BaseFolder.AutoSize = True
        Me.Label_PDF_BaseFolder.BackColor = System.Drawing.Color.Transparent
        Me.Label_PDF_BaseFolder.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PDF_BaseFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_PDF_BaseFolder.Location = New System.Drawing.Point(10, 6)
        Me.Label_PDF_BaseFolder.Name = "Label_PDF_BaseFolder"
        Me.Label_PDF_BaseFolder.Size = New System.Drawing.Size(288, 18)
        Me.Label_PDF_BaseFolder.TabIndex = 96
        Me.Label_PDF_BaseFolder.Text = "_Basisordner (Ablageort für PDF-Dokumente)"
        '
        'Button_SetPath_PDF
        '
        Me.Button_SetPath_PDF.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetPath_PDF.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetPath_PDF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetPath_PDF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetPath_PDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetPath_PDF.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetPath_PDF.ForeColor = System.Drawing.Color.Black
        Me.Button_SetPath_PDF.Image = My.Resources.Resources.open_16
        Me.Button_SetPath_PDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetPath_PDF.Location = New System.Drawing.Point(30, 30)
        Me.Button_SetPath_PDF.Name = "Button_SetPath_PDF"
        Me.Button_SetPath_PDF.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetPath_PDF.TabIndex = 95
        Me.Button_SetPath_PDF.TabStop = False
        Me.Button_SetPath_PDF.Text = "_Pfad zuweisen"
        Me.Button_SetPath_PDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetPath_PDF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetPath_PDF.UseVisualStyleBackColor = False
        '
        'Panel_SubFolder
        '
        Me.Panel_SubFolder.Controls.Add(Me.Label_Div2)
        Me.Panel_SubFolder.Controls.Add(Me.Label_Path_PD)
        Me.Panel_SubFolder.Controls.Add(Me.Button_ProjectDescription)
        Me.Panel_SubFolder.Controls.Add(Me.Label_PDF_Rules_Subfolder)
        Me.Panel_SubFolder.Controls.Add(Me.Panel_Chars)
        Me.Panel_SubFolder.Controls.Add(Me.RadioButton_RS3)
        Me.Panel_SubFolder.Controls.Add(Me.RadioButton_RS2)
        Me.Panel_SubFolder.Controls.Add(Me.RadioButton_RS1)
        Me.Panel_SubFolder.Location = New System.Drawing.Point(0, 154)
        Me.Panel_SubFolder.Name = "Panel_SubFolder"
        Me.Panel_SubFolder.Size = New System.Drawing.Size(550, 155)
        Me.Panel_SubFolder.TabIndex = 96
        '
        'Label_Div2
        '
        Me.Label_Div2.BackColor = System.Drawing.Color.LightGray
        Me.Label_Div2.Location = New System.Drawing.Point(6, 150)
        Me.Label_Div2.Name = "Label_Div2"
        Me.Label_Div2.Size = New System.Drawing.Size(538, 1)
        Me.Label_Div2.TabIndex = 104
        '
        'Label_Path_PD
        '
        Me.Label_Path_PD.AutoEllipsis = True
        Me.Label_Path_PD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Path_PD.ForeColor = System.Drawing.Color.Black
        Me.Label_Path_PD.Location = New System.Drawing.Point(200, 76)
        Me.Label_Path_PD.Name = "Label_Path_PD"
        Me.Label_Path_PD.Size = New System.Drawing.Size(340, 20)
        Me.Label_Path_PD.TabIndex = 99
        Me.Label_Path_PD.Text = "-"
        Me.Label_Path_PD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_ProjectDescription
        '
        Me.Button_ProjectDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_ProjectDescription.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_ProjectDescription.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_ProjectDescription.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_ProjectDescription.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_ProjectDescription.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ProjectDescription.ForeColor = System.Drawing.Color.Black
        Me.Button_ProjectDescription.Image = My.Resources.Resources.projectdescr_16
        Me.Button_ProjectDescription.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_ProjectDescription.Location = New System.Drawing.Point(30, 70)
        Me.Button_ProjectDescription.Name = "Button_ProjectDescription"
        Me.Button_ProjectDescription.Size = New System.Drawing.Size(161, 26)
        Me.Button_ProjectDescription.TabIndex = 98
        Me.Button_ProjectDescription.TabStop = False
        Me.Button_ProjectDescription.Text = "_Projektbeschreibung"
        Me.Button_ProjectDescription.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ProjectDescription.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ProjectDescription.UseVisualStyleBackColor = False
        '
        'Label_PDF_Rules_Subfolder
        '
        Me.Label_PDF_Rules_Subfolder.AutoSize = True
        Me.Label_PDF_Rules_Subfolder.BackColor = System.Drawing.Color.Transparent
        Me.Label_PDF_Rules_Subfolder.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PDF_Rules_Subfolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_PDF_Rules_Subfolder.Location = New System.Drawing.Point(10, 6)
        Me.Label_PDF_Rules_Subfolder.Name = "Label_PDF_Rules_Subfolder"
        Me.Label_PDF_Rules_Subfolder.Size = New System.Drawing.Size(152, 18)
        Me.Label_PDF_Rules_Subfolder.TabIndex = 96
        Me.Label_PDF_Rules_Subfolder.Text = "_Regel für Unterordner"
        '
        'Panel_Chars
        '
        Me.Panel_Chars.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Chars.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Chars.Controls.Add(Me.TextBox_Chars)
        Me.Panel_Chars.Controls.Add(Me.Label_Chars)
        Me.Panel_Chars.Location = New System.Drawing.Point(30, 120)
        Me.Panel_Chars.Name = "Panel_Chars"
        Me.Panel_Chars.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Chars.TabIndex = 16
        '
        'TextBox_Chars
        '
        Me.TextBox_Chars.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Chars.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Chars.Location = New System.Drawing.Point(171, 1)
        Me.TextBox_Chars.MaxLength = 2
        Me.TextBox_Chars.Name = "TextBox_Chars"
        Me.TextBox_Chars.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_Chars.TabIndex = 1
        Me.TextBox_Chars.Text = "99"
        Me.TextBox_Chars.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Chars.WordWrap = False
        '
        'Label_Chars
        '
        Me.Label_Chars.BackColor = System.Drawing.Color.Transparent
        Me.Label_Chars.ForeColor = System.Drawing.Color.Black
        Me.Label_Chars.Location = New System.Drawing.Point(5, 2)
        Me.Label_Chars.Name = "Label_Chars"
        Me.Label_Chars.Size = New System.Drawing.Size(164, 18)
        Me.Label_Chars.TabIndex = 0
        Me.Label_Chars.Text = "_Anzahl der Zeichen (1...99):"
        Me.Label_Chars.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButton_RS3
        '
        Me.RadioButton_RS3.AutoSize = True
        Me.RadioButton_RS3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_RS3.Location = New System.Drawing.Point(12, 100)
        Me.RadioButton_RS3.Name = "RadioButton_RS3"
        Me.RadioButton_RS3.Size = New System.Drawing.Size(335, 17)
        Me.RadioButton_RS3.TabIndex = 3
        Me.RadioButton_RS3.Text = "_automatisch n... Anfangszeichen der Zeichnungs-Nr. verwenden"
        Me.RadioButton_RS3.UseVisualStyleBackColor = True
        '
        'RadioButton_RS2
        '
        Me.RadioButton_RS2.AutoSize = True
        Me.RadioButton_RS2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_RS2.Location = New System.Drawing.Point(12, 50)
        Me.RadioButton_RS2.Name = "RadioButton_RS2"
        Me.RadioButton_RS2.Size = New System.Drawing.Size(456, 17)
        Me.RadioButton_RS2.TabIndex = 2
        Me.RadioButton_RS2.Text = "_automatisch Projekt-Nr. (aus Projektbeschreibung) als Unterordner-Benennung verwenden"
        Me.RadioButton_RS2.UseVisualStyleBackColor = True
        '
        'RadioButton_RS1
        '
        Me.RadioButton_RS1.AutoSize = True
        Me.RadioButton_RS1.Checked = True
        Me.RadioButton_RS1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_RS1.Location = New System.Drawing.Point(12, 30)
        Me.RadioButton_RS1.Name = "RadioButton_RS1"
        Me.RadioButton_RS1.Size = New System.Drawing.Size(265, 17)
        Me.RadioButton_RS1.TabIndex = 1
        Me.RadioButton_RS1.TabStop = True
        Me.RadioButton_RS1.Text = "_keine Regel (es wird kein Unterordner verwendet)"
        Me.RadioButton_RS1.UseVisualStyleBackColor = True
        '
        'Label_PDF
        '
        Me.Label_PDF.AutoSize = True
        Me.Label_PDF.BackColor = System.Drawing.Color.Transparent
        Me.Label_PDF.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PDF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_PDF.Location = New System.Drawing.Point(10, 6)
        Me.Label_PDF.Name = "Label_PDF"
        Me.Label_PDF.Size = New System.Drawing.Size(357, 19)
        Me.Label_PDF.TabIndex = 92
        Me.Label_PDF.Text = "_Regeln für verknüpfte PDF-Zeichnungsdokumente"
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
        Me.Button_Cancel.Location = New System.Drawing.Point(392, 9)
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
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 580)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(640, 43)
        Me.Panel_Buttonbar.TabIndex = 68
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
        Me.Button_Apply.Location = New System.Drawing.Point(270, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 8
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(640, 38)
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
        Me.Label_Head.Size = New System.Drawing.Size(135, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_Daten-Struktur"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.datastructure_32
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Panel_UserData
        '
        Me.Panel_UserData.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_UserData.Controls.Add(Me.Label_Path_UserData)
        Me.Panel_UserData.Controls.Add(Me.Button_SetPath_UserData)
        Me.Panel_UserData.Controls.Add(Me.Label_UserData)
        Me.Panel_UserData.Location = New System.Drawing.Point(0, 39)
        Me.Panel_UserData.Name = "Panel_UserData"
        Me.Panel_UserData.Size = New System.Drawing.Size(550, 96)
        Me.Panel_UserData.TabIndex = 70
        '
        'Label_Path_UserData
        '
        Me.Label_Path_UserData.AutoEllipsis = True
        Me.Label_Path_UserData.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label_Path_UserData.ForeColor = System.Drawing.Color.Black
        Me.Label_Path_UserData.Location = New System.Drawing.Point(12, 66)
        Me.Label_Path_UserData.Name = "Label_Path_UserData"
        Me.Label_Path_UserData.Size = New System.Drawing.Size(526, 20)
        Me.Label_Path_UserData.TabIndex = 99
        Me.Label_Path_UserData.Text = "-------------------_Pfad---------------------------------------------------------------------------------------------------------------------------------------"
        Me.Label_Path_UserData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_SetPath_UserData
        '
        Me.Button_SetPath_UserData.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_SetPath_UserData.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_SetPath_UserData.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SetPath_UserData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SetPath_UserData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SetPath_UserData.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetPath_UserData.ForeColor = System.Drawing.Color.Black
        Me.Button_SetPath_UserData.Image = My.Resources.Resources.open_16
        Me.Button_SetPath_UserData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SetPath_UserData.Location = New System.Drawing.Point(30, 36)
        Me.Button_SetPath_UserData.Name = "Button_SetPath_UserData"
        Me.Button_SetPath_UserData.Size = New System.Drawing.Size(161, 26)
        Me.Button_SetPath_UserData.TabIndex = 98
        Me.Button_SetPath_UserData.TabStop = False
        Me.Button_SetPath_UserData.Text = "_Pfad zuweisen"
        Me.Button_SetPath_UserData.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SetPath_UserData.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SetPath_UserData.UseVisualStyleBackColor = False
        '
        'Label_UserData
        '
        Me.Label_UserData.AutoSize = True
        Me.Label_UserData.BackColor = System.Drawing.Color.Transparent
        Me.Label_UserData.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_UserData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_UserData.Location = New System.Drawing.Point(10, 10)
        Me.Label_UserData.Name = "Label_UserData"
        Me.Label_UserData.Size = New System.Drawing.Size(384, 19)
        Me.Label_UserData.TabIndex = 93
        Me.Label_UserData.Text = "_Ordner für Datenbanken (Halbzeuge und Materialien)"
        '
        'frm_sysalio_datastructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(563, 663)
        Me.Controls.Add(Me.Panel_UserData)
        Me.Controls.Add(Me.Panel_PDF)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_datastructure"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_datastructure"
        Me.Panel_PDF.ResumeLayout(False)
        Me.Panel_PDF.PerformLayout()
        Me.Panel_FileName.ResumeLayout(False)
        Me.Panel_FileName.PerformLayout()
        Me.Panel_LinkChar.ResumeLayout(False)
        Me.Panel_LinkChar.PerformLayout()
        CType(Me.PictureBox_PDF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PDF_ShowButton.ResumeLayout(False)
        Me.Panel_PDF_ShowButton.PerformLayout()
        Me.Panel_BaseFolder.ResumeLayout(False)
        Me.Panel_BaseFolder.PerformLayout()
        Me.Panel_SubFolder.ResumeLayout(False)
        Me.Panel_SubFolder.PerformLayout()
        Me.Panel_Chars.ResumeLayout(False)
        Me.Panel_Chars.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_UserData.ResumeLayout(False)
        Me.Panel_UserData.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Panel_PDF As System.Windows.Forms.Panel
    Friend WithEvents Label_PDF As System.Windows.Forms.Label
    Friend WithEvents Panel_SubFolder As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_RS1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_RS2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_RS3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Chars As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Chars As System.Windows.Forms.TextBox
    Friend WithEvents Label_Chars As System.Windows.Forms.Label
    Friend WithEvents Label_PDF_Rules_Subfolder As System.Windows.Forms.Label
    Friend WithEvents Panel_BaseFolder As System.Windows.Forms.Panel
    Friend WithEvents Label_Path_PDF As System.Windows.Forms.Label
    Friend WithEvents Label_PDF_BaseFolder As System.Windows.Forms.Label
    Friend WithEvents Button_SetPath_PDF As System.Windows.Forms.Button
    Friend WithEvents Panel_PDF_ShowButton As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_PDF_ShowButton As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_PDF As System.Windows.Forms.PictureBox
    Friend WithEvents Button_ProjectDescription As System.Windows.Forms.Button
    Friend WithEvents Label_Path_PD As System.Windows.Forms.Label
    Friend WithEvents Panel_FileName As System.Windows.Forms.Panel
    Friend WithEvents Label_PDF_Rules_FileName As System.Windows.Forms.Label
    Friend WithEvents RadioButton_FN1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_FN2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_LinkChar As System.Windows.Forms.Panel
    Friend WithEvents TextBox_LinkChar As System.Windows.Forms.TextBox
    Friend WithEvents Label_LinkChar As System.Windows.Forms.Label
    Friend WithEvents Panel_UserData As System.Windows.Forms.Panel
    Friend WithEvents Label_Path_UserData As System.Windows.Forms.Label
    Friend WithEvents Button_SetPath_UserData As System.Windows.Forms.Button
    Friend WithEvents Label_UserData As System.Windows.Forms.Label
    Friend WithEvents Label_Div1 As System.Windows.Forms.Label
    Friend WithEvents Label_Div2 As System.Windows.Forms.Label
    Friend WithEvents Label_FilenameExample As System.Windows.Forms.Label
End Class
