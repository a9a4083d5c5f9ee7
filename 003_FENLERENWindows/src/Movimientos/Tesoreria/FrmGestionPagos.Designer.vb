Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGestionPagos
    Inherits Pribeza.Language.LanguageForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGestionPagos))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TsBuscar = New System.Windows.Forms.ToolStripButton()
        Me.TsMarcar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsEditar = New System.Windows.Forms.ToolStripButton()
        Me.TsBorrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsRemesar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsRemesarAgrupados = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsRemesarSeparados = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsContabilizar = New System.Windows.Forms.ToolStripButton()
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
        Me.TBancos = New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos()
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
        Me.LblSeleccionados = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporte = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSeleccionados = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LstRecibos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFactura = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClFechaEmision = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClFechaVcto = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClTipo = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClProveedor = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClNombreFiscal = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClCuentaIBAN = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClImporteTotal = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClImportePdte = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClFPago = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClTipoRecibo = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ClObservaciones = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1.SuspendLayout
        Me.SuspendLayout
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsBuscar, Me.TsMarcar, Me.ToolStripSeparator1, Me.TsEditar, Me.TsBorrar, Me.ToolStripSeparator2, Me.TsRemesar, Me.TsContabilizar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(4, 0, 1, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1128, 31)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TsBuscar
        '
        Me.TsBuscar.Image = My.Resources.Resources.Magnify
        Me.TsBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBuscar.Name = "TsBuscar"
        Me.TsBuscar.Size = New System.Drawing.Size(70, 28)
        Me.TsBuscar.Text = "Buscar"
        Me.TsBuscar.ToolTipText = "Descarta la búsqueda actual y realiza una nueva (F3)"
        '
        'TsMarcar
        '
        Me.TsMarcar.Image = My.Resources.Resources.CheckBoxes
        Me.TsMarcar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsMarcar.Name = "TsMarcar"
        Me.TsMarcar.Size = New System.Drawing.Size(124, 28)
        Me.TsMarcar.Text = "Seleccionar Todo"
        Me.TsMarcar.ToolTipText = "Marca (o desmarca) todos los recibos incluidos en el listado"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsEditar
        '
        Me.TsEditar.Enabled = false
        Me.TsEditar.Image = My.Resources.Resources.[Edit]
        Me.TsEditar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEditar.Name = "TsEditar"
        Me.TsEditar.Size = New System.Drawing.Size(104, 28)
        Me.TsEditar.Text = "Editar Recibo"
        Me.TsEditar.ToolTipText = "Muestra la ventana de edición de recibos para el recibo seleccionado (F2)"
        '
        'TsBorrar
        '
        Me.TsBorrar.Enabled = false
        Me.TsBorrar.Image = My.Resources.Resources.delete
        Me.TsBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBorrar.Name = "TsBorrar"
        Me.TsBorrar.Size = New System.Drawing.Size(111, 28)
        Me.TsBorrar.Text = "Borrar Recibos"
        Me.TsBorrar.ToolTipText = "Borra los recibos de cobro seleccionados de forma permanente (F12)."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Ojo, los recibos vincul"& _ 
            "ados a una factura de venta no pueden ser borrados."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsRemesar
        '
        Me.TsRemesar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsRemesarAgrupados, Me.TsRemesarSeparados})
        Me.TsRemesar.Enabled = false
        Me.TsRemesar.Image = My.Resources.Resources.Send_Money
        Me.TsRemesar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRemesar.Name = "TsRemesar"
        Me.TsRemesar.Size = New System.Drawing.Size(157, 28)
        Me.TsRemesar.Text = "Generar Transferencia"
        Me.TsRemesar.ToolTipText = "Genera una nueva Transferencia de pagos a partir de los recibos seleccionados en "& _ 
            "el listado (F5)"
        '
        'TsRemesarAgrupados
        '
        Me.TsRemesarAgrupados.Name = "TsRemesarAgrupados"
        Me.TsRemesarAgrupados.Size = New System.Drawing.Size(158, 22)
        Me.TsRemesarAgrupados.Text = "Agrupar recibos"
        '
        'TsRemesarSeparados
        '
        Me.TsRemesarSeparados.Name = "TsRemesarSeparados"
        Me.TsRemesarSeparados.Size = New System.Drawing.Size(158, 22)
        Me.TsRemesarSeparados.Text = "NO agrupar"
        '
        'TsContabilizar
        '
        Me.TsContabilizar.Enabled = false
        Me.TsContabilizar.Image = My.Resources.Resources.Contabilizar
        Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsContabilizar.Name = "TsContabilizar"
        Me.TsContabilizar.Size = New System.Drawing.Size(142, 28)
        Me.TsContabilizar.Text = "Contabilizar Recibos"
        Me.TsContabilizar.ToolTipText = "Contabiliza los recibos seleccionados en el listado (SHIFT + F5)"
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3,Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30,Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'TBancos
        '
        Me.TBancos.MaxIdLenght = CType(4,Byte)
        Me.TBancos.QuickMaxRegisters = CType(30,Short)
        Me.TBancos.SearchKey = "GestionCobros"
        Me.TBancos.TableName = "Bancos"
        '
        'TProveedores
        '
        Me.TProveedores.MaxIdLenght = CType(6,Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30,Short)
        Me.TProveedores.TableName = "Proveedores"
        '
        'LblSeleccionados
        '
        Me.LblSeleccionados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LblSeleccionados.BackColor = System.Drawing.SystemColors.Control
        Me.LblSeleccionados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblSeleccionados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeleccionados.Location = New System.Drawing.Point(617, 407)
        Me.LblSeleccionados.Name = "LblSeleccionados"
        Me.LblSeleccionados.Size = New System.Drawing.Size(146, 20)
        Me.LblSeleccionados.TabIndex = 2
        Me.LblSeleccionados.Text = "Recibos seleccionados"
        Me.LblSeleccionados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblSeleccionados.ThemeEnabled = false
        '
        'LblImporte
        '
        Me.LblImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(842, 407)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(146, 20)
        Me.LblImporte.TabIndex = 4
        Me.LblImporte.Text = "Importe seleccionado"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporte.ThemeEnabled = false
        '
        'TxtSeleccionados
        '
        Me.TxtSeleccionados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TxtSeleccionados.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSeleccionados.DataBaseField = ""
        Me.TxtSeleccionados.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtSeleccionados.Decimals = CType(0,Byte)
        Me.TxtSeleccionados.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSeleccionados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtSeleccionados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeleccionados.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtSeleccionados.Location = New System.Drawing.Point(769, 407)
        Me.TxtSeleccionados.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtSeleccionados.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtSeleccionados.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtSeleccionados.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtSeleccionados.Name = "TxtSeleccionados"
        Me.TxtSeleccionados.ReadOnly = true
        Me.TxtSeleccionados.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtSeleccionados.Size = New System.Drawing.Size(67, 20)
        Me.TxtSeleccionados.TabIndex = 3
        Me.TxtSeleccionados.TabStop = false
        Me.TxtSeleccionados.Text = "0"
        Me.TxtSeleccionados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSeleccionados.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtImporte
        '
        Me.TxtImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TxtImporte.BackColor = System.Drawing.SystemColors.Control
        Me.TxtImporte.DataBaseField = ""
        Me.TxtImporte.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporte.Decimals = CType(2,Byte)
        Me.TxtImporte.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.Location = New System.Drawing.Point(994, 407)
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = true
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtImporte.Size = New System.Drawing.Size(122, 20)
        Me.TxtImporte.TabIndex = 5
        Me.TxtImporte.TabStop = false
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LstRecibos
        '
        Me.LstRecibos.AllowRemove = false
        Me.LstRecibos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right,System.Windows.Forms.AnchorStyles)
        Me.LstRecibos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFactura, Me.ClFechaEmision, Me.ClFechaVcto, Me.ClTipo, Me.ClProveedor, Me.ClNombreFiscal, Me.ClCuentaIBAN, Me.ClImporteTotal, Me.ClImportePdte, Me.ClFPago, Me.ClTipoRecibo, Me.ClObservaciones})
        Me.LstRecibos.FullRowSelect = true
        Me.LstRecibos.HideSelection = false
        Me.LstRecibos.Location = New System.Drawing.Point(12, 34)
        Me.LstRecibos.Name = "LstRecibos"
        Me.LstRecibos.Size = New System.Drawing.Size(1104, 367)
        Me.LstRecibos.TabIndex = 1
        Me.LstRecibos.UseCompatibleStateImageBehavior = false
        Me.LstRecibos.View = System.Windows.Forms.View.Details
        Me.LstRecibos.VirtualCheckBoxes = true
        Me.LstRecibos.VirtualMode = true
        Me.LstRecibos.SetHeaderToolTip(Me.ClFactura, "")
        Me.LstRecibos.SetSortDataType(Me.ClFactura, "String")
        Me.ClFactura.Text = "Nº Factura"
        Me.ClFactura.Width = 72
        Me.LstRecibos.SetHeaderToolTip(Me.ClFechaEmision, "")
        Me.LstRecibos.SetSortDataType(Me.ClFechaEmision, "DateTime")
        Me.ClFechaEmision.Text = "Fecha Emisión"
        Me.ClFechaEmision.Width = 84
        Me.LstRecibos.SetHeaderToolTip(Me.ClFechaVcto, "")
        Me.LstRecibos.SetSortDataType(Me.ClFechaVcto, "DateTime")
        Me.ClFechaVcto.Text = "Fecha Vcto."
        Me.ClFechaVcto.Width = 73
        Me.LstRecibos.SetHeaderToolTip(Me.ClTipo, "")
        Me.LstRecibos.SetSortDataType(Me.ClTipo, "String")
        Me.ClTipo.Text = "Tipo"
        Me.LstRecibos.SetHeaderToolTip(Me.ClProveedor, "")
        Me.LstRecibos.SetSortDataType(Me.ClProveedor, "String")
        Me.ClProveedor.Text = "Número"
        Me.LstRecibos.SetHeaderToolTip(Me.ClNombreFiscal, "")
        Me.LstRecibos.SetSortDataType(Me.ClNombreFiscal, "String")
        Me.ClNombreFiscal.Text = "Nombre Fiscal"
        Me.ClNombreFiscal.Width = 92
        Me.LstRecibos.SetHeaderToolTip(Me.ClCuentaIBAN, "")
        Me.LstRecibos.SetSortDataType(Me.ClCuentaIBAN, "String")
        Me.ClCuentaIBAN.Text = "Cuenta IBAN"
        Me.ClCuentaIBAN.Width = 82
        Me.LstRecibos.SetHeaderToolTip(Me.ClImporteTotal, "")
        Me.LstRecibos.SetSortDataType(Me.ClImporteTotal, "Decimal")
        Me.ClImporteTotal.Text = "Importe Total"
        Me.ClImporteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClImporteTotal.Width = 76
        Me.LstRecibos.SetHeaderToolTip(Me.ClImportePdte, "")
        Me.LstRecibos.SetSortDataType(Me.ClImportePdte, "Decimal")
        Me.ClImportePdte.Text = "Importe Pdte."
        Me.ClImportePdte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClImportePdte.Width = 79
        Me.LstRecibos.SetHeaderToolTip(Me.ClFPago, "")
        Me.LstRecibos.SetSortDataType(Me.ClFPago, "String")
        Me.ClFPago.Text = "Forma Pago"
        Me.LstRecibos.SetHeaderToolTip(Me.ClTipoRecibo, "")
        Me.LstRecibos.SetSortDataType(Me.ClTipoRecibo, "String")
        Me.ClTipoRecibo.Text = "Tipo Recibo"
        Me.ClTipoRecibo.Width = 79
        Me.LstRecibos.SetHeaderToolTip(Me.ClObservaciones, "Observaciones del Recibo de Pago")
        Me.LstRecibos.SetSortDataType(Me.ClObservaciones, "String")
        Me.ClObservaciones.Text = "Observaciones"
        Me.ClObservaciones.Width = 104
        '
        'FrmGestionPagos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = true
        Me.AutoScrollMinSize = New System.Drawing.Size(700, 300)
        Me.ClientSize = New System.Drawing.Size(1128, 439)
        Me.Controls.Add(Me.LblSeleccionados)
        Me.Controls.Add(Me.LblImporte)
        Me.Controls.Add(Me.TxtSeleccionados)
        Me.Controls.Add(Me.TxtImporte)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.LstRecibos)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "FrmGestionPagos"
        Me.Text = "Gestión de pagos"
        Me.ToolStrip1.ResumeLayout(false)
        Me.ToolStrip1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents LstRecibos As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TsBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsMarcar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxtImporte As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblImporte As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtSeleccionados As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblSeleccionados As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents ClFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFechaEmision As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFechaVcto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombreFiscal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClCuentaIBAN As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClTipoRecibo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImporteTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImportePdte As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFPago As System.Windows.Forms.ColumnHeader
    Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
    Friend WithEvents TBancos As FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
    Friend WithEvents ClTipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
    Friend WithEvents TsRemesar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsRemesarAgrupados As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsRemesarSeparados As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClObservaciones As System.Windows.Forms.ColumnHeader
End Class
End Namespace
