' Builds and opens the customer, supplier and creditor reports of this module, plus plain code
' lists of billing periods, activity sectors, zones and routes. Every report follows the same
' path: a ReportDefinition is created on Preferences.CurrentConection and
' Preferences.CurrentSchema for a base table, which may be aliased. Relations, filters, sort
' fields, columns and extra data sources are then added to it. The definition is handed to a new
' FrmReportWindow with a report file object, and ShowReport is called last. Each report has a
' parameterless overload that passes Nothing as MdiParent. The supplier-side reports share
' builders that take an EsAcreedor byte of 0 or 1, which switches the same layout between
' suppliers and creditors.
Imports Pribeza.Data
Imports Pribeza.WinForms

Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Windows.Maestros
Imports FENLEREN.Windows.CommonDialogs


Namespace Maestros.Clientes.ReportFunctions
''' <summary>
''' The module holds no state of its own. Each method reads the current connection and schema from
''' Preferences at call time, so a report opened after those preferences change queries the new
''' schema.
''' </summary>
Friend Module Reports

#Region "Reporting"

#Region "Clientes"

  ' ================================================================================
  Public Sub ListadoClientesGeneral()
    ' Parameterless entry point. It forwards Nothing as the parent form, the same convention every
    ' parameterless overload in this module follows.
    ListadoClientesGeneral(Nothing)
  End Sub

  ''' <summary>
  ''' The attribute carries a category, "Clientes y Proveedores", and a caption that matches the
  ''' report title set below. Each overload that takes a form is tagged the same way.
  ''' </summary>
  <Components.BlockableReport("Clientes y Proveedores", "Listado general de clientes")> _
  Public Sub ListadoClientesGeneral(ByVal MdiParent As Form)
    ' The base table Clientes is given no alias. Filters, sorts and columns therefore use bare
    ' column names such as ID, Zona or Poblacion.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Clientes", Preferences.CurrentSchema)
    Definition.Title = "Listado general de clientes"
    ' These three lookup objects are only attached as RelatedTable on the range filters below. One
    ' instance serves both the Desde and the Hasta end of its pair.
    Dim Zona As New FENLEREN.Data.Maestros.Clientes.Zonas
    Dim Sector As New FENLEREN.Data.Maestros.Clientes.Sectores
    Dim Vendedor As New FENLEREN.Data.Maestros.Otros.Vendedores

    ' Each Desde/Hasta pair puts a GreatherEqual and a LessEqual condition on the same column,
    ' bounding it from below and above. The numeric argument is the same at both ends of a pair: 6
    ' for codes and sectors, 4 for zones, 3 for sellers. Any change to one end should be mirrored
    ' on the other.
    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"ID"})
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"ID"})
    ' Población uses the Likely condition and takes no numeric argument and no related table,
    ' unlike the code-range filters.
    Definition.AddTextFilter("Población", SearchCondition.Likely, New String() {"Poblacion"})
    Definition.AddTextFilter("Desde Zona", SearchCondition.GreatherEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Hasta Zona", SearchCondition.LessEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Desde Sector Actividad", SearchCondition.GreatherEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Hasta Sector Actividad", SearchCondition.LessEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Desde Vendedor", SearchCondition.GreatherEqual, True, 3, New String() {"Vendedor"}).RelatedTable = Vendedor
    Definition.AddTextFilter("Hasta Vendedor", SearchCondition.LessEqual, True, 3, New String() {"Vendedor"}).RelatedTable = Vendedor

    ' Sorts
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    ' SortBy(0) refers to the sort field added on the line above, so that field must exist before
    ' items are added to it. Domicilio is passed with one argument, while the other items pair a
    ' caption with a column name.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre Fiscal", "NombreFiscal"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Código", "ID"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Domicilio"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Población", "Poblacion"))

    ' Columns
    Definition.AddColumn("ID")
    Definition.AddColumn("NombreFiscal")
    Definition.AddColumn("Telfs")
    Definition.AddColumn("Domicilio")
    Definition.AddColumn("Poblacion")

    ' show report
    Dim frm As New FrmReportWindow
    ' The definition and the report file must both be assigned before ShowReport. ShowReport
    ' receives the caller's MdiParent, which is Nothing when the parameterless overload is used.
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.ClientesGeneral
    frm.ShowReport(MdiParent)
  End Sub

  ' ================================================================================
  Public Sub ListadoClientesContactos()
    ListadoClientesContactos(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de contactos de los clientes")> _
  Public Sub ListadoClientesContactos(ByVal MdiParent As Form)

    ' The base table Contactos is aliased A, and the customer table joins later as B. Every column
    ' reference in this report carries an A. or B. prefix so that names shared by both tables stay
    ' unambiguous.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Contactos", Preferences.CurrentSchema, "A")
    Definition.DataSetName = "Comando"
    Definition.Title = "Listado de contactos de los clientes"
    ' This is a many-to-one relation from A.Cliente to Clientes.ID, aliased B. It is what makes
    ' customer fields such as Poblacion, Zona, Sector and NombreFiscal reachable by the filters,
    ' sorts and columns below.
    Definition.AddRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Many2One, "B")

    Dim Zona As New FENLEREN.Data.Maestros.Clientes.Zonas
    Dim Sector As New FENLEREN.Data.Maestros.Clientes.Sectores
    Dim Vendedor As New FENLEREN.Data.Maestros.Otros.Vendedores

    ' This hidden filter has the IsNotNull condition on A.Cliente, with Result preset to "NOT
    ' NULL". It restricts the listing to contacts tied to a customer without showing that
    ' condition among the user's filters.
    Dim SoloClientes As SearchTextField = Definition.AddTextFilter("Solo contactos de cliente", SearchCondition.IsNotNull, New String() {"A.Cliente"})
    SoloClientes.Result = "NOT NULL"
    SoloClientes.Hidden = True
    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"A.Cliente"})
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"A.Cliente"})
    Definition.AddTextFilter("Población", SearchCondition.Likely, New String() {"B.Poblacion"})
    ' The contact name filter uses Equals, an exact match. This differs from the Likely condition
    ' used for Población just above.
    Definition.AddTextFilter("Nombre de contacto", SearchCondition.Equals, New String() {"A.Nombre"})
    Definition.AddTextFilter("Desde Zona", SearchCondition.GreatherEqual, True, 4, New String() {"B.Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Hasta Zona", SearchCondition.LessEqual, True, 4, New String() {"B.Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Desde Sector Actividad", SearchCondition.GreatherEqual, True, 6, New String() {"B.Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Hasta Sector Actividad", SearchCondition.LessEqual, True, 6, New String() {"B.Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Desde Vendedor", SearchCondition.GreatherEqual, True, 3, New String() {"B.Vendedor"}).RelatedTable = Vendedor
    Definition.AddTextFilter("Hasta Vendedor", SearchCondition.LessEqual, True, 3, New String() {"B.Vendedor"}).RelatedTable = Vendedor


    ' Sorts
    Definition.SortBy.Add(New SortField("Ordenar por....", False))
    ' There are two sort levels. SortBy(0) has a single item that orders by customer code.
    ' SortBy(1) then orders contacts within each customer by name or by position. Index 1 only
    ' exists after the second SortField is added.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Código de cliente", "A.Cliente"))
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Nombre del contacto", "A.Nombre"))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Cargo del contacto", "A.Cargo"))

    ' Columns
    Definition.AddColumn("A.Cliente")
    Definition.AddColumn("B.NombreFiscal")
    Definition.AddColumn("B.Telfs")
    Definition.AddColumn("B.Movil")
    Definition.AddColumn("B.EMail")
    ' Contact columns get aliases such as CargoContacto and TelfContacto. Both tables expose Movil
    ' and e-mail columns, so the aliases keep the contact values apart from the customer values of
    ' B in the result.
    Definition.AddColumn("A.Cargo", "CargoContacto")
    Definition.AddColumn("A.Nombre", "NombreCargo")
    Definition.AddColumn("A.Tlf", "TelfContacto")
    Definition.AddColumn("A.Movil", "MovilContacto")
    Definition.AddColumn("A.Email", "EmailContacto")

    ' show report
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.ClientesContactos
    frm.ShowReport(MdiParent)
  End Sub


  ' ================================================================================
  Public Sub ListadoClientesPorZona()
    ListadoClientesPorZona(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de clientes por zona")> _
  Public Sub ListadoClientesPorZona(ByVal MdiParent As Form)
    ' This report uses the same base table, filters and lookups as the general customer listing.
    ' It differs in its sort levels, in showing Zona as a column, and in the extra Zonas data
    ' source.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Clientes", Preferences.CurrentSchema)
    Definition.Title = "Listado de clientes por zona"
    Dim Zona As New FENLEREN.Data.Maestros.Clientes.Zonas
    Dim Sector As New FENLEREN.Data.Maestros.Clientes.Sectores
    Dim Vendedor As New FENLEREN.Data.Maestros.Otros.Vendedores

    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"ID"})
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"ID"})
    Definition.AddTextFilter("Población", SearchCondition.Likely, New String() {"Poblacion"})
    Definition.AddTextFilter("Desde Zona", SearchCondition.GreatherEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Hasta Zona", SearchCondition.LessEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Desde Sector Actividad", SearchCondition.GreatherEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Hasta Sector Actividad", SearchCondition.LessEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Desde Vendedor", SearchCondition.GreatherEqual, True, 3, New String() {"Vendedor"}).RelatedTable = Vendedor
    Definition.AddTextFilter("Hasta Vendedor", SearchCondition.LessEqual, True, 3, New String() {"Vendedor"}).RelatedTable = Vendedor

    ' Sorts
    Definition.SortBy.Add(New SortField("Ordenar por....", False))
    ' Zona is a fixed first sort level, and the user's choice applies within each zone. The code
    ' item is written as Clientes.ID, qualified by the base table name because this definition has
    ' no alias.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Zona", "Zona"))
    Definition.SortBy.Add(New SortField("Ordenar por...", True))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Nombre Fiscal", "NombreFiscal"))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Código cliente", "Clientes.ID"))

    ' Columns
    Definition.AddColumn("ID")
    Definition.AddColumn("NombreFiscal")
    Definition.AddColumn("Telfs")
    Definition.AddColumn("Domicilio")
    Definition.AddColumn("Zona")

    ' A second data source is added under the name Zonas, holding every column of that table in
    ' the current schema. It sits alongside the filtered customer query. For example, a schema
    ' named dbo gives "SELECT * FROM dbo.Zonas".
    Dim SQLComm As String = String.Format("SELECT * FROM {0}.Zonas", Preferences.CurrentSchema)
    Definition.ReportTables.Add(New ReportDataSource(SQLComm, "Zonas"))

    ' show report
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.ClientesPorZona
    frm.ShowReport(MdiParent)
  End Sub

  ' ================================================================================
  Public Sub ListadoClientesPorSector()
    ListadoClientesPorSector(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de clientes por sector de actividad")> _
  Public Sub ListadoClientesPorSector(ByVal MdiParent As Form)
    ' This report mirrors the by-zone report, but groups on Sector. It also adds CP, Poblacion and
    ' Provincia to the output columns.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Clientes", Preferences.CurrentSchema)
    Definition.Title = "Listado de clientes por sector de actividad"
    Dim Zona As New FENLEREN.Data.Maestros.Clientes.Zonas
    Dim Sector As New FENLEREN.Data.Maestros.Clientes.Sectores
    Dim Vendedor As New FENLEREN.Data.Maestros.Otros.Vendedores

    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"ID"})
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"ID"})
    Definition.AddTextFilter("Población", SearchCondition.Likely, New String() {"Poblacion"})
    Definition.AddTextFilter("Desde Zona", SearchCondition.GreatherEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Hasta Zona", SearchCondition.LessEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Desde Sector Actividad", SearchCondition.GreatherEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Hasta Sector Actividad", SearchCondition.LessEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Desde Vendedor", SearchCondition.GreatherEqual, True, 3, New String() {"Vendedor"}).RelatedTable = Vendedor
    Definition.AddTextFilter("Hasta Vendedor", SearchCondition.LessEqual, True, 3, New String() {"Vendedor"}).RelatedTable = Vendedor

    ' Sorts
    Definition.SortBy.Add(New SortField("Ordenar por sector", False))
    ' The first sort level, captioned "Ordenar por sector", holds only Sector. Rows are therefore
    ' ordered by sector before the user's choice of name or code applies.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Sector", "Sector"))
    Definition.SortBy.Add(New SortField("Ordenar por...", True))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Nombre Fiscal", "NombreFiscal"))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Código cliente", "Clientes.ID"))

    ' Columns
    Definition.AddColumn("ID")
    Definition.AddColumn("NombreFiscal")
    Definition.AddColumn("Telfs")
    Definition.AddColumn("Domicilio")
    Definition.AddColumn("Sector")
    Definition.AddColumn("CP")
    Definition.AddColumn("Poblacion")
    Definition.AddColumn("Provincia")

    ' Every column of Sectores from the current schema is registered as an extra data source named
    ' Sectores, next to the customer query.
    Dim SQLComm As String = String.Format("SELECT * FROM {0}.Sectores", Preferences.CurrentSchema)
    Definition.ReportTables.Add(New ReportDataSource(SQLComm, "Sectores"))

    ' show report
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.ClientesPorSector
    frm.ShowReport(MdiParent)
  End Sub

  ' ================================================================================
  Public Sub ListadoClientesPorAgente()
    ListadoClientesPorAgente(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de clientes por agente comercial")> _
  Public Sub ListadoClientesPorAgente(ByVal MdiParent As Form)
    ' This report repeats the customer filter set, but fixes the first sort level on the Vendedor
    ' column.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Clientes", Preferences.CurrentSchema)
    Definition.Title = "Listado de clientes por agente comercial"
    Dim Zona As New FENLEREN.Data.Maestros.Clientes.Zonas
    Dim Sector As New FENLEREN.Data.Maestros.Clientes.Sectores
    Dim Vendedor As New FENLEREN.Data.Maestros.Otros.Vendedores

    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"ID"})
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"ID"})
    Definition.AddTextFilter("Población", SearchCondition.Likely, New String() {"Poblacion"})
    Definition.AddTextFilter("Desde Zona", SearchCondition.GreatherEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Hasta Zona", SearchCondition.LessEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Desde Sector Actividad", SearchCondition.GreatherEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Hasta Sector Actividad", SearchCondition.LessEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Desde Vendedor", SearchCondition.GreatherEqual, True, 3, New String() {"Vendedor"}).RelatedTable = Vendedor
    Definition.AddTextFilter("Hasta Vendedor", SearchCondition.LessEqual, True, 3, New String() {"Vendedor"}).RelatedTable = Vendedor

    ' Sorts
    Definition.SortBy.Add(New SortField("Ordenación obligatoria", False))
    ' The first sort level, captioned as mandatory, contains only Vendedor. Customers are always
    ' ordered by seller first.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Vendedor", "Vendedor"))
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Código de cliente", "Clientes.ID"))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Nombre fiscal del cliente", "NombreFiscal"))
    ' DefaultIndex is zero-based. The value 1 preselects the second item, "Nombre fiscal del
    ' cliente", rather than the customer code.
    Definition.SortBy(1).DefaultIndex = 1

    ' Columns
    Definition.AddColumn("ID")
    Definition.AddColumn("NombreFiscal")
    Definition.AddColumn("Telfs")
    Definition.AddColumn("Domicilio")
    Definition.AddColumn("Vendedor")

    ' All Vendedores rows of the current schema are added as a data source named Vendedores.
    Dim SQLComm As String = String.Format("SELECT * FROM {0}.Vendedores", Preferences.CurrentSchema)
    Definition.ReportTables.Add(New ReportDataSource(SQLComm, "Vendedores"))

    ' show report
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.ClientesPorAgente
    frm.ShowReport(MdiParent)
  End Sub

  ' ================================================================================
  Public Sub ListadoClientesPorRuta()
    ListadoClientesPorRuta(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de clientes por ruta")> _
  Public Sub ListadoClientesPorRuta(ByVal MdiParent As Form)
    ' The base table Clientes is aliased C here. The route tables join as SR and R, so every
    ' reference in this report is prefixed.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Clientes", Preferences.CurrentSchema, "C")
    Definition.Title = "Listado de clientes por ruta"
    ' Only customer and route lookups are needed, because this report has no zone, sector or
    ' seller filters.
    Dim Cliente As New FENLEREN.Data.Maestros.Clientes.Clientes
    Dim Ruta As New FENLEREN.Data.Maestros.Otros.Rutas

    ' The nested relation is built first because it is passed into AddRelation. The chain is C.ID
    ' to SubRutas.Cliente, aliased SR, and then SR.Ruta to Rutas.ID, aliased R. R.Nombre is
    ' reachable only through this second link.
    Dim sr As New SearchRelation(Preferences.CurrentSchema, "Rutas", "Ruta", "ID", RelationType.Many2One, "R")
    Definition.AddRelation(Preferences.CurrentSchema, "SubRutas", "ID", "Cliente", RelationType.Many2One, "SR", sr)
    ' The route range filters on SR.Ruta with the argument 4, while the customer range filters on
    ' C.ID with 6. Both ends of each pair share the same lookup object.
    Definition.AddTextFilter("Desde Ruta", SearchCondition.GreatherEqual, True, 4, New String() {"SR.Ruta"}).RelatedTable = Ruta
    Definition.AddTextFilter("Hasta Ruta", SearchCondition.LessEqual, True, 4, New String() {"SR.Ruta"}).RelatedTable = Ruta
    Definition.AddTextFilter("Desde Cliente", SearchCondition.GreatherEqual, True, 6, New String() {"C.ID"}).RelatedTable = Cliente
    Definition.AddTextFilter("Hasta Cliente", SearchCondition.LessEqual, True, 6, New String() {"C.ID"}).RelatedTable = Cliente

    Definition.AddColumn("C.NombreFiscal")
    Definition.AddColumn("C.Telfs")
    Definition.AddColumn("C.Domicilio")
    Definition.AddColumn("C.ID")
    Definition.AddColumn("SR.Ruta")
    Definition.AddColumn("R.Nombre")

    ' Sorts
    Definition.SortBy.Add(New SortField("Ordenar por ruta", False))
    ' SR.Ruta is the fixed first sort level. The second level lets the user choose code, name or
    ' the stored SortIndex within each route.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Ruta", "SR.Ruta"))
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Código de cliente", "C.ID"))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Nombre de cliente", "C.NombreFiscal"))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Orden indicado en la ruta", "SR.SortIndex"))
    ' DefaultIndex 1 selects the second item, customer name. Choosing index 2 would order
    ' customers by SR.SortIndex instead.
    Definition.SortBy(1).DefaultIndex = 1

    ' The two extra data sources are narrowed to specific columns: SubRutas brings only Cliente
    ' and Ruta, and Rutas brings only ID and Nombre. This differs from the SELECT * sources of the
    ' zone and sector reports. SQLComm is reused for the second query.
    Dim SQLComm As String = String.Format("SELECT Cliente, Ruta FROM {0}.SubRutas", Preferences.CurrentSchema)
    Definition.ReportTables.Add(New ReportDataSource(SQLComm, "SubRutas"))

    SQLComm = String.Format("SELECT ID, Nombre FROM {0}.Rutas", Preferences.CurrentSchema)
    Definition.ReportTables.Add(New ReportDataSource(SQLComm, "Rutas"))

    ' show report

    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.ClientesPorRuta
    frm.ShowReport(MdiParent)

  End Sub

  ' ================================================================================
  Public Sub ListadoABCClientesDetallado()
    ListadoABCClientesDetallado(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "ABC de ventas a clientes detallado")> _
  Public Sub ListadoABCClientesDetallado(ByVal MdiParent As Form)
    ' The base table is the sales invoice line table, aliased DF, with the data set named
    ' "comando". Every output row is an aggregate over lines, not a single line.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "LineasFacturasVenta", Preferences.CurrentSchema, "DF")
    Definition.DataSetName = "comando"
    Definition.Title = "ABC de ventas a clientes detallado"
    Dim Cliente As New FENLEREN.Data.Maestros.Clientes.Clientes

    ' A single call builds two relations. It links DF.Factura to FacturasVenta.ID as F, and the
    ' nested relation links F.Cliente to Clientes.ID as C. Customer data therefore reaches the
    ' lines only through their invoice.
    Definition.AddRelation(Preferences.CurrentSchema, "FacturasVenta", "Factura", "ID", RelationType.Many2One, "F", New SearchRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Many2One, "C"))

    ' The date range applies to the invoice date F.Fecha, not to the line. The invoice number
    ' range uses the argument 10 on F.ID.
    Definition.AddDatePickerFilter("Desde Fecha", SearchCondition.GreatherEqual, "F.Fecha")
    Definition.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqual, "F.Fecha")
    Definition.AddTextFilter("Desde Factura", SearchCondition.GreatherEqual, True, 10, New String() {"F.ID"})
    Definition.AddTextFilter("Hasta Factura", SearchCondition.LessEqual, True, 10, New String() {"F.ID"})
    Definition.AddTextFilter("Desde Cliente", SearchCondition.GreatherEqual, True, 6, New String() {"C.ID"}).RelatedTable = Cliente
    Definition.AddTextFilter("Hasta Cliente", SearchCondition.LessEqual, True, 6, New String() {"C.ID"}).RelatedTable = Cliente

    Definition.AddColumn("C.NombreFiscal")
    Definition.AddColumn("C.Provincia")
    Definition.AddColumn("C.Poblacion")
    Definition.AddColumn("C.ID")
    ' Net amounts of all lines that pass the filters are summed and exposed under the alias
    ' Importe. The sort field below refers to that alias.
    Definition.AddColumn("SUM(DF.Neto)", "Importe")

    ' Every non-aggregated column selected above is listed here, as SQL grouping requires. Adding
    ' a customer column to the output means adding it to GroupBy too, or the query will be
    ' rejected.
    Definition.GroupBy.Add("C.NombreFiscal")
    Definition.GroupBy.Add("C.Provincia")
    Definition.GroupBy.Add("C.Poblacion")
    Definition.GroupBy.Add("C.ID")

    ' There is a single sort level, typed Numeric, with the one item Importe. DefaultIndex 0
    ' selects it, so customers are ranked by summed amount.
    Definition.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Numeric))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Importe"))
    Definition.SortBy(0).DefaultIndex = 0

    ' show report
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.ABCClientesDetallado
    frm.ShowReport(MdiParent)

  End Sub


  ' ================================================================================
  Public Sub ListadoABCProveedoresDetallado()
    ListadoABCProveedoresDetallado(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "ABC de compras a proveedores detallado")> _
  Public Sub ListadoABCProveedoresDetallado(ByVal MdiParent As Form)
    ' The same ABC layout is applied to purchase delivery note lines, aliased DF. The alias F is
    ' reused for the delivery note header.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "LineasAlbaranesCompra", Preferences.CurrentSchema, "DF")
    Definition.DataSetName = "comando"
    Definition.Title = "ABC de compras a proveedores detallado"
    Dim Proveedor As New FENLEREN.Data.Maestros.Clientes.Proveedores
    ' The supplier lookup used by the range filters is set with EsAcreedor False, the supplier
    ' side of the table.
    Proveedor.EsAcreedor = False

    ' The nested relation uses a two-column key. F.Proveedor and F.EsAcreedor are matched to
    ' Proveedores.ID and Proveedores.EsAcreedor, so a supplier and a creditor sharing one code are
    ' not joined to each other's notes.
    Definition.AddRelation(Preferences.CurrentSchema, "AlbaranesCompra", "Albaran", "ID", RelationType.Many2One, "F", New SearchRelation(Preferences.CurrentSchema, "Proveedores", New String() {"Proveedor", "EsAcreedor"}, New String() {"ID", "EsAcreedor"}, RelationType.Many2One, "C"))

    Definition.AddDatePickerFilter("Desde Fecha", SearchCondition.GreatherEqual, "F.Fecha")
    Definition.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqual, "F.Fecha")
    ' There is no document number range here, unlike the customer ABC report. Only dates and
    ' supplier codes can be filtered.
    Definition.AddTextFilter("Desde Proveedor", SearchCondition.GreatherEqual, True, 6, New String() {"C.ID"}).RelatedTable = Proveedor
    Definition.AddTextFilter("Hasta Proveedor", SearchCondition.LessEqual, True, 6, New String() {"C.ID"}).RelatedTable = Proveedor

    Definition.AddColumn("C.NombreFiscal")
    Definition.AddColumn("C.Provincia")
    Definition.AddColumn("C.Poblacion")
    Definition.AddColumn("C.ID")
    ' The amount is again the sum of DF.Neto aliased as Importe, grouped by the four customer-side
    ' columns listed below.
    Definition.AddColumn("SUM(DF.Neto)", "Importe")

    Definition.GroupBy.Add("C.NombreFiscal")
    Definition.GroupBy.Add("C.Provincia")
    Definition.GroupBy.Add("C.Poblacion")
    Definition.GroupBy.Add("C.ID")

    Definition.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Numeric))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Importe"))
    Definition.SortBy(0).DefaultIndex = 0

    ' show report
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.ABCProveedoresDetallado
    frm.ShowReport(MdiParent)

  End Sub



#End Region

#Region "Proveedores"

  ' ================================================================================
  ' Proveedores General
  ' --------------------------------------------------------------------------------
  Public Sub ListadoAcreedoressGeneral()
    ' Parameterless creditor entry point. It forwards Nothing to the overload that takes a form.
    ListadoAcreedoresGeneral(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado General de Acreedores")> _
  Public Sub ListadoAcreedoresGeneral(ByVal MdiParent As Form)
    ' Passing 1 runs the shared supplier builder in creditor mode.
    ListadoProveedoresGeneral(MdiParent, 1)
  End Sub

  Public Sub ListadoProveedoresGeneral()
    ListadoProveedoresGeneral(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado General de Proveedores")> _
  Public Sub ListadoProveedoresGeneral(ByVal MdiParent As Form)
    ' Passing 0 runs the same builder in supplier mode. This overload and the creditor one differ
    ' only in this byte.
    ListadoProveedoresGeneral(MdiParent, 0)
  End Sub

  ''' <summary>
  ''' Shared builder for the general supplier and creditor listings. The EsAcreedor byte, 0 or 1,
  ''' drives the title, the lookup object and the hidden kind filter.
  ''' </summary>
  Private Sub ListadoProveedoresGeneral(ByVal MdiParent As Form, ByVal EsAcreedor As Byte)
    ' Create report definition ===================================================
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Proveedores", Preferences.CurrentSchema)

    ' Auxiliary Tables ===========================================================
    Dim Sector As New FENLEREN.Data.Maestros.Clientes.Sectores
    Dim Acreedor As New FENLEREN.Data.Maestros.Clientes.Proveedores
    ' The lookup object carries the same EsAcreedor value as the report. In the title, If converts
    ' the byte to Boolean: 1 gives "Listado general de Acreedores" and 0 gives "Listado general de
    ' Proveedores".
    Acreedor.EsAcreedor = EsAcreedor

    ' Filter Title ===============================================================
    Definition.Title = "Listado general de " & If(EsAcreedor, "Acreedores", "Proveedores")

    ' Filters ====================================================================
    Dim FiltroEsAcreedor As SearchComboBoxField
    ' This hidden combo filter pins the EsAcreedor column. Its items are "Proveedor" at index 0
    ' and "Acreedor" at index 1, and SelectedIndex is set straight from the byte, so 1 selects
    ' "Acreedor". The item order must stay aligned with the byte values, and ResultType is Bit to
    ' match that column.
    FiltroEsAcreedor = Definition.AddComboBoxFilter("¿Acreedor o Proveedor?", SearchCondition.Likely, New String() {"Proveedor", "Acreedor"}, New String() {"EsAcreedor"})
    FiltroEsAcreedor.ResultType = Pribeza.WinForms.DbContentType.Bit
    FiltroEsAcreedor.SelectedIndex = EsAcreedor
    FiltroEsAcreedor.Hidden = True

    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"ID"}).RelatedTable = Acreedor
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"ID"}).RelatedTable = Acreedor
    Definition.AddTextFilter("Población", SearchCondition.Likely, New String() {"Poblacion"})
    ' CP is an exact-match filter. The supplier reports offer code, town, postal code and sector
    ' filters, but no seller range.
    Definition.AddTextFilter("CP", SearchCondition.Equals, New String() {"CP"})
    Definition.AddTextFilter("Desde Sector Actividad", SearchCondition.GreatherEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Hasta Sector Actividad", SearchCondition.LessEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector

    ' Sorts ======================================================================
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    ' DefaultIndex 0 preselects "Nombre Fiscal" as the order.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre Fiscal", "NombreFiscal"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Código", "ID"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Domicilio"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Población", "Poblacion"))
    Definition.SortBy(0).DefaultIndex = 0

    ' Columns ====================================================================
    Definition.AddColumn("ID")
    Definition.AddColumn("NombreFiscal")
    ' The phone column of Proveedores is named Tlfs. The customer reports use Telfs for theirs.
    Definition.AddColumn("Tlfs")
    Definition.AddColumn("Domicilio")
    Definition.AddColumn("Poblacion")

    ' show report
    With New FrmReportWindow
      ' The title is copied into the report file's SummaryInfo. That line must follow the
      ' LocalReport assignment because it writes into that report object. It is what carries the
      ' computed supplier or creditor title into the printed report.
      .ReportDefinition = Definition
      .LocalReport = New ReportFiles.ProveedoresGeneral
      .LocalReport.SummaryInfo.ReportTitle = Definition.Title
      .ShowReport(MdiParent)
    End With
  End Sub

  ' ================================================================================
  ' Proveedores Contactos
  ' --------------------------------------------------------------------------------
  Public Sub ListadoAcreedoresContactos()
    ListadoAcreedoresContactos(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de contactos de los Acreedores")> _
  Public Sub ListadoAcreedoresContactos(ByVal MdiParent As Form)
    ' Creditor mode of the contacts builder, with the byte 1.
    ListadoProveedoresContactos(MdiParent, 1)
  End Sub

  Public Sub ListadoProveedoresContactos()
    ListadoProveedoresContactos(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de contactos de los Proveedores")> _
  Public Sub ListadoProveedoresContactos(ByVal MdiParent As Form)
    ' Supplier mode of the contacts builder, with the byte 0.
    ListadoProveedoresContactos(MdiParent, 0)
  End Sub

  ''' <summary>
  ''' This overload is public and takes the EsAcreedor byte directly, so callers may pass it
  ''' themselves. The two overloads above pass only 0 or 1.
  ''' </summary>
  <Components.BlockableReport("Clientes y Proveedores", "Listado de contactos de los Proveedores")> _
  Public Sub ListadoProveedoresContactos(ByVal MdiParent As Form, ByVal EsAcreedor As Byte)
    ' Create report definition ===================================================
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Proveedores", Preferences.CurrentSchema, "A")

    ' Auxiliary Tables ===========================================================
    Dim Sector As New FENLEREN.Data.Maestros.Clientes.Sectores
    Dim Acreedor As New FENLEREN.Data.Maestros.Clientes.Proveedores
    Acreedor.EsAcreedor = EsAcreedor

    ' Filter Title ===============================================================
    Definition.Title = "Listado de contactos de " & If(EsAcreedor, "Acreedores", "Proveedores")

    ' Filters ====================================================================
    Dim FiltroEsAcreedor As SearchComboBoxField
    ' This is the same hidden kind filter as in the general listing, but qualified as A.EsAcreedor
    ' because the join makes the bare name ambiguous.
    FiltroEsAcreedor = Definition.AddComboBoxFilter("¿Acreedor o Proveedor?", SearchCondition.Likely, New String() {"Proveedor", "Acreedor"}, New String() {"A.EsAcreedor"})
    FiltroEsAcreedor.ResultType = Pribeza.WinForms.DbContentType.Bit
    FiltroEsAcreedor.SelectedIndex = EsAcreedor
    FiltroEsAcreedor.Hidden = True

    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"A.ID"}).RelatedTable = Acreedor
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"A.ID"}).RelatedTable = Acreedor
    Definition.AddTextFilter("Población", SearchCondition.Likely, New String() {"A.Poblacion"})
    Definition.AddTextFilter("CP", SearchCondition.Equals, New String() {"A.CP"})
    Definition.AddTextFilter("Desde Sector Actividad", SearchCondition.GreatherEqual, True, 6, New String() {"A.Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Hasta Sector Actividad", SearchCondition.LessEqual, True, 6, New String() {"A.Sector"}).RelatedTable = Sector

    ' Relations ==================================================================
    Definition.AddRelation(Preferences.CurrentSchema, "Contactos", New String() {"EsAcreedor", "ID"}, New String() {"EsAcreedor", "Proveedor"}, RelationType.Many2One, "B")

    ' Sorts ======================================================================
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    ' The first sort level orders suppliers by name or code. The second orders their contacts by
    ' name or position within each supplier.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre Proveedor", "A.NombreFiscal"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Código Proveedor", "A.ID"))
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Nombre del Contacto", "B.Nombre"))
    Definition.SortBy(1).Items.Add(New ExtendedComboItem("Cargo del Contacto", "B.Cargo"))

    ' Columns ====================================================================
    Definition.AddColumn("A.ID")
    Definition.AddColumn("A.NombreFiscal")
    ' The supplier's own phone, mobile and e-mail get distinct aliases. The contact phone B.Tlf is
    ' exposed as Tlfs, keeping both sets of values separate in the result.
    Definition.AddColumn("A.Tlfs", "TelfProveedor")
    Definition.AddColumn("A.Movil", "MovilProveedor")
    Definition.AddColumn("A.EMail", "EmailProveedor")
    Definition.AddColumn("B.Cargo")
    Definition.AddColumn("B.Nombre")
    Definition.AddColumn("B.Tlf", "Tlfs")
    Definition.AddColumn("B.Movil")
    Definition.AddColumn("B.Email")

    ' show report
    With New FrmReportWindow
      .ReportDefinition = Definition
      .LocalReport = New ReportFiles.ProveedoresContactos
      .LocalReport.SummaryInfo.ReportTitle = Definition.Title
      .ShowReport(MdiParent)
    End With
  End Sub

  ' ================================================================================
  ' Proveedores por Sector
  ' --------------------------------------------------------------------------------
  Public Sub ListadoAcreedoresPorSector()
    ListadoAcreedoresPorSector(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de Acreedores por Sector")> _
  Public Sub ListadoAcreedoresPorSector(ByVal MdiParent As Form)
    ListadoProveedoresPorSector(MdiParent, 1)
  End Sub

  Public Sub ListadoProveedoresPorSector()
    ListadoProveedoresPorSector(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de Proveedores por Sector")> _
  Public Sub ListadoProveedoresPorSector(ByVal MdiParent As Form)
    ListadoProveedoresPorSector(MdiParent, 0)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de Proveedores por Sector")> _
  Public Sub ListadoProveedoresPorSector(ByVal MdiParent As Form, ByVal EsAcreedor As Byte)
    ' Create report definition ===================================================
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Proveedores", Preferences.CurrentSchema)

    ' Only sector and supplier lookups are needed, because this report has no zone range.
    Dim Sector As New FENLEREN.Data.Maestros.Clientes.Sectores
    Dim Acreedor As New FENLEREN.Data.Maestros.Clientes.Proveedores
    Acreedor.EsAcreedor = EsAcreedor

    ' The title is built with String.Format: the byte 1 gives "Listado de Acreedores por Sector de
    ' actividad".
    Definition.Title = String.Format("Listado de {0} por Sector de actividad", If(EsAcreedor, "Acreedores", "Proveedores"))

    Dim FiltroEsAcreedor As SearchComboBoxField
    ' This is the same hidden EsAcreedor filter used by the other supplier builders, with index 0
    ' for supplier and 1 for creditor.
    FiltroEsAcreedor = Definition.AddComboBoxFilter("¿Acreedor o Proveedor?", SearchCondition.Likely, New String() {"Proveedor", "Acreedor"}, New String() {"EsAcreedor"})
    FiltroEsAcreedor.ResultType = Pribeza.WinForms.DbContentType.Bit
    FiltroEsAcreedor.SelectedIndex = EsAcreedor
    FiltroEsAcreedor.Hidden = True

    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"ID"}).RelatedTable = Acreedor
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"ID"}).RelatedTable = Acreedor
    Definition.AddTextFilter("Población", SearchCondition.Likely, New String() {"Poblacion"})
    Definition.AddTextFilter("CP", SearchCondition.Equals, New String() {"CP"})
    Definition.AddTextFilter("Desde Sector Actividad", SearchCondition.GreatherEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Hasta Sector Actividad", SearchCondition.LessEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector

    ' Sorts
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    ' There is only one sort level. Its Show property is set to False, and DefaultIndex 0 keeps
    ' "Nombre Fiscal" as the selected item.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre Fiscal", "NombreFiscal"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Domicilio"))
    Definition.SortBy(0).DefaultIndex = 0
    Definition.SortBy(0).Show = False

    ' Columns
    Definition.AddColumn("ID")
    Definition.AddColumn("NombreFiscal")
    Definition.AddColumn("Tlfs")
    Definition.AddColumn("Poblacion")
    Definition.AddColumn("Sector")

    ' All Sectores rows from the current schema are added as the Sectores data source.
    Dim SQLComm As String = String.Format("SELECT * FROM {0}.Sectores", Preferences.CurrentSchema)
    Definition.ReportTables.Add(New ReportDataSource(SQLComm, "Sectores"))

    ' show report
    With New FrmReportWindow
      .ReportDefinition = Definition
      .LocalReport = New ReportFiles.ProveedoresPorSector
      .LocalReport.SummaryInfo.ReportTitle = Definition.Title
      .ShowReport(MdiParent)
    End With
  End Sub

  ' ================================================================================
  ' Proveedores por zona
  ' --------------------------------------------------------------------------------
  Public Sub ListadoAcreedoresPorZona()
    ListadoAcreedoresPorZona(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de Acreedores por Zona")> _
  Public Sub ListadoAcreedoresPorZona(ByVal MdiParent As Form)
    ListadoProveedoresPorZona(MdiParent, 1)
  End Sub

  Public Sub ListadoProveedoresPorZona()
    ListadoProveedoresPorZona(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de Proveedores por Zona")> _
  Public Sub ListadoProveedoresPorZona(ByVal MdiParent As Form)
    ListadoProveedoresPorZona(MdiParent, 0)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de Proveedores por Zona")> _
  Public Sub ListadoProveedoresPorZona(ByVal MdiParent As Form, ByVal EsAcreedor As Byte)
    ' Create report definition ===================================================
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Proveedores", Preferences.CurrentSchema)

    ' This is the only supplier builder that adds a zone range, so it needs the Zonas lookup as
    ' well as sectors and suppliers.
    Dim Zona As New FENLEREN.Data.Maestros.Clientes.Zonas
    Dim Sector As New FENLEREN.Data.Maestros.Clientes.Sectores
    Dim Acreedor As New FENLEREN.Data.Maestros.Clientes.Proveedores
    Acreedor.EsAcreedor = EsAcreedor

    ' For example, the byte 0 gives the title "Listado de Proveedores por Zona".
    Definition.Title = String.Format("Listado de {0} por Zona", If(EsAcreedor, "Acreedores", "Proveedores"))

    Dim FiltroEsAcreedor As SearchComboBoxField
    ' The hidden combo restricts rows to the requested kind. Its SelectedIndex is the byte itself.
    FiltroEsAcreedor = Definition.AddComboBoxFilter("¿Acreedor o Proveedor?", SearchCondition.Likely, New String() {"Proveedor", "Acreedor"}, New String() {"EsAcreedor"})
    FiltroEsAcreedor.ResultType = Pribeza.WinForms.DbContentType.Bit
    FiltroEsAcreedor.SelectedIndex = EsAcreedor
    FiltroEsAcreedor.Hidden = True

    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"ID"}).RelatedTable = Acreedor
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"ID"}).RelatedTable = Acreedor
    Definition.AddTextFilter("Población", SearchCondition.Likely, New String() {"Poblacion"})
    Definition.AddTextFilter("CP", SearchCondition.Equals, New String() {"CP"})
    Definition.AddTextFilter("Desde Zona", SearchCondition.GreatherEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Hasta Zona", SearchCondition.LessEqual, True, 4, New String() {"Zona"}).RelatedTable = Zona
    Definition.AddTextFilter("Desde Sector Actividad", SearchCondition.GreatherEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector
    Definition.AddTextFilter("Hasta Sector Actividad", SearchCondition.LessEqual, True, 6, New String() {"Sector"}).RelatedTable = Sector

    ' Sorts
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    ' The first level holds only Zona, with DefaultIndex 0 and Show set to False. The zone order
    ' is applied without being offered as a choice.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Zona", "Zona"))
    Definition.SortBy(0).DefaultIndex = 0
    Definition.SortBy(0).Show = False
    ' The second level is built through the constructor that takes a sort type and an item array,
    ' instead of Items.Add. The code item is qualified as Proveedores.ID, the base table name,
    ' since no alias is set.
    Definition.SortBy.Add(New SortField("restaOrdenar por...", True, SortField.SortType.Alfanumeric, _
      New ExtendedComboItem() {New ExtendedComboItem("Código Proveedor", "Proveedores.ID"), _
                               New ExtendedComboItem("Nombre Fiscal", "NombreFiscal")}))

    ' Columns
    Definition.AddColumn("Proveedores.ID")
    Definition.AddColumn("NombreFiscal")
    Definition.AddColumn("Tlfs")
    Definition.AddColumn("Domicilio")
    Definition.AddColumn("Zona")

    ' Every column of Zonas from the current schema is added as the Zonas data source next to the
    ' supplier query.
    Dim SQLComm As String = String.Format("SELECT * FROM {0}.Zonas", Preferences.CurrentSchema)
    Definition.ReportTables.Add(New ReportDataSource(SQLComm, "Zonas"))

    ' show report
    With New FrmReportWindow
      .ReportDefinition = Definition
      .LocalReport = New ReportFiles.ProveedoresPorZona
      .LocalReport.SummaryInfo.ReportTitle = Definition.Title
      .ShowReport(MdiParent)
    End With
  End Sub

#End Region

#Region "General"

  ' ================================================================================
  Public Sub ListadoPeriodosFacturacion()
    ListadoPeriodosFacturacion(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de períodos de facturación")> _
  Public Sub ListadoPeriodosFacturacion(ByVal MdiParent As Form)
    ' The code list of billing periods is read from the Periodos table. Its code range uses the
    ' argument 2, the smallest in this module.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Periodos", Preferences.CurrentSchema)
    Definition.Title = "Listado de períodos de facturación"

    ' Filter =====================================================================
    Definition.AddTextFilter("Descripción", SearchCondition.Equals, New String() {"Nombre"})
    ' The Desde/Hasta pair bounds ID from both sides. The Descripción filter on Nombre is an exact
    ' match.
    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 2, New String() {"ID"})
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 2, New String() {"ID"})

    ' Sorts ======================================================================
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    ' Nombre is passed with one argument, while "Codigo" maps to the ID column. The first item is
    ' listed first in the sort choice.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Codigo", "ID"))

    ' Columns ====================================================================
    Definition.AddColumn("ID")
    Definition.AddColumn("Nombre")

    ' show report
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.PeridodosFacturacion
    frm.ShowReport(MdiParent)
  End Sub

  ' ================================================================================
  Public Sub ListadoSectoresActividad()
    ListadoSectoresActividad(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de sectores de actividad")> _
  Public Sub ListadoSectoresActividad(ByVal MdiParent As Form)
    ' The code list of activity sectors uses the argument 6 on its code range, the same as the
    ' sector filters in the customer and supplier reports.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Sectores", Preferences.CurrentSchema)
    Definition.Title = "Listado de sectores de actividad"

    ' Filter =====================================================================
    Definition.AddTextFilter("Descripción", SearchCondition.Equals, New String() {"Nombre"})
    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 6, New String() {"ID"})
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 6, New String() {"ID"})

    ' Sorts ======================================================================
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    ' The two sort choices are name or code, added to the only sort level.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Codigo", "ID"))

    ' Columns ====================================================================
    Definition.AddColumn("ID")
    Definition.AddColumn("Nombre")

    ' show report
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.SectoresActividad
    frm.ShowReport(MdiParent)
  End Sub

  ' ================================================================================
  Public Sub ListadoZonas()
    ListadoZonas(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de Zonas")> _
  Public Sub ListadoZonas(ByVal MdiParent As Form)
    ' The zone list has only a code range, with the argument 4, and no description filter.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Zonas", Preferences.CurrentSchema)

    ' Filter =====================================================================
    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 4, New String() {"ID"})
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 4, New String() {"ID"})

    ' Sorts ======================================================================
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    ' Sorting offers Nombre, given with one argument, or Codigo, mapped to ID.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Codigo", "ID"))

    ' Columns ====================================================================
    Definition.AddColumn("ID")
    Definition.AddColumn("Nombre")

    ' show report window
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    frm.LocalReport = New ReportFiles.Zonas
    frm.ShowReport(MdiParent)
  End Sub

  ' ================================================================================
  Public Sub ListadoRutas()
    ListadoRutas(Nothing)
  End Sub

  <Components.BlockableReport("Clientes y Proveedores", "Listado de rutas")> _
  Public Sub ListadoRutas(ByVal MdiParent As Form)
    ' The route list uses the argument 4 on its code range, matching the route filters of the
    ' customers-by-route report.
    Dim Definition As New ReportDefinition(Preferences.CurrentConection, "Rutas", Preferences.CurrentSchema)
    Definition.Title = "Listado de rutas"

    ' Filter =====================================================================
    Definition.AddTextFilter("Descripción", SearchCondition.Equals, New String() {"Nombre"})
    Definition.AddTextFilter("Desde Codigo", SearchCondition.GreatherEqual, True, 4, New String() {"ID"})
    Definition.AddTextFilter("Hasta Codigo", SearchCondition.LessEqual, True, 4, New String() {"ID"})

    ' Sorts ======================================================================
    Definition.SortBy.Add(New SortField("Ordenar por....", True))
    ' The sort choices are name or code, as in the other code lists.
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
    Definition.SortBy(0).Items.Add(New ExtendedComboItem("Codigo", "ID"))

    ' Columns ====================================================================
    Definition.AddColumn("ID")
    Definition.AddColumn("Nombre")

    ' show report
    Dim frm As New FrmReportWindow
    frm.ReportDefinition = Definition
    ' The report file object for routes is assigned before ShowReport opens the window under
    ' MdiParent.
    frm.LocalReport = New ReportFiles.Rutas
    frm.ShowReport(MdiParent)
  End Sub

#End Region

#End Region

End Module
End Namespace
