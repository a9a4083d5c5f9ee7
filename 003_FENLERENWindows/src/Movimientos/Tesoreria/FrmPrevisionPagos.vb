' Shows unpaid supplier and creditor payments as a calendar grid. Rows are days 1 to 31, with one
' column per month of the year in TsYear and extra columns for amounts due in earlier and later
' years. The constructor sets up a ReportDefinition whose query sums the pending amount per party
' and due date; DoSearch runs it and adds each result row into a grid cell. ResultPreview
' reconciles the supplier and creditor filters and loads the chosen party into TProveedores so the
' toolbar can name it. A click on a cell describes its date, and a double-click opens
' FrmGestionPagos for that date or period.
Imports Pribeza.Data
Imports System.Windows.Forms.DataVisualization.Charting

Namespace Movimientos.Tesoreria
<FENLEREN.Windows.Components.BlockableForm("Tesorería de Pagos", "Previsión de Pagos")> _
Public Class FrmPrevisionPagos

    Private WithEvents RP As Pribeza.Data.ReportDefinition
    ''' <summary>
    ''' Keeps DoSearch from running while the constructor is still working, because assigning
    ''' TsYear.Text raises TextChanged before the filters and columns exist.
    ''' </summary>
    Private IsLoading As Boolean = True

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.RP = New Pribeza.Data.ReportDefinition(FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection, "RecibosPago", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "RP")
        ' Only rows with a non-zero pending amount are kept, and they are summed per party, due
        ' date and creditor flag, so each result row is one party's total for one day.
        Me.RP.CustomQuery = String.Format("SELECT 
                                EsAcreedor,
                                Proveedor,
	                            FechaVcto, 
	                            YEAR(FechaVcto) AS ANO, 
	                            MONTH(FechaVcto) AS MES, 
	                            DAY(FechaVcto) AS DIA, 
	                            SUM(Pendiente) AS Pendiente
                               FROM {0}.RecibosPago
                               WHERE Pendiente <> 0
                               GROUP BY Proveedor, FechaVcto, EsAcreedor", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)
        Me.RP.DataSetName = "comando"
        AddHandler Me.RP.ResultPreview, AddressOf RP_ResultPreview
        Dim proveedor As Data.Maestros.Clientes.Proveedores = Nothing
        Dim acreedor As Data.Maestros.Clientes.Proveedores = Nothing
        proveedor = New Data.Maestros.Clientes.Proveedores()
        acreedor = New Data.Maestros.Clientes.Proveedores()
        acreedor.EsAcreedor = True

        ' The filter fields are reached later by position: index 0 is this combo, 1 is the
        ' supplier code and 2 is the creditor code. Adding a field ahead of them would shift every
        ' index that RP_ResultPreview uses.
        Dim filtro As Pribeza.Data.SearchComboBoxField = Me.RP.AddComboBoxFilter("Acreedor o Proveedor", SearchCondition.Equal, {"Proveedor", "Acreedor"}, {"EsAcreedor"})
        filtro.CanDelete = True
        filtro.ResultType = Pribeza.WinForms.DbContentType.Index
        filtro.SelectedIndex = 0
        ' Both code filters match the same Proveedor column. They differ only in the related table
        ' they look codes up in, which for the creditor filter has EsAcreedor set.
        Me.RP.AddTextFilter("Código Proveedor", SearchCondition.Equal, True, 6, {"Proveedor"}).RelatedTable = proveedor
        Me.RP.AddTextFilter("Código Acreedor", SearchCondition.Equal, True, 6, {"Proveedor"}).RelatedTable = acreedor
        ' DoSearch reads result columns by position (1 = ANO, 2 = MES, 3 = DIA, 4 = Pendiente), so
        ' this order must be kept.
        Me.RP.AddColumn("FechaVcto")
        Me.RP.AddColumn("ANO")
        Me.RP.AddColumn("MES")
        Me.RP.AddColumn("DIA")
        Me.RP.AddColumn("Pendiente")
        ' At this point IsLoading is still True, so the TextChanged raised here does not search.
        ' The explicit DoSearch call below does the first load.
        Me.TsYear.Text = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio
        Me.IsLoading = False
        Me.DoSearch(False)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' KeyCode strips the modifier bits from keyData, so Shift+Left or Ctrl+Right are caught
        ' here too. They move the year instead of reaching the focused control.
        Dim ke As New System.Windows.Forms.PreviewKeyDownEventArgs(keyData)
        Select Case ke.KeyCode
            Case Keys.Left
                Me.TsPreviusYear.PerformClick()
                Return True
            Case Keys.Right
                Me.TsNextYear.PerformClick()
                Return True
            Case Keys.F3
                Me.TsBuscar.PerformClick()
                Return True
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
        If Me.RP IsNot Nothing Then
            Me.RP.Dispose()
            Me.RP = Nothing
        End If

        MyBase.OnFormClosed(e)
    End Sub


    Private Sub TsPreviusYear_Click(sender As Object, e As System.EventArgs) Handles TsPreviusYear.Click
        ' Setting the text raises TsYear_TextChanged, which reruns the search. The current text
        ' must be numeric for CDbl to convert it.
        Me.TsYear.Text = CDbl(Me.TsYear.Text) - 1
    End Sub
    Private Sub TsNextYear_Click(sender As Object, e As System.EventArgs) Handles TsNextYear.Click
        Me.TsYear.Text = CDbl(Me.TsYear.Text) + 1
    End Sub
    Private Sub TsYear_TextChanged(sender As Object, e As System.EventArgs) Handles TsYear.TextChanged
        Dim yearValue As Integer
        ' Text that is not a whole number, such as a half-typed year, leaves the grid as it is
        ' instead of querying.
        If Integer.TryParse(Me.TsYear.Text, yearValue) Then
            Me.DoSearch(False)
        End If
    End Sub
    Private Sub TsBuscar_Click(sender As Object, e As System.EventArgs) Handles TsBuscar.Click
        Me.DoSearch(True)
    End Sub
    ''' <summary>
    ''' The toolbar search button passes True; startup and year changes pass False. The flag goes
    ''' straight to CreateDataTable.
    ''' </summary>
    Private Sub DoSearch(ByVal ShowDialog As Boolean)
        If Not Me.IsLoading Then
            Using datos As System.Data.DataTable = Me.RP.CreateDataTable(ShowDialog, Nothing)
                Dim Pendiente As Decimal, Dia As Integer, Mes As Integer, Ano As Integer

                ' Nothing here means the query failed. Leaving before BeginUpdate means the grid
                ' is never left in update mode.
                If datos Is Nothing Then
                    Tools.Tools.ShowDbErrorMessage()
                    Exit Sub
                End If
                Me.DGVCalendario.BeginUpdate()
                Me.DGVCalendario.Rows.Clear()
                Dim iContador As Integer
                ' The grid always gets 31 day rows, whatever the month. Days a month does not
                ' have, such as 30 February, simply stay empty.
                For iContador = 1 To 31 Step 1
                    Me.DGVCalendario.Rows.Add()
                    Me.DGVCalendario.Rows(iContador - 1).Cells(0).Value = iContador
                Next
                For iContador = 0 To datos.Rows.Count - 1 Step 1
                    With datos.Rows(iContador)
                        Ano = .Item(1)
                        ' Month columns start at index 2 and days are zero-based rows. A due date
                        ' of 15 March in the shown year gives Mes = 4 and Dia = 14, so the amount
                        ' goes to row 14, column 4.
                        Mes = .Item(2) + 1
                        Dia = .Item(3) - 1
                        Pendiente = .Item(4)
                        ' Amounts from other years keep their day-of-month row but are added into
                        ' the earlier-period or later-period column, so each of those cells totals
                        ' one day across all those years.
                        If Ano < Me.TsYear.Text Then
                            With Me.DGVCalendario.Rows(Dia).Cells(Me.ClAnterior.ColumnIndex)
                                ' An empty cell holds Nothing, which late-bound addition treats as
                                ' zero, so the first amount simply becomes the value.
                                .Value += Pendiente
                            End With
                        Else
                            If Ano > Me.TsYear.Text Then
                                With Me.DGVCalendario.Rows(Dia).Cells(Me.CIPosterior.ColumnIndex)
                                    .Value += Pendiente
                                End With
                            Else

                                With Me.DGVCalendario.Rows(Dia).Cells(Mes)
                                    .Value += Pendiente
                                End With
                            End If
                        End If
                    End With
                Next
                Me.DGVCalendario.EndUpdate()
            End Using
        End If
    End Sub

    Private Sub RP_ResultPreview(ByVal sender As Object, ByVal e As Pribeza.Data.ReportDefinition.ResultPreviewEventArgs) Handles RP.ResultPreview
        Me.TsCdProveedor.Text = ""
        Me.TsNombreProveedor.Text = "Todos"
        Me.TsLblPrv.Text = "Proveedor:"
        With DirectCast(sender, Pribeza.Data.ReportDefinition)
            Dim ProveedorStr As String = DirectCast(.Fields(1), SearchTextField).Result
            Dim AcreedorStr As String = DirectCast(.Fields(2), SearchTextField).Result
            Dim EsAcreedor As Boolean = False

            ' A supplier code wins: the combo is forced to Proveedor and any creditor code is
            ' cleared, so the creditor branch below is skipped.
            If ProveedorStr IsNot Nothing AndAlso ProveedorStr <> "" Then
                DirectCast(.Fields(0), SearchComboBoxField).SelectedIndex = 0
                DirectCast(.Fields(2), SearchTextField).Result = ""
                AcreedorStr = ""
            End If
            ' VB binds AndAlso tighter than Or, so this is (creditor code given) Or (combo set to
            ' Acreedor). The creditor code is then moved into ProveedorStr and read with the
            ' creditor flag set.
            If AcreedorStr IsNot Nothing AndAlso AcreedorStr <> "" _
            Or DirectCast(.Fields(0), SearchComboBoxField).SelectedIndex = 1 Then
                ProveedorStr = AcreedorStr
                AcreedorStr = ""
                EsAcreedor = True
                DirectCast(.Fields(0), SearchComboBoxField).SelectedIndex = 1
                DirectCast(.Fields(1), SearchTextField).Result = ""
            End If
            If ProveedorStr IsNot Nothing Then
                Me.TProveedores.EsAcreedor = EsAcreedor
                Me.TProveedores.Read(ProveedorStr)
            End If
        End With
    End Sub

    Private Sub TProveedores_LoadRow(ByVal sender As Object, ByVal e As Pribeza.Data.DbCancelEventArgs) Handles TProveedores.LoadRow
        If Me.TProveedores.Found Then
            If Me.TProveedores.EsAcreedor Then
                Me.TsLblPrv.Text = "Acreedor:"
            End If
            Me.TsCdProveedor.Text = Me.TProveedores.ID
            Me.TsNombreProveedor.Text = Me.TProveedores.NombreFiscal
        End If
    End Sub

    Private Sub DGVCalendario_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVCalendario.CellDoubleClick
        Dim CurrentRowIndex, CurrentColumnIndex As Integer
        Dim dia, mes, ano As Integer
        Dim fechaMin, fechaMAx As Date


        ' Column 1 gives a month below 1, and so do the day-number column (mes = -1) and the last
        ' column (mes = 13, the later period), which gives a month above 12. For those period
        ' columns the clicked row does not matter.
        CurrentRowIndex = Me.DGVCalendario.CurrentRow.RowIndex
        CurrentColumnIndex = Me.DGVCalendario.CurrentCell.ColumnIndex
        ano = Int(Me.TsYear.Text)
        mes = CurrentColumnIndex - 1
        dia = CurrentRowIndex + 1

        ' With 2024 shown, the earlier-period column opens payments up to 31 December 2023, with
        ' the lower bound left at the default date. The later-period column opens payments from 1
        ' January 2025, with no upper bound.
        If mes < 1 Then
            ano = ano - 1
            mes = 12
            dia = 31
            fechaMin = Nothing
            fechaMAx = New Date(ano, mes, dia)
        ElseIf mes > 12 Then
            ano = ano + 1
            mes = 1
            dia = 1
            fechaMin = New Date(ano, mes, dia)
            fechaMAx = Nothing
        Else
            ' An empty cell compares equal to 0, so days with nothing pending, and days the month
            ' lacks, return here before New Date could be given an invalid day.
            If Me.DGVCalendario.Rows(CurrentRowIndex).Cells(CurrentColumnIndex).Value = 0 Then
                Return
            Else
                fechaMin = New Date(ano, mes, dia)
                fechaMAx = New Date(ano, mes, dia)
            End If
        End If
        ' TProveedores is passed along, so the opened form receives whichever party the toolbar
        ' shows.
        Call Tools.Tools.ShowForm(GetType(FrmGestionPagos), fechaMin, fechaMAx, Me.TProveedores)
    End Sub

    Private Sub DGVCalendario_CellClick(ByVal sender As Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVCalendario.CellClick
        Dim CurrentRowIndex, CurrentColumnIndex As Integer
        Dim dia, mes, ano As Integer
        Dim fecha As String = ""
        Dim fechastring As String = ""

        Me.TsDescripcionFecha.Text = ""
        CurrentRowIndex = Me.DGVCalendario.CurrentRow.RowIndex
        CurrentColumnIndex = Me.DGVCalendario.CurrentCell.ColumnIndex
        ano = Int(Me.TsYear.Text)
        mes = CurrentColumnIndex - 1
        dia = CurrentRowIndex + 1

        If mes < 1 Then
            fechastring = "Periodo Anterior"
        ElseIf mes > 12 Then
            fechastring = "Periodo Posterior"
        Else
            ' Days the month lacks, such as 31 April, make the Date constructor throw. The empty
            ' catch leaves the description blank.
            Try
                fecha = (New Date(ano, mes, dia)).ToLongDateString
            Catch
            End Try
            fechastring = fecha
        End If
        Me.TsDescripcionFecha.Text = fechastring
    End Sub
End Class

End Namespace
