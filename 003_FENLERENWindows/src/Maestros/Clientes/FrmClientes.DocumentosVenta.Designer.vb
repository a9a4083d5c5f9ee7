Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart10()
        Dim DefaultCellValue1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DefaultCellValue2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DefaultCellValue3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Me.ClHorariosDia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHorariosDia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHorariosDia.FillWeight = CType(100, Byte)
        Me.ClHorariosDia.IsRequired = True
        Me.ClHorariosDia.MaxLenght = 20
        Me.ClHorariosDia.Name = "ClHorariosDia"
        Me.ClHorariosDia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClHorariosDia.RelatedForm = Nothing
        DefaultCellValue1.DataTable = Nothing
        DefaultCellValue1.DataValue = ""
        DefaultCellValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DefaultCellValue1.ShowButton = False
        Me.ClHorariosDia.SummaryCell = DefaultCellValue1
        Me.ClHorariosDia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHorariosDia.SummaryCellStyle.Font = Nothing
        Me.ClHorariosDia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHorariosDia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHorariosDia.ToolTipText = "Texto para indicar los días de apertura." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por ejemplo L-V o Lunes-Viernes"
        Me.ClHorariosDia.Width = 132
        Me.ClHorariosInicio.ButtonImage = Nothing
        Me.ClHorariosInicio.ColumnTitle = "Desde Hora"
        Me.ClHorariosInicio.DataBaseField = "Desde"
        Me.ClHorariosInicio.DataTable = Nothing
        Me.ClHorariosInicio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHorariosInicio.DefaultCellStyle.Font = Nothing
        Me.ClHorariosInicio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHorariosInicio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHorariosInicio.FillWeight = CType(100, Byte)
        Me.ClHorariosInicio.MaxLenght = 5
        Me.ClHorariosInicio.Name = "ClHorariosInicio"
        Me.ClHorariosInicio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClHorariosInicio.RelatedForm = Nothing
        DefaultCellValue2.DataTable = Nothing
        DefaultCellValue2.DataValue = ""
        DefaultCellValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DefaultCellValue2.ShowButton = False
        Me.ClHorariosInicio.SummaryCell = DefaultCellValue2
        Me.ClHorariosInicio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHorariosInicio.SummaryCellStyle.Font = Nothing
        Me.ClHorariosInicio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHorariosInicio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHorariosInicio.ToolTipText = "Hora de apertura"
        Me.ClHorariosInicio.Width = 80
        Me.ClHorariosFin.ButtonImage = Nothing
        Me.ClHorariosFin.ColumnTitle = "Hasta Hora"
        Me.ClHorariosFin.DataBaseField = "Hasta"
        Me.ClHorariosFin.DataTable = Nothing
        Me.ClHorariosFin.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHorariosFin.DefaultCellStyle.Font = Nothing
        Me.ClHorariosFin.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHorariosFin.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHorariosFin.FillWeight = CType(100, Byte)
        Me.ClHorariosFin.MaxLenght = 5
        Me.ClHorariosFin.Name = "ClHorariosFin"
        Me.ClHorariosFin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClHorariosFin.RelatedForm = Nothing
        DefaultCellValue3.DataTable = Nothing
        DefaultCellValue3.DataValue = ""
        DefaultCellValue3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DefaultCellValue3.ShowButton = False
        Me.ClHorariosFin.SummaryCell = DefaultCellValue3
        Me.ClHorariosFin.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHorariosFin.SummaryCellStyle.Font = Nothing
        Me.ClHorariosFin.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHorariosFin.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHorariosFin.ToolTipText = "Hora de Cierre"
        Me.ClHorariosFin.Width = 80
        Me.THorarios.MaxIdLenght = CType(6, Byte)
        Me.THorarios.QuickMaxRegisters = CType(30, Short)
        Me.THorarios.TableName = "Horarios"
        Me.LblRiesgo.AutoSize = True
        Me.LblRiesgo.BackColor = System.Drawing.Color.LightGreen
        Me.LblRiesgo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRiesgo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblRiesgo.ForeColor = System.Drawing.Color.Navy
        Me.LblRiesgo.Location = New System.Drawing.Point(3, 0)
        Me.LblRiesgo.Name = "LblRiesgo"
        Me.LblRiesgo.Size = New System.Drawing.Size(959, 20)
        Me.LblRiesgo.TabIndex = 9
        Me.LblRiesgo.Text = "Riesgo cliente, fidelización y transporte"
        Me.LblRiesgo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.RtbObservaciones)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Size = New System.Drawing.Size(971, 563)
        Me.TbpObservaciones.TabIndex = 4
        Me.TbpObservaciones.Text = "Observaciones"
        Me.RtbObservaciones.BackColor = System.Drawing.SystemColors.Window
        Me.RtbObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbObservaciones.ContextMenu = Nothing
        Me.RtbObservaciones.ContextMenuStrip = Nothing
        Me.RtbObservaciones.CustomColors = New Integer(-1) {}
        Me.RtbObservaciones.DataBaseField = "Observaciones"
        Me.RtbObservaciones.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
            "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbObservaciones.Location = New System.Drawing.Point(0, 0)
        Me.RtbObservaciones.Margin = New System.Windows.Forms.Padding(4)
        Me.RtbObservaciones.Modified = True
        Me.RtbObservaciones.Name = "RtbObservaciones"
        Me.RtbObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
            "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.ShowAddObjectButton = False
        Me.RtbObservaciones.Size = New System.Drawing.Size(971, 563)
        Me.RtbObservaciones.TabIndex = 1
        Me.RtbObservaciones.TabStop = False
        Me.TbpDocumentacion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDocumentacion.Controls.Add(Me.DcClientes)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Size = New System.Drawing.Size(971, 563)
        Me.TbpDocumentacion.TabIndex = 3
        Me.TbpDocumentacion.Text = "Documentación"
        Me.DcClientes.DataBaseField = "Cliente"
        Me.DcClientes.DataBaseKey = Nothing
        Me.DcClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcClientes.Location = New System.Drawing.Point(0, 0)
        Me.DcClientes.Margin = New System.Windows.Forms.Padding(4)
        Me.DcClientes.Name = "DcClientes"
        Me.DcClientes.Size = New System.Drawing.Size(971, 563)
        Me.DcClientes.TabIndex = 0
        Me.TbgPresuPed.BackColor = System.Drawing.SystemColors.Control
        Me.TbgPresuPed.Controls.Add(Me.PresuPedLayOut)
        Me.TbgPresuPed.Location = New System.Drawing.Point(4, 22)
        Me.TbgPresuPed.Name = "TbgPresuPed"
        Me.TbgPresuPed.Padding = New System.Windows.Forms.Padding(3)
        Me.TbgPresuPed.Size = New System.Drawing.Size(971, 563)
        Me.TbgPresuPed.TabIndex = 5
        Me.TbgPresuPed.Text = "Presupuestos / Pedidos"
        Me.PresuPedLayOut.ColumnCount = 2
        Me.PresuPedLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PresuPedLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PresuPedLayOut.Controls.Add(Me.LstDetallePp, 0, 3)
        Me.PresuPedLayOut.Controls.Add(Me.LstPresupuestos, 0, 1)
        Me.PresuPedLayOut.Controls.Add(Me.LstPedidos, 1, 1)
        Me.PresuPedLayOut.Controls.Add(Me.LblListaPresupuestos, 0, 0)
        Me.PresuPedLayOut.Controls.Add(Me.LblListaPedidos, 1, 0)
        Me.PresuPedLayOut.Controls.Add(Me.LblDetallePresPed, 0, 2)
        Me.PresuPedLayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PresuPedLayOut.Location = New System.Drawing.Point(3, 3)
        Me.PresuPedLayOut.Name = "PresuPedLayOut"
        Me.PresuPedLayOut.RowCount = 4
        Me.PresuPedLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PresuPedLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PresuPedLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PresuPedLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PresuPedLayOut.Size = New System.Drawing.Size(965, 557)
        Me.PresuPedLayOut.TabIndex = 0
        Me.LstDetallePp.AllowRemove = False
        Me.LstDetallePp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClPPArticulo, Me.ClPpNombre, Me.ClPpVariante, Me.ClPpUdMedida, Me.ClPpUnidades, Me.ClPpPrecio, Me.ClPpDto1, Me.ClPpDto2, Me.ClPpDto3, Me.ClPpImporte})
        Me.PresuPedLayOut.SetColumnSpan(Me.LstDetallePp, 2)
        Me.LstDetallePp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDetallePp.FullRowSelect = True
        Me.LstDetallePp.HideSelection = False
        Me.LstDetallePp.Location = New System.Drawing.Point(3, 301)
        Me.LstDetallePp.MultiSelect = False
        Me.LstDetallePp.Name = "LstDetallePp"
        Me.LstDetallePp.Size = New System.Drawing.Size(959, 253)
        Me.LstDetallePp.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.LstDetallePp, "Contiene el detalle de las lineas de venta del presupuesto o pedido seleccionado (" & _
                "donde se haya seleccionado una fila por última vez)")
        Me.LstDetallePp.UseCompatibleStateImageBehavior = False
        Me.LstDetallePp.View = System.Windows.Forms.View.Details
        Me.LstDetallePp.VirtualMode = True
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPPArticulo, "Código del artículo vendido")
        Me.LstDetallePp.SetSortDataType(Me.ClPPArticulo, "String")
        Me.ClPPArticulo.Text = "Artículo"
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPpNombre, "Descripción de la linea de venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No tiene porque co" & _
                "indir con la descripción actual del artículo, ya que cada puede personalizarse el" & _
                " texto para cada linea de venta.")
        Me.LstDetallePp.SetSortDataType(Me.ClPpNombre, "String")
        Me.ClPpNombre.Text = "Descripción"
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPpVariante, "Descripción de la variante")
        Me.LstDetallePp.SetSortDataType(Me.ClPpVariante, "String")
        Me.ClPpVariante.Text = "Variante"
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPpUdMedida, "Descripción de la unidad de medida")
        Me.LstDetallePp.SetSortDataType(Me.ClPpUdMedida, "String")
        Me.ClPpUdMedida.Text = "Und. Medida"
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPpUnidades, "Unidades de producto vendidas en la unidad de medida indicada")
        Me.LstDetallePp.SetSortDataType(Me.ClPpUnidades, "Decimal")
        Me.ClPpUnidades.Text = "Unidades"
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPpPrecio, "Precio de venta del producto, sin IVA")
        Me.LstDetallePp.SetSortDataType(Me.ClPpPrecio, "Decimal")
        Me.ClPpPrecio.Text = "Precio"
        Me.ClPpPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPpDto1, "Primer descuento aplicado en linea al producto")
        Me.LstDetallePp.SetSortDataType(Me.ClPpDto1, "Decimal")
        Me.ClPpDto1.Text = "%Dto 1"
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPpDto2, "Segundo descuento aplicado en linea al producto")
        Me.LstDetallePp.SetSortDataType(Me.ClPpDto2, "Decimal")
        Me.ClPpDto2.Text = "%Dto 2"
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPpDto3, "Tercer descuento aplicado en linea al producto")
        Me.LstDetallePp.SetSortDataType(Me.ClPpDto3, "Decimal")
        Me.ClPpDto3.Text = "%Dto 3"
        Me.LstDetallePp.SetHeaderToolTip(Me.ClPpImporte, "Importe total de la linea de venta")
        Me.LstDetallePp.SetSortDataType(Me.ClPpImporte, "Decimal")
        Me.ClPpImporte.Text = "Importe"
        Me.LstPresupuestos.AllowRemove = False
        Me.LstPresupuestos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClVtasIdPresup, Me.ClVtasFechaPresup, Me.ClVtasNetoPresup, Me.ClVtasImpuestosPresup, Me.ClVtasTotalPresup, Me.ClVtasPedidoPresup, Me.ClVtasAlbPresup, Me.ClVtasRefPresup})
        Me.LstPresupuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPresupuestos.FullRowSelect = True
        Me.LstPresupuestos.HideSelection = False
        Me.LstPresupuestos.Location = New System.Drawing.Point(3, 23)
        Me.LstPresupuestos.MultiSelect = False
        Me.LstPresupuestos.Name = "LstPresupuestos"
        Me.LstPresupuestos.Size = New System.Drawing.Size(476, 252)
        Me.LstPresupuestos.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.LstPresupuestos, "Histórico de presupuestos realizados al cliente seleccionado")
        Me.LstPresupuestos.UseCompatibleStateImageBehavior = False
        Me.LstPresupuestos.View = System.Windows.Forms.View.Details
        Me.LstPresupuestos.VirtualMode = True
        Me.LstPresupuestos.SetHeaderToolTip(Me.ClVtasIdPresup, "Código del presupuesto")
        Me.LstPresupuestos.SetSortDataType(Me.ClVtasIdPresup, "String")
        Me.ClVtasIdPresup.Text = "Nº Presupuesto"
        Me.LstPresupuestos.SetHeaderToolTip(Me.ClVtasFechaPresup, "Fecha de emisión del presupuesto")
        Me.LstPresupuestos.SetSortDataType(Me.ClVtasFechaPresup, "DateTime")
        Me.ClVtasFechaPresup.Text = "Fecha"
        Me.LstPresupuestos.SetHeaderToolTip(Me.ClVtasNetoPresup, "Base imponible del documento")
        Me.LstPresupuestos.SetSortDataType(Me.ClVtasNetoPresup, "Decimal")
        Me.ClVtasNetoPresup.Text = "Base Imponible"
        Me.ClVtasNetoPresup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstPresupuestos.SetHeaderToolTip(Me.ClVtasImpuestosPresup, "Importe sumado de todas las cuotas de IVA del documento.")
        Me.LstPresupuestos.SetSortDataType(Me.ClVtasImpuestosPresup, "Decimal")
        Me.ClVtasImpuestosPresup.Text = "Importe IVA"
        Me.ClVtasImpuestosPresup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstPresupuestos.SetHeaderToolTip(Me.ClVtasTotalPresup, "Es el importe que debe abonar el cliente: Base Imponible + Impuestos")
        Me.LstPresupuestos.SetSortDataType(Me.ClVtasTotalPresup, "Decimal")
        Me.ClVtasTotalPresup.Text = "Importe Líquido"
        Me.ClVtasTotalPresup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstPresupuestos.SetHeaderToolTip(Me.ClVtasPedidoPresup, "Número de pedido en el que se ha procesado el presupuesto, en caso de ser acept" & _
                "ado.")
        Me.LstPresupuestos.SetSortDataType(Me.ClVtasPedidoPresup, "String")
        Me.ClVtasPedidoPresup.Text = "Nº Pedido"
        Me.LstPresupuestos.SetHeaderToolTip(Me.ClVtasAlbPresup, "Número de albaran en el que se ha procesado el presupuesto, en caso de ser acepta" & _
                "do")
        Me.LstPresupuestos.SetSortDataType(Me.ClVtasAlbPresup, "String")
        Me.ClVtasAlbPresup.Text = "Nº Albarán"
        Me.LstPresupuestos.SetHeaderToolTip(Me.ClVtasRefPresup, "Contenido del campo Referencia del presupuesto")
        Me.LstPresupuestos.SetSortDataType(Me.ClVtasRefPresup, "String")
        Me.ClVtasRefPresup.Text = "Referencia"
        Me.LstPedidos.AllowRemove = False
        Me.LstPedidos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClVtasIdPed, Me.ClVtasFechaPed, Me.ClVtasNetoPed, Me.ClVtasImpuestosPed, Me.ClVtasTotalPed, Me.ClVtasEstadoPed, Me.ClVtasRefPed})
        Me.LstPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPedidos.FullRowSelect = True
        Me.LstPedidos.HideSelection = False
        Me.LstPedidos.Location = New System.Drawing.Point(485, 23)
        Me.LstPedidos.MultiSelect = False
        Me.LstPedidos.Name = "LstPedidos"
        Me.LstPedidos.Size = New System.Drawing.Size(477, 252)
        Me.LstPedidos.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.LstPedidos, "Histórico de pedidos realizados al cliente seleccionado")
        Me.LstPedidos.UseCompatibleStateImageBehavior = False
        Me.LstPedidos.View = System.Windows.Forms.View.Details
        Me.LstPedidos.VirtualMode = True
        Me.LstPedidos.SetHeaderToolTip(Me.ClVtasIdPed, "Número del pedido")
        Me.LstPedidos.SetSortDataType(Me.ClVtasIdPed, "String")
        Me.ClVtasIdPed.Text = "Número Pedido"
        Me.LstPedidos.SetHeaderToolTip(Me.ClVtasFechaPed, "Fecha de emisión del pedido")
        Me.LstPedidos.SetSortDataType(Me.ClVtasFechaPed, "DateTime")
        Me.ClVtasFechaPed.Text = "Fecha"
        Me.LstPedidos.SetHeaderToolTip(Me.ClVtasNetoPed, "Base Imponible del pedido")
        Me.LstPedidos.SetSortDataType(Me.ClVtasNetoPed, "Decimal")
        Me.ClVtasNetoPed.Text = "Base Imponible"
        Me.ClVtasNetoPed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstPedidos.SetHeaderToolTip(Me.ClVtasImpuestosPed, "Suma de todas las cuotas de IVA del documento")
        Me.LstPedidos.SetSortDataType(Me.ClVtasImpuestosPed, "Decimal")
        Me.ClVtasImpuestosPed.Text = "Importe IVA"
        Me.ClVtasImpuestosPed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstPedidos.SetHeaderToolTip(Me.ClVtasTotalPed, "Importe que deberá abonar el cliente: Base imponible + Cuotas de IVA")
        Me.LstPedidos.SetSortDataType(Me.ClVtasTotalPed, "Decimal")
        Me.ClVtasTotalPed.Text = "Importe Líquido"
        Me.ClVtasTotalPed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstPedidos.SetHeaderToolTip(Me.ClVtasEstadoPed, Nothing)
        Me.LstPedidos.SetSortDataType(Me.ClVtasEstadoPed, "String")
        Me.ClVtasEstadoPed.Text = "Estado"
        Me.LstPedidos.SetHeaderToolTip(Me.ClVtasRefPed, "Contenido del campo Referencia en el pedido")
        Me.LstPedidos.SetSortDataType(Me.ClVtasRefPed, "String")
        Me.ClVtasRefPed.Text = "Referencia"
        Me.LblListaPresupuestos.AutoSize = True
        Me.LblListaPresupuestos.BackColor = System.Drawing.Color.LightGreen
        Me.LblListaPresupuestos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListaPresupuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblListaPresupuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblListaPresupuestos.ForeColor = System.Drawing.Color.Navy
        Me.LblListaPresupuestos.Location = New System.Drawing.Point(3, 0)
        Me.LblListaPresupuestos.Name = "LblListaPresupuestos"
        Me.LblListaPresupuestos.Size = New System.Drawing.Size(476, 20)
        Me.LblListaPresupuestos.TabIndex = 1
        Me.LblListaPresupuestos.Text = "Presupuestos"
        Me.LblListaPresupuestos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblListaPedidos.AutoSize = True
        Me.LblListaPedidos.BackColor = System.Drawing.Color.LightGreen
        Me.LblListaPedidos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListaPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblListaPedidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblListaPedidos.ForeColor = System.Drawing.Color.Navy
        Me.LblListaPedidos.Location = New System.Drawing.Point(485, 0)
        Me.LblListaPedidos.Name = "LblListaPedidos"
        Me.LblListaPedidos.Size = New System.Drawing.Size(477, 20)
        Me.LblListaPedidos.TabIndex = 1
        Me.LblListaPedidos.Text = "Pedidos de venta"
        Me.LblListaPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblDetallePresPed.AutoSize = True
        Me.LblDetallePresPed.BackColor = System.Drawing.Color.LightGreen
        Me.LblDetallePresPed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PresuPedLayOut.SetColumnSpan(Me.LblDetallePresPed, 2)
        Me.LblDetallePresPed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetallePresPed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDetallePresPed.ForeColor = System.Drawing.Color.Navy
        Me.LblDetallePresPed.Location = New System.Drawing.Point(3, 278)
        Me.LblDetallePresPed.Name = "LblDetallePresPed"
        Me.LblDetallePresPed.Size = New System.Drawing.Size(959, 20)
        Me.LblDetallePresPed.TabIndex = 1
        Me.LblDetallePresPed.Text = "Detalle de lineas"
        Me.LblDetallePresPed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TbpAlbFact.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAlbFact.Controls.Add(Me.AlbFactLayOut)
        Me.TbpAlbFact.Location = New System.Drawing.Point(4, 22)
        Me.TbpAlbFact.Name = "TbpAlbFact"
        Me.TbpAlbFact.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpAlbFact.Size = New System.Drawing.Size(971, 563)
        Me.TbpAlbFact.TabIndex = 8
        Me.TbpAlbFact.Text = "Albaranes / Facturas"
        Me.AlbFactLayOut.ColumnCount = 2
        Me.AlbFactLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.AlbFactLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.AlbFactLayOut.Controls.Add(Me.LstAlbaranesVenta, 0, 1)
        Me.AlbFactLayOut.Controls.Add(Me.LstFacturasVenta, 1, 1)
        Me.AlbFactLayOut.Controls.Add(Me.LstDetalleAlbFact, 0, 3)
        Me.AlbFactLayOut.Controls.Add(Me.LblAlbaranesVenta, 0, 0)
        Me.AlbFactLayOut.Controls.Add(Me.LblFacturasVenta, 1, 0)
        Me.AlbFactLayOut.Controls.Add(Me.LblDetalleAlbFact, 0, 2)
        Me.AlbFactLayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AlbFactLayOut.Location = New System.Drawing.Point(3, 3)
        Me.AlbFactLayOut.Name = "AlbFactLayOut"
        Me.AlbFactLayOut.RowCount = 4
        Me.AlbFactLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.AlbFactLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.AlbFactLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.AlbFactLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.AlbFactLayOut.Size = New System.Drawing.Size(965, 557)
        Me.AlbFactLayOut.TabIndex = 1
        Me.LstAlbaranesVenta.AllowRemove = False
        Me.LstAlbaranesVenta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClVtasIDAlb, Me.ClVtasFechaAlb, Me.ClVtasNetoAlb, Me.ClVtasImpuAlb, Me.ClVtasTotalAlb, Me.ClVtasPdteAlb, Me.ClVtasFraAlb, Me.ClVtasFecFraAlb, Me.ClVtasRefAlb})
        Me.LstAlbaranesVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstAlbaranesVenta.FullRowSelect = True
        Me.LstAlbaranesVenta.HideSelection = False
        Me.LstAlbaranesVenta.Location = New System.Drawing.Point(3, 23)
        Me.LstAlbaranesVenta.MultiSelect = False
        Me.LstAlbaranesVenta.Name = "LstAlbaranesVenta"
        Me.LstAlbaranesVenta.Size = New System.Drawing.Size(476, 252)
        Me.LstAlbaranesVenta.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.LstAlbaranesVenta, "Histórico de Albaranes realizados al cliente seleccionado")
        Me.LstAlbaranesVenta.UseCompatibleStateImageBehavior = False
        Me.LstAlbaranesVenta.View = System.Windows.Forms.View.Details
        Me.LstAlbaranesVenta.VirtualMode = True
        Me.LstAlbaranesVenta.SetHeaderToolTip(Me.ClVtasIDAlb, "Número del albarán de venta")
        Me.LstAlbaranesVenta.SetSortDataType(Me.ClVtasIDAlb, "String")
        Me.ClVtasIDAlb.Text = "Número Albarán"
        Me.LstAlbaranesVenta.SetHeaderToolTip(Me.ClVtasFechaAlb, "Fecha de emisión del albarán")
        Me.LstAlbaranesVenta.SetSortDataType(Me.ClVtasFechaAlb, "DateTime")
        Me.ClVtasFechaAlb.Text = "Fecha"
        Me.LstAlbaranesVenta.SetHeaderToolTip(Me.ClVtasNetoAlb, "Importe de la Base Imponible")
        Me.LstAlbaranesVenta.SetSortDataType(Me.ClVtasNetoAlb, "Decimal")
        Me.ClVtasNetoAlb.Text = "Base Imponible"
        Me.ClVtasNetoAlb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstAlbaranesVenta.SetHeaderToolTip(Me.ClVtasImpuAlb, "Suma de todas las cuotas de IVA aplicables al documento")
        Me.LstAlbaranesVenta.SetSortDataType(Me.ClVtasImpuAlb, "Decimal")
        Me.ClVtasImpuAlb.Text = "Importe IVA"
        Me.ClVtasImpuAlb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstAlbaranesVenta.SetHeaderToolTip(Me.ClVtasTotalAlb, "Importe total de la venta: Base imponible + cuotas de IVA")
        Me.LstAlbaranesVenta.SetSortDataType(Me.ClVtasTotalAlb, "Decimal")
        Me.ClVtasTotalAlb.Text = "Importe Líquido"
        Me.ClVtasTotalAlb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstAlbaranesVenta.SetHeaderToolTip(Me.ClVtasPdteAlb, "Importe pendiente de pago")
        Me.LstAlbaranesVenta.SetSortDataType(Me.ClVtasPdteAlb, "Decimal")
        Me.ClVtasPdteAlb.Text = "Pdte. cobro"
        Me.ClVtasPdteAlb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstAlbaranesVenta.SetHeaderToolTip(Me.ClVtasFraAlb, "Número de factura en la que se ha incluido al albarán")
        Me.LstAlbaranesVenta.SetSortDataType(Me.ClVtasFraAlb, "String")
        Me.ClVtasFraAlb.Text = "Número Factura"
        Me.LstAlbaranesVenta.SetHeaderToolTip(Me.ClVtasFecFraAlb, "Fecha de emisión de la factura")
        Me.LstAlbaranesVenta.SetSortDataType(Me.ClVtasFecFraAlb, "DateTime")
        Me.ClVtasFecFraAlb.Text = "Fecha Factura"
        Me.LstAlbaranesVenta.SetHeaderToolTip(Me.ClVtasRefAlb, "Contenido del campo Referencia del albarán")
        Me.LstAlbaranesVenta.SetSortDataType(Me.ClVtasRefAlb, "String")
        Me.ClVtasRefAlb.Text = "Referencia"
        Me.LstFacturasVenta.AllowRemove = False
        Me.LstFacturasVenta.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClVtasIDFra, Me.ClVtasFechaFra, Me.ClVtasNetoFra, Me.ClVtasImpuestosFra, Me.ClVtasTotalFra, Me.ClVtasPdteFra, Me.ClVtasFraRef})
        Me.LstFacturasVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFacturasVenta.FullRowSelect = True
        Me.LstFacturasVenta.HideSelection = False
        Me.LstFacturasVenta.Location = New System.Drawing.Point(485, 23)
        Me.LstFacturasVenta.MultiSelect = False
        Me.LstFacturasVenta.Name = "LstFacturasVenta"
        Me.LstFacturasVenta.Size = New System.Drawing.Size(477, 252)
        Me.LstFacturasVenta.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.LstFacturasVenta, "Histórico de Facturas realizadas al cliente seleccionado")
        Me.LstFacturasVenta.UseCompatibleStateImageBehavior = False
        Me.LstFacturasVenta.View = System.Windows.Forms.View.Details
        Me.LstFacturasVenta.VirtualMode = True
        Me.LstFacturasVenta.SetHeaderToolTip(Me.ClVtasIDFra, "Número de factura")
        Me.LstFacturasVenta.SetSortDataType(Me.ClVtasIDFra, "String")
        Me.ClVtasIDFra.Text = "Número Factura"
        Me.LstFacturasVenta.SetHeaderToolTip(Me.ClVtasFechaFra, "Fecha de emisión de la factura")
        Me.LstFacturasVenta.SetSortDataType(Me.ClVtasFechaFra, "DateTime")
        Me.ClVtasFechaFra.Text = "Fecha Factura"
        Me.LstFacturasVenta.SetHeaderToolTip(Me.ClVtasNetoFra, "Importe de la base imponible")
        Me.LstFacturasVenta.SetSortDataType(Me.ClVtasNetoFra, "Decimal")
        Me.ClVtasNetoFra.Text = "Base Imponible"
        Me.ClVtasNetoFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasVenta.SetHeaderToolTip(Me.ClVtasImpuestosFra, "Importe sumado de todas las cuotas de IVA aplicables al documento")
        Me.LstFacturasVenta.SetSortDataType(Me.ClVtasImpuestosFra, "Decimal")
        Me.ClVtasImpuestosFra.Text = "Importe IVA"
        Me.ClVtasImpuestosFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasVenta.SetHeaderToolTip(Me.ClVtasTotalFra, "Importe a pagar por el cliente: Base imponible + cuotas IVA")
        Me.LstFacturasVenta.SetSortDataType(Me.ClVtasTotalFra, "Decimal")
        Me.ClVtasTotalFra.Text = "Importe Líquido"
        Me.ClVtasTotalFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasVenta.SetHeaderToolTip(Me.ClVtasPdteFra, "Importe pendiente de pago")
        Me.LstFacturasVenta.SetSortDataType(Me.ClVtasPdteFra, "Decimal")
        Me.ClVtasPdteFra.Text = "Pdte. Cobro"
        Me.ClVtasPdteFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasVenta.SetHeaderToolTip(Me.ClVtasFraRef, "Contenido del campo Referencia de la factura")
        Me.LstFacturasVenta.SetSortDataType(Me.ClVtasFraRef, "String")
        Me.ClVtasFraRef.Text = "Referencia"
        Me.LstDetalleAlbFact.AllowRemove = False
        Me.LstDetalleAlbFact.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClVtasIDArt2, Me.ClDenoArt2, Me.ClVtasVariante2, Me.ClVtasUdMedida2, Me.ClVtasUds2, Me.ClVtasPrecio2, Me.ClVtasDto1_2, Me.ClVtasDto2_2, Me.ClVtasDto3_2, Me.ClVtasTotal_2, Me.ClVtasLote2, Me.ClVtasCaducidad2})
        Me.AlbFactLayOut.SetColumnSpan(Me.LstDetalleAlbFact, 2)
        Me.LstDetalleAlbFact.FullRowSelect = True
        Me.LstDetalleAlbFact.HideSelection = False
        Me.LstDetalleAlbFact.Location = New System.Drawing.Point(3, 301)
        Me.LstDetalleAlbFact.MultiSelect = False
        Me.LstDetalleAlbFact.Name = "LstDetalleAlbFact"
        Me.LstDetalleAlbFact.Size = New System.Drawing.Size(959, 253)
        Me.LstDetalleAlbFact.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.LstDetalleAlbFact, "Contiene el detalle de las lineas de venta del albarán  o factura seleccionado (d" & _
                "onde se haya seleccionado una fila por última vez)")
        Me.LstDetalleAlbFact.UseCompatibleStateImageBehavior = False
        Me.LstDetalleAlbFact.View = System.Windows.Forms.View.Details
        Me.LstDetalleAlbFact.VirtualMode = True
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasIDArt2, "Código de artículo de la linea de venta")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasIDArt2, "String")
        Me.ClVtasIDArt2.Text = "Artículo"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClDenoArt2, "Descripción de la linea de venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No tiene porque c" & _
                "oindir con la descripción actual del artículo, ya que cada puede personalizarse " & _
                "el texto para cada linea de venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClDenoArt2, "String")
        Me.ClDenoArt2.Text = "Descripción"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasVariante2, "Descripción de la variante de artículo")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasVariante2, "String")
        Me.ClVtasVariante2.Text = "Variante"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasUdMedida2, "Descripción de la unidad de medida")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasUdMedida2, "String")
        Me.ClVtasUdMedida2.Text = "Und. Medida"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasUds2, "Unidades vendidas en la unidad de medida especificada")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasUds2, "Decimal")
        Me.ClVtasUds2.Text = "Unidades"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasPrecio2, "Precio de venta sin IVA")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasPrecio2, "Decimal")
        Me.ClVtasPrecio2.Text = "Precio"
        Me.ClVtasPrecio2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasDto1_2, "Primer descuento de la linea de venta")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasDto1_2, "Decimal")
        Me.ClVtasDto1_2.Text = "%Dto 1"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasDto2_2, "Segundo descuento de la linea de venta")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasDto2_2, "Decimal")
        Me.ClVtasDto2_2.Text = "%Dto 2"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasDto3_2, "Tercer descuento de la linea de venta")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasDto3_2, "Decimal")
        Me.ClVtasDto3_2.Text = "%Dto 3"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasTotal_2, "Importe de la linea de venta")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasTotal_2, "Decimal")
        Me.ClVtasTotal_2.Text = "Importe"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasLote2, "Número de lote que se ha vendido")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasLote2, "String")
        Me.ClVtasLote2.Text = "Lote"
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClVtasCaducidad2, "Fecha de caducidad del número de lote indicado")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClVtasCaducidad2, "DateTime")
        Me.ClVtasCaducidad2.Text = "Caducidad"
        Me.LblAlbaranesVenta.AutoSize = True
        Me.LblAlbaranesVenta.BackColor = System.Drawing.Color.LightGreen
        Me.LblAlbaranesVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAlbaranesVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlbaranesVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblAlbaranesVenta.ForeColor = System.Drawing.Color.Navy
        Me.LblAlbaranesVenta.Location = New System.Drawing.Point(3, 0)
        Me.LblAlbaranesVenta.Name = "LblAlbaranesVenta"
        Me.LblAlbaranesVenta.Size = New System.Drawing.Size(476, 20)
        Me.LblAlbaranesVenta.TabIndex = 1
        Me.LblAlbaranesVenta.Text = "Albaranes de Venta"
        Me.LblAlbaranesVenta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblFacturasVenta.AutoSize = True
        Me.LblFacturasVenta.BackColor = System.Drawing.Color.LightGreen
        Me.LblFacturasVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFacturasVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFacturasVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblFacturasVenta.ForeColor = System.Drawing.Color.Navy
        Me.LblFacturasVenta.Location = New System.Drawing.Point(485, 0)
        Me.LblFacturasVenta.Name = "LblFacturasVenta"
        Me.LblFacturasVenta.Size = New System.Drawing.Size(477, 20)
        Me.LblFacturasVenta.TabIndex = 1
        Me.LblFacturasVenta.Text = "Facturas de Venta"
        Me.LblFacturasVenta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblDetalleAlbFact.AutoSize = True
        Me.LblDetalleAlbFact.BackColor = System.Drawing.Color.LightGreen
        Me.LblDetalleAlbFact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AlbFactLayOut.SetColumnSpan(Me.LblDetalleAlbFact, 2)
        Me.LblDetalleAlbFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalleAlbFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDetalleAlbFact.ForeColor = System.Drawing.Color.Navy
        Me.LblDetalleAlbFact.Location = New System.Drawing.Point(3, 278)
        Me.LblDetalleAlbFact.Name = "LblDetalleAlbFact"
        Me.LblDetalleAlbFact.Size = New System.Drawing.Size(959, 20)
        Me.LblDetalleAlbFact.TabIndex = 1
        Me.LblDetalleAlbFact.Text = "Detalle de lineas"
        Me.LblDetalleAlbFact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TbpReservas.BackColor = System.Drawing.SystemColors.Control
        Me.TbpReservas.Controls.Add(Me.TableLayoutPanel1)
        Me.TbpReservas.Location = New System.Drawing.Point(4, 22)
        Me.TbpReservas.Name = "TbpReservas"
        Me.TbpReservas.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpReservas.Size = New System.Drawing.Size(971, 563)
        Me.TbpReservas.TabIndex = 10
        Me.TbpReservas.Text = "Reservas Tickets"
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LvDetalleReservas, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LvReservas, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblReservas, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LbDetalleReservas, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LvTickets, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTickets, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(965, 557)
        Me.TableLayoutPanel1.TabIndex = 3
        Me.LvDetalleReservas.AllowRemove = False
        Me.LvDetalleReservas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDtRsvArticulo, Me.ClDtRsvDescripcion, Me.ClDtRsvVariante, Me.ClDtRsvUdMedida, Me.ClDtRsvCantidad, Me.ClDtRsvPrecio, Me.ClDtRsvDto, Me.ClDtRsvImporte})
        Me.TableLayoutPanel1.SetColumnSpan(Me.LvDetalleReservas, 2)
        Me.LvDetalleReservas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvDetalleReservas.FullRowSelect = True
        Me.LvDetalleReservas.HideSelection = False
        Me.LvDetalleReservas.Location = New System.Drawing.Point(3, 291)
        Me.LvDetalleReservas.MultiSelect = False
        Me.LvDetalleReservas.Name = "LvDetalleReservas"
        Me.LvDetalleReservas.Size = New System.Drawing.Size(959, 242)
        Me.LvDetalleReservas.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.LvDetalleReservas, "Contiene el detalle de las lineas de venta de la reserva o ticket seleccionado (d" & _
                "onde se haya seleccionado una fila por última vez)")
        Me.LvDetalleReservas.UseCompatibleStateImageBehavior = False
        Me.LvDetalleReservas.View = System.Windows.Forms.View.Details
        Me.LvDetalleReservas.VirtualMode = True
        Me.LvDetalleReservas.SetHeaderToolTip(Me.ClDtRsvArticulo, "Código del artículo vendido")
        Me.LvDetalleReservas.SetSortDataType(Me.ClDtRsvArticulo, "String")
        Me.ClDtRsvArticulo.Text = "Articulo"
        Me.LvDetalleReservas.SetHeaderToolTip(Me.ClDtRsvDescripcion, "Descripción de la venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es la descripción en la l" & _
                "inea de venta, no necesariamente la del artículo, puesto que es editable para ca" & _
                "da venta.")
        Me.LvDetalleReservas.SetSortDataType(Me.ClDtRsvDescripcion, "String")
        Me.ClDtRsvDescripcion.Text = "Descripción"
        Me.ClDtRsvDescripcion.Width = 200
        Me.LvDetalleReservas.SetHeaderToolTip(Me.ClDtRsvVariante, "Descripción de la variante")
        Me.LvDetalleReservas.SetSortDataType(Me.ClDtRsvVariante, "String")
        Me.ClDtRsvVariante.Text = "Variante"
        Me.LvDetalleReservas.SetHeaderToolTip(Me.ClDtRsvUdMedida, "Descripción de la unidad de medida")
        Me.LvDetalleReservas.SetSortDataType(Me.ClDtRsvUdMedida, "String")
        Me.ClDtRsvUdMedida.Text = "Unidad Medida"
        Me.LvDetalleReservas.SetHeaderToolTip(Me.ClDtRsvCantidad, "Cantidad de producto vendida en la unidad de medida indicada")
        Me.LvDetalleReservas.SetSortDataType(Me.ClDtRsvCantidad, "Decimal")
        Me.ClDtRsvCantidad.Text = "Cantidad"
        Me.ClDtRsvCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LvDetalleReservas.SetHeaderToolTip(Me.ClDtRsvPrecio, "Precio con IVA por unidad de producto")
        Me.LvDetalleReservas.SetSortDataType(Me.ClDtRsvPrecio, "Decimal")
        Me.ClDtRsvPrecio.Text = "Precio"
        Me.ClDtRsvPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LvDetalleReservas.SetHeaderToolTip(Me.ClDtRsvDto, "Porcentaje de descuento aplicado en la linea de venta")
        Me.LvDetalleReservas.SetSortDataType(Me.ClDtRsvDto, "Decimal")
        Me.ClDtRsvDto.Text = "Dto"
        Me.ClDtRsvDto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LvDetalleReservas.SetHeaderToolTip(Me.ClDtRsvImporte, "Importe con IVA resultante de la linea de venta")
        Me.LvDetalleReservas.SetSortDataType(Me.ClDtRsvImporte, "Decimal")
        Me.ClDtRsvImporte.Text = "Importe "
        Me.ClDtRsvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LvReservas.AllowRemove = False
        Me.LvReservas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRsvNumero, Me.ClRsvFecha, Me.ClRsvVendedor, Me.ClRsvImporte, Me.ClRsvAnticipo, Me.ClRsvTicket, Me.ClRsvFechaTicket, Me.ClRsvReferencia})
        Me.LvReservas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvReservas.FullRowSelect = True
        Me.LvReservas.HideSelection = False
        Me.LvReservas.Location = New System.Drawing.Point(3, 23)
        Me.LvReservas.MultiSelect = False
        Me.LvReservas.Name = "LvReservas"
        Me.LvReservas.Size = New System.Drawing.Size(476, 242)
        Me.LvReservas.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.LvReservas, "Histórico de Reservas TPV realizadas al cliente seleccionado")
        Me.LvReservas.UseCompatibleStateImageBehavior = False
        Me.LvReservas.View = System.Windows.Forms.View.Details
        Me.LvReservas.VirtualMode = True
        Me.LvReservas.SetHeaderToolTip(Me.ClRsvNumero, "Número de Reserva")
        Me.LvReservas.SetSortDataType(Me.ClRsvNumero, "String")
        Me.ClRsvNumero.Text = "Reserva"
        Me.LvReservas.SetHeaderToolTip(Me.ClRsvFecha, "Fecha en la que se realiza la reserva")
        Me.LvReservas.SetSortDataType(Me.ClRsvFecha, "DateTime")
        Me.ClRsvFecha.Text = "Fecha"
        Me.LvReservas.SetHeaderToolTip(Me.ClRsvVendedor, "Nombre del vendedor que hace la reserva")
        Me.LvReservas.SetSortDataType(Me.ClRsvVendedor, "String")
        Me.ClRsvVendedor.Text = "Vendedor"
        Me.ClRsvVendedor.Width = 100
        Me.LvReservas.SetHeaderToolTip(Me.ClRsvImporte, "Importe con IVA del material reservado")
        Me.LvReservas.SetSortDataType(Me.ClRsvImporte, "Decimal")
        Me.ClRsvImporte.Text = "Importe "
        Me.ClRsvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LvReservas.SetHeaderToolTip(Me.ClRsvAnticipo, "Importe anticipado por el cliente en la reserva")
        Me.LvReservas.SetSortDataType(Me.ClRsvAnticipo, "Decimal")
        Me.ClRsvAnticipo.Text = "Pendiente"
        Me.ClRsvAnticipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LvReservas.SetHeaderToolTip(Me.ClRsvTicket, "Número de Ticket que se generó a partir de la reserva." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "S" & _
                "i este campo está en blanco, la reserva está sin entregar.")
        Me.LvReservas.SetSortDataType(Me.ClRsvTicket, "String")
        Me.ClRsvTicket.Text = "Ticket"
        Me.LvReservas.SetHeaderToolTip(Me.ClRsvFechaTicket, "Fecha de emisión del Ticket (Factura simplificada)")
        Me.LvReservas.SetSortDataType(Me.ClRsvFechaTicket, "DateTime")
        Me.ClRsvFechaTicket.Text = "F. Entrega"
        Me.LvReservas.SetHeaderToolTip(Me.ClRsvReferencia, "Contenido del campo Referencia de la reserva")
        Me.LvReservas.SetSortDataType(Me.ClRsvReferencia, "String")
        Me.ClRsvReferencia.Text = "Referencia"
        Me.ClRsvReferencia.Width = 120
        Me.LblReservas.AutoSize = True
        Me.LblReservas.BackColor = System.Drawing.Color.LightGreen
        Me.LblReservas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblReservas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReservas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblReservas.ForeColor = System.Drawing.Color.Navy
        Me.LblReservas.Location = New System.Drawing.Point(3, 0)
        Me.LblReservas.Name = "LblReservas"
        Me.LblReservas.Size = New System.Drawing.Size(476, 20)
        Me.LblReservas.TabIndex = 1
        Me.LblReservas.Text = "Reservas"
        Me.LblReservas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbDetalleReservas.AutoSize = True
        Me.LbDetalleReservas.BackColor = System.Drawing.Color.LightGreen
        Me.LbDetalleReservas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.LbDetalleReservas, 2)
        Me.LbDetalleReservas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbDetalleReservas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LbDetalleReservas.ForeColor = System.Drawing.Color.Navy
        Me.LbDetalleReservas.Location = New System.Drawing.Point(3, 268)
        Me.LbDetalleReservas.Name = "LbDetalleReservas"
        Me.LbDetalleReservas.Size = New System.Drawing.Size(959, 20)
        Me.LbDetalleReservas.TabIndex = 1
        Me.LbDetalleReservas.Text = "Detalle de lineas"
        Me.LbDetalleReservas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LvTickets.AllowRemove = False
        Me.LvTickets.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClTksTicket, Me.ClTksFecha, Me.ClTksVendedor, Me.ClTksImporte, Me.ClTksPendiente, Me.ClTksReserva, Me.ClTksReferencia})
        Me.LvTickets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvTickets.FullRowSelect = True
        Me.LvTickets.HideSelection = False
        Me.LvTickets.Location = New System.Drawing.Point(485, 23)
        Me.LvTickets.MultiSelect = False
        Me.LvTickets.Name = "LvTickets"
        Me.LvTickets.Size = New System.Drawing.Size(477, 242)
        Me.LvTickets.TabIndex = 7
        Me.LvTickets.UseCompatibleStateImageBehavior = False
        Me.LvTickets.View = System.Windows.Forms.View.Details
        Me.LvTickets.VirtualMode = True
        Me.LvTickets.SetHeaderToolTip(Me.ClTksTicket, "Número de Ticket (Factura simplificada)")
        Me.LvTickets.SetSortDataType(Me.ClTksTicket, "String")
        Me.ClTksTicket.Text = "Ticket"
        Me.LvTickets.SetHeaderToolTip(Me.ClTksFecha, "Fecha de emisión del ticket")
        Me.LvTickets.SetSortDataType(Me.ClTksFecha, "DateTime")
        Me.ClTksFecha.Text = "Fecha"
        Me.LvTickets.SetHeaderToolTip(Me.ClTksVendedor, "Vendedor que realiza la venta")
        Me.LvTickets.SetSortDataType(Me.ClTksVendedor, "String")
        Me.ClTksVendedor.Text = "Vendedor"
        Me.ClTksVendedor.Width = 100
        Me.LvTickets.SetHeaderToolTip(Me.ClTksImporte, "Importe con IVA de la venta")
        Me.LvTickets.SetSortDataType(Me.ClTksImporte, "Decimal")
        Me.ClTksImporte.Text = "Importe "
        Me.ClTksImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    End Sub

End Class
End Namespace
