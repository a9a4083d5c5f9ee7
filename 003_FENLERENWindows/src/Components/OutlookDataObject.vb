Imports System.IO
Imports System.Runtime.InteropServices
Imports ComTypes = System.Runtime.InteropServices.ComTypes

Namespace Components

    ''' <summary>
    ''' Reads files dragged or pasted from a mail program, which come as a file group: the
    ''' "FileGroupDescriptor" format holds the names and "FileContents" one stream per file, picked
    ''' by index. GetData("FileGroupDescriptor") gives the names as String(); GetData("FileContents")
    ''' gives one MemoryStream per name, in the same order. Any other format is read from the
    ''' wrapped data object as it is.
    ''' </summary>
    Public Class OutlookDataObject
        Implements System.Windows.Forms.IDataObject

        ' FILEDESCRIPTOR: flags, clsid, sizel, pointl, attributes, three FILETIMEs and the size,
        ' 72 bytes, then the name (260 characters, ANSI or Unicode).
        Private Const DescriptorHeaderSize As Integer = 72
        Private Const MaxPath As Integer = 260

        Private ReadOnly UnderlyingData As System.Windows.Forms.IDataObject

        Public Sub New(ByVal Data As System.Windows.Forms.IDataObject)
            Me.UnderlyingData = Data
        End Sub

        Public Function GetData(ByVal format As String) As Object Implements System.Windows.Forms.IDataObject.GetData
            Return GetData(format, True)
        End Function

        Public Function GetData(ByVal format As String, ByVal autoConvert As Boolean) As Object Implements System.Windows.Forms.IDataObject.GetData
            Select Case format
                Case "FileGroupDescriptor", "FileGroupDescriptorW"
                    Return GetFileNames()
                Case "FileContents"
                    Dim Names As String() = GetFileNames()
                    Dim Streams(Names.Length - 1) As MemoryStream
                    For Index As Integer = 0 To Names.Length - 1
                        Streams(Index) = GetFileContents(Index)
                    Next
                    Return Streams
                Case Else
                    Return UnderlyingData.GetData(format, autoConvert)
            End Select
        End Function

        Public Function GetData(ByVal format As Type) As Object Implements System.Windows.Forms.IDataObject.GetData
            Return UnderlyingData.GetData(format)
        End Function

        Public Function GetDataPresent(ByVal format As String) As Boolean Implements System.Windows.Forms.IDataObject.GetDataPresent
            Return UnderlyingData.GetDataPresent(format)
        End Function

        Public Function GetDataPresent(ByVal format As String, ByVal autoConvert As Boolean) As Boolean Implements System.Windows.Forms.IDataObject.GetDataPresent
            Return UnderlyingData.GetDataPresent(format, autoConvert)
        End Function

        Public Function GetDataPresent(ByVal format As Type) As Boolean Implements System.Windows.Forms.IDataObject.GetDataPresent
            Return UnderlyingData.GetDataPresent(format)
        End Function

        Public Function GetFormats() As String() Implements System.Windows.Forms.IDataObject.GetFormats
            Return UnderlyingData.GetFormats()
        End Function

        Public Function GetFormats(ByVal autoConvert As Boolean) As String() Implements System.Windows.Forms.IDataObject.GetFormats
            Return UnderlyingData.GetFormats(autoConvert)
        End Function

        Public Sub SetData(ByVal data As Object) Implements System.Windows.Forms.IDataObject.SetData
            UnderlyingData.SetData(data)
        End Sub

        Public Sub SetData(ByVal format As String, ByVal data As Object) Implements System.Windows.Forms.IDataObject.SetData
            UnderlyingData.SetData(format, data)
        End Sub

        Public Sub SetData(ByVal format As String, ByVal autoConvert As Boolean, ByVal data As Object) Implements System.Windows.Forms.IDataObject.SetData
            UnderlyingData.SetData(format, autoConvert, data)
        End Sub

        Public Sub SetData(ByVal format As Type, ByVal data As Object) Implements System.Windows.Forms.IDataObject.SetData
            UnderlyingData.SetData(format, data)
        End Sub

        ''' <summary>
        ''' The names in the descriptor: a 4-byte count, then one FILEDESCRIPTOR per file. The
        ''' Unicode form is read when present, else the ANSI one.
        ''' </summary>
        Private Function GetFileNames() As String()
            Dim Unicode As Boolean = UnderlyingData.GetDataPresent("FileGroupDescriptorW")
            Dim Descriptor As Object = UnderlyingData.GetData(If(Unicode, "FileGroupDescriptorW", "FileGroupDescriptor"))
            Dim Bytes As Byte() = ReadAll(Descriptor)
            If Bytes Is Nothing OrElse Bytes.Length < 4 Then Return New String() {}

            Dim Count As Integer = BitConverter.ToInt32(Bytes, 0)
            ' The size of the block tells the names' width where it fits one of the two exactly
            ' (a descriptor written ANSI under the Unicode format's name is read right too).
            If Bytes.Length = 4 + Count * (DescriptorHeaderSize + MaxPath * 2) Then
                Unicode = True
            ElseIf Bytes.Length = 4 + Count * (DescriptorHeaderSize + MaxPath) Then
                Unicode = False
            End If
            Dim CharSize As Integer = If(Unicode, 2, 1)
            Dim EntrySize As Integer = DescriptorHeaderSize + MaxPath * CharSize
            Dim Names As New List(Of String)

            For Index As Integer = 0 To Count - 1
                Dim NameStart As Integer = 4 + Index * EntrySize + DescriptorHeaderSize
                If NameStart + MaxPath * CharSize > Bytes.Length Then Exit For
                Dim Name As String
                If Unicode Then
                    Name = System.Text.Encoding.Unicode.GetString(Bytes, NameStart, MaxPath * CharSize)
                Else
                    Name = System.Text.Encoding.Default.GetString(Bytes, NameStart, MaxPath)
                End If
                Dim Ends As Integer = Name.IndexOf(ControlChars.NullChar)
                If Ends >= 0 Then Name = Name.Substring(0, Ends)
                Names.Add(Name)
            Next
            Return Names.ToArray
        End Function

        ''' <summary>
        ''' The contents of the file at Index. The file group gives each file on request by index
        ''' through the data object's FORMATETC; a plain data object holds only one "FileContents".
        ''' </summary>
        Private Function GetFileContents(ByVal Index As Integer) As MemoryStream
            Dim ComData As ComTypes.IDataObject = TryCast(UnderlyingData, ComTypes.IDataObject)
            If ComData IsNot Nothing Then
                Dim Format As New ComTypes.FORMATETC With {
                    .cfFormat = CShort(System.Windows.Forms.DataFormats.GetFormat("FileContents").Id),
                    .dwAspect = ComTypes.DVASPECT.DVASPECT_CONTENT,
                    .lindex = Index,
                    .ptd = IntPtr.Zero,
                    .tymed = ComTypes.TYMED.TYMED_ISTREAM}
                Dim Medium As ComTypes.STGMEDIUM
                Try
                    ComData.GetData(Format, Medium)
                    If Medium.tymed = ComTypes.TYMED.TYMED_ISTREAM AndAlso Medium.unionmember <> IntPtr.Zero Then
                        Dim Stream As ComTypes.IStream = DirectCast(Marshal.GetObjectForIUnknown(Medium.unionmember), ComTypes.IStream)
                        Return ReadStream(Stream)
                    End If
                Catch ex As Exception When TypeOf ex Is COMException OrElse TypeOf ex Is NotImplementedException OrElse TypeOf ex Is NotSupportedException
                    ' Falls back to the one "FileContents" the data object holds.
                End Try
            End If

            Dim Bytes As Byte() = ReadAll(UnderlyingData.GetData("FileContents"))
            Return New MemoryStream(If(Bytes, New Byte() {}))
        End Function

        Private Shared Function ReadStream(ByVal Stream As ComTypes.IStream) As MemoryStream
            Dim Result As New MemoryStream
            Dim Buffer(4095) As Byte
            Dim ReadPtr As IntPtr = Marshal.AllocHGlobal(4)
            Try
                Do
                    Stream.Read(Buffer, Buffer.Length, ReadPtr)
                    Dim Read As Integer = Marshal.ReadInt32(ReadPtr)
                    If Read <= 0 Then Exit Do
                    Result.Write(Buffer, 0, Read)
                Loop
            Finally
                Marshal.FreeHGlobal(ReadPtr)
            End Try
            Result.Position = 0
            Return Result
        End Function

        Private Shared Function ReadAll(ByVal Data As Object) As Byte()
            If TypeOf Data Is Byte() Then Return DirectCast(Data, Byte())
            Dim Stream As Stream = TryCast(Data, Stream)
            If Stream Is Nothing Then Return Nothing
            Using Copy As New MemoryStream
                If Stream.CanSeek Then Stream.Position = 0
                Stream.CopyTo(Copy)
                Return Copy.ToArray
            End Using
        End Function

    End Class

End Namespace
