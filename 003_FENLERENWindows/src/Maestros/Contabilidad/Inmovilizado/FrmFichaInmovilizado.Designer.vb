Namespace Maestros.Contabilidad.Inmovilizado
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Contabilidad", "Fichas de Inmovilizado")> _
Partial Class FrmFichaInmovilizado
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFichaInmovilizado))
    Dim RadioBoxGroupItem1 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
    Dim RadioBoxGroupItem2 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
    Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Me.TInmovilizado = New FENLEREN.Data.Maestros.Contabilidad.Inmovilizado()
    Me.TNaturalezas = New FENLEREN.Data.Maestros.Contabilidad.Naturalezas()
    Me.TGruposInmovilizado = New FENLEREN.Data.Maestros.Contabilidad.GruposInmovilizado()
    Me.TTablasAmortizacion = New FENLEREN.Data.Maestros.Contabilidad.TablasAmortizacion()
    Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
    Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
    Me.TableLayoutPF = New System.Windows.Forms.TableLayoutPanel()
    Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
    Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
    Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblTipo = New FENLEREN.Windows.BaseControls.Label()
    Me.RbTipo = New Pribeza.WinForms.RadioBoxGroup()
    Me.LblNaturaleza = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtNaturaleza = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdSearchNaturaleza = New Pribeza.WinForms.SearchButton()
    Me.TxtNombreNaturaleza = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblGrupo = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtGrupo = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdSearchGrupo = New Pribeza.WinForms.SearchButton()
    Me.TxtNombreGrupo = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblTablaAmortizacion = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtTablaAmortizacion = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdSearchTablaAmortizacion = New Pribeza.WinForms.SearchButton()
    Me.TxtNombreTablaAmortizacion = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblFechaCompra = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtFechaCompra = New Pribeza.WinForms.DatePicker()
    Me.LblFechaAlta = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtFechaAlta = New Pribeza.WinForms.DatePicker()
    Me.LblFechaBaja = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtFechaBaja = New Pribeza.WinForms.DatePicker()
    Me.LblValorAdquisicion = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtValorAdquisicion = New FENLEREN.Windows.BaseControls.NumericTextBox()
    Me.LblValorResidual = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtValorResidual = New FENLEREN.Windows.BaseControls.NumericTextBox()
    Me.LblCoeficiente = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtCoeficiente = New FENLEREN.Windows.BaseControls.NumericTextBox()
    Me.LblCuenta = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtCuenta = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdSearchCuenta = New Pribeza.WinForms.SearchButton()
    Me.TxtNombreCuenta = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblCuentaAmortizacion = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtCuentaAmortizacion = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdSearchCuentaAmortizacion = New Pribeza.WinForms.SearchButton()
    Me.TxtNombreCuentaAmortizacion = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblCuentaGasto = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtCuentaGasto = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdSearchCuentaGasto = New Pribeza.WinForms.SearchButton()
    Me.TxtNombreCuentaGasto = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblProveedor = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtProveedor = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdSearchProveedor = New Pribeza.WinForms.SearchButton()
    Me.TxtNombreProveedor = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblObservaciones = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtObservaciones = New FENLEREN.Windows.BaseControls.TextBox()
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TableLayoutPF.SuspendLayout()
    Me.SuspendLayout()
    '
    'TInmovilizado
    '
    Me.TInmovilizado.MaxIdLenght = CType(6, Byte)
    Me.TInmovilizado.TableName = "Inmovilizado"
    '
    'TNaturalezas
    '
    Me.TNaturalezas.MaxIdLenght = CType(4, Byte)
    Me.TNaturalezas.TableName = "Naturalezas"
    '
    'TGruposInmovilizado
    '
    Me.TGruposInmovilizado.FixedLenght = True
    Me.TGruposInmovilizado.MaxIdLenght = CType(3, Byte)
    Me.TGruposInmovilizado.TableName = "GruposInmovilizado"
    '
    'TTablasAmortizacion
    '
    Me.TTablasAmortizacion.FixedLenght = True
    Me.TTablasAmortizacion.MaxIdLenght = CType(5, Byte)
    Me.TTablasAmortizacion.TableName = "TablasAmortizacion"
    '
    'TPgc
    '
    Me.TPgc.FixedLenght = False
    Me.TPgc.MaxIdLenght = CType(0, Byte)
    Me.TPgc.TableName = "PGC"
    '
    'TProveedores
    '
    Me.TProveedores.MaxIdLenght = CType(6, Byte)
    Me.TProveedores.TableName = "Proveedores"
    '
    'TableLayoutPF
    '
    Me.TableLayoutPF.ColumnCount = 4
    Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
    Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
    Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPF.Controls.Add(Me.LblCodigo, 0, 0)
    Me.TableLayoutPF.Controls.Add(Me.IdTxt, 1, 0)
    Me.TableLayoutPF.Controls.Add(Me.LblNombre, 0, 1)
    Me.TableLayoutPF.Controls.Add(Me.TxtNombre, 1, 1)
    Me.TableLayoutPF.Controls.Add(Me.LblTipo, 0, 2)
    Me.TableLayoutPF.Controls.Add(Me.RbTipo, 1, 2)
    Me.TableLayoutPF.Controls.Add(Me.LblNaturaleza, 0, 3)
    Me.TableLayoutPF.Controls.Add(Me.TxtNaturaleza, 1, 3)
    Me.TableLayoutPF.Controls.Add(Me.CmdSearchNaturaleza, 2, 3)
    Me.TableLayoutPF.Controls.Add(Me.TxtNombreNaturaleza, 3, 3)
    Me.TableLayoutPF.Controls.Add(Me.LblGrupo, 0, 4)
    Me.TableLayoutPF.Controls.Add(Me.TxtGrupo, 1, 4)
    Me.TableLayoutPF.Controls.Add(Me.CmdSearchGrupo, 2, 4)
    Me.TableLayoutPF.Controls.Add(Me.TxtNombreGrupo, 3, 4)
    Me.TableLayoutPF.Controls.Add(Me.LblTablaAmortizacion, 0, 5)
    Me.TableLayoutPF.Controls.Add(Me.TxtTablaAmortizacion, 1, 5)
    Me.TableLayoutPF.Controls.Add(Me.CmdSearchTablaAmortizacion, 2, 5)
    Me.TableLayoutPF.Controls.Add(Me.TxtNombreTablaAmortizacion, 3, 5)
    Me.TableLayoutPF.Controls.Add(Me.LblFechaCompra, 0, 6)
    Me.TableLayoutPF.Controls.Add(Me.TxtFechaCompra, 1, 6)
    Me.TableLayoutPF.Controls.Add(Me.LblFechaAlta, 0, 7)
    Me.TableLayoutPF.Controls.Add(Me.TxtFechaAlta, 1, 7)
    Me.TableLayoutPF.Controls.Add(Me.LblFechaBaja, 0, 8)
    Me.TableLayoutPF.Controls.Add(Me.TxtFechaBaja, 1, 8)
    Me.TableLayoutPF.Controls.Add(Me.LblValorAdquisicion, 0, 9)
    Me.TableLayoutPF.Controls.Add(Me.TxtValorAdquisicion, 1, 9)
    Me.TableLayoutPF.Controls.Add(Me.LblValorResidual, 0, 10)
    Me.TableLayoutPF.Controls.Add(Me.TxtValorResidual, 1, 10)
    Me.TableLayoutPF.Controls.Add(Me.LblCoeficiente, 0, 11)
    Me.TableLayoutPF.Controls.Add(Me.TxtCoeficiente, 1, 11)
    Me.TableLayoutPF.Controls.Add(Me.LblCuenta, 0, 12)
    Me.TableLayoutPF.Controls.Add(Me.TxtCuenta, 1, 12)
    Me.TableLayoutPF.Controls.Add(Me.CmdSearchCuenta, 2, 12)
    Me.TableLayoutPF.Controls.Add(Me.TxtNombreCuenta, 3, 12)
    Me.TableLayoutPF.Controls.Add(Me.LblCuentaAmortizacion, 0, 13)
    Me.TableLayoutPF.Controls.Add(Me.TxtCuentaAmortizacion, 1, 13)
    Me.TableLayoutPF.Controls.Add(Me.CmdSearchCuentaAmortizacion, 2, 13)
    Me.TableLayoutPF.Controls.Add(Me.TxtNombreCuentaAmortizacion, 3, 13)
    Me.TableLayoutPF.Controls.Add(Me.LblCuentaGasto, 0, 14)
    Me.TableLayoutPF.Controls.Add(Me.TxtCuentaGasto, 1, 14)
    Me.TableLayoutPF.Controls.Add(Me.CmdSearchCuentaGasto, 2, 14)
    Me.TableLayoutPF.Controls.Add(Me.TxtNombreCuentaGasto, 3, 14)
    Me.TableLayoutPF.Controls.Add(Me.LblProveedor, 0, 15)
    Me.TableLayoutPF.Controls.Add(Me.TxtProveedor, 1, 15)
    Me.TableLayoutPF.Controls.Add(Me.CmdSearchProveedor, 2, 15)
    Me.TableLayoutPF.Controls.Add(Me.TxtNombreProveedor, 3, 15)
    Me.TableLayoutPF.Controls.Add(Me.LblObservaciones, 0, 16)
    Me.TableLayoutPF.Controls.Add(Me.TxtObservaciones, 1, 16)
    Me.TableLayoutPF.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPF.Location = New System.Drawing.Point(0, 31)
    Me.TableLayoutPF.Name = "TableLayoutPF"
    Me.TableLayoutPF.RowCount = 17
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPF.Size = New System.Drawing.Size(600, 520)
    Me.TableLayoutPF.TabIndex = 0
    '
    'LblCodigo
    '
    Me.LblCodigo.AutoSize = True
    Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
    Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblCodigo.Name = "LblCodigo"
    Me.LblCodigo.TabIndex = 1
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
    Me.IdTxt.MaxLength = 6
    Me.IdTxt.Name = "IdTxt"
    Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.IdTxt.ScrollBars = False
    Me.IdTxt.TabIndex = 2
    Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de la ficha de inmovilizado")
    Me.TableLayoutPF.SetColumnSpan(Me.IdTxt, 2)
    '
    'LblNombre
    '
    Me.LblNombre.AutoSize = True
    Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblNombre.Name = "LblNombre"
    Me.LblNombre.TabIndex = 3
    Me.LblNombre.Text = "Nombre"
    Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtNombre
    '
    Me.TxtNombre.BackColor = System.Drawing.Color.Empty
    Me.TxtNombre.DataBaseField = "Nombre"
    Me.TxtNombre.DataBaseValue = ""
    Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombre.IsRequired = True
    Me.TxtNombre.MaxLength = 200
    Me.TxtNombre.Name = "TxtNombre"
    Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtNombre.RelatedForm = Nothing
    Me.TxtNombre.RelatedTable = Nothing
    Me.TxtNombre.TabIndex = 4
    Me.MainToolTip.SetToolTip(Me.TxtNombre, "Descripción del elemento de inmovilizado")
    Me.TableLayoutPF.SetColumnSpan(Me.TxtNombre, 3)
    '
    'LblTipo
    '
    Me.LblTipo.AutoSize = True
    Me.LblTipo.BackColor = System.Drawing.SystemColors.Control
    Me.LblTipo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblTipo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblTipo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblTipo.Name = "LblTipo"
    Me.LblTipo.TabIndex = 5
    Me.LblTipo.Text = "Tipo"
    Me.LblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'RbTipo
    '
    Me.RbTipo.DataBaseField = "Tipo"
    Me.RbTipo.Dock = System.Windows.Forms.DockStyle.Fill
    RadioBoxGroupItem1.Enabled = True
    RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
    RadioBoxGroupItem1.Text = "Material"
    RadioBoxGroupItem2.Enabled = True
    RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
    RadioBoxGroupItem2.Text = "Inmaterial"
    Me.RbTipo.Items.Add(RadioBoxGroupItem1)
    Me.RbTipo.Items.Add(RadioBoxGroupItem2)
    Me.RbTipo.Name = "RbTipo"
    Me.RbTipo.SelectedIndex = -1
    Me.RbTipo.TabIndex = 6
    Me.RbTipo.TabStop = False
    Me.RbTipo.Text = "Tipo"
    Me.TableLayoutPF.SetColumnSpan(Me.RbTipo, 3)
    '
    'LblNaturaleza
    '
    Me.LblNaturaleza.AutoSize = True
    Me.LblNaturaleza.BackColor = System.Drawing.SystemColors.Control
    Me.LblNaturaleza.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNaturaleza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNaturaleza.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNaturaleza.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblNaturaleza.Name = "LblNaturaleza"
    Me.LblNaturaleza.TabIndex = 7
    Me.LblNaturaleza.Text = "Naturaleza"
    Me.LblNaturaleza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtNaturaleza
    '
    Me.TxtNaturaleza.BackColor = System.Drawing.Color.Empty
    Me.TxtNaturaleza.DataBaseField = "Naturaleza"
    Me.TxtNaturaleza.DataBaseValue = ""
    Me.TxtNaturaleza.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNaturaleza.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNaturaleza.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNaturaleza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNaturaleza.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNaturaleza.MaxLength = 3
    Me.TxtNaturaleza.Name = "TxtNaturaleza"
    Me.TxtNaturaleza.ReadOnlyBackColor = System.Drawing.Color.Empty
    FieldRelation1.FieldName = "Nombre"
    FieldRelation1.RelatedControl = Me.TxtNombreNaturaleza
    Me.TxtNaturaleza.RelatedFields.Add(FieldRelation1)
    Me.TxtNaturaleza.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.Inmovilizado.frmNaturalezaInmovilizado)
    Me.TxtNaturaleza.RelatedTable = Me.TNaturalezas
    Me.TxtNaturaleza.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtNaturaleza.TabIndex = 8
    Me.MainToolTip.SetToolTip(Me.TxtNaturaleza, "Naturaleza del elemento")
    '
    'CmdSearchNaturaleza
    '
    Me.CmdSearchNaturaleza.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdSearchNaturaleza.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
    Me.CmdSearchNaturaleza.MaximumSize = New System.Drawing.Size(21, 21)
    Me.CmdSearchNaturaleza.Name = "CmdSearchNaturaleza"
    Me.CmdSearchNaturaleza.Size = New System.Drawing.Size(21, 21)
    Me.CmdSearchNaturaleza.TabIndex = 9
    Me.CmdSearchNaturaleza.TextBox = Me.TxtNaturaleza
    Me.MainToolTip.SetToolTip(Me.CmdSearchNaturaleza, "Busca naturaleza del elemento")
    '
    'TxtNombreNaturaleza
    '
    Me.TxtNombreNaturaleza.BackColor = System.Drawing.Color.Empty
    Me.TxtNombreNaturaleza.DataBaseField = Nothing
    Me.TxtNombreNaturaleza.DataBaseValue = ""
    Me.TxtNombreNaturaleza.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreNaturaleza.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreNaturaleza.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNombreNaturaleza.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreNaturaleza.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreNaturaleza.Name = "TxtNombreNaturaleza"
    Me.TxtNombreNaturaleza.ReadOnly = True
    Me.TxtNombreNaturaleza.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtNombreNaturaleza.RelatedForm = Nothing
    Me.TxtNombreNaturaleza.RelatedTable = Nothing
    Me.TxtNombreNaturaleza.TabIndex = 10
    Me.TxtNombreNaturaleza.TabStop = False
    Me.MainToolTip.SetToolTip(Me.TxtNombreNaturaleza, "Nombre de la naturaleza")
    '
    'LblGrupo
    '
    Me.LblGrupo.AutoSize = True
    Me.LblGrupo.BackColor = System.Drawing.SystemColors.Control
    Me.LblGrupo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblGrupo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblGrupo.Name = "LblGrupo"
    Me.LblGrupo.TabIndex = 11
    Me.LblGrupo.Text = "Grupo"
    Me.LblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtGrupo
    '
    Me.TxtGrupo.BackColor = System.Drawing.Color.Empty
    Me.TxtGrupo.DataBaseField = "Grupo"
    Me.TxtGrupo.DataBaseValue = ""
    Me.TxtGrupo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtGrupo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtGrupo.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtGrupo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtGrupo.MaxLength = 3
    Me.TxtGrupo.Name = "TxtGrupo"
    Me.TxtGrupo.ReadOnlyBackColor = System.Drawing.Color.Empty
    FieldRelation2.FieldName = "Nombre"
    FieldRelation2.RelatedControl = Me.TxtNombreGrupo
    Me.TxtGrupo.RelatedFields.Add(FieldRelation2)
    Me.TxtGrupo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.Inmovilizado.FrmGruposInmovilizado)
    Me.TxtGrupo.RelatedTable = Me.TGruposInmovilizado
    Me.TxtGrupo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtGrupo.TabIndex = 12
    Me.MainToolTip.SetToolTip(Me.TxtGrupo, "Grupo de inmovilizado")
    '
    'CmdSearchGrupo
    '
    Me.CmdSearchGrupo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdSearchGrupo.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
    Me.CmdSearchGrupo.MaximumSize = New System.Drawing.Size(21, 21)
    Me.CmdSearchGrupo.Name = "CmdSearchGrupo"
    Me.CmdSearchGrupo.Size = New System.Drawing.Size(21, 21)
    Me.CmdSearchGrupo.TabIndex = 13
    Me.CmdSearchGrupo.TextBox = Me.TxtGrupo
    Me.MainToolTip.SetToolTip(Me.CmdSearchGrupo, "Busca grupo de inmovilizado")
    '
    'TxtNombreGrupo
    '
    Me.TxtNombreGrupo.BackColor = System.Drawing.Color.Empty
    Me.TxtNombreGrupo.DataBaseField = Nothing
    Me.TxtNombreGrupo.DataBaseValue = ""
    Me.TxtNombreGrupo.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreGrupo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreGrupo.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNombreGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreGrupo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreGrupo.Name = "TxtNombreGrupo"
    Me.TxtNombreGrupo.ReadOnly = True
    Me.TxtNombreGrupo.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtNombreGrupo.RelatedForm = Nothing
    Me.TxtNombreGrupo.RelatedTable = Nothing
    Me.TxtNombreGrupo.TabIndex = 14
    Me.TxtNombreGrupo.TabStop = False
    Me.MainToolTip.SetToolTip(Me.TxtNombreGrupo, "Nombre del grupo")
    '
    'LblTablaAmortizacion
    '
    Me.LblTablaAmortizacion.AutoSize = True
    Me.LblTablaAmortizacion.BackColor = System.Drawing.SystemColors.Control
    Me.LblTablaAmortizacion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblTablaAmortizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblTablaAmortizacion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblTablaAmortizacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblTablaAmortizacion.Name = "LblTablaAmortizacion"
    Me.LblTablaAmortizacion.TabIndex = 15
    Me.LblTablaAmortizacion.Text = "Tabla amortización"
    Me.LblTablaAmortizacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtTablaAmortizacion
    '
    Me.TxtTablaAmortizacion.BackColor = System.Drawing.Color.Empty
    Me.TxtTablaAmortizacion.DataBaseField = "TablaAmortizacion"
    Me.TxtTablaAmortizacion.DataBaseValue = ""
    Me.TxtTablaAmortizacion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtTablaAmortizacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtTablaAmortizacion.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtTablaAmortizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtTablaAmortizacion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtTablaAmortizacion.MaxLength = 5
    Me.TxtTablaAmortizacion.Name = "TxtTablaAmortizacion"
    Me.TxtTablaAmortizacion.ReadOnlyBackColor = System.Drawing.Color.Empty
    FieldRelation3.FieldName = "Nombre"
    FieldRelation3.RelatedControl = Me.TxtNombreTablaAmortizacion
    Me.TxtTablaAmortizacion.RelatedFields.Add(FieldRelation3)
    Me.TxtTablaAmortizacion.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.Inmovilizado.FrmTablasAmortizacion)
    Me.TxtTablaAmortizacion.RelatedTable = Me.TTablasAmortizacion
    Me.TxtTablaAmortizacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtTablaAmortizacion.TabIndex = 16
    Me.MainToolTip.SetToolTip(Me.TxtTablaAmortizacion, "Tabla de amortización que se aplica")
    '
    'CmdSearchTablaAmortizacion
    '
    Me.CmdSearchTablaAmortizacion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdSearchTablaAmortizacion.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
    Me.CmdSearchTablaAmortizacion.MaximumSize = New System.Drawing.Size(21, 21)
    Me.CmdSearchTablaAmortizacion.Name = "CmdSearchTablaAmortizacion"
    Me.CmdSearchTablaAmortizacion.Size = New System.Drawing.Size(21, 21)
    Me.CmdSearchTablaAmortizacion.TabIndex = 17
    Me.CmdSearchTablaAmortizacion.TextBox = Me.TxtTablaAmortizacion
    Me.MainToolTip.SetToolTip(Me.CmdSearchTablaAmortizacion, "Busca tabla de amortización que se aplica")
    '
    'TxtNombreTablaAmortizacion
    '
    Me.TxtNombreTablaAmortizacion.BackColor = System.Drawing.Color.Empty
    Me.TxtNombreTablaAmortizacion.DataBaseField = Nothing
    Me.TxtNombreTablaAmortizacion.DataBaseValue = ""
    Me.TxtNombreTablaAmortizacion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreTablaAmortizacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreTablaAmortizacion.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNombreTablaAmortizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreTablaAmortizacion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreTablaAmortizacion.Name = "TxtNombreTablaAmortizacion"
    Me.TxtNombreTablaAmortizacion.ReadOnly = True
    Me.TxtNombreTablaAmortizacion.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtNombreTablaAmortizacion.RelatedForm = Nothing
    Me.TxtNombreTablaAmortizacion.RelatedTable = Nothing
    Me.TxtNombreTablaAmortizacion.TabIndex = 18
    Me.TxtNombreTablaAmortizacion.TabStop = False
    Me.MainToolTip.SetToolTip(Me.TxtNombreTablaAmortizacion, "Nombre de la tabla de amortización")
    '
    'LblFechaCompra
    '
    Me.LblFechaCompra.AutoSize = True
    Me.LblFechaCompra.BackColor = System.Drawing.SystemColors.Control
    Me.LblFechaCompra.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblFechaCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFechaCompra.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblFechaCompra.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblFechaCompra.Name = "LblFechaCompra"
    Me.LblFechaCompra.TabIndex = 19
    Me.LblFechaCompra.Text = "Fecha compra"
    Me.LblFechaCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtFechaCompra
    '
    Me.TxtFechaCompra.BackColor = System.Drawing.SystemColors.Window
    Me.TxtFechaCompra.DataBaseField = "FCompra"
    Me.TxtFechaCompra.DateValue = Nothing
    Me.TxtFechaCompra.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtFechaCompra.DropDownHeight = 1
    Me.TxtFechaCompra.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtFechaCompra.IntegralHeight = False
    Me.TxtFechaCompra.Name = "TxtFechaCompra"
    Me.TxtFechaCompra.TabIndex = 20
    Me.MainToolTip.SetToolTip(Me.TxtFechaCompra, "Fecha de compra del elemento")
    Me.TableLayoutPF.SetColumnSpan(Me.TxtFechaCompra, 2)
    '
    'LblFechaAlta
    '
    Me.LblFechaAlta.AutoSize = True
    Me.LblFechaAlta.BackColor = System.Drawing.SystemColors.Control
    Me.LblFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblFechaAlta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFechaAlta.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblFechaAlta.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblFechaAlta.Name = "LblFechaAlta"
    Me.LblFechaAlta.TabIndex = 21
    Me.LblFechaAlta.Text = "Fecha alta"
    Me.LblFechaAlta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtFechaAlta
    '
    Me.TxtFechaAlta.BackColor = System.Drawing.SystemColors.Window
    Me.TxtFechaAlta.DataBaseField = "FechaAlta"
    Me.TxtFechaAlta.DateValue = Nothing
    Me.TxtFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtFechaAlta.DropDownHeight = 1
    Me.TxtFechaAlta.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtFechaAlta.IntegralHeight = False
    Me.TxtFechaAlta.Name = "TxtFechaAlta"
    Me.TxtFechaAlta.TabIndex = 22
    Me.MainToolTip.SetToolTip(Me.TxtFechaAlta, "Fecha de alta del elemento en el inmovilizado")
    Me.TableLayoutPF.SetColumnSpan(Me.TxtFechaAlta, 2)
    '
    'LblFechaBaja
    '
    Me.LblFechaBaja.AutoSize = True
    Me.LblFechaBaja.BackColor = System.Drawing.SystemColors.Control
    Me.LblFechaBaja.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblFechaBaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFechaBaja.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblFechaBaja.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblFechaBaja.Name = "LblFechaBaja"
    Me.LblFechaBaja.TabIndex = 23
    Me.LblFechaBaja.Text = "Fecha baja"
    Me.LblFechaBaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtFechaBaja
    '
    Me.TxtFechaBaja.BackColor = System.Drawing.SystemColors.Window
    Me.TxtFechaBaja.DataBaseField = "FechaBaja"
    Me.TxtFechaBaja.DateValue = Nothing
    Me.TxtFechaBaja.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtFechaBaja.DropDownHeight = 1
    Me.TxtFechaBaja.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtFechaBaja.IntegralHeight = False
    Me.TxtFechaBaja.Name = "TxtFechaBaja"
    Me.TxtFechaBaja.TabIndex = 24
    Me.MainToolTip.SetToolTip(Me.TxtFechaBaja, "Fecha de baja del elemento")
    Me.TableLayoutPF.SetColumnSpan(Me.TxtFechaBaja, 2)
    '
    'LblValorAdquisicion
    '
    Me.LblValorAdquisicion.AutoSize = True
    Me.LblValorAdquisicion.BackColor = System.Drawing.SystemColors.Control
    Me.LblValorAdquisicion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblValorAdquisicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblValorAdquisicion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblValorAdquisicion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblValorAdquisicion.Name = "LblValorAdquisicion"
    Me.LblValorAdquisicion.TabIndex = 25
    Me.LblValorAdquisicion.Text = "Valor adquisición"
    Me.LblValorAdquisicion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtValorAdquisicion
    '
    Me.TxtValorAdquisicion.BackColor = System.Drawing.Color.Empty
    Me.TxtValorAdquisicion.DataBaseField = "ImporteCompra"
    Me.TxtValorAdquisicion.DataBaseValue = Nothing
    Me.TxtValorAdquisicion.Decimals = CType(2, Byte)
    Me.TxtValorAdquisicion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtValorAdquisicion.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtValorAdquisicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtValorAdquisicion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtValorAdquisicion.ForeColorSpecial = System.Drawing.SystemColors.ControlText
    Me.TxtValorAdquisicion.Name = "TxtValorAdquisicion"
    Me.TxtValorAdquisicion.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtValorAdquisicion.TabIndex = 26
    Me.TxtValorAdquisicion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.TxtValorAdquisicion.Value = Nothing
    Me.MainToolTip.SetToolTip(Me.TxtValorAdquisicion, "Valor de adquisición del elemento")
    Me.TableLayoutPF.SetColumnSpan(Me.TxtValorAdquisicion, 2)
    '
    'LblValorResidual
    '
    Me.LblValorResidual.AutoSize = True
    Me.LblValorResidual.BackColor = System.Drawing.SystemColors.Control
    Me.LblValorResidual.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblValorResidual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblValorResidual.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblValorResidual.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblValorResidual.Name = "LblValorResidual"
    Me.LblValorResidual.TabIndex = 27
    Me.LblValorResidual.Text = "Valor residual"
    Me.LblValorResidual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtValorResidual
    '
    Me.TxtValorResidual.BackColor = System.Drawing.Color.Empty
    Me.TxtValorResidual.DataBaseField = "ValorResidual"
    Me.TxtValorResidual.DataBaseValue = Nothing
    Me.TxtValorResidual.Decimals = CType(2, Byte)
    Me.TxtValorResidual.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtValorResidual.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtValorResidual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtValorResidual.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtValorResidual.ForeColorSpecial = System.Drawing.SystemColors.ControlText
    Me.TxtValorResidual.Name = "TxtValorResidual"
    Me.TxtValorResidual.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtValorResidual.TabIndex = 28
    Me.TxtValorResidual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.TxtValorResidual.Value = Nothing
    Me.MainToolTip.SetToolTip(Me.TxtValorResidual, "Valor residual del elemento")
    Me.TableLayoutPF.SetColumnSpan(Me.TxtValorResidual, 2)
    '
    'LblCoeficiente
    '
    Me.LblCoeficiente.AutoSize = True
    Me.LblCoeficiente.BackColor = System.Drawing.SystemColors.Control
    Me.LblCoeficiente.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCoeficiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCoeficiente.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCoeficiente.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblCoeficiente.Name = "LblCoeficiente"
    Me.LblCoeficiente.TabIndex = 29
    Me.LblCoeficiente.Text = "Coeficiente"
    Me.LblCoeficiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtCoeficiente
    '
    Me.TxtCoeficiente.BackColor = System.Drawing.Color.Empty
    Me.TxtCoeficiente.DataBaseField = "Coeficiente"
    Me.TxtCoeficiente.DataBaseValue = Nothing
    Me.TxtCoeficiente.Decimals = CType(2, Byte)
    Me.TxtCoeficiente.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCoeficiente.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtCoeficiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCoeficiente.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCoeficiente.ForeColorSpecial = System.Drawing.SystemColors.ControlText
    Me.TxtCoeficiente.Name = "TxtCoeficiente"
    Me.TxtCoeficiente.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtCoeficiente.TabIndex = 30
    Me.TxtCoeficiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.TxtCoeficiente.Value = Nothing
    Me.MainToolTip.SetToolTip(Me.TxtCoeficiente, "Coeficiente de amortización")
    Me.TableLayoutPF.SetColumnSpan(Me.TxtCoeficiente, 2)
    '
    'LblCuenta
    '
    Me.LblCuenta.AutoSize = True
    Me.LblCuenta.BackColor = System.Drawing.SystemColors.Control
    Me.LblCuenta.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCuenta.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCuenta.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblCuenta.Name = "LblCuenta"
    Me.LblCuenta.TabIndex = 31
    Me.LblCuenta.Text = "Cuenta"
    Me.LblCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtCuenta
    '
    Me.TxtCuenta.BackColor = System.Drawing.Color.Empty
    Me.TxtCuenta.DataBaseField = "CuentaInmovilizado"
    Me.TxtCuenta.DataBaseValue = ""
    Me.TxtCuenta.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCuenta.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCuenta.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCuenta.MaxLength = 12
    Me.TxtCuenta.Name = "TxtCuenta"
    Me.TxtCuenta.ReadOnlyBackColor = System.Drawing.Color.Empty
    FieldRelation4.FieldName = "Nombre"
    FieldRelation4.RelatedControl = Me.TxtNombreCuenta
    Me.TxtCuenta.RelatedFields.Add(FieldRelation4)
    Me.TxtCuenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
    Me.TxtCuenta.RelatedTable = Me.TPgc
    Me.TxtCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCuenta.TabIndex = 32
    Me.MainToolTip.SetToolTip(Me.TxtCuenta, "Cuenta contable del elemento")
    '
    'CmdSearchCuenta
    '
    Me.CmdSearchCuenta.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdSearchCuenta.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
    Me.CmdSearchCuenta.MaximumSize = New System.Drawing.Size(21, 21)
    Me.CmdSearchCuenta.Name = "CmdSearchCuenta"
    Me.CmdSearchCuenta.Size = New System.Drawing.Size(21, 21)
    Me.CmdSearchCuenta.TabIndex = 33
    Me.CmdSearchCuenta.TextBox = Me.TxtCuenta
    Me.MainToolTip.SetToolTip(Me.CmdSearchCuenta, "Busca cuenta contable del elemento")
    '
    'TxtNombreCuenta
    '
    Me.TxtNombreCuenta.BackColor = System.Drawing.Color.Empty
    Me.TxtNombreCuenta.DataBaseField = Nothing
    Me.TxtNombreCuenta.DataBaseValue = ""
    Me.TxtNombreCuenta.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCuenta.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNombreCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCuenta.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCuenta.Name = "TxtNombreCuenta"
    Me.TxtNombreCuenta.ReadOnly = True
    Me.TxtNombreCuenta.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtNombreCuenta.RelatedForm = Nothing
    Me.TxtNombreCuenta.RelatedTable = Nothing
    Me.TxtNombreCuenta.TabIndex = 34
    Me.TxtNombreCuenta.TabStop = False
    Me.MainToolTip.SetToolTip(Me.TxtNombreCuenta, "Descripción de la cuenta")
    '
    'LblCuentaAmortizacion
    '
    Me.LblCuentaAmortizacion.AutoSize = True
    Me.LblCuentaAmortizacion.BackColor = System.Drawing.SystemColors.Control
    Me.LblCuentaAmortizacion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCuentaAmortizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCuentaAmortizacion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCuentaAmortizacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblCuentaAmortizacion.Name = "LblCuentaAmortizacion"
    Me.LblCuentaAmortizacion.TabIndex = 35
    Me.LblCuentaAmortizacion.Text = "Cta. amortización"
    Me.LblCuentaAmortizacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtCuentaAmortizacion
    '
    Me.TxtCuentaAmortizacion.BackColor = System.Drawing.Color.Empty
    Me.TxtCuentaAmortizacion.DataBaseField = "CuentaAmortizacion"
    Me.TxtCuentaAmortizacion.DataBaseValue = ""
    Me.TxtCuentaAmortizacion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCuentaAmortizacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCuentaAmortizacion.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtCuentaAmortizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCuentaAmortizacion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCuentaAmortizacion.MaxLength = 12
    Me.TxtCuentaAmortizacion.Name = "TxtCuentaAmortizacion"
    Me.TxtCuentaAmortizacion.ReadOnlyBackColor = System.Drawing.Color.Empty
    FieldRelation5.FieldName = "Nombre"
    FieldRelation5.RelatedControl = Me.TxtNombreCuentaAmortizacion
    Me.TxtCuentaAmortizacion.RelatedFields.Add(FieldRelation5)
    Me.TxtCuentaAmortizacion.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
    Me.TxtCuentaAmortizacion.RelatedTable = Me.TPgc
    Me.TxtCuentaAmortizacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCuentaAmortizacion.TabIndex = 36
    Me.MainToolTip.SetToolTip(Me.TxtCuentaAmortizacion, "Cuenta de amortización acumulada")
    '
    'CmdSearchCuentaAmortizacion
    '
    Me.CmdSearchCuentaAmortizacion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdSearchCuentaAmortizacion.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
    Me.CmdSearchCuentaAmortizacion.MaximumSize = New System.Drawing.Size(21, 21)
    Me.CmdSearchCuentaAmortizacion.Name = "CmdSearchCuentaAmortizacion"
    Me.CmdSearchCuentaAmortizacion.Size = New System.Drawing.Size(21, 21)
    Me.CmdSearchCuentaAmortizacion.TabIndex = 37
    Me.CmdSearchCuentaAmortizacion.TextBox = Me.TxtCuentaAmortizacion
    Me.MainToolTip.SetToolTip(Me.CmdSearchCuentaAmortizacion, "Busca cuenta de amortización acumulada")
    '
    'TxtNombreCuentaAmortizacion
    '
    Me.TxtNombreCuentaAmortizacion.BackColor = System.Drawing.Color.Empty
    Me.TxtNombreCuentaAmortizacion.DataBaseField = Nothing
    Me.TxtNombreCuentaAmortizacion.DataBaseValue = ""
    Me.TxtNombreCuentaAmortizacion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCuentaAmortizacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCuentaAmortizacion.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNombreCuentaAmortizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCuentaAmortizacion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCuentaAmortizacion.Name = "TxtNombreCuentaAmortizacion"
    Me.TxtNombreCuentaAmortizacion.ReadOnly = True
    Me.TxtNombreCuentaAmortizacion.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtNombreCuentaAmortizacion.RelatedForm = Nothing
    Me.TxtNombreCuentaAmortizacion.RelatedTable = Nothing
    Me.TxtNombreCuentaAmortizacion.TabIndex = 38
    Me.TxtNombreCuentaAmortizacion.TabStop = False
    Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaAmortizacion, "Descripción de la cuenta")
    '
    'LblCuentaGasto
    '
    Me.LblCuentaGasto.AutoSize = True
    Me.LblCuentaGasto.BackColor = System.Drawing.SystemColors.Control
    Me.LblCuentaGasto.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCuentaGasto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCuentaGasto.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCuentaGasto.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblCuentaGasto.Name = "LblCuentaGasto"
    Me.LblCuentaGasto.TabIndex = 39
    Me.LblCuentaGasto.Text = "Cta. gasto"
    Me.LblCuentaGasto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtCuentaGasto
    '
    Me.TxtCuentaGasto.BackColor = System.Drawing.Color.Empty
    Me.TxtCuentaGasto.DataBaseField = "CuentaGasto"
    Me.TxtCuentaGasto.DataBaseValue = ""
    Me.TxtCuentaGasto.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCuentaGasto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCuentaGasto.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtCuentaGasto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCuentaGasto.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCuentaGasto.MaxLength = 12
    Me.TxtCuentaGasto.Name = "TxtCuentaGasto"
    Me.TxtCuentaGasto.ReadOnlyBackColor = System.Drawing.Color.Empty
    FieldRelation6.FieldName = "Nombre"
    FieldRelation6.RelatedControl = Me.TxtNombreCuentaGasto
    Me.TxtCuentaGasto.RelatedFields.Add(FieldRelation6)
    Me.TxtCuentaGasto.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
    Me.TxtCuentaGasto.RelatedTable = Me.TPgc
    Me.TxtCuentaGasto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCuentaGasto.TabIndex = 40
    Me.MainToolTip.SetToolTip(Me.TxtCuentaGasto, "Cuenta de gasto por dotación a la amortización")
    '
    'CmdSearchCuentaGasto
    '
    Me.CmdSearchCuentaGasto.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdSearchCuentaGasto.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
    Me.CmdSearchCuentaGasto.MaximumSize = New System.Drawing.Size(21, 21)
    Me.CmdSearchCuentaGasto.Name = "CmdSearchCuentaGasto"
    Me.CmdSearchCuentaGasto.Size = New System.Drawing.Size(21, 21)
    Me.CmdSearchCuentaGasto.TabIndex = 41
    Me.CmdSearchCuentaGasto.TextBox = Me.TxtCuentaGasto
    Me.MainToolTip.SetToolTip(Me.CmdSearchCuentaGasto, "Busca cuenta de gasto por dotación a la amortización")
    '
    'TxtNombreCuentaGasto
    '
    Me.TxtNombreCuentaGasto.BackColor = System.Drawing.Color.Empty
    Me.TxtNombreCuentaGasto.DataBaseField = Nothing
    Me.TxtNombreCuentaGasto.DataBaseValue = ""
    Me.TxtNombreCuentaGasto.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCuentaGasto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCuentaGasto.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNombreCuentaGasto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCuentaGasto.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCuentaGasto.Name = "TxtNombreCuentaGasto"
    Me.TxtNombreCuentaGasto.ReadOnly = True
    Me.TxtNombreCuentaGasto.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtNombreCuentaGasto.RelatedForm = Nothing
    Me.TxtNombreCuentaGasto.RelatedTable = Nothing
    Me.TxtNombreCuentaGasto.TabIndex = 42
    Me.TxtNombreCuentaGasto.TabStop = False
    Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaGasto, "Descripción de la cuenta")
    '
    'LblProveedor
    '
    Me.LblProveedor.AutoSize = True
    Me.LblProveedor.BackColor = System.Drawing.SystemColors.Control
    Me.LblProveedor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblProveedor.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblProveedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblProveedor.Name = "LblProveedor"
    Me.LblProveedor.TabIndex = 43
    Me.LblProveedor.Text = "Proveedor"
    Me.LblProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TxtProveedor
    '
    Me.TxtProveedor.BackColor = System.Drawing.Color.Empty
    Me.TxtProveedor.DataBaseField = "Proveedor"
    Me.TxtProveedor.DataBaseValue = ""
    Me.TxtProveedor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtProveedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtProveedor.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtProveedor.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtProveedor.MaxLength = 6
    Me.TxtProveedor.Name = "TxtProveedor"
    Me.TxtProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
    FieldRelation7.FieldName = "Nombre"
    FieldRelation7.RelatedControl = Me.TxtNombreProveedor
    Me.TxtProveedor.RelatedFields.Add(FieldRelation7)
    Me.TxtProveedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
    Me.TxtProveedor.RelatedTable = Me.TProveedores
    Me.TxtProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtProveedor.TabIndex = 44
    Me.MainToolTip.SetToolTip(Me.TxtProveedor, "Proveedor al que se compró el elemento")
    '
    'CmdSearchProveedor
    '
    Me.CmdSearchProveedor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdSearchProveedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
    Me.CmdSearchProveedor.MaximumSize = New System.Drawing.Size(21, 21)
    Me.CmdSearchProveedor.Name = "CmdSearchProveedor"
    Me.CmdSearchProveedor.Size = New System.Drawing.Size(21, 21)
    Me.CmdSearchProveedor.TabIndex = 45
    Me.CmdSearchProveedor.TextBox = Me.TxtProveedor
    Me.MainToolTip.SetToolTip(Me.CmdSearchProveedor, "Busca proveedor al que se compró el elemento")
    '
    'TxtNombreProveedor
    '
    Me.TxtNombreProveedor.BackColor = System.Drawing.Color.Empty
    Me.TxtNombreProveedor.DataBaseField = Nothing
    Me.TxtNombreProveedor.DataBaseValue = ""
    Me.TxtNombreProveedor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreProveedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreProveedor.FocusedBackColor = System.Drawing.Color.Empty
    Me.TxtNombreProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreProveedor.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreProveedor.Name = "TxtNombreProveedor"
    Me.TxtNombreProveedor.ReadOnly = True
    Me.TxtNombreProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtNombreProveedor.RelatedForm = Nothing
    Me.TxtNombreProveedor.RelatedTable = Nothing
    Me.TxtNombreProveedor.TabIndex = 46
    Me.TxtNombreProveedor.TabStop = False
    Me.MainToolTip.SetToolTip(Me.TxtNombreProveedor, "Nombre del proveedor")
    '
    'LblObservaciones
    '
    Me.LblObservaciones.AutoSize = True
    Me.LblObservaciones.BackColor = System.Drawing.SystemColors.Control
    Me.LblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblObservaciones.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
    Me.LblObservaciones.Name = "LblObservaciones"
    Me.LblObservaciones.TabIndex = 47
    Me.LblObservaciones.Text = "Observaciones"
    Me.LblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
    Me.TxtObservaciones.Name = "TxtObservaciones"
    Me.TxtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Empty
    Me.TxtObservaciones.RelatedForm = Nothing
    Me.TxtObservaciones.RelatedTable = Nothing
    Me.TxtObservaciones.Multiline = True
    Me.TxtObservaciones.TabIndex = 48
    Me.MainToolTip.SetToolTip(Me.TxtObservaciones, "Observaciones")
    Me.TableLayoutPF.SetColumnSpan(Me.TxtObservaciones, 3)
    '
    'FrmFichaInmovilizado
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoScroll = True
    Me.AutoScrollMinSize = New System.Drawing.Size(400, 500)
    Me.ClientSize = New System.Drawing.Size(600, 551)
    Me.Controls.Add(Me.TableLayoutPF)
    Me.DB = Me.TInmovilizado
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.IDTextBox = Me.IdTxt
    Me.Name = "FrmFichaInmovilizado"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Ficha de Inmovilizado"
    Me.Controls.SetChildIndex(Me.TableLayoutPF, 0)
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TableLayoutPF.ResumeLayout(False)
    Me.TableLayoutPF.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents TInmovilizado As FENLEREN.Data.Maestros.Contabilidad.Inmovilizado
  Friend WithEvents TNaturalezas As FENLEREN.Data.Maestros.Contabilidad.Naturalezas
  Friend WithEvents TGruposInmovilizado As FENLEREN.Data.Maestros.Contabilidad.GruposInmovilizado
  Friend WithEvents TTablasAmortizacion As FENLEREN.Data.Maestros.Contabilidad.TablasAmortizacion
  Friend WithEvents TPgc As FENLEREN.Data.Maestros.Contabilidad.PGC
  Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
  Friend WithEvents TableLayoutPF As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
  Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents LblTipo As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents RbTipo As Pribeza.WinForms.RadioBoxGroup
  Friend WithEvents LblNaturaleza As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtNaturaleza As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents CmdSearchNaturaleza As Pribeza.WinForms.SearchButton
  Friend WithEvents TxtNombreNaturaleza As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents LblGrupo As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtGrupo As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents CmdSearchGrupo As Pribeza.WinForms.SearchButton
  Friend WithEvents TxtNombreGrupo As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents LblTablaAmortizacion As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtTablaAmortizacion As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents CmdSearchTablaAmortizacion As Pribeza.WinForms.SearchButton
  Friend WithEvents TxtNombreTablaAmortizacion As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents LblFechaCompra As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtFechaCompra As Pribeza.WinForms.DatePicker
  Friend WithEvents LblFechaAlta As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtFechaAlta As Pribeza.WinForms.DatePicker
  Friend WithEvents LblFechaBaja As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtFechaBaja As Pribeza.WinForms.DatePicker
  Friend WithEvents LblValorAdquisicion As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtValorAdquisicion As FENLEREN.Windows.BaseControls.NumericTextBox
  Friend WithEvents LblValorResidual As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtValorResidual As FENLEREN.Windows.BaseControls.NumericTextBox
  Friend WithEvents LblCoeficiente As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtCoeficiente As FENLEREN.Windows.BaseControls.NumericTextBox
  Friend WithEvents LblCuenta As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtCuenta As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents CmdSearchCuenta As Pribeza.WinForms.SearchButton
  Friend WithEvents TxtNombreCuenta As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents LblCuentaAmortizacion As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtCuentaAmortizacion As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents CmdSearchCuentaAmortizacion As Pribeza.WinForms.SearchButton
  Friend WithEvents TxtNombreCuentaAmortizacion As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents LblCuentaGasto As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtCuentaGasto As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents CmdSearchCuentaGasto As Pribeza.WinForms.SearchButton
  Friend WithEvents TxtNombreCuentaGasto As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents LblProveedor As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtProveedor As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents CmdSearchProveedor As Pribeza.WinForms.SearchButton
  Friend WithEvents TxtNombreProveedor As FENLEREN.Windows.BaseControls.TextBox
  Friend WithEvents LblObservaciones As FENLEREN.Windows.BaseControls.Label
  Friend WithEvents TxtObservaciones As FENLEREN.Windows.BaseControls.TextBox
End Class
End Namespace
