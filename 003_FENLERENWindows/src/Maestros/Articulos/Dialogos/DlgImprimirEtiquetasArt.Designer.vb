Namespace Maestros.Articulos.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgImprimirEtiquetasArt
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
        Dim DgvTextBoxCell1 As Pribeza.WinForms.DgvTextBoxCell = New Pribeza.WinForms.DgvTextBoxCell()
        Dim DgvComboBoxCell1 As Pribeza.WinForms.DgvComboBoxCell = New Pribeza.WinForms.DgvComboBoxCell()
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DgvTextBoxCell = New Pribeza.WinForms.DgvTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgImprimirEtiquetasArt))
        Dim ColumnFieldRelation1 As Pribeza.WinForms.DgvColumnFieldRelation = New Pribeza.WinForms.DgvColumnFieldRelation()
        Dim ColumnFieldRelation2 As Pribeza.WinForms.DgvColumnFieldRelation = New Pribeza.WinForms.DgvColumnFieldRelation()
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DgvTextBoxCell = New Pribeza.WinForms.DgvTextBoxCell()
        Dim ColumnFieldRelation3 As Pribeza.WinForms.DgvColumnFieldRelation = New Pribeza.WinForms.DgvColumnFieldRelation()
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DgvTextBoxCell = New Pribeza.WinForms.DgvTextBoxCell()
        Dim DgvTextBoxCell5 As Pribeza.WinForms.DgvTextBoxCell = New Pribeza.WinForms.DgvTextBoxCell()
        Dim DgvTextBoxCell6 As Pribeza.WinForms.DgvTextBoxCell = New Pribeza.WinForms.DgvTextBoxCell()
        Dim DgvDatePickerCell1 As Pribeza.WinForms.DgvDatePickerCell = New Pribeza.WinForms.DgvDatePickerCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Me.ClDescripcion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClUndMedida = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClNombreVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmdSearchCliente = New Pribeza.WinForms.SearchButton()
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.TxtBlancas = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblTamañoPapel = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPlantilla = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdClearScreen = New System.Windows.Forms.Button()
        Me.CmdPreview = New System.Windows.Forms.Button()
        Me.CmdPrint = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.LblBlancas = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbImpresora = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbTarifa = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbTamañoPapel = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbPlantilla = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImpresora = New FENLEREN.Windows.BaseControls.Label()
        Me.DgvArticulos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClVariante = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCodBarras = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClLote = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCaducidad = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClCopias = New Pribeza.WinForms.DGVNumericColumn()
        Me.LblTitulo = New FENLEREN.Windows.BaseControls.DgvTitle()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClDescripcion
        '
        Me.ClDescripcion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCellsExceptHeader
        Me.ClDescripcion.ButtonImage = Nothing
        Me.ClDescripcion.ColumnTitle = "Descripción"
        Me.ClDescripcion.DataBaseField = Nothing
        Me.ClDescripcion.DataTable = Nothing
        Me.ClDescripcion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.Font = Nothing
        Me.ClDescripcion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.FillWeight = CType(100, Byte)
        Me.ClDescripcion.Name = "CIDescripcion"
        Me.ClDescripcion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcion.ReadOnly = True
        Me.ClDescripcion.RelatedForm = Nothing
        DgvTextBoxCell1.DataTable = Nothing
        DgvTextBoxCell1.DataValue = ""
        DgvTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell1.ShowButton = False
        Me.ClDescripcion.SummaryCell = DgvTextBoxCell1
        Me.ClDescripcion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.Font = Nothing
        Me.ClDescripcion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.ToolTipText = "Descripción del artículo seleccionado en la fila"
        Me.ClDescripcion.Width = 156
        '
        'ClUndMedida
        '
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.CanDelete = False
        Me.ClUndMedida.ColumnTitle = "Unidad Medida"
        Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.Lookup
        Me.ClUndMedida.DataBaseField = Nothing
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.IsRequired = True
        Me.ClUndMedida.Name = "ClUndMedida"
        Me.ClUndMedida.Sorted = True
        DgvComboBoxCell1.DataValue = ""
        DgvComboBoxCell1.ShowButton = False
        Me.ClUndMedida.SummaryCell = DgvComboBoxCell1
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida a que se desea imprimir." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esto afect" & _
    "ará a alguno de los valores seleccionados en la impresión, como puede ser el prec" & _
    "io de venta para la tarifa seleccionada."
        Me.ClUndMedida.Width = 150
        '
        'ClNombreVariante
        '
        Me.ClNombreVariante.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCellsExceptHeader
        Me.ClNombreVariante.ButtonImage = Nothing
        Me.ClNombreVariante.ColumnTitle = "Descripción"
        Me.ClNombreVariante.DataBaseField = Nothing
        Me.ClNombreVariante.DataTable = Nothing
        Me.ClNombreVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.DefaultCellStyle.Font = Nothing
        Me.ClNombreVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.FillWeight = CType(100, Byte)
        Me.ClNombreVariante.Name = "ClNombreVariante"
        Me.ClNombreVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreVariante.ReadOnly = True
        Me.ClNombreVariante.RelatedForm = Nothing
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.ClNombreVariante.SummaryCell = DgvTextBoxCell2
        Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
        Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo seleccionada"
        Me.ClNombreVariante.Width = 156
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(0, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.TableName = "Articulos"
        '
        'TVariantes
        '
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TVariantes.TableName = "Variantes"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CmdSearchCliente)
        Me.Panel1.Controls.Add(Me.TxtCliente)
        Me.Panel1.Controls.Add(Me.TxtBlancas)
        Me.Panel1.Controls.Add(Me.LblTamañoPapel)
        Me.Panel1.Controls.Add(Me.LblPlantilla)
        Me.Panel1.Controls.Add(Me.CmdClearScreen)
        Me.Panel1.Controls.Add(Me.CmdPreview)
        Me.Panel1.Controls.Add(Me.CmdPrint)
        Me.Panel1.Controls.Add(Me.CmdExit)
        Me.Panel1.Controls.Add(Me.LblCliente)
        Me.Panel1.Controls.Add(Me.LblBlancas)
        Me.Panel1.Controls.Add(Me.CmbImpresora)
        Me.Panel1.Controls.Add(Me.CmbTarifa)
        Me.Panel1.Controls.Add(Me.CmbTamañoPapel)
        Me.Panel1.Controls.Add(Me.CmbPlantilla)
        Me.Panel1.Controls.Add(Me.LblTarifa)
        Me.Panel1.Controls.Add(Me.LblImpresora)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 419)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1184, 92)
        Me.Panel1.TabIndex = 2
        '
        'CmdSearchCliente
        '
        Me.CmdSearchCliente.Image = CType(resources.GetObject("CmdSearchCliente.Image"), System.Drawing.Image)
        Me.CmdSearchCliente.Location = New System.Drawing.Point(495, 6)
        Me.CmdSearchCliente.Name = "CmdSearchCliente"
        Me.CmdSearchCliente.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCliente.TabIndex = 8
        Me.CmdSearchCliente.Text = "SearchButton1"
        Me.CmdSearchCliente.TextBox = Me.TxtCliente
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
        Me.TxtCliente.Location = New System.Drawing.Point(391, 6)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCliente.RelatedForm = Nothing
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(100, 20)
        Me.TxtCliente.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtCliente, resources.GetString("TxtCliente.ToolTip"))
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'TxtBlancas
        '
        Me.TxtBlancas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtBlancas.DataBaseField = ""
        Me.TxtBlancas.DataBaseValue = New Decimal(0)
        Me.TxtBlancas.Decimals = CType(0, Byte)
        Me.TxtBlancas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtBlancas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBlancas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBlancas.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtBlancas.Location = New System.Drawing.Point(391, 33)
        Me.TxtBlancas.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtBlancas.Maxvalue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtBlancas.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBlancas.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBlancas.Name = "TxtBlancas"
        Me.TxtBlancas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtBlancas.Size = New System.Drawing.Size(100, 20)
        Me.TxtBlancas.TabIndex = 10
        Me.TxtBlancas.Text = "0"
        Me.TxtBlancas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtBlancas, "Número de etiquetas que se imprimen en blanco al inicio de la impresión." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use este valo" & _
    "r para aprovechar papel de etiquetas donde ya se han consumido etiquetas en una " & _
    "impresión anterior.")
        Me.TxtBlancas.Value = New Decimal(0)
        '
        'LblTamañoPapel
        '
        Me.LblTamañoPapel.AutoSize = True
        Me.LblTamañoPapel.BackColor = System.Drawing.SystemColors.Control
        Me.LblTamañoPapel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTamañoPapel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTamañoPapel.Location = New System.Drawing.Point(290, 63)
        Me.LblTamañoPapel.Name = "LblTamañoPapel"
        Me.LblTamañoPapel.Size = New System.Drawing.Size(93, 13)
        Me.LblTamañoPapel.TabIndex = 11
        Me.LblTamañoPapel.Text = "Tamaño del Papel"
        Me.LblTamañoPapel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPlantilla
        '
        Me.LblPlantilla.AutoSize = True
        Me.LblPlantilla.BackColor = System.Drawing.SystemColors.Control
        Me.LblPlantilla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantilla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPlantilla.Location = New System.Drawing.Point(22, 64)
        Me.LblPlantilla.Name = "LblPlantilla"
        Me.LblPlantilla.Size = New System.Drawing.Size(43, 13)
        Me.LblPlantilla.TabIndex = 4
        Me.LblPlantilla.Text = "Plantilla"
        Me.LblPlantilla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdClearScreen
        '
        Me.CmdClearScreen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdClearScreen.CausesValidation = False
        Me.CmdClearScreen.Image = Global.FENLEREN.Windows.My.Resources.Resources.NewDocument
        Me.CmdClearScreen.Location = New System.Drawing.Point(682, 33)
        Me.CmdClearScreen.Name = "CmdClearScreen"
        Me.CmdClearScreen.Size = New System.Drawing.Size(118, 48)
        Me.CmdClearScreen.TabIndex = 13
        Me.CmdClearScreen.Text = "Limpia la" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pantalla"
        Me.CmdClearScreen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MainToolTip.SetToolTip(Me.CmdClearScreen, "Limpia la selección de etiquetas para volver a empezar (F4).")
        Me.CmdClearScreen.UseVisualStyleBackColor = True
        '
        'CmdPreview
        '
        Me.CmdPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdPreview.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintPreview
        Me.CmdPreview.Location = New System.Drawing.Point(806, 32)
        Me.CmdPreview.Name = "CmdPreview"
        Me.CmdPreview.Size = New System.Drawing.Size(118, 48)
        Me.CmdPreview.TabIndex = 14
        Me.CmdPreview.Text = "Vista Previa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de impresión"
        Me.CmdPreview.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MainToolTip.SetToolTip(Me.CmdPreview, "Muestra la impresión en una vista previa por pantalla")
        Me.CmdPreview.UseVisualStyleBackColor = True
        '
        'CmdPrint
        '
        Me.CmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdPrint.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer2
        Me.CmdPrint.Location = New System.Drawing.Point(930, 33)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(118, 48)
        Me.CmdPrint.TabIndex = 15
        Me.CmdPrint.Text = "Enviar a la" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "impresora"
        Me.CmdPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MainToolTip.SetToolTip(Me.CmdPrint, "Envía las etiquetas seleccionadas a la impresora (F5)")
        Me.CmdPrint.UseVisualStyleBackColor = True
        '
        'CmdExit
        '
        Me.CmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdExit.CausesValidation = False
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.Image = Global.FENLEREN.Windows.My.Resources.Resources.Undo_32x32
        Me.CmdExit.Location = New System.Drawing.Point(1054, 33)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(118, 48)
        Me.CmdExit.TabIndex = 16
        Me.CmdExit.Text = "SALIR"
        Me.CmdExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.MainToolTip.SetToolTip(Me.CmdExit, "Abandona el diálogo de impresión de etiquetas")
        Me.CmdExit.UseVisualStyleBackColor = True
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(284, 9)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(99, 13)
        Me.LblCliente.TabIndex = 6
        Me.LblCliente.Text = "Cliente Referencias"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBlancas
        '
        Me.LblBlancas.AutoSize = True
        Me.LblBlancas.BackColor = System.Drawing.SystemColors.Control
        Me.LblBlancas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBlancas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBlancas.Location = New System.Drawing.Point(284, 37)
        Me.LblBlancas.Name = "LblBlancas"
        Me.LblBlancas.Size = New System.Drawing.Size(101, 13)
        Me.LblBlancas.TabIndex = 9
        Me.LblBlancas.Text = "Etiquetas en blanco"
        Me.LblBlancas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbImpresora
        '
        Me.CmbImpresora.BackColor = System.Drawing.Color.Empty
        Me.CmbImpresora.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbImpresora.DataBaseField = Nothing
        Me.CmbImpresora.DataBaseValue = ""
        Me.CmbImpresora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbImpresora.EnableClear = True
        Me.CmbImpresora.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbImpresora.Location = New System.Drawing.Point(71, 33)
        Me.CmbImpresora.Name = "CmbImpresora"
        Me.CmbImpresora.RelatedForm = Nothing
        Me.CmbImpresora.Size = New System.Drawing.Size(200, 21)
        Me.CmbImpresora.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbImpresora, "Indica la impresora que se va a usar para realizar la impresión de las etiquetas")
        '
        'CmbTarifa
        '
        Me.CmbTarifa.BackColor = System.Drawing.Color.Empty
        Me.CmbTarifa.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbTarifa.DataBaseField = Nothing
        Me.CmbTarifa.DataBaseValue = ""
        Me.CmbTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTarifa.EnableClear = True
        Me.CmbTarifa.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTarifa.Location = New System.Drawing.Point(71, 6)
        Me.CmbTarifa.Name = "CmbTarifa"
        Me.CmbTarifa.RelatedForm = Nothing
        Me.CmbTarifa.Size = New System.Drawing.Size(200, 21)
        Me.CmbTarifa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbTarifa, "Indica la tarifa que se va a imprimir")
        '
        'CmbTamañoPapel
        '
        Me.CmbTamañoPapel.BackColor = System.Drawing.Color.Empty
        Me.CmbTamañoPapel.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbTamañoPapel.DataBaseField = Nothing
        Me.CmbTamañoPapel.DataBaseValue = ""
        Me.CmbTamañoPapel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTamañoPapel.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTamañoPapel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTamañoPapel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTamañoPapel.Location = New System.Drawing.Point(391, 59)
        Me.CmbTamañoPapel.Name = "CmbTamañoPapel"
        Me.CmbTamañoPapel.RelatedForm = Nothing
        Me.CmbTamañoPapel.Size = New System.Drawing.Size(200, 21)
        Me.CmbTamañoPapel.TabIndex = 12
        '
        'CmbPlantilla
        '
        Me.CmbPlantilla.BackColor = System.Drawing.Color.Empty
        Me.CmbPlantilla.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPlantilla.DataBaseField = Nothing
        Me.CmbPlantilla.DataBaseValue = ""
        Me.CmbPlantilla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlantilla.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPlantilla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPlantilla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPlantilla.Location = New System.Drawing.Point(71, 60)
        Me.CmbPlantilla.Name = "CmbPlantilla"
        Me.CmbPlantilla.RelatedForm = Nothing
        Me.CmbPlantilla.Size = New System.Drawing.Size(200, 21)
        Me.CmbPlantilla.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.CmbPlantilla, "Indica la plantilla que se usará para la impresión de las etiquetas de artículos.")
        '
        'LblTarifa
        '
        Me.LblTarifa.AutoSize = True
        Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTarifa.Location = New System.Drawing.Point(31, 9)
        Me.LblTarifa.Name = "LblTarifa"
        Me.LblTarifa.Size = New System.Drawing.Size(34, 13)
        Me.LblTarifa.TabIndex = 0
        Me.LblTarifa.Text = "Tarifa"
        Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImpresora
        '
        Me.LblImpresora.AutoSize = True
        Me.LblImpresora.BackColor = System.Drawing.SystemColors.Control
        Me.LblImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImpresora.Location = New System.Drawing.Point(12, 37)
        Me.LblImpresora.Name = "LblImpresora"
        Me.LblImpresora.Size = New System.Drawing.Size(53, 13)
        Me.LblImpresora.TabIndex = 2
        Me.LblImpresora.Text = "Impresora"
        Me.LblImpresora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.DgvArticulos.Columns.Add(Me.ClUndMedida)
        Me.DgvArticulos.Columns.Add(Me.ClCodBarras)
        Me.DgvArticulos.Columns.Add(Me.ClLote)
        Me.DgvArticulos.Columns.Add(Me.ClCaducidad)
        Me.DgvArticulos.Columns.Add(Me.ClCopias)
        Me.DgvArticulos.DataTable = Nothing
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvArticulos.DefaultCellStyle.Font = Nothing
        Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvArticulos.EditorValue = Nothing
        Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.Location = New System.Drawing.Point(0, 25)
        Me.DgvArticulos.MarkFormAsModified = True
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = False
        Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1184, 394)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 1
        '
        'ClArticulo
        '
        Me.ClArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClArticulo.ColumnTitle = "Artículo"
        Me.ClArticulo.DataBaseField = Nothing
        Me.ClArticulo.DataTable = Me.TArticulos
        Me.ClArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.Font = Nothing
        Me.ClArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.FillWeight = CType(55, Byte)
        Me.ClArticulo.IsRequired = True
        Me.ClArticulo.MaxLenght = 200
        Me.ClArticulo.Name = "ClArticulo"
        Me.ClArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ColumnFieldRelation1.FieldName = "Nombre"
        ColumnFieldRelation1.RelatedColumn = Me.ClDescripcion
        ColumnFieldRelation2.FieldName = "UndMedida"
        ColumnFieldRelation2.RelatedColumn = Me.ClUndMedida
        Me.ClArticulo.RelatedFields.Add(ColumnFieldRelation1)
        Me.ClArticulo.RelatedFields.Add(ColumnFieldRelation2)
        Me.ClArticulo.RelatedForm = Nothing
        Me.ClArticulo.ShowButton = True
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.ClArticulo.SummaryCell = DgvTextBoxCell3
        Me.ClArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.ToolTipText = "Indica el artículo que se desea imprimir en la etiqueta"
        Me.ClArticulo.Width = 150
        '
        'ClVariante
        '
        Me.ClVariante.AutoFill = True
        Me.ClVariante.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClVariante.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClVariante.ColumnTitle = "Variante"
        Me.ClVariante.DataBaseField = ""
        Me.ClVariante.DataTable = Me.TVariantes
        Me.ClVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.Font = Nothing
        Me.ClVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.FillWeight = CType(100, Byte)
        Me.ClVariante.MaxLenght = 4
        Me.ClVariante.Name = "ClVariante"
        Me.ClVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ColumnFieldRelation3.FieldName = "Nombre"
        ColumnFieldRelation3.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(ColumnFieldRelation3)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.ClVariante.SummaryCell = DgvTextBoxCell4
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = "Variante del artículo que se desea imprimir." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esto afectará a otros par" & _
    "ámetros de la impresión, como por ejemplo:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El código de barras selecc" & _
    "ionado, o el precio de venta del producto."
        Me.ClVariante.Width = 80
        '
        'ClCodBarras
        '
        Me.ClCodBarras.ButtonImage = Nothing
        Me.ClCodBarras.ColumnTitle = "Código de Barras"
        Me.ClCodBarras.DataBaseField = Nothing
        Me.ClCodBarras.DataTable = Nothing
        Me.ClCodBarras.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.DefaultCellStyle.Font = Nothing
        Me.ClCodBarras.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarras.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.FillWeight = CType(100, Byte)
        Me.ClCodBarras.Name = "ClCodBarras"
        Me.ClCodBarras.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCodBarras.ReadOnly = True
        Me.ClCodBarras.RelatedForm = Nothing
        DgvTextBoxCell5.DataTable = Nothing
        DgvTextBoxCell5.DataValue = ""
        DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell5.ShowButton = False
        Me.ClCodBarras.SummaryCell = DgvTextBoxCell5
        Me.ClCodBarras.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.SummaryCellStyle.Font = Nothing
        Me.ClCodBarras.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarras.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.ToolTipText = Nothing
        Me.ClCodBarras.Width = 170
        '
        'ClLote
        '
        Me.ClLote.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClLote.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClLote.ColumnTitle = "Nº Lote / Nº Serie"
        Me.ClLote.DataBaseField = Nothing
        Me.ClLote.DataTable = Nothing
        Me.ClLote.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.Font = Nothing
        Me.ClLote.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.FillWeight = CType(55, Byte)
        Me.ClLote.MaxLenght = 25
        Me.ClLote.Name = "ClLote"
        Me.ClLote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClLote.RelatedForm = Nothing
        Me.ClLote.ShowButton = True
        DgvTextBoxCell6.DataTable = Nothing
        DgvTextBoxCell6.DataValue = ""
        DgvTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell6.ShowButton = False
        Me.ClLote.SummaryCell = DgvTextBoxCell6
        Me.ClLote.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.Font = Nothing
        Me.ClLote.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.ToolTipText = "Número de Lote (o de serie) del producto seleccionado."
        Me.ClLote.Width = 150
        '
        'ClCaducidad
        '
        Me.ClCaducidad.ButtonImage = Nothing
        Me.ClCaducidad.ColumnTitle = "Caducidad"
        Me.ClCaducidad.DataBaseField = Nothing
        Me.ClCaducidad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.DefaultCellStyle.Font = Nothing
        Me.ClCaducidad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.FillWeight = CType(100, Byte)
        Me.ClCaducidad.Name = "ClCaducidad"
        DgvDatePickerCell1.DataValue = Nothing
        DgvDatePickerCell1.ShowButton = False
        Me.ClCaducidad.SummaryCell = DgvDatePickerCell1
        Me.ClCaducidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.Font = Nothing
        Me.ClCaducidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.ToolTipText = "Fecha de Caducidad del lote seleccionado"
        '
        'ClCopias
        '
        Me.ClCopias.ButtonImage = Nothing
        Me.ClCopias.ColumnTitle = "Copias"
        Me.ClCopias.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCopias.DataBaseField = Nothing
        Me.ClCopias.Decimals = CType(0, Byte)
        Me.ClCopias.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCopias.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCopias.DefaultCellStyle.Font = Nothing
        Me.ClCopias.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCopias.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCopias.FillWeight = CType(30, Byte)
        Me.ClCopias.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClCopias.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ClCopias.MinRangeValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClCopias.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClCopias.Name = "ClCopias"
        Me.ClCopias.OutOfRangeCOlor = System.Drawing.Color.DarkRed
        Me.ClCopias.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(0)
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClCopias.SummaryCell = DgvNumericCell1
        Me.ClCopias.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCopias.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCopias.SummaryCellStyle.Font = Nothing
        Me.ClCopias.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCopias.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCopias.ToolTipText = "Número de copias que se desean realizar de la etiqueta"
        Me.ClCopias.Width = 70
        '
        'LblTitulo
        '
        Me.LblTitulo.BackColor = System.Drawing.Color.LightGreen
        Me.LblTitulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTitulo.ForeColor = System.Drawing.Color.Navy
        Me.LblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(1184, 25)
        Me.LblTitulo.TabIndex = 0
        Me.LblTitulo.Text = "Rellene aquí los artículos para los que desea imprimir etiquetas"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DlgImprimirEtiquetasArt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 511)
        Me.Controls.Add(Me.DgvArticulos)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "DlgImprimirEtiquetasArt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Imprimir etiquetas de Artículos"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DgvArticulos As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClArticulo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClLote As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCopias As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
    Friend WithEvents CmbPlantilla As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblPlantilla As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblImpresora As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTarifa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBlancas As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTitulo As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtBlancas As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents CmdPreview As System.Windows.Forms.Button
    Friend WithEvents CmdPrint As System.Windows.Forms.Button
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmbImpresora As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbTarifa As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
    Friend WithEvents ClCaducidad As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreVariante As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClUndMedida As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents CmdClearScreen As System.Windows.Forms.Button
    Friend WithEvents CmdSearchCliente As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents LblTamañoPapel As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTamañoPapel As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents ClCodBarras As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClDescripcion As Pribeza.WinForms.DGVTextBoxColumn
End Class
End Namespace
