' Form for opportunity status records, marked blockable under CRM. Once the name box passes
' validation, its error marker is cleared, and its validation-failure handler does nothing.
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports Pribeza.Data
Imports System.Data.SqlClient
Imports Pribeza.XML
Imports FENLEREN.Data.GlobalCompoments
Namespace Maestros.CRM
<FENLEREN.Windows.Components.BlockableForm("CRM", "Estado oportunidad")> _
Public Class FrmEstado
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.Validated
        ' Passing Nothing removes any error message the ErrorProvider shows next to the name box.
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtNombre.ValidationFails
    End Sub

End Class
End Namespace
