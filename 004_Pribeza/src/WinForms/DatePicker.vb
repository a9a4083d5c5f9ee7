' A ComboBox-derived date entry control that reads its text as day/month/year digits and, instead
' of a list, opens a MonthCalendar hosted in a ToolStripDropDown. Typed text goes through
' ValidateText on every change, on validation, on paste and in the Text setter. The parsed date
' lives in a nullable field exposed through DateValue, whose setter rewrites the text as
' dd/MM/yyyy and raises DateValueChanged only when the date differs. WndProc catches the reflected
' drop-down notification to show the calendar and vetoes pastes that would not form a valid date.
' Inherited list, binding and autocomplete members are shadowed with fixed values.
Imports System.ComponentModel, System.ComponentModel.Design, System.Windows.Forms.Design

Namespace WinForms

    ''' <summary>
    ''' Permite la introducción de fechas mediante teclado, o bién usando un calendario asociado al control
    ''' </summary>
    <Description("Permite la introducción de fechas mediante teclado, o bién usando un calendario asociado al control"), DefaultEvent("DateValueChanged"), Designer(GetType(DatePickerDesigner)), ToolboxBitmap(GetType(System.Windows.Forms.DateTimePicker)),
    System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)>
    Public Class DatePicker : Inherits ComboBox : Implements IDbControl

        ''' <summary>
        ''' Background colours swapped by OnGotFocus and OnLostFocus; the public BackColor and
        ''' FocusedBackColor properties write these fields rather than the base colour directly.
        ''' </summary>
        Private ColorFondoNormal As Color = System.Drawing.Color.FromKnownColor(KnownColor.Window),
                ColorFondoFoco As Color = System.Drawing.Color.Azure

        ''' <summary>
        ''' Wraps the MonthCalendar as a ToolStripItem so it can be placed inside the
        ''' ToolStripDropDown that replaces the native list.
        ''' </summary>
        Private ReadOnly CalendarHost As ToolStripControlHost

        Public Sub New()
            Pribeza.Licensing.Licensing.VerifyActivation()

            Me.Calendar = New MonthCalendar() With {.MaxSelectionCount = 1}
            Me.CalendarHost = New ToolStripControlHost(Me.Calendar)
            Me.DropDown = New ToolStripDropDown
            Me.DropDown.Items.Add(Me.CalendarHost)

            ' The native list is given a height of 1 so it takes almost no space; WndProc shows
            ' the calendar drop-down in its place, and MaxLength 10 fits the longest normalised
            ' text, dd/MM/yyyy.
            MyBase.DropDownHeight = 1
            MyBase.MaxLength = 10

        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The drop-down is created in the constructor and never added to Controls, so it is
            ' disposed here; setting it to Nothing makes a second Dispose call skip this block.
            If disposing AndAlso Me.DropDown IsNot Nothing Then
                Me.DropDown.Dispose()
                Me.DropDown = Nothing
            End If

            MyBase.Dispose(disposing)
        End Sub

        Private WithEvents DropDown As ToolStripDropDown
        Private WithEvents Calendar As MonthCalendar

        Private Sub ShowDropDown()
            ' In read-only mode the calendar never opens, so the date cannot be changed through it
            ' either.
            If Me.SoloLectura Then
                Return
            End If

            Me.DropDown.Show(Me, 0, Me.Height)
        End Sub

        ''' <summary>
        ''' Builds the text that would result from replacing the current selection with the
        ''' clipboard text and checks that it parses as a date, with the required flag forced off so
        ''' a paste that leaves the box empty is still accepted.
        ''' </summary>
        Private Function ClipBoardHasValidDate() As Boolean
            Dim MyClipBoard As IDataObject = Clipboard.GetDataObject

            If Not MyClipBoard.GetDataPresent(DataFormats.Text) Then
                Return False
            End If

            Dim pasteString As String = MyClipBoard.GetData(DataFormats.Text)

            ' Any character other than a digit or slash rejects the paste before any parsing is
            ' tried; an empty clipboard string passes this loop.
            For Each c As Char In pasteString
                If c <> "/"c AndAlso Char.IsDigit(c) = False Then
                    Return False
                End If
            Next

            Dim newString As String = String.Empty

            If Me.SelectionStart > 0 Then
                newString += Me.Text.Substring(0, Me.SelectionStart)
            End If

            newString += pasteString

            If Me.SelectionStart + Me.SelectionLength < Me.Text.Length Then
                newString += Me.Text.Substring(Me.SelectionStart + Me.SelectionLength)
            End If

            Dim PastedDate As Nullable(Of Date)
            Dim Reason As ValidationFailsReason
            Return ValidateText(newString, False, PastedDate, Reason)
        End Function

        ''' <summary>
        ''' Parses day/month/year text into Fecha; returns True with Fecha Nothing for empty,
        ''' optional text, and Reason stays DateError for every failure except an empty required
        ''' field. Each slash-separated part is padded to two digits and the parts are joined, so
        ''' the digit count picks the layout: "5/3" gives 0503 (day 5, month 3, current year) and
        ''' "5/3/7" gives 050307 (year 2000+7).
        ''' </summary>
        Friend Shared Function ValidateText(ByVal Text As String, ByVal Obligatorio As Boolean, ByRef Fecha As Nullable(Of Date), ByRef Reason As ValidationFailsReason) As Boolean
            Fecha = Nothing
            Reason = ValidationFailsReason.DateError

            Dim TextParts As String() = Text.Split("/"c)
            ' The component assumes that date is in the format "dd/MM/yyyy" or "dd/MM", if not the component assumes a user error
            If TextParts.Length > 3 Then
                Return False
            End If

            ' An empty part among several, as in "5//3" or a trailing slash, is rejected; a single
            ' empty part means the whole text is empty and is handled as a missing value below.
            For i As Byte = 0 To TextParts.Length - 1
                If TextParts(i) = String.Empty Then
                    If TextParts.Length = 1 Then
                        Exit For
                    Else
                        Return False
                    End If
                Else
                    TextParts(i) = TextParts(i).PadLeft(2, "0"c)
                End If
            Next

            Text = String.Join("", TextParts)

            If Text = String.Empty Then
                If Obligatorio = False Then
                    Return True
                Else
                    Reason = ValidationFailsReason.IsRequired
                    Return False
                End If
            ElseIf Not IsNumeric(Text) Then
                Return False
            End If

            Try
                ' Days and months taken from the text are checked against 1-12 and DaysInMonth
                ' where the code does so; in the other cases an out-of-range day makes the Date
                ' constructor throw, which the Catch turns into False.
                Select Case Text.Length
                    Case 1
                        If CByte(Text) = 0 Then Return False
                        Fecha = New Date(Today.Year, Today.Month, CInt(Text))
                    Case 2
                        If CInt(Text) > Date.DaysInMonth(Today.Year, Today.Month) Then Return False
                        Fecha = New Date(Today.Year, Today.Month, CInt(Text))
                    ' Only reachable with three undivided digits: the first is the day and the
                    ' last two the month, so "112" is day 1, month 12 of the current year.
                    Case 3
                        If Not Tools.Between(CInt(Text.Substring(1)), 1, 12) Then Return False
                        Fecha = New Date(Today.Year, CInt(Text.Substring(1)), CInt(Text.Substring(0, 1)))
                    Case 4
                        If Not Tools.Between(CInt(Text.Substring(2)), 1, 12) Then Return False
                        If CInt(Text.Substring(0, 2)) > Date.DaysInMonth(Today.Year, CInt(Text.Substring(2))) Then Return False
                        Fecha = New Date(Today.Year, CInt(Text.Substring(2)), CInt(Text.Substring(0, 2)))
                    ' Five undivided digits are tried first as d MM yy, then as dd MM y; for
                    ' example "10312" reads month 03, giving day 1, month 3, year 2000+12.
                    Case 5
                        If Tools.Between(CInt(Text.Substring(1, 2)), 1, 12) Then
                            Fecha = New Date(2000 + CInt(Text.Substring(3)), CInt(Text.Substring(1, 2)), CInt(Text.Substring(0, 1)))
                        ElseIf Tools.Between(CInt(Text.Substring(2, 2)), 1, 12) Then
                            Fecha = New Date(2000 + CInt(Text.Substring(4)), CInt(Text.Substring(2, 2)), CInt(Text.Substring(0, 2)))
                        Else
                            Return False
                        End If
                    ' Everything from the fifth digit on is added to 2000, so a three-digit year
                    ' part such as "5/3/123" (0503123) becomes year 2123.
                    Case 6, 7
                        If Not Tools.Between(CInt(Text.Substring(2, 2)), 1, 12) Then Return False
                        If CInt(Text.Substring(0, 2)) > Date.DaysInMonth(2000 + CInt(Text.Substring(4)), CInt(Text.Substring(2, 2))) Then Return False
                        Fecha = New Date(2000 + CInt(Text.Substring(4)), CInt(Text.Substring(2, 2)), CInt(Text.Substring(0, 2)))
                    ' Eight digits are read as ddMMyyyy with the year taken literally.
                    Case 8
                        If Not Tools.Between(CInt(Text.Substring(2, 2)), 1, 12) Then Return False
                        If CInt(Text.Substring(0, 2)) > Date.DaysInMonth((CInt(Text.Substring(4))), CInt(Text.Substring(2, 2))) Then Return False
                        Fecha = New Date(CInt(Text.Substring(4)), CInt(Text.Substring(2, 2)), CInt(Text.Substring(0, 2)))
                    Case Else
                        Return False
                End Select
            Catch ex As Exception
                Return False
            End Try

            Return True
        End Function

        Public Sub ClearData() Implements IDbControl.ClearData
            Me.DateValue = Nothing
        End Sub

        ''' <summary>
        ''' Revalidates on every edit and writes the field directly instead of DateValue, so the
        ''' text being typed is not rewritten to dd/MM/yyyy mid-edit. Text that does not parse yet
        ''' yields Nothing, so an existing date is cleared and DateValueChanged fires until the text
        ''' is valid again.
        ''' </summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            Dim NewDate As Nullable(Of Date)
            Dim Reason As ValidationFailsReason

            ValidateText(MyBase.Text, Me.Obligatorio, NewDate, Reason)

            If (Fecha.HasValue = False AndAlso NewDate.HasValue) OrElse (Fecha.HasValue AndAlso Fecha.Equals(NewDate) = False) Then
                Fecha = NewDate
                Me.OnDateValueChanged(EventArgs.Empty)
            End If

            MyBase.OnTextChanged(e)
        End Sub


        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Me.SoloLectura Then
                Return
            End If

            ' Control characters for copy, backspace, paste, cut, redo and undo pass through
            ' unfiltered; pasted content is checked separately in WndProc.
            Select Case Asc(e.KeyChar)
                Case 3, 8, 22, 24, 25, 26 ' Ctrl+C, Retroceso, Ctrl+V, Ctrl+X, Ctrl+Y, Ctrl+Z
                    Return
            End Select

            ' Any other key that is neither a digit nor a slash is swallowed with a beep; letters
            ' and spaces never reach the text.
            If e.KeyChar <> "/"c AndAlso Char.IsDigit(e.KeyChar) = False Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            Dim NewDate As Nullable(Of Date)
            Dim Reason As ValidationFailsReason

            ' On failure the ValidationFails handler may set Handled to silence the beep, and
            ' cancelling keeps focus in the control; the base OnValidating, and so the Validating
            ' event, runs only when the text is valid.
            If Not ValidateText(MyBase.Text, Me.Obligatorio, NewDate, Reason) Then
                Dim ea As New ValidationFailsEventArgs(Reason)
                Me.OnValidationFails(ea)
                If Not ea.Handled Then My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                e.Cancel = True
            Else
                ' Assigning the parsed date rewrites the text in normalised dd/MM/yyyy form when
                ' focus leaves.
                Me.DateValue = NewDate
                MyBase.OnValidating(e)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            MyBase.OnKeyDown(e)
            ' Enter and Escape move focus to another control and are suppressed so no character or
            ' beep follows; the flag passed tells MoveFocus whether Enter was the key.
            If e.Handled = False AndAlso (e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape) Then
                e.Handled = True
                e.SuppressKeyPress = True
                GlobalProperties.MoveFocus(Me, e.KeyCode = System.Windows.Forms.Keys.Enter, True)
            End If

            ' Read-only mode suppresses all remaining keys, including the Up and Down date
            ' stepping below.
            If Me.SoloLectura Then
                e.Handled = True
                e.SuppressKeyPress = True
                Return
            End If

            ' When a key arrives without focus, the stored date is reassigned so the text is
            ' rewritten from it.
            If Me.Focused = False Then Me.DateValue = Fecha

            If e.Handled Then Return

            If e.Modifiers <> Keys.None Then Return

            ' Up and Down step the date by one day only when no modifier key is held; empty or
            ' unparsable text jumps to today instead.
            Select Case e.KeyCode
                Case Keys.Up
                    e.Handled = True
                    e.SuppressKeyPress = True
                    ' This local shadows the Fecha field; ValidateText fills it ByRef, and because
                    ' the text is known to be non-empty, a True result means it holds a date, so
                    ' the late-bound AddDays call has a value to act on.
                    Dim Fecha As Object
                    Dim Reason As ValidationFailsReason

                    If MyBase.Text <> String.Empty AndAlso ValidateText(MyBase.Text, Me.Obligatorio, Fecha, Reason) Then
                        Me.DateValue = Fecha.AddDays(1)
                    Else
                        Me.DateValue = Date.Today
                    End If

                    ' Selecting all text after a step lets the next typed digits replace the whole
                    ' date.
                    Me.SelectAll()

                Case Keys.Down
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Dim Fecha As Object = Nothing
                    Dim Reason As ValidationFailsReason

                    If MyBase.Text <> String.Empty AndAlso ValidateText(Me.Text, Me.Obligatorio, Fecha, Reason) Then
                        Me.DateValue = Fecha.AddDays(-1)
                    Else
                        Me.DateValue = Date.Today
                    End If

                    Me.SelectAll()
            End Select
        End Sub

        ''' <summary>
        ''' The focus colour is written to the base BackColor only; the public BackColor getter
        ''' keeps returning the unfocused colour.
        ''' </summary>
        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.BackColor = ColorFondoFoco
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.BackColor = ColorFondoNormal
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            ' Places the caret at the end of the text on entry rather than selecting it.
            Me.SelectionStart = Me.Text.Length
            MyBase.OnEnter(e)
        End Sub

        ''' <summary>
        ''' Fires while the user browses the calendar with keys or the mouse, so the text follows
        ''' the highlighted day even before the drop-down closes.
        ''' </summary>
        Private Sub Calendar_DateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles Calendar.DateChanged
            Me.DateValue = Me.Calendar.SelectionStart

        End Sub

        ''' <summary>
        ''' A click or Enter on a day commits that date and closes the drop-down.
        ''' </summary>
        Private Sub Calendar_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles Calendar.DateSelected
            Me.DateValue = Me.Calendar.SelectionStart
            Me.DropDown.Close()
        End Sub

        ''' <summary>
        ''' Seeds the calendar with the current date, or today when there is none, before it is
        ''' shown; that assignment can raise DateChanged, which writes the same date back.
        ''' </summary>
        Private Sub DropDown_Opening(ByVal sender As Object, ByVal e As CancelEventArgs) Handles DropDown.Opening
            If Me.DateValue.HasValue Then
                Me.Calendar.SelectionStart = Me.DateValue.Value
            Else
                Me.Calendar.SelectionStart = Date.Today
            End If
        End Sub

        ''' <summary>
        ''' Gives the calendar keyboard focus so arrow keys move through days instead of reaching
        ''' the text box.
        ''' </summary>
        Private Sub DropDown_Opened(ByVal sender As Object, ByVal e As EventArgs) Handles DropDown.Opened
            Me.Calendar.Focus()
        End Sub

#Region "Public Properties"
#Region "Appearance and Behavior"
        ''' <summary>
        ''' Read-only flag consulted by ShowDropDown, OnKeyPress and OnKeyDown in addition to the
        ''' native edit-box setting.
        ''' </summary>
        Private SoloLectura As Boolean = False

        <Category("Comportamiento"), Description("Indica si el usuario podrá modificar el contenido del control en tiempo de ejecución"), DefaultValue(False)>
        Public Overridable Shadows Property [ReadOnly]() As Boolean
            Get
                Return SoloLectura
            End Get
            Set(ByVal Value As Boolean)
                SoloLectura = Value

                ' GW_CHILD gets the combo's edit box, and the edit box is made read-only
                ' natively. Reading Handle creates the window if it does not exist yet.
                If Value Then
                    SendMessage(GetWindow(Me.Handle, GW_CHILD), EM_SETREADONLY, 1, 0)
                Else
                    SendMessage(GetWindow(Me.Handle, GW_CHILD), EM_SETREADONLY, 0, 0)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Stores the unfocused colour and applies it only when the control lacks focus, so setting
        ''' it while focused does not overwrite the focus colour on screen.
        ''' </summary>
        <Category("Apariencia"), Description("Indica el color de fondo que mostrará el control"), DefaultValue(GetType(Color), "Window")>
        Public Overridable Overloads Property BackColor() As Color
            Get
                Return ColorFondoNormal
            End Get
            Set(ByVal value As Color)
                Me.ColorFondoNormal = value
                If Me.Focused = False Then
                    MyBase.BackColor = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Applied immediately only when the control has focus; otherwise OnGotFocus applies it
        ''' later.
        ''' </summary>
        <Category("Apariencia"), Description("Indica el color de fondo que mostrará el control se encuentre seleccionado por el usuario"), DefaultValue(GetType(Color), "Azure")>
        Public Overridable Property FocusedBackColor() As Color
            Get
                Return Me.ColorFondoFoco
            End Get
            Set(ByVal Value As Color)
                Me.ColorFondoFoco = Value
                If Me.Focused Then
                    MyBase.BackColor = Value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Setting Simple throws ArgumentException; DropDown and DropDownList pass through to the
        ''' base.
        ''' </summary>
        Public Shadows Property DropDownStyle() As ComboBoxStyle
            Get
                Return MyBase.DropDownStyle
            End Get
            Set(ByVal value As ComboBoxStyle)
                If value = ComboBoxStyle.Simple Then
                    Throw New ArgumentException("No se permite la opción ""Simple"" para este control")
                Else
                    MyBase.DropDownStyle = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Text that does not parse is ignored and leaves the current text and date unchanged;
        ''' parsed text is stored through DateValue, which rewrites it in dd/MM/yyyy form.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                Dim SaveDate As Nullable(Of Date)
                Dim Reason As ValidationFailsReason

                If ValidateText(value, Me.Obligatorio, SaveDate, Reason) Then Me.DateValue = SaveDate
            End Set
        End Property

#End Region
#Region "Validation"

        ''' <summary>
        ''' When True, an empty text fails validation with the IsRequired reason.
        ''' </summary>
        Private Obligatorio As Boolean = False

        <Category("Comportamiento"), Description("Indica si el campo requerirá una fecha de manera obligatoria"), DefaultValue(False)>
        Public Overridable Property IsRequired() As Boolean
            Get
                Return Obligatorio
            End Get
            Set(ByVal value As Boolean)
                Obligatorio = value
            End Set
        End Property

#End Region
#Region "Data"

        ''' <summary>
        ''' The current date; Nothing means no date. DateValue and OnTextChanged are the only
        ''' writers.
        ''' </summary>
        Dim Fecha As Nullable(Of Date)

        <Category("Comportamiento"), Description("Obtiene o establece la fecha asociada a este control."), DefaultValue("Nothing")>
        Public Overridable Property DateValue() As Nullable(Of Date)
            Get
                Return Fecha
            End Get
            Set(ByVal value As Nullable(Of Date))
                ' The event is raised only when the date really changes. The text is rewritten
                ' every time, so it is always normalised to "dd/MM/yyyy".
                If (value.HasValue = False AndAlso Fecha.HasValue) OrElse
                        (value.HasValue AndAlso value.Equals(Fecha) = False) Then
                    Fecha = value
                    Me.OnDateValueChanged(EventArgs.Empty)
                End If
                Dim Texto As String = Microsoft.VisualBasic.Strings.Format(Fecha, "dd'/'MM'/'yyyy")
                ' Each normalised text is added to the base list once, so Contains prevents
                ' duplicates; the public Items property is shadowed and does not reach this list.
                If Not MyBase.Items.Contains(Texto) Then MyBase.Items.Add(Texto)
                ' Setting the base text runs OnTextChanged, which parses the same date back; since
                ' the field already holds it, no second DateValueChanged is raised.
                MyBase.Text = Texto
            End Set
        End Property

        <Category("Data"), Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario."), TypeConverter(GetType(Pribeza.Data.FieldKeySelector))>
        Public Overridable Property DataBaseField As String Implements IDbControl.DataBaseField
            Get
                Return Campo
            End Get
            Set(ByVal Value As String)
                Campo = Value
            End Set
        End Property

        Private Campo As String

        ''' <summary>
        ''' Exposes the nullable date as Object for database binding; the setter goes through
        ''' DateValue, so the text and change event follow.
        ''' </summary>
        Friend Property DataBaseValue As Object Implements IDbControl.DataBaseValue
            Get
                Return Me.DateValue
            End Get
            Set(value As Object)
                Me.DateValue = value
            End Set
        End Property

#End Region
#Region "Adquired to inherit from ComboBox but Disabled"

        ''' <summary>
        ''' Inherited list, binding and formatting members are shadowed with fixed getters and
        ''' setters that discard the value, hidden from the designer and editor. MaxLength still
        ''' reports the base value of 10 set in the constructor, and DropDownHeight reports 1 to
        ''' match it.
        ''' </summary>
        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), [ReadOnly](True)>
        Public Overloads Property DisplayMember() As String
            Get
                Return String.Empty
            End Get
            Set(ByVal Value As String)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), [ReadOnly](True)>
        Public Overloads Property DataSource As Object
            Get
                Return Nothing
            End Get
            Set(ByVal Value As Object)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), [ReadOnly](True)>
        Public Overloads Property ValueMember() As String
            Get
                Return String.Empty
            End Get
            Set(ByVal Value As String)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), [ReadOnly](True)>
        Public Shadows ReadOnly Property Items As Object
            Get
                Return Nothing
            End Get
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), [ReadOnly](True)>
        Public Overloads Property MaxLength As Integer
            Get
                Return MyBase.MaxLength
            End Get
            Set(ByVal Value As Integer)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), [ReadOnly](True)>
        Public Overloads Property Sorted As Boolean
            Get
                Return False
            End Get
            Set(ByVal Value As Boolean)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
        Public Overloads Property MaxDropDownItems As Integer
            Get
                Return 8
            End Get
            Set(ByVal Value As Integer)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
        Public Overloads Property [FormattingEnabled]() As Boolean
            Get
                Return False
            End Get
            Set(ByVal Value As Boolean)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
        Public Overloads Property [FormatString]() As String
            Get
                Return String.Empty
            End Get
            Set(ByVal Value As String)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
        Public Overloads Property DropDownHeight() As Integer
            Get
                Return 1
            End Get
            Set(ByVal Value As Integer)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
        Public Overloads Property DropDownWidth() As Integer
            Get
                Return 1
            End Get
            Set(ByVal Value As Integer)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
        Public Overloads Property AutoCompleteSource() As AutoCompleteSource
            Get
                Return AutoCompleteSource.None
            End Get
            Set(ByVal Value As AutoCompleteSource)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
        Public Overloads Property AutoCompleteMode() As AutoCompleteMode
            Get
                Return AutoCompleteMode.None
            End Get
            Set(ByVal Value As AutoCompleteMode)
            End Set
        End Property

        <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
        Public Overloads Property AutoCompleteCustomSource() As AutoCompleteStringCollection
            Get
                Return New AutoCompleteStringCollection
            End Get
            Set(ByVal Value As AutoCompleteStringCollection)
            End Set
        End Property

#End Region
#End Region

#Region "Events"

        Public Event DateValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ''' <summary>
        ''' After notifying listeners, a control bound to a database field and not in design mode
        ''' marks its containing DataForm as modified, so any date change made at run time flags the
        ''' form.
        ''' </summary>
        Protected Overridable Sub OnDateValueChanged(ByVal e As EventArgs)
            Dim DatForm As Form

            RaiseEvent DateValueChanged(Me, e)
            If Me.DesignMode = False AndAlso String.IsNullOrEmpty(Me.DataBaseField) = False Then
                DatForm = Me.FindForm
                If DatForm IsNot Nothing AndAlso Tools.FindType(DatForm, GetType(DataForm)) Then
                    DirectCast(DatForm, DataForm).Modified = True
                End If
            End If
        End Sub

        Public Event ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs)
        Protected Overridable Sub OnValidationFails(ByVal e As ValidationFailsEventArgs)
            RaiseEvent ValidationFails(Me, e)
        End Sub

        ''' <summary>
        ''' These shadowed events have no parameters and are never raised here; they hide the
        ''' inherited events from the designer and editor.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> Public Shadows Event SelectedIndexChanged()
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> Public Shadows Event SelectedValueChanged()
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> Public Shadows Event ControlAdded()
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> Public Shadows Event ControlRemoved()
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> Public Shadows Event MeasureItem()
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> Public Shadows Event ValueMemberChanged()
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> Public Shadows Event SelectionChangeCommitted()
        <EditorBrowsable(EditorBrowsableState.Never), Browsable(False)> Public Shadows Event DrawItem()

#End Region

        ''' <summary>
        ''' Returns the upper 16 bits of a message parameter; a wParam of &amp;H00070000 gives 7,
        ''' the CBN_DROPDOWN notification code.
        ''' </summary>
        Public Shared Function HIWORD(ByVal n As Integer) As Integer
            Return (n >> 16) And &HFFFF
        End Function

        ''' <summary>
        ''' Win32 message that toggles read-only on an edit control; GW_CHILD asks GetWindow for the
        ''' first child, here the combo's edit box.
        ''' </summary>
        Private Const EM_SETREADONLY As Integer = &HCF
        Private Const GW_CHILD As Short = 5

        <System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
        Public Shared Function SendMessage(hwnd As IntPtr, wMsg As Integer, wParam As IntPtr, lParam As IntPtr) As Integer
        End Function

        <System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Auto, SetLastError:=True)>
        Public Shared Function GetWindow(hWnd As IntPtr, uCmd As UInt32) As IntPtr
        End Function

        ''' <summary>
        ''' WinForms reflects a WM_COMMAND notification back to the control as WM_REFLECT plus
        ''' WM_COMMAND, &amp;H2111, which WndProc matches.
        ''' </summary>
        Private Const WM_PASTE As Integer = &H302, WM_USER As Integer = &H400, WM_REFLECT As Integer = WM_USER + &H1C00, WM_COMMAND As Integer = &H111, CBN_DROPDOWN As Integer = 7

        <System.Diagnostics.DebuggerStepThrough()>
        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            ' When the combo is about to drop its native list, the calendar is shown instead.
            ' BeginInvoke defers ShowDropDown until this message finishes, and returning skips the
            ' base handling of the notification.
            If m.Msg = WM_COMMAND + WM_REFLECT Then
                If HIWORD(m.WParam) = CBN_DROPDOWN Then
                    Me.BeginInvoke(New MethodInvoker(AddressOf ShowDropDown))
                    Return
                End If
            ElseIf m.Msg = WM_PASTE Then
                ' Setting the message to 0 turns the paste into a no-op. Only digits and slashes
                ' that leave a valid date get pasted.
                If Me.ClipBoardHasValidDate() = False Then
                    ' Message 0 is WM_NULL, so the base WndProc does nothing and the text is left
                    ' as it was.
                    m.Msg = 0
                End If
            End If

            MyBase.WndProc(m)
        End Sub

    End Class


End Namespace
