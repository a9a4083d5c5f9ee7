' Supplies dragged file contents to the Windows drag-and-drop COM interface, serving one in-memory
' stream per file. SetFileContent loads the streams, and GetFileDescriptor builds the descriptor
' block that lists the file names. When COM asks for data, GetData1 records which file the
' request's lindex names. It then allocates the medium and passes it on to GetDataHere, so that
' the GetData override, when reached for "FileContents", returns that file's stream.
Imports System.IO
Imports System.Runtime
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

Imports System.Security.Permissions
Imports System.Windows.Forms

Imports Pribeza.NativeMethods.NativeMethods

Namespace IO
    Friend Class DataObjectEx
        Inherits DataObject
        Implements System.Runtime.InteropServices.ComTypes.IDataObject

        ''' <summary>
        ''' Requests whose tymed shares no bit with this list are rejected by GetData1.
        ''' </summary>
        Private Shared ALLOWED_TYMEDS As ComTypes.TYMED() = New ComTypes.TYMED() {ComTypes.TYMED.TYMED_HGLOBAL, ComTypes.TYMED.TYMED_ISTREAM, ComTypes.TYMED.TYMED_ENHMF, ComTypes.TYMED.TYMED_MFPICT, ComTypes.TYMED.TYMED_GDI}

        Public Sub New()
            ' ドラッグするファイルオブジェクトを初期化.
            CurrentFileIndex = 0
            ' The index starts at 0, so before any COM request the first file is served.
            FileContents = New List(Of MemoryStream)
        End Sub
        ''' <summary>
        ''' ドラッグされるファイルの内容.
        ''' </summary>
        Private FileContents As List(Of MemoryStream)
        ''' <summary>
        ''' 現在のファイルのインデックス.
        ''' </summary>
        ''' <returns>現在のファイルのインデックス.</returns>
        Public Property CurrentFileIndex As Integer
        ''' <summary>
        ''' データオブジェクトをハンドルに書き込む.
        ''' </summary>
        ''' <param name="formatetc">書き込み先の記憶媒体の情報.</param>
        ''' <param name="medium">書き込んだデータ.</param>
        <SecurityPermission(SecurityAction.Demand, Flags:=SecurityPermissionFlag.UnmanagedCode)>
        Private Sub GetData1(ByRef formatetc As ComTypes.FORMATETC, ByRef medium As ComTypes.STGMEDIUM) Implements System.Runtime.InteropServices.ComTypes.IDataObject.GetData
            ' cfFormat is a signed Short, so CInt of a registered id such as &HC180 gives -16000,
            ' and masking with &HFFFF restores 49536 for the comparison with the registered
            ' "FileContents" id.
            If (CInt(formatetc.cfFormat) And &HFFFF) = DataFormats.GetFormat("FileContents").Id Then
                Me.CurrentFileIndex = formatetc.lindex
            End If
            medium = New ComTypes.STGMEDIUM
            If GetTymedUseable(formatetc.tymed) Then
                If (formatetc.tymed And ComTypes.TYMED.TYMED_HGLOBAL) <> 0 Then
                    medium.tymed = ComTypes.TYMED.TYMED_HGLOBAL
                    ' Allocates a one-byte zero-filled moveable handle that GetDataHere writes
                    ' into.
                    medium.unionmember = GlobalAlloc(GlobalMemoryFlags.GMEM_MOVEABLE Or GlobalMemoryFlags.GMEM_DDESHARE Or GlobalMemoryFlags.GMEM_ZEROINIT, 1)
                    If medium.unionmember = IntPtr.Zero Then
                        Throw New OutOfMemoryException
                    End If
                    Try
                        CType(Me, System.Runtime.InteropServices.ComTypes.IDataObject).GetDataHere(formatetc, medium)
                        Return
                    Catch
                        ' On failure the block is freed and the handle cleared, so nothing leaks
                        ' before the error is passed on.
                        GlobalFree(New HandleRef(medium, medium.unionmember))
                        medium.unionmember = IntPtr.Zero
                        Throw
                    End Try
                End If
                ' For other accepted media, the requested tymed flags are copied unchanged and
                ' GetDataHere writes into the caller's medium directly.
                medium.tymed = formatetc.tymed
                CType(Me, System.Runtime.InteropServices.ComTypes.IDataObject).GetDataHere(formatetc, medium)
            Else
                ' Raises the COM error for this HRESULT when no requested medium is allowed.
                Marshal.ThrowExceptionForHR(-2147221399)
            End If
        End Sub

        ''' <summary>
        ''' Returns True if any requested bit matches an allowed medium: TYMED_FILE alone gives
        ''' False, while TYMED_HGLOBAL Or TYMED_FILE gives True.
        ''' </summary>
        Private Shared Function GetTymedUseable(ByVal tymed As ComTypes.TYMED) As Boolean
            For i As Integer = 0 To ALLOWED_TYMEDS.Length - 1
                If (tymed And ALLOWED_TYMEDS(i)) <> 0 Then
                    Return True
                End If
            Next
            Return False
        End Function

        Public Overrides Function GetData(ByVal format As String, ByVal autoConvert As Boolean) As Object
            If format = "FileContents" Then
                ' Re-stores the stream each time so that the base lookup returns the file chosen
                ' by the last COM request, not the one stored earlier.
                MyBase.SetData(format, FileContents(CurrentFileIndex))
            End If
            Return MyBase.GetData(format, autoConvert)
        End Function

        ''' <summary>
        ''' Streams keep the list order, so lindex N maps to the Nth byte array. An empty list makes
        ''' FileContents(0) throw.
        ''' </summary>
        Public Sub SetFileContent(ByVal FileContent As List(Of Byte()))
            For Each content As Byte() In FileContent
                FileContents.Add(New MemoryStream(content))
            Next
            SetData("FileContents", FileContents(0))
        End Sub

        Public Shared Function GetFileDescriptor(ByVal ParamArray FileNames As String()) As MemoryStream
            Dim stream As New MemoryStream()
            ' The output is a 4-byte file count followed by one marshalled FILEDESCRIPTOR record
            ' per name, in argument order.
            stream.Write(BitConverter.GetBytes(FileNames.Length), 0, 4)
            For Each fileName As String In FileNames
                Dim descriptor As New FILEDESCRIPTOR
                ' Only the name is set; every other field keeps its default value.
                descriptor.cFileName = fileName
                Dim size As Integer = Marshal.SizeOf(descriptor)
                Dim ptr As IntPtr = Marshal.AllocHGlobal(size)
                Dim buffer(size - 1) As Byte
                Try
                    ' Each record is marshalled to unmanaged memory and copied back out, giving
                    ' its native byte layout of exactly Marshal.SizeOf bytes.
                    Marshal.StructureToPtr(descriptor, ptr, True)
                    Marshal.Copy(ptr, buffer, 0, size)
                Finally
                    Marshal.FreeHGlobal(ptr)
                End Try
                stream.Write(buffer, 0, buffer.Length)
            Next
            Return stream
        End Function
    End Class
End Namespace
