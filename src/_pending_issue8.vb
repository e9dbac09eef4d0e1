'TEMPORARY: empty placeholders so the build compiles until issue 8 lands; delete when implemented.
Partial Module mdl_basic_ini
    Public Function AutoSizeImage(ByVal img As Image, ByVal iWidth As Integer, ByVal iHeight As Integer, ByVal bFlag As Boolean) As Image
        Return img
    End Function
    Public Function AutoStretchImage(ByVal img As Image, ByVal iSize As Integer) As Image
        Return img
    End Function
    Public Function AutoStretchImage_Bar(ByVal img As Image, ByVal iWidth As Integer, ByVal iHeight As Integer) As Bitmap
        Return img
    End Function
End Module
