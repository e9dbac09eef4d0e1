''' <summary>
''' Settings dialog that loads shared program settings into its controls, lets the user change them,
''' and on Apply copies them back into the shared variables and saves them with Ini_Save. The
''' language and currency choices act on shared state at once: picking a language sets sLanguage,
''' reloads the language file and relabels the form, and picking a currency sets iCurrencyPointer.
''' Cancel undoes those two from sLangOld and iCurrencyPointer_Old. The default length tolerance
''' lives in sPE_Tol_Default: (1) holds the mode 1 to 3, (2) the class combo index, and (3) and (4)
''' the two signed limits as period-decimal strings. Show_DefaultTol turns these into radio and
''' textbox states, and Apply turns them back.
''' </summary>
Public Class frm_sysalio_settings

    Private Sub frm_sysalio_settings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form's AutoScaleMode is replaced by element 0 only when element 1 of iASM_other
        ' equals 1; otherwise the designer's mode stays.
        If iASM_other(1) = 1 Then Me.AutoScaleMode = iASM_other(0)
        CheckBox_VCheck.Checked = bSetAutoUpdateCheck
        CheckBox_LoadLast.Checked = bLoadLast

        ' In the basic edition the extended part-edit row is hidden, so the tolerance panel moves
        ' up by 39 (275 to 236) and the general panel shrinks by the same 39 (395 to 356).
        If bSYSALIO_BasicEdition = True Then
            bPartEditAddAlwaysExtended = False
            Panel_PE_ext.Visible = False

            Panel_Tolerances.Top = 236
            Panel_General.Height = 356
        Else
            Panel_PE_ext.Visible = True
            Panel_Tolerances.Top = 275
            Panel_General.Height = 395
        End If

        If bSYSALIO_BasicEdition = True Then
            bPartEditAddAlwaysExtended = False
        End If
        ' The edition check above runs before this line, so in the basic edition the checkbox is
        ' always unchecked and Apply then stores False.
        CheckBox_PE_ext.Checked = bPartEditAddAlwaysExtended

        'Set Position des Kopfes, unsichtbarer Button, Editfeld und Client.Bereich
        Button_Focus.Top = -100
        ' The button sits outside the client area so it can take focus without being seen; the
        ' combo-open handlers move focus to it.
        Button_Focus.Left = -200
        Panel_General.Top = 39
        ' The button bar hangs 1 px under the general panel. Full edition: 39 + 395 + 1 = 436, so
        ' the client height is 436 + 44 = 480. Basic edition: 39 + 356 + 1 = 397, so the height is
        ' 441.
        Panel_Buttonbar.Top = Panel_General.Top + Panel_General.Height + 1

        Me.ClientSize = New System.Drawing.Size(520, Panel_Buttonbar.Top + 44)
        Panel_General.Width = Me.ClientSize.Width
        ' With a client width of 520, Apply is placed at 520 - 116 - 116 - 6 - 10 = 272 and Cancel
        ' at 520 - 116 - 10 = 394. This leaves a 6 px gap between them and a 10 px right margin.
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
        ' Both tolerance panels share one spot, because Tol_Manager shows at most one of them at a
        ' time.
        Panel_Tol_manuell.Left = Panel_Tol_Class.Left

        'Set Button-Design
        For Each c As Control In Panel_Language.Controls
            ' Only Button children are restyled; labels and other controls in the panel keep their
            ' own look.
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Button_BG_Color
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each c As Control In Panel_CurrencyBaseUnit.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Button_BG_Color
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each c As Control In Panel_Tol_Class.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Button_BG_Color
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' The tolerance radio buttons are styled like buttons and also get Button_BG_Checked_Color
        ' for their checked state.
        For Each c As Control In Panel_Tol1.Controls
            If TypeOf c Is RadioButton Then
                DirectCast(c, RadioButton).BackColor = Button_BG_Color
                DirectCast(c, RadioButton).FlatStyle = FlatStyle.Flat
                DirectCast(c, RadioButton).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(c, RadioButton).FlatAppearance.BorderSize = 1
                DirectCast(c, RadioButton).FlatAppearance.CheckedBackColor = Button_BG_Checked_Color
                DirectCast(c, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each c As Control In Panel_Tol2.Controls
            If TypeOf c Is RadioButton Then
                DirectCast(c, RadioButton).BackColor = Button_BG_Color
                DirectCast(c, RadioButton).FlatStyle = FlatStyle.Flat
                DirectCast(c, RadioButton).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(c, RadioButton).FlatAppearance.BorderSize = 1
                DirectCast(c, RadioButton).FlatAppearance.CheckedBackColor = Button_BG_Checked_Color
                DirectCast(c, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Buttons in the bottom bar use Button_Border_BBar_Color for their border instead of the
        ' colour used in the content panels.
        For Each c As Control In Panel_Buttonbar.Controls
            If TypeOf c Is Button Then
                DirectCast(c, Button).BackColor = Button_BG_Color
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' sLangOld must be saved before SelectedItem is set. Setting it raises
        ' SelectedIndexChanged, which writes sLanguage and reloads the language file. Any language
        ' code other than "en" selects "deutsch".
        Fill_ComboLanguage()
        sLangOld = sLanguage
        With ComboBox_Language
            Select Case sLanguage
                Case "en" : .SelectedItem = "english"
                Case Else : .SelectedItem = "deutsch"
            End Select
        End With

        ' For an Integer, Nothing is 0, so these two lines raise 0 or any negative pointer to 1.
        ' The upper bound is not checked here.
        If iCurrencyPointer = Nothing Then iCurrencyPointer = 1
        If iCurrencyPointer < 1 Then iCurrencyPointer = 1

        ' The currency combo indexes with iCurrencyPointer - 1, so the pointer must already be at
        ' least 1.
        Fill_Combo_CurrencyBaseUnit()

        ' Show_DefaultTol fills the tolerance class combo from sLX_TolCalc, so the language texts
        ' must be set up first.
        Language_Set()
        Show_DefaultTol()

        ' The object is created only for what its constructor does with this form; the reference
        ' is not kept.
        Dim _FixTabStop As New TabStopSorter(Me, Nothing)
        Button_Focus.Focus()


        ' Checking a radio button may fire RadioButton_BF0_CheckedChanged. The explicit
        ' Set_BigFonts call below still covers the case where the checked state does not change
        ' and no event fires.
        If bBigFonts = True Then
            RadioButton_BF1.Checked = True
        Else
            RadioButton_BF0.Checked = True
        End If

        Set_BigFonts()

    End Sub

    ''' <summary>
    ''' Applies either the normal set of font sizes (BF0 checked) or the large set to the labels and
    ''' inputs, nudging their Top values so text stays placed in its fixed rows.
    ''' </summary>
    Private Sub Set_BigFonts()
        If RadioButton_BF0.Checked = True Then
            ' The shared size variables change as soon as the radio button changes, not only on
            ' Apply. iFH2 is 12 in both branches.
            iFH0 = 14
            iFH1 = 12
            iFH2 = 12
            iFTB = 9
            iFTX = 8


            Label_Head.Font = New Font(Label_Head.Font.FontFamily, 14, FontStyle.Regular)
            Label_Head.Top = 11

            Label_General.Font = New Font(Label_General.Font.FontFamily, 12, FontStyle.Bold)
            Label_General.Top = 10

            Label_Language.Font = New Font(Label_Language.Font.FontFamily, 8, FontStyle.Regular)
            Label_Language_Text.Font = New Font(Label_Language_Text.Font.FontFamily, 8, FontStyle.Regular)

            Label_CurrencyBaseUnit.Font = New Font(Label_CurrencyBaseUnit.Font.FontFamily, 8, FontStyle.Regular)
            Label_CurrencyBaseUnit_Text.Font = New Font(Label_CurrencyBaseUnit_Text.Font.FontFamily, 8, FontStyle.Regular)

            CheckBox_VCheck.Font = New Font(CheckBox_VCheck.Font.FontFamily, 8, FontStyle.Regular)
            CheckBox_VCheck.Top = 3

            CheckBox_LoadLast.Font = New Font(CheckBox_LoadLast.Font.FontFamily, 8, FontStyle.Regular)
            CheckBox_LoadLast.Top = 3


            RadioButton_BF0.Font = New Font(RadioButton_BF0.Font.FontFamily, 8, FontStyle.Regular)
            RadioButton_BF0.Top = 3
            RadioButton_BF1.Font = New Font(RadioButton_BF1.Font.FontFamily, 8, FontStyle.Regular)
            RadioButton_BF1.Top = 28

            Label_PartsListAddPos.Font = New Font(Label_PartsListAddPos.Font.FontFamily, 12, FontStyle.Bold)
            Label_PartsListAddPos.Top = 225

            CheckBox_PE_ext.Font = New Font(CheckBox_PE_ext.Font.FontFamily, 8, FontStyle.Regular)
            CheckBox_PE_ext.Top = 3

            Label_LengthTol_Default.Font = New Font(Label_LengthTol_Default.Font.FontFamily, 11, FontStyle.Bold)
            RadioButtonTol1.Font = New Font(RadioButtonTol1.Font.FontFamily, 8, FontStyle.Regular)
            RadioButtonTol1.Top = 3
            RadioButtonTol2.Font = New Font(RadioButtonTol2.Font.FontFamily, 8, FontStyle.Regular)
            RadioButtonTol2.Top = 28
            RadioButtonTol3.Font = New Font(RadioButtonTol3.Font.FontFamily, 8, FontStyle.Regular)
            RadioButtonTol3.Top = 53

            Label_Tol_Class.Font = New Font(Label_Tol_Class.Font.FontFamily, 8, FontStyle.Regular)
            Label_Dim_TolClass.Font = New Font(Label_Dim_TolClass.Font.FontFamily, 8, FontStyle.Regular)

            Button_Apply.Font = New Font(Button_Apply.Font.FontFamily, 9, FontStyle.Regular)
            Button_Cancel.Font = New Font(Button_Cancel.Font.FontFamily, 9, FontStyle.Regular)

            TextBox_LTol1.Font = New Font(TextBox_LTol1.Font.FontFamily, 8, FontStyle.Regular)
            TextBox_LTol1.Top = 2
            TextBox_LTol2.Font = New Font(TextBox_LTol2.Font.FontFamily, 8, FontStyle.Regular)
            TextBox_LTol2.Top = 2

        Else
            ' In the large set every font is about 2 points bigger. Most Top values move up 1 to 3
            ' px so the taller text fits the same rows.
            iFH0 = 16
            iFH1 = 14
            iFH2 = 12
            iFTB = 11
            iFTX = 10

            Label_Head.Font = New Font(Label_Head.Font.FontFamily, 16, FontStyle.Regular)
            Label_Head.Top = 9

            Label_General.Font = New Font(Label_General.Font.FontFamily, 14, FontStyle.Bold)
            Label_General.Top = 8

            Label_Language.Font = New Font(Label_Language.Font.FontFamily, 10, FontStyle.Regular)
            Label_Language_Text.Font = New Font(Label_Language_Text.Font.FontFamily, 10, FontStyle.Regular)

            Label_CurrencyBaseUnit.Font = New Font(Label_CurrencyBaseUnit.Font.FontFamily, 10, FontStyle.Regular)
            Label_CurrencyBaseUnit_Text.Font = New Font(Label_CurrencyBaseUnit_Text.Font.FontFamily, 10, FontStyle.Regular)

            CheckBox_VCheck.Font = New Font(CheckBox_VCheck.Font.FontFamily, 10, FontStyle.Regular)
            CheckBox_VCheck.Top = 2

            CheckBox_LoadLast.Font = New Font(CheckBox_LoadLast.Font.FontFamily, 10, FontStyle.Regular)
            CheckBox_LoadLast.Top = 2

            RadioButton_BF0.Font = New Font(RadioButton_BF0.Font.FontFamily, 10, FontStyle.Regular)
            RadioButton_BF0.Top = 1
            RadioButton_BF1.Font = New Font(RadioButton_BF1.Font.FontFamily, 10, FontStyle.Regular)
            RadioButton_BF1.Top = 26

            Label_PartsListAddPos.Font = New Font(Label_PartsListAddPos.Font.FontFamily, 14, FontStyle.Bold)
            Label_PartsListAddPos.Top = 223

            CheckBox_PE_ext.Font = New Font(CheckBox_PE_ext.Font.FontFamily, 10, FontStyle.Regular)
            CheckBox_PE_ext.Top = 2

            Label_LengthTol_Default.Font = New Font(Label_LengthTol_Default.Font.FontFamily, 12, FontStyle.Bold)
            RadioButtonTol1.Font = New Font(RadioButtonTol1.Font.FontFamily, 10, FontStyle.Regular)
            RadioButtonTol1.Top = 1
            RadioButtonTol2.Font = New Font(RadioButtonTol2.Font.FontFamily, 10, FontStyle.Regular)
            RadioButtonTol2.Top = 26
            RadioButtonTol3.Font = New Font(RadioButtonTol3.Font.FontFamily, 10, FontStyle.Regular)
            RadioButtonTol3.Top = 51

            Label_Tol_Class.Font = New Font(Label_Tol_Class.Font.FontFamily, 10, FontStyle.Regular)
            Label_Dim_TolClass.Font = New Font(Label_Dim_TolClass.Font.FontFamily, 10, FontStyle.Regular)

            Button_Apply.Font = New Font(Button_Apply.Font.FontFamily, 10, FontStyle.Regular)
            Button_Cancel.Font = New Font(Button_Cancel.Font.FontFamily, 10, FontStyle.Regular)

            TextBox_LTol1.Font = New Font(TextBox_LTol1.Font.FontFamily, 10, FontStyle.Regular)
            TextBox_LTol1.Top = -1
            TextBox_LTol2.Font = New Font(TextBox_LTol2.Font.FontFamily, 10, FontStyle.Regular)
            TextBox_LTol2.Top = -1
            ' Only the second tolerance box gets an explicit height, and only in the large-font
            ' branch.
            TextBox_LTol2.Height = 22
        End If
    End Sub

    ''' <summary>
    ''' Lets through only digits, backspace and one decimal separator. Every other key is swallowed
    ''' by setting e.Handled, so a minus sign can never be typed; the sign comes from the plus/minus
    ''' radio buttons instead.
    ''' </summary>
    Private Sub TextBox_LTol1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_LTol1.KeyPress
        Dim _Text As String

        With TextBox_LTol1
            ' Both comma (44) and period (46) insert a single "." at the caret. The keystroke
            ' itself is swallowed, and a second separator is refused. Empty text becomes "0.".
            Select Case Asc(e.KeyChar)
                ' The existing-separator test looks at the whole text, ignoring any selection. So
                ' a second separator is refused even when it would replace a selected ".".
                Case 44, 46 'Komma erkennen
                    _Text = .Text
                    If _Text.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    If _Text.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                ' A "0" is refused only when the text is exactly "0", which blocks "00". A zero
                ' typed after other text, such as in "10" or "0.05", passes.
                Case 48  '0 erkennen
                    _Text = .Text
                    If _Text.IndexOf("0") = 0 And _Text.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57  'Ziffern
                Case 8  'Backspace
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Normalizes the box when it loses focus. An empty or zero value becomes "0", a leading "."
    ''' gets a "0" in front, and a trailing "." is dropped. The result is then reparsed and written
    ''' back with a period.
    ''' </summary>
    Private Sub TextBox_LTol1_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox_LTol1.Leave
        Dim d As Decimal
        With TextBox_LTol1
            ' Val reads up to the first non-numeric character, with "." as the decimal mark. So
            ' "0.000" counts as zero and ends up as "0".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                ' Example: "2." becomes "2". A lone "." was already handled by the zero check
                ' above, because Val(".") is 0.
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            ' Round-tripping through Decimal drops redundant zeros. "1.50" reads as 1.5 and is
            ' written back as "1.5", with any culture comma replaced by a period.
            d = Val(Replace(.Text, ",", "."))
            .Text = Replace(d.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as for the first tolerance box: digits, backspace, one separator, and no
    ''' "00".
    ''' </summary>
    Private Sub TextBox_LTol2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_LTol2.KeyPress
        Dim _Text As String

        With TextBox_LTol2
            Select Case Asc(e.KeyChar)
                Case 44, 46 'Komma erkennen
                    _Text = .Text
                    If _Text.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    If _Text.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48  '0 erkennen
                    _Text = .Text
                    If _Text.IndexOf("0") = 0 And _Text.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57  'Ziffern
                Case 8  'Backspace
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same normalization as the first tolerance box, so both limits reach Apply as plain
    ''' period-decimal numbers.
    ''' </summary>
    Private Sub TextBox_LTol2_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox_LTol2.Leave
        Dim d As Decimal
        With TextBox_LTol2
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            d = Val(Replace(.Text, ",", "."))
            .Text = Replace(d.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Undoes the two settings this dialog changes while it is open. The language is reloaded only
    ''' if it actually changed. Everything else is written to the shared variables only by Apply.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Button_Cancel.Click
        If sLangOld <> sLanguage Then
            sLanguage = sLangOld
            LanguageFile_Load()
        End If

        ' Needed because ComboBox_CurrencyBaseUnit_SelectedIndexChanged writes iCurrencyPointer
        ' directly on every selection.
        iCurrencyPointer = iCurrencyPointer_Old

        Me.Close()
    End Sub
    Private Sub Button_Apply_Click(sender As System.Object, e As System.EventArgs) Handles Button_Apply.Click
        ' Nothing gives 0 here, so the message block at Weiter runs only after one of the GoTo
        ' jumps sets 9.
        Dim iFehler As Integer = Nothing

        ' The checks come before any setting is taken, so a refused Apply followed by Cancel
        ' leaves every setting as it was.
        If RadioButtonTol3.Checked = True Then
            'Test: Toleranz-Kombinationen?
            If RadioButtonTol1_Plus.Checked = True And RadioButtonTol2_Plus.Checked = True Then
                ' When both limits are plus, the first must be larger. For example, +0.2 with +0.3
                ' is refused, while +0.3 with +0.1 is accepted.
                If Val(Replace(TextBox_LTol1.Text, ",", ".")) <= Val(Replace(TextBox_LTol2.Text, ",", ".")) Then
                    iFehler = 9
                    GoTo Weiter
                End If
            End If
            ' When both limits are minus, the first typed value must be smaller so that it is the
            ' nearer limit. For example, 0.3 first and 0.1 second (-0.3 and -0.1) is refused.
            If RadioButtonTol1_Minus.Checked = True And RadioButtonTol2_Minus.Checked = True Then
                If Val(Replace(TextBox_LTol1.Text, ",", ".")) >= Val(Replace(TextBox_LTol2.Text, ",", ".")) Then
                    iFehler = 9
                    GoTo Weiter
                End If
            End If
        End If

        ' All shared variables are written only after validation has passed. A refused Apply jumps
        ' past every assignment below.
        bSetAutoUpdateCheck = CheckBox_VCheck.Checked
        bLoadLast = CheckBox_LoadLast.Checked
        bPartEditAddAlwaysExtended = CheckBox_PE_ext.Checked

        'Set Sprachdatei
        Select Case ComboBox_Language.SelectedItem
            ' iLanguage is set only here, as 1 for deutsch and 2 for english. sLanguage already
            ' holds the same code from the combo handler.
            Case "deutsch"
                sLanguage = "de"
                iLanguage = 1
            Case "english"
                sLanguage = "en"
                iLanguage = 2
        End Select

        ' The font choice is stored as a flag. The sizes themselves were already applied by
        ' Set_BigFonts when the radio button changed.
        bBigFonts = RadioButton_BF1.Checked

        '-----------------------------------------------------------
        'Toleranzen abfragen
        '-----------------------------------------------------------
        If RadioButtonTol1.Checked = True Then sPE_Tol_Default(1) = 1
        ' If none of the three tolerance radio buttons is checked, element (1) keeps its earlier
        ' value.
        If RadioButtonTol2.Checked = True Then sPE_Tol_Default(1) = 2
        ' This stores the 0-based combo index, unlike iTolClass, which is 1-based. Show_DefaultTol
        ' reads it back directly as SelectedIndex.
        sPE_Tol_Default(2) = ComboBox_TolClass.SelectedIndex
        If RadioButtonTol3.Checked = True Then
            ' The limits are rebuilt only in manual mode. In modes 1 and 2, elements (3) and (4)
            ' are saved unchanged.
            sPE_Tol_Default(1) = 3

            ' The sign of the first limit comes from iLTol1_Mode: 1 for plus, 2 for minus,
            ' anything else for symmetric. The sign of the second comes from iLTol2_Mode: 1 for
            ' plus, anything else for minus.
            Select Case iLTol1_Mode
                Case 1
                    sPE_Tol_Default(3) = Trim(TextBox_LTol1.Text)
                    Select Case iLTol2_Mode
                        Case 1
                            ' A second limit of zero is stored as "0" with no sign, so "-0" is
                            ' never written. Example: plus 0.3 with minus 0.1 gives "0.3" and
                            ' "-0.1".
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sPE_Tol_Default(4) = Trim(TextBox_LTol2.Text)
                            Else
                                sPE_Tol_Default(4) = "0"
                            End If
                        Case Else
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sPE_Tol_Default(4) = "-" & Trim(TextBox_LTol2.Text)
                            Else
                                sPE_Tol_Default(4) = "0"
                            End If
                    End Select
                Case 2
                    sPE_Tol_Default(3) = "-" & Trim(TextBox_LTol1.Text)
                    Select Case iLTol2_Mode
                        Case 1
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sPE_Tol_Default(4) = Trim(TextBox_LTol2.Text)
                            Else
                                sPE_Tol_Default(4) = "0"
                            End If
                        Case Else
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sPE_Tol_Default(4) = "-" & Trim(TextBox_LTol2.Text)
                            Else
                                sPE_Tol_Default(4) = "0"
                            End If
                    End Select
                Case Else
                    ' Symmetric mode copies the first value into the second box and stores it as a
                    ' +/- pair. Example: 0.2 gives "0.2" and "-0.2", which Show_DefaultTol later
                    ' detects again through their zero sum.
                    TextBox_LTol2.Text = TextBox_LTol1.Text
                    sPE_Tol_Default(3) = Trim(TextBox_LTol1.Text)
                    sPE_Tol_Default(4) = "-" & Trim(TextBox_LTol2.Text)
            End Select
        End If

        ' Commas become periods because Show_DefaultTol parses these strings with Val, which only
        ' knows "." as the decimal mark.
        sPE_Tol_Default(3) = Replace(sPE_Tol_Default(3), ",", ".")
        sPE_Tol_Default(4) = Replace(sPE_Tol_Default(4), ",", ".")

        'Datei in Pfad .. \Anwender \Anwendungsdaten \sysalio \sysalio.ini speichern
        sFName = sAppDataFolder & "\PreCut\sysalio.ini"
        ' Ini_Save gets the target path through the shared sFName, which is overwritten here.
        Ini_Save(sFName)

        'Form schliessen
        Me.Close()

' This is reached either by a validation jump or after Close, when iFehler is still 0 and nothing
' is shown.
Weiter:
        ' Focus goes back to the second limit with its text selected, so the user can retype it
        ' right after closing the message.
        If iFehler = 9 Then
            TextBox_LTol2.Focus()
            TextBox_LTol2.SelectAll()
            MsgBox(sLX_MSG(89, 2), MsgBoxStyle.Critical, sLX_MSG(89, 1))
        End If
    End Sub

    ''' <summary>
    ''' Sorting puts "deutsch" before "english". Load, Apply and the change handler all match items
    ''' by text, so item order does not affect them.
    ''' </summary>
    Private Sub Fill_ComboLanguage()
        With ComboBox_Language
            .Items.Clear()

            .Items.Add("deutsch")
            .Items.Add("english")

            .Sorted = True
        End With
    End Sub
    ''' <summary>
    ''' Every key is swallowed, so the language can only be changed by picking from the list, never
    ''' by typing.
    ''' </summary>
    Private Sub ComboBox_Language_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_Language.KeyPress
        Select Case Asc(e.KeyChar)
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Fills every caption from the shared language tables. It runs on load and again after each
    ''' language switch, so the form follows the combo at once.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)

        'Textfelder
        Label_Head.Text = sLX_General_Settings(1)
        Label_General.Text = sLX_General_Settings(2)
        Label_Language.Text = sLX_General_Settings(3)
        Label_CurrencyBaseUnit.Text = sLX_General_Settings(4)
        CheckBox_VCheck.Text = sLX_General_Settings(5)
        CheckBox_LoadLast.Text = sLX_General_Settings(6)
        Label_PartsListAddPos.Text = sLX_General_Settings(7)
        CheckBox_PE_ext.Text = sLX_General_Settings(8)
        Label_LengthTol_Default.Text = sLX_General_Settings(9)
        RadioButton_BF0.Text = sLX_General_Settings(10)
        RadioButton_BF1.Text = sLX_General_Settings(11)


        RadioButtonTol1.Text = sLX_PartEdit(86)
        RadioButtonTol2.Text = sLX_PartEdit(87)
        RadioButtonTol3.Text = sLX_PartEdit(88)
        Label_Tol_Class.Text = sLX_PartEdit(89)

        Button_Cancel.Text = sLX_General(11)  'Button_Cancel
        Button_Apply.Text = sLX_General(12)  'Button_Apply
    End Sub

    ''' <summary>
    ''' Owner-drawn list item. Index -1 occurs when there is nothing to draw and is skipped.
    ''' </summary>
    Private Sub ComboBox_Language_DrawItem(sender As System.Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Language.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim s As String = CStr(ComboBox_Language.Items(e.Index))
        ' Hot or selected rows use the system highlight. Other rows alternate, with even indices
        ' (0, 2, ...) in RGB 225,228,232 and odd ones in WhiteSmoke.
        If ((e.State And DrawItemState.HotLight) = DrawItemState.HotLight) Or ((e.State And DrawItemState.Selected) = DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim colorBack As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using brushBack As SolidBrush = New SolidBrush(colorBack)
                e.Graphics.FillRectangle(brushBack, e.Bounds)
            End Using
        End If

        ' The text is drawn at the item's top-left corner in e.ForeColor, with no padding.
        Using brush As SolidBrush = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(s, e.Font, brush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the list with a font matching the current size choice (8 pt normal, 10 pt large).
    ''' Focus then moves to the hidden button so the combo shows no focus frame.
    ''' </summary>
    Private Sub Button_Combo_Language_Click(sender As System.Object, e As System.EventArgs) Handles Button_Combo_Language.Click
        With ComboBox_Language
            If Not .DroppedDown Then
                If RadioButton_BF0.Checked = True Then
                    ComboBox_Language.Font = New Font(ComboBox_Language.Font.FontFamily, 8, FontStyle.Regular)
                Else
                    ComboBox_Language.Font = New Font(ComboBox_Language.Font.FontFamily, 10, FontStyle.Regular)
                End If
                .DroppedDown = True
            End If
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Applies the language at once, before Apply. Cancel relies on sLangOld to undo it.
    ''' </summary>
    Private Sub ComboBox_Language_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_Language.SelectedIndexChanged
        Select Case ComboBox_Language.SelectedItem
            Case "deutsch"
                sLanguage = "de"
            Case "english"
                sLanguage = "en"
        End Select

        ' The visible caption label shows the chosen item with a leading space.
        Label_Language_Text.Text = " " & ComboBox_Language.Items(ComboBox_Language.SelectedIndex)
        LanguageFile_Load()
        Language_Set()
    End Sub
    ''' <summary>
    ''' Lists entries 1 to iCurrencyCount of sCurrencyField, each as column 1, " - ", column 3.
    ''' </summary>
    Private Sub Fill_Combo_CurrencyBaseUnit()
        With ComboBox_CurrencyBaseUnit
            Dim i As Integer

            .Items.Clear()
            For i = 1 To iCurrencyCount
                .Items.Add(sCurrencyField(i, 1) & " - " & sCurrencyField(i, 3))
            Next

            ' Selection is 0-based while the pointer is 1-based: pointer 3 selects index 2.
            ' Setting it raises SelectedIndexChanged, which writes pointer 3 back and fills the
            ' caption label.
            .SelectedIndex = iCurrencyPointer - 1

            .Refresh()
        End With
    End Sub

    Private Sub ComboBox_CurrencyBaseUnit_DrawItem(sender As System.Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_CurrencyBaseUnit.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim s As String = CStr(ComboBox_CurrencyBaseUnit.Items(e.Index))
        If ((e.State And DrawItemState.HotLight) = DrawItemState.HotLight) Or ((e.State And DrawItemState.Selected) = DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim colorBack As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using brushBack As SolidBrush = New SolidBrush(colorBack)
                e.Graphics.FillRectangle(brushBack, e.Bounds)
            End Using
        End If

        Using brush As SolidBrush = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(s, e.Font, brush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    Private Sub Button_Combo_CurrencyBaseUnit_Click(sender As System.Object, e As System.EventArgs) Handles Button_Combo_CurrencyBaseUnit.Click
        With ComboBox_CurrencyBaseUnit
            If Not .DroppedDown Then
                If RadioButton_BF0.Checked = True Then
                    ComboBox_CurrencyBaseUnit.Font = New Font(ComboBox_CurrencyBaseUnit.Font.FontFamily, 8, FontStyle.Regular)
                Else
                    ComboBox_CurrencyBaseUnit.Font = New Font(ComboBox_CurrencyBaseUnit.Font.FontFamily, 10, FontStyle.Regular)
                End If
                .DroppedDown = True
            End If
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' The shared pointer follows the combo at once, which is why Cancel restores
    ''' iCurrencyPointer_Old.
    ''' </summary>
    Private Sub ComboBox_CurrencyBaseUnit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_CurrencyBaseUnit.SelectedIndexChanged
        iCurrencyPointer = ComboBox_CurrencyBaseUnit.SelectedIndex + 1
        Label_CurrencyBaseUnit_Text.Text = " " & sCurrencyField(ComboBox_CurrencyBaseUnit.SelectedIndex + 1, 1) & " - " & sCurrencyField(ComboBox_CurrencyBaseUnit.SelectedIndex + 1, 3)
    End Sub

    'Toleranz-Stufe 1
    Private Sub RadioButtonTol1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonTol1.CheckedChanged
        ' All three mode buttons share Tol_Manager. It runs for both the checking and the
        ' unchecking event, and reads the current states each time.
        Tol_Manager()
    End Sub

    'Toleranz-Stufe 2
    Private Sub RadioButtonTol2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonTol2.CheckedChanged
        Tol_Manager()
    End Sub

    'Toleranz-Stufe 3
    Private Sub RadioButtonTol3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonTol3.CheckedChanged
        Tol_Manager()
    End Sub

    ''' <summary>
    ''' Shows the class panel for mode 2, the manual panel for mode 3, and neither for mode 1. With
    ''' no mode checked, both panels keep their current visibility.
    ''' </summary>
    Private Sub Tol_Manager()
        If RadioButtonTol1.Checked = True Then
            Panel_Tol_Class.Visible = False
            Panel_Tol_manuell.Visible = False
        End If
        If RadioButtonTol2.Checked = True Then
            Panel_Tol_Class.Visible = True
            Panel_Tol_manuell.Visible = False
        End If
        If RadioButtonTol3.Checked = True Then
            Panel_Tol_Class.Visible = False
            Panel_Tol_manuell.Visible = True
        End If
    End Sub

    Private Sub Fill_Combo_TolClass()

        With ComboBox_TolClass
            Dim i As Integer

            .Items.Clear()
            ' Four classes are taken from sLX_TolCalc(10) to (13), so valid stored indices in
            ' sPE_Tol_Default(2) are 0 to 3.
            For i = 0 To 3
                .Items.Add(sLX_TolCalc(10 + i))
            Next

            .Refresh()
        End With
    End Sub

    Private Sub ComboBox_TolClass_DrawItem(sender As System.Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_TolClass.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim s As String = CStr(ComboBox_TolClass.Items(e.Index))
        If ((e.State And DrawItemState.HotLight) = DrawItemState.HotLight) Or ((e.State And DrawItemState.Selected) = DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim colorBack As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using brushBack As SolidBrush = New SolidBrush(colorBack)
                e.Graphics.FillRectangle(brushBack, e.Bounds)
            End Using
        End If

        Using brush As SolidBrush = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(s, e.Font, brush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub
    Private Sub Button_Combo_TolClass_Click(sender As System.Object, e As System.EventArgs) Handles Button_Combo_TolClass.Click
        With ComboBox_TolClass
            If Not .DroppedDown Then
                If RadioButton_BF0.Checked = True Then
                    ComboBox_TolClass.Font = New Font(ComboBox_TolClass.Font.FontFamily, 8, FontStyle.Regular)
                Else
                    ComboBox_TolClass.Font = New Font(ComboBox_TolClass.Font.FontFamily, 10, FontStyle.Regular)
                End If
                .DroppedDown = True
            End If
        End With
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_TolClass_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_TolClass.SelectedIndexChanged
        iTolClass = ComboBox_TolClass.SelectedIndex + 1
        ' The label repeats the chosen item's text. Example: index 2 gives iTolClass 3, so the
        ' label shows sLX_TolCalc(12).
        Label_Dim_TolClass.Text = " " & sLX_TolCalc(10 + iTolClass - 1)
    End Sub
    ''' <summary>
    ''' Turns sPE_Tol_Default into control states. The order matters because several radio handlers
    ''' below change other controls.
    ''' </summary>
    Private Sub Show_DefaultTol()
        Fill_Combo_TolClass()
        ' The combo must be filled first; the stored 0-based index is then used as is.
        ComboBox_TolClass.SelectedIndex = CInt(Val(sPE_Tol_Default(2)))

        ' The boxes show magnitudes only; the signs go to the plus/minus radio buttons below.
        TextBox_LTol1.Text = Math.Abs(Val(Replace(sPE_Tol_Default(3), ",", "."))).ToString
        TextBox_LTol2.Text = Math.Abs(Val(Replace(sPE_Tol_Default(4), ",", "."))).ToString
        ' The first limit's radio is set before the second's. The handlers for
        ' RadioButtonTol1_Plus and RadioButtonTol1_Minus force the second limit to minus, and the
        ' lines that follow must be able to override that.
        If Val(Replace(sPE_Tol_Default(3), ",", ".")) >= 0 Then
            RadioButtonTol1_Plus.Checked = True
        Else
            RadioButtonTol1_Minus.Checked = True
        End If
        If Val(Replace(sPE_Tol_Default(4), ",", ".")) >= 0 Then
            RadioButtonTol2_Plus.Checked = True
        Else
            RadioButtonTol2_Minus.Checked = True
        End If

        ' Limits that cancel out are shown as symmetric. Example: "0.2" and "-0.2" sum to 0, so
        ' PlusMinus is checked, hiding the second limit and copying the first value into it. Two
        ' zero limits also count as symmetric.
        If Val(Replace(sPE_Tol_Default(3), ",", ".")) + Val(Replace(sPE_Tol_Default(4), ",", ".")) = 0 Then
            RadioButtonTol1_PlusMinus.Checked = True
        End If

        ' The stored mode is read with Val, so an unknown value checks no mode button.
        Select Case Val(sPE_Tol_Default(1))
            Case 1 : RadioButtonTol1.Checked = True
            Case 2 : RadioButtonTol2.Checked = True
            Case 3 : RadioButtonTol3.Checked = True
        End Select

        ' Called explicitly because no CheckedChanged event fires when the mode button was already
        ' checked.
        Tol_Manager()
    End Sub
    ''' <summary>
    ''' Symmetric mode (3) hides the second limit, mirrors the first value into it, and shows the
    ''' second plus button again in case minus mode had hidden it.
    ''' </summary>
    Private Sub RadioButtonTol1_PlusMinus_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonTol1_PlusMinus.CheckedChanged
        If RadioButtonTol1_PlusMinus.Checked = True Then
            iLTol1_Mode = 3
            Panel_Tol2.Visible = False
            TextBox_LTol2.Text = TextBox_LTol1.Text
            RadioButtonTol2_Plus.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Plus mode (1) shows the second limit and makes minus its default sign.
    ''' </summary>
    Private Sub RadioButtonTol1_Plus_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonTol1_Plus.CheckedChanged
        If RadioButtonTol1_Plus.Checked = True Then
            iLTol1_Mode = 1
            Panel_Tol2.Visible = True
            RadioButtonTol2_Minus.Checked = True
            RadioButtonTol2_Plus.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Minus mode (2) forces the second limit to minus and hides its plus button, so two minus
    ''' limits are the only pairing offered.
    ''' </summary>
    Private Sub RadioButtonTol1_Minus_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonTol1_Minus.CheckedChanged
        If RadioButtonTol1_Minus.Checked = True Then
            iLTol1_Mode = 2
            Panel_Tol2.Visible = True
            RadioButtonTol2_Minus.Checked = True
            RadioButtonTol2_Plus.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A plus second limit must be below the first. If it is not, it is reset to "0". Example:
    ''' first 0.3, second 0.5 gives "0".
    ''' </summary>
    Private Sub RadioButtonTol2_Plus_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonTol2_Plus.CheckedChanged
        If RadioButtonTol2_Plus.Checked = True Then
            If Val(Replace(TextBox_LTol2.Text, ",", ".")) >= Val(Replace(TextBox_LTol1.Text, ",", ".")) Then TextBox_LTol2.Text = "0"
            iLTol2_Mode = 1
        End If
    End Sub
    ''' <summary>
    ''' Mode 2 makes Apply store the second limit with a leading "-".
    ''' </summary>
    Private Sub RadioButtonTol2_Minus_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonTol2_Minus.CheckedChanged
        If RadioButtonTol2_Minus.Checked = True Then iLTol2_Mode = 2
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so this single handler also covers
    ''' selecting RadioButton_BF1.
    ''' </summary>
    Private Sub RadioButton_BF0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton_BF0.CheckedChanged
        Set_BigFonts()
    End Sub

End Class
