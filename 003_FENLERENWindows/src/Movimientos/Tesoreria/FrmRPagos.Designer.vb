Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRPagos
    Inherits FENLEREN.Windows.Components.BaseWindow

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
        Dim FieldRelation19 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRPagos))
        Dim FieldRelation20 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation21 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation22 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation23 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation24 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtNombreFPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtFPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
        Me.TxtIBAN = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbSwift = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtCobrado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtVcto = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblVcto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblCobrado = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporte = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaVcto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFechaVcto = New Pribeza.WinForms.DatePicker()
        Me.TxtSuFactura = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSuFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPendiente = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPendiente = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtProveedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
        Me.LblProveedor = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchCliente = New Pribeza.WinForms.SearchButton()
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label()
        Me.LblMovil = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTercero = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTercero = New FENLEREN.Windows.BaseControls.Label()
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdCalcIBAN = New Pribeza.WinForms.SearchButton()
        Me.LblSwift = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFPago = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchFPago = New Pribeza.WinForms.SearchButton()
        Me.LblIBAN = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreFpago = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFactRecb = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblFactRecb = New FENLEREN.Windows.BaseControls.Label()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LstPagos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClTipoPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCodigoPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImportePago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LblConcepto = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblObservaciones = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TxtConcepto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtObservaciones = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblPagos = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdContabilizar = New System.Windows.Forms.ToolStripButton()
        Me.TRPagos = New FENLEREN.Data.Movimientos.Tesoreria.RecibosPago()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreFPago
        '
        Me.TxtNombreFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.DataBaseField = Nothing
        Me.TxtNombreFPago.DataBaseValue = ""
        Me.TxtNombreFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFPago.Location = New System.Drawing.Point(97, 21)
        Me.TxtNombreFPago.Name = "TxtNombreFPago"
        Me.TxtNombreFPago.ReadOnly = True
        Me.TxtNombreFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.RelatedForm = Nothing
        Me.TxtNombreFPago.RelatedTable = Nothing
        Me.TxtNombreFPago.Size = New System.Drawing.Size(268, 20)
        Me.TxtNombreFPago.TabIndex = 4
        Me.TxtNombreFPago.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFPago, "Descripción de la forma de pago.")
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.DataBaseField = Nothing
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(247, 21)
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(222, 20)
        Me.TxtNombreFiscal.TabIndex = 6
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal")
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = Nothing
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(475, 21)
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnly = True
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(222, 20)
        Me.TxtNombreComercial.TabIndex = 8
        Me.TxtNombreComercial.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial")
        '
        'TxtTelefono
        '
        Me.TxtTelefono.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.DataBaseField = Nothing
        Me.TxtTelefono.DataBaseValue = ""
        Me.TxtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefono.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefono.Location = New System.Drawing.Point(703, 21)
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.ReadOnly = True
        Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.RelatedForm = Nothing
        Me.TxtTelefono.RelatedTable = Nothing
        Me.TxtTelefono.Size = New System.Drawing.Size(146, 20)
        Me.TxtTelefono.TabIndex = 10
        Me.TxtTelefono.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfonos de contacto")
        '
        'TxtMovil
        '
        Me.TxtMovil.BackColor = System.Drawing.Color.Empty
        Me.TxtMovil.DataBaseField = Nothing
        Me.TxtMovil.DataBaseValue = ""
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(855, 21)
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnly = True
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(149, 20)
        Me.TxtMovil.TabIndex = 12
        Me.TxtMovil.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Teléfonos de contacto")
        '
        'TxtFPago
        '
        Me.TxtFPago.AutoFill = True
        Me.TxtFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtFPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFPago.DataBaseField = "FPago"
        Me.TxtFPago.DataBaseValue = ""
        Me.TxtFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFPago.IsRequired = True
        Me.TxtFPago.Location = New System.Drawing.Point(3, 21)
        Me.TxtFPago.MaxLength = 3
        Me.TxtFPago.Name = "TxtFPago"
        Me.TxtFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation19.FieldName = "Nombre"
        FieldRelation19.RelatedControl = Me.TxtNombreFPago
        Me.TxtFPago.RelatedFields.Add(FieldRelation19)
        Me.TxtFPago.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmPagos)
        Me.TxtFPago.RelatedTable = Me.TFPagos
        Me.TxtFPago.Size = New System.Drawing.Size(64, 20)
        Me.TxtFPago.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFPago, "Código de la forma de pago con la que se asocia este recibo de pago.")
        Me.TFPagos.MaxIdLenght = CType(3, Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30, Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'TxtIBAN
        '
        Me.TxtIBAN.BackColor = System.Drawing.Color.Empty
        Me.TxtIBAN.DataBaseField = "IBAN"
        Me.TxtIBAN.DataBaseValue = ""
        Me.TxtIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtIBAN.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtIBAN.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIBAN.Location = New System.Drawing.Point(371, 21)
        Me.TxtIBAN.MaxLength = 40
        Me.TxtIBAN.Name = "TxtIBAN"
        Me.TxtIBAN.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtIBAN.RelatedForm = Nothing
        Me.TxtIBAN.RelatedTable = Nothing
        Me.TxtIBAN.Size = New System.Drawing.Size(174, 20)
        Me.TxtIBAN.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtIBAN, resources.GetString("TxtIBAN.ToolTip"))
        '
        'CmbSwift
        '
        Me.CmbSwift.BackColor = System.Drawing.Color.Empty
        Me.CmbSwift.ContentType = Pribeza.WinForms.DbContentType.Sequence
        Me.CmbSwift.DataBaseField = "Banco"
        Me.CmbSwift.DataBaseValue = ""
        Me.CmbSwift.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbSwift.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbSwift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSwift.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSwift.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbSwift.FormattingEnabled = True
        Me.CmbSwift.Location = New System.Drawing.Point(575, 21)
        Me.CmbSwift.MaxLength = 4
        Me.CmbSwift.Name = "CmbSwift"
        Me.CmbSwift.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
        Me.CmbSwift.Size = New System.Drawing.Size(268, 21)
        Me.CmbSwift.Sorted = True
        Me.CmbSwift.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.CmbSwift, "Banco al que pertenece la cuenta de cargo, para calcular el SWIFT.")
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 3)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1007, 465)
        Me.MainLayout.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 8
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Controls.Add(Me.TxtCobrado, 6, 1)
        Me.Row01.Controls.Add(Me.TxtVcto, 4, 1)
        Me.Row01.Controls.Add(Me.LblVcto, 4, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.LblCobrado, 6, 0)
        Me.Row01.Controls.Add(Me.TxtImporte, 5, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.LblImporte, 5, 0)
        Me.Row01.Controls.Add(Me.LblFechaVcto, 3, 0)
        Me.Row01.Controls.Add(Me.TxtFechaVcto, 3, 1)
        Me.Row01.Controls.Add(Me.TxtSuFactura, 1, 1)
        Me.Row01.Controls.Add(Me.LblSuFactura, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 2, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 2, 0)
        Me.Row01.Controls.Add(Me.LblPendiente, 7, 0)
        Me.Row01.Controls.Add(Me.TxtPendiente, 7, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(1007, 47)
        Me.Row01.TabIndex = 0
        '
        'TxtCobrado
        '
        Me.TxtCobrado.BackColor = System.Drawing.Color.Empty
        Me.TxtCobrado.DataBaseField = "Pagado"
        Me.TxtCobrado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCobrado.Decimals = CType(2, Byte)
        Me.TxtCobrado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCobrado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCobrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCobrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCobrado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCobrado.Location = New System.Drawing.Point(770, 21)
        Me.TxtCobrado.MaxLength = 15
        Me.TxtCobrado.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCobrado.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCobrado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCobrado.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCobrado.Name = "TxtCobrado"
        Me.TxtCobrado.ReadOnly = True
        Me.TxtCobrado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCobrado.Size = New System.Drawing.Size(114, 20)
        Me.TxtCobrado.TabIndex = 13
        Me.TxtCobrado.TabStop = False
        Me.TxtCobrado.Text = "0,00"
        Me.TxtCobrado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtCobrado, "Importe del recibo que ya ha sido pagado")
        Me.TxtCobrado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtVcto
        '
        Me.TxtVcto.BackColor = System.Drawing.Color.Empty
        Me.TxtVcto.DataBaseField = "NumeroVcto"
        Me.TxtVcto.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto.Decimals = CType(0, Byte)
        Me.TxtVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVcto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVcto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVcto.Location = New System.Drawing.Point(580, 21)
        Me.TxtVcto.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVcto.Maxvalue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TxtVcto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVcto.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto.Name = "TxtVcto"
        Me.TxtVcto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVcto.Size = New System.Drawing.Size(64, 20)
        Me.TxtVcto.TabIndex = 9
        Me.TxtVcto.Text = "1"
        Me.TxtVcto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVcto, "Número de vencimiento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este número puede ser significativo para recibos c" & _
        "on un mismo número de factura.")
        Me.TxtVcto.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblVcto
        '
        Me.LblVcto.AutoSize = True
        Me.LblVcto.BackColor = System.Drawing.SystemColors.Control
        Me.LblVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVcto.Location = New System.Drawing.Point(580, 0)
        Me.LblVcto.Name = "LblVcto"
        Me.LblVcto.Size = New System.Drawing.Size(64, 18)
        Me.LblVcto.TabIndex = 8
        Me.LblVcto.Text = "Nº Vcto"
        Me.LblVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Object)
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Identificador del recibo de pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Número secuencial para uso interno de l" & _
        "a aplicación.")
        '
        'LblCobrado
        '
        Me.LblCobrado.AutoSize = True
        Me.LblCobrado.BackColor = System.Drawing.SystemColors.Control
        Me.LblCobrado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCobrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCobrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCobrado.Location = New System.Drawing.Point(770, 0)
        Me.LblCobrado.Name = "LblCobrado"
        Me.LblCobrado.Size = New System.Drawing.Size(114, 18)
        Me.LblCobrado.TabIndex = 12
        Me.LblCobrado.Text = "Importe pagado"
        Me.LblCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImporte
        '
        Me.TxtImporte.BackColor = System.Drawing.Color.Empty
        Me.TxtImporte.DataBaseField = "Importe"
        Me.TxtImporte.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporte.Decimals = CType(2, Byte)
        Me.TxtImporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporte.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.Location = New System.Drawing.Point(650, 21)
        Me.TxtImporte.MaxLength = 15
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporte.Size = New System.Drawing.Size(114, 20)
        Me.TxtImporte.TabIndex = 11
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporte, "Importe total del recibo.")
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(94, 18)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImporte
        '
        Me.LblImporte.AutoSize = True
        Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(650, 0)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(114, 18)
        Me.LblImporte.TabIndex = 10
        Me.LblImporte.Text = "Importe Total"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaVcto
        '
        Me.LblFechaVcto.AutoSize = True
        Me.LblFechaVcto.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaVcto.Location = New System.Drawing.Point(460, 0)
        Me.LblFechaVcto.Name = "LblFechaVcto"
        Me.LblFechaVcto.Size = New System.Drawing.Size(114, 18)
        Me.LblFechaVcto.TabIndex = 6
        Me.LblFechaVcto.Text = "Fecha Vencimiento"
        Me.LblFechaVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaVcto
        '
        Me.TxtFechaVcto.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaVcto.DataBaseField = "FechaVcto"
        Me.TxtFechaVcto.DateValue = Nothing
        Me.TxtFechaVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaVcto.DropDownHeight = 1
        Me.TxtFechaVcto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaVcto.IntegralHeight = False
        Me.TxtFechaVcto.IsRequired = True
        Me.TxtFechaVcto.Location = New System.Drawing.Point(460, 21)
        Me.TxtFechaVcto.Name = "TxtFechaVcto"
        Me.TxtFechaVcto.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaVcto.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtFechaVcto, "Fecha de vencimiento del recibo")
        '
        'TxtSuFactura
        '
        Me.TxtSuFactura.BackColor = System.Drawing.Color.Empty
        Me.TxtSuFactura.DataBaseField = "SuFactura"
        Me.TxtSuFactura.DataBaseValue = ""
        Me.TxtSuFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSuFactura.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSuFactura.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSuFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSuFactura.IsRequired = True
        Me.TxtSuFactura.Location = New System.Drawing.Point(103, 21)
        Me.TxtSuFactura.MaxLength = 50
        Me.TxtSuFactura.Name = "TxtSuFactura"
        Me.TxtSuFactura.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSuFactura.RelatedForm = Nothing
        Me.TxtSuFactura.RelatedTable = Nothing
        Me.TxtSuFactura.Size = New System.Drawing.Size(231, 20)
        Me.TxtSuFactura.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtSuFactura, "Número de factura que se asocia con el recibo de pago.")
        '
        'LblSuFactura
        '
        Me.LblSuFactura.AutoSize = True
        Me.LblSuFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblSuFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSuFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSuFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSuFactura.Location = New System.Drawing.Point(103, 0)
        Me.LblSuFactura.Name = "LblSuFactura"
        Me.LblSuFactura.Size = New System.Drawing.Size(231, 18)
        Me.LblSuFactura.TabIndex = 2
        Me.LblSuFactura.Text = "Número de factura"
        Me.LblSuFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblSuFactura, "Este campo se usa solo para mostrar información orientativa al usuario y no afect" & _
                "a en la relación de los recibos con sus respectivas facturas.")
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = "FechaEmision"
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(340, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(114, 21)
        Me.TxtFecha.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de emisión del recibo")
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(340, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(114, 18)
        Me.LblFecha.TabIndex = 4
        Me.LblFecha.Text = "Fecha Emisión"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPendiente
        '
        Me.LblPendiente.AutoSize = True
        Me.LblPendiente.BackColor = System.Drawing.SystemColors.Control
        Me.LblPendiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPendiente.Location = New System.Drawing.Point(890, 0)
        Me.LblPendiente.Name = "LblPendiente"
        Me.LblPendiente.Size = New System.Drawing.Size(114, 18)
        Me.LblPendiente.TabIndex = 14
        Me.LblPendiente.Text = "Importe Pendiente"
        Me.LblPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPendiente
        '
        Me.TxtPendiente.BackColor = System.Drawing.Color.LightBlue
        Me.TxtPendiente.DataBaseField = ""
        Me.TxtPendiente.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPendiente.Decimals = CType(2, Byte)
        Me.TxtPendiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPendiente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPendiente.Location = New System.Drawing.Point(890, 21)
        Me.TxtPendiente.MaxLength = 15
        Me.TxtPendiente.MaxRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtPendiente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtPendiente.Name = "TxtPendiente"
        Me.TxtPendiente.ReadOnly = True
        Me.TxtPendiente.ReadOnlyBackColor = System.Drawing.Color.LightBlue
        Me.TxtPendiente.Size = New System.Drawing.Size(114, 20)
        Me.TxtPendiente.TabIndex = 15
        Me.TxtPendiente.TabStop = False
        Me.TxtPendiente.Text = "0,00"
        Me.TxtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPendiente.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.TxtPendiente, "Importe del recibo que permanece pendiente de pago")
        Me.TxtPendiente.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Row02
        '
        Me.Row02.ColumnCount = 7
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row02.Controls.Add(Me.TxtProveedor, 1, 1)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 3, 1)
        Me.Row02.Controls.Add(Me.LblProveedor, 1, 0)
        Me.Row02.Controls.Add(Me.CmdSearchCliente, 2, 1)
        Me.Row02.Controls.Add(Me.TxtNombreComercial, 4, 1)
        Me.Row02.Controls.Add(Me.TxtTelefono, 5, 1)
        Me.Row02.Controls.Add(Me.TxtMovil, 6, 1)
        Me.Row02.Controls.Add(Me.LblNombreFiscal, 3, 0)
        Me.Row02.Controls.Add(Me.LblNombreComercial, 4, 0)
        Me.Row02.Controls.Add(Me.LblTelefono, 5, 0)
        Me.Row02.Controls.Add(Me.LblMovil, 6, 0)
        Me.Row02.Controls.Add(Me.CmbTercero, 0, 1)
        Me.Row02.Controls.Add(Me.LblTercero, 0, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 50)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(1007, 45)
        Me.Row02.TabIndex = 1
        '
        'TxtProveedor
        '
        Me.TxtProveedor.AutoFill = True
        Me.TxtProveedor.BackColor = System.Drawing.Color.Empty
        Me.TxtProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtProveedor.DataBaseField = "Proveedor"
        Me.TxtProveedor.DataBaseValue = ""
        Me.TxtProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtProveedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtProveedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtProveedor.IsRequired = True
        Me.TxtProveedor.Location = New System.Drawing.Point(123, 21)
        Me.TxtProveedor.MaxLength = 6
        Me.TxtProveedor.Name = "TxtProveedor"
        Me.TxtProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation20.FieldName = "NombreFiscal"
        FieldRelation20.RelatedControl = Me.TxtNombreFiscal
        FieldRelation21.FieldName = "NombreComercial"
        FieldRelation21.RelatedControl = Me.TxtNombreComercial
        FieldRelation22.FieldName = "Tlfs"
        FieldRelation22.RelatedControl = Me.TxtTelefono
        FieldRelation23.FieldName = "Movil"
        FieldRelation23.RelatedControl = Me.TxtMovil
        FieldRelation24.FieldName = "FPago"
        FieldRelation24.RelatedControl = Me.TxtFPago
        Me.TxtProveedor.RelatedFields.Add(FieldRelation20)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation21)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation22)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation23)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation24)
        Me.TxtProveedor.RelatedForm = Nothing
        Me.TxtProveedor.RelatedTable = Me.TProveedores
        Me.TxtProveedor.Size = New System.Drawing.Size(94, 20)
        Me.TxtProveedor.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtProveedor, "Código de proveedor o acreedor asociado al recibo de pago.")
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30, Short)
        Me.TProveedores.TableName = "Proveedores"
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProveedor.Location = New System.Drawing.Point(123, 0)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(94, 18)
        Me.LblProveedor.TabIndex = 2
        Me.LblProveedor.Text = "Prov/Acreed"
        Me.LblProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchCliente
        '
        Me.CmdSearchCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCliente.Image = My.Resources.Resources.Magnify
        Me.CmdSearchCliente.Location = New System.Drawing.Point(221, 21)
        Me.CmdSearchCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCliente.Name = "CmdSearchCliente"
        Me.CmdSearchCliente.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchCliente.TabIndex = 4
        Me.CmdSearchCliente.TextBox = Me.TxtProveedor
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(247, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(222, 18)
        Me.LblNombreFiscal.TabIndex = 5
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(475, 0)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(222, 18)
        Me.LblNombreComercial.TabIndex = 7
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefono
        '
        Me.LblTelefono.AutoSize = True
        Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefono.Location = New System.Drawing.Point(703, 0)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(146, 18)
        Me.LblTelefono.TabIndex = 9
        Me.LblTelefono.Text = "Teléfono"
        Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(855, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(149, 18)
        Me.LblMovil.TabIndex = 11
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTercero
        '
        Me.CmbTercero.BackColor = System.Drawing.Color.Empty
        Me.CmbTercero.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbTercero.DataBaseField = "EsAcreedor"
        Me.CmbTercero.DataBaseValue = -1
        Me.CmbTercero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTercero.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTercero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTercero.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTercero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTercero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTercero.Items.AddRange(New Object() {"Proveedor", "Acreedor"})
        Me.CmbTercero.Location = New System.Drawing.Point(3, 21)
        Me.CmbTercero.Name = "CmbTercero"
        Me.CmbTercero.RelatedForm = Nothing
        Me.CmbTercero.Size = New System.Drawing.Size(114, 21)
        Me.CmbTercero.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbTercero, "Indica si el recibo pertenece a un proveedor o un acreedor.")
        '
        'LblTercero
        '
        Me.LblTercero.AutoSize = True
        Me.LblTercero.BackColor = System.Drawing.SystemColors.Control
        Me.LblTercero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTercero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTercero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTercero.Location = New System.Drawing.Point(3, 0)
        Me.LblTercero.Name = "LblTercero"
        Me.LblTercero.Size = New System.Drawing.Size(114, 18)
        Me.LblTercero.TabIndex = 0
        Me.LblTercero.Text = "Tercero"
        Me.LblTercero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row03
        '
        Me.Row03.ColumnCount = 8
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.Row03.Controls.Add(Me.CmdCalcIBAN, 4, 1)
        Me.Row03.Controls.Add(Me.CmbSwift, 5, 1)
        Me.Row03.Controls.Add(Me.LblSwift, 5, 0)
        Me.Row03.Controls.Add(Me.TxtFPago, 0, 1)
        Me.Row03.Controls.Add(Me.LblFPago, 0, 0)
        Me.Row03.Controls.Add(Me.TxtNombreFPago, 2, 1)
        Me.Row03.Controls.Add(Me.CmdSearchFPago, 1, 1)
        Me.Row03.Controls.Add(Me.LblIBAN, 3, 0)
        Me.Row03.Controls.Add(Me.LblNombreFpago, 2, 0)
        Me.Row03.Controls.Add(Me.TxtIBAN, 3, 1)
        Me.Row03.Controls.Add(Me.TxtFactRecb, 7, 1)
        Me.Row03.Controls.Add(Me.TxtEjercicio, 6, 1)
        Me.Row03.Controls.Add(Me.LblFactRecb, 6, 0)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 95)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(1007, 45)
        Me.Row03.TabIndex = 2
        '
        'CmdCalcIBAN
        '
        Me.CmdCalcIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCalcIBAN.Image = My.Resources.Resources.FullView_16x16
        Me.CmdCalcIBAN.Location = New System.Drawing.Point(549, 21)
        Me.CmdCalcIBAN.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdCalcIBAN.Name = "CmdCalcIBAN"
        Me.CmdCalcIBAN.Size = New System.Drawing.Size(21, 21)
        Me.CmdCalcIBAN.TabIndex = 7
        Me.CmdCalcIBAN.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdCalcIBAN, "Muestra el diálogo para introducir una cuenta nacional (F2)")
        '
        'LblSwift
        '
        Me.LblSwift.AutoSize = True
        Me.LblSwift.BackColor = System.Drawing.SystemColors.Control
        Me.LblSwift.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSwift.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSwift.Location = New System.Drawing.Point(575, 0)
        Me.LblSwift.Name = "LblSwift"
        Me.LblSwift.Size = New System.Drawing.Size(268, 18)
        Me.LblSwift.TabIndex = 8
        Me.LblSwift.Text = "Banco SWIFT"
        Me.LblSwift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFPago
        '
        Me.LblFPago.AutoSize = True
        Me.LblFPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFPago.Location = New System.Drawing.Point(3, 0)
        Me.LblFPago.Name = "LblFPago"
        Me.LblFPago.Size = New System.Drawing.Size(64, 18)
        Me.LblFPago.TabIndex = 0
        Me.LblFPago.Text = "Forma Pago"
        Me.LblFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchFPago
        '
        Me.CmdSearchFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchFPago.Image = My.Resources.Resources.Magnify
        Me.CmdSearchFPago.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchFPago.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchFPago.Name = "CmdSearchFPago"
        Me.CmdSearchFPago.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchFPago.TabIndex = 2
        Me.CmdSearchFPago.TextBox = Me.TxtFPago
        '
        'LblIBAN
        '
        Me.LblIBAN.AutoSize = True
        Me.LblIBAN.BackColor = System.Drawing.SystemColors.Control
        Me.LblIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIBAN.Location = New System.Drawing.Point(371, 0)
        Me.LblIBAN.Name = "LblIBAN"
        Me.LblIBAN.Size = New System.Drawing.Size(174, 18)
        Me.LblIBAN.TabIndex = 5
        Me.LblIBAN.Text = "Cuenta de Pago"
        Me.LblIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreFpago
        '
        Me.LblNombreFpago.AutoSize = True
        Me.LblNombreFpago.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFpago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFpago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFpago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFpago.Location = New System.Drawing.Point(97, 0)
        Me.LblNombreFpago.Name = "LblNombreFpago"
        Me.LblNombreFpago.Size = New System.Drawing.Size(268, 18)
        Me.LblNombreFpago.TabIndex = 3
        Me.LblNombreFpago.Text = "Descripción"
        Me.LblNombreFpago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFactRecb
        '
        Me.TxtFactRecb.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFactRecb.DataBaseField = "Factura"
        Me.TxtFactRecb.DataBaseValue = ""
        Me.TxtFactRecb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFactRecb.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFactRecb.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFactRecb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactRecb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFactRecb.Location = New System.Drawing.Point(929, 21)
        Me.TxtFactRecb.MaxLength = 6
        Me.TxtFactRecb.Name = "TxtFactRecb"
        Me.TxtFactRecb.ReadOnly = True
        Me.TxtFactRecb.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFactRecb.RelatedForm = Nothing
        Me.TxtFactRecb.RelatedTable = Nothing
        Me.TxtFactRecb.Size = New System.Drawing.Size(75, 20)
        Me.TxtFactRecb.TabIndex = 12
        Me.TxtFactRecb.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFactRecb, "En caso de que el recibo hubiese sido generado automáticamente, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aquí indicar" & _
        "á el número de factura recibida de origen.")
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = "Ejercicio"
        Me.TxtEjercicio.DataBaseValue = Nothing
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(849, 21)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.Nullable = True
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(74, 20)
        Me.TxtEjercicio.TabIndex = 11
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicio, "En caso de que el recibo hubiese sido generado automáticamente, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aquí indicar" & _
        "á en que ejercicio se encuentra la factura de origen.")
        Me.TxtEjercicio.Value = Nothing
        '
        'LblFactRecb
        '
        Me.LblFactRecb.AutoSize = True
        Me.LblFactRecb.BackColor = System.Drawing.SystemColors.Control
        Me.Row03.SetColumnSpan(Me.LblFactRecb, 2)
        Me.LblFactRecb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFactRecb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactRecb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactRecb.Location = New System.Drawing.Point(849, 0)
        Me.LblFactRecb.Name = "LblFactRecb"
        Me.LblFactRecb.Size = New System.Drawing.Size(155, 18)
        Me.LblFactRecb.TabIndex = 10
        Me.LblFactRecb.Text = "Factura Recibida asociada"
        Me.LblFactRecb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row04
        '
        Me.Row04.ColumnCount = 3
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row04.Controls.Add(Me.LstPagos, 2, 1)
        Me.Row04.Controls.Add(Me.LblConcepto, 0, 0)
        Me.Row04.Controls.Add(Me.LblObservaciones, 1, 0)
        Me.Row04.Controls.Add(Me.TxtConcepto, 0, 1)
        Me.Row04.Controls.Add(Me.TxtObservaciones, 1, 1)
        Me.Row04.Controls.Add(Me.LblPagos, 2, 0)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 143)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(1001, 319)
        Me.Row04.TabIndex = 3
        '
        'LstPagos
        '
        Me.LstPagos.AllowRemove = False
        Me.LstPagos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClTipoPago, Me.ClCodigoPago, Me.ClFechaPago, Me.ClImportePago})
        Me.LstPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPagos.FullRowSelect = True
        Me.LstPagos.HideSelection = False
        Me.LstPagos.Location = New System.Drawing.Point(669, 23)
        Me.LstPagos.MultiSelect = False
        Me.LstPagos.Name = "LstPagos"
        Me.LstPagos.Size = New System.Drawing.Size(329, 293)
        Me.LstPagos.TabIndex = 5
        Me.LstPagos.UseCompatibleStateImageBehavior = False
        Me.LstPagos.View = System.Windows.Forms.View.Details
        '
        'ClTipoPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClTipoPago, "Descripción del método que se ha usado para pagar el recibo")
        Me.LstPagos.SetSortDataType(Me.ClTipoPago, "String")
        Me.ClTipoPago.Text = "Tipo Pago"
        '
        'ClCodigoPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClCodigoPago, "Código del registro relacionado con el pago")
        Me.LstPagos.SetSortDataType(Me.ClCodigoPago, "String")
        Me.ClCodigoPago.Text = "Código Registro"
        Me.ClCodigoPago.Width = 93
        '
        'ClFechaPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClFechaPago, "Fecha del registro relacionado con el pago")
        Me.LstPagos.SetSortDataType(Me.ClFechaPago, "DateTime")
        Me.ClFechaPago.Text = "Fecha Registro"
        Me.ClFechaPago.Width = 88
        '
        'ClImportePago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClImportePago, "Importe del pago realizado")
        Me.LstPagos.SetSortDataType(Me.ClImportePago, "Decimal")
        Me.ClImportePago.Text = "Importe"
        Me.ClImportePago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblConcepto
        '
        Me.LblConcepto.AutoSize = True
        Me.LblConcepto.BackColor = System.Drawing.Color.LightGreen
        Me.LblConcepto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblConcepto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblConcepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblConcepto.ForeColor = System.Drawing.Color.Navy
        Me.LblConcepto.Location = New System.Drawing.Point(3, 0)
        Me.LblConcepto.Name = "LblConcepto"
        Me.LblConcepto.Size = New System.Drawing.Size(327, 20)
        Me.LblConcepto.TabIndex = 0
        Me.LblConcepto.Text = "Concepto"
        Me.LblConcepto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObservaciones
        '
        Me.LblObservaciones.AutoSize = True
        Me.LblObservaciones.BackColor = System.Drawing.Color.LightGreen
        Me.LblObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblObservaciones.ForeColor = System.Drawing.Color.Navy
        Me.LblObservaciones.Location = New System.Drawing.Point(336, 0)
        Me.LblObservaciones.Name = "LblObservaciones"
        Me.LblObservaciones.Size = New System.Drawing.Size(327, 20)
        Me.LblObservaciones.TabIndex = 2
        Me.LblObservaciones.Text = "Observaciones"
        Me.LblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtConcepto
        '
        Me.TxtConcepto.BackColor = System.Drawing.Color.Empty
        Me.TxtConcepto.DataBaseField = "Concepto"
        Me.TxtConcepto.DataBaseValue = ""
        Me.TxtConcepto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtConcepto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtConcepto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtConcepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtConcepto.Location = New System.Drawing.Point(3, 23)
        Me.TxtConcepto.MaxLength = 140
        Me.TxtConcepto.Multiline = True
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtConcepto.RelatedForm = Nothing
        Me.TxtConcepto.RelatedTable = Nothing
        Me.TxtConcepto.Size = New System.Drawing.Size(327, 293)
        Me.TxtConcepto.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtConcepto, "Concepto de pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En la transmisión de transferencias al banco med" & _
        "iante remesa (fichero sepa)," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "este concepto se trasladará a la casilla" & _
        " del concepto en el pago que llega al proveedor/acreedor.")
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.BackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.DataBaseField = "Observaciones"
        Me.TxtObservaciones.DataBaseValue = ""
        Me.TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservaciones.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservaciones.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservaciones.Location = New System.Drawing.Point(336, 23)
        Me.TxtObservaciones.MaxLength = 2000
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.RelatedForm = Nothing
        Me.TxtObservaciones.RelatedTable = Nothing
        Me.TxtObservaciones.Size = New System.Drawing.Size(327, 293)
        Me.TxtObservaciones.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtObservaciones, "Texto interno asociado al recibo de pago.")
        '
        'LblPagos
        '
        Me.LblPagos.AutoSize = True
        Me.LblPagos.BackColor = System.Drawing.Color.LightGreen
        Me.LblPagos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblPagos.ForeColor = System.Drawing.Color.Navy
        Me.LblPagos.Location = New System.Drawing.Point(669, 0)
        Me.LblPagos.Name = "LblPagos"
        Me.LblPagos.Size = New System.Drawing.Size(329, 20)
        Me.LblPagos.TabIndex = 4
        Me.LblPagos.Text = "Detalles de los pagos realizados"
        Me.LblPagos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdContabilizar})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1007, 31)
        Me.SecondaryStrip.TabIndex = 9
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdContabilizar
        '
        Me.CmdContabilizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdContabilizar.Image = My.Resources.Resources.Contabilizar
        Me.CmdContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdContabilizar.Name = "CmdContabilizar"
        Me.CmdContabilizar.Size = New System.Drawing.Size(28, 28)
        Me.CmdContabilizar.Text = "Contabilizar"
        Me.CmdContabilizar.ToolTipText = "Contabilizar el recibo (SHIFT + F5)"
        '
        'TRPagos
        '
        Me.TRPagos.MaxIdLenght = CType(10, Byte)
        Me.TRPagos.QuickMaxRegisters = CType(30, Short)
        Me.TRPagos.TableName = "RecibosPago"
        '
        'FrmRPagos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(870, 360)
        Me.ClientSize = New System.Drawing.Size(1007, 496)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TRPagos
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmRPagos"
        Me.Text = "Recibo de Pagos"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblIBAN As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblSwift As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFPago As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtProveedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtSuFactura As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCobrado As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporte As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents TxtFechaVcto As Pribeza.WinForms.DatePicker
    Friend WithEvents TxtVcto As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblProveedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblSuFactura As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblVcto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFPago As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFechaVcto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblImporte As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCobrado As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchCliente As Pribeza.WinForms.SearchButton
    Friend WithEvents CmbSwift As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtNombreFPago As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchFPago As Pribeza.WinForms.SearchButton
    Friend WithEvents LblPendiente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtPendiente As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtTelefono As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtMovil As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreComercial As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTelefono As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblMovil As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreFpago As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblConcepto As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LblObservaciones As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents TxtConcepto As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtObservaciones As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdCalcIBAN As Pribeza.WinForms.SearchButton
    Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
    Friend WithEvents TxtIBAN As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LblPagos As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LstPagos As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClTipoPago As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClCodigoPago As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImportePago As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFechaPago As System.Windows.Forms.ColumnHeader
    Friend WithEvents CmbTercero As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblTercero As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TRPagos As FENLEREN.Data.Movimientos.Tesoreria.RecibosPago
    Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
    Friend WithEvents TxtFactRecb As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblFactRecb As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdContabilizar As System.Windows.Forms.ToolStripButton
End Class
End Namespace
