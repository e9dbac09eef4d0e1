Partial Module mdl_basic_ini
    ''' <summary>
    ''' This is the serial kept in row 1 of the settings file. Check_Version compares it, two digits
    ''' per character, with the key it derives.
    ''' </summary>
    Public sSerialNoIni As String
    Public sLanguage As String
    Public sProductID As String
    Public sKdName As String
    Public sKdName7 As String
    Public sKdNr As String
    Public sProdKey As String
    Public sLicenseKey As String
    Public sErfKey As String
    'Must be 30 char long
    Public sSerialNoReg As String
    ''' <summary>
    ''' This is the number of passes Check_Version has run, from 1 to 75. The matching pass becomes
    ''' sLicNr.
    ''' </summary>
    Public iPass As Integer
    Public sXKey As String
    Public iLKey As Integer
    ''' <summary>
    ''' This is Str(iPass) of the matching pass, so it carries a leading space; callers read it with
    ''' Val. The value 71 makes Start_Init and SW_Register check the licence date.
    ''' </summary>
    Public sLicNr As String
    Public bLicWriteError As Boolean
    Public bShareware As Boolean
    ''' <summary>
    ''' This holds the days from today to the licence date. A negative value means the date has
    ''' passed.
    ''' </summary>
    Public lDateDiff As Long
    Public sLicenseDate As String
    Public sLicenseDate2 As String
    Public bLic_STE_CheckError As Boolean
    Public bLic_STE_Expired As Boolean
    ''' <summary>
    ''' Start_Init sizes this with ReDim sKey(4) before KeyField_Def fills indices 1 to 4.
    ''' </summary>
    Public sKey() As String
    '--------------------------------------------------------------------------------------------------
    Public Sub KeyField_Def()
        sKey(1) = "ABCDEFGHIJKLMNOPQRSTUVWXYZÄÖÜabcdefghijklmnopqrstuvwxyzäöü0123456789 ,.&-+ß'"
        sKey(2) = "CITIESSKYLINESGHOSTRECON2348KWILDLANDSQUETALMELANIE761WUESTEXFPJ9LBZVM1XWB45"
        sKey(3) = "FUERTEVENTURA27YY6LANZAROTE73HIDDENSEERUEGEN82QUARQSACHSE7JULI2023DUBAITONI4"
        sKey(4) = "XCYBER4PUNK2077CIVI3LISATION4LAJOSMIZSEALLNETGERMY5GKS6TARIF4FUSSELOMI3QAZ3J"
    End Sub
    '--------------------------------------------------------------------------------------------------
    Public Sub Check_Version()
        Dim i As Integer
        Dim k As Integer
        Dim sKey2 As String
        Dim sKey3 As String
        Dim Length2 As Integer
        Dim sRegFolder As String

        sProductID = "SYSALIO"
        ' The program stays shareware unless a pass below matches all three checks.
        bShareware = True

        sFName = sAppDataFolder & "\PreCut\pcoreg.ini"
        ' This reads the registration file written by SW_Register, or the placeholder Start_Init
        ' writes when that file is missing.
        DB_Load(sFName, vbTab)
        sKdName = sDB_Field(0, 1)
        sKdNr = sDB_Field(1, 1)
        sLicenseKey = sDB_Field(2, 1)
        sLicenseDate = sDB_Field(3, 1)
        sLicenseDate2 = ""
        ' The stored date has every character shifted up by 17 (see Create_LicenseDate). Here 17
        ' is subtracted, and positions 3 and 6 become Chr(46), a period. For example, code 66
        ' gives 49, which is "1". The stored value needs at least 10 characters.
        For i = 1 To 10
            k = Asc(Mid(sLicenseDate, i, 1)) - 17
            If i = 3 Then k = 46
            If i = 6 Then k = 46
            sLicenseDate2 = sLicenseDate2 & Chr(k)
        Next i
        ' The name is padded to 7 characters. For example, "Abc" becomes "Abc" plus four spaces,
        ' so the product string is 7 + 7 + 5 characters.
        If (Len(sKdName)) < 7 Then sKdName = sKdName & Left("        ", 7 - sKdName.Length)
        sKdName7 = Left(sKdName, 7)
        ' A customer number shorter than 5 characters, or a key shorter than 15, skips the check
        ' and leaves shareware set.
        If (Len(sKdNr)) >= 5 Then
            sKdNr = Left(sKdNr, 5)
            If (Len(sLicenseKey)) >= 15 Then
                sLicenseKey = Left(sLicenseKey, 15)
                iLKey = sKey(2).Length
                iPass = 0
                ' Each pass rotates sKey(2) right by iPass characters, moving its last iPass
                ' characters to the front. The first pass uses the table unrotated, because iPass
                ' is raised only after sXKey is built. That pass therefore gives sLicNr 1.
                Do
                    sProdKey = sProductID & sKdName7 & sKdNr
                    sKey2 = sKey(2).Substring(iLKey - iPass, iPass)
                    sKey3 = sKey(2).Substring(0, iLKey - iPass)
                    sXKey = sKey2 & sKey3
                    iPass += 1
                    sLicNr = Str(iPass)
                    sErfKey = ""
                    ' For each of the first 15 characters of the product string, this appends the
                    ' sXKey character at that character's position in sKey(1). A character missing
                    ' from sKey(1) adds nothing, and the shorter result then fails the comparison.
                    For TextPosCl = 1 To 15
                        Length2 = Len(sKey(1))
                        For TextPosL = 1 To Length2
                            If Mid(sProdKey, TextPosCl, 1) = Mid(sKey(1), TextPosL, 1) Then
                                sErfKey = sErfKey & Mid(sXKey, TextPosL, 1)
                            End If
                        Next TextPosL
                    Next TextPosCl
                    sProdKey = sErfKey
                    sErfKey = ""
                    ' The 15 mapped characters are put in a fixed order, and the result is the key
                    ' expected for this pass.
                    sErfKey = sErfKey & Mid(sProdKey, 6, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 3, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 9, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 11, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 5, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 1, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 10, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 13, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 2, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 15, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 12, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 4, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 8, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 14, 1)
                    sErfKey = sErfKey & Mid(sProdKey, 7, 1)
                    ' Any differing character jumps to the next pass.
                    For TextPos = 1 To 15
                        If Not Mid(sErfKey, TextPos, 1) = Mid(sLicenseKey, TextPos, 1) Then GoTo WrongLicNr
                    Next TextPos
                    'Read Regkey from Register
                    sRegFolder = "HKEY_CURRENT_USER\Software\LORMELIN\PreCut\"
                    ' The registry value holds the key as decimal character codes, two digits
                    ' each, as SW_Register writes them. Thirty zeros are the default when the
                    ' value is absent. For example, the pair "65" is turned back into "A" and
                    ' compared.
                    sSerialNoReg = My.Computer.Registry.GetValue(sRegFolder, "SerialNo", "000000000000000000000000000000")
                    Dim j As Integer = 0
                    For TextPos = 1 To 29 Step 2
                        j = j + 1
                        If Not Chr(Val(Trim(Mid(sSerialNoReg, TextPos, 2)))) = Mid(sErfKey, j, 1) Then GoTo WrongLicNr
                    Next TextPos
                    'Compare the 30 chars
                    j = 0
                    ' The same check runs on the serial from the settings file, so the registry
                    ' and the settings file must both agree with the key.
                    For TextPos = 1 To 29 Step 2
                        j = j + 1
                        If Not Chr(Val(Trim(Mid(sSerialNoIni, TextPos, 2)))) = Mid(sErfKey, j, 1) Then GoTo wrongLicNr
                    Next TextPos
                    bShareware = False
                    Exit Sub
' Each mismatch lands here. Continue Do goes to the Loop Until test, which ends after 75 passes.
WrongLicNr:         Continue Do 'Loop
                Loop Until iPass >= 75
            End If
        End If
    End Sub
    '--------------------------------------------------------------------------------------------------
    Public Sub Create_LicenseDate()
        Dim sLicDate As String
        Dim iLicDay As Integer

        ' Today's short date is stored with each character's code raised by 17. For example, "0"
        ' (48) becomes "A" (65). Positions 3 and 6 get fixed codes instead, and Check_Version
        ' turns them back into periods. The short date must have at least 10 characters.
        Dim dateTime As Date = Now
        sLicDate = dateTime.ToShortDateString
        sLicenseDate = ""
        For i = 1 To 10
            iLicDay = Asc(Mid(sLicDate, i, 1)) + 17
            If i = 3 Then iLicDay = 75
            If i = 6 Then iLicDay = 88
            sLicenseDate = sLicenseDate & Chr(iLicDay)
        Next i
    End Sub
    '--------------------------------------------------------------------------------------------------
    Public Sub Check_STE_LicExpired()

        Dim i As Integer
        Dim k As Integer


        sLicenseDate2 = ""
        For i = 1 To 10
            k = Asc(Mid(sLicenseDate, i, 1)) - 17
            If i = 3 Then k = 46
            If i = 6 Then k = 46
            sLicenseDate2 = sLicenseDate2 & Chr(k)
        Next i

        ' DateDiff parses the restored date with the current culture. This only ever sets the flag
        ' True, so once it is set it stays for the run.
        lDateDiff = DateDiff("d", Now.ToLongDateString, sLicenseDate2)
        If lDateDiff < 0 Then bLic_STE_Expired = True


    End Sub
    '--------------------------------------------------------------------------------------------------
    Public Sub SW_Register()
        Dim sText As String
        Dim sRegFolder As String

        sSerialNoReg = ""

        ' For licence number 71, the date is characters 3 to 12 of a text downloaded for this
        ' customer number. Every other licence gets today's date.
        If Val(sLicNr) = 71 Then
            Dim objWC As New System.Net.WebClient()
            Try
                sLicenseDate = Mid(objWC.DownloadString("https://www.lormelin.example/liclimit/kd" & sKdNr & ".txt"), 3, 10)
                bLic_STE_CheckError = False
                Check_STE_LicExpired()
                If bLic_STE_Expired Then bLic_STE_CheckError = True
            Catch
                ' If the download fails, message 109 is shown and nothing is written.
                MsgBox(sLX_MSG(109, 2), MsgBoxStyle.Information, sLX_MSG(109, 1))
                bLic_STE_CheckError = True
                Exit Sub
            End Try
        Else
            Create_LicenseDate()
        End If


        'save reg file
        sDB_Field(0, 0) = "name:"           'Name
        ' The grid is not resized here, so it keeps the size of the last loaded table. DB_Save
        ' then writes only rows 0 to 3 and columns 0 to 1.
        sDB_Field(0, 1) = sKdName
        sDB_Field(1, 0) = "c-no.:"
        sDB_Field(1, 1) = sKdNr
        sDB_Field(2, 0) = "code:"
        sDB_Field(2, 1) = sLicenseKey
        sDB_Field(3, 0) = "lic:"            'lic
        sDB_Field(3, 1) = sLicenseDate
        sFName = sAppDataFolder & "\PreCut\pcoreg.ini"
        DB_Save(sFName, vbTab, 3, 1)


        'save reg key in the registry
        For i = 1 To 15
            ' Each key character becomes its decimal code without padding. For example, "A"
            ' becomes "65". Check_Version reads the codes back two digits at a time, so it expects
            ' two-digit codes, 30 digits in all.
            sText = Str(Asc(Mid(sLicenseKey, i, 1)))
            sText = Trim(sText)
            sSerialNoReg = sSerialNoReg & sText
        Next i
        sRegFolder = "HKEY_CURRENT_USER\Software\LORMELIN\PreCut\"
        My.Computer.Registry.SetValue(sRegFolder, "SerialNo", sSerialNoReg)

        'Check the system
        sFName = sAppDataFolder & "\PreCut\pcoreg.ini"
        ' Reading the file back detects a failed write, which sets bLicWriteError.
        DB_Load(sFName, vbTab)
        If Not (sLicenseKey = sDB_Field(2, 1)) Then bLicWriteError = True

        ' Ini_Save writes this serial into row 1 of the settings file, so the next Check_Version
        ' finds it there as well as in the registry.
        sSerialNoIni = sSerialNoReg
        sFName = sAppDataFolder & "\PreCut\sysalio.ini"
        Ini_Save(sFName)
        bShareware = False
        'Save Order file
        sOA_KdNr = sKdNr
        sOA_Register = sKdName
        ' Order_Save resizes the grid, so it must run after Ini_Save has saved it.
        Order_Save()
    End Sub
    '--------------------------------------------------------------------------------------------------
    Public sOA_KdNr, sOA_Company, sOA_Anrede, sOA_Name, sOA_Vorname, sOA_Street, sOA_ZIP, sOA_City, sOA_Country, sOA_Email, sOA_Register As String
    Public Sub Order_Load()
        ' The rows match Order_Save's layout. Note that row 3 holds the first name and row 4 the
        ' surname.
        sFName = sAppDataFolder & "\order.ini"
        DB_Load(sFName, vbTab)
        sOA_KdNr = sDB_Field(0, 1)
        sOA_Company = sDB_Field(1, 1)
        sOA_Anrede = sDB_Field(2, 1)
        sOA_Vorname = sDB_Field(3, 1)
        sOA_Name = sDB_Field(4, 1)
        sOA_Street = sDB_Field(5, 1)
        sOA_ZIP = sDB_Field(6, 1)
        sOA_City = sDB_Field(7, 1)
        sOA_Country = sDB_Field(8, 1)
        sOA_Email = sDB_Field(9, 1)
        sOA_Register = sDB_Field(10, 1)
    End Sub
    Public Sub Order_Save()

        ' ReDim discards the grid left by earlier loaders.
        ReDim sDB_Field(10, 1)
        sDB_Field(0, 0) = "c-no:"           'c-no:
        sDB_Field(0, 1) = sOA_KdNr
        sDB_Field(1, 0) = "company:"           'company:
        sDB_Field(1, 1) = sOA_Company
        sDB_Field(2, 0) = "title:"           'title:
        sDB_Field(2, 1) = sOA_Anrede
        sDB_Field(3, 0) = "name:"           'name:
        sDB_Field(3, 1) = sOA_Vorname
        sDB_Field(4, 0) = "surname:"           'surname:
        sDB_Field(4, 1) = sOA_Name
        sDB_Field(5, 0) = "street:"           'street:
        sDB_Field(5, 1) = sOA_Street
        sDB_Field(6, 0) = "zip-code:"           'zip-code:
        sDB_Field(6, 1) = sOA_ZIP
        sDB_Field(7, 0) = "city:"           'city:
        sDB_Field(7, 1) = sOA_City
        sDB_Field(8, 0) = "country:"           'country:
        sDB_Field(8, 1) = sOA_Country
        sDB_Field(9, 0) = "email:"           'email:
        sDB_Field(9, 1) = sOA_Email
        sDB_Field(10, 0) = "regname:"           'regname:
        sDB_Field(10, 1) = sOA_Register


        sFName = sAppDataFolder & "\order.ini"
        DB_Save(sFName, vbTab, 10, 1)
    End Sub
    '--------------------------------------------------------------------------------------------------
    Public Sub BASIC_ShowHelpFile()
        Dim sFName As String
        sFName = "de\handbuch_sysalio.pdf"
        ' This falls back to the German manual when the language is not "de" and the localized
        ' file does not exist. Only the existence check swaps backslashes for the platform
        ' separator; Shell_Open gets the path unchanged.
        If Not sLanguage = "de" And Not FileExists((sLanguage & sLX_General(14)).Replace("\", IO.Path.DirectorySeparatorChar)) Then
                Try
                    Shell_Open(sFName)
                Catch ex As Exception
                    MsgBox(sLX_MSG(105, 2), MsgBoxStyle.Critical, sLX_MSG(105, 1))
                End Try
        Else
            Try
                Shell_Open(sLanguage & sLX_General(14))
            Catch ex As Exception
                MsgBox(sLX_MSG(105, 2), MsgBoxStyle.Critical, sLX_MSG(105, 1))
            End Try
        End If

    End Sub
    Public Sub BASIC_ShowLicenseText()
        Try
            ' General entries 15 and 13 give the file names of the licence text and the order
            ' form. A failure to open either shows message 106.
            Shell_Open(sLanguage & sLX_General(15))
        Catch ex As Exception
            MsgBox(sLX_MSG(106, 2), MsgBoxStyle.Critical, sLX_MSG(106, 1))
        End Try
    End Sub
    Public Sub BASIC_ShowOrderForm()
        Try
            Shell_Open(sLanguage & sLX_General(13))
        Catch ex As Exception
            MsgBox(sLX_MSG(106, 2), MsgBoxStyle.Critical, sLX_MSG(106, 1))
        End Try
    End Sub
    Public Sub BASIC_ShowPDF(ByVal sPDF_FullFilename As String)

        Try
            Shell_Open(sPDF_FullFilename)
        Catch ex As Exception
            ' The "#1" in message 105's text is replaced by the file that could not be opened.
            MsgBox(Replace(sLX_MSG(105, 2), "#1", sPDF_FullFilename), MsgBoxStyle.Critical, sLX_MSG(105, 1))
        End Try

    End Sub

End Module
