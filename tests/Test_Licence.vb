'Registration, order form.
Module Test_Licence

    ''' <summary>
    ''' Caption of the message box the timer closed; it stays Nothing if none was found.
    ''' </summary>
    Private sMsgBoxCaption As String

    'Closes the next message box from a timer, so a handler that shows one does not block the test.
    Private Function MsgBox_Closer() As Timer
        ' Reset so that a caption left by an earlier test cannot satisfy the check.
        sMsgBoxCaption = Nothing
        Dim oTimer As New Timer With {.Interval = 200}
        ' Every 200 ms the tick looks for the message box window by its type name and closes the
        ' first one found; the timer keeps running until the caller disposes it.
        AddHandler oTimer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            sMsgBoxCaption = f.Text
                                            f.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        Return oTimer
    End Function

    ''' <summary>
    ''' A made-up key in shareware mode must be refused with error 9 and the key error message,
    ''' leave the program unregistered, write no licence file and clear the key fields.
    ''' </summary>
    Public Sub Test_Register_WrongKey_Refused()
        Fresh_Folders("licence")
        ' The PreCut folder exists beforehand, so a missing pcoreg.ini shows that nothing was
        ' written.
        IO.Directory.CreateDirectory(IO.Path.Combine(sAppDataFolder, "PreCut"))
        sLanguage = "de"
        LanguageFile_Load()
        ReDim sKey(4)
        bShareware = True
        bSYSALIO_BasicEdition = False : bASteel_Pro = False

        Dim frm As New frm_sysalio_register
        frm.Show()
        frm.TextBox_KdName.Text = "Max Muster"
        frm.TextBox_KdNr.Text = "12345"
        frm.TextBox_Key0.Text = "PCOST"
        frm.TextBox_Key1.Text = "ABCDE"
        frm.TextBox_Key2.Text = "FGHIJ"
        frm.TextBox_Key3.Text = "KLMNO"
        ' Started before the click because the handler's message box is modal and would otherwise
        ' block Run.
        Dim oTimer As Timer = MsgBox_Closer()
        Run(frm, "Button_Apply_Click")
        ' Disposing stops the timer so it cannot close a later test's message box.
        oTimer.Dispose()

        Check(iRegErrNr = 9, "key error code")
        Check(sMsgBoxCaption = sLX_MSG(103, 1), "the form's key error message")
        Check(bShareware And Not bRegSuccess, "still unregistered")
        Check(Not IO.File.Exists(IO.Path.Combine(sAppDataFolder, "PreCut", "pcoreg.ini")), "no licence file written")
        Check(frm.TextBox_Key1.Text = "", "key fields cleared")
        frm.Close()
    End Sub

    Public Sub Test_Order_Save_Load()
        Fresh_Folders("order")
        ReDim sDB_Field(5, 1) 'a small grid left by the last DB_Load, e.g. pcoreg.ini
        sOA_KdNr = "-" : sOA_Company = "Muster GmbH" : sOA_Anrede = "Herr" : sOA_Vorname = "Max" : sOA_Name = "Muster"
        sOA_Street = "Hauptstr. 1" : sOA_ZIP = "12345" : sOA_City = "Berlin" : sOA_Country = "DE" : sOA_Email = "max@example.com" : sOA_Register = "Muster GmbH"
        Order_Save()
        ' Clearing two fields before the load shows that their values come back from the file.
        sOA_City = "" : sOA_Register = ""
        Order_Load()
        Check(sOA_City = "Berlin" And sOA_Register = "Muster GmbH" And sOA_Company = "Muster GmbH", "order.ini read back")
    End Sub

End Module
