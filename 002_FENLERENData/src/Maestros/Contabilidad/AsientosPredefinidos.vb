' Defines the table of predefined accounting entries, each with a Descripcion of up to 200
' characters and an Observaciones text field given no length here. Descripcion is the quick-search
' field and the only search filter and result column. Observaciones is stored and exposed through
' its property but never searched. Both properties read and write the row through Item.
Imports System.ComponentModel

Namespace Maestros.Contabilidad
    <Common.Auditable("Maestros de Asientos Predefinidos", "AsientosPredefinidos", "AsientosPredefinidos")> _
    Public Class AsientosPredefinidos
        Inherits Common.DataTable

#Region "Constructors"
        Sub New()
            MaxIdLenght = 6

            Schema = Preferences.CurrentSchema
            TableName = "AsientosPredefinidos"

            FieldCollection.AddText("Descripcion", 200)
            ' No length is passed, unlike Descripcion, so its size is whatever AddText applies
            ' when none is given.
            FieldCollection.AddText("Observaciones")

            QuickSearchFields.Add("Descripcion")
            QuickSearchResults.Add(New Pribeza.Data.SearchResult("Descripcion"))
        End Sub

#End Region

#Region "Public Properties"
        <Browsable(False)> _
        <[ReadOnly](True)> _
        Public Property Descripcion() As String
            Get
                Return Item("Descripcion")
            End Get
            Set(ByVal value As String)
                Item("Descripcion") = value
            End Set
        End Property

        <Browsable(False)> _
        <[ReadOnly](True)> _
        Public Property Observaciones() As String
            Get
                Return Item("Observaciones")
            End Get
            Set(ByVal value As String)
                Item("Observaciones") = value
            End Set
        End Property
#End Region

#Region "Base class overrides"
        ''' <summary>
        ''' Agrega los filtros y las columnas a mostrar en la ventana de búsqueda
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
            e.Title = "Buscar Asientos predefinidos"

            e.AddTextFilter("Descripcion del asiento", Pribeza.Data.SearchCondition.Contains, "Descripcion")

            e.AddColumn("Descripción", "Descripcion")

            ' Runs after the title, filter and column are set, so the base class receives the
            ' finished search definition.
            MyBase.OnSearchBegin(e)
        End Sub
#End Region
    End Class
End Namespace
