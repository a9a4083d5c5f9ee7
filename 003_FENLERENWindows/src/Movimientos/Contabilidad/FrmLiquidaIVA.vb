Imports System.Data.SqlClient
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad
''' <summary>
''' VAT settlement (Contabilidad > Liquidación de IVA): for the period asked it lists the balances
''' the entries left on the output VAT accounts (477) and the input VAT accounts (472) and posts the
''' settlement entry that closes them: each 477 account to the debit, each 472 account to the
''' credit, and the difference to Hacienda Pública acreedora por IVA (4750) when more VAT was
''' charged than borne, or to Hacienda Pública deudora por IVA (4700) otherwise; the same result
''' the 303 return declares for the period.
''' </summary>
<BlockableForm("Contabilidad", "Liquidación de IVA")>
Public Class FrmLiquidaIVA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The layout has three columns: label, field and an optional button. Each Fila call adds one
    ''' row.
    ''' </summary>
    Private ReadOnly Tabla As New TableLayoutPanel
    Private ReadOnly TxtDesde As New Pribeza.WinForms.DatePicker
    Private ReadOnly TxtHasta As New Pribeza.WinForms.DatePicker
    Private WithEvents CmdCalcular As New Button With {.Text = "Calcular", .AutoSize = True}
    Private ReadOnly LstCuentas As New System.Windows.Forms.ListView With {.View = View.Details, .FullRowSelect = True, .GridLines = True, .Dock = DockStyle.Fill}
    Private ReadOnly TxtRepercutido As New BaseControls.NumericTextBox With {.Decimals = 2, .Value = 0, .ReadOnly = True}
    Private ReadOnly TxtSoportado As New BaseControls.NumericTextBox With {.Decimals = 2, .Value = 0, .ReadOnly = True}
    Private ReadOnly TxtResultado As New BaseControls.NumericTextBox With {.Decimals = 2, .Value = 0, .ReadOnly = True}
    Private WithEvents CmdContabilizar As New Button With {.Text = "Contabilizar liquidación", .AutoSize = True, .Enabled = False}

    ' Balance of each VAT account in the period: debit less credit.
    Private ReadOnly Saldos As New Dictionary(Of String, Decimal)

    ''' <summary>
    ''' The whole layout is built in code, top to bottom, in the order of the Fila calls.
    ''' </summary>
    Public Sub New()
        Text = "Liquidación de IVA"
        Size = New Drawing.Size(700, 500)

        Tabla.ColumnCount = 3
        Tabla.Dock = DockStyle.Fill
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Fila("Desde fecha", TxtDesde)
        Fila("Hasta fecha", TxtHasta, CmdCalcular)
        ' The account list takes all the remaining height (Percent 100) and spans the three
        ' columns.
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        Tabla.Controls.Add(LstCuentas, 0, Row)
        Tabla.SetColumnSpan(LstCuentas, 3)
        Fila("IVA repercutido", TxtRepercutido)
        Fila("IVA soportado", TxtSoportado)
        Fila("Resultado", TxtResultado, CmdContabilizar)
        Controls.Add(Tabla)

        For Each Titulo As String In {"Cuenta", "Nombre", "Debe", "Haber", "Saldo"}
            LstCuentas.Columns.Add(Titulo)
        Next

        ' The quarter of the work date is offered.
        Dim Hoy As Date = Preferences.WorkDate
        ' For example, a work date in May gives (4 \ 3) * 3 + 1 = 4, so the period runs from 1
        ' April to 30 June, the day before 1 July.
        Dim Inicio As New Date(Hoy.Year, ((Hoy.Month - 1) \ 3) * 3 + 1, 1)
        TxtDesde.DateValue = Inicio
        TxtHasta.DateValue = Inicio.AddMonths(3).AddDays(-1)
    End Sub

    ''' <summary>
    ''' Each call adds an AutoSize row: the label in column 0, the control in column 1, and the
    ''' button, if given, in column 2.
    ''' </summary>
    Private Sub Fila(ByVal Titulo As String, ByVal Ctl As Control, Optional ByVal Boton As Control = Nothing)
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Tabla.Controls.Add(New System.Windows.Forms.Label With {.Text = Titulo, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, Row)
        Tabla.Controls.Add(Ctl, 1, Row)
        If Boton IsNot Nothing Then Tabla.Controls.Add(Boton, 2, Row)
    End Sub

    ''' <summary>Account of the group (4700, 4750...) at the company's account length.</summary>
    Private Shared Function Cuenta(ByVal Grupo As String) As String
        ' Pads the group with zeros on the right to the company's account length. For example,
        ' "4750" with 9 characters gives "475000000". A length equal to or shorter than the group
        ' leaves it unchanged.
        Return Grupo.PadRight(Preferences.CurrentEmpresa.PgcChars, "0"c)
    End Function

    Private Sub CmdCalcular_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCalcular.Click
        ' Clearing first means an early exit leaves no old balances behind and posting disabled.
        Saldos.Clear()
        LstCuentas.Items.Clear()
        CmdContabilizar.Enabled = False
        ' If either date is missing, the handler exits without a message, leaving the list empty.
        If Not TxtDesde.DateValue.HasValue OrElse Not TxtHasta.DateValue.HasValue Then Exit Sub
        ' The query filters by a single exercise, taken from the start year, so both dates must
        ' fall in that year.
        If TxtDesde.DateValue.Value.Year <> TxtHasta.DateValue.Value.Year Then
            MessageBox.Show("El periodo a liquidar debe estar dentro de un mismo ejercicio.", "Periodo incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Only 472 and 477 accounts whose debit differs from their credit come back, so accounts
        ' already settled drop out. The account name is empty if it is not in the PGC.
        Dim SQL As String = String.Format("SELECT D.Cuenta, ISNULL(P.Nombre, N'') AS Nombre, SUM(D.Debe) AS Debe, SUM(D.Haber) AS Haber " &
                                          "FROM {0}.DetalleAsientos D " &
                                          "INNER JOIN {0}.Asientos A ON A.Ejercicio = D.Ejercicio AND A.ID = D.Asiento " &
                                          "LEFT JOIN {0}.PGC P ON P.ID = D.Cuenta " &
                                          "WHERE A.Ejercicio = @Ejercicio AND A.Fecha >= @Desde AND A.Fecha <= @Hasta " &
                                          "AND (D.Cuenta LIKE N'472%' OR D.Cuenta LIKE N'477%') " &
                                          "GROUP BY D.Cuenta, P.Nombre HAVING SUM(D.Debe) <> SUM(D.Haber) ORDER BY D.Cuenta", Preferences.CurrentSchema)
        Dim Repercutido As Decimal = 0, Soportado As Decimal = 0
        Using DR As System.Data.Common.DbDataReader = Preferences.CurrentConection.ExecuteRead(SQL,
                New SqlParameter("@Ejercicio", CShort(TxtDesde.DateValue.Value.Year)),
                New SqlParameter("@Desde", TxtDesde.DateValue.Value.Date),
                New SqlParameter("@Hasta", TxtHasta.DateValue.Value.Date))
            If DR Is Nothing Then
                Tools.Tools.ShowDbErrorMessage()
                Exit Sub
            End If
            While DR.Read
                ' The balance is debit minus credit. A negative value means a credit balance.
                Dim Saldo As Decimal = CDec(DR("Debe")) - CDec(DR("Haber"))
                Dim Item As New ListViewItem(CStr(DR("Cuenta")))
                Item.SubItems.Add(CStr(DR("Nombre")))
                Item.SubItems.Add(FormatNumber(DR("Debe"), 2, TriState.True, TriState.False, TriState.True))
                Item.SubItems.Add(FormatNumber(DR("Haber"), 2, TriState.True, TriState.False, TriState.True))
                Item.SubItems.Add(FormatNumber(Saldo, 2, TriState.True, TriState.False, TriState.True))
                LstCuentas.Items.Add(Item)
                ' The query only returns 472 and 477 accounts, so anything that is not 477 counts
                ' as input VAT. For example, 477 with a credit of 2100 gives Repercutido 2100, and
                ' 472 with a debit of 800 gives Soportado 800. Resultado is then 1300.
                Saldos(CStr(DR("Cuenta"))) = Saldo
                ' Output VAT sits on the credit side, input VAT on the debit side.
                If CStr(DR("Cuenta")).StartsWith("477") Then Repercutido -= Saldo Else Soportado += Saldo
            End While
        End Using
        LstCuentas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        TxtRepercutido.Value = Repercutido
        TxtSoportado.Value = Soportado
        TxtResultado.Value = Repercutido - Soportado
        ' Posting is only possible when at least one balance is left to cancel.
        CmdContabilizar.Enabled = Saldos.Count > 0
    End Sub

    Private Sub CmdContabilizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdContabilizar.Click
        If Saldos.Count = 0 Then Exit Sub
        ' Every line of the entry carries this same text.
        Dim Comentario As String = String.Format("Liquidación IVA {0:dd/MM/yyyy} - {1:dd/MM/yyyy}", TxtDesde.DateValue.Value, TxtHasta.DateValue.Value)
        ' The entry is dated on the last day of the period. The year check in CmdCalcular_Click
        ' keeps its exercise the same as the one queried.
        Dim Fecha As Date = TxtHasta.DateValue.Value.Date
        ' Uses the result shown by the last calculation; the balances are not read again.
        Dim Resultado As Decimal = TxtResultado.Value.GetValueOrDefault()

        ' Leaving through Exit Sub disposes T without committing it, which rolls back anything
        ' already written in it.
        Using T As SqlTransaction = Preferences.CurrentConection.NewTransaction,
              TAsiento As New Asientos, TLineas As New DetalleAsientos
            ' The audit ID is set inside the transaction before anything is written.
            FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(T, "Liquidación de IVA")
            TAsiento.Clear()
            TAsiento.Ejercicio = CShort(Fecha.Year)
            TAsiento.Tipo = TiposAsiento.General
            TAsiento.Fecha = Fecha
            TAsiento.FechaValor = Fecha
            ' The header is saved first, and ProcessEntries then receives it together with
            ' TLineas.
            If Not TAsiento.Update(T) Then
                Tools.Tools.ShowDbErrorMessage(TAsiento.ICONN.LastErrorMsg)
                Exit Sub
            End If

            Dim Apuntes As New BookDictionary
            Dim Orden As Integer = 0
            ' Orden goes up by one for each account, giving each entry key its own position.
            For Each Par As KeyValuePair(Of String, Decimal) In Saldos
                Orden += 1
                ' Each balance is cancelled on its opposite side.
                If Par.Value < 0 Then
                    ' Continuing the example: 477 with −2100 goes to the debit for 2100, and 472
                    ' with 800 goes to the credit for 800.
                    Apuntes(New BookEntryKey(Par.Key, Comentario, String.Empty, DebeHaber.Debe, Orden)) = -Par.Value
                Else
                    Apuntes(New BookEntryKey(Par.Key, Comentario, String.Empty, DebeHaber.Haber, Orden)) = Par.Value
                End If
            Next
            ' A result of 1300 goes to the credit of 4750, so debits (2100) equal credits (800 +
            ' 1300). With a zero result the account lines already balance and no Hacienda line is
            ' added.
            If Resultado > 0 Then
                Apuntes(New BookEntryKey(Cuenta("4750"), Comentario, String.Empty, DebeHaber.Haber, Orden + 1)) = Resultado
            ElseIf Resultado < 0 Then
                Apuntes(New BookEntryKey(Cuenta("4700"), Comentario, String.Empty, DebeHaber.Debe, Orden + 1)) = -Resultado
            End If

            If Not Apuntes.ProcessEntries(T, TAsiento, TLineas) Then
                Tools.Tools.ShowDbErrorMessage(TAsiento.ICONN.LastErrorMsg)
                Exit Sub
            End If
            ' The commit only happens after the header and all lines have been written.
            T.Commit()
            MessageBox.Show(String.Format("Se ha generado el asiento {0} de liquidación del IVA.", TAsiento.ID), "Liquidación de IVA", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Using
        ' The new entry is dated within the period, so the recalculation finds the settled
        ' accounts balanced. They drop out of the list and posting is disabled again.
        CmdCalcular.PerformClick()
    End Sub

End Class
End Namespace
