'The language files and the lookup tables the start loads.
Module Test_Language

    ''' <summary>
    ''' Loads English and then German into the same globals; with both edition flags cleared, title
    ''' entry 1 must be the general title followed by entry 43.
    ''' </summary>
    Public Sub Test_LanguageFile_Load()
        bSYSALIO_BasicEdition = False : bASteel_Pro = False
        sLanguage = "en"
        LanguageFile_Load()
        Check(iLanguage = 2, "iLanguage en")
        Check(sLX_General(11) = "Cancel", "General(11) en")
        ' The two trailing blanks are part of the expected text, so loading must not trim message
        ' entries.
        Check(sLX_MSG(110, 2) = "The file  ", "MSG text kept with its blanks")
        Check(sLX_General(1) = sSYSALIO_General & sLX_General(43), "edition suffix on the title")

        ' The second load overwrites the English globals, and iLanguage moves from 2 to 1.
        sLanguage = "de"
        LanguageFile_Load()
        Check(iLanguage = 1, "iLanguage de")
        Check(sLX_General(11) = "Abbrechen", "General(11) de")
        Check(sLX_MSG(120, 1) = "Projekt speichern", "MSG title de")
        Check(sLX_General(14) = "\handbuch_sysalio.pdf", "manual path suffix de")

    End Sub

    ''' <summary>
    ''' Each loader fills a table and its count, checked with one sample cell; column 2 of the unit
    ''' tables holds a factor, such as 1000 for the mm row.
    ''' </summary>
    Public Sub Test_Lookup_Tables_Load()
        sLanguage = "de"
        Units_Length_Load()
        Check(iUnit_Length_Count = 7 And sUnit_Length_Field(2, 1) = "mm" And Val(sUnit_Length_Field(2, 2)) = 1000, "length units, row 2 = mm")
        Units_Area_Load()
        Check(iUnit_Area_Count = 9 And sUnit_Area(4, 1) = "m²", "area units")
        Units_Volume_Load()
        Check(iUnit_Volume_Count = 7 And sUnit_Volume(4, 1) = "m³", "volume units")
        Units_Mass_Load()
        Check(iUnit_Mass_Count = 6 And Val(sUnit_Mass_Field(3, 2)) = 0.001, "mass units per gram")
        Units_BasicPrice_Load()
        Check(iUnit_BasicPrice_Count = 30 And sUnit_BasicPrice(1, 4) = "SYSALIO" And sUnit_BasicPrice(4, 4) = "-", "basic price units")
        Technical_Values_Load()
        Check(iTechnical_Values_Count = 140 And sTechnical_Values(113, 3) = "mm" And sTechnical_Values(102, 3) = "°", "technical values")
        VF_Types_Load()
        Check(iVF_Types_Count = 9, "value finder types")
        AreaCalc_Types_Load()
        Check(iAreaCalc_TypeCount = 31 And sAreaCalc_Type(31, 3) = "ac_rechteck_rund_gebogen.png" And sAreaCalc_Input(29, 1, 3) = "26", "area calc types")
        ' Each area calculation type needs its picture in gfx\areacalc beside the executable;
        ' column 2 gives its input count, and each input points through column 3 into the
        ' technical values, such as type 29 input 1 pointing at row 26, whose unit must be mm, °
        ' or -.
        For i As Integer = 1 To iAreaCalc_TypeCount
            Check(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "gfx", "areacalc", sAreaCalc_Type(i, 3))), "area calc picture " & i)
            For j As Integer = 1 To CInt(sAreaCalc_Type(i, 2))
                Dim sUnit As String = sTechnical_Values(Val(sAreaCalc_Input(i, j, 3)), 3)
                Check(sUnit = "mm" Or sUnit = "°" Or sUnit = "-", "area calc input unit " & i & "/" & j)
            Next
        Next
        SpecialChars_Load()
        Check(iSpecialChars_Count = 16 And sSpecialChars(1) = "Ø", "special characters")
    End Sub

End Module
