' Hosts a Crystal Reports viewer in a window, adds a document-properties button and an
' alternate-row shading toggle to the viewer's toolbar, and maps function keys to viewer actions.
' Callers assign LocalReport and optionally ReportDefinition, then call a ShowReport,
' ShowReportModal or ShowDocument overload, which set up formulas, refresh the viewer and show the
' form if it still exists. Each refresh raises ReportViewer_ReportRefresh, which stamps title,
' print date and company name and, when a ReportDefinition is set, rebuilds the data set.
' ShowRefreshDialog is cleared before toolbar-driven refreshes so they skip the query prompt, and
' set back to True after each data load.
Imports FENLEREN.Data
Imports Pribeza.WinForms.TabWindows
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports System.Windows.Forms
Namespace CommonDialogs
Public Class FrmReportWindow


#Region "Attributes"
	Private WithEvents ReportOptions As ToolStripItem
	Private WithEvents ShowGridShadow As ToolStripButton
	''' <summary>
	''' Updated only by the viewer's ViewZoom event, so ZoomPercent reads the zoom the viewer last
	''' reported.
	''' </summary>
	Private CurrentZoom As Integer
	''' <summary>
	''' Page number that the first page is printed as; it feeds the offset in the "Pagina" formula.
	''' </summary>
	Private StartPage As Integer = 1
	Private CurrentDate As Date = Today
	''' <summary>
	''' Decides whether the next data refresh may prompt for query options.
	''' </summary>
	Private ShowRefreshDialog As Boolean = True
	Private SearchButton As ToolStripItem
	Private _ReportDefinition As Pribeza.Data.ReportDefinition
#End Region

#Region "Construction"

	Public Sub New()
		MyBase.New()
		Me.InitializeComponent()
		Dim BarraVisor As ToolStrip
		' The toolbar is found by its position among the viewer's child controls. Removing index
		' 15 twice drops the items first at 15 and 16, because each removal shifts the later items
		' down.
		BarraVisor = ReportViewer.Controls.Item(4)
		BarraVisor.Items.RemoveAt(15)
		BarraVisor.Items.RemoveAt(15)
		' Index 12 comes before the removed items, so it is unaffected by them; F3 triggers this
		' item.
		Me.SearchButton = BarraVisor.Items.Item(12)
		ReportOptions = BarraVisor.Items.Add(My.Resources.configure)
		ReportOptions.ToolTipText = "Establecer propiedades del documento"
		ShowGridShadow = BarraVisor.Items.Add(My.Resources.AlternateRowColor)
		ShowGridShadow.ToolTipText = "Mostrar / Ocultar fondo en filas pares"
		ShowGridShadow.CheckOnClick = True
		ShowGridShadow.Checked = False
	End Sub

#End Region

#Region "Properties"
	Public Property CurrentPage() As Integer
		Get
			Return Me.ReportViewer.GetCurrentPageNumber
		End Get
		Set(ByVal value As Integer)
			Call ReportViewer.ShowNthPage(value)
		End Set
	End Property
	Public Property ZoomPercent() As Integer
		Get
			Return Me.CurrentZoom
		End Get
		Set(ByVal value As Integer)
			Call Me.ReportViewer.Zoom(value)
		End Set
	End Property
	Public Property LocalReport() As ReportDocument
		Get
			Return Me.ReportViewer.ReportSource
		End Get
		Set(ByVal value As ReportDocument)
			Me.ReportViewer.ReportSource = value
		End Set
	End Property
	Public Property ReportDefinition() As Pribeza.Data.ReportDefinition
		Get
			Return Me._ReportDefinition
		End Get
		Set(ByVal value As Pribeza.Data.ReportDefinition)
			Me._ReportDefinition = value
		End Set
	End Property
	Public Property ShowReportOptions() As Boolean
		Get
			Return Me.ReportOptions.Enabled
		End Get
		Set(ByVal value As Boolean)
			Me.ReportOptions.Enabled = value
		End Set
	End Property
	''' <summary>
	''' The format of the field object named Key in the report; callers index the window with it.
	''' </summary>
	Default Public ReadOnly Property Item(ByVal Key As String) As FieldFormat
		Get
			Dim FO As FieldObject = LocalReport.ReportDefinition.ReportObjects(Key)
			Return FO.FieldFormat
		End Get
	End Property
#End Region

#Region "Methods"
	''' <summary>
	''' Releases the report definition when the window closes; the refresh handler does the same
	''' when it disposes an unshown window.
	''' </summary>
	Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
		If ReportDefinition IsNot Nothing Then
			ReportDefinition.Dispose()
			ReportDefinition = Nothing
		End If
		MyBase.OnFormClosed(e)
	End Sub
	Private Sub InitializeFormulas()
		' Shading can only be switched on for reports that define an AlternateRows formula.
		' Setting Checked raises CheckedChanged, which writes the formula; the form is not visible
		' yet, so nothing is saved or refreshed.
		ShowGridShadow.Enabled = ExistsFormula("AlternateRows")
		ShowGridShadow.Checked = Config.Config.ShowAlternateRowColorOnReport AndAlso ShowGridShadow.Enabled
	End Sub
	Private Sub ReportOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportOptions.Click
		Dim Dlg As New DlgReportProperties
		Dlg.TxtTitulo.Text = LocalReport.SummaryInfo.ReportTitle
		Dlg.TxtFecha.DateValue = CurrentDate
		Dlg.TxtPagina.Value = StartPage
		If Dlg.ShowDialog(Me) = DialogResult.OK Then
			LocalReport.SummaryInfo.ReportTitle = Dlg.TxtTitulo.Text
			StartPage = Dlg.TxtPagina.Value
			CurrentDate = Dlg.TxtFecha.DateValue
			' Example: StartPage 3 gives offset 2, so the first page reads "3/" and the total is
			' raised by 2 as well.
			SetFormula("Pagina", String.Format("CStr(PageNumber + {0},0)+ ""/"" + CStr(TotalPageCount + {0},0)", (StartPage - 1).ToString))
			' The refresh that follows reapplies the new title and formula without asking the
			' query again.
			Me.ShowRefreshDialog = False
			ReportViewer.RefreshReport()
		End If
		Dlg.Dispose()
	End Sub
	Private Sub ReportViewer_ReportRefresh(ByVal source As Object, ByVal e As CrystalDecisions.Windows.Forms.ViewerEventArgs) Handles ReportViewer.ReportRefresh
		Me.Text = LocalReport.SummaryInfo.ReportTitle
		SetTextObject("TxtPrintDate", Format(CurrentDate, "dd/MM/yyyy"))
		SetTextObject("TxtEmpresa", Preferences.CurrentEmpresa.NombreFiscal)


		If ReportDefinition IsNot Nothing Then
			ReportDefinition.Title = LocalReport.SummaryInfo.ReportTitle
			ReportDefinition.Window = GetType(Components.FindWindow)

			' The query prompt appears only when the options button is enabled and no toolbar
			' action has suppressed it.
			Dim DS = ReportDefinition.CreateDataSet(Me.ShowReportOptions AndAlso Me.ShowRefreshDialog, Me, False)
			If DS Is Nothing Then
				' A user cancelling the query gives no error message.
				If Not DirectCast(Preferences.CurrentConection, Pribeza.Data.IConn).LastErrorMsg.GetType.Equals(GetType(Pribeza.Data.Exceptions.CancelledByUser)) Then
					MessageBox.Show("Error al procesar el informe:" & ControlChars.NewLine & DirectCast(Preferences.CurrentConection, Pribeza.Data.IConn).LastErrorMsg.Message, "Error de SQL", MessageBoxButtons.OK, MessageBoxIcon.Error)
				End If
				' During the first refresh from a Show method the form is still hidden, so it
				' disposes itself, and the caller's IsDisposed check stops the display. A visible
				' window keeps its previous contents and goes on to the data-source call.
				If Not Me.Visible Then
					e.Handled = True
					ReportDefinition.Dispose()
					ReportDefinition = Nothing
					Me.Dispose()
					Exit Sub
				End If
			End If
			Tools.SetDataSourceHelper(LocalReport, DS)
			' Restored so a later F5 or viewer refresh prompts again.
			Me.ShowRefreshDialog = True
		End If
	End Sub
	Private Sub ReportViewer_ViewZoom(ByVal source As Object, ByVal e As ZoomEventArgs) Handles ReportViewer.ViewZoom
		Me.CurrentZoom = e.NewZoomFactor
	End Sub
	''' <summary>
	''' Keys the base form handles come first. PreviewKeyDownEventArgs splits keyData into key code
	''' and Alt/Shift flags. F2 and F3 are consumed even when their buttons are disabled.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
		If MyBase.ProcessCmdKey(msg, keyData) Then
			Return True
		End If
		Dim e As New PreviewKeyDownEventArgs(keyData)
		If e.KeyCode = Keys.F2 Then
			If Me.ReportOptions.Enabled Then Me.ReportOptions.PerformClick()
			Return True
		ElseIf e.KeyCode = Keys.F3 Then
			If Me.SearchButton.Enabled Then Me.SearchButton.PerformClick()
			Return True
		ElseIf e.KeyCode = Keys.F5 Then
			Me.ReportViewer.RefreshReport()
			Return True
		ElseIf e.KeyCode = Keys.F8 Then
			Me.ReportViewer.PrintReport()
			Return True
		ElseIf e.KeyCode = Keys.F9 Then
			Me.ReportViewer.ExportReport()
			Return True
		ElseIf e.KeyCode = Keys.Left AndAlso e.Alt Then
			If e.Shift Then
				Me.ReportViewer.ShowFirstPage()
			Else
				Me.ReportViewer.ShowPreviousPage()
			End If
			Return True
		ElseIf e.KeyCode = Keys.Right AndAlso e.Alt Then
			If e.Shift Then
				Me.ReportViewer.ShowLastPage()
			Else
				Me.ReportViewer.ShowNextPage()
			End If
			Return True
		Else
			Return False
		End If
	End Function
	Private Sub ShowGridShadow_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShowGridShadow.CheckedChanged
		' Even-numbered records get a silver background; unchecked, no row is coloured.
		SetFormula("AlternateRows", If(Me.ShowGridShadow.Checked, "if RecordNumber mod 2 = 0 then crSilver else crNoColor", "crNoColor"))
		' Only a visible window saves the choice and refreshes, which keeps the call from
		' InitializeFormulas silent.
		If Me.Visible Then
			Config.Config.ShowAlternateRowColorOnReport = Me.ShowGridShadow.Checked
			Config.Config.Save()
			Me.ShowRefreshDialog = False
			ReportViewer.RefreshReport()
		End If
	End Sub
	''' <summary>
	''' Any failure, such as a missing key or an object that is not a text object, is swallowed, so
	''' labels a report lacks are skipped.
	''' </summary>
	Public Sub SetTextObject(ByVal Key As String, ByVal Value As String)
		Try
			Dim TxtObj As TextObject = LocalReport.ReportDefinition.ReportObjects(Key)
			If TxtObj IsNot Nothing Then TxtObj.Text = Value
		Catch ex As Exception
		End Try
	End Sub
	Public Sub SetFormula(ByVal Key As String, ByVal Formula As String)
		Dim FormulaField As FormulaFieldDefinition = LocalReport.DataDefinition.FormulaFields.Item(Key)
		FormulaField.Text = Formula
	End Sub
	''' <summary>
	''' Linear scan by name; lets callers check for a formula before SetFormula, which has no guard
	''' of its own.
	''' </summary>
	Public Function ExistsFormula(ByVal Name As String) As Boolean
		Dim T As FormulaFieldDefinition
		For Each T In LocalReport.DataDefinition.FormulaFields
			If T.Name = Name Then Return True
		Next
		Return False
	End Function
	''' <summary>
	''' With tab navigation the window can only be docked into a FrmInicio; any other parent,
	''' including Nothing, returns without showing it.
	''' </summary>
	Public Sub ShowReport(ByVal MdiParent As Form, ByVal Zoom As Integer)
		InitializeFormulas()
		Me.ReportViewer.RefreshReport()
		If Me.IsDisposed Then Exit Sub
		Me.ReportViewer.Zoom(Zoom)
		If Preferences.CurrentUser.TabNavigation Then
			Dim Form As FrmInicio = TryCast(MdiParent, FrmInicio)
			If Form Is Nothing Then Exit Sub
			Form.DockPanel.TabPages.Add(Me)
		Else
			Me.MdiParent = MdiParent
		End If
		Me.Show()
	End Sub
	''' <summary>
	''' False here loads the first data set without the query prompt.
	''' </summary>
	Public Sub ShowReport(ByVal MdiParent As Form, ByVal ShowQueryDialog As Boolean)
		Me.ShowRefreshDialog = ShowQueryDialog
		Call ShowReport(MdiParent, 1)
	End Sub
	Public Sub ShowReport(ByVal MdiParent As Form)
		Call ShowReport(MdiParent, 1)
	End Sub
	Public Sub ShowReport()
		Call ShowReport(Nothing, 1)
	End Sub
	''' <summary>
	''' Same load sequence as ShowReport, but the window is shown as a dialog owned by ParentForm.
	''' </summary>
	Public Sub ShowReportModal(ByVal ParentForm As Form, ByVal Zoom As Integer)
		InitializeFormulas()
		Me.ReportViewer.RefreshReport()
		If Me.IsDisposed Then Exit Sub
		Me.ReportViewer.Zoom(Zoom)
		Call Me.ShowDialog(ParentForm)
	End Sub
	Public Sub ShowReportModal(ByVal ParentForm As Form)
		Call ShowReportModal(ParentForm, 1)
	End Sub
	Public Sub ShowReportModal()
		Call ShowReportModal(Nothing, 1)
	End Sub
	Public Sub ShowDocument(ByVal Title As String)
		Call ShowDocument(Title, False)
	End Sub
	''' <summary>
	''' Disabling the options button means the refresh never prompts. Demo skips the data refresh
	''' entirely. The first open form is used as host, and a window that already has a tab is just
	''' brought to the front.
	''' </summary>
	Public Sub ShowDocument(ByVal Title As String, ByVal Demo As Boolean)
		Me.LocalReport.SummaryInfo.ReportTitle = Title
		Me.Text = Title
		Me.ShowReportOptions = False
		InitializeFormulas()
		If Not Demo Then Me.ReportViewer.RefreshReport()
		If Me.IsDisposed Then Exit Sub

		Me.ReportViewer.Zoom(1)

		If Preferences.CurrentUser.TabNavigation Then
			Dim Tab As Tab = GetTabFromForm(Me)
			If Tab IsNot Nothing Then
				Tab.Select()
				Exit Sub
			End If
			Dim Form As FrmInicio = TryCast(Application.OpenForms(0), FrmInicio)
			If Form Is Nothing Then Exit Sub
			Form.DockPanel.TabPages.Add(Me)
		Else
			Me.MdiParent = TryCast(Application.OpenForms(0), FrmInicio)
		End If
		Me.Show()
	End Sub
#End Region


End Class
End Namespace
