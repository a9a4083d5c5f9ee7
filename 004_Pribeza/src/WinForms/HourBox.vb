' Implements a text box for entering a time of day, edited as hhmm digits while focused and shown
' as hh:mm otherwise, and binds it to a database field. Every text change goes through Parse,
' which turns the text into a nullable TimeSpan kept in LastValue. TimeValue reads that field but
' writes only the base Text, so the new value reaches LastValue through OnTextChanged. Key,
' keypress and paste handling limit input to digits and arrow-key stepping, and OnValidating
' reports failures through ValidationFails. DataBaseValue converts between the time and the
' storage form chosen by ContentType, optionally combined with a RelatedDatePicker date.
Imports Pribeza.WinForms.Design
Imports System.ComponentModel
Imports System.ComponentModel.Design

Namespace WinForms
  <Description("Permite insertar horas en un cuadro de texto"), Designer(GetType(HourBoxDesigner)), DefaultEvent("ValueChanged")>
  Public Class HourBox : Inherits TextBox : Implements IDbControl

    ''' <summary>
    ''' Backing field for IsRequired, which OnValidating passes to Parse as its Obligatorio flag.
    ''' </summary>
    Private Obligatorio As Boolean = False
    ''' <summary>
    ''' These are the three backgrounds SetColor chooses among: normal, focused and read-only.
    ''' </summary>
    Private ColorFondoNormal As Color = Color.FromKnownColor(KnownColor.Window)
    Private ColorFondoFoco As Color = Color.Azure
    Private ColorFondoSl As Color = Color.FromKnownColor(KnownColor.Info)
    ''' <summary>
    ''' Holds the last parsed time, where Nothing means empty or unparsable text. It is updated only
    ''' in OnTextChanged, which exits early in design mode.
    ''' </summary>
    Private LastValue As TimeSpan? = Nothing

    ''' <summary>
    ''' These base events are hidden from the designer and editor because the control fixes the
    ''' matching settings.
    ''' </summary>
    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Event AcceptsTabChanged(ByVal sender As Object, ByVal e As EventArgs)
    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Event MultilineChanged(ByVal sender As Object, ByVal e As EventArgs)
    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Event TextChanged()

    <Description("Se produce cuando cambia el valor numérico del campo")>
    Public Event ValueChanged(sender As Object, e As EventArgs)

    Protected Overridable Sub OnValueChanged(e As EventArgs)
      RaiseEvent ValueChanged(Me, e)
    End Sub

    Public Event ValidationFails(sender As Object, e As ValidationFailsEventArgs)
    ''' <summary>
    ''' Genera el evento ValidationFails
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub OnValidationFails(e As ValidationFailsEventArgs)
      RaiseEvent ValidationFails(Me, e)
    End Sub

    ''' <summary>
    ''' The native length limit is set to 4 through MyBase, which is enough for the hhmm digits
    ''' typed while focused.
    ''' </summary>
    Public Sub New()
      MyBase.New()
      MyBase.Text = ""
      MyBase.MaxLength = 4
    End Sub

    ''' <summary>
    ''' Raises ValueChanged only when the parsed time differs from LastValue. For example, typing 1,
    ''' 12, 120 and 1200 gives events for 10:00 and 12:00 only, because 120 pads to 1200, which is
    ''' also 12:00.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(e As EventArgs)
      MyBase.OnTextChanged(e)
      If Me.DesignMode Then Exit Sub

      Dim Tiempo As TimeSpan? = Nothing

      ' Parses as not required, so empty text yields Nothing rather than a failure.
      Parse(MyBase.Text, False, Tiempo)
      If Not Object.Equals(Tiempo, Me.LastValue) Then
        Me.LastValue = Tiempo
        Me.OnValueChanged(EventArgs.Empty)

        ' Only controls bound to a field flag the owning form as modified, and the form must pass
        ' the Tools.FindType check for DataForm before the cast.
        If Not String.IsNullOrEmpty(Me.DataBaseField) Then
          Dim frm As Form = Me.FindForm
          If frm IsNot Nothing AndAlso Tools.FindType(frm, GetType(DataForm)) Then
            CType(frm, DataForm).Modified = True
          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' Removes the colon so the user edits raw hhmm digits, matching the focused format TimeValue
    ''' writes, and puts the caret at the end.
    ''' </summary>
    Protected Overrides Sub OnEnter(e As EventArgs)
      MyBase.Text = MyBase.Text.Replace(":", "")
      Me.SelectionStart = MyBase.Text.Length
      MyBase.OnEnter(e)
    End Sub

    ''' <summary>
    ''' Reformats to hh:mm only when the text parsed, so unparsable text stays as typed for the
    ''' Validating step that follows.
    ''' </summary>
    Protected Overrides Sub OnLeave(e As EventArgs)
      If Me.LastValue.HasValue Then
        MyBase.Text = Me.LastValue.Value.ToString("hh\:mm")
      End If
      MyBase.OnLeave(e)
    End Sub

    ''' <summary>
    ''' Applies the focused background and selects the whole text so that typing replaces it.
    ''' </summary>
    Protected Overrides Sub OnGotFocus(e As EventArgs)
      SetColor()
      SelectAll()
      MyBase.OnGotFocus(e)
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
      SetColor()
      MyBase.OnLostFocus(e)
    End Sub

    ''' <summary>
    ''' Without a parent form it returns before the base Validating handlers run.
    ''' </summary>
    Protected Overrides Sub OnValidating(e As CancelEventArgs)
      Dim Padre As Form = FindForm()
      If Padre Is Nothing Then Exit Sub

      ' Inside a DataForm, the empty-required check applies only when another control (compared by
      ' Name) is active or the form is saving. Otherwise an empty required box still fails at
      ' Parse below, but with reason TimeError instead of IsRequired.
      Dim OcurreEvento As Boolean = True
      If Tools.FindType(Padre, GetType(DataForm)) Then
        OcurreEvento = (Padre.ActiveControl Is Nothing OrElse Padre.ActiveControl.Name <> Name OrElse CType(Padre, DataForm).IsSaving)
      End If

      If MyBase.Text = String.Empty AndAlso IsRequired And OcurreEvento Then
        OnValidationFails(New ValidationFailsEventArgs(ValidationFailsReason.IsRequired))
        e.Cancel = True
        Exit Sub
      End If

      Dim reason As ValidationFailsReason
      ' Parse honours IsRequired here, so empty text passes when the field is optional. Any
      ' failure cancels validation, which keeps focus in the box.
      If Not Parse(MyBase.Text, IsRequired, Nothing, reason) Then
        OnValidationFails(New ValidationFailsEventArgs(reason))
        e.Cancel = True
        Exit Sub
      End If

      MyBase.OnValidating(e)
    End Sub

    ''' <summary>
    ''' Up and Down step by one minute and wrap around the day. Enter and Escape move focus through
    ''' GlobalProperties.MoveFocus, whose second argument is True only for Enter.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
      MyBase.OnKeyDown(e)

      If e.Handled Then Exit Sub

      Select Case e.KeyCode
        Case Keys.Up
          e.Handled = True
          e.SuppressKeyPress = True

          ' Starting at minus one minute makes an empty box step up to 00:00, and 23:59 or more
          ' wraps to 00:00.
          Dim Hora As New TimeSpan(0, -1, 0)
          If Me.TimeValue.HasValue Then
            Hora = Me.TimeValue.Value
          End If

          If Hora >= New TimeSpan(23, 59, 0) Then
            Me.TimeValue = (New TimeSpan(0, 0, 0))
          Else
            Me.TimeValue = (Hora.Add(New TimeSpan(0, 1, 0)))
          End If

          Me.SelectAll()
        Case Keys.Down
          e.Handled = True
          e.SuppressKeyPress = True

          ' Starting at 24:00 makes an empty box step down to 23:59, and 00:00 or less wraps to
          ' 23:59.
          Dim Hora As New TimeSpan(24, 0, 0)
          If Me.TimeValue.HasValue Then
            Hora = Me.TimeValue.Value
          End If

          If Hora <= New TimeSpan(0, 0, 0) Then
            Me.TimeValue = New TimeSpan(23, 59, 0)
          Else
            Me.TimeValue = (Hora.Add(New TimeSpan(0, -1, 0)))
          End If

          Me.SelectAll()
        Case Keys.Enter, Keys.Escape
          e.Handled = True
          e.SuppressKeyPress = True
          GlobalProperties.MoveFocus(Me, (e.KeyCode = Keys.Enter), True)
      End Select
    End Sub

    ''' <summary>
    ''' Lets through Backspace and the Ctrl+C, Ctrl+V, Ctrl+X, Ctrl+Y and Ctrl+Z control characters.
    ''' Any other non-digit beeps and is swallowed, so a colon cannot be typed.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
      MyBase.OnKeyPress(e)

      If e.Handled Then Exit Sub

      Select Case Asc(e.KeyChar)
        Case 3, 8, 22, 24, 25, 26
          Exit Sub
      End Select

      If Not Char.IsDigit(e.KeyChar) Then
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        e.Handled = True
      End If
    End Sub

    Protected Overrides Sub OnReadOnlyChanged(e As EventArgs)
      Me.SetColor()
      MyBase.OnReadOnlyChanged(e)
    End Sub


    <DebuggerStepThrough>
    Protected Overrides Sub WndProc(ByRef m As Message)
      ' Clearing the message number turns the paste into a no-op unless the clipboard text would
      ' give a valid time.
      If m.Msg = &H302 Then ' WM_PASTE
        If Not Me.ClipBoardHasValidNumber() Then
          m.Msg = &H0
        End If
      End If
      MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Reports 5, the length of hh:mm, and ignores assignments, leaving the native limit set in the
    ''' constructor unchanged.
    ''' </summary>
    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Overrides Property MaxLength As Integer
      Get
        Return 5
      End Get
      Set(value As Integer)

      End Set
    End Property

    ''' <summary>
    ''' The members below are shadowed or overridden with fixed values or empty bodies and hidden
    ''' from the designer, so callers see a single-line field.
    ''' </summary>
    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property Multiline As Boolean
      Get
        Return False
      End Get
    End Property

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property AcceptsReturn As Boolean
      Get
        Return False
      End Get
    End Property

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property AcceptsTab As Boolean
      Get
        Return False
      End Get
    End Property

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property Scrollbars As Object
      Get
        Return Nothing
      End Get
    End Property

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property Usesystempasswordchar As Boolean
      Get
        Return False
      End Get
    End Property

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows ReadOnly Property PasswordChar As Char
      Get
        Return Nothing
      End Get
    End Property

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Sub ScrollToCaret()

    End Sub

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Overrides Sub ResetText()

    End Sub

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Overrides Function GetLineFromCharIndex(index As Integer) As Integer
      Return 0
    End Function

    <Browsable(False)>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Overloads Sub AppendText()

    End Sub

    ''' <summary>
    ''' Each color setter calls SetColor, so a change shows at once if that state is currently
    ''' active.
    ''' </summary>
    <Description("Indica el color de fondo del control cuando se marca como Solo Lectura")>
    <DefaultValue(GetType(Color), "Info")>
    <Category("Apariencia")>
    Overridable Property ReadOnlyBackColor As Color
      Get
        Return ColorFondoSl
      End Get
      Set(value As Color)
        ColorFondoSl = value
        SetColor()
      End Set
    End Property

    <Description("Indica el color de fondo del control cuando contiene el foco")>
    <DefaultValue(GetType(Color), "Azure")>
    <Category("Apariencia")>
    Overridable Property FocusedBackColor As Color
      Get
        Return ColorFondoFoco
      End Get
      Set(value As Color)
        ColorFondoFoco = value
        SetColor()
      End Set
    End Property

    ''' <summary>
    ''' Overloads hides the base BackColor. This property stores only the normal color, and the
    ''' visible background is set on MyBase by SetColor.
    ''' </summary>
    <Description("Indica el color de fondo del control cuando no se encuentra seleccionado por el usuario")>
    <DefaultValue(GetType(Color), "Window")>
    <Category("Apariencia")>
    Overridable Overloads Property BackColor As Color
      Get
        Return ColorFondoNormal
      End Get
      Set(value As Color)
        ColorFondoNormal = value
        SetColor()
      End Set
    End Property

    ''' <summary>
    ''' The setter normalizes through Parse and TimeValue, so unparsable input such as ab clears the
    ''' box instead of being stored.
    ''' </summary>
    <Description("Indica la hora insertada dentro del textbox"), DefaultValue("")>
    Public Overrides Property [Text] As String
      Get
        Return MyBase.Text
      End Get
      Set(value As String)
        Dim Valor As TimeSpan? = Nothing

        Parse(value, False, Valor)

        Me.TimeValue = Valor
      End Set
    End Property

    <Category("Comportamiento"), Description("Define si el campo debe tener contenido obligatoriamente")>
    <DefaultValue(False)>
    Overridable Property IsRequired As Boolean
      Get
        Return Obligatorio
      End Get
      Set(value As Boolean)
        Obligatorio = value
      End Set
    End Property

    ''' <summary>
    ''' The getter returns LastValue, so a newly set time becomes visible only after OnTextChanged
    ''' has parsed the written text. The setter uses hhmm while focused and hh:mm otherwise,
    ''' matching OnEnter and OnLeave; for example, 9:05 becomes 0905 or 09:05.
    ''' </summary>
    <Browsable(False), [ReadOnly](True)>
    Property TimeValue As TimeSpan?
      Get
        Return Me.LastValue
      End Get
      Set(value As TimeSpan?)
        If Not value.HasValue Then
          MyBase.Text = String.Empty
          Exit Property
        End If

        If Me.Focused Then
          MyBase.Text = value.Value.ToString("hhmm")
        Else
          MyBase.Text = value.Value.ToString("hh\:mm")
        End If
      End Set
    End Property

    ''' <summary>
    ''' Returns Nothing when no time is set. Otherwise it adds the time to the related picker's date
    ''' when that has a value, and to today's date when it does not.
    ''' </summary>
    ReadOnly Property DateValue As Date?
      Get
        If Not Me.TimeValue.HasValue Then Return Nothing
        If Me.RelatedDatePicker IsNot Nothing AndAlso Me.RelatedDatePicker.DateValue.HasValue Then
          Return Me.RelatedDatePicker.DateValue.Value.Add(Me.TimeValue.Value)
        End If
        Return Today.Add(Me.TimeValue.Value)
      End Get
    End Property

    ''' <summary>
    ''' Read-only takes priority over focus, and focus over the normal color.
    ''' </summary>
    Private Sub SetColor()
      If [ReadOnly] Then
        MyBase.BackColor = ColorFondoSl
      ElseIf Focused Then
        MyBase.BackColor = ColorFondoFoco
      Else
        MyBase.BackColor = ColorFondoNormal
      End If
    End Sub

    ''' <summary>
    ''' This shared parser serves text changes, validation, the Text setter and paste checks. It
    ''' strips colons and right-pads to four characters with zeros, so 9 becomes 9000 and 123
    ''' becomes 1230 (12:30); the first two digits are hours and the rest minutes. On every failure
    ''' Time stays Nothing and Reason stays TimeError, and blank text succeeds only when not
    ''' required.
    ''' </summary>
    Friend Shared Function Parse(Text As String, Obligatorio As Boolean, ByRef Time As TimeSpan?, Optional ByRef Reason As ValidationFailsReason = ValidationFailsReason.None) As Boolean
      Time = Nothing
      Reason = ValidationFailsReason.TimeError

      If Text Is Nothing OrElse Text.Trim = "" Then
        If Not Obligatorio Then Return True

        Reason = ValidationFailsReason.TimeError
        Return False
      End If

      ' Text longer than four digits keeps the extra characters in the minutes part. For example,
      ' 12345 gives minutes 345, which does not fit a Byte and fails TryParse.
      Text = Text.Replace(":", "").PadRight(4, "0"c)

      For Each c As Char In Text
        If Not Char.IsDigit(c) Then Return False
      Next

      Dim horas As Byte = CByte(Text.Substring(0, 2))
      Dim minutos As Byte
      If Not Byte.TryParse(Text.Substring(2), minutos) Then Return False

      ' Hours are checked against 0 and 23, and minutes against 0 and 59, through Tools.Between.
      If Not Tools.Between(horas, 0, 23) Then Return False
      If Not Tools.Between(minutos, 0, 59) Then Return False

      Time = New TimeSpan(horas, minutos, 0)
      Reason = ValidationFailsReason.None

      Return True
    End Function

    ''' <summary>
    ''' Builds the text that would result from replacing the selection with the clipboard text. For
    ''' example, 12 with the caret at the end plus 30 gives 1230 (12:30). It accepts only numeric
    ''' clipboard text whose result has at most four characters and parses, and it rejects non-text
    ''' clipboard content.
    ''' </summary>
    Private Function ClipBoardHasValidNumber() As Boolean
      Dim dOb As IDataObject = Clipboard.GetDataObject()
      If dOb.GetDataPresent(DataFormats.Text) Then
        Dim VP As String = CStr(dOb.GetData(DataFormats.Text))

        If Not IsNumeric(VP) Then Return False

        VP = MyBase.Text.Substring(0, Me.SelectionStart) & VP & MyBase.Text.Substring(Me.SelectionStart + Me.SelectionLength)

        If VP.Length > 4 Then Return False

        Return Parse(VP, False, Nothing)
      End If
      Return False
    End Function

    ''' <summary>
    ''' Selects the storage form DataBaseValue uses, and any value outside its specific cases falls
    ''' to the hh:mm string form.
    ''' </summary>
    <Category("Data"), DefaultValue("String"), Description("Indica el tipo de datos que se almacena en la base de datos")>
    Public Property ContentType As HourBoxContentType

    ''' <summary>
    ''' Supplies the date part for DateValue and receives it when DataBaseValue is set in DateTime
    ''' mode.
    ''' </summary>
    <Category("Data"), Description("Indica el campo de fecha que se relaciona con este control de hora. Se usará este valor para determinar el valor que debe almacenarse en la base de datos.")>
    Public Property RelatedDatePicker As DatePicker


    <Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario."), Category("Datos"), TypeConverter(GetType(Data.FieldKeySelector))>
    Public Overridable Property DataBaseField As String Implements IDbControl.DataBaseField

    ''' <summary>
    ''' The getter returns Nothing for an empty box in every mode except the string form, which
    ''' returns an empty string. Minutes and Seconds are totals, so 01:30 gives 90 or 5400.
    ''' </summary>
    Public Overridable Property DataBaseValue As Object Implements IDbControl.DataBaseValue
      Get
        Select Case Me.ContentType
          Case HourBoxContentType.DateTime
            If Not Me.DateValue.HasValue Then Return Nothing
            Return Me.DateValue
          Case HourBoxContentType.TimeSpan
            If Not Me.TimeValue.HasValue Then Return Nothing
            Return Me.TimeValue
          Case HourBoxContentType.Minutes
            If Not Me.TimeValue.HasValue Then Return Nothing
            Return Me.TimeValue.Value.TotalMinutes
          Case HourBoxContentType.Seconds
            If Not Me.TimeValue.HasValue Then Return Nothing
            Return Me.TimeValue.Value.TotalSeconds
          Case Else
            If Not Me.TimeValue.HasValue Then Return String.Empty
            Return Me.TimeValue.Value.ToString("hh\:mm")
        End Select
      End Get
      Set(ByVal value As Object)
        ' Every branch writes through TimeValue, so LastValue, ValueChanged and the form's
        ' modified flag follow through OnTextChanged. In DateTime mode, a value that is not a Date
        ' clears both this box and the related picker.
        Select Case Me.ContentType
          Case HourBoxContentType.DateTime
            If value Is Nothing OrElse Not value.GetType.Equals(GetType(Date)) Then
              Me.TimeValue = Nothing
              If Me.RelatedDatePicker IsNot Nothing Then Me.RelatedDatePicker.DateValue = Nothing
            Else
              Me.TimeValue = CDate(value).TimeOfDay
              If Me.RelatedDatePicker IsNot Nothing Then Me.RelatedDatePicker.DateValue = CDate(value).Date
            End If
          Case HourBoxContentType.TimeSpan
            If value Is Nothing Then
              Me.TimeValue = Nothing
            ElseIf value.GetType.Equals(GetType(TimeSpan)) Then
              Me.TimeValue = CType(value, TimeSpan)
            ElseIf value.GetType.Equals(GetType(Date)) Then
              Me.TimeValue = CDate(value).TimeOfDay
            Else
              Me.TimeValue = Nothing
            End If


          Case HourBoxContentType.Minutes
            If value Is Nothing Then
              Me.TimeValue = Nothing
            Else
              ' Minutes and Seconds convert the value to Integer, so 90 minutes gives 01:30.
              Me.TimeValue = New TimeSpan(0, CType(value, Integer), 0)
            End If
          Case HourBoxContentType.Seconds
            If value Is Nothing Then
              Me.TimeValue = Nothing
            Else
              Me.TimeValue = New TimeSpan(0, 0, CType(value, Integer))
            End If

          ' Strings are parsed as not required, so an unparsable string also clears the box.
          Case Else
            If String.IsNullOrEmpty(CStr(value)) Then
              Me.TimeValue = Nothing
            End If

            Dim Hora As TimeSpan? = Nothing
            Parse(CStr(value), False, Hora)
            Me.TimeValue = Hora
        End Select
      End Set
    End Property

    ''' <summary>
    ''' Clearing the text runs OnTextChanged, which resets LastValue and raises ValueChanged if a
    ''' time was set.
    ''' </summary>
    Public Sub ClearData() Implements IDbControl.ClearData
      Me.Clear()
    End Sub
  End Class
End Namespace
