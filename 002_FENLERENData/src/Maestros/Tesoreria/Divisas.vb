' Defines the currency master in the fixed Main schema. Each currency has a 3-character ID, a name
' and an exchange rate. The search screen lists currencies with the rate shown to 8 decimals.
Namespace Maestros.Tesoreria
<FENLEREN.Data.Common.Auditable("Maestros de Tesorería", "Maestro de Divisas", "Divisas")>
Public Class Divisas
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        Me.MaxIdLenght = 3
        Me.TableName = "Divisas"
        ' The schema is fixed to Main, as in Bancos, so the same currency list is read whatever
        ' the current schema is.
        Me.Schema = "Main"
        Me.FieldCollection.AddText("Nombre", 60)
        Me.FieldCollection.AddNumeric("TipoCambio", 8)
    End Sub

#Region "Propiedades de clase de clase"
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(value As String)
            Me("Nombre") = value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property TipoCambio() As Decimal
        Get
            Return Me("TipoCambio")
        End Get
        Set(value As Decimal)
            Me("TipoCambio") = value
        End Set
    End Property
#End Region 'Propiedades de clase

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Divisas"
        e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Like, "Nombre")
        e.AddColumn("Descripción", "Nombre")
        ' AddColumn returns the column it adds. The With block sets that column to show 8
        ' decimals, matching the 8 given to AddNumeric for TipoCambio in the constructor.
        With e.AddColumn("Tipo de Cambio", "TipoCambio")
            .Format.Decimals = 8
        End With
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
