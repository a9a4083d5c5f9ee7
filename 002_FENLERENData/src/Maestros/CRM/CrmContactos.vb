' Maps a CRM table with IDs of up to four characters and a single 50-character Nombre field to a
' typed property. It also sets up its search dialog to filter and list by that field.
Imports FENLEREN.Data.Common

Namespace Maestros.CRM
<Auditable("Maestros de CRM", "Contactos de clientes potenciales", "CrmContactos")> _
Public Class CrmContactos
    Inherits DataTable

    Sub New()
        MyBase.MaxIdLenght = 4
        MyBase.TableName = "CrmContactos"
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
        e.Title = "Búsqueda de Tipos de Contacto"
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Like, "Nombre")

        e.AddColumn("Nombre")

        ' The filter and column are added before the base handler runs, so they are already in
        ' place when it does.
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
