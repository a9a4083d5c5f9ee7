' Maps payment receipts in the RecibosPago table and provides their search and a per-invoice
' listing. Each receipt is tied to an invoice by Factura and to a supplier or creditor by the
' Proveedor/EsAcreedor pair. The constructor registers the columns, and the typed properties read
' and write them by name through the base indexer; Pendiente is computed in memory as Importe
' minus Pagado. OnSearchBegin builds a search fixed to the current Ejercicio that opens on pending
' receipts, joining payment methods (alias F) and Proveedores. ListRecibos is a shared query that
' returns the due dates of one invoice as a reader.
Imports System.ComponentModel

Namespace Movimientos.Tesoreria

    <FENLEREN.Data.Common.Auditable("Movimiento de Tesorería", "Recibos de Pago", "RecibosPago")>
    Public Class RecibosPago

        Inherits Common.DataTable


        ''' <summary>
        ''' Factura is 6 characters here, matching the 6-length invoice range filters in
        ''' OnSearchBegin.
        ''' </summary>
        Public Sub New()
            Me.MaxIdLenght = 10
            Me.TableName = "RecibosPago"
            Me.Schema = GlobalCompoments.Preferences.CurrentSchema
            Me.FieldCollection.AddNumeric("Ejercicio", True)
            Me.FieldCollection.AddText("Factura", 6, True)
            Me.FieldCollection.AddText("SuFactura", 50, False)
            Me.FieldCollection.AddDate("FechaEmision").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            Me.FieldCollection.AddDate("FechaVcto").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
            Me.FieldCollection.AddNumeric("NumeroVcto")
            Me.FieldCollection.AddBoolean("EsAcreedor")
            Me.FieldCollection.AddText("Proveedor", 6)
            Me.FieldCollection.AddText("IBAN", 40)
            Me.FieldCollection.AddText("Banco", 4, True)
            Me.FieldCollection.AddText("FPago", 3)
            Me.FieldCollection.AddText("Concepto", 140)
            Me.FieldCollection.AddText("Observaciones", 2000)
            Me.FieldCollection.AddNumeric("Importe", 2)
            Me.FieldCollection.AddNumeric("Pagado", 2)
            ' The Pendiente column is marked read-only in the field collection. The Pendiente
            ' property below does not read this column; it recomputes the value.
            Me.FieldCollection.AddNumeric("Pendiente", 2).ReadOnly = True
        End Sub

#Region "PROPIEDADES"

        ''' <summary>
        ''' DirectCast to Nullable(Of Short) gives Nothing when the column holds Nothing, and a
        ''' boxed Short unboxes directly.
        ''' </summary>
        <System.ComponentModel.Browsable(False)>
        <System.ComponentModel.ReadOnly(True)>
        Public Property Ejercicio As Nullable(Of Short)
            Get
                Return DirectCast(Me("Ejercicio"), Nullable(Of Short))
            End Get
            Set(value As Nullable(Of Short))
                Me("Ejercicio") = value
            End Set
        End Property


        <Browsable(False), [ReadOnly](True)>
        Public Property Factura As String
            Get
                Return CStr(Me("Factura"))
            End Get
            Set(value As String)
                Me("Factura") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property SuFactura As String
            Get
                Return CStr(Me("SuFactura"))
            End Get
            Set(value As String)
                Me("SuFactura") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property FechaEmision As Date
            Get
                Return CDate(Me("FechaEmision"))
            End Get
            Set(value As Date)
                Me("FechaEmision") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property FechaVcto As Date
            Get
                Return CDate(Me("FechaVcto"))
            End Get
            Set(value As Date)
                Me("FechaVcto") = value
            End Set
        End Property

        ''' <summary>
        ''' CByte limits the due-date number to 0–255, so a larger stored value raises an
        ''' OverflowException.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)>
        Public Property NumeroVcto As Byte
            Get
                Return CByte(Me("NumeroVcto"))
            End Get
            Set(value As Byte)
                Me("NumeroVcto") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property EsAcreedor As Boolean
            Get
                Return CBool(Me("EsAcreedor"))
            End Get
            Set(value As Boolean)
                Me("EsAcreedor") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Proveedor As String
            Get
                Return CStr(Me("Proveedor"))
            End Get
            Set(value As String)
                Me("Proveedor") = value
            End Set
        End Property

        ''' <summary>
        ''' The property is spelled IBan but reads and writes the IBAN column.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)>
        Public Property IBan As String
            Get
                Return CStr(Me("IBAN"))
            End Get
            Set(value As String)
                Me("IBAN") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Banco As String
            Get
                Return CStr(Me("Banco"))
            End Get
            Set(value As String)
                Me("Banco") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property FPago As String
            Get
                Return CStr(Me("FPago"))
            End Get
            Set(value As String)
                Me("FPago") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Concepto As String
            Get
                Return CStr(Me("Concepto"))
            End Get
            Set(value As String)
                Me("Concepto") = value
            End Set
        End Property


        <Browsable(False), [ReadOnly](True)>
        Public Property Observaciones As String
            Get
                Return CStr(Me("Observaciones"))
            End Get
            Set(value As String)
                Me("Observaciones") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Importe As Decimal
            Get
                Return CDec(Me("Importe"))
            End Get
            Set(value As Decimal)
                Me("Importe") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property Pagado As Decimal
            Get
                Return CDec(Me("Pagado"))
            End Get
            Set(value As Decimal)
                Me("Pagado") = value
            End Set
        End Property

        ''' <summary>
        ''' Derived from the current Importe and Pagado values rather than the stored column, so it
        ''' follows in-memory edits. For example, Importe 150.00 and Pagado 100.00 give 50.00.
        ''' </summary>
        Public ReadOnly Property Pendiente() As Decimal
            Get
                Return Importe - Pagado
            End Get
        End Property

#End Region

#Region "MÉTODOS"

        ''' <summary>
        ''' Configures the search before the base class runs it. It fixes the fiscal year,
        ''' preselects pending receipts and joins payment methods and third parties so their names
        ''' can be filtered and shown.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As Pribeza.Data.SearchEventArgs)

            e.Title = "Búsqueda de recibos de Pago"
            ' The invoice lookup gets the current Ejercicio before it is attached to the invoice
            ' range filters.
            Dim Facturas As New FENLEREN.Data.Movimientos.Contabilidad.FacturasRecibidas
            Facturas.Ejercicio = GlobalCompoments.Preferences.CurrentEjercicio

            ' The unqualified NombreFiscal/NombreComercial come from the Proveedores join below,
            ' which has no alias. F.Nombre relies on the F alias of the FPagos join.
            e.AddTextFilter("Nombre del Proveedor / Acreedor", Pribeza.Data.SearchCondition.Contains, {"NombreFiscal", "NombreComercial"}) 'Añade condiciones al where en función de los campos donde puede haber filtros
            e.AddTextFilter("Nombre de la forma de pago", Pribeza.Data.SearchCondition.Contains, {"F.Nombre"})

            e.AddDatePickerFilter("Desde Fecha Emisión", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, {"FechaEmision"})
            e.AddDatePickerFilter("Hasta Fecha Emisión", Pribeza.Data.SearchCondition.LessThanOrEqualTo, {"FechaEmision"})
            e.AddDatePickerFilter("Desde Fecha Vencimiento", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, {"FechaVcto"})
            e.AddDatePickerFilter("Hasta Fecha Vencimiento", Pribeza.Data.SearchCondition.LessThanOrEqualTo, {"FechaVcto"})

            ' This hidden filter is pre-filled with the current Ejercicio, so results are
            ' restricted to that year and the user does not see the condition.
            Dim FiltroEjercicio As Pribeza.Data.SearchNumericField = e.AddNumericFilter("Ejercicio Factura", Pribeza.Data.SearchCondition.EqualTo, {"Ejercicio"})
            FiltroEjercicio.Result = CDec(GlobalCompoments.Preferences.CurrentEjercicio)
            FiltroEjercicio.Hidden = True

            e.AddTextFilter("Desde Factura", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, True, 6, {"Factura"}).RelatedTable = Facturas
            e.AddTextFilter("Hasta Factura", Pribeza.Data.SearchCondition.LessThanOrEqualTo, True, 6, {"Factura"}).RelatedTable = Facturas

            e.AddNumericFilter("Desde Importe", Pribeza.Data.SearchCondition.GreaterThanOrEqualTo, 2, {"Importe"})
            e.AddNumericFilter("Hasta Importe", Pribeza.Data.SearchCondition.LessThanOrEqualTo, 2, {"Importe"})
            ' The Proveedor and Acreedor items are compared against EsAcreedor as a Boolean. The
            ' column is qualified with RecibosPago because the joined Proveedores table also has
            ' an EsAcreedor column. CanDelete lets the user clear this filter.
            Dim FiltroTercero As Pribeza.Data.SearchComboBoxField = e.AddComboBoxFilter("Acreedor o Proveedor", Pribeza.Data.SearchCondition.EqualTo, {"Proveedor", "Acreedor"}, {"RecibosPago.EsAcreedor"})
            FiltroTercero.CanDelete = True
            FiltroTercero.ResultType = Pribeza.WinForms.DbContentType.Boolean

            ' Pendiente is turned into 'SI'/'NO' in SQL so the combo can compare strings. A value
            ' of 0 gives 'NO' (paid), and any other value, negative included, gives 'SI'.
            ' SelectedIndex 0 makes the search open on pending receipts, and CanDelete lets the
            ' user remove that condition.
            Dim FiltroPendiente As Pribeza.Data.SearchComboBoxField = e.AddComboBoxFilter("Filtro por cobro", Pribeza.Data.SearchCondition.EqualTo, {New Pribeza.WinForms.ExtendedComboItem("Recibos pendientes de pago", "SI"), New Pribeza.WinForms.ExtendedComboItem("Recibos pagados", "NO")}, {"CASE WHEN Pendiente = 0 THEN 'NO' ELSE 'SI' END"})
            FiltroPendiente.CanDelete = True
            FiltroPendiente.ResultType = Pribeza.WinForms.DbContentType.VarChar
            FiltroPendiente.SelectedIndex = 0
            e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", Pribeza.Data.RelationType.LeftJoin, "F")
            ' This is a two-column left join: a row matches Proveedores only when both EsAcreedor
            ' and Proveedor = ID agree. The same code can therefore reach different rows depending
            ' on EsAcreedor.
            e.Relations.Add(New Pribeza.Data.SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Proveedores", {"EsAcreedor", "Proveedor"}, {"EsAcreedor", "ID"}, Pribeza.Data.RelationType.LeftJoin))

            e.AddColumn("Nº de Factura", "SuFactura")
            e.AddColumn("Fecha Emisión", "FechaEmision")
            e.AddColumn("Fecha Vencimiento", "FechaVcto")
            ' Shows 'Proveedor' when EsAcreedor is 0 and 'Acreedor' for any other value.
            e.AddColumn("Tercero", "CASE WHEN RecibosPago.EsAcreedor = 0 THEN 'Proveedor' ELSE 'Acreedor' END")
            e.AddColumn("Código", "Proveedor")
            e.AddColumn("Nombre Fiscal", "NombreFiscal")
            e.AddColumn("Nombre Comercial", "NombreComercial")
            e.AddColumn("Forma de pago", "F.Nombre")
            e.AddColumn("Importe Total", "Importe")
            ' This column reads the stored Pendiente column, not the computed property.
            e.AddColumn("Importe Pendiente", "Pendiente")
            MyBase.OnSearchBegin(e)
        End Sub

        Public Shared Function ListRecibos(Factura As String) As SqlClient.SqlDataReader
            Dim SQL As String = "SELECT ID, NumeroVcto, FechaVcto, Importe, Pendiente, Observaciones FROM {0}.RecibosPago WHERE Factura = @Value"
            Dim Parameter As New SqlClient.SqlParameter("@Value", Factura)
            Return GlobalCompoments.Preferences.CurrentConection.ExecuteRead(String.Format(SQL, GlobalCompoments.Preferences.CurrentSchema), Parameter)
        End Function

#End Region


    End Class

End Namespace
