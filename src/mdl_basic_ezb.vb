Module mdl_basic_ezb

    ''' <summary>
    ''' EZB = Europäische Zentralbank. Reads the ECB's daily reference rates (eurofxref-daily.xml)
    ''' from the URL in My.Settings.EZB_URL: every Cube element with currency and rate gives one
    ''' row of sCurrencyRate (0 ISO code, 1 rate per 1 EUR with "."), the Cube with time the date
    ''' of the rates. A failed download or a file without readable rates sets
    ''' bExchangeRates_UpdateError and leaves rates, count and date as they were.
    ''' </summary>
    Public Sub Get_EZB()
        Dim xDoc As New Xml.XmlDocument
        Dim sRate(UBound(sCurrencyRate, 1), 1) As String
        Dim iCount As Integer = 0
        Dim sDate As String = sCurrencyDate
        Dim d As Double

        bExchangeRates_UpdateError = True
        Try
            Using wc As New Net.WebClient
                xDoc.LoadXml(wc.DownloadString(My.Settings.EZB_URL))
            End Using
            ' The elements stand in the ECB's namespace; only the local name is compared.
            For Each xEl As Xml.XmlElement In xDoc.GetElementsByTagName("*")
                If xEl.LocalName = "Cube" And xEl.HasAttribute("time") Then
                    sDate = Date.ParseExact(xEl.GetAttribute("time"), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture).ToShortDateString
                End If
                If xEl.LocalName = "Cube" And xEl.HasAttribute("currency") And xEl.HasAttribute("rate") And iCount <= UBound(sRate, 1) Then
                    If Not Double.TryParse(xEl.GetAttribute("rate"), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) OrElse d <= 0 Then Exit Sub
                    sRate(iCount, 0) = Trim(xEl.GetAttribute("currency")).ToUpper
                    sRate(iCount, 1) = Trim(xEl.GetAttribute("rate"))
                    iCount = iCount + 1
                End If
            Next
        Catch ex As Exception
            Exit Sub
        End Try
        If iCount = 0 Then Exit Sub

        sCurrencyRate = sRate
        iECB_CCount = iCount
        sCurrencyDate = sDate
        bExchangeRates_UpdateError = False
    End Sub

End Module
