Partial Module mdl_basic_ini

    ''' <summary>
    ''' Fits an image into iWidth x iHeight with its aspect ratio kept (logo: max. 100 x 48). A
    ''' smaller image keeps its size unless bEnlarge is set.
    ''' </summary>
    Public Function AutoSizeImage(ByVal img As Image, ByVal iWidth As Integer, ByVal iHeight As Integer, ByVal bEnlarge As Boolean) As Bitmap
        Dim dScale As Double = iWidth / img.Width
        If iHeight / img.Height < dScale Then dScale = iHeight / img.Height
        If dScale > 1 And Not bEnlarge Then dScale = 1
        Return Image_Scaled(img, dScale)
    End Function

    ''' <summary>
    ''' Stretches an image so that its longer side is iSize pixels (32*32 → 64*64), aspect ratio
    ''' kept. Nothing (a PictureBox without image) gives an empty iSize x iSize bitmap.
    ''' </summary>
    Public Function AutoStretchImage(ByVal img As Image, ByVal iSize As Integer) As Bitmap
        If img Is Nothing Then Return New Bitmap(iSize, iSize)
        Dim dScale As Double = iSize / img.Width
        If img.Height > img.Width Then dScale = iSize / img.Height
        Return Image_Scaled(img, dScale)
    End Function

    'The image scaled by dScale, at least 1 x 1 pixel.
    Private Function Image_Scaled(ByVal img As Image, ByVal dScale As Double) As Bitmap
        Dim w As Integer = CInt(img.Width * dScale)
        Dim h As Integer = CInt(img.Height * dScale)
        If w < 1 Then w = 1
        If h < 1 Then h = 1
        Return New Bitmap(img, w, h)
    End Function

    ''' <summary>
    ''' Stretches the bar graphic to the printed width and one row height.
    ''' </summary>
    Public Function AutoStretchImage_Bar(ByVal img As Image, ByVal iWidth As Integer, ByVal iHeight As Integer) As Bitmap
        Return New Bitmap(img, iWidth, iHeight)
    End Function

    ''' <summary>
    ''' Under Mono, libgdiplus places text on a printer page at 100/72 of its position while
    ''' lines, boxes and images sit right. When really printing there, the page code dPage draws
    ''' onto a 300 dpi bitmap, 3 pixels to the printer page's 1/100 inch unit, and the bitmap is
    ''' placed on the page. Mono's preview pages are portrait: a landscape page given portrait
    ''' goes through the same bitmap, drawn scaled to the preview page's width. Returns False
    ''' where the page code draws itself (other preview pages, not under Mono).
    ''' </summary>
    Public Function Print_Page_Mono(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs, ByVal dPage As Printing.PrintPageEventHandler) As Boolean
        Dim pd As Printing.PrintDocument = CType(sender, Printing.PrintDocument)
        If Type.GetType("Mono.Runtime") Is Nothing OrElse pd Is Nothing Then Return False
        ' Mono gives the portrait page size also for a landscape page.
        Dim rPage As Rectangle = e.PageBounds
        If e.PageSettings.Landscape And rPage.Width < rPage.Height Then rPage = New Rectangle(rPage.X, rPage.Y, rPage.Height, rPage.Width)
        Dim rDraw As Rectangle = rPage
        If pd.PrintController.IsPreview Then
            If rPage.Width = e.PageBounds.Width Then Return False
            rDraw = New Rectangle(rPage.X, rPage.Y, e.PageBounds.Width, CInt(e.PageBounds.Width * rPage.Height / rPage.Width))
        End If
        Using bmp As New Bitmap(rPage.Width * 3, rPage.Height * 3)
            bmp.SetResolution(300, 300)
            Using g As Graphics = Graphics.FromImage(bmp)
                ' 3 pixels a unit (libgdiplus ignores PageUnit Inch on a bitmap); fonts follow the 300 dpi.
                g.ScaleTransform(3, 3)
                g.Clear(Color.White)
                Dim eBmp As New Printing.PrintPageEventArgs(g, e.MarginBounds, rPage, e.PageSettings)
                dPage(Nothing, eBmp)
                e.HasMorePages = eBmp.HasMorePages
                e.Cancel = eBmp.Cancel
            End Using
            e.Graphics.DrawImage(bmp, rDraw)
        End Using
        Return True
    End Function

End Module
