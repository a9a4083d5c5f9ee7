' Hosts a date picker as a ToolStrip item that the designer offers only for StatusStrip. The item
' forwards the picker's date value, read-only state and selection clearing. It re-raises the
' picker's DateValueChanged event as its own DateChanged event.
Namespace Components
<System.Windows.Forms.Design.ToolStripItemDesignerAvailability(System.Windows.Forms.Design.ToolStripItemDesignerAvailability.StatusStrip)> _
Public Class NumericTextBoxMenuItem
    Inherits ToolStripControlHost

    Private WithEvents DatePicker As Pribeza.WinForms.DatePicker
    Public Sub New()
        ' The picker is created required and out of the tab order before it is passed to the
        ' ToolStripControlHost base.
        MyBase.New(New Pribeza.WinForms.DatePicker() With {.IsRequired = True, .TabStop = False})
        ' Storing the hosted control in the WithEvents field is what connects the Handles clause
        ' on DatePicker_DateValueChanged.
        DatePicker = MyBase.Control
    End Sub

    Public Event DateChanged(ByVal sender As Object, ByVal e As EventArgs)

    Protected Overridable Sub OnDateChanged(ByVal e As EventArgs)
        RaiseEvent DateChanged(Me, e)
    End Sub

    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Public Property DateValue() As Date?
        Get
            Return DatePicker.DateValue
        End Get
        Set(ByVal value As Date?)
            DatePicker.DateValue = value
        End Set
    End Property

    Public Property [ReadOnly]() As Boolean
        Get
            ' Once the picker is disposed, ReadOnly reports True and assignments are ignored, so
            ' the picker is never touched after disposal.
            If DatePicker.IsDisposed Then Return True
            Return DatePicker.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            If Not DatePicker.IsDisposed Then
                DatePicker.ReadOnly = value
            End If
        End Set
    End Property

    Public Sub ClearSelection()
        DatePicker.SelectionLength = 0
    End Sub

    Private Sub DatePicker_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DatePicker.DateValueChanged
        OnDateChanged(e)
    End Sub

    ''' <summary>
    ''' Text keeps the base behaviour and is only hidden from the property grid.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    <ComponentModel.ReadOnly(True)> _
    Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
        End Set
    End Property
End Class
End Namespace
