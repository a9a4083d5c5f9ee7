Imports System.Data.SqlClient
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos.Contabilidad

Namespace Movimientos.Contabilidad
''' <summary>
''' Makes a journal entry of the year from a predefined entry (FrmAsientosPredefinidos): its lines
''' are listed with their concept, account and side; a line whose account is a root (Prefijo SI)
''' takes the rest of the account here, a line with no formula takes its amount here, and a line
''' with a formula is worked out from the amounts of the lines its formula names (by their IDL).
''' Lines marked SoloCalculo only feed formulas and are not posted. The entry is saved when it
''' balances.
''' </summary>
Public Class DlgAsientoPredefinido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fiscal year the entry belongs to. It sets the default date, it is the only year CmdGenerar
    ''' accepts for the entry date, and it is written into the saved entry.
    ''' </summary>
    Private ReadOnly Ejercicio As Short

    Private ReadOnly Tabla As New TableLayoutPanel
    ''' <summary>
    ''' Each item keeps the predefined entry's ID in Codigo. Changing the selection reloads the
    ''' whole grid from that ID.
    ''' </summary>
    Private WithEvents CmbPredefinido As New System.Windows.Forms.ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 350}
    Private ReadOnly TxtFecha As New Pribeza.WinForms.DatePicker
    Private ReadOnly TxtDocumento As New System.Windows.Forms.TextBox With {.Width = 120, .MaxLength = 10}
    ''' <summary>
    ''' Users cannot add or delete rows, so the grid always holds exactly the lines of the selected
    ''' predefined entry.
    ''' </summary>
    Private WithEvents DgvLineas As New System.Windows.Forms.DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False}
    Private ReadOnly LblTotales As New System.Windows.Forms.Label With {.AutoSize = True}
    Private WithEvents CmdCalcular As New Button With {.Text = "Calcular", .AutoSize = True}
    Private WithEvents CmdGenerar As New Button With {.Text = "Generar asiento", .AutoSize = True}
    Private ReadOnly CmdCerrar As New Button With {.Text = "Cerrar", .AutoSize = True, .DialogResult = DialogResult.Cancel}

    ''' <summary>
    ''' These indexes must match the order of the titles added in the constructor and the order of
    ''' values passed to Rows.Add. ColPrefijo holds the PrefijoLAsiPred value in a hidden column.
    ''' </summary>
    Private Const ColIDL As Integer = 0, ColConcepto As Integer = 1, ColCuenta As Integer = 2, ColCCoste As Integer = 3,
                  ColLado As Integer = 4, ColImporte As Integer = 5, ColFormula As Integer = 6, ColPrefijo As Integer = 7

    Public Sub New(ByVal Ejercicio As Short)
        Me.Ejercicio = Ejercicio
        Text = "Asiento predefinido"
        Size = New Drawing.Size(950, 500)
        StartPosition = FormStartPosition.CenterParent

        Tabla.ColumnCount = 2
        Tabla.Dock = DockStyle.Fill
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Tabla.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        Fila("Asiento predefinido", CmbPredefinido)
        Fila("Fecha", TxtFecha)
        Fila("Nº documento", TxtDocumento)
        ' The grid row takes all the height left over (Percent 100), while the label rows and the
        ' button row size to their content.
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        Tabla.Controls.Add(DgvLineas, 0, Row)
        Tabla.SetColumnSpan(DgvLineas, 2)
        Dim Botones As New FlowLayoutPanel With {.AutoSize = True, .Dock = DockStyle.Fill}
        Botones.Controls.Add(LblTotales)
        Botones.Controls.Add(CmdCalcular)
        Botones.Controls.Add(CmdGenerar)
        Botones.Controls.Add(CmdCerrar)
        Row = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Tabla.Controls.Add(Botones, 0, Row)
        Tabla.SetColumnSpan(Botones, 2)
        Controls.Add(Tabla)
        CancelButton = CmdCerrar

        For Each Titulo As String In {"Línea", "Concepto", "Cuenta", "C. Coste", "Debe/Haber", "Importe", "Fórmula", "Prefijo"}
            ' Column names are the titles with spaces, dots and slashes removed, e.g. "C. Coste"
            ' becomes "CCoste" and "Debe/Haber" becomes "DebeHaber".
            DgvLineas.Columns.Add(Titulo.Replace(" ", "").Replace(".", "").Replace("/", ""), Titulo)
        Next
        ' Concepto, Cuenta and CCoste stay editable for every row. Whether Importe is editable is
        ' decided row by row when the lines are loaded.
        For Each Col As Integer In {ColIDL, ColLado, ColFormula, ColPrefijo}
            DgvLineas.Columns(Col).ReadOnly = True
        Next
        DgvLineas.Columns(ColPrefijo).Visible = False

        Dim Hoy As Date = Preferences.WorkDate
        ' A work date inside Ejercicio is used as it is. Any other year falls back to 31 December
        ' of Ejercicio.
        TxtFecha.DateValue = If(Hoy.Year = Ejercicio, Hoy, New Date(Ejercicio, 12, 31))

        ' Each item shows "ID - Descripcion" and keeps the ID as its code. If ExecuteRead returns
        ' Nothing, the list stays empty and no message is shown.
        Dim SQL As String = String.Format("SELECT ID, Descripcion FROM {0}.AsientosPredefinidos ORDER BY ID", Preferences.CurrentSchema)
        Using DR As System.Data.Common.DbDataReader = Preferences.CurrentConection.ExecuteRead(SQL)
            If DR IsNot Nothing Then
                While DR.Read
                    CmbPredefinido.Items.Add(New Pribeza.WinForms.ExtendedComboItem(CStr(DR("ID")) & " - " & CStr(DR("Descripcion")), CStr(DR("ID"))))
                End While
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Adds a new AutoSize row with the caption in column 0 and the control in column 1, so the
    ''' order of calls sets the order of rows.
    ''' </summary>
    Private Sub Fila(ByVal Titulo As String, ByVal Ctl As Control)
        Dim Row As Integer = Tabla.RowCount
        Tabla.RowCount += 1
        Tabla.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        Tabla.Controls.Add(New System.Windows.Forms.Label With {.Text = Titulo, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, Row)
        Tabla.Controls.Add(Ctl, 1, Row)
    End Sub

    Private Sub CmbPredefinido_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbPredefinido.SelectedIndexChanged
        ' Clearing first means that no selection, or a failed read, leaves an empty grid rather
        ' than the previous entry's lines.
        DgvLineas.Rows.Clear()
        If CmbPredefinido.SelectedItem Is Nothing Then Exit Sub
        Dim ID As String = DirectCast(CmbPredefinido.SelectedItem, Pribeza.WinForms.ExtendedComboItem).Codigo
        ' A null CCoste becomes an empty string so CStr never meets DBNull. SortIndex fixes the
        ' row order, which is also the order Calcula visits rows and the Orden given to posted
        ' lines.
        Dim SQL As String = String.Format("SELECT IDL, Concepto, Prefijo, Cuenta, ISNULL(CCoste, N'') AS CCoste, DebeHaber, Formula FROM {0}.LineasAsientosPredefinidos WHERE AsientoPredefinido = @ID ORDER BY SortIndex", Preferences.CurrentSchema)
        Using DR As System.Data.Common.DbDataReader = Preferences.CurrentConection.ExecuteRead(SQL, New SqlParameter("@ID", ID))
            If DR Is Nothing Then
                Tools.Tools.ShowDbErrorMessage()
                Exit Sub
            End If
            While DR.Read
                Dim Formula As String = If(IsDBNull(DR("Formula")), String.Empty, CStr(DR("Formula")).Trim)
                Dim Prefijo As PrefijoLAsiPred = CType(CInt(DR("Prefijo")), PrefijoLAsiPred)
                ' Every line starts at 0. The Calcula call after the loop then fills the formula
                ' lines from those zeros.
                Dim Index As Integer = DgvLineas.Rows.Add(CStr(DR("IDL")), CStr(DR("Concepto")), CStr(DR("Cuenta")), CStr(DR("CCoste")),
                                                          If(CInt(DR("DebeHaber")) = DebeHaber.Debe, "Debe", "Haber"), 0D, Formula, Prefijo)
                ' Formula lines are worked out; the others take the amount typed here.
                DgvLineas.Rows(Index).Cells(ColImporte).ReadOnly = Formula <> String.Empty
                If Prefijo = PrefijoLAsiPred.SoloCalculo Then DgvLineas.Rows(Index).DefaultCellStyle.ForeColor = Drawing.Color.Gray
            End While
        End Using
        Calcula()
    End Sub

    Private Sub CmdCalcular_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCalcular.Click
        Calcula()
    End Sub

    Private Sub DgvLineas_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DgvLineas.CellEndEdit
        ' Only an edited amount triggers recalculation. Editing an account, concept or cost centre
        ' does not change any total.
        If e.ColumnIndex = ColImporte Then Calcula()
    End Sub

    ''' <summary>
    ''' Nothing, DBNull and blank text all count as 0. Any other value goes through CDec, so the
    ''' cell must hold a number.
    ''' </summary>
    Private Function Importe(ByVal Row As DataGridViewRow) As Decimal
        Dim Valor As Object = Row.Cells(ColImporte).Value
        If Valor Is Nothing OrElse IsDBNull(Valor) OrElse CStr(Valor).Trim = String.Empty Then Return 0D
        Return CDec(Valor)
    End Function

    ''' <summary>
    ''' Works out the formula lines, each from the amounts of the lines it names; a line named before
    ''' it is worked out is worked out first. A formula naming itself, or a loop, is an error.
    ''' </summary>
    Private Function Calcula() As Boolean
        ' Hechas is shared across all rows, so each formula line is evaluated at most once per
        ' call. Each top-level row gets a fresh EnCurso holding the chain of lines being
        ' evaluated.
        Dim Hechas As New HashSet(Of String)
        Try
            For Each Row As DataGridViewRow In DgvLineas.Rows
                ' The first exception from any line (loop, unknown name or evaluator error) ends
                ' the loop. Rows worked out before it keep their new values, and the totals are
                ' not refreshed.
                Evalua(Row, Hechas, New HashSet(Of String))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error en la fórmula", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try

        ' SoloCalculo lines are left out. Any side other than "Debe" adds to Haber. E.g. Debe 100
        ' and Haber 80 show Diferencia 20,00.
        Dim Debe As Decimal = 0, Haber As Decimal = 0
        For Each Row As DataGridViewRow In DgvLineas.Rows
            If CType(Row.Cells(ColPrefijo).Value, PrefijoLAsiPred) = PrefijoLAsiPred.SoloCalculo Then Continue For
            If CStr(Row.Cells(ColLado).Value) = "Debe" Then Debe += Importe(Row) Else Haber += Importe(Row)
        Next
        LblTotales.Text = String.Format("Debe: {0}   Haber: {1}   Diferencia: {2}", FormatNumber(Debe, 2), FormatNumber(Haber, 2), FormatNumber(Debe - Haber, 2))
        Return True
    End Function

    Private Sub Evalua(ByVal Row As DataGridViewRow, ByVal Hechas As HashSet(Of String), ByVal EnCurso As HashSet(Of String))
        ' Lines without a formula, and lines already in Hechas, return at once. A line already in
        ' EnCurso means the chain came back to it: if A names B and B names A, evaluating B calls
        ' A again and the Add fails.
        Dim IDL As String = CStr(Row.Cells(ColIDL).Value)
        Dim Formula As String = CStr(Row.Cells(ColFormula).Value)
        If Hechas.Contains(IDL) OrElse String.IsNullOrEmpty(Formula) Then Exit Sub
        If Not EnCurso.Add(IDL) Then Throw New ArgumentException(String.Format("La fórmula de la línea {0} se refiere a sí misma.", IDL))

        ' Uses a new evaluator for each line. Each variable name is matched to a row IDL ignoring
        ' case, and the first match wins. That row is evaluated first if it has a formula, then
        ' its amount is passed back as a Double.
        Dim Evaluador As New Pribeza.Math.MathEvaluator
        AddHandler Evaluador.GetVariable,
            Sub(s As Object, e As Pribeza.Math.MathEvaluatorVariableEvent)
                For Each Otra As DataGridViewRow In DgvLineas.Rows
                    If String.Equals(CStr(Otra.Cells(ColIDL).Value), e.Name, StringComparison.OrdinalIgnoreCase) Then
                        Evalua(Otra, Hechas, EnCurso)
                        e.Value = CDbl(Importe(Otra))
                        Exit Sub
                    End If
                Next
                ' A name that matches no row throws. Calcula catches it and shows the message.
                Throw New ArgumentException(String.Format("La fórmula de la línea {0} nombra la línea {1}, que no existe.", IDL, e.Name))
            End Sub
        ' Rounds to 2 decimals away from zero, e.g. 10.005 becomes 10.01. Formulas that name this
        ' line later read the rounded value.
        Row.Cells(ColImporte).Value = System.Math.Round(CDec(Evaluador.Eval(Formula)), 2, MidpointRounding.AwayFromZero)
        ' Leaving the chain here lets another formula reach this line without a false loop. Adding
        ' it to Hechas stops it being evaluated again.
        EnCurso.Remove(IDL)
        Hechas.Add(IDL)
    End Sub

    Private Sub CmdGenerar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdGenerar.Click
        ' Does nothing when there are no lines or no date.
        If DgvLineas.Rows.Count = 0 OrElse Not TxtFecha.DateValue.HasValue Then Exit Sub
        If TxtFecha.DateValue.Value.Year <> Ejercicio Then
            MessageBox.Show("La fecha del asiento debe pertenecer al ejercicio " & Ejercicio & ".", "Fecha incorrecta", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Recalculates so formula lines reflect the latest typed amounts, and stops on any formula
        ' error.
        If Not Calcula() Then Exit Sub

        Dim Apuntes As New BookDictionary
        Dim Debe As Decimal = 0, Haber As Decimal = 0, Orden As Integer = 0
        For Each Row As DataGridViewRow In DgvLineas.Rows
            ' SoloCalculo lines and zero amounts are not posted and skip the account check.
            ' Negative amounts are posted.
            If CType(Row.Cells(ColPrefijo).Value, PrefijoLAsiPred) = PrefijoLAsiPred.SoloCalculo OrElse Importe(Row) = 0 Then Continue For
            Dim Cuenta As String = CStr(Row.Cells(ColCuenta).Value).Trim
            ' The account must have exactly the company's PgcChars digits. A root line whose
            ' account was not completed stops here, e.g. seven digits when PgcChars is 8.
            If Cuenta.Length <> Preferences.CurrentEmpresa.PgcChars Then
                MessageBox.Show(String.Format("La cuenta de la línea {0} debe tener {1} dígitos.", Row.Cells(ColIDL).Value, Preferences.CurrentEmpresa.PgcChars), "Cuenta incompleta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Orden += 1
            Dim Lado As DebeHaber = If(CStr(Row.Cells(ColLado).Value) = "Debe", DebeHaber.Debe, DebeHaber.Haber)
            Apuntes(New BookEntryKey(Cuenta, CStr(Row.Cells(ColConcepto).Value), CStr(Row.Cells(ColCCoste).Value), Lado, Orden)) = Importe(Row)
            If Lado = DebeHaber.Debe Then Debe += Importe(Row) Else Haber += Importe(Row)
        Next
        ' Exits when every line was skipped.
        If Apuntes.Count = 0 Then Exit Sub
        ' Only posted lines are summed, and the two totals are compared exactly, with no
        ' tolerance.
        If Debe <> Haber Then
            MessageBox.Show("El asiento no cuadra: el Debe y el Haber deben sumar lo mismo.", "Asiento descuadrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' All writes share one transaction. Leaving the Using block without Commit disposes the
        ' SqlTransaction, which rolls back the header and the lines together.
        Using T As SqlTransaction = Preferences.CurrentConection.NewTransaction,
              TAsiento As New Asientos, TLineas As New DetalleAsientos
            FENLEREN.Data.Common.AuditTrail.AuditTrail.EnsureAuditID(T, "Asiento predefinido")
            ' Clear resets the record before its fields are set. Fecha and FechaValor both take
            ' the chosen date with the time removed.
            TAsiento.Clear()
            TAsiento.Ejercicio = Ejercicio
            TAsiento.Tipo = TiposAsiento.General
            TAsiento.Fecha = TxtFecha.DateValue.Value.Date
            TAsiento.FechaValor = TxtFecha.DateValue.Value.Date
            TAsiento.NumDocumento = TxtDocumento.Text
            ' The header is written first, then the lines are processed against it. OrElse skips
            ' the lines when the header fails.
            If Not TAsiento.Update(T) OrElse Not Apuntes.ProcessEntries(T, TAsiento, TLineas) Then
                Tools.Tools.ShowDbErrorMessage(TAsiento.ICONN.LastErrorMsg)
                Exit Sub
            End If
            ' Commits only after both the header and the lines succeed.
            T.Commit()
            MessageBox.Show(String.Format("Se ha generado el asiento {0}.", TAsiento.ID), "Asiento predefinido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Using
        ' An OK result is set only after a commit. Every earlier exit leaves the dialog open.
        DialogResult = DialogResult.OK
        Close()
    End Sub

End Class
End Namespace
