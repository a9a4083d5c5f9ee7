Imports System.ComponentModel
Imports CrystalDecisions.Shared

Namespace CommonDialogs
Partial Class FrmReportWindow
	Inherits System.Windows.Forms.Form

	'Form reemplaza a Dispose para limpiar la lista de componentes.
	<DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Requerido por el Diseñador de Windows Forms'
	Private components As System.ComponentModel.IContainer

	'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
	<DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReportWindow))
		Me.ReportViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
		Me.SuspendLayout()
		'
		'ReportViewer
		'
		Me.ReportViewer.ActiveViewIndex = -1
		Me.ReportViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ReportViewer.Cursor = System.Windows.Forms.Cursors.Default
		Me.ReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ReportViewer.EnableDrillDown = False
		Me.ReportViewer.Location = New System.Drawing.Point(0, 0)
		Me.ReportViewer.Name = "ReportViewer"
		Me.ReportViewer.ShowGroupTreeButton = False
		Me.ReportViewer.ShowParameterPanelButton = False
		Me.ReportViewer.Size = New System.Drawing.Size(677, 395)
		Me.ReportViewer.TabIndex = 0
		Me.ReportViewer.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
		'
		'FrmReportWindow
		'
		Me.ClientSize = New System.Drawing.Size(677, 395)
		Me.Controls.Add(Me.ReportViewer)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Name = "FrmReportWindow"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents ReportViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
End Namespace
