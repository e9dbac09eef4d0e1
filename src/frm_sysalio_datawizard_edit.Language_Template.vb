Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

#Region "Language"

    ''' <summary>
    ''' Each caption comes from a fixed index in the language tables. The stock-length and
    ''' allowance captions are shared with the profile editor.
    ''' </summary>
    Private Sub Language_Set()

        Me.Text = sLX_General(1)
        Label_Head.Text = sLX_DataWizard(1)
        Label_Step.Text = sLX_DataWizard(5)

        'Step 1: Bezeichnung, Icon, Grafik, Gehrungsschnitte, Vorlage
        Label_Def_HZ.Text = sLX_DataWizard(6)
        Label_HZ.Text = sLX_DataWizard(7) & ":"
        Label_HZ_short.Text = sLX_DataWizard_Dim(2)
        Label_Def_Icon.Text = sLX_DataWizard(8)
        Label_Def_Icon2.Text = sLX_DataWizard(9)
        Button_SetPath_Icon.Text = sLX_DataWizard(10)
        Button_Reset_Icon.Text = sLX_DataWizard(12)
        Label_Def_GFX.Text = sLX_DataWizard(13)
        Button_SetPath_GFX.Text = sLX_DataWizard(14)
        Button_Reset_GFX.Text = sLX_DataWizard(15)
        Label_Def_MC.Text = sLX_DataWizard(17)
        Label_MC.Text = sLX_DataWizard(18) & ":"
        Label_Def_Templates.Text = sLX_DataWizard(19)
        Label_Templates.Text = sLX_DataWizard(20) & ":"

        'Step 2: Werkstoffe und Grundeinstellungen
        Label_Def_Mat.Text = sLX_DataWizard(21)
        Button_Mat_Add.Text = sLX_DataWizard(22)
        Button_Mat_Remove.Text = sLX_DataWizard(23)
        RadioButton_HGW1.Text = sLX_DataWizard(24)
        RadioButton_HGW2.Text = sLX_DataWizard(25)
        Label_Def_General.Text = sLX_DataWizard(26)
        Label_Def_General2.Text = sLX_DataWizard(27)
        CheckBox_LL_1000.Text = sLX_ProfilEditor(33)
        CheckBox_LL_2000.Text = sLX_ProfilEditor(34)
        CheckBox_LL_3000.Text = sLX_ProfilEditor(35)
        CheckBox_LL_4000.Text = sLX_ProfilEditor(36)
        CheckBox_LL_5000.Text = sLX_ProfilEditor(37)
        CheckBox_LL_6000.Text = sLX_ProfilEditor(38)
        CheckBox_LL_8000.Text = sLX_ProfilEditor(39)
        CheckBox_LL_10000.Text = sLX_ProfilEditor(40)
        CheckBox_LL_12000.Text = sLX_ProfilEditor(41)
        CheckBox_LL_15000.Text = sLX_ProfilEditor(42)
        CheckBox_LL_18000.Text = sLX_ProfilEditor(43)
        Label_LL_User.Text = sLX_ProfilEditor(7) & ":"
        Label_LLmin.Text = sLX_PartEdit(33) & ":"
        Label_CutAdd.Text = sLX_PartEdit(34) & ":"
        Label_EndAdd.Text = sLX_ProfilEditor(31) & ":"
        Label_ClampAdd.Text = sLX_ProfilEditor(32) & ":"
        Button_SetAll_LL.Text = sLX_DataWizard(28)
        Button_SetAll_LLmin.Text = sLX_DataWizard(28)
        Button_SetAll_CutAdd.Text = sLX_DataWizard(28)
        Button_SetAll_EndAdd.Text = sLX_DataWizard(28)
        Button_SetAll_ClampAdd.Text = sLX_DataWizard(28)
        Button_SetAll_HZ_short.Text = sLX_DataWizard(28)

        'Step 3: Zusatzinformationen und Baugrößen
        Label_Def_Info.Text = sLX_DataWizard(29)
        Button_Info_Insert.Text = sLX_DataWizard(30)
        Button_Info_Add.Text = sLX_DataWizard(31)
        Button_Info_Edit.Text = sLX_DataWizard(32)
        Button_Info_Remove.Text = sLX_DataWizard(33)
        Label_Create_Dim.Text = sLX_DataWizard(34)
        Button_Dim_Insert.Text = sLX_DataWizard(35)
        Button_Dim_Add.Text = sLX_DataWizard(36)
        Button_Dim_Edit.Text = sLX_DataWizard(37)
        Button_Dim_Remove.Text = sLX_DataWizard(38)
        CheckBox_ColumnSize.Text = sLX_DataWizard(39)
        Button_Calc.Text = sLX_General(32)
        ToolTip1.SetToolTip(Button_Calc, sLX_DataWizard(63))
        ToolTip1.SetToolTip(Button_Dec_Plus, sLX_General(33))
        ToolTip1.SetToolTip(Button_Dec_Minus, sLX_General(34))
        ToolTip1.SetToolTip(Label_Dec, sLX_General(35))

        'Step 4: Halbzeug-spezifische Daten
        Label_HZ_Data.Text = sLX_DataWizard(40)
        Button_HZ_Edit.Text = sLX_DataWizard(41)
        Button_SFP_Editor.Text = sLX_DataWizard(42)
        CheckBox_ColumnSizeHZ.Text = sLX_DataWizard(39)
        ToolTip1.SetToolTip(Button_SetFav, sLX_DataWizard(45))
        ToolTip1.SetToolTip(Button_SetDisabled, sLX_DataWizard(46))
        ToolTip1.SetToolTip(Button_RemoveFlag, sLX_DataWizard(47))

        'Buttonbar
        Button_SaveDB.Text = sLX_DataWizard(43)
        Button_Exit.Text = sLX_DataWizard(44)

    End Sub

#End Region

#Region "Template"

    ''' <summary>
    ''' Applies the cross-section template of ComboBox_Templates (inverse of the map in
    ''' Fill_ComboBox_Templates). The inputs of the template's Calc_ routine are the columns 1 to
    ''' Start - 1, its results the columns Start to End; AutoCalcEnd = End + 1 locks them in the
    ''' dimension editor. With iDW_GeoAnz = 0 (a new template) the columns 1 to End are rebuilt.
    ''' </summary>
    Private Sub Set_Template()

        If iDW_Standard_ComboIndex >= 0 And iDW_Standard_ComboIndex <= 28 Then iDW_Standard_AqTyp = Template_AqTyp(iDW_Standard_ComboIndex)

        If iDW_Standard_AqTyp > 0 Then
            ' The input symbols (parameters of the Calc_ routine).
            Dim sSymbol() As String = Template_Inputs(iDW_Standard_AqTyp)
            ' The technical-value code of every slot, as the technical calculator labels them.
            Dim iCodes() As Integer = Template_TechnicalValues(iDW_Standard_AqTyp)
            iDW_Standard_Start = sSymbol.Length + 1
            iDW_Standard_End = iCodes.Length - 1
            iDW_AqTyp_AutoCalcEnd = iDW_Standard_End + 1

            If iDW_GeoAnz = 0 Then
                ' Inputs are free dimensions (code 1) in mm; results take their technical-value code.
                For i As Integer = 1 To iDW_Standard_End
                    sDW_GeoTypUnit(0, i) = "1"
                    If i < iDW_Standard_Start Then
                        sDW_GeoTypUnit(1, i) = sTechnical_Values(iCodes(i), 1)
                        sDW_GeoTypUnit(2, i) = sSymbol(i - 1)
                        sDW_GeoTypUnit(3, i) = "mm"
                    Else
                        sDW_GeoTypUnit(0, i) = CStr(iCodes(i))
                        sDW_GeoTypUnit(1, i) = "-"
                        sDW_GeoTypUnit(2, i) = "-"
                        sDW_GeoTypUnit(3, i) = "-"
                    End If
                Next
                iDW_GeoAnz = iDW_Standard_End + 1
            End If
            If bDW_Start = False Then bDW_Fill_DGV_Dim_Calc = True
        Else
            iDW_Standard_Start = 0
            iDW_Standard_End = 0
            iDW_AqTyp_AutoCalcEnd = 0
            If bDW_Info_RemoveAll Then iDW_GeoAnz = 1
        End If

        Fill_DGV_Info()
        Fill_DGV_Dim()
        Button_Manager_Info()
        Button_Manager_Dim()

    End Sub

#End Region

#Region "DGV"

    ' Mono's DataGridView throws on values past the last column (.NET ignores them), so a row gets
    ' only as many values as the grid has columns.
    Private Function DGV_Values(ByVal iCount As Integer, ByVal ParamArray oValues() As Object) As Object()
        If oValues.Length <= iCount Then Return oValues
        Dim oRow(iCount - 1) As Object
        Array.Copy(oValues, oRow, iCount)
        Return oRow
    End Function

#End Region

End Class
