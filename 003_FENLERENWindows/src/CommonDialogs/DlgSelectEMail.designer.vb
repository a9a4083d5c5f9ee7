Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSelectEMail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgSelectEMail))
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.CmdOk = New System.Windows.Forms.Button
        Me.LstContactos = New FENLEREN.Windows.BaseControls.ListView
        Me.ClContacto = New System.Windows.Forms.ColumnHeader
        Me.ClDireccion = New System.Windows.Forms.ColumnHeader
        Me.ClNotas = New System.Windows.Forms.ColumnHeader
        Me.CmdSelectAll = New System.Windows.Forms.Button
        Me.ClIndice = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(597, 226)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancel.TabIndex = 3
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdOk
        '
        Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOk.Enabled = False
        Me.CmdOk.Location = New System.Drawing.Point(516, 226)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(75, 23)
        Me.CmdOk.TabIndex = 2
        Me.CmdOk.Text = "Aceptar"
        Me.CmdOk.UseVisualStyleBackColor = True
        '
        'LstContactos
        '
        Me.LstContactos.AllowRemove = False
        Me.LstContactos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstContactos.CheckBoxes = True
        Me.LstContactos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClContacto, Me.ClDireccion, Me.ClNotas, Me.ClIndice})
        Me.LstContactos.FullRowSelect = True
        Me.LstContactos.HideSelection = False
        Me.LstContactos.Location = New System.Drawing.Point(12, 12)
        Me.LstContactos.Name = "LstContactos"
        Me.LstContactos.Size = New System.Drawing.Size(660, 208)
        Me.LstContactos.TabIndex = 0
        Me.LstContactos.UseCompatibleStateImageBehavior = False
        Me.LstContactos.View = System.Windows.Forms.View.Details
        Me.LstContactos.SetHeaderToolTip(Me.ClContacto, "")
        Me.LstContactos.SetSortDataType(Me.ClContacto, "String")
        Me.ClContacto.Text = "Nombre del contacto"
        Me.ClContacto.Width = 183
        Me.LstContactos.SetHeaderToolTip(Me.ClDireccion, "")
        Me.LstContactos.SetSortDataType(Me.ClDireccion, "String")
        Me.ClDireccion.Text = "Dirección de correo"
        Me.ClDireccion.Width = 290
        Me.LstContactos.SetHeaderToolTip(Me.ClNotas, "Notas vinculadas al contacto")
        Me.LstContactos.SetSortDataType(Me.ClNotas, "String")
        Me.ClNotas.Text = "Notas"
        '
        'CmdSelectAll
        '
        Me.CmdSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdSelectAll.Location = New System.Drawing.Point(12, 226)
        Me.CmdSelectAll.Name = "CmdSelectAll"
        Me.CmdSelectAll.Size = New System.Drawing.Size(98, 23)
        Me.CmdSelectAll.TabIndex = 1
        Me.CmdSelectAll.TabStop = False
        Me.CmdSelectAll.Text = "Marcar &todos"
        Me.CmdSelectAll.UseVisualStyleBackColor = True
        '
        'ClIndice
        '
        Me.LstContactos.SetHeaderToolTip(Me.ClIndice, resources.GetString("ClIndice.HeaderToolTip"))
        Me.LstContactos.SetSortDataType(Me.ClIndice, "Int32")
        Me.ClIndice.Text = "Indice"
        Me.ClIndice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DlgSelectEMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 261)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdSelectAll)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.LstContactos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DlgSelectEMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccione las cuentas de correo"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LstContactos As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClContacto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDireccion As System.Windows.Forms.ColumnHeader
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents CmdSelectAll As System.Windows.Forms.Button
    Friend WithEvents ClNotas As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClIndice As System.Windows.Forms.ColumnHeader
End Class
End Namespace
