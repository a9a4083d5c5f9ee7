' Form that shows an ErrorProvider message next to the name box when that box reports an empty
' value, and clears the message when the box raises Validated.
Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms
Imports Pribeza.Language

Namespace Maestros.Articulos
<BlockableForm("Articulos", "Gestión de Tipos de Tarifa")> _
Public Class FrmTarifas

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub


    '  -----------------------------------------------------------------------------------

#Region "Validaciones."
    ''' <summary>
    ''' Casts the sender rather than naming TxtNombre, so other controls can share this handler;
    ''' setting Nothing removes the icon.
    ''' </summary>
    Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles TxtNombre.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub
    '  -----------------------------------------------------------------------------------

    '  -----------------------------------------------------------------------------------
    ' TxtNombre
    Private Sub TxtNombre_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Only a null or empty name gets a message; other fail reasons leave the provider
        ' unchanged.
        Select Case e.FailReason
            Case ValidationFailsReason.NullOrEmptyString
                ' A negative padding of icon width plus 2 moves the icon inside the box's right
                ' edge, e.g. a 16-pixel icon gives -18.
                ErrorProvider.SetIconPadding(TxtNombre, -ErrorProvider.Icon.Width - 2)
                ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre para la Tarifa.")
        End Select
    End Sub
    '  -----------------------------------------------------------------------------------

#End Region
End Class
End Namespace
