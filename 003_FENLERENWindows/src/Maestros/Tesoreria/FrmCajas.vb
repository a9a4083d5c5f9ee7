Imports System.ComponentModel
Imports FENLEREN.Data.GlobalCompoments

Namespace Maestros.Tesoreria
''' <summary>
''' Each box on this cash-desk form gets its own error message and clears it once it passes. The
''' constructor sets the account code length for the lookup and for each account box.
''' </summary>
Public Class FrmCajas

    Public Sub New()
        InitializeComponent()

        ' Company preferences are read only at run time. While the form is built for the designer,
        ' the lookup and the boxes keep their designer settings.
        If Not LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
            ' Account codes take the length the company gives its chart of accounts.
            TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
            For Each Txt As FENLEREN.Windows.BaseControls.TextBox In {TxtCtaEfectivo, TxtCtaTarjeta, TxtCtaOtros, TxtCtaVales, TxtCtaTalon}
                Txt.MaxLength = Preferences.CurrentEmpresa.PgcChars
                Txt.AutoFill = True
            Next
        End If
    End Sub

    Private Sub TxtDescripción_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripción.ValidationFails
        ' A padding of -20 draws the error icon over the box's right edge instead of beside it.
        ' The message stays until ClearErrorText removes it.
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "Debe indicar una descripción para la caja")
    End Sub

    ''' <summary>
    ''' One handler serves all five account boxes. The sender is the box whose code failed, so the
    ''' icon lands on that box.
    ''' </summary>
    Private Sub TxtCuenta_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
        Handles TxtCtaEfectivo.ValidationFails, TxtCtaTarjeta.ValidationFails, TxtCtaOtros.ValidationFails, TxtCtaVales.ValidationFails, TxtCtaTalon.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "El Código de cuenta que ha indicado no existe en la base de datos.")
    End Sub

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtDescripción.Validated, TxtCtaEfectivo.Validated, TxtCtaTarjeta.Validated, TxtCtaOtros.Validated, TxtCtaVales.Validated, TxtCtaTalon.Validated
        ' Passing Nothing to SetError removes the icon from the box that has just validated,
        ' whichever of the six it is.
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub
End Class
End Namespace
