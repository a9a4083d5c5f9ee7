' Shapes NumericTextBox design-time behaviour: the height cannot be dragged, and a smart-tag panel
' exposes the data field, decimal count, value limits, Dock, ReadOnly and Nullable. The two panel
' lists are created together on the first ActionLists read and cached in m_actionLists. Each panel
' property reads the NumericTextBox, skips unchanged values, builds a transaction label from the
' new value, and calls its list's SetProperty. That method writes the named property through its
' descriptor inside a designer transaction with changing and changed notices. The Decimals item
' goes through the DecimalConv enum, so the panel offers a fixed set of choices.
Imports System.ComponentModel, System.ComponentModel.Design
Namespace WinForms
Friend Class NumericTextBoxDesigner : Inherits Windows.Forms.Design.ControlDesigner
    ''' <summary>
    ''' Nothing until the first ActionLists read, then the same collection every time.
    ''' </summary>
    Private m_actionLists As DesignerActionListCollection


#Region "Propiedades Visuales"
    Public Overrides ReadOnly Property SelectionRules As Windows.Forms.Design.SelectionRules
        Get
            ' And Not clears the top and bottom sizing flags of the base rules; only the width
            ' stays adjustable.
            Return MyBase.SelectionRules _
        And Not (Windows.Forms.Design.SelectionRules.TopSizeable Or Windows.Forms.Design.SelectionRules.BottomSizeable)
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
        ''' Needs a sited component; Component.Site supplies both services.
        ''' </summary>
        Public Sub New(ByVal Component As IComponent)
            MyBase.New(Component)
            hostSvc = CType(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost)
            compSvc = CType(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
        End Sub
        ''' <summary>
        ''' propertyName is matched against the NumericTextBox's descriptors, so the name passed
        ''' must be one TypeDescriptor reports for the control.
        ''' </summary>
        Public Sub SetProperty(ByVal propertyName As String, ByVal transactionName As String, ByVal value As Object)
            Dim Trans As DesignerTransaction = DirectCast(Component.Site.GetService(GetType(IDesignerHost)), IDesignerHost).CreateTransaction(transactionName)
            Try
                Dim compSvc As IComponentChangeService = DirectCast(Component.Site.GetService(GetType(IComponentChangeService)), IComponentChangeService)
                Dim pdt As PropertyDescriptor = TypeDescriptor.GetProperties(Component)(propertyName)
                compSvc.OnComponentChanging(Component, pdt)
                ' The write goes through the descriptor between the two notices, so the designer
                ' host treats it as a tracked change of that property.
                pdt.SetValue(Component, value)
                compSvc.OnComponentChanged(Component, pdt, Nothing, Nothing)
                Trans.Commit()
                ' Only a completed commit clears Trans; any exception leaves it set and the
                ' Finally block cancels.
                Trans = Nothing
            Finally
                If Trans IsNot Nothing Then
                    Trans.Cancel()
                End If
            End Try
        End Sub
        ''' <summary>
        ''' Panel order follows this list; each item name must match a property of this ActionList
        ''' class.
        ''' </summary>
        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            Dim items As New DesignerActionItemCollection From {
                New DesignerActionPropertyItem("DataField", "CampoAsociado"),
                New DesignerActionPropertyItem("Decimals", "Decimales"),
                New DesignerActionPropertyItem("MaxValue", "Valor máximo"),
                New DesignerActionPropertyItem("MinValue", "Valor mínimo")
            }
            Return items
        End Function
        ''' <summary>
        ''' Byte-backed set of 0 to 10; the panel lists these member names as the choices for
        ''' Decimals.
        ''' </summary>
        Public Enum DecimalConv As Byte
            Zero = 0
            One = 1
            Twoo = 2
            Three = 3
            Four = 4
            Five = 5
            Six = 6
            Seven = 7
            Eight = 8
            Nine = 9
            Ten = 10
        End Enum
        Public Property Decimals As DecimalConv
            Get
                ' CType to an enum performs no range check, so a Decimals value outside 0 to 10
                ' comes back as a DecimalConv with no member name.
                Return CType(DirectCast(Component, NumericTextBox).Decimals, DecimalConv)
            End Get
            Set(ByVal value As DecimalConv)
                If value = Decimals Then Return
                ' Three gives "DecimalsThreeTransactionString", and the component receives Byte 3.
                Dim TransactionString As String = String.Concat("Decimals", value.ToString, "TransactionString")
                SetProperty("Decimals", TransactionString, CType(value, Byte))
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return DirectCast(Component, NumericTextBox).Maxvalue
            End Get
            Set(ByVal value As Decimal)
                ' Decimal = compares numerically, so 1.0 and 1.00 count as the same value and no
                ' transaction opens.
                If value = MaxValue Then Return
                ' Decimal.ToString uses the current culture, so 12.5 yields
                ' "NumericMax12.5TransactionString" or "NumericMax12,5TransactionString" depending
                ' on its decimal separator.
                Dim TransactionString As String = String.Concat("NumericMax", value.ToString, "TransactionString")
                SetProperty("Maxvalue", TransactionString, value)
            End Set
        End Property

        Public Property MinValue As Decimal
            Get
                Return DirectCast(Component, NumericTextBox).MinValue
            End Get
            Set(ByVal value As Decimal)
                ' Same pattern as MaxValue, with the NumericMin label and the "Minvalue"
                ' descriptor name.
                If value = MinValue Then Return
                Dim TransactionString As String = String.Concat("NumericMin", value.ToString, "TransactionString")
                SetProperty("Minvalue", TransactionString, value)
            End Set
        End Property

        <TypeConverter(GetType(Data.FieldKeySelector))>
        Public Property DataField As String
            Get
                Return DirectCast(Component, NumericTextBox).DataBaseField
            End Get
            Set(ByVal value As String)
                ' Object.Equals separates Nothing from "", so changing from one to the other is
                ' written.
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
        ''' Owning designer; reads and writes go through m_owner.Component.
        ''' </summary>
        Private m_owner As NumericTextBoxDesigner
        Public Sub New(owner As NumericTextBoxDesigner)
            MyBase.New(owner.Component)
            m_owner = owner
        End Sub
        Public Overrides Function GetSortedActionItems() As DesignerActionItemCollection
            Dim items As New DesignerActionItemCollection From {
                New DesignerActionPropertyItem("Dock", "Acoplar al contenedor Primario"),
                New DesignerActionPropertyItem("ReadOnly", "Solo Lectura"),
                New DesignerActionPropertyItem("Nullable", "Admite valores Nulos")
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
        ''' Bracketed because ReadOnly is a keyword; the panel item "ReadOnly" binds to it by name.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return DirectCast(m_owner.Component, NumericTextBox).ReadOnly
            End Get
            Set(ByVal value As Boolean)
                If value = Me.ReadOnly Then Return
                Dim TransactionString As String = String.Format("TextBox{0}ReadOnlingTransactionString", IIf(value, "Enable", "Diable"))
                SetProperty("ReadOnly", TransactionString, value)
            End Set
        End Property
        Public Property Dock As Boolean
            Get
                ' Only DockStyle.Fill counts as docked; with Dock set to Bottom the checkbox shows
                ' unchecked.
                Return DirectCast(m_owner.Component, NumericTextBox).Dock = Windows.Forms.DockStyle.Fill
            End Get
            Set(ByVal value As Boolean)
                If value = Me.Dock Then Return
                Dim TransactionString As String = String.Format("TextBox{0}DockingTransactionString", IIf(value, "Enable", "Diable"))
                ' True writes Fill and False writes None; IIf returns the choice as Object,
                ' matching SetProperty's parameter.
                SetProperty("Dock", TransactionString, IIf(value, Windows.Forms.DockStyle.Fill, Windows.Forms.DockStyle.None))
            End Set
        End Property
        Public Property Nullable As Boolean
            Get
                Return DirectCast(m_owner.Component, NumericTextBox).Nullable
            End Get
            Set(ByVal value As Boolean)
                ' Unchanged values return before a transaction is created.
                If value = Me.Nullable Then Return
                Dim TransactionString As String = String.Format("TextBox{0}NullableTransactionString", IIf(value, "Enable", "Diable"))
                SetProperty("Nullable", TransactionString, value)
            End Set
        End Property
    End Class
#End Region

End Class
End Namespace
