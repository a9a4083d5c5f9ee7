Imports Pribeza.Data.ObjectTypes
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Common.DataTableExtensions
Imports FENLEREN.Data.Common.RelationsDictionary

Namespace Movimientos.TPV
Partial Public Class FrmTickets
    Inherits Components.BaseWindow

    Private Sub InitializeComponentPart4()
        Dim DgvTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim dgvcolrel8 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DgvTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DgvTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell9 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Me.Row30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row30.Size = New System.Drawing.Size(556, 193)
        Me.Row30.TabIndex = 1
        '
        'LblObservacionesPantalla
        '
        Me.LblObservacionesPantalla.AutoSize = True
        Me.LblObservacionesPantalla.BackColor = System.Drawing.SystemColors.Control
        Me.LblObservacionesPantalla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservacionesPantalla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservacionesPantalla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObservacionesPantalla.Location = New System.Drawing.Point(6, 0)
        Me.LblObservacionesPantalla.Name = "LblObservacionesPantalla"
        Me.LblObservacionesPantalla.Size = New System.Drawing.Size(45, 96)
        Me.LblObservacionesPantalla.TabIndex = 0
        Me.LblObservacionesPantalla.Text = "Solo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pantalla"
        Me.LblObservacionesPantalla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtObservacionesPantalla
        '
        Me.TxtObservacionesPantalla.BackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesPantalla.DataBaseField = "ObsPantalla"
        Me.TxtObservacionesPantalla.DataBaseValue = ""
        Me.TxtObservacionesPantalla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservacionesPantalla.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservacionesPantalla.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesPantalla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservacionesPantalla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservacionesPantalla.Location = New System.Drawing.Point(57, 3)
        Me.TxtObservacionesPantalla.MaxLength = 2000
        Me.TxtObservacionesPantalla.Multiline = True
        Me.TxtObservacionesPantalla.Name = "TxtObservacionesPantalla"
        Me.TxtObservacionesPantalla.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesPantalla.RelatedForm = Nothing
        Me.TxtObservacionesPantalla.RelatedTable = Nothing
        Me.TxtObservacionesPantalla.Size = New System.Drawing.Size(493, 90)
        Me.TxtObservacionesPantalla.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesPantalla, "Observaciones Visibles del Albarán." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estas observaciones se im" & _
        "primirán en el Albarán.")
        '
        'LblObservacionesImpresora
        '
        Me.LblObservacionesImpresora.AutoSize = True
        Me.LblObservacionesImpresora.BackColor = System.Drawing.SystemColors.Control
        Me.LblObservacionesImpresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservacionesImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservacionesImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObservacionesImpresora.Location = New System.Drawing.Point(6, 96)
        Me.LblObservacionesImpresora.Name = "LblObservacionesImpresora"
        Me.LblObservacionesImpresora.Size = New System.Drawing.Size(45, 97)
        Me.LblObservacionesImpresora.TabIndex = 2
        Me.LblObservacionesImpresora.Text = "Para" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imprimir"
        Me.LblObservacionesImpresora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtObservacionesImpresora
        '
        Me.TxtObservacionesImpresora.BackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.DataBaseField = "ObsImprimir"
        Me.TxtObservacionesImpresora.DataBaseValue = ""
        Me.TxtObservacionesImpresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservacionesImpresora.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservacionesImpresora.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservacionesImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservacionesImpresora.Location = New System.Drawing.Point(57, 99)
        Me.TxtObservacionesImpresora.MaxLength = 2000
        Me.TxtObservacionesImpresora.Multiline = True
        Me.TxtObservacionesImpresora.Name = "TxtObservacionesImpresora"
        Me.TxtObservacionesImpresora.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.RelatedForm = Nothing
        Me.TxtObservacionesImpresora.RelatedTable = Nothing
        Me.TxtObservacionesImpresora.Size = New System.Drawing.Size(493, 91)
        Me.TxtObservacionesImpresora.TabIndex = 3
        '
        'TbpCobros
        '
        Me.TbpCobros.BackColor = System.Drawing.SystemColors.Control
        Me.TbpCobros.Controls.Add(Me.LstPagos)
        Me.TbpCobros.Location = New System.Drawing.Point(4, 4)
        Me.TbpCobros.Name = "TbpCobros"
        Me.TbpCobros.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpCobros.Size = New System.Drawing.Size(562, 199)
        Me.TbpCobros.TabIndex = 1
        Me.TbpCobros.Text = "Cobros Realizados"
        '
        'LstPagos
        '
        Me.LstPagos.AllowRemove = False
        Me.LstPagos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFechaPago, Me.ClCajaPago, Me.ClVendedorPago, Me.ClTipoPago, Me.ClComentario, Me.ClCierrePago, Me.ClImportePago})
        Me.LstPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPagos.FullRowSelect = True
        Me.LstPagos.HideSelection = False
        Me.LstPagos.Location = New System.Drawing.Point(3, 3)
        Me.LstPagos.MultiSelect = False
        Me.LstPagos.Name = "LstPagos"
        Me.LstPagos.Size = New System.Drawing.Size(556, 193)
        Me.LstPagos.TabIndex = 1
        Me.LstPagos.UseCompatibleStateImageBehavior = False
        Me.LstPagos.View = System.Windows.Forms.View.Details
        '
        'ClFechaPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClFechaPago, "")
        Me.LstPagos.SetSortDataType(Me.ClFechaPago, "String")
        Me.ClFechaPago.Text = "Fecha"
        '
        'ClCajaPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClCajaPago, "")
        Me.LstPagos.SetSortDataType(Me.ClCajaPago, "String")
        Me.ClCajaPago.Text = "Caja"
        '
        'ClVendedorPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClVendedorPago, "")
        Me.LstPagos.SetSortDataType(Me.ClVendedorPago, "String")
        Me.ClVendedorPago.Text = "Vendedor"
        '
        'ClTipoPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClTipoPago, "")
        Me.LstPagos.SetSortDataType(Me.ClTipoPago, "String")
        Me.ClTipoPago.Text = "Forma de Cobro"
        Me.ClTipoPago.Width = 105
        '
        'ClComentario
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClComentario, "")
        Me.LstPagos.SetSortDataType(Me.ClComentario, "String")
        Me.ClComentario.Text = "Comentario"
        '
        'ClCierrePago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClCierrePago, "")
        Me.LstPagos.SetSortDataType(Me.ClCierrePago, "String")
        Me.ClCierrePago.Text = "Cierre de Caja"
        Me.ClCierrePago.Width = 99
        '
        'ClImportePago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClImportePago, "")
        Me.LstPagos.SetSortDataType(Me.ClImportePago, "String")
        Me.ClImportePago.Text = "Importe"
        Me.ClImportePago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvArticulos.Columns.Add(Me.ClArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClDescripcion)
        Me.DgvArticulos.Columns.Add(Me.ClVariante)
        Me.DgvArticulos.Columns.Add(Me.ClNombreVariante)
        Me.DgvArticulos.Columns.Add(Me.ClAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClUndMedida)
        Me.DgvArticulos.Columns.Add(Me.ClLote)
        Me.DgvArticulos.Columns.Add(Me.ClCaducidad)
        Me.DgvArticulos.Columns.Add(Me.ClUbicacion)
        Me.DgvArticulos.Columns.Add(Me.ClUnidades)
        Me.DgvArticulos.Columns.Add(Me.ClPrecio)
        Me.DgvArticulos.Columns.Add(Me.ClDto)
        Me.DgvArticulos.Columns.Add(Me.ClMrgNeto)
        Me.DgvArticulos.Columns.Add(Me.ClMrgPmp)
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.DgvArticulos.Columns.Add(Me.ClIVA)
        Me.DgvArticulos.Columns.Add(Me.ClCoste)
        Me.DgvArticulos.Columns.Add(Me.ClTipoIVA)
        Me.DgvArticulos.Columns.Add(Me.ClDtoRedondeo)
        Me.DgvArticulos.Columns.Add(Me.ClNeto)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.LTickets
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvArticulos.DefaultCellStyle.Font = Nothing
        Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvArticulos.EditorValue = Nothing
        Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.Location = New System.Drawing.Point(3, 210)
        Me.DgvArticulos.MarkFormAsModified = True
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = False
        Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.DashDot
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1264, 247)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de Artículos del Ticket")
        '
        'ClArticulo
        '
        Me.ClArticulo.ButtonImage = My.Resources.Resources.Magnify
        Me.ClArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClArticulo.ColumnTitle = "Artículo"
        Me.ClArticulo.DataBaseField = "Articulo"
        Me.ClArticulo.DataTable = Me.TArticulos
        Me.ClArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.Font = Nothing
        Me.ClArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.FillWeight = CType(100, Byte)
        Me.ClArticulo.IsRequired = True
        Me.ClArticulo.MaxLenght = 150
        Me.ClArticulo.MinimumWidth = 80
        Me.ClArticulo.Name = "ClArticulo"
        Me.ClArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArticulo.ShowButton = True
        Me.ClArticulo.ShowSummaryCell = True
        DgvTextBoxCell1.DataTable = Nothing
        DgvTextBoxCell1.DataValue = ""
        DgvTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell1.ShowButton = False
        Me.ClArticulo.SummaryCell = DgvTextBoxCell1
        Me.ClArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.ToolTipText = "Código de Artículo"
        Me.ClArticulo.Width = 120
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(15, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.SearchKey = "Ventas"
        Me.TArticulos.TableName = "Articulos"
        '
        'ClDescripcion
        '
        Me.ClDescripcion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.None
        Me.ClDescripcion.ButtonImage = Nothing
        Me.ClDescripcion.ColumnTitle = "Descripción"
        Me.ClDescripcion.DataBaseField = "Descripcion"
        Me.ClDescripcion.DataTable = Nothing
        Me.ClDescripcion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.Font = Nothing
        Me.ClDescripcion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.FillWeight = CType(50, Byte)
        Me.ClDescripcion.MaxLenght = 2000
        Me.ClDescripcion.MinimumWidth = 170
        Me.ClDescripcion.Name = "ClDescripcion"
        Me.ClDescripcion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcion.ReadOnly = True
        Me.ClDescripcion.RelatedForm = Nothing
        Me.ClDescripcion.ShowSummaryCell = True
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.ClDescripcion.SummaryCell = DgvTextBoxCell2
        Me.ClDescripcion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.Font = Nothing
        Me.ClDescripcion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.ToolTipText = "Descripción del Artículo"
        Me.ClDescripcion.Width = 213
        '
        'ClVariante
        '
        Me.ClVariante.AutoFill = True
        Me.ClVariante.ButtonImage = My.Resources.Resources.Magnify
        Me.ClVariante.ColumnTitle = "Variante"
        Me.ClVariante.DataBaseField = "Variante"
        Me.ClVariante.DataTable = Me.TVariantes
        Me.ClVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.Font = Nothing
        Me.ClVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.FillWeight = CType(100, Byte)
        Me.ClVariante.MaxLenght = 4
        Me.ClVariante.MinimumWidth = 50
        Me.ClVariante.Name = "ClVariante"
        Me.ClVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        dgvcolrel8.FieldName = "Nombre"
        dgvcolrel8.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(dgvcolrel8)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.ClVariante.SummaryCell = DgvTextBoxCell3
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = "Código de la variante"
        Me.ClVariante.Width = 70
        '
        'TVariantes
        '
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TVariantes.TableName = "Variantes"
        '
        'ClAlmacen
        '
        Me.ClAlmacen.ButtonImage = Nothing
        Me.ClAlmacen.ColumnTitle = "Almacen"
        Me.ClAlmacen.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClAlmacen.DataBaseField = "Almacen"
        Me.ClAlmacen.DataTable = Nothing
        Me.ClAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.FillWeight = CType(100, Byte)
        Me.ClAlmacen.Name = "ClAlmacen"
        Me.ClAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClAlmacen.RelatedForm = Nothing
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.ClAlmacen.SummaryCell = DgvTextBoxCell4
        Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.ToolTipText = "Almacén del Artículo"
        Me.ClAlmacen.Visible = False
        '
        'ClUndMedida
        '
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Unidad Medida"
        Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
        Me.ClUndMedida.DataBaseField = "UndMedida"
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.IsRequired = True
        Me.ClUndMedida.Name = "ClUndMedida"
        DgvComboBoxCell1.DataValue = ""
        DgvComboBoxCell1.ShowButton = False
        Me.ClUndMedida.SummaryCell = DgvComboBoxCell1
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida de la venta"
        Me.ClUndMedida.Width = 150
        '
        'ClLote
        '
        Me.ClLote.ButtonImage = My.Resources.Resources.Magnify
        Me.ClLote.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClLote.ColumnTitle = "Serie / Lote"
        Me.ClLote.DataBaseField = "Lote"
        Me.ClLote.DataTable = Nothing
        Me.ClLote.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.Font = Nothing
        Me.ClLote.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.FillWeight = CType(100, Byte)
        Me.ClLote.MaxLenght = 25
        Me.ClLote.MinimumWidth = 100
        Me.ClLote.Name = "ClLote"
        Me.ClLote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClLote.RelatedForm = Nothing
        Me.ClLote.ShowButton = True
        DgvTextBoxCell5.DataTable = Nothing
        DgvTextBoxCell5.DataValue = ""
        DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell5.ShowButton = False
        Me.ClLote.SummaryCell = DgvTextBoxCell5
        Me.ClLote.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.Font = Nothing
        Me.ClLote.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.ToolTipText = "Número de lote o número de serie del producto, según corresponda."
        '
        'ClCaducidad
        '
        Me.ClCaducidad.ButtonImage = Nothing
        Me.ClCaducidad.ColumnTitle = "Caducidad"
        Me.ClCaducidad.DataBaseField = "Caducidad"
        Me.ClCaducidad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.DefaultCellStyle.Font = Nothing
        Me.ClCaducidad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.FillWeight = CType(100, Byte)
        Me.ClCaducidad.MinimumWidth = 80
        Me.ClCaducidad.Name = "ClCaducidad"
        DgvDatePickerCell1.DataValue = Nothing
        DgvDatePickerCell1.ShowButton = False
        Me.ClCaducidad.SummaryCell = DgvDatePickerCell1
        Me.ClCaducidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.Font = Nothing
        Me.ClCaducidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.ToolTipText = "Fecha de Caducidad"
        Me.ClCaducidad.Width = 80
        '
        'ClUbicacion
        '
        Me.ClUbicacion.ButtonImage = My.Resources.Resources.Magnify
        Me.ClUbicacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClUbicacion.ColumnTitle = "Ubicación"
        Me.ClUbicacion.DataBaseField = "Ubicacion"
        Me.ClUbicacion.DataTable = Nothing
        Me.ClUbicacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.DefaultCellStyle.Font = Nothing
        Me.ClUbicacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.FillWeight = CType(10, Byte)
        Me.ClUbicacion.MinimumWidth = 80
        Me.ClUbicacion.Name = "ClUbicacion"
        Me.ClUbicacion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClUbicacion.RelatedForm = Nothing
        Me.ClUbicacion.ShowButton = True
        DgvTextBoxCell6.DataTable = Nothing
        DgvTextBoxCell6.DataValue = ""
        DgvTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell6.ShowButton = False
        Me.ClUbicacion.SummaryCell = DgvTextBoxCell6
        Me.ClUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.Font = Nothing
        Me.ClUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.ToolTipText = "Ubicación de almacén de la cual se extrae el producto"
        Me.ClUbicacion.Width = 80
        '
        'ClUnidades
        '
        Me.ClUnidades.ButtonImage = Nothing
        Me.ClUnidades.ColumnTitle = "Unidades"
        Me.ClUnidades.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUnidades.DataBaseField = "Unidades"
        Me.ClUnidades.Decimals = CType(0, Byte)
        Me.ClUnidades.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUnidades.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUnidades.DefaultCellStyle.Font = Nothing
        Me.ClUnidades.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUnidades.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUnidades.FillWeight = CType(100, Byte)
        Me.ClUnidades.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClUnidades.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClUnidades.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUnidades.MinValue = New Decimal(New Integer() {999999999, 0, 0, CType(-2147483648, Integer)})
        Me.ClUnidades.Name = "ClUnidades"
        Me.ClUnidades.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {999999999, 0, 0, CType(-2147483648, Integer)})
        DgvNumericCell1.ShowButton = False
        Me.ClUnidades.SummaryCell = DgvNumericCell1
        Me.ClUnidades.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClUnidades.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUnidades.SummaryCellStyle.Font = Nothing
        Me.ClUnidades.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUnidades.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUnidades.ToolTipText = "Unidades del Artículo"
        '
        'ClPrecio
        '
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "P.V.P."
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "Precio"
        Me.ClPrecio.Decimals = CType(2, Byte)
        Me.ClPrecio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.Font = Nothing
        Me.ClPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.FillWeight = CType(100, Byte)
        Me.ClPrecio.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClPrecio.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.Name = "ClPrecio"
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell2
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Precio del Artículo"
        '
        'ClDto
        '
        Me.ClDto.ButtonImage = Nothing
        Me.ClDto.ColumnTitle = "%Dto 1"
        Me.ClDto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto.DataBaseField = "Dto"
        Me.ClDto.Decimals = CType(2, Byte)
        Me.ClDto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto.DefaultCellStyle.Font = Nothing
        Me.ClDto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto.FillWeight = CType(100, Byte)
        Me.ClDto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto.Name = "ClDto"
        Me.ClDto.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        Me.ClDto.SummaryCell = DgvNumericCell3
        Me.ClDto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto.SummaryCellStyle.Font = Nothing
        Me.ClDto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto.ToolTipText = "Descuento de Artículo"
        Me.ClDto.Width = 50
        '
        'ClMrgNeto
        '
        Me.ClMrgNeto.ButtonImage = Nothing
        Me.ClMrgNeto.ColumnTitle = "% Mrg. Neto"
        Me.ClMrgNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMrgNeto.DataBaseField = ""
        Me.ClMrgNeto.Decimals = CType(2, Byte)
        Me.ClMrgNeto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.Font = Nothing
        Me.ClMrgNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.FillWeight = CType(80, Byte)
        Me.ClMrgNeto.MaxRangeValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.ClMrgNeto.MaxValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.ClMrgNeto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClMrgNeto.MinValue = New Decimal(New Integer() {1410065407, 2, 0, CType(-2147483648, Integer)})
        Me.ClMrgNeto.Name = "ClMrgNeto"
        Me.ClMrgNeto.ReadOnly = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.ShowButton = False
        Me.ClMrgNeto.SummaryCell = DgvNumericCell4
        Me.ClMrgNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.SummaryCellStyle.Font = Nothing
        Me.ClMrgNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.ToolTipText = "Margen de beneficio aplicado sobre el Precio NETO."
        Me.ClMrgNeto.Visible = False
        Me.ClMrgNeto.Width = 80
        '
        'ClMrgPmp
        '
        Me.ClMrgPmp.ButtonImage = Nothing
        Me.ClMrgPmp.ColumnTitle = "% Mrg. Coste"
        Me.ClMrgPmp.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMrgPmp.DataBaseField = ""
        Me.ClMrgPmp.Decimals = CType(2, Byte)
        Me.ClMrgPmp.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgPmp.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.DefaultCellStyle.Font = Nothing
        Me.ClMrgPmp.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.FillWeight = CType(80, Byte)
        Me.ClMrgPmp.MaxRangeValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.ClMrgPmp.MaxValue = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.ClMrgPmp.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClMrgPmp.MinValue = New Decimal(New Integer() {1215752191, 23, 0, CType(-2147483648, Integer)})
        Me.ClMrgPmp.Name = "ClMrgPmp"
        Me.ClMrgPmp.ReadOnly = True
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(0, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.ShowButton = False
        Me.ClMrgPmp.SummaryCell = DgvNumericCell5
        Me.ClMrgPmp.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMrgPmp.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.SummaryCellStyle.Font = Nothing
        Me.ClMrgPmp.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgPmp.ToolTipText = "Margen de beneficio aplicado sobre el Precio Coste de la línea"
        Me.ClMrgPmp.Visible = False
        Me.ClMrgPmp.Width = 80
        '
        'ClImporte
        '
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = "Importe"
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.MinValue = New Decimal(New Integer() {999999999, 0, 0, CType(-2147483648, Integer)})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.ReadOnly = True
        Me.ClImporte.ShowSummaryCell = True
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(2, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {999999999, 0, 0, CType(-2147483648, Integer)})
        DgvNumericCell6.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell6
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe del Artículo"
        Me.ClImporte.Width = 93
        '
        'ClIVA
        '
        Me.ClIVA.ButtonImage = Nothing
        Me.ClIVA.ColumnTitle = "DgvTextBoxColumn3"
        Me.ClIVA.DataBaseField = "IVA"
        Me.ClIVA.DataTable = Nothing
        Me.ClIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.Font = Nothing
        Me.ClIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.FillWeight = CType(100, Byte)
        Me.ClIVA.Name = "ClIVA"
        Me.ClIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIVA.RelatedForm = Nothing
        DgvTextBoxCell7.DataTable = Nothing
        DgvTextBoxCell7.DataValue = ""
        DgvTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell7.ShowButton = False
        Me.ClIVA.SummaryCell = DgvTextBoxCell7
        Me.ClIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.Font = Nothing
        Me.ClIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.ToolTipText = "IVA del Artículo"
        Me.ClIVA.Visible = False
        '
        'ClCoste
        '
        Me.ClCoste.ButtonImage = Nothing
        Me.ClCoste.ColumnTitle = "DgvNumericColumn1"
        Me.ClCoste.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCoste.DataBaseField = "Coste"
        Me.ClCoste.Decimals = CType(6, Byte)
        Me.ClCoste.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoste.DefaultCellStyle.Font = Nothing
        Me.ClCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoste.FillWeight = CType(100, Byte)
        Me.ClCoste.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCoste.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClCoste.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, CType(-2147483648, Integer)})
        Me.ClCoste.Name = "ClCoste"
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(0, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.ShowButton = False
        Me.ClCoste.SummaryCell = DgvNumericCell7
        Me.ClCoste.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCoste.SummaryCellStyle.Font = Nothing
        Me.ClCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCoste.ToolTipText = "Coste del Artículo"
        Me.ClCoste.Visible = False
        '
        'ClTipoIVA
        '
        Me.ClTipoIVA.ButtonImage = Nothing
        Me.ClTipoIVA.ColumnTitle = "DgvNumericColumn1"
        Me.ClTipoIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClTipoIVA.DataBaseField = "TipoIVA"
        Me.ClTipoIVA.Decimals = CType(2, Byte)
        Me.ClTipoIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClTipoIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.DefaultCellStyle.Font = Nothing
        Me.ClTipoIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.FillWeight = CType(100, Byte)
        Me.ClTipoIVA.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClTipoIVA.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClTipoIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClTipoIVA.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClTipoIVA.Name = "ClTipoIVA"
        DgvNumericCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.Decimals = CType(0, Byte)
        DgvNumericCell8.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.ShowButton = False
        Me.ClTipoIVA.SummaryCell = DgvNumericCell8
        Me.ClTipoIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClTipoIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.SummaryCellStyle.Font = Nothing
        Me.ClTipoIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoIVA.ToolTipText = "Tipo de IVA"
        Me.ClTipoIVA.Visible = False
        '
        'ClDtoRedondeo
        '
        Me.ClDtoRedondeo.ButtonImage = Nothing
        Me.ClDtoRedondeo.ColumnTitle = "Dto Redondeo"
        Me.ClDtoRedondeo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDtoRedondeo.DataBaseField = "DtoRedondeo"
        Me.ClDtoRedondeo.Decimals = CType(2, Byte)
        Me.ClDtoRedondeo.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDtoRedondeo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtoRedondeo.DefaultCellStyle.Font = Nothing
        Me.ClDtoRedondeo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtoRedondeo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtoRedondeo.FillWeight = CType(100, Byte)
        Me.ClDtoRedondeo.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, CType(-2147483648, Integer)})
        Me.ClDtoRedondeo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClDtoRedondeo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDtoRedondeo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDtoRedondeo.Name = "ClDtoRedondeo"
        DgvNumericCell9.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.Decimals = CType(0, Byte)
        DgvNumericCell9.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell9.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.ShowButton = False
        Me.ClDtoRedondeo.SummaryCell = DgvNumericCell9
        Me.ClDtoRedondeo.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDtoRedondeo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtoRedondeo.SummaryCellStyle.Font = Nothing
        Me.ClDtoRedondeo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtoRedondeo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    End Sub


End Class
End Namespace
