' Shows a twelve-month treasury forecast: pending receivable and payable receipts are summed per
' due date and laid out with days as rows and months as columns, starting at a chosen month and
' year, while due dates outside that window go to earlier-period and later-period columns. The
' year toolbar box and an in-memory month counter drive the layout, and each change re-titles the
' month columns through OrdenaDGVCalendario before DoSearch reloads the data. DoSearch fills the
' grid and the totals. CalcuTotales then walks the grid to build a running balance from the chosen
' account's opening balance, shading negative days and plotting the chart. Clicking a cell shows
' its date and its cumulative balance, and double-clicking opens the detail for that day.
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros.Contabilidad

Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Imports FENLEREN.Data.Movimientos.Facturas
Imports FENLEREN.Data
Imports FENLEREN.Data.WinFunctions

Namespace Movimientos.Tesoreria
Public Class FrmPrevisionTesoreria
    Inherits BaseDialog

    ''' <summary>
    ''' While True, DoSearch, CalcuTotales and CalcuSaldoInicial return at once, so the events
    ''' raised while the constructor sets the year and month do no loading until the single DoSearch
    ''' at the end.
    ''' </summary>
    Dim IsLoading As Boolean = True
    ''' <summary>
    ''' Holds the first month shown, from 1 to 12; TsMonth only displays its name, and its
    ''' ValueChanged event drives the reload.
    ''' </summary>
    Dim Month As New NumericTextBox

    Private WithEvents RP As ReportDefinition
    ''' <summary>
    ''' Maps a month number to the grid column that currently shows it; OrdenaDGVCalendario rebuilds
    ''' it so all twelve months are always present.
    ''' </summary>
    Private equivalenciaMesColumna As New Dictionary(Of Integer, Integer)

    Public Sub New()
        InitializeComponent()

        ' Mono raises TextChanged of a ToolStripTextBox before its box holds the new text: the box is set, and its change reaches TsYear_TextChanged.
        TsYear.TextBox.Text = Preferences.CurrentEjercicio

        ' Keeps typed account codes within the company's account-code width.
        TxtPGC.MaxLength = Preferences.CurrentEmpresa.PgcChars
        Tpgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars

        ' Setting Value to 1 below already raises Month_changed, which titles the columns from
        ' January; its DoSearch is skipped because IsLoading is still True.
        AddHandler Month.ValueChanged, AddressOf Month_changed
        Month.Value = 1

        RP = New ReportDefinition(Preferences.CurrentConection, "RecibosCobro", Preferences.CurrentSchema, "RC")
        ' Both halves return pending amounts grouped by due date, tagged 'RC' for receivables and
        ' 'RP' for payables, and DoSearch separates them by that tag.
        RP.CustomQuery = String.Format("SELECT 
                                'RC' as Tipo,
	                            FechaVcto, 
	                            YEAR(FechaVcto) AS ANO, 
	                            MONTH(FechaVcto) AS MES, 
	                            DAY(FechaVcto) AS DIA, 
	                            SUM(Pendiente) AS Pendiente
                               FROM {0}.RecibosCobro
                               WHERE Pendiente <> 0
                               GROUP BY FechaVcto
                               UNION ALL
                               SELECT 
                                'RP' AS Tipo,
	                            FechaVcto, 
	                            YEAR(FechaVcto) AS ANO, 
	                            MONTH(FechaVcto) AS MES, 
	                            DAY(FechaVcto) AS DIA, 
	                            SUM(Pendiente) AS Pendiente
                               FROM {1}.RecibosPago
                               WHERE Pendiente <> 0
                               GROUP BY FechaVcto
                               ", Preferences.CurrentSchema, Preferences.CurrentSchema)

        RP.DataSetName = "comando"

        ' These date filters only limit the rows returned; where a date lands in the grid still
        ' depends on the window chosen in the toolbar.
        RP.AddDatePickerFilter("Desde Fecha Vcto", SearchCondition.GreaterThanOrEqual, "RC.FechaVcto")
        RP.AddDatePickerFilter("Hasta Fecha Vcto", SearchCondition.LessThanOrEqual, "RC.FechaVcto")

        ' DoSearch reads result columns by position, so this order (date, year, month, day,
        ' amount, type) must not change.
        RP.AddColumn("FechaVcto")
        RP.AddColumn("ANO")
        RP.AddColumn("MES")
        RP.AddColumn("DIA")
        RP.AddColumn("Pendiente")
        RP.AddColumn("Tipo")

        IsLoading = False

        DoSearch(False)

    End Sub

#Region "FORMS"
    ''' <summary>
    ''' Runs before the focused control sees the key, so Left and Right change the year even while
    ''' the grid has focus. KeyCode drops modifier keys, so Ctrl+Left also acts.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New PreviewKeyDownEventArgs(keyData)
        Select Case e.KeyCode
            Case Keys.Left
                TsPreviusYear.PerformClick()
                Return True
            Case Keys.Right
                TsNextYear.PerformClick()
                Return True
            Case Keys.F3
                TsBuscar.PerformClick()
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

#End Region
#Region " Propiedades del Form"
    Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)

        ' The report definition is released when the form closes and set to Nothing so it is not
        ' disposed twice.
        If RP IsNot Nothing Then
            RP.Dispose()
            RP = Nothing
        End If

        MyBase.OnFormClosed(e)
    End Sub

#End Region
#Region " Buscador "
    Private Sub TsPreviusYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsPreviusYear.Click
        ' Assigning the text raises TsYear_TextChanged, which re-titles the columns and reloads.
        TsYear.Text = CDbl(TsYear.Text) - 1
    End Sub

    Private Sub TsNextYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsNextYear.Click
        TsYear.Text = CDbl(TsYear.Text) + 1
    End Sub

    Private Sub TsYear_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsYear.TextChanged
        Dim yearValue As Integer
        ' Text that is not a whole number, such as an empty box while the user types, is ignored
        ' until it parses.
        If Integer.TryParse(TsYear.Text, yearValue) Then
            OrdenaDGVCalendario()
            DoSearch(False)
        End If
    End Sub

    Private Sub TsPreviusMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsPreviusMonth.Click
        ' At January the year goes back first and then the month becomes 12, so January 2024
        ' becomes December 2023; each of the two changes triggers its own reload.
        If Month.Value = 1 Then
            TsYear.Text = CDbl(TsYear.Text) - 1
            Month.Value = 12
        Else
            Month.Value -= 1
        End If
    End Sub

    Private Sub TsNextMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsNextMonth.Click
        If Month.Value = 12 Then
            TsYear.Text = CDbl(TsYear.Text) + 1
            Month.Value = 1
        Else
            Month.Value += 1
        End If
    End Sub

    Private Sub Month_changed(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting TsMonth.Text already triggers a search, but the mapping is refreshed only on the
        ' next line, so the DoSearch that follows is the one that matches the new titles.
        TsMonth.Text = DameMes(Month.Value)
        OrdenaDGVCalendario()
        DoSearch(False)
    End Sub
    ''' <summary>
    ''' Any value outside 1 to 11 returns December.
    ''' </summary>
    Private Function DameMes(ByVal mes As Integer) As String

        Select Case mes
            Case 1
                Return "Enero"
            Case 2
                Return "Febrero"
            Case 3
                Return "Marzo"
            Case 4
                Return "Abril"
            Case 5
                Return "Mayo"
            Case 6
                Return "Junio"
            Case 7
                Return "Julio"
            Case 8
                Return "Agosto"
            Case 9
                Return "Septiembre"
            Case 10
                Return "Octubre"
            Case 11
                Return "Noviembre"
            Case Else
                Return "Diciembre"
        End Select

    End Function

    ''' <summary>
    ''' Titles columns 2 to 13 with twelve consecutive months. For October 2024, column 2 is Octubre
    ''' 2024, column 4 is Diciembre 2024, column 5 is Enero 2025 and column 13 is Septiembre 2025,
    ''' giving the map 10→2 … 12→4, 1→5 … 9→13.
    ''' </summary>
    Private Sub OrdenaDGVCalendario()
        Dim Mes, Ejercicio As Integer

        Mes = Month.Value
        Ejercicio = TsYear.Text

        equivalenciaMesColumna.Clear()

        For i As Integer = 2 To 13

            DGVCalendario.Columns.Item(i).ColumnTitle = DameMes(Mes) + " " + Ejercicio.ToString

            equivalenciaMesColumna(Mes) = i

            ' After December the month wraps to January and the year shown in later titles goes up
            ' by one.
            If Mes = 12 Then
                Mes = 0
                Ejercicio += 1
            End If
            Mes += 1

        Next

    End Sub

    Private Sub TsMonth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsMonth.TextChanged
        DoSearch(False)
    End Sub

    Private Sub TsBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsBuscar.Click
        DoSearch(True)
    End Sub

    ''' <summary>
    ''' ShowDialog is True only from the search button or F3, which lets the report show its filter
    ''' dialog before it queries.
    ''' </summary>
    Private Sub DoSearch(ByVal ShowDialog As Boolean)

        If IsLoading Then Exit Sub

        Dim Columna As Integer = 0, Mes As Integer, Fila As Integer, d As Decimal
        Dim Fecha As Date, FechaIni As Date, FechaFin As Date
        Dim TotalPositivo As Decimal = 0
        Dim TotalNegativo As Decimal = 0

        ' Refreshing the opening balance raises TxtSaldoIni.ValueChanged, so CalcuTotales also
        ' runs on the previous grid before this rebuild.
        CalcuSaldoInicial()
        Dim SaldoIni As Decimal = TxtSaldoIni.Value.Value

        Using DT As System.Data.DataTable = RP.CreateDataTable(ShowDialog, Nothing)
            If DT Is Nothing Then
                ShowDbErrorMessage()
                Exit Sub
            End If

            DGVCalendario.BeginUpdate()
            DGVCalendario.Rows.Clear()

            ' Always 31 rows, one per possible day, whatever the length of each month; column 0
            ' holds the day number.
            For I As Integer = 1 To 31
                DGVCalendario.Rows.Add()
                DGVCalendario.Rows.Item(I - 1).Cells(0).Value = I
            Next

            Dim Row As DataRow
            For N As Integer = 0 To DT.Rows.Count - 1

                Row = DT.Rows(N)
                ' Columns are read by position in the AddColumn order: date, year, month, day,
                ' amount, type.
                Fecha = Row.Item(0)
                Dim Anyo As Integer = Row.Item(1)
                Mes = Row.Item(2)
                ' Fila is the day of the month minus one, which is the grid row index, so
                ' day 1 goes to row 0.
                Fila = Row.Item(3) - 1
                d = Row.Item(4)
                ' Payments are added to their total as positive amounts but enter the grid
                ' negated, so a cell holds the net of collections minus payments for that date.
                If Row.Item(5) = "RP" Then
                    TotalNegativo += d
                    d = d * -1
                Else
                    TotalPositivo += d
                End If

                Dim PeriodoIni, PeriodoFin As Date
                ' The window runs from the first day of the chosen month for one year. October
                ' 2024 gives 2024-10-01 to 2025-09-30, so a due date of 2024-09-15 goes to the
                ' earlier column and 2025-10-01 goes to the later one.
                PeriodoIni = New Date(CInt(TsYear.Text), Month.Value, 1)
                PeriodoFin = PeriodoIni.AddYears(1).AddDays(-1)

                If Fecha < PeriodoIni Then
                    Columna = ClAnterior.ColumnIndex
                ElseIf Fecha > PeriodoFin Then
                    Columna = CIPosterior.ColumnIndex
                Else
                    ' Inside the window each month number occurs only once, so the month alone
                    ' selects the column without checking the year.
                    Columna = equivalenciaMesColumna.Item(Mes)
                End If

                With DGVCalendario.Rows(Fila).Cells(Columna)
                    ' Adds to the cell, because several rows can fall on the same cell, such as a
                    ' receivable and a payable due on the same date, or several out-of-window
                    ' dates sharing a day number.
                    .Value += d
                End With
            Next

            DGVCalendario.EndUpdate()

        End Using

        ' Both totals include every returned row, in or out of the window, so they match the sum
        ' of the grid.
        TxtTTTCobros.Value = TotalPositivo
        TxtTTTPagos.Value = TotalNegativo
        CalcuTotales()

    End Sub

    ' Mono's Chart (DataVisualization) implements no ChartAreas, Legends, Series nor BeginInit/EndInit: the balance chart is left empty there.
    Private Shared ReadOnly ConGrafico As Boolean = Type.GetType("Mono.Runtime") Is Nothing

    Private Sub CalcuTotales()

        If IsLoading Then Exit Sub

        ' Payments are stored as a positive total, so they are subtracted here.
        TxtTTT.Value = TxtSaldoIni.Value + TxtTTTCobros.Value - TxtTTTPagos.Value

        'Borra la Grafica
        If ConGrafico Then Grafico.Series("Saldo").Points.Clear()

        'Calcula los Datos del grafico
        Dim Saldo As Decimal = TxtSaldoIni.Value
        Dim Cel As DGVCellStyle
        Dim Punto As Integer = 1

        ' Walks the columns in index order, each from day 1 to day 31, adding every cell,
        ' including the earlier and later columns, to a running balance that starts from the
        ' opening balance.
        For Col As Integer = 0 To DGVCalendario.Columns.Count - 1

            If Col <> ClDia.ColumnIndex Then
                For Fila As Integer = 0 To DGVCalendario.Rows.Count - 1

                    Cel = DGVCalendario.Rows(Fila).Cells(Col).Style
                    Saldo += DGVCalendario.Rows(Fila).Cells(Col).Value

                    ' Only month cells are restyled and plotted, giving one chart point per month
                    ' cell, numbered from 1 in the same order as the walk.
                    If Col <> ClAnterior.ColumnIndex AndAlso Col <> CIPosterior.ColumnIndex Then
                        Cel.BackColor = DGVCalendario.DefaultCellStyle.BackColor
                        If Fila Mod 2 = 1 Then
                            Cel.BackColor = DGVCalendario.AlternatingRowsDefaultCellStyle.BackColor
                        End If

                        If Saldo < 0 Then
                            ' A negative running balance lowers green and blue by 20, never below
                            ' 0, which tints the cell red on top of its normal or alternating
                            ' background.
                            Cel.BackColor = Color.FromArgb(Cel.BackColor.A, Cel.BackColor.R, System.Math.Max(0, Cel.BackColor.G - 20), System.Math.Max(0, Cel.BackColor.B - 20))
                        End If

                        If DGVCalendario.Rows(Fila).Cells(Col).Value = 0 Then
                            ' Hides zeros by drawing them in a transparent color.
                            Cel.ForeColor = Color.Transparent
                        End If

                        If ConGrafico Then Grafico.Series("Saldo").Points.AddXY(Punto, Saldo)
                        Punto += 1
                    End If
                Next
            End If
        Next

        If ConGrafico Then Grafico.ChartAreas.Item(0).AxisX.LabelStyle.Enabled = False

    End Sub

    Private Sub DGVCalendario_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVCalendario.CellDoubleClick


        Dim Fila As Integer = DGVCalendario.CurrentRow.RowIndex
        Dim Columna As Integer = DGVCalendario.CurrentCell.ColumnIndex
        Dim Dia As Integer
        Dim Mes As Integer
        Dim Ejercicio As Integer = CInt(Int(TsYear.Text))
        Dim Desplazamiento As Integer

        ' Column 2 shows the selected month, so the offset from it gives the month. With October
        ' selected, column 5 gives 13, which wraps to January of the next year.
        Desplazamiento = Columna - 2
        Mes = Month.Value + Desplazamiento

        If Mes > 12 Then
            Mes -= 12
            Ejercicio += 1
        End If

        Dia = Fila + 1

        If Mes > 0 And Mes < 13 AndAlso Columna <> ClDia.ColumnIndex AndAlso Columna <> ClAnterior.ColumnIndex AndAlso Columna <> CIPosterior.ColumnIndex Then
            ' Only a non-zero month cell opens the detail. Such a cell only receives dates of its
            ' own month, so its day always exists, and day 31 of a 30-day month cannot reach the
            ' Date constructor.
            If DGVCalendario.Rows(Fila).Cells(Columna).Value <> 0 Then
                Dim Fecha As New Date(Ejercicio, Mes, Dia)
                Using DlgDetalle As New DlgDetalleTesoreria(Fecha, TxtPGC.Text)

                    If DlgDetalle.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    Else
                        ' The detail dialog may have changed receipts, so any result other than
                        ' Cancel reloads the grid.
                        DoSearch(False)
                    End If
                End Using
            End If
        End If

    End Sub

    Private Sub DGVCalendario_CellClick(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVCalendario.CellClick

        TsDescripcionFecha.Text = ""

        Dim Fila As Integer = DGVCalendario.CurrentRow.RowIndex
        Dim Columna As Integer = DGVCalendario.CurrentCell.ColumnIndex
        Dim Dia As Integer
        Dim Mes As Integer
        Dim Ejercicio As Integer = CInt(Int(TsYear.Text))
        Dim Desplazamiento As Integer

        Dim DiaMes As Integer
        Dim texto As String = ""

        Dim punto As Integer = 0

        'calcula La fecha
        Desplazamiento = Columna - 2
        Mes = Month.Value + Desplazamiento
        If Mes > 12 Then
            Mes -= 12
            Ejercicio += 1
        End If
        DiaMes = Fila + 1


        ' Columns before the month range give a month below 1, which is reported as the earlier
        ' period together with the earlier column itself.
        If Mes < 1 OrElse Columna = ClAnterior.ColumnIndex Then
            texto = "Periodo Anterior"
        ElseIf Mes > 12 OrElse Columna = CIPosterior.ColumnIndex Then
            texto = "Periodo Posterior"
        Else
            Try
                ' Days that a month lacks, such as 31 in April, raise an exception here and leave
                ' the date text empty.
                Dim aux As New Date(Ejercicio, Mes, DiaMes)
                texto = aux.ToLongDateString

            Catch
            End Try

        End If

        TsDescripcionFecha.Text = texto

        Dim Saldo As Decimal = TxtSaldoIni.Value
        ' Adds every cell of the columns before the clicked one and the clicked column's cells
        ' down to the clicked day, in the same walk order CalcuTotales uses, which gives the
        ' balance at that cell.
        For Col As Integer = 0 To DGVCalendario.Columns.Count - 1
            If Col <> 0 Then
                For Fil As Integer = 0 To DGVCalendario.Rows.Count - 1
                    If Col <= Columna Then
                        If Fil <= Fila Or Col <> Columna Then
                            Saldo += DGVCalendario.Rows(Fil).Cells(Col).Value

                            If Col <> ClAnterior.ColumnIndex Then
                                ' Counts the cells summed other than those in the earlier column,
                                ' giving the strip line an X position near the chart point for the
                                ' clicked cell.
                                punto += 1
                            End If
                        End If
                    End If
                Next
            End If
        Next

        TxtSaldoDia.Value = Saldo

        If Not ConGrafico Then Exit Sub
        Grafico.ChartAreas.Item(0).AxisX.StripLines.Clear()

        Dim sl As New StripLine
        sl.BorderColor = System.Drawing.Color.Black
        sl.IntervalOffset = punto
        sl.Text = Saldo
        ' The strip line shows the balance in green when it is zero or more and in red when it is
        ' below zero.
        If Saldo >= 0 Then
            sl.ForeColor = Color.Green
        Else
            sl.ForeColor = Color.Red
        End If

        sl.TextOrientation = TextOrientation.Horizontal

        Grafico.ChartAreas.Item(0).AxisX.StripLines.Add(sl)

    End Sub
#End Region
#Region "Carga de datos"

    Private Sub Tpgc_SearchBegin(ByVal Sender As Object, ByVal e As Pribeza.Data.SearchEventArgs) Handles Tpgc.SearchBegin
        e.Title = "Seleccione la Cuenta para calcular el Saldo"
        e.SearchFields(2).Hidden = True
        e.SearchFields(3).Hidden = True
        ' Limits the account search to IDs from "57" up to "57" padded with 9s to the code width.
        ' With an 8-character width the range is 57 to 57999999.
        With e.AddTextFilter("Desde cuenta", SearchCondition.GreaterThanOrEqual, "ID")
            .Result = "57"
        End With
        With e.AddTextFilter("Hasta cuenta", SearchCondition.LessThanOrEqual, "ID")
            .Result = "57".PadRight(CInt(Preferences.CurrentEmpresa.PgcChars), CChar("9"))
        End With
    End Sub


    Private Sub TxtPGC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPGC.TextChanged
        Tpgc.Read(TxtPGC.Text)
        If Tpgc.Found Then
            TxtDescPGC.Text = Tpgc.Nombre
        Else
            TxtDescPGC.Text = ""
        End If
        ' Each change of account reloads the opening balance, which in turn redraws totals,
        ' shading and the chart.
        CalcuSaldoInicial()
    End Sub

    Private Sub CalcuSaldoInicial()

        If IsLoading Then Exit Sub

        ' The balance depends on both the account and the year in the toolbar.
        TxtSaldoIni.Value = Tpgc.GetSaldo(TxtPGC.Text, TsYear.Text)

    End Sub

#End Region

    Private Sub TxtSaldoIni_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSaldoIni.ValueChanged
        ' Recomputes the total, the cell shading and the chart from the current grid, without
        ' querying again.
        CalcuTotales()
    End Sub

End Class

End Namespace
