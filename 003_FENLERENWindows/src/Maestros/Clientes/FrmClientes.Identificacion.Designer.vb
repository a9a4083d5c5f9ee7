Imports FENLEREN.Data.Common
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Articulos
Imports FENLEREN.Windows.Maestros.Articulos
Imports FENLEREN.Windows.Maestros.Otros
Imports Pribeza.Language
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Maestros.Sedes

Namespace Maestros.Clientes
  Partial Public Class FrmClientes
    Inherits BaseWindow

#Region " Variables & Tipos "

#Region " Grids "

#End Region

#End Region

#Region " Inicialización "

    Private Sub InitializeComponentPart2()
      Dim gridArtDtosNombreTipoCol1Cell2 As New DGVTextBoxCell
      Dim gridArtDtosNombreModeloCol1Cell2 As New DGVTextBoxCell
      Dim gridArtDtosNombreMarcaCol1Cell2 As New DGVTextBoxCell
      Dim gridArtDtosNombreProveedorCol1Cell2 As New DGVTextBoxCell
      Dim gridArtDtosNombreArticulosCol1Cell2 As New DGVTextBoxCell
      Dim FieldRelation1 As New Pribeza.WinForms.FieldRelation
      Dim FieldRelation2 As New Pribeza.WinForms.FieldRelation
      Dim FieldRelation3 As New Pribeza.WinForms.FieldRelation
      Dim FieldRelation4 As New Pribeza.WinForms.FieldRelation
      Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(FrmClientes))

      CType(Me.ClDtosNombreTipo, DgvColumn).ButtonImage = Nothing
      CType(Me.ClDtosNombreTipo, DgvColumn).ColumnTitle = "Descripción"
      CType(Me.ClDtosNombreTipo, DgvColumn).DataBaseField = Nothing
      Me.ClDtosNombreTipo.DataTable = Nothing
      CType(Me.ClDtosNombreTipo, DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreTipo, DgvColumn).DefaultCellStyle.Font = Nothing
      CType(Me.ClDtosNombreTipo, DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreTipo, DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreTipo, DgvColumn).FillWeight = CType(100, Byte)
      CType(Me.ClDtosNombreTipo, DgvColumn).Name = "ClDtosNombreTipo"
      Me.ClDtosNombreTipo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(Me.ClDtosNombreTipo, DgvColumn).ReadOnly = True
      Me.ClDtosNombreTipo.RelatedForm = Nothing
      gridArtDtosNombreTipoCol1Cell2.DataTable = Nothing
      CType(gridArtDtosNombreTipoCol1Cell2, DGVCell).DataValue = ""
      gridArtDtosNombreTipoCol1Cell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(gridArtDtosNombreTipoCol1Cell2, DGVCell).ShowButton = False
      CType(Me.ClDtosNombreTipo, DgvColumn).SummaryCell = gridArtDtosNombreTipoCol1Cell2
      CType(Me.ClDtosNombreTipo, DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreTipo, DgvColumn).SummaryCellStyle.Font = Nothing
      CType(Me.ClDtosNombreTipo, DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreTipo, DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreTipo, DgvColumn).ToolTipText = "Descripción del tipo de artículo"
      CType(Me.ClDtosNombreTipo, DgvColumn).Width = 56

      CType(Me.ClDtosNombreModelo, DgvColumn).AutoSizeColumn = DGVAutoSizeColumnTypes.PorCabecera
      CType(Me.ClDtosNombreModelo, DgvColumn).ButtonImage = Nothing
      CType(Me.ClDtosNombreModelo, DgvColumn).ColumnTitle = "Descripción"
      CType(Me.ClDtosNombreModelo, DgvColumn).DataBaseField = Nothing
      Me.ClDtosNombreModelo.DataTable = Nothing
      CType(Me.ClDtosNombreModelo, DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreModelo, DgvColumn).DefaultCellStyle.Font = Nothing
      CType(Me.ClDtosNombreModelo, DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreModelo, DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreModelo, DgvColumn).FillWeight = CType(100, Byte)
      CType(Me.ClDtosNombreModelo, DgvColumn).Name = "ClDtosNombreModelo"
      Me.ClDtosNombreModelo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(Me.ClDtosNombreModelo, DgvColumn).ReadOnly = True
      Me.ClDtosNombreModelo.RelatedForm = Nothing
      gridArtDtosNombreModeloCol1Cell2.DataTable = Nothing
      CType(gridArtDtosNombreModeloCol1Cell2, DGVCell).DataValue = ""
      gridArtDtosNombreModeloCol1Cell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(gridArtDtosNombreModeloCol1Cell2, DGVCell).ShowButton = False
      CType(Me.ClDtosNombreModelo, DgvColumn).SummaryCell = gridArtDtosNombreModeloCol1Cell2
      CType(Me.ClDtosNombreModelo, DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreModelo, DgvColumn).SummaryCellStyle.Font = Nothing
      CType(Me.ClDtosNombreModelo, DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreModelo, DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreModelo, DgvColumn).ToolTipText = "Descripción del modelo"
      CType(Me.ClDtosNombreModelo, DgvColumn).Width = 56

      CType(Me.ClDtosNombreMarca, DgvColumn).AutoSizeColumn = DGVAutoSizeColumnTypes.PorCabecera
      CType(Me.ClDtosNombreMarca, DgvColumn).ButtonImage = Nothing
      CType(Me.ClDtosNombreMarca, DgvColumn).ColumnTitle = "Descripción"
      CType(Me.ClDtosNombreMarca, DgvColumn).DataBaseField = Nothing
      Me.ClDtosNombreMarca.DataTable = Nothing
      CType(Me.ClDtosNombreMarca, DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreMarca, DgvColumn).DefaultCellStyle.Font = Nothing
      CType(Me.ClDtosNombreMarca, DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreMarca, DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreMarca, DgvColumn).FillWeight = CType(100, Byte)
      CType(Me.ClDtosNombreMarca, DgvColumn).Name = "ClDtosNombreMarca"
      Me.ClDtosNombreMarca.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(Me.ClDtosNombreMarca, DgvColumn).ReadOnly = True
      Me.ClDtosNombreMarca.RelatedForm = Nothing
      gridArtDtosNombreMarcaCol1Cell2.DataTable = Nothing
      CType(gridArtDtosNombreMarcaCol1Cell2, DGVCell).DataValue = ""
      gridArtDtosNombreMarcaCol1Cell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(gridArtDtosNombreMarcaCol1Cell2, DGVCell).ShowButton = False
      CType(Me.ClDtosNombreMarca, DgvColumn).SummaryCell = gridArtDtosNombreMarcaCol1Cell2
      CType(Me.ClDtosNombreMarca, DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreMarca, DgvColumn).SummaryCellStyle.Font = Nothing
      CType(Me.ClDtosNombreMarca, DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreMarca, DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreMarca, DgvColumn).ToolTipText = "Descripción de la marca"
      CType(Me.ClDtosNombreMarca, DgvColumn).Width = 56

      CType(Me.ClDtosNombreProveedor, DgvColumn).AutoSizeColumn = DGVAutoSizeColumnTypes.PorCabecera
      CType(Me.ClDtosNombreProveedor, DgvColumn).ButtonImage = Nothing
      CType(Me.ClDtosNombreProveedor, DgvColumn).ColumnTitle = "Nombre Fiscal"
      CType(Me.ClDtosNombreProveedor, DgvColumn).DataBaseField = Nothing
      Me.ClDtosNombreProveedor.DataTable = Nothing
      CType(Me.ClDtosNombreProveedor, DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreProveedor, DgvColumn).DefaultCellStyle.Font = Nothing
      CType(Me.ClDtosNombreProveedor, DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreProveedor, DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreProveedor, DgvColumn).FillWeight = CType(100, Byte)
      CType(Me.ClDtosNombreProveedor, DgvColumn).Name = "ClDtosNombreProveedor"
      Me.ClDtosNombreProveedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(Me.ClDtosNombreProveedor, DgvColumn).ReadOnly = True
      Me.ClDtosNombreProveedor.RelatedForm = Nothing
      gridArtDtosNombreProveedorCol1Cell2.DataTable = Nothing
      CType(gridArtDtosNombreProveedorCol1Cell2, DGVCell).DataValue = ""
      gridArtDtosNombreProveedorCol1Cell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(gridArtDtosNombreProveedorCol1Cell2, DGVCell).ShowButton = False
      CType(Me.ClDtosNombreProveedor, DgvColumn).SummaryCell = gridArtDtosNombreProveedorCol1Cell2
      CType(Me.ClDtosNombreProveedor, DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreProveedor, DgvColumn).SummaryCellStyle.Font = Nothing
      CType(Me.ClDtosNombreProveedor, DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreProveedor, DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClDtosNombreProveedor, DgvColumn).ToolTipText = "Nombre fiscal del proveedor seleccionado"
      CType(Me.ClDtosNombreProveedor, DgvColumn).Width = 55

      CType(Me.ClArticulosNombre, DgvColumn).AutoSizeColumn = DGVAutoSizeColumnTypes.PorCabecera
      CType(Me.ClArticulosNombre, DgvColumn).ButtonImage = Nothing
      CType(Me.ClArticulosNombre, DgvColumn).ColumnTitle = "Descripción"
      CType(Me.ClArticulosNombre, DgvColumn).DataBaseField = Nothing
      Me.ClArticulosNombre.DataTable = Nothing
      CType(Me.ClArticulosNombre, DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClArticulosNombre, DgvColumn).DefaultCellStyle.Font = Nothing
      CType(Me.ClArticulosNombre, DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClArticulosNombre, DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClArticulosNombre, DgvColumn).FillWeight = CType(100, Byte)
      CType(Me.ClArticulosNombre, DgvColumn).Name = "ClArticulosNombre"
      Me.ClArticulosNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(Me.ClArticulosNombre, DgvColumn).ReadOnly = True
      Me.ClArticulosNombre.RelatedForm = Nothing
      gridArtDtosNombreArticulosCol1Cell2.DataTable = Nothing
      CType(gridArtDtosNombreArticulosCol1Cell2, DGVCell).DataValue = ""
      gridArtDtosNombreArticulosCol1Cell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      CType(gridArtDtosNombreArticulosCol1Cell2, DGVCell).ShowButton = False
      CType(Me.ClArticulosNombre, DgvColumn).SummaryCell = gridArtDtosNombreArticulosCol1Cell2
      CType(Me.ClArticulosNombre, DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      CType(Me.ClArticulosNombre, DgvColumn).SummaryCellStyle.Font = Nothing
      CType(Me.ClArticulosNombre, DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      CType(Me.ClArticulosNombre, DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      CType(Me.ClArticulosNombre, DgvColumn).ToolTipText = "Nombre del artículo seleccionado"
      CType(Me.ClArticulosNombre, DgvColumn).Width = 437

      '
      'TxtNombreOficinaContable
      '
      Me.TxtNombreOficinaContable.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreOficinaContable.DataBaseField = Nothing
      Me.TxtNombreOficinaContable.DataBaseValue = ""
      Me.TxtNombreOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreOficinaContable.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreOficinaContable.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOficinaContable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreOficinaContable.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreOficinaContable.Location = New System.Drawing.Point(167, 21)
      Me.TxtNombreOficinaContable.Name = "TxtNombreOficinaContable"
      Me.TxtNombreOficinaContable.ReadOnly = True
      Me.TxtNombreOficinaContable.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOficinaContable.RelatedForm = Nothing
      Me.TxtNombreOficinaContable.RelatedTable = Nothing
      Me.TxtNombreOficinaContable.Size = New System.Drawing.Size(312, 20)
      Me.TxtNombreOficinaContable.TabIndex = 4
      Me.TxtNombreOficinaContable.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreOficinaContable, "Descripción de la oficina contable seleccionada")
      '
      'TxtNombreUnidadTramitadora
      '
      Me.TxtNombreUnidadTramitadora.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreUnidadTramitadora.DataBaseField = Nothing
      Me.TxtNombreUnidadTramitadora.DataBaseValue = ""
      Me.TxtNombreUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreUnidadTramitadora.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreUnidadTramitadora.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreUnidadTramitadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreUnidadTramitadora.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreUnidadTramitadora.Location = New System.Drawing.Point(167, 66)
      Me.TxtNombreUnidadTramitadora.Name = "TxtNombreUnidadTramitadora"
      Me.TxtNombreUnidadTramitadora.ReadOnly = True
      Me.TxtNombreUnidadTramitadora.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreUnidadTramitadora.RelatedForm = Nothing
      Me.TxtNombreUnidadTramitadora.RelatedTable = Nothing
      Me.TxtNombreUnidadTramitadora.Size = New System.Drawing.Size(312, 20)
      Me.TxtNombreUnidadTramitadora.TabIndex = 14
      Me.TxtNombreUnidadTramitadora.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreUnidadTramitadora, "Descripción de la unidad tramitadora seleccionada")
      '
      'TxtNombreOrganoGestor
      '
      Me.TxtNombreOrganoGestor.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoGestor.DataBaseField = Nothing
      Me.TxtNombreOrganoGestor.DataBaseValue = ""
      Me.TxtNombreOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreOrganoGestor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreOrganoGestor.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoGestor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreOrganoGestor.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreOrganoGestor.Location = New System.Drawing.Point(649, 21)
      Me.TxtNombreOrganoGestor.Name = "TxtNombreOrganoGestor"
      Me.TxtNombreOrganoGestor.ReadOnly = True
      Me.TxtNombreOrganoGestor.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoGestor.RelatedForm = Nothing
      Me.TxtNombreOrganoGestor.RelatedTable = Nothing
      Me.TxtNombreOrganoGestor.Size = New System.Drawing.Size(313, 20)
      Me.TxtNombreOrganoGestor.TabIndex = 9
      Me.TxtNombreOrganoGestor.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreOrganoGestor, "Descripción del órgano gestor seleccionado")
      '
      'TxtNombreOrganoProponente
      '
      Me.TxtNombreOrganoProponente.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoProponente.DataBaseField = Nothing
      Me.TxtNombreOrganoProponente.DataBaseValue = ""
      Me.TxtNombreOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreOrganoProponente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreOrganoProponente.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoProponente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreOrganoProponente.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreOrganoProponente.Location = New System.Drawing.Point(649, 66)
      Me.TxtNombreOrganoProponente.Name = "TxtNombreOrganoProponente"
      Me.TxtNombreOrganoProponente.ReadOnly = True
      Me.TxtNombreOrganoProponente.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoProponente.RelatedForm = Nothing
      Me.TxtNombreOrganoProponente.RelatedTable = Nothing
      Me.TxtNombreOrganoProponente.Size = New System.Drawing.Size(313, 20)
      Me.TxtNombreOrganoProponente.TabIndex = 19
      Me.TxtNombreOrganoProponente.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreOrganoProponente, "Descripción del órgano proponente seleccionado")
      '
      'TxtNombreTransporte
      '
      Me.TxtNombreTransporte.BackColor = System.Drawing.SystemColors.Control
      Me.TxtNombreTransporte.DataBaseField = Nothing
      Me.TxtNombreTransporte.DataBaseValue = ""
      Me.TxtNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreTransporte.FocusedBackColor = System.Drawing.Color.Azure
      Me.TxtNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreTransporte.Location = New System.Drawing.Point(627, 21)
      Me.TxtNombreTransporte.Name = "TxtNombreTransporte"
      Me.TxtNombreTransporte.ReadOnly = True
      Me.TxtNombreTransporte.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.TxtNombreTransporte.RelatedForm = Nothing
      Me.TxtNombreTransporte.RelatedTable = Nothing
      Me.TxtNombreTransporte.Size = New System.Drawing.Size(185, 20)
      Me.TxtNombreTransporte.TabIndex = 14
      Me.TxtNombreTransporte.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreTransporte, "Descripción del transportista habitual para este cliente")
      '
      'TxtNombreCuentaCliente
      '
      Me.TxtNombreCuentaCliente.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaCliente.DataBaseField = Nothing
      Me.TxtNombreCuentaCliente.DataBaseValue = ""
      Me.TxtNombreCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreCuentaCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreCuentaCliente.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreCuentaCliente.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreCuentaCliente.Location = New System.Drawing.Point(117, 21)
      Me.TxtNombreCuentaCliente.Name = "TxtNombreCuentaCliente"
      Me.TxtNombreCuentaCliente.ReadOnly = True
      Me.TxtNombreCuentaCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaCliente.RelatedForm = Nothing
      Me.TxtNombreCuentaCliente.RelatedTable = Nothing
      Me.TxtNombreCuentaCliente.Size = New System.Drawing.Size(178, 20)
      Me.TxtNombreCuentaCliente.TabIndex = 4
      Me.TxtNombreCuentaCliente.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaCliente, "Descripción de la cuenta")
      '
      'TxtNombreContrapartida
      '
      Me.TxtNombreContrapartida.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreContrapartida.DataBaseField = Nothing
      Me.TxtNombreContrapartida.DataBaseValue = ""
      Me.TxtNombreContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreContrapartida.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreContrapartida.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreContrapartida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreContrapartida.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreContrapartida.Location = New System.Drawing.Point(599, 21)
      Me.TxtNombreContrapartida.Name = "TxtNombreContrapartida"
      Me.TxtNombreContrapartida.ReadOnly = True
      Me.TxtNombreContrapartida.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreContrapartida.RelatedForm = Nothing
      Me.TxtNombreContrapartida.RelatedTable = Nothing
      Me.TxtNombreContrapartida.Size = New System.Drawing.Size(178, 20)
      Me.TxtNombreContrapartida.TabIndex = 11
      Me.TxtNombreContrapartida.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreContrapartida, "Descripción de la cuenta")
      '
      'TxtNombreCuentaEfectos
      '
      Me.TxtNombreCuentaEfectos.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaEfectos.DataBaseField = Nothing
      Me.TxtNombreCuentaEfectos.DataBaseValue = ""
      Me.TxtNombreCuentaEfectos.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreCuentaEfectos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreCuentaEfectos.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreCuentaEfectos.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreCuentaEfectos.Location = New System.Drawing.Point(117, 66)
      Me.TxtNombreCuentaEfectos.Name = "TxtNombreCuentaEfectos"
      Me.TxtNombreCuentaEfectos.ReadOnly = True
      Me.TxtNombreCuentaEfectos.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaEfectos.RelatedForm = Nothing
      Me.TxtNombreCuentaEfectos.RelatedTable = Nothing
      Me.TxtNombreCuentaEfectos.Size = New System.Drawing.Size(178, 20)
      Me.TxtNombreCuentaEfectos.TabIndex = 18
      Me.TxtNombreCuentaEfectos.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaEfectos, "Descripción de la cuenta")
      '
      'TxtNombreCuentaIRPF
      '
      Me.TxtNombreCuentaIRPF.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaIRPF.DataBaseField = Nothing
      Me.TxtNombreCuentaIRPF.DataBaseValue = ""
      Me.TxtNombreCuentaIRPF.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreCuentaIRPF.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreCuentaIRPF.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreCuentaIRPF.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreCuentaIRPF.Location = New System.Drawing.Point(599, 66)
      Me.TxtNombreCuentaIRPF.Name = "TxtNombreCuentaIRPF"
      Me.TxtNombreCuentaIRPF.ReadOnly = True
      Me.TxtNombreCuentaIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaIRPF.RelatedForm = Nothing
      Me.TxtNombreCuentaIRPF.RelatedTable = Nothing
      Me.TxtNombreCuentaIRPF.Size = New System.Drawing.Size(178, 20)
      Me.TxtNombreCuentaIRPF.TabIndex = 25
      Me.TxtNombreCuentaIRPF.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaIRPF, "Descripción de la cuenta")
      '
      'TZonas
      '
      Me.TZonas.MaxIdLenght = CType(4, Byte)
      Me.TZonas.QuickMaxRegisters = CType(30, Short)
      Me.TZonas.TableName = "Zonas"
      '
      'TxtZona
      '
      Me.TxtZona.AutoFill = True
      Me.TxtZona.BackColor = System.Drawing.Color.Empty
      Me.TxtZona.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TxtZona.DataBaseField = "Zona"
      Me.TxtZona.DataBaseValue = ""
      Me.TxtZona.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtZona.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtZona.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtZona.ForeColor = System.Drawing.SystemColors.ControlText
      Me.ErrorProvider.SetIconPadding(Me.TxtZona, -20)
      Me.TxtZona.Location = New System.Drawing.Point(3, 21)
      Me.TxtZona.MaxLength = 4
      Me.TxtZona.Name = "TxtZona"
      Me.TxtZona.ReadOnlyBackColor = System.Drawing.Color.Empty
      FieldRelation1.FieldName = "Nombre"
      FieldRelation1.RelatedControl = Me.TxtNombreZona
      Me.TxtZona.RelatedFields.Add(FieldRelation1)
      Me.TxtZona.RelatedForm = GetType(FrmZonas)
      Me.TxtZona.RelatedTable = Me.TZonas
      Me.TxtZona.Size = New System.Drawing.Size(64, 20)
      Me.TxtZona.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.TxtZona, "Código de Zona del Cliente")
      '
      'TxtVendedor
      '
      Me.TxtVendedor.AutoFill = True
      Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
      Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TxtVendedor.DataBaseField = "Vendedor"
      Me.TxtVendedor.DataBaseValue = ""
      Me.TxtVendedor.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
      Me.ErrorProvider.SetIconPadding(Me.TxtVendedor, -20)
      Me.TxtVendedor.Location = New System.Drawing.Point(375, 21)
      Me.TxtVendedor.MaxLength = 3
      Me.TxtVendedor.Name = "TxtVendedor"
      Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
      FieldRelation2.FieldName = "Nombre"
      FieldRelation2.RelatedControl = Me.TxtNombreVendedor
      Me.TxtVendedor.RelatedFields.Add(FieldRelation2)
      Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
      Me.TxtVendedor.RelatedTable = Me.TVendedores
      Me.TxtVendedor.Size = New System.Drawing.Size(64, 20)
      Me.TxtVendedor.TabIndex = 6
      Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código del vendedor (agente comercial) que atiende al cliente")
      '
      'TVendedores
      '
      Me.TVendedores.MaxIdLenght = CType(3, Byte)
      Me.TVendedores.QuickMaxRegisters = CType(30, Short)
      Me.TVendedores.TableName = "Vendedores"
      '
      'TxtSector
      '
      Me.TxtSector.AutoFill = True
      Me.TxtSector.BackColor = System.Drawing.Color.Empty
      Me.TxtSector.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TxtSector.DataBaseField = "Sector"
      Me.TxtSector.DataBaseValue = ""
      Me.TxtSector.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtSector.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtSector.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtSector.ForeColor = System.Drawing.SystemColors.ControlText
      Me.ErrorProvider.SetIconPadding(Me.TxtSector, -20)
      Me.TxtSector.Location = New System.Drawing.Point(3, 21)
      Me.TxtSector.MaxLength = 6
      Me.TxtSector.Name = "TxtSector"
      Me.TxtSector.ReadOnlyBackColor = System.Drawing.Color.Empty
      FieldRelation3.FieldName = "Nombre"
      FieldRelation3.RelatedControl = Me.TxtNombreSector
      Me.TxtSector.RelatedFields.Add(FieldRelation3)
      Me.TxtSector.RelatedForm = GetType(FrmSectores)
      Me.TxtSector.RelatedTable = Me.TSectores
      Me.TxtSector.Size = New System.Drawing.Size(64, 20)
      Me.TxtSector.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.TxtSector, "Sector actividad de Cliente")
      '
      'TSectores
      '
      Me.TSectores.MaxIdLenght = CType(6, Byte)
      Me.TSectores.QuickMaxRegisters = CType(30, Short)
      Me.TSectores.TableName = "Sectores"
      '
      'TxtTarifa
      '
      Me.TxtTarifa.AutoFill = True
      Me.TxtTarifa.BackColor = System.Drawing.Color.Empty
      Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TxtTarifa.DataBaseField = "Tarifa"
      Me.TxtTarifa.DataBaseValue = ""
      Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
      Me.ErrorProvider.SetIconPadding(Me.TxtTarifa, -20)
      Me.TxtTarifa.Location = New System.Drawing.Point(3, 21)
      Me.TxtTarifa.MaxLength = 2
      Me.TxtTarifa.Name = "TxtTarifa"
      Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
      FieldRelation4.FieldName = "Nombre"
      FieldRelation4.RelatedControl = Me.TxtNombreTarifa
      Me.TxtTarifa.RelatedFields.Add(FieldRelation4)
      Me.TxtTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
      Me.TxtTarifa.RelatedTable = Me.TTarifas
      Me.TxtTarifa.Size = New System.Drawing.Size(64, 20)
      Me.TxtTarifa.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Código de Tarifa")
      '
      'TTarifas
      '
      Me.TTarifas.MaxIdLenght = CType(2, Byte)
      Me.TTarifas.QuickMaxRegisters = CType(30, Short)
      Me.TTarifas.TableName = "Tarifas"
      '
      'LayOutGenereal
      '
      Me.LayOutGenereal.ColumnCount = 1
      Me.LayOutGenereal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.LayOutGenereal.Controls.Add(Me.Row01, 0, 0)
      Me.LayOutGenereal.Controls.Add(Me.Row02, 0, 1)
      Me.LayOutGenereal.Controls.Add(Me.Row03, 0, 2)
      Me.LayOutGenereal.Controls.Add(Me.Row04, 0, 3)
      Me.LayOutGenereal.Controls.Add(Me.Row05, 0, 4)
      Me.LayOutGenereal.Controls.Add(Me.Row06, 0, 7)
      Me.LayOutGenereal.Controls.Add(Me.Row07, 0, 6)
      Me.LayOutGenereal.Controls.Add(Me.Row08, 0, 5)
      Me.LayOutGenereal.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LayOutGenereal.Location = New System.Drawing.Point(3, 3)
      Me.LayOutGenereal.Name = "LayOutGenereal"
      Me.LayOutGenereal.RowCount = 8
      Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
      Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.LayOutGenereal.Size = New System.Drawing.Size(965, 557)
      Me.LayOutGenereal.TabIndex = 0
      '
      'Row01
      '
      Me.Row01.ColumnCount = 6
      Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
      Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
      Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
      Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
      Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
      Me.Row01.Controls.Add(Me.LblNIF, 1, 0)
      Me.Row01.Controls.Add(Me.TxtNIF, 1, 1)
      Me.Row01.Controls.Add(Me.TxtNombre, 3, 1)
      Me.Row01.Controls.Add(Me.LblNombre, 3, 0)
      Me.Row01.Controls.Add(Me.TxtApellido1, 4, 1)
      Me.Row01.Controls.Add(Me.LblApellido1, 4, 0)
      Me.Row01.Controls.Add(Me.TxtApellido2, 5, 1)
      Me.Row01.Controls.Add(Me.LblApellido2, 5, 0)
      Me.Row01.Controls.Add(Me.LblTipoNif, 2, 0)
      Me.Row01.Controls.Add(Me.CmbTipoNif, 2, 1)
      Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
      Me.Row01.Location = New System.Drawing.Point(0, 0)
      Me.Row01.Margin = New System.Windows.Forms.Padding(0)
      Me.Row01.Name = "Row01"
      Me.Row01.RowCount = 2
      Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
      Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.Row01.Size = New System.Drawing.Size(965, 45)
      Me.Row01.TabIndex = 0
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
      Me.LblCodigo.Size = New System.Drawing.Size(74, 15)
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
      Me.IdTxt.Location = New System.Drawing.Point(3, 21)
      Me.IdTxt.MaxLength = 6
      Me.IdTxt.Name = "IdTxt"
      Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
      Me.IdTxt.ScrollBars = False
      Me.IdTxt.Size = New System.Drawing.Size(74, 20)
      Me.IdTxt.TabIndex = 1
      Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de Cliente")
      '
      'LblNIF
      '
      Me.LblNIF.AutoSize = True
      Me.LblNIF.BackColor = System.Drawing.SystemColors.Control
      Me.LblNIF.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblNIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblNIF.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblNIF.Location = New System.Drawing.Point(83, 3)
      Me.LblNIF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
      Me.LblNIF.Name = "LblNIF"
      Me.LblNIF.Size = New System.Drawing.Size(115, 15)
      Me.LblNIF.TabIndex = 2
      Me.LblNIF.Text = "NIF / DNI"
      Me.LblNIF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'TxtNIF
      '
      Me.TxtNIF.BackColor = System.Drawing.Color.Empty
      Me.TxtNIF.DataBaseField = "NIF"
      Me.TxtNIF.DataBaseValue = ""
      Me.TxtNIF.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNIF.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNIF.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNIF.ForeColor = System.Drawing.SystemColors.ControlText
      Me.ErrorProvider.SetIconPadding(Me.TxtNIF, -20)
      Me.TxtNIF.Location = New System.Drawing.Point(83, 21)
      Me.TxtNIF.MaxLength = 15
      Me.TxtNIF.Name = "TxtNIF"
      Me.TxtNIF.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNIF.RelatedForm = Nothing
      Me.TxtNIF.RelatedTable = Nothing
      Me.TxtNIF.Size = New System.Drawing.Size(115, 20)
      Me.TxtNIF.TabIndex = 3
      Me.MainToolTip.SetToolTip(Me.TxtNIF, "NIF o DNI de Cliente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En caso de DNI no indique la letra." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El progra" &
      "ma la determinará por usted para que puede comprobarla.")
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
      Me.ErrorProvider.SetIconPadding(Me.TxtNombre, -20)
      Me.TxtNombre.IsRequired = True
      Me.TxtNombre.Location = New System.Drawing.Point(324, 21)
      Me.TxtNombre.MaxLength = 200
      Me.TxtNombre.Name = "TxtNombre"
      Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombre.RelatedForm = Nothing
      Me.TxtNombre.RelatedTable = Nothing
      Me.TxtNombre.Size = New System.Drawing.Size(208, 20)
      Me.TxtNombre.TabIndex = 7
      Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de pila del Cliente cuando es persona física." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En cualquier otro caso nombre fi" &
      "scal de la empresa o entidad.")
      '
      'LblNombre
      '
      Me.LblNombre.AutoSize = True
      Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
      Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblNombre.Location = New System.Drawing.Point(324, 3)
      Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
      Me.LblNombre.Name = "LblNombre"
      Me.LblNombre.Size = New System.Drawing.Size(208, 15)
      Me.LblNombre.TabIndex = 6
      Me.LblNombre.Text = "Nombre"
      Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'TxtApellido1
      '
      Me.TxtApellido1.BackColor = System.Drawing.Color.Empty
      Me.TxtApellido1.DataBaseField = "Apellido1"
      Me.TxtApellido1.DataBaseValue = ""
      Me.TxtApellido1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtApellido1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtApellido1.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtApellido1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.ErrorProvider.SetIconPadding(Me.TxtApellido1, -20)
      Me.TxtApellido1.Location = New System.Drawing.Point(538, 21)
      Me.TxtApellido1.MaxLength = 100
      Me.TxtApellido1.Name = "TxtApellido1"
      Me.TxtApellido1.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtApellido1.RelatedForm = Nothing
      Me.TxtApellido1.RelatedTable = Nothing
      Me.TxtApellido1.Size = New System.Drawing.Size(208, 20)
      Me.TxtApellido1.TabIndex = 9
      Me.MainToolTip.SetToolTip(Me.TxtApellido1, "Primer Apellido de Cliente cuando se trate de persona física")
      '
      'LblApellido1
      '
      Me.LblApellido1.AutoSize = True
      Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
      Me.LblApellido1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblApellido1.Location = New System.Drawing.Point(538, 3)
      Me.LblApellido1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
      Me.LblApellido1.Name = "LblApellido1"
      Me.LblApellido1.Size = New System.Drawing.Size(208, 15)
      Me.LblApellido1.TabIndex = 8
      Me.LblApellido1.Text = "Primer Apellido"
      Me.LblApellido1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'TxtApellido2
      '
      Me.TxtApellido2.BackColor = System.Drawing.Color.Empty
      Me.TxtApellido2.DataBaseField = "Apellido2"
      Me.TxtApellido2.DataBaseValue = ""
      Me.TxtApellido2.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtApellido2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtApellido2.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtApellido2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.ErrorProvider.SetIconPadding(Me.TxtApellido2, -20)
      Me.TxtApellido2.Location = New System.Drawing.Point(752, 21)
      Me.TxtApellido2.MaxLength = 100
      Me.TxtApellido2.Name = "TxtApellido2"
      Me.TxtApellido2.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtApellido2.RelatedForm = Nothing
      Me.TxtApellido2.RelatedTable = Nothing
      Me.TxtApellido2.Size = New System.Drawing.Size(210, 20)
      Me.TxtApellido2.TabIndex = 11
      Me.MainToolTip.SetToolTip(Me.TxtApellido2, "Segundo Apellido de Cliente cuando se trate de persona física")
      '
      'LblApellido2
      '
      Me.LblApellido2.AutoSize = True
      Me.LblApellido2.BackColor = System.Drawing.SystemColors.Control
      Me.LblApellido2.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblApellido2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblApellido2.Location = New System.Drawing.Point(752, 3)
      Me.LblApellido2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
      Me.LblApellido2.Name = "LblApellido2"
      Me.LblApellido2.Size = New System.Drawing.Size(210, 15)
      Me.LblApellido2.TabIndex = 10
      Me.LblApellido2.Text = "Segundo Apellido"
      Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'LblTipoNif
      '
      Me.LblTipoNif.AutoSize = True
      Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
      Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
      Me.LblTipoNif.Location = New System.Drawing.Point(204, 0)
      Me.LblTipoNif.Name = "LblTipoNif"
      Me.LblTipoNif.Size = New System.Drawing.Size(114, 18)
      Me.LblTipoNif.TabIndex = 4
      Me.LblTipoNif.Text = "Tipo NIF SII"
      Me.LblTipoNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'CmbTipoNif
      '
      Me.CmbTipoNif.BackColor = System.Drawing.Color.Empty
      Me.CmbTipoNif.ContentType = Pribeza.WinForms.DbContentType.NullableIndex ' the position in its list or none (TipoNIF is a nullable number), as its Nothing value says
      Me.CmbTipoNif.DataBaseField = "TipoNIF"
      Me.CmbTipoNif.DataBaseValue = Nothing
      Me.CmbTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
      Me.CmbTipoNif.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
      Me.CmbTipoNif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.CmbTipoNif.DropDownWidth = 410
      Me.CmbTipoNif.EnableClear = True
      Me.CmbTipoNif.FocusedBackColor = System.Drawing.Color.Azure
      Me.CmbTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CmbTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
      Me.CmbTipoNif.Items.AddRange(New Object() {"NIF-DNI", "NIF-IVA", "Pasaporte", "Documento oficial de identificación expedido por el país o territorio de residencia", "Certificado de residencia", "Otro documento probatorio"})
      Me.CmbTipoNif.Location = New System.Drawing.Point(204, 21)
      Me.CmbTipoNif.Name = "CmbTipoNif"
      Me.CmbTipoNif.RelatedForm = Nothing
      Me.CmbTipoNif.Size = New System.Drawing.Size(114, 21)
      Me.CmbTipoNif.TabIndex = 5
      Me.MainToolTip.SetToolTip(Me.CmbTipoNif, resources.GetString("CmbTipoNif.ToolTip"))
      '
      'Row02
      '
      Me.Row02.ColumnCount = 3
      Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.Row02.Controls.Add(Me.TxtDomicilio, 2, 1)
      Me.Row02.Controls.Add(Me.TxtFiscal, 0, 1)
      Me.Row02.Controls.Add(Me.Lbldomicilio, 2, 0)
      Me.Row02.Controls.Add(Me.LblFiscal, 0, 0)
      Me.Row02.Controls.Add(Me.TxtComercial, 1, 1)
      Me.Row02.Controls.Add(Me.LblComercial, 1, 0)
      Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
      Me.Row02.Location = New System.Drawing.Point(0, 45)
      Me.Row02.Margin = New System.Windows.Forms.Padding(0)
      Me.Row02.Name = "Row02"
      Me.Row02.RowCount = 2
      Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
      Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.Row02.Size = New System.Drawing.Size(965, 45)
      Me.Row02.TabIndex = 1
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
      Me.TxtDomicilio.Location = New System.Drawing.Point(645, 21)
      Me.TxtDomicilio.MaxLength = 200
      Me.TxtDomicilio.Name = "TxtDomicilio"
      Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
    End Sub

#End Region

#Region " Campos Personalizados "

#End Region

#Region " Eventos personalizados "

#End Region

  End Class
End Namespace
