' Toggles the reviewed mark (Punteado) on ledger entries in DgvApuntes and builds the report
' definition behind the account extract. GetReport builds the query over DetalleAsientos, Asientos
' and PGC, with a running balance and filters taken from the form's controls. RP_ResultPreview
' rewrites the generated SQL so that entries before the from-date collapse into one 'Suma
' Anterior....' row. TooglePunteo writes to the database first, and only then updates the grid and
' the marked totals.
Imports Pribeza.WinForms, FENLEREN.Windows.Tools, System.Drawing
Imports FENLEREN.Windows.BaseControls
Imports System.Data.SqlClient

Namespace Movimientos.Contabilidad
Partial Public Class FrmExtracto
    Inherits Pribeza.Language.LanguageForm

    Private Sub TooglePunteo(ByVal RowIndex As Integer)
        ' Rows with an empty ID, such as the 'Suma Anterior....' summary row, are not stored
        ' entries and cannot be marked.
        If DgvApuntes.Rows(RowIndex).Cells(ClIDApunte).Value = String.Empty Then Exit Sub
        ' The new value is the opposite of the current mark: a marked row yields 0 and an unmarked
        ' row yields 1.
        Dim Value As Integer = If(CBool(DgvApuntes.Rows(RowIndex).Cells(ClPunteado).Value), 0, 1)


        Dim Where As New SqlParameter("@ID", DgvApuntes.Rows(RowIndex).Cells(ClIDApunte).Value)
        ' The schema and the 0/1 value go into the text; only the entry ID is passed as a
        ' parameter.
        Dim SQL As String = String.Format("UPDATE {0}.DetalleAsientos SET Punteado = {1} WHERE ID = @ID", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, Value)

        ' If the update fails, the grid and totals stay untouched, so they still match the
        ' database.
        If Not FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(SQL, New System.Data.IDataParameter() {Where}) Then
            FENLEREN.Windows.Tools.Tools.ShowDbErrorMessage()
            Exit Sub
        End If

        DgvApuntes.Rows(RowIndex).Cells(ClPunteado).Value = CBool(Value)
        ' Totals move by the row's amounts, signed by the new state. Marking a row with Debe 100
        ' and Haber 0 adds 100 to TxtDebePunteado, and unmarking it subtracts the same 100.
        TxtDebePunteado.Value += DgvApuntes.Rows(RowIndex).Cells(ClDebe).Value * If(CBool(Value), 1, -1)
        TxtHaberPunteado.Value += DgvApuntes.Rows(RowIndex).Cells(ClHaber).Value * If(CBool(Value), 1, -1)
        TxtSaldoPunteado.Value = TxtDebePunteado.Value - TxtHaberPunteado.Value
        DgvApuntes.Invalidate()
    End Sub

    Private Sub RP_ResultPreview(ByVal sender As Object, ByVal e As Pribeza.Data.ReportDefinition.ResultPreviewEventArgs) Handles RP.ResultPreview
        ' With no from-date there is nothing to fold. With no ORDER BY the truncation below cannot
        ' work, so the generated SQL is left as it is.
        If TxtDesdeFecha.DateValue Is Nothing OrElse e.SQL.LastIndexOf("ORDER BY") < 0 Then Exit Sub
        Dim SqlWhere As New List(Of String)
        Dim SqlWhere2 As New List(Of String)

        If TxtDesdeFecha.DateValue IsNot Nothing Then
            ' Index 0 splits on the entry date and any other index on the value date. The same
            ' choice drives the final ORDER BY and the running Saldo in GetReport.
            If CmbTipoFecha.SelectedIndex = 0 Then
                SqlWhere.Add("Fecha < @Fecha")
                SqlWhere2.Add("Fecha >= @Fecha")
            Else
                SqlWhere.Add("FechaValor < @Fecha")
                SqlWhere2.Add("FechaValor >= @Fecha")
            End If
            e.Params.Add(New SqlParameter("@Fecha", TxtDesdeFecha.DateValue.Value))
        End If

        ' SQL Server rejects ORDER BY inside a CTE without TOP, so it is stripped here and applied
        ' again to the combined result.
        e.SQL = e.SQL.Substring(0, e.SQL.LastIndexOf("ORDER BY")).Trim

        ' The first SELECT sums every row before @Fecha into one line. Punteado+0 makes the flag
        ' numeric so that MIN shows it set only when all earlier rows are set. With no earlier
        ' rows, the aggregate still returns one line with NULL sums.
        e.SQL = String.Format("WITH cte AS ({0})
                        SELECT '' as ID, MIN(Ejercicio) AS Ejercicio, '' AS Asiento, NULL AS Fecha, NULL AS FechaValor, '' AS NumDocumento, 
		                        'Suma Anterior....'  AS Comentario, '' AS CCoste, Sum(Debe) AS Debe, SUM(Haber) AS Haber, SUM(Debe) - SUM(Haber) AS Saldo, MIN(Punteado+0) AS Punteado 
		                        FROM cte WHERE {1}
                        UNION ALL
                        SELECT ID, Ejercicio, Asiento, Fecha, FechaValor, NumDocumento, Comentario, CCoste, Debe, Haber, Saldo, Punteado FROM cte WHERE {2}
                        ORDER BY Ejercicio ASC, {3} ASC, Asiento ASC, ID ASC", e.SQL, String.Join(" AND ", SqlWhere.ToArray), String.Join(" AND ", SqlWhere2.ToArray), If(CmbTipoFecha.SelectedIndex = 0, "Fecha", "FechaValor"))


    End Sub

    Private Function GetReport() As Pribeza.Data.ReportDefinition
        ' Alias A is DetalleAsientos. B joins Asientos on year and entry number, and C joins PGC
        ' for the account name.
        Dim RP As New Pribeza.Data.ReportDefinition(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, "DetalleAsientos", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "A") With {.DataSetName = "Comando"}

        RP.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Asientos", {"Ejercicio", "Asiento"}, {"Ejercicio", "ID"}, Pribeza.Data.RelationType.Inner, "B")
        RP.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "PGC", "Cuenta", "ID", Pribeza.Data.RelationType.Inner, "C")

        RP.AddColumn("A.Cuenta")
        RP.AddColumn("C.Nombre", "NombreCuenta")
        RP.AddColumn("A.ID")
        RP.AddColumn("A.Ejercicio")
        RP.AddColumn("A.Asiento")
        RP.AddColumn("B.Fecha")
        RP.AddColumn("B.FechaValor")
        RP.AddColumn("B.NumDocumento")
        RP.AddColumn("A.Comentario")
        RP.AddColumn("ISNULL(A.CCoste, '')", "CCoste")
        RP.AddColumn("A.Debe")
        RP.AddColumn("A.Haber")
        ' This running balance is ordered like the final extract and is computed before
        ' RP_ResultPreview splits the rows. Each later row's Saldo therefore already includes the
        ' folded earlier entries.
        RP.AddColumn("ISNULL(SUM(A.Debe-A.Haber) OVER (ORDER BY A.Ejercicio ASC, " & If(CmbTipoFecha.SelectedIndex = 0, "B.Fecha", "B.FechaValor") & " ASC, A.Asiento ASC, A.ID ASC), 0)", "Saldo")
        RP.AddColumn("A.Punteado")

        RP.AddTextFilter("Nº Cuenta", Pribeza.Data.SearchCondition.Equals, "A.Cuenta").Result = TxtCuenta.Text
        Dim ApPunteados As Pribeza.Data.SearchNumericField = RP.AddNumericFilter("Apuntes Revisados", Pribeza.Data.SearchCondition.Equals, 0, "A.Punteado")

        With RP.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreaterOrEquals, "B.Fecha")
            If CmbTipoFecha.SelectedIndex = 0 Then .Result = TxtDesdeFecha.DateValue
            ' Only the from-date filters are marked Skip, because RP_ResultPreview splits the rows
            ' at that same date.
            .Skip = True
        End With

        With RP.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.LessOrEquals, "B.Fecha")
            ' Only the date pair that matches CmbTipoFecha receives the form's dates; the other
            ' pair is left unassigned.
            If CmbTipoFecha.SelectedIndex = 0 Then .Result = TxtHastaFecha.DateValue
        End With

        With RP.AddDatePickerFilter("Desde Fecha Valor", Pribeza.Data.SearchCondition.GreaterOrEquals, "B.FechaValor")
            If CmbTipoFecha.SelectedIndex = 1 Then .Result = TxtDesdeFecha.DateValue
            .Skip = True
        End With

        With RP.AddDatePickerFilter("Hasta Fecha Valor", Pribeza.Data.SearchCondition.LessOrEquals, "B.FechaValor")
            If CmbTipoFecha.SelectedIndex = 1 Then .Result = TxtHastaFecha.DateValue
        End With

        Dim PartidasDebe As Pribeza.Data.SearchNumericField = RP.AddNumericFilter("Partida al Debe", Pribeza.Data.SearchCondition.Distinct, 0, "A.Debe")
        Dim PartidasHaber As Pribeza.Data.SearchNumericField = RP.AddNumericFilter("Partida al Haber", Pribeza.Data.SearchCondition.Distinct, 0, "A.Haber")
        RP.AddTextFilter("Desde Centro Coste", Pribeza.Data.SearchCondition.GreaterOrEquals, "A.CCoste").Result = TxtDesdeCoste.Text
        RP.AddTextFilter("Hasta Centro Coste", Pribeza.Data.SearchCondition.LessOrEquals, "A.CCoste").Result = TxtHastaCoste.Text
        RP.AddNumericFilter("Desde Ejercicio", Pribeza.Data.SearchCondition.GreaterOrEquals, 0, "A.Ejercicio").Result = TxtDesdeEjercicio.Value
        RP.AddNumericFilter("Hasta Ejercicio", Pribeza.Data.SearchCondition.LessOrEquals, 0, "A.Ejercicio").Result = TxtHastaEjercicio.Value

        ' Index 0 clears the result, index 1 selects Punteado 0 and index 2 selects Punteado 1.
        If CmbRevisados.SelectedIndex = 0 Then
            ApPunteados.Result = Nothing
        Else
            ApPunteados.Result = CmbRevisados.SelectedIndex - 1
        End If

        ' Index 1 arms the Distinct-0 condition on Debe only and index 2 on Haber only. Any other
        ' index leaves both unset.
        Select Case CmbPartidas.SelectedIndex
            Case 1
                PartidasDebe.Result = 0
                PartidasHaber.Result = Nothing
            Case 2
                PartidasDebe.Result = Nothing
                PartidasHaber.Result = 0
            Case Else
                PartidasDebe.Result = Nothing
                PartidasHaber.Result = Nothing
        End Select

        ' This local RP is a new object with FormatExtracto as its preview handler. It is separate
        ' from the form's RP, whose event RP_ResultPreview handles.
        AddHandler RP.ResultPreview, AddressOf ReportFunctions.Reports.FormatExtracto
        Return RP
    End Function

End Class
End Namespace
