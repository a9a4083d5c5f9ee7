' Output formats for scans, stored as a Byte, JPEG 0 to PDF 5.
Namespace Devices.WIA
    Public Enum ScanFileFormats As Byte
        JPEG = 0
        PNG
        TIFF
        BMP
        GIF
        PDF
    End Enum
End Namespace
