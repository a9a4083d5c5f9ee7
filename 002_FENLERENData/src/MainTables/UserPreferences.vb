' Holds one user's working defaults in the UserPreferences table of the session's current schema.
' These are the Almacen, Vendedor and Caja codes, the Serie* codes for sales and purchase
' documents, and boolean options for ModoEntrada and ServirPedidos. The constructor takes both the
' connection and the schema from the AppPreferences passed in, so the table follows whichever
' schema that object reports. Each property reads and writes one column through the row indexer,
' with CStr or CBool on read.
Imports Pribeza.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Singleton

Namespace MainTables
<Auditable("Esquema Principal", "Preferencias de usuario")>
Public Class UserPreferences
    Inherits Common.DataTable

    ''' <summary>
    ''' The base table is bound to Preferences.CurrentConection rather than to a default connection.
    ''' Ids may have up to 20 characters and are not fixed-length, and the schema is whatever
    ''' CurrentSchema holds when the constructor runs.
    ''' </summary>
    Sub New(ByVal Preferences As Singleton.AppPreferences)
        MyBase.New(Preferences.CurrentConection)
        MaxIdLenght = 20
        Schema = Preferences.CurrentSchema
        FixedLenght = False
        TableName = "UserPreferences"
        ' The three code columns are short (2, 3 and 2 characters) and are declared with a third
        ' True argument that the other text fields omit.
        FieldCollection.AddText("Almacen", 2, True)
        FieldCollection.AddText("Vendedor", 3, True)
        FieldCollection.AddText("Caja", 2, True)

        ' Each Serie* column holds up to 20 characters.
        FieldCollection.AddText("SerieTicket", 20)
        FieldCollection.AddText("SeriePresupVenta", 20)
        FieldCollection.AddText("SeriePedidoVenta", 20)
        FieldCollection.AddText("SerieAlbaranVenta", 20)
        FieldCollection.AddText("SeriePresupCompra", 20)
        FieldCollection.AddText("SeriePedidoCompra", 20)
        FieldCollection.AddText("SerieAlbaranCompra", 20)

        FieldCollection.AddText("SerieFacturaVenta", 20)
        FieldCollection.AddText("SerieDevCompra", 20)


        ' These two flags get no DefaultValue here, unlike the two below.
        FieldCollection.AddBoolean("ModoEntradaRecCobro")
        FieldCollection.AddBoolean("ModoEntradaRecPago")

        ' DefaultValue is set to True on the field objects that AddBoolean returns.
        FieldCollection.AddBoolean("ServirPedidosCompraViewAll").DefaultValue = True
        FieldCollection.AddBoolean("ServirPedidosVentaViewAll").DefaultValue = True

    End Sub

#Region "Propiedades"
    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Almacen() As String
        Get
            ' The column behind this property allows at most 2 characters.
            Return CStr(Me("Almacen"))
        End Get
        Set(ByVal value As String)
            Me("Almacen") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Vendedor() As String
        Get
            ' The column behind this property allows at most 3 characters.
            Return CStr(Me("Vendedor"))
        End Get
        Set(ByVal value As String)
            Me("Vendedor") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property Caja() As String
        Get
            Return CStr(Me("Caja"))
        End Get
        Set(ByVal value As String)
            Me("Caja") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SerieTicket() As String
        Get
            Return CStr(Me("SerieTicket"))
        End Get
        Set(ByVal value As String)
            Me("SerieTicket") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SeriePresupVenta() As String
        Get
            Return CStr(Me("SeriePresupVenta"))
        End Get
        Set(ByVal value As String)
            Me("SeriePresupVenta") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SeriePedidoVenta() As String
        Get
            Return CStr(Me("SeriePedidoVenta"))
        End Get
        Set(ByVal value As String)
            Me("SeriePedidoVenta") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SerieAlbaranVenta() As String
        Get
            Return CStr(Me("SerieAlbaranVenta"))
        End Get
        Set(ByVal value As String)
            Me("SerieAlbaranVenta") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SerieFacturaVenta() As String
        Get
            Return CStr(Me("SerieFacturaVenta"))
        End Get
        Set(ByVal value As String)
            Me("SerieFacturaVenta") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SeriePresupCompra() As String
        Get
            Return CStr(Me("SeriePresupCompra"))
        End Get
        Set(ByVal value As String)
            Me("SeriePresupCompra") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SeriePedidoCompra() As String
        Get
            Return CStr(Me("SeriePedidoCompra"))
        End Get
        Set(ByVal value As String)
            Me("SeriePedidoCompra") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SerieAlbaranCompra() As String
        Get
            Return CStr(Me("SerieAlbaranCompra"))
        End Get
        Set(ByVal value As String)
            Me("SerieAlbaranCompra") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property SerieDevCompra() As String
        Get
            Return CStr(Me("SerieDevCompra"))
        End Get
        Set(ByVal value As String)
            Me("SerieDevCompra") = value
        End Set
    End Property

    ''' <summary>
    ''' The property name adds _PorCliente, but it maps to the ModoEntradaRecCobro column, so
    ''' queries must use the column's shorter name.
    ''' </summary>
    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ModoEntradaRecCobro_PorCliente() As Boolean
        Get
            Return CBool(Me("ModoEntradaRecCobro"))
        End Get
        Set(ByVal value As Boolean)
            Me("ModoEntradaRecCobro") = value
        End Set
    End Property

    ''' <summary>
    ''' Maps to the ModoEntradaRecPago column, not to a column named like the property.
    ''' </summary>
    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ModoEntradaRecPago_PorProveedor() As Boolean
        Get
            Return CBool(Me("ModoEntradaRecPago"))
        End Get
        Set(ByVal value As Boolean)
            Me("ModoEntradaRecPago") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ServirPedidosCompraViewAll() As Boolean
        Get
            ' The field behind this property has a DefaultValue of True, set in the constructor.
            Return CBool(Me("ServirPedidosCompraViewAll"))
        End Get
        Set(ByVal value As Boolean)
            Me("ServirPedidosCompraViewAll") = value
        End Set
    End Property

    <ComponentModel.ReadOnly(True)>
    <ComponentModel.Browsable(False)>
    Public Property ServirPedidosVentaViewAll() As Boolean
        Get
            ' The field behind this property also has a DefaultValue of True, set in the
            ' constructor.
            Return CBool(Me("ServirPedidosVentaViewAll"))
        End Get
        Set(ByVal value As Boolean)
            Me("ServirPedidosVentaViewAll") = value
        End Set
    End Property

#End Region

End Class
End Namespace
