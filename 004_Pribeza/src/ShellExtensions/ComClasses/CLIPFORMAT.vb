Imports System.ComponentModel

Namespace ShellExtensions.ComClasses

    ''' <summary>
    ''' Standard clipboard formats used in FORMATETC.cfFormat. It is a 16-bit value, as in OLE.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend Enum CLIPFORMAT As Short
        CF_TEXT = 1
        CF_BITMAP = 2
        CF_METAFILEPICT = 3
        CF_DIB = 8
        CF_UNICODETEXT = 13
        CF_ENHMETAFILE = 14
        CF_HDROP = 15
    End Enum
End Namespace
