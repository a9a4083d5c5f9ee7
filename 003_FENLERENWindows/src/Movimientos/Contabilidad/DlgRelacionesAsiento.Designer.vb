Imports System.Windows.Forms

Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgRelacionesAsiento
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgRelacionesAsiento))
        Me.LstDocumentos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClArchivo = New System.Windows.Forms.ColumnHeader()
        Me.ClID = New System.Windows.Forms.ColumnHeader()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LstDocumentos
        '
        Me.LstDocumentos.AllowRemove = False
        Me.LstDocumentos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LstDocumentos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClArchivo, Me.ClID})
        Me.LstDocumentos.FullRowSelect = True
        Me.LstDocumentos.HideSelection = False
        Me.LstDocumentos.Location = New System.Drawing.Point(12, 12)
        Me.LstDocumentos.MultiSelect = False
        Me.LstDocumentos.Name = "LstDocumentos"
        Me.LstDocumentos.Size = New System.Drawing.Size(526, 252)
        Me.LstDocumentos.TabIndex = 0
        Me.LstDocumentos.UseCompatibleStateImageBehavior = False
        Me.LstDocumentos.View = System.Windows.Forms.View.Details
        '
        'ClArchivo
        '
        Me.LstDocumentos.SetHeaderToolTip(Me.ClArchivo, "")
        Me.LstDocumentos.SetSortDataType(Me.ClArchivo, "String")
        Me.ClArchivo.Text = "Tipo de Fichero"
        Me.ClArchivo.Width = 200
        '
        'ClID
        '
        Me.LstDocumentos.SetHeaderToolTip(Me.ClID, "")
        Me.LstDocumentos.SetSortDataType(Me.ClID, "String")
        Me.ClID.Text = "Código de registro"
        Me.ClID.Width = 184
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Enabled = False
        Me.CmdAccept.Location = New System.Drawing.Point(382, 270)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(75, 23)
        Me.CmdAccept.TabIndex = 1
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.CausesValidation = False
        Me.CmdCancel.Location = New System.Drawing.Point(463, 270)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancel.TabIndex = 2
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'DlgRelacionesAsiento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 305)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.LstDocumentos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgRelacionesAsiento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Relaciones del asiento seleccionado"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LstDocumentos As BaseControls.ListView
    Friend WithEvents CmdAccept As Button
    Friend WithEvents CmdCancel As Button
    Friend WithEvents ClArchivo As ColumnHeader
    Friend WithEvents ClID As ColumnHeader
End Class
End Namespace
