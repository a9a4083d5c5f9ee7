' Defines the machine-type lookup table in the current schema, with 4-character IDs and a name
' used for quick search and the search screen. Maquinas stores these IDs in its Tipo column and
' joins to this table to show the name.
Namespace Maestros.Produccion
<FENLEREN.Data.Common.Auditable("Maestros de Producción", "Tipos de Máquina", "TipoMaquinas")>
Public Class TipoMaquinas
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        Me.TableName = "TipoMaquinas"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.MaxIdLenght = 4
        Me.FieldCollection.AddText("Nombre", 200)
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub
#Region "Propiedades"
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(ByVal Value As String)
            Me("Nombre") = Value
        End Set
    End Property
#End Region
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Tipos de máquina"
        ' Only this table is queried, so the unqualified Nombre is unambiguous, unlike the joined
        ' search in Maquinas.
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Like, "Nombre")
        e.AddColumn("Nombre")
        MyBase.OnSearchBegin(e)
    End Sub
End Class
End Namespace
