' Copies between streams in chunks of about 10 MB and converts text to and from bytes with the
' system default code page. Because WriteToStream and ReadFromStream use the same encoding, text
' round-trips between them on one machine.
Imports System.Text

Namespace IO.Stream
Public Module Stream
    ''' <summary>
    ''' Reads until Read returns 0 and flushes the target after every chunk; neither stream is
    ''' closed or rewound.
    ''' </summary>
    Public Sub CopyStream(ByVal source As System.IO.Stream, ByVal target As System.IO.Stream)
        Dim buffer As Byte() = New Byte(10485760) {} '10MB por buffer
        Dim bytesRead As Long

        While True
            bytesRead = source.Read(buffer, 0, buffer.Length)
            If bytesRead = 0 Then Exit While
            target.Write(buffer, 0, bytesRead)
            target.Flush()
        End While
    End Sub
    Public Function ReadFromStream(ByVal Source As System.IO.Stream) As String
        Dim Buffer As New StringBuilder
        Dim Data() As Byte = New Byte(10485760) {} '10MB por buffer
        Dim BytesRead As Long
        Dim Dec As Decoder = System.Text.Encoding.Default.GetDecoder()
        ' Sized with GetMaxCharCount so that decoding one full chunk always fits.
        Dim Chars() As Char = New Char(System.Text.Encoding.Default.GetMaxCharCount(Data.Length)) {}

        While True
            BytesRead = Source.Read(Data, 0, Data.Length)
            If BytesRead = 0 Then
                ' The final flushing call emits any bytes the decoder still holds from an
                ' incomplete trailing character.
                Buffer.Append(Chars, 0, Dec.GetChars(Data, 0, 0, Chars, 0, True))
                Return Buffer.ToString
            End If

            ' Decodes each chunk with the system default code page, carrying partial characters into the next chunk.
            Buffer.Append(Chars, 0, Dec.GetChars(Data, 0, BytesRead, Chars, 0))
        End While
    End Function
    Public Sub WriteToStream(ByVal Text As String, ByVal target As System.IO.Stream)
        Dim buffer As Byte() = System.Text.Encoding.Default.GetBytes(text)
        target.Write(buffer, 0, buffer.Length)
        target.Flush()
    End Sub
End Module
End Namespace
