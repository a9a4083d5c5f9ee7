' Turns the selected customer orders into sales delivery notes inside one database transaction,
' while reporting progress and honouring cancellation. Each ListItem groups the orders whose grid
' rows carry its checksum. For each group, totals are computed, a header is saved, the lines are
' inserted in multi-row parameterized batches, and the order advances are matched against each
' other and against the note total. Order versions and lot data are checked before anything is
' generated. Any failure or cancellation leaves before Commit, so the Using block disposes the
' transaction uncommitted, and PA.Result receives the new note IDs only after a successful commit.
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.SqlDataTypes.Utils
Imports FENLEREN.Data.SqlDataTypes
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Cache.Cache
Imports Pribeza.WinForms
Imports Pribeza.Data
Imports Pribeza.Data.DataTable
Imports FENLEREN.Windows.Components
Namespace Movimientos.Ventas
Partial Public Class FrmPasaPedidoVenta
    Inherits BaseDialog
#Region "Servir pedidos"

    ''' <summary>
    ''' Parameters must hold four items in this order: the ListItems, the note date, the warehouse
    ''' code and the VAT regime. Besides these, the method reads form state (pedidos, HeadKeys,
    ''' DgvArticulos, Bases and the text boxes), and that state must already describe the same
    ''' selection.
    ''' </summary>
    Private Sub GeneraAlbaranes(ByVal Parameters As Object, ByVal PA As Pribeza.Threading.ProgressArguments)
        Dim ListItemsToBuild As List(Of ListItem) = Parameters(0)
        Dim FechaAlbaran As Date = Parameters(1)
        Dim CodigoAlmacenAlbaran As String = Parameters(2)
        Dim RegimenIVADelAlbaran As Data.Maestros.Clientes.RegimenesDeIva = Parameters(3)
        ' The first note takes this number. After each note is saved, the variable is set to that
        ' note's ID and passed to BuscaProx, so the next note is offered the following number.
        Dim NumAlbaranSugerido = TxtAlbaran.Text
        Dim IDAlbaranes As New List(Of String)
        ' It is cleared first so that every early Exit Sub leaves the caller with Nothing instead
        ' of a partial list.
        PA.Result = Nothing

        Using Transaction As SqlClient.SqlTransaction = Preferences.CurrentConection.NewTransaction
            ' These three objects are reused for every note and every line. Clear is called before
            ' each fill so that values from the previous note or line do not carry over.
            Using NewAlbaran As New AlbaranesVenta, NewLineaAlbaran As New LineasAlbaranesVenta, Cliente As New Data.Maestros.Clientes.Clientes

                ' This runs before any write. If it fails, nothing has been stored yet and the
                ' method stops after a generic database error message.
                If Not AuditTrail.AuditTrail.EnsureAuditID(
                    Transaction, "Servicio de Pedidos de Cliente en Albaranes de Venta") Then
                    Tools.ShowDbErrorMessage() : Exit Sub
                End If

                PA.UpdateInfo("Validando el estado de los pedidos")
                If PA.CancelPending Then Exit Sub

                ' ls is filled across all ListItems and is never reset, so each CheckVersions call
                ' covers the current item's orders and those of every earlier item. Each order key
                ' is paired with Value1 of its pedidos entry.
                Dim ls As New SqlDataTypes.ListaDocumentos
                For Each it In ListItemsToBuild
                    For Each item As String In it.Pedidos
                        ls.AddRow(item, pedidos(item).Value1)
                    Next
                    If Not TPedidosCliente.CheckVersions(ls, Transaction) Then
                        ' Rollback is attempted only while the transaction still has a connection;
                        ' a finished SqlTransaction reports Nothing there. Later exits rely on
                        ' disposal instead.
                        If Not Transaction.Connection Is Nothing Then
                            Transaction.Rollback()
                        End If
                        MessageBox.Show("Alguno de los pedidos que ha seleccionado ha sido modificado mientras permanecía en esta pantalla." & vbNewLine & _
                                        "Antes de continuar debe volver a seleccionar los pedidos para evitar errores de coherencia.",
                                        "Otro usuario modificando la información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Next


                PA.UpdateInfo("Validando los números de lote introducidos")
                ' Lot, serial and expiry conditions are checked once for the whole run, before any
                ' note is built, with FaltasAlmacen as the movement type.
                If Not Bases.ValidaLoteYCaducidad(Transaction, False, False, Data.Maestros.Otros.TipoMovimientos.FaltasAlmacen) Then
                    If Not Transaction.Connection Is Nothing Then
                        Transaction.Rollback()
                    End If
                    MessageBox.Show(
                        "No se cumplen algunas de las condiciones requeridas para los números de lote / serie. " & _
                        "Por favor, revise los errores.", "Datos insuficientes", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                PA.UpdateInfo("Generando albaranes.....")
                ' Index drives the progress bar. Cancellation is checked before each note and
                ' again before each line; either exit abandons everything written so far in the
                ' transaction.
                For Index = 0 To ListItemsToBuild.Count - 1
                    Dim Item = ListItemsToBuild.Item(Index)
                    PA.UpdateProgress(Index, ListItemsToBuild.Count)
                    If PA.CancelPending Then Exit Sub

                    ' CalculaTotales fills the Bases totals for this item. The header fields
                    ' copied from Bases further down depend on this call happening first, for the
                    ' same Item.Name.
                    CalculaTotales(Item.Name, RegimenIVADelAlbaran, False)
                    Dim Row As DataRow = HeadKeys(Item.Name)

                    'Calculamos el riesgo utilizado
                    Dim RiesgosUtilizados As New Generic.Dictionary(Of String, Decimal)
                    ' Orders whose Value2 is zero are skipped. Every other order reserves an
                    ' amount against the header's client, capped by the VAT-inclusive total of the
                    ' item's served lines.
                    For Each Pedido In Item.Pedidos
                        If pedidos(Pedido).Value2 = 0 Then Continue For

                        If Not RiesgosUtilizados.ContainsKey(Row("Cliente")) Then
                            RiesgosUtilizados(Row("Cliente")) = 0
                        End If

                        Dim TotalMaximo As Decimal = 0
                        ' A grid row counts only if it is not the new row, has units to serve, and
                        ' has a checksum equal to Item.Name read as a Decimal. For example, an
                        ' Importe of 100.00 with a VAT code worth 21 adds 100 × 121 / 100 =
                        ' 121.00, rounded to the company's sale decimals, away from zero.
                        For Each FilaUI In DgvArticulos.Rows
                            If FilaUI.IsNewRow OrElse FilaUI.Cells(CldUdsServir).Value = 0 _
                            OrElse FilaUI.Cells(ClChecksum).Value <> CDec(Item.Name) Then Continue For
                            TotalMaximo += System.Math.Round(
                               FilaUI.Cells(CldImporte).Value *
                               (100 + IVA.GetIva(FilaUI.Cells(CldIVA).Value, FechaAlbaran)) / 100, Preferences.CurrentEmpresa.DecimalesVenta, MidpointRounding.AwayFromZero)
                        Next

                        ' Only the upper bound is applied. An order with 150 against a TotalMaximo
                        ' of 121 reserves 121. Negative values pass through unchanged and lower
                        ' the client's sum.
                        Dim ReservarRiesgo As Decimal = pedidos(Pedido).Value2
                        If ReservarRiesgo > TotalMaximo Then
                            ReservarRiesgo = TotalMaximo
                        End If
                        RiesgosUtilizados(Row("Cliente")) += ReservarRiesgo
                    Next

                    'Actualizamos el riesgo utilizado
                    For Each Key In RiesgosUtilizados.Keys
                        ' The client's used risk is reduced by the reserved sum here. The same
                        ' amount is added back after the advances are recorded, so on a completed
                        ' note the two calls cancel out. Any exit in between stays uncommitted.
                        Cliente.UpdateRiesgoUtilizado(Transaction, Key, RiesgosUtilizados(Key) * -1)
                    Next

                    ' Clearing resets the shared header object before the suggested ID, warehouse,
                    ' regime and date are set.
                    NewAlbaran.Clear()
                    NewAlbaran.ID = NumAlbaranSugerido
                    NewAlbaran.Almacen = CodigoAlmacenAlbaran
                    NewAlbaran.RegimenIVA = RegimenIVADelAlbaran
                    NewAlbaran.Fecha = FechaAlbaran
                    'Almacén
                    If TxtAlmacen.Text = String.Empty Then
                        'Miramos el almacen que se ha utilizado en uno de los pedidos:
                        NewAlbaran.Almacen = pedidos(Item.Pedidos(0)).Value3
                    End If

                    ' ClTipoNIF, the three DiaVcto fields and Periodo are copied only when the row
                    ' holds a value. Every other column is assigned straight from Row.
                    If Not IsDBNull(Row("ClTipoNIF")) Then
                        NewAlbaran("ClTipoNIF") = Row("ClTipoNIF")
                    End If
                    NewAlbaran.Cliente = Row("Cliente")
                    NewAlbaran.Delegacion = Row("Delegacion")
                    NewAlbaran.ClNif = Row("ClNif")
                    NewAlbaran.ClNombre = Row("ClNombre")
                    NewAlbaran.ClApellido1 = Row("ClApellido1")
                    NewAlbaran.ClApellido2 = Row("ClApellido2")
                    NewAlbaran.ClNombreFiscal = Row("ClNombreFiscal")
                    NewAlbaran.ClNombreComercial = Row("ClNombreComercial")
                    NewAlbaran.ClDomicilio = Row("ClDomicilio")
                    NewAlbaran.ClCp = Row("ClCp")
                    NewAlbaran.ClPoblacion = Row("ClPoblacion")
                    NewAlbaran.ClProvincia = Row("ClProvincia")
                    NewAlbaran.Pais = Row("Pais")
                    NewAlbaran.ClTelefonos = Row("ClTelfs")
                    NewAlbaran.DomicilioEnvio = Row("DomicilioEnvio")
                    NewAlbaran.CPEnvio = Row("CpEnvio")
                    NewAlbaran.PoblacionEnvio = Row("PoblacionEnvio")
                    NewAlbaran.ProvinciaEnvio = Row("ProvinciaEnvio")
                    NewAlbaran.PaisEnvio = Row("PaisEnvio")
                    NewAlbaran.Transporte = Row("Transporte")
                    NewAlbaran.Tarifa = Row("Tarifa")
                    NewAlbaran.FPago = Row("FPago")
                    If Not Row.IsNull("DiaVcto1") Then
                        NewAlbaran.DiaVcto1 = Row("DiaVcto1")
                    End If
                    If Not Row.IsNull("DiaVcto2") Then
                        NewAlbaran.DiaVcto2 = Row("DiaVcto2")
                    End If
                    If Not Row.IsNull("DiaVcto3") Then
                        NewAlbaran.DiaVcto3 = Row("DiaVcto3")
                    End If
                    If Not Row.IsNull("Periodo") Then
                        NewAlbaran.Periodo = Row("Periodo")
                    End If
                    NewAlbaran.Referencia = Row("Referencia")
                    NewAlbaran.Vendedor = Row("Vendedor")
                    NewAlbaran.IBAN = Row("IBAN")
                    NewAlbaran.Banco = Row("Banco")
                    ' These values come from the Bases totals that CalculaTotales produced for
                    ' this item. Percentages are read from RequiredValues, and the amounts from
                    ' the Total properties.
                    NewAlbaran.Coste = Bases.TotalCoste
                    NewAlbaran.Bruto = Bases.TotalBruto
                    NewAlbaran.DtoGen = Bases.RequiredValues.DtoGral
                    NewAlbaran.TotalDtoGen = Bases.TotalDtoGral
                    NewAlbaran.DtoPp = Bases.RequiredValues.DtoPp
                    NewAlbaran.TotalDtoPp = Bases.TotalDtoPp
                    NewAlbaran.Rappel = Bases.RequiredValues.Rappel
                    NewAlbaran.TotalRappel = Bases.TotalRappel
                    NewAlbaran.GasFinan = Bases.RequiredValues.GasFin
                    NewAlbaran.TotalGasFinan = Bases.TotalGasFin
                    NewAlbaran.ImpuestosEspeciales = Bases.TotalImpEspecial
                    NewAlbaran.IvaPortes = Bases.RequiredValues.IvaPortes
                    NewAlbaran.TipoPortes = Bases.RequiredValues.TipoPortes
                    NewAlbaran.Portes = Bases.RequiredValues.Portes
                    NewAlbaran.Peso = Bases.TotalPeso
                    NewAlbaran.Neto = Bases.TotalNeto
                    NewAlbaran.Impuestos = Bases.TotalImpuestos
                    NewAlbaran.IRPF = Bases.RequiredValues.IRPF
                    NewAlbaran.TotalIRPF = Bases.TotalIRPF
                    NewAlbaran.Liquido = Bases.TotalLiquido
                    NewAlbaran.Puntos = Bases.TotalPuntos
                    If Not Row.IsNull("FacturaVinculada") Then
                        ' With a linked invoice, the note takes that invoice and is marked as paid
                        ' for its full Liquido.
                        NewAlbaran.Factura = Row("FacturaVinculada")
                        NewAlbaran.Pagado = Bases.TotalLiquido
                    End If
                    ' This extra header step also receives the grid. When it returns False, the
                    ' method stops without showing a message of its own.
                    If Not GeneraDatosDeCabeceraAlbaran(Transaction, Row, NewAlbaran, DgvArticulos) Then Exit Sub

                    If Not TPedidosCliente.GetObservaciones(Item.Pedidos, Transaction, NewAlbaran.ObsPantalla, NewAlbaran.ObsImprimir) Then
                        MessageBox.Show(
                            "Error al consultar la base de datos: " & vbNewLine & TPedidosCliente.ICONN.LastErrorMsg.Message,
                            "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' The header is stored before the lines, which copy NewAlbaran.ID into their
                    ' Albaran field.
                    If Not NewAlbaran.Update(Transaction) Then
                        MessageBox.Show(
                            "Error al grabar en la base de datos: " & vbNewLine & NewAlbaran.ICONN.LastErrorMsg.Message,
                            "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    Dim BatchActionParameters As New List(Of SqlClient.SqlParameter)
                    Dim sFields As New Text.StringBuilder
                    Dim sPvals As New Text.StringBuilder
                    Dim sAction As String
                    Dim InsertStatement As New List(Of String)

                    Dim lID As String = String.Empty
                    ' The column list is built once per note from every non-read-only field, in
                    ' FieldCollection order. The parameter loop walks the same collection with the
                    ' same filter, so each VALUES tuple matches these columns, with ID first.
                    For Each field In NewLineaAlbaran.FieldCollection.Values
                        If field.ReadOnly Then Continue For
                        sFields.Append(String.Format(", [{0}]", field.FieldName))
                    Next
                    sAction = String.Format(
                              "INSERT INTO {0} (ID{1})",
                              NewLineaAlbaran.SQLTableName.ToString, sFields.ToString) & vbNewLine
                    Dim posSort As Integer = 0
                    ' A free line ID is fetched once per note. After that it is advanced once for
                    ' each queued row.
                    If Not NewLineaAlbaran.GetFreeID(lID, Transaction) Then
                        Tools.ShowDbErrorMessage() : Exit Sub
                    End If
                    ' This uses the same row filter as the risk calculation, so the inserted lines
                    ' are exactly the rows whose amounts went into TotalMaximo.
                    For Each rowLinea As DGVRow In DgvArticulos.Rows
                        If rowLinea.IsNewRow Then Continue For
                        If rowLinea.Cells(CldUdsServir).Value = 0 Then Continue For
                        If rowLinea.Cells(ClChecksum).Value <> CDec(Item.Name) Then Continue For
                        If PA.CancelPending Then Exit Sub

                        NewLineaAlbaran.Clear()
                        NewLineaAlbaran.Albaran = NewAlbaran.ID
                        NewLineaAlbaran.Almacen = rowLinea.Cells(ClAlmacen).Value
                        NewLineaAlbaran.LineaPedido = rowLinea.Cells(CldLineaPedido).Value
                        NewLineaAlbaran.NumeroPedido = rowLinea.Cells(CldPedido).Value
                        NewLineaAlbaran.Articulo = rowLinea.Cells(CldArticulo).Value
                        NewLineaAlbaran.Descripcion = rowLinea.Cells(CldDescripción).Value
                        NewLineaAlbaran.Variante = rowLinea.Cells(ClIDVariante).Value
                        NewLineaAlbaran.UndMedida = rowLinea.Cells(ClUdMedida).DataValue
                        NewLineaAlbaran.Ubicacion = rowLinea.Cells(ClUbicacion).Value
                        NewLineaAlbaran.CodIVA = rowLinea.Cells(CldIVA).Value
                        NewLineaAlbaran.Unidades = rowLinea.Cells(CldUdsServir).Value
                        NewLineaAlbaran.Precio = rowLinea.Cells(CldPvp).Value
                        NewLineaAlbaran.Dto1 = rowLinea.Cells(CldDto1).Value
                        NewLineaAlbaran.Dto2 = rowLinea.Cells(CldDto2).Value
                        NewLineaAlbaran.Dto3 = rowLinea.Cells(CldDto3).Value
                        NewLineaAlbaran.Neto = rowLinea.Cells(CldNeto).Value
                        NewLineaAlbaran.Importe = rowLinea.Cells(CldImporte).Value
                        NewLineaAlbaran.Lote = rowLinea.Cells(ClLote).Value
                        NewLineaAlbaran.FechaCaducidad = rowLinea.Cells(ClFechaCad).Value
                        ' SortIndex restarts at 0 for each note and follows the grid order of the
                        ' rows that are served.
                        NewLineaAlbaran.SortIndex = posSort
                        posSort += 1
                        NewLineaAlbaran.Coste = rowLinea.Cells(CldCoste).Value
                        ' This extra line step may add or adjust fields. When it returns False,
                        ' the method stops without a message.
                        If Not GeneraDatosDeLineaAlbaran(Transaction, rowLinea, NewLineaAlbaran) Then Exit Sub
                        'FIN CAMPOS
                        sPvals.Clear()
                        ' Parameter names are numbered by BatchActionParameters.Count, which keeps
                        ' growing across all rows of the pending batch, so names stay unique
                        ' within one command. With 20 fields, the first row uses @Param0 to
                        ' @Param20 and the second uses @Param21 to @Param41.
                        sPvals.Append("@Param" & BatchActionParameters.Count.ToString)
                        BatchActionParameters.Add(
                               New SqlClient.SqlParameter("@Param" & BatchActionParameters.Count.ToString, lID))
                        For Each field In NewLineaAlbaran.FieldCollection.Values
                            If field.ReadOnly Then Continue For
                            sPvals.Append(", @Param" & BatchActionParameters.Count.ToString)
                            ' ToDbParameter is non-public, so it is found by reflection with the
                            ' signature (IConn, String, Boolean). The name argument is built
                            ' before Add runs, so it matches the name just appended to sPvals.
                            Dim MetodoParametro As Reflection.MethodInfo = field.GetType.GetMethod(
                                      "ToDbParameter",
                                      Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing,
                                      {GetType(IConn), GetType(String), GetType(Boolean)},
                                      Nothing)
                            BatchActionParameters.Add(
                               CType(MetodoParametro.Invoke(field, {
                                               NewLineaAlbaran.ICONN,
                                               "@Param" & BatchActionParameters.Count.ToString,
                                               True
                                           }),
                                     SqlClient.SqlParameter))
                        Next
                        InsertStatement.Add(String.Format("({0})", sPvals.ToString))
                        ' The batch is sent as soon as it passes 2000 parameters. This keeps each
                        ' command under SQL Server's limit of 2100 parameters as long as one row
                        ' adds fewer than about 100. Both lists then restart, and sAction is
                        ' reused.
                        If BatchActionParameters.Count > 2000 Then
                            If Not NewLineaAlbaran.ICONN.ExecuteNonQuery(
                                           sAction & "Values " & String.Join(", ", InsertStatement),
                                           Transaction, BatchActionParameters.ToArray) Then
                                MessageBox.Show(
                                    "Error al grabar en la base de datos: " & vbNewLine &
                                    TPedidosCliente.ICONN.LastErrorMsg.Message, "Error en la BD",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                            BatchActionParameters.Clear()
                            InsertStatement.Clear()
                        End If
                        ' Each queued row takes lID as its ID parameter, so lID is advanced here
                        ' after every row, before the next row reads it.
                        If Not Pribeza.Data.DataTable.BuscaProx(lID) Then
                            Tools.ShowDbErrorMessage() : Exit Sub
                        End If
                    Next
                    ' This sends the rows left after the last full batch. A note with no served
                    ' rows sends nothing.
                    If BatchActionParameters.Count > 0 Then
                        If Not NewLineaAlbaran.ICONN.ExecuteNonQuery(
                                           sAction & "Values " & String.Join(", ", InsertStatement),
                                           Transaction, BatchActionParameters.ToArray) Then
                            MessageBox.Show(
                                "Error al grabar en la base de datos: " & vbNewLine &
                                TPedidosCliente.ICONN.LastErrorMsg.Message, "Error en la BD",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If

                    'FIN LINEAS

                    If Not Bases.Save(NewAlbaran, Transaction) Then
                        MessageBox.Show(
                            "Error al grabar en la base de datos: " & vbNewLine & TPedidosCliente.ICONN.LastErrorMsg.Message,
                            "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If


                    ' Orders are split by the sign of Value2: positive amounts go to the charge
                    ' dictionary and negative ones to the credit dictionary. Zero amounts are
                    ' dropped.
                    Dim PedidosACargo As New Generic.Dictionary(Of String, Decimal)
                    Dim PedidosAbono As New Generic.Dictionary(Of String, Decimal)
                    For Each Pedido In Item.Pedidos
                        If pedidos(Pedido).Value2 = 0 Then Continue For
                        If pedidos(Pedido).Value2 > 0 Then
                            PedidosACargo(Pedido) = pedidos(Pedido).Value2
                        Else
                            PedidosAbono(Pedido) = pedidos(Pedido).Value2
                        End If
                    Next
                    ' The keys are copied into arrays so the nested loops can change the
                    ' dictionary values without enumerating the dictionaries being changed. ReDim
                    ' with Count - 1 gives an empty array when Count is zero.
                    Dim PedidosAbonoKeys() As String
                    ReDim PedidosAbonoKeys(PedidosAbono.Count - 1)
                    Dim PedidosACargoKeys() As String
                    ReDim PedidosACargoKeys(PedidosACargo.Count - 1)
                    PedidosAbono.Keys.CopyTo(PedidosAbonoKeys, 0)
                    PedidosACargo.Keys.CopyTo(PedidosACargoKeys, 0)
                    ' Credits are offset against charges first. For example, charge A = 100 and
                    ' credit B = -30 give a movement of 30, recorded as (A, B), leaving A = 70 and
                    ' B = 0. Every later pair involving B has a movement of 0 and is skipped.
                    For Each Abono In PedidosAbonoKeys
                        For Each Cargo In PedidosACargoKeys
                            Dim Movimiento =
                                System.Math.Min(PedidosACargo(Cargo), System.Math.Abs(PedidosAbono(Abono)))
                            If Movimiento = 0 Then Continue For
                            PedidosAbono(Abono) += Movimiento
                            PedidosACargo(Cargo) -= Movimiento
                            If Not NewAlbaran.AddAnticipoPedido(Cargo, Abono, Movimiento, Transaction) Then
                                MessageBox.Show(
                                       "Error al grabar en la base de datos: " & vbNewLine &
                                       TPedidosCliente.ICONN.LastErrorMsg.Message,
                                       "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                        Next
                    Next
                    ' What is left of the advances is applied to the note's Liquido: charges when
                    ' Liquido is zero or more, credits when it is negative. Zero movements are
                    ' skipped.
                    Dim Liquido As Decimal = NewAlbaran.Liquido
                    ' Only the dictionary whose sign matches Liquido is consumed. The remaining
                    ' amounts on the other side are not recorded against this note.
                    Dim PedidosAConsumir As Generic.Dictionary(Of String, Decimal) =
                        If(NewAlbaran.Liquido >= 0, PedidosACargo, PedidosAbono)
                    For Each Pedido In PedidosAConsumir.Keys
                        Dim Movimiento = FENLEREN.Data.Math.Math.RelativeMin(Liquido, PedidosAConsumir(Pedido))
                        Liquido -= Movimiento
                        If Movimiento = 0 Then
                            Continue For
                        End If
                        If Not NewAlbaran.AddAnticipoPedido(Pedido, Movimiento, Transaction) Then
                            MessageBox.Show(
                                   "Error al grabar en la base de datos: " & vbNewLine &
                                   TPedidosCliente.ICONN.LastErrorMsg.Message,
                                   "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Next
                    For Each Key In RiesgosUtilizados.Keys
                        ' This adds back the risk taken off before the note was built, now that
                        ' its advances are stored.
                        Cliente.UpdateRiesgoUtilizado(Transaction, Key, RiesgosUtilizados(Key))
                    Next
                    IDAlbaranes.Add(NewAlbaran.ID)
                    ' The next note is offered the number that follows the ID this note was saved
                    ' with.
                    NumAlbaranSugerido = NewAlbaran.ID
                    BuscaProx(NumAlbaranSugerido)
                Next

                ' The closing step receives every new note ID and runs inside the same
                ' transaction. When it returns False, nothing is committed.
                If Not FinalizarProceso(Transaction, IDAlbaranes) Then Exit Sub
                ' If Commit throws, the error is shown and PA.Result stays Nothing. It is set only
                ' after a successful commit.
                Try
                    Transaction.Commit()
                Catch ex As Exception
                    MessageBox.Show(
                       "Error al grabar en la base de datos: " & vbNewLine & ex.Message,
                       "Error en la BD", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
                PA.Result = IDAlbaranes
            End Using
        End Using
    End Sub
#End Region
End Class
End Namespace
