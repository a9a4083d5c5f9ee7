' Shows the ledger lines of one accounting account over a range of fiscal years, with a running
' balance, and lets the user step between accounts, mark lines as reviewed, and print or export
' the statement. The constructor builds the query definition RP, which joins line details to their
' journal entries and registers the filters that the form's controls feed. The toolbar handlers
' all rely on RP: navigation clears the account filter, reuses the remaining filter clause to find
' a neighbouring account, then reloads the grid. Printing, preview and export build a Crystal
' report from the same filtered definition. ProcessCmdKey maps function keys and Alt combinations
' onto these toolbar buttons.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.Config
Imports FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles
Imports FENLEREN.Windows.Tools

Namespace Movimientos.Contabilidad
    Partial Public Class FrmExtracto
        Inherits Pribeza.Language.LanguageForm

        ''' <summary>
        ''' Captures a code of four uppercase letters or digits followed by six digits, preceded by
        ''' a space and followed by a space or the end of text; for "Pago X1Y2000123 " group 1 is
        ''' "X1Y2000123".
        ''' </summary>
        Private RGX_NFra As New Regex("(?:.?) ([A-Z0-9]{4}[0-9]{6})(?: |$)")

        ''' <summary>
        ''' Index of the grid row last selected; -1 means no row, so the review toggle does nothing.
        ''' </summary>
        Private LastRow As Integer = -1

        ''' <summary>
        ''' Query definition behind the grid and every report; it is created in the constructor and
        ''' disposed when the form closes.
        ''' </summary>
        Private WithEvents RP As Pribeza.Data.ReportDefinition

        Private HighlightedCells As New List(Of Pribeza.WinForms.DGVCell)

        Public Sub New()
            Me.InitializeComponent()

            ' Called before any control is set up.
            VerifyDenied(Me.GetType)

            Me.CmbPartidas.SelectedIndex = 0
            Me.CmbRevisados.SelectedIndex = 0
            ' The date type combo opens on the index stored in configuration rather than on the
            ' first item.
            Me.CmbTipoFecha.SelectedIndex = Config.FiltroFechaExtracto

            ' Account codes are fixed to the company's chart-of-accounts length, so the account
            ' box and the chart picker accept the same number of characters.
            Me.TPgc.MaxIdLenght = Preferences.CurrentEmpresa.PgcChars
            Me.TPgc.FixedLenght = True
            Me.TxtCuenta.AutoFill = True
            Me.TxtCuenta.MaxLength = Preferences.CurrentEmpresa.PgcChars


            ' Both ends of the fiscal year range start on the current year, so the first load
            ' shows that year only.
            Me.TxtDesdeEjercicio.Value = Preferences.CurrentEjercicio
            Me.TxtHastaEjercicio.Value = Preferences.CurrentEjercicio

            ' "A" is the alias of the line-detail table; every column and filter below refers to
            ' it or to "B".
            RP = New Pribeza.Data.ReportDefinition(Preferences.CurrentConection, "DetalleAsientos", Preferences.CurrentSchema, "A") With {
                .DataSetName = "Comando"
            }

            ' Left join on (Ejercicio, Asiento) = (Ejercicio, ID) keeps a line even when it has no
            ' matching entry header; its date columns then come back null.
            RP.AddRelation(Preferences.CurrentSchema, "Asientos", {"Ejercicio", "Asiento"}, {"Ejercicio", "ID"}, Pribeza.Data.RelationType.McbLeftJoin, "B")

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
            ' Running balance ordered like the sort fields below. For lines Debe 100, then Haber
            ' 30, then Haber 50 it reads 100, 70, 20. SQL applies the window after the WHERE
            ' clause, so the balance counts only filtered lines. ISNULL turns a null sum into 0.
            RP.AddColumn("ISNULL(SUM(A.Debe-A.Haber) OVER (ORDER BY A.Ejercicio ASC, B.Fecha ASC, A.Asiento ASC, A.ID ASC), 0)", "Saldo")
            RP.AddColumn("A.Punteado")

            ' The sort order matches the ORDER BY of the balance window, so the balance column
            ' grows row by row in grid order.
            RP.SortBy.Add(New Pribeza.Data.SortField("Ejercicio", Pribeza.Data.SortField.SortType.Ascending, New Pribeza.WinForms.ExtendedComboItem() {New Pribeza.WinForms.ExtendedComboItem("Ejercicio", "A.Ejercicio")}))
            ' The date sort is kept in its own field as well as being added to the sort list.
            SortByDate = New Pribeza.Data.SortField("Fecha", Pribeza.Data.SortField.SortType.Ascending, New Pribeza.WinForms.ExtendedComboItem() {New Pribeza.WinForms.ExtendedComboItem("Fecha", "B.Fecha")})
            RP.SortBy.Add(SortByDate)
            RP.SortBy.Add(New Pribeza.Data.SortField("Asiento", Pribeza.Data.SortField.SortType.Ascending, New Pribeza.WinForms.ExtendedComboItem() {New Pribeza.WinForms.ExtendedComboItem("Asiento", "A.Asiento")}))
            RP.SortBy.Add(New Pribeza.Data.SortField("ID Linea", Pribeza.Data.SortField.SortType.Ascending, New Pribeza.WinForms.ExtendedComboItem() {New Pribeza.WinForms.ExtendedComboItem("ID Linea", "A.ID")}))

            ' Each filter is kept in a field so that form controls can set its Result before the
            ' query runs.
            Cuenta = RP.AddTextFilter("Nº Cuenta", Pribeza.Data.SearchCondition.Equal, "A.Cuenta")
            ' The numeric filters start at 0: review status equals 0, and debit or credit not
            ' equal to 0.
            Revisados = RP.AddNumericFilter("Apuntes Revisados", Pribeza.Data.SearchCondition.Equal, 0, "A.Punteado")
            PartDebe = RP.AddNumericFilter("Partida al Debe", Pribeza.Data.SearchCondition.NotEqual, 0, "A.Debe")
            PartHaber = RP.AddNumericFilter("Partida al Haber", Pribeza.Data.SearchCondition.NotEqual, 0, "A.Haber")
            HastaFecha = RP.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.LessOrEqual, "B.Fecha")
            DesdeCCoste = RP.AddTextFilter("Desde Centro Coste", Pribeza.Data.SearchCondition.GreaterOrEqual, "A.CCoste")
            HastaCCoste = RP.AddTextFilter("Hasta Centro Coste", Pribeza.Data.SearchCondition.LessOrEqual, "A.CCoste")
            DesdeEjercicio = RP.AddNumericFilter("Desde Ejercicio", Pribeza.Data.SearchCondition.GreaterOrEqual, 0, "A.Ejercicio")
            HastaEjercicio = RP.AddNumericFilter("Hasta Ejercicio", Pribeza.Data.SearchCondition.LessOrEqual, 0, "A.Ejercicio")

        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            ' Disposes the query definition once; setting it to Nothing makes a second close pass
            ' skip it.
            If RP IsNot Nothing Then
                RP.Dispose()
                RP = Nothing
            End If
            MyBase.OnFormClosed(e)
        End Sub

        ''' <summary>
        ''' Translates shortcut keys into clicks on toolbar buttons. Returning True for a handled
        ''' key stops it from reaching the focused control.
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            Dim e As New KeyEventArgs(keyData)
            ' Alt moves one account back or forward, or jumps to the first or last account with
            ' Home and End.
            If e.Modifiers = Keys.Alt Then
                Select Case e.KeyCode
                    Case Keys.Left, Keys.PageUp
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsAnterior.PerformClick()
                    Case Keys.Right, Keys.PageDown
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsSiguiente.PerformClick()
                    Case Keys.End
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsUltimo.PerformClick()
                    Case Keys.Home
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsPrimero.PerformClick()
                End Select
            ElseIf e.Modifiers = (Keys.Shift Or Keys.Alt) Then
                Select Case e.KeyCode
                    Case Keys.Left, Keys.PageUp
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsPrimero.PerformClick()
                    Case Keys.Right, Keys.PageDown
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsUltimo.PerformClick()
                End Select
            ElseIf e.Modifiers = Keys.Control AndAlso e.KeyCode = Keys.F9 Then
                e.Handled = True
                e.SuppressKeyPress = True
                Me.TsExportarXls.PerformClick()
            ElseIf e.Modifiers = Keys.None Then
                Select Case e.KeyCode
                    Case Keys.F5
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsActualizar.PerformClick()
                    ' F4 is consumed without running any action.
                    Case Keys.F4
                        e.Handled = True
                        e.SuppressKeyPress = True
                    Case Keys.F6
                        e.Handled = True
                        e.SuppressKeyPress = True
                        ' PerformButtonClick runs the main part of the split button, toggling the
                        ' review mark on the current row.
                        Me.TsPuntear.PerformButtonClick()
                    Case Keys.F7
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsVistaPrevia.PerformClick()
                    Case Keys.F8
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsImprimir.PerformClick()
                    Case Keys.F9
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Me.TsExportarPdf.PerformClick()
                End Select
            End If

            ' Keys not matched above fall through to the base class unchanged.
            If e.Handled Then
                Return True
            End If

            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function


        ''' <summary>
        ''' Moves to the next account code, in text order, that has lines matching the other
        ''' filters.
        ''' </summary>
        Private Sub TsSiguiente_Click(sender As Object, e As EventArgs) Handles TsSiguiente.Click
            ' Clearing the account filter keeps the current account from restricting the lookup,
            ' so only the date, year, cost-centre and status filters apply.
            Cuenta.Result = String.Empty
            Dim Args As New List(Of DbParameter)
            ' A Nothing clause means no query can be built, and the handler does nothing.
            Dim Where As String = RP.GetWhereClausule(False, Nothing, Nothing, Args)
            If Where IsNot Nothing Then

                Args.Add(New SqlParameter("@Cuenta", TxtCuenta.Text))
                ' The account condition is appended to the filter clause with AND. Comparison is
                ' by text: after "43000001" it returns the smallest greater code, such as
                ' "43000002".
                Where = $"SELECT TOP(1) Cuenta FROM {Preferences.CurrentSchema}.DetalleAsientos A 
                        LEFT JOIN {Preferences.CurrentSchema}.Asientos B ON B.Ejercicio = A.Ejercicio AND B.ID = A.Asiento {Where}
                        AND Cuenta > @Cuenta ORDER BY Cuenta ASC"

                Dim Val As String = CStr(Preferences.CurrentConection.ExecuteScalar(Where, Args.ToArray))

                ' When no account is found the box and grid keep their current contents.
                If Not IsDBNull(Val) AndAlso Not String.IsNullOrEmpty(Val) Then
                    Me.TxtCuenta.Text = Val
                    RefreshDataGrid()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Mirror of the next-account handler: "&lt;" with descending order returns the largest
        ''' code below the current one.
        ''' </summary>
        Private Sub TsAnterior_Click(sender As Object, e As EventArgs) Handles TsAnterior.Click
            Cuenta.Result = String.Empty
            Dim Args As New List(Of DbParameter)
            Dim Where As String = RP.GetWhereClausule(False, Nothing, Nothing, Args)
            If Where IsNot Nothing Then

                Args.Add(New SqlParameter("@Cuenta", TxtCuenta.Text))
                Where = $"SELECT TOP(1) Cuenta FROM {Preferences.CurrentSchema}.DetalleAsientos A 
                        LEFT JOIN {Preferences.CurrentSchema}.Asientos B ON B.Ejercicio = A.Ejercicio AND B.ID = A.Asiento {Where}
                        AND Cuenta < @Cuenta ORDER BY Cuenta DESC"

                Dim Val As String = CStr(Preferences.CurrentConection.ExecuteScalar(Where, Args.ToArray))

                If Not IsDBNull(Val) AndAlso Not String.IsNullOrEmpty(Val) Then
                    Me.TxtCuenta.Text = Val
                    RefreshDataGrid()
                End If
            End If
        End Sub

        Private Sub TsPrimero_Click(sender As Object, e As EventArgs) Handles TsPrimero.Click
            Cuenta.Result = String.Empty
            Dim Args As New List(Of DbParameter)
            Dim Where As String = RP.GetWhereClausule(False, Nothing, Nothing, Args)
            If Where IsNot Nothing Then


                Where = $"SELECT TOP(1) Cuenta FROM {Preferences.CurrentSchema}.DetalleAsientos A 
                        LEFT JOIN {Preferences.CurrentSchema}.Asientos B ON B.Ejercicio = A.Ejercicio AND B.ID = A.Asiento {Where}
                        ORDER BY Cuenta ASC"

                Dim Val As String = CStr(Preferences.CurrentConection.ExecuteScalar(Where, Args.ToArray))

                If Not IsDBNull(Val) AndAlso Not String.IsNullOrEmpty(Val) Then
                    Me.TxtCuenta.Text = Val
                    RefreshDataGrid()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Jumps to the highest account code with matching lines, using descending order and
        ''' TOP(1).
        ''' </summary>
        Private Sub TsUltimo_Click(sender As Object, e As EventArgs) Handles TsUltimo.Click
            Cuenta.Result = String.Empty
            Dim Args As New List(Of DbParameter)
            Dim Where As String = RP.GetWhereClausule(False, Nothing, Nothing, Args)
            If Where IsNot Nothing Then


                Where = $"SELECT TOP(1) Cuenta FROM {Preferences.CurrentSchema}.DetalleAsientos A 
                        LEFT JOIN {Preferences.CurrentSchema}.Asientos B ON B.Ejercicio = A.Ejercicio AND B.ID = A.Asiento {Where}
                        ORDER BY Cuenta DESC"

                Dim Val As String = CStr(Preferences.CurrentConection.ExecuteScalar(Where, Args.ToArray))

                If Not IsDBNull(Val) AndAlso Not String.IsNullOrEmpty(Val) Then
                    Me.TxtCuenta.Text = Val
                    RefreshDataGrid()
                End If
            End If

        End Sub

        Private Sub TsActualizar_Click(sender As Object, e As EventArgs) Handles TsActualizar.Click
            RefreshDataGrid()
        End Sub

        Private Sub TsPuntear_ButtonClick(sender As Object, e As EventArgs) Handles TsPuntear.ButtonClick
            ' Only acts once a row has been recorded in LastRow.
            If LastRow >= 0 Then
                TooglePunteo(LastRow)
            End If
        End Sub

        ''' <summary>
        ''' Prints the statement directly to a printer picked by the user, without a preview.
        ''' </summary>
        Private Sub TsImprimir_Click(sender As Object, e As EventArgs) Handles TsImprimir.Click
            ' With an empty grid, no printer dialog or query runs.
            If Me.DgvApuntes.Rows.Count = 0 Then
                MessageBox.Show("Ho hay datos que imprimir", "Sin Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim PrinterSettings As PrinterSettings = Cache.Plantillas.CachePlantillas.SelectPrinter()
            ' Nothing from the printer picker ends the print without an error.
            If PrinterSettings Is Nothing Then Exit Sub

            ' Inside this block Rpt is the Crystal report. The form's query definition RP is
            ' reached through GetReport.
            Using Rpt As New ExtractoCompleto()
                ' Print date and company name are written into fixed text objects of the report
                ' layout before it gets its data.
                CType(Rpt.ReportDefinition.ReportObjects.Item("TxtPrintDate"), TextObject).Text = Format(Now.Date, "dd/MM/yyyy")
                CType(Rpt.ReportDefinition.ReportObjects.Item("TxtEmpresa"), TextObject).Text = Preferences.CurrentEmpresa.NombreFiscal
                ' Crystal formula: when enabled, even-numbered records are shaded silver,
                ' otherwise no row is coloured.
                Rpt.DataDefinition.FormulaFields.Item("AlternateRows").Text = If(Config.ShowAlternateRowColorOnReport, "if RecordNumber mod 2 = 0 then crSilver else crNoColor", "crNoColor")
                Dim Ds As DataSet = Me.GetReport.CreateDataSet(False, Nothing, True)
                ' A null DataSet means the query failed; the database error is shown and nothing
                ' is sent to the printer.
                If Ds Is Nothing Then
                    ShowDbErrorMessage()
                    Exit Sub
                End If
                SetDataSourceHelper(Rpt, Ds)
                ' False disables collation; page settings come from the chosen printer's defaults.
                Rpt.PrintToPrinter(PrinterSettings, PrinterSettings.DefaultPageSettings, False)
            End Using
        End Sub

        ''' <summary>
        ''' Opens the report window maximized with a new layout and the form's query definition,
        ''' leaving that window to fill and render the report.
        ''' </summary>
        Private Sub TsVistaPrevia_Click(sender As Object, e As EventArgs) Handles TsVistaPrevia.Click
            If Me.DgvApuntes.Rows.Count = 0 Then
                MessageBox.Show("Ho hay datos que imprimir", "Sin Datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim Window As New FENLEREN.Windows.CommonDialogs.FrmReportWindow() With {
                .WindowState = FormWindowState.Maximized,
                .StartPosition = FormStartPosition.CenterParent,
                .LocalReport = New ExtractoCompleto(),
                .ReportDefinition = Me.GetReport
            }
            Window.ShowDocument("Extracto de cuentas")
            Window.BringToFront()
        End Sub

        ''' <summary>
        ''' Exports the statement to a PDF chosen by the user and opens it once written.
        ''' </summary>
        Private Sub TsExportarPdf_Click(sender As Object, e As EventArgs) Handles TsExportarPdf.Click
            Using SaveFileDialog As New SaveFileDialog()
                With SaveFileDialog
                    .Title = "Exportar Archivo PDF"
                    .OverwritePrompt = True
                    .ValidateNames = True
                    .CheckPathExists = True
                    .FileName = "Extracto de cuentas.pdf"
                    .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                    ' The filter text is taken from the file-type description of a sample ".pdf"
                    ' name, and only *.pdf files are listed.
                    .Filter = Pribeza.IO.File.File.GetFileTypeFromFileName("Something.pdf") & "|*.pdf"
                End With

                ' Cancelling the dialog leaves through the Using block, which disposes the dialog.
                If Not SaveFileDialog.ShowDialog = DialogResult.OK Then Exit Sub

                Using Rpt As New ExtractoCompleto()
                    CType(Rpt.ReportDefinition.ReportObjects.Item("TxtPrintDate"), TextObject).Text = Format(Now.Date, "dd/MM/yyyy")
                    CType(Rpt.ReportDefinition.ReportObjects.Item("TxtEmpresa"), TextObject).Text = Preferences.CurrentEmpresa.NombreFiscal
                    Rpt.DataDefinition.FormulaFields.Item("AlternateRows").Text = If(Config.ShowAlternateRowColorOnReport, "if RecordNumber mod 2 = 0 then crSilver else crNoColor", "crNoColor")
                    Dim Ds As DataSet = Me.GetReport.CreateDataSet(False, Nothing, True)
                    If Ds Is Nothing Then
                        ShowDbErrorMessage()
                        ' Exit Sub inside the nested Using blocks still disposes both the report
                        ' and the dialog.
                        Exit Sub
                    End If
                    SetDataSourceHelper(Rpt, Ds)

                    Try

                        ' Write errors such as a locked file or no permission are caught and
                        ' reported, and the file is not opened.
                        Rpt.ExportToDisk(ExportFormatType.PortableDocFormat, SaveFileDialog.FileName)
                    Catch ex As Exception
                        MessageBox.Show("No se ha podido guardar el documento en la ubicación indicada:" & vbNewLine & ex.Message, "Error exportando documento", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End Try

                    ' Opens the saved file with the program the system associates with its
                    ' extension.
                    Process.Start(SaveFileDialog.FileName)
                End Using

            End Using
        End Sub

        ''' <summary>
        ''' Same flow as the PDF export, using Crystal's Excel format; Ctrl+F9 triggers it from the
        ''' keyboard.
        ''' </summary>
        Private Sub TsExportarXls_Click(sender As Object, e As EventArgs) Handles TsExportarXls.Click
            Using SaveFileDialog As New SaveFileDialog()
                With SaveFileDialog
                    .Title = "Exportar Archivo XLS"
                    .OverwritePrompt = True
                    .ValidateNames = True
                    .CheckPathExists = True
                    .FileName = "Extracto de cuentas.xls"
                    .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                    .Filter = Pribeza.IO.File.File.GetFileTypeFromFileName("Something.xls") & "|*.xls"
                End With

                If Not SaveFileDialog.ShowDialog = DialogResult.OK Then Exit Sub
                Using Rpt As New ExtractoCompleto()
                    CType(Rpt.ReportDefinition.ReportObjects.Item("TxtPrintDate"), TextObject).Text = Format(Now.Date, "dd/MM/yyyy")
                    CType(Rpt.ReportDefinition.ReportObjects.Item("TxtEmpresa"), TextObject).Text = Preferences.CurrentEmpresa.NombreFiscal
                    Rpt.DataDefinition.FormulaFields.Item("AlternateRows").Text = If(Config.ShowAlternateRowColorOnReport, "if RecordNumber mod 2 = 0 then crSilver else crNoColor", "crNoColor")
                    Dim Ds As DataSet = Me.GetReport.CreateDataSet(False, Nothing, True)
                    If Ds Is Nothing Then
                        ShowDbErrorMessage()
                        Exit Sub
                    End If
                    SetDataSourceHelper(Rpt, Ds)
                    Try
                        ' A failed write shows the message and returns before the file is opened.
                        Rpt.ExportToDisk(ExportFormatType.Excel, SaveFileDialog.FileName)
                    Catch ex As Exception
                        MessageBox.Show("No se ha podido guardar el documento en la ubicación indicada:" & vbNewLine & ex.Message, "Error exportando documento", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End Try

                    Process.Start(SaveFileDialog.FileName)
                End Using

            End Using
        End Sub



    End Class
End Namespace
