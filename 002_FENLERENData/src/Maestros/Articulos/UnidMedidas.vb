' Defines the units of measure table, just an ID and a name, with an exact-match search on the
' name.
Imports System.ComponentModel
Imports Pribeza.Data

Namespace Maestros.Articulos
<FENLEREN.Data.Common.Auditable("Maestros de Artículos", "Unidades de medida", "UnidMedidas")> _
Public Class UnidMedidas
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
        ' The parameterless constructor uses the global preferences. The other constructor takes
        ' an AppPreferences, passes its connection to the base constructor and uses its schema for
        ' the table.
        Me.New(GlobalCompoments.Preferences)
    End Sub

    Public Sub New(ByVal Preferences As Singleton.AppPreferences)
        MyBase.New(Preferences.CurrentConection)
        Me.MaxIdLenght = 2
        Me.TableName = "UnidMedidas"
        Me.Schema = Preferences.CurrentSchema

        ' The field is built as a DbFieldText and added under its name directly rather than
        ' through AddText.
        Me.FieldCollection.Add("Nombre", New DbFieldText("Nombre", 45))

    End Sub

    <[ReadOnly](True)> _
    <Browsable(False)> _
    Public Property Nombre() As String
        Get
            Return MyBase.Item("Nombre")
        End Get
        Set(ByVal value As String)
            MyBase.Item("Nombre") = value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de unidades de medida"
        e.AddTextFilter("Descripción", SearchCondition.Exacto, "Nombre")
        e.AddColumn("Descripción", "Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
