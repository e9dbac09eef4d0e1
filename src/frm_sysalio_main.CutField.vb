Imports System.Diagnostics.FileVersionInfo


Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

#Region "Materialliste"

    ''' <summary>
    ''' Fills the cut list for rows 1 to iCutList_Count; row 0 stays unused. Both arrays are
    ''' rebuilt, so earlier contents are dropped.
    ''' </summary>
    Private Sub Create_CutField()

        sSYSALIO_CutList = Nothing

        ' --- vergroessern --- Schnittliste (wie bisher +1 wegen Trafo-Bezeichnung) -------
        sSYSALIO_CutList = New String(iCutList_Count, 24) {}

        iSYSALIO_CutList = Nothing
        iSYSALIO_CutList = New Integer(iCutList_Count, 24) {}

        Dim zi01, zi02, zi03, zi04, zi05, zi06 As Integer
        Dim zd01, zd02, zd03 As Decimal
        Dim zs02 As String

        zi01 = 0
        ' Zero source for left-padding. Every pad width taken from it must lie between 0 and 16,
        ' or Substring throws.
        zs02 = "0000000000000000"

        'Anzahl der Stellen für die Stabnummerierung in der Liste bestimmen
        'Damit es am Schluss der Liste schön aussieht
        iCL_maxStck = 0
        ' The widest SubID sets the padding width, e.g. a maximum of 123 pads SubID 7 to "007".
        For zi02 = 1 To iCutList_Count
            If iCField_PL_SubID(zi02) > iCL_maxStck Then iCL_maxStck = iCField_PL_SubID(zi02)
        Next
        zi04 = iCL_maxStck.ToString.Length

        ' zi05 is not reset per bar. When no profile type matches, a bar keeps the previous bar's
        ' index, or 1 for the first bar.
        zi05 = 1
        bOverlength = False

        For zi03 = 1 To iCutList_Count 'da gibt es ev.  Probleme mit dem Indexstring (Profilmaterial) bei wenig Stäben in der Liste (unter 6... ???

            zi01 = iCField_PL_ID(zi03)
            ' Running number padded to the width of the count, e.g. bar 7 of 120 becomes "007".
            sSYSALIO_CutList(zi03, 0) = zs02.Substring(0, (iCutList_Count.ToString.Length - zi03.ToString.Length)) & zi03.ToString

            ' A negative stock-length index marks an over-length bar. Its iSYSALIO_CutList row stays
            ' 0.
            If iCField_LL_ID(zi03) < 0 Then
                ' --- vergroessern --- Pseudo-Listennummerierung auf alle Stellen erweitern (XXXXX) -----------------------------------
                sSYSALIO_CutList(zi03, 1) = "XXXXX"
                bOverlength = True
            Else

                ' The first type matching columns 5, 6, 8 and numeric 9 wins.
                For zi02 = 1 To iCL_ProfilTyp_Anz
                    If sSYSALIO_PartsList(zi01, 5) = iCL_ProfilTyp_Field(zi02, 0) Then
                        If sSYSALIO_PartsList(zi01, 6) = iCL_ProfilTyp_Field(zi02, 1) Then
                            If sSYSALIO_PartsList(zi01, 8) = iCL_ProfilTyp_Field(zi02, 2) Then
                                If Val(sSYSALIO_PartsList(zi01, 9)) = iCL_ProfilTyp_Field(zi02, 3) Then
                                    zi05 = zi02
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                Next

                iSYSALIO_CutList(zi03, 0) = zi05  '## Index Profiltyp
                iSYSALIO_CutList(zi03, 1) = iCField_LL_ID(zi03)    '## Index Lang.liste
                ' E.g. 12 types, type 3, stock entry 45 give "# 03 - 0045". Entries above 9999
                ' make the pad width negative.
                sSYSALIO_CutList(zi03, 1) = "# " & zs02.Substring(0, (iCL_ProfilTyp_Anz.ToString.Length - zi05.ToString().Length)) & zi05.ToString() & " - " & zs02.Substring(0, 4 - iCField_LL_ID(zi03).ToString.Length) & iCField_LL_ID(zi03).ToString
            End If

            sSYSALIO_CutList(zi03, 2) = sSYSALIO_PartsList(zi01, 1) & " (" & zs02.Substring(0, zi04 - iCField_PL_SubID(zi03).ToString.Length) & iCField_PL_SubID(zi03).ToString() & ")"
            sSYSALIO_CutList(zi03, 3) = sSYSALIO_PartsList(zi01, 3)
            sSYSALIO_CutList(zi03, 4) = sSYSALIO_PartsList(zi01, 4)
            sSYSALIO_CutList(zi03, 5) = sSYSALIO_PartsList(zi01, 5)
            sSYSALIO_CutList(zi03, 6) = sSYSALIO_PartsList(zi01, 6)
            sSYSALIO_CutList(zi03, 7) = sSYSALIO_PartsList(zi01, 7)
            sSYSALIO_CutList(zi03, 8) = sSYSALIO_PartsList(zi01, 8)
            sSYSALIO_CutList(zi03, 9) = sSYSALIO_PartsList(zi01, 9)
            sSYSALIO_CutList(zi03, 10) = sSYSALIO_PartsList(zi01, 10)
            ' Val reads only "." as the decimal point, so "12,5" would become 12 without the
            ' replace.
            sSYSALIO_CutList(zi03, 11) = Val(Replace(sSYSALIO_PartsList(zi01, 11), ",", ".")).ToString
            sSYSALIO_CutList(zi03, 12) = sSYSALIO_PartsList(zi01, 12)
            sSYSALIO_CutList(zi03, 13) = sSYSALIO_PartsList(zi01, 13)
            sSYSALIO_CutList(zi03, 14) = sSYSALIO_PartsList(zi01, 14)
            sSYSALIO_CutList(zi03, 15) = sSYSALIO_PartsList(zi01, 15)
            sSYSALIO_CutList(zi03, 16) = sSYSALIO_PartsList(zi01, 16)
            sSYSALIO_CutList(zi03, 17) = Val(Replace(sSYSALIO_PartsList(zi01, 17), ",", ".")).ToString ' Glas-XS
            sSYSALIO_CutList(zi03, 18) = Val(Replace(sSYSALIO_PartsList(zi01, 18), ",", ".")).ToString ' Glas-Ys

            'hier das spez.Gewicht (kg/lfm) eintragen/errechnen (Slik/Epdm, Profil/Glas/Füllung zwei Fälle !!!)
            Select Case Val(sSYSALIO_CutList(zi03, 5))
                Case 2
                    ' Material row is (col 8 - 1) * material count of type col 6 + col 9, e.g. (2
                    ' - 1) * 5 + 3 = 8. Its field 6 is the weight per metre.
                    zi06 = CInt(Int((Val(sSYSALIO_CutList(zi03, 8)) - 1)) * Int(iSProfil_MatAnz(CInt(Val(sSYSALIO_CutList(zi03, 6))))) + Val(sSYSALIO_CutList(zi03, 9)))
                    zd02 = CDec(Val(Trim(Replace(sSProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 6), ",", "."))))
                    sSYSALIO_CutList(zi03, 22) = sSProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 3)
                Case 4
                    zi06 = CInt(Int((Val(sSYSALIO_CutList(zi03, 8)) - 1)) * Int(iCProfil_MatAnz(CInt(Val(sSYSALIO_CutList(zi03, 6))))) + Val(sSYSALIO_CutList(zi03, 9)))
                    zd02 = CDec(Val(Trim(Replace(sCProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 6), ",", "."))))
                    sSYSALIO_CutList(zi03, 22) = sCProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 3)
                Case 7
                    zi06 = CInt(Int((Val(sSYSALIO_CutList(zi03, 8)) - 1)) * Int(iVAProfil_MatAnz(CInt(Val(sSYSALIO_CutList(zi03, 6))))) + Val(sSYSALIO_CutList(zi03, 9)))
                    zd02 = CDec(Val(Trim(Replace(sVAProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 6), ",", "."))))
                    sSYSALIO_CutList(zi03, 22) = sVAProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 3)
                Case 8
                    zi06 = CInt(Int((Val(sSYSALIO_CutList(zi03, 8)) - 1)) * Int(iAluProfil_MatAnz(CInt(Val(sSYSALIO_CutList(zi03, 6))))) + Val(sSYSALIO_CutList(zi03, 9)))
                    zd02 = CDec(Val(Trim(Replace(sAluProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 6), ",", "."))))
                    sSYSALIO_CutList(zi03, 22) = sAluProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 3)
                Case 9
                    zi06 = CInt(Int((Val(sSYSALIO_CutList(zi03, 8)) - 1)) * Int(iBrassProfil_MatAnz(CInt(Val(sSYSALIO_CutList(zi03, 6))))) + Val(sSYSALIO_CutList(zi03, 9)))
                    zd02 = CDec(Val(Trim(Replace(sBrassProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 6), ",", "."))))
                    sSYSALIO_CutList(zi03, 22) = sBrassProfil_Typ(CInt(Val(sSYSALIO_CutList(zi03, 6))), zi06, 3)
                Case Else
                    zd02 = CDec(Val(Trim(Replace(sStBar_Profil_Typ(6), ",", "."))))
                    sSYSALIO_CutList(zi03, 22) = sStBar_Profil_Typ(3)
            End Select

            ' Length / 1000 gives metres, e.g. 2500 at 1.2 kg/m weighs 3.000 kg.
            zd01 = CDec(Val(Trim(Replace(sSYSALIO_PartsList(zi01, 11), ",", "."))) / 1000)
            zd03 = Math.Round((zd02 * zd01), 3)
            sSYSALIO_CutList(zi03, 19) = zd03.ToString("f3") 'Gewicht des Stabes
            sSYSALIO_CutList(zi03, 20) = "0" 'ZS-Berechung
            sSYSALIO_CutList(zi03, 21) = sSYSALIO_PartsList(zi01, 23) 'Elementname/Nummer

        Next


    End Sub

#End Region


End Class
