Imports System.Data.SqlClient
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Windows.Components

Namespace Movimientos.Tesoreria
''' <summary>
''' The day's cash closing of a register (TPV > Cierre de caja), written after FrmMovCaja: it lists
''' the payments (CierresCaja.LoadEntregas) and the cash movements (MovsCaja) of the register that
''' no closing has claimed yet. The cash expected is the opening float plus the payments in cash and
''' the cash of its tickets plus the incomes less the expenses of the register; the cash counted is
''' entered. Closing saves a CierresCaja record and marks those payments, movements and tickets with
''' it, in one transaction.
''' </summary>
<BlockableForm("TPV", "Cierre de Caja")>
Public Class FrmCierreCaja
    Inherits System.Windows.Forms.Form

    Private ReadOnly Tabla As New TableLayoutPanel
    ''' <summary>
    ''' The register code has at most two characters.
    ''' </summary>
    Private WithEvents TxtCaja As New System.Windows.Forms.TextBox With {.Width = 60, .MaxLength = 2}
    Private WithEvents CmdCargar As New Button With {.Text = "Cargar", .AutoSize = True}
    Private ReadOnly LstEntregas As New System.Windows.Forms.ListView With {.View = View.Details, .FullRowSelect = True, .GridLines = True, .Dock = DockStyle.Fill}
    Private ReadOnly LstMovimientos As New System.Windows.Forms.ListView With {.View = View.Details, .FullRowSelect = True, .GridLines = True, .Dock = DockStyle.Fill}
    ''' <summary>
    ''' TxtArqueo and TxtRecuento raise ValueChanged, so Importes_ValueChanged recalculates the
    ''' totals as the user types.
    ''' </summary>
    Private WithEvents TxtArqueo As New BaseControls.NumericTextBox With {.Decimals = 2, .Value = 0}
    ''' <summary>
    ''' The cash collected is read-only and is set only by CmdCargar_Click.
    ''' </summary>
    Private ReadOnly TxtEfectivo As New BaseControls.NumericTextBox With {.Decimals = 2, .Value = 0, .ReadOnly = True}
    ' Expenses over incomes, and a count short of the cash expected, are negative.
    Private ReadOnly TxtMovimientos As New BaseControls.NumericTextBox With {.Decimals = 2, .MinValue = -99999999D, .Value = 0, .ReadOnly = True}
    Private ReadOnly TxtTotalEfectivo As New BaseControls.NumericTextBox With {.Decimals = 2, .MinValue = -99999999D, .Value = 0, .ReadOnly = True}
    Private WithEvents TxtRecuento As New BaseControls.NumericTextBox With {.Decimals = 2, .Value = 0}
    Private ReadOnly TxtDescuadre As New BaseControls.NumericTextBox With {.Decimals = 2, .MinValue = -99999999D, .Value = 0, .ReadOnly = True}
    ''' <summary>
    ''' Closing stays disabled until a load finishes every query, so a register that has not been
    ''' listed cannot be closed.
    ''' </summary>
    Private WithEvents CmdCerrar As New Button With {.Text = "Cerrar caja", .AutoSize = True, .Enabled = False}

    ' The register whose payments and movements are listed.
    Private CajaCargada As String = Nothing

    Public Sub New()
        Text = "Cierre de caja"
        Size = New Drawing.Size(900, 600)

        ' The columns hold a caption, a control and an optional button, and a fourth column takes
        ' the remaining width.
        Tabla.ColumnCount = 4
        Tabla.Dock = DockStyle.Fill
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))

        Fila("Caja", TxtCaja, CmdCargar)
        Dim Row As Integer = Tabla.RowCount
        ' Two rows are added: an auto-sized one that stays empty and one taking 60 percent of the
        ' spare height for the payments list, which spans all four columns.
        Tabla.RowCount += 2
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 60))
        Tabla.Controls.Add(LstEntregas, 0, Row + 1)
        Tabla.SetColumnSpan(LstEntregas, 4)
        Row = Tabla.RowCount
        Tabla.RowCount += 1
        ' The movements list gets the other 40 percent of the spare height.
        Tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 40))
        Tabla.Controls.Add(LstMovimientos, 0, Row)
        Tabla.SetColumnSpan(LstMovimientos, 4)
        Fila("Arqueo inicial", TxtArqueo)
        Fila("Cobrado en efectivo", TxtEfectivo)
        Fila("Ingresos - gastos de caja", TxtMovimientos)
        Fila("Total en efectivo", TxtTotalEfectivo)
        Fila("Recuento", TxtRecuento)
        Fila("Descuadre", TxtDescuadre, CmdCerrar)
        Controls.Add(Tabla)

        ' The headers follow the order in which CmdCargar_Click fills each item: the ID, nine
        ' fields, then the amount (eleven columns).
        For Each Titulo As String In {"Entrega", "Fecha", "Pedido", "Albarán", "Factura", "Ticket", "Cliente", "Nombre", "Tipo de pago", "Vendedor", "Importe"}
            LstEntregas.Columns.Add(Titulo)
        Next
        For Each Titulo As String In {"Movimiento", "Fecha", "Tipo", "Importe", "Observaciones"}
            LstMovimientos.Columns.Add(Titulo)
        Next
    End Sub

    ''' <summary>
    ''' Each call appends an auto-sized row: a caption in column 0, the control in column 1 and,
    ''' when given, a button in column 2.
    ''' </summary>
    Private Sub Fila(ByVal Titulo As String, ByVal Ctl As Control, Optional ByVal Boton As Control = Nothing)
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Tabla.Controls.Add(New System.Windows.Forms.Label With {.Text = Titulo, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, Row)
        Tabla.Controls.Add(Ctl, 1, Row)
        If Boton IsNot Nothing Then Tabla.Controls.Add(Boton, 2, Row)
    End Sub

    Private Sub CmdCargar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCargar.Click
        ' Clearing first means an empty code or a failed query leaves nothing loaded and closing
        ' disabled.
        CajaCargada = Nothing
        CmdCerrar.Enabled = False
        LstEntregas.Items.Clear()
        LstMovimientos.Items.Clear()
        If TxtCaja.Text.Trim = String.Empty Then Exit Sub

        Dim Efectivo As Decimal = 0
        Using TCierres As New CierresCaja
            ' With no closing loaded, LoadEntregas lists the payments no closing has claimed yet.
            Using DR As SqlDataReader = TCierres.LoadEntregas(TxtCaja.Text.Trim)
                If DR Is Nothing Then
                    Tools.Tools.ShowDbErrorMessage()
                    Exit Sub
                End If
                While DR.Read
                    Dim Item As New ListViewItem(CStr(DR("ID")))
                    ' NULL columns show as empty text, and every other value is shown with CStr.
                    For Each Campo As String In {"Fecha", "Pedido", "Albaran", "Factura", "Ticket", "Cliente", "NombreFiscal", "TipoPago", "NombreVendedor"}
                        Item.SubItems.Add(If(IsDBNull(DR(Campo)), String.Empty, CStr(DR(Campo))))
                    Next
                    ' The amount is shown with two decimals, a leading zero, a minus sign rather
                    ' than parentheses, and digit grouping.
                    Item.SubItems.Add(FormatNumber(DR("Importe"), 2, TriState.True, TriState.False, TriState.True))
                    LstEntregas.Items.Add(Item)
                    ' Every payment is listed, but only cash payments add to Efectivo. For
                    ' example, 50 in cash and 30 of another type give 50.
                    If Not IsDBNull(DR("TipoPago")) AndAlso CInt(DR("TipoPago")) = EnumTiposPago.Efectivo Then Efectivo += CDec(DR("Importe"))
                End While
            End Using
        End Using
        ' The register's tickets no closing has claimed bring their own cash (Efectivo: handed over less change).
        Dim Tickets As Object = Preferences.CurrentConection.ExecuteScalar(String.Format("SELECT ISNULL(SUM(Efectivo), 0) FROM {0}.Tickets WHERE Caja = @Caja AND CierreCaja IS NULL", Preferences.CurrentSchema), New SqlParameter("@Caja", TxtCaja.Text.Trim))
        ' A Nothing result is treated as a failed query. ISNULL makes a register with no unclaimed
        ' tickets return 0 instead of DBNull, so CDec works.
        If Tickets Is Nothing Then
            Tools.Tools.ShowDbErrorMessage()
            Exit Sub
        End If
        Efectivo += CDec(Tickets)

        Dim Movimientos As Decimal = 0
        ' Only the register's movements no closing has claimed are read, ordered by date and then
        ' ID.
        Dim SQL As String = String.Format("SELECT ID, Fecha, TipoMovimiento, Importe, Observaciones FROM {0}.MovsCaja WHERE Caja = @Caja AND CierreCaja IS NULL ORDER BY Fecha, ID", Preferences.CurrentSchema)
        Using DR As System.Data.Common.DbDataReader = Preferences.CurrentConection.ExecuteRead(SQL, New SqlParameter("@Caja", TxtCaja.Text.Trim))
            If DR Is Nothing Then
                Tools.Tools.ShowDbErrorMessage()
                Exit Sub
            End If
            While DR.Read
                ' Any type other than Gasto is shown and counted as an income.
                Dim Gasto As Boolean = CInt(DR("TipoMovimiento")) = MovsCaja.TiposDeMovimiento.Gasto
                Dim Item As New ListViewItem(CStr(DR("ID")))
                Item.SubItems.Add(CStr(DR("Fecha")))
                Item.SubItems.Add(If(Gasto, "Gasto", "Ingreso"))
                Item.SubItems.Add(FormatNumber(DR("Importe"), 2, TriState.True, TriState.False, TriState.True))
                Item.SubItems.Add(If(IsDBNull(DR("Observaciones")), String.Empty, CStr(DR("Observaciones"))))
                LstMovimientos.Items.Add(Item)
                ' Expenses subtract. For example, incomes of 100 and an expense of 30 give 70,
                ' while an income of 20 against expenses of 80 gives -60.
                Movimientos += If(Gasto, -CDec(DR("Importe")), CDec(DR("Importe")))
            End While
        End Using

        ' Columns are sized to their headers, not to their contents.
        LstEntregas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        LstMovimientos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        TxtEfectivo.Value = Efectivo
        TxtMovimientos.Value = Movimientos
        ' The register is recorded only once all three queries have succeeded.
        CajaCargada = TxtCaja.Text.Trim
        CmdCerrar.Enabled = True
        ' The opening float and count the user typed are kept across loads and go into the new
        ' totals.
        CalculaTotales()
    End Sub

    Private Sub Importes_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtArqueo.ValueChanged, TxtRecuento.ValueChanged
        CalculaTotales()
    End Sub

    ''' <summary>
    ''' Empty boxes count as 0. For example, a float of 100, cash of 250 and movements of -40 give a
    ''' total of 310; a count of 305 then gives a mismatch of -5.
    ''' </summary>
    Private Sub CalculaTotales()
        TxtTotalEfectivo.Value = TxtArqueo.Value.GetValueOrDefault() + TxtEfectivo.Value.GetValueOrDefault() + TxtMovimientos.Value.GetValueOrDefault()
        TxtDescuadre.Value = TxtRecuento.Value.GetValueOrDefault() - TxtTotalEfectivo.Value.GetValueOrDefault()
    End Sub

    Private Sub CmdCerrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCerrar.Click
        ' CajaCargada is used rather than TxtCaja, so editing the box after loading does not
        ' change which register is closed.
        If CajaCargada Is Nothing Then Exit Sub
        ' The default button is No, so pressing Enter at the prompt does not close the register.
        If MessageBox.Show(String.Format("Se va a cerrar la caja {0} con un total en efectivo de {1} y un recuento de {2}. ¿Desea continuar?",
                                         CajaCargada, FormatNumber(TxtTotalEfectivo.Value.GetValueOrDefault(), 2), FormatNumber(TxtRecuento.Value.GetValueOrDefault(), 2)),
                           "¿Cerrar caja?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        ' Every write below shares T. An Exit Sub before Commit disposes the uncommitted
        ' transaction, and SqlTransaction rolls it back on dispose.
        Using T As SqlTransaction = Preferences.CurrentConection.NewTransaction
            ' The audit ID is ensured on T before any write.
            FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(T, "Cierre de caja")
            Using TCierres As New CierresCaja
                TCierres.Clear()
                TCierres.Caja = CajaCargada
                ' The closing takes the current time as its date, not the preferences' work date.
                TCierres.Fecha = Now
                TCierres.Arqueo = TxtArqueo.Value.GetValueOrDefault()
                TCierres.TotalEfectivo = TxtTotalEfectivo.Value.GetValueOrDefault()
                TCierres.Recuento = TxtRecuento.Value.GetValueOrDefault()
                ' The record is written first because the updates below read TCierres.ID after
                ' Update.
                If Not TCierres.Update(T) Then
                    Tools.Tools.ShowDbErrorMessage(TCierres.ICONN.LastErrorMsg)
                    Exit Sub
                End If

                ' The payments, movements and tickets claimed are those counted: the register's ones that
                ' no closing had claimed.
                For Each Destino As String In {"Entregas", "MovsCaja", "Tickets"}
                    ' The table name comes only from the fixed list above, and the register and
                    ' closing are passed as parameters.
                    Dim SQL As String = String.Format("UPDATE {0}.{1} SET CierreCaja = @Cierre WHERE Caja = @Caja AND CierreCaja IS NULL", Preferences.CurrentSchema, Destino)
                    If Not Preferences.CurrentConection.ExecuteNonQuery(SQL, T, New IDataParameter() {New SqlParameter("@Cierre", TCierres.ID), New SqlParameter("@Caja", CajaCargada)}) Then
                        Tools.Tools.ShowDbErrorMessage()
                        Exit Sub
                    End If
                Next
            End Using
            ' The record and the marks on all three tables are committed together only after every
            ' update has succeeded.
            T.Commit()
        End Using

        MessageBox.Show("La caja se ha cerrado correctamente.", "Cierre de caja", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Reloading the register now finds nothing unclaimed, so the lists empty and the cash from
        ' payments, tickets and movements drops to zero.
        CmdCargar.PerformClick()
    End Sub

End Class
End Namespace
