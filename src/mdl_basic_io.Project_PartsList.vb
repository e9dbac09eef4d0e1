Partial Module mdl_basic_io

#Region "Project file (parts list)"

    ''' <summary>
    ''' Writes the project in the layout Project_Load reads: row 0 the tag and the part count, row 1
    ''' the project description, row 2 the project's standard-bar settings (flag, then sStBar_Project
    ''' 0..18), row 3 the AS project data, then one row per part with its columns 0..32. Every empty
    ''' cell is written as "-".
    ''' </summary>
    Public Sub Project_Save(ByVal sFName As String)
        Dim iRowLast As Integer = iPartsList_Count + 3

        Erase sDB_Field
        ReDim sDB_Field(iRowLast, 100 - 1)

        sDB_Field(0, 0) = "SYSALIO046-PartsList"
        sDB_Field(0, 1) = iPartsList_Count.ToString
        sDB_Field(1, 0) = "pdescr:"
        For i As Integer = 0 To 6
            sDB_Field(1, i + 1) = sPDescr(i)
        Next
        sDB_Field(2, 0) = "stbar:"
        If bStBar_UseProjectSettings Then sDB_Field(2, 1) = "1" Else sDB_Field(2, 1) = "0"
        For i As Integer = 0 To 18
            sDB_Field(2, i + 2) = sStBar_Project(i)
        Next
        sDB_Field(3, 0) = "aspd:"
        For i As Integer = 0 To 19
            sDB_Field(3, i + 1) = sASteel_Import_PD(i)
        Next
        For iRow As Integer = 1 To iPartsList_Count
            For iCol As Integer = 0 To 32
                sDB_Field(iRow + 3, iCol) = sSYSALIO_PartsList(iRow, iCol)
            Next
        Next

        For iRow As Integer = 0 To iRowLast
            For iCol As Integer = 0 To 33
                If sDB_Field(iRow, iCol) = "" Then sDB_Field(iRow, iCol) = "-"
            Next
        Next

        DB_Save(sFName, vbTab, iRowLast, 33)
    End Sub

    ''' <summary>
    ''' Reads a project written by Project_Save into the parts list, the project description, the
    ''' project's standard-bar settings (made the active set when the project uses them) and the AS
    ''' project data. A file without the tag, or one DB_Load cannot split (a text file with LF line
    ''' ends and more than 99 tabs), is no project: False, and nothing is changed.
    ''' </summary>
    Public Function Project_Load(ByVal sFName As String) As Boolean
        ' A missing file: DB_Load shows its message and leaves sDB_Field as it was.
        Try
            DB_Load(sFName, vbTab)
        Catch
            Return False
        End Try
        If Not FileExists(sFName) OrElse Trim(sDB_Field(0, 0)) <> "SYSALIO046-PartsList" Then Return False

        iPartsList_Count = Val(sDB_Field(0, 1))
        For i As Integer = 0 To 6
            sPDescr(i) = Project_Cell(1, i + 1)
        Next
        bStBar_UseProjectSettings = (Val(sDB_Field(2, 1)) = 1)
        For i As Integer = 0 To 18
            sStBar_Project(i) = Project_Cell(2, i + 2)
        Next
        For i As Integer = 0 To 19
            sASteel_Import_PD(i) = Project_Cell(3, i + 1)
        Next
        For iRow As Integer = 1 To iPartsList_Count
            For iCol As Integer = 0 To 32
                sSYSALIO_PartsList(iRow, iCol) = Project_Cell(iRow + 3, iCol)
            Next
        Next

        For i As Integer = 1 To 18
            If bStBar_UseProjectSettings Then sStBar_Profil_Typ(i) = sStBar_Project(i) Else sStBar_Profil_Typ(i) = sStBar_Default(i)
        Next
        Set_StandardProps()

        Return True
    End Function

    ''' <summary>
    ''' A cell as the project had it: without the LF that DB_Load leaves in column 0, and "-" back
    ''' to empty.
    ''' </summary>
    Private Function Project_Cell(ByVal iRow As Integer, ByVal iCol As Integer) As String
        Dim s As String = (sDB_Field(iRow, iCol) & "").TrimStart(ControlChars.Lf)
        If s = "-" Then s = ""
        Return s
    End Function

#End Region

#Region "Imported parts list"

    ''' <summary>
    ''' Takes rows 1 to iCount of the work array sSYSALIO_PartsList2 (filled by SYSALIO_Converter_AS
    ''' or SYSALIO_Converter_Txt) into sSYSALIO_PartsList: appended to the existing list when the user
    ''' answers yes to MSG 121, otherwise replacing it. Then fills the grid and marks the project as
    ''' changed. With bRenumberAppended, appended rows get column 1 = their new row number (AS import);
    ''' without it they keep the imported column 1 (text import).
    ''' </summary>
    Public Sub PartsList_TakeImported(ByVal iCount As Integer, ByVal bRenumberAppended As Boolean)
        Dim i As Integer

        'GET Partslist

        bAppendImportedFile = False
        Dim iTmp As Integer
        ' The append question is asked only when a list already exists. Otherwise the import
        ' always replaces.
        If iPartsList_Count > 0 Then
            'Message - Add imported Partslist to existing parts list?
            If MsgBox(sLX_MSG(121, 2) & sLX_MSG(121, 3) & (iPartsList_Count + 1).ToString, vbQuestion + vbYesNo, sLX_MSG(121, 1)) = vbYes Then
                bAppendImportedFile = True
            End If
        End If

        If bAppendImportedFile = True Then
            ' Appended rows start after the last existing one. With 12 existing rows and 5
            ' imported, rows 13 to 17 take work rows 1 to 5. With bRenumberAppended they are
            ' numbered plainly, without zero padding. sSYSALIO_PartsList is not resized here, so it
            ' must already hold the combined count.
            iTmp = iPartsList_Count + 1
            ' The count is raised before the loop, which uses the new value as its end.
            iPartsList_Count = iPartsList_Count + iCount
            For i = iTmp To iPartsList_Count
                sSYSALIO_PartsList(i, 0) = i.ToString
                If bRenumberAppended = True Then
                    sSYSALIO_PartsList(i, 1) = i.ToString
                Else
                    sSYSALIO_PartsList(i, 1) = sSYSALIO_PartsList2(i - iTmp + 1, 1)
                End If
                For ii As Integer = 2 To 25
                    sSYSALIO_PartsList(i, ii) = sSYSALIO_PartsList2(i - iTmp + 1, ii)
                Next
            Next
        Else
            ' Replacing the list detaches it from the open project file. Its lock file is removed
            ' unless the project is write-protected, and the name and window titles are cleared. A
            ' name of seven characters or fewer is treated as no open file.
            If Len(sSYSALIO_FileNameFull) > 7 Then
                If bSYSALIO_Write_Protected = False Then
                    LockFile_Delete(sSYSALIO_FileNameFull)
                End If
                sSYSALIO_FileNameFull = ""
                frm_sysalio_main.Text = sLX_General(1) & " - "
                frm_sysalio_main.Label_Top.Text = sLX_General(1) & " - "
            End If

            iPartsList_Count = iCount
            For i = 1 To iPartsList_Count
                sSYSALIO_PartsList(i, 0) = sSYSALIO_PartsList2(i, 0)
                ' Leading carriage returns and line feeds are stripped from column 1 in the
                ' replace path only. The text import's column 1 is a trimmed field or a number,
                ' so nothing is stripped there.
                sSYSALIO_PartsList(i, 1) = sSYSALIO_PartsList2(i, 1).TrimStart(ControlChars.Cr, ControlChars.Lf)
                For ii As Integer = 2 To 25
                    sSYSALIO_PartsList(i, ii) = sSYSALIO_PartsList2(i, ii)
                Next
            Next
        End If

        ' Set just before the grid is filled from sSYSALIO_PartsList, which must be complete by then.
        iDB_Index = 1
        frm_sysalio_main.Fill_DGV_PartsList()

        ' Marks the project as changed for both saving and recalculation, in either path.
        bProjectChanged_Save = True
        bProjectChanged_Calc = True
    End Sub

#End Region

End Module
