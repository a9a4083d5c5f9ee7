Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrevisionTesoreria
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        Me.components = New System.ComponentModel.Container
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DgvNumericCell11 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell12 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell13 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell14 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell15 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell16 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell17 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell18 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell19 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell20 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell21 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell22 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell23 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell24 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell25 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim StripLine1 As System.Windows.Forms.DataVisualization.Charting.StripLine = New System.Windows.Forms.DataVisualization.Charting.StripLine
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrevisionTesoreria))
        Me.TxtDescPGC = New Pribeza.WinForms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TsBuscar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TsPreviusMonth = New System.Windows.Forms.ToolStripButton
        Me.TsMonth = New System.Windows.Forms.ToolStripTextBox
        Me.TsNextMonth = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TsPreviusYear = New System.Windows.Forms.ToolStripButton
        Me.TsYear = New System.Windows.Forms.ToolStripTextBox
        Me.TsNextYear = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TsDescripcionFecha = New System.Windows.Forms.ToolStripLabel
        Me.TxtTTTCobros = New Pribeza.WinForms.NumericTextBox
        Me.TxtTTTPagos = New Pribeza.WinForms.NumericTextBox
        Me.TxtTTT = New Pribeza.WinForms.NumericTextBox
        Me.TxtSaldoIni = New Pribeza.WinForms.NumericTextBox
        Me.TxtSaldoDia = New Pribeza.WinForms.NumericTextBox
        Me.CmdBuscaPGC = New Pribeza.WinForms.SearchButton
        Me.TxtPGC = New Pribeza.WinForms.TextBox
        Me.Tpgc = New FENLEREN.Data.Maestros.Contabilidad.PGC
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.DGVCalendario = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClDia = New Pribeza.WinForms.DGVNumericColumn
        Me.ClAnterior = New Pribeza.WinForms.DGVNumericColumn
        Me.ClEnero = New Pribeza.WinForms.DGVNumericColumn
        Me.ClFebrero = New Pribeza.WinForms.DGVNumericColumn
        Me.CIMarzo = New Pribeza.WinForms.DGVNumericColumn
        Me.CIAbril = New Pribeza.WinForms.DGVNumericColumn
        Me.CIMayo = New Pribeza.WinForms.DGVNumericColumn
        Me.CIJunio = New Pribeza.WinForms.DGVNumericColumn
        Me.CIJulio = New Pribeza.WinForms.DGVNumericColumn
        Me.CIAgosto = New Pribeza.WinForms.DGVNumericColumn
        Me.CISeptiembre = New Pribeza.WinForms.DGVNumericColumn
        Me.CIOctubre = New Pribeza.WinForms.DGVNumericColumn
        Me.CINoviembre = New Pribeza.WinForms.DGVNumericColumn
        Me.CIDiciembre = New Pribeza.WinForms.DGVNumericColumn
        Me.CIPosterior = New Pribeza.WinForms.DGVNumericColumn
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.LblTTT = New Pribeza.WinForms.Label
        Me.LblTTTPagos = New Pribeza.WinForms.Label
        Me.LblTTTCobros = New Pribeza.WinForms.Label
        Me.LblPGC = New Pribeza.WinForms.Label
        Me.LblDescripcionPGC = New Pribeza.WinForms.Label
        Me.LblSaldoIni = New Pribeza.WinForms.Label
        Me.LblSaldoDia = New Pribeza.WinForms.Label
        Me.Grafico = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DGVCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        If ConGrafico Then CType(Me.Grafico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtDescPGC
        '
        Me.TxtDescPGC.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDescPGC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDescPGC.DataBaseField = Nothing
        Me.TxtDescPGC.DataBaseValue = ""
        Me.TxtDescPGC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescPGC.FillCharacter = CType("0", Char)
        Me.TxtDescPGC.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDescPGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescPGC.Location = New System.Drawing.Point(751, 25)
        Me.TxtDescPGC.Name = "TxtDescPGC"
        Me.TxtDescPGC.ReadOnly = True
        Me.TxtDescPGC.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtDescPGC.RelatedForm = Nothing
        Me.TxtDescPGC.RelatedTable = Nothing
        Me.TxtDescPGC.Size = New System.Drawing.Size(261, 20)
        Me.TxtDescPGC.TabIndex = 11
        Me.TxtDescPGC.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtDescPGC, "Descripción de la cuenta")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsBuscar, Me.ToolStripSeparator2, Me.TsPreviusMonth, Me.TsMonth, Me.TsNextMonth, Me.ToolStripSeparator1, Me.TsPreviusYear, Me.TsYear, Me.TsNextYear, Me.ToolStripSeparator3, Me.TsDescripcionFecha})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1172, 31)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TsBuscar
        '
        Me.TsBuscar.AccessibleDescription = "Buscar Recibos de Cobro para la ventana de previsión"
        Me.TsBuscar.Image = My.Resources.Resources.Magnify
        Me.TsBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBuscar.Name = "TsBuscar"
        Me.TsBuscar.Size = New System.Drawing.Size(70, 28)
        Me.TsBuscar.Text = "Buscar"
        Me.TsBuscar.ToolTipText = "Buscar Recibos de Cobro para la previsión (F3)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsPreviusMonth
        '
        Me.TsPreviusMonth.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPreviusMonth.Image = My.Resources.Resources.SortLeft
        Me.TsPreviusMonth.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPreviusMonth.Name = "TsPreviusMonth"
        Me.TsPreviusMonth.Size = New System.Drawing.Size(28, 28)
        Me.TsPreviusMonth.Text = "Mes Anterior"
        Me.TsPreviusMonth.ToolTipText = "Selecciona el mes anterior"
        '
        'TsMonth
        '
        Me.TsMonth.Name = "TsMonth"
        Me.TsMonth.ReadOnly = True
        Me.TsMonth.Size = New System.Drawing.Size(100, 31)
        Me.TsMonth.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TsMonth.ToolTipText = "Año de la busqueda rápida de la prevision"
        '
        'TsNextMonth
        '
        Me.TsNextMonth.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsNextMonth.Image = My.Resources.Resources.SortRight
        Me.TsNextMonth.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsNextMonth.Name = "TsNextMonth"
        Me.TsNextMonth.Size = New System.Drawing.Size(28, 28)
        Me.TsNextMonth.ToolTipText = "Selecciona el mes siguiente"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsPreviusYear
        '
        Me.TsPreviusYear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPreviusYear.Image = My.Resources.Resources.SortLeft
        Me.TsPreviusYear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPreviusYear.Name = "TsPreviusYear"
        Me.TsPreviusYear.Size = New System.Drawing.Size(28, 28)
        Me.TsPreviusYear.ToolTipText = "Selecciona el año anterior"
        '
        'TsYear
        '
        Me.TsYear.Name = "TsYear"
        Me.TsYear.ReadOnly = True
        Me.TsYear.Size = New System.Drawing.Size(100, 31)
        Me.TsYear.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TsYear.ToolTipText = "Año de la busqueda rápida de la prevision"
        '
        'TsNextYear
        '
        Me.TsNextYear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsNextYear.Image = My.Resources.Resources.SortRight
        Me.TsNextYear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsNextYear.Name = "TsNextYear"
        Me.TsNextYear.Size = New System.Drawing.Size(28, 28)
        Me.TsNextYear.ToolTipText = "Selecciona el año siguiente"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'TsDescripcionFecha
        '
        Me.TsDescripcionFecha.AutoSize = False
        Me.TsDescripcionFecha.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TsDescripcionFecha.Name = "TsDescripcionFecha"
        Me.TsDescripcionFecha.Size = New System.Drawing.Size(360, 28)
        Me.TsDescripcionFecha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTTTCobros
        '
        Me.TxtTTTCobros.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTTTCobros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTTTCobros.DataBaseField = ""
        Me.TxtTTTCobros.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTTTCobros.Decimals = CType(2, Byte)
        Me.TxtTTTCobros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTTTCobros.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTTTCobros.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTTCobros.ForeColor = System.Drawing.Color.Green
        Me.TxtTTTCobros.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTTTCobros.Location = New System.Drawing.Point(1018, 25)
        Me.TxtTTTCobros.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtTTTCobros.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtTTTCobros.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTTTCobros.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtTTTCobros.Name = "TxtTTTCobros"
        Me.TxtTTTCobros.ReadOnly = True
        Me.TxtTTTCobros.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtTTTCobros.Size = New System.Drawing.Size(145, 22)
        Me.TxtTTTCobros.TabIndex = 0
        Me.TxtTTTCobros.TabStop = False
        Me.TxtTTTCobros.Text = "0,00"
        Me.TxtTTTCobros.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTTTCobros, "Total Cobros en pantalla")
        Me.TxtTTTCobros.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTTTPagos
        '
        Me.TxtTTTPagos.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTTTPagos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTTTPagos.DataBaseField = ""
        Me.TxtTTTPagos.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTTTPagos.Decimals = CType(2, Byte)
        Me.TxtTTTPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTTTPagos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTTTPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTTPagos.ForeColor = System.Drawing.Color.Red
        Me.TxtTTTPagos.ForeColorSpecial = System.Drawing.Color.Green
        Me.TxtTTTPagos.Location = New System.Drawing.Point(1018, 72)
        Me.TxtTTTPagos.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtTTTPagos.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtTTTPagos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTTTPagos.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtTTTPagos.Name = "TxtTTTPagos"
        Me.TxtTTTPagos.ReadOnly = True
        Me.TxtTTTPagos.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtTTTPagos.Size = New System.Drawing.Size(145, 22)
        Me.TxtTTTPagos.TabIndex = 1
        Me.TxtTTTPagos.TabStop = False
        Me.TxtTTTPagos.Text = "0,00"
        Me.TxtTTTPagos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTTTPagos, "Total Pagos en pantalla")
        Me.TxtTTTPagos.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTTT
        '
        Me.TxtTTT.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTTT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTTT.DataBaseField = ""
        Me.TxtTTT.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTTT.Decimals = CType(2, Byte)
        Me.TxtTTT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTTT.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTTT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTT.ForeColor = System.Drawing.Color.Green
        Me.TxtTTT.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtTTT.Location = New System.Drawing.Point(1018, 119)
        Me.TxtTTT.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtTTT.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtTTT.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTTT.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtTTT.Name = "TxtTTT"
        Me.TxtTTT.ReadOnly = True
        Me.TxtTTT.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtTTT.Size = New System.Drawing.Size(145, 22)
        Me.TxtTTT.TabIndex = 2
        Me.TxtTTT.TabStop = False
        Me.TxtTTT.Text = "0,00"
        Me.TxtTTT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTTT, "Total Saldo en Pantalla")
        Me.TxtTTT.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtSaldoIni
        '
        Me.TxtSaldoIni.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSaldoIni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSaldoIni.DataBaseField = ""
        Me.TxtSaldoIni.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtSaldoIni.Decimals = CType(2, Byte)
        Me.TxtSaldoIni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSaldoIni.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSaldoIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaldoIni.ForeColor = System.Drawing.Color.Green
        Me.TxtSaldoIni.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtSaldoIni.Location = New System.Drawing.Point(626, 72)
        Me.TxtSaldoIni.MaxRecommendedValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.TxtSaldoIni.Maxvalue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.TxtSaldoIni.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtSaldoIni.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtSaldoIni.Name = "TxtSaldoIni"
        Me.TxtSaldoIni.ReadOnly = True
        Me.TxtSaldoIni.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtSaldoIni.Size = New System.Drawing.Size(94, 22)
        Me.TxtSaldoIni.TabIndex = 12
        Me.TxtSaldoIni.Text = "0,00"
        Me.TxtSaldoIni.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtSaldoIni, "Saldo Inicial de la cuenta")
        Me.TxtSaldoIni.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtSaldoDia
        '
        Me.TxtSaldoDia.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSaldoDia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSaldoDia.DataBaseField = ""
        Me.TxtSaldoDia.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtSaldoDia.Decimals = CType(2, Byte)
        Me.TxtSaldoDia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSaldoDia.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSaldoDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaldoDia.ForeColor = System.Drawing.Color.Green
        Me.TxtSaldoDia.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtSaldoDia.Location = New System.Drawing.Point(626, 119)
        Me.TxtSaldoDia.MaxRecommendedValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.TxtSaldoDia.Maxvalue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.TxtSaldoDia.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtSaldoDia.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtSaldoDia.Name = "TxtSaldoDia"
        Me.TxtSaldoDia.ReadOnly = True
        Me.TxtSaldoDia.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtSaldoDia.Size = New System.Drawing.Size(94, 22)
        Me.TxtSaldoDia.TabIndex = 13
        Me.TxtSaldoDia.TabStop = False
        Me.TxtSaldoDia.Text = "0,00"
        Me.TxtSaldoDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtSaldoDia, "Saldo Calculado para el día seleccionado")
        Me.TxtSaldoDia.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'CmdBuscaPGC
        '
        Me.CmdBuscaPGC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaPGC.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaPGC.Location = New System.Drawing.Point(724, 25)
        Me.CmdBuscaPGC.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaPGC.Name = "CmdBuscaPGC"
        Me.CmdBuscaPGC.Size = New System.Drawing.Size(22, 19)
        Me.CmdBuscaPGC.TabIndex = 15
        Me.CmdBuscaPGC.TextBox = Me.TxtPGC
        Me.MainToolTip.SetToolTip(Me.CmdBuscaPGC, "Seleccione la cuenta para calcular el Saldo Inicial")
        '
        'TxtPGC
        '
        Me.TxtPGC.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPGC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPGC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPGC.DataBaseField = Nothing
        Me.TxtPGC.DataBaseValue = "57"
        Me.TxtPGC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPGC.FillCharacter = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtPGC.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPGC.Location = New System.Drawing.Point(626, 25)
        Me.TxtPGC.MaxLength = 0
        Me.TxtPGC.Name = "TxtPGC"
        Me.TxtPGC.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtDescPGC
        Me.TxtPGC.RelatedFields.Add(FieldRelation1)
        Me.TxtPGC.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtPGC.RelatedTable = Me.Tpgc
        Me.TxtPGC.Size = New System.Drawing.Size(94, 20)
        Me.TxtPGC.TabIndex = 14
        Me.TxtPGC.Text = "57"
        Me.MainToolTip.SetToolTip(Me.TxtPGC, "Cuenta Bancaria para Saldo Inicial")
        '
        'Tpgc
        '
        Me.Tpgc.FixedLenght = False
        Me.Tpgc.MaxIdLenght = CType(0, Byte)
        Me.Tpgc.TableName = "PGC"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DGVCalendario, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1172, 603)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'DGVCalendario
        '
        Me.DGVCalendario.AllowUserToAddRows = False
        Me.DGVCalendario.AllowUserToCloneRow = False
        Me.DGVCalendario.AllowUserToDeleteRows = False
        Me.DGVCalendario.AllowUserToResizeColumns = False
        Me.DGVCalendario.AllowUserToSort = False
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Flat
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVCalendario.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVCalendario.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVCalendario.Columns.Add(Me.ClDia)
        Me.DGVCalendario.Columns.Add(Me.ClAnterior)
        Me.DGVCalendario.Columns.Add(Me.ClEnero)
        Me.DGVCalendario.Columns.Add(Me.ClFebrero)
        Me.DGVCalendario.Columns.Add(Me.CIMarzo)
        Me.DGVCalendario.Columns.Add(Me.CIAbril)
        Me.DGVCalendario.Columns.Add(Me.CIMayo)
        Me.DGVCalendario.Columns.Add(Me.CIJunio)
        Me.DGVCalendario.Columns.Add(Me.CIJulio)
        Me.DGVCalendario.Columns.Add(Me.CIAgosto)
        Me.DGVCalendario.Columns.Add(Me.CISeptiembre)
        Me.DGVCalendario.Columns.Add(Me.CIOctubre)
        Me.DGVCalendario.Columns.Add(Me.CINoviembre)
        Me.DGVCalendario.Columns.Add(Me.CIDiciembre)
        Me.DGVCalendario.Columns.Add(Me.CIPosterior)
        Me.DGVCalendario.DataTable = Nothing
        Me.DGVCalendario.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVCalendario.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Flat
        Me.DGVCalendario.DefaultCellStyle.Font = Nothing
        Me.DGVCalendario.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVCalendario.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVCalendario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVCalendario.EditorValue = Nothing
        Me.DGVCalendario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVCalendario.HeaderHeight = 24
        Me.DGVCalendario.Location = New System.Drawing.Point(3, 3)
        Me.DGVCalendario.MarkFormAsModified = True
        Me.DGVCalendario.Name = "DGVCalendario"
        Me.DGVCalendario.ReadOnly = True
        Me.DGVCalendario.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVCalendario.RowsDefaultCellStyle.Font = Nothing
        Me.DGVCalendario.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.ForestGreen
        Me.DGVCalendario.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVCalendario.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVCalendario.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DGVCalendario.RowsEditingCellStyle.Font = Nothing
        Me.DGVCalendario.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVCalendario.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVCalendario.RowsHeight = 20
        Me.DGVCalendario.Size = New System.Drawing.Size(1166, 447)
        Me.DGVCalendario.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVCalendario.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVCalendario.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVCalendario.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVCalendario.TabIndex = 0
        Me.DGVCalendario.ThemeEnabled = False
        '
        'ClDia
        '
        Me.ClDia.ButtonImage = Nothing
        Me.ClDia.ColumnTitle = "Día"
        Me.ClDia.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDia.DataBaseField = Nothing
        Me.ClDia.Decimals = CType(0, Byte)
        DgvNumericCell11.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.Decimals = CType(0, Byte)
        DgvNumericCell11.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell11.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell11.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.ShowButton = False
        Me.ClDia.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDia.DefaultCellStyle.BackColor = System.Drawing.Color.CadetBlue
        Me.ClDia.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClDia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDia.FillWeight = CType(100, Byte)
        Me.ClDia.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDia.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.ClDia.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDia.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDia.Name = "ClDia"
        Me.ClDia.OutOfRangeCOlor = System.Drawing.Color.Black
        Me.ClDia.SummaryCell = DgvNumericCell11
        Me.ClDia.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDia.SummaryCellStyle.Font = Nothing
        Me.ClDia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDia.ToolTipText = Nothing
        Me.ClDia.Width = 35
        '
        'ClAnterior
        '
        Me.ClAnterior.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.ClAnterior.ButtonImage = Nothing
        Me.ClAnterior.ColumnTitle = "Anterior"
        Me.ClAnterior.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClAnterior.DataBaseField = Nothing
        Me.ClAnterior.Decimals = CType(2, Byte)
        DgvNumericCell12.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell12.Decimals = CType(2, Byte)
        DgvNumericCell12.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell12.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell12.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell12.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell12.ShowButton = False
        Me.ClAnterior.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClAnterior.DefaultCellStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClAnterior.DefaultCellStyle.Font = Nothing
        Me.ClAnterior.DefaultCellStyle.ForeColor = System.Drawing.Color.Transparent
        Me.ClAnterior.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAnterior.FillWeight = CType(100, Byte)
        Me.ClAnterior.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClAnterior.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClAnterior.MinimumWidth = 60
        Me.ClAnterior.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClAnterior.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClAnterior.Name = "ClAnterior"
        Me.ClAnterior.ShowSummaryCell = True
        Me.ClAnterior.SummaryCell = DgvNumericCell12
        Me.ClAnterior.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClAnterior.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAnterior.SummaryCellStyle.Font = Nothing
        Me.ClAnterior.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAnterior.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAnterior.ToolTipText = Nothing
        Me.ClAnterior.Width = 81
        '
        'ClEnero
        '
        Me.ClEnero.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.ClEnero.ButtonImage = Nothing
        Me.ClEnero.ColumnTitle = "Enero"
        Me.ClEnero.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClEnero.DataBaseField = Nothing
        Me.ClEnero.Decimals = CType(2, Byte)
        DgvNumericCell13.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell13.Decimals = CType(2, Byte)
        DgvNumericCell13.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell13.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell13.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell13.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell13.ShowButton = False
        Me.ClEnero.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClEnero.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEnero.DefaultCellStyle.Font = Nothing
        Me.ClEnero.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.ClEnero.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEnero.FillWeight = CType(100, Byte)
        Me.ClEnero.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClEnero.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClEnero.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClEnero.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClEnero.Name = "ClEnero"
        Me.ClEnero.ShowSummaryCell = True
        Me.ClEnero.SummaryCell = DgvNumericCell13
        Me.ClEnero.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClEnero.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEnero.SummaryCellStyle.Font = Nothing
        Me.ClEnero.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEnero.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEnero.ToolTipText = Nothing
        Me.ClEnero.Width = 81
        '
        'ClFebrero
        '
        Me.ClFebrero.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.ClFebrero.ButtonImage = Nothing
        Me.ClFebrero.ColumnTitle = "Febrero"
        Me.ClFebrero.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClFebrero.DataBaseField = Nothing
        Me.ClFebrero.Decimals = CType(2, Byte)
        DgvNumericCell14.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell14.Decimals = CType(2, Byte)
        DgvNumericCell14.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell14.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell14.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell14.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell14.ShowButton = False
        Me.ClFebrero.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClFebrero.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFebrero.DefaultCellStyle.Font = Nothing
        Me.ClFebrero.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.ClFebrero.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFebrero.FillWeight = CType(100, Byte)
        Me.ClFebrero.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClFebrero.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClFebrero.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClFebrero.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClFebrero.Name = "ClFebrero"
        Me.ClFebrero.ShowSummaryCell = True
        Me.ClFebrero.SummaryCell = DgvNumericCell14
        Me.ClFebrero.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClFebrero.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFebrero.SummaryCellStyle.Font = Nothing
        Me.ClFebrero.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFebrero.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFebrero.ToolTipText = Nothing
        Me.ClFebrero.Width = 81
        '
        'CIMarzo
        '
        Me.CIMarzo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CIMarzo.ButtonImage = Nothing
        Me.CIMarzo.ColumnTitle = "Marzo"
        Me.CIMarzo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIMarzo.DataBaseField = Nothing
        Me.CIMarzo.Decimals = CType(2, Byte)
        DgvNumericCell15.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell15.Decimals = CType(2, Byte)
        DgvNumericCell15.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell15.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell15.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell15.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell15.ShowButton = False
        Me.CIMarzo.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIMarzo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIMarzo.DefaultCellStyle.Font = Nothing
        Me.CIMarzo.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CIMarzo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIMarzo.FillWeight = CType(100, Byte)
        Me.CIMarzo.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIMarzo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIMarzo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIMarzo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIMarzo.Name = "CIMarzo"
        Me.CIMarzo.ShowSummaryCell = True
        Me.CIMarzo.SummaryCell = DgvNumericCell15
        Me.CIMarzo.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIMarzo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIMarzo.SummaryCellStyle.Font = Nothing
        Me.CIMarzo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIMarzo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIMarzo.ToolTipText = Nothing
        Me.CIMarzo.Width = 81
        '
        'CIAbril
        '
        Me.CIAbril.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CIAbril.ButtonImage = Nothing
        Me.CIAbril.ColumnTitle = "Abril"
        Me.CIAbril.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIAbril.DataBaseField = Nothing
        Me.CIAbril.Decimals = CType(2, Byte)
        DgvNumericCell16.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell16.Decimals = CType(2, Byte)
        DgvNumericCell16.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell16.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell16.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell16.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell16.ShowButton = False
        Me.CIAbril.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIAbril.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIAbril.DefaultCellStyle.Font = Nothing
        Me.CIAbril.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CIAbril.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIAbril.FillWeight = CType(100, Byte)
        Me.CIAbril.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIAbril.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIAbril.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIAbril.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIAbril.Name = "CIAbril"
        Me.CIAbril.ShowSummaryCell = True
        Me.CIAbril.SummaryCell = DgvNumericCell16
        Me.CIAbril.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIAbril.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIAbril.SummaryCellStyle.Font = Nothing
        Me.CIAbril.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIAbril.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIAbril.ToolTipText = Nothing
        Me.CIAbril.Width = 80
        '
        'CIMayo
        '
        Me.CIMayo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CIMayo.ButtonImage = Nothing
        Me.CIMayo.ColumnTitle = "Mayo"
        Me.CIMayo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIMayo.DataBaseField = Nothing
        Me.CIMayo.Decimals = CType(2, Byte)
        DgvNumericCell17.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell17.Decimals = CType(2, Byte)
        DgvNumericCell17.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell17.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell17.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell17.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell17.ShowButton = False
        Me.CIMayo.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIMayo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIMayo.DefaultCellStyle.Font = Nothing
        Me.CIMayo.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CIMayo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIMayo.FillWeight = CType(100, Byte)
        Me.CIMayo.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIMayo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIMayo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIMayo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIMayo.Name = "CIMayo"
        Me.CIMayo.ShowSummaryCell = True
        Me.CIMayo.SummaryCell = DgvNumericCell17
        Me.CIMayo.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIMayo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIMayo.SummaryCellStyle.Font = Nothing
        Me.CIMayo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIMayo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIMayo.ToolTipText = Nothing
        Me.CIMayo.Width = 81
        '
        'CIJunio
        '
        Me.CIJunio.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CIJunio.ButtonImage = Nothing
        Me.CIJunio.ColumnTitle = "Junio"
        Me.CIJunio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIJunio.DataBaseField = Nothing
        Me.CIJunio.Decimals = CType(2, Byte)
        DgvNumericCell18.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell18.Decimals = CType(2, Byte)
        DgvNumericCell18.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell18.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell18.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell18.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell18.ShowButton = False
        Me.CIJunio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIJunio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIJunio.DefaultCellStyle.Font = Nothing
        Me.CIJunio.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CIJunio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIJunio.FillWeight = CType(100, Byte)
        Me.CIJunio.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIJunio.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIJunio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIJunio.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIJunio.Name = "CIJunio"
        Me.CIJunio.ShowSummaryCell = True
        Me.CIJunio.SummaryCell = DgvNumericCell18
        Me.CIJunio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIJunio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIJunio.SummaryCellStyle.Font = Nothing
        Me.CIJunio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIJunio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIJunio.ToolTipText = Nothing
        Me.CIJunio.Width = 80
        '
        'CIJulio
        '
        Me.CIJulio.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CIJulio.ButtonImage = Nothing
        Me.CIJulio.ColumnTitle = "Julio"
        Me.CIJulio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIJulio.DataBaseField = Nothing
        Me.CIJulio.Decimals = CType(2, Byte)
        DgvNumericCell19.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell19.Decimals = CType(2, Byte)
        DgvNumericCell19.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell19.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell19.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell19.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell19.ShowButton = False
        Me.CIJulio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIJulio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIJulio.DefaultCellStyle.Font = Nothing
        Me.CIJulio.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CIJulio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIJulio.FillWeight = CType(100, Byte)
        Me.CIJulio.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIJulio.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIJulio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIJulio.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIJulio.Name = "CIJulio"
        Me.CIJulio.ShowSummaryCell = True
        Me.CIJulio.SummaryCell = DgvNumericCell19
        Me.CIJulio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIJulio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIJulio.SummaryCellStyle.Font = Nothing
        Me.CIJulio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIJulio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIJulio.ToolTipText = Nothing
        Me.CIJulio.Width = 81
        '
        'CIAgosto
        '
        Me.CIAgosto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CIAgosto.ButtonImage = Nothing
        Me.CIAgosto.ColumnTitle = "Agosto"
        Me.CIAgosto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIAgosto.DataBaseField = Nothing
        Me.CIAgosto.Decimals = CType(2, Byte)
        DgvNumericCell20.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell20.Decimals = CType(2, Byte)
        DgvNumericCell20.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell20.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell20.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell20.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell20.ShowButton = False
        Me.CIAgosto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIAgosto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIAgosto.DefaultCellStyle.Font = Nothing
        Me.CIAgosto.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CIAgosto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIAgosto.FillWeight = CType(100, Byte)
        Me.CIAgosto.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIAgosto.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIAgosto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIAgosto.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIAgosto.Name = "CIAgosto"
        Me.CIAgosto.ShowSummaryCell = True
        Me.CIAgosto.SummaryCell = DgvNumericCell20
        Me.CIAgosto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIAgosto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIAgosto.SummaryCellStyle.Font = Nothing
        Me.CIAgosto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIAgosto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIAgosto.ToolTipText = Nothing
        Me.CIAgosto.Width = 80
        '
        'CISeptiembre
        '
        Me.CISeptiembre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CISeptiembre.ButtonImage = Nothing
        Me.CISeptiembre.ColumnTitle = "Septiembre"
        Me.CISeptiembre.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CISeptiembre.DataBaseField = Nothing
        Me.CISeptiembre.Decimals = CType(2, Byte)
        DgvNumericCell21.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell21.Decimals = CType(2, Byte)
        DgvNumericCell21.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell21.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell21.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell21.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell21.ShowButton = False
        Me.CISeptiembre.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CISeptiembre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CISeptiembre.DefaultCellStyle.Font = Nothing
        Me.CISeptiembre.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CISeptiembre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CISeptiembre.FillWeight = CType(100, Byte)
        Me.CISeptiembre.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CISeptiembre.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CISeptiembre.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CISeptiembre.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CISeptiembre.Name = "CISeptiembre"
        Me.CISeptiembre.ShowSummaryCell = True
        Me.CISeptiembre.SummaryCell = DgvNumericCell21
        Me.CISeptiembre.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CISeptiembre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CISeptiembre.SummaryCellStyle.Font = Nothing
        Me.CISeptiembre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CISeptiembre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CISeptiembre.ToolTipText = Nothing
        Me.CISeptiembre.Width = 81
        '
        'CIOctubre
        '
        Me.CIOctubre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CIOctubre.ButtonImage = Nothing
        Me.CIOctubre.ColumnTitle = "Octubre"
        Me.CIOctubre.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIOctubre.DataBaseField = Nothing
        Me.CIOctubre.Decimals = CType(2, Byte)
        DgvNumericCell22.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.Decimals = CType(2, Byte)
        DgvNumericCell22.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell22.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell22.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell22.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell22.ShowButton = False
        Me.CIOctubre.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIOctubre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIOctubre.DefaultCellStyle.Font = Nothing
        Me.CIOctubre.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CIOctubre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIOctubre.FillWeight = CType(100, Byte)
        Me.CIOctubre.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIOctubre.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIOctubre.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIOctubre.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIOctubre.Name = "CIOctubre"
        Me.CIOctubre.ShowSummaryCell = True
        Me.CIOctubre.SummaryCell = DgvNumericCell22
        Me.CIOctubre.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIOctubre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIOctubre.SummaryCellStyle.Font = Nothing
        Me.CIOctubre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIOctubre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIOctubre.ToolTipText = Nothing
        Me.CIOctubre.Width = 80
        '
        'CINoviembre
        '
        Me.CINoviembre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CINoviembre.ButtonImage = Nothing
        Me.CINoviembre.ColumnTitle = "Noviembre"
        Me.CINoviembre.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CINoviembre.DataBaseField = Nothing
        Me.CINoviembre.Decimals = CType(2, Byte)
        DgvNumericCell23.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell23.Decimals = CType(2, Byte)
        DgvNumericCell23.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell23.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell23.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell23.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell23.ShowButton = False
        Me.CINoviembre.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CINoviembre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CINoviembre.DefaultCellStyle.Font = Nothing
        Me.CINoviembre.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CINoviembre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CINoviembre.FillWeight = CType(100, Byte)
        Me.CINoviembre.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CINoviembre.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CINoviembre.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CINoviembre.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CINoviembre.Name = "CINoviembre"
        Me.CINoviembre.ShowSummaryCell = True
        Me.CINoviembre.SummaryCell = DgvNumericCell23
        Me.CINoviembre.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CINoviembre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CINoviembre.SummaryCellStyle.Font = Nothing
        Me.CINoviembre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CINoviembre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CINoviembre.ToolTipText = Nothing
        Me.CINoviembre.Width = 81
        '
        'CIDiciembre
        '
        Me.CIDiciembre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CIDiciembre.ButtonImage = Nothing
        Me.CIDiciembre.ColumnTitle = "Diciembre"
        Me.CIDiciembre.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIDiciembre.DataBaseField = Nothing
        Me.CIDiciembre.Decimals = CType(2, Byte)
        DgvNumericCell24.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell24.Decimals = CType(2, Byte)
        DgvNumericCell24.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell24.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell24.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell24.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell24.ShowButton = False
        Me.CIDiciembre.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIDiciembre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIDiciembre.DefaultCellStyle.Font = Nothing
        Me.CIDiciembre.DefaultCellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.CIDiciembre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIDiciembre.FillWeight = CType(100, Byte)
        Me.CIDiciembre.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIDiciembre.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIDiciembre.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIDiciembre.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIDiciembre.Name = "CIDiciembre"
        Me.CIDiciembre.ShowSummaryCell = True
        Me.CIDiciembre.SummaryCell = DgvNumericCell24
        Me.CIDiciembre.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIDiciembre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIDiciembre.SummaryCellStyle.Font = Nothing
        Me.CIDiciembre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIDiciembre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIDiciembre.ToolTipText = Nothing
        Me.CIDiciembre.Width = 80
        '
        'CIPosterior
        '
        Me.CIPosterior.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
        Me.CIPosterior.ButtonImage = Nothing
        Me.CIPosterior.ColumnTitle = "Posterior"
        Me.CIPosterior.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CIPosterior.DataBaseField = Nothing
        Me.CIPosterior.Decimals = CType(2, Byte)
        DgvNumericCell25.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell25.Decimals = CType(2, Byte)
        DgvNumericCell25.MaxRangeValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell25.MaxValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        DgvNumericCell25.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell25.MinValue = New Decimal(New Integer() {1874919423, 2328306, 0, -2147483648})
        DgvNumericCell25.ShowButton = False
        Me.CIPosterior.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIPosterior.DefaultCellStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CIPosterior.DefaultCellStyle.Font = Nothing
        Me.CIPosterior.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.CIPosterior.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIPosterior.FillWeight = CType(100, Byte)
        Me.CIPosterior.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIPosterior.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.CIPosterior.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CIPosterior.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.CIPosterior.Name = "CIPosterior"
        Me.CIPosterior.ShowSummaryCell = True
        Me.CIPosterior.SummaryCell = DgvNumericCell25
        Me.CIPosterior.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.CIPosterior.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CIPosterior.SummaryCellStyle.Font = Nothing
        Me.CIPosterior.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CIPosterior.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CIPosterior.ToolTipText = Nothing
        Me.CIPosterior.Width = 81
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.CmdBuscaPGC, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTTT, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTTTPagos, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtTTTCobros, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtTTTPagos, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtTTT, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTTTCobros, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPGC, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblDescripcionPGC, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblSaldoIni, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblSaldoDia, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtDescPGC, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtSaldoIni, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtSaldoDia, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtPGC, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Grafico, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 456)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1166, 144)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'LblTTT
        '
        Me.LblTTT.AutoSize = True
        Me.LblTTT.BackColor = System.Drawing.SystemColors.Control
        Me.LblTTT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTTT.Location = New System.Drawing.Point(1018, 94)
        Me.LblTTT.Name = "LblTTT"
        Me.LblTTT.Size = New System.Drawing.Size(145, 22)
        Me.LblTTT.TabIndex = 5
        Me.LblTTT.Text = "SALDO"
        Me.LblTTT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTTTPagos
        '
        Me.LblTTTPagos.AutoSize = True
        Me.LblTTTPagos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTTTPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTTTPagos.Location = New System.Drawing.Point(1018, 47)
        Me.LblTTTPagos.Name = "LblTTTPagos"
        Me.LblTTTPagos.Size = New System.Drawing.Size(145, 22)
        Me.LblTTTPagos.TabIndex = 4
        Me.LblTTTPagos.Text = "TOTAL PAGOS"
        Me.LblTTTPagos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTTTCobros
        '
        Me.LblTTTCobros.AutoSize = True
        Me.LblTTTCobros.BackColor = System.Drawing.SystemColors.Control
        Me.LblTTTCobros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTTTCobros.Location = New System.Drawing.Point(1018, 0)
        Me.LblTTTCobros.Name = "LblTTTCobros"
        Me.LblTTTCobros.Size = New System.Drawing.Size(145, 22)
        Me.LblTTTCobros.TabIndex = 3
        Me.LblTTTCobros.Text = "TOTAL COBROS"
        Me.LblTTTCobros.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPGC
        '
        Me.LblPGC.AutoSize = True
        Me.LblPGC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPGC.Location = New System.Drawing.Point(626, 0)
        Me.LblPGC.Name = "LblPGC"
        Me.LblPGC.Size = New System.Drawing.Size(94, 22)
        Me.LblPGC.TabIndex = 6
        Me.LblPGC.Text = "Cuenta"
        Me.LblPGC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescripcionPGC
        '
        Me.LblDescripcionPGC.AutoSize = True
        Me.LblDescripcionPGC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcionPGC.Location = New System.Drawing.Point(751, 0)
        Me.LblDescripcionPGC.Name = "LblDescripcionPGC"
        Me.LblDescripcionPGC.Size = New System.Drawing.Size(261, 22)
        Me.LblDescripcionPGC.TabIndex = 7
        Me.LblDescripcionPGC.Text = "Descripcion"
        Me.LblDescripcionPGC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSaldoIni
        '
        Me.LblSaldoIni.AutoSize = True
        Me.LblSaldoIni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSaldoIni.Location = New System.Drawing.Point(626, 47)
        Me.LblSaldoIni.Name = "LblSaldoIni"
        Me.LblSaldoIni.Size = New System.Drawing.Size(94, 22)
        Me.LblSaldoIni.TabIndex = 8
        Me.LblSaldoIni.Text = "Saldo Inicial"
        Me.LblSaldoIni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSaldoDia
        '
        Me.LblSaldoDia.AutoSize = True
        Me.LblSaldoDia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSaldoDia.Location = New System.Drawing.Point(626, 94)
        Me.LblSaldoDia.Name = "LblSaldoDia"
        Me.LblSaldoDia.Size = New System.Drawing.Size(94, 22)
        Me.LblSaldoDia.TabIndex = 9
        Me.LblSaldoDia.Text = "Saldo del Día"
        Me.LblSaldoDia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Grafico
        '
        If ConGrafico Then ChartArea1.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        If ConGrafico Then ChartArea1.AxisX.InterlacedColor = System.Drawing.Color.Transparent
        If ConGrafico Then ChartArea1.AxisX.LineColor = System.Drawing.Color.Transparent
        If ConGrafico Then ChartArea1.AxisX.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        If ConGrafico Then ChartArea1.AxisX.LineWidth = 0
        If ConGrafico Then ChartArea1.AxisX.MaximumAutoSize = 95.0!
        If ConGrafico Then ChartArea1.AxisX.Title = "Dias"
        If ConGrafico Then ChartArea1.AxisY.MaximumAutoSize = 95.0!
        If ConGrafico Then StripLine1.BorderColor = System.Drawing.Color.Blue
        If ConGrafico Then StripLine1.BorderWidth = 2
        If ConGrafico Then ChartArea1.AxisY.StripLines.Add(StripLine1)
        If ConGrafico Then ChartArea1.AxisY.Title = "Saldo"
        If ConGrafico Then ChartArea1.Name = "Saldo"
        If ConGrafico Then Me.Grafico.ChartAreas.Add(ChartArea1)
        Me.Grafico.Dock = System.Windows.Forms.DockStyle.Fill
        If ConGrafico Then Legend1.Name = "Legend1"
        If ConGrafico Then Me.Grafico.Legends.Add(Legend1)
        Me.Grafico.Location = New System.Drawing.Point(3, 3)
        Me.Grafico.Name = "Grafico"
        Me.TableLayoutPanel2.SetRowSpan(Me.Grafico, 6)
        If ConGrafico Then Series1.BorderWidth = 2
        If ConGrafico Then Series1.ChartArea = "Saldo"
        If ConGrafico Then Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        If ConGrafico Then Series1.Color = System.Drawing.Color.Red
        If ConGrafico Then Series1.Legend = "Legend1"
        If ConGrafico Then Series1.Name = "Saldo"
        If ConGrafico Then Series1.YValuesPerPoint = 2
        If ConGrafico Then Me.Grafico.Series.Add(Series1)
        Me.Grafico.Size = New System.Drawing.Size(617, 138)
        Me.Grafico.TabIndex = 16
        Me.Grafico.Text = "Anual"
        '
        'FrmPrevisionTesoreria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(20, 20)
        Me.AutoScrollMinSize = New System.Drawing.Size(900, 600)
        Me.ClientSize = New System.Drawing.Size(1172, 634)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "FrmPrevisionTesoreria"
        Me.Text = "Previsión de Tesoreria"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DGVCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        If ConGrafico Then CType(Me.Grafico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVCalendario As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClDia As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClAnterior As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClEnero As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClFebrero As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIMarzo As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIAbril As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIMayo As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIJulio As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIAgosto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CISeptiembre As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIOctubre As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CINoviembre As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIDiciembre As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIPosterior As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents CIJunio As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TsBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsPreviusYear As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsYear As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TsNextYear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtTTTCobros As Pribeza.WinForms.NumericTextBox
    Friend WithEvents TxtTTTPagos As Pribeza.WinForms.NumericTextBox
    Friend WithEvents TxtTTT As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblTTT As Pribeza.WinForms.Label
    Friend WithEvents LblTTTPagos As Pribeza.WinForms.Label
    Friend WithEvents LblTTTCobros As Pribeza.WinForms.Label
    Friend WithEvents TsDescripcionFecha As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Tpgc As FENLEREN.Data.Maestros.Contabilidad.PGC
    Friend WithEvents LblPGC As Pribeza.WinForms.Label
    Friend WithEvents LblDescripcionPGC As Pribeza.WinForms.Label
    Friend WithEvents LblSaldoIni As Pribeza.WinForms.Label
    Friend WithEvents LblSaldoDia As Pribeza.WinForms.Label
    Friend WithEvents TxtDescPGC As Pribeza.WinForms.TextBox
    Friend WithEvents TxtSaldoIni As Pribeza.WinForms.NumericTextBox
    Friend WithEvents TxtSaldoDia As Pribeza.WinForms.NumericTextBox
    Friend WithEvents TxtPGC As Pribeza.WinForms.TextBox
    Protected Friend WithEvents CmdBuscaPGC As Pribeza.WinForms.SearchButton
    Friend WithEvents Grafico As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsPreviusMonth As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsMonth As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents TsNextMonth As System.Windows.Forms.ToolStripButton
End Class
End Namespace
