' Maps one barcode row of an article and optional variant to typed properties, and lets a caller
' load that row by the barcode rather than by its ID. The constructor declares the columns in the
' base field collection. Each property reads or writes the column of the same name through the
' base Item indexer. ReadCodBarras resolves the barcode to an ID with one scalar query and then
' hands over to the base Read.
Imports System.ComponentModel

Namespace Maestros.Articulos
<FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Códigos de Barras", "CodBarras")> _
Public Class CodBarras
    Inherits Data.Common.DataTable

    Public Sub New()
        MyBase.New()
        MyBase.MaxIdLenght = 8
        MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema
        MyBase.TableName = "CodBarras"

        'Campos
        Me.FieldCollection.AddText("Articulo", 50).IsForeignKey = True
        Me.FieldCollection.AddText("Variante", 4, True).IsForeignKey = True
        Me.FieldCollection.AddNumeric("SortIndex")
        Me.FieldCollection.AddText("CodBarras", 40)
        Me.FieldCollection.AddText("UdMedida", 2)
        Me.FieldCollection.AddNumeric("Unidades")
    End Sub

    ''' <summary>
    ''' Browsable(False) hides the property from property grids, and ReadOnly(True) marks it
    ''' read-only for designers; code can still assign it through the setter.
    ''' </summary>
    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property CodigoBarras() As String
        Get
            Return MyBase.Item("CodBarras")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CodBarras") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property Articulo() As String
        Get
            Return MyBase.Item("Articulo")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Articulo") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property SortIndex() As Integer
        Get
            Return MyBase.Item("SortIndex")
        End Get
        Set(ByVal value As Integer)
            MyBase.Item("SortIndex") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property UdMedida() As String
        Get
            Return MyBase.Item("UdMedida")
        End Get
        Set(ByVal value As String)
            MyBase.Item("UdMedida") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property Unidades() As Decimal
        Get
            Return MyBase.Item("Unidades")
        End Get
        Set(ByVal value As Decimal)
            MyBase.Item("Unidades") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property Variante() As String
        Get
            Return MyBase.Item("Variante")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Variante") = value
        End Set
    End Property

    Public Function ReadCodBarras(ByVal CodBarras As String) As Boolean
        Dim Query As String = String.Format _
            ("SELECT ID FROM {0} WHERE CodBarras = @CodBarras", Me.SQLTableName())
        Dim ID As String
        ID = MyBase.ICONN.ExecuteScalar(Query, MyBase.ICONN.NewParameter("@CodBarras", CodBarras))
        ' IsNullOrEmpty covers both a Nothing and an empty result from the scalar query; for
        ' example, an unknown code "123" gives an empty ID and takes the Clear branch.
        If Not String.IsNullOrEmpty(ID) Then
            Return Me.Read(ID)
        Else
            Me.Clear()
            Return True
        End If
    End Function

End Class
End Namespace
