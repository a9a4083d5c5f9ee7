' Defines the article families table: a name plus sales and purchase account codes, each with a
' 200-character comment, exposed as typed properties over the base table's named columns. The
' constructor also registers Nombre for quick search. OnSearchBegin sets up the full search on the
' same column before the base class handles the event.
Imports System.ComponentModel
Imports Pribeza.Data

Namespace Maestros.Articulos
''' <summary>
''' Tabla de Familias de Artículos
''' </summary>
<FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Familias", "Familias")> _
Public Class Familias
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Creamos una nueva instancia a la tabla familias de la base de datos
    ''' </summary>
    Public Sub New()
        ' Familias is the only table in this group that sets FixedLenght to True, together with a
        ' six-character MaxIdLenght.
        Me.MaxIdLenght = 6
        Me.FixedLenght = True
        Me.TableName = "Familias"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema

        'AÑADIMOS LOS CAMPOS DE LA TABLA
        Me.FieldCollection.AddText("Nombre", 50)
        Me.FieldCollection.AddText("CuentaVentas", 12, True)
        Me.FieldCollection.AddText("ComentCtaVentas", 200)
        Me.FieldCollection.AddText("CuentaCompras", 12, True)
        Me.FieldCollection.AddText("ComentCtaCompras", 200)

        'AÑADIMOS LOS CAMPOS DE ACCESO RAPIDO
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    ''' <summary>
    ''' Each property below only passes through to the column of the same name; its attributes
    ''' affect only designers and property grids.
    ''' </summary>
    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property Nombre() As String
        Get
            Return MyBase.Item("Nombre")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Nombre") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property CuentaVentas() As String
        Get
            Return MyBase.Item("CuentaVentas")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CuentaVentas") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property ComentCtaVentas() As String
        Get
            Return MyBase.Item("ComentCtaVentas")
        End Get
        Set(ByVal value As String)
            MyBase.Item("ComentCtaVentas") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property CuentaCompras() As String
        Get
            Return MyBase.Item("CuentaCompras")
        End Get
        Set(ByVal value As String)
            MyBase.Item("CuentaCompras") = value
        End Set
    End Property

    <Browsable(False)> _
    <System.ComponentModel.ReadOnlyAttribute(True)> _
    Public Property ComentCtaCompras() As String
        Get
            Return MyBase.Item("ComentCtaCompras")
        End Get
        Set(ByVal value As String)
            MyBase.Item("ComentCtaCompras") = value
        End Set
    End Property

    ''' <summary>
    ''' Fills the event arguments with a title, an exact-match text filter on Nombre and a Nombre
    ''' result column. It then calls the base, so the base sees the arguments already filled in.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de familias"
        e.AddTextFilter("Nombre", SearchCondition.Exacto, "Nombre")
        e.AddColumn("Nombre")

        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
