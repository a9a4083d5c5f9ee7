' Wraps a WizardForm dialog and a list of WizardPage forms into a step-by-step wizard. Pages are
' added while the form is not visible. When the form's Shown event fires, each page is reparented
' into ContentPanel and hidden, and then the first page is displayed. MoveNextPage,
' MovePreviousPage and FinalizeWizard validate the current page and raise cancellable Query events
' before the private Show switches pages and updates CmdSiguiente, CmdFinalizar and CmdAnterior.
' The layout properties forward to controls of the form, and the index Actual is the shared state
' that tracks which page is visible.
Namespace WinForms
Public Class Wizard
    Implements IEnumerable(Of WizardPage)
    Implements IDisposable

    ''' <summary>
    ''' The form is built with a reference back to this wrapper, and WithEvents lets Wizard_Shown
    ''' handle its Shown event; every layout property below reads or writes controls of this form.
    ''' </summary>
    WithEvents Wizard As New WizardForm(Me)

    Private ReadOnly Paginas As New List(Of WizardPage)
    ''' <summary>
    ''' Index into Paginas of the visible page; -1 means no page is shown, both before the dialog
    ''' appears and after FinalizeWizard, and CurrentPage returns Nothing in that state.
    ''' </summary>
    Private Actual As Integer = -1

    ''' <summary>
    ''' Raised by MoveNextPage after the current page passes validation; if Cancel is set the move
    ''' stops, otherwise the page shown is whatever NextPage holds when the handlers return.
    ''' </summary>
    Public Event QueryNextPage(sender As Object, e As PageChangeEventArgs)
    Protected Overridable Sub OnQueryNextPage(e As PageChangeEventArgs)
        RaiseEvent QueryNextPage(Me, e)
    End Sub

    Public Event QueryPreviousPage(sender As Object, e As PageChangeEventArgs)
    Protected Overridable Sub OnQueryPreviousPage(e As PageChangeEventArgs)
        RaiseEvent QueryPreviousPage(Me, e)
    End Sub

    ''' <summary>
    ''' Raised by FinalizeWizard after the current page validates; setting Cancel keeps the dialog
    ''' open on that page.
    ''' </summary>
    Public Event QueryFinalize(sender As Object, e As ComponentModel.CancelEventArgs)
    Protected Overridable Sub OnQueryFinalize(e As ComponentModel.CancelEventArgs)
        RaiseEvent QueryFinalize(Me, e)
    End Sub

    Public Property TopBannerWidth As Integer
        Get
            Return Wizard.TopPanel.Width
        End Get
        Set(value As Integer)
            ' The panel is not sized directly; the form width changes by the difference instead,
            ' e.g. a panel 400 wide and a value of 450 widens the form by 50.
            Wizard.Width += (value - Wizard.TopPanel.Width)
        End Set
    End Property

    Public Property TopBannerHeight As Integer
        Get
            Return Wizard.TopPanel.Height
        End Get
        Set(value As Integer)
            ' The form height grows by the difference and the panel height is also set explicitly,
            ' so IconHeight and TitleHeight, which forward here, change both.
            Wizard.Height += (value - Wizard.TopPanel.Height)
            Wizard.TopPanel.Height = value
        End Set
    End Property

    Public Property TopBannerImage As Image
        Get
            Return Wizard.TopPanel.BackgroundImage
        End Get
        Set(value As Image)
            Wizard.TopPanel.BackgroundImage = value
        End Set
    End Property

    Public Property TopBannerImageLayout As ImageLayout
        Get
            Return Wizard.TopPanel.BackgroundImageLayout
        End Get
        Set(value As ImageLayout)
            Wizard.TopPanel.BackgroundImageLayout = value
        End Set
    End Property

    Public Property TopBannerBackColor As Color
        Get
            Return Wizard.TopPanel.BackColor
        End Get
        Set(value As Color)
            Wizard.TopPanel.BackColor = value
        End Set
    End Property

    Public Property TopBannerVisible As Boolean
        Get
            Return Wizard.TopPanel.Visible
        End Get
        Set(value As Boolean)
            Wizard.TopPanel.Visible = value
        End Set
    End Property

    Public Property IconImage As Image
        Get
            Return Wizard.IconBox.BackgroundImage
        End Get
        Set(value As Image)
            Wizard.IconBox.BackgroundImage = value
        End Set
    End Property

    Public Property IconLayout As ImageLayout
        Get
            Return Wizard.IconBox.BackgroundImageLayout
        End Get
        Set(value As ImageLayout)
            Wizard.IconBox.BackgroundImageLayout = value
        End Set
    End Property

    Public Property IconWidth As Integer
        Get
            Return Wizard.IconBox.Width
        End Get
        Set(value As Integer)
            Wizard.IconBox.Width = value
        End Set
    End Property

    ''' <summary>
    ''' The icon height has no setting of its own; it reads and writes TopBannerHeight.
    ''' </summary>
    Public Property IconHeight As Integer
        Get
            Return TopBannerHeight
        End Get
        Set(value As Integer)
            TopBannerHeight = value
        End Set
    End Property

    Public Property IconVisible As Boolean
        Get
            Return Wizard.IconBox.Visible
        End Get
        Set(value As Boolean)
            Wizard.IconBox.Visible = value
        End Set
    End Property

    Public Property TitleString As String
        Get
            Return Wizard.Title.Text
        End Get
        Set(value As String)
            Wizard.Title.Text = value
        End Set
    End Property

    Public Property TitleFont As Font
        Get
            Return Wizard.Title.Font
        End Get
        Set(value As Font)
            Wizard.Title.Font = value
        End Set
    End Property

    Public Property TitleHeight As Integer
        Get
            Return TopBannerHeight
        End Get
        Set(value As Integer)
            TopBannerHeight = value
        End Set
    End Property

    Public Property TitleWidth As Integer
        Get
            Return Wizard.Title.Width
        End Get
        Set(value As Integer)
            ' Same difference approach as TopBannerWidth, measured against the title label's
            ' current width.
            Wizard.Width += (value - Wizard.Title.Width)
        End Set
    End Property

    Public Property TitleAlignement As ContentAlignment
        Get
            Return Wizard.Title.TextAlign
        End Get
        Set(value As ContentAlignment)
            Wizard.Title.TextAlign = value
        End Set
    End Property

    Public Property LeftBannerWidth As Integer
        Get
            Return Wizard.ImageBox.Width
        End Get
        Set(value As Integer)
            ' The new form width is computed before ImageBox.Width is assigned, because the
            ' difference must use the old box width; e.g. box 150, form 600 and value 200 give a
            ' form width of 650.
            Dim NewWidth As Integer = Wizard.Width + (value - Wizard.ImageBox.Width)
            Wizard.ImageBox.Width = value
            Wizard.Width = NewWidth
        End Set
    End Property

    Public Property LeftBannerHeight As Integer
        Get
            Return Wizard.ImageBox.Height
        End Get
        Set(value As Integer)
            Wizard.Height += (value - Wizard.ImageBox.Height)
        End Set
    End Property

    Public Property LeftBannerImage As Image
        Get
            Return Wizard.ImageBox.BackgroundImage
        End Get
        Set(value As Image)
            Wizard.ImageBox.BackgroundImage = value
        End Set
    End Property

    Public Property LeftBannerImageLayout As ImageLayout
        Get
            Return Wizard.ImageBox.BackgroundImageLayout
        End Get
        Set(value As ImageLayout)
            Wizard.ImageBox.BackgroundImageLayout = value
        End Set
    End Property

    Public Property LeftBannerVisible As Boolean
        Get
            Return Wizard.ImageBox.Visible
        End Get
        Set(value As Boolean)
            Wizard.ImageBox.Visible = value
        End Set
    End Property
    Public Property LeftBannerBackColor As Color
        Get
            Return Wizard.ImageBox.BackColor
        End Get
        Set(value As Color)
            Wizard.ImageBox.BackColor = value
        End Set
    End Property

    Public Property ContentWidth As Integer
        Get
            Return Wizard.ContentPanel.Width
        End Get
        Set(value As Integer)
            Wizard.Width += (value - Wizard.ContentPanel.Width)
        End Set
    End Property

    Public Property ContentHeight As Integer
        Get
            Return Wizard.ContentPanel.Height
        End Get
        Set(value As Integer)
            Wizard.Height += (value - Wizard.ContentPanel.Height)
        End Set
    End Property

    Public Property WizardSize As Size
        Get
            Return Wizard.Size
        End Get
        Set(value As Size)
            Wizard.Size = value
        End Set
    End Property

    Public Property WizardTitle As String
        Get
            Return Wizard.Text
        End Get
        Set(value As String)
            Wizard.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Default property, so wizard(i) returns the page at index i; an index outside the list throws
    ''' from the list itself.
    ''' </summary>
    Default Public ReadOnly Property Page(ByVal Index As Integer) As WizardPage
        Get
            Return Paginas(Index)
        End Get
    End Property

    Public ReadOnly Property PageCount As Integer
        Get
            Return Paginas.Count
        End Get
    End Property

    Public ReadOnly Property CurrentPage As WizardPage
        Get
            If Actual < 0 Then Return Nothing

            Return Paginas(Actual)
        End Get
    End Property

    Public Sub AddPage(ByVal Form As WizardPage)
        ' Pages can only be added while the form is not visible; Wizard_Shown reparents the pages
        ' that are in the list when the form appears.
        If Wizard.Visible Then Throw New SystemException("No se puede agregar una nueva página al Wizard cuando ya se ha mostrado al usuario!")

        Paginas.Add(Form)
    End Sub

    Public Sub InsertPage(ByVal Index As Integer, ByVal Form As WizardPage)
        If Wizard.Visible Then Throw New SystemException("No se puede agregar una nueva página al Wizard cuando ya se ha mostrado al usuario!")

        Paginas.Insert(Index, Form)
    End Sub

    Public Sub RemovePage(ByVal Form As WizardPage)
        If Wizard.Visible Then Throw New SystemException("No se puede eliminar una página del Wizard cuando ya se ha mostrado al usuario!")

        Paginas.Remove(Form)
    End Sub

    Public Sub RemovePage(ByVal Index As Integer)
        If Wizard.Visible Then Throw New SystemException("No se puede eliminar una página del Wizard cuando ya se ha mostrado al usuario!")

        Paginas.RemoveAt(Index)
    End Sub

    Public Sub ClearForms()
        If Wizard.Visible Then Throw New SystemException("No se puede limpiar la lista de páginas cuando ya se ha mostrado el asistente al usuario!")

        Paginas.Clear()
    End Sub

    Public Function IndexOf(Form As WizardPage) As Integer
        Return Paginas.IndexOf(Form)
    End Function

    Public Sub MoveNextPage()
        ' On the last page the move becomes a finish attempt, so one command can drive both cases.
        If Actual + 1 >= Paginas.Count Then
            FinalizeWizard()
            Return
        End If

        ' The current page can refuse to be left by setting Cancel in OnValidatePage; this check
        ' runs before QueryNextPage is raised.
        Dim ce As New System.ComponentModel.CancelEventArgs()
        CurrentPage.OnValidatePage(ce)
        If ce.Cancel Then Return

        Dim PageChanging As New PageChangeEventArgs(Actual + 1)
        OnQueryNextPage(PageChanging)

        If PageChanging.Cancel Then Return

        ' The target page records the page it was reached from, and this is set before Show
        ' changes Actual; e.g. moving from index 1 to 2 sets page 2's LastPage to page 1.
        Page(PageChanging.NextPage).LastPage = CurrentPage

        Show(PageChanging.NextPage)
    End Sub

    Public Sub MovePreviousPage()
        ' Going back from the first page cancels the whole dialog and closes it with
        ' DialogResult.Cancel; no page validation runs on this path.
        If Actual <= 0 Then
            Wizard.DialogResult = DialogResult.Cancel
            Wizard.Close()
            Return
        End If

        ' Unlike the forward move, the previous move raises only QueryPreviousPage and does not
        ' ask the current page to validate.
        Dim PageChanging As New PageChangeEventArgs(Actual - 1)
        OnQueryPreviousPage(PageChanging)
        If PageChanging.Cancel Then Return

        Show(PageChanging.NextPage)
    End Sub

    Public Sub FinalizeWizard()
        ' Finishing needs the current page to validate and then QueryFinalize handlers to agree;
        ' either one can cancel and leave the dialog open on that page.
        Dim ce As New System.ComponentModel.CancelEventArgs()
        CurrentPage.OnValidatePage(ce)
        If ce.Cancel Then Return

        Dim fe As New System.ComponentModel.CancelEventArgs()
        OnQueryFinalize(fe)
        If fe.Cancel Then Return

        ' Hiding the page and resetting Actual to -1 before closing leaves CurrentPage as Nothing
        ' once the dialog returns OK.
        CurrentPage.Hide()
        Actual = -1

        Wizard.DialogResult = DialogResult.OK
        Wizard.Close()
    End Sub

    Public Function ShowDialog() As DialogResult
        ' Throws if the form is already visible, so the dialog cannot be opened twice; page
        ' placement happens in Wizard_Shown, not here.
        If Wizard.Visible Then Throw New SystemException("No se puede agregar una nueva página al Wizard cuando ya se ha mostrado al usuario!")

        Return Wizard.ShowDialog()
    End Function

    Private Sub Show(PageNumber As Integer)
        ' The previous page is hidden only when one is shown; on the first call from Wizard_Shown
        ' Actual is still -1.
        If Actual >= 0 Then CurrentPage.Hide()

        Actual = PageNumber

        ' Each page receives a reference to this wrapper as it is shown.
        CurrentPage.Wizard = Me
        CurrentPage.Show()

        ' Button states follow position: with 3 pages and Actual 2, CmdSiguiente is off and
        ' CmdFinalizar and CmdAnterior are on, so CmdFinalizar becomes the AcceptButton; at Actual
        ' 0, CmdSiguiente is on and becomes the AcceptButton.
        Wizard.CmdSiguiente.Enabled = Actual + 1 < Paginas.Count
        Wizard.CmdFinalizar.Enabled = Actual + 1 >= Paginas.Count
        Wizard.CmdAnterior.Enabled = Actual > 0

        If Wizard.CmdSiguiente.Enabled Then
            Wizard.AcceptButton = Wizard.CmdSiguiente
        ElseIf Wizard.CmdFinalizar.Enabled Then
            Wizard.AcceptButton = Wizard.CmdFinalizar
        End If
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of WizardPage) Implements IEnumerable(Of WizardPage).GetEnumerator
        Return Paginas.GetEnumerator()
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Paginas.GetEnumerator()
    End Function

    Private Sub Wizard_Shown(sender As Object, e As EventArgs) Handles Wizard.Shown
        For Each Pagina As WizardPage In Paginas
            ' Each page is reparented into ContentPanel through native calls, and its window style
            ' is replaced. It is then moved to the panel origin and sized to the content width
            ' less 5 pixels by the full content height, and hidden until Show selects it.
            NativeMethods.NativeMethods.SetParent(Pagina.Handle, Wizard.ContentPanel.Handle)

            NativeMethods.NativeMethods.SetWindowLong(Pagina.Handle, -16, &H50000040)
            NativeMethods.NativeMethods.MoveWindow(Pagina.Handle, 0, 0, ContentWidth - 5, ContentHeight, True)

            Pagina.Hide()
        Next

        ' The first page is shown only after every page has been placed in the panel.
        Me.Show(0)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Pages are disposed first, then the form; the flag is set even when disposing is
                ' False, so a second call does nothing.
                For Each Item As IDisposable In Paginas
                    Item.Dispose()
                Next

                Wizard.Dispose()
            End If

        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    Public ReadOnly Property IsDisposed() As Boolean
        Get
            Return disposedValue
        End Get
    End Property
#End Region

    Public Function ShowMessage(MessageName As String, ByVal ParamArray Extensions() As String) As DialogResult
        ' All three lookups require a default language and build their key from the runtime type's
        ' full name, so a subclass gets its own keys; e.g. MessageName "Saved" becomes FullName &
        ' ".Messages.Saved".
        If Language.Language.DefaultLanguage Is Nothing Then Throw New Exception("No ha definido el lenguaje por defecto!")

        Return Language.Language.DefaultLanguage.ShowMessage(Me,
                        Me.GetType().FullName & ".Messages." & MessageName, Extensions)
    End Function

    Public Function GetMessageText(MessageName As String, ByVal ParamArray Extensions() As String) As String
        If Language.Language.DefaultLanguage Is Nothing Then Throw New Exception("No ha definido el lenguaje por defecto!")
        Return Language.Language.DefaultLanguage.GetString(Me.GetType().FullName & ".Messages." & MessageName, Extensions)
    End Function

    Public Function GetString(StringName As String, ByVal ParamArray Extensions() As String) As String
        If Language.Language.DefaultLanguage Is Nothing Then Throw New Exception("No ha definido el lenguaje por defecto!")
        ' String lookups use ".Strings." instead of ".Messages.", and only ShowMessage passes this
        ' wizard as the owner.
        Return Language.Language.DefaultLanguage.GetString(Me.GetType().FullName & ".Strings." & StringName, Extensions)
    End Function


End Class
End Namespace
