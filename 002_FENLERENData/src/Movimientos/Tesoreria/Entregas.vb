' Stores payments on account as headers in the Entregas table and spreads each payment's amount
' over the documents it settles by writing rows through a DetalleEntregas table. Each UpdateWith
' method first saves the header with Update inside the caller's transaction, then calls
' InsertDetail once per document or share. Every detail row carries this header's ID and part of
' Importe. The Albaran, Recibo and Factura variants walk pending amounts in a fixed order until
' the payment is used up, and roll the transaction back if money is left over. LoadEntregas reads
' detail rows back for one parent document into a ListView, and OnSearchBegin sets up the search
' window for headers.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Pribeza.Data

Namespace Movimientos.Tesoreria

''' <summary>
''' Holds one payment header at a time through the base field collection; the detail table is owned
''' by this instance and released in Dispose.
''' </summary>
<Common.Auditable("Movimiento de Tesorería", "Entregas a cuenta", "Entregas")> Public Class Entregas
    Inherits Common.DataTable

    ''' <summary>
    ''' A single detail table is reused for every row InsertDetail writes; it is cleared before each
    ''' write, so it carries nothing between calls.
    ''' </summary>
    Private TDetEntregas As DetalleEntregas

    Public Sub New()
        Me.TDetEntregas = New DetalleEntregas

        MyBase.MaxIdLenght = 10
        MyBase.TableName = "Entregas"
        MyBase.Schema = GlobalCompoments.Preferences.CurrentSchema

        MyBase.FieldCollection.AddNumeric("Importe", 2)
        MyBase.FieldCollection.AddNumeric("TipoPago")
        MyBase.FieldCollection.AddDate("Fecha", False)
        MyBase.FieldCollection.AddText("Comentario", 100)
        MyBase.FieldCollection.AddText("Caja", 2)
        MyBase.FieldCollection.AddText("CierreCaja", 10, True)
        MyBase.FieldCollection.AddText("Vendedor", 3)
        MyBase.FieldCollection.AddText("Cliente", 6)
        MyBase.FieldCollection.AddBoolean("Anticipo", False)
        MyBase.FieldCollection.AddNumeric("Ejercicio", 0, True)
        MyBase.FieldCollection.AddText("Asiento", 6, True)
    End Sub

    ''' <summary>
    ''' Disposes the owned detail table and clears the reference, so a second Dispose call skips it.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
            If Me.TDetEntregas IsNot Nothing Then
                Me.TDetEntregas.Dispose()
                Me.TDetEntregas = Nothing
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' ReadOnly and Browsable affect only designer and property-grid display; code can still set
    ''' these properties, and each one reads or writes the base field of the same name.
    ''' </summary>
    <[ReadOnly](True), Browsable(False)> _
    Public Property Fecha() As Date
        Get
            Return MyBase.Item("Fecha")
        End Get

        Set(ByVal Value As Date)
            MyBase.Item("Fecha") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property Comentario() As String
        Get
            Return MyBase.Item("Comentario")
        End Get

        Set(ByVal Value As String)
            MyBase.Item("Comentario") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property Caja() As String
        Get
            Return MyBase.Item("Caja")
        End Get

        Set(ByVal Value As String)
            MyBase.Item("Caja") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property CierreCaja() As String
        Get
            Return MyBase.Item("CierreCaja")
        End Get

        Set(ByVal Value As String)
            MyBase.Item("CierreCaja") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property Vendedor() As String
        Get
            Return MyBase.Item("Vendedor")
        End Get

        Set(ByVal Value As String)
            MyBase.Item("Vendedor") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property Cliente() As String
        Get
            Return MyBase.Item("Cliente")
        End Get

        Set(ByVal Value As String)
            MyBase.Item("Cliente") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property TipoPago() As EnumTiposPago
        Get
            ' The stored number passes through CByte before widening to EnumTiposPago, so only
            ' values from 0 to 255 can be read back.
            Return CByte(MyBase.Item("TipoPago"))
        End Get

        Set(ByVal Value As EnumTiposPago)
            MyBase.Item("TipoPago") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property Importe() As Decimal
        Get
            Return CDec(MyBase.Item("Importe"))
        End Get

        Set(ByVal Value As Decimal)
            MyBase.Item("Importe") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property Anticipo() As Boolean
        Get
            Return CBool(MyBase.Item("Anticipo"))
        End Get

        Set(ByVal Value As Boolean)
            MyBase.Item("Anticipo") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property Ejercicio() As Nullable(Of Int16)
        Get
            Return MyBase.Item("Ejercicio")
        End Get

        Set(ByVal Value As Nullable(Of Int16))
            MyBase.Item("Ejercicio") = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False)> _
    Public Property Asiento() As String
        Get
            Return MyBase.Item("Asiento")
        End Get

        Set(ByVal Value As String)
            MyBase.Item("Asiento") = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets up the header search with a date range, a payment-type combo and code filters whose
    ''' RelatedTable lets the user pick a Caja, Cliente or Vendedor from those tables. The result
    ''' shows the columns added below, and the base call runs after this setup.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        Dim TVen As FENLEREN.Data.Maestros.Otros.Vendedores
        Dim TCli As FENLEREN.Data.Maestros.Clientes.Clientes
        Dim TCaja As Maestros.Tesoreria.Cajas

        TVen = New Maestros.Otros.Vendedores
        TCli = New Maestros.Clientes.Clientes
        TCaja = New Maestros.Tesoreria.Cajas

        e.Title = "Búsqueda de Entregas a cuenta"
        e.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanOrEqual, "Fecha")
        e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanOrEqual, "Fecha")
        ' The combo filter is typed TinyInt to match the numeric TipoPago column rather than text.
        e.AddComboBoxFilter("Tipo Pago", SearchCondition.Equal, {"Efectivo", "Tarjeta", "Talón", "Otros"}, "TipoPago").ResultType = Pribeza.WinForms.DbContentType.TinyInt
        e.AddTextFilter("Caja", SearchCondition.Equal, "Caja").RelatedTable = TCaja
        e.AddTextFilter("Cliente", SearchCondition.Equal, "Cliente").RelatedTable = TCli
        e.AddTextFilter("Vendedor", SearchCondition.Equal, "Vendedor").RelatedTable = TVen

        e.AddColumn("Fecha", "Fecha")
        ' TipoPago 1 to 4 show the payment names and 0 shows 'No especificado'; any other value
        ' falls to the ELSE text asking to update the application.
        e.AddColumn("Tipo Pago", "CASE TipoPago    WHEN 0 THEN 'No especificado'
                                                        WHEN 1 THEN 'Efectivo'
                                                        WHEN 2 THEN 'Tarjeta'
                                                        WHEN 3 THEN 'Talón'
                                                        WHEN 4 THEN 'Otros' 
                                                        ELSE 'Actualizar aplicación' END")
        e.AddColumn("Caja", "Caja")
        e.AddColumn("Cliente", "Cliente")
        e.AddColumn("Vendedor", "Vendedor")
        e.AddColumn("Importe", "Importe")
        e.AddColumn("CierreCaja", "CierreCaja")
        e.AddColumn("Anticipo", "CASE Anticipo WHEN 0 THEN 'NO' ELSE 'SI' END")
        e.AddColumn("Comentario", "Comentario")

        MyBase.OnSearchBegin(e)
    End Sub

    ''' <summary>
    ''' Lists every detail row whose column named by ParentName equals ParentValue. The ListView
    ''' gets one line per source (payment, remesa, grouped receipt or journal entry) with its
    ''' amounts summed. Each line is an ItemEntrega built from the reader record, and lines without
    ''' a date are left out.
    ''' </summary>
    Public Sub LoadEntregas(ByVal ParentName As String, _
                             ByVal ParentValue As String, _
                             ByVal Control As ListView)
        Dim sql As String
        Dim lparams As List(Of System.Data.Common.DbParameter)

        Using Report = New ReportDefinition(ICONN, "DetalleEntregas", Schema, "A")
            ' Every source is joined with a left join, so a detail row keeps its place while its
            ' other references are null; the seller name comes through the payment header.
            Report.AddRelation(Schema, "Entregas", "Entrega", "ID", RelationType.LeftJoin, "B", _
                               New SearchRelation(Schema, "Vendedores", "Vendedor", "ID", RelationType.LeftJoin, "V"))

            Report.AddRelation(Schema, "Remesas", "Remesa", "ID", RelationType.LeftJoin, "C")
            Report.AddRelation(Schema, "RecibosCobro", "RAgrupado", "ID", RelationType.LeftJoin, "D")
            ' Journal entries are matched on two columns: the exercise and the entry number.
            Report.AddRelation(Schema, "Asientos", {"Ejercicio", "Asiento"}, {"Ejercicio", "ID"}, RelationType.LeftJoin, "E")

            Report.AddTextFilter("ParentName", SearchCondition.Equal, "A." & ParentName).Result = ParentValue

            ' The label follows the WHEN order, so a row with an Entrega is described by its
            ' payment type even if other references are also filled.
            Report.AddColumn("CASE WHEN A.Entrega IS NOT NULL THEN 'Entrega en ' +
					                 CASE B.TipoPago WHEN 1 THEN 'efectivo'
					 				                 WHEN 2 THEN 'tarjeta'
									                 WHEN 3 THEN 'talón'
									                 ELSE 'otros' END
				                 WHEN A.Remesa  IS NOT NULL THEN 'Remesa'
				                 WHEN A.RAgrupado IS NOT NULL THEN 'Recibo Agrupado'
				                 WHEN A.Asiento IS NOT NULL THEN 'Asiento Contable' END", "TipoPago")
            Report.AddColumn("A.Importe", "Importe")
            Report.AddColumn("ISNULL(B.TipoPago, 0)", "TipoEntrega")
            Report.AddColumn("ISNULL(B.Comentario, '')", "Comentario")
            ' ID takes the first non-null reference, in the same order as the label. For a journal
            ' entry it is the exercise cast to nchar(4), which pads with spaces, followed by the
            ' entry: Ejercicio 7 with Asiento '000015' gives '7   000015'.
            Report.AddColumn("COALESCE(A.Entrega, A.Remesa, A.RAgrupado, CAST(A.Ejercicio As nchar(4)) + A.Asiento)", "ID")
            Report.AddColumn("COALESCE(B.Fecha, C.Fecha, D.FechaEmision, E.Fecha)", "Fecha")
            Report.AddColumn("ISNULL(V.Nombre, '')", "NombreVendedor")
            Report.AddColumn("ISNULL(B.Anticipo, 0)", "Anticipo")
            Report.AddColumn("ISNULL(B.CierreCaja, '')", "CierreCaja")

            ' Handlers receive the report before its SQL is generated, so columns or filters they
            ' add become part of the query.
            Dim e As New FormatLoadEntregasEventArgs(Report)


            OnFormatLoadEntregas(e)

            Control.Items.Clear()
            lparams = New List(Of System.Data.Common.DbParameter)
            sql = Report.GetSQLSentence(False, Nothing, lparams)
            ' The report query is wrapped and grouped so several detail rows from the same source
            ' collapse to one line. For example, a payment split into rows of 40, 35 and 25 under
            ' one factura shows once with Importe 100.
            sql = String.Format("SELECT Fecha, TipoPago, ID, SUM(Importe) AS Importe, Comentario, NombreVendedor, Anticipo, CierreCaja FROM ({0}) Z
                        GROUP BY Fecha, TipoPago, ID, Comentario, NombreVendedor, Anticipo, CierreCaja", sql)

            Using Reader = CType(ICONN.ExecuteRead(sql, lparams.ToArray), SqlClient.SqlDataReader)
                ' A failed read leaves the already cleared list empty.
                If (Reader Is Nothing) Then Exit Sub

                Control.BeginUpdate()
                While Reader.Read
                    ' Lines for which COALESCE found no date in any joined source are skipped.
                    If Not IsDBNull(Reader("Fecha")) Then
                        Dim Item As New ItemEntrega(Reader)

                        Control.Items.Add(Item)
                    End If
                End While

                ' BeginUpdate and EndUpdate suspend repainting while items are added; columns are
                ' sized to content first, then to header.
                Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                Control.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                Control.EndUpdate()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Raised once per LoadEntregas call, before the query is built.
    ''' </summary>
    Public Event FormatLoadEntregas(ByVal Sender As Object, ByVal e As FormatLoadEntregasEventArgs)
    Protected Overridable Sub OnFormatLoadEntregas(ByVal e As FormatLoadEntregasEventArgs)
        RaiseEvent FormatLoadEntregas(Me, e)
    End Sub

    ''' <summary>
    ''' Saves the header, then books the whole Importe against the order in one detail row. If the
    ''' header save fails, the method returns False before writing any detail and leaves the
    ''' transaction to the caller; the Ticket and Reserva variants work the same way.
    ''' </summary>
    Public Function UpdateWithPedido(ByVal Pedido As String, ByVal TRS As SqlClient.SqlTransaction) As Boolean
        If (Not Me.Update(TRS)) Then Return False

        Return InsertDetail(Pedido, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, Importe, TRS)
    End Function

    Public Function UpdateWithTicket(ByVal Ticket As String, ByVal TRS As SqlClient.SqlTransaction) As Boolean
        If (Not Me.Update(TRS)) Then Return False

        Return InsertDetail(String.Empty, String.Empty, String.Empty, String.Empty, Ticket, String.Empty, Importe, TRS)
    End Function

    Public Function UpdateWithReserva(ByVal Reserva As String, ByVal TRS As SqlClient.SqlTransaction) As Boolean
        If (Not Me.Update(TRS)) Then Return False

        Return InsertDetail(String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, Reserva, Importe, TRS)
    End Function

    ''' <summary>
    ''' Without a factura the payment is an advance: Anticipo is set to True before Update so it is
    ''' saved, and the whole amount goes to the albaran. With a factura the amount is spread over
    ''' that factura's open receipts, and each detail row links the albaran, the factura and one
    ''' receipt.
    ''' </summary>
    Public Function UpdateWithAlbaran(ByVal Albaran As String, _
                                      ByVal Factura As String, _
                                      ByVal TRS As SqlClient.SqlTransaction) As Boolean
        Anticipo = String.IsNullOrEmpty(Factura)

        If (Not Me.Update(TRS)) Then Return False

        If String.IsNullOrEmpty(Factura) Then
            Return InsertDetail(String.Empty, Albaran, String.Empty, String.Empty, String.Empty, String.Empty, Importe, TRS)
        Else
            Dim tPago, tPend As Decimal
            Dim sql As String

            tPago = Importe
            ' Settled receipts (Pendiente 0) are excluded; due date, then receipt number, decides
            ' which receipts are paid first.
            sql = String.Format("SELECT ID, Pendiente FROM {0}.RecibosCobro WHERE Factura = @Factura AND Pendiente <> 0 ORDER BY FechaVcto ASC, NumeroVcto ASC", Schema)

            Using dt = ICONN.ExecuteReadToTable(sql, TRS, New SqlClient.SqlParameter("@Factura", Factura))
                If (dt Is Nothing) Then Return False

                For Each OneRow As DataRow In dt.Rows
                    tPend = Math.Math.RelativeMin(tPago, CDec(OneRow("Pendiente")))
                    ' tPago holds what is still to be placed: if Importe is 150 and the first
                    ' share is 100, 50 carries to the next receipt.
                    tPago -= tPend
                    If (Not InsertDetail(String.Empty, Albaran, Factura, OneRow("ID"), String.Empty, String.Empty, tPend, TRS)) Then Return False
                    ' Stops as soon as the payment is fully placed, so later receipts get no rows.
                    If (tPago = 0) Then Return True
                Next
            End Using

            ' Reached when the receipts run out with money left, including when the factura has no
            ' open receipts. Only this path rolls back the caller's transaction itself, and it
            ' reports the error through ICONN.LastErrorMsg.
            If (tPago <> 0) Then
                ICONN.LastErrorMsg = New InvalidOperationException("Error de cuadre: El importe de pago no coincide con los importes pendientes por recibo.")
                TRS.Rollback()
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Spreads a receipt payment over the factura's open albaranes by date, then ID, with each row
    ''' linking the albaran, the factura and this receipt. Any remainder is an error when a factura
    ''' was given; with an empty Factura it is booked in one row against the receipt alone.
    ''' </summary>
    Public Function UpdateWithRecibo(ByVal Recibo As String, _
                                     ByVal Factura As String, _
                                     ByVal TRS As SqlClient.SqlTransaction) As Boolean
        If (Not Me.Update(TRS)) Then Return False

        Dim tPago, tPend As Decimal
        Dim sql As String

        tPago = Importe
        sql = String.Format("SELECT ID, Pendiente FROM {0}.AlbaranesVenta WHERE Factura = @Factura AND Pendiente <> 0 ORDER BY Fecha ASC, ID ASC", Schema)

        Using dt = ICONN.ExecuteReadToTable(sql, TRS, New SqlClient.SqlParameter("@Factura", Factura))
            If (dt Is Nothing) Then Return False

            For Each OneRow As DataRow In dt.Rows
                tPend = Math.Math.RelativeMin(tPago, CDec(OneRow("Pendiente")))
                tPago -= tPend
                If (Not InsertDetail(String.Empty, OneRow("ID"), Factura, Recibo, String.Empty, String.Empty, tPend, TRS)) Then Return False
                If (tPago = 0) Then Return True
            Next
        End Using

        If (tPago <> 0) Then
            If Not String.IsNullOrEmpty(Factura) Then
                ICONN.LastErrorMsg = New InvalidOperationException("Error de cuadre: El importe de pago no coincide con los importes pendientes por recibo.")
                TRS.Rollback()
                Return False
            Else
                ' Only the amount left after the albaran loop is booked here, not the whole
                ' Importe.
                If Not InsertDetail(String.Empty, String.Empty, String.Empty, Recibo, String.Empty, String.Empty, tPago, TRS) Then Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Loads the open amounts of the factura's albaranes (or of the factura itself when it is
    ''' Vinculada) and of its receipts into two dictionaries, then pairs them. Each albaran's share
    ''' is split over the receipts in due-date order, with one detail row per albaran and receipt
    ''' pair.
    ''' </summary>
    Public Function UpdateWithFactura(ByVal Factura As String, _
                                      ByVal TipoFra As Movimientos.Almacen.TiposFactura, _
                                      ByVal TRS As SqlClient.SqlTransaction) As Boolean
        Dim sqls, sqlr As String
        Dim ParamFactura As SqlClient.SqlParameter

        If (Not Me.Update(TRS)) Then Return False

        ParamFactura = New SqlClient.SqlParameter("@Factura", Factura)

        Dim tPago, tPend As Decimal
        Dim PendienteAlbaranes As New Dictionary(Of String, Decimal)
        Dim PendienteRecibos As New Dictionary(Of String, Decimal)


        tPago = Importe

        ' For a Vinculada factura, the factura row itself acts as the single albaran with ID '',
        ' so the pairing loop still runs once and writes rows with an empty Albaran.
        If (TipoFra = Almacen.TiposFactura.Vinculada) Then
            sqls = String.Format("SELECT '' AS ID, Pendiente FROM {0}.FacturasVenta WHERE ID = @Factura ORDER BY Fecha ASC, ID ASC", Schema)
        Else
            sqls = String.Format("SELECT ID, Pendiente FROM {0}.AlbaranesVenta WHERE Factura = @Factura AND Pendiente <> 0 ORDER BY Fecha ASC, ID ASC", Schema)
        End If

        ' Both readers are read fully into dictionaries before any matching, so no reader is open
        ' while InsertDetail writes in the same transaction.
        Using Reader = CType(ICONN.ExecuteRead(sqls, TRS, ParamFactura), SqlClient.SqlDataReader)
            If (Reader Is Nothing) Then Return False

            While Reader.Read
                PendienteAlbaranes(Reader("ID")) = Reader("Pendiente")
            End While
        End Using

        sqlr = String.Format("SELECT ID, Pendiente FROM {0}.RecibosCobro WHERE Factura = @Factura AND Pendiente <> 0 ORDER BY FechaVcto ASC, NumeroVcto ASC", Schema)

        Using Reader = CType(ICONN.ExecuteRead(sqlr, TRS, ParamFactura), SqlClient.SqlDataReader)
            If (Reader Is Nothing) Then Return False

            While Reader.Read
                PendienteRecibos(Reader("ID")) = Reader("Pendiente")
            End While
        End Using

        For Each Albaran As String In PendienteAlbaranes.Keys
            tPend = Math.Math.RelativeMin(tPago, PendienteAlbaranes(Albaran))

            ' Iterating a snapshot of the keys lets the loop write reduced amounts back into
            ' PendienteRecibos as it goes.
            For Each Recibo As String In PendienteRecibos.Keys.ToList()
                ' Skips receipts that an earlier albaran already emptied.
                If (PendienteRecibos(Recibo) = 0) Then Continue For

                Dim tImporte = Math.Math.RelativeMin(tPend, PendienteRecibos(Recibo))

                tPago -= tImporte
                tPend -= tImporte
                ' Remaining receipt amounts carry over between albaranes: if 60 of a receipt's 100
                ' goes to the first albaran, the next albaran sees 40.
                PendienteRecibos(Recibo) -= tImporte

                If (Not InsertDetail(String.Empty, Albaran, Factura, Recibo, String.Empty, String.Empty, tImporte, TRS)) Then Return False

                ' This albaran is covered, so the loop moves to the next one with the receipts
                ' that still have money.
                If (tPend = 0) Then Exit For
            Next

            ' The whole payment is placed, so the remaining albaranes and receipts get no rows.
            If (tPago = 0) Then Return True
        Next

        ' Money left after all albaranes, for example because the receipts ran out before an
        ' albaran was covered, is a mismatch. The transaction is rolled back here and the error is
        ' stored on ICONN.
        If (tPago <> 0) Then
            ICONN.LastErrorMsg = New InvalidOperationException("Error de cuadre: El importe de pago no coincide con los importes pendientes por recibo.")
            TRS.Rollback()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Writes one detail row for this header, with unused document references passed as empty
    ''' strings. The Importe parameter hides the class property inside this method, so the row gets
    ''' the amount passed in, not the header total. Every caller in this class runs Update first, so
    ''' Me.ID is the saved header's ID.
    ''' </summary>
    Public Function InsertDetail(ByVal Pedido As String, ByVal Albaran As String, ByVal Factura As String, _
                                 ByVal Recibo As String, ByVal Ticket As String, ByVal Reserva As String, _
                                 ByVal Importe As Decimal, ByVal TRS As SqlClient.SqlTransaction) As Boolean
        ' Clearing first keeps the previous row's values out of this one.
        Me.TDetEntregas.Clear()
        Me.TDetEntregas.Entrega = Me.ID
        Me.TDetEntregas.Pedido = Pedido
        Me.TDetEntregas.Albaran = Albaran
        Me.TDetEntregas.Factura = Factura
        Me.TDetEntregas.Recibo = Recibo
        Me.TDetEntregas.Ticket = Ticket
        Me.TDetEntregas.Reserva = Reserva
        Me.TDetEntregas.Importe = Importe
        Return Me.TDetEntregas.Update(TRS)
    End Function
End Class


End Namespace
