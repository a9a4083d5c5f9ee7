' Defines three table wrappers for production: estimated material consumption per order,
' consumption recorded against production parts, and the production orders themselves. Each
' constructor sets the table name, the current schema and an ID length of 10, then registers typed
' fields in FieldCollection. The properties read and write the current row by field name and
' convert the value with CStr, CDec or CType. In both consumption tables the owning key field
' (Orden or Parte) is flagged IsForeignKey. Copy hooks reset the accumulated quantities and dates
' so a duplicated row starts as fresh work, and the order search hook sets up joins, filters and
' columns before the base handler runs.
Imports FENLEREN.Data.Common
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports System.Data.SqlClient
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes

Namespace Movimientos.Produccion

    ''' <summary>
    ''' The third attribute argument repeats the table name that the constructor assigns to
    ''' TableName.
    ''' </summary>
    <Auditable("Movimiento de Almacén", "Estimación de consumos de producción", "ConsumosEstimadosProduccion")>
    Public Class ConsumosEstimadosProduccion : Inherits FENLEREN.Data.Common.DataTable

        ''' <summary>
        ''' Schema and the unit precision are read from Preferences once, here, so an instance keeps
        ''' the schema and company settings that were current when it was created.
        ''' </summary>
        Sub New()
            TableName = "ConsumosEstimadosProduccion"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 10

            ' Orden is the field flagged as foreign key. Its length of 10 matches MaxIdLenght, so
            ' any order ID fits in it.
            Me.FieldCollection.AddText("Orden", 10).IsForeignKey = True
            Me.FieldCollection.AddText("Articulo", 50)
            Me.FieldCollection.AddText("Variante", 4, True)
            Me.FieldCollection.AddText("UndMedida", 2)
            Me.FieldCollection.AddText("Almacen", 2)
            ' Unidades and Consumidas take their decimal count from the current company's
            ' DecimalesUnidades. This keeps estimated and consumed quantities at the same
            ' precision, so the two can be compared directly.
            Me.FieldCollection.AddNumeric("Unidades", Preferences.CurrentEmpresa.DecimalesUnidades)
            Me.FieldCollection.AddNumeric("Consumidas", Preferences.CurrentEmpresa.DecimalesUnidades)

        End Sub

        ''' <summary>
        ''' Every property in these tables carries ReadOnly and Browsable(False), which hides it
        ''' from designer and property-grid views. Code can still assign it through the setter.
        ''' </summary>
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Orden() As String
            Get
                Return CStr(Me("Orden"))
            End Get
            Set(Value As String)
                Me("Orden") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Articulo() As String
            Get
                Return CStr(Me("Articulo"))
            End Get
            Set(Value As String)
                Me("Articulo") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Variante() As String
            Get
                Return CStr(Me("Variante"))
            End Get
            Set(Value As String)
                Me("Variante") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property UndMedida() As String
            Get
                Return CStr(Me("UndMedida"))
            End Get
            Set(Value As String)
                Me("UndMedida") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Almacen() As String
            Get
                Return CStr(Me("Almacen"))
            End Get
            Set(Value As String)
                Me("Almacen") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Unidades() As Decimal
            Get
                ' CDec turns the stored field value into a Decimal. The getter therefore needs the
                ' field to hold a value convertible to a number.
                Return CDec(Me("Unidades"))
            End Get
            Set(Value As Decimal)
                Me("Unidades") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Consumidas() As Decimal
            Get
                Return CDec(Me("Consumidas"))
            End Get
            Set(Value As Decimal)
                Me("Consumidas") = Value
            End Set
        End Property

        ''' <summary>
        ''' The copy keeps the estimated Unidades but starts with nothing consumed. For example, a
        ''' row with Unidades 12.5 and Consumidas 8 is copied as 12.5 and 0. The reset happens
        ''' before the base call, so the base copy handling already sees the cleared value.
        ''' </summary>
        Protected Overrides Sub OnCopyRow(e As DbCancelEventArgs)
            Consumidas = 0
            MyBase.OnCopyRow(e)
        End Sub

    End Class

    ''' <summary>
    ''' Consumption recorded on production parts. Unlike the estimate table, it carries the lot, the
    ''' location and a cost for each consumed article.
    ''' </summary>
    <Auditable("Movimiento de Almacén", "Consumos en partes de producción", "ConsumosPartesProduccion")>
    Public Class ConsumosPartesProduccion : Inherits FENLEREN.Data.Common.DataTable
        Sub New()
            TableName = "ConsumosPartesProduccion"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 10
            ' Here Parte, not Orden, is the foreign key. Orden is stored as a plain text field
            ' next to it, so a part's consumption can still be traced to its order.
            Me.FieldCollection.AddText("Parte", 10).IsForeignKey = True
            Me.FieldCollection.AddText("Orden", 10)
            Me.FieldCollection.AddText("Articulo", 50)
            Me.FieldCollection.AddText("Variante", 4, True)
            Me.FieldCollection.AddText("UndMedida", 2)
            Me.FieldCollection.AddText("Almacen", 2)
            ' Lote (25 characters) and Ubicacion (10 characters) have no counterpart in the
            ' estimate table. They exist only once material is actually consumed.
            Me.FieldCollection.AddText("Lote", 25)
            Me.FieldCollection.AddText("Ubicacion", 10)
            Me.FieldCollection.AddNumeric("Unidades", Preferences.CurrentEmpresa.DecimalesUnidades)
            ' Coste uses a fixed 6 decimals, independent of the company setting that governs
            ' Unidades.
            Me.FieldCollection.AddNumeric("Coste", 6)

        End Sub
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Parte() As String
            Get
                Return CStr(Me("Parte"))
            End Get
            Set(Value As String)
                Me("Parte") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Orden() As String
            Get
                Return CStr(Me("Orden"))
            End Get
            Set(Value As String)
                Me("Orden") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Articulo() As String
            Get
                Return CStr(Me("Articulo"))
            End Get
            Set(Value As String)
                Me("Articulo") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Variante() As String
            Get
                Return CStr(Me("Variante"))
            End Get
            Set(Value As String)
                Me("Variante") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property UndMedida() As String
            Get
                Return CStr(Me("UndMedida"))
            End Get
            Set(Value As String)
                Me("UndMedida") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Almacen() As String
            Get
                Return CStr(Me("Almacen"))
            End Get
            Set(Value As String)
                Me("Almacen") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Lote() As String
            Get
                Return CStr(Me("Lote"))
            End Get
            Set(Value As String)
                Me("Lote") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Ubicacion() As String
            Get
                Return CStr(Me("Ubicacion"))
            End Get
            Set(Value As String)
                Me("Ubicacion") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Unidades() As Decimal
            Get
                Return CDec(Me("Unidades"))
            End Get
            Set(Value As Decimal)
                Me("Unidades") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Coste() As Decimal
            Get
                Return CDec(Me("Coste"))
            End Get
            Set(Value As Decimal)
                Me("Coste") = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Production orders: one row per order, holding dates, the optional customer and sales-order
    ''' link, the formula, the article to make, and planned, made and rejected quantities.
    ''' </summary>
    <Auditable("Movimiento de Almacén", "Órdenes de producción", "OrdenesProduccion")>
    Public Class OrdenesProduccion : Inherits FENLEREN.Data.Common.DataTable
        Sub New()
            TableName = "OrdenesProduccion"
            Schema = Preferences.CurrentSchema
            MaxIdLenght = 10
            ' FechaAlta is registered without extra arguments. FechaEntrega and FechaCierre pass
            ' False, True and are exposed as Date? properties; OnCopyRow sets both of them to
            ' Nothing.
            Me.FieldCollection.AddDate("FechaAlta")
            Me.FieldCollection.AddDate("FechaEntrega", False, True)
            Me.FieldCollection.AddDate("FechaCierre", False, True)
            ' LineaPedido, Cliente, Delegacion and Variante pass True as the third argument, as
            ' Variante does in the consumption tables. The search joins to Clientes, Delegaciones
            ' and Variantes are left joins, so orders without these values are still listed.
            Me.FieldCollection.AddText("LineaPedido", 10, True)
            Me.FieldCollection.AddText("Cliente", 6, True)
            Me.FieldCollection.AddText("Delegacion", 4, True)
            Me.FieldCollection.AddText("Centro", 4)
            Me.FieldCollection.AddText("Formula", 6)
            Me.FieldCollection.AddText("Articulo", 50)
            Me.FieldCollection.AddText("Variante", 4, True)
            ' UndMedida is 4 characters here, while both consumption tables use 2.
            Me.FieldCollection.AddText("UndMedida", 4)
            ' The order quantities use a fixed 3 decimals. The consumption tables instead follow
            ' the company's DecimalesUnidades.
            Me.FieldCollection.AddNumeric("Unidades", 3)
            Me.FieldCollection.AddNumeric("Fabricadas", 3)
            Me.FieldCollection.AddNumeric("Rechazadas", 3)
            Me.FieldCollection.AddText("Observaciones")

        End Sub
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property FechaAlta() As Date
            Get
                Return CDate(Me("FechaAlta"))
            End Get
            Set(Value As Date)
                Me("FechaAlta") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property FechaEntrega() As Date?
            Get
                ' CType to Date? turns an assigned Nothing back into an empty nullable date rather
                ' than a default Date.
                Return CType(Me("FechaEntrega"), Date?)
            End Get
            Set(Value As Date?)
                Me("FechaEntrega") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property FechaCierre() As Date?
            Get
                Return CType(Me("FechaCierre"), Date?)
            End Get
            Set(Value As Date?)
                Me("FechaCierre") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property LineaPedido() As String
            Get
                Return CStr(Me("LineaPedido"))
            End Get
            Set(Value As String)
                Me("LineaPedido") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Cliente() As String
            Get
                Return CStr(Me("Cliente"))
            End Get
            Set(Value As String)
                Me("Cliente") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Delegacion() As String
            Get
                Return CStr(Me("Delegacion"))
            End Get
            Set(Value As String)
                Me("Delegacion") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Centro() As String
            Get
                Return CStr(Me("Centro"))
            End Get
            Set(Value As String)
                Me("Centro") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Formula() As String
            Get
                Return CStr(Me("Formula"))
            End Get
            Set(Value As String)
                Me("Formula") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Articulo() As String
            Get
                Return CStr(Me("Articulo"))
            End Get
            Set(Value As String)
                Me("Articulo") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property Variante() As String
            Get
                Return CStr(Me("Variante"))
            End Get
            Set(Value As String)
                Me("Variante") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
         Public Property UndMedida() As String
            Get
                Return CStr(Me("UndMedida"))
            End Get
            Set(Value As String)
                Me("UndMedida") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Unidades() As Decimal
            Get
                Return CDec(Me("Unidades"))
            End Get
            Set(Value As Decimal)
                Me("Unidades") = Value
            End Set
        End Property

        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Fabricadas() As String
            Get
                Return CStr(Me("Fabricadas"))
            End Get
            Set(Value As String)
                Me("Fabricadas") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Rechazadas() As Decimal
            Get
                Return CDec(Me("Rechazadas"))
            End Get
            Set(Value As Decimal)
                Me("Rechazadas") = Value
            End Set
        End Property
        <System.ComponentModel.ReadOnly(True), System.ComponentModel.Browsable(False)> _
        Public Property Observaciones() As String
            Get
                Return CStr(Me("Observaciones"))
            End Get
            Set(Value As String)
                Me("Observaciones") = Value
            End Set
        End Property

        ''' <summary>
        ''' Builds the order search in four steps: joins, filters, result columns, then the base
        ''' handler. Aliases FR, AR, CL, VA and DL name the joined tables in the filter and column
        ''' expressions. The joins to FormulasEscandallo and Articulos are inner joins, so an order
        ''' whose Formula or Articulo has no matching row never appears in results.
        ''' </summary>
        Protected Overrides Sub OnSearchBegin(e As SearchEventArgs)

            e.Title = "Búsqueda de órdenes de producción"
            Dim Art As New Articulos()
            Dim Cls As New Clientes()

            ' Each simple relation joins one column of the order (Formula, Articulo, Cliente) to
            ' the ID of the related table.
            e.AddRelation(Schema, "FormulasEscandallo", "Formula", "ID", RelationType.Inner, "FR")
            e.AddRelation(Schema, "Articulos", "Articulo", "ID", RelationType.Inner, "AR")
            e.AddRelation(Schema, "Clientes", "Cliente", "ID", RelationType.Left, "CL")
            ' Variants are matched on two columns: the order's Articulo and Variante against
            ' Variantes.Articulo and Variantes.ID. A variant ID is therefore looked up only within
            ' its own article.
            With e.AddRelation(Schema, "Variantes", RelationType.Left, "VA")
                .LeftFields.Add(New SearchRelationField("Articulo"))
                .LeftFields.Add(New SearchRelationField("Variante"))
                .RightFields.Add(New SearchRelationField("Articulo"))
                .RightFields.Add(New SearchRelationField("ID"))
            End With

            ' Delegations are matched the same way, pairing Cliente and Delegacion with
            ' Delegaciones.Cliente and Delegaciones.ID.
            With e.AddRelation(Schema, "Delegaciones", RelationType.Left, "DL")
                .LeftFields.Add(New SearchRelationField("Cliente"))
                .LeftFields.Add(New SearchRelationField("Delegacion"))
                .RightFields.Add(New SearchRelationField("Cliente"))
                .RightFields.Add(New SearchRelationField("ID"))
            End With
            ' These two filters on the same column form an inclusive date range (>= from, <= to).
            ' The column is qualified with TableName so it refers to the order table and not to a
            ' joined alias.
            e.AddDatePickerFilter("Desde Fecha Alta", SearchCondition.GreaterOrEqualThan, TableName & ".FechaAlta")
            e.AddDatePickerFilter("Hasta Fecha Alta", SearchCondition.LessOrEqualThan, TableName & ".FechaAlta")
            ' Prefix match on the client name. Both the fiscal and the trade name columns are
            ' given to the filter.
            e.AddTextFilter("Nombre del cliente", SearchCondition.Begins, "CL.NombreFiscal", _
                            "CL.NombreComercial")
            e.AddTextFilter("Código del cliente", SearchCondition.Equal, "CL.ID").RelatedTable = Cls

            e.AddTextFilter("Nombre Artículo", SearchCondition.Begins, "AR.Nombre")
            ' Besides the AR.ID column, the article code filter receives the company's CdArFixed
            ' and CdArChars settings.
            e.AddTextFilter("Código de Artículo", SearchCondition.Equal, _
                            Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "AR.ID").RelatedTable = Art
            ' The filter value is raw SQL (ResultType Sql) combined with the Is condition on
            ' FechaCierre. Choosing "Abiertas" gives FechaCierre IS NULL, and "Cerradas" gives
            ' FechaCierre IS NOT NULL. The empty item array is filled right after creation.
            Dim cmb As SearchComboBoxField = _
            e.AddComboBoxFilter("Estado de la orden", SearchCondition.Is, New ExtendedComboItem() {}, _
                            "FechaCierre")
            cmb.ComboBoxItems.Add(New ExtendedComboItem("Abiertas", "NULL"))
            cmb.ComboBoxItems.Add(New ExtendedComboItem("Cerradas", "NOT NULL"))
            cmb.CanDelete = True
            cmb.ResultType = DbContentType.Sql
            ' Index 0 preselects "Abiertas", so a new search lists only orders with no closing
            ' date until the user changes it.
            cmb.SelectedIndex = 0
            e.AddColumn("Fecha Alta", TableName & ".FechaAlta")
            e.AddColumn("Fecha Cierre", TableName & ".FechaCierre")
            e.AddColumn("Cliente", "CL.ID")
            e.AddColumn("Nombre Fiscal", "CL.NombreFiscal")
            e.AddColumn("Delegacion", "DL.Nombre")
            e.AddColumn("Articulo", "AR.ID")
            e.AddColumn("Descripción", "AR.Nombre")
            ' ISNULL shows an empty text instead of NULL when the left join to Variantes finds no
            ' variant, for example for an article without variants.
            e.AddColumn("Variante", "ISNULL(VA.Nombre, '')")
            e.AddColumn("Unidades", TableName & ".Unidades")
            e.AddColumn("Uds. Fabricadas", TableName & ".Fabricadas")
            e.AddColumn("Uds. Rechazadas", TableName & ".Rechazadas")

            ' The base handler is called last, so it receives the title, relations, filters and
            ' columns already configured above.
            MyBase.OnSearchBegin(e)

        End Sub

        ''' <summary>
        ''' Turns the copy into a new open order. Produced and rejected counts are zeroed, the
        ''' closing and delivery dates are cleared, the entry date becomes today and the sales-order
        ''' line link is removed. Formula, article, client and planned Unidades are kept. For
        ''' example, a closed order with Unidades 100, Fabricadas 95 and Rechazadas 5 becomes an
        ''' order dated today with 100, 0 and 0. Because FechaCierre is Nothing, the copy appears
        ''' under the search's default "Abiertas" filter.
        ''' </summary>
        Protected Overrides Sub OnCopyRow(e As DbCancelEventArgs)
            Fabricadas = CStr(0)
            Rechazadas = 0
            FechaCierre = Nothing
            FechaEntrega = Nothing
            FechaAlta = Today
            LineaPedido = String.Empty
            MyBase.OnCopyRow(e)
        End Sub


        ''' <summary>
        ''' Runs once the copy exists and receives both the source and the destination row IDs in e.
        ''' The handling itself is left to the base implementation.
        ''' </summary>
        Protected Overrides Sub OnAfterCopyRow(e As AfterCopyEventArgs)
            Dim param_DestId As New SqlParameter("@DestID", e.DestinationID)
            Dim param_SourceId As New SqlParameter("@SourceID", e.SourceID)

            MyBase.OnAfterCopyRow(e)

        End Sub

    End Class
End Namespace
