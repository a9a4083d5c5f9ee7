' Modal dialog that asks for an order number and date, padding the number while it is validated
' and closing with OK only after every child control passes validation.
Imports Pribeza.WinForms

Namespace Movimientos.Ventas.Dialogos
Public Class DlgDatosPedido

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' New orders default to today's date.
        MyClass.TxtFecha.DateValue = Today

    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click

        MyClass.DialogResult = System.Windows.Forms.DialogResult.Cancel
        MyClass.Close()

    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click

        ' ValidateChildren runs each Validating handler, including TxtNumero's padding; if any
        ' control fails, the dialog stays open.
        If MyClass.ValidateChildren() Then
            MyClass.DialogResult = System.Windows.Forms.DialogResult.OK
            MyClass.Close()
        End If

    End Sub

    Private Sub TxtNumero_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNumero.Validating

        Dim numero As String = MyClass.TxtNumero.Text.Trim.Replace(" ", "")
        If numero <> String.Empty AndAlso Not numero.EndsWith(".") Then
            ' Example: " 12 34" becomes "1234", then "0000001234"; empty input and text ending in
            ' "." are kept unpadded.
            numero = numero.PadLeft(10, "0"c)
        End If
        MyClass.TxtNumero.Text = numero

    End Sub

    Private Sub TxtFecha_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFecha.Validated
        ' Clears the message left by an earlier failed validation.
        MyClass.ErrorProvider.SetError(MyClass.TxtFecha, String.Empty)
    End Sub

    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails

        ' Negative padding moves the icon over the control; a 16-pixel icon gives -34.
        MyClass.ErrorProvider.SetIconPadding(MyClass.TxtFecha, ErrorProvider.Icon.Width * -2 - 2)
        MyClass.ErrorProvider.SetError(MyClass.TxtFecha, "Debe indicar la fecha del nuevo pedido")

    End Sub

End Class
End Namespace
