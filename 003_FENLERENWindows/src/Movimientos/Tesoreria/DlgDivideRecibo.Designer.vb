Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDivideRecibo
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
        Me.components = New System.ComponentModel.Container
        Dim ClFechaEmisión_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim ClFechaVto_SummaryCell As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim ClNumVto_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClConcepto_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClObservaciones_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClImporte_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDivideRecibo))
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox
        Me.DgvRecibos = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClFechaEmisión = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClFechaVto = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClNumVto = New Pribeza.WinForms.DGVNumericColumn
        Me.ClConcepto = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClObservaciones = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn
        Me.TxtIdRecibo = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblIdRecibo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFechaEmision = New FENLEREN.Windows.BaseControls.DatePicker
        Me.LblFechaEmision = New FENLEREN.Windows.BaseControls.Label
        Me.LblFechaVcto = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFechaVcto = New FENLEREN.Windows.BaseControls.DatePicker
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label
        Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.CmdAccept = New System.Windows.Forms.Button
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblImporte = New FENLEREN.Windows.BaseControls.Label
        Me.LblDividir = New FENLEREN.Windows.BaseControls.Label
        Me.TxtDividir = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblDivisiones = New FENLEREN.Windows.BaseControls.Label
        Me.TxtDivisiones = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtFactura = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblFactura = New FENLEREN.Windows.BaseControls.Label
        Me.TRecibos = New FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtPendiente = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblPendiente = New FENLEREN.Windows.BaseControls.Label
        CType(Me.DgvRecibos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreFiscal.DataBaseField = Nothing
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(122, 64)
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(267, 20)
        Me.TxtNombreFiscal.TabIndex = 19
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal del cliente")
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreComercial.DataBaseField = Nothing
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(395, 64)
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnly = True
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(267, 20)
        Me.TxtNombreComercial.TabIndex = 21
        Me.TxtNombreComercial.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial del cliente")
        '
        'TxtTelefono
        '
        Me.TxtTelefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTelefono.DataBaseField = Nothing
        Me.TxtTelefono.DataBaseValue = ""
        Me.TxtTelefono.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefono.Location = New System.Drawing.Point(668, 64)
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.ReadOnly = True
        Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTelefono.RelatedForm = Nothing
        Me.TxtTelefono.RelatedTable = Nothing
        Me.TxtTelefono.Size = New System.Drawing.Size(329, 20)
        Me.TxtTelefono.TabIndex = 23
        Me.TxtTelefono.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfono de la matriz del cliente")
        '
        'DgvRecibos
        '
        Me.DgvRecibos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvRecibos.AlternatingRowsDefaultCellStyle.BorderStyle = CType(Global.Pribeza.WinForms.DGVCellStyle.BorderStyles.Error, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvRecibos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvRecibos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvRecibos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvRecibos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DgvRecibos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvRecibos.Columns.Add(Me.ClFechaEmisión)
        Me.DgvRecibos.Columns.Add(Me.ClFechaVto)
        Me.DgvRecibos.Columns.Add(Me.ClNumVto)
        Me.DgvRecibos.Columns.Add(Me.ClConcepto)
        Me.DgvRecibos.Columns.Add(Me.ClObservaciones)
        Me.DgvRecibos.Columns.Add(Me.ClImporte)
        Me.DgvRecibos.DataTable = Nothing
        Me.DgvRecibos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvRecibos.DefaultCellStyle.BorderStyle = CType(Global.Pribeza.WinForms.DGVCellStyle.BorderStyles.Error, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvRecibos.DefaultCellStyle.Font = Nothing
        Me.DgvRecibos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvRecibos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvRecibos.EditorValue = Nothing
        Me.DgvRecibos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvRecibos.Location = New System.Drawing.Point(12, 90)
        Me.DgvRecibos.MarkFormAsModified = True
        Me.DgvRecibos.Name = "DgvRecibos"
        Me.DgvRecibos.ReadOnly = False
        Me.DgvRecibos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvRecibos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvRecibos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvRecibos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvRecibos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvRecibos.RowsEditingCellStyle.BorderStyle = CType(Global.Pribeza.WinForms.DGVCellStyle.BorderStyles.None, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvRecibos.RowsEditingCellStyle.Font = Nothing
        Me.DgvRecibos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvRecibos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvRecibos.Size = New System.Drawing.Size(985, 261)
        Me.DgvRecibos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvRecibos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvRecibos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvRecibos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvRecibos.TabIndex = 24
        '
        'ClFechaEmisión
        '
        Me.ClFechaEmisión.ButtonImage = Nothing
        Me.ClFechaEmisión.ColumnTitle = "Fecha Emisión"
        Me.ClFechaEmisión.DataBaseField = Nothing
        Me.ClFechaEmisión.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaEmisión.DefaultCellStyle.Font = Nothing
        Me.ClFechaEmisión.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaEmisión.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaEmisión.FillWeight = CType(100, Byte)
        Me.ClFechaEmisión.IsRequired = True
        Me.ClFechaEmisión.Name = "ClFechaEmisión"
        ClFechaEmisión_SummaryCell.DataValue = Nothing
        ClFechaEmisión_SummaryCell.ShowButton = False
        Me.ClFechaEmisión.SummaryCell = ClFechaEmisión_SummaryCell
        Me.ClFechaEmisión.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaEmisión.SummaryCellStyle.Font = Nothing
        Me.ClFechaEmisión.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaEmisión.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaEmisión.ToolTipText = "Fecha que consta como emisión del recibo"
        Me.ClFechaEmisión.Width = 110
        '
        'ClFechaVto
        '
        Me.ClFechaVto.ButtonImage = Nothing
        Me.ClFechaVto.ColumnTitle = "Fecha Vencimiento"
        Me.ClFechaVto.DataBaseField = Nothing
        Me.ClFechaVto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaVto.DefaultCellStyle.Font = Nothing
        Me.ClFechaVto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaVto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaVto.FillWeight = CType(100, Byte)
        Me.ClFechaVto.IsRequired = True
        Me.ClFechaVto.Name = "ClFechaVto"
        ClFechaVto_SummaryCell.DataValue = Nothing
        ClFechaVto_SummaryCell.ShowButton = False
        Me.ClFechaVto.SummaryCell = ClFechaVto_SummaryCell
        Me.ClFechaVto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaVto.SummaryCellStyle.Font = Nothing
        Me.ClFechaVto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaVto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaVto.ToolTipText = "Fecha que consta como vencimiento del recibo"
        Me.ClFechaVto.Width = 110
        '
        'ClNumVto
        '
        Me.ClNumVto.ButtonImage = Nothing
        Me.ClNumVto.ColumnTitle = "Nº Vcto"
        Me.ClNumVto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClNumVto.DataBaseField = Nothing
        Me.ClNumVto.Decimals = CType(0, Byte)
        Me.ClNumVto.DefaultCellStyle.Align = CType(Global.Pribeza.WinForms.DGVContentAlignment.HorizontalCenter_VerticalMiddle, Pribeza.WinForms.DGVContentAlignment)
        Me.ClNumVto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNumVto.DefaultCellStyle.Font = Nothing
        Me.ClNumVto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNumVto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNumVto.FillWeight = CType(100, Byte)
        Me.ClNumVto.MaxRangeValue = New Decimal(New Integer() {250, 0, 0, 0})
        Me.ClNumVto.MaxValue = New Decimal(New Integer() {250, 0, 0, 0})
        Me.ClNumVto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClNumVto.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClNumVto.Name = "ClNumVto"
        ClNumVto_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClNumVto_SummaryCell.Decimals = CType(0, Byte)
        ClNumVto_SummaryCell.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClNumVto_SummaryCell.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        ClNumVto_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClNumVto_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClNumVto_SummaryCell.ShowButton = False
        Me.ClNumVto.SummaryCell = ClNumVto_SummaryCell
        Me.ClNumVto.SummaryCellStyle.Align = CType(Global.Pribeza.WinForms.DGVContentAlignment.HorizontalCenter_VerticalMiddle, Pribeza.WinForms.DGVContentAlignment)
        Me.ClNumVto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNumVto.SummaryCellStyle.Font = Nothing
        Me.ClNumVto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNumVto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNumVto.ToolTipText = "Número de vencimiento (Número secuencial del cobro de la factura)"
        Me.ClNumVto.Width = 60
        '
        'ClConcepto
        '
        Me.ClConcepto.AutoSizeColumn = CType(Global.Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClConcepto.ButtonImage = Nothing
        Me.ClConcepto.ColumnTitle = "Concepto"
        Me.ClConcepto.DataBaseField = Nothing
        Me.ClConcepto.DataTable = Nothing
        Me.ClConcepto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConcepto.DefaultCellStyle.Font = Nothing
        Me.ClConcepto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConcepto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConcepto.FillWeight = CType(100, Byte)
        Me.ClConcepto.MaxLenght = 140
        Me.ClConcepto.Name = "ClConcepto"
        Me.ClConcepto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClConcepto.RelatedForm = Nothing
        ClConcepto_SummaryCell.DataTable = Nothing
        ClConcepto_SummaryCell.DataValue = ""
        ClConcepto_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClConcepto_SummaryCell.ShowButton = False
        Me.ClConcepto.SummaryCell = ClConcepto_SummaryCell
        Me.ClConcepto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConcepto.SummaryCellStyle.Font = Nothing
        Me.ClConcepto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConcepto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConcepto.ToolTipText = "Concepto que llega al cliente junto con el recibo"
        Me.ClConcepto.Width = 292
        '
        'ClObservaciones
        '
        Me.ClObservaciones.AutoSizeColumn = CType(Global.Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClObservaciones.ButtonImage = Nothing
        Me.ClObservaciones.ColumnTitle = "Observaciones"
        Me.ClObservaciones.DataBaseField = Nothing
        Me.ClObservaciones.DataTable = Nothing
        Me.ClObservaciones.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClObservaciones.DefaultCellStyle.Font = Nothing
        Me.ClObservaciones.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClObservaciones.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClObservaciones.FillWeight = CType(100, Byte)
        Me.ClObservaciones.Name = "ClObservaciones"
        Me.ClObservaciones.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClObservaciones.RelatedForm = Nothing
        ClObservaciones_SummaryCell.DataTable = Nothing
        ClObservaciones_SummaryCell.DataValue = ""
        ClObservaciones_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClObservaciones_SummaryCell.ShowButton = False
        Me.ClObservaciones.SummaryCell = ClObservaciones_SummaryCell
        Me.ClObservaciones.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClObservaciones.SummaryCellStyle.Font = Nothing
        Me.ClObservaciones.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClObservaciones.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClObservaciones.ToolTipText = "Observaciones del recibo, de uso interno"
        Me.ClObservaciones.Width = 291
        '
        'ClImporte
        '
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = Nothing
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = CType(Global.Pribeza.WinForms.DGVContentAlignment.HorizontalCenter_VerticalMiddle, Pribeza.WinForms.DGVContentAlignment)
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClImporte.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.ShowSummaryCell = True
        ClImporte_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImporte_SummaryCell.Decimals = CType(2, Byte)
        ClImporte_SummaryCell.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        ClImporte_SummaryCell.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        ClImporte_SummaryCell.MinRangeValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        ClImporte_SummaryCell.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        ClImporte_SummaryCell.ShowButton = False
        Me.ClImporte.SummaryCell = ClImporte_SummaryCell
        Me.ClImporte.SummaryCellStyle.Align = CType(Global.Pribeza.WinForms.DGVContentAlignment.HorizontalCenter_VerticalMiddle, Pribeza.WinForms.DGVContentAlignment)
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe de cada uno de los nuevos recibos"
        Me.ClImporte.Width = 120
        '
        'TxtIdRecibo
        '
        Me.TxtIdRecibo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtIdRecibo.DataBaseField = Nothing
        Me.TxtIdRecibo.DataBaseValue = ""
        Me.TxtIdRecibo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtIdRecibo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtIdRecibo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdRecibo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIdRecibo.Location = New System.Drawing.Point(12, 25)
        Me.TxtIdRecibo.Name = "TxtIdRecibo"
        Me.TxtIdRecibo.ReadOnly = True
        Me.TxtIdRecibo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtIdRecibo.RelatedForm = Nothing
        Me.TxtIdRecibo.RelatedTable = Nothing
        Me.TxtIdRecibo.Size = New System.Drawing.Size(104, 20)
        Me.TxtIdRecibo.TabIndex = 1
        Me.TxtIdRecibo.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtIdRecibo, "Identificaro del recibo que se va a dividir")
        '
        'LblIdRecibo
        '
        Me.LblIdRecibo.AutoSize = True
        Me.LblIdRecibo.BackColor = System.Drawing.SystemColors.Control
        Me.LblIdRecibo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdRecibo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIdRecibo.Location = New System.Drawing.Point(12, 9)
        Me.LblIdRecibo.Name = "LblIdRecibo"
        Me.LblIdRecibo.Size = New System.Drawing.Size(55, 13)
        Me.LblIdRecibo.TabIndex = 0
        Me.LblIdRecibo.Text = "ID Recibo"
        Me.LblIdRecibo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaEmision
        '
        Me.TxtFechaEmision.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaEmision.DataBaseField = Nothing
        Me.TxtFechaEmision.DateValue = Nothing
        Me.TxtFechaEmision.DropDownHeight = 1
        Me.TxtFechaEmision.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaEmision.IntegralHeight = False
        Me.TxtFechaEmision.Location = New System.Drawing.Point(122, 25)
        Me.TxtFechaEmision.Name = "TxtFechaEmision"
        Me.TxtFechaEmision.ReadOnly = True
        Me.TxtFechaEmision.Size = New System.Drawing.Size(128, 21)
        Me.TxtFechaEmision.TabIndex = 3
        Me.TxtFechaEmision.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFechaEmision, "Fecha de emisión del recibo que se va a dividir")
        '
        'LblFechaEmision
        '
        Me.LblFechaEmision.AutoSize = True
        Me.LblFechaEmision.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaEmision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaEmision.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaEmision.Location = New System.Drawing.Point(122, 9)
        Me.LblFechaEmision.Name = "LblFechaEmision"
        Me.LblFechaEmision.Size = New System.Drawing.Size(75, 13)
        Me.LblFechaEmision.TabIndex = 2
        Me.LblFechaEmision.Text = "Fecha emisión"
        Me.LblFechaEmision.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaVcto
        '
        Me.LblFechaVcto.AutoSize = True
        Me.LblFechaVcto.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaVcto.Location = New System.Drawing.Point(395, 8)
        Me.LblFechaVcto.Name = "LblFechaVcto"
        Me.LblFechaVcto.Size = New System.Drawing.Size(97, 13)
        Me.LblFechaVcto.TabIndex = 6
        Me.LblFechaVcto.Text = "Fecha vencimiento"
        Me.LblFechaVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaVcto
        '
        Me.TxtFechaVcto.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaVcto.DataBaseField = Nothing
        Me.TxtFechaVcto.DateValue = Nothing
        Me.TxtFechaVcto.DropDownHeight = 1
        Me.TxtFechaVcto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaVcto.IntegralHeight = False
        Me.TxtFechaVcto.Location = New System.Drawing.Point(395, 24)
        Me.TxtFechaVcto.Name = "TxtFechaVcto"
        Me.TxtFechaVcto.ReadOnly = True
        Me.TxtFechaVcto.Size = New System.Drawing.Size(133, 21)
        Me.TxtFechaVcto.TabIndex = 7
        Me.TxtFechaVcto.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFechaVcto, "Fecha de Vencimiento del recibo que se va a dividir")
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = Nothing
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.Location = New System.Drawing.Point(12, 64)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnly = True
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "NombreFiscal"
        FieldRelation1.RelatedControl = Me.TxtNombreFiscal
        FieldRelation2.FieldName = "NombreComercial"
        FieldRelation2.RelatedControl = Me.TxtNombreComercial
        FieldRelation3.FieldName = "Telfs"
        FieldRelation3.RelatedControl = Me.TxtTelefono
        Me.TxtCliente.RelatedFields.Add(FieldRelation1)
        Me.TxtCliente.RelatedFields.Add(FieldRelation2)
        Me.TxtCliente.RelatedFields.Add(FieldRelation3)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(104, 20)
        Me.TxtCliente.TabIndex = 17
        Me.TxtCliente.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código del cliente vinculado a los recibos")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(12, 48)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(39, 13)
        Me.LblCliente.TabIndex = 16
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(122, 48)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(74, 13)
        Me.LblNombreFiscal.TabIndex = 18
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(395, 48)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(93, 13)
        Me.LblNombreComercial.TabIndex = 20
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefono
        '
        Me.LblTelefono.AutoSize = True
        Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefono.Location = New System.Drawing.Point(668, 48)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(60, 13)
        Me.LblTelefono.TabIndex = 22
        Me.LblTelefono.Text = "Teléfono(s)"
        Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(906, 357)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(91, 24)
        Me.CmdCancel.TabIndex = 26
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(809, 357)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(91, 24)
        Me.CmdAccept.TabIndex = 25
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'TxtImporte
        '
        Me.TxtImporte.BackColor = System.Drawing.SystemColors.Control
        Me.TxtImporte.DataBaseField = ""
        Me.TxtImporte.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporte.Decimals = CType(2, Byte)
        Me.TxtImporte.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.Location = New System.Drawing.Point(534, 24)
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = True
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtImporte.Size = New System.Drawing.Size(128, 20)
        Me.TxtImporte.TabIndex = 9
        Me.TxtImporte.TabStop = False
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporte, "Importe original del recibo que se va a dividir, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el que se generó junto con el r" & _
                "ecibo en el proceso de facturación o al darlo de alta")
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImporte
        '
        Me.LblImporte.AutoSize = True
        Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(534, 8)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(80, 13)
        Me.LblImporte.TabIndex = 8
        Me.LblImporte.Text = "Importe Original"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDividir
        '
        Me.LblDividir.AutoSize = True
        Me.LblDividir.BackColor = System.Drawing.SystemColors.Control
        Me.LblDividir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDividir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDividir.Location = New System.Drawing.Point(799, 8)
        Me.LblDividir.Name = "LblDividir"
        Me.LblDividir.Size = New System.Drawing.Size(81, 13)
        Me.LblDividir.TabIndex = 12
        Me.LblDividir.Text = "Importe a dividir"
        Me.LblDividir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDividir
        '
        Me.TxtDividir.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDividir.DataBaseField = ""
        Me.TxtDividir.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDividir.Decimals = CType(2, Byte)
        Me.TxtDividir.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDividir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDividir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDividir.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDividir.Location = New System.Drawing.Point(802, 24)
        Me.TxtDividir.MaxRecommendedValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.TxtDividir.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDividir.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDividir.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDividir.Name = "TxtDividir"
        Me.TxtDividir.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDividir.Size = New System.Drawing.Size(128, 20)
        Me.TxtDividir.TabIndex = 13
        Me.TxtDividir.Text = "0,00"
        Me.TxtDividir.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDividir, resources.GetString("TxtDividir.ToolTip"))
        Me.TxtDividir.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblDivisiones
        '
        Me.LblDivisiones.AutoSize = True
        Me.LblDivisiones.BackColor = System.Drawing.SystemColors.Control
        Me.LblDivisiones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDivisiones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDivisiones.Location = New System.Drawing.Point(933, 8)
        Me.LblDivisiones.Name = "LblDivisiones"
        Me.LblDivisiones.Size = New System.Drawing.Size(55, 13)
        Me.LblDivisiones.TabIndex = 14
        Me.LblDivisiones.Text = "Divisiones"
        Me.LblDivisiones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDivisiones
        '
        Me.TxtDivisiones.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDivisiones.DataBaseField = ""
        Me.TxtDivisiones.DataBaseValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.TxtDivisiones.Decimals = CType(0, Byte)
        Me.TxtDivisiones.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDivisiones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDivisiones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDivisiones.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDivisiones.Location = New System.Drawing.Point(936, 24)
        Me.TxtDivisiones.MaxLength = 2
        Me.TxtDivisiones.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDivisiones.Maxvalue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TxtDivisiones.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDivisiones.MinValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.TxtDivisiones.Name = "TxtDivisiones"
        Me.TxtDivisiones.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDivisiones.Size = New System.Drawing.Size(59, 20)
        Me.TxtDivisiones.TabIndex = 15
        Me.TxtDivisiones.Text = "2"
        Me.TxtDivisiones.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDivisiones, "Número de divisiones que se realizán en el recibo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cambiando esta casilla la aplicación calcula" & _
                "rá automáticamente los nuevos recibos.")
        Me.TxtDivisiones.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'TxtFactura
        '
        Me.TxtFactura.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFactura.DataBaseField = Nothing
        Me.TxtFactura.DataBaseValue = ""
        Me.TxtFactura.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFactura.Location = New System.Drawing.Point(256, 25)
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.ReadOnly = True
        Me.TxtFactura.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFactura.RelatedForm = Nothing
        Me.TxtFactura.RelatedTable = Nothing
        Me.TxtFactura.Size = New System.Drawing.Size(133, 20)
        Me.TxtFactura.TabIndex = 5
        Me.TxtFactura.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFactura, "Número de la factura del recibo que se va a dividir")
        '
        'LblFactura
        '
        Me.LblFactura.AutoSize = True
        Me.LblFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactura.Location = New System.Drawing.Point(256, 9)
        Me.LblFactura.Name = "LblFactura"
        Me.LblFactura.Size = New System.Drawing.Size(58, 13)
        Me.LblFactura.TabIndex = 4
        Me.LblFactura.Text = "Nº Factura"
        Me.LblFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TRecibos
        '
        Me.TRecibos.MaxIdLenght = CType(10, Byte)
        Me.TRecibos.QuickMaxRegisters = CType(30, Short)
        Me.TRecibos.TableName = "RecibosCobro"
        '
        'MainToolTip
        '
        Me.MainToolTip.IsBalloon = True
        Me.MainToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.MainToolTip.ToolTipTitle = "Información"
        '
        'TxtPendiente
        '
        Me.TxtPendiente.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPendiente.DataBaseField = ""
        Me.TxtPendiente.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPendiente.Decimals = CType(2, Byte)
        Me.TxtPendiente.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.Location = New System.Drawing.Point(668, 24)
        Me.TxtPendiente.MaxRecommendedValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.TxtPendiente.Maxvalue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.TxtPendiente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.TxtPendiente.Name = "TxtPendiente"
        Me.TxtPendiente.ReadOnly = True
        Me.TxtPendiente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPendiente.Size = New System.Drawing.Size(128, 20)
        Me.TxtPendiente.TabIndex = 11
        Me.TxtPendiente.TabStop = False
        Me.TxtPendiente.Text = "0,00"
        Me.TxtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPendiente, "Importe del recibo que se va a dividir y que todavía se encuentra pendiente de pa" & _
                "go.")
        Me.TxtPendiente.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPendiente
        '
        Me.LblPendiente.AutoSize = True
        Me.LblPendiente.BackColor = System.Drawing.SystemColors.Control
        Me.LblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPendiente.Location = New System.Drawing.Point(668, 8)
        Me.LblPendiente.Name = "LblPendiente"
        Me.LblPendiente.Size = New System.Drawing.Size(93, 13)
        Me.LblPendiente.TabIndex = 10
        Me.LblPendiente.Text = "Importe Pendiente"
        Me.LblPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DlgDivideRecibo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1009, 393)
        Me.Controls.Add(Me.TxtDivisiones)
        Me.Controls.Add(Me.TxtDividir)
        Me.Controls.Add(Me.TxtPendiente)
        Me.Controls.Add(Me.TxtImporte)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.TxtFechaVcto)
        Me.Controls.Add(Me.LblFechaVcto)
        Me.Controls.Add(Me.TxtFechaEmision)
        Me.Controls.Add(Me.LblFechaEmision)
        Me.Controls.Add(Me.LblTelefono)
        Me.Controls.Add(Me.LblNombreComercial)
        Me.Controls.Add(Me.LblDivisiones)
        Me.Controls.Add(Me.LblNombreFiscal)
        Me.Controls.Add(Me.LblDividir)
        Me.Controls.Add(Me.LblPendiente)
        Me.Controls.Add(Me.LblCliente)
        Me.Controls.Add(Me.LblImporte)
        Me.Controls.Add(Me.LblFactura)
        Me.Controls.Add(Me.LblIdRecibo)
        Me.Controls.Add(Me.TxtTelefono)
        Me.Controls.Add(Me.TxtNombreComercial)
        Me.Controls.Add(Me.TxtNombreFiscal)
        Me.Controls.Add(Me.TxtCliente)
        Me.Controls.Add(Me.TxtFactura)
        Me.Controls.Add(Me.TxtIdRecibo)
        Me.Controls.Add(Me.DgvRecibos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDivideRecibo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dividir recibos"
        CType(Me.DgvRecibos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DgvRecibos As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents TxtIdRecibo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblIdRecibo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFechaEmision As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblFechaEmision As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFechaVcto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFechaVcto As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreComercial As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTelefono As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTelefono As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents TxtImporte As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblImporte As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDividir As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDividir As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblDivisiones As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDivisiones As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtFactura As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblFactura As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents ClFechaEmisión As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClFechaVto As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClNumVto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClConcepto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClObservaciones As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TRecibos As FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents LblPendiente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtPendiente As FENLEREN.Windows.BaseControls.NumericTextBox
End Class
End Namespace
