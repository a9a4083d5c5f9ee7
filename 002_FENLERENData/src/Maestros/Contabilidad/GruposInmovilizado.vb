' Defines the table of fixed-asset groups, with fixed-length IDs of 3 characters and a
' 50-character Nombre. Nombre is the quick-search field and result. The Nombre property maps to it
' through Item, and OnSearchBegin adds a contains filter and a result column on it before calling
' the base handler.
Imports System.ComponentModel

Namespace Maestros.Contabilidad
    <Common.Auditable("Maestros de Contabilidad", "Grupos de Inmovilizado", "GruposInmovilizado")> _
    Public Class GruposInmovilizado
        Inherits Common.DataTable

#Region "Constructors"
        Sub New()
            FixedLenght = True
            MaxIdLenght = 3
            Schema = Preferences.CurrentSchema
            TableName = "GruposInmovilizado"

            ' At 50 characters this is wider than the 45 used for Nombre in the customer sector
            ' and zone tables.
            FieldCollection.AddText("Nombre", 50)

            QuickSearchFields.Add("Nombre")
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
        End Sub
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Hidden and read-only in property grids; the value still changes through the setter.
        ''' </summary>
        <ComponentModel.Browsable(False)> _
        <ComponentModel.ReadOnly(True)> _
        Public Property Nombre() As String
            Get
                Return Me.Item("Nombre")
            End Get

            Set(ByVal value As String)
                Me.Item("Nombre") = value
            End Set
        End Property
#End Region

#Region "Base Class Overrides"
        ''' <summary>
        ''' Agrega los filtros y las columnas a mostrar en la ventana de búsqueda
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
            e.Title = "Búsqueda de grupos de inmovilizado"
            ' Criterios de búsqueda
            e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, "Nombre")

            ' Columnas a mostrar
            e.AddColumn("Nombre")

            MyBase.OnSearchBegin(e)
        End Sub

#End Region

    End Class
End Namespace
