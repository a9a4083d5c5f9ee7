' Dialog that lists one customer's sales history for one article. The constructor reads both
' records, titles the window with their names and fills the list; if either record is missing it
' warns the user and hooks Load so the dialog closes as soon as it is shown. Escape closes it.
Imports WForms = System.Windows.Forms
Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Windows.Components

Namespace Movimientos.Ventas
Public Class DlgHistoricoClienteArticulo
    Inherits BaseDialog

    Public Sub New(ByVal CodigoCliente As String, ByVal CodigoArticulo As String)

        InitializeComponent()

        Dim oCliente As New Clientes()
        oCliente.Read(CodigoCliente)

        Dim oArticulo As New Articulos()
        oArticulo.Read(CodigoArticulo)

        ' The customer is checked first, so if both records are missing only the customer message
        ' appears.
        If Not oCliente.Found() Then
            MessageBox.Show("El Cliente Seleccionado no existe.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            AddHandler Me.Load, AddressOf CerrarAlCargar
            Exit Sub
        End If

        If Not oArticulo.Found() Then
            MessageBox.Show("El Articulo Seleccionado no existe.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            AddHandler Me.Load, AddressOf CerrarAlCargar
            Exit Sub
        End If

        Me.Text = String.Format("HISTÓRICO CLIENTE: {0}        ARTÍCULO: {1}", oCliente.NombreFiscal, oArticulo.Nombre)

        oCliente.FillHistVentas(Me.LstDetalleVentas, CodigoArticulo)

    End Sub

    ''' <summary>
    ''' Attached only when a record is missing; closes the dialog on its first Load.
    ''' </summary>
    Private Sub CerrarAlCargar(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New WForms.PreviewKeyDownEventArgs(keyData)

        ' After closing, the key still goes on to the base handler.
        If e.KeyCode = WForms.Keys.Escape Then Me.Close()

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


End Class
End Namespace
