' Lets the user settle a ticket's amount with vouchers listed in a grid, and keeps a snapshot of
' the accepted rows between openings. The constructor fills the grid with the vouchers already
' used on the ticket, copies its rows into Backup and spreads the amount over them. ShowDialog
' rebuilds the grid from Backup each time it opens. Cell validation looks up each voucher through
' TVales, rejects repeats and exhausted vouchers, confirms a customer mismatch and stores the
' voucher's available balance, after which CalculaImportes reassigns consumption in row order.
' Accepting refreshes Backup; cancelling leaves it unchanged.
Imports FENLEREN.Data
Imports Pribeza.WinForms

Namespace Movimientos.TPV
Public Class DlgCobroVales
    Private Cliente As String
    Private Ticket As String
    ''' <summary>
    ''' Starts empty, so ShowDialog has nothing to restore when no rows were loaded.
    ''' </summary>
    Private Backup() As DGVRow = {}

    Sub New(ByVal Ticket As String, ByVal Cliente As String, ByVal Importe As Decimal)
        InitializeComponent()
        DgvVales.RowsEditingCellStyle.BorderStyle = FENLEREN.Data.GlobalCompoments.Preferences.CurrentUser.EditRowBorderStyle


        Me.Cliente = Cliente
        Me.Ticket = Ticket
        TxtImporte.Value = Importe
        ' Pending starts at the full amount and stays there if the reader comes back Nothing,
        ' because Exit Sub then skips CalculaImportes.
        TxtPendiente.Value = Importe

        Using Vales As SqlClient.SqlDataReader = Me.TVales.GetValesUsados(Ticket)
            If Vales Is Nothing Then Exit Sub

            DgvVales.BeginUpdate()
            While Vales.Read
                Dim DgvRow As DGVRow = DgvVales.Rows.Add

                ' Fields are copied by position, so the grid's columns must follow the reader's
                ' field order.
                For c As Integer = 0 To DgvVales.Columns.Count - 1
                    DgvRow.Cells(c).DataValue = Vales.Item(c)
                Next
            End While

            DgvVales.EndUpdate()
            ' Row count minus one gives an empty array when the grid has no rows.
            ReDim Backup(DgvVales.Rows.Count - 1)
            DgvVales.Rows.CopyTo(Backup, 0)
        End Using

        Call Me.CalculaImportes()
    End Sub

    ' ------------------------------------------------------------------------------------
    '                                           CONTROLES
    ' ------------------------------------------------------------------------------------
    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ' ------------------------------------------------------------------------------------
    '                                           GRILLA
    ' ------------------------------------------------------------------------------------
    Private Sub DgvVales_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvVales.CellValidated
        If Not DgvVales.Rows(e.RowIndex).IsNewRow Then
            DgvVales.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing

            Me.CalculaImportes()

            ' Relies on TVales still holding the voucher read by the CellValidating handler that
            ' ran just before.
            Me.TClientes.Read(Me.TVales.Cliente)
            DgvVales.Rows(e.RowIndex).Cells(ClNombreCliente.ColumnIndex).Value = Me.TClientes.NombreFiscal
        End If
    End Sub


    Private Sub DgvVales_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DgvVales.CellValidating
        ' When no voucher matches, nothing is set or cancelled here.
        Me.TVales.Read(CStr(e.NewValue))

        If Me.TVales.Found Then
            For Each Row As DGVRow In DgvVales.Rows
                ' Matches on the voucher ID and skips the row being edited, so re-entering the
                ' same value in that row is not flagged as a repeat.
                If Not Row.IsNewRow AndAlso Row.RowIndex <> e.RowIndex AndAlso Row.Cells(Me.CLVale.ColumnIndex).Value = Me.TVales.ID Then
                    DgvVales.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El vale que ha indicado ya se encuentra en la lista"
                    e.Cancel = True

                    Exit Sub
                End If
            Next

            Dim Pendiente As Decimal = Me.TVales.GetPendienteOnline(Ticket)
            If Pendiente = 0 Then
                DgvVales.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El vale introducido ya ha sido pagado por completo"
                e.Cancel = True

                Exit Sub
            End If

            ' Asks only when the voucher belongs to neither the default customer nor the paying
            ' customer; answering No rejects the value.
            If Me.TVales.Cliente <> FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DefaultCustomer AndAlso Me.TVales.Cliente <> Me.Cliente _
            AndAlso MessageBox.Show("El cliente del vale no coincide con el cliente que realiza el pago. ¿Desea usarlo de todos modos?", "Cliente incorrecto", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then
                e.Cancel = True

                Exit Sub
            End If

            ' Disponible holds the voucher's pending balance, which CalculaImportes draws from.
            DgvVales.Rows(e.RowIndex).Cells(ClDisponible).DataValue = Pendiente
        End If
    End Sub

    Private Sub DgvVales_CellValidationFails(sender As Object, e As CellValidationFailsEventArgs) Handles DgvVales.CellValidationFails
        If e.FailReason = ValidationFailsReason.Required Then
            DgvVales.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe introducir un número de vale o borrar la fila."
        Else
            DgvVales.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código introducido no corresponde a un número de vale válido"
        End If
    End Sub

    Private Sub DgvVales_RowRemoved(sender As Object, e As DgvRowRemovedEventArgs) Handles DgvVales.RowRemoved
        ' Recomputes so the amount freed by the removed row moves to the remaining rows.
        Me.CalculaImportes()
    End Sub

    ' ------------------------------------------------------------------------------------
    '                                           FORMULARIO
    ' ------------------------------------------------------------------------------------
    Private Sub CmdAceptar_Click(sender As Object, e As EventArgs) Handles CmdAceptar.Click
        ' The snapshot is taken only after every control validates; a cancel never refreshes
        ' Backup, so the next ShowDialog discards those edits.
        If Me.ValidateChildren Then
            ReDim Backup(DgvVales.Rows.Count - 1)
            DgvVales.Rows.CopyTo(Backup, 0)

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub



    Public Overloads Function ShowDialog() As DialogResult
        DgvVales.Rows.Clear()
        ' Restores copies of the last accepted snapshot, so rows edited before a cancel are
        ' discarded each time the dialog is reopened. The snapshot's new row is left out: the
        ' grid keeps its own.
        For Each Row As DGVRow In Backup
            If Not Row.IsNewRow Then DgvVales.Rows.Add(DirectCast(Row.Clone, DGVRow))
        Next

        Call Me.CalculaImportes()
        Return MyBase.ShowDialog()
    End Function

    '
    ' Calcula los importes de pago por cada vale usado
    '
    Private Sub CalculaImportes()
        ' Rows draw greedily in grid order. With an amount of 100 and balances of 60 and 50, the
        ' first row consumes 60 and leaves 0, the second consumes 40 and leaves 10, any later row
        ' consumes 0, and pending ends at 0.
        Dim ImportePendiente As Decimal = TxtImporte.Value

        For Each Row As DGVRow In DgvVales.Rows
            If Not Row.IsNewRow Then
                ' When the pending amount equals the balance, the else branch also consumes the
                ' whole balance and sets pending to zero.
                If ImportePendiente > Row.Cells(ClDisponible.ColumnIndex).Value Then
                    Row.Cells(ClConsumo.ColumnIndex).Value = Row.Cells(ClDisponible).Value
                    ImportePendiente -= Row.Cells(ClDisponible).Value
                Else
                    Row.Cells(ClConsumo.ColumnIndex).Value = ImportePendiente
                    ImportePendiente = 0
                End If

                Row.Cells(ClResta.ColumnIndex).Value = Row.Cells(ClDisponible.ColumnIndex).Value - Row.Cells(ClConsumo.ColumnIndex).Value
            End If
        Next

        TxtPendiente.Value = ImportePendiente
    End Sub

End Class
End Namespace
