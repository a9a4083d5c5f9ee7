Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUsuarios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUsuarios))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtNombreGrupo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtPassword = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPassWord = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDni = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDNI = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCPostal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtPoblacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtProvincia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCPostal = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.Lblmovil = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCargo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblEmail = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCargo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblGrupo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreGrupo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtGrupo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TGrupos = New FENLEREN.Data.MainTables.GruposUsuarios()
        Me.CmdBuscaGrupo = New Pribeza.WinForms.SearchButton()
        Me.LblUltAcceso = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblBarCode = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtBarCode = New FENLEREN.Windows.BaseControls.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkBloqueoSesion = New Pribeza.WinForms.CheckBox()
        Me.ChkBloqueado = New Pribeza.WinForms.CheckBox()
        Me.TUsuarios = New FENLEREN.Data.MainTables.Usuarios()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.TsSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.TsSecurity = New System.Windows.Forms.ToolStripButton()
        Me.TsPreferencias = New System.Windows.Forms.ToolStripButton()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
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
        Me.TxtNombreGrupo.Location = New System.Drawing.Point(97, 21)
        Me.TxtNombreGrupo.Name = "TxtNombreGrupo"
        Me.TxtNombreGrupo.ReadOnly = True
        Me.TxtNombreGrupo.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreGrupo.RelatedForm = Nothing
        Me.TxtNombreGrupo.RelatedTable = Nothing
        Me.TxtNombreGrupo.Size = New System.Drawing.Size(408, 20)
        Me.TxtNombreGrupo.TabIndex = 4
        Me.TxtNombreGrupo.TabStop = False
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 3)
        Me.MainLayout.Controls.Add(Me.GroupBox1, 0, 4)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 5
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(931, 348)
        Me.MainLayout.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 4
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.TxtPassword, 3, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.LblPassWord, 3, 0)
        Me.Row01.Controls.Add(Me.LblNombre, 2, 0)
        Me.Row01.Controls.Add(Me.LblDni, 1, 0)
        Me.Row01.Controls.Add(Me.TxtDNI, 1, 1)
        Me.Row01.Controls.Add(Me.TxtNombre, 2, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 5)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(931, 43)
        Me.Row01.TabIndex = 0
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = False
        Me.TxtCodigo.AcceptsTab = False
        Me.TxtCodigo.AutoCompleteCustomSource = False
        Me.TxtCodigo.AutoCompleteMode = False
        Me.TxtCodigo.AutoCompleteSource = False
        Me.TxtCodigo.AutoFill = False
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodigo.MaxLength = 20
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(174, 20)
        Me.TxtCodigo.TabIndex = 1
        '
        'TxtPassword
        '
        Me.TxtPassword.BackColor = System.Drawing.Color.Empty
        Me.TxtPassword.DataBaseField = Nothing
        Me.TxtPassword.DataBaseValue = ""
        Me.TxtPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPassword.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPassword.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPassword.Location = New System.Drawing.Point(744, 21)
        Me.TxtPassword.MaxLength = 20
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPassword.RelatedForm = Nothing
        Me.TxtPassword.RelatedTable = Nothing
        Me.TxtPassword.Size = New System.Drawing.Size(184, 20)
        Me.TxtPassword.TabIndex = 7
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
        Me.LblCodigo.Size = New System.Drawing.Size(174, 18)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "ID (Nombre corto sin espacios)"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPassWord
        '
        Me.LblPassWord.AutoSize = True
        Me.LblPassWord.BackColor = System.Drawing.SystemColors.Control
        Me.LblPassWord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPassWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPassWord.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPassWord.Location = New System.Drawing.Point(744, 0)
        Me.LblPassWord.Name = "LblPassWord"
        Me.LblPassWord.Size = New System.Drawing.Size(184, 18)
        Me.LblPassWord.TabIndex = 6
        Me.LblPassWord.Text = "Password"
        Me.LblPassWord.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(303, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(435, 18)
        Me.LblNombre.TabIndex = 4
        Me.LblNombre.Text = "Nombre Completo"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDni
        '
        Me.LblDni.AutoSize = True
        Me.LblDni.BackColor = System.Drawing.SystemColors.Control
        Me.LblDni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDni.Location = New System.Drawing.Point(183, 0)
        Me.LblDni.Name = "LblDni"
        Me.LblDni.Size = New System.Drawing.Size(114, 18)
        Me.LblDni.TabIndex = 2
        Me.LblDni.Text = "DNI"
        Me.LblDni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDNI
        '
        Me.TxtDNI.BackColor = System.Drawing.Color.Empty
        Me.TxtDNI.DataBaseField = "DNI"
        Me.TxtDNI.DataBaseValue = ""
        Me.TxtDNI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDNI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDNI.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDNI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDNI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDNI.Location = New System.Drawing.Point(183, 21)
        Me.TxtDNI.MaxLength = 15
        Me.TxtDNI.Name = "TxtDNI"
        Me.TxtDNI.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDNI.RelatedForm = Nothing
        Me.TxtDNI.RelatedTable = Nothing
        Me.TxtDNI.Size = New System.Drawing.Size(114, 20)
        Me.TxtDNI.TabIndex = 3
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
        Me.TxtNombre.Location = New System.Drawing.Point(303, 21)
        Me.TxtNombre.MaxLength = 100
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(435, 20)
        Me.TxtNombre.TabIndex = 5
        '
        'Row02
        '
        Me.Row02.ColumnCount = 4
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row02.Controls.Add(Me.LblDomicilio, 0, 0)
        Me.Row02.Controls.Add(Me.TxtCPostal, 1, 1)
        Me.Row02.Controls.Add(Me.TxtPoblacion, 2, 1)
        Me.Row02.Controls.Add(Me.TxtProvincia, 3, 1)
        Me.Row02.Controls.Add(Me.LblCPostal, 1, 0)
        Me.Row02.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Row02.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row02.Controls.Add(Me.TxtDomicilio, 0, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 51)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(931, 45)
        Me.Row02.TabIndex = 1
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(3, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(342, 18)
        Me.LblDomicilio.TabIndex = 0
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCPostal
        '
        Me.TxtCPostal.BackColor = System.Drawing.Color.Empty
        Me.TxtCPostal.DataBaseField = "CPostal"
        Me.TxtCPostal.DataBaseValue = ""
        Me.TxtCPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCPostal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCPostal.Location = New System.Drawing.Point(351, 21)
        Me.TxtCPostal.MaxLength = 10
        Me.TxtCPostal.Name = "TxtCPostal"
        Me.TxtCPostal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCPostal.RelatedForm = Nothing
        Me.TxtCPostal.RelatedTable = Nothing
        Me.TxtCPostal.Size = New System.Drawing.Size(54, 20)
        Me.TxtCPostal.TabIndex = 3
        '
        'TxtPoblacion
        '
        Me.TxtPoblacion.BackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.DataBaseField = "Poblacion"
        Me.TxtPoblacion.DataBaseValue = ""
        Me.TxtPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoblacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPoblacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPoblacion.Location = New System.Drawing.Point(411, 21)
        Me.TxtPoblacion.MaxLength = 100
        Me.TxtPoblacion.Name = "TxtPoblacion"
        Me.TxtPoblacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.RelatedForm = Nothing
        Me.TxtPoblacion.RelatedTable = Nothing
        Me.TxtPoblacion.Size = New System.Drawing.Size(298, 20)
        Me.TxtPoblacion.TabIndex = 5
        '
        'TxtProvincia
        '
        Me.TxtProvincia.BackColor = System.Drawing.Color.Empty
        Me.TxtProvincia.DataBaseField = "Provincia"
        Me.TxtProvincia.DataBaseValue = ""
        Me.TxtProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtProvincia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtProvincia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtProvincia.Location = New System.Drawing.Point(715, 21)
        Me.TxtProvincia.MaxLength = 100
        Me.TxtProvincia.Name = "TxtProvincia"
        Me.TxtProvincia.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtProvincia.RelatedForm = Nothing
        Me.TxtProvincia.RelatedTable = Nothing
        Me.TxtProvincia.Size = New System.Drawing.Size(213, 20)
        Me.TxtProvincia.TabIndex = 7
        '
        'LblCPostal
        '
        Me.LblCPostal.AutoSize = True
        Me.LblCPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCPostal.Location = New System.Drawing.Point(351, 0)
        Me.LblCPostal.Name = "LblCPostal"
        Me.LblCPostal.Size = New System.Drawing.Size(54, 18)
        Me.LblCPostal.TabIndex = 2
        Me.LblCPostal.Text = "C.Postal"
        Me.LblCPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(411, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(298, 18)
        Me.LblPoblacion.TabIndex = 4
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(715, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(213, 18)
        Me.LblProvincia.TabIndex = 6
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.DataBaseField = "Domicilio"
        Me.TxtDomicilio.DataBaseValue = ""
        Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(3, 21)
        Me.TxtDomicilio.MaxLength = 200
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(342, 20)
        Me.TxtDomicilio.TabIndex = 1
        '
        'Row03
        '
        Me.Row03.ColumnCount = 4
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row03.Controls.Add(Me.Lblmovil, 1, 0)
        Me.Row03.Controls.Add(Me.LblTelefono, 0, 0)
        Me.Row03.Controls.Add(Me.LblCargo, 2, 0)
        Me.Row03.Controls.Add(Me.LblEmail, 3, 0)
        Me.Row03.Controls.Add(Me.TxtTelefono, 0, 1)
        Me.Row03.Controls.Add(Me.TxtMovil, 1, 1)
        Me.Row03.Controls.Add(Me.TxtCargo, 2, 1)
        Me.Row03.Controls.Add(Me.TxtEmail, 3, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 99)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(931, 45)
        Me.Row03.TabIndex = 2
        '
        'Lblmovil
        '
        Me.Lblmovil.AutoSize = True
        Me.Lblmovil.BackColor = System.Drawing.SystemColors.Control
        Me.Lblmovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lblmovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lblmovil.Location = New System.Drawing.Point(235, 0)
        Me.Lblmovil.Name = "Lblmovil"
        Me.Lblmovil.Size = New System.Drawing.Size(180, 18)
        Me.Lblmovil.TabIndex = 2
        Me.Lblmovil.Text = "Móvil"
        Me.Lblmovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefono
        '
        Me.LblTelefono.AutoSize = True
        Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefono.Location = New System.Drawing.Point(3, 0)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(226, 18)
        Me.LblTelefono.TabIndex = 0
        Me.LblTelefono.Text = "Teléfono"
        Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCargo
        '
        Me.LblCargo.AutoSize = True
        Me.LblCargo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCargo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCargo.Location = New System.Drawing.Point(421, 0)
        Me.LblCargo.Name = "LblCargo"
        Me.LblCargo.Size = New System.Drawing.Size(180, 18)
        Me.LblCargo.TabIndex = 4
        Me.LblCargo.Text = "Cargo"
        Me.LblCargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(607, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(321, 18)
        Me.LblEmail.TabIndex = 6
        Me.LblEmail.Text = "Correo Electrónico"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTelefono
        '
        Me.TxtTelefono.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.DataBaseField = "Telefono"
        Me.TxtTelefono.DataBaseValue = ""
        Me.TxtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefono.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefono.Location = New System.Drawing.Point(3, 21)
        Me.TxtTelefono.MaxLength = 25
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.RelatedForm = Nothing
        Me.TxtTelefono.RelatedTable = Nothing
        Me.TxtTelefono.Size = New System.Drawing.Size(226, 20)
        Me.TxtTelefono.TabIndex = 1
        '
        'TxtMovil
        '
        Me.TxtMovil.BackColor = System.Drawing.Color.Empty
        Me.TxtMovil.DataBaseField = "Movil"
        Me.TxtMovil.DataBaseValue = ""
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(235, 21)
        Me.TxtMovil.MaxLength = 25
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(180, 20)
        Me.TxtMovil.TabIndex = 3
        '
        'TxtCargo
        '
        Me.TxtCargo.BackColor = System.Drawing.Color.Empty
        Me.TxtCargo.DataBaseField = "Cargo"
        Me.TxtCargo.DataBaseValue = ""
        Me.TxtCargo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCargo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCargo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCargo.Location = New System.Drawing.Point(421, 21)
        Me.TxtCargo.MaxLength = 20
        Me.TxtCargo.Name = "TxtCargo"
        Me.TxtCargo.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCargo.RelatedForm = Nothing
        Me.TxtCargo.RelatedTable = Nothing
        Me.TxtCargo.Size = New System.Drawing.Size(180, 20)
        Me.TxtCargo.TabIndex = 5
        '
        'TxtEmail
        '
        Me.TxtEmail.BackColor = System.Drawing.Color.Empty
        Me.TxtEmail.DataBaseField = "email"
        Me.TxtEmail.DataBaseValue = ""
        Me.TxtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmail.Location = New System.Drawing.Point(607, 21)
        Me.TxtEmail.MaxLength = 200
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.RelatedForm = Nothing
        Me.TxtEmail.RelatedTable = Nothing
        Me.TxtEmail.Size = New System.Drawing.Size(321, 20)
        Me.TxtEmail.TabIndex = 7
        '
        'Row04
        '
        Me.Row04.ColumnCount = 5
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 141.0!))
        Me.Row04.Controls.Add(Me.LblGrupo, 0, 0)
        Me.Row04.Controls.Add(Me.LblNombreGrupo, 2, 0)
        Me.Row04.Controls.Add(Me.TxtGrupo, 0, 1)
        Me.Row04.Controls.Add(Me.TxtNombreGrupo, 2, 1)
        Me.Row04.Controls.Add(Me.CmdBuscaGrupo, 1, 1)
        Me.Row04.Controls.Add(Me.LblUltAcceso, 4, 0)
        Me.Row04.Controls.Add(Me.TxtFecha, 4, 1)
        Me.Row04.Controls.Add(Me.LblBarCode, 3, 0)
        Me.Row04.Controls.Add(Me.TxtBarCode, 3, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 147)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(925, 42)
        Me.Row04.TabIndex = 3
        '
        'LblGrupo
        '
        Me.LblGrupo.AutoSize = True
        Me.LblGrupo.BackColor = System.Drawing.SystemColors.Control
        Me.LblGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGrupo.Location = New System.Drawing.Point(3, 0)
        Me.LblGrupo.Name = "LblGrupo"
        Me.LblGrupo.Size = New System.Drawing.Size(64, 18)
        Me.LblGrupo.TabIndex = 0
        Me.LblGrupo.Text = "Grupo"
        Me.LblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreGrupo
        '
        Me.LblNombreGrupo.AutoSize = True
        Me.LblNombreGrupo.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreGrupo.Location = New System.Drawing.Point(97, 0)
        Me.LblNombreGrupo.Name = "LblNombreGrupo"
        Me.LblNombreGrupo.Size = New System.Drawing.Size(408, 18)
        Me.LblNombreGrupo.TabIndex = 3
        Me.LblNombreGrupo.Text = "Descripción"
        Me.LblNombreGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtGrupo
        '
        Me.TxtGrupo.AutoFill = True
        Me.TxtGrupo.BackColor = System.Drawing.Color.Empty
        Me.TxtGrupo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGrupo.DataBaseField = "Grupo"
        Me.TxtGrupo.DataBaseValue = ""
        Me.TxtGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGrupo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtGrupo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtGrupo.Location = New System.Drawing.Point(3, 21)
        Me.TxtGrupo.MaxLength = 3
        Me.TxtGrupo.Name = "TxtGrupo"
        Me.TxtGrupo.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreGrupo
        Me.TxtGrupo.RelatedFields.Add(FieldRelation1)
        Me.TxtGrupo.RelatedForm = GetType(FENLEREN.Windows.Herramientas.FrmGruposUsuario)
        Me.TxtGrupo.RelatedTable = Me.TGrupos
        Me.TxtGrupo.Size = New System.Drawing.Size(64, 20)
        Me.TxtGrupo.TabIndex = 1
        '
        'TGrupos
        '
        Me.TGrupos.MaxIdLenght = CType(3, Byte)
        Me.TGrupos.QuickMaxRegisters = CType(30, Short)
        Me.TGrupos.TableName = "UserGroups"
        '
        'CmdBuscaGrupo
        '
        Me.CmdBuscaGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaGrupo.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaGrupo.Location = New System.Drawing.Point(71, 21)
        Me.CmdBuscaGrupo.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaGrupo.Name = "CmdBuscaGrupo"
        Me.CmdBuscaGrupo.Size = New System.Drawing.Size(21, 18)
        Me.CmdBuscaGrupo.TabIndex = 2
        Me.CmdBuscaGrupo.TextBox = Me.TxtGrupo
        '
        'LblUltAcceso
        '
        Me.LblUltAcceso.AutoSize = True
        Me.LblUltAcceso.BackColor = System.Drawing.SystemColors.Control
        Me.LblUltAcceso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblUltAcceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUltAcceso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUltAcceso.Location = New System.Drawing.Point(787, 0)
        Me.LblUltAcceso.Name = "LblUltAcceso"
        Me.LblUltAcceso.Size = New System.Drawing.Size(135, 18)
        Me.LblUltAcceso.TabIndex = 7
        Me.LblUltAcceso.Text = "Fecha de último acceso"
        Me.LblUltAcceso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.Color.Empty
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DataBaseValue = ""
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFecha.Location = New System.Drawing.Point(787, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.ReadOnly = True
        Me.TxtFecha.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFecha.RelatedForm = Nothing
        Me.TxtFecha.RelatedTable = Nothing
        Me.TxtFecha.Size = New System.Drawing.Size(135, 20)
        Me.TxtFecha.TabIndex = 8
        Me.TxtFecha.TabStop = False
        '
        'LblBarCode
        '
        Me.LblBarCode.AutoSize = True
        Me.LblBarCode.BackColor = System.Drawing.SystemColors.Control
        Me.LblBarCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBarCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBarCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBarCode.Location = New System.Drawing.Point(511, 0)
        Me.LblBarCode.Name = "LblBarCode"
        Me.LblBarCode.Size = New System.Drawing.Size(270, 18)
        Me.LblBarCode.TabIndex = 5
        Me.LblBarCode.Text = "Código de barras"
        Me.LblBarCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBarCode
        '
        Me.TxtBarCode.BackColor = System.Drawing.SystemColors.Control
        Me.TxtBarCode.DataBaseField = "BarCode"
        Me.TxtBarCode.DataBaseValue = ""
        Me.TxtBarCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBarCode.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtBarCode.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtBarCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBarCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBarCode.Location = New System.Drawing.Point(511, 21)
        Me.TxtBarCode.MaxLength = 50
        Me.TxtBarCode.Name = "TxtBarCode"
        Me.TxtBarCode.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtBarCode.RelatedForm = Nothing
        Me.TxtBarCode.RelatedTable = Nothing
        Me.TxtBarCode.Size = New System.Drawing.Size(270, 20)
        Me.TxtBarCode.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtBarCode, resources.GetString("TxtBarCode.ToolTip"))
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChkBloqueoSesion)
        Me.GroupBox1.Controls.Add(Me.ChkBloqueado)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 195)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(7, 3, 3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(226, 79)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opciones de Usuario"
        '
        'ChkBloqueoSesion
        '
        Me.ChkBloqueoSesion.AutoSize = True
        Me.ChkBloqueoSesion.DataBaseField = "LockOnConnection"
        Me.ChkBloqueoSesion.DataBaseValue = False
        Me.ChkBloqueoSesion.Location = New System.Drawing.Point(14, 46)
        Me.ChkBloqueoSesion.Margin = New System.Windows.Forms.Padding(8, 5, 3, 3)
        Me.ChkBloqueoSesion.Name = "ChkBloqueoSesion"
        Me.ChkBloqueoSesion.Size = New System.Drawing.Size(203, 17)
        Me.ChkBloqueoSesion.TabIndex = 1
        Me.ChkBloqueoSesion.TabStop = False
        Me.ChkBloqueoSesion.Text = "Solicitar tarjeta de usuario al conectar"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueoSesion, resources.GetString("ChkBloqueoSesion.ToolTip"))
        Me.ChkBloqueoSesion.UseVisualStyleBackColor = True
        '
        'ChkBloqueado
        '
        Me.ChkBloqueado.AutoSize = True
        Me.ChkBloqueado.DataBaseField = "Bloqueado"
        Me.ChkBloqueado.DataBaseValue = False
        Me.ChkBloqueado.Location = New System.Drawing.Point(14, 21)
        Me.ChkBloqueado.Margin = New System.Windows.Forms.Padding(8, 5, 3, 3)
        Me.ChkBloqueado.Name = "ChkBloqueado"
        Me.ChkBloqueado.Size = New System.Drawing.Size(116, 17)
        Me.ChkBloqueado.TabIndex = 0
        Me.ChkBloqueado.TabStop = False
        Me.ChkBloqueado.Text = "Acceso Bloqueado"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueado, "Impide el acceso del usuario al sistema")
        Me.ChkBloqueado.UseVisualStyleBackColor = True
        '
        'TUsuarios
        '
        Me.TUsuarios.FixedLenght = False
        Me.TUsuarios.MaxIdLenght = CType(20, Byte)
        Me.TUsuarios.QuickMaxRegisters = CType(30, Short)
        Me.TUsuarios.TableName = "Usuarios"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsSeparator, Me.TsSecurity, Me.TsPreferencias})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(931, 25)
        Me.SecondaryStrip.TabIndex = 6
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'TsSeparator
        '
        Me.TsSeparator.Name = "TsSeparator"
        Me.TsSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'TsSecurity
        '
        Me.TsSecurity.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsSecurity.Image = My.Resources.Resources.Key_Edit
        Me.TsSecurity.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsSecurity.Name = "TsSecurity"
        Me.TsSecurity.Size = New System.Drawing.Size(23, 22)
        Me.TsSecurity.Text = "ToolStripButton1"
        Me.TsSecurity.ToolTipText = "Configurar seguridad del grupo"
        '
        'TsPreferencias
        '
        Me.TsPreferencias.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPreferencias.Image = My.Resources.Resources.Key_Info
        Me.TsPreferencias.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPreferencias.Name = "TsPreferencias"
        Me.TsPreferencias.Size = New System.Drawing.Size(23, 22)
        Me.TsPreferencias.Text = "Preferencias del usuario"
        '
        'FrmUsuarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 379)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TUsuarios
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.MinimumSize = New System.Drawing.Size(850, 270)
        Me.Name = "FrmUsuarios"
        Me.Text = "Gestión de Usuarios"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtPassword As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPassWord As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDni As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDNI As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDomicilio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCPostal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtPoblacion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtProvincia As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCPostal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTelefono As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Lblmovil As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCargo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblEmail As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTelefono As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtMovil As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCargo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtEmail As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblGrupo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreGrupo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtGrupo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreGrupo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblUltAcceso As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents ChkBloqueado As Pribeza.WinForms.CheckBox
    Friend WithEvents TUsuarios As FENLEREN.Data.MainTables.Usuarios
    Friend WithEvents CmdBuscaGrupo As Pribeza.WinForms.SearchButton
    Friend WithEvents TGrupos As FENLEREN.Data.MainTables.GruposUsuarios
    Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TsSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsSecurity As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsPreferencias As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblBarCode As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtBarCode As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBloqueoSesion As Pribeza.WinForms.CheckBox
End Class
End Namespace
