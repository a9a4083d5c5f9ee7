Imports Xunit
Imports Pribeza.Data
Imports Pribeza.WinForms

''' <summary>
''' The grid in Pribeza's own FindWindow (the filter dialog of every report), shown under Xvfb.
''' </summary>
Public Class DgvTests

    <Fact>
    Public Sub FindWindowPideElFiltroRequeridoYLoPasaAlInforme()
        Licencia.Activar()
        Using W As New FindWindow
            W.Report = New ReportDefinition(Nothing, "T")
            Dim Cambios As Integer = 0
            AddHandler W.Report.FilterValueChanged, Sub(s, e) Cambios += 1
            Dim Codigo As New SearchTextField("Código", SearchCondition.Equal, New String() {"T.ID"}) With {.IsRequired = True}
            Dim Importe As New SearchNumericField("Importe", SearchCondition.More, CByte(2), New String() {"T.Importe"})
            W.AddFilter(Codigo, FilterKind.Where)
            W.AddFilter(Importe, FilterKind.Where)
            W.Show()
            Application.DoEvents()

            Dim G As DGV = W.DgvFiltros
            Assert.Equal(2, G.Rows.Count)
            Assert.Equal("Igual", G.Rows(0).Cells(1).Value)
            ' The required filter left empty fails validation and the dialog says so in the cell.
            Assert.False(W.ValidateChildren())
            Assert.Equal("Campo Requerido", G.Rows(0).Cells(2).ErrorText)

            ' Typed into the editor, the value passes, clears the error and reaches the search field.
            G.EditorValue = "12"
            Assert.True(W.ValidateChildren())
            Assert.Equal("", G.Rows(0).Cells(2).ErrorText)
            Assert.True(Cambios > 0)
            W.UpdateFilterValues()
            Assert.Equal("12", Convert.ToString(Codigo.Resultado))
            W.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CadaColumnaSeEditaConSuEditorYUnValorInvalidoNoEntra()
        Licencia.Activar()
        ' The program runs in Spanish: the date editor reads back the short dates it writes in that culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Using W As New Form With {.Width = 600, .Height = 300}
            Dim G As New DGV With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
            G.Columns.Add(New DGVTextBoxColumn With {.ColumnTitle = "Código"})
            G.Columns.Add(New DGVNumericColumn With {.ColumnTitle = "Cantidad", .Decimals = 2, .MinValue = 0, .MaxValue = 1000})
            G.Columns.Add(New DGVDatePickerColumn With {.ColumnTitle = "Fecha"})
            G.Columns.Add(New DGVHourBoxColumn With {.ColumnTitle = "Hora"})
            Dim Tipo As New DGVComboBoxColumn With {.ColumnTitle = "Tipo"}
            Tipo.Items.AddRange(New Object() {"Normal", "Urgente"})
            G.Columns.Add(Tipo)
            G.Columns.Add(New DGVCheckBoxColumn With {.ColumnTitle = "Marca"})
            W.Controls.Add(G)
            G.Rows.Add("A", 1D, New Date(2026, 1, 1), New TimeSpan(9, 0, 0), "Normal", False)
            G.Rows.Add("B", 2D, New Date(2026, 1, 2), New TimeSpan(10, 0, 0), "Normal", False)
            Dim Fallos As New List(Of ValidationFailsReason), Cambios As Integer = 0, Quitadas As Integer = 0
            AddHandler G.CellValidationFails, Sub(s, e) Fallos.Add(e.FailReason)
            AddHandler G.CellValueChanged, Sub(s, e) Cambios += 1
            AddHandler G.RowRemoved, Sub(s, e) Quitadas += 1
            W.Show()
            Application.DoEvents()

            Dim Editar = Function(Fila As Integer, Col As Integer, Valor As Object) As Boolean
                             G.CurrentCell = G.Rows(Fila).Cells(Col)
                             G.BeginEdit()
                             G.EditorValue = Valor
                             Return W.ValidateChildren()
                         End Function

            Assert.True(Editar(0, 0, "Z"))
            Assert.Equal("Z", G.Rows(0).Cells(0).Value)
            Assert.True(Editar(0, 1, 12.5D))
            Assert.Equal(12.5D, CDec(G.Rows(0).Cells(1).Value))
            Assert.True(Editar(0, 2, New Date(2026, 2, 15)))
            Assert.Equal(New Date(2026, 2, 15), CDate(G.Rows(0).Cells(2).Value))
            Assert.True(Editar(0, 3, New TimeSpan(17, 30, 0)))
            Assert.Equal(New TimeSpan(17, 30, 0), G.Rows(0).Cells(3).Value)
            Assert.True(Editar(0, 4, "Urgente"))
            Assert.Equal("Urgente", G.Rows(0).Cells(4).Value)
            Assert.True(Cambios >= 5)
            ' The check box toggles with the space bar, and a cell's button raises CellButtonClick.
            Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            G.CurrentCell = G.Rows(0).Cells(5)
            G.BeginEdit()
            G.EditorControl.GetType().GetMethod("OnKeyDown", Privado).Invoke(G.EditorControl, New Object() {New KeyEventArgs(Keys.Space)})
            Assert.Equal(True, CBool(G.Rows(0).Cells(5).Value))
            Dim Botones As Integer = 0
            AddHandler G.CellButtonClick, Sub(s, e)
                                              Botones += 1
                                              e.Handled = True
                                          End Sub
            G.CurrentCell = G.Rows(0).Cells(0)
            G.BeginEdit()
            G.GetType().GetMethod("ButtonClicked", Privado).Invoke(G, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
            Assert.Equal(1, Botones)

            ' A required cell left empty: the grid reports it and the cell keeps its value.
            G.Rows(1).Cells(0).IsRequired = True
            Assert.False(Editar(1, 0, ""))
            Assert.Contains(ValidationFailsReason.IsRequired, Fallos)
            Assert.Equal("B", G.Rows(1).Cells(0).Value)
            G.CancelEdit()

            ' Ctrl+Del (the grid's key handling) removes the current row.
            G.CurrentCell = G.Rows(1).Cells(1)
            G.GetType().GetMethod("ProcesarTecla", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, New Object() {Keys.Control Or Keys.Delete})
            Assert.Equal(1, G.Rows.Count)
            Assert.Equal("Z", G.Rows(0).Cells(0).Value)
            Assert.Equal(1, Quitadas)
        End Using
    End Sub

    ''' <summary>
    ''' A grid's lines loaded from a query (DGV.LoadData, as RetrieveData fills a document's lines) with a duration
    ''' column kept as minutes: a line with 90 minutes shows 01:30 and a line without a duration loads empty.
    ''' </summary>
    <Fact>
    Public Sub UnaDuracionEnMinutosSeCargaYUnaVaciaQuedaEnBlanco()
        Licencia.Activar()
        Using W As New Form With {.Width = 400, .Height = 200}
            Dim G As New DGV With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
            G.Columns.Add(New DGVTextBoxColumn With {.ColumnTitle = "Código", .DataBaseField = "Codigo"})
            G.Columns.Add(New DGVHourBoxColumn With {.ColumnTitle = "Duración", .DataBaseField = "Minutos", .ContentType = HourBoxContentType.Minutes})
            W.Controls.Add(G)
            W.Show()
            Dim Datos As New System.Data.DataTable
            Datos.Columns.Add("Codigo", GetType(String))
            Datos.Columns.Add("Minutos", GetType(Double))
            Datos.Rows.Add("A", 90.0)
            Datos.Rows.Add("B", DBNull.Value)
            G.LoadData(Datos.CreateDataReader())
            Assert.Equal(2, G.Rows.Count)
            Assert.Equal(New TimeSpan(1, 30, 0), G.Rows(0).Cells(1).Value)
            Assert.Null(G.Rows(1).Cells(1).Value)
            Assert.Equal(90.0, CDbl(G.Rows(0).Cells(1).DataValue))
        End Using
    End Sub

    ''' <summary>
    ''' A document's lines kept by the grid (IDbGrid, as DataForm drives it): loaded by the parent's key, new rows
    ''' inserted and a removed row deleted in the parent's transaction.
    ''' </summary>
    <Fact>
    Public Sub LasLineasDelGridSeGuardanConSuDocumento()
        BaseDeDatos.EmpresaDePrueba()
        Using Pre As New FENLEREN.Data.Movimientos.Almacen.Presupuestos, W As New Form
            Pre.Clear()
            Pre.ID = "PRE0000009"
            Pre.Item("Cliente") = "000001"
            Pre.Item("Almacen") = "01"
            Assert.True(Pre.Update(), Pre.ICONN.LastErrorMsg?.Message)

            Dim G As New DGV With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .DataTable = New FENLEREN.Data.Movimientos.Almacen.LPresupuestos}
            G.Columns.Add(New DGVTextBoxColumn With {.ColumnTitle = "Artículo", .DataBaseField = "Articulo"})
            G.Columns.Add(New DGVNumericColumn With {.ColumnTitle = "Unidades", .DataBaseField = "Unidades", .Decimals = 2})
            W.Controls.Add(G)
            W.Show()
            G.LoadData(Pre)
            Assert.Equal(0, G.Rows.Count)
            G.Rows.Add("ART1", 2D)
            G.Rows.Add("ART2", 5D)

            Dim Lineas = Function() CInt(Pre.ICONN.ExecuteScalar("SELECT COUNT(*) FROM " & Pre.Schema & ".LineasPresupuestos WHERE Presupuesto = 'PRE0000009'"))
            Using Tr = Pre.ICONN.NewTransaction
                Assert.True(G.SaveData(Pre, Tr), G.DataTable.ICONN.LastErrorMsg?.Message)
                Tr.Commit()
            End Using
            G.FinalizeData()
            Assert.Equal(2, Lineas())

            G.LoadData(Pre)
            Assert.Equal(2, G.Rows.Count)
            G.CurrentCell = G.Rows(1).Cells(0)
            G.GetType().GetMethod("ProcesarTecla", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, New Object() {Keys.Control Or Keys.Delete})
            Using Tr = Pre.ICONN.NewTransaction
                Assert.True(G.SaveData(Pre, Tr), G.DataTable.ICONN.LastErrorMsg?.Message)
                Tr.Commit()
            End Using
            G.FinalizeData()
            Assert.Equal(1, Lineas())
        End Using
    End Sub

    ''' <summary>
    ''' A date chosen in a grid line on a computer set to English (United States), where the short date is month-first:
    ''' the line keeps that date, neither cleared nor with day and month swapped.
    ''' </summary>
    <Fact>
    Public Sub UnaFechaDeLaRejillaSeGuardaConElSistemaEnIngles()
        Licencia.Activar()
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Using W As New Form With {.Width = 400, .Height = 200}
                Dim G As New DGV With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
                G.Columns.Add(New DGVDatePickerColumn With {.ColumnTitle = "Fecha"})
                W.Controls.Add(G)
                G.Rows.Add(New Date(2026, 1, 1))
                G.Rows.Add(New Date(2026, 1, 2))
                W.Show()
                Application.DoEvents()
                For Each Dia In {New Date(2026, 2, 15), New Date(2026, 2, 3)}
                    G.CurrentCell = G.Rows(0).Cells(0)
                    G.BeginEdit()
                    G.EditorValue = Dia
                    Assert.True(W.ValidateChildren())
                    Assert.Equal(Dia, CDate(G.Rows(0).Cells(0).Value))
                Next
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
        End Try
    End Sub

    ''' <summary>
    ''' A cell's error message replaced by another while the first still blinks (about a second later): once both
    ''' blinks are over, the cell shows its error icon.
    ''' </summary>
    <Fact>
    Public Sub ElIconoDeErrorQuedaVisibleSiElMensajeCambiaMientrasParpadea()
        Licencia.Activar()
        Using W As New Form With {.Width = 400, .Height = 200}
            Dim G As New DGV With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}
            G.Columns.Add(New DGVTextBoxColumn With {.ColumnTitle = "Código"})
            W.Controls.Add(G)
            G.Rows.Add("A")
            W.Show()
            Application.DoEvents()
            Dim Espera = Sub(Ms As Integer)
                             Dim Reloj = Diagnostics.Stopwatch.StartNew
                             While Reloj.ElapsedMilliseconds < Ms
                                 Application.DoEvents()
                                 Threading.Thread.Sleep(10)
                             End While
                         End Sub
            ' The second message comes between two steps of the first blink (500 ms apart), and the wait outlasts
            ' the second blink (about 4 s).
            Dim C As DGVCell = G.Rows(0).Cells(0)
            C.ErrorText = "Campo Requerido"
            Espera(1250)
            C.ErrorText = "El código no existe"
            Espera(5000)
            Dim Icono = GetType(DGVCell).GetProperty("DrawErrorIcon", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.True(CBool(Icono.GetValue(C)))
        End Using
    End Sub

End Class
