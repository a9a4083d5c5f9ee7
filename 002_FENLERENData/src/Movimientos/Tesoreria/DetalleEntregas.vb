Imports Pribeza.Data

Namespace Movimientos.Tesoreria
    ''' <summary>
    ''' The third argument is the same string the constructor assigns to TableName, so a table
    ''' rename has to change both places.
    ''' </summary>
    <Common.Auditable("Movimiento de Tesorería", "Entregas a Cuenta (Lineas de Detalle)", "DetalleEntregas")>
    Public Class DetalleEntregas
        Inherits Common.DataTable

        ''' <summary>
        ''' The constructor fixes the ID width, table name and schema first, then registers every
        ''' column by its database name; each property and search column below looks a column up by
        ''' one of these names.
        ''' </summary>
        Public Sub New()
            ' The same width of 10 is used for the Entrega, Pedido, Albaran, Factura, Recibo and
            ' Remesa keys below.
            MyBase.MaxIdLenght = 10
            MyBase.TableName = "DetalleEntregas"
            ' The schema is read once, when the object is built; OnSearchBegin reads CurrentSchema
            ' again for its joins, at search time.
            MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

            ' The link to the owning Entrega.
            With MyBase.FieldCollection.AddText("Entrega", 10, True)
                ' This is the only column flagged as a foreign key, which ties each detail line to
                ' its Entrega.
                .IsForeignKey = True
            End With

            ' Pedido, Albaran, Factura, Recibo and RAgrupado are all 10 wide, the same width as
            ' the main key.
            MyBase.FieldCollection.AddText("Pedido", 10, True)
            MyBase.FieldCollection.AddText("Albaran", 10, True)
            MyBase.FieldCollection.AddText("Factura", 10, True)
            MyBase.FieldCollection.AddText("Recibo", 10, True)
            ' The database column is RAgrupado, while the property that exposes it is
            ' ReciboAgrupado. Only this string has to match the column.
            MyBase.FieldCollection.AddText("RAgrupado", 10, True)
            ' Ticket and Reserva are narrower, at 8, and Asiento below is 6. Values must fit these
            ' widths.
            MyBase.FieldCollection.AddText("Ticket", 8, True)
            MyBase.FieldCollection.AddText("Reserva", 8, True)
            ' The same 2 is passed to the Desde and Hasta Importe numeric filters in
            ' OnSearchBegin.
            MyBase.FieldCollection.AddNumeric("Importe", 2)
            ' Ejercicio uses the other AddNumeric overload; its property is Short?, so a line can
            ' carry no fiscal year.
            MyBase.FieldCollection.AddNumeric("Ejercicio", True)
            MyBase.FieldCollection.AddText("Asiento", 6, True)
            MyBase.FieldCollection.AddText("Remesa", 10, True)
            ' DevolucionReciboCobro is the column the Filtro Devuelto combo tests for NULL or NOT
            ' NULL.
            MyBase.FieldCollection.AddText("DevolucionReciboCobro", 10, True)
        End Sub

        ''' <summary>
        ''' Every property in this class has these two attributes. They keep it out of property-grid
        ''' style editors and mark it read-only there, but code can still assign it.
        ''' </summary>
        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Entrega As String
            Get
                ' The key is a plain string checked only at run time, so it must match the name
                ' registered in the constructor exactly.
                Return MyBase.Item("Entrega")
            End Get
            Set(value As String)
                MyBase.Item("Entrega") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Pedido As String
            Get
                Return MyBase.Item("Pedido")
            End Get
            Set(value As String)
                MyBase.Item("Pedido") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Albaran As String
            Get
                Return MyBase.Item("Albaran")
            End Get
            Set(value As String)
                MyBase.Item("Albaran") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Factura As String
            Get
                Return MyBase.Item("Factura")
            End Get
            Set(value As String)
                MyBase.Item("Factura") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Recibo As String
            Get
                Return MyBase.Item("Recibo")
            End Get
            Set(value As String)
                MyBase.Item("Recibo") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property ReciboAgrupado As String
            Get
                ' The key is RAgrupado, not the property name; renaming the property does not
                ' change the column.
                Return MyBase.Item("RAgrupado")
            End Get
            Set(value As String)
                MyBase.Item("RAgrupado") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Ticket As String
            Get
                Return MyBase.Item("Ticket")
            End Get
            Set(value As String)
                MyBase.Item("Ticket") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Reserva As String
            Get
                Return MyBase.Item("Reserva")
            End Get
            Set(value As String)
                MyBase.Item("Reserva") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Importe As Decimal
            Get
                ' The stored value is converted to Decimal on read. This is the line's own share,
                ' not the receipt total.
                Return MyBase.Item("Importe")
            End Get
            Set(value As Decimal)
                MyBase.Item("Importe") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Ejercicio As Short?
            Get
                ' Short? lets a line come back without a fiscal year, matching how Ejercicio is
                ' registered.
                Return MyBase.Item("Ejercicio")
            End Get
            Set(value As Short?)
                MyBase.Item("Ejercicio") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Asiento As String
            Get
                Return MyBase.Item("Asiento")
            End Get
            Set(value As String)
                MyBase.Item("Asiento") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property Remesa As String
            Get
                Return MyBase.Item("Remesa")
            End Get
            Set(value As String)
                MyBase.Item("Remesa") = value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True)>
        <System.ComponentModel.Browsable(False)>
        Public Property DevolucionReciboCobro As String
            Get
                Return MyBase.Item("DevolucionReciboCobro")
            End Get
            Set(value As String)
                MyBase.Item("DevolucionReciboCobro") = value
            End Set
        End Property

        ''' <summary>
        ''' The search screen is built in a set order: title, filters, the joins that the filter and
        ''' column aliases need, and the result columns. The base method runs last, once everything
        ''' is registered.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)
            e.Title = "Búsqueda de Detalle Entregas"

            Dim RC As New Movimientos.Tesoreria.RecibosCobro
            Dim FV As New Movimientos.Almacen.FacturasVenta
            Dim Cli As New Maestros.Clientes.Clientes


            ' Text typed here is matched against both the fiscal and the trade name.
            e.AddTextFilter("Nombre del cliente", SearchCondition.Like, "C.NombreFiscal", "C.NombreComercial")
            ' The width of 6 and the Clientes lookup apply to R.Cliente, the client on the joined
            ' receipt, not to a column of this table.
            e.AddTextFilter("Cliente", SearchCondition.Equal, True, 6, "R.Cliente").RelatedTable = Cli


            ' Each item carries "NOT NULL" or "NULL", tested against this table's Remesa column.
            ' Item order matters: index 0 is Remesado, index 1 is pending.
            Dim fRemesado As New Pribeza.Data.SearchComboBoxField("Filtro Remesado", SearchCondition.IS, New Pribeza.WinForms.ExtendedComboItem() {New Pribeza.WinForms.ExtendedComboItem("Remesado", "NOT NULL"), New Pribeza.WinForms.ExtendedComboItem("Pendientes de Remesar", "NULL")}, MyBase.TableName & ".Remesa")
            fRemesado.ResultType = Pribeza.WinForms.DbContentType.ForeignKey
                ' Under the "DevolucionRecibos" search key the screen opens on lines already
                ' remitted (index 0, Remesa NOT NULL) and not yet returned (index 1 of the other
                ' combo, DevolucionReciboCobro NULL).
                If MyBase.SearchKey = "DevolucionRecibos" Then
                    fRemesado.SelectedIndex = 0
                End If
                ' The filter is added only after its default index is set, so the opening
                ' selection is already in place when it joins the list.
                e.SearchFields.Add(fRemesado)

            ' Item order matters: index 0 is returned (NOT NULL), index 1 is not returned (NULL).
            Dim fDevuelto As New Pribeza.Data.SearchComboBoxField("Filtro Devuelto", SearchCondition.IS, New Pribeza.WinForms.ExtendedComboItem() {New Pribeza.WinForms.ExtendedComboItem("Devuelto", "NOT NULL"), New Pribeza.WinForms.ExtendedComboItem("NO Devuelto", "NULL")}, MyBase.TableName & ".DevolucionReciboCobro")
            fDevuelto.ResultType = Pribeza.WinForms.DbContentType.ForeignKey
                ' Both combos share the same SearchKey check. Under any other key neither default
                ' is set.
                If MyBase.SearchKey = "DevolucionRecibos" Then
                    fDevuelto.SelectedIndex = 1
                End If
                e.SearchFields.Add(fDevuelto)

            ' Each date pair is inclusive at both ends, and all four dates come from the joined
            ' receipt (R), not from this table.
            e.AddDatePickerFilter("Desde Fecha Emisión", SearchCondition.MoreOrEqual, "R.FechaEmision")
            e.AddDatePickerFilter("Hasta Fecha Emisión", SearchCondition.LessOrEqual, "R.FechaEmision")
            e.AddDatePickerFilter("Desde Fecha Vencimiento", SearchCondition.MoreOrEqual, "R.FechaVcto")
            e.AddDatePickerFilter("Hasta Fecha Vencimiento", SearchCondition.LessOrEqual, "R.FechaVcto")

            ' The invoice range uses FacturasVenta for lookups. The width of 10 matches the
            ' Factura field length.
            e.AddTextFilter("Desde Factura", SearchCondition.MoreOrEqual, True, 10, "Factura").RelatedTable = FV
            e.AddTextFilter("Hasta Factura", SearchCondition.LessOrEqual, True, 10, "Factura").RelatedTable = FV

            ' These bounds test the whole receipt amount. With Desde Importe 250, both lines of a
            ' 300.00 receipt split 200.00 and 100.00 still match, even though neither line's share
            ' reaches 250.
            e.AddNumericFilter("Desde Importe", SearchCondition.MoreOrEqual, 2, "R.Importe")
            e.AddNumericFilter("Hasta Importe", SearchCondition.LessOrEqual, 2, "R.Importe")

            ' Cliente and Fpago are columns of RecibosCobro, not of this table, so these relations
            ' are nested under the "R" join. The filters and columns depend on the aliases R, C
            ' and F; renaming any of them breaks the screen.
            Dim RClie As New Pribeza.Data.SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", Pribeza.Data.RelationType.LeftJoin, "C")
            ' Fpago is resolved to the Fpagos ID, and its Nombre appears in the Forma de pago
            ' column.
            Dim RPago As New Pribeza.Data.SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Fpagos", "Fpago", "ID", Pribeza.Data.RelationType.LeftJoin, "F")
            ' Left join: detail lines that point to no receipt still appear, with the R, C and F
            ' columns empty.
            e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "RecibosCobro", "Recibo", "ID", Pribeza.Data.RelationType.LeftJoin, "R", RClie, RPago)

            ' This column shows R.ID from the join. It is empty for a line whose Recibo finds no
            ' receipt.
            e.AddColumn("Recibo", "R.ID")
            ' Factura is qualified with the table name here, while the invoice range filters use
            ' the bare name.
            e.AddColumn("Factura", "DetalleEntregas.Factura")
            e.AddColumn("Remesa", "Remesa")
            e.AddColumn("Fecha Emisión", "R.FechaEmision")
            e.AddColumn("Fecha Vencimiento", "R.FechaVcto")
            e.AddColumn("Cliente", "R.Cliente")
            e.AddColumn("Nombre Fiscal", "C.NombreFiscal")
            e.AddColumn("Nombre Comercial", "C.NombreComercial")
            e.AddColumn("Forma de pago", "F.Nombre")
            ' Two different amounts. R.Importe is the whole receipt, while DetalleEntregas.Importe
            ' is only this line's share. A 300.00 receipt settled in two lines shows 300.00 on
            ' both, with 200.00 and 100.00 as collected amounts. Both are qualified because both
            ' tables have an Importe column.
            e.AddColumn("Importe Recibo", "R.Importe")
            e.AddColumn("Importe Cobrado en Remesa", "DetalleEntregas.Importe")

            ' Passing e on after all fields, relations and columns are added means the base
            ' handler receives the finished search definition.
            MyBase.OnSearchBegin(e)
        End Sub
    End Class
End Namespace
