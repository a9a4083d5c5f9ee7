' Adds a smart-tag panel to CheckBox controls at design time, with one list for the bound data
' field and one for filling the parent container. The designer builds both lists together on the
' first ActionLists read. The panel then reads and writes properties of those list objects, by the
' names given in GetSortedActionItems. Each setter skips unchanged values, builds a transaction
' label, and calls its list's SetProperty, which writes the real CheckBox property inside a
' designer transaction.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Namespace WinForms
Friend Class CheckBoxDesigner : Inherits Windows.Forms.Design.ControlDesigner
    ''' <summary>
    ''' Cached action lists; Nothing until ActionLists is first read, then the same two list objects
    ''' are returned for the life of this designer.
    ''' </summary>
    Private m_actionLists As DesignerActionListCollection


#Region "Propiedades Visuales"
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
#End Region
    Private Class ActionList : Inherits DesignerActionList
        Private hostSvc As IDesignerHost
        Private compSvc As IComponentChangeService
        Private ItemsPD As PropertyDescriptor

        Public Sub New(ByVal Component As IComponent)
            MyBase.New(Component)
            ' Both service lookups go through Component.Site, so the component must already be
            ' sited when the panel asks for its lists.
            hostSvc = CType(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
            compSvc = CType(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
            ' The descriptor indexer yields Nothing when the component reports no property of this
            ' name; no error is raised here.
            ItemsPD = TypeDescriptor.GetProperties(Component)("Items")
        End Sub

        Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
            Dim Trans As DesignerTransaction = DirectCast(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost).CreateTransaction(transactionName)
            Try
                Dim compSvc As IComponentChangeService = DirectCast(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                ' propertyName must name a property that TypeDescriptor reports for the CheckBox,
                ' since the descriptor it returns is used directly on the next lines.
                Dim pdt As PropertyDescriptor = TypeDescriptor.GetProperties(Component)(propertyName)
                compSvc.OnComponentChanging(Component, pdt)
                pdt.SetValue(Component, value)
                compSvc.OnComponentChanged(Component, pdt, Nothing, Nothing)
                Trans.Commit()
                ' Clearing Trans marks success; if any earlier step throws, Trans is still set and
                ' the Finally block cancels the transaction.
                Trans = Nothing
            Finally
                If Trans IsNot Nothing Then
                    Trans.Cancel()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Item names must match property names on this list class, not on the CheckBox: the panel
        ''' binds "DataField" to the DataField property below, which in turn writes DataBaseField.
        ''' </summary>
        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            Dim items As New DesignerActionItemCollection From {
                New DesignerActionPropertyItem("DataField", "Campo Asociado")
            }

            Return items
        End Function
        <TypeConverter(GetType(Data.FieldKeySelector))>
        Public Property DataField As String
            Get
                Return DirectCast(Me.Component, CheckBox).DataBaseField
            End Get
            Set(ByVal value As String)
                ' VB string = treats Nothing and "" as equal, so switching between those two
                ' counts as no change and opens no transaction.
                If value = DataField Then Return
                Dim TransactionString = "CheckBoxNothingDataFieldTransactionString"
                If value IsNot Nothing Then
                    ' For value "Code" the label becomes "CheckBoxCodeDataFieldTransactionString";
                    ' Nothing keeps the fixed label above.
                    TransactionString = String.Concat("CheckBox", value, "DataFieldTransactionString")
                End If
                SetProperty("DataBaseField", TransactionString, value)
            End Set
        End Property
    End Class
    Private Class PropertyList : Inherits DesignerActionList
        ''' <summary>
        ''' Owning designer; its Component is the control every property of this list reads and
        ''' writes.
        ''' </summary>
        Private m_owner As CheckBoxDesigner
        Public Sub New(owner As CheckBoxDesigner)
            MyBase.New(owner.Component)
            m_owner = owner
        End Sub
        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            Dim items As New DesignerActionItemCollection From {
                New DesignerActionPropertyItem("Dock", "Acoplar al contenedor Primario")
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
        Public Property Dock As Boolean
            Get
                ' Only DockStyle.Fill reads as True, so a CheckBox docked Top shows unchecked on
                ' the panel.
                Return DirectCast(m_owner.Component, CheckBox).Dock = Windows.Forms.DockStyle.Fill
            End Get
            Set(ByVal value As Boolean)
                ' Because any non-Fill style reads as False, unchecking while docked Top returns
                ' here and leaves Top in place; checking replaces any style with Fill, and
                ' unchecking from Fill writes None.
                If value = Me.Dock Then Return
                Dim TransactionString As String = String.Format("CheckBox{0}DockingTransactionString", IIf(value, "Enable", "Disable"))
                SetProperty("Dock", TransactionString, IIf(value, Windows.Forms.DockStyle.Fill, Windows.Forms.DockStyle.None))
            End Set
        End Property
    End Class
End Class
End Namespace
