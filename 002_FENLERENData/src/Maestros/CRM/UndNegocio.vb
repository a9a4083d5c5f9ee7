Imports FENLEREN.Data.Common

Namespace Maestros.CRM
''' <summary>
''' Business-unit table referenced by CrmOportunidades.UnidadNegocio.
''' </summary>
<Auditable("Maestros de CRM", "Resultados de unidades de negocio", "CrmUndNegocio")> _
Public Class UndNegocio
    Inherits DataTable

    ''' <summary>
    ''' Sets the key length, table, schema and the single Nombre field, in that order. The Nombre
    ''' property and the search setup below both use this field name, so a rename must change all
    ''' three places.
    ''' </summary>
    Sub New()
        ' IDs of 3 characters match the 3-character UnidadNegocio field of opportunities.
        MyBase.MaxIdLenght = 3
        MyBase.TableName = "CrmUndNegocio"
        ' Schema is read from the preferences only once, when the object is built, so an existing
        ' instance keeps that schema even if the preference changes later.
        MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

        MyBase.FieldCollection.AddText("Nombre", 50)
    End Sub

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Nombre As String
        Get
            Return MyBase.Item("Nombre")
        End Get
        Set(value As String)
            MyBase.Item("Nombre") = value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
        ' The full search filters on Nombre and shows only that column. The base handler runs
        ' last, so it receives the finished settings.
        e.Title = "Búsqueda de Unidades de negocio"
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Like, "Nombre")

        e.AddColumn("Nombre")

        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
