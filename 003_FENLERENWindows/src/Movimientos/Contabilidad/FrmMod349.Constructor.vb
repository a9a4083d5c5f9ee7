' Partial definition of the Modelo 349 form that builds, in its constructor, a search report over
' intra-community invoices: issued and received invoices with TipoIva = 3, filtered by period,
' declaration type and operation date. The constructor also adds toolbar buttons for starting a
' new model and exporting the AEAT file. It locks the main form's date change for as long as this
' form is open, and OnFormClosed releases that lock. The operators grid handlers show a specific
' error text for each validation failure and clear it once the cell validates.
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Components
Imports System.Windows.Forms.DataVisualization.Charting
Imports FENLEREN.SII.Objetos
Imports System.Linq

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod349
    Inherits BaseWindow

    Private DC As New Dictionary(Of KeyDC, Operacion)

    Private DCAnt As New Dictionary(Of KeyDC, Operacion)

    Private WithEvents RP As Pribeza.Data.ReportDefinition

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Bloqueamos el cambio de fecha
        FrmInicio.LockDateChange()

        ' Se hace esto por si se restaura el ejercicio de trabajo.
        TxtEjercicio.Value = Preferences.CurrentEjercicio
        ' Both tables get the same year as the text box, so the model header and the operator
        ' detail work on the current working year.
        TModelo349.Ejercicio = Preferences.CurrentEjercicio
        TDetalleOperadores349.Ejercicio = Preferences.CurrentEjercicio

        ' Reset after the initial assignments above, so the form starts out unmodified.
        Modified = False

        MainStrip.Items.Add(New ToolStripSeparator)
        ' The button is given the name "BtnNuevoModelo" so it can be found later; clicking it runs
        ' IniciaBusqueda.
        MainStrip.Items.Add(New ToolStripButton("Nuevo Modelo", My.Resources.Vincular, AddressOf IniciaBusqueda, "BtnNuevoModelo"))

        MainStrip.Items.Add(New ToolStripButton("Exportar fichero para AEAT", My.Resources.aeat, AddressOf ExportAEAT))

        ' Definimos el reportDefinition para mostrar las operaciones intracomunitarias
        RP = New Pribeza.Data.ReportDefinition(Preferences.CurrentConection, "Operadores", Preferences.CurrentSchema, "OP")

        ' La consulta se articula en torno a dos SELECT unidos con un UNION ALL
        ' El primero para obtener los datos de las operaciones emitidas y el segundo para las recibidas
        RP.CustomQuery = $"SELECT 'FE' as Tipo, Ejercicio, ID, FechaOperacion AS Fecha, Nfra, ImporteBase, TipoIva, cliente AS CdTercero, ClNif AS Nif, ClNombreFiscal AS NombreFiscal, Pais, 0 As EsAcreedor
                                FROM {Preferences.CurrentSchema}.FacturasEmitidas
                                WHERE
	                                TipoIva = 3
                              UNION ALL
                                SELECT 'FR' as Tipo, Ejercicio, ID, FechaValor AS Fecha, Nfra, ImporteBase, TipoIva, Proveedor AS CdTercero, PRNif AS Nif, PRNombreFiscal AS NombreFiscal, Pais, EsAcreedor
                                FROM {Preferences.CurrentSchema}.FacturasRecibidas
                                WHERE
	                                TipoIva = 3
                               "
        RP.DataSetName = "comando"

        ' Definimos el filtro para buscar por periodicidad.
        Dim ElementosPeriodicidad() As String = {
            "Primer Trimestre", "Segundo Trimestre", "Tercer Trimestre", "Cuarto Trimestre",
            "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio",
            "Julio", "Agosto", "Septiembre", "Octubre",
            "Noviembre", "Diciembre"
        }

        ' Items 0 to 3 are the quarters and items 4 to 15 are January to December, so the selected
        ' index tells whether the period is a quarter or a month.
        Dim CmbPeriodo = RP.AddComboBoxFilter("Periodo", Pribeza.Data.SearchCondition.Equals, ElementosPeriodicidad, {""})
        CmbPeriodo.CanDelete = False
        CmbPeriodo.ResultType = Pribeza.WinForms.DbContentType.None
        CmbPeriodo.SelectedIndex = 0 ' Por defecto el Primer Trimestre
        CmbPeriodo.Skip = True

        Dim ElementosTipoDeclaracion() As String = {
            "Normal", "Complementaria", "Sustitutiva"
        }

        ' Defaults to "Normal", which is index 0 of the three declaration types.
        Dim CmbTipoDeclaracion = RP.AddComboBoxFilter("Tipo Declaración", Pribeza.Data.SearchCondition.Equals, ElementosTipoDeclaracion, {""})
        CmbTipoDeclaracion.CanDelete = False
        CmbTipoDeclaracion.ResultType = Pribeza.WinForms.DbContentType.None
        CmbTipoDeclaracion.SelectedIndex = 0 ' Por defecto Normal
        CmbTipoDeclaracion.Skip = True


        ' Definimos aquí los filtros para buscar por fecha de operación
        Dim FechaDesde = RP.AddDatePickerFilter("Desde Fecha",
                                                Pribeza.Data.SearchCondition.GreaterThanOrEqual, "OP.Fecha")

        ' Both date filters act on OP.Fecha. That alias is FechaOperacion for issued invoices and
        ' FechaValor for received ones, so a single range covers both halves of the UNION.
        Dim FechaHasta = RP.AddDatePickerFilter("Hasta Fecha",
                                                Pribeza.Data.SearchCondition.LessThanOrEqual, "OP.Fecha")

        FechaDesde.Hidden = False
        FechaHasta.Hidden = False

        ' The default range matches the default period. With working year 2024 and index 0 (first
        ' quarter), the range runs from 2024-01-01 to 2024-03-31.
        FechaDesde.Result = New DateTime(Preferences.CurrentEjercicio, 1, 1)
        FechaHasta.Result = New DateTime(Preferences.CurrentEjercicio, 3, 31)

        AddHandler RP.ResultPreview, AddressOf RPResultPreview

        AddHandler RP.FilterValueChanged, AddressOf RPFilterValueChanged

        ' Definimos el título de la ventana de resultados.
        RP.Title = "Busqueda de Datos para el Modelo."

        ' Columns are added in the same order and with the same aliases as the SELECT list of the
        ' custom query.
        RP.AddColumn("Tipo")
        RP.AddColumn("Ejercicio")
        RP.AddColumn("ID")
        RP.AddColumn("Fecha")
        RP.AddColumn("Nfra")
        RP.AddColumn("ImporteBase")
        RP.AddColumn("TipoIva")
        RP.AddColumn("CdTercero")
        RP.AddColumn("Nif")
        RP.AddColumn("NombreFiscal")
        RP.AddColumn("Pais")
        RP.AddColumn("EsAcreedor")

    End Sub

    ''' <summary>
    ''' The date lock is released before the base close logic runs.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        FrmInicio.UnlockDateChange()
        MyBase.OnFormClosed(e)
    End Sub

    Private Sub DgvOperadores_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvOperadores.CellValidationFails
        ' Each branch matches a failure reason together with a column. Any other combination
        ' leaves the cell's previous ErrorText unchanged.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NullValueNotAllowed AndAlso e.ColumnIndex = ClClave.ColumnIndex Then
            DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un número de Clave."
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.InvalidValueRequested AndAlso e.ColumnIndex = ClEsAcreedor.ColumnIndex Then
            DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Tiene que indicar un Tipo."
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.InvalidValueRequested AndAlso e.ColumnIndex = ClCdPais.ColumnIndex Then
            DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "No se ha encontrado el País proporcionado."
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NullValueNotAllowed AndAlso e.ColumnIndex = ClCdPais.ColumnIndex Then
            DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un código de País."

        End If
    End Sub

    Private Sub DgvOperadores_CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvOperadores.CellValidated
        ' Clears any message set by the validation-failure handler once the cell passes
        ' validation.
        DgvOperadores.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

End Class
End Namespace
