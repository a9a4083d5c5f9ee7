' Builds and opens the accounting master-data reports: the chart of accounts, fixed-asset groups,
' natures, depreciation tables and fixed assets, plain or grouped. Each public pair has a
' parameterless entry that forwards Nothing as the parent form. The form-taking overload fills a
' Pribeza ReportDefinition with filters, a sort combo and output columns. It then hands the
' definition and a ReportFiles layout to a new FrmReportWindow and calls ShowReport. The grouped
' fixed-asset report also registers RecuperaSQLRoturaInmovilizado on ResultPreview, which rebuilds
' the joins and the SQL from the grouping the user picks.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data

Namespace Maestros.Contabilidad.ReportFunctions
Public Module Reports

    ''' <summary>
    ''' Genera un listado del plan general contable
    ''' </summary>
    Public Sub ListadoDePlanGeneralContable()
        ' Forwards Nothing as the parent form, so callers without an MDI container share the same
        ' setup as the attributed overload.
        Call ListadoDePlanGeneralContable(Nothing)
    End Sub

    <BlockableReport("Contabilidad", "Listado del plan general contable")> _
    Public Sub ListadoDePlanGeneralContable(ByVal MdiParent As Form)
        ' Unlike the other reports, this one casts Preferences.CurrentConection to IConn instead
        ' of using IConn.DefaultConnection. Switching one would change which connection this
        ' listing reads.
        Dim ReportDefinition As New Pribeza.Data.ReportDefinition(CType(Preferences.CurrentConection, IConn), "pgc", Preferences.CurrentSchema)

        ReportDefinition.Title = "Listado del plan general contable"
        ReportDefinition.AddTextFilter("Nombre de Cuenta", SearchCondition.SoundLike, "Nombre")
        ' Both account-range boxes are sized by the company's PgcChars setting, so their input
        ' width follows the configured length of account codes.
        ReportDefinition.AddTextFilter("Desde Cuenta", SearchCondition.GreaterOrEqual, True, CInt(Preferences.CurrentEmpresa.PgcChars), "ID")
        ReportDefinition.AddTextFilter("Hasta Cuenta", SearchCondition.LessOrEqual, True, CInt(Preferences.CurrentEmpresa.PgcChars), "ID")
        ' Compares against LEN(ID) rather than ID itself. Entering 3 keeps only the
        ' three-character account codes.
        ReportDefinition.AddNumericFilter("Número de dígitos", SearchCondition.Equal, "LEN(ID)")
        ' Items added after this go into SortBy(0). A single-argument ExtendedComboItem uses its
        ' text as the column, and a two-argument one maps the caption to a different column, as
        ' Código maps to ID.
        ReportDefinition.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Dual))
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Código", "ID"))
        ReportDefinition.AddColumn("ID")
        ReportDefinition.AddColumn("Nombre")
        ReportDefinition.AddColumn("Observaciones")
        Dim ReportWindow As New FrmReportWindow
        ReportWindow.ReportDefinition = ReportDefinition
        ' The layout object must agree with the column names added above, since those names are
        ' what the report receives.
        ReportWindow.LocalReport = New ReportFiles.PlanGeneralContable
        ReportWindow.ShowReport(MdiParent)

    End Sub

    ''' <summary>
    ''' Genera un listado de los gruposInmovilizado
    ''' </summary>
    Public Sub ListadoGruposInmovilizado()
        Call ListadoGruposInmovilizado(Nothing)
    End Sub

    <BlockableReport("Contabilidad", "Listado Grupos Inmovilizado")> _
    Public Sub ListadoGruposInmovilizado(ByVal MdiParent As Form)

        ' Reads the gruposInmovilizado table through the default connection. It has no filters,
        ' only the sort combo and two columns.
        Dim ReportDefinition As New Pribeza.Data.ReportDefinition(IConn.DefaultConnection, "gruposInmovilizado", Preferences.CurrentSchema)
        ReportDefinition.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Dual))
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Código", "ID"))
        ' Makes Nombre, the first sort item, the initial ordering.
        ReportDefinition.SortBy(0).DefaultIndex = 0

        ReportDefinition.AddColumn("ID")
        ReportDefinition.AddColumn("Nombre")
        Dim ReportWindow As New FrmReportWindow
        ReportWindow.ReportDefinition = ReportDefinition

        ReportWindow.LocalReport = New ReportFiles.GruposInmovilizado()

        ReportWindow.ShowReport(MdiParent)

    End Sub

    ''' <summary>
    ''' Genera un listado del grupo de naturalezas de inmovilizado
    ''' </summary>
    Public Sub ListadoNaturalezasInmovilizado()
        Call ListadoNaturalezasInmovilizado(Nothing)
    End Sub

    <BlockableReport("Contabilidad", "Listado Naturalezas Inmovilizado")> _
    Public Sub ListadoNaturalezasInmovilizado(ByVal MdiParent As Form)

        Dim ReportDefinition As New Pribeza.Data.ReportDefinition(IConn.DefaultConnection, "naturalezas", Preferences.CurrentSchema)
        Dim mifield As SearchComboBoxField

        ' The combo filters the Tipo column by equality. With ResultType set to ID the chosen item
        ' is treated as an identifier, and Result starts on the first item, Material.
        mifield = ReportDefinition.AddComboBoxFilter("Tipo", SearchCondition.Equal, New String() {"Material", "Inmaterial"}, "Tipo")
        mifield.ResultType = DbContentType.ID
        mifield.Result = mifield.ComboBoxItems(0)

        ReportDefinition.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Dual))
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Código", "ID"))
        ReportDefinition.SortBy(0).DefaultIndex = 0

        ReportDefinition.AddColumn("ID")
        ReportDefinition.AddColumn("Nombre")
        ' The expression turns the stored Tipo into text, with 0 shown as Material. This agrees
        ' with Material being the first combo item. The second argument names the output column
        ' Tipo.
        ReportDefinition.AddColumn("iif(Tipo=0,'Material','Inmaterial')", "Tipo")

        Dim ReportWindow As New FrmReportWindow
        ReportWindow.ReportDefinition = ReportDefinition

        ReportWindow.LocalReport = New ReportFiles.NaturalezasInmovilizado()

        ReportWindow.ShowReport(MdiParent)
    End Sub

    ''' <summary>
    ''' Genera un listado de tablas de amortización
    ''' </summary>
    Public Sub ListadoTablasAmortizacionInmovilizado()
        Call ListadoTablasAmortizacionInmovilizado(Nothing)
    End Sub

    <BlockableReport("Contabilidad", "Listado Tablas de Amortización Inmovilizado")> _
    Public Sub ListadoTablasAmortizacionInmovilizado(ByVal MdiParent As Form)

        Dim ReportDefinition As New Pribeza.Data.ReportDefinition(IConn.DefaultConnection, "TablasAmortizacion", Preferences.CurrentSchema)

        ' Both year filters act on PeriodoMax and together form an inclusive range. Either bound
        ' can be used alone.
        ReportDefinition.AddNumericFilter("Desde Años", SearchCondition.GreaterOrEqual, "PeriodoMax")
        ReportDefinition.AddNumericFilter("Hasta Años", SearchCondition.LessOrEqual, "PeriodoMax")

        ReportDefinition.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Dual))
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Coeficiente"))
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("PeriodoMax"))
        ' Only Código is remapped, to ID. The other three sort items use their captions as column
        ' names.
        ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Código", "ID"))
        ReportDefinition.SortBy(0).DefaultIndex = 0

        ReportDefinition.AddColumn("ID")
        ReportDefinition.AddColumn("Nombre")
        ReportDefinition.AddColumn("Coeficiente")
        ReportDefinition.AddColumn("PeriodoMax")


        Dim ReportWindow As New FrmReportWindow
        ReportWindow.ReportDefinition = ReportDefinition

        ReportWindow.LocalReport = New ReportFiles.TablasAmortizacion()

        ReportWindow.ShowReport(MdiParent)
    End Sub

    ''' <summary>
    ''' Genera un listado de inmovilizado
    ''' </summary>
    Public Sub ListadoInmovilizado()
        Call ListadoInmovilizado(Nothing)
    End Sub

    <BlockableReport("Contabilidad", "Listado Inmovilizado")> _
    Public Sub ListadoInmovilizado(ByVal MdiParent As Form)

        ' The main table is aliased I, and the filters, sorts and columns below qualify ID, Nombre
        ' and Tipo with I. because the joined tables have columns with the same names.
        Dim ReportDefinition As New Pribeza.Data.ReportDefinition(IConn.DefaultConnection, "Inmovilizado", Preferences.CurrentSchema, "I")
        Dim Naturalezas As New Naturalezas
        Dim GruposInm As New GruposInmovilizado
        Dim Proveedores As New FENLEREN.Data.Maestros.Clientes.Proveedores

        Dim mifield As SearchComboBoxField

        With ReportDefinition
            ' Names the dataset comando, which the Inmovilizado layout is expected to bind to.
            .DataSetName = "comando"
            ' Joins Naturalezas as N on Inmovilizado.Naturaleza = ID. The N.nombre column and the
            ' NombNatu sort item below depend on this alias.
            .AddRelation(Preferences.CurrentSchema, "Naturalezas", "Naturaleza", "ID", RelationType.WithOutDependences, "N")    'Naturalezas de Inmovilizado

            .AddTextFilter("Desde Código", SearchCondition.GreaterOrEqual, True, 6, "I.ID")
            .AddTextFilter("Hasta Código", SearchCondition.LessOrEqual, True, 6, "I.ID")
            .AddDatePickerFilter("Desde F. Compra:", SearchCondition.GreaterOrEqual, "FCompra")
            .AddDatePickerFilter("Hasta F. Compra:", SearchCondition.LessOrEqual, "FCompra")
            ' Each range box is tied to a lookup table object through RelatedTable. The widths, 4
            ' for natures and 3 for groups, bound the length of the codes typed.
            .AddTextFilter("Desde Naturaleza", SearchCondition.GreaterOrEqual, True, 4, "Naturaleza").RelatedTable = Naturalezas
            .AddTextFilter("Hasta Naturaleza", SearchCondition.LessOrEqual, True, 4, "Naturaleza").RelatedTable = Naturalezas
            .AddTextFilter("Desde Grupo", SearchCondition.GreaterOrEqual, True, 3, "Grupo").RelatedTable = GruposInm
            .AddTextFilter("Hasta Grupo", SearchCondition.LessOrEqual, True, 3, "Grupo").RelatedTable = GruposInm

            mifield = .AddComboBoxFilter("Tipo", SearchCondition.Equal, New String() {"Bien nuevo", "Bien usado", "Leasing normal", "Leasing acelerado"}, "I.Tipo")
            mifield.ResultType = DbContentType.ID
            mifield.Result = mifield.ComboBoxItems(0)
            ' Result is first set to the first item, then SelectedIndex is set to -1, so the Tipo
            ' combo opens with no item shown.
            mifield.SelectedIndex = -1


            .AddTextFilter("Desde Proveedor", SearchCondition.GreaterOrEqual, True, 6, "Proveedor").RelatedTable = Proveedores
            .AddTextFilter("Hasta Proveedor", SearchCondition.LessOrEqual, True, 6, "Proveedor").RelatedTable = Proveedores

            .SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Dual))
            .SortBy(0).Items.Add(New ExtendedComboItem("Nombre", "I.Nombre"))
            .SortBy(0).Items.Add(New ExtendedComboItem("FCompra"))
            ' Sorts by the NombNatu output alias, so it depends on the N join and the column added
            ' further down.
            .SortBy(0).Items.Add(New ExtendedComboItem("Naturaleza", "NombNatu"))
            .SortBy(0).Items.Add(New ExtendedComboItem("Imp. Compra", "ImporteCompra"))
            .SortBy(0).DefaultIndex = 0

            .AddColumn("I.ID")
            .AddColumn("I.Nombre", "Nombre")
            .AddColumn("Fcompra")
            .AddColumn("ImporteCompra")
            .AddColumn("N.nombre", "NombNatu")
            ' Maps estado 0 to Alta and any other value to Baja.
            .AddColumn("iif(estado=0,'Alta','Baja')", "Estado")
        End With

        Dim ReportWindow As New FrmReportWindow
        ReportWindow.ReportDefinition = ReportDefinition

        ReportWindow.LocalReport = New ReportFiles.Inmovilizado()
        ReportWindow.ShowReport(MdiParent)

    End Sub


    ''' <summary>
    ''' Genera un listado de inmovilizado
    ''' </summary>
    Public Sub ListadoInmovilizadoConRotura()
        Call ListadoInmovilizadoConRotura(Nothing)
    End Sub

    <BlockableReport("Contabilidad", "Listado Inmovilizado Con rotura")> _
    Public Sub ListadoInmovilizadoConRotura(ByVal MdiParent As Form)

        ' Same base query, alias and filters as ListadoInmovilizado, but no join is added here.
        ' The joins are created in RecuperaSQLRoturaInmovilizado when the preview is built.
        Dim ReportDefinition As New Pribeza.Data.ReportDefinition(IConn.DefaultConnection, "Inmovilizado", Preferences.CurrentSchema, "I")
        Dim Naturalezas As New Naturalezas
        Dim GruposInm As New GruposInmovilizado
        Dim Proveedores As New FENLEREN.Data.Maestros.Clientes.Proveedores

        Dim mifield As SearchComboBoxField

        With ReportDefinition
            ' Sets BlockFilters on this definition only, and the plain fixed-asset listing does
            ' not set it.
            .BlockFilters = True
            .DataSetName = "comando"

            .AddTextFilter("Desde Código", SearchCondition.GreaterOrEqual, True, 6, "I.ID")
            .AddTextFilter("Hasta Código", SearchCondition.LessOrEqual, True, 6, "I.ID")
            .AddDatePickerFilter("Desde F. Compra:", SearchCondition.GreaterOrEqual, "FCompra")
            .AddDatePickerFilter("Hasta F. Compra:", SearchCondition.LessOrEqual, "FCompra")
            .AddTextFilter("Desde Naturaleza", SearchCondition.GreaterOrEqual, True, 4, "Naturaleza").RelatedTable = Naturalezas
            .AddTextFilter("Hasta Naturaleza", SearchCondition.LessOrEqual, True, 4, "Naturaleza").RelatedTable = Naturalezas
            .AddTextFilter("Desde Grupo", SearchCondition.GreaterOrEqual, True, 3, "Grupo").RelatedTable = GruposInm
            .AddTextFilter("Hasta Grupo", SearchCondition.LessOrEqual, True, 3, "Grupo").RelatedTable = GruposInm

            mifield = .AddComboBoxFilter("Tipo", SearchCondition.Equal, New String() {"Bien nuevo", "Bien usado", "Leasing normal", "Leasing acelerado"}, "I.Tipo")
            mifield.ResultType = DbContentType.ID
            mifield.Result = mifield.ComboBoxItems(0)
            mifield.SelectedIndex = -1


            .AddTextFilter("Desde Proveedor", SearchCondition.GreaterOrEqual, True, 6, "Proveedor").RelatedTable = Proveedores
            .AddTextFilter("Hasta Proveedor", SearchCondition.LessOrEqual, True, 6, "Proveedor").RelatedTable = Proveedores

            ' The Agrupado combo has an empty column name and is marked Skip and IsRequired. Its
            ' selected index is read back by RecuperaSQLRoturaInmovilizado to choose the grouping
            ' table, and counted in order it is the twelfth filter, Fields(11).
            mifield = .AddComboBoxFilter("Agrupado", SearchCondition.Equal, New String() {"Grupo inmovilizado", "Naturaleza", "Cuenta inmovilizado", "Centro Coste"}, "")
            mifield.ResultType = DbContentType.ID
            mifield.Result = mifield.ComboBoxItems(0)
            mifield.IsRequired = True
            mifield.Skip = True

            .SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Dual))
            .SortBy(0).Items.Add(New ExtendedComboItem("Nombre", "I.Nombre"))
            .SortBy(0).Items.Add(New ExtendedComboItem("FCompra"))
            ' Sorts on the raw I.Naturaleza code rather than a name, since no fixed N alias exists
            ' in this report.
            .SortBy(0).Items.Add(New ExtendedComboItem("Naturaleza", "I.Naturaleza"))
            .SortBy(0).Items.Add(New ExtendedComboItem("Imp. Compra", "ImporteCompra"))
            .SortBy(0).DefaultIndex = 0
            ' The handler runs on ResultPreview and replaces the relations, the title and column 7
            ' before the SQL is regenerated.
            AddHandler .ResultPreview, AddressOf RecuperaSQLRoturaInmovilizado
            .AddColumn("I.ID")
            .AddColumn("I.Nombre", "Nombre")
            .AddColumn("Fcompra")
            .AddColumn("ImporteCompra")
            ' XX and LL are aliases created only by the handler. XX is the table being grouped on
            ' and LL is the table shown on each line, so these columns resolve only after the
            ' handler adds the relations.
            .AddColumn("xx.nombre", "NombAgrupado")
            .AddColumn("LL.nombre", "NomLinea")
            .AddColumn("iif(estado=0,'Alta','Baja')", "Estado")

            ' A literal used as the heading for the line table. It is the eighth column,
            ' Results(7), which the handler overwrites with 'Naturaleza' or 'Grupo'.
            .AddColumn("'Naturaleza'", "NombreCabeceraLinea")

        End With

        Dim ReportWindow As New FrmReportWindow
        ReportWindow.ReportDefinition = ReportDefinition

        ReportWindow.LocalReport = New ReportFiles.InmovilizadoConRotura()
        ReportWindow.ShowReport(MdiParent)

    End Sub

    ''' <summary>
    ''' Rebuilds the joins for the grouped fixed-asset report from the Agrupado selection. It
    ''' changes the report definition passed as Sender and then asks the event args to regenerate
    ''' the SQL.
    ''' </summary>
    Private Sub RecuperaSQLRoturaInmovilizado(ByVal Sender As Object, ByVal e As Pribeza.Data.ReportDefinition.ResultPreviewEventArgs)
        Dim myreport As Pribeza.Data.ReportDefinition = CType(Sender, Pribeza.Data.ReportDefinition)
        ' The hard-coded 11 assumes the filter order of ListadoInmovilizadoConRotura. Adding or
        ' removing a filter before Agrupado shifts it.
        Dim AgrupaPorGrupo As SearchComboBoxField = CType(myreport.Fields(11), SearchComboBoxField)

        ' Relations are cleared on every preview so that repeated previews replace the XX/LL joins
        ' instead of adding more.
        myreport.Relations.Clear()
        Try
            Select Case AgrupaPorGrupo.SelectedIndex
                ' Index 0 groups by fixed-asset group (XX = Gruposinmovilizado) and lists the
                ' nature on each line (LL = Naturalezas).
                Case 0
                    myreport.Title = "Listado Inmovilizado Agrupado por Grupo de inmovilizado"
                    myreport.Relations.Add(New SearchRelation(Preferences.CurrentSchema, "Gruposinmovilizado", "Grupo", "ID", RelationType.WithOutDependences, "XX"))
                    myreport.Relations.Add(New SearchRelation(Preferences.CurrentSchema, "Naturalezas", "Naturaleza", "ID", RelationType.WithOutDependences, "LL"))
                    myreport.Results(7).FieldName = "'Naturaleza'"
                ' Index 1 swaps the roles. Natures become XX, groups become LL, and the line
                ' heading becomes 'Grupo'.
                Case 1
                    myreport.Title = "Listado Inmovilizado Agrupado por Naturaleza "
                    myreport.Relations.Add(New SearchRelation(Preferences.CurrentSchema, "Gruposinmovilizado", "Grupo", "ID", RelationType.WithOutDependences, "LL"))
                    myreport.Relations.Add(New SearchRelation(Preferences.CurrentSchema, "Naturalezas", "Naturaleza", "ID", RelationType.WithOutDependences, "XX"))
                    myreport.Results(7).FieldName = "'Grupo'"
                Case 2
                    myreport.Title = "Listado Inmovilizado Agrupado por Cuentas de Inmovilizado "
                    ' Index 2 groups by the CuentaInmovilizado account, joined to PGC as XX, with
                    ' the nature still shown per line.
                    myreport.Relations.Add(New SearchRelation(Preferences.CurrentSchema, "PGC", "CuentaInmovilizado", "ID", RelationType.WithOutDependences, "XX"))
                    myreport.Relations.Add(New SearchRelation(Preferences.CurrentSchema, "Naturalezas", "Naturaleza", "ID", RelationType.WithOutDependences, "LL"))
                    myreport.Results(7).FieldName = "'Naturaleza'"
                ' Case Else covers index 3, Centro Coste, but also any other index, including -1
                ' when nothing is selected. Each of those groups by CCoste.
                Case Else
                    myreport.Title = "Listado Inmovilizado Agrupado por Centro de Coste "
                    myreport.Relations.Add(New SearchRelation(Preferences.CurrentSchema, "CCoste", "CCoste", "ID", RelationType.WithOutDependences, "XX"))
                    myreport.Relations.Add(New SearchRelation(Preferences.CurrentSchema, "Naturalezas", "Naturaleza", "ID", RelationType.WithOutDependences, "LL"))
                    myreport.Results(7).FieldName = "'Naturaleza'"
            End Select

            ' Regenerates the SQL only after the relations and Results(7) are in place, so the new
            ' joins and heading are included.
            e.RegenerateSQL()
        Catch ex As Exception
            ' Any failure while rebuilding is shown to the user as a message box holding only the
            ' exception text, and is not rethrown.
            MsgBox(ex.Message)
        End Try

    End Sub

End Module
End Namespace
