' Modal dialog for a sales line. The tax combo is filled when the dialog is built, and Accept,
' Cancel or F5 set DialogResult and close the form, so the caller of ShowDialog can read the
' outcome.
Imports Pribeza.Data
Imports FENLEREN.Data
Imports System.Windows.Forms

Namespace Movimientos.CommonDialogs
Public Class DlgLineaVenta

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CmbIva.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Impuestos", "Nombre")

    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        ' Setting DialogResult before Close is what ShowDialog returns to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAccept.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim args As New PreviewKeyDownEventArgs(keyData)
        ' KeyCode drops the modifier bits, so Shift+F5 or Ctrl+F5 also accept. Returning True
        ' keeps the key from reaching the focused control.
        If args.KeyCode = Keys.F5 Then
            CmdAccept.PerformClick()
            Return True
        End If
        ' Every other key keeps its normal form handling.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class
End Namespace
