' Draws one printed page of the per-bar cut list: a framed header with title and optional logo, an
' optional project-description block, the current bar's key figures and stretched bar graphic,
' column captions, and then as many position rows as fit, read from the main form's cut-list grid.
' Page-to-page state lives in shared module fields. iCLB_Sum_StangenAnz_Counter picks the bar
' through iCLB_SumShowMap, and iPrintResultCounter carries the position reached across pages.
' bPrint_NextBar and bPrint_onlySum_on_NextPage decide whether the next page starts a new bar,
' continues the current one or only finishes its sum row. The handler first points the main form
' at the bar and has it rebuild its graphic and grid, and only then reads the form's labels,
' images and rows, so that order must be kept; paging runs on iSeite against iSeitenAnz and ends
' with Bar_Restorer.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing

Imports System.Math


Partial Public Class frm_sysalio_print
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per page raised by PrintDocument2. Vertical layout is tracked in iLinepos, an
    ''' offset from MarginBounds.Top that grows as blocks are drawn: 58 after the title rule, plus
    ''' 72 or 118 for a project block, plus iZH twice for the key figures and the bar graphic.
    ''' Horizontal positions are relative to MarginBounds.Left, shifted left by i_PageOffset_H so
    ''' the frame reaches into the left margin.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        ' Under Mono a real printer page is drawn through a bitmap (text otherwise lands off its rows).
        If Print_Page_Mono(sender, e, AddressOf PrintDocument2_PrintPage) Then Exit Sub

        ' Y of the top of the sum row; set only when a bar's last position is reached with sums
        ' shown, and then also used as the bottom end of the vertical column lines.
        Dim i_SumLine As Integer
        ' Every orientation test below compares against this value, so landscape pages take the
        ' wide variants (1020 and 1025 px) and portrait pages the narrow ones (620 and 649 px).
        Dim bLandscape As Boolean = True

        'Nächste Stange: Positionszähler zurücksetzen
        If mdl_sysalio_dim.bPrint_NextBar Then
            ' A page starts a new bar only when the previous page finished one: the position
            ' counter restarts at 0 and the bar counter moves to the next entry of
            ' iCLB_SumShowMap. When the previous page ran out of rows mid-bar, or left only the
            ' sum for this page, both counters are kept and printing resumes where it stopped.
            mdl_sysalio_dim.iPrintResultCounter = 0
            mdl_sysalio_dim.iCLB_Sum_StangenAnz_Counter += 1
        End If

        ' Extra width to the right of the margin box, used by the frame, the horizontal rules and
        ' the shaded bands.
        Dim i_PageOffset_Right As Integer = 50
        ' Extra width reaching into the left margin; set to 0 below for portrait pages, which then
        ' start everything at the margin box itself.
        Dim i_PageOffset_H As Integer = 50
        ' Added to the frame height and to the default end of the column lines, which works out to
        ' Top + Height + 2 (minus 41 plus 43).
        Dim i_Logo_height As Integer = 43
        Dim sTemp As String
        ' Starting image only; it is replaced either by the scaled logo file or, when loading
        ' fails, by a built-in image.
        Dim ImageLogo As New Bitmap(My.Resources.lormelin_white_40x29)
        Dim iLinepos As Integer
        Dim y_start As Integer = 0
        Dim y_cf As Integer = 0
        ' Vertical nudge of text inside a row of height iZH, chosen from iZH further down.
        Dim iOffset_ZH As Integer = 0
        ' Top Y of the vertical column lines; depends on the height of the project block and later
        ' gets 2 * iZH + 2 added for the key-figure rows.
        Dim s_startLine As Integer = 0
        ' Bottom Y of the vertical column lines; defaults to near the page bottom and is replaced
        ' by the sum line when a bar ends with sums shown.
        Dim i_Lastline As Integer
        ' Left X of each list column relative to MarginBounds.Left, built as running sums of the
        ' visible column widths. Index 15 is used for the moved column when bCutList_PrintColDone
        ' is set, and index 16 serves as the right end for the last text column.
        Dim iPositSums(20) As Integer 'Array enthält die Spalten-Positionen der Listbox oder sortierten DataGrid Spalten
        ' Pushes the header shading down; 2 * iZH for list type 5, otherwise 0.
        Dim iOffset_BarRows As Integer

        Dim rectf As Rectangle 'Oktagon Außenrahmen
        Dim myPen As Pen
        ' Offsets that place a logo smaller than the 100 x 48 box flush right and centred
        ' vertically in that box.
        Dim off_logo_width, off_logo_height As Integer 'Logo Ränder

        'Ende der senkrechten Spaltenlinien
        i_Lastline = e.MarginBounds.Top + e.MarginBounds.Height - 41 + i_Logo_height

        'Initialisierungen
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias           ' remove broken lines
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias        ' remove broken lines

        'NUR Hochformat
        If e.PageSettings.Landscape <> bLandscape Then
            ' Portrait pages drop the left overhang, so every "- i_PageOffset_H" term below
            ' becomes 0 and the frame starts at the margin box.
            i_PageOffset_H = 0 'Randabstand ausblenden
        End If

        ' Full printed width from the frame's left to its right edge, kept in the shared module; a
        ' 900 px margin box gives 1000 in landscape and 950 in portrait.
        mdl_sysalio_dim.iPrint_MaxBreite = e.MarginBounds.Width + i_PageOffset_H + i_PageOffset_Right

        mdl_sysalio_dim.bPrintProjectDescription = False

        ' The cut-list setting decides whether a project block is printed on this page.
        mdl_sysalio_dim.bPrintProjectDescription = mdl_sysalio_dim.bCutList_PrintProjectDescription

        ' Runs before any column visibility, column width or font size is read below.
        Init_CutList()

        'Offset für kleine Schriftgrößen 14/16 vs. Size 20
        Select Case mdl_sysalio_dim.iZH
            ' Top padding for text within a row: 3 px for iZH 16, 4 px for iZH 20 and 13 px for
            ' any other row height.
            Case 16 'Stangenabstand in Graphik immer gleich Schriftgröße
                iOffset_ZH = 3
            Case 20
                iOffset_ZH = 4
            Case Else
                iOffset_ZH = 13
        End Select

        'Außenrahmen der Seite
        rectf = New Rectangle(e.MarginBounds.Left - i_PageOffset_H, e.MarginBounds.Top, e.MarginBounds.Width + i_PageOffset_Right + i_PageOffset_H, e.MarginBounds.Height + i_Logo_height)
        myPen = New Pen(System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer)), 5)

        Try
            'max. Breite  100 pixel, max. Höhe 48 pixel - wie autoResize, jedoch links/rechts versatz mit fehler-Bitmap
            Using imgFile As Image = Image.FromFile(mdl_sysalio_dim.sLogoFileName)
                ' The logo file is scaled to fit within 100 x 48, and the Using block releases the
                ' file. Any failure, including an empty or unreadable file name, falls to the
                ' Catch, which picks one of two built-in images depending on bASteel_Pro.
                ImageLogo = mdl_basic_ini.AutoSizeImage(imgFile, 100, 48, False)
            End Using

        Catch ex As Exception
            If mdl_sysalio_dim.bASteel_Pro Then
                ImageLogo = My.Resources.calnovia_white_40x34 'NETxxx ASteel-EDV-Lösung
            Else
                ImageLogo = My.Resources.lormelin_white_40x29 'NETxxx unbekanntes Logo
            End If
        End Try

        'Position des Logos linksbündig neben ersetzten Text mit versatz
        off_logo_width = 100 - ImageLogo.Width
        ' Example: a scaled logo of 80 x 30 gives off_logo_width 20 and off_logo_height Int(18 /
        ' 2) = 9, so it is drawn 20 px further right and 9 px lower than a full 100 x 48 one.
        off_logo_height = Int((48 - ImageLogo.Height) / 2)

        ' Not disposed here: the print controller ends the page with it (Mono crashes otherwise).
        Dim gfxPage As Graphics = e.Graphics
        ' Calls written as ".DrawX" and as "e.Graphics.DrawX" inside this block both go to the
        ' same page Graphics object.
        With gfxPage
            ' Selects the bar for this page by mapping the print counter through iCLB_SumShowMap
            ' to the index the main form shows. The three main-form calls that follow run before
            ' any main-form label, picture box image or grid row is read below. Moving these reads
            ' above them would print another bar's data.
            mdl_sysalio_dim.iCLB_Sum_Bar_Pointer = mdl_sysalio_dim.iCLB_Sum_StangenAnz_Counter
            mdl_sysalio_dim.iCutListBar_Bar_Pointer = mdl_sysalio_dim.iCLB_SumShowMap(mdl_sysalio_dim.iCLB_Sum_Bar_Pointer)
            frm_sysalio_main.Bar_MoveManager()
            frm_sysalio_main.Create_Bar_GFX()
            frm_sysalio_main.Fill_DGV_CutListBar()

            ' Copies of the displayed bar images for portrait (H) and landscape (Q); only the one
            ' matching the orientation is drawn, but both are disposed after drawing.
            Dim imgBar_H As New Bitmap(frm_sysalio_main.PictureBox_Bar_H.Image)
            Dim imgBar_Q As New Bitmap(frm_sysalio_main.PictureBox_Bar_Q.Image)
            ' Outer frame from the left overhang to the right overhang, as tall as the margin box
            ' plus the 43 px logo allowance.
            .DrawRectangle(Pens.Black, rectf)

            Using myFont As New Font("Arial", 14, FontStyle.Bold)
                ' Landscape titles join two text entries with a dash; portrait uses a single
                ' entry.
                If e.PageSettings.Landscape Then
                    sTemp = sLX_General(1) & " - " & sLX_PrintMenu(10) 'NETxxx
                Else
                    sTemp = sLX_PrintMenu(6) ' NETxxx 
                End If

                ' Centres the title across the frame: x = Left + CInt((Width + 50 - textWidth) /
                ' 2) - Int(i_PageOffset_H / 2). With Left 100, Width 900, a 200 px wide text and a
                ' 50 px overhang that gives 100 + 375 - 25 = 450, whose centre 550 is the frame's
                ' centre.
                .DrawString(sTemp, myFont, Brushes.Black,
                            e.MarginBounds.Left + CInt((e.MarginBounds.Width + i_PageOffset_Right - .MeasureString(sTemp, myFont).Width) / 2) - Int(i_PageOffset_H / 2),
                            e.MarginBounds.Top + 18)
            End Using

            ' Logo Rightaligned
            If bPrintLogo Then
                ' The right edge of the 100 px logo box sits 42 px right of MarginBounds.Right
                ' (Right - 58 + 100), inside the 50 px right overhang.
                .DrawImage(ImageLogo, e.MarginBounds.Right - 58 + off_logo_width, e.MarginBounds.Top + 2 + off_logo_height)
            End If

            'Überschrift mit Logo Auschlusslinie
            .DrawLine(Pens.Black, e.MarginBounds.Left - i_PageOffset_H, e.MarginBounds.Top + 54, e.MarginBounds.Width + e.MarginBounds.Left + i_PageOffset_Right, e.MarginBounds.Top + 54)

            'Start der Detailliste Ergebnis
            iLinepos = 58

            'Projektbeschreibung properties auflisten: Bauteilt, Projekt, Rev, Datum, Zeichner, Prüfer ...
            If bASteel_Pro And bASteel_Override_PD And bPrintProjectDescription Then

                'Bauteil-Beschreibung
                Dim rectProjDesc As New Rectangle(
                    e.MarginBounds.Left + 1 - i_PageOffset_H, e.MarginBounds.Top + iLinepos - 3, e.MarginBounds.Width - 2 + i_PageOffset_Right + i_PageOffset_H, 20)

                ' Project block built from imported project data, used only when bASteel_Pro,
                ' bASteel_Override_PD and bPrintProjectDescription are all set; otherwise the
                ' standard block further down is used if bPrintProjectDescription alone is set. It
                ' starts with a 20 px gradient band behind its heading.
                Using brushBackground As New Drawing2D.LinearGradientBrush(
                    rectProjDesc, Color.WhiteSmoke, Color.Gainsboro, Drawing2D.LinearGradientMode.Vertical)

                    e.Graphics.FillRectangle(brushBackground, rectProjDesc)
                End Using

                Using myFont2 As New Font("Arial", 10, FontStyle.Bold)
                    ' sAS_PD_Print is read as a row of "1" flags. Character 0 chooses whether the
                    ' heading shows the component entry, and characters 1 to 9 switch the nine
                    ' detail fields on. Any character whose Val is not 1 counts as off, and the
                    ' string needs at least 10 characters for the Substring calls to succeed.
                    If Val(mdl_sysalio_dim.sAS_PD_Print.Substring(0, 1)) = 1 Then
                        sTemp = sLX_AS_ProjectData(15) & ":  " & sASteel_Import_PD(1)

                        'Kopfzeile Längengruppe kann in Hoch- (620px) oder Querformat(1020) angezeigt werden
                        If e.PageSettings.Landscape = bLandscape Then
                            ModString(e, e.Graphics, 10, sTemp, 1020)
                        Else
                            ModString(e, e.Graphics, 10, sTemp, 620)
                        End If
                    Else
                        sTemp = sLX_AS_ProjectData(1)
                    End If

                    .DrawString(sTemp, myFont2, Brushes.Black, e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos)
                End Using

                ' Slot table for up to nine detail fields: (slot, 0) is the label X, (slot, 1) the
                ' value X and (slot, 2) the row Y. Row 0 stays unused because slots are numbered
                ' from 1.
                Dim Print_PD(9, 2) As Integer
                Dim iCol1_Label, iCol1_Value, iCol2_Label, iCol2_Value, iCol3_Label, iCol3_Value As Integer
                Dim iRow1, iRow2, iRow3, iRow4, iRow5, iRow6 As Integer

                'ProjektBeschreibung neu ausgelegt
                'Spalte 1: Label- und Wert-Einrückung
                iCol1_Label = e.MarginBounds.Left + 10 - i_PageOffset_H
                ' Values start 130 px right of their labels; the three label columns start 10, 367
                ' and 724 px from the margin box's left edge.
                iCol1_Value = iCol1_Label + 130
                'Spalte 2
                iCol2_Label = e.MarginBounds.Left + 367 - i_PageOffset_H
                iCol2_Value = iCol2_Label + 130
                'Spalte 3
                iCol3_Label = e.MarginBounds.Left + 724 - i_PageOffset_H
                iCol3_Value = iCol3_Label + 130

                'Zeilenpositionen
                iRow1 = e.MarginBounds.Top + iLinepos + 10 + 11
                ' Rows are 15 px apart and the first is 21 px below iLinepos; with iLinepos 58,
                ' rows 1 to 6 sit at Top + 79, 94, 109, 124, 139 and 154.
                iRow2 = e.MarginBounds.Top + iLinepos + 10 + 15 + 11
                iRow3 = e.MarginBounds.Top + iLinepos + 10 + 30 + 11
                iRow4 = e.MarginBounds.Top + iLinepos + 10 + 45 + 11
                iRow5 = e.MarginBounds.Top + iLinepos + 10 + 60 + 11
                iRow6 = e.MarginBounds.Top + iLinepos + 10 + 75 + 11

                'Zähler zum ermitteln der vorhandenen Werte, ergibt die evtl. verschobene Zeile
                Dim x As Integer = 0
                'PrintAS_PD = 0 bis 9 - wenn gesetzt, wird diese Zeile auch als Label hoch gezählt, damit es keine Lücken gibt.
                'sASteel_Import_PD(1) = Bauteil
                If e.PageSettings.Landscape = bLandscape Then
                    'Spalte 1
                    Print_PD(1, 0) = iCol1_Label
                    ' Landscape fills slots column by column: 1 to 3 down the first column, 4 to 6
                    ' down the second and 7 to 9 down the third, each on rows 1 to 3.
                    Print_PD(1, 1) = iCol1_Value
                    Print_PD(1, 2) = iRow1

                    Print_PD(2, 0) = iCol1_Label
                    Print_PD(2, 1) = iCol1_Value
                    Print_PD(2, 2) = iRow2

                    Print_PD(3, 0) = iCol1_Label
                    Print_PD(3, 1) = iCol1_Value
                    Print_PD(3, 2) = iRow3

                    'Spalte 2
                    Print_PD(4, 0) = iCol2_Label
                    Print_PD(4, 1) = iCol2_Value
                    Print_PD(4, 2) = iRow1

                    Print_PD(5, 0) = iCol2_Label
                    Print_PD(5, 1) = iCol2_Value
                    Print_PD(5, 2) = iRow2

                    Print_PD(6, 0) = iCol2_Label
                    Print_PD(6, 1) = iCol2_Value
                    Print_PD(6, 2) = iRow3

                    'Spalte 3
                    Print_PD(7, 0) = iCol3_Label
                    Print_PD(7, 1) = iCol3_Value
                    Print_PD(7, 2) = iRow1

                    Print_PD(8, 0) = iCol3_Label
                    Print_PD(8, 1) = iCol3_Value
                    Print_PD(8, 2) = iRow2

                    Print_PD(9, 0) = iCol3_Label
                    Print_PD(9, 1) = iCol3_Value
                    Print_PD(9, 2) = iRow3

                    ' Column lines on landscape start below this three-row block; the portrait
                    ' branch adds 46 px for its six rows.
                    s_startLine = e.MarginBounds.Top + 127

                    Using myFont2 As New Font("Arial", 8, FontStyle.Regular)
                        ' Field i (2 to 10) is shown when character i - 1 of sAS_PD_Print is "1".
                        ' It takes caption i + 1 and value i and goes into the next free slot x,
                        ' so switched-off fields leave no gaps. With flags "1101100000", fields 2,
                        ' 4 and 5 land in slots 1, 2 and 3.
                        For i As Integer = 2 To 10
                            If Val(mdl_sysalio_dim.sAS_PD_Print.Substring(i - 1, 1)) = 1 Then
                                x += 1
                                sTemp = sLX_AS_ProjectData(i + 1)
                                .DrawString(sTemp, myFont2, Brushes.Black,
                                            Print_PD(x, 0), Print_PD(x, 2))
                                sTemp = sASteel_Import_PD(i)
                                ' Values are given 210 px as the ModString width on landscape; the
                                ' portrait branch uses 190 px.
                                ModString(e, e.Graphics, 8, sTemp, 210)
                                .DrawString(sTemp, myFont2, Brushes.Black,
                                            Print_PD(x, 1), Print_PD(x, 2))
                            End If
                        Next
                    End Using
                    ' Separator 68 px below the block top; iLinepos then moves 4 px past it so the
                    ' key figures start clear of the line.
                    .DrawLine(Pens.Black, e.MarginBounds.Left - i_PageOffset_H,
                              e.MarginBounds.Top + iLinepos + 68, e.MarginBounds.Width + e.MarginBounds.Left + i_PageOffset_Right, e.MarginBounds.Top + iLinepos + 68)
                    iLinepos += 68 + 4

                Else
                    'Spalte 1 mit sechs Zeilen
                    Print_PD(1, 0) = iCol1_Label
                    ' Portrait puts slots 1 to 6 down the first column on rows 1 to 6 and slots 7
                    ' to 9 in a second column on rows 1 to 3.
                    Print_PD(1, 1) = iCol1_Value
                    Print_PD(1, 2) = iRow1

                    Print_PD(2, 0) = iCol1_Label
                    Print_PD(2, 1) = iCol1_Value
                    Print_PD(2, 2) = iRow2

                    Print_PD(3, 0) = iCol1_Label
                    Print_PD(3, 1) = iCol1_Value
                    Print_PD(3, 2) = iRow3

                    Print_PD(4, 0) = iCol1_Label
                    Print_PD(4, 1) = iCol1_Value
                    Print_PD(4, 2) = iRow4

                    Print_PD(5, 0) = iCol1_Label
                    Print_PD(5, 1) = iCol1_Value
                    Print_PD(5, 2) = iRow5

                    Print_PD(6, 0) = iCol1_Label
                    Print_PD(6, 1) = iCol1_Value
                    Print_PD(6, 2) = iRow6

                    'Spalte 2
                    Print_PD(7, 0) = iCol2_Label - 20
                    ' The second portrait column is pulled 20 px left, so its labels start 347 px
                    ' from the margin box instead of 367.
                    Print_PD(7, 1) = iCol2_Value - 20
                    Print_PD(7, 2) = iRow1

                    Print_PD(8, 0) = iCol2_Label - 20
                    Print_PD(8, 1) = iCol2_Value - 20
                    Print_PD(8, 2) = iRow2

                    Print_PD(9, 0) = iCol2_Label - 20
                    Print_PD(9, 1) = iCol2_Value - 20
                    Print_PD(9, 2) = iRow3

                    s_startLine = e.MarginBounds.Top + 127 + 46

                    Using myFont2 As New Font("Arial", 8, FontStyle.Regular)
                        For i As Integer = 2 To 10
                            If Val(mdl_sysalio_dim.sAS_PD_Print.Substring(i - 1, 1)) = 1 Then
                                x += 1
                                sTemp = sLX_AS_ProjectData(i + 1)
                                .DrawString(sTemp, myFont2, Brushes.Black,
                                            Print_PD(x, 0), Print_PD(x, 2))
                                sTemp = sASteel_Import_PD(i)
                                ModString(e, e.Graphics, 8, sTemp, 190)
                                .DrawString(sTemp, myFont2, Brushes.Black,
                                            Print_PD(x, 1), Print_PD(x, 2))
                            End If
                        Next
                    End Using
                    ' Portrait separator sits 114 px below the block top, leaving room for six
                    ' rows; iLinepos then moves 118 px.
                    e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left - i_PageOffset_H,
                              e.MarginBounds.Top + iLinepos + 114, e.MarginBounds.Width + e.MarginBounds.Left + i_PageOffset_Right + i_PageOffset_H, e.MarginBounds.Top + iLinepos + 114)
                    iLinepos += 114 + 4
                End If

            ElseIf mdl_sysalio_dim.bPrintProjectDescription Then 'Dies gilt nur für die Standard-Version, ohne ACAD Projektbeschreibung 

                'Bauteil-Beschreibung
                Dim rectProjDesc As New Rectangle(
                    e.MarginBounds.Left + 1 - i_PageOffset_H, e.MarginBounds.Top + iLinepos - 3, e.MarginBounds.Width - 2 + i_PageOffset_Right + i_PageOffset_H, 20)

                ' Standard project block, with values from sPDescr and captions from sLX_PDescr,
                ' drawn under the same gradient heading band.
                Using brushBackground As New Drawing2D.LinearGradientBrush(
                    rectProjDesc, Color.WhiteSmoke, Color.Gainsboro, Drawing2D.LinearGradientMode.Vertical)

                    e.Graphics.FillRectangle(brushBackground, rectProjDesc)
                End Using

                'Zusammensetzung der Projektbeschreibung 
                Using myFont2 As New Font("Arial", 10, FontStyle.Bold)
                    sTemp = sLX_PDescr(1) 'NETxxx Bauteil:
                    .DrawString(sTemp, myFont2, Brushes.Black, e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos)
                End Using

                If e.PageSettings.Landscape = bLandscape Then
                    ' Landscape layout: label/value pairs at 10/100, 400/490 and 700/790 px, three
                    ' rows in each of the first two columns and one row in the third.
                    s_startLine = e.MarginBounds.Top + 127

                    Using myFont2 As New Font("Arial", 8, FontStyle.Regular)
                        '1. Zeile
                        sTemp = sLX_PDescr(2) 'NETxxx Projekt Nr.
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 0 + 11)

                        sTemp = Trim(sPDescr(0))
                        If sTemp = "" Then sTemp = "-"
                        ' Long values are cut and marked: with limit 46, a 50-character value
                        ' becomes its first 45 characters plus "...", 48 in all, while a value of
                        ' exactly 46 characters prints whole. Empty or blank values print as "-".
                        If sTemp.Length > 46 Then
                            sTemp = sTemp.Substring(0, 45) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 100 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 0 + 11)

                        sTemp = sLX_PDescr(3) 'NETxxx Projekt- Bezeichnung	
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 15 + 11)

                        sTemp = Trim(sPDescr(1))
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 46 Then
                            sTemp = sTemp.Substring(0, 45) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 100 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 15 + 11)

                        sTemp = sLX_PDescr(8) 'NETxxx Revisionsdatum
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 30 + 11)

                        sTemp = Trim(sPDescr(6))
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 46 Then
                            sTemp = sTemp.Substring(0, 45) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 100 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 30 + 11)

                        '2.Spalte
                        sTemp = sLX_PDescr(4) 'NETxxx gezeichnet
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 400 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 0 + 11)

                        sTemp = Trim(sPDescr(2))
                        If sTemp = "" Then sTemp = "-"
                        ' The middle column uses a 31-character limit, keeping 30 characters plus
                        ' "...".
                        If sTemp.Length > 31 Then
                            sTemp = sTemp.Substring(0, 30) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 490 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 0 + 11)

                        sTemp = sLX_PDescr(5) 'NETxxx Datum
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 400 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 15 + 11)

                        sTemp = Trim(sPDescr(3))
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 31 Then
                            sTemp = sTemp.Substring(0, 30) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 490 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 15 + 11)
                        sTemp = sLX_PDescr(7) 'NETxxx Kommentar
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 400 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 30 + 11)

                        sTemp = Trim(sPDescr(5))
                        If sTemp = "" Then sTemp = "-"
                        'Zeilenumbrüche entfernen
                        sTemp = Replace(sTemp, Chr(10), "")
                        ' With line feeds removed the comment stays on one row, and as the third
                        ' column has no third row it has room for up to 95 characters plus "...".
                        If sTemp.Length > 96 Then
                            sTemp = sTemp.Substring(0, 95) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 490 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 30 + 11)

                        '3.Spalte
                        sTemp = sLX_PDescr(6) 'NETxxx Freigabe-Datum
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 700 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 0 + 11)

                        sTemp = Trim(sPDescr(4))
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 46 Then
                            sTemp = sTemp.Substring(0, 45) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 790 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 0 + 11)
                    End Using

                    'Trennlinie zur Detailliste
                    .DrawLine(Pens.Black, e.MarginBounds.Left - i_PageOffset_H,
                              e.MarginBounds.Top + iLinepos + 68, e.MarginBounds.Width + e.MarginBounds.Left + i_PageOffset_Right, e.MarginBounds.Top + iLinepos + 68)

                    ' Moves iLinepos past the landscape block and its separator, e.g. 58 + 72 =
                    ' 130.
                    iLinepos += 68 + 4

                Else 'Hochformat
                    ' Portrait layout: one column of six label/value rows at 10/110 px in a 9 pt
                    ' font, plus one extra pair at 380/440 px on the fourth row.
                    s_startLine = e.MarginBounds.Top + 127 + 46

                    'Legende zur Liste
                    Using myFont2 As New Font("Arial", 9, FontStyle.Regular)
                        '1. Zeile
                        sTemp = sLX_PDescr(2) 'NETxxx Bauteil-Nr.
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 0 + 11)

                        sTemp = Trim(sPDescr(0))
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 110 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 0 + 11)

                        '2. Zeile
                        sTemp = sLX_PDescr(3) 'NETxxx Bauteil-Bezeichnung
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 15 + 11)

                        sTemp = Trim(sPDescr(1))
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 110 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 15 + 11)

                        '3. Zeile
                        sTemp = sLX_PDescr(8) 'NETxxx Änderungsdatum
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 30 + 11)

                        sTemp = Trim(sPDescr(6))
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 110 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 30 + 11)

                        '4. Zeile
                        sTemp = sLX_PDescr(4) 'NETxxx Freigabe-Datum
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 45 + 11)

                        sTemp = Trim(sPDescr(2))
                        If sTemp = "" Then sTemp = "-"
                        ' On the fourth row this value shares the line with the pair at 380 px, so
                        ' it is limited to 35 characters plus "...".
                        If sTemp.Length > 36 Then
                            sTemp = sTemp.Substring(0, 35) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 110 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 45 + 11)

                        'Spalte 2
                        sTemp = sLX_PDescr(5) 'NETxxx Erstellt Datum 
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 380 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 45 + 11)

                        sTemp = Trim(sPDescr(3))
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 31 Then
                            sTemp = sTemp.Substring(0, 30) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 440 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 45 + 11)

                        sTemp = sLX_PDescr(6) 'NETxxx Freigabe-Datum	
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 60 + 11)

                        sTemp = Trim(sPDescr(4))
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 110 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 60 + 11)
                        sTemp = sLX_PDescr(7) 'NETxxx Kommentar
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 75 + 11)

                        sTemp = Trim(sPDescr(5))
                        If sTemp = "" Then sTemp = "-"
                        sTemp = Replace(sTemp, Chr(10), "")
                        If sTemp.Length > 86 Then
                            sTemp = sTemp.Substring(0, 85) & "..."
                        End If
                        .DrawString(sTemp, myFont2, Brushes.Black,
                                    e.MarginBounds.Left + 110 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 10 + 75 + 11)
                    End Using

                    'Trennlinie zur Detailliste
                    .DrawLine(Pens.Black, e.MarginBounds.Left - i_PageOffset_H,
                              e.MarginBounds.Top + iLinepos + 114, e.MarginBounds.Width + e.MarginBounds.Left + i_PageOffset_Right + i_PageOffset_H, e.MarginBounds.Top + iLinepos + 114)
                    ' Moves iLinepos past the portrait block, e.g. 58 + 118 = 176.
                    iLinepos += 114 + 4

                End If

            Else
                ' Without a project block the column lines start at Top + 55, just under the title
                ' rule. In every case 2 * iZH + 2 is added next for the key-figure rows, so iZH 20
                ' gives Top + 97 here.
                s_startLine = e.MarginBounds.Top + 55
            End If

            'Y Startposition der senkrechten Spaltenlinien
            s_startLine += mdl_sysalio_dim.iZH + mdl_sysalio_dim.iZH + 2

            'Trennlinie und Footer für SYSALIO_Print
            Print_Footer(e, i_PageOffset_H, i_PageOffset_Right, i_Logo_height)

            'Scope: Stangenbreite ZH und GrafikElement + iOffset_BarRows
            iOffset_BarRows = 0
            ' List type 5 moves the header shading two rows down; the key-figure text itself stays
            ' at iLinepos.
            If mdl_sysalio_dim.iPrintListType = 5 Then
                iOffset_BarRows = mdl_sysalio_dim.iZH + mdl_sysalio_dim.iZH 'Offcuts hinzufügen + ZH
            End If

            'Grau schattierung füt Kopfzeile
            rectf = New Rectangle(e.MarginBounds.Left + 1 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + iOffset_BarRows, e.MarginBounds.Width - 2 + i_PageOffset_Right + i_PageOffset_H, mdl_sysalio_dim.iZH)
            ' Light band behind the first key-figure row, one row (iZH) high.
            Using brushBackground As New Drawing2D.LinearGradientBrush(
                rectf, Color.White, Color.WhiteSmoke, Drawing2D.LinearGradientMode.Vertical)

                e.Graphics.FillRectangle(brushBackground, rectf)
            End Using

            Using myFont As New Font("Arial", 8, FontStyle.Regular)

                'Zeile 1 Profilnummer, Position Stangennummer, Profiltyp, Stangenlänge
                sTemp = frm_sysalio_main.Label_HZ.Text 'NETxxx
                ' First two key-figure rows sit at iLinepos + 2 and + 17, with labels at 10 px and
                ' values at 130 px, taken from the main-form labels for the current bar.
                .DrawString(sTemp, myFont, Brushes.Black,
                            e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 2)
                sTemp = frm_sysalio_main.Label_HZ_Text.Text
                If sTemp = "" Then sTemp = "-"
                If sTemp.Length > 66 Then
                    sTemp = sTemp.Substring(0, 65) & "..."
                End If
                .DrawString(sTemp, myFont, Brushes.Black,
                            e.MarginBounds.Left + 130 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 2)

                sTemp = frm_sysalio_main.Label_ActualBar.Text
                .DrawString(sTemp, myFont, Brushes.Black,
                            e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 17)
                ' In summary mode the bar text comes from the summary label instead of the
                ' single-bar label.
                If bCutListBar_Sum Then
                    sTemp = frm_sysalio_main.Label_ActualBar_Sum_Text.Text
                Else
                    sTemp = frm_sysalio_main.Label_ActualBar_Text.Text
                End If

                If sTemp = "" Then sTemp = "-"
                If sTemp.Length > 66 Then
                    sTemp = sTemp.Substring(0, 65) & "..."
                End If
                .DrawString(sTemp, myFont, Brushes.Black,
                            e.MarginBounds.Left + 130 - i_PageOffset_H, e.MarginBounds.Top + iLinepos + 17)

            End Using

            'Zeile 2 + 3 Stangenlänge, Zuschnitte, Abfall, Effizienz, Kürzung + Restlänge

            Select Case e.PageSettings.Landscape
                Case = bLandscape 'Querformat Hochformat
                    ' Stretches the landscape bar image to 1025 px wide and iZH high. When a new
                    ' bitmap comes back, the first copy is disposed. If stretching throws, the
                    ' unstretched copy is kept and drawn as it is.
                    Try
                        Dim imgBar_Q_Src As Bitmap = imgBar_Q
                        imgBar_Q = mdl_basic_ini.AutoStretchImage_Bar(imgBar_Q, 1025, mdl_sysalio_dim.iZH)
                        If imgBar_Q IsNot imgBar_Q_Src Then imgBar_Q_Src.Dispose()
                    Catch ex As Exception
                    End Try
                    ' Landscape spreads the figures over label/value pairs. Bar length sits at
                    ' 500/590 and cut addition at 690/780, with offcut at 880/970 on the first
                    ' row. The second row holds cut count at 310/400, clamp addition at 500/590,
                    ' end addition at 690/780 and efficiency at 880/970. Every X is shifted left
                    ' by half the overhang.
                    Using myFont As New Font("Arial", 8, FontStyle.Regular)

                        sTemp = frm_sysalio_main.Label_BarLength.Text
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                              e.MarginBounds.Left + 500 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 2)
                        ' Value and unit are joined with a space, so this text always has at least
                        ' one character; values drawn alone are the ones that can fall back to
                        ' "-".
                        sTemp = frm_sysalio_main.Label_BarLength_Text.Text & " " & frm_sysalio_main.ULabel_BarLength.Text
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                                                  e.MarginBounds.Left + 590 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 2)

                        sTemp = sLX_Main_CutList(25) 'NETxxx    Zuschnitte / Schnitte pro Stange
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 310 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)
                        'Add= Zuschnitte
                        sTemp = frm_sysalio_main.Label_Cuttings_Text.Text
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 400 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)

                        sTemp = frm_sysalio_main.Label_CutAdd.Text
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 690 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 2)

                        sTemp = frm_sysalio_main.Label_CutAdd_Text.Text & " " & frm_sysalio_main.ULabel_CutAdd.Text
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 780 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 2)

                        sTemp = frm_sysalio_main.Label_EndAdd.Text
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 690 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)

                        sTemp = frm_sysalio_main.Label_EndAdd_Text.Text & " " & frm_sysalio_main.ULabel_EndAdd.Text
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 780 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)

                        '3. Zeile
                        sTemp = frm_sysalio_main.Label_Offcut.Text 'variable
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 880 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 2)

                        sTemp = frm_sysalio_main.Label_Offcut_Text.Text & " " & frm_sysalio_main.ULabel_Offcut.Text
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 970 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 2)

                        sTemp = frm_sysalio_main.Label_Efficiency.Text ' NETxxx variabel
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 880 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)

                        sTemp = frm_sysalio_main.Label_Efficiency_Text.Text & " " & frm_sysalio_main.ULabel_Efficiency.Text
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 970 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)

                        '2. Zeile
                        sTemp = frm_sysalio_main.Label_ClampAdd.Text
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 500 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)

                        sTemp = frm_sysalio_main.Label_ClampAdd_Text.Text & " " & frm_sysalio_main.ULabel_ClampAdd.Text
                        If sTemp = "" Then sTemp = "-"
                        ' The clamp value has only the space up to the next label on its row, so
                        ' it keeps 14 characters plus "...".
                        If sTemp.Length > 15 Then
                            sTemp = sTemp.Substring(0, 14) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                              e.MarginBounds.Left + 590 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)
                    End Using

                Case Else ' ==> Hochformat
                    Try
                        Dim imgBar_H_Src As Bitmap = imgBar_H
                        ' Portrait stretches the bar image to 649 px wide. A replaced copy is
                        ' disposed, and the original is kept if stretching throws.
                        imgBar_H = mdl_basic_ini.AutoStretchImage_Bar(imgBar_H, 649, mdl_sysalio_dim.iZH)
                        If imgBar_H IsNot imgBar_H_Src Then imgBar_H_Src.Dispose()
                    Catch ex As Exception
                    End Try
                    ' Portrait shows only bar length and cut addition at 480/570 and the clamp
                    ' addition at 310/400 on the second row.
                    Using myFont As New Font("Arial", 8, FontStyle.Regular)
                        sTemp = frm_sysalio_main.Label_BarLength.Text
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                              e.MarginBounds.Left + 480 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 2)
                        sTemp = frm_sysalio_main.Label_BarLength_Text.Text & " " & frm_sysalio_main.ULabel_BarLength.Text
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                              e.MarginBounds.Left + 570 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 2)

                        sTemp = frm_sysalio_main.Label_CutAdd.Text
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                              e.MarginBounds.Left + 480 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)
                        sTemp = frm_sysalio_main.Label_CutAdd_Text.Text & " " & frm_sysalio_main.ULabel_CutAdd.Text
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 66 Then
                            sTemp = sTemp.Substring(0, 65) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                              e.MarginBounds.Left + 570 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)
                        'Add= Zuschnitte -> 2. Zeile
                        sTemp = frm_sysalio_main.Label_ClampAdd.Text
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                              e.MarginBounds.Left + 310 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)
                        sTemp = frm_sysalio_main.Label_ClampAdd_Text.Text & " " & frm_sysalio_main.ULabel_ClampAdd.Text
                        If sTemp = "" Then sTemp = "-"
                        If sTemp.Length > 15 Then
                            sTemp = sTemp.Substring(0, 14) & "..."
                        End If
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                              e.MarginBounds.Left + 400 - Int(i_PageOffset_H / 2), e.MarginBounds.Top + iLinepos + 17)
                    End Using
            End Select
            ' Summary mode writes the scheme labels into the left end of the title area at Top +
            ' 12 and + 37, with 14 pt bold values at 130 px. A vertical divider 200 px from the
            ' frame's left edge separates them from the centred title.
            If mdl_sysalio_dim.bCutListBar_Sum Then
                'Überschrift Kopfdaten für SummenAuflistung
                Using myFont As New Font("Arial", 8, FontStyle.Regular)
                    sTemp = frm_sysalio_main.Label_Actual_Scheme.Text
                    .DrawString(sTemp, myFont, Brushes.Black,
                                e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + 12)

                    sTemp = sLX_Main_CutList(28)
                    .DrawString(sTemp, myFont, Brushes.Black,
                                e.MarginBounds.Left + 10 - i_PageOffset_H, e.MarginBounds.Top + 37)
                End Using

                Using myFont As New Font("Arial", 14, FontStyle.Bold)
                    sTemp = frm_sysalio_main.Label_Actual_Scheme_Text.Text
                    If sTemp = "" Then sTemp = "-"
                    If sTemp.Length > 66 Then
                        sTemp = sTemp.Substring(0, 65) & "..."
                    End If
                    .DrawString(sTemp, myFont, Brushes.Black,
                                e.MarginBounds.Left + 130 - i_PageOffset_H,
                                e.MarginBounds.Top + 6)

                    sTemp = frm_sysalio_main.Label_Schemes_Text.Text
                    If sTemp = "" Then sTemp = "-"
                    If sTemp.Length > 66 Then
                        sTemp = sTemp.Substring(0, 65) & "..."
                    End If
                    .DrawString(sTemp, myFont, Brushes.Black,
                                e.MarginBounds.Left + 130 - i_PageOffset_H,
                                e.MarginBounds.Top + 31)
                End Using
                'NEU - nachträglich für Stangen-Gruppierung
                .DrawLine(Pens.Black,
                          e.MarginBounds.Left - i_PageOffset_H + 200,
                          e.MarginBounds.Top,
                          e.MarginBounds.Left - i_PageOffset_H + 200,
                          e.MarginBounds.Top + 54)
            End If

            'Trennlinie Grafik_Schnittliste
            .DrawLine(Pens.Black,
                      e.MarginBounds.Left - i_PageOffset_H, e.MarginBounds.Top + iLinepos + mdl_sysalio_dim.iZH - 4,
                      e.MarginBounds.Width + e.MarginBounds.Left + i_PageOffset_Right, e.MarginBounds.Top + iLinepos + mdl_sysalio_dim.iZH - 4)

            ' Steps past the key-figure rows; the bar graphic then starts at the new iLinepos - 3,
            ' one pixel under the separator drawn at - 4.
            iLinepos += mdl_sysalio_dim.iZH
            Select Case e.PageSettings.Landscape
                Case = bLandscape 'Querformat Hochformat
                    ' Only the image matching the orientation is drawn, directly at its stretched
                    ' size.
                    .DrawImage(imgBar_Q, e.MarginBounds.Left - i_PageOffset_H + 1, e.MarginBounds.Top + iLinepos - 3)
                Case Else 'Hochformat
                    .DrawImage(imgBar_H, e.MarginBounds.Left - i_PageOffset_H + 1, e.MarginBounds.Top + iLinepos - 3)
            End Select
            ' Both copies are disposed here, whichever one was drawn.
            imgBar_Q.Dispose()
            imgBar_H.Dispose()

            'Trennlinie Grafik_Stange
            .DrawLine(Pens.Black,
                      e.MarginBounds.Left - i_PageOffset_H, e.MarginBounds.Top + iLinepos + mdl_sysalio_dim.iZH - 2,
                      e.MarginBounds.Width + e.MarginBounds.Left + i_PageOffset_Right, e.MarginBounds.Top + iLinepos + mdl_sysalio_dim.iZH - 2)
            ' iLinepos now points at the column caption row.
            iLinepos += mdl_sysalio_dim.iZH

            'Falls erforderlich, Sortierreihenfolge der SPalten hier steuern
            iPositSums(0) = 5 - i_PageOffset_H
            ' Running sums from the left: iPositSums(0) = 5 - i_PageOffset_H, and each visible
            ' column k adds iCutList_SPGB(k) to reach k + 1, while hidden ones add 0. With an
            ' overhang of 50 and widths 40 and 60 for visible columns 0 and 1, this gives -45, -5
            ' and 55. If column 1 were hidden, column 2 would also start at -5.
            For i As Integer = 0 To 16 'Array mit DGV Spalten-Gesamtbreite
                If iCutList_SPvisible(i) = 1 Then
                    iPositSums(i + 1) = iPositSums(i) + iCutList_SPGB(i)
                Else
                    iPositSums(i + 1) = iPositSums(i)
                End If
            Next

            'Angepasste Sortierung einfügen, wenn bCutList_PrintColDone aktiv, steht an pos_0 des DGV die letzte sichtbare Spalte
            'zuerst letzte Spalte an Pos.0
            If bCutList_PrintColDone Then
                ' With bCutList_PrintColDone, column 15 moves to the front: it takes the old first
                ' start, and columns 0 to 14 shift right by its width. With a start of -45 and a
                ' 30 px column 15, column 15 lands at -45 and column 0 at -15.
                iPositSums(15) = iPositSums(0)
                'Restliche Spalten hoch zählen
                For i As Integer = 0 To 14 'bis letzte - 1 Spalte sichtbar
                    iPositSums(i) += iCutList_SPGB(15)
                Next
            End If

            ' Caption row: each visible column gets its caption from sLX_DGV_CutList_Columns
            ' through a fixed index map (column 3 uses caption 10, column 4 caption 25, and so
            ' on), and column 2 gets no caption.
            Using myFont As New Font("Arial", iFontSize, FontStyle.Bold)

                If bCutList_PrintColDone Then
                    'letzte Spalte
                    sTemp = sLX_DGV_CutList_Columns(27)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(15), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If
                'generische Sortierung der Display Spalten - die Reihenfolge gibt die Zahl des Index wider: Spalte 5 = index[4]
                'First Column
                If iCutList_SPvisible(0) = 1 Then
                    sTemp = sLX_DGV_CutList_Columns(0)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(0), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If
                If iCutList_SPvisible(1) = 1 Then
                    sTemp = sLX_DGV_CutList_Columns(28)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(1), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If
 
                If iCutList_SPvisible(3) = 1 Then
                    sTemp = sLX_DGV_CutList_Columns(10)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(3), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(4) = 1 Then
                    sTemp = sLX_DGV_CutList_Columns(25)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(4), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(5) = 1 Then
                    ' When bCutList_ColUnitVisible is False for the column, the unit
                    ' (sUnit_Length, sUnit_Mass or degrees) is appended in brackets; for column 5
                    ' the two cases also use different caption entries.
                    If Not bCutList_ColUnitVisible(11) Then
                        sTemp = sLX_DGV_CutList_Columns(30) & " [" & sUnit_Length & "]"
                    Else
                        sTemp = sLX_DGV_CutList_Columns(11)
                    End If
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(5), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(6) = 1 Then
                    If Not bCutList_ColUnitVisible(14) Then
                        sTemp = sLX_DGV_CutList_Columns(23) & " [" & sUnit_Length & "]"
                    Else
                        sTemp = sLX_DGV_CutList_Columns(23)
                    End If
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(6), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(7) = 1 Then
                    sTemp = sLX_DGV_CutList_Columns(22)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(7), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(8) = 1 Then
                    If Not bCutList_ColUnitVisible(17) Then
                        sTemp = sLX_DGV_CutList_Columns(17) & " [°]"
                    Else
                        sTemp = sLX_DGV_CutList_Columns(17)
                    End If
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(8), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(9) = 1 Then
                    If Not bCutList_ColUnitVisible(18) Then
                        sTemp = sLX_DGV_CutList_Columns(18) & " [°]"
                    Else
                        sTemp = sLX_DGV_CutList_Columns(18)
                    End If
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(9), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(10) = 1 Then
                    sTemp = sLX_DGV_CutList_Columns(26)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(10), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(11) = 1 Then
                    sTemp = sLX_DGV_CutList_Columns(29)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(11), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(12) = 1 Then
                    sTemp = sLX_DGV_CutList_Columns(4)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(12), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(13) = 1 Then
                    If Not bCutList_ColUnitVisible(19) Then
                        sTemp = sLX_DGV_CutList_Columns(31) & " [" & sUnit_Mass & "]"
                    Else
                        sTemp = sLX_DGV_CutList_Columns(31)
                    End If
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(13), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If

                If iCutList_SPvisible(14) = 1 Then
                    sTemp = sLX_DGV_CutList_Columns(24)
                    .DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(14), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If
            End Using

            ' Grey rule under the captions; y_start, the top of the first position row, is taken
            ' from the same Y.
            .DrawLine(Pens.Gainsboro, e.MarginBounds.Left + 1 - i_PageOffset_H,
                                                e.MarginBounds.Top + iLinepos + mdl_sysalio_dim.iZH,
                                                e.MarginBounds.Left + e.MarginBounds.Width - 1 + i_PageOffset_Right,
                                                e.MarginBounds.Top + iLinepos + mdl_sysalio_dim.iZH) ' grauer Unterstrich

            y_start = e.MarginBounds.Top + iLinepos + mdl_sysalio_dim.iZH

            'Detail and Sum List maxResults
            For i As Integer = 1 To iResultsPerPage
                ' One pass per available row, up to iResultsPerPage, with row i's top at y_start +
                ' (i - 1) * iZH. The loop exits early once the bar's last position is reached.
                ' Each pass creates its own font and releases it at the end of the pass.
                Using myFont As New Font("Arial", iFontSize, FontStyle.Regular)
                    'y listenposition auf max. x Zeilen
                    y_cf = y_start + ((i - 1) * mdl_sysalio_dim.iZH)

                    ' On a page that only carries a sum left over from the previous page, no
                    ' position row is drawn and the counter does not move.
                    If bPrint_onlySum_on_NextPage = False Then
                        ' The counter is 1-based and capped at the bar's position count from
                        ' iCutPosAnzahl, and grid row counter - 1 is printed. A bar with 5
                        ' positions therefore prints grid rows 0 to 4, continuing across pages
                        ' where needed.
                        If iPrintResultCounter < iCutPosAnzahl(iCLB_SumShowMap(iCLB_Sum_StangenAnz_Counter)) Then
                            'Schachtelliste, Zuschnittpositionen pro Gruppe
                            iPrintResultCounter += 1 'Zähler wird über dem maxResults Zeilen-Loop inkrementiert. 1-21 entsppricht Zeile 1-21
                        End If

                        'Graue Hinterlegung jeder zweiten Position
                        If iPrintResultCounter / 2 = (Int(iPrintResultCounter / 2)) Then
                            ' Even position numbers are shaded, e.g. 2, 4 and 6, since only then
                            ' does counter / 2 equal its integer part. Both gradient colours are
                            ' the same, so the band is a flat tint.
                            rectf = New Rectangle(e.MarginBounds.Left + 1 - i_PageOffset_H,
                                      y_cf,
                                      e.MarginBounds.Width - 2 + i_PageOffset_Right + i_PageOffset_H,
                                      mdl_sysalio_dim.iZH)

                            Using brushBackground As New Drawing2D.LinearGradientBrush(
                                rectf, Color.FromArgb(240, 241, 245),
                                       Color.FromArgb(240, 241, 245),
                                       Drawing2D.LinearGradientMode.Vertical)

                                e.Graphics.FillRectangle(brushBackground, rectf)
                            End Using
                        End If

                        'Pos.1 Nummer Position
                        If iCutList_SPvisible(0) = 1 Then
                            ' Column 0 holds cell 0 of the row. Both branches pass the column
                            ' width minus 10 to ModString and draw at the column start.
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(0).Value.ToString)
                            If bCutList_PrintColDone Then
                                ModString(e, e.Graphics, iFontSize, sTemp, iPositSums(1) - iPositSums(0) - 10)
                                e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(0),
                                                      y_cf + iOffset_ZH)
                            Else
                                ModString(e, e.Graphics, iFontSize, sTemp, iPositSums(1) - iPositSums(0) - 10)
                                e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(0),
                                                      y_cf + iOffset_ZH)
                            End If
                        End If

                        'Postion 2 Versatzzähler
                        If iCutList_SPvisible(1) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(1).Value.ToString)
                            ' Centres the text in column 1: x = start + Int(width / 2) -
                            ' CInt(textWidth / 2) - 1. A 40 px column and a 12 px text give start
                            ' + 20 - 6 - 1 = start + 13.
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(1) + Int(iCutList_SPGB(1) / 2) - CInt(e.Graphics.MeasureString(sTemp, myFont).Width / 2) - 1, y_cf + iOffset_ZH)
                        End If

                        'Pos 3: Zeichen
                        If iCutList_SPvisible(2) = 1 Then
                            ' Cell 3 is an index into P_Bitmap; a copy of that image is drawn and
                            ' disposed with the Using block.
                            Using Zeichen_bmp As New Bitmap(P_Bitmap(CInt(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(3).Value)))
                                ' iCutList_GFX_PrintSize 1 and 2 scale the symbol to 48 or 64 px;
                                ' any other value draws the copy at its own size.
                                Select Case iCutList_GFX_PrintSize
                                    Case = 1
                                        Using bmpScaled As Image = mdl_basic_ini.AutoStretchImage(Zeichen_bmp, 48)
                                            e.Graphics.DrawImage(bmpScaled, e.MarginBounds.Left + iPositSums(2), y_cf + 3)
                                        End Using
                                    Case = 2
                                        Using bmpScaled As Image = mdl_basic_ini.AutoStretchImage(Zeichen_bmp, 64)
                                            e.Graphics.DrawImage(bmpScaled, e.MarginBounds.Left + iPositSums(2), y_cf + 3) '64*64
                                        End Using
                                    Case Else
                                        e.Graphics.DrawImage(Zeichen_bmp, e.MarginBounds.Left + iPositSums(2), y_cf + 3) '32*32
                                End Select
                            End Using
                        End If

                        '4. spalte
                        If iCutList_SPvisible(3) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(7).Value.ToString)
                            'Zoll Anpassung
                            ModString(e, e.Graphics, iFontSize, sTemp, iPositSums(4) - iPositSums(3) - 10)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(3), y_cf + iOffset_ZH)
                        End If

                        '5. Spalte X-Pos
                        If iCutList_SPvisible(4) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(8).Value.ToString)
                            ModString(e, e.Graphics, iFontSize, sTemp, iPositSums(5) - iPositSums(4) - 10)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(4), y_cf + iOffset_ZH)
                        End If

                        '6. SPalte 11 Y Right-aligned
                        If iCutList_SPvisible(5) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(9).Value.ToString)
                            ' Right-aligned: x = start + width - textWidth - 5. With start 100,
                            ' width 80 and a 30 px text, the string starts at 145 and ends 5 px
                            ' before the next column at 180.
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(5) + iCutList_SPGB(5) - CInt(e.Graphics.MeasureString(sTemp, myFont).Width) - 5, y_cf + iOffset_ZH)
                        End If

                        '7. Spalte 14 Schnittlänge
                        If iCutList_SPvisible(6) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(12).Value.ToString)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(6), y_cf + iOffset_ZH)
                        End If

                        '8. Spalte 17 Grafik
                        If iCutList_SPvisible(7) = 1 Then
                            ' Cell 14 is an index into G_Bitmap; sizes 1 and 2 scale this graphic
                            ' to 64 and 96 px, larger than the symbol column.
                            Using Zeichen_bmp As New Bitmap(G_Bitmap(CInt(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(14).Value)))
                                Select Case iCutList_GFX_PrintSize
                                    Case = 1
                                        Using bmpScaled As Image = mdl_basic_ini.AutoStretchImage(Zeichen_bmp, 64)
                                            e.Graphics.DrawImage(bmpScaled, e.MarginBounds.Left + iPositSums(7) + 1, y_cf + 3) '64*64
                                        End Using
                                    Case = 2
                                        Using bmpScaled As Image = mdl_basic_ini.AutoStretchImage(Zeichen_bmp, 96)
                                            e.Graphics.DrawImage(bmpScaled, e.MarginBounds.Left + iPositSums(7) + 1, y_cf + 3) '96*96
                                        End Using
                                    Case Else
                                        e.Graphics.DrawImage(Zeichen_bmp, e.MarginBounds.Left + iPositSums(7) + 1, y_cf + 3) '32*32
                                End Select
                            End Using
                        End If

                        '9. Spalte 15 X Right-aligned
                        If iCutList_SPvisible(8) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(15).Value.ToString)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(8) + iCutList_SPGB(8) - CInt(e.Graphics.MeasureString(sTemp, myFont).Width) - 5, y_cf + iOffset_ZH)
                        End If

                        '10. Spalte 16 Y Right-aligned
                        If iCutList_SPvisible(9) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(16).Value.ToString)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(9) + iCutList_SPGB(9) - CInt(e.Graphics.MeasureString(sTemp, myFont).Width) - 5, y_cf + iOffset_ZH)
                        End If

                        '11. Spalte 17 Bemerkungen
                        If iCutList_SPvisible(10) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(17).Value.ToString)
                            ' Text columns pass ModString the distance to the next column's start
                            ' minus 10.
                            ModString(e, e.Graphics, iFontSize, sTemp, iPositSums(11) - iPositSums(10) - 10)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(10), y_cf + iOffset_ZH)
                        End If

                        '12. Spalte 18 Aufklappkürzung ok
                        If iCutList_SPvisible(11) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(18).Value.ToString)
                            'Zoll Anpassung
                            ModString(e, e.Graphics, iFontSize, sTemp, iPositSums(12) - iPositSums(11) - 10)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(11), y_cf + iOffset_ZH)
                        End If

                        '13. Spalte 19 Aufklappkürzung ok
                        If iCutList_SPvisible(12) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(19).Value.ToString)
                            'Zoll Anpassung
                            ModString(e, e.Graphics, iFontSize, sTemp, iPositSums(13) - iPositSums(12) - 10)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(12), y_cf + iOffset_ZH)
                        End If


                        '14. Spalte 20 Gewicht Right-aligned
                        If iCutList_SPvisible(13) = 1 Then
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(20).Value.ToString)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(13) + iCutList_SPGB(13) - CInt(e.Graphics.MeasureString(sTemp, myFont).Width) - 5, y_cf + iOffset_ZH)
                        End If

                        'Spalte 6=22 text ok
                        If iCutList_SPvisible(14) = 1 Then
                            ' Column 14 is measured up to iPositSums(16) rather than to the next
                            ' slot.
                            sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter - 1).Cells(22).Value.ToString)
                            'Zoll Anpassung
                            ModString(e, e.Graphics, iFontSize, sTemp, iPositSums(16) - iPositSums(14) - 10)
                            e.Graphics.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(14), y_cf + iOffset_ZH)
                        End If

                    End If

                    ' At the bar's last position with sums enabled, the sum goes on the next row:
                    ' i_SumLine = y_start + i * iZH is the top of row i + 1. On a sum-only page
                    ' this fires on the first pass, so row 1 stays empty and the sum lands on row
                    ' 2.
                    If bCutList_ShowSum And iPrintResultCounter = iCutPosAnzahl(iCLB_SumShowMap(iCLB_Sum_StangenAnz_Counter)) Then
                        'Objekt Summe, nicht unter letzter Stange, sondern in aktueller Zeile
                        i_SumLine = y_start + i * mdl_sysalio_dim.iZH

                        'iLinePos muss Restraum prüfen
                        If i < iResultsPerPage Then 'Zeile ist noch ok
                            'displayed in Sb-Zeile (oberen Tabelle) am Stagen-Ende
                            If iCutList_SPvisible(13) = 1 Then
                                Using myFontSum As New Font("Arial", iFontSize, FontStyle.Bold)
                                    ' Reads the grid row just after the bar's last position (index
                                    ' equal to the position count) and prints its cell 20 in bold,
                                    ' right-aligned in the weight column; all of this depends on
                                    ' that column being visible.
                                    sTemp = Trim(frm_sysalio_main.DataGridView_CutListBar.Rows(iPrintResultCounter).Cells(20).Value.ToString)
                                    e.Graphics.DrawString(sTemp, myFontSum, Brushes.Black, e.MarginBounds.Left + iPositSums(13) + iCutList_SPGB(13) - CInt(e.Graphics.MeasureString(sTemp, myFontSum).Width) - 5, y_start + i * mdl_sysalio_dim.iZH + iOffset_ZH)

                                    'Summenzeichen am Anfang der Zeile
                                    sTemp = "∑:"
                                    ' The sum sign goes into the first printed column:
                                    ' iPositSums(0) normally, iPositSums(15) when column 15 was
                                    ' moved to the front.
                                    Dim iCutList_begin As Integer = iPositSums(0)
                                    If bCutList_PrintColDone Then iCutList_begin = iPositSums(15)
                                    ' The sign sits 5 px into that column, and the black rule at
                                    ' i_SumLine then marks the top of the sum row across the whole
                                    ' frame.
                                    e.Graphics.DrawString(sTemp, myFontSum, Brushes.Black, e.MarginBounds.Left + iCutList_begin + 5, y_start + i * mdl_sysalio_dim.iZH + iOffset_ZH)

                                    'Linien unter vorhandener Summe rechtsbündig
                                    e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left - i_PageOffset_H, i_SumLine, e.MarginBounds.Width + e.MarginBounds.Left + i_PageOffset_Right, i_SumLine)
                                End Using

                            End If

                            ' Once the carried-over sum is drawn the flag is cleared, so the bar
                            ' counts as finished and the next page starts a new bar.
                            If bPrint_onlySum_on_NextPage Then
                                bPrint_onlySum_on_NextPage = False
                            End If
                        Else ' zeile Einzelposition + Zeile Summe nicht auf derseleben Seite unterbringen
                            ' The last position filled the page's last row, so the sum is
                            ' deferred. The flag makes the next page keep both counters, skip
                            ' position rows and draw only the sum.
                            bPrint_onlySum_on_NextPage = True
                        End If
                    End If


                    ' Prüfen, ob Seitenende oder Ende der Positionen dieser Stange erreicht
                    If i = iResultsPerPage Or iPrintResultCounter = iCutPosAnzahl(iCLB_SumShowMap(iCLB_Sum_StangenAnz_Counter)) Then
                        ' Column lines are drawn once per page, on the page's last row or at the
                        ' bar's end. At the bar's end with sums shown they stop at i_SumLine;
                        ' otherwise they run down to the default i_Lastline.
                        If iPrintResultCounter = iCutPosAnzahl(iCLB_SumShowMap(iCLB_Sum_StangenAnz_Counter)) And bCutList_ShowSum Then
                            'Endlinie, nicht unter letzter Stange, sondern unter der Summenzeile
                            i_Lastline = i_SumLine
                        End If

                        For z As Integer = 1 To 14
                            If iCutList_SPvisible(z) = 1 Then
                                e.Graphics.DrawLine(Pens.Gainsboro, e.MarginBounds.Left + iPositSums(z) - 4, s_startLine, e.MarginBounds.Left + iPositSums(z) - 4, i_Lastline)
                            End If
                        Next

                        'eigentliches Ende der Positionen pro Maschine
                        If bCutList_PrintColDone Then
                            e.Graphics.DrawLine(Pens.Gainsboro, e.MarginBounds.Left + iPositSums(0) - 4, s_startLine, e.MarginBounds.Left + iPositSums(0) - 4, i_Lastline)
                        End If

                    End If
                End Using

                'Prüfen ob Anfang nächste Stange auf Seitenende oder Anfang einer Kopieseite
                If iPrintResultCounter < iCutPosAnzahl(iCLB_SumShowMap(iCLB_Sum_StangenAnz_Counter)) Then
                    ' Sets what the next page starts with: the same bar while positions remain or
                    ' a sum is deferred, otherwise the next bar, whose counters are reset at the
                    ' top of this handler.
                    bPrint_NextBar = False
                ElseIf bCutList_ShowSum And bPrint_onlySum_on_NextPage Then
                    bPrint_NextBar = False
                Else
                    ' Reaching the bar's last position ends the row loop, so one page never holds
                    ' two bars and any remaining rows stay empty.
                    bPrint_NextBar = True
                End If

                'Ende der Positionsdaten einer Stange
                If iPrintResultCounter = iCutPosAnzahl(iCLB_SumShowMap(iCLB_Sum_StangenAnz_Counter)) Then Exit For
            Next i

            ' When bShareware is set, sLX_General(20) is printed four times down the page at Top +
            ' 80, 260, 440 and 620, after the list so it lies over it.
            If bShareware Then 'NETxxx
                Using myFont As New Font("Arial", 26, FontStyle.Bold)
                    sTemp = sLX_General(20) 'NETxxx Free License
                    For i As Integer = 0 To 3
                        e.Graphics.DrawString(sTemp, myFont, Brushes.Black,
                                              e.MarginBounds.Left + 10, e.MarginBounds.Top + 80 + i * 180)
                    Next
                End Using
            End If
            '==> 0.Print Pages
            If iSeite < iSeitenAnz Then
                ' Increment page count and print the next page.
                iSeite += 1
                ' iSeitenAnz is not changed here; while iSeite is below it, iSeite goes up by one
                ' and HasMorePages makes the print controller raise PrintPage again.
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                ' Bar_Restorer runs only on the final page, once the last page has been laid out.
                Bar_Restorer()
            End If
        End With
    End Sub


End Class
