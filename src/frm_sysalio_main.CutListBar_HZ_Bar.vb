Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

#Region "CutListBar HZ / Bar"

    ''' <summary>
    ''' Orders the profile groups of the calculation by material group, profile, geometry and
    ''' material (columns 0 to 3); column 4 moves with its row. The group index set here is the TT of
    ''' the bar names "# TT - LLLL" and the position of the group in ComboBox_HZ.
    ''' </summary>
    Private Sub CutCalc_Sort_HZ()
        Dim i, j, c As Integer
        Dim iTemp As Integer
        For i = 1 To iCL_ProfilTyp_Anz - 1
            For j = i + 1 To iCL_ProfilTyp_Anz
                ' c stops at the first column where the two rows differ; 4 means equal keys.
                For c = 0 To 3
                    If iCL_ProfilTyp_Field(j, c) <> iCL_ProfilTyp_Field(i, c) Then Exit For
                Next
                If c < 4 AndAlso iCL_ProfilTyp_Field(j, c) < iCL_ProfilTyp_Field(i, c) Then
                    For c = 0 To 4
                        iTemp = iCL_ProfilTyp_Field(i, c)
                        iCL_ProfilTyp_Field(i, c) = iCL_ProfilTyp_Field(j, c)
                        iCL_ProfilTyp_Field(j, c) = iTemp
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' One ComboBox_HZ entry per profile group 1..iCL_ProfilTyp_Anz. The text of a group is the
    ''' catalogue designation (column 10) of its first part in the parts list; its cut allowance is
    ''' dCL_CutAdd. Selecting the first entry builds the bar list of that group.
    ''' </summary>
    Private Sub Fill_ComboBox_HZ()
        Dim i, n As Integer
        ReDim sCutListBar_HZ_Field(iCL_ProfilTyp_Anz)
        ReDim sCutListBar_HZ_Field_CutAdd(iCL_ProfilTyp_Anz)
        ComboBox_HZ.Items.Clear()
        ComboBox_Bar.Items.Clear()
        For i = 1 To iCL_ProfilTyp_Anz
            For n = 1 To iPartsList_Count
                If Val(sSYSALIO_PartsList(n, 5)) = iCL_ProfilTyp_Field(i, 0) AndAlso Val(sSYSALIO_PartsList(n, 6)) = iCL_ProfilTyp_Field(i, 1) AndAlso Val(sSYSALIO_PartsList(n, 8)) = iCL_ProfilTyp_Field(i, 2) AndAlso Val(sSYSALIO_PartsList(n, 9)) = iCL_ProfilTyp_Field(i, 3) Then
                    sCutListBar_HZ_Field(i) = sSYSALIO_PartsList(n, 10)
                    Exit For
                End If
            Next
            sCutListBar_HZ_Field_CutAdd(i) = dCL_CutAdd(i).ToString
            ComboBox_HZ.Items.Add("# " & i.ToString & ":  " & sCutListBar_HZ_Field(i))
        Next
        ComboBox_HZ.Enabled = True
        ComboBox_Bar.Enabled = True
        If ComboBox_HZ.Items.Count > 0 Then ComboBox_HZ.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds the bars of the selected group: sSYSALIO_CutListBars(1..n) holds the distinct bar
    ''' names of the group's cut rows in bar order (over-length rows "XXXXX" belong to no group),
    ''' iCutPosAnzahl(bar) its cut rows. Consecutive bars with the same cuts (length, addition,
    ''' miter code and angles in row order) form one cut scheme: iCLB_SumShowMap(k) is the first
    ''' bar of scheme k, iSchnittschemaAnz(bar) the number of bars of the scheme, and
    ''' sCLB_dyn_lfd_Nr / sCLB_dyn_PL_Pos(bar, row) list the running numbers and parts-list
    ''' positions of all its bars. ComboBox_Bar lists the schemes when bCutListBar_Sum, else every
    ''' bar.
    ''' </summary>
    Private Sub ComboBox_HZ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_HZ.SelectedIndexChanged
        If ComboBox_HZ.SelectedIndex < 0 Then Exit Sub
        Dim n, b, k As Integer
        Dim iMaxPos As Integer = 0
        iCutListBar_HZ_Pointer = ComboBox_HZ.SelectedIndex + 1
        ReDim sSYSALIO_CutListBars(iCutList_Count)
        iCutListBars_StangenAnz = 0
        ' Names of one group differ only in the zero-padded bar number, so text order is bar order:
        ' b stops at the first bar not before the name, where a new name goes in.
        For n = 1 To iCutList_Count
            If iSYSALIO_CutList(n, 0) = iCutListBar_HZ_Pointer Then
                For b = 1 To iCutListBars_StangenAnz
                    If sSYSALIO_CutListBars(b) >= sSYSALIO_CutList(n, 1) Then Exit For
                Next
                If sSYSALIO_CutListBars(b) <> sSYSALIO_CutList(n, 1) Then
                    For k = iCutListBars_StangenAnz To b Step -1
                        sSYSALIO_CutListBars(k + 1) = sSYSALIO_CutListBars(k)
                    Next
                    sSYSALIO_CutListBars(b) = sSYSALIO_CutList(n, 1)
                    iCutListBars_StangenAnz = iCutListBars_StangenAnz + 1
                End If
            End If
        Next

        Dim sScheme(iCutListBars_StangenAnz) As String
        ReDim iCutPosAnzahl(iCutListBars_StangenAnz)
        ReDim iSchnittschemaAnz(iCutListBars_StangenAnz)
        ReDim iCLB_SumShowMap(iCutListBars_StangenAnz)
        Dim iFirst(iCutListBars_StangenAnz) As Integer
        For n = 1 To iCutList_Count
            If iSYSALIO_CutList(n, 0) = iCutListBar_HZ_Pointer Then
                For b = 1 To iCutListBars_StangenAnz
                    If sSYSALIO_CutListBars(b) = sSYSALIO_CutList(n, 1) Then Exit For
                Next
                iCutPosAnzahl(b) = iCutPosAnzahl(b) + 1
                If iCutPosAnzahl(b) > iMaxPos Then iMaxPos = iCutPosAnzahl(b)
                sScheme(b) = sScheme(b) & sSYSALIO_CutList(n, 11) & "|" & sSYSALIO_CutList(n, 12) & "|" & sSYSALIO_CutList(n, 15) & "|" & sSYSALIO_CutList(n, 17) & "|" & sSYSALIO_CutList(n, 18) & ";"
            End If
        Next

        k = 0
        For b = 1 To iCutListBars_StangenAnz
            If k > 0 AndAlso sScheme(b) = sScheme(iCLB_SumShowMap(k)) Then
                iSchnittschemaAnz(iCLB_SumShowMap(k)) = iSchnittschemaAnz(iCLB_SumShowMap(k)) + 1
            Else
                k = k + 1
                iCLB_SumShowMap(k) = b
                iSchnittschemaAnz(b) = 1
            End If
            ' The first bar of the scheme bar b belongs to.
            iFirst(b) = iCLB_SumShowMap(k)
        Next
        iCLB_Sum_StangenAnz = k

        ' Row m of a scheme's first bar collects row m of every bar of the scheme.
        ReDim sCLB_dyn_lfd_Nr(iCutListBars_StangenAnz, iMaxPos)
        ReDim sCLB_dyn_PL_Pos(iCutListBars_StangenAnz, iMaxPos)
        Dim iRow(iCutListBars_StangenAnz) As Integer
        For n = 1 To iCutList_Count
            If iSYSALIO_CutList(n, 0) = iCutListBar_HZ_Pointer Then
                For b = 1 To iCutListBars_StangenAnz
                    If sSYSALIO_CutListBars(b) = sSYSALIO_CutList(n, 1) Then Exit For
                Next
                iRow(b) = iRow(b) + 1
                If sCLB_dyn_lfd_Nr(iFirst(b), iRow(b)) = "" Then
                    sCLB_dyn_lfd_Nr(iFirst(b), iRow(b)) = sSYSALIO_CutList(n, 0)
                    sCLB_dyn_PL_Pos(iFirst(b), iRow(b)) = sSYSALIO_CutList(n, 2)
                Else
                    sCLB_dyn_lfd_Nr(iFirst(b), iRow(b)) = sCLB_dyn_lfd_Nr(iFirst(b), iRow(b)) & ", " & sSYSALIO_CutList(n, 0)
                    sCLB_dyn_PL_Pos(iFirst(b), iRow(b)) = sCLB_dyn_PL_Pos(iFirst(b), iRow(b)) & ", " & sSYSALIO_CutList(n, 2)
                End If
            End If
        Next

        bCutListBar_NoBar = (iCutListBars_StangenAnz = 0)
        iCLB_Sum_Bar_Pointer = 1
        iCutListBar_Bar_Pointer = 1
        ComboBox_Bar.Items.Clear()
        If bCutListBar_Sum Then
            For k = 1 To iCLB_Sum_StangenAnz
                ComboBox_Bar.Items.Add(sSYSALIO_CutListBars(iCLB_SumShowMap(k)))
            Next
        Else
            For b = 1 To iCutListBars_StangenAnz
                ComboBox_Bar.Items.Add(sSYSALIO_CutListBars(b))
            Next
        End If
        If bCutListBar_NoBar Then
            ' A group whose parts are all longer than its stock has no bar to show.
            PictureBox_Bar.Visible = False
            Bar_MoveManager()
            Fill_DGV_CutListBar()
        Else
            PictureBox_Bar.Visible = True
            ComboBox_Bar.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Selects a bar (a scheme when bCutListBar_Sum) and shows it in the same order as
    ''' frm_sysalio_print's Bar_Restorer: pointers, Bar_MoveManager, Create_Bar_GFX,
    ''' Fill_DGV_CutListBar.
    ''' </summary>
    Private Sub ComboBox_Bar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Bar.SelectedIndexChanged
        If ComboBox_Bar.SelectedIndex < 0 Then Exit Sub
        If bCutListBar_Sum Then
            iCLB_Sum_Bar_Pointer = ComboBox_Bar.SelectedIndex + 1
            iCutListBar_Bar_Pointer = iCLB_SumShowMap(iCLB_Sum_Bar_Pointer)
        Else
            iCutListBar_Bar_Pointer = ComboBox_Bar.SelectedIndex + 1
        End If
        Bar_MoveManager()
        Create_Bar_GFX()
        Fill_DGV_CutListBar()
    End Sub

    ''' <summary>
    ''' Shows the data of the bar iCutListBar_Bar_Pointer of group iCutListBar_HZ_Pointer (scheme
    ''' iCLB_Sum_Bar_Pointer) in the labels of Panel_CutListBar and enables the move buttons within
    ''' 1..iCLB_Sum_StangenAnz. The bar picture and the grid are left to Create_Bar_GFX and
    ''' Fill_DGV_CutListBar.
    ''' </summary>
    Public Sub Bar_MoveManager()
        If iCutList_Count < 1 OrElse iCutListBar_HZ_Pointer < 1 Then
            Label_Actual_Scheme_Text.Text = "-"
            Button_Bar_MoveBack.Enabled = False
            Button_Bar_MoveNext.Enabled = False
            Exit Sub
        End If
        Label_HZ_Text.Text = "# " & iCutListBar_HZ_Pointer.ToString & ":  " & sCutListBar_HZ_Field(iCutListBar_HZ_Pointer)
        Label_BarLength_Text.Text = dCL_Lieferlaenge(iCutListBar_HZ_Pointer).ToString
        Label_CutAdd_Text.Text = sCutListBar_HZ_Field_CutAdd(iCutListBar_HZ_Pointer)
        If bCutListBar_NoBar Then
            Label_ActualBar_Text.Text = "-"
            Label_ActualBar_Sum_Text.Text = "-"
            Label_Actual_Scheme_Text.Text = "-"
            Label_Schemes_Text.Text = "-"
            Label_Cuttings_Text.Text = "-"
            Label_EndAdd_Text.Text = "-"
            Label_ClampAdd_Text.Text = "-"
            Label_Offcut_Text.Text = "-"
            Label_Efficiency_Text.Text = "-"
            Button_Bar_MoveBack.Enabled = False
            Button_Bar_MoveNext.Enabled = False
            Exit Sub
        End If
        Dim b As Integer = iCutListBar_Bar_Pointer
        Dim p As Integer = iSchnittschemaAnz(b)
        Label_ActualBar_Text.Text = sSYSALIO_CutListBars(b)
        ' A scheme of several bars shows its first and last bar, e.g. "# 1 - 0003...0005".
        If p > 1 Then
            Label_ActualBar_Sum_Text.Text = sSYSALIO_CutListBars(b) & "..." & Microsoft.VisualBasic.Right(sSYSALIO_CutListBars(b + p - 1), 4)
        Else
            Label_ActualBar_Sum_Text.Text = sSYSALIO_CutListBars(b)
        End If
        Label_Actual_Scheme_Text.Text = "Ξ " & iCLB_Sum_Bar_Pointer.ToString
        Label_Schemes_Text.Text = p.ToString & " x"
        Label_Cuttings_Text.Text = iCutPosAnzahl(b).ToString
        Button_Bar_MoveBack.Enabled = (iCLB_Sum_Bar_Pointer > 1)
        Button_Bar_MoveNext.Enabled = (iCLB_Sum_Bar_Pointer < iCLB_Sum_StangenAnz)
    End Sub

    ' The move buttons sit in Panel_ActualBar_Sum (sum view only), where ComboBox_Bar lists the
    ' schemes, so item k - 1 is scheme k.
    Private Sub Button_Bar_MoveBack_Click(sender As Object, e As EventArgs) Handles Button_Bar_MoveBack.Click
        Button_Focus.Focus()
        If iCLB_Sum_Bar_Pointer > 1 Then ComboBox_Bar.SelectedIndex = iCLB_Sum_Bar_Pointer - 2
    End Sub

    Private Sub Button_Bar_MoveNext_Click(sender As Object, e As EventArgs) Handles Button_Bar_MoveNext.Click
        Button_Focus.Focus()
        If iCLB_Sum_Bar_Pointer < iCLB_Sum_StangenAnz Then ComboBox_Bar.SelectedIndex = iCLB_Sum_Bar_Pointer
    End Sub

    Private Sub Button_Combo_HZ_Click(sender As Object, e As EventArgs) Handles Button_Combo_HZ.Click
        With ComboBox_HZ
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    Private Sub Button_Combo_Bar_Click(sender As Object, e As EventArgs) Handles Button_Combo_Bar.Click
        With ComboBox_Bar
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    Private Sub Button_CopyHZ_Click(sender As Object, e As EventArgs) Handles Button_CopyHZ.Click
        Button_Focus.Focus()
        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, Trim(Label_HZ_Text.Text))
    End Sub

    Private Sub ComboBox_HZ_Bar_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_HZ.DrawItem, ComboBox_Bar.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim text As String = CStr(CType(sender, ComboBox).Items(e.Index))
        ' Hot or selected items use the system highlight; the others alternate grey-blue and
        ' WhiteSmoke.
        If (e.State And DrawItemState.HotLight) <> 0 Or (e.State And DrawItemState.Selected) <> 0 Then
            e.DrawBackground()
        Else
            Dim BackColor As Color = IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke)
            Using oBackBrush As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(oBackBrush, e.Bounds)
            End Using
        End If
        Using oTextBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(text, e.Font, oTextBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

#End Region

End Class
