Namespace Movimientos.Ventas
Partial Class FrmPedidosClientes
    Inherits Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPedidosClientes))
        '
        'TxtLiquido
        '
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
        Me.TxtLiquido.Size = New System.Drawing.Size(130, 20)
        Me.TxtLiquido.TabIndex = 0
        Me.TxtLiquido.TabStop = False
        Me.TxtLiquido.Text = "0,00"
        Me.TxtLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtLiquido, "Importe Líquido de la Venta (TOTAL)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Descuentos General y de Pronto Pa" &
                "go." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Gastos Financieros y los Portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Impuest" &
                "os.")
        Me.TxtLiquido.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'CmdCentimo
        '
        Me.CmdCentimo.DataBaseField = "Centimo"
        Me.CmdCentimo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CmdCentimo.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdCentimo.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.CmdCentimo.Location = New System.Drawing.Point(130, 0)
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
        Me.MainTabControl.Controls.Add(Me.TbpPedido)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1184, 530)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpPedido
        '
        Me.TbpPedido.AutoScroll = True
        Me.TbpPedido.AutoScrollMinSize = New System.Drawing.Size(1100, 500)
        Me.TbpPedido.BackColor = System.Drawing.SystemColors.Control
        Me.TbpPedido.Controls.Add(Me.MainLayout)
        Me.TbpPedido.Location = New System.Drawing.Point(4, 22)
        Me.TbpPedido.Name = "TbpPedido"
        Me.TbpPedido.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpPedido.Size = New System.Drawing.Size(1176, 504)
        Me.TbpPedido.TabIndex = 0
        Me.TbpPedido.Text = "Pedido de Venta"
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(1176, 504)
        Me.TbpDocumentacion.TabIndex = 1
        Me.TbpDocumentacion.Text = "Documentación"
        Me.TbpDocumentacion.UseVisualStyleBackColor = True
        '
        'DcDocumentos
        '
        Me.DcDocumentos.DataBaseField = "PedCliente"
        Me.DcDocumentos.DataBaseKey = Nothing
        Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.DcDocumentos.Name = "DcDocumentos"
        Me.DcDocumentos.Size = New System.Drawing.Size(1170, 498)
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
        'TsClonaPedido
        '
        Me.TsClonaPedido.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsClonaPedido.Image = Global.FENLEREN.Windows.My.Resources.Resources.copy
        Me.TsClonaPedido.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsClonaPedido.Name = "TsClonaPedido"
        Me.TsClonaPedido.Size = New System.Drawing.Size(28, 28)
        Me.TsClonaPedido.Text = "Duplicar Pedido"
        '
        'TsAlbaran
        '
        Me.TsAlbaran.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsAlbaran.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tareas
        Me.TsAlbaran.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAlbaran.Name = "TsAlbaran"
        Me.TsAlbaran.Size = New System.Drawing.Size(28, 28)
        Me.TsAlbaran.Text = "Crear Albarán de Venta"
        Me.TsAlbaran.ToolTipText = "Crear Albarán de Venta (CTRL+F5)"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.TsPrintMany, Me.ToolSeparator2, Me.TsClonaPedido, Me.TsCancelarTodo, Me.TsAlbaran, Me.ToolStripSeparator1, Me.CmdCobrar, Me.CmdBorrarPago, Me.CmdPrintPayReceipt, Me.CmdOpenCashDrawer, Me.ToolStripSeparator2, Me.CmdVincular, Me.CmdDesvincular, Me.ToolStripSeparator3, Me.TsbExtracto, Me.TsVerRelaciones, Me.TsInformePreparacion})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1184, 31)
        Me.SecondaryStrip.TabIndex = 8
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'TsPrintMany
        '
        Me.TsPrintMany.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintMany.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintMultiDocs
        Me.TsPrintMany.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintMany.Name = "TsPrintMany"
        Me.TsPrintMany.Size = New System.Drawing.Size(28, 28)
        Me.TsPrintMany.Text = "Diálogo de impresión de múltiples documentos"
        '
        'TsCancelarTodo
        '
        Me.TsCancelarTodo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsCancelarTodo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMarcarIncompletas, Me.ToolStripMenuItem2, Me.MnuMarcarTodo, Me.MnuDescarmarTodo, Me.ToolStripMenuItem1, Me.MnuAlternarMarcas})
        Me.TsCancelarTodo.Image = Global.FENLEREN.Windows.My.Resources.Resources.CheckBoxes
        Me.TsCancelarTodo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsCancelarTodo.Name = "TsCancelarTodo"
        Me.TsCancelarTodo.Size = New System.Drawing.Size(37, 28)
        Me.TsCancelarTodo.Text = "Cancelar Todo"
        Me.TsCancelarTodo.ToolTipText = "Alterna todos los checkboxes de la columna cancelar, marcándolos todos o desmarca" &
    "ndolos todos."
        '
        'MnuMarcarIncompletas
        '
        Me.MnuMarcarIncompletas.Name = "MnuMarcarIncompletas"
        Me.MnuMarcarIncompletas.Size = New System.Drawing.Size(322, 22)
        Me.MnuMarcarIncompletas.Text = "Marca como canceladas las lineas incompletas"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(319, 6)
        '
        'MnuMarcarTodo
        '
        Me.MnuMarcarTodo.Name = "MnuMarcarTodo"
        Me.MnuMarcarTodo.Size = New System.Drawing.Size(322, 22)
        Me.MnuMarcarTodo.Text = "Marca como canceladas todas las lineas"
        '
        'MnuDescarmarTodo
        '
        Me.MnuDescarmarTodo.Name = "MnuDescarmarTodo"
        Me.MnuDescarmarTodo.Size = New System.Drawing.Size(322, 22)
        Me.MnuDescarmarTodo.Text = "Quita la marca de cancelado en todas las lineas"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(319, 6)
        '
        'MnuAlternarMarcas
        '
        Me.MnuAlternarMarcas.Name = "MnuAlternarMarcas"
        Me.MnuAlternarMarcas.Size = New System.Drawing.Size(322, 22)
        Me.MnuAlternarMarcas.Text = "Alternar marcas (invierte las actuales)"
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
        Me.CmdCobrar.ToolTipText = "Realizar un anticipo de crédito sobre el pedido"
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
        'CmdPrintPayReceipt
        '
        Me.CmdPrintPayReceipt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPayReceipt.Enabled = False
        Me.CmdPrintPayReceipt.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintReceipt
        Me.CmdPrintPayReceipt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPayReceipt.Name = "CmdPrintPayReceipt"
        Me.CmdPrintPayReceipt.Size = New System.Drawing.Size(28, 28)
        Me.CmdPrintPayReceipt.Text = "Imprimir recibí de pago"
        Me.CmdPrintPayReceipt.ToolTipText = "Imprime el recibí para el cobro seleccionado en la lista"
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
        'CmdVincular
        '
        Me.CmdVincular.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdVincular.Image = Global.FENLEREN.Windows.My.Resources.Resources.Vincular
        Me.CmdVincular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdVincular.Name = "CmdVincular"
        Me.CmdVincular.Size = New System.Drawing.Size(28, 28)
        Me.CmdVincular.Text = "Vincular Factura"
        Me.CmdVincular.ToolTipText = "Muestra un diálogo de selección de facturas vinculadas," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para vincular este albar" &
    "án con una factura de vinculación."
        '
        'CmdDesvincular
        '
        Me.CmdDesvincular.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdDesvincular.Image = Global.FENLEREN.Windows.My.Resources.Resources.Desvincular
        Me.CmdDesvincular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdDesvincular.Name = "CmdDesvincular"
        Me.CmdDesvincular.Size = New System.Drawing.Size(28, 28)
        Me.CmdDesvincular.Text = "Desvincular Factura"
        Me.CmdDesvincular.ToolTipText = "Elimina la relación de este albarán de venta con su factura vinculada."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'TsbExtracto
        '
        Me.TsbExtracto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsbExtracto.Image = Global.FENLEREN.Windows.My.Resources.Resources.Extracto
        Me.TsbExtracto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbExtracto.Name = "TsbExtracto"
        Me.TsbExtracto.Size = New System.Drawing.Size(28, 28)
        Me.TsbExtracto.Text = "Ver extracto"
        '
        'TsVerRelaciones
        '
        Me.TsVerRelaciones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsVerRelaciones.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView
        Me.TsVerRelaciones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVerRelaciones.Name = "TsVerRelaciones"
        Me.TsVerRelaciones.Size = New System.Drawing.Size(28, 28)
        Me.TsVerRelaciones.Text = "Ver Relaciones"
        Me.TsVerRelaciones.ToolTipText = "Muestra en un diálogo los archivos relacionados, permitiendo navegar al que se de" &
    "see."
        '
        'TsInformePreparacion
        '
        Me.TsInformePreparacion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsInformePreparacion.Image = Global.FENLEREN.Windows.My.Resources.Resources.camion32
        Me.TsInformePreparacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsInformePreparacion.Name = "TsInformePreparacion"
        Me.TsInformePreparacion.Size = New System.Drawing.Size(28, 28)
        Me.TsInformePreparacion.Text = "Informe preparación"
        Me.TsInformePreparacion.ToolTipText = "Informe preparación de Pedido por Ubicación"
        '
        'TPedCli
        '
        Me.TPedCli.ClTelefonos = ""
        Me.TPedCli.EnsureUpdate = True
        Me.TPedCli.FacturaVinculada = ""
        Me.TPedCli.MaxIdLenght = CType(10, Byte)
        Me.TPedCli.Presupuesto = ""
        Me.TPedCli.QuickMaxRegisters = CType(30, Short)
        Me.TPedCli.TableName = "PedidosCliente"
        Me.TPedCli.Tarifa = ""
        '
        'TEntregas
        '
        Me.TEntregas.MaxIdLenght = CType(10, Byte)
        Me.TEntregas.QuickMaxRegisters = CType(30, Short)
        Me.TEntregas.TableName = "Entregas"
        '
        'TFacturas
        '
        Me.TFacturas.ClTelefonos = ""
        Me.TFacturas.MaxIdLenght = CType(10, Byte)
        Me.TFacturas.QuickMaxRegisters = CType(30, Short)
        Me.TFacturas.SearchKey = "FraVinculada"
        Me.TFacturas.TableName = "FacturasVenta"
        '
        'FrmPedidosClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1184, 561)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TPedCli
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmPedidosClientes"
        Me.Text = "Pedidos de Venta"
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
        Me.Row11.ResumeLayout(False)
        Me.Row11.PerformLayout()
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
        Me.Row54.ResumeLayout(False)
        Me.Row54.PerformLayout()
        Me.Row52.ResumeLayout(False)
        Me.Row52.PerformLayout()
        Me.Row51.ResumeLayout(False)
        Me.Row51.PerformLayout()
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
        Me.TbpAnticipos.ResumeLayout(False)
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutTotales.ResumeLayout(False)
        Me.LayoutTotales.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpPedido.ResumeLayout(False)
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
