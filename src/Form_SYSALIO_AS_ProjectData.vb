''' <summary>
''' Dialog for the ten project-data entries in sASteel_Import_PD(1..10), their print flags in
''' sAS_PD_Print and the override flag bASteel_Override_PD. An empty entry is held as "-".
''' sAS_PD_Print holds one character per field in the same order, from CheckState: "0" for unchecked
''' and "1" for checked. Load reads characters 0 to 9, so the string must be at least ten characters
''' long. Any digit other than 0 reads back as checked. Apply writes all values to sysalio.ini and sets
''' bProjectChanged_Save. Cancel closes without touching the globals.
''' </summary>
Public Class Form_SYSALIO_AS_ProjectData
    '
    '#########################################################################
    ' LOAD-Event (bei Aufruf)
    '******************************************************************************
    Private Sub Form_SYSALIO_AS_ProjectData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        '###################################################################################################
        '
        '   Change Language:
        '
        '   Default-Sprache für Designer: deutsch
        '   -------------------------------------
        '   
        '
        ' Sprache einstellen:
        '
        '----------------
        ' Globale Sprache
        '----------------
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)
        '
        '############################
        ' Size and Position of Items
        '############################
        '
        ' "Focus" Button (for RESET-FOCUS!!) auf POS.....(-100|-200)
        Button_Focus.Top = -100 : Button_Focus.Left = -200
        '
        '---------------------
        ' ClientSize of Form:
        '---------------------
        ClientSize = New Size(516, 287)
        '
        '-----------------
        ' Panel_AS_PD 
        '-----------------
        Panel_AS_PD.Top = 39 '
        '
        '-----------------
        ' Panel_Buttonbar 
        '-----------------
        Panel_Buttonbar.Top = Panel_AS_PD.Top + Panel_AS_PD.Height + 1
        '
        '-------------------
        ' ClientSize of Form:
        '-------------------
        ClientSize = New Size(Panel_AS_PD.Width, Panel_Buttonbar.Top + 44)
        '
        Button_Apply.Left = ClientSize.Width - 116 - 116 - 6 - 10 : Button_Cancel.Left = ClientSize.Width - 116 - 10
        '
        '############################################
        ' BackColor _> "Button_BG_Color"
        '############################################
        For Each oControl As Control In Panel_Buttonbar.Controls
            '
            If TypeOf oControl Is Button Then
                '
                CType(oControl, Button).BackColor = Button_BG_Color
                ' Applied to each Button directly inside Panel_Buttonbar. Controls nested in a
                ' further container of that panel are not visited, because Controls lists only
                ' direct children.
                CType(oControl, Button).FlatStyle = FlatStyle.Flat
                CType(oControl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(oControl, Button).FlatAppearance.BorderSize = 1
                ' The FlatAppearance colors show only because FlatStyle was set to Flat above;
                ' under the Standard style they would have no visible effect, so keep that
                ' assignment if these colors are changed.
                CType(oControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(oControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                '
            End If
            '
        Next


        '
        ' Change Language
        '
        Language_Set()


        '
        '#########################################
        '
        '   Text-Items...
        '
        '#########################################
        '
        For i As Integer = 1 To 10
            '
            If sASteel_Import_PD(i) = Nothing Then sASteel_Import_PD(i) = "-"
            '
        Next
        '
        ' Projekt 
        If sASteel_Import_PD(1).Length > 0 Then TextBox_Projekt.Text = sASteel_Import_PD(1) Else TextBox_Projekt.Text = "-"
        ' Projekt-Nr. 
        If sASteel_Import_PD(2).Length > 0 Then TextBox_Projekt_Nr.Text = sASteel_Import_PD(2) Else TextBox_Projekt_Nr.Text = "-"
        ' Bauherr 
        If sASteel_Import_PD(3).Length > 0 Then TextBox_Bauherr.Text = sASteel_Import_PD(3) Else TextBox_Bauherr.Text = "-"
        ' Bauwerk 
        If sASteel_Import_PD(4).Length > 0 Then TextBox_Bauwerk.Text = sASteel_Import_PD(4) Else TextBox_Bauwerk.Text = "-"
        ' Bauort 
        If sASteel_Import_PD(5).Length > 0 Then TextBox_Bauort.Text = sASteel_Import_PD(5) Else TextBox_Bauort.Text = "-"
        ' Auftraggeber 
        If sASteel_Import_PD(6).Length > 0 Then TextBox_AG.Text = sASteel_Import_PD(6) Else TextBox_AG.Text = "-"
        ' Datum des Auftrages
        If sASteel_Import_PD(7).Length > 0 Then TextBox_Datum_Auftrag.Text = sASteel_Import_PD(7) Else TextBox_Datum_Auftrag.Text = "-"
        ' Konstrukteur
        If sASteel_Import_PD(8).Length > 0 Then TextBox_Konstrukteur.Text = sASteel_Import_PD(8) Else TextBox_Konstrukteur.Text = "-"
        ' Datum der Konstruktion
        If sASteel_Import_PD(9).Length > 0 Then TextBox_Datum_Konstruktion.Text = sASteel_Import_PD(9) Else TextBox_Datum_Konstruktion.Text = "-"
        ' Zeichner
        If sASteel_Import_PD(10).Length > 0 Then TextBox_Zeichner.Text = sASteel_Import_PD(10) Else TextBox_Zeichner.Text = "-"
        '
        '
        ' Print/Copy-PD
        '
        '#########################################################################
        '
        ' Projekt 
        CheckBox_Print_Projekt.Checked = Val(sAS_PD_Print.Substring(0, 1))
        ' Projekt-Nr. 
        CheckBox_Print_Projekt_Nr.Checked = Val(sAS_PD_Print.Substring(1, 1))
        ' Bauherr 
        CheckBox_Print_Bauherr.Checked = Val(sAS_PD_Print.Substring(2, 1))
        ' Bauwerk 
        CheckBox_Print_Bauwerk.Checked = Val(sAS_PD_Print.Substring(3, 1))
        ' Bauort 
        CheckBox_Print_Bauort.Checked = Val(sAS_PD_Print.Substring(4, 1))
        ' Auftraggeber 
        CheckBox_Print_AG.Checked = Val(sAS_PD_Print.Substring(5, 1))
        ' Datum des Auftrages
        CheckBox_Print_Datum_Auftrag.Checked = Val(sAS_PD_Print.Substring(6, 1))
        ' Konstrukteur
        CheckBox_Print_Konstrukteur.Checked = Val(sAS_PD_Print.Substring(7, 1))
        ' Datum der Konstruktion
        CheckBox_Print_Datum_Konstruktion.Checked = Val(sAS_PD_Print.Substring(8, 1))
        ' Zeichner
        CheckBox_Print_Zeichner.Checked = Val(sAS_PD_Print.Substring(9, 1))
        '
        ' Advance-Steel-PD override
        CheckBox_Override_PD.Checked = bASteel_Override_PD
        ' Mirrors CheckBox_Override_PD_CheckedChanged. The assignment to Checked just above raises
        ' CheckedChanged only when the value actually changes. If bASteel_Override_PD equals the
        ' box's initial state, that handler never runs, and these lines are what set the enabled
        ' state.
        CheckBox_Print_Projekt.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Projekt_Nr.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Bauherr.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Bauwerk.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Bauort.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_AG.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Datum_Auftrag.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Konstrukteur.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Datum_Konstruktion.Enabled = CheckBox_Override_PD.Checked
        ' Disabling only greys the boxes out; they keep their checked state, and Apply still
        ' writes all ten into sAS_PD_Print whether the override is on or off.
        CheckBox_Print_Zeichner.Enabled = CheckBox_Override_PD.Checked
        '
        '
        '


        ' Datum des Auftrages 
        ' -------------------
        DateTimePicker_Auftrag.MaxDate = Date.Today
        ' The picker starts unchecked and becomes checked only when the stored text converts and
        ' fits the allowed range. Because the Leave handler copies only from a checked picker,
        ' leaving an unparsed picker does not overwrite its text box with the picker's default
        ' value.
        DateTimePicker_Auftrag.Checked = False
        ' Skips the "-" placeholder and other very short text before CDate is tried. For example,
        ' "-" has length 1 and is skipped, while any five-character string is handed to CDate.
        If sASteel_Import_PD(7).Length > 4 Then
            ' Two failures end in the empty Catch: CDate cannot read the text under the current
            ' culture, or the date lies after MaxDate, which was set to today just above and makes
            ' the Value setter throw. Either way the picker stays unchecked and the text box keeps
            ' the stored text.
            Try
                ' Datum 
                Dim ddate = CDate(sASteel_Import_PD(7))
                ' Rebuilding the date from year, month and day drops any time of day. An entry for
                ' today that includes a time therefore equals MaxDate, which is today at midnight,
                ' instead of exceeding it and throwing.
                DateTimePicker_Auftrag.Value = New Date(ddate.Year, ddate.Month, ddate.Day)
                ' Reached only if the Value assignment did not throw, so a checked picker always
                ' holds the parsed date.
                DateTimePicker_Auftrag.Checked = True
            Catch ex As Exception
                '
            End Try
        End If
        ' Datum der Konstruktion 
        ' -------------------
        DateTimePicker_Konstruktion.MaxDate = Date.Today
        ' Same procedure as the order date, applied to entry 9 and DateTimePicker_Konstruktion.
        ' Its MaxDate is also set first, so a future date ends in the Catch and leaves the picker
        ' unchecked.
        DateTimePicker_Konstruktion.Checked = False
        If sASteel_Import_PD(9).Length > 4 Then
            Try
                ' Datum 
                Dim ddate = CDate(sASteel_Import_PD(9))
                ' The time of day is dropped here as well, so an entry dated today does not exceed
                ' MaxDate.
                DateTimePicker_Konstruktion.Value = New Date(ddate.Year, ddate.Month, ddate.Day)
                DateTimePicker_Konstruktion.Checked = True
            Catch ex As Exception
                '
            End Try
        End If
        '
        '###########################################################################################
        '
        '   Aufruf TabStoperSorter:
        '
        ' Me             = Parent-Form
        ' Nothing        = Excluded Control (e.g.: Nothing, CBookMark, TreeView_...)
        '
        '###########################################################################################
        '
        Dim o_TabStopSorter As New TabStopSorter(Me, Nothing)
        '
        '###########################################################################################
        '
    End Sub
    '
    '#########################################################################
    ' Change Language of Window
    '******************************************************************************
    Private Sub Language_Set()
        '
        '------------------------------------------------
        ' Sprache für Meldungen aus Sprachdatei auslesen
        '------------------------------------------------
        '
        '-----------------
        ' Fenster-Caption
        '-----------------
        Me.Text = sLX_General(1)
        '
        Label_Head.Text = sLX_AS_ProjectData(1)
        ' The field labels take indices 2 to 11, one above the matching sASteel_Import_PD index,
        ' because index 1 is the heading. For example, Label_Projekt uses 2 for entry 1 and
        ' Label_Zeichner uses 11 for entry 10.
        Label_Projekt.Text = sLX_AS_ProjectData(2)
        Label_Projekt_Nr.Text = sLX_AS_ProjectData(3)
        Label_Bauherr.Text = sLX_AS_ProjectData(4)
        Label_Bauwerk.Text = sLX_AS_ProjectData(5)
        Label_Bauort.Text = sLX_AS_ProjectData(6)
        Label_AG.Text = sLX_AS_ProjectData(7)
        Label_Datum_Auftrag.Text = sLX_AS_ProjectData(8)
        Label_Konstrukteur.Text = sLX_AS_ProjectData(9)
        Label_Datum_Konstruktion.Text = sLX_AS_ProjectData(10)
        Label_Zeichner.Text = sLX_AS_ProjectData(11)
        ' All ten print check boxes share the single hint text at index 12, so editing that one
        ' entry in the language table changes the hint on every box.
        ToolTip1.SetToolTip(CheckBox_Print_Projekt, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(CheckBox_Print_Projekt_Nr, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(CheckBox_Print_Bauherr, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(CheckBox_Print_Bauwerk, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(CheckBox_Print_Bauort, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(CheckBox_Print_AG, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(CheckBox_Print_Datum_Auftrag, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(CheckBox_Print_Konstrukteur, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(CheckBox_Print_Datum_Konstruktion, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(CheckBox_Print_Zeichner, sLX_AS_ProjectData(12))
        '
        ToolTip1.SetToolTip(PictureBox_Print_Projekt, sLX_AS_ProjectData(12))
        ' The ten print picture boxes get the same index-12 hint as the check boxes, so the icon
        ' and the check box for a field show identical text.
        ToolTip1.SetToolTip(PictureBox_Print_Projekt_Nr, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(PictureBox_Print_Bauherr, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(PictureBox_Print_Bauwerk, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(PictureBox_Print_Bauort, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(PictureBox_Print_AG, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(PictureBox_Print_Datum_Auftrag, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(PictureBox_Print_Konstrukteur, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(PictureBox_Print_Datum_Konstruktion, sLX_AS_ProjectData(12))
        ToolTip1.SetToolTip(PictureBox_Print_Zeichner, sLX_AS_ProjectData(12))
        '
        Label_Head_Settings.Text = sLX_AS_ProjectData(13)
        ' The settings heading and the override caption take indices 13 and 14, the highest this
        ' method reads from sLX_AS_ProjectData. That table therefore needs entries 1 through 14
        ' filled, or the labels receive empty text.
        CheckBox_Override_PD.Text = sLX_AS_ProjectData(14)
        '
        '
        ' Buttons
        Button_Cancel.Text = sLX_General(11)
        ' The button captions, like the window caption at index 1, come from sLX_General (indices
        ' 11 and 12) rather than from the dialog's own table.
        Button_Apply.Text = sLX_General(12)

    End Sub
    '
    '
    '#########################################################################
    ' Button APPLY (Save)
    '******************************************************************************
    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        '
        ' Projekt 
        If TextBox_Projekt.Text.Length > 0 Then sASteel_Import_PD(1) = TextBox_Projekt.Text Else sASteel_Import_PD(1) = "-"
        ' Projekt-Nr. 
        If TextBox_Projekt_Nr.Text.Length > 0 Then sASteel_Import_PD(2) = TextBox_Projekt_Nr.Text Else sASteel_Import_PD(2) = "-"
        ' Bauherr 
        If TextBox_Bauherr.Text.Length > 0 Then sASteel_Import_PD(3) = TextBox_Bauherr.Text Else sASteel_Import_PD(3) = "-"
        ' Bauwerk 
        If TextBox_Bauwerk.Text.Length > 0 Then sASteel_Import_PD(4) = TextBox_Bauwerk.Text Else sASteel_Import_PD(4) = "-"
        ' Bauort 
        If TextBox_Bauort.Text.Length > 0 Then sASteel_Import_PD(5) = TextBox_Bauort.Text Else sASteel_Import_PD(5) = "-"
        ' Auftraggeber 
        If TextBox_AG.Text.Length > 0 Then sASteel_Import_PD(6) = TextBox_AG.Text Else sASteel_Import_PD(6) = "-"
        ' Datum des Auftrages
        If TextBox_Datum_Auftrag.Text.Length > 0 Then sASteel_Import_PD(7) = TextBox_Datum_Auftrag.Text Else sASteel_Import_PD(7) = "-"
        ' Konstrukteur
        If TextBox_Konstrukteur.Text.Length > 0 Then sASteel_Import_PD(8) = TextBox_Konstrukteur.Text Else sASteel_Import_PD(8) = "-"
        ' Datum der Konstruktion
        If TextBox_Datum_Konstruktion.Text.Length > 0 Then sASteel_Import_PD(9) = TextBox_Datum_Konstruktion.Text Else sASteel_Import_PD(9) = "-"
        ' Zeichner
        If TextBox_Zeichner.Text.Length > 0 Then sASteel_Import_PD(10) = TextBox_Zeichner.Text Else sASteel_Import_PD(10) = "-"
        '
        ' Projekt 
        sAS_PD_Print = CheckBox_Print_Projekt.CheckState
        ' Projekt-Nr. 
        sAS_PD_Print &= CheckBox_Print_Projekt_Nr.CheckState
        ' Bauherr 
        sAS_PD_Print &= CheckBox_Print_Bauherr.CheckState
        ' Bauwerk 
        sAS_PD_Print &= CheckBox_Print_Bauwerk.CheckState
        ' Bauort 
        sAS_PD_Print &= CheckBox_Print_Bauort.CheckState
        ' Auftraggeber 
        sAS_PD_Print &= CheckBox_Print_AG.CheckState
        ' Datum des Auftrages
        sAS_PD_Print &= CheckBox_Print_Datum_Auftrag.CheckState
        ' Konstrukteur
        sAS_PD_Print &= CheckBox_Print_Konstrukteur.CheckState
        ' Datum der Konstruktion
        sAS_PD_Print &= CheckBox_Print_Datum_Konstruktion.CheckState
        ' Zeichner
        sAS_PD_Print &= CheckBox_Print_Zeichner.CheckState
        '
        ' Advance-Steel-PD override
        bASteel_Override_PD = CheckBox_Override_PD.Checked
        '
        '
        ' INI-Datei
        sFName = sAppDataFolder & "\PreCut\sysalio.ini"
        ' INI-Datei speichern
        Ini_Save(sFName)
        '
        ' Project-changed.
        bProjectChanged_Save = True
        '
        '
        Me.Close()
        '
    End Sub
    '
    '#########################################################################
    ' Button CANCEL
    '******************************************************************************
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        '
        Me.Close()
        '
    End Sub
    '
    '#########################################################################
    ' DateTimePicker 
    '******************************************************************************
    Private Sub DateTimePicker_Auftrag_Leave(sender As Object, e As EventArgs) Handles DateTimePicker_Auftrag.Leave
        '
        If DateTimePicker_Auftrag.Checked Then TextBox_Datum_Auftrag.Text = DateTimePicker_Auftrag.Text
        '
    End Sub
    ''' <summary>
    ''' Apply saves the hidden text box, not the picker, and that box is refreshed only when the
    ''' picker loses focus while it is checked. The same holds for the order date.
    ''' </summary>
    Private Sub DateTimePicker_Konstruktion_Leave(sender As Object, e As EventArgs) Handles DateTimePicker_Konstruktion.Leave
        '
        If DateTimePicker_Konstruktion.Checked Then TextBox_Datum_Konstruktion.Text = DateTimePicker_Konstruktion.Text
        '
    End Sub

    ''' <summary>
    ''' Runs whenever the override box changes state, whether from a user click or from the
    ''' assignment in Load. The print flags can be edited only while the override is on.
    ''' </summary>
    Private Sub CheckBox_Override_PD_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Override_PD.CheckedChanged
        '
        CheckBox_Print_Projekt.Enabled = CheckBox_Override_PD.Checked
        ' All ten assignments read the same source, so the boxes are always enabled or disabled
        ' together. A new print field needs its line both here and in the matching block in Load.
        CheckBox_Print_Projekt_Nr.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Bauherr.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Bauwerk.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Bauort.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_AG.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Datum_Auftrag.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Konstrukteur.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Datum_Konstruktion.Enabled = CheckBox_Override_PD.Checked
        CheckBox_Print_Zeichner.Enabled = CheckBox_Override_PD.Checked
        '
    End Sub
    '
End Class
