Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgModificaPagos
    Inherits Components.BaseDialog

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
        Dim ClFechaVcto_SummaryCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim ClImporte_SummaryCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim ClConcepto_SummaryCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ClIban_SummaryCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ClBanco_SummaryCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim ClObservaciones_SummaryCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ClFPago_SummaryCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgModificaPagos))
        Me.LbFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFactura = New FENLEREN.Windows.BaseControls.TextBox()
        Me.DgvPagos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClFechaVcto = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClConcepto = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClIban = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClBanco = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClObservaciones = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFPago = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.LblFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporte = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TRecibosPago = New FENLEREN.Data.Movimientos.Tesoreria.RecibosPago()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LbFecha
        '
        Me.LbFecha.AutoSize = True
        Me.LbFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LbFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LbFecha.Location = New System.Drawing.Point(12, 8)
        Me.LbFecha.Name = "LbFecha"
        Me.LbFecha.Size = New System.Drawing.Size(75, 13)
        Me.LbFecha.TabIndex = 0
        Me.LbFecha.Text = "Fecha emisión"
        Me.LbFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtFactura.Location = New System.Drawing.Point(139, 24)
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.ReadOnly = True
        Me.TxtFactura.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFactura.RelatedForm = Nothing
        Me.TxtFactura.RelatedTable = Nothing
        Me.TxtFactura.Size = New System.Drawing.Size(117, 20)
        Me.TxtFactura.TabIndex = 3
        Me.TxtFactura.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFactura, "Número de la factura del proveedor")
        '
        'DgvPagos
        '
        Me.DgvPagos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPagos.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvPagos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvPagos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPagos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPagos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvPagos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvPagos.Columns.Add(Me.ClFechaVcto)
        Me.DgvPagos.Columns.Add(Me.ClImporte)
        Me.DgvPagos.Columns.Add(Me.ClConcepto)
        Me.DgvPagos.Columns.Add(Me.ClIban)
        Me.DgvPagos.Columns.Add(Me.ClBanco)
        Me.DgvPagos.Columns.Add(Me.ClObservaciones)
        Me.DgvPagos.Columns.Add(Me.ClFPago)
        Me.DgvPagos.DataTable = Nothing
        Me.DgvPagos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPagos.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvPagos.DefaultCellStyle.Font = Nothing
        Me.DgvPagos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPagos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPagos.EditorValue = Nothing
        Me.DgvPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPagos.Location = New System.Drawing.Point(12, 51)
        Me.DgvPagos.MarkFormAsModified = True
        Me.DgvPagos.Name = "DgvPagos"
        Me.DgvPagos.ReadOnly = False
        Me.DgvPagos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPagos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvPagos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPagos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPagos.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvPagos.RowsEditingCellStyle.Font = Nothing
        Me.DgvPagos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPagos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPagos.Size = New System.Drawing.Size(1006, 278)
        Me.DgvPagos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvPagos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPagos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvPagos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPagos.TabIndex = 6
        '
        'ClFechaVcto
        '
        Me.ClFechaVcto.ButtonImage = Nothing
        Me.ClFechaVcto.ColumnTitle = "Fecha Vcto"
        Me.ClFechaVcto.DataBaseField = Nothing
        Me.ClFechaVcto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.DefaultCellStyle.Font = Nothing
        Me.ClFechaVcto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.FillWeight = CType(100, Byte)
        Me.ClFechaVcto.IsRequired = True
        Me.ClFechaVcto.Name = "ClFechaVcto"
        ClFechaVcto_SummaryCell1.DataValue = Nothing
        ClFechaVcto_SummaryCell1.ShowButton = False
        Me.ClFechaVcto.SummaryCell = ClFechaVcto_SummaryCell1
        Me.ClFechaVcto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.SummaryCellStyle.Font = Nothing
        Me.ClFechaVcto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.ToolTipText = "Fecha de vencimiento del recibo"
        '
        'ClImporte
        '
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = Nothing
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.IsRequired = True
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.ShowSummaryCell = True
        ClImporte_SummaryCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImporte_SummaryCell1.Decimals = CType(2, Byte)
        ClImporte_SummaryCell1.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        ClImporte_SummaryCell1.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        ClImporte_SummaryCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClImporte_SummaryCell1.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        ClImporte_SummaryCell1.ShowButton = False
        Me.ClImporte.SummaryCell = ClImporte_SummaryCell1
        Me.ClImporte.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe del vencimiento"
        Me.ClImporte.Width = 90
        '
        'ClConcepto
        '
        Me.ClConcepto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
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
        ClConcepto_SummaryCell1.DataTable = Nothing
        ClConcepto_SummaryCell1.DataValue = ""
        ClConcepto_SummaryCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClConcepto_SummaryCell1.ShowButton = False
        Me.ClConcepto.SummaryCell = ClConcepto_SummaryCell1
        Me.ClConcepto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConcepto.SummaryCellStyle.Font = Nothing
        Me.ClConcepto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConcepto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConcepto.ToolTipText = "Indica el concepto que figurará en el recibo"
        Me.ClConcepto.Width = 185
        '
        'ClIban
        '
        Me.ClIban.ButtonImage = Nothing
        Me.ClIban.ColumnTitle = "IBAN"
        Me.ClIban.DataBaseField = Nothing
        Me.ClIban.DataTable = Nothing
        Me.ClIban.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIban.DefaultCellStyle.Font = Nothing
        Me.ClIban.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIban.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIban.FillWeight = CType(100, Byte)
        Me.ClIban.MaxLenght = 40
        Me.ClIban.Name = "ClIban"
        Me.ClIban.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIban.RelatedForm = Nothing
        ClIban_SummaryCell1.DataTable = Nothing
        ClIban_SummaryCell1.DataValue = ""
        ClIban_SummaryCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClIban_SummaryCell1.ShowButton = False
        Me.ClIban.SummaryCell = ClIban_SummaryCell1
        Me.ClIban.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIban.SummaryCellStyle.Font = Nothing
        Me.ClIban.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIban.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIban.ToolTipText = "Indica la cuenta de pago que figurará en el recibo"
        Me.ClIban.Width = 180
        '
        'ClBanco
        '
        Me.ClBanco.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClBanco.ButtonImage = Nothing
        Me.ClBanco.ColumnTitle = "Banco/Swift"
        Me.ClBanco.ContentType = Pribeza.WinForms.DbContentType.Main
        Me.ClBanco.DataBaseField = Nothing
        Me.ClBanco.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBanco.DefaultCellStyle.Font = Nothing
        Me.ClBanco.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBanco.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClBanco.FillWeight = CType(100, Byte)
        Me.ClBanco.Name = "ClBanco"
        ClBanco_SummaryCell1.DataValue = ""
        ClBanco_SummaryCell1.ShowButton = False
        Me.ClBanco.SummaryCell = ClBanco_SummaryCell1
        Me.ClBanco.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBanco.SummaryCellStyle.Font = Nothing
        Me.ClBanco.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBanco.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBanco.ToolTipText = "Indica el banco donde se cargará el recibo al cliente"
        Me.ClBanco.Width = 184
        '
        'ClObservaciones
        '
        Me.ClObservaciones.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClObservaciones.ButtonImage = Nothing
        Me.ClObservaciones.ColumnTitle = "Observaciones"
        Me.ClObservaciones.DataBaseField = Nothing
        Me.ClObservaciones.DataTable = Nothing
        Me.ClObservaciones.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClObservaciones.DefaultCellStyle.Font = Nothing
        Me.ClObservaciones.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClObservaciones.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClObservaciones.FillWeight = CType(100, Byte)
        Me.ClObservaciones.MaxLenght = 2000
        Me.ClObservaciones.Name = "ClObservaciones"
        Me.ClObservaciones.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClObservaciones.RelatedForm = Nothing
        ClObservaciones_SummaryCell1.DataTable = Nothing
        ClObservaciones_SummaryCell1.DataValue = ""
        ClObservaciones_SummaryCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClObservaciones_SummaryCell1.ShowButton = False
        Me.ClObservaciones.SummaryCell = ClObservaciones_SummaryCell1
        Me.ClObservaciones.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClObservaciones.SummaryCellStyle.Font = Nothing
        Me.ClObservaciones.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClObservaciones.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClObservaciones.ToolTipText = "Observaciones del recibos de pago"
        Me.ClObservaciones.Width = 185
        '
        'ClFPago
        '
        Me.ClFPago.AutoFill = True
        Me.ClFPago.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClFPago.ColumnTitle = "Forma Pago"
        Me.ClFPago.DataBaseField = Nothing
        Me.ClFPago.DataTable = Me.TFPagos
        Me.ClFPago.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFPago.DefaultCellStyle.Font = Nothing
        Me.ClFPago.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFPago.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFPago.FillWeight = CType(100, Byte)
        Me.ClFPago.IsRequired = True
        Me.ClFPago.MaxLenght = 3
        Me.ClFPago.Name = "ClFPago"
        Me.ClFPago.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFPago.RelatedForm = Nothing
        Me.ClFPago.ShowButton = True
        ClFPago_SummaryCell1.DataTable = Nothing
        ClFPago_SummaryCell1.DataValue = ""
        ClFPago_SummaryCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClFPago_SummaryCell1.ShowButton = False
        Me.ClFPago.SummaryCell = ClFPago_SummaryCell1
        Me.ClFPago.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFPago.SummaryCellStyle.Font = Nothing
        Me.ClFPago.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFPago.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFPago.ToolTipText = "Indica la forma de pago con la que se asociará el recibo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La forma de pago selec" & _
    "cionada se usará para filtrar el recibo en las ventanas de utilidades e informes."
        Me.ClFPago.Width = 80
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3, Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30, Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(927, 335)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(91, 28)
        Me.CmdCancel.TabIndex = 8
        Me.CmdCancel.Text = "Cancelar"
        Me.MainToolTip.SetToolTip(Me.CmdCancel, "Cancela los cambios y cierra el diálogo")
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(830, 335)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(91, 28)
        Me.CmdAccept.TabIndex = 7
        Me.CmdAccept.Text = "Aceptar"
        Me.MainToolTip.SetToolTip(Me.CmdAccept, "Acepta y cierra el diálogo")
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'LblFactura
        '
        Me.LblFactura.AutoSize = True
        Me.LblFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactura.Location = New System.Drawing.Point(136, 8)
        Me.LblFactura.Name = "LblFactura"
        Me.LblFactura.Size = New System.Drawing.Size(83, 13)
        Me.LblFactura.TabIndex = 2
        Me.LblFactura.Text = "Número Factura"
        Me.LblFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImporte
        '
        Me.LblImporte.AutoSize = True
        Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(259, 8)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(81, 13)
        Me.LblImporte.TabIndex = 4
        Me.LblImporte.Text = "Importe Factura"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtImporte.Location = New System.Drawing.Point(262, 24)
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = True
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtImporte.Size = New System.Drawing.Size(111, 20)
        Me.TxtImporte.TabIndex = 5
        Me.TxtImporte.TabStop = False
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporte, "Importe a pagar de la factura del proveedor")
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = New Date?()
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.Location = New System.Drawing.Point(12, 24)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.ReadOnly = True
        Me.TxtFecha.Size = New System.Drawing.Size(121, 21)
        Me.TxtFecha.TabIndex = 1
        Me.TxtFecha.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de emisión de la factura.")
        '
        'TRecibosPago
        '
        Me.TRecibosPago.MaxIdLenght = CType(10, Byte)
        Me.TRecibosPago.QuickMaxRegisters = CType(30, Short)
        Me.TRecibosPago.TableName = "RecibosPago"
        '
        'DlgModificaPagos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 375)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.TxtImporte)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.DgvPagos)
        Me.Controls.Add(Me.TxtFactura)
        Me.Controls.Add(Me.LblImporte)
        Me.Controls.Add(Me.LblFactura)
        Me.Controls.Add(Me.LbFecha)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DlgModificaPagos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modificar pagos de factura"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPagos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LbFecha As Windows.BaseControls.Label
    Friend WithEvents TxtFactura As Windows.BaseControls.TextBox
    Friend WithEvents DgvPagos As Windows.BaseControls.DataGridView
    Friend WithEvents CmdCancel As Button
    Friend WithEvents CmdAccept As Button
    Friend WithEvents ClFechaVcto As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClConcepto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClIban As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClBanco As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClObservaciones As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClFPago As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TFPagos As Data.Maestros.Tesoreria.FPagos
    Friend WithEvents LblFactura As Windows.BaseControls.Label
    Friend WithEvents LblImporte As Windows.BaseControls.Label
    Friend WithEvents TxtImporte As Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtFecha As Windows.BaseControls.DatePicker
    Friend WithEvents TRecibosPago As Data.Movimientos.Tesoreria.RecibosPago
End Class
End Namespace
