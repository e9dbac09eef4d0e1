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
    ''' project data. A file without the tag is no project: False, and nothing is changed.
    ''' </summary>
    Public Function Project_Load(ByVal sFName As String) As Boolean
        ' A missing file: DB_Load shows its message and leaves sDB_Field as it was.
        DB_Load(sFName, vbTab)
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

End Module
