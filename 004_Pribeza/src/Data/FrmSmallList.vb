Namespace Data
    ''' <summary>
    ''' Lista pequeña de resultados de <see cref="ReportDefinition.ToSmallList"/>. La primera
    ''' columna de cada fila es la clave: doble clic o Intro aceptan la fila elegida, Escape
    ''' cancela.
    ''' </summary>
    Friend Class FrmSmallList
        Inherits Form

        Friend WithEvents Lista As WinForms.ListView

        Public Sub New()
            Lista = New WinForms.ListView With {
                .Dock = DockStyle.Fill,
                .View = View.Details,
                .FullRowSelect = True,
                .MultiSelect = False,
                .HideSelection = False}
            Controls.Add(Lista)
            FormBorderStyle = FormBorderStyle.SizableToolWindow
            ShowInTaskbar = False
            MinimizeBox = False
            MaximizeBox = False
            KeyPreview = True
        End Sub

        ''' <summary>
        ''' Clave (primera columna) de la fila elegida, o Nothing si no hay ninguna.
        ''' </summary>
        Public ReadOnly Property SelectedValue As String
            Get
                If Lista.SelectedItems.Count = 0 Then Return Nothing
                Return Lista.SelectedItems(0).Text
            End Get
        End Property

        Private Sub Aceptar()
            If Lista.SelectedItems.Count = 0 Then Exit Sub
            DialogResult = DialogResult.OK
        End Sub

        Private Sub Lista_DoubleClick(sender As Object, e As EventArgs) Handles Lista.DoubleClick
            Aceptar()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Enter
                    Aceptar()
                    e.Handled = True
                Case Keys.Escape
                    DialogResult = DialogResult.Cancel
                    e.Handled = True
            End Select
            MyBase.OnKeyDown(e)
        End Sub
    End Class
End Namespace
