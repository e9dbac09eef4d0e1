' Computes the area and a set of derived dimensions for one of 31 plane shapes, chosen by
' iAreaCalc_Auswahl, from up to four values typed into TextBox_Inp1 to TextBox_Inp4 and a piece
' count from TextBox_Anz. Calc_Area stores the raw inputs in the shape's row of dAreaCalc_Inp and
' checks them for that shape. It divides lengths by the selected length-unit factor to form
' dAreaCalc_A_m2, while derived dimensions stay in the typed units and go into dAreaCalc_Results
' as key/value rows, counted by iAreaCalc_ResultsCount. The single and total areas are then scaled
' by their own area-unit factors, shown in Label_A and Label_Ages, and Fill_DGV_Results is called
' to present the rows. A failed check instead focuses the offending input box and shows a message,
' leaving labels, grid and buttons as they were.
Partial Public Class Form_SYSALIO_AreaCalc
    Inherits System.Windows.Forms.Form

#Region "Methoden"

    ''' <summary>
    ''' Each Case must set dAreaCalc_A_m2, fill dAreaCalc_Results from row 1 upward and set
    ''' iAreaCalc_ResultsCount, because the code after End Select relies on all three. Checks are
    ''' ElseIf chains, so only the first failing test is reported. Each failing test sets varError
    ''' and jumps to label_ERROR.
    ''' </summary>
    Private Sub Calc_Area()

        ' Set just before each jump to label_ERROR; the values 1 to 4 select TextBox_Inp1 to
        ' TextBox_Inp4, matching the input that failed.
        Dim varError As Integer

        ' A value of 0 means no shape is selected, and the whole method is skipped, including the
        ' error message.
        If iAreaCalc_Auswahl <> 0 Then

            ' Commas become points because Val only reads the invariant decimal point. Val stops
            ' at the first character it cannot parse and returns 0 for an empty or non-numeric
            ' box, so a blank field reaches the per-shape zero checks as 0. Example: "12,5" is
            ' stored as 12.5. All four boxes are stored even when a shape uses fewer.
            dAreaCalc_Inp(iAreaCalc_Auswahl, 1) = CDec(Val(Replace(TextBox_Inp1.Text, ",", ".")))
            dAreaCalc_Inp(iAreaCalc_Auswahl, 2) = CDec(Val(Replace(TextBox_Inp2.Text, ",", ".")))
            dAreaCalc_Inp(iAreaCalc_Auswahl, 3) = CDec(Val(Replace(TextBox_Inp3.Text, ",", ".")))
            dAreaCalc_Inp(iAreaCalc_Auswahl, 4) = CDec(Val(Replace(TextBox_Inp4.Text, ",", ".")))

            ' Unlike the four inputs, no comma is replaced here, so Val reads only up to a comma:
            ' "3" gives 3 and "2,5" gives 2. The count only multiplies the single area into the
            ' total after the Select.
            dAreaCalc_A_Anz = CDec(Val(TextBox_Anz.Text))


            ' Parsed from column 2 of the selected row of sUnit_Length_Field. Each length that
            ' feeds dAreaCalc_A_m2 is divided by it once, so an area is divided by its square:
            ' with a factor of 10, sides 40 and 30 give 4 × 3 = 12. Derived result values are not
            ' divided and stay in the typed units. A factor of 0 makes these Decimal divisions
            ' throw.
            Dim Length_Unit As Decimal = CDec(Val(Replace(sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 2), ",", ".")))

            ' These short-named Decimals are scratch values whose meaning changes from case to
            ' case. The ^ operator and the Math functions work in Double, and assigning their
            ' results to these variables converts them back to Decimal implicitly. That conversion
            ' throws if the Double is NaN or infinite.
            Dim a As Decimal
            Dim b As Decimal
            Dim c As Decimal
            Dim d As Decimal
            Dim e As Decimal
            Dim f As Decimal
            Dim g As Decimal
            Dim h As Decimal
            Dim i As Decimal
            Dim j As Decimal
            Dim k As Decimal
            Dim l As Decimal
            Dim m As Decimal
            Dim n As Decimal
            Dim o As Decimal
            Dim p As Decimal
            Dim q As Decimal
            Dim r As Decimal
            Dim s As Decimal
            Dim t As Decimal
            Dim u As Decimal
            Dim v As Decimal
            Dim w As Decimal
            Dim x As Decimal
            Dim y As Decimal
            Dim z As Decimal
            Dim aa As Decimal
            Dim ab As Decimal
            Dim ac As Decimal
            Dim ad As Decimal
            Dim ae As Decimal
            Dim af As Decimal
            Dim ag As Decimal
            Dim ah As Decimal
            Dim ai As Decimal
            Dim aj As Decimal
            Dim ak As Decimal
            Dim al As Decimal
            Dim am As Decimal
            Dim an As Decimal
            Dim ao As Decimal
            Dim ap As Decimal
            Dim aq As Decimal
            Dim ar As Decimal
            Dim as_ As Decimal
            Dim at As Decimal
            Dim au As Decimal
            Dim av As Decimal
            Dim aw As Decimal
            Dim ax As Decimal
            Dim ay As Decimal
            Dim az As Decimal
            Dim ba As Decimal
            Dim bb As Decimal
            Dim bc As Decimal
            Dim bd As Decimal
            Dim be As Decimal
            Dim bf As Decimal
            Dim bg As Decimal
            Dim bh As Decimal
            Dim bi As Decimal
            Dim bj As Decimal
            Dim bk As Decimal
            Dim bl As Decimal
            Dim bm As Decimal
            Dim bn As Decimal
            Dim bo As Decimal
            Dim bp As Decimal
            Dim bq As Decimal
            Dim br As Decimal
            Dim bs As Decimal
            Dim bt As Decimal
            Dim bu As Decimal
            Dim bv As Decimal
            Dim bw As Decimal
            Dim bx As Decimal
            Dim by As Decimal
            Dim bz As Decimal
            Dim ca As Decimal
            Dim cb As Decimal
            Dim cc As Decimal
            Dim cd As Decimal
            Dim ce As Decimal
            Dim cf As Decimal

            ' Further scratch values. The 9 group serves the two regular-polygon cases, the 10
            ' group the curved slot, f2 and e2 the inner hexagon, dec_G1 and dec_H the rounded
            ' frame, and dec_x8_1 the symmetric trapezoid.
            Dim qq As Decimal
            Dim dec_G1 As Decimal
            Dim dec_H As Decimal
            Dim dec_x8_1 As Decimal
            Dim f2 As Decimal
            Dim e2 As Decimal
            Dim n9 As Decimal
            Dim D9 As Decimal
            Dim W9 As Decimal
            Dim s9 As Decimal
            Dim a9 As Decimal
            Dim D9_90 As Decimal
            Dim r9 As Decimal
            Dim p9 As Decimal
            Dim q9 As Decimal
            Dim U9 As Decimal
            Dim Us9 As Decimal
            Dim i9 As Decimal
            Dim k9 As Decimal
            Dim wdh9 As Decimal
            Dim es9 As Decimal
            Dim e9 As Decimal
            Dim f9 As Decimal
            Dim Dia10 As Decimal
            Dim d10 As Decimal
            Dim Winkel10 As Decimal
            Dim U10 As Decimal
            Dim Winkel10_360 As Decimal
            Dim ai10 As Decimal
            Dim ar10 As Decimal
            Dim m10 As Decimal
            Dim n10 As Decimal
            Dim o10 As Decimal
            Dim rad10 As Decimal
            Dim v10 As Decimal
            Dim w10 As Decimal
            Dim x10 As Decimal


            ' Every case writes its result rows starting at row 1, with an integer key in column 0
            ' and the value in column 1. Angles in result rows are in degrees.
            Select Case iAreaCalc_Auswahl
                Case 1 'Rechteck
                    ' Rectangle with sides a and b. Example a=4, b=3, factor 1: area 12, diagonal
                    ' p=5, half sides 2 and 1.5, half diagonal 2.5, perimeter at=14.
                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)

                    ' Only exact zero is rejected here. When several sides are zero, the first one
                    ' tested decides which box gets focus.
                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If



                    m = a / Length_Unit
                    n = b / Length_Unit

                    dAreaCalc_A_m2 = m * n
                    ' p is the diagonal, computed in Double by Math.Sqrt and converted back to
                    ' Decimal on assignment.
                    p = Math.Sqrt(a ^ 2 + b ^ 2)
                    ai = a / 2
                    al = b / 2
                    ao = p / 2
                    at = 2 * a + 2 * b

                    ' iAreaCalc_ResultsCount below records how many of these rows were written for
                    ' this shape.
                    dAreaCalc_Results(1, 0) = 6 : dAreaCalc_Results(1, 1) = p
                    dAreaCalc_Results(2, 0) = 30 : dAreaCalc_Results(2, 1) = ai
                    dAreaCalc_Results(3, 0) = 31 : dAreaCalc_Results(3, 1) = al
                    dAreaCalc_Results(4, 0) = 43 : dAreaCalc_Results(4, 1) = ao
                    dAreaCalc_Results(5, 0) = 113 : dAreaCalc_Results(5, 1) = at


                    iAreaCalc_ResultsCount = 5

                ' Rectangular frame: z is a uniform wall taken off every side, so the opening
                ' measures c = a − 2z by d = b − 2z.
                Case 2 'Rechteck ausgespart
                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)
                    z = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)


                    ' 2z must be smaller than both a and b, or the opening would have zero or
                    ' negative size. All three wall failures flag box 3.
                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf z = 0 Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf 2 * z >= a Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf 2 * z >= b Then
                        varError = 3
                        GoTo label_ERROR
                    End If

                    c = a - z - z
                    d = b - z - z

                    m = a / Length_Unit
                    n = b / Length_Unit
                    q = c / Length_Unit
                    r = d / Length_Unit

                    ' Outer area minus opening. Example a=10, b=6, z=1: c=8, d=4, area 60 − 32 =
                    ' 28, outer perimeter as_=32, inner perimeter au=24.
                    dAreaCalc_A_m2 = (m * n) - (q * r)
                    p = Math.Sqrt(a ^ 2 + b ^ 2)
                    ai = a / 2
                    al = b / 2
                    as_ = 2 * a + 2 * b
                    au = 2 * c + 2 * d

                    dAreaCalc_Results(1, 0) = 106 : dAreaCalc_Results(1, 1) = c
                    dAreaCalc_Results(2, 0) = 107 : dAreaCalc_Results(2, 1) = d
                    dAreaCalc_Results(3, 0) = 6 : dAreaCalc_Results(3, 1) = p
                    dAreaCalc_Results(4, 0) = 30 : dAreaCalc_Results(4, 1) = ai
                    dAreaCalc_Results(5, 0) = 31 : dAreaCalc_Results(5, 1) = al
                    dAreaCalc_Results(6, 0) = 47 : dAreaCalc_Results(6, 1) = as_
                    dAreaCalc_Results(7, 0) = 48 : dAreaCalc_Results(7, 1) = au

                    iAreaCalc_ResultsCount = 7

                ' Rectangle with its four corners rounded to radius z. The same limits on z apply
                ' as for the frame, because the straight parts a − 2z and b − 2z must stay
                ' positive.
                Case 3 'Quadrat rund ausgespart
                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)
                    z = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)


                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf z = 0 Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf 2 * z >= a Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf 2 * z >= b Then
                        varError = 3
                        GoTo label_ERROR
                    End If

                    f = z / Length_Unit
                    h = a / Length_Unit
                    k = b / Length_Unit

                    ' Each rounded corner removes a z-by-z square less a quarter circle, f² −
                    ' πf²/4. Example a=10, b=6, z=1: 60 − 4 × 0.2146 ≈ 59.142, straight parts c=8
                    ' and d=4, perimeter at = 24 + 2π ≈ 30.283.
                    dAreaCalc_A_m2 = ((h * k) - (4 * (f ^ 2 - ((f ^ 2 * Math.PI) / 4))))

                    c = a - z - z
                    d = b - z - z

                    ai = a / 2
                    al = b / 2
                    at = (2 * c + 2 * d) + (2 * Math.PI * z)

                    dAreaCalc_Results(1, 0) = 63 : dAreaCalc_Results(1, 1) = c
                    dAreaCalc_Results(2, 0) = 96 : dAreaCalc_Results(2, 1) = d
                    dAreaCalc_Results(3, 0) = 30 : dAreaCalc_Results(3, 1) = ai
                    dAreaCalc_Results(4, 0) = 31 : dAreaCalc_Results(4, 1) = al
                    dAreaCalc_Results(5, 0) = 113 : dAreaCalc_Results(5, 1) = at

                    iAreaCalc_ResultsCount = 5


                ' Frame with rounded corners. The outline is a × b with corner radius w, and the
                ' opening is (a − 2z) × (b − 2z) with corner radius e = w − z, so z acts as the
                ' wall thickness. w may not be below z, since e is used as a radius.
                Case 4 'Rechteck rund ausgespart

                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)
                    z = dAreaCalc_Inp(iAreaCalc_Auswahl, 3) 'Eckradius
                    w = dAreaCalc_Inp(iAreaCalc_Auswahl, 4) 'Kreisradius

                    ' Checks run on a, b, z and then w. w is bounded like z so that the outer
                    ' straight parts a − 2w and b − 2w stay positive.
                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf z = 0 Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf 2 * z >= a Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf 2 * z >= b Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf w = 0 Then
                        varError = 4
                        GoTo label_ERROR
                    ElseIf 2 * w >= a Then
                        varError = 4
                        GoTo label_ERROR
                    ElseIf 2 * w >= b Then
                        varError = 4
                        GoTo label_ERROR
                    ElseIf w < z Then
                        varError = 4
                        GoTo label_ERROR

                    End If

                    c = a - z - z
                    d = b - z - z
                    e = w - z

                    ' Opening area before its corners are rounded, already in converted units; the
                    ' next formula subtracts its corner losses from it.
                    dec_G1 = (c / Length_Unit) * (d / Length_Unit) 'derzeitige Fläche des Rechtecks (mit aufgerundeten Ecken)

                    f = z / Length_Unit
                    h = a / Length_Unit
                    k = b / Length_Unit
                    j = e / Length_Unit
                    dec_H = w / Length_Unit

                    ' Rounded outline minus rounded opening. Example a=10, b=6, z=1, w=2: outline
                    ' 60 − 4(4 − π) ≈ 56.566, opening 32 − 4(1 − π/4) ≈ 31.142, area ≈ 25.425.
                    dAreaCalc_A_m2 = ((h * k) - (4 * (dec_H ^ 2 - ((dec_H ^ 2 * Math.PI) / 4))) - ((dec_G1) - (4 * (j ^ 2 - ((j ^ 2 * Math.PI) / 4)))))

                    ' g and i are the straight edges of the outline. The opening has the same
                    ' straight lengths, since (a − 2z) − 2(w − z) = a − 2w, so au and av differ
                    ' only in the arc term. In the example g=6, i=2, au ≈ 28.566 and av ≈ 22.283.
                    g = a - w - w
                    i = b - w - w

                    ai = a / 2
                    al = b / 2
                    au = (2 * g + 2 * i) + (2 * Math.PI * w)
                    av = (2 * g + 2 * i) + (2 * Math.PI * e)


                    dAreaCalc_Results(1, 0) = 63 : dAreaCalc_Results(1, 1) = g
                    dAreaCalc_Results(2, 0) = 96 : dAreaCalc_Results(2, 1) = i
                    dAreaCalc_Results(3, 0) = 127 : dAreaCalc_Results(3, 1) = c
                    dAreaCalc_Results(4, 0) = 67 : dAreaCalc_Results(4, 1) = d
                    dAreaCalc_Results(5, 0) = 59 : dAreaCalc_Results(5, 1) = e

                    dAreaCalc_Results(6, 0) = 30 : dAreaCalc_Results(6, 1) = ai
                    dAreaCalc_Results(7, 0) = 31 : dAreaCalc_Results(7, 1) = al
                    dAreaCalc_Results(8, 0) = 47 : dAreaCalc_Results(8, 1) = au
                    dAreaCalc_Results(9, 0) = 48 : dAreaCalc_Results(9, 1) = av


                    iAreaCalc_ResultsCount = 9


                ' Outline of total width a and height b: a rectangle (a − b) × b with a half
                ' circle of diameter b on each short end. a must exceed b so the straight part is
                ' positive.
                Case 5 'Halbkreis
                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1) 'Gesamtbreite
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2) 'Gesamthöhe

                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf a <= b Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    m = a / Length_Unit
                    n = b / Length_Unit

                    ' 0.7853981633974483 equals π/4, so the second term is a full circle of
                    ' diameter n, covering both ends together. Example a=10, b=4: 6 × 4 + 12.566 =
                    ' 36.566, straight part c=6, perimeter at = 12 + 4π ≈ 24.566.
                    dAreaCalc_A_m2 = ((m - n) * n) + (0.7853981633974483 * n ^ 2)

                    c = a - b
                    ac = b / 2
                    ai = a / 2
                    al = b / 2

                    at = (2 * c) + (Math.PI * b)

                    dAreaCalc_Results(1, 0) = 63 : dAreaCalc_Results(1, 1) = c
                    dAreaCalc_Results(2, 0) = 7 : dAreaCalc_Results(2, 1) = ac
                    dAreaCalc_Results(3, 0) = 30 : dAreaCalc_Results(3, 1) = ai
                    dAreaCalc_Results(4, 0) = 31 : dAreaCalc_Results(4, 1) = al

                    dAreaCalc_Results(5, 0) = 113 : dAreaCalc_Results(5, 1) = at

                    iAreaCalc_ResultsCount = 5

                ' Same outline with only one rounded end: a rectangle of length c = a − b/2 and a
                ' half circle of radius b/2, so a must exceed b/2.
                Case 6 'Halbkreis ausgespart
                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1) 'Gesamtbreite
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2) 'Gesamthöhe

                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf a <= (b / 2) Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    m = a / Length_Unit
                    n = b / Length_Unit

                    ' Rectangle plus half a circle of diameter n. Example a=10, b=4: 8 × 4 + 6.283
                    ' = 38.283.
                    dAreaCalc_A_m2 = ((m - (n / 2)) * n) + ((0.7853981633974483 * n ^ 2) / 2)

                    c = a - (b / 2)
                    ac = b / 2
                    ' ah is the centroid distance from the flat end, taken as an area-weighted
                    ' mean. The rectangle (area c·b) has its centroid at c/2, and the half circle
                    ' (area π/2·ac², where 1.5707963267948966 equals π/2) has its centroid at c +
                    ' 4ac/(3π). Example: (128 + 6.283 × 8.849) / 38.283 ≈ 4.796, so ad ≈ 5.204
                    ' from the rounded end.
                    ah = (((c / 2) * c * b) + ((((((4 * ac) / 3) / Math.PI) + c) * Math.PI / 2) * ac ^ 2)) / ((c * b) + (1.5707963267948966 * ac ^ 2))
                    ad = a - ah
                    al = b / 2
                    at = (2 * c + b) + ((Math.PI * b) / 2)

                    dAreaCalc_Results(1, 0) = 63 : dAreaCalc_Results(1, 1) = c
                    dAreaCalc_Results(2, 0) = 7 : dAreaCalc_Results(2, 1) = ac
                    dAreaCalc_Results(3, 0) = 88 : dAreaCalc_Results(3, 1) = ah
                    dAreaCalc_Results(4, 0) = 89 : dAreaCalc_Results(4, 1) = ad
                    dAreaCalc_Results(5, 0) = 31 : dAreaCalc_Results(5, 1) = al
                    dAreaCalc_Results(6, 0) = 113 : dAreaCalc_Results(6, 1) = at

                    iAreaCalc_ResultsCount = 6

                ' Trapezoid with long side a, short side k, height d and base angle r in degrees.
                ' The leg at angle r has length c and horizontal projection s = d/tan r. The other
                ' leg b closes the remaining offset t = a − s − k.
                Case 7   'Trapez rechtwinklig

                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'lange Seite
                    k = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'kurze Seite
                    d = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)  'Höhe
                    r = dAreaCalc_Inp(iAreaCalc_Auswahl, 4)  'Winkel

                    ' k must be shorter than a because the diagonal formulas divide by a − k. r is
                    ' kept above 0 and below 90 so tan and sin stay positive and non-zero.
                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf k = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf d = 0 Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf k >= a Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf r = 0 Or r >= 90 Then
                        varError = 4
                        GoTo label_ERROR
                    End If


                    m = a / Length_Unit
                    n = k / Length_Unit
                    o = d / Length_Unit

                    dAreaCalc_A_m2 = (((m + n) * o) / 2)

                    u = (a + k) / 2 'schwerlinie
                    q = 180 - r
                    ag = ((r * Math.PI) / 180) '=rad
                    ' Example a=10, k=4, d=3, r=45: s=3, c ≈ 4.243, t=3, b ≈ 4.243, af=45, ah=135,
                    ' q=135, midline u=7.
                    s = d / (Math.Tan(ag))
                    t = a - s - k
                    c = d / (Math.Sin(ag))
                    b = Math.Sqrt(t ^ 2 + d ^ 2)
                    ' asin(t/b) is the tilt of leg b from the vertical, so 90 minus it is the
                    ' angle between b and the long side.
                    af = 90 - (Math.Asin(t / b) * 180 / Math.PI)
                    ah = 180 - af
                    ' Diagonals from the four side lengths alone; g swaps the roles of b and c. In
                    ' the example f² = (180 + 400 − 160 − 72)/6 = 58, so f ≈ 7.616, the distance
                    ' from the corner where c meets a to the far end of k. The perimeter at is ≈
                    ' 22.485.
                    f = Math.Sqrt(((a * c ^ 2) + (a ^ 2 * k) - (a * k ^ 2) - (k * b ^ 2)) / (a - k))
                    g = Math.Sqrt(((a * b ^ 2) + (a ^ 2 * k) - (a * k ^ 2) - (k * c ^ 2)) / (a - k))
                    at = a + b + k + c

                    dAreaCalc_Results(1, 0) = 96 : dAreaCalc_Results(1, 1) = b
                    dAreaCalc_Results(2, 0) = 98 : dAreaCalc_Results(2, 1) = c
                    dAreaCalc_Results(3, 0) = 6 : dAreaCalc_Results(3, 1) = f
                    dAreaCalc_Results(4, 0) = 101 : dAreaCalc_Results(4, 1) = g
                    dAreaCalc_Results(5, 0) = 103 : dAreaCalc_Results(5, 1) = af
                    dAreaCalc_Results(6, 0) = 104 : dAreaCalc_Results(6, 1) = ah
                    dAreaCalc_Results(7, 0) = 105 : dAreaCalc_Results(7, 1) = q
                    dAreaCalc_Results(8, 0) = 100 : dAreaCalc_Results(8, 1) = u
                    dAreaCalc_Results(9, 0) = 125 : dAreaCalc_Results(9, 1) = s
                    dAreaCalc_Results(10, 0) = 126 : dAreaCalc_Results(10, 1) = t
                    dAreaCalc_Results(11, 0) = 113 : dAreaCalc_Results(11, 1) = at


                    iAreaCalc_ResultsCount = 11

                ' Symmetric trapezoid. Both legs are b = √(d² + ((a − k)/2)²), and k must be
                ' shorter than a for the same diagonal formula.
                Case 8   'Trapez gleichschenklig

                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'lange Seite
                    k = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'kurze Seite
                    d = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)  'Höhe


                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf k = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf d = 0 Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf k >= a Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    m = a / Length_Unit
                    n = k / Length_Unit
                    o = d / Length_Unit

                    dAreaCalc_A_m2 = (((m + n) * o) / 2)

                    ' Example a=10, k=4, d=4: b=5, f = √((250 + 400 − 160 − 100)/6) = √65 ≈ 8.062,
                    ' base angle r ≈ 53.13, ah = aj ≈ 126.87, u=7, perimeter 24.
                    b = Math.Sqrt(d ^ 2 + ((a - k) / 2) ^ 2)
                    c = b
                    f = Math.Sqrt((a * c ^ 2 + a ^ 2 * k - a * k ^ 2 - k * b ^ 2) / (a - k))
                    ag = Math.Asin(d / b)
                    r = ((ag * 180) / Math.PI)
                    af = r
                    ah = 180 - r
                    aj = ah
                    u = (a + k) / 2
                    ai = a / 2
                    ' ak is the centroid height above the long side, d/3 × (a + 2k)/(a + k). In
                    ' the example it is 4/3 × 18/14 ≈ 1.714, and al ≈ 2.286 is the distance below
                    ' the short side.
                    ak = ((d / 3) * ((a + (2 * k)) / (a + k)))
                    al = d - ak
                    at = a + k + (2 * b)

                    ' x, y and z find where the perpendicular bisector of a leg meets the symmetry
                    ' axis. The leg midpoint lies u/2 from the axis at height d/2, and following
                    ' the bisector that far changes the height by x. y is that point's height
                    ' above a (negative below it), and z its distance to an end of a, equal to its
                    ' distance to all four corners. Example: x = 0.75 × 3.5 = 2.625, y = −0.625, z
                    ' ≈ 5.039, dec_x8_1 ≈ 10.078.
                    q = 90 - r
                    qq = (q * Math.PI) / 180
                    x = Math.Tan(qq) * (u) / 2
                    y = ((d / 2) - x)
                    z = Math.Sqrt(ai ^ 2 + y ^ 2)
                    dec_x8_1 = 2 * z

                    dAreaCalc_Results(1, 0) = 96 : dAreaCalc_Results(1, 1) = b
                    dAreaCalc_Results(2, 0) = 6 : dAreaCalc_Results(2, 1) = f
                    dAreaCalc_Results(3, 0) = 102 : dAreaCalc_Results(3, 1) = r
                    dAreaCalc_Results(4, 0) = 103 : dAreaCalc_Results(4, 1) = af
                    dAreaCalc_Results(5, 0) = 104 : dAreaCalc_Results(5, 1) = ah
                    dAreaCalc_Results(6, 0) = 105 : dAreaCalc_Results(6, 1) = aj
                    dAreaCalc_Results(7, 0) = 100 : dAreaCalc_Results(7, 1) = u

                    dAreaCalc_Results(8, 0) = 30 : dAreaCalc_Results(8, 1) = ai
                    dAreaCalc_Results(9, 0) = 54 : dAreaCalc_Results(9, 1) = ak
                    dAreaCalc_Results(10, 0) = 55 : dAreaCalc_Results(10, 1) = al

                    dAreaCalc_Results(11, 0) = 113 : dAreaCalc_Results(11, 1) = at

                    dAreaCalc_Results(12, 0) = 112 : dAreaCalc_Results(12, 1) = z
                    dAreaCalc_Results(13, 0) = 121 : dAreaCalc_Results(13, 1) = dec_x8_1

                    iAreaCalc_ResultsCount = 13

                ' Parallelogram from side a, height h and angle r in degrees. r = 90 is accepted:
                ' sin is then 1 and ae comes out close to 0.
                Case 9   'Parallelogramm

                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Seitenlänge
                    h = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Höhe
                    r = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)  'Winkel

                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf h = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf r = 0 Or r > 90 Then
                        varError = 3
                        GoTo label_ERROR
                    End If

                    m = a / Length_Unit
                    w = h / Length_Unit

                    dAreaCalc_A_m2 = (m * w)


                    qq = (r * Math.PI) / 180
                    ' b is the slanted side, bb the height onto b (area a·h over b), ae the
                    ' horizontal overhang and e the overall width. Example a=10, h=4, r=30: b=8,
                    ' bb=5, q=150, ae ≈ 6.928, e ≈ 16.928.
                    b = h / Math.Sin(qq)
                    q = 180 - r
                    bb = (a * h) / b
                    ae = h / Math.Tan(qq)
                    e = a + ae
                    ' Law of cosines, with +cos for the long diagonal f and −cos for the short
                    ' diagonal g. In the example f ≈ 17.394, g ≈ 5.044 and at = 36.
                    f = Math.Sqrt((a ^ 2) + (b ^ 2) + 2 * a * b * Math.Cos(qq))
                    g = Math.Sqrt((a ^ 2) + (b ^ 2) - 2 * a * b * Math.Cos(qq))
                    ai = e / 2
                    al = h / 2
                    at = 2 * (a + b)

                    dAreaCalc_Results(1, 0) = 96 : dAreaCalc_Results(1, 1) = b
                    dAreaCalc_Results(2, 0) = 123 : dAreaCalc_Results(2, 1) = bb
                    dAreaCalc_Results(3, 0) = 103 : dAreaCalc_Results(3, 1) = q
                    dAreaCalc_Results(4, 0) = 108 : dAreaCalc_Results(4, 1) = e
                    dAreaCalc_Results(5, 0) = 6 : dAreaCalc_Results(5, 1) = f
                    dAreaCalc_Results(6, 0) = 101 : dAreaCalc_Results(6, 1) = g

                    dAreaCalc_Results(7, 0) = 30 : dAreaCalc_Results(7, 1) = ai
                    dAreaCalc_Results(8, 0) = 31 : dAreaCalc_Results(8, 1) = al
                    dAreaCalc_Results(9, 0) = 113 : dAreaCalc_Results(9, 1) = at

                    iAreaCalc_ResultsCount = 9

                ' Rhombus given by its diagonals f and g; the area is half their product.
                Case 10   'Rhombus / Raute

                    f = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)
                    g = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)

                    If f = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf g = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    m = f / Length_Unit
                    n = g / Length_Unit

                    dAreaCalc_A_m2 = (m * n) / 2

                    ' a is the side from the half diagonals, and r is the interior angle at the
                    ' ends of diagonal f, twice atan(g/f); q is its supplement. l = 2A/at is the
                    ' inscribed radius, since such a shape's area equals that radius times half
                    ' its perimeter. t is its diameter, which equals the height. Example f=8, g=6:
                    ' a=5, r ≈ 73.74, q ≈ 106.26, at=20, l=2.4, t=4.8.
                    a = 0.5 * (Math.Sqrt((f ^ 2) + g ^ 2))
                    ag = Math.Atan(g / f)
                    r = 2 * ((ag * 180) / Math.PI)
                    q = 180 - r
                    at = 4 * a
                    ' Here dAreaCalc_A holds the area in input units only as an input to l; after
                    ' the Select it is replaced by the converted area.
                    dAreaCalc_A = (f * g) / 2
                    l = (2 * dAreaCalc_A) / at
                    t = 2 * l

                    dAreaCalc_Results(1, 0) = 63 : dAreaCalc_Results(1, 1) = a
                    dAreaCalc_Results(2, 0) = 102 : dAreaCalc_Results(2, 1) = r
                    dAreaCalc_Results(3, 0) = 103 : dAreaCalc_Results(3, 1) = q
                    dAreaCalc_Results(4, 0) = 113 : dAreaCalc_Results(4, 1) = at
                    dAreaCalc_Results(5, 0) = 111 : dAreaCalc_Results(5, 1) = l
                    dAreaCalc_Results(6, 0) = 120 : dAreaCalc_Results(6, 1) = t

                    iAreaCalc_ResultsCount = 6

                ' Sides a, b and c must satisfy the triangle inequality strictly. A violation
                ' flags the box of the side that is too long, and c = 0 flags box 3.
                Case 11   'Dreieck

                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Seitenlänge 1
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Seitenlänge 2
                    c = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)  'Seitenlänge 3

                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf c = 0 Or c >= (a + b) Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf a >= (b + c) Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b >= (a + c) Then
                        varError = 2
                        GoTo label_ERROR
                    End If


                    d = (a + b + c) / 2
                    ' Heron's formula with half-perimeter d gives the triangle's area, and f is
                    ' four times it over c, twice the triangle's height onto c. The area c·f/2
                    ' therefore belongs to the figure formed by the triangle and its mirror image
                    ' across c: sides a, b, b, a with diagonals c and f.
                    f = 4 * (((Math.Sqrt(d * (d - a) * (d - b) * (d - c))) / c))

                    m = c / Length_Unit
                    n = f / Length_Unit

                    dAreaCalc_A_m2 = (m * n) / 2

                    ' m is reused here, so the area must already be computed. r is the angle
                    ' between the two sides a and w the angle between the two sides b, both facing
                    ' f; q = af is the angle between a and b, facing c. Example a=5, b=5, c=6:
                    ' triangle 12, f=8, area 24, r = w ≈ 106.26, q ≈ 73.74.
                    l = b
                    m = a
                    r = Math.Acos(((2 * a ^ 2) - f ^ 2) / 2 / a ^ 2) * 180 / Math.PI
                    q = Math.Acos(((a ^ 2) + (b ^ 2) - (c ^ 2)) / 2 / a / b) * 180 / Math.PI
                    w = Math.Acos(((2 * b ^ 2) - f ^ 2) / 2 / b ^ 2) * 180 / Math.PI
                    af = q

                    dAreaCalc_A = (c * f) / 2

                    at = (2 * a) + (2 * b)
                    ' k = 2A/at is the radius of the circle touching all four sides of that
                    ' figure, and t is its diameter; in the example at=20, k=2.4 and t=4.8.
                    k = (2 * dAreaCalc_A) / at
                    t = 2 * k

                    dAreaCalc_Results(1, 0) = 97 : dAreaCalc_Results(1, 1) = l
                    dAreaCalc_Results(2, 0) = 98 : dAreaCalc_Results(2, 1) = m
                    dAreaCalc_Results(3, 0) = 101 : dAreaCalc_Results(3, 1) = f
                    dAreaCalc_Results(4, 0) = 102 : dAreaCalc_Results(4, 1) = r
                    dAreaCalc_Results(5, 0) = 103 : dAreaCalc_Results(5, 1) = q
                    dAreaCalc_Results(6, 0) = 104 : dAreaCalc_Results(6, 1) = w
                    dAreaCalc_Results(7, 0) = 105 : dAreaCalc_Results(7, 1) = af

                    dAreaCalc_Results(8, 0) = 113 : dAreaCalc_Results(8, 1) = at
                    dAreaCalc_Results(9, 0) = 111 : dAreaCalc_Results(9, 1) = k
                    dAreaCalc_Results(10, 0) = 120 : dAreaCalc_Results(10, 1) = t

                    iAreaCalc_ResultsCount = 10


                ' Same mirrored construction with tighter limits: b and c must each be shorter
                ' than a, and a shorter than b + c.
                Case 12  'gleichschenkliges Dreieck

                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Seitenlänge
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)
                    c = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)  'Seitenlänge 3

                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Or b >= a Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf c = 0 Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf a >= (b + c) Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf c >= a Then
                        varError = 3
                        GoTo label_ERROR
                    End If

                    d = (a + b + c) / 2

                    f = 4 * (((Math.Sqrt(d * (d - a) * (d - b) * (d - c))) / c))

                    m = c / Length_Unit
                    n = f / Length_Unit

                    dAreaCalc_A_m2 = (m * n) / 2

                    l = b
                    m = a
                    ' e completes a right triangle with hypotenuse a and half of f, so it is the
                    ' part of c from the end at side a to the foot of the height. Example a=6,
                    ' b=5, c=4: triangle ≈ 9.922, f ≈ 9.922, e ≈ 3.375.
                    e = Math.Sqrt((a ^ 2) - ((f / 2) ^ 2))
                    r = Math.Acos(((2 * a ^ 2) - f ^ 2) / 2 / a ^ 2) * 180 / Math.PI
                    q = Math.Acos(((a ^ 2) + (b ^ 2) - (c ^ 2)) / 2 / a / b) * 180 / Math.PI
                    ' Here w is taken as 360 minus the angle between the two sides b.
                    w = 360 - (Math.Acos(((2 * b ^ 2) - f ^ 2) / 2 / b ^ 2) * 180 / Math.PI)
                    af = q
                    dAreaCalc_A = (c * f) / 2

                    at = (2 * a) + (2 * b)
                    k = (2 * dAreaCalc_A) / at
                    t = 2 * k

                    dAreaCalc_Results(1, 0) = 97 : dAreaCalc_Results(1, 1) = l
                    dAreaCalc_Results(2, 0) = 98 : dAreaCalc_Results(2, 1) = m
                    dAreaCalc_Results(3, 0) = 101 : dAreaCalc_Results(3, 1) = f
                    dAreaCalc_Results(4, 0) = 108 : dAreaCalc_Results(4, 1) = e

                    dAreaCalc_Results(5, 0) = 102 : dAreaCalc_Results(5, 1) = r
                    dAreaCalc_Results(6, 0) = 103 : dAreaCalc_Results(6, 1) = q
                    dAreaCalc_Results(7, 0) = 104 : dAreaCalc_Results(7, 1) = w
                    dAreaCalc_Results(8, 0) = 105 : dAreaCalc_Results(8, 1) = af

                    dAreaCalc_Results(9, 0) = 113 : dAreaCalc_Results(9, 1) = at
                    dAreaCalc_Results(10, 0) = 111 : dAreaCalc_Results(10, 1) = k
                    dAreaCalc_Results(11, 0) = 120 : dAreaCalc_Results(11, 1) = t

                    iAreaCalc_ResultsCount = 11

                ' Area only: iAreaCalc_ResultsCount is set to 0 and no row of dAreaCalc_Results is
                ' written for this shape.
                Case 13 'rechtwinkligces Dreieck

                    'Bekannt sind zwei Seiten

                    c = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Kathete 1
                    d = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Kathete 2

                    If c = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf d = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    n = c / Length_Unit
                    o = d / Length_Unit

                    dAreaCalc_A_m2 = (n * o) / 2

                    iAreaCalc_ResultsCount = 0 'indikator für messlatte


                Case 14 'Sehne

                    m = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Bogenhöhe
                    ' m is the length of the two equal sides and p the base of an isosceles
                    ' triangle; d below is the height onto p.
                    p = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Sehnenhöhe

                    If m = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf p = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    q = (4 * m ^ 2 - p ^ 2)

                    ' q = 4m² − p² must be positive, which means p < 2m. Otherwise the square root
                    ' has no real value, and ad would divide by zero.
                    If q <= 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    ' Example m=5, p=6: q=64, d=4, area 12.
                    d = 0.5 * (Math.Sqrt(q))

                    o = d / Length_Unit
                    n = p / Length_Unit

                    dAreaCalc_A_m2 = (n * o) / 2

                    ' l = c is the height onto one equal side (twice the area over m), r = s are
                    ' the base angles and t is the apex angle. Example: l=4.8, r = s ≈ 53.13, t ≈
                    ' 73.74.
                    l = p / 2 / m * (Math.Sqrt(q))
                    c = l

                    r = Math.Asin(d / m) * 180 / Math.PI
                    s = r
                    t = 180 - r - s


                    'Zusätzliche Ergänzung nur für die Anzeige
                    f = p / 2
                    ' k and y split the height at the centroid, one third above the base. v is the
                    ' perimeter, w = area / half-perimeter the inscribed radius and ad = m²/(2d)
                    ' the radius of the circle through the three corners; ae and af double them.
                    ' Example: k ≈ 1.333, y ≈ 2.667, v=16, w=1.5, ad=3.125.
                    k = d / 3
                    y = d - k
                    v = 2 * m + p
                    w = (p * d) / (2 * m + p)
                    ad = (m ^ 2) / (Math.Sqrt(q))
                    ae = 2 * w
                    af = 2 * ad

                    dAreaCalc_Results(1, 0) = 122 : dAreaCalc_Results(1, 1) = l
                    dAreaCalc_Results(2, 0) = 123 : dAreaCalc_Results(2, 1) = c
                    dAreaCalc_Results(3, 0) = 124 : dAreaCalc_Results(3, 1) = d

                    dAreaCalc_Results(4, 0) = 102 : dAreaCalc_Results(4, 1) = r
                    dAreaCalc_Results(5, 0) = 103 : dAreaCalc_Results(5, 1) = s
                    dAreaCalc_Results(6, 0) = 104 : dAreaCalc_Results(6, 1) = t

                    dAreaCalc_Results(7, 0) = 30 : dAreaCalc_Results(7, 1) = f
                    dAreaCalc_Results(8, 0) = 54 : dAreaCalc_Results(8, 1) = k
                    dAreaCalc_Results(9, 0) = 55 : dAreaCalc_Results(9, 1) = y
                    dAreaCalc_Results(10, 0) = 113 : dAreaCalc_Results(10, 1) = v
                    dAreaCalc_Results(11, 0) = 111 : dAreaCalc_Results(11, 1) = w
                    dAreaCalc_Results(12, 0) = 112 : dAreaCalc_Results(12, 1) = ad
                    dAreaCalc_Results(13, 0) = 120 : dAreaCalc_Results(13, 1) = ae
                    dAreaCalc_Results(14, 0) = 121 : dAreaCalc_Results(14, 1) = af

                    iAreaCalc_ResultsCount = 14

                Case 15 'gleichseitiges Dreieck

                    f = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Seite

                    If f = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    End If

                    ' m first carries the converted side for the area and is then reused as half
                    ' the side.
                    m = f / Length_Unit
                    n = ((m ^ 2) / 4) * (Math.Sqrt(3))

                    dAreaCalc_A_m2 = n

                    ' k is the height, j = k/3 the inscribed radius and centroid height, and l =
                    ' 2k/3 the circumscribed radius; v and w are their diameters. Example f=6: k ≈
                    ' 5.196, j ≈ 1.732, l ≈ 3.464, t=18, area ≈ 15.588.
                    k = ((f / 2) * (Math.Sqrt(3)))
                    m = f / 2
                    j = ((f / 6) * (Math.Sqrt(3)))

                    l = k - j

                    t = 3 * f

                    c = j
                    d = l

                    v = 2 * c
                    w = 2 * d

                    dAreaCalc_Results(1, 0) = 4 : dAreaCalc_Results(1, 1) = k
                    ' 60 is written as a fixed value and is not derived from f.
                    dAreaCalc_Results(2, 0) = 102 : dAreaCalc_Results(2, 1) = New Decimal(60)
                    dAreaCalc_Results(3, 0) = 30 : dAreaCalc_Results(3, 1) = m
                    dAreaCalc_Results(4, 0) = 54 : dAreaCalc_Results(4, 1) = j
                    dAreaCalc_Results(5, 0) = 55 : dAreaCalc_Results(5, 1) = l
                    dAreaCalc_Results(6, 0) = 113 : dAreaCalc_Results(6, 1) = t
                    dAreaCalc_Results(7, 0) = 111 : dAreaCalc_Results(7, 1) = c
                    dAreaCalc_Results(8, 0) = 112 : dAreaCalc_Results(8, 1) = d
                    dAreaCalc_Results(9, 0) = 120 : dAreaCalc_Results(9, 1) = v
                    dAreaCalc_Results(10, 0) = 121 : dAreaCalc_Results(10, 1) = w

                    iAreaCalc_ResultsCount = 10

                Case 16 'rechtwinkliges Dreieck

                    f = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Seite

                    If f = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    End If

                    ' Right triangle with two equal legs f. g = f√2 is the hypotenuse, q the
                    ' height onto g, and m is reused as g/2 after the area.
                    m = f / Length_Unit
                    n = ((m ^ 2)) / 2

                    dAreaCalc_A_m2 = n

                    ' Example f=4: area 8, g ≈ 5.657, q ≈ 2.828, m ≈ 2.828, l ≈ 0.943, p ≈ 1.886,
                    ' perimeter t ≈ 13.657.
                    g = Math.Sqrt(2 * f ^ 2)
                    q = Math.Sqrt(f ^ 2 - (g / 2) ^ 2)
                    m = g / 2
                    l = q / 3
                    p = q - l
                    t = 2 * f + g

                    ' x16_2 equals 2f², so x = f²/(f√2) = g/2, the radius through all three
                    ' corners. w = g·q/(2f + g) is the area over half the perimeter, the inscribed
                    ' radius (≈ 1.172 for f=4). v and z are the diameters.
                    Dim x16_2 As Decimal = 4 * f ^ 2 - g ^ 2

                    w = (g * q) / (2 * f + g)
                    x = (f ^ 2) / (Math.Sqrt(x16_2))

                    v = 2 * w
                    z = 2 * x

                    dAreaCalc_Results(1, 0) = 97 : dAreaCalc_Results(1, 1) = g
                    dAreaCalc_Results(2, 0) = 124 : dAreaCalc_Results(2, 1) = q
                    dAreaCalc_Results(3, 0) = 102 : dAreaCalc_Results(3, 1) = New Decimal(45)
                    dAreaCalc_Results(4, 0) = 30 : dAreaCalc_Results(4, 1) = m
                    dAreaCalc_Results(5, 0) = 54 : dAreaCalc_Results(5, 1) = l
                    dAreaCalc_Results(6, 0) = 55 : dAreaCalc_Results(6, 1) = p
                    dAreaCalc_Results(7, 0) = 113 : dAreaCalc_Results(7, 1) = t
                    dAreaCalc_Results(8, 0) = 111 : dAreaCalc_Results(8, 1) = w
                    dAreaCalc_Results(9, 0) = 112 : dAreaCalc_Results(9, 1) = x
                    dAreaCalc_Results(10, 0) = 120 : dAreaCalc_Results(10, 1) = v
                    dAreaCalc_Results(11, 0) = 121 : dAreaCalc_Results(11, 1) = z

                    iAreaCalc_ResultsCount = 11


                ' Circle from diameter e. Example e=10: area ≈ 78.540, radius m=5, circumference q
                ' ≈ 31.416.
                Case 17 'Kreis

                    e = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Durchmesser

                    If e = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    End If

                    n = e / Length_Unit

                    dAreaCalc_A_m2 = (0.7853981633974483 * (n ^ 2))

                    m = e / 2
                    q = e * Math.PI

                    dAreaCalc_Results(1, 0) = 7 : dAreaCalc_Results(1, 1) = m
                    dAreaCalc_Results(2, 0) = 113 : dAreaCalc_Results(2, 1) = q

                    iAreaCalc_ResultsCount = 2

                ' Ring from outer diameter k and wall f. The inner diameter d = k − 2f must stay
                ' positive, so k must exceed 2f.
                Case 18 'Kreisring

                    k = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Aussendurchmesser
                    f = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Wanddicke
                    If k = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf f = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf k <= 2 * f Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    d = k - f - f

                    x = k / Length_Unit
                    y = d / Length_Unit

                    ' Example k=10, f=2: d=6, area ≈ 78.540 − 28.274 = 50.265, radii 5 and 3,
                    ' circumferences ≈ 31.416 and 18.850.
                    dAreaCalc_A_m2 = 0.7853981633974483 * x ^ 2 - 0.7853981633974483 * y ^ 2
                    w = k / 2
                    z = d / 2
                    at = Math.PI * k
                    au = Math.PI * d

                    dAreaCalc_Results(1, 0) = 10 : dAreaCalc_Results(1, 1) = d
                    dAreaCalc_Results(2, 0) = 58 : dAreaCalc_Results(2, 1) = w
                    dAreaCalc_Results(3, 0) = 59 : dAreaCalc_Results(3, 1) = z

                    dAreaCalc_Results(4, 0) = 47 : dAreaCalc_Results(4, 1) = at
                    dAreaCalc_Results(5, 0) = 48 : dAreaCalc_Results(5, 1) = au

                    iAreaCalc_ResultsCount = 5

                ' Ring with a gap of r degrees removed. Only the remaining 360 − r degrees count,
                ' so r must lie strictly between 0 and 360.
                Case 19 'Kreisring ausgesendet

                    k = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Aussendurchmesser
                    f = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Wanddicke
                    r = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)  'ausgesparter Winkel

                    If k = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf f = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf r = 0 Then
                        varError = 3
                        GoTo label_ERROR
                    ElseIf k <= (2 * f) Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf r >= 360 Then
                        varError = 3
                        GoTo label_ERROR
                    End If

                    d = (k - f - f)

                    x = (k / Length_Unit)
                    y = (d / Length_Unit)

                    ' Example k=10, f=2, r=90: 50.265 × 0.75 ≈ 37.699.
                    dAreaCalc_A_m2 = ((0.7853981633974483 * x ^ 2) - (0.7853981633974483 * y ^ 2)) * ((360 - r) / 360)
                    w = k / 2
                    z = d / 2

                    ' Both arcs are scaled to the remaining angle, and the two cut faces of length
                    ' f are added. Example: (31.416 + 18.850) × 0.75 + 4 ≈ 41.699.
                    at = ((((Math.PI * k) + (Math.PI * d)) * ((360 - r) / 360)) + f + f)

                    dAreaCalc_Results(1, 0) = 10 : dAreaCalc_Results(1, 1) = d
                    dAreaCalc_Results(2, 0) = 58 : dAreaCalc_Results(2, 1) = w
                    dAreaCalc_Results(3, 0) = 59 : dAreaCalc_Results(3, 1) = z

                    dAreaCalc_Results(4, 0) = 113 : dAreaCalc_Results(4, 1) = at

                    iAreaCalc_ResultsCount = 4

                Case 20 'Halbkreisring

                    m = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Kreisdurchmesser

                    If m = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    End If

                    ' Half circle from diameter m; a and r both hold the radius.
                    b = m / Length_Unit

                    dAreaCalc_A_m2 = (0.7853981633974483 * b ^ 2) / 2

                    a = m / 2
                    r = a
                    v = (Math.PI * m) / 2
                    ai = a
                    ' am = 4a/(3π) is the centroid distance from the straight edge and an the
                    ' remainder to the arc; at is the arc v plus the diameter. Example m=10: area
                    ' ≈ 39.270, v ≈ 15.708, am ≈ 2.122, an ≈ 2.878, at ≈ 25.708.
                    am = (4 * a / 3) / Math.PI
                    an = r - am
                    at = ((Math.PI * m) / 2) + m

                    dAreaCalc_Results(1, 0) = 7 : dAreaCalc_Results(1, 1) = a
                    dAreaCalc_Results(2, 0) = 78 : dAreaCalc_Results(2, 1) = v
                    dAreaCalc_Results(3, 0) = 4 : dAreaCalc_Results(3, 1) = r

                    dAreaCalc_Results(4, 0) = 30 : dAreaCalc_Results(4, 1) = ai
                    dAreaCalc_Results(5, 0) = 54 : dAreaCalc_Results(5, 1) = am
                    dAreaCalc_Results(6, 0) = 55 : dAreaCalc_Results(6, 1) = an

                    dAreaCalc_Results(7, 0) = 113 : dAreaCalc_Results(7, 1) = at

                    iAreaCalc_ResultsCount = 7

                Case 21 'Kreisabschnitt

                    k = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Sehnenlänge
                    f = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Bogenhöhe

                    If k = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf f = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    ' Requiring 2f < k keeps the segment smaller than a half circle, so the
                    ' central angle stays below 180.
                    If 2 * f >= k Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    ' Radius from chord and height: a = f/2 + k²/(8f). r is the central angle in
                    ' degrees and v the arc length. Example k=8, f=2: a=5, d=10, r ≈ 106.26, v ≈
                    ' 9.273.
                    a = (f / 2) + (((k * k) / 8) / f)
                    d = 2 * a
                    r = 2 * (Math.Acos((a - f) / a) * 180 / Math.PI)
                    v = Math.PI * d * r / 360
                    m = k / Length_Unit
                    n = f / Length_Unit
                    w = v / Length_Unit
                    x = a / Length_Unit
                    ' Sector area v·a/2 minus the triangle between chord and centre, k·(a − f)/2,
                    ' in converted units. Example: 0.5 × (46.365 − 24) ≈ 11.18.
                    dAreaCalc_A_m2 = 0.5 * ((w * x) - (m * (x - n)))
                    y = r * Math.PI / 180
                    ' 1.3333333333333333 equals 4/3, and z is the centroid distance from the
                    ' circle's centre, using y, the angle in radians. Example: 4/3 × 5 × 0.8³ /
                    ' (1.8546 − 0.96) ≈ 3.816, so am ≈ 1.184 below the top of the arc and an ≈
                    ' 0.816 above the chord; at = k + v ≈ 17.273.
                    z = 1.3333333333333333 * ((a * (Math.Sin(y / 2)) ^ 3)) / (y - Math.Sin(y))

                    ai = k / 2
                    am = a - z

                    an = f - am

                    at = k + v

                    dAreaCalc_Results(1, 0) = 8 : dAreaCalc_Results(1, 1) = d
                    dAreaCalc_Results(2, 0) = 7 : dAreaCalc_Results(2, 1) = a
                    dAreaCalc_Results(3, 0) = 78 : dAreaCalc_Results(3, 1) = v
                    dAreaCalc_Results(4, 0) = 79 : dAreaCalc_Results(4, 1) = r

                    dAreaCalc_Results(5, 0) = 30 : dAreaCalc_Results(5, 1) = ai
                    dAreaCalc_Results(6, 0) = 31 : dAreaCalc_Results(6, 1) = z
                    dAreaCalc_Results(7, 0) = 54 : dAreaCalc_Results(7, 1) = am
                    dAreaCalc_Results(8, 0) = 55 : dAreaCalc_Results(8, 1) = an

                    dAreaCalc_Results(9, 0) = 113 : dAreaCalc_Results(9, 1) = at

                    iAreaCalc_ResultsCount = 9

                Case 22 'Kreissektor

                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Radius
                    r = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Winkel

                    ' Sector from radius a and an angle r in degrees, which must be above 0 and
                    ' below 180.
                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf r = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf r >= 180 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    d = a * 2
                    n = d / Length_Unit

                    ' Example a=5, r=90: d=10, area ≈ 19.635, arc v ≈ 7.854.
                    dAreaCalc_A_m2 = (0.7853981633974483 * n ^ 2 * r) / 360
                    v = Math.PI * d * r / 360
                    qq = (r * Math.PI) / 180
                    ' f is the chord. After the area, n is reused as 90 − r/2 degrees, so s =
                    ' a·cos(r/2) is the distance from the centre to the chord and t the height of
                    ' the arc above it. Example: f ≈ 7.071, n=45, s ≈ 3.536, t ≈ 1.464.
                    f = 2 * a * Math.Sin(qq / 2)
                    n = 90 - (r / 2)
                    qq = n * Math.PI / 180
                    s = a * Math.Sin(qq)
                    t = a - s

                    ai = f / 2
                    ' am = 2·a·f/(3·v) is the centroid distance from the centre and an the rest to
                    ' the arc. Example: am ≈ 3.001, an ≈ 1.999, perimeter at ≈ 17.854.
                    am = 2 * a * f / 3 / v
                    an = a - am

                    at = (2 * a) + v

                    dAreaCalc_Results(1, 0) = 8 : dAreaCalc_Results(1, 1) = d
                    dAreaCalc_Results(2, 0) = 3 : dAreaCalc_Results(2, 1) = f
                    dAreaCalc_Results(3, 0) = 78 : dAreaCalc_Results(3, 1) = v
                    dAreaCalc_Results(4, 0) = 114 : dAreaCalc_Results(4, 1) = s
                    dAreaCalc_Results(5, 0) = 115 : dAreaCalc_Results(5, 1) = t

                    dAreaCalc_Results(6, 0) = 117 : dAreaCalc_Results(6, 1) = n

                    dAreaCalc_Results(7, 0) = 30 : dAreaCalc_Results(7, 1) = ai
                    dAreaCalc_Results(8, 0) = 54 : dAreaCalc_Results(8, 1) = am
                    dAreaCalc_Results(9, 0) = 55 : dAreaCalc_Results(9, 1) = an

                    dAreaCalc_Results(10, 0) = 113 : dAreaCalc_Results(10, 1) = at

                    iAreaCalc_ResultsCount = 10

                Case 23 'Ellipse

                    'Bekannt sind zwei durchmesser: 
                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Durchmesser1
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Durchmesser2

                    ' Ellipse from its two full axes a and b; c and d are the half axes.
                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    e = a / Length_Unit
                    f = b / Length_Unit

                    dAreaCalc_A_m2 = (0.7853981633974483 * e * f)

                    c = a / 2
                    d = b / 2

                    ' 2.356194490192345 and 1.5707963267948966 equal 3π/4 and π/2. This makes p =
                    ' π·(1.5·(c + d) − √(c·d)) written with full axes, a closed-form estimate of
                    ' the perimeter; with a = b = 10 it gives 10π ≈ 31.416.
                    p = 2.356194490192345 * (a + b) - (1.5707963267948966 * Math.Sqrt(a * b))

                    dAreaCalc_Results(1, 0) = 30 : dAreaCalc_Results(1, 1) = c
                    dAreaCalc_Results(2, 0) = 31 : dAreaCalc_Results(2, 1) = d
                    dAreaCalc_Results(3, 0) = 113 : dAreaCalc_Results(3, 1) = p

                    iAreaCalc_ResultsCount = 3

                Case 24 'Parabelsegment

                    'Bekannt sind eine Seite: 
                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Sehne

                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    End If

                    ' n = 2m, so (n² − π/4·n²)/4 reduces to m²(1 − π/4): a square of side a less a
                    ' quarter circle of radius a, in converted units.
                    m = a / Length_Unit
                    n = 2 * m

                    dAreaCalc_A_m2 = ((n ^ 2) - 0.7853981633974483 * (n ^ 2)) / 4

                    c = 2 * a
                    d = a
                    e = 0.223367938945752D * a

                    ' p is two straight edges of length a plus a quarter arc of radius a, π·2a/4.
                    ' Example a=4: area ≈ 3.434, p ≈ 14.283.
                    p = (2 * a) + (((Math.PI * c) / 4))

                    dAreaCalc_Results(1, 0) = 7 : dAreaCalc_Results(1, 1) = d
                    dAreaCalc_Results(2, 0) = 29 : dAreaCalc_Results(2, 1) = e
                    dAreaCalc_Results(3, 0) = 113 : dAreaCalc_Results(3, 1) = p

                    iAreaCalc_ResultsCount = 3

                Case 25 'Pentagon

                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Kantenlänge

                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    End If

                    ' Regular pentagon from its edge a.
                    m = a / Length_Unit
                    n = ((m ^ 2) / 4) * (Math.Sqrt(25 + (10 * (Math.Sqrt(5)))))

                    dAreaCalc_A_m2 = n

                    ' h = a/(2·tan 36°) is the inscribed radius and r = a/(2·sin 36°) the
                    ' circumscribed one. g is the diagonal, and e = h + r the height from a corner
                    ' to the opposite edge. Example a=2: h ≈ 1.376, r ≈ 1.701, g ≈ 3.236, e ≈
                    ' 3.078, area ≈ 6.882, perimeter 10.
                    h = 0.5 * a * 1 / (Math.Tan(36 * Math.PI / 180))
                    c = 2 * h
                    r = (a / 2) / (Math.Sin(36 * Math.PI / 180))
                    d = 2 * r

                    g = 0.5 * a * (1 + Math.Sqrt(5))

                    e = h + r

                    t = 5 * a

                    dAreaCalc_Results(1, 0) = 113 : dAreaCalc_Results(1, 1) = t
                    dAreaCalc_Results(2, 0) = 111 : dAreaCalc_Results(2, 1) = h
                    dAreaCalc_Results(3, 0) = 112 : dAreaCalc_Results(3, 1) = r
                    dAreaCalc_Results(4, 0) = 120 : dAreaCalc_Results(4, 1) = c
                    dAreaCalc_Results(5, 0) = 121 : dAreaCalc_Results(5, 1) = d
                    dAreaCalc_Results(6, 0) = 6 : dAreaCalc_Results(6, 1) = g
                    dAreaCalc_Results(7, 0) = 4 : dAreaCalc_Results(7, 1) = e
                    ' 108 and 72 are fixed values; they are what (n − 2)/n × 180 and 360/n give
                    ' for n = 5 in the polygon cases.
                    dAreaCalc_Results(8, 0) = 102 : dAreaCalc_Results(8, 1) = New Decimal(108)
                    dAreaCalc_Results(9, 0) = 128 : dAreaCalc_Results(9, 1) = New Decimal(72)

                    iAreaCalc_ResultsCount = 9

                Case 26 'Pentagon ausgespart

                    a = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Kantenlänge
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'ausparunglänge

                    If a = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    h = 0.5 * a * 1 / (Math.Tan(36 * Math.PI / 180))

                    ' The wall b is measured along the inscribed radius h, so it must stay below h
                    ' to leave an opening of positive size.
                    If b >= h Then
                        varError = 2 'höhe darf nicht ganz abgeschnitten werden.
                        GoTo label_ERROR
                    End If

                    k = h - b

                    ' k is the opening's inscribed radius and f its edge. √(1 + 2/√5) equals 1/tan
                    ' 36°, so f = 2k·tan 36°, the inverse of the formula for h. Example a=2,
                    ' b=0.376: k ≈ 1.0, f ≈ 1.453.
                    f = (2 * k) / (Math.Sqrt(1 + (2 / Math.Sqrt(5))))
                    m = a / Length_Unit
                    n = f / Length_Unit

                    ' Outer pentagon area minus the opening, both by the same formula; au and av
                    ' below are the outer and inner perimeters.
                    dAreaCalc_A_m2 = (((m ^ 2) / 4) * (Math.Sqrt(25 + (10 * (Math.Sqrt(5)))))) - (((n ^ 2) / 4) * (Math.Sqrt(25 + (10 * (Math.Sqrt(5))))))

                    r = (a / 2) / (Math.Sin(36 * Math.PI / 180))
                    d = 2 * r
                    g = 0.5 * a * (1 + Math.Sqrt(5))
                    e = h + r

                    au = 5 * a
                    av = 5 * f

                    dAreaCalc_Results(1, 0) = 96 : dAreaCalc_Results(1, 1) = f
                    dAreaCalc_Results(2, 0) = 47 : dAreaCalc_Results(2, 1) = au
                    dAreaCalc_Results(3, 0) = 48 : dAreaCalc_Results(3, 1) = av

                    dAreaCalc_Results(4, 0) = 112 : dAreaCalc_Results(4, 1) = r
                    dAreaCalc_Results(5, 0) = 121 : dAreaCalc_Results(5, 1) = d
                    dAreaCalc_Results(6, 0) = 6 : dAreaCalc_Results(6, 1) = g
                    dAreaCalc_Results(7, 0) = 4 : dAreaCalc_Results(7, 1) = e
                    dAreaCalc_Results(8, 0) = 102 : dAreaCalc_Results(8, 1) = New Decimal(108)
                    dAreaCalc_Results(9, 0) = 128 : dAreaCalc_Results(9, 1) = New Decimal(72)

                    iAreaCalc_ResultsCount = 9


                Case 27 'Sechseck

                    v = dAreaCalc_Inp(iAreaCalc_Auswahl, 1)  'Umkreis

                    If v = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    End If

                    ' v is handled as the distance across flats. f = v/cos 30° is the distance
                    ' across corners and e = f/2 the edge. Example v=10: f ≈ 11.547, e ≈ 5.774,
                    ' area ≈ 86.603, perimeter d ≈ 34.641.
                    f = v / (Math.Cos(30 * Math.PI / 180))
                    e = f * (Math.Sin(30 * Math.PI / 180))

                    n = e / Length_Unit

                    dAreaCalc_A_m2 = ((3 * (Math.Sqrt(3))) / 2) * (n ^ 2)

                    ' a is the inscribed radius and c the circumscribed radius.
                    a = v / 2
                    c = f / 2
                    d = 6 * e

                    dAreaCalc_Results(1, 0) = 6 : dAreaCalc_Results(1, 1) = f
                    dAreaCalc_Results(2, 0) = 65 : dAreaCalc_Results(2, 1) = e
                    dAreaCalc_Results(3, 0) = 30 : dAreaCalc_Results(3, 1) = a
                    dAreaCalc_Results(4, 0) = 31 : dAreaCalc_Results(4, 1) = c
                    dAreaCalc_Results(5, 0) = 113 : dAreaCalc_Results(5, 1) = d

                    ' 120 and 60 are fixed values and match (n − 2)/n × 180 and 360/n for n = 6.
                    dAreaCalc_Results(6, 0) = 102 : dAreaCalc_Results(6, 1) = New Decimal(120)
                    dAreaCalc_Results(7, 0) = 128 : dAreaCalc_Results(7, 1) = New Decimal(60)

                    iAreaCalc_ResultsCount = 7


                Case 28 'Sechseck ausgespart

                    v = dAreaCalc_Inp(iAreaCalc_Auswahl, 1) 'Umkreis
                    b = dAreaCalc_Inp(iAreaCalc_Auswahl, 2) 'Aussparung

                    If v = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf b = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    ' The opening's across-flats width is a = v − 2b, so b must stay below v/2.
                    If b >= v / 2 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    f = v / (Math.Cos(30 * Math.PI / 180))
                    e = f * (Math.Sin(30 * Math.PI / 180))

                    a = v - b - b
                    ' f2 and e2 are the opening's corner-to-corner width and edge, derived like f
                    ' and e. Example v=10, b=1: a=8, f2 ≈ 9.238, e2 ≈ 4.619, area ≈ 86.603 −
                    ' 55.426 ≈ 31.177.
                    f2 = a / (Math.Cos(30 * Math.PI / 180))
                    e2 = f2 * (Math.Sin(30 * Math.PI / 180))

                    m = e / Length_Unit
                    n = e2 / Length_Unit

                    dAreaCalc_A_m2 = ((3 * (Math.Sqrt(3))) / 2) * (m ^ 2) - ((3 * (Math.Sqrt(3))) / 2) * (n ^ 2)

                    c = v / 2
                    d = f / 2
                    au = 6 * e
                    av = 6 * e2

                    dAreaCalc_Results(1, 0) = 6 : dAreaCalc_Results(1, 1) = f
                    dAreaCalc_Results(2, 0) = 65 : dAreaCalc_Results(2, 1) = e
                    dAreaCalc_Results(3, 0) = 130 : dAreaCalc_Results(3, 1) = a
                    dAreaCalc_Results(4, 0) = 101 : dAreaCalc_Results(4, 1) = f2
                    dAreaCalc_Results(5, 0) = 96 : dAreaCalc_Results(5, 1) = e2
                    dAreaCalc_Results(6, 0) = 30 : dAreaCalc_Results(6, 1) = c
                    dAreaCalc_Results(7, 0) = 31 : dAreaCalc_Results(7, 1) = d
                    dAreaCalc_Results(8, 0) = 47 : dAreaCalc_Results(8, 1) = au
                    dAreaCalc_Results(9, 0) = 48 : dAreaCalc_Results(9, 1) = av

                    dAreaCalc_Results(10, 0) = 102 : dAreaCalc_Results(10, 1) = New Decimal(120)
                    dAreaCalc_Results(11, 0) = 128 : dAreaCalc_Results(11, 1) = New Decimal(60)

                    iAreaCalc_ResultsCount = 11

                Case 29 'Polygon

                    n9 = dAreaCalc_Inp(iAreaCalc_Auswahl, 1) 'Anzahl Ecken
                    D9 = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Diagonale 1

                    ' n9 is the corner count and D9 the corner-to-corner diameter. n9 is a Decimal
                    ' that must be at least 3 but is not forced to a whole number.
                    If n9 < 3 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf D9 = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    End If

                    ' 180·π/180/n9 is π/n9 in radians. s9 is the edge, a9 the circumscribed
                    ' radius, D9_90 the across-flats width and r9 the inscribed radius. The area
                    ' is n9 triangles of base s9 and height r9. Example n9=6, D9=10: s9=5, D9_90 ≈
                    ' 8.660, r9 ≈ 4.330, area ≈ 64.952, U9=30.
                    s9 = D9 * (Math.Sin(180 * Math.PI / 180 / n9))
                    a9 = D9 / 2
                    D9_90 = 2 * a9 * (Math.Cos(180 * Math.PI / 180 / n9))
                    r9 = D9_90 / 2
                    p9 = s9 / Length_Unit
                    q9 = r9 / Length_Unit
                    dAreaCalc_A_m2 = (n9 * p9 * q9) / 2
                    U9 = n9 * s9
                    ' i9 is the interior angle and k9 the central angle per edge, 120 and 60 for
                    ' n9=6.
                    i9 = (n9 - 2) / n9 * 180
                    k9 = 1 / n9 * 360


                    dAreaCalc_Results(1, 0) = 65 : dAreaCalc_Results(1, 1) = s9
                    dAreaCalc_Results(2, 0) = 112 : dAreaCalc_Results(2, 1) = a9
                    dAreaCalc_Results(3, 0) = 120 : dAreaCalc_Results(3, 1) = D9_90
                    dAreaCalc_Results(4, 0) = 111 : dAreaCalc_Results(4, 1) = r9
                    dAreaCalc_Results(5, 0) = 113 : dAreaCalc_Results(5, 1) = U9

                    dAreaCalc_Results(6, 0) = 102 : dAreaCalc_Results(6, 1) = i9
                    dAreaCalc_Results(7, 0) = 128 : dAreaCalc_Results(7, 1) = k9

                    iAreaCalc_ResultsCount = 7

                Case 30 'Polygon ausgespart

                    n9 = dAreaCalc_Inp(iAreaCalc_Auswahl, 1) 'Anzahl Ecken
                    D9 = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Diagonale 1
                    W9 = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)  'Aussparungsbreite

                    If n9 < 3 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf D9 = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf W9 = 0 Then
                        varError = 3
                        GoTo label_ERROR
                    End If

                    s9 = D9 * (Math.Sin(180 * Math.PI / 180 / n9))
                    a9 = D9 / 2
                    D9_90 = 2 * a9 * (Math.Cos(180 * Math.PI / 180 / n9))
                    r9 = D9_90 / 2

                    ' W9 is a wall width measured along the inscribed radius, so it must stay
                    ' below r9. r9 only exists after the geometry above, hence this second check.
                    If W9 >= r9 Then
                        varError = 3
                        GoTo label_ERROR
                    End If

                    ' wdh9 is the opening's inscribed radius and es9 = 2·wdh9·tan(π/n9) its edge.
                    ' Example n9=6, D9=10, W9=1.33: wdh9 ≈ 3.0, es9 ≈ 3.464, opening ≈ 31.177,
                    ' area ≈ 33.775, Us9 ≈ 20.785.
                    wdh9 = r9 - W9
                    es9 = 2 * wdh9 * (Math.Tan(180 * Math.PI / 180 / n9))
                    p9 = s9 / Length_Unit
                    q9 = r9 / Length_Unit
                    e9 = es9 / Length_Unit
                    f9 = wdh9 / Length_Unit
                    dAreaCalc_A_m2 = ((n9 * p9 * q9) / 2) - ((n9 * e9 * f9) / 2)

                    U9 = n9 * s9
                    Us9 = n9 * es9

                    i9 = (n9 - 2) / n9 * 180
                    k9 = 1 / n9 * 360


                    dAreaCalc_Results(1, 0) = 65 : dAreaCalc_Results(1, 1) = s9
                    dAreaCalc_Results(2, 0) = 96 : dAreaCalc_Results(2, 1) = es9
                    dAreaCalc_Results(3, 0) = 112 : dAreaCalc_Results(3, 1) = a9
                    dAreaCalc_Results(4, 0) = 120 : dAreaCalc_Results(4, 1) = D9_90
                    dAreaCalc_Results(5, 0) = 111 : dAreaCalc_Results(5, 1) = r9

                    dAreaCalc_Results(6, 0) = 47 : dAreaCalc_Results(6, 1) = U9
                    dAreaCalc_Results(7, 0) = 48 : dAreaCalc_Results(7, 1) = Us9

                    dAreaCalc_Results(8, 0) = 102 : dAreaCalc_Results(8, 1) = i9
                    dAreaCalc_Results(9, 0) = 128 : dAreaCalc_Results(9, 1) = k9

                    iAreaCalc_ResultsCount = 9

                Case 31 'Kreisabschnitt ausgetragen

                    Dia10 = dAreaCalc_Inp(iAreaCalc_Auswahl, 1) 'Kreisring Wanddicke
                    d10 = dAreaCalc_Inp(iAreaCalc_Auswahl, 2)  'Kreisring Durchmesser
                    Winkel10 = dAreaCalc_Inp(iAreaCalc_Auswahl, 3)  'Winkel

                    ' Curved slot: a band Dia10 wide, centred on an arc of radius d10 over
                    ' Winkel10 degrees, and closed by half circles of diameter Dia10. d10 must
                    ' exceed Dia10/2 so the inner radius stays positive.
                    If Dia10 = 0 Then
                        varError = 1
                        GoTo label_ERROR
                    ElseIf d10 = 0 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf d10 <= Dia10 / 2 Then
                        varError = 2
                        GoTo label_ERROR
                    ElseIf Winkel10 = 0 Or Winkel10 >= 360 Then
                        varError = 3
                        GoTo label_ERROR
                    End If

                    ' U10 is the centre-line arc plus the two end caps of radius Dia10/2 laid
                    ' along it. Winkel10_360 turns that length back into an angle at radius d10,
                    ' and 360 or more means the rounded ends would meet. Example Dia10=2, d10=10,
                    ' Winkel10=90: U10 ≈ 17.708, Winkel10_360 ≈ 101.46.
                    U10 = ((2 * Math.PI * d10 * Winkel10) / 360) + Dia10
                    Winkel10_360 = 360 * U10 / Math.PI / 2 / d10
                    If (Winkel10_360 >= 360) Then
                        varError = 3
                        GoTo label_ERROR
                    End If

                    ai10 = d10 - Dia10 / 2
                    ar10 = d10 + Dia10 / 2
                    m10 = ai10 / Length_Unit
                    n10 = ar10 / Length_Unit
                    o10 = Dia10 / Length_Unit
                    ' Annular sector between ai10 and ar10, plus a full circle of diameter Dia10
                    ' for the two end halves. Example: ai10=9, ar10=11, area ≈ 31.416 + 3.142 =
                    ' 34.558, arcs v10 ≈ 14.137 and w10 ≈ 17.279, outline x10 ≈ 37.699, rad10=1.
                    dAreaCalc_A_m2 = ((Math.PI * n10 ^ 2 - Math.PI * m10 ^ 2) * Winkel10) / 360 + (0.7853981633974483 * o10 ^ 2)
                    rad10 = Dia10 / 2
                    v10 = ((2 * Math.PI * ai10 * Winkel10) / 360)
                    w10 = ((2 * Math.PI * ar10 * Winkel10) / 360)
                    x10 = v10 + w10 + (Math.PI * Dia10)

                    dAreaCalc_Results(1, 0) = 59 : dAreaCalc_Results(1, 1) = ai10
                    dAreaCalc_Results(2, 0) = 58 : dAreaCalc_Results(2, 1) = ar10
                    dAreaCalc_Results(3, 0) = 90 : dAreaCalc_Results(3, 1) = rad10

                    dAreaCalc_Results(4, 0) = 131 : dAreaCalc_Results(4, 1) = v10
                    dAreaCalc_Results(5, 0) = 132 : dAreaCalc_Results(5, 1) = w10
                    dAreaCalc_Results(6, 0) = 113 : dAreaCalc_Results(6, 1) = x10

                    iAreaCalc_ResultsCount = 6

            End Select

            ' The total is the single area times the piece count, still unscaled. The two display
            ' values are then scaled separately by column 2 of their own rows of sUnit_Area, so
            ' single and total can use different area units. Example: 12 per piece × 3 pieces =
            ' 36.
            dAreaCalc_Ages_m2 = dAreaCalc_A_m2 * dAreaCalc_A_Anz
            dAreaCalc_A = dAreaCalc_A_m2 * Val(Replace(sUnit_Area(iAreaCalc_Unit_A_Pointer, 2), ",", "."))
            dAreaCalc_Ages = dAreaCalc_Ages_m2 * Val(Replace(sUnit_Area(iAreaCalc_Unit_Ages_Pointer, 2), ",", "."))

            ' Math.Round on a Decimal rounds halves to even by default, so 2.345 with
            ' iAreaCalc_Dec = 2 shows 2.34. The invariant "G" format writes a point and no
            ' grouping, and the point is then swapped for a comma: 12.5 is shown as 12,5.
            Label_A.Text = Replace(Math.Round(dAreaCalc_A, iAreaCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ",")
            Label_Ages.Text = Replace(Math.Round(dAreaCalc_Ages, iAreaCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ",")

            ' Reached only after a case has set iAreaCalc_ResultsCount and its result rows.
            Call Fill_DGV_Results()

            ' Copy and print become available only on this path; the error path skips both lines.
            Button_Copy.Enabled = True
            Button_Print.Enabled = True

            ' Keeps the normal path from running on into the error handling below.
            Exit Sub

' Reached only by GoTo from a failed check. dAreaCalc_Inp already holds the new inputs, but the
' labels, grid and buttons keep their earlier state.
label_ERROR:
            ' varError picks the matching input box. A message box then follows in every case,
            ' built from row 51 of sLX_MSG, with columns 2 and 3 as the text and column 1 as the
            ' title.
            Select Case varError
                Case 1
                    ' Focus plus SelectAll puts the cursor in the offending box with its text
                    ' marked, so typing replaces the bad value.
                    TextBox_Inp1.Focus()
                    TextBox_Inp1.SelectAll()
                Case 2
                    TextBox_Inp2.Focus()
                    TextBox_Inp2.SelectAll()
                Case 3
                    TextBox_Inp3.Focus()
                    TextBox_Inp3.SelectAll()
                Case 4
                    TextBox_Inp4.Focus()
                    TextBox_Inp4.SelectAll()
            End Select
            'Error Message
            MsgBox(sLX_MSG(51, 2) & vbNewLine & sLX_MSG(51, 3), MsgBoxStyle.Information, sLX_MSG(51, 1))
        End If

    End Sub

#End Region 'Methoden

End Class
