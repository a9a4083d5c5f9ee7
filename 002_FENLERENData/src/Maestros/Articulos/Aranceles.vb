Namespace Maestros.Articulos
''' <summary>
''' Customs tariff codes. Parent links a code to the broader code it belongs to.
''' </summary>
<Common.Auditable("Maestros de Artículos", "Aranceles", "Aranceles")>
Public Class Aranceles
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' The schema is fixed to "Main" instead of being read from the current preferences, as
    ''' Atributos and LineasNegocio do, so tariff codes come from that schema whatever the current
    ''' one is.
    ''' </summary>
    Public Sub New()
        Me.MaxIdLenght = 12
        Me.Schema = "Main"
        Me.TableName = "Aranceles"
        ' Parent is 12 characters long, the same as MaxIdLenght, so it can hold any ID of this
        ' table.
        Me.FieldCollection.AddText("Parent", 12, True)
        Me.FieldCollection.AddText("CodigoOficial", 10)
        Me.FieldCollection.AddText("Nombre", 2000)
        Me.FieldCollection.AddText("Descripcion", 2000)
        ' Quick search looks only in Nombre and shows only Nombre.
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Nombre As String
        Get
            Return Me.Item("Nombre")
        End Get
        Set(ByVal value As String)
            Me.Item("Nombre") = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Descripcion As String
        Get
            Return Me.Item("Descripcion")
        End Get
        Set(ByVal value As String)
            Me.Item("Descripcion") = value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Aranceles"
        ' The name filter matches anywhere in the text, while the official-code filter matches
        ' only from the start, so "01" finds the codes beginning with 01.
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, {"Nombre"})
        e.AddTextFilter("Código oficial", Pribeza.Data.SearchCondition.StartsWith, {"CodigoOficial"})
        e.AddColumn("Código oficial", "CodigoOficial")
        e.AddColumn("Nombre", "Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
