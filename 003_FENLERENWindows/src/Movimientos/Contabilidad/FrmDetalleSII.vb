Namespace Movimientos.Contabilidad
Public Class FrmDetalleSII

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CmdDelete.Visible = False

    End Sub

    ''' <summary>
    ''' Always refuses deletion; the delete button is also hidden.
    ''' </summary>
    Public Overrides Function Delete() As Boolean
        Return False
    End Function

End Class
End Namespace
