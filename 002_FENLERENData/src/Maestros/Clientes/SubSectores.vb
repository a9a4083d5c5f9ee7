' Maps the SubSectores table in the current schema to a record with a single 45-character Nombre
' column. Both the quick search and the full search use that column.
Namespace Maestros.Clientes

    ''' <summary>
    ''' Clase que representa a un Sub-Sector de Actividad
    ''' </summary>
    ''' 
    <Common.Auditable("Maestros de Clientes", "Sub-Sectores de Actividad", "SubSectores")>
    Public Class SubSectores
        Inherits Common.DataTable

#Region "Constructores"

        ''' <summary>
        ''' Construye una nueva instancia de SubSectores
        ''' </summary>
        ''' 
        Public Sub New()
            MaxIdLenght = 6 : TableName = "SubSectores" : Schema = GlobalCompoments.Preferences.CurrentSchema

            ' Unlike the other tables, the field is added as a DbFieldText object keyed by its
            ' name rather than through AddText.
            FieldCollection.Add("Nombre", New Pribeza.Data.DbFieldText("Nombre", 45))

            QuickSearchFields.Add("Nombre")
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))

        End Sub

#End Region

#Region "Propiedades"

        ''' <summary>
        ''' Obtiene o establece el nombre del subsector
        ''' </summary>
        ''' 
        <ComponentModel.Browsable(False)> _
        <ComponentModel.[ReadOnly](True)> _
        Public Property Nombre As String
            Get
                Return Me.Item("Nombre")
            End Get
            Set(ByVal value As String)
                Me.Item("Nombre") = value
            End Set
        End Property

#End Region

#Region "Eventos"

        Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)

            e.Title = "Búsqueda de subsector"
            ' The full search filters on Nombre and shows it under the caption Descripción.
            e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Contains, "Nombre")
            e.AddColumn("Descripción", "Nombre")

            MyBase.OnSearchBegin(e)

        End Sub

#End Region

    End Class

End Namespace
