' Maps TablasAmortizacion as a master of depreciation tables, with fixed five-character ids. Each
' record holds a Nombre, a decimal Coeficiente and a PeriodoMax period count. The search dialog
' filters on name, and on lower bounds for both numbers, then lists all three fields as columns.
Namespace Maestros.Contabilidad
<FENLEREN.Data.Common.Auditable("Maestros de Contabilidad", "Tablas de amotización de Inmovilizado", "TablasAmortizacion")> _
Public Class TablasAmortizacion
    Inherits FENLEREN.Data.Common.DataTable

    Sub New()
        ' FixedLenght True, unlike the variable-length PGC ids, and MaxIdLenght 5 fix the id size
        ' at five characters.
        Me.FixedLenght = True
        Me.MaxIdLenght = 5
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "TablasAmortizacion"
        Me.FieldCollection.AddText("Nombre", 60)
        Me.FieldCollection.AddNumeric("Coeficiente")
        Me.FieldCollection.AddNumeric("PeriodoMax")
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
    Public Property Coeficiente As Decimal
        Get
            Return Me("Coeficiente")
        End Get
        Set(value As Decimal)
            Me("Coeficiente") = value
        End Set
    End Property
    ''' <summary>
    ''' The stored value is converted to Short on read, so it must fit in the range of a 16-bit
    ''' integer.
    ''' </summary>
    Public Property PeriodoMax As Short
        Get
            Return Me("PeriodoMax")
        End Get
        Set(value As Short)
            Me("PeriodoMax") = value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de tablas de amortización"
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.EqualTo, "Nombre")
        ' Both numeric filters are lower bounds. Entering 10 for Coeficiente keeps tables whose
        ' coefficient is 10 or more.
        e.AddNumericFilter("Coeficiente", Pribeza.Data.SearchCondition.GreaterOrEqual, "coeficiente")
        e.AddNumericFilter("Periodo Máximo", Pribeza.Data.SearchCondition.GreaterOrEqual, "PeriodoMax")
        e.AddColumn("Nombre")
        e.AddColumn("Coeficiente")
        e.AddColumn("PeriodoMax")
        MyBase.OnSearchBegin(e)
    End Sub
End Class
End Namespace
