' Sets up and drives the purchase-return entry form. The constructor merges the toolbars and maps
' the detail grid's columns into a BasesGenerator. It then sizes and shows or hides columns
' according to the current company's preferences, fills the lookup combos and binds the print
' buttons to purchase-return templates. During a save, the form refuses an empty grid and
' recalculates totals before the header is written. It then stores the bases inside the same
' transaction and cancels the save if that fails. Article searches are filtered by the active
' tariff and warehouse.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Cache
Imports FENLEREN.Windows.Cache.Plantillas
Imports System.Data.SqlClient
Imports Pribeza.Data
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.SII.Extras

Namespace Movimientos.Compras
Partial Public Class FrmDevolucionesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

    Protected Friend WithEvents CmbIvaPortes As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblPortes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPortes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPaquetes As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPaquetes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblPeso As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPeso As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents Row51 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents CmdSearchTransporte As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtTransportista As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtTelfTransporte As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTransportista As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblTelfTransporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtSuDevolucion As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TDevolucionesCompra As FENLEREN.Data.Movimientos.Almacen.DevolucionesCompra
    Protected Friend WithEvents TLDevolucionCompra As FENLEREN.Data.Movimientos.Almacen.LDevolucionesCompra
    Protected Friend WithEvents ClLote As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUbicacion As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClCaducidad As Pribeza.WinForms.DGVDatePickerColumn
    Protected Friend WithEvents CmbMatricula As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblMatricula As System.Windows.Forms.Label
    Protected Friend WithEvents TsPrintMany As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ClPorte As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents LstFacturas As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClFechaFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNumeroFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClImporteFra As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents TxtTotalPortes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblTotalPortes As FENLEREN.Windows.BaseControls.TotalsTitle

    Protected WithEvents Bases As BasesGenerator
    ''' <summary>
    ''' Field initializers run before the constructor body, so this helper already exists, tied to
    ''' the purchase-return template type, when the constructor runs.
    ''' </summary>
    Protected WithEvents PrintHelper As PrintHelper = New PrintHelper(TipoPlantillas.DevolucionDeCompra)

    Public Sub New()
        AvoidCallStack = False
        ' This call is required by the designer.
        InitializeComponent()
        ' This runs after InitializeComponent because both strips must already exist, and it moves
        ' the SecondaryStrip items into MainStrip.
        ToolStripManager.Merge(SecondaryStrip, MainStrip)

        ' Add any initialization after the InitializeComponent() call.
        Dim requiredValues As New BasesRequiredValues
        ' Tells the generator which grid column holds each value it reads. The mapping must be
        ' complete before the generator is built on the next statement.
        With requiredValues
            .DGV = DgvArticulos
            .ClArticulo = ClArticulo
            .ClImporte = ClImporte
            .ClNeto = ClNeto
            .ClUdMedida = ClUndMedida
            .ClUnidades = ClUds
            .ClIva = ClIVA
            .ClAlmacen = ClAlmacen
            .ClCaducidad = ClCaducidad
            .ClDto1 = ClDto1
            .ClDto2 = ClDto2
            .ClDto3 = ClDto3
            .ClLote = ClLote
            .ClPorte = ClPorte
            .ClPrecio = ClPrecio
            .ClUbicacion = ClUbicacion
            .ClVariante = ClVariante
        End With

        ' OnDBAfterSave relies on this instance, so it must be created before any save can happen.
        Bases = New BasesGenerator(BasesGenerator.TipoDocumento.DevolucionesCompra, requiredValues)

        TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
        TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars
        ClUds.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        ' The summary cell is given the same precision separately so that the totals row matches
        ' the column. The cast throws InvalidCastException if the summary cell is not a
        ' DgvNumericCell.
        CType(ClUds.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        ClPrecio.Decimals = Preferences.CurrentEmpresa.DecimalesCompra

        ' The three checks show one discount column per configured discount. For example, a value
        ' of 2 shows Dto1 and Dto2 and hides Dto3, and 0 hides all three.
        ClDto3.Visible = Preferences.CurrentEmpresa.DescuentosCompra >= 3
        ClDto2.Visible = Preferences.CurrentEmpresa.DescuentosCompra >= 2
        ClDto1.Visible = Preferences.CurrentEmpresa.DescuentosCompra >= 1
        ClUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
        ClVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
        ClNombreVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
        ClLote.Visible = Preferences.CurrentEmpresa.GestionaLotes
        ClUbicacion.Visible = Preferences.CurrentEmpresa.UbicacionesCaoticas
        ClAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea
        ClNombreAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea
        ClCaducidad.Visible = Preferences.CurrentEmpresa.GestionaCaducidad

        ' Countries come from the "Main" schema, while taxes and units of measure come from the
        ' current company's schema.
        CmbPais.LoadTable("Main", "Paises", "Nombre")
        CmbIvaPortes.LoadTable(Preferences.CurrentSchema, "Impuestos", "Nombre")
        ClUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")
        CachePlantillas.TemplateToToolStrip(TipoPlantillas.DevolucionDeCompra, _
                                            CmdPrint, CmdPrintPreview, CmdExportPDF, CmdSendMail)

        ' Opening the form puts the cursor in the ID field.
        IDTextBox.Select()
    End Sub

    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        ' The form's own documents are loaded and the form is enabled before the base
        ' implementation runs.
        LoadDocuments()
        EnableForm()
        MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBBeforeSave(ByVal e As Pribeza.Data.DBSaveEventArgs)
        ' A count of 1 is still treated as having no detail lines. In that case the save is
        ' cancelled, and the base handler and total calculation are skipped.
        If DgvArticulos.Rows.Count <= 1 Then
            MessageBox.Show("La devolución debe contener alguna línea de detalle antes de ser grabado.")
            e.Cancel = True
        Else
            ' Totals are recomputed from the grid just before saving so the stored figures match
            ' the lines.
            CalculaTotales()
            MyBase.OnDBBeforeSave(e)
        End If
    End Sub

    Protected Overrides Sub OnDBAfterSave(ByRef e As Pribeza.Data.DBSaveEventArgs)
        ' Passing the save's transaction makes the bases write part of the same unit of work. A
        ' False result flips e.Cancel, and because e is ByRef that change reaches the caller.
        e.Cancel = Not Bases.Save(TDevolucionesCompra, e.Transaction)
        ' The message text is taken from the current connection's last recorded error.
        If e.Cancel Then MessageBox.Show("Se ha producido un error almacenando en la base de datos:" & ControlChars.NewLine & _
                                   FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, _
                                   "Error de escritura en DDBB", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' The base handler is called whether or not the bases save failed, and it receives the
        ' updated Cancel flag.
        MyBase.OnDBAfterSave(e)
    End Sub

    Private Sub TArticulos_SearchReady(ByVal sender As Object, ByVal e As Pribeza.Data.SearchReadyEventArgs) Handles TArticulos.SearchReady
        ' When no tariff is typed on the form, the supplier's own tariff is used instead. For
        ' example, an empty TxtTarifa with a supplier tariff of "T1" sends "T1" to the search.
        Dim s As String = TxtTarifa.Text
        If s = String.Empty Then s = TProveedores.Tarifa
        ' Both values go through ToSqlString before being placed into the search variables.
        ' RegenerateSQL then rebuilds the query so the new tariff and warehouse values take
        ' effect.
        e.Variables(0) = Pribeza.Data.DbFieldText.ToSqlString(s)
        e.Variables(1) = Pribeza.Data.DbFieldText.ToSqlString(TxtAlmacen.Text)
        e.RegenerateSQL()
    End Sub
End Class
End Namespace
