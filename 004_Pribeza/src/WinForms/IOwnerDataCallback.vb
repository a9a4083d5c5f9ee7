Imports System.ComponentModel
Imports System.Runtime.InteropServices

Namespace WinForms
    ''' <summary>
    ''' Interfaz IOwnerDataCallback de la vista de lista de Windows: con LVM_SETOWNERDATACALLBACK
    ''' la lista en modo virtual pregunta por ella a qué grupo pertenece cada elemento. El orden
    ''' de los métodos es el de la tabla de COM.
    ''' </summary>
    <ComImport()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Guid("44C09D56-8D3B-419D-A462-7B956B105B47")>
    <InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    Friend Interface IOwnerDataCallback
        Sub GetItemPosition(ByVal i As Integer, ByRef pt As Pribeza.NativeMethods.NativeMethods.POINT)
        Sub SetItemPosition(ByVal t As Integer, ByVal pt As Pribeza.NativeMethods.NativeMethods.POINT)
        Sub GetItemInGroup(ByVal groupIndex As Integer, ByVal n As Integer, ByRef itemIndex As Integer)
        Sub GetItemGroup(ByVal itemIndex As Integer, ByVal occurrenceCount As Integer, ByRef groupIndex As Integer)
        Sub GetItemGroupCount(ByVal itemIndex As Integer, ByRef occurrenceCount As Integer)
        Sub OnCacheHint(ByVal i As Pribeza.NativeMethods.NativeMethods.LVITEMINDEX, ByVal j As Pribeza.NativeMethods.NativeMethods.LVITEMINDEX)
    End Interface
End Namespace
