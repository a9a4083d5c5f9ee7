' Shows the purchase history of one article from one supplier. The constructor reads both records,
' warns once for each one that is missing, sets the title and fills the list through the
' supplier's FillHistCompras. A missing record sets a flag that OnLoad checks to close the dialog
' as soon as it loads. Escape closes it from any control.
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Genericas
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Compras
Imports Pribeza
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Movimientos.Compras
Public Class DlgHistoricoProveedorArticulo

    ''' <summary>
    ''' Set in the constructor when either record is missing and read only in OnLoad.
    ''' </summary>
    Private NoEncontrado As Boolean

    Public Sub New(ByVal CodigoProveedor As String, ByVal CodigoArticulo As String)
        Me.InitializeComponent()
        Dim DtProveedor As New Data.Maestros.Clientes.Proveedores
        DtProveedor.EsAcreedor = False
        DtProveedor.Read(CodigoProveedor)
        Dim DtArticulo As New Data.Maestros.Articulos.Articulos
        DtArticulo.Read(CodigoArticulo)

        If DtProveedor.Found = False Then
            System.Windows.Forms.MessageBox.Show("El Proveedor Seleccionado no existe.", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Me.NoEncontrado = True
        End If
        If DtArticulo.Found = False Then
            System.Windows.Forms.MessageBox.Show("El Articulo Seleccionado no existe.", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Me.NoEncontrado = True
        End If
        ' The title and list are still built when a record was not found, before OnLoad closes the
        ' form.
        Me.Text = String.Format("HISTÓRICO PROVEEDOR: {0}        ARTÍCULO: {1}", DtProveedor.NombreFiscal, DtArticulo.Nombre)
        DtProveedor.FillHistCompras(Me.LstDetalleCompras, CodigoArticulo)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' The flag is checked after MyBase.OnLoad, so the Load event has already run before the
        ' dialog closes itself.
        If Me.NoEncontrado Then
            Me.Close()
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The event arguments strip the modifier bits from keyData, so Shift+Escape or Ctrl+Escape
        ' also close the dialog.
        Dim e As New System.Windows.Forms.PreviewKeyDownEventArgs(keyData)
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
        ' The base handler still runs after Close, so Escape is not marked as handled here.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
End Namespace
