Namespace Movimientos.Ventas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCobroAlbaran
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
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCobroAlbaran))
        Me.TxtNombreCaja = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.TxtCaja = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCajas = New FENLEREN.Data.Maestros.Tesoreria.Cajas()
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.TxtComentario = New FENLEREN.Windows.BaseControls.TextBox()
        Me.SchCaja = New Pribeza.WinForms.SearchButton()
        Me.SchVendedor = New Pribeza.WinForms.SearchButton()
        Me.LblCaja = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreCaja = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.LblComentario = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.CmdCobrar = New System.Windows.Forms.Button()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNombreCaja
        '
        Me.TxtNombreCaja.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCaja.DataBaseField = Nothing
        Me.TxtNombreCaja.DataBaseValue = CType("", Object)
        Me.TxtNombreCaja.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCaja.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCaja.Location = New System.Drawing.Point(236, 29)
        Me.TxtNombreCaja.Name = "TxtNombreCaja"
        Me.TxtNombreCaja.ReadOnly = True
        Me.TxtNombreCaja.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCaja.RelatedForm = Nothing
        Me.TxtNombreCaja.RelatedTable = Nothing
        Me.TxtNombreCaja.Size = New System.Drawing.Size(215, 20)
        Me.TxtNombreCaja.TabIndex = 5
        Me.TxtNombreCaja.TabStop = False
        '
        'TxtNombreVendedor
        '
        Me.TxtNombreVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreVendedor.DataBaseField = Nothing
        Me.TxtNombreVendedor.DataBaseValue = CType("", Object)
        Me.TxtNombreVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreVendedor.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreVendedor.Location = New System.Drawing.Point(236, 68)
        Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
        Me.TxtNombreVendedor.ReadOnly = True
        Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(215, 20)
        Me.TxtNombreVendedor.TabIndex = 9
        Me.TxtNombreVendedor.TabStop = False
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(13, 13)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(83, 13)
        Me.LblFecha.TabIndex = 0
        Me.LblFecha.Text = "Fecha de Cobro"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = New Date?()
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(12, 29)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(138, 21)
        Me.TxtFecha.TabIndex = 1
        '
        'TxtCaja
        '
        Me.TxtCaja.AutoFill = True
        Me.TxtCaja.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCaja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCaja.DataBaseField = Nothing
        Me.TxtCaja.DataBaseValue = CType("", Object)
        Me.TxtCaja.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCaja.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCaja.IsRequired = True
        Me.TxtCaja.Location = New System.Drawing.Point(157, 29)
        Me.TxtCaja.MaxLength = 2
        Me.TxtCaja.Name = "TxtCaja"
        Me.TxtCaja.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreCaja
        Me.TxtCaja.RelatedFields.Add(FieldRelation1)
        Me.TxtCaja.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmCajas)
        Me.TxtCaja.RelatedTable = Me.TCajas
        Me.TxtCaja.Size = New System.Drawing.Size(47, 20)
        Me.TxtCaja.TabIndex = 3
        Me.TCajas.MaxIdLenght = CType(2, Byte)
        Me.TCajas.QuickMaxRegisters = CType(30, Short)
        Me.TCajas.TableName = "Cajas"
        '
        'TxtVendedor
        '
        Me.TxtVendedor.AutoFill = True
        Me.TxtVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVendedor.DataBaseField = Nothing
        Me.TxtVendedor.DataBaseValue = CType("", Object)
        Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVendedor.IsRequired = True
        Me.TxtVendedor.Location = New System.Drawing.Point(157, 68)
        Me.TxtVendedor.MaxLength = 3
        Me.TxtVendedor.Name = "TxtVendedor"
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation2)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(47, 20)
        Me.TxtVendedor.TabIndex = 7
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'TxtComentario
        '
        Me.TxtComentario.BackColor = System.Drawing.SystemColors.Control
        Me.TxtComentario.DataBaseField = Nothing
        Me.TxtComentario.DataBaseValue = CType("", Object)
        Me.TxtComentario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComentario.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComentario.Location = New System.Drawing.Point(157, 107)
        Me.TxtComentario.MaxLength = 100
        Me.TxtComentario.Name = "TxtComentario"
        Me.TxtComentario.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtComentario.RelatedForm = Nothing
        Me.TxtComentario.RelatedTable = Nothing
        Me.TxtComentario.Size = New System.Drawing.Size(294, 20)
        Me.TxtComentario.TabIndex = 11
        '
        'SchCaja
        '
        Me.SchCaja.Image = CType(resources.GetObject("SchCaja.Image"), System.Drawing.Image)
        Me.SchCaja.Location = New System.Drawing.Point(210, 29)
        Me.SchCaja.Name = "SchCaja"
        Me.SchCaja.Size = New System.Drawing.Size(20, 20)
        Me.SchCaja.TabIndex = 3
        Me.SchCaja.TextBox = Me.TxtCaja
        '
        'SchVendedor
        '
        Me.SchVendedor.Image = CType(resources.GetObject("SchVendedor.Image"), System.Drawing.Image)
        Me.SchVendedor.Location = New System.Drawing.Point(210, 68)
        Me.SchVendedor.Name = "SchVendedor"
        Me.SchVendedor.Size = New System.Drawing.Size(20, 20)
        Me.SchVendedor.TabIndex = 3
        Me.SchVendedor.TextBox = Me.TxtVendedor
        '
        'LblCaja
        '
        Me.LblCaja.AutoSize = True
        Me.LblCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCaja.Location = New System.Drawing.Point(154, 13)
        Me.LblCaja.Name = "LblCaja"
        Me.LblCaja.Size = New System.Drawing.Size(28, 13)
        Me.LblCaja.TabIndex = 2
        Me.LblCaja.Text = "Caja"
        Me.LblCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCaja
        '
        Me.LblNombreCaja.AutoSize = True
        Me.LblNombreCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCaja.Location = New System.Drawing.Point(233, 13)
        Me.LblNombreCaja.Name = "LblNombreCaja"
        Me.LblNombreCaja.Size = New System.Drawing.Size(63, 13)
        Me.LblNombreCaja.TabIndex = 4
        Me.LblNombreCaja.Text = "Descripción"
        Me.LblNombreCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVendedor
        '
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(154, 52)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(53, 13)
        Me.LblVendedor.TabIndex = 6
        Me.LblVendedor.Text = "Vendedor"
        Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreVendedor
        '
        Me.LblNombreVendedor.AutoSize = True
        Me.LblNombreVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVendedor.Location = New System.Drawing.Point(233, 52)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(44, 13)
        Me.LblNombreVendedor.TabIndex = 8
        Me.LblNombreVendedor.Text = "Nombre"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblComentario
        '
        Me.LblComentario.AutoSize = True
        Me.LblComentario.BackColor = System.Drawing.SystemColors.Control
        Me.LblComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComentario.Location = New System.Drawing.Point(154, 91)
        Me.LblComentario.Name = "LblComentario"
        Me.LblComentario.Size = New System.Drawing.Size(60, 13)
        Me.LblComentario.TabIndex = 10
        Me.LblComentario.Text = "Comentario"
        Me.LblComentario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdCancelar
        '
        Me.CmdCancelar.CausesValidation = False
        Me.CmdCancelar.Location = New System.Drawing.Point(364, 135)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(87, 23)
        Me.CmdCancelar.TabIndex = 13
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'CmdCobrar
        '
        Me.CmdCobrar.Location = New System.Drawing.Point(271, 135)
        Me.CmdCobrar.Name = "CmdCobrar"
        Me.CmdCobrar.Size = New System.Drawing.Size(87, 23)
        Me.CmdCobrar.TabIndex = 12
        Me.CmdCobrar.Text = "COBRAR"
        Me.CmdCobrar.UseVisualStyleBackColor = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'DlgCobroAlbaran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdCobrar)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.SchVendedor)
        Me.Controls.Add(Me.SchCaja)
        Me.Controls.Add(Me.TxtComentario)
        Me.Controls.Add(Me.TxtNombreVendedor)
        Me.Controls.Add(Me.TxtNombreCaja)
        Me.Controls.Add(Me.TxtVendedor)
        Me.Controls.Add(Me.TxtCaja)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.LblNombreVendedor)
        Me.Controls.Add(Me.LblNombreCaja)
        Me.Controls.Add(Me.LblComentario)
        Me.Controls.Add(Me.LblVendedor)
        Me.Controls.Add(Me.LblCaja)
        Me.Controls.Add(Me.LblFecha)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DlgCobroAlbaran"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cobrar Albarán"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents TxtCaja As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCaja As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtComentario As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents SchCaja As Pribeza.WinForms.SearchButton
    Friend WithEvents SchVendedor As Pribeza.WinForms.SearchButton
    Friend WithEvents LblCaja As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreCaja As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblVendedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreVendedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblComentario As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
    Friend WithEvents CmdCobrar As System.Windows.Forms.Button
    Friend WithEvents TCajas As FENLEREN.Data.Maestros.Tesoreria.Cajas
    Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
End Class
End Namespace
