Imports Pribeza.Language
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.Common
Imports FENLEREN.SII

Namespace Maestros.Clientes
    Partial Public Class FrmClientes
        Inherits FENLEREN.Windows.Components.BaseWindow

        Private Sub InitializeComponentPart8()
            Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(FrmClientes))
            Dim FieldRelation1 As New Pribeza.WinForms.FieldRelation
            Dim FieldRelation2 As New Pribeza.WinForms.FieldRelation
            Dim FieldRelation3 As New Pribeza.WinForms.FieldRelation
            Dim FieldRelation4 As New Pribeza.WinForms.FieldRelation
            Dim FieldRelation5 As New Pribeza.WinForms.FieldRelation
            Me.TxtRiesgoReferencia.RelatedTable = Nothing
            Me.TxtRiesgoReferencia.Size = New System.Drawing.Size(157, 20)
            Me.TxtRiesgoReferencia.TabIndex = 17
            Me.MainToolTip.SetToolTip(Me.TxtRiesgoReferencia, "Referencia del crédito en la compañía de riesgo")
            '
            'Row23
            '
            Me.Row23.ColumnCount = 6
            Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
            Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
            Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row23.Controls.Add(Me.TxtOficinaContable, 0, 1)
            Me.Row23.Controls.Add(Me.TxtUnidadTramitadora, 0, 3)
            Me.Row23.Controls.Add(Me.TxtNombreOficinaContable, 2, 1)
            Me.Row23.Controls.Add(Me.CmdSearchOficinaContable, 1, 1)
            Me.Row23.Controls.Add(Me.TxtNombreUnidadTramitadora, 2, 3)
            Me.Row23.Controls.Add(Me.TxtOrganoGestor, 3, 1)
            Me.Row23.Controls.Add(Me.TxtOrganoProponente, 3, 3)
            Me.Row23.Controls.Add(Me.TxtNombreOrganoGestor, 5, 1)
            Me.Row23.Controls.Add(Me.TxtNombreOrganoProponente, 5, 3)
            Me.Row23.Controls.Add(Me.CmdSearchUnidadTramitadora, 1, 3)
            Me.Row23.Controls.Add(Me.CmdSearchOrganoGestor, 4, 1)
            Me.Row23.Controls.Add(Me.CmdSearchOrganoProponente, 4, 3)
            Me.Row23.Controls.Add(Me.LblOficinaContable, 0, 0)
            Me.Row23.Controls.Add(Me.LblUnidadTramitadora, 0, 2)
            Me.Row23.Controls.Add(Me.LblNombreOficinaContable, 2, 0)
            Me.Row23.Controls.Add(Me.LblNombreUnidadTramitadora, 2, 2)
            Me.Row23.Controls.Add(Me.LblOrganoGestor, 3, 0)
            Me.Row23.Controls.Add(Me.LblOrganoProponente, 3, 2)
            Me.Row23.Controls.Add(Me.LblNombreOrganoGestor, 5, 0)
            Me.Row23.Controls.Add(Me.LblNombreOrganoProponente, 5, 2)
            Me.Row23.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row23.Location = New System.Drawing.Point(0, 130)
            Me.Row23.Margin = New System.Windows.Forms.Padding(0)
            Me.Row23.Name = "Row23"
            Me.Row23.RowCount = 4
            Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row23.Size = New System.Drawing.Size(965, 90)
            Me.Row23.TabIndex = 3
            '
            'TxtOficinaContable
            '
            Me.TxtOficinaContable.BackColor = System.Drawing.Color.Empty
            Me.TxtOficinaContable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtOficinaContable.DataBaseField = "CA_OficinaContable"
            Me.TxtOficinaContable.DataBaseValue = ""
            Me.TxtOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtOficinaContable.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtOficinaContable.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtOficinaContable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtOficinaContable.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtOficinaContable.Location = New System.Drawing.Point(3, 21)
            Me.TxtOficinaContable.MaxLength = 9
            Me.TxtOficinaContable.Name = "TxtOficinaContable"
            Me.TxtOficinaContable.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation1.FieldName = "Nombre"
            FieldRelation1.RelatedControl = Me.TxtNombreOficinaContable
            Me.TxtOficinaContable.RelatedFields.Add(FieldRelation1)
            Me.TxtOficinaContable.RelatedForm = GetType(FrmCentrosAdministrativos)
            Me.TxtOficinaContable.RelatedTable = Me.TCentrosAdmin
            Me.TxtOficinaContable.Size = New System.Drawing.Size(134, 20)
            Me.TxtOficinaContable.TabIndex = 1
            '
            'TCentrosAdmin
            '
            Me.TCentrosAdmin.FixedLenght = False
            Me.TCentrosAdmin.MaxIdLenght = CType(9, Byte)
            Me.TCentrosAdmin.QuickMaxRegisters = CType(30, Short)
            Me.TCentrosAdmin.TableName = "CentrosAdmin"
            '
            'TxtUnidadTramitadora
            '
            Me.TxtUnidadTramitadora.BackColor = System.Drawing.Color.Empty
            Me.TxtUnidadTramitadora.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtUnidadTramitadora.DataBaseField = "CA_UndTramitadora"
            Me.TxtUnidadTramitadora.DataBaseValue = ""
            Me.TxtUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtUnidadTramitadora.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtUnidadTramitadora.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtUnidadTramitadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtUnidadTramitadora.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtUnidadTramitadora.Location = New System.Drawing.Point(3, 66)
            Me.TxtUnidadTramitadora.MaxLength = 9
            Me.TxtUnidadTramitadora.Name = "TxtUnidadTramitadora"
            Me.TxtUnidadTramitadora.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation2.FieldName = "Nombre"
            FieldRelation2.RelatedControl = Me.TxtNombreUnidadTramitadora
            Me.TxtUnidadTramitadora.RelatedFields.Add(FieldRelation2)
            Me.TxtUnidadTramitadora.RelatedForm = GetType(FrmCentrosAdministrativos)
            Me.TxtUnidadTramitadora.RelatedTable = Me.TCentrosAdmin
            Me.TxtUnidadTramitadora.Size = New System.Drawing.Size(134, 20)
            Me.TxtUnidadTramitadora.TabIndex = 11
            '
            'CmdSearchOficinaContable
            '
            Me.CmdSearchOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchOficinaContable.Image = CType(resources.GetObject("CmdSearchOficinaContable.Image"), System.Drawing.Image)
            Me.CmdSearchOficinaContable.Location = New System.Drawing.Point(141, 21)
            Me.CmdSearchOficinaContable.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchOficinaContable.Name = "CmdSearchOficinaContable"
            Me.CmdSearchOficinaContable.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchOficinaContable.TabIndex = 2
            Me.CmdSearchOficinaContable.TextBox = Me.TxtOficinaContable
            Me.MainToolTip.SetToolTip(Me.CmdSearchOficinaContable, "Muestra el diálogo para seleccionar la oficina contable (F3)")
            '
            'TxtOrganoGestor
            '
            Me.TxtOrganoGestor.BackColor = System.Drawing.Color.Empty
            Me.TxtOrganoGestor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtOrganoGestor.DataBaseField = "CA_OrganoGestor"
            Me.TxtOrganoGestor.DataBaseValue = ""
            Me.TxtOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtOrganoGestor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtOrganoGestor.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtOrganoGestor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtOrganoGestor.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtOrganoGestor.Location = New System.Drawing.Point(485, 21)
            Me.TxtOrganoGestor.MaxLength = 9
            Me.TxtOrganoGestor.Name = "TxtOrganoGestor"
            Me.TxtOrganoGestor.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation3.FieldName = "Nombre"
            FieldRelation3.RelatedControl = Me.TxtNombreOrganoGestor
            Me.TxtOrganoGestor.RelatedFields.Add(FieldRelation3)
            Me.TxtOrganoGestor.RelatedForm = GetType(FrmCentrosAdministrativos)
            Me.TxtOrganoGestor.RelatedTable = Me.TCentrosAdmin
            Me.TxtOrganoGestor.Size = New System.Drawing.Size(134, 20)
            Me.TxtOrganoGestor.TabIndex = 6
            '
            'TxtOrganoProponente
            '
            Me.TxtOrganoProponente.BackColor = System.Drawing.Color.Empty
            Me.TxtOrganoProponente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtOrganoProponente.DataBaseField = "CA_OrganoProponente"
            Me.TxtOrganoProponente.DataBaseValue = ""
            Me.TxtOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtOrganoProponente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtOrganoProponente.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtOrganoProponente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtOrganoProponente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtOrganoProponente.Location = New System.Drawing.Point(485, 66)
            Me.TxtOrganoProponente.MaxLength = 9
            Me.TxtOrganoProponente.Name = "TxtOrganoProponente"
            Me.TxtOrganoProponente.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation4.FieldName = "Nombre"
            FieldRelation4.RelatedControl = Me.TxtNombreOrganoProponente
            Me.TxtOrganoProponente.RelatedFields.Add(FieldRelation4)
            Me.TxtOrganoProponente.RelatedForm = GetType(FrmCentrosAdministrativos)
            Me.TxtOrganoProponente.RelatedTable = Me.TCentrosAdmin
            Me.TxtOrganoProponente.Size = New System.Drawing.Size(134, 20)
            Me.TxtOrganoProponente.TabIndex = 16
            '
            'CmdSearchUnidadTramitadora
            '
            Me.CmdSearchUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchUnidadTramitadora.Image = CType(resources.GetObject("CmdSearchUnidadTramitadora.Image"), System.Drawing.Image)
            Me.CmdSearchUnidadTramitadora.Location = New System.Drawing.Point(141, 66)
            Me.CmdSearchUnidadTramitadora.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchUnidadTramitadora.Name = "CmdSearchUnidadTramitadora"
            Me.CmdSearchUnidadTramitadora.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchUnidadTramitadora.TabIndex = 12
            Me.CmdSearchUnidadTramitadora.TextBox = Me.TxtUnidadTramitadora
            Me.MainToolTip.SetToolTip(Me.CmdSearchUnidadTramitadora, "Muestra el diálogo para seleccionar la unidad tramitadora (F3)")
            '
            'CmdSearchOrganoGestor
            '
            Me.CmdSearchOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchOrganoGestor.Image = CType(resources.GetObject("CmdSearchOrganoGestor.Image"), System.Drawing.Image)
            Me.CmdSearchOrganoGestor.Location = New System.Drawing.Point(623, 21)
            Me.CmdSearchOrganoGestor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchOrganoGestor.Name = "CmdSearchOrganoGestor"
            Me.CmdSearchOrganoGestor.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchOrganoGestor.TabIndex = 7
            Me.CmdSearchOrganoGestor.TextBox = Me.TxtOrganoGestor
            Me.MainToolTip.SetToolTip(Me.CmdSearchOrganoGestor, "Muestra el diálogo para seleccionar el órgano gestor (F3)")
            '
            'CmdSearchOrganoProponente
            '
            Me.CmdSearchOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchOrganoProponente.Image = CType(resources.GetObject("CmdSearchOrganoProponente.Image"), System.Drawing.Image)
            Me.CmdSearchOrganoProponente.Location = New System.Drawing.Point(623, 66)
            Me.CmdSearchOrganoProponente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchOrganoProponente.Name = "CmdSearchOrganoProponente"
            Me.CmdSearchOrganoProponente.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchOrganoProponente.TabIndex = 17
            Me.CmdSearchOrganoProponente.TextBox = Me.TxtOrganoProponente
            Me.MainToolTip.SetToolTip(Me.CmdSearchOrganoProponente, "Muestra el diálogo para seleccionar el órgano proponente (F3)")
            '
            'LblOficinaContable
            '
            Me.LblOficinaContable.AutoSize = True
            Me.LblOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblOficinaContable.Location = New System.Drawing.Point(3, 0)
            Me.LblOficinaContable.Name = "LblOficinaContable"
            Me.LblOficinaContable.Size = New System.Drawing.Size(134, 18)
            Me.LblOficinaContable.TabIndex = 0
            Me.LblOficinaContable.Text = "Oficina Contable"
            Me.LblOficinaContable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblUnidadTramitadora
            '
            Me.LblUnidadTramitadora.AutoSize = True
            Me.LblUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblUnidadTramitadora.Location = New System.Drawing.Point(3, 45)
            Me.LblUnidadTramitadora.Name = "LblUnidadTramitadora"
            Me.LblUnidadTramitadora.Size = New System.Drawing.Size(134, 18)
            Me.LblUnidadTramitadora.TabIndex = 10
            Me.LblUnidadTramitadora.Text = "Unidad Tramitadora"
            Me.LblUnidadTramitadora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreOficinaContable
            '
            Me.LblNombreOficinaContable.AutoSize = True
            Me.LblNombreOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreOficinaContable.Location = New System.Drawing.Point(167, 0)
            Me.LblNombreOficinaContable.Name = "LblNombreOficinaContable"
            Me.LblNombreOficinaContable.Size = New System.Drawing.Size(312, 18)
            Me.LblNombreOficinaContable.TabIndex = 3
            Me.LblNombreOficinaContable.Text = "Descripción"
            Me.LblNombreOficinaContable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreUnidadTramitadora
            '
            Me.LblNombreUnidadTramitadora.AutoSize = True
            Me.LblNombreUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreUnidadTramitadora.Location = New System.Drawing.Point(167, 45)
            Me.LblNombreUnidadTramitadora.Name = "LblNombreUnidadTramitadora"
            Me.LblNombreUnidadTramitadora.Size = New System.Drawing.Size(312, 18)
            Me.LblNombreUnidadTramitadora.TabIndex = 13
            Me.LblNombreUnidadTramitadora.Text = "Descripción"
            Me.LblNombreUnidadTramitadora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblOrganoGestor
            '
            Me.LblOrganoGestor.AutoSize = True
            Me.LblOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblOrganoGestor.Location = New System.Drawing.Point(485, 0)
            Me.LblOrganoGestor.Name = "LblOrganoGestor"
            Me.LblOrganoGestor.Size = New System.Drawing.Size(134, 18)
            Me.LblOrganoGestor.TabIndex = 5
            Me.LblOrganoGestor.Text = "Órgano Gestor"
            Me.LblOrganoGestor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblOrganoProponente
            '
            Me.LblOrganoProponente.AutoSize = True
            Me.LblOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblOrganoProponente.Location = New System.Drawing.Point(485, 45)
            Me.LblOrganoProponente.Name = "LblOrganoProponente"
            Me.LblOrganoProponente.Size = New System.Drawing.Size(134, 18)
            Me.LblOrganoProponente.TabIndex = 15
            Me.LblOrganoProponente.Text = "Órgano Proponente"
            Me.LblOrganoProponente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreOrganoGestor
            '
            Me.LblNombreOrganoGestor.AutoSize = True
            Me.LblNombreOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreOrganoGestor.Location = New System.Drawing.Point(649, 0)
            Me.LblNombreOrganoGestor.Name = "LblNombreOrganoGestor"
            Me.LblNombreOrganoGestor.Size = New System.Drawing.Size(313, 18)
            Me.LblNombreOrganoGestor.TabIndex = 8
            Me.LblNombreOrganoGestor.Text = "Descripción"
            Me.LblNombreOrganoGestor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombreOrganoProponente
            '
            Me.LblNombreOrganoProponente.AutoSize = True
            Me.LblNombreOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreOrganoProponente.Location = New System.Drawing.Point(649, 45)
            Me.LblNombreOrganoProponente.Name = "LblNombreOrganoProponente"
            Me.LblNombreOrganoProponente.Size = New System.Drawing.Size(313, 18)
            Me.LblNombreOrganoProponente.TabIndex = 18
            Me.LblNombreOrganoProponente.Text = "Descripción"
            Me.LblNombreOrganoProponente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblCentrosAdministrativos
            '
            Me.LblCentrosAdministrativos.AutoSize = True
            Me.LblCentrosAdministrativos.BackColor = System.Drawing.Color.LightGreen
            Me.LblCentrosAdministrativos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblCentrosAdministrativos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCentrosAdministrativos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblCentrosAdministrativos.ForeColor = System.Drawing.Color.Navy
            Me.LblCentrosAdministrativos.Location = New System.Drawing.Point(3, 110)
            Me.LblCentrosAdministrativos.Name = "LblCentrosAdministrativos"
            Me.LblCentrosAdministrativos.Size = New System.Drawing.Size(959, 20)
            Me.LblCentrosAdministrativos.TabIndex = 2
            Me.LblCentrosAdministrativos.Text = "Centros Administrativos para factura electrónica"
            Me.LblCentrosAdministrativos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LblPlantillas
            '
            Me.LblPlantillas.AutoSize = True
            Me.LblPlantillas.BackColor = System.Drawing.Color.LightGreen
            Me.LblPlantillas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblPlantillas.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPlantillas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblPlantillas.ForeColor = System.Drawing.Color.Navy
            Me.LblPlantillas.Location = New System.Drawing.Point(3, 220)
            Me.LblPlantillas.Name = "LblPlantillas"
            Me.LblPlantillas.Size = New System.Drawing.Size(959, 20)
            Me.LblPlantillas.TabIndex = 4
            Me.LblPlantillas.Text = "Plantillas de impresión personalizadas"
            Me.LblPlantillas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'TableLayoutPanel4
            '
            Me.TableLayoutPanel4.ColumnCount = 4
            Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
            Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
            Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
            Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
            Me.TableLayoutPanel4.Controls.Add(Me.LblPlantillaPresupuesto, 0, 0)
            Me.TableLayoutPanel4.Controls.Add(Me.LblPlantillaPedido, 1, 0)
            Me.TableLayoutPanel4.Controls.Add(Me.LblPlantillaAlbaran, 2, 0)
            Me.TableLayoutPanel4.Controls.Add(Me.LblPlantillaFactura, 3, 0)
            Me.TableLayoutPanel4.Controls.Add(Me.CmbPlantillaPresupuesto, 0, 1)
            Me.TableLayoutPanel4.Controls.Add(Me.CmbPlantillaPedido, 1, 1)
            Me.TableLayoutPanel4.Controls.Add(Me.CmbPlantillaAlbaran, 2, 1)
            Me.TableLayoutPanel4.Controls.Add(Me.CmbPlantillaFactura, 3, 1)
            Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 240)
            Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
            Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
            Me.TableLayoutPanel4.RowCount = 2
            Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.TableLayoutPanel4.Size = New System.Drawing.Size(965, 45)
            Me.TableLayoutPanel4.TabIndex = 5
            '
            'LblPlantillaPresupuesto
            '
            Me.LblPlantillaPresupuesto.AutoSize = True
            Me.LblPlantillaPresupuesto.BackColor = System.Drawing.SystemColors.Control
            Me.LblPlantillaPresupuesto.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPlantillaPresupuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPlantillaPresupuesto.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPlantillaPresupuesto.Location = New System.Drawing.Point(3, 0)
            Me.LblPlantillaPresupuesto.Name = "LblPlantillaPresupuesto"
            Me.LblPlantillaPresupuesto.Size = New System.Drawing.Size(235, 18)
            Me.LblPlantillaPresupuesto.TabIndex = 0
            Me.LblPlantillaPresupuesto.Text = "Presupuesto"
            Me.LblPlantillaPresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPlantillaPedido
            '
            Me.LblPlantillaPedido.AutoSize = True
            Me.LblPlantillaPedido.BackColor = System.Drawing.SystemColors.Control
            Me.LblPlantillaPedido.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPlantillaPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPlantillaPedido.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPlantillaPedido.Location = New System.Drawing.Point(244, 0)
            Me.LblPlantillaPedido.Name = "LblPlantillaPedido"
            Me.LblPlantillaPedido.Size = New System.Drawing.Size(235, 18)
            Me.LblPlantillaPedido.TabIndex = 2
            Me.LblPlantillaPedido.Text = "Pedido de Venta"
            Me.LblPlantillaPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPlantillaAlbaran
            '
            Me.LblPlantillaAlbaran.AutoSize = True
            Me.LblPlantillaAlbaran.BackColor = System.Drawing.SystemColors.Control
            Me.LblPlantillaAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPlantillaAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPlantillaAlbaran.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPlantillaAlbaran.Location = New System.Drawing.Point(485, 0)
            Me.LblPlantillaAlbaran.Name = "LblPlantillaAlbaran"
            Me.LblPlantillaAlbaran.Size = New System.Drawing.Size(235, 18)
            Me.LblPlantillaAlbaran.TabIndex = 4
            Me.LblPlantillaAlbaran.Text = "Albarán de venta"
            Me.LblPlantillaAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPlantillaFactura
            '
            Me.LblPlantillaFactura.AutoSize = True
            Me.LblPlantillaFactura.BackColor = System.Drawing.SystemColors.Control
            Me.LblPlantillaFactura.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPlantillaFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPlantillaFactura.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPlantillaFactura.Location = New System.Drawing.Point(726, 0)
            Me.LblPlantillaFactura.Name = "LblPlantillaFactura"
            Me.LblPlantillaFactura.Size = New System.Drawing.Size(236, 18)
            Me.LblPlantillaFactura.TabIndex = 6
            Me.LblPlantillaFactura.Text = "Factura Emitida"
            Me.LblPlantillaFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmbPlantillaPresupuesto
            '
            Me.CmbPlantillaPresupuesto.BackColor = System.Drawing.Color.Empty
            Me.CmbPlantillaPresupuesto.ContentType = Pribeza.WinForms.DbContentType.ComboBox
            Me.CmbPlantillaPresupuesto.DataBaseField = "PlantillaPresupuesto"
            Me.CmbPlantillaPresupuesto.DataBaseValue = Nothing
            Me.CmbPlantillaPresupuesto.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbPlantillaPresupuesto.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbPlantillaPresupuesto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbPlantillaPresupuesto.EnableClear = True
            Me.CmbPlantillaPresupuesto.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbPlantillaPresupuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbPlantillaPresupuesto.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbPlantillaPresupuesto.Location = New System.Drawing.Point(3, 21)
            Me.CmbPlantillaPresupuesto.MaxLength = 3
            Me.CmbPlantillaPresupuesto.Name = "CmbPlantillaPresupuesto"
            Me.CmbPlantillaPresupuesto.RelatedForm = Nothing
            Me.CmbPlantillaPresupuesto.Size = New System.Drawing.Size(235, 21)
            Me.CmbPlantillaPresupuesto.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.CmbPlantillaPresupuesto, "Plantilla por defecto para la impresión de presupuestos")
            '
            'CmbPlantillaPedido
            '
            Me.CmbPlantillaPedido.BackColor = System.Drawing.Color.Empty
            Me.CmbPlantillaPedido.ContentType = Pribeza.WinForms.DbContentType.ComboBox
            Me.CmbPlantillaPedido.DataBaseField = "PlantillaPedido"
            Me.CmbPlantillaPedido.DataBaseValue = Nothing
            Me.CmbPlantillaPedido.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbPlantillaPedido.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbPlantillaPedido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbPlantillaPedido.EnableClear = True
            Me.CmbPlantillaPedido.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbPlantillaPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbPlantillaPedido.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbPlantillaPedido.Location = New System.Drawing.Point(244, 21)
            Me.CmbPlantillaPedido.MaxLength = 3
            Me.CmbPlantillaPedido.Name = "CmbPlantillaPedido"
            Me.CmbPlantillaPedido.RelatedForm = Nothing
            Me.CmbPlantillaPedido.Size = New System.Drawing.Size(235, 21)
            Me.CmbPlantillaPedido.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.CmbPlantillaPedido, "Plantilla por defecto para la impresión de pedidos de venta")
            '
            'CmbPlantillaAlbaran
            '
            Me.CmbPlantillaAlbaran.BackColor = System.Drawing.Color.Empty
            Me.CmbPlantillaAlbaran.ContentType = Pribeza.WinForms.DbContentType.ComboBox
            Me.CmbPlantillaAlbaran.DataBaseField = "PlantillaAlbaran"
            Me.CmbPlantillaAlbaran.DataBaseValue = Nothing
            Me.CmbPlantillaAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbPlantillaAlbaran.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbPlantillaAlbaran.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbPlantillaAlbaran.EnableClear = True
            Me.CmbPlantillaAlbaran.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbPlantillaAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbPlantillaAlbaran.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbPlantillaAlbaran.Location = New System.Drawing.Point(485, 21)
            Me.CmbPlantillaAlbaran.MaxLength = 3
            Me.CmbPlantillaAlbaran.Name = "CmbPlantillaAlbaran"
            Me.CmbPlantillaAlbaran.RelatedForm = Nothing
            Me.CmbPlantillaAlbaran.Size = New System.Drawing.Size(235, 21)
            Me.CmbPlantillaAlbaran.TabIndex = 5
            Me.MainToolTip.SetToolTip(Me.CmbPlantillaAlbaran, "Plantilla por defecto para la impresión de Albaranes de venta")
            '
            'CmbPlantillaFactura
            '
            Me.CmbPlantillaFactura.BackColor = System.Drawing.Color.Empty
            Me.CmbPlantillaFactura.ContentType = Pribeza.WinForms.DbContentType.ComboBox
            Me.CmbPlantillaFactura.DataBaseField = "PlantillaFactura"
            Me.CmbPlantillaFactura.DataBaseValue = Nothing
            Me.CmbPlantillaFactura.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbPlantillaFactura.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbPlantillaFactura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbPlantillaFactura.EnableClear = True
            Me.CmbPlantillaFactura.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbPlantillaFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbPlantillaFactura.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbPlantillaFactura.Location = New System.Drawing.Point(726, 21)
            Me.CmbPlantillaFactura.MaxLength = 3
            Me.CmbPlantillaFactura.Name = "CmbPlantillaFactura"
            Me.CmbPlantillaFactura.RelatedForm = Nothing
            Me.CmbPlantillaFactura.Size = New System.Drawing.Size(236, 21)
            Me.CmbPlantillaFactura.TabIndex = 7
            Me.MainToolTip.SetToolTip(Me.CmbPlantillaFactura, "Plantilla por defecto para la impresión de Facturas de Venta")
            '
            'Row22
            '
            Me.Row22.ColumnCount = 9
            Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
            Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
            Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
            Me.Row22.Controls.Add(Me.LblCodigoAlternativo, 0, 0)
            Me.Row22.Controls.Add(Me.LblPuntosObtenidos, 1, 0)
            Me.Row22.Controls.Add(Me.LblPuntosGastados, 2, 0)
            Me.Row22.Controls.Add(Me.LblPuntosRestantes, 3, 0)
            Me.Row22.Controls.Add(Me.TxtCodigoAlternativo, 0, 1)
            Me.Row22.Controls.Add(Me.TxtPuntosObtenidos, 1, 1)
            Me.Row22.Controls.Add(Me.TxtPuntosGastados, 2, 1)
            Me.Row22.Controls.Add(Me.TxtPuntosRestantes, 3, 1)
            Me.Row22.Controls.Add(Me.LblTipoPortes, 8, 0)
            Me.Row22.Controls.Add(Me.CmbTipoPortes, 8, 1)
            Me.Row22.Controls.Add(Me.TxtTransporte, 5, 1)
            Me.Row22.Controls.Add(Me.TxtNombreTransporte, 7, 1)
            Me.Row22.Controls.Add(Me.CmdSearchTransporte, 6, 1)
            Me.Row22.Controls.Add(Me.LblTransporte, 5, 0)
            Me.Row22.Controls.Add(Me.LblNombreTransporte, 7, 0)
            Me.Row22.Controls.Add(Me.LblPuntosEnEuros, 4, 0)
            Me.Row22.Controls.Add(Me.TxtPuntosEnEuros, 4, 1)
            Me.Row22.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row22.Location = New System.Drawing.Point(0, 65)
            Me.Row22.Margin = New System.Windows.Forms.Padding(0)
            Me.Row22.Name = "Row22"
            Me.Row22.RowCount = 2
            Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row22.Size = New System.Drawing.Size(965, 45)
            Me.Row22.TabIndex = 1
            '
            'LblCodigoAlternativo
            '
            Me.LblCodigoAlternativo.AutoSize = True
            Me.LblCodigoAlternativo.BackColor = System.Drawing.SystemColors.Control
            Me.LblCodigoAlternativo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCodigoAlternativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblCodigoAlternativo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblCodigoAlternativo.Location = New System.Drawing.Point(3, 0)
            Me.LblCodigoAlternativo.Name = "LblCodigoAlternativo"
            Me.LblCodigoAlternativo.Size = New System.Drawing.Size(114, 18)
            Me.LblCodigoAlternativo.TabIndex = 0
            Me.LblCodigoAlternativo.Text = "Código Alternativo"
            Me.LblCodigoAlternativo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPuntosObtenidos
            '
            Me.LblPuntosObtenidos.AutoSize = True
            Me.LblPuntosObtenidos.BackColor = System.Drawing.SystemColors.Control
            Me.LblPuntosObtenidos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPuntosObtenidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPuntosObtenidos.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPuntosObtenidos.Location = New System.Drawing.Point(123, 0)
            Me.LblPuntosObtenidos.Name = "LblPuntosObtenidos"
            Me.LblPuntosObtenidos.Size = New System.Drawing.Size(94, 18)
            Me.LblPuntosObtenidos.TabIndex = 2
            Me.LblPuntosObtenidos.Text = "Puntos Obtenidos"
            Me.LblPuntosObtenidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPuntosGastados
            '
            Me.LblPuntosGastados.AutoSize = True
            Me.LblPuntosGastados.BackColor = System.Drawing.SystemColors.Control
            Me.LblPuntosGastados.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPuntosGastados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPuntosGastados.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPuntosGastados.Location = New System.Drawing.Point(223, 0)
            Me.LblPuntosGastados.Name = "LblPuntosGastados"
            Me.LblPuntosGastados.Size = New System.Drawing.Size(94, 18)
            Me.LblPuntosGastados.TabIndex = 4
            Me.LblPuntosGastados.Text = "Puntos Gastados"
            Me.LblPuntosGastados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPuntosRestantes
            '
            Me.LblPuntosRestantes.AutoSize = True
            Me.LblPuntosRestantes.BackColor = System.Drawing.SystemColors.Control
            Me.LblPuntosRestantes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPuntosRestantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPuntosRestantes.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPuntosRestantes.Location = New System.Drawing.Point(323, 0)
            Me.LblPuntosRestantes.Name = "LblPuntosRestantes"
            Me.LblPuntosRestantes.Size = New System.Drawing.Size(94, 18)
            Me.LblPuntosRestantes.TabIndex = 6
            Me.LblPuntosRestantes.Text = "Puntos restantes"
            Me.LblPuntosRestantes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtCodigoAlternativo
            '
            Me.TxtCodigoAlternativo.BackColor = System.Drawing.Color.Empty
            Me.TxtCodigoAlternativo.DataBaseField = "CodigoAlternativo"
            Me.TxtCodigoAlternativo.DataBaseValue = ""
            Me.TxtCodigoAlternativo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCodigoAlternativo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtCodigoAlternativo.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtCodigoAlternativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCodigoAlternativo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCodigoAlternativo.Location = New System.Drawing.Point(3, 21)
            Me.TxtCodigoAlternativo.MaxLength = 25
            Me.TxtCodigoAlternativo.Name = "TxtCodigoAlternativo"
            Me.TxtCodigoAlternativo.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtCodigoAlternativo.RelatedForm = Nothing
            Me.TxtCodigoAlternativo.RelatedTable = Nothing
            Me.TxtCodigoAlternativo.Size = New System.Drawing.Size(114, 20)
            Me.TxtCodigoAlternativo.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtCodigoAlternativo, "Código alternativo de cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede ser usado desde el TPV para introducir el cliente.")
            '
            'TxtPuntosObtenidos
            '
            Me.TxtPuntosObtenidos.BackColor = System.Drawing.Color.Empty
            Me.TxtPuntosObtenidos.DataBaseField = "PuntosAcumulados"
            Me.TxtPuntosObtenidos.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosObtenidos.Decimals = CType(0, Byte)
            Me.TxtPuntosObtenidos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtPuntosObtenidos.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtPuntosObtenidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtPuntosObtenidos.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtPuntosObtenidos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtPuntosObtenidos.Location = New System.Drawing.Point(123, 21)
            Me.TxtPuntosObtenidos.MaxLength = 9
            Me.TxtPuntosObtenidos.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtPuntosObtenidos.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtPuntosObtenidos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosObtenidos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosObtenidos.Name = "TxtPuntosObtenidos"
            Me.TxtPuntosObtenidos.ReadOnly = True
            Me.TxtPuntosObtenidos.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtPuntosObtenidos.Size = New System.Drawing.Size(94, 20)
            Me.TxtPuntosObtenidos.TabIndex = 3
            Me.TxtPuntosObtenidos.TabStop = False
            Me.TxtPuntosObtenidos.Text = "0"
            Me.TxtPuntosObtenidos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtPuntosObtenidos, "Total de puntos que el cliente lleva acumulados en su cuenta.")
            Me.TxtPuntosObtenidos.Value = New Decimal(New Integer() {0, 0, 0, 0})
            '
            'TxtPuntosGastados
            '
            Me.TxtPuntosGastados.BackColor = System.Drawing.Color.Empty
            Me.TxtPuntosGastados.DataBaseField = "PuntosConsumidos"
            Me.TxtPuntosGastados.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosGastados.Decimals = CType(0, Byte)
            Me.TxtPuntosGastados.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtPuntosGastados.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtPuntosGastados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtPuntosGastados.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtPuntosGastados.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtPuntosGastados.Location = New System.Drawing.Point(223, 21)
            Me.TxtPuntosGastados.MaxLength = 9
            Me.TxtPuntosGastados.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtPuntosGastados.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtPuntosGastados.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosGastados.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosGastados.Name = "TxtPuntosGastados"
            Me.TxtPuntosGastados.ReadOnly = True
            Me.TxtPuntosGastados.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtPuntosGastados.Size = New System.Drawing.Size(94, 20)
            Me.TxtPuntosGastados.TabIndex = 5
            Me.TxtPuntosGastados.TabStop = False
            Me.TxtPuntosGastados.Text = "0"
            Me.TxtPuntosGastados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtPuntosGastados, "Total de puntos que el cliente lleva consumidos.")
            Me.TxtPuntosGastados.Value = New Decimal(New Integer() {0, 0, 0, 0})
            '
            'TxtPuntosRestantes
            '
            Me.TxtPuntosRestantes.BackColor = System.Drawing.Color.Empty
            Me.TxtPuntosRestantes.DataBaseField = "PuntosDisponibles"
            Me.TxtPuntosRestantes.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosRestantes.Decimals = CType(0, Byte)
            Me.TxtPuntosRestantes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtPuntosRestantes.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtPuntosRestantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtPuntosRestantes.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtPuntosRestantes.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtPuntosRestantes.Location = New System.Drawing.Point(323, 21)
            Me.TxtPuntosRestantes.MaxLength = 7
            Me.TxtPuntosRestantes.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtPuntosRestantes.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtPuntosRestantes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosRestantes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPuntosRestantes.Name = "TxtPuntosRestantes"
            Me.TxtPuntosRestantes.ReadOnly = True
            Me.TxtPuntosRestantes.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtPuntosRestantes.Size = New System.Drawing.Size(94, 20)
            Me.TxtPuntosRestantes.TabIndex = 7
            Me.TxtPuntosRestantes.TabStop = False
            Me.TxtPuntosRestantes.Text = "0"
            Me.TxtPuntosRestantes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtPuntosRestantes, "Cantidad de puntos restantes")
            Me.TxtPuntosRestantes.Value = New Decimal(New Integer() {0, 0, 0, 0})
            '
            'LblTipoPortes
            '
            Me.LblTipoPortes.AutoSize = True
            Me.LblTipoPortes.BackColor = System.Drawing.SystemColors.Control
            Me.LblTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTipoPortes.Location = New System.Drawing.Point(818, 0)
            Me.LblTipoPortes.Name = "LblTipoPortes"
            Me.LblTipoPortes.Size = New System.Drawing.Size(144, 18)
            Me.LblTipoPortes.TabIndex = 15
            Me.LblTipoPortes.Text = "TipoPortes"
            Me.LblTipoPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmbTipoPortes
            '
            Me.CmbTipoPortes.BackColor = System.Drawing.Color.Empty
            Me.CmbTipoPortes.ContentType = Pribeza.WinForms.DbContentType.NumericList
            Me.CmbTipoPortes.DataBaseField = "TipoPortes"
            Me.CmbTipoPortes.DataBaseValue = -1
            Me.CmbTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbTipoPortes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbTipoPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbTipoPortes.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbTipoPortes.Items.AddRange(New Object() {"Debidos", "Debidos y Descontados", "Pagados y Cargados", "Pagados"})
            Me.CmbTipoPortes.Location = New System.Drawing.Point(818, 21)
            Me.CmbTipoPortes.Name = "CmbTipoPortes"
            Me.CmbTipoPortes.RelatedForm = Nothing
            Me.CmbTipoPortes.Size = New System.Drawing.Size(144, 21)
            Me.CmbTipoPortes.TabIndex = 16
            Me.MainToolTip.SetToolTip(Me.CmbTipoPortes, "Tipo de portes que se aplican por defecto para el cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará esta valor por defecto" & _
        " para los documentos de venta.")
            '
            'TxtTransporte
            '
            Me.TxtTransporte.AutoFill = True
            Me.TxtTransporte.BackColor = System.Drawing.SystemColors.Control
            Me.TxtTransporte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtTransporte.DataBaseField = "Transporte"
            Me.TxtTransporte.DataBaseValue = ""
            Me.TxtTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtTransporte.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTransporte.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTransporte.Location = New System.Drawing.Point(523, 21)
            Me.TxtTransporte.MaxLength = 6
            Me.TxtTransporte.Name = "TxtTransporte"
            Me.TxtTransporte.ReadOnlyBackColor = System.Drawing.Color.Khaki
            FieldRelation5.FieldName = "Nombre"
            FieldRelation5.RelatedControl = Me.TxtNombreTransporte
            Me.TxtTransporte.RelatedFields.Add(FieldRelation5)
            Me.TxtTransporte.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmTransportistas)
            Me.TxtTransporte.RelatedTable = Me.TTransportistas
            Me.TxtTransporte.Size = New System.Drawing.Size(74, 20)
            Me.TxtTransporte.TabIndex = 11
            Me.MainToolTip.SetToolTip(Me.TxtTransporte, "Código del transportista habitual para este cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará esta valor por defecto pa" & _
        "ra los documentos de venta.")
            '
            'TTransportistas
            '
            Me.TTransportistas.MaxIdLenght = CType(6, Byte)
            Me.TTransportistas.QuickMaxRegisters = CType(30, Short)
            Me.TTransportistas.TableName = "Transportistas"
            '
            'CmdSearchTransporte
            '
            Me.CmdSearchTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchTransporte.Image = CType(resources.GetObject("CmdSearchTransporte.Image"), System.Drawing.Image)
            Me.CmdSearchTransporte.Location = New System.Drawing.Point(601, 21)
            Me.CmdSearchTransporte.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchTransporte.Name = "CmdSearchTransporte"
            Me.CmdSearchTransporte.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchTransporte.TabIndex = 12
            Me.CmdSearchTransporte.TextBox = Me.TxtTransporte
            Me.MainToolTip.SetToolTip(Me.CmdSearchTransporte, "Muestra el diálogo para seleccionar un transportista (F3)")
        End Sub

    End Class
End Namespace
