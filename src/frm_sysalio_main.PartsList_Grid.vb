' Rebuilds the parts-list DataGridView on this form from the shared record array
' sSYSALIO_PartsList, whose field numbers largely name the grid's columns C0 to C32.
' Fill_DGV_PartsList keeps the user's column widths and recreates every column. It then walks the
' records: each profile designation is checked against the catalogue table for its material kind,
' corrected positions may be written back into the record, Mass_Price_Actualizer runs, the values
' are added to form-level totals and one grid row is added. After the loop it inserts the image
' columns, marks duplicate C1 values, sorts by C1, picks a current record, writes the status bar
' and shows messages. The catalogue tables, unit pointers, localised texts and the record array
' must be filled before the call, and bFillMode is True while the grid is being rebuilt.
Partial Public Class frm_sysalio_main
    Inherits Form

#Region "Data preparation"
    '-----------------------------------------------------------------------------------------------------------------------------
    ' Data preparation
    '-----------------------------------------------------------------------------------------------------------------------------
    Public Sub Fill_DGV_PartsList()

        ' Rebuilds the parts-list grid from sSYSALIO_PartsList, whose records are indexed from 1. For
        ' each record it checks the profile against its catalogue and rewrites fields 8 to 10 when
        ' the designation is found elsewhere in the group. It then fills field 24 and adds one
        ' row. Afterwards it marks unresolved, corrected and duplicate entries, sorts by C1, and
        ' updates totals, status bar and messages.
        Dim bIsInBetween As Boolean
        ' Becomes True when any record's designation is found at another catalogue position and
        ' its fields 8 to 10 are rewritten; together with bProfileSelectMessage it picks the
        ' closing message and whether the project is flagged as changed.
        Dim bProjectChanged_profile As Boolean
        ' Becomes True when any record ends the check unresolved (fill mode 1); it is reset
        ' further down, before the fill loop starts.
        Dim bProfileSelectMessage As Boolean
        ' Per-record check result indexed by record number from 1: 0 means unchecked or matching
        ' its stored position, 1 unresolved, 2 found elsewhere and corrected. It decides the C10
        ' cell colour after each row is added.
        Dim iPartsList_FillMode() As Integer


        ' CutList datagrid filling
        Dim lRowCounter As Integer
        ' Used first as the column index when saving widths, then as the second record index in
        ' the duplicate search, and finally as the record index when summing quantities.
        Dim lColCounter As Integer
        ' Holds each column's header text while that column is built.
        Dim sDummi As String

        '-----------------------------------------------------------------------------------------------------------------------------
        ' dimension padding
        '-----------------------------------------------------------------------------------------------------------------------------
        Dim sTmp_Lst As String
        ' Integer part of a value as text; only its length is used, to work out how many spaces go
        ' in front of the value.
        Dim sTmp_PosAnz As String
        ' Target width for padding the length, angle, mass and price texts: spaces are added until
        ' the integer part fills this many characters.
        Dim iPLA As Integer
        ' Padding widths for the area and volume columns; they start at 10 and are replaced below
        ' according to the selected area or volume unit pointer, and a pointer outside the listed
        ' cases keeps 10.
        Dim iPLB_AT As Integer
        Dim iPLB_VT As Integer


        '-----------------------------------------------------------------------------------------------------------------------------
        ' length unit adaption
        '-----------------------------------------------------------------------------------------------------------------------------
        If bStart = False And DataGridView_PartList.RowCount > 0 Then

            ' Current widths are read back only when the grid already has rows and bStart is
            ' False, so widths the user dragged survive the rebuild; on the first fill the stored
            ' iPartsList_ColWidth values are used as they are. The lookup is by name, so every
            ' name from C0 to iPL_ColAnz must exist; the columns built below go up to C32.
            For lColCounter = 0 To iPL_ColAnz
                ' Read by name rather than by position, because the image columns inserted after
                ' the fill shift positions away from the name numbers.
                iPartsList_ColWidth(lColCounter) = DataGridView_PartList.Columns("C" & lColCounter.ToString).Width
            Next lColCounter

        End If

        '-----------------------------------------------------------------------------------------------------------------------------
        ' dimension sum reset
        '-----------------------------------------------------------------------------------------------------------------------------
        dPartsList_TotalMass_kg_HGW = 0
        ' All five totals are zeroed here because the fill loop only adds to them; without the
        ' reset a second call would double the figures.
        dPartsList_TotalPrice = 0
        dPartsList_TotalMass_kg = 0
        dPartsList_TotalArea_m2 = 0
        dPartsList_TotalVolume_m3 = 0

        '-----------------------------------------------------------------------------------------------------------------------------
        ' dimension padding
        '-----------------------------------------------------------------------------------------------------------------------------
        sDummi = ""
        ' sTmp_Lst is a run of spaces, and Substring(0, width - digits) cuts the padding from it.
        ' If a value's integer part has more characters than the width, the length goes negative
        ' and Substring throws ArgumentOutOfRangeException.
        sTmp_Lst = "                                        "
        iPLA = 10

        '-----------------------------------------------------------------------------------------------------------------------------
        ' area unit adaption
        '-----------------------------------------------------------------------------------------------------------------------------
        iPLB_AT = 10
        ' Each area unit pointer gets its own padding width for C27 and C28; pointers 3 and 7, 4
        ' and 8, and 5 and 9 share a width.
        Select Case iUnit_Area_Pointer_PartsList
            Case 1
                iPLB_AT = 23
            Case 2
                iPLB_AT = 17
            Case 3, 7
                iPLB_AT = 15
            Case 4, 8
                iPLB_AT = 12
            Case 5, 9
                iPLB_AT = 11
            Case 6
                iPLB_AT = 8
        End Select

        '-----------------------------------------------------------------------------------------------------------------------------
        ' volume unit adaption
        '-----------------------------------------------------------------------------------------------------------------------------
        iPLB_VT = 10
        ' Same scheme for C29 and C30 with the volume unit pointer; the pairs 3 and 8, 4 and 5,
        ' and 6 and 10 share a width.
        Select Case iUnit_Volume_Pointer_PartsList
            Case 1
                iPLB_VT = 32
            Case 2
                iPLB_VT = 23
            Case 3, 8
                iPLB_VT = 20
            Case 4, 5
                iPLB_VT = 17
            Case 6, 10
                iPLB_VT = 10
            Case 7
                iPLB_VT = 5
            Case 9
                iPLB_VT = 11
        End Select

        '-----------------------------------------------------------------------------------------------------------------------------
        ' material number adaption
        '-----------------------------------------------------------------------------------------------------------------------------
        sTmp_PosAnz = ""

        '-----------------------------------------------------------------------------------------------------------------------------
        'bit initializition
        '-----------------------------------------------------------------------------------------------------------------------------
        bIsInBetween = False
        ' Both flags start False so that only a real match can set them; bIsInBetween is also
        ' reset after every search inside the loop.
        bProjectChanged_profile = False

        '-----------------------------------------------------------------------------------------------------------------------------
        ' datagrid presets
        '-----------------------------------------------------------------------------------------------------------------------------
        ReDim iPartsList_FillMode(iPartsList_Count)

        ' Three shared styles: this green one marks C10 of corrected records, cellStyle_Multi
        ' (gold) marks C1 of duplicate entries and cellStyle_unknown (red, tomato when selected)
        ' marks C10 of unresolved records. The fill-mode array above is sized from the count
        ' before the cap further down, so it covers every index the loop uses.
        Dim cellStyle As New DataGridViewCellStyle
        cellStyle.BackColor = Color.FromArgb(180, 240, 195)
        cellStyle.SelectionBackColor = Color.FromArgb(95, 224, 125)

        Dim cellStyle_Multi As New DataGridViewCellStyle
        cellStyle_Multi.BackColor = Color.Gold
        cellStyle_Multi.SelectionBackColor = Color.Gold

        ' Reset before the loop; only fill mode 1 sets it again.
        bProfileSelectMessage = False
        Dim cellStyle_unknown As New DataGridViewCellStyle
        cellStyle_unknown.BackColor = Color.FromArgb(249, 164, 168)
        cellStyle_unknown.SelectionBackColor = Color.Tomato

        '-----------------------------------------------------------------------------------------------------------------------------
        ' trigger
        '-----------------------------------------------------------------------------------------------------------------------------
        bFillMode = True

        '-----------------------------------------------------------------------------------------------------------------------------
        ' datagrid presets and basic settings
        '-----------------------------------------------------------------------------------------------------------------------------
        With DataGridView_PartList
            ' Clears every row and column so each call rebuilds the grid from nothing. The styling
            ' below relies on grid row n-1 holding record n. Rows go before the columns, so no
            ' current cell is left behind while Mono removes the columns.
            .RowCount = 0
            .ColumnCount = 0
            ' No Refresh here: Mono's grid would paint from its old horizontal scroll column and fail.
            ' Set before any row is added so that every added row takes this height.
            .RowTemplate.Height = 34

            '-----------------------------------------------------------------------------------------------------------------------------
            ' column padding
            '-----------------------------------------------------------------------------------------------------------------------------
            .Columns.Add("C0", "")
            ' C0 is hidden but carries the record number (field 0). After sorting it is the only
            ' link from a grid row back to its record, and it supplies iDB_Index below.
            .Columns("C0").Visible = False

            ' Headers come from the localised text array sLX_DGV_PartsList_Columns; C1 is the only
            ' column whose alignment follows iPartsList_PrintColAlignment.
            .Columns.Add("C1", sLX_DGV_PartsList_Columns(1))
            .Columns("C1").Width = iPartsList_ColWidth(1)
            ' MinimumWidth stops a column from being dragged narrower than 40 pixels; the mass,
            ' price, area and volume columns use 50.
            .Columns("C1").MinimumWidth = 40
            Select Case iPartsList_PrintColAlignment(1)
                Case 1  ' align center
                    .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case 2  ' align right
                    .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case Else   ' align left as standard
                    .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End Select
            ' A hidden column still gets its stored width, so the value read back at the next
            ' rebuild stays the one from the settings.
            If bPartsList_ColVisible(1) = False Then .Columns("C1").Visible = False

            ' C2 has no visibility switch, so the quantity is always shown, right-aligned to suit
            ' its padded text.
            .Columns.Add("C2", sLX_DGV_PartsList_Columns(2))
            .Columns("C2").Width = iPartsList_ColWidth(2)
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


            .Columns.Add("C3", sLX_DGV_PartsList_Columns(3))
            .Columns("C3").Width = iPartsList_ColWidth(3)
            .Columns("C3").MinimumWidth = 40
            .Columns("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If bPartsList_ColVisible(3) = False Then .Columns("C3").Visible = False

            .Columns.Add("C4", sLX_DGV_PartsList_Columns(4))
            .Columns("C4").Width = iPartsList_ColWidth(4)
            .Columns("C4").MinimumWidth = 40
            .Columns("C4").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If bPartsList_ColVisible(4) = False Then .Columns("C4").Visible = False

            ' C24 is added here so it appears right after C4, ahead of the hidden columns. Its
            ' header uses text 29, and C25 to C30 likewise take texts 31 to 36, so header index
            ' and column number differ from here on.
            .Columns.Add("C24", sLX_DGV_PartsList_Columns(29))
            .Columns("C24").Width = iPartsList_ColWidth(24)
            .Columns("C24").MinimumWidth = 40
            .Columns("C24").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If bPartsList_ColVisible(24) = False Then .Columns("C24").Visible = False

            ' Hidden carrier columns: C5 receives field 5 (the material kind), but C6 receives
            ' field 7, because Rows.Add fills columns by position and field 6 is not passed; C8
            ' and C9 hold fields 8 and 9.
            .Columns.Add("C5", "")
            .Columns("C5").Visible = False

            .Columns.Add("C6", "")
            .Columns("C6").Visible = False

            .Columns.Add("C8", "")
            .Columns("C8").Visible = False

            .Columns.Add("C9", "")
            .Columns("C9").Visible = False

            ' C10 shows the short designation built in the loop, not field 10 itself; its
            ' visibility decides whether unresolved and corrected records get coloured.
            .Columns.Add("C10", sLX_DGV_PartsList_Columns(10))
            .Columns("C10").Width = iPartsList_ColWidth(10)
            .Columns("C10").MinimumWidth = 40
            .Columns("C10").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If bPartsList_ColVisible(10) = False Then .Columns("C10").Visible = False

            ' When ColUnitVisible is True the unit is written into every cell, so the header stays
            ' plain; otherwise the unit goes into the header in brackets, so the unit appears in
            ' one place only.
            If bPartsList_ColUnitVisible(11) = True Then
                sDummi = sLX_DGV_PartsList_Columns(11)
            Else
                sDummi = sLX_DGV_PartsList_Columns(11) & " [" & sUnit_Length & "]"
            End If
            .Columns.Add("C11", sDummi)
            .Columns("C11").Width = iPartsList_ColWidth(11)
            .Columns("C11").MinimumWidth = 40
            .Columns("C11").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C12", "")
            .Columns("C12").Visible = False

            .Columns.Add("C13", "")
            .Columns("C13").Visible = False

            If bPartsList_ColUnitVisible(14) = True Then
                sDummi = sLX_DGV_PartsList_Columns(14)
            Else
                sDummi = sLX_DGV_PartsList_Columns(14) & " [" & sUnit_Length & "]"
            End If
            .Columns.Add("C14", sDummi)
            .Columns("C14").Width = iPartsList_ColWidth(14)
            .Columns("C14").MinimumWidth = 40
            ' C14 is left-aligned, unlike the other measures, because its cell text gets a leading
            ' space instead of padding.
            .Columns("C14").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If bPartsList_ColVisible(14) = False Then .Columns("C14").Visible = False

            .Columns.Add("C15", "")
            .Columns("C15").Visible = False

            If bPartsList_ColUnitVisible(17) = True Then
                sDummi = sLX_DGV_PartsList_Columns(17)
            Else
                ' The angle columns always use degrees; no unit pointer is involved.
                sDummi = sLX_DGV_PartsList_Columns(17) & " [°]"
            End If
            .Columns.Add("C17", sDummi)
            .Columns("C17").Width = iPartsList_ColWidth(17)
            .Columns("C17").MinimumWidth = 40
            .Columns("C17").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(17) = False Then .Columns("C17").Visible = False

            If bPartsList_ColUnitVisible(18) = True Then
                sDummi = sLX_DGV_PartsList_Columns(18)
            Else
                sDummi = sLX_DGV_PartsList_Columns(18) & " [°]"
            End If
            .Columns.Add("C18", sDummi)
            .Columns("C18").Width = iPartsList_ColWidth(18)
            .Columns("C18").MinimumWidth = 40
            .Columns("C18").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(18) = False Then .Columns("C18").Visible = False

            If bPartsList_ColUnitVisible(25) = True Then
                sDummi = sLX_DGV_PartsList_Columns(31)
            Else
                sDummi = sLX_DGV_PartsList_Columns(31) & " [" & sUnit_Mass & "]"
            End If
            .Columns.Add("C25", sDummi)
            .Columns("C25").Width = iPartsList_ColWidth(25)
            .Columns("C25").MinimumWidth = 50
            .Columns("C25").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(25) = False Then .Columns("C25").Visible = False

            If bPartsList_ColUnitVisible(26) = True Then
                sDummi = sLX_DGV_PartsList_Columns(32)
            Else
                sDummi = sLX_DGV_PartsList_Columns(32) & " [" & sUnit_Mass & "]"
            End If
            .Columns.Add("C26", sDummi)
            .Columns("C26").Width = iPartsList_ColWidth(26)
            .Columns("C26").MinimumWidth = 50
            .Columns("C26").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(26) = False Then .Columns("C26").Visible = False

            If bPartsList_ColUnitVisible(19) = True Then
                sDummi = sLX_DGV_PartsList_Columns(19)
            Else
                sDummi = sLX_DGV_PartsList_Columns(19) & " [" & sUnit_Mass & "]"
            End If
            .Columns.Add("C19", sDummi)
            .Columns("C19").Width = iPartsList_ColWidth(19)
            .Columns("C19").MinimumWidth = 50
            .Columns("C19").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(19) = False Then .Columns("C19").Visible = False

            If bPartsList_ColUnitVisible(20) = True Then
                sDummi = sLX_DGV_PartsList_Columns(20)
            Else
                sDummi = sLX_DGV_PartsList_Columns(20) & " [" & sUnit_Mass & "]"
            End If
            .Columns.Add("C20", sDummi)
            .Columns("C20").Width = iPartsList_ColWidth(20)
            .Columns("C20").MinimumWidth = 50
            .Columns("C20").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(20) = False Then .Columns("C20").Visible = False

            If bPartsList_ColUnitVisible(21) = True Then
                sDummi = sLX_DGV_PartsList_Columns(21)
            Else
                ' Price columns take the currency label from sCurrencyField at iCurrencyPointer;
                ' the cells append the same label when units are shown there.
                sDummi = sLX_DGV_PartsList_Columns(21) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
            End If
            .Columns.Add("C21", sDummi)
            .Columns("C21").Width = iPartsList_ColWidth(21)
            .Columns("C21").MinimumWidth = 50
            .Columns("C21").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(21) = False Then .Columns("C21").Visible = False

            If bPartsList_ColUnitVisible(22) = True Then
                sDummi = sLX_DGV_PartsList_Columns(22)
            Else
                sDummi = sLX_DGV_PartsList_Columns(22) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
            End If
            .Columns.Add("C22", sDummi)
            .Columns("C22").Width = iPartsList_ColWidth(22)
            .Columns("C22").MinimumWidth = 50
            .Columns("C22").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(22) = False Then .Columns("C22").Visible = False

            If bPartsList_ColUnitVisible(27) = True Then
                sDummi = sLX_DGV_PartsList_Columns(33)
            Else
                ' The area label comes from the same pointer that chose iPLB_AT, so label and
                ' padding width always belong together.
                sDummi = sLX_DGV_PartsList_Columns(33) & " [" & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "]"
            End If
            .Columns.Add("C27", sDummi)
            .Columns("C27").Width = iPartsList_ColWidth(27)
            .Columns("C27").MinimumWidth = 50
            .Columns("C27").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(27) = False Then .Columns("C27").Visible = False

            If bPartsList_ColUnitVisible(28) = True Then
                sDummi = sLX_DGV_PartsList_Columns(34)
            Else
                sDummi = sLX_DGV_PartsList_Columns(34) & " [" & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "]"
            End If
            .Columns.Add("C28", sDummi)
            .Columns("C28").Width = iPartsList_ColWidth(28)
            .Columns("C28").MinimumWidth = 50
            .Columns("C28").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(28) = False Then .Columns("C28").Visible = False

            If bPartsList_ColUnitVisible(29) = True Then
                sDummi = sLX_DGV_PartsList_Columns(35)
            Else
                sDummi = sLX_DGV_PartsList_Columns(35) & " [" & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1) & "]"
            End If
            .Columns.Add("C29", sDummi)
            .Columns("C29").Width = iPartsList_ColWidth(29)
            .Columns("C29").MinimumWidth = 50
            .Columns("C29").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(29) = False Then .Columns("C29").Visible = False

            If bPartsList_ColUnitVisible(30) = True Then
                sDummi = sLX_DGV_PartsList_Columns(36)
            Else
                sDummi = sLX_DGV_PartsList_Columns(36) & " [" & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1) & "]"
            End If
            .Columns.Add("C30", sDummi)
            .Columns("C30").Width = iPartsList_ColWidth(30)
            .Columns("C30").MinimumWidth = 50
            .Columns("C30").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bPartsList_ColVisible(30) = False Then .Columns("C30").Visible = False


            ' C23 takes the last value passed to Rows.Add, field 23 unpadded.
            .Columns.Add("C23", sLX_DGV_PartsList_Columns(23))
            .Columns("C23").Width = iPartsList_ColWidth(23)
            .Columns("C23").MinimumWidth = 40
            .Columns("C23").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If bPartsList_ColVisible(23) = False Then .Columns("C23").Visible = False

            ' C31 and C32 get no values from Rows.Add, which passes 29 values for 31 text columns,
            ' so their cells stay empty.
            .Columns.Add("C31", "")
            .Columns("C31").Visible = False

            .Columns.Add("C32", "")
            .Columns("C32").Visible = False

            '-----------------------------------------------------------------------------------------------------------------------------
            ' column images
            '-----------------------------------------------------------------------------------------------------------------------------
            Dim imageColumnS As New DataGridViewImageColumn()
            ' The three image columns are only created here. They are inserted after all rows
            ' exist, so the positional values in Rows.Add line up with the text columns alone, and
            ' their cells are not filled in this method.
            imageColumnS.Name = "C7"
            imageColumnS.HeaderText = ""
            ' DisplayedCells sizes each image column to the content of the visible cells instead
            ' of a stored width.
            imageColumnS.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            Dim imageColumnRPE As New DataGridViewImageColumn()
            imageColumnRPE.Name = "C16"
            imageColumnRPE.HeaderText = sLX_DGV_PartsList_Columns(16)
            imageColumnRPE.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            Dim imageColumnPDF As New DataGridViewImageColumn()
            imageColumnPDF.Name = "PDF"
            imageColumnPDF.HeaderText = ""
            imageColumnPDF.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            '-----------------------------------------------------------------------------------------------------------------------------
            ' shareware and expire
            '-----------------------------------------------------------------------------------------------------------------------------
            If iPartsList_Count > iPartsList_CountMax Then iPartsList_Count = iPartsList_CountMax
            If bExpired = True And iPartsList_Count > iPartsList_CountMax Then iPartsList_Count = iPartsList_CountMax
            If bShareware = True And iPartsList_Count > iPartsList_CountMax Then
                iPartsList_Count = iPartsList_CountMax
                MsgBox(sLX_MSG(130, 2) & vbCrLf & sLX_MSG(130, 3), vbExclamation, sLX_MSG(130, 1))
            End If

            '-----------------------------------------------------------------------------------------------------------------------------
            ' fill loop
            '-----------------------------------------------------------------------------------------------------------------------------
            For lRowCounter = 1 To iPartsList_Count

                '-----------------------------------------------------------------------------------------------------------------------------
                ' pointer to constant array elements
                '-----------------------------------------------------------------------------------------------------------------------------
                sSYSALIO_PartsList(lRowCounter, 0) = Val(sSYSALIO_PartsList(lRowCounter, 0)).ToString

                ' Field 6 selects the catalogue group (first index of the profile tables); fields
                ' 8 and 9 are the type and material positions combined into one flattened index.
                ' Val gives 0 for empty or non-numeric text.
                Dim iAnz_Serie As Integer = Val(sSYSALIO_PartsList(lRowCounter, 6))
                Dim iSerie As Integer = Val(sSYSALIO_PartsList(lRowCounter, 8))
                Dim iMaterial As Integer = Val(sSYSALIO_PartsList(lRowCounter, 9))
                ' Defaults to 0; only the material kinds handled below can change it.
                iPartsList_FillMode(lRowCounter) = 0


                '-----------------------------------------------------------------------------------------------------------------------------
                ' fill materials
                '-----------------------------------------------------------------------------------------------------------------------------
                Select Case Val(sSYSALIO_PartsList(lRowCounter, 5))
                    ' Records of this kind are checked against sSProfil_Typ; kinds with no case
                    ' here are not checked at all.
                    Case 2  ' Stahl

                        '-----------------------------------------------------------------------------------------------------------------------------
                        ' check if selection is valid
                        '-----------------------------------------------------------------------------------------------------------------------------
                        Dim sDummi_Srl As String
                        Dim iA1 As Integer
                        Dim iA2 As Integer

                        ' Flattened index is (type - 1) * materials per type + material; for
                        ' example type 3 with 4 materials and material 2 gives 2 * 4 + 2 = 10.
                        ' Third index 1 is the designation text compared below.
                        sDummi_Srl = sSProfil_Typ(iAnz_Serie, Int((iSerie - 1) * iSProfil_MatAnz(iAnz_Serie)) + iMaterial, 1)
                        ' Before comparing, the standard numbers EN 10024, EN 10034 and EN 10279
                        ' in the stored designation become EN 10365, and the fourth step renames
                        ' INP. It must run after the first three, whose output it matches: 'EN
                        ' 10024 - INP 100' becomes 'EN 10365 - INP 100', then 'EN 10365 - IPN
                        ' 100'. This rewrite stays in the record and does not set
                        ' bProjectChanged_profile.
                        sSYSALIO_PartsList(lRowCounter, 10) = Replace(sSYSALIO_PartsList(lRowCounter, 10), "EN 10024", "EN 10365")
                        sSYSALIO_PartsList(lRowCounter, 10) = Replace(sSYSALIO_PartsList(lRowCounter, 10), "EN 10034", "EN 10365")
                        sSYSALIO_PartsList(lRowCounter, 10) = Replace(sSYSALIO_PartsList(lRowCounter, 10), "EN 10279", "EN 10365")
                        sSYSALIO_PartsList(lRowCounter, 10) = Replace(sSYSALIO_PartsList(lRowCounter, 10), "EN 10365 - INP", "EN 10365 - IPN")

                        ' A designation that differs from the catalogue text at its stored
                        ' position is first marked unresolved and then searched for across the
                        ' whole group; only a hit upgrades it to 2.
                        If Not Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Then
                            iPartsList_FillMode(lRowCounter) = 1
                            ' Search order is type-major, so if a text occurs more than once the
                            ' first one in that order wins.
                            For iA1 = 1 To iSProfil_TypAnz(iAnz_Serie)
                                For iA2 = 1 To iSProfil_MatAnz(iAnz_Serie)
                                    sDummi_Srl = sSProfil_Typ(iAnz_Serie, Int((iA1 - 1) * iSProfil_MatAnz(iAnz_Serie)) + iA2, 1)
                                    ' Besides an exact trimmed match, a designation whose dots are
                                    ' turned into commas also matches, so '2.5' finds a catalogue
                                    ' '2,5'; the reverse direction is not tried.
                                    If Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Or Replace(Trim(sSYSALIO_PartsList(lRowCounter, 10)), ".", ",") = Trim(sDummi_Srl) Then
                                        ' bIsInBetween lets the outer loop stop once the inner
                                        ' loop has found a hit.
                                        bIsInBetween = True
                                        bProjectChanged_profile = True
                                        ' The record is updated with the found positions and the
                                        ' catalogue's trimmed text, so the field-24 lookup below
                                        ' and the saved project use the corrected position.
                                        sSYSALIO_PartsList(lRowCounter, 8) = iA1.ToString
                                        sSYSALIO_PartsList(lRowCounter, 9) = iA2.ToString
                                        sSYSALIO_PartsList(lRowCounter, 10) = Trim(sDummi_Srl)
                                        iPartsList_FillMode(lRowCounter) = 2
                                        Exit For
                                    End If
                                Next iA2
                                If bIsInBetween = True Then Exit For
                            Next iA1
                            ' Cleared after each search because the flag is shared by every record
                            ' and every material case.
                            bIsInBetween = False
                        End If

                    Case 4  ' Alu
                        ' A group index of 0 or below is marked unresolved straight away, with no
                        ' table lookup.
                        If iAnz_Serie <= 0 Then
                            iPartsList_FillMode(lRowCounter) = 1
                            bIsInBetween = False
                        Else

                            '-----------------------------------------------------------------------------------------------------------------------------
                            ' check if selection is valid
                            '-----------------------------------------------------------------------------------------------------------------------------
                            Dim sDummi_Srl As String
                            Dim iA1 As Integer
                            Dim iA2 As Integer

                            ' Same check and search as for kind 2, against sCProfil_Typ, but
                            ' without the standard-number rewrite.
                            sDummi_Srl = sCProfil_Typ(iAnz_Serie, Int((iSerie - 1) * iCProfil_MatAnz(iAnz_Serie)) + iMaterial, 1)
                            If Not Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Then
                                iPartsList_FillMode(lRowCounter) = 1
                                For iA1 = 1 To iCProfil_TypAnz(iAnz_Serie)
                                    For iA2 = 1 To iCProfil_MatAnz(iAnz_Serie)
                                        sDummi_Srl = sCProfil_Typ(iAnz_Serie, Int((iA1 - 1) * iCProfil_MatAnz(iAnz_Serie)) + iA2, 1)
                                        If Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Or Replace(Trim(sSYSALIO_PartsList(lRowCounter, 10)), ".", ",") = Trim(sDummi_Srl) Then
                                            bIsInBetween = True
                                            bProjectChanged_profile = True
                                            sSYSALIO_PartsList(lRowCounter, 8) = iA1.ToString
                                            sSYSALIO_PartsList(lRowCounter, 9) = iA2.ToString
                                            sSYSALIO_PartsList(lRowCounter, 10) = Trim(sDummi_Srl)
                                            iPartsList_FillMode(lRowCounter) = 2
                                            Exit For
                                        End If
                                    Next iA2
                                    If bIsInBetween = True Then Exit For
                                Next iA1
                                bIsInBetween = False
                            End If
                        End If

                    ' Uses the sVAProfil tables and counts; the check and search are otherwise the
                    ' same as above.
                    Case 7  ' Alu punched

                        '-----------------------------------------------------------------------------------------------------------------------------
                        ' check if selection is valid
                        '-----------------------------------------------------------------------------------------------------------------------------
                        Dim sDummi_Srl As String
                        Dim iA1 As Integer
                        Dim iA2 As Integer

                        sDummi_Srl = sVAProfil_Typ(iAnz_Serie, Int((iSerie - 1) * iVAProfil_MatAnz(iAnz_Serie)) + iMaterial, 1)
                        If Not Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Then
                            iPartsList_FillMode(lRowCounter) = 1
                            For iA1 = 1 To iVAProfil_TypAnz(iAnz_Serie)
                                For iA2 = 1 To iVAProfil_MatAnz(iAnz_Serie)
                                    sDummi_Srl = sVAProfil_Typ(iAnz_Serie, Int((iA1 - 1) * iVAProfil_MatAnz(iAnz_Serie)) + iA2, 1)
                                    If Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Or Replace(Trim(sSYSALIO_PartsList(lRowCounter, 10)), ".", ",") = Trim(sDummi_Srl) Then
                                        bIsInBetween = True
                                        bProjectChanged_profile = True
                                        sSYSALIO_PartsList(lRowCounter, 8) = iA1.ToString
                                        sSYSALIO_PartsList(lRowCounter, 9) = iA2.ToString
                                        sSYSALIO_PartsList(lRowCounter, 10) = Trim(sDummi_Srl)
                                        iPartsList_FillMode(lRowCounter) = 2
                                        Exit For
                                    End If
                                Next iA2
                                If bIsInBetween = True Then Exit For
                            Next iA1
                            bIsInBetween = False
                        End If

                    ' Uses the sAluProfil tables and counts; otherwise the same check and search.
                    Case 8 ' Alu Round bar

                        '-----------------------------------------------------------------------------------------------------------------------------
                        ' check if selection is valid
                        '-----------------------------------------------------------------------------------------------------------------------------
                        Dim sDummi_Srl As String
                        Dim iA1 As Integer
                        Dim iA2 As Integer

                        sDummi_Srl = sAluProfil_Typ(iAnz_Serie, Int((iSerie - 1) * iAluProfil_MatAnz(iAnz_Serie)) + iMaterial, 1)
                        If Not Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Then
                            iPartsList_FillMode(lRowCounter) = 1
                            For iA1 = 1 To iAluProfil_TypAnz(iAnz_Serie)
                                For iA2 = 1 To iAluProfil_MatAnz(iAnz_Serie)
                                    sDummi_Srl = sAluProfil_Typ(iAnz_Serie, Int((iA1 - 1) * iAluProfil_MatAnz(iAnz_Serie)) + iA2, 1)
                                    If Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Or Replace(Trim(sSYSALIO_PartsList(lRowCounter, 10)), ".", ",") = Trim(sDummi_Srl) Then
                                        bIsInBetween = True
                                        bProjectChanged_profile = True
                                        sSYSALIO_PartsList(lRowCounter, 8) = iA1.ToString
                                        sSYSALIO_PartsList(lRowCounter, 9) = iA2.ToString
                                        sSYSALIO_PartsList(lRowCounter, 10) = Trim(sDummi_Srl)
                                        iPartsList_FillMode(lRowCounter) = 2
                                        Exit For
                                    End If
                                Next iA2
                                If bIsInBetween = True Then Exit For
                            Next iA1
                            bIsInBetween = False
                        End If

                    ' Uses the sBrassProfil tables and counts; otherwise the same check and
                    ' search.
                    Case 9 ' round Brass bar

                        '-----------------------------------------------------------------------------------------------------------------------------
                        ' check if selection is valid
                        '-----------------------------------------------------------------------------------------------------------------------------
                        Dim sDummi_Srl As String
                        Dim iA1 As Integer
                        Dim iA2 As Integer

                        sDummi_Srl = sBrassProfil_Typ(iAnz_Serie, Int((iSerie - 1) * iBrassProfil_MatAnz(iAnz_Serie)) + iMaterial, 1)
                        If Not Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Then
                            iPartsList_FillMode(lRowCounter) = 1
                            For iA1 = 1 To iBrassProfil_TypAnz(iAnz_Serie)
                                For iA2 = 1 To iBrassProfil_MatAnz(iAnz_Serie)
                                    sDummi_Srl = sBrassProfil_Typ(iAnz_Serie, Int((iA1 - 1) * iBrassProfil_MatAnz(iAnz_Serie)) + iA2, 1)
                                    If Trim(sSYSALIO_PartsList(lRowCounter, 10)) = Trim(sDummi_Srl) Or Replace(Trim(sSYSALIO_PartsList(lRowCounter, 10)), ".", ",") = Trim(sDummi_Srl) Then
                                        bIsInBetween = True
                                        bProjectChanged_profile = True
                                        sSYSALIO_PartsList(lRowCounter, 8) = iA1.ToString
                                        sSYSALIO_PartsList(lRowCounter, 9) = iA2.ToString
                                        sSYSALIO_PartsList(lRowCounter, 10) = Trim(sDummi_Srl)
                                        iPartsList_FillMode(lRowCounter) = 2
                                        Exit For
                                    End If
                                Next iA2
                                If bIsInBetween = True Then Exit For
                            Next iA1
                            bIsInBetween = False
                        End If

                End Select

                ' Runs for every record before the totals are taken, so the sums below read the
                ' record's fields after this call.
                Mass_Price_Actualizer(1, lRowCounter)

                ' Fields 20, 22, 26, 28 and 30 feed the totals. Commas become dots because Val
                ' reads only a dot as decimal point: '1,25' gives 1.25 this way, while Val('1,25')
                ' alone gives 1. Empty fields add 0.
                dPartsList_TotalMass_kg_HGW = dPartsList_TotalMass_kg_HGW + Val(Replace(Trim(sSYSALIO_PartsList(lRowCounter, 20)), ",", "."))
                dPartsList_TotalPrice = dPartsList_TotalPrice + Val(Replace(Trim(sSYSALIO_PartsList(lRowCounter, 22)), ",", "."))
                dPartsList_TotalMass_kg = dPartsList_TotalMass_kg + Val(Replace(Trim(sSYSALIO_PartsList(lRowCounter, 26)), ",", "."))
                dPartsList_TotalArea_m2 = dPartsList_TotalArea_m2 + Val(Replace(Trim(sSYSALIO_PartsList(lRowCounter, 28)), ",", "."))
                dPartsList_TotalVolume_m3 = dPartsList_TotalVolume_m3 + Val(Replace(Trim(sSYSALIO_PartsList(lRowCounter, 30)), ",", "."))

                '-----------------------------------------------------------------------------------------------------------------------------
                ' dimension padding
                '-----------------------------------------------------------------------------------------------------------------------------
                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 2))).ToString
                ' Padding example: quantity '12' has integer part '12' (2 characters), so 10 - 2 =
                ' 8 spaces go in front, and every integer part ends at character 10. A minus sign
                ' counts as a character.
                sCellText_PL(2) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 2)

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 11))).ToString
                ' The length is padded the same way; the display text then uses commas as decimal
                ' separator while the record keeps its own text.
                sCellText_PL(11) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 11)
                sCellText_PL(11) = Replace(sCellText_PL(11), ".", ",")
                If bPartsList_ColUnitVisible(11) = True Then sCellText_PL(11) = sCellText_PL(11) & " " & sUnit_Length

                '-----------------------------------------------------------------------------------------------------------------------------
                ' per m
                '-----------------------------------------------------------------------------------------------------------------------------
                sCellText_PL(14) = sSYSALIO_PartsList(lRowCounter, 14)
                ' An empty field becomes a single space so that Substring(0, 1) in the next line
                ' has a character to read.
                If sCellText_PL(14) = "" Then sCellText_PL(14) = " "
                ' Ensures one leading space, which C14 uses instead of padding.
                If Not sCellText_PL(14).Substring(0, 1) = " " Then sCellText_PL(14) = " " & sCellText_PL(14)
                ' With the unit shown in cells the text is rebuilt from the raw field plus unit,
                ' so in this case the leading space is not kept.
                If bPartsList_ColUnitVisible(14) = True Then
                    sCellText_PL(14) = sSYSALIO_PartsList(lRowCounter, 14) & " " & sUnit_Length
                End If

                '-----------------------------------------------------------------------------------------------------------------------------
                ' Alpha and Beta
                '-----------------------------------------------------------------------------------------------------------------------------
                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 17))).ToString
                ' Angles use the same padding; the degree sign is appended without a space.
                sCellText_PL(17) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 17)
                If bPartsList_ColUnitVisible(17) = True Then sCellText_PL(17) = sCellText_PL(17) & "°"

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 18))).ToString
                sCellText_PL(18) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 18)
                If bPartsList_ColUnitVisible(18) = True Then sCellText_PL(18) = sCellText_PL(18) & "°"

                ' Optionally appends the complementary angle in brackets: a stored 30 shows as '30
                ' [60°]', with Val reading the field after commas become dots.
                If bPartsList_Show_AlphaBetaAlt = True Then

                    ' dAlphaAlt and dBetaAlt are form-level fields, so after the loop they hold
                    ' the last record's values.
                    dAlphaAlt = 0
                    dAlphaAlt = 90 - Val(Replace(sSYSALIO_PartsList(lRowCounter, 17), ",", "."))
                    sCellText_PL(17) = sCellText_PL(17) & "  [" & dAlphaAlt.ToString
                    If bPartsList_ColUnitVisible(17) = True Then
                        sCellText_PL(17) = sCellText_PL(17) & "°]"
                    Else
                        sCellText_PL(17) = sCellText_PL(17) & "]"
                    End If

                    dBetaAlt = 0
                    dBetaAlt = 90 - Val(Replace(sSYSALIO_PartsList(lRowCounter, 18), ",", "."))
                    sCellText_PL(18) = sCellText_PL(18) & "  [" & dBetaAlt.ToString
                    If bPartsList_ColUnitVisible(18) = True Then
                        sCellText_PL(18) = sCellText_PL(18) & "°]"
                    Else
                        sCellText_PL(18) = sCellText_PL(18) & "]"
                    End If

                End If

                ' Field 15 equal to '000' replaces both angle texts with '-', overriding the
                ' padding and complementary angles built above.
                If sSYSALIO_PartsList(lRowCounter, 15) = "000" Then
                    sCellText_PL(17) = "-"
                    sCellText_PL(18) = "-"
                End If

                '-----------------------------------------------------------------------------------------------------------------------------
                ' Mass & Co.
                '-----------------------------------------------------------------------------------------------------------------------------
                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 19))).ToString
                ' Mass and price columns are padded to iPLA as well; masses get sUnit_Mass and
                ' prices the currency label when units are shown in cells.
                sCellText_PL(19) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 19)
                If bPartsList_ColUnitVisible(19) = True Then sCellText_PL(19) = sCellText_PL(19) & " " & sUnit_Mass

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 20))).ToString
                sCellText_PL(20) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 20)
                If bPartsList_ColUnitVisible(20) = True Then sCellText_PL(20) = sCellText_PL(20) & " " & sUnit_Mass

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 21))).ToString
                sCellText_PL(21) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 21)
                If bPartsList_ColUnitVisible(21) = True Then sCellText_PL(21) = sCellText_PL(21) & " " & sCurrencyField(iCurrencyPointer, 1)

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 22))).ToString
                sCellText_PL(22) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 22)
                If bPartsList_ColUnitVisible(22) = True Then sCellText_PL(22) = sCellText_PL(22) & " " & sCurrencyField(iCurrencyPointer, 1)

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 25))).ToString
                sCellText_PL(25) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 25)
                If bPartsList_ColUnitVisible(25) = True Then sCellText_PL(25) = sCellText_PL(25) & " " & sUnit_Mass

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 26))).ToString
                sCellText_PL(26) = sTmp_Lst.Substring(0, iPLA - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 26)
                If bPartsList_ColUnitVisible(26) = True Then sCellText_PL(26) = sCellText_PL(26) & " " & sUnit_Mass

                '-----------------------------------------------------------------------------------------------------------------------------
                'fill profile BezK column
                '-----------------------------------------------------------------------------------------------------------------------------
                Select Case Val(sSYSALIO_PartsList(lRowCounter, 5))
                    ' Field 24 is looked up with fields 6, 8 and 9 read again from the record, not
                    ' the locals taken before the check, so a corrected position is used; third
                    ' index 3 of that entry is stored. Example: fields 8 = 2 and 9 = 3 with 5
                    ' materials per type give 1 * 5 + 3 = 8.
                    Case 2 ' profile 
                        Dim iDummi_Srl As Integer
                        iDummi_Srl = (Int(Val(sSYSALIO_PartsList(lRowCounter, 8)) - 1) * Int(iSProfil_MatAnz(Val(sSYSALIO_PartsList(lRowCounter, 6)))) + Val(sSYSALIO_PartsList(lRowCounter, 9)))
                        sSYSALIO_PartsList(lRowCounter, 24) = sSProfil_Typ(Val(sSYSALIO_PartsList(lRowCounter, 6)), iDummi_Srl, 3)
                    Case 4 ' profile 
                        Dim iDummi_Srl As Integer
                        iDummi_Srl = (Int(Val(sSYSALIO_PartsList(lRowCounter, 8)) - 1) * Int(iCProfil_MatAnz(Val(sSYSALIO_PartsList(lRowCounter, 6)))) + Val(sSYSALIO_PartsList(lRowCounter, 9)))
                        sSYSALIO_PartsList(lRowCounter, 24) = sCProfil_Typ(Val(sSYSALIO_PartsList(lRowCounter, 6)), iDummi_Srl, 3)
                    Case 7 ' Alu punched
                        Dim iDummi_Srl As Integer
                        iDummi_Srl = (Int(Val(sSYSALIO_PartsList(lRowCounter, 8)) - 1) * Int(iVAProfil_MatAnz(Val(sSYSALIO_PartsList(lRowCounter, 6)))) + Val(sSYSALIO_PartsList(lRowCounter, 9)))
                        sSYSALIO_PartsList(lRowCounter, 24) = sVAProfil_Typ(Val(sSYSALIO_PartsList(lRowCounter, 6)), iDummi_Srl, 3)
                    Case 8 ' Alu rb
                        Dim iDummi_Srl As Integer
                        iDummi_Srl = (Int(Val(sSYSALIO_PartsList(lRowCounter, 8)) - 1) * Int(iAluProfil_MatAnz(Val(sSYSALIO_PartsList(lRowCounter, 6)))) + Val(sSYSALIO_PartsList(lRowCounter, 9)))
                        sSYSALIO_PartsList(lRowCounter, 24) = sAluProfil_Typ(Val(sSYSALIO_PartsList(lRowCounter, 6)), iDummi_Srl, 3)
                    Case 9 ' brass rb
                        Dim iDummi_Srl As Integer
                        iDummi_Srl = (Int(Val(sSYSALIO_PartsList(lRowCounter, 8)) - 1) * Int(iBrassProfil_MatAnz(Val(sSYSALIO_PartsList(lRowCounter, 6)))) + Val(sSYSALIO_PartsList(lRowCounter, 9)))
                        sSYSALIO_PartsList(lRowCounter, 24) = sBrassProfil_Typ(Val(sSYSALIO_PartsList(lRowCounter, 6)), iDummi_Srl, 3)
                    Case Else
                        ' All other material kinds take the single value sStBar_Profil_Typ(3).
                        sSYSALIO_PartsList(lRowCounter, 24) = sStBar_Profil_Typ(3)
                End Select

                '-----------------------------------------------------------------------------------------------------------------------------
                ' area and volume
                '-----------------------------------------------------------------------------------------------------------------------------
                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 27))).ToString
                ' Area and volume use the unit-dependent widths iPLB_AT and iPLB_VT instead of
                ' iPLA.
                sCellText_PL(27) = sTmp_Lst.Substring(0, iPLB_AT - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 27)
                If bPartsList_ColUnitVisible(27) = True Then sCellText_PL(27) = sCellText_PL(27) & " " & sUnit_Area(iUnit_Area_Pointer_PartsList, 1)

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 28))).ToString
                sCellText_PL(28) = sTmp_Lst.Substring(0, iPLB_AT - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 28)
                If bPartsList_ColUnitVisible(28) = True Then sCellText_PL(28) = sCellText_PL(28) & " " & sUnit_Area(iUnit_Area_Pointer_PartsList, 1)

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 29))).ToString
                sCellText_PL(29) = sTmp_Lst.Substring(0, iPLB_VT - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 29)
                If bPartsList_ColUnitVisible(29) = True Then sCellText_PL(29) = sCellText_PL(29) & " " & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1)

                sTmp_PosAnz = Int(Val(sSYSALIO_PartsList(lRowCounter, 30))).ToString
                sCellText_PL(30) = sTmp_Lst.Substring(0, iPLB_VT - sTmp_PosAnz.Length) & sSYSALIO_PartsList(lRowCounter, 30)
                If bPartsList_ColUnitVisible(30) = True Then sCellText_PL(30) = sCellText_PL(30) & " " & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1)

                '-----------------------------------------------------------------------------------------------------------------------------
                ' short designation and row adding
                '-----------------------------------------------------------------------------------------------------------------------------
                sBezK_Tmp = ""
                Select Case Val(sSYSALIO_PartsList(lRowCounter, 5))
                    Case 2  ' Stahl
                        ' The short designation replaces, inside the full designation, entry 1 of
                        ' the group's sSProfil_BezK list with the entry chosen by
                        ' iSProfil_BezK_No; when that number is 1 the text is unchanged. Only the
                        ' grid gets this text, and field 10 keeps the full one.
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(lRowCounter, 10), sSProfil_BezK(iAnz_Serie, 1), sSProfil_BezK(iAnz_Serie, iSProfil_BezK_No(iAnz_Serie)))
                        ' Rows.Add fills columns by position, so the order of these 29 values must
                        ' follow the column order built above; the five Rows.Add calls differ only
                        ' in the text passed for C10.
                        .Rows.Add(sSYSALIO_PartsList(lRowCounter, 0), sSYSALIO_PartsList(lRowCounter, 1), sCellText_PL(2), sSYSALIO_PartsList(lRowCounter, 3), sSYSALIO_PartsList(lRowCounter, 4), sSYSALIO_PartsList(lRowCounter, 24), sSYSALIO_PartsList(lRowCounter, 5), sSYSALIO_PartsList(lRowCounter, 7), sSYSALIO_PartsList(lRowCounter, 8), sSYSALIO_PartsList(lRowCounter, 9), sBezK_Tmp, sCellText_PL(11), sSYSALIO_PartsList(lRowCounter, 12), sSYSALIO_PartsList(lRowCounter, 13), sCellText_PL(14), sSYSALIO_PartsList(lRowCounter, 15), sCellText_PL(17), sCellText_PL(18), sCellText_PL(25), sCellText_PL(26), sCellText_PL(19), sCellText_PL(20), sCellText_PL(21), sCellText_PL(22), sCellText_PL(27), sCellText_PL(28), sCellText_PL(29), sCellText_PL(30), sSYSALIO_PartsList(lRowCounter, 23))
                    Case 4  ' Alu
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(lRowCounter, 10), sCProfil_BezK(iAnz_Serie, 1), sCProfil_BezK(iAnz_Serie, iCProfil_BezK_No(iAnz_Serie)))
                        .Rows.Add(sSYSALIO_PartsList(lRowCounter, 0), sSYSALIO_PartsList(lRowCounter, 1), sCellText_PL(2), sSYSALIO_PartsList(lRowCounter, 3), sSYSALIO_PartsList(lRowCounter, 4), sSYSALIO_PartsList(lRowCounter, 24), sSYSALIO_PartsList(lRowCounter, 5), sSYSALIO_PartsList(lRowCounter, 7), sSYSALIO_PartsList(lRowCounter, 8), sSYSALIO_PartsList(lRowCounter, 9), sBezK_Tmp, sCellText_PL(11), sSYSALIO_PartsList(lRowCounter, 12), sSYSALIO_PartsList(lRowCounter, 13), sCellText_PL(14), sSYSALIO_PartsList(lRowCounter, 15), sCellText_PL(17), sCellText_PL(18), sCellText_PL(25), sCellText_PL(26), sCellText_PL(19), sCellText_PL(20), sCellText_PL(21), sCellText_PL(22), sCellText_PL(27), sCellText_PL(28), sCellText_PL(29), sCellText_PL(30), sSYSALIO_PartsList(lRowCounter, 23))
                    Case 7  ' Alu punched
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(lRowCounter, 10), sVAProfil_BezK(iAnz_Serie, 1), sVAProfil_BezK(iAnz_Serie, iVAProfil_BezK_No(iAnz_Serie)))
                        .Rows.Add(sSYSALIO_PartsList(lRowCounter, 0), sSYSALIO_PartsList(lRowCounter, 1), sCellText_PL(2), sSYSALIO_PartsList(lRowCounter, 3), sSYSALIO_PartsList(lRowCounter, 4), sSYSALIO_PartsList(lRowCounter, 24), sSYSALIO_PartsList(lRowCounter, 5), sSYSALIO_PartsList(lRowCounter, 7), sSYSALIO_PartsList(lRowCounter, 8), sSYSALIO_PartsList(lRowCounter, 9), sBezK_Tmp, sCellText_PL(11), sSYSALIO_PartsList(lRowCounter, 12), sSYSALIO_PartsList(lRowCounter, 13), sCellText_PL(14), sSYSALIO_PartsList(lRowCounter, 15), sCellText_PL(17), sCellText_PL(18), sCellText_PL(25), sCellText_PL(26), sCellText_PL(19), sCellText_PL(20), sCellText_PL(21), sCellText_PL(22), sCellText_PL(27), sCellText_PL(28), sCellText_PL(29), sCellText_PL(30), sSYSALIO_PartsList(lRowCounter, 23))
                    Case 8 ' Alu rb
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(lRowCounter, 10), sAluProfil_BezK(iAnz_Serie, 1), sAluProfil_BezK(iAnz_Serie, iAluProfil_BezK_No(iAnz_Serie)))
                        .Rows.Add(sSYSALIO_PartsList(lRowCounter, 0), sSYSALIO_PartsList(lRowCounter, 1), sCellText_PL(2), sSYSALIO_PartsList(lRowCounter, 3), sSYSALIO_PartsList(lRowCounter, 4), sSYSALIO_PartsList(lRowCounter, 24), sSYSALIO_PartsList(lRowCounter, 5), sSYSALIO_PartsList(lRowCounter, 7), sSYSALIO_PartsList(lRowCounter, 8), sSYSALIO_PartsList(lRowCounter, 9), sBezK_Tmp, sCellText_PL(11), sSYSALIO_PartsList(lRowCounter, 12), sSYSALIO_PartsList(lRowCounter, 13), sCellText_PL(14), sSYSALIO_PartsList(lRowCounter, 15), sCellText_PL(17), sCellText_PL(18), sCellText_PL(25), sCellText_PL(26), sCellText_PL(19), sCellText_PL(20), sCellText_PL(21), sCellText_PL(22), sCellText_PL(27), sCellText_PL(28), sCellText_PL(29), sCellText_PL(30), sSYSALIO_PartsList(lRowCounter, 23))
                    Case 9 ' brass rb
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(lRowCounter, 10), sBrassProfil_BezK(iAnz_Serie, 1), sBrassProfil_BezK(iAnz_Serie, iBrassProfil_BezK_No(iAnz_Serie)))
                        .Rows.Add(sSYSALIO_PartsList(lRowCounter, 0), sSYSALIO_PartsList(lRowCounter, 1), sCellText_PL(2), sSYSALIO_PartsList(lRowCounter, 3), sSYSALIO_PartsList(lRowCounter, 4), sSYSALIO_PartsList(lRowCounter, 24), sSYSALIO_PartsList(lRowCounter, 5), sSYSALIO_PartsList(lRowCounter, 7), sSYSALIO_PartsList(lRowCounter, 8), sSYSALIO_PartsList(lRowCounter, 9), sBezK_Tmp, sCellText_PL(11), sSYSALIO_PartsList(lRowCounter, 12), sSYSALIO_PartsList(lRowCounter, 13), sCellText_PL(14), sSYSALIO_PartsList(lRowCounter, 15), sCellText_PL(17), sCellText_PL(18), sCellText_PL(25), sCellText_PL(26), sCellText_PL(19), sCellText_PL(20), sCellText_PL(21), sCellText_PL(22), sCellText_PL(27), sCellText_PL(28), sCellText_PL(29), sCellText_PL(30), sSYSALIO_PartsList(lRowCounter, 23))
                    Case Else
                        ' Kinds without a catalogue case show field 10 unchanged in C10.
                        .Rows.Add(sSYSALIO_PartsList(lRowCounter, 0), sSYSALIO_PartsList(lRowCounter, 1), sCellText_PL(2), sSYSALIO_PartsList(lRowCounter, 3), sSYSALIO_PartsList(lRowCounter, 4), sSYSALIO_PartsList(lRowCounter, 24), sSYSALIO_PartsList(lRowCounter, 5), sSYSALIO_PartsList(lRowCounter, 7), sSYSALIO_PartsList(lRowCounter, 8), sSYSALIO_PartsList(lRowCounter, 9), sSYSALIO_PartsList(lRowCounter, 10), sCellText_PL(11), sSYSALIO_PartsList(lRowCounter, 12), sSYSALIO_PartsList(lRowCounter, 13), sCellText_PL(14), sSYSALIO_PartsList(lRowCounter, 15), sCellText_PL(17), sCellText_PL(18), sCellText_PL(25), sCellText_PL(26), sCellText_PL(19), sCellText_PL(20), sCellText_PL(21), sCellText_PL(22), sCellText_PL(27), sCellText_PL(28), sCellText_PL(29), sCellText_PL(30), sSYSALIO_PartsList(lRowCounter, 23))
                End Select

                '-----------------------------------------------------------------------------------------------------------------------------
                ' identify and colorate material state
                '-----------------------------------------------------------------------------------------------------------------------------
                Select Case iPartsList_FillMode(lRowCounter)
                    ' Grid row lRowCounter - 1 is this record's row only because rows are added in
                    ' record order and the sort comes after the loop. With C10 hidden no cell is
                    ' coloured, but the warning flag is still set.
                    Case 1 'unknown
                        bProfileSelectMessage = True
                        If .Columns("C10").Visible = True Then
                            .Item("C10", lRowCounter - 1).Selected = True
                            .Item("C10", lRowCounter - 1).Style = cellStyle_unknown
                        End If
                    ' Corrected records get the green style on C10.
                    Case 2
                        If .Columns("C10").Visible = True Then
                            .Item("C10", lRowCounter - 1).Selected = True
                            .Item("C10", lRowCounter - 1).Style = cellStyle
                        End If
                End Select

            Next lRowCounter

            ' Each insert index counts the columns inserted before it: PDF lands before C24, C7
            ' before C5 and C16 before C15. Column 0 stays C0, which the record lookup below
            ' relies on.
            .Columns.Insert(5, imageColumnPDF)
            .Columns.Insert(7, imageColumnS)
            .Columns.Insert(17, imageColumnRPE)

            ' The PDF column is shown only when both switches are on; C7 and C16 follow their own
            ' visibility settings.
            If bDS_ShowPDF_Button = False Or bPartsList_ShowPDF_Button = False Then .Columns("PDF").Visible = False
            If bPartsList_ColVisible(7) = False Then .Columns("C7").Visible = False
            If bPartsList_ColVisible(16) = False Then .Columns("C16").Visible = False

            '-----------------------------------------------------------------------------------------------------------------------------
            ' identify multiple pos for each profiles
            '-----------------------------------------------------------------------------------------------------------------------------
            Dim imp As Integer
            ' Duplicates are only looked for when there are more than two records, so lists of one
            ' or two are never marked. ReDim clears the marks left by the previous call.
            If iPartsList_Count > 2 Then

                ReDim iPartsList_MultiPos(iPartsList_Count)

                iPartsList_MultiPos(1) = 0

                ' Every pair is compared on field 1 and both records of a matching pair are
                ' marked. The outer loop may start at 2 because the inner loop still reaches
                ' record 1: records 1 and 4 with the same text are both marked when record 4 meets
                ' record 1.
                For lRowCounter = 2 To iPartsList_Count
                    For lColCounter = 1 To iPartsList_Count

                        If sSYSALIO_PartsList(lRowCounter, 1) = sSYSALIO_PartsList(lColCounter, 1) And lRowCounter <> lColCounter Then
                            iPartsList_MultiPos(lRowCounter) = 1
                            iPartsList_MultiPos(lColCounter) = 1
                        End If
                    Next lColCounter
                Next lRowCounter

                ' Grid rows still follow record order here, so record imp sits at row imp - 1.
                ' Each cell is selected while its style is set and then unselected.
                For imp = 1 To iPartsList_Count
                    If iPartsList_MultiPos(imp) = 1 Then
                        If .Columns("C1").Visible = True Then
                            DataGridView_PartList.Item("C1", imp - 1).Selected = True
                            DataGridView_PartList.Item("C1", imp - 1).Style = cellStyle_Multi
                            DataGridView_PartList.Item("C1", imp - 1).Selected = False
                        End If
                    End If
                Next imp

            End If

            ' Sorting compares the C1 cell values; the styles set above belong to the cells and
            ' move with their rows, and C0 keeps each row's record number.
            .Sort(.Columns("C1"), System.ComponentModel.ListSortDirection.Ascending)

        End With


        ' trigger
        bFillMode = False

        ' When no record is current yet, the first row after sorting becomes current and its C0
        ' value becomes iDB_Index; with a single row the index is set to 1 directly.
        If DataGridView_PartList.Rows.Count > 0 And iDB_Index < 1 Then

            DataGridView_PartList.Rows(0).Selected = True
            iCR_Current = 0
            ' Column 0 is C0, the record number, because no image column was inserted in front of
            ' it.
            iDB_Index = DataGridView_PartList.Item(0, iCR_Current).Value
            If DataGridView_PartList.Rows.Count = 1 Then iDB_Index = 1
            bPartsListPosEditor = True

        End If

        ' TB_Manager_RecPos is called whenever the grid has rows, also when a record was already
        ' current before this call.
        If DataGridView_PartList.Rows.Count > 0 Then
            bPartsListPosEditor = True

            TB_Manager_RecPos()

        End If

        '-----------------------------------------------------------------------------------------------------------------------------
        ' create the dimension sums
        '-----------------------------------------------------------------------------------------------------------------------------
        iPartsList_GesAnzahl = 1
        Dim iPartsList_QntyAll As Integer = 0
        For lColCounter = 1 To iPartsList_Count
            ' Quantities come from field 2 through Val, so a non-numeric field adds 0.
            iPartsList_QntyAll = iPartsList_QntyAll + Val(sSYSALIO_PartsList(lColCounter, 2))
        Next lColCounter
        iPartsList_CutsTotal = iPartsList_GesAnzahl * iPartsList_QntyAll

        ' The status bar shows the record count after the cap and the cut total.
        Label_SB_PL_PosAnz.Text = sLX_Main_StatusBar(1) & iPartsList_Count.ToString
        Label_SB_TotalCuts.Text = sLX_Main_StatusBar(2) & iPartsList_CutsTotal.ToString
        ' The form's width decides how many totals fit: below 1300 the two masses and the price;
        ' 1300 to 1500 also the area; above 1500 also the volume. The masses are labelled with a
        ' literal 'kg', not sUnit_Mass.
        Select Case Width
            Case 1300 To 1500
                Label_SB_Mass_Price.Text = sLX_Main_StatusBar(9) & dPartsList_TotalMass_kg.ToString("f3") & " kg " & sLX_Main_StatusBar(11) & dPartsList_TotalMass_kg_HGW.ToString("f3") & " kg         " & sLX_Main_StatusBar(10) & dPartsList_TotalPrice.ToString("f2") & " " & sCurrencyField(iCurrencyPointer, 1) & "         " & sLX_Main_StatusBar(12) & dPartsList_TotalArea_m2.ToString("f3") & " " & sUnit_Area(iUnit_Area_Pointer_PartsList, 1)
            Case Is > 1500
                Label_SB_Mass_Price.Text = sLX_Main_StatusBar(9) & dPartsList_TotalMass_kg.ToString("f3") & " kg " & sLX_Main_StatusBar(11) & dPartsList_TotalMass_kg_HGW.ToString("f3") & " kg         " & sLX_Main_StatusBar(10) & dPartsList_TotalPrice.ToString("f2") & " " & sCurrencyField(iCurrencyPointer, 1) & "         " & sLX_Main_StatusBar(12) & dPartsList_TotalArea_m2.ToString("f3") & " " & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "         " & sLX_Main_StatusBar(13) & dPartsList_TotalVolume_m3.ToString("f3") & " " & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1)
            Case Else
                Label_SB_Mass_Price.Text = sLX_Main_StatusBar(9) & dPartsList_TotalMass_kg.ToString("f3") & " kg " & sLX_Main_StatusBar(11) & dPartsList_TotalMass_kg_HGW.ToString("f3") & " kg         " & sLX_Main_StatusBar(10) & dPartsList_TotalPrice.ToString("f2") & " " & sCurrencyField(iCurrencyPointer, 1)
        End Select


        '-----------------------------------------------------------------------------------------------------------------------------
        ' Profil changed / selected messeges
        '-----------------------------------------------------------------------------------------------------------------------------
        If bProjectChanged_profile = True And bProfileSelectMessage = False Then
            ' The sLX_MSG rows hold the title in column 1 and the message lines in the following
            ' columns.
            MsgBox(sLX_MSG(118, 2) & vbCr & sLX_MSG(118, 3) & vbCr & sLX_MSG(118, 4), vbInformation, sLX_MSG(118, 1))
            ' The project counts as changed because fields 8 to 10 of some records were rewritten
            ' in the loop.
            bProjectChanged_Save = True
            TB_Manager()
        ElseIf bProjectChanged_profile = False And bProfileSelectMessage = True Then
            MsgBox(sLX_MSG(119, 2) & vbCr & sLX_MSG(119, 3) & vbCr & sLX_MSG(119, 4) & vbCr & sLX_MSG(119, 5), vbExclamation, sLX_MSG(119, 1))
        ElseIf bProjectChanged_profile = True And bProfileSelectMessage = True Then
            MsgBox(sLX_MSG(119, 2) & vbCr & sLX_MSG(119, 3) & vbCr & sLX_MSG(119, 4) & vbCr & sLX_MSG(119, 5) & vbCr & vbCr & sLX_MSG(118, 2) & vbCr & sLX_MSG(118, 3) & vbCr & sLX_MSG(118, 4), vbExclamation, sLX_MSG(119, 1))
            bProjectChanged_Save = True
            TB_Manager()
        End If

        ' Calculation is only possible with at least one row; Exit Sub skips the line that
        ' disables the button.
        If DataGridView_PartList.RowCount > 0 Then
            Button_Calc.Enabled = True
            Exit Sub
        End If
        Button_Calc.Enabled = False

    End Sub

#End Region

End Class
