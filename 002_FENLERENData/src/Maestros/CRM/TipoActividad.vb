' Defines a master table of activity types, stored in CrmTipoActividad under the current schema
' with a single 50-character Nombre field. It also sets up the search dialog, which filters on
' name and shows only the name column.
Namespace Maestros.CRM
<FENLEREN.Data.Common.Auditable("Maestros de CRM", "Resultados de unidades de negocio", "CrmTipoActividad")> _
Public Class TipoActividad
    Inherits FENLEREN.Data.Common.DataTable
    Sub New()
        Me.MaxIdLenght = 3
        Me.TableName = "CrmTipoActividad"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.FieldCollection.AddText("Nombre", 50)

    End Sub

    <ComponentModel.Browsable(False)> <ComponentModel.ReadOnly(True)> _
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(ByVal value As String)
            Me("Nombre") = value
        End Set
    End Property
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Tipo de Actividad"
        ' EqualTo only returns exact name matches, while the accounting masters filter by
        ' substring.
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.EqualTo, "Nombre")
        e.AddColumn("Nombre")
        MyBase.OnSearchBegin(e)
    End Sub
End Class
End Namespace
