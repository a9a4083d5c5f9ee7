Namespace Maestros.Tesoreria
Partial Class FrmNuestrosBancos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim RelacionCampos2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ComponentResourceManager1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNuestrosBancos))
        Dim RelacionCampos3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim RelacionCampos4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim RelacionCampos5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim RelacionCampos8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim RelacionCampos7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim RelacionCampos6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim RelacionCampos9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim RelacionCampos10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim RelacionCampos11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Me.txtDescripcionBanco = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCtaGastosDevolucion = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCtaTesoreria = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCtaDtoEfectos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCtaInteres = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCtaCorreo = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCtaSuplidos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCtaComisiones = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCtaDevEfectos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCtaPrestamo = New FENLEREN.Windows.BaseControls.TextBox
        Me.txtCP = New FENLEREN.Windows.BaseControls.TextBox
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones
        Me.txtCodBanco = New FENLEREN.Windows.BaseControls.TextBox
        Me.TBancos = New FENLEREN.Data.Maestros.Tesoreria.Bancos
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.DGVContactos = New FENLEREN.Windows.BaseControls.DataGridView
        Me.CLContactosNombre = New Pribeza.WinForms.DGVTextBoxColumn
        Me.CLContactoCargo = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClContactoTelefono = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClContactoMovil = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClContactoMail = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClContactosNotas = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TContactos = New FENLEREN.Data.Maestros.Clientes.Contactos
        Me.LblContactos = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
        Me.cmdSearchBanco = New Pribeza.WinForms.SearchButton
        Me.lblCodBanco = New FENLEREN.Windows.BaseControls.Label
        Me.txtID = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.lblDescripcionBanco = New FENLEREN.Windows.BaseControls.Label
        Me.txtIBAN = New FENLEREN.Windows.BaseControls.TextBox
        Me.lblIBAN = New FENLEREN.Windows.BaseControls.Label
        Me.CmdEditBanco = New Pribeza.WinForms.SearchButton
        Me.LblSufijo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtSufijo = New FENLEREN.Windows.BaseControls.TextBox
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.txtEmail = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label
        Me.txtTelfs = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblFax = New FENLEREN.Windows.BaseControls.Label
        Me.txtFAX = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblMovil = New FENLEREN.Windows.BaseControls.Label
        Me.txtMovil = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblEmail = New FENLEREN.Windows.BaseControls.Label
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label
        Me.LblCP = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton
        Me.cmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox
        Me.cmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPais = New FENLEREN.Windows.BaseControls.Label
        Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel
        Me.CmdSearchCtaGastosDevolucion = New Pribeza.WinForms.SearchButton
        Me.TxtCtaGastosDevolucion = New FENLEREN.Windows.BaseControls.TextBox
        Me.TPGC = New FENLEREN.Data.Maestros.Contabilidad.PGC
        Me.LblCtaInteres = New FENLEREN.Windows.BaseControls.Label
        Me.LblCtaComisiones = New FENLEREN.Windows.BaseControls.Label
        Me.LblCtaCorreo = New FENLEREN.Windows.BaseControls.Label
        Me.LblCtaSuplidos = New FENLEREN.Windows.BaseControls.Label
        Me.LblCtaTesoreria = New FENLEREN.Windows.BaseControls.Label
        Me.LblCtaPrestamo = New FENLEREN.Windows.BaseControls.Label
        Me.LblCtaDtoEfectos = New FENLEREN.Windows.BaseControls.Label
        Me.LblCtaDevEfectos = New FENLEREN.Windows.BaseControls.Label
        Me.LblCuentasContables = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.TxtCtaTesoreria = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCtaDtoEfectos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCtaInteres = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCtaCorreo = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCtaSuplidos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCtaComisiones = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCtaDevEfectos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCtaPrestamo = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmdSearchCtaTesoreria = New Pribeza.WinForms.SearchButton
        Me.CmdSearchCtaPrestamo = New Pribeza.WinForms.SearchButton
        Me.CmdSearchCtaDevEfectos = New Pribeza.WinForms.SearchButton
        Me.CmdSearchCtaDtoEfectos = New Pribeza.WinForms.SearchButton
        Me.CmdSearchCtaInteres = New Pribeza.WinForms.SearchButton
        Me.CmdSearchCtaCorreo = New Pribeza.WinForms.SearchButton
        Me.CmdSearchCtaSuplidos = New Pribeza.WinForms.SearchButton
        Me.CmdSearchCtaComisiones = New Pribeza.WinForms.SearchButton
        Me.LblNombreCtaTesoreria = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCtaDtoEfectos = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCtaInteres = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCtaCorreo = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCtaSuplidos = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCtaComisiones = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCtaDevEfectos = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCtaPrestamo = New FENLEREN.Windows.BaseControls.Label
        Me.LblCtaGastosDevolucion = New System.Windows.Forms.Label
        Me.LblNombreGastosDevolucion = New System.Windows.Forms.Label
        Me.CheckBox1 = New Pribeza.WinForms.CheckBox
        Me.TNuestrosBancos = New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
        Me.clCuentaPrestamo = New Pribeza.WinForms.DGVComboBoxColumn
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.DGVContactos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDescripcionBanco
        '
        Me.txtDescripcionBanco.BackColor = System.Drawing.Color.Empty
        Me.txtDescripcionBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescripcionBanco.DataBaseField = ""
        Me.txtDescripcionBanco.DataBaseValue = ""
        Me.txtDescripcionBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescripcionBanco.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtDescripcionBanco.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtDescripcionBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDescripcionBanco.Location = New System.Drawing.Point(408, 21)
        Me.txtDescripcionBanco.MaxLength = 11
        Me.txtDescripcionBanco.Name = "txtDescripcionBanco"
        Me.txtDescripcionBanco.ReadOnly = True
        Me.txtDescripcionBanco.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtDescripcionBanco.RelatedForm = Nothing
        Me.txtDescripcionBanco.RelatedTable = Nothing
        Me.txtDescripcionBanco.Size = New System.Drawing.Size(235, 20)
        Me.txtDescripcionBanco.TabIndex = 8
        Me.txtDescripcionBanco.TabStop = False
        Me.MainToolTip.SetToolTip(Me.txtDescripcionBanco, "Descripción del banco seleccionado de la lista de bancos")
        '
        'TxtNombreCtaGastosDevolucion
        '
        Me.TxtNombreCtaGastosDevolucion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaGastosDevolucion.DataBaseField = Nothing
        Me.TxtNombreCtaGastosDevolucion.DataBaseValue = ""
        Me.TxtNombreCtaGastosDevolucion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaGastosDevolucion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaGastosDevolucion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaGastosDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaGastosDevolucion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaGastosDevolucion.Location = New System.Drawing.Point(148, 226)
        Me.TxtNombreCtaGastosDevolucion.Name = "TxtNombreCtaGastosDevolucion"
        Me.TxtNombreCtaGastosDevolucion.ReadOnly = True
        Me.TxtNombreCtaGastosDevolucion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaGastosDevolucion.RelatedForm = Nothing
        Me.TxtNombreCtaGastosDevolucion.RelatedTable = Nothing
        Me.TxtNombreCtaGastosDevolucion.Size = New System.Drawing.Size(331, 20)
        Me.TxtNombreCtaGastosDevolucion.TabIndex = 45
        Me.TxtNombreCtaGastosDevolucion.TabStop = False
        '
        'TxtNombreCtaTesoreria
        '
        Me.TxtNombreCtaTesoreria.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaTesoreria.DataBaseField = Nothing
        Me.TxtNombreCtaTesoreria.DataBaseValue = ""
        Me.TxtNombreCtaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaTesoreria.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaTesoreria.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaTesoreria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaTesoreria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaTesoreria.Location = New System.Drawing.Point(148, 46)
        Me.TxtNombreCtaTesoreria.Name = "TxtNombreCtaTesoreria"
        Me.TxtNombreCtaTesoreria.ReadOnly = True
        Me.TxtNombreCtaTesoreria.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaTesoreria.RelatedForm = Nothing
        Me.TxtNombreCtaTesoreria.RelatedTable = Nothing
        Me.TxtNombreCtaTesoreria.Size = New System.Drawing.Size(331, 20)
        Me.TxtNombreCtaTesoreria.TabIndex = 5
        Me.TxtNombreCtaTesoreria.TabStop = False
        '
        'TxtNombreCtaDtoEfectos
        '
        Me.TxtNombreCtaDtoEfectos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaDtoEfectos.DataBaseField = Nothing
        Me.TxtNombreCtaDtoEfectos.DataBaseValue = ""
        Me.TxtNombreCtaDtoEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaDtoEfectos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaDtoEfectos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaDtoEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaDtoEfectos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaDtoEfectos.Location = New System.Drawing.Point(148, 91)
        Me.TxtNombreCtaDtoEfectos.Name = "TxtNombreCtaDtoEfectos"
        Me.TxtNombreCtaDtoEfectos.ReadOnly = True
        Me.TxtNombreCtaDtoEfectos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaDtoEfectos.RelatedForm = Nothing
        Me.TxtNombreCtaDtoEfectos.RelatedTable = Nothing
        Me.TxtNombreCtaDtoEfectos.Size = New System.Drawing.Size(331, 20)
        Me.TxtNombreCtaDtoEfectos.TabIndex = 15
        Me.TxtNombreCtaDtoEfectos.TabStop = False
        '
        'TxtNombreCtaInteres
        '
        Me.TxtNombreCtaInteres.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaInteres.DataBaseField = Nothing
        Me.TxtNombreCtaInteres.DataBaseValue = ""
        Me.TxtNombreCtaInteres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaInteres.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaInteres.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaInteres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaInteres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaInteres.Location = New System.Drawing.Point(148, 136)
        Me.TxtNombreCtaInteres.Name = "TxtNombreCtaInteres"
        Me.TxtNombreCtaInteres.ReadOnly = True
        Me.TxtNombreCtaInteres.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaInteres.RelatedForm = Nothing
        Me.TxtNombreCtaInteres.RelatedTable = Nothing
        Me.TxtNombreCtaInteres.Size = New System.Drawing.Size(331, 20)
        Me.TxtNombreCtaInteres.TabIndex = 25
        Me.TxtNombreCtaInteres.TabStop = False
        '
        'TxtNombreCtaCorreo
        '
        Me.TxtNombreCtaCorreo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaCorreo.DataBaseField = Nothing
        Me.TxtNombreCtaCorreo.DataBaseValue = ""
        Me.TxtNombreCtaCorreo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaCorreo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaCorreo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaCorreo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaCorreo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaCorreo.Location = New System.Drawing.Point(148, 181)
        Me.TxtNombreCtaCorreo.Name = "TxtNombreCtaCorreo"
        Me.TxtNombreCtaCorreo.ReadOnly = True
        Me.TxtNombreCtaCorreo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaCorreo.RelatedForm = Nothing
        Me.TxtNombreCtaCorreo.RelatedTable = Nothing
        Me.TxtNombreCtaCorreo.Size = New System.Drawing.Size(331, 20)
        Me.TxtNombreCtaCorreo.TabIndex = 35
        Me.TxtNombreCtaCorreo.TabStop = False
        '
        'TxtNombreCtaSuplidos
        '
        Me.TxtNombreCtaSuplidos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaSuplidos.DataBaseField = Nothing
        Me.TxtNombreCtaSuplidos.DataBaseValue = ""
        Me.TxtNombreCtaSuplidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaSuplidos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaSuplidos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaSuplidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaSuplidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaSuplidos.Location = New System.Drawing.Point(630, 181)
        Me.TxtNombreCtaSuplidos.Name = "TxtNombreCtaSuplidos"
        Me.TxtNombreCtaSuplidos.ReadOnly = True
        Me.TxtNombreCtaSuplidos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaSuplidos.RelatedForm = Nothing
        Me.TxtNombreCtaSuplidos.RelatedTable = Nothing
        Me.TxtNombreCtaSuplidos.Size = New System.Drawing.Size(331, 20)
        Me.TxtNombreCtaSuplidos.TabIndex = 40
        Me.TxtNombreCtaSuplidos.TabStop = False
        '
        'TxtNombreCtaComisiones
        '
        Me.TxtNombreCtaComisiones.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaComisiones.DataBaseField = Nothing
        Me.TxtNombreCtaComisiones.DataBaseValue = ""
        Me.TxtNombreCtaComisiones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaComisiones.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaComisiones.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaComisiones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaComisiones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaComisiones.Location = New System.Drawing.Point(630, 136)
        Me.TxtNombreCtaComisiones.Name = "TxtNombreCtaComisiones"
        Me.TxtNombreCtaComisiones.ReadOnly = True
        Me.TxtNombreCtaComisiones.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaComisiones.RelatedForm = Nothing
        Me.TxtNombreCtaComisiones.RelatedTable = Nothing
        Me.TxtNombreCtaComisiones.Size = New System.Drawing.Size(331, 20)
        Me.TxtNombreCtaComisiones.TabIndex = 30
        Me.TxtNombreCtaComisiones.TabStop = False
        '
        'TxtNombreCtaDevEfectos
        '
        Me.TxtNombreCtaDevEfectos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaDevEfectos.DataBaseField = Nothing
        Me.TxtNombreCtaDevEfectos.DataBaseValue = ""
        Me.TxtNombreCtaDevEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaDevEfectos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaDevEfectos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaDevEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaDevEfectos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaDevEfectos.Location = New System.Drawing.Point(630, 91)
        Me.TxtNombreCtaDevEfectos.Name = "TxtNombreCtaDevEfectos"
        Me.TxtNombreCtaDevEfectos.ReadOnly = True
        Me.TxtNombreCtaDevEfectos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaDevEfectos.RelatedForm = Nothing
        Me.TxtNombreCtaDevEfectos.RelatedTable = Nothing
        Me.TxtNombreCtaDevEfectos.Size = New System.Drawing.Size(331, 20)
        Me.TxtNombreCtaDevEfectos.TabIndex = 20
        Me.TxtNombreCtaDevEfectos.TabStop = False
        '
        'TxtNombreCtaPrestamo
        '
        Me.TxtNombreCtaPrestamo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCtaPrestamo.DataBaseField = Nothing
        Me.TxtNombreCtaPrestamo.DataBaseValue = ""
        Me.TxtNombreCtaPrestamo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCtaPrestamo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCtaPrestamo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCtaPrestamo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCtaPrestamo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCtaPrestamo.Location = New System.Drawing.Point(630, 46)
        Me.TxtNombreCtaPrestamo.Name = "TxtNombreCtaPrestamo"
        Me.TxtNombreCtaPrestamo.ReadOnly = True
        Me.TxtNombreCtaPrestamo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCtaPrestamo.RelatedForm = Nothing
        Me.TxtNombreCtaPrestamo.RelatedTable = Nothing
        Me.TxtNombreCtaPrestamo.Size = New System.Drawing.Size(331, 20)
        Me.TxtNombreCtaPrestamo.TabIndex = 10
        Me.TxtNombreCtaPrestamo.TabStop = False
        '
        'txtCP
        '
        Me.txtCP.BackColor = System.Drawing.Color.Empty
        Me.txtCP.DataBaseField = "CP"
        Me.txtCP.DataBaseValue = ""
        Me.txtCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCP.FillCharacter = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCP.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCP.Location = New System.Drawing.Point(3, 21)
        Me.txtCP.MaxLength = 6
        Me.txtCP.Name = "txtCP"
        Me.txtCP.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtCP.RelatedForm = Nothing
        Me.txtCP.RelatedTable = Nothing
        Me.txtCP.Size = New System.Drawing.Size(64, 20)
        Me.txtCP.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.txtCP, "Código postal del banco")
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'txtCodBanco
        '
        Me.txtCodBanco.AutoFill = True
        Me.txtCodBanco.BackColor = System.Drawing.Color.Empty
        Me.txtCodBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodBanco.DataBaseField = "Banco"
        Me.txtCodBanco.DataBaseValue = ""
        Me.txtCodBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodBanco.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtCodBanco.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtCodBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ErrorProvider.SetIconPadding(Me.txtCodBanco, -20)
        Me.txtCodBanco.IsRequired = True
        Me.txtCodBanco.Location = New System.Drawing.Point(314, 21)
        Me.txtCodBanco.MaxLength = 4
        Me.txtCodBanco.Name = "txtCodBanco"
        Me.txtCodBanco.ReadOnlyBackColor = System.Drawing.Color.Empty
        RelacionCampos2.FieldName = "Nombre"
        RelacionCampos2.RelatedControl = Me.txtDescripcionBanco
        Me.txtCodBanco.RelatedFields.Add(RelacionCampos2)
        Me.txtCodBanco.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
        Me.txtCodBanco.RelatedTable = Me.TBancos
        Me.txtCodBanco.Size = New System.Drawing.Size(64, 20)
        Me.txtCodBanco.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.txtCodBanco, "Identificador del banco, de la lista de bancos")
        '
        'TBancos
        '
        Me.TBancos.MaxIdLenght = CType(4, Byte)
        Me.TBancos.QuickMaxRegisters = CType(30, Short)
        Me.TBancos.TableName = "Bancos"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 970.0!))
        Me.MainLayout.Controls.Add(Me.DGVContactos, 0, 5)
        Me.MainLayout.Controls.Add(Me.LblContactos, 0, 4)
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 6)
        Me.MainLayout.Controls.Add(Me.CheckBox1, 0, 3)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 7
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.MainLayout.Size = New System.Drawing.Size(970, 530)
        Me.MainLayout.TabIndex = 1
        '
        'DGVContactos
        '
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Rectangle
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVContactos.Columns.Add(Me.CLContactosNombre)
        Me.DGVContactos.Columns.Add(Me.CLContactoCargo)
        Me.DGVContactos.Columns.Add(Me.ClContactoTelefono)
        Me.DGVContactos.Columns.Add(Me.ClContactoMovil)
        Me.DGVContactos.Columns.Add(Me.ClContactoMail)
        Me.DGVContactos.Columns.Add(Me.ClContactosNotas)
        Me.DGVContactos.DataTable = Me.TContactos
        Me.DGVContactos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Rectangle
        Me.DGVContactos.DefaultCellStyle.Font = Nothing
        Me.DGVContactos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVContactos.EditorValue = Nothing
        Me.DGVContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVContactos.Location = New System.Drawing.Point(3, 182)
        Me.DGVContactos.MarkFormAsModified = True
        Me.DGVContactos.Name = "DGVContactos"
        Me.DGVContactos.ReadOnly = False
        Me.DGVContactos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsDefaultCellStyle.Font = Nothing
        Me.DGVContactos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Line
        Me.DGVContactos.RowsEditingCellStyle.Font = Nothing
        Me.DGVContactos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.Size = New System.Drawing.Size(964, 95)
        Me.DGVContactos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVContactos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVContactos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVContactos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVContactos.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.DGVContactos, "Contactos de Cliente")
        '
        'CLContactosNombre
        '
        Me.CLContactosNombre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedAndHeaderCells
        Me.CLContactosNombre.ButtonImage = Nothing
        Me.CLContactosNombre.ColumnTitle = "Nombre"
        Me.CLContactosNombre.DataBaseField = "Nombre"
        Me.CLContactosNombre.DataTable = Nothing
        Me.CLContactosNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.DefaultCellStyle.Font = Nothing
        Me.CLContactosNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.FillWeight = CType(30, Byte)
        Me.CLContactosNombre.IsRequired = True
        Me.CLContactosNombre.MaxLenght = 45
        Me.CLContactosNombre.Name = "CLContactosNombre"
        Me.CLContactosNombre.PasswordChar = Nothing
        Me.CLContactosNombre.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Nothing
        DGVTextBoxCell1.ShowButton = False
        Me.CLContactosNombre.SummaryCell = DGVTextBoxCell1
        Me.CLContactosNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.SummaryCellStyle.Font = Nothing
        Me.CLContactosNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.ToolTipText = "Nombre del Contacto"
        Me.CLContactosNombre.Width = 231
        '
        'CLContactoCargo
        '
        Me.CLContactoCargo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedAndHeaderCells
        Me.CLContactoCargo.ButtonImage = Nothing
        Me.CLContactoCargo.ColumnTitle = "Cargo"
        Me.CLContactoCargo.DataBaseField = "Cargo"
        Me.CLContactoCargo.DataTable = Nothing
        Me.CLContactoCargo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.DefaultCellStyle.Font = Nothing
        Me.CLContactoCargo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.FillWeight = CType(15, Byte)
        Me.CLContactoCargo.MaxLenght = 20
        Me.CLContactoCargo.Name = "CLContactoCargo"
        Me.CLContactoCargo.PasswordChar = Nothing
        Me.CLContactoCargo.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Nothing
        DGVTextBoxCell2.ShowButton = False
        Me.CLContactoCargo.SummaryCell = DGVTextBoxCell2
        Me.CLContactoCargo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.SummaryCellStyle.Font = Nothing
        Me.CLContactoCargo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.ToolTipText = "Cargo del Contacto"
        Me.CLContactoCargo.Width = 115
        '
        'ClContactoTelefono
        '
        Me.ClContactoTelefono.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedAndHeaderCells
        Me.ClContactoTelefono.ButtonImage = Nothing
        Me.ClContactoTelefono.ColumnTitle = "Teléfono Fijo"
        Me.ClContactoTelefono.DataBaseField = "Tlf"
        Me.ClContactoTelefono.DataTable = Nothing
        Me.ClContactoTelefono.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.DefaultCellStyle.Font = Nothing
        Me.ClContactoTelefono.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.FillWeight = CType(15, Byte)
        Me.ClContactoTelefono.MaxLenght = 15
        Me.ClContactoTelefono.Name = "ClContactoTelefono"
        Me.ClContactoTelefono.PasswordChar = Nothing
        Me.ClContactoTelefono.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Nothing
        DGVTextBoxCell3.ShowButton = False
        Me.ClContactoTelefono.SummaryCell = DGVTextBoxCell3
        Me.ClContactoTelefono.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.SummaryCellStyle.Font = Nothing
        Me.ClContactoTelefono.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.ToolTipText = "Teléfono Fijo del Contacto"
        Me.ClContactoTelefono.Width = 116
        '
        'ClContactoMovil
        '
        Me.ClContactoMovil.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedAndHeaderCells
        Me.ClContactoMovil.ButtonImage = Nothing
        Me.ClContactoMovil.ColumnTitle = "Móvil"
        Me.ClContactoMovil.DataBaseField = "Movil"
        Me.ClContactoMovil.DataTable = Nothing
        Me.ClContactoMovil.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.DefaultCellStyle.Font = Nothing
        Me.ClContactoMovil.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.FillWeight = CType(15, Byte)
        Me.ClContactoMovil.MaxLenght = 15
        Me.ClContactoMovil.Name = "ClContactoMovil"
        Me.ClContactoMovil.PasswordChar = Nothing
        Me.ClContactoMovil.RelatedForm = Nothing
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Nothing
        DGVTextBoxCell4.ShowButton = False
        Me.ClContactoMovil.SummaryCell = DGVTextBoxCell4
        Me.ClContactoMovil.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.SummaryCellStyle.Font = Nothing
        Me.ClContactoMovil.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.ToolTipText = "Teléfono Móvil del Contacto"
        Me.ClContactoMovil.Width = 115
        '
        'ClContactoMail
        '
        Me.ClContactoMail.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedAndHeaderCells
        Me.ClContactoMail.ButtonImage = Nothing
        Me.ClContactoMail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.ClContactoMail.ColumnTitle = "E-Mail"
        Me.ClContactoMail.DataBaseField = "Email"
        Me.ClContactoMail.DataTable = Nothing
        Me.ClContactoMail.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.DefaultCellStyle.Font = Nothing
        Me.ClContactoMail.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMail.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.FillWeight = CType(25, Byte)
        Me.ClContactoMail.MaxLenght = 50
        Me.ClContactoMail.Name = "ClContactoMail"
        Me.ClContactoMail.PasswordChar = Nothing
        Me.ClContactoMail.RelatedForm = Nothing
        Me.ClContactoMail.ShowButton = True
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Nothing
        DGVTextBoxCell5.ShowButton = False
        Me.ClContactoMail.SummaryCell = DGVTextBoxCell5
        Me.ClContactoMail.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.SummaryCellStyle.Font = Nothing
        Me.ClContactoMail.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMail.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.ToolTipText = "E-Mail del Contacto"
        Me.ClContactoMail.Width = 192
        '
        'ClContactosNotas
        '
        Me.ClContactosNotas.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedAndHeaderCells
        Me.ClContactosNotas.ButtonImage = Nothing
        Me.ClContactosNotas.ColumnTitle = "Notas"
        Me.ClContactosNotas.DataBaseField = "Notas"
        Me.ClContactosNotas.DataTable = Nothing
        Me.ClContactosNotas.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.DefaultCellStyle.Font = Nothing
        Me.ClContactosNotas.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.FillWeight = CType(25, Byte)
        Me.ClContactosNotas.MaxLenght = 200
        Me.ClContactosNotas.Name = "ClContactosNotas"
        Me.ClContactosNotas.PasswordChar = Nothing
        Me.ClContactosNotas.RelatedForm = Nothing
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Nothing
        DGVTextBoxCell6.ShowButton = False
        Me.ClContactosNotas.SummaryCell = DGVTextBoxCell6
        Me.ClContactosNotas.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.SummaryCellStyle.Font = Nothing
        Me.ClContactosNotas.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.ToolTipText = "Notas internas acerca del contacto"
        Me.ClContactosNotas.Width = 193
        '
        'TContactos
        '
        Me.TContactos.MaxIdLenght = CType(6, Byte)
        Me.TContactos.QuickMaxRegisters = CType(30, Short)
        Me.TContactos.TableName = "Contactos"
        '
        'LblContactos
        '
        Me.LblContactos.AutoSize = True
        Me.LblContactos.BackColor = System.Drawing.Color.LightGreen
        Me.LblContactos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblContactos.ForeColor = System.Drawing.Color.Navy
        Me.LblContactos.Location = New System.Drawing.Point(3, 159)
        Me.LblContactos.Name = "LblContactos"
        Me.LblContactos.Size = New System.Drawing.Size(964, 20)
        Me.LblContactos.TabIndex = 3
        Me.LblContactos.Text = "Lista de contactos"
        Me.LblContactos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row01
        '
        Me.Row01.ColumnCount = 8
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        Me.Row01.Controls.Add(Me.TxtNombre, 1, 1)
        Me.Row01.Controls.Add(Me.LblNombre, 1, 0)
        Me.Row01.Controls.Add(Me.cmdSearchBanco, 3, 1)
        Me.Row01.Controls.Add(Me.lblCodBanco, 2, 0)
        Me.Row01.Controls.Add(Me.txtCodBanco, 2, 1)
        Me.Row01.Controls.Add(Me.txtID, 0, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.txtDescripcionBanco, 4, 1)
        Me.Row01.Controls.Add(Me.lblDescripcionBanco, 4, 0)
        Me.Row01.Controls.Add(Me.txtIBAN, 5, 1)
        Me.Row01.Controls.Add(Me.lblIBAN, 5, 0)
        Me.Row01.Controls.Add(Me.CmdEditBanco, 6, 1)
        Me.Row01.Controls.Add(Me.LblSufijo, 7, 0)
        Me.Row01.Controls.Add(Me.TxtSufijo, 7, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(970, 45)
        Me.Row01.TabIndex = 0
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
        Me.TxtNombre.Location = New System.Drawing.Point(73, 21)
        Me.TxtNombre.MaxLength = 50
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(235, 20)
        Me.TxtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del banco")
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(73, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(235, 18)
        Me.LblNombre.TabIndex = 2
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSearchBanco
        '
        Me.cmdSearchBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSearchBanco.Image = CType(ComponentResourceManager1.GetObject("cmdSearchBanco.Image"), System.Drawing.Image)
        Me.cmdSearchBanco.Location = New System.Drawing.Point(382, 21)
        Me.cmdSearchBanco.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.cmdSearchBanco.Name = "cmdSearchBanco"
        Me.cmdSearchBanco.Size = New System.Drawing.Size(21, 21)
        Me.cmdSearchBanco.TabIndex = 6
        Me.cmdSearchBanco.TextBox = Me.txtCodBanco
        Me.MainToolTip.SetToolTip(Me.cmdSearchBanco, "Seleccione el Código de Zona de Cliente")
        '
        'lblCodBanco
        '
        Me.lblCodBanco.AutoSize = True
        Me.lblCodBanco.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCodBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodBanco.Location = New System.Drawing.Point(314, 0)
        Me.lblCodBanco.Name = "lblCodBanco"
        Me.lblCodBanco.Size = New System.Drawing.Size(64, 18)
        Me.lblCodBanco.TabIndex = 4
        Me.lblCodBanco.Text = "Banco"
        Me.lblCodBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = False
        Me.txtID.AcceptsTab = False
        Me.txtID.AutoCompleteCustomSource = False
        Me.txtID.AutoCompleteMode = False
        Me.txtID.AutoCompleteSource = False
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtID.FocusedBackColor = System.Drawing.Color.Azure
        Me.txtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtID.Lines = False
        Me.txtID.Location = New System.Drawing.Point(3, 21)
        Me.txtID.MaxLength = 4
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.txtID.ScrollBars = False
        Me.txtID.Size = New System.Drawing.Size(64, 20)
        Me.txtID.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.txtID, "Código del Banco." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cuatro primeros dígitos del número de cuenta en españa.")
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
        Me.LblCodigo.Size = New System.Drawing.Size(64, 18)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescripcionBanco
        '
        Me.lblDescripcionBanco.AutoSize = True
        Me.lblDescripcionBanco.BackColor = System.Drawing.SystemColors.Control
        Me.lblDescripcionBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescripcionBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcionBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescripcionBanco.Location = New System.Drawing.Point(408, 0)
        Me.lblDescripcionBanco.Name = "lblDescripcionBanco"
        Me.lblDescripcionBanco.Size = New System.Drawing.Size(235, 18)
        Me.lblDescripcionBanco.TabIndex = 7
        Me.lblDescripcionBanco.Text = "Descripción"
        Me.lblDescripcionBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIBAN
        '
        Me.txtIBAN.BackColor = System.Drawing.Color.Empty
        Me.txtIBAN.DataBaseField = "IBAN"
        Me.txtIBAN.DataBaseValue = ""
        Me.txtIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIBAN.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtIBAN.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtIBAN.Location = New System.Drawing.Point(649, 21)
        Me.txtIBAN.MaxLength = 40
        Me.txtIBAN.Name = "txtIBAN"
        Me.txtIBAN.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtIBAN.RelatedForm = Nothing
        Me.txtIBAN.RelatedTable = Nothing
        Me.txtIBAN.Size = New System.Drawing.Size(235, 20)
        Me.txtIBAN.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.txtIBAN, "IBAN del banco")
        '
        'lblIBAN
        '
        Me.lblIBAN.AutoSize = True
        Me.lblIBAN.BackColor = System.Drawing.SystemColors.Control
        Me.lblIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIBAN.Location = New System.Drawing.Point(649, 0)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(235, 18)
        Me.lblIBAN.TabIndex = 9
        Me.lblIBAN.Text = "IBAN"
        Me.lblIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdEditBanco
        '
        Me.CmdEditBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdEditBanco.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView_16x16
        Me.CmdEditBanco.Location = New System.Drawing.Point(888, 21)
        Me.CmdEditBanco.Margin = New System.Windows.Forms.Padding(1, 3, 2, 2)
        Me.CmdEditBanco.MaximumSize = New System.Drawing.Size(22, 22)
        Me.CmdEditBanco.Name = "CmdEditBanco"
        Me.CmdEditBanco.Size = New System.Drawing.Size(19, 22)
        Me.CmdEditBanco.TabIndex = 6
        Me.CmdEditBanco.TextBox = Nothing
        '
        'LblSufijo
        '
        Me.LblSufijo.AutoSize = True
        Me.LblSufijo.BackColor = System.Drawing.SystemColors.Control
        Me.LblSufijo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSufijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSufijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSufijo.Location = New System.Drawing.Point(912, 0)
        Me.LblSufijo.Name = "LblSufijo"
        Me.LblSufijo.Size = New System.Drawing.Size(55, 18)
        Me.LblSufijo.TabIndex = 11
        Me.LblSufijo.Text = "Sujifo"
        Me.LblSufijo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSufijo
        '
        Me.TxtSufijo.AutoFill = True
        Me.TxtSufijo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSufijo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSufijo.DataBaseField = "Sufijo"
        Me.TxtSufijo.DataBaseValue = ""
        Me.TxtSufijo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSufijo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSufijo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSufijo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSufijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSufijo.Location = New System.Drawing.Point(912, 21)
        Me.TxtSufijo.MaxLength = 3
        Me.TxtSufijo.Name = "TxtSufijo"
        Me.TxtSufijo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtSufijo.RelatedForm = Nothing
        Me.TxtSufijo.RelatedTable = Nothing
        Me.TxtSufijo.Size = New System.Drawing.Size(55, 20)
        Me.TxtSufijo.TabIndex = 12
        Me.MainToolTip.SetToolTip(Me.TxtSufijo, ComponentResourceManager1.GetString("TxtSufijo.ToolTip"))
        '
        'Row02
        '
        Me.Row02.ColumnCount = 4
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.69554!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.12224!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.12224!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.52999!))
        Me.Row02.Controls.Add(Me.txtEmail, 3, 1)
        Me.Row02.Controls.Add(Me.LblTelefonos, 0, 0)
        Me.Row02.Controls.Add(Me.txtTelfs, 0, 1)
        Me.Row02.Controls.Add(Me.LblFax, 1, 0)
        Me.Row02.Controls.Add(Me.txtFAX, 1, 1)
        Me.Row02.Controls.Add(Me.LblMovil, 2, 0)
        Me.Row02.Controls.Add(Me.txtMovil, 2, 1)
        Me.Row02.Controls.Add(Me.LblEmail, 3, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 45)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 3
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.Size = New System.Drawing.Size(970, 45)
        Me.Row02.TabIndex = 1
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.Empty
        Me.txtEmail.DataBaseField = "Email"
        Me.txtEmail.DataBaseValue = ""
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtEmail.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtEmail.Location = New System.Drawing.Point(689, 21)
        Me.txtEmail.MaxLength = 200
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtEmail.RelatedForm = Nothing
        Me.txtEmail.RelatedTable = Nothing
        Me.txtEmail.Size = New System.Drawing.Size(278, 20)
        Me.txtEmail.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.txtEmail, "Dirección de e-mail del banco")
        '
        'LblTelefonos
        '
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(3, 3)
        Me.LblTelefonos.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(328, 15)
        Me.LblTelefonos.TabIndex = 0
        Me.LblTelefonos.Text = "Teléfono(s)"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelfs
        '
        Me.txtTelfs.BackColor = System.Drawing.Color.Empty
        Me.txtTelfs.DataBaseField = "Teléfono"
        Me.txtTelfs.DataBaseValue = ""
        Me.txtTelfs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelfs.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtTelfs.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtTelfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelfs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTelfs.Location = New System.Drawing.Point(3, 21)
        Me.txtTelfs.MaxLength = 25
        Me.txtTelfs.Name = "txtTelfs"
        Me.txtTelfs.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtTelfs.RelatedForm = Nothing
        Me.txtTelfs.RelatedTable = Nothing
        Me.txtTelfs.Size = New System.Drawing.Size(328, 20)
        Me.txtTelfs.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.txtTelfs, "Número/s de teléfono/s del banco")
        '
        'LblFax
        '
        Me.LblFax.AutoSize = True
        Me.LblFax.BackColor = System.Drawing.SystemColors.Control
        Me.LblFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFax.Location = New System.Drawing.Point(337, 3)
        Me.LblFax.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(170, 15)
        Me.LblFax.TabIndex = 2
        Me.LblFax.Text = "Fax"
        Me.LblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFAX
        '
        Me.txtFAX.BackColor = System.Drawing.Color.Empty
        Me.txtFAX.DataBaseField = "Fax"
        Me.txtFAX.DataBaseValue = ""
        Me.txtFAX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFAX.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtFAX.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtFAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFAX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtFAX.Location = New System.Drawing.Point(337, 21)
        Me.txtFAX.MaxLength = 25
        Me.txtFAX.Name = "txtFAX"
        Me.txtFAX.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtFAX.RelatedForm = Nothing
        Me.txtFAX.RelatedTable = Nothing
        Me.txtFAX.Size = New System.Drawing.Size(170, 20)
        Me.txtFAX.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.txtFAX, "Número de FAX del banco")
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(513, 3)
        Me.LblMovil.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(170, 15)
        Me.LblMovil.TabIndex = 4
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMovil
        '
        Me.txtMovil.BackColor = System.Drawing.Color.Empty
        Me.txtMovil.DataBaseField = "Móvil"
        Me.txtMovil.DataBaseValue = ""
        Me.txtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtMovil.Location = New System.Drawing.Point(513, 21)
        Me.txtMovil.MaxLength = 25
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtMovil.RelatedForm = Nothing
        Me.txtMovil.RelatedTable = Nothing
        Me.txtMovil.Size = New System.Drawing.Size(170, 20)
        Me.txtMovil.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.txtMovil, "Número de teléfono móvil del banco")
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(689, 3)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(278, 15)
        Me.LblEmail.TabIndex = 6
        Me.LblEmail.Text = "E-Mail"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row03
        '
        Me.Row03.ColumnCount = 5
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.55395!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.44605!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 246.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row03.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row03.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Row03.Controls.Add(Me.LblCP, 0, 0)
        Me.Row03.Controls.Add(Me.txtCP, 0, 1)
        Me.Row03.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Row03.Controls.Add(Me.cmbProvincia, 3, 1)
        Me.Row03.Controls.Add(Me.cmbPoblacion, 2, 1)
        Me.Row03.Controls.Add(Me.LblPais, 4, 0)
        Me.Row03.Controls.Add(Me.CmbPais, 4, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 90)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row03.Size = New System.Drawing.Size(970, 45)
        Me.Row03.TabIndex = 2
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(446, 3)
        Me.LblProvincia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(274, 15)
        Me.LblProvincia.TabIndex = 5
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(97, 3)
        Me.LblPoblacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(343, 15)
        Me.LblPoblacion.TabIndex = 3
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCP
        '
        Me.LblCP.AutoSize = True
        Me.LblCP.BackColor = System.Drawing.SystemColors.Control
        Me.LblCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCP.Location = New System.Drawing.Point(3, 3)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(64, 15)
        Me.LblCP.TabIndex = 0
        Me.LblCP.Text = "CP"
        Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = CType(ComponentResourceManager1.GetObject("CmdSearchPobla.Image"), System.Drawing.Image)
        Me.CmdSearchPobla.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchPobla.TabIndex = 2
        Me.CmdSearchPobla.TextBox = Me.txtCP
        Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Seleccione Código Postal")
        '
        'cmbProvincia
        '
        Me.cmbProvincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbProvincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.cmbProvincia.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.cmbProvincia.DataBaseField = "Provincia"
        Me.cmbProvincia.DataBaseValue = ""
        Me.cmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.cmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbProvincia.FormattingEnabled = True
        Me.cmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.cmbProvincia.Location = New System.Drawing.Point(446, 21)
        Me.cmbProvincia.MaxLength = 40
        Me.cmbProvincia.Name = "cmbProvincia"
        Me.cmbProvincia.RelatedForm = Nothing
        Me.cmbProvincia.Size = New System.Drawing.Size(274, 21)
        Me.cmbProvincia.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.cmbProvincia, "Provincia del banco")
        '
        'cmbPoblacion
        '
        Me.cmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.cmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.cmbPoblacion.DataBaseField = "Poblacion"
        Me.cmbPoblacion.DataBaseValue = ""
        Me.cmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.cmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPoblacion.FormattingEnabled = True
        Me.cmbPoblacion.Location = New System.Drawing.Point(97, 21)
        Me.cmbPoblacion.MaxLength = 40
        Me.cmbPoblacion.Name = "cmbPoblacion"
        Me.cmbPoblacion.RelatedForm = Nothing
        Me.cmbPoblacion.Size = New System.Drawing.Size(343, 21)
        Me.cmbPoblacion.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.cmbPoblacion, "Población del banco")
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(726, 3)
        Me.LblPais.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(241, 15)
        Me.LblPais.TabIndex = 7
        Me.LblPais.Text = "País"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbPais
        '
        Me.CmbPais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbPais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPais.DataBaseField = "Pais"
        Me.CmbPais.DataBaseValue = ""
        Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPais.FormattingEnabled = True
        Me.CmbPais.Location = New System.Drawing.Point(726, 21)
        Me.CmbPais.MaxLength = 40
        Me.CmbPais.Name = "CmbPais"
        Me.CmbPais.RelatedForm = Nothing
        Me.CmbPais.Size = New System.Drawing.Size(241, 21)
        Me.CmbPais.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbPais, "País del banco")
        '
        'Row04
        '
        Me.Row04.ColumnCount = 6
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row04.Controls.Add(Me.CmdSearchCtaGastosDevolucion, 1, 10)
        Me.Row04.Controls.Add(Me.LblCtaInteres, 0, 5)
        Me.Row04.Controls.Add(Me.LblCtaComisiones, 3, 5)
        Me.Row04.Controls.Add(Me.LblCtaCorreo, 0, 7)
        Me.Row04.Controls.Add(Me.LblCtaSuplidos, 3, 7)
        Me.Row04.Controls.Add(Me.LblCtaTesoreria, 0, 1)
        Me.Row04.Controls.Add(Me.LblCtaPrestamo, 3, 1)
        Me.Row04.Controls.Add(Me.LblCtaDtoEfectos, 0, 3)
        Me.Row04.Controls.Add(Me.LblCtaDevEfectos, 3, 3)
        Me.Row04.Controls.Add(Me.LblCuentasContables, 0, 0)
        Me.Row04.Controls.Add(Me.TxtCtaTesoreria, 0, 2)
        Me.Row04.Controls.Add(Me.TxtCtaDtoEfectos, 0, 4)
        Me.Row04.Controls.Add(Me.TxtCtaInteres, 0, 6)
        Me.Row04.Controls.Add(Me.TxtCtaCorreo, 0, 8)
        Me.Row04.Controls.Add(Me.TxtCtaSuplidos, 3, 8)
        Me.Row04.Controls.Add(Me.TxtCtaComisiones, 3, 6)
        Me.Row04.Controls.Add(Me.TxtCtaDevEfectos, 3, 4)
        Me.Row04.Controls.Add(Me.TxtCtaPrestamo, 3, 2)
        Me.Row04.Controls.Add(Me.TxtNombreCtaTesoreria, 2, 2)
        Me.Row04.Controls.Add(Me.TxtNombreCtaDtoEfectos, 2, 4)
        Me.Row04.Controls.Add(Me.TxtNombreCtaInteres, 2, 6)
        Me.Row04.Controls.Add(Me.TxtNombreCtaCorreo, 2, 8)
        Me.Row04.Controls.Add(Me.TxtNombreCtaPrestamo, 5, 2)
        Me.Row04.Controls.Add(Me.TxtNombreCtaDevEfectos, 5, 4)
        Me.Row04.Controls.Add(Me.TxtNombreCtaComisiones, 5, 6)
        Me.Row04.Controls.Add(Me.TxtNombreCtaSuplidos, 5, 8)
        Me.Row04.Controls.Add(Me.CmdSearchCtaTesoreria, 1, 2)
        Me.Row04.Controls.Add(Me.CmdSearchCtaPrestamo, 4, 2)
        Me.Row04.Controls.Add(Me.CmdSearchCtaDevEfectos, 4, 4)
        Me.Row04.Controls.Add(Me.CmdSearchCtaDtoEfectos, 1, 4)
        Me.Row04.Controls.Add(Me.CmdSearchCtaInteres, 1, 6)
        Me.Row04.Controls.Add(Me.CmdSearchCtaCorreo, 1, 8)
        Me.Row04.Controls.Add(Me.CmdSearchCtaSuplidos, 4, 8)
        Me.Row04.Controls.Add(Me.CmdSearchCtaComisiones, 4, 6)
        Me.Row04.Controls.Add(Me.LblNombreCtaTesoreria, 2, 1)
        Me.Row04.Controls.Add(Me.LblNombreCtaDtoEfectos, 2, 3)
        Me.Row04.Controls.Add(Me.LblNombreCtaInteres, 2, 5)
        Me.Row04.Controls.Add(Me.LblNombreCtaCorreo, 2, 7)
        Me.Row04.Controls.Add(Me.LblNombreCtaSuplidos, 5, 7)
        Me.Row04.Controls.Add(Me.LblNombreCtaComisiones, 5, 5)
        Me.Row04.Controls.Add(Me.LblNombreCtaDevEfectos, 5, 3)
        Me.Row04.Controls.Add(Me.LblNombreCtaPrestamo, 5, 1)
        Me.Row04.Controls.Add(Me.LblCtaGastosDevolucion, 0, 9)
        Me.Row04.Controls.Add(Me.LblNombreGastosDevolucion, 2, 9)
        Me.Row04.Controls.Add(Me.TxtCtaGastosDevolucion, 0, 10)
        Me.Row04.Controls.Add(Me.TxtNombreCtaGastosDevolucion, 2, 10)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 283)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 12
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(964, 244)
        Me.Row04.TabIndex = 5
        '
        'CmdSearchCtaGastosDevolucion
        '
        Me.CmdSearchCtaGastosDevolucion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaGastosDevolucion.Image = CType(ComponentResourceManager1.GetObject("CmdSearchCtaGastosDevolucion.Image"), System.Drawing.Image)
        Me.CmdSearchCtaGastosDevolucion.Location = New System.Drawing.Point(121, 226)
        Me.CmdSearchCtaGastosDevolucion.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaGastosDevolucion.Name = "CmdSearchCtaGastosDevolucion"
        Me.CmdSearchCtaGastosDevolucion.Size = New System.Drawing.Size(22, 21)
        Me.CmdSearchCtaGastosDevolucion.TabIndex = 44
        Me.CmdSearchCtaGastosDevolucion.TextBox = Me.TxtCtaGastosDevolucion
        '
        'TxtCtaGastosDevolucion
        '
        Me.TxtCtaGastosDevolucion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaGastosDevolucion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaGastosDevolucion.DataBaseField = "CuentaGastosDevolucion"
        Me.TxtCtaGastosDevolucion.DataBaseValue = ""
        Me.TxtCtaGastosDevolucion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaGastosDevolucion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaGastosDevolucion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaGastosDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaGastosDevolucion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaGastosDevolucion.Location = New System.Drawing.Point(3, 226)
        Me.TxtCtaGastosDevolucion.MaxLength = 12
        Me.TxtCtaGastosDevolucion.Name = "TxtCtaGastosDevolucion"
        Me.TxtCtaGastosDevolucion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelacionCampos3.FieldName = "Nombre"
        RelacionCampos3.RelatedControl = Me.TxtNombreCtaGastosDevolucion
        Me.TxtCtaGastosDevolucion.RelatedFields.Add(RelacionCampos3)
        Me.TxtCtaGastosDevolucion.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaGastosDevolucion.RelatedTable = Me.TPGC
        Me.TxtCtaGastosDevolucion.Size = New System.Drawing.Size(114, 20)
        Me.TxtCtaGastosDevolucion.TabIndex = 43
        '
        'TPGC
        '
        Me.TPGC.FixedLenght = False
        Me.TPGC.MaxIdLenght = CType(12, Byte)
        Me.TPGC.QuickMaxRegisters = CType(30, Short)
        Me.TPGC.TableName = "PGC"
        '
        'LblCtaInteres
        '
        Me.LblCtaInteres.AutoSize = True
        Me.LblCtaInteres.BackColor = System.Drawing.SystemColors.Control
        Me.Row04.SetColumnSpan(Me.LblCtaInteres, 2)
        Me.LblCtaInteres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaInteres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaInteres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaInteres.Location = New System.Drawing.Point(3, 115)
        Me.LblCtaInteres.Name = "LblCtaInteres"
        Me.LblCtaInteres.Size = New System.Drawing.Size(139, 18)
        Me.LblCtaInteres.TabIndex = 21
        Me.LblCtaInteres.Text = "Cuenta interés dto. efectos"
        Me.LblCtaInteres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaComisiones
        '
        Me.LblCtaComisiones.AutoSize = True
        Me.LblCtaComisiones.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaComisiones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaComisiones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaComisiones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaComisiones.Location = New System.Drawing.Point(485, 115)
        Me.LblCtaComisiones.Name = "LblCtaComisiones"
        Me.LblCtaComisiones.Size = New System.Drawing.Size(114, 18)
        Me.LblCtaComisiones.TabIndex = 26
        Me.LblCtaComisiones.Text = "Cuenta comisiones"
        Me.LblCtaComisiones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaCorreo
        '
        Me.LblCtaCorreo.AutoSize = True
        Me.LblCtaCorreo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaCorreo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaCorreo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaCorreo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaCorreo.Location = New System.Drawing.Point(3, 160)
        Me.LblCtaCorreo.Name = "LblCtaCorreo"
        Me.LblCtaCorreo.Size = New System.Drawing.Size(114, 18)
        Me.LblCtaCorreo.TabIndex = 31
        Me.LblCtaCorreo.Text = "Cuenta correo"
        Me.LblCtaCorreo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaSuplidos
        '
        Me.LblCtaSuplidos.AutoSize = True
        Me.LblCtaSuplidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaSuplidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaSuplidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaSuplidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaSuplidos.Location = New System.Drawing.Point(485, 160)
        Me.LblCtaSuplidos.Name = "LblCtaSuplidos"
        Me.LblCtaSuplidos.Size = New System.Drawing.Size(114, 18)
        Me.LblCtaSuplidos.TabIndex = 36
        Me.LblCtaSuplidos.Text = "Cuenta suplidos"
        Me.LblCtaSuplidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaTesoreria
        '
        Me.LblCtaTesoreria.AutoSize = True
        Me.LblCtaTesoreria.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaTesoreria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaTesoreria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaTesoreria.Location = New System.Drawing.Point(3, 25)
        Me.LblCtaTesoreria.Name = "LblCtaTesoreria"
        Me.LblCtaTesoreria.Size = New System.Drawing.Size(114, 18)
        Me.LblCtaTesoreria.TabIndex = 1
        Me.LblCtaTesoreria.Text = "Cuenta tesorería"
        Me.LblCtaTesoreria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaPrestamo
        '
        Me.LblCtaPrestamo.AutoSize = True
        Me.LblCtaPrestamo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaPrestamo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaPrestamo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaPrestamo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaPrestamo.Location = New System.Drawing.Point(485, 25)
        Me.LblCtaPrestamo.Name = "LblCtaPrestamo"
        Me.LblCtaPrestamo.Size = New System.Drawing.Size(114, 18)
        Me.LblCtaPrestamo.TabIndex = 6
        Me.LblCtaPrestamo.Text = "Cuenta préstamo"
        Me.LblCtaPrestamo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaDtoEfectos
        '
        Me.LblCtaDtoEfectos.AutoSize = True
        Me.LblCtaDtoEfectos.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaDtoEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaDtoEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaDtoEfectos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaDtoEfectos.Location = New System.Drawing.Point(3, 70)
        Me.LblCtaDtoEfectos.Name = "LblCtaDtoEfectos"
        Me.LblCtaDtoEfectos.Size = New System.Drawing.Size(114, 18)
        Me.LblCtaDtoEfectos.TabIndex = 11
        Me.LblCtaDtoEfectos.Text = "Cuenta dto. efectos"
        Me.LblCtaDtoEfectos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaDevEfectos
        '
        Me.LblCtaDevEfectos.AutoSize = True
        Me.LblCtaDevEfectos.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaDevEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaDevEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaDevEfectos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaDevEfectos.Location = New System.Drawing.Point(485, 70)
        Me.LblCtaDevEfectos.Name = "LblCtaDevEfectos"
        Me.LblCtaDevEfectos.Size = New System.Drawing.Size(114, 18)
        Me.LblCtaDevEfectos.TabIndex = 16
        Me.LblCtaDevEfectos.Text = "Cuenta dev. efectos"
        Me.LblCtaDevEfectos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCuentasContables
        '
        Me.LblCuentasContables.AutoSize = True
        Me.LblCuentasContables.BackColor = System.Drawing.Color.LightGreen
        Me.LblCuentasContables.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row04.SetColumnSpan(Me.LblCuentasContables, 6)
        Me.LblCuentasContables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentasContables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblCuentasContables.ForeColor = System.Drawing.Color.Navy
        Me.LblCuentasContables.Location = New System.Drawing.Point(3, 3)
        Me.LblCuentasContables.Margin = New System.Windows.Forms.Padding(3)
        Me.LblCuentasContables.Name = "LblCuentasContables"
        Me.LblCuentasContables.Size = New System.Drawing.Size(958, 19)
        Me.LblCuentasContables.TabIndex = 0
        Me.LblCuentasContables.Text = "Cuentas contables para contabilización automática"
        Me.LblCuentasContables.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCtaTesoreria
        '
        Me.TxtCtaTesoreria.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaTesoreria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaTesoreria.DataBaseField = "CuentaTesoreria"
        Me.TxtCtaTesoreria.DataBaseValue = ""
        Me.TxtCtaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaTesoreria.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaTesoreria.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaTesoreria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaTesoreria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaTesoreria.Location = New System.Drawing.Point(3, 46)
        Me.TxtCtaTesoreria.MaxLength = 12
        Me.TxtCtaTesoreria.Name = "TxtCtaTesoreria"
        Me.TxtCtaTesoreria.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelacionCampos4.FieldName = "Nombre"
        RelacionCampos4.RelatedControl = Me.TxtNombreCtaTesoreria
        Me.TxtCtaTesoreria.RelatedFields.Add(RelacionCampos4)
        Me.TxtCtaTesoreria.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaTesoreria.RelatedTable = Me.TPGC
        Me.TxtCtaTesoreria.Size = New System.Drawing.Size(114, 20)
        Me.TxtCtaTesoreria.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtCtaTesoreria, "Cuenta contable que se empleará para los apuntes de tesorería del banco.")
        '
        'TxtCtaDtoEfectos
        '
        Me.TxtCtaDtoEfectos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaDtoEfectos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaDtoEfectos.DataBaseField = "CuentaDtoEfectos"
        Me.TxtCtaDtoEfectos.DataBaseValue = ""
        Me.TxtCtaDtoEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaDtoEfectos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaDtoEfectos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaDtoEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaDtoEfectos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaDtoEfectos.Location = New System.Drawing.Point(3, 91)
        Me.TxtCtaDtoEfectos.MaxLength = 12
        Me.TxtCtaDtoEfectos.Name = "TxtCtaDtoEfectos"
        Me.TxtCtaDtoEfectos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelacionCampos5.FieldName = "Nombre"
        RelacionCampos5.RelatedControl = Me.TxtNombreCtaDtoEfectos
        Me.TxtCtaDtoEfectos.RelatedFields.Add(RelacionCampos5)
        Me.TxtCtaDtoEfectos.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaDtoEfectos.RelatedTable = Me.TPGC
        Me.TxtCtaDtoEfectos.Size = New System.Drawing.Size(114, 20)
        Me.TxtCtaDtoEfectos.TabIndex = 12
        Me.MainToolTip.SetToolTip(Me.TxtCtaDtoEfectos, "Cuenta contable que se empleará para el descuento de los efectos de una remesa.")
        '
        'TxtCtaInteres
        '
        Me.TxtCtaInteres.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaInteres.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaInteres.DataBaseField = "CuentaIntDtoEfectos"
        Me.TxtCtaInteres.DataBaseValue = ""
        Me.TxtCtaInteres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaInteres.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaInteres.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaInteres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaInteres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaInteres.Location = New System.Drawing.Point(3, 136)
        Me.TxtCtaInteres.MaxLength = 12
        Me.TxtCtaInteres.Name = "TxtCtaInteres"
        Me.TxtCtaInteres.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelacionCampos8.FieldName = "Nombre"
        RelacionCampos8.RelatedControl = Me.TxtNombreCtaInteres
        Me.TxtCtaInteres.RelatedFields.Add(RelacionCampos8)
        Me.TxtCtaInteres.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaInteres.RelatedTable = Me.TPGC
        Me.TxtCtaInteres.Size = New System.Drawing.Size(114, 20)
        Me.TxtCtaInteres.TabIndex = 22
        Me.MainToolTip.SetToolTip(Me.TxtCtaInteres, "Cuenta contable que se empleará para los intereses aplicados en los descuentos de" & _
                " efectos de una remesa.")
        '
        'TxtCtaCorreo
        '
        Me.TxtCtaCorreo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaCorreo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaCorreo.DataBaseField = "CuentaCorreo"
        Me.TxtCtaCorreo.DataBaseValue = ""
        Me.TxtCtaCorreo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaCorreo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaCorreo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaCorreo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaCorreo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaCorreo.Location = New System.Drawing.Point(3, 181)
        Me.TxtCtaCorreo.MaxLength = 12
        Me.TxtCtaCorreo.Name = "TxtCtaCorreo"
        Me.TxtCtaCorreo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelacionCampos9.FieldName = "Nombre"
        RelacionCampos9.RelatedControl = Me.TxtNombreCtaCorreo
        Me.TxtCtaCorreo.RelatedFields.Add(RelacionCampos9)
        Me.TxtCtaCorreo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaCorreo.RelatedTable = Me.TPGC
        Me.TxtCtaCorreo.Size = New System.Drawing.Size(114, 20)
        Me.TxtCtaCorreo.TabIndex = 32
        Me.MainToolTip.SetToolTip(Me.TxtCtaCorreo, "Cuenta contable que se empleará para los gastos por correo de una remesa.")
        '
        'TxtCtaSuplidos
        '
        Me.TxtCtaSuplidos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaSuplidos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaSuplidos.DataBaseField = "CuentaSuplidos"
        Me.TxtCtaSuplidos.DataBaseValue = ""
        Me.TxtCtaSuplidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaSuplidos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaSuplidos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaSuplidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaSuplidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaSuplidos.Location = New System.Drawing.Point(485, 181)
        Me.TxtCtaSuplidos.MaxLength = 12
        Me.TxtCtaSuplidos.Name = "TxtCtaSuplidos"
        Me.TxtCtaSuplidos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelacionCampos6.FieldName = "Nombre"
        RelacionCampos6.RelatedControl = Me.TxtNombreCtaSuplidos
        Me.TxtCtaSuplidos.RelatedFields.Add(RelacionCampos6)
        Me.TxtCtaSuplidos.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaSuplidos.RelatedTable = Me.TPGC
        Me.TxtCtaSuplidos.Size = New System.Drawing.Size(114, 20)
        Me.TxtCtaSuplidos.TabIndex = 37
        Me.MainToolTip.SetToolTip(Me.TxtCtaSuplidos, "Cuenta contable que se empleará para los gastos por suplidos de una remesa.")
        '
        'TxtCtaComisiones
        '
        Me.TxtCtaComisiones.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaComisiones.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaComisiones.DataBaseField = "CuentaComisiones"
        Me.TxtCtaComisiones.DataBaseValue = ""
        Me.TxtCtaComisiones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaComisiones.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaComisiones.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaComisiones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaComisiones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaComisiones.Location = New System.Drawing.Point(485, 136)
        Me.TxtCtaComisiones.MaxLength = 12
        Me.TxtCtaComisiones.Name = "TxtCtaComisiones"
        Me.TxtCtaComisiones.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelacionCampos7.FieldName = "Nombre"
        RelacionCampos7.RelatedControl = Me.TxtNombreCtaComisiones
        Me.TxtCtaComisiones.RelatedFields.Add(RelacionCampos7)
        Me.TxtCtaComisiones.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaComisiones.RelatedTable = Me.TPGC
        Me.TxtCtaComisiones.Size = New System.Drawing.Size(114, 20)
        Me.TxtCtaComisiones.TabIndex = 27
        Me.MainToolTip.SetToolTip(Me.TxtCtaComisiones, "Cuenta contable que se empleará para la contabilización de las comisiones de la r" & _
                "emesa.")
        '
        'TxtCtaDevEfectos
        '
        Me.TxtCtaDevEfectos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaDevEfectos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaDevEfectos.DataBaseField = "CuentaDevEfectos"
        Me.TxtCtaDevEfectos.DataBaseValue = ""
        Me.TxtCtaDevEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaDevEfectos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaDevEfectos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaDevEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaDevEfectos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaDevEfectos.Location = New System.Drawing.Point(485, 91)
        Me.TxtCtaDevEfectos.MaxLength = 12
        Me.TxtCtaDevEfectos.Name = "TxtCtaDevEfectos"
        Me.TxtCtaDevEfectos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelacionCampos10.FieldName = "Nombre"
        RelacionCampos10.RelatedControl = Me.TxtNombreCtaDevEfectos
        Me.TxtCtaDevEfectos.RelatedFields.Add(RelacionCampos10)
        Me.TxtCtaDevEfectos.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaDevEfectos.RelatedTable = Me.TPGC
        Me.TxtCtaDevEfectos.Size = New System.Drawing.Size(114, 20)
        Me.TxtCtaDevEfectos.TabIndex = 17
        Me.MainToolTip.SetToolTip(Me.TxtCtaDevEfectos, "Cuenta contable que se empleará para la devolución de efectos de una remesa.")
        '
        'TxtCtaPrestamo
        '
        Me.TxtCtaPrestamo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaPrestamo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaPrestamo.DataBaseField = "CuentaPrestamo"
        Me.TxtCtaPrestamo.DataBaseValue = ""
        Me.TxtCtaPrestamo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaPrestamo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaPrestamo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaPrestamo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaPrestamo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaPrestamo.Location = New System.Drawing.Point(485, 46)
        Me.TxtCtaPrestamo.MaxLength = 12
        Me.TxtCtaPrestamo.Name = "TxtCtaPrestamo"
        Me.TxtCtaPrestamo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelacionCampos11.FieldName = "Nombre"
        RelacionCampos11.RelatedControl = Me.TxtNombreCtaPrestamo
        Me.TxtCtaPrestamo.RelatedFields.Add(RelacionCampos11)
        Me.TxtCtaPrestamo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaPrestamo.RelatedTable = Me.TPGC
        Me.TxtCtaPrestamo.Size = New System.Drawing.Size(114, 20)
        Me.TxtCtaPrestamo.TabIndex = 7
        '
        'CmdSearchCtaTesoreria
        '
        Me.CmdSearchCtaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaTesoreria.Image = CType(ComponentResourceManager1.GetObject("CmdSearchCtaTesoreria.Image"), System.Drawing.Image)
        Me.CmdSearchCtaTesoreria.Location = New System.Drawing.Point(121, 46)
        Me.CmdSearchCtaTesoreria.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaTesoreria.Name = "CmdSearchCtaTesoreria"
        Me.CmdSearchCtaTesoreria.Size = New System.Drawing.Size(22, 21)
        Me.CmdSearchCtaTesoreria.TabIndex = 3
        Me.CmdSearchCtaTesoreria.TextBox = Me.TxtCtaTesoreria
        Me.MainToolTip.SetToolTip(Me.CmdSearchCtaTesoreria, "Seleccione el Código de Zona de Cliente")
        '
        'CmdSearchCtaPrestamo
        '
        Me.CmdSearchCtaPrestamo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaPrestamo.Image = CType(ComponentResourceManager1.GetObject("CmdSearchCtaPrestamo.Image"), System.Drawing.Image)
        Me.CmdSearchCtaPrestamo.Location = New System.Drawing.Point(603, 46)
        Me.CmdSearchCtaPrestamo.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaPrestamo.Name = "CmdSearchCtaPrestamo"
        Me.CmdSearchCtaPrestamo.Size = New System.Drawing.Size(22, 21)
        Me.CmdSearchCtaPrestamo.TabIndex = 8
        Me.CmdSearchCtaPrestamo.TextBox = Me.TxtCtaPrestamo
        '
        'CmdSearchCtaDevEfectos
        '
        Me.CmdSearchCtaDevEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaDevEfectos.Image = CType(ComponentResourceManager1.GetObject("CmdSearchCtaDevEfectos.Image"), System.Drawing.Image)
        Me.CmdSearchCtaDevEfectos.Location = New System.Drawing.Point(603, 91)
        Me.CmdSearchCtaDevEfectos.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaDevEfectos.Name = "CmdSearchCtaDevEfectos"
        Me.CmdSearchCtaDevEfectos.Size = New System.Drawing.Size(22, 21)
        Me.CmdSearchCtaDevEfectos.TabIndex = 18
        Me.CmdSearchCtaDevEfectos.TextBox = Me.TxtCtaDevEfectos
        '
        'CmdSearchCtaDtoEfectos
        '
        Me.CmdSearchCtaDtoEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaDtoEfectos.Image = CType(ComponentResourceManager1.GetObject("CmdSearchCtaDtoEfectos.Image"), System.Drawing.Image)
        Me.CmdSearchCtaDtoEfectos.Location = New System.Drawing.Point(121, 91)
        Me.CmdSearchCtaDtoEfectos.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaDtoEfectos.Name = "CmdSearchCtaDtoEfectos"
        Me.CmdSearchCtaDtoEfectos.Size = New System.Drawing.Size(22, 21)
        Me.CmdSearchCtaDtoEfectos.TabIndex = 13
        Me.CmdSearchCtaDtoEfectos.TextBox = Me.TxtCtaDtoEfectos
        '
        'CmdSearchCtaInteres
        '
        Me.CmdSearchCtaInteres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaInteres.Image = CType(ComponentResourceManager1.GetObject("CmdSearchCtaInteres.Image"), System.Drawing.Image)
        Me.CmdSearchCtaInteres.Location = New System.Drawing.Point(121, 136)
        Me.CmdSearchCtaInteres.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaInteres.Name = "CmdSearchCtaInteres"
        Me.CmdSearchCtaInteres.Size = New System.Drawing.Size(22, 21)
        Me.CmdSearchCtaInteres.TabIndex = 23
        Me.CmdSearchCtaInteres.TextBox = Me.TxtCtaInteres
        '
        'CmdSearchCtaCorreo
        '
        Me.CmdSearchCtaCorreo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaCorreo.Image = CType(ComponentResourceManager1.GetObject("CmdSearchCtaCorreo.Image"), System.Drawing.Image)
        Me.CmdSearchCtaCorreo.Location = New System.Drawing.Point(121, 181)
        Me.CmdSearchCtaCorreo.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaCorreo.Name = "CmdSearchCtaCorreo"
        Me.CmdSearchCtaCorreo.Size = New System.Drawing.Size(22, 21)
        Me.CmdSearchCtaCorreo.TabIndex = 33
        Me.CmdSearchCtaCorreo.TextBox = Me.TxtCtaCorreo
        '
        'CmdSearchCtaSuplidos
        '
        Me.CmdSearchCtaSuplidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaSuplidos.Image = CType(ComponentResourceManager1.GetObject("CmdSearchCtaSuplidos.Image"), System.Drawing.Image)
        Me.CmdSearchCtaSuplidos.Location = New System.Drawing.Point(603, 181)
        Me.CmdSearchCtaSuplidos.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaSuplidos.Name = "CmdSearchCtaSuplidos"
        Me.CmdSearchCtaSuplidos.Size = New System.Drawing.Size(22, 21)
        Me.CmdSearchCtaSuplidos.TabIndex = 38
        Me.CmdSearchCtaSuplidos.TextBox = Me.TxtCtaSuplidos
        '
        'CmdSearchCtaComisiones
        '
        Me.CmdSearchCtaComisiones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaComisiones.Image = CType(ComponentResourceManager1.GetObject("CmdSearchCtaComisiones.Image"), System.Drawing.Image)
        Me.CmdSearchCtaComisiones.Location = New System.Drawing.Point(603, 136)
        Me.CmdSearchCtaComisiones.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaComisiones.Name = "CmdSearchCtaComisiones"
        Me.CmdSearchCtaComisiones.Size = New System.Drawing.Size(22, 21)
        Me.CmdSearchCtaComisiones.TabIndex = 28
        Me.CmdSearchCtaComisiones.TextBox = Me.TxtCtaComisiones
        '
        'LblNombreCtaTesoreria
        '
        Me.LblNombreCtaTesoreria.AutoSize = True
        Me.LblNombreCtaTesoreria.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaTesoreria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaTesoreria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaTesoreria.Location = New System.Drawing.Point(148, 25)
        Me.LblNombreCtaTesoreria.Name = "LblNombreCtaTesoreria"
        Me.LblNombreCtaTesoreria.Size = New System.Drawing.Size(331, 18)
        Me.LblNombreCtaTesoreria.TabIndex = 4
        Me.LblNombreCtaTesoreria.Text = "Descripción de cuenta"
        Me.LblNombreCtaTesoreria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCtaDtoEfectos
        '
        Me.LblNombreCtaDtoEfectos.AutoSize = True
        Me.LblNombreCtaDtoEfectos.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaDtoEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaDtoEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaDtoEfectos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaDtoEfectos.Location = New System.Drawing.Point(148, 70)
        Me.LblNombreCtaDtoEfectos.Name = "LblNombreCtaDtoEfectos"
        Me.LblNombreCtaDtoEfectos.Size = New System.Drawing.Size(331, 18)
        Me.LblNombreCtaDtoEfectos.TabIndex = 14
        Me.LblNombreCtaDtoEfectos.Text = "Descripción de cuenta"
        Me.LblNombreCtaDtoEfectos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCtaInteres
        '
        Me.LblNombreCtaInteres.AutoSize = True
        Me.LblNombreCtaInteres.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaInteres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaInteres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaInteres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaInteres.Location = New System.Drawing.Point(148, 115)
        Me.LblNombreCtaInteres.Name = "LblNombreCtaInteres"
        Me.LblNombreCtaInteres.Size = New System.Drawing.Size(331, 18)
        Me.LblNombreCtaInteres.TabIndex = 24
        Me.LblNombreCtaInteres.Text = "Descripción de cuenta"
        Me.LblNombreCtaInteres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCtaCorreo
        '
        Me.LblNombreCtaCorreo.AutoSize = True
        Me.LblNombreCtaCorreo.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaCorreo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaCorreo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaCorreo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaCorreo.Location = New System.Drawing.Point(148, 160)
        Me.LblNombreCtaCorreo.Name = "LblNombreCtaCorreo"
        Me.LblNombreCtaCorreo.Size = New System.Drawing.Size(331, 18)
        Me.LblNombreCtaCorreo.TabIndex = 34
        Me.LblNombreCtaCorreo.Text = "Descripción de cuenta"
        Me.LblNombreCtaCorreo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCtaSuplidos
        '
        Me.LblNombreCtaSuplidos.AutoSize = True
        Me.LblNombreCtaSuplidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaSuplidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaSuplidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaSuplidos.Location = New System.Drawing.Point(630, 160)
        Me.LblNombreCtaSuplidos.Name = "LblNombreCtaSuplidos"
        Me.LblNombreCtaSuplidos.Size = New System.Drawing.Size(114, 13)
        Me.LblNombreCtaSuplidos.TabIndex = 39
        Me.LblNombreCtaSuplidos.Text = "Descripción de cuenta"
        Me.LblNombreCtaSuplidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCtaComisiones
        '
        Me.LblNombreCtaComisiones.AutoSize = True
        Me.LblNombreCtaComisiones.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaComisiones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaComisiones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaComisiones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaComisiones.Location = New System.Drawing.Point(630, 115)
        Me.LblNombreCtaComisiones.Name = "LblNombreCtaComisiones"
        Me.LblNombreCtaComisiones.Size = New System.Drawing.Size(331, 18)
        Me.LblNombreCtaComisiones.TabIndex = 29
        Me.LblNombreCtaComisiones.Text = "Descripción de cuenta"
        Me.LblNombreCtaComisiones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCtaDevEfectos
        '
        Me.LblNombreCtaDevEfectos.AutoSize = True
        Me.LblNombreCtaDevEfectos.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaDevEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaDevEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaDevEfectos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaDevEfectos.Location = New System.Drawing.Point(630, 70)
        Me.LblNombreCtaDevEfectos.Name = "LblNombreCtaDevEfectos"
        Me.LblNombreCtaDevEfectos.Size = New System.Drawing.Size(331, 18)
        Me.LblNombreCtaDevEfectos.TabIndex = 19
        Me.LblNombreCtaDevEfectos.Text = "Descripción de cuenta"
        Me.LblNombreCtaDevEfectos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCtaPrestamo
        '
        Me.LblNombreCtaPrestamo.AutoSize = True
        Me.LblNombreCtaPrestamo.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaPrestamo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaPrestamo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaPrestamo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaPrestamo.Location = New System.Drawing.Point(630, 25)
        Me.LblNombreCtaPrestamo.Name = "LblNombreCtaPrestamo"
        Me.LblNombreCtaPrestamo.Size = New System.Drawing.Size(331, 18)
        Me.LblNombreCtaPrestamo.TabIndex = 9
        Me.LblNombreCtaPrestamo.Text = "Descripción de cuenta"
        Me.LblNombreCtaPrestamo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaGastosDevolucion
        '
        Me.LblCtaGastosDevolucion.AutoSize = True
        Me.Row04.SetColumnSpan(Me.LblCtaGastosDevolucion, 2)
        Me.LblCtaGastosDevolucion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaGastosDevolucion.Location = New System.Drawing.Point(3, 205)
        Me.LblCtaGastosDevolucion.Name = "LblCtaGastosDevolucion"
        Me.LblCtaGastosDevolucion.Size = New System.Drawing.Size(139, 18)
        Me.LblCtaGastosDevolucion.TabIndex = 41
        Me.LblCtaGastosDevolucion.Text = "Cuenta Gastos Devolucion"
        '
        'LblNombreGastosDevolucion
        '
        Me.LblNombreGastosDevolucion.AutoSize = True
        Me.LblNombreGastosDevolucion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreGastosDevolucion.Location = New System.Drawing.Point(148, 205)
        Me.LblNombreGastosDevolucion.Name = "LblNombreGastosDevolucion"
        Me.LblNombreGastosDevolucion.Size = New System.Drawing.Size(331, 18)
        Me.LblNombreGastosDevolucion.TabIndex = 42
        Me.LblNombreGastosDevolucion.Text = "Descripción de cuenta"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.DataBaseField = Nothing
        Me.CheckBox1.DataBaseValue = False
        Me.CheckBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CheckBox1.Location = New System.Drawing.Point(712, 138)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(255, 18)
        Me.CheckBox1.TabIndex = 6
        Me.CheckBox1.Text = "Agrupar movimientos en las transferencias SEPA"
        Me.MainToolTip.SetToolTip(Me.CheckBox1, ComponentResourceManager1.GetString("CheckBox1.ToolTip"))
        '
        'TNuestrosBancos
        '
        Me.TNuestrosBancos.EnsureUpdate = True
        Me.TNuestrosBancos.MaxIdLenght = CType(4, Byte)
        Me.TNuestrosBancos.QuickMaxRegisters = CType(30, Short)
        Me.TNuestrosBancos.TableName = "Bancos"
        '
        'clCuentaPrestamo
        '
        Me.clCuentaPrestamo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.clCuentaPrestamo.ButtonImage = Nothing
        Me.clCuentaPrestamo.ColumnTitle = "Cuenta de préstamo"
        Me.clCuentaPrestamo.ContentType = Pribeza.WinForms.DbContentType.CuentaContable
        Me.clCuentaPrestamo.DataBaseField = "Nombre"
        Me.clCuentaPrestamo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.clCuentaPrestamo.DefaultCellStyle.Font = Nothing
        Me.clCuentaPrestamo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.clCuentaPrestamo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.clCuentaPrestamo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.clCuentaPrestamo.FillWeight = CType(100, Byte)
        Me.clCuentaPrestamo.Name = "clCuentaPrestamo"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.clCuentaPrestamo.SummaryCell = DGVComboBoxCell1
        Me.clCuentaPrestamo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.clCuentaPrestamo.SummaryCellStyle.Font = Nothing
        Me.clCuentaPrestamo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.clCuentaPrestamo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.clCuentaPrestamo.ToolTipText = Nothing
        '
        'FrmNuestrosBancos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(800, 500)
        Me.ClientSize = New System.Drawing.Size(970, 561)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TNuestrosBancos
        Me.Icon = CType(ComponentResourceManager1.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.txtID
        Me.Name = "FrmNuestrosBancos"
        Me.Text = "Nuestros Bancos"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        CType(Me.DGVContactos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
