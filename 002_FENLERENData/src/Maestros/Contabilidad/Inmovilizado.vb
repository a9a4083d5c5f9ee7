Namespace Maestros.Contabilidad
''' <summary>
''' Fixed-asset records (fichas de inmovilizado), with IDs of up to 6 characters. Naturaleza, Grupo
''' and TablaAmortizacion point to their masters; CuentaInmovilizado, CuentaAmortizacion and CuentaGasto to the
''' chart of accounts, and Proveedor to the supplier it was bought from.
''' </summary>
<FENLEREN.Data.Common.Auditable("Maestros de Contabilidad", "Fichas de Inmovilizado", "Inmovilizado")> _
Public Class Inmovilizado
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Proveedor is 6 characters, the same as MaxIdLenght in Proveedores, and the three accounts
    ''' are 12, the same as the supplier's account fields, so a full code of either kind fits.
    ''' </summary>
    Sub New()
        Me.MaxIdLenght = 6
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.TableName = "Inmovilizado"
        Me.FieldCollection.AddText("Nombre", 200)
        Me.FieldCollection.AddNumeric("Tipo")
        Me.FieldCollection.AddText("Naturaleza", 3, True)
        Me.FieldCollection.AddText("Grupo", 3, True)
        Me.FieldCollection.AddText("TablaAmortizacion", 5, True)
        ' The three dates are added with the same arguments as FechaUltCompra in Proveedores;
        ' FechaAlta gets no default function here, unlike the supplier's, which defaults to today.
        Me.FieldCollection.AddDate("FCompra", False, True)
        Me.FieldCollection.AddDate("FechaAlta", False, True)
        Me.FieldCollection.AddDate("FechaBaja", False, True)
        Me.FieldCollection.AddNumeric("ImporteCompra")
        Me.FieldCollection.AddNumeric("ValorResidual")
        Me.FieldCollection.AddNumeric("Coeficiente")
        Me.FieldCollection.AddText("CuentaInmovilizado", 12, True)
        Me.FieldCollection.AddText("CuentaAmortizacion", 12, True)
        Me.FieldCollection.AddText("CuentaGasto", 12, True)
        Me.FieldCollection.AddText("Proveedor", 6, True)
        Me.FieldCollection.AddText("Observaciones")
        Me.QuickSearchFields.Add("Nombre")
        Me.QuickSearchResults.Add(New Pribeza.Data.SearchResult("Nombre"))
    End Sub

    <ComponentModel.ReadOnly(True)> _
    <System.ComponentModel.Browsable(False)> _
    Public Property Nombre() As String
        Get
            ' Me("Nombre") goes through the default Item property, as Me.Item does in the other
            ' masters.
            Return Me("Nombre")
        End Get
        Set(ByVal value As String)
            Me("Nombre") = value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de fichas de inmovilizado"
        ' This uses the overload that takes a single field name instead of an array; the account
        ' filter matches from the start, so "2" lists every asset whose account begins with 2.
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.Contains, "Nombre")
        e.AddTextFilter("Cuenta", Pribeza.Data.SearchCondition.StartsWith, "CuentaInmovilizado")
        ' Columns are given by field name only, with no separate label.
        e.AddColumn("Nombre")
        e.AddColumn("CuentaInmovilizado")
        e.AddColumn("FechaAlta")
        e.AddColumn("ImporteCompra")
        MyBase.OnSearchBegin(e)
    End Sub
End Class
End Namespace
