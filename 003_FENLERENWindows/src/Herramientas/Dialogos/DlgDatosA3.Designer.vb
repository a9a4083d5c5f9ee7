Namespace Herramientas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatosA3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatosA3))
        Me.CmdOk = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtLongitud = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtCtaVentas = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtEmpresa = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblLongitud = New FENLEREN.Windows.BaseControls.Label
        Me.LblCtaVentas = New FENLEREN.Windows.BaseControls.Label
        Me.LblEmpresa = New FENLEREN.Windows.BaseControls.Label
        Me.SuspendLayout()
        '
        'CmdOk
        '
        Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOk.Location = New System.Drawing.Point(176, 62)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(75, 23)
        Me.CmdOk.TabIndex = 6
        Me.CmdOk.Text = "Aceptar"
        Me.CmdOk.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(257, 62)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancel.TabIndex = 7
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'TxtLongitud
        '
        Me.TxtLongitud.BackColor = System.Drawing.SystemColors.Control
        Me.TxtLongitud.DataBaseField = ""
        Me.TxtLongitud.DataBaseValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.TxtLongitud.Decimals = CType(0, Byte)
        Me.TxtLongitud.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtLongitud.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLongitud.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLongitud.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtLongitud.Location = New System.Drawing.Point(118, 25)
        Me.TxtLongitud.MaxRecommendedValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TxtLongitud.Maxvalue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TxtLongitud.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtLongitud.MinValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.TxtLongitud.Name = "TxtLongitud"
        Me.TxtLongitud.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtLongitud.Size = New System.Drawing.Size(51, 20)
        Me.TxtLongitud.TabIndex = 3
        Me.TxtLongitud.Text = "8"
        Me.TxtLongitud.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtLongitud, "Longitud de las cuentas contables en la contabilidad de destino.")
        Me.TxtLongitud.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'TxtCtaVentas
        '
        Me.TxtCtaVentas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCtaVentas.AutoFill = True
        Me.TxtCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCtaVentas.DataBaseField = Nothing
        Me.TxtCtaVentas.DataBaseValue = ""
        Me.TxtCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaVentas.Location = New System.Drawing.Point(175, 25)
        Me.TxtCtaVentas.MaxLength = 10
        Me.TxtCtaVentas.Name = "TxtCtaVentas"
        Me.TxtCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCtaVentas.RelatedForm = Nothing
        Me.TxtCtaVentas.RelatedTable = Nothing
        Me.TxtCtaVentas.Size = New System.Drawing.Size(157, 20)
        Me.TxtCtaVentas.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TxtCtaVentas, "Cuenta contable de ventas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Solo se usará" & _
                " esta cuenta si no se definen cuentas específicas en la ventana de series.")
        '
        'TxtEmpresa
        '
        Me.TxtEmpresa.AutoFill = True
        Me.TxtEmpresa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEmpresa.DataBaseField = Nothing
        Me.TxtEmpresa.DataBaseValue = ""
        Me.TxtEmpresa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEmpresa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmpresa.Location = New System.Drawing.Point(12, 25)
        Me.TxtEmpresa.MaxLength = 5
        Me.TxtEmpresa.Name = "TxtEmpresa"
        Me.TxtEmpresa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEmpresa.RelatedForm = Nothing
        Me.TxtEmpresa.RelatedTable = Nothing
        Me.TxtEmpresa.Size = New System.Drawing.Size(100, 20)
        Me.TxtEmpresa.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtEmpresa, "Código de la empresa en la contabilidad de A3." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es" & _
                "te campo es obligatorio y se guardará para futuras exportaciones.")
        '
        'LblLongitud
        '
        Me.LblLongitud.AutoSize = True
        Me.LblLongitud.BackColor = System.Drawing.SystemColors.Control
        Me.LblLongitud.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLongitud.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLongitud.Location = New System.Drawing.Point(115, 9)
        Me.LblLongitud.Name = "LblLongitud"
        Me.LblLongitud.Size = New System.Drawing.Size(48, 13)
        Me.LblLongitud.TabIndex = 2
        Me.LblLongitud.Text = "Longitud"
        Me.LblLongitud.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaVentas
        '
        Me.LblCtaVentas.AutoSize = True
        Me.LblCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaVentas.Location = New System.Drawing.Point(175, 9)
        Me.LblCtaVentas.Name = "LblCtaVentas"
        Me.LblCtaVentas.Size = New System.Drawing.Size(121, 13)
        Me.LblCtaVentas.TabIndex = 4
        Me.LblCtaVentas.Text = "Cuenta contable Ventas"
        Me.LblCtaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEmpresa
        '
        Me.LblEmpresa.AutoSize = True
        Me.LblEmpresa.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmpresa.Location = New System.Drawing.Point(12, 9)
        Me.LblEmpresa.Name = "LblEmpresa"
        Me.LblEmpresa.Size = New System.Drawing.Size(98, 13)
        Me.LblEmpresa.TabIndex = 0
        Me.LblEmpresa.Text = "Código de empresa"
        Me.LblEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DlgDatosA3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 97)
        Me.Controls.Add(Me.LblLongitud)
        Me.Controls.Add(Me.TxtLongitud)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.TxtCtaVentas)
        Me.Controls.Add(Me.LblCtaVentas)
        Me.Controls.Add(Me.TxtEmpresa)
        Me.Controls.Add(Me.LblEmpresa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDatosA3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos para A3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblEmpresa As BaseControls.Label
    Friend WithEvents TxtEmpresa As BaseControls.TextBox
    Friend WithEvents LblCtaVentas As BaseControls.Label
    Friend WithEvents TxtCtaVentas As BaseControls.TextBox
    Friend WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TxtLongitud As BaseControls.NumericTextBox
    Friend WithEvents LblLongitud As BaseControls.Label
End Class
End Namespace
