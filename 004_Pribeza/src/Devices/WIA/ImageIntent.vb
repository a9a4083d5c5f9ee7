' WIA image intent flags. The low nibble picks the image type and bits &H10000 to &H40000 the size
' or quality goal, each group isolated by its mask.
Namespace Devices.WIA
    <Flags()>
    Public Enum ImageIntent
        NONE = &H0
        IMAGE_TYPE_COLOR = &H1
        IMAGE_TYPE_GRAYSCALE = &H2
        IMAGE_TYPE_TEXT = &H4
        IMAGE_TYPE_MASK = &HF
        MINIMIZE_SIZE = &H10000
        MAXIMIZE_QUALITY = &H20000
        BEST_PREVIEW = &H40000
        SIZE_MASK = &HF0000
    End Enum
End Namespace
