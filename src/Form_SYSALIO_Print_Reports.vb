' Shows a small print menu for the report chosen by the shared iPrintReport_Type and draws that
' report onto a single page. On load the form lays out its toolbar panel and button bar from the
' button sizes, styles the bar's buttons and then sets all captions through Language_Set. Both
' print paths bind PrintDocument1, reset its print controller and force portrait orientation: the
' preview dialog shows the page on screen and leaves this form open, while Button_Print asks for a
' printer, prints and always closes the form. PrintDocument1_PrintPage selects one of five
' layouts, copies text, grid rows and pictures straight from the controls of the matching
' calculation form, and ends every page with a common footer.
Option Explicit On
Option Strict Off
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

''' <summary>
''' Declares no fields of its own. The report choice, the caption tables, the shareware flag and
''' every value printed come from shared variables and from the default instances of the calculation
''' forms, read at the moment the page is drawn.
''' </summary>
Public Class Form_SYSALIO_Print_Reports

    ''' <summary>
    ''' Sizes the form from its controls rather than from fixed bounds. The toolbar panel's width
    ''' follows the two print buttons, and the client area ends 44 units below the top of the button
    ''' bar. Example: with a Panel_TB height of 60, Panel_Buttonbar.Top becomes 39 + 60 + 1 = 100
    ''' and the client height becomes 144.
    ''' </summary>
    Private Sub Form_SYSALIO_Print_Reports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The stored AutoScaleMode in iASM_Other(0) is applied only when iASM_Other(1) holds
        ' exactly 1; any other flag value keeps the designer's scaling mode.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        ' Moves the focus-sink button outside the visible client area. The click handlers move
        ' focus to it, so it has to stay enabled and able to take focus even though it cannot be
        ' seen.
        Button_Focus.Top = -100 : Button_Focus.Left = -200

        Panel_TB.Top = 39
        ' The button bar sits one unit below the toolbar panel, so a change to Panel_TB's top or
        ' height moves the bar, and through the client size, the bottom edge of the form.
        Panel_Buttonbar.Top = Panel_TB.Top + Panel_TB.Height + 1

        ' Print sits 4 units right of Preview and the panel ends 8 units past Print, so moving
        ' Button_PrintPreview shifts the whole row. Example: a preview at 10 with width 120 puts
        ' Print at 134, and with Print 120 wide the panel width becomes 262.
        Button_Print.Left = Button_PrintPreview.Left + Button_PrintPreview.Width + 4
        Panel_TB.Width = Button_Print.Left + Button_Print.Width + 8

        ' The subtitle label reaches from 2 units left of Preview to 2 units right of Print, so it
        ' spans both buttons whatever widths they have. With the example above it starts at 8 and
        ' is 256 wide.
        Label_Sub1.Left = Button_PrintPreview.Left - 2
        Label_Sub1.Width = Button_Print.Right - Label_Sub1.Left + 2

        ' The form width equals the toolbar panel width. Cancel is right-aligned with a 10-unit
        ' gap only after the client size is set; swapping these two lines would position it
        ' against the old width.
        Me.ClientSize = New Size(Panel_TB.Width, Panel_Buttonbar.Top + 44)
        Button_Cancel.Left = Me.ClientSize.Width - Button_Cancel.Width - 10
        ' Only Button controls that are direct children of Panel_Buttonbar get the flat style and
        ' the shared color set. Buttons inside Panel_TB or inside nested containers keep their
        ' designer look.
        For Each ctl As Control In Panel_Buttonbar.Controls : If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If : Next ctl

        ' Captions are assigned after the layout, so the positions above come from the designer
        ' sizes of the buttons, not from the lengths of the texts set here.
        Call Language_Set()
    End Sub

    ''' <summary>
    ''' Fills every caption from the shared text tables, indexed by fixed numbers. The form caption
    ''' reuses the same general entry that the print handler later uses as the spool job name for
    ''' non-part reports.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)

        Button_Cancel.Text = sLX_General(11)

        Label_Head.Text = sLX_PrintMenu(1)
        Button_PrintPreview.Text = sLX_PrintMenu(3)
        Button_Print.Text = sLX_PrintMenu(4)

        ' Only report type 1 has its own subtitle entry. Every other value, the types 2 to 5 as
        ' well as any unexpected number, falls to Case Else and shares entry 14.
        Select Case iPrintReport_Type
            Case 1
                Label_Sub1.Text = sLX_PrintMenu(15) 'Datenblatt + Berechnung krbcalc
            Case Else
                Label_Sub1.Text = sLX_PrintMenu(14) 'Halbzeug-Datenblatt
        End Select

    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        ' Focus moves to the off-screen button before the form closes, in the same way as in both
        ' print handlers.
        Button_Focus.Focus()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the on-screen preview for the current report. The preview builds its page by raising
    ''' PrintDocument1.PrintPage, so everything it shows comes from PrintDocument1_PrintPage below.
    ''' </summary>
    Private Sub Button_PrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_PrintPreview.Click

        ' Taking focus away from the clicked button before the modal preview opens leaves no
        ' visible button holding the focus while the dialog is shown.
        Button_Focus.Focus()
        With PrintPreviewDialog1
            .ShowIcon = False
            .AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
            ' The preview window starts at 800 by 800 units each time it is shown, whatever size
            ' it had the last time.
            .Width = 800 : .Height = 800

            ' Antialiased preview output matches the SmoothingMode and TextRenderingHint that the
            ' page handler sets on its Graphics object.
            .UseAntiAlias = True

            ' Portrait is forced on every preview, overriding any orientation that a previous
            ' printer dialog may have left in the document's default page settings.
            PrintDocument1.DefaultPageSettings.Landscape = False
            ' Relies on the framework's own control order inside PrintPreviewDialog: Controls(1)
            ' is its ToolStrip and Items(0) its print button (Mono's dialog has a ToolBar there,
            ' so the button stays). Hiding the button means printing only happens through
            ' Button_Print and its printer dialog.
            If TypeOf PrintPreviewDialog1.Controls(1) Is ToolStrip Then DirectCast(PrintPreviewDialog1.Controls(1), ToolStrip).Items(0).Visible = False

            ' The document must be attached before ShowDialog, because the preview renders its
            ' page from this document when it opens.
            .Document = PrintDocument1
            ' Mono's preview and print dialog keep the document's last controller: reset it.
            PrintDocument1.PrintController = New StandardPrintController()
            ' Blocks until the preview window closes. Unlike printing, this path leaves the menu
            ' form open so the user can still print afterwards.
            .ShowDialog()
        End With

    End Sub

    ''' <summary>
    ''' Lets the user pick a printer and prints the one-page report. The form closes at the end
    ''' whether the printer dialog was confirmed or cancelled.
    ''' </summary>
    Private Sub Button_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Print.Click

        ' Focus is moved off the clicked button before the modal printer dialog appears, as in the
        ' preview handler.
        Button_Focus.Focus()

        ' pd is just a second reference to the designer's PrintDialog1, so the option changes
        ' below stay on that component for any later click.
        Dim pd As PrintDialog = PrintDialog1
        ' The report has exactly one page, since PrintPage never sets HasMorePages, so page
        ' ranges, print to file, selection and current page are all switched off in the dialog.
        pd.AllowSomePages = False
        pd.AllowPrintToFile = False
        pd.AllowSelection = False
        pd.AllowCurrentPage = False
        ' Binding the document lets the dialog write the chosen printer into PrintDocument1's
        ' printer settings, which Print then uses.
        pd.Document = PrintDocument1
        ' Mono's preview and print dialog keep the document's last controller: reset it.
        PrintDocument1.PrintController = New StandardPrintController()
        ' The spool job name follows the report type: type 1 uses a part-edit text entry, and
        ' every other type uses the general title that also serves as this form's caption.
        Select Case iPrintReport_Type
            Case 1
                PrintDocument1.DocumentName = sLX_PartEdit(101)
            Case Else
                PrintDocument1.DocumentName = sLX_General(1)
        End Select

        ' Only an OK result prints. Cancel, or closing the dialog, skips printing and goes
        ' straight on to closing this form without any output.
        If pd.ShowDialog() = DialogResult.OK Then
            ' Orientation is set to portrait again after the dialog returns and before printing
            ' starts, so the page handler always gets the same page shape.
            PrintDocument1.DefaultPageSettings.Landscape = False

            PrintDocument1.Print() 'dient auch als Messagebox zum Warten...
        End If
        ' Clearing pd only drops the local reference; PrintDialog1 itself stays on the form and
        ' keeps the options set above.
        pd = Nothing

        ' The menu closes after every print attempt, so a second print needs the menu to be opened
        ' again.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Draws the whole report in one call: a centered title, sections of label, value and unit rows
    ''' read from the matching calculation form, optional pictures, then a footer line, version and
    ''' time stamp, two small images and, in shareware mode, repeated watermark text. HasMorePages
    ''' is never set, so every report ends after this single page. Positions are relative to
    ''' MarginBounds, except the picture positions and a few fixed rows in case 5.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Under Mono a real printer page is drawn through a bitmap (text otherwise lands off its rows).
        If Print_Page_Mono(sender, e, AddressOf PrintDocument1_PrintPage) Then Exit Sub
        ' Always True. Its only use is the orientation test in case 5, where it makes
        ' RadioButton1's caption print exactly when RadioButton1 is checked.
        Dim bPrintMode_Shareware As Boolean = True
        ' iPos is 0, so every '- iPos' and '+ iPos' term below drops out. A non-zero value would
        ' move all text columns left and widen the footer line at both ends, while the title stays
        ' centered because the '+ iPos' inside the centering and the '- Int(iPos / 2)' after it
        ' cancel out.
        Dim iPos As Integer = 0
        ' With the default 100-unit margins on a Letter page (MarginBounds 100, 100, 650, 900),
        ' iPosAddY puts the title's text box at y = 40 and the footer line at 100 + 900 - 40 + 60
        ' = 1020, and iPosAddX makes that line run from x = 100 to 650 + 100 + 50 = 800.
        Dim iPosAddX As Integer = 50
        Dim iPosAddY As Integer = 60
        ' iTopPos is the running vertical cursor: each section sets a start value, and each
        ' printed row moves it down by iRowAdd, so the sections that follow depend on how many
        ' rows came before.
        Dim iTopAdd As Integer = 50 : Dim iTopPos As Integer = 0
        ' A row pitch of 16 units is used for the 9-point rows; several sections set it to 16
        ' again before their rows. iRowText holds each string just before it is drawn or measured.
        Dim iRowAdd As Integer = 16 : Dim iRowText As String = ""
        ' Three separate copies of the same resource image. bmp stays the footer logo, while
        ' bmp_Icon and bmp_GFX are replaced inside the chosen case. If iPrintReport_Type is
        ' outside 1 to 5, no case body runs and the footer's second image is still this logo copy.
        Dim bmp As Bitmap = New Bitmap(My.Resources.lormelin_white_40x29)
        Dim bmp_Icon As Bitmap = New Bitmap(My.Resources.lormelin_white_40x29)
        Dim bmp_GFX As Bitmap = New Bitmap(My.Resources.lormelin_white_40x29)

        ' These settings apply to every line, image and string drawn on this page, both in the
        ' preview and on the printer.
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

        ' Not disposed here: the print controller ends the page with it (Mono loses the job).
        Dim gr As Graphics = e.Graphics

            Dim rectf As New Rectangle(e.MarginBounds.Left - iPos, e.MarginBounds.Top - iPosAddY, e.MarginBounds.Width + iPos + iPosAddX, e.MarginBounds.Height + iPosAddY + iTopAdd)

            ' Each case reads live control values from the default instance of one calculation
            ' form, so the page shows whatever those controls hold at print time. Values print as
            ' displayed, apart from the explicit '.' to ',' replacements on some text-box and
            ' array values.
            Select Case iPrintReport_Type
                ' Part report: a title, two information lines from the part form, its picture at a
                ' fixed point, then the results grid and the properties grid as rows of label,
                ' right-aligned value and unit.
                Case 1 '= Typ des Reports sfp
                    bmp_Icon = My.Resources.info_sfp_32
                    ' Every case starts with the same three columns, 10, 20 and 30 units right of
                    ' the left margin. The initial iPosY is always overwritten before it is used.
                    Dim iPosX1 As Integer = e.MarginBounds.Left + 10 - iPos
                    Dim iPosX2 As Integer = e.MarginBounds.Left + 20 - iPos
                    Dim iPosX3 As Integer = e.MarginBounds.Left + 30 - iPos
                    Dim iPosY As Integer = e.MarginBounds.Top - iPosAddY + 80
                    Using f1 As New Font("Arial", 14, FontStyle.Bold)
                        iRowText = sLX_PartEdit(101)
                        ' Centers the title in the margin box: x = Left + CInt((Width - text
                        ' width) / 2), and y is 60 units above the top margin. With Left 100,
                        ' Width 650 and a title 250 units wide, x = 100 + 200 = 300.
                        gr.DrawString(iRowText, f1, Brushes.Black, e.MarginBounds.Left + CInt((e.MarginBounds.Width + iPos - gr.MeasureString(iRowText, f1).Width) / 2) - Int(iPos / 2), e.MarginBounds.Top - iPosAddY)
                    End Using

                    '--- zusätzl.    --------------------------------------------------------
                    bmp_GFX = frm_sysalio_partedit.PictureBox_GFX.Image
                    ' The part picture goes to the absolute point (450, 130), independent of the
                    ' margins, after AutoStretchImage is given the picture box image and 220. The
                    ' results heading further down is anchored to this image's top rather than to
                    ' the rows above it.
                    Dim iImgX As Integer = 450
                    Dim iImgY As Integer = 130
                    gr.DrawImage(AutoStretchImage(bmp_GFX, 220), iImgX, iImgY)

                    '--- zusätzl Info... --------------------------------------------------------

                    With frm_sysalio_partedit
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            ' The first section heading sits 45 units below the title's top, which
                            ' is 15 units above the top margin.
                            iPosY = e.MarginBounds.Top - iPosAddY + 45
                            iRowText = sLX_PartEdit(105)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iPosY)
                        End Using

                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iPosX1 = e.MarginBounds.Left + 30 - iPos
                            ' Rows start 21 units below a 10-point heading and then step by 16
                            ' units.
                            iTopPos = iPosY + 21 : iRowAdd = 16

                            'Info sfp
                            iRowText = .Label_AdvancedInfo.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iTopPos = iTopPos + iRowAdd
                            'HZ Text
                            iRowText = Trim(.Label_HZ_Text.Text)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                        End Using

                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iPosX1 = e.MarginBounds.Left + 10 - iPos
                            ' The results heading is placed at iImgY + 220 = 350, an absolute
                            ' position that does not change with the page size or with the header
                            ' text above it.
                            iPosY = iImgY + 220
                            iRowText = sLX_PartEdit(102)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iPosY)

                        End Using

                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iPosX1 = e.MarginBounds.Left + 30 - iPos
                            iTopPos = iPosY + 5
                            iRowAdd = 16
                            ' Three columns for grid rows: labels at iPosX1, values right-aligned
                            ' so they end 5 units before iPosX2 (450 units further right), and
                            ' units starting 5 units after iPosX2. With Left 100, labels start at
                            ' 130, a 40-wide value is drawn from 535 to 575 and the unit starts at
                            ' 585.
                            iPosX2 = iPosX1 + 450
                            iPosX3 = iPosX2 + 5

                            With .DataGridView_Results
                                ' Rows are read by index i - 1, so a RowCount of 0 prints nothing.
                                ' Cells 0, 1 and 2 supply label, value and unit, and each cell
                                ' value becomes a String by implicit conversion under Option
                                ' Strict Off. The cursor moves before drawing, so the first row
                                ' lands 5 + 16 = 21 units below the heading.
                                For i As Integer = 1 To .RowCount : iRowText = .Rows(i - 1).Cells(0).Value
                                    iTopPos = iTopPos + iRowAdd
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(1).Value
                                    ' iStringLength is not declared in this method; it is shared
                                    ' state that each right-aligned value overwrites just before
                                    ' it is used to find the value's x position.
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(2).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                                Next i
                            End With
                        End Using

                        '--- Properties   Eigenschaften  -------------------------------------------------
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iPosX1 = e.MarginBounds.Left + 10 - iPos

                            ' The properties section starts 30 units below the last results row.
                            ' Example: with three result rows the last one is at 355 + 48 = 403,
                            ' so this heading sits at 433; with no result rows it sits at 385.
                            iPosY = iTopPos + 30
                            iRowText = sLX_PartEdit(64)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iPosY)

                        End Using

                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iPosX1 = e.MarginBounds.Left + 30 - iPos

                            iPosX2 = iPosX1 + 450
                            iPosX3 = iPosX2 + 5

                            iTopPos = iPosY + 5
                            iRowAdd = 16

                            With .DataGridView_Properties
                                ' Uses the same row layout as the results grid; an empty
                                ' properties grid leaves only the heading on the page.
                                For i As Integer = 1 To .RowCount : iRowText = .Rows(i - 1).Cells(0).Value
                                    iTopPos = iTopPos + iRowAdd
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(1).Value
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(2).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                                Next i
                            End With
                        End Using

                    End With

                ' Technical-values report: a title, the template text, up to seven dimension rows
                ' from sTC_Dim, the material rows, four characteristic values and the results
                ' grid, with the form's picture placed at (480, 100).
                Case 2 '= Typ des Reports Technische Grössen
                    bmp_Icon = My.Resources.technical_calc_32

                    Dim iPosX1 As Integer = e.MarginBounds.Left + 10 - iPos
                    Dim iPosX2 As Integer = e.MarginBounds.Left + 20 - iPos
                    Dim iPosX3 As Integer = e.MarginBounds.Left + 30 - iPos
                    Dim iPosY As Integer = e.MarginBounds.Top - iPosAddY + 80
                    Using f1 As New Font("Arial", 14, FontStyle.Bold)
                        iRowText = sLX_TechCalc(16)
                        gr.DrawString(iRowText, f1, Brushes.Black, e.MarginBounds.Left + CInt((e.MarginBounds.Width + iPos - gr.MeasureString(iRowText, f1).Width) / 2) - Int(iPos / 2), e.MarginBounds.Top - iPosAddY)
                    End Using

                    '--- zusätzl. Grafiken --------------------------------------------------------
                    bmp_GFX = Form_SYSALIO_TechnicalCalc.PictureBox_GFX.Image
                    Dim iImgX As Integer = 480
                    Dim iImgY As Integer = 100
                    ' The picture position is absolute; only the text rows follow MarginBounds.
                    gr.DrawImage(AutoStretchImage(bmp_GFX, 220), iImgX, iImgY)

                    '--- zusätzl Info... --------------------------------------------------------

                    With Form_SYSALIO_TechnicalCalc
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            ' The first heading sits 60 units below the title's top, which is
                            ' level with the top margin.
                            iPosY = e.MarginBounds.Top - iPosAddY + 60
                            iRowText = sLX_TechCalc(2)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iPosY)
                        End Using

                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iPosX1 = e.MarginBounds.Left + 30 - iPos
                            ' The value column here ends at iPosX1 + 250, narrower than the 450
                            ' used by the results grid later in this case, and it stays in effect
                            ' through the material and characteristic rows.
                            iPosX2 = iPosX1 + 250
                            iPosX3 = iPosX2 + 5

                            iTopPos = iPosY + 21 : iRowAdd = 16

                            iRowText = Trim(.Label_Templates_Text.Text)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                            ' After the template text the cursor jumps three rows (48 units),
                            ' leaving two empty lines before the first dimension.
                            iTopPos = iTopPos + iRowAdd * 3
                            iRowText = .Label_Dim1.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            ' sTC_Dim holds the dimension values as strings. The '.' to ','
                            ' replacement is applied only to the printed copy; the shared array
                            ' itself is not changed.
                            iRowText = Replace(sTC_Dim(1), ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Dim1.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            ' Dimensions 2 to 6 print only while iTC_Standard_Start exceeds their
                            ' number, but the cursor advances for every slot, so each row keeps a
                            ' fixed position. With iTC_Standard_Start = 4, dimensions 1 to 3
                            ' print, slots 4 to 6 stay blank and dimension 7 still prints in the
                            ' seventh slot.
                            If iTC_Standard_Start > 2 Then
                                iRowText = .Label_Dim2.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                iRowText = Replace(sTC_Dim(2), ".", ",")
                                iStringLength = gr.MeasureString(iRowText, f2).Width
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                iRowText = .ULabel_Dim2.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                            End If

                            iTopPos = iTopPos + iRowAdd
                            If iTC_Standard_Start > 3 Then
                                iRowText = .Label_Dim3.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                iRowText = Replace(sTC_Dim(3), ".", ",")
                                iStringLength = gr.MeasureString(iRowText, f2).Width
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                iRowText = .ULabel_Dim3.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                            End If

                            iTopPos = iTopPos + iRowAdd
                            If iTC_Standard_Start > 4 Then
                                iRowText = .Label_Dim4.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                iRowText = Replace(sTC_Dim(4), ".", ",")
                                iStringLength = gr.MeasureString(iRowText, f2).Width
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                iRowText = .ULabel_Dim4.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                            End If

                            iTopPos = iTopPos + iRowAdd
                            If iTC_Standard_Start > 5 Then
                                iRowText = .Label_Dim5.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                iRowText = Replace(sTC_Dim(5), ".", ",")
                                iStringLength = gr.MeasureString(iRowText, f2).Width
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                iRowText = .ULabel_Dim5.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                            End If

                            iTopPos = iTopPos + iRowAdd
                            If iTC_Standard_Start > 6 Then
                                iRowText = .Label_Dim6.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                iRowText = Replace(sTC_Dim(6), ".", ",")
                                iStringLength = gr.MeasureString(iRowText, f2).Width
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                iRowText = .ULabel_Dim6.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                            End If

                            iTopPos = iTopPos + iRowAdd
                            ' Dimension 7 prints unconditionally, so this block always ends six
                            ' row steps below dimension 1.
                            iRowText = .Label_Dim7.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(sTC_Dim(7), ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Dim7.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                        End Using

                        '--- Material   Properties  -------------------------------------------------
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iPosX1 = e.MarginBounds.Left + 10 - iPos
                            ' The material heading sits 75 units below the seventh dimension slot,
                            ' a larger gap than the 30 units used between the later sections.
                            iTopPos = iTopPos + 75
                            iRowText = sLX_TechCalc(5)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                        End Using

                        ' Material rows start 21 units below the heading. The material name is
                        ' placed 150 units right of its label without alignment, while density is
                        ' right-aligned to iPosX2, which still holds iPosX1 + 250 from the
                        ' dimension block.
                        iTopPos = iTopPos + 21
                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iPosX1 = e.MarginBounds.Left + 30 - iPos
                            iRowText = .Label_Mat.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                            iRowText = .Label_Mat_Text.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1 + 150, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Rho.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = .Label_Rho_Text.Text
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Rho.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                        End Using

                        '--- Kennwerte  -------------------------------------------------
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iPosX1 = e.MarginBounds.Left + 10 - iPos
                            iTopPos = iTopPos + 30
                            iRowText = sLX_TechCalc(9)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using
                        ' The characteristic values use the same +250 value edge and the unit
                        ' column 5 units after it, so they line up with the dimension and density
                        ' rows above.
                        iPosX1 = e.MarginBounds.Left + 30 - iPos
                        iTopPos = iTopPos + 21
                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iRowText = .Label_Aq.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = .Label_Aq_Text.Text
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Aq.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Aoa.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = .Label_Aoa_Text.Text
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Aoa.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos) 'Kreisquerschnittsänderung

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Vol.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = .Label_Vol_Text.Text
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Vol.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Mass.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = .Label_Mass_Text.Text
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Mass.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                        End Using

                        '--- Ergebnisse  -------------------------------------------------
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iPosX1 = e.MarginBounds.Left + 10 - iPos
                            iTopPos = iTopPos + 30
                            iRowText = sLX_TechCalc(14)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using

                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iPosX1 = e.MarginBounds.Left + 30 - iPos

                            ' The results grid switches to the wider +450 value edge, so its
                            ' values no longer line up with the rows above.
                            iPosX2 = iPosX1 + 450
                            iPosX3 = iPosX2 + 5

                            iTopPos = iTopPos + 5
                            iRowAdd = 16

                            With .DataGridView_Results
                                For i As Integer = 1 To .RowCount : iRowText = .Rows(i - 1).Cells(0).Value
                                    iTopPos = iTopPos + iRowAdd
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(1).Value
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    iPosX2 = iPosX1 + 450 'wegen TAB Size
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(2).Value
                                    iPosX3 = iPosX2 + 5 'wegen TAB Size
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                                Next i
                            End With
                        End Using

                    End With

                ' Area report: inputs 1 to 4, limited by the selected type's input count, a count
                ' row, two summary result rows and the results grid, with the form's picture
                ' placed at (480, 100).
                Case 3 '= Typ des Reports Flächen
                    bmp_Icon = My.Resources.areacalc_32

                    Dim iPosX1 As Integer = e.MarginBounds.Left + 10 - iPos
                    Dim iPosX2 As Integer = e.MarginBounds.Left + 20 - iPos
                    Dim iPosX3 As Integer = e.MarginBounds.Left + 30 - iPos
                    Dim iPosY As Integer = e.MarginBounds.Top - iPosAddY + 80
                    Using f1 As New Font("Arial", 14, FontStyle.Bold)
                        iRowText = sLX_AreaCalc(11)
                        gr.DrawString(iRowText, f1, Brushes.Black, e.MarginBounds.Left + CInt((e.MarginBounds.Width + iPos - gr.MeasureString(iRowText, f1).Width) / 2) - Int(iPos / 2), e.MarginBounds.Top - iPosAddY)
                    End Using

                    '--- zusätzl. Grafiken --------------------------------------------------------
                    bmp_GFX = Form_SYSALIO_AreaCalc.PictureBox_GFX.Image
                    Dim iImgX As Integer = 480
                    Dim iImgY As Integer = 100
                    gr.DrawImage(AutoStretchImage(bmp_GFX, 220), iImgX, iImgY)

                    '--- zusätzl Info... --------------------------------------------------------

                    With Form_SYSALIO_AreaCalc
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            ' The heading sits 120 units below the title's top, which is 60 units
                            ' below the top margin.
                            iPosY = e.MarginBounds.Top - iPosAddY + 120
                            iRowText = sLX_AreaCalc(4)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iPosY)
                        End Using

                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iPosX1 = e.MarginBounds.Left + 30 - iPos
                            iPosX2 = iPosX1 + 250
                            iPosX3 = iPosX2 + 5

                            iTopPos = iPosY + 21 : iRowAdd = 16

                            iRowText = .Label_Text_Inp1.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                            ' Input values are taken straight from the text boxes, with '.' turned
                            ' into ',' in the printed copy only.
                            iRowText = Replace(.TextBox_Inp1.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Inp1.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            ' Val of sAreaCalc_Type(iAreaCalc_Auswahl, 2) acts as the number of
                            ' inputs to print: '3' prints inputs 1 to 3 and leaves the fourth slot
                            ' blank, and a non-numeric entry gives 0, so only input 1 prints. The
                            ' cursor advances for each slot either way.
                            If Val(sAreaCalc_Type(iAreaCalc_Auswahl, 2)) > 1 Then
                                iRowText = .Label_Text_Inp2.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                iRowText = Replace(.TextBox_Inp2.Text, ".", ",")
                                iStringLength = gr.MeasureString(iRowText, f2).Width
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                iRowText = .ULabel_Inp2.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                            End If

                            iTopPos = iTopPos + iRowAdd
                            If Val(sAreaCalc_Type(iAreaCalc_Auswahl, 2)) > 2 Then
                                iRowText = .Label_Text_Inp3.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                iRowText = Replace(.TextBox_Inp3.Text, ".", ",")
                                iStringLength = gr.MeasureString(iRowText, f2).Width
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                iRowText = .ULabel_Inp3.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                            End If

                            iTopPos = iTopPos + iRowAdd
                            If Val(sAreaCalc_Type(iAreaCalc_Auswahl, 2)) > 3 Then
                                iRowText = .Label_Text_Inp4.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                iRowText = Replace(.TextBox_Inp4.Text, ".", ",")
                                iStringLength = gr.MeasureString(iRowText, f2).Width
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                iRowText = .ULabel_Inp4.Text
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                            End If

                            ' After the fourth slot the cursor jumps three rows, then the count
                            ' row prints a right-aligned value with no unit column and no
                            ' separator replacement.
                            iTopPos = iTopPos + iRowAdd * 3
                            iRowText = .Label_Anz_Text.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = .TextBox_Anz.Text
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)

                        End Using

                        '--- Ergebnisse  -------------------------------------------------
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iPosX1 = e.MarginBounds.Left + 10 - iPos
                            ' The results heading sits 90 units below the count row.
                            iTopPos = iTopPos + 90
                            iRowText = sLX_AreaCalc(5)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using

                        iTopPos = iTopPos + 21
                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iPosX1 = e.MarginBounds.Left + 30 - iPos

                            ' The summary rows and the grid use iPosX1 + 350 as their value edge.
                            iPosX2 = iPosX1 + 350
                            iPosX3 = iPosX2 + 5

                            iRowText = .Label_A_Text.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = .Label_A.Text
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_A.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Ages_Text.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = .Label_Ages.Text
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Ages.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            ' Two rows of space follow the summary rows, and the loop advances
                            ' before each row, so the first grid row sits 48 units below
                            ' Label_Ages.
                            iTopPos = iTopPos + iRowAdd * 2
                            With .DataGridView_Results
                                For i As Integer = 1 To .RowCount
                                    iTopPos = iTopPos + iRowAdd

                                    iRowText = .Rows(i - 1).Cells(0).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(1).Value
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(2).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                                Next i
                            End With
                        End Using

                    End With

                ' Case 4 draws no large picture. It lists an optional material block from
                ' DataGridView_Mat, six dimension rows and the results grid, all from
                ' frm_sysalio_delta_l_calc.
                Case 4 '= Typ des Reports deltaLLöcher
                    bmp_Icon = My.Resources.deltalcalc_32

                    Dim iPosX1 As Integer = e.MarginBounds.Left + 10 - iPos
                    Dim iPosX2 As Integer = e.MarginBounds.Left + 20 - iPos
                    Dim iPosX3 As Integer = e.MarginBounds.Left + 30 - iPos
                    Dim iPosY As Integer = e.MarginBounds.Top - iPosAddY + 80
                    Using f1 As New Font("Arial", 14, FontStyle.Bold)
                        iRowText = sLX_DeltaLCalc(24)
                        gr.DrawString(iRowText, f1, Brushes.Black, e.MarginBounds.Left + CInt((e.MarginBounds.Width + iPos - gr.MeasureString(iRowText, f1).Width) / 2) - Int(iPos / 2), e.MarginBounds.Top - iPosAddY)
                    End Using

                    With frm_sysalio_delta_l_calc
                        '--- Alpha.....  -------------------------------------------------
                        iTopPos = e.MarginBounds.Top - iPosAddY + 120
                        With .DataGridView_Mat

                            ' The form is named in full here because inside With .DataGridView_Mat
                            ' a leading dot refers to the grid. The block prints only when
                            ' RadioButton_Alpha_A is checked and the grid has rows; rows 0, 1 and
                            ' 2 are then read directly, so the grid needs at least three rows in
                            ' that mode. Without this block the dimension heading takes its place
                            ' at Top + 60.
                            If frm_sysalio_delta_l_calc.RadioButton_Alpha_A.Checked And .RowCount > 0 Then
                                Using f2 As New Font("Arial", 10, FontStyle.Bold)
                                    iRowText = sLX_DeltaLCalc(2)
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                End Using

                                Using f2 As New Font("Arial", 9, FontStyle.Regular)
                                    iPosX1 = e.MarginBounds.Left + 30 - iPos
                                    iPosX2 = iPosX1 + 220
                                    iPosX3 = iPosX2 + 5
                                    ' The three fixed rows print their value left-aligned 220
                                    ' units right of the label column instead of using the
                                    ' right-aligned layout.
                                    iTopPos = iTopPos + 21 : iRowAdd = 16
                                    'ME Mat
                                    iRowText = .Rows(0).Cells(0).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = .Rows(0).Cells(1).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2, iTopPos)
                                    iTopPos = iTopPos + iRowAdd
                                    'Temperatur ME-Mat
                                    iRowText = .Rows(1).Cells(0).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Trim(.Rows(1).Cells(1).Value)
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2, iTopPos)
                                    iTopPos = iTopPos + iRowAdd
                                    'ME-Folie
                                    iRowText = .Rows(2).Cells(0).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = .Rows(2).Cells(1).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2, iTopPos)


                                    ' From the fourth grid row on, the columns switch to the
                                    ' right-aligned layout ending at iPosX1 + 450. The extra
                                    ' advance before the loop, added to the one inside it, leaves
                                    ' one blank line after the fixed rows.
                                    iPosX2 = iPosX1 + 450
                                    iPosX3 = iPosX2 + 5
                                    iTopPos = iTopPos + iRowAdd
                                    For i As Integer = 4 To .RowCount
                                        ' Rows whose value parses to zero or less are skipped.
                                        ' Commas become dots so that Val reads '12,5' as 12.5; Val
                                        ' stops at the first character it cannot read, so an empty
                                        ' or text cell counts as 0 and is left out.
                                        If Val(Replace(.Rows(i - 1).Cells(1).Value, ",", ".")) > 0 Then
                                            iTopPos = iTopPos + iRowAdd
                                            iRowText = .Rows(i - 1).Cells(0).Value
                                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                                            iRowText = .Rows(i - 1).Cells(1).Value
                                            iStringLength = gr.MeasureString(iRowText, f2).Width
                                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)

                                            iRowText = .Rows(i - 1).Cells(2).Value
                                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                                        End If
                                    Next i

                                End Using
                                ' The 30-unit gap is added only when the material block was
                                ' printed.
                                iTopPos = iTopPos + 30
                            End If

                        End With

                        '--- Abmessungen -------------------------------------------------
                        iPosX1 = e.MarginBounds.Left + 10 - iPos
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iRowText = sLX_DeltaLCalc(3)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using

                        ' All six dimension rows always print, unlike the counted rows of cases 2
                        ' and 3; each value comes from its text box with '.' turned into ','.
                        iPosX1 = e.MarginBounds.Left + 30 - iPos
                        iPosX2 = iPosX1 + 450
                        iPosX3 = iPosX2 + 5
                        iTopPos = iTopPos + 21

                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iRowText = .Label_Dim1.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_Dim1.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Dim1.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Dim2.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_Dim2.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Dim2.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Dim3.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_Dim3.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Dim3.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Dim4.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_Dim4.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Dim4.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Dim5.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_Dim5.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Dim5.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_Dim6.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_Dim6.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .ULabel_Dim6.Text

                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                        End Using

                        iPosX1 = e.MarginBounds.Left + 10 - iPos
                        ' The results heading sits 30 units below the sixth dimension row.
                        iTopPos = iTopPos + 30
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iRowText = sLX_DeltaLCalc(4)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using

                        iPosX1 = e.MarginBounds.Left + 30 - iPos
                        iPosX2 = iPosX1 + 450
                        iPosX3 = iPosX2 + 5
                        ' Results start 5 units below the heading plus the 16-unit advance in the
                        ' loop, so the first row is 21 units down, the same as in the other grids.
                        iTopPos = iTopPos + 5
                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            With .DataGridView_Results
                                For i As Integer = 1 To .RowCount
                                    iTopPos = iTopPos + iRowAdd

                                    iRowText = .Rows(i - 1).Cells(0).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(1).Value
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(2).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                                Next i
                            End With
                        End Using
                    End With

                ' Bending report, the longest layout: header lines, profile values, material
                ' values, a load-type caption with the form's panel image, then inputs chosen by
                ' the selected load type and a results grid whose highlighted values print in bold
                ' red. The formula picture goes to (550, 155).
                Case 5 '= Typ des Reports Biegemoment
                    bmp_Icon = My.Resources.bendingcalc_32

                    Dim iPosX1 As Integer = e.MarginBounds.Left + 10 - iPos
                    Dim iPosX2 As Integer = e.MarginBounds.Left + 20 - iPos
                    Dim iPosX3 As Integer = e.MarginBounds.Left + 30 - iPos
                    Dim iPosY As Integer = e.MarginBounds.Top - iPosAddY + 80
                    Using f1 As New Font("Arial", 14, FontStyle.Bold)
                        iRowText = sLX_DefCalc(74)
                        gr.DrawString(iRowText, f1, Brushes.Black, e.MarginBounds.Left + CInt((e.MarginBounds.Width + iPos - gr.MeasureString(iRowText, f1).Width) / 2) - Int(iPos / 2), e.MarginBounds.Top - iPosAddY)
                    End Using

                    '--- zusätzl. Grafik Formeln --------------------------------------------------------
                    bmp_GFX = Form_SYSALIO_BendingCalc.PictureBox_GFX.Image
                    Dim iImgX As Integer = 550
                    Dim iImgY As Integer = 155
                    gr.DrawImage(AutoStretchImage(bmp_GFX, 220), iImgX, iImgY)

                    '--- zusätzl Info... --------------------------------------------------------

                    With Form_SYSALIO_BendingCalc
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            ' The first heading sits 75 units below the title's top, which is 15
                            ' units below the top margin.
                            iPosY = e.MarginBounds.Top - iPosAddY + 75
                            iRowText = sLX_DefCalc(2)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iPosY)
                        End Using

                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iPosX1 = e.MarginBounds.Left + 30 - iPos

                            iTopPos = iPosY + 21 : iRowAdd = 16
                            ' The information line prints as it stands, while the second line is
                            ' trimmed of surrounding spaces first.
                            iRowText = .Label_Bez_Info.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            'HZ Text
                            iTopPos = iTopPos + iRowAdd
                            iRowText = Trim(.Label_HZ_Text.Text)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using

                        '--- Profilausladung  -------------------------------------------------
                        iPosX1 = e.MarginBounds.Left + 10 - iPos
                        iTopPos = iTopPos + 30
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iRowText = sLX_DefCalc(6)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using

                        iPosX1 = e.MarginBounds.Left + 30 - iPos
                        ' In this case the value edge is iPosX1 + 370 for the profile, material,
                        ' input and result rows, except in the load-type caption block.
                        iPosX2 = iPosX1 + 370
                        iPosX3 = iPosX2 + 5
                        iTopPos = iTopPos + 21
                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            ' The orientation row appears only while Panel_Orientation is visible,
                            ' and only then uses a row. It prints RadioButton1's caption when
                            ' RadioButton1.Checked equals bPrintMode_Shareware, which is True
                            ' here, and RadioButton2's caption otherwise.
                            If .Panel_Orientation.Visible Then
                                If .RadioButton1.Checked = bPrintMode_Shareware Then
                                    iRowText = .RadioButton1.Text
                                Else
                                    iRowText = .RadioButton2.Text
                                End If
                                gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                iTopPos = iTopPos + iRowAdd
                            End If
                            iRowText = .Label_I.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_I.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .Label_U_I.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_W.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_W.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .Label_U_W.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_kgm.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_kgm.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .Label_U_kgm.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                        End Using

                        '--- Material   Properties  -------------------------------------------------
                        iPosX1 = e.MarginBounds.Left + 10 - iPos
                        ' The material heading sits 30 units below the last profile row.
                        iTopPos = iTopPos + 30
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iRowText = sLX_DefCalc(10)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                        End Using

                        iPosX1 = e.MarginBounds.Left + 30 - iPos
                        iPosX2 = iPosX1 + 370
                        iPosX3 = iPosX2 + 5
                        iTopPos = iTopPos + 21
                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iRowText = .Label_Mat.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                            iRowText = .Label_Mat_Text.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1 + 150, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_EModul.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_EModul.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .Label_U_EModul.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            iRowText = .Label_SigmaBzul.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_SigmaBzul.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .Label_U_SigmaBzul.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                        End Using

                        '--- Beanspruchungsart  -------------------------------------------------
                        iPosX1 = e.MarginBounds.Left + 10 - iPos
                        ' This heading jumps to the absolute y = 364 whatever the rows above used,
                        ' so it does not follow MarginBounds or the cursor.
                        iTopPos = 364
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iRowText = sLX_DefCalc(14)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using

                        iPosX1 = e.MarginBounds.Left + 30 - iPos
                        ' This block alone uses a +320 value edge, although its single caption row
                        ' does not use the value column.
                        iPosX2 = iPosX1 + 320
                        iPosX3 = iPosX2 + 5
                        iTopPos = iTopPos + 21
                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iRowText = .Label_TypeOfStress.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using


                        ' The panel's background image is drawn at the text column, 5 units below
                        ' the caption, after AutoStretchImage is given that image and 600. bmp_GFX
                        ' is reused for it once the formula picture has been drawn.
                        bmp_GFX = Form_SYSALIO_BendingCalc.Panel_Img.BackgroundImage
                        iImgX = iPosX1
                        iImgY = iTopPos + 5
                        gr.DrawImage(AutoStretchImage(bmp_GFX, 600), iImgX, iImgY)

                        iPosX1 = e.MarginBounds.Left + 30 - iPos
                        iPosX2 = iPosX1 + 370
                        iPosX3 = iPosX2 + 5
                        ' The input rows restart at the absolute y = 700, independent of how tall
                        ' the panel image turned out.
                        iTopPos = 700
                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            iRowText = .Label_Length.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                            iRowText = Replace(.TextBox_Length.Text, ".", ",")
                            iStringLength = gr.MeasureString(iRowText, f2).Width
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                            iRowText = .Label_U_Length.Text
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            iTopPos = iTopPos + iRowAdd
                            ' The inputs shown depend on ComboBox_TypeOfStress.SelectedIndex: 1
                            ' and 3 print force only, 2 prints force and force position, 4 and 5
                            ' print q and x position, and 6 prints q only. Index 0, -1 (nothing
                            ' selected) and any other value fall to Case Else, which prints force
                            ' and x position.
                            Select Case .ComboBox_TypeOfStress.SelectedIndex
                                Case 1 'Verscherung Einzelkraft an beliebigem Querschnitt()
                                    iRowText = .Label_Force.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_Force.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_Force.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                                Case 2 'Verscherung Einzelast Einfeldträger
                                    iRowText = .Label_Force.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_Force.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_Force.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                                    iTopPos = iTopPos + iRowAdd
                                    iRowText = .Label_ForcePos.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_ForcePos.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_ForcePos.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                                Case 3 'Verscherung Einzelast Mitte
                                    iRowText = .Label_Force.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_Force.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_Force.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                                Case 4 'Verscherung Einzellast variabel
                                    iRowText = .Label_q.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_q.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_q.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                                    iTopPos = iTopPos + iRowAdd
                                    iRowText = .Label_XPos.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_XPos.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_XPos.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                                Case 5 'Biegung Dreieck Last oben
                                    iRowText = .Label_q.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_q.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_q.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                                    iTopPos = iTopPos + iRowAdd
                                    iRowText = .Label_XPos.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_XPos.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_XPos.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                                Case 6 'Last gleichmässig verteilt
                                    iRowText = .Label_q.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_q.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_q.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)
                                Case Else
                                    iRowText = .Label_Force.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_Force.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_Force.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                                    iTopPos = iTopPos + iRowAdd
                                    iRowText = .Label_XPos.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                                    iRowText = Replace(.TextBox_XPos.Text, ".", ",")
                                    iStringLength = gr.MeasureString(iRowText, f2).Width
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    iRowText = .Label_U_XPos.Text
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                            End Select
                        End Using

                        '--- Ergebnisse  -------------------------------------------------
                        iPosX1 = e.MarginBounds.Left + 10 - iPos
                        ' The results heading sits 30 units below the last input row, whichever
                        ' load-type branch printed it.
                        iTopPos = iTopPos + 30
                        Using f2 As New Font("Arial", 10, FontStyle.Bold)
                            iRowText = sLX_DefCalc(19)
                            gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)
                        End Using

                        iPosX1 = e.MarginBounds.Left + 30 - iPos
                        iPosX2 = iPosX1 + 370
                        iPosX3 = iPosX2 + 5
                        iTopPos = iTopPos + 21
                        Using f2 As New Font("Arial", 9, FontStyle.Regular)
                            With .DataGridView_Results
                                For i As Integer = 1 To .RowCount
                                    ' Unlike the other grids, the cursor advances after each row,
                                    ' so the first row sits 21 units below the heading. An empty
                                    ' grid leaves only the heading.
                                    iRowText = .Rows(i - 1).Cells(0).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX1, iTopPos)

                                    iRowText = .Rows(i - 1).Cells(1).Value
                                    ' Value cells whose style back color equals Red or the light
                                    ' red (249, 164, 168) print bold in red. Measuring with the
                                    ' bold font keeps their right edge aligned with the regular
                                    ' values. The test uses Color equality, so the cell style has
                                    ' to hold exactly these Color values.
                                    If .Rows(i - 1).Cells(1).Style.BackColor = Color.Red Or .Rows(i - 1).Cells(1).Style.BackColor = Color.FromArgb(249, 164, 168) Then
                                        Using f3 As New Font("Arial", 9, FontStyle.Bold)
                                            iStringLength = gr.MeasureString(iRowText, f3).Width
                                            gr.DrawString(iRowText, f3, Brushes.Red, iPosX2 - iStringLength - 5, iTopPos)
                                        End Using
                                    Else
                                        iStringLength = gr.MeasureString(iRowText, f2).Width
                                        gr.DrawString(iRowText, f2, Brushes.Black, iPosX2 - iStringLength - 5, iTopPos)
                                    End If

                                    iRowText = .Rows(i - 1).Cells(2).Value
                                    gr.DrawString(iRowText, f2, Brushes.Black, iPosX3, iTopPos)

                                    iTopPos = iTopPos + iRowAdd
                                Next i
                            End With
                        End Using

                    End With

            End Select
            'footer line
            gr.DrawLine(Pens.Gray, e.MarginBounds.Left - iPos, e.MarginBounds.Top + e.MarginBounds.Height - 40 + iPosAddY, e.MarginBounds.Width + e.MarginBounds.Left + iPos + iPosAddX, e.MarginBounds.Top + e.MarginBounds.Height - 40 + iPosAddY)
            'footer text
            Using f2 As New Font("Arial", 6, FontStyle.Regular)
                ' The version row appends Application.ProductVersion to its prefix entry. Both
                ' footer rows start 80 units right of the margin, past the two images drawn at +5
                ' and +45.
                iRowText = sLX_PrintProject(3) & Application.ProductVersion
                gr.DrawString(iRowText, f2, Brushes.Black, e.MarginBounds.Left + 80 - iPos, e.MarginBounds.Top + e.MarginBounds.Height - 36 + iPosAddY)
                ' Date and time are read when the page is drawn, so a preview shows the time it
                ' was rendered, and a printout the time PrintPage ran. The long formats follow the
                ' current culture.
                iRowText = sLX_PrintProject(4) & Now.ToLongDateString & "   " & Now.ToLongTimeString
                gr.DrawString(iRowText, f2, Brushes.Black, e.MarginBounds.Left + 80 - iPos, e.MarginBounds.Top + e.MarginBounds.Height - 24 + iPosAddY)
            End Using

            ' The footer images sit 2 units below the footer line at Top + Height - 38 + 60. In
            ' the Letter example that is y = 1022, with x = 105 for the logo and x = 145 for the
            ' report icon.
            gr.DrawImage(AutoStretchImage(bmp, 32), e.MarginBounds.Left + 5 - iPos, e.MarginBounds.Top + e.MarginBounds.Height - 38 + iPosAddY)
            gr.DrawImage(AutoStretchImage(bmp_Icon, 24), e.MarginBounds.Left + 45 - iPos, e.MarginBounds.Top + e.MarginBounds.Height - 38 + iPosAddY)


            ' The watermark depends only on the shared bShareware flag, not on the local
            ' bPrintMode_Shareware.
            If bShareware Then
                Using f1 As New Font("Arial", 26, FontStyle.Bold)
                    iRowText = sLX_General(20) 'Shareware
                    ' Five copies are drawn 180 units apart, starting 80 units below the top
                    ' margin. With Top 100 they land at y = 180, 360, 540, 720 and 900, and they
                    ' are drawn last, so they lie over the report text.
                    For i As Integer = 0 To 4
                        gr.DrawString(iRowText, f1, Brushes.Black, e.MarginBounds.Left + 10, e.MarginBounds.Top + 80 + i * 180)
                    Next i
                End Using
            End If
    End Sub

End Class
