' OLE IDropTarget interface declared for COM by its IID, in the vtable order DragEnter, DragOver,
' DragLeave, Drop. Key states and effects use the Enums flags, and pdwEffect is ByRef so the
' target can write back the effect it allows.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Namespace ShellExtensions.ComClasses

    <ComImport()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    <Guid("00000122-0000-0000-C000-000000000046")>
    Friend Interface IDropTarget
        Sub DragEnter(ByVal pDataObj As IDataObject, ByVal grfKeyState As Enums.KeyStates, ByVal ptX As Integer, ByVal ptY As Integer, ByRef pdwEffect As Enums.DragDropEffects)
        ''' <summary>
        ''' DragOver gets no data object; only DragEnter and Drop receive one.
        ''' </summary>
        Sub DragOver(ByVal grfKeyState As Enums.KeyStates, ByVal ptX As Integer, ByVal ptY As Integer, ByRef pdwEffect As Enums.DragDropEffects)
        Sub DragLeave()
        Sub Drop(ByVal pDataObj As IDataObject, ByVal grfKeyState As Enums.KeyStates, ByVal ptX As Integer, ByVal ptY As Integer, ByRef pdwEffect As Enums.DragDropEffects)
    End Interface
End Namespace
