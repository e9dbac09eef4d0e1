Partial Public Class frm_sysalio_standardprops
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Normalises the entry on losing focus. Example: ".5" becomes "0.5". A number beyond the
    ''' Decimal range is left as entered.
    ''' </summary>
    Private Sub TextBox_CutAdd_P_Leave(sender As Object, e As System.EventArgs) Handles TextBox_CutAdd_P.Leave
        With TextBox_CutAdd_P   ' je nach Textbox
            ' Empty text, "0", "0.0" or anything Val reads as zero all end up as "0". Or evaluates
            ' both sides, which is harmless here because Val("") is 0.
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then 'keine Eingabe = 0 oder 0 eingegeben
                TextBox_CutAdd_P.Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then 'erste Eingabe einer Dezimalzahl
                TextBox_CutAdd_P.Text = "0" & TextBox_CutAdd_P.Text
            ElseIf Len(.Text) > 1 Then ' Falls letzte Eingabe ein Punkt ist
                ' A trailing point such as "12." is cut to "12". A leading-zero entry such as "05"
                ' is left to the Val round trip below, which gives "5".
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            ' Val reads only a period as decimal point and stops at the first other character, so
            ' commas are turned into periods first. Example: "1,5" becomes "1.5" and gives 1.5.
            Try
                Dim WertA As Decimal = Val(Replace(.Text, ",", "."))
                ' Decimal.ToString follows the current culture and may write a comma, so it is
                ' switched back to a period to keep the period-only format the KeyPress filter
                ' enforces.
                .Text = Replace(WertA.ToString, ",", ".")
            Catch ex As OverflowException
                ' A number beyond the Decimal range stays as entered.
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Allows only digits, Backspace and a single decimal point, so the Leave handler only has to
    ''' tidy up the result.
    ''' </summary>
    Private Sub TextBox_EndAdd_P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_EndAdd_P.KeyPress ' je nach TextBox
        Dim txtboxa As TextBox
        txtboxa = TextBox_EndAdd_P
        Select Case Asc(e.KeyChar)
            ' Comma and period both insert a period, so the stored text never holds a comma.
            ' It goes in at the caret, and Handled stops the typed key itself from being added
            ' as well.
            Case 44, 46
                Dim nf As String = txtboxa.Text
                If nf.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If

                ' A point typed into an empty box becomes "0.".
                If nf.Length = 0 Then
                    txtboxa.AppendText("0.")
                    e.Handled = True
                Else
                    txtboxa.SelectedText = "."
                    e.Handled = True
                End If

            Case 48 'Falls die Eingabe eine 0 ist
                Dim ls As String = txtboxa.Text
                ' A second zero is refused only when the text is exactly "0", which blocks "00".
                If ls.IndexOf("0") = 0 And ls.Length = 1 Then e.Handled = True : Exit Sub
            Case 49 To 57 'Alle Zahlen zw. 1 u 9
            ' Code 8 is Backspace. It is let through so that deleting still works.
            Case 8 ' Del Taste
            Case Else
                e.Handled = True

        End Select
        txtboxa = Nothing

    End Sub

    Private Sub TextBox_EndAdd_P_Leave(sender As Object, e As System.EventArgs) Handles TextBox_EndAdd_P.Leave
        With TextBox_EndAdd_P   ' je nach Textbox
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then 'keine Eingabe = 0 oder 0 eingegeben
                TextBox_EndAdd_P.Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then 'erste Eingabe einer Dezimalzahl
                TextBox_EndAdd_P.Text = "0" & TextBox_EndAdd_P.Text
            ElseIf Len(.Text) > 1 Then ' Falls letzte Eingabe ein Punkt ist
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Try
                Dim WertA As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(WertA.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Equate values of default and project values
    ''' -> default to Project
    '''   attributes: - HZ
    '''               - Article no.
    '''               - Unit of basic prize
    '''               - Unit of length (deleted)
    '''
    ''' </summary>
    ''' 
    Private Sub btn_Equate_D_P_Click(sender As Object, e As System.EventArgs) Handles Button_Equate_D_P.Click
        ' The message id pair supplies prompt and caption. Nothing is copied unless the user
        ' answers Yes.
        Dim retVal As Microsoft.VisualBasic.MsgBoxResult = MsgBox(sLX_MSG(133, 2),
                         MsgBoxStyle.Question + vbYesNo,
                         sLX_MSG(133, 1))

        If retVal = vbYes Then
            'set value
            TextBox_HZ_P.Text = TextBox_HZ.Text
            TextBox_ArtikelNr_P.Text = TextBox_ArtikelNr.Text
            TextBox_BasicPrice_P.Text = TextBox_BasicPrice.Text
            ' The price unit is held in this pointer rather than a text box, so it is copied
            ' separately and before the combo refill.
            iStdBar_Project_PriceUnitPointerAbsolut = iStdBar_Default_PriceUnitPointerAbsolut


            ' Assigning Text does not raise Leave, so copied values are taken exactly as they
            ' stand in the source fields.
            TextBox_kgm_P.Text = TextBox_kgm.Text
            TextBox_Length_P.Text = TextBox_Length.Text
            TextBox_LLmin_P.Text = TextBox_LLmin.Text
            TextBox_CutAdd_P.Text = TextBox_CutAdd.Text
            TextBox_EndAdd_P.Text = TextBox_EndAdd.Text
            TextBox_ClampAdd_P.Text = TextBox_ClampAdd.Text  '26.2.2016 nachgetragen

            'refresh combobox
            Call Fill_Combo_Unit_BasicPrice_P()
        End If

    End Sub

    ''' <summary>
    ''' Equate values of default and project values
    ''' -> Projekt to default
    '''   attributes: - HZ
    '''               - Article no.
    '''               - Unit of basic prize
    '''               - Unit of length (deleted)
    '''
    ''' </summary>
    ''' 
    Private Sub btn_Equate_P_D_Click(sender As Object, e As System.EventArgs) Handles Button_Equate_P_D.Click
        ' Mirror of the default-to-project copy in the other direction. The same rules apply and
        ' nothing is copied unless the user answers Yes.
        Dim retVal As Microsoft.VisualBasic.MsgBoxResult = MsgBox(sLX_MSG(134, 2),
                         MsgBoxStyle.Question + vbYesNo,
                         sLX_MSG(134, 1))

        If retVal = vbYes Then
            TextBox_HZ.Text = TextBox_HZ_P.Text
            TextBox_ArtikelNr.Text = TextBox_ArtikelNr_P.Text
            TextBox_BasicPrice.Text = TextBox_BasicPrice_P.Text
            ' Copied before the default combo is refilled below.
            iStdBar_Default_PriceUnitPointerAbsolut = iStdBar_Project_PriceUnitPointerAbsolut

            TextBox_kgm.Text = TextBox_kgm_P.Text
            TextBox_Length.Text = TextBox_Length_P.Text
            TextBox_LLmin.Text = TextBox_LLmin_P.Text
            TextBox_CutAdd.Text = TextBox_CutAdd_P.Text
            TextBox_EndAdd.Text = TextBox_EndAdd_P.Text
            TextBox_ClampAdd.Text = TextBox_ClampAdd_P.Text '26.2.2016 nachgetragen

            'refresh combobox
            Call Fill_Combo_Unit_BasicPrice()
        End If

    End Sub

    ''' <summary>
    ''' Same key filter as the other decimal fields.
    ''' </summary>
    Private Sub TextBox_ClampAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_ClampAdd.KeyPress ' je nach TextBox
        Dim txtboxa As TextBox
        txtboxa = TextBox_ClampAdd
        Select Case Asc(e.KeyChar)
            Case 44, 46
                Dim nf As String = txtboxa.Text
                If nf.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If

                If nf.Length = 0 Then
                    txtboxa.AppendText("0.")
                    e.Handled = True
                Else
                    txtboxa.SelectedText = "."
                    e.Handled = True
                End If

            Case 48 'Falls die Eingabe eine 0 ist
                Dim ls As String = txtboxa.Text
                If ls.IndexOf("0") = 0 And ls.Length = 1 Then e.Handled = True : Exit Sub
            Case 49 To 57 'Alle Zahlen zw. 1 u 9
            Case 8 ' Del Taste
            Case Else
                e.Handled = True
        End Select
        txtboxa = Nothing
    End Sub

    ''' <summary>
    ''' Same normalisation as the other decimal fields.
    ''' </summary>
    Private Sub TextBox_ClampAdd_Leave(sender As Object, e As System.EventArgs) Handles TextBox_ClampAdd.Leave
        With TextBox_ClampAdd   ' je nach Textbox
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then 'keine Eingabe = 0 oder 0 eingegeben
                TextBox_ClampAdd.Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then 'erste Eingabe einer Dezimalzahl
                TextBox_ClampAdd.Text = "0" & TextBox_ClampAdd.Text
            ElseIf Len(.Text) > 1 Then ' Falls letzte Eingabe ein Punkt ist
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Try
                Dim WertA As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(WertA.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Same key filter for the project-side field.
    ''' </summary>
    Private Sub TextBox_ClampAdd_P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_ClampAdd_P.KeyPress ' je nach TextBox
        Dim txtboxa As TextBox
        txtboxa = TextBox_ClampAdd_P
        Select Case Asc(e.KeyChar)
            Case 44, 46
                Dim nf As String = txtboxa.Text
                If nf.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If

                If nf.Length = 0 Then
                    txtboxa.AppendText("0.")
                    e.Handled = True
                Else
                    txtboxa.SelectedText = "."
                    e.Handled = True
                End If

            Case 48 'Falls die Eingabe eine 0 ist
                Dim ls As String = txtboxa.Text
                If ls.IndexOf("0") = 0 And ls.Length = 1 Then e.Handled = True : Exit Sub
            Case 49 To 57 'Alle Zahlen zw. 1 u 9
            Case 8 ' Del Taste
            Case Else
                e.Handled = True

        End Select
        txtboxa = Nothing
    End Sub


    ''' <summary>
    ''' Same normalisation for the project-side field.
    ''' </summary>
    Private Sub TextBox_ClampAdd_P_Leave(sender As Object, e As System.EventArgs) Handles TextBox_ClampAdd_P.Leave
        With TextBox_ClampAdd_P   ' je nach Textbox
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then 'keine Eingabe = 0 oder 0 eingegeben

                TextBox_ClampAdd_P.Text = "0"

            ElseIf Mid(.Text, 1, 1) = "." Then 'erste Eingabe einer Dezimalzahl
                TextBox_ClampAdd_P.Text = "0" & TextBox_ClampAdd_P.Text
            ElseIf Len(.Text) > 1 Then ' Falls letzte Eingabe ein Punkt ist
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)

            End If

            Try
                Dim WertA As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(WertA.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub


End Class
