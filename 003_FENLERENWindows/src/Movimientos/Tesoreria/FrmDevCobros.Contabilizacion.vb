' Handles the accounting entry linked to a collection return. Clicking the entry field opens that
' entry in the entries form. The post button does the same when an entry already exists; otherwise
' it saves the record, runs the posting dialog, then reloads the record and opens the new entry.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Movimientos.Contabilidad

Namespace Movimientos.Tesoreria
Partial Public Class FrmDevCobros
    Inherits Components.BaseWindow

    Private Sub LblCodigo_Click(sender As Object, e As EventArgs) Handles LblCodigo.Click

        Tools.Tools.ShowDbErrorMessage()

    End Sub

    Private Sub TxtAsiento_PreviewEditValue(sender As Object, e As System.ComponentModel.HandledEventArgs) Handles TxtAsiento.PreviewEditValue

        ' The event is always marked handled, so the field's own editor never opens; with empty
        ' text nothing happens.
        e.Handled = True

        If TxtAsiento.Text <> String.Empty Then

            Dim FrmA As FrmAsientos = CType(Tools.Tools.ShowForm(GetType(FrmAsientos), CType(TxtEjercicio.Value, Int16)), FrmAsientos)
            ' ShowForm may return no form, so the entry number is only passed when one exists.
            If FrmA IsNot Nothing Then

                FrmA.IDTextBox.Text = TxtAsiento.Text
                FrmA.IDTextBox.Validar()

            End If
        End If

    End Sub

    Private Sub TsContabilizar_Click(sender As Object, e As EventArgs) Handles TsContabilizar.Click

        If TxtAsiento.Text <> String.Empty Then

            TxtAsiento.EditValue()

        ElseIf AskForSave(SaveReasons.SubDialog) Then

            ' The dialog receives the record's current ID, RowVersion and date, which is why
            ' saving must succeed first.
            Using Dlg As DlgContaDevolucionRecibo = Pribeza.Injection.Injection.Resolve(Of DlgContaDevolucionRecibo)(TDevolucionesRecibosCobro.ID, TDevolucionesRecibosCobro.RowVersion, TDevolucionesRecibosCobro.Fecha)

                If Dlg.ShowDialog = DialogResult.Cancel Then Return

                ' The record is re-read after posting so the reloaded form shows the new entry
                ' number before it is opened.
                TDevolucionesRecibosCobro.Read(TDevolucionesRecibosCobro.ID)
                MyBase.LoadDBRow()
                TxtAsiento.EditValue()

            End Using
        End If

    End Sub

End Class
End Namespace
