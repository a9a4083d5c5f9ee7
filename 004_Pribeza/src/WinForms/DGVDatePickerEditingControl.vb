' Provides a ComboBox-based date editor for the grid. The user types digits and slashes, or picks
' a date from a MonthCalendar hosted in a ToolStripDropDown that takes the place of the native
' list. Typed text is checked in OnTextChanged, which updates Fecha directly. Calendar picks,
' Up/Down keys, Validate and the Text and EditingControlFormattedValue setters go through
' DateValue, which stores the date in Fecha, raises the changed flag and rewrites the text as
' dd/MM/yyyy. WndProc opens the calendar when the combo asks to drop down and drops pastes that
' would not form a valid date. Several inherited ComboBox members are shadowed with fixed values
' or hidden from the designer.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Globalization
Imports System.Windows.Forms.Design

Namespace WinForms
<Description("Permite la introducción de fechas mediante teclado, o bién usando un calendario asociado al control"),
ToolboxItem(False)>
Public Class DGVDatePickerEditingControl
   Inherits ComboBox
   Implements IDGVEditingControl

   ''' <summary>
   ''' Grid that hosts this editor; it is stored and returned by DataGrid and not used elsewhere in
   ''' this class.
   ''' </summary>
   Private _EditingControlDataGridView As DGV
   ''' <summary>
   ''' Set to True by DateValue and OnTextChanged whenever the held date actually changes; in this
   ''' class it goes back to False only through the EditingControlValueChanged setter.
   ''' </summary>
   Private _EditingControlValueChanged As Boolean = False
   Public Sub SetFocus() Implements IDGVEditingControl.SetFocus
      MyBase.Select()
   End Sub
   Public Sub ApplyCellStyleToEditingControl(DGVCellStyle As DGVCellStyle) Implements IDGVEditingControl.ApplyCellStyleToEditingControl
      BackColor = DGVCellStyle.BackColor
      ' The control gets its own clone of the style's font rather than sharing that instance.
      Font = CType(DGVCellStyle.Font.Clone, Font)
      ForeColor = DGVCellStyle.ForeColor
   End Sub
   Public Property DataGrid As DGV Implements IDGVEditingControl.DataGrid
      Get
         Return _EditingControlDataGridView
      End Get
      Set(value As DGV)
         _EditingControlDataGridView = value
      End Set
   End Property
   Public Property EditingControlFormattedValue As Object Implements IDGVEditingControl.EditingControlFormattedValue
      Get
         Return DateValue
      End Get
      Set(value As Object)
         DateValue = value
      End Set
   End Property
   Public Property EditingControlValueChanged As Boolean Implements IDGVEditingControl.EditingControlValueChanged
      Get
         Return _EditingControlValueChanged
      End Get
      Set(value As Boolean)
         _EditingControlValueChanged = value
      End Set
   End Property
   ''' <summary>
   ''' Left stays in the editor while the caret is past position 0 or text is selected. Right stays
   ''' while the caret is before the end. For example, with 10 characters and the caret at 10, Right
   ''' falls through. Any other key goes to the editor only when the grid does not want it.
   ''' </summary>
   Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDGVEditingControl.EditingControlWantsInputKey
      If keyData = Keys.Left Then
         If (SelectionStart > 0) OrElse (SelectionLength > 0) Then
            Return True
         End If
      End If
      If keyData = Keys.Right Then
         If SelectionStart < Text.Length Then
            Return True
         End If
      End If
      Return Not dataGridViewWantsInputKey
   End Function
   Public ReadOnly Property EditingPanelCursor As Cursor Implements IDGVEditingControl.EditingPanelCursor
      Get
         Return Cursor
      End Get
   End Property
   Public Sub PrepareEditingControlForEdit(Cell As DGVCell) Implements IDGVEditingControl.PrepareEditingControlForEdit
   End Sub
   ''' <summary>
   ''' On failure this returns the reason and leaves DateValue untouched. On success, assigning
   ''' DateValue also reformats the text to dd/MM/yyyy.
   ''' </summary>
   Public Function Validate() As ValidationFailsReason Implements IDGVEditingControl.Validate
      Dim date1 As Date? = Nothing
      Dim errormsg As ValidationFailsReason = ValidationFailsReason.None
      If Not DatePicker.ValidateText(Text, IsRequired, date1, errormsg) Then
         Return errormsg
      Else
         DateValue = date1
         Return ValidationFailsReason.None
      End If
   End Function
   Public Sub SelectAllText() Implements IDGVEditingControl.SelectAllText
      SelectAll()
   End Sub

   Sub New()
      ' MaxSelectionCount 1 keeps SelectionStart as the single picked day.
      Calendar = New MonthCalendar With {.MaxSelectionCount = 1}
      CalendarHost = New ToolStripControlHost(Calendar)
      DropDown = New ToolStripDropDown
      DropDown.Items.Add(CalendarHost)
      FlatStyle = FlatStyle.Flat
      ' MyBase is needed because the shadowed DropDownHeight below ignores assignments. A height
      ' of 1 leaves the native list with almost no room, so the hosted calendar is what the user
      ' sees.
      MyBase.DropDownHeight = 1
      ' 10 is the length of a dd/MM/yyyy string.
      MyBase.MaxLength = 10
   End Sub
   Protected Overrides Sub Dispose(disposing As Boolean)
      ' The drop-down is disposed here because it is not in the control's Controls collection.
      ' Setting it to Nothing makes a second Dispose skip it, and lets ShowDropDown see that it is
      ' gone.
      If disposing AndAlso DropDown IsNot Nothing Then
         DropDown.Dispose()
         DropDown = Nothing
      End If
      MyBase.Dispose(disposing)
   End Sub

   Private Sub ShowDropDown()
      If DropDown IsNot Nothing Then
         ' The calendar opens just below the combo's lower edge, at its left edge.
         DropDown.Show(Me, 0, Height)
      End If
   End Sub

   Private Const WM_PASTE As Integer = 770
   Private Const WM_USER As Integer = 1024
   Private Const WM_REFLECT As Integer = 8192
   Private Const WM_COMMAND As Integer = 273
   Private Const CBN_DROPDOWN As Integer = 7
   Private ReadOnly CalendarHost As ToolStripControlHost
   Private WithEvents DropDown As ToolStripDropDown
   Private WithEvents Calendar As MonthCalendar
   ''' <summary>
   ''' Backing store for DateValue; Nothing means no date.
   ''' </summary>
   Private Fecha As Date?
    ''' <summary>
    ''' Builds the text that would result from the paste: the characters before the selection, then
    ''' the clipboard text, then the characters after the selection. For example, with
    ''' SelectionStart 3 and SelectionLength 2 on a 10-character text, characters 0–2 and 5–9
    ''' surround the pasted text. Only that combined string is validated.
    ''' </summary>
    Private Function ClipBoardHasValidDate() As Boolean

        Dim iData As IDataObject = Clipboard.GetDataObject()
        If Not iData.GetDataPresent(DataFormats.Text) Then Return False

        Dim pastedText As String = CType(iData.GetData(DataFormats.Text), String)
        If pastedText Is Nothing Then Return False

        Dim newText As String = String.Empty
        If SelectionStart > 0 Then
            newText += Text.Substring(0, SelectionStart)
        End If

        newText += pastedText
        If SelectionStart + SelectionLength < Text.Length Then
            newText += Text.Substring(SelectionStart + SelectionLength)
        End If

        Dim date1 As Date? = Nothing
        Dim errormsg As ValidationFailsReason = ValidationFailsReason.None
        Return DatePicker.ValidateText(newText, IsRequired, date1, errormsg)
    End Function
    Protected Overrides Sub OnTextChanged(e As EventArgs)
        Dim date1 As Date? = Nothing
        Dim errormsg As ValidationFailsReason = ValidationFailsReason.None
        DatePicker.ValidateText(Text, IsRequired, date1, errormsg)
        ' This covers a date appearing, and a held date changing or being cleared, since Equals
        ' with an empty date1 is False. When both are empty, nothing is flagged.
        If (Not Fecha.HasValue AndAlso date1.HasValue) OrElse (Fecha.HasValue AndAlso Not Fecha.Equals(date1)) Then
            Fecha = date1
            EditingControlValueChanged = True
        End If
        MyBase.OnTextChanged(e)
    End Sub
   Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
      MyBase.OnKeyPress(e)
      If Not e.Handled Then
         ' The listed character codes pass through unchanged. Every other character except "/" and
         ' digits is refused with a beep.
         Select Case Asc(e.KeyChar)
            Case 3,
                 8,
                 22,
                 24, 25, 26
            Case Else
               If e.KeyChar = "/"c OrElse Char.IsDigit(e.KeyChar) Then
                  Exit Select
               End If
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            e.Handled = True
         End Select
      End If
   End Sub
   Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
      MyBase.OnKeyDown(e)
      If Not e.Handled AndAlso (e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape) Then
         e.Handled = True
         e.SuppressKeyPress = True
         ' The second argument tells MoveFocus whether the key was Enter rather than Escape.
         Call GlobalProperties.MoveFocus(Me, e.KeyCode = Keys.Enter, True)
      End If
      ' Once focus has moved away, reassigning the held date rewrites the text as "dd/MM/yyyy".
      If Not Focused Then
         DateValue = Fecha
      End If
      '' Teclas especiales (arriba/abajo
      If Not e.Handled AndAlso e.Modifiers = Nothing Then
         Select Case e.KeyCode
            Case Keys.Up
               e.Handled = True
               e.SuppressKeyPress = True
               Dim date1 As Date? = Nothing, errmsg As ValidationFailsReason = ValidationFailsReason.None
               ' Empty or invalid text resets to today; otherwise the date moves one day forward,
               ' so AddDays carries across month and year ends.
               If Text <> String.Empty AndAlso DatePicker.ValidateText(Text, IsRequired, date1, errmsg) Then
                  DateValue = date1.Value.AddDays(1)
               Else
                  DateValue = Today
               End If
               ' Selecting everything lets the next typed digit replace the whole date.
               SelectAll()
            Case Keys.Down
               e.Handled = True
               e.SuppressKeyPress = True
               Dim date1 As Date? = Nothing, errmsg As ValidationFailsReason = ValidationFailsReason.None
               If Text <> String.Empty AndAlso DatePicker.ValidateText(Text, IsRequired, date1, errmsg) Then
                  DateValue = date1.Value.AddDays(-1)
               Else
                  DateValue = Today
               End If
               SelectAll()
         End Select
      End If
   End Sub
   '/* Eventos del desplegable */
   Private Sub Calendar_DateChanged(sender As Object, e As DateRangeEventArgs) Handles Calendar.DateChanged
      ' Keeps the text in step with the calendar while the user browses, before a final selection.
      DateValue = Calendar.SelectionStart
   End Sub
   Private Sub Calendar_DateSelected(sender As Object, e As DateRangeEventArgs) Handles Calendar.DateSelected
      DateValue = Calendar.SelectionStart
      ' A final pick both sets the date and closes the pop-up.
      DropDown.Close()
   End Sub
   Private Sub DropDown_Opening(sender As Object, e As CancelEventArgs) Handles DropDown.Opening
      ' Before each opening, the calendar is synced to the held date, or to today when there is
      ' none.
      If DateValue IsNot Nothing Then
         Calendar.SelectionStart = DateValue.Value
      Else
         Calendar.SelectionStart = Today
      End If
   End Sub
   Private Sub DropDown_Opened(sender As Object, e As EventArgs) Handles DropDown.Opened
      ' Focusing the calendar lets arrow keys move through days right after it opens.
      Calendar.Select()
   End Sub
   Public Property DropDownStyle As ComboBoxStyle
      Get
         Return MyBase.DropDownStyle
      End Get
      Set(value As ComboBoxStyle)
         ' Simple is refused with an ArgumentException; other styles pass to the base ComboBox.
         If value = ComboBoxStyle.Simple Then
            Throw New ArgumentException("No se permite la opción ""Simple"" para este control")
         End If
         MyBase.DropDownStyle = value
      End Set
   End Property
   Public Overrides Property Text As String
      Get
         Return MyBase.Text
      End Get
      Set(value As String)
         Dim date1 As Date? = Nothing, errmsg As ValidationFailsReason = ValidationFailsReason.None
         ' Text that does not validate is ignored, so the displayed text and DateValue stay as
         ' they were.
         If DatePicker.ValidateText(value, IsRequired, date1, errmsg) Then
            DateValue = date1
         End If
      End Set
   End Property
   <Description("Indica si el campo requerirá una fecha de manera obligatoria"),
   Category("Comportamiento"),
   DefaultValue(False)>
   Public Property IsRequired As Boolean = False


   <Description("Obtiene o establece la fecha asociada a este control."),
   Category("Comportamiento"),
   DefaultValue("Nothing")>
   Public Property DateValue As Date?
        Get
            Return Fecha
        End Get
        Set(value As Date?)
            ' Fecha and the changed flag are updated only on a real change. The text is rewritten
            ' in every case, which normalises typed input.
            If (Not value.HasValue AndAlso Fecha.HasValue) OrElse (value.HasValue AndAlso Not value.Equals(Fecha)) Then
                Fecha = value
                EditingControlValueChanged = True
            End If
            ' The quoted slashes force a literal "/" whatever the culture's date separator is. For
            ' example, day 5 of month 3 gives "05/03/" followed by the four-digit year.
            Dim dateString As String = Strings.Format(Fecha, "dd'/'MM'/'yyyy")
            ' Each distinct formatted date is added to Items once, so the list grows with the
            ' dates shown.
            If Not Items.Contains(dateString) Then
                Items.Add(dateString)
            End If
            ' Setting the base text raises OnTextChanged. That re-validation finds Fecha already
            ' equal, so the change is not flagged twice.
            MyBase.Text = dateString
        End Set
    End Property
   'Protegemos las propiedades no soportadas
   <Browsable(False),
   EditorBrowsable(EditorBrowsableState.Never)>
   Public Shadows Property MaxLength As Integer
        Get
            ' Assignments are ignored, so the limit set in the constructor stays in place.
            Return MyBase.MaxLength
        End Get
        Set(value As Integer)
        End Set
    End Property
    <Browsable(False),
   EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Property Sorted As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property
    <Browsable(False),
 EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Property MaxDropDownItems As Integer
        Get
            Return 8
        End Get
        Set(value As Integer)
        End Set
    End Property
    <Browsable(False),
 EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Property FormattingEnabled As Boolean
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property
    <Browsable(False),
   EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Property FormatString As String
        Get
            Return String.Empty
        End Get
        Set(value As String)
        End Set
    End Property
    <Browsable(False),
   EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Property DropDownHeight As Integer
        Get
            Return 1
        End Get
        Set(value As Integer)
        End Set
    End Property
    <Browsable(False),
   EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Property DropDownWidth As Integer
        Get
            Return 1
        End Get
        Set(value As Integer)
        End Set
    End Property
    <Browsable(False),
   EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Property AutoCompleteSource As AutoCompleteSource
        Get
            Return AutoCompleteSource.None
        End Get
        Set(value As AutoCompleteSource)
        End Set
    End Property
    <Browsable(False),
   EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Property AutoCompleteMode As AutoCompleteMode
        Get
            Return AutoCompleteMode.None
        End Get
        Set(value As AutoCompleteMode)
        End Set
    End Property
    <Browsable(False),
   EditorBrowsable(EditorBrowsableState.Never)>
    Public Shadows Property AutoCompleteCustomSource As AutoCompleteStringCollection
        Get
            Return New AutoCompleteStringCollection
        End Get
        Set(value As AutoCompleteStringCollection)
        End Set
    End Property
   ''' <summary>
   ''' Returns bits 16–31 of n. For example, &amp;H00070111 gives 7.
   ''' </summary>
   Public Shared Function HIWORD(n As Integer) As Integer
      Return (n >> 16) And &HFFFF
   End Function
   <System.Diagnostics.DebuggerStepThrough()>
   Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
      ' The reflected WM_COMMAND carries the notification code in the high word of WParam. On
      ' CBN_DROPDOWN, base processing is skipped and ShowDropDown is queued with BeginInvoke, so
      ' it runs after the current message has finished.
      If m.Msg = WM_REFLECT + WM_COMMAND AndAlso HIWORD(CInt(m.WParam)) = CBN_DROPDOWN Then
            BeginInvoke(New MethodInvoker(AddressOf ShowDropDown))
         Exit Sub
      ElseIf m.Msg = WM_PASTE Then
         If Not ClipBoardHasValidDate() Then
            ' Changing the message number to 0 means base processing no longer treats it as a
            ' paste, so the text stays unchanged.
            m.Msg = 0
         End If
      End If
      MyBase.WndProc(m)
   End Sub

   '/* *************
   '   EVENTOS (1)
   '************* */
   <EditorBrowsable(EditorBrowsableState.Never),
    Browsable(False)>
   Public Shadows Event ControlAdded()
   ''' <summary>
   ''' Like ControlAdded above, these parameterless Shadows events are hidden from the designer and
   ''' IntelliSense, so code using this type sees them instead of the base ComboBox events.
   ''' </summary>
   <EditorBrowsable(EditorBrowsableState.Never),
    Browsable(False)>
   Public Shadows Event ControlRemoved()
   <EditorBrowsable(EditorBrowsableState.Never),
    Browsable(False)>
   Public Shadows Event DrawItem()
   <EditorBrowsable(EditorBrowsableState.Never),
    Browsable(False)>
   Public Shadows Event MeasureItem()
   <EditorBrowsable(EditorBrowsableState.Never),
    Browsable(False)>
   Public Shadows Event SelectedIndexChanged()
   <EditorBrowsable(EditorBrowsableState.Never),
    Browsable(False)>
   Public Shadows Event SelectedValueChanged()
   <EditorBrowsable(EditorBrowsableState.Never),
    Browsable(False)>
   Public Shadows Event SelectionChangeCommitted()
   <EditorBrowsable(EditorBrowsableState.Never),
    Browsable(False)>
   Public Shadows Event ValueMemberChanged()

End Class
End Namespace
