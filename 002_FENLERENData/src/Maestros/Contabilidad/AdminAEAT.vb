' Maps the AdmHacienda table as a master of tax administrations, with ids of up to five characters
' and a 60-character Nombre. The name is registered both for quick search and for the full search
' dialog, where any record whose name contains the typed text is matched.
Namespace Maestros.Contabilidad
<FENLEREN.Data.Common.Auditable("Maestros de Contabilidad", "Administraciones de Hacienda", "AdmHacienda")> _
Public Class AdminAEAT
    Inherits FENLEREN.Data.Common.DataTable

    Sub New()
        Me.MaxIdLenght = 5
        Me.TableName = "AdmHacienda"
        ' The schema is fixed to Main here and is not read from the current preferences as in the
        ' tables that use CurrentSchema.
        Me.Schema = "Main"
        Me.FieldCollection.AddText("Nombre", 60)
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    <ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.Browsable(False)> _
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(ByVal value As String)
            Me("Nombre") = value
        End Set
    End Property
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de administraciones de Hacienda"
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, "Nombre")
        e.AddColumn("Nombre")
        MyBase.OnSearchBegin(e)
    End Sub
End Class
End Namespace
