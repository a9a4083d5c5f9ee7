Namespace Movimientos.Tesoreria
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FrmCompensacionRecibos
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

        ' NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
        ' Se puede modificar usando el Diseñador de Windows Forms.  
        ' No lo modifique con el editor de código.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCompensacionRecibos))
            Me.MainToolStip = New System.Windows.Forms.ToolStrip()
            Me.CmdBuscar = New System.Windows.Forms.ToolStripButton()
            Me.CmdCompensar = New System.Windows.Forms.ToolStripButton()
            Me.CmdCancelar = New System.Windows.Forms.ToolStripButton()
            Me.MainLayaut = New System.Windows.Forms.TableLayoutPanel()
            Me.LblCobros = New FENLEREN.Windows.BaseControls.DgvTitle()
            Me.LvRPago = New FENLEREN.Windows.BaseControls.ListView()
            Me.ClRPagoRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClRPagoTipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClRPagoProv = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClRPagoFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClRPagoFFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClRPagoFVto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClRPagoImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClRPagoPendiente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClRPagoObs = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.LblPagos = New FENLEREN.Windows.BaseControls.DgvTitle()
            Me.LvRCobro = New FENLEREN.Windows.BaseControls.ListView()
            Me.ClRCobroRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.CLRCobroCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.CLRCobroFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.CLRCobroFFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.CLRCobroFVencimiento = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.CLRCobroImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.CLRCobroPendiente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.CLRCobroObs = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.LvCliProv = New FENLEREN.Windows.BaseControls.ListView()
            Me.ClCliProvCodigo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClCliProvTipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClCliProvNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClCliProvNombreF = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClCliProvPoblacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClTlf = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClCliProvMovil = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.LblListaClientesProv = New FENLEREN.Windows.BaseControls.DgvTitle()
            Me.LblNifCompensar = New FENLEREN.Windows.BaseControls.DgvTitle()
            Me.LvNif = New FENLEREN.Windows.BaseControls.ListView()
            Me.ClNif = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.ClNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.LblTPendCobroSelec = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtTPendCobroSelec = New FENLEREN.Windows.BaseControls.NumericTextBox()
            Me.TxtTPendCobro = New FENLEREN.Windows.BaseControls.NumericTextBox()
            Me.LblTPendCobro = New FENLEREN.Windows.BaseControls.Label()
            Me.Panel2 = New System.Windows.Forms.Panel()
            Me.LblTPagoSelec = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtTPendPagoSelec = New FENLEREN.Windows.BaseControls.NumericTextBox()
            Me.TxtTPendPago = New FENLEREN.Windows.BaseControls.NumericTextBox()
            Me.LblTPago = New FENLEREN.Windows.BaseControls.Label()
            Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.MainToolStip.SuspendLayout()
            Me.MainLayaut.SuspendLayout()
            Me.Panel1.SuspendLayout()
            Me.Panel2.SuspendLayout()
            CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'MainToolStip
            '
            Me.MainToolStip.GripStyle = System.Windows.Forms.ToolStripGripStyle.[Hidden]
            Me.MainToolStip.ImageScalingSize = New System.Drawing.Size(24, 24)
            Me.MainToolStip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdBuscar, Me.CmdCompensar, Me.CmdCancelar})
            Me.MainToolStip.Location = New System.Drawing.Point(0, 0)
            Me.MainToolStip.Name = "MainToolStip"
            Me.MainToolStip.Size = New System.Drawing.Size(1317, 31)
            Me.MainToolStip.TabIndex = 0
            Me.MainToolStip.Text = "ToolStrip1"
            '
            'CmdBuscar
            '
            Me.CmdBuscar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            Me.CmdBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.CmdBuscar.Name = "CmdBuscar"
            Me.CmdBuscar.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
            Me.CmdBuscar.Size = New System.Drawing.Size(78, 28)
            Me.CmdBuscar.Text = " Buscar"
            Me.CmdBuscar.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
            Me.CmdBuscar.ToolTipText = "Buscar Recibos (F3)"
            '
            'CmdCompensar
            '
            Me.CmdCompensar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tesoreria
            Me.CmdCompensar.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.CmdCompensar.Name = "CmdCompensar"
            Me.CmdCompensar.Size = New System.Drawing.Size(99, 28)
            Me.CmdCompensar.Text = " Compensar"
            Me.CmdCompensar.ToolTipText = "Ejecutar Compensación (F5)"
            '
            'CmdCancelar
            '
            Me.CmdCancelar.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
            Me.CmdCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.CmdCancelar.Name = "CmdCancelar"
            Me.CmdCancelar.Size = New System.Drawing.Size(126, 28)
            Me.CmdCancelar.Text = " Cierra la ventana"
            '
            'MainLayaut
            '
            Me.MainLayaut.ColumnCount = 2
            Me.MainLayaut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
            Me.MainLayaut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.MainLayaut.Controls.Add(Me.LblCobros, 1, 2)
            Me.MainLayaut.Controls.Add(Me.LvRPago, 1, 6)
            Me.MainLayaut.Controls.Add(Me.LblPagos, 1, 5)
            Me.MainLayaut.Controls.Add(Me.LvRCobro, 1, 3)
            Me.MainLayaut.Controls.Add(Me.LvCliProv, 1, 1)
            Me.MainLayaut.Controls.Add(Me.LblListaClientesProv, 1, 0)
            Me.MainLayaut.Controls.Add(Me.LblNifCompensar, 0, 0)
            Me.MainLayaut.Controls.Add(Me.LvNif, 0, 1)
            Me.MainLayaut.Controls.Add(Me.Panel1, 1, 4)
            Me.MainLayaut.Controls.Add(Me.Panel2, 1, 7)
            Me.MainLayaut.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainLayaut.Location = New System.Drawing.Point(0, 31)
            Me.MainLayaut.Name = "MainLayaut"
            Me.MainLayaut.RowCount = 8
            Me.MainLayaut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.MainLayaut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
            Me.MainLayaut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.MainLayaut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
            Me.MainLayaut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
            Me.MainLayaut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.MainLayaut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
            Me.MainLayaut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
            Me.MainLayaut.Size = New System.Drawing.Size(1317, 620)
            Me.MainLayaut.TabIndex = 0
            '
            'LblCobros
            '
            Me.LblCobros.AutoSize = True
            Me.LblCobros.BackColor = System.Drawing.Color.LightGreen
            Me.LblCobros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblCobros.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCobros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblCobros.ForeColor = System.Drawing.Color.Navy
            Me.LblCobros.Location = New System.Drawing.Point(303, 120)
            Me.LblCobros.Name = "LblCobros"
            Me.LblCobros.Size = New System.Drawing.Size(1011, 20)
            Me.LblCobros.TabIndex = 2
            Me.LblCobros.Text = "Recibos de COBRO pendientes de pago"
            Me.LblCobros.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LvRPago
            '
            Me.LvRPago.AllowRemove = False
            Me.LvRPago.CheckBoxes = True
            Me.LvRPago.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRPagoRecibo, Me.ClRPagoTipo, Me.ClRPagoProv, Me.ClRPagoFactura, Me.ClRPagoFFactura, Me.ClRPagoFVto, Me.ClRPagoImporte, Me.ClRPagoPendiente, Me.ClRPagoObs})
            Me.LvRPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LvRPago.FullRowSelect = True
            Me.LvRPago.HideSelection = False
            Me.LvRPago.Location = New System.Drawing.Point(303, 393)
            Me.LvRPago.Name = "LvRPago"
            Me.LvRPago.Size = New System.Drawing.Size(1011, 194)
            Me.LvRPago.TabIndex = 4
            Me.LvRPago.UseCompatibleStateImageBehavior = False
            Me.LvRPago.View = System.Windows.Forms.View.Details
            Me.LvRPago.VirtualCheckBoxes = True
            Me.LvRPago.VirtualMode = True
            '
            'ClRPagoRecibo
            '
            Me.LvRPago.SetHeaderToolTip(Me.ClRPagoRecibo, "")
            Me.LvRPago.SetSortDataType(Me.ClRPagoRecibo, "String")
            Me.ClRPagoRecibo.Tag = "Resources:RecibosPago.ID"
            Me.ClRPagoRecibo.Text = "Nº Recibo"
            Me.ClRPagoRecibo.Width = 110
            '
            'ClRPagoTipo
            '
            Me.LvRPago.SetHeaderToolTip(Me.ClRPagoTipo, "")
            Me.LvRPago.SetSortDataType(Me.ClRPagoTipo, "String")
            Me.ClRPagoTipo.Tag = "Resources:Proveedores.EsAcreedor"
            Me.ClRPagoTipo.Text = "Tipo"
            Me.ClRPagoTipo.Width = 90
            '
            'ClRPagoProv
            '
            Me.LvRPago.SetHeaderToolTip(Me.ClRPagoProv, "")
            Me.LvRPago.SetSortDataType(Me.ClRPagoProv, "String")
            Me.ClRPagoProv.Tag = "Resources:RecibosPago.Proveedor"
            Me.ClRPagoProv.Text = "Proveedor"
            Me.ClRPagoProv.Width = 100
            '
            'ClRPagoFactura
            '
            Me.LvRPago.SetHeaderToolTip(Me.ClRPagoFactura, "")
            Me.LvRPago.SetSortDataType(Me.ClRPagoFactura, "String")
            Me.ClRPagoFactura.Tag = "Resources:RecibosPago.Factura"
            Me.ClRPagoFactura.Text = "Nº Factura"
            Me.ClRPagoFactura.Width = 110
            '
            'ClRPagoFFactura
            '
            Me.LvRPago.SetHeaderToolTip(Me.ClRPagoFFactura, "")
            Me.LvRPago.SetSortDataType(Me.ClRPagoFFactura, "String")
            Me.ClRPagoFFactura.Tag = "Resources:RecibosPago.FechaEmision"
            Me.ClRPagoFFactura.Text = "Fecha Fra."
            Me.ClRPagoFFactura.Width = 80
            '
            'ClRPagoFVto
            '
            Me.LvRPago.SetHeaderToolTip(Me.ClRPagoFVto, "")
            Me.LvRPago.SetSortDataType(Me.ClRPagoFVto, "String")
            Me.ClRPagoFVto.Tag = "Resources:RecibosPago.FechaVcto"
            Me.ClRPagoFVto.Text = "Fecha Vto."
            Me.ClRPagoFVto.Width = 80
            '
            'ClRPagoImporte
            '
            Me.LvRPago.SetHeaderToolTip(Me.ClRPagoImporte, "")
            Me.LvRPago.SetSortDataType(Me.ClRPagoImporte, "String")
            Me.ClRPagoImporte.Tag = "ResourcesNoFormat:RecibosPago.Importe"
            Me.ClRPagoImporte.Text = "Pendiente"
            Me.ClRPagoImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.ClRPagoImporte.Width = 90
            '
            'ClRPagoPendiente
            '
            Me.LvRPago.SetHeaderToolTip(Me.ClRPagoPendiente, "")
            Me.LvRPago.SetSortDataType(Me.ClRPagoPendiente, "String")
            Me.ClRPagoPendiente.Tag = "ResourcesNoFormat:RecibosPago.Pendiente"
            Me.ClRPagoPendiente.Text = "Pendiente"
            Me.ClRPagoPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.ClRPagoPendiente.Width = 90
            '
            'ClRPagoObs
            '
            Me.LvRPago.SetHeaderToolTip(Me.ClRPagoObs, "")
            Me.LvRPago.SetSortDataType(Me.ClRPagoObs, "String")
            Me.ClRPagoObs.Tag = "Resources:RecibosPago.Observaciones"
            Me.ClRPagoObs.Text = "Observaciones"
            Me.ClRPagoObs.Width = 220
            '
            'LblPagos
            '
            Me.LblPagos.AutoSize = True
            Me.LblPagos.BackColor = System.Drawing.Color.LightGreen
            Me.LblPagos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblPagos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblPagos.ForeColor = System.Drawing.Color.Navy
            Me.LblPagos.Location = New System.Drawing.Point(303, 370)
            Me.LblPagos.Name = "LblPagos"
            Me.LblPagos.Size = New System.Drawing.Size(1011, 20)
            Me.LblPagos.TabIndex = 3
            Me.LblPagos.Text = "Recibos de PAGO pendientes de pago"
            Me.LblPagos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LvRCobro
            '
            Me.LvRCobro.AllowRemove = False
            Me.LvRCobro.CheckBoxes = True
            Me.LvRCobro.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRCobroRecibo, Me.CLRCobroCliente, Me.CLRCobroFactura, Me.CLRCobroFFactura, Me.CLRCobroFVencimiento, Me.CLRCobroImporte, Me.CLRCobroPendiente, Me.CLRCobroObs})
            Me.LvRCobro.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LvRCobro.FullRowSelect = True
            Me.LvRCobro.HideSelection = False
            Me.LvRCobro.Location = New System.Drawing.Point(303, 143)
            Me.LvRCobro.Name = "LvRCobro"
            Me.LvRCobro.Size = New System.Drawing.Size(1011, 194)
            Me.LvRCobro.TabIndex = 3
            Me.LvRCobro.UseCompatibleStateImageBehavior = False
            Me.LvRCobro.View = System.Windows.Forms.View.Details
            Me.LvRCobro.VirtualCheckBoxes = True
            Me.LvRCobro.VirtualMode = True
            '
            'ClRCobroRecibo
            '
            Me.LvRCobro.SetHeaderToolTip(Me.ClRCobroRecibo, "")
            Me.LvRCobro.SetSortDataType(Me.ClRCobroRecibo, "String")
            Me.ClRCobroRecibo.Tag = "Resources:RecibosCobro.ID"
            Me.ClRCobroRecibo.Text = "Nº Recibo"
            Me.ClRCobroRecibo.Width = 110
            '
            'CLRCobroCliente
            '
            Me.LvRCobro.SetHeaderToolTip(Me.CLRCobroCliente, "")
            Me.LvRCobro.SetSortDataType(Me.CLRCobroCliente, "String")
            Me.CLRCobroCliente.Tag = "Resources:RecibosCobro.Cliente"
            Me.CLRCobroCliente.Text = "Cliente"
            Me.CLRCobroCliente.Width = 110
            '
            'CLRCobroFactura
            '
            Me.LvRCobro.SetHeaderToolTip(Me.CLRCobroFactura, "")
            Me.LvRCobro.SetSortDataType(Me.CLRCobroFactura, "String")
            Me.CLRCobroFactura.Tag = "Resources:RecibosCobro.Factura"
            Me.CLRCobroFactura.Text = "Nº Factura"
            Me.CLRCobroFactura.Width = 110
            '
            'CLRCobroFFactura
            '
            Me.LvRCobro.SetHeaderToolTip(Me.CLRCobroFFactura, "")
            Me.LvRCobro.SetSortDataType(Me.CLRCobroFFactura, "String")
            Me.CLRCobroFFactura.Tag = "Resources:FacturasVenta.Fecha"
            Me.CLRCobroFFactura.Text = "Fecha Fra"
            Me.CLRCobroFFactura.Width = 80
            '
            'CLRCobroFVencimiento
            '
            Me.LvRCobro.SetHeaderToolTip(Me.CLRCobroFVencimiento, "")
            Me.LvRCobro.SetSortDataType(Me.CLRCobroFVencimiento, "String")
            Me.CLRCobroFVencimiento.Tag = "Resources:RecibosCobro.FechaVcto"
            Me.CLRCobroFVencimiento.Text = "Fecha Vto."
            Me.CLRCobroFVencimiento.Width = 80
            '
            'CLRCobroImporte
            '
            Me.LvRCobro.SetHeaderToolTip(Me.CLRCobroImporte, "")
            Me.LvRCobro.SetSortDataType(Me.CLRCobroImporte, "String")
            Me.CLRCobroImporte.Tag = "ResourcesNoFormat:RecibosCobro.Importe"
            Me.CLRCobroImporte.Text = "Importe"
            Me.CLRCobroImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.CLRCobroImporte.Width = 90
            '
            'CLRCobroPendiente
            '
            Me.LvRCobro.SetHeaderToolTip(Me.CLRCobroPendiente, "")
            Me.LvRCobro.SetSortDataType(Me.CLRCobroPendiente, "String")
            Me.CLRCobroPendiente.Tag = "ResourcesNoFormat:RecibosCobro.Pendiente"
            Me.CLRCobroPendiente.Text = "Pendiente"
            Me.CLRCobroPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.CLRCobroPendiente.Width = 90
            '
            'CLRCobroObs
            '
            Me.LvRCobro.SetHeaderToolTip(Me.CLRCobroObs, "")
            Me.LvRCobro.SetSortDataType(Me.CLRCobroObs, "String")
            Me.CLRCobroObs.Tag = "Resources:RecibosCobro.Observaciones"
            Me.CLRCobroObs.Text = "Observaciones"
            Me.CLRCobroObs.Width = 290
            '
            'LvCliProv
            '
            Me.LvCliProv.AllowRemove = False
            Me.LvCliProv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCliProvCodigo, Me.ClCliProvTipo, Me.ClCliProvNombre, Me.ClCliProvNombreF, Me.ClCliProvPoblacion, Me.ClTlf, Me.ClCliProvMovil})
            Me.LvCliProv.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LvCliProv.FullRowSelect = True
            Me.LvCliProv.HideSelection = False
            Me.LvCliProv.Location = New System.Drawing.Point(303, 23)
            Me.LvCliProv.Name = "LvCliProv"
            Me.LvCliProv.Size = New System.Drawing.Size(1011, 94)
            Me.LvCliProv.TabIndex = 2
            Me.LvCliProv.UseCompatibleStateImageBehavior = False
            Me.LvCliProv.View = System.Windows.Forms.View.Details
            Me.LvCliProv.VirtualMode = True
            '
            'ClCliProvCodigo
            '
            Me.LvCliProv.SetHeaderToolTip(Me.ClCliProvCodigo, "")
            Me.LvCliProv.SetSortDataType(Me.ClCliProvCodigo, "String")
            Me.ClCliProvCodigo.Text = "Código"
            Me.ClCliProvCodigo.Width = 80
            '
            'ClCliProvTipo
            '
            Me.LvCliProv.SetHeaderToolTip(Me.ClCliProvTipo, "")
            Me.LvCliProv.SetSortDataType(Me.ClCliProvTipo, "String")
            Me.ClCliProvTipo.Text = "Tipo"
            Me.ClCliProvTipo.Width = 80
            '
            'ClCliProvNombre
            '
            Me.LvCliProv.SetHeaderToolTip(Me.ClCliProvNombre, "")
            Me.LvCliProv.SetSortDataType(Me.ClCliProvNombre, "String")
            Me.ClCliProvNombre.Text = "Nombre Comercial"
            Me.ClCliProvNombre.Width = 220
            '
            'ClCliProvNombreF
            '
            Me.LvCliProv.SetHeaderToolTip(Me.ClCliProvNombreF, "")
            Me.LvCliProv.SetSortDataType(Me.ClCliProvNombreF, "String")
            Me.ClCliProvNombreF.Text = "Nombre Fiscal"
            Me.ClCliProvNombreF.Width = 220
            '
            'ClCliProvPoblacion
            '
            Me.LvCliProv.SetHeaderToolTip(Me.ClCliProvPoblacion, "")
            Me.LvCliProv.SetSortDataType(Me.ClCliProvPoblacion, "String")
            Me.ClCliProvPoblacion.Text = "Poblacion"
            Me.ClCliProvPoblacion.Width = 150
            '
            'ClTlf
            '
            Me.LvCliProv.SetHeaderToolTip(Me.ClTlf, "")
            Me.LvCliProv.SetSortDataType(Me.ClTlf, "String")
            Me.ClTlf.Text = "Teléfono"
            Me.ClTlf.Width = 120
            '
            'ClCliProvMovil
            '
            Me.LvCliProv.SetHeaderToolTip(Me.ClCliProvMovil, "")
            Me.LvCliProv.SetSortDataType(Me.ClCliProvMovil, "String")
            Me.ClCliProvMovil.Text = "Móvil"
            Me.ClCliProvMovil.Width = 100
            '
            'LblListaClientesProv
            '
            Me.LblListaClientesProv.AutoSize = True
            Me.LblListaClientesProv.BackColor = System.Drawing.Color.LightGreen
            Me.LblListaClientesProv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblListaClientesProv.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblListaClientesProv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblListaClientesProv.ForeColor = System.Drawing.Color.Navy
            Me.LblListaClientesProv.Location = New System.Drawing.Point(303, 0)
            Me.LblListaClientesProv.Name = "LblListaClientesProv"
            Me.LblListaClientesProv.Size = New System.Drawing.Size(1011, 20)
            Me.LblListaClientesProv.TabIndex = 2
            Me.LblListaClientesProv.Text = "Clientes y Proveedores que tienen este NIF"
            Me.LblListaClientesProv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LblNifCompensar
            '
            Me.LblNifCompensar.AutoSize = True
            Me.LblNifCompensar.BackColor = System.Drawing.Color.LightGreen
            Me.LblNifCompensar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblNifCompensar.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNifCompensar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblNifCompensar.ForeColor = System.Drawing.Color.Navy
            Me.LblNifCompensar.Location = New System.Drawing.Point(3, 0)
            Me.LblNifCompensar.Name = "LblNifCompensar"
            Me.LblNifCompensar.Size = New System.Drawing.Size(294, 20)
            Me.LblNifCompensar.TabIndex = 0
            Me.LblNifCompensar.Text = "NIF A Compensar"
            Me.LblNifCompensar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LvNif
            '
            Me.LvNif.AllowRemove = False
            Me.LvNif.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClNif, Me.ClNombre})
            Me.LvNif.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LvNif.FullRowSelect = True
            Me.LvNif.HideSelection = False
            Me.LvNif.Location = New System.Drawing.Point(3, 23)
            Me.LvNif.Name = "LvNif"
            Me.MainLayaut.SetRowSpan(Me.LvNif, 7)
            Me.LvNif.Size = New System.Drawing.Size(294, 594)
            Me.LvNif.TabIndex = 1
            Me.LvNif.UseCompatibleStateImageBehavior = False
            Me.LvNif.View = System.Windows.Forms.View.Details
            Me.LvNif.VirtualMode = True
            '
            'ClNif
            '
            Me.LvNif.SetHeaderToolTip(Me.ClNif, "")
            Me.LvNif.SetSortDataType(Me.ClNif, "String")
            Me.ClNif.Text = "NIF/CIF"
            Me.ClNif.Width = 96
            '
            'ClNombre
            '
            Me.LvNif.SetHeaderToolTip(Me.ClNombre, "")
            Me.LvNif.SetSortDataType(Me.ClNombre, "String")
            Me.ClNombre.Text = "Nombre"
            Me.ClNombre.Width = 300
            '
            'Panel1
            '
            Me.Panel1.Controls.Add(Me.LblTPendCobroSelec)
            Me.Panel1.Controls.Add(Me.TxtTPendCobroSelec)
            Me.Panel1.Controls.Add(Me.TxtTPendCobro)
            Me.Panel1.Controls.Add(Me.LblTPendCobro)
            Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Panel1.Location = New System.Drawing.Point(300, 340)
            Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.Size = New System.Drawing.Size(1017, 30)
            Me.Panel1.TabIndex = 5
            '
            'LblTPendCobroSelec
            '
            Me.LblTPendCobroSelec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.LblTPendCobroSelec.AutoSize = True
            Me.LblTPendCobroSelec.BackColor = System.Drawing.SystemColors.Control
            Me.LblTPendCobroSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTPendCobroSelec.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTPendCobroSelec.Location = New System.Drawing.Point(621, 7)
            Me.LblTPendCobroSelec.Name = "LblTPendCobroSelec"
            Me.LblTPendCobroSelec.Size = New System.Drawing.Size(99, 13)
            Me.LblTPendCobroSelec.TabIndex = 3
            Me.LblTPendCobroSelec.Text = "Total Seleccionado"
            Me.LblTPendCobroSelec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtTPendCobroSelec
            '
            Me.TxtTPendCobroSelec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TxtTPendCobroSelec.BackColor = System.Drawing.SystemColors.Control
            Me.TxtTPendCobroSelec.DataBaseField = ""
            Me.TxtTPendCobroSelec.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtTPendCobroSelec.Decimals = CType(2, Byte)
            Me.TxtTPendCobroSelec.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtTPendCobroSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTPendCobroSelec.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTPendCobroSelec.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtTPendCobroSelec.Location = New System.Drawing.Point(726, 4)
            Me.TxtTPendCobroSelec.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
            Me.TxtTPendCobroSelec.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
            Me.TxtTPendCobroSelec.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtTPendCobroSelec.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
            Me.TxtTPendCobroSelec.Name = "TxtTPendCobroSelec"
            Me.TxtTPendCobroSelec.ReadOnly = True
            Me.TxtTPendCobroSelec.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtTPendCobroSelec.Size = New System.Drawing.Size(94, 20)
            Me.TxtTPendCobroSelec.TabIndex = 1
            Me.TxtTPendCobroSelec.TabStop = False
            Me.TxtTPendCobroSelec.Text = "0,00"
            Me.TxtTPendCobroSelec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.TxtTPendCobroSelec.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'TxtTPendCobro
            '
            Me.TxtTPendCobro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TxtTPendCobro.BackColor = System.Drawing.SystemColors.Control
            Me.TxtTPendCobro.DataBaseField = ""
            Me.TxtTPendCobro.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtTPendCobro.Decimals = CType(2, Byte)
            Me.TxtTPendCobro.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtTPendCobro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTPendCobro.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTPendCobro.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtTPendCobro.Location = New System.Drawing.Point(920, 4)
            Me.TxtTPendCobro.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
            Me.TxtTPendCobro.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
            Me.TxtTPendCobro.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtTPendCobro.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
            Me.TxtTPendCobro.Name = "TxtTPendCobro"
            Me.TxtTPendCobro.ReadOnly = True
            Me.TxtTPendCobro.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtTPendCobro.Size = New System.Drawing.Size(94, 20)
            Me.TxtTPendCobro.TabIndex = 0
            Me.TxtTPendCobro.TabStop = False
            Me.TxtTPendCobro.Text = "0,00"
            Me.TxtTPendCobro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.TxtTPendCobro.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'LblTPendCobro
            '
            Me.LblTPendCobro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.LblTPendCobro.AutoSize = True
            Me.LblTPendCobro.BackColor = System.Drawing.SystemColors.Control
            Me.LblTPendCobro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTPendCobro.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTPendCobro.Location = New System.Drawing.Point(832, 7)
            Me.LblTPendCobro.Name = "LblTPendCobro"
            Me.LblTPendCobro.Size = New System.Drawing.Size(82, 13)
            Me.LblTPendCobro.TabIndex = 2
            Me.LblTPendCobro.Text = "Total Pendiente"
            Me.LblTPendCobro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Panel2
            '
            Me.Panel2.Controls.Add(Me.LblTPagoSelec)
            Me.Panel2.Controls.Add(Me.TxtTPendPagoSelec)
            Me.Panel2.Controls.Add(Me.TxtTPendPago)
            Me.Panel2.Controls.Add(Me.LblTPago)
            Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Panel2.Location = New System.Drawing.Point(300, 590)
            Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
            Me.Panel2.Name = "Panel2"
            Me.Panel2.Size = New System.Drawing.Size(1017, 30)
            Me.Panel2.TabIndex = 7
            '
            'LblTPagoSelec
            '
            Me.LblTPagoSelec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.LblTPagoSelec.AutoSize = True
            Me.LblTPagoSelec.BackColor = System.Drawing.SystemColors.Control
            Me.LblTPagoSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTPagoSelec.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTPagoSelec.Location = New System.Drawing.Point(624, 7)
            Me.LblTPagoSelec.Name = "LblTPagoSelec"
            Me.LblTPagoSelec.Size = New System.Drawing.Size(99, 13)
            Me.LblTPagoSelec.TabIndex = 3
            Me.LblTPagoSelec.Text = "Total Seleccionado"
            Me.LblTPagoSelec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtTPendPagoSelec
            '
            Me.TxtTPendPagoSelec.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TxtTPendPagoSelec.BackColor = System.Drawing.SystemColors.Control
            Me.TxtTPendPagoSelec.DataBaseField = ""
            Me.TxtTPendPagoSelec.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtTPendPagoSelec.Decimals = CType(2, Byte)
            Me.TxtTPendPagoSelec.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtTPendPagoSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTPendPagoSelec.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTPendPagoSelec.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtTPendPagoSelec.Location = New System.Drawing.Point(729, 4)
            Me.TxtTPendPagoSelec.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
            Me.TxtTPendPagoSelec.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
            Me.TxtTPendPagoSelec.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtTPendPagoSelec.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
            Me.TxtTPendPagoSelec.Name = "TxtTPendPagoSelec"
            Me.TxtTPendPagoSelec.ReadOnly = True
            Me.TxtTPendPagoSelec.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtTPendPagoSelec.Size = New System.Drawing.Size(94, 20)
            Me.TxtTPendPagoSelec.TabIndex = 1
            Me.TxtTPendPagoSelec.TabStop = False
            Me.TxtTPendPagoSelec.Text = "0,00"
            Me.TxtTPendPagoSelec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.TxtTPendPagoSelec.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'TxtTPendPago
            '
            Me.TxtTPendPago.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TxtTPendPago.BackColor = System.Drawing.SystemColors.Control
            Me.TxtTPendPago.DataBaseField = ""
            Me.TxtTPendPago.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtTPendPago.Decimals = CType(2, Byte)
            Me.TxtTPendPago.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtTPendPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTPendPago.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTPendPago.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtTPendPago.Location = New System.Drawing.Point(920, 4)
            Me.TxtTPendPago.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
            Me.TxtTPendPago.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
            Me.TxtTPendPago.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtTPendPago.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
            Me.TxtTPendPago.Name = "TxtTPendPago"
            Me.TxtTPendPago.ReadOnly = True
            Me.TxtTPendPago.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtTPendPago.Size = New System.Drawing.Size(94, 20)
            Me.TxtTPendPago.TabIndex = 0
            Me.TxtTPendPago.TabStop = False
            Me.TxtTPendPago.Text = "0,00"
            Me.TxtTPendPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.TxtTPendPago.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'LblTPago
            '
            Me.LblTPago.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.LblTPago.AutoSize = True
            Me.LblTPago.BackColor = System.Drawing.SystemColors.Control
            Me.LblTPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTPago.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTPago.Location = New System.Drawing.Point(832, 7)
            Me.LblTPago.Name = "LblTPago"
            Me.LblTPago.Size = New System.Drawing.Size(82, 13)
            Me.LblTPago.TabIndex = 2
            Me.LblTPago.Text = "Total Pendiente"
            Me.LblTPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ErrorProvider
            '
            Me.ErrorProvider.ContainerControl = Me
            '
            'FrmCompensacionRecibos
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(1317, 651)
            Me.Controls.Add(Me.MainLayaut)
            Me.Controls.Add(Me.MainToolStip)
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.Name = "FrmCompensacionRecibos"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Compensacion Recibos"
            Me.MainToolStip.ResumeLayout(False)
            Me.MainToolStip.PerformLayout()
            Me.MainLayaut.ResumeLayout(False)
            Me.MainLayaut.PerformLayout()
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            Me.Panel2.ResumeLayout(False)
            Me.Panel2.PerformLayout()
            CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents MainToolStip As System.Windows.Forms.ToolStrip
        Friend WithEvents CmdBuscar As System.Windows.Forms.ToolStripButton
        Friend WithEvents CmdCompensar As System.Windows.Forms.ToolStripButton
        Friend WithEvents CmdCancelar As System.Windows.Forms.ToolStripButton
        Friend WithEvents MainLayaut As System.Windows.Forms.TableLayoutPanel
        Friend WithEvents LblNifCompensar As FENLEREN.Windows.BaseControls.DgvTitle
        Friend WithEvents LblListaClientesProv As FENLEREN.Windows.BaseControls.DgvTitle
        Friend WithEvents LblCobros As FENLEREN.Windows.BaseControls.DgvTitle
        Friend WithEvents LblPagos As FENLEREN.Windows.BaseControls.DgvTitle
        Friend WithEvents TxtTPendCobro As FENLEREN.Windows.BaseControls.NumericTextBox
        Friend WithEvents TxtTPendCobroSelec As FENLEREN.Windows.BaseControls.NumericTextBox
        Friend WithEvents LblTPendCobro As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents LblTPendCobroSelec As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents TxtTPendPago As FENLEREN.Windows.BaseControls.NumericTextBox
        Friend WithEvents TxtTPendPagoSelec As FENLEREN.Windows.BaseControls.NumericTextBox
        Friend WithEvents LblTPago As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents LblTPagoSelec As FENLEREN.Windows.BaseControls.Label
        Friend WithEvents LvNif As FENLEREN.Windows.BaseControls.ListView
        Friend WithEvents ClNif As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClNombre As System.Windows.Forms.ColumnHeader
        Friend WithEvents LvCliProv As FENLEREN.Windows.BaseControls.ListView
        Friend WithEvents LvRCobro As FENLEREN.Windows.BaseControls.ListView
        Friend WithEvents LvRPago As FENLEREN.Windows.BaseControls.ListView
        Friend WithEvents ClCliProvCodigo As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClCliProvTipo As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClCliProvNombre As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClCliProvNombreF As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClCliProvPoblacion As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClTlf As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClCliProvMovil As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRCobroRecibo As System.Windows.Forms.ColumnHeader
        Friend WithEvents CLRCobroCliente As System.Windows.Forms.ColumnHeader
        Friend WithEvents CLRCobroFactura As System.Windows.Forms.ColumnHeader
        Friend WithEvents CLRCobroFFactura As System.Windows.Forms.ColumnHeader
        Friend WithEvents CLRCobroFVencimiento As System.Windows.Forms.ColumnHeader
        Friend WithEvents CLRCobroImporte As System.Windows.Forms.ColumnHeader
        Friend WithEvents CLRCobroPendiente As System.Windows.Forms.ColumnHeader
        Friend WithEvents CLRCobroObs As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRPagoRecibo As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRPagoTipo As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRPagoProv As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRPagoFactura As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRPagoFFactura As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRPagoFVto As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRPagoImporte As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRPagoPendiente As System.Windows.Forms.ColumnHeader
        Friend WithEvents ClRPagoObs As System.Windows.Forms.ColumnHeader
        Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
        Friend WithEvents Panel1 As System.Windows.Forms.Panel
        Friend WithEvents Panel2 As System.Windows.Forms.Panel
    End Class
End Namespace
