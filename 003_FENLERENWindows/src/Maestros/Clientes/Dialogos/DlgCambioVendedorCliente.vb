Namespace Maestros.Clientes.Dialogos
Public Class DlgCambioVendedorCliente

    Public Sub New(ByVal pCodVendedorViejo As String, ByVal pCodVendedorNuevo As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.TxtCodVendedorViejo.Text = pCodVendedorViejo
        Me.TxtCodVendedorNuevo.Text = pCodVendedorNuevo
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Only this handler returns OK, which the caller treats as confirmation to move the customers,
    ''' so any check that should block the change must run first.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Without a DialogResult specified on the OK button or in codebehind, ShowDialog() will return DialogResult.None.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
End Namespace
