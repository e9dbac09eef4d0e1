' Turns the cut-list rows for the currently selected stock bar into a to-scale picture of that
' bar. It also produces text and label figures for end add, clamp add, offcut and efficiency.
' Create_Bar_GFX first walks the form-level cut list once, appending an alpha loss, a piece length
' and a beta loss per matching row to running integer sums; the drawing pass reads positions only
' from those sums. It then paints the same layout into three bitmaps sized from PictureBox_Bar,
' PictureBox_Bar_H and PictureBox_Bar_Q, each with its own scale, either from the right edge
' leftwards or from the left edge rightwards as bBar_GFX_RL selects. A clamp add marker is laid
' after the last piece; when it would leave the bar it is pulled back over that piece and flagged
' with triangles, the warning picture and a longer tooltip. The method reads
' iCutListBar_HZ_Pointer, iCutListBar_Bar_Pointer, iCutList_Count and the cut-list arrays as they
' stand, so these must describe the bar to show before it is called.
Partial Public Class frm_sysalio_main
  Inherits Form

  ''' <summary>
  ''' Runs in a fixed order: sums and texts first, then a background, then the end add, then each
  ''' row's three segments, then the clamp marker. The cursor variables (leftside for right-to-left,
  ''' rightside for left-to-right) carry from the end-add step into the row loop and from there into
  ''' the clamp step, and iEndPoint carries the last piece's edge into the clamp fallback.
  ''' Reordering these steps would place segments at wrong columns. Every call rebuilds all three
  ''' bitmaps from scratch.
  ''' </summary>
  Public Sub Create_Bar_GFX()
    ' Set only by the main bar's clamp fit test. It then decides the triangles on all three
    ' bitmaps, the warning picture's visibility and which tooltip text is used.
    Dim clampx As Boolean

    Dim sLenHA As String

    ' Receives column 5 of each matching row in turn, so after the loop it holds the last matching
    ' row's value. That single value picks the block gradient and text colour for every row of the
    ' bar and appears in the summary text.
    Dim iHALengthValue As Integer

    ' Entry index into the three parallel arrays below: 1 is the end add, and each matching row
    ' then advances it by three.
    Dim iHALineNum As Integer

    ' X position where a row's text is drawn: one column inside the left edge of that row's piece,
    ' in either drawing direction.
    Dim iBlockEndPoint As Integer
    Dim iBlockEndPoint_H As Integer
    Dim iBlockEndPoint_Q As Integer

    ' Edge of the most recently drawn piece: its left edge in right-to-left mode, its right edge
    ' in left-to-right mode. It stays 0 when no row matches and is the clamp marker's fallback
    ' position.
    Dim iEndPoint As Integer
    Dim iEndPoint_H As Integer
    Dim iEndPoint_Q As Integer

    ' Starts at the delivered length and loses every entry, so it ends as the remaining length.
    ' dOffcut_Percent is the used share in percent, despite its name.
    Dim dOffcut As Decimal
    Dim dOffcut_Percent As Decimal

    ' Index 0 of these arrays is never written, so dCuttingLoss(0) stays 0. Writes reach 3 × rows
    ' + 1, so the bound of 9999 allows 3332 matching rows; a 3333rd would write index 10000 and
    ' throw IndexOutOfRangeException. sHALineText is filled only at each row's beta index.
    Dim sHALineText(9999) As String
    Dim dCuttingLoss(9999) As Decimal
    ' Running total of the truncated entries in the bar's length unit. Entry k is where the k-th
    ' segment ends, measured from the bar start, and every pixel position below is a scale times
    ' one of these sums.
    Dim iCuttingLoss_Sum(9999) As Integer

    ' -------------------- Main -----------------------

    PictureBox_Warning_Clamping.Visible = False

    ' Sized from the form's width before the main bitmap is created, so the main bar follows the
    ' form. The _H and _Q bars keep whatever width their own boxes have.
    PictureBox_Bar.Width = Width - 18

    ' Starts with dCL_EndAdd's text whether or not bUse_EndAdd is on. Per-row groups and a summary
    ' are appended later, and the whole string ends up hidden in Label_CutListGFX.
    sLenHA = dCL_EndAdd(iCutListBar_HZ_Pointer).ToString

    iHALengthValue = 0

    iBlockEndPoint = 0
    iBlockEndPoint_H = 0
    iBlockEndPoint_Q = 0

    ' -------------------- Cutting Loss -----------------------

    dOffcut = dCL_Lieferlaenge(iCutListBar_HZ_Pointer)
    dOffcut_Percent = 0

    ' With bUse_EndAdd off the end add counts as 0 everywhere below: in the offcut, in the running
    ' sums and in the red end segment, which is then not drawn.
    If bUse_EndAdd = True Then
      dCuttingLoss(1) = dCL_EndAdd(iCutListBar_HZ_Pointer)
    Else
      dCuttingLoss(1) = 0
    End If

    ' Example: a delivered length of 6000 with end add 10 leaves dOffcut at 5990 before any row is
    ' processed.
    dOffcut = dOffcut - dCuttingLoss(1)

    iHALineNum = 1

    ' Int rounds toward negative infinity, so an end add of 10.7 contributes 10 to the running sum
    ' while dOffcut still loses the full 10.7. The picture and the offcut figure can therefore
    ' drift apart by fractions per entry.
    iCuttingLoss_Sum(1) = Int(dCuttingLoss(1))

    ' -----------------------------------------------------

    iCutListBar_Count = 0

    ' Scans cut-list rows 1 to iCutList_Count and keeps those whose column 1 equals the selected
    ' bar's entry in sSYSALIO_CutListBars. Kept rows keep their list order, which becomes their
    ' order along the bar; with iCutList_Count 0 or no match, only the end add and the background
    ' are drawn.
    For i = 1 To iCutList_Count

      ' -------------------------------------------------------------------------------------
      ' ----- HA -----
      ' -------------------------------------------------------------------------------------

      If sSYSALIO_CutListBars(iCutListBar_Bar_Pointer) = sSYSALIO_CutList(i, 1) Then

        ' iCutListBar_Count is form-level state; it was reset before the loop, so it ends as the
        ' number of matching rows.
        iCutListBar_Count = iCutListBar_Count + 1

        ' Detecting, if there is an HA for this stock ---------

        iHALengthValue = sSYSALIO_CutList(i, 5)

        ' -----------------------------------------------------

        iHALineNum = iHALineNum + 1

        ' Alpha and beta losses come from per-row arrays filled elsewhere. They are indexed by the
        ' cut-list row i, not by the entry number.
        dCuttingLoss(iHALineNum) = dSYSALIO_CutList_CuttingLoss_Alpha(i)

        ' Example with end add 10: alpha 3 gives sum 13, piece 1500.5 gives 13 + Int(1500.5) =
        ' 1513, and beta 3 gives 1516.
        iCuttingLoss_Sum(iHALineNum) = iCuttingLoss_Sum(iHALineNum - 1) + Int(dCuttingLoss(iHALineNum))

        iHALineNum = iHALineNum + 1

        ' Val reads only '.' as a decimal separator whatever the culture, and it stops at the
        ' first character it cannot parse, so commas are swapped first: '1500,5' becomes 1500.5
        ' instead of 1500. Columns 11 and 12 are added into one piece length, and an empty or
        ' non-numeric column adds 0.
        dCuttingLoss(iHALineNum) = Val(Replace(sSYSALIO_CutList(i, 11), ",", ".")) + Val(Replace(sSYSALIO_CutList(i, 12), ",", "."))

        iCuttingLoss_Sum(iHALineNum) = iCuttingLoss_Sum(iHALineNum - 1) + Int(dCuttingLoss(iHALineNum))

        iHALineNum = iHALineNum + 1

        dCuttingLoss(iHALineNum) = dSYSALIO_CutList_CuttingLoss_Beta(i)

        iCuttingLoss_Sum(iHALineNum) = iCuttingLoss_Sum(iHALineNum - 1) + Int(dCuttingLoss(iHALineNum))

        ' Removes the three entries just appended, so after the loop dOffcut = delivered length −
        ' end add − every alpha, piece and beta of the bar. Example: 6000 − 10 − 3 − 1500.5 − 3 =
        ' 4483.5. A result below zero is kept as it is.
        dOffcut = (dOffcut - dCuttingLoss(iHALineNum - 2) - dCuttingLoss(iHALineNum - 1)) - dCuttingLoss(iHALineNum)

        ' -----------------------------------------------------

        sHALineText(iHALineNum) = sSYSALIO_CutList(i, 11)

        ' One text group per row: alpha and beta with three decimals in the current culture,
        ' column 11 as raw text, and column 12 after Val.
        sLenHA = sLenHA & " | " & dSYSALIO_CutList_CuttingLoss_Alpha(i).ToString("f3") & " | " & sSYSALIO_CutList(i, 11) & " +" & Val(sSYSALIO_CutList(i, 12)) & " | " & dSYSALIO_CutList_CuttingLoss_Beta(i).ToString("f3")

      End If

    Next

    ' ------------- Offcut/Rest -------------------------

    iHALineNum = iHALineNum + 1

    ' Used share of the delivered length in percent: (length − offcut) / length × 100. Example:
    ' (6000 − 4483.5) / 6000 × 100 = 25.275, which shows as 25.28 with f2 in the current culture.
    ' A dCL_Lieferlaenge of 0 makes this Decimal division throw DivideByZeroException, so a zero
    ' length never reaches the drawing code.
    dOffcut_Percent = ((dCL_Lieferlaenge(iCutListBar_HZ_Pointer) - dOffcut) / dCL_Lieferlaenge(iCutListBar_HZ_Pointer)) * 100

    ' iHALineNum was just advanced once more, so the count shown is 3 × rows + 2, for example 5
    ' for one row. The HA figure is the last matching row's column 5.
    sLenHA = sLenHA & "   Rest: " & dOffcut.ToString("f3") & "    Rechtecke: " & iHALineNum.ToString & "    HA: " & iHALengthValue & "    Eff: " & dOffcut_Percent.ToString("f2")

    Label_CutListGFX.Text = sLenHA

    ' -------------------------------------------------------------------------------------
    ' ----------------------- Label Updates ---------------------------------------------
    ' -------------------------------------------------------------------------------------

    Label_CutListGFX.Visible = False

    ' Shows dCuttingLoss(1), so this label reads 0 when bUse_EndAdd is off, while sLenHA always
    ' begins with dCL_EndAdd.
    Label_EndAdd_Text.Text = dCuttingLoss(1).ToString
    ' Shown even when bUse_ClampAdd is off; only the drawing step further down checks that option.
    Label_ClampAdd_Text.Text = dCL_ClampAdd(iCutListBar_HZ_Pointer).ToString
    ' Two decimals here, whereas sLenHA shows the offcut with three.
    Label_Offcut_Text.Text = dOffcut.ToString("f2")
    Label_Efficiency_Text.Text = dOffcut_Percent.ToString("f2")

    ' -------------------------------------------------------------------------------------
    ' ----------------------- Graphics --------------------------------------------------
    ' -------------------------------------------------------------------------------------

    Dim theBitmap As New Bitmap(PictureBox_Bar.Width, PictureBox_Bar.Height, Imaging.PixelFormat.Format32bppArgb)
    ' A fresh 32-bit ARGB bitmap per picture box at its current size. All geometry below is
    ' computed three times, once per bitmap, with the plain, _H and _Q variables kept apart.
    Dim theBitmap_H As New Bitmap(PictureBox_Bar_H.Width, PictureBox_Bar_H.Height, Imaging.PixelFormat.Format32bppArgb)
    Dim theBitmap_Q As New Bitmap(PictureBox_Bar_Q.Width, PictureBox_Bar_Q.Height, Imaging.PixelFormat.Format32bppArgb)

    ' Each Graphics draws only into its own bitmap and is disposed near the end, before the
    ' bitmaps are handed to the boxes.
    Dim g As Drawing.Graphics = Drawing.Graphics.FromImage(theBitmap)
    Dim g_H As Drawing.Graphics = Drawing.Graphics.FromImage(theBitmap_H)
    Dim g_Q As Drawing.Graphics = Drawing.Graphics.FromImage(theBitmap_Q)

    ' -------------------------------------------------------------------------------------

    Dim scale As Decimal = (PictureBox_Bar.Width - 2) / dCL_Lieferlaenge(iCutListBar_HZ_Pointer)
    ' Pixels per length unit for each bitmap, with two columns left out of the drawable span.
    ' Example: a 1202-pixel box and a length of 6000 give (1202 − 2) / 6000 = 0.2, so a sum equal
    ' to the full length lands exactly on column 1200.
    Dim scale_H As Decimal = (PictureBox_Bar_H.Width - 2) / dCL_Lieferlaenge(iCutListBar_HZ_Pointer)
    Dim scale_Q As Decimal = (PictureBox_Bar_Q.Width - 2) / dCL_Lieferlaenge(iCutListBar_HZ_Pointer)

    ' Every full-height rectangle starts at y = −1 with height Height + 1, so it covers every
    ' visible row and its vertical gradient begins one row above the bitmap. The clamp step also
    ' uses these two values as y coordinates: rectBorderErrorX + 1 is row 0 and rectBorderErrorY −
    ' 10 is Height − 9.
    Dim rectBorderErrorX As Integer = -1
    Dim rectBorderErrorX_H As Integer = -1
    Dim rectBorderErrorX_Q As Integer = -1

    Dim rectBorderErrorY As Integer = PictureBox_Bar.Height + 1
    Dim rectBorderErrorY_H As Integer = PictureBox_Bar_H.Height + 1
    Dim rectBorderErrorY_Q As Integer = PictureBox_Bar_Q.Height + 1

    ' Left edge of the rectangle being built; each step recomputes it.
    Dim pX As Integer = 0
    Dim pX_H As Integer = 0
    Dim pX_Q As Integer = 0

    ' Left-to-right cursor: the last column already painted, so the next segment starts one column
    ' to its right. The starting value 1 is replaced in both left-to-right branches before it is
    ' read.
    Dim rightside As Integer = 1
    Dim rightside_H As Integer = 1
    Dim rightside_Q As Integer = 1

    ' Right-to-left cursor: the rightmost column still free, so the next segment ends there. The
    ' starting value 0 is replaced in both right-to-left branches before it is read.
    Dim leftside As Integer = 0
    Dim leftside_H As Integer = 0
    Dim leftside_Q As Integer = 0

    Dim rectBorderWidth As Integer = 0
    Dim rectBorderWidth_H As Integer = 0
    Dim rectBorderWidth_Q As Integer = 0

    Dim rectBarWidth As Integer
    Dim rectBarWidth_H As Integer
    Dim rectBarWidth_Q As Integer

    ' -------------------------------------------------------------------------------------

    g.Clear(Color.FromArgb(254, 249, 241))
    g_H.Clear(Color.FromArgb(254, 249, 241))
    g_Q.Clear(Color.FromArgb(254, 249, 241))

    ' Drawable span, which equals the width the scale maps the full length onto.
    rectBarWidth = PictureBox_Bar.Width - 2
    rectBarWidth_H = PictureBox_Bar_H.Width - 2
    rectBarWidth_Q = PictureBox_Bar_Q.Width - 2

    ' The background gradient spans columns 0 to rectBarWidth − 1 and stays visible wherever no
    ' segment is painted over it, which is the offcut area. The two rightmost columns keep the
    ' Clear colour.
    Dim rectBorder As New Rectangle(pX, rectBorderErrorX, rectBarWidth, rectBorderErrorY)

    Using linearBrush As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder, Color.LightGoldenrodYellow, Color.Green, Drawing2D.LinearGradientMode.Vertical)
      g.FillRectangle(linearBrush, rectBorder)
    End Using

    Dim rectBorder_H As New Rectangle(pX_H, rectBorderErrorX_H, rectBarWidth_H, rectBorderErrorY_H)

    Using linearBrush_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_H, Color.LightGoldenrodYellow, Color.Green, Drawing2D.LinearGradientMode.Vertical)
      g_H.FillRectangle(linearBrush_H, rectBorder_H)
    End Using

    Dim rectBorder_Q As New Rectangle(pX_Q, rectBorderErrorX_Q, rectBarWidth_Q, rectBorderErrorY_Q)

    Using linearBrush_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Q, Color.LightGoldenrodYellow, Color.Green, Drawing2D.LinearGradientMode.Vertical)
      g_Q.FillRectangle(linearBrush_Q, rectBorder_Q)
    End Using

    ' The end-add step draws the red end segment and also seeds the cursor the row loop continues
    ' from, so it must run before that loop.
    Select Case bBar_GFX_RL
      Case True
        If bUse_EndAdd = True Then

          ' End add at the right end: width = Int(sum × scale) + 1, so at least one column. With
          ' end add 10 and scale 0.2 that is Int(2) + 1 = 3, so pX = 1200 − 3 = 1197 and columns
          ' 1197 to 1199 turn red.
          rectBorderWidth = Int(iCuttingLoss_Sum(1) * scale) + 1

          pX = rectBarWidth - rectBorderWidth

          Dim rectBorder_Right As New Rectangle(pX, rectBorderErrorX, rectBorderWidth, rectBorderErrorY)

          Using linearBrush_Right As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Right, Color.LightGoldenrodYellow, Color.Red, Drawing2D.LinearGradientMode.Vertical)
            g.FillRectangle(linearBrush_Right, rectBorder_Right)
          End Using

          '---

          rectBorderWidth_H = Int(iCuttingLoss_Sum(1) * scale_H) + 1

          pX_H = rectBarWidth_H - rectBorderWidth_H

          Dim rectBorder_Right_H As New Rectangle(pX_H, rectBorderErrorX, rectBorderWidth_H, rectBorderErrorY_H)

          Using linearBrush_Right_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Right_H, Color.LightGoldenrodYellow, Color.Red, Drawing2D.LinearGradientMode.Vertical)
            g_H.FillRectangle(linearBrush_Right_H, rectBorder_Right_H)
          End Using

          '---

          rectBorderWidth_Q = Int(iCuttingLoss_Sum(1) * scale_Q) + 1

          pX_Q = rectBarWidth_Q - rectBorderWidth_Q

          Dim rectBorder_Right_Q As New Rectangle(pX_Q, rectBorderErrorX, rectBorderWidth_Q, rectBorderErrorY_Q)

          Using linearBrush_Right_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Right_Q, Color.LightGoldenrodYellow, Color.Red, Drawing2D.LinearGradientMode.Vertical)
            g_Q.FillRectangle(linearBrush_Right_Q, rectBorder_Right_Q)
          End Using

          '---

          leftside = pX - 1
          ' Each bar's cursor is set one column left of its end segment (1196 in the example), so
          ' the first alpha ends right next to the red part.
          leftside_H = pX_H - 1
          leftside_Q = pX_Q - 1

        Else

          ' Without end add nothing red is drawn, and the cursor starts at rectBarWidth itself.
          leftside = rectBarWidth
          leftside_H = rectBarWidth_H
          leftside_Q = rectBarWidth_Q

        End If

      Case Else

        If bUse_EndAdd = True Then

          pX = 0

          ' Left end add covers columns 0 to Int(sum × scale): with 10 × 0.2 that is 0 to 2, width
          ' 3.
          rightside = Int(iCuttingLoss_Sum(1) * scale)
          ' A result of 0 is raised to 1, so even a tiny end add gets columns 0 and 1 and the
          ' first row starts at column 2.
          If rightside = 0 Then rightside = 1

          rectBorderWidth = (rightside - pX) + 1

          Dim rectBorder_Left As New Rectangle(pX, rectBorderErrorX, rectBorderWidth, rectBorderErrorY)

          Using linearBrush_Left As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Left, Color.LightGoldenrodYellow, Color.Red, Drawing2D.LinearGradientMode.Vertical)
            g.FillRectangle(linearBrush_Left, rectBorder_Left)
          End Using

          pX_H = 0

          rightside_H = Int(iCuttingLoss_Sum(1) * scale_H)
          If rightside_H = 0 Then rightside_H = 1

          rectBorderWidth_H = (rightside_H - pX_H) + 1

          Dim rectBorder_Left_H As New Rectangle(pX_H, rectBorderErrorX, rectBorderWidth_H, rectBorderErrorY_H)

          Using linearBrush_Left_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Left_H, Color.LightGoldenrodYellow, Color.Red, Drawing2D.LinearGradientMode.Vertical)
            g_H.FillRectangle(linearBrush_Left_H, rectBorder_Left_H)
          End Using

          pX_Q = 0

          rightside_Q = Int(iCuttingLoss_Sum(1) * scale_Q)
          If rightside_Q = 0 Then rightside_Q = 1

          rectBorderWidth_Q = (rightside_Q - pX_Q) + 1

          Dim rectBorder_Left_Q As New Rectangle(pX_Q, rectBorderErrorX, rectBorderWidth_Q, rectBorderErrorY_Q)

          Using linearBrush_Left_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Left_Q, Color.LightGoldenrodYellow, Color.Red, Drawing2D.LinearGradientMode.Vertical)
            g_Q.FillRectangle(linearBrush_Left_Q, rectBorder_Left_Q)
          End Using

        Else

          ' −1 makes the first segment start at pX = rightside + 1 = 0.
          rightside = -1
          rightside_H = -1
          rightside_Q = -1

        End If

    End Select

    ' Reset so that, with no matching rows, the clamp fallback uses column 0.
    iEndPoint = 0
    iEndPoint_H = 0
    iEndPoint_Q = 0

    ' -------------------------------------------------------------------------------------
    ' ----------------- Blocks/Lines --------------------------------------------------
    ' -------------------------------------------------------------------------------------

    Dim labelFont As New System.Drawing.Font("Arial", 7)

    ' After the final increment iHALineNum is 3 × rows + 2, so i takes 2, 5, 8 … 3 × rows − 1. i
    ' is a row's alpha entry, i + 1 its piece and i + 2 its beta. With no matching rows the loop
    ' runs zero times.
    For i = 2 To iHALineNum - 1 Step 3

      If bBar_GFX_RL = True Then
        ' The segment's left edge is rectBarWidth − Round(sum(i) × scale), its cumulative end
        ' mirrored from the right. The width reaches from that edge to the cursor; pX becomes the
        ' edge and the cursor moves one column left of it. Example: 13 × 0.2 = 2.6 rounds to 3,
        ' giving edge 1197, and with cursor 1196 the width comes out 0. Math.Round on Decimal
        ' rounds exact halves to the even neighbour.
        rectBorderWidth = leftside - (rectBarWidth - Math.Round(iCuttingLoss_Sum(i) * scale)) + 1

        ' A loss that moves the cumulative position by less than a pixel still gets one column, so
        ' every loss stays visible. Each such extra column pushes later segments one column
        ' further left than their true place; in the example pX = 1196 and the cursor becomes
        ' 1195.
        If rectBorderWidth < 1 Then rectBorderWidth = 1

        pX = leftside - rectBorderWidth + 1
        leftside = pX - 1

        Dim rectBorder_STD As New Rectangle(pX, rectBorderErrorX, rectBorderWidth, rectBorderErrorY)

        Using linearBrush_STD As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_STD, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g.FillRectangle(linearBrush_STD, rectBorder_STD)
        End Using

        '---

        rectBorderWidth_H = leftside_H - (rectBarWidth_H - Math.Round(iCuttingLoss_Sum(i) * scale_H)) + 1

        If rectBorderWidth_H < 1 Then rectBorderWidth_H = 1

        pX_H = leftside_H - rectBorderWidth_H + 1
        leftside_H = pX_H - 1

        Dim rectBorder_STD_H As New Rectangle(pX_H, rectBorderErrorX_H, rectBorderWidth_H, rectBorderErrorY_H)

        Using linearBrush_STD_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_STD_H, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g_H.FillRectangle(linearBrush_STD_H, rectBorder_STD_H)
        End Using

        '---

        rectBorderWidth_Q = leftside_Q - (rectBarWidth_Q - Math.Round(iCuttingLoss_Sum(i) * scale_Q)) + 1

        If rectBorderWidth_Q < 1 Then rectBorderWidth_Q = 1

        pX_Q = leftside_Q - rectBorderWidth_Q + 1
        leftside_Q = pX_Q - 1

        Dim rectBorder_STD_Q As New Rectangle(pX_Q, rectBorderErrorX_Q, rectBorderWidth_Q, rectBorderErrorY_Q)

        Using linearBrush_STD_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_STD_Q, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g_Q.FillRectangle(linearBrush_STD_Q, rectBorder_STD_Q)
        End Using

        '--------------------------------------------------------------------------------------------
        rectBorderWidth = leftside - (rectBarWidth - Int(iCuttingLoss_Sum(i + 1) * scale)) + 1

        ' The piece uses Int where the losses use Round. Example: 1513 × 0.2 = 302.6 gives edge
        ' 898, width 1195 − 898 + 1 = 298, pX 898 and cursor 897.
        If rectBorderWidth < 1 Then rectBorderWidth = 1

        pX = leftside - rectBorderWidth + 1
        leftside = pX - 1

        ' The row's text starts one column inside the piece's left edge, at 899 in the example.
        iBlockEndPoint = pX + 1

        Dim rectBorder_Outer As New Rectangle(pX, rectBorderErrorX, rectBorderWidth, rectBorderErrorY)
        ' After the loop this holds the left edge of the last, leftmost piece, which is where the
        ' clamp marker is moved when it does not fit.
        iEndPoint = pX

        '---

        rectBorderWidth_H = leftside_H - (rectBarWidth_H - Int(iCuttingLoss_Sum(i + 1) * scale_H)) + 1

        If rectBorderWidth_H < 1 Then rectBorderWidth_H = 1

        pX_H = leftside_H - rectBorderWidth_H + 1
        leftside_H = pX_H - 1

        iBlockEndPoint_H = pX_H + 1

        Dim rectBorder_Outer_H As New Rectangle(pX_H, rectBorderErrorX_H, rectBorderWidth_H, rectBorderErrorY_H)
        iEndPoint_H = pX_H

        '---

        rectBorderWidth_Q = leftside_Q - (rectBarWidth_Q - Int(iCuttingLoss_Sum(i + 1) * scale_Q)) + 1

        If rectBorderWidth_Q < 1 Then rectBorderWidth_Q = 1

        pX_Q = leftside_Q - rectBorderWidth_Q + 1
        leftside_Q = pX_Q - 1

        iBlockEndPoint_Q = pX_Q + 1

        Dim rectBorder_Outer_Q As New Rectangle(pX_Q, rectBorderErrorX_Q, rectBorderWidth_Q, rectBorderErrorY_Q)
        iEndPoint_Q = pX_Q

        '--------------------------------------------------------------------------------------------
        ' Gradients:
        ' Material 500: https://coolors.co/gradients
        '--------------------------------------------------------------------------------------------
        Select Case iHALengthValue
          ' Piece colour depends on iHALengthValue, which is the same for every row of the call,
          ' so all pieces share one gradient. The three bitmaps always get the same pair, and
          ' values other than 2, 4, 7, 8 and 9 fall to Case Else. A new value needs matching cases
          ' in the left-to-right branch and in the text-colour selection.
          Case 2
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(166, 174, 181), Color.FromArgb(66, 73, 82), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(166, 174, 181), Color.FromArgb(66, 73, 82), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(166, 174, 181), Color.FromArgb(66, 73, 82), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case 4
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(234, 238, 247), Color.FromArgb(86, 104, 129), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(234, 238, 247), Color.FromArgb(86, 104, 129), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(234, 238, 247), Color.FromArgb(86, 104, 129), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case 7
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(211, 213, 218), Color.FromArgb(141, 144, 160), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(211, 213, 218), Color.FromArgb(141, 144, 160), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(211, 213, 218), Color.FromArgb(141, 144, 160), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case 8
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(253, 253, 253), Color.FromArgb(193, 193, 193), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(253, 253, 253), Color.FromArgb(193, 193, 193), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(253, 253, 253), Color.FromArgb(193, 193, 193), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case 9
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(252, 246, 196), Color.FromArgb(131, 83, 35), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(252, 246, 196), Color.FromArgb(131, 83, 35), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(252, 246, 196), Color.FromArgb(131, 83, 35), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case Else
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(171, 185, 241), Color.FromArgb(76, 86, 181), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(171, 185, 241), Color.FromArgb(76, 86, 181), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(171, 185, 241), Color.FromArgb(76, 86, 181), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

        End Select

        '--------------------------------------------------------------------------------------------
        rectBorderWidth = leftside - (rectBarWidth - Math.Round(iCuttingLoss_Sum(i + 2) * scale)) + 1

        ' Beta example: 1516 × 0.2 = 303.2 rounds to 303, edge 897, width 897 − 897 + 1 = 1. The
        ' cursor ends at 896 for the next row or the clamp marker.
        If rectBorderWidth < 1 Then rectBorderWidth = 1

        pX = leftside - rectBorderWidth + 1
        leftside = pX - 1

        Dim rectBorder_Other As New Rectangle(pX, rectBorderErrorX, rectBorderWidth, rectBorderErrorY)

        Using linearBrush_Other As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Other, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g.FillRectangle(linearBrush_Other, rectBorder_Other)
        End Using

        '---

        rectBorderWidth_H = leftside_H - (rectBarWidth_H - Math.Round(iCuttingLoss_Sum(i + 2) * scale_H)) + 1

        If rectBorderWidth_H < 1 Then rectBorderWidth_H = 1

        pX_H = leftside_H - rectBorderWidth_H + 1
        leftside_H = pX_H - 1

        Dim rectBorder_Other_H As New Rectangle(pX_H, rectBorderErrorX_H, rectBorderWidth_H, rectBorderErrorY_H)

        Using linearBrush_Other_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Other_H, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g_H.FillRectangle(linearBrush_Other_H, rectBorder_Other_H)
        End Using

        '---

        rectBorderWidth_Q = leftside_Q - (rectBarWidth_Q - Math.Round(iCuttingLoss_Sum(i + 2) * scale_Q)) + 1

        If rectBorderWidth_Q < 1 Then rectBorderWidth_Q = 1

        pX_Q = leftside_Q - rectBorderWidth_Q + 1
        leftside_Q = pX_Q - 1

        Dim rectBorder_Other_Q As New Rectangle(pX_Q, rectBorderErrorX_Q, rectBorderWidth_Q, rectBorderErrorY_Q)

        Using linearBrush_Other_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Other_Q, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g_Q.FillRectangle(linearBrush_Other_Q, rectBorder_Other_Q)
        End Using

        '--------------------------------------------------------------------------------------------
      Else

        ' Each segment starts right after the previous one and ends at Int(sum × scale). If that
        ' end lies left of the start, the segment shrinks to the single column pX. Example with
        ' end add: rightside 2, and alpha sum 13 gives Int(2.6) = 2 < 3, so column 3 alone.
        pX = rightside + 1
        ' Unlike the right-to-left branch, every segment here uses Int, so losses and pieces are
        ' truncated the same way.
        rightside = Int(iCuttingLoss_Sum(i) * scale)

        If rightside < pX Then rightside = pX

        rectBorderWidth = rightside - pX + 1

        Dim rectBorder_STD As New Rectangle(pX, rectBorderErrorX, rectBorderWidth, rectBorderErrorY)

        Using linearBrush_STD As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_STD, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g.FillRectangle(linearBrush_STD, rectBorder_STD)
        End Using

        '---

        pX_H = rightside_H + 1
        rightside_H = Int(iCuttingLoss_Sum(i) * scale_H)

        If rightside_H < pX_H Then rightside_H = pX_H

        rectBorderWidth_H = rightside_H - pX_H + 1

        Dim rectBorder_STD_H As New Rectangle(pX_H, rectBorderErrorX_H, rectBorderWidth_H, rectBorderErrorY_H)

        Using linearBrush_STD_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_STD_H, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g_H.FillRectangle(linearBrush_STD_H, rectBorder_STD_H)
        End Using

        '---

        pX_Q = rightside_Q + 1
        rightside_Q = Int(iCuttingLoss_Sum(i) * scale_Q)

        If rightside_Q < pX_Q Then rightside_Q = pX_Q

        rectBorderWidth_Q = rightside_Q - pX_Q + 1

        Dim rectBorder_STD_Q As New Rectangle(pX_Q, rectBorderErrorX_Q, rectBorderWidth_Q, rectBorderErrorY_Q)

        Using linearBrush_STD_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_STD_Q, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g_Q.FillRectangle(linearBrush_STD_Q, rectBorder_STD_Q)
        End Using

        '--------------------------------------------------------------------------------------------
        pX = rightside + 1

        ' Piece example: pX = 4, so the text starts at 5; the end is Int(1513 × 0.2) = 302, giving
        ' width 299.
        iBlockEndPoint = pX + 1

        rightside = Int(iCuttingLoss_Sum(i + 1) * scale)

        If rightside < pX Then rightside = pX

        rectBorderWidth = rightside - pX + 1

        Dim rectBorder_Outer As New Rectangle(pX, rectBorderErrorX, rectBorderWidth, rectBorderErrorY)
        ' Here iEndPoint is the piece's right edge, so the clamp fallback lines the marker up
        ' against the last piece's right end rather than its left.
        iEndPoint = rightside

        '---

        pX_H = rightside_H + 1

        iBlockEndPoint_H = pX_H + 1

        rightside_H = Int(iCuttingLoss_Sum(i + 1) * scale_H)

        If rightside_H < pX_H Then rightside_H = pX_H

        rectBorderWidth_H = rightside_H - pX_H + 1

        Dim rectBorder_Outer_H As New Rectangle(pX_H, rectBorderErrorX_H, rectBorderWidth_H, rectBorderErrorY_H)
        iEndPoint_H = rightside_H

        '---

        pX_Q = rightside_Q + 1

        iBlockEndPoint_Q = pX_Q + 1

        rightside_Q = Int(iCuttingLoss_Sum(i + 1) * scale_Q)

        If rightside_Q < pX_Q Then rightside_Q = pX_Q

        rectBorderWidth_Q = rightside_Q - pX_Q + 1

        Dim rectBorder_Outer_Q As New Rectangle(pX_Q, rectBorderErrorX_Q, rectBorderWidth_Q, rectBorderErrorY_Q)
        iEndPoint_Q = rightside_Q

        '--------------------------------------------------------------------------------------------
        ' Gradients:
        ' Material 500: https://coolors.co/gradients
        '--------------------------------------------------------------------------------------------
        Select Case iHALengthValue
          ' Same value-to-gradient mapping as the right-to-left branch; the two must be changed
          ' together.
          Case 2
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(166, 174, 181), Color.FromArgb(66, 73, 82), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(166, 174, 181), Color.FromArgb(66, 73, 82), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(166, 174, 181), Color.FromArgb(66, 73, 82), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case 4
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(234, 238, 247), Color.FromArgb(86, 104, 129), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(234, 238, 247), Color.FromArgb(86, 104, 129), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(234, 238, 247), Color.FromArgb(86, 104, 129), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case 7
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(211, 213, 218), Color.FromArgb(141, 144, 160), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(211, 213, 218), Color.FromArgb(141, 144, 160), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(211, 213, 218), Color.FromArgb(141, 144, 160), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case 8
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(253, 253, 253), Color.FromArgb(193, 193, 193), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(253, 253, 253), Color.FromArgb(193, 193, 193), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(253, 253, 253), Color.FromArgb(193, 193, 193), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case 9
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(252, 246, 196), Color.FromArgb(131, 83, 35), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(252, 246, 196), Color.FromArgb(131, 83, 35), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(252, 246, 196), Color.FromArgb(131, 83, 35), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

          Case Else
            Using linearBrush_Inner As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer, Color.FromArgb(171, 185, 241), Color.FromArgb(76, 86, 181), Drawing2D.LinearGradientMode.Vertical)
              g.FillRectangle(linearBrush_Inner, rectBorder_Outer)
            End Using

            Using linearBrush_Inner_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_H, Color.FromArgb(171, 185, 241), Color.FromArgb(76, 86, 181), Drawing2D.LinearGradientMode.Vertical)
              g_H.FillRectangle(linearBrush_Inner_H, rectBorder_Outer_H)
            End Using

            Using linearBrush_Inner_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Outer_Q, Color.FromArgb(171, 185, 241), Color.FromArgb(76, 86, 181), Drawing2D.LinearGradientMode.Vertical)
              g_Q.FillRectangle(linearBrush_Inner_Q, rectBorder_Outer_Q)
            End Using

        End Select

        '--------------------------------------------------------------------------------------------

        pX = rightside + 1
        ' Beta example: from 303 to Int(1516 × 0.2) = 303, width 1. rightside carries on to the
        ' next row and finally to the clamp step.
        rightside = Int(iCuttingLoss_Sum(i + 2) * scale)

        If rightside < pX Then rightside = pX

        rectBorderWidth = rightside - pX + 1

        Dim rectBorder_Other As New Rectangle(pX, rectBorderErrorX, rectBorderWidth, rectBorderErrorY)

        Using linearBrush_Other As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Other, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g.FillRectangle(linearBrush_Other, rectBorder_Other)
        End Using

        '---

        pX_H = rightside_H + 1
        rightside_H = Int(iCuttingLoss_Sum(i + 2) * scale_H)

        If rightside_H < pX_H Then rightside_H = pX_H

        rectBorderWidth_H = rightside_H - pX_H + 1

        Dim rectBorder_Other_H As New Rectangle(pX_H, rectBorderErrorX_H, rectBorderWidth_H, rectBorderErrorY_H)

        Using linearBrush_Other_H As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Other_H, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g_H.FillRectangle(linearBrush_Other_H, rectBorder_Other_H)
        End Using

        '---

        pX_Q = rightside_Q + 1
        rightside_Q = Int(iCuttingLoss_Sum(i + 2) * scale_Q)

        If rightside_Q < pX_Q Then rightside_Q = pX_Q

        rectBorderWidth_Q = rightside_Q - pX_Q + 1

        Dim rectBorder_Other_Q As New Rectangle(pX_Q, rectBorderErrorX_Q, rectBorderWidth_Q, rectBorderErrorY_Q)

        Using linearBrush_Other_Q As New System.Drawing.Drawing2D.LinearGradientBrush(rectBorder_Other_Q, Color.Black, Color.DarkSlateGray, Drawing2D.LinearGradientMode.Vertical)
          g_Q.FillRectangle(linearBrush_Other_Q, rectBorder_Other_Q)
        End Using

      End If

      ' -------------------------------------------------------------------------------------
      ' ----------------- Text ----------------------------------------------------------------
      ' -------------------------------------------------------------------------------------

      Select Case iHALengthValue
        ' The row's column 11 text sits at its beta index i + 2 and is drawn at iBlockEndPoint, y
        ' 10, without clipping to the piece. In right-to-left mode any overflow lies over segments
        ' already drawn; in left-to-right mode the next row's segments paint over it.
        Case 2
          g.DrawString(sHALineText(i + 2), labelFont, Brushes.White, iBlockEndPoint, 10)
          g_H.DrawString(sHALineText(i + 2), labelFont, Brushes.White, iBlockEndPoint_H, 10)
          g_Q.DrawString(sHALineText(i + 2), labelFont, Brushes.White, iBlockEndPoint_Q, 10)
        Case 4
          g.DrawString(sHALineText(i + 2), labelFont, Brushes.White, iBlockEndPoint, 10)
          g_H.DrawString(sHALineText(i + 2), labelFont, Brushes.White, iBlockEndPoint_H, 10)
          g_Q.DrawString(sHALineText(i + 2), labelFont, Brushes.White, iBlockEndPoint_Q, 10)
        Case 7
          ' Values 7, 8 and 9 draw black text; 2, 4 and every other value draw white, paired with
          ' the gradient cases above.
          g.DrawString(sHALineText(i + 2), labelFont, Brushes.Black, iBlockEndPoint, 10)
          g_H.DrawString(sHALineText(i + 2), labelFont, Brushes.Black, iBlockEndPoint_H, 10)
          g_Q.DrawString(sHALineText(i + 2), labelFont, Brushes.Black, iBlockEndPoint_Q, 10)
        Case 8
          g.DrawString(sHALineText(i + 2), labelFont, Brushes.Black, iBlockEndPoint, 10)
          g_H.DrawString(sHALineText(i + 2), labelFont, Brushes.Black, iBlockEndPoint_H, 10)
          g_Q.DrawString(sHALineText(i + 2), labelFont, Brushes.Black, iBlockEndPoint_Q, 10)
        Case 9
          g.DrawString(sHALineText(i + 2), labelFont, Brushes.Black, iBlockEndPoint, 10)
          g_H.DrawString(sHALineText(i + 2), labelFont, Brushes.Black, iBlockEndPoint_H, 10)
          g_Q.DrawString(sHALineText(i + 2), labelFont, Brushes.Black, iBlockEndPoint_Q, 10)
        Case Else
          g.DrawString(sHALineText(i + 2), labelFont, Brushes.White, iBlockEndPoint, 10)
          g_H.DrawString(sHALineText(i + 2), labelFont, Brushes.White, iBlockEndPoint_H, 10)
          g_Q.DrawString(sHALineText(i + 2), labelFont, Brushes.White, iBlockEndPoint_Q, 10)
      End Select

    Next

    ' -------------------------------------------------------------------------------------
    ' ---------- Graphics: Clamp Add ----------------------------------------------------
    ' -------------------------------------------------------------------------------------

    If bUse_ClampAdd = True And dCL_ClampAdd(iCutListBar_HZ_Pointer) > 0 Then

      ' Runs only when the option is on and this bar's clamp add is positive. The marker is two
      ' short hatched strips at the top and near the bottom rather than a full-height block,
      ' placed just past the last segment drawn.
      Dim hatch1 As New System.Drawing.Drawing2D.HatchBrush(Drawing.Drawing2D.HatchStyle.BackwardDiagonal, Color.White, Color.MidnightBlue)
      Dim pen1 As New Drawing.Pen(Color.FromArgb(0, 162, 232), 1)

      ' Starts false for this call; only the main bar's fit test below can set it.
      clampx = False

      Dim redBrush As New Drawing.SolidBrush(Drawing.Color.Red)
      Dim fillMod As Drawing.Drawing2D.FillMode = Drawing.Drawing2D.FillMode.Winding
      Dim pen2 As New Drawing.Pen(Color.Black, 1)

      Select Case bBar_GFX_RL
        Case True
          ' Because dCL_ClampAdd is positive here, Int(clamp × scale) + 1 is always at least 1.
          ' Example: 50 × 0.2 gives width 11.
          rectBorderWidth = Int(dCL_ClampAdd(iCutListBar_HZ_Pointer) * scale) + 1

          If rectBorderWidth < 1 Then rectBorderWidth = 1

          ' The marker spans columns leftside − width to leftside − 1. With cursor 896 and width
          ' 11 that is 885 to 895.
          pX = leftside - rectBorderWidth

          ' If the marker would start left of column 0, it is moved onto the last piece's left
          ' edge, overlapping that piece, and the overflow is recorded.
          If pX < 0 Then
            pX = iEndPoint
            clampx = True
          End If

          ' Strips are 6 rows high: the top one at row 0 and the lower one at Height − 9 on the
          ' main bar, while the _H and _Q strips use Height − 7. DrawRectangle outlines a width +
          ' 1 by 7 pixel frame around each.
          Dim rem2 As New Rectangle(pX, rectBorderErrorX + 1, rectBorderWidth, 6)
          Dim rem3 As New Rectangle(pX, rectBorderErrorY - 10, rectBorderWidth, 6)

          g.FillRectangle(hatch1, rem2)
          g.FillRectangle(hatch1, rem3)
          g.DrawRectangle(pen1, rem2)
          g.DrawRectangle(pen1, rem3)

          ' Two triangles 5 to 12 columns right of the marker's right end, one at the top and one
          ' at the bottom, each pointing right.
          If clampx = True Then

            Dim greenPoint1 As Drawing.Point = New Point((pX + rectBorderWidth) + 5, rectBorderErrorX)
            Dim greenPoint2 As Drawing.Point = New Point((pX + rectBorderWidth) + 5, rectBorderErrorX + 8)
            Dim greenPoint3 As Drawing.Point = New Point((pX + rectBorderWidth) + 12, rectBorderErrorX + 4)
            Dim greenArray1() As Drawing.Point = {greenPoint1, greenPoint2, greenPoint3}

            Dim greenPoint1a As Drawing.Point = New Point((pX + rectBorderWidth) + 5, rectBorderErrorX)
            Dim greenPoint2a As Drawing.Point = New Point((pX + rectBorderWidth) + 5, rectBorderErrorX + 8)
            Dim greenPoint3a As Drawing.Point = New Point((pX + rectBorderWidth) + 12, rectBorderErrorX + 4)
            Dim greenArray1a() As Drawing.Point = {greenPoint1a, greenPoint2a, greenPoint3a}

            Dim greenPoint1b As Drawing.Point = New Point((pX + rectBorderWidth) + 5, rectBorderErrorY - 3)
            Dim greenPoint2b As Drawing.Point = New Point((pX + rectBorderWidth) + 5, rectBorderErrorY - 11)
            Dim greenPoint3b As Drawing.Point = New Point((pX + rectBorderWidth) + 12, rectBorderErrorY - 7)
            Dim greenArray1b() As Drawing.Point = {greenPoint1b, greenPoint2b, greenPoint3b}

            Dim greenPoint1c As Drawing.Point = New Point((pX + rectBorderWidth) + 5, rectBorderErrorY - 3)
            Dim greenPoint2c As Drawing.Point = New Point((pX + rectBorderWidth) + 5, rectBorderErrorY - 11)
            Dim greenPoint3c As Drawing.Point = New Point((pX + rectBorderWidth) + 12, rectBorderErrorY - 7)
            Dim greenArray1c() As Drawing.Point = {greenPoint1c, greenPoint2c, greenPoint3c}

            ' Each triangle is filled red with winding fill and then outlined in black from an
            ' identical point array.
            g.FillPolygon(redBrush, greenArray1, fillMod)
            g.DrawPolygon(pen2, greenArray1a)
            g.FillPolygon(redBrush, greenArray1b, fillMod)
            g.DrawPolygon(pen2, greenArray1c)

          End If

          '---

          rectBorderWidth_H = Int(dCL_ClampAdd(iCutListBar_HZ_Pointer) * scale_H) + 1

          If rectBorderWidth_H < 1 Then rectBorderWidth_H = 1

          ' The _H bar repeats the fit test with its own scale and cursor and moves its marker on
          ' its own result. It draws triangles only when the main bar's test set clampx.
          pX_H = leftside_H - rectBorderWidth_H

          If pX_H < 0 Then
            pX_H = iEndPoint_H
          End If

          Dim rem2_H As New Rectangle(pX_H, rectBorderErrorX_H + 1, rectBorderWidth_H, 6)
          Dim rem3_H As New Rectangle(pX_H, rectBorderErrorY_H - 8, rectBorderWidth_H, 6)

          g_H.FillRectangle(hatch1, rem2_H)
          g_H.FillRectangle(hatch1, rem3_H)
          g_H.DrawRectangle(pen1, rem2_H)
          g_H.DrawRectangle(pen1, rem3_H)

          ' Same triangle shape as on the main bar, but its top triangle sits two rows lower.
          If clampx = True Then

            Dim greenPoint1_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 5, rectBorderErrorX_H + 2)
            Dim greenPoint2_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 5, rectBorderErrorX_H + 10)
            Dim greenPoint3_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 12, rectBorderErrorX_H + 6)
            Dim greenArray1_H() As Drawing.Point = {greenPoint1_H, greenPoint2_H, greenPoint3_H}

            Dim greenPoint1a_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 5, rectBorderErrorX_H + 2)
            Dim greenPoint2a_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 5, rectBorderErrorX_H + 10)
            Dim greenPoint3a_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 12, rectBorderErrorX_H + 6)
            Dim greenArray1a_H() As Drawing.Point = {greenPoint1a_H, greenPoint2a_H, greenPoint3a_H}

            Dim greenPoint1b_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 5, rectBorderErrorY_H - 3)
            Dim greenPoint2b_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 5, rectBorderErrorY_H - 11)
            Dim greenPoint3b_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 12, rectBorderErrorY_H - 7)
            Dim greenArray1b_H() As Drawing.Point = {greenPoint1b_H, greenPoint2b_H, greenPoint3b_H}

            Dim greenPoint1c_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 5, rectBorderErrorY_H - 3)
            Dim greenPoint2c_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 5, rectBorderErrorY_H - 11)
            Dim greenPoint3c_H As Drawing.Point = New Point((pX_H + rectBorderWidth_H) + 12, rectBorderErrorY_H - 7)
            Dim greenArray1c_H() As Drawing.Point = {greenPoint1c_H, greenPoint2c_H, greenPoint3c_H}

            g_H.FillPolygon(redBrush, greenArray1_H, fillMod)
            g_H.DrawPolygon(pen2, greenArray1a_H)
            g_H.FillPolygon(redBrush, greenArray1b_H, fillMod)
            g_H.DrawPolygon(pen2, greenArray1c_H)

          End If

          '---

          rectBorderWidth_Q = Int(dCL_ClampAdd(iCutListBar_HZ_Pointer) * scale_Q) + 1

          If rectBorderWidth_Q < 1 Then rectBorderWidth_Q = 1

          ' The _Q bar follows the same rule: own fit test for placement, main bar's flag for
          ' triangles.
          pX_Q = leftside_Q - rectBorderWidth_Q

          If pX_Q < 0 Then
            pX_Q = iEndPoint_Q
          End If

          Dim rem2_Q As New Rectangle(pX_Q, rectBorderErrorX_Q + 1, rectBorderWidth_Q, 6)
          Dim rem3_Q As New Rectangle(pX_Q, rectBorderErrorY_Q - 8, rectBorderWidth_Q, 6)

          g_Q.FillRectangle(hatch1, rem2_Q)
          g_Q.FillRectangle(hatch1, rem3_Q)
          g_Q.DrawRectangle(pen1, rem2_Q)
          g_Q.DrawRectangle(pen1, rem3_Q)

          If clampx = True Then

            Dim greenPoint1_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 5, rectBorderErrorX_Q + 2)
            Dim greenPoint2_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 5, rectBorderErrorX_Q + 10)
            Dim greenPoint3_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 12, rectBorderErrorX_Q + 6)
            Dim greenArray1_Q() As Drawing.Point = {greenPoint1_Q, greenPoint2_Q, greenPoint3_Q}

            Dim greenPoint1a_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 5, rectBorderErrorX_Q + 2)
            Dim greenPoint2a_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 5, rectBorderErrorX_Q + 10)
            Dim greenPoint3a_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 12, rectBorderErrorX_Q + 6)
            Dim greenArray1a_Q() As Drawing.Point = {greenPoint1a_Q, greenPoint2a_Q, greenPoint3a_Q}

            Dim greenPoint1b_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 5, rectBorderErrorY_Q - 3)
            Dim greenPoint2b_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 5, rectBorderErrorY_Q - 11)
            Dim greenPoint3b_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 12, rectBorderErrorY_Q - 7)
            Dim greenArray1b_Q() As Drawing.Point = {greenPoint1b_Q, greenPoint2b_Q, greenPoint3b_Q}

            Dim greenPoint1c_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 5, rectBorderErrorY_Q - 3)
            Dim greenPoint2c_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 5, rectBorderErrorY_Q - 11)
            Dim greenPoint3c_Q As Drawing.Point = New Point((pX_Q + rectBorderWidth_Q) + 12, rectBorderErrorY_Q - 7)
            Dim greenArray1c_Q() As Drawing.Point = {greenPoint1c_Q, greenPoint2c_Q, greenPoint3c_Q}

            g_Q.FillPolygon(redBrush, greenArray1_Q, fillMod)
            g_Q.DrawPolygon(pen2, greenArray1a_Q)
            g_Q.FillPolygon(redBrush, greenArray1b_Q, fillMod)
            g_Q.DrawPolygon(pen2, greenArray1c_Q)

          End If

          '---

        Case Else

          ' The marker starts right after the last beta, at column rightside + 1.
          pX = rightside + 1

          rectBorderWidth = Int(dCL_ClampAdd(iCutListBar_HZ_Pointer) * scale) + 1

          ' Example: rectBarWidth 1200, rightside 1195, width 11: 1196 + 11 = 1207 > 1200, so the
          ' marker moves to start at iEndPoint − 11 and ends one column before the last piece's
          ' right edge.
          If (pX + rectBorderWidth) > rectBarWidth Then
            pX = (iEndPoint - rectBorderWidth)
            clampx = True
          End If

          Dim rem2 As New Rectangle(pX, rectBorderErrorX + 1, rectBorderWidth, 6)
          Dim rem3 As New Rectangle(pX, rectBorderErrorY - 10, rectBorderWidth, 6)

          g.FillRectangle(hatch1, rem2)
          g.FillRectangle(hatch1, rem3)
          g.DrawRectangle(pen1, rem2)
          g.DrawRectangle(pen1, rem3)

          If clampx = True Then

            ' In this direction the triangles sit 5 to 12 columns left of the moved marker and
            ' point left.
            Dim greenPoint1 As Drawing.Point = New Point(pX - 5, rectBorderErrorX)
            Dim greenPoint2 As Drawing.Point = New Point(pX - 5, rectBorderErrorX + 8)
            Dim greenPoint3 As Drawing.Point = New Point(pX - 12, rectBorderErrorX + 4)
            Dim greenArray1() As Drawing.Point = {greenPoint1, greenPoint2, greenPoint3}

            Dim greenPoint1a As Drawing.Point = New Point(pX - 5, rectBorderErrorX)
            Dim greenPoint2a As Drawing.Point = New Point(pX - 5, rectBorderErrorX + 8)
            Dim greenPoint3a As Drawing.Point = New Point(pX - 12, rectBorderErrorX + 4)
            Dim greenArray1a() As Drawing.Point = {greenPoint1a, greenPoint2a, greenPoint3a}

            Dim greenPoint1b As Drawing.Point = New Point(pX - 5, rectBorderErrorY - 3)
            Dim greenPoint2b As Drawing.Point = New Point(pX - 5, rectBorderErrorY - 11)
            Dim greenPoint3b As Drawing.Point = New Point(pX - 12, rectBorderErrorY - 7)
            Dim greenArray1b() As Drawing.Point = {greenPoint1b, greenPoint2b, greenPoint3b}

            Dim greenPoint1c As Drawing.Point = New Point(pX - 5, rectBorderErrorY - 3)
            Dim greenPoint2c As Drawing.Point = New Point(pX - 5, rectBorderErrorY - 11)
            Dim greenPoint3c As Drawing.Point = New Point(pX - 12, rectBorderErrorY - 7)
            Dim greenArray1c() As Drawing.Point = {greenPoint1c, greenPoint2c, greenPoint3c}

            g.FillPolygon(redBrush, greenArray1, fillMod)
            g.DrawPolygon(pen2, greenArray1a)
            g.FillPolygon(redBrush, greenArray1b, fillMod)
            g.DrawPolygon(pen2, greenArray1c)

          End If

          '---

          pX_H = rightside_H + 1

          rectBorderWidth_H = Int(dCL_ClampAdd(iCutListBar_HZ_Pointer) * scale_H) + 1

          ' The _H marker moves on its own test, while its triangles follow the main bar's flag.
          If (pX_H + rectBorderWidth_H) > rectBarWidth_H Then
            pX_H = (iEndPoint_H - rectBorderWidth_H)
          End If

          Dim rem2_H As New Rectangle(pX_H, rectBorderErrorX_H + 1, rectBorderWidth_H, 6)
          Dim rem3_H As New Rectangle(pX_H, rectBorderErrorY_H - 8, rectBorderWidth_H, 6)

          g_H.FillRectangle(hatch1, rem2_H)
          g_H.FillRectangle(hatch1, rem3_H)
          g_H.DrawRectangle(pen1, rem2_H)
          g_H.DrawRectangle(pen1, rem3_H)

          If clampx = True Then

            Dim greenPoint1_H As Drawing.Point = New Point(pX_H - 5, rectBorderErrorX_H + 2)
            Dim greenPoint2_H As Drawing.Point = New Point(pX_H - 5, rectBorderErrorX_H + 10)
            Dim greenPoint3_H As Drawing.Point = New Point(pX_H - 12, rectBorderErrorX_H + 6)
            Dim greenArray1_H() As Drawing.Point = {greenPoint1_H, greenPoint2_H, greenPoint3_H}

            Dim greenPoint1a_H As Drawing.Point = New Point(pX_H - 5, rectBorderErrorX_H + 2)
            Dim greenPoint2a_H As Drawing.Point = New Point(pX_H - 5, rectBorderErrorX_H + 10)
            Dim greenPoint3a_H As Drawing.Point = New Point(pX_H - 12, rectBorderErrorX_H + 6)
            Dim greenArray1a_H() As Drawing.Point = {greenPoint1a_H, greenPoint2a_H, greenPoint3a_H}

            Dim greenPoint1b_H As Drawing.Point = New Point(pX_H - 5, rectBorderErrorY_H - 3)
            Dim greenPoint2b_H As Drawing.Point = New Point(pX_H - 5, rectBorderErrorY_H - 11)
            Dim greenPoint3b_H As Drawing.Point = New Point(pX_H - 12, rectBorderErrorY_H - 7)
            Dim greenArray1b_H() As Drawing.Point = {greenPoint1b_H, greenPoint2b_H, greenPoint3b_H}

            Dim greenPoint1c_H As Drawing.Point = New Point(pX_H - 5, rectBorderErrorY_H - 3)
            Dim greenPoint2c_H As Drawing.Point = New Point(pX_H - 5, rectBorderErrorY_H - 11)
            Dim greenPoint3c_H As Drawing.Point = New Point(pX_H - 12, rectBorderErrorY_H - 7)
            Dim greenArray1c_H() As Drawing.Point = {greenPoint1c_H, greenPoint2c_H, greenPoint3c_H}

            g_H.FillPolygon(redBrush, greenArray1_H, fillMod)
            g_H.DrawPolygon(pen2, greenArray1a_H)
            g_H.FillPolygon(redBrush, greenArray1b_H, fillMod)
            g_H.DrawPolygon(pen2, greenArray1c_H)

          End If

          '---

          pX_Q = rightside_Q + 1

          rectBorderWidth_Q = Int(dCL_ClampAdd(iCutListBar_HZ_Pointer) * scale_Q) + 1

          ' The _Q marker moves on its own test as well.
          If (pX_Q + rectBorderWidth_Q) > rectBarWidth_Q Then
            pX_Q = (iEndPoint_Q - rectBorderWidth_Q)
          End If

          Dim rem2_Q As New Rectangle(pX_Q, rectBorderErrorX_Q + 1, rectBorderWidth_Q, 6)
          Dim rem3_Q As New Rectangle(pX_Q, rectBorderErrorY_Q - 8, rectBorderWidth_Q, 6)

          g_Q.FillRectangle(hatch1, rem2_Q)
          g_Q.FillRectangle(hatch1, rem3_Q)
          g_Q.DrawRectangle(pen1, rem2_Q)
          g_Q.DrawRectangle(pen1, rem3_Q)

          If clampx = True Then

            Dim greenPoint1_Q As Drawing.Point = New Point(pX_Q - 5, rectBorderErrorX_Q + 2)
            Dim greenPoint2_Q As Drawing.Point = New Point(pX_Q - 5, rectBorderErrorX_Q + 10)
            Dim greenPoint3_Q As Drawing.Point = New Point(pX_Q - 12, rectBorderErrorX_Q + 6)
            Dim greenArray1_Q() As Drawing.Point = {greenPoint1_Q, greenPoint2_Q, greenPoint3_Q}

            Dim greenPoint1a_Q As Drawing.Point = New Point(pX_Q - 5, rectBorderErrorX_Q + 2)
            Dim greenPoint2a_Q As Drawing.Point = New Point(pX_Q - 5, rectBorderErrorX_Q + 10)
            Dim greenPoint3a_Q As Drawing.Point = New Point(pX_Q - 12, rectBorderErrorX_Q + 6)
            Dim greenArray1a_Q() As Drawing.Point = {greenPoint1a_Q, greenPoint2a_Q, greenPoint3a_Q}

            Dim greenPoint1b_Q As Drawing.Point = New Point(pX_Q - 5, rectBorderErrorY_Q - 3)
            Dim greenPoint2b_Q As Drawing.Point = New Point(pX_Q - 5, rectBorderErrorY_Q - 11)
            Dim greenPoint3b_Q As Drawing.Point = New Point(pX_Q - 12, rectBorderErrorY_Q - 7)
            Dim greenArray1b_Q() As Drawing.Point = {greenPoint1b_Q, greenPoint2b_Q, greenPoint3b_Q}

            Dim greenPoint1c_Q As Drawing.Point = New Point(pX_Q - 5, rectBorderErrorY_Q - 3)
            Dim greenPoint2c_Q As Drawing.Point = New Point(pX_Q - 5, rectBorderErrorY_Q - 11)
            Dim greenPoint3c_Q As Drawing.Point = New Point(pX_Q - 12, rectBorderErrorY_Q - 7)
            Dim greenArray1c_Q() As Drawing.Point = {greenPoint1c_Q, greenPoint2c_Q, greenPoint3c_Q}

            g_Q.FillPolygon(redBrush, greenArray1_Q, fillMod)
            g_Q.DrawPolygon(pen2, greenArray1a_Q)
            g_Q.FillPolygon(redBrush, greenArray1b_Q, fillMod)
            g_Q.DrawPolygon(pen2, greenArray1c_Q)

          End If

      End Select

      ' The warning picture was hidden at the start of the call, so it appears only when this
      ' call's main marker had to be moved.
      PictureBox_Warning_Clamping.Visible = clampx

      ' iHALineNum − 2 is 3 × rows, the piece entry of the last matching row. The two extra
      ' tooltip lines therefore appear only when the marker was moved and that last piece is
      ' shorter than the clamp add; with no rows the index is 0, whose value is 0. The texts are
      ' sLX_Main_CutList entries 30 to 33.
      If clampx And dCuttingLoss(iHALineNum - 2) < dCL_ClampAdd(iCutListBar_HZ_Pointer) Then
        ToolTip_Menu.SetToolTip(PictureBox_Warning_Clamping, sLX_Main_CutList(30) & vbCrLf & sLX_Main_CutList(31) & vbCrLf & vbCrLf & sLX_Main_CutList(32) & vbCrLf & sLX_Main_CutList(33))
      Else
        ToolTip_Menu.SetToolTip(PictureBox_Warning_Clamping, sLX_Main_CutList(30) & vbCrLf & sLX_Main_CutList(31))
      End If

      ' Releases the brushes and pens created for the clamp marker; they exist only inside this
      ' block.
      hatch1.Dispose()
      pen1.Dispose()
      redBrush.Dispose()
      pen2.Dispose()

    End If

    ' -------------------------------------------------------------------------------------

    labelFont.Dispose()
    ' Drawing is finished, so the Graphics objects are released; the bitmaps stay in use as the
    ' boxes' images.
    g.Dispose()
    g_H.Dispose()
    g_Q.Dispose()

    ' Each box now shows the bitmap built in this call, replacing the image it had before.
    PictureBox_Bar.Image = theBitmap
    PictureBox_Bar_H.Image = theBitmap_H
    PictureBox_Bar_Q.Image = theBitmap_Q

  End Sub

End Class
