' Validates and applies the geometry type edited in this dimension dialog, and wires thirty
' dimension text boxes to a live recalculation. Button_OK_Click calls Get_Data first, so its
' checks see current input. It then rejects an empty or duplicate name and, in mode 3, writes one
' combined type/material label per material before setting bDW_Dim_Changed and closing. Each KeyUp
' handler stores which box changed in the shared iDW_Textbox_Dim_Index, which Show_AutoCalc then
' reads to decide whether to refresh via Get_Data and Data_Show.
Imports System.Windows.Forms


Partial Public Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

    '**************************************************
    '*** Button ok drücken
    '**************************************************
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button_Apply.Click

        ' Error code that picks the message below: 0 means no error, 1 means the name is missing,
        ' 2 means the name is already used.
        Dim iInputError As Integer = 0

        ' Fehler Typ Bez
        Get_Data()
        ' A name made only of "-" counts as missing. A name of blanks is not caught here, because
        ' the comparison is exact.
        If TextBox_Bez.Text = "" Or TextBox_Bez.Text = "-" Then
            iInputError = 1
        Else ' Doppelte Bezeichnung
            ' Compares against column 0 of rows 1 to iDW_TypAnz. With iDW_TypAnz at 0 the loop
            ' does not run, so no duplicate can be found.
            For i As Integer = 1 To iDW_TypAnz
                ' When editing (mode 3), the type's own row is skipped, so saving without renaming is
                ' not reported as a duplicate. The comparison is exact, so names differing only in
                ' case or spaces count as distinct.
                If TextBox_Bez.Text = sDW_GeoData(i, 0) And Not (i = iDW_Dim_Index And iDataWizard_Dim_Mode = 3) Then
                    iInputError = 2
                    ' The first match is enough, so the scan stops there.
                    Exit For
                End If
            Next
        End If

        ' sDW_Typ and the changed flag are touched only after validation passed, so a rejected
        ' entry leaves the data unchanged.
        If iInputError = 0 Then
            ' Übernahme der Masse in einen neuen Geometrietyp
            If iDataWizard_Dim_Mode = 3 Then ' Neuer Typ
                ' Each type owns a consecutive block of iDW_MatAnz rows in sDW_Typ, and rows are
                ' 1-based within the block. With iDW_MatAnz = 4 and iDW_Dim_Index = 3, the start
                ' is 8 and rows 9 to 12 are written.
                Dim iStart_Index As Integer = iDW_MatAnz * (iDW_Dim_Index - 1)
                ' An iDW_Dim_Index of 0 or less would give a negative start. Clamping it maps such
                ' a case onto the first block, rows 1 to iDW_MatAnz.
                If iStart_Index < 0 Then iStart_Index = 0
                For j As Integer = 1 To iDW_MatAnz
                    ' The label is the type name, " - " and a material text. The column for that
                    ' text comes from the number in column 5 plus one, so a value of "1" takes
                    ' column 2. Column 5 must therefore hold a numeric value for the implicit
                    ' conversion to work.
                    sDW_Typ(iStart_Index + j, 1) = sDW_Dim_GeoDataTmp(0) & " - " & sDW_Mat(j, sDW_Mat(j, 5) + 1)
                Next
            End If

            ' Set on every successful apply, in any mode, so callers can tell that the dialog
            ' committed something.
            bDW_Dim_Changed = True
        End If

        Select Case iInputError
            Case 1
                ' Focus and selection are set before the message box, so the user can retype the
                ' name as soon as the message is closed.
                TextBox_Bez.Focus()
                TextBox_Bez.SelectAll()
                MsgBox(sLX_MSG(153, 2), MsgBoxStyle.Critical, sLX_MSG(153, 1)) ' Typ -> Bezeichnung eingeben!
                ' Leaving here skips Me.Close, so the dialog stays open for correction.
                Exit Sub
            Case 2
                TextBox_Bez.Focus()
                TextBox_Bez.SelectAll()
                ' Shown when another type row already carries exactly this name.
                MsgBox(sLX_MSG(154, 2), MsgBoxStyle.Critical, sLX_MSG(154, 1)) ' Typ -> Bezeichnung muss eindeutig sein!
                Exit Sub
        End Select

        ' Reached only when iInputError is 0.
        Me.Close()

    End Sub


    ' *****************************************************************************************
    ' *************************** Berechnungen ************************************************
    ' *****************************************************************************************

    ' *****************************************************************************************
    ' *** Durchmesser berechnen
    ' *****************************************************************************************
    Private Sub Show_AutoCalc()
        ' The double negation reduces to: the dimension type of the edited box is 12 or 46. For
        ' every other type, typing does not trigger a refresh.
        If Not (Not iDW_Dim_Typ(iDW_Textbox_Dim_Index) = 12 And Not iDW_Dim_Typ(iDW_Textbox_Dim_Index) = 46) Then

            ' Get_Data runs before Data_Show, so the display is built from the values just typed.
            Get_Data()
            Data_Show()

        End If
    End Sub

    ' Textbox_Dim1
    Private Sub TextBox_Dim1_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim1.KeyUp

        ' Each KeyUp handler stores its own box number, 1 to 30, in the shared field before
        ' calling Show_AutoCalc. Show_AutoCalc takes no parameter and relies on that field to look
        ' up the type in iDW_Dim_Typ.
        iDW_Textbox_Dim_Index = 1

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim2
    Private Sub TextBox_Dim2_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim2.KeyUp

        iDW_Textbox_Dim_Index = 2

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim3
    Private Sub TextBox_Dim3_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim3.KeyUp

        iDW_Textbox_Dim_Index = 3

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim4
    Private Sub TextBox_Dim4_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim4.KeyUp

        iDW_Textbox_Dim_Index = 4

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim5
    Private Sub TextBox_Dim5_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim5.KeyUp

        iDW_Textbox_Dim_Index = 5

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim6
    Private Sub TextBox_Dim6_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim6.KeyUp

        iDW_Textbox_Dim_Index = 6

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim7
    Private Sub TextBox_Dim7_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim7.KeyUp

        iDW_Textbox_Dim_Index = 7

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim8
    Private Sub TextBox_Dim8_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim8.KeyUp

        iDW_Textbox_Dim_Index = 8

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim9
    Private Sub TextBox_Dim9_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim9.KeyUp

        iDW_Textbox_Dim_Index = 9

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim10
    Private Sub TextBox_Dim10_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim10.KeyUp

        iDW_Textbox_Dim_Index = 10

        ' Same pattern as the other boxes: the number stored must match the box name, or the wrong
        ' entry of iDW_Dim_Typ is checked.
        Show_AutoCalc()

    End Sub

    ' Textbox_Dim11
    Private Sub TextBox_Dim11_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim11.KeyUp

        iDW_Textbox_Dim_Index = 11

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim12
    Private Sub TextBox_Dim12_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim12.KeyUp

        iDW_Textbox_Dim_Index = 12

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim13
    Private Sub TextBox_Dim13_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim13.KeyUp

        iDW_Textbox_Dim_Index = 13

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim14
    Private Sub TextBox_Dim14_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim14.KeyUp

        iDW_Textbox_Dim_Index = 14

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim15
    Private Sub TextBox_Dim15_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim15.KeyUp

        iDW_Textbox_Dim_Index = 15

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim16
    Private Sub TextBox_Dim16_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim16.KeyUp

        iDW_Textbox_Dim_Index = 16

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim17
    Private Sub TextBox_Dim17_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim17.KeyUp

        iDW_Textbox_Dim_Index = 17

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim18
    Private Sub TextBox_Dim18_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim18.KeyUp

        iDW_Textbox_Dim_Index = 18

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim19
    Private Sub TextBox_Dim19_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim19.KeyUp

        iDW_Textbox_Dim_Index = 19

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim20
    Private Sub TextBox_Dim20_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim20.KeyUp

        iDW_Textbox_Dim_Index = 20

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim21
    Private Sub TextBox_Dim21_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim21.KeyUp

        iDW_Textbox_Dim_Index = 21

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim22
    Private Sub TextBox_Dim22_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim22.KeyUp

        iDW_Textbox_Dim_Index = 22

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim23
    Private Sub TextBox_Dim23_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim23.KeyUp

        iDW_Textbox_Dim_Index = 23

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim24
    Private Sub TextBox_Dim24_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim24.KeyUp

        iDW_Textbox_Dim_Index = 24

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim25
    Private Sub TextBox_Dim25_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim25.KeyUp

        iDW_Textbox_Dim_Index = 25

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim26
    Private Sub TextBox_Dim26_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim26.KeyUp

        iDW_Textbox_Dim_Index = 26

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim27
    Private Sub TextBox_Dim27_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim27.KeyUp

        iDW_Textbox_Dim_Index = 27

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim28
    Private Sub TextBox_Dim28_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim28.KeyUp

        iDW_Textbox_Dim_Index = 28

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim29
    Private Sub TextBox_Dim29_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim29.KeyUp

        iDW_Textbox_Dim_Index = 29

        Show_AutoCalc()

    End Sub

    ' Textbox_Dim30
    Private Sub TextBox_Dim30_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox_Dim30.KeyUp

        ' The last of the thirty boxes; iDW_Dim_Typ must therefore hold entries up to index 30.
        iDW_Textbox_Dim_Index = 30

        Show_AutoCalc()

    End Sub


    ' Steuerräder drücken
    Private Sub Button_Calc_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button_Calc.Click

        ' Moving focus to Button_Focus takes focus away from whichever dimension box was being
        ' edited before Calc runs.
        Button_Focus.Focus()

        Calc()

        ' After a calculation, pressing Enter triggers Button_Apply and runs the validation in
        ' Button_OK_Click.
        Me.AcceptButton = Button_Apply

        Button_Apply.Focus()

    End Sub


End Class
