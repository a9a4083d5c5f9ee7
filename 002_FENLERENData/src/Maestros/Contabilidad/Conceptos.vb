' Maps the Conceptos table in the Main schema as a list of predefined descriptions, with
' four-character ids and one 100-character Descripcion field. Descripcion is set up for quick
' search, and in the search dialog it matches by substring.
Namespace Maestros.Contabilidad
''' <summary>
''' The audit attribute files this class under the treasury masters group, even though the class is
''' declared in the accounting namespace.
''' </summary>
<FENLEREN.Data.Common.Auditable("Maestros de Tesorería", "Conceptos predefinidos", "Conceptos")> _
Public Class Conceptos
    Inherits FENLEREN.Data.Common.DataTable
    Sub New()
        Me.TableName = "Conceptos"
        Me.Schema = "Main"
        Me.MaxIdLenght = 4
        Me.FieldCollection.AddText("Descripcion", 100)
        Me.QuickSearchFields.Add("Descripcion")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Descripción", "Descripcion"))
    End Sub

    <ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.Browsable(False)> _
    Public Property Descripcion() As String
        Get
            Return Me("Descripcion")
        End Get
        Set(ByVal value As String)
            Me("Descripcion") = value
        End Set
    End Property
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de conceptos"
        e.AddTextFilter("Descripcion", Pribeza.Data.SearchCondition.Contains, "Descripcion")
        e.AddColumn("Descripcion")
        MyBase.OnSearchBegin(e)
    End Sub
End Class
End Namespace
