' Provides the design-time behaviour of a TextBox: vertical resize limits and two smart-tag
' panels. ActionList edits the data-binding settings and opens the RelatedFields collection
' editor, acting itself as that editor's type descriptor context and editor service; PropertyList
' toggles layout and behaviour flags. Each setter in both panels compares the new value with the
' current one and, when they differ, applies the change through SetProperty inside a named
' designer transaction with change notifications.
Imports Pribeza.Data
Imports System.Windows.Forms.Design
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design

Namespace WinForms
Friend Class TextBoxDesigner : Inherits ControlDesigner

    Private m_actionLists As DesignerActionListCollection

    ''' <summary>
    ''' A single-line text box keeps its height fixed in the designer, so only a Multiline box can
    ''' be resized from its top or bottom edge.
    ''' </summary>
    Public Overrides ReadOnly Property SelectionRules() As SelectionRules
        Get
            Dim rules As SelectionRules
            If CType(Me.Component, TextBox).Multiline Then
                rules = MyBase.SelectionRules
            Else
                ' And Not clears these flags, whether or not the base rules include them.
                rules = MyBase.SelectionRules And Not (SelectionRules.TopSizeable Or _
                    SelectionRules.BottomSizeable)
            End If

            Return rules
        End Get
    End Property

    Public Overrides ReadOnly Property ActionLists() As DesignerActionListCollection
        Get
            ' The two panels are created on the first request, and the same collection is returned
            ' after that.
            If m_actionLists Is Nothing Then BuildActionLists()
            Return m_actionLists
        End Get
    End Property

    Private Sub BuildActionLists()
        m_actionLists = New DesignerActionListCollection From {
            New ActionList(Component),
            New PropertyList(Me)}
    End Sub

    ''' <summary>
    ''' Passed to the RelatedFields UITypeEditor as both context and provider, so the editor's
    ''' service requests, dialogs and change notifications all come back through this class.
    ''' </summary>
    Private Class ActionList
        Inherits DesignerActionList
        Implements IWindowsFormsEditorService, ITypeDescriptorContext

        Private hostSvc As IDesignerHost
        Private compSvc As IComponentChangeService
        ''' <summary>
        ''' Cached descriptor of the RelatedFields property, used both to find its editor and to
        ''' report changes on it.
        ''' </summary>
        Private RelatedFieldsPD As PropertyDescriptor

        Public Sub New(ByVal Component As IComponent)
            MyBase.New(Component)

            hostSvc = CType(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
            compSvc = CType(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
            RelatedFieldsPD = TypeDescriptor.GetProperties(Component)("RelatedFields")
        End Sub

        Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
            ' Wraps the change in a designer transaction and raises the changing and changed
            ' notifications around it so the designer host records it; old and new values are
            ' passed as Nothing.
            Dim trans As DesignerTransaction = CType(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost).CreateTransaction(transactionName)
            Try
                Dim compChgService As IComponentChangeService = CType(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(Component)(propertyName)
                compChgService.OnComponentChanging(Component, pd)
                pd.SetValue(Component, value)
                compChgService.OnComponentChanged(Component, pd, Nothing, Nothing)
                trans.Commit()
                ' Clearing the reference after Commit means the Finally block calls Cancel only
                ' when an exception stopped the steps before Commit.
                trans = Nothing
            Finally
                If trans IsNot Nothing Then trans.Cancel()
            End Try
        End Sub

        Public Sub EditRelations()
            ' Opens the RelatedFields editor on the text box's current collection with this object
            ' as context and service provider; the editor's return value is discarded, so only
            ' changes made to that same collection instance take effect.
            CType(RelatedFieldsPD.GetEditor(GetType(UITypeEditor)), UITypeEditor).EditValue(Me, Me, CType(Component, TextBox).RelatedFields)
        End Sub

        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            ' Items are bound by member name and the method is invoked by reflection, so
            ' EditRelations and the listed properties must stay public under these names; True
            ' also adds the method to the designer's context menu.
            Return New DesignerActionItemCollection From {
                New DesignerActionMethodItem(Me, "EditRelations", "Editar Relaciones...", True),
                New DesignerActionPropertyItem("DataField", "CampoAsociado"),
                New DesignerActionPropertyItem("DataTable", "Base de datos asociada"),
                New DesignerActionPropertyItem("RelatedForm", "Formulario asociado")}
        End Function

        <TypeConverter(GetType(FieldKeySelector))>
        Public Property DataField() As String
            Get
                Return CType(Component, TextBox).DataBaseField
            End Get
            Set(ByVal Value As String)
                ' VB string comparison treats Nothing and "" as equal, so switching between them
                ' changes nothing; a new value such as Codigo gives the transaction name
                ' TextBoxCodigoDataFieldTransactionString.
                If Value <> DataField Then
                    Dim Transaction As String = "TextBoxNothingDataFieldTransactionString"
                    If Value IsNot Nothing Then Transaction = "TextBox" & Value & "DataFieldTransactionString"
                    SetProperty("DataBaseField", Transaction, Value)
                End If
            End Set
        End Property

        Public Property DataTable() As Data.DataTable
            Get
                Return CType(Component, TextBox).RelatedTable
            End Get
            Set(ByVal Value As Data.DataTable)
                ' Object.Equals handles Nothing on either side, so clearing a table that is
                ' already empty is skipped.
                If Not Object.Equals(Value, DataTable) Then
                    Dim Transaction As String = "TextBoxNothingDataTableTransactionString"
                    If Value IsNot Nothing Then Transaction = "TextBox" & Value.TableName & "DataTableTransactionString"
                    SetProperty("RelatedTable", Transaction, Value)
                End If
            End Set
        End Property

        <TypeConverter(GetType(DataFormSelector))>
        Public Property RelatedForm() As Type
            Get
                Return CType(Component, TextBox).RelatedForm
            End Get
            Set(ByVal Value As Type)
                If Not Object.Equals(Value, RelatedForm) Then
                    Dim Transaction As String = "TextBoxNothingRelatedFormTransactionString"
                    ' The transaction name embeds the type's full name returned by ToString.
                    If Value IsNot Nothing Then Transaction = "TextBox" & Value.ToString & "RelatedFormTransactionString"
                    SetProperty("RelatedForm", Transaction, Value)
                End If
            End Set
        End Property

        Public ReadOnly Property Container() As IContainer Implements ITypeDescriptorContext.Container
            Get
                Return Component.Site.Container
            End Get
        End Property

        Public ReadOnly Property Instance() As Object Implements ITypeDescriptorContext.Instance
            Get
                Return Component
            End Get
        End Property

        Public Sub OnComponentChanged() Implements ITypeDescriptorContext.OnComponentChanged
            Dim Relations As Object = CType(Component, TextBox).RelatedFields
            ' The RelatedFields collection is changed in place, so the same object is reported as
            ' both the old and the new value.
            compSvc.OnComponentChanged(Component, RelatedFieldsPD, Relations, Relations)
        End Sub

        Public Function OnComponentChanging() As Boolean Implements ITypeDescriptorContext.OnComponentChanging
            ' Always returns True, so editors are never told that the change was refused.
            compSvc.OnComponentChanging(Component, RelatedFieldsPD)
            Return True
        End Function

        Public ReadOnly Property PropertyDescriptor() As System.ComponentModel.PropertyDescriptor Implements ITypeDescriptorContext.PropertyDescriptor
            Get
                Return RelatedFieldsPD
            End Get
        End Property

        Public Function GetService(ByVal serviceType As Type) As Object Implements ITypeDescriptorContext.GetService
            ' Requests for the editor service return this object, so the editor's dialogs open
            ' through ShowDialog below; every other service comes from the designer host.
            If serviceType.Equals(GetType(IWindowsFormsEditorService)) Then
                Return Me
            Else
                Return hostSvc.GetService(serviceType)
            End If
        End Function

#Region "IWindowsFormsEditorService interface implementation"

        Public Sub CloseDropDown() Implements IWindowsFormsEditorService.CloseDropDown
            ' Only modal dialogs are supported; an editor that tries to show a drop-down gets
            ' NotSupportedException.
            Throw New System.NotSupportedException()
        End Sub

        Public Sub DropDownControl(ByVal control As Control) Implements IWindowsFormsEditorService.DropDownControl
            Throw New System.NotSupportedException()
        End Sub

        Public Function ShowDialog(ByVal dialog As Form) As DialogResult Implements IWindowsFormsEditorService.ShowDialog
            ' Shown with no explicit owner, so Windows Forms uses the currently active window as
            ' the owner.
            Return dialog.ShowDialog()
        End Function

#End Region

    End Class

    Private Class PropertyList
        Inherits DesignerActionList

        ''' <summary>
        ''' The designer that owns this panel; every change is applied to its component.
        ''' </summary>
        Private m_owner As TextBoxDesigner

        Public Sub New(ByVal owner As TextBoxDesigner)
            MyBase.New(owner.Component)
            m_owner = owner
        End Sub

        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            Return New DesignerActionItemCollection From {
                New DesignerActionPropertyItem("Dock", "Acoplar al contenedor Primario"),
                New DesignerActionPropertyItem("Multiline", "Multiples Lineas"),
                New DesignerActionPropertyItem("ReadOnly", "Solo Lectura"),
                New DesignerActionPropertyItem("Required", "Campo Requerido (Obligatorio)")}
        End Function

        ''' <summary>
        ''' Same transaction and notification steps as ActionList.SetProperty, applied to the
        ''' owner's component.
        ''' </summary>
        Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
            Dim dManager As IDesignerHost = CType(m_owner.Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
            Dim trans As DesignerTransaction = dManager.CreateTransaction(transactionName)
            Try
                Dim compChgService As IComponentChangeService = CType(m_owner.Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(m_owner.Component)(propertyName)
                compChgService.OnComponentChanging(m_owner.Component, pd)
                pd.SetValue(m_owner.Component, value)
                compChgService.OnComponentChanged(m_owner.Component, pd, Nothing, Nothing)
                trans.Commit()
                trans = Nothing
            Finally
                If trans IsNot Nothing Then trans.Cancel()
            End Try
        End Sub

        Public Property Required() As Boolean
            Get
                Return CType(m_owner.Component, TextBox).IsRequired
            End Get
            Set(ByVal Value As Boolean)
                If Value <> Required Then
                    ' The transaction name differs only by Enable or Disable; for example, setting
                    ' True gives TextBoxEnableRequiredTransactionString.
                    Dim Transaction As String = String.Format("TextBox{0}RequiredTransactionString", IIf(Value, "Enable", "Disable"))
                    SetProperty("IsRequired", Transaction, Value)
                End If
            End Set
        End Property

        Public Property Multiline() As Boolean
            Get
                Return CType(m_owner.Component, TextBox).Multiline
            End Get
            Set(ByVal Value As Boolean)
                If Value <> Multiline Then
                    Dim Transaction As String = String.Format("TextBox{0}SortingTransactionString", IIf(Value, "Enable", "Disable"))
                    SetProperty("Multiline", Transaction, Value)
                End If
            End Set
        End Property

        Public Property [ReadOnly]() As Boolean
            Get
                Return CType(m_owner.Component, TextBox).ReadOnly
            End Get
            Set(ByVal Value As Boolean)
                If Value <> [ReadOnly] Then
                    Dim Transaction As String = String.Format("TextBox{0}ResizingTransactionString", IIf(Value, "Enable", "Disable"))
                    SetProperty("ReadOnly", Transaction, Value)
                End If
            End Set
        End Property

        Public Property Dock() As Boolean
            Get
                ' Reads True only for DockStyle.Fill, so another dock such as Top reads False:
                ' ticking the box replaces it with Fill, while unticking it changes nothing.
                Return CType(m_owner.Component, TextBox).Dock = DockStyle.Fill
            End Get
            Set(ByVal Value As Boolean)
                If Value <> Dock Then
                    Dim Transaction As String = String.Format("TextBox{0}DockingTransactionString", IIf(Value, "Enable", "Disable"))
                    SetProperty("Dock", Transaction, IIf(Value, DockStyle.Fill, DockStyle.None))
                End If
            End Set
        End Property

    End Class

End Class
End Namespace
