' Defines the payment-type master, stored in table TipoPago in the current schema with 2-character
' IDs. Besides a name, each type carries two numeric codes: TipoCaja, exposed as EnumTiposPago,
' and TipoFacturae, exposed as TiposPagoFacturaElectronica. The search screen filters by name and
' by TipoCaja, and shows TipoCaja as text through a SQL CASE expression.
Namespace Maestros.Tesoreria
<FENLEREN.Data.Common.Auditable("Maestros de Clientes", "Tipos de Pago", "TipoPago")>
Public Class TiposPago
    Inherits FENLEREN.Data.Common.DataTable
    Public Sub New()
        Me.MaxIdLenght = 2
        Me.TableName = "TipoPago"
        Me.Schema = GlobalCompoments.Preferences.CurrentSchema
        Me.FieldCollection.AddText("Nombre")
        Me.FieldCollection.AddNumeric("TipoCaja")
        Me.FieldCollection.AddNumeric("TipoFacturae")
    End Sub

#Region "Propiedades de clase de clase"
    ''' <summary>
    ''' The getter casts the stored number to the enum. The setter converts the enum to Byte before
    ''' storing it, so the value written must fit in 0 to 255.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property TipoFacturae() As TiposPagoFacturaElectronica
        Get
            Return CType(Me("TipoFacturae"), TiposPagoFacturaElectronica)
        End Get
        Set(value As TiposPagoFacturaElectronica)
            Me("TipoFacturae") = CType(value, Byte)
        End Set
    End Property
    ''' <summary>
    ''' Unlike TipoFacturae, the enum value is handed to the indexer without converting it to Byte
    ''' first.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property TipoCaja() As FENLEREN.Data.Movimientos.Tesoreria.EnumTiposPago
        Get
            Return CType(Me("TipoCaja"), Movimientos.Tesoreria.EnumTiposPago)
        End Get
        Set(value As Movimientos.Tesoreria.EnumTiposPago)
            Me("TipoCaja") = value
        End Set
    End Property
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)>
    Public Property Nombre() As String
        Get
            Return Me("Nombre")
        End Get
        Set(value As String)
            Me("Nombre") = value
        End Set
    End Property
#End Region 'Propiedades de la clase

    Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)
        e.Title = "Búsqueda de tipos de pago"
        e.AddTextFilter("Descripción", Pribeza.Data.SearchCondition.Like, "Nombre")
        ' The five labels are in the same order as the numbers 0 to 4 that the CASE column below
        ' turns into text. ResultType is set to Numeric because TipoCaja is a numeric column.
        With e.AddComboBoxFilter("Tipo en Caja", Pribeza.Data.SearchCondition.Equals, {"Ninguno", "Efectivo", "Tarjeta", "Talón", "Otros"}, "TipoCaja")
            .ResultType = Pribeza.WinForms.DbContentType.Numeric
        End With
        e.AddColumn("Descripción", "Nombre")
        ' Values 0 to 3 each get their own label, and every other value falls to ELSE. So 2 shows
        ' Tarjeta, while 4, or any unexpected value such as 7, shows Otros.
        e.AddColumn("Tipo en Caja", "CASE TipoCaja WHEN 0 THEN 'Ninguno'
                                                        WHEN 1 THEN 'Efectivo'
                                                        WHEN 2 THEN 'Tarjeta'
                                                        WHEN 3 THEN 'Talón'
                                                        ELSE 'Otros' END")
        MyBase.OnSearchBegin(e)
    End Sub

End Class
End Namespace
