Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDetalleSII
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
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDetalleSII))
        Me.TSii = New FENLEREN.Data.Movimientos.Contabilidad.SII()
        Me.TDetalleSII = New FENLEREN.Data.Movimientos.Contabilidad.DetalleSII()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtNifEmisor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNifEmisor = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFechaFra = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblFechaFra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFactura = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTipoRegistro = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTipoRegistro = New FENLEREN.Windows.BaseControls.Label()
        Me.LblEstadoAEAT = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbEstadoAEAT = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.DgvDetalleSII = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClFechaEnvio = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCSV = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClResultado = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClMensaje = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ChkNoCensado = New Pribeza.WinForms.CheckBox()
        Me.ChkBloquearEnvio = New Pribeza.WinForms.CheckBox()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DgvDetalleSII, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TSii
        '
        Me.TSii.EnsureUpdate = True
        Me.TSii.MaxIdLenght = CType(10, Byte)
        Me.TSii.QuickMaxRegisters = CType(30, Short)
        Me.TSii.TableName = "SII"
        '
        'TDetalleSII
        '
        Me.TDetalleSII.MaxIdLenght = CType(10, Byte)
        Me.TDetalleSII.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleSII.TableName = "DetalleSII"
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
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 29)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(114, 20)
        Me.TxtCodigo.TabIndex = 1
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
        Me.LblCodigo.Size = New System.Drawing.Size(114, 26)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código interno"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCodigo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtNifEmisor, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNifEmisor, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtFechaFra, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblFechaFra, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtFactura, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblFactura, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbTipoRegistro, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTipoRegistro, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblEstadoAEAT, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbEstadoAEAT, 5, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(920, 59)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'TxtNifEmisor
        '
        Me.TxtNifEmisor.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNifEmisor.DataBaseField = "NIF"
        Me.TxtNifEmisor.DataBaseValue = ""
        Me.TxtNifEmisor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNifEmisor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNifEmisor.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNifEmisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNifEmisor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNifEmisor.Location = New System.Drawing.Point(623, 29)
        Me.TxtNifEmisor.MaxLength = 15
        Me.TxtNifEmisor.Name = "TxtNifEmisor"
        Me.TxtNifEmisor.ReadOnly = True
        Me.TxtNifEmisor.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNifEmisor.RelatedForm = Nothing
        Me.TxtNifEmisor.RelatedTable = Nothing
        Me.TxtNifEmisor.Size = New System.Drawing.Size(134, 20)
        Me.TxtNifEmisor.TabIndex = 9
        '
        'LblNifEmisor
        '
        Me.LblNifEmisor.AutoSize = True
        Me.LblNifEmisor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNifEmisor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNifEmisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNifEmisor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNifEmisor.Location = New System.Drawing.Point(623, 0)
        Me.LblNifEmisor.Name = "LblNifEmisor"
        Me.LblNifEmisor.Size = New System.Drawing.Size(134, 26)
        Me.LblNifEmisor.TabIndex = 8
        Me.LblNifEmisor.Text = "NIF del Emisor"
        Me.LblNifEmisor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaFra
        '
        Me.TxtFechaFra.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaFra.DataBaseField = "Fecha"
        Me.TxtFechaFra.DateValue = Nothing
        Me.TxtFechaFra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaFra.DropDownHeight = 1
        Me.TxtFechaFra.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaFra.IntegralHeight = False
        Me.TxtFechaFra.Location = New System.Drawing.Point(503, 29)
        Me.TxtFechaFra.Name = "TxtFechaFra"
        Me.TxtFechaFra.ReadOnly = True
        Me.TxtFechaFra.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaFra.TabIndex = 7
        '
        'LblFechaFra
        '
        Me.LblFechaFra.AutoSize = True
        Me.LblFechaFra.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaFra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaFra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaFra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaFra.Location = New System.Drawing.Point(503, 0)
        Me.LblFechaFra.Name = "LblFechaFra"
        Me.LblFechaFra.Size = New System.Drawing.Size(114, 26)
        Me.LblFechaFra.TabIndex = 6
        Me.LblFechaFra.Text = "Fecha Factura"
        Me.LblFechaFra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFactura
        '
        Me.TxtFactura.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFactura.DataBaseField = "Nfra"
        Me.TxtFactura.DataBaseValue = ""
        Me.TxtFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFactura.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFactura.Location = New System.Drawing.Point(263, 29)
        Me.TxtFactura.MaxLength = 32
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.ReadOnly = True
        Me.TxtFactura.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFactura.RelatedForm = Nothing
        Me.TxtFactura.RelatedTable = Nothing
        Me.TxtFactura.Size = New System.Drawing.Size(234, 20)
        Me.TxtFactura.TabIndex = 5
        '
        'LblFactura
        '
        Me.LblFactura.AutoSize = True
        Me.LblFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactura.Location = New System.Drawing.Point(263, 0)
        Me.LblFactura.Name = "LblFactura"
        Me.LblFactura.Size = New System.Drawing.Size(234, 26)
        Me.LblFactura.TabIndex = 4
        Me.LblFactura.Text = "Número Factura"
        Me.LblFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoRegistro
        '
        Me.CmbTipoRegistro.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoRegistro.ContentType = Pribeza.WinForms.DbContentType.Características
        Me.CmbTipoRegistro.DataBaseField = "TipoRegistro"
        Me.CmbTipoRegistro.DataBaseValue = -1
        Me.CmbTipoRegistro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoRegistro.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoRegistro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoRegistro.Enabled = False
        Me.CmbTipoRegistro.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoRegistro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoRegistro.Items.AddRange(New Object() {"Factura Emitida", "Factura Recibida"})
        Me.CmbTipoRegistro.Location = New System.Drawing.Point(123, 29)
        Me.CmbTipoRegistro.Name = "CmbTipoRegistro"
        Me.CmbTipoRegistro.RelatedForm = Nothing
        Me.CmbTipoRegistro.Size = New System.Drawing.Size(134, 21)
        Me.CmbTipoRegistro.TabIndex = 3
        '
        'LblTipoRegistro
        '
        Me.LblTipoRegistro.AutoSize = True
        Me.LblTipoRegistro.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoRegistro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoRegistro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoRegistro.Location = New System.Drawing.Point(123, 0)
        Me.LblTipoRegistro.Name = "LblTipoRegistro"
        Me.LblTipoRegistro.Size = New System.Drawing.Size(134, 26)
        Me.LblTipoRegistro.TabIndex = 2
        Me.LblTipoRegistro.Text = "Tipo de Registro"
        Me.LblTipoRegistro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEstadoAEAT
        '
        Me.LblEstadoAEAT.AutoSize = True
        Me.LblEstadoAEAT.BackColor = System.Drawing.SystemColors.Control
        Me.LblEstadoAEAT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEstadoAEAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstadoAEAT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEstadoAEAT.Location = New System.Drawing.Point(763, 0)
        Me.LblEstadoAEAT.Name = "LblEstadoAEAT"
        Me.LblEstadoAEAT.Size = New System.Drawing.Size(154, 26)
        Me.LblEstadoAEAT.TabIndex = 10
        Me.LblEstadoAEAT.Text = "Estado AEAT"
        Me.LblEstadoAEAT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbEstadoAEAT
        '
        Me.CmbEstadoAEAT.BackColor = System.Drawing.Color.Empty
        Me.CmbEstadoAEAT.ContentType = Pribeza.WinForms.DbContentType.Características
        Me.CmbEstadoAEAT.DataBaseField = "Estado"
        Me.CmbEstadoAEAT.DataBaseValue = -1
        Me.CmbEstadoAEAT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbEstadoAEAT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbEstadoAEAT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEstadoAEAT.Enabled = False
        Me.CmbEstadoAEAT.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbEstadoAEAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEstadoAEAT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbEstadoAEAT.Items.AddRange(New Object() {"Pendiente de enviar", "Aceptada", "Aceptada con errores", "Rechazada", "Error en el envío"})
        Me.CmbEstadoAEAT.Location = New System.Drawing.Point(763, 29)
        Me.CmbEstadoAEAT.Name = "CmbEstadoAEAT"
        Me.CmbEstadoAEAT.RelatedForm = Nothing
        Me.CmbEstadoAEAT.Size = New System.Drawing.Size(154, 21)
        Me.CmbEstadoAEAT.TabIndex = 11
        '
        'DgvDetalleSII
        '
        Me.DgvDetalleSII.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalleSII.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvDetalleSII.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalleSII.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalleSII.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalleSII.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvDetalleSII.Columns.Add(Me.ClFechaEnvio)
        Me.DgvDetalleSII.Columns.Add(Me.ClCSV)
        Me.DgvDetalleSII.Columns.Add(Me.ClResultado)
        Me.DgvDetalleSII.Columns.Add(Me.ClMensaje)
        Me.DgvDetalleSII.DataTable = Me.TDetalleSII
        Me.DgvDetalleSII.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalleSII.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvDetalleSII.DefaultCellStyle.Font = Nothing
        Me.DgvDetalleSII.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalleSII.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalleSII.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDetalleSII.EditorValue = Nothing
        Me.DgvDetalleSII.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalleSII.Location = New System.Drawing.Point(0, 90)
        Me.DgvDetalleSII.MarkFormAsModified = True
        Me.DgvDetalleSII.Name = "DgvDetalleSII"
        Me.DgvDetalleSII.ReadOnly = True
        Me.DgvDetalleSII.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvDetalleSII.RowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalleSII.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvDetalleSII.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalleSII.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalleSII.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DgvDetalleSII.RowsEditingCellStyle.Font = Nothing
        Me.DgvDetalleSII.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalleSII.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalleSII.Size = New System.Drawing.Size(920, 350)
        Me.DgvDetalleSII.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvDetalleSII.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalleSII.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvDetalleSII.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalleSII.TabIndex = 2
        '
        'ClFechaEnvio
        '
        Me.ClFechaEnvio.ButtonImage = Nothing
        Me.ClFechaEnvio.ColumnTitle = "Fecha Envío"
        Me.ClFechaEnvio.DataBaseField = "SpanishDate"
        Me.ClFechaEnvio.DataTable = Nothing
        Me.ClFechaEnvio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaEnvio.DefaultCellStyle.Font = Nothing
        Me.ClFechaEnvio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaEnvio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaEnvio.FillWeight = 100
        Me.ClFechaEnvio.Name = "ClFechaEnvio"
        Me.ClFechaEnvio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFechaEnvio.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClFechaEnvio.SummaryCell = DGVTextBoxCell1
        Me.ClFechaEnvio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaEnvio.SummaryCellStyle.Font = Nothing
        Me.ClFechaEnvio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaEnvio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaEnvio.ToolTipText = "Fecha y hora en la que se ha realizado un intento de envío de la factura a la AE" &
    "AT"
        Me.ClFechaEnvio.Width = 131
        '
        'ClCSV
        '
        Me.ClCSV.ButtonImage = Nothing
        Me.ClCSV.ColumnTitle = "CSV AEAT"
        Me.ClCSV.DataBaseField = "CSV"
        Me.ClCSV.DataTable = Nothing
        Me.ClCSV.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCSV.DefaultCellStyle.Font = Nothing
        Me.ClCSV.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCSV.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCSV.FillWeight = 100
        Me.ClCSV.Name = "ClCSV"
        Me.ClCSV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCSV.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClCSV.SummaryCell = DGVTextBoxCell2
        Me.ClCSV.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCSV.SummaryCellStyle.Font = Nothing
        Me.ClCSV.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCSV.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCSV.ToolTipText = "Código Seguro de Verificación (CSV) devuelto por la AEAT"
        Me.ClCSV.Width = 134
        '
        'ClResultado
        '
        Me.ClResultado.ButtonImage = Nothing
        Me.ClResultado.ColumnTitle = "Resultado Envío"
        Me.ClResultado.ContentType = Pribeza.WinForms.DbContentType.Características
        Me.ClResultado.DataBaseField = "Resultado"
        Me.ClResultado.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClResultado.DefaultCellStyle.Font = Nothing
        Me.ClResultado.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClResultado.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClResultado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClResultado.FillWeight = 100
        Me.ClResultado.Items.Add("Pendiente de envío")
        Me.ClResultado.Items.Add("Aceptada")
        Me.ClResultado.Items.Add("Aceptada con errores")
        Me.ClResultado.Items.Add("Rechazada")
        Me.ClResultado.Items.Add("Error de envío")
        Me.ClResultado.Name = "ClResultado"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClResultado.SummaryCell = DGVComboBoxCell1
        Me.ClResultado.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClResultado.SummaryCellStyle.Font = Nothing
        Me.ClResultado.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClResultado.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClResultado.ToolTipText = "Resultado de la comunicación"
        Me.ClResultado.Width = 161
        '
        'ClMensaje
        '
        Me.ClMensaje.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClMensaje.ButtonImage = Nothing
        Me.ClMensaje.ColumnTitle = "Mesnaje de información"
        Me.ClMensaje.DataBaseField = "Mensaje"
        Me.ClMensaje.DataTable = Nothing
        Me.ClMensaje.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMensaje.DefaultCellStyle.Font = Nothing
        Me.ClMensaje.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMensaje.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMensaje.FillWeight = 100
        Me.ClMensaje.Name = "ClMensaje"
        Me.ClMensaje.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClMensaje.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClMensaje.SummaryCell = DGVTextBoxCell3
        Me.ClMensaje.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMensaje.SummaryCellStyle.Font = Nothing
        Me.ClMensaje.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMensaje.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMensaje.ToolTipText = "Mesnaje con el detalle de información o mensaje de error devuelto"
        Me.ClMensaje.Width = 492
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChkNoCensado)
        Me.Panel1.Controls.Add(Me.ChkBloquearEnvio)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 440)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 35)
        Me.Panel1.TabIndex = 3
        '
        'ChkNoCensado
        '
        Me.ChkNoCensado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkNoCensado.AutoSize = True
        Me.ChkNoCensado.DataBaseField = "NoCensado"
        Me.ChkNoCensado.DataBaseValue = False
        Me.ChkNoCensado.Location = New System.Drawing.Point(627, 6)
        Me.ChkNoCensado.Name = "ChkNoCensado"
        Me.ChkNoCensado.Size = New System.Drawing.Size(149, 17)
        Me.ChkNoCensado.TabIndex = 0
        Me.ChkNoCensado.Text = "Enviar como NO Censado"
        Me.ChkNoCensado.UseVisualStyleBackColor = True
        '
        'ChkBloquearEnvio
        '
        Me.ChkBloquearEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkBloquearEnvio.AutoSize = True
        Me.ChkBloquearEnvio.DataBaseField = "Bloquear"
        Me.ChkBloquearEnvio.DataBaseValue = False
        Me.ChkBloquearEnvio.Location = New System.Drawing.Point(782, 6)
        Me.ChkBloquearEnvio.Name = "ChkBloquearEnvio"
        Me.ChkBloquearEnvio.Size = New System.Drawing.Size(126, 17)
        Me.ChkBloquearEnvio.TabIndex = 1
        Me.ChkBloquearEnvio.Text = "Bloquear envío al SII"
        Me.ChkBloquearEnvio.UseVisualStyleBackColor = True
        '
        'FrmDetalleSII
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 475)
        Me.Controls.Add(Me.DgvDetalleSII)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DB = Me.TSii
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmDetalleSII"
        Me.Text = "Registro de comunicación con el SII"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.DgvDetalleSII, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.DgvDetalleSII, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Protected Friend WithEvents TSii As FENLEREN.Data.Movimientos.Contabilidad.SII
    Protected Friend WithEvents TDetalleSII As FENLEREN.Data.Movimientos.Contabilidad.DetalleSII
    Protected Friend WithEvents TxtCodigo As BaseControls.IDTextBox
    Protected Friend WithEvents LblCodigo As BaseControls.Label
    Protected Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Protected Friend WithEvents TxtNifEmisor As BaseControls.TextBox
    Protected Friend WithEvents LblNifEmisor As BaseControls.Label
    Protected Friend WithEvents TxtFechaFra As BaseControls.DatePicker
    Protected Friend WithEvents LblFechaFra As BaseControls.Label
    Protected Friend WithEvents TxtFactura As BaseControls.TextBox
    Protected Friend WithEvents LblFactura As BaseControls.Label
    Protected Friend WithEvents CmbTipoRegistro As BaseControls.ComboBox
    Protected Friend WithEvents LblTipoRegistro As BaseControls.Label
    Protected Friend WithEvents LblEstadoAEAT As BaseControls.Label
    Protected Friend WithEvents CmbEstadoAEAT As BaseControls.ComboBox
    Protected Friend WithEvents DgvDetalleSII As BaseControls.DataGridView
    Protected Friend WithEvents ClFechaEnvio As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClCSV As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClResultado As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClMensaje As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents Panel1 As Panel
    Protected Friend WithEvents ChkBloquearEnvio As Pribeza.WinForms.CheckBox
    Protected Friend WithEvents ChkNoCensado As Pribeza.WinForms.CheckBox
End Class
End Namespace
