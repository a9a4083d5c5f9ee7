' Defines the risk companies table, a three-character ID and a name, with both quick search and
' the search dialog working on the name.
Imports System.ComponentModel
Imports Pribeza.Data

Namespace Maestros.Clientes
<FENLEREN.Data.Common.Auditable("Esquema Principal", "Compañias de Riesgo", "CompañiasRiesgo")> _
Public Class CompañiasRiesgo
    Inherits FENLEREN.Data.Common.DataTable

    Public Sub New()
        Me.MaxIdLenght = 3
        Me.TableName = "CompañiasRiesgo"
        ' The schema is the fixed name Main, not the current schema from preferences that the
        ' other tables here use.
        Me.Schema = "Main"

        Me.FieldCollection.AddText("Nombre", 50)
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New SearchResult("Nombre"))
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

    ''' <summary>
    ''' Sets the title, the exact filter and the result column on Nombre before the base call.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Buscar compañías de riesgo"
        e.AddTextFilter("Nombre Compañía", SearchCondition.Exacto, "Nombre")
        e.AddColumn("Nombre Compañía", "Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
