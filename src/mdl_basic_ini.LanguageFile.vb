Partial Module mdl_basic_ini

    ' Verwaltung Sprachdateien: StartupPath\<lang>\language_<lang>.txt, one text a line:
    ' Tag<TAB>i<TAB>j<TAB>text. Tag is the array name without "sLX_", j is used only by MSG
    ' (1 title, 2.. text lines) and is "-" otherwise. The text is taken as it stands.
    Public Sub LanguageFile_Load()
        ' sTag and sText are filled from each grid row below; iX and iY are its first and second
        ' index columns.
        Dim sTag As String, sText As String
        Dim iX As Integer, iY As Integer

        ' Only "en" gives iLanguage 2. Every other code, including "de" or an empty value, gives
        ' 1.
        Select Case sLanguage
            Case "en"
                iLanguage = 2
            Case Else
                iLanguage = 1
        End Select

        ' sFName is not declared here, so this overwrites the shared variable that Check_Version,
        ' SW_Register and the order routines also set before their own DB_Load or DB_Save.
        sFName = Application.StartupPath & "\" & sLanguage & "\language_" & sLanguage & ".txt"
        Call DB_Load(sFName, vbTab)
        ' For a missing file DB_Load only shows its I/O message and leaves the previous grid: the
        ' texts loaded before stay.
        If Not FileExists(sFName) Then Exit Sub

        ' Every text array is emptied before the new file is read. A tag the new file lacks then
        ' leaves Nothing rather than the previous language's text. Array.Clear with aLX.Length
        ' also clears the two-dimensional sLX_MSG completely.
        For Each aLX As Array In New Array() {sLX_MSG, _
            sLX_PDescr, sLX_ShortDes, sLX_MatSelect, sLX_MatEdit, sLX_MatClasses, sLX_TolCalc, _
            sLX_ValueFinder, sLX_DeltaLCalc, sLX_DefCalc, sLX_TechCalc, sLX_AreaCalc, sLX_General, _
            sLX_Register, sLX_OrderAssistant, sLX_General_Settings, sLX_Main_Header_Label_Buttons, _
            sLX_Main_StatusBar, sLX_PrintProject, sLX_Main_PartsList, sLX_DGV_PartsList_Columns, _
            sLX_PartEdit, sLX_SYSALIO_StandardProps, sLX_ProfilEditor, sLX_ExchangeRates, sLX_Main_CutList, _
            sLX_DGV_CutList_Columns, sLX_DGV_OffcutList_Columns, sLX_DGV_OrderList_Columns, sLX_Main_Extras, _
            sLX_DataWizard, sLX_DataWizard_MC, sLX_DataWizard_AddInfo, sLX_DataWizard_Dim, sLX_DataWizard_HZ, _
            sLX_DataWizard_Temp, sLX_Main_Settings, sLX_ViewProps, sLX_DataStructure, sLX_Settings_SFP, _
            sLX_PrintMenu, sLX_Main_Help, sLX_Main_TT, sLX_Export, sLX_Import, sLX_AS_ProjectData, _
            sLX_AS_Import, sLX_Edition}
            Array.Clear(aLX, 0, aLX.Length)
        Next

        ' Rows whose tag matches no Case, such as headings or blank lines, fall through the Select
        ' and are ignored.
        For i1 = 0 To iDB_Field_ZeilenCount
            sTag = sDB_Field(i1, 0)
            ' DB_Load leaves the LF of each CR LF line end at the start of the next row's first
            ' column. For example, vbLf & "MSG" becomes "MSG" here, so the Case can match.
            If Left(sTag, 1) = vbLf Then sTag = Mid(sTag, 2)
            ' Val gives 0 for "-" or for text, so a row without a numeric index writes element 0.
            ' Every index must lie within its array's bounds, or the assignment throws.
            iX = Val(sDB_Field(i1, 1))
            iY = Val(sDB_Field(i1, 2))
            sText = sDB_Field(i1, 3)
            Select Case sTag
                ' MSG is the only two-dimensional table. iX is the message number; iY is 1 for the
                ' title and 2 or more for the text, as read by calls such as MsgBox(sLX_MSG(105,
                ' 2), ..., sLX_MSG(105, 1)).
                Case "MSG" : sLX_MSG(iX, iY) = sText
                Case "PDescr" : sLX_PDescr(iX) = sText
                Case "ShortDes" : sLX_ShortDes(iX) = sText
                Case "MatSelect" : sLX_MatSelect(iX) = sText
                Case "MatEdit" : sLX_MatEdit(iX) = sText
                Case "MatClasses" : sLX_MatClasses(iX) = sText
                Case "TolCalc" : sLX_TolCalc(iX) = sText
                Case "ValueFinder" : sLX_ValueFinder(iX) = sText
                Case "DeltaLCalc" : sLX_DeltaLCalc(iX) = sText
                Case "DefCalc" : sLX_DefCalc(iX) = sText
                Case "TechCalc" : sLX_TechCalc(iX) = sText
                Case "AreaCalc" : sLX_AreaCalc(iX) = sText
                Case "General" : sLX_General(iX) = sText
                Case "Register" : sLX_Register(iX) = sText
                Case "OrderAssistant" : sLX_OrderAssistant(iX) = sText
                Case "General_Settings" : sLX_General_Settings(iX) = sText
                Case "Main_Header_Label_Buttons" : sLX_Main_Header_Label_Buttons(iX) = sText
                Case "Main_StatusBar" : sLX_Main_StatusBar(iX) = sText
                Case "PrintProject" : sLX_PrintProject(iX) = sText
                Case "Main_PartsList" : sLX_Main_PartsList(iX) = sText
                Case "DGV_PartsList_Columns" : sLX_DGV_PartsList_Columns(iX) = sText
                Case "PartEdit" : sLX_PartEdit(iX) = sText
                Case "SYSALIO_StandardProps" : sLX_SYSALIO_StandardProps(iX) = sText
                Case "ProfilEditor" : sLX_ProfilEditor(iX) = sText
                Case "ExchangeRates" : sLX_ExchangeRates(iX) = sText
                Case "Main_CutList" : sLX_Main_CutList(iX) = sText
                Case "DGV_CutList_Columns" : sLX_DGV_CutList_Columns(iX) = sText
                Case "DGV_OffcutList_Columns" : sLX_DGV_OffcutList_Columns(iX) = sText
                Case "DGV_OrderList_Columns" : sLX_DGV_OrderList_Columns(iX) = sText
                Case "Main_Extras" : sLX_Main_Extras(iX) = sText
                Case "DataWizard" : sLX_DataWizard(iX) = sText
                Case "DataWizard_MC" : sLX_DataWizard_MC(iX) = sText
                Case "DataWizard_AddInfo" : sLX_DataWizard_AddInfo(iX) = sText
                Case "DataWizard_Dim" : sLX_DataWizard_Dim(iX) = sText
                Case "DataWizard_HZ" : sLX_DataWizard_HZ(iX) = sText
                Case "DataWizard_Temp" : sLX_DataWizard_Temp(iX) = sText
                Case "Main_Settings" : sLX_Main_Settings(iX) = sText
                Case "ViewProps" : sLX_ViewProps(iX) = sText
                Case "DataStructure" : sLX_DataStructure(iX) = sText
                Case "Settings_SFP" : sLX_Settings_SFP(iX) = sText
                Case "PrintMenu" : sLX_PrintMenu(iX) = sText
                Case "Main_Help" : sLX_Main_Help(iX) = sText
                Case "Main_TT" : sLX_Main_TT(iX) = sText
                Case "Export" : sLX_Export(iX) = sText
                Case "Import" : sLX_Import(iX) = sText
                Case "AS_ProjectData" : sLX_AS_ProjectData(iX) = sText
                Case "AS_Import" : sLX_AS_Import(iX) = sText
                Case "Edition" : sLX_Edition(iX) = sText
            End Select
        Next

        ' The edition suffix is added again, as the edition dialog's Apply does, so the title keeps
        ' it after a language switch.
        sSYSALIO_General = sLX_General(1)
        ' The base title from entry 1 was saved in sSYSALIO_General first, so calling this again
        ' does not append a second suffix. Basic is tested before Pro, so Basic wins if both flags
        ' are set. Entries 41, 40 and 43 hold the suffixes.
        If bSYSALIO_BasicEdition Then
            sLX_General(1) = sSYSALIO_General & sLX_General(41)
        ElseIf bASteel_Pro Then
            sLX_General(1) = sSYSALIO_General & sLX_General(40)
        Else
            sLX_General(1) = sSYSALIO_General & sLX_General(43)
        End If
    End Sub

End Module
