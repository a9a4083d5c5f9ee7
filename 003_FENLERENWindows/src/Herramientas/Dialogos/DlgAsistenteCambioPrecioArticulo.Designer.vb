Namespace Herramientas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgAsistenteCambioPrecioArticulo
    Inherits FENLEREN.Windows.Components.BaseDialog


    'Descartar invalidaciones de formulario generadas por el Diseñador de Windows Forms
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgAsistenteCambioPrecioArticulo))
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas
        Me.TxtPorcentaje = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblPorcentaje = New FENLEREN.Windows.BaseControls.Label
        Me.TxtNeto = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblNeto = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchTarifa = New Pribeza.WinForms.SearchButton
        Me.GbPrecioOrigen = New System.Windows.Forms.GroupBox
        Me.RbPrecioUltcompra = New System.Windows.Forms.RadioButton
        Me.RbPMP = New System.Windows.Forms.RadioButton
        Me.RbTarifa = New System.Windows.Forms.RadioButton
        Me.TxtRedondeo = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblrRedondeo = New FENLEREN.Windows.BaseControls.Label
        Me.GbIncrementoSobre = New System.Windows.Forms.GroupBox
        Me.RbPrecioDestino = New System.Windows.Forms.RadioButton
        Me.RbPrecioOrigen = New System.Windows.Forms.RadioButton
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbPrecioOrigen.SuspendLayout()
        Me.GbIncrementoSobre.SuspendLayout()
        Me.SuspendLayout()
        '
        'TTarifas
        '
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'TxtPorcentaje
        '
        Me.TxtPorcentaje.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPorcentaje.DataBaseField = ""
        Me.TxtPorcentaje.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPorcentaje.Decimals = CType(2, Byte)
        Me.TxtPorcentaje.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPorcentaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPorcentaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPorcentaje.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPorcentaje.Location = New System.Drawing.Point(15, 25)
        Me.TxtPorcentaje.MaxRecommendedValue = CType(1000000, Decimal)
        Me.TxtPorcentaje.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 131072})
        Me.TxtPorcentaje.MinRecommendedValue = CType(0, Decimal)
        Me.TxtPorcentaje.MinValue = New Decimal(New Integer() {9999, 0, 0, -2147352576})
        Me.TxtPorcentaje.Name = "TxtPorcentaje"
        Me.TxtPorcentaje.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPorcentaje.Size = New System.Drawing.Size(68, 20)
        Me.TxtPorcentaje.TabIndex = 1
        Me.TxtPorcentaje.Text = "0,00"
        Me.TxtPorcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPorcentaje, "Indica el Porcentaje en el que se incrementa el precio de venta a partir del precio" & _
                " de origen")
        Me.TxtPorcentaje.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPorcentaje
        '
        Me.LblPorcentaje.AutoSize = True
        Me.LblPorcentaje.BackColor = System.Drawing.SystemColors.Control
        Me.LblPorcentaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPorcentaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPorcentaje.Location = New System.Drawing.Point(12, 9)
        Me.LblPorcentaje.Name = "LblPorcentaje"
        Me.LblPorcentaje.Size = New System.Drawing.Size(71, 13)
        Me.LblPorcentaje.TabIndex = 0
        Me.LblPorcentaje.Text = "Incremento %"
        Me.LblPorcentaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNeto
        '
        Me.TxtNeto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNeto.DataBaseField = ""
        Me.TxtNeto.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtNeto.Decimals = CType(2, Byte)
        Me.TxtNeto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNeto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNeto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtNeto.Location = New System.Drawing.Point(89, 25)
        Me.TxtNeto.MaxRecommendedValue = CType(9999999, Decimal)
        Me.TxtNeto.Maxvalue = CType(9999999, Decimal)
        Me.TxtNeto.MinRecommendedValue = CType(0, Decimal)
        Me.TxtNeto.MinValue = CType(-9999999, Decimal)
        Me.TxtNeto.Name = "TxtNeto"
        Me.TxtNeto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNeto.Size = New System.Drawing.Size(83, 20)
        Me.TxtNeto.TabIndex = 3
        Me.TxtNeto.Text = "0,00"
        Me.TxtNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtNeto, resources.GetString("TxtNeto.ToolTip"))
        Me.TxtNeto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblNeto
        '
        Me.LblNeto.AutoSize = True
        Me.LblNeto.BackColor = System.Drawing.SystemColors.Control
        Me.LblNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNeto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNeto.Location = New System.Drawing.Point(86, 9)
        Me.LblNeto.Name = "LblNeto"
        Me.LblNeto.Size = New System.Drawing.Size(86, 13)
        Me.LblNeto.TabIndex = 2
        Me.LblNeto.Text = "Incremento Neto"
        Me.LblNeto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTarifa
        '
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTarifa.DataBaseField = Nothing
        Me.TxtTarifa.DataBaseValue = ""
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.Location = New System.Drawing.Point(238, 25)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTarifa.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(65, 20)
        Me.TxtTarifa.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Solo en el caso de que ""Precio Origen"" = ""Según Tarifa""," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "determina la tarif" & _
                "a de origen que se usa para calcular el precio de venta.")
        '
        'LblTarifa
        '
        Me.LblTarifa.AutoSize = True
        Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTarifa.Location = New System.Drawing.Point(235, 9)
        Me.LblTarifa.Name = "LblTarifa"
        Me.LblTarifa.Size = New System.Drawing.Size(68, 13)
        Me.LblTarifa.TabIndex = 6
        Me.LblTarifa.Text = "Tarifa Origen"
        Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchTarifa
        '
        Me.CmdSearchTarifa.Image = CType(resources.GetObject("CmdSearchTarifa.Image"), System.Drawing.Image)
        Me.CmdSearchTarifa.Location = New System.Drawing.Point(309, 25)
        Me.CmdSearchTarifa.Name = "CmdSearchTarifa"
        Me.CmdSearchTarifa.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchTarifa.TabIndex = 8
        Me.CmdSearchTarifa.TextBox = Me.TxtTarifa
        '
        'GbPrecioOrigen
        '
        Me.GbPrecioOrigen.Controls.Add(Me.RbPrecioUltcompra)
        Me.GbPrecioOrigen.Controls.Add(Me.RbPMP)
        Me.GbPrecioOrigen.Controls.Add(Me.RbTarifa)
        Me.GbPrecioOrigen.Location = New System.Drawing.Point(15, 61)
        Me.GbPrecioOrigen.Name = "GbPrecioOrigen"
        Me.GbPrecioOrigen.Size = New System.Drawing.Size(165, 91)
        Me.GbPrecioOrigen.TabIndex = 9
        Me.GbPrecioOrigen.TabStop = False
        Me.GbPrecioOrigen.Text = "Precio Origen"
        '
        'RbPrecioUltcompra
        '
        Me.RbPrecioUltcompra.AutoSize = True
        Me.RbPrecioUltcompra.Location = New System.Drawing.Point(6, 65)
        Me.RbPrecioUltcompra.Name = "RbPrecioUltcompra"
        Me.RbPrecioUltcompra.Size = New System.Drawing.Size(123, 17)
        Me.RbPrecioUltcompra.TabIndex = 2
        Me.RbPrecioUltcompra.Text = "Precio última compra"
        Me.MainToolTip.SetToolTip(Me.RbPrecioUltcompra, "Indica que se determinará el precio de venta a partir del Precio de última complra" & _
                " global del artículo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.RbPrecioUltcompra.UseVisualStyleBackColor = True
        '
        'RbPMP
        '
        Me.RbPMP.AutoSize = True
        Me.RbPMP.Location = New System.Drawing.Point(6, 42)
        Me.RbPMP.Name = "RbPMP"
        Me.RbPMP.Size = New System.Drawing.Size(142, 17)
        Me.RbPMP.TabIndex = 1
        Me.RbPMP.Text = "Precio Medio Ponderado"
        Me.MainToolTip.SetToolTip(Me.RbPMP, "Indica que se determinará el precio de venta a partir del Precio Medio Ponderado " & _
                "global del artículo")
        Me.RbPMP.UseVisualStyleBackColor = True
        '
        'RbTarifa
        '
        Me.RbTarifa.AutoSize = True
        Me.RbTarifa.Checked = True
        Me.RbTarifa.Location = New System.Drawing.Point(6, 19)
        Me.RbTarifa.Name = "RbTarifa"
        Me.RbTarifa.Size = New System.Drawing.Size(86, 17)
        Me.RbTarifa.TabIndex = 0
        Me.RbTarifa.TabStop = True
        Me.RbTarifa.Text = "Según Tarifa"
        Me.MainToolTip.SetToolTip(Me.RbTarifa, "Indica que el precio de origen será la tarifa seleccionada en el campo ""Tarifa Or" & _
                "igen""")
        Me.RbTarifa.UseVisualStyleBackColor = True
        '
        'TxtRedondeo
        '
        Me.TxtRedondeo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRedondeo.DataBaseField = ""
        Me.TxtRedondeo.DataBaseValue = CType(0, Decimal)
        Me.TxtRedondeo.Decimals = CType(0, Byte)
        Me.TxtRedondeo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRedondeo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRedondeo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRedondeo.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRedondeo.Location = New System.Drawing.Point(178, 25)
        Me.TxtRedondeo.MaxRecommendedValue = CType(1000000, Decimal)
        Me.TxtRedondeo.Maxvalue = CType(1000000, Decimal)
        Me.TxtRedondeo.MinRecommendedValue = CType(0, Decimal)
        Me.TxtRedondeo.MinValue = CType(0, Decimal)
        Me.TxtRedondeo.Name = "TxtRedondeo"
        Me.TxtRedondeo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtRedondeo.Size = New System.Drawing.Size(54, 20)
        Me.TxtRedondeo.TabIndex = 5
        Me.TxtRedondeo.Text = "0"
        Me.TxtRedondeo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRedondeo, "Número de decimales a los que se redondea el precio resultante.")
        Me.TxtRedondeo.Value = CType(0, Decimal)
        '
        'LblrRedondeo
        '
        Me.LblrRedondeo.AutoSize = True
        Me.LblrRedondeo.BackColor = System.Drawing.SystemColors.Control
        Me.LblrRedondeo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblrRedondeo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblrRedondeo.Location = New System.Drawing.Point(175, 9)
        Me.LblrRedondeo.Name = "LblrRedondeo"
        Me.LblrRedondeo.Size = New System.Drawing.Size(57, 13)
        Me.LblrRedondeo.TabIndex = 4
        Me.LblrRedondeo.Text = "Redondeo"
        Me.LblrRedondeo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbIncrementoSobre
        '
        Me.GbIncrementoSobre.Controls.Add(Me.RbPrecioDestino)
        Me.GbIncrementoSobre.Controls.Add(Me.RbPrecioOrigen)
        Me.GbIncrementoSobre.Location = New System.Drawing.Point(188, 61)
        Me.GbIncrementoSobre.Name = "GbIncrementoSobre"
        Me.GbIncrementoSobre.Size = New System.Drawing.Size(142, 91)
        Me.GbIncrementoSobre.TabIndex = 10
        Me.GbIncrementoSobre.TabStop = False
        Me.GbIncrementoSobre.Text = "% Incremento Sobre"
        '
        'RbPrecioDestino
        '
        Me.RbPrecioDestino.AutoSize = True
        Me.RbPrecioDestino.Location = New System.Drawing.Point(6, 42)
        Me.RbPrecioDestino.Name = "RbPrecioDestino"
        Me.RbPrecioDestino.Size = New System.Drawing.Size(109, 17)
        Me.RbPrecioDestino.TabIndex = 1
        Me.RbPrecioDestino.Text = "Precio de Destino"
        Me.MainToolTip.SetToolTip(Me.RbPrecioDestino, "Si se selecciona esta opción el precio de venta será:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "([Precio de origen]" & _
                " * 100) / (100 - [Incremento])" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.RbPrecioDestino.UseVisualStyleBackColor = True
        '
        'RbPrecioOrigen
        '
        Me.RbPrecioOrigen.AutoSize = True
        Me.RbPrecioOrigen.Checked = True
        Me.RbPrecioOrigen.Location = New System.Drawing.Point(6, 19)
        Me.RbPrecioOrigen.Name = "RbPrecioOrigen"
        Me.RbPrecioOrigen.Size = New System.Drawing.Size(104, 17)
        Me.RbPrecioOrigen.TabIndex = 0
        Me.RbPrecioOrigen.TabStop = True
        Me.RbPrecioOrigen.Text = "Precio de Origen"
        Me.MainToolTip.SetToolTip(Me.RbPrecioOrigen, "Si se selecciona esta opción el precio de venta será:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Precio de origen] +" & _
                " ([Precio de origen] * [Incremento] / 100)")
        Me.RbPrecioOrigen.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(190, 169)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 11
        Me.OK_Button.Text = "Aceptar"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(263, 169)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 12
        Me.Cancel_Button.Text = "Cancelar"
        '
        'DlgAsistenteCambioPrecioArticulo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 204)
        Me.ControlBox = False
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.GbIncrementoSobre)
        Me.Controls.Add(Me.LblrRedondeo)
        Me.Controls.Add(Me.TxtRedondeo)
        Me.Controls.Add(Me.GbPrecioOrigen)
        Me.Controls.Add(Me.CmdSearchTarifa)
        Me.Controls.Add(Me.LblTarifa)
        Me.Controls.Add(Me.TxtTarifa)
        Me.Controls.Add(Me.LblNeto)
        Me.Controls.Add(Me.TxtNeto)
        Me.Controls.Add(Me.LblPorcentaje)
        Me.Controls.Add(Me.TxtPorcentaje)
        Me.Name = "DlgAsistenteCambioPrecioArticulo"
        Me.Text = "Asistente para el Cambio de Precio de Articulos"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbPrecioOrigen.ResumeLayout(False)
        Me.GbPrecioOrigen.PerformLayout()
        Me.GbIncrementoSobre.ResumeLayout(False)
        Me.GbIncrementoSobre.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
    Friend WithEvents TxtPorcentaje As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblPorcentaje As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNeto As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblNeto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTarifa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTarifa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdSearchTarifa As Pribeza.WinForms.SearchButton
    Friend WithEvents GbPrecioOrigen As System.Windows.Forms.GroupBox
    Friend WithEvents RbPrecioUltcompra As System.Windows.Forms.RadioButton
    Friend WithEvents RbPMP As System.Windows.Forms.RadioButton
    Friend WithEvents RbTarifa As System.Windows.Forms.RadioButton
    Friend WithEvents TxtRedondeo As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblrRedondeo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents GbIncrementoSobre As System.Windows.Forms.GroupBox
    Friend WithEvents RbPrecioDestino As System.Windows.Forms.RadioButton
    Friend WithEvents RbPrecioOrigen As System.Windows.Forms.RadioButton
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
End Namespace
