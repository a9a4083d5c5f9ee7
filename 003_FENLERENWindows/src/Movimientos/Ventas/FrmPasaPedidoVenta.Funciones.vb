' Loads a set of orders into the dialog, matches scanned barcodes against their lines, and defines
' the row type for the preview list. LoadPedidos reads one multi-result query into the Pedidos
' map, the Lineas and Cabeceras tables and the HeadKeys index, warms the article cache and swaps
' panels. TxtCodBar_Validating then resolves each scan, asks FindLineArticulo for candidate grid
' rows and adds the quantity to them, splitting rows by lot when needed. The overridable hooks all
' return True here, so derived forms can add checks or header and line data using the
' SqlTransaction they receive.
Imports Pribeza.Data
Imports FENLEREN.Data
Imports Pribeza.WinForms
Imports System.ComponentModel
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Windows.Components
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Imports FENLEREN.Windows.Tools

Namespace Movimientos.Ventas
Partial Public Class FrmPasaPedidoVenta
    Inherits BaseDialog

#Region "Property"
#End Region

#Region "Funciones"
    ''' <summary>
    ''' Hook for derived forms; the base version never blocks the process.
    ''' </summary>
    Protected Overridable Function ComprobacionesPrevias() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Line amount uses the units to serve, not the ordered units, with the price and three
    ''' discounts passed to GetImporteLinea.
    ''' </summary>
    Protected Overridable Function CalculaImporteLinea(ByVal Cells As Pribeza.WinForms.DGVCellCollection) As Decimal
        Return Math.Math.GetImporteLinea(Cells(CldUdsServir).Value,
                                         Cells(CldPvp).Value,
                                         Cells(CldDto1).Value,
                                         Cells(CldDto2).Value,
                                         Cells(CldDto3).Value)
    End Function

    ''' <summary>
    ''' These hooks take the open SqlTransaction so overrides can work in the same transaction;
    ''' returning True lets the process continue.
    ''' </summary>
    Protected Overridable Function GeneraDatosDeCabeceraAlbaran(ByVal TRS As SqlClient.SqlTransaction, ByVal Row As DataRow, ByVal TAlbaran As FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta, ByVal DgvArticulos As FENLEREN.Windows.BaseControls.DataGridView) As Boolean
        Return True
    End Function
    Protected Overridable Function GeneraDatosDeLineaAlbaran(ByVal TRS As SqlClient.SqlTransaction, ByVal Line As Pribeza.WinForms.DGVRow, ByVal TLineas As FENLEREN.Data.Movimientos.Almacen.LineasAlbaranesVenta) As Boolean
        Return True
    End Function
    Protected Overridable Function FinalizarProceso(ByVal TRS As SqlClient.SqlTransaction, ByVal Albaranes As List(Of String)) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Clears every control first so a failed load leaves no data from an earlier selection on
    ''' screen.
    ''' </summary>
    Public Overridable Function LoadPedidos(ByVal ParamArray Pedidos As String()) As Boolean
        LstPreview.Items.Clear()
        DgvArticulos.Rows.Clear()
        TxtAlmacen.Clear()
        TxtCliente.Clear()
        Me.CmbRegimenIva.SelectedIndex = -1

        Dim Almacen As String = String.Empty
        Dim Cliente As String = String.Empty

        ' The reader yields four result sets in order: a summary row, one row per order, the order
        ' lines, and the header rows.
        Using DtR As SqlDataReader = Me.TPedidosCliente.CalculaDatosAlbaran(Pedidos)
            ' A Nothing reader means the query failed, and the connection's last error is shown.
            If DtR Is Nothing Then
                Tools.ShowDbErrorMessage(Me.TPedidosCliente.ICONN.LastErrorMsg)
                Return False
            End If

            DtR.Read()
            ' The summary row carries an empty Cliente when the chosen orders belong to more than
            ' one customer, so loading stops.
            If DtR("Cliente") = String.Empty Then
                MessageBox.Show("No se pueden seleccionar pedidos de clientes diferentes", "Datos erroneos", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Almacen = DtR("Almacen")
            ' RegimenIva from the query is used directly as the combo index, so the combo items
            ' must follow the same numbering.
            Me.CmbRegimenIva.SelectedIndex = DtR("RegimenIva")
            Cliente = DtR("Cliente")

            DtR.NextResult()

            Me.Pedidos.Clear()
            While DtR.Read
                ' Each order ID maps to its row version bytes, its pending advance and its
                ' warehouse; a repeated ID overwrites the earlier entry.
                Me.Pedidos(DtR("ID")) = New Common.Tuple(Of Byte(), Decimal, String)(CType(DtR("Version"), Byte()), DtR("AnticipoPdte"), DtR("Almacen"))
            End While
            ' The previous tables are disposed before being replaced, because this method can run
            ' again for a new selection.
            If Lineas IsNot Nothing Then Me.Lineas.Dispose()
            DtR.NextResult()
            Me.Lineas = New System.Data.DataTable
            Me.Lineas.Load(DtR)

            ' No NextResult is needed here, because DataTable.Load leaves the reader on the next
            ' result set when it finishes.
            If Me.Cabeceras IsNot Nothing Then Me.Cabeceras.Dispose()
            Me.Cabeceras = New System.Data.DataTable
            Me.Cabeceras.Load(DtR)

            ' Headers are indexed by their Checksum column, so rows sharing a checksum keep only
            ' the last one.
            HeadKeys.Clear()
            For Each C As DataRow In Me.Cabeceras.Rows
                HeadKeys(C("Checksum")) = C
            Next
        End Using

        ' The warehouse box is filled only when the company uses neither a warehouse per line nor
        ' the option to serve without an automatic warehouse.
        If Preferences.CurrentEmpresa.AlmacenPorLinea = False AndAlso Preferences.CurrentEmpresa.ServirPedido_Sin_AlmacenAutomatico = False Then TxtAlmacen.Text = Almacen

        TxtCliente.Text = Cliente
        ' Assumes the header result set returned at least one row.
        TxtNombreFiscal.Text = Me.Cabeceras.Rows(0)("ClNombreFiscal")
        TxtNombreComercial.Text = Me.Cabeceras.Rows(0)("ClNombreComercial")

        ' Every line's article is gathered so the cache is filled in one call before
        ' LoadLineasPedidos needs article data.
        Dim FillArticulos As New SqlDataTypes.LinesOnScreen
        For Each R As DataRow In Me.Lineas.Rows
            FillArticulos.AddRow(R("Articulo"), String.Empty, String.Empty, 0)
        Next

        Call FENLEREN.Data.Cache.Cache.Articulos.FillCache(Me.TClientes.ICONN, FillArticulos, Nothing)

        LoadLineasPedidos()
        PnCreaAlbaran.Show()
        PnSelecciona.Hide()

        ' From here on, a failing Validating handler keeps focus in the control, which the barcode
        ' box relies on.
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange

        Return True
    End Function

    Private Sub TxtCodBar_Validating(sender As Object, e As CancelEventArgs) Handles TxtCodBar.Validating
        Dim CodBar As String = TxtCodBar.Text

        ' Clears any earlier error so that only the outcome of this scan is shown.
        ErrorProvider.SetError(TxtCodBar, Nothing)

        ' An empty box lets focus leave normally.
        If CodBar = String.Empty Then Exit Sub
        ' A leading asterisk sets the multiplier for the next scan; "*3" sets it to 3 and clears
        ' the box.
        If CodBar.Substring(0, 1) = "*" Then
            'Control de multiplicador
            Try
                Dim Multiplicador As Decimal = CType(CodBar.Substring(1), Decimal)
                'Control de OK
                TxtMultiplicador.Value = Multiplicador
                TxtCodBar.Text = String.Empty
            Catch eX As Exception
                ErrorProvider.SetIconPadding(TxtCodBar, (ErrorProvider.Icon.Width * -1) - 2)
                ErrorProvider.SetError(TxtCodBar, "Multiplicador No valido. Revise")
                Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
            End Try
            ' Cancelling in both the success and error cases keeps focus in the barcode box for
            ' the next scan.
            e.Cancel = True
            Exit Sub
        End If

        Dim Cd_Art As String = CodBar
        ' With fixed-length codes, "123" and a length of 6 become "000123"; only the article-code
        ' lookup uses this padded value, not the barcode lookup.
        If Preferences.CurrentEmpresa.CdArFixed Then Cd_Art = Cd_Art.PadLeft(Preferences.CurrentEmpresa.CdArChars, "0")

        Dim Unidades As Decimal = Nothing, Variante As String = Nothing,
            UdMedida As String = String.Empty, Lote As String = String.Empty,
            Fecha As Date? = Nothing, Cantidad As Decimal = Nothing

        ' Lote and Fecha start empty; Lote stays empty unless UnPackEan128 supplies a lot from the
        ' scanned code.
        Validations.Validations.UnPackEan128(CodBar, Lote, Fecha)

        ' The barcode lookup is tried first and the article code second; if both return False,
        ' nothing happens and focus is not held.
        If Me.TArticulos.ReadByBarcode(CodBar, UdMedida, Variante, Unidades) OrElse Me.TArticulos.Read(Cd_Art) Then
            If Not Me.TArticulos.Found Then
                ErrorProvider.SetIconPadding(TxtCodBar, (ErrorProvider.Icon.Width * -1) - 2)
                ErrorProvider.SetError(TxtCodBar, "No se ha encontrado ningún artículo relacionado. Revise")
                Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
                e.Cancel = True
                Exit Sub
            End If
            Cd_Art = Me.TArticulos.ID
            ' A Decimal set to Nothing is zero, so a barcode without its own unit count counts as
            ' one unit.
            If Unidades = Nothing Then Unidades = 1
            ' A barcode for 6 units scanned with multiplier 2 gives a quantity of 12.
            Cantidad = Unidades * TxtMultiplicador.Value
            Dim Lines As List(Of Integer) = FindLineArticulo(Cd_Art, Variante, UdMedida, Lote)
            If Lines.Count <= 0 Then
                Dim Msg As String = $"{vbCrLf}Artículo {Cd_Art} "

                If Not String.IsNullOrEmpty(Variante) Then Msg += $"{vbCrLf}Variante {Variante}"
                If Not String.IsNullOrEmpty(UdMedida) Then Msg += $"{vbCrLf}Unidad de medida {UdMedida}"
                If Not String.IsNullOrEmpty(Lote) Then Msg += $"{vbCrLf}Lote {Lote}"

                ErrorProvider.SetIconPadding(TxtCodBar, (ErrorProvider.Icon.Width * -1) - 2)
                ErrorProvider.SetError(TxtCodBar, $"No se ha encontrado el artículo en los pedidos:{Msg}")
                Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
                e.Cancel = True
                Exit Sub
            End If
            ' Row objects are kept rather than indexes, because moving rows to the top shifts the
            ' indexes of the others.
            Dim LineRows As New List(Of DGVRow)
            For Each Idx In Lines
                LineRows.Add(DgvArticulos.Rows(Idx))
            Next
            Dim Movida As Boolean = False
            For Each LineRow In LineRows
                Dim L As Integer = LineRow.RowIndex
                ' Stops once the whole quantity has been placed.
                If Cantidad <= 0 Then Exit For
                ' A row is skipped when it has nothing left to serve, unless it already carries
                ' the scanned lot; such rows keep taking units.
                If Not ((DgvArticulos.Rows(L).Cells(CldUdsPendiente.ColumnIndex).Value - DgvArticulos.Rows(L).Cells(CldUdsServir.ColumnIndex).Value) <= 0 And
                (Lote <> DgvArticulos.Rows(L).Cells(ClLote.ColumnIndex).Value Or DgvArticulos.Rows(L).Cells(ClLote.ColumnIndex).Value = String.Empty)) Then
                    ' The row is moved to the top so the last row touched is visible; inserting
                    ' first pushes the original to L + 1.
                    DgvArticulos.Rows.Insert(0, DgvArticulos.Rows(L).Clone)
                    DgvArticulos.Rows.RemoveAt(L + 1)
                    DgvArticulos.EnsureVisible(0, 0)
                    Movida = True

                    'Busco lugar para añadir la unidad a servir
                    Dim UdsFila As Decimal = 0

                    ' With 5 pending, 3 to serve and 6 scanned, the row takes 2 and 4 remain for
                    ' the next row; a row already holding the scanned lot takes everything.
                    If (DgvArticulos.Rows(0).Cells(CldUdsPendiente.ColumnIndex).Value - DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value) < Cantidad And
                        (Lote <> DgvArticulos.Rows(0).Cells(ClLote.ColumnIndex).Value Or DgvArticulos.Rows(0).Cells(ClLote.ColumnIndex).Value = String.Empty) Then
                        UdsFila += (DgvArticulos.Rows(0).Cells(CldUdsPendiente.ColumnIndex).Value - DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value)
                        Cantidad -= UdsFila
                    Else
                        UdsFila += Cantidad
                        Cantidad = 0
                    End If

                    ' A lotless row receiving a lot is split: row 0 keeps only the lotted units
                    ' and a copy below keeps the rest with no lot.
                    If Lote <> String.Empty AndAlso DgvArticulos.Rows(0).Cells(ClLote.ColumnIndex).Value <> Lote Then
                        If DgvArticulos.Rows(0).Cells(CldUdsPendiente.ColumnIndex).Value - DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value > 0 Then
                            DgvArticulos.Rows.Insert(1, DgvArticulos.Rows(0).Clone)
                            ' With 10 ordered, none served and 4 scanned, row 0 becomes 4 ordered
                            ' and 4 to serve with the lot, and the copy becomes 6 ordered, 0 to
                            ' serve and 6 pending.
                            DgvArticulos.Rows(0).Cells(CldUdsPedido.ColumnIndex).Value = DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value + UdsFila
                            DgvArticulos.Rows(0).Cells(CldUdsPendiente.ColumnIndex).Value = DgvArticulos.Rows(0).Cells(CldUdsPedido.ColumnIndex).Value - DgvArticulos.Rows(0).Cells(CldUdsServido.ColumnIndex).Value
                            DgvArticulos.Rows(1).Cells(CldUdsPedido.ColumnIndex).Value -= DgvArticulos.Rows(1).Cells(CldUdsServir.ColumnIndex).Value + UdsFila
                            DgvArticulos.Rows(1).Cells(CldUdsServir.ColumnIndex).Value = 0
                            DgvArticulos.Rows(1).Cells(CldUdsServido.ColumnIndex).Value = 0
                            DgvArticulos.Rows(1).Cells(CldUdsPendiente.ColumnIndex).Value = DgvArticulos.Rows(1).Cells(CldUdsPedido.ColumnIndex).Value - DgvArticulos.Rows(1).Cells(CldUdsServido.ColumnIndex).Value
                        End If
                        DgvArticulos.Rows(0).Cells(ClLote.ColumnIndex).Value = Lote
                    End If

                    DgvArticulos.Rows(0).Cells(CldUdsServir.ColumnIndex).Value += UdsFila
                End If
            Next

            ' Units left once every matching row is full go onto row 0, the last row moved to the
            ' top (or the first matching row when none was moved), and are served beyond the
            ' pending amount.
            If Cantidad > 0 Then DgvArticulos.Rows(If(Movida, 0, Lines(0))).Cells(CldUdsServir.ColumnIndex).Value += Cantidad

            ' After a successful scan the box is emptied, the multiplier goes back to 1, and focus
            ' stays for the next scan.
            TxtCodBar.Text = String.Empty
            TxtMultiplicador.Value = 1
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Rows carrying exactly the given lot come first, then lotless rows, so units go to rows with
    ''' a matching lot before open ones. With an empty Lote the first pass finds nothing.
    ''' </summary>
    Private Function FindLineArticulo(ByRef Articulo As String, ByRef Variante As String, ByRef UdMedida As String, ByRef Lote As String) As List(Of Integer)
        Dim result As New List(Of Integer)
        For Each R As DGVRow In DgvArticulos.Rows
            If R.Cells(ClLote.ColumnIndex).Value = String.Empty Then Continue For
            If R.Cells(CldArticulo.ColumnIndex).Value <> Articulo Then Continue For
            ' An empty unit of measure matches any unit; the variant must always match.
            If R.Cells(ClUdMedida.ColumnIndex).DataValue <> UdMedida And UdMedida <> "" Then Continue For
            If R.Cells(ClIDVariante.ColumnIndex).DataValue <> Variante Then Continue For
            If R.Cells(ClLote.ColumnIndex).Value <> Lote Then Continue For
            result.Add(R.RowIndex)
        Next

        ' Lotless rows match on article, unit and variant only, so they can receive any lot.
        For Each R As DGVRow In DgvArticulos.Rows
            If R.Cells(ClLote.ColumnIndex).Value <> String.Empty Then Continue For
            If R.Cells(CldArticulo.ColumnIndex).Value <> Articulo Then Continue For
            If R.Cells(ClUdMedida.ColumnIndex).DataValue <> UdMedida And UdMedida <> "" Then Continue For
            If R.Cells(ClIDVariante.ColumnIndex).DataValue <> Variante Then Continue For
            result.Add(R.RowIndex)
        Next

        Return result
    End Function

    ''' <summary>
    ''' Widens the multiplier box to fit its text plus 10 pixels, never narrower than 50.
    ''' </summary>
    Private Sub TxtMultiplicador_ValueChanged(sender As Object, e As EventArgs) Handles TxtMultiplicador.ValueChanged
        Dim Lenght = TextRenderer.MeasureText(TxtMultiplicador.Text, TxtMultiplicador.Font)
        TxtMultiplicador.Width = System.Math.Max(Lenght.Width + 10, 50)
    End Sub
#End Region

#Region "Clases"
    ''' <summary>
    ''' List row for the preview: the text holds the order codes, followed by seven numeric subitems
    ''' in fixed positions.
    ''' </summary>
    Protected Class ListItem
        Inherits ListViewItem

        Sub New(ByVal Name As String)
            ' Numeric subitems start at "0.00" so the getters can parse them before any value is
            ' set.
            MyBase.New({"", "0.00", "0.00", "0.00", "0.00", "0.00", "0.00", "0.00"})
            Me.Name = Name
        End Sub

        ''' <summary>
        ''' Adds an order and its advance only once; a repeated order leaves both the text and the
        ''' advance unchanged.
        ''' </summary>
        Public Sub AppendPedido(ByVal Pedido As String, ByVal Anticipo As Decimal)
            If Array.IndexOf(Me.Pedidos, Pedido) < 0 Then
                Me.Text += If(Me.Text = String.Empty, "", ", ") + Pedido
                Me.Anticipo += Anticipo
            End If
        End Sub

        ''' <summary>
        ''' Recovers the order codes by splitting the comma-separated text that AppendPedido builds.
        ''' </summary>
        Public ReadOnly Property Pedidos As String()
            Get
                Return Me.Text.Split(", ")
            End Get
        End Property

#Region "Propiedades"
        ''' <summary>
        ''' Values are kept as two-decimal formatted text, so the getter returns the rounded
        ''' displayed figure rather than the exact value that was set.
        ''' </summary>
        Public Property Importe As Decimal
            Get
                Return CType(Me.SubItems(1).Text, Decimal)
            End Get

            Set(ByVal Value As Decimal)
                Me.SubItems(1).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
                ' The row turns red when IsBigger reports the advance above the amount; both
                ' setters recheck this so the colour follows either change.
                Me.ForeColor = If(Me.Anticipo.IsBigger(Me.Importe), Drawing.Color.Red, Drawing.Color.Black)
            End Set
        End Property

        Public Property Anticipo As Decimal
            Get
                Return CType(Me.SubItems(2).Text, Decimal)
            End Get

            Set(ByVal Value As Decimal)
                Me.SubItems(2).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
                Me.ForeColor = If(Me.Anticipo.IsBigger(Me.Importe), Drawing.Color.Red, Drawing.Color.Black)
            End Set
        End Property

        Public Property DtoGen As Decimal
            Get
                Return CType(Me.SubItems(3).Text, Decimal)
            End Get

            Set(ByVal Value As Decimal)
                Me.SubItems(3).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property

        Public Property DtoPp As Decimal
            Get
                Return CType(Me.SubItems(4).Text, Decimal)
            End Get

            Set(ByVal Value As Decimal)
                Me.SubItems(4).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property

        Public Property Rappel As Decimal
            Get
                Return CType(Me.SubItems(5).Text, Decimal)
            End Get

            Set(ByVal Value As Decimal)
                Me.SubItems(5).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property

        Public Property BaseImponible As Decimal
            Get
                Return CType(Me.SubItems(6).Text, Decimal)
            End Get

            Set(ByVal Value As Decimal)
                Me.SubItems(6).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property

        Public Property Impuestos As Decimal
            Get
                Return CType(Me.SubItems(7).Text, Decimal)
            End Get

            Set(ByVal Value As Decimal)
                Me.SubItems(7).Text = FormatNumber(Value, 2, TriState.True, TriState.False, TriState.True)
            End Set
        End Property
#End Region
    End Class
#End Region
End Class
End Namespace
