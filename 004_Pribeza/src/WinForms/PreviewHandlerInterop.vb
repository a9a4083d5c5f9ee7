Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes

Namespace WinForms
    ''' <summary>
    ''' Interfaz IInitializeWithFile de Windows: un controlador de vista previa que se inicia con
    ''' la ruta del archivo.
    ''' </summary>
    <ComImport()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Guid("b7d14566-0509-4cce-a71f-0a554233bd9b")>
    <InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    Friend Interface IInitializeWithFile
        ''' <summary>
        ''' grfMode carries the STGM access flags for the file at pszFilePath.
        ''' </summary>
        Sub Initialize(<MarshalAs(UnmanagedType.LPWStr)> ByVal pszFilePath As String, ByVal grfMode As UInteger)
    End Interface

    ''' <summary>
    ''' Interfaz IInitializeWithStream de Windows: un controlador de vista previa que se inicia con
    ''' un IStream sobre el contenido.
    ''' </summary>
    <ComImport()>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Guid("b824b49d-22ac-4161-ac8a-9916e8fa3f7f")>
    <InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    Friend Interface IInitializeWithStream
        ''' <summary>
        ''' grfMode carries the STGM access flags for the stream passed in pstream.
        ''' </summary>
        Sub Initialize(ByVal pstream As IStream, ByVal grfMode As UInteger)
    End Interface

    ''' <summary>
    ''' Presenta un <see cref="System.IO.Stream"/> como IStream de COM para los controladores de
    ''' vista previa que leen el contenido por IInitializeWithStream. El flujo sigue siendo de
    ''' quien lo creó.
    ''' </summary>
    Friend Class StreamWrapper
        Implements IStream

        ''' <summary>
        ''' The wrapper never closes or disposes this stream; its creator keeps that job.
        ''' </summary>
        Private ReadOnly BaseStream As System.IO.Stream

        Public Sub New(ByVal Stream As System.IO.Stream)
            BaseStream = Stream
        End Sub

        Public Sub Read(pv() As Byte, cb As Integer, pcbRead As IntPtr) Implements IStream.Read
            ' Reads at most cb bytes into pv from index 0. The count actually read, which is 0 at
            ' end of stream, is reported only when the caller supplies a pointer.
            Dim n As Integer = BaseStream.Read(pv, 0, cb)
            If pcbRead <> IntPtr.Zero Then Marshal.WriteInt32(pcbRead, n)
        End Sub

        Public Sub Write(pv() As Byte, cb As Integer, pcbWritten As IntPtr) Implements IStream.Write
            BaseStream.Write(pv, 0, cb)
            ' cb is reported as written because Stream.Write either writes every byte or throws.
            If pcbWritten <> IntPtr.Zero Then Marshal.WriteInt32(pcbWritten, cb)
        End Sub

        Public Sub Seek(dlibMove As Long, dwOrigin As Integer, plibNewPosition As IntPtr) Implements IStream.Seek
            ' dwOrigin is STREAM_SEEK_SET (0), _CUR (1) or _END (2), as SeekOrigin.
            Dim p As Long = BaseStream.Seek(dlibMove, CType(dwOrigin, System.IO.SeekOrigin))
            ' The new absolute position is returned as a 64-bit value when a pointer is given.
            If plibNewPosition <> IntPtr.Zero Then Marshal.WriteInt64(plibNewPosition, p)
        End Sub

        Public Sub SetSize(libNewSize As Long) Implements IStream.SetSize
            BaseStream.SetLength(libNewSize)
        End Sub

        ''' <summary>
        ''' Copies in chunks of up to 4096 bytes until cb bytes are moved or the source ends. For
        ''' example, cb 10000 moves 4096, 4096 and then 1808. The read and written counts both
        ''' report the same Total.
        ''' </summary>
        Public Sub CopyTo(pstm As IStream, cb As Long, pcbRead As IntPtr, pcbWritten As IntPtr) Implements IStream.CopyTo
            Dim Buffer(4095) As Byte
            Dim Total As Long = 0
            While Total < cb
                Dim n As Integer = BaseStream.Read(Buffer, 0, CInt(System.Math.Min(Buffer.Length, cb - Total)))
                If n = 0 Then Exit While
                ' A short chunk is passed as a new array of exactly n bytes; a full chunk reuses
                ' Buffer.
                pstm.Write(If(n = Buffer.Length, Buffer, Buffer.Take(n).ToArray()), n, IntPtr.Zero)
                Total += n
            End While
            If pcbRead <> IntPtr.Zero Then Marshal.WriteInt64(pcbRead, Total)
            If pcbWritten <> IntPtr.Zero Then Marshal.WriteInt64(pcbWritten, Total)
        End Sub

        Public Sub Commit(grfCommitFlags As Integer) Implements IStream.Commit
            ' The commit flags are ignored; committing only flushes the underlying stream.
            BaseStream.Flush()
        End Sub

        Public Sub Revert() Implements IStream.Revert
            ' This and the locking and cloning methods throw NotSupportedException, which COM
            ' interop returns to the caller as a failure HRESULT.
            Throw New NotSupportedException()
        End Sub

        Public Sub LockRegion(libOffset As Long, cb As Long, dwLockType As Integer) Implements IStream.LockRegion
            Throw New NotSupportedException()
        End Sub

        Public Sub UnlockRegion(libOffset As Long, cb As Long, dwLockType As Integer) Implements IStream.UnlockRegion
            Throw New NotSupportedException()
        End Sub

        Public Sub Stat(ByRef pstatstg As ComTypes.STATSTG, grfStatFlag As Integer) Implements IStream.Stat
            ' Type 2 is STGTY_STREAM. Only the size is filled in, whatever grfStatFlag asks for,
            ' and the remaining fields keep their defaults.
            pstatstg = New ComTypes.STATSTG With {.type = 2, .cbSize = BaseStream.Length}
        End Sub

        Public Sub Clone(ByRef ppstm As IStream) Implements IStream.Clone
            Throw New NotSupportedException()
        End Sub
    End Class
End Namespace
