' Builds the per-rate tax bases and the totals of a sales, purchase or warehouse document from the
' rows of its grid, and stores them in the bases and special-tax tables that the document type
' selects. ComputeTotals walks the grid into DCIva, which holds one LineaIva per IVA code and
' surcharge flag. It also writes prorated shipping and line nets back into grid cells, then
' applies the header discounts, financing charges, IRPF and taxes to each rate row. SelectRow must
' pick a row before the private Bruto, BrutoConIva, Portes, Centimo and ImpEspecial properties are
' touched, and ComputeTotals must run before the Total properties or Save are read. The Show
' methods open small stock lists by location or lot and pass the grid's own lines to the query,
' while FillUdsStock and ValidaLoteYCaducidad fill units from stock and assign lots to grid rows.
' The shared ComputeTotals does the same calculation from the stored lines of a saved header,
' updates that header and saves its bases.
Imports System.Drawing
Imports System.Windows.Forms
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Movimientos.Almacen

    Partial Public Class BasesGenerator

        ''' <summary>
        ''' The underlying type is Byte. The first nine names take 0 to 8, the warehouse names 11 to
        ''' 15 and the vertical names 20 to 25. The constructor relies on that order: every value up
        ''' to Reserva (8) must supply amount and IVA columns.
        ''' </summary>
        Public Enum TipoDocumento As Byte
            Presupuesto_Venta
            Pedido_Venta
            Albaran_Venta
            Pedido_Compra
            Albaran_Compra
            Devolucion_Compra
            Factura_Venta
            Ticket
            Reserva
            Traspasos_Almacen = 11
            Movimientos_Almacen
            Reg_almacen
            Partes_Consumos
            Partes_SubProductos
            VerticalDocument01 = 20
            VerticalDocument02
            VerticalDocument03
            VerticalDocument04
            VerticalDocument05
            VerticalDocument06
            ''' <summary>
            ''' Each alias takes the number of the name it points to, so Venta and Presupuesto_Venta
            ''' are both 0. They cannot be told apart at run time, and a Case on one name also
            ''' matches its alias.
            ''' </summary>
            Venta = Presupuesto_Venta
            Pedido = Pedido_Venta
            Albaranes = Albaran_Venta
            PedidoCompra = Pedido_Compra
            PedidosCompra = Pedido_Compra
            AlbaranCompra = Albaran_Compra
            DevolucionesCompra = Devolucion_Compra
            LineaFacturaVinculadaVenta = Factura_Venta
            Tickets = Ticket
            ReservaTPV = Reserva
            Almacen = Movimientos_Almacen
            PARTESPRODUCCIONCONSUMOS = Partes_Consumos
            PARTESPRODUCCIONSUBPRODUCTOS = Partes_SubProductos
        End Enum

        ''' <summary>
        ''' Key of the rate rows in DCIva: an IVA code plus whether the surcharge applies. As a
        ''' structure it compares by its two fields, so the same code with and without surcharge
        ''' gives two separate rows, and two instances built from equal values find the same row.
        ''' </summary>
        Public Structure TipoIVA

            Private _IVA As String
            Private _Req As Boolean

            Public Sub New(ByVal IVA As String, ByVal req As Boolean)
                Me.IVA = IVA
                Me.Req = req
            End Sub

            Public Property IVA As String
                Get
                    Return _IVA
                End Get
                Set(ByVal value As String)
                    _IVA = value
                End Set
            End Property

            Public Property Req As Boolean
                Get
                    Return _Req
                End Get
                Set(ByVal value As Boolean)
                    _Req = value
                End Set
            End Property

        End Structure

        ''' <summary>
        ''' Amounts for one rate row. ComputeTotals first accumulates Bruto or BrutoConIva, Portes,
        ''' Centimo and ImpEspecial into it, then fills the discount, financing, net and tax
        ''' amounts. IVA and Req hold percentages read from the IVA cache, not money.
        ''' </summary>
        Public Class LineaIva
            Private _Bruto As Decimal
            Private _BrutoConIva As Decimal
            Private _ImpDtoGral As Decimal
            Private _ImpDtoPp As Decimal
            Private _ImpRappel As Decimal
            Private _ImpGasFinan As Decimal
            Private _ImpEspecial As Decimal
            Private _Portes As Decimal
            Private _Centimo As Decimal
            Private _Neto As Decimal
            Private _IVA As Decimal
            Private _ImpIva As Decimal
            Private _Req As Decimal
            Private _ImpReq As Decimal
            Private _ImpIRPF As Decimal
            ''' <summary>
            ''' Net plus IVA plus surcharge minus IRPF. After ComputeTotals, Neto already includes
            ''' Centimo, so Centimo is part of this total. Example: Neto 100, ImpIva 21, ImpReq 5.2
            ''' and ImpIRPF 15 give 111.2.
            ''' </summary>
            Public ReadOnly Property Total As Decimal
                Get
                    Return Neto + ImpIva + ImpReq - ImpIRPF
                End Get
            End Property
            ''' <summary>
            ''' The IVA and Req percentages are not checked, so a row that has rates but no amounts
            ''' still counts as empty. ClearEmptyRows relies on this to drop such rows.
            ''' </summary>
            Public Function GetIsEmpty() As Boolean
                Return Bruto = 0 AndAlso BrutoConIva = 0 AndAlso ImpDtoGral = 0 AndAlso _
                    ImpDtoPp = 0 AndAlso ImpRappel = 0 AndAlso ImpGasFinan = 0 AndAlso _
                    ImpEspecial = 0 AndAlso Portes = 0 AndAlso Centimo = 0 AndAlso _
                    Neto = 0 AndAlso ImpIva = 0 AndAlso ImpReq = 0 AndAlso ImpIRPF = 0
            End Function

            Public Property Bruto As Decimal
                Get
                    Return _Bruto
                End Get
                Set(ByVal value As Decimal)
                    _Bruto = value
                End Set
            End Property
            Public Property BrutoConIva As Decimal
                Get
                    Return _BrutoConIva
                End Get
                Set(ByVal value As Decimal)
                    _BrutoConIva = value
                End Set
            End Property
            Public Property ImpDtoGral As Decimal
                Get
                    Return _ImpDtoGral
                End Get
                Set(ByVal value As Decimal)
                    _ImpDtoGral = value
                End Set
            End Property
            Public Property ImpDtoPp As Decimal
                Get
                    Return _ImpDtoPp
                End Get
                Set(ByVal value As Decimal)
                    _ImpDtoPp = value
                End Set
            End Property
            Public Property ImpRappel As Decimal
                Get
                    Return _ImpRappel
                End Get
                Set(ByVal value As Decimal)
                    _ImpRappel = value
                End Set
            End Property
            Public Property ImpGasFinan As Decimal
                Get
                    Return _ImpGasFinan
                End Get
                Set(ByVal value As Decimal)
                    _ImpGasFinan = value
                End Set
            End Property
            Public Property ImpEspecial As Decimal
                Get
                    Return _ImpEspecial
                End Get
                Set(ByVal value As Decimal)
                    _ImpEspecial = value
                End Set
            End Property
            Public Property Portes As Decimal
                Get
                    Return _Portes
                End Get
                Set(ByVal value As Decimal)
                    _Portes = value
                End Set
            End Property
            Public Property Centimo As Decimal
                Get
                    Return _Centimo
                End Get
                Set(ByVal value As Decimal)
                    _Centimo = value
                End Set
            End Property

            Public Property Neto As Decimal
                Get
                    Return _Neto
                End Get
                Set(ByVal value As Decimal)
                    _Neto = value
                End Set
            End Property

            Public Property IVA As Decimal
                Get
                    Return _IVA
                End Get
                Set(ByVal value As Decimal)
                    _IVA = value
                End Set
            End Property
            Public Property ImpIva As Decimal
                Get
                    Return _ImpIva
                End Get
                Set(ByVal value As Decimal)
                    _ImpIva = value
                End Set
            End Property
            Public Property Req As Decimal
                Get
                    Return _Req
                End Get
                Set(ByVal value As Decimal)
                    _Req = value
                End Set
            End Property
            Public Property ImpReq As Decimal
                Get
                    Return _ImpReq
                End Get
                Set(ByVal value As Decimal)
                    _ImpReq = value
                End Set
            End Property
            Public Property ImpIRPF As Decimal
                Get
                    Return _ImpIRPF
                End Get
                Set(ByVal value As Decimal)
                    _ImpIRPF = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' One lot of an article in a warehouse, as read by ValidaLoteYCaducidad. Stock is in the
        ''' article's base units. RevisaLoteGrid lowers it as rows take units from the lot, so
        ''' during one validation run it holds the stock still free, not the stored stock.
        ''' </summary>
        Private Class Lote
            Private _Lote As String
            Private _Caducidad As Nullable(Of Date)
            Private _Ubicacion As String
            Private _Stock As Decimal
            Private _PMP As Decimal
            Public Property Lote As String
                Get
                    Return _Lote
                End Get
                Set(ByVal value As String)
                    _Lote = value
                End Set
            End Property
            Public Property Caducidad As Nullable(Of Date)
                Get
                    Return _Caducidad
                End Get
                Set(ByVal value As Nullable(Of Date))
                    _Caducidad = value
                End Set
            End Property
            Public Property Ubicacion As String
                Get
                    Return _Ubicacion
                End Get
                Set(ByVal value As String)
                    _Ubicacion = value
                End Set
            End Property
            Public Property Stock As Decimal
                Get
                    Return _Stock
                End Get
                Set(ByVal value As Decimal)
                    _Stock = value
                End Set
            End Property
            Public Property PMP As Decimal
                Get
                    Return _PMP
                End Get
                Set(ByVal value As Decimal)
                    _PMP = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Key chosen by the last SelectRow call. The private forwarding properties read and write
        ''' DCIva at this key, so they throw if the key is not in the dictionary, as after
        ''' DCIva.Clear.
        ''' </summary>
        Private IvaSeleccionado As TipoIVA

        ''' <summary>
        ''' Rate rows of the current calculation. ComputeTotals clears and fills it and
        ''' ClearEmptyRows trims it. Every Total property and Save read it, and InternalDict hands
        ''' it out.
        ''' </summary>
        Private DCIva As New Dictionary(Of TipoIVA, LineaIva)
        ''' <summary>
        ''' Special taxes of the whole document by tax code, in money. They are summed over all
        ''' counted lines regardless of IVA rate, and Save writes one row per code into
        ''' TablaImpuestos.
        ''' </summary>
        Private ReadOnly DcEsp As New Dictionary(Of String, Decimal)
        ''' <summary>
        ''' Set while ComputeTotals runs, so that a nested call on the same object is refused
        ''' instead of clearing DCIva under the running one.
        ''' </summary>
        Private Computing As Boolean

        ''' <summary>
        ''' These forwarders let the accumulation code write Me.Bruto += amount against whichever
        ''' rate row is selected. Each one needs SelectRow to have run for the current key.
        ''' </summary>
        Private Property Bruto As Decimal
            Get
                Return DCIva(IvaSeleccionado).Bruto
            End Get
            Set(ByVal value As Decimal)
                DCIva(IvaSeleccionado).Bruto = value
            End Set
        End Property
        Private Property BrutoConIva As Decimal
            Get
                Return DCIva(IvaSeleccionado).BrutoConIva
            End Get
            Set(ByVal value As Decimal)
                DCIva(IvaSeleccionado).BrutoConIva = value
            End Set
        End Property
        Private Property Portes As Decimal
            Get
                Return DCIva(IvaSeleccionado).Portes
            End Get
            Set(ByVal value As Decimal)
                DCIva(IvaSeleccionado).Portes = value
            End Set
        End Property
        Private Property Centimo As Decimal
            Get
                Return DCIva(IvaSeleccionado).Centimo
            End Get
            Set(ByVal value As Decimal)
                DCIva(IvaSeleccionado).Centimo = value
            End Set
        End Property
        Private Property ImpEspecial As Decimal
            Get
                Return DCIva(IvaSeleccionado).ImpEspecial
            End Get
            Set(ByVal value As Decimal)
                DCIva(IvaSeleccionado).ImpEspecial = value
            End Set
        End Property

        ''' <summary>
        ''' Schema-qualified, bracketed bases table of the document type, placed as {0} in Save's
        ''' query. Warehouse, production and vertical types fall to Case Else and get an empty
        ''' string unless a derived class overrides this.
        ''' </summary>
        Protected Overridable ReadOnly Property TablaBases As String
            Get
                Select Case Documento
                    Case TipoDocumento.Presupuesto_Venta
                        Return "[" & Preferences.CurrentSchema & "].[BasesPresupuestos]"
                    Case TipoDocumento.Pedido_Venta
                        Return "[" & Preferences.CurrentSchema & "].[BasesPedidosCliente]"
                    Case TipoDocumento.Albaran_Venta
                        Return "[" & Preferences.CurrentSchema & "].[BasesAlbaranesVenta]"
                    Case TipoDocumento.Pedido_Compra
                        Return "[" & Preferences.CurrentSchema & "].[BasesPedidosAProveedor]"
                    Case TipoDocumento.Albaran_Compra
                        Return "[" & Preferences.CurrentSchema & "].[BasesAlbaranesCompra]"
                    Case TipoDocumento.Devolucion_Compra
                        Return "[" & Preferences.CurrentSchema & "].[BasesDevolucionesCompra]"
                    Case TipoDocumento.Factura_Venta
                        Return "[" & Preferences.CurrentSchema & "].[BasesFacturasVenta]"
                    Case TipoDocumento.Ticket
                        Return "[" & Preferences.CurrentSchema & "].[BasesTickets]"
                    Case TipoDocumento.Reserva
                        Return "[" & Preferences.CurrentSchema & "].[BasesReservas]"
                    Case Else
                        Return String.Empty
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Special-tax table of the document type, the {1} target of Save's DELETE and INSERT. As
        ''' with TablaBases, only the nine sales and purchase types have a name here.
        ''' </summary>
        Protected Overridable ReadOnly Property TablaImpuestos As String
            Get
                Select Case Documento
                    Case TipoDocumento.Presupuesto_Venta
                        Return String.Format("[{0}].[ImpuestosEspPresup]", Preferences.CurrentSchema)
                    Case TipoDocumento.Pedido_Venta
                        Return String.Format("[{0}].[ImpuestosEspPedCli]", Preferences.CurrentSchema)
                    Case TipoDocumento.Albaran_Venta
                        Return String.Format("[{0}].[ImpuestosEspAlbVenta]", Preferences.CurrentSchema)
                    Case TipoDocumento.Pedido_Compra
                        Return String.Format("[{0}].[ImpuestosEspPedProv]", Preferences.CurrentSchema)
                    Case TipoDocumento.Albaran_Compra
                        Return String.Format("[{0}].[ImpuestosEspAlbCompra]", Preferences.CurrentSchema)
                    Case TipoDocumento.Devolucion_Compra
                        Return String.Format("[{0}].[ImpuestosEspDevCompra]", Preferences.CurrentSchema)
                    Case TipoDocumento.Factura_Venta
                        Return String.Format("[{0}].[ImpuestosEspFactVenta]", Preferences.CurrentSchema)
                    Case TipoDocumento.Ticket
                        Return String.Format("[{0}].[ImpuestosEspTickets]", Preferences.CurrentSchema)
                    Case TipoDocumento.Reserva
                        Return String.Format("[{0}].[ImpuestosEspReservas]", Preferences.CurrentSchema)
                    Case Else
                        Return String.Empty
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Lines table of the document. The shared ComputeTotals reads stored lines from it, and
        ''' the stock and lot queries receive it. Unlike the bases tables, it also covers the
        ''' warehouse and production types.
        ''' </summary>
        Protected Overridable ReadOnly Property TablaLineas As String
            Get
                Select Case Documento
                    Case TipoDocumento.Presupuesto_Venta
                        Return String.Format("[{0}].[LineasPresupuestos]", Preferences.CurrentSchema)
                    Case TipoDocumento.Pedido_Venta
                        Return String.Format("[{0}].[LineasPedCli]", Preferences.CurrentSchema)
                    Case TipoDocumento.Albaran_Venta
                        Return String.Format("[{0}].[LineasAlbaranesVenta]", Preferences.CurrentSchema)
                    Case TipoDocumento.Pedido_Compra
                        Return String.Format("[{0}].[LineasPedProv]", Preferences.CurrentSchema)
                    Case TipoDocumento.Albaran_Compra
                        Return String.Format("[{0}].[LineasAlbaranesCompra]", Preferences.CurrentSchema)
                    Case TipoDocumento.Devolucion_Compra
                        Return String.Format("[{0}].[LineasDevolucionesCompra]", Preferences.CurrentSchema)
                    Case TipoDocumento.Factura_Venta
                        Return String.Format("[{0}].[LineasFacturasVenta]", Preferences.CurrentSchema)
                    Case TipoDocumento.Traspasos_Almacen
                        Return String.Format("[{0}].[LineasTraspasosAlmacen]", Preferences.CurrentSchema)
                    Case TipoDocumento.Movimientos_Almacen
                        Return String.Format("[{0}].[LineasMovimientosAlmacen]", Preferences.CurrentSchema)
                    Case TipoDocumento.Reg_almacen
                        ' The counted stock stands for the units the stock queries read from the lines.
                        Return String.Format("(SELECT *, StockReal AS Unidades FROM [{0}].[LineasRegularizacionesAlmacen])", Preferences.CurrentSchema)
                    Case TipoDocumento.Ticket
                        Return String.Format("[{0}].[LineasTickets]", Preferences.CurrentSchema)
                    Case TipoDocumento.Reserva
                        Return String.Format("[{0}].[LineasReservas]", Preferences.CurrentSchema)
                    Case TipoDocumento.Partes_Consumos
                        Return String.Format("[{0}].[ConsumosPartesProduccion]", Preferences.CurrentSchema)
                    Case TipoDocumento.Partes_SubProductos
                        Return String.Format("[{0}].[SubProductosProduccion]", Preferences.CurrentSchema)
                    Case Else
                        Return String.Empty
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Column of TablaLineas that holds the header ID. It is used in the WHERE clause of the
        ''' shared ComputeTotals and passed to the stock and lot queries. Paired types share a name:
        ''' sales and purchase orders both use Pedido.
        ''' </summary>
        Protected Overridable ReadOnly Property IDCabeceraTablaLineas As String
            Get
                Select Case Documento
                    Case TipoDocumento.Presupuesto_Venta
                        Return "Presupuesto"
                    Case TipoDocumento.Pedido_Venta, TipoDocumento.Pedido_Compra
                        Return "Pedido"
                    Case TipoDocumento.Albaran_Venta, TipoDocumento.Albaran_Compra
                        Return "Albaran"
                    Case TipoDocumento.Devolucion_Compra
                        Return "Devolucion"
                    Case TipoDocumento.Factura_Venta
                        Return "Factura"
                    Case TipoDocumento.Traspasos_Almacen, TipoDocumento.Movimientos_Almacen
                        Return "Movimiento"
                    Case TipoDocumento.Reg_almacen
                        Return "Regularizacion"
                    Case TipoDocumento.Ticket
                        Return "Ticket"
                    Case TipoDocumento.Reserva
                        Return "Reserva"
                    Case TipoDocumento.Partes_Consumos, TipoDocumento.Partes_SubProductos
                        Return "Parte"
                    Case Else
                        Return String.Empty
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Sign applied to line units in ShowUbicaciones and ShowLotes when the caller gives no
        ''' multiplier. It is -1 for the sales documents, tickets, reservations, transfers and
        ''' consumptions, 1 for purchase documents and by-products, and 0 for every other type. With
        ''' 0, every on-screen line is sent with 0 units.
        ''' </summary>
        Protected Overridable ReadOnly Property UdsMultiplier As Integer
            Get
                Select Case Documento
                    Case TipoDocumento.Presupuesto_Venta, TipoDocumento.Pedido_Venta, TipoDocumento.Albaran_Venta, _
                        TipoDocumento.Factura_Venta, TipoDocumento.Ticket, TipoDocumento.Reserva, TipoDocumento.Traspasos_Almacen, _
                        TipoDocumento.Partes_Consumos
                        Return -1
                    Case TipoDocumento.Pedido_Compra, TipoDocumento.Albaran_Compra, TipoDocumento.Devolucion_Compra, TipoDocumento.Partes_SubProductos
                        Return 1
                    Case Else
                        Return 0
                End Select
            End Get
        End Property
        ''' <summary>
        ''' The short constructors fill these from GlobalCompoments.Preferences and Cache.Cache; the
        ''' long ones accept them as arguments.
        ''' </summary>
        Private ReadOnly Preferences As Singleton.AppPreferences
        Private ReadOnly CacheArticulos As Cache.CacheArticulos
        Private ReadOnly CacheIVA As Cache.CacheIva
        ''' <summary>
        ''' Selects the tables, the header column and the unit sign, and decides in the constructor
        ''' which grid columns are mandatory.
        ''' </summary>
        Protected ReadOnly Documento As TipoDocumento

        ''' <summary>
        ''' Grid, column and header values that every calculation reads. The public constructors
        ''' check it. The private ones leave it unset, and the shared ComputeTotals assigns it
        ''' directly.
        ''' </summary>
        Private _RequiredValues As BasesRequiredValues
        ''' <summary>
        ''' Cost and points are accumulated by ComputeTotals and can only be read from outside,
        ''' unlike TotalPeso, which has a public setter.
        ''' </summary>
        Private _TotalCoste As Decimal
        Private _TotalPuntos As Integer

        Public Sub New(ByVal Documento As TipoDocumento, ByVal RequiredValues As BasesRequiredValues)
            Me.New(GlobalCompoments.Preferences, Cache.Cache.Articulos, Cache.Cache.IVA, Documento, RequiredValues)
        End Sub
        ''' <summary>
        ''' Checks the required columns before storing anything. The grid and article column are
        ''' always needed. Units and unit of measure are needed except for Reg_almacen. Amount and
        ''' IVA columns are needed for the types numbered up to Reserva. ComputeTotals reads all
        ''' five columns whatever the type.
        ''' </summary>
        Public Sub New(ByVal Preferences As Singleton.AppPreferences, ByVal CacheArticulos As Cache.CacheArticulos, ByVal CacheIva As Cache.CacheIva, ByVal Documento As TipoDocumento, ByVal RequiredValues As BasesRequiredValues)
            If RequiredValues.DGV Is Nothing Then
                Throw New ArgumentException("Debe indicar el DataGridView que se usará para realizar los cálculos.")
            End If
            If RequiredValues.ClArticulo Is Nothing Then
                Throw New ArgumentException("Debe indicar la columna desde la que recuperar el código de artículo.")
            End If
            If Documento <> TipoDocumento.Reg_almacen Then
                If RequiredValues.ClUnidades Is Nothing Then
                    Throw New ArgumentException("Debe indicar la columna desde la que recuperar las unidades de compra/venta del artículo.")
                End If
                If RequiredValues.ClUdMedida Is Nothing Then
                    Throw New ArgumentException("Debe indicar la columna desde la que recuperar la unidad de medida aplicable al artículo.")
                End If
            End If
            ' Uses the numeric order of TipoDocumento: Presupuesto_Venta (0) through Reserva (8)
            ' pass, while Traspasos_Almacen (11) and later values do not.
            If Documento <= TipoDocumento.Reserva Then
                If RequiredValues.ClImporte Is Nothing Then
                    Throw New ArgumentException("Debe indicar la columna desde la que recuperar el importe bruto de la linea.")
                End If
                If RequiredValues.ClIva Is Nothing Then
                    Throw New ArgumentException("Debe indicar la columna desde la que recuperar el código de IVA aplicable.")
                End If
            End If

            Me.CacheArticulos = CacheArticulos
            Me.CacheIVA = CacheIva
            Me.Preferences = Preferences
            Me.Documento = Documento

            Me._RequiredValues = RequiredValues
        End Sub
        ''' <summary>
        ''' These skip every check and leave RequiredValues unset. The caller must assign
        ''' _RequiredValues before anything reads it, as the shared ComputeTotals does.
        ''' </summary>
        Private Sub New(ByVal Documento As TipoDocumento)
            Me.New(GlobalCompoments.Preferences, Cache.Cache.Articulos, Cache.Cache.IVA, Documento)
        End Sub
        Private Sub New(ByVal Preferences As Singleton.AppPreferences, ByVal CacheArticulos As Cache.CacheArticulos, ByVal CacheIva As Cache.CacheIva, ByVal Documento As TipoDocumento)
            Me.CacheArticulos = CacheArticulos
            Me.CacheIVA = CacheIva
            Me.Preferences = Preferences
            Me.Documento = Documento
        End Sub

        ''' <summary>
        ''' A row is created on first use with its IVA rate, and its surcharge rate when UseReq,
        ''' looked up at RequiredValues.Fecha. Later lines with the same key reuse those rates.
        ''' IvaSeleccionado stays on this key for the Bruto, BrutoConIva, Portes, Centimo and ImpEspecial
        ''' properties until the next call.
        ''' </summary>
        Private Sub SelectRow(ByVal CodIva As String, ByVal UseReq As Boolean, ByVal TRS As IDbTransaction)
            IvaSeleccionado = New TipoIVA(CodIva, UseReq)
            If Not DCIva.ContainsKey(IvaSeleccionado) Then
                ' A new key's LineaIva starts with all amounts at zero. Without UseReq its Req
                ' percentage stays 0, so that row's surcharge amount always comes out 0.
                DCIva(IvaSeleccionado) = New LineaIva With {.IVA = CacheIVA.GetIva(CodIva, Me.RequiredValues.Fecha, TRS)}
                If UseReq Then DCIva(IvaSeleccionado).Req = CacheIVA.GetRecargo(CodIva, RequiredValues.Fecha, TRS)
            End If
        End Sub
        ''' <summary>
        ''' Drops rate rows whose amounts are all zero but always keeps at least one row. The keys
        ''' are copied to an array first because removing from a Dictionary while enumerating its
        ''' Keys would throw. Example: with keys A and B both empty, A is removed; B is then the
        ''' only key, so the loop stops and B stays.
        ''' </summary>
        Private Sub ClearEmptyRows()
            Dim TKeys(DCIva.Count - 1) As TipoIVA
            DCIva.Keys.CopyTo(TKeys, 0)
            For Each Key In TKeys
                If DCIva(Key).GetIsEmpty Then
                    If DCIva.Keys.Count = 1 Then Exit For
                    DCIva.Remove(Key)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns the live dictionary, not a copy, so changes made through it alter the totals and
        ''' what Save writes.
        ''' </summary>
        Public ReadOnly Property InternalDict As Dictionary(Of TipoIVA, LineaIva)
            Get
                Return DCIva
            End Get
        End Property
        Public ReadOnly Property RequiredValues As BasesRequiredValues
            Get
                Return Me._RequiredValues
            End Get
        End Property
        ''' <summary>
        ''' Each Total property sums one field over all rate rows at every read. It therefore
        ''' reflects DCIva as it is now, including after InvestTotals or changes made through
        ''' InternalDict.
        ''' </summary>
        Public ReadOnly Property TotalBruto As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.Bruto
                Next
                Return Total
            End Get
        End Property
        Public ReadOnly Property TotalDtoGral As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.ImpDtoGral
                Next
                Return Total
            End Get
        End Property
        Public ReadOnly Property TotalDtoPp As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.ImpDtoPp
                Next
                Return Total
            End Get
        End Property
        Public ReadOnly Property TotalRappel As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.ImpRappel
                Next
                Return Total
            End Get
        End Property
        ''' <summary>
        ''' Bruto after the three discounts, taken from the per-row amounts; financing, special
        ''' taxes and shipping are left out. Example: Bruto 1000, DtoGral 100, DtoPp 18 and Rappel 0
        ''' give 882.
        ''' </summary>
        Public ReadOnly Property TotalBrutoConDescuentos As Decimal
            Get
                Return TotalBruto - TotalDtoGral - TotalDtoPp - TotalRappel
            End Get
        End Property
        Public ReadOnly Property TotalGasFin As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.ImpGasFinan
                Next
                Return Total
            End Get
        End Property
        Public ReadOnly Property TotalImpEspecial As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.ImpEspecial
                Next
                Return Total
            End Get
        End Property
        Public ReadOnly Property TotalNeto As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.Neto
                Next
                Return Total
            End Get
        End Property
        Public ReadOnly Property TotalIVA As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.ImpIva
                Next
                Return Total
            End Get
        End Property
        Public ReadOnly Property TotalRecargo As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.ImpReq
                Next
                Return Total
            End Get
        End Property
        ''' <summary>
        ''' IVA plus surcharge over all rows; the IRPF withholding is kept apart in TotalIRPF.
        ''' </summary>
        Public ReadOnly Property TotalImpuestos As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.ImpIva + V.ImpReq
                Next
                Return Total
            End Get
        End Property
        Public ReadOnly Property TotalIRPF As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.ImpIRPF
                Next
                Return Total
            End Get
        End Property
        ''' <summary>
        ''' Equal to summing LineaIva.Total over the rows: net, which already includes Centimo, plus
        ''' both taxes, minus IRPF.
        ''' </summary>
        Public ReadOnly Property TotalLiquido As Decimal
            Get
                Dim Total As Decimal
                For Each V In DCIva.Values
                    Total += V.Neto + V.ImpIva + V.ImpReq - V.ImpIRPF
                Next
                Return Total
            End Get
        End Property
        ''' <summary>
        ''' Sum over counted lines of cost times conversion factor times units. It stays 0 when the
        ''' grid has no ClCoste column.
        ''' </summary>
        Public ReadOnly Property TotalCoste As Decimal
            Get
                Return _TotalCoste
            End Get
        End Property
        Private _TotalPeso As Decimal
        ''' <summary>
        ''' Sum of unit weight times units over counted lines. ComputeTotals resets it to 0, so a
        ''' value set from outside lasts only until the next calculation.
        ''' </summary>
        Public Property TotalPeso As Decimal
            Get
                Return _TotalPeso
            End Get
            Set(value As Decimal)
                _TotalPeso = value
            End Set
        End Property
        ''' <summary>
        ''' Points from GetPuntos for each article and unit pair. It is filled only when
        ''' RequiredValues.AcumulaPuntos is set.
        ''' </summary>
        Public ReadOnly Property TotalPuntos As Integer
            Get
                Return _TotalPuntos
            End Get
        End Property

        ''' <summary>
        ''' Flips the sign of the money amounts of every rate row in place. The IVA and Req
        ''' percentages and Centimo keep their sign. Calling it twice restores the values, and the
        ''' next ComputeTotals rebuilds the rows anyway.
        ''' </summary>
        Public Sub InvestTotals()
            For Each Linea In DCIva.Values
                Linea.Bruto = Linea.Bruto * -1
                Linea.BrutoConIva = Linea.BrutoConIva * -1
                Linea.ImpDtoGral = Linea.ImpDtoGral * -1
                Linea.ImpDtoPp = Linea.ImpDtoPp * -1
                Linea.ImpEspecial = Linea.ImpEspecial * -1
                Linea.ImpGasFinan = Linea.ImpGasFinan * -1
                Linea.ImpIRPF = Linea.ImpIRPF * -1
                Linea.ImpIva = Linea.ImpIva * -1
                Linea.ImpRappel = Linea.ImpRappel * -1
                Linea.ImpReq = Linea.ImpReq * -1
                Linea.Neto = Linea.Neto * -1
                Linea.Portes = Linea.Portes * -1
            Next
        End Sub
        ''' <summary>
        ''' Passes Nothing as the filter. With a ClFiltro column, only rows whose filter cell holds
        ''' Nothing are counted; without one, every row is.
        ''' </summary>
        Public Sub ComputeTotals()
            ComputeTotals(Nothing)
        End Sub
        ''' <summary>
        ''' Rebuilds the rate rows, special taxes, cost, weight and points from the grid. A row
        ''' counts when it is not the new row and, if ClFiltro is set, its filter cell equals Filtro
        ''' by Object.Equals. The first pass accumulates each counted row into the row of its IVA
        ''' code and surcharge flag and writes its discounted net into ClNeto. The second pass
        ''' writes shipping shares into ClPorte, and then every rate row is finished.
        ''' </summary>
        Public Sub ComputeTotals(ByVal Filtro As Object)

            ' The flag is tested and set under a lock on this object, so two threads cannot both
            ' pass the test. The throw comes before the Try, so the running call keeps its flag
            ' and clears it itself in Finally.
            SyncLock Me
                If Computing Then Throw New InvalidOperationException("El método ComputeTotals ya está siendo ejecutado en este objeto." & vbNewLine & _
                                                                      "El método no debe ejecutarse de forma anidada pues produciría resultados erróneos." & vbNewLine & _
                                                                      "Estudie la pila de llamadas para localizar la llamada recurrente a esta función y corrijala.")
                Computing = True
            End SyncLock
            Try

            ' Everything accumulated is reset, so each call starts from scratch and never mixes
            ' with an earlier calculation.
            DCIva.Clear()
            DcEsp.Clear()
            _TotalCoste = 0
            TotalPeso = 0
            _TotalPuntos = 0

            ' These five column indexes are read unconditionally, so ComputeTotals needs all five
            ' columns whatever the constructor required.
            Dim IndiceArticulo As Integer = RequiredValues.ClArticulo.ColumnIndex
            Dim IndiceImport As Integer = RequiredValues.ClImporte.ColumnIndex
            Dim IndiceIva As Integer = RequiredValues.ClIva.ColumnIndex
            Dim IndiceUdsMedidas As Integer = RequiredValues.ClUdMedida.ColumnIndex
            Dim IndiceUnidades As Integer = RequiredValues.ClUnidades.ColumnIndex

            ' PortesAProrratear is used only to fill the ClPorte cells below; the totals never read it. Header
            ' shipping reaches the totals through the Portes row set after the second pass.
            Dim PortesAProrratear As Decimal = RequiredValues.OtrosPortes
            ' Units summed per article and unit of measure. They become points only after the
            ' loop, so GetPuntos sees each pair's total once.
            Dim Puntos As New Dictionary(Of Common.Tuple(Of String, String), Decimal)

            ' Header shipping joins the amount to prorate only when TipoPortes is Debidos or Cargados,
            ' so Descontados shipping is never prorated.
            If RequiredValues.TipoPortes = TiposDePortes.Debidos OrElse RequiredValues.TipoPortes = TiposDePortes.Cargados Then PortesAProrratear += RequiredValues.Portes

            ' Optional columns: ClNeto receives each line's discounted net, and ClFiltro restricts
            ' which rows count.
            Dim ClNeto As Nullable(Of Integer)
            Dim ClFiltro As Nullable(Of Integer)
            If RequiredValues.ClNeto IsNot Nothing Then ClNeto = RequiredValues.ClNeto.ColumnIndex
            If RequiredValues.ClFiltro IsNot Nothing Then ClFiltro = RequiredValues.ClFiltro.ColumnIndex

            For Each Fila As DGVRow In RequiredValues.DGV.Rows
                If Not Fila.IsNewRow Then
                    If Not ClFiltro.HasValue OrElse Object.Equals(Fila.Cells(ClFiltro.Value).Value, Filtro) Then
                        Dim CodIva As String = CStr(Fila.Cells(IndiceIva).Value)
                        Dim CodArt As String = CStr(Fila.Cells(IndiceArticulo).Value)
                        ' The surcharge applies only when the document's regime is Recargo and the
                        ' article itself is subject to it. One IVA code can therefore give two
                        ' rows in the same document.
                        Dim UseReq As Boolean = RequiredValues.Regimen = Maestros.Clientes.RegimenesDeIva.Recargo AndAlso CacheArticulos.SujetoaRecargo(CodArt)
                        SelectRow(CodIva, UseReq, Nothing)
                        ' With IvaIncluido the grid amount is treated as VAT-inclusive and goes to
                        ' BrutoConIva; otherwise it goes to Bruto. The final loop reads only the
                        ' field that matches this flag.
                        If RequiredValues.IvaIncluido Then
                            Me.BrutoConIva = Me.BrutoConIva + Fila.Cells(IndiceImport).Value
                        Else
                            Me.Bruto = Me.Bruto + Fila.Cells(IndiceImport).Value
                        End If
                        ' Centimo is set only on the row selected while DCIva holds a single row,
                        ' which is the first code met. Example: lines with codes A, A, B set it
                        ' twice on A and never on B, so it is counted once.
                        If DCIva.Count = 1 Then
                            Me.Centimo = RequiredValues.Centimo
                        End If
                        ' Each special tax of the article adds rate times units times the
                        ' conversion factor of the line's unit, both to the document-wide DcEsp
                        ' entry and to ImpEspecial of the current rate row. Example: rate 0.5 and
                        ' 4 boxes of factor 6 add 12 to each.
                        For Each CodigoESP In CacheArticulos.DCEsp(CodArt).Keys
                            If Not DcEsp.ContainsKey(CodigoESP) Then DcEsp(CodigoESP) = 0
                            DcEsp(CodigoESP) += CacheArticulos.DCEsp(CodArt)(CodigoESP) * Fila.Cells(IndiceUnidades).Value * CacheArticulos.FactorConversion(CodArt, CStr(Fila.Cells(IndiceUdsMedidas).DataValue))
                            Me.ImpEspecial += CacheArticulos.DCEsp(CodArt)(CodigoESP) * Fila.Cells(IndiceUnidades).Value * CacheArticulos.FactorConversion(CodArt, CStr(Fila.Cells(IndiceUdsMedidas).DataValue))
                        Next

                        ' Shipping articles were already added to their rate row's Bruto above.
                        ' Here their amount is also added to PortesAProrratear, but only when the grid has a
                        ' ClPorte column.
                        If RequiredValues.ClPorte IsNot Nothing AndAlso CacheArticulos.EsPorte(CStr(Fila.Cells(IndiceArticulo).Value)) Then PortesAProrratear += Fila.Cells(IndiceImport).Value

                        ' The three discount percentages are applied one after another, each
                        ' rounded to cents on the already reduced amount. Example: 100 with 10, 5
                        ' and 2 percent gives 90, then 85.50, then 83.79.
                        If ClNeto.HasValue Then
                            Dim Bruto As Decimal = CDec(Fila.Cells(IndiceImport).Value)
                            If RequiredValues.IvaIncluido AndAlso Documento = TipoDocumento.Albaran_Venta Then
                                'Revertimos cálculos que a posten se realizarán.
                                Bruto = CDec(Fila.Cells(IndiceImport - 1).Value)
                            End If

                            Bruto = Bruto - Math.Math.Round(Bruto * RequiredValues.DtoGral / 100, 2)
                            Bruto = Bruto - Math.Math.Round(Bruto * RequiredValues.DtoPp / 100, 2)
                            Bruto = Bruto - Math.Math.Round(Bruto * RequiredValues.Rappel / 100, 2)
                            Fila.Cells(ClNeto.Value).Value = Bruto
                        End If

                        ' The cost cell is scaled by the factor and by the units. Example: cost 2,
                        ' factor 6 and 3 units add 36.
                        If RequiredValues.ClCoste IsNot Nothing Then
                            _TotalCoste += Fila.Cells(RequiredValues.ClCoste).Value * CacheArticulos.FactorConversion(CodArt, CStr(Fila.Cells(IndiceUdsMedidas).DataValue)) * Fila.Cells(IndiceUnidades).Value
                        End If
                        ' PesoUnidad takes the line's unit of measure, so only the units multiply
                        ' it.
                        TotalPeso += CacheArticulos.PesoUnidad(CodArt, CStr(Fila.Cells(IndiceUdsMedidas).DataValue)) * Fila.Cells(IndiceUnidades).Value

                        ' Two lines of 3 and 2 boxes of the same article give a single entry of 5
                        ' for that pair.
                        If RequiredValues.AcumulaPuntos Then
                            Dim KeyPair As New Common.Tuple(Of String, String)(CodArt, CStr(Fila.Cells(IndiceUdsMedidas).DataValue))
                            If Not Puntos.ContainsKey(KeyPair) Then Puntos(KeyPair) = 0
                            Puntos(KeyPair) += Fila.Cells(IndiceUnidades).Value
                        End If
                    End If
                End If
            Next

            ' This pass needs TotalBruto from the whole first pass, so it cannot be merged into
            ' the first loop. Each counted line gets a share of PortesAProrratear in proportion to its amount.
            ' Shipping articles get 0, and every line gets 0 when TotalBruto is 0. Example: PortesAProrratear 10
            ' and a line of 30 out of TotalBruto 120 gets 2.50, unrounded.
            For Each Fila As DGVRow In RequiredValues.DGV.Rows
                ' Without a ClPorte column there is nowhere to write a share, so the loop ends at
                ' its first row.
                If RequiredValues.ClPorte Is Nothing Then Exit For
                If Not Fila.IsNewRow Then
                    If Not ClFiltro.HasValue OrElse Object.Equals(Fila.Cells(ClFiltro.Value).Value, Filtro) Then
                        Dim CalculoProrrateo As Decimal = 0

                        If TotalBruto <> 0 AndAlso Not CacheArticulos.EsPorte(CStr(Fila.Cells(IndiceArticulo).Value)) Then
                            CalculoProrrateo = PortesAProrratear * Fila.Cells(IndiceImport).Value / TotalBruto
                        End If
                        ' A row that gets no share is written 0, which also overwrites any share
                        ' left by an earlier calculation.
                        Fila.Cells(RequiredValues.ClPorte).Value = CalculoProrrateo
                    End If
                End If
            Next

            ' Header shipping enters the totals as the Portes amount of the IvaPortes row without
            ' surcharge: negative for Descontados, positive for Cargados, absent for Debidos.
            ' Portes is assigned, not added, so a row already built from lines keeps its Bruto and
            ' gets this as its shipping.
            If RequiredValues.TipoPortes = TiposDePortes.Descontados Then
                SelectRow(RequiredValues.IvaPortes, False, Nothing)
                Portes = RequiredValues.Portes * -1
            ElseIf RequiredValues.TipoPortes = TiposDePortes.Cargados Then
                SelectRow(RequiredValues.IvaPortes, False, Nothing)
                Portes = RequiredValues.Portes
            End If

            ' Each rate row is finished on its own with the header percentages; no amount carries
            ' from one row to another.
            For Each Linea In DCIva.Values
                Dim LN As Decimal
                ' VAT-inclusive path: discounts, financing and shipping are applied to the
                ' inclusive amount to get the row's final LN. The taxes are then split out of LN,
                ' and the pre-discount Bruto is rebuilt backwards from the net.
                If RequiredValues.IvaIncluido Then
                    LN = Linea.BrutoConIva
                    LN = LN - Math.Math.Round((LN * RequiredValues.DtoGral / 100), 2)
                    LN = LN - Math.Math.Round((LN * RequiredValues.DtoPp / 100), 2)
                    LN = LN - Math.Math.Round((LN * RequiredValues.Rappel / 100), 2)
                    ' Financing is rounded to cents and shipping is added in the same step, so LN
                    ' becomes the inclusive total of the row.
                    LN = LN + (Math.Math.Round((LN * RequiredValues.GasFin / 100), 2) + Linea.Portes)
                    Linea.Neto = LN
                    ' Taxes are split out only for regimes whose enum value is at most Recargo;
                    ' otherwise Neto stays the whole LN and ImpIva and ImpReq stay 0. Example: LN
                    ' 121, IVA 21 and Req 0 give Neto 100.00 and ImpIva 21.
                    If RequiredValues.Regimen <= Maestros.Clientes.RegimenesDeIva.Recargo Then
                        Linea.Neto = Math.Math.Round(LN * 100 / (100 + Linea.IVA + Linea.Req), 2)
                        Linea.ImpReq = Math.Math.Round(Linea.Neto * Linea.Req / 100, 2)
                        ' IVA is taken as the remainder, so Neto plus ImpIva plus ImpReq equals LN
                        ' exactly despite rounding. Example: LN 100 and IVA 21 give Neto 82.64 and
                        ' ImpIva 17.36.
                        Linea.ImpIva = LN - (Linea.Neto + Linea.ImpReq)
                    End If
                    Linea.ImpIRPF = Math.Math.Round(Linea.Neto * RequiredValues.IRPF / 100, 2)
                    ' From here the charges are undone. Special taxes are taken out, financing is
                    ' divided out with rounding, and each discount is divided back in without
                    ' rounding, so ImpRappel, ImpDtoPp and ImpDtoGral can carry more than two
                    ' decimals. Example: Bruto 90 with DtoGral 10 and no other percentages becomes
                    ' 100, with ImpDtoGral 10.
                    Linea.Bruto = Linea.Neto - Linea.ImpEspecial
                    LN = Math.Math.Round(Linea.Bruto * 100 / (100 + RequiredValues.GasFin), 2)
                    Linea.ImpGasFinan = Linea.Bruto - LN
                    Linea.Bruto = LN
                    LN = (100 * Linea.Bruto) / (100 - RequiredValues.Rappel)
                    Linea.ImpRappel = LN - Linea.Bruto
                    Linea.Bruto = LN
                    LN = (100 * Linea.Bruto) / (100 - RequiredValues.DtoPp)
                    Linea.ImpDtoPp = LN - Linea.Bruto
                    Linea.Bruto = LN
                    LN = (100 * Linea.Bruto) / (100 - RequiredValues.DtoGral)
                    Linea.ImpDtoGral = LN - Linea.Bruto
                    Linea.Bruto = LN
                    ' Centimo is added after the taxes and IRPF are worked out, so it is never
                    ' taxed.
                    Linea.Neto += Linea.Centimo
                Else
                    ' Price-exclusive path: each step works on the running Neto and rounds to
                    ' cents. Example: Bruto 1000, DtoGral 10, DtoPp 2, GasFin 1 and IVA 21 give
                    ' ImpDtoGral 100, ImpDtoPp 18, ImpGasFinan 8.82, Neto 890.82 and ImpIva
                    ' 187.07.
                    Linea.ImpDtoGral = Math.Math.Round(Linea.Bruto * RequiredValues.DtoGral / 100, 2)
                    Linea.Neto = Linea.Bruto - Linea.ImpDtoGral
                    Linea.ImpDtoPp = Math.Math.Round(Linea.Neto * RequiredValues.DtoPp / 100, 2)
                    Linea.Neto -= Linea.ImpDtoPp
                    Linea.ImpRappel = Math.Math.Round(Linea.Neto * RequiredValues.Rappel / 100, 2)
                    Linea.Neto -= Linea.ImpRappel
                    Linea.ImpGasFinan = Math.Math.Round(Linea.Neto * RequiredValues.GasFin / 100, 2)
                    Linea.Neto += Linea.ImpGasFinan
                    ' Special taxes and shipping join the base after financing, so no discount
                    ' reduces them, but they do carry IRPF and IVA.
                    Linea.Neto += Linea.ImpEspecial + Linea.Portes
                    Linea.ImpIRPF = Math.Math.Round(Linea.Neto * RequiredValues.IRPF / 100, 2)
                    ' Same regime rule as on the inclusive path: above Recargo no IVA or surcharge
                    ' is computed.
                    If RequiredValues.Regimen <= Maestros.Clientes.RegimenesDeIva.Recargo Then
                        Linea.ImpIva = Math.Math.Round(Linea.Neto * Linea.IVA / 100, 2)
                        Linea.ImpReq = Math.Math.Round(Linea.Neto * Linea.Req / 100, 2)
                    End If
                    ' As on the inclusive path, Centimo joins Neto only after both taxes and IRPF
                    ' are known.
                    Linea.Neto += Linea.Centimo
                End If
            Next
            ' Rate rows that ended with no amount, such as a code whose lines cancel out to zero,
            ' are dropped, but one row always remains.
            ClearEmptyRows()

            ' Points are requested once per pair, with the summed units and the document date.
            For Each PArt In Puntos.Keys
                _TotalPuntos += CacheArticulos.GetPuntos(PArt.Value1, RequiredValues.Fecha, PArt.Value2, Puntos(PArt))
            Next

            Finally
                ' Reset even when the calculation throws, so the object can compute again.
                Computing = False
            End Try

        End Sub

        ''' <summary>
        ''' Replaces the stored bases and special taxes of Parent.ID with the current DCIva and
        ''' DcEsp inside TRS, in one batch: two DELETEs, then one multi-row INSERT per table that
        ''' has something to insert. ComputeTotals must run first. The percentages come from
        ''' RequiredValues, so they must hold the document's values.
        ''' </summary>
        Public Function Save(ByVal Parent As Pribeza.Data.DataTable, ByVal TRS As SqlClient.SqlTransaction) As Boolean

            Dim ParametrosQuery As New List(Of SqlClient.SqlParameter)
            Dim InsertFragment As New List(Of String)
            ParametrosQuery.Add(New SqlClient.SqlParameter("@Albaran", Parent.ID))

            ' True whenever at least one rate row exists; with none, only the two DELETEs run.
            Dim VariosIVA As Boolean = DCIva.Count > 0

            ' {0} and {1} are filled with TablaBases and TablaImpuestos only at the end. Both
            ' statements filter on a column named Albaran whatever the document type.
            Dim Query As String = "DELETE FROM {0} WHERE Albaran = @Albaran" & Environment.NewLine & _
                                  "DELETE FROM {1} WHERE Albaran = @Albaran" & Environment.NewLine

            If VariosIVA Then
                Query += "INSERT INTO {0} (IDIVA, Albaran, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, Centimo, ImpEsp, Porte, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)" & Environment.NewLine
                ' The fragment is formatted with Count + 1 before it is added, and the parameters
                ' use Count afterwards, so both share the number: the first key gets suffix 1, the
                ' second 2. IDIVA stores only the key's code, so two keys that differ only in the
                ' surcharge flag store the same code.
                For Each CodigoIVA In DCIva.Keys
                    InsertFragment.Add(String.Format("(@IDIVA{0}, @Albaran, @Bruto{0}, @DtoGral{0}, @ImpDtoGral{0}, @DtoPp{0}, @ImpDtoPp{0}, @Rappel{0}, @ImpRappel{0}, @GasFin{0}, @ImpGasFin{0}, @Centimo{0}, @ImpEsp{0}, @Porte{0}, @Neto{0}, @Iva{0}, @ImpIva{0}, @Req{0}, @ImpReq{0}, @IRPF{0}, @ImpIRPF{0})", (InsertFragment.Count + 1).ToString))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@IDIVA{0}", InsertFragment.Count.ToString)), CodigoIVA.IVA))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@Bruto{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).Bruto))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@DtoGral{0}", InsertFragment.Count.ToString)), RequiredValues.DtoGral))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@ImpDtoGral{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).ImpDtoGral))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@DtoPp{0}", InsertFragment.Count.ToString)), RequiredValues.DtoPp))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@ImpDtoPp{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).ImpDtoPp))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@Rappel{0}", InsertFragment.Count.ToString)), RequiredValues.Rappel))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@ImpRappel{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).ImpRappel))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@GasFin{0}", InsertFragment.Count.ToString)), RequiredValues.GasFin))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@ImpGasFin{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).ImpGasFinan))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@Centimo{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).Centimo))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@ImpEsp{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).ImpEspecial))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@Porte{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).Portes))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@Neto{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).Neto))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@Iva{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).IVA))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@ImpIva{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).ImpIva))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@Req{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).Req))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@ImpReq{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).ImpReq))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@IRPF{0}", InsertFragment.Count.ToString)), RequiredValues.IRPF))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@ImpIRPF{0}", InsertFragment.Count.ToString)), DCIva(CodigoIVA).ImpIRPF))
                Next
                Query += "Values " & Join(InsertFragment.ToArray, ", " & Environment.NewLine) & Environment.NewLine
            End If

            ' Numbering starts again at 1 after the fragment list is cleared. The CodImpEsp and
            ' Importe names differ from the bases parameters, so both sets fit in one command.
            If DcEsp.Count > 0 Then
                Query += "INSERT INTO {1} (Albaran, Impuesto, Importe)" & Environment.NewLine
                InsertFragment.Clear()
                For Each CodigoESP In DcEsp.Keys
                    InsertFragment.Add(String.Format("(@Albaran, @CodImpEsp{0}, @Importe{0})", (InsertFragment.Count + 1).ToString))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@CodImpEsp{0}", InsertFragment.Count.ToString)), CodigoESP))
                    ParametrosQuery.Add(New SqlClient.SqlParameter((String.Format("@Importe{0}", InsertFragment.Count.ToString)), DcEsp(CodigoESP)))
                Next
                Query += "Values " & Join(InsertFragment.ToArray, ", " & Environment.NewLine) & Environment.NewLine
            End If

            ' Only the table names go in through String.Format; every value travels as a
            ' parameter.
            Return Parent.ICONN.ExecuteNonQuery(String.Format(Query, TablaBases, TablaImpuestos), TRS, ParametrosQuery.ToArray)

        End Function
        Public Function ShowUbicaciones(ByVal Parent As Form, ByVal CurrentID As String, ByVal RowIndex As Integer, Optional ByVal Multiplier As Integer = 0, Optional ByVal TempTable As String = Nothing) As Boolean

            If Multiplier = 0 Then Multiplier = UdsMultiplier

            Dim DGV As DGV = RequiredValues.DGV
            Dim Cells = DGV.Rows(RowIndex).Cells
            Dim ClArticulo As Integer = RequiredValues.ClArticulo.ColumnIndex
            Dim ClUdMedida As Integer = RequiredValues.ClUdMedida.ColumnIndex
            Dim ClUnidades As Integer = RequiredValues.ClUnidades.ColumnIndex
            Dim ClVariante As Integer = RequiredValues.ClVariante.ColumnIndex
            Dim ClAlmacen As Integer = RequiredValues.ClAlmacen.ColumnIndex
            Dim ClUbicacion As Integer = RequiredValues.ClUbicacion.ColumnIndex
            Dim ClLote As Integer = RequiredValues.ClLote.ColumnIndex

            Dim StockReport As New ReportDefinition(CType(Preferences.CurrentConection, IConn), "Existencias", Preferences.CurrentSchema, "A")
            ' Placeholders of the stored query are the schema, the lines table, a lot condition
            ' and the header column. A negative multiplier limits the list to the row's lot; any
            ' other value uses 1 = 1 and keeps every lot.
            StockReport.CustomQuery = String.Format(My.Resources.DbQueriesAlmacen.ShowUbicaciones, Preferences.CurrentSchema, TablaLineas, If(Multiplier < 0, "Lote = @Lote", "1 = 1"), IDCabeceraTablaLineas)
            ' TempTable takes the place of the exact text [schema].Existencias in the query, so
            ' the list reads stock from that table instead.
            If TempTable IsNot Nothing Then StockReport.CustomQuery = StockReport.CustomQuery.Replace(String.Format("[{0}].Existencias", Preferences.CurrentSchema), TempTable)
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Almacen", Cells(ClAlmacen).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Albaran", CurrentID))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Articulo", Cells(ClArticulo).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@UdMedida", Cells(ClUdMedida).DataValue))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Factor", Multiplier))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Lote", Cells(ClLote).Value))
            ' An empty variant cell is sent as DBNull; a filled one is sent as its value.
            If Cells(ClVariante).Value = String.Empty Then
                StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Variante", DBNull.Value))
            Else
                StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Variante", Cells(ClVariante).Value))
            End If

            ' The on-screen list is disposed when the Using ends, after ToSmallList has returned.
            Using LosEnPantalla As New FENLEREN.Data.SqlDataTypes.LinesOnScreen
                For Each LaFila As DGVRow In DGV.Rows
                    ' Only lines matching the clicked row in article, variant and warehouse are
                    ' sent, the clicked row included, each with its unit, location and lot.
                    If Not LaFila.IsNewRow AndAlso LaFila.Cells(ClArticulo).Value = Cells(ClArticulo).Value _
                            AndAlso LaFila.Cells(ClVariante).Value = Cells(ClVariante).Value _
                            AndAlso LaFila.Cells(ClAlmacen).Value = Cells(ClAlmacen).Value Then
                        LosEnPantalla.AddUbicacion(CStr(LaFila.Cells(ClUdMedida).DataValue), CStr(LaFila.Cells(ClUbicacion).Value), CStr(LaFila.Cells(ClLote).Value), LaFila.Cells(ClUnidades).Value * Multiplier)
                    End If
                Next
                StockReport.CustomParams.Add(LosEnPantalla.ToSqlParameter("@OnScreen"))
                StockReport.AddColumn("Ubicacion")
                StockReport.AddColumn("Existencia")
                StockReport.AddColumn("Disponible")
                StockReport.Results(1).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                StockReport.Results(2).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                ' The list opens at the top-right corner of the location cell, converted to screen
                ' coordinates.
                Dim RectCell As Rectangle = DGV.GetCellBounds(RowIndex, ClUbicacion)
                RectCell.X = RectCell.X + RectCell.Width

                Return StockReport.ToSmallList(DGV.EditorValue, DGV.PointToScreen(RectCell.Location), Parent)
            End Using
        End Function
        ''' <summary>
        ''' Transfer version. The row holds the origin warehouse and location in the usual columns
        ''' and the destination ones in the columns given. Lines of the same article and variant are
        ''' sent as exits with negative units when they share the origin warehouse, and as entries
        ''' with positive units and their destination location when they share the destination
        ''' warehouse; one line can be both. The result is returned as Object.
        ''' </summary>
        Public Function ShowUbicaciones_Traspaso(ByVal Parent As Form, ByVal CurrentID As String, ByVal RowIndex As Integer, ByVal ClAlmacenDestino As Integer, ByVal ClUbicacionDestino As Integer) As Object

            Dim DGV As DGV = RequiredValues.DGV
            Dim Cells = DGV.Rows(RowIndex).Cells
            Dim ClArticulo As Integer = RequiredValues.ClArticulo.ColumnIndex
            Dim ClUdMedida As Integer = RequiredValues.ClUdMedida.ColumnIndex
            Dim ClUnidades As Integer = RequiredValues.ClUnidades.ColumnIndex
            Dim ClVariante As Integer = RequiredValues.ClVariante.ColumnIndex
            Dim ClAlmacenOrigen As Integer = RequiredValues.ClAlmacen.ColumnIndex
            Dim ClUbicacionOrigen As Integer = RequiredValues.ClUbicacion.ColumnIndex
            Dim ClLote As Integer = RequiredValues.ClLote.ColumnIndex

            Dim StockReport As New ReportDefinition(CType(Preferences.CurrentConection, IConn), "Existencias", Preferences.CurrentSchema, "A")
            ' This query takes only the schema; it receives no lines table or header column, and
            ' no TempTable swap is offered.
            StockReport.CustomQuery = String.Format(My.Resources.DbQueriesAlmacen.ShowUbicaciones_Traspaso, Preferences.CurrentSchema)
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@AlmacenOrigen", Cells(ClAlmacenOrigen).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@AlmacenDestino", Cells(ClAlmacenDestino).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Albaran", CurrentID))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Articulo", Cells(ClArticulo).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@UdMedida", Cells(ClUdMedida).DataValue))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Lote", Cells(ClLote).Value))
            If Cells(ClVariante).Value = String.Empty Then
                StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Variante", DBNull.Value))
            Else
                StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Variante", Cells(ClVariante).Value))
            End If
            Using LosEnPantallaDestino As New FENLEREN.Data.SqlDataTypes.LinesOnScreen
                Using LosEnPantallaOrigen As New FENLEREN.Data.SqlDataTypes.LinesOnScreen
                    For Each LaFila As DGVRow In DGV.Rows
                        If Not LaFila.IsNewRow AndAlso LaFila.Cells(ClArticulo).Value = Cells(ClArticulo).Value _
                                AndAlso LaFila.Cells(ClVariante).Value = Cells(ClVariante).Value Then
                            If LaFila.Cells(ClAlmacenOrigen).Value = Cells(ClAlmacenOrigen).Value Then
                                LosEnPantallaOrigen.AddUbicacion(CStr(LaFila.Cells(ClUdMedida).DataValue), CStr(LaFila.Cells(ClUbicacionOrigen).Value), CStr(LaFila.Cells(ClLote).Value), LaFila.Cells(ClUnidades).Value * -1)
                            End If
                            If LaFila.Cells(ClAlmacenDestino).Value = Cells(ClAlmacenDestino).Value Then
                                LosEnPantallaDestino.AddUbicacion(CStr(LaFila.Cells(ClUdMedida).DataValue), CStr(LaFila.Cells(ClUbicacionDestino).Value), CStr(LaFila.Cells(ClLote).Value), LaFila.Cells(ClUnidades).Value)
                            End If
                        End If
                    Next
                    StockReport.CustomParams.Add(LosEnPantallaDestino.ToSqlParameter("@OnScreenEnter"))
                    StockReport.CustomParams.Add(LosEnPantallaOrigen.ToSqlParameter("@OnScreenExit"))
                    StockReport.AddColumn("Ubicacion")
                    StockReport.AddColumn("Origen")
                    StockReport.AddColumn("DspOrigen")
                    StockReport.AddColumn("Destino")
                    StockReport.AddColumn("DspDestino")
                    StockReport.Results(1).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                    StockReport.Results(2).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                    StockReport.Results(3).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                    StockReport.Results(4).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                    StockReport.Results(1).Title = "Stock Origen"
                    StockReport.Results(2).Title = "Disp. Origen"
                    StockReport.Results(3).Title = "Stock Destino"
                    StockReport.Results(4).Title = "Disp. Destino"

                    Dim RectCell As Rectangle = DGV.GetCellBounds(RowIndex, ClUbicacionOrigen)
                    RectCell.X = RectCell.X + RectCell.Width

                    Return StockReport.ToSmallList(DGV.EditorValue, DGV.PointToScreen(RectCell.Location), Parent)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Lot version of ShowUbicaciones. It uses the same document sign and on-screen lines but
        ''' sends no location and no lot filter. It lists lot, expiry, stock and available units
        ''' next to the lot cell.
        ''' </summary>
        Public Function ShowLotes(ByVal Parent As Form, ByVal CurrentID As String, ByVal RowIndex As Integer, Optional ByVal Multiplier As Integer = 0, Optional ByVal TempTable As String = Nothing) As Boolean

            If Multiplier = 0 Then Multiplier = UdsMultiplier

            Dim DGV As DGV = RequiredValues.DGV
            Dim Cells = DGV.Rows(RowIndex).Cells
            Dim ClArticulo As Integer = RequiredValues.ClArticulo.ColumnIndex
            Dim ClUnidades As Integer = RequiredValues.ClUnidades.ColumnIndex
            Dim ClUdMedida As Integer = RequiredValues.ClUdMedida.ColumnIndex
            Dim ClVariante As Integer = RequiredValues.ClVariante.ColumnIndex
            Dim ClAlmacen As Integer = RequiredValues.ClAlmacen.ColumnIndex
            Dim ClLote As Integer = RequiredValues.ClLote.ColumnIndex
            Dim StockReport As New ReportDefinition(CType(Preferences.CurrentConection, IConn), "Existencias", Preferences.CurrentSchema, "A")
            StockReport.CustomQuery = String.Format(My.Resources.DbQueriesAlmacen.ShowLotes, Preferences.CurrentSchema, TablaLineas, IDCabeceraTablaLineas)
            If TempTable IsNot Nothing Then StockReport.CustomQuery = StockReport.CustomQuery.Replace(String.Format("[{0}].Existencias", Preferences.CurrentSchema), TempTable)
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Almacen", Cells(ClAlmacen).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Albaran", CurrentID))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Articulo", Cells(ClArticulo).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@UdMedida", Cells(ClUdMedida).DataValue))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Factor", Multiplier))
            If Cells(ClVariante).Value = String.Empty Then
                StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Variante", DBNull.Value))
            Else
                StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Variante", Cells(ClVariante).Value))
            End If

            Using LosEnPantalla As New FENLEREN.Data.SqlDataTypes.LinesOnScreen
                For Each LaFila As DGVRow In DGV.Rows
                    If Not LaFila.IsNewRow AndAlso LaFila.Cells(ClArticulo).Value = Cells(ClArticulo).Value _
                            AndAlso LaFila.Cells(ClVariante).Value = Cells(ClVariante).Value _
                            AndAlso LaFila.Cells(ClAlmacen).Value = Cells(ClAlmacen).Value Then
                        ' Each matching line goes in with its unit, lot and signed units; no
                        ' location is sent for the lot list.
                        LosEnPantalla.AddRow(CStr(LaFila.Cells(ClUdMedida).DataValue), CStr(LaFila.Cells(ClLote).Value), LaFila.Cells(ClUnidades).Value * Multiplier)
                    End If
                Next

                StockReport.CustomParams.Add(LosEnPantalla.ToSqlParameter("@OnScreen"))
                StockReport.AddColumn("Lote")
                StockReport.AddColumn("Caducidad")
                StockReport.AddColumn("Existencia")
                StockReport.AddColumn("Disponible")
                StockReport.Results(2).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                StockReport.Results(3).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                Dim RectCell As Rectangle = DGV.GetCellBounds(RowIndex, ClLote)
                RectCell.X = RectCell.X + RectCell.Width

                Return StockReport.ToSmallList(DGV.EditorValue, DGV.PointToScreen(RectCell.Location), Parent)
            End Using
        End Function
        ''' <summary>
        ''' Lot version of the transfer list. Exits and entries are sent by lot only, without
        ''' location, and the list opens next to the lot cell.
        ''' </summary>
        Public Function ShowLotes_Traspaso(ByVal Parent As Form, ByVal CurrentID As String, ByVal RowIndex As Integer, ByVal ClAlmacenDestino As Integer) As Object

            Dim DGV As DGV = RequiredValues.DGV
            Dim Cells = DGV.Rows(RowIndex).Cells
            Dim ClArticulo As Integer = RequiredValues.ClArticulo.ColumnIndex
            Dim ClUnidades As Integer = RequiredValues.ClUnidades.ColumnIndex
            Dim ClUdMedida As Integer = RequiredValues.ClUdMedida.ColumnIndex
            Dim ClVariante As Integer = RequiredValues.ClVariante.ColumnIndex
            Dim ClAlmacenOrigen As Integer = RequiredValues.ClAlmacen.ColumnIndex
            Dim ClLote As Integer = RequiredValues.ClLote.ColumnIndex
            Dim StockReport As New ReportDefinition(CType(Preferences.CurrentConection, IConn), "Existencias", Preferences.CurrentSchema, "A")
            StockReport.CustomQuery = String.Format(My.Resources.DbQueriesAlmacen.ShowLotes_Traspaso, Preferences.CurrentSchema)
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@AlmacenOrigen", Cells(ClAlmacenOrigen).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@AlmacenDestino", Cells(ClAlmacenDestino).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Albaran", CurrentID))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Articulo", Cells(ClArticulo).Value))
            StockReport.CustomParams.Add(New SqlClient.SqlParameter("@UdMedida", Cells(ClUdMedida).DataValue))
            If Cells(ClVariante).Value = String.Empty Then
                StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Variante", DBNull.Value))
            Else
                StockReport.CustomParams.Add(New SqlClient.SqlParameter("@Variante", Cells(ClVariante).Value))
            End If
            Using LosEnPantallaDestino As New FENLEREN.Data.SqlDataTypes.LinesOnScreen
                Using LosEnPantallaOrigen As New FENLEREN.Data.SqlDataTypes.LinesOnScreen
                    For Each LaFila As DGVRow In DGV.Rows
                        If Not LaFila.IsNewRow AndAlso LaFila.Cells(ClArticulo).Value = Cells(ClArticulo).Value _
                                AndAlso LaFila.Cells(ClVariante).Value = Cells(ClVariante).Value Then
                            If LaFila.Cells(ClAlmacenOrigen).Value = Cells(ClAlmacenOrigen).Value Then
                                LosEnPantallaOrigen.AddRow(CStr(LaFila.Cells(ClUdMedida).DataValue), CStr(LaFila.Cells(ClLote).Value), LaFila.Cells(ClUnidades).Value * -1)
                            End If
                            If LaFila.Cells(ClAlmacenDestino).Value = Cells(ClAlmacenDestino).Value Then
                                LosEnPantallaDestino.AddRow(CStr(LaFila.Cells(ClUdMedida).DataValue), CStr(LaFila.Cells(ClLote).Value), LaFila.Cells(ClUnidades).Value)
                            End If
                        End If
                    Next
                    StockReport.CustomParams.Add(LosEnPantallaDestino.ToSqlParameter("@OnScreenEnter"))
                    StockReport.CustomParams.Add(LosEnPantallaOrigen.ToSqlParameter("@OnScreenExit"))
                    StockReport.AddColumn("Lote")
                    StockReport.AddColumn("Caducidad")
                    StockReport.AddColumn("Origen")
                    StockReport.AddColumn("DspOrigen")
                    StockReport.AddColumn("Destino")
                    StockReport.AddColumn("DspDestino")
                    StockReport.Results(2).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                    StockReport.Results(3).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                    StockReport.Results(4).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                    StockReport.Results(5).Format.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
                    StockReport.Results(2).Title = "Stock Origen"
                    StockReport.Results(3).Title = "Disp. Origen"
                    StockReport.Results(4).Title = "Stock Destino"
                    StockReport.Results(5).Title = "Disp. Destino"
                    Dim RectCell As Rectangle = DGV.GetCellBounds(RowIndex, ClLote)
                    RectCell.X = RectCell.X + RectCell.Width

                    Return StockReport.ToSmallList(DGV.EditorValue, DGV.PointToScreen(RectCell.Location), Parent)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Fills the units of each non-cancelled row with what the stock of its article, variant
        ''' and warehouse can cover, capped by ClUnidadesMax, and writes the average cost into the
        ''' ClCoste column. Stock is shared in grid order, so each row takes from what earlier rows
        ''' of the same key left. Returns False when the query cannot be read.
        ''' </summary>
        Public Function FillUdsStock() As Boolean

            Dim Existencias As New Dictionary(Of Common.Tuple(Of String, String, String), Tuple(Of Decimal, Decimal))
            Dim Factores As New Dictionary(Of Common.Tuple(Of String, String), Decimal)

            Dim ClUnidades As Integer = RequiredValues.ClUnidades.ColumnIndex
            Dim ClUdsMax As Integer = RequiredValues.ClUnidadesMax.ColumnIndex
            Dim ClArticulo As Integer = RequiredValues.ClArticulo.ColumnIndex
            Dim ClAlmacen As Integer = RequiredValues.ClAlmacen.ColumnIndex
            Dim ClVariante As Integer = RequiredValues.ClVariante.ColumnIndex
            Dim ClUdMedida As Integer = RequiredValues.ClUdMedida.ColumnIndex
            ' Every grid row is sent as @Lineas with 0 units, only to pick out the articles,
            ' warehouses, variants and units to read.
            Dim LosEnPantalla As New FENLEREN.Data.SqlDataTypes.LinesOnScreen
            Dim ClPMP As Integer = RequiredValues.ClCoste.ColumnIndex
            For Each LaFila As DGVRow In RequiredValues.DGV.Rows
                LosEnPantalla.AddRow(CStr(LaFila.Cells(ClArticulo).Value), CStr(LaFila.Cells(ClAlmacen).Value), CStr(LaFila.Cells(ClUdMedida).DataValue), CStr(LaFila.Cells(ClVariante).Value), 0)
            Next

            ' The first result gives total stock and the stock-weighted average cost per on-screen
            ' article, warehouse and variant; NULLIF makes a zero total yield an average of 0
            ' instead of a division by zero. The second gives the factor of each article and unit
            ' on screen, with 1 when the unit is unknown or its factor is 0.
            Dim TempQuery As String = String.Format("SELECT B.Articulo, B.Almacen, B.Variante, ISNULL(SUM(A.Stock), 0) AS Stock, ISNULL(SUM(A.Stock * A.PMP) / NULLIF(SUM(A.Stock), 0), 0) AS PMP" & vbNewLine & _
                                                    "                                     FROM {0}.Existencias A" & vbNewLine & _
                                                    "                                     LEFT JOIN @Lineas B ON B.Articulo = A.Articulo AND ISNULL(B.Variante, '') = ISNULL(A.Variante, '') AND B.Almacen = A.Almacen" & vbNewLine & _
                                                    "                                     WHERE B.Articulo IS NOT NULL " & vbNewLine & _
                                                    "                                     GROUP BY B.Articulo, B.Almacen, B.Variante" & vbNewLine & _
                                                    "                                 SELECT A.Articulo, A.UndMedida, ISNULL(NULLIF(B.Factor, 0), 1) AS Factor FROM @Lineas A" & vbNewLine & _
                                                    vbTab & "                                 LEFT JOIN {1}.ArticulosUdMedida B ON B.Articulo = A.Articulo AND B.UdMedida = A.UndMedida", Preferences.CurrentSchema, Preferences.CurrentSchema)
            ' Using on the existing variable disposes the on-screen list once the reader is
            ' finished, on every exit path including Return False.
            Using LosEnPantalla
            Using DR As SqlClient.SqlDataReader = CType(Preferences.CurrentConection.ExecuteRead(TempQuery, LosEnPantalla.ToSqlParameter("@Lineas")), SqlClient.SqlDataReader)
                ' A Nothing reader means no stock could be read; no grid row is changed then.
                If DR Is Nothing Then Return False
                Do While DR.Read
                    ' Variants are trimmed here and in the grid loop, so padded and unpadded
                    ' variant codes match.
                    Dim Clave As New Common.Tuple(Of String, String, String)(CStr(DR.Item("Articulo")), DR.Item("Variante").ToString.Trim, CStr(DR.Item("Almacen")))
                    Existencias(Clave) = New Tuple(Of Decimal, Decimal)(CDec(DR.Item("Stock")), CDec(DR.Item("PMP")))
                Loop
                DR.NextResult()
                Do While DR.Read
                    Factores(New Common.Tuple(Of String, String)(CStr(DR.Item("Articulo")), CStr(DR.Item("UndMedida")))) = CDec(DR.Item("Factor"))
                Loop
            End Using
            End Using

            For Each LaFila As DGVRow In RequiredValues.DGV.Rows
                ' Cancelled rows are neither filled nor counted against the stock.
                If Not CBool(LaFila.Cells(RequiredValues.ClCancelado).Value) Then
                    Dim TKey As New Common.Tuple(Of String, String, String)(CStr(LaFila.Cells(ClArticulo).Value), Convert.ToString(LaFila.Cells(ClVariante).Value).Trim, CStr(LaFila.Cells(ClAlmacen).Value))
                    Dim FactorConversion As Decimal = Factores(New Common.Tuple(Of String, String)(CStr(LaFila.Cells(ClArticulo).Value), CStr(LaFila.Cells(ClUdMedida).DataValue)))
                    ' A key with no stock row starts at 0 stock and 0 cost, so its rows get 0
                    ' units.
                    If Not Existencias.ContainsKey(TKey) Then Existencias(TKey) = New Tuple(Of Decimal, Decimal)(0, 0)
                    ' Stock is in base units; dividing by the factor gives units of the row's
                    ' measure, and negative stock counts as none.
                    Dim UnidadesFila As Decimal = System.Math.Max(0D, Existencias(TKey).Item1 / FactorConversion)

                    ' A non-negative maximum caps the units; a negative maximum is written as it
                    ' stands. Example: stock 50 base units, factor 12 and maximum 3: 50 / 12 is
                    ' about 4.17, so the row gets 3 and uses 36, leaving 14 for the next row of
                    ' the same key.
                    UnidadesFila = CDec(If(LaFila.Cells(ClUdsMax).Value >= 0, System.Math.Min(UnidadesFila, LaFila.Cells(ClUdsMax).Value), LaFila.Cells(ClUdsMax).Value))
                    LaFila.Cells(ClUnidades).Value = UnidadesFila
                    LaFila.Cells(ClPMP).Value = Existencias(TKey).Item2
                    ' The units taken come off the remaining stock in base units, which is what
                    ' makes later rows of the same key see less.
                    Existencias(TKey) = New Tuple(Of Decimal, Decimal)(Existencias(TKey).Item1 - UnidadesFila * FactorConversion, Existencias(TKey).Item2)

                End If
            Next

            Return True
        End Function

        ''' <summary>
        ''' Signature of RevisaLoteGrid, so that it can run on the grid's own thread through Invoke.
        ''' </summary>
        Private Delegate Function RevisaLoteGridCallBack(ByVal DgvArticulos As DGV, ByVal Fila As Integer, _
                            ByVal TRS As SqlClient.SqlTransaction, ByVal Stack As Dictionary(Of Common.Tuple(Of String, String, String), List(Of Lote)), _
                            ByVal DF As Dictionary(Of Common.Tuple(Of String, String), Decimal), ByVal Status As Byte) As Byte

        ''' <summary>
        ''' Gives a lot to row Fila when it has positive units, no lot and a lot-tracked article. Lots
        ''' are taken from Stack in the order the lot query returned them (by expiry or by entry), and
        ''' what a row takes is subtracted from Stack, in base units through the factor in DF. When the
        ''' first lot with stock cannot cover the row, the row keeps what that lot holds and a copy
        ''' inserted below takes the rest, which sets bit 1 (recalculation). A row left without stock
        ''' in any lot gets an error text and sets bit 2 (lot errors).
        ''' </summary>
        Private Function RevisaLoteGrid(ByVal DgvArticulos As DGV, ByVal Fila As Integer, _
                            ByVal TRS As SqlClient.SqlTransaction, ByVal Stack As Dictionary(Of Common.Tuple(Of String, String, String), List(Of Lote)), _
                            ByVal DF As Dictionary(Of Common.Tuple(Of String, String), Decimal), ByVal Status As Byte) As Byte
            Dim ClArticulo As Integer = RequiredValues.ClArticulo.ColumnIndex
            Dim ClVariante As Integer = RequiredValues.ClVariante.ColumnIndex
            Dim ClUdMedida As Integer = RequiredValues.ClUdMedida.ColumnIndex
            Dim ClAlmacen As Integer = RequiredValues.ClAlmacen.ColumnIndex
            Dim ClLote As Integer = RequiredValues.ClLote.ColumnIndex
            Dim ClUnidades As Integer = RequiredValues.ClUnidades.ColumnIndex

            Dim Row As DGVRow = DgvArticulos.Rows(Fila)
            ' The new row, rows with zero or negative units, rows that already have a lot and
            ' articles without lot tracking leave the status unchanged.
            If Row.IsNewRow Then Return Status
            Dim Unidades As Decimal = If(Row.Cells(ClUnidades).Value Is Nothing, 0D, CDec(Row.Cells(ClUnidades).Value))
            If Unidades <= 0 OrElse Row.Cells(ClLote).Value <> String.Empty Then Return Status
            Dim Articulo As String = CStr(Row.Cells(ClArticulo).Value)
            If Not CacheArticulos.TipoLote(Articulo) Then Return Status

            Dim Clave As New Common.Tuple(Of String, String, String)(Articulo, If(CStr(Row.Cells(ClVariante).Value), String.Empty).Trim, CStr(Row.Cells(ClAlmacen).Value))
            Dim ClaveFactor As New Common.Tuple(Of String, String)(Articulo, CStr(Row.Cells(ClUdMedida).DataValue))
            Dim Factor As Decimal = 1
            ' A missing or zero factor falls back to 1, which treats the lot stock as already in
            ' the row's units.
            If DF.ContainsKey(ClaveFactor) AndAlso DF(ClaveFactor) <> 0 Then Factor = DF(ClaveFactor)
            ' Escala is 10 raised to the company's unit decimals. Example: with 2 decimals, a lot
            ' of 7 base units and factor 3 give 7 / 3 = 2.333..., which times 100 truncates to
            ' 233, so 2.33 is available.
            Dim Escala As Decimal = CDec(System.Math.Pow(10, Preferences.CurrentEmpresa.DecimalesUnidades))

            If Stack.ContainsKey(Clave) Then
                For Each ElLote As Lote In Stack(Clave)
                    ' What the lot still holds, in the row's measure, cut down to the unit decimals
                    ' so the row never takes more than the lot has.
                    Dim Disponible As Decimal = Decimal.Truncate(ElLote.Stock / Factor * Escala) / Escala
                    If Disponible <= 0 Then Continue For

                    ' The first lot that covers the whole row is written into it, and the row's
                    ' units, converted to base units, come off that lot.
                    If Disponible >= Unidades Then
                        AsignaLote(Row, ElLote)
                        ElLote.Stock -= Unidades * Factor
                        Row.Cells(ClLote).ErrorText = Nothing
                        Return Status
                    End If

                    ' The lot falls short: the copy below carries the remaining units and looks for
                    ' the next lots.
                    Dim Copia As DGVRow = DirectCast(Row.Clone, DGVRow)
                    ' The copy goes just below Fila. ValidaLoteYCaducidad walks from the bottom
                    ' up, so the rows it has yet to visit sit above and keep their indexes.
                    DgvArticulos.Rows.Insert(Fila + 1, Copia)
                    Copia.Cells(ClUnidades).Value = Unidades - Disponible
                    Row.Cells(ClUnidades).Value = Disponible
                    AsignaLote(Row, ElLote)
                    ElLote.Stock -= Disponible * Factor
                    Row.Cells(ClLote).ErrorText = Nothing
                    ' The copy is handled at once with the recalculation bit set. Its status is
                    ' returned for this row, so a lot error found for the copy also reaches the
                    ' caller.
                    Return RevisaLoteGrid(DgvArticulos, Fila + 1, TRS, Stack, DF, Status Or CByte(1))
                Next
            End If

            ' Reached when the key has no lots, or when no lot has anything left after truncation
            ' to the unit decimals.
            Row.Cells(ClLote).ErrorText = "No hay existencias de ningún lote para servir las unidades del artículo"
            Return Status Or CByte(2)
        End Function

        ''' <summary>
        ''' Writes the lot, its location and, where the grid has the column, its expiry date into the
        ''' row.
        ''' </summary>
        Private Sub AsignaLote(ByVal Row As DGVRow, ByVal ElLote As Lote)
            Row.Cells(RequiredValues.ClLote.ColumnIndex).Value = ElLote.Lote
            If RequiredValues.ClUbicacion IsNot Nothing Then Row.Cells(RequiredValues.ClUbicacion.ColumnIndex).Value = ElLote.Ubicacion
            If RequiredValues.ClCaducidad IsNot Nothing Then Row.Cells(RequiredValues.ClCaducidad.ColumnIndex).Value = ElLote.Caducidad
        End Sub

        ''' <summary>
        ''' Rows of lot-tracked articles that have units but no lot get an error unless the movement
        ''' is Salida and automatic lots are forced or not set to Nunca. Without automatic lots the
        ''' method ends there. Otherwise lots and factors are read for the unlotted lines and
        ''' RevisaLoteGrid assigns them, last row first. RecalculoRequerido is set when a row was
        ''' split, and the result is False when a lot error remains.
        ''' </summary>
        Public Function ValidaLoteYCaducidad(ByVal TRS As SqlClient.SqlTransaction, ByVal ForzarLoteAutomatico As Boolean, ByRef RecalculoRequerido As Boolean, ByVal TipoMovimiento As FENLEREN.Data.Maestros.Otros.TipoMovimientos) As Boolean
            Dim DgvArticulos As DGV = RequiredValues.DGV
            Dim ClArticulo As Integer = RequiredValues.ClArticulo.ColumnIndex
            Dim ClVariante As Integer = RequiredValues.ClVariante.ColumnIndex
            Dim ClUdMedida As Integer = RequiredValues.ClUdMedida.ColumnIndex
            Dim ClAlmacen As Integer = RequiredValues.ClAlmacen.ColumnIndex
            Dim ClLote As Integer = RequiredValues.ClLote.ColumnIndex
            Dim ClUnidades As Integer = RequiredValues.ClUnidades.ColumnIndex
            Dim ErroresLote As Boolean = False

            Using LosEnPantalla As New FENLEREN.Data.SqlDataTypes.LinesOnScreen
                For Each Fila As DGVRow In DgvArticulos.Rows
                    If Not Fila.IsNewRow AndAlso Fila.Cells(ClUnidades).Value <> 0 AndAlso Fila.Cells(ClLote).Value = String.Empty Then
                        'Despiece: que ClUnidades ponga solo el 0 o la cantidad a despiezar ajusta en lote. Descartamos filas cuando las unidades sean 0
                        LosEnPantalla.AddRow(CStr(Fila.Cells(ClArticulo).Value), CStr(Fila.Cells(ClAlmacen).Value), CStr(Fila.Cells(ClUdMedida).DataValue), CStr(Fila.Cells(ClVariante).Value), 0)

                        'Valida imput de lote
                        If CacheArticulos.TipoLote(CStr(Fila.Cells(ClArticulo).Value)) Then
                            ' For entries, and for exits when automatic lots are off, the lot must
                            ' be typed in; only exits with automatic lots leave it to the
                            ' assignment below.
                            If TipoMovimiento <> FENLEREN.Data.Maestros.Otros.TipoMovimientos.Salida OrElse _
                                    (Not ForzarLoteAutomatico AndAlso Preferences.CurrentEmpresa.LoteAutomatico = MainTables.TipoLoteAutomatico.Nunca) Then
                                Fila.Cells(ClLote).ErrorText = "Debe proporcionar un número de Lote (o serie) para el artículo"
                                ErroresLote = True
                            End If
                        End If
                    End If
                Next
                ' With automatic lots off, the answer rests only on the error check above and no
                ' query runs.
                If Not ForzarLoteAutomatico AndAlso Preferences.CurrentEmpresa.LoteAutomatico = MainTables.TipoLoteAutomatico.Nunca Then Return Not ErroresLote

                'Recalcula existencias en Stack según líneas modificadas sin guardar en pantalla
                Dim ExistenciasConStack As New Dictionary(Of Common.Tuple(Of String, String, String), List(Of Lote))
                Dim DefinicionFactores As New Dictionary(Of Common.Tuple(Of String, String), Decimal)
                ' The stored query receives the schema and the word Caducidad or Entrada, chosen
                ' by the company's automatic-lot setting, and runs inside TRS.
                Dim _Qry As String = String.Format(My.Resources.DbQueriesAlmacen.LoteAutomatico, Preferences.CurrentSchema, If(Preferences.CurrentEmpresa.LoteAutomatico = MainTables.TipoLoteAutomatico.Caducidad, "Caducidad", "Entrada"))
                Using Dr As IDataReader = Preferences.CurrentConection.ExecuteRead(_Qry, TRS, LosEnPantalla.ToSqlParameter("@OnScreen"))
                    ' A failed read returns False without assigning any lot; error texts already
                    ' set on rows stay.
                    If Dr Is Nothing Then Return False
                    Do While Dr.Read
                        Dim TKey As New Common.Tuple(Of String, String, String)(CStr(Dr.Item("Articulo")), Dr.Item("Variante").ToString.Trim, CStr(Dr.Item("Almacen")))

                        ' Lots are kept per article, variant and warehouse, in the order the query
                        ' returns them, which is the order RevisaLoteGrid takes them.
                        If Not ExistenciasConStack.ContainsKey(TKey) Then ExistenciasConStack(TKey) = New List(Of Lote)
                        Dim ElLote As New Lote With {.Lote = CStr(Dr.Item("Lote")), .Ubicacion = CStr(Dr.Item("Ubicacion")), .Stock = CDec(Dr.Item("Stock")), .PMP = CDec(Dr.Item("PMP"))}
                        If Not IsDBNull(Dr.Item("Caducidad")) Then ElLote.Caducidad = CType(Dr.Item("Caducidad"), Date?)
                        ExistenciasConStack(TKey).Add(ElLote)
                    Loop
                    ' The second result set holds conversion factors per article and unit.
                    Dr.NextResult()

                    Do While Dr.Read
                        DefinicionFactores(New Common.Tuple(Of String, String)(CStr(Dr.Item("Articulo")), CStr(Dr.Item("UndMedida")))) = CDec(Dr.Item("Factor"))
                    Loop
                End Using

                ' Bit 2 marks lot errors and bit 1 a required recalculation. Both start from what
                ' is already known, so errors from the first loop stay set even if lots are later
                ' assigned to those rows.
                Dim Status As Byte = CByte(If(ErroresLote, 2, 0) Or If(RecalculoRequerido, 1, 0))
                ' Walks from the last row up, so the copies RevisaLoteGrid inserts below the
                ' current row never shift the rows still to visit.
                For PosFila As Integer = DgvArticulos.Rows.Count - 1 To 0 Step -1

                    ' The grid may only be changed on its own thread, so a call from another
                    ' thread goes through Invoke, which returns the Byte status.
                    If DgvArticulos.InvokeRequired() Then
                        Dim TmpDel As New RevisaLoteGridCallBack(AddressOf RevisaLoteGrid)
                        Status = CByte(DgvArticulos.Invoke(TmpDel, DgvArticulos, PosFila, TRS, ExistenciasConStack, DefinicionFactores, Status))
                    Else
                        'Ahora el proceso
                        Status = RevisaLoteGrid(DgvArticulos, PosFila, TRS, ExistenciasConStack, DefinicionFactores, Status)
                    End If
                Next
                ' The bits are decoded back into the ByRef flag and into the result.
                ErroresLote = (Status And 2) = 2
                RecalculoRequerido = (Status And 1) = 1
            End Using
            Return Not ErroresLote
        End Function

        ''' <summary>
        ''' Recomputes and stores the totals of a saved document from its stored lines, without a
        ''' grid. Lines are read in TRS from TablaLineas by the header column and accumulated as in
        ''' the instance method, then always finished on the price-exclusive path with the header's
        ''' percentages and regime. The totals are written to the header, and only if its update
        ''' succeeds are the bases saved. Returns False when the lines cannot be read or the update
        ''' fails.
        ''' </summary>
        Public Shared Function ComputeTotals(ByVal Preferences As Singleton.AppPreferences, ByVal CacheArticulos As Cache.CacheArticulos, ByVal CacheIva As Cache.CacheIva, ByVal MainTable As Pribeza.Data.DataTable, ByVal Documento As TipoDocumento, ByVal TRS As SqlClient.SqlTransaction) As Boolean
            Dim Generador As New BasesGenerator(Preferences, CacheArticulos, CacheIva, Documento)
            Generador._RequiredValues = New BasesRequiredValues With {.Fecha = CDate(MainTable("Fecha"))}
            Dim Puntos As New Dictionary(Of Common.Tuple(Of String, String), Decimal)

            ' Points are accumulated only when the header has both Cliente and Puntos fields and
            ' the client's NoSumaPuntos is false.
            If MainTable.FieldCollection.ContainsKey("Cliente") AndAlso MainTable.FieldCollection.ContainsKey("Puntos") Then
                Dim ParamCliente As New SqlClient.SqlParameter("@ID", MainTable("Cliente"))
                Generador._RequiredValues.AcumulaPuntos = CBool(Not Preferences.CurrentConection.ExecuteScalar(String.Format("SELECT NoSumaPuntos FROM {0}.Cliente WHERE ID = @ID", Preferences.CurrentSchema), ParamCliente))
            End If

            ' The header ID goes in as a parameter; only the table and column names come from the
            ' document type.
            Dim Query As String = String.Format("SELECT * FROM {0} WHERE {1} = @ID", Generador.TablaLineas, Generador.IDCabeceraTablaLineas)
            Using Lineas As System.Data.DataTable = MainTable.ICONN.ExecuteReadToTable(Query, TRS, New SqlClient.SqlParameter("@ID", MainTable.ID))
                Using LectorArticulos As New Maestros.Articulos.Articulos(Preferences, CacheArticulos)
                    If Lineas Is Nothing Then Return False

                    For Each Fila As System.Data.DataRow In Lineas.Rows
                        ' Articles not yet cached are read into the cache first, since every
                        ' lookup that follows goes through CacheArticulos.
                        If Not CacheArticulos.IsCached(CStr(Fila("Articulo"))) Then LectorArticulos.Read(CStr(Fila("Articulo")), TRS)
                        Dim CodIva As String = CStr(Fila("IVA"))
                        Dim CodArt As String = CStr(Fila("Articulo"))
                        ' The header's RegimenIva decides the surcharge, as Regimen does in the
                        ' grid version.
                        Dim UseReq As Boolean = MainTable("RegimenIva") = Maestros.Clientes.RegimenesDeIva.Recargo AndAlso CacheArticulos.SujetoaRecargo(CodArt)
                        ' Rate lookups here run inside TRS, whereas the grid version passes
                        ' Nothing.
                        Generador.SelectRow(CodIva, UseReq, TRS)
                        ' Stored lines always add to Bruto, never to BrutoConIva, so there is no
                        ' VAT-inclusive path here.
                        Generador.Bruto += Fila("Importe")
                        ' As in the grid version, Centimo lands only on the first rate row met.
                        If Generador.DCIva.Count = 1 Then
                            Generador.Centimo = CDec(MainTable("Centimo"))
                        End If
                        For Each CodigoESP In CacheArticulos.DCEsp(CodArt).Keys
                            If Not Generador.DcEsp.ContainsKey(CodigoESP) Then Generador.DcEsp(CodigoESP) = 0
                            Generador.DcEsp(CodigoESP) += CacheArticulos.DCEsp(CodArt)(CodigoESP) * Fila("Unidades") * CacheArticulos.FactorConversion(CodArt, CStr(Fila("UndMedida")))
                            Generador.ImpEspecial += CacheArticulos.DCEsp(CodArt)(CodigoESP) * Fila("Unidades") * CacheArticulos.FactorConversion(CodArt, CStr(Fila("UndMedida")))
                        Next
                        Generador._TotalCoste += Fila("Coste") * CacheArticulos.FactorConversion(CodArt, CStr(Fila("UndMedida"))) * Fila("Unidades")
                        Generador.TotalPeso += CacheArticulos.PesoUnidad(CodArt, CStr(Fila("UndMedida"))) * Fila("Unidades")

                        If Generador._RequiredValues.AcumulaPuntos Then
                            Dim KeyPair As New Common.Tuple(Of String, String)(CodArt, CStr(Fila("UndMedida")))
                            If Not Puntos.ContainsKey(KeyPair) Then Puntos(KeyPair) = 0
                            Puntos(KeyPair) += Fila("Unidades")
                        End If
                    Next
                End Using
            End Using

            ' Header shipping is handled as in the grid version: negative for Descontados,
            ' positive for Cargados, on the IvaPortes row without surcharge.
            If MainTable("TipoPortes") = TiposDePortes.Descontados Then
                Generador.SelectRow(CStr(MainTable("IvaPortes")), False, TRS)
                Generador.Portes = MainTable("Portes") * -1
            ElseIf MainTable("TipoPortes") = TiposDePortes.Cargados Then
                Generador.SelectRow(CStr(MainTable("IvaPortes")), False, TRS)
                Generador.Portes = CDec(MainTable("Portes"))
            End If

            ' Same rounded steps as the price-exclusive path of the instance method, with the
            ' percentages read from the header fields DtoGen, DtoPp, Rappel, GasFinan and IRPF.
            For Each CodigoIVA In Generador.DCIva.Keys
                Dim Linea As LineaIva = Generador.DCIva(CodigoIVA)
                Linea.ImpDtoGral = Math.Math.Round(CDec(Linea.Bruto * MainTable("DtoGen") / 100D), 2)
                Linea.Neto = Linea.Bruto - Linea.ImpDtoGral
                Linea.ImpDtoPp = Math.Math.Round(CDec(Linea.Neto * MainTable("DtoPp") / 100D), 2)
                Linea.Neto -= Linea.ImpDtoPp
                Linea.ImpRappel = Math.Math.Round(CDec(Linea.Neto * MainTable("Rappel") / 100D), 2)
                Linea.Neto -= Linea.ImpRappel
                Linea.ImpGasFinan = Math.Math.Round(CDec(Linea.Neto * MainTable("GasFinan") / 100D), 2)
                Linea.Neto += Linea.ImpGasFinan
                Linea.Neto += Linea.ImpEspecial + Linea.Portes
                Linea.ImpIRPF = Math.Math.Round(CDec(Linea.Neto * MainTable("IRPF") / 100D), 2)
                If MainTable("RegimenIVA") <= Maestros.Clientes.RegimenesDeIva.Recargo Then
                    Linea.ImpIva = Math.Math.Round(Linea.Neto * Linea.IVA / 100, 2)
                    Linea.ImpReq = Math.Math.Round(Linea.Neto * Linea.Req / 100, 2)
                End If
                Linea.Neto += Linea.Centimo
            Next
            Generador.ClearEmptyRows()

            For Each PArt In Puntos.Keys
                Generador._TotalPuntos += CacheArticulos.GetPuntos(PArt.Value1, CDate(MainTable("Fecha")), PArt.Value2, Puntos(PArt))
            Next

            ' Header totals come from the Total properties after ClearEmptyRows, so they match the
            ' rows Save will write.
            MainTable("Bruto") = Generador.TotalBruto
            MainTable("TotalDtoGen") = Generador.TotalDtoGral
            MainTable("TotalDtoPp") = Generador.TotalDtoPp
            MainTable("TotalRappel") = Generador.TotalRappel
            MainTable("TotalGasFinan") = Generador.TotalGasFin
            MainTable("ImpuestosEspeciales") = Generador.TotalImpEspecial
            MainTable("Neto") = Generador.TotalNeto
            MainTable("Impuestos") = Generador.TotalImpuestos
            MainTable("TotalIRPF") = Generador.TotalIRPF
            MainTable("Liquido") = Generador.TotalLiquido
            MainTable("Coste") = Generador.TotalCoste
            If MainTable.FieldCollection.ContainsKey("Puntos") Then
                MainTable("Puntos") = Generador.TotalPuntos
            End If

            ' The header is updated first; a failed update returns False and the bases are not
            ' touched.
            If Not MainTable.Update(TRS) Then
                Return False
            Else
                ' Save reads the percentages from RequiredValues, so the header values are copied
                ' in before the call. The calculation above read them from MainTable and never set
                ' them here.
                Generador.RequiredValues.DtoGral = CDec(MainTable("DtoGen"))
                Generador.RequiredValues.DtoPp = CDec(MainTable("DtoPp"))
                Generador.RequiredValues.Rappel = CDec(MainTable("Rappel"))
                Generador.RequiredValues.GasFin = CDec(MainTable("GasFinan"))
                Generador.RequiredValues.IRPF = CDec(MainTable("IRPF"))
                Return Generador.Save(MainTable, TRS)
            End If
        End Function

    End Class

End Namespace
