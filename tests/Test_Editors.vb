'The material editor and the data wizard save through the program's own savers and read back.
Module Test_Editors

    Private WithEvents tDriver As Windows.Forms.Timer
    Private qSizes As New Queue(Of String)

    'Answers the program's modal dialogs: message boxes get their first button (OK), the size dialog gets the next size name and Apply.
    Private Sub tDriver_Tick(sender As Object, e As EventArgs) Handles tDriver.Tick
        If MsgBox_OK() Then Exit Sub
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frm_sysalio_datawizard_dim AndAlso f.Visible AndAlso qSizes.Count > 0 Then
                CType(f, frm_sysalio_datawizard_dim).TextBox_Bez.Text = qSizes.Dequeue()
                Run(f, "Button_OK_Click")
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Start_Driver()
        If tDriver Is Nothing Then tDriver = New Windows.Forms.Timer With {.Interval = 100}
        tDriver.Start()
    End Sub

    Private Sub Language_Stub()
        If sLX_MSG(152, 2) Is Nothing Then sLX_MSG(152, 2) = "#1 entfernen?"
        For i As Integer = 1 To 4 : If sLX_MatClasses(i) Is Nothing Then sLX_MatClasses(i) = "Klasse " & i
        Next
        For i As Integer = 1 To 29
            If sLX_DataWizard_MC(i) Is Nothing Then sLX_DataWizard_MC(i) = "MC " & i
            If sLX_DataWizard_Temp(i) Is Nothing Then sLX_DataWizard_Temp(i) = "Vorlage " & i
        Next
    End Sub

    Private Sub New_CMaterial(ByVal sBez As String)
        'one user material, as the material editor's Apply stores it (mode 1)
        iMaterialEditor_EditMode = 1
        Dim f As New frm_sysalio_material_edit
        f.Show()
        f.TextBox_Bez.Text = sBez
        f.TextBox_Dim1.Text = "7.85"
        Run(f, "Button_Apply_Click")
        f.Dispose()
    End Sub

    Public Sub Test_Material_Editor_Add_Edit_Delete()
        Fresh_Folders("material_editor")
        Language_Stub()
        Start_Driver()
        Dim sFile As String = sUserDataFolder & "\c_material.rdb"
        iMatAnz = 0 : iCMatAnz = 0 : iCMat_Last_ID = 0 : iCMatColAnz = 40

        New_CMaterial("Testwerkstoff")
        C_Mat_Load(sFile)
        Check(iCMatAnz = 1 AndAlso sCMat(1, 0) = "C_1" AndAlso sCMat(1, 1) = "Testwerkstoff" AndAlso sCMat(1, 7) = "7.85", "added material saved and reloaded")

        iMaterialEditor_EditMode = 3 : iMaterialEditor_MCShow = 2 : iMaterialEditor_Index = 1
        Dim f As New frm_sysalio_material_edit
        f.Show()
        Check(f.TextBox_Bez.Text = "Testwerkstoff", "edit shows the stored record")
        f.TextBox_Bez.Text = "Testwerkstoff neu"
        Run(f, "Button_Apply_Click")
        f.Dispose()
        C_Mat_Load(sFile)
        Check(iCMatAnz = 1 AndAlso sCMat(1, 1) = "Testwerkstoff neu", "edited material saved and reloaded")

        'delete from the selection list (user view), confirming its question
        iMaterialEditor_Mode = 1
        Dim s As New frm_sysalio_material_select
        s.Show()
        s.RadioButton_Mat_C.Checked = True
        iMaterialEditor_Index = 1
        Run(s, "Button_Mat_Remove_Click")
        s.Dispose()
        C_Mat_Load(sFile)
        Check(iCMatAnz = 0, "deleted material gone after reload")

        'Apply in the empty user view hands the data wizard no material, not the standard view's last choice
        iMatAnz = 1 : sMat(1, 0) = "M_1" : sMat(1, 1) = "S235JR"
        iMaterialEditor_Mode = 2 : iDW_MatAnz = 0 : iDW_MatAddTableNo = 0
        s = New frm_sysalio_material_select
        s.Show()
        s.RadioButton_Mat_C.Checked = True
        Run(s, "Button_Apply_Click")
        s.Dispose()
        Check(iDW_MatAddTableNo = 0, "no material handed on from the empty user view, got table " & iDW_MatAddTableNo)
        tDriver.Stop()
    End Sub

    'A point typed inside a number goes in at the caret; leaving a box with a comma value below one
    'keeps it, and leaving one with a number past the Decimal range does not throw.
    Public Sub Test_Material_Editor_Input()
        Fresh_Folders("material_input")
        Language_Stub()
        iMatAnz = 0 : iCMatAnz = 0 : iCMat_Last_ID = 0 : iCMatColAnz = 40
        iMaterialEditor_EditMode = 1
        Dim f As New frm_sysalio_material_edit
        f.Show()
        f.TextBox_Dim15.Text = "15" : f.TextBox_Dim15.SelectionStart = 1
        Run(f, "TextBox_Dim15_KeyPress", f.TextBox_Dim15, New KeyPressEventArgs("."c))
        Check(f.TextBox_Dim15.Text = "1.5", "point typed at the caret")
        f.TextBox_Dim14.Text = "0,5"
        Run(f, "TextBox_Dim14_Leave")
        Check(f.TextBox_Dim14.Text = "0.5", "comma value below one kept on leaving")
        f.TextBox_Dim14.Text = New String("9"c, 30)
        Try
            Run(f, "TextBox_Dim14_Leave")
        Catch ex As Exception
            Check(False, "leaving a box with 30 digits")
        End Try
        f.Dispose()
    End Sub

    Public Sub Test_DataWizard_Custom_Profile()
        Fresh_Folders("datawizard")
        Language_Stub()
        Start_Driver()
        bShareware = False
        Try
            iLanguage = 1
            iMatAnz = 0 : iCMatAnz = 0 : iCMat_Last_ID = 0 : iCMatColAnz = 40
            New_CMaterial("Profilwerkstoff")
            iCProfil_Anz = 0 : iCProfil_UniqueIDCounter = 0

            iDW_HAuswahl = 4 : iDataWizard_Mode = 1
            Dim w As New frm_sysalio_datawizard_edit
            w.Show()
            w.TextBox_HZ.Text = "Testprofil"
            w.TextBox_HZ_short.Text = "TP"
            iDW_MatAddTableNo = 2 : iDW_MatAddIndex = 1
            Run(w, "Material_Add")
            Run(w, "Button_Manager_SaveDB")
            Check(w.Button_SaveDB.Enabled = False, "a new profile without a size cannot be saved")

            qSizes.Enqueue("20") : qSizes.Enqueue("30")
            Run(w, "Button_Dim_Add_Click")
            Run(w, "Button_Dim_Add_Click")
            Check(iDW_TypAnz = 2, "two sizes added")
            Run(w, "Button_SaveDB_Click")
            w.Dispose()
        Finally
            bShareware = True
        End Try

        iCProfil_Anz = 0
        C_Profile_Load(sUserDataFolder & "\sfp-04.rdb")
        Check(iCProfil_Anz = 1 AndAlso sCProfil_Bez(1, 1) = "Testprofil", "custom profile reloaded")
        Check(iCProfil_TypAnz(1) = 2 AndAlso iCProfil_MatAnz(1) = 1, "two sizes and one material reloaded")
        Check(sCProfil_GeoData(1, 2, 0) = "30" AndAlso sCProfil_Mat(1, 1, 2) = "Profilwerkstoff", "size names and material reloaded")
        tDriver.Stop()
    End Sub

    'Removing a wizard material takes the one the grid shows selected, with its type rows, and leaves the grid whole.
    Public Sub Test_DataWizard_Material_Remove()
        Fresh_Folders("datawizard_matremove")
        Language_Stub()
        Start_Driver()
        iMatAnz = 0 : iCMatAnz = 0 : iCMat_Last_ID = 0 : iCMatColAnz = 40
        New_CMaterial("Werkstoff A") : New_CMaterial("Werkstoff B") : New_CMaterial("Werkstoff C")
        iDW_HAuswahl = 4 : iDataWizard_Mode = 1
        Dim w As New frm_sysalio_datawizard_edit
        w.Show()
        For i As Integer = 1 To 3
            iDW_MatAddTableNo = 2 : iDW_MatAddIndex = i
            Run(w, "Material_Add")
        Next
        qSizes.Enqueue("20") : qSizes.Enqueue("30")
        Run(w, "Button_Dim_Add_Click")
        Run(w, "Button_Dim_Add_Click")

        w.DataGridView_Mat.CurrentCell = w.DataGridView_Mat.Rows(1).Cells(2)   'the user picks the second material
        Run(w, "Button_Mat_Remove_Click")
        Check(iDW_MatAnz = 2 AndAlso w.DataGridView_Mat.ColumnCount = 6 AndAlso w.DataGridView_Mat.RowCount = 2, "grid refilled after the remove")
        Check(sDW_Typ(2, 1) = "20 - Werkstoff C" AndAlso sDW_Typ(3, 1) = "30 - Werkstoff A", "type rows of the second material removed")

        Check(w.DataGridView_Mat.Rows(0).Selected, "first row shown selected after the refill")
        Run(w, "Button_Mat_Remove_Click")
        Check(iDW_MatAnz = 1 AndAlso sDW_Mat(1, 2) = "Werkstoff C", "the selected first material removed")
        Check(sDW_Typ(1, 1) = "20 - Werkstoff C" AndAlso sDW_Typ(2, 1) = "30 - Werkstoff C", "its type rows removed with it")
        w.Dispose()
        tDriver.Stop()
    End Sub

    'A cross-section template in the wizard: its inputs are free dimensions, its results carry the technical-value codes of the template table.
    Public Sub Test_DataWizard_Template_Codes()
        Fresh_Folders("datawizard_template")
        Start_Init()
        Start_Driver()
        iDW_HAuswahl = 4 : iDataWizard_Mode = 1
        Dim w As New frm_sysalio_datawizard_edit
        w.Show()
        w.ComboBox_Templates.SelectedIndex = 1   'square bar (Calc_Vkt): input a, results 2..17; the question is confirmed
        Dim iCodes() As Integer = Template_TechnicalValues(1)
        Check(iDW_Standard_Start = 2 And iDW_Standard_End = 17 And iDW_GeoAnz = 18, "slots of the template")
        Check(sDW_GeoTypUnit(0, 1) = "1" And sDW_GeoTypUnit(0, 4) = CStr(iCodes(4)) And sDW_GeoTypUnit(0, 17) = CStr(iCodes(17)), "input free, results coded")
        Check(w.DataGridView_Dim.Columns(5).HeaderText.StartsWith(sTechnical_Values(iCodes(4), 1)), "result column named from the technical values")
        w.Dispose()
        tDriver.Stop()
    End Sub

    'A stock profile's material assignment: a cleared box is saved as "5" (not allowed) in sfp-01 (no licence gate here).
    Public Sub Test_SFP_Editor_Assignment()
        Fresh_Folders("sfp_editor")
        Start_Init()
        Start_Driver()
        sHAuswahl = "2" : iAuswahl = 1
        Dim iIndex As Integer = iSProfil_MatAnz(1) + 1   'size 2, material 1
        Dim f As New frm_sysalio_sfp_editor
        f.Show()
        With f.DataGridView_CheckBoxes
            .CurrentCell = .Rows(1).Cells(1)
            .CurrentCell.Value = False
        End With
        Run(f, "DataGridView_CheckBoxes_CellValueChanged", f.DataGridView_CheckBoxes, New DataGridViewCellEventArgs(1, 1))
        Run(f, "Button_Apply_Click")
        f.Dispose()
        sSProfil_Typ(1, iIndex, 16) = "0"
        S_Profile_Load(sUserDataFolder & "\sfp-01.rdb")
        Check(sSProfil_Typ(1, iIndex, 16) = "5", "cleared assignment saved and reloaded")
        tDriver.Stop()
    End Sub

    'Standard-profile settings go to sysalio.ini and come back at the next start.
    Public Sub Test_Settings_SFP_Saved()
        Fresh_Folders("settings_sfp")
        Start_Init()
        iSettings_SFP_StartMode = 1
        Dim f As New frm_sysalio_settings_sfp
        f.Show()
        f.RadioButton2.Checked = True
        f.TextBox_CutAdd.Text = "4"
        f.CheckBox_UseEndAdd.Checked = True
        Run(f, "Button_Apply_Click")
        f.Dispose()
        bUse_CutAdd_General = False : dCutAdd_General = 0 : bUse_EndAdd = False
        Start_Init()
        Check(bUse_CutAdd_General And dCutAdd_General = 4 And bUse_EndAdd, "settings read back at the start")
    End Sub

    'The data folder: locked in the shareware version; in the full version the databases follow into the new folder,
    'and the project-number rule is stored as 2, the value its readers expect.
    Public Sub Test_DataStructure_Folder()
        Dim sRoot As String = Fresh_Folders("datastructure")
        Start_Init()
        Start_Driver()
        Dim f As New frm_sysalio_datastructure
        f.Show()
        Check(bShareware And Not f.Panel_UserData.Enabled, "shareware: data folder locked")
        f.Dispose()

        Dim sNew As String = IO.Path.Combine(sRoot, "newdata")
        IO.Directory.CreateDirectory(sNew)
        bShareware = False
        Try
            sPDescr(1) = "P1"
            f = New frm_sysalio_datastructure
            f.Show()
            f.CheckBox_PDF_ShowButton.Checked = True
            f.Label_Path_UserData.Text = sNew
            f.RadioButton_RS2.Checked = True
            f.CheckBox_PDF_ShowButton.Checked = False
            f.CheckBox_PDF_ShowButton.Checked = True
            Check(f.Label_Path_UserData.Text = sNew And f.RadioButton_RS2.Checked And f.Panel_SubFolder.Enabled, "the PDF button tick keeps the dialog's edits")
            Run(f, "Button_Apply_Click")
            f.Dispose()
        Finally
            bShareware = True
        End Try
        For Each sName As String In {"sfp-01.rdb", "sfp-04.rdb", "sfp-07.rdb", "sfp-08.rdb", "sfp-09.rdb", "s_material.rdb", "c_material.rdb"}
            Check(IO.File.Exists(IO.Path.Combine(sNew, sName)), sName & " in the new folder")
        Next
        sUserDataFolder = "-" : iPDF_Rule_SubPath = 0
        Start_Init()
        Check(sUserDataFolder = sNew And iSProfil_Anz = 40 And iPDF_Rule_SubPath = 2, "new folder and rule read back at the start")
        sPDescr(1) = Nothing
        tDriver.Stop()
    End Sub

    'The profile editor: Apply is locked in the shareware version; in the full version the type row is saved to sfp-01.
    Public Sub Test_Profileditor_Pro_Saved()
        Fresh_Folders("profileditor")
        Start_Init()
        Start_Driver()
        sHAuswahl = "2" : iAuswahl = 1 : iSProfil_GeoPointer(1) = 1 : iSProfil_MatPointer(1) = 1 : sGFX_File = sSProfil_GFX(1)
        Dim f As New Form_SYSALIO_Profileditor_Pro
        f.Show()
        Check(Not f.Button_Apply.Enabled, "shareware: Apply locked")
        Using g As Graphics = f.CreateGraphics()   'no unit selected: the combo draws index -1
            Run(f, "ComboBox_Unit_BasicPrice_DrawItem", f.ComboBox_Unit_BasicPrice, New DrawItemEventArgs(g, f.Font, New Rectangle(0, 0, 80, 16), -1, DrawItemState.None))
        End Using
        f.Dispose()
        bShareware = False
        Try
            f = New Form_SYSALIO_Profileditor_Pro
            f.Show()
            f.TextBox_Supplier.Text = "Lieferant X"
            Run(f, "Button_Apply_Click")
            f.Dispose()
        Finally
            bShareware = True
        End Try
        sSProfil_Typ(1, 1, 2) = "-"
        S_Profile_Load(sUserDataFolder & "\sfp-01.rdb")
        Check(sSProfil_Typ(1, 1, 2) = "Lieferant X", "supplier saved and reloaded")
        tDriver.Stop()
    End Sub
End Module
