' Edits cost centres for one fiscal year and shows their monthly balances and analytic data on
' tabs. The year comes from the constructor argument, or from the current preference when none is
' given. While the form is open, date changes on FrmInicio stay locked, and closing the form
' unlocks them again. Loading a record, or switching tabs, refills only the lists on the selected
' tab.
Namespace Maestros.Contabilidad
<FENLEREN.Windows.Components.BlockableForm("Maestros Contables", "Centros de Coste")> _
Public Class FrmCCoste
    Inherits Components.BaseWindow

    Sub New()
        Me.New(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio)
    End Sub

    Sub New(Ejercicio As Short)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ToolStripManager.Merge(SecondaryStrip, MainStrip)

        Me.Ejercicio = Ejercicio

        ' Paired with UnlockDateChange in OnFormClosed, so the year cannot change under an open
        ' form.
        FrmInicio.LockDateChange()

        LblSaldoActual.Text = String.Format("Cuadro de saldos por mes Ejercicio {0}", Ejercicio.ToString)
        ' The second balance table always covers the year before Ejercicio.
        LblSaldoAnterior.Text = String.Format("Cuadro de saldos por mes Ejercicio {0}", (Ejercicio - 1).ToString)

    End Sub

    Private Ejercicio As Short

    Protected Overloads Overrides Sub OnFormClosed(e As System.Windows.Forms.FormClosedEventArgs)
        FrmInicio.UnlockDateChange()

        MyBase.OnFormClosed(e)
    End Sub


    Protected Overrides Sub OnDBLoadFields(e As System.EventArgs)

        LblTitulo.Text = String.Format("{0}: {1}", TCCoste.ID, TCCoste.Nombre)

        ' Fills the lists of whichever tab is showing when the record loads.
        LoadDocuments()

        MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBClearFields(e As System.EventArgs)

        LblTitulo.Text = String.Empty

        MyBase.OnDBClearFields(e)
    End Sub

#Region "Control"

    Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles txtNombre.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtNombre.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsNothing Then
            ' A negative padding of the icon width plus 2 pixels draws the icon inside the right
            ' edge of the text box.
            ErrorProvider.SetIconPadding(Me.txtNombre, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(Me.txtNombre, "Debe indicar un nombre de Centro de coste.")
        End If
    End Sub

    Private Sub Lista_SizeChanged(sender As Object, e As EventArgs) _
                                                Handles LstAnalitica.SizeChanged,
                                                        LstDetalleAnalitica.SizeChanged,
                                                        LstSaldoActual.SizeChanged,
                                                        LstSaldoAnterior.SizeChanged
        ' Rounds up, then steps down until the columns fit: a 301-pixel client with 4 columns
        ' gives 76, then 304 > 301 drops it to 75, and 300 fits.
        Dim width As Integer = Math.Ceiling(sender.ClientSize.Width / sender.Columns.Count)
        While width * sender.Columns.Count > sender.ClientSize.Width
            width -= 1
        End While
        For Each c As ColumnHeader In sender.Columns
            c.Width = width
        Next
    End Sub

    Private Sub txtNombre_TextChanged(sender As Object, e As System.EventArgs) Handles txtNombre.TextChanged
        ' Keeps the title in step with unsaved edits, using the ID text box rather than the loaded
        ' record.
        LblTitulo.Text = String.Format("{0}: {1}", IDTextBox.Text, txtNombre.Text)
    End Sub

    Private Sub MainTabControl_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged
        LoadDocuments()
    End Sub

    Private Sub LstAnalitica_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LstAnalitica.SelectedIndexChanged
        If LstAnalitica.SelectedIndices.Count = 0 Then
            LstDetalleAnalitica.Items.Clear()
            Exit Sub
        End If

        ' Uses the text of the first selected row as the key for the detail balances.
        TCCoste.FillSaldos(LstDetalleAnalitica, Ejercicio, LstAnalitica.SelectedItems(0).Text)
    End Sub

    Private Sub LoadDocuments()
        If MainTabControl.SelectedTab Is TbpGeneral Then

            TCCoste.FillSaldos(LstSaldoActual, Ejercicio)
            TCCoste.FillSaldos(LstSaldoAnterior, Ejercicio - 1)

        ElseIf MainTabControl.SelectedTab Is TbpAnalitica Then

            TCCoste.FillAnalitica(LstAnalitica, Ejercicio)
            ' Refilling the analytic list leaves no row selected, so the old detail is cleared.
            LstDetalleAnalitica.Items.Clear()

        End If
    End Sub


#End Region


End Class
End Namespace
