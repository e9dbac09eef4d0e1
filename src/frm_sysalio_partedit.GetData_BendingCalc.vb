' Copies the current part selection into the shared DefCalc fields of mdl_sysalio_dim for the
' bending calculation. The main selection code picks one profile family's arrays. From them it
' takes the geometry and material pointers, computes a flat row index into that family's type
' table and reads column 6 as kg/m. It then stores two label texts and resolves the graphic file
' path. sHAuswahl, iAuswahl and sGFX_File must be set before the call, and the form closes itself
' afterwards when bDefCalc_CallFromDefCalc is True.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    Public Sub GetData_BendingCalc()
        ' Val yields 0 for non-numeric text, so an unknown code stores 0 here and falls into Case
        ' Else below.
        mdl_sysalio_dim.iDefCalc_HAuswahl = CInt(Val(mdl_sysalio_dim.sHAuswahl))
        mdl_sysalio_dim.iDefCalc_Auswahl = mdl_sysalio_dim.iAuswahl

        Select Case mdl_sysalio_dim.sHAuswahl
            Case "2" 'Steel

                mdl_sysalio_dim.iDefCalc_GeoPointer = mdl_sysalio_dim.iSProfil_GeoPointer(mdl_sysalio_dim.iAuswahl)
                mdl_sysalio_dim.iDefCalc_MatPointer = mdl_sysalio_dim.iSProfil_MatPointer(mdl_sysalio_dim.iAuswahl)
                ' Row index is (geo pointer - 1) * material count + material pointer; for example
                ' geo 3, 4 materials, material 2 gives 2 * 4 + 2 = 10.
                Dim iWert As Integer = (Int(mdl_sysalio_dim.iSProfil_GeoPointer(mdl_sysalio_dim.iAuswahl) - 1) * Int(mdl_sysalio_dim.iSProfil_MatAnz(mdl_sysalio_dim.iAuswahl))) + Int(mdl_sysalio_dim.iSProfil_MatPointer(mdl_sysalio_dim.iAuswahl))
                ' Val only accepts a dot as decimal separator and stops at the first invalid
                ' character, so "12,5" would read as 12 without the Replace; an empty cell gives
                ' 0.
                mdl_sysalio_dim.dDefCalc_kgm = CDec(Val(Replace(mdl_sysalio_dim.sSProfil_Typ(mdl_sysalio_dim.iAuswahl, iWert, 6), ",", ".")))

            Case "4" 'GFX

                mdl_sysalio_dim.iDefCalc_GeoPointer = mdl_sysalio_dim.iCProfil_GeoPointer(mdl_sysalio_dim.iAuswahl)
                mdl_sysalio_dim.iDefCalc_MatPointer = mdl_sysalio_dim.iCProfil_MatPointer(mdl_sysalio_dim.iAuswahl)
                ' Same row-index scheme as the steel branch, using the C-profile arrays.
                Dim iWert As Integer = (Int(mdl_sysalio_dim.iCProfil_GeoPointer(mdl_sysalio_dim.iAuswahl) - 1) * Int(mdl_sysalio_dim.iCProfil_MatAnz(mdl_sysalio_dim.iAuswahl))) + Int(mdl_sysalio_dim.iCProfil_MatPointer(mdl_sysalio_dim.iAuswahl))
                mdl_sysalio_dim.dDefCalc_kgm = CDec(Val(Replace(mdl_sysalio_dim.sCProfil_Typ(mdl_sysalio_dim.iAuswahl, iWert, 6), ",", ".")))

            Case "7" 'VA

                mdl_sysalio_dim.iDefCalc_GeoPointer = mdl_sysalio_dim.iVAProfil_GeoPointer(mdl_sysalio_dim.iAuswahl)
                mdl_sysalio_dim.iDefCalc_MatPointer = mdl_sysalio_dim.iVAProfil_MatPointer(mdl_sysalio_dim.iAuswahl)
                ' Same row-index scheme, using the VA-profile arrays.
                Dim iWert As Integer = (Int(mdl_sysalio_dim.iVAProfil_GeoPointer(mdl_sysalio_dim.iAuswahl) - 1) * Int(mdl_sysalio_dim.iVAProfil_MatAnz(mdl_sysalio_dim.iAuswahl))) + Int(mdl_sysalio_dim.iVAProfil_MatPointer(mdl_sysalio_dim.iAuswahl))
                mdl_sysalio_dim.dDefCalc_kgm = CDec(Val(Replace(mdl_sysalio_dim.sVAProfil_Typ(mdl_sysalio_dim.iAuswahl, iWert, 6), ",", ".")))

            Case "8" 'ALU

                mdl_sysalio_dim.iDefCalc_GeoPointer = mdl_sysalio_dim.iAluProfil_GeoPointer(mdl_sysalio_dim.iAuswahl)
                mdl_sysalio_dim.iDefCalc_MatPointer = mdl_sysalio_dim.iAluProfil_MatPointer(mdl_sysalio_dim.iAuswahl)
                ' Same row-index scheme, using the Alu-profile arrays.
                Dim iWert As Integer = (Int(mdl_sysalio_dim.iAluProfil_GeoPointer(mdl_sysalio_dim.iAuswahl) - 1) * Int(mdl_sysalio_dim.iAluProfil_MatAnz(mdl_sysalio_dim.iAuswahl))) + Int(mdl_sysalio_dim.iAluProfil_MatPointer(mdl_sysalio_dim.iAuswahl))
                mdl_sysalio_dim.dDefCalc_kgm = CDec(Val(Replace(mdl_sysalio_dim.sAluProfil_Typ(mdl_sysalio_dim.iAuswahl, iWert, 6), ",", ".")))

            Case "9" 'BRASS

                mdl_sysalio_dim.iDefCalc_GeoPointer = mdl_sysalio_dim.iBrassProfil_GeoPointer(mdl_sysalio_dim.iAuswahl)
                mdl_sysalio_dim.iDefCalc_MatPointer = mdl_sysalio_dim.iBrassProfil_MatPointer(mdl_sysalio_dim.iAuswahl)
                ' Same row-index scheme, using the Brass-profile arrays.
                Dim iWert As Integer = (Int(mdl_sysalio_dim.iBrassProfil_GeoPointer(mdl_sysalio_dim.iAuswahl) - 1) * Int(mdl_sysalio_dim.iBrassProfil_MatAnz(mdl_sysalio_dim.iAuswahl))) + Int(mdl_sysalio_dim.iBrassProfil_MatPointer(mdl_sysalio_dim.iAuswahl))
                mdl_sysalio_dim.dDefCalc_kgm = CDec(Val(Replace(mdl_sysalio_dim.sBrassProfil_Typ(mdl_sysalio_dim.iAuswahl, iWert, 6), ",", ".")))

            Case Else

                ' Zeroing here keeps values from an earlier selection from carrying into the
                ' calculation.
                mdl_sysalio_dim.iDefCalc_GeoPointer = 0
                mdl_sysalio_dim.iDefCalc_MatPointer = 0
                mdl_sysalio_dim.dDefCalc_kgm = 0
        End Select

        ' The label texts are taken as currently displayed, so the labels must be filled before
        ' this runs.
        mdl_sysalio_dim.sDefCalc_HZ = Label_HZ_Text.Text
        mdl_sysalio_dim.sDefCalc_MatBez = Label_MatText.Text

        ' Cleared first so every branch below builds the path from scratch.
        mdl_sysalio_dim.sGFX_FullFileName = ""
        Select Case mdl_sysalio_dim.sHAuswahl
            Case "4"
                ' For code 4, "-" or "background" map to the bundled background.png; any other
                ' value is used unchanged as the full name.
                If mdl_sysalio_dim.sGFX_File = "-" Or mdl_sysalio_dim.sGFX_File = "background" Then
                    ' Backslashes are swapped for the platform separator; on Windows the path
                    ' stays the same.
                    mdl_sysalio_dim.sGFX_FullFileName = (Application.StartupPath & "\gfx\p_gfx\background.png").Replace("\", IO.Path.DirectorySeparatorChar)
                Else
                    mdl_sysalio_dim.sGFX_FullFileName = mdl_sysalio_dim.sGFX_File
                End If
            Case Else
                ' This rewrites sGFX_File itself, so later readers see "background.png".
                If mdl_sysalio_dim.sGFX_File = "background" Then
                    mdl_sysalio_dim.sGFX_File = "background.png"
                End If
                mdl_sysalio_dim.sGFX_FullFileName = (Application.StartupPath & "\gfx\p_gfx\" & mdl_sysalio_dim.sGFX_File).Replace("\", IO.Path.DirectorySeparatorChar)
        End Select
        ' The calculation reads its own copy of the resolved path.
        mdl_sysalio_dim.sDefCalc_GFX_FullFileName = mdl_sysalio_dim.sGFX_FullFileName
        ' Closes only when opened from the calculation; otherwise the editor stays open.
        If mdl_sysalio_dim.bDefCalc_CallFromDefCalc = True Then Me.Close()
    End Sub
End Class
