' Maps a point-of-sale ticket onto the Tickets table of the current schema. The constructor
' declares the fields, and the typed properties read and write them through the base indexer.
' OnSearchBegin builds the advanced search over tickets joined to customers, sellers, tills and
' ticket lines. On insert, OnBeforeInsertNew gives the ticket an ID from a series when none was
' supplied. OnInsertNew, on the event's transaction, can link an existing reservation to the new
' ticket, and any failed check cancels the insert. Cash, the pending amount and the payment-method
' text are computed from the stored amounts and are not stored.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Tesoreria
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports System.Linq

Namespace Movimientos.Almacen
''' <summary>
''' The default indexer Me(name) inherited from Common.DataTable is how every property below reaches
''' the fields declared in New.
''' </summary>
<Auditable("TPV", "Tickets", "Tickets")> Public Class Tickets
   Inherits Common.DataTable

   ''' <summary>
   ''' Defines filters, joins and result columns on e, then calls MyBase last so the base runs with
   ''' the complete definition.
   ''' </summary>
   Protected Overrides Sub OnSearchBegin(ByVal e As SearchEventArgs)
      e.Title = "Búsqueda de Tickets"
      ' One filter is checked against two columns, so text typed here is compared with both the
      ' fiscal and the commercial name.
      e.AddTextFilter("Nombre de Cliente", SearchCondition.Equal, "ClNombreFiscal", "ClNombreComercial")
      ' The L prefix is the LineasTickets alias declared in the relations below, so article
      ' filters test individual ticket lines.
      e.AddTextFilter("Descripción del artículo", SearchCondition.Equal, "L.Descripcion")
      ' StartWith matches code prefixes, for example "AB" finds lines with article AB001 or AB17.
      e.AddTextFilter("Código del artículo", SearchCondition.StartWith, "L.Articulo")
      ' V is the alias given to Vendedores in the relations below, so this filters on the seller's
      ' name rather than the stored seller code.
      e.AddTextFilter("Vendedor", SearchCondition.Equal, "V.Nombre")
      ' This bound and the next one act on the same Fecha column, and together they form an
      ' inclusive date range.
      e.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqual, "Fecha")
      e.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessOrEqual, "Fecha")

      ' The expression gives 0 when Credito equals Pagado and 1 otherwise. For example, Credito 50
      ' and Pagado 20 give 1 (pending), and a ticket with no credit has 0 = 0 and gives 0.
      ' ResultType Boolean makes that value act as a true/false condition.
      Dim FiltroCobro As SearchComboBoxField = e.AddComboBoxFilter("Filtro por cobro", SearchCondition.IsOk, New String() {"Solo Tickets Pagados", "Solo Pendientes de cobro"}, New String() {"CASE WHEN Credito = Pagado THEN 0 ELSE 1 END"})
      FiltroCobro.ResultType = DbContentType.Boolean
      FiltroCobro.CanDelete = True

      Dim oCaj, oCli As Common.DataTable
      oCaj = New Cajas

      oCli = New Clientes
      ' The lengths 2 and 6 passed for Caja and Cliente match the lengths declared for those
      ' fields in New. RelatedTable points the range filters at the till and customer tables for
      ' lookups.
      e.AddTextFilter("Desde Caja", SearchCondition.GreaterOrEqual, True, 2, "Caja").RelatedTable = oCaj
      e.AddTextFilter("Hasta Caja", SearchCondition.LessOrEqual, True, 2, "Caja").RelatedTable = oCaj
      e.AddTextFilter("Desde Cliente", SearchCondition.GreaterOrEqual, True, 6, "Cliente").RelatedTable = oCli
      e.AddTextFilter("Hasta Cliente", SearchCondition.LessOrEqual, True, 6, "Cliente").RelatedTable = oCli

      ' All four joins are inner joins, so a ticket is excluded if it lacks a matching customer,
      ' seller or till, or has no lines at all.
      e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.InnerJoin, "A")
      e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", RelationType.InnerJoin, "V")
      e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Cajas", "Caja", "ID", RelationType.InnerJoin, "C")
      ' Joining the lines gives one result row per ticket line, so a ticket with three lines can
      ' appear three times in the results.
      e.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "LineasTickets", "ID", "Ticket", RelationType.InnerJoin, "L")

      e.AddColumn("Fecha")
      ' The Hora column reuses the Fecha value with an HH:mm format, so it shows only the time
      ' part of the same date.
      e.AddColumn("Hora", "Fecha").Format.CustomFormat = "HH:mm"
      e.AddColumn("Cliente")
      e.AddColumn("Nombre Fiscal", "ClNombreFiscal")
      e.AddColumn("Nombre Comercial", "ClNombreComercial")
      e.AddColumn("Caja", "C.Nombre")
      e.AddColumn("Total").Align = HorizontalAlignment.Right
      e.AddColumn("Pendiente de Cobro", "Pendiente").Align = HorizontalAlignment.Right

      MyBase.OnSearchBegin(e)
   End Sub

   ''' <summary>
   ''' Declares the table layout and, when user preferences exist, the defaults taken from them. It
   ''' also declares the quick-search fields and result columns.
   ''' </summary>
   Public Sub New()
      ' Ticket IDs, including those produced by ResolveSerie in OnBeforeInsertNew, are limited to
      ' 8 characters, the same length as the Reserva field.
      Me.MaxIdLenght = 8
      Me.TableName = "Tickets"
      Me.Schema = GlobalCompoments.Preferences.CurrentSchema

      Me.FieldCollection.AddDate("Fecha", True)
      Me.FieldCollection.AddText("Cliente", 6)
      Me.FieldCollection.AddText("Vendedor", 3)
      Me.FieldCollection.AddText("Almacen", 2)
      Me.FieldCollection.AddText("Tarifa", 2, True)
      Me.FieldCollection.AddText("Referencia", 100)
      Me.FieldCollection.AddText("ObsPantalla", 2000)
      Me.FieldCollection.AddText("ObsImprimir", 2000)
      ' The numeric fields declared with 2 hold the money amounts that the Decimal properties
      ' below read back.
      Me.FieldCollection.AddNumeric("Total", 2)
      Me.FieldCollection.AddNumeric("Coste", 2)
      Me.FieldCollection.AddNumeric("Entrega", 2)
      Me.FieldCollection.AddNumeric("Cambio", 2)
      Me.FieldCollection.AddNumeric("Tarjeta", 2)
      Me.FieldCollection.AddNumeric("Talon", 2)
      Me.FieldCollection.AddNumeric("Vales", 2)
      Me.FieldCollection.AddNumeric("Credito", 2)
      Me.FieldCollection.AddNumeric("Anticipo", 2)
      Me.FieldCollection.AddNumeric("Otros", 2)
      Me.FieldCollection.AddNumeric("Pagado", 2)
      Me.FieldCollection.AddText("Caja", 2)
      Me.FieldCollection.AddNumeric("DtoRedondeo", 2)
      Me.FieldCollection.AddText("TarjetaDto", 3, True)
      Me.FieldCollection.AddText("CierreCaja", 10, True)
      Me.FieldCollection.AddText("Reserva", 8, True)
      ' Ejercicio and ClTipoNIF are the numeric fields whose properties are exposed as Nullable
      ' values.
      Me.FieldCollection.AddNumeric("Ejercicio", True)
      Me.FieldCollection.AddText("FacturaEmitida", 6, True)
      Me.FieldCollection.AddText("ClNif", 15)
      Me.FieldCollection.AddNumeric("ClTipoNIF", True)
      Me.FieldCollection.AddText("ClNombre", 200)
      Me.FieldCollection.AddText("ClApellido1", 100)
      Me.FieldCollection.AddText("ClApellido2", 100)
      Me.FieldCollection.AddText("ClNombreFiscal", 200)
      Me.FieldCollection.AddText("ClNombreComercial", 200)
      Me.FieldCollection.AddText("ClDomicilio", 200)
      Me.FieldCollection.AddText("ClPoblacion", 100)
      Me.FieldCollection.AddText("ClProvincia", 100)
      Me.FieldCollection.AddText("ClCP", 10)
      Me.FieldCollection.AddText("ClTelfs", 25)
      Me.FieldCollection.AddText("Pais", 2, True)
      Me.FieldCollection.AddNumeric("RegimenIVA")
      Me.FieldCollection.AddNumeric("PuntosManuales")
      Me.FieldCollection.AddNumeric("PuntosObtenidos")
      Me.FieldCollection.AddNumeric("PuntosConsumidos")
      Me.FieldCollection.AddNumeric("PuntosDtoEnEuros", 2)

      ' The defaults are set only when user preferences are loaded; without them, new tickets
      ' start with no till, date, seller or warehouse.
      If GlobalCompoments.Preferences.UserPreferences Is Nothing = False Then
         Me.FieldCollection("Caja").DefaultValue = GlobalCompoments.Preferences.CurrentCaja
         ' Fecha gets a function rather than a value, so WorkDate is read each time the default is
         ' applied instead of once when the object is built. Caja, Vendedor and Almacen keep the
         ' values captured here.
         Me.FieldCollection("Fecha").DefaultFunction = Function() GlobalCompoments.Preferences.WorkDate
         Me.FieldCollection("Vendedor").DefaultValue = GlobalCompoments.Preferences.CurrentVendedor
         Me.FieldCollection("Almacen").DefaultValue = GlobalCompoments.Preferences.CurrentAlmacen
      End If

      ' These quick-search fields are the ones text is matched against, and the SearchResult
      ' entries below are the columns shown for each hit.
      Me.QuickSearchFields.Add("ClNombreFiscal")
      Me.QuickSearchFields.Add("ClNombreComercial")
      Me.QuickSearchFields.Add("ClNif")
      Me.QuickSearchFields.Add("Referencia")
      Me.QuickSearchResults.Add(New SearchResult("Fecha"))
      Me.QuickSearchResults.Add(New SearchResult("Total", "Total", HorizontalAlignment.Right))
      Me.QuickSearchResults.Add(New SearchResult("DNI / NIF", "ClNif"))
      Me.QuickSearchResults.Add(New SearchResult("Nombre Fiscal", "ClNombreFiscal"))
      Me.QuickSearchResults.Add(New SearchResult("Nombre Comercial", "ClNombreComercial"))
      Me.QuickSearchResults.Add(New SearchResult("Referencia"))
   End Sub

   ''' <summary>
   ''' Every mapped property is hidden from property grids by Browsable(False) and shown there as
   ''' read-only, but code can still set it through the setter.
   ''' </summary>
   <Browsable(False), [ReadOnly](True)>
   Public Property ObsImprimir As String
      Get
         Return Me("ObsImprimir")
      End Get
      Set(value As String)
         Me("ObsImprimir") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ObsPantalla As String
      Get
         Return Me("ObsPantalla")
      End Get
      Set(value As String)
         Me("ObsPantalla") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Referencia As String
      Get
         Return Me("Referencia")
      End Get
      Set(value As String)
         Me("Referencia") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Caja As String
      Get
         Return Me("Caja")
      End Get
      Set(value As String)
         Me("Caja") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property CierreCaja As String
      Get
         Return Me("CierreCaja")
      End Get
      Set(ByVal Value As String)
         Me("CierreCaja") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Reserva As String
      Get
         Return Me("Reserva")
      End Get
      Set(ByVal Value As String)
         Me("Reserva") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Ejercicio As Nullable(Of Short)
      Get
         Return Me("Ejercicio")
      End Get
      Set(ByVal Value As Nullable(Of Short))
         Me("Ejercicio") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property FacturaEmitida As String
      Get
         Return Me("FacturaEmitida")
      End Get
      Set(ByVal Value As String)
         Me("FacturaEmitida") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Tarifa As String
      Get
         Return Me("Tarifa")
      End Get
      Set(ByVal Value As String)
         Me("Tarifa") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property DtoRedondeo As Decimal
      Get
         Return Me("DtoRedondeo")
      End Get
      Set(ByVal Value As Decimal)
         Me("DtoRedondeo") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Vales As Decimal
      Get
         Return Me("Vales")
      End Get
      Set(ByVal Value As Decimal)
         Me("Vales") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Fecha As Date
      Get
         Return Me("Fecha")
      End Get
      Set(value As Date)
         Me("Fecha") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Cliente As String
      Get
         Return Me("Cliente")
      End Get
      Set(value As String)
         Me("Cliente") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Vendedor As String
      Get
         Return Me("Vendedor")
      End Get
      Set(value As String)
         Me("Vendedor") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Almacen As String
      Get
         Return Me("Almacen")
      End Get
      Set(value As String)
         Me("Almacen") = value
      End Set
   End Property

   ''' <summary>
   ''' Lists the payment methods the ticket uses, in a fixed order and joined by " + ". For example,
   ''' Entrega 50, Cambio 10 and Tarjeta 20 give "Efectivo + Tarjeta", and a ticket with no amounts
   ''' gives an empty string.
   ''' </summary>
   <Browsable(False), [ReadOnly](True)>
   Public ReadOnly Property FPago As String
      Get
         Dim oList As New List(Of String)

         ' Any nonzero value counts, so a negative amount also adds the method name. Anticipo and
         ' Pagado are never listed.
         If Efectivo <> 0 Then oList.Add("Efectivo")
         If Tarjeta <> 0 Then oList.Add("Tarjeta")
         If Talon <> 0 Then oList.Add("Talón")
         If Otros <> 0 Then oList.Add("Otros")
         If Credito <> 0 Then oList.Add("Credito")
         If Vales <> 0 Then oList.Add("Vale")

         Return String.Join(" + ", oList.ToArray)
      End Get
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property TarjetaDto As String
      Get
         Return Me("TarjetaDto")
      End Get
      Set(ByVal Value As String)
         Me("TarjetaDto") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Total As Decimal
      Get
         Return Me("Total")
      End Get
      Set(value As Decimal)
         Me("Total") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Coste As Decimal
      Get
         Return Me("Coste")
      End Get
      Set(value As Decimal)
         Me("Coste") = value
      End Set
   End Property

   ''' <summary>
   ''' Cash actually kept is the amount handed over minus the change returned, for example Entrega
   ''' 50 and Cambio 7.50 give 42.50.
   ''' </summary>
   <Browsable(False), [ReadOnly](True)>
   Public ReadOnly Property Efectivo As Decimal
      Get
         Return Entrega - Cambio
      End Get
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Tarjeta As Decimal
      Get
         Return Me("Tarjeta")
      End Get
      Set(ByVal Value As Decimal)
         Me("Tarjeta") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Talon As Decimal
      Get
         Return Me("Talon")
      End Get
      Set(ByVal Value As Decimal)
         Me("Talon") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Credito As Decimal
      Get
         Return Me("Credito")
      End Get
      Set(ByVal Value As Decimal)
         Me("Credito") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Otros As Decimal
      Get
         Return Me("Otros")
      End Get
      Set(ByVal Value As Decimal)
         Me("Otros") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Anticipo As Decimal
      Get
         Return Me("Anticipo")
      End Get
      Set(ByVal Value As Decimal)
         Me("Anticipo") = Value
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

   ''' <summary>
   ''' Credit still to collect is the credit amount minus what has been paid against it, for example
   ''' Credito 30 and Pagado 10 give 20. This is the same comparison used by the payment-state
   ''' search filter.
   ''' </summary>
   <Browsable(False), [ReadOnly](True)>
   Public ReadOnly Property PdteCobro As Decimal
      Get
         Return Credito - Pagado
      End Get
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Entrega As Decimal
      Get
         Return Me("Entrega")
      End Get
      Set(value As Decimal)
         Me("Entrega") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Cambio As Decimal
      Get
         Return Me("Cambio")
      End Get
      Set(ByVal Value As Decimal)
         Me("Cambio") = Value
      End Set
   End Property

   ''' <summary>
   ''' The enum is stored as an Integer in the field and converted back to RegimenesDeIva when read.
   ''' </summary>
   <Browsable(False), [ReadOnly](True)>
   Public Property RegimenIVA As RegimenesDeIva
      Get
         Return Me("RegimenIVA")
      End Get
      Set(value As RegimenesDeIva)
         Me("RegimenIVA") = CInt(value)
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClNif As String
      Get
         Return Me("ClNif")
      End Get
      Set(value As String)
         Me("ClNif") = value
      End Set
   End Property

   ''' <summary>
   ''' The getter tests for Nothing before converting, so an empty field reads as no value rather
   ''' than being turned into an enum member. The setter stores the enum as a Byte, or Nothing when
   ''' the value is empty.
   ''' </summary>
   <Browsable(False), [ReadOnly](True)>
   Public Property ClTipoNIF As Nullable(Of TiposDeDocumentoIVA)
      Get
         If Me("ClTipoNIF") Is Nothing Then
            Return Nothing
         Else
            Return CType(Me("ClTipoNIF"), TiposDeDocumentoIVA)
         End If
      End Get
      Set(value As Nullable(Of TiposDeDocumentoIVA))
         If value.HasValue Then
            Me("ClTipoNIF") = CByte(value.Value)
         Else
            Me("ClTipoNIF") = Nothing
         End If
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClNombre As String
      Get
         Return Me("ClNombre")
      End Get
      Set(ByVal Value As String)
         Me("ClNombre") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClApellido1 As String
      Get
         Return Me("ClApellido1")
      End Get
      Set(ByVal Value As String)
         Me("ClApellido1") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClApellido2 As String
      Get
         Return Me("ClApellido2")
      End Get
      Set(ByVal Value As String)
         Me("ClApellido2") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClNombreFiscal As String
      Get
         Return Me("ClNombreFiscal")
      End Get
      Set(value As String)
         Me("ClNombreFiscal") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClNombreComercial As String
      Get
         Return Me("ClNombreComercial")
      End Get
      Set(value As String)
         Me("ClNombreComercial") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClDomicilio As String
      Get
         Return Me("ClDomicilio")
      End Get
      Set(value As String)
         Me("ClDomicilio") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClPoblacion As String
      Get
         Return Me("ClPoblacion")
      End Get
      Set(value As String)
         Me("ClPoblacion") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClProvincia As String
      Get
         Return Me("ClProvincia")
      End Get
      Set(value As String)
         Me("ClProvincia") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property ClCp As String
      Get
         Return Me("ClCp")
      End Get
      Set(value As String)
         Me("ClCp") = value
      End Set
   End Property

   ''' <summary>
   ''' The property name differs from the stored field, which is ClTelfs.
   ''' </summary>
   <Browsable(False), [ReadOnly](True)>
   Public Property ClTelefonos As String
      Get
         Return Me("ClTelfs")
      End Get
      Set(value As String)
         Me("ClTelfs") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property Pais As String
      Get
         Return Me("Pais")
      End Get
      Set(value As String)
         Me("Pais") = value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property PuntosManuales As Integer
      Get
         Return Me("PuntosManuales")
      End Get
      Set(ByVal Value As Integer)
         Me("PuntosManuales") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property PuntosObtenidos As Integer
      Get
         Return Me("PuntosObtenidos")
      End Get
      Set(ByVal Value As Integer)
         Me("PuntosObtenidos") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property PuntosConsumidos As Integer
      Get
         Return Me("PuntosConsumidos")
      End Get
      Set(ByVal Value As Integer)
         Me("PuntosConsumidos") = Value
      End Set
   End Property

   <Browsable(False), [ReadOnly](True)>
   Public Property PuntosDtoEnEuros As Decimal
      Get
         Return Me("PuntosDtoEnEuros")
      End Get
      Set(value As Decimal)
         Me("PuntosDtoEnEuros") = value
      End Set
   End Property

   ''' <summary>
   ''' Runs the base logic first, then assigns a series-based ID only when the caller passed "." or
   ''' an empty ID. An explicit ID is kept unchanged.
   ''' </summary>
   Protected Overrides Sub OnBeforeInsertNew(e As BeforeInsertNewEventArgs)
      MyBase.OnBeforeInsertNew(e)

      If e.ID = "." OrElse e.ID = "" Then
         Dim Serie As String = String.Empty

         ' Prímero intenta coger la serie del Almacen
         ' Luego la serie de preferencias de usuario
         ' y por último la serie de preferencias de la empresa.
         Using oAlm As New Almacenes
            ' The warehouse is read inside the insert's transaction, so uncommitted changes made
            ' earlier in that transaction are visible here.
            oAlm.Read(Me.Almacen, e.Transaction)
            Serie = oAlm.SerieTicket
         End Using

         If Serie = "" Then Serie = GlobalCompoments.Preferences.UserPreferences.SerieTicket
         If Serie = "" Then Serie = GlobalCompoments.Preferences.CurrentEmpresa.SerieTicket
         ' The chosen series, the ticket date and its warehouse are combined by ResolveSerie into
         ' the new ID. Fecha and Almacen must therefore be set before the insert starts.
         e.ID = Validations.Validations.ResolveSerie(Serie, Fecha, Almacen, True)
      End If
   End Sub

   ''' <summary>
   ''' When the ticket carries a reservation, this checks and links it before the base insert. Any
   ''' failure sets e.Cancel and returns early, which skips MyBase.OnInsertNew entirely.
   ''' </summary>
   Protected Overrides Sub OnInsertNew(e As InsertNewEventArgs)
      If String.IsNullOrEmpty(Reserva) = False Then
         Dim SqlReserva, SqlQuery As String
         Dim oTicketId, oReservaId As SqlClient.SqlParameter

         ' The values travel as SQL parameters. Only the schema name is formatted into the
         ' statement text.
         oTicketId = New SqlClient.SqlParameter("@Ticket", e.ID)
         oReservaId = New SqlClient.SqlParameter("@Reserva", Reserva)
         SqlReserva = String.Format("SELECT Ticket, Pagado FROM {0}.Reservas WHERE ID = @Reserva", Schema)
         ' One batch marks both the reservation header and all its lines with the new ticket ID,
         ' so they are updated together on the same transaction.
         SqlQuery = String.Format("UPDATE {0}.Reservas SET Ticket = @Ticket WHERE ID = @Reserva
                        UPDATE {1}.LineasReservas SET Ticket = @Ticket WHERE Reserva = @Reserva", Schema, Schema)

         ' The reader is disposed by End Using before the updates run, so no open reader is still
         ' on the connection when the next command executes.
         Using oDr As SqlClient.SqlDataReader = Me.ICONN.ExecuteRead(SqlReserva, e.Transaction, oReservaId)
            ' A Nothing reader is treated as a failed query and cancels the insert without setting
            ' a message here.
            If oDr Is Nothing Then
               e.Cancel = True
               Exit Sub
            Else
               ' No row means the reservation ID does not exist. The message is left in
               ' LastErrorMsg for the caller, as in the two checks below.
               If oDr.Read = False Then
                  Me.ICONN.LastErrorMsg = New InvalidOperationException("No se ha encontrado la reserva número " & Reserva)
                  e.Cancel = True
                  Exit Sub
               ElseIf Not IsDBNull(oDr("Ticket")) Then
                  Me.ICONN.LastErrorMsg = New InvalidOperationException(String.Format("La reserva número {0} ya tiene asignado otro ticket ({1})", Reserva, oDr("Ticket")))
                  e.Cancel = True
                  Exit Sub
               ElseIf oDr("Pagado") <> Anticipo Then
                  Me.ICONN.LastErrorMsg = New InvalidOperationException(String.Format("El pago previo en la reserva número {0} no coincide con la consignada en este ticket.", Reserva))
                  e.Cancel = True
                  Exit Sub
               End If
            End If
         End Using

         ' If the linking update fails, the insert is cancelled so the ticket is not saved without
         ' its reservation link.
         If Not Me.ICONN.ExecuteNonQuery(SqlQuery, e.Transaction, oTicketId, oReservaId) Then
            e.Cancel = True
            Exit Sub
         End If
      End If

      MyBase.OnInsertNew(e)
   End Sub

   Public Shared Function CheckMinimoAlmacen(ByVal DT As SqlDataTypes.LinesOnScreen, ByVal ID As String) As SqlClient.SqlDataReader

      Dim SqlQuery As String
      SqlQuery = String.Format(My.Resources.DbQueriesAlmacen.CheckMinimoAlmacen,
                                  GlobalCompoments.Preferences.CurrentSchema,
                                  "LineasTickets",
                                  "Ticket")

      ' The reader is returned still open, so the caller is responsible for disposing it.
      CheckMinimoAlmacen = CType(GlobalCompoments.Preferences.CurrentConection, IConn).ExecuteRead(SqlQuery, New SqlClient.SqlParameter("@Albaran", ID), DT.ToSqlParameter("@MiTabla"))

   End Function

   ''' <summary>
   ''' Counts DetalleEntregas rows that point to this ticket's ID and returns True when there is at
   ''' least one. It runs on ICONN without a transaction.
   ''' </summary>
   Public Function TieneEntregas() As Boolean
      Dim SqlQuery As String
      SqlQuery = String.Format("SELECT COUNT(*) FROM {0}.DetalleEntregas WHERE Ticket = @Ticket", Schema)
      Return (CInt(ICONN.ExecuteScalar(SqlQuery, New SqlClient.SqlParameter("@Ticket", ID))) > 0)
   End Function

End Class
End Namespace
