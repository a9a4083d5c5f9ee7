' Turns a set of selected purchase orders into purchase delivery notes. LoadPedidos must run
' first: it reads one multi-result query into the form's shared state (per-order version and
' warehouse in Pedidos, line and header tables, header rows in HeadKeys keyed by checksum) and
' fills the grid and text boxes. GeneraAlbaranes runs later with a progress object and writes
' everything inside one SqlTransaction. It checks order versions and lot data, then builds one
' header per group from HeadKeys and the Bases totals, writes the matching grid rows as lines, and
' saves the tax bases. It commits only after every group succeeds.
Imports Pribeza.Data
Imports FENLEREN.Data
Imports System.Data.SqlClient
Imports FENLEREN.Data.SqlDataTypes
Imports Pribeza.Components.Validations
Imports Pribeza.Language
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Tools
Imports Pribeza
Imports FENLEREN.Windows.Components

Namespace Movimientos.Compras
    Partial Public Class FrmPasaPedidoCompra
        Inherits Pribeza.Language.LanguageForm

#Region " Private Members "

        '-- Generador de bases imponibles
        '---------------------------------------------

        '---------------------------------------------
        '---Conjunto de cabeceras
        '------------------------------------

        '---------------------------------------------------------------
        '-- Conjunto de cabeceras y líneas de los pedidos a procesar
        '--
        '--  Cabeceras   Cabeceras del pedido
        '--  Lineas      Líneas del pedido
        '--
        '-----------------------------------------------------------------

#End Region

#Region " Thread "

        ''' <summary>
        ''' Parameters is positional: 0 is the list of order groups, 1 the note date, 2 the
        ''' warehouse and 3 the VAT regime. Each ListItem becomes one delivery note, and its Name is
        ''' both the HeadKeys key and the grid checksum it is matched against.
        ''' </summary>
        Private Sub GeneraAlbaranes(Parameters As Object, PA As Pribeza.Threading.ProgressArguments)
            Dim Pedidos As List(Of ListItem) = Parameters(0)
            Dim Fecha As Date = Parameters(1)
            Dim Almacen As String = Parameters(2)
            Dim RegIVA As RegimenesDeIva = Parameters(3)

            ' The first note takes its ID from the text box; each later note takes the value
            ' IDAlbaran holds after TCabecera.BuscaProx runs at the end of the previous group.
            Dim IDAlbaran As String = TxtAlbaran.Text

            Dim Albaranes As New List(Of String)

            ' Every early return leaves Result as Nothing, so only a run that reaches the commit
            ' reports the list of generated IDs.
            PA.Result = Nothing

            ' Every read and write below uses this transaction. An early Return or Exit Sub
            ' disposes it without a commit, and disposing an uncommitted SqlTransaction rolls it
            ' back, so no note from this run is kept.
            Using TRS As SqlTransaction = Preferences.CurrentConection.NewTransaction
                Using TCabecera As New Data.Movimientos.Almacen.AlbaranesCompra
                    Using TLineas As New Data.Movimientos.Almacen.LineasAlbaranesCompra

                        PA.UpdateInfo("Validando el estado de los pedidos")

                        If PA.CancelPending Then Return

                        ' The list is created once and keeps growing, so each CheckVersions call
                        ' covers every order added so far. With groups A and B, the second check
                        ' covers the orders of both A and B.
                        Dim ListaPedidos As New ListaDocumentos

                        For Each Item In Pedidos
                            For Each Pedido In Item.Pedidos
                                ' Value1 is the version stored by LoadPedidos. The check compares
                                ' it with the stored row so that orders changed since they were
                                ' loaded are detected.
                                ListaPedidos.AddRow(Pedido, Me.Pedidos(Pedido).Value1)
                            Next

                            If Not TPedidos.CheckVersions(ListaPedidos, TRS) Then
                                ' The Connection check skips Rollback when the transaction has
                                ' already completed, because a finished SqlTransaction has no
                                ' connection.
                                If TRS.Connection IsNot Nothing Then TRS.Rollback()
                                MessageBox.Show("Alguno de los pedidos que ha seleccionado ha sido modificado mientras permanecía en esta pantalla." & vbCrLf &
                                                "Antes de continuar debe volver a seleccionar los pedidos para evitar errores de coherencia.",
                                                "Otro usuario modificando la información",
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Information)
                                Return
                            End If
                        Next

                        PA.UpdateInfo("Validando los números de lote introducidos")

                        ' Lot and expiry rules are checked as an incoming movement for all lines
                        ' before anything is written, so a failure leaves the database untouched.
                        If Not Bases.ValidaLoteYCaducidad(TRS, False, False, FENLEREN.Data.Maestros.Otros.TipoMovimientos.Entrada) Then
                            If TRS.Connection IsNot Nothing Then TRS.Rollback()
                            MessageBox.Show("No se cumplen algunas de las condiciones requeridas para los números de lote / serie. Por favor, revise los errores.",
                                            "Datos insuficientes",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Warning)
                            Return
                        End If

                        PA.UpdateInfo("Generando albaranes.....")

                        For Cont As Integer = 0 To Pedidos.Count - 1
                            Dim CurPedido As ListItem = Pedidos(Cont)

                            PA.UpdateProgress(Cont, Pedidos.Count)

                            If PA.CancelPending Then Return

                            ' CalculaTotales recalculates Bases for this group only, and the
                            ' header totals read below depend on that call happening first for the
                            ' same group.
                            CalculaTotales(CurPedido.Name, RegIVA, False)

                            Dim HeadKey As DataRow = HeadKeys(CurPedido.Name)

                            TCabecera.Clear()

                            TCabecera.ID = IDAlbaran
                            TCabecera.Almacen = Almacen

                            TCabecera.RegimenIVA = RegIVA
                            TCabecera.Fecha = Fecha

                            ' When the warehouse box is empty, the header uses the warehouse
                            ' stored for the group's first order (Value2 from LoadPedidos) in
                            ' place of the Almacen parameter.
                            If TxtAlmacen.Text = String.Empty Then
                                TCabecera.Almacen = Me.Pedidos(CurPedido.Pedidos(0)).Value2
                            End If

                            ' PrTipoNIF and the three due-day fields are copied only when they are
                            ' not null, so the header keeps whatever Clear left for those fields.
                            ' The other columns are assigned directly.
                            If Not IsDBNull(HeadKey("PrTipoNIF")) Then
                                TCabecera("PrTipoNIF") = HeadKey("PrTipoNIF")
                            End If

                            TCabecera.Proveedor = HeadKey("Proveedor")
                            TCabecera.PrNIF = HeadKey("PrNif")
                            TCabecera.PrNombre = HeadKey("PrNombre")
                            TCabecera.PrApellido1 = HeadKey("PrApellido1")
                            TCabecera.PrApellido2 = HeadKey("PrApellido2")
                            TCabecera.PrNombreFiscal = HeadKey("PrNombreFiscal")
                            TCabecera.PrNombreComercial = HeadKey("PrNombreComercial")
                            TCabecera.PrDomicilio = HeadKey("PrDomicilio")
                            TCabecera.PrCP = HeadKey("PrCp")
                            TCabecera.PrPoblacion = HeadKey("PrPoblacion")
                            TCabecera.PrProvincia = HeadKey("PrProvincia")
                            TCabecera.Pais = HeadKey("Pais")
                            TCabecera.PrTelfs = HeadKey("PrTelfs")

                            TCabecera.Transporte = HeadKey("Transporte")
                            TCabecera.Tarifa = HeadKey("Tarifa")

                            TCabecera.FPago = HeadKey("FPago")
                            If Not HeadKey.IsNull("DiaVcto1") Then TCabecera.DiaVcto1 = HeadKey("DiaVcto1")
                            If Not HeadKey.IsNull("DiaVcto2") Then TCabecera.DiaVcto2 = HeadKey("DiaVcto2")
                            If Not HeadKey.IsNull("DiaVcto3") Then TCabecera.DiaVcto3 = HeadKey("DiaVcto3")

                            TCabecera.Referencia = HeadKey("Referencia")
                            TCabecera.Vendedor = HeadKey("Vendedor")

                            ' These totals are the ones CalculaTotales just produced for this
                            ' group. Percentages come from RequiredValues and amounts from the
                            ' Total properties.
                            TCabecera.Bruto = Bases.TotalBruto
                            TCabecera.DtoGen = Bases.RequiredValues.DtoGral
                            TCabecera.TotalDtoGen = Bases.TotalDtoGral
                            TCabecera.DtoPp = Bases.RequiredValues.DtoPp
                            TCabecera.TotalDtoPP = Bases.TotalDtoPp
                            TCabecera.Rappel = Bases.RequiredValues.Rappel
                            TCabecera.TotalRappel = Bases.TotalRappel
                            TCabecera.GasFinan = Bases.RequiredValues.GasFin
                            TCabecera.TotalGasFinan = Bases.TotalGasFin
                            TCabecera.ImpuestosEspeciales = Bases.TotalImpEspecial
                            TCabecera.IvaPortes = Bases.RequiredValues.IvaPortes
                            TCabecera.OtrosPortes = Bases.RequiredValues.OtrosPortes
                            TCabecera.TipoPortes = Bases.RequiredValues.TipoPortes
                            TCabecera.Portes = Bases.RequiredValues.Portes
                            TCabecera.Peso = Bases.TotalPeso
                            TCabecera.IRPF = Bases.RequiredValues.IRPF
                            TCabecera.TotalIRPF = Bases.TotalIRPF
                            TCabecera.Neto = Bases.TotalNeto
                            TCabecera.Impuestos = Bases.TotalImpuestos
                            TCabecera.Liquido = Bases.TotalLiquido

                            ' Observations from all orders in the group are passed into the
                            ' header's on-screen and print observation fields. A failure exits
                            ' without a commit.
                            If Not TPedidos.GetObservaciones(CurPedido.Pedidos, TRS, TCabecera.ObsPantalla, TCabecera.ObsImprimir) Then
                                MessageBox.Show("Error al consultar la base de datos: " & vbCrLf _
                                                & TPedidos.ICONN.LastErrorMsg.Message,
                                                "Error en la BD",
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)
                                Exit Sub
                            End If

                            ' The header is written before its lines so that each line can carry
                            ' TCabecera.ID.
                            If Not TCabecera.Update(TRS) Then
                                MessageBox.Show("Error al grabar en la base de datos: " & vbCrLf _
                                                & TCabecera.ICONN.LastErrorMsg.Message,
                                                "Error en la BD",
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)
                                Exit Sub
                            End If

                            ' SortIndex restarts at zero for each note and counts only the rows
                            ' actually written, so line order follows the grid order.
                            Dim SortIndex As Integer = 0

                            For Each Row As WinForms.DGVRow In DgvArticulos.Rows
                                ' A row belongs to this note when it is not the new-row
                                ' placeholder, has a non-zero quantity to serve and its checksum
                                ' equals the group Name as a Decimal. For a group named "12345",
                                ' only rows with checksum 12345 are written.
                                If Not Row.IsNewRow AndAlso Row.Cells(CldUdsServir).Value <> 0 AndAlso Row.Cells(ClChecksum).Value = CType(CurPedido.Name, Decimal) Then

                                    If PA.CancelPending Then Return

                                    TLineas.Clear()

                                    TLineas.Albaran = TCabecera.ID
                                    TLineas.Almacen = Row.Cells(ClAlmacen).Value
                                    TLineas.LineaPedido = Row.Cells(CldLineaPedido).Value
                                    TLineas.NumeroPedido = Row.Cells(CldPedido).Value
                                    TLineas.Articulo = Row.Cells(CldArticulo).Value
                                    TLineas.Descripcion = Row.Cells(CldDescripción).Value
                                    TLineas.Variante = Row.Cells(ClIDVariante).Value
                                    TLineas.UndMedida = Row.Cells(ClUdMedida).DataValue
                                    TLineas.Ubicacion = Row.Cells(ClUbicacion).Value
                                    TLineas.CodIVA = Row.Cells(CldIVA).Value
                                    TLineas.Unidades = CType(Row.Cells(CldUdsServir).Value, Decimal)
                                    TLineas.Precio = Row.Cells(CldPvp).Value
                                    TLineas.Dto1 = Row.Cells(CldDto1).Value
                                    TLineas.Dto2 = Row.Cells(CldDto2).Value
                                    TLineas.Dto3 = Row.Cells(CldDto3).Value
                                    TLineas.Neto = Row.Cells(CldNeto).Value
                                    TLineas.Importe = Row.Cells(CldImporte).Value
                                    TLineas.Lote = Row.Cells(ClLote).Value
                                    TLineas.Caducidad = Row.Cells(ClFechaCad).Value
                                    TLineas.Porte = Row.Cells(CldPortes).Value
                                    TLineas.SortIndex = SortIndex

                                    SortIndex += 1
                                    ' This is an overridable per-line hook called after the
                                    ' standard fields are set and before the line is saved. A
                                    ' False result ends the whole run without a message or a
                                    ' commit.
                                    If Not GeneraDatosDeLineaAlbaran(TRS, Row, TLineas) Then
                                        Exit Sub
                                    End If

                                    If Not TLineas.Update(TRS) Then
                                        MessageBox.Show("Error al grabar en la base de datos: " & vbCrLf _
                                        & TLineas.ICONN.LastErrorMsg.Message,
                                        "Error en la BD",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                                        Exit Sub
                                    End If
                                End If
                            Next

                            ' The tax bases are saved after all lines of the note, using the
                            ' header just written.
                            If Not Bases.Save(TCabecera, TRS) Then
                                MessageBox.Show("Error al grabar en la base de datos: " & vbCrLf _
                                                & TPedidos.ICONN.LastErrorMsg.Message,
                                                "Error en la BD",
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)
                                Exit Sub
                            End If

                            ' The saved ID is collected for the result, and BuscaProx is called
                            ' with it before the loop moves to the next group.
                            Albaranes.Add(TCabecera.ID)

                            IDAlbaran = TCabecera.ID
                            TCabecera.BuscaProx(IDAlbaran)

                        Next

                        ' The commit is reached only when every group has been written.
                        TRS.Commit()
                        PA.Result = Albaranes
                    End Using
                End Using
            End Using
        End Sub

#End Region

#Region " Funciones Generales "

        ''' <summary>
        ''' The line amount is computed from the quantity to serve, the price and three cascaded
        ''' discounts using the shared math helper. Subclasses can override it to use another
        ''' formula.
        ''' </summary>
        Protected Overridable Function CalculaImporteLinea(Cells As WinForms.DGVCellCollection) As Decimal
            Return FENLEREN.Data.Math.Math.GetImporteLinea(Cells(CldUdsServir).Value, Cells(CldPvp).Value, Cells(CldDto1).Value, Cells(CldDto2).Value, Cells(CldDto3).Value)
        End Function


        ''' <summary>
        ''' This extension point is empty in the base form and always succeeds. Subclasses can add
        ''' fields to the line inside the same transaction, or return False to abort generation.
        ''' </summary>
        Protected Overridable Function GeneraDatosDeLineaAlbaran(TRS As SqlTransaction, Line As WinForms.DGVRow, TLineas As FENLEREN.Data.Movimientos.Almacen.LineasAlbaranesCompra) As Boolean

            Return True

        End Function

        ''' <summary>
        ''' Clears the previous selection and grid first, so a failed load leaves the form empty
        ''' rather than showing stale orders.
        ''' </summary>
        Public Overridable Function LoadPedidos(ParamArray Pedidos As String()) As Boolean

            LstPreview.Items.Clear()
            DgvArticulos.Rows.Clear()
            TxtAlmacen.Clear()
            TxtProveedor.Clear()
            CmbRegimenIva.SelectedIndex = -1

            Dim Almacen As String = String.Empty
            Dim Proveedor As String = String.Empty

            ' The reader returns four result sets in order: a summary row, per-order version and
            ' warehouse, the lines, and then the headers. A Nothing reader means the query failed.
            Using RDR As SqlDataReader = TPedidos.CalculaDatosAlbaran(Pedidos)

                If RDR Is Nothing Then
                    FENLEREN.Windows.Tools.ShowDbErrorMessage(TPedidos.ICONN.LastErrorMsg)
                    Return False
                End If

                ' The summary is a single row. An empty supplier there is treated as orders from
                ' different suppliers and stops the load.
                RDR.Read()

                If RDR!Proveedor = String.Empty Then
                    MessageBox.Show("No se pueden seleccionar pedidos de proveedores diferentes", "Datos erroneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                Almacen = RDR("Almacen")
                ' RegimenIva is used directly as the combo box index, so the combo items must be
                ' in the same order as the stored values.
                CmbRegimenIva.SelectedIndex = RDR("RegimenIva")
                Proveedor = RDR("Proveedor")

                RDR.NextResult()

                Me.Pedidos.Clear()

                While RDR.Read
                    ' The version bytes are kept for the concurrency check in GeneraAlbaranes, and
                    ' the warehouse is kept as the fallback when no warehouse is entered.
                    Me.Pedidos(RDR!ID) = New FENLEREN.Data.Common.Tuple(Of Byte(), String)(RDR!Version, RDR!Almacen)
                End While

                If Me.Lineas IsNot Nothing Then
                    Me.Lineas.Dispose()
                End If

                ' DataTable.Load moves the reader to the next result set after it finishes, so
                ' headers are loaded without a second NextResult call.
                RDR.NextResult()

                Me.Lineas = New System.Data.DataTable
                Me.Lineas.Load(RDR)

                If Me.Cabeceras IsNot Nothing Then
                    Me.Cabeceras.Dispose()
                End If

                Me.Cabeceras = New System.Data.DataTable
                Me.Cabeceras.Load(RDR)

                ' HeadKeys is keyed by header checksum. If two header rows share a checksum, the
                ' later row replaces the earlier one.
                HeadKeys.Clear()
                For Each Row As DataRow In Me.Cabeceras.Rows
                    HeadKeys(Row("Checksum")) = Row
                Next
            End Using

            ' The warehouse box is filled only when the company uses neither per-line warehouses
            ' nor the ServirPedido_Sin_AlmacenAutomatico option. Otherwise it stays empty, and
            ' GeneraAlbaranes falls back to each group's stored warehouse.
            If Not Preferences.CurrentEmpresa.AlmacenPorLinea AndAlso Not Preferences.CurrentEmpresa.ServirPedido_Sin_AlmacenAutomatico Then
                TxtAlmacen.Text = Almacen
            End If
            TxtProveedor.Text = Proveedor

            ' The grid is filled only after Pedidos, Lineas and HeadKeys are rebuilt, and then the
            ' form switches from the selection panel to the creation panel.
            LoadLineasPedidos()

            PnCreaAlbaran.Show()
            PnSelecciona.Hide()
            ' From here on, validation blocks moving focus away from an invalid control while the
            ' user edits the note data.
            Me.AutoValidate = AutoValidate.EnablePreventFocusChange

            Return True

        End Function

#End Region

    End Class
End Namespace
