Namespace Movimientos.Tesoreria

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgContaCompensacionRec
    Inherits Pribeza.Language.LanguageForm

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
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgContaCompensacionRec))
Me.txtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
Me.txtFValor = New FENLEREN.Windows.BaseControls.DatePicker()
Me.lblFecha = New FENLEREN.Windows.BaseControls.Label()
Me.lblFValor = New FENLEREN.Windows.BaseControls.Label()
Me.txtNumDoc = New FENLEREN.Windows.BaseControls.TextBox()
Me.lblNDoc = New FENLEREN.Windows.BaseControls.Label()
Me.txtCCoste = New FENLEREN.Windows.BaseControls.TextBox()
Me.TCCoste = New FENLEREN.Data.Maestros.Contabilidad.CCoste()
Me.CmdSearchCCoste = New Pribeza.WinForms.SearchButton()
Me.lblCCoste = New FENLEREN.Windows.BaseControls.Label()
Me.BtnAceptar = New System.Windows.Forms.Button()
Me.BtnCancelar = New System.Windows.Forms.Button()
Me.GbGrupo = New System.Windows.Forms.GroupBox()
Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
Me.WarningProvider = New System.Windows.Forms.ErrorProvider(Me.components)
Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos()
Me.GbGrupo.SuspendLayout()
CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'txtFecha
'
Me.txtFecha.BackColor = System.Drawing.SystemColors.Window
Me.txtFecha.DataBaseField = Nothing
Me.txtFecha.DateValue = New Date?()
Me.txtFecha.DropDownHeight = 1
Me.txtFecha.FocusedBackColor = System.Drawing.Color.Azure
Me.txtFecha.IntegralHeight = False
Me.txtFecha.IsRequired = True
Me.txtFecha.Location = New System.Drawing.Point(31, 43)
Me.txtFecha.Name = "txtFecha"
Me.txtFecha.Size = New System.Drawing.Size(121, 21)
Me.txtFecha.TabIndex = 1
'
'txtFValor
'
Me.txtFValor.BackColor = System.Drawing.SystemColors.Window
Me.txtFValor.DataBaseField = Nothing
Me.txtFValor.DateValue = New Date?()
Me.txtFValor.DropDownHeight = 1
Me.txtFValor.FocusedBackColor = System.Drawing.Color.Azure
Me.txtFValor.IntegralHeight = False
Me.txtFValor.IsRequired = True
Me.txtFValor.Location = New System.Drawing.Point(167, 43)
Me.txtFValor.Name = "txtFValor"
Me.txtFValor.Size = New System.Drawing.Size(121, 21)
Me.txtFValor.TabIndex = 3
'
'lblFecha
'
Me.lblFecha.AutoSize = True
Me.lblFecha.BackColor = System.Drawing.SystemColors.Control
Me.lblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblFecha.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblFecha.Location = New System.Drawing.Point(28, 27)
Me.lblFecha.Name = "lblFecha"
Me.lblFecha.Size = New System.Drawing.Size(75, 13)
Me.lblFecha.TabIndex = 0
Me.lblFecha.Text = "Fecha Asiento"
Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'lblFValor
'
Me.lblFValor.AutoSize = True
Me.lblFValor.BackColor = System.Drawing.SystemColors.Control
Me.lblFValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblFValor.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblFValor.Location = New System.Drawing.Point(164, 27)
Me.lblFValor.Name = "lblFValor"
Me.lblFValor.Size = New System.Drawing.Size(64, 13)
Me.lblFValor.TabIndex = 2
Me.lblFValor.Text = "Fecha Valor"
Me.lblFValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'txtNumDoc
'
Me.txtNumDoc.BackColor = System.Drawing.SystemColors.Control
Me.txtNumDoc.DataBaseField = Nothing
Me.txtNumDoc.DataBaseValue = CType("", Object)
Me.txtNumDoc.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
Me.txtNumDoc.FocusedBackColor = System.Drawing.Color.Azure
Me.txtNumDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtNumDoc.ForeColor = System.Drawing.SystemColors.ControlText
Me.txtNumDoc.Location = New System.Drawing.Point(31, 83)
Me.txtNumDoc.MaxLength = 10
Me.txtNumDoc.Name = "txtNumDoc"
Me.txtNumDoc.ReadOnlyBackColor = System.Drawing.Color.Khaki
Me.txtNumDoc.RelatedForm = Nothing
Me.txtNumDoc.RelatedTable = Nothing
Me.txtNumDoc.Size = New System.Drawing.Size(121, 20)
Me.txtNumDoc.TabIndex = 5
'
'lblNDoc
'
Me.lblNDoc.AutoSize = True
Me.lblNDoc.BackColor = System.Drawing.SystemColors.Control
Me.lblNDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblNDoc.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblNDoc.Location = New System.Drawing.Point(28, 67)
Me.lblNDoc.Name = "lblNDoc"
Me.lblNDoc.Size = New System.Drawing.Size(77, 13)
Me.lblNDoc.TabIndex = 4
Me.lblNDoc.Text = "Nº Documento"
Me.lblNDoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'txtCCoste
'
Me.txtCCoste.AutoFill = True
Me.txtCCoste.BackColor = System.Drawing.SystemColors.Control
Me.txtCCoste.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
Me.txtCCoste.DataBaseField = Nothing
Me.txtCCoste.DataBaseValue = CType("", Object)
Me.txtCCoste.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
Me.txtCCoste.FocusedBackColor = System.Drawing.Color.Azure
Me.txtCCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtCCoste.ForeColor = System.Drawing.SystemColors.ControlText
Me.txtCCoste.Location = New System.Drawing.Point(167, 83)
Me.txtCCoste.MaxLength = 4
Me.txtCCoste.Name = "txtCCoste"
Me.txtCCoste.ReadOnlyBackColor = System.Drawing.Color.Khaki
Me.txtCCoste.RelatedForm = Nothing
Me.txtCCoste.RelatedTable = Me.TCCoste
Me.txtCCoste.Size = New System.Drawing.Size(97, 20)
Me.txtCCoste.TabIndex = 7
'
'TCCoste
'
Me.TCCoste.MaxIdLenght = CType(4, Byte)
Me.TCCoste.QuickMaxRegisters = CType(30, Short)
Me.TCCoste.TableName = "CCoste"
'
'CmdSearchCCoste
'
Me.CmdSearchCCoste.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.CmdSearchCCoste.Image = My.Resources.Resources.Magnify
Me.CmdSearchCCoste.Location = New System.Drawing.Point(268, 83)
Me.CmdSearchCCoste.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
Me.CmdSearchCCoste.Name = "CmdSearchCCoste"
Me.CmdSearchCCoste.Size = New System.Drawing.Size(20, 20)
Me.CmdSearchCCoste.TabIndex = 8
Me.CmdSearchCCoste.TextBox = Me.txtCCoste
'
'lblCCoste
'
Me.lblCCoste.AutoSize = True
Me.lblCCoste.BackColor = System.Drawing.SystemColors.Control
Me.lblCCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblCCoste.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblCCoste.Location = New System.Drawing.Point(170, 67)
Me.lblCCoste.Name = "lblCCoste"
Me.lblCCoste.Size = New System.Drawing.Size(41, 13)
Me.lblCCoste.TabIndex = 6
Me.lblCCoste.Text = "CCoste"
Me.lblCCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'BtnAceptar
'
Me.BtnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
Me.BtnAceptar.Location = New System.Drawing.Point(147, 150)
Me.BtnAceptar.Name = "BtnAceptar"
Me.BtnAceptar.Size = New System.Drawing.Size(95, 26)
Me.BtnAceptar.TabIndex = 1
Me.BtnAceptar.Text = "&Aceptar"
Me.BtnAceptar.UseVisualStyleBackColor = True
'
'BtnCancelar
'
Me.BtnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.BtnCancelar.Location = New System.Drawing.Point(248, 150)
Me.BtnCancelar.Name = "BtnCancelar"
Me.BtnCancelar.Size = New System.Drawing.Size(95, 26)
Me.BtnCancelar.TabIndex = 2
Me.BtnCancelar.Text = "&Cancelar"
Me.BtnCancelar.UseVisualStyleBackColor = True
'
'GbGrupo
'
Me.GbGrupo.Controls.Add(Me.lblCCoste)
Me.GbGrupo.Controls.Add(Me.CmdSearchCCoste)
Me.GbGrupo.Controls.Add(Me.txtCCoste)
Me.GbGrupo.Controls.Add(Me.lblNDoc)
Me.GbGrupo.Controls.Add(Me.txtNumDoc)
Me.GbGrupo.Controls.Add(Me.lblFValor)
Me.GbGrupo.Controls.Add(Me.lblFecha)
Me.GbGrupo.Controls.Add(Me.txtFValor)
Me.GbGrupo.Controls.Add(Me.txtFecha)
Me.GbGrupo.Location = New System.Drawing.Point(8, 8)
Me.GbGrupo.Name = "GbGrupo"
Me.GbGrupo.Size = New System.Drawing.Size(335, 125)
Me.GbGrupo.TabIndex = 0
Me.GbGrupo.TabStop = False
'
'ErrorProvider
'
Me.ErrorProvider.ContainerControl = Me
'
'WarningProvider
'
Me.WarningProvider.ContainerControl = Me
Me.WarningProvider.Icon = CType(resources.GetObject("WarningProvider.Icon"), System.Drawing.Icon)
'
'TAsientos
'
Me.TAsientos.MaxIdLenght = CType(6, Byte)
Me.TAsientos.QuickMaxRegisters = CType(30, Short)
Me.TAsientos.TableName = "Asientos"
'
'DlgContaCompensacionRec
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(351, 188)
Me.ControlBox = False
Me.Controls.Add(Me.GbGrupo)
Me.Controls.Add(Me.BtnCancelar)
Me.Controls.Add(Me.BtnAceptar)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Name = "DlgContaCompensacionRec"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
Me.Text = "Datos Asiento compensación Recibos"
Me.GbGrupo.ResumeLayout(False)
Me.GbGrupo.PerformLayout()
CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
Friend WithEvents txtFecha As FENLEREN.Windows.BaseControls.DatePicker
Friend WithEvents txtFValor As FENLEREN.Windows.BaseControls.DatePicker
Friend WithEvents lblFecha As FENLEREN.Windows.BaseControls.Label
Friend WithEvents lblFValor As FENLEREN.Windows.BaseControls.Label
Friend WithEvents txtNumDoc As FENLEREN.Windows.BaseControls.TextBox
Friend WithEvents lblNDoc As FENLEREN.Windows.BaseControls.Label
Friend WithEvents txtCCoste As FENLEREN.Windows.BaseControls.TextBox
Friend WithEvents CmdSearchCCoste As Pribeza.WinForms.SearchButton
Friend WithEvents lblCCoste As FENLEREN.Windows.BaseControls.Label
Friend WithEvents BtnAceptar As System.Windows.Forms.Button
Friend WithEvents BtnCancelar As System.Windows.Forms.Button
Friend WithEvents GbGrupo As System.Windows.Forms.GroupBox
Public WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
Public WithEvents WarningProvider As System.Windows.Forms.ErrorProvider
Friend WithEvents TCCoste As FENLEREN.Data.Maestros.Contabilidad.CCoste
Friend WithEvents TAsientos As FENLEREN.Data.Movimientos.Contabilidad.Asientos
End Class
End Namespace
