Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmContaRecibosPago
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        Dim DgvCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvCell3 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DgvCell4 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DgvCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmContaRecibosPago))
        Dim ColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim ColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim ColumnFieldRelation4 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim ColumnFieldRelation5 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim ColumnFieldRelation6 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.ClNombreFiscal = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClProveedor = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
        Me.ClFactura = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFecha = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClFechaVto = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClDeuda = New Pribeza.WinForms.DGVNumericColumn()
        Me.TxtNombreCCoste = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCuenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsContabilizar = New System.Windows.Forms.ToolStripSplitButton()
        Me.MnuAgruparApuntes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuNoAgrupar = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsModoEntrada = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsEntradaRecibo = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsEntradaProveedor = New System.Windows.Forms.ToolStripMenuItem()
        Me.DgvDetalle = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClRecibo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TRecibosPago = New FENLEREN.Data.Movimientos.Tesoreria.RecibosPago()
        Me.ClPago = New Pribeza.WinForms.DGVNumericColumn()
        Me.TxtCobrar = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtFechaValor = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.CmdSearchCCoste = New Pribeza.WinForms.SearchButton()
        Me.TxtCCoste = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCCoste = New FENLEREN.Data.Maestros.Contabilidad.CCoste()
        Me.CmdSearchCuenta = New Pribeza.WinForms.SearchButton()
        Me.TxtCuenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        Me.LblNombreCCoste = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreCuenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaValor = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCobrar = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNumDocumento = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCCoste = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCuenta = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNumDocumento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbMedioPago = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblMedioPago = New FENLEREN.Windows.BaseControls.Label()
        Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainToolStrip.SuspendLayout()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClNombreFiscal
        '
        Me.ClNombreFiscal.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWidth
        Me.ClNombreFiscal.ButtonImage = Nothing
        Me.ClNombreFiscal.ColumnTitle = "Nombre Fiscal"
        Me.ClNombreFiscal.DataBaseField = Nothing
        Me.ClNombreFiscal.DataTable = Nothing
        Me.ClNombreFiscal.DefaultCellStyle.BackColor = System.Drawing.Color.Khaki
        Me.ClNombreFiscal.DefaultCellStyle.Font = Nothing
        Me.ClNombreFiscal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.FillWeight = CType(100, Byte)
        Me.ClNombreFiscal.Name = "ClNombreFiscal"
        Me.ClNombreFiscal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreFiscal.ReadOnly = True
        Me.ClNombreFiscal.RelatedForm = Nothing
        DgvCell1.DataTable = Nothing
        DgvCell1.DataValue = ""
        DgvCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvCell1.ShowButton = False
        Me.ClNombreFiscal.SummaryCell = DgvCell1
        Me.ClNombreFiscal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.SummaryCellStyle.Font = Nothing
        Me.ClNombreFiscal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.ToolTipText = "Nombre Fiscal del proveedor"
        Me.ClNombreFiscal.Width = 299
        '
        'ClProveedor
        '
        Me.ClProveedor.AutoFill = True
        Me.ClProveedor.ButtonImage = My.Resources.Resources.Magnify
        Me.ClProveedor.ColumnTitle = "Proveedor"
        Me.ClProveedor.DataBaseField = ""
        Me.ClProveedor.DataTable = Me.TProveedores
        Me.ClProveedor.DefaultCellStyle.BackColor = System.Drawing.Color.Khaki
        Me.ClProveedor.DefaultCellStyle.Font = Nothing
        Me.ClProveedor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProveedor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProveedor.FillWeight = CType(100, Byte)
        Me.ClProveedor.IsRequired = True
        Me.ClProveedor.MaxLenght = 6
        Me.ClProveedor.Name = "ClProveedor"
        Me.ClProveedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClProveedor.ReadOnly = True
        ColumnFieldRelation1.FieldName = "NombreFiscal"
        ColumnFieldRelation1.RelatedColumn = Me.ClNombreFiscal
        Me.ClProveedor.RelatedFields.Add(ColumnFieldRelation1)
        Me.ClProveedor.RelatedForm = Nothing
        Me.ClProveedor.ShowButton = True
        DgvCell6.DataTable = Nothing
        DgvCell6.DataValue = ""
        DgvCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvCell6.ShowButton = False
        Me.ClProveedor.SummaryCell = DgvCell6
        Me.ClProveedor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProveedor.SummaryCellStyle.Font = Nothing
        Me.ClProveedor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProveedor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProveedor.ToolTipText = "Código del proveedor"
        Me.ClProveedor.Width = 80
        '
        'TProveedores
        '
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = 30
        Me.TProveedores.TableName = "Proveedores"
        '
        'ClFactura
        '
        Me.ClFactura.ButtonImage = Nothing
        Me.ClFactura.ColumnTitle = "Factura"
        Me.ClFactura.DataBaseField = Nothing
        Me.ClFactura.DataTable = Nothing
        Me.ClFactura.DefaultCellStyle.BackColor = System.Drawing.Color.Khaki
        Me.ClFactura.DefaultCellStyle.Font = Nothing
        Me.ClFactura.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactura.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactura.FillWeight = CType(100, Byte)
        Me.ClFactura.Name = "ClFactura"
        Me.ClFactura.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFactura.ReadOnly = True
        Me.ClFactura.RelatedForm = Nothing
        DgvCell2.DataTable = Nothing
        DgvCell2.DataValue = ""
        DgvCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvCell2.ShowButton = False
        Me.ClFactura.SummaryCell = DgvCell2
        Me.ClFactura.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactura.SummaryCellStyle.Font = Nothing
        Me.ClFactura.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactura.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactura.ToolTipText = "Número de factura asociado al recibo"
        Me.ClFactura.Width = 90
        '
        'ClFecha
        '
        Me.ClFecha.ButtonImage = Nothing
        Me.ClFecha.ColumnTitle = "Fecha Emisión"
        Me.ClFecha.DataBaseField = Nothing
        Me.ClFecha.DefaultCellStyle.BackColor = System.Drawing.Color.Khaki
        Me.ClFecha.DefaultCellStyle.Font = Nothing
        Me.ClFecha.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFecha.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFecha.FillWeight = CType(100, Byte)
        Me.ClFecha.Name = "ClFecha"
        Me.ClFecha.ReadOnly = True
        DgvCell3.DataValue = Nothing
        DgvCell3.ShowButton = False
        Me.ClFecha.SummaryCell = DgvCell3
        Me.ClFecha.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFecha.SummaryCellStyle.Font = Nothing
        Me.ClFecha.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFecha.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFecha.ToolTipText = "Fecha de emisión del recibo"
        Me.ClFecha.Width = 90
        '
        'ClFechaVto
        '
        Me.ClFechaVto.ButtonImage = Nothing
        Me.ClFechaVto.ColumnTitle = "Fecha Vcto"
        Me.ClFechaVto.DataBaseField = Nothing
        Me.ClFechaVto.DefaultCellStyle.BackColor = System.Drawing.Color.Khaki
        Me.ClFechaVto.DefaultCellStyle.Font = Nothing
        Me.ClFechaVto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaVto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaVto.FillWeight = CType(100, Byte)
        Me.ClFechaVto.Name = "ClFechaVto"
        Me.ClFechaVto.ReadOnly = True
        DgvCell4.DataValue = Nothing
        DgvCell4.ShowButton = False
        Me.ClFechaVto.SummaryCell = DgvCell4
        Me.ClFechaVto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaVto.SummaryCellStyle.Font = Nothing
        Me.ClFechaVto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaVto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaVto.ToolTipText = "Fecha de vencimiento del recibo"
        Me.ClFechaVto.Width = 90
        '
        'ClDeuda
        '
        Me.ClDeuda.ButtonImage = Nothing
        Me.ClDeuda.ColumnTitle = "Pendiente Pago"
        Me.ClDeuda.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDeuda.DataBaseField = Nothing
        Me.ClDeuda.Decimals = CType(2, Byte)
        Me.ClDeuda.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDeuda.DefaultCellStyle.BackColor = System.Drawing.Color.Khaki
        Me.ClDeuda.DefaultCellStyle.Font = Nothing
        Me.ClDeuda.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDeuda.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDeuda.FillWeight = CType(100, Byte)
        Me.ClDeuda.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDeuda.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDeuda.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDeuda.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClDeuda.Name = "ClDeuda"
        Me.ClDeuda.ReadOnly = True
        Me.ClDeuda.ShowSummaryCell = True
        DgvCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvCell5.Decimals = CType(2, Byte)
        DgvCell5.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvCell5.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvCell5.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvCell5.ShowButton = False
        Me.ClDeuda.SummaryCell = DgvCell5
        Me.ClDeuda.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDeuda.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDeuda.SummaryCellStyle.Font = Nothing
        Me.ClDeuda.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDeuda.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDeuda.ToolTipText = "Importe pendiente de pago"
        '
        'TxtNombreCCoste
        '
        Me.TxtNombreCCoste.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreCCoste.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCCoste.DataBaseField = Nothing
        Me.TxtNombreCCoste.DataBaseValue = ""
        Me.TxtNombreCCoste.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCCoste.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCCoste.Location = New System.Drawing.Point(142, 92)
        Me.TxtNombreCCoste.Name = "TxtNombreCCoste"
        Me.TxtNombreCCoste.ReadOnly = True
        Me.TxtNombreCCoste.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCCoste.RelatedForm = Nothing
        Me.TxtNombreCCoste.RelatedTable = Nothing
        Me.TxtNombreCCoste.Size = New System.Drawing.Size(357, 20)
        Me.TxtNombreCCoste.TabIndex = 13
        Me.TxtNombreCCoste.TabStop = False
        '
        'TxtNombreCuenta
        '
        Me.TxtNombreCuenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCuenta.DataBaseField = Nothing
        Me.TxtNombreCuenta.DataBaseValue = ""
        Me.TxtNombreCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCuenta.Location = New System.Drawing.Point(142, 51)
        Me.TxtNombreCuenta.Name = "TxtNombreCuenta"
        Me.TxtNombreCuenta.ReadOnly = True
        Me.TxtNombreCuenta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCuenta.RelatedForm = Nothing
        Me.TxtNombreCuenta.RelatedTable = Nothing
        Me.TxtNombreCuenta.Size = New System.Drawing.Size(563, 20)
        Me.TxtNombreCuenta.TabIndex = 4
        Me.TxtNombreCuenta.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCuenta, "Descripción de la cuenta contable seleccionada")
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsContabilizar, Me.TsCancelar, Me.ToolStripSeparator1, Me.TsModoEntrada})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Padding = New System.Windows.Forms.Padding(10, 0, 6, 0)
        Me.MainToolStrip.Size = New System.Drawing.Size(975, 31)
        Me.MainToolStrip.TabIndex = 21
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'TsContabilizar
        '
        Me.TsContabilizar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAgruparApuntes, Me.MnuNoAgrupar})
        Me.TsContabilizar.Image = My.Resources.Resources._Default
        Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsContabilizar.Name = "TsContabilizar"
        Me.TsContabilizar.Size = New System.Drawing.Size(113, 28)
        Me.TsContabilizar.Text = "Contabilizar "
        Me.TsContabilizar.ToolTipText = resources.GetString("TsContabilizar.ToolTipText")
        '
        'MnuAgruparApuntes
        '
        Me.MnuAgruparApuntes.Name = "MnuAgruparApuntes"
        Me.MnuAgruparApuntes.Size = New System.Drawing.Size(209, 22)
        Me.MnuAgruparApuntes.Text = "Agrupar apunte de banco"
        '
        'MnuNoAgrupar
        '
        Me.MnuNoAgrupar.Name = "MnuNoAgrupar"
        Me.MnuNoAgrupar.Size = New System.Drawing.Size(209, 22)
        Me.MnuNoAgrupar.Text = "No agrupar banco"
        '
        'TsCancelar
        '
        Me.TsCancelar.Image = My.Resources.Resources.delete
        Me.TsCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsCancelar.Name = "TsCancelar"
        Me.TsCancelar.Size = New System.Drawing.Size(81, 28)
        Me.TsCancelar.Text = "Cancelar"
        Me.TsCancelar.ToolTipText = "Cancela la contabilización y cierra el diálogo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsModoEntrada
        '
        Me.TsModoEntrada.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsEntradaRecibo, Me.TsEntradaProveedor})
        Me.TsModoEntrada.Image = My.Resources.Resources.configure
        Me.TsModoEntrada.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsModoEntrada.Name = "TsModoEntrada"
        Me.TsModoEntrada.Size = New System.Drawing.Size(135, 28)
        Me.TsModoEntrada.Text = "Modo de entrada"
        '
        'TsEntradaRecibo
        '
        Me.TsEntradaRecibo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsEntradaRecibo.Name = "TsEntradaRecibo"
        Me.TsEntradaRecibo.Size = New System.Drawing.Size(189, 22)
        Me.TsEntradaRecibo.Text = "Por número de recibo"
        '
        'TsEntradaProveedor
        '
        Me.TsEntradaProveedor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsEntradaProveedor.Name = "TsEntradaProveedor"
        Me.TsEntradaProveedor.Size = New System.Drawing.Size(189, 22)
        Me.TsEntradaProveedor.Text = "Por proveedor y recibo"
        '
        'DgvDetalle
        '
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.FixedSingle
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDetalle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvDetalle.Columns.Add(Me.ClRecibo)
        Me.DgvDetalle.Columns.Add(Me.ClProveedor)
        Me.DgvDetalle.Columns.Add(Me.ClNombreFiscal)
        Me.DgvDetalle.Columns.Add(Me.ClFactura)
        Me.DgvDetalle.Columns.Add(Me.ClFecha)
        Me.DgvDetalle.Columns.Add(Me.ClFechaVto)
        Me.DgvDetalle.Columns.Add(Me.ClDeuda)
        Me.DgvDetalle.Columns.Add(Me.ClPago)
        Me.DgvDetalle.DataTable = Nothing
        Me.DgvDetalle.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.FixedSingle
        Me.DgvDetalle.DefaultCellStyle.Font = Nothing
        Me.DgvDetalle.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.EditorValue = Nothing
        Me.DgvDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalle.Location = New System.Drawing.Point(12, 122)
        Me.DgvDetalle.MarkFormAsModified = True
        Me.DgvDetalle.Name = "DgvDetalle"
        Me.DgvDetalle.ReadOnly = False
        Me.DgvDetalle.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalle.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DgvDetalle.RowsEditingCellStyle.Font = Nothing
        Me.DgvDetalle.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.Size = New System.Drawing.Size(951, 291)
        Me.DgvDetalle.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvDetalle.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalle.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvDetalle.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.TabIndex = 20
        '
        'ClRecibo
        '
        Me.ClRecibo.AutoFill = True
        Me.ClRecibo.ButtonImage = My.Resources.Resources.Magnify
        Me.ClRecibo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClRecibo.ColumnTitle = "Nº Recibo"
        Me.ClRecibo.DataBaseField = Nothing
        Me.ClRecibo.DataTable = Me.TRecibosPago
        Me.ClRecibo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecibo.DefaultCellStyle.Font = Nothing
        Me.ClRecibo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecibo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecibo.FillWeight = CType(100, Byte)
        Me.ClRecibo.IsRequired = True
        Me.ClRecibo.MaxLenght = 10
        Me.ClRecibo.Name = "ClRecibo"
        Me.ClRecibo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ColumnFieldRelation2.FieldName = "Proveedor"
        ColumnFieldRelation2.RelatedColumn = Me.ClProveedor
        ColumnFieldRelation3.FieldName = "SuFactura"
        ColumnFieldRelation3.RelatedColumn = Me.ClFactura
        ColumnFieldRelation4.FieldName = "FechaEmision"
        ColumnFieldRelation4.RelatedColumn = Me.ClFecha
        ColumnFieldRelation5.FieldName = "FechaVcto"
        ColumnFieldRelation5.RelatedColumn = Me.ClFechaVto
        ColumnFieldRelation6.FieldName = "Pendiente"
        ColumnFieldRelation6.RelatedColumn = Me.ClDeuda
        Me.ClRecibo.RelatedFields.Add(ColumnFieldRelation2)
        Me.ClRecibo.RelatedFields.Add(ColumnFieldRelation3)
        Me.ClRecibo.RelatedFields.Add(ColumnFieldRelation4)
        Me.ClRecibo.RelatedFields.Add(ColumnFieldRelation5)
        Me.ClRecibo.RelatedFields.Add(ColumnFieldRelation6)
        Me.ClRecibo.RelatedForm = GetType(FENLEREN.Windows.Movimientos.Tesoreria.FrmRPagos)
        Me.ClRecibo.ShowButton = True
        DgvCell7.DataTable = Nothing
        DgvCell7.DataValue = ""
        DgvCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvCell7.ShowButton = False
        Me.ClRecibo.SummaryCell = DgvCell7
        Me.ClRecibo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecibo.SummaryCellStyle.Font = Nothing
        Me.ClRecibo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecibo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecibo.ToolTipText = "Lista de recibos que van a ser pagados"
        '
        'TRecibosPago
        '
        Me.TRecibosPago.MaxIdLenght = CType(10, Byte)
        Me.TRecibosPago.QuickMaxRegisters = 30
        Me.TRecibosPago.TableName = "RecibosPago"
        '
        'ClPago
        '
        Me.ClPago.ButtonImage = Nothing
        Me.ClPago.ColumnTitle = "Importe a pagar"
        Me.ClPago.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPago.DataBaseField = Nothing
        Me.ClPago.Decimals = CType(2, Byte)
        Me.ClPago.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPago.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPago.DefaultCellStyle.Font = Nothing
        Me.ClPago.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPago.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPago.FillWeight = CType(100, Byte)
        Me.ClPago.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClPago.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClPago.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPago.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPago.Name = "ClPago"
        Me.ClPago.ShowSummaryCell = True
        DgvCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvCell8.Decimals = CType(2, Byte)
        DgvCell8.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvCell8.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvCell8.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvCell8.ShowButton = False
        Me.ClPago.SummaryCell = DgvCell8
        Me.ClPago.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPago.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPago.SummaryCellStyle.Font = Nothing
        Me.ClPago.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPago.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPago.ToolTipText = "Importe que va a ser pagado"
        '
        'TxtCobrar
        '
        Me.TxtCobrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCobrar.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCobrar.DataBaseField = ""
        Me.TxtCobrar.DataBaseValue = Nothing
        Me.TxtCobrar.Decimals = CType(2, Byte)
        Me.TxtCobrar.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCobrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCobrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCobrar.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCobrar.Location = New System.Drawing.Point(840, 92)
        Me.TxtCobrar.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtCobrar.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtCobrar.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCobrar.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtCobrar.Name = "TxtCobrar"
        Me.TxtCobrar.Nullable = True
        Me.TxtCobrar.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCobrar.Size = New System.Drawing.Size(123, 20)
        Me.TxtCobrar.TabIndex = 19
        Me.TxtCobrar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtCobrar, "Importe total a pagar." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si rellena este campo la aplicación distribuirá el importe indicado" &
        " entre los recibos contenidos en la lista, pagando primero los de mayor antigü" &
        "edad." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.TxtCobrar.Value = Nothing
        '
        'TxtFechaValor
        '
        Me.TxtFechaValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFechaValor.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaValor.DataBaseField = Nothing
        Me.TxtFechaValor.DateValue = Nothing
        Me.TxtFechaValor.DropDownHeight = 1
        Me.TxtFechaValor.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaValor.IntegralHeight = False
        Me.TxtFechaValor.IsRequired = True
        Me.TxtFechaValor.Location = New System.Drawing.Point(840, 50)
        Me.TxtFechaValor.Name = "TxtFechaValor"
        Me.TxtFechaValor.Size = New System.Drawing.Size(123, 21)
        Me.TxtFechaValor.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtFechaValor, "Fecha Valor que se asignará al asiento.")
        '
        'TxtFecha
        '
        Me.TxtFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(711, 51)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(123, 21)
        Me.TxtFecha.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha que se asignará al Asiento.")
        '
        'CmdSearchCCoste
        '
        Me.CmdSearchCCoste.Image = CType(resources.GetObject("CmdSearchCCoste.Image"), System.Drawing.Image)
        Me.CmdSearchCCoste.Location = New System.Drawing.Point(116, 92)
        Me.CmdSearchCCoste.Name = "CmdSearchCCoste"
        Me.CmdSearchCCoste.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCCoste.TabIndex = 11
        Me.CmdSearchCCoste.Text = "SearchButton1"
        Me.CmdSearchCCoste.TextBox = Me.TxtCCoste
        '
        'TxtCCoste
        '
        Me.TxtCCoste.AutoFill = True
        Me.TxtCCoste.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCCoste.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCCoste.DataBaseField = Nothing
        Me.TxtCCoste.DataBaseValue = ""
        Me.TxtCCoste.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCCoste.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCCoste.Location = New System.Drawing.Point(12, 92)
        Me.TxtCCoste.MaxLength = 4
        Me.TxtCCoste.Name = "TxtCCoste"
        Me.TxtCCoste.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreCCoste
        Me.TxtCCoste.RelatedFields.Add(FieldRelation1)
        Me.TxtCCoste.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmCCoste)
        Me.TxtCCoste.RelatedTable = Me.TCCoste
        Me.TxtCCoste.Size = New System.Drawing.Size(100, 20)
        Me.TxtCCoste.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.TxtCCoste, "Código del centro de coste donde se apuntará el asiento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El centro de coste se usa como p" &
        "arte de la contabilidad analítica, para separar movimientos de una misma cuenta." &
        "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TCCoste
        '
        Me.TCCoste.MaxIdLenght = CType(4, Byte)
        Me.TCCoste.QuickMaxRegisters = 30
        Me.TCCoste.TableName = "CCoste"
        '
        'CmdSearchCuenta
        '
        Me.CmdSearchCuenta.Image = CType(resources.GetObject("CmdSearchCuenta.Image"), System.Drawing.Image)
        Me.CmdSearchCuenta.Location = New System.Drawing.Point(116, 51)
        Me.CmdSearchCuenta.Name = "CmdSearchCuenta"
        Me.CmdSearchCuenta.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCuenta.TabIndex = 2
        Me.CmdSearchCuenta.Text = "SearchButton1"
        Me.CmdSearchCuenta.TextBox = Me.TxtCuenta
        '
        'TxtCuenta
        '
        Me.TxtCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCuenta.DataBaseField = Nothing
        Me.TxtCuenta.DataBaseValue = ""
        Me.TxtCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCuenta.IsRequired = True
        Me.TxtCuenta.Location = New System.Drawing.Point(12, 51)
        Me.TxtCuenta.MaxLength = 0
        Me.TxtCuenta.Name = "TxtCuenta"
        Me.TxtCuenta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreCuenta
        Me.TxtCuenta.RelatedFields.Add(FieldRelation2)
        Me.TxtCuenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCuenta.RelatedTable = Me.TPgc
        Me.TxtCuenta.Size = New System.Drawing.Size(100, 20)
        Me.TxtCuenta.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCuenta, "Cuenta contable de tesorería donde se apuntará el pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Suele ser una cuenta del grupo " &
        "572 (Bancos) o del grupo 570 (Caja)")
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(0, Byte)
        Me.TPgc.QuickMaxRegisters = 30
        Me.TPgc.TableName = "PGC"
        '
        'LblNombreCCoste
        '
        Me.LblNombreCCoste.AutoSize = True
        Me.LblNombreCCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCCoste.Location = New System.Drawing.Point(142, 76)
        Me.LblNombreCCoste.Name = "LblNombreCCoste"
        Me.LblNombreCCoste.Size = New System.Drawing.Size(141, 13)
        Me.LblNombreCCoste.TabIndex = 12
        Me.LblNombreCCoste.Text = "Descripción Centro de coste"
        Me.LblNombreCCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCuenta
        '
        Me.LblNombreCuenta.AutoSize = True
        Me.LblNombreCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCuenta.Location = New System.Drawing.Point(142, 35)
        Me.LblNombreCuenta.Name = "LblNombreCuenta"
        Me.LblNombreCuenta.Size = New System.Drawing.Size(114, 13)
        Me.LblNombreCuenta.TabIndex = 3
        Me.LblNombreCuenta.Text = "Descripción de cuenta"
        Me.LblNombreCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaValor
        '
        Me.LblFechaValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFechaValor.AutoSize = True
        Me.LblFechaValor.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaValor.Location = New System.Drawing.Point(839, 35)
        Me.LblFechaValor.Name = "LblFechaValor"
        Me.LblFechaValor.Size = New System.Drawing.Size(64, 13)
        Me.LblFechaValor.TabIndex = 7
        Me.LblFechaValor.Text = "Fecha Valor"
        Me.LblFechaValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFecha
        '
        Me.LblFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(710, 35)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(75, 13)
        Me.LblFecha.TabIndex = 5
        Me.LblFecha.Text = "Fecha Asiento"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCobrar
        '
        Me.LblCobrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCobrar.AutoSize = True
        Me.LblCobrar.BackColor = System.Drawing.SystemColors.Control
        Me.LblCobrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCobrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCobrar.Location = New System.Drawing.Point(839, 76)
        Me.LblCobrar.Name = "LblCobrar"
        Me.LblCobrar.Size = New System.Drawing.Size(73, 13)
        Me.LblCobrar.TabIndex = 18
        Me.LblCobrar.Text = "Total a pagar"
        Me.LblCobrar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNumDocumento
        '
        Me.LblNumDocumento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNumDocumento.AutoSize = True
        Me.LblNumDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.LblNumDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNumDocumento.Location = New System.Drawing.Point(711, 76)
        Me.LblNumDocumento.Name = "LblNumDocumento"
        Me.LblNumDocumento.Size = New System.Drawing.Size(115, 13)
        Me.LblNumDocumento.TabIndex = 16
        Me.LblNumDocumento.Text = "Número de documento"
        Me.LblNumDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCCoste
        '
        Me.LblCCoste.AutoSize = True
        Me.LblCCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblCCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCCoste.Location = New System.Drawing.Point(12, 76)
        Me.LblCCoste.Name = "LblCCoste"
        Me.LblCCoste.Size = New System.Drawing.Size(82, 13)
        Me.LblCCoste.TabIndex = 9
        Me.LblCCoste.Text = "Centro de coste"
        Me.LblCCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCuenta
        '
        Me.LblCuenta.AutoSize = True
        Me.LblCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuenta.Location = New System.Drawing.Point(12, 35)
        Me.LblCuenta.Name = "LblCuenta"
        Me.LblCuenta.Size = New System.Drawing.Size(86, 13)
        Me.LblCuenta.TabIndex = 0
        Me.LblCuenta.Text = "Cuenta Contable"
        Me.LblCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNumDocumento
        '
        Me.TxtNumDocumento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNumDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNumDocumento.DataBaseField = Nothing
        Me.TxtNumDocumento.DataBaseValue = ""
        Me.TxtNumDocumento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNumDocumento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNumDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumDocumento.Location = New System.Drawing.Point(711, 92)
        Me.TxtNumDocumento.Name = "TxtNumDocumento"
        Me.TxtNumDocumento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNumDocumento.RelatedForm = Nothing
        Me.TxtNumDocumento.RelatedTable = Nothing
        Me.TxtNumDocumento.Size = New System.Drawing.Size(123, 20)
        Me.TxtNumDocumento.TabIndex = 17
        Me.MainToolTip.SetToolTip(Me.TxtNumDocumento, resources.GetString("TxtNumDocumento.ToolTip"))
        '
        'CmbMedioPago
        '
        Me.CmbMedioPago.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbMedioPago.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbMedioPago.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMedioPago.BackColor = System.Drawing.Color.Empty
        Me.CmbMedioPago.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbMedioPago.DataBaseField = Nothing
        Me.CmbMedioPago.DataBaseValue = ""
        Me.CmbMedioPago.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbMedioPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMedioPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbMedioPago.Location = New System.Drawing.Point(505, 92)
        Me.CmbMedioPago.Name = "CmbMedioPago"
        Me.CmbMedioPago.RelatedForm = Nothing
        Me.CmbMedioPago.Size = New System.Drawing.Size(200, 21)
        Me.CmbMedioPago.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.CmbMedioPago, "Medio de pago que se usa para realizar los pagos anotados." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede elegir uno de la lista" &
        " o escribirlo manualmente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este texto se usará para personalizar el c" &
        "omentario del asiento resultante." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblMedioPago
        '
        Me.LblMedioPago.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMedioPago.AutoSize = True
        Me.LblMedioPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblMedioPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMedioPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMedioPago.Location = New System.Drawing.Point(502, 76)
        Me.LblMedioPago.Name = "LblMedioPago"
        Me.LblMedioPago.Size = New System.Drawing.Size(81, 13)
        Me.LblMedioPago.TabIndex = 14
        Me.LblMedioPago.Text = "Medio de pago"
        Me.LblMedioPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TAsientos
        '
        Me.TAsientos.MaxIdLenght = CType(6, Byte)
        Me.TAsientos.QuickMaxRegisters = 30
        Me.TAsientos.TableName = "Asientos"
        '
        'FrmContaRecibosPago
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(975, 425)
        Me.Controls.Add(Me.CmbMedioPago)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.DgvDetalle)
        Me.Controls.Add(Me.TxtCobrar)
        Me.Controls.Add(Me.TxtFechaValor)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.CmdSearchCCoste)
        Me.Controls.Add(Me.CmdSearchCuenta)
        Me.Controls.Add(Me.LblMedioPago)
        Me.Controls.Add(Me.LblNombreCCoste)
        Me.Controls.Add(Me.LblNombreCuenta)
        Me.Controls.Add(Me.LblFechaValor)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.LblCobrar)
        Me.Controls.Add(Me.LblNumDocumento)
        Me.Controls.Add(Me.LblCCoste)
        Me.Controls.Add(Me.TxtNombreCCoste)
        Me.Controls.Add(Me.LblCuenta)
        Me.Controls.Add(Me.TxtNumDocumento)
        Me.Controls.Add(Me.TxtCCoste)
        Me.Controls.Add(Me.TxtNombreCuenta)
        Me.Controls.Add(Me.TxtCuenta)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmContaRecibosPago"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contabilizar recibos de pago"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtCuenta As BaseControls.TextBox
    Friend WithEvents LblCuenta As BaseControls.Label
    Friend WithEvents CmdSearchCuenta As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtNombreCuenta As BaseControls.TextBox
    Friend WithEvents LblNombreCuenta As BaseControls.Label
    Friend WithEvents TxtFecha As BaseControls.DatePicker
    Friend WithEvents TxtFechaValor As BaseControls.DatePicker
    Friend WithEvents LblFecha As BaseControls.Label
    Friend WithEvents LblFechaValor As BaseControls.Label
    Friend WithEvents TxtCCoste As BaseControls.TextBox
    Friend WithEvents TxtNombreCCoste As BaseControls.TextBox
    Friend WithEvents LblCCoste As BaseControls.Label
    Friend WithEvents LblNombreCCoste As BaseControls.Label
    Friend WithEvents CmdSearchCCoste As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtNumDocumento As BaseControls.TextBox
    Friend WithEvents LblNumDocumento As BaseControls.Label
    Friend WithEvents TxtCobrar As BaseControls.NumericTextBox
    Friend WithEvents LblCobrar As BaseControls.Label
    Friend WithEvents DgvDetalle As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClRecibo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClProveedor As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreFiscal As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClFactura As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClFecha As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClFechaVto As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClDeuda As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClPago As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC
    Friend WithEvents TCCoste As FENLEREN.Data.Maestros.Contabilidad.CCoste
    Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
    Friend WithEvents TRecibosPago As FENLEREN.Data.Movimientos.Tesoreria.RecibosPago
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TsCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TAsientos As FENLEREN.Data.Movimientos.Contabilidad.Asientos
    Friend WithEvents CmbMedioPago As BaseControls.ComboBox
    Friend WithEvents LblMedioPago As BaseControls.Label
    Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents MnuAgruparApuntes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuNoAgrupar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsModoEntrada As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsEntradaRecibo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsEntradaProveedor As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
