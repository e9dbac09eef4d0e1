' Builds the cut list tables from the parts list. For each bar 1 to iCutList_Count,
' Create_CutField takes its parts-list row from iCField_PL_ID and fills one row of the string
' table sSYSALIO_CutList. For each bar that is not over-length, it also fills one row of the
' integer table iSYSALIO_CutList. Each row gets a padded running number, a profile-type and
' stock-length label, copied part data, and a bar weight computed from a per-metre weight in the
' material table chosen by column 5. The cut field arrays, parts list, iCL_ProfilTyp_Field and
' material tables must be filled before the call. It also leaves iCL_maxStck at the largest sub ID
' and sets bOverlength when any bar is over-length.
Imports System.Diagnostics.FileVersionInfo


Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

#Region "Materialliste"

    Private Sub Create_CutField()

        ' Both tables are rebuilt on every call, so earlier cut list content is discarded; rows
        ' are filled from 1, and only columns 0 to 22 of the string table are written below.
        sSYSALIO_CutList = Nothing

        ' --- vergroessern --- Schnittliste (wie bisher +1 wegen Trafo-Bezeichnung) -------
        sSYSALIO_CutList = New String(iCutList_Count, 24) {}

        iSYSALIO_CutList = Nothing
        iSYSALIO_CutList = New Integer(iCutList_Count, 24) {}

        Dim iPL_ID, iScan, iCL_Row, iSubID_Width, iProfilTyp, iMatRow As Integer
        Dim dLength_m, dWeightPerMeter, dWeight As Decimal
        Dim sZeros As String

        iPL_ID = 0
        ' Every zero-padded field takes a prefix of this string, so a pad can be at most 16
        ' characters.
        sZeros = "0000000000000000"

        'Anzahl der Stellen für die Stabnummerierung in der Liste bestimmen
        'Damit es am Schluss der Liste schön aussieht
        iCL_maxStck = 0
        ' Finds the largest sub ID so that all sub IDs in column 2 get the same digit count; with
        ' no bars the width stays 1, from "0".
        For iScan = 1 To iCutList_Count
            If iCField_PL_SubID(iScan) > iCL_maxStck Then iCL_maxStck = iCField_PL_SubID(iScan)
        Next
        iSubID_Width = iCL_maxStck.ToString.Length

        ' iProfilTyp is not reset per bar. When no profile type matches, a bar keeps the previous
        ' bar's index, or 1 for the first bar.
        iProfilTyp = 1
        bOverlength = False

        For iCL_Row = 1 To iCutList_Count 'da gibt es ev.  Probleme mit dem Indexstring (Profilmaterial) bei wenig Stäben in der Liste (unter 6... ???

            iPL_ID = iCField_PL_ID(iCL_Row)
            ' Pads the row number to the digit count of iCutList_Count; for example, with 120
            ' bars, row 7 gets 3 − 1 = 2 zeros and becomes "007".
            sSYSALIO_CutList(iCL_Row, 0) = sZeros.Substring(0, (iCutList_Count.ToString.Length - iCL_Row.ToString.Length)) & iCL_Row.ToString

            ' A negative stock-length index marks an over-length bar. Its iSYSALIO_CutList row stays
            ' 0.
            If iCField_LL_ID(iCL_Row) < 0 Then
                ' --- vergroessern --- Pseudo-Listennummerierung auf alle Stellen erweitern (XXXXX) -----------------------------------
                sSYSALIO_CutList(iCL_Row, 1) = "XXXXX"
                ' Once set, it stays True for the rest of the build because it is reset only
                ' before the loop.
                bOverlength = True
            Else

                For iScan = 1 To iCL_ProfilTyp_Anz
                    ' A profile type matches only when parts-list columns 5, 6 and 8 equal columns
                    ' 0 to 2 of its entry and the numeric value of column 9 equals column 3; the
                    ' first match wins.
                    If sSYSALIO_PartsList(iPL_ID, 5) = iCL_ProfilTyp_Field(iScan, 0) Then
                        If sSYSALIO_PartsList(iPL_ID, 6) = iCL_ProfilTyp_Field(iScan, 1) Then
                            If sSYSALIO_PartsList(iPL_ID, 8) = iCL_ProfilTyp_Field(iScan, 2) Then
                                If Val(sSYSALIO_PartsList(iPL_ID, 9)) = iCL_ProfilTyp_Field(iScan, 3) Then
                                    iProfilTyp = iScan
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                Next

                iSYSALIO_CutList(iCL_Row, 0) = iProfilTyp  '## Index Profiltyp
                iSYSALIO_CutList(iCL_Row, 1) = iCField_LL_ID(iCL_Row)    '## Index Lang.liste
                ' The label takes the form "# type - stock index", with the type padded to the
                ' digit count of iCL_ProfilTyp_Anz and the index padded to four digits; for
                ' example, type 3 of 12 with index 37 gives "# 03 - 0037". The index is assumed to
                ' have at most four digits.
                sSYSALIO_CutList(iCL_Row, 1) = "# " & sZeros.Substring(0, (iCL_ProfilTyp_Anz.ToString.Length - iProfilTyp.ToString().Length)) & iProfilTyp.ToString() & " - " & sZeros.Substring(0, 4 - iCField_LL_ID(iCL_Row).ToString.Length) & iCField_LL_ID(iCL_Row).ToString
            End If

            ' The part name is followed by its sub ID padded to iSubID_Width; for example, width 2
            ' and sub ID 5 give "name (05)".
            sSYSALIO_CutList(iCL_Row, 2) = sSYSALIO_PartsList(iPL_ID, 1) & " (" & sZeros.Substring(0, iSubID_Width - iCField_PL_SubID(iCL_Row).ToString.Length) & iCField_PL_SubID(iCL_Row).ToString() & ")"
            sSYSALIO_CutList(iCL_Row, 3) = sSYSALIO_PartsList(iPL_ID, 3)
            sSYSALIO_CutList(iCL_Row, 4) = sSYSALIO_PartsList(iPL_ID, 4)
            sSYSALIO_CutList(iCL_Row, 5) = sSYSALIO_PartsList(iPL_ID, 5)
            sSYSALIO_CutList(iCL_Row, 6) = sSYSALIO_PartsList(iPL_ID, 6)
            sSYSALIO_CutList(iCL_Row, 7) = sSYSALIO_PartsList(iPL_ID, 7)
            sSYSALIO_CutList(iCL_Row, 8) = sSYSALIO_PartsList(iPL_ID, 8)
            sSYSALIO_CutList(iCL_Row, 9) = sSYSALIO_PartsList(iPL_ID, 9)
            sSYSALIO_CutList(iCL_Row, 10) = sSYSALIO_PartsList(iPL_ID, 10)
            ' A decimal comma is turned into a point so that Val reads the whole number, and the
            ' parsed value is stored back as text; the same holds for columns 17 and 18.
            sSYSALIO_CutList(iCL_Row, 11) = Val(Replace(sSYSALIO_PartsList(iPL_ID, 11), ",", ".")).ToString
            sSYSALIO_CutList(iCL_Row, 12) = sSYSALIO_PartsList(iPL_ID, 12)
            sSYSALIO_CutList(iCL_Row, 13) = sSYSALIO_PartsList(iPL_ID, 13)
            sSYSALIO_CutList(iCL_Row, 14) = sSYSALIO_PartsList(iPL_ID, 14)
            sSYSALIO_CutList(iCL_Row, 15) = sSYSALIO_PartsList(iPL_ID, 15)
            sSYSALIO_CutList(iCL_Row, 16) = sSYSALIO_PartsList(iPL_ID, 16)
            sSYSALIO_CutList(iCL_Row, 17) = Val(Replace(sSYSALIO_PartsList(iPL_ID, 17), ",", ".")).ToString ' Glas-XS
            sSYSALIO_CutList(iCL_Row, 18) = Val(Replace(sSYSALIO_PartsList(iPL_ID, 18), ",", ".")).ToString ' Glas-Ys

            'hier das spez.Gewicht (kg/lfm) eintragen/errechnen (Slik/Epdm, Profil/Glas/Füllung zwei Fälle !!!)
            Select Case Val(sSYSALIO_CutList(iCL_Row, 5))
                Case 2
                    ' The material row is (column 8 − 1) times the material count for the type in
                    ' column 6, plus column 9; for example, 2, 5 and 3 give row 8. Cases 4, 7, 8
                    ' and 9 apply the same formula to their own tables, and column 22 takes field
                    ' 3 of that row.
                    iMatRow = CInt(Int((Val(sSYSALIO_CutList(iCL_Row, 8)) - 1)) * Int(iSProfil_MatAnz(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))))) + Val(sSYSALIO_CutList(iCL_Row, 9)))
                    dWeightPerMeter = CDec(Val(Trim(Replace(sSProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 6), ",", "."))))
                    sSYSALIO_CutList(iCL_Row, 22) = sSProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 3)
                Case 4
                    iMatRow = CInt(Int((Val(sSYSALIO_CutList(iCL_Row, 8)) - 1)) * Int(iCProfil_MatAnz(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))))) + Val(sSYSALIO_CutList(iCL_Row, 9)))
                    dWeightPerMeter = CDec(Val(Trim(Replace(sCProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 6), ",", "."))))
                    sSYSALIO_CutList(iCL_Row, 22) = sCProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 3)
                Case 7
                    iMatRow = CInt(Int((Val(sSYSALIO_CutList(iCL_Row, 8)) - 1)) * Int(iVAProfil_MatAnz(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))))) + Val(sSYSALIO_CutList(iCL_Row, 9)))
                    dWeightPerMeter = CDec(Val(Trim(Replace(sVAProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 6), ",", "."))))
                    sSYSALIO_CutList(iCL_Row, 22) = sVAProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 3)
                Case 8
                    iMatRow = CInt(Int((Val(sSYSALIO_CutList(iCL_Row, 8)) - 1)) * Int(iAluProfil_MatAnz(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))))) + Val(sSYSALIO_CutList(iCL_Row, 9)))
                    dWeightPerMeter = CDec(Val(Trim(Replace(sAluProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 6), ",", "."))))
                    sSYSALIO_CutList(iCL_Row, 22) = sAluProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 3)
                Case 9
                    iMatRow = CInt(Int((Val(sSYSALIO_CutList(iCL_Row, 8)) - 1)) * Int(iBrassProfil_MatAnz(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))))) + Val(sSYSALIO_CutList(iCL_Row, 9)))
                    dWeightPerMeter = CDec(Val(Trim(Replace(sBrassProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 6), ",", "."))))
                    sSYSALIO_CutList(iCL_Row, 22) = sBrassProfil_Typ(CInt(Val(sSYSALIO_CutList(iCL_Row, 6))), iMatRow, 3)
                Case Else
                    ' Any other value in column 5 takes the per-metre weight and field 3 from the
                    ' single sStBar_Profil_Typ entry.
                    dWeightPerMeter = CDec(Val(Trim(Replace(sStBar_Profil_Typ(6), ",", "."))))
                    sSYSALIO_CutList(iCL_Row, 22) = sStBar_Profil_Typ(3)
            End Select

            ' Parts-list column 11 is read as millimetres and converted to metres.
            dLength_m = CDec(Val(Trim(Replace(sSYSALIO_PartsList(iPL_ID, 11), ",", "."))) / 1000)
            ' Weight per metre times length, rounded to three places; for example, 1.25 × 2.4
            ' gives "3.000".
            dWeight = Math.Round((dWeightPerMeter * dLength_m), 3)
            sSYSALIO_CutList(iCL_Row, 19) = dWeight.ToString("f3") 'Gewicht des Stabes
            ' Column 20 starts at "0" for every bar, and column 21 carries parts-list column 23.
            sSYSALIO_CutList(iCL_Row, 20) = "0" 'ZS-Berechung
            sSYSALIO_CutList(iCL_Row, 21) = sSYSALIO_PartsList(iPL_ID, 23) 'Elementname/Nummer

        Next


    End Sub

#End Region


End Class
