''' <summary>
''' Dialog for viewing and refreshing euro exchange rates held in shared currency arrays. Loading
''' lays out the panels, styles the buttons, reads the currency file and fills the grid. The ECB
''' button calls Get_EZB, copies the fetched rates into column 2 of sCurrencyField by currency code,
''' rebuilds the grid and sets bExchangeRates_Changed. Apply writes the currency file only when that
''' flag is set, then always stores the auto-update checkbox in the ini file. Cancel closes without
''' writing either file, but rates already fetched stay in the shared arrays.
''' </summary>
Public Class frm_sysalio_exchange_rates
    Private Sub frm_sysalio_exchange_rates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The scale mode is overridden only when slot 1 is 1; slot 0 holds the mode to use.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = CType(iASM_Other(0), AutoScaleMode)

        Panel_ExchangeRates.Top = 39
        ' The button bar sits 1 pixel below the rates panel, and the client height adds 44 for the
        ' bar. For example, a panel height of 300 gives a bar top of 340 and a client height of
        ' 384.
        Panel_Buttonbar.Top = Panel_ExchangeRates.Top + Panel_ExchangeRates.Height + 1
        Me.ClientSize = New Size(520, Panel_Buttonbar.Top + 44)
        Panel_ExchangeRates.Width = Me.ClientSize.Width

        ' Offsets assume 116 per button, a 6 gap and a 10 right margin. With a client width of
        ' 520, Apply lands at 272 and Cancel at 394.
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        For Each ctl As Control In Panel_ExchangeRates.Controls
            If TypeOf ctl Is Button Then
                CType(ctl, Button).BackColor = Button_BG_Color
                CType(ctl, Button).FlatStyle = FlatStyle.Flat
                CType(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctl, Button).FlatAppearance.BorderSize = 1
                CType(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Same styling as the rates panel, except the border uses the button-bar colour.
        For Each ctl As Control In Panel_Buttonbar.Controls
            If TypeOf ctl Is Button Then
                CType(ctl, Button).BackColor = Button_BG_Color
                CType(ctl, Button).FlatStyle = FlatStyle.Flat
                CType(ctl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(ctl, Button).FlatAppearance.BorderSize = 1
                CType(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        Currencies_Load(sAppDataFolder & "\PreCut\currencies.rdb")
        ' Forces the pointer to at least 1, whether it is zero or negative.
        If iCurrencyPointer = 0 Then iCurrencyPointer = 1
        If iCurrencyPointer < 1 Then iCurrencyPointer = 1

        ' Cleared so that Apply rewrites the currency file only after ECB_Update has succeeded.
        bExchangeRates_Changed = False
        CheckBox_Update.Checked = bUpdate_ExchangeRates

        Language_Set()
        Fill_DGV_Rates()
    End Sub
    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)

        lbl_Head.Text = sLX_ExchangeRates(1)
        Label_Rates.Text = sLX_ExchangeRates(2)
        Label_Date.Text = sLX_ExchangeRates(3) & " " & sCurrencyDate
        Button_Update_ECB.Text = sLX_ExchangeRates(7)
        CheckBox_Update.Text = sLX_ExchangeRates(8)
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Button_Focus.Focus()
        Me.Close()
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        Button_Focus.Focus()
        If bExchangeRates_Changed Then Currencies_Save(sAppDataFolder & "\PreCut\currencies.rdb")
        bUpdate_ExchangeRates = CheckBox_Update.Checked
        sFName = sAppDataFolder & "\PreCut\sysalio.ini"
        Ini_Save(sFName)
        Me.Close()
    End Sub

    Private Sub Button_Update_ECB_Click(sender As Object, e As EventArgs) Handles Button_Update_ECB.Click
        Button_Focus.Focus()
        ECB_Update()
    End Sub
    Sub ECB_Update()
        ' Today's date without a time part, shown in the label once the update succeeds.
        Dim d As Date = CDate(Now.ToLongDateString)

        Get_EZB()
        ' On failure, a message is shown and the method returns before any rate is copied, so the
        ' grid and the date label stay as they were.
        If bExchangeRates_UpdateError Then
            MsgBox(sLX_ExchangeRates(9), MsgBoxStyle.Information, sLX_Main_Settings(3))
            Exit Sub
        End If

        ' Each fetched code maps to a fixed row from 2 to 13. Codes not listed are ignored, and
        ' rows whose code is missing keep their old rate.
        For i As Integer = 0 To iECB_CCount - 1
            Select Case sCurrencyRate(i, 0)
                Case "CHF"
                    sCurrencyField(2, 2) = sCurrencyRate(i, 1)
                Case "USD"
                    sCurrencyField(3, 2) = sCurrencyRate(i, 1)
                Case "GBP"
                    sCurrencyField(4, 2) = sCurrencyRate(i, 1)
                Case "JPY"
                    sCurrencyField(5, 2) = sCurrencyRate(i, 1)
                Case "DKK"
                    sCurrencyField(6, 2) = sCurrencyRate(i, 1)
                Case "SEK"
                    sCurrencyField(7, 2) = sCurrencyRate(i, 1)
                Case "NOK"
                    sCurrencyField(8, 2) = sCurrencyRate(i, 1)
                Case "CZK"
                    sCurrencyField(9, 2) = sCurrencyRate(i, 1)
                Case "HUF"
                    sCurrencyField(10, 2) = sCurrencyRate(i, 1)
                Case "RUB"
                    sCurrencyField(11, 2) = sCurrencyRate(i, 1)
                Case "CAD"
                    sCurrencyField(12, 2) = sCurrencyRate(i, 1)
                Case "CNY"
                    sCurrencyField(13, 2) = sCurrencyRate(i, 1)
            End Select
        Next

        Fill_DGV_Rates()

        ' Shows today's date here, while Language_Set shows sCurrencyDate, which this method does
        ' not change.
        Label_Date.Text = sLX_ExchangeRates(3) & " " & d
        bExchangeRates_Changed = True
    End Sub

    Sub Fill_DGV_Rates()
        Dim n As Decimal = 0
        Dim sNum As String
        With DataGridView_Rates
            ' Resetting the row and column counts drops earlier columns and rows, so repeated
            ' calls rebuild the grid rather than appending to it.
            .RowCount = 1
            .ColumnCount = 0
            .Refresh()
            .RowTemplate.Height = 20
            .Columns.Add("C0", sLX_ExchangeRates(4))
            .Columns.Item("C0").MinimumWidth = 100
            .Columns.Item("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns.Add("C1", sLX_ExchangeRates(5))
            .Columns.Item("C1").MinimumWidth = 60
            .Columns.Item("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            .Columns.Add("C2", sLX_ExchangeRates(6))
            .Columns.Item("C2").MinimumWidth = 296
            .Columns.Item("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' Row 1 of sCurrencyField is never shown; each listed currency is labelled "EUR / "
            ' plus field 4.
            For i As Integer = 2 To iCurrencyCount
                ' Commas become dots because Val reads only dot decimals; Val stops at the first
                ' invalid character and yields 0 for empty text. For example, "1,0834" gives
                ' 1.0834, shown with five decimals as 1.08340, using the current culture's
                ' separator.
                n = CDec(Val(Replace(Trim(sCurrencyField(i, 2)), ",", ".")))
                sNum = n.ToString("f5")
                .Rows.Add("EUR / " & sCurrencyField(i, 4), sNum, sCurrencyField(i, 1) & ", " & sCurrencyField(i, 3))
            Next
        End With
    End Sub

End Class
