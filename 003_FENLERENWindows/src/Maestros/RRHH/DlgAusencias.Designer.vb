Namespace Maestros.RRHH
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgAusencias
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        Me.LblTipo = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTipo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblDesdeFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblHastaFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDesdeFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtHastaFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDias = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblDias = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNotas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNotas = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTipo
        '
        Me.LblTipo.AutoSize = True
        Me.LblTipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipo.Location = New System.Drawing.Point(12, 9)
        Me.LblTipo.Name = "LblTipo"
        Me.LblTipo.Size = New System.Drawing.Size(118, 13)
        Me.LblTipo.TabIndex = 0
        Me.LblTipo.Text = "Ausencia / Vacaciones"
        Me.LblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipo
        '
        Me.CmbTipo.BackColor = System.Drawing.Color.Empty
        Me.CmbTipo.ContentType = Pribeza.WinForms.DbContentType.[Integer]
        Me.CmbTipo.DataBaseField = Nothing
        Me.CmbTipo.DataBaseValue = CType(-1, Object)
        Me.CmbTipo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipo.Items.AddRange(New Object() {"Ausencia", "Vacaciones"})
        Me.CmbTipo.Location = New System.Drawing.Point(15, 25)
        Me.CmbTipo.Name = "CmbTipo"
        Me.CmbTipo.RelatedForm = Nothing
        Me.CmbTipo.Size = New System.Drawing.Size(136, 21)
        Me.CmbTipo.TabIndex = 1
        '
        'LblDesdeFecha
        '
        Me.LblDesdeFecha.AutoSize = True
        Me.LblDesdeFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblDesdeFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDesdeFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDesdeFecha.Location = New System.Drawing.Point(154, 9)
        Me.LblDesdeFecha.Name = "LblDesdeFecha"
        Me.LblDesdeFecha.Size = New System.Drawing.Size(71, 13)
        Me.LblDesdeFecha.TabIndex = 2
        Me.LblDesdeFecha.Text = "Desde Fecha"
        Me.LblDesdeFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblHastaFecha
        '
        Me.LblHastaFecha.AutoSize = True
        Me.LblHastaFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblHastaFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHastaFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblHastaFecha.Location = New System.Drawing.Point(281, 9)
        Me.LblHastaFecha.Name = "LblHastaFecha"
        Me.LblHastaFecha.Size = New System.Drawing.Size(68, 13)
        Me.LblHastaFecha.TabIndex = 4
        Me.LblHastaFecha.Text = "Hasta Fecha"
        Me.LblHastaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDesdeFecha
        '
        Me.TxtDesdeFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDesdeFecha.DataBaseField = Nothing
        Me.TxtDesdeFecha.DateValue = Nothing
        Me.TxtDesdeFecha.DropDownHeight = 1
        Me.TxtDesdeFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDesdeFecha.IntegralHeight = False
        Me.TxtDesdeFecha.IsRequired = True
        Me.TxtDesdeFecha.Location = New System.Drawing.Point(157, 25)
        Me.TxtDesdeFecha.Name = "TxtDesdeFecha"
        Me.TxtDesdeFecha.Size = New System.Drawing.Size(121, 21)
        Me.TxtDesdeFecha.TabIndex = 3
        '
        'TxtHastaFecha
        '
        Me.TxtHastaFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHastaFecha.DataBaseField = Nothing
        Me.TxtHastaFecha.DateValue = Nothing
        Me.TxtHastaFecha.DropDownHeight = 1
        Me.TxtHastaFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtHastaFecha.IntegralHeight = False
        Me.TxtHastaFecha.IsRequired = True
        Me.TxtHastaFecha.Location = New System.Drawing.Point(284, 25)
        Me.TxtHastaFecha.Name = "TxtHastaFecha"
        Me.TxtHastaFecha.Size = New System.Drawing.Size(121, 21)
        Me.TxtHastaFecha.TabIndex = 5
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = CType(New Decimal(New Integer() {2020, 0, 0, 0}), Object)
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(15, 68)
        Me.TxtEjercicio.MaxRecommendedValue = 1000000D
        Me.TxtEjercicio.Maxvalue = 9999
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(0)
        Me.TxtEjercicio.MinValue = 2000
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(71, 20)
        Me.TxtEjercicio.TabIndex = 7
        Me.TxtEjercicio.Text = "2.020"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEjercicio.Value = CType(2020, Decimal?)
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(15, 52)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(47, 13)
        Me.LblEjercicio.TabIndex = 6
        Me.LblEjercicio.Text = "Ejercicio"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDias
        '
        Me.TxtDias.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDias.DataBaseField = ""
        Me.TxtDias.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 0}), Object)
        Me.TxtDias.Decimals = CType(0, Byte)
        Me.TxtDias.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDias.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDias.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDias.Location = New System.Drawing.Point(92, 68)
        Me.TxtDias.MaxRecommendedValue = 1000000D
        Me.TxtDias.Maxvalue = 999
        Me.TxtDias.MinRecommendedValue = New Decimal(0)
        Me.TxtDias.MinValue = New Decimal(0)
        Me.TxtDias.Name = "TxtDias"
        Me.TxtDias.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDias.Size = New System.Drawing.Size(59, 20)
        Me.TxtDias.TabIndex = 9
        Me.TxtDias.Text = "0"
        Me.TxtDias.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDias.Value = CType(0, Decimal?)
        '
        'LblDias
        '
        Me.LblDias.AutoSize = True
        Me.LblDias.BackColor = System.Drawing.SystemColors.Control
        Me.LblDias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDias.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDias.Location = New System.Drawing.Point(92, 52)
        Me.LblDias.Name = "LblDias"
        Me.LblDias.Size = New System.Drawing.Size(30, 13)
        Me.LblDias.TabIndex = 8
        Me.LblDias.Text = "Días"
        Me.LblDias.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNotas
        '
        Me.TxtNotas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNotas.DataBaseField = Nothing
        Me.TxtNotas.DataBaseValue = CType("", Object)
        Me.TxtNotas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNotas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNotas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNotas.Location = New System.Drawing.Point(157, 68)
        Me.TxtNotas.Name = "TxtNotas"
        Me.TxtNotas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNotas.RelatedForm = Nothing
        Me.TxtNotas.RelatedTable = Nothing
        Me.TxtNotas.Size = New System.Drawing.Size(248, 20)
        Me.TxtNotas.TabIndex = 11
        '
        'LblNotas
        '
        Me.LblNotas.AutoSize = True
        Me.LblNotas.BackColor = System.Drawing.SystemColors.Control
        Me.LblNotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNotas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNotas.Location = New System.Drawing.Point(154, 52)
        Me.LblNotas.Name = "LblNotas"
        Me.LblNotas.Size = New System.Drawing.Size(35, 13)
        Me.LblNotas.TabIndex = 10
        Me.LblNotas.Text = "Notas"
        Me.LblNotas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(249, 94)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(75, 23)
        Me.CmdAceptar.TabIndex = 12
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Location = New System.Drawing.Point(330, 94)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancelar.TabIndex = 13
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'DlgAusencias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 131)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.TxtNotas)
        Me.Controls.Add(Me.LblNotas)
        Me.Controls.Add(Me.LblDias)
        Me.Controls.Add(Me.LblEjercicio)
        Me.Controls.Add(Me.TxtDias)
        Me.Controls.Add(Me.TxtEjercicio)
        Me.Controls.Add(Me.TxtHastaFecha)
        Me.Controls.Add(Me.TxtDesdeFecha)
        Me.Controls.Add(Me.LblHastaFecha)
        Me.Controls.Add(Me.LblDesdeFecha)
        Me.Controls.Add(Me.CmbTipo)
        Me.Controls.Add(Me.LblTipo)
        Me.Name = "DlgAusencias"
        Me.Text = "Editar Ausencias/Vacaciones"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblTipo As BaseControls.Label
    Friend WithEvents CmbTipo As BaseControls.ComboBox
    Friend WithEvents LblDesdeFecha As BaseControls.Label
    Friend WithEvents LblHastaFecha As BaseControls.Label
    Friend WithEvents TxtDesdeFecha As BaseControls.DatePicker
    Friend WithEvents TxtHastaFecha As BaseControls.DatePicker
    Friend WithEvents TxtEjercicio As BaseControls.NumericTextBox
    Friend WithEvents LblEjercicio As BaseControls.Label
    Friend WithEvents TxtDias As BaseControls.NumericTextBox
    Friend WithEvents LblDias As BaseControls.Label
    Friend WithEvents TxtNotas As BaseControls.TextBox
    Friend WithEvents LblNotas As BaseControls.Label
    Friend WithEvents CmdAceptar As Button
    Friend WithEvents CmdCancelar As Button
End Class
End Namespace
