' Wraps a WIA item, indexing its properties by ID as Device does, and pulls an image from it
' through the WIA transfer dialog. Transfer without arguments returns the scan as a GDI+ Image.
' The stream overload saves that image in the chosen format, or hands it with a page-fitted size
' to ImageToPDF. Both ImageToPDF overloads write a minimal PDF by hand: the header, the catalog as
' object 1, three objects per frame, the page tree as object 2 last, then the cross-reference
' table and trailer, with every offset taken from the stream length.
Namespace Devices.WIA
    Public Class Item
        Private ReadOnly ComClass As Object
        Friend Sub New(ComClass As Object)
            Me.ComClass = ComClass
            Dim Res As New List(Of Pribeza.Devices.WIA.Property)
            For Each Propiedad As Object In Me.ComClass.Properties
                Dim NewItem As New Pribeza.Devices.WIA.Property(Propiedad)
                ' If two properties share an ID, the later one replaces the earlier in the
                ' dictionary, but both remain in Properties.
                DC(CLng(NewItem.PropertyID)) = NewItem
                Res.Add(NewItem)
            Next
            Propiedades = New ObjectModel.ReadOnlyCollection(Of Pribeza.Devices.WIA.Property)(Res)
        End Sub

        Private ReadOnly DC As New Dictionary(Of Long, Pribeza.Devices.WIA.Property)

        ''' <summary>
        ''' Obtiene la propiedad indicada
        ''' </summary>
        Default Public ReadOnly Property PropertyItem(Index As WiaProperties) As Pribeza.Devices.WIA.Property
            Get
                If Not DC.ContainsKey(Index) Then Return Nothing
                Return DC.Item(CLng(Index).ToString)
            End Get
        End Property

        ''' <summary>
        ''' Indica si contiene la propiedad indicada
        ''' </summary>
        Public ReadOnly Property ContainsProperty(Index As WiaProperties) As Boolean
            Get
                Return DC.ContainsKey(Index)
            End Get
        End Property

        ''' <summary>
        ''' Propiedades del dispositivo
        ''' </summary>
        Public ReadOnly Property Properties As ObjectModel.ReadOnlyCollection(Of Pribeza.Devices.WIA.Property)
            Get
                Return Propiedades
            End Get
        End Property

        ''' <summary>
        ''' Propiedades del dispositivo
        ''' </summary>
        Private ReadOnly Propiedades As ObjectModel.ReadOnlyCollection(Of Pribeza.Devices.WIA.Property)

        Friend Function Transfer() As Image
            ' A Nothing result from the dialog means no image was produced.
            Dim ImageFile As Object = CreateObject("WIA.CommonDialog").ShowTransfer(ComClass)
            If ImageFile Is Nothing Then
                Return Nothing
            End If
            Dim Datos As Byte() = ImageFile.FileData.BinaryData
            ' The MemoryStream is left open because GDI+ needs the source stream for as long as
            ' the Image is used.
            Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(Datos))
        End Function

        Friend Function Transfer(Stream As System.IO.Stream, FileFormat As ScanFileFormats) As Boolean
            Dim Img As Image = Transfer()
            ' False means only that no image came back; otherwise the method returns True after
            ' saving.
            If Img Is Nothing Then Return False
            Select Case FileFormat
                Case ScanFileFormats.BMP
                    Img.Save(Stream, System.Drawing.Imaging.ImageFormat.Bmp)
                Case ScanFileFormats.GIF
                    Img.Save(Stream, System.Drawing.Imaging.ImageFormat.Gif)
                Case ScanFileFormats.JPEG
                    Img.Save(Stream, System.Drawing.Imaging.ImageFormat.Jpeg)
                Case ScanFileFormats.PDF
                    ' Fits the image to the 595 x 842 page of the MediaBox while keeping its
                    ' aspect ratio: width first, then height if the result is too tall. A 2480 x
                    ' 3508 scan gives H = 595*3508\2480 = 841, so 595 x 841. A 1000 x 2000 image
                    ' gives H = 1190 > 842, so H = 842 and W = 842*1000\2000 = 421.
                    Dim W As Integer = 595
                    Dim H As Integer = (595 * Img.Height) \ Img.Width
                    If H > 842 Then H = 842 : W = (842 * Img.Width) \ Img.Height
                    ImageToPDF(Stream, W, H, Img)
                Case ScanFileFormats.PNG
                    Img.Save(Stream, System.Drawing.Imaging.ImageFormat.Png)
                Case ScanFileFormats.TIFF
                    Img.Save(Stream, System.Drawing.Imaging.ImageFormat.Tiff)
            End Select
            ' Disposed only after the save, since Save reads from it; the caller's stream is not
            ' closed here.
            Img.Dispose()
            Return True
        End Function

        ''' <summary>
        ''' Every frame of every image becomes one page, and the size is fitted per frame, unlike
        ''' the overload that takes W and H.
        ''' </summary>
        Friend Shared Sub ImageToPDF(Stream As System.IO.Stream, ParamArray Images() As Image)
            ' Objects 1 and 2 are reserved for the catalog and the page tree, so the first page
            ' gets object 3.
            Dim cnt As Integer = 2 'Número de objetos
            Dim pages As New List(Of String)
            ' AutoFlush keeps Stream.Length equal to everything written so far, which every offset
            ' and the direct JPEG copy depend on. The offsets are absolute, so the stream should
            ' start empty.
            Dim sw As New System.IO.StreamWriter(Stream) With {.AutoFlush = True}
            ' Entry for object 0, the head of the free list. Each entry is 19 characters, and the
            ' LF join makes it the 20 bytes the xref format needs.
            Dim XREF As New List(Of String) From {"0000000000 65535 f "}
            ' The header, then a comment line of characters above 127 that marks the file as
            ' binary.
            sw.Write("%PDF-1.4" & vbLf & "%" & Chr(199) & Chr(236) & Chr(143) & Chr(162) & vbLf)
            XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
            sw.Write(String.Format("1 0 obj{0}<<{0}/Type /Catalog {0}/Pages 2 0 R{0}>>{0}endobj{0}", vbLf))
            XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
            For Each Image In Images
                For I As Integer = 0 To Image.GetFrameCount(System.Drawing.Imaging.FrameDimension.Page) - 1
                    Image.SelectActiveFrame(System.Drawing.Imaging.FrameDimension.Page, I)
                    ' With cnt = 2, the first frame uses objects 3, 4 and 5 (page, contents,
                    ' image) and the second uses 6, 7 and 8.
                    pages.Add((cnt + 1).ToString & " 0 R")
                    Dim T2 As String
                    T2 = "{0} 0 obj{3}<<{3}/Contents {1} 0 R {3}/MediaBox [0 0 595 842] {3}/Parent 2 0 R {3}/Type /Page "
                    T2 &= "{3}/Resources {3}<<{3}/ProcSet [/PDF/Text/ImageB/ImageC/ImageI] {3}/XObject {3}<<{3}/I0 {2} 0 R"
                    T2 &= "{3}>>{3}>>{3}>>{3}endobj{3}"
                    sw.Write(String.Format(T2, cnt + 1, cnt + 2, cnt + 3, vbLf))
                    XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
                    Dim W As Integer = 595
                    Dim H As Integer = (595 * Image.Height) \ Image.Width
                    If H > 842 Then H = 842 : W = (842 * Image.Width) \ Image.Height
                    ' In the content stream, the outer cm moves the origin up by 842 - H so the
                    ' image hangs from the top edge, and the inner cm scales the unit image square
                    ' to W x H. With H = 841 the shift is 1.
                    Dim T3 As String =
                        String.Format(
                            "q{0}1 0 0 1 0 {3} cm{0}q {1} 0 0 {2} 0 0 cm /I0 Do Q{0}Q",
                            {vbLf, W.ToString, H.ToString, (842 - H).ToString}
                        )
                    Dim T3C As String = "{0} 0 obj {1}<<{1}/Length {2}{1}>>{1}stream{1}{3}{1}endstream{1}endobj{1}"
                    ' /Length is the character count, which equals the byte count here because the
                    ' text is ASCII.
                    sw.Write(String.Format(T3C, cnt + 2, vbLf, T3.Length.ToString, T3))
                    XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
                    Dim SubStream As New System.IO.MemoryStream()
                    Image.Save(SubStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                    SubStream.Position = 0
                    Dim T4 As String = "{0} 0 obj{4}<<{4}/Subtype /Image {4}/Length {1}{4}/Filter /DCTDecode {4}/BitsPerComponent 8 {4}"
                    T4 &= "/ColorSpace /DeviceRGB {4}/Width {2} {4}/Height {3} {4}/Type /XObject{4}>>{4}stream{4}"
                    ' The frame is embedded as its JPEG bytes under DCTDecode. Width and Height
                    ' are the frame's pixel size, and /Length is the JPEG byte count.
                    sw.Write(String.Format(T4, cnt + 3, SubStream.Length, Image.Width, Image.Height, vbLf))
                    ' Written straight to Stream, bypassing sw. The order still holds because
                    ' AutoFlush left sw's buffer empty.
                    Pribeza.IO.Stream.Stream.CopyStream(SubStream, Stream)
                    Stream.Flush()
                    sw.Write(String.Format("{0}endstream{0}endobj{0}", vbLf))
                    XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
                    cnt += 3
                Next
            Next
            ' Each offset above was taken after an object, so it is where the next one starts: the
            ' slot after the catalog holds object 3 and the last slot holds where the page tree
            ' starts. That last offset is object 2's and moves to its slot, index 2.
            XREF.Insert(2, XREF(XREF.Count - 1)) : XREF.RemoveAt(XREF.Count - 1)
            ' The page tree is written last because only now are all page references known. With
            ' no frames, the offset taken after the catalog is already the page tree's start, so
            ' the move still lands it at index 2, giving empty Kids and Count 0.
            Dim P2 As String = "2 0 obj{0}<<{0}/Type /Pages {0}/Kids [{1}] {0}/Count {2}{0}>>{0}endobj{0}"
            sw.Write(String.Format(P2, vbLf, String.Join(" ", pages.ToArray), pages.Count.ToString))
            ' Offset of the xref keyword, which startxref in the trailer must give.
            Dim reftable As Integer = Stream.Length
            ' One subsection from object 0 covering every entry, in object-number order after the
            ' move above.
            sw.Write("xref" & vbLf & "0 " & XREF.Count.ToString & vbLf & String.Join(vbLf, XREF.ToArray) & vbLf)
            ' Size counts every entry including object 0, and Root points at the catalog.
            Dim Cola As String = "trailer{0}<</Root 1 0 R /Size {1}>>{0}startxref{0}{2}{0}%%EOF{0}"
            sw.Write(String.Format(Cola, vbLf, XREF.Count.ToString, reftable.ToString))
        End Sub

        ''' <summary>
        ''' Same layout as the ParamArray overload, but every frame uses the caller's W and H, which
        ''' Transfer computes before calling.
        ''' </summary>
        Friend Shared Sub ImageToPDF(Stream As System.IO.Stream, W As Integer, H As Integer, Image As Image)
            Dim cnt As Integer = 2 'Número de objetos
            Dim pages As New List(Of String)
            Dim sw As New System.IO.StreamWriter(Stream) With {.AutoFlush = True}
            Dim XREF As New List(Of String) From {"0000000000 65535 f "}
            sw.Write("%PDF-1.4" & vbLf & "%" & Chr(199) & Chr(236) & Chr(143) & Chr(162) & vbLf)
            XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
            sw.Write(String.Format("1 0 obj{0}<<{0}/Type /Catalog {0}/Pages 2 0 R{0}>>{0}endobj{0}", vbLf))
            XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
            ' A multi-page image such as a TIFF gives one page per frame; SelectActiveFrame picks
            ' what Save writes.
            For I As Integer = 0 To Image.GetFrameCount(System.Drawing.Imaging.FrameDimension.Page) - 1
                Image.SelectActiveFrame(System.Drawing.Imaging.FrameDimension.Page, I)
                pages.Add((cnt + 1).ToString & " 0 R")
                Dim T2 As String
                T2 = "{0} 0 obj{3}<<{3}/Contents {1} 0 R {3}/MediaBox [0 0 595 842] {3}/Parent 2 0 R {3}/Type /Page "
                T2 &= "{3}/Resources {3}<<{3}/ProcSet [/PDF/Text/ImageB/ImageC/ImageI] {3}/XObject {3}<<{3}/I0 {2} 0 R"
                T2 &= "{3}>>{3}>>{3}>>{3}endobj{3}"
                sw.Write(String.Format(T2, cnt + 1, cnt + 2, cnt + 3, vbLf))
                XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
                ' The content stream is the same as in the other overload, but W and H do not
                ' change from frame to frame.
                Dim T3 As String =
                    String.Format(
                        "q{0}1 0 0 1 0 {3} cm{0}q {1} 0 0 {2} 0 0 cm /I0 Do Q{0}Q",
                        {vbLf, W.ToString, H.ToString, (842 - H).ToString}
                    )
                Dim T3C As String = "{0} 0 obj {1}<<{1}/Length {2}{1}>>{1}stream{1}{3}{1}endstream{1}endobj{1}"
                sw.Write(String.Format(T3C, cnt + 2, vbLf, T3.Length.ToString, T3))
                XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
                Dim SubStream As New System.IO.MemoryStream()
                Image.Save(SubStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                ' Save leaves the position at the end: rewound, the copy starts at the first JPEG byte.
                SubStream.Position = 0
                Dim T4 As String = "{0} 0 obj{4}<<{4}/Subtype /Image {4}/Length {1}{4}/Filter /DCTDecode {4}/BitsPerComponent 8 {4}"
                T4 &= "/ColorSpace /DeviceRGB {4}/Width {2} {4}/Height {3} {4}/Type /XObject{4}>>{4}stream{4}"
                sw.Write(String.Format(T4, cnt + 3, SubStream.Length, Image.Width, Image.Height, vbLf))
                Pribeza.IO.Stream.Stream.CopyStream(SubStream, Stream)
                Stream.Flush()
                sw.Write(String.Format("{0}endstream{0}endobj{0}", vbLf))
                XREF.Add(Stream.Length.ToString.PadLeft(10, "0") & " 00000 n ")
                cnt += 3
            Next
            ' The last offset is where the page tree starts, so it moves to object 2's slot.
            XREF.Insert(2, XREF(XREF.Count - 1)) : XREF.RemoveAt(XREF.Count - 1)
            Dim P2 As String = "2 0 obj{0}<<{0}/Type /Pages {0}/Kids [{1}] {0}/Count {2}{0}>>{0}endobj{0}"
            sw.Write(String.Format(P2, vbLf, String.Join(" ", pages.ToArray), pages.Count.ToString))
            Dim reftable As Integer = Stream.Length
            sw.Write("xref" & vbLf & "0 " & XREF.Count.ToString & vbLf & String.Join(vbLf, XREF.ToArray) & vbLf)
            Dim Cola As String = "trailer{0}<</Root 1 0 R /Size {1}>>{0}startxref{0}{2}{0}%%EOF{0}"
            sw.Write(String.Format(Cola, vbLf, XREF.Count.ToString, reftable.ToString))
        End Sub

    End Class
End Namespace
