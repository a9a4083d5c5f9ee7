Namespace Maestros.Articulos
Partial Class FrmArticulos
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArticulos))
        Dim dGVDatePickerCell3 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim dGVDatePickerCell4 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim dGVComboBoxCell17 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim dgvNumericCell47 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim dgvNumericCell48 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim dGVColumnFieldRelation11 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim dGVTextBoxCell35 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim dGVTextBoxCell36 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim dGVTextBoxCell37 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim dGVColumnFieldRelation12 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim dGVTextBoxCell38 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim dGVTextBoxCell39 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim dGVTextBoxCell40 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim dGVTextBoxCell41 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Me.DgvFidelizacion.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvFidelizacion.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvFidelizacion.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvFidelizacion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvFidelizacion.Columns.Add(Me.ClFidDesde)
        Me.DgvFidelizacion.Columns.Add(Me.ClFidHasta)
        Me.DgvFidelizacion.Columns.Add(Me.ClFidUdMedida)
        Me.DgvFidelizacion.Columns.Add(Me.ClFidUnidades)
        Me.DgvFidelizacion.Columns.Add(Me.ClFidPuntos)
        Me.DgvFidelizacion.DataTable = Me.TArtFid
        Me.DgvFidelizacion.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvFidelizacion.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Horizontal
        Me.DgvFidelizacion.DefaultCellStyle.Font = Nothing
        Me.DgvFidelizacion.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvFidelizacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvFidelizacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvFidelizacion.EditorValue = Nothing
        Me.DgvFidelizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvFidelizacion.Location = New System.Drawing.Point(550, 21)
        Me.DgvFidelizacion.MarkFormAsModified = True
        Me.DgvFidelizacion.Name = "DgvFidelizacion"
        Me.DgvFidelizacion.ReadOnly = False
        Me.DgvFidelizacion.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvFidelizacion.RowsDefaultCellStyle.Font = Nothing
        Me.DgvFidelizacion.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvFidelizacion.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvFidelizacion.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvFidelizacion.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.MarkedHorizontal
        Me.DgvFidelizacion.RowsEditingCellStyle.Font = Nothing
        Me.DgvFidelizacion.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvFidelizacion.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvFidelizacion.Size = New System.Drawing.Size(541, 123)
        Me.DgvFidelizacion.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvFidelizacion.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvFidelizacion.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvFidelizacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvFidelizacion.TabIndex = 3
        Me.ClFidDesde.ButtonImage = Nothing
        Me.ClFidDesde.ColumnTitle = "Desde"
        Me.ClFidDesde.DataBaseField = "Desde"
        Me.ClFidDesde.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidDesde.DefaultCellStyle.Font = Nothing
        Me.ClFidDesde.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidDesde.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidDesde.FillWeight = CType(100, Byte)
        Me.ClFidDesde.IsRequired = True
        Me.ClFidDesde.Name = "ClFidDesde"
        dGVDatePickerCell3.DataValue = Nothing
        dGVDatePickerCell3.ShowButton = False
        Me.ClFidDesde.SummaryCell = dGVDatePickerCell3
        Me.ClFidDesde.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidDesde.SummaryCellStyle.Font = Nothing
        Me.ClFidDesde.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidDesde.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidDesde.ToolTipText = "Indica cuando comienza a aplicar la oferta de fidelización"
        Me.ClFidHasta.ButtonImage = Nothing
        Me.ClFidHasta.ColumnTitle = "Hasta"
        Me.ClFidHasta.DataBaseField = "Hasta"
        Me.ClFidHasta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidHasta.DefaultCellStyle.Font = Nothing
        Me.ClFidHasta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidHasta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidHasta.FillWeight = CType(100, Byte)
        Me.ClFidHasta.Name = "ClFidHasta"
        dGVDatePickerCell4.DataValue = Nothing
        dGVDatePickerCell4.ShowButton = False
        Me.ClFidHasta.SummaryCell = dGVDatePickerCell4
        Me.ClFidHasta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidHasta.SummaryCellStyle.Font = Nothing
        Me.ClFidHasta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidHasta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidHasta.ToolTipText = "Indica cuando finaliza la oferta de fidelización." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si se omite este" & _
    " campo se entiende que no finaliza."
        Me.ClFidUdMedida.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClFidUdMedida.ButtonImage = Nothing
        Me.ClFidUdMedida.ColumnTitle = "Ud. Medida"
        Me.ClFidUdMedida.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.ClFidUdMedida.DataBaseField = "UdMedida"
        Me.ClFidUdMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidUdMedida.DefaultCellStyle.Font = Nothing
        Me.ClFidUdMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidUdMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidUdMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClFidUdMedida.FillWeight = CType(100, Byte)
        Me.ClFidUdMedida.Name = "ClFidUdMedida"
        dGVComboBoxCell17.DataValue = ""
        dGVComboBoxCell17.ShowButton = False
        Me.ClFidUdMedida.SummaryCell = dGVComboBoxCell17
        Me.ClFidUdMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidUdMedida.SummaryCellStyle.Font = Nothing
        Me.ClFidUdMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidUdMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidUdMedida.ToolTipText = resources.GetString("ClFidUdMedida.ToolTipText")
        Me.ClFidUdMedida.Width = 199
        Me.ClFidUnidades.ButtonImage = Nothing
        Me.ClFidUnidades.ColumnTitle = "Unidades"
        Me.ClFidUnidades.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClFidUnidades.DataBaseField = "Unidades"
        Me.ClFidUnidades.Decimals = CType(2, Byte)
        Me.ClFidUnidades.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClFidUnidades.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidUnidades.DefaultCellStyle.Font = Nothing
        Me.ClFidUnidades.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidUnidades.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidUnidades.FillWeight = CType(100, Byte)
        Me.ClFidUnidades.MaxRangeValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ClFidUnidades.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ClFidUnidades.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClFidUnidades.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClFidUnidades.Name = "ClFidUnidades"
        dgvNumericCell47.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        dgvNumericCell47.Decimals = CType(0, Byte)
        dgvNumericCell47.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        dgvNumericCell47.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        dgvNumericCell47.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        dgvNumericCell47.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        dgvNumericCell47.ShowButton = False
        Me.ClFidUnidades.SummaryCell = dgvNumericCell47
        Me.ClFidUnidades.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClFidUnidades.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidUnidades.SummaryCellStyle.Font = Nothing
        Me.ClFidUnidades.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidUnidades.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidUnidades.ToolTipText = "Indica las unidades que se deben adquirir para acceder a la fidelización"
        Me.ClFidUnidades.Width = 80
        Me.ClFidPuntos.ButtonImage = Nothing
        Me.ClFidPuntos.ColumnTitle = "Puntos"
        Me.ClFidPuntos.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClFidPuntos.DataBaseField = "Puntos"
        Me.ClFidPuntos.Decimals = CType(0, Byte)
        Me.ClFidPuntos.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClFidPuntos.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidPuntos.DefaultCellStyle.Font = Nothing
        Me.ClFidPuntos.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidPuntos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidPuntos.FillWeight = CType(100, Byte)
        Me.ClFidPuntos.MaxRangeValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ClFidPuntos.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ClFidPuntos.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClFidPuntos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClFidPuntos.Name = "ClFidPuntos"
        dgvNumericCell48.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        dgvNumericCell48.Decimals = CType(0, Byte)
        dgvNumericCell48.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        dgvNumericCell48.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        dgvNumericCell48.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        dgvNumericCell48.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        dgvNumericCell48.ShowButton = False
        Me.ClFidPuntos.SummaryCell = dgvNumericCell48
        Me.ClFidPuntos.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClFidPuntos.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFidPuntos.SummaryCellStyle.Font = Nothing
        Me.ClFidPuntos.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFidPuntos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFidPuntos.ToolTipText = "Indica la cantidad de puntos que se obtienen al adquirir las unidades requeridas." & _
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si se adquiere un múltiplo de las unidades re" & _
    "queridas se obtiene un múltiplo de este campo."
        Me.ClFidPuntos.Width = 60
        Me.TArtFid.MaxIdLenght = CType(10, Byte)
        Me.TArtFid.QuickMaxRegisters = CType(30, Short)
        Me.TArtFid.TableName = "ArticulosFidelizacion"
        Me.LblProvArt.AutoSize = True
        Me.LblProvArt.BackColor = System.Drawing.Color.LightGreen
        Me.LblProvArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ConfigTableLayout.SetColumnSpan(Me.LblProvArt, 2)
        Me.LblProvArt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblProvArt.ForeColor = System.Drawing.Color.Navy
        Me.LblProvArt.Location = New System.Drawing.Point(3, 147)
        Me.LblProvArt.Name = "LblProvArt"
        Me.LblProvArt.Size = New System.Drawing.Size(1088, 18)
        Me.LblProvArt.TabIndex = 4
        Me.LblProvArt.Text = "Personalización de las referencias y descripciones por proveedor"
        Me.LblProvArt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DgvProvArt.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvProvArt.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Horizontal
        Me.DgvProvArt.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvProvArt.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvProvArt.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvProvArt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvProvArt.Columns.Add(Me.ClProvProveedor)
        Me.DgvProvArt.Columns.Add(Me.ClProvNombreFiscal)
        Me.DgvProvArt.Columns.Add(Me.ClProvReferencia)
        Me.DgvProvArt.Columns.Add(Me.ClProvDescripcion)
        Me.ConfigTableLayout.SetColumnSpan(Me.DgvProvArt, 2)
        Me.DgvProvArt.DataTable = Me.TArtProv
        Me.DgvProvArt.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvProvArt.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Horizontal
        Me.DgvProvArt.DefaultCellStyle.Font = Nothing
        Me.DgvProvArt.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvProvArt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvProvArt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvProvArt.EditorValue = Nothing
        Me.DgvProvArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvProvArt.Location = New System.Drawing.Point(3, 168)
        Me.DgvProvArt.MarkFormAsModified = True
        Me.DgvProvArt.Name = "DgvProvArt"
        Me.DgvProvArt.ReadOnly = False
        Me.DgvProvArt.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvProvArt.RowsDefaultCellStyle.Font = Nothing
        Me.DgvProvArt.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvProvArt.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvProvArt.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvProvArt.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.MarkedHorizontal
        Me.DgvProvArt.RowsEditingCellStyle.Font = Nothing
        Me.DgvProvArt.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvProvArt.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvProvArt.Size = New System.Drawing.Size(1088, 123)
        Me.DgvProvArt.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvProvArt.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvProvArt.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvProvArt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvProvArt.TabIndex = 5
        Me.ClProvProveedor.AutoFill = True
        Me.ClProvProveedor.ButtonImage = My.Resources.Resources.Magnify
        Me.ClProvProveedor.ColumnTitle = "Proveedor"
        Me.ClProvProveedor.DataBaseField = "Proveedor"
        Me.ClProvProveedor.DataTable = Me.TProveedores
        Me.ClProvProveedor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProvProveedor.DefaultCellStyle.Font = Nothing
        Me.ClProvProveedor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProvProveedor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProvProveedor.FillWeight = CType(100, Byte)
        Me.ClProvProveedor.IsRequired = True
        Me.ClProvProveedor.MaxLenght = 6
        Me.ClProvProveedor.Name = "ClProvProveedor"
        Me.ClProvProveedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dGVColumnFieldRelation11.FieldName = "NombreFiscal"
        dGVColumnFieldRelation11.RelatedColumn = Me.ClProvNombreFiscal
        Me.ClProvProveedor.RelatedFields.Add(dGVColumnFieldRelation11)
        Me.ClProvProveedor.RelatedForm = GetType(Clientes.FrmProveedores)
        Me.ClProvProveedor.ShowButton = True
        dGVTextBoxCell35.DataTable = Nothing
        dGVTextBoxCell35.DataValue = ""
        dGVTextBoxCell35.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dGVTextBoxCell35.ShowButton = False
        Me.ClProvProveedor.SummaryCell = dGVTextBoxCell35
        Me.ClProvProveedor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProvProveedor.SummaryCellStyle.Font = Nothing
        Me.ClProvProveedor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProvProveedor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProvProveedor.ToolTipText = "Código del proveedor con referencia personalizada"
        Me.ClProvReferencia.ButtonImage = Nothing
        Me.ClProvReferencia.ColumnTitle = "Referencia"
        Me.ClProvReferencia.DataBaseField = "Referencia"
        Me.ClProvReferencia.DataTable = Nothing
        Me.ClProvReferencia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProvReferencia.DefaultCellStyle.Font = Nothing
        Me.ClProvReferencia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProvReferencia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProvReferencia.FillWeight = CType(100, Byte)
        Me.ClProvReferencia.MaxLenght = 20
        Me.ClProvReferencia.Name = "ClProvReferencia"
        Me.ClProvReferencia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClProvReferencia.RelatedForm = Nothing
        dGVTextBoxCell36.DataTable = Nothing
        dGVTextBoxCell36.DataValue = ""
        dGVTextBoxCell36.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dGVTextBoxCell36.ShowButton = False
        Me.ClProvReferencia.SummaryCell = dGVTextBoxCell36
        Me.ClProvReferencia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProvReferencia.SummaryCellStyle.Font = Nothing
        Me.ClProvReferencia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProvReferencia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProvReferencia.ToolTipText = "Referencia interna del producto en el proveedor seleccionado"
        Me.ClProvReferencia.Width = 140
        Me.ClProvDescripcion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClProvDescripcion.ButtonImage = Nothing
        Me.ClProvDescripcion.ColumnTitle = "Descripción de Proveedor"
        Me.ClProvDescripcion.DataBaseField = "Nombre"
        Me.ClProvDescripcion.DataTable = Nothing
        Me.ClProvDescripcion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProvDescripcion.DefaultCellStyle.Font = Nothing
        Me.ClProvDescripcion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProvDescripcion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProvDescripcion.FillWeight = CType(100, Byte)
        Me.ClProvDescripcion.MaxLenght = 200
        Me.ClProvDescripcion.Name = "ClProvDescripcion"
        Me.ClProvDescripcion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClProvDescripcion.RelatedForm = Nothing
        dGVTextBoxCell37.DataTable = Nothing
        dGVTextBoxCell37.DataValue = ""
        dGVTextBoxCell37.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dGVTextBoxCell37.ShowButton = False
        Me.ClProvDescripcion.SummaryCell = dGVTextBoxCell37
        Me.ClProvDescripcion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProvDescripcion.SummaryCellStyle.Font = Nothing
        Me.ClProvDescripcion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProvDescripcion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProvDescripcion.ToolTipText = "Descripción interna del producto en el proveedor seleccionado"
        Me.ClProvDescripcion.Width = 423
        Me.TArtProv.MaxIdLenght = CType(10, Byte)
        Me.TArtProv.QuickMaxRegisters = CType(30, Short)
        Me.TArtProv.TableName = "ArticulosProveedor"
        Me.LstVariantes.AllowRemove = False
        Me.LstVariantes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClVarianteCodigo, Me.ClVarianteNombre, Me.ClVarianteStock, Me.ClVarianteReferencia})
        Me.ConfigTableLayout.SetColumnSpan(Me.LstVariantes, 2)
        Me.LstVariantes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstVariantes.FullRowSelect = True
        Me.LstVariantes.HideSelection = False
        Me.LstVariantes.Location = New System.Drawing.Point(3, 466)
        Me.LstVariantes.MultiSelect = False
        Me.LstVariantes.Name = "LstVariantes"
        Me.LstVariantes.Size = New System.Drawing.Size(1088, 126)
        Me.LstVariantes.TabIndex = 9
        Me.LstVariantes.UseCompatibleStateImageBehavior = False
        Me.LstVariantes.View = System.Windows.Forms.View.Details
        Me.LstVariantes.SetHeaderToolTip(Me.ClVarianteCodigo, "Identificador de la variante en la base de datos")
        Me.LstVariantes.SetSortDataType(Me.ClVarianteCodigo, "String")
        Me.ClVarianteCodigo.Text = "Código Variante"
        Me.ClVarianteCodigo.Width = 131
        Me.LstVariantes.SetHeaderToolTip(Me.ClVarianteNombre, "Nombre descriptivo de la variante de artículo")
        Me.LstVariantes.SetSortDataType(Me.ClVarianteNombre, "String")
        Me.ClVarianteNombre.Text = "Descripción"
        Me.ClVarianteNombre.Width = 163
        Me.LstVariantes.SetHeaderToolTip(Me.ClVarianteStock, "Indica las existencias totales disponibles para la variante")
        Me.LstVariantes.SetSortDataType(Me.ClVarianteStock, "Decimal")
        Me.ClVarianteStock.Text = "Stock Disponible"
        Me.ClVarianteStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClVarianteStock.Width = 143
        Me.LstVariantes.SetHeaderToolTip(Me.ClVarianteReferencia, "")
        Me.LstVariantes.SetSortDataType(Me.ClVarianteReferencia, "String")
        Me.ClVarianteReferencia.Text = "Referencia"
        Me.ConfigTableLayout.SetColumnSpan(Me.TsVariantes, 2)
        Me.TsVariantes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TsVariantes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblVariantes, Me.TsDeleteVariante, Me.ToolStripSeparator1, Me.TsEditVariante, Me.TsAddVariante})
        Me.TsVariantes.Location = New System.Drawing.Point(6, 441)
        Me.TsVariantes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TsVariantes.Name = "TsVariantes"
        Me.TsVariantes.Size = New System.Drawing.Size(1082, 22)
        Me.TsVariantes.TabIndex = 8
        Me.TsVariantes.Text = "ToolStrip1"
        Me.LblVariantes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblVariantes.ForeColor = System.Drawing.Color.Navy
        Me.LblVariantes.Name = "LblVariantes"
        Me.LblVariantes.Size = New System.Drawing.Size(120, 19)
        Me.LblVariantes.Text = "Variantes de artículo"
        Me.TsDeleteVariante.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsDeleteVariante.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsDeleteVariante.Enabled = False
        Me.TsDeleteVariante.Image = My.Resources.Resources.delete
        Me.TsDeleteVariante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDeleteVariante.Name = "TsDeleteVariante"
        Me.TsDeleteVariante.Size = New System.Drawing.Size(23, 19)
        Me.TsDeleteVariante.Text = "Eliminar variante"
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 22)
        Me.TsEditVariante.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsEditVariante.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsEditVariante.Enabled = False
        Me.TsEditVariante.Image = My.Resources.Resources.Edit
        Me.TsEditVariante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEditVariante.Name = "TsEditVariante"
        Me.TsEditVariante.Size = New System.Drawing.Size(23, 19)
        Me.TsEditVariante.Text = "Editar variante"
        Me.TsAddVariante.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsAddVariante.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsAddVariante.Image = My.Resources.Resources.Edit_Add
        Me.TsAddVariante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAddVariante.Name = "TsAddVariante"
        Me.TsAddVariante.Size = New System.Drawing.Size(23, 19)
        Me.TsAddVariante.Text = "Añadir variante"
        Me.LblEtiquetasCliente.AutoSize = True
        Me.LblEtiquetasCliente.BackColor = System.Drawing.Color.LightGreen
        Me.LblEtiquetasCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ConfigTableLayout.SetColumnSpan(Me.LblEtiquetasCliente, 2)
        Me.LblEtiquetasCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEtiquetasCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblEtiquetasCliente.ForeColor = System.Drawing.Color.Navy
        Me.LblEtiquetasCliente.Location = New System.Drawing.Point(3, 294)
        Me.LblEtiquetasCliente.Name = "LblEtiquetasCliente"
        Me.LblEtiquetasCliente.Size = New System.Drawing.Size(1088, 18)
        Me.LblEtiquetasCliente.TabIndex = 6
        Me.LblEtiquetasCliente.Text = "Personalización de las referencias y códigos de barras por cliente, para la impre" & _
    "sión de etiquetas"
        Me.LblEtiquetasCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MainToolTip.SetToolTip(Me.LblEtiquetasCliente, "Reemplazan al código de artículo interno y al código de barras en la impresión de " & _
                "etiquetas de artículos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa para personalizar las etiquetas " & _
                "de los artículos para un cliente en particular.")
        Me.DgvEtiquetasCliente.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvEtiquetasCliente.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Horizontal
        Me.DgvEtiquetasCliente.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvEtiquetasCliente.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvEtiquetasCliente.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvEtiquetasCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvEtiquetasCliente.Columns.Add(Me.ClEtqCliente)
        Me.DgvEtiquetasCliente.Columns.Add(Me.ClEtqNombreFiscal)
        Me.DgvEtiquetasCliente.Columns.Add(Me.ClEtqCodBarras)
        Me.DgvEtiquetasCliente.Columns.Add(Me.ClEtqReferencia)
        Me.DgvEtiquetasCliente.Columns.Add(Me.ClEtqNombre)
        Me.ConfigTableLayout.SetColumnSpan(Me.DgvEtiquetasCliente, 2)
        Me.DgvEtiquetasCliente.DataTable = Me.TEtiquetasCliente
        Me.DgvEtiquetasCliente.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvEtiquetasCliente.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Horizontal
        Me.DgvEtiquetasCliente.DefaultCellStyle.Font = Nothing
        Me.DgvEtiquetasCliente.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvEtiquetasCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvEtiquetasCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvEtiquetasCliente.EditorValue = Nothing
        Me.DgvEtiquetasCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvEtiquetasCliente.Location = New System.Drawing.Point(3, 315)
        Me.DgvEtiquetasCliente.MarkFormAsModified = True
        Me.DgvEtiquetasCliente.Name = "DgvEtiquetasCliente"
        Me.DgvEtiquetasCliente.ReadOnly = False
        Me.DgvEtiquetasCliente.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvEtiquetasCliente.RowsDefaultCellStyle.Font = Nothing
        Me.DgvEtiquetasCliente.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvEtiquetasCliente.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvEtiquetasCliente.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvEtiquetasCliente.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.MarkedHorizontal
        Me.DgvEtiquetasCliente.RowsEditingCellStyle.Font = Nothing
        Me.DgvEtiquetasCliente.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvEtiquetasCliente.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvEtiquetasCliente.Size = New System.Drawing.Size(1088, 123)
        Me.DgvEtiquetasCliente.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvEtiquetasCliente.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvEtiquetasCliente.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvEtiquetasCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvEtiquetasCliente.TabIndex = 7
        Me.ClEtqCliente.AutoFill = True
        Me.ClEtqCliente.ButtonImage = My.Resources.Resources.Magnify
        Me.ClEtqCliente.ColumnTitle = "Cod. Cliente"
        Me.ClEtqCliente.DataBaseField = "Cliente"
        Me.ClEtqCliente.DataTable = Me.TClientes
        Me.ClEtqCliente.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEtqCliente.DefaultCellStyle.Font = Nothing
        Me.ClEtqCliente.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEtqCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEtqCliente.FillWeight = CType(100, Byte)
        Me.ClEtqCliente.IsRequired = True
        Me.ClEtqCliente.MaxLenght = 6
        Me.ClEtqCliente.Name = "ClEtqCliente"
        Me.ClEtqCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dGVColumnFieldRelation12.FieldName = "NombreFiscal"
        dGVColumnFieldRelation12.RelatedColumn = Me.ClEtqNombreFiscal
        Me.ClEtqCliente.RelatedFields.Add(dGVColumnFieldRelation12)
        Me.ClEtqCliente.RelatedForm = GetType(Clientes.FrmClientes)
        Me.ClEtqCliente.ShowButton = True
        dGVTextBoxCell38.DataTable = Nothing
        dGVTextBoxCell38.DataValue = ""
        dGVTextBoxCell38.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dGVTextBoxCell38.ShowButton = False
        Me.ClEtqCliente.SummaryCell = dGVTextBoxCell38
        Me.ClEtqCliente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEtqCliente.SummaryCellStyle.Font = Nothing
        Me.ClEtqCliente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEtqCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEtqCliente.ToolTipText = "Código de cliente para quién se personaliza la etiqueta"
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        Me.ClEtqCodBarras.ButtonImage = Nothing
        Me.ClEtqCodBarras.ColumnTitle = "Codigo de Barras"
        Me.ClEtqCodBarras.DataBaseField = "CodBarras"
        Me.ClEtqCodBarras.DataTable = Nothing
        Me.ClEtqCodBarras.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEtqCodBarras.DefaultCellStyle.Font = Nothing
        Me.ClEtqCodBarras.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEtqCodBarras.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEtqCodBarras.FillWeight = CType(100, Byte)
        Me.ClEtqCodBarras.MaxLenght = 200
        Me.ClEtqCodBarras.Name = "ClEtqCodBarras"
        Me.ClEtqCodBarras.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClEtqCodBarras.RelatedForm = Nothing
        dGVTextBoxCell39.DataTable = Nothing
        dGVTextBoxCell39.DataValue = ""
        dGVTextBoxCell39.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dGVTextBoxCell39.ShowButton = False
        Me.ClEtqCodBarras.SummaryCell = dGVTextBoxCell39
        Me.ClEtqCodBarras.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEtqCodBarras.SummaryCellStyle.Font = Nothing
        Me.ClEtqCodBarras.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEtqCodBarras.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEtqCodBarras.ToolTipText = "Código de barras que reemplaza al original en la etiqueta"
        Me.ClEtqCodBarras.Width = 150
        Me.ClEtqReferencia.ButtonImage = Nothing
        Me.ClEtqReferencia.ColumnTitle = "Referencia"
        Me.ClEtqReferencia.DataBaseField = "Referencia"
        Me.ClEtqReferencia.DataTable = Nothing
        Me.ClEtqReferencia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEtqReferencia.DefaultCellStyle.Font = Nothing
        Me.ClEtqReferencia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEtqReferencia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEtqReferencia.FillWeight = CType(100, Byte)
        Me.ClEtqReferencia.MaxLenght = 200
        Me.ClEtqReferencia.Name = "ClEtqReferencia"
        Me.ClEtqReferencia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClEtqReferencia.RelatedForm = Nothing
        dGVTextBoxCell40.DataTable = Nothing
        dGVTextBoxCell40.DataValue = ""
        dGVTextBoxCell40.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dGVTextBoxCell40.ShowButton = False
        Me.ClEtqReferencia.SummaryCell = dGVTextBoxCell40
        Me.ClEtqReferencia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEtqReferencia.SummaryCellStyle.Font = Nothing
        Me.ClEtqReferencia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEtqReferencia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEtqReferencia.ToolTipText = "Referencia que reemplaza al código de artículo de la aplicación para el cliente s" & _
    "eleccionado"
        Me.ClEtqReferencia.Width = 150
        Me.ClEtqNombre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClEtqNombre.ButtonImage = Nothing
        Me.ClEtqNombre.ColumnTitle = "Nombre alternativo"
        Me.ClEtqNombre.DataBaseField = "Nombre"
        Me.ClEtqNombre.DataTable = Nothing
        Me.ClEtqNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEtqNombre.DefaultCellStyle.Font = Nothing
        Me.ClEtqNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEtqNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEtqNombre.FillWeight = CType(100, Byte)
        Me.ClEtqNombre.MaxLenght = 100
        Me.ClEtqNombre.Name = "ClEtqNombre"
        Me.ClEtqNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClEtqNombre.RelatedForm = Nothing
        dGVTextBoxCell41.DataTable = Nothing
        dGVTextBoxCell41.DataValue = ""
        dGVTextBoxCell41.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dGVTextBoxCell41.ShowButton = False
        Me.ClEtqNombre.SummaryCell = dGVTextBoxCell41
        Me.ClEtqNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEtqNombre.SummaryCellStyle.Font = Nothing
        Me.ClEtqNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEtqNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEtqNombre.ToolTipText = "Nombre que se usará para el artículo en la impresión de etiquetas en lugar del in" & _
    "dicado en la propia ficha del artículo"
        Me.ClEtqNombre.Width = 343
        Me.TEtiquetasCliente.MaxIdLenght = CType(10, Byte)
        Me.TEtiquetasCliente.QuickMaxRegisters = CType(30, Short)
        Me.TEtiquetasCliente.TableName = "EtiquetasCliente"
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.TlpObservaciones)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Size = New System.Drawing.Size(1100, 601)
        Me.TbpObservaciones.TabIndex = 6
        Me.TbpObservaciones.Text = "Textos largos"
        Me.TlpObservaciones.ColumnCount = 2
        Me.TlpObservaciones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpObservaciones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpObservaciones.Controls.Add(Me.TxtDescripcionWeb, 1, 1)
        Me.TlpObservaciones.Controls.Add(Me.LblDescripcionWeb, 1, 0)
        Me.TlpObservaciones.Controls.Add(Me.RtbObservaciones, 0, 3)
        Me.TlpObservaciones.Controls.Add(Me.TxtDescripcion, 0, 1)
        Me.TlpObservaciones.Controls.Add(Me.LblDescripcion, 0, 0)
        Me.TlpObservaciones.Controls.Add(Me.LblObservaciones, 0, 2)
        Me.TlpObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpObservaciones.Location = New System.Drawing.Point(0, 0)
        Me.TlpObservaciones.Name = "TlpObservaciones"
        Me.TlpObservaciones.RowCount = 4
        Me.TlpObservaciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpObservaciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpObservaciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpObservaciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpObservaciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpObservaciones.Size = New System.Drawing.Size(1100, 601)
        Me.TlpObservaciones.TabIndex = 4
        Me.TxtDescripcionWeb.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionWeb.DataBaseField = "DescripcionWeb"
        Me.TxtDescripcionWeb.DataBaseValue = ""
        Me.TxtDescripcionWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcionWeb.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcionWeb.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcionWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcionWeb.Location = New System.Drawing.Point(553, 23)
        Me.TxtDescripcionWeb.Multiline = True
        Me.TxtDescripcionWeb.Name = "TxtDescripcionWeb"
        Me.TxtDescripcionWeb.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionWeb.RelatedForm = Nothing
        Me.TxtDescripcionWeb.RelatedTable = Nothing
        Me.TxtDescripcionWeb.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtDescripcionWeb.Size = New System.Drawing.Size(544, 274)
        Me.TxtDescripcionWeb.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtDescripcionWeb, "Descripción Extendida del artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa para las páginas web," & _
                " y para la impresión detallada del artículo cuando se selecciona en la opción co" & _
                "rrespondiente.")
        Me.LblDescripcionWeb.AutoSize = True
        Me.LblDescripcionWeb.BackColor = System.Drawing.Color.LightGreen
        Me.LblDescripcionWeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDescripcionWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcionWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDescripcionWeb.ForeColor = System.Drawing.Color.Navy
        Me.LblDescripcionWeb.Location = New System.Drawing.Point(553, 0)
        Me.LblDescripcionWeb.Name = "LblDescripcionWeb"
        Me.LblDescripcionWeb.Size = New System.Drawing.Size(544, 20)
        Me.LblDescripcionWeb.TabIndex = 2
        Me.LblDescripcionWeb.Text = "Descripción WEB"
        Me.LblDescripcionWeb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RtbObservaciones.BackColor = System.Drawing.SystemColors.Window
        Me.RtbObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpObservaciones.SetColumnSpan(Me.RtbObservaciones, 2)
        Me.RtbObservaciones.ContextMenu = Nothing
        Me.RtbObservaciones.ContextMenuStrip = Nothing
        Me.RtbObservaciones.CustomColors = New Integer(-1) {}
        Me.RtbObservaciones.DataBaseField = "Observaciones"
        Me.RtbObservaciones.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\" & _
    "pard\lang3082\f0\fs17 RichTextBox1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbObservaciones.Location = New System.Drawing.Point(3, 323)
        Me.RtbObservaciones.Modified = True
        Me.RtbObservaciones.Name = "RtbObservaciones"
        Me.RtbObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\" & _
    "pard\lang3082\f0\fs17 RichTextBox1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.ShowAddObjectButton = False
        Me.RtbObservaciones.Size = New System.Drawing.Size(1094, 275)
        Me.RtbObservaciones.TabIndex = 5
        Me.RtbObservaciones.TabStop = False
        Me.TxtDescripcion.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.DataBaseField = "Descripcion"
        Me.TxtDescripcion.DataBaseValue = ""
        Me.TxtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.Location = New System.Drawing.Point(3, 23)
        Me.TxtDescripcion.MaxLength = 2000
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtDescripcion.Size = New System.Drawing.Size(544, 274)
        Me.TxtDescripcion.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtDescripcion, "Descripción Extendida del artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa para las páginas web," & _
                " y para la impresión detallada del artículo cuando se selecciona en la opción co" & _
                "rrespondiente.")
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.Color.LightGreen
        Me.LblDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDescripcion.ForeColor = System.Drawing.Color.Navy
        Me.LblDescripcion.Location = New System.Drawing.Point(3, 0)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(544, 20)
        Me.LblDescripcion.TabIndex = 0
        Me.LblDescripcion.Text = "Descripción extendida"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblObservaciones.AutoSize = True
        Me.LblObservaciones.BackColor = System.Drawing.Color.LightGreen
        Me.LblObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpObservaciones.SetColumnSpan(Me.LblObservaciones, 2)
        Me.LblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

End Class
End Namespace
