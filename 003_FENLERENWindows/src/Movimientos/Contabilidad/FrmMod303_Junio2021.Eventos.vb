' Keeps the boxes of the 303 form in step and moves the form's data in and out. ValueChanged
' handlers form a chain: a change to an input box recalculates 45, which updates 46, then 64, 66,
' 69 and finally 71, and a change to 71 also triggers SetTipoDeclaracion. The shared IsLoading
' flag stops box 77 and the declaration type from being recalculated while the form loads.
' ExportAEAT builds one fixed-width text record from TModelo303, the bank and SWIFT records and
' the box values. LoadFras fills the two invoice lists, and activating a row in either list opens
' that invoice in its own window.
Imports System.ComponentModel
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad
Partial Public Class FrmMod303_Junio2021
	Inherits BaseWindow

	''' <summary>
	''' Boxes hold nullable values, so one empty addend leaves 45 empty instead of counting it as
	''' zero. Assigning 45 raises its ValueChanged, which runs UpdateCasilla46 and continues the
	''' chain.
	''' </summary>
	Private Sub UpdateCasilla45(sender As Object, e As EventArgs) Handles TxtCasilla44.ValueChanged, TxtCasilla41.ValueChanged, TxtCasilla31.ValueChanged, TxtCasilla29.ValueChanged,
		TxtCasilla35.ValueChanged, TxtCasilla33.ValueChanged, TxtCasilla37.ValueChanged, TxtCasilla39.ValueChanged, TxtCasilla42.ValueChanged, TxtCasilla43.ValueChanged

		TxtCasilla45.Value = TxtCasilla29.Value + TxtCasilla31.Value + TxtCasilla33.Value + TxtCasilla35.Value + TxtCasilla37.Value + TxtCasilla39.Value + TxtCasilla41.Value + TxtCasilla42.Value + TxtCasilla43.Value + TxtCasilla44.Value
	End Sub

	''' <summary>
	''' Example: 27 = 2100.00 and 45 = 800.00 give 46 = 1300.00. The result flows into 64.
	''' </summary>
	Private Sub UpdateCasilla46(sender As Object, e As EventArgs) Handles TxtCasilla27.ValueChanged, TxtCasilla45.ValueChanged
		TxtCasilla46.Value = TxtCasilla27.Value - TxtCasilla45.Value
	End Sub

	''' <summary>
	''' Adds box 76 to the result of 46. The new 64 then drives the percentage calculation of 66.
	''' </summary>
	Private Sub UpdateCasilla64(sender As Object, e As EventArgs) Handles TxtCasilla76.ValueChanged, TxtCasilla46.ValueChanged
		TxtCasilla64.Value = TxtCasilla46.Value + TxtCasilla76.Value
	End Sub

	''' <summary>
	''' Box 65 is a percentage, since the product is divided by 100. Assigning 66 fires
	''' UpdateCasilla69.
	''' </summary>
	Private Sub UpdateCasilla66(sender As Object, e As EventArgs) Handles TxtCasilla64.ValueChanged, TxtCasilla65.ValueChanged
		' If either box is empty, 66 stays empty, like the sums around it. Rounds half away from
		' zero to cents, e.g. 1000.05 × 21 / 100 = 210.0105 → 210.01.
		If TxtCasilla64.Value.HasValue AndAlso TxtCasilla65.Value.HasValue Then
			TxtCasilla66.Value = Math.Round(TxtCasilla64.Value.Value * TxtCasilla65.Value.Value / 100D, 2, MidpointRounding.AwayFromZero)
		Else
			TxtCasilla66.Value = Nothing
		End If
	End Sub

	''' <summary>
	''' Example: 66 = 210.01, 77 = 0, 78 = 10.00 and 68 = 5.00 give 69 = 205.01. An empty term
	''' leaves 69 empty, and the new value flows on to 71.
	''' </summary>
	Private Sub UpdateCasilla69(sender As Object, e As EventArgs) Handles TxtCasilla68.ValueChanged, TxtCasilla77.ValueChanged, TxtCasilla66.ValueChanged, TxtCasilla78.ValueChanged
		TxtCasilla69.Value = TxtCasilla66.Value + TxtCasilla77.Value - TxtCasilla78.Value + TxtCasilla68.Value
	End Sub

	''' <summary>
	''' Box 78 is subtracted here and also in 69, so one change to 78 updates both 87 and 69.
	''' </summary>
	Private Sub UpdateCasilla87(sender As Object, e As EventArgs) Handles TxtCasilla78.ValueChanged, TxtCasilla110.ValueChanged
		TxtCasilla87.Value = TxtCasilla110.Value - TxtCasilla78.Value
	End Sub

	''' <summary>
	''' Any change to 71 also runs UpdateTipoDeclaracion, so the declaration type follows the final
	''' result.
	''' </summary>
	Private Sub UpdateCasilla71(sender As Object, e As EventArgs) Handles TxtCasilla69.ValueChanged, TxtCasilla70.ValueChanged
		TxtCasilla71.Value = TxtCasilla69.Value - TxtCasilla70.Value
	End Sub

	''' <summary>
	''' Runs only after loading finishes and only when the current company has IvaDiferido set.
	''' Otherwise 77 keeps whatever value it has, including a loaded one. Writing 77 fires
	''' UpdateCasilla69.
	''' </summary>
	Private Sub UpdateCasilla77(sender As Object, e As EventArgs) Handles TxtCasilla33.ValueChanged, TxtCasilla35.ValueChanged
		If Not IsLoading AndAlso Data.GlobalCompoments.Preferences.CurrentEmpresa.IvaDiferido Then
			TxtCasilla77.Value = TxtCasilla33.Value + TxtCasilla35.Value
		End If
	End Sub

	''' <summary>
	''' Cancelling keeps focus on the combo until a period is chosen. The negative padding draws the
	''' error icon over the combo's own area.
	''' </summary>
	Private Sub CmbPeriodo_Validating(sender As Object, e As CancelEventArgs) Handles CmbPeriodo.Validating
		If CmbPeriodo.SelectedIndex < 0 Then
			Me.ErrorProvider.SetIconPadding(CType(sender, Control), -40)
			e.Cancel = True
			Me.ErrorProvider.SetError(CType(sender, Control), "Debe seleccionar una opción del desplegable.")
		End If
	End Sub

	''' <summary>
	''' Clears the error shown by the Validating handler once a period has been selected.
	''' </summary>
	Private Sub CmbPeriodo_Validated(sender As Object, e As EventArgs) Handles CmbPeriodo.Validated
		Me.ErrorProvider.SetError(CType(sender, Control), Nothing)
	End Sub

	''' <summary>
	''' Only the first selected row is used. Its text, from the FacturaEmitida column of the query,
	''' is put into the ID box of the issued-invoice window, and Validar is then called on that box.
	''' ShowForm may return Nothing, in which case nothing more happens.
	''' </summary>
	Private Sub LstEmitidas_ItemActivate(sender As Object, e As EventArgs) Handles LstEmitidas.ItemActivate
		If LstEmitidas.SelectedIndices.Count <> 0 Then
			Dim fra = LstEmitidas.GetVirtualItem(LstEmitidas.SelectedIndices(0))
			Dim w As BaseWindow = Nothing

			w = CType(Tools.Tools.ShowForm(GetType(FrmFacturasEmitidas)), BaseWindow)

			If w IsNot Nothing Then
				w.IDTextBox.Text = fra.Text
				w.IDTextBox.Validar()
			End If
		End If
	End Sub

	''' <summary>
	''' Works like LstEmitidas_ItemActivate, but opens the received-invoice window with the
	''' FacturaRecibida value.
	''' </summary>
	Private Sub LstRecibidas_ItemActivate(sender As Object, e As EventArgs) Handles LstRecibidas.ItemActivate
		If LstRecibidas.SelectedIndices.Count <> 0 Then
			Dim fra = LstRecibidas.GetVirtualItem(LstRecibidas.SelectedIndices(0))
			Dim w As BaseWindow = Nothing

			w = CType(Tools.Tools.ShowForm(GetType(FrmFacturasRecibidas)), BaseWindow)

			If w IsNot Nothing Then
				w.IDTextBox.Text = fra.Text
				w.IDTextBox.Validar()
			End If
		End If
	End Sub

	''' <summary>
	''' Runs on a period change and on a change to box 71. It is skipped while no period is selected
	''' or while the form is loading.
	''' </summary>
	Private Sub UpdateTipoDeclaracion(sender As Object, e As EventArgs) Handles CmbPeriodo.SelectedIndexChanged, TxtCasilla71.ValueChanged
		If CmbPeriodo.SelectedIndex >= 0 AndAlso Not IsLoading Then
			SetTipoDeclaracion()
		End If
	End Sub

	''' <summary>
	''' Nothing is exported unless AskForSave returns True. DlgDatos303 then edits TModelo303, and
	''' cancelling it aborts the export before any bank lookup.
	''' </summary>
	Private Sub ExportAEAT(sender As Object, e As EventArgs)
		If AskForSave(SaveReasons.SubDialog) Then
			Using dlg As New DlgDatos303(TModelo303)
				If dlg.ShowDialog() = DialogResult.Cancel Then Return
			End Using

			' The SWIFT record is looked up by the Banco value of the bank that was just read.
			TBancos.Read(TModelo303.Banco)
			TSwifts.Read(TBancos.Banco)

			If Not TBancos.Found Then
				MessageBox.Show("Error al leer el banco seleccionado")
				Return
			End If

			If TBancos.IBAN = String.Empty Then
				MessageBox.Show("El banco seleccionado no dispone de una cuenta IBAN válida")
				Return
			End If

			If Not TSwifts.Found OrElse TSwifts.Swift = String.Empty Then
				MessageBox.Show("El banco seleccionado no tiene un código SWIFT asignano")
				Return
			End If

			Dim File = String.Empty

			Using dlg As New SaveFileDialog
				dlg.Title = "Exportar modelo 303"
				dlg.Filter = "Archivos de texto|*.txt|Todos los archivos|*.*"
				dlg.CheckPathExists = True
				dlg.InitialDirectory = Config.Config.PathExportacionModelosFiscales
				dlg.OverwritePrompt = True
				dlg.ValidateNames = True

				If dlg.ShowDialog = DialogResult.Cancel Then Return

				' The chosen folder is stored in the configuration before the file is written, so
				' it is remembered even if writing then fails.
				Config.Config.PathExportacionModelosFiscales = System.IO.Path.GetDirectoryName(dlg.FileName)
				Config.Config.Save()

				File = dlg.FileName
			End Using

			' Every piece below has a fixed length and the reader goes by position, so changing
			' the width of any field shifts all the fields after it.
			Dim sb As New System.Text.StringBuilder

			'Cabecera
			sb.Append("<T3030" + TModelo303.Ejercicio.ToString)
			sb.Append(TModelo303.PeriodoMod303)
			sb.Append("0000><AUX>" + Space(70))
			sb.Append(Application.ProductVersion.Substring(0, 4).PadLeft(4, "0"c))
			sb.Append(Space(4) + "B00000000")
			sb.Append(Space(213) + "</AUX>")

			'Datos generales
			sb.Append("<T30301000> ")
			sb.Append(TModelo303.TipoDeclaracionAEAT)
			sb.Append(TModelo303.NIF)
			' Padded and cut to exactly 80 characters, so a longer name doesn't push later fields
			' along.
			sb.Append(String.Format("{0} {1}", TModelo303.Apellidos, TModelo303.Nombre).PadRight(80).Substring(0, 80))
			sb.Append(TModelo303.Ejercicio.ToString)
			sb.Append(TModelo303.PeriodoMod303)
			sb.Append("2")
			' Yes/no flags are written as "1" for true and "2" for false.
			sb.Append(If(TModelo303.DevolucionMensual, "1", "2"))
			sb.Append(TModelo303.RegimenMod303)
			sb.Append(If(TModelo303.Autoliquidacion, "1", "2"))
			sb.Append(If(TModelo303.CriterioCaja, "1", "2"))
			sb.Append(If(TModelo303.DestinatarioCaja, "1", "2"))
			sb.Append(If(TModelo303.OpcionProrrata, "1", "2"))
			sb.Append(If(TModelo303.RevocacionProrrata, "1", "2"))
			sb.Append(If(TModelo303.Concurso, "1", "2"))

			' Both branches write nine characters: the eight-digit date plus one digit for the
			' type, or nine spaces. Example: TipoConsurso 0 writes "1".
			If TModelo303.Concurso Then
				sb.Append(Format(TModelo303.FechaConcurso, "ddMMyyyy"))
				sb.Append(CStr(TModelo303.TipoConsurso + 1))
			Else
				sb.Append(Space(9))
			End If

			sb.Append(If(TModelo303.LibrosAEAT, "1", "2"))

			' The exoneration flag is written only for Diciembre or CuartoTrimestre. Every other
			' period gets "0".
			If TModelo303.Periodo <> Data.Movimientos.Contabilidad.Periodos303.Diciembre AndAlso TModelo303.Periodo <> Data.Movimientos.Contabilidad.Periodos303.CuartoTrimestre Then
				sb.Append("0")
			Else
				sb.Append(If(TModelo303.Exonerado390, "1", "2"))
			End If

			' The annual-volume flag is written only when the return is exonerated and the period
			' is Diciembre or CuartoTrimestre. Otherwise this position holds "0".
			If TModelo303.Exonerado390 AndAlso (TModelo303.Periodo = Data.Movimientos.Contabilidad.Periodos303.Diciembre OrElse TModelo303.Periodo = Data.Movimientos.Contabilidad.Periodos303.CuartoTrimestre) Then
				sb.Append(If(TModelo303.VolumenAnual, "1", "2"))
			Else
				sb.Append("0")
			End If

			'Datos liquidación
			sb.Append(TxtCasilla01.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla02.Value.Value.AdjustAeat(3, 2))
			sb.Append(TxtCasilla03.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla04.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla05.Value.Value.AdjustAeat(3, 2))
			sb.Append(TxtCasilla06.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla07.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla08.Value.Value.AdjustAeat(3, 2))
			sb.Append(TxtCasilla09.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla10.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla11.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla12.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla13.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla14.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla15.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla16.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla17.Value.Value.AdjustAeat(3, 2))
			sb.Append(TxtCasilla18.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla19.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla20.Value.Value.AdjustAeat(3, 2))
			sb.Append(TxtCasilla21.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla22.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla23.Value.Value.AdjustAeat(3, 2))
			sb.Append(TxtCasilla24.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla25.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla26.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla27.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla28.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla29.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla30.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla31.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla32.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla33.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla34.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla35.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla36.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla37.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla38.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla39.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla40.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla41.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla42.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla43.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla44.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla45.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla46.Value.Value.AdjustAeat(15, 2))
			' Blank filler that brings this block to its fixed length before the closing tag.
			sb.Append(Space(600) + Space(13) + "</T30301000>")

			'Cuadros resumen
			sb.Append("<T30303000>")
			sb.Append(TxtCasilla59.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla60.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla61.Value.Value.AdjustAeat(15, 2))
			' Eighty-five zeros fill the positions between box 61 and box 62 that this form does
			' not supply.
			sb.Append(StrDup(85, "0"))
			sb.Append(TxtCasilla62.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla63.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla74.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla75.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla76.Value.Value.AdjustAeat(15, 2))
			' The boxes follow the record's layout, not their number order: 64, 65, 66, 77, 110,
			' 78, 87, 68, 69, 70, 71.
			sb.Append(TxtCasilla64.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla65.Value.Value.AdjustAeat(3, 2))
			sb.Append(TxtCasilla66.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla77.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla110.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla78.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla87.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla68.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla69.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla70.Value.Value.AdjustAeat(15, 2))
			sb.Append(TxtCasilla71.Value.Value.AdjustAeat(15, 2))
			' A supplementary return is marked with "X", and any other return with a space.
			sb.Append(If(TModelo303.Complementaria, "X", " "))
			sb.Append(TModelo303.Justificante.PadRight(13))
			sb.Append(" ")
			' The SWIFT code is padded to 11 characters and the IBAN to 34, following the
			' justificante and a separating space.
			sb.Append(TSwifts.Swift.PadRight(11))
			sb.Append(TBancos.IBAN.PadRight(34))
			sb.Append(Space(17) + Space(583))
			sb.Append("</T30303000>")

			' The closing tag repeats the year and period written in the opening tag.
			sb.Append(String.Format("</T3030{0}{1}0000>", TModelo303.Ejercicio.ToString, TModelo303.PeriodoMod303))

			Try
				' Written as ISO-8859-1, so every character takes one byte and the fixed
				' positions hold.
				System.IO.File.WriteAllText(File, sb.ToString, System.Text.Encoding.GetEncoding("ISO-8859-1"))
				MessageBox.Show("El fichero se ha generado correctamente.", "Exportar modelo 303", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Catch ex As Exception
				MessageBox.Show("Ha ocurrido un error tratando de exportar el fichero:" & vbCrLf & ex.Message, "Error al escribir a disco.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End Try
		End If
	End Sub

	''' <summary>
	''' Runs two queries with the same shape, one for issued and one for received invoices, each
	''' limited to lines whose header is linked to this model's ID and year. Each result replaces
	''' the data of its virtual list.
	''' </summary>
	Private Sub LoadFras()
		Dim sql As String
		Dim dt As DataTable
		Dim prP = New System.Data.SqlClient.SqlParameter("@ID", TModelo303.ID)
		Dim prEjercicio = New System.Data.SqlClient.SqlParameter("@Ejercicio", CObj(TxtEjercicio.Value))

		' Only the schema is formatted into the text. Values go through parameters. The CROSS
		' APPLY takes the latest rate dated on or before FechaOperacion, and a detail line with
		' no rate row up to that date is left out. The WHERE on B also drops detail lines without a
		' header.
		sql = String.Format("SELECT A.FacturaEmitida, B.Nfra, B.Fecha, B.FechaOperacion, B.Cliente, B.ClNombreFiscal, Main.GetRegimenName(B.TipoIva),
                                Main.GetEmitidaName(B.Tipo340), A.BaseImponible, C.IVA, A.ImpIVA
	                    FROM {0}.DetalleFacturasEmitidas A
	                    LEFT JOIN {1}.FacturasEmitidas B ON B.ID = A.FacturaEmitida
	                    CROSS APPLY (SELECT TOP(1) IVA, Req FROM {2}.DetalleImpuestos WHERE Impuesto = A.IDIVA AND Fecha <= B.FechaOperacion ORDER BY Fecha DESC) C
	                    WHERE B.EjModelo303 = @Ejercicio AND B.IdModelo303 = @ID",
	                  Data.GlobalCompoments.Preferences.CurrentSchema,
	                  Data.GlobalCompoments.Preferences.CurrentSchema,
	                  Data.GlobalCompoments.Preferences.CurrentSchema)

		dt = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(sql, prP, prEjercicio)
		LstEmitidas.SetVirtualData(dt)
		LstEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
		LstEmitidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

		' New parameter objects are needed because a SqlParameter that already belongs to the
		' first command's parameter collection cannot be added to another one.
		prP = New System.Data.SqlClient.SqlParameter("@ID", TModelo303.ID)
		prEjercicio = New System.Data.SqlClient.SqlParameter("@Ejercicio", CObj(TxtEjercicio.Value))

		' Takes the rate dated on or before FechaValor, not FechaOperacion, and filters lines in
		' the same way as the issued-invoice query. Tercero is 'Proveedor' when EsAcreedor is 0
		' and 'Acreedor' for any other value.
		sql = String.Format("SELECT A.FacturaRecibida, B.Nfra, B.FechaFactura, B.FechaValor, B.FechaContable,  CASE B.EsAcreedor WHEN 0 THEN 'Proveedor' ELSE 'Acreedor' END AS Tercero, 
		                B.Proveedor, B.PrNombreFiscal, Main.GetRegimenName(B.TipoIva), Main.GetRecibidaName(B.TipoFactura), A.BaseImponible, C.IVA, A.ImpIVA, A.NoDeducible
	                    FROM {0}.DetalleFacturasRecibidas A
	                    LEFT JOIN {1}.FacturasRecibidas B ON B.ID = A.FacturaRecibida
	                    CROSS APPLY (SELECT TOP(1) IVA, Req FROM {2}.DetalleImpuestos WHERE Impuesto = A.IDIVA AND Fecha <= B.FechaValor ORDER BY Fecha DESC) C
	                    WHERE B.EjModelo303 = @Ejercicio AND B.IdModelo303 = @ID",
	                  Data.GlobalCompoments.Preferences.CurrentSchema,
	                  Data.GlobalCompoments.Preferences.CurrentSchema,
	                  Data.GlobalCompoments.Preferences.CurrentSchema)

		dt = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(sql, prP, prEjercicio)
		LstRecibidas.SetVirtualData(dt)
		LstRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
		LstRecibidas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
	End Sub

End Class
End Namespace
