' Keeps two edit settings of the form in shared fields: a decimal-place count stepped by plus and
' minus buttons, and a clamp addition typed into a text box. The decimal buttons change
' iDW_Standard_Dec, then Dec_Manager sets which buttons work and shows the count before Calc runs.
' The text box lets only digits and one dot in, tidies the text on leaving, and copies it into
' sDW_Default_ClampAdd. The set-all button writes that value into every type row and saves.
Imports System.Data.OleDb


Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

#Region "Dec_Plus / Dec_Minus"

    Private Sub Dec_Manager()
        ' Used from the buttons alone, the count stays from 0 to 6: at 5 plus is still on, so one
        ' more click reaches 6, where Case Else turns plus off.
        Select Case iDW_Standard_Dec

            Case 0
                Button_Dec_Minus.Enabled = False
                Button_Dec_Plus.Enabled = True

            Case 1 To 5
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = True

            Case Else
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = False

        End Select

        Label_Dec.Text = iDW_Standard_Dec.ToString

    End Sub

    Private Sub Button_Dec_Plus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Plus.Click
        Button_Focus.Focus()
        iDW_Standard_Dec = iDW_Standard_Dec + 1
        Dec_Manager()
        Calc()
    End Sub

    Private Sub Button_Dec_Minus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Minus.Click
        Button_Focus.Focus()
        iDW_Standard_Dec = iDW_Standard_Dec - 1
        Dec_Manager()
        Calc()
    End Sub

#End Region

#Region "TextBox_ClampAdd.KeyUp"

    Private Sub TextBox_ClampAdd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_ClampAdd.KeyPress
        With TextBox_ClampAdd
            Dim sText As String
            Select Case Asc(e.KeyChar)

                ' Comma and period are both entered as a dot, so the text holds at most one
                ' separator in a form Val can read.
                Case 44, 46 'Komma und Punt
                    'Wenn bereits Komma, dann blockieren
                    sText = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else
                        'Wenn als erstes Zeichen ein Komma kommt -> 0, vor das Komma setzen -> sonst gibt es probleme!
                        If sText.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48 'Verhindern, dass bei einer NULL die Führende nicht eingegeben werden kann!
                    sText = .Text
                    ' A lone zero blocks a second one, so "00" can't be typed; once other digits
                    ' are there, zeros pass.
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then
                        e.Handled = True
                    End If

                Case 49, 50, 51, 52, 53, 54, 55, 56, 57 'Zahlen übernehmen

                ' Backspace falls through unhandled so normal editing still works.
                Case 8 'Vom KeyPress her wird bei Backspace etwas zurückgegeben, daher prüfen
                'Aber einfach nur blockieren führt bei Texsten wieder zu Kreiseldreher

                Case Else 'alles andere unterdrücken
                    e.Handled = True

            End Select
        End With
    End Sub

    Private Sub TextBox_ClampAdd_Leave(sender As Object, e As EventArgs) Handles TextBox_ClampAdd.Leave
        With TextBox_ClampAdd
            ' Commas are turned to dots first because Val only reads a dot as the decimal point;
            ' an empty box or any zero value becomes "0".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If
            End If

            Try
                ' Passing the text through Decimal tidies the number, e.g. "0.50" gives 0.5 and
                ' then "0.5"; ToString may use the culture's comma, hence the second Replace. On
                ' overflow the text from the steps above is kept.
                Dim dVal As Decimal = CDec(Val(Replace(.Text, ",", ".", , , CompareMethod.Binary)))
                .Text = Replace(dVal.ToString, ",", ".", , , CompareMethod.Binary)
            Catch ex As OverflowException
            End Try
            sDW_Default_ClampAdd = .Text

        End With

    End Sub

    Private Sub TextBox_ClampAdd_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_ClampAdd.KeyUp
        ' Keeps the shared value current while typing, before Leave tidies it.
        sDW_Default_ClampAdd = Replace(TextBox_ClampAdd.Text, ",", ".", , , CompareMethod.Binary)
    End Sub

#End Region

    Private Sub Button_SetAll_ClampAdd_Click(sender As Object, e As EventArgs) Handles Button_SetAll_ClampAdd.Click
        Dim iDLG_MsgBox As MsgBoxResult

        iDLG_MsgBox = MsgBox(sLX_MSG(175, 2).Replace("#1", "« " & sDW_Bez & " »"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sLX_MSG(175, 1))
        'Speichern
        If iDLG_MsgBox = MsgBoxResult.Ok Then
            ' Parsing the long date string drops the time of day, so every row gets today's date
            ' at midnight.
            Dim dDate As Date = CDate(Now.ToLongDateString)

            ' Rows start at 1 and there is one for each type and material pair; column 11 takes
            ' the clamp addition, column 15 the change date.
            For i As Integer = 1 To iDW_TypAnz * iDW_MatAnz
                sDW_Typ(i, 11) = sDW_Default_ClampAdd
                sDW_Typ(i, 15) = CStr(dDate)
            Next
            Fill_DGV_HZ()

            'MsgBox für den User -> Grund, dass der Save öfters angeologt wird -> Wird dann so als Feature wahrgenommen -> Gutes Feedback
            Button_Manager_SaveDB()
            MsgBox(sLX_MSG(157, 2), MsgBoxStyle.Information, sLX_MSG(157, 1))
        End If
    End Sub

End Class
