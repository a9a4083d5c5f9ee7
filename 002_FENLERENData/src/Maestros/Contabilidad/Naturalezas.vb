Namespace Maestros.Contabilidad
''' <summary>
''' Natures of fixed assets (inmovilizado). Tipo is the option chosen in the nature window.
''' </summary>
<Common.Auditable("Maestros de Contabilidad", "Naturalezas de Inmovilizado", "Naturalezas")>
Public Class Naturalezas
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' The code is at most four characters, and the schema is read from the global preferences
    ''' once, when the table object is built.
    ''' </summary>
    Public Sub New()
        Me.MaxIdLenght = 4
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "Naturalezas"
        Me.FieldCollection.AddText("Nombre", 50)
        ' Tipo has no typed property here, so code reads and writes it through Item("Tipo").
        Me.FieldCollection.AddNumeric("Tipo")
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    ''' <summary>
    ''' Browsable(False) and ReadOnly(True) only shape how property grids show it; the setter still
    ''' writes the Nombre field through Item.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.ReadOnly(True)>
    Public Property Nombre As String
        Get
            Return Me.Item("Nombre")
        End Get
        Set(ByVal value As String)
            Me.Item("Nombre") = value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Naturalezas"
        ' The filter and column are labelled Descripción, yet both point at Nombre; Contains
        ' matches the typed text anywhere in the name.
        e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Contains, {"Nombre"})
        e.AddColumn("Descripción", "Nombre")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
