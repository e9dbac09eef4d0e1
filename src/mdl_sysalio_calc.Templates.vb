Option Strict Off
Option Explicit On
Partial Module mdl_sysalio_calc

    ''' <summary>
    ''' Area type (iTC_Standard_AqTyp / iDW_Standard_AqTyp) of the template at position iPos
    ''' (1..28; 0 gives 0) of ComboBox_Templates, the inverse of Fill_ComboBox_Templates.
    ''' </summary>
    Public Function Template_AqTyp(iPos As Integer) As Integer
        Dim iAqTyp() As Integer = {0, 1, 2, 5, 6, 9, 12, 13, 10, 14, 11, 4, 8, 15, 29, 16, 17, 30, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28}
        Return iAqTyp(iPos)
    End Function

    ''' <summary>
    ''' Input symbols of a standard template by its area type (0 to 30): the parameters of its
    ''' Calc_* routine, which fill the slots 1 .. Length (the template's dimensions).
    ''' </summary>
    Public Function Template_Inputs(iAqTyp As Integer) As String()
        Dim sInputs() As String = {"", "a", "b,t", "", "b,t,Ra,Ri", "b,h", "h,b,t", "", "h,b,t,Ra,Ri", "d", "da,t", "SW", "d", "b,h", "da,di", "b,t",
                                   "b,t,r1,r2", "a,b,s", "a,b,t,r1,r2", "h,b,tw,tf", "h,b,tw,tf,r", "h,b,tw,tf", "h,b,tw,tf,r", "h,bf,tw,tf",
                                   "h,bf,tw,tf,r1,r2", "h,b,tw,tf", "h,b,tw,tf,r", "h,b", "h,b,t", "b,t,r1", "a,b,t,r1"}
        Return sInputs(iAqTyp).Split(","c)
    End Function

    ''' <summary>
    ''' Technical-value codes (rows of sTechnical_Values) of a standard template, by its area type
    ''' (iTC_Standard_AqTyp / iDW_Standard_AqTyp): entry k belongs to slot k, first the dimensions
    ''' (1 .. dims), then the result slots that the Calc_* routine fills (dims+1 .. iDW_Standard_End).
    ''' Codes as in technical_values_&lt;lang&gt;.txt (e.g. 11 Aq cm², 12 Am', 14 Iy = Iz, 15 Iy, 16 Iz,
    ''' 22 Wel,y = Wel,z, 23 Wel,y, 24 Wel,z, 56 Wel,y min, 32 It, 33 Wt, 39/40 Wpl); 136 inner Am',
    ''' 137/138 ez1/ez2, 139 v and 140 ys were added for slots that had no row.
    ''' </summary>
    Public Function Template_TechnicalValues(iAqTyp As Integer) As Integer()
        Dim sCodes As String
        Select Case iAqTyp
            Case 1 : sCodes = "27,6,46,11,12,29,14,22,43,34,50,17,62,53,39,32,33" 'Calc_Vkt
            Case 2 : sCodes = "5,18,67,6,47,48,11,12,29,14,17,62,53,22,39,32,33" 'Calc_Vkt_hohl
            Case 5 : sCodes = "5,4,6,46,11,12,30,31,15,16,19,20,62,53,23,24,39,40" 'Calc_Fl
            Case 6 : sCodes = "4,5,18,68,67,6,47,48,11,12,30,31,15,16,19,20,62,53,23,24,39,40,32,33" 'Calc_Fl_hohl
            Case 9 : sCodes = "9,7,46,11,12,14,17,62,53,22,39,32,33" 'Calc_Rd
            Case 12 : sCodes = "9,7,78,46,11,12,30,54,55,15,16,24,57,56,32,33,17,62,53,40" 'Calc_Halbrund
            Case 13 : sCodes = "5,4,9,7,78,79,46,11,12,30,55,54,140,15,16,62,53,23,24" 'Calc_Flachhalbrund
            Case 10 : sCodes = "66,18,64,59,58,47,48,11,12,136,14,17,62,53,22,39,32,33" 'Calc_Rohr
            Case 14 : sCodes = "66,64,18,59,58,47,48,11,12,136,14,17,62,53,22,39,32,33" 'Calc_Hohlrundstab
            Case 11 : sCodes = "45,133,65,46,11,12,111,112,14,17,62,53,24,23,32,33" 'Calc_Skt
            Case 4 : sCodes = "5,18,59,58,67,6,47,48,11,12,29,14,17,62,53,22,39,32,33" 'Calc_HPQ_mit_Radien
            Case 8 : sCodes = "4,5,18,59,58,68,67,6,47,48,11,12,30,31,15,16,19,20,62,53,23,24,39,40,32,33" 'Calc_HPR_mit_Radien
            Case 15 : sCodes = "74,76,88,46,11,12,54,55,137,138,49,139,43,14,17,62,53,22,32,33" 'Calc_LS_g
            Case 29 : sCodes = "74,76,69,88,46,11,12,54,55,137,138,49,139,43,14,17,62,53,22" 'Calc_Lg_mit_R1
            Case 16 : sCodes = "74,76,69,70,88,46,11,12,54,55,137,138,49,139,43,14,17,62,53,22" 'Calc_Lg_mit_Radien
            Case 17 : sCodes = "74,75,76,88,89,46,11,12,54,55,137,138,15,16,19,20,62,53,23,24,32,33" 'Calc_LS_ug
            Case 30 : sCodes = "74,75,76,69,88,89,46,11,12,54,55,137,138,15,16,19,20,62,53,23,24" 'Calc_Lu_mit_R1
            Case 18 : sCodes = "74,75,76,69,70,88,89,46,11,12,54,55,137,138,15,16,19,20,62,53,23,24" 'Calc_Lu_mit_Radien
            Case 19 : sCodes = "4,41,42,44,71,125,46,11,12,30,137,138,15,16,19,20,62,53,56,24,32,33" 'Calc_TS
            Case 20 : sCodes = "4,41,42,44,87,71,88,125,89,46,11,12,30,137,138,15,16,19,20,62,53,56,24" 'Calc_TS_mit_Radien
            Case 21 : sCodes = "4,41,42,44,71,125,46,11,12,54,55,31,15,16,19,20,62,53,23,24,24,32,33" 'Calc_US
            Case 22 : sCodes = "4,41,42,44,87,71,88,125,89,46,11,12,54,55,31,15,16,19,20,62,53,23,24" 'Calc_US_mit_Radien
            Case 23 : sCodes = "4,41,42,44,72,71,125,46,11,12,30,31,15,16,19,20,62,53,23,24" 'Calc_ZS
            Case 24 : sCodes = "4,41,42,44,69,70,72,71,88,125,89,46,11,12,30,31,15,16,19,20,62,53,23,24" 'Calc_ZNP
            Case 25 : sCodes = "4,41,42,44,71,125,46,11,12,30,31,15,16,19,20,62,53,23,24,32,33" 'Calc_IS
            Case 26 : sCodes = "4,41,42,44,87,71,88,125,89,46,11,12,30,31,15,16,19,20,62,53,23,24" 'Calc_IS_R
            Case 27 : sCodes = "4,5,46,11,12,30,31,15,16,19,20,62,53,23,24" 'Calc_Ellipse
            Case 28 : sCodes = "4,5,18,68,67,47,48,11,12,30,31,15,16,19,20,62,53,23,24,39,40,32,33" 'Calc_Hohlellipse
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
