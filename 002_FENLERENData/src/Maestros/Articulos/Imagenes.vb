' Stores article images together with a PNG thumbnail and the format in which the full image was
' saved. The SetImage overloads are the write path. Byte arrays are decoded to a Bitmap first and
' then either kept as-is (Jpg) or re-encoded by the Bitmap overload, which fills Imagen,
' ImageFormat and, through the private ThumbNail setter, the thumbnail. Image and ThumbNail build
' new Bitmap objects from the stored bytes on every read. ProcessImage gives the same encoding
' without touching any row.
Imports System.ComponentModel
Imports System.Drawing
Imports Pribeza.Data

Namespace Maestros.Articulos
''' <summary>
''' Tabla de imágenes de artículos
''' </summary>
<FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Imágenes de artículos", "Imagenes")> _
Public Class Imagenes
    Inherits Common.DataTable

    Public Sub New()
        Me.MaxIdLenght = 10
        Me.TableName = "Imagenes"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema

        Me.FieldCollection.AddText("Articulo", 50)
        Me.FieldCollection.AddBinary("Imagen")
        Me.FieldCollection.AddBinary("ThumbNail")
        Me.FieldCollection.AddText("Titulo", 200)
        ' DefaultFunction is a lambda, so the company's DefaultImageFormat is read when the
        ' default is applied, not when this instance is built; the value is stored as a number
        ' through CInt.
        Me.FieldCollection.AddNumeric("ImageFormat").DefaultFunction = Function() CInt(GlobalCompoments.Preferences.CurrentEmpresa.DefaultImageFormat)
    End Sub

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Titulo() As String
        Get
            Return MyBase.Item("Titulo")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Titulo") = value
        End Set
    End Property

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Articulo() As String
        Get
            Return MyBase.Item("Articulo")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Articulo") = value
        End Set
    End Property


    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public ReadOnly Property ImageArray() As Byte()
        Get
            Return MyBase.Item("Imagen")
        End Get
    End Property


    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public ReadOnly Property Image() As Bitmap
        Get
            ' A missing or empty Imagen column yields Nothing instead of passing an empty stream
            ' to FromStream, which would throw.
            If ImageArray Is Nothing OrElse ImageArray.Length = 0 Then
                Return Nothing
            Else
                ' The MemoryStream stays open because GDI+ needs the source stream for the whole
                ' life of an image created by FromStream; each read decodes the bytes into a new
                ' Bitmap.
                Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(ImageArray))
            End If
        End Get
    End Property

    <[ReadOnly](True)>
    <Browsable(False)>
    Protected ReadOnly Property ThumbNailArray As Byte()
        Get
            Return Me.Item("ThumbNail")
        End Get
    End Property

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property ThumbNail() As Bitmap
        Get
            If ThumbNailArray Is Nothing OrElse ThumbNailArray.Length = 0 Then Return Nothing
            Return Bitmap.FromStream(New System.IO.MemoryStream(ThumbNailArray))
        End Get
        Private Set(ByVal value As Bitmap)
            Dim byteArr As Byte()
            Using PNGStream As New System.IO.MemoryStream
                value.Save(PNGStream, System.Drawing.Imaging.ImageFormat.Png)
                byteArr = PNGStream.ToArray
                Me.Item("ThumbNail") = byteArr
            End Using
        End Set
    End Property

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property ImageFormat() As ImageFormat
        Get
            Return MyBase.Item("ImageFormat")
        End Get
        Set(ByVal value As ImageFormat)
            MyBase.Item("ImageFormat") = value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Buscar imágen"
        ' Joins Articulos as A on Articulo = ID, so the search can filter and show the article's
        ' name; columns are qualified with Imagenes or A to tell the two tables apart.
        e.AddRelation(Me.Schema, "Articulos", "Articulo", "ID", Pribeza.Data.RelationType.Join, "A")

        ' The article description filter is offered only when the Articulo field is not already
        ' flagged IsFilter.
        If Not Me.FieldCollection.Item("Articulo").IsFilter Then
            e.AddTextFilter("Descripción de artículo", SearchCondition.Exacto, "A.Nombre")
        End If
        e.AddTextFilter("Título de la imágen", SearchCondition.Exacto, "Imagenes.Titulo")
        e.AddColumn("Titulo", "Imagenes.Titulo")
        e.AddColumn("Articulo", "A.ID")
        e.AddColumn("Descripción", "A.Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

    Public Function SetImage(ByVal Value As Byte()) As Long
        Return SetImage(Value, GlobalCompoments.Preferences.CurrentEmpresa.DefaultImageFormat)
    End Function

    ''' <summary>
    ''' Decoding the bytes first throws if they are not an image, and it also supplies the Bitmap
    ''' for the thumbnail. For Jpg, the original bytes are stored unchanged and their length is
    ''' returned. Any other format re-encodes the decoded Bitmap, so 500,000 bytes passed with Png
    ''' return the length of the new PNG data instead.
    ''' </summary>
    Public Function SetImage(ByVal Value As Byte(), ByVal Format As ImageFormat) As Long
        Using MS As New IO.MemoryStream(Value)
            Using bmp As Bitmap = System.Drawing.Image.FromStream(MS)
                Select Case Format
                    Case ImageFormat.Jpg
                        Using th As System.Drawing.Bitmap = Pribeza.Drawing.Drawing.GetThumbnail(bmp)
                            Me.ThumbNail = th
                        End Using
                        Me.ImageFormat = Format
                        MyBase.Item("Imagen") = Value
                        Return Value.Length
                    Case Else
                        ' The recursive call runs while bmp and its stream are still open, which
                        ' the Bitmap overload needs in order to save the image and build the
                        ' thumbnail.
                        Return SetImage(bmp, Format)
                End Select
            End Using
        End Using
    End Function

    Public Function SetImage(ByVal value As Drawing.Bitmap) As Long
        Return SetImage(value, GlobalCompoments.Preferences.CurrentEmpresa.DefaultImageFormat)
    End Function

    ''' <summary>
    ''' Encodes the bitmap in the requested format, with JPEG for any other value, and stores the
    ''' bytes and the format. It then builds the thumbnail from the source bitmap, not from the
    ''' encoded bytes, and returns the stored size in bytes.
    ''' </summary>
    Public Function SetImage(ByVal value As Drawing.Bitmap, ByVal Format As ImageFormat) As Long
        Dim byteArr As Byte()
        Using ImageStream As New System.IO.MemoryStream
            Select Case Format
                Case ImageFormat.Jpg
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Jpeg)
                Case ImageFormat.Gif
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Gif)
                Case ImageFormat.Tiff
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Tiff)
                Case ImageFormat.Png
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Png)
                Case Else
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Jpeg)
            End Select
            byteArr = ImageStream.ToArray
            Me.ImageFormat = Format
            Me.Item("imagen") = byteArr
        End Using
        'THUMBNAIL
        Using th As System.Drawing.Bitmap = Pribeza.Drawing.Drawing.GetThumbnail(value)
            Me.ThumbNail = th
        End Using
        Return byteArr.Length
    End Function


    ''' <summary>
    ''' Uses the same format mapping as SetImage but only returns the bytes, leaving the record and
    ''' thumbnail untouched; because it is Shared, no instance is needed.
    ''' </summary>
    Public Shared Function ProcessImage(ByVal value As Drawing.Bitmap, ByVal format As ImageFormat) As Byte()
        Using ImageStream As New System.IO.MemoryStream
            Select Case format
                Case ImageFormat.Jpg
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Jpeg)
                Case ImageFormat.Gif
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Gif)
                Case ImageFormat.Tiff
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Tiff)
                Case ImageFormat.Png
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Png)
                Case Else
                    value.Save(ImageStream, Drawing.Imaging.ImageFormat.Jpeg)
            End Select
            Return ImageStream.ToArray
        End Using
    End Function

End Class

End Namespace
