Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgQuickSearch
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
        Me.LstData = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClID = New System.Windows.Forms.ColumnHeader()
        Me.ClNombre = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'LstData
        '
        Me.LstData.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.LstData.AllowRemove = False
        Me.LstData.AllowSort = True
        Me.LstData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClID, Me.ClNombre})
        Me.LstData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstData.FullRowSelect = True
        Me.LstData.HideSelection = False
        Me.LstData.Location = New System.Drawing.Point(0, 0)
        Me.LstData.MultiSelect = False
        Me.LstData.Name = "LstData"
        Me.LstData.Size = New System.Drawing.Size(521, 188)
        Me.LstData.TabIndex = 0
        Me.LstData.UseCompatibleStateImageBehavior = False
        Me.LstData.View = System.Windows.Forms.View.Details
        Me.LstData.SetSortDataType(Me.ClID, "String")
        Me.ClID.Text = "ID"
        Me.LstData.SetSortDataType(Me.ClNombre, "String")
        Me.ClNombre.Text = "Nombre"
        '
        'DlgQuickSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 188)
        Me.ControlBox = False
        Me.Controls.Add(Me.LstData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DlgQuickSearch"
        Me.Text = "DlgQuickSearch"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LstData As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombre As System.Windows.Forms.ColumnHeader
End Class
End Namespace
