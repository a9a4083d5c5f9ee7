Namespace Maestros.Clientes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTarjetasDto
    Inherits FENLEREN.Windows.Components.BaseWindow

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTarjetasDto))
        Me.TTjDtos = New FENLEREN.Data.Maestros.Otros.TarjetasDescuento()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNeto = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescuento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDto = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtNeto = New FENLEREN.Windows.BaseControls.NumericTextBox()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TTjDtos
        '
        Me.TTjDtos.MaxIdLenght = CType(3, Byte)
        Me.TTjDtos.TableName = "TarjetasDescuento"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblCodigo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNombre, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNeto, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescuento, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtNombre, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDto, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtNeto, 3, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(3)
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(657, 69)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(6, 3)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(84, 24)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(96, 3)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(315, 24)
        Me.LblNombre.TabIndex = 2
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNeto
        '
        Me.LblNeto.AutoSize = True
        Me.LblNeto.BackColor = System.Drawing.SystemColors.Control
        Me.LblNeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNeto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNeto.Location = New System.Drawing.Point(537, 3)
        Me.LblNeto.Name = "LblNeto"
        Me.LblNeto.Size = New System.Drawing.Size(114, 24)
        Me.LblNeto.TabIndex = 6
        Me.LblNeto.Text = "Descuento Neto"
        Me.LblNeto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescuento
        '
        Me.LblDescuento.AutoSize = True
        Me.LblDescuento.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescuento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescuento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescuento.Location = New System.Drawing.Point(417, 3)
        Me.LblDescuento.Name = "LblDescuento"
        Me.LblDescuento.Size = New System.Drawing.Size(114, 24)
        Me.LblDescuento.TabIndex = 4
        Me.LblDescuento.Text = "%Dto"
        Me.LblDescuento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = CType(False, Object)
        Me.TxtCodigo.AcceptsTab = CType(False, Object)
        Me.TxtCodigo.AutoCompleteCustomSource = CType(False, Object)
        Me.TxtCodigo.AutoCompleteMode = CType(False, Object)
        Me.TxtCodigo.AutoCompleteSource = CType(False, Object)
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = CType(False, Object)
        Me.TxtCodigo.Location = New System.Drawing.Point(6, 30)
        Me.TxtCodigo.MaxLength = 3
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Object)
        Me.TxtCodigo.Size = New System.Drawing.Size(84, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de la tarjeta descuento")
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = CType("", Object)
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(96, 30)
        Me.TxtNombre.MaxLength = 50
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(315, 20)
        Me.TxtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre descriptivo de la tarjeta descuento")
        '
        'TxtDto
        '
        Me.TxtDto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDto.DataBaseField = "Porcentaje"
        Me.TxtDto.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDto.Decimals = CType(2, Byte)
        Me.TxtDto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDto.Location = New System.Drawing.Point(417, 30)
        Me.TxtDto.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDto.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtDto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDto.Name = "TxtDto"
        Me.TxtDto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDto.Size = New System.Drawing.Size(114, 20)
        Me.TxtDto.TabIndex = 5
        Me.TxtDto.Text = "0,00"
        Me.TxtDto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDto, "Porcentaje de descuento que se aplicará a todas las lineas de venta en un ticket " &
        "que tenga esta tarjeta asignada.")
        Me.TxtDto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtNeto
        '
        Me.TxtNeto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNeto.DataBaseField = "Neto"
        Me.TxtNeto.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtNeto.Decimals = CType(2, Byte)
        Me.TxtNeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNeto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNeto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNeto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtNeto.Location = New System.Drawing.Point(537, 30)
        Me.TxtNeto.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtNeto.Maxvalue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.TxtNeto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNeto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNeto.Name = "TxtNeto"
        Me.TxtNeto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNeto.Size = New System.Drawing.Size(114, 20)
        Me.TxtNeto.TabIndex = 7
        Me.TxtNeto.Text = "0,00"
        Me.TxtNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtNeto, "Importe de descuento final al ticket que se aplicará en aquellos tickets con esta" &
        " tarjeta de descuento asignada.")
        Me.TxtNeto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'FrmTarjetasDto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 100)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DB = Me.TTjDtos
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmTarjetasDto"
        Me.Text = "Tarjetas Descuento TPV"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TTjDtos As FENLEREN.Data.Maestros.Otros.TarjetasDescuento
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNeto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDescuento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtDto As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtNeto As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
End Class
End Namespace
