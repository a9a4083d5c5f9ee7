Namespace Maestros.Contabilidad.Inmovilizado
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTablasAmortizacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTablasAmortizacion))
        Me.TableLayoutPF = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtPeriodoMax = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPeriodoMax = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCoeficiente = New FENLEREN.Windows.BaseControls.Label()
        Me.lblNombreF = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCoeficiente = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TTablasAmortizacion = New FENLEREN.Data.Maestros.Contabilidad.TablasAmortizacion()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPF.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPF
        '
        Me.TableLayoutPF.ColumnCount = 4
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPF.Controls.Add(Me.TxtPeriodoMax, 3, 1)
        Me.TableLayoutPF.Controls.Add(Me.LblPeriodoMax, 3, 0)
        Me.TableLayoutPF.Controls.Add(Me.LblCoeficiente, 2, 0)
        Me.TableLayoutPF.Controls.Add(Me.lblNombreF, 1, 0)
        Me.TableLayoutPF.Controls.Add(Me.IdTxt, 0, 1)
        Me.TableLayoutPF.Controls.Add(Me.LblCodigo, 0, 0)
        Me.TableLayoutPF.Controls.Add(Me.TxtNombre, 1, 1)
        Me.TableLayoutPF.Controls.Add(Me.TxtCoeficiente, 2, 1)
        Me.TableLayoutPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPF.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPF.Name = "TableLayoutPF"
        Me.TableLayoutPF.RowCount = 2
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPF.Size = New System.Drawing.Size(806, 64)
        Me.TableLayoutPF.TabIndex = 5
        '
        'TxtPeriodoMax
        '
        Me.TxtPeriodoMax.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPeriodoMax.DataBaseField = "PeriodoMax"
        Me.TxtPeriodoMax.DataBaseValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtPeriodoMax.Decimals = CType(0, Byte)
        Me.TxtPeriodoMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPeriodoMax.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPeriodoMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPeriodoMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPeriodoMax.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPeriodoMax.Location = New System.Drawing.Point(719, 25)
        Me.TxtPeriodoMax.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPeriodoMax.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtPeriodoMax.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeriodoMax.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeriodoMax.Name = "TxtPeriodoMax"
        Me.TxtPeriodoMax.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPeriodoMax.Size = New System.Drawing.Size(84, 20)
        Me.TxtPeriodoMax.TabIndex = 9
        Me.TxtPeriodoMax.Text = "100"
        Me.TxtPeriodoMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPeriodoMax, "Periodo máximo de amortización")
        Me.TxtPeriodoMax.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'LblPeriodoMax
        '
        Me.LblPeriodoMax.AutoSize = True
        Me.LblPeriodoMax.BackColor = System.Drawing.SystemColors.Control
        Me.LblPeriodoMax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPeriodoMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriodoMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPeriodoMax.Location = New System.Drawing.Point(719, 3)
        Me.LblPeriodoMax.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPeriodoMax.Name = "LblPeriodoMax"
        Me.LblPeriodoMax.Size = New System.Drawing.Size(84, 19)
        Me.LblPeriodoMax.TabIndex = 7
        Me.LblPeriodoMax.Text = "Periodo Máx."
        Me.LblPeriodoMax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCoeficiente
        '
        Me.LblCoeficiente.AutoSize = True
        Me.LblCoeficiente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCoeficiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCoeficiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCoeficiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCoeficiente.Location = New System.Drawing.Point(629, 3)
        Me.LblCoeficiente.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCoeficiente.Name = "LblCoeficiente"
        Me.LblCoeficiente.Size = New System.Drawing.Size(84, 19)
        Me.LblCoeficiente.TabIndex = 6
        Me.LblCoeficiente.Text = "Coeficiente"
        Me.LblCoeficiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNombreF
        '
        Me.lblNombreF.AutoSize = True
        Me.lblNombreF.BackColor = System.Drawing.SystemColors.Control
        Me.lblNombreF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombreF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNombreF.Location = New System.Drawing.Point(93, 3)
        Me.lblNombreF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblNombreF.Name = "lblNombreF"
        Me.lblNombreF.Size = New System.Drawing.Size(530, 19)
        Me.lblNombreF.TabIndex = 2
        Me.lblNombreF.Text = "Nombre"
        Me.lblNombreF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = False
        Me.IdTxt.AcceptsTab = False
        Me.IdTxt.AutoCompleteCustomSource = Nothing
        Me.IdTxt.AutoCompleteMode = Nothing
        Me.IdTxt.AutoCompleteSource = Nothing
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = Nothing
        Me.IdTxt.Location = New System.Drawing.Point(3, 25)
        Me.IdTxt.MaxLength = 5
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = Nothing
        Me.IdTxt.Size = New System.Drawing.Size(84, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de la Familia")
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(3, 3)
        Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(84, 19)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = CType("", Object)
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(93, 25)
        Me.TxtNombre.MaxLength = 60
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(530, 20)
        Me.TxtNombre.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de la Tabla de amortización")
        '
        'TxtCoeficiente
        '
        Me.TxtCoeficiente.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCoeficiente.DataBaseField = "Coeficiente"
        Me.TxtCoeficiente.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCoeficiente.Decimals = CType(0, Byte)
        Me.TxtCoeficiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCoeficiente.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCoeficiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCoeficiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCoeficiente.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCoeficiente.Location = New System.Drawing.Point(629, 25)
        Me.TxtCoeficiente.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtCoeficiente.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtCoeficiente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCoeficiente.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCoeficiente.Name = "TxtCoeficiente"
        Me.TxtCoeficiente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCoeficiente.Size = New System.Drawing.Size(84, 20)
        Me.TxtCoeficiente.TabIndex = 8
        Me.TxtCoeficiente.Text = "0"
        Me.TxtCoeficiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtCoeficiente, "Coeficiente de amortización")
        Me.TxtCoeficiente.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TTablasAmortizacion
        '
        Me.TTablasAmortizacion.Coeficiente = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TTablasAmortizacion.MaxIdLenght = CType(5, Byte)
        Me.TTablasAmortizacion.PeriodoMax = CType(0, Short)
        Me.TTablasAmortizacion.TableName = "TablasAmortizacion"
        '
        'FrmTablasAmortizacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(780, 90)
        Me.ClientSize = New System.Drawing.Size(806, 95)
        Me.Controls.Add(Me.TableLayoutPF)
        Me.DB = Me.TTablasAmortizacion
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmTablasAmortizacion"
        Me.Text = "Tablas de Amortizacion"
        Me.Controls.SetChildIndex(Me.TableLayoutPF, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPF.ResumeLayout(False)
        Me.TableLayoutPF.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPF As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNombreF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblPeriodoMax As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCoeficiente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TTablasAmortizacion As FENLEREN.Data.Maestros.Contabilidad.TablasAmortizacion
    Friend WithEvents TxtCoeficiente As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents TxtPeriodoMax As FENLEREN.Windows.BaseControls.NumericTextBox
End Class
End Namespace
