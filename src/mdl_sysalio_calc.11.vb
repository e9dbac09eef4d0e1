Option Strict Off
Option Explicit On
Partial Module mdl_sysalio_calc

    ''' <summary>
    ''' Technical-value codes (rows of sTechnical_Values) of a standard template, by its area type
    ''' (iTC_Standard_AqTyp / iDW_Standard_AqTyp): entry k belongs to slot k, first the dimensions
    ''' (1 .. dims), then the result slots that the Calc_* routine fills (dims+1 .. iDW_Standard_End).
    ''' Dimensions 133-149, results 6/7/11/12/48/113 and 150-184 (see technical_values_&lt;lang&gt;.txt).
    ''' </summary>
    Public Function Template_TechnicalValues(iAqTyp As Integer) As Integer()
        Dim sCodes As String
        Select Case iAqTyp
                Case 1 : sCodes = "133,6,113,11,12,152,155,159,152,155,159,163,165,167,184,170,172" 'Calc_Vkt
                Case 2 : sCodes = "134,136,183,6,113,48,11,12,152,155,163,165,167,159,184,170,172" 'Calc_Vkt_hohl
                Case 5 : sCodes = "134,135,6,113,11,12,152,152,155,155,163,163,165,163,159,159,184,184" 'Calc_Fl
                Case 6 : sCodes = "135,134,136,183,183,6,113,48,11,12,152,152,155,155,163,163,165,167,159,159,184,184,170,172" 'Calc_Fl_hohl
                Case 9 : sCodes = "137,7,113,150,12,161,169,182,166,162,175,157,158" 'Calc_Rd
                Case 12 : sCodes = "137,7,48,113,11,12,174,174,174,155,155,159,160,159,170,172,152,156,163,163" 'Calc_Halbrund
                Case 13 : sCodes = "134,135,6,7,113,182,113,11,12,7,174,174,174,155,155,156,159,159,159" 'Calc_Flachhalbrund
                Case 10 : sCodes = "138,136,139,7,142,113,48,150,12,151,161,167,182,184,162,175,157,158" 'Calc_Rohr
                Case 14 : sCodes = "138,139,182,7,142,113,48,150,12,151,161,167,182,184,162,175,157,158" 'Calc_Hohlrundstab
                Case 11 : sCodes = "140,7,182,113,150,12,7,7,157,167,182,184,175,171,169,166" 'Calc_Skt
                Case 4 : sCodes = "134,136,141,142,182,152,182,182,11,12,182,155,163,165,164,159,155,156,160" 'Calc_HPQ_mit_Radien
                Case 8 : sCodes = "135,134,136,141,142,182,6,152,182,182,11,12,182,182,155,156,163,164,165,167,159,160,157,157,170,172" 'Calc_HPR_mit_Radien
                Case 15 : sCodes = "134,136,7,113,11,12,182,6,182,182,152,182,182,155,163,155,163,159,170,172" 'Calc_LS_g
                Case 29 : sCodes = "134,136,144,182,113,11,12,152,181,152,181,152,152,152,155,163,176,180,180" 'Calc_Lg_mit_R1
                Case 16 : sCodes = "134,136,144,145,182,182,182,182,182,182,182,182,182,182,182,182,182,182,182,182" 'Calc_Lg_mit_Radien
                Case 17 : sCodes = "133,134,149,182,6,113,11,12,182,159,152,182,155,155,163,182,155,163,159,159,170,172" 'Calc_LS_ug
                Case 30 : sCodes = "133,134,136,144,182,152,113,11,12,152,181,152,181,155,155,163,164,176,180,180,180" 'Calc_Lu_mit_R1
                Case 18 : sCodes = "133,134,136,144,145,182,182,182,182,182,182,182,182,182,182,182,182,182,182,182,182,182" 'Calc_Lu_mit_Radien
                Case 19 : sCodes = "135,134,146,147,183,183,113,182,12,182,152,182,155,156,155,156,176,182,159,159,177,155" 'Calc_TS
                Case 20 : sCodes = "135,134,146,147,143,182,7,182,7,113,182,12,182,182,182,182,182,182,182,182,182,159,159" 'Calc_TS_mit_Radien
                Case 21 : sCodes = "135,134,146,147,182,159,113,182,182,182,182,182,155,155,182,184,182,182,159,159,160,182,159" 'Calc_US
                Case 22 : sCodes = "135,134,146,147,143,182,182,182,182,113,150,12,152,152,152,155,156,163,163,165,167,159,160" 'Calc_US_mit_Radien
                Case 23 : sCodes = "135,148,146,147,182,182,182,113,150,12,163,152,157,158,163,163,166,167,161,162" 'Calc_ZS
                Case 24 : sCodes = "135,148,146,147,144,145,183,183,183,113,182,150,11,12,152,152,155,156,163,164,165,167,159,160" 'Calc_ZNP
                Case 25 : sCodes = "135,134,146,147,183,183,113,182,12,152,182,155,156,155,156,176,182,159,160,177,155" 'Calc_IS
                Case 26 : sCodes = "135,134,146,147,143,183,183,183,183,113,182,12,152,182,155,156,155,156,176,182,159,160" 'Calc_IS_R
                Case 27 : sCodes = "135,134,182,150,182,163,163,152,152,164,163,164,163,158,157" 'Calc_Ellipse
                Case 28 : sCodes = "135,134,136,183,183,113,48,150,12,163,163,155,156,163,164,165,167,159,160,178,179,170,172" 'Calc_Hohlellipse
            Case Else : sCodes = ""
        End Select
        Dim sParts() As String = sCodes.Split(","c)
        Dim iCodes(sParts.Length) As Integer
        For i As Integer = 1 To sParts.Length
            iCodes(i) = CInt(Val(sParts(i - 1)))
        Next
        Return iCodes
    End Function

End Module
