Option Strict Off
Option Explicit On
Partial Module mdl_sysalio_calc

    ''' <summary>
    ''' Technical-value codes (rows of sTechnical_Values) of a standard template, by its area type
    ''' (iTC_Standard_AqTyp / iDW_Standard_AqTyp): entry k belongs to slot k, first the dimensions
    ''' (1 .. dims), then the result slots that the Calc_* routine fills (dims+1 .. iDW_Standard_End).
    ''' Dimensions 135-151, results 6/7/11/12/48/113 and 152-186 (see technical_values_&lt;lang&gt;.txt).
    ''' </summary>
    Public Function Template_TechnicalValues(iAqTyp As Integer) As Integer()
        Dim sCodes As String
        Select Case iAqTyp
                Case 1 : sCodes = "135,6,113,11,12,154,157,161,154,157,161,165,167,169,186,172,174" 'Calc_Vkt
                Case 2 : sCodes = "136,138,185,6,113,48,11,12,154,157,165,167,169,161,186,172,174" 'Calc_Vkt_hohl
                Case 5 : sCodes = "136,137,6,113,11,12,154,154,157,157,165,165,167,165,161,161,186,186" 'Calc_Fl
                Case 6 : sCodes = "137,136,138,185,185,6,113,48,11,12,154,154,157,157,165,165,167,169,161,161,186,186,172,174" 'Calc_Fl_hohl
                Case 9 : sCodes = "139,7,113,152,12,163,171,184,168,164,177,159,160" 'Calc_Rd
                Case 12 : sCodes = "139,7,48,113,11,12,176,176,176,157,157,161,162,161,172,174,154,158,165,165" 'Calc_Halbrund
                Case 13 : sCodes = "136,137,6,7,113,184,113,11,12,7,176,176,176,157,157,158,161,161,161" 'Calc_Flachhalbrund
                Case 10 : sCodes = "140,138,141,7,144,113,48,152,12,153,163,169,184,186,164,177,159,160" 'Calc_Rohr
                Case 14 : sCodes = "140,141,184,7,144,113,48,152,12,153,163,169,184,186,164,177,159,160" 'Calc_Hohlrundstab
                Case 11 : sCodes = "142,7,184,113,152,12,7,7,159,169,184,186,177,173,171,168" 'Calc_Skt
                Case 4 : sCodes = "136,138,143,144,184,154,184,184,11,12,184,157,165,167,166,161,157,158,162" 'Calc_HPQ_mit_Radien
                Case 8 : sCodes = "137,136,138,143,144,184,6,154,184,184,11,12,184,184,157,158,165,166,167,169,161,162,159,159,172,174" 'Calc_HPR_mit_Radien
                Case 15 : sCodes = "136,138,7,113,11,12,184,6,184,184,154,184,184,157,165,157,165,161,172,174" 'Calc_LS_g
                Case 29 : sCodes = "136,138,146,184,113,11,12,154,183,154,183,154,154,154,157,165,178,182,182" 'Calc_Lg_mit_R1
                Case 16 : sCodes = "136,138,146,147,184,184,184,184,184,184,184,184,184,184,184,184,184,184,184,184" 'Calc_Lg_mit_Radien
                Case 17 : sCodes = "135,136,151,184,6,113,11,12,184,161,154,184,157,157,165,184,157,165,161,161,172,174" 'Calc_LS_ug
                Case 30 : sCodes = "135,136,138,146,184,154,113,11,12,154,183,154,183,157,157,165,166,178,182,182,182" 'Calc_Lu_mit_R1
                Case 18 : sCodes = "135,136,138,146,147,184,184,184,184,184,184,184,184,184,184,184,184,184,184,184,184,184" 'Calc_Lu_mit_Radien
                Case 19 : sCodes = "137,136,148,149,185,185,113,184,12,184,154,184,157,158,157,158,178,184,161,161,179,157" 'Calc_TS
                Case 20 : sCodes = "137,136,148,149,145,184,7,184,7,113,184,12,184,184,184,184,184,184,184,184,184,161,161" 'Calc_TS_mit_Radien
                Case 21 : sCodes = "137,136,148,149,184,161,113,184,184,184,184,184,157,157,184,186,184,184,161,161,162,184,161" 'Calc_US
                Case 22 : sCodes = "137,136,148,149,145,184,184,184,184,113,152,12,154,154,154,157,158,165,165,167,169,161,162" 'Calc_US_mit_Radien
                Case 23 : sCodes = "137,150,148,149,184,184,184,113,152,12,165,154,159,160,165,165,168,169,163,164" 'Calc_ZS
                Case 24 : sCodes = "137,150,148,149,146,147,185,185,185,113,184,152,11,12,154,154,157,158,165,166,167,169,161,162" 'Calc_ZNP
                Case 25 : sCodes = "137,136,148,149,185,185,113,184,12,154,184,157,158,157,158,178,184,161,162,179,157" 'Calc_IS
                Case 26 : sCodes = "137,136,148,149,145,185,185,185,185,113,184,12,154,184,157,158,157,158,178,184,161,162" 'Calc_IS_R
                Case 27 : sCodes = "137,136,184,152,184,165,165,154,154,166,165,166,165,160,159" 'Calc_Ellipse
                Case 28 : sCodes = "137,136,138,185,185,113,48,152,12,165,165,157,158,165,166,167,169,161,162,180,181,172,174" 'Calc_Hohlellipse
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
