' Builds and opens the commercial-opportunities listing. It sets up a query definition over the
' CrmOportunidades table, aliased A and outer-joined to the client, potential-client, state and
' closing-reason tables, with user filters, two sort levels and the output columns. The finished
' definition and a CrmOportunidades layout are then handed to a report window, which shows it
' under the given MDI parent.
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Movimientos.CRM.ReportFiles
Imports Pribeza

Namespace Movimientos.CRM.ReportFunctions
Public Module Reports

    Public Sub ListadoDeOportunidades()

        ListadoDeOportunidades(Nothing)

    End Sub

    <BlockableReport("CRM", "Listado de Oportunidades Comerciales")>
    Public Sub ListadoDeOportunidades(ByVal MdiParent As Form)

        ' Alias A is the base table; every filter target, sort and column expression below
        ' qualifies its fields with A or with the join aliases B to E.
        Dim Definition As New ReportDefinition(Preferences.CurrentConection, "CrmOportunidades", Preferences.CurrentSchema, "A" )
        
        Definition.DataSetName = "Comando"

        Definition.Title = "Listado de Oportunidades Comerciales"

        ' Each relation joins a column of A to the ID of another table, and outer joins keep
        ' opportunities whose related row is missing. Both client tables are joined because
        ' A.TipoCliente decides which one applies.
        Definition.AddRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.OuterJoin, "B")
        Definition.AddRelation(Preferences.CurrentSchema, "ClientesPotenciales", "ClientePotencial", "ID", RelationType.OuterJoin, "C")
        Definition.AddRelation(Preferences.CurrentSchema, "CrmEstado", "Estado", "ID", RelationType.OuterJoin, "D")
        Definition.AddRelation(Preferences.CurrentSchema, "CrmMotivoCierre", "MotivoCierre", "ID", RelationType.OuterJoin, "E")

        Definition.AddTextFilter("Descripción Oportunidad", SearchCondition.Contain, "A.Descripcion")
        ' Typed text is checked against the fiscal and commercial names in both client tables,
        ' which covers either kind of client.
        Definition.AddTextFilter("Nombre Fiscal Cliente", SearchCondition.Contain, "B.NombreFiscal", "B.NombreComercial", "C.NombreFiscal", "C.NombreComercial")
        ' Paired pickers give inclusive ranges: Desde uses >= and Hasta uses <=, so a date equal
        ' to either bound is kept.
        Definition.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanEqual, "A.Fecha")
        Definition.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanEqual, "A.Fecha")
        Definition.AddDatePickerFilter("Desde Fecha Estimada", SearchCondition.GreaterThanEqual, "A.FechaEstimada")
        Definition.AddDatePickerFilter("Hasta Fecha Estimada", SearchCondition.LessThanEqual, "A.FechaEstimada")
        
        Definition.AddDatePickerFilter("Desde Fecha Cierre", SearchCondition.GreaterThanEqual, "A.FechaCierre")
        Definition.AddDatePickerFilter("Hasta Fecha Cierre", SearchCondition.LessThanEqual, "A.FechaCierre")

        ' The combo shows Nombre values from CrmEstado, but the filter targets A.Estado, the
        ' column joined to CrmEstado.ID, so ResultType is PrimaryKey rather than the displayed
        ' name.
        Dim Estados As SearchComboBoxField = Definition.AddComboBoxFilter("Estado Oportunidad", SearchCondition.Equal, Preferences.CurrentSchema & ".CrmEstado", "Nombre", "A.Estado" )
        Estados.CanDelete = True
        Estados.ResultType = Pribeza.WinForms.DbContentType.PrimaryKey

        Dim MotivoCierre As SearchComboBoxField = Definition.AddComboBoxFilter("Motivo de cierre", SearchCondition.Equal, Preferences.CurrentSchema & ".CrmMotivoCierre", "Nombre", "A.MotivoCierre" )
        MotivoCierre.CanDelete = True
        MotivoCierre.ResultType = Pribeza.WinForms.DbContentType.PrimaryKey


        ' Both sort levels offer the same six choices. Nombre Fiscal takes B.NombreFiscal when
        ' TipoCliente is 0 and C.NombreFiscal otherwise (for example 1), compared case- and
        ' accent-insensitively.
        Definition.SortBy.Add(New SortField("Ordenar por....",True))
        Definition.SortBy( 0 ).Items.Add(New ExtendedComboItem("Fecha", "A.Fecha"))
        Definition.SortBy( 0 ).Items.Add(New ExtendedComboItem("Código", "A.ID"))
        Definition.SortBy( 0 ).Items.Add(New ExtendedComboItem("Nombre Fiscal", "CASE A.TipoCliente WHEN 0 THEN B.NombreFiscal COLLATE Modern_Spanish_CI_AI ELSE C.NombreFiscal COLLATE Modern_Spanish_CI_AI END"))
        Definition.SortBy( 0 ).Items.Add(New ExtendedComboItem("Estado", "D.Nombre"))
        Definition.SortBy( 0 ).Items.Add(New ExtendedComboItem("Probabilidad", "A.Probabilidad"))
        Definition.SortBy( 0 ).Items.Add(New ExtendedComboItem("Importe", "A.Importe"))
        Definition.SortBy.Add(New SortField("Y luego por....", True))
        Definition.SortBy(1).Items.Add(New ExtendedComboItem("Fecha", "A.Fecha"))
        Definition.SortBy(1).Items.Add(New ExtendedComboItem("Código", "A.ID"))
        Definition.SortBy(1).Items.Add(New ExtendedComboItem("Nombre Fiscal", "CASE A.TipoCliente WHEN 0 THEN B.NombreFiscal COLLATE Modern_Spanish_CI_AI ELSE C.NombreFiscal COLLATE Modern_Spanish_CI_AI END"))
        Definition.SortBy(1).Items.Add(New ExtendedComboItem("Estado", "D.Nombre"))
        Definition.SortBy(1).Items.Add(New ExtendedComboItem("Probabilidad", "A.Probabilidad"))
        Definition.SortBy(1).Items.Add(New ExtendedComboItem("Importe", "A.Importe"))
        ' Items are zero-based, so 2 preselects the third entry, Nombre Fiscal, for the secondary
        ' sort; the first level sets no default.
        Definition.SortBy(1).DefaultIndex = 2

        Definition.AddColumn("A.Fecha")
        Definition.AddColumn("A.ID")
        Definition.AddColumn("A.Descripcion")
        Definition.AddColumn("A.FechaCierre")
        ' Aliases give the joined and computed columns stable names; without them D.Nombre and
        ' E.Nombre would both come out as Nombre.
        Definition.AddColumn("E.Nombre", "MotivoCierre")
        Definition.AddColumn("CASE A.TipoCliente WHEN 0 THEN B.NombreFiscal COLLATE Modern_Spanish_CI_AI ELSE C.NombreFiscal COLLATE Modern_Spanish_CI_AI END", "NombreFiscal")
        Definition.AddColumn("D.Nombre", "Estado")
        
        Definition.AddColumn("A.Probabilidad")
        Definition.AddColumn("A.Importe")
        Definition.AddColumn("A.FechaEstimada")

        Dim Report As New FrmReportWindow()

        Report.ReportDefinition = Definition
        ' The definition supplies the query, and the CrmOportunidades instance supplies the layout
        ' that renders it.
        Report.LocalReport = New CrmOportunidades()

        Report.ShowReport(MdiParent)

    End Sub

End Module
End Namespace
