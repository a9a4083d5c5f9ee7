Namespace Wizards
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EW_Page2
    Inherits Pribeza.WinForms.WizardPage

    'Se sustituye a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EW_Page2))
        Dim RadioBoxGroupItem1 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem2 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem3 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Me.LblPrecioCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDecimalesCompra = New Pribeza.WinForms.NumericUpdown()
        Me.LblPrecioVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblUds = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDtoCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDtoVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblIvaPortes = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDecimalesVenta = New Pribeza.WinForms.NumericUpdown()
        Me.TxtUds = New Pribeza.WinForms.NumericUpdown()
        Me.TxtDtoCompra = New Pribeza.WinForms.NumericUpdown()
        Me.TxtDtoVenta = New Pribeza.WinForms.NumericUpdown()
        Me.CmbIvaPortes = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtCdarChars = New Pribeza.WinForms.NumericUpdown()
        Me.ChkLotes = New Pribeza.WinForms.CheckBox()
        Me.ChkFechaCad = New Pribeza.WinForms.CheckBox()
        Me.RbLoteAutomatico = New Pribeza.WinForms.RadioBoxGroup()
        Me.ChkUdMedida = New Pribeza.WinForms.CheckBox()
        Me.ChkLongitudFijaArticulo = New Pribeza.WinForms.CheckBox()
        Me.LblPgcChars = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPgcChars = New Pribeza.WinForms.NumericUpdown()
        CType(Me.TxtDecimalesCompra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDecimalesVenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDtoCompra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDtoVenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCdarChars, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPgcChars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblPrecioCompra
        '
        Me.LblPrecioCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrecioCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrecioCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrecioCompra.Location = New System.Drawing.Point(258, 12)
        Me.LblPrecioCompra.Name = "LblPrecioCompra"
        Me.LblPrecioCompra.Size = New System.Drawing.Size(167, 20)
        Me.LblPrecioCompra.TabIndex = 6
        Me.LblPrecioCompra.Text = "Decimales Precio de Compra"
        Me.LblPrecioCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDecimalesCompra
        '
        Me.TxtDecimalesCompra.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDecimalesCompra.DataBaseField = ""
        Me.TxtDecimalesCompra.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDecimalesCompra.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDecimalesCompra.Location = New System.Drawing.Point(431, 12)
        Me.TxtDecimalesCompra.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.TxtDecimalesCompra.Name = "TxtDecimalesCompra"
        Me.TxtDecimalesCompra.Size = New System.Drawing.Size(61, 20)
        Me.TxtDecimalesCompra.TabIndex = 7
        Me.TxtDecimalesCompra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDecimalesCompra, "Número de decimales que se mostrarán para los precios de compra")
        '
        'LblPrecioVenta
        '
        Me.LblPrecioVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrecioVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrecioVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrecioVenta.Location = New System.Drawing.Point(255, 38)
        Me.LblPrecioVenta.Name = "LblPrecioVenta"
        Me.LblPrecioVenta.Size = New System.Drawing.Size(170, 20)
        Me.LblPrecioVenta.TabIndex = 8
        Me.LblPrecioVenta.Text = "Decimales Precio de Venta"
        Me.LblPrecioVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUds
        '
        Me.LblUds.BackColor = System.Drawing.SystemColors.Control
        Me.LblUds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUds.Location = New System.Drawing.Point(255, 64)
        Me.LblUds.Name = "LblUds"
        Me.LblUds.Size = New System.Drawing.Size(170, 20)
        Me.LblUds.TabIndex = 10
        Me.LblUds.Text = "Decimales Unidades y Stock"
        Me.LblUds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDtoCompra
        '
        Me.LblDtoCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoCompra.Location = New System.Drawing.Point(29, 38)
        Me.LblDtoCompra.Name = "LblDtoCompra"
        Me.LblDtoCompra.Size = New System.Drawing.Size(152, 20)
        Me.LblDtoCompra.TabIndex = 2
        Me.LblDtoCompra.Text = "Columnas de Dto. en Compras"
        Me.LblDtoCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDtoVenta
        '
        Me.LblDtoVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoVenta.Location = New System.Drawing.Point(29, 64)
        Me.LblDtoVenta.Name = "LblDtoVenta"
        Me.LblDtoVenta.Size = New System.Drawing.Size(152, 20)
        Me.LblDtoVenta.TabIndex = 4
        Me.LblDtoVenta.Text = "Columnas de Dto. en Ventas"
        Me.LblDtoVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblIvaPortes
        '
        Me.LblIvaPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblIvaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIvaPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIvaPortes.Location = New System.Drawing.Point(188, 90)
        Me.LblIvaPortes.Name = "LblIvaPortes"
        Me.LblIvaPortes.Size = New System.Drawing.Size(142, 20)
        Me.LblIvaPortes.TabIndex = 12
        Me.LblIvaPortes.Text = "Tipo de IVA para portes"
        Me.LblIvaPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDecimalesVenta
        '
        Me.TxtDecimalesVenta.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDecimalesVenta.DataBaseField = ""
        Me.TxtDecimalesVenta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDecimalesVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDecimalesVenta.Location = New System.Drawing.Point(431, 38)
        Me.TxtDecimalesVenta.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtDecimalesVenta.Name = "TxtDecimalesVenta"
        Me.TxtDecimalesVenta.Size = New System.Drawing.Size(61, 20)
        Me.TxtDecimalesVenta.TabIndex = 9
        Me.TxtDecimalesVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDecimalesVenta, "Número de decimales que se mostrarán para los precios de venta")
        '
        'TxtUds
        '
        Me.TxtUds.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUds.DataBaseField = ""
        Me.TxtUds.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtUds.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtUds.Location = New System.Drawing.Point(431, 64)
        Me.TxtUds.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtUds.Name = "TxtUds"
        Me.TxtUds.Size = New System.Drawing.Size(61, 20)
        Me.TxtUds.TabIndex = 11
        Me.TxtUds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtUds, "Número de decimales a usar en las unidades de artículo," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tanto en los movimientos de almacén com" & _
                "o en las existencias. ")
        '
        'TxtDtoCompra
        '
        Me.TxtDtoCompra.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDtoCompra.DataBaseField = ""
        Me.TxtDtoCompra.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoCompra.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDtoCompra.Location = New System.Drawing.Point(188, 38)
        Me.TxtDtoCompra.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtDtoCompra.Name = "TxtDtoCompra"
        Me.TxtDtoCompra.Size = New System.Drawing.Size(61, 20)
        Me.TxtDtoCompra.TabIndex = 3
        Me.TxtDtoCompra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoCompra, "Número de columnas de Descuento que serán visibles en los documentos de compra")
        '
        'TxtDtoVenta
        '
        Me.TxtDtoVenta.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDtoVenta.DataBaseField = ""
        Me.TxtDtoVenta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDtoVenta.Location = New System.Drawing.Point(188, 64)
        Me.TxtDtoVenta.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtDtoVenta.Name = "TxtDtoVenta"
        Me.TxtDtoVenta.Size = New System.Drawing.Size(61, 20)
        Me.TxtDtoVenta.TabIndex = 5
        Me.TxtDtoVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoVenta, "Número de columnas de Descuento que serán visibles en los documentos de venta")
        '
        'CmbIvaPortes
        '
        Me.CmbIvaPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbIvaPortes.ContentType = CType(0, Pribeza.WinForms.DbContentType)
        Me.CmbIvaPortes.DataBaseField = Nothing
        Me.CmbIvaPortes.DataBaseValue = ""
        Me.CmbIvaPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIvaPortes.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbIvaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIvaPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbIvaPortes.FormattingEnabled = True
        Me.CmbIvaPortes.Location = New System.Drawing.Point(336, 90)
        Me.CmbIvaPortes.Name = "CmbIvaPortes"
        Me.CmbIvaPortes.RelatedForm = Nothing
        Me.CmbIvaPortes.Size = New System.Drawing.Size(156, 21)
        Me.CmbIvaPortes.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.CmbIvaPortes, "Indica el tipo de IVA por defecto que será aplicable en los portes")
        '
        'TxtCdarChars
        '
        Me.TxtCdarChars.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCdarChars.DataBaseField = ""
        Me.TxtCdarChars.DataBaseValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtCdarChars.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCdarChars.Location = New System.Drawing.Point(188, 12)
        Me.TxtCdarChars.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TxtCdarChars.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TxtCdarChars.Name = "TxtCdarChars"
        Me.TxtCdarChars.Size = New System.Drawing.Size(61, 20)
        Me.TxtCdarChars.TabIndex = 1
        Me.TxtCdarChars.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtCdarChars, "Indica cuál será la longitud de las referencias internas de artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta longitud no podrá ser alterada" & _
                " una vez se hayan dado de alta artículos.")
        Me.TxtCdarChars.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'ChkLotes
        '
        Me.ChkLotes.AutoSize = True
        Me.ChkLotes.DataBaseField = Nothing
        Me.ChkLotes.DataBaseValue = False
        Me.ChkLotes.Location = New System.Drawing.Point(15, 156)
        Me.ChkLotes.Name = "ChkLotes"
        Me.ChkLotes.Size = New System.Drawing.Size(193, 17)
        Me.ChkLotes.TabIndex = 16
        Me.ChkLotes.Text = "Mostrar columna de Lote / Nº Serie"
        Me.MainToolTip.SetToolTip(Me.ChkLotes, "Indica si se mostrará una columna para introducir el número de serie o Lote de art" & _
                "ículo en los movimientos de almacén")
        Me.ChkLotes.UseVisualStyleBackColor = True
        '
        'ChkFechaCad
        '
        Me.ChkFechaCad.AutoSize = True
        Me.ChkFechaCad.DataBaseField = Nothing
        Me.ChkFechaCad.DataBaseValue = False
        Me.ChkFechaCad.Enabled = False
        Me.ChkFechaCad.Location = New System.Drawing.Point(15, 179)
        Me.ChkFechaCad.Name = "ChkFechaCad"
        Me.ChkFechaCad.Size = New System.Drawing.Size(206, 17)
        Me.ChkFechaCad.TabIndex = 17
        Me.ChkFechaCad.Text = "Mostrar columna de Fecha Caducidad"
        Me.MainToolTip.SetToolTip(Me.ChkFechaCad, resources.GetString("ChkFechaCad.ToolTip"))
        Me.ChkFechaCad.UseVisualStyleBackColor = True
        '
        'RbLoteAutomatico
        '
        Me.RbLoteAutomatico.DataBaseField = Nothing
        RadioBoxGroupItem1.Enabled = True
        RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem1.Text = "NO"
        RadioBoxGroupItem2.Enabled = False
        RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem2.Text = "FIFO"
        RadioBoxGroupItem3.Enabled = False
        RadioBoxGroupItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem3.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem3.Text = "Caducidad"
        Me.RbLoteAutomatico.Items.Add(RadioBoxGroupItem1)
        Me.RbLoteAutomatico.Items.Add(RadioBoxGroupItem2)
        Me.RbLoteAutomatico.Items.Add(RadioBoxGroupItem3)
        Me.RbLoteAutomatico.Location = New System.Drawing.Point(312, 149)
        Me.RbLoteAutomatico.Name = "RbLoteAutomatico"
        Me.RbLoteAutomatico.SelectedIndex = -1
        Me.RbLoteAutomatico.Size = New System.Drawing.Size(168, 70)
        Me.RbLoteAutomatico.TabIndex = 19
        Me.RbLoteAutomatico.Text = "Lote Automático"
        Me.MainToolTip.SetToolTip(Me.RbLoteAutomatico, resources.GetString("RbLoteAutomatico.ToolTip"))
        '
        'ChkUdMedida
        '
        Me.ChkUdMedida.AutoSize = True
        Me.ChkUdMedida.DataBaseField = Nothing
        Me.ChkUdMedida.DataBaseValue = False
        Me.ChkUdMedida.Location = New System.Drawing.Point(15, 202)
        Me.ChkUdMedida.Name = "ChkUdMedida"
        Me.ChkUdMedida.Size = New System.Drawing.Size(209, 17)
        Me.ChkUdMedida.TabIndex = 18
        Me.ChkUdMedida.Text = "Mostrar columna de Unidad de Medida"
        Me.MainToolTip.SetToolTip(Me.ChkUdMedida, resources.GetString("ChkUdMedida.ToolTip"))
        Me.ChkUdMedida.UseVisualStyleBackColor = True
        '
        'ChkLongitudFijaArticulo
        '
        Me.ChkLongitudFijaArticulo.AutoSize = True
        Me.ChkLongitudFijaArticulo.Checked = True
        Me.ChkLongitudFijaArticulo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLongitudFijaArticulo.DataBaseField = Nothing
        Me.ChkLongitudFijaArticulo.DataBaseValue = True
        Me.ChkLongitudFijaArticulo.Location = New System.Drawing.Point(12, 15)
        Me.ChkLongitudFijaArticulo.Name = "ChkLongitudFijaArticulo"
        Me.ChkLongitudFijaArticulo.Size = New System.Drawing.Size(172, 17)
        Me.ChkLongitudFijaArticulo.TabIndex = 0
        Me.ChkLongitudFijaArticulo.Text = "Codigo de artículo, longitud fija"
        Me.MainToolTip.SetToolTip(Me.ChkLongitudFijaArticulo, "Indica si la longitud del código de artículo será siempre fija." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para usar una longitud de código variable" & _
                " desmarque esta casilla.")
        Me.ChkLongitudFijaArticulo.UseVisualStyleBackColor = True
        '
        'LblPgcChars
        '
        Me.LblPgcChars.BackColor = System.Drawing.SystemColors.Control
        Me.LblPgcChars.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPgcChars.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPgcChars.Location = New System.Drawing.Point(215, 115)
        Me.LblPgcChars.Name = "LblPgcChars"
        Me.LblPgcChars.Size = New System.Drawing.Size(210, 20)
        Me.LblPgcChars.TabIndex = 14
        Me.LblPgcChars.Text = "Longitud máxima de las cuentas contables"
        Me.LblPgcChars.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPgcChars
        '
        Me.TxtPgcChars.BackColor = System.Drawing.Color.Empty
        Me.TxtPgcChars.DataBaseField = "PgcChars"
        Me.TxtPgcChars.DataBaseValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TxtPgcChars.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPgcChars.Location = New System.Drawing.Point(431, 117)
        Me.TxtPgcChars.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TxtPgcChars.Minimum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TxtPgcChars.Name = "TxtPgcChars"
        Me.TxtPgcChars.Size = New System.Drawing.Size(61, 20)
        Me.TxtPgcChars.TabIndex = 15
        Me.TxtPgcChars.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPgcChars, "Cantidad de caracteres que se usará para los códigos de artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este campo no se puede cambiar si ya s" &
        "e han dado de alta artículos.")
        Me.TxtPgcChars.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'EW_Page2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 238)
        Me.Controls.Add(Me.LblPgcChars)
        Me.Controls.Add(Me.TxtPgcChars)
        Me.Controls.Add(Me.ChkUdMedida)
        Me.Controls.Add(Me.RbLoteAutomatico)
        Me.Controls.Add(Me.ChkFechaCad)
        Me.Controls.Add(Me.ChkLotes)
        Me.Controls.Add(Me.CmbIvaPortes)
        Me.Controls.Add(Me.ChkLongitudFijaArticulo)
        Me.Controls.Add(Me.TxtDtoVenta)
        Me.Controls.Add(Me.TxtDtoCompra)
        Me.Controls.Add(Me.TxtCdarChars)
        Me.Controls.Add(Me.TxtUds)
        Me.Controls.Add(Me.TxtDecimalesVenta)
        Me.Controls.Add(Me.TxtDecimalesCompra)
        Me.Controls.Add(Me.LblIvaPortes)
        Me.Controls.Add(Me.LblDtoVenta)
        Me.Controls.Add(Me.LblDtoCompra)
        Me.Controls.Add(Me.LblUds)
        Me.Controls.Add(Me.LblPrecioVenta)
        Me.Controls.Add(Me.LblPrecioCompra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "EW_Page2"
        Me.Text = "EW_Page2"
        CType(Me.TxtDecimalesCompra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDecimalesVenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDtoCompra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDtoVenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCdarChars, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPgcChars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblPrecioCompra As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDecimalesCompra As Pribeza.WinForms.NumericUpdown
    Friend WithEvents LblPrecioVenta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblUds As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDtoCompra As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDtoVenta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblIvaPortes As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDecimalesVenta As Pribeza.WinForms.NumericUpdown
    Friend WithEvents TxtUds As Pribeza.WinForms.NumericUpdown
    Friend WithEvents TxtDtoCompra As Pribeza.WinForms.NumericUpdown
    Friend WithEvents TxtDtoVenta As Pribeza.WinForms.NumericUpdown
    Friend WithEvents CmbIvaPortes As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TxtCdarChars As Pribeza.WinForms.NumericUpdown
    Friend WithEvents ChkLotes As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkFechaCad As Pribeza.WinForms.CheckBox
    Friend WithEvents RbLoteAutomatico As Pribeza.WinForms.RadioBoxGroup
    Friend WithEvents ChkUdMedida As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkLongitudFijaArticulo As Pribeza.WinForms.CheckBox
    Public WithEvents LblPgcChars As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtPgcChars As Pribeza.WinForms.NumericUpdown
End Class
End Namespace
