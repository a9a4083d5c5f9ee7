Namespace Maestros.Articulos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFamilias
    Inherits Windows.Components.BaseWindow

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFamilias))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtNombreCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TFamilias = New FENLEREN.Data.Maestros.Articulos.Familias()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TableLayoutPF = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtComentarioCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblComentarioCtaVentas = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreCtaVentas = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCtaVentas = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        Me.lblNombreF = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchCtaVentas = New Pribeza.WinForms.SearchButton()
        Me.LblCtaCompras = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdSearchCtaCompras = New Pribeza.WinForms.SearchButton()
        Me.TxtNombreCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNombreCtaCompras = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtComentarioCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblComentarioCtaCompras = New FENLEREN.Windows.BaseControls.Label()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPF.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreCtaVentas
        '
        Me.TxtNombreCtaVentas.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCtaVentas.DataBaseField = Nothing
        Me.TxtNombreCtaVentas.DataBaseValue = ""
        Me.TxtNombreCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaVentas.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaVentas.Location = New System.Drawing.Point(127, 75)
        Me.TxtNombreCtaVentas.Name = "TxtNombreCtaVentas"
        Me.TxtNombreCtaVentas.ReadOnly = True
        Me.TxtNombreCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCtaVentas.RelatedForm = Nothing
        Me.TxtNombreCtaVentas.RelatedTable = Nothing
        Me.TxtNombreCtaVentas.Size = New System.Drawing.Size(144, 20)
        Me.TxtNombreCtaVentas.TabIndex = 8
        Me.TxtNombreCtaVentas.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCtaVentas, "Descripción de la cuenta")
        '
        'TFamilias
        '
        Me.TFamilias.MaxIdLenght = CType(6, Byte)
        Me.TFamilias.QuickMaxRegisters = CType(30, Short)
        Me.TFamilias.TableName = "Familias"
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(3, 3)
        Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(94, 19)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(106, 46)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(44, 13)
        Me.LblNombre.TabIndex = 2
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TableLayoutPF.SetColumnSpan(Me.IdTxt, 2)
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = False
        Me.IdTxt.Location = New System.Drawing.Point(3, 25)
        Me.IdTxt.MaxLength = 6
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = False
        Me.IdTxt.Size = New System.Drawing.Size(118, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de la Familia")
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPF.SetColumnSpan(Me.TxtNombre, 6)
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(127, 25)
        Me.TxtNombre.MaxLength = 50
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(721, 20)
        Me.TxtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de la Familia")
        '
        'TableLayoutPF
        '
        Me.TableLayoutPF.ColumnCount = 8
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPF.Controls.Add(Me.TxtComentarioCtaVentas, 3, 3)
        Me.TableLayoutPF.Controls.Add(Me.TxtNombreCtaVentas, 2, 3)
        Me.TableLayoutPF.Controls.Add(Me.LblComentarioCtaVentas, 3, 2)
        Me.TableLayoutPF.Controls.Add(Me.LblNombreCtaVentas, 2, 2)
        Me.TableLayoutPF.Controls.Add(Me.LblCtaVentas, 0, 2)
        Me.TableLayoutPF.Controls.Add(Me.TxtCtaVentas, 0, 3)
        Me.TableLayoutPF.Controls.Add(Me.lblNombreF, 2, 0)
        Me.TableLayoutPF.Controls.Add(Me.IdTxt, 0, 1)
        Me.TableLayoutPF.Controls.Add(Me.CmdSearchCtaVentas, 1, 3)
        Me.TableLayoutPF.Controls.Add(Me.LblCodigo, 0, 0)
        Me.TableLayoutPF.Controls.Add(Me.TxtNombre, 2, 1)
        Me.TableLayoutPF.Controls.Add(Me.LblCtaCompras, 4, 2)
        Me.TableLayoutPF.Controls.Add(Me.TxtCtaCompras, 4, 3)
        Me.TableLayoutPF.Controls.Add(Me.CmdSearchCtaCompras, 5, 3)
        Me.TableLayoutPF.Controls.Add(Me.TxtNombreCtaCompras, 6, 3)
        Me.TableLayoutPF.Controls.Add(Me.LblNombreCtaCompras, 6, 2)
        Me.TableLayoutPF.Controls.Add(Me.TxtComentarioCtaCompras, 7, 3)
        Me.TableLayoutPF.Controls.Add(Me.LblComentarioCtaCompras, 7, 2)
        Me.TableLayoutPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPF.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPF.Name = "TableLayoutPF"
        Me.TableLayoutPF.RowCount = 4
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPF.Size = New System.Drawing.Size(851, 110)
        Me.TableLayoutPF.TabIndex = 1
        '
        'TxtComentarioCtaVentas
        '
        Me.TxtComentarioCtaVentas.BackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaVentas.DataBaseField = "ComentCtaVentas"
        Me.TxtComentarioCtaVentas.DataBaseValue = ""
        Me.TxtComentarioCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComentarioCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComentarioCtaVentas.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentarioCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComentarioCtaVentas.Location = New System.Drawing.Point(277, 75)
        Me.TxtComentarioCtaVentas.MaxLength = 200
        Me.TxtComentarioCtaVentas.Name = "TxtComentarioCtaVentas"
        Me.TxtComentarioCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaVentas.RelatedForm = Nothing
        Me.TxtComentarioCtaVentas.RelatedTable = Nothing
        Me.TxtComentarioCtaVentas.Size = New System.Drawing.Size(144, 20)
        Me.TxtComentarioCtaVentas.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.TxtComentarioCtaVentas, resources.GetString("TxtComentarioCtaVentas.ToolTip"))
        '
        'LblComentarioCtaVentas
        '
        Me.LblComentarioCtaVentas.AutoSize = True
        Me.LblComentarioCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblComentarioCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblComentarioCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComentarioCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComentarioCtaVentas.Location = New System.Drawing.Point(277, 52)
        Me.LblComentarioCtaVentas.Name = "LblComentarioCtaVentas"
        Me.LblComentarioCtaVentas.Size = New System.Drawing.Size(144, 20)
        Me.LblComentarioCtaVentas.TabIndex = 9
        Me.LblComentarioCtaVentas.Text = "Comentario Personalizado"
        Me.LblComentarioCtaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCtaVentas
        '
        Me.LblNombreCtaVentas.AutoSize = True
        Me.LblNombreCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaVentas.Location = New System.Drawing.Point(127, 52)
        Me.LblNombreCtaVentas.Name = "LblNombreCtaVentas"
        Me.LblNombreCtaVentas.Size = New System.Drawing.Size(144, 20)
        Me.LblNombreCtaVentas.TabIndex = 7
        Me.LblNombreCtaVentas.Text = "Descripción"
        Me.LblNombreCtaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaVentas
        '
        Me.LblCtaVentas.AutoSize = True
        Me.LblCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaVentas.Location = New System.Drawing.Point(3, 52)
        Me.LblCtaVentas.Name = "LblCtaVentas"
        Me.LblCtaVentas.Size = New System.Drawing.Size(94, 20)
        Me.LblCtaVentas.TabIndex = 4
        Me.LblCtaVentas.Text = "Contrapartida"
        Me.LblCtaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCtaVentas
        '
        Me.TxtCtaVentas.BackColor = System.Drawing.Color.Empty
        Me.TxtCtaVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaVentas.DataBaseField = "CuentaVentas"
        Me.TxtCtaVentas.DataBaseValue = ""
        Me.TxtCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaVentas.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaVentas.Location = New System.Drawing.Point(3, 75)
        Me.TxtCtaVentas.MaxLength = 12
        Me.TxtCtaVentas.Name = "TxtCtaVentas"
        Me.TxtCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreCtaVentas
        Me.TxtCtaVentas.RelatedFields.Add(FieldRelation1)
        Me.TxtCtaVentas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaVentas.RelatedTable = Me.TPgc
        Me.TxtCtaVentas.Size = New System.Drawing.Size(94, 20)
        Me.TxtCtaVentas.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtCtaVentas, "Código de cuenta contable para la contrapartida de ventas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se indica este parámetr" & _
                "o se usará la cuenta de contrapartida predeterminada.")
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(0, Byte)
        Me.TPgc.QuickMaxRegisters = CType(30, Short)
        Me.TPgc.TableName = "PGC"
        '
        'lblNombreF
        '
        Me.lblNombreF.AutoSize = True
        Me.lblNombreF.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPF.SetColumnSpan(Me.lblNombreF, 6)
        Me.lblNombreF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombreF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNombreF.Location = New System.Drawing.Point(127, 3)
        Me.lblNombreF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblNombreF.Name = "lblNombreF"
        Me.lblNombreF.Size = New System.Drawing.Size(721, 19)
        Me.lblNombreF.TabIndex = 2
        Me.lblNombreF.Text = "Nombre"
        Me.lblNombreF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchCtaVentas
        '
        Me.CmdSearchCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaVentas.Image = CType(resources.GetObject("CmdSearchCtaVentas.Image"), System.Drawing.Image)
        Me.CmdSearchCtaVentas.Location = New System.Drawing.Point(101, 75)
        Me.CmdSearchCtaVentas.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaVentas.MaximumSize = New System.Drawing.Size(21, 21)
        Me.CmdSearchCtaVentas.Name = "CmdSearchCtaVentas"
        Me.CmdSearchCtaVentas.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchCtaVentas.TabIndex = 6
        Me.CmdSearchCtaVentas.TextBox = Me.TxtCtaVentas
        Me.MainToolTip.SetToolTip(Me.CmdSearchCtaVentas, "Seleccione la cuenta de contrapartida para el cliente")
        '
        'LblCtaCompras
        '
        Me.LblCtaCompras.AutoSize = True
        Me.LblCtaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaCompras.Location = New System.Drawing.Point(427, 52)
        Me.LblCtaCompras.Name = "LblCtaCompras"
        Me.LblCtaCompras.Size = New System.Drawing.Size(94, 20)
        Me.LblCtaCompras.TabIndex = 11
        Me.LblCtaCompras.Text = "Contrapartida"
        Me.LblCtaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCtaCompras
        '
        Me.TxtCtaCompras.BackColor = System.Drawing.Color.Empty
        Me.TxtCtaCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaCompras.DataBaseField = "CuentaCompras"
        Me.TxtCtaCompras.DataBaseValue = ""
        Me.TxtCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaCompras.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaCompras.Location = New System.Drawing.Point(427, 75)
        Me.TxtCtaCompras.MaxLength = 12
        Me.TxtCtaCompras.Name = "TxtCtaCompras"
        Me.TxtCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreCtaCompras
        Me.TxtCtaCompras.RelatedFields.Add(FieldRelation2)
        Me.TxtCtaCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaCompras.RelatedTable = Me.TPgc
        Me.TxtCtaCompras.Size = New System.Drawing.Size(94, 20)
        Me.TxtCtaCompras.TabIndex = 12
        Me.MainToolTip.SetToolTip(Me.TxtCtaCompras, "Código de cuenta contable para la contrapartida de compras." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se indica este parámet" & _
                "ro se usará la cuenta de contrapartida predeterminada.")
        '
        'CmdSearchCtaCompras
        '
        Me.CmdSearchCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaCompras.Image = CType(resources.GetObject("CmdSearchCtaCompras.Image"), System.Drawing.Image)
        Me.CmdSearchCtaCompras.Location = New System.Drawing.Point(525, 75)
        Me.CmdSearchCtaCompras.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaCompras.MaximumSize = New System.Drawing.Size(21, 21)
        Me.CmdSearchCtaCompras.Name = "CmdSearchCtaCompras"
        Me.CmdSearchCtaCompras.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchCtaCompras.TabIndex = 13
        Me.CmdSearchCtaCompras.TextBox = Me.TxtCtaCompras
        '
        'TxtNombreCtaCompras
        '
        Me.TxtNombreCtaCompras.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCtaCompras.DataBaseField = Nothing
        Me.TxtNombreCtaCompras.DataBaseValue = ""
        Me.TxtNombreCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaCompras.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaCompras.Location = New System.Drawing.Point(551, 75)
        Me.TxtNombreCtaCompras.Name = "TxtNombreCtaCompras"
        Me.TxtNombreCtaCompras.ReadOnly = True
        Me.TxtNombreCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCtaCompras.RelatedForm = Nothing
        Me.TxtNombreCtaCompras.RelatedTable = Nothing
        Me.TxtNombreCtaCompras.Size = New System.Drawing.Size(144, 20)
        Me.TxtNombreCtaCompras.TabIndex = 15
        Me.TxtNombreCtaCompras.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCtaCompras, "Descripción de la cuenta")
        '
        'LblNombreCtaCompras
        '
        Me.LblNombreCtaCompras.AutoSize = True
        Me.LblNombreCtaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaCompras.Location = New System.Drawing.Point(551, 52)
        Me.LblNombreCtaCompras.Name = "LblNombreCtaCompras"
        Me.LblNombreCtaCompras.Size = New System.Drawing.Size(144, 20)
        Me.LblNombreCtaCompras.TabIndex = 14
        Me.LblNombreCtaCompras.Text = "Descripción"
        Me.LblNombreCtaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtComentarioCtaCompras
        '
        Me.TxtComentarioCtaCompras.BackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaCompras.DataBaseField = "ComentCtaCompras"
        Me.TxtComentarioCtaCompras.DataBaseValue = ""
        Me.TxtComentarioCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComentarioCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComentarioCtaCompras.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentarioCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComentarioCtaCompras.Location = New System.Drawing.Point(701, 75)
        Me.TxtComentarioCtaCompras.MaxLength = 200
        Me.TxtComentarioCtaCompras.Name = "TxtComentarioCtaCompras"
        Me.TxtComentarioCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaCompras.RelatedForm = Nothing
        Me.TxtComentarioCtaCompras.RelatedTable = Nothing
        Me.TxtComentarioCtaCompras.Size = New System.Drawing.Size(147, 20)
        Me.TxtComentarioCtaCompras.TabIndex = 17
        Me.MainToolTip.SetToolTip(Me.TxtComentarioCtaCompras, resources.GetString("TxtComentarioCtaCompras.ToolTip"))
        '
        'LblComentarioCtaCompras
        '
        Me.LblComentarioCtaCompras.AutoSize = True
        Me.LblComentarioCtaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.LblComentarioCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblComentarioCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComentarioCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComentarioCtaCompras.Location = New System.Drawing.Point(701, 52)
        Me.LblComentarioCtaCompras.Name = "LblComentarioCtaCompras"
        Me.LblComentarioCtaCompras.Size = New System.Drawing.Size(147, 20)
        Me.LblComentarioCtaCompras.TabIndex = 16
        Me.LblComentarioCtaCompras.Text = "Comentario Personalizado"
        Me.LblComentarioCtaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmFamilias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(851, 141)
        Me.Controls.Add(Me.TableLayoutPF)
        Me.Controls.Add(Me.LblNombre)
        Me.DB = Me.TFamilias
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmFamilias"
        Me.Text = "Familias"
        Me.Controls.SetChildIndex(Me.LblNombre, 0)
        Me.Controls.SetChildIndex(Me.TableLayoutPF, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPF.ResumeLayout(False)
        Me.TableLayoutPF.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TFamilias As FENLEREN.Data.Maestros.Articulos.Familias
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TableLayoutPF As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNombreF As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtComentarioCtaVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreCtaVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblComentarioCtaVentas As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreCtaVentas As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCtaVentas As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCtaVentas As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchCtaVentas As Pribeza.WinForms.SearchButton
    Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC
    Protected Friend WithEvents LblCtaCompras As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCtaCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchCtaCompras As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtNombreCtaCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNombreCtaCompras As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtComentarioCtaCompras As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblComentarioCtaCompras As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
