' Two Common.DataTable subclasses describe the line tables behind the "Albaranes de Venta" and
' "Pedidos de Venta" audit entries: LineasAlbaranesVenta and LPedidosCliente (table LineasPedCli).
' Each constructor sets the id width, schema and table name, then registers every column in
' FieldCollection and marks the parent document code as the foreign key. The typed properties read
' and write those columns by name through the default indexer, sometimes under a different
' property name. Setting any of the three discounts stores it and then passes all three current
' values to Math.Math.CascadeDto. OnCopyRow overrides clear the fields a duplicated line must not
' inherit, then hand control to the base class.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports Pribeza.Data

Namespace Movimientos.Almacen

    ''' <summary>
    ''' The third attribute argument is the same string as the TableName assigned in the
    ''' constructor, so renaming the table means changing both.
    ''' </summary>
    <Common.Auditable("Movimiento de Almacén", "Albaranes de Venta (Lineas de detalle)", "LineasAlbaranesVenta")> _
    Public Class LineasAlbaranesVenta
        Inherits Common.DataTable

        ''' <summary>
        ''' Uses the parameterless base constructor and reads schema and company settings from
        ''' GlobalCompoments.Preferences. Unlike LPedidosCliente, it has no overload that takes
        ''' preferences, so an instance follows whichever company is current when it is created.
        ''' </summary>
        Public Sub New()
            ' Same width as the Albaran foreign key column registered below (10 characters).
            MaxIdLenght = 10
            Schema = GlobalCompoments.Preferences.CurrentSchema
            TableName = "LineasAlbaranesVenta"

            Dim res As DbField

            ' res is kept only to flag this column as the foreign key to the parent document. It
            ' is the only column so marked in this table.
            res = FieldCollection.AddText("Albaran", 10)
            res.IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")

            FieldCollection.AddText("Articulo", 50)
            FieldCollection.AddText("Descripcion", 2000)
            FieldCollection.AddText("UndMedida", 2)
            FieldCollection.AddText("Variante", 4, True)

            FieldCollection.AddText("Almacen", 2)
            FieldCollection.AddText("Lote", 25)
            FieldCollection.AddDate("Caducidad", False, True)
            FieldCollection.AddText("Ubicacion", 10)

            ' The second argument comes from the current company's DecimalesUnidades and is
            ' evaluated once, here. A later change of company does not alter the column
            ' definitions of an instance already built.
            FieldCollection.AddNumeric("Unidades", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades)

            ' Both price columns take DecimalesVenta from the current company. The discounts,
            ' Coste and the totals below use fixed values instead: 2, 6 and 2.
            FieldCollection.AddNumeric("Precio", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta)
            FieldCollection.AddNumeric("PrecioConIVA", GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta)


            FieldCollection.AddNumeric("Dto1", 2)
            FieldCollection.AddNumeric("Dto2", 2)
            FieldCollection.AddNumeric("Dto3", 2)

            FieldCollection.AddNumeric("Coste", 6)
            FieldCollection.AddText("Iva", 2)


            FieldCollection.AddNumeric("Importe", 2)
            FieldCollection.AddNumeric("ImporteConIVA", 2)
            FieldCollection.AddNumeric("Neto", 2)

            ' These two columns are the ones OnCopyRow blanks on a copied row.
            FieldCollection.AddText("NumPedido", 10, True)
            FieldCollection.AddText("LinPedido", 10, True)

            FieldCollection.AddBoolean("NoMueveStock")
        End Sub

        ''' <summary>
        ''' Browsable(False) hides the property from property grids, and ReadOnly(True) marks it
        ''' read-only for designers; neither stops code from setting it. CInt rounds any fractional
        ''' stored value to the nearest integer, with ties going to even, so 2.5 becomes 2.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property SortIndex() As Integer
            Get
                Return CInt((Me("SortIndex")))
            End Get
            Set(ByVal value As Integer)
                Me("SortIndex") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Albaran() As String
            Get
                Return CStr(Me("Albaran"))
            End Get
            Set(ByVal value As String)
                Me("Albaran") = value
            End Set
        End Property

        ''' <summary>
        ''' Exposes the Caducidad column under another name. If the stored value is Nothing, CType
        ''' to Date? yields Nothing, so callers should check HasValue before using the date.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property FechaCaducidad() As Date?
            Get
                Return CType(Me("Caducidad"), Date?)
            End Get
            Set(ByVal value As Date?)
                Me("Caducidad") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Lote() As String
            Get
                Return CStr(Me("Lote"))
            End Get
            Set(ByVal value As String)
                Me("Lote") = value
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)> Public Property Neto() As Decimal
            Get
                Return CDec((Me("Neto")))
            End Get
            Set(ByVal value As Decimal)
                Me("Neto") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Almacen() As String
            Get
                Return CStr(Me("Almacen"))
            End Get
            Set(ByVal value As String)
                Me("Almacen") = value
            End Set
        End Property


        ''' <summary>
        ''' The property names differ from the columns here: LineaPedido maps to LinPedido, and
        ''' NumeroPedido below maps to NumPedido.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property LineaPedido() As String
            Get
                Return CStr(Me("LinPedido"))
            End Get
            Set(ByVal value As String)
                Me("LinPedido") = value
            End Set
        End Property


        <Browsable(False), [ReadOnly](True)> Public Property NumeroPedido() As String
            Get
                Return CStr(Me("NumPedido"))
            End Get
            Set(ByVal value As String)
                Me("NumPedido") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Importe() As Decimal
            Get
                Return CDec((Me("Importe")))
            End Get
            Set(ByVal value As Decimal)
                Me("Importe") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property ImporteConIva() As Decimal
            Get
                Return CDec((Me("ImporteConIva")))
            End Get
            Set(ByVal value As Decimal)
                Me("ImporteConIva") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Articulo() As String
            Get
                Return CStr(Me("Articulo"))
            End Get
            Set(ByVal value As String)
                Me("Articulo") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Descripcion() As String
            Get
                Return CStr(Me("Descripcion"))
            End Get
            Set(ByVal value As String)
                Me("Descripcion") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property UndMedida() As String
            Get
                Return CStr(Me("UndMedida"))
            End Get
            Set(ByVal value As String)
                Me("UndMedida") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Variante() As String
            Get
                Return CStr(Me("Variante"))
            End Get
            Set(ByVal value As String)
                Me("Variante") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Ubicacion() As String
            Get
                Return CStr(Me("Ubicacion"))
            End Get
            Set(ByVal value As String)
                Me("Ubicacion") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Unidades() As Decimal
            Get
                Return CDec((Me("Unidades")))
            End Get
            Set(ByVal value As Decimal)
                Me("Unidades") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Precio() As Decimal
            Get
                Return CDec((Me("Precio")))
            End Get
            Set(ByVal value As Decimal)
                Me("Precio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property PrecioConIVA() As Decimal
            Get
                Return CDec((Me("PrecioConIva")))
            End Get
            Set(ByVal value As Decimal)
                Me("PrecioConIva") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Dto1() As Decimal
            Get
                Return CDec((Me("Dto1")))
            End Get
            Set(ByVal value As Decimal)
                ' The value is stored first because the call below reads all three discounts back
                ' through their getters, so it must see this new Dto1 alongside the current Dto2
                ' and Dto3.
                Me("Dto1") = value
                Math.Math.CascadeDto(Dto1, Dto2, Dto3)
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Dto2() As Decimal
            Get
                Return CDec((Me("Dto2")))
            End Get
            Set(ByVal value As Decimal)
                ' Same order as in Dto1: write the field, then pass the three current discounts,
                ' including this new Dto2, to Math.Math.CascadeDto.
                Me("Dto2") = value
                Math.Math.CascadeDto(Dto1, Dto2, Dto3)
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Dto3() As Decimal
            Get
                Return CDec((Me("Dto3")))
            End Get
            Set(ByVal value As Decimal)
                ' Same order again: the new Dto3 is stored before the three values are read back
                ' for Math.Math.CascadeDto.
                Me("Dto3") = value
                Math.Math.CascadeDto(Dto1, Dto2, Dto3)
            End Set
        End Property
        <Browsable(False), [ReadOnly](True)> Public Property Coste() As Decimal
            Get
                Return CDec((Me("Coste")))
            End Get
            Set(ByVal value As Decimal)
                Me("Coste") = value
            End Set
        End Property

        ''' <summary>
        ''' The property is named CodIVA but is backed by the IVA column text, two characters wide.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)> Public Property CodIVA() As String
            Get
                Return CStr(Me("IVA"))
            End Get
            Set(ByVal value As String)
                Me("IVA") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property NoMueveStock() As Boolean
            Get
                Return CBool(Me("NoMueveStock"))
            End Get
            Set(ByVal value As Boolean)
                Me("NoMueveStock") = value
            End Set
        End Property


        ''' <summary>
        ''' Runs when a row is copied. NumeroPedido and LineaPedido are blanked so the duplicate
        ''' carries no order reference, and this happens before MyBase.OnCopyRow so the base handler
        ''' already sees the cleared values.
        ''' </summary>
        Protected Overrides Sub OnCopyRow(ByVal e As DbCancelEventArgs)

            Me.NumeroPedido = String.Empty
            Me.LineaPedido = String.Empty
            MyBase.OnCopyRow(e)

        End Sub

    End Class



    ''' <summary>
    ''' The third attribute argument matches the TableName "LineasPedCli" set in the constructor, so
    ''' the two must change together.
    ''' </summary>
    <Common.Auditable("Movimiento de Almacén", "Pedidos de Venta (Lineas de Detalle)", "LineasPedCli")> _
    Public Class LPedidosCliente
        Inherits Common.DataTable

        ''' <summary>
        ''' Holds the preferences passed to the constructor. Inside the constructor the parameter of
        ''' the same name shadows this field, so the column setup reads the parameter directly.
        ''' </summary>
        Private ReadOnly Preferences As Singleton.AppPreferences

        ''' <summary>
        ''' Delegates to the overload with the global preferences, so both constructors build
        ''' exactly the same columns.
        ''' </summary>
        Public Sub New()
            Me.New(GlobalCompoments.Preferences)
        End Sub

        Public Sub New(ByVal Preferences As Singleton.AppPreferences)
            ' The base table gets its connection from the supplied preferences, so a caller can
            ' pass preferences with a connection, schema and company other than the global ones.
            MyBase.New(Preferences.CurrentConection)
            Me.Preferences = Preferences

            MaxIdLenght = 10
            Schema = Preferences.CurrentSchema
            TableName = "LineasPedCli"

            Dim res As DbField

            ' Pedido is this table's foreign key to the parent document, 10 characters wide like
            ' MaxIdLenght.
            res = FieldCollection.AddText("Pedido", 10)
            res.IsForeignKey = True
            FieldCollection.AddNumeric("SortIndex")
            FieldCollection.AddText("Articulo", 50)
            FieldCollection.AddText("Descripcion", 2000)
            FieldCollection.AddText("UndMedida", 2)
            FieldCollection.AddText("Variante", 4, True)
            FieldCollection.AddText("Almacen", 2)
            FieldCollection.AddNumeric("Unidades", Preferences.CurrentEmpresa.DecimalesUnidades)
            ' Servidas uses the same precision as Unidades, so the subtraction in
            ' UnidadesPendientes works on values of one scale.
            FieldCollection.AddNumeric("Servidas", Preferences.CurrentEmpresa.DecimalesUnidades)
            FieldCollection.AddBoolean("Cancelado", False)

            ' The Pendientes column is flagged ReadOnly on the field. The UnidadesPendientes
            ' property does not read this column; it computes its result from Unidades, Servidas
            ' and Cancelado.
            FieldCollection.AddNumeric("Pendientes", Preferences.CurrentEmpresa.DecimalesUnidades).ReadOnly = True

            FieldCollection.AddNumeric("Precio", Preferences.CurrentEmpresa.DecimalesVenta)
            FieldCollection.AddNumeric("Dto1", 2)
            FieldCollection.AddNumeric("Dto2", 2)
            FieldCollection.AddNumeric("Dto3", 2)
            FieldCollection.AddNumeric("Coste", 6)

            FieldCollection.AddText("Iva", 2)

            FieldCollection.AddNumeric("Importe", 2)
            FieldCollection.AddNumeric("Neto", 2)
        End Sub

        <Browsable(False), [ReadOnly](True)> Public Property SortIndex() As Integer
            Get
                Return CInt((Me("SortIndex")))
            End Get
            Set(ByVal value As Integer)
                Me("SortIndex") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Pedido() As String
            Get
                Return CStr(Me("Pedido"))
            End Get
            Set(ByVal value As String)
                Me("Pedido") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Importe() As Decimal
            Get
                Return CDec((Me("Importe")))
            End Get
            Set(ByVal value As Decimal)
                Me("Importe") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Articulo() As String
            Get
                Return CStr(Me("Articulo"))
            End Get
            Set(ByVal value As String)
                Me("Articulo") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Descripcion() As String
            Get
                Return CStr(Me("Descripcion"))
            End Get
            Set(ByVal value As String)
                Me("Descripcion") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property UndMedida() As String
            Get
                Return CStr(Me("UndMedida"))
            End Get
            Set(ByVal value As String)
                Me("UndMedida") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Variante() As String
            Get
                Return CStr(Me("Variante"))
            End Get
            Set(ByVal value As String)
                Me("Variante") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Almacen() As String
            Get
                Return CStr(Me("Almacen"))
            End Get
            Set(ByVal value As String)
                Me("Almacen") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Unidades() As Decimal
            Get
                Return CDec(Me("Unidades"))
            End Get
            Set(ByVal value As Decimal)
                Me("Unidades") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property UnidadesServidas() As Decimal
            Get
                Return CDec(Me("Servidas"))
            End Get
            Set(ByVal value As Decimal)
                Me("Servidas") = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other properties, Cancelado has neither Browsable(False) nor ReadOnly(True),
        ''' so it shows up and can be edited in a property grid.
        ''' </summary>
        Public Property Cancelado() As Boolean
            Get
                Return CBool(Me("Cancelado"))
            End Get
            Set(ByVal value As Boolean)
                Me("Cancelado") = value
            End Set
        End Property

        ''' <summary>
        ''' Computed on every read and never written back. For example, Unidades 10 with Servidas 4
        ''' gives 6, while Servidas 12 gives 0 rather than -2. A cancelled line gives 0 whatever its
        ''' quantities.
        ''' </summary>
        <Browsable(False)> Public ReadOnly Property UnidadesPendientes() As Decimal
            Get
                ' The cancellation check comes first, so a cancelled line reports nothing pending
                ' even when nothing has been served.
                If (Cancelado) Then Return 0
                ' A served quantity above the ordered one is clamped, so the result never goes
                ' negative; when the two are equal, the subtraction below already returns 0.
                If UnidadesServidas > Unidades Then Return 0
                Return (Unidades - UnidadesServidas)
            End Get
        End Property


        <Browsable(False), [ReadOnly](True)> Public Property Precio() As Decimal
            Get
                Return CDec((Me("Precio")))
            End Get
            Set(ByVal value As Decimal)
                Me("Precio") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Dto1() As Decimal
            Get
                Return CDec((Me("Dto1")))
            End Get
            Set(ByVal value As Decimal)
                ' Store before the call, for the same reason as in the delivery-note lines:
                ' Math.Math.CascadeDto receives the getters' values, including this new Dto1.
                Me("Dto1") = value
                Math.Math.CascadeDto(Dto1, Dto2, Dto3)
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Dto2() As Decimal
            Get
                Return CDec((Me("Dto2")))
            End Get
            Set(ByVal value As Decimal)
                ' Dto2 follows the same write-then-call order, so the new value reaches
                ' Math.Math.CascadeDto.
                Me("Dto2") = value
                Math.Math.CascadeDto(Dto1, Dto2, Dto3)
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Dto3() As Decimal
            Get
                Return CDec((Me("Dto3")))
            End Get
            Set(ByVal value As Decimal)
                ' Dto3 follows the same write-then-call order, so the new value reaches
                ' Math.Math.CascadeDto.
                Me("Dto3") = value
                Math.Math.CascadeDto(Dto1, Dto2, Dto3)
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Neto() As Decimal
            Get
                Return CDec((Me("Neto")))
            End Get
            Set(ByVal value As Decimal)
                Me("Neto") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property Coste() As Decimal
            Get
                Return CDec((Me("Coste")))
            End Get
            Set(ByVal value As Decimal)
                Me("Coste") = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)> Public Property CodIVA() As String
            Get
                Return CStr(Me("IVA"))
            End Get
            Set(ByVal value As String)
                Me("IVA") = value
            End Set
        End Property

        ''' <summary>
        ''' A copied order line starts unserved and active. With Servidas 0 and Cancelado False,
        ''' UnidadesPendientes equals Unidades, so a copy of a line with 10 ordered and 7 served
        ''' reports 10 pending. Both fields are reset before MyBase.OnCopyRow runs.
        ''' </summary>
        Protected Overrides Sub OnCopyRow(ByVal e As DbCancelEventArgs)
            Me.UnidadesServidas = 0D
            Me.Cancelado = False
            MyBase.OnCopyRow(e)

        End Sub

    End Class

End Namespace
