Partial Public Class FrmInicio
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart2()
        '
        'MnuUdMedida
        '
        Me.MnuUdMedida.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmUnidMedidas)
        Me.MnuUdMedida.Name = "MnuUdMedida"
        Me.MnuUdMedida.Report = Nothing
        Me.MnuUdMedida.Size = New System.Drawing.Size(219, 22)
        Me.MnuUdMedida.Text = "Unidades de Medida"
        '
        'MnuImpuestosEspeciales
        '
        Me.MnuImpuestosEspeciales.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmImpuestosEspeciales)
        Me.MnuImpuestosEspeciales.Name = "MnuImpuestosEspeciales"
        Me.MnuImpuestosEspeciales.Report = Nothing
        Me.MnuImpuestosEspeciales.Size = New System.Drawing.Size(219, 22)
        Me.MnuImpuestosEspeciales.Text = "Impuestos Especiales"
        '
        'MnuMaestrosProduccion
        '
        Me.MnuMaestrosProduccion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFormulasEscandallo, Me.ToolStripMenuItem20, Me.MnuOperarios, Me.MnuCategoriasOperarios, Me.ToolStripMenuItem7, Me.MnuDefMaquinas, Me.MnuTiposMaquinas})
        Me.MnuMaestrosProduccion.Name = "MnuMaestrosProduccion"
        Me.MnuMaestrosProduccion.Size = New System.Drawing.Size(193, 22)
        Me.MnuMaestrosProduccion.Text = "Producción"
        '
        'MnuFormulasEscandallo
        '
        Me.MnuFormulasEscandallo.Form = GetType(FENLEREN.Windows.Maestros.Produccion.FrmFormulasEscandallo)
        Me.MnuFormulasEscandallo.Name = "MnuFormulasEscandallo"
        Me.MnuFormulasEscandallo.Report = Nothing
        Me.MnuFormulasEscandallo.Size = New System.Drawing.Size(199, 22)
        Me.MnuFormulasEscandallo.Text = "Fórmulas de Escandallo"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(196, 6)
        '
        'MnuOperarios
        '
        Me.MnuOperarios.Form = GetType(FENLEREN.Windows.Maestros.Otros.FrmOperarios)
        Me.MnuOperarios.Name = "MnuOperarios"
        Me.MnuOperarios.Report = Nothing
        Me.MnuOperarios.Size = New System.Drawing.Size(199, 22)
        Me.MnuOperarios.Text = "Definición de Operarios"
        '
        'MnuCategoriasOperarios
        '
        Me.MnuCategoriasOperarios.Form = GetType(FENLEREN.Windows.Maestros.Otros.FrmCategoriasOperario)
        Me.MnuCategoriasOperarios.Name = "MnuCategoriasOperarios"
        Me.MnuCategoriasOperarios.Report = Nothing
        Me.MnuCategoriasOperarios.Size = New System.Drawing.Size(199, 22)
        Me.MnuCategoriasOperarios.Text = "Categorías de operarios"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(196, 6)
        '
        'MnuDefMaquinas
        '
        Me.MnuDefMaquinas.Form = GetType(FENLEREN.Windows.Maestros.Produccion.FrmMaquinas)
        Me.MnuDefMaquinas.Name = "MnuDefMaquinas"
        Me.MnuDefMaquinas.Report = Nothing
        Me.MnuDefMaquinas.Size = New System.Drawing.Size(199, 22)
        Me.MnuDefMaquinas.Text = "Definición de máquinas"
        '
        'MnuTiposMaquinas
        '
        Me.MnuTiposMaquinas.Form = GetType(FENLEREN.Windows.Maestros.Produccion.FrmTipoMaquinas)
        Me.MnuTiposMaquinas.Name = "MnuTiposMaquinas"
        Me.MnuTiposMaquinas.Report = Nothing
        Me.MnuTiposMaquinas.Size = New System.Drawing.Size(199, 22)
        Me.MnuTiposMaquinas.Text = "Tipos de máquinas"
        '
        'MnuMaestrosTesoreria
        '
        Me.MnuMaestrosTesoreria.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuTiposIva, Me.MnuDivisas, Me.MnuSeparator37, Me.MnuCajas, Me.MnuTiposPago, Me.MnuFPagos, Me.MnuSeparator33, Me.MnuBancos, Me.MnuNuestrosBancos, Me.MnuCompañiasCredito})
        Me.MnuMaestrosTesoreria.Name = "MnuMaestrosTesoreria"
        Me.MnuMaestrosTesoreria.Size = New System.Drawing.Size(193, 22)
        Me.MnuMaestrosTesoreria.Text = "Tesorería"
        '
        'MnuTiposIva
        '
        Me.MnuTiposIva.Form = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
        Me.MnuTiposIva.Name = "MnuTiposIva"
        Me.MnuTiposIva.Report = Nothing
        Me.MnuTiposIva.Size = New System.Drawing.Size(192, 22)
        Me.MnuTiposIva.Text = "Tipos de IVA"
        '
        'MnuDivisas
        '
        Me.MnuDivisas.Form = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmDivisas)
        Me.MnuDivisas.Name = "MnuDivisas"
        Me.MnuDivisas.Report = Nothing
        Me.MnuDivisas.Size = New System.Drawing.Size(192, 22)
        Me.MnuDivisas.Text = "Definición de Divisas"
        '
        'MnuSeparator37
        '
        Me.MnuSeparator37.Name = "MnuSeparator37"
        Me.MnuSeparator37.Size = New System.Drawing.Size(189, 6)
        '
        'MnuCajas
        '
        Me.MnuCajas.Form = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmCajas)
        Me.MnuCajas.Name = "MnuCajas"
        Me.MnuCajas.Report = Nothing
        Me.MnuCajas.Size = New System.Drawing.Size(192, 22)
        Me.MnuCajas.Text = "Ficha de Cajas"
        '
        'MnuTiposPago
        '
        Me.MnuTiposPago.Form = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmTiposPago)
        Me.MnuTiposPago.Name = "MnuTiposPago"
        Me.MnuTiposPago.Report = Nothing
        Me.MnuTiposPago.Size = New System.Drawing.Size(192, 22)
        Me.MnuTiposPago.Text = "Tipos de Pago"
        '
        'MnuFPagos
        '
        Me.MnuFPagos.Form = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmPagos)
        Me.MnuFPagos.Name = "MnuFPagos"
        Me.MnuFPagos.Report = Nothing
        Me.MnuFPagos.Size = New System.Drawing.Size(192, 22)
        Me.MnuFPagos.Text = "Formas de Pago"
        '
        'MnuSeparator33
        '
        Me.MnuSeparator33.Name = "MnuSeparator33"
        Me.MnuSeparator33.Size = New System.Drawing.Size(189, 6)
        '
        'MnuBancos
        '
        Me.MnuBancos.Form = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
        Me.MnuBancos.Name = "MnuBancos"
        Me.MnuBancos.Report = Nothing
        Me.MnuBancos.Size = New System.Drawing.Size(192, 22)
        Me.MnuBancos.Text = "Lista de SWIFTS/BIC"
        '
        'MnuNuestrosBancos
        '
        Me.MnuNuestrosBancos.Form = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmNuestrosBancos)
        Me.MnuNuestrosBancos.Name = "MnuNuestrosBancos"
        Me.MnuNuestrosBancos.Report = Nothing
        Me.MnuNuestrosBancos.Size = New System.Drawing.Size(192, 22)
        Me.MnuNuestrosBancos.Text = "Bancos Propios"
        '
        'MnuCompañiasCredito
        '
        Me.MnuCompañiasCredito.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmCompañiaRiesgo)
        Me.MnuCompañiasCredito.Name = "MnuCompañiasCredito"
        Me.MnuCompañiasCredito.Report = Nothing
        Me.MnuCompañiasCredito.Size = New System.Drawing.Size(192, 22)
        Me.MnuCompañiasCredito.Text = "Compañías de Crédito"
        '
        'MnuMaestrosContabilidad
        '
        Me.MnuMaestrosContabilidad.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPgc, Me.MnuSeparator52, Me.MnuCcoste, Me.MnuAdmHacienda, Me.MnuSeparator34, Me.MnuComentariosPredef, Me.MnuAsientosPredefinidos, Me.MnuSeparator24, Me.MnuGuiaBalances})
        Me.MnuMaestrosContabilidad.Name = "MnuMaestrosContabilidad"
        Me.MnuMaestrosContabilidad.Size = New System.Drawing.Size(193, 22)
        Me.MnuMaestrosContabilidad.Text = "Contabilidad"
        '
        'MnuPgc
        '
        Me.MnuPgc.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.MnuPgc.Name = "MnuPgc"
        Me.MnuPgc.Report = Nothing
        Me.MnuPgc.Size = New System.Drawing.Size(235, 22)
        Me.MnuPgc.Text = "Plan General Contable"
        '
        'MnuSeparator52
        '
        Me.MnuSeparator52.Name = "MnuSeparator52"
        Me.MnuSeparator52.Size = New System.Drawing.Size(232, 6)
        '
        'MnuCcoste
        '
        Me.MnuCcoste.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmCCoste)
        Me.MnuCcoste.Name = "MnuCcoste"
        Me.MnuCcoste.Report = Nothing
        Me.MnuCcoste.Size = New System.Drawing.Size(235, 22)
        Me.MnuCcoste.Text = "Centros de Coste"
        '
        'MnuAdmHacienda
        '
        Me.MnuAdmHacienda.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmAdminAEAT)
        Me.MnuAdmHacienda.Name = "MnuAdmHacienda"
        Me.MnuAdmHacienda.Report = Nothing
        Me.MnuAdmHacienda.Size = New System.Drawing.Size(235, 22)
        Me.MnuAdmHacienda.Text = "Administraciones de Hacienda"
        '
        'MnuSeparator34
        '
        Me.MnuSeparator34.Name = "MnuSeparator34"
        Me.MnuSeparator34.Size = New System.Drawing.Size(232, 6)
        '
        'MnuComentariosPredef
        '
        Me.MnuComentariosPredef.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmConceptos)
        Me.MnuComentariosPredef.Name = "MnuComentariosPredef"
        Me.MnuComentariosPredef.Report = Nothing
        Me.MnuComentariosPredef.Size = New System.Drawing.Size(235, 22)
        Me.MnuComentariosPredef.Text = "Comentarios Predefinidos"
        '
        'MnuAsientosPredefinidos
        '
        Me.MnuAsientosPredefinidos.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmAsientosPredefinidos)
        Me.MnuAsientosPredefinidos.Name = "MnuAsientosPredefinidos"
        Me.MnuAsientosPredefinidos.Report = Nothing
        Me.MnuAsientosPredefinidos.Size = New System.Drawing.Size(235, 22)
        Me.MnuAsientosPredefinidos.Text = "Asientos Predefinidos"
        '
        'MnuSeparator24
        '
        Me.MnuSeparator24.Name = "MnuSeparator24"
        Me.MnuSeparator24.Size = New System.Drawing.Size(232, 6)
        '
        'MnuGuiaBalances
        '
        Me.MnuGuiaBalances.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmGuiasContables)
        Me.MnuGuiaBalances.Name = "MnuGuiaBalances"
        Me.MnuGuiaBalances.Report = Nothing
        Me.MnuGuiaBalances.Size = New System.Drawing.Size(235, 22)
        Me.MnuGuiaBalances.Text = "Guias de balances"
        '
        'MnuMaestrosOtros
        '
        Me.MnuMaestrosOtros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuVendedores, Me.MnuRuteros, Me.ToolStripMenuItem9, Me.MnuTrasportistas, Me.MnuTiposMovimientosAlm})
        Me.MnuMaestrosOtros.Name = "MnuMaestrosOtros"
        Me.MnuMaestrosOtros.Size = New System.Drawing.Size(193, 22)
        Me.MnuMaestrosOtros.Text = "Otros Maestros"
        '
        'MnuVendedores
        '
        Me.MnuVendedores.Form = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.MnuVendedores.Name = "MnuVendedores"
        Me.MnuVendedores.Report = Nothing
        Me.MnuVendedores.Size = New System.Drawing.Size(255, 22)
        Me.MnuVendedores.Text = "Ficha de Vendedores"
        '
        'MnuRuteros
        '
        Me.MnuRuteros.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmRutas)
        Me.MnuRuteros.Name = "MnuRuteros"
        Me.MnuRuteros.Report = Nothing
        Me.MnuRuteros.Size = New System.Drawing.Size(255, 22)
        Me.MnuRuteros.Text = "Definición de Ruteros"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(252, 6)
        '
        'MnuTrasportistas
        '
        Me.MnuTrasportistas.Form = GetType(FENLEREN.Windows.Maestros.Otros.FrmTransportistas)
        Me.MnuTrasportistas.Name = "MnuTrasportistas"
        Me.MnuTrasportistas.Report = Nothing
        Me.MnuTrasportistas.Size = New System.Drawing.Size(255, 22)
        Me.MnuTrasportistas.Text = "Transportistas"
        '
        'MnuTiposMovimientosAlm
        '
        Me.MnuTiposMovimientosAlm.Form = GetType(FENLEREN.Windows.Maestros.Otros.FrmTiposMovimientosAlmacen)
        Me.MnuTiposMovimientosAlm.Name = "MnuTiposMovimientosAlm"
        Me.MnuTiposMovimientosAlm.Report = Nothing
        Me.MnuTiposMovimientosAlm.Size = New System.Drawing.Size(255, 22)
        Me.MnuTiposMovimientosAlm.Text = "Tipos de movimientos de almacén"
        '
        'MnuRecursosHumanos
        '
        Me.MnuRecursosHumanos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEmpleados, Me.ToolStripMenuItem19, Me.AutomatedMenuItem5, Me.AutomatedMenuItem4, Me.AutomatedMenuItem3, Me.MnuCentrosTrabajo, Me.AutomatedMenuItem2})
        Me.MnuRecursosHumanos.Name = "MnuRecursosHumanos"
        Me.MnuRecursosHumanos.Size = New System.Drawing.Size(193, 22)
        Me.MnuRecursosHumanos.Text = "Recursos Humanos"
        '
        'MnuEmpleados
        '
        Me.MnuEmpleados.Form = GetType(FENLEREN.Windows.Maestros.RRHH.FrmEmpleados)
        Me.MnuEmpleados.Name = "MnuEmpleados"
        Me.MnuEmpleados.Report = Nothing
        Me.MnuEmpleados.Size = New System.Drawing.Size(191, 22)
        Me.MnuEmpleados.Text = "Gestión de empleados"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(188, 6)
        '
        'AutomatedMenuItem5
        '
        Me.AutomatedMenuItem5.Form = GetType(FENLEREN.Windows.Maestros.RRHH.FrmTiposContratosLaborales)
        Me.AutomatedMenuItem5.Name = "AutomatedMenuItem5"
        Me.AutomatedMenuItem5.Report = Nothing
        Me.AutomatedMenuItem5.Size = New System.Drawing.Size(191, 22)
        Me.AutomatedMenuItem5.Text = "Tipos de contrato"
        '
        'AutomatedMenuItem4
        '
        Me.AutomatedMenuItem4.Form = GetType(FENLEREN.Windows.Maestros.RRHH.FrmCategoriasLaborales)
        Me.AutomatedMenuItem4.Name = "AutomatedMenuItem4"
        Me.AutomatedMenuItem4.Report = Nothing
        Me.AutomatedMenuItem4.Size = New System.Drawing.Size(191, 22)
        Me.AutomatedMenuItem4.Text = "Categorías laborales"
        '
        'AutomatedMenuItem3
        '
        Me.AutomatedMenuItem3.Form = GetType(FENLEREN.Windows.Maestros.RRHH.FrmPuestosTrabajo)
        Me.AutomatedMenuItem3.Name = "AutomatedMenuItem3"
        Me.AutomatedMenuItem3.Report = Nothing
        Me.AutomatedMenuItem3.Size = New System.Drawing.Size(191, 22)
        Me.AutomatedMenuItem3.Text = "Puestos de trabajo"
        '
        'MnuCentrosTrabajo
        '
        Me.MnuCentrosTrabajo.Form = GetType(FENLEREN.Windows.Maestros.Produccion.FrmCentrosTrabajo)
        Me.MnuCentrosTrabajo.Name = "MnuCentrosTrabajo"
        Me.MnuCentrosTrabajo.Report = Nothing
        Me.MnuCentrosTrabajo.Size = New System.Drawing.Size(191, 22)
        Me.MnuCentrosTrabajo.Text = "Centros de trabajo"
        '
        'AutomatedMenuItem2
        '
        Me.AutomatedMenuItem2.Form = GetType(FENLEREN.Windows.Maestros.RRHH.FrmVehiculos)
        Me.AutomatedMenuItem2.Name = "AutomatedMenuItem2"
        Me.AutomatedMenuItem2.Report = Nothing
        Me.AutomatedMenuItem2.Size = New System.Drawing.Size(191, 22)
        Me.AutomatedMenuItem2.Text = "Gestión de Vehículos"
        '
        'MnuAlmacen
        '
        Me.MnuAlmacen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEntradaAlmacen, Me.MnuSalidaAlmacen, Me.MnuFacturacion, Me.MnuProduccion, Me.MnuOtrosMovimientos, Me.ToolStripMenuItem13, Me.MnuLocalizadorLoteSerie})
        Me.MnuAlmacen.Name = "MnuAlmacen"
        Me.MnuAlmacen.Size = New System.Drawing.Size(66, 20)
        Me.MnuAlmacen.Text = "Almacen"
        '
        'MnuEntradaAlmacen
        '
        Me.MnuEntradaAlmacen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPedProveedor, Me.MnuAlbcompra, Me.MnuDevolucionesCompra, Me.MnuSeparator05, Me.MnuRecibirPedidos, Me.MnuConformacion})
        Me.MnuEntradaAlmacen.Name = "MnuEntradaAlmacen"
        Me.MnuEntradaAlmacen.Size = New System.Drawing.Size(239, 22)
        Me.MnuEntradaAlmacen.Text = "Entradas de Almacén"
        '
        'MnuPedProveedor
        '
        Me.MnuPedProveedor.Form = GetType(FENLEREN.Windows.Movimientos.Compras.FrmPedidosAProveedores)
        Me.MnuPedProveedor.Name = "MnuPedProveedor"
        Me.MnuPedProveedor.Report = Nothing
        Me.MnuPedProveedor.Size = New System.Drawing.Size(214, 22)
        Me.MnuPedProveedor.Text = "Pedidos a Proveedor"
        '
        'MnuAlbcompra
        '
        Me.MnuAlbcompra.Form = GetType(FENLEREN.Windows.Movimientos.Compras.FrmAlbaranesCompra)
        Me.MnuAlbcompra.Name = "MnuAlbcompra"
        Me.MnuAlbcompra.Report = Nothing
        Me.MnuAlbcompra.Size = New System.Drawing.Size(214, 22)
        Me.MnuAlbcompra.Text = "Albaranes de entrada"
        '
        'MnuDevolucionesCompra
        '
        Me.MnuDevolucionesCompra.Form = GetType(FENLEREN.Windows.Movimientos.Compras.FrmDevolucionesCompra)
        Me.MnuDevolucionesCompra.Name = "MnuDevolucionesCompra"
        Me.MnuDevolucionesCompra.Report = Nothing
        Me.MnuDevolucionesCompra.Size = New System.Drawing.Size(214, 22)
        Me.MnuDevolucionesCompra.Text = "Devolución Compra"
        '
        'MnuSeparator05
        '
        Me.MnuSeparator05.Name = "MnuSeparator05"
        Me.MnuSeparator05.Size = New System.Drawing.Size(211, 6)
        '
        'MnuRecibirPedidos
        '
        Me.MnuRecibirPedidos.Form = GetType(FENLEREN.Windows.Movimientos.Compras.FrmPasaPedidoCompra)
        Me.MnuRecibirPedidos.Name = "MnuRecibirPedidos"
        Me.MnuRecibirPedidos.Report = Nothing
        Me.MnuRecibirPedidos.Size = New System.Drawing.Size(214, 22)
        Me.MnuRecibirPedidos.Text = "Recibir Pedidos"
        '
        'MnuConformacion
        '
        Me.MnuConformacion.Form = GetType(FENLEREN.Windows.Movimientos.Compras.FrmConformaCompras)
        Me.MnuConformacion.Name = "MnuConformacion"
        Me.MnuConformacion.Report = Nothing
        Me.MnuConformacion.Size = New System.Drawing.Size(214, 22)
        Me.MnuConformacion.Text = "Conformación de Facturas"
        '
        'MnuSalidaAlmacen
        '
        Me.MnuSalidaAlmacen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPresupuestos, Me.MnuPedidosDeCliente, Me.MnuAlbaranesVenta, Me.MnuSeparator07, Me.MnuServirPedidos})
        Me.MnuSalidaAlmacen.Name = "MnuSalidaAlmacen"
        Me.MnuSalidaAlmacen.Size = New System.Drawing.Size(239, 22)
        Me.MnuSalidaAlmacen.Text = "Salidas de Almacén"
        '
        'MnuPresupuestos
        '
        Me.MnuPresupuestos.Form = GetType(FENLEREN.Windows.Movimientos.Ventas.FrmPresupuestos)
        Me.MnuPresupuestos.Name = "MnuPresupuestos"
        Me.MnuPresupuestos.Report = Nothing
        Me.MnuPresupuestos.Size = New System.Drawing.Size(174, 22)
        Me.MnuPresupuestos.Text = "Presupuestos"
        '
        'MnuPedidosDeCliente
        '
        Me.MnuPedidosDeCliente.Form = GetType(FENLEREN.Windows.Movimientos.Ventas.FrmPedidosClientes)
        Me.MnuPedidosDeCliente.Name = "MnuPedidosDeCliente"
        Me.MnuPedidosDeCliente.Report = Nothing
        Me.MnuPedidosDeCliente.Size = New System.Drawing.Size(174, 22)
        Me.MnuPedidosDeCliente.Text = "Pedidos de cliente"
        '
        'MnuAlbaranesVenta
        '
        Me.MnuAlbaranesVenta.Form = GetType(FENLEREN.Windows.Movimientos.Ventas.FrmAlbaranesVenta)
        Me.MnuAlbaranesVenta.Name = "MnuAlbaranesVenta"
        Me.MnuAlbaranesVenta.Report = Nothing
        Me.MnuAlbaranesVenta.Size = New System.Drawing.Size(174, 22)
        Me.MnuAlbaranesVenta.Text = "Albaranes de Venta"
        '
        'MnuSeparator07
        '
        Me.MnuSeparator07.Name = "MnuSeparator07"
        Me.MnuSeparator07.Size = New System.Drawing.Size(171, 6)
        '
        'MnuServirPedidos
        '
        Me.MnuServirPedidos.Form = GetType(FENLEREN.Windows.Movimientos.Ventas.FrmPasaPedidoVenta)
        Me.MnuServirPedidos.Name = "MnuServirPedidos"
        Me.MnuServirPedidos.Report = Nothing
        Me.MnuServirPedidos.Size = New System.Drawing.Size(174, 22)
        Me.MnuServirPedidos.Text = "Servir Pedidos"
        '
        'MnuFacturacion
        '
        Me.MnuFacturacion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFactVenta, Me.MnuFacturasVinculadas, Me.MnuSeparator06, Me.MnuGeneraFacturas})
        Me.MnuFacturacion.Name = "MnuFacturacion"
        Me.MnuFacturacion.Size = New System.Drawing.Size(239, 22)
        Me.MnuFacturacion.Text = "Facturación"
        '
        'MnuFactVenta
        '
        Me.MnuFactVenta.Form = GetType(FENLEREN.Windows.Movimientos.Ventas.FrmFacturasVenta)
        Me.MnuFactVenta.Name = "MnuFactVenta"
        Me.MnuFactVenta.Report = Nothing
        Me.MnuFactVenta.Size = New System.Drawing.Size(199, 22)
        Me.MnuFactVenta.Text = "Facturas Venta"
        '
        'MnuFacturasVinculadas
        '
        Me.MnuFacturasVinculadas.Form = GetType(FENLEREN.Windows.Movimientos.Ventas.FrmFacturasVinculadas)
        Me.MnuFacturasVinculadas.Name = "MnuFacturasVinculadas"
        Me.MnuFacturasVinculadas.Report = Nothing
        Me.MnuFacturasVinculadas.Size = New System.Drawing.Size(199, 22)
        Me.MnuFacturasVinculadas.Text = "Facturas de Vinculación"
        '
        'MnuSeparator06
        '
        Me.MnuSeparator06.Name = "MnuSeparator06"
        Me.MnuSeparator06.Size = New System.Drawing.Size(196, 6)
        '
        'MnuGeneraFacturas
        '
        Me.MnuGeneraFacturas.Form = GetType(FENLEREN.Windows.Movimientos.Ventas.FrmFacturacionMultiple)
        Me.MnuGeneraFacturas.Name = "MnuGeneraFacturas"
        Me.MnuGeneraFacturas.Report = Nothing
        Me.MnuGeneraFacturas.Size = New System.Drawing.Size(199, 22)
        Me.MnuGeneraFacturas.Text = "Emisión de facturas"
        '
        'MnuProduccion
        '
        Me.MnuProduccion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOrdenesDeProduccion, Me.MnuPartesProduccion})
        Me.MnuProduccion.Name = "MnuProduccion"
        Me.MnuProduccion.Size = New System.Drawing.Size(239, 22)
        Me.MnuProduccion.Text = "Producción"
        '
        'MnuOrdenesDeProduccion
        '
        Me.MnuOrdenesDeProduccion.Form = GetType(FENLEREN.Windows.Movimientos.Produccion.FrmOrdenesProduccion)
        Me.MnuOrdenesDeProduccion.Name = "MnuOrdenesDeProduccion"
        Me.MnuOrdenesDeProduccion.Report = Nothing
        Me.MnuOrdenesDeProduccion.Size = New System.Drawing.Size(198, 22)
        Me.MnuOrdenesDeProduccion.Text = "Ordenes de Producción"
        '
        'MnuPartesProduccion
        '
        Me.MnuPartesProduccion.Form = GetType(FENLEREN.Windows.Movimientos.Produccion.FrmPartesProduccion)
        Me.MnuPartesProduccion.Name = "MnuPartesProduccion"
        Me.MnuPartesProduccion.Report = Nothing
        Me.MnuPartesProduccion.Size = New System.Drawing.Size(198, 22)
        Me.MnuPartesProduccion.Text = "Partes de Producción"
        '
        'MnuOtrosMovimientos
        '
        Me.MnuOtrosMovimientos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuTraspasosAlmacen, Me.MnuMovimientosAlmacen, Me.MnuRegularizacionesAlmacén})
        Me.MnuOtrosMovimientos.Name = "MnuOtrosMovimientos"
        Me.MnuOtrosMovimientos.Size = New System.Drawing.Size(239, 22)
        Me.MnuOtrosMovimientos.Text = "Otros movimientos"
        '
        'MnuTraspasosAlmacen
        '
        Me.MnuTraspasosAlmacen.Form = GetType(FENLEREN.Windows.Movimientos.Almacen.FrmTraspasosAlmacen)
        Me.MnuTraspasosAlmacen.Name = "MnuTraspasosAlmacen"
        Me.MnuTraspasosAlmacen.Report = Nothing
        Me.MnuTraspasosAlmacen.Size = New System.Drawing.Size(212, 22)
        Me.MnuTraspasosAlmacen.Text = "Traspasos de Almacén"
        '
        'MnuMovimientosAlmacen
        '
        Me.MnuMovimientosAlmacen.Form = GetType(FENLEREN.Windows.Movimientos.Almacen.FrmMovimientosAlmacen)
        Me.MnuMovimientosAlmacen.Name = "MnuMovimientosAlmacen"
        Me.MnuMovimientosAlmacen.Report = Nothing
        Me.MnuMovimientosAlmacen.Size = New System.Drawing.Size(212, 22)
        Me.MnuMovimientosAlmacen.Text = "Movimientos de Almacén"
        '
        'MnuRegularizacionesAlmacén
        '
        Me.MnuRegularizacionesAlmacén.Form = GetType(FENLEREN.Windows.Movimientos.Almacen.FrmRegularizacionesAlmacen)
        Me.MnuRegularizacionesAlmacén.Name = "MnuRegularizacionesAlmacén"
        Me.MnuRegularizacionesAlmacén.Report = Nothing
        Me.MnuRegularizacionesAlmacén.Size = New System.Drawing.Size(212, 22)
        Me.MnuRegularizacionesAlmacén.Text = "Regularizaciones Almacén"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(236, 6)
        '
        'MnuLocalizadorLoteSerie
        '
        Me.MnuLocalizadorLoteSerie.Form = GetType(FENLEREN.Windows.Movimientos.Almacen.FrmLocalizadorLote)
        Me.MnuLocalizadorLoteSerie.Name = "MnuLocalizadorLoteSerie"
        Me.MnuLocalizadorLoteSerie.Report = Nothing
        Me.MnuLocalizadorLoteSerie.Size = New System.Drawing.Size(239, 22)
        Me.MnuLocalizadorLoteSerie.Text = "Localizador de Nº de Serie/Lote"
        '
        'MnuTPV
        '
        Me.MnuTPV.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuTickets, Me.MnuReservas, Me.MnuVales, Me.MnuSeparator09, Me.MnuTjDtos, Me.MnuContabilizarTickets})
        Me.MnuTPV.Name = "MnuTPV"
        Me.MnuTPV.Size = New System.Drawing.Size(39, 20)
        Me.MnuTPV.Text = "TPV"
        '
        'MnuTickets
        '
        Me.MnuTickets.Form = GetType(FENLEREN.Windows.Movimientos.TPV.FrmTickets)
        Me.MnuTickets.Name = "MnuTickets"
        Me.MnuTickets.Report = Nothing
        Me.MnuTickets.Size = New System.Drawing.Size(176, 22)
        Me.MnuTickets.Text = "Emisión de Tickets"
        '
        'MnuReservas
        '
        Me.MnuReservas.Form = GetType(FENLEREN.Windows.Movimientos.TPV.FrmReservas)
        Me.MnuReservas.Name = "MnuReservas"
        Me.MnuReservas.Report = Nothing
        Me.MnuReservas.Size = New System.Drawing.Size(176, 22)
        Me.MnuReservas.Text = "Reservas de cliente"
        '
        'MnuVales
        '
        Me.MnuVales.Form = GetType(FENLEREN.Windows.Movimientos.TPV.FrmValesAbono)
        Me.MnuVales.Name = "MnuVales"
        Me.MnuVales.Report = Nothing
        Me.MnuVales.Size = New System.Drawing.Size(176, 22)
        Me.MnuVales.Text = "Vales de Abono"
        '
        'MnuSeparator09
        '
        Me.MnuSeparator09.Name = "MnuSeparator09"
        Me.MnuSeparator09.Size = New System.Drawing.Size(173, 6)
        '
        'MnuTjDtos
        '
        Me.MnuTjDtos.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmTarjetasDto)
        Me.MnuTjDtos.Name = "MnuTjDtos"
        Me.MnuTjDtos.Report = Nothing
        Me.MnuTjDtos.Size = New System.Drawing.Size(176, 22)
        Me.MnuTjDtos.Text = "Tarjetas Descuento"
        '
        'MnuContabilizarTickets
        '
        Me.MnuContabilizarTickets.Form = GetType(FENLEREN.Windows.Movimientos.TPV.FrmTraspasaTickets)
        Me.MnuContabilizarTickets.Name = "MnuContabilizarTickets"
        Me.MnuContabilizarTickets.Report = Nothing
        Me.MnuContabilizarTickets.Size = New System.Drawing.Size(176, 22)
        Me.MnuContabilizarTickets.Text = "Contabilizar Tickets"
        '
        'MnuTesoreria
        '
        Me.MnuTesoreria.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCarteraCobros, Me.MnuCarteraPagos, Me.MnuTesoreriaOtros, Me.MnuSeparator08, Me.MnuCierreCaja, Me.MnuMovCaja})
        Me.MnuTesoreria.Name = "MnuTesoreria"
        Me.MnuTesoreria.Size = New System.Drawing.Size(65, 20)
        Me.MnuTesoreria.Text = "Tesoreria"
        '
        'MnuCarteraCobros
        '
        Me.MnuCarteraCobros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEntregasCuenta, Me.MnuSeparator25, Me.MnuRecibosCobro, Me.MnuGestionCobros, Me.MnuSeparator26, Me.MnuRemesas, Me.MnuDevolucionRecibosCobro, Me.MnuPrevisionCobros, Me.MnuSeparator48, Me.MnuContabilizarCobros})
        Me.MnuCarteraCobros.Name = "MnuCarteraCobros"
        Me.MnuCarteraCobros.Size = New System.Drawing.Size(186, 22)
        Me.MnuCarteraCobros.Text = "Cartera de Cobros"
        '
        'MnuEntregasCuenta
        '
        Me.MnuEntregasCuenta.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmEntregas)
        Me.MnuEntregasCuenta.Name = "MnuEntregasCuenta"
        Me.MnuEntregasCuenta.Report = Nothing
        Me.MnuEntregasCuenta.Size = New System.Drawing.Size(230, 22)
        Me.MnuEntregasCuenta.Text = "Entregas a cuenta"
        '
        'MnuSeparator25
        '
        Me.MnuSeparator25.Name = "MnuSeparator25"
        Me.MnuSeparator25.Size = New System.Drawing.Size(227, 6)
        '
        'MnuRecibosCobro
        '
        Me.MnuRecibosCobro.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmRCobros)
        Me.MnuRecibosCobro.Name = "MnuRecibosCobro"
        Me.MnuRecibosCobro.Report = Nothing
        Me.MnuRecibosCobro.Size = New System.Drawing.Size(230, 22)
        Me.MnuRecibosCobro.Text = "Recibos de cobro"
        '
        'MnuGestionCobros
        '
        Me.MnuGestionCobros.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmGestionCobros)
        Me.MnuGestionCobros.Name = "MnuGestionCobros"
        Me.MnuGestionCobros.Report = Nothing
        Me.MnuGestionCobros.Size = New System.Drawing.Size(230, 22)
        Me.MnuGestionCobros.Text = "Gestión de cobros"
        '
        'MnuSeparator26
        '
        Me.MnuSeparator26.Name = "MnuSeparator26"
        Me.MnuSeparator26.Size = New System.Drawing.Size(227, 6)
        '
        'MnuRemesas
        '
        Me.MnuRemesas.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmRemesas)
        Me.MnuRemesas.Name = "MnuRemesas"
        Me.MnuRemesas.Report = Nothing
        Me.MnuRemesas.Size = New System.Drawing.Size(230, 22)
        Me.MnuRemesas.Text = "Gestión de remesas"
        '
        'MnuDevolucionRecibosCobro
        '
        Me.MnuDevolucionRecibosCobro.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmDevCobros)
        Me.MnuDevolucionRecibosCobro.Name = "MnuDevolucionRecibosCobro"
        Me.MnuDevolucionRecibosCobro.Report = Nothing
        Me.MnuDevolucionRecibosCobro.Size = New System.Drawing.Size(230, 22)
        Me.MnuDevolucionRecibosCobro.Text = "Devolución de Recibos Cobro"
        '
        'MnuPrevisionCobros
        '
        Me.MnuPrevisionCobros.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmPrevisionCobros)
        Me.MnuPrevisionCobros.Name = "MnuPrevisionCobros"
        Me.MnuPrevisionCobros.Report = Nothing
        Me.MnuPrevisionCobros.Size = New System.Drawing.Size(230, 22)
        Me.MnuPrevisionCobros.Text = "Previsión de cobros"
        '
        'MnuSeparator48
        '
        Me.MnuSeparator48.Name = "MnuSeparator48"
        Me.MnuSeparator48.Size = New System.Drawing.Size(227, 6)
        '
        'MnuContabilizarCobros
        '
        Me.MnuContabilizarCobros.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmContaRecibosCobro)
        Me.MnuContabilizarCobros.Name = "MnuContabilizarCobros"
        Me.MnuContabilizarCobros.Report = Nothing
        Me.MnuContabilizarCobros.Size = New System.Drawing.Size(230, 22)
        Me.MnuContabilizarCobros.Text = "Contabilizar recibos"
        '
        'MnuCarteraPagos
        '
        Me.MnuCarteraPagos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuRecibosPago, Me.MnuGestionPagos, Me.MnuSeparator22, Me.MnuEmisionPagares, Me.MnuEmisionTransferencias, Me.MnuPrevisionPagos, Me.MnuSeparator21, Me.MnuContabilizarPagos})
        Me.MnuCarteraPagos.Name = "MnuCarteraPagos"
        Me.MnuCarteraPagos.Size = New System.Drawing.Size(186, 22)
        Me.MnuCarteraPagos.Text = "Cartera de Pagos"
        '
        'MnuRecibosPago
        '
        Me.MnuRecibosPago.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmRPagos)
        Me.MnuRecibosPago.Name = "MnuRecibosPago"
        Me.MnuRecibosPago.Report = Nothing
        Me.MnuRecibosPago.Size = New System.Drawing.Size(209, 22)
        Me.MnuRecibosPago.Text = "Recibos de pago"
        '
        'MnuGestionPagos
        '
        Me.MnuGestionPagos.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmGestionPagos)
        Me.MnuGestionPagos.Name = "MnuGestionPagos"
        Me.MnuGestionPagos.Report = Nothing
        Me.MnuGestionPagos.Size = New System.Drawing.Size(209, 22)
        Me.MnuGestionPagos.Text = "Gestión de pagos"
        '
        'MnuSeparator22
        '
        Me.MnuSeparator22.Name = "MnuSeparator22"
        Me.MnuSeparator22.Size = New System.Drawing.Size(206, 6)
        '
        'MnuEmisionPagares
        '
        Me.MnuEmisionPagares.Name = "MnuEmisionPagares"
        Me.MnuEmisionPagares.Size = New System.Drawing.Size(209, 22)
        Me.MnuEmisionPagares.Text = "Emisión de Pagarés"
        '
        'MnuEmisionTransferencias
        '
        Me.MnuEmisionTransferencias.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmGestionTransferencias)
        Me.MnuEmisionTransferencias.Name = "MnuEmisionTransferencias"
        Me.MnuEmisionTransferencias.Report = Nothing
        Me.MnuEmisionTransferencias.Size = New System.Drawing.Size(209, 22)
        Me.MnuEmisionTransferencias.Text = "Emisión de Transferencias"
        '
        'MnuPrevisionPagos
        '
        Me.MnuPrevisionPagos.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmPrevisionPagos)
        Me.MnuPrevisionPagos.Name = "MnuPrevisionPagos"
        Me.MnuPrevisionPagos.Report = Nothing
        Me.MnuPrevisionPagos.Size = New System.Drawing.Size(209, 22)
        Me.MnuPrevisionPagos.Text = "Previsión de pagos"
        '
        'MnuSeparator21
        '
        Me.MnuSeparator21.Name = "MnuSeparator21"
        Me.MnuSeparator21.Size = New System.Drawing.Size(206, 6)
        '
        'MnuContabilizarPagos
        '
        Me.MnuContabilizarPagos.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmContaRecibosPago)
        Me.MnuContabilizarPagos.Name = "MnuContabilizarPagos"
        Me.MnuContabilizarPagos.Report = Nothing
        Me.MnuContabilizarPagos.Size = New System.Drawing.Size(209, 22)
        Me.MnuContabilizarPagos.Text = "Contabilizar Recibos"
        '
        'MnuTesoreriaOtros
        '
        Me.MnuTesoreriaOtros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCompensacion, Me.MnuPrevisionTesoreria})
        Me.MnuTesoreriaOtros.Name = "MnuTesoreriaOtros"
        Me.MnuTesoreriaOtros.Size = New System.Drawing.Size(186, 22)
        Me.MnuTesoreriaOtros.Text = "Otros archivos"
        '
        'MnuCompensacion
        '
        Me.MnuCompensacion.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmCompensacionRecibos)
        Me.MnuCompensacion.Name = "MnuCompensacion"
        Me.MnuCompensacion.Report = Nothing
        Me.MnuCompensacion.Size = New System.Drawing.Size(211, 22)
        Me.MnuCompensacion.Text = "Compensación de recibos"
        '
        'MnuPrevisionTesoreria
        '
        Me.MnuPrevisionTesoreria.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmPrevisionTesoreria)
        Me.MnuPrevisionTesoreria.Name = "MnuPrevisionTesoreria"
        Me.MnuPrevisionTesoreria.Report = Nothing
        Me.MnuPrevisionTesoreria.Size = New System.Drawing.Size(211, 22)
        Me.MnuPrevisionTesoreria.Text = "Previsión de Tesoreria"
        '
        'MnuSeparator08
        '
        Me.MnuSeparator08.Name = "MnuSeparator08"
        Me.MnuSeparator08.Size = New System.Drawing.Size(183, 6)
        '
        'MnuCierreCaja
        '
        Me.MnuCierreCaja.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmCierreCaja)
        Me.MnuCierreCaja.Name = "MnuCierreCaja"
        Me.MnuCierreCaja.Report = Nothing
        Me.MnuCierreCaja.Size = New System.Drawing.Size(186, 22)
        Me.MnuCierreCaja.Text = "Cierre de Caja"
        '
        'MnuMovCaja
        '
        Me.MnuMovCaja.Form = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmMovCaja)
        Me.MnuMovCaja.Name = "MnuMovCaja"
        Me.MnuMovCaja.Report = Nothing
        Me.MnuMovCaja.Size = New System.Drawing.Size(186, 22)
        Me.MnuMovCaja.Text = "Movimientos de Caja"
        '
        'MnuContabilidad
        '
        Me.MnuContabilidad.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInmuebles, Me.MnuLibrosRegistro, Me.MnuContFiscal, Me.MnuUtilConta, Me.MnuInmovilizadoConta})
        Me.MnuContabilidad.Name = "MnuContabilidad"
        Me.MnuContabilidad.Size = New System.Drawing.Size(87, 20)
        Me.MnuContabilidad.Text = "Contabilidad"
        '
        'MnuInmuebles
        '
        Me.MnuInmuebles.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmInmuebles)
        Me.MnuInmuebles.Name = "MnuInmuebles"
        Me.MnuInmuebles.Report = Nothing
        Me.MnuInmuebles.Size = New System.Drawing.Size(166, 22)
        Me.MnuInmuebles.Text = "Bienes Inmuebles"
        '
        'MnuLibrosRegistro
        '
        Me.MnuLibrosRegistro.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAsientosContables, Me.MnuFactEmi, Me.MnuFactRecb, Me.MnuSeparator20, Me.MnuExtracto})
        Me.MnuLibrosRegistro.Name = "MnuLibrosRegistro"
        Me.MnuLibrosRegistro.Size = New System.Drawing.Size(166, 22)
        Me.MnuLibrosRegistro.Text = "Libros Registro"
        '
        'MnuAsientosContables
        '
        Me.MnuAsientosContables.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmAsientos)
        Me.MnuAsientosContables.Name = "MnuAsientosContables"
        Me.MnuAsientosContables.Report = Nothing
        Me.MnuAsientosContables.Size = New System.Drawing.Size(192, 22)
        Me.MnuAsientosContables.Text = "Asientos Contables"
        '
        'MnuFactEmi
        '
        Me.MnuFactEmi.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmFacturasEmitidas)
        Me.MnuFactEmi.Name = "MnuFactEmi"
        Me.MnuFactEmi.Report = Nothing
        Me.MnuFactEmi.Size = New System.Drawing.Size(192, 22)
        Me.MnuFactEmi.Text = "Facturas Emitidas"
        '
        'MnuFactRecb
        '
        Me.MnuFactRecb.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmFacturasRecibidas)
        Me.MnuFactRecb.Name = "MnuFactRecb"
        Me.MnuFactRecb.Report = Nothing
        Me.MnuFactRecb.Size = New System.Drawing.Size(192, 22)
        Me.MnuFactRecb.Text = "Facturas Recibidas"
        '
        'MnuSeparator20
        '
        Me.MnuSeparator20.Name = "MnuSeparator20"
        Me.MnuSeparator20.Size = New System.Drawing.Size(189, 6)
        '
        'MnuExtracto
        '
        Me.MnuExtracto.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmExtracto)
        Me.MnuExtracto.Name = "MnuExtracto"
        Me.MnuExtracto.Report = Nothing
        Me.MnuExtracto.Size = New System.Drawing.Size(192, 22)
        Me.MnuExtracto.Text = "Extracto (Libro mayor)"
        '
        'MnuContFiscal
        '
        Me.MnuContFiscal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuLiquidacionIVA, Me.MnuSeparator58, Me.MnuModelo303, Me.MnuMod340, Me.MnuMod347, Me.MnuMod349, Me.MnuMod390, Me.ToolStripMenuItem2, Me.MnuPeriodoMedioPagoProv})
        Me.MnuContFiscal.Name = "MnuContFiscal"
        Me.MnuContFiscal.Size = New System.Drawing.Size(166, 22)
        Me.MnuContFiscal.Text = "Modelos Fiscales"
        '
        'MnuLiquidacionIVA
        '
        Me.MnuLiquidacionIVA.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmLiquidaIVA)
        Me.MnuLiquidacionIVA.Name = "MnuLiquidacionIVA"
        Me.MnuLiquidacionIVA.Report = Nothing
        Me.MnuLiquidacionIVA.Size = New System.Drawing.Size(312, 22)
        Me.MnuLiquidacionIVA.Text = "Liquidación de IVA"
        '
        'MnuSeparator58
        '
        Me.MnuSeparator58.Name = "MnuSeparator58"
        Me.MnuSeparator58.Size = New System.Drawing.Size(309, 6)
        '
        'MnuModelo303
        '
        Me.MnuModelo303.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMod303Actual, Me.ToolStripMenuItem12, Me.MnuMod303_Jun21})
        Me.MnuModelo303.Name = "MnuModelo303"
        Me.MnuModelo303.Size = New System.Drawing.Size(312, 22)
        Me.MnuModelo303.Text = "Modelo 303 (IVA)"
        '
        'MnuMod303Actual
        '
        Me.MnuMod303Actual.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmMod303)
        Me.MnuMod303Actual.Name = "MnuMod303Actual"
        Me.MnuMod303Actual.Report = Nothing
        Me.MnuMod303Actual.Size = New System.Drawing.Size(162, 22)
        Me.MnuMod303Actual.Text = "Modelo actual"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(159, 6)
        '
        'MnuMod303_Jun21
        '
        Me.MnuMod303_Jun21.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmMod303_Junio2021)
        Me.MnuMod303_Jun21.Name = "MnuMod303_Jun21"
        Me.MnuMod303_Jun21.Report = Nothing
        Me.MnuMod303_Jun21.Size = New System.Drawing.Size(162, 22)
        Me.MnuMod303_Jun21.Text = "Hasta Junio 2021"
        '
        'MnuMod340
        '
        Me.MnuMod340.Name = "MnuMod340"
        Me.MnuMod340.Size = New System.Drawing.Size(312, 22)
        Me.MnuMod340.Text = "Modelo 340"
        '
        'MnuMod347
        '
        Me.MnuMod347.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmMod347)
        Me.MnuMod347.Name = "MnuMod347"
        Me.MnuMod347.Report = Nothing
        Me.MnuMod347.Size = New System.Drawing.Size(312, 22)
        Me.MnuMod347.Text = "Modelo 347 (Mayores de 3000)"
        Me.MnuMod347.ToolTipText = "Declaración anual operaciones con terceras personas."
        '
        'MnuMod349
        '
        Me.MnuMod349.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmMod349)
        Me.MnuMod349.Name = "MnuMod349"
        Me.MnuMod349.Report = Nothing
        Me.MnuMod349.Size = New System.Drawing.Size(312, 22)
        Me.MnuMod349.Text = "Modelo 349 (Operaciones Intracomunitarias.)"
        '
        'MnuMod390
        '
        Me.MnuMod390.Name = "MnuMod390"
        Me.MnuMod390.Size = New System.Drawing.Size(312, 22)
        Me.MnuMod390.Text = "Modelo 390 (Resumen de IVA)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(309, 6)
        '
        'MnuPeriodoMedioPagoProv
        '
        Me.MnuPeriodoMedioPagoProv.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.DlgPeriodoMedioPago)
        Me.MnuPeriodoMedioPagoProv.Name = "MnuPeriodoMedioPagoProv"
        Me.MnuPeriodoMedioPagoProv.Report = Nothing
        Me.MnuPeriodoMedioPagoProv.Size = New System.Drawing.Size(312, 22)
        Me.MnuPeriodoMedioPagoProv.Text = "Periodo Medio de Pago Proveedores"
        '
        'MnuUtilConta
        '
        Me.MnuUtilConta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuResumenFacturas, Me.MnuSII, Me.MnuConciliaciónBancaria})
        Me.MnuUtilConta.Name = "MnuUtilConta"
        Me.MnuUtilConta.Size = New System.Drawing.Size(166, 22)
        Me.MnuUtilConta.Text = "Utilidades"
        '
        'MnuResumenFacturas
        '
        Me.MnuResumenFacturas.Name = "MnuResumenFacturas"
        Me.MnuResumenFacturas.Size = New System.Drawing.Size(278, 22)
        Me.MnuResumenFacturas.Text = "Resumen de Facturas"
        '
        'MnuSII
        '
        Me.MnuSII.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmSII)
        Me.MnuSII.Name = "MnuSII"
        Me.MnuSII.Report = Nothing
        Me.MnuSII.Size = New System.Drawing.Size(278, 22)
        Me.MnuSII.Text = "Suministro Información Inmediata (SII)"
        '
        'MnuConciliaciónBancaria
        '
        Me.MnuConciliaciónBancaria.Form = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmConciliacionBancaria)
        Me.MnuConciliaciónBancaria.Name = "MnuConciliaciónBancaria"
        Me.MnuConciliaciónBancaria.Report = Nothing
        Me.MnuConciliaciónBancaria.Size = New System.Drawing.Size(278, 22)
        Me.MnuConciliaciónBancaria.Text = "Conciliación Bancaria"
        '
        'MnuInmovilizadoConta
        '
        Me.MnuInmovilizadoConta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInmovilizado, Me.MnuSeparator51, Me.MnuNaturalezasInmovilizado, Me.MnuGruposInmovilizado, Me.MnuTablasAmortizacion})
        Me.MnuInmovilizadoConta.Name = "MnuInmovilizadoConta"
        Me.MnuInmovilizadoConta.Size = New System.Drawing.Size(166, 22)
        Me.MnuInmovilizadoConta.Text = "Inmovilizado"
        '
        'MnuInmovilizado
        '
        Me.MnuInmovilizado.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.Inmovilizado.FrmFichaInmovilizado)
        Me.MnuInmovilizado.Name = "MnuInmovilizado"
        Me.MnuInmovilizado.Report = Nothing
        Me.MnuInmovilizado.Size = New System.Drawing.Size(222, 22)
        Me.MnuInmovilizado.Text = "Ficha de Inmovilizado"
        '
        'MnuSeparator51
        '
        Me.MnuSeparator51.Name = "MnuSeparator51"
        Me.MnuSeparator51.Size = New System.Drawing.Size(219, 6)
        '
        'MnuNaturalezasInmovilizado
        '
        Me.MnuNaturalezasInmovilizado.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.Inmovilizado.frmNaturalezaInmovilizado)
        Me.MnuNaturalezasInmovilizado.Name = "MnuNaturalezasInmovilizado"
        Me.MnuNaturalezasInmovilizado.Report = Nothing
        Me.MnuNaturalezasInmovilizado.Size = New System.Drawing.Size(222, 22)
        Me.MnuNaturalezasInmovilizado.Text = "Naturalezas de Inmovilizado"
        '
        'MnuGruposInmovilizado
        '
        Me.MnuGruposInmovilizado.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.Inmovilizado.FrmGruposInmovilizado)
        Me.MnuGruposInmovilizado.Name = "MnuGruposInmovilizado"
        Me.MnuGruposInmovilizado.Report = Nothing
        Me.MnuGruposInmovilizado.Size = New System.Drawing.Size(222, 22)
        Me.MnuGruposInmovilizado.Text = "Grupos de inmovilizados"
        '
        'MnuTablasAmortizacion
        '
        Me.MnuTablasAmortizacion.Form = GetType(FENLEREN.Windows.Maestros.Contabilidad.Inmovilizado.FrmTablasAmortizacion)
        Me.MnuTablasAmortizacion.Name = "MnuTablasAmortizacion"
        Me.MnuTablasAmortizacion.Report = Nothing
        Me.MnuTablasAmortizacion.Size = New System.Drawing.Size(222, 22)
        Me.MnuTablasAmortizacion.Text = "Tablas de Amortización"
        '
        'MnuInformes
        '
        Me.MnuInformes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformesArticulos, Me.MnuInformesClientesyProveedores, Me.MnuInformesCRM, Me.MnuInformesVentas, Me.MnuInformesCompras, Me.MnuInformesContabilidad, Me.MnuTesoreriaInformes})
        Me.MnuInformes.Name = "MnuInformes"
        Me.MnuInformes.Size = New System.Drawing.Size(66, 20)
        Me.MnuInformes.Text = "Informes"
        '
        'MnuInformesArticulos
        '
        Me.MnuInformesArticulos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuArticulosporFamilia, Me.MnuArticulosporSubfamilia, Me.MnuArticulosPorMarca, Me.MnuPreciosyTarifas, Me.MnuExistencias, Me.MnuListadosABC, Me.MnuEstadisticas, Me.MnuSeparator10, Me.MnuListadoFamilias, Me.MnuListadoSubFamilias, Me.MnuListadoAlmacenes})
        Me.MnuInformesArticulos.Name = "MnuInformesArticulos"
        Me.MnuInformesArticulos.Size = New System.Drawing.Size(193, 22)
        Me.MnuInformesArticulos.Text = "Artículos"
        '
        'MnuArticulosporFamilia
        '
        Me.MnuArticulosporFamilia.Form = Nothing
        Me.MnuArticulosporFamilia.Name = "MnuArticulosporFamilia"
        Me.MnuArticulosporFamilia.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ArticulosPorFamilia"
        Me.MnuArticulosporFamilia.Size = New System.Drawing.Size(253, 22)
        Me.MnuArticulosporFamilia.Text = "Artículos por familia"
        Me.MnuArticulosporFamilia.ToolTipText = "Listado de artículos organizado por familia"
        '
        'MnuArticulosporSubfamilia
        '
        Me.MnuArticulosporSubfamilia.Form = Nothing
        Me.MnuArticulosporSubfamilia.Name = "MnuArticulosporSubfamilia"
        Me.MnuArticulosporSubfamilia.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ArticulosPorSubFamilia"
        Me.MnuArticulosporSubfamilia.Size = New System.Drawing.Size(253, 22)
        Me.MnuArticulosporSubfamilia.Text = "Artículos por familia y sub-familia"
        Me.MnuArticulosporSubfamilia.ToolTipText = "Listado de artículos organizado por familia y subfamilia"
        '
        'MnuArticulosPorMarca
        '
        Me.MnuArticulosPorMarca.Form = Nothing
        Me.MnuArticulosPorMarca.Name = "MnuArticulosPorMarca"
        Me.MnuArticulosPorMarca.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ArticulosPorMarca"
        Me.MnuArticulosPorMarca.Size = New System.Drawing.Size(253, 22)
        Me.MnuArticulosPorMarca.Text = "Articulos por marca comercial"
        Me.MnuArticulosPorMarca.ToolTipText = "Listado de Artículos organizados por su marca comercial"
        '
        'MnuPreciosyTarifas
        '
        Me.MnuPreciosyTarifas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPreciosPorFamilia, Me.MnuPreciosPorFamiliaEscalonado, Me.MnuPreciosPorFamiliaConVariantes, Me.MnuPreciosPorFamiliasConEscalonadoYVariante, Me.MnuSeparator41, Me.MnuTarifasPorFamilia, Me.MnuTarifasPorFamiliaEscalonado, Me.MnuTarifasPorFamiliaConEscalonadoYVariante})
        Me.MnuPreciosyTarifas.Name = "MnuPreciosyTarifas"
        Me.MnuPreciosyTarifas.Size = New System.Drawing.Size(253, 22)
        Me.MnuPreciosyTarifas.Text = "Precios y tarifas"
        '
        'MnuPreciosPorFamilia
        '
        Me.MnuPreciosPorFamilia.Form = Nothing
        Me.MnuPreciosPorFamilia.Name = "MnuPreciosPorFamilia"
        Me.MnuPreciosPorFamilia.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:PreciosPorFamilia"
        Me.MnuPreciosPorFamilia.Size = New System.Drawing.Size(319, 22)
        Me.MnuPreciosPorFamilia.Text = "Precios por Familia"
        Me.MnuPreciosPorFamilia.ToolTipText = "Imprime los precios de una tarifa agrupados por familia"
        '
        'MnuPreciosPorFamiliaEscalonado
        '
        Me.MnuPreciosPorFamiliaEscalonado.Form = Nothing
        Me.MnuPreciosPorFamiliaEscalonado.Name = "MnuPreciosPorFamiliaEscalonado"
        Me.MnuPreciosPorFamiliaEscalonado.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:PreciosPorFamiliaEscalonado"
        Me.MnuPreciosPorFamiliaEscalonado.Size = New System.Drawing.Size(319, 22)
        Me.MnuPreciosPorFamiliaEscalonado.Text = "Precios por Familia con Escalonado"
        Me.MnuPreciosPorFamiliaEscalonado.ToolTipText = "Imprime los precios de una tarifa agrupados por familia," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mostrando además el escalonado de unidades y precio."
        '
        'MnuPreciosPorFamiliaConVariantes
        '
        Me.MnuPreciosPorFamiliaConVariantes.Form = Nothing
        Me.MnuPreciosPorFamiliaConVariantes.Name = "MnuPreciosPorFamiliaConVariantes"
        Me.MnuPreciosPorFamiliaConVariantes.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:PreciosPorFamiliaVariantes"
        Me.MnuPreciosPorFamiliaConVariantes.Size = New System.Drawing.Size(319, 22)
        Me.MnuPreciosPorFamiliaConVariantes.Text = "Precios por Familia con Variantes"
        '
        'MnuPreciosPorFamiliasConEscalonadoYVariante
        '
        Me.MnuPreciosPorFamiliasConEscalonadoYVariante.Form = Nothing
        Me.MnuPreciosPorFamiliasConEscalonadoYVariante.Name = "MnuPreciosPorFamiliasConEscalonadoYVariante"
        Me.MnuPreciosPorFamiliasConEscalonadoYVariante.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:PreciosPorFamiliaEscalonada" &
    "Variantes"
        Me.MnuPreciosPorFamiliasConEscalonadoYVariante.Size = New System.Drawing.Size(319, 22)
        Me.MnuPreciosPorFamiliasConEscalonadoYVariante.Text = "Precios Por Familias con Escalonado y Variante"
        '
        'MnuSeparator41
        '
        Me.MnuSeparator41.Name = "MnuSeparator41"
        Me.MnuSeparator41.Size = New System.Drawing.Size(316, 6)
        '
        'MnuTarifasPorFamilia
        '
        Me.MnuTarifasPorFamilia.Form = Nothing
        Me.MnuTarifasPorFamilia.Name = "MnuTarifasPorFamilia"
        Me.MnuTarifasPorFamilia.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:TarifasPorFamilia"
        Me.MnuTarifasPorFamilia.Size = New System.Drawing.Size(319, 22)
        Me.MnuTarifasPorFamilia.Text = "Tarifas por Familia"
        Me.MnuTarifasPorFamilia.ToolTipText = "Imprime todas las tarifas de artículos agrupados por familia"
        '
        'MnuTarifasPorFamiliaEscalonado
        '
        Me.MnuTarifasPorFamiliaEscalonado.Form = Nothing
        Me.MnuTarifasPorFamiliaEscalonado.Name = "MnuTarifasPorFamiliaEscalonado"
        Me.MnuTarifasPorFamiliaEscalonado.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:TarifasPorFamiliaEscalonado"
        Me.MnuTarifasPorFamiliaEscalonado.Size = New System.Drawing.Size(319, 22)
        Me.MnuTarifasPorFamiliaEscalonado.Text = "Tarifas por Familia con Escalonado"
        Me.MnuTarifasPorFamiliaEscalonado.ToolTipText = "Imprime todas las tarifas de artículos agrupados por familia," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mostrando además el escalonado de preci" &
    "os por cantidad."
        '
        'MnuTarifasPorFamiliaConEscalonadoYVariante
        '
        Me.MnuTarifasPorFamiliaConEscalonadoYVariante.Form = Nothing
        Me.MnuTarifasPorFamiliaConEscalonadoYVariante.Name = "MnuTarifasPorFamiliaConEscalonadoYVariante"
        Me.MnuTarifasPorFamiliaConEscalonadoYVariante.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:TarifasPorFamiliaEscalonadoVa" &
    "riantes"
        Me.MnuTarifasPorFamiliaConEscalonadoYVariante.Size = New System.Drawing.Size(319, 22)
        Me.MnuTarifasPorFamiliaConEscalonadoYVariante.Text = "Tarifas por Familia con Escalonado y Variante"
        '
        'MnuExistencias
        '
        Me.MnuExistencias.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformeExistencias, Me.MnuInformeExistenciasLote, Me.MnuInformeExistenciasPorVariante, Me.MnuInformeExistenciasPorVarianteYLote, Me.MnuInformeExistenciasPorUbicacionYLote, Me.MnuInformeExistenciasUdMedida, Me.MnuSeparator55, Me.MnuInformeExistenciasAFecha, Me.MnuInformeExistenciasAFecha_lote, Me.MnuInformeExistenciasAFecha_Variante, Me.MnuInformeExistenciasAFecha_Variante_Lote, Me.MnuInformeExistenciasAFecha_Ubicacion_Lote, Me.MnuSeparator56, Me.MnuExistenciasACaducar, Me.ToolStripMenuItem3, Me.MnuExtractoArticulo, Me.MnuExtractoArtículoConLote, Me.MnuExtractoArtículoConVariante})
        Me.MnuExistencias.Name = "MnuExistencias"
        Me.MnuExistencias.Size = New System.Drawing.Size(253, 22)
        Me.MnuExistencias.Text = "Existencias"
        '
        'MnuInformeExistencias
        '
        Me.MnuInformeExistencias.Form = Nothing
        Me.MnuInformeExistencias.Name = "MnuInformeExistencias"
        Me.MnuInformeExistencias.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias"
        Me.MnuInformeExistencias.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistencias.Text = "Informe de existencias por almacén"
        '
        'MnuInformeExistenciasLote
        '
        Me.MnuInformeExistenciasLote.Form = Nothing
        Me.MnuInformeExistenciasLote.Name = "MnuInformeExistenciasLote"
        Me.MnuInformeExistenciasLote.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_Lote"
        Me.MnuInformeExistenciasLote.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasLote.Text = "Informe de existencias por almacén y lote"
        '
        'MnuInformeExistenciasPorVariante
        '
        Me.MnuInformeExistenciasPorVariante.Form = Nothing
        Me.MnuInformeExistenciasPorVariante.Name = "MnuInformeExistenciasPorVariante"
        Me.MnuInformeExistenciasPorVariante.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_Variante"
        Me.MnuInformeExistenciasPorVariante.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasPorVariante.Text = "Informe de existencias por almacén y variante"
        '
        'MnuInformeExistenciasPorVarianteYLote
        '
        Me.MnuInformeExistenciasPorVarianteYLote.Form = Nothing
        Me.MnuInformeExistenciasPorVarianteYLote.Name = "MnuInformeExistenciasPorVarianteYLote"
        Me.MnuInformeExistenciasPorVarianteYLote.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_Variante_" &
    "Lote"
        Me.MnuInformeExistenciasPorVarianteYLote.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasPorVarianteYLote.Text = "Informe de existencias por almacén, variante y lote"
        '
        'MnuInformeExistenciasPorUbicacionYLote
        '
        Me.MnuInformeExistenciasPorUbicacionYLote.Form = Nothing
        Me.MnuInformeExistenciasPorUbicacionYLote.Name = "MnuInformeExistenciasPorUbicacionYLote"
        Me.MnuInformeExistenciasPorUbicacionYLote.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_Ubicacion_" &
    "Lote"
        Me.MnuInformeExistenciasPorUbicacionYLote.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasPorUbicacionYLote.Text = "Informe de existencias por almacén, Ubicación y lote"
        '
        'MnuInformeExistenciasUdMedida
        '
        Me.MnuInformeExistenciasUdMedida.Form = Nothing
        Me.MnuInformeExistenciasUdMedida.Name = "MnuInformeExistenciasUdMedida"
        Me.MnuInformeExistenciasUdMedida.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_UndMedida"
        Me.MnuInformeExistenciasUdMedida.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasUdMedida.Text = "Informe de existencias por almacén y Unidad de Medida"
        '
        'MnuSeparator55
        '
        Me.MnuSeparator55.Name = "MnuSeparator55"
        Me.MnuSeparator55.Size = New System.Drawing.Size(367, 6)
        '
        'MnuInformeExistenciasAFecha
        '
        Me.MnuInformeExistenciasAFecha.Form = Nothing
        Me.MnuInformeExistenciasAFecha.Name = "MnuInformeExistenciasAFecha"
        Me.MnuInformeExistenciasAFecha.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_Fecha"
        Me.MnuInformeExistenciasAFecha.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasAFecha.Text = "Informe de Existencias a una fecha"
        '
        'MnuInformeExistenciasAFecha_lote
        '
        Me.MnuInformeExistenciasAFecha_lote.Form = Nothing
        Me.MnuInformeExistenciasAFecha_lote.Name = "MnuInformeExistenciasAFecha_lote"
        Me.MnuInformeExistenciasAFecha_lote.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_Lote_Fech" &
    "a"
        Me.MnuInformeExistenciasAFecha_lote.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasAFecha_lote.Text = "Informe de Existencias a una fecha con lote"
        '
        'MnuInformeExistenciasAFecha_Variante
        '
        Me.MnuInformeExistenciasAFecha_Variante.Form = Nothing
        Me.MnuInformeExistenciasAFecha_Variante.Name = "MnuInformeExistenciasAFecha_Variante"
        Me.MnuInformeExistenciasAFecha_Variante.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_Variante_F" &
    "echa"
        Me.MnuInformeExistenciasAFecha_Variante.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasAFecha_Variante.Text = "Informe de Existencias a una fecha con variante"
        '
        'MnuInformeExistenciasAFecha_Variante_Lote
        '
        Me.MnuInformeExistenciasAFecha_Variante_Lote.Form = Nothing
        Me.MnuInformeExistenciasAFecha_Variante_Lote.Name = "MnuInformeExistenciasAFecha_Variante_Lote"
        Me.MnuInformeExistenciasAFecha_Variante_Lote.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_Variante_" &
    "Lote_Fecha"
        Me.MnuInformeExistenciasAFecha_Variante_Lote.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasAFecha_Variante_Lote.Text = "Informe de Existencias a una fecha con variante y lote"
        '
        'MnuInformeExistenciasAFecha_Ubicacion_Lote
        '
        Me.MnuInformeExistenciasAFecha_Ubicacion_Lote.Form = Nothing
        Me.MnuInformeExistenciasAFecha_Ubicacion_Lote.Name = "MnuInformeExistenciasAFecha_Ubicacion_Lote"
        Me.MnuInformeExistenciasAFecha_Ubicacion_Lote.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ResumenExistencias_Ubicacion_" &
    "Lote_Fecha"
        Me.MnuInformeExistenciasAFecha_Ubicacion_Lote.Size = New System.Drawing.Size(370, 22)
        Me.MnuInformeExistenciasAFecha_Ubicacion_Lote.Text = "Informe de Existencias a una fecha con Ubicación y lote"
        '
        'MnuSeparator56
        '
        Me.MnuSeparator56.Name = "MnuSeparator56"
        Me.MnuSeparator56.Size = New System.Drawing.Size(367, 6)
        '
        'MnuExistenciasACaducar
        '
        Me.MnuExistenciasACaducar.Form = Nothing
        Me.MnuExistenciasACaducar.Name = "MnuExistenciasACaducar"
        Me.MnuExistenciasACaducar.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ExistenciasACaducar"
        Me.MnuExistenciasACaducar.Size = New System.Drawing.Size(370, 22)
        Me.MnuExistenciasACaducar.Text = "Existencias cercanas a Caducar"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(367, 6)
        '
        'MnuExtractoArticulo
        '
        Me.MnuExtractoArticulo.Form = Nothing
        Me.MnuExtractoArticulo.Name = "MnuExtractoArticulo"
        Me.MnuExtractoArticulo.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ExtractoArticulo"
        Me.MnuExtractoArticulo.Size = New System.Drawing.Size(370, 22)
        Me.MnuExtractoArticulo.Text = "Extracto Artículo"
        '
        'MnuExtractoArtículoConLote
        '
        Me.MnuExtractoArtículoConLote.Form = Nothing
        Me.MnuExtractoArtículoConLote.Name = "MnuExtractoArtículoConLote"
        Me.MnuExtractoArtículoConLote.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ExtractoArticuloConLote"
        Me.MnuExtractoArtículoConLote.Size = New System.Drawing.Size(370, 22)
        Me.MnuExtractoArtículoConLote.Text = "Extracto Artículo con Lote"
        '
        'MnuExtractoArtículoConVariante
        '
        Me.MnuExtractoArtículoConVariante.Form = Nothing
        Me.MnuExtractoArtículoConVariante.Name = "MnuExtractoArtículoConVariante"
        Me.MnuExtractoArtículoConVariante.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ExtractoArticuloConVariante"
        Me.MnuExtractoArtículoConVariante.Size = New System.Drawing.Size(370, 22)
        Me.MnuExtractoArtículoConVariante.Text = "Extracto Artículo con Variante"
        '
        'MnuListadosABC
        '
        Me.MnuListadosABC.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuABCVentaArticulos, Me.MnuABCVentaRotura, Me.MnuABCCompraArticulos, Me.MnuABCCompraRoturas})
        Me.MnuListadosABC.Name = "MnuListadosABC"
        Me.MnuListadosABC.Size = New System.Drawing.Size(253, 22)
        Me.MnuListadosABC.Text = "ABC"
        '
        'MnuABCVentaArticulos
        '
        Me.MnuABCVentaArticulos.Form = Nothing
        Me.MnuABCVentaArticulos.Name = "MnuABCVentaArticulos"
        Me.MnuABCVentaArticulos.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ABCVentasArticulos"
        Me.MnuABCVentaArticulos.Size = New System.Drawing.Size(235, 22)
        Me.MnuABCVentaArticulos.Text = "ABC de ventas por artículo"
        Me.MnuABCVentaArticulos.ToolTipText = "Informe estadístico de ventas de Artículos"
        '
        'MnuABCVentaRotura
        '
        Me.MnuABCVentaRotura.Form = Nothing
        Me.MnuABCVentaRotura.Name = "MnuABCVentaRotura"
        Me.MnuABCVentaRotura.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ABCVentasArticulosRotura"
        Me.MnuABCVentaRotura.Size = New System.Drawing.Size(235, 22)
        Me.MnuABCVentaRotura.Text = "ABC de ventas por categoría"
        '
        'MnuABCCompraArticulos
        '
        Me.MnuABCCompraArticulos.Form = Nothing
        Me.MnuABCCompraArticulos.Name = "MnuABCCompraArticulos"
        Me.MnuABCCompraArticulos.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ABCComprasArticulos"
        Me.MnuABCCompraArticulos.Size = New System.Drawing.Size(235, 22)
        Me.MnuABCCompraArticulos.Text = "ABC de compras por artículo"
        '
        'MnuABCCompraRoturas
        '
        Me.MnuABCCompraRoturas.Form = Nothing
        Me.MnuABCCompraRoturas.Name = "MnuABCCompraRoturas"
        Me.MnuABCCompraRoturas.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ABCComprasArticulosRotura"
        Me.MnuABCCompraRoturas.Size = New System.Drawing.Size(235, 22)
        Me.MnuABCCompraRoturas.Text = "ABC de compras por categoría"
        '
        'MnuEstadisticas
        '
        Me.MnuEstadisticas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuComparativaComprasVentasPorArticulo})
        Me.MnuEstadisticas.Name = "MnuEstadisticas"
        Me.MnuEstadisticas.Size = New System.Drawing.Size(253, 22)
        Me.MnuEstadisticas.Text = "Estadísticas"
        '
        'MnuComparativaComprasVentasPorArticulo
        '
        Me.MnuComparativaComprasVentasPorArticulo.Form = Nothing
        Me.MnuComparativaComprasVentasPorArticulo.Name = "MnuComparativaComprasVentasPorArticulo"
        Me.MnuComparativaComprasVentasPorArticulo.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ComparativaComprasVentas"
        Me.MnuComparativaComprasVentasPorArticulo.Size = New System.Drawing.Size(320, 22)
        Me.MnuComparativaComprasVentasPorArticulo.Text = "Comparativa de Compras / Ventas por Artículo"
        '
        'MnuSeparator10
        '
        Me.MnuSeparator10.Name = "MnuSeparator10"
        Me.MnuSeparator10.Size = New System.Drawing.Size(250, 6)
        '
        'MnuListadoFamilias
        '
        Me.MnuListadoFamilias.Form = Nothing
        Me.MnuListadoFamilias.Name = "MnuListadoFamilias"
        Me.MnuListadoFamilias.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ListadoDeFamilias"
        Me.MnuListadoFamilias.Size = New System.Drawing.Size(253, 22)
        Me.MnuListadoFamilias.Text = "Listado de Familias"
        '
        'MnuListadoSubFamilias
        '
        Me.MnuListadoSubFamilias.Form = Nothing
        Me.MnuListadoSubFamilias.Name = "MnuListadoSubFamilias"
        Me.MnuListadoSubFamilias.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ListadoDeSubFamilias"
        Me.MnuListadoSubFamilias.Size = New System.Drawing.Size(253, 22)
        Me.MnuListadoSubFamilias.Text = "Listado de Sub-Familias"
        '
        'MnuListadoAlmacenes
        '
        Me.MnuListadoAlmacenes.Form = Nothing
        Me.MnuListadoAlmacenes.Name = "MnuListadoAlmacenes"
        Me.MnuListadoAlmacenes.Report = "FENLEREN.Windows.Maestros.Articulos.ReportFunctions.Reports:ListadoDeAlmacenes"
        Me.MnuListadoAlmacenes.Size = New System.Drawing.Size(253, 22)
        Me.MnuListadoAlmacenes.Text = "Listado de Almacenes"
        '
    End Sub

End Class
