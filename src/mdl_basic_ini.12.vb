Partial Module mdl_basic_ini

    ''' <summary>
    ''' Fits an image into iWidth x iHeight with its aspect ratio kept (logo: max. 100 x 48). A
    ''' smaller image keeps its size unless bEnlarge is set.
    ''' </summary>
    Public Function AutoSizeImage(ByVal img As Image, ByVal iWidth As Integer, ByVal iHeight As Integer, ByVal bEnlarge As Boolean) As Bitmap
        Dim dScale As Double = Math.Min(iWidth / img.Width, iHeight / img.Height)
        If dScale > 1 And Not bEnlarge Then dScale = 1
        Return New Bitmap(img, Math.Max(1, CInt(img.Width * dScale)), Math.Max(1, CInt(img.Height * dScale)))
    End Function

    ''' <summary>
    ''' Stretches an image so that its longer side is iSize pixels (32*32 → 64*64), aspect ratio
    ''' kept. Nothing (a PictureBox without image) gives an empty iSize x iSize bitmap.
    ''' </summary>
    Public Function AutoStretchImage(ByVal img As Image, ByVal iSize As Integer) As Bitmap
        If img Is Nothing Then Return New Bitmap(iSize, iSize)
        Dim dScale As Double = iSize / Math.Max(img.Width, img.Height)
        Return New Bitmap(img, Math.Max(1, CInt(img.Width * dScale)), Math.Max(1, CInt(img.Height * dScale)))
    End Function

    ''' <summary>
    ''' Stretches the bar graphic to the printed width and one row height.
    ''' </summary>
    Public Function AutoStretchImage_Bar(ByVal img As Image, ByVal iWidth As Integer, ByVal iHeight As Integer) As Bitmap
        Return New Bitmap(img, iWidth, iHeight)
    End Function

End Module
