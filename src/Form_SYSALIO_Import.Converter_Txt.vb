Partial Public Class Form_SYSALIO_Import
    Inherits System.Windows.Forms.Form

    ' Textdatei einlesen und wie das Clipboard zerlegen (Zeilen mit LF, Felder nach Trennzeichen)
    Friend Sub SYSALIO_Import_Txt(ByVal sFName As String)
        SYSALIO_Import_Fields(IO.File.ReadAllText(sFName, System.Text.Encoding.Default))
    End Sub

    ''' <summary>
    ''' Converts rows 1 to iTxtRowCount of sSYSALIO_ImportPartsList (slots 0-6: Pos, Stck, ZNr,
    ''' Benennung, HZ, Mat, Length) into the work array sSYSALIO_PartsList2, then replaces or
    ''' extends sSYSALIO_PartsList, like SYSALIO_Converter_AS. Only checked columns are read.
    ''' </summary>
    Private Sub SYSALIO_Converter_Txt(ByVal iTxtRowCount As Integer)
        Dim i As Integer
        Dim iRow As Integer
        Dim iProfilCatPos As Integer
        Dim sField(6) As String

        ' The column header is the first row and is left out.
        Dim iFirstRow As Integer = 1
        If CheckBox_DeleteColumnHeader.Checked = True Then iFirstRow = 2
        Dim iCount As Integer = iTxtRowCount - iFirstRow + 1
        If iCount < 0 Then iCount = 0

        ReDim sSYSALIO_PartsList2(iCount, iPL_ColAnz)
        Dim bCol() As Boolean = {CheckBox_Pos.Checked, CheckBox_Stck.Checked, CheckBox_ZNr.Checked, CheckBox_Benennung.Checked, CheckBox_HZ.Checked, CheckBox_Mat.Checked, CheckBox_Length.Checked}

        For i = 1 To iCount
            iRow = i + iFirstRow - 1

            ' Felder bereinigen: Trim entfernt auch das CR am Zeilenende, Anführungszeichen nur auf
            ' Wunsch. Nicht importierte oder leere Felder werden "-".
            For ii As Integer = 0 To 6
                sField(ii) = "-"
                If bCol(ii) = True And sSYSALIO_ImportPartsList(iRow, ii) <> Nothing Then
                    sField(ii) = sSYSALIO_ImportPartsList(iRow, ii).Trim()
                    If CheckBox_RemoveQuotes.Checked = True Then sField(ii) = sField(ii).Trim(""""c).Trim()
                    If sField(ii) = "" Then sField(ii) = "-"
                End If
            Next

            'positions-nummer (auch Nummer / Schlüssel)
            sSYSALIO_PartsList2(i, 0) = i.ToString
            If sField(0) <> "-" Then
                sSYSALIO_PartsList2(i, 1) = sField(0)
            Else
                sSYSALIO_PartsList2(i, 1) = i.ToString
            End If
            ' Positionsnummern ausrichten: mit Nullen auf die Breite der Zeilenzahl (mindestens 2)
            ' auffüllen, wie beim AS-Import ("1" wird "01", bei 250 Zeilen "001").
            If CheckBox_Pos_Adjusting.Checked = True Or sField(0) = "-" Then
                Dim iWidth As Integer = iCount.ToString.Length
                If iWidth < 2 Then iWidth = 2
                sSYSALIO_PartsList2(i, 1) = sSYSALIO_PartsList2(i, 1).PadLeft(iWidth, "0"c)
            End If
            'anzahl
            If sField(1) <> "-" Then
                sSYSALIO_PartsList2(i, 2) = sField(1)
            Else
                sSYSALIO_PartsList2(i, 2) = "1"
            End If
            'zeichnungsnummer
            If sField(2) <> "-" Then
                sSYSALIO_PartsList2(i, 3) = sField(2)
            Else
                sSYSALIO_PartsList2(i, 3) = i.ToString
            End If
            'benennung
            sSYSALIO_PartsList2(i, 4) = sField(3)

            ' Unresolved profile: group -1, IDs 0 and the standard profile type.
            sSYSALIO_PartsList2(i, 5) = "-1"
            sSYSALIO_PartsList2(i, 6) = "0"
            sSYSALIO_PartsList2(i, 7) = "0"
            sSYSALIO_PartsList2(i, 8) = "0"
            sSYSALIO_PartsList2(i, 9) = "0"
            sSYSALIO_PartsList2(i, 10) = sStBar_Profil_Typ(1)

            ' Import configuration: a matching assignment of semi-finished part and material sets columns 5 to 10.
            If RadioButton_ImpConfig.Checked = True Then
                iProfilCatPos = SYSALIO_Auto_Assign(sField(4), sField(5))
                If iProfilCatPos > 0 Then
                    For ii As Integer = 5 To 10
                        sSYSALIO_PartsList2(i, ii) = sImp_Config_Field(iProfilCatPos, ii - 2)
                    Next
                End If
            End If

            'TOLERANZ
            ' Column 11 is read with Val, so a decimal comma becomes a dot. A missing length gets
            ' "100", as in the AS import.
            If sField(6) <> "-" Then
                sSYSALIO_PartsList2(i, 11) = sField(6)
                If RadioButton_DecSep2.Checked = True Then sSYSALIO_PartsList2(i, 11) = Replace(sField(6), ",", ".")
            Else
                sSYSALIO_PartsList2(i, 11) = "100"
            End If
            Create_TolString_Import(sSYSALIO_PartsList2(i, 11))
            sSYSALIO_PartsList2(i, 12) = sImport_TolString_OT
            sSYSALIO_PartsList2(i, 13) = sImport_TolString_UT
            sSYSALIO_PartsList2(i, 14) = sImport_TolString

            'Gehrung: keine
            sSYSALIO_PartsList2(i, 15) = "000"
            sSYSALIO_PartsList2(i, 16) = "000"
            sSYSALIO_PartsList2(i, 17) = "0"
            sSYSALIO_PartsList2(i, 18) = "0"
            For ii As Integer = 19 To 22
                sSYSALIO_PartsList2(i, ii) = "0"
            Next

            ' Halbzeug + Werkstoff werden zur Bemerkung, an der die Teilebearbeitung die importierte Zeile erkennt.
            If bCol(4) = True Or bCol(5) = True Then
                sSYSALIO_PartsList2(i, 23) = sField(4) & " · " & sField(5) & " · (imported)"
            Else
                sSYSALIO_PartsList2(i, 23) = "-"
            End If
            For ii As Integer = 24 To 32
                sSYSALIO_PartsList2(i, ii) = "-"
            Next
        Next

        ' Takes the work rows into the parts list (append or replace), as the AS import does.
        ' Appended rows keep the imported column 1.
        PartsList_TakeImported(iCount, False)

    End Sub

    ''' <summary>
    ''' Returns the row (20 to 19 + iImp_Config_Anz) of sImp_Config_Field whose assignment matches
    ''' the imported Halbzeug and material, or 0. Columns 3 to 8 of that row hold HA-ID, A-ID,
    ''' GFX-ID, DIM-ID, MAT-ID and the description. It is Shared and reads only globals, so the AS
    ''' import calls it without creating the import form (whose designer would set iLTol1_Mode).
    ''' </summary>
    Public Shared Function SYSALIO_Auto_Assign(ByVal sImp_HZ As String, ByVal sImp_Mat As String) As Integer
        For iRow As Integer = 20 To 19 + iImp_Config_Anz
            If Trim(sImp_Config_Field(iRow, 1)) = Trim(sImp_HZ) And Trim(sImp_Config_Field(iRow, 2)) = Trim(sImp_Mat) Then
                Return iRow
            End If
        Next
        Return 0
    End Function

End Class
