' Offers properties, preview and print for the list picked by the shared iPrintListType, and lays
' out and sizes its own toolbar when it loads. Load places the buttons from left to right, lets
' TB_Manager_Print decide whether the radio panel for the cut-list bar modes is shown, sets the
' texts and then places the form against the main form's print button. Each action handler first
' copies the radio choice into iPrint_CutListBar_Sum_Mode, so type 5 with bCutListBar_Sum and mode
' 2 goes to PrintDocument2 and every other case to PrintDocument1. Print and preview reset the
' shared page counters and orientation before handing a document over. Bar_Restorer sets the bar
' pointer back to the value saved before a mode-2 run and has the main form redraw.
Partial Public Class frm_sysalio_print
    Inherits System.Windows.Forms.Form

    Private Sub frm_sysalio_print_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The scale mode is overridden only when the shared flag at index 1 equals 1; index 0 then
        ' holds the mode value, cast to the enum.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = CType(iASM_Other(0), AutoScaleMode)

        'Fokus-Button
        Button_Focus.Top = -100
        ' The focus button sits off screen so it can take focus without being seen; the handlers
        ' focus it before opening dialogs or closing.
        Button_Focus.Left = -200

        'Toolbar
        Panel_TB.Top = 39
        ' Buttons are chained from Button_Props with a 4-pixel gap; with Props at Left 10 and
        ' Width 80, Preview starts at 94.
        Button_PrintPreview.Left = Button_Props.Left + Button_Props.Width + 4
        Button_Print.Left = Button_PrintPreview.Left + Button_PrintPreview.Width + 4
        ' The toolbar ends 8 pixels past the Print button, and Panel_RB copies this width so both
        ' panels line up.
        Panel_TB.Width = Button_Print.Left + Button_Print.Width + 8

        Panel_RB.Width = Panel_TB.Width

        Label_Sub1.Left = Button_Props.Left - 2
        ' The label spans from 2 pixels left of Props to 2 pixels right of Print.
        Label_Sub1.Width = Button_Print.Right - Label_Sub1.Left + 2

        ' Must run before ClientSize is set, because the form height is taken from
        ' Panel_Buttonbar.Top, which this call places.
        TB_Manager_Print()

        ' Height is the button bar top plus 44, which leaves room for the bar itself.
        Me.ClientSize = New Size(Panel_TB.Width, Panel_Buttonbar.Top + 44)

        With Button_Cancel
            ' Right-aligns Cancel with a 10-pixel margin, so it depends on the ClientSize set just
            ' before.
            .Left = Me.ClientSize.Width - Button_Cancel.Width - 10
        End With

        Dim ctrlX As Windows.Forms.Control
        ' Only Button controls in the bar are restyled; other controls keep their designer look.
        For Each ctrlX In Me.Panel_Buttonbar.Controls
            If TypeOf ctrlX Is Button Then
                With CType(ctrlX, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_BBar_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next ctrlX

        'RadioButtons
        For Each ctrlX In Me.Panel_RB.Controls
            If TypeOf ctrlX Is RadioButton Then
                With CType(ctrlX, RadioButton)
                    ' Radio buttons use fixed gray shades, and CheckedBackColor marks the selected
                    ' print mode.
                    .BackColor = Color.FromArgb(220, 223, 228)
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_BBar_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.CheckedBackColor = Button_BG_Checked_Color
                    .FlatAppearance.MouseDownBackColor = Color.FromArgb(166, 175, 187)
                    .FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
                End With
            End If
        Next ctrlX

        ' The last chosen mode is restored only when the radio panel is in use; mode 2 checks
        ' RadioButton2, and any other value, including 0, checks RadioButton1.
        If iPrintListType = 5 And bCutListBar_Sum = True Then
            If iPrint_CutListBar_Sum_Mode = 2 Then
                RadioButton2.Checked = True

            Else
                RadioButton1.Checked = True
            End If
        End If

        ' Runs after the radio state is set because Language_Set reads RadioButton2.Checked to
        ' choose the hover colours.
        Language_Set()

        'ToolBar - Buttons
        Select Case iPrintListType
            Case 1
                Button_Props.Image = My.Resources.prop_partslist_32
            ' Types 2 and 5 share the cut list icon; a value outside 1 to 5 leaves the image
            ' unchanged.
            Case 2, 5
                Button_Props.Image = My.Resources.prop_cutlist_32
            Case 3
                Button_Props.Image = My.Resources.prop_offcut_list_32
            Case 4
                Button_Props.Image = My.Resources.prop_orderlist_32
        End Select

        'Position des Frameless - Top And Left  
        Select Case iPrintListType
            Case 1
                ' Aligns this form's right edge with the right edge of the main form's parts list
                ' print button, as main Left plus button Left plus button Width minus Me.Width;
                ' this relies on the size already being set.
                Me.Left = frm_sysalio_main.Left + frm_sysalio_main.Button_Print_PartsList.Left - Me.Width + frm_sysalio_main.Button_Print_PartsList.Width
                Me.Top = frm_sysalio_main.Top + frm_sysalio_main.Panel_DataGridView_PartList.Top

            Case Else
                ' Same alignment against the cut list print button, with the Left of
                ' Panel_TB_CutList_Sub3 added to the button offset.
                Me.Left = frm_sysalio_main.Left + frm_sysalio_main.Button_Print_CutList.Left - Me.Width + frm_sysalio_main.Button_Print_CutList.Width + frm_sysalio_main.Panel_TB_CutList_Sub3.Left
                Me.Top = frm_sysalio_main.Top + frm_sysalio_main.Panel_DataGridView_PartList.Top

                ' In the bar summary case the top follows the cut list bar grid instead of the
                ' parts grid.
                If iPrintListType = 5 And bCutListBar_Sum = True Then Me.Top = frm_sysalio_main.Top + frm_sysalio_main.Panel_DataGridView_CutListBar.Top
        End Select

        'Drucker XML Modul
        bPrint_onlySum_on_NextPage = False
    End Sub

    ''' <summary>
    ''' Fills captions from the shared string tables; sLX_General supplies the title and Cancel
    ''' text, sLX_PrintMenu the rest.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)

        Button_Cancel.Text = sLX_General(11)

        '  sLX_PrintMenu
        '1 Drucker Einstellungen

        Label_Head.Text = sLX_PrintMenu(1)
        '2 Eigenschaften
        Button_Props.Text = sLX_PrintMenu(2)
        '3 Vorschau
        Button_PrintPreview.Text = sLX_PrintMenu(3)
        '4 Drucken 
        Button_Print.Text = sLX_PrintMenu(4)
        '5 Teileliste
        '6 Zuschnittliste
        '7 Reststückliste
        '8 Bestellliste 
        Select Case iPrintListType
            Case 1, 2, 3, 4 'Menuebezeichnung: 5 bis 8
                '5 Teileliste
                '6 Zuschnittliste
                '7 Reststückliste
                '8 Bestellliste
                Label_Sub1.Text = sLX_PrintMenu(iPrintListType + 4)
            ' Type 5, or any other value, uses entry 6.
            Case Else
                '6 Zuschnittliste
                Label_Sub1.Text = sLX_PrintMenu(6)
                ' The checked radio gets its checked colour as hover colour so hovering does not
                ' seem to change it, and the other gets the normal hover gray; this runs from
                ' Load, so it reflects the state at opening.
                If bCutListBar_Sum = True Then
                    If RadioButton2.Checked = True Then
                        RadioButton2.FlatAppearance.MouseOverBackColor = Button_BG_Checked_Color
                        RadioButton1.FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
                    Else
                        RadioButton1.FlatAppearance.MouseOverBackColor = Button_BG_Checked_Color
                        RadioButton2.FlatAppearance.MouseOverBackColor = Color.FromArgb(192, 200, 207)
                    End If
                End If

        End Select
        '11 Druckmodus
        Label_Head_PrintType.Text = sLX_PrintMenu(11)
        '12 Balkenmodus
        RadioButton1.Text = sLX_PrintMenu(12)
        '13 - Summenmodus
        RadioButton2.Text = sLX_PrintMenu(13)

    End Sub

#Region " 1 Cancel "
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        'OK - Mit Fokus auf Fens
        Button_Focus.Focus()
        ' Focus moves to the hidden button before the form closes.
        Me.Close()
    End Sub
#End Region

#Region " Sub - Fkt's Private "
    ''' <summary>
    ''' Puts the button bar 1 pixel below the toolbar, or below Panel_RB when that panel is shown;
    ''' for a type outside 1 to 5 neither branch runs and the designer position and visibility stay.
    ''' </summary>
    Private Sub TB_Manager_Print()
        Select Case iPrintListType
            Case 1, 2, 3, 4
                Panel_Buttonbar.Top = Panel_TB.Top + Panel_TB.Height + 1
                Panel_RB.Visible = False
            Case 5
                ' Wenn Zuschnittliste und mit Gesamtliste
                If bCutListBar_Sum = True Then
                    Panel_Buttonbar.Top = Panel_RB.Top + Panel_RB.Height + 1
                    Panel_RB.Visible = True
                Else
                    Panel_Buttonbar.Top = Panel_TB.Top + Panel_TB.Height + 1
                    Panel_RB.Visible = False
                End If
        End Select
    End Sub
#End Region

#Region " 2 Print Properties "
    Private Sub Button_Props_Click(sender As Object, e As EventArgs) Handles Button_Props.Click

        ' Stores the current radio choice so the shared mode is up to date before the properties
        ' window opens.
        If iPrintListType = 5 And bCutListBar_Sum = True Then
            If RadioButton2.Checked = True Then
                iPrint_CutListBar_Sum_Mode = 2
            Else
                iPrint_CutListBar_Sum_Mode = 1
            End If
        End If

        Button_Focus.Focus()

        'Druck Properties über Fenster ViewProps
        iViewPropMode = iPrintListType
        bViewProps_Start = True

        'iViewProp_Ref: 1 = Report, 2 = Druck
        iViewProp_Ref = 2
        ' The modal call blocks until the properties window closes; the shared values above are
        ' set first so they are in place when it opens.
        frm_sysalio_viewprops.ShowDialog()

    End Sub
#End Region

#Region " 3 PrintDialog "
    Private Sub Button_Print_Click(sender As Object, e As EventArgs) Handles Button_Print.Click

        If iPrintListType = 5 And bCutListBar_Sum = True Then
            If RadioButton2.Checked = True Then
                iPrint_CutListBar_Sum_Mode = 2
            Else
                iPrint_CutListBar_Sum_Mode = 1
            End If
        End If

        Button_Focus.Focus()

        '-------------------------------------------------------------------------------------------------------------------------------
        'Formulare ZH LST und Label

        'DataMember Setzen für ZH, LST, Ls3247
        Init_ZH()

        'statische Var. iSeite
        iSeite = 1

        'Startposition für Quellseiten
        iPrintResultCounter = 0

        '-------------- Generic --------------------------------------------
        With PrintDialog1
            ' Only whole-document printing is offered: no page range, print to file, selection or
            ' current page.
            .AllowSomePages = False

            .AllowPrintToFile = False

            .AllowSelection = False
            .AllowCurrentPage = False
            '-------------- 1. Teil +1 Teil --------------------------------------------
            '504: Summenliste Teil 2
            If iPrintListType = 5 And bCutListBar_Sum = True And iPrint_CutListBar_Sum_Mode = 2 Then

                ' The document is chosen before the dialog so the printer settings picked there
                ' apply to it.
                .Document = PrintDocument2
                PrintDocument2.DocumentName = sSYSALIO_FileNameShort

            Else
                .Document = PrintDocument1
                PrintDocument1.DocumentName = sSYSALIO_FileNameShort
            End If
            '-------------------------------------------------------------------
            ' Mono's preview and print dialog keep the document's last controller: reset it.
            .Document.PrintController = New Printing.StandardPrintController()

            ' On Cancel nothing is printed, but the form still closes below.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' Mit Menüset Laden, setzten: iPrinterOrientation
                PrintDocument1.DefaultPageSettings.Landscape = True
                '0 = Landscape (Vorgabe) 1 = Portrait
                If iPrinterOrientation = 1 Then PrintDocument1.DefaultPageSettings.Landscape = False

                ' Both documents get the orientation even though only one prints; landscape unless
                ' iPrinterOrientation is 1.
                PrintDocument2.DefaultPageSettings.Landscape = True
                '0 = Landscape (Vorgabe) 1 = Portrait
                If iPrinterOrientation = 1 Then PrintDocument2.DefaultPageSettings.Landscape = False
                '-------------------------------------------------------------------

                ' 502: Summenliste Teil 1
                If iPrintListType = 5 And bCutListBar_Sum = True And iPrint_CutListBar_Sum_Mode = 2 Then

                    ' Bar counters restart before Print so mode-2 pages begin at the first bar,
                    ' and the current pointer is saved in the _Old value for Bar_Restorer.
                    iCLB_Sum_StangenAnz_Counter = 0
                    bPrint_NextBar = True
                    iCLB_Sum_Bar_Pointer_Old = iCLB_Sum_Bar_Pointer

                    PrintDocument2.Print()
                Else
                    PrintDocument1.Print()
                End If

            End If
        End With

        ' The form closes whether or not anything was printed.
        Me.Close()
    End Sub
#End Region

#Region " 4 PrintPreviewDialog "
    ''' <summary>
    ''' Same routing as printing, but the form stays open after the preview closes.
    ''' </summary>
    Private Sub Button_PrintPreview_Click(sender As Object, e As EventArgs) Handles Button_PrintPreview.Click

        If iPrintListType = 5 And bCutListBar_Sum = True Then
            If RadioButton2.Checked = True Then
                iPrint_CutListBar_Sum_Mode = 2
            Else
                iPrint_CutListBar_Sum_Mode = 1
            End If
        End If

        Button_Focus.Focus()

        'Formulare ZH LST und Label

        'DataMember Setzen für ZH, LST, Ls3247
        Init_ZH()

        'statische Var. iSeite
        iSeite = 1

        'Startposition für Quellseiten
        iPrintResultCounter = 0

        With PrintPreviewDialog1
            .ShowIcon = False
            ' The preview opens at 800 by 800 and can only grow.
            .AutoSizeMode = AutoSizeMode.GrowOnly

            .Width = 800
            .Height = 800
            .UseAntiAlias = True

            '-------------------------------------------------------------------
            ' Mit Menüset Laden, setzten: iPrinterOrientation
            PrintDocument1.DefaultPageSettings.Landscape = True
            '0 = Landscape (Vorgabe) 1 = Portrait
            If iPrinterOrientation = 1 Then PrintDocument1.DefaultPageSettings.Landscape = False

            PrintDocument2.DefaultPageSettings.Landscape = True
            '0 = Landscape (Vorgabe) 1 = Portrait
            If iPrinterOrientation = 1 Then PrintDocument2.DefaultPageSettings.Landscape = False
            '-------------------------------------------------------------------

            'Zoom überflüssig
            ' Mono's dialog has a ToolBar there, not a ToolStrip.
            If TypeOf PrintPreviewDialog1.Controls(1) Is System.Windows.Forms.ToolStrip Then CType(PrintPreviewDialog1.Controls(1), System.Windows.Forms.ToolStrip).Items(0).Visible = False

            '-------------------------------------------------------------------------------------------
            'Umbruch schwarz 1 oder rot 0 unterdrücken für Print Laufzettel
            ' 502: Summenlisten Teil 1
            If iPrintListType = 5 And bCutListBar_Sum = True And iPrint_CutListBar_Sum_Mode = 2 Then

                ' Counters are reset before the dialog opens because the preview renders pages
                ' while it is shown.
                iCLB_Sum_StangenAnz_Counter = 0
                bPrint_NextBar = True
                iCLB_Sum_Bar_Pointer_Old = iCLB_Sum_Bar_Pointer

                '1.Anlauf !
                .Document = PrintDocument2
            Else
                .Document = PrintDocument1
            End If
            '-------------------------------------------------------------------
            ' Mono's preview and print dialog keep the document's last controller: reset it.
            .Document.PrintController = New Printing.StandardPrintController()

            ' Pages are rendered through the chosen document, starting from iSeite 1 and counter 0
            ' as reset above.
            .ShowDialog()

        End With


    End Sub
#End Region

#Region " Bar_Restorer "
    Private Sub Bar_Restorer()
        ' Restores the pointer saved before the mode-2 run, maps it through iCLB_SumShowMap to the
        ' cut list bar pointer, then has the main form move, redraw the bar graphics and refill
        ' the grid, in that order.
        iCLB_Sum_Bar_Pointer = iCLB_Sum_Bar_Pointer_Old
        iCutListBar_Bar_Pointer = iCLB_SumShowMap(iCLB_Sum_Bar_Pointer)
        Call frm_sysalio_main.Bar_MoveManager()
        Call frm_sysalio_main.Create_Bar_GFX()
        Call frm_sysalio_main.Fill_DGV_CutListBar()
    End Sub
#End Region

End Class
