Partial Module mdl_basic_ini
    '--------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' The built-in price list (EUR, decimal comma as the order form reads it). The update check
    ''' overwrites these prices with the ones from the version page. Called inside Ini_Load while
    ''' sDB_Field still holds the ini, so it reads no file.
    ''' </summary>
    Public Sub SYSALIO_PriceList()
        sVC_Price_Basic = "49,90"
        sVC_Price = "59,90"
        sVC_UPrice = "19,90"
        sVC_PriceUpgrade_BE_ST = "10,00"
    End Sub
End Module
