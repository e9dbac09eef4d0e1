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
    '--------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Opens a document, web page or mail link with the desktop's program, as Process.Start does on
    ''' Windows. Mono's shell execute never hands these to xdg-open (it throws), so there xdg-open is
    ''' started directly, with "/" for the "\" of the program's relative paths.
    ''' </summary>
    Public Sub Shell_Open(ByVal sTarget As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & sTarget.Replace("\", "/") & """")
        Else
            Process.Start(sTarget)
        End If
    End Sub
End Module
