' Turns a TextBox into an editor for a nullable decimal that lives only in the control's text.
' Value parses that text, rounds it to Decimals and clamps it to MinValue..MaxValue; the Value
' setter, OnEnter and OnLeave write it back, with group separators only while the control lacks
' focus. Keystrokes and WM_PASTE messages are filtered so only digits, one decimal separator and a
' leading sign get in. Each text change goes through OnTextChanged, which compares the new Value
' with LastValue and, on a change, recolours the box, marks an owning DataForm as modified and
' raises ValueChanged. The control implements IDbControl through DataBaseField, DataBaseValue and
' ClearData.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Imports System.Drawing.Design
Imports System.Drawing

Namespace WinForms

''' <summary>
''' Sustituye al control TextBxox de Windows Forms, con el fin de agregar nuevass funcionalidades
''' </summary>
''' <remarks>Version 1.13.0 - Adaptado a la nueva arquitectira del control</remarks>
<Description("Sustituye al control TextBxox de Windows Forms, con el fin de agregar nuevass funcionalidades")>
<DesignerAttribute(GetType(NumericTextBoxDesigner))>
<DefaultEvent("ValueChanged")>
Public Class NumericTextBox
    Inherits TextBox
    Implements IDbControl

#Region "Overrides of the base class"

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Event TextChanged()
    ''' <summary>
    ''' Se produce cuando cambia el texto del cuadro de texto.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' El evento se expone como NO NAVEGABLE, e internamente se proyecta el evento del valor
    ''' </remarks>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Protected Overrides Sub OnTextChanged(e As EventArgs)
        ' The base handler runs first; the check below works on the value parsed from the new
        ' text, so reformatting that keeps the same number raises nothing. For example, with 2
        ' decimals, "3.456" and "3.457" both read as 3.46.
        MyBase.OnTextChanged(e)
        If Not DesignMode Then
            ' A lifted comparison with Nothing on either side gives Nothing, and GetValueOrDefault
            ' turns that into False, so a move to or from null always counts as a change.
            If Not (Value = LastValue).GetValueOrDefault() Then
                LastValue = Value
                SetColor()
                If Not String.IsNullOrEmpty(DataBaseField) Then
                    Dim F As Form = FindForm()
                    If F IsNot Nothing Then
                        ' Only controls bound to a field mark the form as modified, and only when
                        ' Tools.FindType accepts the form as a DataForm.
                        If Tools.FindType(F, GetType(DataForm)) Then DirectCast(F, DataForm).Modified = True
                    End If
                End If
                ' Runs after LastValue and the colours are updated, so handlers see the control
                ' already in its new state.
                OnValueChanged(EventArgs.Empty)
            End If
        End If
    End Sub


    <Description("Se produce cuando cambia el valor numérico del campo")>
    Public Event ValueChanged(sender As Object, e As EventArgs)

    Protected Overridable Sub OnValueChanged(e As EventArgs)
        RaiseEvent ValueChanged(Me, e)
    End Sub


    Protected Overrides Sub OnLeave(e As EventArgs)
        If Value.HasValue Then
            ' Leaving reformats with digit grouping (the last FormatNumber argument). In an en-US
            ' culture, 1234.5 with 2 decimals becomes "1,234.50". Because the number is unchanged,
            ' the text change raises no ValueChanged.
            MyBase.Text = FormatNumber(Value, Decimales, TriState.True, TriState.False, TriState.True)
        Else
            MyBase.Text = String.Empty
        End If
        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Sub OnEnter(e As EventArgs)
        If Value.HasValue Then
            ' Entering drops the group separators so the user edits plain digits: "1,234.50"
            ' becomes "1234.50".
            MyBase.Text = FormatNumber(Value, Decimales, TriState.True, TriState.False, TriState.False)
        Else
            MyBase.Text = String.Empty
        End If
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        ' Focused is already true during GotFocus, so SetColor picks the focus background.
        ' Selecting all lets the first keystroke replace the whole number.
        SetColor()
        SelectAll()
        MyBase.OnGotFocus(e)
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
        ' Focused is false by now, so SetColor falls back to the normal or read-only background.
        SetColor()
        MyBase.OnLostFocus(e)
    End Sub

    Protected Overrides Sub OnValidating(e As CancelEventArgs)
        ' Validar returns True, so validation is never cancelled here.
        e.Cancel = Not Validar()
        MyBase.OnValidating(e)
    End Sub

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If Not e.Handled Then
            ' Controlar los evento derivados de la pulsación de las teclas de cursor
            If e.KeyCode = Keys.Down Then
                ' Marking the key handled keeps the base TextBox from treating the arrow as caret
                ' movement.
                e.Handled = True
                e.SuppressKeyPress = True
                If Not Me.ReadOnly Then
                    ' The value steps down by 1 while it stays above MinValue and otherwise lands
                    ' on it. With MinValue 0, 0.5 becomes 0 rather than -0.5. A null value also
                    ' jumps straight to MinValue.
                    If Value IsNot Nothing AndAlso Value - 1 > Minimo Then
                        Value = Value - 1
                    Else
                        Value = Minimo
                    End If
                End If
            ElseIf e.KeyCode = Keys.Up Then
                e.Handled = True
                e.SuppressKeyPress = True
                If Not Me.ReadOnly Then
                    ' Mirrors the Down branch. With MaxValue 10, 9.5 becomes 10, and a null value
                    ' jumps to MaxValue.
                    If Value IsNot Nothing AndAlso Value + 1 < Maximo Then
                        Value = Value + 1
                    Else
                        Value = Maximo
                    End If
                End If
            ElseIf e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then
                e.Handled = True
                e.SuppressKeyPress = True
                ' Enter and Escape are swallowed and handed to GlobalProperties.MoveFocus, with a
                ' flag that is True only for Enter.
                GlobalProperties.MoveFocus(Me, e.KeyCode = Keys.Enter, True)
            End If
        End If
    End Sub

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If Not e.Handled Then
            Select Case Asc(e.KeyChar)
                ' These control characters fall through untouched so the base TextBox handles them
                ' itself.
                Case 3, 8, 22, 24, 25, 26   ' enviar los controles a la base
                Case Else
                    Select Case e.KeyChar
                        Case GlobalProperties.DecimalChar, "."
                            ' The separator is refused when the field has no decimals, when the
                            ' text already has a separator outside the selection (which would give
                            ' two), or when the caret sits at 0 with no selection while a sign
                            ' exists (the separator would land before the sign).
                            If Decimales = 0 OrElse
                                    (Text.Contains(GlobalProperties.DecimalChar) AndAlso Not SelectedText.Contains(GlobalProperties.DecimalChar)) OrElse
                                    (SelectionStart = 0 AndAlso SelectionLength = 0 AndAlso Text.Contains(GlobalProperties.NegativeChar)) Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                e.Handled = True
                            ElseIf e.KeyChar <> GlobalProperties.DecimalChar Then
                                ' A typed "." that is not the culture separator is swallowed and
                                ' replaced by sending the real separator. For example, where
                                ' DecimalChar is ",", "." inserts ",".
                                SendKeys.SendWait(GlobalProperties.DecimalChar)
                                e.Handled = True
                            End If
                        Case GlobalProperties.NegativeChar
                            ' The sign is refused when MinValue is not negative, when the text
                            ' already has one outside the selection, or when the caret is not at
                            ' position 0. A minus can therefore only be the first character.
                            If Minimo >= 0 OrElse
                               (Text.Contains(GlobalProperties.NegativeChar) AndAlso Not SelectedText.Contains(GlobalProperties.NegativeChar)) OrElse
                                    SelectionStart > 0 Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                e.Handled = True
                            End If
                        Case Else
                            ' Anything else that is not a digit is beeped and dropped, so letters,
                            ' spaces and group separators cannot be typed.
                            If Not Char.IsDigit(e.KeyChar) Then
                                My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                                e.Handled = True
                            End If
                    End Select
            End Select
        End If
    End Sub

    Protected Overrides Sub OnReadOnlyChanged(e As EventArgs)
        SetColor()
        MyBase.OnReadOnlyChanged(e)
    End Sub

    <DebuggerStepThrough>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' 0x302 - WM_PASTE
        If m.Msg = &H302 Then
            ' Setting the message number to 0 before calling the base means the TextBox never
            ' performs the paste.
            If Not ClipBoardHasValidNumber() Then
                ' The clipboard does not contain a number
                m.Msg = 0
            End If
        End If
        MyBase.WndProc(m)
    End Sub

    Private Function ClipBoardHasValidNumber() As Boolean
        ' Verificar aquí si el portapapeles tiene un número entero o no.
        Dim iData As IDataObject = Clipboard.GetDataObject()
        ' Clipboard content without a text format is refused outright.
        If Not iData.GetDataPresent(DataFormats.Text) Then
            Return False
        End If
        Dim ClipText As String = CStr(iData.GetData(DataFormats.Text))
        Dim ClipValue As Decimal
        If Not IsNumeric(ClipText) Then
            Return False
        ElseIf Not Decimal.TryParse(ClipText, ClipValue) OrElse ClipValue.ToString <> ClipText Then
            Return False
        ElseIf ClipText.Contains(GlobalProperties.DecimalChar) AndAlso
                Me.Text.Contains(GlobalProperties.DecimalChar) AndAlso Not SelectedText.Contains(GlobalProperties.DecimalChar) Then
            Return False
        ElseIf ClipText.Contains(GlobalProperties.NegativeChar) AndAlso
                Me.Text.Contains(GlobalProperties.NegativeChar) AndAlso Not SelectedText.Contains(GlobalProperties.NegativeChar) Then
            Return False
        ElseIf ClipText.Contains(GlobalProperties.NegativeChar) AndAlso SelectionStart <> 0 Then
            Return False
        Else
            Return True
        End If
    End Function


#End Region

    Public Sub New()
        ' Numbers are shown right-aligned by default.
        MyBase.TextAlign = HorizontalAlignment.Right
    End Sub

    ''' <summary>
    ''' Background colours for the normal, focused and read-only states, and text colours for values
    ''' inside or outside the recommended range. SetColor chooses among them.
    ''' </summary>
    Private ColorFondoNormal As Color = Color.FromKnownColor(KnownColor.Window)
    Private ColorFondoFoco As Color = Color.Azure
    Private ColorFondoSl As Color = Color.FromKnownColor(KnownColor.Info)
    Private ColorNormal As Color = Color.FromKnownColor(KnownColor.ControlText)
    Private ColorEspecial As Color = Color.FromKnownColor(KnownColor.ControlText)

    ''' <summary>
    ''' Minimo and Maximo are hard limits that every read and write of Value clamps to. MargenMinimo
    ''' and MargenMaximo only change the text colour.
    ''' </summary>
    Private Minimo As Decimal = 0D
    Private MargenMinimo As Decimal = 0D
    Private Maximo As Decimal = 1000000D
    Private MargenMaximo As Decimal = 1000000D
    ''' <summary>
    ''' Number of decimals used for rounding in Value and for formatting in OnEnter, OnLeave and the
    ''' Value setter.
    ''' </summary>
    Private Decimales As Byte = 2

    ''' <summary>
    ''' These Shadows members hide TextBox options from the designer and from code typed as
    ''' NumericTextBox. They return fixed values and have no setters.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property Multiline As Boolean
        Get
            Return False
        End Get
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Overrides Property Text As String
        Get
            ' Assignments to Text are discarded. Internal code writes MyBase.Text, and callers set
            ' the number through Value.
            Return MyBase.Text
        End Get
        Set(value As String)
        End Set
    End Property
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property AcceptsReturn As Boolean
        Get
            Return False
        End Get
    End Property
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property AcceptsTab As Boolean
        Get
            Return False
        End Get
    End Property
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property Scrollbars As Object
        Get
            Return Nothing
        End Get
    End Property
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property Usesystempasswordchar As Boolean
        Get
            Return False
        End Get
    End Property
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property PasswordChar As Char
        Get
        End Get
    End Property

    ' Modificado 15/01/2018
    <Description("Obtiene o establece un valor que indica si el cuadro de texto establecerá su tamaño automáticamente")>
    <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
    <DefaultValue(False)>
    <Category("Apariencia")>
    Public Shadows Property AutoSize As Boolean
        Get
            ' A pass-through to the base property, re-exposed with a default of False.
            Return MyBase.AutoSize
        End Get
        Set(value As Boolean)
            MyBase.AutoSize = value
        End Set
    End Property

    <Description("Indica el color de fondo del control cuando se marca como Solo Lectura")>
    <Category("Apariencia")>
    <DefaultValue(GetType(Color), "Info")>
    Public Overridable Property ReadOnlyBackColor As Color
        Get
            Return ColorFondoSl
        End Get
        Set(value As Color)
            ' Each colour setter only stores the colour and calls SetColor, which applies it
            ' according to the current state.
            ColorFondoSl = value
            SetColor()
        End Set
    End Property

    <Description("Indica el color de fondo del control cuando contiene el foco")>
    <Category("Apariencia")>
    <DefaultValue(GetType(Color), "Azure")>
    Public Overridable Property FocusedBackColor As Color
        Get
            Return ColorFondoFoco
        End Get
        Set(value As Color)
            ColorFondoFoco = value
            SetColor()
        End Set
    End Property

    <Description("Indica el color de fondo del control cuando no se encuentra seleccionado por el usuario")>
    <Category("Apariencia")>
    <DefaultValue(GetType(Color), "Window")>
    Public Overridable Shadows Property BackColor As Color
        Get
            ' Shadows the base BackColor: this stores the normal-state colour, and the colour
            ' actually painted is chosen by SetColor.
            Return ColorFondoNormal
        End Get
        Set(value As Color)
            ColorFondoNormal = value
            SetColor()
        End Set
    End Property

    <Description("Indica el color utilizado para dibujar texto en el control")>
    <Category("Apariencia")>
    <DefaultValue(GetType(Color), "ControlText")>
    Public Overridable Shadows Property ForeColor As Color
        Get
            ' Likewise stores the in-range text colour; SetColor applies it or ForeColorSpecial.
            Return ColorNormal
        End Get
        Set(value As Color)
            ColorNormal = value
            SetColor()
        End Set
    End Property

    <Description("Indica el color utilizado para dibujar texto en el control cuando el valor del campo excede los márgenes indicados por MaxRecommendedValue y MinRecommendedValue")>
    <Category("Comportamiento")>
    <DefaultValue(GetType(Color), "ControlText")>
    Public Overridable Overloads Property ForeColorSpecial As Color
        Get
            ' Applied when Value falls outside MinRecommendedValue..MaxRecommendedValue, as
            ' checked in SetColor.
            Return ColorEspecial
        End Get
        Set(value As Color)
            ColorEspecial = value
            SetColor()
        End Set
    End Property

    <Description("Indica el valor máximo del número que se puede insertar en el campo")>
    <Category("Comportamiento")>
    <DefaultValue(1000000)>
    Public Overridable Overloads Property Maxvalue As Decimal
        Get
            Return Maximo
        End Get
        Set(NewValue As Decimal)
            ' Clamps the current value before storing the new limit. A null Value compares as
            ' Nothing and skips the clamp.
            If Value > NewValue Then
                Me.Value = NewValue
            End If

            Maximo = NewValue
            ' Keeps Minimo <= Maximo by pulling the minimum down when the maximum drops below it.
            If Minimo > Maximo Then
                Minimo = Maximo
            End If
        End Set
    End Property

    <Description("Indica el valor máximo recomendable para este campo. Si el valor del campo excede este valor, el color del texto cambia a ForeColorSpecial.")>
    <Category("Comportamiento")>
    <DefaultValue(1000000)>
    Public Overridable Overloads Property MaxRecommendedValue As Decimal
        Get
            Return MargenMaximo
        End Get
        Set(value As Decimal)
            ' Changes only the colouring; the value is not clamped to this margin.
            MargenMaximo = value
            SetColor()
        End Set
    End Property

    <Description("Indica el valor mínimo recomendable para este campo. Si el valor del campo excede del valor mínimo el color es sustituido por ForeColorSpecial")>
    <Category("Comportamiento")>
    <DefaultValue(0)>
    Public Overridable Overloads Property MinRecommendedValue As Decimal
        Get
            Return MargenMinimo
        End Get
        Set(value As Decimal)
            MargenMinimo = value
            SetColor()
        End Set
    End Property

    <Description("Indica el valor mínimo del número que se puede insertar en el campo")>
    <Category("Comportamiento")>
    <DefaultValue(0)>
    Public Overridable Overloads Property MinValue As Decimal
        Get
            Return Minimo
        End Get
        Set(NewValue As Decimal)
            ' Symmetric to Maxvalue: clamps the current value, then raises Maximo if the new
            ' minimum exceeds it.
            If Value < NewValue Then
                Me.Value = NewValue
            End If
            Minimo = NewValue
            If Maximo < NewValue Then
                Maximo = NewValue
            End If
        End Set
    End Property

    <Description("Indica el número de decimales que se permitirá usar en este campo.")>
    <Category("Comportamiento")>
    <DefaultValue(2)>
    Public Overridable Property Decimals As Byte
        Get
            Return Decimales
        End Get
        Set(value As Byte)
            ' Only stores the count; the text is not reformatted until the next write. The next
            ' read rounds to even, so with Decimals 0, "2.5" reads as 2.
            Decimales = value
        End Set
    End Property

    ''' <summary>
    ''' Decides whether empty or non-numeric text reads as Nothing or as 0, which is then clamped to
    ''' MinValue.
    ''' </summary>
    <Description("Indica si el campo permitirá la introducción de valores nulos.")>
    <Category("Comportamiento")>
    <DefaultValue(False)>
    Public Overridable Property Nullable As Boolean

    <Description("Obtiene o establece el valor numérico del campo.")>
    <Category("Comportamiento")>
    <DefaultValue(0)>
    Public Overridable Property Value As Decimal?
        Get
            Dim P As String = MyBase.Text
            Dim Valor As Decimal
            ' Fills in a missing leading zero: "-.5" becomes "-0.5" and ".5" becomes "0.5", so
            ' IsNumeric and CDec accept them.
            If P.StartsWith(GlobalProperties.NegativeChar & GlobalProperties.DecimalChar) Then P = P.Replace(GlobalProperties.NegativeChar, GlobalProperties.NegativeChar & "0")
            If P.StartsWith(GlobalProperties.DecimalChar) Then P = "0" & P
            If P = String.Empty OrElse Not IsNumeric(P) Then
                If Nullable Then
                    Return Nothing
                Else
                    ' When not nullable, empty text reads as 0 and is then clamped. With MinValue
                    ' 5, an empty box reads as 5.
                    Valor = 0
                End If
            Else
                Try
                    ' Math.Round on a Decimal rounds half to even, so with 2 decimals "2.345"
                    ' reads as 2.34.
                    Valor = System.Math.Round(CDec(P), Decimales)
                Catch ex As OverflowException
                    If P.StartsWith(GlobalProperties.NegativeChar) Then
                        ' A number too large for Decimal reads as the limit on its side of zero.
                        Return Minimo
                    Else
                        Return Maximo
                    End If
                Catch ex As Exception
                    Valor = 0
                End Try
            End If
            ' Clamping on read means the returned value is always within MinValue..MaxValue, even
            ' if the text is not.
            If Valor < Minimo Then Valor = Minimo
            If Valor > Maximo Then Valor = Maximo
            Return Valor
        End Get
        Set(NewValue As Decimal?)
            If NewValue IsNot Nothing Then
                If NewValue > Maximo Then NewValue = Maximo
                If NewValue < Minimo Then NewValue = Minimo
                NewValue = System.Math.Round(NewValue.Value, Decimales)
                ' Group separators are added only when the control is unfocused, so a write during
                ' editing leaves plain digits. Writing MyBase.Text triggers OnTextChanged and, on
                ' a change, ValueChanged.
                MyBase.Text = FormatNumber(NewValue, Decimales, TriState.True, TriState.False, IIf(Focused, TriState.False, TriState.True))
            Else
                ' Nothing empties the box. If Nullable is False, the getter then reads that empty
                ' text as 0, clamped.
                MyBase.Text = String.Empty
            End If
        End Set
    End Property

#Region "Implementación de IDbControl"
    Private _DataBaseField As String = String.Empty
    <Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario.")>
    <Category("Data")>
    <TypeConverter(GetType(Pribeza.Data.FieldKeySelector))>
    Public Overridable Property DataBaseField As String Implements IDbControl.DataBaseField
        Get
            Return _DataBaseField
        End Get
        Set(value As String)
            ' An unchanged name exits early, whether both are Nothing or the strings are equal.
            If value Is Nothing AndAlso _DataBaseField Is Nothing OrElse (value IsNot Nothing AndAlso value.Equals(_DataBaseField)) Then Exit Property
            _DataBaseField = value
            ' Outside the designer, the name is only stored. At design time the decimal count is
            ' copied from the bound field, when one is found.
            If Not DesignMode OrElse value Is Nothing OrElse value = String.Empty Then Exit Property
            Dim F As Form = FindForm()
            If F Is Nothing Then Exit Property
            If Not Tools.FindType(F, GetType(DataForm)) Then Exit Property
            Dim DB As Data.DataTable = DirectCast(F, DataForm).DB
            If DB Is Nothing OrElse Not GetType(Data.DbFieldNumeric).IsAssignableFrom(DB.FieldCollection(value).GetType) Then Exit Property
            ' The field's Decimals is copied only when the field is a DbFieldNumeric (or derives
            ' from it).
            Decimales = DirectCast(DB.FieldCollection(value), Data.DbFieldNumeric).Decimals
        End Set
    End Property

    Public Overridable Property DataBaseValue As Object Implements IDbControl.DataBaseValue
        Get
            ' Boxes Value, so a null value reaches the data layer as Nothing.
            Return Value
        End Get
        Set(NewValue As Object)
            If NewValue Is Nothing Then
                Me.Value = Nothing
            Else
                ' Anything non-null goes through Convert.ToDecimal, so a non-numeric string throws
                ' FormatException. The result is then clamped and rounded by the Value setter.
                Me.Value = Convert.ToDecimal(NewValue)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The last value seen by OnTextChanged. It starts as Nothing, so the first text that parses to
    ''' a number always counts as a change.
    ''' </summary>
    Private LastValue As Decimal?
    Private Sub SetColor()
        MyBase.BackColor = Color.Black
        ' The background is chosen by priority: read-only first, then focus, then normal.
        If Me.ReadOnly Then
            MyBase.BackColor = ColorFondoSl
        Else
            If Focused Then
                MyBase.BackColor = ColorFondoFoco
            Else
                MyBase.BackColor = ColorFondoNormal
            End If
        End If
        ' With a null Value both comparisons give Nothing, so the normal colour is used. With the
        ' default margins 0..1000000, -1 would show in ForeColorSpecial.
        If Value > MargenMaximo OrElse Value < MargenMinimo Then
            MyBase.ForeColor = ColorEspecial
        Else
            MyBase.ForeColor = ColorNormal
        End If
    End Sub

#End Region

#Region "Implementación de IEditableObject"
    Public Function Validar() As Boolean
        Return True
    End Function
    Public Sub ClearData() Implements IDbControl.ClearData
        ' Clears to null when Nullable is True, otherwise to 0, which the setter clamps. With
        ' MinValue 10, this shows 10.00.
        Value = If(Nullable, Nothing, New Decimal?(0D))
    End Sub
#End Region

End Class
End Namespace
