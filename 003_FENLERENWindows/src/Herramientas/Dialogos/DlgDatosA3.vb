' Edits the current company's A3 export settings, which are its company code and its sales
' account. The constructor reloads the company record and fills the fields. The length spinner
' caps and trims the account box. OK validates the input, writes it back to
' Preferences.CurrentEmpresa and calls Update, and it closes with OK only when the update
' succeeds.
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Data.GlobalCompoments

Namespace Herramientas.Dialogos
Public Class DlgDatosA3

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Preferences.CurrentEmpresa.Read(Preferences.CurrentEmpresa.ID)

        ' The length starts at 8, or at the stored account's length if that is longer; for
        ' example, a 10-character account gives 10.
        TxtLongitud.Value = Math.Max(8, Preferences.CurrentEmpresa.Exporta_Ventas.Length)

        TxtCtaVentas.MaxLength = Convert.ToInt32(TxtLongitud.Value.Value)

        TxtEmpresa.Text = Preferences.CurrentEmpresa.Exporta_Empresa
        TxtCtaVentas.Text = Preferences.CurrentEmpresa.Exporta_Ventas

    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub CmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOk.Click

        If TxtEmpresa.Text.Trim = String.Empty Then
            MessageBox.Show("Debe indicar el código de la empresa en A3 para poder exportar.", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The account must have exactly the chosen length, so a 7-character account with length 8
        ' is rejected.
        If New Decimal(TxtCtaVentas.Text.Length) <> TxtLongitud.Value Then
            MessageBox.Show("La longitud de la cuenta de venta no coincide con la longitud de cuenta indicada para A3", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Preferences.CurrentEmpresa.Exporta_Empresa = TxtEmpresa.Text.Trim
        Preferences.CurrentEmpresa.Exporta_Ventas = TxtCtaVentas.Text.Trim

        ' On failure the dialog stays open, but Preferences.CurrentEmpresa already holds the new values.
        If Not Preferences.CurrentEmpresa.Update Then
            Tools.ShowDbErrorMessage()
            Exit Sub
        End If

        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub TxtLongitud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLongitud.ValueChanged

        TxtCtaVentas.MaxLength = Convert.ToInt32(TxtLongitud.Value.Value)

        ' Each change reloads the stored account, discarding typed edits, and then cuts it to the
        ' new length; for example, "43000001" at length 6 becomes "430000".
        TxtCtaVentas.Text = Preferences.CurrentEmpresa.Exporta_Ventas

        If New Decimal(TxtCtaVentas.Text.Length) > TxtLongitud.Value Then
            TxtCtaVentas.Text = TxtCtaVentas.Text.Substring(0, Convert.ToInt32(TxtLongitud.Value.Value))
        End If

    End Sub
End Class
End Namespace
