Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

#Region "Profildaten zu einem Typ"

    ''' <summary>
    ''' Copies the geometry and material pointers of profile iAuswahl from the table for the family
    ''' in sHAuswahl. An unknown family sets both pointers to 0.
    ''' </summary>
    Private Sub GetData_View_ProfileData()

        ' Records the requested family and profile index in the shared iView_ProfileData fields,
        ' then picks the family's pointer tables by matching sHAuswahl as text, so sHAuswahl and
        ' iAuswahl must be set before the call.
        iView_ProfileData_HAuswahl = Val(sHAuswahl)
        iView_ProfileData_Auswahl = iAuswahl

        ' Matching is exact on the string, so " 7" is stored as 7 above but still falls to Case
        ' Else here.
        Select Case sHAuswahl
            Case "2"
                ' iAuswahl goes unchanged into each family's tables, so it must be a valid index
                ' for the chosen family.
                iView_ProfileData_GeoPointer = iSProfil_GeoPointer(iAuswahl)
                iView_ProfileData_MatPointer = iSProfil_MatPointer(iAuswahl)
            Case "4"
                iView_ProfileData_GeoPointer = iCProfil_GeoPointer(iAuswahl)
                iView_ProfileData_MatPointer = iCProfil_MatPointer(iAuswahl)
            Case "7"
                iView_ProfileData_GeoPointer = iVAProfil_GeoPointer(iAuswahl)
                iView_ProfileData_MatPointer = iVAProfil_MatPointer(iAuswahl)
            Case "8"
                iView_ProfileData_GeoPointer = iAluProfil_GeoPointer(iAuswahl)
                iView_ProfileData_MatPointer = iAluProfil_MatPointer(iAuswahl)
            Case "9"
                iView_ProfileData_GeoPointer = iBrassProfil_GeoPointer(iAuswahl)
                iView_ProfileData_MatPointer = iBrassProfil_MatPointer(iAuswahl)
            ' Any other family text, including empty, zeroes both pointers while the family number
            ' and index above still keep the requested values.
            Case Else
                iView_ProfileData_GeoPointer = 0
                iView_ProfileData_MatPointer = 0
        End Select

    End Sub

#End Region

End Class
