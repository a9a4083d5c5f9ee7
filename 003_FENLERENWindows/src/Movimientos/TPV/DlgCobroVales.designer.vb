Namespace Movimientos.TPV
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCobroVales
    Inherits System.Windows.Forms.Form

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
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation4 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Me.ClNombreCliente = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFecha = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClCliente = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDisponible = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClResta = New Pribeza.WinForms.DGVNumericColumn()
        Me.DgvVales = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.CLVale = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TVales = New FENLEREN.Data.Movimientos.Tesoreria.Vales()
        Me.ClConsumo = New Pribeza.WinForms.DGVNumericColumn()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.LblImporte = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPendiente = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPendiente = New FENLEREN.Windows.BaseControls.NumericTextBox()
        CType(Me.DgvVales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClNombreCliente
        '
        Me.ClNombreCliente.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClNombreCliente.ButtonImage = Nothing
        Me.ClNombreCliente.ColumnTitle = "Nombre Fiscal"
        Me.ClNombreCliente.DataBaseField = Nothing
        Me.ClNombreCliente.DataTable = Nothing
        Me.ClNombreCliente.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCliente.DefaultCellStyle.Font = Nothing
        Me.ClNombreCliente.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCliente.FillWeight = CType(100,Byte)
        Me.ClNombreCliente.Name = "ClNombreCliente"
        Me.ClNombreCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreCliente.ReadOnly = true
        Me.ClNombreCliente.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = false
        Me.ClNombreCliente.SummaryCell = DGVTextBoxCell3
        Me.ClNombreCliente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCliente.SummaryCellStyle.Font = Nothing
        Me.ClNombreCliente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCliente.ToolTipText = "Nombre del cliente para quién se emitió el vale"
        Me.ClNombreCliente.Width = 242
        '
        'ClFecha
        '
        Me.ClFecha.ButtonImage = Nothing
        Me.ClFecha.ColumnTitle = "Fecha Emisión"
        Me.ClFecha.DataBaseField = Nothing
        Me.ClFecha.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFecha.DefaultCellStyle.Font = Nothing
        Me.ClFecha.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFecha.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFecha.FillWeight = CType(100,Byte)
        Me.ClFecha.Name = "ClFecha"
        Me.ClFecha.ReadOnly = true
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = false
        Me.ClFecha.SummaryCell = DGVDatePickerCell1
        Me.ClFecha.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFecha.SummaryCellStyle.Font = Nothing
        Me.ClFecha.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFecha.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFecha.ToolTipText = "Fecha de emisión del vale seleccionado"
        '
        'ClCliente
        '
        Me.ClCliente.ButtonImage = Nothing
        Me.ClCliente.ColumnTitle = "Cliente"
        Me.ClCliente.DataBaseField = Nothing
        Me.ClCliente.DataTable = Me.TClientes
        Me.ClCliente.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCliente.DefaultCellStyle.Font = Nothing
        Me.ClCliente.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCliente.FillWeight = CType(100,Byte)
        Me.ClCliente.Name = "ClCliente"
        Me.ClCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCliente.ReadOnly = true
        DGVColumnFieldRelation2.FieldName = "NombreFiscal"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClNombreCliente
        Me.ClCliente.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.ClCliente.RelatedForm = Nothing
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = false
        Me.ClCliente.SummaryCell = DGVTextBoxCell4
        Me.ClCliente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCliente.SummaryCellStyle.Font = Nothing
        Me.ClCliente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCliente.ToolTipText = "Código de cliente para quién se emitió el vale"
        Me.ClCliente.Width = 65
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6,Byte)
        Me.TClientes.QuickMaxRegisters = CType(30,Short)
        Me.TClientes.TableName = "Clientes"
        '
        'ClImporte
        '
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = Nothing
        Me.ClImporte.Decimals = CType(2,Byte)
        Me.ClImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100,Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.ReadOnly = true
        DGVNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell1.Decimals = CType(0,Byte)
        DGVNumericCell1.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell1.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DGVNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell1.ShowButton = false
        Me.ClImporte.SummaryCell = DGVNumericCell1
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe original de emisión del vale"
        Me.ClImporte.Width = 80
        '
        'ClDisponible
        '
        Me.ClDisponible.ButtonImage = Nothing
        Me.ClDisponible.ColumnTitle = "Disponible"
        Me.ClDisponible.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDisponible.DataBaseField = Nothing
        Me.ClDisponible.Decimals = CType(2,Byte)
        Me.ClDisponible.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDisponible.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDisponible.DefaultCellStyle.Font = Nothing
        Me.ClDisponible.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDisponible.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDisponible.FillWeight = CType(100,Byte)
        Me.ClDisponible.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClDisponible.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClDisponible.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDisponible.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDisponible.Name = "ClDisponible"
        Me.ClDisponible.ReadOnly = true
        DGVNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell2.Decimals = CType(0,Byte)
        DGVNumericCell2.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell2.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DGVNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell2.ShowButton = false
        Me.ClDisponible.SummaryCell = DGVNumericCell2
        Me.ClDisponible.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDisponible.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDisponible.SummaryCellStyle.Font = Nothing
        Me.ClDisponible.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDisponible.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDisponible.ToolTipText = "Importe disponible para ser usado"
        Me.ClDisponible.Width = 80
        '
        'ClResta
        '
        Me.ClResta.ButtonImage = Nothing
        Me.ClResta.ColumnTitle = "Importe Restante"
        Me.ClResta.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClResta.DataBaseField = Nothing
        Me.ClResta.Decimals = CType(2,Byte)
        Me.ClResta.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClResta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClResta.DefaultCellStyle.Font = Nothing
        Me.ClResta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClResta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClResta.FillWeight = CType(100,Byte)
        Me.ClResta.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClResta.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClResta.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClResta.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClResta.Name = "ClResta"
        Me.ClResta.ReadOnly = true
        DGVNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell3.Decimals = CType(0,Byte)
        DGVNumericCell3.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell3.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DGVNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell3.ShowButton = false
        Me.ClResta.SummaryCell = DGVNumericCell3
        Me.ClResta.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClResta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClResta.SummaryCellStyle.Font = Nothing
        Me.ClResta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClResta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClResta.ToolTipText = "Importe que queda disponible en el vale tras el cobro del ticket"
        Me.ClResta.Width = 96
        '
        'DgvVales
        '
        Me.DgvVales.AllowUserToSort = false
        Me.DgvVales.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvVales.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DgvVales.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvVales.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvVales.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvVales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DgvVales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvVales.Columns.Add(Me.CLVale)
        Me.DgvVales.Columns.Add(Me.ClFecha)
        Me.DgvVales.Columns.Add(Me.ClCliente)
        Me.DgvVales.Columns.Add(Me.ClNombreCliente)
        Me.DgvVales.Columns.Add(Me.ClImporte)
        Me.DgvVales.Columns.Add(Me.ClDisponible)
        Me.DgvVales.Columns.Add(Me.ClConsumo)
        Me.DgvVales.Columns.Add(Me.ClResta)
        Me.DgvVales.DataTable = Nothing
        Me.DgvVales.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvVales.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DgvVales.DefaultCellStyle.Font = Nothing
        Me.DgvVales.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvVales.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvVales.EditorValue = Nothing
        Me.DgvVales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DgvVales.Location = New System.Drawing.Point(12, 12)
        Me.DgvVales.MarkFormAsModified = true
        Me.DgvVales.Name = "DgvVales"
        Me.DgvVales.ReadOnly = false
        Me.DgvVales.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvVales.RowsDefaultCellStyle.Font = Nothing
        Me.DgvVales.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvVales.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvVales.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvVales.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Featured
        Me.DgvVales.RowsEditingCellStyle.Font = Nothing
        Me.DgvVales.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvVales.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvVales.Size = New System.Drawing.Size(860, 254)
        Me.DgvVales.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvVales.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DgvVales.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvVales.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvVales.TabIndex = 0
        '
        'CLVale
        '
        Me.CLVale.AutoFill = true
        Me.CLVale.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CLVale.ColumnTitle = "Nº de Vale"
        Me.CLVale.DataBaseField = Nothing
        Me.CLVale.DataTable = Me.TVales
        Me.CLVale.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLVale.DefaultCellStyle.Font = Nothing
        Me.CLVale.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLVale.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLVale.FillWeight = CType(100,Byte)
        Me.CLVale.IsRequired = true
        Me.CLVale.MaxLenght = 10
        Me.CLVale.Name = "CLVale"
        Me.CLVale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Fecha"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClFecha
        DGVColumnFieldRelation3.FieldName = "Cliente"
        DGVColumnFieldRelation3.RelatedColumn = Me.ClCliente
        DGVColumnFieldRelation4.FieldName = "Importe"
        DGVColumnFieldRelation4.RelatedColumn = Me.ClImporte
        Me.CLVale.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.CLVale.RelatedFields.Add(DGVColumnFieldRelation3)
        Me.CLVale.RelatedFields.Add(DGVColumnFieldRelation4)
        Me.CLVale.RelatedForm = Nothing
        Me.CLVale.ShowButton = true
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = false
        Me.CLVale.SummaryCell = DGVTextBoxCell1
        Me.CLVale.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLVale.SummaryCellStyle.Font = Nothing
        Me.CLVale.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLVale.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLVale.ToolTipText = "Número del vale que se desea canjear"
        Me.CLVale.Width = 115
        '
        'TVales
        '
        Me.TVales.MaxIdLenght = CType(10,Byte)
        Me.TVales.QuickMaxRegisters = CType(30,Short)
        Me.TVales.TableName = "ValesAbono"
        '
        'ClConsumo
        '
        Me.ClConsumo.ButtonImage = Nothing
        Me.ClConsumo.ColumnTitle = "Consumo"
        Me.ClConsumo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClConsumo.DataBaseField = Nothing
        Me.ClConsumo.Decimals = CType(2,Byte)
        Me.ClConsumo.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClConsumo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConsumo.DefaultCellStyle.Font = Nothing
        Me.ClConsumo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConsumo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConsumo.FillWeight = CType(100,Byte)
        Me.ClConsumo.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClConsumo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClConsumo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClConsumo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClConsumo.Name = "ClConsumo"
        Me.ClConsumo.ReadOnly = true
        DGVNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell4.Decimals = CType(0,Byte)
        DGVNumericCell4.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell4.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DGVNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DGVNumericCell4.ShowButton = false
        Me.ClConsumo.SummaryCell = DGVNumericCell4
        Me.ClConsumo.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClConsumo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConsumo.SummaryCellStyle.Font = Nothing
        Me.ClConsumo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConsumo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConsumo.ToolTipText = "Importe que se consume en este ticket"
        Me.ClConsumo.Width = 80
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = false
        Me.CmdCancel.Location = New System.Drawing.Point(792, 272)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(80, 25)
        Me.CmdCancel.TabIndex = 6
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = true
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CmdAceptar.Location = New System.Drawing.Point(706, 272)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(80, 25)
        Me.CmdAceptar.TabIndex = 5
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = true
        '
        'LblImporte
        '
        Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(12, 277)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(90, 20)
        Me.LblImporte.TabIndex = 1
        Me.LblImporte.Text = "Importe a pagar"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImporte
        '
        Me.TxtImporte.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporte.DataBaseField = ""
        Me.TxtImporte.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporte.Decimals = CType(2,Byte)
        Me.TxtImporte.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.Location = New System.Drawing.Point(108, 277)
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = true
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporte.Size = New System.Drawing.Size(88, 20)
        Me.TxtImporte.TabIndex = 2
        Me.TxtImporte.TabStop = false
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPendiente
        '
        Me.LblPendiente.BackColor = System.Drawing.SystemColors.Control
        Me.LblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPendiente.Location = New System.Drawing.Point(202, 277)
        Me.LblPendiente.Name = "LblPendiente"
        Me.LblPendiente.Size = New System.Drawing.Size(99, 20)
        Me.LblPendiente.TabIndex = 3
        Me.LblPendiente.Text = "Importe pendiente"
        Me.LblPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPendiente
        '
        Me.TxtPendiente.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPendiente.DataBaseField = ""
        Me.TxtPendiente.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPendiente.Decimals = CType(2,Byte)
        Me.TxtPendiente.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.Location = New System.Drawing.Point(307, 277)
        Me.TxtPendiente.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPendiente.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPendiente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.Name = "TxtPendiente"
        Me.TxtPendiente.ReadOnly = true
        Me.TxtPendiente.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtPendiente.Size = New System.Drawing.Size(88, 20)
        Me.TxtPendiente.TabIndex = 4
        Me.TxtPendiente.TabStop = false
        Me.TxtPendiente.Text = "0,00"
        Me.TxtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPendiente.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'DlgCobroVales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 305)
        Me.ControlBox = false
        Me.Controls.Add(Me.TxtPendiente)
        Me.Controls.Add(Me.LblPendiente)
        Me.Controls.Add(Me.TxtImporte)
        Me.Controls.Add(Me.LblImporte)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.DgvVales)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DlgCobroVales"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pago con Vales de abono"
        CType(Me.DgvVales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents DgvVales As Windows.BaseControls.DataGridView
    Friend WithEvents CLVale As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TVales As FENLEREN.Data.Movimientos.Tesoreria.Vales
    Friend WithEvents ClCliente As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreCliente As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Public WithEvents ClFecha As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClDisponible As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClConsumo As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClResta As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CmdCancel As Button
    Friend WithEvents CmdAceptar As Button
    Friend WithEvents LblImporte As Windows.BaseControls.Label
    Friend WithEvents TxtImporte As Windows.BaseControls.NumericTextBox
    Friend WithEvents LblPendiente As Windows.BaseControls.Label
    Friend WithEvents TxtPendiente As Windows.BaseControls.NumericTextBox
End Class
End Namespace
