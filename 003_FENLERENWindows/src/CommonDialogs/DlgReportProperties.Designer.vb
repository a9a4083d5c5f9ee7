Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgReportProperties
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
        Me.LblTitulo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTitulo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPagina = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblPagina = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.Location = New System.Drawing.Point(12, 9)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(89, 13)
        Me.LblTitulo.TabIndex = 0
        Me.LblTitulo.Text = "Título del informe"
        '
        'TxtTitulo
        '
        Me.TxtTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTitulo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTitulo.DataBaseField = Nothing
        Me.TxtTitulo.DataBaseValue = ""
        Me.TxtTitulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTitulo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTitulo.Location = New System.Drawing.Point(12, 25)
        Me.TxtTitulo.Name = "TxtTitulo"
        Me.TxtTitulo.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtTitulo.RelatedForm = Nothing
        Me.TxtTitulo.RelatedTable = Nothing
        Me.TxtTitulo.Size = New System.Drawing.Size(326, 20)
        Me.TxtTitulo.TabIndex = 1
        '
        'TxtFecha
        '
        Me.TxtFecha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(12, 64)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(238, 21)
        Me.TxtFecha.TabIndex = 3
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.Location = New System.Drawing.Point(12, 48)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(99, 13)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha de impresión"
        '
        'TxtPagina
        '
        Me.TxtPagina.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPagina.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPagina.DataBaseField = ""
        Me.TxtPagina.DataBaseValue = CType(0, Decimal)
        Me.TxtPagina.Decimals = CType(0, Byte)
        Me.TxtPagina.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPagina.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPagina.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPagina.Location = New System.Drawing.Point(256, 64)
        Me.TxtPagina.MaxLength = 6
        Me.TxtPagina.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPagina.Maxvalue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.TxtPagina.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPagina.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPagina.Name = "TxtPagina"
        Me.TxtPagina.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtPagina.Size = New System.Drawing.Size(82, 20)
        Me.TxtPagina.TabIndex = 5
        Me.TxtPagina.Text = "0"
        Me.TxtPagina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPagina.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LblPagina
        '
        Me.LblPagina.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPagina.AutoSize = True
        Me.LblPagina.Location = New System.Drawing.Point(268, 48)
        Me.LblPagina.Name = "LblPagina"
        Me.LblPagina.Size = New System.Drawing.Size(70, 13)
        Me.LblPagina.TabIndex = 4
        Me.LblPagina.Text = "Página Inicial"
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(256, 98)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(82, 27)
        Me.CmdCancel.TabIndex = 7
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(168, 98)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(82, 27)
        Me.CmdAccept.TabIndex = 6
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'DlgReportProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 137)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.TxtPagina)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.TxtTitulo)
        Me.Controls.Add(Me.LblPagina)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.LblTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DlgReportProperties"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Propiedades del Informe"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblTitulo As BaseControls.Label
    Friend WithEvents TxtTitulo As BaseControls.TextBox
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents LblFecha As BaseControls.Label
    Friend WithEvents TxtPagina As BaseControls.NumericTextBox
    Friend WithEvents LblPagina As BaseControls.Label
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
End Class
End Namespace
