' Hosts the wizard's navigation buttons and hands each click to the Wizard given at construction,
' which performs the page moves and finishing; Cancel only sets DialogResult, which closes the
' form when it was shown with ShowDialog.
Namespace WinForms
Friend Class WizardForm

	Private Wizard As Wizard

	Public Sub New(ByVal Wizard As Wizard)
		MyBase.New
		InitializeComponent
		Me.Wizard = Wizard
	End Sub

	Private Sub CmdSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSiguiente.Click
		Me.Wizard.MoveNextPage
	End Sub

	Private Sub CmdAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAnterior.Click
		Me.Wizard.MovePreviousPage
	End Sub

	Private Sub CmdFinalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFinalizar.Click
		Me.Wizard.FinalizeWizard
	End Sub

	Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
	End Sub

End Class
End Namespace
