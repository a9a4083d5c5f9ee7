Namespace BaseControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCopyListContent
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
        Me.GbFormato = New System.Windows.Forms.GroupBox()
        Me.RbCSV = New System.Windows.Forms.RadioButton()
        Me.RbExcel = New System.Windows.Forms.RadioButton()
        Me.GbCabecera = New System.Windows.Forms.GroupBox()
        Me.RbExcludeHeaders = New System.Windows.Forms.RadioButton()
        Me.RbIncludeHeaders = New System.Windows.Forms.RadioButton()
        Me.GbContenido = New System.Windows.Forms.GroupBox()
        Me.RbSelected = New System.Windows.Forms.RadioButton()
        Me.RbAll = New System.Windows.Forms.RadioButton()
        Me.RbCancel = New System.Windows.Forms.Button()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.GbDestino = New System.Windows.Forms.GroupBox()
        Me.RbFile = New System.Windows.Forms.RadioButton()
        Me.RbClipBoard = New System.Windows.Forms.RadioButton()
        Me.ChkRemember = New System.Windows.Forms.CheckBox()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbFormato.SuspendLayout()
        Me.GbCabecera.SuspendLayout()
        Me.GbContenido.SuspendLayout()
        Me.GbDestino.SuspendLayout()
        Me.SuspendLayout()
        '
        'GbFormato
        '
        Me.GbFormato.Controls.Add(Me.RbCSV)
        Me.GbFormato.Controls.Add(Me.RbExcel)
        Me.GbFormato.Location = New System.Drawing.Point(143, 86)
        Me.GbFormato.Name = "GbFormato"
        Me.GbFormato.Size = New System.Drawing.Size(158, 68)
        Me.GbFormato.TabIndex = 3
        Me.GbFormato.TabStop = False
        Me.GbFormato.Text = "Formato de texto"
        '
        'RbCSV
        '
        Me.RbCSV.AutoSize = True
        Me.RbCSV.Location = New System.Drawing.Point(6, 42)
        Me.RbCSV.Name = "RbCSV"
        Me.RbCSV.Size = New System.Drawing.Size(103, 17)
        Me.RbCSV.TabIndex = 1
        Me.RbCSV.Text = "CSV (RFC 4180)"
        Me.MainToolTip.SetToolTip(Me.RbCSV, "Los campos se separan con coma y las filas con retorno de carro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usar el for" & _
        "mato internacional para las fechas y los número con decimales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se del" & _
        "imitan las cadenas de texto con dobles comillas.")
        Me.RbCSV.UseVisualStyleBackColor = True
        '
        'RbExcel
        '
        Me.RbExcel.AutoSize = True
        Me.RbExcel.Location = New System.Drawing.Point(6, 19)
        Me.RbExcel.Name = "RbExcel"
        Me.RbExcel.Size = New System.Drawing.Size(127, 17)
        Me.RbExcel.TabIndex = 0
        Me.RbExcel.Text = "Compatible con Excel"
        Me.MainToolTip.SetToolTip(Me.RbExcel, "Los campos se separan con tabulador y las filas con retorno de carro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usar el for" & _
        "mato regional para las fechas y los número con decimales.")
        Me.RbExcel.UseVisualStyleBackColor = True
        '
        'GbCabecera
        '
        Me.GbCabecera.Controls.Add(Me.RbExcludeHeaders)
        Me.GbCabecera.Controls.Add(Me.RbIncludeHeaders)
        Me.GbCabecera.Location = New System.Drawing.Point(143, 12)
        Me.GbCabecera.Name = "GbCabecera"
        Me.GbCabecera.Size = New System.Drawing.Size(158, 68)
        Me.GbCabecera.TabIndex = 1
        Me.GbCabecera.TabStop = False
        Me.GbCabecera.Text = "Incluir Cabeceras"
        '
        'RbExcludeHeaders
        '
        Me.RbExcludeHeaders.AutoSize = True
        Me.RbExcludeHeaders.Location = New System.Drawing.Point(6, 42)
        Me.RbExcludeHeaders.Name = "RbExcludeHeaders"
        Me.RbExcludeHeaders.Size = New System.Drawing.Size(124, 17)
        Me.RbExcludeHeaders.TabIndex = 1
        Me.RbExcludeHeaders.Text = "NO incluir cabeceras"
        Me.MainToolTip.SetToolTip(Me.RbExcludeHeaders, "No se incluirán los títulos de columna al inicio del fichero")
        Me.RbExcludeHeaders.UseVisualStyleBackColor = True
        '
        'RbIncludeHeaders
        '
        Me.RbIncludeHeaders.AutoSize = True
        Me.RbIncludeHeaders.Location = New System.Drawing.Point(6, 19)
        Me.RbIncludeHeaders.Name = "RbIncludeHeaders"
        Me.RbIncludeHeaders.Size = New System.Drawing.Size(147, 17)
        Me.RbIncludeHeaders.TabIndex = 0
        Me.RbIncludeHeaders.Text = "Incluir textos de cabecera"
        Me.MainToolTip.SetToolTip(Me.RbIncludeHeaders, "Se incluirá una fila adicional con los títulos de columna al inicio del fichero")
        Me.RbIncludeHeaders.UseVisualStyleBackColor = True
        '
        'GbContenido
        '
        Me.GbContenido.Controls.Add(Me.RbSelected)
        Me.GbContenido.Controls.Add(Me.RbAll)
        Me.GbContenido.Location = New System.Drawing.Point(12, 12)
        Me.GbContenido.Name = "GbContenido"
        Me.GbContenido.Size = New System.Drawing.Size(125, 68)
        Me.GbContenido.TabIndex = 0
        Me.GbContenido.TabStop = False
        Me.GbContenido.Text = "Contenido a copiar"
        '
        'RbSelected
        '
        Me.RbSelected.AutoSize = True
        Me.RbSelected.Location = New System.Drawing.Point(6, 42)
        Me.RbSelected.Name = "RbSelected"
        Me.RbSelected.Size = New System.Drawing.Size(117, 17)
        Me.RbSelected.TabIndex = 1
        Me.RbSelected.Text = "Filas seleccioandas"
        Me.MainToolTip.SetToolTip(Me.RbSelected, "Se copiarán solo las filas seleccionadas en la lista")
        Me.RbSelected.UseVisualStyleBackColor = True
        '
        'RbAll
        '
        Me.RbAll.AutoSize = True
        Me.RbAll.Location = New System.Drawing.Point(6, 19)
        Me.RbAll.Name = "RbAll"
        Me.RbAll.Size = New System.Drawing.Size(92, 17)
        Me.RbAll.TabIndex = 0
        Me.RbAll.Text = "Todas las filas"
        Me.MainToolTip.SetToolTip(Me.RbAll, "Se copiarán todas las filas contenidas en la lista")
        Me.RbAll.UseVisualStyleBackColor = True
        '
        'RbCancel
        '
        Me.RbCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.RbCancel.Location = New System.Drawing.Point(227, 170)
        Me.RbCancel.Name = "RbCancel"
        Me.RbCancel.Size = New System.Drawing.Size(75, 23)
        Me.RbCancel.TabIndex = 5
        Me.RbCancel.Text = "Cancelar"
        Me.RbCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdAccept.Location = New System.Drawing.Point(146, 170)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(75, 23)
        Me.CmdAccept.TabIndex = 4
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'GbDestino
        '
        Me.GbDestino.Controls.Add(Me.RbFile)
        Me.GbDestino.Controls.Add(Me.RbClipBoard)
        Me.GbDestino.Location = New System.Drawing.Point(12, 86)
        Me.GbDestino.Name = "GbDestino"
        Me.GbDestino.Size = New System.Drawing.Size(125, 68)
        Me.GbDestino.TabIndex = 2
        Me.GbDestino.TabStop = False
        Me.GbDestino.Text = "Destino de la copia"
        '
        'RbFile
        '
        Me.RbFile.AutoSize = True
        Me.RbFile.Location = New System.Drawing.Point(6, 42)
        Me.RbFile.Name = "RbFile"
        Me.RbFile.Size = New System.Drawing.Size(104, 17)
        Me.RbFile.TabIndex = 1
        Me.RbFile.Text = "Archivo en disco"
        Me.MainToolTip.SetToolTip(Me.RbFile, "Se mostrará un diálogo para elegir un fichero de destino")
        Me.RbFile.UseVisualStyleBackColor = True
        '
        'RbClipBoard
        '
        Me.RbClipBoard.AutoSize = True
        Me.RbClipBoard.Location = New System.Drawing.Point(6, 19)
        Me.RbClipBoard.Name = "RbClipBoard"
        Me.RbClipBoard.Size = New System.Drawing.Size(87, 17)
        Me.RbClipBoard.TabIndex = 0
        Me.RbClipBoard.Text = "Portapapeles"
        Me.MainToolTip.SetToolTip(Me.RbClipBoard, "Se copiará el contenido en el portapapeles")
        Me.RbClipBoard.UseVisualStyleBackColor = True
        '
        'ChkRemember
        '
        Me.ChkRemember.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkRemember.AutoSize = True
        Me.ChkRemember.Location = New System.Drawing.Point(12, 173)
        Me.ChkRemember.Name = "ChkRemember"
        Me.ChkRemember.Size = New System.Drawing.Size(120, 17)
        Me.ChkRemember.TabIndex = 6
        Me.ChkRemember.Text = "&Recordar Selección"
        Me.ChkRemember.UseVisualStyleBackColor = True
        '
        'DlgCopyListContent
        '
        Me.AcceptButton = Me.CmdAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.RbCancel
        Me.ClientSize = New System.Drawing.Size(314, 205)
        Me.Controls.Add(Me.ChkRemember)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.RbCancel)
        Me.Controls.Add(Me.GbDestino)
        Me.Controls.Add(Me.GbContenido)
        Me.Controls.Add(Me.GbCabecera)
        Me.Controls.Add(Me.GbFormato)
        Me.Name = "DlgCopyListContent"
        Me.Text = "Copiar contenido"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbFormato.ResumeLayout(False)
        Me.GbFormato.PerformLayout()
        Me.GbCabecera.ResumeLayout(False)
        Me.GbCabecera.PerformLayout()
        Me.GbContenido.ResumeLayout(False)
        Me.GbContenido.PerformLayout()
        Me.GbDestino.ResumeLayout(False)
        Me.GbDestino.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GbFormato As System.Windows.Forms.GroupBox
    Friend WithEvents RbCSV As System.Windows.Forms.RadioButton
    Friend WithEvents RbExcel As System.Windows.Forms.RadioButton
    Friend WithEvents GbCabecera As System.Windows.Forms.GroupBox
    Friend WithEvents RbExcludeHeaders As System.Windows.Forms.RadioButton
    Friend WithEvents RbIncludeHeaders As System.Windows.Forms.RadioButton
    Friend WithEvents GbContenido As System.Windows.Forms.GroupBox
    Friend WithEvents RbSelected As System.Windows.Forms.RadioButton
    Friend WithEvents RbAll As System.Windows.Forms.RadioButton
    Friend WithEvents RbCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents GbDestino As System.Windows.Forms.GroupBox
    Friend WithEvents RbFile As System.Windows.Forms.RadioButton
    Friend WithEvents RbClipBoard As System.Windows.Forms.RadioButton
    Friend WithEvents ChkRemember As System.Windows.Forms.CheckBox
End Class
End Namespace
