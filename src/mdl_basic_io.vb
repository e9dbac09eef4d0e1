' Holds the shared file paths and buffers, plus the text-database I/O that other modules go
' through. DB_Load splits a delimited text file into the module-wide sDB_Field grid and sets the
' row and column counts, while DB_Save and DB_Save_Test write the grid back as UTF-16 text, one
' line per row. The grid is shared state, so any load replaces what an earlier caller built. A
' lock file sits next to a data file, named by replacing the data file's last three characters
' with lck, and LockFile_Read loads it through DB_Load. Helpers copy folder trees and open a
' drawing PDF whose path is built from settings.
#Region "Imports"

Imports System.IO
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO.FileSystem

#End Region '------------------------------------------

Module mdl_basic_io

#Region "File: Files|Folder + Paths"


    ''' <summary>
    ''' These paths are resolved once when the module starts: the program folder, the user's roaming
    ''' application data folder and a subfolder of it, and a subfolder of the user's documents
    ''' folder.
    ''' </summary>
    Public sAppPath As String = My.Application.Info.DirectoryPath
    Public sAppDataMainFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
    Public sAppDataFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\LORMELIN"
    Public sUserDataFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\Pre-Cut Optimizer"

    Public sPath As String = ""
    Public sFName As String = ""
    Public sTrenn As String = ""

    ''' <summary>
    ''' Raw pieces from the last DB_Load, one element per carriage-return-separated piece of the
    ''' file, empty pieces included.
    ''' </summary>
    Public sDB_IO_Field(20000 - 1) As String
    ''' <summary>
    ''' The grid that DB_Load fills and that DB_Save and DB_Save_Test write, indexed by row, then
    ''' column; DB_Load resizes it to the file's piece count.
    ''' </summary>
    Public sDB_Field(20000 - 1, 100 - 1) As String                                'als ACT.DB angelegt

    ''' <summary>
    ''' Column 1 of each lock-file row, filled by LockFile_Read.
    ''' </summary>
    Public sLockFile_Data(10 - 1) As String
    ''' <summary>
    ''' Highest index of sDB_IO_Field after a load. Empty pieces count toward it, so it is not the
    ''' number of filled grid rows.
    ''' </summary>
    Public iDB_Field_ZeilenCount As Integer

    ''' <summary>
    ''' Separator count of the first line, which is the index of its last column.
    ''' </summary>
    Public iDB_Field_SpaltenCount As Integer
    Public bSYSALIO_Write_Protected As Boolean

    '
    '   Database I/O
    '
    Public Sub DB_Load(sFName As String, sTrenn As String)

        '   SplitString soll immer gleiche Größe belegen --> leere Strings auch in Stringarray übernehmen

        If Not FileExists(sFName) Then
            ' Only names longer than ten characters are checked for a "sysalio.ini" ending. Any
            ' other missing file shows the error and returns, leaving sDB_Field as it was.
            Dim len As Integer = sFName.Length
            ' A name of ten characters or fewer keeps this placeholder and so never matches.
            Dim right As String = "nothing"
            If Not len <= 10 Then
                right = sFName.Substring(len - 11, 11)
            End If
            If Not right = "sysalio.ini" Then
                ' The German fallback texts are filled in only when message 110 has not been
                ' loaded yet.
                If sLX_MSG(110, 1) = "" Then
                    sLX_MSG(110, 1) = "PreCut - I/O-Fehler"
                    sLX_MSG(110, 2) = "Die Datei  "
                    sLX_MSG(110, 3) = "  konnte nicht geöffnet werden!"
                    sLX_MSG(110, 4) = "Eventuell wurde diese Datei verschoben, umbenannt oder gelöscht."
                End If
                MsgBox(sLX_MSG(110, 2) & sFName & sLX_MSG(110, 3) & vbCrLf & sLX_MSG(110, 4), MsgBoxStyle.Critical, sLX_MSG(110, 1))
                Exit Sub
            Else
                ' A missing sysalio.ini is replaced by the copy under the program's ini folder.
                sFName = Application.StartupPath & "\ini\PreCut\sysalio.ini"
            End If
        End If

        Erase sDB_IO_Field
        ' Splitting on CR alone keeps empty pieces. With CR LF line ends, every line after the
        ' first starts with an LF character, and DB_Save_Test strips such LFs from column 0.
        sDB_IO_Field = My.Computer.FileSystem.ReadAllText(sFName, System.Text.Encoding.Default).Split(vbCr)
        iDB_Field_ZeilenCount = UBound(sDB_IO_Field)

        Erase sDB_Field
        ' The grid gets one row more than the highest piece index, which leaves room for the
        ' one-row shift of the A-Steel case.
        ReDim sDB_Field(iDB_Field_ZeilenCount + 1, 100 - 1)

        Dim iCount_Trenn As Integer
        ' iaTrennPos holds the 1-based positions of the separators. A line with more than 99
        ' separators overruns it.
        Dim iaTrennPos(99) As Integer, i As Integer

        ' Because iZ is raised before use, the first non-empty line goes to row 0; empty pieces
        ' are skipped and take no row.
        Dim iZ As Integer = -1
        Dim [iS] As Integer

        ' When an A-Steel import starts with an empty line, starting at 0 puts the first filled
        ' line in row 1 and leaves row 0 empty.
        If bASteel_Import And sDB_IO_Field(0) = "" Then
            iZ = 0 'Bei A-Steel die 1. Zeile leer, nicht überlesen
        End If

        For [iS] = 0 To iDB_Field_ZeilenCount Step +1
            If Not sDB_IO_Field([iS]) = "" Then

                iZ += 1
                ' At piece 1, iCount_Trenn still holds the separator count of piece 0 (zero if
                ' piece 0 was empty), and that becomes the column count. If piece 1 is empty this
                ' step is skipped and the previous value stays.
                If [iS] = 1 Then
                    iDB_Field_SpaltenCount = iCount_Trenn
                End If

                iCount_Trenn = 0

                ' Mid is 1-based, so the positions are stored 1-based too.
                For i = 1 To Len(sDB_IO_Field([iS])) Step +1
                    If Mid(sDB_IO_Field([iS]), i, 1) = sTrenn Then
                        iCount_Trenn += 1
                        iaTrennPos(iCount_Trenn) = i
                    End If
                Next i

                ' A line without separators lands whole in column 0.
                If iCount_Trenn < 1 Then
                    sDB_Field(iZ, 0) = sDB_IO_Field([iS])
                Else
                    ' Fields lie between consecutive separators. With ";" and "ab;c;;d",
                    ' separators at 3, 5 and 6 give "ab", "c" and "". The last field, read from
                    ' position 7 with a length that Mid cuts to what is left, gives "d".
                    sDB_Field(iZ, 0) = Mid(sDB_IO_Field([iS]), 1, iaTrennPos(1) - 1)
                    For i = 1 To iCount_Trenn - 1 Step +1
                        sDB_Field(iZ, i) = Mid(sDB_IO_Field([iS]), iaTrennPos(i) + 1, iaTrennPos(i + 1) - iaTrennPos(i) - 1)
                    Next i
                    sDB_Field(iZ, iCount_Trenn) = Mid(sDB_IO_Field([iS]), iaTrennPos(iCount_Trenn) + 1, Len(sDB_IO_Field([iS])) - iaTrennPos(iCount_Trenn) + 1)
                End If
            End If
        Next [iS]

        ' For tab-separated files the column count drops to the separator count of the last filled
        ' line when that is smaller.
        If sTrenn = vbTab And iCount_Trenn < iDB_Field_SpaltenCount Then
            iDB_Field_SpaltenCount = iCount_Trenn
        End If

    End Sub

    ''' <summary>
    ''' Writes rows 0 to the given last row, each with columns 0 to the given column count joined by
    ''' the separator, so that count is the last column index, not a width. Every row ends with CR
    ''' LF except the last, which ends with CR alone, matching DB_Load's split on CR. The parameters
    ''' hide the module fields of the same name.
    ''' </summary>
    Public Sub DB_Save(sFName As String, sTrenn As String, iDB_Field_ZeilenCount As Integer, iDB_Field_SpaltenCount As Integer)

        Dim iZ As Integer
        Dim [iS] As Integer
        Dim sLine As String
        Dim srTextFile As System.IO.StreamWriter = Nothing

        ' Any exception ends the write, and the file keeps the lines written so far.
        Try
            ' Any existing file is overwritten, and Encoding.Unicode writes it as UTF-16.
            srTextFile = New System.IO.StreamWriter(sFName, False, System.Text.Encoding.Unicode) 'mit .Unicode wird dem I/O die ChrW(40xx) Strings berücksichtigt (speziell Kyrillisch)

            For iZ = 0 To iDB_Field_ZeilenCount Step +1
                sLine = ""
                For [iS] = 0 To iDB_Field_SpaltenCount - 1 Step +1
                    sLine = sLine & sDB_Field(iZ, [iS]) & sTrenn
                Next [iS]
                If iZ < iDB_Field_ZeilenCount Then
                    sLine = sLine & sDB_Field(iZ, iDB_Field_SpaltenCount) & vbCrLf
                Else
                    sLine = sLine & sDB_Field(iZ, iDB_Field_SpaltenCount) & vbCr
                End If

                srTextFile.Write(sLine)
            Next iZ
        Catch ex As Exception
            ' DB_Load's I/O message and that nothing was saved; the caller goes on. The settings
            ' file, written at every start, calculation, export and end and replaced by the
            ' program's copy when missing (see DB_Load), fails without a message.
            If Not sFName.EndsWith("sysalio.ini") Then
                MsgBox(sLX_MSG(110, 2) & sFName & sLX_MSG(110, 3) & vbCrLf & sLX_MSG(150, 2), MsgBoxStyle.Critical, sLX_MSG(110, 1))
            End If
        Finally
            If Not IsNothing(srTextFile) Then
                srTextFile.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Works like DB_Save, but writes columns 0 to the count minus one, each followed by the
    ''' separator, and then a literal x in place of the last column. Empty cells are written as "-"
    ''' so no field is empty; this replacement and the LF stripping both change sDB_Field itself.
    ''' With a tab and a count of 3, the row "ID:", "", "7" becomes ID:, -, 7 and x joined by tabs.
    ''' </summary>
    Public Sub DB_Save_Test(sFName As String, sTrenn As String, iDB_Field_ZeilenCount As Integer, iDB_Field_SpaltenCount As Integer)

        Dim iZ As Integer
        Dim [iS] As Integer
        Dim sLine As String
        Dim srTextFile As System.IO.StreamWriter = Nothing

        Try
            srTextFile = New System.IO.StreamWriter(sFName, False, System.Text.Encoding.Unicode) 'mit .Unicode wird dem I/O die ChrW(40xx) Strings berücksichtigt (speziell Kyrillisch)

            For iZ = 0 To iDB_Field_ZeilenCount Step +1
                sLine = ""
                For [iS] = 0 To iDB_Field_SpaltenCount - 1 Step +1
                    If [iS] = 0 Then
                        ' Only column 0 is stripped of the leading LF characters that DB_Load
                        ' leaves at line starts. AndAlso keeps Substring away from an empty
                        ' string.
                        Do While sDB_Field(iZ, [iS]) <> "" AndAlso Asc(sDB_Field(iZ, [iS]).Substring(0, 1)) = 10
                            sDB_Field(iZ, [iS]) = sDB_Field(iZ, [iS]).Substring(1, sDB_Field(iZ, [iS]).Length - 1)
                        Loop
                    End If
                    ' Visual Basic string comparison treats Nothing as equal to "", so cells that
                    ' were never set also become "-".
                    If sDB_Field(iZ, [iS]) = "" Then
                        sDB_Field(iZ, [iS]) = "-"
                    End If

                    sLine = sLine & sDB_Field(iZ, [iS]) & sTrenn
                Next [iS]
                If iZ < iDB_Field_ZeilenCount Then
                    sLine = sLine & "x" & vbCrLf
                Else
                    sLine = sLine & "x" & vbCr
                End If

                srTextFile.Write(sLine)
            Next iZ
        Catch ex As Exception
            ' As in DB_Save: DB_Load's I/O message and that nothing was saved.
            MsgBox(sLX_MSG(110, 2) & sFName & sLX_MSG(110, 3) & vbCrLf & sLX_MSG(150, 2), MsgBoxStyle.Critical, sLX_MSG(110, 1))
        Finally
            If Not IsNothing(srTextFile) Then
                srTextFile.Close()
            End If
        End Try

    End Sub

    Public Function FileExists(sFile As String) As Boolean
        Return File.Exists(sFile)
    End Function

    Public Function FolderExists(sPath As String) As Boolean
        Return Directory.Exists(sPath)
    End Function

    ''' <summary>
    ''' Copies every file of sSrcPath into sDestPath, creating sDestPath if needed, and with
    ''' bSubFolder recurses into each subfolder with subfolders on. With bOverWrite False an
    ''' existing target file is left as it is; otherwise it is replaced.
    ''' </summary>
    Public Sub CopyFolder(ByVal sSrcPath As String, ByVal sDestPath As String, Optional ByVal bSubFolder As Boolean = True, Optional ByVal bOverWrite As Boolean = True)

        'Zielordner anlegen
        If Not Directory.Exists(sDestPath) Then
            Directory.CreateDirectory(sDestPath)
        End If

        'Dateien kopieren
        For Each sSrcFile As String In Directory.GetFiles(sSrcPath)
            ' Takes the name after the last backslash, so paths must use backslash separators.
            Dim sDestFile As String = sSrcFile.Substring(sSrcFile.LastIndexOf("\") + 1)
            If bOverWrite = True Or Not File.Exists(sDestPath & "\" & sDestFile) Then
                File.Copy(sSrcFile, sDestPath & "\" & sDestFile, True)
            End If
        Next

        'Unterordner kopieren
        If bSubFolder = True Then
            For Each strSubFolder As String In Directory.GetDirectories(sSrcPath)
                ' A destination that is itself a direct subfolder of the source is skipped, so the
                ' copy does not descend into its own output.
                If strSubFolder <> sDestPath Then
                    Dim sDestFolder As String = strSubFolder.Substring(strSubFolder.LastIndexOf("\") + 1)
                    CopyFolder(strSubFolder, sDestPath & "\" & sDestFolder, True, bOverWrite)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the path of a drawing PDF from settings and opens it. Under file-name rule 2 the link
    ''' character and description follow the drawing number; otherwise the name is the drawing
    ''' number alone. Sub-path rule 2 uses sPDescr(1) as a folder name, rule 3 uses the first
    ''' iPDF_SubPathLength characters of the drawing number, and any other value uses the base
    ''' folder itself. Only the folder's existence is checked before BASIC_ShowPDF is called.
    ''' </summary>
    Public Sub PDF_Drawing_Loader()

        Dim sPDF As String = ""
        Dim sPDFSub As String = ""
        Dim sPDFFolder As String = ""
        Dim sPDFSearchName As String = sPDescr(1)

        Dim iPDFError As Integer = 0

        Select Case iPDF_Rule_FileName

            Case 2

                Select Case iPDF_Rule_SubPath
                    Case 2
                        If sPDFSearchName.Length < 1 Then
                            iPDFError = 1
                            GoTo Label_Error
                        Else
                            sPDFSub = "\" & sPDFSearchName & "\"
                            sPDFFolder = sDS_PDF_BasePath & sPDFSub
                            sPDF = sPDFFolder & sPDF_ZNr & sDS_PDF_LinkChar & sPDF_Descr & ".pdf"
                        End If

                    Case 3
                        If iPDF_SubPathLength > sPDF_ZNr.Length Then
                            iPDFError = 2
                            GoTo Label_Error
                        Else
                            ' With drawing number AB1234 and a length of 2, the folder is
                            ' base\AB\; under name rule 1 this gives base\AB\AB1234.pdf.
                            sPDFSub = sPDF_ZNr.Substring(0, iPDF_SubPathLength) & "\"
                            sPDFFolder = sDS_PDF_BasePath & "\" & sPDFSub
                            sPDF = sPDFFolder & sPDF_ZNr & sDS_PDF_LinkChar & sPDF_Descr & ".pdf"
                        End If

                    Case Else 'iPDF_Rule_SubPath = 1
                        sPDFFolder = sDS_PDF_BasePath & "\"
                        sPDF = sPDFFolder & sPDF_ZNr & sDS_PDF_LinkChar & sPDF_Descr & ".pdf"

                End Select

            Case Else 'iPDF_Rule_FileName = 1


                Select Case iPDF_Rule_SubPath
                    Case 2
                        If sPDFSearchName.Length < 1 Then
                            iPDFError = 1
                            GoTo Label_Error
                        Else
                            sPDFSub = "\" & sPDFSearchName & "\"
                            sPDFFolder = sDS_PDF_BasePath & sPDFSub
                            sPDF = sPDFFolder & sPDF_ZNr & ".pdf"
                        End If

                    Case 3
                        If iPDF_SubPathLength > sPDF_ZNr.Length Then
                            iPDFError = 2
                            GoTo Label_Error
                        Else
                            sPDFSub = sPDF_ZNr.Substring(0, iPDF_SubPathLength) & "\"
                            sPDFFolder = sDS_PDF_BasePath & "\" & sPDFSub
                            sPDF = sPDFFolder & sPDF_ZNr & ".pdf"
                        End If

                    Case Else 'iPDF_Rule_SubPath = 1
                        sPDFFolder = sDS_PDF_BasePath & "\"
                        sPDF = sPDFFolder & sPDF_ZNr & ".pdf"

                End Select
        End Select

Label_Folder_Check:

        If Not FolderExists(sPDFFolder) Then
            iPDFError = 3
            GoTo Label_Error
        End If

        Call BASIC_ShowPDF(sPDF)

        Exit Sub

' Each error code picks its message: 1 for an empty folder name, 2 for a drawing number shorter
' than the sub-path length, 3 for a missing folder.
Label_Error:
        Select Case iPDFError
            Case 1
                MsgBox(sLX_MSG(85, 2), MsgBoxStyle.Critical, sLX_MSG(85, 1))
            Case 2
                MsgBox(sLX_MSG(86, 2) & vbCrLf & sLX_MSG(86, 3) & iPDF_SubPathLength.ToString & sLX_MSG(86, 4), MsgBoxStyle.Critical, sLX_MSG(86, 1))
            Case 3
                MsgBox(sLX_MSG(87, 2) & sPDFFolder & sLX_MSG(87, 3) & vbCrLf & sLX_MSG(87, 4), MsgBoxStyle.Critical, sLX_MSG(87, 1))
        End Select

    End Sub

    ''' <summary>
    ''' The lock file name replaces the last three characters, so order.dat becomes order.lck; names
    ''' under five characters are ignored. Nine tab-separated label and value lines are written in
    ''' the DB_Save line format, and any failure is swallowed.
    ''' </summary>
    Public Sub LockFile_Create(sFileName_LCK As String)
        If Not sFileName_LCK.Length < 5 Then
            Dim sLFN As String = sFileName_LCK.Substring(0, sFileName_LCK.Length - 3) & "lck"

            Dim srTextFile As System.IO.StreamWriter = Nothing
            Dim sLine As String = ""

            Try
                srTextFile = New System.IO.StreamWriter(sLFN, False, System.Text.Encoding.Unicode) 'mit .Unicode wird dem I/O die ChrW(40xx) Strings berücksichtigt (speziell Kyrillisch)

                sLine = "user-name:" & vbTab & System.Environment.UserName & vbCrLf
                srTextFile.Write(sLine)

                sLine = "machine:" & vbTab & System.Environment.MachineName & vbCrLf
                srTextFile.Write(sLine)

                sLine = "lock-date:" & vbTab & Now.ToShortDateString & vbCrLf
                srTextFile.Write(sLine)

                sLine = "lock-time:" & vbTab & Now.ToLongTimeString & vbCrLf
                srTextFile.Write(sLine)

                sLine = "customer:" & vbTab & sKdNr & vbCrLf
                srTextFile.Write(sLine)

                sLine = "cus-name:" & vbTab & sKdName & vbCrLf
                srTextFile.Write(sLine)

                sLine = "license-no:" & vbTab & Trim(sLicNr) & vbCrLf
                srTextFile.Write(sLine)

                sLine = "sysalio-counter:" & vbTab & lRuns.ToString & vbCrLf
                srTextFile.Write(sLine)

                ' The last line ends with CR alone, as DB_Save ends its last row.
                sLine = "sysalio-serial:" & vbTab & sSerialNoIni & vbCr
                srTextFile.Write(sLine)

            Catch ex As Exception

            Finally
                If Not IsNothing(srTextFile) Then
                    srTextFile.Close()
                End If
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Returns True when the lock file exists and loads, and DB_Load replaces the shared grid and
    ''' counts along the way. A file from LockFile_Create splits into ten pieces, the last one
    ''' empty, so the count is 9 and rows 0 to 8 are copied: its nine values land in slots 0 to 8 of
    ''' sLockFile_Data.
    ''' </summary>
    Public Function LockFile_Read(sFileName_LCK As String) As Boolean

        If sFileName_LCK.Length < 5 Then
            Return False
        Else
            Dim sLFN As String = sFileName_LCK.Substring(0, sFileName_LCK.Length - 3) & "lck"

            Try
                If System.IO.File.Exists(sLFN) Then

                    Call DB_Load(sLFN, vbTab)

                    For i As Integer = 0 To iDB_Field_ZeilenCount - 1
                        sLockFile_Data(i) = sDB_Field(i, 1)
                    Next

                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try

        End If

    End Function

    ''' <summary>
    ''' Deletes the matching lck file if it exists; any failure is ignored.
    ''' </summary>
    Public Sub LockFile_Delete(sFileName_LCK As String)

        If Not sFileName_LCK.Length < 5 Then
            Dim sLFN As String = sFileName_LCK.Substring(0, sFileName_LCK.Length - 3) & "lck"

            Try
                If System.IO.File.Exists(sLFN) Then
                    System.IO.File.Delete(sLFN)
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub


#End Region '---------------------------------------------------------------------------------

End Module
