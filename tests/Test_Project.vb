'The project file (parts list) written by Project_Save and read back by Project_Load.
Module Test_Project

    Public Sub Test_Project_SaveLoad()
        Dim sRoot As String = Fresh_Folders("project")
        Start_Init()
        Dim sFile As String = IO.Path.Combine(sRoot, "job1.sysalio")

        ' Every cell gets its own text, such as "r2c4" for row 2, column 4. A column or row that
        ' is shifted or swapped on load then fails its check.
        iPartsList_Count = 3
        For iRow As Integer = 1 To 3
            For iCol As Integer = 0 To 32
                sSYSALIO_PartsList(iRow, iCol) = "r" & iRow & "c" & iCol
            Next
        Next
        For i As Integer = 0 To 6
            sPDescr(i) = "descr " & i
        Next
        ' A description line containing " | " must come back unchanged.
        sPDescr(5) = "line 1 | line 2"
        sStBar_Project(18) = "6500"
        bStBar_UseProjectSettings = True
        sASteel_Import_PD(3) = "AS data"
        ' An empty cell is saved here and must read back as empty (checked after loading).
        sASteel_Import_PD(4) = ""
        Project_Save(sFile)

        ' Everything saved is cleared first, so the checks below can only pass if the values came
        ' from the file.
        iPartsList_Count = 0
        For iRow As Integer = 1 To 3
            For iCol As Integer = 0 To 32
                sSYSALIO_PartsList(iRow, iCol) = ""
            Next
        Next
        Array.Clear(sPDescr, 0, sPDescr.Length)
        sStBar_Project(18) = ""
        bStBar_UseProjectSettings = False
        sASteel_Import_PD(3) = ""

        Check(Project_Load(sFile), "project loads")
        Check(iPartsList_Count = 3, "three parts")
        For iRow As Integer = 1 To 3
            For iCol As Integer = 0 To 32
                Check(sSYSALIO_PartsList(iRow, iCol) = "r" & iRow & "c" & iCol, "part " & iRow & " column " & iCol)
            Next
        Next
        Check(sPDescr(0) = "descr 0" And sPDescr(5) = "line 1 | line 2" And sPDescr(6) = "descr 6", "description")
        Check(bStBar_UseProjectSettings And sStBar_Project(18) = "6500", "project standard bar")
        ' Loading a project that uses its own settings must also make its bar length the active
        ' standard bar.
        Check(dStdBar_Length = 6500, "project standard bar is the active set")
        Check(sASteel_Import_PD(3) = "AS data" And sASteel_Import_PD(4) = "", "AS project data, empty cell read back empty")

        ' Not a project: refused, the open list stays.
        Dim sOther As String = IO.Path.Combine(sRoot, "other.sysalio")
        ' Written with a foreign header line, in UTF-16. Project_Load must return False and leave
        ' the open list as it was.
        IO.File.WriteAllText(sOther, "SYSALIO045-SProfile" & vbTab & "1" & vbCrLf & "x" & vbTab & "y" & vbCr, System.Text.Encoding.Unicode)
        Check(Not Project_Load(sOther), "other file refused")
        Check(iPartsList_Count = 3 And sSYSALIO_PartsList(2, 4) = "r2c4" And sPDescr(0) = "descr 0", "list kept")
        ' Later tests start from an empty list with the default standard bar.
        iPartsList_Count = 0
        bStBar_UseProjectSettings = False
    End Sub

    'The main window's handlers; tAnswer answers their dialogs as a user would.
    Private WithEvents tAnswer As Windows.Forms.Timer
    Private sMsgCaption As String

    'A message box is noted and answered Yes (or OK), the intro is closed, a file dialog is cancelled.
    Private Sub tAnswer_Tick(sender As Object, e As EventArgs) Handles tAnswer.Tick
        ' Each tick answers at most one window and then returns, so a dialog opened by that answer
        ' is handled on a later tick, 200 ms on. A message box is recognised by its type name
        ' containing "MessageBox", and its caption is kept in sMsgCaption for the test to check.
        For Each f As Form In Application.OpenForms
            If f.GetType().Name.Contains("MessageBox") Then
                sMsgCaption = f.Text
                ' After Yes is clicked on the save question, Test_Project_SaveQuestion_Cancelled
                ' expects New, Open and closing to stop. OK answers a plain message that has no
                ' Yes button.
                If Click_Button(f, "Yes") Or Click_Button(f, "OK") Then Exit Sub
            ElseIf TypeOf f Is frm_sysalio_intro Then
                f.Close()
                Exit Sub
            ElseIf f.GetType().Name = "DialogForm" Then
                If Click_Button(f, "Cancel") Then Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Searches depth-first through nested controls and clicks the first button whose text matches
    ''' once "&amp;" is removed, so "&amp;Yes" matches "Yes". Returns False if no such button
    ''' exists.
    ''' </summary>
    Private Function Click_Button(ByVal c As Control, ByVal sText As String) As Boolean
        For Each k As Control In c.Controls
            If TypeOf k Is Button And k.Text.Replace("&", "") = sText Then
                CType(k, Button).PerformClick()
                Return True
            End If
            If Click_Button(k, sText) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' The timer field is shared by all tests in this module. It is created once, and started again
    ''' here for each test. Every test that calls this must stop it before it ends, or it keeps
    ''' answering dialogs in the tests that follow.
    ''' </summary>
    Private Function Main_Form(ByVal sName As String) As frm_sysalio_main
        Fresh_Folders(sName)
        Start_Init()
        ' Cleared so that a caption from an earlier test cannot satisfy this test's message check.
        sMsgCaption = ""
        If tAnswer Is Nothing Then tAnswer = New Windows.Forms.Timer With {.Interval = 200}
        tAnswer.Start()
        Return New frm_sysalio_main
    End Function

    ''' <summary>
    ''' The bounds from before maximising are the ones a second click restores. Expand on a
    ''' maximised window first restores those bounds, then stretches the window to the full height
    ''' of the working area.
    ''' </summary>
    Public Sub Test_Project_Maximize_Restore()
        Dim m As New frm_sysalio_main
        Dim rWork As Rectangle = Screen.FromControl(m).WorkingArea
        bMainWindow_maximized = False
        m.Bounds = New Rectangle(rWork.Left + 50, rWork.Top + 40, 900, 600)
        Run(m, "Label_W_Max_Click")
        Check(bMainWindow_maximized And m.Bounds = rWork, "maximised to the working area")
        Run(m, "Label_W_Max_Click")
        Check(Not bMainWindow_maximized And m.Bounds = New Rectangle(rWork.Left + 50, rWork.Top + 40, 900, 600), "second click restores")
        Run(m, "Label_W_Max_Click")
        Run(m, "Label_W_Expand_Click")
        ' With the window restored to left rWork.Left + 50 and width 900, Expand keeps those
        ' values and takes its top and height from rWork.
        Check(Not bMainWindow_maximized And m.Left = rWork.Left + 50 And m.Width = 900 And m.Top = rWork.Top And m.Height = rWork.Height, "Expand restores, then stretches")
        m.Dispose()
    End Sub

    Public Sub Test_Project_SaveQuestion_Cancelled()
        ' The file is saved with one part, then the list grows to two and is marked changed. New,
        ' Open and closing must each leave both the two parts and the changed flag in place.
        Dim m As frm_sysalio_main = Main_Form("savequestion")
        Dim sFile As String = IO.Path.Combine(sAppDataFolder, "one.sysalio")
        iPartsList_Count = 1
        Project_Save(sFile)
        iPartsList_Count = 2
        bProjectChanged_Save = True
        Run(m, "Button_NewProject_Click")
        Check(sMsgCaption = sLX_MSG(120, 1), "save question asked")
        Check(iPartsList_Count = 2 And bProjectChanged_Save, "New stops")
        m.Project_Open(sFile)
        Check(iPartsList_Count = 2 And bProjectChanged_Save And Not bProjectLoaded, "Open stops")
        ' Cancel starts False, so a True after the handler means the handler itself refused to
        ' close.
        Dim eClose As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Run(m, "frm_sysalio_main_FormClosing", m, eClose)
        Check(eClose.Cancel And iPartsList_Count = 2, "closing stops")
        ' Stopped so the timer does not answer dialogs in later tests.
        tAnswer.Stop()
        bProjectChanged_Save = False
        iPartsList_Count = 0
        m.Dispose()
    End Sub

    'A save that fails (here: the folder is gone) is reported, not passed over or thrown.
    Public Sub Test_Project_Save_Failed()
        Dim m As frm_sysalio_main = Main_Form("save_failed")
        sSYSALIO_FileNameFull = IO.Path.Combine(sAppDataFolder, "gone", "one.sysalio")
        iPartsList_Count = 1
        Run(m, "Button_SaveFile_Click")
        Check(sMsgCaption = sLX_MSG(110, 1), "I/O message, got '" & sMsgCaption & "'")
        tAnswer.Stop()
        sSYSALIO_FileNameFull = ""
        iPartsList_Count = 0
        m.Dispose()
    End Sub

    ''' <summary>
    ''' The 60 lines are separated by LF alone, with no CR. The test expects message 105 and no
    ''' project to be loaded.
    ''' </summary>
    Public Sub Test_Project_Open_LF_Text()
        Dim m As frm_sysalio_main = Main_Form("open_lf")
        Dim sFile As String = IO.Path.Combine(sAppDataFolder, "list.txt")
        Dim sText As String = ""
        For i As Integer = 1 To 60
            sText = sText & "part " & i & vbTab & "2" & vbTab & "1000" & vbLf
        Next
        IO.File.WriteAllText(sFile, sText)
        m.Project_Open(sFile)
        Check(sMsgCaption = sLX_MSG(105, 1), "message 105, got '" & sMsgCaption & "'")
        Check(Not bProjectLoaded, "nothing opened")
        tAnswer.Stop()
        m.Dispose()
    End Sub

    Public Sub Test_Project_New_DefaultBar()
        Dim m As frm_sysalio_main = Main_Form("new_bar")
        Dim sFile As String = IO.Path.Combine(sAppDataFolder, "bar.sysalio")
        Dim dDefault As Double = dStdBar_Length
        ' The project bar set starts as a copy of the default set, with only its length (index 18)
        ' changed to 500 more than the default.
        For i As Integer = 0 To 18
            sStBar_Project(i) = sStBar_Default(i)
        Next
        sStBar_Project(18) = (dDefault + 500).ToString
        bStBar_UseProjectSettings = True
        iPartsList_Count = 0
        Project_Save(sFile)
        ' Switched off before opening, so only loading the file can make the project's bar active
        ' again.
        bStBar_UseProjectSettings = False
        m.Project_Open(sFile)
        Check(dStdBar_Length = dDefault + 500, "the project's bar is active")
        Run(m, "Button_NewProject_Click")
        ' New must drop the project bar set: its flag goes off, its length slot is emptied and the
        ' default length is active again.
        Check(Not bStBar_UseProjectSettings And dStdBar_Length = dDefault And sStBar_Project(18) = "", "New starts with the default bar")
        tAnswer.Stop()
        m.Dispose()
    End Sub

    Public Sub Test_Project_Start_UpdateCheck()
        Dim m As frm_sysalio_main = Main_Form("update_check")
        ' Last-file loading and exchange-rate updates are off, so that Shown runs only the update
        ' check.
        bLoadLast = False
        bUpdate_ExchangeRates = False
        bSetAutoUpdateCheck = True
        bUpdateCheck_manuell = True
        bUpdateCheck_ShowMessage = False
        Run(m, "frm_sysalio_main_Shown")
        ' Shown is expected to clear the manual flag and switch the message display on when the
        ' automatic check runs at start.
        Check(bUpdateCheck_ShowMessage And Not bUpdateCheck_manuell, "the start's update check")
        bSetAutoUpdateCheck = False
        tAnswer.Stop()
        m.Dispose()
    End Sub

End Module
