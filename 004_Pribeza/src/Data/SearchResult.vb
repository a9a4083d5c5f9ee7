' Describes one result column of a search: its title, the field expression to select, an optional
' alias, its alignment and its display format. Every constructor funnels into the four-argument
' one, which defaults the alias to empty and the alignment to Left.
Imports System.Windows.Forms

Namespace Data
    Public Class SearchResult
        Private Campo As String = ""
        Public Property Title As String
        Public Property Align As HorizontalAlignment
        Public Property [Alias] As String
        Public Property Format As New ResultFormat

        ''' <summary>
        ''' The single argument is used as both the title and the field name.
        ''' </summary>
        Public Sub New(ByVal FieldName As String)
            Me.New(FieldName, FieldName)
        End Sub
        Public Sub New(ByVal Title As String, ByVal FieldName As String)
            Me.New(Title, FieldName, String.Empty, HorizontalAlignment.Left)
        End Sub
        Public Sub New(ByVal Title As String, ByVal FieldName As String, ByVal Align As HorizontalAlignment)
            Me.New(Title, FieldName, String.Empty, Align)
        End Sub
        Public Sub New(ByVal Title As String, ByVal FieldName As String, ByVal [Alias] As String)
            Me.New(Title, FieldName, [Alias], HorizontalAlignment.Left)
        End Sub
        Public Sub New(ByVal Title As String, ByVal FieldName As String, ByVal [Alias] As String, ByVal Align As HorizontalAlignment)
            Me.Title = Title
            Campo = FieldName
            Me.Alias = [Alias]
            Me.Align = Align
        End Sub
        Public Property FieldName As String
            Get
                Return Campo
            End Get
            Set(ByVal value As String)
                Campo = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the select-list entry: ("Nombre", "C.Nombre", "Cliente") gives C.Nombre as
        ''' Cliente, while a null or empty alias gives the field alone.
        ''' </summary>
        Friend Function GetFieldName() As String
            If Not String.IsNullOrEmpty([Alias]) Then
                Return Campo & " as " & [Alias]
            Else
                Return Campo
            End If
        End Function


        ''' <summary>
        ''' Defaults are two decimals, digit grouping on, short dates and no custom format.
        ''' </summary>
        Public Class ResultFormat
            Public Property Decimals As Byte = 2
            Public Property GroupDigist As Boolean = True
            Public Property DateFormat As DateFormat = DateFormat.ShortDate
            Public Property CustomFormat As String = String.Empty
        End Class
    End Class
End Namespace
