' Edits the date, title and notes of one stored document record. The constructor loads the record
' by ID into TDocumentos and fills the fields. It throws if the record cannot be read or no longer
' exists. Accept validates the fields, writes them back and updates the record, and closes with OK
' only when the update succeeds.
Namespace BaseControls
Friend Class DlgDatosDocumento

    Public Sub New(ByVal ID As String)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' A read failure throws the connection's last error, while a missing row first warns the
        ' user and then throws InvalidOperationException.
        If Not Me.TDocumentos.Read(ID) Then Throw Me.TDocumentos.ICONN.LastErrorMsg
        If Not Me.TDocumentos.Found() Then
            MessageBox.Show("No se ha encontrado el documento seleccionado. Quizás lo haya eliminado otro usuario.", "No se encuentra el documento.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Throw New System.InvalidOperationException()
        End If
        Me.TxtFecha.DateValue = Me.TDocumentos.Fecha
        Me.TxtTitulo.Text = Me.TDocumentos.Descripcion
        Me.TxtNotas.Text = Me.TDocumentos.Notas
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' KeyCode drops the modifier bits, so Shift+F5 or Ctrl+F5 also presses Accept.
        Select Case New KeyEventArgs(keyData).KeyCode
            Case Keys.F5
                Me.CmdAceptar.PerformClick()
                Return True
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub CmdCancelar_Click( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles CmdCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdAceptar_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles CmdAceptar.Click
        ' A field that fails validation keeps the dialog open with its error icon shown, and
        ' nothing is written.
        If MyBase.ValidateChildren Then
            Me.TDocumentos.Fecha = Me.TxtFecha.DateValue.Value
            Me.TDocumentos.Descripcion = Me.TxtTitulo.Text
            Me.TDocumentos.Notas = Me.TxtNotas.Text

            ' A failed update leaves the dialog open with its edits, so the user can retry or
            ' cancel.
            If Not Me.TDocumentos.Update() Then
                Tools.ShowDbErrorMessage()
                Return
            End If
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Field_Validated( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
     Handles TxtFecha.Validated, TxtTitulo.Validated
        ' Removes the icon that the ValidationFails handlers set.
        Me.ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtFecha_ValidationFails( _
        ByVal sender As Object, _
        ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
        Handles TxtFecha.ValidationFails
        ' Negative padding draws the icon over the field's right edge instead of beside it.
        Me.ErrorProvider.SetIconPadding(CType(sender, Control), -40)
        Me.ErrorProvider.SetError(CType(sender, Control), "La fecha introducida no es válida")
    End Sub

    Private Sub TxtTitulo_ValidationFails( _
        ByVal sender As Object, _
        ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
        Handles TxtTitulo.ValidationFails
        Me.ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        Me.ErrorProvider.SetError(CType(sender, Control), "Debe indicar un título de documento")
    End Sub

End Class
End Namespace
