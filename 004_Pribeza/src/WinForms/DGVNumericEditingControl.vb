' Provides a numeric text-box editor for a DGV grid cell. Keystrokes and pastes are filtered so
' the text stays one signed decimal number, and Value parses, rounds and clamps that text between
' MinValue and MaxValue. On each text change Value is recomputed; when it differs from the last
' one seen, SetColor recolors the text and the changed flag read through
' EditingControlValueChanged is raised. Before editing, PrepareEditingControlForEdit copies
' limits, decimals, nullability and the out-of-range color from a DgvNumericCell, and
' ApplyCellStyleToEditingControl copies alignment, font and back color from the cell style.
Imports System.ComponentModel
Namespace WinForms
<DescriptionAttribute("Sustituye al control TextBxox de Windows Forms, con el fin de agregar nuevass funcionalidades"), ToolboxItem(False)>
Public Class DGVNumericEditingControl
    Inherits TextBox
    Implements IDGVEditingControl

    ''' <summary>
    ''' Color requested by the caller through ForeColor; the color actually painted is chosen by
    ''' SetColor.
    ''' </summary>
    Private ColorNormal As Color = Color.FromKnownColor(KnownColor.ControlText)
    ''' <summary>
    ''' Color painted by SetColor when Value falls outside MinRecommendedValue..MaxRecommendedValue.
    ''' </summary>
    Private ColorEspecial As Color = Color.FromKnownColor(KnownColor.ControlText)

    ''' <summary>
    ''' Hard limits that Value clamps to. The MinValue and Maxvalue setters keep Minimo &lt;= Maximo
    ''' by moving the other bound.
    ''' </summary>
    Private Minimo As Decimal = 0
    ''' <summary>
    ''' Soft limits that only affect the text color, never the stored value.
    ''' </summary>
    Private MargenMinimo As Decimal = 0D
    Private Maximo As Decimal = 1000000D
    Private MargenMaximo As Decimal = 1000000D
    ''' <summary>
    ''' Number of decimals used to round Value; zero makes the key filter reject the decimal
    ''' separator.
    ''' </summary>
    Private Decimales As Byte = 2

    ''' <summary>
    ''' Last parsed value, so OnTextChanged can ignore edits that do not change the number, such as
    ''' typing a trailing zero after the separator.
    ''' </summary>
    Private LastValue As Decimal?

    Private Grid As DGV
    Private ReadOnly RowIndex As Integer

    ''' <summary>
    ''' Set by text changes, and readable or resettable by the grid through
    ''' EditingControlValueChanged.
    ''' </summary>
    Private ValorCambiado As Boolean = False


    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        If Not DesignMode Then
            ' A comparison with a Nothing side yields Nothing, and GetValueOrDefault turns that
            ' into False. So any change to or from an empty value counts as a change, as does an
            ' empty value following another empty value.
            If Not (Value = LastValue).GetValueOrDefault() Then
                LastValue = Value
                SetColor()
                ValorCambiado = True
            End If
        End If
    End Sub

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If Not e.Handled Then
            ' Lets through control characters for backspace and the Ctrl+C, Ctrl+V, Ctrl+X, Ctrl+Y
            ' and Ctrl+Z shortcuts without filtering. Pasted content is checked separately in
            ' WndProc.
            Select Case Asc(e.KeyChar)
                Case 3, 8, 22, 24, 25, 26
                    Exit Sub
                Case Else
                    Select Case e.KeyChar
                        ' Accepts both the culture separator and "." so the numeric keypad point
                        ' works under any culture.
                        Case GlobalProperties.DecimalChar, "."
                            If Decimales = 0 Then
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                e.Handled = True
                            ElseIf MyBase.Text.Contains(GlobalProperties.DecimalChar) AndAlso Not Me.SelectedText.Contains(GlobalProperties.DecimalChar) Then
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                e.Handled = True
                            ElseIf Me.SelectionStart = 0 AndAlso Me.SelectionLength = 0 AndAlso MyBase.Text.Contains(GlobalProperties.NegativeChar) Then
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                e.Handled = True
                            Else
                                ' A "." typed under a culture with a different separator is
                                ' swallowed, and the proper separator is sent instead. That sent
                                ' key comes back through this method and, being the separator, is
                                ' accepted unchanged.
                                If e.KeyChar <> GlobalProperties.DecimalChar Then
                                    SendKeys.SendWait(GlobalProperties.DecimalChar)
                                    e.Handled = True
                                End If
                            End If
                        Case GlobalProperties.NegativeChar
                            ' A sign is only allowed when negative values are possible, i.e. when
                            ' MinValue is below zero.
                            If Minimo >= 0D Then
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                e.Handled = True
                            ElseIf MyBase.Text.Contains(GlobalProperties.NegativeChar) AndAlso Not Me.SelectedText.Contains(GlobalProperties.NegativeChar) Then
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                e.Handled = True
                            ElseIf Me.SelectionStart > 0 Then
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                e.Handled = True
                            End If
                        Case Else
                            If Not Char.IsDigit(e.KeyChar) Then
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                e.Handled = True
                            End If
                    End Select
            End Select
        End If
    End Sub

    Protected Overrides Sub OnReadOnlyChanged(e As EventArgs)
        ' Re-applies the range color when ReadOnly toggles, before the base class raises
        ' ReadOnlyChanged.
        SetColor()
        MyBase.OnReadOnlyChanged(e)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Protected Overrides Sub WndProc(ByRef m As Message)
        'Filtrar "Pegar":
        If m.Msg = &H302 Then
            ' An invalid paste is replaced by a zero message, so the base window procedure never
            ' performs it.
            If Not ClipBoardHasValidNumber() Then
                m.Msg = 0
            End If
        End If
        MyBase.WndProc(m)
    End Sub

    'Propiedades "escondidas" para que no se
    ' visualicen por IntelliSense

#Region "Propiedades ocultas"
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Overloads ReadOnly Property Multiline() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Shadows TextBox.Text: reads return an empty string and writes are ignored. Code inside this
    ''' class must use MyBase.Text or Value to reach the real text.
    ''' </summary>
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Overloads Property Text() As String
        Get
            Return String.Empty
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Overloads ReadOnly Property AcceptsReturn() As Boolean
        Get
            Return False
        End Get
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Overloads ReadOnly Property AcceptsTab() As Boolean
        Get
            Return False
        End Get
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Overloads ReadOnly Property Scrollbars() As Object
        Get
            Return Nothing
        End Get
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Overloads ReadOnly Property Usesystempasswordchar() As Boolean
        Get
            Return False
        End Get
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never)>
    Public Overloads ReadOnly Property PasswordChar() As Char
        Get
            Return Nothing
        End Get
    End Property
#End Region

    <Description("Indica el color utilizado para dibujar texto en el control"), Category("Apariencia"), DefaultValue("ControlText")>
    Public Overloads Property ForeColor As Color
        Get
            ' Returns the normal color even while the special color is being shown.
            Return ColorNormal
        End Get
        Set(value As Color)
            ColorNormal = value
            SetColor()
        End Set
    End Property

    <Description("Indica el color utilizado para dibujar texto en el control cuando el valor del campo excede los márgenes indicados por MaxRecommendedValue y MinRecommendedValue"), Category("Comportamiento"), DefaultValue("ControlText")>
    Public Overloads Property ForeColorSpecial As Color
        Get
            Return ColorEspecial
        End Get
        Set(value As Color)
            ColorEspecial = value
            SetColor()
        End Set
    End Property

    <Description("Indica el valor máximo del número que se puede insertar en el campo"), Category("Comportamiento"), DefaultValue(1000000)>
    Public Overridable Property Maxvalue() As Decimal
        Get
            Return Maximo
        End Get
        Set(Value As Decimal)
            Maximo = Value
            ' Keeps the range valid. For example, with MinValue 10, setting Maxvalue to 5 also
            ' lowers MinValue to 5.
            If Minimo > Maximo Then Minimo = Maximo
        End Set
    End Property

    <Description("Indica el valor máximo recomendable para este campo. Si el valor del campo excede este valor, el color del texto cambia a ForeColorSpecial."), Category("Comportamiento"), DefaultValue(1000000)>
    Public Overridable Property MaxRecommendedValue() As Decimal
        Get
            Return MargenMaximo
        End Get
        Set(Value As Decimal)
            MargenMaximo = Value
            SetColor()
        End Set
    End Property

    <Description("Indica el valor mínimo recomendable para este campo. Si el valor del campo excede del valor mínimo el color es sustituido por ForeColorSpecial"), Category("Comportamiento"), DefaultValue(0)>
    Public Overridable Property MinRecommendedValue() As Decimal
        Get
            Return MargenMinimo
        End Get
        Set(Value As Decimal)
            MargenMinimo = Value
            SetColor()
        End Set
    End Property

    <Description("Indica el valor mínimo del número que se puede insertar en el campo"), Category("Comportamiento"), DefaultValue(0)>
    Public Overridable Property MinValue() As Decimal
        Get
            Return Minimo
        End Get
        Set(Value As Decimal)
            Minimo = Value
            ' Mirror of the Maxvalue rule. For example, with Maxvalue 5, setting MinValue to 8
            ' raises Maxvalue to 8.
            If Maximo < Minimo Then Maximo = Minimo
        End Set
    End Property

    <Description("Indica el número de decimales que se permitirá usar en este campo."), Category("Comportamiento"), DefaultValue(2)>
    Public Overridable Property Decimals() As Byte
        Get
            Return Decimales
        End Get
        Set(Value As Byte)
            Decimales = Value
        End Set
    End Property

    <Description("Obtiene o establece el valor numérico del campo."), Category("Comportamiento"), DefaultValue(0)>
    Public Overridable Property Value() As Decimal?
        Get

            Dim s As String = MyBase.Text

            ' Completes partial input such as "-.5" to "-0.5" and ".5" to "0.5" so IsNumeric and
            ' CDec accept it.
            If s.StartsWith(GlobalProperties.NegativeChar & GlobalProperties.DecimalChar) Then s = s.Replace(GlobalProperties.NegativeChar, GlobalProperties.NegativeChar & "0")
            If s.StartsWith(GlobalProperties.DecimalChar) Then s = "0" & s

            Dim D As Decimal

            If s = String.Empty OrElse Not IsNumeric(s) Then
                ' Empty or unparsable text yields Nothing only when Nullable. Otherwise it becomes
                ' 0 and is then clamped, so with MinValue 10 an empty non-nullable field reads as
                ' 10.
                If Nullable Then
                    Return Nothing
                Else
                    D = 0D
                End If
            Else
                Try
                    ' System.Math.Round on Decimal rounds half to even, so with 2 decimals 2.345 becomes
                    ' 2.34.
                    D = System.Math.Round(CDec(s), Decimales)
                Catch ex As OverflowException
                    ' Numbers too large for Decimal are treated as beyond the matching limit
                    ' instead of failing.
                    If s.StartsWith(GlobalProperties.NegativeChar) Then
                        Return Minimo
                    Else
                        Return Maximo
                    End If
                Catch ex As Exception
                    D = 0D
                End Try
            End If

            ' Clamps after rounding. For example, with Maxvalue 1000000 the text "2000000" reads
            ' as 1000000.
            If D < Minimo Then D = Minimo
            If D > Maximo Then D = Maximo
            Return D
        End Get
        Set(Value As Decimal?)
            If Value.HasValue Then
                ' Clamps, then rounds to Decimales, then formats with that many decimals and a
                ' leading zero, without parentheses for negatives. Digits are grouped only while
                ' the control is unfocused: Not Focused converts True to TriState.True and False
                ' to TriState.False, so editing text carries no group separators.
                If Value > Maximo Then Value = Maximo
                If Value < Minimo Then Value = Minimo
                Value = System.Math.Round(Value.Value, Decimales)
                MyBase.Text = FormatNumber(Value, Decimales, TriState.True, TriState.False, CType(Not Me.Focused, TriState))
            Else
                ' Nothing clears the text, which Value then reads back as Nothing only if Nullable
                ' is set.
                MyBase.Text = String.Empty
            End If
        End Set
    End Property

    <Description("Indica si el campo permitirá la introducción de valores nulos."), Category("Comportamiento"), DefaultValue(False)>
    Public Overridable Property Nullable() As Boolean

    Private Sub SetColor()
        ' Comparisons with an empty Value yield Nothing, which If treats as false, so an empty
        ' field gets the normal color.
        If Value > MargenMaximo OrElse Value < MargenMinimo Then
            MyBase.ForeColor = ColorEspecial
        Else
            MyBase.ForeColor = ColorNormal
        End If
    End Sub

    Private Function ClipBoardHasValidNumber() As Boolean
        Dim edClipBoard As IDataObject = Clipboard.GetDataObject()
        ' Rejects the paste unless the clipboard holds text that parses as a Decimal.
        If Not edClipBoard.GetDataPresent(DataFormats.Text) Then Return False
        Dim ClipText As String = CStr(edClipBoard.GetData(DataFormats.Text))
        If Not IsNumeric(ClipText) Then Return False
        Dim Numero As Decimal
        Try
            Numero = CDec(ClipText)
        Catch ex As OverflowException
            Return False
        End Try
        ' Requires the clipboard text to equal the parsed number's own string form. This rejects
        ' forms that parse but are not plain, for example "01" (which becomes "1") or text with
        ' group separators.
        If Numero.ToString <> ClipText Then Return False
        ' Applies the same separator and sign rules as OnKeyPress: no second separator or sign
        ' unless the selection will replace the existing one, and a sign only when the caret is at
        ' position 0.
        If ClipText.Contains(GlobalProperties.DecimalChar) AndAlso MyBase.Text.Contains(GlobalProperties.DecimalChar) AndAlso Not Me.SelectedText.Contains(GlobalProperties.DecimalChar) Then Return False
        If ClipText.Contains(GlobalProperties.NegativeChar) AndAlso MyBase.Text.Contains(GlobalProperties.NegativeChar) AndAlso Not Me.SelectedText.Contains(GlobalProperties.NegativeChar) Then Return False
        If ClipText.Contains(GlobalProperties.NegativeChar) AndAlso Me.SelectionStart <> 0 Then Return False
        Return True
    End Function

    Public Sub SetFocus() Implements IDGVEditingControl.SetFocus
        MyBase.Select()
    End Sub

    Public Sub ApplyCellStyleToEditingControl(dataGridViewCellStyle As DGVCellStyle) Implements IDGVEditingControl.ApplyCellStyleToEditingControl

        ' Collapses the nine grid alignments to the three horizontal ones a single-line TextBox
        ' supports; vertical placement is dropped.
        Select Case dataGridViewCellStyle.Align
            Case DGVContentAlignment.BottomCenter, DGVContentAlignment.MiddleCenter, DGVContentAlignment.TopCenter
                Me.TextAlign = HorizontalAlignment.Center
            Case DGVContentAlignment.BottomLeft, DGVContentAlignment.MiddleLeft, DGVContentAlignment.TopLeft
                Me.TextAlign = HorizontalAlignment.Left
            Case DGVContentAlignment.BottomRight, DGVContentAlignment.MiddleRight, DGVContentAlignment.TopRight
                Me.TextAlign = HorizontalAlignment.Right
        End Select
        ' Uses a clone of the style's font, not the style's own Font instance.
        Me.Font = CType(dataGridViewCellStyle.Font.Clone(), Font)
        Me.BackColor = dataGridViewCellStyle.BackColor
    End Sub

    Public Property DataGrid() As DGV Implements IDGVEditingControl.DataGrid
        Get
            Return Grid
        End Get
        Set(ByVal value As DGV)
            Grid = value
        End Set
    End Property

    Public Property EditingControlFormattedValue() As Object Implements IDGVEditingControl.EditingControlFormattedValue
        Get
            ' The grid exchanges the numeric Value (possibly Nothing), not the display string.
            Return Value
        End Get
        Set(Value As Object)
            Me.Value = CType(Value, Decimal?)
        End Set
    End Property


    Public Property EditingControlValueChanged() As Boolean Implements IDGVEditingControl.EditingControlValueChanged
        Get
            Return ValorCambiado
        End Get
        Set(Value As Boolean)
            ValorCambiado = Value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDGVEditingControl.EditingControlWantsInputKey
        ' Left stays in the editor while the caret can still move or a selection can collapse.
        ' Right stays until the caret reaches the end of the text, and Up and Down always go to
        ' the grid. Any other key goes to whichever side the grid did not claim.
        If keyData = Keys.Left AndAlso (SelectionStart > 0 OrElse
                                        SelectionLength > 0) Then Return True
        If keyData = Keys.Right AndAlso SelectionStart < MyBase.Text.Length Then Return True
        If keyData = Keys.Up OrElse keyData = Keys.Down Then Return False
        Return Not dataGridViewWantsInputKey
    End Function

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDGVEditingControl.EditingPanelCursor
        Get
            Return Cursor
        End Get
    End Property

    Public Sub PrepareEditingControlForEdit(Cell As DGVCell) Implements IDGVEditingControl.PrepareEditingControlForEdit
        ' The cell must be a DgvNumericCell; its settings replace this editor's limits and colors.
        Dim d As DgvNumericCell = Cell
        Decimales = d.Decimals
        ' Maxvalue is set before MinValue, so a new minimum above the new maximum raises the
        ' maximum, not the reverse.
        Maxvalue = d.MaxValue
        MinValue = d.MinValue
        Nullable = d.Nullable
        MaxRecommendedValue = d.MaxRangeValue
        MinRecommendedValue = d.MinRangeValue
        ' Assigned to the field directly, so the painted color changes only on the next SetColor
        ' call, such as the next text change.
        ColorEspecial = d.OutOfRangeColor
    End Sub

    Public Sub SelectAllText() Implements IDGVEditingControl.SelectAllText
        SelectAll()
    End Sub

    Public Function Validate() As ValidationFailsReason Implements IDGVEditingControl.Validate
        ' Reports success for any content; range enforcement happens in Value instead.
        Return ValidationFailsReason.None
    End Function
End Class
End Namespace
