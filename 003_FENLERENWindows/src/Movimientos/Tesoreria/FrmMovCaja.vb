' Edits cash-drawer movement records and prints a single movement as a ticket. The constructor
' adds a print button and fills the till and concept combos. Validation handlers use the
' ErrorProvider to require a concept, a till and a seller. A record whose CierreCaja is not empty
' loads with its controls disabled, and saving it is cancelled. Printing runs from the instance
' Print into the shared Print, which asks GetReport for the queries, fills a DataSet and sends the
' MovsCaja report to the given printer.
Imports System.ComponentModel
Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports Pribeza.Data
Imports FENLEREN.Windows.Maestros.Otros
Imports FENLEREN.Data.Common
Imports FENLEREN.Windows.Maestros.Tesoreria
Imports FENLEREN.Windows.Maestros.Contabilidad

Namespace Movimientos.Tesoreria
<BlockableForm("TPV", "Movimientos de Caja")>
Public Class FrmMovCaja

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        MainStrip.Items.Add(New ToolStripSeparator)

        ' The button shows only its image, and clicking it calls the instance Print overload
        ' below.
        Dim ToolStripButton As ToolStripItem = MainStrip.Items.Add("Imprimir", My.Resources.Printer, AddressOf Print)
        ToolStripButton.DisplayStyle = ToolStripItemDisplayStyle.Image
        ToolStripButton.ToolTipText = "Imprimir un justificante"

        ' Tills come from the current schema and concepts from the Main schema; the AfterEditValue
        ' handlers reload the same pairs.
        CmbCaja.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Cajas", "Nombre")
        CmbConcepto.LoadTable("Main", "Conceptos", "Descripcion")

    End Sub
    ''' <summary>
    ''' Instruimos el formulario par crear el Informe
    ''' </summary>
    Protected Overridable Overloads Sub Print(ByVal sender As Object, ByVal e As EventArgs)

        ' The printer is looked up from the current company's ticket series. If that lookup
        ' returns Nothing, the shared Print exits without printing.
        Print(TMovsCaja.ID, Cache.Plantillas.CachePlantillas.GetPrinter(GlobalCompoments.Preferences.CurrentEmpresa.SerieTicket, FENLEREN.Data.Maestros.Otros.TipoPlantillas.Ticket))
    End Sub

    ''' <summary>
    ''' Obligamos a informar el concepto para poder guardar los tiques
    ''' </summary>
    Private Sub CmbConcepto_Validating(sender As Object, e As CancelEventArgs) Handles CmbConcepto.Validating

        If CmbConcepto.SelectedIndex >= 0 Then

            ErrorProvider.SetError(CmbConcepto, Nothing)

        Else

            ' A padding of minus two icon widths, minus 2, draws the icon over the combo. A
            ' 16-pixel icon gives -34. The seller box uses one width instead, which gives -18.
            ErrorProvider.SetIconPadding(CmbConcepto, ErrorProvider.Icon.Width * -2 - 2)
            ErrorProvider.SetError(CmbConcepto, "Debe indicar un concepto para este movimiento de caja.")
            ' Cancelling keeps focus in the combo until a concept is chosen.
            e.Cancel = True

        End If

    End Sub
    ''' <summary>
    ''' Obligamos a informar el número de caja para poder guardar los tiques
    ''' </summary>
    Private Sub CmbCaja_Validating(sender As Object, e As CancelEventArgs) Handles CmbCaja.Validating

        If CmbCaja.SelectedIndex >= 0 Then

            ErrorProvider.SetError(CmbCaja, Nothing)

        Else

            ErrorProvider.SetIconPadding(CmbCaja, ErrorProvider.Icon.Width * -2 - 2)
            ErrorProvider.SetError(CmbCaja, "Debe indicar un número de caja este movimiento.")
            e.Cancel = True


        End If

    End Sub
    Private Sub TxtVendedor_Validated(sender As Object, e As EventArgs) Handles TxtVendedor.Validated

        ErrorProvider.SetError(TxtVendedor, Nothing)

    End Sub

    ''' <summary>
    ''' Only the Empty and InvalidId reasons set a message; any other reason leaves the current
    ''' error text unchanged.
    ''' </summary>
    Private Sub TxtVendedor_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails

        ErrorProvider.SetIconPadding(TxtVendedor, ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = ValidationFailsReason.Empty Then

            ErrorProvider.SetError(TxtVendedor, "Debe indicar un código de vendedor para el movimiento de caja")

        ElseIf e.FailReason = ValidationFailsReason.InvalidId Then

            ErrorProvider.SetError(TxtVendedor, "El código de vendedor indicado no existe")

        End If

    End Sub
    Protected Overrides Sub OnDBBeforeSave(e As DBSaveEventArgs)

        ' Saving is cancelled whenever the movement already has a cash-close value. The flag is
        ' set before the base call, so the base handler sees it.
        e.Cancel = TMovsCaja.CierreCaja <> String.Empty

        MyBase.OnDBBeforeSave(e)

    End Sub
    Protected Overrides Sub OnDBLoadFields(ByVal e As EventArgs)

        ' Every editable control and both commands depend on the same test, so a closed movement
        ' loads read-only. The test runs again on each load, so controls are re-enabled for open
        ' records.
        CmdSave.Enabled = TMovsCaja.CierreCaja = String.Empty
        CmdDelete.Enabled = TMovsCaja.CierreCaja = String.Empty

        TxtVendedor.Enabled = TMovsCaja.CierreCaja = String.Empty
        TxtFecha.Enabled = TMovsCaja.CierreCaja = String.Empty
        CmdBuscaVendedor.Enabled = TMovsCaja.CierreCaja = String.Empty
        CmbCaja.Enabled = TMovsCaja.CierreCaja = String.Empty
        CmbConcepto.Enabled = TMovsCaja.CierreCaja = String.Empty
        CmbTipo.Enabled = TMovsCaja.CierreCaja = String.Empty
        TxtImporte.Enabled = TMovsCaja.CierreCaja = String.Empty
        TxtObservaciones.Enabled = TMovsCaja.CierreCaja = String.Empty

        MyBase.OnDBLoadFields(e)

    End Sub
    Private Sub CmbConcepto_AfterEditValue(sender As Object, e As EventArgs) Handles CmbConcepto.AfterEditValue

        ' The list is reloaded after the concepts are edited so that it shows the new entries.
        CmbConcepto.LoadTable("Main", "Conceptos", "Descripcion")

    End Sub

    Private Sub CmbCaja_AfterEditValue(sender As Object, e As EventArgs) Handles CmbCaja.AfterEditValue

        CmbCaja.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Cajas", "Nombre")

    End Sub
    ''' <summary>
    ''' A missing printer or report ends the method silently. Only a failed data read shows a
    ''' message, which uses the connection's last error.
    ''' </summary>
    Public Overloads Shared Sub Print(ByVal ID As String, ByVal Settings As Printing.PrinterSettings)

        If Settings Is Nothing Then Exit Sub

        Dim ReportDef As ReportDefinition = GetReport(ID)

        If ReportDef Is Nothing Then Exit Sub

        Dim DS As DataSet = ReportDef.CreateDataSet(False, Nothing, True)

        If DS Is Nothing Then

            MessageBox.Show("Se ha producido un error al leer la base de datos:" & ControlChars.CrLf _
                            & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        ' Using disposes the report once it has been sent to the printer.
        Using CrystalReport As New Movimientos.Ventas.ReportFiles.MovsCaja

            Tools.Tools.SetDataSourceHelper(CrystalReport, DS)
            CrystalReport.PrintToPrinter(Settings, Settings.DefaultPageSettings, False)

        End Using

    End Sub

    Private Overloads Shared Function GetReport(ByVal ID As String) As ReportDefinition

        ' A record with an empty ID has nothing to print, so the method returns Nothing.
        If ID = String.Empty Then Return Nothing

        ' The ID is converted with ToSqlString because it is spliced directly into the query text.
        ID = DbFieldText.ToSqlString(ID)

        Dim ReportDef As New ReportDefinition(GlobalCompoments.Preferences.CurrentConection, Nothing)
        ' {0} becomes the current schema for MovsCaja and Vendedores. The LEFT JOINs keep the
        ' movement row even when it has no matching seller or concept.
        Dim Sql As String = "SELECT A.ID, Fecha, A.Caja, C.Descripcion AS Concepto, A.Importe, A.Observaciones, TipoMovimiento, B.ID + ' - ' + B.Nombre as Vendedor" & ControlChars.CrLf
        Sql &= "FROM {0}.MovsCaja A LEFT JOIN {0}.Vendedores B ON A.Vendedor = B.ID LEFT JOIN Main.Conceptos C ON A.Concepto = C.ID WHERE A.ID={1}"
        ReportDef.ReportTables.Add(New ReportDataSource(String.Format(Sql, GlobalCompoments.Preferences.CurrentSchema, ID), "MovsCaja"))

        ' The second table, Empresas, holds the row for the current user's company and is filtered
        ' the same way.
        Sql = "SELECT * FROM Main.Empresas WHERE ID = " & DbFieldText.ToSqlString(GlobalCompoments.Preferences.CurrentUser.Empresa)
        ReportDef.ReportTables.Add(New ReportDataSource(Sql, "Empresas"))

        Return ReportDef

    End Function

End Class
End Namespace
