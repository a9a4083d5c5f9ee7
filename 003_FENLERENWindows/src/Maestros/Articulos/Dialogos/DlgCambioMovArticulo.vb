' Dialog built around a source article code. On load it sizes the article code box from the
' current company's settings, and the OK and Cancel buttons set DialogResult before closing so the
' caller can read which was chosen.
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.GlobalCompoments

Namespace Maestros.Articulos.Dialogos
Public Class DlgCambioMovArticulo

    Private CodArticuloOrigen As String

    Public Sub New(ByVal pCodArticuloOrigen As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CodArticuloOrigen = pCodArticuloOrigen

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Skipped at design time so the designer does not read company preferences.
        If Not Me.DesignMode Then
            TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
            TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars
        End If
        ' The base OnLoad runs after the code box is configured, so Load handlers already see the
        ' company's lengths.
        MyBase.OnLoad(e)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' DialogResult is set before Close so the caller's ShowDialog returns OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
End Namespace
