' Sets up the window that takes checked purchase orders from one list group (one supplier) into a
' lines grid, from which purchase delivery notes are built. The constructor sets column decimals
' and visibility from company preferences, then hands the grid columns to a BasesGenerator. The
' first order search runs when the window is shown, and the next button loads the checked orders
' only when they all share one group. Shortcut keys depend on which panel is showing, and entering
' the grid or a row refreshes stock info for that row.
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Tools
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Components
Imports CrystalDecisions.CrystalReports.Engine
Imports FENLEREN.SII.Tools
Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls
Imports Microsoft.VisualBasic
Imports Pribeza.Language
Imports System.Linq
Imports Pribeza

Namespace Movimientos.Compras
Partial Public Class FrmPasaPedidoCompra
    Inherits Pribeza.Language.LanguageForm

    ''' <summary>
    ''' These collections are ReadOnly, so the field always points to the same instance while its
    ''' contents can still change.
    ''' </summary>
    ReadOnly Pedidos As New Dictionary(Of String, Common.Tuple(Of Byte(), String))
    ReadOnly HeadKeys As New Dictionary(Of Integer, DataRow)
    Dim RD As Pribeza.Data.ReportDefinition
    Dim AvoidCallStack As Boolean = False
    ReadOnly Audio As New Microsoft.VisualBasic.Devices.Audio()

    Public WithEvents CmdVolver As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdFinalizar As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdAll As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmbRegimenIva As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblRegimenIva As FENLEREN.Windows.BaseControls.Label
    Public WithEvents CmdNone As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ClIDVariante As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClUbicacion As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
    Protected Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LayOutAlbaranes As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LstPreview As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClAlbaranPedidos As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAlbaranImporte As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents DgvTitle1 As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents ClChecksum As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClAlbaranDtoGen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAlbaranDtoPp As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAlbaranRappel As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAlbaranBase As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAlbaranImpuesto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Protected Friend WithEvents ClCancelado As Pribeza.WinForms.DGVCheckBoxColumn
    Protected Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
    Protected Friend WithEvents TPedidos As FENLEREN.Data.Movimientos.Almacen.PedidosAProveedor
    Protected Friend WithEvents CldLineaPedido As Pribeza.WinForms.DGVTextBoxColumn
    Public WithEvents CmdFilter As System.Windows.Forms.ToolStripDropDownButton

    ''' <summary>
    ''' The designer must build the controls first, because every later step sets properties on
    ''' them.
    ''' </summary>
    Public Sub New()


        ' Llamada necesaria para el Diseñador.
        InitializeComponent()


        'SE COMPRUEBA EL NIVEL DE ACCESO
        VerifyDenied(Me.GetType())
        ' TxtMultiplicador gets its decimals before its value, so the starting value of 1 is shown
        ' with the company's unit precision.
        TxtFecha.DateValue = [Date].Today()
        TxtMultiplicador.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        TxtMultiplicador.Value = 1
        CldUdsPedido.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        CldUdsPendiente.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        CldUdsServido.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        CldUdsServir.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        CldPvp.Decimals = Preferences.CurrentEmpresa.DecimalesCompra
        ' The summary cells are cast and set one by one because their decimals are separate from
        ' their column's decimals.
        DirectCast(CldUdsPedido.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        DirectCast(CldUdsPendiente.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        DirectCast(CldUdsServido.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
        DirectCast(CldUdsServir.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades

        'VISIBILIDAD CONFIGURABLE EN FUNCION DE PARAMETROS EMPRESA
        CldDto3.Visible = Preferences.CurrentEmpresa.DescuentosCompra > 2
        ' DescuentosCompra counts the discount columns in use. With 2, Dto1 and Dto2 are shown and
        ' Dto3 is hidden, and with 0 all three are hidden.
        CldDto2.Visible = Preferences.CurrentEmpresa.DescuentosCompra > 1
        CldDto1.Visible = Preferences.CurrentEmpresa.DescuentosCompra > 0
        ClLote.Visible = Preferences.CurrentEmpresa.GestionaLotes
        ClFechaCad.Visible = Preferences.CurrentEmpresa.GestionaCaducidad
        ClUbicacion.Visible = Preferences.CurrentEmpresa.UbicacionesCaoticas
        ClAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea
        ClNombreAlmacen.Visible = Preferences.CurrentEmpresa.AlmacenPorLinea
        ' When the warehouse is chosen per line, the warehouse column carries it, so the header
        ' warehouse box becomes optional.
        TxtAlmacen.IsRequired = Not Preferences.CurrentEmpresa.AlmacenPorLinea

        'SE CREA EL BASESGENERATOR PARA LAS TABLAS DE BASES INTERNAS
        Dim newBase As New BasesRequiredValues()
        ' The generator gets the pending units column as its maximum and the units to serve column
        ' as its quantity, so bases follow what is being served, not what was ordered.
        newBase.ClCancelado = ClCancelado
        newBase.ClUnidadesMax = CldUdsPendiente
        newBase.ClFiltro = ClChecksum
        newBase.DGV = DgvArticulos
        newBase.ClArticulo = CldArticulo
        newBase.ClImporte = CldImporte
        newBase.ClNeto = CldNeto
        newBase.ClUdMedida = ClUdMedida
        newBase.ClUnidades = CldUdsServir
        newBase.ClIva = CldIVA
        newBase.ClPorte = CldPortes
        newBase.ClLote = ClLote
        newBase.ClUbicacion = ClUbicacion
        newBase.ClVariante = ClIDVariante
        newBase.ClAlmacen = ClAlmacen
        newBase.ClCaducidad = ClFechaCad
        newBase.ClPrecio = CldPvp
        newBase.ClDto1 = CldDto1
        newBase.ClDto2 = CldDto2
        newBase.ClDto3 = CldDto3
        ' The generator is created only after every column above is assigned.
        ' The bases are saved with the purchase delivery notes this window makes (BasesAlbaranesCompra).
        Bases = New BasesGenerator(BasesGenerator.TipoDocumento.AlbaranCompra, newBase)

        ' The unit of measure column takes its choices from the Nombre field of the UnidMedidas
        ' table in the current schema.
        ClUdMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")

        ' The report definition is set up last, after all columns are configured.
        ConfigureReportDefinition()

    End Sub

#Region "Dispose"

    <Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing one of the tables throws.
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                    components = Nothing
                End If
                ' Each table is set to Nothing after release, so a second Dispose call skips it.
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

    Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
        ' The report definition is released when the window closes, not in Dispose, and cleared so
        ' this method never releases it twice.
        If RD IsNot Nothing Then
            RD.Dispose()
            RD = Nothing
        End If
        MyBase.OnFormClosed(e)
    End Sub

#End Region

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The key data is wrapped so that KeyCode drops modifiers. Shift+F5 therefore acts the
        ' same as F5.
        Dim e As New PreviewKeyDownEventArgs(keyData)
        ' Shortcut meaning depends on the panel. On the selection panel F5 means next, and on the
        ' lines view it means finish.
        If Me.PnSelecciona.Visible Then
            If e.KeyCode = Keys.F3 Then
                CmdSearchPedidos.PerformClick()
                Return True
            ElseIf e.KeyCode = Keys.F5 Then
                CmdSiguiente.PerformClick()
                Return True
            ElseIf e.KeyCode = Keys.Escape Then
                ' Escape only closes the window from the selection panel. On the lines view it
                ' goes to the base handler.
                Me.Close()
                Return True
            End If
        Else
            If e.KeyCode = Keys.F5 Then
                CmdFinalizar.PerformClick()
                Return True
            ElseIf e.KeyCode = Keys.F8 Then
                CmdAll.PerformClick()
                Return True
            ElseIf e.KeyCode = Keys.F4 Then
                CmdNone.PerformClick()
                Return True
            End If
        End If
        ' Any key not handled above goes to the base form, which keeps normal control navigation.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        ' The first search runs only while the order selection panel is showing. The search button
        ' passes True instead. It asks whether the lines panel is hidden: Mono raises Shown inside Show,
        ' before the window's tab is visible, so neither panel counts as visible yet.
        If Not Me.PnCreaAlbaran.Visible Then
            Busca(False)
        End If
    End Sub

    Private Sub CmdSearchPedidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearchPedidos.Click
        Busca(True)
    End Sub

    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        ' The result is set before closing so that a caller showing this window modally reads
        ' Cancel.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSiguiente.Click

        ' keys gathers the text of each checked item, which LoadPedidos takes as the order keys.
        Dim keys As New List(Of String)
        Dim currentGroup As String = Nothing
        For Each index As Integer In LstPedidos.VirtualCheckedIndices
            keys.Add(LstPedidos.GetVirtualItem(index).Text)
            ' The first checked item fixes the group, and every later one is compared with it. For
            ' checked items in groups A, A, B, the third one shows the message and nothing is
            ' loaded.
            If (currentGroup Is Nothing) Then
                currentGroup = CStr(LstPedidos.GetVirtualGroupId(index))
            End If
            If (currentGroup.Equals(LstPedidos.GetVirtualGroupId(index)) = False) Then
                MessageBox.Show("Ha seleccionado pedidos de proveedores distintos. Corrija antes de continuar.", _
                                "Selección incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Next
        ' An empty selection stops here, so LoadPedidos never gets an empty array.
        If (keys.Count = 0) Then
            MessageBox.Show("No ha seleccionado ningún pedido!", "Pedido Incompleto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        LoadPedidos(keys.ToArray())

    End Sub

    ''' <summary>
    ''' This keeps the next button in step with the checks. For example, it is disabled with no
    ''' checks or mixed groups, and enabled with one or more checks in one group.
    ''' </summary>
    Private Sub LstPedidos_ItemChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPedidos.VirtualCheckChanged
        Dim currentGroup As String = Nothing
        For Each index As Integer In LstPedidos.VirtualCheckedIndices
            If (currentGroup Is Nothing) Then
                currentGroup = CStr(LstPedidos.GetVirtualGroupId(index))
            End If
            If (currentGroup.Equals(LstPedidos.GetVirtualGroupId(index)) = False) Then
                CmdSiguiente.Enabled = False
                Exit Sub
            End If
        Next
        ' currentGroup stays Nothing only when no item is checked.
        CmdSiguiente.Enabled = (currentGroup IsNot Nothing)
    End Sub

    Private Sub DgvArticulos_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles DgvArticulos.Enter
        ' Entering the grid does not change the row, so the current row is used here. A row change
        ' passes its own index through RowEnter.
        UdpateStockInfo(DgvArticulos.Row)
    End Sub

    Private Sub DgvArticulos_RowEnter(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvArticulos.RowEnter
        UdpateStockInfo(e.RowIndex)
    End Sub

    Private Sub DgvArticulos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvArticulos.CellValidated
        ' Once a cell passes validation, any error text on it is cleared, which removes the grid's
        ' error mark.
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

End Class
End Namespace
