' Provides the design-time smart-tag panel for RadioBoxGroup. ActionLists builds two lists on
' first request: one with an item editor and the data field, the other with a docking switch.
' Panel properties read from the component and write changed values through SetProperty.
' SetProperty runs inside a designer transaction with change notifications, so undo and
' serialization record the change. ActionList also serves as the context and editor service that
' the Items collection editor needs when it is opened from the panel.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

Namespace WinForms
#Region "Designers"

    Friend Class RadioBoxGroupDesigner
        Inherits ControlDesigner

#Region "Fields"
        ''' <summary>
        ''' Nothing until ActionLists is first read, then reused.
        ''' </summary>
        Private m_actionLists As DesignerActionListCollection
#End Region

#Region "Properties"
        ' Lazy building on list so that VS doesn't have to do it just to load the designer
        Public Overrides ReadOnly Property ActionLists As DesignerActionListCollection
            Get
                If (m_actionLists Is Nothing) Then
                    BuildActionLists()
                End If

                Return m_actionLists
            End Get
        End Property
#End Region

#Region "Methods"
        Private Sub BuildActionLists()
            ' ActionList gets the component directly; PropertyList gets the designer and reads the
            ' component through it.
            m_actionLists = New DesignerActionListCollection From {
                New ActionList(Component),
                New PropertyList(Me)
            }
        End Sub
#End Region

#Region "Classes"

        'Implement the ActionList
        Private Class ActionList
            Inherits DesignerActionList
            Implements ITypeDescriptorContext, IWindowsFormsEditorService

            Private hostSvc As IDesignerHost
            Private compSvc As IComponentChangeService
            Private ItemsPD As PropertyDescriptor
            ''' <summary>
            ''' Services and the Items descriptor are cached here for the editor-context members;
            ''' the component must already be sited when the panel is built.
            ''' </summary>
            Public Sub New(Component As IComponent)
                MyBase.New(Component)
                ' Shortcut references for frequently used services
                Me.hostSvc = CType(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
                Me.compSvc = CType(Component.Site.GetService(GetType(IComponentChangeService)), _
                 IComponentChangeService)
                Me.ItemsPD = TypeDescriptor.GetProperties(Component)("Items")
            End Sub


            'Sets the specified property value and create a transaction in order 
            'to support Standard & Multiple Selection, Copy-Paste, Drag-Drop, Undo-Redo, etc..
            Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
                'Create a transaction in order to support Standard & Multiple Selection, Copy-Paste, Drag-Drop, Undo-Redo, etc..
                Dim host As IDesignerHost = CType(Me.Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
                Dim trs As DesignerTransaction = host.CreateTransaction(transactionName)

                Try
                    Dim propertyChangeSvc As IComponentChangeService = CType(Me.Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                    ' A property name not found on the component leaves pd Nothing; SetValue then
                    ' throws, and the Finally block cancels the transaction.
                    Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(Me.Component)(propertyName)
                    'Modify value of the specified property
                    propertyChangeSvc.OnComponentChanging(Me.Component, pd)
                    ' The changing notice must precede the write and the changed notice follow it
                    ' so undo captures the prior state; the old and new values are sent as
                    ' Nothing.
                    pd.SetValue(Me.Component, value)
                    propertyChangeSvc.OnComponentChanged(Me.Component, pd, Nothing, Nothing)
                    trs.Commit()
                    ' Clearing trs marks success, so Finally cancels only a transaction that never
                    ' reached Commit.
                    trs = Nothing
                Finally
                    'If something inside the try block throws an exception, 
                    'Cancel the transaction, in other funcions, 
                    'since the transaction was commit, cancel is ignored
                    If trs IsNot Nothing Then trs.Cancel()
                End Try
            End Sub

            Public Sub EditItems()
                Dim UITE As UITypeEditor = CType(ItemsPD.GetEditor(GetType(UITypeEditor)), UITypeEditor)
                ' The editor gets this object as both context and service provider, so its dialog
                ' and change notices come back through the members below; its return value is not
                ' stored, so changes persist only through the Items collection itself.
                UITE.EditValue(Me, Me, CType(Me.Component, RadioBoxGroup).Items)
            End Sub

            Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
                ' True also puts the editor command on the control's context menu; "DataField"
                ' binds by name to the property below.
                Return New DesignerActionItemCollection From {
            New DesignerActionMethodItem(Me, "EditItems", "Editar elementos...", True),
            New DesignerActionPropertyItem("DataField", "CampoAsociado")
    }
            End Function

            <TypeConverter(GetType(Pribeza.Data.FieldKeySelector))> _
                   Public Property [DataField]() As String
                Get
                    Return CType(Me.Component, RadioBoxGroup).DataBaseField
                End Get
                Set(ByVal value As String)
                    ' VB string comparison treats Nothing and "" as equal, so moving between them
                    ' writes nothing; choosing "Codigo" yields
                    ' "RadioBoxGroupCodigoDataFieldTransactionString" and stores the value in the
                    ' component's DataBaseField property.
                    If (value <> Me.DataField) Then
                        Dim TransactionText As String = "TextBoxNothingDataFieldTransactionString"
                        If (value IsNot Nothing) Then TransactionText = "RadioBoxGroup" & value & "DataFieldTransactionString"
                        Me.SetProperty("DataBaseField", TransactionText, value)
                    End If
                End Set
            End Property
            ''' <summary>
            ''' The ITypeDescriptorContext members from here on let the collection editor act as if
            ''' opened from the property grid; Container is the one the component is sited in.
            ''' </summary>
            ReadOnly Property Container() As IContainer Implements ITypeDescriptorContext.Container
                Get
                    Return Component.Site.Container
                End Get
            End Property

            ReadOnly Property Instance() As Object Implements ITypeDescriptorContext.Instance
                Get
                    Return Component
                End Get
            End Property

            Sub OnComponentChanged() Implements ITypeDescriptorContext.OnComponentChanged
                ' The same Items collection object is passed as both old and new value.
                Dim Valor As Object = CType(Component, Pribeza.WinForms.RadioBoxGroup).Items
                compSvc.OnComponentChanged(Component, ItemsPD, Valor, Valor)
            End Sub

            Function OnComponentChanging() As Boolean Implements ITypeDescriptorContext.OnComponentChanging
                compSvc.OnComponentChanging(Component, ItemsPD)
                ' Always allows the change.
                Return True
            End Function

            ReadOnly Property PropertyDescriptor() As PropertyDescriptor _
                     Implements ITypeDescriptorContext.PropertyDescriptor
                Get
                    Return ItemsPD
                End Get
            End Property

            Function GetService(ByVal serviceType As Type) As Object _
                     Implements ITypeDescriptorContext.GetService
                ' Requests for the editor service get this object, so ShowDialog below opens the
                ' editor's form modally; every other service comes from the designer host.
                If serviceType.Equals(GetType(IWindowsFormsEditorService)) Then
                    Return Me
                Else
                    Return hostSvc.GetService(serviceType)
                End If
            End Function

            Sub CloseDropDown() Implements IWindowsFormsEditorService.CloseDropDown
                Throw New NotImplementedException
            End Sub

            Sub DropDownControl(ByVal control As Control) Implements IWindowsFormsEditorService.DropDownControl
                Throw New NotImplementedException
            End Sub

            Function ShowDialog(ByVal dialog As Form) As DialogResult Implements IWindowsFormsEditorService.ShowDialog
                Return dialog.ShowDialog
            End Function

        End Class
        Private Class PropertyList
            Inherits DesignerActionList
            ''' <summary>
            ''' Designer that created this list; reads and writes go through its Component.
            ''' </summary>
            Private m_owner As RadioBoxGroupDesigner
            Public Sub New(ByVal owner As RadioBoxGroupDesigner)
                MyBase.New(owner.Component)
                Me.m_owner = owner
            End Sub

            Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
                ' Binds by name to the Boolean Dock property, so docking shows as a single on/off
                ' choice.
                Return New DesignerActionItemCollection From {
                    New DesignerActionPropertyItem("Dock", "Acoplar al contenedor Primario")
                }
            End Function

            Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
                'Create a transaction in order to support Standard & Multiple Selection, Copy-Paste, Drag-Drop, Undo-Redo, etc..
                Dim host As IDesignerHost = CType(Me.m_owner.Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
                Dim trs As DesignerTransaction = host.CreateTransaction(transactionName)

                Try
                    ' Same transaction sequence as ActionList.SetProperty, applied to the owner's
                    ' component.
                    Dim propertyChangeSvc As IComponentChangeService = CType(Me.m_owner.Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                    Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(Me.m_owner.Component)(propertyName)
                    'Modify value of the specified property
                    propertyChangeSvc.OnComponentChanging(Me.m_owner.Component, pd)
                    pd.SetValue(Me.m_owner.Component, value)
                    propertyChangeSvc.OnComponentChanged(Me.m_owner.Component, pd, Nothing, Nothing)
                    trs.Commit()
                    trs = Nothing
                Finally
                    'If something inside the try block throws an exception, 
                    'Cancel the transaction, in other funcions, 
                    'since the transaction was commit, cancel is ignored
                    If trs IsNot Nothing Then trs.Cancel()
                End Try
            End Sub

            Public Property Dock() As Boolean
                Get
                    ' True only for DockStyle.Fill; any other style, such as Top, reads False.
                    Return CType(Me.m_owner.Component, RadioBoxGroup).Dock = DockStyle.Fill
                End Get
                Set(ByVal value As Boolean)
                    ' Equal values return without opening a transaction.
                    If (value <> Me.Dock) Then
                        Dim TransactionText As String = String.Format("RadioBoxGroup{0}DockingTransactionString", CStr(IIf(value, "Enable", "Disable")))
                        ' Example: ticking the box on a control with Dock None opens
                        ' "RadioBoxGroupEnableDockingTransactionString" and writes Fill; unticking
                        ' always writes None.
                        Me.SetProperty("Dock", TransactionText, IIf(value, System.Windows.Forms.DockStyle.Fill, System.Windows.Forms.DockStyle.None))
                    End If
                End Set
            End Property
        End Class
#End Region

    End Class
#End Region
End Namespace
