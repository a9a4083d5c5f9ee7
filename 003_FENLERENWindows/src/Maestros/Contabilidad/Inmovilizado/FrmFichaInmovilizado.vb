Imports System.ComponentModel
Imports FENLEREN.Data.GlobalCompoments

Namespace Maestros.Contabilidad.Inmovilizado
Public Class FrmFichaInmovilizado

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        If Not LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
            ' The three account boxes share TPgc and take the company's account length.
            TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
            TxtCuenta.MaxLength = Preferences.CurrentEmpresa.PgcChars
            TxtCuentaAmortizacion.MaxLength = Preferences.CurrentEmpresa.PgcChars
            TxtCuentaGasto.MaxLength = Preferences.CurrentEmpresa.PgcChars
        End If

    End Sub

#Region "Validacion"

    ''' <summary>
    ''' Removes the message set on failure once the control validates.
    ''' </summary>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated, TxtNaturaleza.Validated, TxtGrupo.Validated, TxtTablaAmortizacion.Validated, TxtCuenta.Validated, TxtCuentaAmortizacion.Validated, TxtCuentaGasto.Validated, TxtProveedor.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsRequired Then
            ' Negative padding draws the icon inside the box's right edge; a 16-pixel icon gives -18.
            ErrorProvider.SetIconPadding(TxtNombre, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de elemento de inmovilizado.")
        End If
    End Sub

    Private Sub TxtRelacion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNaturaleza.ValidationFails, TxtGrupo.ValidationFails, TxtTablaAmortizacion.ValidationFails, TxtCuenta.ValidationFails, TxtCuentaAmortizacion.ValidationFails, TxtCuentaGasto.ValidationFails, TxtProveedor.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "El Código que ha indicado no existe en la base de datos.")
    End Sub

#End Region

End Class
End Namespace
