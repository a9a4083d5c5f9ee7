' Maps the TarjetasDescuento table of discount cards, each with a name, a percentage discount and
' a net discount, under IDs of at most 3 characters. Property names differ from the stored field
' names: DtoPorcentaje reads Porcentaje and DtoNeto reads Neto. The search override uses the
' stored names for its filter and columns.
Imports FENLEREN.Data.Common

Namespace Maestros.Otros
<Auditable("Otros Maestros", "Tarjetas de descuento", "TarjetasDescuento")> _
Public Class TarjetasDescuento
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        Me.TableName = "TarjetasDescuento"
        Me.MaxIdLenght = 3
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.FieldCollection.AddText("Nombre", 50)
        Me.FieldCollection.AddNumeric("Porcentaje", 2)
        Me.FieldCollection.AddNumeric("Neto", 2)
    End Sub
    ''' <summary>
    ''' Descripción corta de la tarjeta
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property Nombre() As String
        Get
            Return CStr(Me.Item("Nombre"))
        End Get
        Set(ByVal Value As String)
            Me.Item("Nombre") = Value
        End Set
    End Property
    ''' <summary>
    ''' Descuento (comercial) para los productos con descuento en porcentaje
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property DtoPorcentaje() As Object
        Get
            ' Returns the stored value as is, without the CDec conversion that DtoNeto applies.
            ' Callers get whatever Item holds and must convert it themselves.
            Return Me.Item("Porcentaje")
        End Get
        Set(ByVal Value As Object)
            Me.Item("Porcentaje") = Value
        End Set
    End Property
    ''' <summary>
    ''' Descuento neto a aplicar a los productos con descuento neto
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.ReadOnly(True)> _
    Public Property DtoNeto() As Decimal
        Get
            Return CDec(Me.Item("Neto"))
        End Get
        Set(ByVal Value As Decimal)
            Me.Item("Neto") = Value
        End Set
    End Property

    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Buscar Tarjetas descuento"
        e.AddTextFilter("Nombre", Pribeza.Data.SearchCondition.BeginWith, "Nombre")
        e.AddColumn("Nombre")
        ' The %DTO and Descuento Neto columns point at the stored field names, not at the property
        ' names.
        e.AddColumn("%DTO", "Porcentaje")
        e.AddColumn("Descuento Neto", "Neto")
        MyBase.OnSearchBegin(e)
    End Sub


End Class
End Namespace
