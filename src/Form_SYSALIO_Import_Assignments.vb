' Shows the import assignments as a grid, lets the user delete one or all of them, and writes them
' back only when Apply is pressed. Load copies the records from sImp_Config_Field into
' sImp_Config_Field_Tmp, and every delete edits only that working copy. Each delete rebuilds the
' grid through Fill_DGV_Import_Assignments. SelectionChanged keeps iImp_Assignments_Index in step
' with the selected row, and the delete handlers read it. Apply copies the working copy back and
' saves the configuration through the import form chosen by iSFP_Assigments_Mode; Cancel closes
' and drops the copy.
Imports System.Windows.Forms

Public Class Form_SYSALIO_Import_Assignments
    ''' <summary>
    ''' The image given to grid rows whose C5 value falls outside the "0" to "999" range in
    ''' CellFormatting.
    ''' </summary>
    Protected EmptyBitmap As Bitmap

    Private Sub Form_SYSALIO_Import_Assignments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Element 1 of iASM_Other acts as a switch: only when it is 1 does element 0 set the
        ' scaling mode.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        For Each ctlForm As Control In Panel_Buttonbar.Controls
            If TypeOf ctlForm Is Button Then
                CType(ctlForm, Button).BackColor = Button_BG_Color
                CType(ctlForm, Button).FlatStyle = FlatStyle.Flat
                CType(ctlForm, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(ctlForm, Button).FlatAppearance.BorderSize = 1
                CType(ctlForm, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctlForm, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Record n lives at row 19 + n, so the loop covers rows 20 to iImp_Config_Anz + 20 and
        ' fields 1 to 9. For example, 3 records copy rows 20 to 23.
        For i As Integer = 20 To iImp_Config_Anz + 20
            For j As Integer = 1 To 9
                sImp_Config_Field_Tmp(i, j) = sImp_Config_Field(i, j)
            Next
        Next
        iImp_Config_Anz_Tmp = iImp_Config_Anz
        Label_Imp_Config_Anz.Text = iImp_Config_Anz_Tmp.ToString

        Language_Set()
        Fill_DGV_Import_Assignments()
        ' The fill can select the first row while bFillMode hides it from SelectionChanged, so the
        ' index is read once here: Delete then sees the row shown as selected, and 0 if none is.
        DataGridView_Import_Assignments_SelectionChanged(Nothing, EventArgs.Empty)

        ' Apply stays off until a delete changes the working copy.
        Button_Apply.Enabled = False

        If iImp_Config_Anz_Tmp > 0 Then
            Button_Del_Assignment.Enabled = True       '19.10.23
            Button_Del_All.Enabled = True
        End If

        'preventing Tab to buttons:
        Dim myTabStopSorter As New TabStopSorter(Me, Nothing)

        Button_Focus.Focus()
    End Sub

    Private Sub Form_SYSALIO_Import_Assignments_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Button_Focus is pushed 100 px past the right edge, so it can take focus without being
        ' seen.
        Button_Focus.Left = Me.ClientSize.Width + 100

        Panel_Head.Width = Me.ClientSize.Width
        Panel_Assignments.Width = Me.ClientSize.Width
        ' The panel leaves 84 px of height, and the button bar takes the bottom 44 px of it.
        Panel_Assignments.Height = Me.ClientSize.Height - 84
        Panel_Buttonbar.Width = Me.ClientSize.Width
        Panel_Buttonbar.Top = Me.ClientSize.Height - 44
        ' Two 116 px buttons sit right-aligned with a 6 px gap and a 10 px margin. At a client
        ' width of 800, Cancel is at 674 and Apply at 552.
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        Panel_Descr.Width = Panel_Assignments.Width - 20
        Label_Descr.Width = Panel_Descr.Width - 4

        DataGridView_Import_Assignments.Width = Panel_Assignments.Width - 20
        DataGridView_Import_Assignments.Height = Panel_Assignments.Height - 50
    End Sub

    Private Sub Language_Set()
        Me.Text = sLX_General(1)

        Button_Cancel.Text = sLX_General(11)

        Button_Apply.Text = sLX_Import(69)

        Label_Head.Text = sLX_Import(60)
        ' This runs after the heading text is set, so the count label sits 5 px right of the
        ' heading's right edge.
        Label_Imp_Config_Anz.Left = Label_Head.Right + 5

        ' Mode 2 shows a fixed source name; every other mode shows the description typed on the
        ' import form.
        Select Case iSFP_Assigments_Mode
            Case 2 ' aspro
                Label_Descr.Text = sLX_Import(46) & ": " & "Advance Steel - Import"
            Case Else
                Label_Descr.Text = sLX_Import(46) & ": " & Form_SYSALIO_Import.TextBox_Descr.Text
        End Select

        Button_Del_Assignment.Text = sLX_Import(61)
        Button_Del_All.Text = sLX_Import(62)

        ToolTip1.SetToolTip(Label_Imp_Config_Anz, sLX_Import(68))
    End Sub

    Private Sub Fill_DGV_Import_Assignments()
        ' While bFillMode is True, SelectionChanged ignores the selections the rebuild causes, so
        ' the chosen index is not reset.
        bFillMode = True

        With DataGridView_Import_Assignments
            ' This drops all rows and columns so the grid is rebuilt from the working copy. It
            ' runs again after every delete. Rows go before the columns, so no current cell is
            ' left behind while Mono removes the columns.
            .RowCount = 0
            .ColumnCount = 0
            .Refresh()

            .RowTemplate.Height = 34      '19.10.23

            .Columns.Add("C_ID", "ID")
            .Columns("C_ID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("C_ID").Width = 40
            .Columns("C_ID").Visible = False
            ' Mode 2 and the case with CheckBox_Mat checked both show C_HZ at 230 px and C_Mat at
            ' 140 px. Otherwise C_HZ uses another header at 370 px and C_Mat is still added but
            ' hidden, so the column positions stay the same.
            Select Case iSFP_Assigments_Mode
                Case 2 ' aspro
                    .Columns.Add("C_HZ", sLX_Import(63))
                    .Columns("C_HZ").MinimumWidth = 230
                    .Columns("C_HZ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns.Add("C_Mat", sLX_Import(64))
                    .Columns("C_Mat").MinimumWidth = 140
                    .Columns("C_Mat").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns("C_Mat").Visible = True
                Case Else
                    Select Case Form_SYSALIO_Import.CheckBox_Mat.Checked
                        Case True
                            .Columns.Add("C_HZ", sLX_Import(63))
                            .Columns("C_HZ").MinimumWidth = 230
                            .Columns("C_HZ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns.Add("C_Mat", sLX_Import(64))
                            .Columns("C_Mat").MinimumWidth = 140
                            .Columns("C_Mat").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns("C_Mat").Visible = True
                        Case Else
                            .Columns.Add("C_HZ", sLX_Import(65))
                            .Columns("C_HZ").MinimumWidth = 370
                            .Columns("C_HZ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns.Add("C_Mat", sLX_Import(64))
                            .Columns("C_Mat").Visible = False
                    End Select
            End Select

            ' The hidden columns C3 to C7 hold raw fields 3 to 7, so each Rows.Add value lands in
            ' the column of its field number.
            .Columns.Add("C3", "c3")
            .Columns("C3").Visible = False

            .Columns.Add("C4", "c4")
            .Columns("C4").Visible = False

            .Columns.Add("C5", "c5")
            .Columns("C5").Visible = False

            .Columns.Add("C6", "c6")
            .Columns("C6").Visible = False

            .Columns.Add("C7", "c7")
            .Columns("C7").Visible = False

            .Columns.Add("C8", sLX_Import(66))
            .Columns("C8").MinimumWidth = 250
            .Columns("C8").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            Dim c9 As DataGridViewImageColumn = New DataGridViewImageColumn
            c9.Name = "C_GFX"
            c9.HeaderText = ""
            c9.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            Dim sView As String = ""
            Dim iK As Integer = 1

            ' Hidden column C_ID gets the running number i, from 1 to the count. SelectionChanged
            ' reads it back as the record index.
            For i As Integer = 1 To iImp_Config_Anz_Tmp
                sView = sImp_Config_Field_Tmp(19 + i, 8)

                ' üK suchen und ersetzen:
                Select Case sImp_Config_Field_Tmp(19 + i, 3)
                    Case "2"
                        iK = iSProfil_BezK_No(Val(sImp_Config_Field_Tmp(19 + i, 4)))

                        Dim sFrom As String = sSProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), iK)
                        Dim sTo As String = sSProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), 1)
                        sView = Replace(sView, sTo, sFrom)

                    Case "4"
                        iK = iCProfil_BezK_No(Val(sImp_Config_Field_Tmp(19 + i, 4)))

                        Dim sFrom As String = sCProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), iK)
                        Dim sTo As String = sCProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), 1)
                        sView = Replace(sView, sTo, sFrom)

                    Case "7"
                        iK = iVAProfil_BezK_No(Val(sImp_Config_Field_Tmp(19 + i, 4)))

                        Dim sFrom As String = sVAProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), iK)
                        Dim sTo As String = sVAProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), 1)
                        sView = Replace(sView, sTo, sFrom)

                    Case "8"
                        iK = iAluProfil_BezK_No(Val(sImp_Config_Field_Tmp(19 + i, 4)))

                        Dim sFrom As String = sAluProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), iK)
                        Dim sTo As String = sAluProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), 1)
                        sView = Replace(sView, sTo, sFrom)

                    Case "9"
                        iK = iBrassProfil_BezK_No(Val(sImp_Config_Field_Tmp(19 + i, 4)))

                        Dim sFrom As String = sBrassProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), iK)
                        Dim sTo As String = sBrassProfil_BezK(Val(sImp_Config_Field_Tmp(19 + i, 4)), 1)
                        sView = Replace(sView, sTo, sFrom)
                End Select

                ' This gives nine values for the nine text columns, since the image column is not
                ' inserted yet.
                .Rows.Add(CStr(i), sImp_Config_Field_Tmp(19 + i, 1), sImp_Config_Field_Tmp(19 + i, 2), sImp_Config_Field_Tmp(19 + i, 3), sImp_Config_Field_Tmp(19 + i, 4), sImp_Config_Field_Tmp(19 + i, 5), sImp_Config_Field_Tmp(19 + i, 6), sImp_Config_Field_Tmp(19 + i, 7), sView)

            Next

            ' The image column goes in only after the rows, at position 6, ahead of C6.
            ' CellFormatting relies on that index to draw it.
            DataGridView_Import_Assignments.Columns.Insert(6, c9)

        End With

        bFillMode = False
    End Sub

    Private Sub DataGridView_Import_Assignments_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView_Import_Assignments.CellFormatting
        'Cellview Graphic
        If e.RowIndex > -1 Then
            ' Index 6 is C_GFX. Its image comes from the row's hidden C5 value, which holds field
            ' 5 of the record.
            If e.ColumnIndex = 6 Then
                Dim oValue = DataGridView_Import_Assignments.Rows(e.RowIndex).Cells("C5").Value()
                If oValue >= "0" AndAlso oValue <= "999" Then
                    e.Value = P_Bitmap(DataGridView_Import_Assignments.Rows(e.RowIndex).Cells("C5").Value)
                Else
                    e.Value = EmptyBitmap
                End If
            End If
        End If
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Button_Focus.Focus()

        ' Closing without copying back leaves sImp_Config_Field as it was when the form opened.
        Me.Close()
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        Button_Focus.Focus()

        ' Deleted records are removed from the stored array only here, together with the count.
        For i As Integer = 20 To iImp_Config_Anz_Tmp + 20
            For j As Integer = 1 To 9
                sImp_Config_Field(i, j) = sImp_Config_Field_Tmp(i, j)
            Next
        Next
        iImp_Config_Anz = iImp_Config_Anz_Tmp

        ' Mode 2 saves through the other import form to its own configuration file. All other
        ' modes save to sImp_Config_FileNameFull.
        Select Case iSFP_Assigments_Mode
            Case 2 ' aspro
                Form_SYSALIO_AS_Import.SYSALIO_ASImportConfig_Save(sASImp_Config_FileNameFull)
            Case Else
                Form_SYSALIO_Import.SYSALIO_ImportConfig_Save(sImp_Config_FileNameFull)
        End Select

        Me.Close()
    End Sub

    Private Sub Button_Del_Assignment_Click(sender As Object, e As EventArgs) Handles Button_Del_Assignment.Click
        Button_Focus.Focus()
        Dim iAnswer As MsgBoxResult

        ' An index of 0 means no row is selected, so nothing is deleted.
        If iImp_Config_Anz_Tmp >= 1 AndAlso iImp_Assignments_Index >= 1 Then

            If bDelQuest = True Then
                iAnswer = MsgBox(sLX_MSG(136, 2), MsgBoxStyle.Question + MsgBoxStyle.YesNo, sLX_MSG(136, 1))
                If iAnswer <> MsgBoxResult.Yes Then Exit Sub
            End If

            'Vorhandenen Parameter-Satz löschen
            For i As Integer = iImp_Assignments_Index To iImp_Config_Anz_Tmp
                For j As Integer = 1 To 9
                    sImp_Config_Field_Tmp(19 + i, j) = sImp_Config_Field_Tmp(19 + i + 1, j)
                Next
            Next
            iImp_Config_Anz_Tmp = iImp_Config_Anz_Tmp - 1

            ' The selection moves to the record before the deleted one, or stays on the first. In
            ' the example, index 3 becomes 2.
            If iImp_Assignments_Index > 1 Then
                iImp_Assignments_Index = iImp_Assignments_Index - 1
            End If

            Fill_DGV_Import_Assignments()

            ' For an index above 10, the grid scrolls so the selected row sits about five rows
            ' below the top. For example, index 12 shows row 7 first and selects row 11.
            If iImp_Assignments_Index > 10 Then
                DataGridView_Import_Assignments.FirstDisplayedScrollingRowIndex = iImp_Assignments_Index - 5
            End If

            If iImp_Config_Anz_Tmp > 0 Then
                ' The IDs are 1 to n in row order, so row index - 1 is the record. Selecting it
                ' raises SelectionChanged, which reads the same index back.
                DataGridView_Import_Assignments.Rows(iImp_Assignments_Index - 1).Selected = True
            End If

            Label_Imp_Config_Anz.Text = iImp_Config_Anz_Tmp.ToString

            Button_Apply.Enabled = True
        End If
    End Sub

    Private Sub Button_Del_All_Click(sender As Object, e As EventArgs) Handles Button_Del_All.Click
        Button_Focus.Focus()
        Dim iAnswer As MsgBoxResult

        If iImp_Config_Anz_Tmp >= 1 Then

            If bDelQuest = True Then
                iAnswer = MsgBox(sLX_MSG(136, 3), MsgBoxStyle.Question + MsgBoxStyle.YesNo, sLX_MSG(136, 1))
                If iAnswer <> MsgBoxResult.Yes Then Exit Sub
            End If

            'Vorhandene Parametersätze löschen
            iImp_Config_Anz_Tmp = 0

            Fill_DGV_Import_Assignments()

            Label_Imp_Config_Anz.Text = "0"

            Button_Apply.Enabled = True
            ' With no records left, both delete buttons are turned off until the form is opened
            ' again.
            Button_Del_Assignment.Enabled = False
            Button_Del_All.Enabled = False
        End If
    End Sub

    Private Sub DataGridView_Import_Assignments_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView_Import_Assignments.SelectionChanged
        If bFillMode = False Then
            ' Both values are reset first, so a grid with no selection leaves index 0 and the
            ' delete buttons do nothing.
            iImp_Assignments_CurrentRow = -1

            iImp_Assignments_Index = 0

            With DataGridView_Import_Assignments
                ' The scan runs from the top, so with several rows selected the first one wins.
                For i As Integer = 0 To .RowCount - 1
                    If .Rows(i).Selected = True Then
                        iImp_Assignments_CurrentRow = i
                        Exit For
                    End If
                Next

                If iImp_Assignments_CurrentRow >= 0 Then
                    ' The index is read from the hidden ID in column 0 rather than from the row
                    ' position.
                    iImp_Assignments_Index = DataGridView_Import_Assignments(0, iImp_Assignments_CurrentRow).Value
                End If

            End With
        End If
    End Sub

End Class
