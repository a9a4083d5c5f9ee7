' Managed declaration of the OLE IDataObject COM interface, matched by its IID. Because it is
' called through IUnknown vtable slots, its members must stay in this order.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Namespace ShellExtensions.ComClasses

    <ComImport()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Guid("0000010e-0000-0000-C000-000000000046")>
    <InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    Friend Interface IDataObject
        Sub GetData(ByRef pformatetcIn As FORMATETC, ByRef pmedium As STGMEDIUM)
        Sub GetDataHere(ByRef pformatetc As FORMATETC, ByRef pmedium As STGMEDIUM)
        ''' <summary>
        ''' PreserveSig hands back the HRESULT as the Integer instead of throwing, so a caller can
        ''' test for 0 (S_OK) to learn whether a format is supported.
        ''' </summary>
        <PreserveSig()>
        Function QueryGetData(ByRef pformatetc As FORMATETC) As Integer
        Sub GetCanonicalFormatEtc(ByRef pformatectIn As FORMATETC, ByRef pformatetcOut As FORMATETC)
        ''' <summary>
        ''' fRelease is marshaled as a 4-byte Win32 BOOL.
        ''' </summary>
        Sub SetData(ByRef pformatetc As FORMATETC, ByRef pmedium As STGMEDIUM, <MarshalAs(UnmanagedType.Bool)> ByVal fRelease As Boolean)
        ''' <summary>
        ''' The enumerator comes back as a plain COM interface Object, which the caller casts to the
        ''' type it needs.
        ''' </summary>
        Function EnumFormatEtc(ByVal dwDirection As DATADIR) As <MarshalAs(UnmanagedType.Interface)> Object
        Function DAdvise(ByRef pformatetc As FORMATETC, ByVal advf As Integer, <MarshalAs(UnmanagedType.Interface)> ByVal pAdvSink As Object) As Integer
        Sub DUnadvise(ByVal dwConnection As Integer)
        Function EnumDAdvise() As <MarshalAs(UnmanagedType.Interface)> Object
    End Interface
End Namespace
