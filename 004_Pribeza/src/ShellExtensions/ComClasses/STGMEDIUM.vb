Imports System.ComponentModel
Imports System.Runtime.InteropServices

Namespace ShellExtensions.ComClasses

    ''' <summary>
    ''' Represents the STGMEDIUM structure of the OLE protocol. Contains information about the storage medium.
    ''' </summary>
    ''' <remarks>This structure is used by the IDataObject interface.</remarks>
    <StructLayout(LayoutKind.Sequential)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend Structure STGMEDIUM

        ''' <summary>
        ''' Indicates the type of storage medium being used.
        ''' </summary>
        Public tymed As TYMED
        ''' <summary>
        ''' The data member. This can be one of three different members of the union, or an IStream, depending upon the value of the tymed member.
        ''' </summary>
        Public data As IntPtr
        ''' <summary>
        ''' Provides the COM particulars for the STGMEDIUM structure.
        ''' </summary>
        <MarshalAs(UnmanagedType.IUnknown)>
        Public pUnkForRelease As Object

    End Structure
End Namespace
