Namespace Movimientos.TPV
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgLineasRegalos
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
        Me.CmdImprimir = New System.Windows.Forms.Button
        Me.CmdCancelar = New System.Windows.Forms.Button
        Me.LstLineas = New FENLEREN.Windows.BaseControls.ListView
        Me.ClArticulo = New System.Windows.Forms.ColumnHeader
        Me.ClNombre = New System.Windows.Forms.ColumnHeader
        Me.ClCantidad = New System.Windows.Forms.ColumnHeader
        Me.CmdCheckAll = New System.Windows.Forms.Button
        Me.CmdUnchekAll = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CmdImprimir
        '
        Me.CmdImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdImprimir.Location = New System.Drawing.Point(488, 330)
        Me.CmdImprimir.Name = "CmdImprimir"
        Me.CmdImprimir.Size = New System.Drawing.Size(105, 37)
        Me.CmdImprimir.TabIndex = 1
        Me.CmdImprimir.Text = "Imprimir"
        Me.CmdImprimir.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancelar.Location = New System.Drawing.Point(599, 330)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(105, 37)
        Me.CmdCancelar.TabIndex = 1
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'LstLineas
        '
        Me.LstLineas.AllowRemove = False
        Me.LstLineas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstLineas.CheckBoxes = True
        Me.LstLineas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClArticulo, Me.ClNombre, Me.ClCantidad})
        Me.LstLineas.FullRowSelect = True
        Me.LstLineas.HideSelection = False
        Me.LstLineas.Location = New System.Drawing.Point(12, 12)
        Me.LstLineas.Name = "LstLineas"
        Me.LstLineas.Size = New System.Drawing.Size(692, 312)
        Me.LstLineas.TabIndex = 0
        Me.LstLineas.UseCompatibleStateImageBehavior = False
        Me.LstLineas.View = System.Windows.Forms.View.Details
        '
        'ClArticulo
        '
        Me.ClArticulo.DisplayIndex = 1
        Me.LstLineas.SetHeaderToolTip(Me.ClArticulo, "")
        Me.LstLineas.SetSortDataType(Me.ClArticulo, "String")
        Me.ClArticulo.Text = "Artículo"
        '
        'ClNombre
        '
        Me.ClNombre.DisplayIndex = 2
        Me.LstLineas.SetHeaderToolTip(Me.ClNombre, "")
        Me.LstLineas.SetSortDataType(Me.ClNombre, "String")
        Me.ClNombre.Text = "Descripción"
        '
        'ClCantidad
        '
        Me.ClCantidad.DisplayIndex = 0
        Me.LstLineas.SetHeaderToolTip(Me.ClCantidad, "")
        Me.LstLineas.SetSortDataType(Me.ClCantidad, "String")
        Me.ClCantidad.Text = "Cantidad"
        Me.ClCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmdCheckAll
        '
        Me.CmdCheckAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdCheckAll.Location = New System.Drawing.Point(12, 330)
        Me.CmdCheckAll.Name = "CmdCheckAll"
        Me.CmdCheckAll.Size = New System.Drawing.Size(105, 37)
        Me.CmdCheckAll.TabIndex = 1
        Me.CmdCheckAll.Text = "Marcar Todo"
        Me.CmdCheckAll.UseVisualStyleBackColor = True
        '
        'CmdUnchekAll
        '
        Me.CmdUnchekAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdUnchekAll.Location = New System.Drawing.Point(123, 330)
        Me.CmdUnchekAll.Name = "CmdUnchekAll"
        Me.CmdUnchekAll.Size = New System.Drawing.Size(105, 37)
        Me.CmdUnchekAll.TabIndex = 1
        Me.CmdUnchekAll.Text = "Desmarcar todo"
        Me.CmdUnchekAll.UseVisualStyleBackColor = True
        '
        'DlgLineasRegalos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 379)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdUnchekAll)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.CmdCheckAll)
        Me.Controls.Add(Me.CmdImprimir)
        Me.Controls.Add(Me.LstLineas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DlgLineasRegalos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lineas que desea imprimir"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LstLineas As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClCantidad As System.Windows.Forms.ColumnHeader
    Friend WithEvents CmdImprimir As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
    Friend WithEvents CmdCheckAll As System.Windows.Forms.Button
    Friend WithEvents CmdUnchekAll As System.Windows.Forms.Button
End Class
End Namespace
