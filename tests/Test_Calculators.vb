'The calculators, each driven through its own calculation code with a worked example.
Module Test_Calculators

    ''' <summary>
    ''' Reads the value column (index 1) of a result row; row 0 is the first result line.
    ''' </summary>
    Private Function Cell(ByVal dgv As DataGridView, ByVal iRow As Integer) As String
        Return CStr(dgv.Rows(iRow).Cells(1).Value)
    End Function

    ''' <summary>
    ''' Drives the area calculator with a rectangle, a one-end-round rectangle and a kite. Values
    ''' are typed in millimetres and read back in square metres with no decimals.
    ''' </summary>
    Public Sub Test_AreaCalc_Rectangle()
        sLanguage = "de"
        ' These loaders fill the language texts, technical values, area types and length and area
        ' unit tables. The form needs them before it is constructed.
        LanguageFile_Load() : Technical_Values_Load() : AreaCalc_Types_Load() : Units_Length_Load() : Units_Area_Load()
        iAreaCalc_Unit_L_Pointer = 2 : iAreaCalc_Unit_A_Pointer = 4 : iAreaCalc_Unit_Ages_Pointer = 4 'mm, m²
        iAreaCalc_Auswahl = 0 : iAreaCalc_Dec = 0
        Dim f As New Form_SYSALIO_AreaCalc
        f.Show()
        f.RadioButton_Area1.Checked = True
        f.TextBox_Inp1.Text = "2000" : f.TextBox_Inp2.Text = "1000"
        ' Run invokes the parameterless Calc_Area by reflection, even though it is not public.
        Run(f, "Calc_Area")
        Dim dgv As DataGridView = f.DataGridView_Results
        Check(f.Label_A.Text = "2" And f.Label_Ages.Text = "2", "A and Ages in m², was " & f.Label_A.Text)
        ' Worked example for 2000 x 1000 mm: the diagonal is √(2000² + 1000²) ≈ 2236 and half of
        ' it is 1118. The half sides are 1000 and 500, and the perimeter is 2 × (2000 + 1000) =
        ' 6000.
        Check(dgv.RowCount = 5 AndAlso Cell(dgv, 0) = "2236" And Cell(dgv, 1) = "1000" And Cell(dgv, 2) = "500" And Cell(dgv, 3) = "1118" And Cell(dgv, 4) = "6000", "e, ey, ez, e/2, U")
        f.TextBox_Anz.Text = "3"
        Run(f, "Calc_Area")
        ' With a count of 3, the total area becomes 3 × 2 = 6 m², while A stays the single piece's
        ' 2.
        Check(f.Label_Ages.Text = "6", "three pieces")
        'The half round of the one-end-round rectangle weighs its full area; a kite whose side a is longer
        'than b + c is refused with the message instead of crashing.
        f.RadioButton_Area6.Checked = True
        f.TextBox_Inp1.Text = "100" : f.TextBox_Inp2.Text = "40"
        Run(f, "Calc_Area")
        ' The two lengths l1 = 48 and l2 = 52 add up to the input length of 100.
        Check(Cell(f.DataGridView_Results, 2) = "48" And Cell(f.DataGridView_Results, 3) = "52", "l1, l2 of 100 x 40, was " & Cell(f.DataGridView_Results, 2))
        f.RadioButton_Area11.Checked = True
        f.TextBox_Inp1.Text = "5000" : f.TextBox_Inp2.Text = "5000" : f.TextBox_Inp3.Text = "6000"
        Run(f, "Calc_Area")
        ' The kite with a = 5, b = 5 and c = 6 m is two triangles of 5, 5 and 6 m. By Heron's
        ' formula each has area √(8·3·3·2) = 12, so the kite totals 24 m².
        Check(f.Label_A.Text = "24", "kite 5, 5, 6 m")
        ' The refusal shows a modal message box, which blocks Calc_Area. The timer is created once
        ' and ticks every 100 ms inside the box's message loop, where MsgBox_OK clicks the box
        ' away.
        If tMsgOK Is Nothing Then tMsgOK = New Windows.Forms.Timer With {.Interval = 100}
        tMsgOK.Start()
        f.TextBox_Inp1.Text = "20000"
        ' Side a = 20 m is longer than b + c = 11 m, so the calculation is refused and the labels
        ' keep the previous kite's 24.
        Run(f, "Calc_Area")
        ' Stopping the timer here keeps it from answering message boxes opened by later tests.
        tMsgOK.Stop()
        Check(f.Label_A.Text = "24", "side a too long is refused")
        f.Close()
    End Sub

    ''' <summary>
    ''' Held at module level with WithEvents, so the Handles clause below can attach to it and the
    ''' timer is reused across runs.
    ''' </summary>
    Private WithEvents tMsgOK As Windows.Forms.Timer

    Private Sub tMsgOK_Tick(sender As Object, e As EventArgs) Handles tMsgOK.Tick
        MsgBox_OK()
    End Sub

    ''' <summary>
    ''' Worked example: a centre point load of 1000 N on a 3000 mm beam of 10 kg/m, with W = 20.
    ''' </summary>
    Public Sub Test_BendingCalc_Example()
        iDefCalc_DataMode = 2 'as the main window opens it
        iDefCalc_Dec = 3
        Dim f As New Form_SYSALIO_BendingCalc
        f.Show()
        f.TextBox_I.Text = "100" : f.TextBox_W.Text = "20" : f.TextBox_kgm.Text = "10"
        f.TextBox_EModul.Text = "210000" : f.TextBox_SigmaBzul.Text = "235"
        f.TextBox_Length.Text = "3000" : f.TextBox_Force.Text = "1000" : f.TextBox_Dzul.Text = "1000"
        Check(f.ComboBox_TypeOfStress.SelectedIndex = 1, "centre point load is the first load case")
        Run(f, "Calc_Bending")
        Dim dgv As DataGridView = f.DataGridView_Results
        ' The mass is 10 kg/m × 3 m = 30 kg, so FG = 30 × 9.81 = 294.3 N. Each support takes FA =
        ' (1000 + 294.3) / 2 = 647.15 N.
        Check(Cell(dgv, 0) = "30" And Cell(dgv, 1) = "294,3" And Cell(dgv, 2) = "647,15", "m, FG, FA")
        Check(Cell(dgv, 4) = "3" And Cell(dgv, 5) = "0,493" And Cell(dgv, 6) = "2,679" And Cell(dgv, 7) = "3,171", "deflections")
        ' Mb = 1000 N × 3000 mm / 4 = 750000 Nmm (750 Nm), and sigma = 750000 / 20000 mm³ = 37.5.
        Check(Cell(dgv, 8) = "750" And Cell(dgv, 9) = "37,5" And Cell(dgv, 10) = "0,153", "Mb, sigma, alpha")
        Check(dgv.Rows(7).Cells(1).Style.BackColor = Color.FromArgb(249, 164, 168), "eta_ges above eta_zul is red")
        Check(Not f.PictureBox_Warning_I.Visible And f.Button_Copy.Enabled, "inputs accepted, copy enabled")
        f.Close()
    End Sub

    'Part editor hand-over (mode 0): the part's kg/m survives the form's construction and the material
    'is found by its name in the combo text with hints.
    Public Sub Test_BendingCalc_FromPartEdit()
        ' The material table is filled by column: 0 ID, 1 name, 8 E modulus, 34 Re. These are the
        ' columns the calculator reads.
        iMatAnz = 1 : sMat(1, 0) = "M_1" : sMat(1, 1) = "S235JR" : sMat(1, 8) = "210000" : sMat(1, 34) = "235"
        iDefCalc_DataMode = 0 : iDefCalc_HAuswahl = 2 : iDefCalc_Auswahl = 1 : iDefCalc_GeoPointer = 1
        ' The name has a leading space and a trailing hint in parentheses, so the lookup must
        ' match the name inside that combo text.
        dDefCalc_kgm = 4.522D : sDefCalc_MatBez = " S235JR  (1.0038 / St37-2)"
        Dim f As New Form_SYSALIO_BendingCalc
        f.Show()
        ' The handed-over kg/m must still read "4.522" with a point after construction, not a
        ' value reset by the form.
        Check(f.TextBox_kgm.Text = "4.522", "kg/m of the part, was " & f.TextBox_kgm.Text)
        Check(sDefCalc_MatID = "M_1" And f.TextBox_EModul.Text = "210000", "material found by name")
        f.Close()
    End Sub

    Public Sub Test_TechnicalCalc_Square()
        iUnit_Area_Count = 2
        ' The unit tables are filled by hand, as pairs of a name and a factor to the base unit.
        sUnit_Area(1, 1) = "m²" : sUnit_Area(1, 2) = "1" : sUnit_Area(2, 1) = "mm²" : sUnit_Area(2, 2) = "1000000"
        iUnit_Volume_Count = 1 : sUnit_Volume(1, 1) = "cm³" : sUnit_Volume(1, 2) = "1000000"
        iUnit_Mass_Count = 1 : sUnit_Mass_Field(1, 1) = "kg" : sUnit_Mass_Field(1, 2) = "0.001"
        For i As Integer = 2 To 29 : sLX_DataWizard_Temp(i) = "T" & i : Next
        ' The density of 7.85 in column 7 is what turns the 100 cm³ volume into a mass of 0.785
        ' kg.
        iMatAnz = 1 : sMat(1, 0) = "M_1" : sMat(1, 1) = "Stahl" : sMat(1, 7) = "7.85" : sMat(1, 8) = "210000" : sMat(1, 34) = "235"
        iTC_MatIndex = 0 : iTC_Standard_AqTyp = 1
        iTechCalc_Dec = 3
        Dim f As New Form_SYSALIO_TechnicalCalc
        f.Show()
        Check(iTC_Standard_Start = 2 And iTC_Standard_End = 17 And f.Panel_Dim1.Visible And Not f.Panel_Dim2.Visible, "square bar template")
        f.TextBox_Dim1.Text = "10" : f.TextBox_Dim7.Text = "1000"
        Run(f, "Calc_Technical")
        ' Worked example for a 10 mm square bar of 1000 mm: Aq = 100 mm², the surface is 4 × 10 ×
        ' 1000 mm² = 0.040 m², V = 100 cm³, and m = 100 × 7.85 g = 0.785 kg.
        Check(f.Label_Aq_Text.Text = "100" And f.Label_Aoa_Text.Text = "0,040" And f.Label_Vol_Text.Text = "100" And f.Label_Mass_Text.Text = "0,785", "Aq, Aoa, V, m")
        Check(f.DataGridView_Results.RowCount = 17 And Cell(f.DataGridView_Results, 0) = "14,142" And Cell(f.DataGridView_Results, 16) = "0,785", "results grid")
        Check(f.Button_DeflectionCalc.Enabled, "deflection enabled")
        ' With a density of zero, the deflection hand-over is disabled.
        f.Label_Rho_Text.Text = "0"
        Run(f, "Calc_Technical")
        Check(Not f.Button_DeflectionCalc.Enabled, "no deflection without a density")
        ' Restoring the density and recalculating leaves the shared values of the 10 mm bar in
        ' place for the mode-3 hand-over below.
        f.Label_Rho_Text.Text = "7,85"
        Run(f, "Calc_Technical")
        f.Close()
        iDefCalc_DataMode = 3 'as the deflection button hands the template on
        Dim fb As New Form_SYSALIO_BendingCalc
        fb.Show()
        ' I = 10⁴ / 12 mm⁴ ≈ 0.083 cm⁴ and W = 10³ / 6 mm³ ≈ 0.167 cm³.
        Check(fb.TextBox_I.Text = "0.083" And fb.TextBox_W.Text = "0.167", "I (code 14) and W (code 22) reach the bending calculator, was " & fb.TextBox_I.Text & " / " & fb.TextBox_W.Text)
        Check(fb.TextBox_EModul.Text = "210000" And fb.TextBox_SigmaBzul.Text = "235", "E and Re from material columns 8 and 34")
        fb.Close()
        'The half-round bar's Wel,z is Iz over the radius (0.393 cm³ for d = 20), not the negated Wel,y.
        f = New Form_SYSALIO_TechnicalCalc
        f.Show()
        f.ComboBox_Templates.SelectedIndex = 5
        f.TextBox_Dim1.Text = "20" : f.TextBox_Dim7.Text = "1000"
        Run(f, "Calc_Technical")
        ' The results grid starts at code iTC_Standard_Start, so code 12 sits at row 12 −
        ' iTC_Standard_Start.
        Check(iTC_AI_Pointer(12) = 24 And Cell(f.DataGridView_Results, 12 - iTC_Standard_Start) = "0,393", "half-round Wel,z, was " & Cell(f.DataGridView_Results, 12 - iTC_Standard_Start))
        f.Close()
    End Sub

    Public Sub Test_DeltaLCalc_Manual_And_CustomMaterial()
        ' The previous bShareware value is put back at the end, so later tests see it unchanged.
        Dim bOld As Boolean = bShareware
        bShareware = True
        iCMatAnz = 1 : sCMat(1, 0) = "C_1" : sCMat(1, 1) = "Eigenes Material"
        iMatAnz = 1 : sMat(1, 0) = "M_1" : sMat(1, 1) = "Stahl"
        sDeltaLCalc_SYSALIO_MatID = "C_1"
        iDeltaLCalc_Dec = 3
        Dim f As New frm_sysalio_delta_l_calc
        f.Show()
        Check(sDeltaLCalc_Mat(1) = "Eigenes Material", "a C_ material is taken from the custom table")
        f.TextBox_Dim1.Text = "1000" : f.TextBox_Dim2.Text = "20" : f.TextBox_Dim3.Text = "0" : f.TextBox_Dim4.Text = "100"
        f.TextBox_Dim5.Text = "0.000012" : f.TextBox_Dim6.Text = "0.000012"
        Run(f, "Calc_DeltaL")
        ' ΔL = 0.000012 × 1000 mm × (100 − 0) K = 1.2 mm.
        Check(dDeltaLCalc_DeltaL_Tminmax = 1.2D, "delta L total 1.2 mm, was " & dDeltaLCalc_DeltaL_Tminmax)
        f.Close()
        bShareware = bOld
    End Sub

    Public Sub Test_DeltaLCalc_CommaCulture()
        ' Comma-decimal regional settings: the boxes must keep a point, or Val cuts L0, T0 and
        ' the automatic coefficients at the comma once the user switches to manual mode.
        Dim oCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        ' The de-DE culture uses a comma decimal separator. The original culture is restored in
        ' Finally, so later tests keep their formatting even if a check fails.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("de-DE")
        Dim bOld As Boolean = bShareware
        Try
            bShareware = False
            iCMatAnz = 1 : sCMat(1, 0) = "C_1" : sCMat(1, 1) = "Eigenes Material"
            ' Columns 15 to 26 are emptied, so only the coefficients in columns 18 and 19 are set.
            For i = 15 To 26
                sCMat(1, i) = ""
            Next
            sCMat(1, 18) = "0.000012" : sCMat(1, 19) = "0.000012"
            sDeltaLCalc_SYSALIO_MatID = "C_1"
            Dim f As New frm_sysalio_delta_l_calc
            ' These are set after construction and before Show, where the form's load step finds
            ' them as kept values.
            dDeltaLCalc_L0 = 1000.5D : dDeltaLCalc_T0 = 20.5D 'as kept from an earlier opening
            f.Show()
            Check(f.RadioButton_Alpha_A.Checked, "a passed material selects the automatic coefficient")
            f.RadioButton_Alpha_M.Checked = True
            Check(dDeltaLCalc_L0 = 1000.5D And dDeltaLCalc_T0 = 20.5D, "L0 1000.5 and T0 20.5 survive reopening, was " & dDeltaLCalc_L0 & " / " & dDeltaLCalc_T0)
            Check(dDeltaLCalc_Alpha_Tmin = 0.000012D And dDeltaLCalc_Alpha_Tmax = 0.000012D, "manual mode keeps the automatic coefficients, was " & dDeltaLCalc_Alpha_Tmin & " / " & dDeltaLCalc_Alpha_Tmax)
            ' 0.000012 × 1000.5 × 100 = 1.2006, which shows that L0 was not cut at the decimal
            ' separator.
            Check(dDeltaLCalc_DeltaL_Tminmax = 1.2006D, "delta L total 1.2006 mm, was " & dDeltaLCalc_DeltaL_Tminmax)
            f.Close()
        Finally
            bShareware = bOld
            System.Threading.Thread.CurrentThread.CurrentCulture = oCulture
        End Try
    End Sub

    Public Sub Test_ToleranceCalc_Linear()
        ' Fills the 25 texts the tolerance form reads.
        For i As Integer = 1 To 25 : sLX_TolCalc(i) = "X" & i : Next
        Dim f As New frm_sysalio_tolerance_calc
        f.Show()
        ' With no input, the form's defaults give 100 ∓ 0,3, that is 99,7 and 100,3.
        Check(f.Label_Text_Result1.Text = "±0,3" And f.Label_Text_Result2.Text = "99,7" And f.Label_Text_Result3.Text = "100,3", "100 mm class m")
        f.Close()
    End Sub

End Module
