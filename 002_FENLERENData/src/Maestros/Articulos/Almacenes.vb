' Maps the warehouse table onto the shared DataTable base and gives it typed access and a search
' setup. The constructors pick a connection and schema from application preferences, name the
' table and register its columns with their text lengths. Each property then reads or writes one
' of those columns through the base's Item indexer, keyed by column name. OnSearchBegin fills the
' search arguments with a title, filters and result columns before handing them to the base. The
' column names are repeated as string keys in the constructor, the properties and the search
' setup, so all of them must match.
Imports Pribeza.Data
Imports FENLEREN.Data.Common

Namespace Maestros.Articulos
<Auditable("Maestros de Artículos", "Almacenes", "Almacenes")> _
Public Class Almacenes
    Inherits FENLEREN.Data.Common.DataTable

    ''' <summary>
    ''' Delegates to the main constructor with the global preferences, so the connection and schema
    ''' are whatever is current when the instance is created.
    ''' </summary>
    Public Sub New()
        Me.New(GlobalCompoments.Preferences)
    End Sub

    ''' <summary>
    ''' Takes the preferences explicitly, so an instance can be bound to a connection and schema
    ''' other than the global ones.
    ''' </summary>
    Public Sub New(ByVal Preferences As FENLEREN.Data.Singleton.AppPreferences)
        MyBase.New(Preferences.CurrentConection)
        ' No identifier column is added to FieldCollection here, so the key is left to the base
        ' and only its length limit is set.
        MyBase.MaxIdLenght = 2
        MyBase.Schema = Preferences.CurrentSchema
        MyBase.TableName = "Almacenes"
        ' The second argument is the text length for each column. The setters below do no length
        ' check, so longer values reach the base unchanged.
        MyBase.FieldCollection.AddText("Nombre", 45)
        MyBase.FieldCollection.AddText("Responsable", 40)
        MyBase.FieldCollection.AddText("Telefono", 25)
        MyBase.FieldCollection.AddText("Fax", 15)
        MyBase.FieldCollection.AddText("Domicilio", 50)
        MyBase.FieldCollection.AddText("CP", 10)
        MyBase.FieldCollection.AddText("Poblacion", 50)
        MyBase.FieldCollection.AddText("Pais", 40)
        MyBase.FieldCollection.AddText("Provincia", 40)
        ' The nine series columns all share a length of 20. They are registered in a different
        ' order from the properties further down, which does no harm because every access goes by
        ' name.
        MyBase.FieldCollection.AddText("SerieTicket", 20)
        MyBase.FieldCollection.AddText("SeriePresupVenta", 20)
        MyBase.FieldCollection.AddText("SeriePedidoVenta", 20)
        MyBase.FieldCollection.AddText("SerieAlbaranVenta", 20)
        MyBase.FieldCollection.AddText("SeriePresupCompra", 20)
        MyBase.FieldCollection.AddText("SeriePedidoCompra", 20)
        MyBase.FieldCollection.AddText("SerieAlbaranCompra", 20)
        MyBase.FieldCollection.AddText("SerieFacturaVenta", 20)
        MyBase.FieldCollection.AddText("SerieDevCompra", 20)
        ' This is the only non-text column, and the NoRoturaStock property reads it back with a
        ' Boolean conversion.
        MyBase.FieldCollection.AddBoolean("NoRoturaStock")
    End Sub

#Region "Fields"
    ''' <summary>
    ''' These attributes hide the property from property grids and mark it read-only there. The
    ''' setter is still public, so code can assign it.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property Nombre() As String
        Get
            ' The value comes from the base's storage by column name and is converted to String.
            ' Nothing converts to Nothing.
            Return CType(MyBase.Item("Nombre"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("Nombre") = value
        End Set
    End Property

    ''' <summary>
    ''' The property name differs from its column, Responsable. Renaming that column means editing
    ''' this key, the constructor and the search filter together.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property ResponContac() As String
        Get
            Return CType(MyBase.Item("Responsable"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("Responsable") = value
        End Set
    End Property

    ''' <summary>
    ''' This property is backed by the Telefono column, which the search setup also lists as a
    ''' result column. Both keys change together.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property Tlf() As String
        Get
            Return CType(MyBase.Item("Telefono"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("Telefono") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property Fax() As String
        Get
            Return CType(MyBase.Item("Fax"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("Fax") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property Domicilio() As String
        Get
            Return CType(MyBase.Item("Domicilio"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("Domicilio") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property CP() As String
        Get
            Return CType(MyBase.Item("CP"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("CP") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property Poblacion() As String
        Get
            Return CType(MyBase.Item("Poblacion"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("Poblacion") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property Pais() As String
        Get
            Return CType(MyBase.Item("Pais"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("Pais") = value
        End Set
    End Property

    <ComponentModel.Browsable(False), ComponentModel.ReadOnly(True)> _
    Public Property Provincia() As String
        Get
            Return CType(MyBase.Item("Provincia"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("Provincia") = value
        End Set
    End Property

    ''' <summary>
    ''' Splitting the two attributes across separate lines has the same effect as the combined form
    ''' used above.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property SerieTicket() As String
        Get
            Return CType(MyBase.Item("SerieTicket"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("SerieTicket") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property SeriePresupVenta() As String
        Get
            Return CType(MyBase.Item("SeriePresupVenta"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("SeriePresupVenta") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property SeriePedidoVenta() As String
        Get
            Return CType(MyBase.Item("SeriePedidoVenta"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("SeriePedidoVenta") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property SerieAlbaranVenta() As String
        Get
            Return CType(MyBase.Item("SerieAlbaranVenta"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("SerieAlbaranVenta") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property SerieFacturaVenta() As String
        Get
            Return CType(MyBase.Item("SerieFacturaVenta"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("SerieFacturaVenta") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property SeriePresupCompra() As String
        Get
            Return CType(MyBase.Item("SeriePresupCompra"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("SeriePresupCompra") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property SeriePedidoCompra() As String
        Get
            Return CType(MyBase.Item("SeriePedidoCompra"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("SeriePedidoCompra") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property SerieAlbaranCompra() As String
        Get
            Return CType(MyBase.Item("SerieAlbaranCompra"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("SerieAlbaranCompra") = value
        End Set
    End Property

    ''' <summary>
    ''' As with the other series properties, this one is backed by a 20-character text column
    ''' registered in the constructor.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
      <ComponentModel.ReadOnly(True)> _
    Public Property SerieDevCompra() As String
        Get
            Return CType(MyBase.Item("SerieDevCompra"), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item("SerieDevCompra") = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property NoRoturaStock() As Boolean
        Get
            ' CType turns Nothing into False, so an unset stock-break flag reads as False.
            Return CType(MyBase.Item("NoRoturaStock"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            MyBase.Item("NoRoturaStock") = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Runs when a search starts and describes the dialog through e. The base is called last so
    ''' that whatever it does with e sees the title, filters and columns set here.
    ''' </summary>
    Protected Overrides Sub OnSearchBegin(ByVal e As Pribeza.Data.SearchEventArgs)
        e.Title = "Buscar almacenes"
        ' Each filter pairs a visible label with a match rule and a column key. Contains matches a
        ' fragment anywhere in the value, so typing "Cen" would find "Almacén Central".
        e.AddTextFilter("Nombre de almacén", SearchCondition.Contains, "Nombre")
        e.AddTextFilter("Nombre del responsable", SearchCondition.Contains, "Responsable")
        ' Result columns appear in the order they are added here: name, responsible person, then
        ' phone.
        e.AddColumn("Nombre")
        e.AddColumn("Responsable")
        ' The two-argument form pairs a caption with the column key. It is needed here because the
        ' caption carries an accent that the column name lacks.
        e.AddColumn("Teléfono", "Telefono")
        MyBase.OnSearchBegin(e)
    End Sub
End Class
End Namespace
