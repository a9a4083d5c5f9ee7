Imports Pribeza.Data
Imports Pribeza.WinForms

Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.MainTables
Imports FENLEREN.Data.Cache
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Movimientos.Compras
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Data.Validations.Validations
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Bases
Imports FENLEREN.Data.GlobalCompoments

Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.CommonDialogs
Imports FENLEREN.Windows.Movimientos.Compras.ReportFunctions

Namespace Movimientos.Compras
Partial Public Class FrmPedidosAProveedores

  ' Line, total and validation routines of the purchase order, as in FrmAlbaranesCompra (an
  ' order has no lot, expiry or location columns).

  Protected Overridable Sub CalculaPortes()

    If TxtTransportista.Text <> String.Empty Then
      ' The current freight amount is passed in together with the weight; without a carrier the
      ' amount is left as entered.
      TxtPortes.Value = FENLEREN.Data.Cache.Cache.Portes.GetImporte(TxtTransportista.Text, TxtPeso.Value, TxtPortes.Value)
    End If

  End Sub

#Region " Form Calculations "

  Protected Overridable Function CalculaImporteLinea(ByVal Cells As DGVCellCollection) As Decimal
    Return Math.GetImporteLinea( _
        (Cells(ClUds.ColumnIndex)).Value, _
        (Cells(ClPrecio.ColumnIndex)).Value, _
        (Cells(ClDto1.ColumnIndex)).Value, _
        (Cells(ClDto2.ColumnIndex)).Value, _
        (Cells(ClDto3.ColumnIndex)).Value)
  End Function

#Region " Gestión del Stock "

  Protected Overridable Sub UdpateStockInfo(ByVal RowIndex As Integer)

    Dim CdArticulo As String = DgvArticulos.Rows(RowIndex).Cells(ClArticulo).Value

    Dim Stock As Decimal = TArticulos.GetStock(CdArticulo, _
                                               CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value))

    ' The summary cell shows stock for the current line's article and warehouse.
    ClNombreArticulo.SummaryCell.Value = FormatNumber(Stock, Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) + " Unidades en Stock"

    ' Variant stock is only looked up when the variant column is shown.
    If ClVariante.Visible Then

      Stock = TArticulos.GetStock(CdArticulo, _
                                  CStr(DgvArticulos.Rows(RowIndex).Cells(ClAlmacen).Value), _
                                  CStr(DgvArticulos.Rows(RowIndex).Cells(ClVariante).Value))

      ClNombreVariante.SummaryCell.Value = FormatNumber(Stock, Preferences.CurrentEmpresa.DecimalesUnidades, TriState.True, TriState.False, TriState.True) + " Uds en Stock"

    End If

  End Sub

#End Region
#Region " Validación de los Datos del Movimiento "

  Private Sub ValidateArticulo(ByRef e As DGVCellValidatingEventArgs)

    If e.NewValue <> String.Empty Then

      Dim CdArticulo As String = e.NewValue

      ' With fixed-length codes, zeros pad the left, e.g. "123" with CdArChars 6 becomes "000123".
      If Preferences.CurrentEmpresa.CdArFixed Then
        CdArticulo = CdArticulo.PadLeft(Preferences.CurrentEmpresa.CdArChars, "0"c)
      End If

      Dim Uds As Decimal = Nothing
      Dim UndMedida As String = String.Empty
      Dim CdVariante As String = Nothing


      ' The barcode lookup runs first and can supply a unit, variant and quantity; only if it
      ' fails is the padded code tried as an article code.
      If TArticulos.ReadByBarcode(e.NewValue, _
                                  UndMedida, CdVariante, Uds) OrElse _
                                    TArticulos.Read(CdArticulo) Then

        ' A read can return True without finding a row, so Found is checked separately from the
        ' read result.
        If TArticulos.Found = False Then
          DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El Código de Artículo es un campo obligatorio."
          e.Cancel = True : e.Handled = True : Return
        End If

        ' The typed code or barcode is replaced by the article ID, so the cell always stores the
        ' ID whatever was entered.
        e.NewValue = TArticulos.ID
        e.Handled = True

        If TArticulos.Obsoleto = Articulos.Obsolescencias.Obsoleto Then
          DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).ErrorText = "El artículo indicado está marcado como obsoleto y no puede ser vendido."
          e.Cancel = True : Return
        End If

        With DgvArticulos.Rows(e.RowIndex)


          'No cambiar de "."Cells(ClArticulo).Value" ya que se puede pasar también
          '     a esta sección si tan solo cambia la variante.
          If .Cells(ClArticulo).Value <> e.NewValue OrElse _
             (Not CdVariante Is Nothing AndAlso .Cells(ClVariante).DataValue <> CdVariante) Then

            .Cells(ClNombreArticulo).Value = TArticulos.ComputedName

            If Preferences.CurrentEmpresa.GestionaVariantes Then
              TVariantes.Articulo = e.NewValue
              TVariantes.Read(CdVariante)
              .Cells(ClVariante).DataValue = CdVariante
              .Cells(ClNombreVariante).DataValue = TVariantes.Nombre
            End If

            ' A warehouse already set on the line is kept; only empty lines take the header
            ' warehouse.
            If String.IsNullOrEmpty(.Cells(ClAlmacen).DataValue) Then
              .Cells(ClAlmacen).DataValue = TxtAlmacen.Text
              .Cells(ClNombreAlmacen).DataValue = TxtAlmacenNombre.Text
            End If


            ' A unit from the barcode wins over the article's purchase unit.
            .Cells(ClUndMedida).DataValue = If(String.IsNullOrEmpty(UndMedida), TArticulos.UndMedidaCompra, UndMedida)
            .Cells(ClUds).Value = Uds
            .Cells(ClIVA).Value = TArticulos.IVA

            If TArticulos.Aviso <> String.Empty Then

              MessageBox.Show(TArticulos.Aviso, "Aviso de artículo",
                              MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

            ' Articles with variable text open the text dialog straight away.
            If TArticulos.TextoVariable Then EditaTextoLinea()

          End If

        End With

      End If

    End If

  End Sub

  Private Sub ValidateVariante(ByRef e As DGVCellValidatingEventArgs)

    If e.NewValue <> String.Empty Then

      Dim CdArticulo As String = DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).DataValue
      Dim CdVariante As String

      ' False here means the query itself failed, so the connection error is shown; a query that
      ' finds nothing goes to the Found check below.
      If TVariantes.ReadByName(CdArticulo, e.NewValue) = False Then

        With DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex)
          .ErrorText = TVariantes.ICONN.LastErrorMsg.Message
          e.Cancel = True : Return
        End With

      ElseIf TVariantes.Found = False Then

        '-> Eliminamos el prefijo de la variante en caso de que exista
        CdVariante = e.NewValue
        If CdVariante.Length > 4 Then CdVariante = CdVariante.Substring(4)

        'Para el caso en el que se manejen variantes más complejas, superiores a 9999 registros
        '<!> que no haya variante con solapamiento de códigos.
        TVariantes.Read(CdVariante)
        e.Handled = True

        If TVariantes.Found = False Then

          With DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex)
            .ErrorText = "No se ha encontrado el código de variante especificado."
            e.Cancel = True : Return
          End With

        End If

      End If

      If TVariantes.Obsoleto = Articulos.Obsolescencias.Obsoleto Then
        With DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex)
          .ErrorText = "El código de variante que ha proporcionado se encuentra obsoleto."
          e.Cancel = True : Return
        End With
      End If

      DgvArticulos.Rows(e.RowIndex).Cells(ClNombreVariante).Value = TVariantes.Nombre
      e.NewValue = TVariantes.ID
      e.Handled = True

    End If

  End Sub

#End Region

  Protected Overridable Sub CalculaTotales()

    ' Totals are skipped while loading so stored values are not overwritten halfway through
    ' filling the form.
    If IsLoading Then Return

    ' Without a date nothing is recalculated and the previous totals stay on screen.
    If TxtFecha.DateValue.HasValue Then

      Bases.RequiredValues.Fecha = TxtFecha.DateValue
      Bases.RequiredValues.Centimo = 0
      Bases.RequiredValues.DtoGral = TxtDtoGral.Value
      Bases.RequiredValues.DtoPp = TxtDtoPp.Value
      Bases.RequiredValues.Rappel = TxtRappel.Value
      Bases.RequiredValues.GasFin = TxtGasFinan.Value
      Bases.RequiredValues.IRPF = TxtIRPF.Value
      Bases.RequiredValues.IvaPortes = CmbIvaPortes.IdValue
      Bases.RequiredValues.Portes = TxtPortes.Value
      Bases.RequiredValues.OtrosPortes = TxtOtrosPortes.Value
      ' An unselected combo (-1) is sent as index 0.
      Bases.RequiredValues.Regimen = If(CmbRegimenIva.SelectedIndex < 0, 0, CmbRegimenIva.SelectedIndex)
      Bases.RequiredValues.TipoPortes = If(CmbTipoPortes.SelectedIndex < 0, 0, CmbTipoPortes.SelectedIndex)

      Bases.ComputeTotals()

      TxtBruto.Value = Bases.TotalBruto
      TxtImpDtoGen.Value = Bases.TotalDtoGral
      TxtImpDtoPp.Value = Bases.TotalDtoPp
      TxtImpRappel.Value = Bases.TotalRappel
      TxtImpGasFinan.Value = Bases.TotalGasFin

      TxtImpuestosEspeciales.Value = Bases.TotalImpEspecial
      TxtimporteNeto.Value = Bases.TotalNeto
      TxtImpuestos.Value = Bases.TotalImpuestos
      TxtImporteIRPF.Value = Bases.TotalIRPF

      TxtLiquido.Value = Bases.TotalLiquido

      ' Weight is read after ComputeTotals, so it reflects the lines just totalled.
      TxtPeso.Value = CalculaPeso()

    End If

  End Sub

  Protected Overridable Function CalculaPeso() As Decimal
    Return Bases.TotalPeso
  End Function

  ''' <summary>
  ''' Asks with Message before recalculating, or recalculates at once when Message is Nothing.
  ''' Only the lines from StartRow on take the supplier's current prices and discounts, so lines
  ''' loaded before keep theirs.
  ''' </summary>
  Private Sub RecalculaPrecios(ByVal Message As String, ByVal StartRow As Integer)

    If IsLoading = False AndAlso DgvArticulos.Rows.Count > 0 Then

      If Message IsNot Nothing Then
        Dim Result As DialogResult = MessageBox.Show(Message, "¿Recalcular Precios?", _
                                                     MessageBoxButtons.YesNo, _
                                                     MessageBoxIcon.Question, _
                                                     MessageBoxDefaultButton.Button2)
        If Result = DialogResult.No Then Return
      End If

      For RowIndex As Integer = System.Math.Max(StartRow, 0) To DgvArticulos.Rows.Count - 1
        Dim Row As DGVRow = DgvArticulos.Rows(RowIndex)
        If Row.IsNewRow Then Continue For

        If TArticulos.ID <> Row.Cells(ClArticulo).DataValue Then TArticulos.Read(Row.Cells(ClArticulo).Value)

        If String.IsNullOrEmpty(TxtTarifa.Text) Then TTarifas.Clear()

        Math.GetPrecioPrv(TxtFecha.DateValue, TxtProveedor.Text, TTarifas, _
                          Row.Cells(ClIVA).DataValue, Row.Cells(ClArticulo).Value, _
                          Row.Cells(ClVariante).DataValue, Row.Cells(ClUndMedida).DataValue, _
                          Row.Cells(ClUds).Value, Row.Cells(ClPrecio).Value, _
                          Row.Cells(ClDto1).Value, Row.Cells(ClDto2).Value, Row.Cells(ClDto3).Value)

        Row.Cells(ClImporte).Value = CalculaImporteLinea(Row.Cells)
      Next

      CalculaTotales()

    End If
  End Sub

#End Region

#Region " Editar Texto "

  Protected Overridable Sub EditaTextoLinea()

    Dim Dlg As New DlgLineaVenta

    Dlg.TxtTexto.Text = DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value
    Dlg.CmbIva.IdValue = DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value

    ' The dialog is owned by this form's owner.
    If Dlg.ShowDialog(Me.Owner) = DialogResult.OK Then

      DgvArticulos.CurrentRow.Cells(ClNombreArticulo.ColumnIndex).Value = Dlg.TxtTexto.Text
      DgvArticulos.CurrentRow.Cells(ClIVA.ColumnIndex).Value = Dlg.CmbIva.IdValue
      CalculaTotales()

      ' Marks the note as changed, since editing the text alone changes no total.
      Modified = True

    End If
    Dlg.Dispose()

  End Sub

#End Region

  ''' <summary>
  ''' Fills the order with the supplier's articles (their usual supplier) that the warehouse needs,
  ''' as the Necesidad de compra listings compute it: up to the stock minimum or maximum of each
  ''' article in the warehouse, less what is available (stock - reserved + pending), or what was
  ''' sold from the start of the order's year to its date beyond what is available (estimate).
  ''' Prices are then taken from the supplier as for any new line.
  ''' </summary>
  Private Sub LoadFromWizard(ByVal Kind As Reports.WizardKind)
    If Not Me.TxtFecha.DateValue.HasValue Then
      MessageBox.Show("Por favor, inicie un nuevo registro de pedido antes de usar " & _
                      "esta herramienta.", "Imposible continuar", _
                      MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If
    If Me.TxtProveedor.Text = String.Empty OrElse Me.TxtAlmacen.Text = String.Empty Then
      MessageBox.Show("Debe indicar el proveedor y el almacén antes de continuar", _
                      "Imposible continuar", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If

    Dim Schema As String = Preferences.CurrentSchema
    Dim Existencias As String = String.Format("(SELECT Articulo, Almacen, SUM(Stock - Reservado + Pendiente) AS Disponible FROM {0}.Existencias GROUP BY Articulo, Almacen)", Schema)
    Dim SQL As String
    If Kind = Reports.WizardKind.Estimacion Then
      SQL = String.Format("SELECT L.Articulo, A.Nombre AS Descripcion, A.UndMedidaCompra AS UndMedida, A.IVA, " & _
                          "SUM(L.Unidades) - ISNULL(MAX(E.Disponible), 0) AS Unidades " & _
                          "FROM {0}.LineasAlbaranesVenta L " & _
                          "INNER JOIN {0}.AlbaranesVenta AV ON AV.ID = L.Albaran " & _
                          "INNER JOIN {0}.Articulos A ON A.ID = L.Articulo " & _
                          "LEFT JOIN {1} E ON E.Articulo = L.Articulo AND E.Almacen = L.Almacen " & _
                          "WHERE A.Proveedor = @Proveedor AND L.Almacen = @Almacen AND AV.Fecha >= @Desde AND AV.Fecha <= @Hasta " & _
                          "GROUP BY L.Articulo, A.Nombre, A.UndMedidaCompra, A.IVA " & _
                          "HAVING SUM(L.Unidades) > ISNULL(MAX(E.Disponible), 0) ORDER BY L.Articulo", Schema, Existencias)
    Else
      Dim Nivel As String = If(Kind = Reports.WizardKind.Minimo, "Minimo", "Maximo")
      SQL = String.Format("SELECT AA.Articulo, A.Nombre AS Descripcion, A.UndMedidaCompra AS UndMedida, A.IVA, " & _
                          "AA.{2} - ISNULL(E.Disponible, 0) AS Unidades " & _
                          "FROM {0}.ArticulosAlmacen AA " & _
                          "INNER JOIN {0}.Articulos A ON A.ID = AA.Articulo " & _
                          "LEFT JOIN {1} E ON E.Articulo = AA.Articulo AND E.Almacen = AA.Almacen " & _
                          "WHERE A.Proveedor = @Proveedor AND AA.Almacen = @Almacen AND A.NoControlStock = 0 " & _
                          "AND ISNULL(E.Disponible, 0) < AA.{2} ORDER BY AA.Articulo", Schema, Existencias, Nivel)
    End If

    Dim Fecha As Date = Me.TxtFecha.DateValue.Value
    ' The new-row placeholder takes the first loaded line; prices are taken from there on.
    Dim LastRow As Integer = Me.DgvArticulos.Rows.Count - 1
    Using reader As SqlClient.SqlDataReader = CType(Preferences.CurrentConection.ExecuteRead(SQL, _
              New SqlClient.SqlParameter("@Proveedor", Me.TxtProveedor.Text), _
              New SqlClient.SqlParameter("@Almacen", Me.TxtAlmacen.Text), _
              New SqlClient.SqlParameter("@Desde", New Date(Fecha.Year, 1, 1)), _
              New SqlClient.SqlParameter("@Hasta", Fecha)), SqlClient.SqlDataReader)
      If reader Is Nothing Then
        Tools.Tools.ShowDbErrorMessage()
        Return
      End If

      Me.DgvArticulos.BeginUpdate()
      While reader.Read
        With Me.DgvArticulos.Rows.Add()
          .Cells(ClArticulo).DataValue = reader("Articulo")
          .Cells(ClNombreArticulo).DataValue = reader("Descripcion")
          .Cells(ClAlmacen).DataValue = Me.TxtAlmacen.Text
          .Cells(ClNombreAlmacen).DataValue = Me.TxtAlmacenNombre.Text
          .Cells(ClUndMedida).DataValue = reader("UndMedida")
          .Cells(ClUds).DataValue = reader("Unidades")
          .Cells(ClUdsPdtes).DataValue = reader("Unidades")
          .Cells(ClIVA).DataValue = reader("IVA")
        End With
      End While
    End Using
    Me.DgvArticulos.EndUpdate()
    Me.RecalculaPrecios(Nothing, LastRow)

    MessageBox.Show("Proceso de carga finalizado.", "Proceso finalizado", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

  ''' <summary>
  ''' When the delivery form that served this order closes, the order is read again so its
  ''' served and pending units show, unless it was edited meanwhile or another order is shown.
  ''' </summary>
  Private Sub PedidoFinalizado(ByVal sender As Object, ByVal e As EventArgs)
    If Not (Me.IsDisposed OrElse Me.Modified OrElse TPedidosAProveedores.ID <> sender.Tag) Then
      TPedidosAProveedores.Read(TPedidosAProveedores.ID)
      Me.LoadDBRow()
    End If
  End Sub

End Class
End Namespace
