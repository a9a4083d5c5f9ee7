Namespace Movimientos.CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgRelacionesPedido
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
        Me.CmdExit = New System.Windows.Forms.Button
        Me.CmdShowAlbaran = New System.Windows.Forms.Button
        Me.LstAlbaranes = New FENLEREN.Windows.BaseControls.ListView
        Me.ClNumero = New System.Windows.Forms.ColumnHeader
        Me.ClFecha = New System.Windows.Forms.ColumnHeader
        Me.ClProveedor = New System.Windows.Forms.ColumnHeader
        Me.ClNombre = New System.Windows.Forms.ColumnHeader
        Me.ClBase = New System.Windows.Forms.ColumnHeader
        Me.ClImporte = New System.Windows.Forms.ColumnHeader
        Me.ClReferencia = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'CmdExit
        '
        Me.CmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdExit.Location = New System.Drawing.Point(648, 273)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(75, 23)
        Me.CmdExit.TabIndex = 2
        Me.CmdExit.Text = "Salir"
        Me.CmdExit.UseVisualStyleBackColor = True
        '
        'CmdShowAlbaran
        '
        Me.CmdShowAlbaran.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdShowAlbaran.Enabled = False
        Me.CmdShowAlbaran.Location = New System.Drawing.Point(567, 273)
        Me.CmdShowAlbaran.Name = "CmdShowAlbaran"
        Me.CmdShowAlbaran.Size = New System.Drawing.Size(75, 23)
        Me.CmdShowAlbaran.TabIndex = 1
        Me.CmdShowAlbaran.Text = "Ver albarán"
        Me.CmdShowAlbaran.UseVisualStyleBackColor = True
        '
        'LstAlbaranes
        '
        Me.LstAlbaranes.AllowRemove = False
        Me.LstAlbaranes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstAlbaranes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClNumero, Me.ClFecha, Me.ClProveedor, Me.ClNombre, Me.ClBase, Me.ClImporte, Me.ClReferencia})
        Me.LstAlbaranes.FullRowSelect = True
        Me.LstAlbaranes.HideSelection = False
        Me.LstAlbaranes.Location = New System.Drawing.Point(12, 12)
        Me.LstAlbaranes.MultiSelect = False
        Me.LstAlbaranes.Name = "LstAlbaranes"
        Me.LstAlbaranes.Size = New System.Drawing.Size(711, 255)
        Me.LstAlbaranes.TabIndex = 0
        Me.LstAlbaranes.UseCompatibleStateImageBehavior = False
        Me.LstAlbaranes.View = System.Windows.Forms.View.Details
        '
        'ClNumero
        '
        Me.LstAlbaranes.SetHeaderToolTip(Me.ClNumero, "")
        Me.LstAlbaranes.SetSortDataType(Me.ClNumero, "String")
        Me.ClNumero.Text = "Número"
        '
        'ClFecha
        '
        Me.LstAlbaranes.SetHeaderToolTip(Me.ClFecha, "")
        Me.LstAlbaranes.SetSortDataType(Me.ClFecha, "DateTime")
        Me.ClFecha.Text = "Fecha"
        Me.ClFecha.Width = 66
        '
        'ClProveedor
        '
        Me.LstAlbaranes.SetHeaderToolTip(Me.ClProveedor, "")
        Me.LstAlbaranes.SetSortDataType(Me.ClProveedor, "String")
        Me.ClProveedor.Text = "Proveedor"
        Me.ClProveedor.Width = 76
        '
        'ClNombre
        '
        Me.LstAlbaranes.SetHeaderToolTip(Me.ClNombre, "")
        Me.LstAlbaranes.SetSortDataType(Me.ClNombre, "String")
        Me.ClNombre.Text = "Nombre Fiscal"
        Me.ClNombre.Width = 127
        '
        'ClBase
        '
        Me.LstAlbaranes.SetHeaderToolTip(Me.ClBase, "")
        Me.LstAlbaranes.SetSortDataType(Me.ClBase, "Decimal")
        Me.ClBase.Text = "Base Imponible"
        Me.ClBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClBase.Width = 98
        '
        'ClImporte
        '
        Me.LstAlbaranes.SetHeaderToolTip(Me.ClImporte, "")
        Me.LstAlbaranes.SetSortDataType(Me.ClImporte, "Decimal")
        Me.ClImporte.Text = "Importe Líquido"
        Me.ClImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClImporte.Width = 96
        '
        'ClReferencia
        '
        Me.LstAlbaranes.SetHeaderToolTip(Me.ClReferencia, "")
        Me.LstAlbaranes.SetSortDataType(Me.ClReferencia, "String")
        Me.ClReferencia.Text = "Referencia"
        Me.ClReferencia.Width = 105
        '
        'DlgRelacionesPedido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 308)
        Me.ControlBox = False
        Me.Controls.Add(Me.LstAlbaranes)
        Me.Controls.Add(Me.CmdShowAlbaran)
        Me.Controls.Add(Me.CmdExit)
        Me.Name = "DlgRelacionesPedido"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Albaranes relacionados con el pedido actual"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdShowAlbaran As System.Windows.Forms.Button
    Friend WithEvents LstAlbaranes As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClNumero As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImporte As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClReferencia As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClBase As System.Windows.Forms.ColumnHeader
End Class
End Namespace
