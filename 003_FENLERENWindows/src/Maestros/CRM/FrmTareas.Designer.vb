Namespace Maestros.CRM
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTareas
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        components = New ComponentModel.Container()
        Dim DataGridViewCellStyle2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DataGridViewCellStyle7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ColumnFieldRelation8 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim ColumnFieldRelation9 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DataGridViewCellStyle15 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ColumnFieldRelation16 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DataGridViewCellStyle11 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DataGridViewCellStyle12 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DataGridViewCellStyle8 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DataGridViewCellStyle9 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DataGridViewCellStyle3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DataGridViewCellStyle13 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DataGridViewCellStyle10 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DataGridViewCellStyle14 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DataGridViewCellStyle4 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DataGridViewCellStyle16 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DataGridViewCellStyle17 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DataGridViewCellStyle5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DataGridViewCellStyle6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DataGridViewCellStyle1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmTareas))
        Me.TsModificarTareas = New System.Windows.Forms.ToolStrip()
        Me.CmdBuscarTareas = New System.Windows.Forms.ToolStripButton()
        Me.CmdSaveTareas = New System.Windows.Forms.ToolStripButton()
        Me.TOportunidades = New FENLEREN.Data.Maestros.CRM.Oportunidades()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.TDelegaciones = New FENLEREN.Data.Maestros.Clientes.Delegaciones()
        Me.TClientesPotenciales = New FENLEREN.Data.Maestros.CRM.ClientesPotenciales()
        Me.DGVTareas = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClID = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClVersion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClOportunidad = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCliente = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombCli = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClDelegacion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombDeleg = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClPotencial = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClDescripcion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClPrioridad = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClFCreacion = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClFVto = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClTipoActividad = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClFRealizacion = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClDuracion = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClProgreso = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClComentarios = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TsModificarTareas.SuspendLayout()
        CType(Me.ErrorProvider, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVTareas, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TsModificarTareas
        '
        Me.TsModificarTareas.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TsModificarTareas.ImageScalingSize = New Drawing.Size(24, 24)
        Me.TsModificarTareas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdBuscarTareas, Me.CmdSaveTareas})
        Me.TsModificarTareas.Location = New Drawing.Point(0, 0)
        Me.TsModificarTareas.Name = "TsModificarTareas"
        Me.TsModificarTareas.Padding = New System.Windows.Forms.Padding(10, 0, 1, 0)
        Me.TsModificarTareas.Size = New Drawing.Size(1175, 31)
        Me.TsModificarTareas.TabIndex = 0
        '
        'CmdBuscarTareas
        '
        Me.CmdBuscarTareas.Image = My.Resources.Resources.Magnify
        Me.CmdBuscarTareas.ImageTransparentColor = Drawing.Color.Magenta
        Me.CmdBuscarTareas.Name = "CmdBuscarTareas"
        Me.CmdBuscarTareas.Size = New Drawing.Size(70, 28)
        Me.CmdBuscarTareas.Text = "Buscar"
        Me.CmdBuscarTareas.ToolTipText = "Busca los artículos coincidentes con el filtro (SHIFT + F3)"
        '
        'CmdSaveTareas
        '
        Me.CmdSaveTareas.Image = My.Resources.Resources.Save
        Me.CmdSaveTareas.ImageTransparentColor = Drawing.Color.Magenta
        Me.CmdSaveTareas.Name = "CmdSaveTareas"
        Me.CmdSaveTareas.Size = New Drawing.Size(125, 28)
        Me.CmdSaveTareas.Text = "Guardar cambios"
        Me.CmdSaveTareas.ToolTipText = "Guardar los cambios realizados (F5)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se borrarán l" & _
            "os registros que se hayan eliminado del DataGrid."
        '
        'TOportunidades
        '
        Me.TOportunidades.MaxIdLenght = CType(8, Byte)
        Me.TOportunidades.TableName = "CrmOportunidades"
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.TableName = "Clientes"
        '
        'TDelegaciones
        '
        Me.TDelegaciones.MaxIdLenght = CType(4, Byte)
        Me.TDelegaciones.TableName = "Delegaciones"
        '
        'TClientesPotenciales
        '
        Me.TClientesPotenciales.MaxIdLenght = CType(6, Byte)
        Me.TClientesPotenciales.TableName = "ClientesPotenciales"
        '
        'DGVTareas
        '
        Me.DGVTareas.AllowUserToCloneRow = False
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.BackColor = Drawing.SystemColors.Window
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.ForeColor = Drawing.SystemColors.ControlText
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = Drawing.Color.Khaki
        Me.DGVTareas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVTareas.Columns.Add(Me.ClID)
        Me.DGVTareas.Columns.Add(Me.ClVersion)
        Me.DGVTareas.Columns.Add(Me.ClOportunidad)
        Me.DGVTareas.Columns.Add(Me.ClCliente)
        Me.DGVTareas.Columns.Add(Me.ClPotencial)
        Me.DGVTareas.Columns.Add(Me.ClNombCli)
        Me.DGVTareas.Columns.Add(Me.ClDelegacion)
        Me.DGVTareas.Columns.Add(Me.ClNombDeleg)
        Me.DGVTareas.Columns.Add(Me.ClDescripcion)
        Me.DGVTareas.Columns.Add(Me.ClPrioridad)
        Me.DGVTareas.Columns.Add(Me.ClFCreacion)
        Me.DGVTareas.Columns.Add(Me.ClFVto)
        Me.DGVTareas.Columns.Add(Me.ClTipoActividad)
        Me.DGVTareas.Columns.Add(Me.ClFRealizacion)
        Me.DGVTareas.Columns.Add(Me.ClDuracion)
        Me.DGVTareas.Columns.Add(Me.ClProgreso)
        Me.DGVTareas.Columns.Add(Me.ClComentarios)
        Me.DGVTareas.DataTable = Nothing
        Me.DGVTareas.DefaultCellStyle.BackColor = Drawing.SystemColors.Window
        Me.DGVTareas.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DGVTareas.DefaultCellStyle.Font = Nothing
        Me.DGVTareas.DefaultCellStyle.ForeColor = Drawing.SystemColors.ControlText
        Me.DGVTareas.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Khaki
        Me.DGVTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVTareas.EditorValue = Nothing
        Me.DGVTareas.Font = New Drawing.Font("Microsoft Sans Serif", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVTareas.Location = New Drawing.Point(0, 31)
        Me.DGVTareas.MarkFormAsModified = True
        Me.DGVTareas.Name = "DGVTareas"
        Me.DGVTareas.ReadOnly = False
        Me.DGVTareas.RowsDefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.DGVTareas.RowsDefaultCellStyle.Font = Nothing
        Me.DGVTareas.RowsDefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.DGVTareas.RowsDefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.DGVTareas.RowsEditingCellStyle.BackColor = Drawing.SystemColors.Window
        Me.DGVTareas.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Dashed
        Me.DGVTareas.RowsEditingCellStyle.Font = Nothing
        Me.DGVTareas.RowsEditingCellStyle.ForeColor = Drawing.SystemColors.ControlText
        Me.DGVTareas.RowsEditingCellStyle.ReadonlyBackColor = Drawing.Color.Khaki
        Me.DGVTareas.Size = New Drawing.Size(1175, 538)
        Me.DGVTareas.SummaryCellStyle.BackColor = Drawing.SystemColors.Info
        Me.DGVTareas.SummaryCellStyle.Font = New Drawing.Font("Microsoft Sans Serif", 8.25!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVTareas.SummaryCellStyle.ForeColor = Drawing.SystemColors.InfoText
        Me.DGVTareas.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.DGVTareas.TabIndex = 1
        '
        'ClID
        '
        Me.ClID.ButtonImage = Nothing
        Me.ClID.ColumnTitle = "ID"
        Me.ClID.DataBaseField = Nothing
        Me.ClID.DataTable = Nothing
        Me.ClID.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClID.DefaultCellStyle.Font = Nothing
        Me.ClID.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClID.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClID.FillWeight = CType(100, Byte)
        Me.ClID.Name = "ClID"
        Me.ClID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClID.RelatedForm = Nothing
        DataGridViewCellStyle2.DataTable = Nothing
        DataGridViewCellStyle2.DataValue = ""
        DataGridViewCellStyle2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle2.ShowButton = False
        Me.ClID.SummaryCell = DataGridViewCellStyle2
        Me.ClID.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClID.SummaryCellStyle.Font = Nothing
        Me.ClID.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClID.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClID.ToolTipText = Nothing
        Me.ClID.Visible = False
        '
        'ClVersion
        '
        Me.ClVersion.ButtonImage = Nothing
        Me.ClVersion.ColumnTitle = "Version"
        Me.ClVersion.DataBaseField = Nothing
        Me.ClVersion.DataTable = Nothing
        Me.ClVersion.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClVersion.DefaultCellStyle.Font = Nothing
        Me.ClVersion.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClVersion.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClVersion.FillWeight = CType(100, Byte)
        Me.ClVersion.Name = "ClVersion"
        Me.ClVersion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClVersion.RelatedForm = Nothing
        DataGridViewCellStyle7.DataTable = Nothing
        DataGridViewCellStyle7.DataValue = ""
        DataGridViewCellStyle7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle7.ShowButton = False
        Me.ClVersion.SummaryCell = DataGridViewCellStyle7
        Me.ClVersion.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClVersion.SummaryCellStyle.Font = Nothing
        Me.ClVersion.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClVersion.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClVersion.ToolTipText = Nothing
        Me.ClVersion.Visible = False
        '
        'ClOportunidad
        '
        Me.ClOportunidad.AutoFill = True
        Me.ClOportunidad.ButtonImage = My.Resources.Resources.Magnify
        Me.ClOportunidad.ColumnTitle = "Oportunidad"
        Me.ClOportunidad.DataBaseField = "CrmOportunidad"
        Me.ClOportunidad.DataTable = Me.TOportunidades
        Me.ClOportunidad.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClOportunidad.DefaultCellStyle.Font = Nothing
        Me.ClOportunidad.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClOportunidad.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClOportunidad.FillWeight = CType(100, Byte)
        Me.ClOportunidad.IsRequired = True
        Me.ClOportunidad.MaxLenght = 8
        Me.ClOportunidad.Name = "ClOportunidad"
        Me.ClOportunidad.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ColumnFieldRelation8.FieldName = "Cliente"
        ColumnFieldRelation8.RelatedColumn = Me.ClCliente
        ColumnFieldRelation9.FieldName = "Delegacion"
        ColumnFieldRelation9.RelatedColumn = Me.ClDelegacion
        Me.ClOportunidad.RelatedFields.Add(ColumnFieldRelation8)
        Me.ClOportunidad.RelatedFields.Add(ColumnFieldRelation9)
        Me.ClOportunidad.RelatedForm = GetType(FrmOportunidades)
        Me.ClOportunidad.ShowButton = True
        DataGridViewCellStyle15.DataTable = Nothing
        DataGridViewCellStyle15.DataValue = ""
        DataGridViewCellStyle15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle15.ShowButton = False
        Me.ClOportunidad.SummaryCell = DataGridViewCellStyle15
        Me.ClOportunidad.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClOportunidad.SummaryCellStyle.Font = Nothing
        Me.ClOportunidad.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClOportunidad.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClOportunidad.ToolTipText = "Código de la oportunidad comercial"
        Me.ClOportunidad.Width = 90
        '
        'ClCliente
        '
        Me.ClCliente.ButtonImage = Nothing
        Me.ClCliente.ColumnTitle = "Cliente"
        Me.ClCliente.DataBaseField = Nothing
        Me.ClCliente.DataTable = Me.TClientes
        Me.ClCliente.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClCliente.DefaultCellStyle.Font = Nothing
        Me.ClCliente.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClCliente.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClCliente.FillWeight = CType(100, Byte)
        Me.ClCliente.Name = "ClCliente"
        Me.ClCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCliente.ReadOnly = True
        ColumnFieldRelation16.FieldName = "NombreFiscal"
        ColumnFieldRelation16.RelatedColumn = Me.ClNombCli
        Me.ClCliente.RelatedFields.Add(ColumnFieldRelation16)
        Me.ClCliente.RelatedForm = Nothing
        DataGridViewCellStyle11.DataTable = Nothing
        DataGridViewCellStyle11.DataValue = ""
        DataGridViewCellStyle11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle11.ShowButton = False
        Me.ClCliente.SummaryCell = DataGridViewCellStyle11
        Me.ClCliente.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClCliente.SummaryCellStyle.Font = Nothing
        Me.ClCliente.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClCliente.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClCliente.ToolTipText = Nothing
        Me.ClCliente.Visible = False
        Me.ClCliente.Width = 0
        '
        'ClNombCli
        '
        Me.ClNombCli.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWidth
        Me.ClNombCli.ButtonImage = Nothing
        Me.ClNombCli.ColumnTitle = "Cliente"
        Me.ClNombCli.DataBaseField = Nothing
        Me.ClNombCli.DataTable = Nothing
        Me.ClNombCli.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClNombCli.DefaultCellStyle.Font = Nothing
        Me.ClNombCli.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClNombCli.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClNombCli.FillWeight = CType(70, Byte)
        Me.ClNombCli.MinimumWidth = 180
        Me.ClNombCli.Name = "ClNombCli"
        Me.ClNombCli.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombCli.ReadOnly = True
        Me.ClNombCli.RelatedForm = Nothing
        DataGridViewCellStyle12.DataTable = Nothing
        DataGridViewCellStyle12.DataValue = ""
        DataGridViewCellStyle12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle12.ShowButton = False
        Me.ClNombCli.SummaryCell = DataGridViewCellStyle12
        Me.ClNombCli.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClNombCli.SummaryCellStyle.Font = Nothing
        Me.ClNombCli.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClNombCli.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClNombCli.ToolTipText = "Nombre del cliente seleccionado en la oprtunidad comercial"
        Me.ClNombCli.Width = 180
        '
        'ClDelegacion
        '
        Me.ClDelegacion.ButtonImage = Nothing
        Me.ClDelegacion.ColumnTitle = "Delegacion"
        Me.ClDelegacion.DataBaseField = Nothing
        Me.ClDelegacion.DataTable = Me.TDelegaciones
        Me.ClDelegacion.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClDelegacion.DefaultCellStyle.Font = Nothing
        Me.ClDelegacion.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClDelegacion.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClDelegacion.FillWeight = CType(50, Byte)
        Me.ClDelegacion.Name = "ClDelegacion"
        Me.ClDelegacion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDelegacion.ReadOnly = True
        ColumnFieldRelation1.FieldName = "Nombre"
        ColumnFieldRelation1.RelatedColumn = Me.ClNombDeleg
        Me.ClDelegacion.RelatedFields.Add(ColumnFieldRelation1)
        Me.ClDelegacion.RelatedForm = Nothing
        DataGridViewCellStyle8.DataTable = Nothing
        DataGridViewCellStyle8.DataValue = ""
        DataGridViewCellStyle8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle8.ShowButton = False
        Me.ClDelegacion.SummaryCell = DataGridViewCellStyle8
        Me.ClDelegacion.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClDelegacion.SummaryCellStyle.Font = Nothing
        Me.ClDelegacion.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClDelegacion.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClDelegacion.Visible = False
        Me.ClDelegacion.Width = 0
        '
        'ClNombDeleg
        '
        Me.ClNombDeleg.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWidth
        Me.ClNombDeleg.ButtonImage = Nothing
        Me.ClNombDeleg.ColumnTitle = "Delegación"
        Me.ClNombDeleg.DataBaseField = Nothing
        Me.ClNombDeleg.DataTable = Nothing
        Me.ClNombDeleg.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClNombDeleg.DefaultCellStyle.Font = Nothing
        Me.ClNombDeleg.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClNombDeleg.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClNombDeleg.FillWeight = CType(50, Byte)
        Me.ClNombDeleg.MinimumWidth = 120
        Me.ClNombDeleg.Name = "ClNombDeleg"
        Me.ClNombDeleg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombDeleg.ReadOnly = True
        Me.ClNombDeleg.RelatedForm = Nothing
        DataGridViewCellStyle9.DataTable = Nothing
        DataGridViewCellStyle9.DataValue = ""
        DataGridViewCellStyle9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle9.ShowButton = False
        Me.ClNombDeleg.SummaryCell = DataGridViewCellStyle9
        Me.ClNombDeleg.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClNombDeleg.SummaryCellStyle.Font = Nothing
        Me.ClNombDeleg.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClNombDeleg.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClNombDeleg.ToolTipText = "Nombre de la delegación asignada a la oportunidad comercial"
        Me.ClNombDeleg.Width = 120
        '
        'ClPotencial
        '
        Me.ClPotencial.AutoFill = True
        Me.ClPotencial.ButtonImage = Nothing
        Me.ClPotencial.ColumnTitle = "Potencial"
        Me.ClPotencial.DataBaseField = Nothing
        Me.ClPotencial.DataTable = Me.TClientesPotenciales
        Me.ClPotencial.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClPotencial.DefaultCellStyle.Font = Nothing
        Me.ClPotencial.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClPotencial.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClPotencial.FillWeight = CType(100, Byte)
        Me.ClPotencial.MaxLenght = 6
        Me.ClPotencial.Name = "ClPotencial"
        Me.ClPotencial.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClPotencial.ReadOnly = True
        ColumnFieldRelation2.FieldName = "NombreFiscal"
        ColumnFieldRelation2.RelatedColumn = Me.ClNombCli
        Me.ClPotencial.RelatedFields.Add(ColumnFieldRelation2)
        Me.ClPotencial.RelatedForm = Nothing
        DataGridViewCellStyle3.DataTable = Nothing
        DataGridViewCellStyle3.DataValue = ""
        DataGridViewCellStyle3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle3.ShowButton = False
        Me.ClPotencial.SummaryCell = DataGridViewCellStyle3
        Me.ClPotencial.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClPotencial.SummaryCellStyle.Font = Nothing
        Me.ClPotencial.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClPotencial.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClPotencial.ToolTipText = Nothing
        Me.ClPotencial.Visible = False
        '
        'ClDescripcion
        '
        Me.ClDescripcion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWidth
        Me.ClDescripcion.ButtonImage = Nothing
        Me.ClDescripcion.ColumnTitle = "Descripción"
        Me.ClDescripcion.DataBaseField = ""
        Me.ClDescripcion.DataTable = Nothing
        Me.ClDescripcion.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.Font = Nothing
        Me.ClDescripcion.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClDescripcion.FillWeight = CType(90, Byte)
        Me.ClDescripcion.IsRequired = True
        Me.ClDescripcion.MaxLenght = 1000
        Me.ClDescripcion.MinimumWidth = 250
        Me.ClDescripcion.Name = "ClDescripcion"
        Me.ClDescripcion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcion.RelatedForm = Nothing
        DataGridViewCellStyle13.DataTable = Nothing
        DataGridViewCellStyle13.DataValue = ""
        DataGridViewCellStyle13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle13.ShowButton = False
        Me.ClDescripcion.SummaryCell = DataGridViewCellStyle13
        Me.ClDescripcion.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.Font = Nothing
        Me.ClDescripcion.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClDescripcion.ToolTipText = "Descripción de la tarea"
        Me.ClDescripcion.Width = 250
        '
        'ClPrioridad
        '
        Me.ClPrioridad.ButtonImage = Nothing
        Me.ClPrioridad.ColumnTitle = "Prioridad"
        Me.ClPrioridad.ColumnTitleAlignment = Drawing.ContentAlignment.MiddleRight
        Me.ClPrioridad.DataBaseField = ""
        Me.ClPrioridad.Decimals = CType(0, Byte)
        Me.ClPrioridad.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrioridad.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClPrioridad.DefaultCellStyle.Font = Nothing
        Me.ClPrioridad.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClPrioridad.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClPrioridad.FillWeight = CType(80, Byte)
        Me.ClPrioridad.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClPrioridad.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClPrioridad.MinRangeValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClPrioridad.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClPrioridad.Name = "ClPrioridad"
        DataGridViewCellStyle10.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataGridViewCellStyle10.Decimals = CType(0, Byte)
        DataGridViewCellStyle10.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DataGridViewCellStyle10.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DataGridViewCellStyle10.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataGridViewCellStyle10.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataGridViewCellStyle10.ShowButton = False
        Me.ClPrioridad.SummaryCell = DataGridViewCellStyle10
        Me.ClPrioridad.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrioridad.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClPrioridad.SummaryCellStyle.Font = Nothing
        Me.ClPrioridad.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClPrioridad.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClPrioridad.ToolTipText = "Prioridad (0-100)"
        Me.ClPrioridad.Width = 56
        '
        'ClFCreacion
        '
        Me.ClFCreacion.ButtonImage = Nothing
        Me.ClFCreacion.ColumnTitle = "F Creacion"
        Me.ClFCreacion.DataBaseField = ""
        Me.ClFCreacion.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClFCreacion.DefaultCellStyle.Font = Nothing
        Me.ClFCreacion.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClFCreacion.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClFCreacion.FillWeight = CType(90, Byte)
        Me.ClFCreacion.IsRequired = True
        Me.ClFCreacion.Name = "ClFCreacion"
        DataGridViewCellStyle14.DataValue = Nothing
        DataGridViewCellStyle14.ShowButton = False
        Me.ClFCreacion.SummaryCell = DataGridViewCellStyle14
        Me.ClFCreacion.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClFCreacion.SummaryCellStyle.Font = Nothing
        Me.ClFCreacion.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClFCreacion.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClFCreacion.ToolTipText = "Fecha de creación de la tarea"
        '
        'ClFVto
        '
        Me.ClFVto.ButtonImage = Nothing
        Me.ClFVto.ColumnTitle = "F. Vencimiento"
        Me.ClFVto.DataBaseField = ""
        Me.ClFVto.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClFVto.DefaultCellStyle.Font = Nothing
        Me.ClFVto.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClFVto.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClFVto.FillWeight = CType(100, Byte)
        Me.ClFVto.Name = "ClFVto"
        DataGridViewCellStyle4.DataValue = Nothing
        DataGridViewCellStyle4.ShowButton = False
        Me.ClFVto.SummaryCell = DataGridViewCellStyle4
        Me.ClFVto.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClFVto.SummaryCellStyle.Font = Nothing
        Me.ClFVto.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClFVto.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClFVto.ToolTipText = "Fecha de vencimiento de la tarea"
        '
        'ClTipoActividad
        '
        Me.ClTipoActividad.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWidth
        Me.ClTipoActividad.ButtonImage = Nothing
        Me.ClTipoActividad.ColumnTitle = "Tipo Actividad"
        Me.ClTipoActividad.ContentType = Pribeza.WinForms.DbContentType.DbText
        Me.ClTipoActividad.DataBaseField = ""
        Me.ClTipoActividad.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClTipoActividad.DefaultCellStyle.Font = Nothing
        Me.ClTipoActividad.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClTipoActividad.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClTipoActividad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClTipoActividad.FillWeight = CType(50, Byte)
        Me.ClTipoActividad.IsRequired = True
        Me.ClTipoActividad.MinimumWidth = 140
        Me.ClTipoActividad.Name = "ClTipoActividad"
        DataGridViewCellStyle16.DataValue = ""
        DataGridViewCellStyle16.ShowButton = False
        Me.ClTipoActividad.SummaryCell = DataGridViewCellStyle16
        Me.ClTipoActividad.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClTipoActividad.SummaryCellStyle.Font = Nothing
        Me.ClTipoActividad.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClTipoActividad.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClTipoActividad.ToolTipText = "Indica el tipo de actividad que se realiza en la tarea"
        Me.ClTipoActividad.Width = 140
        '
        'ClFRealizacion
        '
        Me.ClFRealizacion.ButtonImage = Nothing
        Me.ClFRealizacion.ColumnTitle = "F. Realización"
        Me.ClFRealizacion.DataBaseField = ""
        Me.ClFRealizacion.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClFRealizacion.DefaultCellStyle.Font = Nothing
        Me.ClFRealizacion.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClFRealizacion.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClFRealizacion.FillWeight = CType(100, Byte)
        Me.ClFRealizacion.Name = "ClFRealizacion"
        DataGridViewCellStyle17.DataValue = Nothing
        DataGridViewCellStyle17.ShowButton = False
        Me.ClFRealizacion.SummaryCell = DataGridViewCellStyle17
        Me.ClFRealizacion.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClFRealizacion.SummaryCellStyle.Font = Nothing
        Me.ClFRealizacion.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClFRealizacion.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClFRealizacion.ToolTipText = "Fecha en la que finalmente se lleva a cabo la tarea"
        Me.ClFRealizacion.Width = 96
        '
        'ClDuracion
        '
        Me.ClDuracion.ButtonImage = Nothing
        Me.ClDuracion.ColumnTitle = "Duración"
        Me.ClDuracion.ColumnTitleAlignment = Drawing.ContentAlignment.MiddleRight
        Me.ClDuracion.DataBaseField = ""
        Me.ClDuracion.Decimals = CType(0, Byte)
        Me.ClDuracion.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDuracion.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClDuracion.DefaultCellStyle.Font = Nothing
        Me.ClDuracion.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClDuracion.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClDuracion.FillWeight = CType(100, Byte)
        Me.ClDuracion.MaxRangeValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.ClDuracion.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.ClDuracion.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDuracion.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDuracion.Name = "ClDuracion"
        DataGridViewCellStyle5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataGridViewCellStyle5.Decimals = CType(0, Byte)
        DataGridViewCellStyle5.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DataGridViewCellStyle5.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DataGridViewCellStyle5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataGridViewCellStyle5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataGridViewCellStyle5.ShowButton = False
        Me.ClDuracion.SummaryCell = DataGridViewCellStyle5
        Me.ClDuracion.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDuracion.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClDuracion.SummaryCellStyle.Font = Nothing
        Me.ClDuracion.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClDuracion.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClDuracion.ToolTipText = "Duración de la tarea en minutos"
        Me.ClDuracion.Width = 70
        '
        'ClProgreso
        '
        Me.ClProgreso.ButtonImage = Nothing
        Me.ClProgreso.ColumnTitle = "%Progreso"
        Me.ClProgreso.ColumnTitleAlignment = Drawing.ContentAlignment.MiddleRight
        Me.ClProgreso.DataBaseField = ""
        Me.ClProgreso.Decimals = CType(0, Byte)
        Me.ClProgreso.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClProgreso.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClProgreso.DefaultCellStyle.Font = Nothing
        Me.ClProgreso.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClProgreso.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClProgreso.FillWeight = CType(100, Byte)
        Me.ClProgreso.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClProgreso.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClProgreso.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClProgreso.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClProgreso.Name = "ClProgreso"
        DataGridViewCellStyle6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataGridViewCellStyle6.Decimals = CType(0, Byte)
        DataGridViewCellStyle6.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DataGridViewCellStyle6.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DataGridViewCellStyle6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataGridViewCellStyle6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DataGridViewCellStyle6.ShowButton = False
        Me.ClProgreso.SummaryCell = DataGridViewCellStyle6
        Me.ClProgreso.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClProgreso.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClProgreso.SummaryCellStyle.Font = Nothing
        Me.ClProgreso.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClProgreso.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClProgreso.ToolTipText = "Porcentaje de progreso de la tarea (0-100)"
        Me.ClProgreso.Width = 70
        '
        'ClComentarios
        '
        Me.ClComentarios.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWidth
        Me.ClComentarios.ButtonImage = Nothing
        Me.ClComentarios.ColumnTitle = "Comentarios"
        Me.ClComentarios.DataBaseField = ""
        Me.ClComentarios.DataTable = Nothing
        Me.ClComentarios.DefaultCellStyle.BackColor = Drawing.Color.Empty
        Me.ClComentarios.DefaultCellStyle.Font = Nothing
        Me.ClComentarios.DefaultCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClComentarios.DefaultCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClComentarios.FillWeight = CType(70, Byte)
        Me.ClComentarios.MaxLenght = 1000
        Me.ClComentarios.MinimumWidth = 150
        Me.ClComentarios.Name = "ClComentarios"
        Me.ClComentarios.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClComentarios.RelatedForm = Nothing
        DataGridViewCellStyle1.DataTable = Nothing
        DataGridViewCellStyle1.DataValue = ""
        DataGridViewCellStyle1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DataGridViewCellStyle1.ShowButton = False
        Me.ClComentarios.SummaryCell = DataGridViewCellStyle1
        Me.ClComentarios.SummaryCellStyle.BackColor = Drawing.Color.Empty
        Me.ClComentarios.SummaryCellStyle.Font = Nothing
        Me.ClComentarios.SummaryCellStyle.ForeColor = Drawing.Color.Empty
        Me.ClComentarios.SummaryCellStyle.ReadonlyBackColor = Drawing.Color.Empty
        Me.ClComentarios.ToolTipText = "Espacio destinado a comentarios sobre la tarea"
        Me.ClComentarios.Width = 150
        '
        'FrmTareas
        '
        Me.AutoScaleDimensions = New Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New Drawing.Size(1175, 569)
        Me.Controls.Add(Me.DGVTareas)
        Me.Controls.Add(Me.TsModificarTareas)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTareas"
        Me.Text = "Edición de Tareas realizadas contra oportunidades de CRM"
        Me.TsModificarTareas.ResumeLayout(False)
        Me.TsModificarTareas.PerformLayout()
        CType(Me.ErrorProvider, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVTareas, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TsModificarTareas As System.Windows.Forms.ToolStrip
    Friend WithEvents CmdBuscarTareas As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmdSaveTareas As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents DGVTareas As BaseControls.DataGridView
    Friend WithEvents ClOportunidad As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TOportunidades As FENLEREN.Data.Maestros.CRM.Oportunidades
    Friend WithEvents ClCliente As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents ClNombCli As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClDelegacion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TDelegaciones As FENLEREN.Data.Maestros.Clientes.Delegaciones
    Friend WithEvents ClNombDeleg As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClPrioridad As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClDescripcion As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClFCreacion As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClFVto As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClTipoActividad As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClFRealizacion As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClDuracion As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClProgreso As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClComentarios As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TClientesPotenciales As FENLEREN.Data.Maestros.CRM.ClientesPotenciales
    Friend WithEvents ClPotencial As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClID As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClVersion As Pribeza.WinForms.DGVTextBoxColumn

End Class
End Namespace
