Namespace Movimientos.Compras
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatosDivisa
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatosDivisa))
        Me.CmbDivisa = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblDivisa = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTipoCambio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblTipoCambio = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.TDivisas = New FENLEREN.Data.Maestros.Tesoreria.Divisas()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmbDivisa
        '
        Me.CmbDivisa.BackColor = System.Drawing.Color.Empty
        Me.CmbDivisa.ContentType = Pribeza.WinForms.DbContentType.s_string
        Me.CmbDivisa.DataBaseField = Nothing
        Me.CmbDivisa.DataBaseValue = Nothing
        Me.CmbDivisa.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbDivisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDivisa.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbDivisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDivisa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbDivisa.Location = New System.Drawing.Point(15, 25)
        Me.CmbDivisa.Name = "CmbDivisa"
        Me.CmbDivisa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmDivisas)
        Me.CmbDivisa.Size = New System.Drawing.Size(186, 21)
        Me.CmbDivisa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbDivisa, "Seleccione la moneda de origen del documento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar F2 en su" &
        " teclado para crear un tipo de divisa nueva.")
        '
        'LblDivisa
        '
        Me.LblDivisa.AutoSize = True
        Me.LblDivisa.BackColor = System.Drawing.SystemColors.Control
        Me.LblDivisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDivisa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDivisa.Location = New System.Drawing.Point(12, 9)
        Me.LblDivisa.Name = "LblDivisa"
        Me.LblDivisa.Size = New System.Drawing.Size(83, 13)
        Me.LblDivisa.TabIndex = 0
        Me.LblDivisa.Text = "Divisa de origen"
        Me.LblDivisa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTipoCambio
        '
        Me.TxtTipoCambio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTipoCambio.DataBaseField = ""
        Me.TxtTipoCambio.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 524288})
        Me.TxtTipoCambio.Decimals = CType(8, Byte)
        Me.TxtTipoCambio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTipoCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoCambio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTipoCambio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTipoCambio.Location = New System.Drawing.Point(207, 25)
        Me.TxtTipoCambio.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTipoCambio.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTipoCambio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTipoCambio.MinValue = New Decimal(New Integer() {1, 0, 0, 524288})
        Me.TxtTipoCambio.Name = "TxtTipoCambio"
        Me.TxtTipoCambio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTipoCambio.Size = New System.Drawing.Size(140, 20)
        Me.TxtTipoCambio.TabIndex = 3
        Me.TxtTipoCambio.Text = "0,00000001"
        Me.TxtTipoCambio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTipoCambio, resources.GetString("TxtTipoCambio.ToolTip"))
        Me.TxtTipoCambio.Value = New Decimal(New Integer() {1, 0, 0, 524288})
        '
        'LblTipoCambio
        '
        Me.LblTipoCambio.AutoSize = True
        Me.LblTipoCambio.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoCambio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoCambio.Location = New System.Drawing.Point(207, 9)
        Me.LblTipoCambio.Name = "LblTipoCambio"
        Me.LblTipoCambio.Size = New System.Drawing.Size(80, 13)
        Me.LblTipoCambio.TabIndex = 2
        Me.LblTipoCambio.Text = "Tipo de cambio"
        Me.LblTipoCambio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancelar.CausesValidation = False
        Me.CmdCancelar.Location = New System.Drawing.Point(273, 61)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancelar.TabIndex = 5
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAceptar.Location = New System.Drawing.Point(192, 61)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(75, 23)
        Me.CmdAceptar.TabIndex = 4
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'TDivisas
        '
        Me.TDivisas.MaxIdLenght = CType(3, Byte)
        Me.TDivisas.QuickMaxRegisters = CType(30, Short)
        Me.TDivisas.TableName = "Divisas"
        '
        'DlgDatosDivisa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 96)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.LblTipoCambio)
        Me.Controls.Add(Me.TxtTipoCambio)
        Me.Controls.Add(Me.LblDivisa)
        Me.Controls.Add(Me.CmbDivisa)
        Me.Name = "DlgDatosDivisa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datos de la divisa de origen"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CmbDivisa As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblDivisa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTipoCambio As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblTipoCambio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents TDivisas As FENLEREN.Data.Maestros.Tesoreria.Divisas
End Class
End Namespace
