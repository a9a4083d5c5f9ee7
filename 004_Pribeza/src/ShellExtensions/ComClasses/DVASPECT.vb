' OLE DVASPECT values, powers of two from 1 to 8, hidden from IntelliSense by EditorBrowsable.
Imports System.ComponentModel

Namespace ShellExtensions.ComClasses

    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend Enum DVASPECT
        DVASPECT_CONTENT = 1
        DVASPECT_THUMBNAIL = 2
        DVASPECT_ICON = 4
        DVASPECT_DOCPRINT = 8
    End Enum
End Namespace
