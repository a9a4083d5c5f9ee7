' Maps returned collection receipts to the DevolucionesRecibosCobro table and sets up how those
' records are searched. The constructor registers the columns in the base FieldCollection. The
' typed properties read and write those same columns by name through the base indexer.
' OnSearchBegin builds the search screen by joining the returned receipt (alias R) and the client
' (alias C), so filters and result columns can use their fields. Column names in the constructor,
' the properties and the search must match exactly, because each one is a plain string key.
Namespace Movimientos.Tesoreria

    <FENLEREN.Data.Common.Auditable("Movimiento de Tesorería", "Devoluciones de Recibos de Cobro", "DevolucionesRecibosCobro")>
    Public Class DevolucionesRecibosCobro

        Inherits Common.DataTable

        ''' <summary>
        ''' Field sizes here must agree with the lookups that use them. For example, Cliente is 6
        ''' long, the same length as the "Desde/Hasta Cliente" filters on C.ID.
        ''' </summary>
        Public Sub New()
            Me.MaxIdLenght = 10
            Me.TableName = "DevolucionesRecibosCobro"
            Me.Schema = GlobalCompoments.Preferences.CurrentSchema
            ' The default is a lambda, so WorkDate is read when the default is taken, not when
            ' this constructor runs.
            Me.FieldCollection.AddDate("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            Me.FieldCollection.AddText("Cliente", 6)
            Me.FieldCollection.AddText("DetalleEntregas", 10)
            ' This column holds the ID of the returned receipt, which OnSearchBegin joins to
            ' RecibosCobro.ID under alias R.
            Me.FieldCollection.AddText("RecibosCobroDevuelto", 10)
            Me.FieldCollection.AddText("RecibosCobroGenerado", 10, True)
            Me.FieldCollection.AddNumeric("Gastos", 2)
            Me.FieldCollection.AddBoolean("CobrarGastosCliente")
            Me.FieldCollection.AddNumeric("Ejercicio", 0, True)
            Me.FieldCollection.AddText("Asiento", 6, True)
        End Sub

#Region "PROPIEDADES"

        ''' <summary>
        ''' Each property is a typed view over the column of the same name. Browsable(False) and
        ''' ReadOnly(True) only affect designers and property grids, so the setter still writes the
        ''' column.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Fecha As Date
            Get
                Return CDate(Me("Fecha"))
            End Get
            Set(value As Date)
                Me("Fecha") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Cliente As String
            Get
                Return CStr(Me("Cliente"))
            End Get
            Set(value As String)
                Me("Cliente") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property DetalleEntregas As String
            Get
                Return CStr(Me("DetalleEntregas"))
            End Get
            Set(value As String)
                Me("DetalleEntregas") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property RecibosCobroDevuelto As String
            Get
                Return CStr(Me("RecibosCobroDevuelto"))
            End Get
            Set(value As String)
                Me("RecibosCobroDevuelto") = value
            End Set
        End Property


        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property RecibosCobroGenerado As String
            Get
                Return CStr(Me("RecibosCobroGenerado"))
            End Get
            Set(value As String)
                Me("RecibosCobroGenerado") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Gastos As Decimal
            Get
                Return CDec(Me("Gastos"))
            End Get
            Set(value As Decimal)
                Me("Gastos") = value
            End Set
        End Property

        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property CobrarGastosCliente As Boolean
            Get
                Return CBool(Me("CobrarGastosCliente"))
            End Get
            Set(value As Boolean)
                Me("CobrarGastosCliente") = value
            End Set
        End Property

        ''' <summary>
        ''' The column is registered with 0 decimals but is exposed as Decimal, so whole numbers
        ''' round-trip unchanged.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Ejercicio As Decimal
            Get
                Return CDec(Me("Ejercicio"))
            End Get
            Set(value As Decimal)
                Me("Ejercicio") = value
            End Set
        End Property


        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Asiento As String
            Get
                Return CStr(Me("Asiento"))
            End Get
            Set(value As String)
                Me("Asiento") = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Configures the search before the base class runs it: the title, the filters, the joins
        ''' that give the R and C aliases, and the result columns.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)

            e.Title = "Búsqueda de devoluciones de recibos de cobro"
            Dim Recibos As New FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
            Dim Clientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            Dim Facturas As New FENLEREN.Data.Movimientos.Almacen.FacturasVenta
            ' One text entry is matched with Contains against both names, so a client is found by
            ' either its fiscal or its commercial name.
            e.AddTextFilter("Nombre del cliente", Pribeza.Data.SearchCondition.Contains,
                {"C.NombreFiscal", "C.NombreComercial"}) 'Añade condiciones al where en función de los campos donde puede haber filtros

            ' Filters prefixed R. or C. depend on the aliases created by AddRelation below, while
            ' the unprefixed Fecha refers to this table's own column.
            e.AddDatePickerFilter("Desde Fecha Emisión Recibo Devuelto", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, {"R.FechaEmision"})
            e.AddDatePickerFilter("Hasta Fecha Emisión Recibo Devuelto", Pribeza.Data.SearchCondition.LessThanOrEqualTo, {"R.FechaEmision"})
            e.AddDatePickerFilter("Desde Fecha Devolución", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, {"Fecha"})
            e.AddDatePickerFilter("Hasta Fecha Devolución", Pribeza.Data.SearchCondition.LessThanOrEqualTo, {"Fecha"})
            e.AddDatePickerFilter("Desde Fecha Vencimiento", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, {"R.FechaVcto"})
            e.AddDatePickerFilter("Hasta Fecha Vencimiento", Pribeza.Data.SearchCondition.LessThanOrEqualTo, {"R.FechaVcto"})
            ' Each Desde/Hasta pair forms an inclusive range, compared as text. For example,
            ' 000010 to 000020 keeps C.ID values between those codes. RelatedTable attaches a
            ' Clientes instance to the filter.
            e.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, True, 6, {"C.ID"}).RelatedTable = Clientes
            e.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessThanOrEqualTo, True, 6, {"C.ID"}).RelatedTable = Clientes
            ' The invoice range filters on R.Factura with length 10, while the result grid shows
            ' R.SuFactura instead.
            e.AddTextFilter("Desde Factura", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, True, 10, {"R.Factura"}).RelatedTable = Facturas
            e.AddTextFilter("Hasta Factura", Pribeza.Data.SearchCondition.LessThanOrEqualTo, True, 10, {"R.Factura"}).RelatedTable = Facturas
            e.AddNumericFilter("Desde Importe", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, 2, {"R.Importe"})
            e.AddNumericFilter("Hasta Importe", Pribeza.Data.SearchCondition.LessThanOrEqualTo, 2, {"R.Importe"})

            ' Left joins keep a return row even when its receipt or client has no match, and the R
            ' and C fields then come back NULL.
            e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "RecibosCobro", "RecibosCobroDevuelto", "ID", Pribeza.Data.RelationType.LeftJoin, "R")
            e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", Pribeza.Data.RelationType.LeftJoin, "C")

            e.AddColumn("Nº de Factura", "R.SuFactura") 'campos para la tabla que muestra el resultado en pantalla
            e.AddColumn("Fecha Emisión", "R.FechaEmision") 'campos para la tabla que muestra el resultado en pantalla

            e.AddColumn("Fecha Vencimiento", "R.FechaVcto") 'campos para la tabla que muestra el resultado en pantalla
            e.AddColumn("Cliente", "C.ID") 'campos para la tabla que muestra el resultado en pantalla
            e.AddColumn("Nombre Fiscal", "C.NombreFiscal") 'campos para la tabla que muestra el resultado en pantalla
            e.AddColumn("Nombre Comercial", "C.NombreComercial") 'campos para la tabla que muestra el resultado en pantalla
            e.AddColumn("Importe Recibo Devuelto", "R.Importe") 'campos para la tabla que muestra el resultado en pantalla

            ' The base handler is called last, after the title, filters, relations and columns are
            ' in place.
            MyBase.OnSearchBegin(e)
        End Sub

    End Class

End Namespace
