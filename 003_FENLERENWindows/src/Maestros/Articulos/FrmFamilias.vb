' Article-family form that ties its account boxes to the current company's account code length and
' reports field validation failures through ErrorProvider icons. Each failure handler places an
' icon with a message, and the shared Validated handler removes it once the field passes.
Imports System.ComponentModel
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments

Namespace Maestros.Articulos
<Components.BlockableForm("Articulos", "Gestión de Familias")> _
Public Class FrmFamilias
    Inherits Windows.Components.BaseWindow

    ''' <summary>
    ''' The design-time guard keeps the designer from reading company preferences while the form is
    ''' edited.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        If Not LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
            'La cuenta de contrapartida para la familia
            TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
            TxtCtaVentas.MaxLength = Preferences.CurrentEmpresa.PgcChars

            'Relación de la cuenta contable con la descripción de la cuenta relacionada
            TxtCtaVentas.AutoFill = True
        End If

    End Sub

    ''' <summary>
    ''' Setting the error to Nothing removes the icon left by an earlier failure.
    ''' </summary>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated, TxtCtaVentas.Validated, TxtCtaCompras.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails

        If e.FailReason = ValidationFailsReason.RequiredFieldFail Then
            ' A negative padding moves the icon inside the box; with a 16-pixel icon this is -18.
            ErrorProvider.SetIconPadding(Me.TxtNombre, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un Nombre de Familia.")
        End If

    End Sub

    ''' <summary>
    ''' Both account boxes get the same message whatever the fail reason.
    ''' </summary>
    Private Sub TxtContrapartida_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtCtaVentas.ValidationFails, TxtCtaCompras.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "El Código de cuenta que ha indicado no existe en la base de datos.")
    End Sub

End Class
End Namespace
