' Supplies HourBox controls with a smart-tag panel of two lists: one for the data field, content
' type and related DatePicker, and one for Dock and whether the field is required. Both lists are
' built together on the first ActionLists read and kept. Each panel property reads the HourBox,
' returns early when the value is unchanged, and names a transaction after the new value. It then
' passes the write to its list's SetProperty, which performs it through the property descriptor
' inside that transaction.
Imports System.ComponentModel, System.ComponentModel.Design
Imports Pribeza.WinForms.HourBox
Namespace WinForms
Friend Class HourBoxDesigner : Inherits Windows.Forms.Design.ControlDesigner
    ''' <summary>
    ''' Cached lists; filled by BuildActionLists on first access.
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
        ''' <summary>
        ''' Descriptor for a property called "Items"; Nothing when the HourBox reports no property
        ''' of that name.
        ''' </summary>
        Private ItemsPD As PropertyDescriptor

        ''' <summary>
        ''' Both service lookups go through Component.Site, so the component must be sited when the
        ''' panel builds its lists.
        ''' </summary>
        Public Sub New(ByVal Component As IComponent)
            MyBase.New(Component)
            hostSvc = CType(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
            compSvc = CType(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
            ItemsPD = TypeDescriptor.GetProperties(Component)("Items")
        End Sub

        ''' <summary>
        ''' Wraps one named property write in a transaction. The descriptor is looked up by
        ''' propertyName on each call, so the name must match what TypeDescriptor reports for the
        ''' HourBox.
        ''' </summary>
        Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
            Dim Trans As DesignerTransaction = DirectCast(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost).CreateTransaction(transactionName)
            Try
                ' This local hides the compSvc field for the rest of the method.
                Dim compSvc As IComponentChangeService = DirectCast(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                Dim pdt As PropertyDescriptor = TypeDescriptor.GetProperties(Component)(propertyName)
                compSvc.OnComponentChanging(Component, pdt)
                pdt.SetValue(Component, value)
                compSvc.OnComponentChanged(Component, pdt, Nothing, Nothing)
                Trans.Commit()
                ' Reaching here means the write and both notices succeeded; clearing Trans keeps
                ' the Finally block from cancelling the committed transaction.
                Trans = Nothing
            Finally
                If Trans IsNot Nothing Then
                    Trans.Cancel()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Order here is the order of items on the panel; each name binds to a property of this
        ''' list.
        ''' </summary>
        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            Dim items As New DesignerActionItemCollection From {
                New DesignerActionPropertyItem("DataField", "Campo Asociado"),
                New DesignerActionPropertyItem("ContentType", "Tipo de Datos"),
                New DesignerActionPropertyItem("RelatedDatePicker", "Campo de Fecha")
            }
            Return items
        End Function
        Public Property ContentType As HourBoxContentType
            Get
                Return DirectCast(Me.Component, HourBox).ContentType
            End Get
            Set(ByVal value As HourBoxContentType)
                If value = ContentType Then Return
                ' The enum member name goes into the label, so a member named X gives
                ' "HourBoxXContentTypeTransactionString".
                Dim TransactionName As String = String.Format("HourBox{0}ContentTypeTransactionString", value.ToString)
                SetProperty("ContentType", TransactionName, value)
            End Set
        End Property

        <TypeConverter(GetType(Data.FieldKeySelector))> _
        Public Property DataField As String
            Get
                Return DirectCast(Me.Component, HourBox).DataBaseField
            End Get
            Set(ByVal value As String)
                ' String = in VB equates Nothing with "", so moving between those two is ignored.
                If value = DataField Then Return
                Dim TransactionString = "HourBoxNothingDataFieldTransactionString"
                If value IsNot Nothing Then
                    TransactionString = String.Concat("HourBox", value, "DataFieldTransactionString")
                End If
                SetProperty("DataBaseField", TransactionString, value)
            End Set
        End Property
        Public Property RelatedDatePicker As DatePicker
            Get
                Return DirectCast(Me.Component, HourBox).RelatedDatePicker
            End Get
            Set(ByVal value As DatePicker)
                ' Shared Object.Equals handles Nothing on either side without throwing and returns
                ' True when both are Nothing.
                If Object.Equals(value, RelatedDatePicker) Then Exit Property
                Dim TransactionString = "HourBoxNothingRelatedDatePickerTransactionString"
                If value IsNot Nothing Then
                    ' value.ToString is the chosen control's own text form, so the label varies
                    ' with the DatePicker picked.
                    TransactionString = String.Concat("HourBox", value.ToString, "RelatedDatePickerTransactionString")
                End If
                SetProperty("RelatedDatePicker", TransactionString, value)
            End Set
        End Property
    End Class
    Private Class PropertyList : Inherits DesignerActionList
        ''' <summary>
        ''' Owning designer; every read and write in this list goes through m_owner.Component.
        ''' </summary>
        Private m_owner As HourBoxDesigner
        Public Sub New(owner As HourBoxDesigner)
            MyBase.New(owner.Component)
            m_owner = owner
        End Sub
        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            Dim items As New DesignerActionItemCollection From {
                New DesignerActionPropertyItem("Dock", "Acoplar al contenedor Primario"),
                New DesignerActionPropertyItem("Required", "Campo Requerido (Obligatorio)")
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
                Return DirectCast(m_owner.Component, HourBox).Dock = Windows.Forms.DockStyle.Fill
            End Get
            Set(ByVal value As Boolean)
                ' Setting False while docked Top reads as already False and returns, so Top is
                ' kept; setting True replaces any style with Fill.
                If value = Me.Dock Then Return
                Dim TransactionString As String = String.Format("HourBox{0}DockingTransactionString", IIf(value, "Enable", "Disable"))
                SetProperty("Dock", TransactionString, IIf(value, Windows.Forms.DockStyle.Fill, Windows.Forms.DockStyle.None))
            End Set
        End Property
        ''' <summary>
        ''' The panel name Required is surfaced here for the HourBox property IsRequired.
        ''' </summary>
        Public Property Required As Boolean
            Get
                Return DirectCast(m_owner.Component, HourBox).IsRequired
            End Get
            Set(ByVal value As Boolean)
                If value = Me.Required Then Return
                Dim TransactionString As String = String.Format("HourBox{0}RequiredTransactionString", IIf(value, "Enable", "Disable"))
                ' The component property written is IsRequired, not the panel's Required name.
                SetProperty("IsRequired", TransactionString, value)
            End Set
        End Property
    End Class
End Class
End Namespace
