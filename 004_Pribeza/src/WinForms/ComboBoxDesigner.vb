' Supplies the design-time smart-tag panel for the combo box. ActionLists builds two
' DesignerActionList objects on first request: one offers an item editor plus data-binding and
' appearance properties, the other a docking switch. Each panel property reads straight from the
' designed component. When the value differs, the property writes it back through SetProperty,
' which wraps the write in a designer transaction and raises change notifications so undo and
' serialization see it. ActionList also serves as the type-descriptor context and editor service
' for the Items collection editor, so that editor can run from the panel instead of from the
' property grid.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Windows.Forms.Design
Imports Pribeza.WinForms

Namespace WinForms
#Region "Designers"

    ''' <summary>
    ''' Attached designer for the combo box; its only addition to the standard control designer is
    ''' the ActionLists override.
    ''' </summary>
    Friend Class ComboBoxDesigner
        Inherits System.Windows.Forms.Design.ControlDesigner

#Region "Fields"
        ''' <summary>
        ''' Cached action lists; Nothing until ActionLists is first read, then the same collection
        ''' is returned for the life of the designer.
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
            ' Both lists act on the same component: ActionList receives it directly, while
            ' PropertyList receives the designer and reaches the component through it.
            m_actionLists = New DesignerActionListCollection From {
                New ActionList(Component),
                New PropertyList(Me)
            }
        End Sub
#End Region

#Region "Classes"


        'Implement the ActionList
        Private Class PropertyList
            Inherits DesignerActionList
            ''' <summary>
            ''' Designer that created this list; every read and write goes through its Component.
            ''' </summary>
            Private m_owner As ComboBoxDesigner

            Public Sub New(ByVal owner As ComboBoxDesigner)
                MyBase.New(owner.Component)
                Me.m_owner = owner
            End Sub

            ''' <summary>
            ''' The single item binds by name to the Boolean Dock property below, so the panel
            ''' offers an on/off choice instead of the full DockStyle list.
            ''' </summary>
            Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
                Return New DesignerActionItemCollection From {
                    New DesignerActionPropertyItem("Dock", "Acoplar al contenedor Primario")
                }
            End Function

            ''' <summary>
            ''' Write path for the properties of this list; the component must be sited in a
            ''' designer host, because both services are fetched from its Site on every call.
            ''' </summary>
            Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
                'Create a transaction in order to support Standard & Multiple Selection, Copy-Paste, Drag-Drop, Undo-Redo, etc..
                Dim host As IDesignerHost = CType(Me.m_owner.Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
                Dim trs As DesignerTransaction = host.CreateTransaction(transactionName)

                Try
                    Dim propertyChangeSvc As IComponentChangeService = CType(Me.m_owner.Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                    ' The name is looked up at run time; an unknown name leaves pd Nothing,
                    ' SetValue then throws, and the Finally block cancels the open transaction.
                    Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(Me.m_owner.Component)(propertyName)
                    'Modify value of the specified property
                    propertyChangeSvc.OnComponentChanging(Me.m_owner.Component, pd)
                    ' The changing notice must come before SetValue and the changed notice after
                    ' it so undo can capture the prior state; the old and new values are passed as
                    ' Nothing.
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

            ''' <summary>
            ''' Presents docking as on/off: True only when Dock is Fill, so a combo box docked Top
            ''' reads False.
            ''' </summary>
            Public Property Dock() As Boolean
                Get
                    Return CType(Me.m_owner.Component, ComboBox).Dock = DockStyle.Fill
                End Get
                Set(ByVal value As Boolean)
                    If (value <> Me.Dock) Then
                        Dim TransactionText As String = String.Format("ComboBox{0}DockingTransactionString", CStr(IIf(value, "Enable", "Disable")))
                        ' Example: ticking the box on a control with Dock None opens
                        ' "ComboBoxEnableDockingTransactionString" and writes DockStyle.Fill;
                        ' unticking always writes None, never whatever style the control had
                        ' before Fill.
                        Me.SetProperty("Dock", TransactionText, IIf(value, System.Windows.Forms.DockStyle.Fill, System.Windows.Forms.DockStyle.None))
                    End If
                End Set
            End Property

        End Class

        'Implement the ActionList
        Private Class ActionList
            Inherits DesignerActionList
            Implements ITypeDescriptorContext, IWindowsFormsEditorService

            ''' <summary>
            ''' Services are cached once here for the editor-context members below; the component
            ''' must already be sited, or reading Site throws in the constructor.
            ''' </summary>
            Private hostSvc As IDesignerHost
            Private compSvc As IComponentChangeService
            ''' <summary>
            ''' Descriptor of the component's Items property; it is reported as the context's
            ''' PropertyDescriptor, names the member in change notices, and supplies the collection
            ''' editor.
            ''' </summary>
            Private ItemsPD As PropertyDescriptor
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
                    ' Same write sequence as PropertyList.SetProperty, applied through this list's
                    ' own Component; DataField passes "DataBaseField" here, so the component
                    ' property written can differ from the panel property's name.
                    Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(Me.Component)(propertyName)
                    'Modify value of the specified property
                    propertyChangeSvc.OnComponentChanging(Me.Component, pd)
                    pd.SetValue(Me.Component, value)
                    propertyChangeSvc.OnComponentChanged(Me.Component, pd, Nothing, Nothing)
                    trs.Commit()
                    trs = Nothing
                Finally
                    'If something inside the try block throws an exception, 
                    'Cancel the transaction, in other funcions, 
                    'since the transaction was commit, cancel is ignored
                    If trs IsNot Nothing Then trs.Cancel()
                End Try
            End Sub

            Public Sub EditValues()
                Dim UITE As UITypeEditor = CType(ItemsPD.GetEditor(GetType(UITypeEditor)), UITypeEditor)
                ' The editor receives this object as both context and service provider, so its
                ' dialog and change notices come back through the members at the end of this
                ' class; its return value is not assigned back, so edits persist only through the
                ' Items collection itself.
                UITE.EditValue(Me, Me, CType(Me.Component, ComboBox).Items)
            End Sub

            ''' <summary>
            ''' Passing True also adds the editor command as a verb on the control's context menu;
            ''' each property item binds by name to a property of this class, and the second string
            ''' is its panel label.
            ''' </summary>
            Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
                Return New DesignerActionItemCollection From {
                        New DesignerActionMethodItem(Me, "EditValues", "Editar lista de Valores...", True),
                        New DesignerActionPropertyItem("DataField", "Campo Asociado"),
                        New DesignerActionPropertyItem("ContentType", "Tipo de Datos"),
                        New DesignerActionPropertyItem("RelatedForm", "Formulario asociado"),
                        New DesignerActionPropertyItem("DropDownStyle", "Tipo de ComboBox"),
                        New DesignerActionPropertyItem("DrawMode", "Modo de Dibujo")
            }
            End Function
            Public Property [DrawMode]() As DrawMode
                Get
                    Return CType(Me.Component, ComboBox).DrawMode
                End Get
                Set(ByVal value As DrawMode)
                    If (value <> Me.DrawMode) Then
                        ' Example: choosing OwnerDrawFixed names the transaction
                        ' "ComboBoxOwnerDrawFixedDrawModeTransactionString"; DropDownStyle and
                        ' ContentType build their names the same way.
                        Dim TransactionText As String = String.Format("ComboBox{0}DrawModeTransactionString", value.ToString)
                        Me.SetProperty("DrawMode", TransactionText, value)
                    End If
                End Set
            End Property

            Public Property [DropDownStyle]() As System.Windows.Forms.ComboBoxStyle
                Get
                    Return CType(Me.Component, ComboBox).DropDownStyle
                End Get
                Set(ByVal value As System.Windows.Forms.ComboBoxStyle)
                    If (value <> Me.DropDownStyle) Then
                        Dim TransactionText As String = String.Format("ComboBox{0}DropDownStyleTransactionString", value.ToString)
                        Me.SetProperty("DropDownStyle", TransactionText, value)
                    End If
                End Set
            End Property

            Public Property [ContentType]() As DbContentType
                Get
                    Return CType(Me.Component, ComboBox).ContentType
                End Get
                Set(ByVal value As DbContentType)
                    If (value <> Me.ContentType) Then
                        Dim TransactionText As String = String.Format("ComboBox{0}ContentTypeTransactionString", value.ToString)
                        Me.SetProperty("ContentType", TransactionText, value)
                    End If
                End Set
            End Property
            <TypeConverter(GetType(Pribeza.Data.FieldKeySelector))> _
            Public Property [DataField]() As String
                Get
                    Return CType(Me.Component, ComboBox).DataBaseField
                End Get
                Set(ByVal value As String)
                    ' VB string comparison treats Nothing and "" as equal, so switching between
                    ' them writes nothing; choosing "Codigo" names the transaction
                    ' "ComboBoxCodigoDataFieldTransactionString" and stores the value in
                    ' DataBaseField.
                    If (value <> Me.DataField) Then
                        Dim TransactionText As String = "ComboBoxNothingDataFieldTransactionString"
                        If (value IsNot Nothing) Then TransactionText = "ComboBox" & value & "DataFieldTransactionString"
                        Me.SetProperty("DataBaseField", TransactionText, value)
                    End If
                End Set
            End Property

            <TypeConverter(GetType(Pribeza.Data.DataFormSelector))> _
            Public Property [RelatedForm]() As Type
                Get
                    Return CType(Me.Component, ComboBox).RelatedForm
                End Get
                Set(ByVal value As Type)
                    ' Object.Equals accepts Nothing on either side, so clearing the form or
                    ' setting it from Nothing compares without error; the transaction name embeds
                    ' the type's full name.
                    If (Not System.Object.Equals(value, Me.RelatedForm)) Then
                        Dim TransactionText As String = "ComboBoxNothingRelatedFormTransactionString"
                        If (value IsNot Nothing) Then TransactionText = "ComboBox" & value.ToString & "RelatedFormTransactionString"
                        Me.SetProperty("RelatedForm", TransactionText, value)
                    End If
                End Set
            End Property


            ''' <summary>
            ''' The members from here on implement ITypeDescriptorContext for the Items editor;
            ''' Container is the one the component is sited in.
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
                Dim Valor As Object = CType(Component, ComboBox).Items
                ' The same Items collection object is passed as both old and new value.
                compSvc.OnComponentChanged(Component, ItemsPD, Valor, Valor)
            End Sub

            Function OnComponentChanging() As Boolean Implements ITypeDescriptorContext.OnComponentChanging
                compSvc.OnComponentChanging(Component, ItemsPD)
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
                ' Returning itself for IWindowsFormsEditorService routes the editor's dialogs to
                ' ShowDialog below; every other service request goes to the designer host.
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

            ''' <summary>
            ''' Shows the editor's form modally and hands its result back to the editor.
            ''' </summary>
            Function ShowDialog(ByVal dialog As Form) As DialogResult Implements IWindowsFormsEditorService.ShowDialog
                Return dialog.ShowDialog
            End Function

        End Class
#End Region

    End Class
#End Region
End Namespace
