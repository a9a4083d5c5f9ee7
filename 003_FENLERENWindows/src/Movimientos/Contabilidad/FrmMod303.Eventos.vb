' Keeps the Modelo 303 form's computed boxes in step as the user types, and handles period
' validation, invoice-list drill-down and the choice of export routine. Totals are chained: boxes
' 27 and 45 feed 46, then 64, 66, 69 and 71, and 71 together with the period combo drives
' SetTipoDeclaracion. The handlers listen for ValueChanged on the boxes that earlier handlers
' write, so one edit can ripple down the chain. Several handlers do nothing while IsLoading is
' set, so values loaded into the form are not overwritten.
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad
    Partial Public Class FrmMod303
        Inherits BaseWindow

        Private Sub UpdateCasilla27(sender As Object, e As EventArgs) Handles TxtCasilla06.ValueChanged, TxtCasilla03.ValueChanged, TxtCasilla11.ValueChanged, TxtCasilla09.ValueChanged, TxtCasilla13.ValueChanged, TxtCasilla15.ValueChanged, TxtCasilla26.ValueChanged, TxtCasilla18.ValueChanged, TxtCasilla21.ValueChanged, TxtCasilla24.ValueChanged
            ' Sum of nullable values: if any of the ten boxes is empty, 27 becomes empty instead
            ' of treating the empty box as zero.
            TxtCasilla27.Value = TxtCasilla03.Value + TxtCasilla06.Value + TxtCasilla09.Value + TxtCasilla11.Value + TxtCasilla13.Value + TxtCasilla15.Value + TxtCasilla18.Value + TxtCasilla21.Value + TxtCasilla24.Value + TxtCasilla26.Value
        End Sub

        Private Sub UpdateCasilla45(sender As Object, e As EventArgs) Handles TxtCasilla44.ValueChanged, TxtCasilla41.ValueChanged, TxtCasilla31.ValueChanged, TxtCasilla29.ValueChanged, TxtCasilla35.ValueChanged, TxtCasilla33.ValueChanged, TxtCasilla37.ValueChanged, TxtCasilla39.ValueChanged, TxtCasilla42.ValueChanged, TxtCasilla43.ValueChanged
            ' Boxes 33 and 35 also feed 77 through UpdateCasilla77, so one edit there can change
            ' 45 and 77 together.
            TxtCasilla45.Value = TxtCasilla29.Value + TxtCasilla31.Value + TxtCasilla33.Value + TxtCasilla35.Value + TxtCasilla37.Value + TxtCasilla39.Value + TxtCasilla41.Value + TxtCasilla42.Value + TxtCasilla43.Value + TxtCasilla44.Value
        End Sub

        Private Sub UpdateCasilla46(sender As Object, e As EventArgs) Handles TxtCasilla27.ValueChanged, TxtCasilla45.ValueChanged
            ' For example, 27 = 1000 and 45 = 400 give 46 = 600, and a negative result is kept as
            ' it is.
            TxtCasilla46.Value = TxtCasilla27.Value - TxtCasilla45.Value
        End Sub

        Private Sub UpdateCasilla64(sender As Object, e As EventArgs) Handles TxtCasilla76.ValueChanged, TxtCasilla46.ValueChanged
            TxtCasilla64.Value = TxtCasilla46.Value + TxtCasilla76.Value
        End Sub

        Private Sub UpdateCasilla66(sender As Object, e As EventArgs) Handles TxtCasilla64.ValueChanged, TxtCasilla65.ValueChanged
            ' If either box is empty, 66 stays empty, like the sums around it.
            ' Rounds half away from zero to cents, e.g. 100.01 × 50 / 100 = 50.005 gives 50.01.
            If TxtCasilla64.Value.HasValue AndAlso TxtCasilla65.Value.HasValue Then
                TxtCasilla66.Value = Math.Round(TxtCasilla64.Value.Value * TxtCasilla65.Value.Value / 100, 2, MidpointRounding.AwayFromZero)
            Else
                TxtCasilla66.Value = Nothing
            End If
        End Sub

        Private Sub UpdateCasilla69(sender As Object, e As EventArgs) Handles TxtCasilla68.ValueChanged, TxtCasilla77.ValueChanged, TxtCasilla66.ValueChanged, TxtCasilla78.ValueChanged
            ' Box 78 is the only one subtracted: 66 = 500, 77 = 20, 78 = 30 and 68 = 0 give 69 =
            ' 490.
            TxtCasilla69.Value = TxtCasilla66.Value + TxtCasilla77.Value - TxtCasilla78.Value + TxtCasilla68.Value
        End Sub

        Private Sub UpdateCasilla87(sender As Object, e As EventArgs) Handles TxtCasilla78.ValueChanged, TxtCasilla110.ValueChanged
            ' Box 78 also feeds 69, so changing it moves both 69 and 87.
            TxtCasilla87.Value = TxtCasilla110.Value - TxtCasilla78.Value
        End Sub

        Private Sub UpdateCasilla71(sender As Object, e As EventArgs) Handles TxtCasilla69.ValueChanged, TxtCasilla70.ValueChanged
            TxtCasilla71.Value = TxtCasilla69.Value - TxtCasilla70.Value
        End Sub

        Private Sub UpdateCasilla77(sender As Object, e As EventArgs) Handles TxtCasilla35.ValueChanged, TxtCasilla33.ValueChanged
            ' Outside loading, 77 is recalculated only when the current company has IvaDiferido
            ' set. Otherwise 77 keeps whatever it already holds.
            If Not IsLoading Then
                If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.IvaDiferido Then
                    TxtCasilla77.Value = TxtCasilla33.Value + TxtCasilla35.Value
                End If
            End If
        End Sub

        Private Sub CmbPeriodo_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles CmbPeriodo.Validating
            ' A SelectedIndex below zero means no period is chosen. Cancelling keeps focus on the
            ' combo, and the negative padding pulls the error icon back over the control.
            If CType(CmbPeriodo, System.Windows.Forms.ComboBox).SelectedIndex < 0 Then
                ErrorProvider.SetIconPadding(CType(sender, Control), -40)
                e.Cancel = True
                ErrorProvider.SetError(CType(sender, Control), "Debe seleccionar una opción del desplegable.")
            End If
        End Sub

        Private Sub CmbPeriodo_Validated(sender As Object, e As EventArgs) Handles CmbPeriodo.Validated
            ' Clears the error once validation has passed, so the icon does not stay after a valid
            ' choice.
            ErrorProvider.SetError(CType(sender, Control), Nothing)
        End Sub

        Private Sub LstEmitidas_ItemActivate(sender As Object, e As EventArgs) Handles LstEmitidas.ItemActivate
            ' The list is virtual, so the row comes from GetVirtualItem using the first selected
            ' index, and its Text is used as the invoice ID.
            If CType(LstEmitidas, System.Windows.Forms.ListView).SelectedIndices.Count = 0 Then Return
            Dim Item As ListViewItem = LstEmitidas.GetVirtualItem(CType(LstEmitidas, System.Windows.Forms.ListView).SelectedIndices.Item(0))
            Dim NewForm As BaseWindow = Nothing
            NewForm = CType(Tools.Tools.ShowForm(GetType(FrmFacturasEmitidas)), BaseWindow)
            ' ShowForm can return Nothing, and then the activation is ignored.
            If NewForm IsNot Nothing Then
                ' Writes the ID into the opened form's IDTextBox and then calls Validar on that
                ' box.
                CType(NewForm.IDTextBox, System.Windows.Forms.TextBox).Text = Item.Text
                NewForm.IDTextBox.Validar()
            End If
        End Sub

        Private Sub LstRecibidas_ItemActivate(sender As Object, e As EventArgs) Handles LstRecibidas.ItemActivate
            If CType(LstRecibidas, System.Windows.Forms.ListView).SelectedIndices.Count = 0 Then Return
            Dim Item As ListViewItem = LstRecibidas.GetVirtualItem(CType(LstRecibidas, System.Windows.Forms.ListView).SelectedIndices.Item(0))
            Dim NewForm As BaseWindow = Nothing
            NewForm = CType(Tools.Tools.ShowForm(GetType(FrmFacturasRecibidas)), BaseWindow)
            If NewForm IsNot Nothing Then
                CType(NewForm.IDTextBox, System.Windows.Forms.TextBox).Text = Item.Text
                NewForm.IDTextBox.Validar()
            End If
        End Sub

        Private Sub UpdateTipoDeclaracion(sender As Object, e As EventArgs) Handles CmbPeriodo.SelectedIndexChanged, TxtCasilla71.ValueChanged
            ' Runs when the period changes or box 71 changes. It is skipped when no period is
            ' selected or while loading.
            If CType(CmbPeriodo, System.Windows.Forms.ComboBox).SelectedIndex >= 0 AndAlso Not IsLoading Then
                SetTipoDeclaracion()
            End If
        End Sub

        Private Sub ExportAEAT(sender As Object, e As EventArgs)
            ' Picks the export routine by fiscal year, e.g. 2021 or earlier uses ExportAEAT_2021,
            ' while 2022 and later use ExportAEAT_2022.
            If TxtEjercicio.Value <= 2021D Then
                ExportAEAT_2021()
            Else
                ExportAEAT_2022()
            End If
        End Sub

    End Class
End Namespace
