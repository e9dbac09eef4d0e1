' Drives the start page of the profile data wizard: choosing a slot shows that profile's name and
' picture, and the New, Edit and Delete buttons open the editor or remove a custom profile. State
' lives in shared fields. iDW_HAuswahl picks the active profile list, iDataWizard_Auswahl holds
' the chosen slot (1 to 40, or 0 for none), and iDataWizard_Mode tells the editor form what to do
' and tells this form afterwards whether data changed. Each numbered custom radio button stores
' its slot and calls Show_ProfileData, and the standard button resets the view through Show_Blank.
' Delete shifts the custom arrays down one slot, saves, reloads and closes the form.
Partial Public Class frm_sysalio_datawizard_start
    Inherits System.Windows.Forms.Form

#Region "clicks radio buttons Standard"
    'Single Standard Profile 
    Private Sub RadioButton_Standard_Cus_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton_Standard_Cus.CheckedChanged

        ' The handler unchecks its own button at once, so the button acts like a push button.
        ' Setting Checked to False raises CheckedChanged again, but that second call fails this
        ' test and does nothing, so Show_Blank runs once per click.
        If RadioButton_Standard_Cus.Checked = True Then
            RadioButton_Standard_Cus.Checked = False

            Call Show_Blank()
        End If
    End Sub
    ''' <summary>
    ''' Resets the view to no selection: the background picture is shown and all three buttons are
    ''' disabled. New is then re-enabled only when the active list still has room.
    ''' </summary>
    Private Sub Show_Blank()
        ' Zero marks no slot chosen. Show_ProfileData and Button_Delete_Click both index the
        ' profile arrays with this value, so it must be set before either runs.
        iDataWizard_Auswahl = 0 'Values 1-40

        Label_AdvancedInfo.Text = "-"
        ' The path is written with backslashes and then converted to the platform's separator, so
        ' the same literal also works where the separator is a forward slash.
        sGFX_File = (Application.StartupPath & "\gfx\p_gfx\background.png").Replace("\", IO.Path.DirectorySeparatorChar)

        Try
            ' The old image is held and disposed only after the new one is assigned, so the
            ' picture box never refers to a disposed image. If FromFile throws, the old image
            ' stays in place and a warning built from sLX_MSG entries is shown.
            Dim oOldGFX As Image = PictureBox_GFX.Image
            PictureBox_GFX.Image = Image.FromFile(sGFX_File)
            If oOldGFX IsNot Nothing Then oOldGFX.Dispose()
            PictureBox_GFX.Refresh()
        Catch ex As Exception
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
        End Try

        'Buttons
        Button_New.Enabled = False
        Button_New.BackgroundImage = My.Resources.bg_disabled
        Button_Edit.Enabled = False
        Button_Edit.BackgroundImage = My.Resources.bg_disabled
        Button_Delete.Enabled = False
        Button_Delete.BackgroundImage = My.Resources.bg_disabled

        ' iDW_HAuswahl picks the list whose count is tested. Any value other than 2, 4, 7, 8 or 9
        ' leaves all three buttons disabled.
        Select Case iDW_HAuswahl

            Case 2 'ComboBox Standard

                ' Forty is the slot capacity, matching RadioButtonCus1 to RadioButtonCus40.
                ' Example: iSProfil_Anz = 39 enables New, while 40 keeps it disabled. The other
                ' cases apply the same test to their own count.
                If iSProfil_Anz < 40 Then
                    Button_New.Enabled = True
                    Button_New.BackgroundImage = Nothing
                End If


            Case 4 'ComboBox Custom

                If iCProfil_Anz < 40 Then
                    Button_New.Enabled = True
                    Button_New.BackgroundImage = Nothing
                End If


            Case 7 'ComboBox Visible-A

                If iVAProfil_Anz < 40 Then
                    Button_New.Enabled = True
                    Button_New.BackgroundImage = Nothing
                End If


            Case 8 'ComboBox Aluminium

                If iAluProfil_Anz < 40 Then
                    Button_New.Enabled = True
                    Button_New.BackgroundImage = Nothing
                End If


            Case 9 'ComboBox Brass

                If iBrassProfil_Anz < 40 Then
                    Button_New.Enabled = True
                    Button_New.BackgroundImage = Nothing
                End If

        End Select


        ' The label's final text comes from sLX_PartEdit(25) and replaces the dash set at the top
        ' of the method.
        Label_AdvancedInfo.Text = sLX_PartEdit(25)
    End Sub

    'einzelne Profile an/ausklicken
    Private Sub Show_ProfileData()
        ' Shows the name and picture of slot iDataWizard_Auswahl in the active list. Edit is
        ' enabled for every list. Delete is disabled here and turned back on only in the Case Else
        ' branch, so only custom profiles can be removed.
        Button_Edit.Enabled = True
        Button_Edit.BackgroundImage = Nothing
        Button_Delete.Enabled = False
        Button_Delete.BackgroundImage = My.Resources.bg_disabled

        Select Case iDW_HAuswahl

            Case 2  'ComboBox Standard
                ' Names are indexed by slot and by iLanguage, so the label follows the current
                ' language.
                Label_AdvancedInfo.Text = sSProfil_Bez(iDataWizard_Auswahl, iLanguage)
                sGFX_File = (Application.StartupPath & "\gfx\p_gfx\" & sSProfil_GFX(iDataWizard_Auswahl)).Replace("\", IO.Path.DirectorySeparatorChar)

            Case 7 'ComboBox Visible-A
                Label_AdvancedInfo.Text = sVAProfil_Bez(iDataWizard_Auswahl, iLanguage)
                sGFX_File = (Application.StartupPath & "\gfx\p_gfx\" & sVAProfil_GFX(iDataWizard_Auswahl)).Replace("\", IO.Path.DirectorySeparatorChar)

            Case 8 'ComboBox Aluminium
                Label_AdvancedInfo.Text = sAluProfil_Bez(iDataWizard_Auswahl, iLanguage)
                sGFX_File = (Application.StartupPath & "\gfx\p_gfx\" & sAluProfil_GFX(iDataWizard_Auswahl)).Replace("\", IO.Path.DirectorySeparatorChar)

            Case 9 'ComboBox Brass
                Label_AdvancedInfo.Text = sBrassProfil_Bez(iDataWizard_Auswahl, iLanguage)
                sGFX_File = (Application.StartupPath & "\gfx\p_gfx\" & sBrassProfil_GFX(iDataWizard_Auswahl)).Replace("\", IO.Path.DirectorySeparatorChar)

            ' Case Else covers 4 and any other value of iDW_HAuswahl, and all of them are treated
            ' as the custom list.
            Case Else 'ComboBox Custom
                Label_AdvancedInfo.Text = sCProfil_Bez(iDataWizard_Auswahl, iLanguage)
                ' Unlike the other lists, the custom picture path is used exactly as stored, with
                ' no startup path prefix and no separator conversion.
                sGFX_File = sCProfil_GFX(iDataWizard_Auswahl)

                Button_Delete.Enabled = True
                Button_Delete.BackgroundImage = Nothing

        End Select

        ' A stored dash means the profile has no picture, so the default background is loaded
        ' instead. This check runs for every list, custom included.
        If sGFX_File = "-" Then 'Placeholder -> Hintergrundgrafik bei Profil ohne Grafik.
            sGFX_File = (Application.StartupPath & "\gfx\p_gfx\background.png").Replace("\", IO.Path.DirectorySeparatorChar)
        End If

        ' Uses the same swap-then-dispose order as Show_Blank, so a failed load leaves the
        ' previous picture on screen.
        Try
            Dim oOldGFX As Image = PictureBox_GFX.Image
            PictureBox_GFX.Image = Image.FromFile(sGFX_File)
            If oOldGFX IsNot Nothing Then oOldGFX.Dispose()
            PictureBox_GFX.Refresh()
        Catch ex As Exception
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
            Exit Sub
        End Try
    End Sub
#End Region

#Region "Cancel"
    'Button_Cancel
    Private Sub Button_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Button_Cancel.Click
        ' Zero tells any code that reads the shared mode after this form closes that nothing was
        ' requested.
        iDataWizard_Mode = 0
        Me.Close()
    End Sub
#End Region

#Region "New"
    'Neues Profil
    Private Sub Button_New_Click(sender As System.Object, e As System.EventArgs) Handles Button_New.Click
        ' Moving focus to Button_Focus takes it off the clicked button before the dialog opens.
        Button_Focus.Focus()
        ' frm_sysalio_datawizard_edit reads mode 1 as "start a new profile", so the mode must be
        ' set before ShowDialog.
        iDataWizard_Mode = 1 'Neues Profil
        ' The editor is placed at an offset from the main form. Example: a main form at (100, 50)
        ' puts the editor at (102, 110).
        Dim loc_pnt As New Point(frm_sysalio_main.Location.X + 2, frm_sysalio_main.Location.Y + 60)
        frm_sysalio_datawizard_edit.Location = loc_pnt

        ' ShowDialog blocks until the editor closes, so the check below sees whatever mode the
        ' editor left behind.
        frm_sysalio_datawizard_edit.ShowDialog()

        ' Mode 9 means the editor changed profile data. This form then closes too and leaves the 9
        ' in place for its own caller.
        If iDataWizard_Mode = 9 Then
            Me.Close()
        End If
    End Sub
#End Region

#Region "Edit"
    'Edit Profil
    Private Sub Button_Edit_Click(sender As System.Object, e As System.EventArgs) Handles Button_Edit.Click
        Button_Focus.Focus()
        ' Mode 2 tells the editor to load slot iDataWizard_Auswahl for editing; the rest matches
        ' Button_New_Click.
        iDataWizard_Mode = 2 'Editieren
        Dim loc_pnt As New Point(frm_sysalio_main.Location.X + 2, frm_sysalio_main.Location.Y + 60)
        frm_sysalio_datawizard_edit.Location = loc_pnt

        frm_sysalio_datawizard_edit.ShowDialog()
        If iDataWizard_Mode = 9 Then
            Me.Close()
        End If
    End Sub
#End Region

#Region "Delete"
    'Delete
    'Delete vorkonfiguriert nicht möglich. Button ercheint ausgegraut
    Private Sub Button_Delete_Click(sender As System.Object, e As System.EventArgs) Handles Button_Delete.Click
        Button_Focus.Focus()

        Dim loc_result As MsgBoxResult
        ' The confirm text replaces #1 in message 166/2 with the custom profile name in
        ' guillemets, then adds message 166/3 on a new line. Only custom names are read here,
        ' since Delete is enabled only for that list.
        loc_result = MsgBox(sLX_MSG(166, 2).Replace("#1", "« " & sCProfil_Bez(iDataWizard_Auswahl, iLanguage) & " »") & vbCr & sLX_MSG(166, 3), MsgBoxStyle.Question + MsgBoxStyle.OkCancel, sLX_MSG(166, 1))

        ' On OK the custom arrays are compacted, saved and reloaded. On Cancel nothing changes,
        ' but the form still closes below.
        If loc_result = MsgBoxResult.Ok Then
            'Datenreset - alle Daten auf einmal neu zuweisen

            Dim v As Integer
            Dim g As Integer
            Dim x As Integer
            Dim d As Integer
            Dim p As Integer
            Dim m As Integer
            Dim n As Integer
            Dim o As Integer
            Dim q As Integer
            Dim r As Integer
            Dim s As Integer
            Dim u As Integer
            Dim w As Integer
            Dim a As Integer
            Dim b As Integer
            Dim c As Integer
            Dim y As Integer
            Dim z As Integer


            'Daten einen Platz nach oben
            If iDataWizard_Auswahl <> iCProfil_Anz Then 'wenn nicht letztes Profil in der Liste
                v = iDataWizard_Auswahl
                For g = v To iCProfil_Anz - 1
                    iCProfil_UniqueID(g) = iCProfil_UniqueID(g + 1)
                    iCProfil_MiterCutSet(g) = iCProfil_MiterCutSet(g + 1)
                    sCProfil_IconFile(g) = sCProfil_IconFile(g + 1)
                    sCProfil_GFX(g) = sCProfil_GFX(g + 1)
                    For x = 1 To iLanguageCount
                        sCProfil_Bez(g, x) = sCProfil_Bez(g + 1, x)
                        sCProfil_BezK(g, x) = sCProfil_BezK(g + 1, x)
                    Next

                    ' Each count is copied before the loops that use it, so the copy ranges follow
                    ' the profile being moved rather than the one being overwritten.
                    iCProfil_MatAnz(g) = iCProfil_MatAnz(g + 1)

                    ' Each material row copies field 0 and then fields 1 to 40.
                    For d = 1 To iCProfil_MatAnz(g)
                        sCProfil_Mat(g, d, 0) = sCProfil_Mat(g + 1, d, 0)
                        For p = 1 To 40
                            sCProfil_Mat(g, d, p) = sCProfil_Mat(g + 1, d, p)
                        Next
                    Next

                    iCProfil_TypAnz(g) = iCProfil_TypAnz(g + 1)

                    ' Types are stored flat, one entry per type and material pair. Example: TypAnz
                    ' 2 and MatAnz 3 give n from 1 to 6, each with fields 0 to 20.
                    n = 0
                    For m = 1 To iCProfil_TypAnz(g)

                        For o = 1 To iCProfil_MatAnz(g)
                            n = n + 1

                            For q = 0 To 20
                                sCProfil_Typ(g, n, q) = sCProfil_Typ(g + 1, n, q)
                            Next
                        Next

                    Next

                    iCProfil_GeoAnz(g) = iCProfil_GeoAnz(g + 1)

                    ' Rows 0 to 3 copy the moved profile's columns up to its GeoAnz. Columns above
                    ' that, up to 30, are set to a dash so that values from the overwritten
                    ' profile do not remain.
                    For r = 0 To 3
                        For s = 1 To iCProfil_GeoAnz(g)
                            sCProfil_GeoTypUnit(g, r, s) = sCProfil_GeoTypUnit(g + 1, r, s)
                        Next
                        For u = iCProfil_GeoAnz(g) + 1 To 30
                            sCProfil_GeoTypUnit(g, r, u) = "-"
                        Next
                    Next

                    ' Geometry data for each type covers columns 0 to GeoAnz, with the same dash
                    ' fill up to column 30.
                    For w = 1 To iCProfil_TypAnz(g)
                        For a = 0 To iCProfil_GeoAnz(g)
                            sCProfil_GeoData(g, w, a) = sCProfil_GeoData(g + 1, w, a)
                        Next
                        For u = iCProfil_GeoAnz(g) + 1 To 30
                            sCProfil_GeoData(g, w, u) = "-"
                        Next
                    Next
                Next
            End If

            ' The last slot now holds either a leftover copy or the deleted profile itself, and is
            ' emptied here. Its counts are still set at this point because the clearing loops need
            ' them for their ranges, so the counts are zeroed only afterwards.
            iCProfil_UniqueID(iCProfil_Anz) = 0
            iCProfil_MiterCutSet(iCProfil_Anz) = 0
            sCProfil_IconFile(iCProfil_Anz) = ""
            sCProfil_GFX(iCProfil_Anz) = ""
            ' Names are cleared starting from language index 0, while the shift copies from index
            ' 1.
            For b = 0 To iLanguageCount
                sCProfil_Bez(iCProfil_Anz, b) = ""
                sCProfil_BezK(iCProfil_Anz, b) = ""
            Next

            For c = 1 To iCProfil_MatAnz(iCProfil_Anz)
                sCProfil_Mat(iCProfil_Anz, c, 0) = ""
                For y = 1 To 40
                    sCProfil_Mat(iCProfil_Anz, c, y) = ""
                Next
            Next

            z = 0
            ' Uses the same flat type and material numbering as the shift, here to find the
            ' sCProfil_Typ entries to clear.
            For d = 1 To iCProfil_TypAnz(iCProfil_Anz)

                For p = 1 To iCProfil_MatAnz(iCProfil_Anz)
                    z = z + 1
                    For m = 0 To 20
                        sCProfil_Typ(iCProfil_Anz, z, m) = ""
                    Next
                Next

            Next

            ' The geometry tables are cleared over their full extent, not just up to GeoAnz.
            For n = 0 To 3
                For o = 1 To 30
                    sCProfil_GeoTypUnit(iCProfil_Anz, n, o) = ""
                Next
            Next
            For q = 1 To 30
                For r = 0 To 30
                    sCProfil_GeoData(iCProfil_Anz, q, r) = ""
                Next
            Next


            ' Counts are reset only after the clears above, and then the list shrinks by one.
            ' Example: a count of 5 becomes 4.
            iCProfil_MatAnz(iCProfil_Anz) = 0
            iCProfil_TypAnz(iCProfil_Anz) = 0
            iCProfil_GeoAnz(iCProfil_Anz) = 0
            iCProfil_Anz = iCProfil_Anz - 1

            'Neue Profildaten speichern.
            Call C_Profile_Save(sUserDataFolder & "\sfp-04.rdb")
            'Profildaten neu laden & Combo Exist True setzen
            Call C_Profile_Load(sUserDataFolder & "\sfp-04.rdb")

            ' The compacted arrays are written to the user data file and read back from it first.
            ' Mode 9 then tells the caller that profile data changed.
            iDataWizard_Mode = 9 'Profil geändert
        End If

        ' The form closes whether or not the deletion was confirmed.
        Me.Close()
    End Sub
#End Region

#Region "clicks radio buttons Custom"
    ''' <summary>
    ''' Each of the forty custom buttons stores its own slot number and then shows that profile. The
    ''' Checked test skips the event raised when a button is unchecked because a neighbour was
    ''' chosen.
    ''' </summary>
    Private Sub RadioButtonCus1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus1.CheckedChanged
        If RadioButtonCus1.Checked = True Then
            iDataWizard_Auswahl = 1
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus2.CheckedChanged
        If RadioButtonCus2.Checked = True Then
            iDataWizard_Auswahl = 2
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus3.CheckedChanged
        If RadioButtonCus3.Checked = True Then
            iDataWizard_Auswahl = 3
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus4.CheckedChanged
        If RadioButtonCus4.Checked = True Then
            iDataWizard_Auswahl = 4
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus5.CheckedChanged
        If RadioButtonCus5.Checked = True Then
            iDataWizard_Auswahl = 5
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus6.CheckedChanged
        If RadioButtonCus6.Checked = True Then
            iDataWizard_Auswahl = 6
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus7.CheckedChanged
        If RadioButtonCus7.Checked = True Then
            iDataWizard_Auswahl = 7
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus8.CheckedChanged
        If RadioButtonCus8.Checked = True Then
            iDataWizard_Auswahl = 8
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus9.CheckedChanged
        If RadioButtonCus9.Checked = True Then
            iDataWizard_Auswahl = 9
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus10.CheckedChanged
        If RadioButtonCus10.Checked = True Then
            iDataWizard_Auswahl = 10
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus11.CheckedChanged
        If RadioButtonCus11.Checked = True Then
            iDataWizard_Auswahl = 11
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus12.CheckedChanged
        If RadioButtonCus12.Checked = True Then
            iDataWizard_Auswahl = 12
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus13.CheckedChanged
        If RadioButtonCus13.Checked = True Then
            iDataWizard_Auswahl = 13
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus14_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus14.CheckedChanged
        If RadioButtonCus14.Checked = True Then
            iDataWizard_Auswahl = 14
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus15_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus15.CheckedChanged
        If RadioButtonCus15.Checked = True Then
            iDataWizard_Auswahl = 15
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus16_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus16.CheckedChanged
        If RadioButtonCus16.Checked = True Then
            iDataWizard_Auswahl = 16
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus17_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus17.CheckedChanged
        If RadioButtonCus17.Checked = True Then
            iDataWizard_Auswahl = 17
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus18_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus18.CheckedChanged
        If RadioButtonCus18.Checked = True Then
            iDataWizard_Auswahl = 18
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus19_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus19.CheckedChanged
        If RadioButtonCus19.Checked = True Then
            iDataWizard_Auswahl = 19
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus20_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus20.CheckedChanged
        If RadioButtonCus20.Checked = True Then
            iDataWizard_Auswahl = 20
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus21_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus21.CheckedChanged
        If RadioButtonCus21.Checked = True Then
            iDataWizard_Auswahl = 21
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus22_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus22.CheckedChanged
        If RadioButtonCus22.Checked = True Then
            iDataWizard_Auswahl = 22
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus23_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus23.CheckedChanged
        If RadioButtonCus23.Checked = True Then
            iDataWizard_Auswahl = 23
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus24_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus24.CheckedChanged
        If RadioButtonCus24.Checked = True Then
            iDataWizard_Auswahl = 24
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus25_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus25.CheckedChanged
        If RadioButtonCus25.Checked = True Then
            iDataWizard_Auswahl = 25
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus26_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus26.CheckedChanged
        If RadioButtonCus26.Checked = True Then
            iDataWizard_Auswahl = 26
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus27_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus27.CheckedChanged
        If RadioButtonCus27.Checked = True Then
            iDataWizard_Auswahl = 27
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus28_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus28.CheckedChanged
        If RadioButtonCus28.Checked = True Then
            iDataWizard_Auswahl = 28
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus29_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus29.CheckedChanged
        If RadioButtonCus29.Checked = True Then
            iDataWizard_Auswahl = 29
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus30_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus30.CheckedChanged
        If RadioButtonCus30.Checked = True Then
            iDataWizard_Auswahl = 30
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus31_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus31.CheckedChanged
        If RadioButtonCus31.Checked = True Then
            iDataWizard_Auswahl = 31
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus32_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus32.CheckedChanged
        If RadioButtonCus32.Checked = True Then
            iDataWizard_Auswahl = 32
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus33_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus33.CheckedChanged
        If RadioButtonCus33.Checked = True Then
            iDataWizard_Auswahl = 33
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus34_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus34.CheckedChanged
        If RadioButtonCus34.Checked = True Then
            iDataWizard_Auswahl = 34
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus35_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus35.CheckedChanged
        If RadioButtonCus35.Checked = True Then
            iDataWizard_Auswahl = 35
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus36_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus36.CheckedChanged
        If RadioButtonCus36.Checked = True Then
            iDataWizard_Auswahl = 36
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus37_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus37.CheckedChanged
        If RadioButtonCus37.Checked = True Then
            iDataWizard_Auswahl = 37
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus38_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus38.CheckedChanged
        If RadioButtonCus38.Checked = True Then
            iDataWizard_Auswahl = 38
            Call Show_ProfileData()
        End If
    End Sub
    Private Sub RadioButtonCus39_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus39.CheckedChanged
        If RadioButtonCus39.Checked = True Then
            iDataWizard_Auswahl = 39
            Call Show_ProfileData()
        End If
    End Sub
    ''' <summary>
    ''' Slot 40 is the top index, the same limit Show_Blank uses to decide whether New still has
    ''' room.
    ''' </summary>
    Private Sub RadioButtonCus40_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonCus40.CheckedChanged
        If RadioButtonCus40.Checked = True Then
            iDataWizard_Auswahl = 40
            Call Show_ProfileData()
        End If
    End Sub
#End Region

End Class
