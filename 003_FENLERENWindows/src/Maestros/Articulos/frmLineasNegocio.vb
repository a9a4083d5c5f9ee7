Imports FENLEREN.Data.Maestros.Articulos
Imports Pribeza.WinForms
Imports Pribeza.Language

Namespace Maestros.Articulos
<FENLEREN.Windows.Components.BlockableForm("Articulos", "Gestión de Lineas de Negocio")> _
Public Class FrmLineasNegocio

    Public Sub New()
        MyBase.New()

        'Llamada requerida por el Diseñador Windows Forms
        InitializeComponent()

    End Sub

#Region "Validaciones de campos"

    'Validaciones de cambios (Despues de validar elimina el color de error)
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        'Descartamos posibles errores
        Me.ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    'Validado el nombre de la línea de negocio
    Private Sub TxtNombre_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Only a missing name sets an error here; other failure reasons leave the field unmarked.
        ' ClearErrorText removes the error once the field validates.
        If (e.FailReason = ValidationFailsReason.IsRequired) Then
            'La validación ha fallado porque es requerido so es más facil mandarlo ya mensaje
            Me.ErrorProvider.SetIconPadding(Me.TxtNombre, Me.ErrorProvider.Icon.Width * (-1) - 2)
            ' The negative padding set above (-18 for a 16-pixel icon) draws the error icon over
            ' the right end of the box instead of beside it.
            Me.ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un Nombre para la linea de negocio.")
        End If
    End Sub

#End Region

End Class
End Namespace
