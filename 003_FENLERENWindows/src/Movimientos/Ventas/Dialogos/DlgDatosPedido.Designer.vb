Namespace Movimientos.Ventas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatosPedido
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatosPedido))
        Me.TxtNumero = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtFecha = New Pribeza.WinForms.DatePicker
        Me.LblNumero = New FENLEREN.Windows.BaseControls.Label
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label
        Me.CmdOK = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label
        Me.TxtEntrega = New Pribeza.WinForms.DatePicker
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNumero
        '
        Me.TxtNumero.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNumero.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNumero.DataBaseField = Nothing
        Me.TxtNumero.DataBaseValue = ""
        Me.TxtNumero.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNumero.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumero.Location = New System.Drawing.Point(15, 25)
        Me.TxtNumero.MaxLength = 10
        Me.TxtNumero.Name = "TxtNumero"
        Me.TxtNumero.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNumero.RelatedForm = Nothing
        Me.TxtNumero.RelatedTable = Nothing
        Me.TxtNumero.Size = New System.Drawing.Size(106, 20)
        Me.TxtNumero.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNumero, resources.GetString("TxtNumero.ToolTip"))
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = New System.Nullable(Of Date)
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(127, 24)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(123, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha que tendrá el nuevo pedido generado.")
        '
        'LblNumero
        '
        Me.LblNumero.AutoSize = True
        Me.LblNumero.BackColor = System.Drawing.SystemColors.Control
        Me.LblNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNumero.Location = New System.Drawing.Point(12, 9)
        Me.LblNumero.Name = "LblNumero"
        Me.LblNumero.Size = New System.Drawing.Size(95, 13)
        Me.LblNumero.TabIndex = 0
        Me.LblNumero.Text = "Número de Pedido"
        Me.LblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(124, 7)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(88, 13)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha de Pedido"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdOK
        '
        Me.CmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOK.Location = New System.Drawing.Point(184, 61)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(94, 27)
        Me.CmdOK.TabIndex = 6
        Me.CmdOK.Text = "Aceptar"
        Me.CmdOK.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(284, 61)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(94, 27)
        Me.CmdCancel.TabIndex = 7
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(253, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Fecha de Entrega"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEntrega
        '
        Me.TxtEntrega.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEntrega.DataBaseField = Nothing
        Me.TxtEntrega.DateValue = New System.Nullable(Of Date)
        Me.TxtEntrega.DropDownHeight = 1
        Me.TxtEntrega.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEntrega.IntegralHeight = False
        Me.TxtEntrega.Location = New System.Drawing.Point(256, 24)
        Me.TxtEntrega.Name = "TxtEntrega"
        Me.TxtEntrega.Size = New System.Drawing.Size(123, 21)
        Me.TxtEntrega.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtEntrega, "Fecha en la que prevé que se entregará la mercancía al cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este campo no es obligat" & _
                "orio.")
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'DlgDatosPedido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 100)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.TxtEntrega)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtNumero)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.LblNumero)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DlgDatosPedido"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datos del Pedido"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblNumero As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Public WithEvents TxtNumero As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Public WithEvents TxtEntrega As Pribeza.WinForms.DatePicker
End Class
End Namespace
