Namespace Movimientos.Ventas.Dialogos
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class DlgDatosFactura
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
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatosFactura))
            Me.TxtFecha = New Pribeza.WinForms.DatePicker()
            Me.CmdOK = New System.Windows.Forms.Button()
            Me.CmdCancel = New System.Windows.Forms.Button()
            Me.CmdSearchCliente = New Pribeza.WinForms.SearchButton()
            Me.ChkObservaciones = New Pribeza.WinForms.CheckBox()
            Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
            Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
            Me.TxtSerie = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtNumero = New FENLEREN.Windows.BaseControls.TextBox()
            Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
            Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
            Me.LblSerie = New FENLEREN.Windows.BaseControls.Label()
            Me.LblNumero = New FENLEREN.Windows.BaseControls.Label()
            Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
            CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'TxtFecha
            '
            Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
            Me.TxtFecha.DataBaseField = Nothing
            Me.TxtFecha.DateValue = New Nullable(Of Date)()
            Me.TxtFecha.DropDownHeight = 1
            Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtFecha.IntegralHeight = False
            Me.TxtFecha.IsRequired = True
            Me.TxtFecha.Location = New System.Drawing.Point(12, 27)
            Me.TxtFecha.Name = "TxtFecha"
            Me.TxtFecha.Size = New System.Drawing.Size(128, 21)
            Me.TxtFecha.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtFecha, "Indica la fecha de emisión de la factura.")
            '
            'CmdOK
            '
            Me.CmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.CmdOK.Location = New System.Drawing.Point(273, 59)
            Me.CmdOK.Name = "CmdOK"
            Me.CmdOK.Size = New System.Drawing.Size(94, 27)
            Me.CmdOK.TabIndex = 10
            Me.CmdOK.Text = "&Aceptar"
            Me.CmdOK.UseVisualStyleBackColor = True
            '
            'CmdCancel
            '
            Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.CmdCancel.CausesValidation = False
            Me.CmdCancel.Location = New System.Drawing.Point(373, 59)
            Me.CmdCancel.Name = "CmdCancel"
            Me.CmdCancel.Size = New System.Drawing.Size(94, 27)
            Me.CmdCancel.TabIndex = 11
            Me.CmdCancel.Text = "&Cancelar"
            Me.CmdCancel.UseVisualStyleBackColor = True
            '
            'CmdSearchCliente
            '
            Me.CmdSearchCliente.Image = CType(resources.GetObject("CmdSearchCliente.Image"), System.Drawing.Image)
            Me.CmdSearchCliente.Location = New System.Drawing.Point(248, 27)
            Me.CmdSearchCliente.Name = "CmdSearchCliente"
            Me.CmdSearchCliente.Size = New System.Drawing.Size(21, 20)
            Me.CmdSearchCliente.TabIndex = 4
            Me.CmdSearchCliente.Text = "SearchButton1"
            Me.CmdSearchCliente.TextBox = Me.TxtCliente
            '
            'ChkObservaciones
            '
            Me.ChkObservaciones.AutoSize = True
            Me.ChkObservaciones.Checked = True
            Me.ChkObservaciones.CheckState = System.Windows.Forms.CheckState.Checked
            Me.ChkObservaciones.DataBaseField = Nothing
            Me.ChkObservaciones.DataBaseValue = CType(True,Object)
            Me.ChkObservaciones.Location = New System.Drawing.Point(12, 65)
            Me.ChkObservaciones.Name = "ChkObservaciones"
            Me.ChkObservaciones.Size = New System.Drawing.Size(148, 17)
            Me.ChkObservaciones.TabIndex = 9
            Me.ChkObservaciones.TabStop = False
            Me.ChkObservaciones.Text = "Conservar &Observaciones"
            Me.MainToolTip.SetToolTip(Me.ChkObservaciones, "Indica si desea copiar las observaciones descritas en el albarán a la factura.")
            Me.ChkObservaciones.UseVisualStyleBackColor = True
            '
            'MainToolTip
            '
            Me.MainToolTip.AutoPopDelay = 15000
            Me.MainToolTip.InitialDelay = 500
            Me.MainToolTip.IsBalloon = True
            Me.MainToolTip.ReshowDelay = 100
            Me.MainToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
            Me.MainToolTip.ToolTipTitle = "Información"
            '
            'TxtCliente
            '
            Me.TxtCliente.AutoFill = True
            Me.TxtCliente.BackColor = System.Drawing.Color.Empty
            Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtCliente.DataBaseField = Nothing
            Me.TxtCliente.DataBaseValue = ""
            Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
            Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCliente.Location = New System.Drawing.Point(146, 27)
            Me.TxtCliente.MaxLength = 6
            Me.TxtCliente.Name = "TxtCliente"
            Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtCliente.RelatedForm = Nothing
            Me.TxtCliente.RelatedTable = Me.TClientes
            Me.TxtCliente.Size = New System.Drawing.Size(96, 20)
            Me.TxtCliente.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.TxtCliente, resources.GetString("TxtCliente.ToolTip"))
            '
            'TClientes
            '
            Me.TClientes.MaxIdLenght = CType(6,Byte)
            Me.TClientes.QuickMaxRegisters = CType(30,Short)
            Me.TClientes.TableName = "Clientes"
            '
            'TxtSerie
            '
            Me.TxtSerie.BackColor = System.Drawing.Color.Empty
            Me.TxtSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtSerie.DataBaseField = Nothing
            Me.TxtSerie.DataBaseValue = ""
            Me.TxtSerie.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtSerie.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
            Me.TxtSerie.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtSerie.Location = New System.Drawing.Point(275, 27)
            Me.TxtSerie.MaxLength = 6
            Me.TxtSerie.Name = "TxtSerie"
            Me.TxtSerie.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtSerie.RelatedForm = Nothing
            Me.TxtSerie.RelatedTable = Nothing
            Me.TxtSerie.Size = New System.Drawing.Size(68, 20)
            Me.TxtSerie.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.TxtSerie, "Indica el número de serie que se usará para calcular el número de factura.")
            '
            'TxtNumero
            '
            Me.TxtNumero.AutoFill = True
            Me.TxtNumero.BackColor = System.Drawing.Color.Empty
            Me.TxtNumero.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtNumero.DataBaseField = Nothing
            Me.TxtNumero.DataBaseValue = ""
            Me.TxtNumero.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNumero.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
            Me.TxtNumero.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNumero.Location = New System.Drawing.Point(349, 27)
            Me.TxtNumero.MaxLength = 10
            Me.TxtNumero.Name = "TxtNumero"
            Me.TxtNumero.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtNumero.RelatedForm = Nothing
            Me.TxtNumero.RelatedTable = Nothing
            Me.TxtNumero.Size = New System.Drawing.Size(116, 20)
            Me.TxtNumero.TabIndex = 8
            Me.MainToolTip.SetToolTip(Me.TxtNumero, resources.GetString("TxtNumero.ToolTip"))
            '
            'LblFecha
            '
            Me.LblFecha.AutoSize = True
            Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
            Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
            Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblFecha.Location = New System.Drawing.Point(12, 9)
            Me.LblFecha.Name = "LblFecha"
            Me.LblFecha.Size = New System.Drawing.Size(91, 13)
            Me.LblFecha.TabIndex = 0
            Me.LblFecha.Text = "Fecha de Factura"
            Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblCliente
            '
            Me.LblCliente.AutoSize = True
            Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
            Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
            Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblCliente.Location = New System.Drawing.Point(143, 9)
            Me.LblCliente.Name = "LblCliente"
            Me.LblCliente.Size = New System.Drawing.Size(94, 13)
            Me.LblCliente.TabIndex = 2
            Me.LblCliente.Text = "Número de Cliente"
            Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblSerie
            '
            Me.LblSerie.AutoSize = True
            Me.LblSerie.BackColor = System.Drawing.SystemColors.Control
            Me.LblSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
            Me.LblSerie.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblSerie.Location = New System.Drawing.Point(272, 9)
            Me.LblSerie.Name = "LblSerie"
            Me.LblSerie.Size = New System.Drawing.Size(31, 13)
            Me.LblSerie.TabIndex = 5
            Me.LblSerie.Text = "Serie"
            Me.LblSerie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNumero
            '
            Me.LblNumero.AutoSize = True
            Me.LblNumero.BackColor = System.Drawing.SystemColors.Control
            Me.LblNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
            Me.LblNumero.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNumero.Location = New System.Drawing.Point(346, 9)
            Me.LblNumero.Name = "LblNumero"
            Me.LblNumero.Size = New System.Drawing.Size(104, 13)
            Me.LblNumero.TabIndex = 7
            Me.LblNumero.Text = "Número de Facutura"
            Me.LblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'ErrorProvider
            '
            Me.ErrorProvider.ContainerControl = Me
            '
            'DlgDatosFactura
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(479, 98)
            Me.ControlBox = False
            Me.Controls.Add(Me.ChkObservaciones)
            Me.Controls.Add(Me.CmdSearchCliente)
            Me.Controls.Add(Me.CmdCancel)
            Me.Controls.Add(Me.CmdOK)
            Me.Controls.Add(Me.TxtFecha)
            Me.Controls.Add(Me.TxtCliente)
            Me.Controls.Add(Me.TxtSerie)
            Me.Controls.Add(Me.TxtNumero)
            Me.Controls.Add(Me.LblFecha)
            Me.Controls.Add(Me.LblCliente)
            Me.Controls.Add(Me.LblSerie)
            Me.Controls.Add(Me.LblNumero)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.Name = "DlgDatosFactura"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Datos de la Factura"
            CType(Me.ErrorProvider,System.ComponentModel.ISupportInitialize).EndInit
            Me.ResumeLayout(false)
            Me.PerformLayout

End Sub

        Friend WithEvents TxtNumero As BaseControls.TextBox
        Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
        Friend WithEvents LblNumero As BaseControls.Label
        Friend WithEvents LblFecha As BaseControls.Label
        Friend WithEvents CmdOK As System.Windows.Forms.Button
        Friend WithEvents CmdCancel As System.Windows.Forms.Button
        Friend WithEvents TxtCliente As BaseControls.TextBox
        Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
        Friend WithEvents LblCliente As BaseControls.Label
        Friend WithEvents CmdSearchCliente As Pribeza.WinForms.SearchButton
        Friend WithEvents ChkObservaciones As Pribeza.WinForms.CheckBox
        Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
        Friend WithEvents TxtSerie As BaseControls.TextBox
        Friend WithEvents LblSerie As BaseControls.Label
        Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    End Class
End Namespace
