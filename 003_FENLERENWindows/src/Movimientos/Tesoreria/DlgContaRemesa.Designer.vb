Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgContaRemesa
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim RadioBoxGroupItem1 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem2 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem3 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgContaRemesa))
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.WarningProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.RbgContrapartidaRemesas = New Pribeza.WinForms.RadioBoxGroup()
        Me.CmdSearchCuenta = New Pribeza.WinForms.SearchButton()
        Me.TxtCuenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtDocumento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblDocumento = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCuenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(314, 154)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(95, 26)
        Me.CmdCancel.TabIndex = 9
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(213, 154)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(95, 26)
        Me.CmdAccept.TabIndex = 8
        Me.CmdAccept.Text = "&Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'WarningProvider
        '
        Me.WarningProvider.ContainerControl = Me
        Me.WarningProvider.Icon = CType(resources.GetObject("WarningProvider.Icon"), System.Drawing.Icon)
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'MainToolTip
        '
        Me.MainToolTip.IsBalloon = True
        Me.MainToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.MainToolTip.ToolTipTitle = "Información"
        '
        'RbgContrapartidaRemesas
        '
        Me.RbgContrapartidaRemesas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbgContrapartidaRemesas.DataBaseField = "TipoCtaRemesas"
        RadioBoxGroupItem1.Enabled = True
        RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem1.Text = "La cuenta de tesorería del banco"
        RadioBoxGroupItem2.Enabled = True
        RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem2.Text = "Cuenta de riesgo única"
        RadioBoxGroupItem3.Enabled = True
        RadioBoxGroupItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem3.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem3.Text = "Cuenta de riesgo específica del cliente"
        Me.RbgContrapartidaRemesas.Items.Add(RadioBoxGroupItem1)
        Me.RbgContrapartidaRemesas.Items.Add(RadioBoxGroupItem2)
        Me.RbgContrapartidaRemesas.Items.Add(RadioBoxGroupItem3)
        Me.RbgContrapartidaRemesas.Location = New System.Drawing.Point(15, 52)
        Me.RbgContrapartidaRemesas.Name = "RbgContrapartidaRemesas"
        Me.RbgContrapartidaRemesas.SelectedIndex = -1
        Me.RbgContrapartidaRemesas.Size = New System.Drawing.Size(394, 91)
        Me.RbgContrapartidaRemesas.TabIndex = 7
        Me.RbgContrapartidaRemesas.TabStop = False
        Me.RbgContrapartidaRemesas.Text = "Usar como contrapartida de cliente:"
        Me.MainToolTip.SetToolTip(Me.RbgContrapartidaRemesas, "Indica el tipo de contrapartida que se empleará para insertar el pago de los clie" &
        "ntes.")
        '
        'CmdSearchCuenta
        '
        Me.CmdSearchCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSearchCuenta.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchCuenta.Location = New System.Drawing.Point(389, 25)
        Me.CmdSearchCuenta.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSearchCuenta.Name = "CmdSearchCuenta"
        Me.CmdSearchCuenta.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCuenta.TabIndex = 6
        Me.CmdSearchCuenta.Text = "SearchButton1"
        Me.CmdSearchCuenta.TextBox = Me.TxtCuenta
        '
        'TxtCuenta
        '
        Me.TxtCuenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCuenta.DataBaseField = Nothing
        Me.TxtCuenta.DataBaseValue = ""
        Me.TxtCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCuenta.Location = New System.Drawing.Point(258, 25)
        Me.TxtCuenta.MaxLength = 0
        Me.TxtCuenta.Name = "TxtCuenta"
        Me.TxtCuenta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCuenta.RelatedForm = Nothing
        Me.TxtCuenta.RelatedTable = Me.TPgc
        Me.TxtCuenta.Size = New System.Drawing.Size(127, 20)
        Me.TxtCuenta.TabIndex = 5
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(0, Byte)
        Me.TPgc.QuickMaxRegisters = CType(30, Short)
        Me.TPgc.TableName = "PGC"
        '
        'TAsientos
        '
        Me.TAsientos.MaxIdLenght = CType(6, Byte)
        Me.TAsientos.QuickMaxRegisters = CType(30, Short)
        Me.TAsientos.TableName = "Asientos"
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(15, 25)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(110, 21)
        Me.TxtFecha.TabIndex = 1
        '
        'TxtDocumento
        '
        Me.TxtDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDocumento.DataBaseField = Nothing
        Me.TxtDocumento.DataBaseValue = ""
        Me.TxtDocumento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDocumento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDocumento.Location = New System.Drawing.Point(131, 25)
        Me.TxtDocumento.MaxLength = 10
        Me.TxtDocumento.Name = "TxtDocumento"
        Me.TxtDocumento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDocumento.RelatedForm = Nothing
        Me.TxtDocumento.RelatedTable = Nothing
        Me.TxtDocumento.Size = New System.Drawing.Size(121, 20)
        Me.TxtDocumento.TabIndex = 3
        '
        'LblDocumento
        '
        Me.LblDocumento.AutoSize = True
        Me.LblDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.LblDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDocumento.Location = New System.Drawing.Point(131, 9)
        Me.LblDocumento.Name = "LblDocumento"
        Me.LblDocumento.Size = New System.Drawing.Size(117, 13)
        Me.LblDocumento.TabIndex = 2
        Me.LblDocumento.Text = "Número de Documento"
        Me.LblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCuenta
        '
        Me.LblCuenta.AutoSize = True
        Me.LblCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuenta.Location = New System.Drawing.Point(258, 9)
        Me.LblCuenta.Name = "LblCuenta"
        Me.LblCuenta.Size = New System.Drawing.Size(121, 13)
        Me.LblCuenta.TabIndex = 4
        Me.LblCuenta.Text = "Cuenta de Riesgo única"
        Me.LblCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(15, 8)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(90, 13)
        Me.LblFecha.TabIndex = 0
        Me.LblFecha.Text = "Fecha de Asiento"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DlgContaRemesa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(421, 192)
        Me.Controls.Add(Me.CmdSearchCuenta)
        Me.Controls.Add(Me.RbgContrapartidaRemesas)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.TxtDocumento)
        Me.Controls.Add(Me.TxtCuenta)
        Me.Controls.Add(Me.LblDocumento)
        Me.Controls.Add(Me.LblCuenta)
        Me.Controls.Add(Me.LblFecha)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgContaRemesa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contabilizar remesa"
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtFecha As BaseControls.DatePicker
    Friend WithEvents LblFecha As BaseControls.Label
    Friend WithEvents LblCuenta As BaseControls.Label
    Friend WithEvents TxtCuenta As BaseControls.TextBox
    Friend WithEvents LblDocumento As BaseControls.Label
    Friend WithEvents TxtDocumento As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Public WithEvents WarningProvider As System.Windows.Forms.ErrorProvider
    Public WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents RbgContrapartidaRemesas As Pribeza.WinForms.RadioBoxGroup
    Friend WithEvents CmdSearchCuenta As Pribeza.WinForms.SearchButton
    Friend WithEvents TAsientos As Data.Movimientos.Contabilidad.Asientos
    Friend WithEvents TPgc As Data.Maestros.Contabilidad.PGC
End Class
End Namespace
