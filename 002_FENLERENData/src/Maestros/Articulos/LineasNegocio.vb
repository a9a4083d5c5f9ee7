Namespace Maestros.Articulos
''' <summary>
''' Business lines an article can belong to (Articulos.LineaNegocio).
''' </summary>
<Common.Auditable("Maestros de Artículos", "Líneas de Negocio", "LineasNegocio")>
Public Class LineasNegocio
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
        ' This is the only master among these classes that sets FixedLenght to False; the others
        ' leave it at the base class value.
        Me.FixedLenght = False
        ' Codes are up to 4 characters, and the schema is taken from the global preferences when
        ' the instance is built.
        Me.MaxIdLenght = 4
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "LineasNegocio"
        Me.FieldCollection.AddText("Nombre", 200)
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

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Líneas de Negocio"
        ' "Descripción" is only the label; the filter and the column both use the Nombre field.
        e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Contains, {"Nombre"})
        e.AddColumn("Descripción", "Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
