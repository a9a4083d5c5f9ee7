Imports FENLEREN.Data.Maestros

Namespace Movimientos.Ventas

Public Class DlgHistoricoPresupuestosClienteArticulo

    Private mCerrarAlCargar As Boolean = False

    Public Sub New(ByVal CodigoCliente As String, ByVal CodigoArticulo As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim Cliente As New Clientes.Clientes()
        Cliente.Read(CodigoCliente)
        Dim Articulo As New Articulos.Articulos()
        Articulo.Read(CodigoArticulo)

        ' Both lookups run first, so each missing record shows its own message. The dialog
        ' closes when it loads; the title and list are only filled when both records exist.
        If Not Cliente.Found Then
            MessageBox.Show("El Cliente Seleccionado no existe.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            mCerrarAlCargar = True
        End If

        If Not Articulo.Found Then
            MessageBox.Show("El Articulo Seleccionado no existe.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            mCerrarAlCargar = True
        End If

        If Not mCerrarAlCargar Then
            Me.Text = String.Format("HISTÓRICO PRESUPUESTOS CLIENTE: {0}        ARTÍCULO: {1}", Cliente.NombreFiscal, Articulo.Nombre)

            'Rellena el histórico de presupuestos del cliente para el artículo
            Cliente.FillHistPresupuestos(Me.LstDetalleVentas, CodigoArticulo)
        End If
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        If mCerrarAlCargar Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the dialog from any focused control. KeyCode drops modifier bits, so
    ''' Shift+Escape or Ctrl+Escape close it too.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New System.Windows.Forms.PreviewKeyDownEventArgs(keyData)

        If (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class

End Namespace
