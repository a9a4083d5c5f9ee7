Namespace Herramientas.Dialogos
''' <summary>
''' Shows a long error text (one line per fault, such as the rows an import skipped) in a read-only
''' box the user can scroll and copy, with the title the caller gives.
''' </summary>
Public Class DlgMensajeError
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtMensaje As System.Windows.Forms.TextBox
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button

    Public Sub New(ByVal Titulo As String, ByVal Mensaje As String)
        TxtMensaje = New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
                                                           .WordWrap = False, .Dock = DockStyle.Fill, .Text = Mensaje}
        BtnAceptar = New System.Windows.Forms.Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
        Me.Text = Titulo
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.Controls.Add(TxtMensaje)
        Me.Controls.Add(BtnAceptar)
        Me.AcceptButton = BtnAceptar
        Me.CancelButton = BtnAceptar
    End Sub

End Class
End Namespace
