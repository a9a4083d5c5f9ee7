Namespace Maestros.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Maestros de Tesorería", "Formas de Pago")> _
Partial Class FrmPagos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPagos))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripción = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtDescripción = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblPrimerPago = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCadencia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRecibos = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRecargo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPrimerPago = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtCadencia = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtRecibos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtRecargo = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblTipoPago = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreTipoPago = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTipoPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreTipoPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
        Me.TTiposPago = New FENLEREN.Data.Maestros.Tesoreria.TiposPago()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 5
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.LblCodigo, 0, 0)
        Me.MainLayout.Controls.Add(Me.LblDescripción, 1, 0)
        Me.MainLayout.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.MainLayout.Controls.Add(Me.TxtDescripción, 1, 1)
        Me.MainLayout.Controls.Add(Me.LblPrimerPago, 0, 2)
        Me.MainLayout.Controls.Add(Me.LblCadencia, 1, 2)
        Me.MainLayout.Controls.Add(Me.LblRecibos, 2, 2)
        Me.MainLayout.Controls.Add(Me.LblRecargo, 3, 2)
        Me.MainLayout.Controls.Add(Me.TxtPrimerPago, 0, 3)
        Me.MainLayout.Controls.Add(Me.TxtCadencia, 1, 3)
        Me.MainLayout.Controls.Add(Me.TxtRecibos, 2, 3)
        Me.MainLayout.Controls.Add(Me.TxtRecargo, 3, 3)
        Me.MainLayout.Controls.Add(Me.LblTipoPago, 0, 4)
        Me.MainLayout.Controls.Add(Me.LblNombreTipoPago, 2, 4)
        Me.MainLayout.Controls.Add(Me.TxtTipoPago, 0, 5)
        Me.MainLayout.Controls.Add(Me.TxtNombreTipoPago, 1, 5)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 6
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(640, 149)
        Me.MainLayout.TabIndex = 1
        Me.MainLayout.SetColumnSpan(Me.LblDescripción, 4)
        Me.MainLayout.SetColumnSpan(Me.TxtDescripción, 4)
        Me.MainLayout.SetColumnSpan(Me.LblTipoPago, 2)
        Me.MainLayout.SetColumnSpan(Me.LblNombreTipoPago, 3)
        Me.MainLayout.SetColumnSpan(Me.TxtNombreTipoPago, 4)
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
        Me.TxtCodigo.MaxLength = 3
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de la forma de pago")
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
        Me.TxtDescripción.MaxLength = 500
        Me.TxtDescripción.Name = "TxtDescripción"
        Me.TxtDescripción.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripción.RelatedForm = Nothing
        Me.TxtDescripción.RelatedTable = Nothing
        Me.TxtDescripción.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtDescripción, "Descripción de la forma de pago (Contado, Recibo a 30 días, etc.)")
        '
        'LblPrimerPago
        '
        Me.LblPrimerPago.AutoSize = True
        Me.LblPrimerPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrimerPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPrimerPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrimerPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrimerPago.Name = "LblPrimerPago"
        Me.LblPrimerPago.TabIndex = 4
        Me.LblPrimerPago.Text = "1er Pago (días)"
        Me.LblPrimerPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCadencia
        '
        Me.LblCadencia.AutoSize = True
        Me.LblCadencia.BackColor = System.Drawing.SystemColors.Control
        Me.LblCadencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCadencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCadencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCadencia.Name = "LblCadencia"
        Me.LblCadencia.TabIndex = 5
        Me.LblCadencia.Text = "Cadencia (días)"
        Me.LblCadencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRecibos
        '
        Me.LblRecibos.AutoSize = True
        Me.LblRecibos.BackColor = System.Drawing.SystemColors.Control
        Me.LblRecibos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRecibos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRecibos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRecibos.Name = "LblRecibos"
        Me.LblRecibos.TabIndex = 6
        Me.LblRecibos.Text = "Nº de Recibos"
        Me.LblRecibos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRecargo
        '
        Me.LblRecargo.AutoSize = True
        Me.LblRecargo.BackColor = System.Drawing.SystemColors.Control
        Me.LblRecargo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRecargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRecargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRecargo.Name = "LblRecargo"
        Me.LblRecargo.TabIndex = 7
        Me.LblRecargo.Text = "Recargo %"
        Me.LblRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPrimerPago
        '
        Me.TxtPrimerPago.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPrimerPago.DataBaseField = "PrimerPago"
        Me.TxtPrimerPago.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPrimerPago.Decimals = CType(0, Byte)
        Me.TxtPrimerPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPrimerPago.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPrimerPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrimerPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPrimerPago.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPrimerPago.MaxRecommendedValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtPrimerPago.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtPrimerPago.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPrimerPago.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPrimerPago.Name = "TxtPrimerPago"
        Me.TxtPrimerPago.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPrimerPago.TabIndex = 8
        Me.TxtPrimerPago.Text = "0"
        Me.TxtPrimerPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPrimerPago, "Días desde la fecha de la factura hasta el vencimiento del primer recibo")
        Me.TxtPrimerPago.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtCadencia
        '
        Me.TxtCadencia.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCadencia.DataBaseField = "Cadencia"
        Me.TxtCadencia.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCadencia.Decimals = CType(0, Byte)
        Me.TxtCadencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCadencia.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCadencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCadencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCadencia.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCadencia.MaxRecommendedValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtCadencia.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtCadencia.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCadencia.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCadencia.Name = "TxtCadencia"
        Me.TxtCadencia.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCadencia.TabIndex = 9
        Me.TxtCadencia.Text = "0"
        Me.TxtCadencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtCadencia, "Días entre los vencimientos de dos recibos seguidos")
        Me.TxtCadencia.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtRecibos
        '
        Me.TxtRecibos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRecibos.DataBaseField = "Recibos"
        Me.TxtRecibos.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRecibos.Decimals = CType(0, Byte)
        Me.TxtRecibos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRecibos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRecibos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRecibos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRecibos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRecibos.MaxRecommendedValue = New Decimal(New Integer() {255, 0, 0, 0})
        Me.TxtRecibos.Maxvalue = New Decimal(New Integer() {255, 0, 0, 0})
        Me.TxtRecibos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRecibos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRecibos.Name = "TxtRecibos"
        Me.TxtRecibos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtRecibos.TabIndex = 10
        Me.TxtRecibos.Text = "0"
        Me.TxtRecibos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRecibos, "Número de recibos en que se divide el importe")
        Me.TxtRecibos.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtRecargo
        '
        Me.TxtRecargo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRecargo.DataBaseField = "Recargo"
        Me.TxtRecargo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtRecargo.Decimals = CType(2, Byte)
        Me.TxtRecargo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRecargo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRecargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRecargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRecargo.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRecargo.MaxRecommendedValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtRecargo.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtRecargo.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRecargo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRecargo.Name = "TxtRecargo"
        Me.TxtRecargo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtRecargo.TabIndex = 11
        Me.TxtRecargo.Text = "0,00"
        Me.TxtRecargo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRecargo, "Porcentaje de recargo financiero que se aplica con esta forma de pago")
        Me.TxtRecargo.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblTipoPago
        '
        Me.LblTipoPago.AutoSize = True
        Me.LblTipoPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoPago.Name = "LblTipoPago"
        Me.LblTipoPago.TabIndex = 12
        Me.LblTipoPago.Text = "Tipo de Pago"
        Me.LblTipoPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreTipoPago
        '
        Me.LblNombreTipoPago.AutoSize = True
        Me.LblNombreTipoPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTipoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTipoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTipoPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTipoPago.Name = "LblNombreTipoPago"
        Me.LblNombreTipoPago.TabIndex = 13
        Me.LblNombreTipoPago.Text = "Descripción del tipo de pago"
        Me.LblNombreTipoPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTipoPago
        '
        Me.TxtTipoPago.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTipoPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTipoPago.DataBaseField = "TipoPago"
        Me.TxtTipoPago.DataBaseValue = ""
        Me.TxtTipoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTipoPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTipoPago.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTipoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTipoPago.MaxLength = 2
        Me.TxtTipoPago.Name = "TxtTipoPago"
        Me.TxtTipoPago.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreTipoPago
        Me.TxtTipoPago.RelatedFields.Add(FieldRelation1)
        Me.TxtTipoPago.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmTiposPago)
        Me.TxtTipoPago.RelatedTable = Me.TTiposPago
        Me.TxtTipoPago.TabIndex = 14
        Me.MainToolTip.SetToolTip(Me.TxtTipoPago, "Tipo de pago de los recibos de esta forma de pago")
        '
        'TxtNombreTipoPago
        '
        Me.TxtNombreTipoPago.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreTipoPago.DataBaseField = Nothing
        Me.TxtNombreTipoPago.DataBaseValue = ""
        Me.TxtNombreTipoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTipoPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTipoPago.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreTipoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTipoPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTipoPago.Name = "TxtNombreTipoPago"
        Me.TxtNombreTipoPago.ReadOnly = True
        Me.TxtNombreTipoPago.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreTipoPago.RelatedForm = Nothing
        Me.TxtNombreTipoPago.RelatedTable = Nothing
        Me.TxtNombreTipoPago.TabIndex = 15
        Me.TxtNombreTipoPago.TabStop = False
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3, Byte)
        Me.TFPagos.TableName = "FPagos"
        '
        'TTiposPago
        '
        Me.TTiposPago.MaxIdLenght = CType(2, Byte)
        Me.TTiposPago.TableName = "TipoPago"
        '
        'FrmPagos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 180)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TFPagos
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmPagos"
        Me.Text = "Formas de Pago"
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
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtDescripción As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblPrimerPago As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCadencia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblRecibos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblRecargo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtPrimerPago As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtCadencia As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtRecibos As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtRecargo As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblTipoPago As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreTipoPago As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTipoPago As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreTipoPago As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
    Friend WithEvents TTiposPago As FENLEREN.Data.Maestros.Tesoreria.TiposPago

End Class
End Namespace
