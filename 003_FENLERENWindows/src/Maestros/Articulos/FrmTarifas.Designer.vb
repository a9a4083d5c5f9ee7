Namespace Maestros.Articulos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTarifas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTarifas))
        Me.MainLayOut = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ChkIvaIncluido = New Pribeza.WinForms.CheckBox()
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayOut.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayOut
        '
        Me.MainLayOut.ColumnCount = 1
        Me.MainLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayOut.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayOut.Location = New System.Drawing.Point(0, 31)
        Me.MainLayOut.Name = "MainLayOut"
        Me.MainLayOut.RowCount = 1
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.15254!))
        Me.MainLayOut.Size = New System.Drawing.Size(530, 80)
        Me.MainLayOut.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 3
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 210.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.LblNombre, 1, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.TxtNombre, 1, 1)
        Me.Row01.Controls.Add(Me.ChkIvaIncluido, 2, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(524, 74)
        Me.Row01.TabIndex = 0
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
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(93, 3)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(218, 19)
        Me.LblNombre.TabIndex = 2
        Me.LblNombre.Text = "Descripción"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = CType(False, Object)
        Me.IdTxt.AcceptsTab = CType(False, Object)
        Me.IdTxt.AutoCompleteCustomSource = CType(False, Object)
        Me.IdTxt.AutoCompleteMode = CType(False, Object)
        Me.IdTxt.AutoCompleteSource = CType(False, Object)
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = CType(False, Object)
        Me.IdTxt.Location = New System.Drawing.Point(3, 25)
        Me.IdTxt.MaxLength = 2
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = CType(False, Object)
        Me.IdTxt.Size = New System.Drawing.Size(84, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código o Número de Tarífa")
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = CType("0", Char)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(93, 25)
        Me.TxtNombre.MaxLength = 45
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(218, 20)
        Me.TxtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Descripción de la Tarifa.")
        '
        'ChkIvaIncluido
        '
        Me.ChkIvaIncluido.AutoSize = True
        Me.ChkIvaIncluido.DataBaseField = "IvaIncluido"
        Me.ChkIvaIncluido.DataBaseValue = False
        Me.ChkIvaIncluido.Location = New System.Drawing.Point(317, 25)
        Me.ChkIvaIncluido.Name = "ChkIvaIncluido"
        Me.ChkIvaIncluido.Size = New System.Drawing.Size(187, 17)
        Me.ChkIvaIncluido.TabIndex = 4
        Me.ChkIvaIncluido.TabStop = False
        Me.ChkIvaIncluido.Text = "Precios de Tarifa con IVA Incluido"
        Me.ChkIvaIncluido.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MainToolTip.SetToolTip(Me.ChkIvaIncluido, "Marcar esta opción indica que los precios asociados a esta Tarifa serán indicados" & _
        " incluyendo el importe del IVA." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta es la opción más adecuada para la tarifa q" & _
        "ue se use en el TPV.")
        Me.ChkIvaIncluido.UseVisualStyleBackColor = True
        '
        'TTarifas
        '
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.TableName = "Tarifas"
        '
        'FrmTarifas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(530, 111)
        Me.Controls.Add(Me.MainLayOut)
        Me.DB = Me.TTarifas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.MinimumSize = New System.Drawing.Size(400, 150)
        Me.Name = "FrmTarifas"
        Me.Text = "Tarifas"
        Me.Controls.SetChildIndex(Me.MainLayOut, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayOut.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayOut As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents ChkIvaIncluido As Pribeza.WinForms.CheckBox

End Class
End Namespace
