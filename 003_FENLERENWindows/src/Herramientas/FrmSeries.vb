' Fills a settings form for series with template and printer choices and flags an empty
' description. At load time, outside the designer, it reads every row of the current schema's
' Plantillas table and sends each row by its type to the matching template combo box. It then
' lists each installed printer in all fifteen printer combo boxes. Two overridable hooks receive
' each template row and each printer name just before the built-in combo boxes get them, so a
' derived form can fill its own controls from the same pass. Validation events on the description
' box set or clear an error icon.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Herramientas
Partial Public Class FrmSeries
    Inherits BaseWindow

    ''' <summary>
    ''' Controls for the extra print and export settings: vouchers, bookings, cash-close receipts in
    ''' two formats, and the sales export path for accounting. The template and printer combo boxes
    ''' among them are filled by the loaders below.
    ''' </summary>
    Public WithEvents GbVales As System.Windows.Forms.GroupBox
    Public WithEvents CmbPrinterVales As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents CmbTemplateVales As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents Label4 As FENLEREN.Windows.BaseControls.Label
    Public WithEvents Label5 As FENLEREN.Windows.BaseControls.Label
    Public WithEvents CmbTemplateReservas As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents LblTemplateReservas As FENLEREN.Windows.BaseControls.Label
    Public WithEvents PnOtros As System.Windows.Forms.Panel
    Public WithEvents GbExportaContabilidad As System.Windows.Forms.GroupBox
    Public WithEvents TxtExportaVentas As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblExportaVentas As FENLEREN.Windows.BaseControls.Label
    Public WithEvents MainTabControl As System.Windows.Forms.TabControl
    Public WithEvents TbpAlmacen As System.Windows.Forms.TabPage
    Public WithEvents TbpTPV As System.Windows.Forms.TabPage
    Public WithEvents TlpTPV As System.Windows.Forms.TableLayoutPanel
    Public WithEvents PnReservas As System.Windows.Forms.Panel
    Public WithEvents GbReservas As System.Windows.Forms.GroupBox
    Public WithEvents PnOtrasConfiguraciones As System.Windows.Forms.Panel
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents TbpContabilidad As System.Windows.Forms.TabPage
    Public WithEvents LblPrinterReservas As FENLEREN.Windows.BaseControls.Label
    Public WithEvents CmbPrinterReservas As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents GbCierreA4 As System.Windows.Forms.GroupBox
    Public WithEvents CmbPrinterCierreA4 As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents CmbTemplateCierreA4 As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents Label8 As FENLEREN.Windows.BaseControls.Label
    Public WithEvents Label9 As FENLEREN.Windows.BaseControls.Label
    Public WithEvents GbCierreCaja As System.Windows.Forms.GroupBox
    Public WithEvents CmbPrinterCierre As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents CmbTemplateCierre As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents Label6 As FENLEREN.Windows.BaseControls.Label
    Public WithEvents Label7 As FENLEREN.Windows.BaseControls.Label

    Public Sub New()

        InitializeComponent()
        ' The check is skipped when the form is being built in the designer, so opening the form
        ' there does not run it.
        If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then Tools.Tools.VerifyDenied(Me.GetType())

    End Sub

#Region "Form overrides"

    Protected Overrides Sub OnLoad(e As EventArgs)

        ' Both loaders query the database or the print system, so they run only at real run time
        ' and not when the designer loads the form.
        If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then

            ' The combo boxes are filled before the base load logic runs, so that logic already
            ' sees the complete item lists.
            LoadTemplates()
            LoadPrinters()

        End If

        MyBase.OnLoad(e)

    End Sub

#End Region

#Region "Load components"

    Private Sub LoadTemplates()

        ' Every template is read in one query with no filter; sorting by type happens per row
        ' below.
        Using dr = GlobalCompoments.Preferences.CurrentConection.ExecuteRead($"SELECT ID, Nombre, Tipo FROM {GlobalCompoments.Preferences.CurrentSchema}.Plantillas")

            ' A null reader is treated as no rows, which leaves every template combo box empty.
            If Not dr Is Nothing Then

                While dr.Read()

                    ' The hook sees every row, including types that no case below handles, and
                    ' sees it before the built-in combo box does.
                    LoadTemplate(dr("Tipo"), dr("Nombre"), dr("ID"))

                    ' Sixteen template types each map to one combo box; a row with any other type
                    ' reaches only the hook. Each item keeps the template name for display and its
                    ' ID as the value.
                    Select Case CType(dr("Tipo"), TipoPlantillas)

                        Case TipoPlantillas.AlbaranDeCompra

                            ' Items are appended in reader order and never cleared, so each
                            ' template appears once only because this runs once per load.
                            CmbTemplateAlbCompra.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.AlbaranDeVenta

                            CmbTemplateAlbVenta.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.DevolucionDeCompra

                            CmbTemplateDevCompra.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.FacturaDeVenta

                            CmbTemplateFactVenta.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.MovimientoDeAlmacen

                            CmbTemplateMovAlmacen.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.PedidoDeCliente

                            CmbTemplatePedCli.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.PedidoAProveedor

                            CmbTemplatePedProv.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.PresupuestoDeVenta

                            CmbTemplatePresupVenta.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.Reserva

                            CmbTemplateReservas.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.Ticket

                            CmbTemplateTicket.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.TicketRegalo

                            CmbTemplateRegalo.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.TicketA4

                            CmbTemplateTicketA4.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.TraspasoDeAlmacen

                            CmbTemplateTraspasoAlm.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.Vale

                            CmbTemplateVales.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.CierreCaja

                            CmbTemplateCierre.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                        Case TipoPlantillas.CierreCajaA4

                            CmbTemplateCierreA4.Items.Add(New ExtendedComboItem(dr("Nombre"), dr("ID")))

                    End Select

                End While

            End If

        End Using

    End Sub

    ''' <summary>
    ''' Every combo box gets the same names in the same order; with three installed printers,
    ''' LoadPrinter is called three times and each of the fifteen lists ends with three entries.
    ''' </summary>
    Private Sub LoadPrinters()

        For Each PrinterName As String In PrinterSettings.InstalledPrinters

            LoadPrinter(PrinterName)

            CmbPrinterAlbCompra.Items.Add(PrinterName)
            CmbPrinterAlbVenta.Items.Add(PrinterName)
            CmbPrinterDevCompra.Items.Add(PrinterName)
            CmbPrinterFactVenta.Items.Add(PrinterName)
            CmbPrinterMovimientos.Items.Add(PrinterName)
            CmbPrinterPedCli.Items.Add(PrinterName)
            CmbPrinterPedProv.Items.Add(PrinterName)
            CmbPrinterPresupVenta.Items.Add(PrinterName)
            CmbPrinterTicket.Items.Add(PrinterName)
            CmbPrinterTicketA4.Items.Add(PrinterName)
            CmbPrinterTraspasos.Items.Add(PrinterName)
            CmbPrinterReservas.Items.Add(PrinterName)
            CmbPrinterVales.Items.Add(PrinterName)
            CmbPrinterCierre.Items.Add(PrinterName)
            CmbPrinterCierreA4.Items.Add(PrinterName)

        Next

    End Sub

    ''' <summary>
    ''' Empty by design in this class; an override gets each template's type, name and ID as text,
    ''' once per row, during load.
    ''' </summary>
    Protected Overridable Sub LoadTemplate(ByVal Tipo As TipoPlantillas, ByVal Nombre As String, ByVal ID As String)

    End Sub

    ''' <summary>
    ''' Empty here; an override gets each installed printer name once, in the same order the combo
    ''' boxes receive them.
    ''' </summary>
    Protected Overridable Sub LoadPrinter(ByVal Nombre As String)

    End Sub

#End Region

#Region "Validations"

    Private Sub TxtDescripcion_Validated(sender As Object, e As EventArgs) Handles TxtDescripcion.Validated

        ' Passing Nothing clears any message left by an earlier failed validation, so the icon
        ' goes away once the value is accepted.
        ErrorProvider.SetError(TxtDescripcion, Nothing)

    End Sub

    Private Sub TxtDescripcion_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails

        ' Only an empty value gets a message; other failure reasons set no error here.
        If e.FailReason = ValidationFailsReason.EmptyValue Then

            ' The negative padding moves the icon inside the box: with a 16-pixel icon the padding
            ' is -18, placing the icon 2 pixels in from the box's right edge.
            ErrorProvider.SetIconPadding(TxtDescripcion, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError(TxtDescripcion, "La descripción de la serie es obligatoria.")

        End If

    End Sub

#End Region

End Class
End Namespace
