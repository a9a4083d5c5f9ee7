' Handles events for a ledger-extract form: DgvApuntes lists the entries loaded by report RP, and
' its running balance follows the chosen date type. Clicking a row highlights the Debe and Haber
' cells that share its amount or invoice number. Those cells can then be marked or unmarked in
' DetalleAsientos with one parameterised UPDATE, and the marked Debe, Haber and balance totals are
' kept in three boxes under the grid. LastRow and HighlightedCells are shared by every handler and
' are reset by RefreshDataGrid, so a row click must come before matched marking. Range marking
' builds its filter dialog once and reuses it.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports FENLEREN.Data.GlobalCompoments
Imports Pribeza.Data
Imports FENLEREN.Data.Maestros.Proyectos
Imports FENLEREN.Windows.Tools
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Config
Imports Pribeza.Language
Imports FENLEREN.Data.Maestros.Contabilidad


Namespace Movimientos.Contabilidad
Partial Public Class FrmExtracto
	Inherits LanguageForm

	'Punteo rango

	Private Sub TsPuntearIguales_Click(sender As Object, e As EventArgs) Handles TsPuntearIguales.Click
		' HighlightedCells is filled only by DgvApuntes_CellClick, so a row must be clicked first.
		If HighlightedCells.Count = 0 Then
			MessageBox.Show("Ninguna celda seleccionada", "Sin selección", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Return
		End If

		' The new state is the opposite of the clicked row's mark. Cells already in that state add
		' no parameter and leave the totals alone.
		Dim Punteado As Boolean = Not DgvApuntes.Rows(LastRow).Cells(ClPunteado).DataValue
		Dim SQLs As String
		Dim Params As New List(Of SqlParameter)
		Dim ParamName As New List(Of String)
		' The totals start from the boxes and are adjusted one row at a time instead of being
		' recomputed from the whole grid.
		Dim _Debe As Decimal = TxtDebePunteado.Value
		Dim _Haber As Decimal = TxtHaberPunteado.Value

		For Each V As DGVCell In HighlightedCells
			If DgvApuntes.Rows(V.RowIndex).Cells(ClPunteado).Value <> Punteado Then
				Dim Value As String = DgvApuntes.Rows(V.RowIndex).Cells(ClIDApunte).Value
				' Parameter names come from the running count (@Param0, @Param1, …), so IDs are
				' bound rather than written into the SQL text.
				Dim PN As String = "@Param" + Params.Count.ToString
				Params.Add(New SqlParameter(PN, Value))
				ParamName.Add(PN)

				If Punteado Then
					' Both Debe and Haber of the row are applied, whichever of the two was
					' highlighted. Marking a row with Debe 100 and Haber 0 adds 100 and 0.
					_Debe += DgvApuntes.Rows(V.RowIndex).Cells(ClDebe).Value
					_Haber += DgvApuntes.Rows(V.RowIndex).Cells(ClHaber).Value
				Else
					_Debe -= DgvApuntes.Rows(V.RowIndex).Cells(ClDebe).Value
					_Haber -= DgvApuntes.Rows(V.RowIndex).Cells(ClHaber).Value
				End If
			End If
		Next

		' Only the 1 or 0 mark and the schema are written as literals. Each ID goes into the IN
		' list as a parameter name.
		SQLs = String.Format("UPDATE {0}.DetalleAsientos SET Punteado = {1}" + " WHERE ID IN ({2})", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, If(Punteado, 1, 0).ToString, String.Join(",", ParamName.ToArray))

		If Not FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(SQLs, Params.ToArray) Then
			FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
			Return
		End If

		' The grid changes only after the database update succeeds, so a failed UPDATE leaves the
		' screen matching the data.
		For Each V As DGVCell In HighlightedCells
			DgvApuntes.Rows(V.RowIndex).Cells(ClPunteado).Value = Punteado
		Next

		TxtDebePunteado.Value = _Debe
		TxtHaberPunteado.Value = _Haber
		' The balance is Debe minus Haber: 500 and 200 give 300.
		TxtSaldoPunteado.Value = _Debe - _Haber
	End Sub

	#Region "Punteo por rango"
	''' <summary>
	''' Selects entry lines with a filter dialog and marks or unmarks every one of them in a single
	''' UPDATE.
	''' </summary>
	Private Sub TsPuntearRango_Click(sender As Object, e As EventArgs) Handles TsPuntearRango.Click
		Dim Sql As String
		Dim CmbTipoPunteo As SearchComboBoxField

		' PunteoRango is kept between clicks, so the values entered in the dialog survive until
		' the next use.
		If PunteoRango Is Nothing Then
			Dim PgcBD As New PGC
			Dim CC As New FENLEREN.Data.Maestros.Contabilidad.CCoste

			' DetalleAsientos (alias A) is joined to Asientos (alias B) on A.Ejercicio =
			' B.Ejercicio and A.Asiento = B.ID. Only A.ID is selected, so the query yields the
			' line IDs to update.
			PunteoRango = New ReportDefinition(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, "DetalleAsientos", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "A")
			PunteoRango.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Asientos", _
			 {"Ejercicio", "Asiento"}, {"Ejercicio", "ID"}, Pribeza.Data.RelationType.RightJoin, "B")
			PunteoRango.AddColumn("A.ID")
			PunteoRango.Title = "Rango de asientos a puntear"

			' Both year bounds default to the current year, so a dialog confirmed without changes
			' covers only that year.
			PunteoRango.AddNumericFilter("Desde Ejercicio", SearchCondition.GreaterThanOrEqual, 0, {"A.Ejercicio"}).Result = CDec(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio)
			PunteoRango.AddNumericFilter("Hasta Ejercicio", SearchCondition.LessThanOrEqual, 0, {"A.Ejercicio"}).Result = CDec(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio)

			PunteoRango.AddDatePickerFilter("Desde Fecha Asiento", SearchCondition.GreaterThanOrEqual, "B.Fecha")
			PunteoRango.AddDatePickerFilter("Hasta Fecha Asiento", SearchCondition.LessThanOrEqual, "B.Fecha")

			PunteoRango.AddDatePickerFilter("Desde Fecha Valor", SearchCondition.GreaterThanOrEqual, "B.FechaValor")
			PunteoRango.AddDatePickerFilter("Hasta Fecha Valor", SearchCondition.LessThanOrEqual, "B.FechaValor")

			PunteoRango.AddTextFilter("Desde Nº Cuenta", SearchCondition.GreaterThanOrEqual, True, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, "A.Cuenta").RelatedTable = PgcBD
			PunteoRango.AddTextFilter("Hasta Nº Cuenta", SearchCondition.LessThanOrEqual, True, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.PgcChars, "A.Cuenta").RelatedTable = PgcBD

			PunteoRango.AddTextFilter("Desde Centro Coste", SearchCondition.GreaterThanOrEqual, True, 4, "A.CCoste").RelatedTable = CC
			PunteoRango.AddTextFilter("Hasta Centro Coste", SearchCondition.LessThanOrEqual, True, 4, "A.CCoste").RelatedTable = CC

			' Each amount bound is checked against both A.Debe and A.Haber, with 2 decimals.
			PunteoRango.AddNumericFilter("Desde Importe", SearchCondition.GreaterThanOrEqual, 2, {"A.Debe", "A.Haber"})
			PunteoRango.AddNumericFilter("Hasta Importe", SearchCondition.LessThanOrEqual, 2, {"A.Debe", "A.Haber"})

			' This combo must stay the last field added, because the Else branch gets it back by
			' position. A filter added after it would break that lookup.
			CmbTipoPunteo = PunteoRango.AddComboBoxFilter("Tipo de Punteo", SearchCondition.Equal, _
								{"Puntear", "Quitar Punteo"}, {})

			CmbTipoPunteo.ResultType = DbContentType.Text
			CmbTipoPunteo.SelectedIndex = 0
			CmbTipoPunteo.Skip = True
			CmbTipoPunteo.CanDelete = False
		Else
			CmbTipoPunteo = PunteoRango.Fields(PunteoRango.Fields.Count - 1)
		End If

		Dim Params As New List(Of System.Data.Common.DbParameter)
		' A Nothing result ends the handler without touching the data.
		Sql = PunteoRango.GetSQLSentence(True, Me, Params)
		If Sql Is Nothing Then Exit Sub

		' Nothing signals a database error, while an empty array means no line matched.
		Dim IDs() As String = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToArray(Sql, Params.ToArray)
		If IDs Is Nothing Then
			FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
			Exit Sub
		ElseIf IDs.Length = 0 Then
			MessageBox.Show("Ningún registro en el rango seleccionado", "No se han encontrado datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Exit Sub
		End If

		' No is the default button, so pressing Enter does not start a bulk update.
		If MessageBox.Show(String.Format("Se van a actualizar {0} apuntes contables.{1}¿Desea continuar?", IDs.Length.ToString, vbNewLine), _
			"¿Puntear registros seleccionados?", _
			MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

		' The list and the ID array are reused: each ID is bound to a parameter and its array slot
		' is overwritten with the parameter name. For example, {"17","42"} becomes
		' {"@Param0","@Param1"}.
		Params.Clear()

		For N As Integer = 0 To IDs.Length - 1
			Dim PN As String = "@Param" + Params.Count.ToString
			Params.Add(New SqlParameter(PN, IDs(N)))
			IDs(N) = PN
		Next

		' Index 0 ("Puntear") writes 1, and any other index writes 0.
		Sql = String.Format("UPDATE {0}.DetalleAsientos SET Punteado = {1}" + _
							" WHERE ID IN ({2})", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, If(CmbTipoPunteo.SelectedIndex = 0, 1, 0).ToString, String.Join(", ", IDs))

		If Not FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(Sql, Params.ToArray) Then
			FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
			Exit Sub
		End If

		' The grid is reloaded instead of patched, which also recomputes the marked totals and
		' clears the highlight.
		RefreshDataGrid()
		MessageBox.Show("Punteo realizado con éxito", "Punteo finalizado", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

#End Region

	Private Sub TextField_Validated(sender As Object, e As EventArgs) Handles TxtCuenta.Validated, TxtDesdeCoste.Validated, TxtHastaCoste.Validated
		' Mono validates the focused box while the form is disposed (removed from its tab); .NET does not.
		If Disposing Then Return
		' The error icon is cleared before the reload so a corrected value no longer shows the
		' failure.
		ErrorProvider.SetError(sender, Nothing)
		RefreshDataGrid()
	End Sub

	Private Sub TextField_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtCuenta.ValidationFails, TxtDesdeCoste.ValidationFails, TxtHastaCoste.ValidationFails
		' The negative padding moves the icon 20 pixels inward from the box's right edge.
		ErrorProvider.SetIconPadding(sender, -20)
		ErrorProvider.SetError(sender, "El código de cuenta especificado no existe.")
	End Sub

	''' <summary>
	''' The grid reloads first. The date type is saved only when an item is selected, since
	''' SelectedIndex is -1 when none is.
	''' </summary>
	Private Sub ComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPartidas.SelectedIndexChanged, CmbRevisados.SelectedIndexChanged, CmbTipoFecha.SelectedIndexChanged
		RefreshDataGrid()

		If CmbTipoFecha.SelectedIndex >= 0 Then
			Config.FiltroFechaExtracto = CmbTipoFecha.SelectedIndex
			Config.Save()
		End If
	End Sub

	Private Sub ChkIncluirCierres_CheckedChanged(sender As Object, e As EventArgs)
		RefreshDataGrid()
	End Sub

	Private Sub DgvApuntes_CellDoubleClick(sender As Object, e As DGVCellEventArgs) Handles DgvApuntes.CellDoubleClick
		' Header rows, clicks on the mark column and rows with no entry number do not open the
		' entry.
		If e.RowIndex >= 0 AndAlso e.RowIndex < DgvApuntes.Rows.Count AndAlso Not e.ColumnIndex = ClPunteado.ColumnIndex _
		   AndAlso DgvApuntes.Rows(e.RowIndex).Cells(ClAsiento).Value <> String.Empty Then
			Dim Ejercicio As Short = DgvApuntes.Rows(e.RowIndex).Cells(ClEjercicio).Value
			' The row's year is passed to the new form. Setting the ID and calling Validar makes
			' that form load the entry.
			Dim Frm As FrmAsientos = ShowForm(GetType(FrmAsientos), New Object() {Ejercicio})
			If Frm IsNot Nothing Then
				Frm.IDTextBox.Text = DgvApuntes.Rows(e.RowIndex).Cells(ClAsiento).Value
				Frm.IDTextBox.Validar()
			End If
		End If
	End Sub

	Private Sub DgvApuntes_CellClick(sender As Object, e As DGVCellEventArgs) Handles DgvApuntes.CellClick
		' The grid takes focus so the keyboard handling in DgvApuntes_KeyDown applies after a
		' mouse click.
		DgvApuntes.Select()

		If e.RowIndex >= 0 AndAlso e.RowIndex < DgvApuntes.Rows.Count Then
			' Highlights are rebuilt only when the row changes. A repeat click on the same row can
			' still toggle its mark below.
			If e.RowIndex <> LastRow Then
				If LastRow >= 0 Then DgvApuntes.Rows(LastRow).DefaultCellStyle.BackColor = Color.Empty
				DgvApuntes.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightBlue
				LastRow = e.RowIndex
				DgvApuntes.Refresh()

				For Each Cell As DGVCell In HighlightedCells
					Cell.Style.BackColor = Color.Empty
				Next
				HighlightedCells.Clear()

				If DgvApuntes.Rows(e.RowIndex).Cells(ClAsiento).Value <> String.Empty Then
					Dim DebeColIndex As Integer = ClDebe.ColumnIndex
					Dim HaberColIndex As Integer = ClHaber.ColumnIndex
					Dim PunteadoColIndex As Integer = ClPunteado.ColumnIndex
					Dim AsientoColIndex As Integer = ClAsiento.ColumnIndex
					Dim DetectNumFra As String = String.Empty
					Dim ComentarioIndex As Integer = ClComentario.ColumnIndex

					' Group 1 of RGX_NFra, taken from the clicked row's comment, is used as the
					' number to look for in other rows.
					If RGX_NFra.IsMatch(DgvApuntes.Rows(e.RowIndex).Cells(ComentarioIndex).Value) Then
						DetectNumFra = RGX_NFra.Match(DgvApuntes.Rows(e.RowIndex).Cells(ComentarioIndex).Value).Groups(1).Value
					End If
					' Debe is used as the amount, and Haber when Debe is 0. A row with both at 0
					' highlights nothing.
					Dim Importe As Decimal = DgvApuntes.Rows(e.RowIndex).Cells(DebeColIndex).Value
					If Importe = 0 Then Importe = DgvApuntes.Rows(e.RowIndex).Cells(HaberColIndex).Value
					If Importe <> 0 Then
						For Each V As DGVRow In DgvApuntes.Rows
							If V.Cells(AsientoColIndex).Value <> String.Empty Then
								' A cell matches if it equals the amount, or if it is non-zero and
								' its row's comment holds the detected number after a space and
								' before a space or the end. The clicked row always matches
								' itself.
								If V.Cells(DebeColIndex).Value = Importe OrElse _
									(V.Cells(DebeColIndex).Value <> 0 AndAlso DetectNumFra <> String.Empty AndAlso _
									 Regex.IsMatch(V.Cells(ComentarioIndex).Value, String.Format("(?:.?) ({0})(?: |$)", DetectNumFra))) Then
									V.Cells(DebeColIndex).Style.BackColor = Color.LightGray
									HighlightedCells.Add(V.Cells(DebeColIndex))
								End If
								If V.Cells(HaberColIndex).Value = Importe OrElse _
									(V.Cells(HaberColIndex).Value <> 0 AndAlso DetectNumFra <> String.Empty AndAlso _
									 Regex.IsMatch(V.Cells(ComentarioIndex).Value, String.Format("(?:.?) ({0})(?: |$)", DetectNumFra))) Then
									V.Cells(HaberColIndex).Style.BackColor = Color.LightGray
									HighlightedCells.Add(V.Cells(HaberColIndex))
								End If
							End If
						Next
					End If
				End If

				DgvApuntes.Invalidate()
				' The label adds the match count to the row count.
				LblRecuento.Text = String.Format("{0} filas en la tabla; {1} filas con el mismo importe", FormatNumber(DgvApuntes.Rows.Count, 0, TriState.True, TriState.False, TriState.True), FormatNumber(HighlightedCells.Count, 0, TriState.True, TriState.False, TriState.True))
			End If
			' The toggle runs on every click in the mark column, whether or not the row changed.
			If e.ColumnIndex = ClPunteado.ColumnIndex Then TooglePunteo(e.RowIndex)
		End If
	End Sub

	Private Sub DgvApuntes_UpdateSummaryCell(sender As Object, e As UpdateSummaryEventArgs) Handles DgvApuntes.UpdateSummaryCell
		If e.ColumnIndex = ClSaldo.ColumnIndex AndAlso _
		   DgvApuntes.Rows.Count <> 0 Then
			' Saldo is a running total, so the summary shows the last row's value instead of a sum
			' of the column.
			ClSaldo.SummaryCell.Value = DgvApuntes.Rows(DgvApuntes.Rows.Count - 1).Cells(e.ColumnIndex).Value
			e.Handled = True
		End If
	End Sub

	Private Sub DgvApuntes_Layout(sender As Object, e As LayoutEventArgs) Handles DgvApuntes.Layout
		If Me.Visible Then
			' The three total boxes sit under their columns, 6 pixels below the grid, and are only
			' moved while the form is visible.
			TxtDebePunteado.Location = New Point(ClDebe.RLeft + DgvApuntes.Left + 3, DgvApuntes.Bottom + 6)
			TxtHaberPunteado.Location = New Point(ClHaber.RLeft + DgvApuntes.Left + 3, DgvApuntes.Bottom + 6)
			TxtSaldoPunteado.Location = New Point(ClSaldo.RLeft + DgvApuntes.Left + 3, DgvApuntes.Bottom + 6)
		End If
	End Sub

	Private Sub DgvApuntes_KeyDown(sender As Object, e As KeyEventArgs) Handles DgvApuntes.KeyDown
		If e.KeyCode = Keys.Up AndAlso LastRow > 0 Then
			e.Handled = True
			e.SuppressKeyPress = True

			' Keys move the selection by replaying a click on column 0, so highlighting and
			' LastRow follow the keyboard exactly as with the mouse.
			DgvApuntes_CellClick(DgvApuntes, New DGVCellEventArgs(LastRow - 1, 0))
			DgvApuntes.EnsureVisible(0, LastRow)
		ElseIf e.KeyCode = Keys.Down AndAlso LastRow < DgvApuntes.Rows.Count + 1 Then
			e.Handled = True
			e.SuppressKeyPress = True

			DgvApuntes_CellClick(DgvApuntes, New DGVCellEventArgs(LastRow + 1, 0))
			DgvApuntes.EnsureVisible(0, LastRow)
		ElseIf e.KeyCode = Keys.PageUp Then
			e.Handled = True
			e.SuppressKeyPress = True

			' PageUp stops at row 0 and PageDown at the last row.
			DgvApuntes_CellClick(DgvApuntes, New DGVCellEventArgs(Math.Max(LastRow - DgvApuntes.RowsPerPage, 0), 0))
			DgvApuntes.EnsureVisible(0, LastRow)
		ElseIf e.KeyCode = Keys.PageDown Then
			e.Handled = True
			e.SuppressKeyPress = True

			DgvApuntes_CellClick(DgvApuntes, New DGVCellEventArgs(Math.Min(LastRow + DgvApuntes.RowsPerPage, DgvApuntes.Rows.Count - 1), 0))
			DgvApuntes.EnsureVisible(0, LastRow)
		ElseIf e.KeyCode = Keys.Space Then
			e.Handled = True
			e.SuppressKeyPress = True

			TsPuntear.PerformButtonClick()
		ElseIf e.KeyCode = Keys.Enter Then
			e.Handled = True
			e.SuppressKeyPress = True

			DgvApuntes_CellDoubleClick(DgvApuntes, New DGVCellEventArgs(LastRow, 0))
		End If
	End Sub

	Private Sub DgvApuntes_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles DgvApuntes.PreviewKeyDown
		' Marking these keys as input keys sends them to DgvApuntes_KeyDown instead of letting
		' them move focus.
		If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Left OrElse _
		   e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.PageDown Then e.IsInputKey = True
	End Sub

	Private Sub RefreshDataGrid()
		' Nothing happens until the Cuenta filter exists.
		If Cuenta Is Nothing Then Exit Sub

		' An empty account box is replaced by fixed text, so the account filter is never left
		' empty.
		Cuenta.Result = If(String.IsNullOrEmpty(TxtCuenta.Text), _
			"Texto pa que no encuentre na de na", TxtCuenta.Text)
		DesdeCCoste.Result = TxtDesdeCoste.Text
		HastaCCoste.Result = TxtHastaCoste.Text
		HastaFecha.Result = TxtHastaFecha.DateValue
		' The date type picks the column used by the date filter, the sort and the running
		' balance: index 0 is the entry date, and any other index is the value date.
		HastaFecha.Fields(0) = If(CmbTipoFecha.SelectedIndex = 0, "B.Fecha", "B.FechaValor")
		SortByDate.Items(0).Codigo = If(CmbTipoFecha.SelectedIndex = 0, "B.Fecha", "B.FechaValor")
		' The balance is a window sum of Debe minus Haber, ordered by year, date, entry and ID.
		' Rows with Debe 100/Haber 30 and then Haber 50 show 70 and then 20.
		RP.Results.First(Function(R) R.Alias = "Saldo").FieldName = "ISNULL(SUM(A.Debe-A.Haber) OVER (ORDER BY A.Ejercicio ASC, " & If(CmbTipoFecha.SelectedIndex = 0, "B.Fecha", "B.FechaValor") & " ASC, A.Asiento ASC, A.ID ASC), 0)"
		DesdeEjercicio.Result = TxtDesdeEjercicio.Value
		HastaEjercicio.Result = TxtHastaEjercicio.Value

		' Index 0 removes the filter, and indexes 1 and 2 filter on 0 and 1.
		If CmbRevisados.SelectedIndex = 0 Then
			Revisados.Result = Nothing
		Else
			Revisados.Result = CDec(CmbRevisados.SelectedIndex - 1)
		End If

		' Index 1 filters PartDebe on 0 and index 2 filters PartHaber on 0. Any other index clears
		' both.
		Select Case CmbPartidas.SelectedIndex
			Case 1
				PartDebe.Result = 0
				PartHaber.Result = Nothing
			Case 2
				PartDebe.Result = Nothing
				PartHaber.Result = 0
			Case Else
				PartDebe.Result = Nothing
				PartHaber.Result = Nothing
		End Select

		Using DR As SqlDataReader = CType(RP.CreateReader(False, Me), SqlDataReader)
			' If no reader is returned, the previous rows and totals stay on screen.
			If DR Is Nothing Then Return

			DgvApuntes.LoadData(DR)
			' The old row and highlighted cells belong to the replaced rows, so they are reset.
			LastRow = -1
			HighlightedCells.Clear()
		End Using

		' Scrolls to the last row, which holds the final running balance.
		If DgvApuntes.Rows.Count > 0 Then DgvApuntes.EnsureVisible(0, DgvApuntes.Rows.Count - 1)

		Dim DebeColIndex As Integer = ClDebe.ColumnIndex
		Dim HaberColIndex As Integer = ClHaber.ColumnIndex
		Dim _Debe As Decimal = 0
		Dim _Haber As Decimal = 0
		Dim PunteadoColIndex As Integer = ClPunteado.ColumnIndex
		For Each Row As DGVRow In DgvApuntes.Rows
			' Unlike TsPuntearIguales_Click, the totals are rebuilt from scratch using every row
			' whose mark is non-zero.
			If Row.Cells(PunteadoColIndex).Value <> 0 Then
				_Debe += Row.Cells(DebeColIndex).Value
				_Haber += Row.Cells(HaberColIndex).Value
			End If
		Next
		TxtDebePunteado.Value = _Debe
		TxtHaberPunteado.Value = _Haber
		TxtSaldoPunteado.Value = _Debe - _Haber

		LblRecuento.Text = String.Format("{0} filas en la tabla", FormatNumber(DgvApuntes.Rows.Count, 0, TriState.True, TriState.False, TriState.True))
	End Sub

End Class
End Namespace
