' Lets the user split a received invoice's total into payment receipts and saves them. The
' constructor fills the header fields from the passed FacturasRecibidas row and bounds the amount
' column by the invoice total. It then loads that invoice's existing RecibosPago rows for its
' fiscal year into the grid. Grid events copy blank fields from the row above and mark invalid
' cells. On accept, once the receipt amounts add up to the invoice total, the old receipts are
' deleted and each grid row is written again inside one transaction, numbered in grid order.
Imports System.Data.Common
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad
Public Class DlgModificaPagos
    Inherits BaseDialog

    ''' <summary>
    ''' Tabla temporal de recibos
    ''' </summary>
    Dim TFacturas As Data.Movimientos.Contabilidad.FacturasRecibidas

    ''' <summary>
    ''' Forma de pago que se asignará a los recibos por defecto
    ''' </summary>
    Private FPago As String

#Region "Constructor"
    ''' <summary>
    ''' Diálogo de edición de recibos de pago.
    ''' </summary>
    Public Sub New(TFacturas As Data.Movimientos.Contabilidad.FacturasRecibidas, DefaultFPago As String)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' When the caller passes no payment method, the current company's one becomes the default
        ' that the first grid row receives.
        If String.IsNullOrEmpty(DefaultFPago) Then
            DefaultFPago = Preferences.CurrentEmpresa.FPago
        End If

        Me.FPago = DefaultFPago
        Me.TFacturas = TFacturas
        TxtFecha.DateValue = TFacturas.FechaFactura
        TxtFactura.Text = TFacturas.Nfra
        TxtImporte.Value = TFacturas.ImporteTotal

        ' Each receipt must have the invoice's sign. A total of 150.00 allows 0 to 150.00 per row,
        ' while a credit note of -150.00 allows -150.00 to 0.
        If TFacturas.ImporteTotal >= 0 Then
            ClImporte.MaxValue = TFacturas.ImporteTotal
            ClImporte.MinValue = 0.00D
        Else
            ClImporte.MinValue = TFacturas.ImporteTotal
            ClImporte.MaxValue = 0.00D
        End If

        ClBanco.LoadTable("Main", "Bancos", "Nombre")

        'Añadimos las filas
        Dim sql As String = String.Format("SELECT FechaVcto, Importe, Concepto, iban, Banco, Observaciones, FPago 
                                    FROM {0}.RecibosPago WHERE Ejercicio = {1} AND Factura = @Factura", Preferences.CurrentSchema, TFacturas.Ejercicio.ToString)
        Dim prms(0) As DbParameter
        prms(0) = New SqlClient.SqlParameter("@Factura", TFacturas.ID)

        ' Existing receipts are matched by fiscal year and invoice ID, the same key the accept
        ' step deletes by.
        DgvPagos.LoadData(Preferences.CurrentConection.ExecuteRead(sql, prms))
    End Sub
#End Region

    ''' <summary>
    ''' F5 accepts the dialog. KeyCode drops the modifier bits from keyData, so Shift+F5 or Ctrl+F5
    ''' also accept.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim e As New PreviewKeyDownEventArgs(keyData)
        If e.KeyCode = Keys.F5 Then
            CmdAccept.PerformClick()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Sets a message on the failed cell for the due date, amount or payment method columns;
    ''' failures in other columns get no text here.
    ''' </summary>
    Private Sub DgvPagos_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DgvPagos.CellValidationFails
        If e.ColumnIndex = ClFechaVcto.ColumnIndex Then
            DgvPagos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe seleccionar una fecha de vencimiento o borrar la fila (F11)"
        ElseIf e.ColumnIndex = ClImporte.ColumnIndex Then
            DgvPagos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe indicar un importe para el vencimiento o borrar la fila (F11)"
        ElseIf e.ColumnIndex = ClFPago.ColumnIndex Then
            DgvPagos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Debe seleccionar una forma de pago o borrar la fila (F11)"
        End If
    End Sub
    ''' <summary>
    ''' Clears any message left by an earlier failure once the cell passes.
    ''' </summary>
    Private Sub DgvPagos_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvPagos.CellValidated
        DgvPagos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    ''' <summary>
    ''' Fills the edited row's blank payment method, concept, remarks, IBAN and bank from the row
    ''' above, so each further due date only needs a date and amount. Fields that already hold a
    ''' value are left untouched.
    ''' </summary>
    Private Sub DgvPagos_CellValueChanged(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DgvPagos.CellValueChanged
        Dim row As DGVRow = DgvPagos.Rows(e.RowIndex)
        If e.RowIndex > 0 AndAlso Not DgvPagos.Rows(e.RowIndex - 1).IsNewRow Then
            If String.IsNullOrEmpty(row.Cells(ClFPago).DataValue) Then row.Cells(ClFPago).DataValue = DgvPagos.Rows(e.RowIndex - 1).Cells(ClFPago).DataValue
            If String.IsNullOrEmpty(row.Cells(ClConcepto).DataValue) Then row.Cells(ClConcepto).DataValue = DgvPagos.Rows(e.RowIndex - 1).Cells(ClConcepto).DataValue
            If String.IsNullOrEmpty(row.Cells(ClObservaciones).DataValue) Then row.Cells(ClObservaciones).DataValue = DgvPagos.Rows(e.RowIndex - 1).Cells(ClObservaciones).DataValue
            If String.IsNullOrEmpty(row.Cells(ClIban).DataValue) Then row.Cells(ClIban).DataValue = DgvPagos.Rows(e.RowIndex - 1).Cells(ClIban).DataValue
            If String.IsNullOrEmpty(row.Cells(ClBanco).DataValue) Then row.Cells(ClBanco).DataValue = DgvPagos.Rows(e.RowIndex - 1).Cells(ClBanco).DataValue

        ElseIf String.IsNullOrEmpty(row.Cells(ClFPago).DataValue) Then
            ' The first row has no row above to copy from, so it takes the default payment method
            ' set in the constructor.
            row.Cells(ClFPago).DataValue = Me.FPago

        End If
    End Sub

    Private Sub CmdAccept_Click(sender As Object, e As EventArgs) Handles CmdAccept.Click
        If ValidateChildren() Then
            ' Compares the amount column's summary with the invoice total. Receipts of 60 and 40
            ' pass for a total of 100, but 60 and 30 stop here before the database is touched.
            If ClImporte.SummaryCell.Value <> TxtImporte.Value Then
                MessageBox.Show("La suma de los importes de los recibos no coincide con el importe total de la factura.")
                Return
            End If

            ' The delete and the inserts share this transaction, so the old receipts are only
            ' replaced when every insert succeeds. Any early Return leaves the Using block without
            ' Commit, and disposing the transaction rolls back the delete.
            Using tr As SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction

                FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(tr, "Diálogo de edición de recibos de pago")

                'Borramos los recibos previos
                Dim sql As String = String.Format("DELETE FROM {0}.RecibosPago WHERE Ejercicio = {1} AND Factura = @Factura", Preferences.CurrentSchema, TFacturas.Ejercicio.ToString)
                Dim prms As IDataParameter() = {New SqlClient.SqlParameter("@Factura", TFacturas.ID)}
                If Not Preferences.CurrentConection.ExecuteNonQuery(sql, tr, prms) Then
                    Tools.Tools.ShowDbErrorMessage()
                    Return
                End If

                'Grabamos los recibos de pago
                Dim vcto As Integer = 0
                For Each row As DGVRow In DgvPagos.Rows
                    If Not row.IsNewRow Then
                        ' TRecibosPago is reused for every row, so it is cleared first to keep the
                        ' previous receipt's values from carrying over.
                        TRecibosPago.Clear()

                        'Los datos clave del recibo
                        TRecibosPago.Ejercicio = TFacturas.Ejercicio
                        TRecibosPago.Factura = TFacturas.ID
                        TRecibosPago.EsAcreedor = TFacturas.EsAcreedor
                        TRecibosPago.Proveedor = TFacturas.Proveedor
                        TRecibosPago.FechaEmision = TxtFecha.DateValue.Value

                        'Los datos del vencimiento
                        TRecibosPago.FechaVcto = row.Cells(ClFechaVcto).DataValue
                        TRecibosPago.IBan = row.Cells(ClIban).DataValue
                        TRecibosPago.Banco = row.Cells(ClBanco).DataValue
                        TRecibosPago.Concepto = row.Cells(ClConcepto).DataValue
                        TRecibosPago.Observaciones = row.Cells(ClObservaciones).DataValue
                        TRecibosPago.FPago = row.Cells(ClFPago).DataValue
                        TRecibosPago.Importe = row.Cells(ClImporte).DataValue

                        ' Due numbers restart at 0 on each save and follow grid order, since all
                        ' prior receipts were deleted above.
                        TRecibosPago.NumeroVcto = CByte(vcto)
                        vcto += 1

                        TRecibosPago.SuFactura = TxtFactura.Text
                        If Not TRecibosPago.Update(tr) Then
                            Tools.Tools.ShowDbErrorMessage()
                            Return
                        End If
                    End If
                Next
                ' Commits only after the last row has been written.
                tr.Commit()
            End Using

            ' OK tells the caller that the receipts were replaced.
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub
End Class
End Namespace
