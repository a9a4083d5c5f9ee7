' A form for maintaining towns: it fills the country list when it loads, and it shows an error
' icon beside the town-name or postal-code box when that box fails validation because it is empty.
' The same error is cleared once the box passes validation.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components

Namespace Maestros.Clientes
<BlockableForm("Clientes y Proveedores", "Gestión de Poblaciones")>
Public Class FrmPoblaciones

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The country list is filled before the base OnLoad runs, so it already holds its rows
        ' when the form's Load handlers see it.
        Me.CmbPais.LoadTable(IConn.DefaultConnection, "Main", "Paises", "Nombre")
        MyBase.OnLoad(e)
    End Sub

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoblacion.Validated, TxtCP.Validated
        ' Passing Nothing removes any message set by the ValidationFails handlers below.
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtPoblacion.ValidationFails
        If e.FailReason = ValidationFailsReason.NullValue Then
            ' A negative padding of the icon width minus 2 (for a 16-pixel icon, -18) draws the
            ' icon inside the box's right edge.
            ErrorProvider.SetIconPadding(TxtPoblacion, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtPoblacion, "Debe indicar un Nombre de Población.")
        End If

    End Sub

    Private Sub TxtCp_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCP.ValidationFails
        If e.FailReason = ValidationFailsReason.NullValue Then
            ErrorProvider.SetIconPadding(TxtCP, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtCP, "Debe indicar un Código Postal para la Población.")
        End If

    End Sub

End Class
End Namespace
