Partial Public Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the template chosen in ComboBox_Templates: area type, slot range, the technical-value
    ''' row of every dimension and result (iTC_AI_Pointer), the dimension labels and panels, the
    ''' dimensions last entered for this type, the picture; then recalculates (blank while it has none).
    ''' </summary>
    Private Sub Set_Template_TC()
        ' Listenposition (1..28) -> Typ, Umkehrung von Fill_ComboBox_Templates
        Dim iPos As Integer = ComboBox_Templates.SelectedIndex + 1
        If iPos < 1 Or iPos > 28 Then Exit Sub

        iTC_Standard_AqTyp = Template_AqTyp(iPos)
        iTC_GeoAnz = Template_Inputs(iTC_Standard_AqTyp).Length
        iTC_Standard_Start = iTC_GeoAnz + 1
        Dim iCodes() As Integer = Template_TechnicalValues(iTC_Standard_AqTyp)
        iTC_Standard_End = iCodes.Length - 1
        For i As Integer = 0 To 30
            iTC_AI_Pointer(i) = 0
            If i <= iTC_Standard_End Then iTC_AI_Pointer(i) = iCodes(i)
        Next

        Dim pDim() As Panel = {Nothing, Panel_Dim1, Panel_Dim2, Panel_Dim3, Panel_Dim4, Panel_Dim5, Panel_Dim6}
        Dim lDim() As Label = {Nothing, Label_Dim1, Label_Dim2, Label_Dim3, Label_Dim4, Label_Dim5, Label_Dim6}
        Dim uDim() As Label = {Nothing, ULabel_Dim1, ULabel_Dim2, ULabel_Dim3, ULabel_Dim4, ULabel_Dim5, ULabel_Dim6}
        Dim tDim() As TextBox = {Nothing, TextBox_Dim1, TextBox_Dim2, TextBox_Dim3, TextBox_Dim4, TextBox_Dim5, TextBox_Dim6}
        For i As Integer = 1 To 6
            pDim(i).Visible = (i <= iTC_GeoAnz)
            If i <= iTC_GeoAnz Then
                lDim(i).Text = sTechnical_Values(iTC_AI_Pointer(i), 1) & " " & sTechnical_Values(iTC_AI_Pointer(i), 2) & ":"
                uDim(i).Text = sTechnical_Values(iTC_AI_Pointer(i), 3)
                tDim(i).Text = Replace(dTC_Dim(iTC_Standard_AqTyp, i).ToString, ",", ".")
            Else
                tDim(i).Text = "0"
            End If
        Next

        sTC_GFXFile = Application.StartupPath & "\gfx\p_gfx\background.png"
        Try
            PictureBox_GFX.Image = Image.FromFile(sTC_GFXFile.Replace("\", IO.Path.DirectorySeparatorChar))
            If bZoomWindow_GFX_Show Then Form_SYSALIO_ZoomWindow_GFX.PictureBox_GFX.Image = PictureBox_GFX.Image
        Catch ex As Exception
        End Try

        ' A template without dimensions yet is shown blank, not answered with the input message.
        If dTC_Dim(iTC_Standard_AqTyp, 1) <> 0 Then Calc_Technical() Else Clear_Results()
    End Sub

    ''' <summary>
    ''' Row of a unit table whose short name (column 1) is sShort, or 1 when none is.
    ''' </summary>
    Private Function Unit_Row(sTable(,) As String, iCount As Integer, sShort As String) As Integer
        For i As Integer = 1 To iCount
            If Trim(sTable(i, 1)) = sShort Then Return i
        Next
        Return 1
    End Function

    ''' <summary>
    ''' The four result units start as mm² (Aq), m² (surface), cm³ and kg until the user picks others.
    ''' </summary>
    Private Sub Set_Units_TC()
        If iTC_Unit_Area_Aq_Pointer = 0 Then iTC_Unit_Area_Aq_Pointer = Unit_Row(sUnit_Area, iUnit_Area_Count, "mm²")
        If iTC_Unit_Area_Aoa_Pointer = 0 Then iTC_Unit_Area_Aoa_Pointer = Unit_Row(sUnit_Area, iUnit_Area_Count, "m²")
        If iTC_Unit_Volume_Pointer = 0 Then iTC_Unit_Volume_Pointer = Unit_Row(sUnit_Volume, iUnit_Volume_Count, "cm³")
        If iTC_Unit_Mass_Pointer = 0 Then iTC_Unit_Mass_Pointer = Unit_Row(sUnit_Mass_Field, iUnit_Mass_Count, "kg")
    End Sub

End Class
