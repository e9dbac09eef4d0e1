' Code on this part of the import form matches an imported material and dimension against profile
' catalogue tables and writes the matching indices and type name into a parts-list row. It also
' writes and reads the import configuration file as a tab-separated grid, with sImp_Config_Field
' shared between the two. Save gathers checkbox states, the miter-limit text and the decimal
' counter into that grid before writing it. Load only refills the grid from the file and sets no
' controls itself. The remaining handlers keep the miter-limit text box, the decimal counter
' buttons and the dependent controls consistent.
Partial Public Class Form_SYSALIO_AS_Import
    Inherits System.Windows.Forms.Form

#Region "AS Import"

    'Import
    '##############################################################################
    Private Sub HZ_Converter_AS(ByVal iHZ_PL_ID As Integer, ByVal iHZC_HAuswahl As Integer, ByVal iHZC_Auswahl As Integer, ByVal sHZC_Mat As String, ByVal sHZC_Abm As String)

        ' Two lookups run in order, first the material, then the dimension. The material lookup
        ' picks an index into the catalogue, falling back to 1 and logging a not-found entry. The
        ' dimension lookup then finds a geometry index. Only when both succeed are columns 6 to 10
        ' of parts-list row iHZ_PL_ID written and bDimensionFound set. iStlGeoIndex starts at 0 as
        ' VB's default, so "no match" is 0.
        Dim iStlIndex As Integer = 0
        Dim iStlGeoIndex As Integer
        Dim i As Integer

        ' Catalogue text is compared in its normalised form, such as "100x5.5", so an imported
        ' "100X5.5" must be lowered to match.
        sHZC_Abm = Replace(sHZC_Abm, "X", "x")
        'Material
        Dim sHZC_Material As String = sASteel_Material(iHZ_PL_ID)

        ' Only selections 2 and 7 are handled; any other value leaves the parts list,
        ' bDimensionFound and the not-found list untouched.
        Select Case iHZC_HAuswahl

            Case 2 'Muss vor den variablen abmessungen stehen !
                '----------------------------
                For i = 1 To iSProfil_MatAnz(iHZC_Auswahl)
                    If sSProfil_Mat(iHZC_Auswahl, i, 2).Contains(sHZC_Mat) = True Then
                        iStlIndex = i
                    End If
                Next
                ' An unknown material still converts, using catalogue material 1. The import key
                ' sASteel_Tmp_HZ is added to the not-found list only if it is not already there.
                If iStlIndex = 0 Then
                    bMatNotFound = True
                    iStlIndex = 1
                    If iMatNotFound_Anz = 0 Then
                        iMatNotFound_Anz = 1
                        sASteel_HZ_List_MatNotFound(iMatNotFound_Anz) = sASteel_Tmp_HZ
                    Else
                        Dim bMatFound As Boolean = False
                        For i = 1 To iMatNotFound_Anz
                            If sASteel_HZ_List_MatNotFound(i) = sASteel_Tmp_HZ Then bMatFound = True
                        Next
                        If bMatFound = False Then
                            iMatNotFound_Anz = iMatNotFound_Anz + 1
                            sASteel_HZ_List_MatNotFound(iMatNotFound_Anz) = sASteel_Tmp_HZ
                        End If
                    End If
                    ' Records, at the current last not-found slot, the catalogue material name
                    ' that was substituted.
                    sASteel_HZ_List_MatNew(iMatNotFound_Anz) = sSProfil_Mat(iHZC_Auswahl, iStlIndex, 2)
                End If

                If iStlIndex > 0 Then
                    'Abmessungen

                    Dim iLen_BezK As Integer = sSProfil_BezK(iHZC_Auswahl, 1).Length
                    ' The dimension loop stops at the first match, unlike the material loop.
                    For i = 1 To iSProfil_TypAnz(iHZC_Auswahl)
                        ' The catalogue text loses its German short-designation prefix (column 1, which the
                        ' names carry), its spaces and its decimal commas, so "100 x 5,5" becomes "100x5.5".
                        ' The first match wins. The imported dimension is only trimmed, so spaces inside it
                        ' prevent a match.
                        If Replace(Replace(sSProfil_GeoData(iHZC_Auswahl, i, 0).Substring(iLen_BezK), " ", ""), ",", ".").Contains(Trim(sHZC_Abm)) = True Then
                            iStlGeoIndex = i
                            Exit For
                        End If
                    Next
                    'HBM dim
                    '----------------------------
                    If iStlGeoIndex > 0 Then
                        ' Column 7 repeats the selection here, while case 7 stores 40 plus the
                        ' selection.
                        sSYSALIO_PartsList2(iHZ_PL_ID, 6) = iHZC_Auswahl.ToString
                        sSYSALIO_PartsList2(iHZ_PL_ID, 7) = iHZC_Auswahl.ToString
                        sSYSALIO_PartsList2(iHZ_PL_ID, 8) = iStlGeoIndex.ToString
                        sSYSALIO_PartsList2(iHZ_PL_ID, 9) = iStlIndex.ToString
                        ' Type rows are grouped by dimension, with one row per material in each
                        ' group. With 3 materials, geometry 2 and material 1, the row is 3*(2-1)+1
                        ' = 4.
                        sSYSALIO_PartsList2(iHZ_PL_ID, 10) = sSProfil_Typ(iHZC_Auswahl, iSProfil_MatAnz(iHZC_Auswahl) * (iStlGeoIndex - 1) + iStlIndex, 1)
                        bDimensionFound = True
                    Else
                        bDimensionFound = False
                    End If

                End If

            ' Same two-step lookup as case 2, but against the VA tables, with the material name
            ' read from column 3 instead of column 2.
            Case 7 'T List
                'Material
                '----------------------------
                For i = 1 To iVAProfil_MatAnz(iHZC_Auswahl)
                    If sVAProfil_Mat(iHZC_Auswahl, i, 3).Contains(sHZC_Mat) = True Then
                        iStlIndex = i
                    End If
                Next
                If iStlIndex = 0 Then
                    bMatNotFound = True
                    iStlIndex = 1
                    If iMatNotFound_Anz = 0 Then
                        iMatNotFound_Anz = 1
                        sASteel_HZ_List_MatNotFound(iMatNotFound_Anz) = sASteel_Tmp_HZ
                    Else
                        Dim bMatFound As Boolean = False
                        For i = 1 To iMatNotFound_Anz
                            If sASteel_HZ_List_MatNotFound(i) = sASteel_Tmp_HZ Then bMatFound = True
                        Next
                        If bMatFound = False Then
                            iMatNotFound_Anz = iMatNotFound_Anz + 1
                            sASteel_HZ_List_MatNotFound(iMatNotFound_Anz) = sASteel_Tmp_HZ
                        End If
                    End If
                    sASteel_HZ_List_MatNew(iMatNotFound_Anz) = sVAProfil_Mat(iHZC_Auswahl, iStlIndex, 3)
                End If


                If iStlIndex > 0 Then
                    'Abmessungen

                    Dim iLen_BezK As Integer = sVAProfil_BezK(iHZC_Auswahl, 1).Length
                    For i = 1 To iVAProfil_TypAnz(iHZC_Auswahl)
                        If Replace(Replace(sVAProfil_GeoData(iHZC_Auswahl, i, 0).Substring(iLen_BezK), " ", ""), ",", ".").Contains(Trim(sHZC_Abm)) = True Then
                            iStlGeoIndex = i
                            Exit For
                        End If
                    Next

                    'HBM dim
                    '----------------------------
                    If iStlGeoIndex > 0 Then
                        sSYSALIO_PartsList2(iHZ_PL_ID, 6) = iHZC_Auswahl.ToString
                        ' Offsets the selection by 40, so selection 3 is stored as "43", unlike
                        ' case 2, which stores the bare selection.
                        sSYSALIO_PartsList2(iHZ_PL_ID, 7) = (40 + iHZC_Auswahl).ToString
                        sSYSALIO_PartsList2(iHZ_PL_ID, 8) = iStlGeoIndex.ToString
                        sSYSALIO_PartsList2(iHZ_PL_ID, 9) = iStlIndex.ToString
                        sSYSALIO_PartsList2(iHZ_PL_ID, 10) = sVAProfil_Typ(iHZC_Auswahl, iVAProfil_MatAnz(iHZC_Auswahl) * (iStlGeoIndex - 1) + iStlIndex, 1)
                        bDimensionFound = True
                    Else
                        bDimensionFound = False
                    End If

                End If

        End Select

    End Sub

    Private Sub Button_SFP_Assignments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_SFP_Assignments.Click
        ' Focus is moved off the clicked button before the modal dialog opens.
        Button_Focus.Focus()

        Form_SYSALIO_Import_Assignments.ShowDialog()
        ' The dialog can change iImp_Config_Anz, so the label is refreshed after it closes. The
        ' button is disabled once no configurations remain.
        Label_Imp_Config_Anz.Text = iImp_Config_Anz.ToString
        If iImp_Config_Anz = 0 Then Button_SFP_Assignments.Enabled = False
    End Sub

    ''' <summary>
    ''' Needs at least the 20 header rows that Save writes and a first field starting with the
    ''' SYSALIO042 or SYSALIO041 tag.
    ''' </summary>
    Private Sub SYSALIO_ASImportConfig_Load(ByVal sSYSALIO_FName As String)
        ' DB_Load fills sDB_Field and iDB_Field_ZeilenCount from the tab-separated file that these
        ' checks and the copy loop read.
        DB_Load(sSYSALIO_FName, vbTab)
        Dim Wrong_Format As Boolean = False
        If iDB_Field_ZeilenCount < 20 Then
            Wrong_Format = True
        Else
            ' Both tags are accepted by their first 17 characters, although Save always writes the
            ' 042 tag.
            If Strings.Left(sDB_Field(0, 0), 17) = "SYSALIO042-Import" OrElse Strings.Left(sDB_Field(0, 0), 17) = "SYSALIO041-Import" Then
                For i As Integer = 0 To iDB_Field_ZeilenCount - 1
                    For k As Integer = 0 To 9
                        ' Leading carriage-return and line-feed characters are stripped from each
                        ' field; only columns 0 to 9 are copied.
                        sImp_Config_Field(i, k) = sDB_Field(i, k).TrimStart(vbCr, vbLf)
                    Next
                Next
            Else
                Wrong_Format = True
            End If

        End If
        ' On a bad file, sImp_Config_Field keeps whatever it held before.
        If Wrong_Format = True Then
            MsgBox(sLX_MSG(135, 2), MsgBoxStyle.Exclamation, sLX_MSG(135, 1))
            Exit Sub
        End If

    End Sub

    Public Sub SYSALIO_ASImportConfig_Save(ByVal sSYSALIO_FName As String)
        ' Discards the previous buffer and allocates a fresh 10000 by 10 grid, so no rows from an
        ' earlier load or save remain.
        sDB_Field = Nothing
        ReDim sDB_Field(9999, 9)

        sImp_Config_Field(0, 0) = "SYSALIO042-ImportConfigurationFile"
        ' Storing the conversion count in the header row lets a reader know how many conv_ rows
        ' follow.
        sImp_Config_Field(0, 2) = iImp_Config_Anz.ToString

        ' Checkbox states are kept as 1 or 0, converted to text in the string grid.
        If CheckBox_Config_AutoExtend.Checked = True Then sImp_Config_Field(3, 3) = 1 Else sImp_Config_Field(3, 3) = 0
        If CheckBox_AutoExtend_Confirmation.Checked = True Then sImp_Config_Field(3, 5) = 1 Else sImp_Config_Field(3, 5) = 0
        If CheckBox_Import_ShowSaveDialog.Checked = True Then sImp_Config_Field(1, 1) = 1 Else sImp_Config_Field(1, 1) = 0

        sImp_Config_Field(12, 0) = "use_mla:"
        If CheckBox_MiterLimitAngle.Checked = True Then sImp_Config_Field(12, 1) = 1 Else sImp_Config_Field(12, 1) = 0
        sImp_Config_Field(12, 2) = "ml_angle:"
        ' Commas become dots before Val, which reads a dot as the decimal separator and stops at
        ' the first character it cannot parse.
        sImp_Config_Field(12, 3) = Val(Replace(TextBox_MiterLimitAngle.Text, ",", "."))
        sImp_Config_Field(12, 4) = "use_dec:"
        If CheckBox_UseDec_Miter.Checked = True Then sImp_Config_Field(12, 5) = 1 Else sImp_Config_Field(12, 5) = 0
        sImp_Config_Field(12, 6) = "dec_mit:"
        sImp_Config_Field(12, 7) = iAS_Dec_Gehrungswinkel.ToString


        ' Rows 0 to 19 form the fixed header. Every row ends with "x" in column 9 as a terminator,
        ' and this header meets Load's minimum of 20 rows.
        For j As Integer = 0 To 19
            For k As Integer = 0 To 8
                sDB_Field(j, k) = sImp_Config_Field(j, k)
            Next
            sDB_Field(j, 9) = "x"
        Next

        ' Conversion l goes to row 19 + l with a "conv_l:" label in column 0, replacing any
        ' column-0 text in the grid. Three conversions use rows 20 to 22.
        For l As Integer = 1 To iImp_Config_Anz
            sDB_Field(19 + l, 0) = "conv_" + l.ToString + ":"
            For k As Integer = 1 To 8
                sDB_Field(19 + l, k) = sImp_Config_Field(19 + l, k)
            Next
            sDB_Field(19 + l, 9) = "x"
        Next

        ' Passes the last used row, 19 + count, and the last column, 9. With 3 conversions, rows 0
        ' to 22 are written.
        DB_Save(sSYSALIO_FName, vbTab, (iImp_Config_Anz + 19), 9)

    End Sub

    Private Sub CheckBox_Config_AutoExtend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Config_AutoExtend.CheckedChanged
        ' The confirmation option only applies while auto-extend is on.
        CheckBox_AutoExtend_Confirmation.Enabled = CheckBox_Config_AutoExtend.Checked
    End Sub

#End Region

#Region "Dec"
    Private Sub TextBox_MiterLimitAngle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_MiterLimitAngle.KeyPress
        With TextBox_MiterLimitAngle
            Dim sString As String
            ' Keys are filtered by character code; only digits, comma, dot and backspace can reach
            ' the text.
            Select Case Asc(e.KeyChar)
                ' Comma and dot both insert a dot at the caret, at most once. Empty text gets
                ' "0.".
                Case 44, 46 ', --> one point allowed
                    sString = .Text
                    If sString.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else
                        If sString.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                ' A second zero is refused only when the whole text is exactly "0", so "00" cannot
                ' be typed.
                Case 48 'Kein '0' am Anfang
                    sString = .Text
                    If sString.IndexOf("0") = 0 And sString.Length = 1 Then
                        e.Handled = True
                    End If
                ' Digits 1 to 9 and backspace pass through unchanged.
                Case 49 To 57
                Case 8 ' backspace
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub TextBox_MiterLimitAngle_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MiterLimitAngle.Leave
        With TextBox_MiterLimitAngle
            ' Empty text, or text whose value is zero, such as "0.0", collapses to "0".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            ' Round-tripping through Decimal strips trailing zeros from the parsed value, so
            ' "0.50" ends as "0.5". Decimal.ToString uses the current culture's separator, hence
            ' the second comma-to-dot replace.
            Dim dM_fl As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(dM_fl.ToString, ",", ".")
        End With
    End Sub


    Private Sub Dec_Manager()

        ' Button states keep the counter within 0 to 3. At 0, minus is disabled; at 3 or above,
        ' plus is disabled. Values 1 and 2 allow both.
        Select Case iAS_Dec_Gehrungswinkel
            Case 0
                Button_Dec_Minus.Enabled = False
                Button_Dec_Plus.Enabled = True
            Case 1 To 2
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = True

            Case Else
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = False

        End Select

        ' The label always shows the current count, whichever branch ran.
        Label_Dec.Text = iAS_Dec_Gehrungswinkel.ToString

    End Sub

    Private Sub Button_Dec_Plus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Dec_Plus.Click
        Button_Focus.Focus()
        ' Increments first, then lets Dec_Manager re-evaluate the button limits and refresh the
        ' label.
        iAS_Dec_Gehrungswinkel = iAS_Dec_Gehrungswinkel + 1
        Dec_Manager()
    End Sub

    Private Sub Button_Dec_Minus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Dec_Minus.Click
        Button_Focus.Focus()
        ' Same order as the plus handler: change the count, then refresh the buttons and label.
        iAS_Dec_Gehrungswinkel = iAS_Dec_Gehrungswinkel - 1
        Dec_Manager()
    End Sub

    Private Sub CheckBox_UseDec_Miter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_UseDec_Miter.CheckedChanged
        ' The decimal counter panel is only usable while decimal miters are enabled.
        Panel_Dec.Enabled = CheckBox_UseDec_Miter.Checked
    End Sub

    Private Sub CheckBox_MiterLimitAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_MiterLimitAngle.CheckedChanged
        ' The angle field is editable only while the miter limit is in use. Save still writes its
        ' text either way.
        TextBox_MiterLimitAngle.Enabled = CheckBox_MiterLimitAngle.Checked
    End Sub


#End Region

End Class
