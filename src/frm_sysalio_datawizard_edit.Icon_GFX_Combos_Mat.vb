' Handles the image, list and grid parts of the data wizard edit form: choosing or resetting the
' icon and background graphic, the miter-cut and template drop-downs, the material grid and a
' check of the length inputs. Images are loaded from files with Image.FromFile, shown in a control
' and then passed to Replace_LoadedImage, which disposes the one loaded before; each change of a
' chosen file, reset or list selection also calls Button_Manager_SaveDB. The Fill_ methods clear
' and refill a list from the language arrays and then set SelectedIndex from the stored field, so
' the matching SelectedIndexChanged handler runs and writes the selection back into the shared
' fields. During that start-up fill, bDW_Start decides whether the template handler only updates
' its label or asks the user and applies a template.
Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

    ' Images this form loaded from files, kept so each can be released once it is replaced. The
    ' icon button may also show a start-form button's image, which is never released here.
    Private imgDW_IconLoaded As Image
    Private imgDW_GFXLoaded As Image
    Private imgDW_MCLoaded As Image

    ''' <summary>
    ''' Takes the field ByRef so the caller's tracking field itself is pointed at the new image.
    ''' </summary>
    Private Sub Replace_LoadedImage(ByRef imgLoaded As Image, ByVal imgNew As Image)
        ' The control already holds the new image when this runs, so the old one is disposed only
        ' after nothing shows it; disposing also releases the file lock Image.FromFile keeps. The
        ' identity test stops a second call with the same image from disposing the image still on
        ' screen.
        If imgLoaded IsNot Nothing AndAlso Not imgLoaded Is imgNew Then imgLoaded.Dispose()
        imgLoaded = imgNew
    End Sub

#Region "Icon"
    ''' <summary>
    ''' Shows on the preview button the image of the start form's radio button whose number equals
    ''' iDataWizard_Auswahl. For a value outside 1 to 40 no case matches and the button keeps its
    ''' image, but the label is still set to "-".
    ''' </summary>
    Private Sub Show_ButtonIcon_Standard()

        ' Example: iDataWizard_Auswahl = 7 takes the image of RadioButtonCus7.
        Select Case iDataWizard_Auswahl
            Case 1 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus1.Image
            Case 2 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus2.Image
            Case 3 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus3.Image
            Case 4 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus4.Image
            Case 5 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus5.Image
            Case 6 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus6.Image
            Case 7 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus7.Image
            Case 8 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus8.Image
            Case 9 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus9.Image
            Case 10 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus10.Image
            Case 11 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus11.Image
            Case 12 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus12.Image
            Case 13 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus13.Image
            Case 14 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus14.Image
            Case 15 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus15.Image
            Case 16 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus16.Image
            Case 17 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus17.Image
            Case 18 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus18.Image
            Case 19 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus19.Image
            Case 20 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus20.Image
            Case 21 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus21.Image
            Case 22 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus22.Image
            Case 23 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus23.Image
            Case 24 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus24.Image
            Case 25 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus25.Image
            Case 26 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus26.Image
            Case 27 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus27.Image
            Case 28 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus28.Image
            Case 29 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus29.Image
            Case 30 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus30.Image
            Case 31 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus31.Image
            Case 32 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus32.Image
            Case 33 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus33.Image
            Case 34 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus34.Image
            Case 35 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus35.Image
            Case 36 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus36.Image
            Case 37 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus37.Image
            Case 38 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus38.Image
            Case 39 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus39.Image
            Case 40 : Button_CusTest.Image = frm_sysalio_datawizard_start.RadioButtonCus40.Image
        End Select
        Label_FileName_Icon.Text = "-"
    End Sub

    ''' <summary>
    ''' Clicking the preview only passes focus to Button_Focus; no data changes.
    ''' </summary>
    Private Sub Button_CusTest_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_CusTest.Click
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Lets the user pick an icon file; nothing changes if the dialog is cancelled.
    ''' </summary>
    Private Sub Button_SetPath_Icon_Click(sender As Object, e As EventArgs) Handles Button_SetPath_Icon.Click
        Button_Focus.Focus()

        Using OFD As New OpenFileDialog
            With OFD
                ' The first entry, which the dialog selects by default, covers all listed types;
                ' unlike the graphic dialog this one also accepts .ico.
                .Filter = "Alle Bilddateien|*.ico;*.bmp;*.png;*.jpg;*.gif|Icon|*.ico|BMP|*.bmp|PNG|*.png|JPG|*.jpg|GIF|*.gif"
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                .Title = sLX_DataWizard(11)
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    sDW_IconFile = .FileName
                    ' Image.FromFile is not wrapped in Try here, so an unreadable file raises its
                    ' exception out of this handler before the path is shown or saved.
                    Button_CusTest.Image = Image.FromFile(sDW_IconFile)
                    ' Called after the button has taken the new image, so the previous file image
                    ' is released without ever being left on display.
                    Replace_LoadedImage(imgDW_IconLoaded, Button_CusTest.Image)
                    Label_FileName_Icon.Text = sDW_IconFile
                    Button_Reset_Icon.Enabled = True
                    ' Saving comes last, once sDW_IconFile and the label hold the new path.
                    Button_Manager_SaveDB()
                End If
            End With
        End Using
    End Sub

#End Region

#Region "Icon_GFX"

    ''' <summary>
    ''' Same flow as the icon picker, for the background graphic in PictureBox_GFX and sDW_GFXFile.
    ''' </summary>
    Private Sub Button_SetPath_GFX_Click(sender As Object, e As EventArgs) Handles Button_SetPath_GFX.Click
        Button_Focus.Focus()

        Using OFD As New OpenFileDialog
            With OFD
                .Filter = "Alle Bilddateien|*.bmp;*.png;*.jpg;*.gif|BMP|*.bmp|PNG|*.png|JPG|*.jpg|GIF|*.gif"
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                .Title = sLX_DataWizard(16)
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    sDW_GFXFile = .FileName
                    ' As with the icon, a load failure here is not caught, so nothing after this
                    ' line runs.
                    PictureBox_GFX.Image = Image.FromFile(sDW_GFXFile)
                    Replace_LoadedImage(imgDW_GFXLoaded, PictureBox_GFX.Image)
                    Label_FileName_GFX.Text = sDW_GFXFile
                    Button_Reset_GFX.Enabled = True
                    Button_Manager_SaveDB()
                End If
            End With
        End Using
    End Sub

    Private Sub Button_Reset_Icon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Reset_Icon.Click
        Button_Focus.Focus()

        ' Numbers below 10 get a leading zero, e.g. 7 gives user_07_32x32.png and 12 gives
        ' user_12_32x32.png.
        If iDataWizard_Auswahl < 10 Then
            ' Backslashes are turned into the platform's directory separator so the same path
            ' works where that separator is "/".
            sCProfil_IconFullFileName = (Application.StartupPath & "\gfx\user_icons\user_0" & (iDataWizard_Auswahl).ToString & "_32x32.png").Replace("\", IO.Path.DirectorySeparatorChar)
        Else
            sCProfil_IconFullFileName = (Application.StartupPath & "\gfx\user_icons\user_" & (iDataWizard_Auswahl).ToString & "_32x32.png").Replace("\", IO.Path.DirectorySeparatorChar)
        End If

        ' If the default file cannot be loaded the user sees a message and the button keeps its
        ' current image, yet the steps below still reset the stored file and save.
        Try
            Button_CusTest.Image = Image.FromFile(sCProfil_IconFullFileName)
            Replace_LoadedImage(imgDW_IconLoaded, Button_CusTest.Image)
        Catch ex As Exception
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
        End Try

        ' sDW_IconFile gets the same "-" the label shows, the value this reset writes in place of
        ' a chosen path.
        sDW_IconFile = "-"
        Label_FileName_Icon.Text = "-"
        Button_Reset_Icon.Enabled = False
        Button_Manager_SaveDB()
    End Sub

    ''' <summary>
    ''' Reloads the standard background.png into the graphic box and clears the chosen graphic file.
    ''' </summary>
    Private Sub btn_Reset_GFX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Reset_GFX.Click
        Button_Focus.Focus()
        sGFX_File = (Application.StartupPath & "\gfx\p_gfx\background.png").Replace("\", IO.Path.DirectorySeparatorChar)
        Try
            PictureBox_GFX.Image = Image.FromFile(sGFX_File)
            Replace_LoadedImage(imgDW_GFXLoaded, PictureBox_GFX.Image)
            ' Refresh repaints the box at once with the newly assigned image.
            PictureBox_GFX.Refresh()
        Catch ex As Exception
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
        End Try
        ' Runs whether or not the load above succeeded, so the reset is always stored.
        sDW_GFXFile = "-"
        Label_FileName_GFX.Text = "-"
        Button_Reset_GFX.Enabled = False

        Button_Manager_SaveDB()
    End Sub
#End Region

#Region "ComboBox_MC"

    ''' <summary>
    ''' Refills the 18 miter-cut entries, which take list indices 0 to 17; iDW_MiterCutSet must lie
    ''' in that range.
    ''' </summary>
    Private Sub Fill_Combo_MC()
        With ComboBox_MC
            .Items.Clear()
            ' The language array is read from 1, so list index i-1 holds sLX_DataWizard_MC(i).
            For i As Integer = 1 To 18
                .Items.Add(sLX_DataWizard_MC(i))
            Next
            ' After Items.Clear the selection is -1, so this assignment always changes it and runs
            ' ComboBox_MC_SelectedIndexChanged, which loads the matching picture and saves.
            .SelectedIndex = iDW_MiterCutSet
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Owner-draws each list entry with alternating row colors.
    ''' </summary>
    Private Sub ComboBox_MC_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_MC.DrawItem
        ' An index below zero is drawn for an empty selection; there is no text to draw then.
        If e.Index < 0 Then Exit Sub
        Dim txt As String = ComboBox_MC.Items(e.Index)
        ' A highlighted or selected entry gets the system highlight background from
        ' DrawBackground, and e.ForeColor then carries the matching highlight text color.
        If (e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            ' Even indices get a light grey-blue, odd ones WhiteSmoke, e.g. entry 0 grey-blue,
            ' entry 1 WhiteSmoke.
            Dim bgcolor As Color = IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke)
            Using bgFill As New SolidBrush(bgcolor)
                e.Graphics.FillRectangle(bgFill, e.Bounds)
            End Using
        End If
        Using txtBrush As New SolidBrush(e.ForeColor)
            ' Text starts at the top-left corner of the item's bounds, with no padding.
            e.Graphics.DrawString(txt, e.Font, txtBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the drop-down list from the separate button and then moves focus to Button_Focus.
    ''' </summary>
    Private Sub Button_Combo_MC_Click(sender As Object, e As EventArgs) Handles Button_Combo_MC.Click
        With Me.ComboBox_MC
            If .DroppedDown = False Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Stores the chosen set, shows its name and loads its preview image.
    ''' </summary>
    Private Sub ComboBox_MC_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_MC.SelectedIndexChanged
        iDW_MiterCutSet = ComboBox_MC.SelectedIndex
        ' The +1 undoes the offset from Fill_Combo_MC, e.g. list index 4 shows
        ' sLX_DataWizard_MC(5).
        Label_MC_Text.Text = " " & sLX_DataWizard_MC(iDW_MiterCutSet + 1)
        ' The file name uses the list index itself: index 4 gives mcset_4.png.
        sMC_Set_FullFileName = (Application.StartupPath & "\gfx\miter_cut\mcset_" & iDW_MiterCutSet.ToString & ".png").Replace("\", IO.Path.DirectorySeparatorChar)
        ' Saving comes before loading the picture, so the choice is stored even when the image
        ' file is missing.
        Button_Manager_SaveDB()
        Try
            PictureBox_MC.Image = Image.FromFile(sMC_Set_FullFileName)
            Replace_LoadedImage(imgDW_MCLoaded, PictureBox_MC.Image)
            PictureBox_MC.Refresh()
        Catch ex As Exception
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
        End Try
    End Sub

#End Region

#Region "ComboBox_Templates"

    ''' <summary>
    ''' Refills the 29 template entries (indices 0 to 28) and selects the one that matches
    ''' iDW_Standard_AqTyp.
    ''' </summary>
    Private Sub Fill_ComboBox_Templates()
        With ComboBox_Templates
            .Items.Clear()
            For i As Integer = 1 To 29
                .Items.Add(sLX_DataWizard_Temp(i))
            Next

            ' Maps the stored type number to a list position, which is not the same number, e.g.
            ' type 29 gives index 14 and type 10 gives index 8.
            Select Case iDW_Standard_AqTyp
                Case 1 : iDW_Standard_ComboIndex = 1
                Case 2 : iDW_Standard_ComboIndex = 2
                Case 5 : iDW_Standard_ComboIndex = 3
                Case 6 : iDW_Standard_ComboIndex = 4
                Case 9 : iDW_Standard_ComboIndex = 5
                Case 12 : iDW_Standard_ComboIndex = 6
                Case 13 : iDW_Standard_ComboIndex = 7
                Case 10 : iDW_Standard_ComboIndex = 8
                Case 14 : iDW_Standard_ComboIndex = 9
                Case 11 : iDW_Standard_ComboIndex = 10
                Case 4 : iDW_Standard_ComboIndex = 11
                Case 8 : iDW_Standard_ComboIndex = 12
                Case 15 : iDW_Standard_ComboIndex = 13
                Case 29 : iDW_Standard_ComboIndex = 14
                Case 16 : iDW_Standard_ComboIndex = 15
                Case 17 : iDW_Standard_ComboIndex = 16
                Case 30 : iDW_Standard_ComboIndex = 17
                Case 18 : iDW_Standard_ComboIndex = 18
                Case 19 : iDW_Standard_ComboIndex = 19
                Case 20 : iDW_Standard_ComboIndex = 20
                Case 21 : iDW_Standard_ComboIndex = 21
                Case 22 : iDW_Standard_ComboIndex = 22
                Case 23 : iDW_Standard_ComboIndex = 23
                Case 24 : iDW_Standard_ComboIndex = 24
                Case 25 : iDW_Standard_ComboIndex = 25
                Case 26 : iDW_Standard_ComboIndex = 26
                Case 27 : iDW_Standard_ComboIndex = 27
                Case 28 : iDW_Standard_ComboIndex = 28
                ' Types 3 and 7, and any value not listed, select entry 0.
                Case Else : iDW_Standard_ComboIndex = 0
            End Select

            ' After Items.Clear the selection is -1, so setting it always raises
            ' ComboBox_Templates_SelectedIndexChanged; bDW_Start then decides whether that handler
            ' asks the user or just updates the label.
            .SelectedIndex = iDW_Standard_ComboIndex
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Draws template entries exactly as ComboBox_MC_DrawItem draws miter-cut entries.
    ''' </summary>
    Private Sub ComboBox_Templates_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Templates.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim txt As String = ComboBox_Templates.Items(e.Index)
        If (e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim bgcolor As Color = IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke)
            Using bgFill As New SolidBrush(bgcolor)
                e.Graphics.FillRectangle(bgFill, e.Bounds)
            End Using
        End If
        Using txtBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(txt, e.Font, txtBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the template list from its button, as Button_Combo_MC_Click does for the miter-cut
    ''' list.
    ''' </summary>
    Private Sub Button_Combo_Templates_Click(sender As Object, e As EventArgs) Handles Button_Combo_Templates.Click
        With Me.ComboBox_Templates
            If .DroppedDown = False Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Records the new template index; outside start-up it asks the user before applying the
    ''' template.
    ''' </summary>
    Private Sub ComboBox_Templates_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Templates.SelectedIndexChanged
        ' Keeps the label text shown before the change so a Cancel answer can put it back.
        Dim sActText As String = Label_Templates_Text.Text
        iDW_Standard_ComboIndex = ComboBox_Templates.SelectedIndex
        If bDW_Start = True Then Label_Templates_Text.Text = " " & ComboBox_Templates.SelectedItem.ToString
        ' Cleared on every call so a True left by an earlier answer does not reach a later
        ' Set_Template call; only the Yes answer below sets it.
        bDW_Info_RemoveAll = False
        If bDW_Start = False Then
            ' Entry 0 gets a three-way question: Yes and No both save, update the label and apply
            ' the template, differing only in bDW_Info_RemoveAll, and Cancel only restores the
            ' label.
            If iDW_Standard_ComboIndex = 0 Then
                Select Case MsgBox(sLX_MSG(170, 2), MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.OkCancel, sLX_MSG(170, 1))
                    Case MsgBoxResult.Yes
                        Button_Manager_SaveDB()
                        Label_Templates_Text.Text = " " & ComboBox_Templates.SelectedItem.ToString
                        bDW_Info_RemoveAll = True
                        Set_Template()

                    Case MsgBoxResult.No
                        Button_Manager_SaveDB()
                        Label_Templates_Text.Text = " " & ComboBox_Templates.SelectedItem.ToString
                        bDW_Info_RemoveAll = False
                        Set_Template()

                    Case MsgBoxResult.Cancel
                        Label_Templates_Text.Text = sActText
                End Select
            Else
                ' Every other entry gets an OK/Cancel question; OK clears iDW_GeoAnz before
                ' Set_Template runs.
                Select Case MsgBox(sLX_MSG(171, 2), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, sLX_MSG(171, 1))
                    Case MsgBoxResult.Ok
                        Button_Manager_SaveDB()
                        Label_Templates_Text.Text = " " & ComboBox_Templates.SelectedItem.ToString
                        iDW_GeoAnz = 0
                        Set_Template()

                    Case MsgBoxResult.Cancel
                        Label_Templates_Text.Text = sActText
                End Select
            End If
            ' Runs after every answer, Cancel included, once the form is past start-up.
            iDW_Standard_Dec = 3
            Dec_Manager()
        End If
    End Sub

#End Region

#Region "DataGridView_Mat"

    ''' <summary>
    ''' Rebuilds the material grid from sDW_Mat, one row per material from 1 to iDW_MatAnz.
    ''' </summary>
    Private Sub Fill_DGV_Mat()
        ' bFillMode stays True while columns and rows are rebuilt and is cleared just before the
        ' selection handler is called directly.
        bFillMode = True

        With DataGridView_Mat

            ' Rows go before the columns, so no current cell is left behind while Mono removes
            ' the columns, and the grid is rebuilt from scratch on each call.
            .RowCount = 0
            .ColumnCount = 0
            .Refresh()
            ' Set after the grid is emptied so it applies to every row added below.
            .RowTemplate.Height = 20

            ' C0 holds the 1-based row number, so row k-1 shows material k.
            .Columns.Add("C0", "ID")
            .Columns.Item("C0").MinimumWidth = 30
            .Columns.Item("C0").Width = 30
            .Columns.Item("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns.Item("C0").Visible = True
            ' C1 holds sDW_Mat(k, 1) but is hidden.
            .Columns.Add("C1", "DB-Index")
            .Columns.Item("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item("C1").Visible = False
            .Columns.Add("C2", sLX_MatSelect(11))
            .Columns.Item("C2").MinimumWidth = 40
            .Columns.Item("C2").Width = 125
            .Columns.Item("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item("C2").Visible = True
            .Columns.Add("C3", sLX_MatSelect(12))
            .Columns.Item("C3").MinimumWidth = 40
            .Columns.Item("C3").Width = 60
            .Columns.Item("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item("C3").Visible = True
            .Columns.Add("C4", sLX_MatSelect(13))
            .Columns.Item("C4").MinimumWidth = 40
            .Columns.Item("C4").Width = 125
            .Columns.Item("C4").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Item("C4").Visible = True
            ' This column is keyed C8 because it holds sDW_Mat(k, 8); Rows.Add fills cells by
            ' position, so the value order in the loop must follow the order in which the columns
            ' are added.
            .Columns.Add("C8", sLX_MatSelect(14))
            .Columns.Item("C8").MinimumWidth = 40
            .Columns.Item("C8").Width = 50
            .Columns.Item("C8").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Item("C8").Visible = True

            ' With iDW_MatAnz 0 or less no rows are added and the radio buttons below are hidden.
            For k As Integer = 1 To iDW_MatAnz
                .Rows.Add(k.ToString, sDW_Mat(k, 1), sDW_Mat(k, 2), sDW_Mat(k, 3), sDW_Mat(k, 4), sDW_Mat(k, 8))
            Next

            ' Turning off header sorting keeps row order equal to material order, so the ID column
            ' and row index stay matched to k.
            .Columns("C0").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C1").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C2").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C3").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C4").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C8").SortMode = DataGridViewColumnSortMode.NotSortable
            bFillMode = False
            ' The row the refilled grid shows selected becomes the material that Remove acts on.
            Call DataGridView_Mat_SelectionChanged(Nothing, EventArgs.Empty)

            If .RowCount > 0 Then
                RadioButton_HGW1.Visible = True
                RadioButton_HGW2.Visible = True
            Else
                RadioButton_HGW1.Visible = False
                RadioButton_HGW2.Visible = False
            End If
        End With
    End Sub


#End Region

#Region "Standard_Checks"

    ''' <summary>
    ''' Sets iDW_Length_InputError to the number of a failed length rule, or 0 when all pass; dDW_L
    ''' is the length the additions are checked against.
    ''' </summary>
    Private Sub DW_LengthCheck(ByVal dDW_L As Decimal)

        ' Each rule below overwrites the code, so the result is the highest-numbered rule that
        ' fails. Example: dDW_L 100, cut addition "60", end addition "50" passes rules 3 and 4 but
        ' fails rule 5 (60 + 50 >= 100), giving 5 unless rule 6 also fails.
        iDW_Length_InputError = 0

        ' Commas are swapped for dots because Val reads only a dot as the decimal sign, so "12,5"
        ' counts as 12.5; blank or non-numeric text reads as 0, which fails this rule when the
        ' user length is switched on.
        If CheckBox_LL_User.Checked = True And Val(Replace(TextBox_LL_User.Text, ",", ".")) = 0 Then
            iDW_Length_InputError = 2
        End If


        ' Each addition alone must stay below dDW_L, and rule 5 then requires that their sum does
        ' too.
        If Val(Replace(TextBox_CutAdd.Text, ",", ".")) >= CDbl(dDW_L) Then
            iDW_Length_InputError = 3
        End If

        If Val(Replace(TextBox_EndAdd.Text, ",", ".")) >= CDbl(dDW_L) Then
            iDW_Length_InputError = 4
        End If

        If Val(Replace(TextBox_EndAdd.Text, ",", ".")) + Val(Replace(TextBox_CutAdd.Text, ",", ".")) >= CDbl(dDW_L) Then
            iDW_Length_InputError = 5
        End If

        ' Rule 6 fails when both additions plus dDW_L stay under the minimum length typed in
        ' TextBox_LLmin.
        If Val(Replace(TextBox_EndAdd.Text, ",", ".")) + Val(Replace(TextBox_CutAdd.Text, ",", ".")) + CDbl(dDW_L) < Val(Replace(TextBox_LLmin.Text, ",", ".")) Then
            iDW_Length_InputError = 6
        End If

    End Sub

#End Region

End Class
