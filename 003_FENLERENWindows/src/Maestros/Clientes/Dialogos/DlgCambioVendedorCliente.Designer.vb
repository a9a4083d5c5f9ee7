Namespace Maestros.Clientes.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCambioVendedorCliente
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCambioVendedorCliente))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.CmdSearchVendedorViejo = New Pribeza.WinForms.SearchButton()
        Me.TxtCodVendedorViejo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
        Me.Label2 = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchVendedorNuevo = New Pribeza.WinForms.SearchButton()
        Me.TxtCodVendedorNuevo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(231, 58)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Aceptar"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancelar"
        '
        'CmdSearchVendedorViejo
        '
        Me.CmdSearchVendedorViejo.Image = CType(resources.GetObject("CmdSearchVendedorViejo.Image"), System.Drawing.Image)
        Me.CmdSearchVendedorViejo.Location = New System.Drawing.Point(164, 24)
        Me.CmdSearchVendedorViejo.Name = "CmdSearchVendedorViejo"
        Me.CmdSearchVendedorViejo.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchVendedorViejo.TabIndex = 2
        Me.CmdSearchVendedorViejo.TextBox = Me.TxtCodVendedorViejo
        '
        'TxtCodVendedorViejo
        '
        Me.TxtCodVendedorViejo.AutoFill = True
        Me.TxtCodVendedorViejo.BackColor = System.Drawing.Color.White
        Me.TxtCodVendedorViejo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodVendedorViejo.DataBaseField = Nothing
        Me.TxtCodVendedorViejo.DataBaseValue = ""
        Me.TxtCodVendedorViejo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodVendedorViejo.FocusedBackColor = System.Drawing.Color.White
        Me.TxtCodVendedorViejo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodVendedorViejo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodVendedorViejo.IsRequired = True
        Me.TxtCodVendedorViejo.Location = New System.Drawing.Point(12, 24)
        Me.TxtCodVendedorViejo.MaxLength = 3
        Me.TxtCodVendedorViejo.Name = "TxtCodVendedorViejo"
        Me.TxtCodVendedorViejo.ReadOnlyBackColor = System.Drawing.Color.White
        Me.TxtCodVendedorViejo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtCodVendedorViejo.RelatedTable = Me.TVendedores
        Me.TxtCodVendedorViejo.Size = New System.Drawing.Size(146, 20)
        Me.TxtCodVendedorViejo.TabIndex = 1
        '
        'TVendedores
        '
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cod. Vendedor Viejo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(201, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cod. Vendedor Nuevo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchVendedorNuevo
        '
        Me.CmdSearchVendedorNuevo.Image = CType(resources.GetObject("CmdSearchVendedorNuevo.Image"), System.Drawing.Image)
        Me.CmdSearchVendedorNuevo.Location = New System.Drawing.Point(353, 24)
        Me.CmdSearchVendedorNuevo.Name = "CmdSearchVendedorNuevo"
        Me.CmdSearchVendedorNuevo.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchVendedorNuevo.TabIndex = 7
        Me.CmdSearchVendedorNuevo.TextBox = Me.TxtCodVendedorNuevo
        '
        'TxtCodVendedorNuevo
        '
        Me.TxtCodVendedorNuevo.AutoFill = True
        Me.TxtCodVendedorNuevo.BackColor = System.Drawing.Color.White
        Me.TxtCodVendedorNuevo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodVendedorNuevo.DataBaseField = Nothing
        Me.TxtCodVendedorNuevo.DataBaseValue = ""
        Me.TxtCodVendedorNuevo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodVendedorNuevo.FocusedBackColor = System.Drawing.Color.White
        Me.TxtCodVendedorNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodVendedorNuevo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodVendedorNuevo.IsRequired = True
        Me.TxtCodVendedorNuevo.Location = New System.Drawing.Point(201, 24)
        Me.TxtCodVendedorNuevo.MaxLength = 3
        Me.TxtCodVendedorNuevo.Name = "TxtCodVendedorNuevo"
        Me.TxtCodVendedorNuevo.ReadOnlyBackColor = System.Drawing.Color.White
        Me.TxtCodVendedorNuevo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtCodVendedorNuevo.RelatedTable = Me.TVendedores
        Me.TxtCodVendedorNuevo.Size = New System.Drawing.Size(146, 20)
        Me.TxtCodVendedorNuevo.TabIndex = 3
        '
        'DlgCambioVendedorCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 99)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmdSearchVendedorNuevo)
        Me.Controls.Add(Me.TxtCodVendedorNuevo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmdSearchVendedorViejo)
        Me.Controls.Add(Me.TxtCodVendedorViejo)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgCambioVendedorCliente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cambiar Vendedor de los Clientes"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents CmdSearchVendedorViejo As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCodVendedorViejo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Label2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdSearchVendedorNuevo As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCodVendedorNuevo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores

End Class
End Namespace
