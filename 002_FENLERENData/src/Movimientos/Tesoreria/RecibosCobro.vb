' Defines the receivable-receipt table: it declares the stored columns, exposes them as typed
' properties, and configures the search dialog with its filters, joins and columns. It also offers
' two lookups, the highest installment number for an invoice and a list of one invoice's receipts.
' The task methods merge several receipts into one grouped receipt and undo that merge from a
' remittance line. Agrupar reads each listed receipt, writes the grouped receipt first and then
' either creates delivery links or moves an existing remittance's links and lines onto it.
' DesAgrupar reverses the remittance case, and every step runs inside the caller's transaction,
' throwing on the first failed write.
Imports System.ComponentModel
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Movimientos.Almacen

Namespace Movimientos.Tesoreria
<Auditable("Movimiento de Tesorería", "Recibos de Cobro", "RecibosCobro")>
Public Class RecibosCobro
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Each row is keyed by an ID of at most 10 characters, and the schema is fixed to the one
    ''' current when the instance is created.
    ''' </summary>
    Public Sub New()
        MaxIdLenght = 10
        TableName = "RecibosCobro"
        Schema = GlobalCompoments.Preferences.CurrentSchema

        FieldCollection.AddText("Factura", 10, True)
        FieldCollection.AddText("SuFactura", 200, False)
        ' The default is a lambda, so the work date is read each time a default is applied rather
        ' than once at construction.
        FieldCollection.AddDate("FechaEmision", False, False).DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
        FieldCollection.AddDate("FechaVcto", False, False).DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
        ' The column takes no decimals argument, and the NumeroVcto property below converts its
        ' value to Byte, so values above 255 cannot be read or written through it.
        FieldCollection.AddNumeric("NumeroVcto")
        FieldCollection.AddText("Cliente", 6)
        FieldCollection.AddText("IBAN", 40)
        FieldCollection.AddText("Banco", 4, True)
        FieldCollection.AddText("FPago", 3)
        FieldCollection.AddText("Concepto", 140)
        FieldCollection.AddText("Observaciones", 2000)
        FieldCollection.AddNumeric("Importe", 2)
        FieldCollection.AddNumeric("Pagado", 2)
        ' Pendiente is a read-only stored column that the search filter and ListRecibos read in
        ' SQL; the Pendiente property below does not read it.
        FieldCollection.AddNumeric("Pendiente", 2).ReadOnly = True
        FieldCollection.AddBoolean("StatusAgrupado")
        FieldCollection.AddBoolean("StatusDividido")
    End Sub

#Region "Interface del Programador. No modificar manualmente."

    ''' <summary>
    ''' These attributes only hide the property from designers and property grids; the setter still
    ''' writes the underlying column.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Public Property Factura As String
        Get
            ' The indexer returns an Object that is converted implicitly to the property type on
            ' return, and the same holds for every property in this region.
            Return Me("Factura")
        End Get
        Set(ByVal Value As String)
            Me("Factura") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property SuFactura As String
        Get
            Return Me("SuFactura")
        End Get
        Set(ByVal Value As String)
            Me("SuFactura") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property FechaEmision As Date
        Get
            Return Me("FechaEmision")
        End Get
        Set(ByVal Value As Date)
            Me("FechaEmision") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property FechaVcto As Date
        Get
            Return Me("FechaVcto")
        End Get
        Set(ByVal Value As Date)
            Me("FechaVcto") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property NumeroVcto As Byte
        Get
            Return Me("NumeroVcto")
        End Get
        Set(ByVal Value As Byte)
            Me("NumeroVcto") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Cliente As String
        Get
            Return Me("Cliente")
        End Get
        Set(ByVal Value As String)
            Me("Cliente") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Iban As String
        Get
            Return Me("IBAN")
        End Get
        Set(ByVal Value As String)
            Me("IBAN") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Banco As String
        Get
            Return Me("Banco")
        End Get
        Set(ByVal Value As String)
            Me("Banco") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property FPago As String
        Get
            Return Me("FPago")
        End Get
        Set(ByVal Value As String)
            Me("FPago") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Concepto As String
        Get
            Return Me("Concepto")
        End Get
        Set(ByVal Value As String)
            Me("Concepto") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Observaciones As String
        Get
            Return Me("Observaciones")
        End Get
        Set(ByVal Value As String)
            Me("Observaciones") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Importe As Decimal
        Get
            Return Me("Importe")
        End Get
        Set(ByVal Value As Decimal)
            Me("Importe") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property Pagado As Decimal
        Get
            Return Me("Pagado")
        End Get
        Set(ByVal Value As Decimal)
            Me("Pagado") = Value
        End Set
    End Property

    Public ReadOnly Property Pendiente As Decimal
        Get
            ' Computed from the in-memory values rather than the stored column, so it reflects
            ' edits before they are saved; for example, Importe 100 and Pagado 30 give 70.
            Return Importe - Pagado
        End Get
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property StatusAgrupado As Boolean
        Get
            Return Me("StatusAgrupado")
        End Get
        Set(ByVal Value As Boolean)
            Me("StatusAgrupado") = Value
        End Set
    End Property

    <Browsable(False), [ReadOnly](True)>
    Public Property StatusDividido As Boolean
        Get
            Return Me("StatusDividido")
        End Get
        Set(ByVal Value As Boolean)
            Me("StatusDividido") = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Builds the search dialog by adding the filters, the combo filter, the left joins and the
    ''' result columns, then hands the finished arguments to the base class.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
        e.Title = "Búsqueda de recibos de cobro"
        ' These instances are attached to the filters as RelatedTable, giving the range filters a
        ' table to look values up in.
        Dim CLI As New Clientes
        Dim FAC As New FacturasVenta
        Dim VND As New Vendedores

        e.AddTextFilter("Nombre del cliente", SearchCondition.Contains, {"C.NombreFiscal", "C.NombreComercial"})
        e.AddTextFilter("Nombre de la forma de pago", SearchCondition.Contains, {"F.Nombre"})
        e.AddDatePickerFilter("Desde Fecha Emisión", SearchCondition.GreaterThan, {"RecibosCobro.FechaEmision"})
        e.AddDatePickerFilter("Hasta Fecha Emisión", SearchCondition.LessThan, {"RecibosCobro.FechaEmision"})
        e.AddDatePickerFilter("Desde Fecha Vencimiento", SearchCondition.GreaterThan, {"RecibosCobro.FechaVcto"})
        e.AddDatePickerFilter("Hasta Fecha Vencimiento", SearchCondition.LessThan, {"RecibosCobro.FechaVcto"})
        e.AddTextFilter("Desde Cliente", SearchCondition.GreaterThan, True, 6, {"RecibosCobro.Cliente"}).RelatedTable = CLI
        e.AddTextFilter("Hasta Cliente", SearchCondition.LessThan, True, 6, {"RecibosCobro.Cliente"}).RelatedTable = CLI
        e.AddTextFilter("Desde Factura", SearchCondition.GreaterThan, True, 10, {"RecibosCobro.Factura"}).RelatedTable = FAC
        e.AddTextFilter("Hasta Factura", SearchCondition.LessThan, True, 10, {"RecibosCobro.Factura"}).RelatedTable = FAC
        ' Two pairs of seller filters exist because the seller can come from the invoice (alias
        ' FAC) or from the client (alias C), and the two can differ.
        e.AddTextFilter("Desde Vendedor (Factura)", SearchCondition.GreaterThan, True, 3, {"FAC.Vendedor"}).RelatedTable = VND
        e.AddTextFilter("Hasta Vendedor (Factura)", SearchCondition.LessThan, True, 3, {"FAC.Vendedor"}).RelatedTable = VND
        e.AddTextFilter("Desde Vendedor (Cliente)", SearchCondition.GreaterThan, True, 3, {"C.Vendedor"}).RelatedTable = VND
        e.AddTextFilter("Hasta Vendedor (Cliente)", SearchCondition.LessThan, True, 3, {"C.Vendedor"}).RelatedTable = VND
        ' The minimum is lowered to a large negative value so that ranges can also include
        ' negative amounts.
        e.AddNumericFilter("Desde Importe", SearchCondition.GreaterThan, 2, {"RecibosCobro.Importe"}).MinValue = -9999999999D
        e.AddNumericFilter("Hasta Importe", SearchCondition.LessThan, 2, {"RecibosCobro.Importe"}).MinValue = -9999999999D

        Dim ITMS() As ExtendedComboItem = {
            New ExtendedComboItem("Recibos pendientes de cobro", "SI"),
            New ExtendedComboItem("Recibos pagados", "NO")}
        ' Maps the stored pending amount to 'SI' or 'NO' so the combo can compare with Equals; a
        ' receipt with Pendiente 0 yields 'NO' and matches "Recibos pagados", and any non-zero
        ' value, negative included, yields 'SI'.
        Dim EstadoCobro As String = "CASE WHEN RecibosCobro.Pendiente = 0 THEN 'NO' ELSE 'SI' END"

        Dim FLT As SearchComboBoxField = e.AddComboBoxFilter("Filtro por cobro", SearchCondition.Equals, ITMS, {EstadoCobro})
        With FLT
            .CanDelete = True
            .ResultType = DbContentType.DatosInternos
            ' Index 0 preselects pending receipts; CanDelete allows the user to remove this
            ' filter.
            .SelectedIndex = 0
        End With

        ' The aliases C, F and FAC are the ones the filters above and the columns below refer to,
        ' so renaming one requires changing every reference.
        e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.LeftJoin, "C")
        e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", RelationType.LeftJoin, "F")
        e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "FacturasVenta", "Factura", "ID", RelationType.LeftJoin, "FAC")

        e.AddColumn("Nº de Factura", "RecibosCobro.SuFactura")
        e.AddColumn("Fecha Emisión", "RecibosCobro.FechaEmision")
        e.AddColumn("Fecha Vencimiento", "RecibosCobro.FechaVcto")
        e.AddColumn("Cliente", "RecibosCobro.Cliente")
        e.AddColumn("Nombre Fiscal", "C.NombreFiscal")
        e.AddColumn("Nombre Comercial", "C.NombreComercial")
        e.AddColumn("Forma de pago", "F.Nombre")
        e.AddColumn("Importe Total", "RecibosCobro.Importe")
        e.AddColumn("Importe Pendiente", "RecibosCobro.Pendiente")

        ' For the returned-receipts search, the title changes and the combo switches to paid
        ' receipts, overriding the index 0 set above.
        If SearchKey = "RecibosDevueltos" Then
            e.Title = "Búsqueda de Recibo a devolver"
            FLT.SelectedIndex = 1
        End If

        ' The base call comes last so it receives the fully configured arguments.
        MyBase.OnSearchBegin(e)
    End Sub

#Region "Conssultas de datos"

    ''' <summary>
    ''' Returns the highest NumeroVcto among rows sharing this record's SuFactura, or 0 when
    ''' SuFactura is empty, without touching the database in that case.
    ''' </summary>
    Public Function GetMaxNumVcto() As Integer
        If SuFactura = String.Empty Then Return 0

        Dim qry As String = String.Format("SELECT MAX(NumeroVcto) FROM {0} WHERE SuFactura = @SuFactura", SQLTableName)
        Dim pms = {New SqlClient.SqlParameter("@SuFactura", SuFactura)}
        Return ICONN.ExecuteScalar(qry, pms)
    End Function

    ''' <summary>
    ''' Filters on Factura, not SuFactura, and returns an open reader on the shared current
    ''' connection, which the caller must close.
    ''' </summary>
    Public Shared Function ListRecibos(ByVal Factura As String) As SqlClient.SqlDataReader
        Dim query As String = "SELECT ID, NumeroVcto, FechaVcto, Importe, Pendiente, Observaciones FROM {0}.RecibosCobro WHERE Factura = @Value"
        Dim parameters As SqlClient.SqlParameter = New SqlClient.SqlParameter("@Value", Factura)

        Return GlobalCompoments.Preferences.CurrentConection.ExecuteRead(String.Format(query, GlobalCompoments.Preferences.CurrentSchema), parameters)
    End Function

#End Region

#Region "Tareas"

    ''' <summary>
    ''' Without a remittance ID, the grouping takes the branch that creates delivery links instead
    ''' of rewriting remittance lines.
    ''' </summary>
    Public Shared Sub Agrupar(TRS As SqlClient.SqlTransaction, Lista As List(Of System.Tuple(Of String, Decimal)), FechaVcto As TipoAgrupacionVcto)
        Agrupar(TRS, Lista, FechaVcto, String.Empty)
    End Sub

    ''' <summary>
    ''' Each tuple in Lista is a receipt ID and the amount of that receipt to include in the group.
    ''' The summed amount comes from these tuples, not from each receipt's Importe, and the grouped
    ''' receipt copies client, payment method, IBAN and bank from the first entry. Lista must hold
    ''' at least one entry, otherwise FVto has no value when it is assigned.
    ''' </summary>
    Public Shared Sub Agrupar(TRS As SqlClient.SqlTransaction, Lista As List(Of System.Tuple(Of String, Decimal)), FechaVcto As TipoAgrupacionVcto, IDRemesa As String)
        Using TRecibo As New RecibosCobro,
              TAgrupado As New RecibosCobro,
              drem As New DetalleRemesas,
              dent As New DetalleEntregas,
              TFactura As New FacturasVenta

            Dim ListaFacturas As New List(Of String)
            Dim ListaObservaciones As New List(Of String)
            Dim FVto As Date? = Nothing
            Dim TotalImporte As Decimal = 0
            ' Maps each tuple to its invoice ID and invoice type, which the link phase uses to
            ' decide how to split the amount; tuples equal by value share a single key.
            Dim dct As New Dictionary(Of System.Tuple(Of String, Decimal), System.Tuple(Of String, FENLEREN.Data.Movimientos.Almacen.TiposFactura))

            For Each tup In Lista
                If Not TRecibo.Read(tup.Item1, TRS) Then Throw TRecibo.ICONN.LastErrorMsg
                If Not TRecibo.Found Then Throw New InvalidOperationException(String.Format("El recibo {0} no existe en la base de datos.", tup.Item1))

                ' An entry is set before the invoice check so that the later lookups never miss
                ' for receipts with no invoice.
                dct(tup) = New System.Tuple(Of String, FENLEREN.Data.Movimientos.Almacen.TiposFactura)(String.Empty, 0)

                If TRecibo.SuFactura <> String.Empty Then
                    ListaFacturas.Add(TRecibo.SuFactura)
                    ' The invoice type is read here because the link phase treats linked invoices
                    ' differently from the others.
                    If Not TFactura.Read(TRecibo.SuFactura, TRS) Then Throw TRecibo.ICONN.LastErrorMsg
                    dct.Item(tup) = New System.Tuple(Of String, FENLEREN.Data.Movimientos.Almacen.TiposFactura)(TRecibo.SuFactura, TFactura.Tipo)
                End If

                If TRecibo.Observaciones <> String.Empty Then ListaObservaciones.Add(TRecibo.Observaciones)
                ' With receipts due on days 10, 5 and 20 in that order, FechaMasAlta keeps day 20
                ' and FechaMasBaja keeps day 5; any other option keeps the first receipt's date.
                If FVto.HasValue Then
                    Select Case True
                        Case FechaVcto = TipoAgrupacionVcto.FechaMasAlta AndAlso FVto < TRecibo.FechaVcto, FechaVcto = TipoAgrupacionVcto.FechaMasBaja AndAlso FVto > TRecibo.FechaVcto
                            FVto = TRecibo.FechaVcto
                    End Select
                Else
                    FVto = TRecibo.FechaVcto
                End If
                ' IndexOf finds the first position of a value-equal tuple, so this block runs for
                ' the first entry of the list.
                If Lista.IndexOf(tup) = 0 Then
                    TAgrupado.Cliente = TRecibo.Cliente
                    TAgrupado.FPago = TRecibo.FPago
                    TAgrupado.Iban = TRecibo.Iban
                    TAgrupado.Banco = TRecibo.Banco
                End If
                ' With tuples of 100 and 50, the grouped Importe becomes 150, whatever the
                ' receipts' own totals are.
                TotalImporte += tup.Item2
            Next

            ' The emission date is the system date, not the preferences work date that the column
            ' default would use.
            TAgrupado.StatusAgrupado = True
            TAgrupado.NumeroVcto = 1
            TAgrupado.FechaEmision = Today
            TAgrupado.FechaVcto = FVto.Value
            TAgrupado.Importe = TotalImporte
            ' Receipts without an invoice add nothing here, and the column was declared with
            ' length 200, which limits how many invoice numbers fit.
            TAgrupado.SuFactura = String.Join(", ", ListaFacturas.ToArray)
            TAgrupado.Concepto = "Facturas incluidas en su recibo: " + String.Join(", ", ListaFacturas.ToArray)
            TAgrupado.Observaciones = String.Join(vbCrLf, ListaObservaciones.ToArray)
            ' TAgrupado.ID is used by the links and the remittance line below, so the grouped receipt
            ' is written first, inside the same transaction.
            If Not TAgrupado.Update(TRS) Then Throw TAgrupado.ICONN.LastErrorMsg

            If String.IsNullOrEmpty(IDRemesa) Then
                For Each tup In Lista
                    ' TotalImporte is reused here as the amount still to assign for this receipt.
                    ' The overall total has already been stored in TAgrupado.
                    TotalImporte = tup.Item2
                    ' Receipts with no invoice, or with an invoice of type Vinculada, get a single
                    ' link for the whole amount and no delivery note.
                    If String.IsNullOrEmpty(dct(tup).Item1) OrElse dct(tup).Item2 = FENLEREN.Data.Movimientos.Almacen.TiposFactura.Vinculada Then
                        dent.Clear()
                        dent.Recibo = tup.Item1
                        dent.Factura = dct(tup).Item1
                        dent.ReciboAgrupado = TAgrupado.ID
                        dent.Importe = TotalImporte
                        If Not dent.Update(TRS) Then Throw GlobalCompoments.Preferences.CurrentConection.LastErrorMsg
                    Else
                        ' Otherwise the amount is spread over the invoice's delivery notes that
                        ' still have a pending amount, oldest first by Fecha and then ID.
                        Dim qry As String = String.Format("SELECT ID, Pendiente FROM {0}.AlbaranesVenta WHERE Factura = @Factura AND Pendiente <> 0 ORDER BY Fecha ASC, ID ASC", GlobalCompoments.Preferences.CurrentSchema)
                        Dim prm As SqlClient.SqlParameter = New SqlClient.SqlParameter("@Factura", dct(tup).Item1)
                        Using tmp As System.Data.DataTable = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(qry, TRS, New SqlClient.SqlParameter() {prm})
                            For Each row As DataRow In tmp.Rows
                                ' The portion assigned to this delivery note is taken from
                                ' RelativeMin of what remains and the note's pending amount, then
                                ' subtracted from what remains.
                                Dim ImportePendiente As Decimal = Math.Math.RelativeMin(TotalImporte, CDec(row("Pendiente")))
                                TotalImporte -= ImportePendiente
                                ' Clear resets the reused link object so that values from the
                                ' previous row do not carry over.
                                dent.Clear()
                                dent.Albaran = row("ID")
                                dent.Importe = ImportePendiente
                                dent.Factura = dct(tup).Item1
                                dent.Recibo = tup.Item1
                                dent.ReciboAgrupado = TAgrupado.ID
                                If Not dent.Update(TRS) Then Throw GlobalCompoments.Preferences.CurrentConection.LastErrorMsg
                                ' The loop stops once nothing remains; if the notes run out first,
                                ' the remaining amount gets no link.
                                If TotalImporte = 0 Then Exit For
                            Next
                        End Using
                    End If
                Next
            Else
                ' With a remittance, each receipt's links are moved from the remittance to the
                ' grouped receipt, and its remittance line is deleted.
                For Each tup In Lista
                    Dim pmsRE = New SqlClient.SqlParameter("@Remesa", IDRemesa)
                    Dim pmsRC = New SqlClient.SqlParameter("@Recibo", tup.Item1)
                    Dim pmsRA = New SqlClient.SqlParameter("@Destino", TAgrupado.ID)

                    Dim qry = String.Format("UPDATE {0}.DetalleEntregas SET RAgrupado = @Destino, Remesa = NULL WHERE Remesa = @Remesa AND Recibo = @Recibo", GlobalCompoments.Preferences.CurrentSchema)
                    If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(qry, TRS, New SqlClient.SqlParameter() {pmsRE, pmsRC, pmsRA}) Then Throw GlobalCompoments.Preferences.CurrentConection.LastErrorMsg
                    If Lista.IndexOf(tup) = 0 Then
                        qry = String.Format("SELECT SortIndex FROM {0}.DetalleRemesas WHERE Remesa = @Remesa AND Recibo = @Recibo", GlobalCompoments.Preferences.CurrentSchema)
                        ' The first receipt's SortIndex is kept so the grouped receipt's new line
                        ' takes that position in the remittance.
                        drem.SortIndex = drem.ICONN.ExecuteScalar(qry, TRS, {pmsRE, pmsRC})
                    End If
                    qry = String.Format("DELETE FROM {0}.DetalleRemesas WHERE Remesa = @Remesa AND Recibo = @Recibo", GlobalCompoments.Preferences.CurrentSchema)
                    If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(qry, TRS, New SqlClient.SqlParameter() {pmsRE, pmsRC}) Then Throw GlobalCompoments.Preferences.CurrentConection.LastErrorMsg
                Next
                ' drem is not cleared, so the SortIndex read above is kept on the single new line,
                ' which carries the grouped total.
                drem.Remesa = IDRemesa
                drem.Recibo = TAgrupado.ID
                drem.Importe = TAgrupado.Importe
                If Not drem.Update(TRS) Then Throw drem.ICONN.LastErrorMsg
            End If
        End Using
    End Sub

    ''' <summary>
    ''' LineaRemesa is the ID of the remittance line that holds a grouped receipt. The query returns
    ''' one row per delivery link of that receipt, or a single row with a null Recibo when there are
    ''' none, because of the LEFT JOIN.
    ''' </summary>
    Public Shared Sub DesAgrupar(TRS As SqlClient.SqlTransaction, LineaRemesa As String)
        Dim pmsLR = New SqlClient.SqlParameter("@LineaRemesa", LineaRemesa)
        Dim qry = String.Format("SELECT B.Recibo, B.Importe, A.Remesa, A.SortIndex, A.Recibo as Original
                                    FROM {0}.DetalleRemesas A
                                	LEFT JOIN {1}.DetalleEntregas B ON B.RAgrupado = A.Recibo
	                                WHERE A.ID = @LineaRemesa", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)

        Using dtb = GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(qry, TRS, New SqlClient.SqlParameter() {pmsLR})
            Using drem As New DetalleRemesas,
                rcb As New RecibosCobro
                ' A null table means the read failed; zero rows means the line does not exist, and
                ' the method then changes nothing.
                If dtb Is Nothing Then Throw GlobalCompoments.Preferences.CurrentConection.LastErrorMsg
                If dtb.Rows.Count = 0 Then Exit Sub

                'Borramos la linea del Recibo Agrupado
                If Not drem.Delete(LineaRemesa, TRS) Then Throw drem.ICONN.LastErrorMsg
                ' Every row comes from the same remittance line, so the first row's Original is
                ' the grouped receipt to remove.
                ' The delivery links go back from the grouped receipt to the remittance.
                qry = String.Format("UPDATE {0}.DetalleEntregas SET RAgrupado = NULL, Remesa = @Remesa WHERE RAgrupado = @Origen", GlobalCompoments.Preferences.CurrentSchema)
                Dim pmsRE = New SqlClient.SqlParameter("@Remesa", dtb.Rows(0)("Remesa"))
                Dim pmsOR = New SqlClient.SqlParameter("@Origen", dtb.Rows(0)("Original"))
                If Not GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(qry, TRS, New SqlClient.SqlParameter() {pmsRE, pmsOR}) Then Throw GlobalCompoments.Preferences.CurrentConection.LastErrorMsg
                ' The grouped receipt is deleted only after its links have been detached, so no
                ' link still points to it.
                If Not rcb.Delete(dtb.Rows(0)("Original"), TRS) Then Throw rcb.ICONN.LastErrorMsg

                ' Each remaining row recreates a remittance line for an original receipt, using
                ' the link's amount and the grouped line's SortIndex.
                For Each row As DataRow In dtb.Rows
                    'Remesamos los recibos del agrupado
                    If row.IsNull("Recibo") Then Continue For
                    drem.Clear()
                    drem.Remesa = row("Remesa")
                    drem.Recibo = row("Recibo")
                    drem.SortIndex = row("SortIndex")
                    drem.Importe = row("Importe")
                    If Not drem.Update(TRS) Then Throw drem.ICONN.LastErrorMsg
                Next
            End Using
        End Using
    End Sub

#End Region

End Class
End Namespace
