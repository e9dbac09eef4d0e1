Imports System.DirectoryServices
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

''' <summary>
''' Registration dialog: Load lays out and styles the panels and prefills the customer name and
''' number from order.ini. The key boxes filter, upper-case and auto-advance input, and Apply checks
''' the entered 15-character key against keys computed from rotations of a key table. It then calls
''' SW_Register and sets the edition flags.
''' </summary>
Public Class frm_sysalio_register
  Private Sub frm_sysalio_register_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Dim ctrlX As Control

    ' AutoScaleMode is overridden only when iASM_Other(1) is 1, and the mode then comes from
    ' iASM_Other(0).
    If iASM_Other(1) = 1 Then AutoScaleMode = iASM_Other(0)

    Panel_Register.Top = 39
    ' The button bar sits 1 pixel below the register panel, and the client height adds 44 for the
    ' bar; with a panel height of 200, the bar top is 240 and the client height 284.
    Panel_Buttonbar.Top = Panel_Register.Top + Panel_Register.Height + 1

    Me.ClientSize = New Size(420, Panel_Buttonbar.Top + 44)
    Panel_Register.Width = Me.ClientSize.Width

    ' Both buttons are right-aligned in 116-pixel slots with a 10-pixel margin and a 6-pixel gap;
    ' with width 420, Cancel is at 294 and Apply at 172.
    Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
    Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

    ' Both loops apply the same flat style; only the border colour differs, the button bar using
    ' Button_Border_BBar_Color.
    For Each ctrlX In Panel_Register.Controls
      If TypeOf (ctrlX) Is Button Then
        CType(ctrlX, Button).BackColor = Button_BG_Color
        CType(ctrlX, Button).FlatStyle = FlatStyle.Flat
        CType(ctrlX, Button).FlatAppearance.BorderColor = Button_Border_Color
        CType(ctrlX, Button).FlatAppearance.BorderSize = 1
        CType(ctrlX, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(ctrlX, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next 'ctrlX

    For Each ctrlX In Panel_Buttonbar.Controls
      If TypeOf (ctrlX) Is Button Then
        CType(ctrlX, Button).BackColor = Button_BG_Color
        CType(ctrlX, Button).FlatStyle = FlatStyle.Flat
        CType(ctrlX, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
        CType(ctrlX, Button).FlatAppearance.BorderSize = 1
        CType(ctrlX, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(ctrlX, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next 'ctrlX


    'Startsprache einstellen
    Language_Set()

    'Registrierungserfolg voreinstellen
    bRegSuccess = False

    'Kundendaten aus der order.ini lesen, falls Datei existiert
    If FileExists(sAppDataFolder & "\order.ini") Then
      ' The text boxes are filled right after Order_Load, from sOA_Register and sOA_KdNr, and only
      ' when order.ini exists.
      Order_Load()
      TextBox_KdName.Text = sOA_Register
      TextBox_KdNr.Text = sOA_KdNr
    End If

    ' The sorter is built after all layout and not stored; only the constructor call with this
    ' form is used.
    Dim sorter As New TabStopSorter(Me, Nothing)

  End Sub
  Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
    'Fenster Schließen
    Me.Close()
  End Sub

  Public Function IsUserAdmin() As Boolean
    Try

      Dim userName As String = System.Environment.UserName
      Dim machineName As String = System.Environment.MachineName
      Dim root As String = "WinNT://" + machineName + ",computer"

      Dim entry As DirectoryEntry = New DirectoryEntry(root)

      Dim members = entry.Children.Find("Administratoren", "group").Invoke("members", Nothing)

      Return False
    Catch e As Exception
      Return False
    End Try
  End Function
  Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
    Dim sPKey1 As String

    ' These globals feed KeyField_Def, SW_Register and the key loop; resetting iRegErrNr keeps an
    ' earlier failed click from carrying over.
    sProductID = "SYSALIO"
    sKdName = TextBox_KdName.Text
    sKdNr = TextBox_KdNr.Text
    sLicenseKey = TextBox_Key1.Text & TextBox_Key2.Text & TextBox_Key3.Text
    iRegErrNr = 0

    'SYSALIO-Key festlegen
    KeyField_Def()

    'Produktabhängigen Key einstellen
    Select Case TextBox_Key0.Text
      Case "PCOBE"
        sKey(2) = sKey(2)
      Case "PCOST"
        sKey(2) = sKey(3)
      Case "PCOPR"
        sKey(2) = sKey(4)
      Case Else
        iRegErrNr = 9
    End Select

    'Fehlerbehandlung
    If iRegErrNr = 9 Then GoTo FehlerMeldung

    'Plausibilitätstest
    If sKdName.Length < 1 Then
      iRegErrNr = 1
      GoTo FehlerMeldung
    End If

    'Kundennamen auf 7 Zeichen anpassen
    sKdName7 = sKdName & "       "
    sKdName7 = Mid(sKdName7, 1, 7)

    'Plausibilitätstest
    If sKdNr.Length < 5 Then
      iRegErrNr = 2
      GoTo FehlerMeldung
    End If

    'Plausibilitätstest und Key-Check
    iLKey = sKey(2).Length
    ' Each pass rotates sKey(2) right by iPass characters before counting up. Pass 0 uses it
    ' unchanged, and pass 1 moves the last character to the front. The largest rotation tried is
    ' 74, so Substring needs sKey(2) to hold at least 74 characters.
    iPass = 0 'Versuch

    Do
      'Konstruktion eines aktuellen Strings
      sProdKey = sProductID & sKdName7 & sKdNr

      'iPass-Methode: Verschieben der Key-Zeichenfolge
      Dim sPKey2 As String = sKey(2).Substring(iLKey - iPass, iPass)
      sPKey1 = sKey(2).Substring(0, iLKey - iPass)
      sXKey = sPKey2 & sPKey1
      iPass = iPass + 1
      ' Str prefixes positive numbers with a space, so pass 71 is stored as " 71", and Val reads
      ' it back as 71.
      sLicNr = Str(iPass)

      'Verschlüsselung des Produkt-Keys (Bildung aus 15 Zeichen)
      sErfKey = ""

      ' Each product character is looked up in sKey(1), and for every position where it matches,
      ' the character at that position of the rotated table is appended. A character missing from
      ' sKey(1) adds nothing, so the result can be shorter than 15.
      For n = 1 To 15 Step 1
        For zz = 1 To Len(sKey(1)) Step 1
          If Mid(sProdKey, n, 1) = Mid(sKey(1), zz, 1) Then sErfKey = sErfKey & Mid(sXKey, zz, 1)
        Next 'zz
      Next 'n

      sProdKey = sErfKey
      sErfKey = ""
      ' This is a fixed reorder of the substituted characters: result position 1 takes source 6,
      ' position 2 takes 3, and so on. Mid beyond the end yields an empty string, so a short
      ' result gives a shorter key.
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
      'Vergleich der 15 Zeichen
      For zz = 1 To 15 Step 1
        If Mid(sErfKey, zz, 1) <> Mid(sLicenseKey, zz, 1) Then iRegErrNr = 9
      Next 'zz

      ' On a mismatch, the next rotation is tried until pass 75 also fails. The first matching
      ' pass leaves the loop with iRegErrNr 0 and its 1-based number in sLicNr.
      If iRegErrNr = 9 Then
        If iPass = 75 Then
          GoTo FehlerMeldung
        Else
          iRegErrNr = 0
        End If
      Else
        'Key gefunden, somit Ausstieg möglich
        Exit Do
      End If

    Loop

    ' Both flags are cleared so that only the outcome of this SW_Register call is read below.
    bLicWriteError = False
    bLic_STE_CheckError = False

    ' Pass 71 is handled specially: the heading switches to sLX_Register(4) and is repainted
    ' before SW_Register runs, and afterwards bLic_STE_CheckError selects message 113.
    If Val(sLicNr) = 71 Then Label_Head.Text = sLX_Register(4)
    Label_Head.Refresh()
    SW_Register()

    'Registrierungsabschluß
    If Val(sLicNr) = 71 And bLic_STE_CheckError = True Then
      'prop. STEEL-Test - Fehlermeldung
      MsgBox(sLX_MSG(113, 2) & vbNewLine & sLX_MSG(113, 3), vbOKOnly + vbInformation, sLX_MSG(113, 1))
    Else
      ' Without a write error, bRegSuccess is set and the edition flags follow Key0; the Else case
      ' covers PCOBE, since other prefixes were rejected earlier.
      If bLicWriteError = False Then
        'Registrierung wurde ohne Schreibfehler vorgenommen
        MsgBox(sLX_MSG(104, 2) & vbNewLine & sLX_MSG(104, 3), vbOKOnly + vbInformation, sLX_MSG(104, 1))
        bRegSuccess = True

        Select Case TextBox_Key0.Text
          Case "PCOST"
            'StahlBau Edition registriert
            bSYSALIO_BasicEdition = False
            bASteel_Pro = False
          Case "PCOPR"
            'StahlBau Pro registriert
            bSYSALIO_BasicEdition = False
            bASteel_Pro = True
          Case Else
            'BasicEdition registriert
            bSYSALIO_BasicEdition = True
            bASteel_Pro = False
        End Select

      Else
        ' On a write error, the messages differ only in whether the third text line of message 111
        ' is added.
        If IsUserAdmin() Then
          'Schreibfehler trotz Administrator
          MsgBox(sLX_MSG(111, 2), vbOKOnly + vbInformation, sLX_MSG(111, 1))
        Else
          'Schreibfehler - normaler Benutzer
          MsgBox(sLX_MSG(111, 2) & vbNewLine & sLX_MSG(111, 3), vbOKOnly + vbInformation, sLX_MSG(111, 1))
        End If
      End If
    End If

    'Fenster Schließen
    Me.Close()
    Exit Sub

' Error target: codes 1 and 2 keep the input and focus the faulty field, and code 9 clears all
' four key boxes and focuses the name. The form stays open in every case.
FehlerMeldung:

    Select Case iRegErrNr
      Case 1
        'Eingabefehler Plausibilitätstest Kundenname
        MsgBox(sLX_MSG(101, 2), vbOKOnly + vbExclamation, sLX_MSG(101, 1))
        TextBox_KdName.Focus()
        Exit Sub
      Case 2
        'Eingabefehler Plausibilitätstest KundenNr
        MsgBox(sLX_MSG(102, 2), vbOKOnly + vbExclamation, sLX_MSG(102, 1))
        TextBox_KdNr.Focus()
        Exit Sub
      Case 9
        'Key-Eingabefehler
        MsgBox(sLX_MSG(103, 2) & vbNewLine & sLX_MSG(103, 3) & vbNewLine & sLX_MSG(103, 4), vbOKOnly + vbCritical, sLX_MSG(103, 1))
        TextBox_Key0.Text = ""
        TextBox_Key1.Text = ""
        TextBox_Key2.Text = ""
        TextBox_Key3.Text = ""
        TextBox_KdName.Focus()
        Exit Sub
    End Select

  End Sub
  ''' <summary>
  ''' A keystroke whose character is not in sTXT_KdName is swallowed before it reaches the box.
  ''' </summary>
  Private Sub TextBox_KdName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_KdName.KeyPress
    'Kontrolle der Eingabe
    If InStr(sTXT_KdName, e.KeyChar) = 0 Then e.Handled = True
  End Sub
  Private Sub TextBox_Kdname_Enter(sender As Object, e As EventArgs) Handles TextBox_KdName.Enter
    TextBox_KdName.SelectionStart = 0
    TextBox_KdName.SelectionLength = TextBox_KdName.TextLength
  End Sub
  Private Sub TextBox_KdNr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_KdNr.KeyPress
    'Kontrolle der Eingabe
    If InStr(sTXT_KdNr, e.KeyChar) = 0 Then e.Handled = True
  End Sub
  Private Sub TextBox_Kdnr_TextChanged(sender As Object, e As EventArgs) Handles TextBox_KdNr.TextChanged
    ' At exactly 5 characters, focus jumps to the first key box; otherwise the caret is set after
    ' the last character.
    If Len(TextBox_KdNr.Text) = 5 Then
      'Fokus setzen
      TextBox_Key1.Focus()
    Else
      'Cursor ans Textende setzen
      TextBox_KdNr.SelectionStart = Len(TextBox_KdNr.Text) + 1
    End If
  End Sub
  Private Sub TextBox_Kdnr_Enter(sender As Object, e As EventArgs) Handles TextBox_KdNr.Enter
    TextBox_KdNr.SelectionStart = 0
    TextBox_KdNr.SelectionLength = TextBox_KdNr.TextLength
  End Sub
  Private Sub TextBox_Key1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Key1.KeyPress
    'Kontrolle der Eingabe
    If InStr(sTXT_Key, e.KeyChar) = 0 Then e.Handled = True
  End Sub
  Private Sub TextBox_Key1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Key1.TextChanged
    ' Upper-casing in TextChanged also covers text pasted in by code. At 5 characters Key1 moves
    ' on to Key2, Key2 to Key3, and Key3 to Apply.
    TextBox_Key1.Text = TextBox_Key1.Text.ToUpper()
    If Len(TextBox_Key1.Text) = 5 Then
      'Fokus setzen
      TextBox_Key2.Focus()
    Else
      'Cursor ans Textende setzen
      TextBox_Key1.SelectionStart = Len(TextBox_Key1.Text) + 1
    End If
  End Sub
  Private Sub TextBox_Key1_Enter(sender As Object, e As EventArgs) Handles TextBox_Key1.Enter
    TextBox_Key1.SelectionStart = 0
    TextBox_Key1.SelectionLength = TextBox_Key1.TextLength

  End Sub
  Private Sub TextBox_Key2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Key2.KeyPress
    'Kontrolle der Eingabe
    If InStr(sTXT_Key, e.KeyChar) = 0 Then e.Handled = True
  End Sub
  Private Sub TextBox_Key2_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Key2.TextChanged
    TextBox_Key2.Text = TextBox_Key2.Text.ToUpper()
    If Len(TextBox_Key2.Text) = 5 Then
      'Fokus setzen
      TextBox_Key3.Focus()
    Else
      'Cursor ans Textende setzen
      TextBox_Key2.SelectionStart = Len(TextBox_Key2.Text) + 1
    End If
  End Sub
  Private Sub TextBox_Key2_Enter(sender As Object, e As EventArgs) Handles TextBox_Key2.Enter
    TextBox_Key2.SelectionStart = 0
    TextBox_Key2.SelectionLength = TextBox_Key2.TextLength

  End Sub
  Private Sub TextBox_Key3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Key3.KeyPress
    'Kontrolle der Eingabe
    If InStr(sTXT_Key, e.KeyChar) = 0 Then e.Handled = True
  End Sub
  Private Sub TextBox_Key3_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Key3.TextChanged
    TextBox_Key3.Text = TextBox_Key3.Text.ToUpper()
    If Len(TextBox_Key3.Text) = 5 Then
      'Fokus setzen
      Button_Apply.Focus()
    Else
      'Cursor ans Textende setzen
      TextBox_Key3.SelectionStart = Len(TextBox_Key3.Text) + 1
    End If
  End Sub
  Private Sub TextBox_Key3_Enter(sender As Object, e As EventArgs) Handles TextBox_Key3.Enter
    TextBox_Key3.SelectionStart = 0
    TextBox_Key3.SelectionLength = TextBox_Key3.TextLength

  End Sub
  Private Sub Language_Set()

    Me.Text = sLX_General(1)

    Label_Head.Text = sLX_Register(1)

    Label_Register.Text = sLX_Register(6)
    Label_KdName.Text = sLX_Register(2)
    Label_KdNr.Text = sLX_General(6)
    Label_Key1.Text = sLX_Register(3)

    Button_Cancel.Text = sLX_General(11)
    Button_Apply.Text = sLX_General(12)

    ToolTip1.SetToolTip(Button_PasteCode, sLX_Register(5))

  End Sub
  Private Sub Panel_Head_DoubleClick(sender As Object, e As EventArgs) Handles Panel_Head.DoubleClick
    Dim ClipboardString As String

    ClipboardString = CStr(Clipboard.GetData(DataFormats.Text))
    ' This paste expects three 5-character groups, each followed by one separator, such as
    ' "ABCDE-FGHIJ-KLMNO"; only the first 17 characters are used, and Key0 is left as it is.
    If ClipboardString Is Nothing OrElse ClipboardString.Length < 17 Then Exit Sub

    ClipboardString = ClipboardString.Substring(0, 17)
    TextBox_Key1.Text = ClipboardString.Substring(0, 5)
    TextBox_Key2.Text = ClipboardString.Substring(6, 5)
    TextBox_Key3.Text = ClipboardString.Substring(12, 5)

  End Sub
  Private Sub Button_PasteCode_Click(sender As Object, e As EventArgs) Handles Button_PasteCode.Click
    Dim ClipboardString As String

    Button_Focus.Focus()

    Try
      'Inhalt aus der Zwischenablage in Textstring einlesen und vergleichen
      ClipboardString = CStr(Clipboard.GetData(DataFormats.Text))

      ' This paste expects four 5-character groups at offsets 0, 6, 12 and 18, such as
      ' "PCOPR-ABCDE-FGHIJ-KLMNO". Clipboard data without text leaves the string Nothing, so
      ' Length throws, the Catch exits, and no box is changed.
      If ClipboardString.Length < 23 Then
        Exit Sub
      End If

      ClipboardString = ClipboardString.Substring(0, 23)

      'Code aus dem Clipboard in die entsprechenden Eingabefelder kopieren
      TextBox_Key0.Text = ClipboardString.Substring(0, 5)
      TextBox_Key1.Text = ClipboardString.Substring(6, 5)
      TextBox_Key2.Text = ClipboardString.Substring(12, 5)
      TextBox_Key3.Text = ClipboardString.Substring(18, 5)

    Catch ex As Exception
      Exit Sub

    End Try


  End Sub
End Class
