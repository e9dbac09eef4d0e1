Public Class frm_sysalio_valuefinder

    ' ValueFinder: searches the loaded profile catalogues for sizes whose geometry value of the
    ' chosen type (sVF_Types(iVF_Typ, 4) = technical-value code of a GEO column) lies within the
    ' tolerance around dVF_Value. iVF_CalcMode 0 "Value -> Tol": the tolerance is given as a value
    ' and the percentage follows; 1 "Tol -> Value": the percentage is given and the value follows.
    ' iVF_HAuswahl uses the catalogue codes of the sfp files: 2 steel, 7 stainless, 8 alu,
    ' 9 brass, 4 user.

    Private Sub frm_sysalio_valuefinder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)
        Button_Focus.Top = -100
        Button_Focus.Left = -200
        'Buttonfarben
        For Each C As Control In Panel_Input.Controls
            If TypeOf C Is Button Then
                CType(C, Button).BackColor = Button_BG_Color
                CType(C, Button).FlatStyle = FlatStyle.Flat
                CType(C, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(C, Button).FlatAppearance.BorderSize = 1
                CType(C, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(C, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each C As Control In Panel_Buttonbar.Controls
            If TypeOf C Is Button Then
                CType(C, Button).BackColor = Button_BG_Color
                CType(C, Button).FlatStyle = FlatStyle.Flat
                CType(C, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(C, Button).FlatAppearance.BorderSize = 1
                CType(C, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(C, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        Language_Set()
        Fill_ComboBox_Typ()

        ' First opening: no database ticked yet, so all are searched.
        If Not (bVF_Search_Steel Or bVF_Search_Stainless Or bVF_Search_Alu Or bVF_Search_Brass Or bVF_Search_User) Then
            bVF_Search_Steel = True
            bVF_Search_Stainless = True
            bVF_Search_Alu = True
            bVF_Search_Brass = True
            bVF_Search_User = True
        End If
        CheckBox_Steel.Checked = bVF_Search_Steel
        CheckBox_Stainless.Checked = bVF_Search_Stainless
        CheckBox_Alu.Checked = bVF_Search_Alu
        CheckBox_Brass.Checked = bVF_Search_Brass
        CheckBox_User.Checked = bVF_Search_User

        For i = 1 To 3
            If sVF_Input(i) Is Nothing Then sVF_Input(i) = "0"
        Next
        TextBox_Dim1.Text = sVF_Input(1)
        TextBox_Dim2.Text = sVF_Input(2)
        TextBox_Dim3.Text = sVF_Input(3)
        Select Case iVF_CalcMode
            Case 1
                RadioButton_Tol_Percent.Checked = True
            Case Else
                RadioButton_Tol_Value.Checked = True
        End Select
        CalcMode_Manager()
        Expand_Manager()

        Fill_DGV_Hits()
        Label_Hits.Text = ""
        Label_Profil_Bez.Text = ""
        sVF_GFX_File = "-"
        Show_GFX()

        Dim TabStopSorter As New TabStopSorter(Me, Nothing)
        TextBox_Dim1.Focus()
    End Sub

    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        Label_Head.Text = sLX_ValueFinder(1)
        Label_Head_Input.Text = sLX_ValueFinder(2)
        Label_Typ.Text = sLX_ValueFinder(3)
        Label_Dim1.Text = sLX_ValueFinder(4)
        RadioButton_Tol_Percent.Text = sLX_ValueFinder(5)
        RadioButton_Tol_Value.Text = sLX_ValueFinder(6)
        Label_Head_DB.Text = sLX_ValueFinder(7)
        CheckBox_Steel.Text = sLX_PartEdit(42)
        CheckBox_Stainless.Text = sLX_PartEdit(43)
        CheckBox_Alu.Text = sLX_PartEdit(44)
        CheckBox_Brass.Text = sLX_PartEdit(45)
        CheckBox_User.Text = sLX_PartEdit(46)
        Label_Head_Results.Text = sLX_ValueFinder(10)
        Label_Head_GFX.Text = sLX_ValueFinder(18)
        Button_Search.Text = sLX_ValueFinder(15)
        Button_Cancel.Text = sLX_General(38)
    End Sub

    Private Sub Fill_ComboBox_Typ()
        With ComboBox_Typ
            .Items.Clear()
            For i = 1 To iVF_Types_Count
                .Items.Add(sVF_Types(i, 1) & " " & sVF_Types(i, 2) & " [" & sVF_Types(i, 3) & "]")
            Next
            If iVF_Typ < 1 Or iVF_Typ > iVF_Types_Count Then iVF_Typ = 1
            ' Fires SelectedIndexChanged, which sets the unit labels.
            If .Items.Count > 0 Then .SelectedIndex = iVF_Typ - 1
        End With
    End Sub

    Private Sub ComboBox_Typ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Typ.SelectedIndexChanged
        iVF_Typ = ComboBox_Typ.SelectedIndex + 1
        ULabel_Dim1.Text = sVF_Types(iVF_Typ, 3)
        ULabel_Dim3.Text = sVF_Types(iVF_Typ, 3)
    End Sub

    Private Sub RadioButton_Tol_Percent_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Tol_Percent.CheckedChanged
        ' The two radio buttons sit in different panels, so each clears the other.
        If RadioButton_Tol_Percent.Checked Then
            RadioButton_Tol_Value.Checked = False
            iVF_CalcMode = 1
            CalcMode_Manager()
        End If
    End Sub

    Private Sub RadioButton_Tol_Value_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Tol_Value.CheckedChanged
        If RadioButton_Tol_Value.Checked Then
            RadioButton_Tol_Percent.Checked = False
            iVF_CalcMode = 0
            CalcMode_Manager()
        End If
    End Sub

    ''' <summary>
    ''' Only the box of the chosen mode takes input; the other shows the computed tolerance.
    ''' </summary>
    Private Sub CalcMode_Manager()
        TextBox_Dim2.ReadOnly = (iVF_CalcMode <> 1)
        TextBox_Dim3.ReadOnly = (iVF_CalcMode = 1)
    End Sub

    Private Sub Button_Expand_Click(sender As Object, e As EventArgs) Handles Button_Expand.Click
        Button_Focus.Focus()
        iVF_Search_Expanded = 1 - iVF_Search_Expanded
        Expand_Manager()
    End Sub

    ''' <summary>
    ''' Simple search (0) hides the database ticks, expanded (1) shows them. The ticks apply in
    ''' both modes.
    ''' </summary>
    Private Sub Expand_Manager()
        Panel_DB.Visible = (iVF_Search_Expanded = 1)
        If iVF_Search_Expanded = 1 Then
            Button_Expand.Text = sLX_ValueFinder(9)
        Else
            Button_Expand.Text = sLX_ValueFinder(8)
        End If
    End Sub

    ''' <summary>
    ''' Reads the boxes and ticks into the VF globals and works out the tolerance per
    ''' iVF_CalcMode; the computed one is written back into its box.
    ''' </summary>
    Private Sub Get_Input()
        sVF_Input(1) = TextBox_Dim1.Text
        sVF_Input(2) = TextBox_Dim2.Text
        sVF_Input(3) = TextBox_Dim3.Text
        dVF_Value = CDec(Val(Replace(sVF_Input(1), ",", ".")))
        dVF_Tol_Percent = CDec(Val(Replace(sVF_Input(2), ",", ".")))
        dVF_Tol_Value = CDec(Val(Replace(sVF_Input(3), ",", ".")))
        Calc_Tol()
        Select Case iVF_CalcMode
            Case 1
                sVF_Input(3) = Math.Round(CDbl(dVF_Tol_Value), 4).ToString
                TextBox_Dim3.Text = sVF_Input(3)
            Case Else
                sVF_Input(2) = Math.Round(CDbl(dVF_Tol_Percent), 4).ToString
                TextBox_Dim2.Text = sVF_Input(2)
        End Select

        bVF_Search_Steel = CheckBox_Steel.Checked
        bVF_Search_Stainless = CheckBox_Stainless.Checked
        bVF_Search_Alu = CheckBox_Alu.Checked
        bVF_Search_Brass = CheckBox_Brass.Checked
        bVF_Search_User = CheckBox_User.Checked
    End Sub

    Friend Sub Calc_Tol()
        Select Case iVF_CalcMode
            Case 1 'Tol -> Value
                dVF_Tol_Value = dVF_Value * dVF_Tol_Percent / 100
            Case Else 'Value -> Tol
                If dVF_Value <> 0 Then
                    dVF_Tol_Percent = dVF_Tol_Value / dVF_Value * 100
                Else
                    dVF_Tol_Percent = 0
                End If
        End Select
    End Sub

    Private Sub Button_Search_Click(sender As Object, e As EventArgs) Handles Button_Search.Click
        Button_Focus.Focus()
        Get_Input()
        VF_Search()
    End Sub

    Private Sub Fill_DGV_Hits()
        With DataGridView_Hits
            .Rows.Clear()
            .Columns.Clear()
            .RowTemplate.Height = 20
            .Columns.Add("C0", sLX_ValueFinder(11))
            .Columns("C0").Width = 110
            .Columns.Add("C1", sLX_ValueFinder(12))
            .Columns("C1").Width = 170
            .Columns.Add("C2", sLX_ValueFinder(13))
            .Columns("C2").Width = 70
            .Columns.Add("C3", sLX_ValueFinder(14) & " [" & sVF_Types(iVF_Typ, 3) & "]")
            .Columns("C3").Width = 74
            .Columns("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Catalogue code, profile index and picture of the hit, read by Show_Hit.
            .Columns.Add("C4", "H")
            .Columns("C4").Visible = False
            .Columns.Add("C5", "A")
            .Columns("C5").Visible = False
            .Columns.Add("C6", "GFX")
            .Columns("C6").Visible = False
            For Each Col As DataGridViewColumn In .Columns
                Col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With
    End Sub

    ''' <summary>
    ''' Searches the ticked catalogues with dVF_Value, dVF_Tol_Value and iVF_Typ as they stand and
    ''' lists the hits; iVF_HitsCount and bVF_SearchSuccessful give the outcome.
    ''' </summary>
    Friend Sub VF_Search()
        If bExpired Then Exit Sub

        iVF_HitsCount = 0
        bVF_SearchSuccessful = False
        Fill_DGV_Hits()

        If bVF_Search_Steel Then VF_Search_DB(2, sLX_PartEdit(42), iSProfil_Anz, sSProfil_Bez, sSProfil_GFX, iSProfil_TypAnz, iSProfil_GeoAnz, sSProfil_GeoTypUnit, sSProfil_GeoData, iSProfil_MatAnz, sSProfil_Typ)
        If bVF_Search_Stainless Then VF_Search_DB(7, sLX_PartEdit(43), iVAProfil_Anz, sVAProfil_Bez, sVAProfil_GFX, iVAProfil_TypAnz, iVAProfil_GeoAnz, sVAProfil_GeoTypUnit, sVAProfil_GeoData, iVAProfil_MatAnz, sVAProfil_Typ)
        If bVF_Search_Alu Then VF_Search_DB(8, sLX_PartEdit(44), iAluProfil_Anz, sAluProfil_Bez, sAluProfil_GFX, iAluProfil_TypAnz, iAluProfil_GeoAnz, sAluProfil_GeoTypUnit, sAluProfil_GeoData, iAluProfil_MatAnz, sAluProfil_Typ)
        If bVF_Search_Brass Then VF_Search_DB(9, sLX_PartEdit(45), iBrassProfil_Anz, sBrassProfil_Bez, sBrassProfil_GFX, iBrassProfil_TypAnz, iBrassProfil_GeoAnz, sBrassProfil_GeoTypUnit, sBrassProfil_GeoData, iBrassProfil_MatAnz, sBrassProfil_Typ)
        If bVF_Search_User Then VF_Search_DB(4, sLX_PartEdit(46), iCProfil_Anz, sCProfil_Bez, sCProfil_GFX, iCProfil_TypAnz, iCProfil_GeoAnz, sCProfil_GeoTypUnit, sCProfil_GeoData, iCProfil_MatAnz, sCProfil_Typ)

        bVF_SearchSuccessful = (iVF_HitsCount > 0)
        If bVF_SearchSuccessful Then
            Label_Hits.ForeColor = Color.Black
            Label_Hits.Text = sLX_ValueFinder(16) & " " & iVF_HitsCount
            DataGridView_Hits.Rows(0).Selected = True
            Show_Hit(0)
        Else
            Label_Hits.ForeColor = Color.Red
            Label_Hits.Text = sLX_ValueFinder(17)
            Label_Profil_Bez.Text = ""
            sVF_GFX_File = "-"
            Show_GFX()
        End If
    End Sub

    ''' <summary>
    ''' One catalogue: every size of every profile whose GEO column carries the type's
    ''' technical-value code (GeoTypUnit row 0) and whose value lies within the tolerance.
    ''' Columns 1 .. GeoAnz - 1 hold values; column 0 is the size name. m' (code 61) stands in
    ''' column 6 of the type rows, TypAnz * MatAnz of them (one per size and material).
    ''' </summary>
    Private Sub VF_Search_DB(ByVal iH As Integer, ByVal sDB As String, ByVal iAnz As Integer, ByVal sBez(,) As String, ByVal sGFX() As String, _
                             ByVal iTypAnz() As Integer, ByVal iGeoAnz() As Integer, ByVal sGeoTypUnit(,,) As String, ByVal sGeoData(,,) As String, _
                             ByVal iMatAnz() As Integer, ByVal sTyp(,,) As String)
        For iA = 1 To iAnz
            If Trim(sVF_Types(iVF_Typ, 4)) = "61" Then
                For iT = 1 To iTypAnz(iA) * iMatAnz(iA)
                    dVF_TempTol = Math.Abs(CDec(Val(sTyp(iA, iT, 6))) - dVF_Value)
                    If dVF_TempTol <= dVF_Tol_Value Then
                        iVF_HitsCount = iVF_HitsCount + 1
                        DataGridView_Hits.Rows.Add(sDB, sBez(iA, iLanguage), sTyp(iA, iT, 1), sTyp(iA, iT, 6), iH, iA, sGFX(iA))
                    End If
                Next
            End If
            For k = 1 To iGeoAnz(iA) - 1
                bVF_CheckTyp = (Trim(sGeoTypUnit(iA, 0, k)) = Trim(sVF_Types(iVF_Typ, 4)))
                If bVF_CheckTyp Then
                    For iT = 1 To iTypAnz(iA)
                        dVF_TempTol = Math.Abs(CDec(Val(sGeoData(iA, iT, k))) - dVF_Value)
                        If dVF_TempTol <= dVF_Tol_Value Then
                            iVF_HitsCount = iVF_HitsCount + 1
                            DataGridView_Hits.Rows.Add(sDB, sBez(iA, iLanguage), sGeoData(iA, iT, 0), sGeoData(iA, iT, k), iH, iA, sGFX(iA))
                        End If
                    Next
                End If
            Next
        Next
    End Sub

    Private Sub DataGridView_Hits_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_Hits.CellClick
        If e.RowIndex >= 0 And e.RowIndex < iVF_HitsCount Then Show_Hit(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Takes the hit of the given row as the chosen profile and shows its picture.
    ''' </summary>
    Private Sub Show_Hit(ByVal iRow As Integer)
        With DataGridView_Hits.Rows(iRow)
            iVF_HAuswahl = CInt(.Cells("C4").Value)
            iVF_Auswahl = CInt(.Cells("C5").Value)
            sVF_Profil_Bez = CStr(.Cells("C1").Value)
            Label_Profil_Bez.Text = sVF_Profil_Bez & vbCrLf & CStr(.Cells("C2").Value)
            sVF_GFX_File = CStr(.Cells("C6").Value)
        End With
        Show_GFX()
    End Sub

    ''' <summary>
    ''' Catalogue pictures are file names in gfx\p_gfx; user profiles store a full path. "-" or
    ''' "background" shows the background picture.
    ''' </summary>
    Private Sub Show_GFX()
        Dim sGFX_FullFileName As String
        If sVF_GFX_File = "-" Or sVF_GFX_File = "background" Or sVF_GFX_File = "" Then
            sGFX_FullFileName = Application.StartupPath & "\gfx\p_gfx\background.png"
        ElseIf iVF_HAuswahl = 4 Then
            sGFX_FullFileName = sVF_GFX_File
        Else
            sGFX_FullFileName = Application.StartupPath & "\gfx\p_gfx\" & sVF_GFX_File
        End If
        Try
            PictureBox_GFX.Image = Image.FromFile(sGFX_FullFileName.Replace("\", IO.Path.DirectorySeparatorChar))
        Catch ex As Exception
            MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
        End Try
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub
End Class
