Namespace Movimientos.Ventas

   Partial Class FrmFacturasVinculadas
      Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Windows Form Designer generated code"


      <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
         Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacturasVinculadas))
         Me.TxtImpRappel.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
         Me.TxtImpRappel.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
         Me.TxtImpRappel.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
         Me.TxtImpRappel.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
         Me.TxtImpRappel.Name = "TxtImpRappel"
         Me.TxtImpRappel.ReadOnly = True
         Me.TxtImpRappel.ReadOnlyBackColor = System.Drawing.Color.Empty
         Me.TxtImpRappel.Size = New System.Drawing.Size(93, 20)
         Me.TxtImpRappel.TabIndex = 7
         Me.TxtImpRappel.TabStop = False
         Me.TxtImpRappel.Text = "0,00"
         Me.TxtImpRappel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
         Me.TxtImpRappel.Value = New Decimal(New Integer() {0, 0, 0, 131072})
         '
         'LblImpRappel
         '
         Me.LblImpRappel.AutoSize = True
         Me.LblImpRappel.BackColor = System.Drawing.Color.LightBlue
         Me.LblImpRappel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
         Me.LblImpRappel.Dock = System.Windows.Forms.DockStyle.Fill
         Me.LblImpRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
         Me.LblImpRappel.ForeColor = System.Drawing.Color.Navy
         Me.LblImpRappel.Location = New System.Drawing.Point(314, 3)
         Me.LblImpRappel.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
         Me.LblImpRappel.Name = "LblImpRappel"
         Me.LblImpRappel.Size = New System.Drawing.Size(93, 18)
         Me.LblImpRappel.TabIndex = 6
         Me.LblImpRappel.Text = "Rappel"
         Me.LblImpRappel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
         '
         'Panel1
         '
         Me.Panel1.Controls.Add(Me.TxtLiquido)
         Me.Panel1.Controls.Add(Me.CmdCentimo)
         Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
         Me.Panel1.Location = New System.Drawing.Point(1011, 21)
         Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
         Me.Panel1.Name = "Panel1"
         Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
         Me.Panel1.Size = New System.Drawing.Size(153, 24)
         Me.Panel1.TabIndex = 21
         '
         'TxtLiquido
         '
         Me.TxtLiquido.BackColor = System.Drawing.Color.Empty
         Me.TxtLiquido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
         Me.TxtLiquido.DataBaseField = "Liquido"
         Me.TxtLiquido.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
         Me.TxtLiquido.Decimals = CType(2, Byte)
         Me.TxtLiquido.Dock = System.Windows.Forms.DockStyle.Fill
         Me.TxtLiquido.FocusedBackColor = System.Drawing.Color.Empty
         Me.TxtLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.TxtLiquido.ForeColor = System.Drawing.SystemColors.ControlText
         Me.TxtLiquido.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
         Me.TxtLiquido.Location = New System.Drawing.Point(0, 0)
         Me.TxtLiquido.Margin = New System.Windows.Forms.Padding(0)
         Me.TxtLiquido.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
         Me.TxtLiquido.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
         Me.TxtLiquido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
         Me.TxtLiquido.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
         Me.TxtLiquido.Name = "TxtLiquido"
         Me.TxtLiquido.ReadOnly = True
         Me.TxtLiquido.ReadOnlyBackColor = System.Drawing.Color.Empty
         Me.TxtLiquido.Size = New System.Drawing.Size(127, 20)
         Me.TxtLiquido.TabIndex = 0
         Me.TxtLiquido.TabStop = False
         Me.TxtLiquido.Text = "0,00"
         Me.TxtLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
         Me.MainToolTip.SetToolTip(Me.TxtLiquido, "Importe Líquido de la Venta (TOTAL)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Descuentos General y de Pronto Pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Gastos Financieros y los Portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Impuestos.")
         Me.TxtLiquido.Value = New Decimal(New Integer() {0, 0, 0, 131072})
         '
         'CmdCentimo
         '
         Me.CmdCentimo.DataBaseField = "Centimo"
         Me.CmdCentimo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
         Me.CmdCentimo.Dock = System.Windows.Forms.DockStyle.Right
         Me.CmdCentimo.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
         Me.CmdCentimo.Location = New System.Drawing.Point(127, 0)
         Me.CmdCentimo.MaxValue = New Decimal(New Integer() {2, 0, 0, 131072})
         Me.CmdCentimo.MinValue = New Decimal(New Integer() {2, 0, 0, -2147352576})
         Me.CmdCentimo.Name = "CmdCentimo"
         Me.CmdCentimo.Size = New System.Drawing.Size(26, 21)
         Me.CmdCentimo.TabIndex = 1
         Me.CmdCentimo.TabStop = False
         Me.CmdCentimo.Text = "UpDown1"
         Me.CmdCentimo.Value = New Decimal(New Integer() {0, 0, 0, 0})
         '
         'TxtApCodFPag
         '
         Me.TxtApCodFPag.BackColor = System.Drawing.Color.Empty
         Me.TxtApCodFPag.DataBaseField = Nothing
         Me.TxtApCodFPag.DataBaseValue = ""
         Me.TxtApCodFPag.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
         Me.TxtApCodFPag.FocusedBackColor = System.Drawing.Color.Empty
         Me.TxtApCodFPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.TxtApCodFPag.ForeColor = System.Drawing.SystemColors.ControlText
         Me.TxtApCodFPag.Location = New System.Drawing.Point(113, 19)
         Me.TxtApCodFPag.Name = "TxtApCodFPag"
         Me.TxtApCodFPag.ReadOnlyBackColor = System.Drawing.Color.Empty
         Me.TxtApCodFPag.RelatedForm = Nothing
         Me.TxtApCodFPag.RelatedTable = Nothing
         Me.TxtApCodFPag.Size = New System.Drawing.Size(68, 20)
         Me.TxtApCodFPag.TabIndex = 12
         '
         'TctCodPrv
         '
         Me.TctCodPrv.BackColor = System.Drawing.Color.Empty
         Me.TctCodPrv.DataBaseField = "CodPrv"
         Me.TctCodPrv.DataBaseValue = ""
         Me.TctCodPrv.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
         Me.TctCodPrv.FocusedBackColor = System.Drawing.Color.Empty
         Me.TctCodPrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
         Me.TctCodPrv.ForeColor = System.Drawing.SystemColors.ControlText
         Me.TctCodPrv.Location = New System.Drawing.Point(291, 24)
         Me.TctCodPrv.Name = "TctCodPrv"
         Me.TctCodPrv.ReadOnlyBackColor = System.Drawing.Color.Empty
         Me.TctCodPrv.RelatedForm = Nothing
         Me.TctCodPrv.RelatedTable = Nothing
         Me.TctCodPrv.Size = New System.Drawing.Size(74, 20)
         Me.TctCodPrv.TabIndex = 7
         '
         'MainTabControl
         '
         Me.MainTabControl.Controls.Add(Me.TbpFactura)
         Me.MainTabControl.Controls.Add(Me.TbpMasDatos)
         Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
         Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
         Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
         Me.MainTabControl.Name = "MainTabControl"
         Me.MainTabControl.SelectedIndex = 0
         Me.MainTabControl.Size = New System.Drawing.Size(1190, 574)
         Me.MainTabControl.TabIndex = 1
         '
         'TbpFactura
         '
         Me.TbpFactura.AutoScroll = True
         Me.TbpFactura.AutoScrollMinSize = New System.Drawing.Size(1100, 500)
         Me.TbpFactura.BackColor = System.Drawing.SystemColors.Control
         Me.TbpFactura.Controls.Add(Me.MainLayout)
         Me.TbpFactura.Location = New System.Drawing.Point(4, 22)
         Me.TbpFactura.Name = "TbpFactura"
         Me.TbpFactura.Padding = New System.Windows.Forms.Padding(3)
         Me.TbpFactura.Size = New System.Drawing.Size(1182, 548)
         Me.TbpFactura.TabIndex = 0
         Me.TbpFactura.Text = "Factura Vinculada"
         '
         'TbpMasDatos
         '
         Me.TbpMasDatos.BackColor = System.Drawing.SystemColors.Control
         Me.TbpMasDatos.Controls.Add(Me.LayOutMasDatos)
         Me.TbpMasDatos.Location = New System.Drawing.Point(4, 22)
         Me.TbpMasDatos.Name = "TbpMasDatos"
         Me.TbpMasDatos.Size = New System.Drawing.Size(1182, 548)
         Me.TbpMasDatos.TabIndex = 2
         Me.TbpMasDatos.Text = "Albaranes y pago"
         '
         'LayOutMasDatos
         '
         Me.LayOutMasDatos.ColumnCount = 2
         Me.LayOutMasDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
         Me.LayOutMasDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
         Me.LayOutMasDatos.Controls.Add(Me.LblRecibosCobro, 0, 0)
         Me.LayOutMasDatos.Controls.Add(Me.LblPagos, 1, 0)
         Me.LayOutMasDatos.Controls.Add(Me.LblAlbaranes, 0, 2)
         Me.LayOutMasDatos.Controls.Add(Me.LstRecibosCobro, 0, 1)
         Me.LayOutMasDatos.Controls.Add(Me.LstPagos, 1, 1)
         Me.LayOutMasDatos.Controls.Add(Me.LstAlbaranes, 0, 3)
         Me.LayOutMasDatos.Dock = System.Windows.Forms.DockStyle.Fill
         Me.LayOutMasDatos.Location = New System.Drawing.Point(0, 0)
         Me.LayOutMasDatos.Name = "LayOutMasDatos"
         Me.LayOutMasDatos.RowCount = 4
         Me.LayOutMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
         Me.LayOutMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
         Me.LayOutMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
         Me.LayOutMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
         Me.LayOutMasDatos.Size = New System.Drawing.Size(1182, 548)
         Me.LayOutMasDatos.TabIndex = 0
         '
         'LblRecibosCobro
         '
         Me.LblRecibosCobro.AutoSize = True
         Me.LblRecibosCobro.BackColor = System.Drawing.Color.LightGreen
         Me.LblRecibosCobro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
         Me.LblRecibosCobro.Dock = System.Windows.Forms.DockStyle.Fill
         Me.LblRecibosCobro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
         Me.LblRecibosCobro.ForeColor = System.Drawing.Color.Navy
         Me.LblRecibosCobro.Location = New System.Drawing.Point(3, 0)
         Me.LblRecibosCobro.Name = "LblRecibosCobro"
         Me.LblRecibosCobro.Size = New System.Drawing.Size(585, 20)
         Me.LblRecibosCobro.TabIndex = 0
         Me.LblRecibosCobro.Text = "Recibos de cobro"
         Me.LblRecibosCobro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
         '
         'LblPagos
         '
         Me.LblPagos.AutoSize = True
         Me.LblPagos.BackColor = System.Drawing.Color.LightGreen
         Me.LblPagos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
         Me.LblPagos.Dock = System.Windows.Forms.DockStyle.Fill
         Me.LblPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
         Me.LblPagos.ForeColor = System.Drawing.Color.Navy
         Me.LblPagos.Location = New System.Drawing.Point(594, 0)
         Me.LblPagos.Name = "LblPagos"
         Me.LblPagos.Size = New System.Drawing.Size(585, 20)
         Me.LblPagos.TabIndex = 3
         Me.LblPagos.Text = "Pagos realizados"
         Me.LblPagos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
         '
         'LblAlbaranes
         '
         Me.LblAlbaranes.AutoSize = True
         Me.LblAlbaranes.BackColor = System.Drawing.Color.LightGreen
         Me.LblAlbaranes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
         Me.LayOutMasDatos.SetColumnSpan(Me.LblAlbaranes, 2)
         Me.LblAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
         Me.LblAlbaranes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
         Me.LblAlbaranes.ForeColor = System.Drawing.Color.Navy
         Me.LblAlbaranes.Location = New System.Drawing.Point(3, 274)
         Me.LblAlbaranes.Name = "LblAlbaranes"
         Me.LblAlbaranes.Size = New System.Drawing.Size(1176, 20)
         Me.LblAlbaranes.TabIndex = 5
         Me.LblAlbaranes.Text = "Albaranes vinculados"
         Me.LblAlbaranes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
         '
         'LstRecibosCobro
         '
         Me.LstRecibosCobro.AllowRemove = False
         Me.LstRecibosCobro.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFechaVcto, Me.ClImporteRecibo, Me.ClPendienteRecibo, Me.ClObsRecibo})
         Me.LstRecibosCobro.Dock = System.Windows.Forms.DockStyle.Fill
         Me.LstRecibosCobro.FullRowSelect = True
         Me.LstRecibosCobro.HideSelection = False
         Me.LstRecibosCobro.Location = New System.Drawing.Point(3, 23)
         Me.LstRecibosCobro.MultiSelect = False
         Me.LstRecibosCobro.Name = "LstRecibosCobro"
         Me.LstRecibosCobro.Size = New System.Drawing.Size(585, 248)
         Me.LstRecibosCobro.TabIndex = 2
         Me.LstRecibosCobro.UseCompatibleStateImageBehavior = False
         Me.LstRecibosCobro.View = System.Windows.Forms.View.Details
         Me.LstRecibosCobro.SetHeaderToolTip(Me.ClFechaVcto, "")
         Me.LstRecibosCobro.SetSortDataType(Me.ClFechaVcto, "DateTime")
         Me.ClFechaVcto.Text = "Vencimiento"
         Me.LstRecibosCobro.SetHeaderToolTip(Me.ClImporteRecibo, "")
         Me.LstRecibosCobro.SetSortDataType(Me.ClImporteRecibo, "Decimal")
         Me.ClImporteRecibo.Text = "Importe"
         Me.ClImporteRecibo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
         Me.LstRecibosCobro.SetHeaderToolTip(Me.ClPendienteRecibo, "")
         Me.LstRecibosCobro.SetSortDataType(Me.ClPendienteRecibo, "Decimal")
         Me.ClPendienteRecibo.Text = "Pendiente"
         Me.ClPendienteRecibo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
         Me.LstRecibosCobro.SetHeaderToolTip(Me.ClObsRecibo, "")
         Me.LstRecibosCobro.SetSortDataType(Me.ClObsRecibo, "String")
         Me.ClObsRecibo.Text = "Observaciones"
         '
         'LstPagos
         '
         Me.LstPagos.AllowRemove = False
         Me.LstPagos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFechaPago, Me.ClTipoPago, Me.ClIDPago, Me.ClImportePago, Me.ClVendedorPago, Me.ClComentarioPago})
         Me.LstPagos.Dock = System.Windows.Forms.DockStyle.Fill
         Me.LstPagos.FullRowSelect = True
         Me.LstPagos.HideSelection = False
         Me.LstPagos.Location = New System.Drawing.Point(594, 23)
         Me.LstPagos.MultiSelect = False
         Me.LstPagos.Name = "LstPagos"
         Me.LstPagos.Size = New System.Drawing.Size(585, 248)
         Me.LstPagos.TabIndex = 4
         Me.LstPagos.UseCompatibleStateImageBehavior = False
         Me.LstPagos.View = System.Windows.Forms.View.Details
         Me.LstPagos.SetHeaderToolTip(Me.ClFechaPago, "")
         Me.LstPagos.SetSortDataType(Me.ClFechaPago, "DateTime")
         Me.ClFechaPago.Text = "Fecha"
         Me.LstPagos.SetHeaderToolTip(Me.ClTipoPago, "")
         Me.LstPagos.SetSortDataType(Me.ClTipoPago, "String")
         Me.ClTipoPago.Text = "Tipo Pago"
         Me.LstPagos.SetHeaderToolTip(Me.ClIDPago, "")
         Me.LstPagos.SetSortDataType(Me.ClIDPago, "String")
         Me.ClIDPago.Text = "ID Documento"
         Me.LstPagos.SetHeaderToolTip(Me.ClImportePago, "")
         Me.LstPagos.SetSortDataType(Me.ClImportePago, "Decimal")
         Me.ClImportePago.Text = "Importe"
         Me.ClImportePago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
         Me.LstPagos.SetHeaderToolTip(Me.ClVendedorPago, "")
         Me.LstPagos.SetSortDataType(Me.ClVendedorPago, "String")
         Me.ClVendedorPago.Text = "Vendedor"
         Me.LstPagos.SetHeaderToolTip(Me.ClComentarioPago, "")
         Me.LstPagos.SetSortDataType(Me.ClComentarioPago, "String")
         Me.ClComentarioPago.Text = "Comentario"
         '
         'LstAlbaranes
         '
         Me.LstAlbaranes.AllowRemove = False
         Me.LstAlbaranes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClNumAlbaran, Me.ClFechaAlbaran, Me.ClClienteAlbaran, Me.ClNombreFiscalAlbaran, Me.ClDelegacionAlbaran, Me.ClNombreDelgAlbaran, Me.ClVendedorAlbaran, Me.ClNombreVendedorAlbaran, Me.ClImporteAlbaran, Me.ClPendienteAlbaran, Me.ClReferenciaAlbaran})
         Me.LayOutMasDatos.SetColumnSpan(Me.LstAlbaranes, 2)
         Me.LstAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
         Me.LstAlbaranes.FullRowSelect = True
         Me.LstAlbaranes.HideSelection = False
         Me.LstAlbaranes.Location = New System.Drawing.Point(3, 297)
         Me.LstAlbaranes.MultiSelect = False
         Me.LstAlbaranes.Name = "LstAlbaranes"
         Me.LstAlbaranes.Size = New System.Drawing.Size(1176, 248)
         Me.LstAlbaranes.TabIndex = 6
         Me.LstAlbaranes.UseCompatibleStateImageBehavior = False
         Me.LstAlbaranes.View = System.Windows.Forms.View.Details
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClNumAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClNumAlbaran, "String")
         Me.ClNumAlbaran.Text = "Número Albarán"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClFechaAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClFechaAlbaran, "DateTime")
         Me.ClFechaAlbaran.Text = "Fecha"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClClienteAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClClienteAlbaran, "String")
         Me.ClClienteAlbaran.Text = "Cliente"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClNombreFiscalAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClNombreFiscalAlbaran, "String")
         Me.ClNombreFiscalAlbaran.Text = "Nombre Fiscal"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClDelegacionAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClDelegacionAlbaran, "String")
         Me.ClDelegacionAlbaran.Text = "Delegación"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClNombreDelgAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClNombreDelgAlbaran, "String")
         Me.ClNombreDelgAlbaran.Text = "Descripción"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClVendedorAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClVendedorAlbaran, "String")
         Me.ClVendedorAlbaran.Text = "Vendedor"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClNombreVendedorAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClNombreVendedorAlbaran, "String")
         Me.ClNombreVendedorAlbaran.Text = "Nombre"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClImporteAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClImporteAlbaran, "Decimal")
         Me.ClImporteAlbaran.Text = "Importe Líquido"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClPendienteAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClPendienteAlbaran, "Decimal")
         Me.ClPendienteAlbaran.Text = "Importe Pendiente"
         Me.LstAlbaranes.SetHeaderToolTip(Me.ClReferenciaAlbaran, "")
         Me.LstAlbaranes.SetSortDataType(Me.ClReferenciaAlbaran, "String")
         Me.ClReferenciaAlbaran.Text = "Referencia"
         '
         'TbpDocumentacion
         '
         Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
         Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
         Me.TbpDocumentacion.Name = "TbpDocumentacion"
         Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
         Me.TbpDocumentacion.Size = New System.Drawing.Size(1182, 548)
         Me.TbpDocumentacion.TabIndex = 1
         Me.TbpDocumentacion.Text = "Documentación"
         Me.TbpDocumentacion.UseVisualStyleBackColor = True
         '
         'DcDocumentos
         '
         Me.DcDocumentos.DataBaseField = "FactVenta"
         Me.DcDocumentos.DataBaseKey = Nothing
         Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
         Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
         Me.DcDocumentos.Name = "DcDocumentos"
         Me.DcDocumentos.Size = New System.Drawing.Size(1176, 542)
         Me.DcDocumentos.TabIndex = 0
         '
         'TPoblaciones
         '
         Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
         Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
         Me.TPoblaciones.TableName = "Poblaciones"
         '
         'ToolSeparator1
         '
         Me.ToolSeparator1.Name = "ToolSeparator1"
         Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
         '
         'CmdPrintPreview
         '
         Me.CmdPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.CmdPrintPreview.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintPreview
         Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.CmdPrintPreview.Name = "CmdPrintPreview"
         Me.CmdPrintPreview.Size = New System.Drawing.Size(40, 28)
         Me.CmdPrintPreview.Text = "Vista Previa"
         Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
         '
         'CmdPrint
         '
         Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.CmdPrint.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer
         Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.CmdPrint.Name = "CmdPrint"
         Me.CmdPrint.Size = New System.Drawing.Size(40, 28)
         Me.CmdPrint.Text = "Imprimir"
         Me.CmdPrint.ToolTipText = "Imprimir (F8)"
         '
         'CmdExportPDF
         '
         Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.CmdExportPDF.Image = Global.FENLEREN.Windows.My.Resources.Resources.pdf
         Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.CmdExportPDF.Name = "CmdExportPDF"
         Me.CmdExportPDF.Size = New System.Drawing.Size(40, 28)
         Me.CmdExportPDF.Text = "Generar PDF"
         Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
         '
         'CmdSendMail
         '
         Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.CmdSendMail.Image = Global.FENLEREN.Windows.My.Resources.Resources.mail_send
         Me.CmdSendMail.Name = "CmdSendMail"
         Me.CmdSendMail.Size = New System.Drawing.Size(40, 28)
         Me.CmdSendMail.Text = "Enviar por correo"
         Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
         '
         'ToolSeparator2
         '
         Me.ToolSeparator2.Name = "ToolSeparator2"
         Me.ToolSeparator2.Size = New System.Drawing.Size(6, 31)
         '
         'TsClonaAlbaran
         '
         Me.TsClonaAlbaran.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.TsClonaAlbaran.Image = Global.FENLEREN.Windows.My.Resources.Resources.copy
         Me.TsClonaAlbaran.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.TsClonaAlbaran.Name = "TsClonaAlbaran"
         Me.TsClonaAlbaran.Size = New System.Drawing.Size(28, 28)
         Me.TsClonaAlbaran.Text = "Duplicar Albarán"
         Me.TsClonaAlbaran.ToolTipText = "Duplicar Factura vinculada"
         '
         'SecondaryStrip
         '
         Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
         Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.CmdPrintMany, Me.TsFacturae, Me.ToolSeparator2, Me.TsClonaAlbaran, Me.ToolStripSeparator1, Me.CmdCobrar, Me.CmdBorrarPago, Me.CmdOpenCashDrawer, Me.ToolStripSeparator2, Me.TsHerramientas})
         Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
         Me.SecondaryStrip.Name = "SecondaryStrip"
         Me.SecondaryStrip.Size = New System.Drawing.Size(1190, 31)
         Me.SecondaryStrip.TabIndex = 8
         Me.SecondaryStrip.Text = "ToolStrip1"
         Me.SecondaryStrip.Visible = False
         '
         'CmdPrintMany
         '
         Me.CmdPrintMany.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.CmdPrintMany.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintMultiDocs
         Me.CmdPrintMany.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.CmdPrintMany.Name = "CmdPrintMany"
         Me.CmdPrintMany.Size = New System.Drawing.Size(28, 28)
         Me.CmdPrintMany.Text = "Diálogo de impresión de múltiples documentos"
         '
         'TsFacturae
         '
         Me.TsFacturae.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.TsFacturae.Image = Global.FENLEREN.Windows.My.Resources.Resources.Facturae
         Me.TsFacturae.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.TsFacturae.Name = "TsFacturae"
         Me.TsFacturae.Size = New System.Drawing.Size(28, 28)
         Me.TsFacturae.Text = "Exportar factura electrónica"
         '
         'ToolStripSeparator1
         '
         Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
         Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
         '
         'CmdCobrar
         '
         Me.CmdCobrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.CmdCobrar.Image = Global.FENLEREN.Windows.My.Resources.Resources.NuevoPago
         Me.CmdCobrar.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.CmdCobrar.Name = "CmdCobrar"
         Me.CmdCobrar.Size = New System.Drawing.Size(28, 28)
         Me.CmdCobrar.Text = "Nuevo Anticipo"
         Me.CmdCobrar.ToolTipText = "Realizar un anticipo de crédito sobre la factura"
         '
         'CmdBorrarPago
         '
         Me.CmdBorrarPago.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.CmdBorrarPago.Enabled = False
         Me.CmdBorrarPago.Image = Global.FENLEREN.Windows.My.Resources.Resources.DeletePago
         Me.CmdBorrarPago.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.CmdBorrarPago.Name = "CmdBorrarPago"
         Me.CmdBorrarPago.Size = New System.Drawing.Size(28, 28)
         Me.CmdBorrarPago.Text = "Borrar anticipo"
         Me.CmdBorrarPago.ToolTipText = "Borra el anticipo seleccionado en la lista"
         '
         'CmdOpenCashDrawer
         '
         Me.CmdOpenCashDrawer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.CmdOpenCashDrawer.Image = Global.FENLEREN.Windows.My.Resources.Resources.Cajon
         Me.CmdOpenCashDrawer.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.CmdOpenCashDrawer.Name = "CmdOpenCashDrawer"
         Me.CmdOpenCashDrawer.Size = New System.Drawing.Size(28, 28)
         Me.CmdOpenCashDrawer.Text = "Abrir cajón portamonedas"
         '
         'ToolStripSeparator2
         '
         Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
         Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
         '
         'TsHerramientas
         '
         Me.TsHerramientas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
         Me.TsHerramientas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSImportFromPresupuesto, Me.TsImportFromPedido, Me.TsImportFromAlbaran})
         Me.TsHerramientas.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tools
         Me.TsHerramientas.ImageTransparentColor = System.Drawing.Color.Magenta
         Me.TsHerramientas.Name = "TsHerramientas"
         Me.TsHerramientas.Size = New System.Drawing.Size(37, 28)
         Me.TsHerramientas.Text = "Herramientas"
         '
         'TSImportFromPresupuesto
         '
         Me.TSImportFromPresupuesto.Name = "TSImportFromPresupuesto"
         Me.TSImportFromPresupuesto.Size = New System.Drawing.Size(237, 22)
         Me.TSImportFromPresupuesto.Text = "Importar lineas de presupuesto"
         '
         'TsImportFromPedido
         '
         Me.TsImportFromPedido.Name = "TsImportFromPedido"
         Me.TsImportFromPedido.Size = New System.Drawing.Size(237, 22)
         Me.TsImportFromPedido.Text = "Importar lineas de pedido"
         '
         'TsImportFromAlbaran
         '
         Me.TsImportFromAlbaran.Name = "TsImportFromAlbaran"
         Me.TsImportFromAlbaran.Size = New System.Drawing.Size(237, 22)
         Me.TsImportFromAlbaran.Text = "Importar lineas de albarán"
         '
         'TEntregas
         '
         Me.TEntregas.MaxIdLenght = CType(10, Byte)
         Me.TEntregas.QuickMaxRegisters = CType(30, Short)
         Me.TEntregas.TableName = "Entregas"
         '
         'TFactVenta
         '
         Me.TFactVenta.ClTelefonos = ""
         Me.TFactVenta.EnsureUpdate = True
         Me.TFactVenta.MaxIdLenght = CType(10, Byte)
         Me.TFactVenta.QuickMaxRegisters = CType(30, Short)
         Me.TFactVenta.TableName = "FacturasVenta"
         '
         'TAlbaranes
         '
         Me.TAlbaranes.ClTelefonos = ""
         Me.TAlbaranes.MaxIdLenght = CType(10, Byte)
         Me.TAlbaranes.Presupuesto = ""
         Me.TAlbaranes.QuickMaxRegisters = CType(30, Short)
         Me.TAlbaranes.TableName = "AlbaranesVenta"
         Me.TAlbaranes.Tarifa = ""
         '
         'TPedidos
         '
         Me.TPedidos.ClTelefonos = ""
         Me.TPedidos.FacturaVinculada = ""
         Me.TPedidos.MaxIdLenght = CType(10, Byte)
         Me.TPedidos.Presupuesto = ""
         Me.TPedidos.QuickMaxRegisters = CType(30, Short)
         Me.TPedidos.TableName = "PedidosCliente"
         Me.TPedidos.Tarifa = ""
         '
         'TPresupuestos
         '
         Me.TPresupuestos.ClTelefonos = ""
         Me.TPresupuestos.MaxIdLenght = CType(10, Byte)
         Me.TPresupuestos.QuickMaxRegisters = CType(30, Short)
         Me.TPresupuestos.TableName = "Presupuestos"
         Me.TPresupuestos.Tarifa = ""
         '
         'FrmFacturasVinculadas
         '
         Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
         Me.ClientSize = New System.Drawing.Size(1190, 605)
         Me.Controls.Add(Me.MainTabControl)
         Me.Controls.Add(Me.SecondaryStrip)
         Me.DB = Me.TFactVenta
         Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
         Me.IDTextBox = Me.IdTxt
         Me.Name = "FrmFacturasVinculadas"
         Me.Text = "Facturas Vinculadas"
         Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
         Me.Controls.SetChildIndex(Me.MainTabControl, 0)
         CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
         CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
         Me.MainLayout.ResumeLayout(False)
         Me.Row00.ResumeLayout(False)
         Me.Row01.ResumeLayout(False)
         Me.Row01.PerformLayout()
         Me.Row02.ResumeLayout(False)
         Me.Row02.PerformLayout()
         Me.Row03.ResumeLayout(False)
         Me.Row03.PerformLayout()
         Me.Row04.ResumeLayout(False)
         Me.Row04.PerformLayout()
         Me.MoreDataTabControl.ResumeLayout(False)
         Me.TbpDatosGenerales.ResumeLayout(False)
         Me.Row10.ResumeLayout(False)
         Me.Row15.ResumeLayout(False)
         Me.Row15.PerformLayout()
         Me.Row12.ResumeLayout(False)
         Me.Row12.PerformLayout()
         Me.Row13.ResumeLayout(False)
         Me.Row13.PerformLayout()
         Me.Row14.ResumeLayout(False)
         Me.Row14.PerformLayout()
         Me.TbpDatosCliente.ResumeLayout(False)
         Me.Row20.ResumeLayout(False)
         Me.Row21.ResumeLayout(False)
         Me.Row21.PerformLayout()
         Me.Row22.ResumeLayout(False)
         Me.Row22.PerformLayout()
         Me.Row23.ResumeLayout(False)
         Me.Row23.PerformLayout()
         Me.Row24.ResumeLayout(False)
         Me.Row24.PerformLayout()
         Me.TbpTransporte.ResumeLayout(False)
         Me.Row50.ResumeLayout(False)
         Me.Row53.ResumeLayout(False)
         Me.Row53.PerformLayout()
         Me.Row51.ResumeLayout(False)
         Me.Row51.PerformLayout()
         Me.Row54.ResumeLayout(False)
         Me.Row54.PerformLayout()
         Me.TbpObservaciones.ResumeLayout(False)
         Me.Row30.ResumeLayout(False)
         Me.Row30.PerformLayout()
         Me.TbpCosteRiego.ResumeLayout(False)
         Me.Row40.ResumeLayout(False)
         Me.Row44.ResumeLayout(False)
         Me.Row44.PerformLayout()
         Me.Row41.ResumeLayout(False)
         Me.Row41.PerformLayout()
         Me.Row42.ResumeLayout(False)
         Me.Row42.PerformLayout()
         Me.Row43.ResumeLayout(False)
         Me.Row43.PerformLayout()
         CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
         Me.LayoutTotales.ResumeLayout(False)
         Me.LayoutTotales.PerformLayout()
         Me.Panel1.ResumeLayout(False)
         Me.Panel1.PerformLayout()
         Me.MainTabControl.ResumeLayout(False)
         Me.TbpFactura.ResumeLayout(False)
         Me.TbpMasDatos.ResumeLayout(False)
         Me.LayOutMasDatos.ResumeLayout(False)
         Me.LayOutMasDatos.PerformLayout()
         Me.TbpDocumentacion.ResumeLayout(False)
         CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
         Me.SecondaryStrip.ResumeLayout(False)
         Me.SecondaryStrip.PerformLayout()
         Me.ResumeLayout(False)
         Me.PerformLayout()

      End Sub

#End Region

   End Class

End Namespace
