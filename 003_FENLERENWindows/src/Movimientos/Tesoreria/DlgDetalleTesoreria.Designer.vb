Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDetalleTesoreria
  Inherits System.Windows.Forms.Form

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
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDetalleTesoreria))
    Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
    Me.TLGeneral = New System.Windows.Forms.TableLayoutPanel()
    Me.TLRow3 = New System.Windows.Forms.TableLayoutPanel()
    Me.TxtDescCuenta = New Pribeza.WinForms.TextBox()
    Me.LblDescCuenta = New Pribeza.WinForms.Label()
    Me.LblSaldoIniDia = New Pribeza.WinForms.Label()
    Me.LblSaldoDia = New Pribeza.WinForms.Label()
    Me.LblSaldoFinalDia = New Pribeza.WinForms.Label()
    Me.TxtSaldoIniDia = New Pribeza.WinForms.NumericTextBox()
    Me.TxtSaldoDia = New Pribeza.WinForms.NumericTextBox()
    Me.TxtSaldoFinDia = New Pribeza.WinForms.NumericTextBox()
    Me.LV = New FENLEREN.Windows.BaseControls.ListView()
    Me.ClCodigo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ClFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ClDescripcion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ClImportePdte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ClTipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ToolStrip = New System.Windows.Forms.ToolStrip()
    Me.TsPrevius = New System.Windows.Forms.ToolStripButton()
    Me.LblFecha = New System.Windows.Forms.ToolStripLabel()
    Me.TsNext = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.TsContabilizar = New System.Windows.Forms.ToolStripButton()
    Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
    Me.TLGeneral.SuspendLayout()
    Me.TLRow3.SuspendLayout()
    Me.ToolStrip.SuspendLayout()
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'MainToolTip
    '
    Me.MainToolTip.IsBalloon = True
    Me.MainToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
    Me.MainToolTip.ToolTipTitle = "Información"
    '
    'TLGeneral
    '
    Me.TLGeneral.ColumnCount = 1
    Me.TLGeneral.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TLGeneral.Controls.Add(Me.TLRow3, 0, 1)
    Me.TLGeneral.Controls.Add(Me.LV, 0, 0)
    Me.TLGeneral.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TLGeneral.Location = New System.Drawing.Point(0, 33)
    Me.TLGeneral.Margin = New System.Windows.Forms.Padding(3, 40, 3, 3)
    Me.TLGeneral.Name = "TLGeneral"
    Me.TLGeneral.RowCount = 2
    Me.TLGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TLGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
    Me.TLGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TLGeneral.Size = New System.Drawing.Size(1010, 590)
    Me.TLGeneral.TabIndex = 28
    '
    'TLRow3
    '
    Me.TLRow3.ColumnCount = 4
    Me.TLRow3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TLRow3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
    Me.TLRow3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
    Me.TLRow3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
    Me.TLRow3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TLRow3.Controls.Add(Me.TxtDescCuenta, 0, 1)
    Me.TLRow3.Controls.Add(Me.LblDescCuenta, 0, 0)
    Me.TLRow3.Controls.Add(Me.LblSaldoIniDia, 1, 0)
    Me.TLRow3.Controls.Add(Me.LblSaldoDia, 2, 0)
    Me.TLRow3.Controls.Add(Me.LblSaldoFinalDia, 3, 0)
    Me.TLRow3.Controls.Add(Me.TxtSaldoIniDia, 1, 1)
    Me.TLRow3.Controls.Add(Me.TxtSaldoDia, 2, 1)
    Me.TLRow3.Controls.Add(Me.TxtSaldoFinDia, 3, 1)
    Me.TLRow3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TLRow3.Location = New System.Drawing.Point(3, 533)
    Me.TLRow3.Name = "TLRow3"
    Me.TLRow3.RowCount = 2
    Me.TLRow3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
    Me.TLRow3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
    Me.TLRow3.Size = New System.Drawing.Size(1004, 54)
    Me.TLRow3.TabIndex = 28
    '
    'TxtDescCuenta
    '
    Me.TxtDescCuenta.BackColor = System.Drawing.SystemColors.Window
    Me.TxtDescCuenta.DataBaseField = Nothing
    Me.TxtDescCuenta.DataBaseValue = ""
    Me.TxtDescCuenta.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtDescCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtDescCuenta.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtDescCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtDescCuenta.Location = New System.Drawing.Point(3, 27)
    Me.TxtDescCuenta.Name = "TxtDescCuenta"
    Me.TxtDescCuenta.ReadOnly = True
    Me.TxtDescCuenta.ReadOnlyBackColor = System.Drawing.SystemColors.Info
    Me.TxtDescCuenta.RelatedForm = Nothing
    Me.TxtDescCuenta.RelatedTable = Nothing
    Me.TxtDescCuenta.Size = New System.Drawing.Size(548, 26)
    Me.TxtDescCuenta.TabIndex = 26
    '
    'LblDescCuenta
    '
    Me.LblDescCuenta.AutoSize = True
    Me.LblDescCuenta.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblDescCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblDescCuenta.Location = New System.Drawing.Point(3, 0)
    Me.LblDescCuenta.Name = "LblDescCuenta"
    Me.LblDescCuenta.Size = New System.Drawing.Size(548, 24)
    Me.LblDescCuenta.TabIndex = 30
    Me.LblDescCuenta.Text = "Descripción Cuenta"
    Me.LblDescCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblSaldoIniDia
    '
    Me.LblSaldoIniDia.AutoSize = True
    Me.LblSaldoIniDia.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblSaldoIniDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblSaldoIniDia.Location = New System.Drawing.Point(557, 0)
    Me.LblSaldoIniDia.Name = "LblSaldoIniDia"
    Me.LblSaldoIniDia.Size = New System.Drawing.Size(144, 24)
    Me.LblSaldoIniDia.TabIndex = 31
    Me.LblSaldoIniDia.Text = "Saldo Inicial Dia"
    Me.LblSaldoIniDia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblSaldoDia
    '
    Me.LblSaldoDia.AutoSize = True
    Me.LblSaldoDia.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblSaldoDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblSaldoDia.Location = New System.Drawing.Point(707, 0)
    Me.LblSaldoDia.Name = "LblSaldoDia"
    Me.LblSaldoDia.Size = New System.Drawing.Size(144, 24)
    Me.LblSaldoDia.TabIndex = 32
    Me.LblSaldoDia.Text = "Saldo del Dia"
    Me.LblSaldoDia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblSaldoFinalDia
    '
    Me.LblSaldoFinalDia.AutoSize = True
    Me.LblSaldoFinalDia.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblSaldoFinalDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblSaldoFinalDia.Location = New System.Drawing.Point(857, 0)
    Me.LblSaldoFinalDia.Name = "LblSaldoFinalDia"
    Me.LblSaldoFinalDia.Size = New System.Drawing.Size(144, 24)
    Me.LblSaldoFinalDia.TabIndex = 33
    Me.LblSaldoFinalDia.Text = "Saldo Final del Dia"
    Me.LblSaldoFinalDia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtSaldoIniDia
    '
    Me.TxtSaldoIniDia.BackColor = System.Drawing.SystemColors.Window
    Me.TxtSaldoIniDia.DataBaseField = Nothing
    Me.TxtSaldoIniDia.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
    Me.TxtSaldoIniDia.Decimals = CType(2, Byte)
    Me.TxtSaldoIniDia.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtSaldoIniDia.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtSaldoIniDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtSaldoIniDia.ForeColor = System.Drawing.Color.Green
    Me.TxtSaldoIniDia.ForeColorSpecial = System.Drawing.Color.Red
    Me.TxtSaldoIniDia.Location = New System.Drawing.Point(557, 27)
    Me.TxtSaldoIniDia.MaxRecommendedValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
    Me.TxtSaldoIniDia.Maxvalue = New Decimal(New Integer() {1215752191, 23, 0, 0})
    Me.TxtSaldoIniDia.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.TxtSaldoIniDia.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
    Me.TxtSaldoIniDia.Name = "TxtSaldoIniDia"
    Me.TxtSaldoIniDia.ReadOnlyBackColor = System.Drawing.SystemColors.Info
    Me.TxtSaldoIniDia.Size = New System.Drawing.Size(144, 26)
    Me.TxtSaldoIniDia.TabIndex = 34
    Me.TxtSaldoIniDia.Text = "0,00"
    Me.TxtSaldoIniDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.TxtSaldoIniDia.Value = New Decimal(New Integer() {0, 0, 0, 131072})
    '
    'TxtSaldoDia
    '
    Me.TxtSaldoDia.BackColor = System.Drawing.SystemColors.Window
    Me.TxtSaldoDia.DataBaseField = Nothing
    Me.TxtSaldoDia.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
    Me.TxtSaldoDia.Decimals = CType(2, Byte)
    Me.TxtSaldoDia.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtSaldoDia.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtSaldoDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtSaldoDia.ForeColor = System.Drawing.Color.Green
    Me.TxtSaldoDia.ForeColorSpecial = System.Drawing.Color.Red
    Me.TxtSaldoDia.Location = New System.Drawing.Point(707, 27)
    Me.TxtSaldoDia.MaxRecommendedValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
    Me.TxtSaldoDia.Maxvalue = New Decimal(New Integer() {1215752191, 23, 0, 0})
    Me.TxtSaldoDia.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.TxtSaldoDia.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
    Me.TxtSaldoDia.Name = "TxtSaldoDia"
    Me.TxtSaldoDia.ReadOnlyBackColor = System.Drawing.SystemColors.Info
    Me.TxtSaldoDia.Size = New System.Drawing.Size(144, 26)
    Me.TxtSaldoDia.TabIndex = 35
    Me.TxtSaldoDia.Text = "0,00"
    Me.TxtSaldoDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.TxtSaldoDia.Value = New Decimal(New Integer() {0, 0, 0, 131072})
    '
    'TxtSaldoFinDia
    '
    Me.TxtSaldoFinDia.BackColor = System.Drawing.SystemColors.Window
    Me.TxtSaldoFinDia.DataBaseField = Nothing
    Me.TxtSaldoFinDia.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
    Me.TxtSaldoFinDia.Decimals = CType(2, Byte)
    Me.TxtSaldoFinDia.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtSaldoFinDia.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtSaldoFinDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtSaldoFinDia.ForeColor = System.Drawing.Color.Green
    Me.TxtSaldoFinDia.ForeColorSpecial = System.Drawing.Color.Red
    Me.TxtSaldoFinDia.Location = New System.Drawing.Point(857, 27)
    Me.TxtSaldoFinDia.MaxRecommendedValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
    Me.TxtSaldoFinDia.Maxvalue = New Decimal(New Integer() {1215752191, 23, 0, 0})
    Me.TxtSaldoFinDia.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.TxtSaldoFinDia.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
    Me.TxtSaldoFinDia.Name = "TxtSaldoFinDia"
    Me.TxtSaldoFinDia.ReadOnlyBackColor = System.Drawing.SystemColors.Info
    Me.TxtSaldoFinDia.Size = New System.Drawing.Size(144, 26)
    Me.TxtSaldoFinDia.TabIndex = 36
    Me.TxtSaldoFinDia.Text = "0,00"
    Me.TxtSaldoFinDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.TxtSaldoFinDia.Value = New Decimal(New Integer() {0, 0, 0, 131072})
    '
    'LV
    '
    Me.LV.AllowRemove = False
    Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCodigo, Me.ClFecha, Me.ClDescripcion, Me.ClImportePdte, Me.ClTipo})
    Me.LV.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LV.FullRowSelect = True
    Me.LV.HideSelection = False
    Me.LV.Location = New System.Drawing.Point(3, 3)
    Me.LV.Name = "LV"
    Me.LV.Size = New System.Drawing.Size(1004, 524)
    Me.LV.TabIndex = 29
    Me.LV.UseCompatibleStateImageBehavior = False
    Me.LV.View = System.Windows.Forms.View.Details
    Me.LV.VirtualCheckBoxes = True
    Me.LV.VirtualMode = True
    '
    'ClCodigo
    '
    Me.LV.SetHeaderToolTip(Me.ClCodigo, "Código del Recibo")
    Me.LV.SetSortDataType(Me.ClCodigo, "String")
    Me.ClCodigo.Text = "Código"
    Me.ClCodigo.Width = 200
    '
    'ClFecha
    '
    Me.LV.SetHeaderToolTip(Me.ClFecha, "Fecha de Vencimiento")
    Me.LV.SetSortDataType(Me.ClFecha, "String")
    Me.ClFecha.Text = "Fecha"
    Me.ClFecha.Width = 120
    '
    'ClDescripcion
    '
    Me.LV.SetHeaderToolTip(Me.ClDescripcion, "Nombre del Cliente/Proveedor")
    Me.LV.SetSortDataType(Me.ClDescripcion, "String")
    Me.ClDescripcion.Text = "Nombre Cliente/Proveedor"
    Me.ClDescripcion.Width = 530
    '
    'ClImportePdte
    '
    Me.LV.SetHeaderToolTip(Me.ClImportePdte, "Importe Pendiente del Recibo")
    Me.LV.SetSortDataType(Me.ClImportePdte, "Decimal")
    Me.ClImportePdte.Text = "Importe Pendiente"
    Me.ClImportePdte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ClImportePdte.Width = 146
    '
    'ClTipo
    '
    Me.LV.SetHeaderToolTip(Me.ClTipo, "")
    Me.LV.SetSortDataType(Me.ClTipo, "String")
    Me.ClTipo.Text = "Tipo"
    Me.ClTipo.Width = 0
    '
    'ToolStrip
    '
    Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsPrevius, Me.LblFecha, Me.TsNext, Me.ToolStripSeparator1, Me.TsContabilizar})
    Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
    Me.ToolStrip.Name = "ToolStrip"
    Me.ToolStrip.Size = New System.Drawing.Size(1010, 33)
    Me.ToolStrip.TabIndex = 29
    Me.ToolStrip.Text = "ToolStrip1"
    '
    'TsPrevius
    '
    Me.TsPrevius.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.TsPrevius.Image = Global.FENLEREN.Windows.My.Resources.Resources.SortLeft
    Me.TsPrevius.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TsPrevius.Name = "TsPrevius"
    Me.TsPrevius.Size = New System.Drawing.Size(23, 30)
    Me.TsPrevius.Text = "Dia Anterior"
    Me.TsPrevius.ToolTipText = "Selecciona el dia anterior"
    '
    'LblFecha
    '
    Me.LblFecha.AutoSize = False
    Me.LblFecha.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFecha.ForeColor = System.Drawing.Color.Red
    Me.LblFecha.Name = "LblFecha"
    Me.LblFecha.Size = New System.Drawing.Size(400, 30)
    Me.LblFecha.Text = "30 de Octubre de 2020"
    '
    'TsNext
    '
    Me.TsNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.TsNext.Image = Global.FENLEREN.Windows.My.Resources.Resources.SortRight
    Me.TsNext.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TsNext.Name = "TsNext"
    Me.TsNext.Size = New System.Drawing.Size(23, 30)
    Me.TsNext.Text = "Dia Siguiente"
    Me.TsNext.ToolTipText = "Selecciona el dia siguiente"
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 33)
    '
    'TsContabilizar
    '
    Me.TsContabilizar.Image = Global.FENLEREN.Windows.My.Resources.Resources.NuevoPago
    Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TsContabilizar.Name = "TsContabilizar"
    Me.TsContabilizar.Size = New System.Drawing.Size(104, 30)
    Me.TsContabilizar.Text = "Cobrar / Pagar"
    '
    'ErrorProvider
    '
    Me.ErrorProvider.ContainerControl = Me
    '
    'DlgDetalleTesoreria
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.ClientSize = New System.Drawing.Size(1010, 623)
    Me.Controls.Add(Me.TLGeneral)
    Me.Controls.Add(Me.ToolStrip)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MinimizeBox = False
    Me.Name = "DlgDetalleTesoreria"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Detalle Previsión Tesorería"
    Me.TLGeneral.ResumeLayout(False)
    Me.TLRow3.ResumeLayout(False)
    Me.TLRow3.PerformLayout()
    Me.ToolStrip.ResumeLayout(False)
    Me.ToolStrip.PerformLayout()
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
  Friend WithEvents TLGeneral As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents TLRow3 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents TxtDescCuenta As Pribeza.WinForms.TextBox
  Friend WithEvents LblDescCuenta As Pribeza.WinForms.Label
  Friend WithEvents LblSaldoIniDia As Pribeza.WinForms.Label
  Friend WithEvents LblSaldoDia As Pribeza.WinForms.Label
  Friend WithEvents LblSaldoFinalDia As Pribeza.WinForms.Label
  Friend WithEvents TxtSaldoIniDia As Pribeza.WinForms.NumericTextBox
  Friend WithEvents TxtSaldoDia As Pribeza.WinForms.NumericTextBox
  Friend WithEvents TxtSaldoFinDia As Pribeza.WinForms.NumericTextBox
  Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
  Friend WithEvents LblFecha As System.Windows.Forms.ToolStripLabel
  Friend WithEvents TsPrevius As System.Windows.Forms.ToolStripButton
  Friend WithEvents TsNext As System.Windows.Forms.ToolStripButton
  Friend WithEvents LV As BaseControls.ListView
  Friend WithEvents ClCodigo As System.Windows.Forms.ColumnHeader
  Friend WithEvents ClFecha As System.Windows.Forms.ColumnHeader
  Friend WithEvents ClDescripcion As System.Windows.Forms.ColumnHeader
  Friend WithEvents ClImportePdte As System.Windows.Forms.ColumnHeader
  Friend WithEvents ClTipo As System.Windows.Forms.ColumnHeader
  Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
  Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
End Namespace
