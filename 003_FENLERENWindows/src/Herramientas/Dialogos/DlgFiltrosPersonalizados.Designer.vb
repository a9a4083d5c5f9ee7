Namespace Herramientas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DlgFiltrosPersonalizados
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgFiltrosPersonalizados))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ChkAutoFill = New System.Windows.Forms.CheckBox()
        Me.TxtPosicion = New Pribeza.WinForms.NumericUpdown()
        Me.CmbCampoFiltro = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbTipoFiltro = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbCondicion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblValorPorDefecto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtValorPorDefecto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.DateValorPorDefecto = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.NumValorPorDefecto = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.CmbValorPorDefecto = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTextoFiltro = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTextoFiltro = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtLongitud = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtFillingChar = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TlPrincipal = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCmbCampoFiltro = New FENLEREN.Windows.BaseControls.Label()
        Me.TLCampo = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCondicion = New FENLEREN.Windows.BaseControls.Label()
        Me.TLValorPorDefecto = New System.Windows.Forms.TableLayoutPanel()
        Me.LblLongitud = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFillingChar = New FENLEREN.Windows.BaseControls.Label()
        Me.TlResto = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPosicion = New Pribeza.WinForms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdOk = New System.Windows.Forms.Button()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TDetalleFiltros = New FENLEREN.Data.Maestros.Otros.DetalleFiltros()
        CType(Me.TxtPosicion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlPrincipal.SuspendLayout()
        Me.TLCampo.SuspendLayout()
        Me.TLValorPorDefecto.SuspendLayout()
        Me.TlResto.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChkAutoFill
        '
        Me.ChkAutoFill.AutoSize = True
        Me.ChkAutoFill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkAutoFill.Location = New System.Drawing.Point(277, 89)
        Me.ChkAutoFill.Name = "ChkAutoFill"
        Me.ChkAutoFill.Size = New System.Drawing.Size(131, 18)
        Me.ChkAutoFill.TabIndex = 8
        Me.ChkAutoFill.Text = "AutoAjuste"
        Me.ToolTip1.SetToolTip(Me.ChkAutoFill, "Auto Ajusta la longitúd fija del campo al máximo permitido")
        Me.ChkAutoFill.UseVisualStyleBackColor = True
        Me.ChkAutoFill.Visible = False
        '
        'TxtPosicion
        '
        Me.TxtPosicion.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosicion.DataBaseField = ""
        Me.TxtPosicion.DataBaseValue = New Decimal(CType({0, 0, 0, 0}, Integer()))
        Me.TxtPosicion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPosicion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPosicion.Location = New System.Drawing.Point(187, 3)
        Me.TxtPosicion.Name = "TxtPosicion"
        Me.TxtPosicion.Size = New System.Drawing.Size(78, 20)
        Me.TxtPosicion.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.TxtPosicion, "Posición del filtro en la búsqueda")
        Me.TxtPosicion.Visible = False
        '
        'CmbCampoFiltro
        '
        Me.CmbCampoFiltro.BackColor = System.Drawing.Color.Empty
        Me.CmbCampoFiltro.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbCampoFiltro.DataBaseField = Nothing
        Me.CmbCampoFiltro.DataBaseValue = ""
        Me.CmbCampoFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbCampoFiltro.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbCampoFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCampoFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbCampoFiltro.Location = New System.Drawing.Point(3, 3)
        Me.CmbCampoFiltro.Name = "CmbCampoFiltro"
        Me.CmbCampoFiltro.RelatedForm = Nothing
        Me.CmbCampoFiltro.Size = New System.Drawing.Size(268, 21)
        Me.CmbCampoFiltro.Sorted = True
        Me.CmbCampoFiltro.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.CmbCampoFiltro, "Ayuda a seleccionar un Campos de la base de datos.")
        '
        'CmbTipoFiltro
        '
        Me.CmbTipoFiltro.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoFiltro.ContentType = Pribeza.WinForms.DbContentType.ComboBox
        Me.CmbTipoFiltro.DataBaseField = Nothing
        Me.CmbTipoFiltro.DataBaseValue = -1
        Me.CmbTipoFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoFiltro.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoFiltro.Items.AddRange(New Object() {"Texto", "Fecha", "Numérico", "ComboBox"})
        Me.CmbTipoFiltro.Location = New System.Drawing.Point(3, 27)
        Me.CmbTipoFiltro.Name = "CmbTipoFiltro"
        Me.CmbTipoFiltro.RelatedForm = Nothing
        Me.CmbTipoFiltro.Size = New System.Drawing.Size(268, 21)
        Me.CmbTipoFiltro.TabIndex = 1
        Me.CmbTipoFiltro.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CmbTipoFiltro, "Tipo de Filtro.")
        '
        'CmbCondicion
        '
        Me.CmbCondicion.BackColor = System.Drawing.Color.Empty
        Me.CmbCondicion.ContentType = Pribeza.WinForms.DbContentType.ConstantComboBox
        Me.CmbCondicion.DataBaseField = Nothing
        Me.CmbCondicion.DataBaseValue = ""
        Me.CmbCondicion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbCondicion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbCondicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCondicion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbCondicion.Location = New System.Drawing.Point(277, 19)
        Me.CmbCondicion.Name = "CmbCondicion"
        Me.CmbCondicion.RelatedForm = Nothing
        Me.CmbCondicion.Size = New System.Drawing.Size(131, 21)
        Me.CmbCondicion.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.CmbCondicion, "Operador de condición del filtro")
        '
        'LblValorPorDefecto
        '
        Me.LblValorPorDefecto.AutoSize = True
        Me.LblValorPorDefecto.BackColor = System.Drawing.SystemColors.Control
        Me.TlPrincipal.SetColumnSpan(Me.LblValorPorDefecto, 3)
        Me.LblValorPorDefecto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblValorPorDefecto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValorPorDefecto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblValorPorDefecto.Location = New System.Drawing.Point(414, 0)
        Me.LblValorPorDefecto.Name = "LblValorPorDefecto"
        Me.LblValorPorDefecto.Size = New System.Drawing.Size(270, 16)
        Me.LblValorPorDefecto.TabIndex = 4
        Me.LblValorPorDefecto.Text = "Valor por defecto"
        Me.LblValorPorDefecto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LblValorPorDefecto, "Valor por defecto para el filtro")
        '
        'TxtValorPorDefecto
        '
        Me.TxtValorPorDefecto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtValorPorDefecto.DataBaseField = Nothing
        Me.TxtValorPorDefecto.DataBaseValue = ""
        Me.TxtValorPorDefecto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtValorPorDefecto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtValorPorDefecto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtValorPorDefecto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValorPorDefecto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtValorPorDefecto.Location = New System.Drawing.Point(3, 3)
        Me.TxtValorPorDefecto.Name = "TxtValorPorDefecto"
        Me.TxtValorPorDefecto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtValorPorDefecto.RelatedForm = Nothing
        Me.TxtValorPorDefecto.RelatedTable = Nothing
        Me.TxtValorPorDefecto.Size = New System.Drawing.Size(270, 20)
        Me.TxtValorPorDefecto.TabIndex = 0
        Me.TxtValorPorDefecto.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TxtValorPorDefecto, "Valor por defecto para el filtro")
        '
        'DateValorPorDefecto
        '
        Me.DateValorPorDefecto.BackColor = System.Drawing.SystemColors.Window
        Me.DateValorPorDefecto.DataBaseField = Nothing
        Me.DateValorPorDefecto.DateValue = Nothing
        Me.DateValorPorDefecto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateValorPorDefecto.DropDownHeight = 1
        Me.DateValorPorDefecto.FocusedBackColor = System.Drawing.Color.Azure
        Me.DateValorPorDefecto.IntegralHeight = False
        Me.DateValorPorDefecto.Location = New System.Drawing.Point(3, 29)
        Me.DateValorPorDefecto.Name = "DateValorPorDefecto"
        Me.DateValorPorDefecto.Size = New System.Drawing.Size(270, 21)
        Me.DateValorPorDefecto.TabIndex = 1
        Me.DateValorPorDefecto.TabStop = False
        Me.ToolTip1.SetToolTip(Me.DateValorPorDefecto, "Valor por defecto para el filtro")
        Me.DateValorPorDefecto.Visible = False
        '
        'NumValorPorDefecto
        '
        Me.NumValorPorDefecto.BackColor = System.Drawing.SystemColors.Control
        Me.NumValorPorDefecto.DataBaseField = ""
        Me.NumValorPorDefecto.DataBaseValue = Nothing
        Me.NumValorPorDefecto.Decimals = CType(2, Byte)
        Me.NumValorPorDefecto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NumValorPorDefecto.FocusedBackColor = System.Drawing.Color.Azure
        Me.NumValorPorDefecto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumValorPorDefecto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumValorPorDefecto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.NumValorPorDefecto.Location = New System.Drawing.Point(3, 56)
        Me.NumValorPorDefecto.MaxRecommendedValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumValorPorDefecto.Maxvalue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.NumValorPorDefecto.MinRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.NumValorPorDefecto.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.NumValorPorDefecto.Name = "NumValorPorDefecto"
        Me.NumValorPorDefecto.Nullable = True
        Me.NumValorPorDefecto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.NumValorPorDefecto.Size = New System.Drawing.Size(270, 20)
        Me.NumValorPorDefecto.TabIndex = 2
        Me.NumValorPorDefecto.TabStop = False
        Me.NumValorPorDefecto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.NumValorPorDefecto, "Valor por defecto para el filtro")
        Me.NumValorPorDefecto.Value = Nothing
        Me.NumValorPorDefecto.Visible = False
        '
        'CmbValorPorDefecto
        '
        Me.CmbValorPorDefecto.BackColor = System.Drawing.Color.Empty
        Me.CmbValorPorDefecto.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbValorPorDefecto.DataBaseField = Nothing
        Me.CmbValorPorDefecto.DataBaseValue = ""
        Me.CmbValorPorDefecto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbValorPorDefecto.EnableClear = True
        Me.CmbValorPorDefecto.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbValorPorDefecto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbValorPorDefecto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbValorPorDefecto.Location = New System.Drawing.Point(3, 82)
        Me.CmbValorPorDefecto.Name = "CmbValorPorDefecto"
        Me.CmbValorPorDefecto.RelatedForm = Nothing
        Me.CmbValorPorDefecto.Size = New System.Drawing.Size(270, 21)
        Me.CmbValorPorDefecto.TabIndex = 3
        Me.CmbValorPorDefecto.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CmbValorPorDefecto, "Valor por defecto para el ComboBox, todas las entradas serán guardadas")
        Me.CmbValorPorDefecto.Visible = False
        '
        'LblTextoFiltro
        '
        Me.LblTextoFiltro.AutoSize = True
        Me.LblTextoFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextoFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTextoFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTextoFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextoFiltro.Location = New System.Drawing.Point(3, 66)
        Me.LblTextoFiltro.Name = "LblTextoFiltro"
        Me.LblTextoFiltro.Size = New System.Drawing.Size(268, 20)
        Me.LblTextoFiltro.TabIndex = 6
        Me.LblTextoFiltro.Text = "Título:"
        Me.LblTextoFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LblTextoFiltro, "Texto que aparecerá para realizar la búsqueda")
        '
        'TxtTextoFiltro
        '
        Me.TxtTextoFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTextoFiltro.DataBaseField = Nothing
        Me.TxtTextoFiltro.DataBaseValue = ""
        Me.TxtTextoFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTextoFiltro.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTextoFiltro.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTextoFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTextoFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTextoFiltro.IsRequired = True
        Me.TxtTextoFiltro.Location = New System.Drawing.Point(3, 89)
        Me.TxtTextoFiltro.Name = "TxtTextoFiltro"
        Me.TxtTextoFiltro.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTextoFiltro.RelatedForm = Nothing
        Me.TxtTextoFiltro.RelatedTable = Nothing
        Me.TxtTextoFiltro.Size = New System.Drawing.Size(268, 20)
        Me.TxtTextoFiltro.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TxtTextoFiltro, "Texto que se usará en el formulario de búsqueda.")
        '
        'TxtLongitud
        '
        Me.TxtLongitud.BackColor = System.Drawing.SystemColors.Control
        Me.TxtLongitud.DataBaseField = ""
        Me.TxtLongitud.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtLongitud.Decimals = CType(2, Byte)
        Me.TxtLongitud.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLongitud.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtLongitud.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLongitud.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLongitud.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtLongitud.Location = New System.Drawing.Point(414, 89)
        Me.TxtLongitud.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtLongitud.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtLongitud.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtLongitud.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtLongitud.Name = "TxtLongitud"
        Me.TxtLongitud.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtLongitud.Size = New System.Drawing.Size(62, 20)
        Me.TxtLongitud.TabIndex = 9
        Me.TxtLongitud.Text = "0,00"
        Me.TxtLongitud.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtLongitud, "Longitud máxima del campo de texto")
        Me.TxtLongitud.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtLongitud.Visible = False
        '
        'TxtFillingChar
        '
        Me.TxtFillingChar.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFillingChar.DataBaseField = Nothing
        Me.TxtFillingChar.DataBaseValue = ""
        Me.TxtFillingChar.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFillingChar.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFillingChar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFillingChar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFillingChar.Location = New System.Drawing.Point(482, 89)
        Me.TxtFillingChar.Name = "TxtFillingChar"
        Me.TxtFillingChar.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFillingChar.RelatedForm = Nothing
        Me.TxtFillingChar.RelatedTable = Nothing
        Me.TxtFillingChar.Size = New System.Drawing.Size(62, 20)
        Me.TxtFillingChar.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.TxtFillingChar, "Relleno hasta ajustar al máximo")
        Me.TxtFillingChar.Visible = False
        '
        'TlPrincipal
        '
        Me.TlPrincipal.ColumnCount = 5
        Me.TlPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TlPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TlPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TlPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TlPrincipal.Controls.Add(Me.LblCmbCampoFiltro, 0, 0)
        Me.TlPrincipal.Controls.Add(Me.TLCampo, 0, 1)
        Me.TlPrincipal.Controls.Add(Me.LblCondicion, 1, 0)
        Me.TlPrincipal.Controls.Add(Me.CmbCondicion, 1, 1)
        Me.TlPrincipal.Controls.Add(Me.LblValorPorDefecto, 2, 0)
        Me.TlPrincipal.Controls.Add(Me.TLValorPorDefecto, 2, 1)
        Me.TlPrincipal.Controls.Add(Me.LblTextoFiltro, 0, 2)
        Me.TlPrincipal.Controls.Add(Me.TxtTextoFiltro, 0, 3)
        Me.TlPrincipal.Controls.Add(Me.ChkAutoFill, 1, 3)
        Me.TlPrincipal.Controls.Add(Me.LblLongitud, 2, 2)
        Me.TlPrincipal.Controls.Add(Me.TxtLongitud, 2, 3)
        Me.TlPrincipal.Controls.Add(Me.LblFillingChar, 3, 2)
        Me.TlPrincipal.Controls.Add(Me.TxtFillingChar, 3, 3)
        Me.TlPrincipal.Controls.Add(Me.TlResto, 0, 4)
        Me.TlPrincipal.Controls.Add(Me.TableLayoutPanel1, 2, 4)
        Me.TlPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.TlPrincipal.Name = "TlPrincipal"
        Me.TlPrincipal.RowCount = 5
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TlPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlPrincipal.Size = New System.Drawing.Size(687, 140)
        Me.TlPrincipal.TabIndex = 0
        '
        'LblCmbCampoFiltro
        '
        Me.LblCmbCampoFiltro.AutoSize = True
        Me.LblCmbCampoFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.LblCmbCampoFiltro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCmbCampoFiltro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCmbCampoFiltro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCmbCampoFiltro.Location = New System.Drawing.Point(3, 0)
        Me.LblCmbCampoFiltro.Name = "LblCmbCampoFiltro"
        Me.LblCmbCampoFiltro.Size = New System.Drawing.Size(268, 16)
        Me.LblCmbCampoFiltro.TabIndex = 0
        Me.LblCmbCampoFiltro.Text = "Campo de la base de datos"
        Me.LblCmbCampoFiltro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TLCampo
        '
        Me.TLCampo.ColumnCount = 1
        Me.TLCampo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLCampo.Controls.Add(Me.CmbCampoFiltro, 0, 0)
        Me.TLCampo.Controls.Add(Me.CmbTipoFiltro, 0, 1)
        Me.TLCampo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLCampo.Location = New System.Drawing.Point(0, 16)
        Me.TLCampo.Margin = New System.Windows.Forms.Padding(0)
        Me.TLCampo.Name = "TLCampo"
        Me.TLCampo.RowCount = 2
        Me.TLCampo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TLCampo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TLCampo.Size = New System.Drawing.Size(274, 50)
        Me.TLCampo.TabIndex = 1
        '
        'LblCondicion
        '
        Me.LblCondicion.AutoSize = True
        Me.LblCondicion.BackColor = System.Drawing.SystemColors.Control
        Me.LblCondicion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCondicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCondicion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCondicion.Location = New System.Drawing.Point(277, 0)
        Me.LblCondicion.Name = "LblCondicion"
        Me.LblCondicion.Size = New System.Drawing.Size(131, 16)
        Me.LblCondicion.TabIndex = 2
        Me.LblCondicion.Text = "Operador"
        Me.LblCondicion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TLValorPorDefecto
        '
        Me.TLValorPorDefecto.ColumnCount = 1
        Me.TlPrincipal.SetColumnSpan(Me.TLValorPorDefecto, 3)
        Me.TLValorPorDefecto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLValorPorDefecto.Controls.Add(Me.TxtValorPorDefecto, 0, 0)
        Me.TLValorPorDefecto.Controls.Add(Me.DateValorPorDefecto, 0, 1)
        Me.TLValorPorDefecto.Controls.Add(Me.NumValorPorDefecto, 0, 2)
        Me.TLValorPorDefecto.Controls.Add(Me.CmbValorPorDefecto, 0, 3)
        Me.TLValorPorDefecto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLValorPorDefecto.Location = New System.Drawing.Point(411, 16)
        Me.TLValorPorDefecto.Margin = New System.Windows.Forms.Padding(0)
        Me.TLValorPorDefecto.Name = "TLValorPorDefecto"
        Me.TLValorPorDefecto.RowCount = 4
        Me.TLValorPorDefecto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLValorPorDefecto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLValorPorDefecto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLValorPorDefecto.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLValorPorDefecto.Size = New System.Drawing.Size(276, 50)
        Me.TLValorPorDefecto.TabIndex = 5
        '
        'LblLongitud
        '
        Me.LblLongitud.AutoSize = True
        Me.LblLongitud.BackColor = System.Drawing.SystemColors.Control
        Me.LblLongitud.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLongitud.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLongitud.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLongitud.Location = New System.Drawing.Point(414, 66)
        Me.LblLongitud.Name = "LblLongitud"
        Me.LblLongitud.Size = New System.Drawing.Size(62, 20)
        Me.LblLongitud.TabIndex = 9
        Me.LblLongitud.Text = "Longitud Máxima"
        Me.LblLongitud.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblLongitud.Visible = False
        '
        'LblFillingChar
        '
        Me.LblFillingChar.AutoSize = True
        Me.LblFillingChar.BackColor = System.Drawing.SystemColors.Control
        Me.LblFillingChar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFillingChar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFillingChar.Location = New System.Drawing.Point(482, 66)
        Me.LblFillingChar.Name = "LblFillingChar"
        Me.LblFillingChar.Size = New System.Drawing.Size(50, 20)
        Me.LblFillingChar.TabIndex = 10
        Me.LblFillingChar.Text = "Carácter Relleno"
        Me.LblFillingChar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblFillingChar.Visible = False
        '
        'TlResto
        '
        Me.TlResto.ColumnCount = 3
        Me.TlResto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlResto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TlResto.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlResto.Controls.Add(Me.TxtPosicion, 2, 0)
        Me.TlResto.Controls.Add(Me.LblPosicion, 1, 0)
        Me.TlResto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlResto.Location = New System.Drawing.Point(3, 113)
        Me.TlResto.Name = "TlResto"
        Me.TlResto.RowCount = 1
        Me.TlResto.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlResto.Size = New System.Drawing.Size(268, 24)
        Me.TlResto.TabIndex = 12
        '
        'LblPosicion
        '
        Me.LblPosicion.AutoSize = True
        Me.LblPosicion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPosicion.Location = New System.Drawing.Point(87, 0)
        Me.LblPosicion.Name = "LblPosicion"
        Me.LblPosicion.Size = New System.Drawing.Size(94, 24)
        Me.LblPosicion.TabIndex = 19
        Me.LblPosicion.Text = "Posición:"
        Me.LblPosicion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblPosicion.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TlPrincipal.SetColumnSpan(Me.TableLayoutPanel1, 3)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmdCancel, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmdOk, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(414, 113)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(270, 24)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'CmdCancel
        '
        Me.CmdCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCancel.Location = New System.Drawing.Point(170, 0)
        Me.CmdCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(100, 24)
        Me.CmdCancel.TabIndex = 6
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdOk
        '
        Me.CmdOk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdOk.Location = New System.Drawing.Point(70, 0)
        Me.CmdOk.Margin = New System.Windows.Forms.Padding(0)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(100, 24)
        Me.CmdOk.TabIndex = 5
        Me.CmdOk.Text = "Aceptar"
        Me.CmdOk.UseVisualStyleBackColor = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'TDetalleFiltros
        '
        Me.TDetalleFiltros.MaxIdLenght = CType(10, Byte)
        Me.TDetalleFiltros.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleFiltros.TableName = "DetalleFiltros"
        '
        'DlgFiltrosPersonalizados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 140)
        Me.Controls.Add(Me.TlPrincipal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgFiltrosPersonalizados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Definicion de Filtros Personalizados"
        CType(Me.TxtPosicion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlPrincipal.ResumeLayout(False)
        Me.TlPrincipal.PerformLayout()
        Me.TLCampo.ResumeLayout(False)
        Me.TLValorPorDefecto.ResumeLayout(False)
        Me.TLValorPorDefecto.PerformLayout()
        Me.TlResto.ResumeLayout(False)
        Me.TlResto.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TlPrincipal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents LblCondicion As BaseControls.Label
    Friend WithEvents LblTextoFiltro As BaseControls.Label
    Friend WithEvents LblValorPorDefecto As BaseControls.Label
    Friend WithEvents TxtTextoFiltro As BaseControls.TextBox
    Friend WithEvents TLValorPorDefecto As TableLayoutPanel
    Friend WithEvents TxtValorPorDefecto As BaseControls.TextBox
    Friend WithEvents DateValorPorDefecto As BaseControls.DatePicker
    Friend WithEvents NumValorPorDefecto As BaseControls.NumericTextBox
    Friend WithEvents TDetalleFiltros As Data.Maestros.Otros.DetalleFiltros
    Friend WithEvents TlResto As TableLayoutPanel
    Friend WithEvents TxtPosicion As Pribeza.WinForms.NumericUpdown
    Friend WithEvents LblPosicion As Pribeza.WinForms.Label
    Friend WithEvents TLCampo As TableLayoutPanel
    Friend WithEvents CmbCampoFiltro As BaseControls.ComboBox
    Friend WithEvents LblCmbCampoFiltro As BaseControls.Label
    Friend WithEvents CmbCondicion As BaseControls.ComboBox
    Friend WithEvents CmbValorPorDefecto As BaseControls.ComboBox
    Friend WithEvents CmbTipoFiltro As BaseControls.ComboBox
    Friend WithEvents ChkAutoFill As CheckBox
    Friend WithEvents TxtLongitud As BaseControls.NumericTextBox
    Friend WithEvents LblLongitud As BaseControls.Label
    Friend WithEvents TxtFillingChar As BaseControls.TextBox
    Friend WithEvents LblFillingChar As BaseControls.Label
End Class
End Namespace
