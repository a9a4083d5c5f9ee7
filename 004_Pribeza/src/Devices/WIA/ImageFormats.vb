Namespace Devices.WIA
    ''' <summary>
    ''' Numbered 0 to 4 by position. This order differs from ScanFileFormats, so casting between the
    ''' two mismatches formats.
    ''' </summary>
    Public Enum ImageFormats

        ''' <summary>
        ''' Reference to Bitmap ImageFormat.
        ''' </summary>
        Bitmap

        ''' <summary>
        ''' Reference to PNG ImageFormat.
        ''' </summary>
        PNG

        ''' <summary>
        ''' Reference to JPEG ImageFormat.
        ''' </summary>
        JPEG

        ''' <summary>
        ''' Reference to TIFF ImageFormat.
        ''' </summary>
        TIFF

        ''' <summary>
        ''' Reference to GIF ImageFormat.
        ''' </summary>
        GIF
    End Enum
End Namespace
