Namespace WinForms
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FrmInput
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
            Me.Label = New System.Windows.Forms.Label()
            Me.CmdCancel = New System.Windows.Forms.Button()
            Me.CmdOk = New System.Windows.Forms.Button()
            Me.CmdShowKeyboard = New System.Windows.Forms.Button()
            Me.NumericTextBox = New NumericTextBox()
            Me.TextBox = New TextBox()
            Me.DatePicker = New DatePicker()
            Me.SuspendLayout()
            '
            'Label
            '
            Me.Label.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.Label.Location = New System.Drawing.Point(12, 9)
            Me.Label.Name = "Label"
            Me.Label.Size = New System.Drawing.Size(370, 13)
            Me.Label.TabIndex = 0
            Me.Label.Text = "Label1"
            '
            'CmdCancel
            '
            Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.CmdCancel.CausesValidation = False
            Me.CmdCancel.Location = New System.Drawing.Point(303, 62)
            Me.CmdCancel.Name = "CmdCancel"
            Me.CmdCancel.Size = New System.Drawing.Size(79, 23)
            Me.CmdCancel.TabIndex = 4
            Me.CmdCancel.Text = "Cancelar"
            Me.CmdCancel.UseVisualStyleBackColor = True
            '
            'CmdOk
            '
            Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.CmdOk.Location = New System.Drawing.Point(218, 62)
            Me.CmdOk.Name = "CmdOk"
            Me.CmdOk.Size = New System.Drawing.Size(79, 23)
            Me.CmdOk.TabIndex = 3
            Me.CmdOk.Text = "Aceptar"
            Me.CmdOk.UseVisualStyleBackColor = True
            '
            'CmdShowKeyboard
            '
            Me.CmdShowKeyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.CmdShowKeyboard.Location = New System.Drawing.Point(12, 62)
            Me.CmdShowKeyboard.Name = "CmdShowKeyboard"
            Me.CmdShowKeyboard.Size = New System.Drawing.Size(79, 23)
            Me.CmdShowKeyboard.TabIndex = 2
            Me.CmdShowKeyboard.TabStop = False
            Me.CmdShowKeyboard.Text = "Ver Teclado"
            Me.CmdShowKeyboard.UseVisualStyleBackColor = True
            '
            'NumericTextBox
            '
            Me.NumericTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.NumericTextBox.BackColor = System.Drawing.SystemColors.Window
            Me.NumericTextBox.DataBaseField = ""
            Me.NumericTextBox.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.NumericTextBox.Decimals = 2
            Me.NumericTextBox.FocusedBackColor = System.Drawing.Color.Azure
            Me.NumericTextBox.ForeColor = System.Drawing.SystemColors.ControlText
            Me.NumericTextBox.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.NumericTextBox.Location = New System.Drawing.Point(12, 25)
            Me.NumericTextBox.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.NumericTextBox.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.NumericTextBox.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.NumericTextBox.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.NumericTextBox.Name = "NumericTextBox"
            Me.NumericTextBox.ReadOnlyBackColor = System.Drawing.SystemColors.Info
            Me.NumericTextBox.Size = New System.Drawing.Size(370, 20)
            Me.NumericTextBox.TabIndex = 1
            Me.NumericTextBox.Text = "0,00"
            Me.NumericTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.NumericTextBox.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.NumericTextBox.Visible = False
            '
            'TextBox
            '
            Me.TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TextBox.BackColor = System.Drawing.SystemColors.Window
            Me.TextBox.DataBaseField = Nothing
            Me.TextBox.DataBaseValue = ""
            Me.TextBox.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TextBox.FocusedBackColor = System.Drawing.Color.Azure
            Me.TextBox.Location = New System.Drawing.Point(12, 25)
            Me.TextBox.Name = "TextBox"
            Me.TextBox.ReadOnlyBackColor = System.Drawing.SystemColors.Info
            Me.TextBox.RelatedForm = Nothing
            Me.TextBox.RelatedTable = Nothing
            Me.TextBox.Size = New System.Drawing.Size(370, 20)
            Me.TextBox.TabIndex = 1
            '
            'DatePicker
            '
            Me.DatePicker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.DatePicker.BackColor = System.Drawing.SystemColors.Window
            Me.DatePicker.DataBaseField = Nothing
            Me.DatePicker.DateValue = Nothing
            Me.DatePicker.DropDownHeight = 1
            Me.DatePicker.FocusedBackColor = System.Drawing.Color.Azure
            Me.DatePicker.IntegralHeight = False
            Me.DatePicker.Location = New System.Drawing.Point(12, 25)
            Me.DatePicker.Name = "DatePicker"
            Me.DatePicker.Size = New System.Drawing.Size(370, 21)
            Me.DatePicker.TabIndex = 1
            Me.DatePicker.Visible = False
            '
            'FrmInput
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(394, 97)
            Me.ControlBox = False
            Me.Controls.Add(Me.DatePicker)
            Me.Controls.Add(Me.NumericTextBox)
            Me.Controls.Add(Me.CmdShowKeyboard)
            Me.Controls.Add(Me.CmdOk)
            Me.Controls.Add(Me.CmdCancel)
            Me.Controls.Add(Me.TextBox)
            Me.Controls.Add(Me.Label)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.Name = "FrmInput"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = " "
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents Label As System.Windows.Forms.Label
        Friend WithEvents TextBox As TextBox
        Friend WithEvents CmdCancel As System.Windows.Forms.Button
        Friend WithEvents CmdOk As System.Windows.Forms.Button
        Friend WithEvents CmdShowKeyboard As System.Windows.Forms.Button
        Friend WithEvents NumericTextBox As NumericTextBox
        Friend WithEvents DatePicker As DatePicker
    End Class
End Namespace
