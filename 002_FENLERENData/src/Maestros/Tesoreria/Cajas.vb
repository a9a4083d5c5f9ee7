' Defines the cash boxes of the current schema. Each box has a 2-character ID, a name, an Arqueo
' amount and five 12-character accounting accounts, one per kind of payment. The properties are
' plain pass-throughs to those columns through the base class indexer, with no logic of their own.
' The search screen filters and lists boxes by Nombre, shown under the label Descripción.
Namespace Maestros.Tesoreria
<FENLEREN.Data.Common.Auditable("Maestros de Tesorería", "Cajas de tesorería", "Cajas")>
Public Class Cajas
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        ' IDs are at most 2 characters long, the same limit used by TiposPago.
        Me.MaxIdLenght = 2
        Me.TableName = "Cajas"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.FieldCollection.AddText("Nombre", 40)
        Me.FieldCollection.AddNumeric("Arqueo", 2)
        ' All five account columns are 12 characters, like the account columns in NuestrosBancos.
        ' Efectivo, Tarjeta, Talón and Otros match the labels offered for TipoCaja in TiposPago;
        ' Vales has no counterpart in that list.
        Me.FieldCollection.AddText("CuentaEfectivo", 12, True)
        Me.FieldCollection.AddText("CuentaTarjeta", 12, True)
        Me.FieldCollection.AddText("CuentaOtros", 12, True)
        Me.FieldCollection.AddText("CuentaVales", 12, True)
        Me.FieldCollection.AddText("CuentaTalon", 12, True)
    End Sub

#Region "Propiedades de clase de clase"
    ''' <summary>
    ''' Decimal pass-through to the numeric Arqueo column. Nothing in this class computes or checks
    ''' the value.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Arqueo() As Decimal
        Get
            Return Me("Arqueo")
        End Get
        Set(value As Decimal)
            Me("Arqueo") = value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(value As String)
            Me("Nombre") = value
        End Set
    End Property
    ''' <summary>
    ''' The account properties store whatever text is assigned and do not check that the account
    ''' exists.
    ''' </summary>
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaEfectivo() As String
        Get
            Return Me("CuentaEfectivo")
        End Get
        Set(value As String)
            Me("CuentaEfectivo") = value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaTarjeta() As String
        Get
            Return Me("CuentaTarjeta")
        End Get
        Set(value As String)
            Me("CuentaTarjeta") = value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaOtros() As String
        Get
            Return Me("CuentaOtros")
        End Get
        Set(value As String)
            Me("CuentaOtros") = value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaVales() As String
        Get
            Return Me("CuentaVales")
        End Get
        Set(value As String)
            Me("CuentaVales") = value
        End Set
    End Property
    <ComponentModel.ReadOnly(True), ComponentModel.Browsable(False)>
    Public Property CuentaTalon() As String
        Get
            Return Me("CuentaTalon")
        End Get
        Set(value As String)
            Me("CuentaTalon") = value
        End Set
    End Property

#End Region 'Propiedades de la clase

    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de Cajas"
        ' The label the user sees is Descripción, but both this filter and the column below work
        ' on the Nombre column.
        e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Like, "Nombre")
        e.AddColumn("Descripción", "Nombre")
        MyBase.OnSearchBegin(e)
    End Sub
End Class
End Namespace
