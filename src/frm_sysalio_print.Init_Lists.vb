' Builds the printed column layout for the parts, cut and offcut lists, each as two parallel slot
' arrays: a 0/1 flag per print slot and a printed width per slot. Each routine first copies the
' grid's column visibility flags into the slot flags, forcing some slots on and clearing unused
' ones, and then calls Init_ZH. It then reserves fixed widths for image columns (and, on the cut
' list, a done-mark column) out of iPrint_MaxBreite. The rest is shared among the other visible
' slots in proportion to the current on-screen widths of the matching columns of the grids on
' frm_sysalio_main. The width pass reads the flags written by the first pass, so that pass must
' run first, and a slot number need not equal its grid column number.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class frm_sysalio_print
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills iPartsList_SPvisible and iPartsList_SPGB for slots 0 to 16 from bPartsList_ColVisible
    ''' and DataGridView_PartList; slots 6 and 10 are the fixed-width image slots and every other
    ''' visible slot is scaled.
    ''' </summary>
    Private Sub Init_PartsList()

        ' Reports bestimmen
        Dim iSlot As Int32


        ' Slot numbers are print positions, not grid column numbers: slot 5 follows column 24,
        ' slot 6 column 7, slot 7 column 10, slot 9 column 14, slot 10 column 16, and the width
        ' passes below read the same pairs.
        If bPartsList_ColVisible(1) = True Then
            iPartsList_SPvisible(1) = 1
        Else
            iPartsList_SPvisible(1) = 0
        End If

        ' Slot 2 has no check here or in either width pass, so column C2 always prints and always
        ' counts toward iWidth.
        iPartsList_SPvisible(2) = 1

        If bPartsList_ColVisible(3) = True Then
            iPartsList_SPvisible(3) = 1
        Else
            iPartsList_SPvisible(3) = 0
        End If

        If bPartsList_ColVisible(4) = True Then
            iPartsList_SPvisible(4) = 1
        Else
            iPartsList_SPvisible(4) = 0
        End If

        If bPartsList_ColVisible(24) = True Then
            iPartsList_SPvisible(5) = 1
        Else
            iPartsList_SPvisible(5) = 0
        End If

        If bPartsList_ColVisible(7) = True Then
            iPartsList_SPvisible(6) = 1
        Else
            iPartsList_SPvisible(6) = 0
        End If

        If bPartsList_ColVisible(10) = True Then
            iPartsList_SPvisible(7) = 1
        Else
            iPartsList_SPvisible(7) = 0
        End If

        ' Slot 8 is likewise always on and takes its width from grid column C11.
        iPartsList_SPvisible(8) = 1

        If bPartsList_ColVisible(14) = True Then
            iPartsList_SPvisible(9) = 1
        Else
            iPartsList_SPvisible(9) = 0
        End If

        If bPartsList_ColVisible(16) = True Then
            iPartsList_SPvisible(10) = 1
        Else
            iPartsList_SPvisible(10) = 0
        End If

        If bPartsList_ColVisible(17) = True Then
            iPartsList_SPvisible(11) = 1
        Else
            iPartsList_SPvisible(11) = 0
        End If

        If bPartsList_ColVisible(18) = True Then
            iPartsList_SPvisible(12) = 1
        Else
            iPartsList_SPvisible(12) = 0
        End If

        If bPartsList_ColVisible(23) = True Then
            iPartsList_SPvisible(13) = 1
        Else
            iPartsList_SPvisible(13) = 0
        End If

        ' Slot 0 is switched off and is never given a width in this routine; slots 14 to 16 are
        ' switched off and are zeroed at the end.
        iPartsList_SPvisible(0) = 0

        For iSlot = 14 To 16
            iPartsList_SPvisible(iSlot) = 0
        Next

        ' Init_ZH is called between the flag pass and the width pass in all three routines.
        Init_ZH()

        ' iRestWidth starts as the whole print width and shrinks by each fixed column, while
        ' iWidth collects only the screen widths of scaled columns; dKorr stays 0 when nothing is
        ' summed, which turns every scaled width into 0 instead of dividing by zero.
        Dim iRestWidth As Int32
        Dim iWidth As Int32
        Dim dKorr As Decimal
        iRestWidth = iPrint_MaxBreite
        iWidth = 0
        dKorr = 0

        ' Image columns get a fixed width from the print size setting and are taken off iRestWidth
        ' before scaling, so they stay out of iWidth and are never stretched. Only 1 and 2 pick
        ' larger sizes; 0 or any other value falls back to the standard size.
        If iPartsList_SPvisible(6) = 1 Then
            ' Bildgröße
            Select Case iPartsList_GFX_PrintSize
                Case 1
                    iPartsList_SPGB(6) = 52
                Case 2
                    iPartsList_SPGB(6) = 66
                Case Else
                    ' StandardSize
                    iPartsList_SPGB(6) = 40
            End Select

            iRestWidth = iRestWidth - iPartsList_SPGB(6)
        End If

        ' Second image slot, fed by grid column 16; it reads the same iPartsList_GFX_PrintSize as
        ' slot 6 but uses larger widths (60, 78, 110 against 40, 52, 66), so at size 2 with both
        ' shown 66 + 110 = 176 is reserved.
        If iPartsList_SPvisible(10) = 1 Then
            ' Bildgröße
            Select Case iPartsList_GFX_PrintSize
                Case 1
                    iPartsList_SPGB(10) = 78
                Case 2
                    iPartsList_SPGB(10) = 110
                Case Else
                    ' StandardSize
                    iPartsList_SPGB(10) = 60
            End Select

            iRestWidth = iRestWidth - iPartsList_SPGB(10)
        End If

        If iPartsList_SPvisible(1) = 1 Then
            ' Each term of this sum must test the same flag as its scaling line further down; a
            ' column that is summed but not scaled, or scaled but not summed, makes the printed
            ' total miss iRestWidth.
            iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C1").Width
        End If

        ' Widths are read live from the main form's grid, so a column the user has made wider on
        ' screen also gets a larger share in print.
        iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C2").Width

        If iPartsList_SPvisible(3) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C3").Width
        End If

        If iPartsList_SPvisible(4) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C4").Width
        End If

        If iPartsList_SPvisible(5) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C24").Width
        End If

        If iPartsList_SPvisible(7) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C10").Width
        End If

        iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C11").Width

        If iPartsList_SPvisible(9) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C14").Width
        End If

        If iPartsList_SPvisible(11) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C17").Width
        End If

        If iPartsList_SPvisible(12) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C18").Width
        End If

        If iPartsList_SPvisible(13) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_PartList.Columns.Item("C23").Width
        End If

        ' dKorr spreads the width left after the fixed image columns over the text columns, in
        ' proportion to their screen widths. Example: iPrint_MaxBreite 700 with a 40-wide image
        ' column leaves iRestWidth 660; screen widths summing to 330 give dKorr 2, so a 100-wide column
        ' prints 200 wide.
        If iWidth > 0 Then dKorr = iRestWidth / iWidth


        If iPartsList_SPvisible(1) = 1 Then
            ' Int truncates each scaled width, so the printed columns can fall short of iRestWidth by
            ' up to one unit per column. A slot whose flag is 0 is not written and keeps whatever
            ' width it last held, so an SPGB entry only counts where SPvisible is 1.
            iPartsList_SPGB(1) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C1").Width * dKorr)
        End If
        ' Slots 2 and 8 are written without a check, matching their unconditional terms in the
        ' sum; with dKorr 2 a C2 that is 85 wide prints 170, and with dKorr 1.5 it prints
        ' Int(127.5) = 127.
        iPartsList_SPGB(2) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C2").Width * dKorr)

        If iPartsList_SPvisible(3) = 1 Then
            iPartsList_SPGB(3) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C3").Width * dKorr)
        End If

        If iPartsList_SPvisible(4) = 1 Then
            iPartsList_SPGB(4) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C4").Width * dKorr)
        End If

        If iPartsList_SPvisible(5) = 1 Then
            iPartsList_SPGB(5) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C24").Width * dKorr)
        End If

        If iPartsList_SPvisible(7) = 1 Then
            iPartsList_SPGB(7) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C10").Width * dKorr)
        End If

        iPartsList_SPGB(8) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C11").Width * dKorr)

        If iPartsList_SPvisible(9) = 1 Then
            iPartsList_SPGB(9) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C14").Width * dKorr)
        End If

        If iPartsList_SPvisible(11) = 1 Then
            iPartsList_SPGB(11) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C17").Width * dKorr)
        End If

        If iPartsList_SPvisible(12) = 1 Then
            iPartsList_SPGB(12) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C18").Width * dKorr)
        End If

        If iPartsList_SPvisible(13) = 1 Then
            iPartsList_SPGB(13) = Int(frm_sysalio_main.DataGridView_PartList.Columns.Item("C23").Width * dKorr)
        End If

        ' Zeroing slots 14 to 16 on every call means no width from an earlier call lingers there.
        For iSlot = 14 To 16
            iPartsList_SPGB(iSlot) = 0
        Next

    End Sub

    ''' <summary>
    ''' Same two-pass scheme for the cut list, from bCutList_ColVisible and DataGridView_CutListBar,
    ''' with up to three fixed slots: 15 for the done mark, and 2 and 7 for images. Slot 5 always
    ''' prints, slot 16 never, and iPrintListType decides whether slot 4 is printed and scaled.
    ''' </summary>
    Private Sub Init_CutList()

        ' Reports bestimmen


        If bCutList_ColVisible(0) = True Then
            iCutList_SPvisible(0) = 1
        Else
            iCutList_SPvisible(0) = 0
        End If

        If bCutList_ColVisible(22) = True Then
            iCutList_SPvisible(1) = 1
        Else
            iCutList_SPvisible(1) = 0
        End If

        If bCutList_ColVisible(7) = True Then
            iCutList_SPvisible(2) = 1
        Else
            iCutList_SPvisible(2) = 0
        End If

        If bCutList_ColVisible(10) = True Then
            iCutList_SPvisible(3) = 1
        Else
            iCutList_SPvisible(3) = 0
        End If

        If bCutList_ColVisible(1) = True Then
            iCutList_SPvisible(4) = 1
        Else
            iCutList_SPvisible(4) = 0
        End If

        ' This runs after the flag copy, so for list type 5 slot 4 is off whatever
        ' bCutList_ColVisible(1) holds, and both width passes then skip it.
        If iPrintListType = 5 Then
            iCutList_SPvisible(4) = 0
        End If

        iCutList_SPvisible(5) = 1

        If bCutList_ColVisible(14) = True Then
            iCutList_SPvisible(6) = 1
        Else
            iCutList_SPvisible(6) = 0
        End If

        If bCutList_ColVisible(16) = True Then
            iCutList_SPvisible(7) = 1
        Else
            iCutList_SPvisible(7) = 0
        End If

        If bCutList_ColVisible(17) = True Then
            iCutList_SPvisible(8) = 1
        Else
            iCutList_SPvisible(8) = 0
        End If

        If bCutList_ColVisible(18) = True Then
            iCutList_SPvisible(9) = 1
        Else
            iCutList_SPvisible(9) = 0
        End If

        If bCutList_ColVisible(2) = True Then
            iCutList_SPvisible(10) = 1
        Else
            iCutList_SPvisible(10) = 0
        End If

        If bCutList_ColVisible(3) = True Then
            iCutList_SPvisible(11) = 1
        Else
            iCutList_SPvisible(11) = 0
        End If

        If bCutList_ColVisible(4) = True Then
            iCutList_SPvisible(12) = 1
        Else
            iCutList_SPvisible(12) = 0
        End If

        If bCutList_ColVisible(19) = True Then
            iCutList_SPvisible(13) = 1
        Else
            iCutList_SPvisible(13) = 0
        End If

        If bCutList_ColVisible(21) = True Then
            iCutList_SPvisible(14) = 1
        Else
            iCutList_SPvisible(14) = 0
        End If

        ' Slot 15 has no grid column behind it: it follows bCutList_PrintColDone, gets a fixed
        ' width and never enters the screen-width sum.
        If bCutList_PrintColDone = True Then
            iCutList_SPvisible(15) = 1
        Else
            iCutList_SPvisible(15) = 0
        End If

        iCutList_SPvisible(16) = 0

        Init_ZH()

        Dim iRestWidth As Int32
        Dim iWidth As Int32
        Dim dKorr As Decimal

        iRestWidth = iPrint_MaxBreite
        iWidth = 0
        dKorr = 0

        If iCutList_SPvisible(15) = 1 Then
            ' Only 1 in iCutList_ColDone_Wide gives the wide 60; 0 or any other value gives 30.
            ' Example: iPrint_MaxBreite 700 with the wide done column and a standard image in slot
            ' 2 leaves 700 - 60 - 40 = 600 for the scaled slots.
            Select Case iCutList_ColDone_Wide
                Case 1
                    iCutList_SPGB(15) = 60
                Case Else
                    iCutList_SPGB(15) = 30
            End Select

            iRestWidth = iRestWidth - iCutList_SPGB(15)
        End If

        If iCutList_SPvisible(2) = 1 Then
            ' Bildgröße
            Select Case iCutList_GFX_PrintSize
                Case 1
                    iCutList_SPGB(2) = 52
                Case 2
                    iCutList_SPGB(2) = 66
                Case Else
                    ' StandardSize
                    iCutList_SPGB(2) = 40
            End Select

            iRestWidth = iRestWidth - iCutList_SPGB(2)
        End If

        ' Slot 7 follows grid column 16 and uses the larger image widths, like parts slot 10.
        If iCutList_SPvisible(7) = 1 Then
            ' Bildgröße
            Select Case iCutList_GFX_PrintSize
                Case 1
                    iCutList_SPGB(7) = 78
                Case 2
                    iCutList_SPGB(7) = 110
                Case Else
                    ' StandardSize
                    iCutList_SPGB(7) = 60
            End Select

            iRestWidth = iRestWidth - iCutList_SPGB(7)
        End If

        If iCutList_SPvisible(0) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C0").Width
        End If

        If iCutList_SPvisible(1) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C22").Width
        End If

        If iCutList_SPvisible(3) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C10").Width
        End If

        ' C1 counts toward iWidth only for list type 2; for type 5 the flag is already 0, and for
        ' any other type the slot takes no share of the width even when its flag is 1.
        If (iPrintListType = 2) And (iCutList_SPvisible(4) = 1) Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C1").Width
        End If

        ' C11 feeds slot 5, which is always on, so this term is always part of the cut list sum.
        iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C11").Width

        If iCutList_SPvisible(6) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C14").Width
        End If

        If iCutList_SPvisible(8) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C17").Width
        End If

        If iCutList_SPvisible(9) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C18").Width
        End If

        If iCutList_SPvisible(10) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C2").Width
        End If

        If iCutList_SPvisible(11) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C3").Width
        End If

        If iCutList_SPvisible(12) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C4").Width
        End If

        If iCutList_SPvisible(13) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C19").Width
        End If

        If iCutList_SPvisible(14) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C21").Width
        End If

        ' Example: 600 left after the fixed slots and screen widths summing to 400 give dKorr 1.5,
        ' so a C22 that is 90 wide prints 135.
        If iWidth > 0 Then dKorr = iRestWidth / iWidth

        If iCutList_SPvisible(0) = 1 Then
            iCutList_SPGB(0) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C0").Width * dKorr)
        End If

        If iCutList_SPvisible(1) = 1 Then
            iCutList_SPGB(1) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C22").Width * dKorr)
        End If

        If iCutList_SPvisible(3) = 1 Then
            iCutList_SPGB(3) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C10").Width * dKorr)
        End If

        ' This must use the same condition as the sum above, or the scaled widths no longer add up
        ' to iRestWidth.
        If (iPrintListType = 2) And (iCutList_SPvisible(4) = 1) Then
            iCutList_SPGB(4) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C1").Width * dKorr)
        End If
        ' Slot 5 is scaled without a flag check, matching its unconditional C11 term in the sum.
        iCutList_SPGB(5) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C11").Width * dKorr)

        If iCutList_SPvisible(6) = 1 Then
            iCutList_SPGB(6) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C14").Width * dKorr)
        End If

        If iCutList_SPvisible(8) = 1 Then
            iCutList_SPGB(8) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C17").Width * dKorr)
        End If

        If iCutList_SPvisible(9) = 1 Then
            iCutList_SPGB(9) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C18").Width * dKorr)
        End If

        If iCutList_SPvisible(10) = 1 Then
            iCutList_SPGB(10) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C2").Width * dKorr)
        End If

        If iCutList_SPvisible(11) = 1 Then
            iCutList_SPGB(11) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C3").Width * dKorr)
        End If

        If iCutList_SPvisible(12) = 1 Then
            iCutList_SPGB(12) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C4").Width * dKorr)
        End If

        If iCutList_SPvisible(13) = 1 Then
            iCutList_SPGB(13) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C19").Width * dKorr)
        End If

        If iCutList_SPvisible(14) = 1 Then
            iCutList_SPGB(14) = Int(frm_sysalio_main.DataGridView_CutListBar.Columns.Item("C21").Width * dKorr)
        End If

        ' Unlike the parts and offcut routines, only slot 16 is zeroed here, not a range of slots.
        iCutList_SPGB(16) = 0

    End Sub

    ''' <summary>
    ''' Same scheme for the offcut list, from bOffCutList_ColVisible and DataGridView_OffcutList,
    ''' using only slots 0 to 8: slot 2 is the one image slot, slot 5 always prints, and slots 9 to
    ''' 16 are cleared in both arrays.
    ''' </summary>
    Private Sub Init_OffcutList()

        ' Reports bestimmen
        Dim iSlot As Int32


        If bOffCutList_ColVisible(0) = True Then
            iOffCutList_SPvisible(0) = 1
        Else
            iOffCutList_SPvisible(0) = 0
        End If

        ' Slot 1 follows grid column 11 and reads C11's width, so slot numbering differs from the
        ' grid's column numbering.
        If bOffCutList_ColVisible(11) = True Then
            iOffCutList_SPvisible(1) = 1
        Else
            iOffCutList_SPvisible(1) = 0
        End If

        If bOffCutList_ColVisible(3) = True Then
            iOffCutList_SPvisible(2) = 1
        Else
            iOffCutList_SPvisible(2) = 0
        End If

        If bOffCutList_ColVisible(6) = True Then
            iOffCutList_SPvisible(3) = 1
        Else
            iOffCutList_SPvisible(3) = 0
        End If

        If bOffCutList_ColVisible(7) = True Then
            iOffCutList_SPvisible(4) = 1
        Else
            iOffCutList_SPvisible(4) = 0
        End If

        iOffCutList_SPvisible(5) = 1

        If bOffCutList_ColVisible(9) = True Then
            iOffCutList_SPvisible(6) = 1
        Else
            iOffCutList_SPvisible(6) = 0
        End If

        If bOffCutList_ColVisible(10) = True Then
            iOffCutList_SPvisible(7) = 1
        Else
            iOffCutList_SPvisible(7) = 0
        End If

        If bOffCutList_ColVisible(12) = True Then
            iOffCutList_SPvisible(8) = 1
        Else
            iOffCutList_SPvisible(8) = 0
        End If

        ' Clearing 9 to 16 here and again in the width array means neither a flag nor a width from
        ' an earlier call survives in those slots.
        For iSlot = 9 To 16
            iOffCutList_SPvisible(iSlot) = 0
        Next


        Init_ZH()

        Dim iRestWidth As Int32
        Dim iWidth As Int32
        Dim dKorr As Decimal

        iRestWidth = iPrint_MaxBreite
        iWidth = 0
        dKorr = 0

        ' The offcut list has only this one image column, so at most one fixed width is taken off
        ' iRestWidth.
        If iOffCutList_SPvisible(2) = 1 Then
            ' Bildgröße
            Select Case iOffCutList_GFX_PrintSize
                Case 1
                    iOffCutList_SPGB(2) = 52
                Case 2
                    iOffCutList_SPGB(2) = 66
                Case Else
                    ' StandardSize
                    iOffCutList_SPGB(2) = 40
            End Select

            iRestWidth = iRestWidth - iOffCutList_SPGB(2)
        End If

        If iOffCutList_SPvisible(0) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C0").Width
        End If

        If iOffCutList_SPvisible(1) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C11").Width
        End If

        If iOffCutList_SPvisible(3) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C6").Width
        End If

        If iOffCutList_SPvisible(4) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C7").Width
        End If

        ' C8 is added without a check because slot 5 is forced on above; it keeps iWidth above 0
        ' unless that column is 0 wide on screen.
        iWidth = iWidth + frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C8").Width

        If iOffCutList_SPvisible(6) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C9").Width
        End If

        If iOffCutList_SPvisible(7) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C10").Width
        End If


        If iOffCutList_SPvisible(8) = 1 Then
            iWidth = iWidth + frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C12").Width
        End If

        ' Example: iPrint_MaxBreite 706 with the image column at size 2 (66) leaves iRestWidth 640;
        ' text widths summing to 320 give dKorr 2.
        If iWidth > 0 Then dKorr = iRestWidth / iWidth

        ' Each scaled slot matches one conditional term of the sum, so before truncation the
        ' scaled slots plus the image slot add up to iPrint_MaxBreite.
        If iOffCutList_SPvisible(0) = 1 Then
            iOffCutList_SPGB(0) = Int(frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C0").Width * dKorr)
        End If

        If iOffCutList_SPvisible(1) = 1 Then
            iOffCutList_SPGB(1) = Int(frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C11").Width * dKorr)
        End If

        If iOffCutList_SPvisible(3) = 1 Then
            iOffCutList_SPGB(3) = Int(frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C6").Width * dKorr)
        End If

        If iOffCutList_SPvisible(4) = 1 Then
            iOffCutList_SPGB(4) = Int(frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C7").Width * dKorr)
        End If

        ' Written without a check, matching the unconditional C8 term; with the example dKorr of 2
        ' a C8 that is 73 wide prints 146.
        iOffCutList_SPGB(5) = Int(frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C8").Width * dKorr)

        If iOffCutList_SPvisible(6) = 1 Then
            iOffCutList_SPGB(6) = Int(frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C9").Width * dKorr)
        End If

        If iOffCutList_SPvisible(7) = 1 Then
            iOffCutList_SPGB(7) = Int(frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C10").Width * dKorr)
        End If


        If iOffCutList_SPvisible(8) = 1 Then
            iOffCutList_SPGB(8) = Int(frm_sysalio_main.DataGridView_OffcutList.Columns.Item("C12").Width * dKorr)
        End If

        For iSlot = 9 To 16
            iOffCutList_SPGB(iSlot) = 0
        Next


    End Sub

End Class
