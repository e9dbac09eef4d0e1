''' <summary>
''' Collects order data for licenses and update licenses, or a plain request count for the
''' professional variants, computes a total and hands the result to the default mail client as a
''' mailto link. Load picks one of three layouts from the edition flags, fills in prices and
''' restores customer fields via Order_Load when order.ini exists. PriceCalc recomputes the total
''' whenever a quantity box is left or a promo code is checked. Button_EMail_Click checks the
''' required fields in a fixed order and stops at the first failure, then saves with Order_Save and
''' builds the body passed to Bestellmail. All order state lives in the shared sOA_, dOA_, bOA_ and
''' iOA_ variables that Order_Load and Order_Save also use.
''' </summary>
Public Class frm_sysalio_orderform

    Private Sub frm_sysalio_orderform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AutoScaleMode is overridden from iASM_Other(0) only when iASM_Other(1) is 1; otherwise
        ' the designer setting stays.
        If iASM_Other(1) = 1 Then AutoScaleMode = iASM_Other(0)

        ' Professional variants have no payment section, so Panel_Misc moves up directly under the
        ' customer data. Otherwise it goes below the payment panel. The +1 and +2 leave one pixel
        ' between each pair of stacked panels.
        If bASteel_Pro Or bSYSALIO_Upgrade_To_Professional Then
            Panel_Payment.Visible = False
            Panel_Misc.Top = Panel_CustomerData.Top + Panel_CustomerData.Height + 1
        Else
            Panel_Payment.Visible = True
            Panel_Misc.Top = Panel_CustomerData.Top + Panel_CustomerData.Height + Panel_Payment.Height + 2
        End If

        ' The button bar follows Panel_Misc, and the client height is derived from the bar's top.
        ' Any height change above therefore reflows the window. Cancel is right-aligned
        ' arithmetically: a client width of 700 gives Left = 700 - 116 - 10 = 574.
        Panel_Buttonbar.Top = Panel_Misc.Top + Panel_Misc.Height + 1
        Me.ClientSize = New Size(Panel_Order.Left + Panel_Order.Width, Panel_Buttonbar.Top + 44)
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        ' Only direct children of Panel_Order are styled. Buttons nested in its sub-panels are not
        ' reached by this loop.
        For Each oControl As Control In Panel_Order.Controls
            If TypeOf oControl Is Button Then
                CType(oControl, Button).BackColor = Button_BG_Color
                CType(oControl, Button).FlatStyle = FlatStyle.Flat
                CType(oControl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(oControl, Button).FlatAppearance.BorderSize = 1
                CType(oControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(oControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each oControl As Control In Panel_Buttonbar.Controls
            If TypeOf oControl Is Button Then
                CType(oControl, Button).BackColor = Button_BG_Color
                CType(oControl, Button).FlatStyle = FlatStyle.Flat
                CType(oControl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(oControl, Button).FlatAppearance.BorderSize = 1
                CType(oControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(oControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Captions are set before the field defaults below. Language_Set may also prefill
        ' TextBox_Remarks, which nothing later in Load overwrites.
        Language_Set()

        ' Defaults are one license, no update licenses and no discount. The promo check button
        ' stays disabled until TextBox_Promo_KeyUp sees text.
        TextBox_L.Text = "1"
        TextBox_U.Text = "0"
        Label_R_Discount.Text = "0,00"
        dOA_PromoDiscount = 0.0

        TextBox_Promo.Text = ""
        Button_CheckPromo.Enabled = False

        TextBox_Request.Text = "1"

        ' The notice is skipped when bASteel_Pro is set or both upgrade flags are set. Unlike the
        ' layout test above, bSYSALIO_Upgrade_To_Professional alone does not suppress it.
        If Not (bSYSALIO_UpgradeEdition And bSYSALIO_Upgrade_To_Professional) _
            AndAlso Not bASteel_Pro Then
            MsgBox(sLX_MSG(11, 2) & vbNewLine & vbNewLine & sLX_MSG(11, 3) _
                   & vbNewLine & vbNewLine & sLX_MSG(11, 4) & vbNewLine & vbNewLine & sLX_MSG(11, 5), vbInformation, sLX_MSG(11, 1))
        End If

        ' The last matching assignment wins, so the upgrade price shows when both edition flags
        ' are set. This mirrors the price choice in PriceCalc.
        Label_R_Price_L.Text = sVC_Price
        If bSYSALIO_BasicEdition Then Label_R_Price_L.Text = sVC_Price_Basic
        If bSYSALIO_Upgrade_To_Standard Then Label_R_Price_L.Text = sVC_PriceUpgrade_BE_ST
        Label_R_Price_U.Text = sVC_UPrice

        ' Uses the defaults just written. With sVC_Price "49,00" and one license, the total label
        ' shows 49 with two decimals.
        PriceCalc()

        ' Customer fields are restored only when order.ini exists. Order_Load fills sKdNr and the
        ' sOA_ fields that are copied below; otherwise every field starts empty.
        If FileExists(sAppDataFolder & "\order.ini") Then
            Order_Load()

            ' A customer number is shown only when it is exactly five characters long. Any other
            ' length, including empty, displays "-".
            If sKdNr.Length = 5 Then
                Label_R_CusNo.Text = sKdNr
            Else
                Label_R_CusNo.Text = "-"
            End If

            TextBox_Company.Text = sOA_Company
            TextBox_Title.Text = sOA_Anrede
            TextBox_FirstName.Text = sOA_Vorname
            TextBox_Surname.Text = sOA_Name
            TextBox_Street.Text = sOA_Street
            TextBox_ZIP_Code.Text = sOA_ZIP
            TextBox_Place.Text = sOA_City
            TextBox_Country.Text = sOA_Country
            TextBox_EMail.Text = sOA_Email
            TextBox_Register.Text = sOA_Register

        Else
            TextBox_Company.Text = ""
            TextBox_Title.Text = ""
            TextBox_FirstName.Text = ""
            TextBox_Surname.Text = ""
            TextBox_Street.Text = ""
            TextBox_ZIP_Code.Text = ""
            TextBox_Place.Text = ""
            TextBox_Country.Text = ""
            TextBox_EMail.Text = ""
            TextBox_Register.Text = ""

        End If

        ' There are three layouts. Professional variants show only the request count and info
        ' label, 35 pixels below it. Upgrade-to-standard shows only the license line and total,
        ' with no update licenses, promo or discount. Every other case shows the full order.
        If bASteel_Pro Or bSYSALIO_Upgrade_To_Professional Then
            Panel_Request.Top = Panel_Order_L.Top
            Panel_Request.Visible = True
            Label_Info_CalnoVia.Left = 10
            Label_Info_CalnoVia.Top = Panel_Request.Top + 35
            Label_Info_CalnoVia.Visible = True

            Panel_Order_L.Visible = False
            Panel_Order_U.Visible = False
            Panel_Price_L.Visible = False
            Panel_Price_U.Visible = False
            Panel_Promo.Visible = False
            Button_CheckPromo.Visible = False
            Panel_Discount.Visible = False
            Panel_Price_Total.Visible = False
            Button_PriceList.Visible = False
            Button_Orderform.Visible = False

        ElseIf bSYSALIO_Upgrade_To_Standard Then
            Panel_Request.Visible = False
            Label_Info_CalnoVia.Visible = False
            Panel_Order_L.Visible = True
            Panel_Order_U.Visible = False
            Panel_Price_L.Visible = True
            Panel_Price_U.Visible = False
            Panel_Promo.Visible = False
            Button_CheckPromo.Visible = False
            Panel_Discount.Visible = False
            Panel_Price_Total.Visible = True
            Button_PriceList.Visible = True
            Button_Orderform.Visible = True

        Else
            Panel_Request.Visible = False
            Label_Info_CalnoVia.Visible = False
            Panel_Order_L.Visible = True
            Panel_Order_U.Visible = True
            Panel_Price_L.Visible = True
            Panel_Price_U.Visible = True
            Panel_Promo.Visible = True
            Button_CheckPromo.Visible = True
            Panel_Discount.Visible = True
            Panel_Price_Total.Visible = True
            Button_PriceList.Visible = True
            Button_Orderform.Visible = True

            ' In the shareware basic edition the update-license line is hidden, and TextBox_U is
            ' reset to "0" so PriceCalc charges no updates.
            If bShareware = True Then
                If bSYSALIO_BasicEdition Then
                    Panel_Order_U.Visible = False
                    Panel_Price_U.Visible = False
                    TextBox_U.Text = "0"
                Else
                    Panel_Order_U.Visible = True
                    Panel_Price_U.Visible = True
                End If
            End If

        End If

        Dim o_TabStopSorter As New TabStopSorter(Me, Nothing)

    End Sub

    ''' <summary>
    ''' Every caption comes from the sLX_ text tables. Only the order heading, the e-mail tooltip
    ''' and the second license label depend on the edition flags.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        Label_Head.Text = sLX_OrderAssistant(1)
        ' The generic tooltip is set first and is overwritten further down for the professional
        ' variants.
        ToolTip1.SetToolTip(Button_EMail, sLX_OrderAssistant(61))

        ' Upgrade editions pick the heading by bSYSALIO_Upgrade_To_Professional; other editions
        ' pick it by bASteel_Pro. The second license label differs for upgrade-to-standard and for
        ' the basic edition.
        If bSYSALIO_UpgradeEdition = True Then
            If bSYSALIO_Upgrade_To_Professional = True Then
                Label_Order.Text = sLX_OrderAssistant(47)
                ToolTip1.SetToolTip(Button_EMail, sLX_OrderAssistant(62))
            Else
                Label_Order.Text = sLX_OrderAssistant(3)
            End If
            Label_Order_L1.Text = sLX_OrderAssistant(4)
            If bSYSALIO_Upgrade_To_Standard = True Then
                Label_Order_L2.Text = sLX_OrderAssistant(53)
            Else
                Label_Order_L2.Text = sLX_OrderAssistant(40)
            End If
        Else
            If bASteel_Pro = True Then
                Label_Order.Text = sLX_OrderAssistant(47)
                ToolTip1.SetToolTip(Button_EMail, sLX_OrderAssistant(62))
            Else
                Label_Order.Text = sLX_OrderAssistant(3)
            End If
            Label_Order_L1.Text = sLX_OrderAssistant(4)
            If bSYSALIO_BasicEdition = True Then
                Label_Order_L2.Text = sLX_OrderAssistant(5)
            Else
                Label_Order_L2.Text = sLX_OrderAssistant(40)
            End If
        End If

        ' The remarks box is prefilled only for an upgrade to professional. Button_EMail_Click
        ' later copies whatever is left there into sOA_Remarks.
        If bSYSALIO_Upgrade_To_Professional Then
            If bSYSALIO_BasicEdition Then
                TextBox_Remarks.Text = sLX_OrderAssistant(56)
            Else
                TextBox_Remarks.Text = sLX_OrderAssistant(57)
            End If
        End If
        Label_Info_CalnoVia.Text = sLX_OrderAssistant(58) & vbNewLine & vbNewLine & sLX_OrderAssistant(59) & vbNewLine & sLX_OrderAssistant(60)

        Label_Order_U1.Text = sLX_OrderAssistant(4)
        Label_Order_U2.Text = sLX_OrderAssistant(7)
        Label_Price_L.Text = sLX_OrderAssistant(6)
        Label_Price_U.Text = sLX_OrderAssistant(6)
        Label_Price_Total.Text = sLX_OrderAssistant(39)

        Label_Promo.Text = sLX_OrderAssistant(43)
        Label_Discount.Text = sLX_OrderAssistant(44)
        ToolTip1.SetToolTip(Button_CheckPromo, sLX_OrderAssistant(45))

        Label_Request1.Text = sLX_OrderAssistant(48)
        Label_Request2.Text = sLX_OrderAssistant(49)

        Label_CustomerData.Text = sLX_OrderAssistant(8)
        Label_Company.Text = sLX_OrderAssistant(9)
        Label_Name.Text = sLX_OrderAssistant(10)
        Label_Street.Text = sLX_OrderAssistant(11)
        Label_Address.Text = sLX_OrderAssistant(12)
        Label_Country.Text = sLX_OrderAssistant(13)
        Label_EMail.Text = sLX_OrderAssistant(14)
        Label_Register.Text = sLX_OrderAssistant(15)
        Label_CusNo.Text = sLX_OrderAssistant(2)

        Label_Payment.Text = sLX_OrderAssistant(16)
        ' The ¹ and ² markers tie the payment options to the footnote labels set just below.
        RadioButton1.Text = sLX_OrderAssistant(17) & " ¹"
        RadioButton2.Text = sLX_OrderAssistant(18) & " ¹"
        RadioButton3.Text = sLX_OrderAssistant(19) & " ²"
        Label_Pay1_1.Text = "¹... " & sLX_OrderAssistant(20)
        Label_Pay1_2.Text = sLX_OrderAssistant(21)
        Label_Pay2_1.Text = "²... " & sLX_OrderAssistant(22)

        Label_Misc.Text = sLX_OrderAssistant(23)
        CheckBox_InfoMail.Text = sLX_OrderAssistant(24)
        Label_Remarks.Text = sLX_OrderAssistant(25)

        Button_Cancel.Text = sLX_General(11)
        Button_PriceList.Text = sLX_OrderAssistant(26)
        Button_Orderform.Text = sLX_OrderAssistant(27)
        Button_EMail.Text = sLX_OrderAssistant(28)

    End Sub

    Private Sub Button_PriceList_Click(sender As Object, e As EventArgs) Handles Button_PriceList.Click
        ' Moving focus to Button_Focus raises Leave on any focused quantity box. That normalises
        ' its text and reruns PriceCalc before the button's action. The same step opens the other
        ' click handlers.
        Button_Focus.Focus()
        Shell_Open("https://www.vendor.example/preisliste/")
    End Sub

    Private Sub Button_OrderForm_Click(sender As Object, e As EventArgs) Handles Button_Orderform.Click
        Button_Focus.Focus()
        BASIC_ShowOrderForm()
    End Sub

    Private Sub Button_EMail_Click(sender As Object, e As EventArgs) Handles Button_EMail.Click
        Button_Focus.Focus()
        ' Val reads leading digits only: "3x" gives 3 and "" gives 0. iAnz is used only on the
        ' professional path.
        Dim iAnz As Integer = Val(TextBox_Request.Text)
        Dim iWrong As Integer = 0

        ' The non-professional path recomputes first so dOA_LicAnz and dOA_ULicAnz match the
        ' boxes. Ordering nothing is error 1. In the professional-upgrade layout the quantity
        ' panels are hidden, but TextBox_L still holds its default "1", which passes this check.
        If Not bASteel_Pro Then
            PriceCalc()
            If dOA_LicAnz < 1 And dOA_ULicAnz < 1 Then
                iWrong = 1
                GoTo Wrong
            End If
        Else
            ' A request count of 0, from an empty or non-numeric box, becomes 1 and is written
            ' back.
            If iAnz = 0 Then
                TextBox_Request.Text = "1"
                iAnz = 1
            End If
        End If

        ' Each field is trimmed, written back so the form shows what will be sent, and stored in
        ' its sOA_ variable before it is checked. Fields checked before a failure keep their new
        ' values. Company, title and first name are optional. The first empty required field, in
        ' the order below, decides the error.
        sOA_Company = Trim(TextBox_Company.Text)
        TextBox_Company.Text = sOA_Company
        sOA_Anrede = Trim(TextBox_Title.Text)
        TextBox_Title.Text = sOA_Anrede
        sOA_Vorname = Trim(TextBox_FirstName.Text)
        TextBox_FirstName.Text = sOA_Vorname
        sOA_Name = Trim(TextBox_Surname.Text)
        TextBox_Surname.Text = sOA_Name
        If sOA_Name = "" Then
            iWrong = 2
            GoTo Wrong
        End If

        sOA_Street = Trim(TextBox_Street.Text)
        TextBox_Street.Text = sOA_Street
        If sOA_Street = "" Then
            iWrong = 3
            GoTo Wrong
        End If

        sOA_ZIP = Trim(TextBox_ZIP_Code.Text)
        TextBox_ZIP_Code.Text = sOA_ZIP
        If sOA_ZIP = "" Then
            iWrong = 4
            GoTo Wrong
        End If

        sOA_City = Trim(TextBox_Place.Text)
        TextBox_Place.Text = sOA_City
        If sOA_City = "" Then
            iWrong = 5
            GoTo Wrong
        End If

        sOA_Country = Trim(TextBox_Country.Text)
        TextBox_Country.Text = sOA_Country
        If sOA_Country = "" Then
            iWrong = 6
            GoTo Wrong
        End If

        sOA_Email = Trim(TextBox_EMail.Text)
        TextBox_EMail.Text = sOA_Email
        If sOA_Email = "" Then
            iWrong = 7
            GoTo Wrong
        End If

        Dim sTest As String = ""
        If sOA_Email.IndexOf("@") > 0 Then
            sTest = sOA_Email.Substring(sOA_Email.IndexOf("@") + 1)
        Else
            iWrong = 7
            GoTo Wrong
        End If
        If sTest.IndexOf(".") > 0 Then
            If sTest.LastIndexOf(".") = sTest.Length - 1 Then
                iWrong = 7
                GoTo Wrong
            End If
        Else
            iWrong = 7
            GoTo Wrong
        End If

        sOA_Register = Trim(TextBox_Register.Text)
        TextBox_Register.Text = sOA_Register
        If sOA_Register = "" Then
            iWrong = 8
            GoTo Wrong
        End If

        ' If no option is checked, iOA_Payment keeps its earlier value, such as one restored by
        ' Order_Load. The payment Select Case below then adds a line only for values 1 to 3.
        If RadioButton1.Checked = True Then iOA_Payment = 1
        If RadioButton2.Checked = True Then iOA_Payment = 2
        If RadioButton3.Checked = True Then iOA_Payment = 3

        ' CheckState converts to Boolean, so Unchecked gives False and Checked or Indeterminate
        ' gives True.
        bOA_InfoMail = CheckBox_InfoMail.CheckState

        sOA_Remarks = Trim(TextBox_Remarks.Text)

        Dim sBody As String = ""

        sBody = ""
        ' The professional body carries the request count, the address block, the register name,
        ' the customer number when sOA_KdNr is non-empty, the e-mail, the opt-in, any remarks, and
        ' the product name and version. Order_Save persists the data before the mail client opens.
        If bASteel_Pro Or bSYSALIO_Upgrade_To_Professional Then
            sBody = sLX_OrderAssistant(50) & vbNewLine
            sBody = sBody & sLX_OrderAssistant(51) & vbNewLine
            sBody = sBody & iAnz.ToString & " " & sLX_OrderAssistant(52) & vbNewLine
            sBody = sBody & sLX_OrderAssistant(34) & vbLf
            If Len(sOA_Company) > 0 Then sBody = sBody & sOA_Company & vbLf
            sBody = sBody & sOA_Anrede & " " & sOA_Vorname & " " & sOA_Name & vbLf
            sBody = sBody & sOA_Street & vbLf
            sBody = sBody & sOA_ZIP & " " & sOA_City & vbLf
            sBody = sBody & sOA_Country & vbLf & vbNewLine
            sBody = sBody & sLX_OrderAssistant(35) & sOA_Register & vbNewLine
            If sOA_KdNr <> "" Then
                sBody = sBody & sLX_OrderAssistant(2) & " " & sOA_KdNr & vbNewLine
            End If
            sBody = sBody & sLX_OrderAssistant(14) & " " & sOA_Email & vbNewLine
            If bOA_InfoMail = True Then sBody = sBody & sLX_OrderAssistant(24) & vbNewLine
            If sOA_Remarks.Length > 0 Then
                sBody = sBody & sLX_OrderAssistant(25) & vbLf
                sBody = sBody & sOA_Remarks & vbNewLine
            End If
            sBody = sBody & sLX_OrderAssistant(31) & sLX_General(1) & ", " & sLX_General(2) & Application.ProductVersion

            Order_Save()
            Bestellmail("info@distributor.example", sLX_OrderAssistant(47), sBody)

        Else
            ' The price lines depend on which quantities are positive. Licenses only use the
            ' upgrade, basic or full price; updates only use the update line. Both positive falls
            ' to the last branch, so L=2 and U=3 gives a license line for 2 and then an update
            ' line for 3. Upgrade-to-standard always takes the first branch, because PriceCalc
            ' zeroes dOA_ULicAnz for it.
            sBody = sLX_OrderAssistant(29) & vbNewLine
            sBody = sBody & sLX_OrderAssistant(30) & vbNewLine
            If dOA_LicAnz > 0 And dOA_ULicAnz < 1 Then
                If bSYSALIO_BasicEdition = True Then
                    If bSYSALIO_Upgrade_To_Standard = True Then
                        ' The upgrade price line is used only when bSYSALIO_BasicEdition and
                        ' bSYSALIO_Upgrade_To_Standard are both set.
                        sBody = sBody & sLX_OrderAssistant(32) & dOA_LicAnz.ToString & sLX_OrderAssistant(54) & "EUR " & sVC_PriceUpgrade_BE_ST & vbLf
                    Else
                        sBody = sBody & sLX_OrderAssistant(32) & dOA_LicAnz.ToString & sLX_OrderAssistant(33) & "EUR " & sVC_Price_Basic & vbLf
                    End If
                Else
                    sBody = sBody & sLX_OrderAssistant(32) & dOA_LicAnz.ToString & sLX_OrderAssistant(41) & "EUR " & sVC_Price & vbLf
                End If
            ElseIf dOA_LicAnz < 1 And dOA_ULicAnz > 0 Then
                sBody = sBody & sLX_OrderAssistant(32) & dOA_ULicAnz.ToString & sLX_OrderAssistant(38) & "EUR " & sVC_UPrice & vbLf
            Else
                If bSYSALIO_BasicEdition = True Then
                    sBody = sBody & sLX_OrderAssistant(32) & dOA_LicAnz.ToString & sLX_OrderAssistant(33) & "EUR " & sVC_Price_Basic & vbLf
                Else
                    sBody = sBody & sLX_OrderAssistant(32) & dOA_LicAnz.ToString & sLX_OrderAssistant(41) & "EUR " & sVC_Price & vbLf
                End If
                sBody = sBody & sLX_OrderAssistant(37)
                sBody = sBody & dOA_ULicAnz.ToString & sLX_OrderAssistant(38) & "EUR " & sVC_UPrice & vbLf
            End If
            ' The discount line appears only after a promo code was accepted. It quotes the code
            ' from TextBox_Promo.
            If dOA_PromoDiscount > 0 Then
                sBody = sBody & sLX_OrderAssistant(44) & " EUR -" & dOA_PromoDiscount.ToString("f2") & "   (" & sLX_OrderAssistant(46) & " " & TextBox_Promo.Text & ")" & vbLf
            End If
            sBody = sBody & sLX_OrderAssistant(36) & vbLf
            ' dOA_GP is the total left by the PriceCalc call at the start of this handler.
            sBody = sBody & "EUR " & dOA_GP.ToString("f2") & vbNewLine
            sBody = sBody & sLX_OrderAssistant(55) & vbNewLine
            sBody = sBody & sLX_OrderAssistant(16) & ":" & vbLf
            Select Case iOA_Payment
                Case 1
                    sBody = sBody & sLX_OrderAssistant(17) & vbNewLine
                Case 2
                    sBody = sBody & sLX_OrderAssistant(18) & vbNewLine
                Case 3
                    sBody = sBody & sLX_OrderAssistant(19) & vbNewLine
            End Select
            sBody = sBody & sLX_OrderAssistant(34) & vbLf
            If Len(sOA_Company) > 0 Then sBody = sBody & sOA_Company & vbLf
            sBody = sBody & sOA_Anrede & " " & sOA_Vorname & " " & sOA_Name & vbLf
            sBody = sBody & sOA_Street & vbLf
            sBody = sBody & sOA_ZIP & " " & sOA_City & vbLf
            sBody = sBody & sOA_Country & vbLf & vbNewLine
            sBody = sBody & sLX_OrderAssistant(35) & sOA_Register & vbNewLine
            If sOA_KdNr <> "" Then
                sBody = sBody & sLX_OrderAssistant(2) & " " & sOA_KdNr & vbNewLine
            End If
            sBody = sBody & sLX_OrderAssistant(14) & " " & sOA_Email & vbNewLine
            If bOA_InfoMail = True Then sBody = sBody & sLX_OrderAssistant(24) & vbNewLine
            If sOA_Remarks.Length > 0 Then
                sBody = sBody & sLX_OrderAssistant(25) & vbLf
                sBody = sBody & sOA_Remarks & vbNewLine
            End If
            sBody = sBody & sLX_OrderAssistant(31) & sLX_General(1) & ", " & sLX_General(2) & Application.ProductVersion

            Order_Save()
            Bestellmail("orders@vendor.example", sLX_OrderAssistant(3), sBody)
        End If

        ' Return keeps the success path from running into the Wrong label.
        Return

' Each failure focuses the offending box and selects its text before the message, so the user can
' retype directly. Only case 1 uses message 12; all field errors share message 13.
Wrong:  Select Case iWrong
            Case 1
                TextBox_L.Focus()
                TextBox_L.SelectAll()
                MsgBox(sLX_MSG(12, 2), vbCritical, sLX_MSG(12, 1))
            Case 2
                TextBox_Surname.Focus()
                TextBox_Surname.SelectAll()
                MsgBox(sLX_MSG(13, 2), vbCritical, sLX_MSG(13, 1))
            Case 3
                TextBox_Street.Focus()
                TextBox_Street.SelectAll()
                MsgBox(sLX_MSG(13, 2), vbCritical, sLX_MSG(13, 1))
            Case 4
                TextBox_ZIP_Code.Focus()
                TextBox_ZIP_Code.SelectAll()
                MsgBox(sLX_MSG(13, 2), vbCritical, sLX_MSG(13, 1))
            Case 5
                TextBox_Place.Focus()
                TextBox_Place.SelectAll()
                MsgBox(sLX_MSG(13, 2), vbCritical, sLX_MSG(13, 1))
            Case 6
                TextBox_Country.Focus()
                TextBox_Country.SelectAll()
                MsgBox(sLX_MSG(13, 2), vbCritical, sLX_MSG(13, 1))
            Case 7
                TextBox_EMail.Focus()
                TextBox_EMail.SelectAll()
                MsgBox(sLX_MSG(13, 2), vbCritical, sLX_MSG(13, 1))
            Case 8
                TextBox_Register.Focus()
                TextBox_Register.SelectAll()
                MsgBox(sLX_MSG(13, 2), vbCritical, sLX_MSG(13, 1))
        End Select

    End Sub

    ''' <summary>
    ''' Subject and body are percent-encoded with Uri.EscapeDataString, so line breaks, "&amp;" and
    ''' "?" in the text do not break the query. Empty parts are left out. A subject "Order" with
    ''' body "a b" gives "?subject=Order&amp;body=a%20b" after the recipient.
    ''' </summary>
    Private Sub Bestellmail(ByVal sRecipient As String, Optional ByVal sSubject As String = "", Optional ByVal sBody As String = "")

        Dim sParam As String = ""

        If sSubject.Length > 0 Then AddMailParam(sParam, "subject=" & Uri.EscapeDataString(sSubject))
        If sBody.Length > 0 Then AddMailParam(sParam, "body=" & Uri.EscapeDataString(sBody))

        Shell_Open("mailto: " & sRecipient & sParam)

    End Sub

    ''' <summary>
    ''' sAllParam accumulates by reference. An empty value means no parameter has been added yet, so
    ''' the first one gets "?" and later ones get "&amp;".
    ''' </summary>
    Private Sub AddMailParam(ByRef sAllParam As String, sParam As String)

        If sAllParam = String.Empty Then
            sAllParam = "?" & sParam
        Else
            sAllParam &= "&" & sParam
        End If

    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Digits 1 to 9 and character 8 (backspace) pass; everything else is swallowed, including "."
    ''' and ",". A "0" is rejected only when the whole text is "0", which blocks "00" but allows
    ''' "10". The caret position is ignored, so "05" can still be typed.
    ''' </summary>
    Private Sub TextBox_L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_L.KeyPress
        With TextBox_L
            Select Case Asc(e.KeyChar)
                Case 48
                    Dim sPos As String = .Text
                    If sPos.IndexOf("0") = 0 And sPos.Length = 1 Then
                        e.Handled = True
                    End If

                Case 49 To 57 'numeric keys

                Case 8 'delete key

                Case Else
                    e.Handled = True

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Empty or zero text becomes "0". A leading dot gets a "0" prefix and a trailing dot is
    ''' dropped, which covers text set other than by typing. The value is then reparsed and written
    ''' back with "." as separator, so "007" becomes "7", ".5" becomes "0.5" and "3," becomes "3".
    ''' PriceCalc updates the total afterwards.
    ''' </summary>
    Private Sub TextBox_L_Leave(sender As Object, e As EventArgs) Handles TextBox_L.Leave
        With TextBox_L
            If Len(.Text) = 0 Or Val(.Text) = 0.0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Dim p As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(p.ToString, ",", ".")
        End With

        PriceCalc()
    End Sub

    ''' <summary>
    ''' Same filter as TextBox_L_KeyPress, applied to the update-license count.
    ''' </summary>
    Private Sub TextBox_U_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_U.KeyPress
        With TextBox_U
            Select Case Asc(e.KeyChar)
                Case 48
                    Dim sPos As String = .Text
                    If sPos.IndexOf("0") = 0 And sPos.Length = 1 Then
                        e.Handled = True
                    End If

                Case 49 To 57 'numeric keys

                Case 8 'delete key

                Case Else
                    e.Handled = True

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_L_Leave, followed by a price update.
    ''' </summary>
    Private Sub TextBox_U_Leave(sender As Object, e As EventArgs) Handles TextBox_U.Leave
        With TextBox_U
            If Len(.Text) = 0 Or Val(.Text) = 0.0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Dim p As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(p.ToString, ",", ".")
        End With

        PriceCalc()
    End Sub

    ''' <summary>
    ''' Quantities are parsed with Val, which expects "." and stops at the first other character.
    ''' Price strings use "," and are converted by Replace before Val, so "49,90" becomes 49.9.
    ''' Upgrade-to-standard swaps in the upgrade price and forces update licenses and discount to
    ''' zero, whatever TextBox_U says. Example: 2 × 49.9 + 3 × 10 − 5 = 124.8, shown as 124.80 in
    ''' two-decimal format. The dOA_ results are read later by Button_EMail_Click.
    ''' </summary>
    Private Sub PriceCalc()
        dOA_LicAnz = Val(TextBox_L.Text)
        dOA_ULicAnz = Val(TextBox_U.Text)
        Dim dLic As Decimal = 0.0
        Dim dUpd As Decimal = 0.0

        If bSYSALIO_BasicEdition = True Then
            dLic = Val(Replace(sVC_Price_Basic, ",", "."))
        Else
            dLic = Val(Replace(sVC_Price, ",", "."))
        End If
        dUpd = Val(Replace(sVC_UPrice, ",", "."))

        If bSYSALIO_Upgrade_To_Standard = True Then
            dLic = Val(Replace(sVC_PriceUpgrade_BE_ST, ",", "."))
            dOA_ULicAnz = 0.0
            dOA_PromoDiscount = 0.0
        End If

        dOA_GP = dOA_LicAnz * dLic + dOA_ULicAnz * dUpd - dOA_PromoDiscount

        Label_R_Price_Total.Text = dOA_GP.ToString("f2")
    End Sub

    ''' <summary>
    ''' When the register name is empty it takes the company name. A later TextBox_Surname_Leave
    ''' then leaves it alone, so whichever field is left first fills it.
    ''' </summary>
    Private Sub TextBox_Company_Leave(sender As Object, e As EventArgs) Handles TextBox_Company.Leave
        sOA_Company = Trim(TextBox_Company.Text)
        TextBox_Company.Text = sOA_Company

        sOA_Register = Trim(TextBox_Register.Text)
        If sOA_Register.Length = 0 Then
            TextBox_Register.Text = sOA_Company
        End If
    End Sub

    ''' <summary>
    ''' When the register name is empty it becomes first name, a space and surname. First "A" and
    ''' surname "B" give "A B".
    ''' </summary>
    Private Sub TextBox_Surname_Leave(sender As Object, e As EventArgs) Handles TextBox_Surname.Leave
        sOA_Vorname = Trim(TextBox_FirstName.Text)
        TextBox_FirstName.Text = sOA_Vorname
        sOA_Name = Trim(TextBox_Surname.Text)
        TextBox_Surname.Text = sOA_Name

        sOA_Register = Trim(TextBox_Register.Text)
        If sOA_Register.Length = 0 Then
            TextBox_Register.Text = sOA_Vorname & " " & sOA_Name
        End If
    End Sub

    ''' <summary>
    ''' Runs after every key release, so the check button follows the box's emptiness, including
    ''' after edits made without KeyPress.
    ''' </summary>
    Private Sub TextBox_Promo_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Promo.KeyUp

        If TextBox_Promo.Text.Length > 0 Then
            Button_CheckPromo.Enabled = True
        Else
            Button_CheckPromo.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Letters A–Z and a–z, digits, "-", backspace and character 22 pass. Anything else, including
    ''' accented letters and spaces, is swallowed.
    ''' </summary>
    Private Sub TextBox_Promo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Promo.KeyPress
        With TextBox_Promo
            Select Case Asc(e.KeyChar)

                Case 65 To 90 'A-Z

                Case 97 To 122 'a-z

                Case 48 To 57 'numeric keys

                Case 45 '-

                Case 8 'delete key

                Case 22 'Ctrl+V (paste)

                Case Else
                    e.Handled = True

            End Select

        End With

    End Sub

    ''' <summary>
    ''' The old discount is cleared and the total recomputed first, so a previous code's discount
    ''' does not survive a failed check. Entries 1 to iOA_PromoCount are compared case-sensitively;
    ''' column 0 holds the code and column 1 the amount string. If a code appears twice, the last
    ''' match wins.
    ''' </summary>
    Private Sub Button_CheckPromo_Click(sender As Object, e As EventArgs) Handles Button_CheckPromo.Click
        Button_Focus.Focus()
        Label_R_Discount.Text = "0,00"
        dOA_PromoDiscount = Decimal.Zero
        PriceCalc()

        For iCounter As Integer = 1 To iOA_PromoCount
            If TextBox_Promo.Text = sOA_PromoCode(iCounter, 0) Then
                Label_R_Discount.Text = "-" & sOA_PromoCode(iCounter, 1)
                dOA_PromoDiscount = Val(Replace(sOA_PromoCode(iCounter, 1), ",", "."))
            End If
        Next

        ' A code counts only if its amount is above zero; a zero amount is treated like no match.
        ' Acceptance recomputes the total with the discount subtracted. Rejection shows the
        ' message, clears the box and disables the button again.
        If dOA_PromoDiscount > 0 Then
            PriceCalc()
        Else
            MsgBox(sLX_MSG(61, 2), vbCritical, sLX_MSG(61, 1))
            TextBox_Promo.Text = ""
            Button_CheckPromo.Enabled = False
        End If

    End Sub


End Class
