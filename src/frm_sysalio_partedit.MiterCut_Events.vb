' Wires a set of radio buttons on the part-edit form to one shared selection field, sG_Index, and
' a recalculation routine, AlphaBeta_Manager. Each handler copies its button's Tag into sG_Index
' and then calls AlphaBeta_Manager. Button G00 stores the literal "000" instead of a Tag. The
' field is always written before the call, so AlphaBeta_Manager runs with the new selection
' already in place.
Imports System
Imports System.Math

Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form


#Region "Events"

    ''' <summary>
    ''' CheckedChanged fires both when a button becomes checked and when it is cleared. The Checked
    ''' test makes only the newly selected button act. So when the user moves from G03 to G05, G03's
    ''' event does nothing and G05's event runs AlphaBeta_Manager once.
    ''' </summary>
    Private Sub RadioButton_G01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G01.CheckedChanged
        If RadioButton_G01.Checked Then
            ' The selection value comes from the designer-set Tag, not from the control name.
            ' Changing a Tag changes what AlphaBeta_Manager receives, even though the handler code
            ' stays the same.
            sG_Index = RadioButton_G01.Tag
            ' This call comes after the assignment on purpose. Moving it before the assignment
            ' would run AlphaBeta_Manager with the previously selected index.
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G02.CheckedChanged
        If RadioButton_G02.Checked Then
            sG_Index = RadioButton_G02.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G03.CheckedChanged
        If RadioButton_G03.Checked Then
            sG_Index = RadioButton_G03.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    ''' <summary>
    ''' G01 to G17 all follow the same pattern. A new button needs its own Handles clause, the
    ''' Checked guard, and a Tag, or the selection will not reach sG_Index.
    ''' </summary>
    Private Sub RadioButton_G04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G04.CheckedChanged
        If RadioButton_G04.Checked Then
            sG_Index = RadioButton_G04.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G05.CheckedChanged
        If RadioButton_G05.Checked Then
            sG_Index = RadioButton_G05.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G06.CheckedChanged
        If RadioButton_G06.Checked Then
            sG_Index = RadioButton_G06.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G07.CheckedChanged
        If RadioButton_G07.Checked Then
            sG_Index = RadioButton_G07.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    ''' <summary>
    ''' Because of the Checked guard, setting a button's Checked to False in code never calls
    ''' AlphaBeta_Manager. Only the button that becomes checked triggers it.
    ''' </summary>
    Private Sub RadioButton_G08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G08.CheckedChanged
        If RadioButton_G08.Checked Then
            sG_Index = RadioButton_G08.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G09.CheckedChanged
        If RadioButton_G09.Checked Then
            sG_Index = RadioButton_G09.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G10.CheckedChanged
        If RadioButton_G10.Checked Then
            sG_Index = RadioButton_G10.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G11.CheckedChanged
        If RadioButton_G11.Checked Then
            sG_Index = RadioButton_G11.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G12.CheckedChanged
        If RadioButton_G12.Checked Then
            sG_Index = RadioButton_G12.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G13.CheckedChanged
        If RadioButton_G13.Checked Then
            sG_Index = RadioButton_G13.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    ''' <summary>
    ''' If two buttons carry the same Tag, they produce identical sG_Index values, and
    ''' AlphaBeta_Manager cannot tell which one was chosen.
    ''' </summary>
    Private Sub RadioButton_G14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G14.CheckedChanged
        If RadioButton_G14.Checked Then
            sG_Index = RadioButton_G14.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G15.CheckedChanged
        If RadioButton_G15.Checked Then
            sG_Index = RadioButton_G15.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G16.CheckedChanged
        If RadioButton_G16.Checked Then
            sG_Index = RadioButton_G16.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    Private Sub RadioButton_G17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G17.CheckedChanged
        If RadioButton_G17.Checked Then
            sG_Index = RadioButton_G17.Tag
            AlphaBeta_Manager()
        End If
    End Sub
    ''' <summary>
    ''' G00 is the only handler that does not read its Tag. It always stores "000", so that value is
    ''' independent of how the control is configured in the designer.
    ''' </summary>
    Private Sub RadioButton_G00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_G00.CheckedChanged
        If RadioButton_G00.Checked Then
            sG_Index = "000"
            ' AlphaBeta_Manager runs here in the same way as for the other buttons, so choosing
            ' G00 refreshes with the "000" index.
            AlphaBeta_Manager()
        End If
    End Sub

#End Region


End Class
