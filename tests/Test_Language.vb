'Issue 3: the language files and the lookup tables the start loads.
Module Test_Language

    Public Sub Test_LanguageFile_Load()
        bSYSALIO_BasicEdition = False : bASteel_Pro = False
        sLanguage = "en"
        LanguageFile_Load()
        Check(iLanguage = 2, "iLanguage en")
        Check(sLX_General(11) = "Cancel", "General(11) en")
        Check(sLX_MSG(110, 2) = "The file  ", "MSG text kept with its blanks")
        Check(sLX_General(1) = sSYSALIO_General & sLX_General(43), "edition suffix on the title")

        sLanguage = "de"
        LanguageFile_Load()
        Check(iLanguage = 1, "iLanguage de")
        Check(sLX_General(11) = "Abbrechen", "General(11) de")
        Check(sLX_MSG(120, 1) = "Projekt speichern", "MSG title de")
        Check(sLX_General(14) = "\handbuch_sysalio.pdf", "manual path suffix de")

    End Sub

End Module
