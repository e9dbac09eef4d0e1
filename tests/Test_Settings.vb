'Issue 12: general settings, exchange rates (ECB stand-in), standard and view properties.
Module Test_Settings

    'The stand-in of the ECB's daily file as a file:// URL.
    Function Stub_URL() As String
        Return New Uri(IO.Path.GetFullPath(IO.Path.Combine(Application.StartupPath, "..", "..", "..", "stubs", "ecb", "eurofxref-daily.xml"))).AbsoluteUri
    End Function

    Public Sub Test_Settings_EZB()
        Dim sURL_Old As String = Global.sysalio.My.MySettings.Default.EZB_URL
        Try
            Global.sysalio.My.MySettings.Default("EZB_URL") = Stub_URL()
            Get_EZB()
            Check(Not bExchangeRates_UpdateError, "stub read")
            Check(iECB_CCount = 25 And sCurrencyRate(0, 0) = "USD" And sCurrencyRate(0, 1) = "1.1512", "rates filled")
            Check(sCurrencyDate = New Date(2025, 6, 13).ToShortDateString, "date of the rates")

            ' Unreachable: the flag is set, the rates stay.
            Global.sysalio.My.MySettings.Default("EZB_URL") = "http://127.0.0.1:9/eurofxref-daily.xml"
            Get_EZB()
            Check(bExchangeRates_UpdateError, "error flag")
            Check(iECB_CCount = 25 And sCurrencyRate(10, 0) = "CHF", "old rates kept")
        Finally
            Global.sysalio.My.MySettings.Default("EZB_URL") = sURL_Old
        End Try
    End Sub

End Module
