' Computes the dimensions of a steel profile or geometric cross-section from the geometry values
' held in the form's state. Calc picks a profile-specific Calc_ routine by the numeric type code
' in iDW_Standard_AqTyp, passing the parsed entries of sDW_Dim_GeoDataTmp and iDW_Standard_Dec
' unchanged. The routine's results are expected in sDW_Standard_Res, which Calc copies back into
' sDW_Dim_GeoDataTmp over the index range iDW_Standard_Start to iDW_Standard_End. Calc then calls
' Data_Show and reports a failure if bDW_AutoCalc_Error was raised during the run.
Partial Public Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

#Region "Calculation"
    Private Sub Calc()

        ' Get_Data is called before any entry of sDW_Dim_GeoDataTmp is read, so whatever it
        ' changes there is already in place when the values are parsed below.
        Get_Data()
        sDW_Standard_Res = Nothing
        ' ReDim makes a fresh array with indices 0 to 30, all Nothing, so no result from an
        ' earlier run survives. A slot that the chosen routine never fills stays Nothing and is
        ' still copied by the loop below. An iDW_Standard_End above 30 would raise an index error
        ' in that loop.
        ReDim sDW_Standard_Res(30)
        ' Clearing the flag here means the message at the end reacts only to an error raised
        ' during this calculation.
        bDW_AutoCalc_Error = False

        ' Codes 3 and 7 have no case, and neither does any value outside 1 to 30. Such codes fall
        ' to Case Else, no routine runs, and the result array stays all Nothing.
        Select Case iDW_Standard_AqTyp

            Case 1

                ' Vierkantstahl
                Call Calc_Vkt(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), iDW_Standard_Dec)

            Case 2

                ' Vierkantstahl hohl
                Call Calc_Vkt_hohl(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), iDW_Standard_Dec)

            Case 4

                ' Hohlprofil quadratisch, mit Radien
                Call Calc_HPQ_mit_Radien(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), iDW_Standard_Dec)

            Case 5

                ' Flachstahl
                Call Calc_Fl(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), iDW_Standard_Dec)

            Case 6

                ' Flachstahl hohl
                Call Calc_Fl_hohl(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), iDW_Standard_Dec)

            Case 8

                ' Hohlprofil rechteckig, mit Radien
                Call Calc_HPR_mit_Radien(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(5), ",", ".")), iDW_Standard_Dec)

            Case 9

                ' Rundstahl
                Call Calc_Rd(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), iDW_Standard_Dec)

            Case 10

                ' Rohr
                Call Calc_Rohr(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), iDW_Standard_Dec)

            Case 11

                ' Sechskantstahl
                Call Calc_Skt(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), iDW_Standard_Dec)

            Case 12

                ' Halbrund
                Call Calc_Halbrund(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), iDW_Standard_Dec)

            Case 13

                ' Flachhalbrund
                Call Calc_Flachhalbrund(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), iDW_Standard_Dec)

            Case 14

                ' Hohlrundstab
                Call Calc_Hohlrundstab(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), iDW_Standard_Dec)

            Case 15

                ' L-Stahl gleichschenklig
                Call Calc_LS_g(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), iDW_Standard_Dec)

            Case 16

                ' L-Stahl gleichschenklig, mit Radien
                Call Calc_Lg_mit_Radien(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), iDW_Standard_Dec)

            Case 17

                ' L-Stahl ungleichschenklig
                Call Calc_LS_ug(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), iDW_Standard_Dec)

            Case 18

                ' L-Stahl ungleichschenklig, mit Radien
                Call Calc_Lu_mit_Radien(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(5), ",", ".")), iDW_Standard_Dec)

            Case 19

                ' T-Stahl
                Call Calc_TS(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), iDW_Standard_Dec)

            Case 20

                ' T-Stahl, mit Radien
                Call Calc_TS_mit_Radien(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(5), ",", ".")), iDW_Standard_Dec)

            Case 21

                ' U-Stahl
                Call Calc_US(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), iDW_Standard_Dec)

            Case 22

                ' U-Stahl, mit Radien
                Call Calc_US_mit_Radien(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(5), ",", ".")), iDW_Standard_Dec)

            Case 23

                ' Z-Stahl
                Call Calc_ZS(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), iDW_Standard_Dec)

            Case 24

                ' Z-Stahl (ZNP)
                Call Calc_ZNP(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(5), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(6), ",", ".")), iDW_Standard_Dec)

            Case 25

                ' I-Stahl
                Call Calc_IS(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), iDW_Standard_Dec)

            Case 26

                ' I-Stahl, mit Radien
                Call Calc_IS_R(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(5), ",", ".")), iDW_Standard_Dec)

            Case 27

                ' Ellipse
                Call Calc_Ellipse(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), iDW_Standard_Dec)

            Case 28

                ' Hohlellipse
                Call Calc_Hohlellipse(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), iDW_Standard_Dec)

            Case 29

                ' L-Stahl gleichschenklig, R1
                Call Calc_Lg_mit_R1(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), iDW_Standard_Dec)

            Case 30

                ' L-Stahl ungleichschenklig, R1
                Call Calc_Lu_mit_R1(Val(Replace(sDW_Dim_GeoDataTmp(1), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(2), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(3), ",", ".")), Val(Replace(sDW_Dim_GeoDataTmp(4), ",", ".")), iDW_Standard_Dec)

            Case Else

        End Select

        ' Results replace the input texts only inside the Start..End range, and entries outside it
        ' keep what was entered. If Start is greater than End, the loop body does not run and
        ' nothing is copied.
        For i As Integer = iDW_Standard_Start To iDW_Standard_End
            sDW_Dim_GeoDataTmp(i) = sDW_Standard_Res(i)
        Next

        ' Data_Show runs after the copy, so it works with the computed values and not the typed
        ' inputs.
        Call Data_Show()

        If bDW_AutoCalc_Error = True Then
            ' Style 64 is the information icon with only an OK button. The title comes from column
            ' 1 of message row 174 of sLX_MSG, and the body is columns 2 and 3 joined by a line
            ' break.
            MsgBox(sLX_MSG(174, 2) & vbNewLine & sLX_MSG(174, 3), 64 + 0 + 0 + 0, sLX_MSG(174, 1))
        End If

        ' Calc always returns with the flag False, whether or not the message was shown, so code
        ' that checks it later sees no pending error.
        bDW_AutoCalc_Error = False

    End Sub

#End Region

End Class
