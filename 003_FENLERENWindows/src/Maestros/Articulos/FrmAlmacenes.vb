' Event handlers for the warehouse maintenance form. The name and document-series text boxes
' report problems through the ErrorProvider: a failure sets the message, and the control's
' Validated event clears it. Postal-code handling goes through TPoblaciones in three ways: typing
' a code looks up the town and province, entering the town combo loads its list, and F3 or the
' button opens a search whose result fills all three fields.
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Maestros.Articulos
''' -----------------------------------------------------------------------------
''' <summary>
''' Formulario de Gestión de Almacenes
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------
'''
<FENLEREN.Windows.Components.BlockableForm("Articulos", "Gestión de Almacenes")> _
Public Class FrmAlmacenes

#Region " Manejadores de Eventos "
    'Validar Nombre
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtNombre.Validated, _
                TxtSeriePedidoVenta.Validated, _
                TxtSeriePresupVenta.Validated, _
                TxtSerieAlbVenta.Validated, _
                TxtSerieFactVenta.Validated, _
                TxtSerieAlbCompra.Validated, _
                TxtSerieDevCompra.Validated, _
                TxtSerieDevCompra.Validated, _
                TxtSeriePedCompra.Validated, _
                TxtSerieTickets.Validated

        ' Validated only fires once Validating was not cancelled, so this removes a message left
        ' by CheckSeries or TxtNombre_ValidationFails once the value passes.
        Dim ctl As Control = CType(sender, Control)
        ErrorProvider.SetError(ctl, Nothing)

    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
        Handles TxtNombre.ValidationFails
        Dim ctl As Control = CType(sender, Control)
        ' A negative padding places the icon inside the box; with a 16-pixel icon the padding is
        ' -18.
        ErrorProvider.SetIconPadding(ctl, ErrorProvider.Icon.Width * -1 - 2)
        ErrorProvider.SetError(ctl, "Debe indicar un Nombre de Almacén.")
    End Sub
    ''' <summary>
    ''' Comprueba que el valor del codigo de serie es correcto. (fórmula numérica)
    ''' </summary>
    ''' <param name="sender">objeto que desencadena el evento</param>
    ''' <param name="e">Parámetro que expone el evento </param>
    ''' <remarks></remarks>
    Private Sub CheckSeries(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles TxtSerieDevCompra.Validating, _
                TxtSerieDevCompra.Validating, _
                TxtSeriePedCompra.Validating, _
                TxtSerieAlbCompra.Validating, _
                TxtSerieTickets.Validating, _
                TxtSeriePedidoVenta.Validating, _
                TxtSeriePresupVenta.Validating, _
                TxtSerieAlbVenta.Validating, _
                TxtSerieFactVenta.Validating
        ' ValidateSerie fills sMsg with the reason the formula was rejected, and that text is
        ' appended to the error message.
        Dim sMsg As String = String.Empty

        If Not FENLEREN.Data.Validations.Validations.ValidateSerie(sender.Text, sMsg) Then
            Me.ErrorProvider.SetError(sender, "Error de validación de la fórmula: " & vbCrLf & sMsg)
            Me.ErrorProvider.SetIconPadding(sender, -20)
            ' Cancelling keeps the focus in the box until the formula is valid, and ClearErrorText
            ' does not run for it.
            e.Cancel = True
        End If
    End Sub
    'Carga las poblaciones si hay algún código de postal introducido.
    Private Sub CmbPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
        ' With an empty postal code the town list is left as it is.
        If Me.TxtCP.Text <> String.Empty Then
            Me.TPoblaciones.LoadPoblaciones(Me.TxtCP.Text, DirectCast(Me.CmbPoblacion, Pribeza.WinForms.ComboBox))
        End If
    End Sub
    Private Sub TxtCP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCP.KeyDown
        ' F3 acts like the search button; suppressing the key stops it from reaching the text box.
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPobla_Click(Me.CmdSearchPobla, EventArgs.Empty)
        End If
    End Sub
    Private Sub TxtCP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCP.TextChanged
        ' The IsLoading check skips the lookup while the form fills its controls itself.
        If Not Me.IsLoading Then
            Me.TPoblaciones.GetPoblacion(TxtCP.Text, CmbPoblacion.Text, CmbProvincia.Text, Nothing)
        End If
    End Sub

    Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
        ' Validate runs the pending validation first, so a failing series box blocks the search.
        If Me.Validate Then
            Me.TxtCP.Select()
            Me.TPoblaciones.Search()
        End If
    End Sub

    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        ' The event is marked handled even when the search returns no item.
        e.Handled = True
        If Not e.Item Is Nothing Then
            With Me
                ' Subitems 1 to 3 hold the postal code, town and province.
                .TxtCP.Text = e.Item.SubItems(1).Text
                .CmbPoblacion.Text = e.Item.SubItems(2).Text
                .CmbProvincia.Text = e.Item.SubItems(3).Text
            End With
        End If
    End Sub
#End Region

End Class
End Namespace
