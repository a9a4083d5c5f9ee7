Namespace Maestros.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Maestros de Tesorería", "Maestro de Divisas")> _
Partial Class FrmDivisas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDivisas))
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripción = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoCambio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtDescripción = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTipoCambio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TDivisas = New FENLEREN.Data.Maestros.Tesoreria.Divisas()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 3
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.MainLayout.Controls.Add(Me.LblCodigo, 0, 0)
        Me.MainLayout.Controls.Add(Me.LblDescripción, 1, 0)
        Me.MainLayout.Controls.Add(Me.LblTipoCambio, 2, 0)
        Me.MainLayout.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.MainLayout.Controls.Add(Me.TxtDescripción, 1, 1)
        Me.MainLayout.Controls.Add(Me.TxtTipoCambio, 2, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 2
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(590, 69)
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
        'LblTipoCambio
        '
        Me.LblTipoCambio.AutoSize = True
        Me.LblTipoCambio.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoCambio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoCambio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoCambio.Name = "LblTipoCambio"
        Me.LblTipoCambio.TabIndex = 2
        Me.LblTipoCambio.Text = "Tipo de Cambio"
        Me.LblTipoCambio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtCodigo.MaxLength = 3
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de la divisa (EUR, USD, GBP, etc.)")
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
        Me.TxtDescripción.MaxLength = 60
        Me.TxtDescripción.Name = "TxtDescripción"
        Me.TxtDescripción.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripción.RelatedForm = Nothing
        Me.TxtDescripción.RelatedTable = Nothing
        Me.TxtDescripción.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.TxtDescripción, "Nombre de la divisa")
        '
        'TxtTipoCambio
        '
        Me.TxtTipoCambio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTipoCambio.DataBaseField = "TipoCambio"
        Me.TxtTipoCambio.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 524288})
        Me.TxtTipoCambio.Decimals = CType(8, Byte)
        Me.TxtTipoCambio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTipoCambio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTipoCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoCambio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTipoCambio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTipoCambio.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTipoCambio.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtTipoCambio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTipoCambio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTipoCambio.Name = "TxtTipoCambio"
        Me.TxtTipoCambio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTipoCambio.TabIndex = 5
        Me.TxtTipoCambio.Text = "0,00000000"
        Me.TxtTipoCambio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTipoCambio, "Unidades de la divisa que equivalen a una unidad de la moneda de la empresa")
        Me.TxtTipoCambio.Value = New Decimal(New Integer() {0, 0, 0, 524288})
        '
        'TDivisas
        '
        Me.TDivisas.MaxIdLenght = CType(3, Byte)
        Me.TDivisas.TableName = "Divisas"
        '
        'FrmDivisas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 100)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TDivisas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmDivisas"
        Me.Text = "Definición de Divisas"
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
    Friend WithEvents LblTipoCambio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtDescripción As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtTipoCambio As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TDivisas As FENLEREN.Data.Maestros.Tesoreria.Divisas

End Class
End Namespace
