Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatosInmuebles347
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatosInmuebles347))
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.LblModelo349 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Layout_cabecera = New System.Windows.Forms.TableLayoutPanel
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.Layout_0 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.Label5 = New FENLEREN.Windows.BaseControls.Label
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
        Me.LblApellidos = New FENLEREN.Windows.BaseControls.Label
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtApellidos = New FENLEREN.Windows.BaseControls.TextBox
        Me.Layout_1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label3 = New FENLEREN.Windows.BaseControls.Label
        Me.Label4 = New FENLEREN.Windows.BaseControls.Label
        Me.TxtRefCatastral = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmbSituacion = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Layout_2 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtCodMunicipio = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblMunicipio = New FENLEREN.Windows.BaseControls.Label
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label
        Me.LblCP = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblCodProvincia = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCodProvincia = New FENLEREN.Windows.BaseControls.TextBox
        Me.Layout_3 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtNombreVia = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNum = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblTipoNum = New FENLEREN.Windows.BaseControls.Label
        Me.LblNum = New FENLEREN.Windows.BaseControls.Label
        Me.LblTipoVia = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreVia = New FENLEREN.Windows.BaseControls.Label
        Me.CmbTipoVia = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTipoNumero = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Layout_4 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtPlanta = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtPortal = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtPuerta = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtEscalera = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblEscalera = New FENLEREN.Windows.BaseControls.Label
        Me.LblPuerta = New FENLEREN.Windows.BaseControls.Label
        Me.LblBloque = New FENLEREN.Windows.BaseControls.Label
        Me.LblPortal = New FENLEREN.Windows.BaseControls.Label
        Me.TxtBloque = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblPlanta = New FENLEREN.Windows.BaseControls.Label
        Me.Layout_5 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtComplemento = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblComplemento = New FENLEREN.Windows.BaseControls.Label
        Me.Layout_Botones = New System.Windows.Forms.TableLayoutPanel
        Me.CmdAccept = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Layout_cabecera.SuspendLayout()
        Me.Layout_0.SuspendLayout()
        Me.Layout_1.SuspendLayout()
        Me.Layout_2.SuspendLayout()
        Me.Layout_3.SuspendLayout()
        Me.Layout_4.SuspendLayout()
        Me.Layout_5.SuspendLayout()
        Me.Layout_Botones.SuspendLayout()
        Me.SuspendLayout()
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'LblModelo349
        '
        Me.LblModelo349.BackColor = System.Drawing.Color.White
        Me.LblModelo349.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblModelo349.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblModelo349.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModelo349.Location = New System.Drawing.Point(654, 0)
        Me.LblModelo349.Margin = New System.Windows.Forms.Padding(0)
        Me.LblModelo349.Name = "LblModelo349"
        Me.LblModelo349.Size = New System.Drawing.Size(300, 24)
        Me.LblModelo349.TabIndex = 2
        Me.LblModelo349.Text = "INMUEBLE MODELO 347"
        Me.LblModelo349.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Layout_cabecera, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Layout_0, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Layout_1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Layout_2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Layout_3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Layout_4, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Layout_5, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Layout_Botones, 0, 8)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(960, 371)
        Me.TableLayoutPanel1.TabIndex = 53
        '
        'Layout_cabecera
        '
        Me.Layout_cabecera.ColumnCount = 3
        Me.Layout_cabecera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Layout_cabecera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Layout_cabecera.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.Layout_cabecera.Controls.Add(Me.LblEjercicio, 0, 0)
        Me.Layout_cabecera.Controls.Add(Me.LblModelo349, 2, 0)
        Me.Layout_cabecera.Controls.Add(Me.TxtEjercicio, 1, 0)
        Me.Layout_cabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_cabecera.Location = New System.Drawing.Point(3, 3)
        Me.Layout_cabecera.Name = "Layout_cabecera"
        Me.Layout_cabecera.RowCount = 1
        Me.Layout_cabecera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_cabecera.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Layout_cabecera.Size = New System.Drawing.Size(954, 24)
        Me.Layout_cabecera.TabIndex = 0
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(3, 0)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(321, 24)
        Me.LblEjercicio.TabIndex = 0
        Me.LblEjercicio.Text = "Ejercicio Fiscal"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = New Decimal(0)
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(330, 3)
        Me.TxtEjercicio.MaxLength = 4
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(321, 20)
        Me.TxtEjercicio.TabIndex = 1
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.Text = "0"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEjercicio.Value = New Decimal(0)
        '
        'Layout_0
        '
        Me.Layout_0.ColumnCount = 4
        Me.Layout_0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Layout_0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_0.Controls.Add(Me.TxtImporte, 3, 1)
        Me.Layout_0.Controls.Add(Me.Label5, 3, 0)
        Me.Layout_0.Controls.Add(Me.LblNif, 0, 0)
        Me.Layout_0.Controls.Add(Me.LblNombre, 1, 0)
        Me.Layout_0.Controls.Add(Me.LblApellidos, 2, 0)
        Me.Layout_0.Controls.Add(Me.TxtNif, 0, 1)
        Me.Layout_0.Controls.Add(Me.TxtNombre, 1, 1)
        Me.Layout_0.Controls.Add(Me.TxtApellidos, 2, 1)
        Me.Layout_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_0.Location = New System.Drawing.Point(3, 33)
        Me.Layout_0.Name = "Layout_0"
        Me.Layout_0.RowCount = 2
        Me.Layout_0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Layout_0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Layout_0.Size = New System.Drawing.Size(954, 54)
        Me.Layout_0.TabIndex = 1
        '
        'TxtImporte
        '
        Me.TxtImporte.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporte.DataBaseField = ""
        Me.TxtImporte.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporte.Decimals = CType(2, Byte)
        Me.TxtImporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporte.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporte.Location = New System.Drawing.Point(764, 30)
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporte.Size = New System.Drawing.Size(187, 20)
        Me.TxtImporte.TabIndex = 3
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporte, resources.GetString("TxtImporte.ToolTip"))
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(764, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(187, 27)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Importe Inmueble"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNif
        '
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(3, 0)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(184, 27)
        Me.LblNif.TabIndex = 4
        Me.LblNif.Text = "NIF Arrendatario"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(193, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(184, 27)
        Me.LblNombre.TabIndex = 6
        Me.LblNombre.Text = "Nombre Arrendatario"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellidos
        '
        Me.LblApellidos.AutoSize = True
        Me.LblApellidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellidos.Location = New System.Drawing.Point(383, 0)
        Me.LblApellidos.Name = "LblApellidos"
        Me.LblApellidos.Size = New System.Drawing.Size(375, 27)
        Me.LblApellidos.TabIndex = 8
        Me.LblApellidos.Text = "Apellidos o razón social Arrendatario"
        Me.LblApellidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNif
        '
        Me.TxtNif.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNif.DataBaseField = Nothing
        Me.TxtNif.DataBaseValue = ""
        Me.TxtNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNif.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNif.Location = New System.Drawing.Point(3, 30)
        Me.TxtNif.MaxLength = 9
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNif.RelatedForm = Nothing
        Me.TxtNif.RelatedTable = Nothing
        Me.TxtNif.Size = New System.Drawing.Size(184, 20)
        Me.TxtNif.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.TxtNif, "Nif del arrendatario ")
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = Nothing
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.Location = New System.Drawing.Point(193, 30)
        Me.TxtNombre.MaxLength = 20
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(184, 20)
        Me.TxtNombre.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del Arrendatario")
        '
        'TxtApellidos
        '
        Me.TxtApellidos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtApellidos.DataBaseField = Nothing
        Me.TxtApellidos.DataBaseValue = ""
        Me.TxtApellidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellidos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellidos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtApellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellidos.IsRequired = True
        Me.TxtApellidos.Location = New System.Drawing.Point(383, 30)
        Me.TxtApellidos.MaxLength = 40
        Me.TxtApellidos.Name = "TxtApellidos"
        Me.TxtApellidos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtApellidos.RelatedForm = Nothing
        Me.TxtApellidos.RelatedTable = Nothing
        Me.TxtApellidos.Size = New System.Drawing.Size(375, 20)
        Me.TxtApellidos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtApellidos, "Apellidos o razón social del arrendatario")
        '
        'Layout_1
        '
        Me.Layout_1.ColumnCount = 2
        Me.Layout_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.Layout_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Layout_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_1.Controls.Add(Me.Label3, 0, 0)
        Me.Layout_1.Controls.Add(Me.Label4, 1, 0)
        Me.Layout_1.Controls.Add(Me.TxtRefCatastral, 0, 1)
        Me.Layout_1.Controls.Add(Me.CmbSituacion, 1, 1)
        Me.Layout_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_1.Location = New System.Drawing.Point(0, 90)
        Me.Layout_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_1.Name = "Layout_1"
        Me.Layout_1.RowCount = 2
        Me.Layout_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Layout_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_1.Size = New System.Drawing.Size(960, 45)
        Me.Layout_1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(570, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Referencia Catastral"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(579, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(378, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Situación"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRefCatastral
        '
        Me.TxtRefCatastral.BackColor = System.Drawing.Color.Empty
        Me.TxtRefCatastral.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtRefCatastral.DataBaseField = ""
        Me.TxtRefCatastral.DataBaseValue = ""
        Me.TxtRefCatastral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRefCatastral.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtRefCatastral.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRefCatastral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRefCatastral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRefCatastral.Location = New System.Drawing.Point(3, 21)
        Me.TxtRefCatastral.MaxLength = 25
        Me.TxtRefCatastral.Name = "TxtRefCatastral"
        Me.TxtRefCatastral.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRefCatastral.RelatedForm = Nothing
        Me.TxtRefCatastral.RelatedTable = Nothing
        Me.TxtRefCatastral.Size = New System.Drawing.Size(570, 20)
        Me.TxtRefCatastral.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.TxtRefCatastral, "Se consignará la referencia catastral correspondiente al local de negocio arrenda" & _
                "do.")
        '
        'CmbSituacion
        '
        Me.CmbSituacion.BackColor = System.Drawing.Color.Empty
        Me.CmbSituacion.ContentType = Pribeza.WinForms.DbContentType.Numbers
        Me.CmbSituacion.DataBaseField = ""
        Me.CmbSituacion.DataBaseValue = -1
        Me.CmbSituacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbSituacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbSituacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSituacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbSituacion.Items.AddRange(New Object() {"Inmueble con Referencia Catastral situado en cualquier punto del territorio español, ex" & _
                    "cepto País Vasco y Navarra", "Inmueble situado en la Comunidad Autónoma del País Vasco o en la Comunidad Foral" & _
                    " de Navarra", "Inmueble en cualquiera de las situaciones anteriores pero sin Referencia Catastral", "Inmueble situado en el extranjero"})
        Me.CmbSituacion.Location = New System.Drawing.Point(579, 21)
        Me.CmbSituacion.Name = "CmbSituacion"
        Me.CmbSituacion.RelatedForm = Nothing
        Me.CmbSituacion.Size = New System.Drawing.Size(378, 21)
        Me.CmbSituacion.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbSituacion, resources.GetString("CmbSituacion.ToolTip"))
        '
        'Layout_2
        '
        Me.Layout_2.ColumnCount = 5
        Me.Layout_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Layout_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Layout_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Layout_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Layout_2.Controls.Add(Me.TxtCodMunicipio, 4, 1)
        Me.Layout_2.Controls.Add(Me.LblMunicipio, 4, 0)
        Me.Layout_2.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Layout_2.Controls.Add(Me.LblCP, 0, 0)
        Me.Layout_2.Controls.Add(Me.TxtCodPostal, 0, 1)
        Me.Layout_2.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Layout_2.Controls.Add(Me.CmbPoblacion, 2, 1)
        Me.Layout_2.Controls.Add(Me.LblCodProvincia, 3, 0)
        Me.Layout_2.Controls.Add(Me.TxtCodProvincia, 3, 1)
        Me.Layout_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_2.Location = New System.Drawing.Point(0, 135)
        Me.Layout_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_2.Name = "Layout_2"
        Me.Layout_2.RowCount = 2
        Me.Layout_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Layout_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_2.Size = New System.Drawing.Size(960, 45)
        Me.Layout_2.TabIndex = 3
        '
        'TxtCodMunicipio
        '
        Me.TxtCodMunicipio.BackColor = System.Drawing.Color.Empty
        Me.TxtCodMunicipio.DataBaseField = ""
        Me.TxtCodMunicipio.DataBaseValue = ""
        Me.TxtCodMunicipio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodMunicipio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodMunicipio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodMunicipio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodMunicipio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodMunicipio.Location = New System.Drawing.Point(863, 21)
        Me.TxtCodMunicipio.MaxLength = 6
        Me.TxtCodMunicipio.Name = "TxtCodMunicipio"
        Me.TxtCodMunicipio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodMunicipio.RelatedForm = Nothing
        Me.TxtCodMunicipio.RelatedTable = Nothing
        Me.TxtCodMunicipio.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodMunicipio.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.TxtCodMunicipio, "Se consignará el código del municipio")
        '
        'LblMunicipio
        '
        Me.LblMunicipio.AutoSize = True
        Me.LblMunicipio.BackColor = System.Drawing.SystemColors.Control
        Me.LblMunicipio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMunicipio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMunicipio.Location = New System.Drawing.Point(863, 3)
        Me.LblMunicipio.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblMunicipio.Name = "LblMunicipio"
        Me.LblMunicipio.Size = New System.Drawing.Size(74, 13)
        Me.LblMunicipio.TabIndex = 9
        Me.LblMunicipio.Text = "Cod.Municipio"
        Me.LblMunicipio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(127, 3)
        Me.LblPoblacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(630, 15)
        Me.LblPoblacion.TabIndex = 1
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCP
        '
        Me.LblCP.AutoSize = True
        Me.LblCP.BackColor = System.Drawing.SystemColors.Control
        Me.LblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCP.Location = New System.Drawing.Point(3, 3)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(58, 13)
        Me.LblCP.TabIndex = 0
        Me.LblCP.Text = "Cod.Postal"
        Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodPostal
        '
        Me.TxtCodPostal.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TxtCodPostal.DataBaseField = ""
        Me.TxtCodPostal.DataBaseValue = ""
        Me.TxtCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodPostal.MaxLength = 10
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodPostal.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.TxtCodPostal, "Se consignará el código postal correspondiente a la dirección del local de negoci" & _
                "o arrendado.")
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = CType(resources.GetObject("CmdSearchPobla.Image"), System.Drawing.Image)
        Me.CmdSearchPobla.Location = New System.Drawing.Point(101, 21)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchPobla.TabIndex = 7
        Me.CmdSearchPobla.TextBox = Nothing
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.UpperCase
        Me.CmbPoblacion.DataBaseField = "Poblacion"
        Me.CmbPoblacion.DataBaseValue = ""
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(127, 21)
        Me.CmbPoblacion.MaxLength = 40
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(630, 21)
        Me.CmbPoblacion.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Se  consignará  el  nombre  de  la  localidad,  de  la  población,  etc, si es dist" & _
                "inta al Municipio")
        '
        'LblCodProvincia
        '
        Me.LblCodProvincia.AutoSize = True
        Me.LblCodProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodProvincia.Location = New System.Drawing.Point(763, 3)
        Me.LblCodProvincia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodProvincia.Name = "LblCodProvincia"
        Me.LblCodProvincia.Size = New System.Drawing.Size(73, 13)
        Me.LblCodProvincia.TabIndex = 8
        Me.LblCodProvincia.Text = "Cod.Provincia"
        Me.LblCodProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodProvincia
        '
        Me.TxtCodProvincia.BackColor = System.Drawing.Color.Empty
        Me.TxtCodProvincia.DataBaseField = ""
        Me.TxtCodProvincia.DataBaseValue = ""
        Me.TxtCodProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodProvincia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodProvincia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodProvincia.Location = New System.Drawing.Point(763, 21)
        Me.TxtCodProvincia.MaxLength = 5
        Me.TxtCodProvincia.Name = "TxtCodProvincia"
        Me.TxtCodProvincia.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodProvincia.RelatedForm = Nothing
        Me.TxtCodProvincia.RelatedTable = Nothing
        Me.TxtCodProvincia.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodProvincia.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtCodProvincia, "Se consignará el código de la provincia.")
        '
        'Layout_3
        '
        Me.Layout_3.ColumnCount = 4
        Me.Layout_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Layout_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.Layout_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Layout_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_3.Controls.Add(Me.TxtNombreVia, 1, 1)
        Me.Layout_3.Controls.Add(Me.TxtNum, 3, 1)
        Me.Layout_3.Controls.Add(Me.LblTipoNum, 2, 0)
        Me.Layout_3.Controls.Add(Me.LblNum, 3, 0)
        Me.Layout_3.Controls.Add(Me.LblTipoVia, 0, 0)
        Me.Layout_3.Controls.Add(Me.LblNombreVia, 1, 0)
        Me.Layout_3.Controls.Add(Me.CmbTipoVia, 0, 1)
        Me.Layout_3.Controls.Add(Me.CmbTipoNumero, 2, 1)
        Me.Layout_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_3.Location = New System.Drawing.Point(0, 180)
        Me.Layout_3.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_3.Name = "Layout_3"
        Me.Layout_3.RowCount = 2
        Me.Layout_3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Layout_3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_3.Size = New System.Drawing.Size(960, 45)
        Me.Layout_3.TabIndex = 4
        '
        'TxtNombreVia
        '
        Me.TxtNombreVia.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreVia.DataBaseField = ""
        Me.TxtNombreVia.DataBaseValue = ""
        Me.TxtNombreVia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreVia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreVia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreVia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreVia.Location = New System.Drawing.Point(103, 21)
        Me.TxtNombreVia.MaxLength = 50
        Me.TxtNombreVia.Name = "TxtNombreVia"
        Me.TxtNombreVia.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVia.RelatedForm = Nothing
        Me.TxtNombreVia.RelatedTable = Nothing
        Me.TxtNombreVia.Size = New System.Drawing.Size(602, 20)
        Me.TxtNombreVia.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNombreVia, resources.GetString("TxtNombreVia.ToolTip"))
        '
        'TxtNum
        '
        Me.TxtNum.BackColor = System.Drawing.Color.Empty
        Me.TxtNum.DataBaseField = ""
        Me.TxtNum.DataBaseValue = ""
        Me.TxtNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNum.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNum.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNum.Location = New System.Drawing.Point(811, 21)
        Me.TxtNum.MaxLength = 4
        Me.TxtNum.Name = "TxtNum"
        Me.TxtNum.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNum.RelatedForm = Nothing
        Me.TxtNum.RelatedTable = Nothing
        Me.TxtNum.Size = New System.Drawing.Size(146, 20)
        Me.TxtNum.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNum, "Se consignará el número de casa o punto kilométrico.")
        '
        'LblTipoNum
        '
        Me.LblTipoNum.AutoSize = True
        Me.LblTipoNum.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNum.Location = New System.Drawing.Point(711, 3)
        Me.LblTipoNum.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoNum.Name = "LblTipoNum"
        Me.LblTipoNum.Size = New System.Drawing.Size(68, 13)
        Me.LblTipoNum.TabIndex = 4
        Me.LblTipoNum.Text = "Tipo Número"
        Me.LblTipoNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNum
        '
        Me.LblNum.AutoSize = True
        Me.LblNum.BackColor = System.Drawing.SystemColors.Control
        Me.LblNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNum.Location = New System.Drawing.Point(811, 3)
        Me.LblNum.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNum.Name = "LblNum"
        Me.LblNum.Size = New System.Drawing.Size(44, 13)
        Me.LblNum.TabIndex = 3
        Me.LblNum.Text = "Número"
        Me.LblNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoVia
        '
        Me.LblTipoVia.AutoSize = True
        Me.LblTipoVia.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoVia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoVia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoVia.Location = New System.Drawing.Point(3, 3)
        Me.LblTipoVia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoVia.Name = "LblTipoVia"
        Me.LblTipoVia.Size = New System.Drawing.Size(46, 13)
        Me.LblTipoVia.TabIndex = 2
        Me.LblTipoVia.Text = "Tipo Via"
        Me.LblTipoVia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreVia
        '
        Me.LblNombreVia.AutoSize = True
        Me.LblNombreVia.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVia.Location = New System.Drawing.Point(103, 3)
        Me.LblNombreVia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreVia.Name = "LblNombreVia"
        Me.LblNombreVia.Size = New System.Drawing.Size(62, 13)
        Me.LblNombreVia.TabIndex = 1
        Me.LblNombreVia.Text = "Nombre Via"
        Me.LblNombreVia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoVia
        '
        Me.CmbTipoVia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTipoVia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTipoVia.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoVia.ContentType = Pribeza.WinForms.DbContentType.UpperCase
        Me.CmbTipoVia.DataBaseField = ""
        Me.CmbTipoVia.DataBaseValue = ""
        Me.CmbTipoVia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoVia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoVia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoVia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoVia.Location = New System.Drawing.Point(3, 21)
        Me.CmbTipoVia.MaxLength = 5
        Me.CmbTipoVia.Name = "CmbTipoVia"
        Me.CmbTipoVia.RelatedForm = Nothing
        Me.CmbTipoVia.Size = New System.Drawing.Size(94, 21)
        Me.CmbTipoVia.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.CmbTipoVia, "Se   consignará   el   código   alfabético   de   tipo   de   vía,   normalizado seg" & _
                "ún Instituto Nacional de Estadística (INE).")
        '
        'CmbTipoNumero
        '
        Me.CmbTipoNumero.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTipoNumero.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTipoNumero.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoNumero.ContentType = Pribeza.WinForms.DbContentType.UpperCase
        Me.CmbTipoNumero.DataBaseField = ""
        Me.CmbTipoNumero.DataBaseValue = ""
        Me.CmbTipoNumero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoNumero.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoNumero.Location = New System.Drawing.Point(711, 21)
        Me.CmbTipoNumero.MaxLength = 3
        Me.CmbTipoNumero.Name = "CmbTipoNumero"
        Me.CmbTipoNumero.RelatedForm = Nothing
        Me.CmbTipoNumero.Size = New System.Drawing.Size(94, 21)
        Me.CmbTipoNumero.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.CmbTipoNumero, "Se consignará el tipo de numeración (Valores: NÚM ; KM. ; S/N; etc.). ")
        '
        'Layout_4
        '
        Me.Layout_4.ColumnCount = 5
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.Controls.Add(Me.TxtPlanta, 3, 1)
        Me.Layout_4.Controls.Add(Me.TxtPortal, 1, 1)
        Me.Layout_4.Controls.Add(Me.TxtPuerta, 4, 1)
        Me.Layout_4.Controls.Add(Me.TxtEscalera, 2, 1)
        Me.Layout_4.Controls.Add(Me.LblEscalera, 2, 0)
        Me.Layout_4.Controls.Add(Me.LblPuerta, 4, 0)
        Me.Layout_4.Controls.Add(Me.LblBloque, 0, 0)
        Me.Layout_4.Controls.Add(Me.LblPortal, 0, 0)
        Me.Layout_4.Controls.Add(Me.TxtBloque, 0, 1)
        Me.Layout_4.Controls.Add(Me.LblPlanta, 3, 0)
        Me.Layout_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_4.Location = New System.Drawing.Point(0, 225)
        Me.Layout_4.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_4.Name = "Layout_4"
        Me.Layout_4.RowCount = 2
        Me.Layout_4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Layout_4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Layout_4.Size = New System.Drawing.Size(960, 45)
        Me.Layout_4.TabIndex = 5
        '
        'TxtPlanta
        '
        Me.TxtPlanta.BackColor = System.Drawing.Color.Empty
        Me.TxtPlanta.DataBaseField = ""
        Me.TxtPlanta.DataBaseValue = ""
        Me.TxtPlanta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPlanta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPlanta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPlanta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlanta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPlanta.Location = New System.Drawing.Point(579, 25)
        Me.TxtPlanta.MaxLength = 3
        Me.TxtPlanta.Name = "TxtPlanta"
        Me.TxtPlanta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPlanta.RelatedForm = Nothing
        Me.TxtPlanta.RelatedTable = Nothing
        Me.TxtPlanta.Size = New System.Drawing.Size(186, 20)
        Me.TxtPlanta.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtPlanta, "Se consignará la planta o el piso (número o letras).")
        '
        'TxtPortal
        '
        Me.TxtPortal.BackColor = System.Drawing.Color.Empty
        Me.TxtPortal.DataBaseField = ""
        Me.TxtPortal.DataBaseValue = ""
        Me.TxtPortal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPortal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPortal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPortal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPortal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPortal.Location = New System.Drawing.Point(195, 25)
        Me.TxtPortal.MaxLength = 3
        Me.TxtPortal.Name = "TxtPortal"
        Me.TxtPortal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPortal.RelatedForm = Nothing
        Me.TxtPortal.RelatedTable = Nothing
        Me.TxtPortal.Size = New System.Drawing.Size(186, 20)
        Me.TxtPortal.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtPortal, "Se consignará el portal (número o letras).")
        '
        'TxtPuerta
        '
        Me.TxtPuerta.BackColor = System.Drawing.Color.Empty
        Me.TxtPuerta.DataBaseField = ""
        Me.TxtPuerta.DataBaseValue = ""
        Me.TxtPuerta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPuerta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPuerta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPuerta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuerta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuerta.Location = New System.Drawing.Point(771, 25)
        Me.TxtPuerta.MaxLength = 3
        Me.TxtPuerta.Name = "TxtPuerta"
        Me.TxtPuerta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPuerta.RelatedForm = Nothing
        Me.TxtPuerta.RelatedTable = Nothing
        Me.TxtPuerta.Size = New System.Drawing.Size(186, 20)
        Me.TxtPuerta.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.TxtPuerta, "Se consignará la puerta (número o letras). ")
        '
        'TxtEscalera
        '
        Me.TxtEscalera.BackColor = System.Drawing.Color.Empty
        Me.TxtEscalera.DataBaseField = ""
        Me.TxtEscalera.DataBaseValue = ""
        Me.TxtEscalera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEscalera.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEscalera.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEscalera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEscalera.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEscalera.Location = New System.Drawing.Point(387, 25)
        Me.TxtEscalera.MaxLength = 3
        Me.TxtEscalera.Name = "TxtEscalera"
        Me.TxtEscalera.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEscalera.RelatedForm = Nothing
        Me.TxtEscalera.RelatedTable = Nothing
        Me.TxtEscalera.Size = New System.Drawing.Size(186, 20)
        Me.TxtEscalera.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtEscalera, "Se consignará la escalera  (número o letras).")
        '
        'LblEscalera
        '
        Me.LblEscalera.AutoSize = True
        Me.LblEscalera.BackColor = System.Drawing.SystemColors.Control
        Me.LblEscalera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEscalera.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEscalera.Location = New System.Drawing.Point(387, 3)
        Me.LblEscalera.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblEscalera.Name = "LblEscalera"
        Me.LblEscalera.Size = New System.Drawing.Size(48, 13)
        Me.LblEscalera.TabIndex = 13
        Me.LblEscalera.Text = "Escalera"
        Me.LblEscalera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPuerta
        '
        Me.LblPuerta.AutoSize = True
        Me.LblPuerta.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuerta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuerta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuerta.Location = New System.Drawing.Point(771, 3)
        Me.LblPuerta.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPuerta.Name = "LblPuerta"
        Me.LblPuerta.Size = New System.Drawing.Size(38, 13)
        Me.LblPuerta.TabIndex = 12
        Me.LblPuerta.Text = "Puerta"
        Me.LblPuerta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBloque
        '
        Me.LblBloque.AutoSize = True
        Me.LblBloque.BackColor = System.Drawing.SystemColors.Control
        Me.LblBloque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBloque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBloque.Location = New System.Drawing.Point(3, 3)
        Me.LblBloque.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblBloque.Name = "LblBloque"
        Me.LblBloque.Size = New System.Drawing.Size(40, 13)
        Me.LblBloque.TabIndex = 11
        Me.LblBloque.Text = "Bloque"
        Me.LblBloque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPortal
        '
        Me.LblPortal.AutoSize = True
        Me.LblPortal.BackColor = System.Drawing.SystemColors.Control
        Me.LblPortal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPortal.Location = New System.Drawing.Point(195, 3)
        Me.LblPortal.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPortal.Name = "LblPortal"
        Me.LblPortal.Size = New System.Drawing.Size(34, 13)
        Me.LblPortal.TabIndex = 10
        Me.LblPortal.Text = "Portal"
        Me.LblPortal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBloque
        '
        Me.TxtBloque.BackColor = System.Drawing.Color.Empty
        Me.TxtBloque.DataBaseField = ""
        Me.TxtBloque.DataBaseValue = ""
        Me.TxtBloque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBloque.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtBloque.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtBloque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBloque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBloque.Location = New System.Drawing.Point(3, 25)
        Me.TxtBloque.MaxLength = 3
        Me.TxtBloque.Name = "TxtBloque"
        Me.TxtBloque.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBloque.RelatedForm = Nothing
        Me.TxtBloque.RelatedTable = Nothing
        Me.TxtBloque.Size = New System.Drawing.Size(186, 20)
        Me.TxtBloque.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.TxtBloque, "Se consignará el bloque (número o letras).")
        '
        'LblPlanta
        '
        Me.LblPlanta.AutoSize = True
        Me.LblPlanta.BackColor = System.Drawing.SystemColors.Control
        Me.LblPlanta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlanta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPlanta.Location = New System.Drawing.Point(579, 3)
        Me.LblPlanta.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPlanta.Name = "LblPlanta"
        Me.LblPlanta.Size = New System.Drawing.Size(37, 13)
        Me.LblPlanta.TabIndex = 3
        Me.LblPlanta.Text = "Planta"
        Me.LblPlanta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Layout_5
        '
        Me.Layout_5.ColumnCount = 1
        Me.Layout_5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_5.Controls.Add(Me.TxtComplemento, 0, 1)
        Me.Layout_5.Controls.Add(Me.LblComplemento, 0, 0)
        Me.Layout_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_5.Location = New System.Drawing.Point(0, 270)
        Me.Layout_5.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_5.Name = "Layout_5"
        Me.Layout_5.RowCount = 2
        Me.Layout_5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_5.Size = New System.Drawing.Size(960, 45)
        Me.Layout_5.TabIndex = 6
        '
        'TxtComplemento
        '
        Me.TxtComplemento.BackColor = System.Drawing.Color.Empty
        Me.TxtComplemento.DataBaseField = ""
        Me.TxtComplemento.DataBaseValue = ""
        Me.TxtComplemento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComplemento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComplemento.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComplemento.Location = New System.Drawing.Point(3, 23)
        Me.TxtComplemento.MaxLength = 40
        Me.TxtComplemento.Name = "TxtComplemento"
        Me.TxtComplemento.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtComplemento.RelatedForm = Nothing
        Me.TxtComplemento.RelatedTable = Nothing
        Me.TxtComplemento.Size = New System.Drawing.Size(954, 20)
        Me.TxtComplemento.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.TxtComplemento, resources.GetString("TxtComplemento.ToolTip"))
        '
        'LblComplemento
        '
        Me.LblComplemento.AutoSize = True
        Me.LblComplemento.BackColor = System.Drawing.SystemColors.Control
        Me.LblComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComplemento.Location = New System.Drawing.Point(3, 3)
        Me.LblComplemento.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblComplemento.Name = "LblComplemento"
        Me.LblComplemento.Size = New System.Drawing.Size(71, 13)
        Me.LblComplemento.TabIndex = 12
        Me.LblComplemento.Text = "Complemento"
        Me.LblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Layout_Botones
        '
        Me.Layout_Botones.ColumnCount = 3
        Me.Layout_Botones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_Botones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Layout_Botones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Layout_Botones.Controls.Add(Me.CmdAccept, 1, 0)
        Me.Layout_Botones.Controls.Add(Me.CmdCancel, 2, 0)
        Me.Layout_Botones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_Botones.Location = New System.Drawing.Point(3, 329)
        Me.Layout_Botones.Name = "Layout_Botones"
        Me.Layout_Botones.RowCount = 1
        Me.Layout_Botones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_Botones.Size = New System.Drawing.Size(954, 39)
        Me.Layout_Botones.TabIndex = 7
        '
        'CmdAccept
        '
        Me.CmdAccept.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdAccept.Location = New System.Drawing.Point(717, 3)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(114, 33)
        Me.CmdAccept.TabIndex = 0
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCancel.Location = New System.Drawing.Point(837, 3)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(114, 33)
        Me.CmdCancel.TabIndex = 1
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'DlgDatosInmuebles347
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 371)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDatosInmuebles347"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos identificativos de Inmueble Modelo 347"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Layout_cabecera.ResumeLayout(False)
        Me.Layout_cabecera.PerformLayout()
        Me.Layout_0.ResumeLayout(False)
        Me.Layout_0.PerformLayout()
        Me.Layout_1.ResumeLayout(False)
        Me.Layout_1.PerformLayout()
        Me.Layout_2.ResumeLayout(False)
        Me.Layout_2.PerformLayout()
        Me.Layout_3.ResumeLayout(False)
        Me.Layout_3.PerformLayout()
        Me.Layout_4.ResumeLayout(False)
        Me.Layout_4.PerformLayout()
        Me.Layout_5.ResumeLayout(False)
        Me.Layout_5.PerformLayout()
        Me.Layout_Botones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblEjercicio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblNif As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNif As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblApellidos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtApellidos As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Layout_cabecera As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblModelo349 As System.Windows.Forms.Label
    Friend WithEvents Layout_0 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtImporte As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents Label5 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Layout_Botones As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents Layout_1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Label4 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtRefCatastral As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmbSituacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents Layout_2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCP As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodPostal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents Layout_3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtNombreVia As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNum As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTipoNum As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNum As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTipoVia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreVia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbTipoVia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbTipoNumero As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents Layout_4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtPlanta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtPortal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtPuerta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtEscalera As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblEscalera As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPuerta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBloque As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPortal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtBloque As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblPlanta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Layout_5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtComplemento As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblComplemento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodProvincia As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCodProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TxtCodMunicipio As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblMunicipio As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
