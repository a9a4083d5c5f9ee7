Namespace Maestros.Clientes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRutas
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
    Dim DataGridViewCellStyle2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
    Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
    Dim DataGridViewCellStyle3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRutas))
    Me.CLNombreCliente = New Pribeza.WinForms.DGVTextBoxColumn
    Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
    Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
    Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
    Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox
    Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
    Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
    Me.DgvSubRutas = New FENLEREN.Windows.BaseControls.DataGridView
    Me.CLCliente = New Pribeza.WinForms.DGVTextBoxColumn
    Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes
    Me.TSubRutas = New FENLEREN.Data.Maestros.Otros.SubRutas
    Me.TRutas = New FENLEREN.Data.Maestros.Otros.Rutas
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.MainLayout.SuspendLayout()
    Me.TableLayoutPanel2.SuspendLayout()
    CType(Me.DgvSubRutas, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'CLNombreCliente
    '
    Me.CLNombreCliente.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
    Me.CLNombreCliente.ButtonImage = Nothing
    Me.CLNombreCliente.ColumnTitle = "Nombre Cliente"
    Me.CLNombreCliente.DataBaseField = ""
    Me.CLNombreCliente.DataTable = Nothing
    Me.CLNombreCliente.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.CLNombreCliente.DefaultCellStyle.Font = Nothing
    Me.CLNombreCliente.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.CLNombreCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.CLNombreCliente.FillWeight = CType(100, Byte)
    Me.CLNombreCliente.MaxLenght = 50
    Me.CLNombreCliente.Name = "CLNombreCliente"
    Me.CLNombreCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    Me.CLNombreCliente.ReadOnly = True
    Me.CLNombreCliente.RelatedForm = Nothing
    DataGridViewCellStyle2.DataTable = Nothing
    DataGridViewCellStyle2.DataValue = ""
    DataGridViewCellStyle2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    DataGridViewCellStyle2.ShowButton = False
    Me.CLNombreCliente.SummaryCell = DataGridViewCellStyle2
    Me.CLNombreCliente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.CLNombreCliente.SummaryCellStyle.Font = Nothing
    Me.CLNombreCliente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.CLNombreCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.CLNombreCliente.ToolTipText = "Nombre de Cliente"
    Me.CLNombreCliente.Width = 356
    '
    'MainLayout
    '
    Me.MainLayout.ColumnCount = 1
    Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.MainLayout.Controls.Add(Me.TableLayoutPanel2, 0, 0)
    Me.MainLayout.Controls.Add(Me.DgvSubRutas, 0, 1)
    Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
    Me.MainLayout.Location = New System.Drawing.Point(0, 31)
    Me.MainLayout.Name = "MainLayout"
    Me.MainLayout.RowCount = 2
    Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
    Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.MainLayout.Size = New System.Drawing.Size(464, 330)
    Me.MainLayout.TabIndex = 1
    '
    'TableLayoutPanel2
    '
    Me.TableLayoutPanel2.ColumnCount = 2
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
    Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel2.Controls.Add(Me.LblCodigo, 0, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.IdTxt, 0, 1)
    Me.TableLayoutPanel2.Controls.Add(Me.LblNombre, 1, 0)
    Me.TableLayoutPanel2.Controls.Add(Me.TxtNombre, 1, 1)
    Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
    Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
    Me.TableLayoutPanel2.RowCount = 2
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel2.Size = New System.Drawing.Size(458, 54)
    Me.TableLayoutPanel2.TabIndex = 0
    '
    'LblCodigo
    '
    Me.LblCodigo.AutoSize = True
    Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
    Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCodigo.Location = New System.Drawing.Point(3, 6)
    Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
    Me.LblCodigo.Name = "LblCodigo"
    Me.LblCodigo.Size = New System.Drawing.Size(84, 14)
    Me.LblCodigo.TabIndex = 0
    Me.LblCodigo.Text = "Código"
    Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'IdTxt
    '
    Me.IdTxt.AcceptsReturn = False
    Me.IdTxt.AcceptsTab = False
    Me.IdTxt.AutoCompleteCustomSource = False
    Me.IdTxt.AutoCompleteMode = False
    Me.IdTxt.AutoCompleteSource = False
    Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
    Me.IdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
    Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
    Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
    Me.IdTxt.Lines = False
    Me.IdTxt.Location = New System.Drawing.Point(3, 25)
    Me.IdTxt.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
    Me.IdTxt.MaxLength = 4
    Me.IdTxt.Name = "IdTxt"
    Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.IdTxt.ScrollBars = False
    Me.IdTxt.Size = New System.Drawing.Size(84, 20)
    Me.IdTxt.TabIndex = 1
    '
    'LblNombre
    '
    Me.LblNombre.AutoSize = True
    Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombre.Location = New System.Drawing.Point(93, 6)
    Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
    Me.LblNombre.Name = "LblNombre"
    Me.LblNombre.Size = New System.Drawing.Size(362, 14)
    Me.LblNombre.TabIndex = 2
    Me.LblNombre.Text = "Nombre"
    Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtNombre
    '
    Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombre.DataBaseField = "Nombre"
    Me.TxtNombre.DataBaseValue = ""
    Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombre.IsRequired = True
    Me.TxtNombre.Location = New System.Drawing.Point(93, 25)
    Me.TxtNombre.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
    Me.TxtNombre.MaxLength = 40
    Me.TxtNombre.Name = "TxtNombre"
    Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombre.RelatedForm = Nothing
    Me.TxtNombre.RelatedTable = Nothing
    Me.TxtNombre.Size = New System.Drawing.Size(362, 20)
    Me.TxtNombre.TabIndex = 3
    '
    'DgvSubRutas
    '
    Me.DgvSubRutas.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvSubRutas.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleVertical
    Me.DgvSubRutas.AlternatingRowsDefaultCellStyle.Font = Nothing
    Me.DgvSubRutas.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DgvSubRutas.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
    Me.DgvSubRutas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.DgvSubRutas.Columns.Add(Me.CLCliente)
    Me.DgvSubRutas.Columns.Add(Me.CLNombreCliente)
    Me.DgvSubRutas.DataTable = Me.TSubRutas
    Me.DgvSubRutas.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvSubRutas.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleVertical
    Me.DgvSubRutas.DefaultCellStyle.Font = Nothing
    Me.DgvSubRutas.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DgvSubRutas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
    Me.DgvSubRutas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DgvSubRutas.EditorValue = Nothing
    Me.DgvSubRutas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DgvSubRutas.Location = New System.Drawing.Point(3, 63)
    Me.DgvSubRutas.MarkFormAsModified = True
    Me.DgvSubRutas.Name = "DgvSubRutas"
    Me.DgvSubRutas.ReadOnly = False
    Me.DgvSubRutas.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.DgvSubRutas.RowsDefaultCellStyle.Font = Nothing
    Me.DgvSubRutas.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.DgvSubRutas.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.DgvSubRutas.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvSubRutas.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
    Me.DgvSubRutas.RowsEditingCellStyle.Font = Nothing
    Me.DgvSubRutas.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DgvSubRutas.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
    Me.DgvSubRutas.Size = New System.Drawing.Size(458, 264)
    Me.DgvSubRutas.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
    Me.DgvSubRutas.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DgvSubRutas.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
    Me.DgvSubRutas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.DgvSubRutas.TabIndex = 4
    '
    'CLCliente
    '
    Me.CLCliente.AutoFill = True
    Me.CLCliente.ButtonImage = My.Resources.Resources.Magnify
    Me.CLCliente.ColumnTitle = "Cliente"
    Me.CLCliente.DataBaseField = "Cliente"
    Me.CLCliente.DataTable = Me.TClientes
    Me.CLCliente.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.CLCliente.DefaultCellStyle.Font = Nothing
    Me.CLCliente.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.CLCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.CLCliente.FillWeight = CType(100, Byte)
    Me.CLCliente.IsRequired = True
    Me.CLCliente.MaxLenght = 6
    Me.CLCliente.Name = "CLCliente"
    Me.CLCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    DGVColumnFieldRelation1.FieldName = "NombreFiscal"
    DGVColumnFieldRelation1.OverWrite = False
    DGVColumnFieldRelation1.RelatedColumn = Me.CLNombreCliente
    Me.CLCliente.RelatedFields.Add(DGVColumnFieldRelation1)
    Me.CLCliente.RelatedForm = Nothing
    Me.CLCliente.ShowButton = True
    DataGridViewCellStyle3.DataTable = Nothing
    DataGridViewCellStyle3.DataValue = ""
    DataGridViewCellStyle3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    DataGridViewCellStyle3.ShowButton = False
    Me.CLCliente.SummaryCell = DataGridViewCellStyle3
    Me.CLCliente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.CLCliente.SummaryCellStyle.Font = Nothing
    Me.CLCliente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.CLCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.CLCliente.ToolTipText = "Código de Cliente"
    '
    'TClientes
    '
    Me.TClientes.MaxIdLenght = CType(6, Byte)
    Me.TClientes.QuickMaxRegisters = CType(30, Short)
    Me.TClientes.TableName = "Clientes"
    '
    'TSubRutas
    '
    Me.TSubRutas.MaxIdLenght = CType(6, Byte)
    Me.TSubRutas.QuickMaxRegisters = CType(30, Short)
    Me.TSubRutas.TableName = "SubRutas"
    '
    'TRutas
    '
    Me.TRutas.EnsureUpdate = True
    Me.TRutas.MaxIdLenght = CType(4, Byte)
    Me.TRutas.QuickMaxRegisters = CType(30, Short)
    Me.TRutas.TableName = "Rutas"
    '
    'FrmRutas
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(464, 361)
    Me.Controls.Add(Me.MainLayout)
    Me.DB = Me.TRutas
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.IDTextBox = Me.IdTxt
    Me.Name = "FrmRutas"
    Me.Text = "Rutas"
    Me.Controls.SetChildIndex(Me.MainLayout, 0)
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
    Me.MainLayout.ResumeLayout(False)
    Me.TableLayoutPanel2.ResumeLayout(False)
    Me.TableLayoutPanel2.PerformLayout()
    CType(Me.DgvSubRutas, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
  Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents TRutas As FENLEREN.Data.Maestros.Otros.Rutas
  Friend WithEvents TSubRutas As FENLEREN.Data.Maestros.Otros.SubRutas
  Friend WithEvents DgvSubRutas As FENLEREN.Windows.BaseControls.DataGridView
  Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
  Friend WithEvents CLCliente As Pribeza.WinForms.DGVTextBoxColumn
  Friend WithEvents CLNombreCliente As Pribeza.WinForms.DGVTextBoxColumn
End Class
End Namespace
