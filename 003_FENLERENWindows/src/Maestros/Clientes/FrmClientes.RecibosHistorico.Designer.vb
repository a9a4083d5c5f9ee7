Namespace Maestros.Clientes
Partial Public Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClientes))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim RadioBoxGroupItem1 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem2 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem3 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem4 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem5 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem6 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        '
        'ClTksPendiente
        '
        Me.LvTickets.SetHeaderToolTip(Me.ClTksPendiente, "Importe pendiente de cobro")
        Me.LvTickets.SetSortDataType(Me.ClTksPendiente, "Decimal")
        Me.ClTksPendiente.Text = "Pendiente"
        Me.ClTksPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClTksReserva
        '
        Me.LvTickets.SetHeaderToolTip(Me.ClTksReserva, "Número de reserva origen de la venta")
        Me.LvTickets.SetSortDataType(Me.ClTksReserva, "String")
        Me.ClTksReserva.Text = "Reserva"
        '
        'ClTksReferencia
        '
        Me.LvTickets.SetHeaderToolTip(Me.ClTksReferencia, "Contenido del campo Referencia del Ticket")
        Me.LvTickets.SetSortDataType(Me.ClTksReferencia, "String")
        Me.ClTksReferencia.Text = "Referencia"
        Me.ClTksReferencia.Width = 120
        '
        'LblTickets
        '
        Me.LblTickets.AutoSize = True
        Me.LblTickets.BackColor = System.Drawing.Color.LightGreen
        Me.LblTickets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTickets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTickets.ForeColor = System.Drawing.Color.Navy
        Me.LblTickets.Location = New System.Drawing.Point(485, 0)
        Me.LblTickets.Name = "LblTickets"
        Me.LblTickets.Size = New System.Drawing.Size(477, 20)
        Me.LblTickets.TabIndex = 8
        Me.LblTickets.Text = "Tickets (Facturas simplificadas)"
        Me.LblTickets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbpRecibosEntregas
        '
        Me.TbpRecibosEntregas.Controls.Add(Me.tlpRecibos)
        Me.TbpRecibosEntregas.Location = New System.Drawing.Point(4, 22)
        Me.TbpRecibosEntregas.Name = "TbpRecibosEntregas"
        Me.TbpRecibosEntregas.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpRecibosEntregas.Size = New System.Drawing.Size(971, 563)
        Me.TbpRecibosEntregas.TabIndex = 9
        Me.TbpRecibosEntregas.Text = "Recibos / Entregas"
        '
        'tlpRecibos
        '
        Me.tlpRecibos.ColumnCount = 2
        Me.tlpRecibos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRecibos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRecibos.Controls.Add(Me.LvRecibosDev, 0, 3)
        Me.tlpRecibos.Controls.Add(Me.LvRecibosPag, 1, 1)
        Me.tlpRecibos.Controls.Add(Me.LvRecibosPend, 0, 1)
        Me.tlpRecibos.Controls.Add(Me.LblRecibosPendientes, 0, 0)
        Me.tlpRecibos.Controls.Add(Me.LblRecibosPagados, 1, 0)
        Me.tlpRecibos.Controls.Add(Me.LblRecibosDev, 0, 2)
        Me.tlpRecibos.Controls.Add(Me.lblEntregas, 1, 2)
        Me.tlpRecibos.Controls.Add(Me.LvEntregas, 1, 3)
        Me.tlpRecibos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRecibos.Location = New System.Drawing.Point(3, 3)
        Me.tlpRecibos.Name = "tlpRecibos"
        Me.tlpRecibos.RowCount = 5
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRecibos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecibos.Size = New System.Drawing.Size(965, 557)
        Me.tlpRecibos.TabIndex = 2
        '
        'LvRecibosDev
        '
        Me.LvRecibosDev.AllowRemove = False
        Me.LvRecibosDev.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRdvRecibo, Me.ClRdvFactura, Me.ClRdvFecha, Me.ClRdvFechaVto, Me.ClRdvNumVto, Me.ClRdvImporte, Me.ClRdvPagado, Me.ClRdvPendiente, Me.ClRdvConcepto, Me.ClRdvObservaciones})
        Me.LvRecibosDev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvRecibosDev.FullRowSelect = True
        Me.LvRecibosDev.HideSelection = False
        Me.LvRecibosDev.Location = New System.Drawing.Point(3, 291)
        Me.LvRecibosDev.MultiSelect = False
        Me.LvRecibosDev.Name = "LvRecibosDev"
        Me.LvRecibosDev.Size = New System.Drawing.Size(476, 242)
        Me.LvRecibosDev.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.LvRecibosDev, "Lista de los recibos que han sido remesados y devueltos por el cliente")
        Me.LvRecibosDev.UseCompatibleStateImageBehavior = False
        Me.LvRecibosDev.View = System.Windows.Forms.View.Details
        Me.LvRecibosDev.VirtualMode = True
        '
        'ClRdvRecibo
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvRecibo, "Número interno del recibo")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvRecibo, "String")
        Me.ClRdvRecibo.Text = "Recibo"
        '
        'ClRdvFactura
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvFactura, "Número de factura que ha dado origen al recibo")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvFactura, "String")
        Me.ClRdvFactura.Text = "Factura"
        Me.ClRdvFactura.Width = 57
        '
        'ClRdvFecha
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvFecha, "Fecha de emisión")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvFecha, "DateTime")
        Me.ClRdvFecha.Text = "Fecha"
        '
        'ClRdvFechaVto
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvFechaVto, "Fecha de vencimiento")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvFechaVto, "DateTime")
        Me.ClRdvFechaVto.Text = "Fecha Vto"
        '
        'ClRdvNumVto
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvNumVto, "Número de vencimiento. Es el orden en que han sido generados los recibos.")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvNumVto, "Int16")
        Me.ClRdvNumVto.Text = "Num. Vto"
        Me.ClRdvNumVto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRdvImporte
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvImporte, "Importe del recibo")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvImporte, "Decimal")
        Me.ClRdvImporte.Text = "Importe "
        Me.ClRdvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRdvPagado
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvPagado, "Importe que ya ha sido pagado")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvPagado, "Decimal")
        Me.ClRdvPagado.Text = "Pagado"
        Me.ClRdvPagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRdvPendiente
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvPendiente, "Importe que permanece pendiente")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvPendiente, "Decimal")
        Me.ClRdvPendiente.Text = "Pendiente"
        Me.ClRdvPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRdvConcepto
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvConcepto, "Concepto del recibo. Es el texto que llegará al cliente en su correspondencia ban" &
        "caria en caso de remesas el recibo.")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvConcepto, "String")
        Me.ClRdvConcepto.Text = "Concepto"
        Me.ClRdvConcepto.Width = 100
        '
        'ClRdvObservaciones
        '
        Me.LvRecibosDev.SetHeaderToolTip(Me.ClRdvObservaciones, "Observaciones del recibo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Texto de información para uso interno.")
        Me.LvRecibosDev.SetSortDataType(Me.ClRdvObservaciones, "String")
        Me.ClRdvObservaciones.Text = "Observaciones"
        Me.ClRdvObservaciones.Width = 120
        '
        'LvRecibosPag
        '
        Me.LvRecibosPag.AllowRemove = False
        Me.LvRecibosPag.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRpdRecibo, Me.ClRpdFactura, Me.ClRpdFecha, Me.ClRpdVcto, Me.ClRpdNuMVto, Me.ClRpdImporte, Me.ClRpdConcepto, Me.ClRpdObservaciones})
        Me.LvRecibosPag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvRecibosPag.FullRowSelect = True
        Me.LvRecibosPag.HideSelection = False
        Me.LvRecibosPag.Location = New System.Drawing.Point(485, 23)
        Me.LvRecibosPag.MultiSelect = False
        Me.LvRecibosPag.Name = "LvRecibosPag"
        Me.LvRecibosPag.Size = New System.Drawing.Size(477, 242)
        Me.LvRecibosPag.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.LvRecibosPag, "Lista de recibos emitidos al cliente que ya han sido pagados")
        Me.LvRecibosPag.UseCompatibleStateImageBehavior = False
        Me.LvRecibosPag.View = System.Windows.Forms.View.Details
        Me.LvRecibosPag.VirtualMode = True
        '
        'ClRpdRecibo
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRpdRecibo, "Número de recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRpdRecibo, "String")
        Me.ClRpdRecibo.Text = "Recibo"
        '
        'ClRpdFactura
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRpdFactura, "Número de factura que genera el recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRpdFactura, "String")
        Me.ClRpdFactura.Text = "Factura"
        Me.ClRpdFactura.Width = 57
        '
        'ClRpdFecha
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRpdFecha, "Fecha de emisión del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRpdFecha, "DateTime")
        Me.ClRpdFecha.Text = "Fecha"
        '
        'ClRpdVcto
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRpdVcto, "Fecha de Vencimiento del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRpdVcto, "DateTime")
        Me.ClRpdVcto.Text = "Fecha Vto"
        '
        'ClRpdNuMVto
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRpdNuMVto, "Número de recibo dentro de la factura. Indica la secuencia en que han sido generado" &
        "s." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se supone que, a valor más bajo para el mismo número de factura, venc" &
        "e antes.")
        Me.LvRecibosPag.SetSortDataType(Me.ClRpdNuMVto, "Int16")
        Me.ClRpdNuMVto.Text = "Nº Vto"
        Me.ClRpdNuMVto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRpdImporte
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRpdImporte, "Importe del recibo")
        Me.LvRecibosPag.SetSortDataType(Me.ClRpdImporte, "Decimal")
        Me.ClRpdImporte.Text = "Importe "
        Me.ClRpdImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRpdConcepto
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRpdConcepto, "Concepto del recibo. Es el texto que recibe el cliente en su correspondencia banca" &
        "ria si le giramos el recibo.")
        Me.LvRecibosPag.SetSortDataType(Me.ClRpdConcepto, "String")
        Me.ClRpdConcepto.Text = "Concepto"
        Me.ClRpdConcepto.Width = 100
        '
        'ClRpdObservaciones
        '
        Me.LvRecibosPag.SetHeaderToolTip(Me.ClRpdObservaciones, "Observaciones del recibo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Texto inteno para anotaciones de la empresa.")
        Me.LvRecibosPag.SetSortDataType(Me.ClRpdObservaciones, "String")
        Me.ClRpdObservaciones.Text = "Observaciones"
        Me.ClRpdObservaciones.Width = 120
        '
        'LvRecibosPend
        '
        Me.LvRecibosPend.AllowRemove = False
        Me.LvRecibosPend.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClIDRP, Me.CLRPFactura, Me.ClRPFechaE, Me.ClRPFVto, Me.ClRPnVto, Me.CIRPImporte, Me.ClRPPagado, Me.CLRPPendiente, Me.ClRPConcepto, Me.ClRPObs})
        Me.LvRecibosPend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvRecibosPend.FullRowSelect = True
        Me.LvRecibosPend.HideSelection = False
        Me.LvRecibosPend.Location = New System.Drawing.Point(3, 23)
        Me.LvRecibosPend.MultiSelect = False
        Me.LvRecibosPend.Name = "LvRecibosPend"
        Me.LvRecibosPend.Size = New System.Drawing.Size(476, 242)
        Me.LvRecibosPend.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.LvRecibosPend, "Lista de recibos emitidos al cliente que aún no han sido cobrados")
        Me.LvRecibosPend.UseCompatibleStateImageBehavior = False
        Me.LvRecibosPend.View = System.Windows.Forms.View.Details
        Me.LvRecibosPend.VirtualMode = True
        '
        'ClIDRP
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClIDRP, "Número interno del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.ClIDRP, "String")
        Me.ClIDRP.Text = "Recibo"
        '
        'CLRPFactura
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.CLRPFactura, "Factura que ha generado el recibo")
        Me.LvRecibosPend.SetSortDataType(Me.CLRPFactura, "String")
        Me.CLRPFactura.Text = "Factura"
        Me.CLRPFactura.Width = 57
        '
        'ClRPFechaE
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPFechaE, "Fecha de emisión del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPFechaE, "DateTime")
        Me.ClRPFechaE.Text = "Fecha"
        '
        'ClRPFVto
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPFVto, "Fecha de vencimiento del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPFVto, "DateTime")
        Me.ClRPFVto.Text = "Fecha Vto"
        '
        'ClRPnVto
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPnVto, "Número de vencimiento. Es el orden en que han sido generados los recibos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se supone que, a número más baj" &
        "o, para la misma factura, el vencimiento será más corto.")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPnVto, "Int16")
        Me.ClRPnVto.Text = "Nº Vto"
        Me.ClRPnVto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CIRPImporte
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.CIRPImporte, "Importe del recibo")
        Me.LvRecibosPend.SetSortDataType(Me.CIRPImporte, "Decimal")
        Me.CIRPImporte.Text = "Importe "
        Me.CIRPImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRPPagado
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPPagado, "Importe que ya ha sido satisfecho")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPPagado, "Decimal")
        Me.ClRPPagado.Text = "Pagado"
        Me.ClRPPagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CLRPPendiente
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.CLRPPendiente, "Importe pendiente de cobro")
        Me.LvRecibosPend.SetSortDataType(Me.CLRPPendiente, "Decimal")
        Me.CLRPPendiente.Text = "Pendiente"
        Me.CLRPPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClRPConcepto
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPConcepto, "Concepto del recibo. Es el texto que recibe el cliente en su correspondencia banca" &
        "ria si le giramos el recibo.")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPConcepto, "String")
        Me.ClRPConcepto.Text = "Concepto"
        Me.ClRPConcepto.Width = 100
        '
        'ClRPObs
        '
        Me.LvRecibosPend.SetHeaderToolTip(Me.ClRPObs, "Observaciones del recibo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Texto de uso interno para realizar anotaciones.")
        Me.LvRecibosPend.SetSortDataType(Me.ClRPObs, "String")
        Me.ClRPObs.Text = "Observaciones"
        Me.ClRPObs.Width = 120
        '
        'LblRecibosPendientes
        '
        Me.LblRecibosPendientes.AutoSize = True
        Me.LblRecibosPendientes.BackColor = System.Drawing.Color.LightGreen
        Me.LblRecibosPendientes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRecibosPendientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRecibosPendientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblRecibosPendientes.ForeColor = System.Drawing.Color.Navy
        Me.LblRecibosPendientes.Location = New System.Drawing.Point(3, 0)
        Me.LblRecibosPendientes.Name = "LblRecibosPendientes"
        Me.LblRecibosPendientes.Size = New System.Drawing.Size(476, 20)
        Me.LblRecibosPendientes.TabIndex = 1
        Me.LblRecibosPendientes.Text = "Recibos Pendientes"
        Me.LblRecibosPendientes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRecibosPagados
        '
        Me.LblRecibosPagados.AutoSize = True
        Me.LblRecibosPagados.BackColor = System.Drawing.Color.LightGreen
        Me.LblRecibosPagados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRecibosPagados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRecibosPagados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblRecibosPagados.ForeColor = System.Drawing.Color.Navy
        Me.WarningProvider.SetIconAlignment(Me.LblRecibosPagados, System.Windows.Forms.ErrorIconAlignment.BottomLeft)
        Me.LblRecibosPagados.Location = New System.Drawing.Point(485, 0)
        Me.LblRecibosPagados.Name = "LblRecibosPagados"
        Me.LblRecibosPagados.Size = New System.Drawing.Size(477, 20)
        Me.LblRecibosPagados.TabIndex = 1
        Me.LblRecibosPagados.Text = "Recibos Pagados"
        Me.LblRecibosPagados.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblRecibosDev
        '
        Me.LblRecibosDev.AutoSize = True
        Me.LblRecibosDev.BackColor = System.Drawing.Color.LightGreen
        Me.LblRecibosDev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRecibosDev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRecibosDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblRecibosDev.ForeColor = System.Drawing.Color.Navy
        Me.LblRecibosDev.Location = New System.Drawing.Point(3, 268)
        Me.LblRecibosDev.Name = "LblRecibosDev"
        Me.LblRecibosDev.Size = New System.Drawing.Size(476, 20)
        Me.LblRecibosDev.TabIndex = 1
        Me.LblRecibosDev.Text = "Recibos Devueltos"
        Me.LblRecibosDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEntregas
        '
        Me.lblEntregas.AutoSize = True
        Me.lblEntregas.BackColor = System.Drawing.Color.LightGreen
        Me.lblEntregas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEntregas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEntregas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEntregas.ForeColor = System.Drawing.Color.Navy
        Me.lblEntregas.Location = New System.Drawing.Point(485, 268)
        Me.lblEntregas.Name = "lblEntregas"
        Me.lblEntregas.Size = New System.Drawing.Size(477, 20)
        Me.lblEntregas.TabIndex = 2
        Me.lblEntregas.Text = "Entregas a Cuenta"
        Me.lblEntregas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LvEntregas
        '
        Me.LvEntregas.AllowRemove = False
        Me.LvEntregas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClEntEntrega, Me.ClEntFecha, Me.ClEntVendedor, Me.ClEntImporte, Me.ClEntTipoPago, Me.ClEntConcepto})
        Me.LvEntregas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvEntregas.FullRowSelect = True
        Me.LvEntregas.HideSelection = False
        Me.LvEntregas.Location = New System.Drawing.Point(485, 291)
        Me.LvEntregas.MultiSelect = False
        Me.LvEntregas.Name = "LvEntregas"
        Me.LvEntregas.Size = New System.Drawing.Size(477, 242)
        Me.LvEntregas.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.LvEntregas, "Lista de entregas a cuenta realizadas por el cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se considera una en" &
        "trega a cuenta cualquier pago realizado en caja por el cliente que no pertenezca" &
        " a una factura simplificada.")
        Me.LvEntregas.UseCompatibleStateImageBehavior = False
        Me.LvEntregas.View = System.Windows.Forms.View.Details
        Me.LvEntregas.VirtualMode = True
        '
        'ClEntEntrega
        '
        Me.LvEntregas.SetHeaderToolTip(Me.ClEntEntrega, "Identificador interno de la entrega a cuenta")
        Me.LvEntregas.SetSortDataType(Me.ClEntEntrega, "String")
        Me.ClEntEntrega.Text = "Entrega"
        '
        'ClEntFecha
        '
        Me.LvEntregas.SetHeaderToolTip(Me.ClEntFecha, "Fecha en la que se realiza la entrega a cuenta")
        Me.LvEntregas.SetSortDataType(Me.ClEntFecha, "DateTime")
        Me.ClEntFecha.Text = "Fecha"
        '
        'ClEntVendedor
        '
        Me.LvEntregas.SetHeaderToolTip(Me.ClEntVendedor, "Nombre del vendedor que recoge el dinero")
        Me.LvEntregas.SetSortDataType(Me.ClEntVendedor, "String")
        Me.ClEntVendedor.Text = "Vendedor"
        Me.ClEntVendedor.Width = 130
        '
        'ClEntImporte
        '
        Me.LvEntregas.SetHeaderToolTip(Me.ClEntImporte, "Importe pagado con la entrega a cuenta")
        Me.LvEntregas.SetSortDataType(Me.ClEntImporte, "Decimal")
        Me.ClEntImporte.Text = "Importe "
        Me.ClEntImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClEntTipoPago
        '
        Me.LvEntregas.SetHeaderToolTip(Me.ClEntTipoPago, "Medio de pago por el que se realiza la entrega")
        Me.LvEntregas.SetSortDataType(Me.ClEntTipoPago, "String")
        Me.ClEntTipoPago.Text = "Tipo Pago"
        Me.ClEntTipoPago.Width = 130
        '
        'ClEntConcepto
        '
        Me.LvEntregas.SetHeaderToolTip(Me.ClEntConcepto, "Campo de observaciones donde se puede indicar un concepto por el cuál se realiza l" &
        "a entrega")
        Me.LvEntregas.SetSortDataType(Me.ClEntConcepto, "String")
        Me.ClEntConcepto.Text = "Concepto"
        Me.ClEntConcepto.Width = 120
        '
        'TbHistVentas
        '
        Me.TbHistVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TbHistVentas.Controls.Add(Me.LoHistVentas)
        Me.TbHistVentas.Location = New System.Drawing.Point(4, 22)
        Me.TbHistVentas.Name = "TbHistVentas"
        Me.TbHistVentas.Padding = New System.Windows.Forms.Padding(3)
        Me.TbHistVentas.Size = New System.Drawing.Size(971, 563)
        Me.TbHistVentas.TabIndex = 6
        Me.TbHistVentas.Text = "Histórico de Ventas"
        '
        'LoHistVentas
        '
        Me.LoHistVentas.ColumnCount = 1
        Me.LoHistVentas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LoHistVentas.Controls.Add(Me.LblHistVentas, 0, 0)
        Me.LoHistVentas.Controls.Add(Me.LstHistoricoVentas, 0, 1)
        Me.LoHistVentas.Controls.Add(Me.LblDetalleVentas, 0, 2)
        Me.LoHistVentas.Controls.Add(Me.LstDetalleVentas, 0, 3)
        Me.LoHistVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LoHistVentas.Location = New System.Drawing.Point(3, 3)
        Me.LoHistVentas.Name = "LoHistVentas"
        Me.LoHistVentas.RowCount = 4
        Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LoHistVentas.Size = New System.Drawing.Size(965, 557)
        Me.LoHistVentas.TabIndex = 2
        '
        'LblHistVentas
        '
        Me.LblHistVentas.AutoSize = True
        Me.LblHistVentas.BackColor = System.Drawing.Color.LightGreen
        Me.LblHistVentas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHistVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblHistVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblHistVentas.ForeColor = System.Drawing.Color.Navy
        Me.LblHistVentas.Location = New System.Drawing.Point(3, 0)
        Me.LblHistVentas.Name = "LblHistVentas"
        Me.LblHistVentas.Size = New System.Drawing.Size(959, 20)
        Me.LblHistVentas.TabIndex = 0
        Me.LblHistVentas.Text = "Última venta por cada artículo"
        Me.LblHistVentas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstHistoricoVentas
        '
        Me.LstHistoricoVentas.AllowRemove = False
        Me.LstHistoricoVentas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClHvArticulo, Me.ClHvNombre, Me.ClHvAlbaran, Me.ClHvFecha, Me.ClHvComercial, Me.ClHvVariante, Me.ClHvUdMedida, Me.ClHvUnidades, Me.ClHvPrecio, Me.ClHvDto1, Me.ClHvDto2, Me.ClHvDto3, Me.ClHvImporte, Me.ClHvPNeto, Me.ClHvRef})
        Me.LstHistoricoVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstHistoricoVentas.FullRowSelect = True
        Me.LstHistoricoVentas.HideSelection = False
        Me.LstHistoricoVentas.Location = New System.Drawing.Point(3, 23)
        Me.LstHistoricoVentas.MultiSelect = False
        Me.LstHistoricoVentas.Name = "LstHistoricoVentas"
        Me.LstHistoricoVentas.Size = New System.Drawing.Size(959, 252)
        Me.LstHistoricoVentas.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.LstHistoricoVentas, resources.GetString("LstHistoricoVentas.ToolTip"))
        Me.LstHistoricoVentas.UseCompatibleStateImageBehavior = False
        Me.LstHistoricoVentas.View = System.Windows.Forms.View.Details
        Me.LstHistoricoVentas.VirtualMode = True
        '
        'ClHvArticulo
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvArticulo, "Código del artículo")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvArticulo, "String")
        Me.ClHvArticulo.Text = "Artículo"
        Me.ClHvArticulo.Width = 70
        '
        'ClHvNombre
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvNombre, "Descripción del artículo")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvNombre, "String")
        Me.ClHvNombre.Text = "Descripción"
        Me.ClHvNombre.Width = 211
        '
        'ClHvAlbaran
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvAlbaran, "Número de albarán o ticket donde se realiza la venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los albaranes empiezan por " &
        "AV, mientras que los tickets empiezan por TK.")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvAlbaran, "String")
        Me.ClHvAlbaran.Text = "Albarán"
        '
        'ClHvFecha
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvFecha, "Fecha de la venta")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvFecha, "DateTime")
        Me.ClHvFecha.Text = "Fecha"
        Me.ClHvFecha.Width = 80
        '
        'ClHvComercial
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvComercial, "Nombre del vendedor que realiza la venta")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvComercial, "String")
        Me.ClHvComercial.Text = "Vendedor"
        '
        'ClHvVariante
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvVariante, "Nombre de la variante del artículo")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvVariante, "String")
        Me.ClHvVariante.Text = "Variante"
        '
        'ClHvUdMedida
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvUdMedida, "Nombre de la unidad de medida  usada en la venta")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvUdMedida, "String")
        Me.ClHvUdMedida.Text = "Ud. Medida"
        '
        'ClHvUnidades
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvUnidades, "Unidades vendidas en la unidad de medida indicada")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvUnidades, "Decimal")
        Me.ClHvUnidades.Text = "Unidades"
        Me.ClHvUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvPrecio
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvPrecio, "Precio de venta del producto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OJO, incluye el IVA en los tickets, pe" &
        "ro no en los albaranes.")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvPrecio, "Decimal")
        Me.ClHvPrecio.Text = "Precio"
        Me.ClHvPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClHvPrecio.Width = 80
        '
        'ClHvDto1
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvDto1, "Porcentaje del primer descuento aplicado a la linea de venta")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvDto1, "Decimal")
        Me.ClHvDto1.Text = "Dto1"
        Me.ClHvDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvDto2
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvDto2, "Porcentaje del segundo descuento aplicado a la linea de venta")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvDto2, "Decimal")
        Me.ClHvDto2.Text = "Dto2"
        Me.ClHvDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvDto3
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvDto3, "Porcentaje del tercer descuento aplicado a la linea de venta")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvDto3, "Decimal")
        Me.ClHvDto3.Text = "Dto3"
        Me.ClHvDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvImporte
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvImporte, "Importe de la linea de venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El el precio multiplicado por las unidades y rest" &
        "ados los descuentos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En el caso de los Tickets incluye el IVA, en los albarane" &
        "s no.")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvImporte, "Decimal")
        Me.ClHvImporte.Text = "Importe"
        Me.ClHvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClHvImporte.Width = 100
        '
        'ClHvPNeto
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvPNeto, "Importe neto de la venta, es decir, restados también los descuentos de cabecera de" &
        "l documento.")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvPNeto, "Decimal")
        Me.ClHvPNeto.Text = "Precio Neto"
        Me.ClHvPNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvRef
        '
        Me.LstHistoricoVentas.SetHeaderToolTip(Me.ClHvRef, "Contenido del campo Referencia del documento")
        Me.LstHistoricoVentas.SetSortDataType(Me.ClHvRef, "String")
        Me.ClHvRef.Text = "Referencia"
        '
        'LblDetalleVentas
        '
        Me.LblDetalleVentas.AutoSize = True
        Me.LblDetalleVentas.BackColor = System.Drawing.Color.LightGreen
        Me.LblDetalleVentas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDetalleVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalleVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDetalleVentas.ForeColor = System.Drawing.Color.Navy
        Me.LblDetalleVentas.Location = New System.Drawing.Point(3, 278)
        Me.LblDetalleVentas.Name = "LblDetalleVentas"
        Me.LblDetalleVentas.Size = New System.Drawing.Size(959, 20)
        Me.LblDetalleVentas.TabIndex = 2
        Me.LblDetalleVentas.Text = "Detalle de ventas del artículo seleccionado"
        Me.LblDetalleVentas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstDetalleVentas
        '
        Me.LstDetalleVentas.AllowRemove = False
        Me.LstDetalleVentas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDvAlbaran, Me.ClDvFecha, Me.ClDvVendedor, Me.ClDvNombreVendedor, Me.ClDvVariante, Me.ClDvUdMedida, Me.ClDvLote, Me.ClDvCaducidad, Me.ClDvUnidades, Me.ClDvPrecio, Me.ClDvDto1, Me.ClDvDto2, Me.ClDvDto3, Me.ClDvImporte, Me.ClDvPNeto, Me.ClDvReferencia})
        Me.LstDetalleVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDetalleVentas.FullRowSelect = True
        Me.LstDetalleVentas.HideSelection = False
        Me.LstDetalleVentas.Location = New System.Drawing.Point(3, 301)
        Me.LstDetalleVentas.MultiSelect = False
        Me.LstDetalleVentas.Name = "LstDetalleVentas"
        Me.LstDetalleVentas.Size = New System.Drawing.Size(959, 253)
        Me.LstDetalleVentas.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.LstDetalleVentas, "Lista histórica de todas las veces que se ha vendido al cliente el producto selec" &
        "cionado en la lista superiror." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Haga doble click en un producto para naveg" &
        "ar al documento de venta.")
        Me.LstDetalleVentas.UseCompatibleStateImageBehavior = False
        Me.LstDetalleVentas.View = System.Windows.Forms.View.Details
        Me.LstDetalleVentas.VirtualMode = True
        '
        'ClDvAlbaran
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvAlbaran, "Número de albarán o Ticket donde se realiza la venta")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvAlbaran, "String")
        Me.ClDvAlbaran.Text = "Albarán/Ticket"
        '
        'ClDvFecha
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvFecha, "Fecha de emisión del documento de venta")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvFecha, "DateTime")
        Me.ClDvFecha.Text = "Fecha"
        Me.ClDvFecha.Width = 80
        '
        'ClDvVendedor
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvVendedor, "Código del vendedor responsable de la venta")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvVendedor, "String")
        Me.ClDvVendedor.Text = "Vendedor"
        '
        'ClDvNombreVendedor
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvNombreVendedor, "Nombre del vendedor responsable de la venta")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvNombreVendedor, "String")
        Me.ClDvNombreVendedor.Text = "Nombre"
        '
        'ClDvVariante
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvVariante, "Nombre de la variante del artículo")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvVariante, "String")
        Me.ClDvVariante.Text = "Variante"
        '
        'ClDvUdMedida
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvUdMedida, "Descripción de la unidad de medida")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvUdMedida, "String")
        Me.ClDvUdMedida.Text = "Ud. Medida"
        '
        'ClDvLote
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvLote, "Número de lote del artículo")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvLote, "String")
        Me.ClDvLote.Text = "Nº Lote / Serie"
        '
        'ClDvCaducidad
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvCaducidad, "Fecha de caducidad del lote indicado")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvCaducidad, "DateTime")
        Me.ClDvCaducidad.Text = "Caducidad"
        '
        'ClDvUnidades
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvUnidades, "Unidades vendidas en la unidad de medida especificada")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvUnidades, "Decimal")
        Me.ClDvUnidades.Text = "Unidades"
        Me.ClDvUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvPrecio
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvPrecio, "Precio de venta del artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este campo contendrá el IVA para " &
        "los tickets, pero será sin IVA para los albaranes.")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvPrecio, "Decimal")
        Me.ClDvPrecio.Text = "Precio"
        Me.ClDvPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvPrecio.Width = 80
        '
        'ClDvDto1
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvDto1, "Porcentaje del primer descuento aplicado a la linea de venta")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvDto1, "Decimal")
        Me.ClDvDto1.Text = "Dto1"
        Me.ClDvDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvDto2
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvDto2, "Porcentaje del segundo descuento aplicado a la linea de venta")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvDto2, "Decimal")
        Me.ClDvDto2.Text = "Dto2"
        Me.ClDvDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvDto3
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvDto3, "Porcentaje del tercer descuento aplicado a la linea de venta")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvDto3, "Decimal")
        Me.ClDvDto3.Text = "Dto3"
        Me.ClDvDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvImporte
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvImporte, "Importe de la linea. Es decir, las unidades por el precio menos los descuentos.")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvImporte, "Decimal")
        Me.ClDvImporte.Text = "Importe"
        Me.ClDvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvImporte.Width = 100
        '
        'ClDvPNeto
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvPNeto, "Importe Neto de la venta. Es el importe de la linea menos los descuentos de cabeza" &
        "ra del documento.")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvPNeto, "Decimal")
        Me.ClDvPNeto.Text = "Precio Neto"
        Me.ClDvPNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvPNeto.Width = 100
        '
        'ClDvReferencia
        '
        Me.LstDetalleVentas.SetHeaderToolTip(Me.ClDvReferencia, "Contenido del campo Referencia del documento")
        Me.LstDetalleVentas.SetSortDataType(Me.ClDvReferencia, "String")
        Me.ClDvReferencia.Text = "Referencia"
        '
        'TbDiagrama
        '
        Me.TbDiagrama.BackColor = System.Drawing.SystemColors.Control
        Me.TbDiagrama.Controls.Add(Me.LoDiagramaArticulos)
        Me.TbDiagrama.Location = New System.Drawing.Point(4, 22)
        Me.TbDiagrama.Name = "TbDiagrama"
        Me.TbDiagrama.Padding = New System.Windows.Forms.Padding(3)
        Me.TbDiagrama.Size = New System.Drawing.Size(971, 563)
        Me.TbDiagrama.TabIndex = 7
        Me.TbDiagrama.Text = "Diagrama de artículos"
        '
        'LoDiagramaArticulos
        '
        Me.LoDiagramaArticulos.ColumnCount = 3
        Me.LoDiagramaArticulos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LoDiagramaArticulos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.LoDiagramaArticulos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LoDiagramaArticulos.Controls.Add(Me.MainChart, 0, 0)
        Me.LoDiagramaArticulos.Controls.Add(Me.Panel1, 1, 0)
        Me.LoDiagramaArticulos.Controls.Add(Me.LstDiagramaVentas, 0, 1)
        Me.LoDiagramaArticulos.Controls.Add(Me.LstVentasAnuales, 2, 0)
        Me.LoDiagramaArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LoDiagramaArticulos.Location = New System.Drawing.Point(3, 3)
        Me.LoDiagramaArticulos.Name = "LoDiagramaArticulos"
        Me.LoDiagramaArticulos.RowCount = 2
        Me.LoDiagramaArticulos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 340.0!))
        Me.LoDiagramaArticulos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LoDiagramaArticulos.Size = New System.Drawing.Size(965, 557)
        Me.LoDiagramaArticulos.TabIndex = 2
        '
        'MainChart
        '
        Me.MainChart.BackColor = System.Drawing.Color.GhostWhite
        ChartArea1.Name = "ChartArea1"
        If ConGrafico Then Me.MainChart.ChartAreas.Add(ChartArea1)
        Me.MainChart.Dock = System.Windows.Forms.DockStyle.Fill
        legend1.BorderColor = System.Drawing.Color.DarkOliveGreen
        legend1.Name = "Legend1"
        If ConGrafico Then Me.MainChart.Legends.Add(legend1)
        Me.MainChart.Location = New System.Drawing.Point(3, 3)
        Me.MainChart.Name = "MainChart"
        series1.ChartArea = "ChartArea1"
        series1.Legend = "Legend1"
        series1.Name = "Series1"
        If ConGrafico Then Me.MainChart.Series.Add(series1)
        Me.MainChart.Size = New System.Drawing.Size(421, 334)
        Me.MainChart.TabIndex = 2
        Me.MainChart.Text = "Chart1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblAgruparPor)
        Me.Panel1.Controls.Add(Me.CmbAgrupar)
        Me.Panel1.Controls.Add(Me.RbgChartContent)
        Me.Panel1.Controls.Add(Me.TxtEjerciciosAComparar)
        Me.Panel1.Controls.Add(Me.LblEjerciciosAComparar)
        Me.Panel1.Controls.Add(Me.TxtEjercicioInicial)
        Me.Panel1.Controls.Add(Me.LblEjercicioInicial)
        Me.Panel1.Controls.Add(Me.ChkChart3D)
        Me.Panel1.Controls.Add(Me.RbgChartStyle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(427, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(110, 340)
        Me.Panel1.TabIndex = 3
        '
        'LblAgruparPor
        '
        Me.LblAgruparPor.AutoSize = True
        Me.LblAgruparPor.BackColor = System.Drawing.SystemColors.Control
        Me.LblAgruparPor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAgruparPor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAgruparPor.Location = New System.Drawing.Point(4, 81)
        Me.LblAgruparPor.Name = "LblAgruparPor"
        Me.LblAgruparPor.Size = New System.Drawing.Size(65, 13)
        Me.LblAgruparPor.TabIndex = 8
        Me.LblAgruparPor.Text = "Agrupar por:"
        Me.LblAgruparPor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbAgrupar
        '
        Me.CmbAgrupar.BackColor = System.Drawing.SystemColors.Window
        Me.CmbAgrupar.ContentType = Pribeza.WinForms.DbContentType.ComboBox
        Me.CmbAgrupar.DataBaseField = Nothing
        Me.CmbAgrupar.DataBaseValue = -1
        Me.CmbAgrupar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAgrupar.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbAgrupar.Items.AddRange(New Object() {"Artículo", "Familia", "SubFamilia", "Tipo", "Modelo", "Marca", "Proveedor"})
        Me.CmbAgrupar.Location = New System.Drawing.Point(7, 97)
        Me.CmbAgrupar.Name = "CmbAgrupar"
        Me.CmbAgrupar.RelatedForm = Nothing
        Me.CmbAgrupar.Size = New System.Drawing.Size(90, 21)
        Me.CmbAgrupar.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbAgrupar, "Indica como se desean agrupar los datos de la lista inferior")
        '
        'RbgChartContent
        '
        Me.RbgChartContent.DataBaseField = ""
        RadioBoxGroupItem1.Enabled = True
        RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem1.Text = "Unidades"
        RadioBoxGroupItem2.Enabled = True
        RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem2.Text = "Importe"
        RadioBoxGroupItem3.Enabled = True
        RadioBoxGroupItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem3.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem3.Text = "Beneficio"
        Me.RbgChartContent.Items.Add(RadioBoxGroupItem1)
        Me.RbgChartContent.Items.Add(RadioBoxGroupItem2)
        Me.RbgChartContent.Items.Add(RadioBoxGroupItem3)
        Me.RbgChartContent.Location = New System.Drawing.Point(5, 124)
        Me.RbgChartContent.Name = "RbgChartContent"
        Me.RbgChartContent.SelectedIndex = 0
        Me.RbgChartContent.Size = New System.Drawing.Size(95, 91)
        Me.RbgChartContent.TabIndex = 6
        Me.RbgChartContent.TabStop = False
        Me.RbgChartContent.Text = "Contenido"
        Me.MainToolTip.SetToolTip(Me.RbgChartContent, "Indica el dato de la tabla de la derecha que se representrará en la gráfica.")
        '
        'TxtEjerciciosAComparar
        '
        Me.TxtEjerciciosAComparar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEjerciciosAComparar.BackColor = System.Drawing.Color.Empty
        Me.TxtEjerciciosAComparar.DataBaseField = ""
        Me.TxtEjerciciosAComparar.DataBaseValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.TxtEjerciciosAComparar.Decimals = CType(0, Byte)
        Me.TxtEjerciciosAComparar.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEjerciciosAComparar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjerciciosAComparar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjerciciosAComparar.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjerciciosAComparar.Location = New System.Drawing.Point(7, 58)
        Me.TxtEjerciciosAComparar.MaxLength = 4
        Me.TxtEjerciciosAComparar.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjerciciosAComparar.Maxvalue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtEjerciciosAComparar.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjerciciosAComparar.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtEjerciciosAComparar.Name = "TxtEjerciciosAComparar"
        Me.TxtEjerciciosAComparar.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEjerciciosAComparar.Size = New System.Drawing.Size(90, 20)
        Me.TxtEjerciciosAComparar.TabIndex = 2
        Me.TxtEjerciciosAComparar.Text = "2"
        Me.TxtEjerciciosAComparar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjerciciosAComparar, "Indica el número de años que se compararán en la lista de la derecha así como en " &
        "la gráfica." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A más años, más tardará en realizarse el cálculo y dibujars" &
        "e la gráfica.")
        Me.TxtEjerciciosAComparar.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'LblEjerciciosAComparar
        '
        Me.LblEjerciciosAComparar.AutoSize = True
        Me.LblEjerciciosAComparar.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjerciciosAComparar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjerciciosAComparar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjerciciosAComparar.Location = New System.Drawing.Point(10, 42)
        Me.LblEjerciciosAComparar.Name = "LblEjerciciosAComparar"
        Me.LblEjerciciosAComparar.Size = New System.Drawing.Size(87, 13)
        Me.LblEjerciciosAComparar.TabIndex = 1
        Me.LblEjerciciosAComparar.Text = "Años a comparar"
        Me.LblEjerciciosAComparar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicioInicial
        '
        Me.TxtEjercicioInicial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEjercicioInicial.BackColor = System.Drawing.Color.Empty
        Me.TxtEjercicioInicial.DataBaseField = ""
        Me.TxtEjercicioInicial.DataBaseValue = New Decimal(New Integer() {2019, 0, 0, 0})
        Me.TxtEjercicioInicial.Decimals = CType(0, Byte)
        Me.TxtEjercicioInicial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEjercicioInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicioInicial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicioInicial.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicioInicial.Location = New System.Drawing.Point(7, 19)
        Me.TxtEjercicioInicial.MaxLength = 4
        Me.TxtEjercicioInicial.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicioInicial.Maxvalue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.TxtEjercicioInicial.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicioInicial.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.TxtEjercicioInicial.Name = "TxtEjercicioInicial"
        Me.TxtEjercicioInicial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEjercicioInicial.Size = New System.Drawing.Size(90, 20)
        Me.TxtEjercicioInicial.TabIndex = 2
        Me.TxtEjercicioInicial.Text = "2.019"
        Me.TxtEjercicioInicial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicioInicial, "Indica el ejercicio en el que comienza a realizarse la comparación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La compara" &
        "ción es hacia atrás en el tiempo, por lo que este campo representa el último año" &
        " a comparar.")
        Me.TxtEjercicioInicial.Value = New Decimal(New Integer() {2019, 0, 0, 0})
        '
        'LblEjercicioInicial
        '
        Me.LblEjercicioInicial.AutoSize = True
        Me.LblEjercicioInicial.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicioInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicioInicial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicioInicial.Location = New System.Drawing.Point(20, 3)
        Me.LblEjercicioInicial.Name = "LblEjercicioInicial"
        Me.LblEjercicioInicial.Size = New System.Drawing.Size(77, 13)
        Me.LblEjercicioInicial.TabIndex = 1
        Me.LblEjercicioInicial.Text = "Ejercicio Inicial"
        Me.LblEjercicioInicial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkChart3D
        '
        Me.ChkChart3D.AutoSize = True
        Me.ChkChart3D.Location = New System.Drawing.Point(18, 310)
        Me.ChkChart3D.Name = "ChkChart3D"
        Me.ChkChart3D.Size = New System.Drawing.Size(40, 17)
        Me.ChkChart3D.TabIndex = 0
        Me.ChkChart3D.Text = "3D"
        Me.MainToolTip.SetToolTip(Me.ChkChart3D, "Indica si la gráfica se mostrará en 3 Dimensiones (3D)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En modo 3D puede hace" &
        "r click en el control y arrastrar para mover el punto de vista del área de gráfi" &
        "cos.")
        Me.ChkChart3D.UseVisualStyleBackColor = True
        '
        'RbgChartStyle
        '
        Me.RbgChartStyle.DataBaseField = ""
        RadioBoxGroupItem4.Enabled = True
        RadioBoxGroupItem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem4.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem4.Text = "Barras"
        RadioBoxGroupItem5.Enabled = True
        RadioBoxGroupItem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem5.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem5.Text = "Lineas"
        RadioBoxGroupItem6.Enabled = True
        RadioBoxGroupItem6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem6.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem6.Text = "Areas"
        Me.RbgChartStyle.Items.Add(RadioBoxGroupItem4)
        Me.RbgChartStyle.Items.Add(RadioBoxGroupItem5)
        Me.RbgChartStyle.Items.Add(RadioBoxGroupItem6)
        Me.RbgChartStyle.Location = New System.Drawing.Point(5, 217)
        Me.RbgChartStyle.Name = "RbgChartStyle"
        Me.RbgChartStyle.SelectedIndex = 0
        Me.RbgChartStyle.Size = New System.Drawing.Size(95, 117)
        Me.RbgChartStyle.TabIndex = 5
        Me.RbgChartStyle.TabStop = False
        Me.RbgChartStyle.Text = "Estilo"
        Me.MainToolTip.SetToolTip(Me.RbgChartStyle, "Indica el estilo de gráfica que se usará para representar los datos seleccionados" &
        ".")
        '
        'LstDiagramaVentas
        '
        Me.LstDiagramaVentas.AllowRemove = False
        Me.LstDiagramaVentas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDgvFiltro, Me.ClDgvNombre, Me.ClDgvCantidad, Me.ClDgvPrcTotal, Me.ClDgvTotal})
        Me.LoDiagramaArticulos.SetColumnSpan(Me.LstDiagramaVentas, 2)
        Me.LstDiagramaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDiagramaVentas.FullRowSelect = True
        Me.LstDiagramaVentas.HideSelection = False
        Me.LstDiagramaVentas.Location = New System.Drawing.Point(540, 343)
        Me.LstDiagramaVentas.Name = "LstDiagramaVentas"
    End Sub

End Class
End Namespace
