Imports Pribeza
Imports FENLEREN.Data.Common
Imports Pribeza.SearchEngine
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports System.Drawing.Imaging
Imports FENLEREN.Windows.Maestros.Productos
Imports FENLEREN.Windows.Query
Imports FENLEREN.Windows.Maestros.Tesoreria
Imports FENLEREN.Windows.Documents
Imports Pribeza.Reporting


Namespace Maestros.Clientes

    Partial Public Class FrmAcreedores

        Inherits BaseWindow

        Private Sub InitializeComponentPart3()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAcreedores))
            Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Me.LblSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblSector.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblSector.Location = New System.Drawing.Point(303, 47)
            Me.LblSector.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblSector.Name = "LblSector"
            Me.LblSector.Size = New System.Drawing.Size(84, 15)
            Me.LblSector.TabIndex = 9
            Me.LblSector.Text = "Sector"
            Me.LblSector.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LblSubSectorDeno.AutoSize = True
            Me.LblSubSectorDeno.BackColor = System.Drawing.SystemColors.Control
            Me.LblSubSectorDeno.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblSubSectorDeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblSubSectorDeno.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblSubSectorDeno.Location = New System.Drawing.Point(417, 88)
            Me.LblSubSectorDeno.Name = "LblSubSectorDeno"
            Me.LblSubSectorDeno.Size = New System.Drawing.Size(444, 18)
            Me.LblSubSectorDeno.TabIndex = 17
            Me.LblSubSectorDeno.Text = "Descripción"
            Me.LblSubSectorDeno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CmdSearchSubSector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchSubSector.Image = My.Resources.Resources.Magnify
            Me.CmdSearchSubSector.Location = New System.Drawing.Point(391, 109)
            Me.CmdSearchSubSector.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
            Me.CmdSearchSubSector.MaximumSize = New System.Drawing.Size(0, 21)
            Me.CmdSearchSubSector.Name = "CmdSearchSubSector"
            Me.CmdSearchSubSector.Size = New System.Drawing.Size(20, 20)
            Me.CmdSearchSubSector.TabIndex = 16
            Me.CmdSearchSubSector.TextBox = Me.TxtSubsector
            Me.MainToolTip.SetToolTip(Me.CmdSearchSubSector, "Seleccione el Código de Sub-Sector de Actividad")
            Me.CmdSearchSector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchSector.Image = My.Resources.Resources.Magnify
            Me.CmdSearchSector.Location = New System.Drawing.Point(391, 65)
            Me.CmdSearchSector.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
            Me.CmdSearchSector.Name = "CmdSearchSector"
            Me.CmdSearchSector.Size = New System.Drawing.Size(20, 20)
            Me.CmdSearchSector.TabIndex = 11
            Me.CmdSearchSector.TextBox = Me.TxtSector
            Me.MainToolTip.SetToolTip(Me.CmdSearchSector, "Seleccione el Código de Sector de Actividad")
            Me.LblSubSector.AutoSize = True
            Me.LblSubSector.BackColor = System.Drawing.SystemColors.Control
            Me.LblSubSector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblSubSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblSubSector.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblSubSector.Location = New System.Drawing.Point(303, 88)
            Me.LblSubSector.Name = "LblSubSector"
            Me.LblSubSector.Size = New System.Drawing.Size(84, 18)
            Me.LblSubSector.TabIndex = 14
            Me.LblSubSector.Text = "Subsector"
            Me.LblSubSector.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.SearchButton2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SearchButton2.Image = My.Resources.Resources.Magnify
            Me.SearchButton2.Location = New System.Drawing.Point(391, 21)
            Me.SearchButton2.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
            Me.SearchButton2.Name = "SearchButton2"
            Me.SearchButton2.Size = New System.Drawing.Size(20, 20)
            Me.SearchButton2.TabIndex = 6
            Me.SearchButton2.TextBox = Me.TxtZona
            Me.MainToolTip.SetToolTip(Me.SearchButton2, "Seleccione el Código de Zona  ")
            Me.LblZonaDeno.AutoSize = True
            Me.LblZonaDeno.BackColor = System.Drawing.SystemColors.Control
            Me.LblZonaDeno.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblZonaDeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblZonaDeno.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblZonaDeno.Location = New System.Drawing.Point(417, 3)
            Me.LblZonaDeno.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblZonaDeno.Name = "LblZonaDeno"
            Me.LblZonaDeno.Size = New System.Drawing.Size(444, 15)
            Me.LblZonaDeno.TabIndex = 7
            Me.LblZonaDeno.Text = "Descripción"
            Me.LblZonaDeno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LblBloqueo.AutoSize = True
            Me.LblBloqueo.BackColor = System.Drawing.SystemColors.Control
            Me.LblBloqueo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblBloqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblBloqueo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblBloqueo.Location = New System.Drawing.Point(3, 0)
            Me.LblBloqueo.Name = "LblBloqueo"
            Me.LblBloqueo.Size = New System.Drawing.Size(294, 18)
            Me.LblBloqueo.TabIndex = 0
            Me.LblBloqueo.Text = "Bloqueo de acreedor"
            Me.LblBloqueo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CmbBloqueo.BackColor = System.Drawing.Color.Empty
            Me.CmbBloqueo.ContentType = Pribeza.WinForms.DbContentType.CustomList
            Me.CmbBloqueo.DataBaseField = "TipoBloqueo"
            Me.CmbBloqueo.DataBaseValue = -1
            Me.CmbBloqueo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbBloqueo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbBloqueo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbBloqueo.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbBloqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbBloqueo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbBloqueo.Items.AddRange(New Object() {"Sin asignar", "Advertencia", "Bloqueado"})
            Me.CmbBloqueo.Location = New System.Drawing.Point(3, 21)
            Me.CmbBloqueo.Name = "CmbBloqueo"
            Me.CmbBloqueo.RelatedForm = Nothing
            Me.CmbBloqueo.Size = New System.Drawing.Size(294, 21)
            Me.CmbBloqueo.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.CmbBloqueo, "Indica el tipo de bloqueo que afecta a la cuenta")
            Me.LblTextoBloqueo.AutoSize = True
            Me.LblTextoBloqueo.BackColor = System.Drawing.SystemColors.Control
            Me.LblTextoBloqueo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTextoBloqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTextoBloqueo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTextoBloqueo.Location = New System.Drawing.Point(3, 44)
            Me.LblTextoBloqueo.Name = "LblTextoBloqueo"
            Me.LblTextoBloqueo.Size = New System.Drawing.Size(294, 18)
            Me.LblTextoBloqueo.TabIndex = 2
            Me.LblTextoBloqueo.Text = "Texto de bloqueo"
            Me.LblTextoBloqueo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.TxtTextoBloqueo.BackColor = System.Drawing.Color.Empty
            Me.TxtTextoBloqueo.DataBaseField = "TextoBloqueo"
            Me.TxtTextoBloqueo.DataBaseValue = ""
            Me.TxtTextoBloqueo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTextoBloqueo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtTextoBloqueo.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtTextoBloqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTextoBloqueo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTextoBloqueo.Location = New System.Drawing.Point(3, 65)
            Me.TxtTextoBloqueo.MaxLength = 2000
            Me.TxtTextoBloqueo.Multiline = True
            Me.TxtTextoBloqueo.Name = "TxtTextoBloqueo"
            Me.TxtTextoBloqueo.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtTextoBloqueo.RelatedForm = Nothing
            Me.TxtTextoBloqueo.RelatedTable = Nothing
            Me.Row07.SetRowSpan(Me.TxtTextoBloqueo, 5)
            Me.TxtTextoBloqueo.Size = New System.Drawing.Size(294, 108)
            Me.TxtTextoBloqueo.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.TxtTextoBloqueo, "En caso de que se bloquee la cuenta, se mostrará este texto en las ventanas de mov" &
        "imientos para indicar al usuario el motivo.")
            Me.LblGrupoCompras.AutoSize = True
            Me.LblGrupoCompras.BackColor = System.Drawing.SystemColors.Control
            Me.LblGrupoCompras.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblGrupoCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblGrupoCompras.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblGrupoCompras.Location = New System.Drawing.Point(303, 132)
            Me.LblGrupoCompras.Name = "LblGrupoCompras"
            Me.LblGrupoCompras.Size = New System.Drawing.Size(84, 18)
            Me.LblGrupoCompras.TabIndex = 19
            Me.LblGrupoCompras.Text = "Grupo Compras"
            Me.LblGrupoCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LblNombreGrupo.AutoSize = True
            Me.LblNombreGrupo.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreGrupo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreGrupo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreGrupo.Location = New System.Drawing.Point(417, 132)
            Me.LblNombreGrupo.Name = "LblNombreGrupo"
            Me.LblNombreGrupo.Size = New System.Drawing.Size(444, 18)
            Me.LblNombreGrupo.TabIndex = 22
            Me.LblNombreGrupo.Text = "Descripción"
            Me.LblNombreGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.TxtGrupoCompras.AutoFill = True
            Me.TxtGrupoCompras.BackColor = System.Drawing.SystemColors.Control
            Me.TxtGrupoCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtGrupoCompras.DataBaseField = "GrupoCompras"
            Me.TxtGrupoCompras.DataBaseValue = ""
            Me.TxtGrupoCompras.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtGrupoCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtGrupoCompras.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtGrupoCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtGrupoCompras.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtGrupoCompras.Location = New System.Drawing.Point(303, 153)
            Me.TxtGrupoCompras.MaxLength = 3
            Me.TxtGrupoCompras.Name = "TxtGrupoCompras"
            Me.TxtGrupoCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
            FieldRelation1.FieldName = "Nombre"
            FieldRelation1.RelatedControl = Me.TxtNombreGrupo
            Me.TxtGrupoCompras.RelatedFields.Add(FieldRelation1)
            Me.TxtGrupoCompras.RelatedForm = GetType(FrmGruposCompra)
            Me.TxtGrupoCompras.RelatedTable = Me.TGruposCompra
            Me.TxtGrupoCompras.Size = New System.Drawing.Size(84, 20)
            Me.TxtGrupoCompras.TabIndex = 20
            Me.MainToolTip.SetToolTip(Me.TxtGrupoCompras, "Grupo de compras al que pertenece el acreedor / proveedor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará en la conformación" &
        " de facturas para una búsqueda más ágil.")
            Me.TGruposCompra.MaxIdLenght = CType(3, Byte)
            Me.TGruposCompra.QuickMaxRegisters = CType(30, Short)
            Me.TGruposCompra.TableName = "GruposCompra"
            Me.CmdBuscaGrupoCompras.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdBuscaGrupoCompras.Image = My.Resources.Resources.Magnify
            Me.CmdBuscaGrupoCompras.Location = New System.Drawing.Point(391, 153)
            Me.CmdBuscaGrupoCompras.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
            Me.CmdBuscaGrupoCompras.MaximumSize = New System.Drawing.Size(0, 21)
            Me.CmdBuscaGrupoCompras.Name = "CmdBuscaGrupoCompras"
            Me.CmdBuscaGrupoCompras.Size = New System.Drawing.Size(20, 20)
            Me.CmdBuscaGrupoCompras.TabIndex = 21
            Me.CmdBuscaGrupoCompras.TextBox = Me.TxtGrupoCompras
            Me.MainToolTip.SetToolTip(Me.CmdBuscaGrupoCompras, "Seleccione el Código del grupo de Compras al que pertenece ")
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SolidBoth
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.Font = Nothing
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvContactos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.DgvContactos.Columns.Add(Me.ClNombreContacto)
            Me.DgvContactos.Columns.Add(Me.ClCargoContacto)
            Me.DgvContactos.Columns.Add(Me.ClTelefonoContacto)
            Me.DgvContactos.Columns.Add(Me.ClEmailContacto)
            Me.DgvContactos.Columns.Add(Me.ClNotasContacto)
            Me.DgvContactos.DataTable = Me.TContactos
            Me.DgvContactos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvContactos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SolidBoth
            Me.DgvContactos.DefaultCellStyle.Font = Nothing
            Me.DgvContactos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvContactos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvContactos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DgvContactos.EditorValue = Nothing
            Me.DgvContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvContactos.Location = New System.Drawing.Point(3, 436)
            Me.DgvContactos.MarkFormAsModified = True
            Me.DgvContactos.Name = "DgvContactos"
            Me.DgvContactos.ReadOnly = False
            Me.DgvContactos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.DgvContactos.RowsDefaultCellStyle.Font = Nothing
            Me.DgvContactos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.DgvContactos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvContactos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvContactos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
            Me.DgvContactos.RowsEditingCellStyle.Font = Nothing
            Me.DgvContactos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvContactos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvContactos.Size = New System.Drawing.Size(864, 110)
            Me.DgvContactos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
            Me.DgvContactos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvContactos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
            Me.DgvContactos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvContactos.TabIndex = 7
            Me.MainToolTip.SetToolTip(Me.DgvContactos, "Lista de contactos del acreedor / proveedor")
            Me.ClNombreContacto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Ignore
            Me.ClNombreContacto.ButtonImage = Nothing
            Me.ClNombreContacto.ColumnTitle = "Nombre"
            Me.ClNombreContacto.DataBaseField = "Nombre"
            Me.ClNombreContacto.DataTable = Nothing
            Me.ClNombreContacto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClNombreContacto.DefaultCellStyle.Font = Nothing
            Me.ClNombreContacto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClNombreContacto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClNombreContacto.FillWeight = CType(25, Byte)
            Me.ClNombreContacto.MaxLenght = 200
            Me.ClNombreContacto.Name = "ClNombreContacto"
            Me.ClNombreContacto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Me.ClNombreContacto.RelatedForm = Nothing
            DGVTextBoxCell1.DataTable = Nothing
            DGVTextBoxCell1.DataValue = ""
            DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell1.ShowButton = False
            Me.ClNombreContacto.SummaryCell = DGVTextBoxCell1
            Me.ClNombreContacto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClNombreContacto.SummaryCellStyle.Font = Nothing
            Me.ClNombreContacto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClNombreContacto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClNombreContacto.ToolTipText = "Nombre del contacto"
            Me.ClNombreContacto.Width = 187
            Me.ClCargoContacto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Ignore
            Me.ClCargoContacto.ButtonImage = Nothing
            Me.ClCargoContacto.ColumnTitle = "Cargo"
            Me.ClCargoContacto.DataBaseField = "Cargo"
            Me.ClCargoContacto.DataTable = Nothing
            Me.ClCargoContacto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClCargoContacto.DefaultCellStyle.Font = Nothing
            Me.ClCargoContacto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClCargoContacto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClCargoContacto.FillWeight = CType(15, Byte)
            Me.ClCargoContacto.MaxLenght = 50
            Me.ClCargoContacto.Name = "ClCargoContacto"
            Me.ClCargoContacto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Me.ClCargoContacto.RelatedForm = Nothing
            DGVTextBoxCell2.DataTable = Nothing
            DGVTextBoxCell2.DataValue = ""
            DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell2.ShowButton = False
            Me.ClCargoContacto.SummaryCell = DGVTextBoxCell2
            Me.ClCargoContacto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClCargoContacto.SummaryCellStyle.Font = Nothing
            Me.ClCargoContacto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClCargoContacto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClCargoContacto.ToolTipText = "Cargo que ocupa el contacto"
            Me.ClCargoContacto.Width = 112
            Me.ClTelefonoContacto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Ignore
            Me.ClTelefonoContacto.ButtonImage = Nothing
            Me.ClTelefonoContacto.ColumnTitle = "Teléfono"
            Me.ClTelefonoContacto.DataBaseField = "Tlf"
            Me.ClTelefonoContacto.DataTable = Nothing
            Me.ClTelefonoContacto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClTelefonoContacto.DefaultCellStyle.Font = Nothing
            Me.ClTelefonoContacto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClTelefonoContacto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClTelefonoContacto.FillWeight = CType(15, Byte)
            Me.ClTelefonoContacto.MaxLenght = 30
            Me.ClTelefonoContacto.Name = "ClTelefonoContacto"
            Me.ClTelefonoContacto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Me.ClTelefonoContacto.RelatedForm = Nothing
            DGVTextBoxCell3.DataTable = Nothing
            DGVTextBoxCell3.DataValue = ""
            DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell3.ShowButton = False
            Me.ClTelefonoContacto.SummaryCell = DGVTextBoxCell3
            Me.ClTelefonoContacto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClTelefonoContacto.SummaryCellStyle.Font = Nothing
            Me.ClTelefonoContacto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClTelefonoContacto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClTelefonoContacto.ToolTipText = "Teléfono del contacto"
            Me.ClTelefonoContacto.Width = 113
            Me.ClEmailContacto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Ignore
            Me.ClEmailContacto.ButtonImage = Nothing
            Me.ClEmailContacto.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
            Me.ClEmailContacto.ColumnTitle = "Correo Electrónico"
            Me.ClEmailContacto.DataBaseField = "Email"
            Me.ClEmailContacto.DataTable = Nothing
            Me.ClEmailContacto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClEmailContacto.DefaultCellStyle.Font = Nothing
            Me.ClEmailContacto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClEmailContacto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClEmailContacto.FillWeight = CType(30, Byte)
            Me.ClEmailContacto.MaxLenght = 200
            Me.ClEmailContacto.Name = "ClEmailContacto"
            Me.ClEmailContacto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Me.ClEmailContacto.RelatedForm = Nothing
            DGVTextBoxCell4.DataTable = Nothing
            DGVTextBoxCell4.DataValue = ""
            DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell4.ShowButton = False
            Me.ClEmailContacto.SummaryCell = DGVTextBoxCell4
            Me.ClEmailContacto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClEmailContacto.SummaryCellStyle.Font = Nothing
            Me.ClEmailContacto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClEmailContacto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClEmailContacto.ToolTipText = "Email del contacto"
            Me.ClEmailContacto.Width = 225
            Me.ClNotasContacto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Ignore
            Me.ClNotasContacto.ButtonImage = Nothing
            Me.ClNotasContacto.ColumnTitle = "Notas"
            Me.ClNotasContacto.DataBaseField = "Notas"
            Me.ClNotasContacto.DataTable = Nothing
            Me.ClNotasContacto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClNotasContacto.DefaultCellStyle.Font = Nothing
            Me.ClNotasContacto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClNotasContacto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClNotasContacto.FillWeight = CType(30, Byte)
            Me.ClNotasContacto.MaxLenght = 200
            Me.ClNotasContacto.Name = "ClNotasContacto"
            Me.ClNotasContacto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Me.ClNotasContacto.RelatedForm = Nothing
            DGVTextBoxCell5.DataTable = Nothing
            DGVTextBoxCell5.DataValue = ""
            DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell5.ShowButton = False
            Me.ClNotasContacto.SummaryCell = DGVTextBoxCell5
            Me.ClNotasContacto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClNotasContacto.SummaryCellStyle.Font = Nothing
            Me.ClNotasContacto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClNotasContacto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClNotasContacto.ToolTipText = "Notas internas acerca del contacto"
            Me.ClNotasContacto.Width = 225
            Me.TContactos.MaxIdLenght = CType(6, Byte)
            Me.TContactos.QuickMaxRegisters = CType(30, Short)
            Me.TContactos.TableName = "Contactos"
            Me.LblContactos.AutoSize = True
            Me.LblContactos.BackColor = System.Drawing.Color.LightGreen
            Me.LblContactos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblContactos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblContactos.ForeColor = System.Drawing.Color.Navy
            Me.LblContactos.Location = New System.Drawing.Point(3, 407)
            Me.LblContactos.Name = "LblContactos"
            Me.LblContactos.Size = New System.Drawing.Size(864, 26)
            Me.LblContactos.TabIndex = 6
            Me.LblContactos.Text = "Lista de Contactos"
            Me.LblContactos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.TProveedores.EnsureUpdate = True
            Me.TProveedores.EsAcreedor = True
            Me.TProveedores.MaxIdLenght = CType(6, Byte)
            Me.TProveedores.QuickMaxRegisters = CType(30, Short)
            Me.TProveedores.TableName = "Proveedores"
            Me.MainTab.Controls.Add(Me.TbGeneral)
            Me.MainTab.Controls.Add(Me.TbpOtrosYCondiciones)
            Me.MainTab.Controls.Add(Me.TbpObservaciones)
            Me.MainTab.Controls.Add(Me.TbpDocumentacion)
            Me.MainTab.Controls.Add(Me.TbpRecibos)
            Me.MainTab.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainTab.Location = New System.Drawing.Point(0, 31)
            Me.MainTab.Name = "MainTab"
            Me.MainTab.SelectedIndex = 0
            Me.MainTab.Size = New System.Drawing.Size(884, 581)
            Me.MainTab.TabIndex = 1
            Me.TbGeneral.AutoScroll = True
            Me.TbGeneral.AutoScrollMinSize = New System.Drawing.Size(640, 480)
            Me.TbGeneral.BackColor = System.Drawing.SystemColors.Control
            Me.TbGeneral.Controls.Add(Me.LayOutGenereal)
            Me.TbGeneral.Location = New System.Drawing.Point(4, 22)
            Me.TbGeneral.Name = "TbGeneral"
            Me.TbGeneral.Padding = New System.Windows.Forms.Padding(3)
            Me.TbGeneral.Size = New System.Drawing.Size(876, 555)
            Me.TbGeneral.TabIndex = 0
            Me.TbGeneral.Text = "General"
            Me.TbpOtrosYCondiciones.AutoScroll = True
            Me.TbpOtrosYCondiciones.AutoScrollMinSize = New System.Drawing.Size(640, 480)
            Me.TbpOtrosYCondiciones.Controls.Add(Me.OtrosDatosLayout)
            Me.TbpOtrosYCondiciones.Location = New System.Drawing.Point(4, 22)
            Me.TbpOtrosYCondiciones.Name = "TbpOtrosYCondiciones"
            Me.TbpOtrosYCondiciones.Padding = New System.Windows.Forms.Padding(3)
            Me.TbpOtrosYCondiciones.Size = New System.Drawing.Size(876, 555)
            Me.TbpOtrosYCondiciones.TabIndex = 3
            Me.TbpOtrosYCondiciones.Text = "Condiciones y otros datos"
            Me.TbpOtrosYCondiciones.UseVisualStyleBackColor = True
            Me.OtrosDatosLayout.BackColor = System.Drawing.SystemColors.Control
            Me.OtrosDatosLayout.ColumnCount = 1
            Me.OtrosDatosLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.OtrosDatosLayout.Controls.Add(Me.Row11, 0, 0)
            Me.OtrosDatosLayout.Controls.Add(Me.Row12, 0, 1)
            Me.OtrosDatosLayout.Controls.Add(Me.Row13, 0, 2)
            Me.OtrosDatosLayout.Controls.Add(Me.Row14, 0, 3)
            Me.OtrosDatosLayout.Controls.Add(Me.LblCuentasContables, 0, 4)
            Me.OtrosDatosLayout.Controls.Add(Me.Row16, 0, 5)
            Me.OtrosDatosLayout.Controls.Add(Me.Row17, 0, 6)
            Me.OtrosDatosLayout.Dock = System.Windows.Forms.DockStyle.Fill
            Me.OtrosDatosLayout.Location = New System.Drawing.Point(3, 3)
            Me.OtrosDatosLayout.Name = "OtrosDatosLayout"
            Me.OtrosDatosLayout.RowCount = 7
            Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
            Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.OtrosDatosLayout.Size = New System.Drawing.Size(870, 549)
            Me.OtrosDatosLayout.TabIndex = 1
            Me.Row11.ColumnCount = 4
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 277.0!))
            Me.Row11.Controls.Add(Me.lblIBAN, 0, 0)
            Me.Row11.Controls.Add(Me.LblBancoSwift, 2, 0)
            Me.Row11.Controls.Add(Me.txtIBAN, 0, 1)
            Me.Row11.Controls.Add(Me.CmbBancoSwift, 2, 1)
            Me.Row11.Controls.Add(Me.LblBancoPropio, 3, 0)
            Me.Row11.Controls.Add(Me.CmbBancoPropio, 3, 1)
            Me.Row11.Controls.Add(Me.CmdEditaIBAN, 1, 1)
            Me.Row11.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row11.Location = New System.Drawing.Point(0, 0)
            Me.Row11.Margin = New System.Windows.Forms.Padding(0)
            Me.Row11.Name = "Row11"
            Me.Row11.RowCount = 2
            Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row11.Size = New System.Drawing.Size(870, 45)
            Me.Row11.TabIndex = 0
            Me.lblIBAN.AutoSize = True
            Me.lblIBAN.BackColor = System.Drawing.SystemColors.Control
            Me.lblIBAN.Dock = System.Windows.Forms.DockStyle.Fill
            Me.lblIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblIBAN.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblIBAN.Location = New System.Drawing.Point(3, 0)
            Me.lblIBAN.Name = "lblIBAN"
            Me.lblIBAN.Size = New System.Drawing.Size(277, 18)
            Me.lblIBAN.TabIndex = 0
            Me.lblIBAN.Text = "Cuenta IBAN (Para transferencias)"
            Me.lblIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LblBancoSwift.AutoSize = True
            Me.LblBancoSwift.BackColor = System.Drawing.SystemColors.Control
            Me.LblBancoSwift.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblBancoSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblBancoSwift.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblBancoSwift.Location = New System.Drawing.Point(313, 0)
            Me.LblBancoSwift.Name = "LblBancoSwift"
            Me.LblBancoSwift.Size = New System.Drawing.Size(277, 18)
            Me.LblBancoSwift.TabIndex = 3
            Me.LblBancoSwift.Text = "SWIFT Cuenta Bancaria (Transferencias)"
            Me.LblBancoSwift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.txtIBAN.BackColor = System.Drawing.Color.Empty
            Me.txtIBAN.DataBaseField = "IBAN"
            Me.txtIBAN.DataBaseValue = ""
            Me.txtIBAN.Dock = System.Windows.Forms.DockStyle.Fill
            Me.txtIBAN.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.txtIBAN.FocusedBackColor = System.Drawing.Color.Empty
            Me.txtIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtIBAN.ForeColor = System.Drawing.SystemColors.ControlText
            Me.txtIBAN.Location = New System.Drawing.Point(3, 21)
            Me.txtIBAN.MaxLength = 40
            Me.txtIBAN.Name = "txtIBAN"
            Me.txtIBAN.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.txtIBAN.RelatedForm = Nothing
            Me.txtIBAN.RelatedTable = Nothing
            Me.txtIBAN.Size = New System.Drawing.Size(277, 20)
            Me.txtIBAN.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.txtIBAN, resources.GetString("txtIBAN.ToolTip"))
            Me.CmbBancoSwift.BackColor = System.Drawing.Color.Empty
            Me.CmbBancoSwift.ContentType = Pribeza.WinForms.DbContentType.SearchBox
            Me.CmbBancoSwift.DataBaseField = "BancoSwift"
            Me.CmbBancoSwift.DataBaseValue = Nothing
            Me.CmbBancoSwift.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbBancoSwift.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbBancoSwift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbBancoSwift.EnableClear = True
            Me.CmbBancoSwift.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbBancoSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbBancoSwift.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbBancoSwift.Location = New System.Drawing.Point(313, 21)
            Me.CmbBancoSwift.MaxLength = 4
            Me.CmbBancoSwift.Name = "CmbBancoSwift"
            Me.CmbBancoSwift.RelatedForm = GetType(FrmBancos)
            Me.CmbBancoSwift.Size = New System.Drawing.Size(277, 21)
            Me.CmbBancoSwift.Sorted = True
            Me.CmbBancoSwift.TabIndex = 4
            Me.MainToolTip.SetToolTip(Me.CmbBancoSwift, "Seleccione el banco al que corresponde la cuenta IBAN del campo anterior." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa" &
        " este banco para calcular el número SWIFT que debe ser proporcionado en las remesas de transferencias.")
            Me.LblBancoPropio.AutoSize = True
            Me.LblBancoPropio.BackColor = System.Drawing.SystemColors.Control
            Me.LblBancoPropio.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblBancoPropio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblBancoPropio.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblBancoPropio.Location = New System.Drawing.Point(596, 0)
            Me.LblBancoPropio.Name = "LblBancoPropio"
            Me.LblBancoPropio.Size = New System.Drawing.Size(271, 18)
            Me.LblBancoPropio.TabIndex = 5
            Me.LblBancoPropio.Text = "Banco propio (Para recibos domiciliados)"
            Me.LblBancoPropio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CmbBancoPropio.BackColor = System.Drawing.Color.Empty
            Me.CmbBancoPropio.ContentType = Pribeza.WinForms.DbContentType.SearchBox
            Me.CmbBancoPropio.DataBaseField = "BancoPropio"
            Me.CmbBancoPropio.DataBaseValue = Nothing
            Me.CmbBancoPropio.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbBancoPropio.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbBancoPropio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbBancoPropio.EnableClear = True
            Me.CmbBancoPropio.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbBancoPropio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbBancoPropio.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbBancoPropio.Location = New System.Drawing.Point(596, 21)
            Me.CmbBancoPropio.MaxLength = 4
            Me.CmbBancoPropio.Name = "CmbBancoPropio"
            Me.CmbBancoPropio.RelatedForm = GetType(FrmNuestrosBancos)
            Me.CmbBancoPropio.Size = New System.Drawing.Size(271, 21)
            Me.CmbBancoPropio.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.CmbBancoPropio, resources.GetString("CmbBancoPropio.ToolTip"))
            Me.CmdEditaIBAN.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdEditaIBAN.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
            Me.CmdEditaIBAN.FlatAppearance.BorderSize = 0
            Me.CmdEditaIBAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdEditaIBAN.Image = My.Resources.Resources.FullView_16x16
            Me.CmdEditaIBAN.Location = New System.Drawing.Point(284, 21)
            Me.CmdEditaIBAN.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
            Me.CmdEditaIBAN.Name = "CmdEditaIBAN"
            Me.CmdEditaIBAN.Size = New System.Drawing.Size(23, 21)
            Me.CmdEditaIBAN.TabIndex = 2
            Me.CmdEditaIBAN.TabStop = False
            Me.CmdEditaIBAN.UseVisualStyleBackColor = True
            Me.Row12.ColumnCount = 9
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row12.Controls.Add(Me.LbldtoPPag, 8, 0)
            Me.Row12.Controls.Add(Me.TxtDtoPP, 8, 1)
            Me.Row12.Controls.Add(Me.LblVto2, 4, 0)
            Me.Row12.Controls.Add(Me.TxtDtoGral, 7, 1)
            Me.Row12.Controls.Add(Me.LblVto1, 3, 0)
            Me.Row12.Controls.Add(Me.CmbMesNoPago, 6, 1)
            Me.Row12.Controls.Add(Me.LblFPago, 0, 0)
            Me.Row12.Controls.Add(Me.TxtFPago, 0, 1)
            Me.Row12.Controls.Add(Me.LblDtoGral, 7, 0)
            Me.Row12.Controls.Add(Me.LblFPagoDeno, 2, 0)
            Me.Row12.Controls.Add(Me.LblMesNoPago, 6, 0)
            Me.Row12.Controls.Add(Me.TxtFpagoDeno, 2, 1)
            Me.Row12.Controls.Add(Me.LblVto3, 5, 0)
            Me.Row12.Controls.Add(Me.CmdSeachFPago, 1, 1)
            Me.Row12.Controls.Add(Me.TxtDiaPago1, 3, 1)
            Me.Row12.Controls.Add(Me.TxtDiaPago2, 4, 1)
            Me.Row12.Controls.Add(Me.TxtDiaPago3, 5, 1)
            Me.Row12.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row12.Location = New System.Drawing.Point(0, 45)
            Me.Row12.Margin = New System.Windows.Forms.Padding(0)
            Me.Row12.Name = "Row12"
            Me.Row12.RowCount = 2
            Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row12.Size = New System.Drawing.Size(870, 45)
            Me.Row12.TabIndex = 1
            Me.LbldtoPPag.AutoSize = True
            Me.LbldtoPPag.BackColor = System.Drawing.SystemColors.Control
            Me.LbldtoPPag.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LbldtoPPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LbldtoPPag.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LbldtoPPag.Location = New System.Drawing.Point(803, 3)
            Me.LbldtoPPag.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LbldtoPPag.Name = "LbldtoPPag"
            Me.LbldtoPPag.Size = New System.Drawing.Size(64, 15)
            Me.LbldtoPPag.TabIndex = 15
            Me.LbldtoPPag.Text = "Dto. P.p."
            Me.LbldtoPPag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.TxtDtoPP.BackColor = System.Drawing.Color.Empty
            Me.TxtDtoPP.DataBaseField = "DtoPPago"
            Me.TxtDtoPP.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtDtoPP.Decimals = CType(2, Byte)
            Me.TxtDtoPP.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtDtoPP.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtDtoPP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtDtoPP.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtDtoPP.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtDtoPP.Location = New System.Drawing.Point(803, 21)
            Me.TxtDtoPP.MaxLength = 6
            Me.TxtDtoPP.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtDtoPP.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
            Me.TxtDtoPP.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtDtoPP.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtDtoPP.Name = "TxtDtoPP"
            Me.TxtDtoPP.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtDtoPP.Size = New System.Drawing.Size(64, 20)
            Me.TxtDtoPP.TabIndex = 16
            Me.TxtDtoPP.Text = "0,00"
            Me.TxtDtoPP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtDtoPP, "Descuento por Pronto Pago")
            Me.TxtDtoPP.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.LblVto2.AutoSize = True
            Me.LblVto2.BackColor = System.Drawing.SystemColors.Control
            Me.LblVto2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVto2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblVto2.Location = New System.Drawing.Point(473, 3)
            Me.LblVto2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblVto2.Name = "LblVto2"
            Me.LblVto2.Size = New System.Drawing.Size(64, 15)
            Me.LblVto2.TabIndex = 7
            Me.LblVto2.Text = "Día Vcto 2"
            Me.LblVto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.TxtDtoGral.BackColor = System.Drawing.Color.Empty
            Me.TxtDtoGral.DataBaseField = "DtoGral"
            Me.TxtDtoGral.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtDtoGral.Decimals = CType(2, Byte)
            Me.TxtDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtDtoGral.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtDtoGral.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtDtoGral.Location = New System.Drawing.Point(733, 21)
            Me.TxtDtoGral.MaxLength = 6
            Me.TxtDtoGral.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtDtoGral.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
            Me.TxtDtoGral.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtDtoGral.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtDtoGral.Name = "TxtDtoGral"
            Me.TxtDtoGral.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtDtoGral.Size = New System.Drawing.Size(64, 20)
            Me.TxtDtoGral.TabIndex = 14
            Me.TxtDtoGral.Text = "0,00"
            Me.TxtDtoGral.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtDtoGral, "Descuento General")
            Me.TxtDtoGral.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.LblVto1.AutoSize = True
            Me.LblVto1.BackColor = System.Drawing.SystemColors.Control
            Me.LblVto1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVto1.ForeColor = System.Drawing.SystemColors.ControlText
        End Sub

    End Class

End Namespace
