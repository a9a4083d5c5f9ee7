Namespace Movimientos.Ventas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFacturacionMultiple
    Inherits Pribeza.Language.LanguageForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacturacionMultiple))
        Dim RadioBoxGroupItem3 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem4 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem5 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LstAlbaranes = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClAlbaran = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreFiscal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDelegacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreDelegacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDtoGen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDtoPp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDtoRappel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNeto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClLiquido = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClPendiente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClUltFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClUltFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAlmacen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVendedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRegimen = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClReferencia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClEstadoPedido = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.RbgTipoGrupo = New Pribeza.WinForms.RadioBoxGroup()
        Me.MainGroupBox = New System.Windows.Forms.GroupBox()
        Me.GbOpciones = New System.Windows.Forms.GroupBox()
        Me.ChkObservaciones = New Pribeza.WinForms.CheckBox()
        Me.ChkIgnorarAlbaranes = New Pribeza.WinForms.CheckBox()
        Me.ChkReferencia = New Pribeza.WinForms.CheckBox()
        Me.CmdBuscaCliente = New Pribeza.WinForms.SearchButton()
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtSerie = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNumero = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNumero = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSerie = New FENLEREN.Windows.BaseControls.Label()
        Me.WarningProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.CmdSearchAlbaranes = New System.Windows.Forms.ToolStripButton()
        Me.CmdCancelar = New System.Windows.Forms.ToolStripButton()
        Me.CmdFacturar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdSelectAll = New System.Windows.Forms.ToolStripButton()
        Me.StripLista = New System.Windows.Forms.ToolStrip()
        Me.CmdShowAlbaran = New System.Windows.Forms.ToolStripButton()
        Me.CmdMostrarCliente = New System.Windows.Forms.ToolStripButton()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroupBox.SuspendLayout()
        Me.GbOpciones.SuspendLayout()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StripLista.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainToolTip
        '
        Me.MainToolTip.IsBalloon = True
        Me.MainToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.MainToolTip.ToolTipTitle = "Información"
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNombreFiscal.DataBaseField = Nothing
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(117, 77)
        Me.TxtNombreFiscal.MaxLength = 32000
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(235, 20)
        Me.TxtNombreFiscal.TabIndex = 10
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal del cliente al cuál se le realiza la factura.")
        '
        'LstAlbaranes
        '
        Me.LstAlbaranes.AllowRemove = False
        Me.LstAlbaranes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstAlbaranes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClAlbaran, Me.ClFecha, Me.ClCliente, Me.ClNombreFiscal, Me.ClDelegacion, Me.ClNombreDelegacion, Me.ClDtoGen, Me.ClDtoPp, Me.ClDtoRappel, Me.ClNeto, Me.ClLiquido, Me.ClPendiente, Me.ClUltFactura, Me.ClUltFecha, Me.ClAlmacen, Me.ClVendedor, Me.ClFPago, Me.ClRegimen, Me.ClReferencia, Me.ClEstadoPedido})
        Me.LstAlbaranes.FullRowSelect = True
        Me.LstAlbaranes.HideSelection = False
        Me.LstAlbaranes.Location = New System.Drawing.Point(0, 152)
        Me.LstAlbaranes.Name = "LstAlbaranes"
        Me.LstAlbaranes.Size = New System.Drawing.Size(1021, 430)
        Me.LstAlbaranes.TabIndex = 2
        Me.LstAlbaranes.UseCompatibleStateImageBehavior = False
        Me.LstAlbaranes.View = System.Windows.Forms.View.Details
        Me.LstAlbaranes.VirtualCheckBoxes = True
        Me.LstAlbaranes.VirtualMode = True
        '
        'ClAlbaran
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClAlbaran, "Número de albarán")
        Me.LstAlbaranes.SetSortDataType(ClAlbaran, "String")
        Me.ClAlbaran.Text = "Nº Albaran"
        Me.ClAlbaran.Width = 100
        '
        'ClFecha
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClFecha, "Fecha de emisión del albarán")
        Me.LstAlbaranes.SetSortDataType(ClFecha, "DateTime")
        Me.ClFecha.Text = "Fecha"
        Me.ClFecha.Width = 108
        '
        'ClCliente
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClCliente, "Código de cliente asignado al albarán")
        Me.LstAlbaranes.SetSortDataType(ClCliente, "String")
        Me.ClCliente.Text = "Cliente"
        Me.ClCliente.Width = 121
        '
        'ClNombreFiscal
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClNombreFiscal, "Nombre fiscal del cliente asignado al albarán")
        Me.LstAlbaranes.SetSortDataType(ClNombreFiscal, "String")
        Me.ClNombreFiscal.Text = "Nombre Fiscal"
        '
        'ClDelegacion
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClDelegacion, "Código de delegación asignada al albarán")
        Me.LstAlbaranes.SetSortDataType(ClDelegacion, "String")
        Me.ClDelegacion.Text = "Delegación"
        Me.ClDelegacion.Width = 129
        '
        'ClNombreDelegacion
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClNombreDelegacion, "Nombre descriptivo de la delegación asiganada al albarán")
        Me.LstAlbaranes.SetSortDataType(ClNombreDelegacion, "String")
        Me.ClNombreDelegacion.Text = "Nombre Delegación"
        '
        'ClDtoGen
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClDtoGen, "Porcentaje de descuento General aplicado en la cabecera del albarán")
        Me.LstAlbaranes.SetSortDataType(ClDtoGen, "Decimal")
        Me.ClDtoGen.Text = "%Dto Gen."
        Me.ClDtoGen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDtoPp
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClDtoPp, "Porcentaje de descuento por Pronto Pago aplicado en la cabecera del albarán")
        Me.LstAlbaranes.SetSortDataType(ClDtoPp, "Decimal")
        Me.ClDtoPp.Text = "%Dto P.p."
        Me.ClDtoPp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDtoRappel
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClDtoRappel, "Pocentaje de descuento por Rappel aplicado directamente en el albarán")
        Me.LstAlbaranes.SetSortDataType(ClDtoRappel, "Decimal")
        Me.ClDtoRappel.Text = "%Rappel"
        Me.ClDtoRappel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClNeto
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClNeto, "Importe Neto (Total antes de impuestos)")
        Me.LstAlbaranes.SetSortDataType(ClNeto, "Decimal")
        Me.ClNeto.Text = "Importe Neto"
        Me.ClNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClNeto.Width = 105
        '
        'ClLiquido
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClLiquido, "Importe Líquido (Total del albarán con descuentos e impuestos aplicados)")
        Me.LstAlbaranes.SetSortDataType(ClLiquido, "Decimal")
        Me.ClLiquido.Text = "Importe Líquido"
        Me.ClLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClLiquido.Width = 138
        '
        'ClPendiente
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClPendiente, "Importe pendiente de pago")
        Me.LstAlbaranes.SetSortDataType(ClPendiente, "Decimal")
        Me.ClPendiente.Text = "Importe Pendiente"
        Me.ClPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClUltFactura
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClUltFactura, "Indica el último número de factura que ha tenido el albarán si ya ha estado facturado anteriormente")
        Me.LstAlbaranes.SetSortDataType(ClUltFactura, "String")
        Me.ClUltFactura.Text = "Último Núm Fra"
        '
        'ClUltFecha
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClUltFecha, "Indica la última fecha de factura que ha tenido el albarán si ya ha estado factu" & _
        "rado anteriormente")
        Me.LstAlbaranes.SetSortDataType(ClUltFecha, "DateTime")
        Me.ClUltFecha.Text = "Última Fecha Fra"
        '
        'ClAlmacen
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClAlmacen, "Indica el almacén que ha sido informado en la cabecera del albarán")
        Me.LstAlbaranes.SetSortDataType(ClAlmacen, "String")
        Me.ClAlmacen.Text = "Almacen"
        Me.ClAlmacen.Width = 220
        '
        'ClVendedor
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClVendedor, "Indica el vendedor que ha sido informado en la cabecera del albarán")
        Me.LstAlbaranes.SetSortDataType(ClVendedor, "String")
        Me.ClVendedor.Text = "Vendedor"
        '
        'ClFPago
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClFPago, "Indica la forma de pago que ha sido asignada al albarán")
        Me.LstAlbaranes.SetSortDataType(ClFPago, "String")
        Me.ClFPago.Text = "Forma de Pago"
        '
        'ClRegimen
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClRegimen, "Indica el régimen de IVA asignado al albarán de venta")
        Me.LstAlbaranes.SetSortDataType(ClRegimen, "String")
        Me.ClRegimen.Text = "Régimen"
        '
        'ClReferencia
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClReferencia, "Referencia indicada en la cabecera del albarán")
        Me.LstAlbaranes.SetSortDataType(ClReferencia, "String")
        Me.ClReferencia.Text = "Referencia"
        Me.ClReferencia.Width = 201
        '
        'ClEstadoPedido
        '
        Me.LstAlbaranes.SetHeaderToolTip(ClEstadoPedido, resources.GetString("ClEstadoPedido.HeaderToolTip"))
        Me.LstAlbaranes.SetSortDataType(ClEstadoPedido, "String")
        Me.ClEstadoPedido.Text = "Estado del Pedido"
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'RbgTipoGrupo
        '
        Me.RbgTipoGrupo.DataBaseField = "Partida"
        RadioBoxGroupItem3.Enabled = True
        RadioBoxGroupItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem3.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem3.Text = "Por cliente y delegación"
        RadioBoxGroupItem4.Enabled = True
        RadioBoxGroupItem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem4.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem4.Text = "Solo por cliente"
        RadioBoxGroupItem5.Enabled = True
        RadioBoxGroupItem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem5.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem5.Text = "Una factura por albarán"
        Me.RbgTipoGrupo.Items.Add(RadioBoxGroupItem3)
        Me.RbgTipoGrupo.Items.Add(RadioBoxGroupItem4)
        Me.RbgTipoGrupo.Items.Add(RadioBoxGroupItem5)
        Me.RbgTipoGrupo.Location = New System.Drawing.Point(358, 12)
        Me.RbgTipoGrupo.Name = "RbgTipoGrupo"
        Me.RbgTipoGrupo.SelectedIndex = 0
        Me.RbgTipoGrupo.Size = New System.Drawing.Size(158, 94)
        Me.RbgTipoGrupo.TabIndex = 11
        Me.RbgTipoGrupo.TabStop = False
        Me.RbgTipoGrupo.Text = "Tipo de agrupación"
        Me.MainToolTip.SetToolTip(Me.RbgTipoGrupo, "Indica el tipo de agrupación que se usa para generar las nuevas facturas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cambiar el valo" & _
        "r de este campo refrescará el contenido de la lista.")
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.GbOpciones)
        Me.MainGroupBox.Controls.Add(Me.CmdBuscaCliente)
        Me.MainGroupBox.Controls.Add(Me.LblFecha)
        Me.MainGroupBox.Controls.Add(Me.RbgTipoGrupo)
        Me.MainGroupBox.Controls.Add(Me.TxtFecha)
        Me.MainGroupBox.Controls.Add(Me.TxtSerie)
        Me.MainGroupBox.Controls.Add(Me.TxtNombreFiscal)
        Me.MainGroupBox.Controls.Add(Me.TxtCliente)
        Me.MainGroupBox.Controls.Add(Me.LblNombreFiscal)
        Me.MainGroupBox.Controls.Add(Me.LblCliente)
        Me.MainGroupBox.Controls.Add(Me.TxtNumero)
        Me.MainGroupBox.Controls.Add(Me.LblNumero)
        Me.MainGroupBox.Controls.Add(Me.LblSerie)
        Me.MainGroupBox.Location = New System.Drawing.Point(12, 34)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(739, 112)
        Me.MainGroupBox.TabIndex = 1
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = "Datos de las facturas a generar"
        '
        'GbOpciones
        '
        Me.GbOpciones.Controls.Add(Me.ChkObservaciones)
        Me.GbOpciones.Controls.Add(Me.ChkIgnorarAlbaranes)
        Me.GbOpciones.Controls.Add(Me.ChkReferencia)
        Me.GbOpciones.Location = New System.Drawing.Point(522, 12)
        Me.GbOpciones.Name = "GbOpciones"
        Me.GbOpciones.Size = New System.Drawing.Size(209, 94)
        Me.GbOpciones.TabIndex = 12
        Me.GbOpciones.TabStop = False
        Me.GbOpciones.Text = "Otras Opciones"
        '
        'ChkObservaciones
        '
        Me.ChkObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkObservaciones.DataBaseField = "VarTexto"
        Me.ChkObservaciones.DataBaseValue = False
        Me.ChkObservaciones.Location = New System.Drawing.Point(6, 41)
        Me.ChkObservaciones.Name = "ChkObservaciones"
        Me.ChkObservaciones.Size = New System.Drawing.Size(197, 16)
        Me.ChkObservaciones.TabIndex = 1
        Me.ChkObservaciones.TabStop = False
        Me.ChkObservaciones.Text = "Trasladar campos de observaciones"
        Me.MainToolTip.SetToolTip(Me.ChkObservaciones, "Si marca esta casilla se trasladarán los campos de observaciones de cada albarán " & _
        "a su respectiva factura.")
        Me.ChkObservaciones.UseVisualStyleBackColor = True
        '
        'ChkIgnorarAlbaranes
        '
        Me.ChkIgnorarAlbaranes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkIgnorarAlbaranes.Checked = True
        Me.ChkIgnorarAlbaranes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkIgnorarAlbaranes.DataBaseField = "VarTexto"
        Me.ChkIgnorarAlbaranes.DataBaseValue = True
        Me.ChkIgnorarAlbaranes.Location = New System.Drawing.Point(6, 63)
        Me.ChkIgnorarAlbaranes.Name = "ChkIgnorarAlbaranes"
        Me.ChkIgnorarAlbaranes.Size = New System.Drawing.Size(197, 16)
        Me.ChkIgnorarAlbaranes.TabIndex = 2
        Me.ChkIgnorarAlbaranes.TabStop = False
        Me.ChkIgnorarAlbaranes.Text = "Ignorar datos fiscales en albaranes"
        Me.MainToolTip.SetToolTip(Me.ChkIgnorarAlbaranes, resources.GetString("ChkIgnorarAlbaranes.ToolTip"))
        Me.ChkIgnorarAlbaranes.UseVisualStyleBackColor = True
        '
        'ChkReferencia
        '
        Me.ChkReferencia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkReferencia.DataBaseField = "VarTexto"
        Me.ChkReferencia.DataBaseValue = False
        Me.ChkReferencia.Location = New System.Drawing.Point(6, 19)
        Me.ChkReferencia.Name = "ChkReferencia"
        Me.ChkReferencia.Size = New System.Drawing.Size(197, 16)
        Me.ChkReferencia.TabIndex = 0
        Me.ChkReferencia.TabStop = False
        Me.ChkReferencia.Text = "Agrupar por referencia"
        Me.MainToolTip.SetToolTip(Me.ChkReferencia, resources.GetString("ChkReferencia.ToolTip"))
        Me.ChkReferencia.UseVisualStyleBackColor = True
        '
        'CmdBuscaCliente
        '
        Me.CmdBuscaCliente.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdBuscaCliente.Location = New System.Drawing.Point(91, 77)
        Me.CmdBuscaCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaCliente.Name = "CmdBuscaCliente"
        Me.CmdBuscaCliente.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaCliente.TabIndex = 8
        Me.CmdBuscaCliente.TextBox = Me.TxtCliente
        Me.MainToolTip.SetToolTip(Me.CmdBuscaCliente, "Seleccione el Código del Cliente")
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = Nothing
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.Location = New System.Drawing.Point(6, 77)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "NombreFiscal"
        FieldRelation2.RelatedControl = Me.TxtNombreFiscal
        Me.TxtCliente.RelatedFields.Add(FieldRelation2)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(81, 20)
        Me.TxtCliente.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Indica el cliente al cuál se le emitirá la factura." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Solo debe rellenar este campo cuando el " & _
        "cliente al que se factura no es el mismo que figura en el albarán.")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(6, 21)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(96, 13)
        Me.LblFecha.TabIndex = 0
        Me.LblFecha.Text = "Fecha de Facturas"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(6, 37)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(123, 21)
        Me.TxtFecha.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Indica la fecha para las facturas que van a emitirse")
        '
        'TxtSerie
        '
        Me.TxtSerie.BackColor = System.Drawing.Color.Empty
        Me.TxtSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSerie.DataBaseField = Nothing
        Me.TxtSerie.DataBaseValue = ""
        Me.TxtSerie.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerie.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerie.Location = New System.Drawing.Point(135, 37)
        Me.TxtSerie.MaxLength = 6
        Me.TxtSerie.Name = "TxtSerie"
        Me.TxtSerie.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerie.RelatedForm = Nothing
        Me.TxtSerie.RelatedTable = Nothing
        Me.TxtSerie.Size = New System.Drawing.Size(60, 20)
        Me.TxtSerie.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtSerie, "Indica el número de serie que se usará para las facturas que van a emitirse." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tenga en cuenta que, al rellenar e" & _
        "ste campo, se sobreescriben las demás preferencias de la aplicación.")
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(114, 61)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(74, 13)
        Me.LblNombreFiscal.TabIndex = 9
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(6, 61)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(78, 13)
        Me.LblCliente.TabIndex = 6
        Me.LblCliente.Text = "Cliente Destino"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNumero
        '
        Me.TxtNumero.BackColor = System.Drawing.Color.Empty
        Me.TxtNumero.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNumero.DataBaseField = Nothing
        Me.TxtNumero.DataBaseValue = ""
        Me.TxtNumero.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNumero.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumero.Location = New System.Drawing.Point(201, 37)
        Me.TxtNumero.MaxLength = 10
        Me.TxtNumero.Name = "TxtNumero"
        Me.TxtNumero.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNumero.RelatedForm = Nothing
        Me.TxtNumero.RelatedTable = Nothing
        Me.TxtNumero.Size = New System.Drawing.Size(151, 20)
        Me.TxtNumero.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtNumero, "Indica el primer número de factura que va a emitirse." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Por favor, tenga en cuenta que, al re" & _
        "llenar este campo, se sobreescriben todas las demás preferencias de aplicación.")
        '
        'LblNumero
        '
        Me.LblNumero.AutoSize = True
        Me.LblNumero.BackColor = System.Drawing.SystemColors.Control
        Me.LblNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNumero.Location = New System.Drawing.Point(198, 21)
        Me.LblNumero.Name = "LblNumero"
        Me.LblNumero.Size = New System.Drawing.Size(118, 13)
        Me.LblNumero.TabIndex = 4
        Me.LblNumero.Text = "Número Primera factura"
        Me.LblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSerie
        '
        Me.LblSerie.AutoSize = True
        Me.LblSerie.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerie.Location = New System.Drawing.Point(135, 21)
        Me.LblSerie.Name = "LblSerie"
        Me.LblSerie.Size = New System.Drawing.Size(31, 13)
        Me.LblSerie.TabIndex = 2
        Me.LblSerie.Text = "Serie"
        Me.LblSerie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WarningProvider
        '
        Me.WarningProvider.ContainerControl = Me
        Me.WarningProvider.Icon = CType(resources.GetObject("WarningProvider.Icon"), System.Drawing.Icon)
        '
        'CmdSearchAlbaranes
        '
        Me.CmdSearchAlbaranes.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchAlbaranes.Name = "CmdSearchAlbaranes"
        Me.CmdSearchAlbaranes.Size = New System.Drawing.Size(125, 28)
        Me.CmdSearchAlbaranes.Text = "Buscar Albaranes"
        Me.CmdSearchAlbaranes.ToolTipText = "Buscar albaranes pendientes de facturar (F3)"
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdCancelar.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.CmdCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(81, 28)
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.ToolTipText = "Cancela el proceso de facturación"
        '
        'CmdFacturar
        '
        Me.CmdFacturar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdFacturar.Enabled = False
        Me.CmdFacturar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tareas
        Me.CmdFacturar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdFacturar.Name = "CmdFacturar"
        Me.CmdFacturar.Size = New System.Drawing.Size(113, 28)
        Me.CmdFacturar.Text = "Emitir Facturas"
        Me.CmdFacturar.ToolTipText = "Realiza el proceso de facturación y muestra una ventana con las facturas realizad" & _
        "as (F5)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdSelectAll
        '
        Me.CmdSelectAll.Image = Global.FENLEREN.Windows.My.Resources.Resources.CheckBoxes
        Me.CmdSelectAll.Name = "CmdSelectAll"
        Me.CmdSelectAll.Size = New System.Drawing.Size(101, 28)
        Me.CmdSelectAll.Text = "Marcar Todo"
        Me.CmdSelectAll.ToolTipText = "Marca todos los elementos de la lista"
        '
        'StripLista
        '
        Me.StripLista.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.StripLista.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StripLista.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdSearchAlbaranes, Me.CmdCancelar, Me.CmdFacturar, Me.ToolStripSeparator1, Me.CmdSelectAll, Me.CmdShowAlbaran, Me.CmdMostrarCliente})
        Me.StripLista.Location = New System.Drawing.Point(0, 0)
        Me.StripLista.Name = "StripLista"
        Me.StripLista.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.StripLista.Size = New System.Drawing.Size(1021, 31)
        Me.StripLista.TabIndex = 0
        Me.StripLista.Text = "Barra Tareas"
        '
        'CmdShowAlbaran
        '
        Me.CmdShowAlbaran.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView
        Me.CmdShowAlbaran.Name = "CmdShowAlbaran"
        Me.CmdShowAlbaran.Size = New System.Drawing.Size(165, 28)
        Me.CmdShowAlbaran.Text = "Ver albarán seleccionado"
        Me.CmdShowAlbaran.ToolTipText = "Muestra el albarán seleccionado (F2)"
        '
        'CmdMostrarCliente
        '
        Me.CmdMostrarCliente.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView
        Me.CmdMostrarCliente.Name = "CmdMostrarCliente"
        Me.CmdMostrarCliente.Size = New System.Drawing.Size(161, 28)
        Me.CmdMostrarCliente.Text = "Ver cliente seleccionado"
        Me.CmdMostrarCliente.ToolTipText = "Muestra el cliente seleccionado (F2)"
        '
        'FrmFacturacionMultiple
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 500)
        Me.ClientSize = New System.Drawing.Size(1021, 581)
        Me.Controls.Add(Me.MainGroupBox)
        Me.Controls.Add(Me.LstAlbaranes)
        Me.Controls.Add(Me.StripLista)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmFacturacionMultiple"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Facturación General"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroupBox.ResumeLayout(False)
        Me.MainGroupBox.PerformLayout()
        Me.GbOpciones.ResumeLayout(False)
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StripLista.ResumeLayout(False)
        Me.StripLista.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents LstAlbaranes As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClAlbaran As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClAlmacen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClReferencia As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNeto As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClLiquido As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDelegacion As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClCliente As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClNombreDelegacion As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVendedor As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClUltFactura As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClFPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Protected Friend WithEvents ClUltFecha As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClPendiente As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClRegimen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDtoGen As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDtoPp As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClDtoRappel As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Protected Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Protected Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents RbgTipoGrupo As Pribeza.WinForms.RadioBoxGroup
    Protected Friend WithEvents TxtNumero As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblSerie As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNumero As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtSerie As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmdBuscaCliente As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents GbOpciones As System.Windows.Forms.GroupBox
    Protected Friend WithEvents ChkObservaciones As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkReferencia As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ClNombreFiscal As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Protected Friend WithEvents WarningProvider As System.Windows.Forms.ErrorProvider
    Protected Friend WithEvents StripLista As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents CmdSearchAlbaranes As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdCancelar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdFacturar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CmdSelectAll As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdShowAlbaran As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ClEstadoPedido As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ChkIgnorarAlbaranes As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents CmdMostrarCliente As System.Windows.Forms.ToolStripButton
End Class
End Namespace
