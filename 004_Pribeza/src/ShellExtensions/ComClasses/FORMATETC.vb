Imports System.ComponentModel
Imports System.Runtime.InteropServices

Namespace ShellExtensions.ComClasses

    ''' <summary>
    ''' Represents the FORMATETC structure of the OLE protocol: the clipboard format, target
    ''' device, aspect, page and storage medium asked of an IDataObject.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend Structure FORMATETC
        Public cfFormat As CLIPFORMAT
        Public ptd As IntPtr
        Public dwAspect As DVASPECT
        Public lindex As Integer
        Public tymed As TYMED
    End Structure
End Namespace
