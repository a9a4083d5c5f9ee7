' Edits a user group: it merges both toolbars, flags a missing group name next to its text box,
' and opens the FrmBloqueos dialog for a group whose Id is set.
Imports FENLEREN.Windows.Herramientas.Dialogos

Namespace Herramientas
<FENLEREN.Windows.Components.BlockableForm("Herramientas", "Grupos de Usuarios")> Public Class FrmGruposUsuario

    Public Sub New()
        InitializeComponent()

        ' Moves the SecondaryStrip items into MainStrip so they appear as one toolbar.
        ToolStripManager.Merge(SecondaryStrip, MainStrip)
    End Sub

#Region " TxtNombre "

    Private Sub TxtNombre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        ' Setting an empty error string removes the error icon.
        ErrorProvider.SetError(TxtNombre, String.Empty)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Negative padding puts the icon inside the box's right edge; a 16-pixel icon gives -18.
        ErrorProvider.SetIconPadding(TxtNombre, ErrorProvider.Icon.Width * -1 - 2)
        ErrorProvider.SetError(TxtNombre, "Debe indicar una descripción de grupo")
    End Sub

#End Region

#Region " TsSecurity "

    Private Sub TsSecurity_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsSecurity.Click
        If TxtId.Text <> String.Empty Then
            ' Unsaved edits block the dialog.
            If Modified Then
                MessageBox.Show("Debe guardar los cambios antes de continuar.", "Se requiere grabar", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Using disposes the modal form after it closes.
                Using WinBloq As New FrmBloqueos(IDTextBox.Text, TxtNombre.Text, Nothing, Nothing)
                    WinBloq.ShowDialog()
                End Using
            End If
        End If
    End Sub

#End Region

End Class
End Namespace
