'The value finder searches the catalogues the start loads for sizes within the tolerance.
Module Test_ValueFinder

    Function Hits(ByVal f As frm_sysalio_valuefinder) As String
        Dim s As String = ""
        For Each r As DataGridViewRow In f.DataGridView_Hits.Rows
            s = s & r.Cells("C2").Value & ";"
        Next
        Return s
    End Function

    Public Sub Test_ValueFinder_Search()
        Fresh_Folders("valuefinder")
        Start_Init()
        Check(iVF_Types_Count = 9 And sVF_Types(1, 4) = "11", "type 1 is Aq (technical value 11)")
        Dim f As New frm_sysalio_valuefinder
        bVF_Search_Steel = True : bVF_Search_Stainless = True : bVF_Search_Alu = True : bVF_Search_Brass = True : bVF_Search_User = True

        ' Aq 22 cm² ± 5 %: HEA 100 (21.236) and KS A 45 (22.1) in the steel catalogue.
        iVF_Typ = 1 : dVF_Value = 22 : iVF_CalcMode = 1 : dVF_Tol_Percent = 5
        f.Calc_Tol()
        Check(dVF_Tol_Value = 1.1D, "5 % of 22")
        f.VF_Search()
        Check(bVF_SearchSuccessful And iVF_HitsCount = 2 And Hits(f) = "HEA 100;KS A 45;", "two sizes: " & Hits(f))
        Check(iVF_HAuswahl = 2 And sVF_Profil_Bez = sSProfil_Bez(iVF_Auswahl, iLanguage) And sVF_GFX_File = sSProfil_GFX(iVF_Auswahl), "first hit chosen")
        Check(f.PictureBox_GFX.Image IsNot Nothing, "profile picture shown")

        ' The same as an absolute tolerance ± 1, then narrower ± 0.5.
        iVF_CalcMode = 0 : dVF_Tol_Value = 1
        f.Calc_Tol()
        Check(Math.Round(dVF_Tol_Percent, 4) = 4.5455D, "1 of 22 in %")
        f.VF_Search()
        Check(iVF_HitsCount = 2, "± 1: two")
        dVF_Tol_Value = 0.5D
        f.VF_Search()
        Check(iVF_HitsCount = 1 And Hits(f) = "KS A 45;", "± 0.5: one")

        ' Steel not ticked: neither.
        bVF_Search_Steel = False
        f.VF_Search()
        Check(iVF_HitsCount = 0, "steel not searched")
        bVF_Search_Steel = True

        ' Nothing near 100 cm².
        dVF_Value = 100 : dVF_Tol_Value = 1
        f.VF_Search()
        Check(Not bVF_SearchSuccessful And f.DataGridView_Hits.RowCount = 0 And f.Label_Hits.Text = sLX_ValueFinder(17) And sLX_ValueFinder(17) <> "", "no hit")
    End Sub

    'M' (kg/m) stands in column 6 of the type rows, one per size and material.
    Public Sub Test_ValueFinder_KgPerMetre()
        Fresh_Folders("valuefinder_kgm")
        Start_Init()
        iVF_Typ = 9 : iVF_CalcMode = 0
        sVF_Input(1) = "8.635" : sVF_Input(2) = "0" : sVF_Input(3) = "0.01"
        Dim f As New frm_sysalio_valuefinder
        f.Show()
        Run(f, "Button_Search_Click")
        Check(f.Label_Hits.Text = sLX_ValueFinder(16) & " 2" And Hits(f) = "QRO warm 60x60x5 - S235JR;QRO warm 60x60x5 - S355J2;", "SHS 60x5 in both steels: " & Hits(f))
        f.Close()
    End Sub

End Module
