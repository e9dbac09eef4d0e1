' Computes the derived cross-section values for the currently selected stainless-profile set
' (iAuswahl): a full round section in Calc_Rd_VA and a half-round section in Calc_Halb_Rd_VA. Each
' routine reads the input size from geometry column 1 of every type row. It writes headings into
' sVAProfil_GeoTypUnit and rounded invariant-culture strings into sVAProfil_GeoData starting at
' column 2. It then writes per-material results into the matching sVAProfil_Typ rows and saves
' everything through VA_Profile_Save. Both routines rely on the global arrays already being loaded
' and laid out as TypAnz × MatAnz rows, with materials grouped under each type.
Partial Module mdl_sysalio_sandbox_tools

	''' <summary>
	''' Fills ten derived columns (2 to 11) for a solid round bar from the size in column 1, then
	''' writes per-material values into Typ columns 6 and 7 and saves the file.
	''' </summary>
	Sub Calc_Rd_VA()
		'
		Dim iDbg_Cnt As Integer = 0
		Dim i As Integer
		' Every global array below is indexed first by this profile-set number, so only the
		' selected set is read and changed.
		Dim iVaProfil As Integer = iAuswahl
		Dim llcounter_alt As Integer
		' Only indices 1 to 16 are filled, one per material, matching the 1-based material loop
		' further down.
		Dim tdummy_Mat(16) As Decimal
		Dim ldummy_Mat_Wall As Decimal
		Dim ldummy_Mat_Density As Decimal
		Dim tdummy_VA As String(,)
		Dim lDataStartIndexAt As Integer
		Dim ldummy_Elem_r As Decimal
		Dim ldummy_Elem_u As Decimal
		Dim ldummy_Elem_A As Decimal
		Dim ldummy_Elem_Am As Decimal
		Dim ldummy_Elem_I As Decimal
		Dim ldummy_Elem_Wel As Decimal
		Dim ldummy_Elem_It As Decimal
		Dim ldummy_Elem_Wt As Decimal
		Dim ldummy_Elem_F As Decimal
		Dim ldummy_Elem_ip As Decimal
		Dim ldummy_Elem_ri As Decimal

		'Matrix mit Materialdaten
		For i = 1 To iVAProfil_MatAnz(iVaProfil)
			' Val reads the leading numeric part of the material's column-3 text and yields 0 for
			' empty or non-numeric text, which then zeroes that material's results below.
			tdummy_Mat(i) = Val(sVAProfil_Mat(iVaProfil, i, 3))

		Next i

		llcounter_alt = 0
		ldummy_Mat_Wall = 0
		ldummy_Mat_Density = 0

		Dim idumDim As Integer

		ReDim tdummy_VA(12000, 20)
		For idumDim = 1 To Int(iVAProfil_TypAnz(iVaProfil) * iVAProfil_MatAnz(iVaProfil))
			For jjcounter As Integer = 0 To 20
				tdummy_VA(idumDim, jjcounter) = sVAProfil_Typ(iVaProfil, idumDim, jjcounter)
			Next
		Next

		' Columns 0 and 1 of each geometry row are not written here; column 1 holds the input size
		' and the computed values start at column 2.
		lDataStartIndexAt = 2

		' 2 + 10 makes the column count include the ten derived columns 2 to 11 written below, so
		' readers of GeoAnz see all of them.
		iVAProfil_GeoAnz(iVaProfil) = lDataStartIndexAt + 10

		' Each heading column gets field 0 as a code, 1 as a name, 2 as a symbol and 3 as a unit.
		' iDbg_Cnt is the same offset the data loop uses, so each heading and its value share one
		' column.
		iDbg_Cnt = 0
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "1"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Radius"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "r"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 1
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "46"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Querschnitts-Umfang"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "u"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 2
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "11"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Querschnittsfläche"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Aq"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm²"
		iDbg_Cnt = 3
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "12"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Längenbezogene Mantelfläche"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Am'"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "m²/m"
		iDbg_Cnt = 4
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "13"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Axiales Flächenmoment 2.Grades"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "I"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm^4"
		iDbg_Cnt = 5
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "21"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Elastisches Widerstandsmoment"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Wel"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm³"
		iDbg_Cnt = 6
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "32"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Torsionsträgheitskonstante"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "It"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm^4"
		iDbg_Cnt = 7
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "33"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Torsions-Widerstandsmoment"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Wt"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm³"
		iDbg_Cnt = 8
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "17"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Trägheitsradius"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "i"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 9
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "53"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Polarer Trägheitsradius"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "ip"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"

		ldummy_Elem_r = 0
		ldummy_Elem_u = 0
		ldummy_Elem_A = 0
		ldummy_Elem_Am = 0
		ldummy_Elem_I = 0
		ldummy_Elem_Wel = 0
		ldummy_Elem_It = 0
		ldummy_Elem_Wt = 0
		ldummy_Elem_F = 0
		ldummy_Elem_ip = 0
		ldummy_Elem_ri = 0

		' One pass per type row. Worked example for an input of 20 in column 1: radius 10,
		' circumference 62.832, area 3.142, Am' 0.063, I 0.7854, Wel 0.7854, It 1.5708, Wt 1.5708,
		' i 5, ip 7.071.
		For jjcounter As Integer = 1 To iVAProfil_TypAnz(iVaProfil)
			' Val only accepts '.' as the decimal separator, so a decimal comma in the stored text
			' is turned into a dot first; blank text gives 0 and every derived value becomes 0.
			ldummy_Elem_r = Val(Trim(Replace(sVAProfil_GeoData(iVaProfil, jjcounter, 1), ",", ".", 1, -1, CompareMethod.Binary)))

			iDbg_Cnt = 0
			' The input is treated as a diameter: its half is stored under the radius heading and
			' is reused for ip below.
			ldummy_Elem_u = ldummy_Elem_r / 2
			' The Decimal value is rounded to 3 places and formatted with the invariant culture so
			' the stored text always uses '.', which the Val parsing above can read back.
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_u, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 1
			' π times the diameter gives the circumference; it is kept unrounded for the Am' step.
			ldummy_Elem_A = (System.Math.PI * Convert.ToDouble(ldummy_Elem_r))
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_A, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 2
			' π/4·d² is the area in mm²; dividing by 100 gives cm², e.g. 314.159 / 100 = 3.14159,
			' stored as 3.142. The unrounded value feeds the material loop.
			ldummy_Elem_F = CDec((System.Math.PI / 4) * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r)) / 100
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_F, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 3
			' Multiplying by 1000 and dividing by 1,000,000 turns the perimeter in mm into m² of
			' surface per metre of length, e.g. 62.832 → 0.063.
			ldummy_Elem_Am = (ldummy_Elem_A * 1000) / 1000000
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_Am, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 4
			' π·d⁴/64 in mm⁴, divided by 10,000 to give cm⁴, rounded to 4 places.
			ldummy_Elem_I = (System.Math.PI * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r)) / 64 / 10000
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_I, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 5
			' π·d³/32 in mm³, divided by 1000 to give cm³.
			ldummy_Elem_Wel = (System.Math.PI * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r)) / 32 / 1000
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_Wel, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 6
			ldummy_Elem_It = (System.Math.PI * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r)) / 32 / 10000
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_It, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 7
			' Same as Wel but over 16, so this value is always twice Wel.
			ldummy_Elem_Wt = (System.Math.PI * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r)) / 16 / 1000
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_Wt, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 8
			' d/4 equals the radius of gyration of a solid circle, e.g. 20 → 5.
			ldummy_Elem_ri = (ldummy_Elem_r / 4)
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_ri, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 9
			' sqrt(u²/2) is the radius divided by √2, e.g. sqrt(100/2) = 7.071.
			ldummy_Elem_ip = System.Math.Sqrt(Convert.ToDouble(ldummy_Elem_u * ldummy_Elem_u / 2))
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_ip, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

			'Material loop
			For iii As Integer = 1 To iVAProfil_MatAnz(iVaProfil)
				' The unrounded area in cm² divided by 10 is scaled by this material's column-3
				' value, e.g. 0.314159 × 7.9 = 2.482.
				ldummy_Mat_Wall = (ldummy_Elem_F / 10) * tdummy_Mat(iii)
				' Typ rows hold MatAnz consecutive rows per type, so with 3 materials, type 2 and
				' material 1 land in row (2−1)·3+1 = 4.
				llcounter_alt = ((jjcounter - 1) * iVAProfil_MatAnz(iVaProfil)) + iii
				sVAProfil_Typ(iVaProfil, llcounter_alt, 6) = System.Math.Round(ldummy_Mat_Wall, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

				' This column uses the fixed factor 8 for every material rather than the
				' material's own column-3 value.
				ldummy_Mat_Density = (ldummy_Elem_F / 10) * 8
				sVAProfil_Typ(iVaProfil, llcounter_alt, 7) = System.Math.Round(ldummy_Mat_Density, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

			Next

		Next

		' Saving happens only after every type and material row has been written, so the file
		' receives the complete update in one call.
		VA_Profile_Save(sAppDataFolder & "\va_profile.rdb")

		' The message appears only after VA_Profile_Save returns.
		MsgBox("Done.")

	End Sub

	''' <summary>
	''' Fills fifteen derived columns (2 to 16) for a half-round section from the size in column 1.
	''' It then writes one per-material value into Typ column 6 and saves. Unlike Calc_Rd_VA, it
	''' leaves Typ column 7 untouched.
	''' </summary>
	Sub Calc_Halb_Rd_VA()
		'
		Dim iDbg_Cnt As Integer = 0
		Dim i As Integer
		Dim iVaProfil As Integer = iAuswahl

		'choose who uses this profile
		sVAProfil_GFX(iVaProfil) = "hr_101"
		' Both settings are overwritten for the selected set before any calculation runs, whatever
		' values they held before.
		iVAProfil_MiterCutSet(iVaProfil) = 15

		Dim llcounter_alt As Integer
		' Only indices 1 to 16 are filled, one per material.
		Dim tdummy_Mat(16) As Decimal
		Dim ldummy_Mat_Wall As Decimal
		Dim tdummy_VA As String(,)
		Dim lDataStartIndexAt As Integer
		Dim ldummy_Elem_r As Decimal
		Dim ldummy_Elem_u As Decimal
		Dim ldummy_Elem_A As Decimal
		Dim ldummy_Elem_Am As Decimal
		Dim ldummy_Elem_Wel As Decimal
		Dim ldummy_Elem_F As Decimal

		Dim ldummy_Elem_ez As Decimal
		Dim ldummy_Elem_ey1 As Decimal
		Dim ldummy_Elem_ey2 As Decimal
		Dim ldummy_Elem_Iy As Decimal
		Dim ldummy_Elem_Iz As Decimal
		Dim ldummy_Elem_Wel_z As Decimal
		Dim ldummy_Elem_Wel_y As Decimal
		Dim ldummy_Elem_riy As Decimal
		Dim ldummy_Elem_riz As Decimal
		Dim ldummy_Elem_lb As Decimal

		'Matrix mit Materialdaten
		For i = 1 To iVAProfil_MatAnz(iVaProfil)
			' Val yields 0 for empty or non-numeric material text, which zeroes that material's
			' column-6 result.
			tdummy_Mat(i) = Val(sVAProfil_Mat(iVaProfil, i, 3))

		Next i

		llcounter_alt = 0
		ldummy_Mat_Wall = 0

		Dim idumDim As Integer

		ReDim tdummy_VA(12000, 20)
		For idumDim = 1 To Int(iVAProfil_TypAnz(iVaProfil) * iVAProfil_MatAnz(iVaProfil))
			For jjcounter As Integer = 0 To 20
				tdummy_VA(idumDim, jjcounter) = sVAProfil_Typ(iVaProfil, idumDim, jjcounter)
			Next
		Next

		lDataStartIndexAt = 2

		' 2 + 15 covers the derived columns 2 to 16 written in the loop below.
		iVAProfil_GeoAnz(iVaProfil) = lDataStartIndexAt + 15

		' Headings use the same four fields as in Calc_Rd_VA; the offsets here must stay in step
		' with the iDbg_Cnt values in the data loop.
		iDbg_Cnt = 0
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "1"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Höhe"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "h"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 1
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "1"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Bogenlänge"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "lb"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 2
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "46"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Querschnitts-Umfang"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "u"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 3
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "11"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Querschnittsfläche"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Aq"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm²"
		iDbg_Cnt = 4
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "12"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Längenbezogene Mantelfläche"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Am'"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "m²/m"
		iDbg_Cnt = 5
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "54"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Abstand des Flächenschwerpunktes"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "ey1"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 6
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "55"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Abstand des Flächenschwerpunktes"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "ey2"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 7
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "31"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Abstand des Flächenschwerpunktes"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "ez"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 8
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "15"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Axiales Flächenmoment 2.Grades"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Iy"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm^4"
		iDbg_Cnt = 9
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "16"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Axiales Flächenmoment 2.Grades"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Iz"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm^4"
		iDbg_Cnt = 10
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "56"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Elastisches Widerstandsmoment"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Wel,y min"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm³"
		iDbg_Cnt = 11
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "57"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Elastisches Widerstandsmoment"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Wel,y max"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm³"
		iDbg_Cnt = 12
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "24"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Elastisches Widerstandsmoment"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "Wel,z"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "cm³"
		iDbg_Cnt = 13
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "19"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Trägheitsradius"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "iy"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"
		iDbg_Cnt = 14
		sVAProfil_GeoTypUnit(iVaProfil, 0, lDataStartIndexAt + iDbg_Cnt) = "20"
		sVAProfil_GeoTypUnit(iVaProfil, 1, lDataStartIndexAt + iDbg_Cnt) = "Trägheitsradius"
		sVAProfil_GeoTypUnit(iVaProfil, 2, lDataStartIndexAt + iDbg_Cnt) = "iz"
		sVAProfil_GeoTypUnit(iVaProfil, 3, lDataStartIndexAt + iDbg_Cnt) = "mm"

		ldummy_Elem_r = 0
		ldummy_Elem_u = 0
		ldummy_Elem_A = 0
		ldummy_Elem_Am = 0
		ldummy_Elem_Wel = 0
		ldummy_Elem_F = 0

		ldummy_Elem_ez = 0
		ldummy_Elem_ey1 = 0
		ldummy_Elem_ey2 = 0
		ldummy_Elem_Iy = 0
		ldummy_Elem_Iz = 0
		ldummy_Elem_Wel_z = 0
		ldummy_Elem_Wel_y = 0
		ldummy_Elem_riy = 0
		ldummy_Elem_riz = 0
		ldummy_Elem_lb = 0

		' Worked example for an input of 20: h 10, lb 31.416, u 51.416, Aq 1.571, Am' 0.051, ey1
		' 4.244, ey2 5.756, ez 10, Iy 0.1098, Iz 0.392, Wel,y min −0.1907, Wel,y max 0.2586, Wel,z
		' 0.392, iy 2.64, iz 5.
		For jjcounter As Integer = 1 To iVAProfil_TypAnz(iVaProfil)
			ldummy_Elem_r = Val(Trim(Replace(sVAProfil_GeoData(iVaProfil, jjcounter, 1), ",", ".", 1, -1, CompareMethod.Binary)))

			iDbg_Cnt = 0
			' Half the input is the height of the half round and is used later for ey2 and Iy.
			ldummy_Elem_u = ldummy_Elem_r / 2 ' height
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_u, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 1
			' Half of π·d is the arc length, e.g. 31.416 for d = 20.
			ldummy_Elem_lb = (System.Math.PI * Convert.ToDouble(ldummy_Elem_r)) / 2
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_lb, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 2
			' The perimeter is the arc plus the flat edge of length d, so lb must be computed
			' first: 31.416 + 20 = 51.416.
			ldummy_Elem_A = ldummy_Elem_lb + ldummy_Elem_r
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_A, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 3
			' Half of the full circle's π/4·d², divided by 100 for cm², e.g. 314.159 / 2 / 100 =
			' 1.571.
			ldummy_Elem_F = CDec((System.Math.PI / 4) * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r) / 2) / 100
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_F, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 4
			' Converts the perimeter in mm to m² per metre, e.g. 51.416 → 0.051.
			ldummy_Elem_Am = (ldummy_Elem_A * 1000) / 1000000
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_Am, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 5
			' (2d/3)/π, e.g. 13.333 / 3.14159 = 4.244; it is 0 only when the input is 0, which the
			' guard further down relies on.
			ldummy_Elem_ey1 = (2 * ldummy_Elem_r / 3) / System.Math.PI
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_ey1, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 6
			' Needs both the height and ey1 from above, e.g. 10 − 4.244 = 5.756.
			ldummy_Elem_ey2 = ldummy_Elem_u - ldummy_Elem_ey1
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_ey2, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 7
			' Equals the height value computed above.
			ldummy_Elem_ez = ldummy_Elem_r / 2
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_ez, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

			' Computed here because Iz on the next step needs it; it is stored only later, at
			' offset 12. With d = 20: 0.049 × 8000 / 1000 = 0.392.
			ldummy_Elem_Wel_z = 0.049 * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r) * Convert.ToDouble(ldummy_Elem_r) / 1000

			iDbg_Cnt = 8
			' The constant times the height to the fourth power, divided by 10,000 for cm⁴, e.g.
			' 0.10976 × 10⁴ / 10⁴ = 0.1098.
			ldummy_Elem_Iy = 0.10975696064646578 * Convert.ToDouble(ldummy_Elem_u) * Convert.ToDouble(ldummy_Elem_u) * Convert.ToDouble(ldummy_Elem_u) * Convert.ToDouble(ldummy_Elem_u) / 10000
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_Iy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 9
			' Wel,z in cm³ times ez in mm, divided by 10, gives cm⁴, e.g. 0.392 × 10 / 10 = 0.392.
			ldummy_Elem_Iz = (ldummy_Elem_Wel_z * ldummy_Elem_ez) / 10
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_Iz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 10
			' This needs Iy and ey2 from above. The factor 10 turns cm⁴ divided by mm into cm³. A
			' zero in column 1 makes ey2 zero, and the value is then set to 0 like the other
			' derived values.
			If ldummy_Elem_ey2 = 0 Then
				ldummy_Elem_Wel_y = 0
			Else
				' With d = 20 this is 10 × 0.10976 / 5.756 ≈ 0.1907, stored as −0.1907.
				ldummy_Elem_Wel_y = (10 * ldummy_Elem_Iy / ldummy_Elem_ey2) * -1
			End If
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_Wel_y, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 11
			' The guard keeps a zero input from dividing by zero. Otherwise 10 × Iy / ey1 turns
			' cm⁴ per mm into cm³, e.g. 1.0976 / 4.244 = 0.2586.
			If ldummy_Elem_ey1 = 0 Then
				ldummy_Elem_Wel = 0
			Else
				ldummy_Elem_Wel = 10 * ldummy_Elem_Iy / ldummy_Elem_ey1
			End If
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_Wel, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 12
			' Stores the Wel,z value computed before Iz, rounded to 4 places.
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_Wel_z, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 13
			' A fixed fraction of the input, e.g. 0.132 × 20 = 2.64.
			ldummy_Elem_riy = (0.132 * ldummy_Elem_r)
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_riy, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			iDbg_Cnt = 14
			' d/4, e.g. 20 → 5.
			ldummy_Elem_riz = ldummy_Elem_r / 4
			sVAProfil_GeoData(iVaProfil, jjcounter, lDataStartIndexAt + iDbg_Cnt) = System.Math.Round(ldummy_Elem_riz, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

			'Material loop
			For iii As Integer = 1 To iVAProfil_MatAnz(iVaProfil)
				' Uses the unrounded half area in cm² divided by 10 times the material's value,
				' with the same row layout of MatAnz rows per type as in Calc_Rd_VA.
				ldummy_Mat_Wall = (ldummy_Elem_F / 10) * tdummy_Mat(iii)
				llcounter_alt = ((jjcounter - 1) * iVAProfil_MatAnz(iVaProfil)) + iii
				sVAProfil_Typ(iVaProfil, llcounter_alt, 6) = System.Math.Round(ldummy_Mat_Wall, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
			Next

		Next

		' Saved once, after all type rows and their material rows are written.
		VA_Profile_Save(sAppDataFolder & "\va_profile.rdb")

		MsgBox("Done.")

	End Sub

End Module
