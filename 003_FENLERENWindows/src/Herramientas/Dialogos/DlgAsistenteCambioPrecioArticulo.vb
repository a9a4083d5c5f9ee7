Namespace Herramientas.Dialogos
Public Class DlgAsistenteCambioPrecioArticulo

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        TxtRedondeo.Maxvalue = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
        ' Rounding can never exceed the company's sale decimals, and it defaults to that maximum.
        TxtRedondeo.Value = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta

    End Sub

    ''' <summary>
    ''' Limpia la Imagen del Error Provider de un Control.
    ''' </summary>
    ''' <param name="sender">Object, El Control en el que se está realizando la acción.</param>
    ''' <param name="e">System.EventArgs, argumentos del evento</param>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTarifa.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    ''' <summary>
    ''' Función que se ejecuta cuando un Cuadro de Texto no supera la validación.
    ''' </summary>
    ''' <param name="sender">Object. El Control que ha hecho saltar el evento.</param>
    ''' <param name="e">Pribeza.WinForms.ValidationFailsEventArgs. Argumentos del evento.</param>
    Private Sub TCampos_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTarifa.ValidationFails

        ' Negative padding of icon width plus 2 pixels draws the error icon inside the right edge
        ' of the text box.
        ErrorProvider.SetIconPadding(sender, -ErrorProvider.Icon.Width - 2)

        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Empty Then
            ErrorProvider.SetError(sender, "Este campo es obligatorio.")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotValid Then
            ErrorProvider.SetError(sender, "No se ha encontrado el código especificado.")
        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' The dialog stays open with its error icons until every child control validates.
        If ValidateChildren() Then
            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()

    End Sub

    Private Sub RbTarifa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbTarifa.CheckedChanged

        ' The price list code is mandatory only when the base price comes from a price list.
        ' Otherwise the code and any error icon are cleared so a leftover value or error is not
        ' carried into the result.
        TxtTarifa.IsRequired = RbTarifa.Checked

        If Not TxtTarifa.IsRequired Then
            TxtTarifa.Clear()
            ClearErrorText(TxtTarifa, New EventArgs)
        End If

    End Sub

End Class
End Namespace
