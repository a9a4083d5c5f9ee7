' A grid editing control, based on TextBox, for a time of day typed as up to four digits (hhmm).
' Every text change is parsed through HourBox.Parse into LastValue, and any change in the parsed
' value sets EditingControlValueChanged so the grid knows the cell was edited. Up and Down step
' the time by one minute with wrap-around at midnight. Typed non-digits are rejected, and a paste
' is dropped unless the text it would produce still parses. The grid calls
' PrepareEditingControlForEdit to copy IsRequired from the cell, then Validate to re-parse the
' text and get the failure reason.
Imports System.ComponentModel

Namespace WinForms
''' <summary>
''' Permite la introducción de Horas en formato hh:mm
''' </summary>
<ToolboxItem(False),
 Description("Permite la introducción de Horas en formato hh:mm")>
Public Class DgvHourBoxEditingControl
    Inherits TextBox
    Implements IDGVEditingControl


    ''' <summary>
    ''' Holds the last parsed time; Nothing when the text gave no value. TimeValue reads and writes
    ''' this field.
    ''' </summary>
    Private LastValue As TimeSpan? = Nothing

    Public Sub New()
        MyBase.New()
        Me.Text = ""
        ' Writing through MyBase skips the overridden MaxLength, whose setter discards values, so
        ' the real input limit is four characters.
        MyBase.MaxLength = 4
    End Sub
    Protected Overrides Sub OnTextChanged(e As EventArgs)

        Dim V As TimeSpan? = Nothing
        Dim VF As ValidationFailsReason = ValidationFailsReason.None

        ' Only the parsed value is used here; the success flag and failure reason are checked
        ' later by Validate.
        HourBox.Parse(Me.Text, Me.IsRequired, V, VF)

        'Se produce cuando cambia la hora
        If (Not Me.LastValue.HasValue AndAlso V.HasValue) OrElse (Me.LastValue.HasValue AndAlso Not Me.LastValue.Equals(V)) Then
            Me.LastValue = V
            Me.EditingControlValueChanged = True
        End If

        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If Not e.Handled Then
            Select Case e.KeyCode
                Case Keys.Up
                    e.Handled = True
                    e.SuppressKeyPress = True
                    ' An empty box starts one minute before midnight, so the first Up gives 00:00.
                    ' From 08:30 it gives 08:31, and 23:59 wraps to 00:00.
                    Dim V As New TimeSpan(0, -1, 0)
                    If TimeValue.HasValue Then V = TimeValue.Value
                    If V >= New TimeSpan(23, 59, 0) Then
                        TimeValue = New TimeSpan(0, 0, 0)
                    Else
                        TimeValue = V.Add(New TimeSpan(0, 1, 0))
                    End If
                    ' Assigning TimeValue rewrites Text. Selecting it all lets the next digits
                    ' typed replace the whole value.
                    Me.SelectAll()
                Case Keys.Down
                    e.Handled = True
                    e.SuppressKeyPress = True
                    ' An empty box starts at 24:00, so the first Down gives 23:59. From 08:30 it
                    ' gives 08:29, and 00:00 wraps to 23:59.
                    Dim V As New TimeSpan(24, 0, 0)
                    If TimeValue.HasValue Then V = TimeValue.Value
                    If V <= New TimeSpan(0, 0, 0) Then
                        TimeValue = New TimeSpan(23, 59, 0)
                    Else
                        TimeValue = V.Add(New TimeSpan(0, -1, 0))
                    End If
                    Me.SelectAll()
            End Select
        End If
    End Sub

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If Not e.Handled Then
            Select Case Asc(e.KeyChar)
                ' These control-character codes pass through unfiltered so clipboard and editing
                ' shortcuts keep working; every other non-digit beeps and is dropped.
                Case 3, 8, 22, 24, 25, 26
                    Exit Sub
            End Select

            If Not Char.IsDigit(e.KeyChar) Then
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Se utiliza para prevenir el contenido no numérico
    ''' pegado desde el portapapeles
    ''' </summary>
    <DebuggerStepThrough>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = 770 Then
            If Not ClipBoardHasValidNumber() Then
                ' Zeroing the message number turns the paste into a no-op, so the base TextBox
                ' never inserts the clipboard text.
                m.Msg = 0
            End If
        End If
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' Default max length
    ''' </summary>
    ''' <returns>Maxlength datetime (5)</returns>
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Overrides Property MaxLength() As Integer
        Get
            ' Always reports 5 and ignores writes, so designer or grid code cannot change the
            ' limit that the constructor set.
            Return 5
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property

    ''' <summary>
    ''' These hidden members shadow TextBox members with fixed values or empty bodies. They are
    ''' hidden from the designer and IntelliSense, but calls made through a TextBox reference still
    ''' reach the base members.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
       System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public ReadOnly Property Multiline() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
       Public Event AcceptsTabChanged(sender As Object, e As EventArgs)

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public ReadOnly Property AcceptsReturn() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
      System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Event MultilineChanged(sender As Object, e As EventArgs)

    <System.ComponentModel.Browsable(False), _
      System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Shadows Event TextChanged()

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
       Public ReadOnly Property AcceptsTab() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
       Public ReadOnly Property Scrollbars() As Object
        Get
            Return Nothing
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public ReadOnly Property Usesystempasswordchar() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public ReadOnly Property PasswordChar() As Char
        Get
            Return Nothing
        End Get
    End Property

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Sub ScrollToCaret()

    End Sub

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Overrides Sub ResetText()

    End Sub

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Overrides Function GetLineFromCharIndex(ByVal index As Integer) As Integer
        Return 0
    End Function

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> _
    Public Sub AppendText()

    End Sub


    <System.ComponentModel.Category("Comportamiento"), _
    System.ComponentModel.Description("Define si el campo debe tener contenido obligatoriamente"), _
    System.ComponentModel.DefaultValue(False)> _
    Public Overridable Property IsRequired As Boolean

    ''' <summary>
    ''' The getter returns LastValue; ReadOnly only stops property grid editing, because code can
    ''' still assign it.
    ''' </summary>
    <Browsable(False),
    [ReadOnly](True)>
    Public Property TimeValue As TimeSpan?
        Get
            Return Me.LastValue
        End Get
        Set(value As TimeSpan?)
            ' AndAlso binds tighter than OrElse, so the flag is set when an existing value is
            ' cleared or when a new value differs. Assigning the current value again sets nothing.
            If Not value.HasValue AndAlso Me.LastValue.HasValue OrElse (value.HasValue AndAlso Not value.Equals(Me.LastValue)) Then
                Me.LastValue = value
                Me.EditingControlValueChanged = True
            End If

            If Not value.HasValue Then
                Me.Text = String.Empty
            Else
                ' The hhmm format pads both parts, so 9:05 becomes "0905", four digits within the
                ' input limit. Setting Text fires OnTextChanged, which parses it again.
                Me.Text = value.Value.ToString("hhmm")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Builds the text as it would look after the paste, then requires it to be numeric, at most
    ''' four characters and parsable, with IsRequired ignored.
    ''' </summary>
    Private Function ClipBoardHasValidNumber() As Boolean
        Dim C As IDataObject = Clipboard.GetDataObject()
        If Not C.GetDataPresent(DataFormats.Text) Then Return False
        Dim TextoSelec As String = CType(C.GetData(DataFormats.Text), String)

        If Not IsNumeric(TextoSelec) Then Return False

        ' The pasted text replaces the current selection: with Text "0930", selection start 2,
        ' length 2 and clipboard "15", the result is "0915".
        TextoSelec = Me.Text.Substring(0, Me.SelectionStart) & _
                    TextoSelec & _
                    Me.Text.Substring(Me.SelectionStart + Me.SelectionLength)

        If TextoSelec.Length > 4 Then Return False

        Dim V As TimeSpan? = Nothing
        Dim VF As ValidationFailsReason = ValidationFailsReason.None

        Return HourBox.Parse(TextoSelec, False, V, VF)
    End Function


    ''' <summary>
    ''' Parses the text with IsRequired applied. On success the value is written back through
    ''' TimeValue, which reformats the text as hhmm. The failure reason is returned either way for
    ''' the grid to act on.
    ''' </summary>
    Public Shadows Function Validate() As ValidationFailsReason Implements IDGVEditingControl.Validate
        Dim VF As ValidationFailsReason = ValidationFailsReason.None
        Dim V = Nothing

        If HourBox.Parse(Me.Text, Me.IsRequired, V, VF) Then
            Me.TimeValue = V
        End If

        Return VF
    End Function


    ''' <summary>
    ''' Left stays in the control while the caret is past the start or text is selected, and Right
    ''' while the caret is before the end. Any other key stays in the control only when the grid
    ''' does not want it.
    ''' </summary>
    Public Function EditingControlWantsInputKey(keyData As Keys, DGVWantsInputKey As Boolean) As Boolean Implements IDGVEditingControl.EditingControlWantsInputKey
        Select Case keyData
            Case Keys.Left
                If Me.SelectionStart > 0 OrElse Me.SelectionLength > 0 Then
                    Return True
                End If
            Case Keys.Right
                If Me.SelectionStart < Me.Text.Length Then Return True
        End Select
        Return Not DGVWantsInputKey
    End Function

    ''' <summary>
    ''' The nine grid alignments map to three horizontal ones, and the vertical part is dropped. The
    ''' font is cloned so the control holds its own copy.
    ''' </summary>
    Public Sub ApplyCellStyleToEditingControl(CellStyle As DGVCellStyle) Implements IDGVEditingControl.ApplyCellStyleToEditingControl
        Me.BackColor = CellStyle.BackColor
        Me.Font = CellStyle.Font.Clone
        Me.ForeColor = CellStyle.ForeColor
        Select Case CellStyle.Align
            Case DGVContentAlignment.BottomCenter, DGVContentAlignment.MiddleCenter, DGVContentAlignment.TopCenter
                Me.TextAlign = HorizontalAlignment.Center
            Case DGVContentAlignment.BottomLeft, DGVContentAlignment.MiddleLeft, DGVContentAlignment.TopLeft
                Me.TextAlign = HorizontalAlignment.Left
            Case DGVContentAlignment.BottomRight, DGVContentAlignment.MiddleRight, DGVContentAlignment.TopRight
                Me.TextAlign = HorizontalAlignment.Right
        End Select
    End Sub

    Public Property DataGrid As DGV Implements IDGVEditingControl.DataGrid

    Public Property EditingControlValueChanged As Boolean Implements IDGVEditingControl.EditingControlValueChanged

    Public ReadOnly Property EditingPanelCursor As Cursor Implements IDGVEditingControl.EditingPanelCursor
        Get
            Return Me.Cursor
        End Get
    End Property

    ''' <summary>
    ''' The formatted value is the nullable time itself; the setter accepts only Nothing or a
    ''' TimeSpan.
    ''' </summary>
    Public Property EditingControlFormattedValue As Object Implements IDGVEditingControl.EditingControlFormattedValue
        Get
            Return Me.TimeValue
        End Get
        Set(value As Object)
            Me.TimeValue = DirectCast(value, TimeSpan?)
        End Set
    End Property

    Public Sub PrepareEditingControlForEdit(Cell As DGVCell) Implements IDGVEditingControl.PrepareEditingControlForEdit
        ' The cell is converted to DGVHourBoxCell, so this control serves hour-box cells;
        ' IsRequired is copied for TextChanged and Validate to enforce.
        Dim C As DGVHourBoxCell = Cell
        Dim Col As DgvColumn = Me.DataGrid.Columns(Cell.ColumnIndex)

        Me.IsRequired = C.IsRequired
    End Sub

    Public Sub SelectAllText() Implements IDGVEditingControl.SelectAllText
        Me.SelectAll()
    End Sub

    Public Sub SetFocus() Implements IDGVEditingControl.SetFocus
        Me.Select()
    End Sub

End Class
End Namespace
