' Sets up a dialog that turns sales orders into delivery-note documents. The constructor takes
' decimal places and column visibility from the current company's preferences. It then binds the
' line grid's columns to a BasesGenerator for the Albaranes document type. Keyboard shortcuts fire
' toolbar buttons, and the set of shortcuts depends on whether the selection panel or the creation
' panel is showing. Showing the dialog starts an order search at once. Closing and disposing
' release the report definition and the header and line tables.
Imports System.ComponentModel
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Windows.Components
Namespace Movimientos.Ventas
Partial Public Class FrmPasaPedidoVenta
    Inherits BaseDialog

    Protected Friend WithEvents LblNombreComercial As BaseControls.Label
    Protected Friend WithEvents LblNombreFiscal As BaseControls.Label
    Protected Friend WithEvents StripDatos As ToolStrip
    Protected Friend WithEvents CmdVolver As ToolStripButton
    Protected Friend WithEvents CmdFinalizar As ToolStripButton
    Protected Friend WithEvents CmdAll As ToolStripButton
    Protected Friend WithEvents CmdLotear As ToolStripButton
    Protected Friend WithEvents CmbRegimenIva As BaseControls.ComboBox
    Protected Friend WithEvents LblRegimenIva As BaseControls.Label
    Protected Friend WithEvents CmdNone As ToolStripButton
    Protected Friend WithEvents CmdUdsAlmacen As ToolStripButton
    Protected Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Protected Friend WithEvents ClIDVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUbicacion As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents CldCoste As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents TArticulos As Data.Maestros.Articulos.Articulos

    Protected Friend WithEvents Row03 As TableLayoutPanel
    Protected Friend WithEvents LayOutAlbaranes As TableLayoutPanel
    Protected Friend WithEvents LstPreview As BaseControls.ListView
    Protected Friend WithEvents ClAlbaranPedidos As ColumnHeader
    Protected Friend WithEvents ClAlbaranImporte As ColumnHeader
    Protected Friend WithEvents ClAlbaranAnticipo As ColumnHeader
    Protected Friend WithEvents DgvTitle1 As BaseControls.DgvTitle
    Protected Friend WithEvents ClChecksum As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClAlbaranDtoGen As ColumnHeader
    Protected Friend WithEvents ClAlbaranDtoPp As ColumnHeader
    Protected Friend WithEvents ClAlbaranRappel As ColumnHeader
    Protected Friend WithEvents ClAlbaranBase As ColumnHeader
    Protected Friend WithEvents ClAlbaranImpuesto As ColumnHeader
    Protected Friend WithEvents TAlmacenes As Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClCancelado As Pribeza.WinForms.DGVCheckBoxColumn
    Protected Friend WithEvents CldLineaPedido As Pribeza.WinForms.DGVTextBoxColumn


    Public WithEvents CmdFilter As System.Windows.Forms.ToolStripDropDownButton

    Dim Pedidos As New Dictionary(Of String, Data.Common.Tuple(Of Byte(), Decimal, String))
    Dim HeadKeys As New Dictionary(Of Integer, DataRow)
    Dim Audio As New Devices.Audio
    Public Sub New()
        InitializeComponent()
        ' The designer also runs this constructor, and at design time there is no current company
        ' in Preferences, so all preference-driven setup is skipped there.
        If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then

            TxtFecha.DateValue = Today
            TxtMultiplicador.Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ' The multiplier starts at 1, with as many decimals as the company allows for units.
            TxtMultiplicador.Value = 1
            CldUdsPedido.Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            CldUdsPendiente.Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            CldUdsServido.Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            CldUdsServir.Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            CldPvp.Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
            ' The footer summary cells carry their own Decimals, apart from their columns. Without
            ' these casts, totals would keep the default format even when the column values are
            ' rounded to the company's unit decimals.
            DirectCast(CldUdsPedido.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            DirectCast(CldUdsPendiente.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            DirectCast(CldUdsServido.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            DirectCast(CldUdsServir.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades

            ' DescuentosVenta is the number of discount columns to show. For example, 2 shows
            ' CldDto1 and CldDto2 and hides CldDto3, and 0 hides all three.
            CldDto3.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.DescuentosVenta > 2
            CldDto2.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.DescuentosVenta > 1
            CldDto1.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.DescuentosVenta > 0
            CmdLotear.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
            ClLote.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
            ClFechaCad.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad
            ClUbicacion.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
            ClAlmacen.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
            ClNombreAlmacen.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
            ClVariante.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            ClUdMedida.Visible = Data.GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida

            ' The header warehouse is mandatory only when the warehouse is not chosen per line.
            ' When AlmacenPorLinea is on, the per-line ClAlmacen and ClNombreAlmacen columns are
            ' shown instead.
            TxtAlmacen.IsRequired = Not Data.GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea

            ' Maps each grid column to the role the generator reads it for. Pending units act as
            ' the upper limit on the units to serve. ClChecksum is the filter column. The variant
            ' role uses the ID column ClIDVariante, not the displayed ClVariante.
            Dim VRequired As New Data.Movimientos.Almacen.BasesRequiredValues
            With VRequired
                .ClCancelado = ClCancelado
                .ClUnidadesMax = CldUdsPendiente
                .ClFiltro = ClChecksum
                .DGV = DgvArticulos
                .ClArticulo = CldArticulo
                .ClImporte = CldImporte
                .ClNeto = CldNeto
                .ClUdMedida = ClUdMedida
                .ClUnidades = CldUdsServir
                .ClIva = CldIVA
                .ClCoste = CldCoste
                .ClLote = ClLote
                .ClUbicacion = ClUbicacion
                .ClVariante = ClIDVariante
                .ClAlmacen = ClAlmacen
                .ClCaducidad = ClFechaCad
                .ClPrecio = CldPvp
                .ClDto1 = CldDto1
                .ClDto2 = CldDto2
                .ClDto3 = CldDto3
            End With
            ' Built after the column map is complete, because the generator receives the filled
            ' VRequired. The map must exist before Bases is assigned.
            Bases = New Data.Movimientos.Almacen.BasesGenerator(Data.Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, VRequired)
            ' Fills the unit-of-measure column's choices from the UnidMedidas table of the current
            ' schema, showing its Nombre field.
            ClUdMedida.LoadTable(Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            ConfigureReportDefinition()
        End If
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                    components = Nothing
                End If
                If Lineas IsNot Nothing Then
                    Lineas.Dispose()
                    Lineas = Nothing
                End If
                If Cabeceras IsNot Nothing Then
                    Cabeceras.Dispose()
                    Cabeceras = Nothing
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Comands"
    ''' <summary>
    ''' Shortcuts depend on the visible panel. With PnSelecciona showing, F3 searches, F5 moves on
    ''' and Esc closes. Otherwise F5 finishes, F4 clears, Ctrl+F8 and F8 fill quantities, and F9
    ''' assigns lots. Returning True keeps the key from reaching the focused control. Any other key
    ''' goes to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' The event-args object is used only to split keyData into a KeyCode and its modifier
        ' flags.
        Dim KEvent As New PreviewKeyDownEventArgs(keyData)
        If PnSelecciona.Visible Then
            If KEvent.KeyCode = Keys.F3 Then
                CmdSearchPedidos.PerformClick()
                Return True
            ElseIf KEvent.KeyCode = Keys.F5 Then
                CmdSiguiente.PerformClick()
                Return True
            ElseIf KEvent.KeyCode = Keys.Escape Then
                Close()
                Return True
            End If
        Else
            If KEvent.KeyCode = Keys.F5 Then
                CmdFinalizar.PerformClick()
                Return True
            ElseIf KEvent.KeyCode = Keys.F4 Then
                CmdNone.PerformClick()
                Return True
            ElseIf KEvent.KeyCode = Keys.F8 AndAlso KEvent.Control Then
                CmdUdsAlmacen.PerformClick()
                Return True
            ElseIf KEvent.KeyCode = Keys.F8 Then
                CmdAll.PerformClick()
                Return True
            ElseIf KEvent.KeyCode = Keys.F9 Then
                CmdLotear.PerformClick()
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Protected Overrides Sub OnShown(e As EventArgs)
        If Not DesignMode Then
            ' Shows the order search as soon as the dialog opens. This automatic search passes
            ' False, while the search button passes True. It asks whether the lines panel is hidden:
            ' Mono raises Shown inside Show, before the window is visible, so neither panel counts as
            ' visible yet.
            If Not PnCreaAlbaran.Visible Then Busca(False)
        End If

    End Sub
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        ' The report definition is released once the form has closed, and RD is set to Nothing so
        ' it is not disposed twice.
        If RD IsNot Nothing Then
            RD.Dispose()
            RD = Nothing
        End If
        MyBase.OnFormClosed(e)
    End Sub

    Private Sub CmdSearchPedidos_Click(sender As Object, e As EventArgs) Handles CmdSearchPedidos.Click
        Busca(True)
    End Sub

    Private Sub CmdCancelar_Click(sender As Object, e As EventArgs) Handles CmdCancelar.Click
        ' DialogResult is set to Cancel explicitly before closing, so the caller reads Cancel no
        ' matter how the form's result was set before.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
#End Region


End Class
End Namespace
