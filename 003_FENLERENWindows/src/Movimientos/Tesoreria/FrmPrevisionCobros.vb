' Shows a calendar of pending collections: a grid with one row per day and one column per month,
' filled from receipts grouped by client and due date. The constructor sets up a report query and
' its client filter, then loads the grid once. DoSearch rebuilds the grid whenever the year
' changes or the search is rerun, and puts amounts from earlier or later years into side columns.
' Clicking or double-clicking a cell turns its row and column back into a date, which is either
' described on the toolbar or opened in a filtered collections form.
Imports FENLEREN.Windows.Components

Namespace Movimientos.Tesoreria
<BlockableForm("Tesorería de Cobros", "Previsión de cobros")> _
Public Class FrmPrevisionCobros
    Inherits BaseDialog

    Private WithEvents RP As Pribeza.Data.ReportDefinition
    ''' <summary>
    ''' Starts True so that setting TsYear.Text in the constructor, which fires TextChanged, does
    ''' not run a query before the report definition is complete.
    ''' </summary>
    Private IsLoading As Boolean = True

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        RP = New Pribeza.Data.ReportDefinition(Data.GlobalCompoments.Preferences.CurrentConection, _
                                            "RecibosCobro", Data.GlobalCompoments.Preferences.CurrentSchema, "RC")
        ' Sums the pending amount per client and due date and leaves out fully settled receipts.
        ' The schema comes from the current preferences.
        RP.CustomQuery = String.Format("SELECT 
                                Cliente,
	                            FechaVcto, 
	                            YEAR(FechaVcto) AS ANO, 
	                            MONTH(FechaVcto) AS MES, 
	                            DAY(FechaVcto) AS DIA, 
	                            SUM(Pendiente) AS Pendiente
                               FROM {0}.RecibosCobro
                               WHERE Pendiente <> 0
                               GROUP BY Cliente, FechaVcto", Data.GlobalCompoments.Preferences.CurrentSchema)
        RP.DataSetName = "comando"
        AddHandler RP.ResultPreview, AddressOf RP_ResultPreview

        Dim Clientes As New Data.Maestros.Clientes.Clientes
        ' This is the only field added, so RP_ResultPreview reads it as Fields(0).
        Dim tf As Pribeza.Data.SearchTextField = RP.AddTextFilter("Cliente", Pribeza.Data.SearchCondition.Equal, True, 6, "Cliente")
        tf.RelatedTable = Clientes

        ' The order matters: DoSearch reads each row by position, with 1 as year, 2 as month, 3 as
        ' day and 4 as amount.
        RP.AddColumn("FechaVcto")
        RP.AddColumn("ANO")
        RP.AddColumn("MES")
        RP.AddColumn("DIA")
        RP.AddColumn("Pendiente")
        TsYear.Text = Data.GlobalCompoments.Preferences.CurrentEjercicio

        ' Add any initialization after the InitializeComponent() call.
        IsLoading = False
        ' Loads once explicitly, because the earlier TextChanged call was ignored while IsLoading
        ' was True.
        DoSearch(False)
    End Sub

    ''' <summary>
    ''' Left and Right change the year and F3 reruns the search. Returning True consumes these keys
    ''' across the whole form, so the grid never sees them.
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

    Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
        If RP IsNot Nothing Then
            RP.Dispose()
            RP = Nothing
        End If

        MyBase.OnFormClosed(e)
    End Sub

    Private Sub TsPreviusYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsPreviusYear.Click
        ' Writing the new text fires TsYear_TextChanged, which reloads the grid.
        TsYear.Text = CDbl(TsYear.Text) - 1
    End Sub

    Private Sub TsNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsNextYear.Click
        TsYear.Text = CDbl(TsYear.Text) + 1
    End Sub

    Private Sub TsYear_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsYear.TextChanged
        Dim yearValue As Integer
        ' Only reloads when the text is a whole number, so an empty or partly typed year does not
        ' query.
        If Integer.TryParse(TsYear.Text, yearValue) Then
            DoSearch(False)
        End If
    End Sub

    Private Sub TsBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsBuscar.Click
        DoSearch(True)
    End Sub

    ''' <summary>
    ''' ShowDialog is passed to CreateDataTable. The Buscar button passes True, and year changes
    ''' pass False.
    ''' </summary>
    Private Sub DoSearch(ByVal ShowDialog As Boolean)
        If Not IsLoading Then
            Using dt As DataTable = RP.CreateDataTable(ShowDialog, Nothing)
                If dt Is Nothing Then
                    Tools.Tools.ShowDbErrorMessage()
                Else
                    Dim Ano As Integer
                    Dim Mes As Integer
                    Dim Dia As Integer
                    Dim Importe As Decimal
                    DGVCalendario.BeginUpdate()
                    ' Always builds 31 rows, whatever the month length. Days that don't exist in a
                    ' month just stay empty.
                    DGVCalendario.Rows.Clear()
                    For i As Integer = 1 To 31
                        DGVCalendario.Rows.Add()
                        DGVCalendario.Rows(i - 1).Cells(0).Value = i
                    Next
                    For Fila As Integer = 0 To dt.Rows.Count - 1
                        Dim dr As DataRow = dt.Rows(Fila)
                        Ano = dr(1)
                        ' Shifts values onto grid indexes: the month becomes column month+1 and
                        ' the day becomes row day−1. For example, a receipt due 15 March of the
                        ' shown year goes to row 14, column 4.
                        Mes = dr(2) + 1
                        Dia = dr(3) - 1
                        Importe = dr(4)
                        ' Receipts from other years are not totalled by month. They are still
                        ' spread by day of month, in the earlier or later column.
                        If Ano < CDbl(TsYear.Text) Then
                            DGVCalendario.Rows(Dia).Cells(ClAnterior.ColumnIndex).Value += Importe
                        ElseIf Ano > CDbl(TsYear.Text) Then
                            DGVCalendario.Rows(Dia).Cells(CIPosterior.ColumnIndex).Value += Importe
                        Else
                            DGVCalendario.Rows(Dia).Cells(Mes).Value += Importe
                        End If
                    Next
                    DGVCalendario.EndUpdate()
                End If
            End Using
        End If
    End Sub

    Private Sub RP_ResultPreview(ByVal sender As Object, ByVal e As Pribeza.Data.ReportDefinition.ResultPreviewEventArgs) Handles RP.ResultPreview
        Dim Cliente As String = CType(CType(sender, Pribeza.Data.ReportDefinition).Fields(0), Pribeza.Data.SearchTextField).Result
        TsCdCliente.Text = ""
        TsNombreCliente.Text = "Todos"
        TsLblCli.Text = "Cliente:"
        If Cliente IsNot Nothing Then
            Using c As New Data.Maestros.Clientes.Clientes
                c.Read(Cliente)
                If c.Found Then
                    TsCdCliente.Text = Cliente
                    TsNombreCliente.Text = c.NombreFiscal
                End If
            End Using
        End If

    End Sub

    Private Sub DGVCalendario_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVCalendario.CellDoubleClick
        Dim Fila As Integer = DGVCalendario.CurrentRow.RowIndex
        Dim Columna As Integer = DGVCalendario.CurrentCell.ColumnIndex
        Dim Cliente As String
        Cliente = TsCdCliente.Text

        Dim Ano As Integer
        Dim Mes As Integer
        Dim Dia As Integer
        Dim Fecha As Date
        Dim FechaHasta As Date
        Ano = Int(TsYear.Text)
        ' Reverses the mapping in DoSearch: column 4, row 14 gives month 3, day 15.
        Mes = Columna - 1
        Dia = Fila + 1
        ' Columns below 2 stand for everything up to 31 December of the previous year, with no
        ' lower date. Columns past 13 stand for everything from 1 January of the next year, with
        ' no upper date.
        If Mes < 1 Then
            Ano = Ano - 1
            Mes = 12
            Dia = 31
            Fecha = Nothing
            FechaHasta = New Date(Ano, Mes, Dia)
        ElseIf Mes > 12 Then
            Ano = Ano + 1
            Mes = 1
            Dia = 1
            Fecha = New Date(Ano, Mes, Dia)
            FechaHasta = Nothing
        Else
            ' A day with no amount opens nothing. Because dates like 30 February never hold a
            ' receipt, this also stops New Date from getting an invalid day.
            If DGVCalendario.Rows(Fila).Cells(Columna).Value = 0 Then
                Exit Sub
            End If
            Fecha = New Date(Ano, Mes, Dia)
            FechaHasta = New Date(Ano, Mes, Dia)
        End If

        Dim Frm As FrmGestionCobros = CType(FENLEREN.Windows.Tools.Tools.ShowForm(GetType(FrmGestionCobros), Fecha, FechaHasta, Cliente), FrmGestionCobros)

    End Sub

    Private Sub DGVCalendario_CellClick(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVCalendario.CellClick
        TsDescripcionFecha.Text = ""
        Dim Fila As Integer = DGVCalendario.CurrentRow.RowIndex
        Dim Columna As Integer = DGVCalendario.CurrentCell.ColumnIndex
        Dim Ano As Integer
        Dim Mes As Integer
        Dim Dia As Integer
        Dim Msg As String = ""
        Ano = Int(TsYear.Text)
        Mes = Columna - 1
        Dia = Fila + 1
        If Mes < 1 Then
            Msg = "Periodo Anterior"
        ElseIf Mes > 12 Then
            Msg = "Periodo Posterior"
        Else
            ' A day the month doesn't have, such as 31 April, throws here. The exception is
            ' swallowed and the description is left empty.
            Try
                Msg = New Date(Ano, Mes, Dia).ToLongDateString()
            Catch
            End Try
        End If
        TsDescripcionFecha.Text = Msg
    End Sub
End Class
End Namespace
