' Gives DatePicker controls a fixed height in the designer and a smart-tag panel with a data-field
' list and a layout list holding Dock and ReadOnly. SelectionRules strips the vertical sizing
' handles from whatever the base designer allows. The panel lists are created once on first
' request and cached. Each panel property reads the DatePicker directly and, on a real change,
' writes the matching DatePicker property through its list's SetProperty, which wraps the write in
' a designer transaction and change notifications.
Imports System.Windows.Forms.Design, System.ComponentModel, System.ComponentModel.Design
Namespace WinForms
Friend Class DatePickerDesigner : Inherits Windows.Forms.Design.ControlDesigner
    ''' <summary>
    ''' Holds the two panel lists after the first ActionLists read; Nothing before that.
    ''' </summary>
    Private m_actionLists As DesignerActionListCollection

#Region "Propiedades Visuales"
    Public Overrides ReadOnly Property SelectionRules As SelectionRules
        Get
            ' And Not clears the top and bottom sizing flags of the base rules, so the height
            ' handles go away and only width can be dragged.
            Return MyBase.SelectionRules _
            And Not (SelectionRules.TopSizeable Or SelectionRules.BottomSizeable)
        End Get
    End Property


#End Region

#Region "Action Lists"

    Public Overrides ReadOnly Property ActionLists As DesignerActionListCollection
        Get
            If m_actionLists Is Nothing Then
                BuildActionLists()
            End If
            Return m_actionLists
        End Get
    End Property

    Private Sub BuildActionLists()
        m_actionLists = New DesignerActionListCollection From {
            New ActionList(Me.Component),
            New PropertyList(Me)
        }
    End Sub
    Private Class ActionList : Inherits DesignerActionList
        Private ReadOnly hostSvc As IDesignerHost
        Private ReadOnly compSvc As IComponentChangeService
        ''' <summary>
        ''' Requires a sited component; both service lookups go through Component.Site.
        ''' </summary>
        Public Sub New(ByVal Component As IComponent)
            MyBase.New(Component)
            hostSvc = CType(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
            compSvc = CType(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
        End Sub

        ''' <summary>
        ''' Sequence: open a named transaction, announce the change, set through the property
        ''' descriptor, announce completion, commit. Going through the descriptor and change
        ''' service, rather than assigning the control property, lets the designer host see the edit
        ''' as one step.
        ''' </summary>
        Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
            Dim Trans As DesignerTransaction = DirectCast(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost).CreateTransaction(transactionName)
            Try
                Dim compSvc As IComponentChangeService = DirectCast(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                Dim pdt As PropertyDescriptor = TypeDescriptor.GetProperties(Component)(propertyName)
                compSvc.OnComponentChanging(Component, pdt)
                pdt.SetValue(Component, value)
                compSvc.OnComponentChanged(Component, pdt, Nothing, Nothing)
                Trans.Commit()
                ' Nothing after commit tells the Finally block not to cancel; an exception
                ' anywhere above leaves Trans set, so the transaction is cancelled.
                Trans = Nothing
            Finally
                If Trans IsNot Nothing Then
                    Trans.Cancel()
                End If
            End Try
        End Sub
        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            Dim items As New DesignerActionItemCollection From {
                New DesignerActionPropertyItem("DataField", "CampoAsociado")
            }
            Return items
        End Function

        ''' <summary>
        ''' The panel uses the converter named in this attribute for the DataField item.
        ''' </summary>
        <TypeConverter(GetType(Data.FieldKeySelector))>
        Public Property DataField As String
            Get
                Return DirectCast(Component, DatePicker).DataBaseField
            End Get
            Set(ByVal value As String)
                ' Object.Equals tells Nothing from "", so changing between the two does open a
                ' transaction here.
                If Object.Equals(value, DataField) Then Return
                Dim TransactionString = "TextBoxNothingDataFieldTransactionString"
                If value IsNot Nothing Then
                    TransactionString = String.Concat("TextBox", value, "DataFieldTransactionString")
                End If
                SetProperty("DataBaseField", TransactionString, value)
            End Set
        End Property
    End Class
    Private Class PropertyList : Inherits DesignerActionList
        ''' <summary>
        ''' Designer that owns this list; SetProperty reaches the DatePicker through
        ''' m_owner.Component.
        ''' </summary>
        Private m_owner As DatePickerDesigner
        Public Sub New(owner As DatePickerDesigner)
            MyBase.New(owner.Component)
            m_owner = owner
        End Sub
        ''' <summary>
        ''' Dock and ReadOnly bind by name to the like-named properties of this list, which map onto
        ''' the DatePicker.
        ''' </summary>
        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            Dim items As New DesignerActionItemCollection From {
                New DesignerActionPropertyItem("Dock", "Acoplar al contenedor Primario"),
                New DesignerActionPropertyItem("ReadOnly", "Solo Lectura")
            }
            Return items
        End Function
        Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
            Dim Trans As DesignerTransaction = DirectCast(m_owner.Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost).CreateTransaction(transactionName)
            Try
                Dim compSvc As IComponentChangeService = DirectCast(m_owner.Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                Dim pdt As PropertyDescriptor = TypeDescriptor.GetProperties(m_owner.Component)(propertyName)
                compSvc.OnComponentChanging(m_owner.Component, pdt)
                pdt.SetValue(m_owner.Component, value)
                compSvc.OnComponentChanged(m_owner.Component, pdt, Nothing, Nothing)
                Trans.Commit()
                Trans = Nothing
            Finally
                If Trans IsNot Nothing Then
                    Trans.Cancel()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Brackets are needed because ReadOnly is a Visual Basic keyword; the panel item
        ''' "ReadOnly" still finds it by name.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return DirectCast(m_owner.Component, DatePicker).ReadOnly
            End Get
            Set(ByVal value As Boolean)
                ' Unchanged values return early, so no empty transaction is recorded.
                If value = Me.ReadOnly Then Return
                Dim TransactionString As String = String.Format("TextBox{0}ResizingTransactionString", IIf(value, "Enable", "Diable"))
                SetProperty("ReadOnly", TransactionString, value)
            End Set
        End Property
        Public Property Dock As Boolean
            Get
                ' True only for DockStyle.Fill; any other style, such as Left, reads False.
                Return DirectCast(m_owner.Component, DatePicker).Dock = Windows.Forms.DockStyle.Fill
            End Get
            Set(ByVal value As Boolean)
                If value = Me.Dock Then Return
                Dim TransactionString As String = String.Format("TextBox{0}DockingTransactionString", IIf(value, "Enable", "Diable"))
                ' IIf evaluates both branches and returns Object, so the chosen DockStyle reaches
                ' SetProperty boxed, matching its Object parameter.
                SetProperty("Dock", TransactionString, IIf(value, Windows.Forms.DockStyle.Fill, Windows.Forms.DockStyle.None))
            End Set
        End Property
    End Class
#End Region

End Class
End Namespace
