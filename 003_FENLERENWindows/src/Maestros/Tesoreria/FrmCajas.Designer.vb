Namespace Maestros.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Maestros de Tesorería", "Cajas de tesorería")> _
Partial Class FrmCajas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCajas))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripción = New FENLEREN.Windows.BaseControls.Label()
        Me.LblArqueo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtDescripción = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtArqueo = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblCuentas = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombresCuentas = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaEfectivo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaEfectivo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaEfectivo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCtaTarjeta = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaTarjeta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaTarjeta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCtaOtros = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaOtros = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaOtros = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCtaVales = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaVales = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaVales = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCtaTalon = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaTalon = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCtaTalon = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCajas = New FENLEREN.Data.Maestros.Tesoreria.Cajas()
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 4
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.MainLayout.Controls.Add(Me.LblCodigo, 0, 0)
        Me.MainLayout.Controls.Add(Me.LblDescripción, 1, 0)
        Me.MainLayout.Controls.Add(Me.LblArqueo, 3, 0)
        Me.MainLayout.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.MainLayout.Controls.Add(Me.TxtDescripción, 1, 1)
        Me.MainLayout.Controls.Add(Me.TxtArqueo, 3, 1)
        Me.MainLayout.Controls.Add(Me.LblCuentas, 1, 2)
        Me.MainLayout.Controls.Add(Me.LblNombresCuentas, 2, 2)
        Me.MainLayout.Controls.Add(Me.LblCtaEfectivo, 0, 3)
        Me.MainLayout.Controls.Add(Me.TxtCtaEfectivo, 1, 3)
        Me.MainLayout.Controls.Add(Me.TxtNombreCtaEfectivo, 2, 3)
        Me.MainLayout.Controls.Add(Me.LblCtaTarjeta, 0, 4)
        Me.MainLayout.Controls.Add(Me.TxtCtaTarjeta, 1, 4)
        Me.MainLayout.Controls.Add(Me.TxtNombreCtaTarjeta, 2, 4)
        Me.MainLayout.Controls.Add(Me.LblCtaOtros, 0, 5)
        Me.MainLayout.Controls.Add(Me.TxtCtaOtros, 1, 5)
        Me.MainLayout.Controls.Add(Me.TxtNombreCtaOtros, 2, 5)
        Me.MainLayout.Controls.Add(Me.LblCtaVales, 0, 6)
        Me.MainLayout.Controls.Add(Me.TxtCtaVales, 1, 6)
        Me.MainLayout.Controls.Add(Me.TxtNombreCtaVales, 2, 6)
        Me.MainLayout.Controls.Add(Me.LblCtaTalon, 0, 7)
        Me.MainLayout.Controls.Add(Me.TxtCtaTalon, 1, 7)
        Me.MainLayout.Controls.Add(Me.TxtNombreCtaTalon, 2, 7)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 9
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(590, 199)
        Me.MainLayout.TabIndex = 1
        Me.MainLayout.SetColumnSpan(Me.LblDescripción, 2)
        Me.MainLayout.SetColumnSpan(Me.TxtDescripción, 2)
        Me.MainLayout.SetColumnSpan(Me.LblNombresCuentas, 2)
        Me.MainLayout.SetColumnSpan(Me.TxtNombreCtaEfectivo, 2)
        Me.MainLayout.SetColumnSpan(Me.TxtNombreCtaTarjeta, 2)
        Me.MainLayout.SetColumnSpan(Me.TxtNombreCtaOtros, 2)
        Me.MainLayout.SetColumnSpan(Me.TxtNombreCtaVales, 2)
        Me.MainLayout.SetColumnSpan(Me.TxtNombreCtaTalon, 2)
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescripción
        '
        Me.LblDescripción.AutoSize = True
        Me.LblDescripción.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripción.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripción.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripción.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripción.Name = "LblDescripción"
        Me.LblDescripción.TabIndex = 1
        Me.LblDescripción.Text = "Descripción"
        Me.LblDescripción.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblArqueo
        '
        Me.LblArqueo.AutoSize = True
        Me.LblArqueo.BackColor = System.Drawing.SystemColors.Control
        Me.LblArqueo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblArqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArqueo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblArqueo.Name = "LblArqueo"
        Me.LblArqueo.TabIndex = 2
        Me.LblArqueo.Text = "Arqueo"
        Me.LblArqueo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = False
        Me.TxtCodigo.AcceptsTab = False
        Me.TxtCodigo.AutoCompleteCustomSource = False
        Me.TxtCodigo.AutoCompleteMode = False
        Me.TxtCodigo.AutoCompleteSource = False
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.MaxLength = 2
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de la caja")
        '
        'TxtDescripción
        '
        Me.TxtDescripción.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDescripción.DataBaseField = "Nombre"
        Me.TxtDescripción.DataBaseValue = ""
        Me.TxtDescripción.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripción.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripción.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDescripción.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripción.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripción.IsRequired = True
        Me.TxtDescripción.MaxLength = 40
        Me.TxtDescripción.Name = "TxtDescripción"
        Me.TxtDescripción.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripción.RelatedForm = Nothing
        Me.TxtDescripción.RelatedTable = Nothing
        Me.TxtDescripción.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.TxtDescripción, "Nombre de la caja")
        '
        'TxtArqueo
        '
        Me.TxtArqueo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtArqueo.DataBaseField = "Arqueo"
        Me.TxtArqueo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtArqueo.Decimals = CType(2, Byte)
        Me.TxtArqueo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtArqueo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtArqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArqueo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtArqueo.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtArqueo.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtArqueo.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtArqueo.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtArqueo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtArqueo.Name = "TxtArqueo"
        Me.TxtArqueo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtArqueo.TabIndex = 5
        Me.TxtArqueo.Text = "0,00"
        Me.TxtArqueo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtArqueo, "Importe del arqueo de la caja")
        Me.TxtArqueo.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCuentas
        '
        Me.LblCuentas.AutoSize = True
        Me.LblCuentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuentas.Name = "LblCuentas"
        Me.LblCuentas.TabIndex = 6
        Me.LblCuentas.Text = "Cuenta contable"
        Me.LblCuentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombresCuentas
        '
        Me.LblNombresCuentas.AutoSize = True
        Me.LblNombresCuentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombresCuentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombresCuentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombresCuentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombresCuentas.Name = "LblNombresCuentas"
        Me.LblNombresCuentas.TabIndex = 7
        Me.LblNombresCuentas.Text = "Descripción de la cuenta"
        Me.LblNombresCuentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaEfectivo
        '
        Me.LblCtaEfectivo.AutoSize = True
        Me.LblCtaEfectivo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaEfectivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaEfectivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaEfectivo.Name = "LblCtaEfectivo"
        Me.LblCtaEfectivo.TabIndex = 8
        Me.LblCtaEfectivo.Text = "Efectivo"
        Me.LblCtaEfectivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCtaEfectivo
        '
        Me.TxtCtaEfectivo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaEfectivo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaEfectivo.DataBaseField = "CuentaEfectivo"
        Me.TxtCtaEfectivo.DataBaseValue = ""
        Me.TxtCtaEfectivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaEfectivo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaEfectivo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaEfectivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaEfectivo.MaxLength = 12
        Me.TxtCtaEfectivo.Name = "TxtCtaEfectivo"
        Me.TxtCtaEfectivo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreCtaEfectivo
        Me.TxtCtaEfectivo.RelatedFields.Add(FieldRelation1)
        Me.TxtCtaEfectivo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaEfectivo.RelatedTable = Me.TPgc
        Me.TxtCtaEfectivo.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtCtaEfectivo, "Cuenta contable para los cobros y pagos en efectivo de la caja")
        '
        'TxtNombreCtaEfectivo
        '
        Me.TxtNombreCtaEfectivo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaEfectivo.DataBaseField = Nothing
        Me.TxtNombreCtaEfectivo.DataBaseValue = ""
        Me.TxtNombreCtaEfectivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaEfectivo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaEfectivo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaEfectivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaEfectivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaEfectivo.Name = "TxtNombreCtaEfectivo"
        Me.TxtNombreCtaEfectivo.ReadOnly = True
        Me.TxtNombreCtaEfectivo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaEfectivo.RelatedForm = Nothing
        Me.TxtNombreCtaEfectivo.RelatedTable = Nothing
        Me.TxtNombreCtaEfectivo.TabIndex = 10
        Me.TxtNombreCtaEfectivo.TabStop = False
        '
        'LblCtaTarjeta
        '
        Me.LblCtaTarjeta.AutoSize = True
        Me.LblCtaTarjeta.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaTarjeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaTarjeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaTarjeta.Name = "LblCtaTarjeta"
        Me.LblCtaTarjeta.TabIndex = 11
        Me.LblCtaTarjeta.Text = "Tarjeta"
        Me.LblCtaTarjeta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCtaTarjeta
        '
        Me.TxtCtaTarjeta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaTarjeta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaTarjeta.DataBaseField = "CuentaTarjeta"
        Me.TxtCtaTarjeta.DataBaseValue = ""
        Me.TxtCtaTarjeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaTarjeta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaTarjeta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaTarjeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaTarjeta.MaxLength = 12
        Me.TxtCtaTarjeta.Name = "TxtCtaTarjeta"
        Me.TxtCtaTarjeta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreCtaTarjeta
        Me.TxtCtaTarjeta.RelatedFields.Add(FieldRelation2)
        Me.TxtCtaTarjeta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaTarjeta.RelatedTable = Me.TPgc
        Me.TxtCtaTarjeta.TabIndex = 12
        Me.MainToolTip.SetToolTip(Me.TxtCtaTarjeta, "Cuenta contable para los cobros y pagos en tarjeta de la caja")
        '
        'TxtNombreCtaTarjeta
        '
        Me.TxtNombreCtaTarjeta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaTarjeta.DataBaseField = Nothing
        Me.TxtNombreCtaTarjeta.DataBaseValue = ""
        Me.TxtNombreCtaTarjeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaTarjeta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaTarjeta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaTarjeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaTarjeta.Name = "TxtNombreCtaTarjeta"
        Me.TxtNombreCtaTarjeta.ReadOnly = True
        Me.TxtNombreCtaTarjeta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaTarjeta.RelatedForm = Nothing
        Me.TxtNombreCtaTarjeta.RelatedTable = Nothing
        Me.TxtNombreCtaTarjeta.TabIndex = 13
        Me.TxtNombreCtaTarjeta.TabStop = False
        '
        'LblCtaOtros
        '
        Me.LblCtaOtros.AutoSize = True
        Me.LblCtaOtros.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaOtros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaOtros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaOtros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaOtros.Name = "LblCtaOtros"
        Me.LblCtaOtros.TabIndex = 14
        Me.LblCtaOtros.Text = "Otros"
        Me.LblCtaOtros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCtaOtros
        '
        Me.TxtCtaOtros.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaOtros.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaOtros.DataBaseField = "CuentaOtros"
        Me.TxtCtaOtros.DataBaseValue = ""
        Me.TxtCtaOtros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaOtros.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaOtros.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaOtros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaOtros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaOtros.MaxLength = 12
        Me.TxtCtaOtros.Name = "TxtCtaOtros"
        Me.TxtCtaOtros.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombreCtaOtros
        Me.TxtCtaOtros.RelatedFields.Add(FieldRelation3)
        Me.TxtCtaOtros.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaOtros.RelatedTable = Me.TPgc
        Me.TxtCtaOtros.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtCtaOtros, "Cuenta contable para los cobros y pagos en otros de la caja")
        '
        'TxtNombreCtaOtros
        '
        Me.TxtNombreCtaOtros.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaOtros.DataBaseField = Nothing
        Me.TxtNombreCtaOtros.DataBaseValue = ""
        Me.TxtNombreCtaOtros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaOtros.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaOtros.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaOtros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaOtros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaOtros.Name = "TxtNombreCtaOtros"
        Me.TxtNombreCtaOtros.ReadOnly = True
        Me.TxtNombreCtaOtros.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaOtros.RelatedForm = Nothing
        Me.TxtNombreCtaOtros.RelatedTable = Nothing
        Me.TxtNombreCtaOtros.TabIndex = 16
        Me.TxtNombreCtaOtros.TabStop = False
        '
        'LblCtaVales
        '
        Me.LblCtaVales.AutoSize = True
        Me.LblCtaVales.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaVales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaVales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaVales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaVales.Name = "LblCtaVales"
        Me.LblCtaVales.TabIndex = 17
        Me.LblCtaVales.Text = "Vales"
        Me.LblCtaVales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCtaVales
        '
        Me.TxtCtaVales.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaVales.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaVales.DataBaseField = "CuentaVales"
        Me.TxtCtaVales.DataBaseValue = ""
        Me.TxtCtaVales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaVales.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaVales.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaVales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaVales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaVales.MaxLength = 12
        Me.TxtCtaVales.Name = "TxtCtaVales"
        Me.TxtCtaVales.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombreCtaVales
        Me.TxtCtaVales.RelatedFields.Add(FieldRelation4)
        Me.TxtCtaVales.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaVales.RelatedTable = Me.TPgc
        Me.TxtCtaVales.TabIndex = 18
        Me.MainToolTip.SetToolTip(Me.TxtCtaVales, "Cuenta contable para los cobros y pagos en vales de la caja")
        '
        'TxtNombreCtaVales
        '
        Me.TxtNombreCtaVales.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaVales.DataBaseField = Nothing
        Me.TxtNombreCtaVales.DataBaseValue = ""
        Me.TxtNombreCtaVales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaVales.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaVales.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaVales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaVales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaVales.Name = "TxtNombreCtaVales"
        Me.TxtNombreCtaVales.ReadOnly = True
        Me.TxtNombreCtaVales.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaVales.RelatedForm = Nothing
        Me.TxtNombreCtaVales.RelatedTable = Nothing
        Me.TxtNombreCtaVales.TabIndex = 19
        Me.TxtNombreCtaVales.TabStop = False
        '
        'LblCtaTalon
        '
        Me.LblCtaTalon.AutoSize = True
        Me.LblCtaTalon.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaTalon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaTalon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaTalon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaTalon.Name = "LblCtaTalon"
        Me.LblCtaTalon.TabIndex = 20
        Me.LblCtaTalon.Text = "Talón"
        Me.LblCtaTalon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCtaTalon
        '
        Me.TxtCtaTalon.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaTalon.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaTalon.DataBaseField = "CuentaTalon"
        Me.TxtCtaTalon.DataBaseValue = ""
        Me.TxtCtaTalon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaTalon.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaTalon.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaTalon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaTalon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaTalon.MaxLength = 12
        Me.TxtCtaTalon.Name = "TxtCtaTalon"
        Me.TxtCtaTalon.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = Me.TxtNombreCtaTalon
        Me.TxtCtaTalon.RelatedFields.Add(FieldRelation5)
        Me.TxtCtaTalon.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaTalon.RelatedTable = Me.TPgc
        Me.TxtCtaTalon.TabIndex = 21
        Me.MainToolTip.SetToolTip(Me.TxtCtaTalon, "Cuenta contable para los cobros y pagos en talón de la caja")
        '
        'TxtNombreCtaTalon
        '
        Me.TxtNombreCtaTalon.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaTalon.DataBaseField = Nothing
        Me.TxtNombreCtaTalon.DataBaseValue = ""
        Me.TxtNombreCtaTalon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaTalon.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaTalon.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaTalon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaTalon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaTalon.Name = "TxtNombreCtaTalon"
        Me.TxtNombreCtaTalon.ReadOnly = True
        Me.TxtNombreCtaTalon.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaTalon.RelatedForm = Nothing
        Me.TxtNombreCtaTalon.RelatedTable = Nothing
        Me.TxtNombreCtaTalon.TabIndex = 22
        Me.TxtNombreCtaTalon.TabStop = False
        '
        'TCajas
        '
        Me.TCajas.MaxIdLenght = CType(2, Byte)
        Me.TCajas.TableName = "Cajas"
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(12, Byte)
        Me.TPgc.QuickMaxRegisters = CType(30, Short)
        Me.TPgc.TableName = "PGC"
        '
        'FrmCajas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 230)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TCajas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmCajas"
        Me.Text = "Ficha de Cajas"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDescripción As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblArqueo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtDescripción As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtArqueo As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblCuentas As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombresCuentas As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCtaEfectivo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCtaEfectivo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCtaEfectivo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCtaTarjeta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCtaTarjeta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCtaTarjeta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCtaOtros As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCtaOtros As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCtaOtros As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCtaVales As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCtaVales As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCtaVales As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCtaTalon As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCtaTalon As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCtaTalon As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TCajas As FENLEREN.Data.Maestros.Tesoreria.Cajas
    Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC

End Class
End Namespace
