Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatosOperadores347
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatosOperadores347))
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.LblModelo349 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtNifComunitario = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Label19 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label()
        Me.txtCodProvincia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Label2 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellidos = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellidos = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtImporteOperaciones4T = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteOperaciones3T = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteOperaciones2T = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteOperaciones1T = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteOperaciones = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImporteOperaciones = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteOperaciones1T = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteOperaciones2T = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteOperaciones3T = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteOperaciones4T = New FENLEREN.Windows.BaseControls.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtImporteInmueble4T = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteInmueble3T = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteInmueble2T = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteInmueble1T = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteInmueble = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblImporteInmuebles = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteInmuebles1T = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteInmuebles2T = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteInmuebles3T = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteInmuebles4T = New FENLEREN.Windows.BaseControls.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtImporteMetalico = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Label14 = New FENLEREN.Windows.BaseControls.Label()
        Me.Label15 = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicioMetalico = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCambioPeriodicidad = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbOperacionSeguro = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbArrendamientoLocal = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtImporteCriterioCaja = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Label17 = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbCriterioCaja = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Label13 = New FENLEREN.Windows.BaseControls.Label()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbInvSujPas = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label18 = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbDepositoAduanero = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdCancel
        '
        Me.CmdCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCancel.Location = New System.Drawing.Point(605, 3)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(114, 28)
        Me.CmdCancel.TabIndex = 1
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdAccept.Location = New System.Drawing.Point(485, 3)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(114, 28)
        Me.CmdAccept.TabIndex = 0
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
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
        Me.LblModelo349.Location = New System.Drawing.Point(422, 0)
        Me.LblModelo349.Margin = New System.Windows.Forms.Padding(0)
        Me.LblModelo349.Name = "LblModelo349"
        Me.LblModelo349.Size = New System.Drawing.Size(300, 24)
        Me.LblModelo349.TabIndex = 2
        Me.LblModelo349.Text = "OPERACIÓN MODELO 347"
        Me.LblModelo349.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel7, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel8, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel9, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel10, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel11, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel12, 0, 11)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(728, 491)
        Me.TableLayoutPanel1.TabIndex = 53
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblEjercicio, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblModelo349, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtEjercicio, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(722, 24)
        Me.TableLayoutPanel2.TabIndex = 0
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
        Me.LblEjercicio.Size = New System.Drawing.Size(205, 24)
        Me.LblEjercicio.TabIndex = 0
        Me.LblEjercicio.Text = "Ejercicio Fiscal"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(214, 3)
        Me.TxtEjercicio.MaxLength = 4
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(205, 20)
        Me.TxtEjercicio.TabIndex = 1
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.Text = "0"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEjercicio.Value = New Decimal(0)
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TxtNifComunitario, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblNif, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtCodProvincia, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblNombre, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblApellidos, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtNif, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtNombre, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtApellidos, 2, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 33)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(722, 54)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'TxtNifComunitario
        '
        Me.TxtNifComunitario.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNifComunitario.DataBaseField = Nothing
        Me.TxtNifComunitario.DataBaseValue = ""
        Me.TxtNifComunitario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNifComunitario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNifComunitario.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNifComunitario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNifComunitario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNifComunitario.Location = New System.Drawing.Point(600, 30)
        Me.TxtNifComunitario.MaxLength = 40
        Me.TxtNifComunitario.Name = "TxtNifComunitario"
        Me.TxtNifComunitario.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNifComunitario.RelatedForm = Nothing
        Me.TxtNifComunitario.RelatedTable = Nothing
        Me.TxtNifComunitario.Size = New System.Drawing.Size(119, 20)
        Me.TxtNifComunitario.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.TxtNifComunitario, "Nif del declarante en caso de comunitario.")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(600, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(119, 27)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "NIF Comunitario"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LblNif.Size = New System.Drawing.Size(118, 27)
        Me.LblNif.TabIndex = 4
        Me.LblNif.Text = "NIF"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodProvincia
        '
        Me.txtCodProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.txtCodProvincia.DataBaseField = Nothing
        Me.txtCodProvincia.DataBaseValue = ""
        Me.txtCodProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodProvincia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtCodProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.txtCodProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCodProvincia.Location = New System.Drawing.Point(499, 30)
        Me.txtCodProvincia.MaxLength = 40
        Me.txtCodProvincia.Name = "txtCodProvincia"
        Me.txtCodProvincia.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.txtCodProvincia.RelatedForm = Nothing
        Me.txtCodProvincia.RelatedTable = Nothing
        Me.txtCodProvincia.Size = New System.Drawing.Size(95, 20)
        Me.txtCodProvincia.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.txtCodProvincia, "Código de provincia del declarado, coincide con los 2 primeros digitos del código" &
        " postal")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(499, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 27)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Código de Provincia"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(127, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(118, 27)
        Me.LblNombre.TabIndex = 6
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellidos
        '
        Me.LblApellidos.AutoSize = True
        Me.LblApellidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellidos.Location = New System.Drawing.Point(251, 0)
        Me.LblApellidos.Name = "LblApellidos"
        Me.LblApellidos.Size = New System.Drawing.Size(242, 27)
        Me.LblApellidos.TabIndex = 8
        Me.LblApellidos.Text = "Apellidos o razón social"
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
        Me.TxtNif.Size = New System.Drawing.Size(118, 20)
        Me.TxtNif.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.TxtNif, "Nif del Declarado si es NIF asignado en España")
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
        Me.TxtNombre.Location = New System.Drawing.Point(127, 30)
        Me.TxtNombre.MaxLength = 20
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(118, 20)
        Me.TxtNombre.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del Declarado")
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
        Me.TxtApellidos.Location = New System.Drawing.Point(251, 30)
        Me.TxtApellidos.MaxLength = 40
        Me.TxtApellidos.Name = "TxtApellidos"
        Me.TxtApellidos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtApellidos.RelatedForm = Nothing
        Me.TxtApellidos.RelatedTable = Nothing
        Me.TxtApellidos.Size = New System.Drawing.Size(242, 20)
        Me.TxtApellidos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtApellidos, "Apellidos o razón social del declarado")
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TxtImporteOperaciones4T, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtImporteOperaciones3T, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtImporteOperaciones2T, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtImporteOperaciones1T, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TxtImporteOperaciones, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LblImporteOperaciones, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblImporteOperaciones1T, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblImporteOperaciones2T, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblImporteOperaciones3T, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblImporteOperaciones4T, 4, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 93)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(722, 54)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'TxtImporteOperaciones4T
        '
        Me.TxtImporteOperaciones4T.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteOperaciones4T.DataBaseField = ""
        Me.TxtImporteOperaciones4T.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteOperaciones4T.Decimals = CType(2, Byte)
        Me.TxtImporteOperaciones4T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteOperaciones4T.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteOperaciones4T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteOperaciones4T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteOperaciones4T.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteOperaciones4T.Location = New System.Drawing.Point(579, 30)
        Me.TxtImporteOperaciones4T.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones4T.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones4T.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteOperaciones4T.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteOperaciones4T.Name = "TxtImporteOperaciones4T"
        Me.TxtImporteOperaciones4T.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteOperaciones4T.Size = New System.Drawing.Size(140, 20)
        Me.TxtImporteOperaciones4T.TabIndex = 4
        Me.TxtImporteOperaciones4T.Text = "0,00"
        Me.TxtImporteOperaciones4T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteOperaciones4T, "Importe correspondiente al cuarto trimestre")
        Me.TxtImporteOperaciones4T.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImporteOperaciones3T
        '
        Me.TxtImporteOperaciones3T.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteOperaciones3T.DataBaseField = ""
        Me.TxtImporteOperaciones3T.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteOperaciones3T.Decimals = CType(2, Byte)
        Me.TxtImporteOperaciones3T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteOperaciones3T.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteOperaciones3T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteOperaciones3T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteOperaciones3T.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteOperaciones3T.Location = New System.Drawing.Point(435, 30)
        Me.TxtImporteOperaciones3T.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones3T.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones3T.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteOperaciones3T.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteOperaciones3T.Name = "TxtImporteOperaciones3T"
        Me.TxtImporteOperaciones3T.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteOperaciones3T.Size = New System.Drawing.Size(138, 20)
        Me.TxtImporteOperaciones3T.TabIndex = 3
        Me.TxtImporteOperaciones3T.Text = "0,00"
        Me.TxtImporteOperaciones3T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteOperaciones3T, "Importe correspondiente al tercer trimestre")
        Me.TxtImporteOperaciones3T.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImporteOperaciones2T
        '
        Me.TxtImporteOperaciones2T.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteOperaciones2T.DataBaseField = ""
        Me.TxtImporteOperaciones2T.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteOperaciones2T.Decimals = CType(2, Byte)
        Me.TxtImporteOperaciones2T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteOperaciones2T.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteOperaciones2T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteOperaciones2T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteOperaciones2T.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteOperaciones2T.Location = New System.Drawing.Point(291, 30)
        Me.TxtImporteOperaciones2T.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones2T.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones2T.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteOperaciones2T.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteOperaciones2T.Name = "TxtImporteOperaciones2T"
        Me.TxtImporteOperaciones2T.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteOperaciones2T.Size = New System.Drawing.Size(138, 20)
        Me.TxtImporteOperaciones2T.TabIndex = 2
        Me.TxtImporteOperaciones2T.Text = "0,00"
        Me.TxtImporteOperaciones2T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteOperaciones2T, "Importe correspondiente al segundo trimestre")
        Me.TxtImporteOperaciones2T.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImporteOperaciones1T
        '
        Me.TxtImporteOperaciones1T.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteOperaciones1T.DataBaseField = ""
        Me.TxtImporteOperaciones1T.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteOperaciones1T.Decimals = CType(2, Byte)
        Me.TxtImporteOperaciones1T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteOperaciones1T.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteOperaciones1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteOperaciones1T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteOperaciones1T.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteOperaciones1T.Location = New System.Drawing.Point(147, 30)
        Me.TxtImporteOperaciones1T.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones1T.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones1T.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteOperaciones1T.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteOperaciones1T.Name = "TxtImporteOperaciones1T"
        Me.TxtImporteOperaciones1T.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteOperaciones1T.Size = New System.Drawing.Size(138, 20)
        Me.TxtImporteOperaciones1T.TabIndex = 1
        Me.TxtImporteOperaciones1T.Text = "0,00"
        Me.TxtImporteOperaciones1T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteOperaciones1T, "Importe correspondiente al primer trimestre")
        Me.TxtImporteOperaciones1T.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImporteOperaciones
        '
        Me.TxtImporteOperaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TxtImporteOperaciones.DataBaseField = ""
        Me.TxtImporteOperaciones.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteOperaciones.Decimals = CType(2, Byte)
        Me.TxtImporteOperaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteOperaciones.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteOperaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteOperaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteOperaciones.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteOperaciones.Location = New System.Drawing.Point(3, 30)
        Me.TxtImporteOperaciones.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteOperaciones.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteOperaciones.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteOperaciones.Name = "TxtImporteOperaciones"
        Me.TxtImporteOperaciones.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteOperaciones.Size = New System.Drawing.Size(138, 20)
        Me.TxtImporteOperaciones.TabIndex = 0
        Me.TxtImporteOperaciones.Text = "0,00"
        Me.TxtImporteOperaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteOperaciones, "Importe anual de las operaciones")
        Me.TxtImporteOperaciones.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImporteOperaciones
        '
        Me.LblImporteOperaciones.AutoSize = True
        Me.LblImporteOperaciones.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteOperaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteOperaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteOperaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteOperaciones.Location = New System.Drawing.Point(1, 1)
        Me.LblImporteOperaciones.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteOperaciones.Name = "LblImporteOperaciones"
        Me.LblImporteOperaciones.Size = New System.Drawing.Size(142, 25)
        Me.LblImporteOperaciones.TabIndex = 5
        Me.LblImporteOperaciones.Text = "Importe Operaciones"
        Me.LblImporteOperaciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteOperaciones.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteOperaciones, "Importe Total de Operaciones")
        '
        'LblImporteOperaciones1T
        '
        Me.LblImporteOperaciones1T.AutoSize = True
        Me.LblImporteOperaciones1T.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteOperaciones1T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteOperaciones1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteOperaciones1T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteOperaciones1T.Location = New System.Drawing.Point(145, 1)
        Me.LblImporteOperaciones1T.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteOperaciones1T.Name = "LblImporteOperaciones1T"
        Me.LblImporteOperaciones1T.Size = New System.Drawing.Size(142, 25)
        Me.LblImporteOperaciones1T.TabIndex = 6
        Me.LblImporteOperaciones1T.Text = "1 Trimestre"
        Me.LblImporteOperaciones1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteOperaciones1T.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteOperaciones1T, "Importe Operaciones del Primer Trimestre")
        '
        'LblImporteOperaciones2T
        '
        Me.LblImporteOperaciones2T.AutoSize = True
        Me.LblImporteOperaciones2T.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteOperaciones2T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteOperaciones2T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteOperaciones2T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteOperaciones2T.Location = New System.Drawing.Point(289, 1)
        Me.LblImporteOperaciones2T.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteOperaciones2T.Name = "LblImporteOperaciones2T"
        Me.LblImporteOperaciones2T.Size = New System.Drawing.Size(142, 25)
        Me.LblImporteOperaciones2T.TabIndex = 7
        Me.LblImporteOperaciones2T.Text = "2 Trimestre"
        Me.LblImporteOperaciones2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteOperaciones2T.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteOperaciones2T, "Importe Operaciones del Primer Trimestre")
        '
        'LblImporteOperaciones3T
        '
        Me.LblImporteOperaciones3T.AutoSize = True
        Me.LblImporteOperaciones3T.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteOperaciones3T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteOperaciones3T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteOperaciones3T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteOperaciones3T.Location = New System.Drawing.Point(433, 1)
        Me.LblImporteOperaciones3T.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteOperaciones3T.Name = "LblImporteOperaciones3T"
        Me.LblImporteOperaciones3T.Size = New System.Drawing.Size(142, 25)
        Me.LblImporteOperaciones3T.TabIndex = 8
        Me.LblImporteOperaciones3T.Text = "3 Trimestre"
        Me.LblImporteOperaciones3T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteOperaciones3T.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteOperaciones3T, "Importe Operaciones del Tercer Trimestre")
        '
        'LblImporteOperaciones4T
        '
        Me.LblImporteOperaciones4T.AutoSize = True
        Me.LblImporteOperaciones4T.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteOperaciones4T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteOperaciones4T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteOperaciones4T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteOperaciones4T.Location = New System.Drawing.Point(577, 1)
        Me.LblImporteOperaciones4T.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteOperaciones4T.Name = "LblImporteOperaciones4T"
        Me.LblImporteOperaciones4T.Size = New System.Drawing.Size(144, 25)
        Me.LblImporteOperaciones4T.TabIndex = 9
        Me.LblImporteOperaciones4T.Text = "4 Trimestre"
        Me.LblImporteOperaciones4T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteOperaciones4T.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteOperaciones4T, "Importe Operaciones del cuarto Trimestre")
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.TableLayoutPanel5.ColumnCount = 5
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.TxtImporteInmueble4T, 4, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TxtImporteInmueble3T, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TxtImporteInmueble2T, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TxtImporteInmueble1T, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TxtImporteInmueble, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.LblImporteInmuebles, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LblImporteInmuebles1T, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LblImporteInmuebles2T, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LblImporteInmuebles3T, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LblImporteInmuebles4T, 4, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 153)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(722, 54)
        Me.TableLayoutPanel5.TabIndex = 3
        '
        'TxtImporteInmueble4T
        '
        Me.TxtImporteInmueble4T.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteInmueble4T.DataBaseField = ""
        Me.TxtImporteInmueble4T.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteInmueble4T.Decimals = CType(2, Byte)
        Me.TxtImporteInmueble4T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteInmueble4T.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteInmueble4T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteInmueble4T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteInmueble4T.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteInmueble4T.Location = New System.Drawing.Point(579, 30)
        Me.TxtImporteInmueble4T.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble4T.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble4T.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteInmueble4T.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteInmueble4T.Name = "TxtImporteInmueble4T"
        Me.TxtImporteInmueble4T.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteInmueble4T.Size = New System.Drawing.Size(140, 20)
        Me.TxtImporteInmueble4T.TabIndex = 4
        Me.TxtImporteInmueble4T.Text = "0,00"
        Me.TxtImporteInmueble4T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteInmueble4T, "Importe cuarto trimestre  percibido por transmisiones de inmuebles" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sujetas a iva")
        Me.TxtImporteInmueble4T.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImporteInmueble3T
        '
        Me.TxtImporteInmueble3T.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteInmueble3T.DataBaseField = ""
        Me.TxtImporteInmueble3T.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteInmueble3T.Decimals = CType(2, Byte)
        Me.TxtImporteInmueble3T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteInmueble3T.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteInmueble3T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteInmueble3T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteInmueble3T.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteInmueble3T.Location = New System.Drawing.Point(435, 30)
        Me.TxtImporteInmueble3T.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble3T.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble3T.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteInmueble3T.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteInmueble3T.Name = "TxtImporteInmueble3T"
        Me.TxtImporteInmueble3T.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteInmueble3T.Size = New System.Drawing.Size(138, 20)
        Me.TxtImporteInmueble3T.TabIndex = 3
        Me.TxtImporteInmueble3T.Text = "0,00"
        Me.TxtImporteInmueble3T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteInmueble3T, "Importe tercer trimestre  percibido por transmisiones de inmuebles" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sujetas a iva")
        Me.TxtImporteInmueble3T.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImporteInmueble2T
        '
        Me.TxtImporteInmueble2T.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteInmueble2T.DataBaseField = ""
        Me.TxtImporteInmueble2T.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteInmueble2T.Decimals = CType(2, Byte)
        Me.TxtImporteInmueble2T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteInmueble2T.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteInmueble2T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteInmueble2T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteInmueble2T.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteInmueble2T.Location = New System.Drawing.Point(291, 30)
        Me.TxtImporteInmueble2T.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble2T.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble2T.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteInmueble2T.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteInmueble2T.Name = "TxtImporteInmueble2T"
        Me.TxtImporteInmueble2T.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteInmueble2T.Size = New System.Drawing.Size(138, 20)
        Me.TxtImporteInmueble2T.TabIndex = 2
        Me.TxtImporteInmueble2T.Text = "0,00"
        Me.TxtImporteInmueble2T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteInmueble2T, "Importe segundo trimestre  percibido por transmisiones de inmuebles" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sujetas a iva")
        Me.TxtImporteInmueble2T.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImporteInmueble1T
        '
        Me.TxtImporteInmueble1T.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteInmueble1T.DataBaseField = ""
        Me.TxtImporteInmueble1T.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteInmueble1T.Decimals = CType(2, Byte)
        Me.TxtImporteInmueble1T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteInmueble1T.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteInmueble1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteInmueble1T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteInmueble1T.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteInmueble1T.Location = New System.Drawing.Point(147, 30)
        Me.TxtImporteInmueble1T.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble1T.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble1T.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteInmueble1T.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteInmueble1T.Name = "TxtImporteInmueble1T"
        Me.TxtImporteInmueble1T.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteInmueble1T.Size = New System.Drawing.Size(138, 20)
        Me.TxtImporteInmueble1T.TabIndex = 1
        Me.TxtImporteInmueble1T.Text = "0,00"
        Me.TxtImporteInmueble1T.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteInmueble1T, "Importe primer trimestre  percibido por transmisiones de inmuebles" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sujetas a iva")
        Me.TxtImporteInmueble1T.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImporteInmueble
        '
        Me.TxtImporteInmueble.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteInmueble.DataBaseField = ""
        Me.TxtImporteInmueble.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteInmueble.Decimals = CType(2, Byte)
        Me.TxtImporteInmueble.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteInmueble.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteInmueble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteInmueble.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteInmueble.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteInmueble.Location = New System.Drawing.Point(3, 30)
        Me.TxtImporteInmueble.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteInmueble.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteInmueble.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteInmueble.Name = "TxtImporteInmueble"
        Me.TxtImporteInmueble.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteInmueble.Size = New System.Drawing.Size(138, 20)
        Me.TxtImporteInmueble.TabIndex = 0
        Me.TxtImporteInmueble.Text = "0,00"
        Me.TxtImporteInmueble.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteInmueble, "Importe anual percibido por transmisiones de inmuebles sujetas a iva")
        Me.TxtImporteInmueble.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImporteInmuebles
        '
        Me.LblImporteInmuebles.AutoSize = True
        Me.LblImporteInmuebles.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteInmuebles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteInmuebles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteInmuebles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteInmuebles.Location = New System.Drawing.Point(1, 1)
        Me.LblImporteInmuebles.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteInmuebles.Name = "LblImporteInmuebles"
        Me.LblImporteInmuebles.Size = New System.Drawing.Size(142, 25)
        Me.LblImporteInmuebles.TabIndex = 5
        Me.LblImporteInmuebles.Text = "Importe Inmuebles"
        Me.LblImporteInmuebles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteInmuebles.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteInmuebles, "Importe Total de Inmuebles")
        '
        'LblImporteInmuebles1T
        '
        Me.LblImporteInmuebles1T.AutoSize = True
        Me.LblImporteInmuebles1T.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteInmuebles1T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteInmuebles1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteInmuebles1T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteInmuebles1T.Location = New System.Drawing.Point(145, 1)
        Me.LblImporteInmuebles1T.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteInmuebles1T.Name = "LblImporteInmuebles1T"
        Me.LblImporteInmuebles1T.Size = New System.Drawing.Size(142, 25)
        Me.LblImporteInmuebles1T.TabIndex = 6
        Me.LblImporteInmuebles1T.Text = "1 Trimestre"
        Me.LblImporteInmuebles1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteInmuebles1T.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteInmuebles1T, "Importe Inmuebles del primer trimestre")
        '
        'LblImporteInmuebles2T
        '
        Me.LblImporteInmuebles2T.AutoSize = True
        Me.LblImporteInmuebles2T.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteInmuebles2T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteInmuebles2T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteInmuebles2T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteInmuebles2T.Location = New System.Drawing.Point(289, 1)
        Me.LblImporteInmuebles2T.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteInmuebles2T.Name = "LblImporteInmuebles2T"
        Me.LblImporteInmuebles2T.Size = New System.Drawing.Size(142, 25)
        Me.LblImporteInmuebles2T.TabIndex = 7
        Me.LblImporteInmuebles2T.Text = "2 Trimestre"
        Me.LblImporteInmuebles2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteInmuebles2T.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteInmuebles2T, "Importe Inmuebles del Segundo trimestre")
        '
        'LblImporteInmuebles3T
        '
        Me.LblImporteInmuebles3T.AutoSize = True
        Me.LblImporteInmuebles3T.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteInmuebles3T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteInmuebles3T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteInmuebles3T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteInmuebles3T.Location = New System.Drawing.Point(433, 1)
        Me.LblImporteInmuebles3T.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteInmuebles3T.Name = "LblImporteInmuebles3T"
        Me.LblImporteInmuebles3T.Size = New System.Drawing.Size(142, 25)
        Me.LblImporteInmuebles3T.TabIndex = 8
        Me.LblImporteInmuebles3T.Text = "3 Trimestre"
        Me.LblImporteInmuebles3T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteInmuebles3T.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteInmuebles3T, "Importe Inmuebles del tercer trimestre")
        '
        'LblImporteInmuebles4T
        '
        Me.LblImporteInmuebles4T.AutoSize = True
        Me.LblImporteInmuebles4T.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteInmuebles4T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteInmuebles4T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteInmuebles4T.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteInmuebles4T.Location = New System.Drawing.Point(577, 1)
        Me.LblImporteInmuebles4T.Margin = New System.Windows.Forms.Padding(1)
        Me.LblImporteInmuebles4T.Name = "LblImporteInmuebles4T"
        Me.LblImporteInmuebles4T.Size = New System.Drawing.Size(144, 25)
        Me.LblImporteInmuebles4T.TabIndex = 9
        Me.LblImporteInmuebles4T.Text = "4 Trimestre"
        Me.LblImporteInmuebles4T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporteInmuebles4T.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.LblImporteInmuebles4T, "Importe Inmuebles del cuarto trimestre")
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel6.ColumnCount = 5
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TxtImporteMetalico, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label14, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label15, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TxtEjercicioMetalico, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 213)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(722, 54)
        Me.TableLayoutPanel6.TabIndex = 4
        '
        'TxtImporteMetalico
        '
        Me.TxtImporteMetalico.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteMetalico.DataBaseField = ""
        Me.TxtImporteMetalico.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteMetalico.Decimals = CType(2, Byte)
        Me.TxtImporteMetalico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteMetalico.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteMetalico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteMetalico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteMetalico.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteMetalico.Location = New System.Drawing.Point(147, 30)
        Me.TxtImporteMetalico.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImporteMetalico.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteMetalico.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteMetalico.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteMetalico.Name = "TxtImporteMetalico"
        Me.TxtImporteMetalico.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteMetalico.Size = New System.Drawing.Size(138, 20)
        Me.TxtImporteMetalico.TabIndex = 1
        Me.TxtImporteMetalico.Text = "0,00"
        Me.TxtImporteMetalico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteMetalico, "Importe superior a 6.000 euros que se hubieran percibido en metálico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (moneda o billetes de curso legal) ")
        Me.TxtImporteMetalico.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(147, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(138, 27)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Importe Metalico"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(138, 27)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Ejercicio Metalico"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicioMetalico
        '
        Me.TxtEjercicioMetalico.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEjercicioMetalico.DataBaseField = ""
        Me.TxtEjercicioMetalico.DataBaseValue = New Decimal(New Integer() {2010, 0, 0, 0})
        Me.TxtEjercicioMetalico.Decimals = CType(0, Byte)
        Me.TxtEjercicioMetalico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicioMetalico.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicioMetalico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicioMetalico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicioMetalico.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtEjercicioMetalico.Location = New System.Drawing.Point(3, 30)
        Me.TxtEjercicioMetalico.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicioMetalico.Maxvalue = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.TxtEjercicioMetalico.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicioMetalico.MinValue = New Decimal(New Integer() {2010, 0, 0, 0})
        Me.TxtEjercicioMetalico.Name = "TxtEjercicioMetalico"
        Me.TxtEjercicioMetalico.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtEjercicioMetalico.Size = New System.Drawing.Size(138, 20)
        Me.TxtEjercicioMetalico.TabIndex = 0
        Me.TxtEjercicioMetalico.Text = "2.010"
        Me.TxtEjercicioMetalico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicioMetalico, "Se  consignarán  las  cuatro  cifras  del  ejercicio  en  el  que  se  hubieran  dec" &
        "larado  las  operaciones  que  dan  origen  al  cobro  en metálico por importe su" &
        "perior a 6.000 euros ")
        Me.TxtEjercicioMetalico.Value = New Decimal(New Integer() {2010, 0, 0, 0})
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.LblCambioPeriodicidad, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.CmbOperacionSeguro, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 273)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(722, 24)
        Me.TableLayoutPanel7.TabIndex = 5
        '
        'LblCambioPeriodicidad
        '
        Me.LblCambioPeriodicidad.AutoSize = True
        Me.LblCambioPeriodicidad.BackColor = System.Drawing.SystemColors.Control
        Me.LblCambioPeriodicidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCambioPeriodicidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCambioPeriodicidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCambioPeriodicidad.Location = New System.Drawing.Point(3, 0)
        Me.LblCambioPeriodicidad.Name = "LblCambioPeriodicidad"
        Me.LblCambioPeriodicidad.Size = New System.Drawing.Size(636, 24)
        Me.LblCambioPeriodicidad.TabIndex = 12
        Me.LblCambioPeriodicidad.Text = "¿Operación de Seguros?"
        Me.LblCambioPeriodicidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbOperacionSeguro
        '
        Me.CmbOperacionSeguro.BackColor = System.Drawing.Color.Empty
        Me.CmbOperacionSeguro.ContentType = Pribeza.WinForms.DbContentType.CTInteger
        Me.CmbOperacionSeguro.DataBaseField = Nothing
        Me.CmbOperacionSeguro.DataBaseValue = -1
        Me.CmbOperacionSeguro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbOperacionSeguro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOperacionSeguro.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbOperacionSeguro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOperacionSeguro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbOperacionSeguro.Items.AddRange(New Object() {"NO", "SI"})
        Me.CmbOperacionSeguro.Location = New System.Drawing.Point(645, 3)
        Me.CmbOperacionSeguro.Name = "CmbOperacionSeguro"
        Me.CmbOperacionSeguro.RelatedForm = Nothing
        Me.CmbOperacionSeguro.Size = New System.Drawing.Size(74, 21)
        Me.CmbOperacionSeguro.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.CmbOperacionSeguro, "Cambio de la periodicidad en una operación anual  de prestación de servicios de s" &
        "eguros." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sólo  en  el  caso  de  cambio  de  la  periodicidad,  se  indicará  la" &
        "  palabra  SI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con lo que el programa hará el desglose de las cantidades que corres" &
        "pondan")
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.CmbArrendamientoLocal, 1, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 303)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(722, 24)
        Me.TableLayoutPanel8.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(636, 24)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "¿Arrendamiento Local Negocio?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbArrendamientoLocal
        '
        Me.CmbArrendamientoLocal.BackColor = System.Drawing.Color.Empty
        Me.CmbArrendamientoLocal.ContentType = Pribeza.WinForms.DbContentType.CTInteger
        Me.CmbArrendamientoLocal.DataBaseField = Nothing
        Me.CmbArrendamientoLocal.DataBaseValue = -1
        Me.CmbArrendamientoLocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbArrendamientoLocal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbArrendamientoLocal.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbArrendamientoLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbArrendamientoLocal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbArrendamientoLocal.Items.AddRange(New Object() {"NO", "SI"})
        Me.CmbArrendamientoLocal.Location = New System.Drawing.Point(645, 3)
        Me.CmbArrendamientoLocal.Name = "CmbArrendamientoLocal"
        Me.CmbArrendamientoLocal.RelatedForm = Nothing
        Me.CmbArrendamientoLocal.Size = New System.Drawing.Size(74, 21)
        Me.CmbArrendamientoLocal.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.CmbArrendamientoLocal, "Cambio  de  la  periodicidad en las operaciones anuales por arrendamiento de loca" &
        "les de negocio." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Sólo  en  el  caso  de  cambio  de  la  periodicidad,  se  indicar" &
        "á  la palabra SI con lo que el programa hará el desglose de las cantidades que co" &
        "rrespondan")
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TxtImporteCriterioCaja, 2, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label17, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.CmbCriterioCaja, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 333)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(722, 54)
        Me.TableLayoutPanel9.TabIndex = 7
        '
        'TxtImporteCriterioCaja
        '
        Me.TxtImporteCriterioCaja.BackColor = System.Drawing.SystemColors.Window
        Me.TxtImporteCriterioCaja.DataBaseField = ""
        Me.TxtImporteCriterioCaja.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteCriterioCaja.Decimals = CType(2, Byte)
        Me.TxtImporteCriterioCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteCriterioCaja.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteCriterioCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteCriterioCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteCriterioCaja.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImporteCriterioCaja.Location = New System.Drawing.Point(580, 30)
        Me.TxtImporteCriterioCaja.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImporteCriterioCaja.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporteCriterioCaja.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteCriterioCaja.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporteCriterioCaja.Name = "TxtImporteCriterioCaja"
        Me.TxtImporteCriterioCaja.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtImporteCriterioCaja.Size = New System.Drawing.Size(139, 20)
        Me.TxtImporteCriterioCaja.TabIndex = 1
        Me.TxtImporteCriterioCaja.Text = "0,00"
        Me.TxtImporteCriterioCaja.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteCriterioCaja, "Importe Anual de las operaciones devengadas conforme al criterio de caja del iva")
        Me.TxtImporteCriterioCaja.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(580, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(139, 27)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Importe Criterio Caja"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbCriterioCaja
        '
        Me.CmbCriterioCaja.BackColor = System.Drawing.Color.Empty
        Me.CmbCriterioCaja.ContentType = Pribeza.WinForms.DbContentType.CTInteger
        Me.CmbCriterioCaja.DataBaseField = Nothing
        Me.CmbCriterioCaja.DataBaseValue = -1
        Me.CmbCriterioCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbCriterioCaja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCriterioCaja.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbCriterioCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCriterioCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbCriterioCaja.Items.AddRange(New Object() {"NO", "SI"})
        Me.CmbCriterioCaja.Location = New System.Drawing.Point(508, 3)
        Me.CmbCriterioCaja.Name = "CmbCriterioCaja"
        Me.CmbCriterioCaja.RelatedForm = Nothing
        Me.CmbCriterioCaja.Size = New System.Drawing.Size(66, 21)
        Me.CmbCriterioCaja.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.CmbCriterioCaja, "Operaciones a las que sea de aplicación el régimen especial del criterio de caja " &
        "del Impuesto," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " sobre  el  Valor  Añadido,  debiendo  consignarlas  separadamente del res" &
        "to. ")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(499, 27)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "¿Operación de Criterio de Caja?"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.CmbInvSujPas, 1, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 393)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(722, 24)
        Me.TableLayoutPanel10.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(636, 24)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "¿Inversión del sujeto Pasivo?"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbInvSujPas
        '
        Me.CmbInvSujPas.BackColor = System.Drawing.Color.Empty
        Me.CmbInvSujPas.ContentType = Pribeza.WinForms.DbContentType.CTInteger
        Me.CmbInvSujPas.DataBaseField = Nothing
        Me.CmbInvSujPas.DataBaseValue = -1
        Me.CmbInvSujPas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbInvSujPas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbInvSujPas.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbInvSujPas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbInvSujPas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbInvSujPas.Items.AddRange(New Object() {"NO", "SI"})
        Me.CmbInvSujPas.Location = New System.Drawing.Point(645, 3)
        Me.CmbInvSujPas.Name = "CmbInvSujPas"
        Me.CmbInvSujPas.RelatedForm = Nothing
        Me.CmbInvSujPas.Size = New System.Drawing.Size(74, 21)
        Me.CmbInvSujPas.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.CmbInvSujPas, "Indicar la palabra SI en caso de operaciones sujetas por la inversión de sujeto p" &
        "asivo (obligado)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  por  IVA,  en  cuya  virtud  resulta  obligado  a  realizar  la canti" &
        "dad  devengada  a  la  Hacienda  Pública.")
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label18, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.CmbDepositoAduanero, 1, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 423)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(722, 24)
        Me.TableLayoutPanel11.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(636, 24)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "¿Deposito Aduanero?"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbDepositoAduanero
        '
        Me.CmbDepositoAduanero.BackColor = System.Drawing.Color.Empty
        Me.CmbDepositoAduanero.ContentType = Pribeza.WinForms.DbContentType.CTInteger
        Me.CmbDepositoAduanero.DataBaseField = Nothing
        Me.CmbDepositoAduanero.DataBaseValue = -1
        Me.CmbDepositoAduanero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbDepositoAduanero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDepositoAduanero.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbDepositoAduanero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDepositoAduanero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbDepositoAduanero.Items.AddRange(New Object() {"NO", "SI"})
        Me.CmbDepositoAduanero.Location = New System.Drawing.Point(645, 3)
        Me.CmbDepositoAduanero.Name = "CmbDepositoAduanero"
        Me.CmbDepositoAduanero.RelatedForm = Nothing
        Me.CmbDepositoAduanero.Size = New System.Drawing.Size(74, 21)
        Me.CmbDepositoAduanero.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.CmbDepositoAduanero, "Regimen  de  Deposito  Aduanero" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Indicar la palabra SI en caso de operaciones realizadas en dich" &
        "o régimen por terceros a nombre de un sujeto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pasivo acogido al citado régimen.")
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 3
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.CmdAccept, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.CmdCancel, 2, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 454)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(722, 34)
        Me.TableLayoutPanel12.TabIndex = 10
        '
        'DlgDatosOperadores347
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 491)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDatosOperadores347"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos identificativos de Operación Modelo 347"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblEjercicio As Windows.BaseControls.Label
    Friend WithEvents TxtEjercicio As Windows.BaseControls.NumericTextBox
    Friend WithEvents LblNif As Windows.BaseControls.Label
    Friend WithEvents TxtNif As Windows.BaseControls.TextBox
    Friend WithEvents LblNombre As Windows.BaseControls.Label
    Friend WithEvents TxtNombre As Windows.BaseControls.TextBox
    Friend WithEvents LblApellidos As Windows.BaseControls.Label
    Friend WithEvents TxtApellidos As Windows.BaseControls.TextBox
    Friend WithEvents LblCambioPeriodicidad As Windows.BaseControls.Label
    Friend WithEvents CmbOperacionSeguro As Windows.BaseControls.ComboBox
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label2 As Windows.BaseControls.Label
    Friend WithEvents txtCodProvincia As Windows.BaseControls.TextBox
    Friend WithEvents CmbArrendamientoLocal As Windows.BaseControls.ComboBox
    Friend WithEvents Label1 As Windows.BaseControls.Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents LblModelo349 As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TxtImporteOperaciones As Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporteOperaciones4T As Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporteOperaciones3T As Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporteOperaciones2T As Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporteOperaciones1T As Windows.BaseControls.NumericTextBox
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents Label18 As Windows.BaseControls.Label
    Friend WithEvents CmbDepositoAduanero As Windows.BaseControls.ComboBox
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents Label16 As Windows.BaseControls.Label
    Friend WithEvents CmbInvSujPas As Windows.BaseControls.ComboBox
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents TxtImporteMetalico As Windows.BaseControls.NumericTextBox
    Friend WithEvents Label14 As Windows.BaseControls.Label
    Friend WithEvents Label15 As Windows.BaseControls.Label
    Friend WithEvents TxtEjercicioMetalico As Windows.BaseControls.NumericTextBox
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents TxtImporteInmueble4T As Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporteInmueble3T As Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporteInmueble2T As Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporteInmueble1T As Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtImporteInmueble As Windows.BaseControls.NumericTextBox
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents TxtImporteCriterioCaja As Windows.BaseControls.NumericTextBox
    Friend WithEvents Label17 As Windows.BaseControls.Label
    Friend WithEvents CmbCriterioCaja As Windows.BaseControls.ComboBox
    Friend WithEvents Label13 As Windows.BaseControls.Label
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents TxtNifComunitario As Windows.BaseControls.TextBox
    Friend WithEvents Label19 As Windows.BaseControls.Label
    Friend WithEvents MainToolTip As ToolTip
    Friend WithEvents LblImporteOperaciones As Windows.BaseControls.Label
    Friend WithEvents LblImporteOperaciones1T As Windows.BaseControls.Label
    Friend WithEvents LblImporteOperaciones2T As Windows.BaseControls.Label
    Friend WithEvents LblImporteOperaciones3T As Windows.BaseControls.Label
    Friend WithEvents LblImporteOperaciones4T As Windows.BaseControls.Label
    Friend WithEvents LblImporteInmuebles As Windows.BaseControls.Label
    Friend WithEvents LblImporteInmuebles1T As Windows.BaseControls.Label
    Friend WithEvents LblImporteInmuebles2T As Windows.BaseControls.Label
    Friend WithEvents LblImporteInmuebles3T As Windows.BaseControls.Label
    Friend WithEvents LblImporteInmuebles4T As Windows.BaseControls.Label
End Class
End Namespace
