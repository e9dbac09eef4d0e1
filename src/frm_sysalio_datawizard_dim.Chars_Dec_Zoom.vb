' Inserts special characters into TextBox_Bez from twelve character buttons, lets the user step a
' shared decimal-precision counter up and down, and toggles a graphics zoom window. Each character
' button inserts its own caption at the caret of TextBox_Bez and puts the caret back just after
' it. The precision buttons change iDW_Standard_Dec and then call Dec_Manager and Calc in that
' order. Dec_Manager updates the plus and minus buttons and the label on this form and on
' frm_sysalio_datawizard_edit, so both forms show the same precision state. The zoom button uses
' the bZoomWindow_GFX_Show flag to decide whether to open or close Form_SYSALIO_ZoomWindow_GFX.
Partial Public Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

    Private Sub Button_Char_01_Click(sender As Object, e As EventArgs) Handles Button_Char_01.Click

        ' Focus moves to Button_Focus first, like in every handler here; TextBox_Bez keeps its
        ' SelectionStart while unfocused, so the caret position can still be read below.
        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        ' SelectionStart never exceeds the text length, so Insert cannot go out of range; on empty
        ' text it is 0 and the character becomes the whole text.
        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        ' Insert does not replace selected text: with "abc" and "b" selected (start 1), the result
        ' is "a" + char + "bc".
        szKey = szKey.Insert(iSelectionStart, Button_Char_01.Text)
        TextBox_Bez.Focus()
        ' Setting Text in WinForms resets the caret to the start, which is why the saved position
        ' is written back on the next line.
        TextBox_Bez.Text = szKey

        ' The caret moves right by one, so with caret 2 in "abcd" it ends at 3, right after the
        ' inserted character when the caption is one character long.
        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    ''' <summary>
    ''' Same steps as Button_Char_01_Click, inserting this button's own caption; the other handlers
    ''' down to Button_Char_12 follow the same pattern.
    ''' </summary>
    Private Sub Button_Char_02_Click(sender As Object, e As EventArgs) Handles Button_Char_02.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_02.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    Private Sub Button_Char_03_Click(sender As Object, e As EventArgs) Handles Button_Char_03.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_03.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    Private Sub Button_Char_04_Click(sender As Object, e As EventArgs) Handles Button_Char_04.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_04.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    Private Sub Button_Char_05_Click(sender As Object, e As EventArgs) Handles Button_Char_05.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_05.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    Private Sub Button_Char_06_Click(sender As Object, e As EventArgs) Handles Button_Char_06.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_06.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    Private Sub Button_Char_07_Click(sender As Object, e As EventArgs) Handles Button_Char_07.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_07.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    Private Sub Button_Char_08_Click(sender As Object, e As EventArgs) Handles Button_Char_08.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_08.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    Private Sub Button_Char_09_Click(sender As Object, e As EventArgs) Handles Button_Char_09.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_09.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    Private Sub Button_Char_10_Click(sender As Object, e As EventArgs) Handles Button_Char_10.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_10.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    Private Sub Button_Char_11_Click(sender As Object, e As EventArgs) Handles Button_Char_11.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_11.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    ''' <summary>
    ''' Last of the twelve character handlers; any change to the insert-and-restore-caret steps has
    ''' to be made in all twelve.
    ''' </summary>
    Private Sub Button_Char_12_Click(sender As Object, e As EventArgs) Handles Button_Char_12.Click

        Button_Focus.Focus() 'velja gildið

        Dim szKey As String = TextBox_Bez.Text

        Dim iSelectionStart As Integer = TextBox_Bez.SelectionStart 'skilagildi í staðsetningu markers
        szKey = szKey.Insert(iSelectionStart, Button_Char_12.Text)
        TextBox_Bez.Focus()
        TextBox_Bez.Text = szKey

        TextBox_Bez.SelectionStart = iSelectionStart + 1

    End Sub

    'Notendur handstýra mælingum nákvæmni til og frá
    Private Sub Dec_Manager()
        'Gildin
        Select Case iDW_Standard_Dec
            'Falskt-Satt
            Case 0
                ' At 0 only Plus stays enabled, so the user cannot lower the precision below zero
                ' through this form.
                Button_Dec_Minus.Enabled = False
                Button_Dec_Plus.Enabled = True
            'Satt
            Case 1 To 5
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = True
            ' Values outside 0 to 5 land here; at 5 pressing Plus gives 6, which disables Plus and
            ' leaves Minus enabled, so 6 is the highest value the buttons reach.
            Case Else
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = False
        End Select
        'Uppfærum
        Label_Dec.Text = iDW_Standard_Dec.ToString

        'Í gagnainnsláttarformi
        Select Case iDW_Standard_Dec
            'Falskt-Satt
            Case 0
                ' Same rules applied to the edit form through its default instance, so both forms
                ' stay in step whichever form changed the value.
                frm_sysalio_datawizard_edit.Button_Dec_Minus.Enabled = False
                frm_sysalio_datawizard_edit.Button_Dec_Plus.Enabled = True
            'Satt
            Case 1 To 5
                frm_sysalio_datawizard_edit.Button_Dec_Minus.Enabled = True
                frm_sysalio_datawizard_edit.Button_Dec_Plus.Enabled = True
            Case Else
                frm_sysalio_datawizard_edit.Button_Dec_Minus.Enabled = True
                frm_sysalio_datawizard_edit.Button_Dec_Plus.Enabled = False
        End Select
        'Uppfærum
        frm_sysalio_datawizard_edit.Label_Dec.Text = iDW_Standard_Dec.ToString
    End Sub

    'Hækkum tugatölu nákvæmni
    Private Sub Button_Dec_Plus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Plus.Click
        Button_Focus.Focus() 'velja gildið
        ' The increment happens before Dec_Manager, which relies on Plus having been disabled at
        ' the upper bound so the value cannot climb past 6.
        iDW_Standard_Dec += 1
        'Stýrum
        Dec_Manager()
        ' Calc runs after the buttons and labels are updated, with the new iDW_Standard_Dec value
        ' already set.
        Calc()
    End Sub

    'Lækkum tugatölu nákvæmni
    Private Sub Button_Dec_Minus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Minus.Click
        Button_Focus.Focus() 'velja gildið
        ' Minus is disabled at 0 by Dec_Manager, so this decrement is only reachable from 1 or
        ' more.
        iDW_Standard_Dec -= 1
        'Stýrum
        Dec_Manager()
        Calc()
    End Sub

    'Skoðum Inntaksmynd án fleiri númera
    Private Sub Button_ZoomWindow_GFX_Click(sender As Object, e As EventArgs) Handles Button_ZoomWindow_GFX.Click
        'Velja gildið
        Button_Focus.Focus()

        'Stýrum staðsetningunni
        Dim Point_Position As New Point(Me.Location.X + Me.ClientSize.Width + 1, Me.Location.Y)
        ' The zoom window is placed one pixel past this form's client width and at the same top,
        ' e.g. form at X 100 with width 400 gives X 501; the location is set on every click, even
        ' when closing.
        Form_SYSALIO_ZoomWindow_GFX.Location = Point_Position

        ' bZoomWindow_GFX_Show records whether the window was opened by this button, so each click
        ' flips between opening and closing.
        Select Case bZoomWindow_GFX_Show
            'Satt
            Case True
                bZoomWindow_GFX_Show = False
                ' The flag is cleared before Close, so the next click takes the opening branch.
                Form_SYSALIO_ZoomWindow_GFX.Close()

            'Falskt
            Case Else
                ' The zoom window is given the same Image object as PictureBox_GFX before it is
                ' shown.
                bZoomWindow_GFX_Show = True
                'Setjum viðeigandi mynd inn
                Form_SYSALIO_ZoomWindow_GFX.PictureBox_GFX.Image = PictureBox_GFX.Image
                'Birtum
                Form_SYSALIO_ZoomWindow_GFX.Show()
        End Select

    End Sub

End Class
