' Scales an image onto a fixed-size transparent canvas, keeping its aspect ratio and centring it.
' The byte-array overload decodes the input, hands it to the bitmap overload and re-encodes the
' result as PNG. The overloads without a size use 160 by 160.
Namespace Drawing
Public Module Drawing
#Region "Fields"
    Friend UseVisualStyles As Boolean = True
#End Region
#Region "Public Methods"
    Public Function GetThumbnail(ByVal Image As Byte(), ByVal Width As Integer, ByVal Height As Integer) As Byte()
        Dim originalImage As Bitmap = CType(System.Drawing.Image.FromStream(New System.IO.MemoryStream(Image)), Bitmap)
        Dim thumbnailImage As Bitmap = GetThumbnail(originalImage, Width, Height)
        Dim result As New System.IO.MemoryStream
        ' PNG keeps the transparent margins left around the fitted image.
        thumbnailImage.Save(result, Imaging.ImageFormat.Png)
        thumbnailImage.Dispose()
        Return result.ToArray
    End Function

    Public Function GetThumbnail(ByVal Image As Bitmap, ByVal Width As Integer, ByVal Height As Integer) As Bitmap
        Dim thumbnail As New Bitmap(Width, Height, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(thumbnail)
        g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        Dim imgWidth As Integer = Width
        ' Fits to the width first, so 800x600 into 160x160 gives a height of 600/(800/160)=120.
        Dim imgHeight As Integer = CInt(Image.Height / (Image.Width / Width))
        ' If the image is too tall, it is fitted to the height instead, so 600x800 gives a width
        ' of 600/(800/160)=120.
        If imgHeight > Height Then
            imgHeight = Height
            imgWidth = CInt(Image.Width / (Image.Height / Height))
        End If
        ' Centres the image, so a height of 120 in a 160 canvas gives a top of 20.
        Dim left As Integer = CInt((Width - imgWidth) / 2)
        Dim top As Integer = CInt((Height - imgHeight) / 2)
        ' Clearing to transparent keeps the unfilled margins see-through.
        g.Clear(Color.Transparent)
        g.DrawImage(Image, left, top, imgWidth, imgHeight)
        g.Dispose()
        Return thumbnail
    End Function

    Public Function GetThumbnail(ByVal Image As Byte()) As Byte()
        Return GetThumbnail(Image, 160, 160)
    End Function

    Public Function GetThumbnail(ByVal Image As Bitmap) As Bitmap
        Return GetThumbnail(Image, 160, 160)
    End Function
#End Region


End Module
End Namespace
