''' <summary>
''' A Friend module, so each member below exists once and is shared by every form in the assembly,
''' with no locking. Scalars start at 0, False or Nothing unless given a value here. Every
''' fixed-bound array is allocated, with all slots empty, when the module initializes, whether or
''' not its feature is ever opened. Bounds are inclusive upper indices: "(10 - 1)" gives 10 slots
''' (0..9) and "(20)" gives 21 slots (0..20).
''' </summary>
Friend Module mdl_sysalio_dim
    Public bGodMode As Boolean 'God Mode true or false

    Public bMouseLeft_BorderDown As Boolean 'Linke Maustaste runter oder nicht
    Public iTwinkleButtonCounter As Integer
    Public bBigFonts As Boolean

    'Units
    Public iDec As Integer
    Public iUnit_Mass As Integer 'Einheit der Masse: 0 -> g; 1 -> kg; 2 -> t/ 3 -> mg
    Public iUnit_Price As Integer 'Einheit des Preises: 0 -> Euro; l -> ¢
    Public sUnit_Length As String
    Public sUnit_Mass As String 'Maßeinheit f. Masse
    Public iDB_Count As Integer
    Public iDB_CountMax As Integer
    ''' <summary>
    ''' Ten slots (0..9), like sLX_PDescr below, so one index works in both.
    ''' </summary>
    Public sPDescr() As String = New String(10 - 1) {}

    'Sprache
    Public sLX_PDescr(10 - 1) As String


    'Projekt
    Public sSYSALIO_FileNameFull As String 'Pfad und Name der SYSALIO-Datei
    Public sSYSALIO_FileNameShort As String 'Pfad und Name der SYSALIO-Datei
    Public iRecentMax As Integer
    Public bLoadLast As Boolean
    Public bProjectLoaded As Boolean

    Public bProjectChanged_Save As Boolean 'Projekt wurde geändert -> Speicherung überprüfen
    Public bProjectChanged_Calc As Boolean 'Projekt wurde geändert -> Neuberechnung

    Public bRecent4 As Boolean

    ''' <summary>
    ''' Fifty slots (0..49), so a recent-file count used as an index here must stay at or below 50.
    ''' </summary>
    Public sRecent4(50 - 1) As String
    Public bPartsList_CopyTName As Boolean
    Public bPartsList_CopyHeaders As Boolean
    Public bPartsList_CopyProjectDescription As Boolean
    Public bPartsList_PrintProjectDescription As Boolean

    Public iPartsList_PrintFont As Integer
    Public iPartsList_PrinterOrientation As Integer

    Public bFillMode As Boolean

    'Schneidelisten
    Public iDB_Index As Integer 'Index für Einfügen

    Public iPartsList_GesAnzahl As Integer 'Wenn Druck über Faktor erfolgt, wird dieser entweder als Faktor oder als gesamt Anzahl anezeigt
    Public iPartsList_Count As Integer 'Anzahl gültiger SL-Einträge 

    Public iPartsList_CountMax As Integer 'Anzahl SL-Einträge 
    Public iPartsList_CutsTotal As Integer
    Public sG_Index As String

    Public bDelQuest As Boolean
    Public iCR_Current As Integer
    Public iDB_IndexTemp As Integer


    Public bPartsListPosEditor As Boolean
    Public iPartsListCellEdit_Row As Integer
    Public iPartsListCellEdit_Col As Integer
    Public sPartsListCellEdit_Col_Name As String
    Public iPartsListCellEdit_DBIndex As Integer


    Public iPL_E As Integer 'Pointer für Meldungsfenster mit Fehlermeldungen (PartsList)

    Public dPartsList_TotalMass_kg_HGW As Decimal
    Public dPartsList_TotalPrice As Decimal
    Public dPartsList_TotalMass_kg As Decimal
    Public dPartsList_TotalArea_m2 As Decimal
    Public dPartsList_TotalVolume_m3 As Decimal
    Public bPartsList_Show_AlphaBetaAlt As Boolean


    Public iSettings_SFP_StartMode As Integer
    Public iCutCalcMode As Integer
    Public bCutCalc_ShowSettingsSFP As Boolean
    Public bSettings_SFP_Canceled As Boolean
    Public iLL_CheckCounter As Integer
    Public sLL_Check As String
    Public sLL_Radio As String


    Public iPartsList_Faktor As Integer

    '+ Print
    'Schneidelisten Print Global

    Public bCutList_CopyTName As Boolean
    Public bCutList_CopyHeaders As Boolean
    Public bCutList_CopyProjectDescription As Boolean
    Public bCutList_CopyAddInfo As Boolean
    Public bCutList_PrintProjectDescription As Boolean
    Public iCutList_PrintFont As Integer
    Public iCutList_PrinterOrientation As Integer

    Public bCutList_PrintColDone As Boolean
    Public iCutList_ColDone_Wide As Integer

    'Schneidelisten

    Public iCutList_Count As Integer 'Anzahl gültiger SL-Einträge 
    Public iCutList_Count2 As Integer 'Anzahl gültiger SL-Einträge -> absolute Nr

    'Schneidelisten nach Schneidelängen


    Public bCutList_Show_AlphaBetaAlt As Boolean
    Public dAlphaAlt As Decimal
    Public dBetaAlt As Decimal

    Public iCutListViewMode As Integer

    Public bOverlength As Boolean
    Public iCL_ProfilTyp_Anz As Integer 'TypAnz
    Public bCalcSuccesfull As Boolean
    Public bShowCalcTime As Boolean

    Public bCalcExit As Boolean
    Public iCL_maxStck As Integer 'für den Durchlauf OptiScript

    Public bCutList_ShowSum As Boolean
    Public iCL_E As Integer 'Pointer

    Public bCutList_DGVColHeadClick As Boolean


    Public iCutListBar_HZ_Pointer As Integer
    Public iCutListBar_Bar_Pointer As Integer

    Public iCutListBar_Count As Integer 'Anzahl gültiger SL-Einträge 

    Public dCutListBar_TotalMass As Decimal
    Public dCutListBar_TotalPrice As Decimal
    Public bCutListBar_DGVColHeadClick As Boolean
    Public bCutListBar_NoBar As Boolean

    Public bCutListBar_Sum As Boolean
    Public iCutListBars_StangenAnz As Integer
    Public iCLB_Sum_StangenAnz As Integer
    Public iCLB_Sum_Bar_Pointer As Integer
    Public iCLB_Sum_Bar_Pointer_Old As Integer
    Public bOffCutList_CopyTName As Boolean
    Public bOffCutList_CopyHeaders As Boolean
    Public bOffCutList_CopyProjectDescription As Boolean
    Public bOffCutList_PrintProjectDescription As Boolean
    Public iOffCutList_PrintFont As Integer
    Public iOffCutList_PrinterOrientation As Integer

    Public iOffCutList_Count As Integer 'Anzahl gültiger SL-Einträge 
    Public dOffCutList_Summe_mG As Decimal
    Public dOffCutList_Summe_GP As Decimal
    Public bOffCutList_ShowSum As Boolean
    Public iOCL_E As Integer 'Pointer

    Public bOffCutList_DGVColHeadClick As Boolean


    Public bOrderList_CopyTName As Boolean
    Public bOrderList_CopyHeaders As Boolean
    Public bOrderList_CopyProjectDescription As Boolean
    Public bOrderList_PrintProjectDescription As Boolean
    Public iOrderList_PrintFont As Integer
    Public iOrderList_PrinterOrientation As Integer

    Public iOrderList_Count As Integer 'Anzahl gültiger SL-Einträge 
    Public dOrderList_Summe_mG As Decimal 'GGewicht 
    Public dOrderList_Summe_GP As Decimal 'Gesamtpreis 
    Public bOrderList_ShowSum As Boolean
    Public iOL_E As Integer 'Pointer

    Public bOrderList_DGVColHeadClick As Boolean

    'Profileditor
    Public bPartEdit_Start As Boolean
    Public bPartEdit_Canceled As Boolean
    Public iPartEditViewMode As Integer 'Einsteiger oder professioneller Modus
    Public bPartEditAddAlwaysExtended As Boolean 'Alwys extended add mode aktivieren
    Public iTableShowMode As Integer 'Tabell inline/extended anzeigen


    Public iPartEditMode As Integer
    Public iLTol1_Mode As Integer
    Public iLTol2_Mode As Integer

    Public sGFX_File As String
    Public sGFX_FullFileName As String
    Public sHAuswahl As String
    Public sHAuswahl_Last As String
    Public iAuswahl As Integer 'Auswahl des Materials in Profileditor
    Public iAuswahlButtonNr As Integer

    Public iAuswahlGFX_G_Typ As Integer 'Auswahl Typ + Geometriedaten abhängig vom jeweiligen Profil im GFX
    Public bDGV_Results_ClearOnly As Boolean
    Public bDGV_Properties_ClearOnly As Boolean

    Public bProfileData_Changed As Boolean
    Public bProfileData_ChangeMode As Boolean

    'Favouriten als Warenhaus
    Public bShowFavsOnly As Boolean
    Public bContainsFavs As Boolean
    Public bShowFavsOnly_Switched As Boolean

    'Data Status als Warenhaus - Default Profile ausblenden
    Public bShowDisabledData As Boolean
    Public bContainsDisabledData As Boolean
    Public bShowDisabledData_Switched As Boolean
    Public bActiveData_Disabled As Boolean
    Public iActiveData_Fav As Integer
    Public iTypIndex As Integer
    Public iTypIndexActual As Integer
    Public bMSG_Fav As Boolean

    'Profileditor Bereich Profildaten
    Public sLL_Choice As String

    Public dPE_Length_mm As Decimal
    Public dPE_CuttingLoss_Alpha As Decimal
    Public dPE_CuttingLoss_Beta As Decimal
    Public sPE_Tol_String_12_OT As String
    Public sPE_Tol_String_13_UT As String
    Public sPE_Tol_String_Tmp As String


    'Profileditor Bereich Tabellen Standardtoleranzen
    Public dPE_TolC_Length_Tol As Decimal

    'Profileditor Bereich Eingriffe
    Public dPE_Result_Ao_m2 As Decimal
    Public dPE_Result_V_m3 As Decimal
    Public dPE_Actual_Aq_m2 As Decimal
    Public dPE_Actual_Am_m2_m As Decimal
    Public dPE_Length_m As Decimal

    'Profileditor
    Public iView_ProfileData_HAuswahl As Integer 'aktiver HZ in PE
    Public iView_ProfileData_Auswahl As Integer 'aktives Profil in PE    
    Public iView_ProfileData_GeoPointer As Integer 'aktives Profil mit Beschrieb in Bereich GFX 
    Public iView_ProfileData_MatPointer As Integer 'aktives Profil mit Beschrieb in Bereich GFX

    Public iPE_Index As Integer 'Positions-Index für gewähltes Profil     
    Public iPE_PriceUnitPointerSYSALIO As Integer 'hält ein Preis-Unit-Pointer Nummer nach dem Speichern der Daten; schreibt dann in sysalio_prog.ini

    Public bPE_Data_OK As Boolean

    'ProfilEditor -> Dialogfenster Preisdefinition
    Public dPEdi_BarLength_mm As Decimal 'Stangenlänge
    Public dPEdi_Stange_KG As Decimal 'Stangengewicht in kg
    Public dPEdi_Stange_HGW As Decimal 'Stangengewicht nach HGW
    Public iPEdi_CurrencyPointer As Integer 'Pointer Price_Unit_Currency
    Public iPEdi_PriceUnitPointerSYSALIO As Integer 'hält ein Preis-Unit-Pointer Nummer nach dem Speichern der Daten; schreibt dann in sysalio_prog.ini, anschliessend wird die Variable umkopiert in Price_UnitPoiner
    Public bProfilEditor_Accept As Boolean
    Public iPE_Pro_InputError As Integer
    Public iEquate_LL_Pointer As Integer
    Public bProfileditor_Pro_Start As Boolean


    Public bUpdate_ExchangeRates As Boolean
    Public bExchangeRates_Changed As Boolean
    Public bExchangeRates_UpdateError As Boolean

    'Standard Stangenlängen
    Public bStBar_UseProjectSettings As Boolean 'Standard Stangenlängen -> Checkbox
    Public bStBar_UseProjectSettings_Tmp As Boolean
    Public iStdBar_Default_PriceUnitPointerSYSALIO As Integer
    Public iStdBar_Project_PriceUnitPointerSYSALIO As Integer
    Public bStdBar_Changed As Boolean

    Public sStdBar_Descr As String
    Public dStdBar_BasicPrice As Decimal
    Public iStdBar_PriceUnitPointerSYSALIO As Integer
    Public dStdBar_kgm As Decimal
    Public dStdBar_Length As Decimal
    Public dStdBar_LLmin As Decimal
    Public dStdBar_CutAdd As Decimal
    Public dStdBar_EndAdd As Decimal
    Public dStdBar_ClampAdd As Decimal


    'Einheiten Stangenpreis am Meter
    Public iUnit_BasicPrice_Count As Integer
    'Einheiten für diverse technische Werte
    Public iTechnical_Values_Count As Integer
    'Einheiten für Längenangaben
    Public iUnit_Length_Count As Integer
    Public iUnit_Mass_Count As Integer
    Public iUnit_Mass_Pointer As Integer
    Public iUnit_Area_Count As Integer
    Public iUnit_Area_Pointer As Integer
    Public iUnit_Area_Pointer_PartsList As Integer
    Public iUnit_Volume_Count As Integer
    Public iUnit_Volume_Pointer As Integer
    Public iUnit_Volume_Pointer_PartsList As Integer


    'Definitionen Modul DEF

    Public dEMasse As Decimal
    Public dEMasse_HGW As Decimal
    Public dEPreis_EUR As Decimal
    Public sBezK_Tmp As String
    Public iBezK_Tmp_Auswahl As Integer
    Public iSD_BezK_Tmp_Auswahl As Integer 'Auswahl bei Standard-Daten Standard-Profilbezeichnung
    Public bSD_BezK_changed As Boolean 'Wechsel zu einer Standard-Profilreihe

    Public lTmpProfil_UniqueIDCounter As Long
    Public iTmpProfil_Anz As Integer
    Public sTmpProfil_Version As String


    Public lSProfil_UniqueIDCounter As Long
    Public iSProfil_Anz As Integer
    Public bSProfil_CorrectVersion As Boolean

    Public iSProfil_UniqueIDCounter As Integer

    Public lVAProfil_UniqueIDCounter As Long
    Public iVAProfil_Anz As Integer
    Public bVAProfil_CorrectVersion As Boolean
    Public iVAProfil_UniqueIDCounter As Integer

    Public lAluProfil_UniqueIDCounter As Long
    Public iAluProfil_Anz As Integer
    Public bAluProfil_CorrectVersion As Boolean
    Public iAluProfil_UniqueIDCounter As Integer

    Public lBrassProfil_UniqueIDCounter As Long
    Public iBrassProfil_Anz As Integer
    Public bBrassProfil_CorrectVersion As Boolean
    Public iBrassProfil_UniqueIDCounter As Integer

    Public iCProfil_UniqueIDCounter As Integer ' hält die Index-Nummer der nexten freien UniqueID
    Public iCProfil_Anz As Integer
    Public sCProfil_IconFullFileName As String
    Public bCProfil_CorrectVersion As Boolean


    'DefinitionsAssistent
    Public iDataWizard_Auswahl As Integer
    Public iDataWizard_Mode As Integer

    Public sMC_Set_FullFileName As String
    Public bDW_Start As Boolean
    Public iDW_HAuswahl As Integer
    Public iDW_LastStep As Integer
    Public iDW_LastWidth As Integer
    Public iDW_LastHeight As Integer

    'Profil
    Public sDW_Bez As String 'Profilbeschrieb
    Public sDW_BezK As String 'Profilbezeichnung; Kurzbez der Profilreihe mit bestehendem bzw. neu hinzu gefügten Profilnamen
    Public sDW_BezK_New As String 'neuer Profilname
    Public iDW_MatAnz As Integer
    Public iDW_Mat_CurrentRow As Integer
    Public iDW_Mat_Index As Integer

    Public iDW_MatAddTableNo As Integer
    Public iDW_MatAddIndex As Integer
    Public iDW_UID As Integer 'UniqueID
    Public iDW_TypAnz As Integer 'TypAnz
    Public iDW_GeoAnz As Integer
    Public iDW_MatPointer As Integer

    Public sDW_GFXFile As String
    Public sDW_IconFile As String 'Bild im Projekt (alleine)
    Public sDW_IconFullFileName As String 'Projekt-Icon fullFileName
    Public iDW_MiterCutSet As Integer

    Public sDW_DefaultChoice_LL As String
    Public sDW_Default_LL_mm As String
    Public sDW_Default_LLmin As String
    Public sDW_Default_CutAdd As String
    Public sDW_Default_EndAdd As String
    Public sDW_Default_ClampAdd As String

    'Profil

    Public iDW_Length_InputError As Integer

    Public iDW_Info_CurrentRow As Integer
    Public bDW_Info_ListPosEditor As Boolean
    Public iDW_Info_Index As Integer 'für LISTENPOS!
    Public bDW_Info_RemoveAll As Boolean

    'Zusatzinfo
    Public iDataWizard_AddInfo_Mode As Integer 'Inline oder Extended AddInfo DGV
    Public iDW_AddInfo_Pointer As Integer
    Public bDW_AddInfo_Changed As Boolean
    Public bDW_AddInfo_ClearData As Boolean
    Public bDW_AddInfo_Start As Boolean

    'Dimensionen
    Public iDataWizard_Dim_Mode As Integer 'GeoMode: Grunddimensionen oder benutzerdefinierte Dimensionen                                         

    Public bDW_Dim_Changed As Boolean
    Public iDW_Dim_CurrentRow As Integer
    Public bDW_Dim_ListPosEditor As Boolean
    Public iDW_Dim_Index As Integer 'für LISTENPOS!    
    Public iDW_Textbox_Dim_Index As Integer
    Public iDW_HZ_Index As Integer

    ''' <summary>
    ''' Typed Decimal despite the i prefix, so fractions are kept. Assigning it to an Integer rounds
    ''' to the nearest whole number, halves to even.
    ''' </summary>
    Public iDW_m As Decimal
    Public iDW_Standard_AqTyp As Integer
    Public iDW_Standard_Dec As Integer
    Public iDW_Standard_ComboIndex As Integer
    Public iDW_Standard_Start As Integer
    Public iDW_Standard_End As Integer

    Public bDW_Fill_DGV_Dim_Calc As Boolean


    Public bDW_AutoCalc_Error As Boolean

    Public bDW_to_PEpro As Boolean
    Public iDW_AqTyp_AutoCalcEnd As Integer

    'MaterialEditor
    'Standard Tabelle
    Public iSMatAnz As Integer
    Public iSMatColAnz As Integer
    Public bSMaterial_CorrectVersion As Boolean

    'Custom Tabelle
    Public iMaterialEditor_Mode As Integer 'Auswahl der Tabelle welcher bearbeitet wird; SMat, CMat usw.
    Public iMaterialEditor_MCShow As Integer 'Material-Liste oder Material-Class wird angezeigt
    Public iMaterialEditor_Index As Integer
    Public iMatSelectTmp_CurrentRow As Integer
    Public sMatView_Index As String
    Public iMaterialEditor_ViewMode As Integer 'Auswahl ob einfach oder inlcuded Zussaminfo angezeigt werden soll

    Public iMaterialEditor_EditMode As Integer 'hält die Information ob Datenzegile aktiv neu oder uverändert angehängt werden sollen; Standard 1
    Public bMaterialEditor_Changed As Boolean

    Public iMaterialEditor_TypPointer As Integer
    Public iCMatAnz As Integer
    Public iCMatColAnz As Integer
    Public bCMaterial_CorrectVersion As Boolean
    Public iCMat_Last_ID As Integer

    'ProfileEditor Toleranzrechner
    Public bTolCalc_Initiated As Boolean
    Public iTolC_Mode As Integer 'welche Berechnung wird durchgeführt -> Standard -> Default Value 
    Public iTolClass As Integer
    Public dTolC_Length As Decimal
    Public dTolC_Radius As Decimal
    Public dTolC_ALength As Decimal
    Public dTolC_Angle As Decimal

    'ProfileEditor Valuefinder
    Public iVF_Types_Count As Integer
    Public iVF_Typ As Integer
    Public iVF_CalcMode As Integer 'Berechnungstyp: Value -> Tol / Tol -> Value
    Public dVF_Value As Decimal
    Public dVF_Tol_Percent As Decimal
    Public dVF_Tol_Value As Decimal
    Public dVF_TempTol As Decimal
    Public bVF_SearchSuccessful As Boolean
    Public iVF_HitsCount As Integer
    Public bVF_CheckTyp As Boolean
    Public sVF_GFX_File As String
    Public iScrollTo_DGV_Row As Integer
    Public iVF_Search_Expanded As Integer 'Modus der Suche; einfach oder alle Optionen angezeigt

    Public bVF_Search_Steel As Boolean
    Public bVF_Search_Stainless As Boolean
    Public bVF_Search_Alu As Boolean
    Public bVF_Search_Brass As Boolean
    Public bVF_Search_User As Boolean


    Public iVF_HAuswahl As Integer
    Public iVF_Auswahl As Integer
    Public sVF_Profil_Bez As String

    'Längendehnung Calc
    Public bDeltaLCalc_Start As Boolean
    Public iDeltaLCalc_MatTableNo As Integer
    Public iDeltaLCalc_MatIndex As Integer
    Public bDeltaLCalc_AutoAlpha As Boolean
    Public dDeltaLCalc_L0 As Decimal
    Public dDeltaLCalc_T0 As Decimal
    Public dDeltaLCalc_Tmin As Decimal
    Public dDeltaLCalc_Tmax As Decimal
    Public dDeltaLCalc_Alpha_Tmin As Decimal
    Public dDeltaLCalc_Alpha_Tmax As Decimal
    Public dDeltaLCalc_DeltaT As Decimal
    Public dDeltaLCalc_DeltaTmin As Decimal
    Public dDeltaLCalc_DeltaTmax As Decimal
    Public dDeltaLCalc_DeltaL_Tmin As Decimal
    Public dDeltaLCalc_DeltaL_Tmax As Decimal
    Public dDeltaLCalc_DeltaL_Tminmax As Decimal
    Public dDeltaLCalc_Lmin As Decimal
    Public dDeltaLCalc_Lmax As Decimal
    Public iDeltaLCalc_Dec As Integer
    Public iDeltaLCalc_SYSALIO_HAuswahl As Integer
    Public iDeltaLCalc_SYSALIO_Auswahl As Integer
    Public iDeltaLCalc_SYSALIO_MatID As Integer
    Public sDeltaLCalc_SYSALIO_MatID As String

    'Definitionsberechnung
    Public iDefCalc_Dec As Integer
    Public iDefCalc_HAuswahl As Integer
    Public iDefCalc_Auswahl As Integer
    Public iDefCalc_DataMode As Integer 'Standarddaten/Benutzerdaten

    Public bDefCalc_CallFromDefCalc As Boolean
    Public sDefCalc_HZ As String
    Public sDefCalc_GFX_FullFileName
    Public iDefCalc_GeoPointer As Integer
    Public iDefCalc_MatPointer As Integer
    Public sDefCalc_MatID As String
    Public sDefCalc_MatBez As String
    Public dDefCalc_kgm As Decimal
    Public dDefCalc_I As Decimal
    Public dDefCalc_IyIz As Decimal
    Public dDefCalc_Iy As Decimal
    Public dDefCalc_Iz As Decimal
    Public dDefCalc_I_Calc_cm4 As Decimal
    Public dDefCalc_W As Decimal
    Public dDefCalc_WyWz As Decimal
    Public dDefCalc_Wy As Decimal
    Public dDefCalc_Wz As Decimal
    Public dDefCalc_W_Calc_cm3 As Decimal
    Public dDefCalc_EModul As Decimal
    Public dDefCalc_Re As Decimal
    Public dDefCalc_L_mm As Decimal
    Public dDefCalc_L1_mm As Decimal
    Public dDefCalc_L2_mm As Decimal
    Public dDefCalc_XPos_mm As Decimal
    Public dDefCalc_Dzul As Decimal
    Public dDefCalc_Eta_zul_mm As Decimal
    Public dDefCalc_F_N As Decimal
    Public dDefCalc_q_N_m As Decimal
    Public dDefCalc_FA_N As Decimal
    Public dDefCalc_FB_N As Decimal
    Public dDefCalc_FPos_mm As Decimal
    Public dDefCalc_Mbmax_Nm As Decimal
    Public dDefCalc_SigmaBmax_N_mm2 As Decimal
    Public dDefCalc_m_kg As Decimal
    Public dDefCalc_FG_N As Decimal
    Public dDefCalc_Eta_G_mm As Decimal
    Public dDefCalc_Eta_F_mm As Decimal
    Public dDefCalc_Eta_ges_mm As Decimal
    Public dDefCalc_Eta_max_mm As Decimal
    Public dDefCalc_Eta_XPos_mm As Decimal
    Public dDefCalc_X_max_mm As Decimal
    Public dDefCalc_alphaA As Decimal
    Public dDefCalc_alphaB As Decimal
    Public dDefCalc_alphaXPos As Decimal


    'Techn.-Werte-Rechner
    Public iTechCalc_Dec As Integer
    Public bTechCalc_Start As Boolean
    Public iTC_Standard_ComboIndex As Integer 'Hält den Index zu GeoType in SD; wird in die Variable geschrieben, welche Inhalt von GeoTyp in PE wiederspiegelt
    Public iTC_Standard_AqTyp As Integer
    Public iTC_Standard_Start As Integer
    Public iTC_Standard_End As Integer


    Public sTC_GFXFile As String
    Public iTC_GeoAnz As Integer 'Anzahl dimensionen
    Public bTC_Input_Error As Boolean 'False = Berechnung OK

    Public iTC_MatTableNo As Integer 'Hält die Info ob Standard oder Custom-Datensatz; 1 für Standard; 2 für custom
    Public iTC_MatIndex As Integer 'Hält den Index des gewählten Materials; Index stimmt überein mit iCustomTab;

    Public dTC_Rho_kg_dm3 As Decimal 'Massendichte
    Public dTC_Length_mm As Decimal
    Public dTC_Length_m As Decimal
    Public dTC_Ua_mm As Decimal 'Umfang
    Public dTC_Aq_mm2 As Decimal
    Public dTC_Aq_m2 As Decimal
    Public dTC_Aoa_m2 As Decimal 'Oberflächeninhalt
    Public dTC_Volume_mm3 As Decimal
    Public dTC_Volume_dm3 As Decimal
    Public dTC_Volume_m3 As Decimal
    Public dTC_Mass_g As Decimal
    Public dTC_Mass_kg As Decimal
    Public dTC_kgm As Decimal

    Public iTC_Unit_Area_Aoa_Pointer As Integer
    Public iTC_Unit_Area_Aq_Pointer As Integer
    Public iTC_Unit_Volume_Pointer As Integer
    Public iTC_Unit_Mass_Pointer As Integer
    Public bTechCalc_ZoomWindow_GFX_Show As Boolean


    'Flächencalc
    Public iAreaCalc_Dec As Integer
    Public iAreaCalc_Auswahl As Integer
    Public iAreaCalc_TypeCount As Integer
    Public iAreaCalc_Unit_A_Pointer As Integer
    Public iAreaCalc_Unit_Ages_Pointer As Integer
    Public iAreaCalc_Unit_L_Pointer As Integer

    Public dAreaCalc_A_Anz As Decimal
    Public dAreaCalc_A_m2 As Decimal
    Public dAreaCalc_Ages_m2 As Decimal
    Public dAreaCalc_A As Decimal
    Public dAreaCalc_Ages As Decimal

    Public iAreaCalc_ResultsCount As Integer
    Public bAreaCalc_ZoomWindow_GFX_Show As Boolean

    'Einstellungen
    Public iViewPropMode As Integer 'globale Einstellungen
    Public iViewProp_Ref As Integer
    Public bPrintLogo As Boolean
    Public sLogoFileName As String
    Public sLogoFileName_New As String
    Public bViewProps_Start As Boolean
    Public bResetLogo As Boolean
    Public bViewProps_Apply As Boolean
    Public bBar_GFX_RL As Boolean


    'Druck
    Public iPrintListType As Integer

    Public bPrintProjectDescription As Boolean


    Public iPrinterOrientation As Integer '0 = Hoch; 1 = Quer

    Public sLangOld As String 'Sprache für Umschalten

    Public sPartsListUnit_mass As String 'Einheit der Masse
    Public sPartsListUnit_price As String 'Einheit des Preises


    'PDF-Einstellungen
    '##########################################
    Public bDS_ShowPDF_Button As Boolean
    Public bPartsList_ShowPDF_Button As Boolean
    Public sDS_PDF_BasePath As String 'BasisPfad
    Public iPDF_Rule_SubPath As Integer 'Bindestrich/Seperator oder nicht verbinden
    Public iPDF_SubPathLength As Integer 'einstellbar; Anzahl Zeichen
    Public iPDF_Rule_FileName As Integer 'Bindestrich/Seperator oder nicht verbinden
    Public sDS_PDF_LinkChar As String 'Verbindungszeichen
    Public sPDF_ZNr As String
    Public sPDF_Descr As String

    'CutAdd
    '##########################################
    Public sUserDataDolder_Old As String
    Public bUse_CutAdd_General As Boolean
    Public dCutAdd_General As Decimal
    Public sCutAdd_General As String

    Public bSettings_SFP_Start As Boolean

    '##########################################
    Public bUse_ClampAdd As Boolean
    Public bUse_ClampAdd_Default As Boolean
    Public dClampAdd_Default As Decimal
    Public bUse_EndAdd As Boolean
    Public bUse_EndAdd_Default As Boolean
    Public dEndAdd_Default As Decimal
    Public bIgnoreClampAdd As Boolean

    '##########################################
    Public iPrintReport_Type As Integer


    'SFP
    '################################
    Public iSFP_CellEdit_Row As Integer
    Public iSFP_CellEdit_Col As Integer

    Public iSFP_MatAnz As Integer
    Public iSFP_TypAnz As Integer
    Public iSFP_TypIndex As Integer
    Public bSFP_ShowFavs As Boolean
    Public bSFP_DataChanged As Boolean
    Public iSBiProfilID As Integer 'Pro_Bez
    Public iSBiMatNr_neu As Integer 'neuster MatNr
    Public iSBMatRecordNo As Integer


    'Material
    Public iMatAnz As Integer
    Public iMatColAnz As Integer

    Public sMatPath As String 'Kompletter Pfad zum Material auf Laufwerk
    Public sFindString As String
    Public bFindMat As Boolean
    Public bMatChanged As Boolean


    Public bS_EditMode As Boolean

    Public iTB_Selected As Integer

    Public iSeite As Integer
    Public iSeitenAnz As Integer
    Public iResultsPerPage As Integer
    Public iPrintResultCounter As Integer
    Public iPrint_MaxBreite As Integer
    Public iPrint_MaxBreite_verfuegbar As Integer
    Public dPrint_Massstab As Decimal
    Public iPrint_BreitenSumme As Integer
    Public iPrint_BreitenRest As Integer
    Public iPrint_SPAnz As Integer
    Public iFontSize As Integer
    Public iZH As Integer
    Public sPartsList_PrintColAlignment As String
    Public iPartsList_GFX_PrintSize As Integer
    Public iCutList_GFX_PrintSize As Integer
    Public iOffCutList_GFX_PrintSize As Integer
    Public iOrderList_GFX_PrintSize As Integer
    Public iStringLength As Integer
    Public iPosLeft As Integer


    'Titelleiste
    Public sCLB_TotalMass As String
    Public sCLB_TotalPrice As String
    Public bCLB_PrintAll As Boolean

    Public iCLB_Sum_StangenAnz_Counter As Integer

    Public bPrint_NextBar As Boolean
    Public bPrint_onlySum_on_NextPage As Boolean
    Public iPrint_CutListBar_Sum_Mode As Integer

    'Druck
    '################################
    Public iSpecialChars_Count As Integer

    'Import/Export
    '################################
    Public bImport_Start As Boolean
    Public bPartsList_ExportProjectDescription As Boolean
    Public bPartsList_ExportTName As Boolean
    Public bPartsList_ExportHeaders As Boolean
    Public sSYSALIO_ExportFileNameFull As String 'Exportpfad
    Public sSYSALIO_ExportFileNameShort As String
    Public sSYSALIO_ExportFileNameXS As String

    Public iSYSALIO_ExportMode As Integer '0: Excel; 1: Text; 2: xsheet
    Public iSYSALIO_ImportColAnz As Integer

    Public sSYSALIO_ImportFileNameFull As String 'Exportpfad bei Import
    Public sSYSALIO_ImportFileNameShort As String

    Public bAppendImportedFile As Boolean 'Bei Import Positionsdaten anhängen oder nicht

    Public bPartsListPos_was_imported As Boolean
    Public iPartsListPos_same_imported_Mat_Count As Integer

    Public bSYSALIO_Import_Pos_Adjusting As Boolean

    Public iImport_Separator As Integer

    Public bImport_DeleteColumnHeader As Boolean
    Public iImport_SortMode As Integer
    Public iImport_Tol_Error As Integer

    Public sImport_TolString_OT As String
    Public sImport_TolString_UT As String
    Public sImport_TolString As String

    Public bImport_RemoveQuotes As Boolean
    Public iImport_DecimalSeparator As Integer

    'Import Konfiguration Datensatz
    Public iImp_Config_Anz As Integer
    Public iImp_Config_Anz_Tmp As Integer
    Public sImp_Config_FileNameFull As String
    Public sImp_Config_FileNameShort As String
    Public bImp_Config_AutoExtend As Boolean
    Public bImp_AutoExtend_Confirmation As Boolean
    Public iImp_Config_UseConfigurationFile As Integer

    Public iImp_Assignments_Index As Integer
    Public iImp_Assignments_CurrentRow As Integer
    Public bImp_Assignments_Changed As Boolean


    Public iSFP_Assigments_Mode As Integer
    Public bASteel_Override_PD As Boolean
    Public sAS_PD_Print As String
    Public iAS_Tol_Error As Integer
    Public sAS_TolString_OT As String
    Public sAS_TolString_UT As String
    Public sAS_TolString As String


    Public sASImp_Config_FileNameFull As String
    Public dAS_Gehrungsgrenzwinkel As Decimal
    Public bAS_FL_OK As Boolean
    Public sAS_FL_Tmp As String
    Public iAS_Dec_Gehrungswinkel As Integer
    Public iAS_Dec_Gehrungswinkel_Tmp As Integer
    Public iAS_MLA_Error As Integer
    Public sAS_LastImportedFileNameFull As String

    Public bDimensionFound As Boolean
    Public bMatNotFound As Boolean
    Public iMatNotFound_Anz As Integer
    Public sASteel_Tmp_HZ As String
    Public bASteel_Pro As Boolean

    'SYSALIO Editionen
    Public bSYSALIO_BasicEdition As Boolean
    Public sSYSALIO_General As String
    Public bSYSALIO_UpgradeEdition As Boolean
    Public bSYSALIO_Upgrade_To_Standard As Boolean
    Public bSYSALIO_Upgrade_To_Professional As Boolean


    '############################################

    'GFX
    '################################
    Public bZoomWindow_GFX_Show As Boolean

    'Parameters
    '###################################################################################### 

    Public P_Bitmap(202 - 1) As Bitmap

    'Graphics
    '###################################################################################### 

    Public G_Bitmap(1000 - 1) As Bitmap

    '######################################################################################
    'Dimensionen
    '######################################################################################

    'Schriftgrößen für Bildschirmausgabe
    Public iFH0 As Integer = 16
    Public iFH1 As Integer = 14
    Public iFH2 As Integer = 12
    Public iFTB As Integer = 11
    Public iFTX As Integer = 10
    '######################################################################################
    Public iPL_ColAnz As Integer = 32 'Ursprung: 26
    'All projektdata
    Public sSYSALIO_PartsList(20001 - 1, iPL_ColAnz) As String 'Projektdatei word komplett in diesem Array gespiehcert

    ''' <summary>
    ''' Every array bounded by iPL_ColAnz gets iPL_ColAnz + 1 slots: 33 with the value 32, indices
    ''' 0..32, the same columns as sSYSALIO_PartsList (20001 × 33 = 660,033 slots). The bound is read
    ''' once, while the module initializes. iPL_ColAnz must stay declared above these arrays,
    ''' because a later position leaves it 0 at that moment and each array gets a single slot.
    ''' Assigning it later resizes nothing, so a loop using a larger value would index past the end.
    ''' </summary>
    Public iPartsList_ColWidth(iPL_ColAnz) As Integer
    Public iPartsList_ColPos(iPL_ColAnz) As Integer 'Spaltenverschiebung
    Public bPartsList_ColVisible(iPL_ColAnz) As Boolean
    Public bPartsList_ColUnitVisible(iPL_ColAnz) As Boolean

    ''' <summary>
    ''' One row of sSYSALIO_PartsList with the same 33 slots, so a full row copies in or out column for
    ''' column.
    ''' </summary>
    Public sSYSALIO_PartsListTemp(iPL_ColAnz) As String 'Datensätze für Sortiertool + Bearbeitungsdatensätze
    Public sCellText_PL(iPL_ColAnz) As String

    Public iPartsList_MultiPos(10 - 1) As Integer 'Fehlermeldunge

    'Effizienzrechnung In Profile(Array ist dim nur als AI_Pointer
    Public dEffizienzField(6 - 1, 4 - 1) As Decimal

    'Protoyp
    '#########################################################
    'Zwichenspeicher nur für Schneidliste
    Public iCutList_ColWidth(25 - 1) As Integer
    ''' <summary>
    ''' 25 entries, one per sSYSALIO_CutList column, as in the other three CutList column arrays.
    ''' </summary>
    Public iCutList_ColPos(25 - 1) As Integer 'Spaltenverschiebung
    Public bCutList_ColVisible(25 - 1) As Boolean
    Public bCutList_ColUnitVisible(25 - 1) As Boolean

    ''' <summary>
    ''' 10000 rows (0..9999) by 25 columns (0..24). The row index is shared with iSYSALIO_CutList,
    ''' sSYSALIO_CutListBars, the four cutting-loss arrays and iCL_ProfilTyp_Field, which all have 10000
    ''' rows, so one index addresses the same entry in each. A count used to append a row must stay
    ''' below 10000.
    ''' </summary>
    Public sSYSALIO_CutList(10000 - 1, 25 - 1) As String 'Projektdatei word komplett in diesem Array gespeicher

    Public iSYSALIO_CutList(10000 - 1, 3 - 1) As Integer 'Integer Werte
    Public sSYSALIO_CutListBars(10000 - 1) As String 'Datensätze für Sortiertool + Bearbeitungsdatensätze

    Public dSYSALIO_CutList_CuttingLoss_Alpha(10000 - 1) As Decimal
    Public dSYSALIO_CutList_CuttingLoss_Beta(10000 - 1) As Decimal
    Public dSYSALIO_CutList_CuttingLoss_Alpha2(10000 - 1) As Decimal
    Public dSYSALIO_CutList_CuttingLoss_Beta2(10000 - 1) As Decimal

    'iCField = Integerfeld für Listfeld -> Pointer
    Public iCField_PL_ID(10 - 1) As Integer 'Laufnummer Partsliste
    Public iCField_PL_SubID(10 - 1) As Integer 'Laufnummer Partsliste
    Public iCField_PTyp_ID(10 - 1) As Integer 'Profiltyp
    Public iCField_LL_ID(10 - 1) As Integer 'Lieferlänge in Partsliste
    Public iCField_PL_ID2(10 - 1) As Integer 'Laufnummer Partsliste
    Public iCField_PL_SubID2(10 - 1) As Integer 'Laufnummer Partsliste
    Public iCField_PTyp_ID2(10 - 1) As Integer 'Profiltyp
    Public iCField_LL_ID2(10 - 1) As Integer 'Lieferlänge

    Public iCL_ProfilTyp_Field(10000 - 1, 5 - 1) As Integer 'Integerfeld für Listfeld -> Zurückschreiben in Projektdatei
    ''' <summary>
    ''' Ten slots, the same first bound as the iCField_ arrays, the dCL_ arrays, iCutPosAnzahl,
    ''' iSchnittschemaAnz and the sCLB_dyn_ tables. One index 0..9 therefore refers to the same
    ''' entry in each, and an index above 9 fits none of them.
    ''' </summary>
    Public dCL_Lieferlaenge(10 - 1) As Decimal
    Public dCL_Lieferlaenge2(10 - 1) As Decimal
    Public dCL_EndAdd(10 - 1) As Decimal 'Parameter Endaddaption welcher nicht änderbar ist 
    Public dCL_CutAdd(10 - 1) As Decimal
    Public dCL_ClampAdd(10 - 1) As Decimal
    Public dCL_LLmin(10 - 1) As Decimal

    Public sCellText_CL(26 - 1) As String 'max. hat das Array Schneidliste 25 Spalten -> bei Array anfang bei 0

    Public iCutList_SortField(26 - 1) As Integer

    ''' <summary>
    ''' 100 slots. This array and its _CutAdd partner on the next line share the index range 0..99.
    ''' </summary>
    Public sCutListBar_HZ_Field(100 - 1) As String
    Public sCutListBar_HZ_Field_CutAdd(100 - 1) As String
    Public sCellText_CLBar(26 - 1) As String

    Public iCutPosAnzahl(10 - 1) As Integer

    ''' <summary>
    ''' 10 × 10000 = 100,000 slots. The first index has the same range as dCL_Lieferlaenge, the
    ''' second the same as a cut-list row.
    ''' </summary>
    Public sCLB_dyn_PL_Pos(10 - 1, 10000 - 1) As String
    Public sCLB_dyn_lfd_Nr(10 - 1, 10000 - 1) As String
    ''' <summary>
    ''' 10 × 10 slots. The five sCLB_dyn_ detail tables share this shape, so one index pair is valid
    ''' in each.
    ''' </summary>
    Public sCLB_dyn_L(10 - 1, 10 - 1) As String
    Public sCLB_dyn_Tol(10 - 1, 10 - 1) As String
    Public sCLB_dyn_Gehrung(10 - 1, 10 - 1) As String
    Public sCLB_dyn_Alpha(10 - 1, 10 - 1) As String
    Public sCLB_dyn_Beta(10 - 1, 10 - 1) As String

    Public iSchnittschemaAnz(10 - 1) As Integer

    Public iCLB_SumShowMap(10 - 1) As Integer


    'Überlängen

    Public iOffCutList_ColWidth(21 - 1) As Integer
    Public iOffCutList_ColPos(21 - 1) As Integer 'Spaltenverschiebung
    Public bOffCutList_ColVisible(21 - 1) As Boolean
    Public bOffCutList_ColUnitVisible(21 - 1) As Boolean


    ''' <summary>
    ''' 10000 rows like the cut list and 22 columns (0..21). iOffCutList_SortField has one key for
    ''' each of these 22 columns.
    ''' </summary>
    Public sSYSALIO_OffCutList(10000 - 1, 22 - 1) As String 'Projektdatei word komplett in diesem Array gespeicher
    ''' <summary>
    ''' There is no As clause, so this is an Object array of 10 slots (0..9). Elements are stored
    ''' boxed and read back late-bound, and the file compiles only with Option Strict Off. The same
    ''' holds for iOL_StangenAnz and sDefCalc_GFX_FullFileName.
    ''' </summary>
    Public iOCL_StangenAnz() = New Object(9) {} 'Anzahl der gleichen Stangen pro PL-Eintrag
    Public sCellText_OCL(26 - 1) As String 'max. hat das Array Schneidliste 25 Spalten -> bei Array anfang bei 0

    Public iOffCutList_SortField(22 - 1) As Integer

    'Bestellliste

    Public iOrderList_ColWidth(21 - 1) As Integer
    Public iOrderList_ColPos(21 - 1) As Integer 'Spaltenverschiebung
    Public bOrderList_ColVisible(21 - 1) As Boolean
    Public bOrderList_ColUnitVisible(21 - 1) As Boolean

    ''' <summary>
    ''' 10000 rows by 21 columns (0..20), the same 21 that size the OrderList column-layout arrays
    ''' and iOrderList_SortField. A column index valid in one is valid in all.
    ''' </summary>
    Public sSYSALIO_OrderList(10000 - 1, 21 - 1) As String 'Projektdatei word komplett in diesem Array gespeicher
    Public iOL_StangenAnz() = New Object(9) {} 'Anzahl der gleichen Stangen pro PL-Eintrag
    Public sCellText_OL(26 - 1) As String 'max. hat das Array Schneidliste 25 Spalten -> bei Array anfang bei 0

    Public iOrderList_SortField(21 - 1) As Integer

    'Grafik
    Public iRB_G_XPos(30 - 1) As Integer
    Public iRB_G_YPos(30 - 1) As Integer

    'Profileditor Felder
    Public iComboBoxIndexField(1000) As Integer

    Public sPE_Tol_Default(5 - 1) As String
    Public sPE_Tol_Tmp(5 - 1) As String
    Public iPE_PriceUnitPointerAbsolut As Integer = 0


    ''' <summary>
    ''' sStBar_Default, sStBar_Project and sStBar_Profil_Typ all have 19 slots, so one field index
    ''' 0..18 is valid in each.
    ''' </summary>
    Public sStBar_Default(19 - 1) As String
    Public sStBar_Project(19 - 1) As String
    Public iStdBar_Default_PriceUnitPointerAbsolut As Integer = 0

    Public iStdBar_Project_PriceUnitPointerAbsolut As Integer = 0
    Public sStBar_Profil_Typ(19 - 1) As String

    ''' <summary>
    ''' 50 rows × 5 columns, the shape shared by the unit tables below. A unit count used as an
    ''' index can reach rows 0..49 only.
    ''' </summary>
    Public sUnit_BasicPrice(50 - 1, 5 - 1) As String
    Public iStdBar_PriceUnitPointerAbsolut As Integer = 0

    ''' <summary>
    ''' 201 rows (0..200). With row 0 left empty, data rows run 1..200, so a count of technical
    ''' values can reach 200 at most.
    ''' </summary>
    Public sTechnical_Values(200 + 1 - 1, 5 - 1) As String 'Zeile 0 nicht verwendet, da im ini-Databereich 0 =NON -> und 1 Master picklist
    Public sUnit_Length_Field(50 - 1, 5 - 1) As String '0: Einheitbez; 1: Bez Einh; 2: Einh
    Public sUnit_Mass_Field(50 - 1, 5 - 1) As String
    Public sUnit_Area(50 - 1, 5 - 1) As String
    Public sUnit_Volume(50 - 1, 5 - 1) As String

    Public sLX_ShortDes(30 - 1) As String


    '######################################################################################


    '#################################################################################################################################################################
    'Definitionen
    '#################################################################################################################################################################

    Public sTmpProfil_UniqueID(41 - 1) As String
    Public sTmpProfil_Bez(41 - 1) As String
    Public sTmpProfil_BezK(41 - 1) As String
    Public iTmpProfil_BezK_No(41 - 1) As Integer 'Anzahl Reihen 
    Public iTmpProfil_MatAnz(41 - 1) As Integer 'Anzahl Reihen

    ''' <summary>
    ''' 41 profiles × 21 material rows × 42 columns. The 21 rows equal sDW_Mat and exceed the 13
    ''' rows of S, VA, Brass and C and the 19 rows of Alu.
    ''' </summary>
    Public sTmpProfil_Mat(41 - 1, 21 - 1, 42 - 1) As String 'Materialvariante
    Public iTmpProfil_TypAnz(41 - 1) As Integer

    ''' <summary>
    ''' Sized 41 × 12001 × 21 = 10,332,861 string slots, about 83 MB of references in a 64-bit
    ''' process before any text is stored. The S, VA, Brass and C type tables have the same shape.
    ''' The Alu table has 41 × 18001 × 21 = 15,498,861 slots. The six together hold 67,163,166
    ''' slots, roughly 537 MB on 64-bit or 269 MB on 32-bit, all allocated at module start.
    ''' </summary>
    Public sTmpProfil_Typ(41 - 1, 12001 - 1, 21 - 1) As String 'Type
    Public iTmpProfil_GeoAnz(41 - 1) As Integer

    Public sTmpProfil_GeoTypUnit(41 - 1, 4 - 1, 31 - 1) As String 'Geometrie
    ''' <summary>
    ''' 41 × 1000 × 31 = 1,271,000 slots per material table. The 1000 rows and 31 columns match
    ''' sDW_GeoData, and the GeoTypUnit tables use the same 31 columns.
    ''' </summary>
    Public sTmpProfil_GeoData(41 - 1, 1000 - 1, 31 - 1) As String 'Geometrie Werte
    Public iTmpProfil_GeoPointer(41 - 1) As Integer
    Public iTmpProfil_MatPointer(41 - 1) As Integer
    Public sTmpProfil_GFX(41 - 1) As String

    Public iTmpProfil_MiterCutSet(41 - 1) As Integer
    Public iTmpProfil_AutoCalc(41 - 1, 3 - 1) As Integer
    Public iTmpProfil_Standard_AqTyp(41 - 1) As Integer 'Aus Auswpahlmöglichkeit bei Profilen die bezogene Berechnung
    Public iTmpProfil_Standard_Dec(41 - 1) As Integer
    Public iTmpProfil_Standard_Start(41 - 1) As Integer


    Public sSProfil_UniqueID(41 - 1) As String
    Public sSProfil_Bez(41 - 1, 31 - 1) As String
    Public sSProfil_BezK(41 - 1, 31 - 1) As String
    Public iSProfil_BezK_No(41 - 1) As Integer 'Anzahl Reihen
    Public iSProfil_MatAnz(41 - 1) As Integer 'Anzahl Reihen
    Public sSProfil_Mat(41 - 1, 13 - 1, 42 - 1) As String 'Materialvariante
    Public iSProfil_TypAnz(41 - 1) As Integer
    Public sSProfil_Typ(41 - 1, 12001 - 1, 21 - 1) As String 'Type
    Public iSProfil_GeoAnz(41 - 1) As Integer
    Public sSProfil_GeoTypUnit(41 - 1, 4 - 1, 31 - 1) As String 'Geometrie
    Public sSProfil_GeoData(41 - 1, 1000 - 1, 31 - 1) As String 'Geometrie Werte
    Public iSProfil_GeoPointer(41 - 1) As Integer
    Public iSProfil_MatPointer(41 - 1) As Integer
    Public sSProfil_GFX(41 - 1) As String
    'NEU
    Public iSProfil_MiterCutSet(41 - 1) As Integer 'Aus File gelesen, nur als temporärer Zwischenspeicher
    Public iSProfil_UniqueID(41 - 1) As Integer
    Public sSProfil_IconFile(41 - 1) As String
    Public iSProfil_AutoCalc(41 - 1, 3 - 1) As Integer
    Public iSProfil_Standard_AqTyp(41 - 1) As Integer 'Aus Auswpahlmöglichkeit bei Profilen die bezogene Berechnung
    Public iSProfil_Standard_Dec(41 - 1) As Integer
    Public iSProfil_Standard_Start(41 - 1) As Integer


    Public sVAProfil_UniqueID(41 - 1) As String
    Public sVAProfil_Bez(41 - 1, 31 - 1) As String
    Public sVAProfil_BezK(41 - 1, 31 - 1) As String
    Public iVAProfil_BezK_No(41 - 1) As Integer 'Anzahl Reihen
    Public iVAProfil_MatAnz(41 - 1) As Integer 'Anzahl Reihen
    Public sVAProfil_Mat(41 - 1, 13 - 1, 42 - 1) As String 'Materialvariante
    Public iVAProfil_TypAnz(41 - 1) As Integer
    Public sVAProfil_Typ(41 - 1, 12001 - 1, 21 - 1) As String 'Type
    Public iVAProfil_GeoAnz(41 - 1) As Integer
    Public sVAProfil_GeoTypUnit(41 - 1, 4 - 1, 31 - 1) As String 'Geometrie
    Public sVAProfil_GeoData(41 - 1, 1000 - 1, 31 - 1) As String 'Geometrie Werte
    Public iVAProfil_GeoPointer(41 - 1) As Integer
    Public iVAProfil_MatPointer(41 - 1) As Integer
    Public sVAProfil_GFX(41 - 1) As String
    'NEU
    Public iVAProfil_MiterCutSet(41 - 1) As Integer 'Aus File gelesen, nur als temporärer Zwischenspeicher
    Public iVAProfil_UniqueID(41 - 1) As Integer
    Public sVAProfil_IconFile(41 - 1) As String
    Public iVAProfil_AutoCalc(41 - 1, 3 - 1) As Integer
    Public iVAProfil_Standard_AqTyp(41 - 1) As Integer 'Aus Auswpahlmöglichkeit bei Profilen die bezogene Berechnung
    Public iVAProfil_Standard_Dec(41 - 1) As Integer
    Public iVAProfil_Standard_Start(41 - 1) As Integer


    'Alu
    Public sAluProfil_UniqueID(41 - 1) As String
    Public sAluProfil_Bez(41 - 1, 31 - 1) As String
    Public sAluProfil_BezK(41 - 1, 31 - 1) As String
    Public iAluProfil_BezK_No(41 - 1) As Integer 'Anzahl Reihen
    Public iAluProfil_MatAnz(41 - 1) As Integer 'Anzahl Reihen
    Public sAluProfil_Mat(41 - 1, 19 - 1, 42 - 1) As String 'Materialvariante
    Public iAluProfil_TypAnz(41 - 1) As Integer
    Public sAluProfil_Typ(41 - 1, 18001 - 1, 21 - 1) As String 'Type
    Public iAluProfil_GeoAnz(41 - 1) As Integer
    Public sAluProfil_GeoTypUnit(41 - 1, 4 - 1, 31 - 1) As String 'Geometrie
    Public sAluProfil_GeoData(41 - 1, 1000 - 1, 31 - 1) As String 'Geometrie Werte
    Public iAluProfil_GeoPointer(41 - 1) As Integer
    Public iAluProfil_MatPointer(41 - 1) As Integer
    Public sAluProfil_GFX(41 - 1) As String
    'NEU
    Public iAluProfil_MiterCutSet(41 - 1) As Integer 'Aus File gelesen, nur als temporärer Zwischenspeicher
    Public iAluProfil_UniqueID(41 - 1) As Integer
    Public sAluProfil_IconFile(41 - 1) As String
    Public iAluProfil_AutoCalc(41 - 1, 3 - 1) As Integer
    Public iAluProfil_Standard_AqTyp(41 - 1) As Integer 'Aus Auswpahlmöglichkeit bei Profilen die bezogene Berechnung
    Public iAluProfil_Standard_Dec(41 - 1) As Integer
    Public iAluProfil_Standard_Start(41 - 1) As Integer

    'Messing
    Public sBrassProfil_UniqueID(41 - 1) As String
    Public sBrassProfil_Bez(41 - 1, 31 - 1) As String
    Public sBrassProfil_BezK(41 - 1, 31 - 1) As String
    Public iBrassProfil_BezK_No(41 - 1) As Integer 'Anzahl Reihen
    Public iBrassProfil_MatAnz(41 - 1) As Integer 'Anzahl Reihen
    Public sBrassProfil_Mat(41 - 1, 13 - 1, 42 - 1) As String 'Materialvariante
    Public iBrassProfil_TypAnz(41 - 1) As Integer
    Public sBrassProfil_Typ(41 - 1, 12001 - 1, 21 - 1) As String 'Type
    Public iBrassProfil_GeoAnz(41 - 1) As Integer
    Public sBrassProfil_GeoTypUnit(41 - 1, 4 - 1, 31 - 1) As String 'Geometrie
    Public sBrassProfil_GeoData(41 - 1, 1000 - 1, 31 - 1) As String 'Geometrie Werte
    Public iBrassProfil_GeoPointer(41 - 1) As Integer
    Public iBrassProfil_MatPointer(41 - 1) As Integer
    Public sBrassProfil_GFX(41 - 1) As String
    'NEU
    Public iBrassProfil_MiterCutSet(41 - 1) As Integer 'Aus File gelesen, nur als temporärer Zwischenspeicher
    Public iBrassProfil_UniqueID(41 - 1) As Integer
    Public sBrassProfil_IconFile(41 - 1) As String
    Public iBrassProfil_AutoCalc(41 - 1, 3 - 1) As Integer
    Public iBrassProfil_Standard_AqTyp(41 - 1) As Integer 'Aus Auswpahlmöglichkeit bei Profilen die bezogene Berechnung
    Public iBrassProfil_Standard_Dec(41 - 1) As Integer
    Public iBrassProfil_Standard_Start(41 - 1) As Integer

    'Custom
    Public iCProfil_UniqueID(41 - 1) As Integer
    Public iCProfil_UID_Field(41 - 1) As Integer
    Public sCProfil_Bez(41 - 1, 31 - 1) As String
    Public sCProfil_BezK(41 - 1, 31 - 1) As String
    Public iCProfil_BezK_No(41 - 1) As Integer 'Anzahl Reihen
    Public iCProfil_MatAnz(41 - 1) As Integer 'Anzahl Reihen
    Public sCProfil_Mat(41 - 1, 13 - 1, 42 - 1) As String 'Materialvariante
    Public iCProfil_TypAnz(41 - 1) As Integer
    Public sCProfil_Typ(41 - 1, 12001 - 1, 21 - 1) As String 'Type
    Public iCProfil_GeoAnz(41 - 1) As Integer
    Public sCProfil_GeoTypUnit(41 - 1, 4 - 1, 31 - 1) As String 'Geometrie
    Public sCProfil_GeoData(41 - 1, 1000 - 1, 31 - 1) As String 'Geometrie Werte
    Public iCProfil_GeoPointer(41 - 1) As Integer
    Public iCProfil_MatPointer(41 - 1) As Integer
    Public sCProfil_GFX(41 - 1) As String
    Public sCProfil_IconFile(41 - 1) As String

    'NEU
    Public iCProfil_MiterCutSet(41 - 1) As Integer 'Aus File gelesen, nur als temporärer Zwischenspeicher
    Public iCProfil_AutoCalc(41 - 1, 3 - 1) As Integer
    Public iCProfil_Standard_AqTyp(41 - 1) As Integer 'Aus Auswpahlmöglichkeit bei Profilen die bezogene Berechnung
    Public iCProfil_Standard_Dec(41 - 1) As Integer
    Public iCProfil_Standard_Start(41 - 1) As Integer

    'DEF

    'Profil

    'Material
    '###############################
    Public sDW_Mat(20, 41) As String '20 Reihen a 41 Spalten
    ''' <summary>
    ''' 18001 × 21 slots, the size of one profile's block in sAluProfil_Typ. The 12001-row type
    ''' tables of the other materials fit with room to spare.
    ''' </summary>
    Public sDW_Typ(18000, 20) As String 'Feld mit Typ-Informationen; Wird nun in Typabelle gespeichert
    ''' <summary>
    ''' 4 × 31, the per-profile shape of every GeoTypUnit table and of sTC_GeoTypUnit.
    ''' </summary>
    Public sDW_GeoTypUnit(3, 30) As String 'Feld mit Geometrie-Informtionen
    ''' <summary>
    ''' 1000 × 31, the per-profile shape of every GeoData table.
    ''' </summary>
    Public sDW_GeoData(999, 30) As String 'Feld mit Geometrie-Informtionen

    ''' <summary>
    ''' Three slots (0..2), the same as one profile row of the AutoCalc tables, so a row transfers
    ''' index for index.
    ''' </summary>
    Public iDW_AutoCalc(2) As Integer 'Index[0]= Wert 0 werden alle Daten berechnet; Temporäre Variable

    'Zusatzinfo; Feld hält die Information ob an der Stelle im Materialfeld in Defweizard Standard oder Benutzerdaten an dert Stelle Informationen hinterlegt sind.
    '###############################
    Public iDW_AddInfo_Exists(200) As Integer

    'Dimensionen
    Public iDW_Dim_Typ(40) As Integer 'Index ist für Typen, nicht für Nummerierung 
    ''' <summary>
    ''' 31 Object slots, each holding whatever was assigned, so a read needs a conversion to the
    ''' expected type.
    ''' </summary>
    Public sDW_Dim_GeoDataTmp(30) As Object
    Public sDW_Standard_Res(30) As String

    'MatEditor
    '###############################
    Public sLX_MatSelect(19) As String
    Public sLX_MatEdit(99) As String
    Public sLX_MatClasses(9) As String

    'Standard Tabell
    Public sSMat(500, 41) As String
    'Custom Tabelle
    Public sCMat(500, 41) As String
    ''' <summary>
    ''' 42 slots, one row of sSMat or sCMat (each 501 rows × 42 columns). sDeltaLCalc_Mat, sTC_Mat
    ''' and the rows of sDW_Mat share this 42-column width.
    ''' </summary>
    Public sMatEditTmp(41) As String

    'ToleranzCalc
    '###############################
    Public sLX_TolCalc(30) As String
    ''' <summary>
    ''' All three tolerance tables have 5 rows (0..4), so a row index valid for length is valid for
    ''' radius and angle. The column counts are 13, 4 and 6.
    ''' </summary>
    Public dLTol_LengthField(4, 12) As Decimal
    Public dLTol_RadiusField(4, 3) As Decimal
    Public dLTol_AngleField(4, 5) As Decimal

    'ValueFinder
    '###############################
    Public sVF_Types(20, 4) As String
    Public sLX_ValueFinder(20) As String
    Public sVF_Input(3) As String
    'DeltaL
    '###############################
    Public sLX_DeltaLCalc(30) As String

    Public sDeltaLCalc_Mat(41) As String 'Feld mit Mat_Data
    Public dDeltaLCalc_AlphaField(30) As Decimal

    Public sLX_DefCalc(99) As String
    Public sLX_TechCalc(99) As String
    Public sTC_GeoTypUnit(3, 30) As String 'Feld mit Geometrie-Informtionen
    Public iTC_AI_Pointer(30) As Integer 'Index zu AddInfo in GeoDataTyp

    Public sTC_Dim(9) As String 'Felder für Dimensions-Beschreibung 
    ''' <summary>
    ''' 51 × 10 slots. The ten columns match the ten sTC_Dim descriptions in count, and the 51 rows
    ''' match the 51 slots of sTC_Results.
    ''' </summary>
    Public dTC_Dim(50, 9) As Decimal 'Feld mit Geometrie-Informtionen
    Public sTC_Mat(41) As String 'Felder für Material in Definitionstabelle (Custom) in Techn.-Werte-Rechner
    Public sTC_Results(50) As String
    Public sTechCalc_Input(9, 3) As String

    'AreaCalc

    Public sLX_AreaCalc(99) As String
    ''' <summary>
    ''' 41 area types by 7 inputs. sAreaCalc_Type and sAreaCalc_Input use the same 41 rows, so
    ''' iAreaCalc_TypeCount can reach 41 at most.
    ''' </summary>
    Public dAreaCalc_Inp(40, 6) As Decimal
    Public sAreaCalc_Type(40, 3) As String
    Public sAreaCalc_Input(40, 6, 3) As String
    ''' <summary>
    ''' 21 rows × 3 columns, so iAreaCalc_ResultsCount must stay at or below 21.
    ''' </summary>
    Public dAreaCalc_Results(20, 2) As Decimal

    'Profileditor
    '###############################
    Public sLX_General(99) As String
    Public sLX_Register(9) As String
    Public sLX_OrderAssistant(69) As String
    Public sLX_General_Settings(19) As String
    Public sLX_Main_Header_Label_Buttons(49) As String
    Public sLX_Main_StatusBar(19) As String
    Public sLX_PrintProject(19) As String
    ''' <summary>
    ''' 200 messages by 10 text slots each, indices 0..199 and 0..9.
    ''' </summary>
    Public sLX_MSG(199, 9) As String

    'Module Main - Browsersprachen
    '###############################
    Public sLX_Main_PartsList(40) As String

    'Module Main - Spaltenbeschriftungen
    '###############################
    Public sLX_DGV_PartsList_Columns(50) As String
    Public sLX_PartEdit(199) As String 'PartLength
    Public sLX_SYSALIO_StandardProps(19) As String
    'Profileditor
    Public sLX_ProfilEditor(49) As String

    'Profileditor
    '###############################
    Public sLX_ExchangeRates(19) As String

    'Module Main - Panel Schneidliste
    '##################################
    Public sLX_Main_CutList(40) As String

    'Module Main - Panel Schneidliste
    '##################################
    Public sLX_DGV_CutList_Columns(50) As String

    'Module Main - Section Spaltenauswahl  -> Zzusammengefasst in Spaltenbeschriftung
    '##################################

    'Module Main - SpaltenBeschriftung Überlänge
    '##################################
    Public sLX_DGV_OffcutList_Columns(50) As String

    'Module Main - SpaltenBeschriftung Bestellliste
    '##################################
    Public sLX_DGV_OrderList_Columns(50) As String

    'Menü Extras
    '##################################
    Public sLX_Main_Extras(39) As String

    'Menü Extras
    '##################################
    Public sLX_DataWizard(99) As String
    Public sLX_DataWizard_MC(29) As String
    Public sLX_DataWizard_AddInfo(19) As String
    Public sLX_DataWizard_Dim(19) As String
    Public sLX_DataWizard_HZ(29) As String
    Public sLX_DataWizard_Temp(40) As String

    'Menü Extras - Einstellungen
    '##################################
    Public sLX_Main_Settings(39) As String
    Public sLX_ViewProps(59) As String
    Public sLX_DataStructure(30) As String
    Public sLX_Settings_SFP(40) As String

    'Druck
    '##################################
    Public sLX_PrintMenu(19) As String

    'Menü Hilfe
    '##################################
    Public sLX_Main_Help(39) As String

    'Menü Tooltip
    '##################################
    Public sLX_Main_TT(99) As String

    'MaterialVariationen
    '################################ 
    Public sSFP_DGV_Field(999, 18) As String 'Anzahl Spalten in Datagridview

    '#################################################################################################################################################################
    'Material
    '#################################################################################################################################################################
    Public sME_Mat(999, 8) As String 'Materialeigenschaften
    ''' <summary>
    ''' 501 rows × 61 columns. The row count equals that of sSMat and sCMat, but columns 42..60 have
    ''' no counterpart in those 42-column tables.
    ''' </summary>
    Public sMat(500, 60) As String 'Material-Array mit allen Daten aus Matrial-File
    ''' <summary>
    ''' 501 rows like sMat, so every sMat row index is also valid here.
    ''' </summary>
    Public sMatFav(500, 2) As String 'Material-Array für Favouriten-ReadWrite
    '#################################################################################################################################################################
    'ProfileditorAssistent
    '#################################################################################################################################################################   

    Public iPartsList_SPGB(17 - 1) As Integer 'Superiore Spaltengruppe; 0 = nicht anzeigen; 1 = anzeigen
    Public iPartsList_SPvisible(17 - 1) As Integer 'Superiore Spaltengruppe; 0 = nicht anzeigen; 1 = anzeigen
    Public iPartsList_PrintColAlignment(17 - 1) As Integer

    ''' <summary>
    ''' The column-group arrays of all four lists have 17 slots like the PartsList ones, so one
    ''' group index 0..16 works for each list.
    ''' </summary>
    Public iCutList_SPGB(17 - 1) As Integer
    Public iCutList_SPvisible(17 - 1) As Integer
    Public iOffCutList_SPGB(17 - 1) As Integer
    Public iOffCutList_SPvisible(17 - 1) As Integer

    Public iOrderList_SPGB(17 - 1) As Integer
    Public iOrderList_SPvisible(17 - 1) As Integer

    'Schneidlisten Druck -> zweite Version
    Public sCLB_PrintData(99, 24) As String 'Hält Daten aus Tabelle für jede Stangenposition
    Public sCLB_AddInfo(10) As String

    'Sonderzeichen im String finden
    Public sSpecialChars(19) As String

    '#################################################################################################################################################################
    'Export
    '#################################################################################################################################################################
    Public sLX_Export(39) As String 'Export

    ''' <summary>
    ''' One flag per parts-list column, indices 0..32 as in sSYSALIO_PartsList. The unit flags on the
    ''' next line have the same size.
    ''' </summary>
    Public bPartsList_ExportCol(iPL_ColAnz) As Boolean 'PL-Spalten Exportieren
    Public bPartsList_ExportUnitCol(iPL_ColAnz) As Boolean 'PL-Spalten UnitExportieren

    ''' <summary>
    ''' Ten rows but the same 33 columns as sSYSALIO_PartsList, so a row moved between the two keeps
    ''' every column index.
    ''' </summary>
    Public sSYSALIO_PartsList2(10 - 1, iPL_ColAnz) As String 'Enthält keine exportierten Inhalte, um die nicht aus sSYSALIO_PartsList zu löschen und somit nicht in der Arbeitsliste zu haben -> erst am Schluss alles gemergt speichern.

    '#################################################################################################################################################################
    'Import 
    '#################################################################################################################################################################

    Public sLX_Import(99) As String 'Import/Export
    ''' <summary>
    ''' One flag per parts-list column, the same 33 slots as the export flags.
    ''' </summary>
    Public bPartsList_ImportCol(iPL_ColAnz) As Boolean 'welche B-Liste-Spalten Importieren
    Public sSYSALIO_ImportPartsList(10 - 1, 8 - 1) As String 'Hält die Bestellliste vom ursprünglichen File; Wird Info für PL verwendet und exportiert
    Public bImport_ShowSaveDialog As Boolean = False 'Exportfenster anzeigen Testversion ein/aus
    ''' <summary>
    ''' Eight entries, one per column of sSYSALIO_ImportPartsList and sImport_ClipboardField, which are
    ''' both 8 columns wide.
    ''' </summary>
    Public iImport_Sequence(8 - 1) As Integer 'Importsequenz  
    Public sImport_ClipboardField(10 - 1, 8 - 1) As String 'Import über Clipboard

    'Import Konfig
    Public sImp_Config_Field(1000, 10) As String
    ''' <summary>
    ''' The same 1001 × 11 shape as sImp_Config_Field, so every cell index of one is valid in the
    ''' other. A configuration count can address at most 1001 rows.
    ''' </summary>
    Public sImp_Config_Field_Tmp(1000, 10) As String
    Public sImp_Config_Tol(4) As String

    '#################################################################################################################################################################
    'Import ASteel
    '#################################################################################################################################################################
    Public bASteel_Import As Boolean = False 'Import aktivieren
    Public sASteel_Import_PD(20 - 1) As String 'Importiere Projektbeschrieb von PDF
    ''' <summary>
    ''' Starts at 10 while sASteel_Import_PD holds 20 slots. A loop bounded by this count stays
    ''' inside that array only while the count is 20 or less.
    ''' </summary>
    Public iASteel_PD_Count As Integer = 10 'Anzahl importierter Versuche Projektdaten zu erkennen             
    ''' <summary>
    ''' 10 rows × 10 columns, since the second bound 9 is inclusive. The per-row ASteel arrays below
    ''' also have 10 slots, so a row index 0..9 is valid in all of them.
    ''' </summary>
    Public sASteel_ImportPartsList(10 - 1, 9) As String 'Hält die Bestellliste vom ursprünglichen File; Wird Info für PL verwendet und exportiert
    Public sASteel_Halbzeug(10 - 1) As String
    Public sASteel_Material(10 - 1) As String
    Public sASteel_iMaterial(10 - 1) As String
    ''' <summary>
    ''' Four miter-angle slots per row, indices 0..3.
    ''' </summary>
    Public sASteel_MiterAngles(10 - 1, 4 - 1) As String
    Public iASteel_MiterSet(10 - 1) As Integer
    Public iASteel_HAuswahl(10 - 1) As Integer
    Public iASteel_Auswahl(10 - 1) As Integer
    Public sASteel_HZ_List_MatNotFound(10 - 1) As String
    Public sASteel_HZ_List_MatNew(10 - 1) As String

    '#################################################################################################################################################################
    'Edition
    '####################################################
    'Export
    Public sLX_AS_ProjectData(30) As String
    'Import
    Public sLX_AS_Import(30) As String

    'Edition
    Public sLX_Edition(30) As String

    'Start, Sprache, Fenster
    Public bStart As Boolean 'True während des Programmstarts
    Public bExpired As Boolean 'zeitlich begrenzte Lizenz abgelaufen (aus bLic_STE_Expired)
    Public iLanguage As Integer '1 -> de; 2 -> en; zugleich Spalte der Profilnamen
    Public iLanguageCount As Integer = 28 'Anzahl der Namensspalten in den Profildateien
    Public sIni_Version As String 'Version der ini-Datei
    Public sTStamp As String
    Public lRuns As Long
    Public bSetAutoUpdateCheck As Boolean
    Public bMainWindow_maximized As Boolean
    Public iMainWindow_width As Integer
    Public iMainWindow_height As Integer
    Public iASM_Other(1) As Integer 'iASM_Other[ScaleMode, On/Off]

    'Farben
    Public Button_BG_Color As Color = Color.FromArgb(210, 214, 219)
    Public Button_BG_MouseOver_Color As Color = Color.FromArgb(162, 172, 183)
    Public Button_BG_MouseDown_Color As Color = Color.FromArgb(146, 157, 171)
    Public Button_Border_BBar_Color As Color = Color.FromArgb(162, 172, 183)
    Public Button_Border_Color As Color = Color.FromArgb(127, 157, 185)
    Public Button_BG_Checked_Color As Color = Color.FromArgb(255, 222, 126)
    Public Button_BG_Color_ButtonField As Color = Color.FromArgb(210, 214, 219)
    Public Button_Border_ButtonField_Color As Color = Color.FromArgb(162, 172, 183)

    'Währungen
    Public sCurrencyField(50, 4) As String '1 Symbol, 2 Kurs je EUR, 3 Name, 4 ISO-Code
    Public iCurrencyCount As Integer
    Public iCurrencyPointer As Integer = 1
    Public iCurrencyPointer_Old As Integer = 1
    Public sCurrencyDate As String
    Public sCurrencyRate(50, 1) As String 'EZB: 0 ISO-Code, 1 Kurs
    Public iECB_CCount As Integer

    'Registrierung
    Public iRegErrNr As Integer
    Public bRegSuccess As Boolean
    Public sTXT_KdName As String
    Public sTXT_KdNr As String
    Public sTXT_Key As String

    'Update-Check und Bestellung
    Public iVC_StartPos As Integer
    Public iVC_EndPos As Integer
    Public sVC_Content As String
    Public sVC_VersionServer As String
    Public sVC_Version As String
    Public sVC_Price_Basic As String
    Public sVC_Price As String
    Public sVC_UPrice As String
    Public sVC_DB_Version As String
    Public sVC_PriceUpgrade_BE_ST As String
    Public bUpdateCheck_manuell As Boolean
    Public bUpdateCheck_ShowMessage As Boolean
    Public sOA_PromoCode(3, 1) As String
    Public iOA_PromoCount As Integer
    Public iOA_Payment As Integer = 1
    Public bOA_InfoMail As Boolean
    Public sOA_Remarks As String
    Public dOA_LicAnz As Decimal
    Public dOA_ULicAnz As Decimal
    Public dOA_PromoDiscount As Decimal
    Public dOA_GP As Decimal

End Module
