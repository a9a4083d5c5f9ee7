' Imports sale prices from an Excel sheet into article tariff lines. ImportarExcel asks for an
' import profile, then a tariff and a default unit of measure through search components. Their
' SearchEnded handlers store each choice in module fields. ImportarExcel then maps destination
' fields to sheet columns and runs CargaExcel inside a progress dialog. CargaExcel walks the rows,
' finds each article by code or barcode, updates the matching tariff line or writes a new one, and
' returns the collected error text for display.
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports System.Data.SqlClient
Imports Pribeza.Data
Imports FENLEREN.Windows.Herramientas.Dialogos
Imports System.Data.Common
Imports FENLEREN.Windows.Components
Imports Pribeza.Threading
Imports System.Text
Imports Microsoft.Office.Interop.Excel
Imports FENLEREN.Windows.Config
Imports FENLEREN.Data.MainTables
Imports Pribeza.WinForms

Public Module ImportarArticulos

    ''' <summary>
    ''' The search components are module-level and WithEvents, so their Handles clauses below write
    ''' the user's choice into the matching *Seleccionada field.
    ''' </summary>
    Dim WithEvents Tarifas As New Tarifas With {.SearchKey = "MiImportacion"}
    Dim WithEvents UdMedida As New UnidMedidas With {.SearchKey = "MiImportacion"}
    Dim WithEvents Iva As New Impuestos With {.SearchKey = "MiImportacion"}

    ''' <summary>
    ''' Nothing until a tariff is picked. The handler resets it to Nothing when a search ends
    ''' without an item, which makes ImportarExcel stop.
    ''' </summary>
    Dim TarifaSeleccionada As String = Nothing

    Dim IvaSeleccionado As String = "00"

    Dim UdMedidaSeleccionada As String

    ''' <summary>
    ''' ImportarExcel reads TarifaSeleccionada right after this returns, so the SearchEnded handler
    ''' is expected to have stored the choice by then.
    ''' </summary>
    Private Sub SeleccionarTarifa()
        Tarifas.Search()
        Dim IDTarifa = TarifaSeleccionada

    End Sub

    Private Sub SeleccionarUndMedida()
        UdMedida.Search()
        Dim IDUd = UdMedidaSeleccionada
    End Sub

    Private Sub SeleccionarIva()
        Iva.Search()
        Dim IDIva = IvaSeleccionado
    End Sub

    Private Sub Tarifas_SearchBegin(ByVal Sender As Object, ByVal e As SearchEventArgs) Handles Tarifas.SearchBegin
        e.Title = "Seleccione la tarifa de precios para su importación"
    End Sub

    ''' <summary>
    ''' The field is cleared first, so a search closed without an item leaves Nothing rather than an
    ''' earlier choice; the item's Text is stored as the selected ID.
    ''' </summary>
    Private Sub Tarifas_SearchEnded(sender As Object, e As SearchEndedEventArgs) Handles Tarifas.SearchEnded
        e.Handled = True
        TarifaSeleccionada = Nothing
        If Not IsNothing(e.Item) Then
            TarifaSeleccionada = e.Item.Text
        End If
    End Sub

    Private Sub UdMedida_SearchBegin(ByVal Sender As Object, ByVal e As SearchEventArgs) Handles UdMedida.SearchBegin
        e.Title = "Seleccione la unidad de medida por defecto para su importación"
    End Sub

    Private Sub UdMedida_SearchEnded(sender As Object, e As SearchEndedEventArgs) Handles UdMedida.SearchEnded
        e.Handled = True
        UdMedidaSeleccionada = Nothing
        If Not IsNothing(e.Item) Then
            UdMedidaSeleccionada = e.Item.Text
        End If
    End Sub
    Private Sub Iva_SearchBegin(ByVal Sender As Object, ByVal e As SearchEventArgs) Handles Iva.SearchBegin
        e.Title = "Seleccione el Iva por defecto para su importación"
    End Sub

    Private Sub Iva_SearchEnded(sender As Object, e As SearchEndedEventArgs) Handles Iva.SearchEnded
        e.Handled = True
        IvaSeleccionado = Nothing
        If Not IsNothing(e.Item) Then
            IvaSeleccionado = e.Item.Text
        End If
    End Sub

    ''' <summary>
    ''' Data(0) is the workbook and Data(1) maps destination field names to column references.
    ''' "Articulo" and "PVP" are required, because indexing a missing key throws
    ''' KeyNotFoundException. "Variante", "UdMedida" and "DTO" are optional. The error text is
    ''' returned through PA.Result.
    ''' </summary>
    Private Sub CargaExcel(Data() As Object, PA As ProgressArguments)

        Dim Libro As ExcelFile = Data(0)
        Dim Relacion As Dictionary(Of String, String) = Data(1)
        Dim lArticulos As New Dictionary(Of Tuple(Of String, String, String, Decimal), List(Of DGVRow))
        Dim Articulo As New Articulos

        Dim TarifaArt As New TarifasArt

        Dim ws As Worksheet = Libro(1)
        Dim sb As New StringBuilder
        ' Row is incremented before each read, so reading starts at sheet row 2 and row 1 is never
        ' imported.
        Dim Row As Integer = 1
        Dim ErrMsg As String = String.Empty

        PA.UpdateInfo("Leyendo archivo de excel...")
        Do
            ' These are declared with initializers inside the loop, so they reset on every pass
            ' and no value carries over from the previous row.
            Dim Codigo As String = String.Empty
            Dim Variante As String = String.Empty
            Dim UdMedida As String = String.Empty
            Dim UdsMin As Decimal = 0
            Dim PVP As Decimal = 0
            Dim DTO As Decimal = 0

            Row += 1

            ' Progress is reported only on rows 10, 20, 30 and so on.
            If Row Mod 10 = 0 Then
                PA.UpdateProgress(Row)
            End If

            ' The cell reference is the mapped column followed by the row number; a column "B" on
            ' row 7 gives "B7".
            Dim REFCol As String = Relacion("Articulo") & Row.ToString()

            If Not Validations.Validations.TryParseEXCELToString(Codigo, ws(REFCol).Value, ErrMsg) Then
                sb.AppendLine(String.Format("Error de lectura en la celda ""{0}"": {1}", REFCol, ErrMsg))
                Continue Do
            End If

            ' The first row with an empty article code ends the import, so a blank row in the
            ' middle of the sheet stops it there.
            If String.IsNullOrEmpty(Codigo) Then
                Exit Do
            End If

            If Relacion.ContainsKey("Variante") Then

                REFCol = Relacion("Variante") & Row.ToString()

                If Not Validations.Validations.TryParseEXCELToString(Variante, ws(REFCol).Value, ErrMsg) Then
                    sb.AppendLine(String.Format("Error de lectura en la celda ""{0}"": {1}", REFCol, ErrMsg))
                    Continue Do
                End If

            End If

            If Relacion.ContainsKey("UdMedida") Then
                REFCol = Relacion("UdMedida") & Row.ToString()

                If Not Validations.Validations.TryParseEXCELToString(UdMedida, ws(REFCol).Value, ErrMsg) Then
                    sb.AppendLine(String.Format("Error de lectura en la celda ""{0}"": {1}", REFCol, ErrMsg))
                    Continue Do
                End If
            End If

            UdsMin = 0

            REFCol = Relacion("PVP") & Row.ToString()

            ' PVP is rounded to the company's sale decimals, and DTO below to 2 decimals. DTO
            ' stays 0 when its column is not mapped.
            If Not Validations.Validations.TryParseEXCELToDecimal(PVP, ws(REFCol).Value, Preferences.CurrentEmpresa.DecimalesVenta, ErrMsg) Then
                sb.AppendLine(String.Format("Error de lectura en la celda ""{0}"": {1}", REFCol, ErrMsg))
                Continue Do
            End If

            If Relacion.ContainsKey("DTO") Then
                REFCol = Relacion("DTO") & Row.ToString()
                If Not Validations.Validations.TryParseEXCELToDecimal(DTO, ws(REFCol).Value, 2, ErrMsg) Then
                    sb.AppendLine(String.Format("Error de lectura en la celda ""{0}"": {1}", REFCol, ErrMsg))
                    Continue Do
                End If
            End If

            ' A database failure aborts the whole import and returns the messages gathered so far;
            ' a code that is merely not found goes on to the barcode lookup.
            If Not Articulo.Read(Codigo) Then
                sb.AppendLine(String.Format("Error de lectura en la base de datos, en la fila {0}: {1}", Row.ToString(), Articulo.ICONN.LastErrorMsg.Message))
                PA.Result = sb.ToString()
                Return
            End If

            If Not Articulo.Found Then
                If Not Articulo.ReadByBarcode(Codigo, UdMedida, Variante, 0) Then
                    sb.AppendLine(String.Format("Se ignora la fila {0}: No se ha encontrado el artículo indicado.", Row.ToString()))
                    Continue Do
                End If

                If Not Articulo.Found Then
                    sb.AppendLine(String.Format("Se ignora la fila {0}: No se ha encontrado el artículo indicado.", Row.ToString()))
                    Continue Do
                End If
            End If

            Dim TarifaDatas As New List(Of DbParameter)

            TarifaDatas.Add(New SqlParameter("@TarifaOrigen", TarifaSeleccionada))
            TarifaDatas.Add(New SqlParameter("@Articulo", Articulo.ID))
            ' An empty or unmapped unit cell falls back to the unit chosen in the dialog. The same
            ' choice is repeated when the record is filled below.
            TarifaDatas.Add(New SqlParameter("@UndMedida", IIf(UdMedida = String.Empty, UdMedidaSeleccionada, UdMedida)))
            TarifaDatas.Add(New SqlParameter("@UdsMin", UdsMin))
            If Variante <> String.Empty Then
                TarifaDatas.Add(New SqlParameter("@Variante", Variante))
            End If

            ' The Variante test becomes " is null" when the row has no variant and "=@Variante"
            ' otherwise. For that reason @Variante is added to the parameters last, after @UdsMin
            ' at index 3. The schema name is inserted as text, not as a parameter.
            Dim strsql As String = String.Format(" SELECT ID FROM {0}.TarifasArt WHERE Tarifa={1} AND Articulo={2} AND UdMedida={3}  AND Variante {4} and UdsMin={5}",
                Preferences.CurrentSchema, TarifaDatas(0).ParameterName, TarifaDatas(1).ParameterName, TarifaDatas(2).ParameterName,
                IIf(Variante = String.Empty, " is null", "=@Variante"), TarifaDatas(3).ParameterName)

            Dim Referencia As String = Preferences.CurrentConection.ExecuteScalar(strsql, TarifaDatas.ToArray)
            ' No matching line yields Nothing, which is turned into "" before the ID is read.
            If Referencia = Nothing Then
                Referencia = ""
            End If

            TarifaArt.Read(Referencia)

            ' TarifaArt is reused across rows, so clearing it when no line exists stops the
            ' previous row's record from being overwritten.
            If Not TarifaArt.Found Then
                TarifaArt.Clear()
            End If

            ' Every field of the key and the price is set again, whether the line was found or
            ' cleared, before Update.
            TarifaArt.SortIndex = 0
            TarifaArt.Articulo = Articulo.ID
            TarifaArt.Variante = Variante
            TarifaArt.Tarifa = TarifaSeleccionada
            TarifaArt.UdMedida = IIf(UdMedida = String.Empty, UdMedidaSeleccionada, UdMedida)
            TarifaArt.UdsMin = UdsMin
            TarifaArt.PVP = PVP
            TarifaArt.Dto = DTO

            ' A failed update skips only this row and the import continues.
            If Not TarifaArt.Update Then
                sb.AppendLine(String.Format("Se ignora la fila {0}: Error al actualizar el artículo.", Row.ToString()))
                Continue Do
            End If
        Loop While True

        PA.Result = sb.ToString
    End Sub

    Public Sub ImportarExcel()
        Using dlgPerfiles As New DlgConfigExcelImport(TipoPerfilesExcel.ImportarTarifas)

            ' Only Cancel stops here. Any other result continues, and the chosen profile is saved
            ' to the configuration before the tariff and unit searches.
            If dlgPerfiles.ShowDialog() = DialogResult.Cancel Then Exit Sub

            Config.Config.UltimoPerfilExcelTarifas = dlgPerfiles.CmbPerfil.IdValue
            Config.Config.Save()

            SeleccionarTarifa()

            ' Closing either search without a choice ends the import quietly, before any file is
            ' opened.
            If TarifaSeleccionada Is Nothing Then Exit Sub

            SeleccionarUndMedida()

            If UdMedidaSeleccionada Is Nothing Then Exit Sub

            ' Each relation row maps its destination field (key) to its origin column (value).
            ' Rows with an empty origin are left out, which is how optional fields become absent
            ' keys. If a destination repeats, the last row wins.
            Dim Relacion As New Dictionary(Of String, String)
            For Each vRow As DGVRow In dlgPerfiles.DgvRelacion.Rows
                If Not vRow.IsNewRow Then
                    If Not String.IsNullOrEmpty(vRow.Cells(dlgPerfiles.ClOrigen).DataValue) Then
                        Relacion(vRow.Cells(dlgPerfiles.ClDestino).DataValue) =
                            vRow.Cells(dlgPerfiles.ClOrigen).DataValue
                    End If
                End If
            Next

            Using xls As New ExcelFile(dlgPerfiles.TxtArchivo.Text)


                ' The object array becomes CargaExcel's Data argument, so its order must stay
                ' workbook first, relation second. The returned string is the error text
                ' CargaExcel left in PA.Result.
                Dim Errores As String = New ProgressDialog(AddressOf CargaExcel).Start("Carga de Datos del Excel", False, New Object() {xls, Relacion})

                If Not String.IsNullOrEmpty(Errores) Then
                    Using dlg As New DlgMensajeError("Errores al importar fichero", Errores)
                        dlg.ShowDialog()
                    End Using
                Else
                    MessageBox.Show("Importación completada sin errores", "Importación completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using

            ' Runs after the workbook's Using block has closed. It forces a full collection and
            ' waits for finalizers, so objects left over from the Excel interop calls are
            ' finalized now.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Using
    End Sub
End Module
