' A two-arrow spin control that steps a Decimal between MinValue and MaxValue by Increment and can
' be bound to a database field through IDbControl. OnLayout splits the client area into an upper
' and a lower half. The mouse handlers set the pressed state, call UpdateButtonState to work out
' hot and disabled states from the pointer and the limits, and then repaint. A click on an enabled
' half changes Value, whose setter clamps, relays out, raises ValueChanged and marks an enclosing
' DataForm as modified. Painting uses visual styles when they are available and classic scroll
' buttons otherwise.
Imports Pribeza.WinForms
Imports System.ComponentModel

Namespace BaseControls
<DefaultEvent("ValueChanged")> _
Public Class SpinButton
    Inherits Control
    Implements IDbControl

#Region " UI States "
    ''' <summary>
    ''' Drawing state of one arrow; Disabled is also used when one more step in that direction would
    ''' pass a limit.
    ''' </summary>
    Private Enum States As Byte
        Normal = 0
        Hot = 1
        Pressed = 2
        Disabled = 3
    End Enum
    ''' <summary>
    ''' State1 belongs to the up arrow (RC1, top half) and State2 to the down arrow (RC2, bottom
    ''' half).
    ''' </summary>
    Private State1 As States = States.Normal
    Private State2 As States = States.Normal
#End Region

#Region " In some Layout "
    Private RC1 As Rectangle
    Private RC2 As Rectangle
#End Region

    Public Sub New()
        MyBase.New()
        MyBase.TabStop = False ''It doesn't has in fact
        ' Not selectable and kept out of the tab order, so the control is not focused by clicking
        ' or tabbing.
        SetStyle(ControlStyles.Selectable, False)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        ' With StandardDoubleClick off, a quick second click still reaches OnMouseClick, so each
        ' click steps Value once.
        SetStyle(ControlStyles.StandardDoubleClick, False)
    End Sub

#Region " Mouse Events "
    ''' <summary>
    ''' Steps by Increment only inside an arrow that is not disabled; the Value setter then clamps
    ''' and reports the change.
    ''' </summary>
    Protected Overrides Sub OnMouseClick(ByVal e As System.Windows.Forms.MouseEventArgs)
        If RC1.Contains(e.Location) Then 'Pressed means mouse down, click, mouse up.
            If State1 <> States.Disabled Then Value += Increment
        ElseIf RC2.Contains(e.Location) Then
            If State2 <> States.Disabled Then Value -= Increment
        End If
        MyBase.OnMouseClick(e)
    End Sub

    ''' <summary>
    ''' Marks the arrow under the pointer as pressed before UpdateButtonState runs, which then
    ''' forces the other arrow back to Normal.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        If RC1.Contains(e.Location) Then
            State1 = States.Pressed
        ElseIf RC2.Contains(e.Location) Then
            State2 = States.Pressed
        End If
        UpdateButtonState(e.Location)
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>
    ''' Releasing anywhere clears both pressed states; hot or disabled states are then recomputed
    ''' from the release point.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        State1 = States.Normal
        State2 = States.Normal
        UpdateButtonState(e.Location)
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        UpdateButtonState(e.Location)
        Invalidate()
        MyBase.OnMouseMove(e)
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
        ' These events carry no location, so the screen pointer position is converted to client
        ' coordinates.
        UpdateButtonState(Me.PointToClient(MousePosition))
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
        UpdateButtonState(Me.PointToClient(MousePosition))
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

#End Region

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Visual-style renderers are used only when the user has themes on and the OS supports
        ' them; otherwise classic scroll buttons are drawn, where Hot looks the same as Normal.
        If VisualStyles.VisualStyleInformation.IsEnabledByUser AndAlso VisualStyles.VisualStyleInformation.IsSupportedByOS Then
            Dim R1 As VisualStyles.VisualStyleRenderer = Nothing
            Dim R2 As VisualStyles.VisualStyleRenderer = Nothing
            Select Case State1
                Case States.Normal
                    R1 = New VisualStyles.VisualStyleRenderer( _
                     VisualStyles.VisualStyleElement.Spin.Up.Normal)
                Case States.Hot
                    R1 = New VisualStyles.VisualStyleRenderer( _
                      VisualStyles.VisualStyleElement.Spin.Up.Hot)
                Case States.Pressed
                    R1 = New VisualStyles.VisualStyleRenderer( _
                      VisualStyles.VisualStyleElement.Spin.Up.Pressed)
                Case States.Disabled
                    R1 = New VisualStyles.VisualStyleRenderer( _
                      VisualStyles.VisualStyleElement.Spin.Up.Disabled)
            End Select
            Select Case State2
                Case States.Normal
                    R2 = New VisualStyles.VisualStyleRenderer( _
                      VisualStyles.VisualStyleElement.Spin.Down.Normal)
                Case States.Hot
                    R2 = New VisualStyles.VisualStyleRenderer( _
                      VisualStyles.VisualStyleElement.Spin.Down.Hot)
                Case States.Pressed
                    R2 = New VisualStyles.VisualStyleRenderer( _
                      VisualStyles.VisualStyleElement.Spin.Down.Pressed)
                Case States.Disabled
                    R2 = New VisualStyles.VisualStyleRenderer( _
                      VisualStyles.VisualStyleElement.Spin.Down.Disabled)
            End Select
            ' Each Select above covers every state, so R1 and R2 are always set before use.
            R1.DrawBackground(e.Graphics, RC1)
            R2.DrawBackground(e.Graphics, RC2)
        Else
            Select Case State1
                Case States.Normal, States.Hot
                    ControlPaint.DrawScrollButton(e.Graphics, RC1, ScrollButton.Up, ButtonState.Normal)
                Case States.Pressed
                    ControlPaint.DrawScrollButton(e.Graphics, RC1, ScrollButton.Up, ButtonState.Pushed)
                Case States.Disabled
                    ControlPaint.DrawScrollButton(e.Graphics, RC1, ScrollButton.Up, ButtonState.Inactive)
            End Select
            Select Case State2
                Case States.Normal, States.Hot
                    ControlPaint.DrawScrollButton(e.Graphics, RC2, ScrollButton.Down, ButtonState.Normal)
                Case States.Pressed
                    ControlPaint.DrawScrollButton(e.Graphics, RC2, ScrollButton.Down, ButtonState.Pushed)
                Case States.Disabled
                    ControlPaint.DrawScrollButton(e.Graphics, RC2, ScrollButton.Down, ButtonState.Inactive)
            End Select
        End If
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnLayout(ByVal levent As System.Windows.Forms.LayoutEventArgs)
        ' Each arrow gets half the height, rounded by CInt half to even: Height 20 gives two
        ' 10-pixel rows at Y 0 and Y 10, and Height 21 also gives rows of 10.
        Dim LH As Integer = CInt(Height / 2)
        RC1 = New Rectangle(0, 0, Width, LH)
        RC2 = New Rectangle(0, LH, Width, LH)
        ' Rechecks the states against the new rectangles; the property setters call PerformLayout,
        ' so limit and value changes reach this point too.
        UpdateButtonState(PointToClient(MousePosition))
        MyBase.OnLayout(levent)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        ' Enabling sets both arrows to Normal even at a limit; the limit check applies again on
        ' the next UpdateButtonState call from a mouse event or a layout.
        If Enabled Then
            State1 = States.Normal
            State2 = States.Normal
        Else
            State1 = States.Disabled
            State2 = States.Disabled
        End If
        MyBase.OnEnabledChanged(e)
    End Sub

#Region " ValueChanged Event "
    Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    Protected Overridable Sub OnValueChanged(ByVal e As EventArgs)
        RaiseEvent ValueChanged(Me, e)
    End Sub
#End Region

    ''' <summary>
    ''' Computes both arrow states from pointer location Lc and the limits. An arrow is disabled
    ''' when one more step would pass its limit: with MaxValue 100 and Increment 1, Value 99 keeps
    ''' the up arrow enabled because 100 is not above 100, while Value 100 disables it. Otherwise a
    ''' pressed arrow stays pressed, the other arrow is reset to Normal, and an idle arrow is Hot
    ''' only while Lc lies inside its rectangle.
    ''' </summary>
    Private Sub UpdateButtonState(ByVal Lc As Point)
        If Not Enabled Then
            State1 = States.Disabled
            State2 = States.Disabled
            Return
        End If
        If Value + Increment > MaxValue Then
            State1 = States.Disabled
        Else
            If State2 = States.Pressed Then
                State1 = States.Normal
            ElseIf State1 <> States.Pressed Then
                If RC1.Contains(Lc) Then
                    State1 = States.Hot
                Else
                    State1 = States.Normal
                End If
            End If
        End If
        If Value - Increment < MinValue Then
            State2 = States.Disabled
        Else
            If State1 = States.Pressed Then
                State2 = States.Normal
            ElseIf State2 <> States.Pressed Then
                If RC2.Contains(Lc) Then
                    State2 = States.Hot
                Else
                    State2 = States.Normal
                End If
            End If
        End If
    End Sub

#Region " Control Properties "
    <DefaultValue(0), Description("Indica el valor mínimo que admite el control"), Category("Comportamiento")> _
    Public Property MinValue As Decimal
        Get
            Return _MinValue
        End Get
        Set(ByVal Value As Decimal)
            ' MinValue may not exceed MaxValue, so when raising both above the defaults, set
            ' MaxValue first; the relayout refreshes the disabled arrows.
            If Value > _MaxValue Then Throw New ArgumentException("No puede indicar un valor mínimo superior al valor máximo")
            _MinValue = Value
            PerformLayout()
        End Set
    End Property
    Private _MinValue As Decimal = 0

    <DefaultValue(100), Description("Indica el valor máximo que admite el control"), Category("Comportamiento")> _
    Public Property MaxValue As Decimal
        Get
            Return _MaxValue
        End Get
        Set(ByVal Value As Decimal)
            ' Mirrors the MinValue check, so lowering both below the defaults requires setting
            ' MinValue first.
            If Value < _MinValue Then Throw New ArgumentException("No puede indicar un valor máximo inferior al valor mínimo")
            _MaxValue = Value
            PerformLayout()
        End Set
    End Property
    Private _MaxValue As Decimal = 100

    <DefaultValue(0), Description("Indica el valor actual del control"), Category("Comportamiento")> _
    Public Property Value() As Decimal
        Get
            Return _Value
        End Get
        Set(ByVal Value As Decimal)
            ' Out-of-range input is clamped rather than rejected; with the default limits, 150
            ' becomes 100. Nothing below runs when the clamped value equals the current one.
            If Value < _MinValue Then Value = _MinValue
            If Value > _MaxValue Then Value = _MaxValue
            If Value <> _Value Then
                _Value = Value
                ' The relayout recomputes which arrows are disabled at the new value before the
                ' repaint.
                PerformLayout()
                Invalidate()
                OnValueChanged(EventArgs.Empty)
                ' Only a form deriving from DataForm is flagged as modified; any other host form
                ' is left untouched.
                If FindForm() IsNot Nothing AndAlso GetType(DataForm).IsAssignableFrom(FindForm.GetType) Then
                    CType(FindForm(), DataForm).Modified = True
                End If
            End If
        End Set
    End Property
    Private _Value As Decimal = 5

    <DefaultValue(1), Description("Indica el incremento que se produce cuando el usuario pulsa una de las flechas del control o del teclado"), Category("Comportamiento")> _
    Public Property Increment() As Decimal
        Get
            Return _Increment
        End Get
        Set(ByVal Value As Decimal)
            ' Increment must lie between 0 and MaxValue minus MinValue, checked against the
            ' current limits: with limits 0 and 10, 11 is rejected and 10 accepted. Zero passes
            ' both checks, and clicks then leave Value unchanged.
            If Value > (_MaxValue - _MinValue) Then Throw New ArgumentException("El valor indicado para el incremento no permitiría el uso del control por exceder la distancia entre MaxValue y MinValue")
            If Value < 0 Then Throw New ArgumentException("El valor de increment debe ser positivo")
            _Increment = Value
            PerformLayout()
        End Set
    End Property
    Private _Increment As Decimal = 1
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)> _
        Private ReadOnly Property TabStop() As Boolean
        Get
            Return False
        End Get
    End Property

#End Region

#Region " IDbController "
    Public Sub ClearData() Implements Pribeza.WinForms.IDbControl.ClearData
        ' Assigns through the setter, so when MinValue is above 0 the value becomes MinValue.
        Value = 0
    End Sub

    Public Property DataBaseField() As String Implements Pribeza.WinForms.IDbControl.DataBaseField

    ''' <summary>
    ''' Reads return the Decimal Value; writes convert the object at run time with CTypeDynamic and
    ''' then go through the clamping setter.
    ''' </summary>
    Public Property DataBaseValue() As Object Implements Pribeza.WinForms.IDbControl.DataBaseValue
        Get
            Return Value
        End Get
        Set(ByVal Value As Object)
            Me.Value = CTypeDynamic(Of Decimal)(Value)
        End Set
    End Property
#End Region

End Class
End Namespace
