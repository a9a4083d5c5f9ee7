Imports System.Windows.Forms
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Tools.Tools
Imports System.Data.SqlClient
Imports FENLEREN.Data.GlobalCompoments

Namespace Movimientos.Contabilidad
Partial Public Class FrmConciliacionBancaria

    ' Grid handlers of the bank reconciliation, after FrmExtracto: the clicked row is coloured and
    ' the amounts equal to it are highlighted in the other grid, so entries and bank movements
    ' can be matched by eye.

    Private Sub TsbActualizar_Click(sender As Object, e As EventArgs) Handles TsbActualizar.Click
        RefreshDataGrid()
    End Sub

    Private Sub TsbCargarFichero_Click(sender As Object, e As EventArgs) Handles TsbCargarFichero.Click
        Using Dlg As New OpenFileDialog With {.Title = "Cargar fichero CSB43", .Filter = "Ficheros CSB43 (*.txt;*.n43;*.aeb)|*.txt;*.n43;*.aeb|Todos los ficheros (*.*)|*.*"}
            If Dlg.ShowDialog(Me) = DialogResult.OK Then CargaCSB43(Dlg.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Loads the movements of a CSB43 (Norma 43) statement into DgvBanco, laid out as the ledger
    ''' grid beside it: credits (key 2) in Debe, charges (key 1) in Haber, and the balance running
    ''' from the statement's opening balance (record 11). Record 23 adds its concepts to the comment.
    ''' </summary>
    Private Sub CargaCSB43(Archivo As String)
        Dim Saldo As Decimal = 0D
        Dim Fila As DGVRow = Nothing
        DgvBanco.Rows.Clear()
        LastRowBanco = -1
        HighlightedCellsBancos.Clear()
        For Each Linea As String In IO.File.ReadAllLines(Archivo, System.Text.Encoding.Default)
            Linea = Linea.PadRight(80)
            Select Case Linea.Substring(0, 2)
                Case "11"
                    Saldo = CDec(Linea.Substring(33, 14)) / 100D * If(Linea(32) = "1"c, -1D, 1D)
                Case "22"
                    Dim Importe As Decimal = CDec(Linea.Substring(28, 14)) / 100D
                    Fila = DgvBanco.Rows.Add()
                    Fila.Cells(ClFechaB).Value = Date.ParseExact(Linea.Substring(10, 6), "yyMMdd", Nothing)
                    Fila.Cells(ClFValorB).Value = Date.ParseExact(Linea.Substring(16, 6), "yyMMdd", Nothing)
                    Fila.Cells(ClDocumentoB).Value = Linea.Substring(42, 10).Trim
                    Fila.Cells(ClComentarioB).Value = Linea.Substring(64, 16).Trim
                    Fila.Cells(ClDebeB).Value = If(Linea(27) = "2"c, Importe, 0D)
                    Fila.Cells(ClHaberB).Value = If(Linea(27) = "1"c, Importe, 0D)
                    Saldo += If(Linea(27) = "2"c, Importe, -Importe)
                    Fila.Cells(ClSaldoB).Value = Saldo
                Case "23"
                    If Fila IsNot Nothing Then Fila.Cells(ClComentarioB).Value = (CStr(Fila.Cells(ClComentarioB).Value) & " " & Linea.Substring(4, 76).Trim).Trim
            End Select
        Next
    End Sub

    Private Sub TsbPuntearIgual_Click(sender As Object, e As EventArgs) Handles TsbPuntearIgual.Click
        If LastRowBanco < 0 Then
            MessageBox.Show("Seleccione el movimiento del banco que desea puntear.", "Sin selección", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        PunteaBanco(DgvBanco.Rows(LastRowBanco), True)
    End Sub

    Private Sub tsbPuntearAutomatico_Click(sender As Object, e As EventArgs) Handles tsbPuntearAutomatico.Click
        ' Each bank movement not yet ticked is matched with one ledger line.
        Dim Punteados As Integer = 0
        For Each Banco As DGVRow In DgvBanco.Rows
            If CBool(Banco.Cells(ClRevisaB).Value) Then Continue For
            Dim N As Integer = PunteaBanco(Banco, False)
            If N < 0 Then Exit Sub
            If N > 0 Then Punteados += 1
        Next
        MessageBox.Show(String.Format("Se han punteado {0} movimientos del banco.", Punteados), "Punteo finalizado", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Ticks the bank movement and the ledger lines not yet ticked with its date and amounts (all of
    ''' them, or only the first); the ledger's tick is stored as FrmExtracto stores it. Returns how
    ''' many ledger lines were ticked, or -1 when the update fails.
    ''' </summary>
    Private Function PunteaBanco(Banco As DGVRow, Todas As Boolean) As Integer
        Dim Iguales As List(Of DGVRow) = DgvDetalles.Rows.Cast(Of DGVRow).Where(
            Function(R) Not CBool(R.Cells(ClRevisado).Value) AndAlso CDate(R.Cells(ClFechaAsiento).Value).Date = CDate(Banco.Cells(ClFechaB).Value).Date AndAlso
                        CDec(R.Cells(ClDebe).Value) = CDec(Banco.Cells(ClDebeB).Value) AndAlso CDec(R.Cells(ClHaber).Value) = CDec(Banco.Cells(ClHaberB).Value)).ToList
        If Not Todas Then Iguales = Iguales.Take(1).ToList
        If Iguales.Count = 0 Then Return 0
        Dim Params As SqlParameter() = Iguales.Select(Function(R, i) New SqlParameter("@Param" & i, R.Cells(ClIDApunte).Value)).ToArray
        If Not Preferences.CurrentConection.ExecuteNonQuery(String.Format("UPDATE {0}.DetalleAsientos SET Punteado = 1 WHERE ID IN ({1})", Preferences.CurrentSchema,
                                                                          String.Join(",", Params.Select(Function(P) P.ParameterName))), Params) Then
            ShowDbErrorMessage()
            Return -1
        End If
        For Each R As DGVRow In Iguales
            R.Cells(ClRevisado).Value = True
        Next
        Banco.Cells(ClRevisaB).Value = True
        Return Iguales.Count
    End Function

    Private Sub DgvDetalles_CellClick(sender As Object, e As DGVCellEventArgs) Handles DgvDetalles.CellClick
        SelectRow(DgvDetalles, e.RowIndex, LastRowDetalle, ClDebe, ClHaber, DgvBanco, ClDebeB, ClHaberB, HighlightedCellsBancos)
    End Sub

    Private Sub DgvBanco_CellClick(sender As Object, e As DGVCellEventArgs) Handles DgvBanco.CellClick
        SelectRow(DgvBanco, e.RowIndex, LastRowBanco, ClDebeB, ClHaberB, DgvDetalles, ClDebe, ClHaber, HighlightedCellsDetalle)
    End Sub

    ''' <summary>
    ''' Colours row RowIndex of Grid (the previous row LastRow loses its colour) and highlights in
    ''' Other every Debe or Haber cell holding the row's amount (Debe, or Haber when Debe is zero).
    ''' </summary>
    Private Sub SelectRow(Grid As FENLEREN.Windows.BaseControls.DataGridView, RowIndex As Integer, ByRef LastRow As Integer,
                          Debe As DGVColumn, Haber As DGVColumn,
                          Other As FENLEREN.Windows.BaseControls.DataGridView, OtherDebe As DGVColumn, OtherHaber As DGVColumn,
                          Highlighted As List(Of DGVCell))
        Grid.Select()
        If RowIndex < 0 OrElse RowIndex >= Grid.Rows.Count OrElse RowIndex = LastRow Then Exit Sub

        If LastRow >= 0 AndAlso LastRow < Grid.Rows.Count Then Grid.Rows(LastRow).DefaultCellStyle.BackColor = Color.Empty
        Grid.Rows(RowIndex).DefaultCellStyle.BackColor = Color.LightBlue
        LastRow = RowIndex
        Grid.Refresh()

        For Each Cell As DGVCell In Highlighted
            Cell.Style.BackColor = Color.Empty
        Next
        Highlighted.Clear()

        Dim Importe As Decimal = CDec(Grid.Rows(RowIndex).Cells(Debe).Value)
        If Importe = 0 Then Importe = CDec(Grid.Rows(RowIndex).Cells(Haber).Value)
        If Importe <> 0 Then
            For Each V As DGVRow In Other.Rows
                If V.IsNewRow Then Continue For
                If CDec(V.Cells(OtherDebe).Value) = Importe Then
                    V.Cells(OtherDebe).Style.BackColor = Color.LightGray
                    Highlighted.Add(V.Cells(OtherDebe))
                End If
                If CDec(V.Cells(OtherHaber).Value) = Importe Then
                    V.Cells(OtherHaber).Style.BackColor = Color.LightGray
                    Highlighted.Add(V.Cells(OtherHaber))
                End If
            Next
        End If
        Other.Invalidate()
    End Sub

    Private Sub DgvDetalles_CellDoubleClick(sender As Object, e As DGVCellEventArgs) Handles DgvDetalles.CellDoubleClick
        ' Opens the entry of the row in the entries form of its fiscal year; the tick column is
        ' left to its own click.
        If e.RowIndex >= 0 AndAlso e.RowIndex < DgvDetalles.Rows.Count AndAlso Not e.ColumnIndex = ClRevisado.ColumnIndex _
           AndAlso DgvDetalles.Rows(e.RowIndex).Cells(ClAsiento).Value <> String.Empty Then
            Dim Ejercicio As Short = CShort(DgvDetalles.Rows(e.RowIndex).Cells(ClEjercicio).Value)
            Dim Frm As FrmAsientos = ShowForm(GetType(FrmAsientos), New Object() {Ejercicio})
            If Frm IsNot Nothing Then
                Frm.IDTextBox.Text = DgvDetalles.Rows(e.RowIndex).Cells(ClAsiento).Value
                Frm.IDTextBox.Validar()
            End If
        End If
    End Sub

    Private Sub DgvDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles DgvDetalles.KeyDown
        If MoveByKey(DgvDetalles, e, LastRowDetalle, AddressOf DgvDetalles_CellClick) Then Exit Sub
        If e.KeyCode = Keys.Enter AndAlso LastRowDetalle >= 0 Then
            e.Handled = True
            e.SuppressKeyPress = True
            DgvDetalles_CellDoubleClick(DgvDetalles, New DGVCellEventArgs(LastRowDetalle, 0))
        ElseIf (e.KeyCode = Keys.F6 OrElse e.KeyCode = Keys.Space) AndAlso LastRowDetalle >= 0 Then
            ' F6 or the space bar toggle the coloured row's tick, stored as PunteaBanco stores it.
            e.Handled = True
            e.SuppressKeyPress = True
            Dim R As DGVRow = DgvDetalles.Rows(LastRowDetalle)
            Dim Punteado As Boolean = Not CBool(R.Cells(ClRevisado).Value)
            If Not Preferences.CurrentConection.ExecuteNonQuery(String.Format("UPDATE {0}.DetalleAsientos SET Punteado = @Punteado WHERE ID = @ID", Preferences.CurrentSchema),
                                                                New SqlParameter("@Punteado", Punteado), New SqlParameter("@ID", R.Cells(ClIDApunte).Value)) Then
                ShowDbErrorMessage()
                Exit Sub
            End If
            R.Cells(ClRevisado).Value = Punteado
        End If
    End Sub

    Private Sub DgvBanco_KeyDown(sender As Object, e As KeyEventArgs) Handles DgvBanco.KeyDown
        MoveByKey(DgvBanco, e, LastRowBanco, AddressOf DgvBanco_CellClick)
    End Sub

    ''' <summary>
    ''' Up, Down, PageUp and PageDown move the coloured row through the click handler, so the
    ''' highlights follow the keyboard. Returns True when the key was one of them.
    ''' </summary>
    Private Function MoveByKey(Grid As FENLEREN.Windows.BaseControls.DataGridView, e As KeyEventArgs, LastRow As Integer,
                               Click As Action(Of Object, DGVCellEventArgs)) As Boolean
        Dim Target As Integer
        Select Case e.KeyCode
            Case Keys.Up : Target = LastRow - 1
            Case Keys.Down : Target = LastRow + 1
            Case Keys.PageUp : Target = System.Math.Max(LastRow - Grid.RowsPerPage, 0)
            Case Keys.PageDown : Target = System.Math.Min(LastRow + Grid.RowsPerPage, Grid.Rows.Count - 1)
            Case Else : Return False
        End Select
        e.Handled = True
        e.SuppressKeyPress = True
        If Target >= 0 AndAlso Target < Grid.Rows.Count Then
            Click(Grid, New DGVCellEventArgs(Target, 0))
            Grid.EnsureVisible(0, Target)
        End If
        Return True
    End Function

    Private Sub Dgv_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles DgvDetalles.PreviewKeyDown, DgvBanco.PreviewKeyDown
        ' Arrow and page keys are input keys, so that KeyDown receives them.
        If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Left OrElse
           e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.PageDown Then e.IsInputKey = True
    End Sub

    Private Sub DgvDetalles_UpdateSummaryCell(sender As Object, e As UpdateSummaryEventArgs) Handles DgvDetalles.UpdateSummaryCell
        If e.ColumnIndex = ClSaldo.ColumnIndex AndAlso DgvDetalles.Rows.Count <> 0 Then
            ' Saldo is a running balance, so the summary shows the last row's balance.
            ClSaldo.SummaryCell.Value = DgvDetalles.Rows(DgvDetalles.Rows.Count - 1).Cells(e.ColumnIndex).Value
            e.Handled = True
        End If
    End Sub

End Class
End Namespace
