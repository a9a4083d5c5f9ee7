' Splits one receipt's pending amount into several new receipts. The constructor loads the source
' receipt into TRecibos and sets the limits for the amount to split. Recalcula rebuilds the grid
' whenever that amount or the number of parts changes. The accept button calls DivideRecibos,
' which checks the grid total and, inside one transaction, writes each row as a new receipt plus a
' link record. TRecibos is shared by all three steps, so it must be loaded before the grid is
' filled or saved.
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Tools
Imports Pribeza.WinForms

Namespace Movimientos.Tesoreria
Public Class DlgDivideRecibo

    ''' <summary>
    ''' If the receipt ID is not found, the fields stay empty and TxtDividir keeps its designer
    ''' limits.
    ''' </summary>
    Public Sub New(ByVal IDRecibo As String)
        InitializeComponent()

        Me.TxtIdRecibo.Text = IDRecibo
        TRecibos.Read(IDRecibo)
        If TRecibos.Found Then
            Me.TxtFechaEmision.DateValue = TRecibos.FechaEmision
            Me.TxtFactura.Text = TRecibos.Factura
            Me.TxtFechaVcto.DateValue = TRecibos.FechaVcto
            Me.TxtCliente.Text = TRecibos.Cliente
            Me.TxtImporte.Value = TRecibos.Importe
            Me.TxtPendiente.Value = TRecibos.Pendiente
            ' The range always lies between zero and the pending amount: a pending of 150 allows 0
            ' to 150, and a pending of -150 allows -150 to 0.
            If TRecibos.Pendiente > 0 Then
                Me.TxtDividir.MinValue = 0
                Me.TxtDividir.Maxvalue = TRecibos.Pendiente
            Else
                Me.TxtDividir.MinValue = TRecibos.Pendiente
                Me.TxtDividir.Maxvalue = 0
            End If
            Me.TxtDividir.Value = TRecibos.Pendiente
        End If

    End Sub

#Region " Private methods "

    ''' <summary>
    ''' Each share is the amount divided by the number of parts, rounded to two decimals, and the
    ''' last row takes whatever remains so the rows add up exactly. For 100 in 3 parts the rows are
    ''' 33.33, 33.33 and 33.34.
    ''' </summary>
    Private Sub Recalcula(ByVal sender As Object, ByVal e As EventArgs) Handles TxtDivisiones.ValueChanged, TxtDividir.ValueChanged
        If TxtDivisiones.Value = 0 Then 'Así evitamos resultados inexactos de decimales / 0 ;-)
            Exit Sub
        End If

        DgvRecibos.BeginUpdate()
        DgvRecibos.Rows.Clear()

        Dim Pendiente As Decimal = TxtDividir.Value
        Dim Resultado As Decimal = (TxtDividir.Value / TxtDivisiones.Value)
        Dim Contador As Integer

        Resultado = Math.Round(Resultado, 2, MidpointRounding.AwayFromZero)

        ' A share that rounds to zero becomes one cent with the amount's sign. For 0.02 in 5 parts
        ' this gives 0.01 and 0.01, and the loop then stops early with only two rows.
        If Resultado = 0 Then
            Resultado = CDec(If(Pendiente >= 0, 0.01, -0.01))
        End If

        Contador = 0

        For Fila As Integer = 1 To TxtDivisiones.Value
            If Pendiente = 0 Then
                Exit For
            End If

            If Fila = TxtDivisiones.Value Then
                Resultado = Pendiente
            End If

            With DgvRecibos.Rows.Add
                .Cells(ClFechaEmisión).DataValue = TRecibos.FechaEmision
                .Cells(ClFechaVto).DataValue = TRecibos.FechaVcto
                Contador += 1
                .Cells(ClNumVto).DataValue = Contador
                .Cells(ClConcepto).DataValue = TRecibos.Concepto
                .Cells(ClObservaciones).DataValue = TRecibos.Observaciones
                'Se utiliza simetría porque los recibos se gestionan también en negativo
                If Pendiente >= 0 Then
                    ' Min and Max cap each share at what remains, so no row overshoots; for -100
                    ' in 3 parts, Max(-100, -33.33) gives -33.33.
                    .Cells(ClImporte).DataValue = Math.Min(Pendiente, Resultado)
                Else
                    .Cells(ClImporte).DataValue = Math.Max(Pendiente, Resultado)
                End If
                ' Subtracting the stored cell value keeps Pendiente equal to what the grid rows
                ' leave unassigned.
                Pendiente -= .Cells(ClImporte).DataValue
            End With

        Next
        DgvRecibos.EndUpdate()

    End Sub

    Private Sub DgvRecibos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvRecibos.CellValidationFails
        DgvRecibos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar una fecha válida"
    End Sub

    Private Sub DgvRecibos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvRecibos.CellValidated
        DgvRecibos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Private Sub CmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAccept.Click
        If DivideRecibos() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True only after every row is saved and the transaction is committed; on False the
    ''' dialog stays open.
    ''' </summary>
    Private Function DivideRecibos() As Boolean
        If Not Me.ValidateChildren() Then
            Return False
        End If

        If TxtDividir.Value = 0 Then 'Por si acaso
            Return False
        End If

        ' Rows can be edited by hand after Recalcula, so the column total is checked again here
        ' against the amount to split.
        If ClImporte.SummaryCell.Value <> TxtDividir.Value Then
            MessageBox.Show("El importe a dividir no coincide con la suma de los recibos indicados en el detalle. Por favor, revise los datos e inténtelo de nuevo.", "Datos erróneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        ' Leaving the Using block without Commit, as the Return False paths do, disposes the
        ' SqlTransaction, which rolls back the rows already written.
        Using T As System.Data.SqlClient.SqlTransaction = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
            Using R As New FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
                Using RR As New FENLEREN.Data.Movimientos.Tesoreria.DetalleEntregas
                    FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(T, "División de recibos")

                    For Each Fila As DGVRow In DgvRecibos.Rows
                        If Not Fila.IsNewRow Then
                            ' The same RecibosCobro object is reused for every row, so it is
                            ' cleared before being filled from the source receipt and the row.
                            R.Clear()
                            R.StatusDividido = True
                            R.Banco = Me.TRecibos.Banco
                            R.Iban = Me.TRecibos.Iban
                            R.Cliente = Me.TRecibos.Cliente
                            R.FPago = Me.TRecibos.FPago
                            R.Factura = Me.TRecibos.Factura
                            R.SuFactura = Me.TRecibos.SuFactura
                            R.Concepto = CStr(Fila.Cells(ClConcepto).DataValue)
                            R.FechaEmision = CDate(Fila.Cells(ClFechaEmisión).DataValue)
                            R.FechaVcto = CDate(Fila.Cells(ClFechaVto).DataValue)
                            R.Importe = CDec(Fila.Cells(ClImporte).DataValue)
                            R.NumeroVcto = CByte(Fila.Cells(ClNumVto).DataValue)
                            R.Observaciones = CStr(Fila.Cells(ClObservaciones).DataValue)

                            If Not R.Update(T) Then
                                Tools.ShowDbErrorMessage()
                                Return False
                            End If

                            ' Each new receipt is linked to the source receipt through
                            ' DetalleEntregas, using the ID that R holds after its Update and the
                            ' same amount.
                            RR.Clear()
                            RR.Recibo = Me.TRecibos.ID
                            RR.ReciboAgrupado = R.ID
                            RR.Importe = R.Importe

                            If Not RR.Update(T) Then
                                Tools.ShowDbErrorMessage()
                                Return False
                            End If

                        End If
                    Next

                    ' Commit runs only after all rows and links are written, so the split is saved
                    ' as a whole or not at all.
                    T.Commit()
                    Return True

                End Using
            End Using
        End Using

    End Function

#End Region
End Class
End Namespace
