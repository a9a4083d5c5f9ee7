Namespace Movimientos.Ventas
Partial Public Class FrmPresupuestos
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'TxtTransportista
        '
        Me.TxtTransportista.RelatedTable = Me.TTransportistas
        Me.TxtTransportista.Size = New System.Drawing.Size(84, 20)
        Me.TxtTransportista.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTransportista, "Código del transportista que realiza el transporte")
        '
        'TTransportistas
        '
        Me.TTransportistas.MaxIdLenght = 6
        Me.TTransportistas.QuickMaxRegisters = 30
        Me.TTransportistas.TableName = "Transportistas"
        '
        'LblTransportista
        '
        Me.LblTransportista.AutoSize = True
        Me.LblTransportista.BackColor = System.Drawing.SystemColors.Control
        Me.LblTransportista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTransportista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTransportista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTransportista.Location = New System.Drawing.Point(3, 0)
        Me.LblTransportista.Name = "LblTransportista"
        Me.LblTransportista.Size = New System.Drawing.Size(84, 18)
        Me.LblTransportista.TabIndex = 0
        Me.LblTransportista.Text = "Transportista"
        Me.LblTransportista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreTransporte
        '
        Me.LblNombreTransporte.AutoSize = True
        Me.LblNombreTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTransporte.Location = New System.Drawing.Point(117, 0)
        Me.LblNombreTransporte.Name = "LblNombreTransporte"
        Me.LblNombreTransporte.Size = New System.Drawing.Size(253, 18)
        Me.LblNombreTransporte.TabIndex = 3
        Me.LblNombreTransporte.Text = "Nombre"
        Me.LblNombreTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelfTransporte
        '
        Me.LblTelfTransporte.AutoSize = True
        Me.LblTelfTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelfTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelfTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelfTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelfTransporte.Location = New System.Drawing.Point(376, 0)
        Me.LblTelfTransporte.Name = "LblTelfTransporte"
        Me.LblTelfTransporte.Size = New System.Drawing.Size(106, 18)
        Me.LblTelfTransporte.TabIndex = 5
        Me.LblTelfTransporte.Text = "Teléfono"
        Me.LblTelfTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpObservaciones
        '
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.Row30)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 4)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Size = New System.Drawing.Size(491, 178)
        Me.TbpObservaciones.TabIndex = 1
        Me.TbpObservaciones.Text = "Observa-ciones"
        '
        'Row30
        '
        Me.Row30.ColumnCount = 2
        Me.Row30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row30.Controls.Add(Me.LblObservacionesPantalla, 0, 0)
        Me.Row30.Controls.Add(Me.TxtObservacionesPantalla, 1, 0)
        Me.Row30.Controls.Add(Me.LblObservacionesImpresora, 0, 1)
        Me.Row30.Controls.Add(Me.TxtObservacionesImpresora, 1, 1)
        Me.Row30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row30.Location = New System.Drawing.Point(0, 0)
        Me.Row30.Margin = New System.Windows.Forms.Padding(0)
        Me.Row30.Name = "Row30"
        Me.Row30.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row30.RowCount = 2
        Me.Row30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row30.Size = New System.Drawing.Size(491, 178)
        Me.Row30.TabIndex = 0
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
        Me.LblObservacionesPantalla.Size = New System.Drawing.Size(45, 89)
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
        Me.TxtObservacionesPantalla.Size = New System.Drawing.Size(428, 83)
        Me.TxtObservacionesPantalla.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesPantalla, "Observaciones Visibles del Presupuesto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estas observaciones se imprimirán en el Presu" &
        "puesto.")
        '
        'LblObservacionesImpresora
        '
        Me.LblObservacionesImpresora.AutoSize = True
        Me.LblObservacionesImpresora.BackColor = System.Drawing.SystemColors.Control
        Me.LblObservacionesImpresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservacionesImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservacionesImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObservacionesImpresora.Location = New System.Drawing.Point(6, 89)
        Me.LblObservacionesImpresora.Name = "LblObservacionesImpresora"
        Me.LblObservacionesImpresora.Size = New System.Drawing.Size(45, 89)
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
        Me.TxtObservacionesImpresora.Location = New System.Drawing.Point(57, 92)
        Me.TxtObservacionesImpresora.MaxLength = 2000
        Me.TxtObservacionesImpresora.Multiline = True
        Me.TxtObservacionesImpresora.Name = "TxtObservacionesImpresora"
        Me.TxtObservacionesImpresora.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.RelatedForm = Nothing
        Me.TxtObservacionesImpresora.RelatedTable = Nothing
        Me.TxtObservacionesImpresora.Size = New System.Drawing.Size(428, 83)
        Me.TxtObservacionesImpresora.TabIndex = 3
        '
        'TbpCosteRiego
        '
        Me.TbpCosteRiego.BackColor = System.Drawing.SystemColors.Control
        Me.TbpCosteRiego.Controls.Add(Me.Row40)
        Me.TbpCosteRiego.Location = New System.Drawing.Point(4, 4)
        Me.TbpCosteRiego.Name = "TbpCosteRiego"
        Me.TbpCosteRiego.Size = New System.Drawing.Size(491, 178)
        Me.TbpCosteRiego.TabIndex = 4
        Me.TbpCosteRiego.Text = "Coste, banco y Riesgo"
        '
        'Row40
        '
        Me.Row40.ColumnCount = 1
        Me.Row40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row40.Controls.Add(Me.Row41, 0, 0)
        Me.Row40.Controls.Add(Me.Row42, 0, 1)
        Me.Row40.Controls.Add(Me.Row43, 0, 2)
        Me.Row40.Controls.Add(Me.Row44, 0, 3)
        Me.Row40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row40.Location = New System.Drawing.Point(0, 0)
        Me.Row40.Margin = New System.Windows.Forms.Padding(0)
        Me.Row40.Name = "Row40"
        Me.Row40.RowCount = 4
        Me.Row40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row40.Size = New System.Drawing.Size(491, 178)
        Me.Row40.TabIndex = 6
        '
        'Row41
        '
        Me.Row41.ColumnCount = 5
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.Controls.Add(Me.LblCosteLinea, 0, 0)
        Me.Row41.Controls.Add(Me.TxtCosteLinea, 0, 1)
        Me.Row41.Controls.Add(Me.LblNetoLinea, 1, 0)
        Me.Row41.Controls.Add(Me.LblBenefLinea, 2, 0)
        Me.Row41.Controls.Add(Me.LblMargenLineaCoste, 3, 0)
        Me.Row41.Controls.Add(Me.LblMargenLineaPvp, 4, 0)
        Me.Row41.Controls.Add(Me.TxtNetoLinea, 1, 1)
        Me.Row41.Controls.Add(Me.TxtBenefLinea, 2, 1)
        Me.Row41.Controls.Add(Me.TxtMargenLineaCoste, 3, 1)
        Me.Row41.Controls.Add(Me.TxtMargenLineaPvp, 4, 1)
        Me.Row41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row41.Location = New System.Drawing.Point(3, 0)
        Me.Row41.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row41.Name = "Row41"
        Me.Row41.RowCount = 2
        Me.Row41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row41.Size = New System.Drawing.Size(485, 44)
        Me.Row41.TabIndex = 0
        '
        'LblCosteLinea
        '
        Me.LblCosteLinea.AutoSize = True
        Me.LblCosteLinea.BackColor = System.Drawing.SystemColors.Control
        Me.LblCosteLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCosteLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCosteLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCosteLinea.Location = New System.Drawing.Point(3, 0)
        Me.LblCosteLinea.Name = "LblCosteLinea"
        Me.LblCosteLinea.Size = New System.Drawing.Size(91, 18)
        Me.LblCosteLinea.TabIndex = 0
        Me.LblCosteLinea.Text = "Coste Linea"
        Me.LblCosteLinea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCosteLinea
        '
        Me.TxtCosteLinea.BackColor = System.Drawing.Color.Empty
        Me.TxtCosteLinea.DataBaseField = ""
        Me.TxtCosteLinea.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCosteLinea.Decimals = CType(2, Byte)
        Me.TxtCosteLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCosteLinea.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCosteLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCosteLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCosteLinea.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCosteLinea.Location = New System.Drawing.Point(3, 21)
        Me.TxtCosteLinea.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteLinea.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteLinea.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCosteLinea.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtCosteLinea.Name = "TxtCosteLinea"
        Me.TxtCosteLinea.ReadOnly = True
        Me.TxtCosteLinea.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCosteLinea.Size = New System.Drawing.Size(91, 20)
        Me.TxtCosteLinea.TabIndex = 1
        Me.TxtCosteLinea.TabStop = False
        Me.TxtCosteLinea.Text = "0,00"
        Me.TxtCosteLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCosteLinea.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblNetoLinea
        '
        Me.LblNetoLinea.AutoSize = True
        Me.LblNetoLinea.BackColor = System.Drawing.SystemColors.Control
        Me.LblNetoLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNetoLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetoLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNetoLinea.Location = New System.Drawing.Point(100, 0)
        Me.LblNetoLinea.Name = "LblNetoLinea"
        Me.LblNetoLinea.Size = New System.Drawing.Size(91, 18)
        Me.LblNetoLinea.TabIndex = 2
        Me.LblNetoLinea.Text = "Neto Linea"
        Me.LblNetoLinea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBenefLinea
        '
        Me.LblBenefLinea.AutoSize = True
        Me.LblBenefLinea.BackColor = System.Drawing.SystemColors.Control
        Me.LblBenefLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBenefLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBenefLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBenefLinea.Location = New System.Drawing.Point(197, 0)
        Me.LblBenefLinea.Name = "LblBenefLinea"
        Me.LblBenefLinea.Size = New System.Drawing.Size(91, 18)
        Me.LblBenefLinea.TabIndex = 4
        Me.LblBenefLinea.Text = "Beneficio"
        Me.LblBenefLinea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMargenLineaCoste
        '
        Me.LblMargenLineaCoste.AutoSize = True
        Me.LblMargenLineaCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenLineaCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenLineaCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenLineaCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenLineaCoste.Location = New System.Drawing.Point(294, 0)
        Me.LblMargenLineaCoste.Name = "LblMargenLineaCoste"
        Me.LblMargenLineaCoste.Size = New System.Drawing.Size(91, 18)
        Me.LblMargenLineaCoste.TabIndex = 6
        Me.LblMargenLineaCoste.Text = "%Margen Coste"
        Me.LblMargenLineaCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMargenLineaPvp
        '
        Me.LblMargenLineaPvp.AutoSize = True
        Me.LblMargenLineaPvp.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenLineaPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenLineaPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenLineaPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenLineaPvp.Location = New System.Drawing.Point(391, 0)
        Me.LblMargenLineaPvp.Name = "LblMargenLineaPvp"
        Me.LblMargenLineaPvp.Size = New System.Drawing.Size(91, 18)
        Me.LblMargenLineaPvp.TabIndex = 8
        Me.LblMargenLineaPvp.Text = "%Margen Pvp"
        Me.LblMargenLineaPvp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNetoLinea
        '
        Me.TxtNetoLinea.BackColor = System.Drawing.Color.Empty
        Me.TxtNetoLinea.DataBaseField = ""
        Me.TxtNetoLinea.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtNetoLinea.Decimals = CType(2, Byte)
        Me.TxtNetoLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNetoLinea.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNetoLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetoLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNetoLinea.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNetoLinea.Location = New System.Drawing.Point(100, 21)
        Me.TxtNetoLinea.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoLinea.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoLinea.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNetoLinea.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtNetoLinea.Name = "TxtNetoLinea"
        Me.TxtNetoLinea.ReadOnly = True
        Me.TxtNetoLinea.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNetoLinea.Size = New System.Drawing.Size(91, 20)
        Me.TxtNetoLinea.TabIndex = 3
        Me.TxtNetoLinea.TabStop = False
        Me.TxtNetoLinea.Text = "0,00"
        Me.TxtNetoLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNetoLinea.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtBenefLinea
        '
        Me.TxtBenefLinea.BackColor = System.Drawing.Color.Empty
        Me.TxtBenefLinea.DataBaseField = ""
        Me.TxtBenefLinea.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBenefLinea.Decimals = CType(2, Byte)
        Me.TxtBenefLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBenefLinea.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtBenefLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBenefLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBenefLinea.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtBenefLinea.Location = New System.Drawing.Point(197, 21)
        Me.TxtBenefLinea.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefLinea.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefLinea.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBenefLinea.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtBenefLinea.Name = "TxtBenefLinea"
        Me.TxtBenefLinea.ReadOnly = True
        Me.TxtBenefLinea.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBenefLinea.Size = New System.Drawing.Size(91, 20)
        Me.TxtBenefLinea.TabIndex = 5
        Me.TxtBenefLinea.TabStop = False
        Me.TxtBenefLinea.Text = "0,00"
        Me.TxtBenefLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtBenefLinea.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtMargenLineaCoste
        '
        Me.TxtMargenLineaCoste.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaCoste.DataBaseField = ""
        Me.TxtMargenLineaCoste.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenLineaCoste.Decimals = CType(2, Byte)
        Me.TxtMargenLineaCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenLineaCoste.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenLineaCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenLineaCoste.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenLineaCoste.Location = New System.Drawing.Point(294, 21)
        Me.TxtMargenLineaCoste.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaCoste.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaCoste.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenLineaCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenLineaCoste.Name = "TxtMargenLineaCoste"
        Me.TxtMargenLineaCoste.ReadOnly = True
        Me.TxtMargenLineaCoste.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaCoste.Size = New System.Drawing.Size(91, 20)
        Me.TxtMargenLineaCoste.TabIndex = 7
        Me.TxtMargenLineaCoste.TabStop = False
        Me.TxtMargenLineaCoste.Text = "0,00"
        Me.TxtMargenLineaCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenLineaCoste.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtMargenLineaPvp
        '
        Me.TxtMargenLineaPvp.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaPvp.DataBaseField = ""
        Me.TxtMargenLineaPvp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenLineaPvp.Decimals = CType(2, Byte)
        Me.TxtMargenLineaPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenLineaPvp.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenLineaPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenLineaPvp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenLineaPvp.Location = New System.Drawing.Point(391, 21)
        Me.TxtMargenLineaPvp.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaPvp.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaPvp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenLineaPvp.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenLineaPvp.Name = "TxtMargenLineaPvp"
        Me.TxtMargenLineaPvp.ReadOnly = True
        Me.TxtMargenLineaPvp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaPvp.Size = New System.Drawing.Size(91, 20)
        Me.TxtMargenLineaPvp.TabIndex = 9
        Me.TxtMargenLineaPvp.TabStop = False
        Me.TxtMargenLineaPvp.Text = "0,00"
        Me.TxtMargenLineaPvp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenLineaPvp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Row42
        '
        Me.Row42.ColumnCount = 5
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row42.Controls.Add(Me.LblCosteTotal, 0, 0)
        Me.Row42.Controls.Add(Me.TxtCosteTotal, 0, 1)
        Me.Row42.Controls.Add(Me.LblNetoVenta, 1, 0)
        Me.Row42.Controls.Add(Me.LblBenefTotal, 2, 0)
        Me.Row42.Controls.Add(Me.LblMargenCoste, 3, 0)
        Me.Row42.Controls.Add(Me.LblMargenPvp, 4, 0)
        Me.Row42.Controls.Add(Me.TxtNetoVenta, 1, 1)
        Me.Row42.Controls.Add(Me.TxtBenefTotal, 2, 1)
        Me.Row42.Controls.Add(Me.TxtMargenCoste, 3, 1)
        Me.Row42.Controls.Add(Me.TxtMargenPvp, 4, 1)
        Me.Row42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row42.Location = New System.Drawing.Point(3, 44)
        Me.Row42.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row42.Name = "Row42"
        Me.Row42.RowCount = 2
        Me.Row42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row42.Size = New System.Drawing.Size(485, 44)
        Me.Row42.TabIndex = 1
        '
        'LblCosteTotal
        '
        Me.LblCosteTotal.AutoSize = True
        Me.LblCosteTotal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCosteTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCosteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCosteTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCosteTotal.Location = New System.Drawing.Point(3, 0)
        Me.LblCosteTotal.Name = "LblCosteTotal"
        Me.LblCosteTotal.Size = New System.Drawing.Size(91, 18)
        Me.LblCosteTotal.TabIndex = 0
        Me.LblCosteTotal.Text = "Coste Total"
        Me.LblCosteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCosteTotal
        '
        Me.TxtCosteTotal.BackColor = System.Drawing.Color.Empty
        Me.TxtCosteTotal.DataBaseField = "Coste"
        Me.TxtCosteTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCosteTotal.Decimals = CType(2, Byte)
        Me.TxtCosteTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCosteTotal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCosteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCosteTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCosteTotal.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCosteTotal.Location = New System.Drawing.Point(3, 21)
        Me.TxtCosteTotal.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteTotal.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCosteTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtCosteTotal.Name = "TxtCosteTotal"
        Me.TxtCosteTotal.ReadOnly = True
        Me.TxtCosteTotal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCosteTotal.Size = New System.Drawing.Size(91, 20)
        Me.TxtCosteTotal.TabIndex = 1
        Me.TxtCosteTotal.TabStop = False
        Me.TxtCosteTotal.Text = "0,00"
        Me.TxtCosteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCosteTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblNetoVenta
        '
        Me.LblNetoVenta.AutoSize = True
        Me.LblNetoVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblNetoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNetoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNetoVenta.Location = New System.Drawing.Point(100, 0)
        Me.LblNetoVenta.Name = "LblNetoVenta"
        Me.LblNetoVenta.Size = New System.Drawing.Size(91, 18)
        Me.LblNetoVenta.TabIndex = 2
        Me.LblNetoVenta.Text = "Neto de Venta"
        Me.LblNetoVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBenefTotal
        '
        Me.LblBenefTotal.AutoSize = True
        Me.LblBenefTotal.BackColor = System.Drawing.SystemColors.Control
        Me.LblBenefTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBenefTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBenefTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBenefTotal.Location = New System.Drawing.Point(197, 0)
        Me.LblBenefTotal.Name = "LblBenefTotal"
        Me.LblBenefTotal.Size = New System.Drawing.Size(91, 18)
        Me.LblBenefTotal.TabIndex = 4
        Me.LblBenefTotal.Text = "Beneficio"
        Me.LblBenefTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMargenCoste
        '
        Me.LblMargenCoste.AutoSize = True
        Me.LblMargenCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenCoste.Location = New System.Drawing.Point(294, 0)
        Me.LblMargenCoste.Name = "LblMargenCoste"
        Me.LblMargenCoste.Size = New System.Drawing.Size(91, 18)
        Me.LblMargenCoste.TabIndex = 6
        Me.LblMargenCoste.Text = "%Margen Coste"
        Me.LblMargenCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMargenPvp
        '
        Me.LblMargenPvp.AutoSize = True
        Me.LblMargenPvp.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenPvp.Location = New System.Drawing.Point(391, 0)
        Me.LblMargenPvp.Name = "LblMargenPvp"
        Me.LblMargenPvp.Size = New System.Drawing.Size(91, 18)
        Me.LblMargenPvp.TabIndex = 8
        Me.LblMargenPvp.Text = "%Margen Pvp"
        Me.LblMargenPvp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNetoVenta
        '
        Me.TxtNetoVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtNetoVenta.DataBaseField = "TotalSinDtos"
        Me.TxtNetoVenta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtNetoVenta.Decimals = CType(2, Byte)
        Me.TxtNetoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNetoVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNetoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNetoVenta.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNetoVenta.Location = New System.Drawing.Point(100, 21)
        Me.TxtNetoVenta.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoVenta.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoVenta.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNetoVenta.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtNetoVenta.Name = "TxtNetoVenta"
        Me.TxtNetoVenta.ReadOnly = True
        Me.TxtNetoVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNetoVenta.Size = New System.Drawing.Size(91, 20)
        Me.TxtNetoVenta.TabIndex = 3
        Me.TxtNetoVenta.TabStop = False
        Me.TxtNetoVenta.Text = "0,00"
        Me.TxtNetoVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNetoVenta.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtBenefTotal
        '
        Me.TxtBenefTotal.BackColor = System.Drawing.Color.Empty
        Me.TxtBenefTotal.DataBaseField = "BeneficioBruto"
        Me.TxtBenefTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBenefTotal.Decimals = CType(2, Byte)
        Me.TxtBenefTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBenefTotal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtBenefTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBenefTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBenefTotal.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtBenefTotal.Location = New System.Drawing.Point(197, 21)
        Me.TxtBenefTotal.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefTotal.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBenefTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtBenefTotal.Name = "TxtBenefTotal"
        Me.TxtBenefTotal.ReadOnly = True
        Me.TxtBenefTotal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBenefTotal.Size = New System.Drawing.Size(91, 20)
        Me.TxtBenefTotal.TabIndex = 5
        Me.TxtBenefTotal.TabStop = False
        Me.TxtBenefTotal.Text = "0,00"
        Me.TxtBenefTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtBenefTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtMargenCoste
        '
        Me.TxtMargenCoste.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenCoste.DataBaseField = ""
        Me.TxtMargenCoste.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenCoste.Decimals = CType(2, Byte)
        Me.TxtMargenCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenCoste.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenCoste.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenCoste.Location = New System.Drawing.Point(294, 21)
        Me.TxtMargenCoste.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenCoste.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenCoste.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenCoste.Name = "TxtMargenCoste"
        Me.TxtMargenCoste.ReadOnly = True
        Me.TxtMargenCoste.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenCoste.Size = New System.Drawing.Size(91, 20)
        Me.TxtMargenCoste.TabIndex = 7
        Me.TxtMargenCoste.TabStop = False
        Me.TxtMargenCoste.Text = "0,00"
        Me.TxtMargenCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenCoste.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtMargenPvp
        '
        Me.TxtMargenPvp.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenPvp.DataBaseField = ""
        Me.TxtMargenPvp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenPvp.Decimals = CType(2, Byte)
        Me.TxtMargenPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenPvp.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenPvp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenPvp.Location = New System.Drawing.Point(391, 21)
        Me.TxtMargenPvp.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenPvp.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenPvp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenPvp.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenPvp.Name = "TxtMargenPvp"
        Me.TxtMargenPvp.ReadOnly = True
        Me.TxtMargenPvp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenPvp.Size = New System.Drawing.Size(91, 20)
        Me.TxtMargenPvp.TabIndex = 9
        Me.TxtMargenPvp.TabStop = False
        Me.TxtMargenPvp.Text = "0,00"
        Me.TxtMargenPvp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenPvp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Row43
        '
        Me.Row43.ColumnCount = 5
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.Controls.Add(Me.LblRiesgoCliente, 0, 0)
        Me.Row43.Controls.Add(Me.TxtRiesgoCliente, 0, 1)
        Me.Row43.Controls.Add(Me.LblRiesgoAcumulado, 1, 0)
        Me.Row43.Controls.Add(Me.LblRiesgoDisponible, 2, 0)
        Me.Row43.Controls.Add(Me.TxtRiesgoAcumulado, 1, 1)
        Me.Row43.Controls.Add(Me.TxtRiesgoDisponible, 2, 1)
        Me.Row43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row43.Location = New System.Drawing.Point(3, 88)
        Me.Row43.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row43.Name = "Row43"
        Me.Row43.RowCount = 2
        Me.Row43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row43.Size = New System.Drawing.Size(485, 44)
        Me.Row43.TabIndex = 2
        '
        'LblRiesgoCliente
        '
        Me.LblRiesgoCliente.AutoSize = True
        Me.LblRiesgoCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblRiesgoCliente.Name = "LblRiesgoCliente"
        Me.LblRiesgoCliente.Size = New System.Drawing.Size(91, 18)
        Me.LblRiesgoCliente.TabIndex = 0
        Me.LblRiesgoCliente.Text = "Riesgo Cliente"
        Me.LblRiesgoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRiesgoAcumulado
        '
        Me.LblRiesgoAcumulado.AutoSize = True
        Me.LblRiesgoAcumulado.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoAcumulado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoAcumulado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoAcumulado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoAcumulado.Location = New System.Drawing.Point(100, 0)
        Me.LblRiesgoAcumulado.Name = "LblRiesgoAcumulado"
        Me.LblRiesgoAcumulado.Size = New System.Drawing.Size(91, 18)
        Me.LblRiesgoAcumulado.TabIndex = 2
        Me.LblRiesgoAcumulado.Text = "Acumulado"
        Me.LblRiesgoAcumulado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRiesgoDisponible
        '
        Me.LblRiesgoDisponible.AutoSize = True
        Me.LblRiesgoDisponible.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoDisponible.Location = New System.Drawing.Point(197, 0)
        Me.LblRiesgoDisponible.Name = "LblRiesgoDisponible"
        Me.LblRiesgoDisponible.Size = New System.Drawing.Size(91, 18)
        Me.LblRiesgoDisponible.TabIndex = 4
        Me.LblRiesgoDisponible.Text = "Disponible"
        Me.LblRiesgoDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row44
        '
        Me.Row44.ColumnCount = 3
        Me.Row44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row44.Controls.Add(Me.CmdEditaIBAN, 1, 1)
        Me.Row44.Controls.Add(Me.LblIBAN, 0, 0)
        Me.Row44.Controls.Add(Me.LblBanco, 2, 0)
        Me.Row44.Controls.Add(Me.CmbIBAN, 0, 1)
        Me.Row44.Controls.Add(Me.CmbBanco, 2, 1)
        Me.Row44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row44.Location = New System.Drawing.Point(3, 132)
        Me.Row44.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row44.Name = "Row44"
        Me.Row44.RowCount = 2
        Me.Row44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row44.Size = New System.Drawing.Size(485, 46)
        Me.Row44.TabIndex = 3
        '
        'CmdEditaIBAN
        '
        Me.CmdEditaIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdEditaIBAN.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.CmdEditaIBAN.FlatAppearance.BorderSize = 0
        Me.CmdEditaIBAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEditaIBAN.Image = My.Resources.Resources.FullView_16x16
        Me.CmdEditaIBAN.Location = New System.Drawing.Point(231, 19)
        Me.CmdEditaIBAN.Margin = New System.Windows.Forms.Padding(1, 1, 3, 3)
        Me.CmdEditaIBAN.Name = "CmdEditaIBAN"
        Me.CmdEditaIBAN.Size = New System.Drawing.Size(20, 24)
        Me.CmdEditaIBAN.TabIndex = 4
        Me.CmdEditaIBAN.TabStop = False
        Me.CmdEditaIBAN.UseVisualStyleBackColor = True
        '
        'LblIBAN
        '
        Me.LblIBAN.AutoSize = True
        Me.LblIBAN.BackColor = System.Drawing.SystemColors.Control
        Me.LblIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIBAN.Location = New System.Drawing.Point(3, 0)
        Me.LblIBAN.Name = "LblIBAN"
        Me.LblIBAN.Size = New System.Drawing.Size(224, 18)
        Me.LblIBAN.TabIndex = 0
        Me.LblIBAN.Text = "Cuenta IBAN de cobro"
        Me.LblIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBanco
        '
        Me.LblBanco.AutoSize = True
        Me.LblBanco.BackColor = System.Drawing.SystemColors.Control
        Me.LblBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBanco.Location = New System.Drawing.Point(257, 0)
        Me.LblBanco.Name = "LblBanco"
        Me.LblBanco.Size = New System.Drawing.Size(225, 18)
        Me.LblBanco.TabIndex = 2
        Me.LblBanco.Text = "Banco de cobro (SWIFT)"
        Me.LblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbIBAN
        '
        Me.CmbIBAN.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbIBAN.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbIBAN.BackColor = System.Drawing.Color.Empty
        Me.CmbIBAN.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbIBAN.DataBaseField = "IBAN"
        Me.CmbIBAN.DataBaseValue = ""
        Me.CmbIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbIBAN.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbIBAN.Location = New System.Drawing.Point(3, 21)
        Me.CmbIBAN.MaxLength = 40
        Me.CmbIBAN.Name = "CmbIBAN"
        Me.CmbIBAN.RelatedForm = Nothing
        Me.CmbIBAN.Size = New System.Drawing.Size(224, 21)
        Me.CmbIBAN.TabIndex = 1
        '
        'CmbBanco
        '
        Me.CmbBanco.BackColor = System.Drawing.Color.Empty
        Me.CmbBanco.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
        Me.CmbBanco.DataBaseField = "Banco"
        Me.CmbBanco.DataBaseValue = Nothing
        Me.CmbBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbBanco.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    End Sub

#End Region

End Class
End Namespace
