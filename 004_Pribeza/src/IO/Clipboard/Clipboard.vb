' Places in-memory files on the Windows clipboard as virtual files: DataObjectEx supplies the
' FileGroupDescriptorW name stream and the content entries, and FileNames and FileData are passed
' in the same order.
Imports System.IO

Namespace IO.Clipboard
Public Module Clipboard
    Public Sub CopyToClipboard(ByVal FileNames As List(Of String), ByVal FileData As List(Of Byte()))
        Dim mem As MemoryStream = DataObjectEx.GetFileDescriptor(FileNames.ToArray)
        Dim DataObj As New DataObjectEx

        DataObj.SetData("FileGroupDescriptorW", mem)
        DataObj.SetFileContent(FileData)
        System.Windows.Forms.Clipboard.SetDataObject(DataObj)
    End Sub
    Public Sub CopyToClipboard(ByVal FileName As String, ByVal FileData As Byte())
        Dim StrList As New List(Of String)
        Dim BytesList As New List(Of Byte())

        StrList.Add(FileName)
        BytesList.Add(FileData)
        CopyToClipboard(StrList, BytesList)
    End Sub
End Module
End Namespace
