Imports System.ComponentModel

Namespace ShellExtensions.ComClasses

    ''' <summary>
    ''' Storage medium of a STGMEDIUM or asked in a FORMATETC. Each value is a single bit.
    ''' </summary>
    <Flags()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend Enum TYMED
        TYMED_NULL = 0
        TYMED_HGLOBAL = 1
        TYMED_FILE = 2
        TYMED_ISTREAM = 4
        TYMED_ISTORAGE = 8
        TYMED_GDI = 16
        TYMED_MFPICT = 32
        TYMED_ENHMF = 64
    End Enum
End Namespace
