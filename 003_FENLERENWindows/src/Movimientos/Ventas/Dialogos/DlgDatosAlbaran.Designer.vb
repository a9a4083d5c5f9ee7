Namespace Movimientos.Ventas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDatosAlbaran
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDatosAlbaran))
        Me.TxtNumero = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtFecha = New Pribeza.WinForms.DatePicker
        Me.LblNumero = New FENLEREN.Windows.BaseControls.Label
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label
        Me.CmdOK = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNumero
        '
        Me.TxtNumero.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNumero.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNumero.DataBaseField = Nothing
        Me.TxtNumero.DataBaseValue = ""
        Me.TxtNumero.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNumero.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumero.Location = New System.Drawing.Point(15, 25)
        Me.TxtNumero.MaxLength = 10
        Me.TxtNumero.Name = "TxtNumero"
        Me.TxtNumero.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNumero.RelatedForm = Nothing
        Me.TxtNumero.RelatedTable = Nothing
        Me.TxtNumero.Size = New System.Drawing.Size(106, 20)
        Me.TxtNumero.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNumero, resources.GetString("TxtNumero.ToolTip"))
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
        Me.TxtFecha.Location = New System.Drawing.Point(127, 24)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(123, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha que tendrá el nuevo Albarán generado.")
        '
        'LblNumero
        '
        Me.LblNumero.AutoSize = True
        Me.LblNumero.BackColor = System.Drawing.SystemColors.Control
        Me.LblNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNumero.Location = New System.Drawing.Point(12, 9)
        Me.LblNumero.Name = "LblNumero"
        Me.LblNumero.Size = New System.Drawing.Size(98, 13)
        Me.LblNumero.TabIndex = 0
        Me.LblNumero.Text = "Número de Albarán"
        Me.LblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(124, 7)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(91, 13)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha de Albarán"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdOK
        '
        Me.CmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOK.Location = New System.Drawing.Point(55, 61)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(94, 27)
        Me.CmdOK.TabIndex = 4
        Me.CmdOK.Text = "Aceptar"
        Me.MainToolTip.SetToolTip(Me.CmdOK, "Acepta y cierra el diálogo")
        Me.CmdOK.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(155, 61)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(94, 27)
        Me.CmdCancel.TabIndex = 5
        Me.CmdCancel.Text = "Cancelar"
        Me.MainToolTip.SetToolTip(Me.CmdCancel, "Cancela el proceso")
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'DlgDatosAlbaran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(261, 100)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.TxtNumero)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.LblNumero)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DlgDatosAlbaran"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datos del Albarán"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblNumero As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Public WithEvents TxtNumero As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtFecha As Pribeza.WinForms.DatePicker
End Class
End Namespace
