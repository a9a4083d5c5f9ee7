Namespace Maestros.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Maestros de Tesorería", "Tipos de Pago")> _
Partial Class FrmTiposPago
    Inherits FENLEREN.Windows.Components.BaseWindow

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTiposPago))
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripción = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoCaja = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoFacturae = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtDescripción = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbTipoCaja = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbTipoFacturae = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TTiposPago = New FENLEREN.Data.Maestros.Tesoreria.TiposPago()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 4
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.MainLayout.Controls.Add(Me.LblCodigo, 0, 0)
        Me.MainLayout.Controls.Add(Me.LblDescripción, 1, 0)
        Me.MainLayout.Controls.Add(Me.LblTipoCaja, 2, 0)
        Me.MainLayout.Controls.Add(Me.LblTipoFacturae, 3, 0)
        Me.MainLayout.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.MainLayout.Controls.Add(Me.TxtDescripción, 1, 1)
        Me.MainLayout.Controls.Add(Me.CmbTipoCaja, 2, 1)
        Me.MainLayout.Controls.Add(Me.CmbTipoFacturae, 3, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 2
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(700, 69)
        Me.MainLayout.TabIndex = 1
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescripción
        '
        Me.LblDescripción.AutoSize = True
        Me.LblDescripción.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripción.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripción.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripción.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripción.Name = "LblDescripción"
        Me.LblDescripción.TabIndex = 1
        Me.LblDescripción.Text = "Descripción"
        Me.LblDescripción.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoCaja
        '
        Me.LblTipoCaja.AutoSize = True
        Me.LblTipoCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoCaja.Name = "LblTipoCaja"
        Me.LblTipoCaja.TabIndex = 2
        Me.LblTipoCaja.Text = "Tipo en Caja"
        Me.LblTipoCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoFacturae
        '
        Me.LblTipoFacturae.AutoSize = True
        Me.LblTipoFacturae.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoFacturae.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoFacturae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoFacturae.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoFacturae.Name = "LblTipoFacturae"
        Me.LblTipoFacturae.TabIndex = 3
        Me.LblTipoFacturae.Text = "Tipo en Factura Electrónica"
        Me.LblTipoFacturae.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = False
        Me.TxtCodigo.AcceptsTab = False
        Me.TxtCodigo.AutoCompleteCustomSource = False
        Me.TxtCodigo.AutoCompleteMode = False
        Me.TxtCodigo.AutoCompleteSource = False
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.MaxLength = 2
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código del tipo de pago")
        '
        'TxtDescripción
        '
        Me.TxtDescripción.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDescripción.DataBaseField = "Nombre"
        Me.TxtDescripción.DataBaseValue = ""
        Me.TxtDescripción.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripción.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripción.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDescripción.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripción.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripción.IsRequired = True
        Me.TxtDescripción.Name = "TxtDescripción"
        Me.TxtDescripción.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripción.RelatedForm = Nothing
        Me.TxtDescripción.RelatedTable = Nothing
        Me.TxtDescripción.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtDescripción, "Descripción del tipo de pago")
        '
        'CmbTipoCaja
        '
        Me.CmbTipoCaja.ContentType = Pribeza.WinForms.DbContentType.Index
        Me.CmbTipoCaja.DataBaseField = "TipoCaja"
        Me.CmbTipoCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoCaja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoCaja.FormattingEnabled = True
        Me.CmbTipoCaja.Items.AddRange(New Object() {"Ninguno", "Efectivo", "Tarjeta", "Talón", "Otros"})
        Me.CmbTipoCaja.Name = "CmbTipoCaja"
        Me.CmbTipoCaja.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbTipoCaja, "Forma en que los cobros y pagos de este tipo se anotan en la caja")
        '
        'CmbTipoFacturae
        '
        Me.CmbTipoFacturae.ContentType = Pribeza.WinForms.DbContentType.Index
        Me.CmbTipoFacturae.DataBaseField = "TipoFacturae"
        Me.CmbTipoFacturae.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoFacturae.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoFacturae.FormattingEnabled = True
        Me.CmbTipoFacturae.Items.AddRange(New Object() {"Ninguno", "Al contado", "Recibo domiciliado", "Recibo", "Transferencia", "Letra aceptada", "Crédito documentario", "Contrato adjudicación", "Letra de cambio", "Pagaré a la orden", "Pagaré no a la orden", "Cheque", "Reposición", "Especiales", "Compensación", "Giro postal", "Cheque conformado", "Cheque bancario", "Pago contra reembolso", "Tarjeta de crédito", "PayPal"})
        Me.CmbTipoFacturae.Name = "CmbTipoFacturae"
        Me.CmbTipoFacturae.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbTipoFacturae, "Medio de pago que se indica en la factura electrónica")
        '
        'TTiposPago
        '
        Me.TTiposPago.MaxIdLenght = CType(2, Byte)
        Me.TTiposPago.TableName = "TipoPago"
        '
        'FrmTiposPago
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 100)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TTiposPago
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmTiposPago"
        Me.Text = "Tipos de Pago"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDescripción As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTipoCaja As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTipoFacturae As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtDescripción As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmbTipoCaja As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbTipoFacturae As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TTiposPago As FENLEREN.Data.Maestros.Tesoreria.TiposPago

End Class
End Namespace
