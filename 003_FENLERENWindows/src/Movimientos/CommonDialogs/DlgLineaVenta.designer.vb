Namespace Movimientos.CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgLineaVenta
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
        TxtTexto = New FENLEREN.Windows.BaseControls.TextBox()
        LblTexto = New FENLEREN.Windows.BaseControls.Label()
        CmbIva = New FENLEREN.Windows.BaseControls.ComboBox()
        CmdAccept = New System.Windows.Forms.Button()
        CmdCancel = New System.Windows.Forms.Button()
        LblIva = New FENLEREN.Windows.BaseControls.Label()
        SuspendLayout()
        ' 
        ' TxtTexto
        ' 
        TxtTexto.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        TxtTexto.BackColor = Color.Empty
        TxtTexto.DataBaseField = Nothing
        TxtTexto.DataBaseValue = ""
        TxtTexto.FillCharacter = "0"c
        TxtTexto.FocusedBackColor = Color.Empty
        TxtTexto.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtTexto.ForeColor = SystemColors.ControlText
        TxtTexto.Location = New Point(12, 25)
        TxtTexto.Multiline = True
        TxtTexto.Name = "TxtTexto"
        TxtTexto.ReadOnlyBackColor = Color.Empty
        TxtTexto.RelatedForm = Nothing
        TxtTexto.RelatedTable = Nothing
        TxtTexto.Size = New Size(470, 306)
        TxtTexto.TabIndex = 1
        ' 
        ' LblTexto
        ' 
        LblTexto.AutoSize = True
        LblTexto.BackColor = SystemColors.Control
        LblTexto.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblTexto.ForeColor = SystemColors.ControlText
        LblTexto.Location = New Point(12, 9)
        LblTexto.Name = "LblTexto"
        LblTexto.Size = New Size(250, 13)
        LblTexto.TabIndex = 0
        LblTexto.Text = "Texto del Artículo para la Línea de Venta / Compra"
        LblTexto.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' CmbIva
        ' 
        CmbIva.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        CmbIva.BackColor = Color.Empty
        CmbIva.ContentType = Pribeza.WinForms.DbContentType.Text
        CmbIva.DataBaseField = Nothing
        CmbIva.DataBaseValue = ""
        CmbIva.DrawMode = DrawMode.OwnerDrawFixed
        CmbIva.DropDownStyle = ComboBoxStyle.DropDownList
        CmbIva.FocusedBackColor = Color.Azure
        CmbIva.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CmbIva.ForeColor = SystemColors.ControlText
        CmbIva.FormattingEnabled = True
        CmbIva.Location = New Point(81, 339)
        CmbIva.Name = "CmbIva"
        CmbIva.RelatedForm = Nothing
        CmbIva.Size = New Size(239, 21)
        CmbIva.TabIndex = 3
        MainToolTip.SetToolTip(CmbIva, "Seleccione el Tipo de IVA")
        ' 
        ' CmdAccept
        ' 
        CmdAccept.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        CmdAccept.Location = New Point(326, 337)
        CmdAccept.Name = "CmdAccept"
        CmdAccept.Size = New Size(75, 23)
        CmdAccept.TabIndex = 4
        CmdAccept.Text = "&Aceptar"
        CmdAccept.UseVisualStyleBackColor = True

        CmdCancel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        CmdCancel.Location = New Point(407, 337)
        CmdCancel.Name = "CmdCancel"
        CmdCancel.Size = New Size(75, 23)
        CmdCancel.TabIndex = 5
        CmdCancel.Text = "&Cancelar"
        CmdCancel.UseVisualStyleBackColor = True

        LblIva.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        LblIva.AutoSize = True
        LblIva.BackColor = SystemColors.Control
        LblIva.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LblIva.ForeColor = SystemColors.ControlText
        LblIva.Location = New Point(12, 342)
        LblIva.Name = "LblIva"
        LblIva.Size = New Size(63, 13)
        LblIva.TabIndex = 2
        LblIva.Text = "Tipo de IVA"
        LblIva.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' DlgLineaVenta
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(494, 372)
        ControlBox = False
        Controls.Add(LblIva)
        Controls.Add(CmdCancel)
        Controls.Add(CmdAccept)
        Controls.Add(CmbIva)
        Controls.Add(LblTexto)
        Controls.Add(TxtTexto)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "DlgLineaVenta"
        StartPosition = FormStartPosition.CenterParent
        Text = "Detalle de la Línea"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Public WithEvents TxtTexto As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblTexto As FENLEREN.Windows.BaseControls.Label
    Public WithEvents CmbIva As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents CmdAccept As System.Windows.Forms.Button
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents LblIva As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
