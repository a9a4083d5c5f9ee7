' Collects one value from the user, either text, a decimal or an optional date, through a modal
' FrmInput dialog. An InputBox instance only holds settings; each instance ShowDialog builds a new
' FrmInput, copies the settings that fit its value kind onto it, shows it over Parent and disposes
' it afterwards. The shared ShowDialog overloads create an instance, set the few options they take
' and forward to the matching instance method. The ByRef argument receives the dialog's value only
' when it closes with OK, and every other outcome is reported as Cancel.
Imports System.Windows.Forms

Namespace WinForms
    Public NotInheritable Class InputBox
        Public Property DialogTitle As String
        Public Property FieldTitle As String
        Public Property Parent As Form
        Public Property Location As Point
        Public Property Size As Size
        ''' <summary>
        ''' Typed Object and compared with numbers late-bound; only a value above zero limits the
        ''' text, both as the text box MaxLength and when trimming the initial text.
        ''' </summary>
        Public Property MaxLenght As Object
        Public Property IsRequired As Boolean
        Public Property FailText As String
        Public Property AcceptButtonText As String
        Public Property CancelButtonText As String
        ''' <summary>
        ''' Decimals, MaxValue and MinValue reach only the decimal dialog; the default range is 0 to
        ''' 100, so callers whose values fall outside it must set both bounds.
        ''' </summary>
        Public Property Decimals As Byte
        Public Property PassWordChar As Char
        Public Property MaxValue As Decimal = 100
        Public Property MinValue As Decimal = 0
        ''' <summary>
        ''' AutoFill and FillChar are passed only to the text dialog's TextBox.
        ''' </summary>
        Public Property AutoFill As Boolean = False
        Public Property FillChar As Char = "0"c

        ''' <summary>
        ''' Every other constructor chains here, so a dialog is 400 by 140 with ACEPTAR and CANCELAR
        ''' buttons unless these are changed after construction.
        ''' </summary>
        Public Sub New()
            Me.Size = New Size(400, 140)
            Me.AcceptButtonText = "ACEPTAR"
            Me.CancelButtonText = "CANCELAR"
        End Sub

        Public Sub New(ByVal DialogTitle As String, ByVal FieldTitle As String)
            Me.New()
            Me.DialogTitle = DialogTitle
            Me.FieldTitle = FieldTitle
        End Sub

        Public Sub New(ByVal DialogTitle As String, ByVal FieldTitle As String, ByVal PasswordChar As String)
            Me.New()
            Me.DialogTitle = DialogTitle
            Me.FieldTitle = FieldTitle
            Me.PassWordChar = PasswordChar
        End Sub

        ''' <summary>
        ''' Each shared overload builds a configured instance and returns the result of its instance
        ''' ShowDialog, so no instance outlives the call.
        ''' </summary>
        Public Shared Function ShowDialog(ByVal DialogTitle As String, ByVal FieldTitle As String, ByRef Text As String) As DialogResult
            Return (New InputBox(DialogTitle, FieldTitle)).ShowDialog(Text)
        End Function

        Public Shared Function ShowDialog(ByVal DialogTitle As String, ByVal FieldTitle As String, ByRef Text As String, ByVal PasswordChar As String) As DialogResult
            Return (New InputBox(DialogTitle, FieldTitle, PasswordChar)).ShowDialog(Text)
        End Function

        Public Shared Function ShowDialog(ByVal DialogTitle As String, ByVal FieldTitle As String, ByRef Text As String, ByVal MaxLenght As Integer) As DialogResult
            Dim NewInput As InputBox = New InputBox(DialogTitle, FieldTitle)
            NewInput.MaxLenght = MaxLenght

            Return NewInput.ShowDialog(Text)
        End Function

        Public Shared Function ShowDialog(ByVal DialogTitle As String, ByVal FieldTitle As String, ByRef Value As Decimal) As DialogResult
            Return (New InputBox(DialogTitle, FieldTitle)).ShowDialog(Value)
        End Function

        ''' <summary>
        ''' The Integer bounds widen to Decimal when stored.
        ''' </summary>
        Public Shared Function ShowDialog(ByVal DialogTitle As String, ByVal FieldTitle As String, ByRef Value As Decimal, ByVal MinValue As Integer, ByVal MaxValue As Integer) As DialogResult
            Dim NewInput As InputBox = New InputBox(DialogTitle, FieldTitle)
            NewInput.MinValue = MinValue
            NewInput.MaxValue = MaxValue

            Return NewInput.ShowDialog(Value)
        End Function

        Public Shared Function ShowDialog(ByVal DialogTitle As String, ByVal FieldTitle As String, ByRef Value As Decimal, ByVal Decimals As Byte) As DialogResult
            Dim NewInput As InputBox = New InputBox(DialogTitle, FieldTitle)
            NewInput.Decimals = Decimals

            Return NewInput.ShowDialog(Value)
        End Function

        Public Shared Function ShowDialog(ByVal DialogTitle As String, ByVal FieldTitle As String, ByRef Value As Decimal, ByVal MinValue As Integer, ByVal MaxValue As Integer, ByVal Decimals As Byte) As DialogResult
            Dim NewInput As InputBox = New InputBox(DialogTitle, FieldTitle)
            NewInput.MinValue = MinValue
            NewInput.MaxValue = MaxValue
            NewInput.Decimals = Decimals

            Return NewInput.ShowDialog(Value)
        End Function

        ''' <summary>
        ''' Unlike the overload below, this one always makes the date required.
        ''' </summary>
        Public Shared Function ShowDialog(ByVal DialogTitle As String, ByVal FieldTitle As String, ByRef DateValue As Date?) As DialogResult
            Dim NewInput As InputBox = New InputBox(DialogTitle, FieldTitle)
            NewInput.IsRequired = True
            Return NewInput.ShowDialog(DateValue)
        End Function

        Public Shared Function ShowDialog(ByVal DialogTitle As String, ByVal FieldTitle As String, ByRef DateValue As Date?, ByVal IsRequired As Boolean) As DialogResult
            Dim NewInput As InputBox = New InputBox(DialogTitle, FieldTitle)
            NewInput.IsRequired = IsRequired
            Return NewInput.ShowDialog(DateValue)
        End Function

        ''' <summary>
        ''' Shows the plain text box; Location and Size replace the dialog's own only when they
        ''' differ from Point.Empty and Size.Empty, so a location of exactly (0, 0) cannot be
        ''' requested.
        ''' </summary>
        Public Function ShowDialog(ByRef Text As String) As DialogResult
            Using NewDialog As New FrmInput With {.StartPosition = FormStartPosition.CenterParent}
                If Not Me.Location.Equals(Point.Empty) Then NewDialog.Location = Me.Location
                If Not Me.Size.Equals(Size.Empty) Then NewDialog.Size = Me.Size
                NewDialog.CmdOk.Text = Me.AcceptButtonText
                NewDialog.CmdCancel.Text = Me.CancelButtonText
                If Me.MaxLenght > 0 Then NewDialog.TextBox.MaxLength = Me.MaxLenght
                NewDialog.TextBox.AutoFill = AutoFill
                NewDialog.TextBox.FillCharacter = FillChar
                NewDialog.TextBox.IsRequired = IsRequired

                If Text IsNot Nothing Then
                    ' El objetivo es evitar el giro cuando se utiliza la funcion de recuperacion de
                    ' textos del usuario --> VB.MisTextos.LeerValorTexto
                    If Text.Length > Me.MaxLenght AndAlso Me.MaxLenght > 0 Then
                        ' The caller's variable is trimmed here, before the dialog is shown, so it
                        ' stays shortened even if the user cancels; with MaxLenght 5, "abcdefgh"
                        ' becomes "abcde".
                        Text = Text.Substring(0, Me.MaxLenght)
                    End If
                    NewDialog.TextBox.Text = Text
                End If

                If Me.PassWordChar <> "" Then NewDialog.TextBox.PasswordChar = Me.PassWordChar

                NewDialog.Text = Me.DialogTitle
                NewDialog.Label.Text = Me.FieldTitle
                NewDialog.ErrText = Me.FailText

                ' Any result other than OK, including closing the window, is returned as Cancel
                ' and leaves Text as it was after trimming.
                If NewDialog.ShowDialog(Me.Parent) = DialogResult.OK Then
                    Text = NewDialog.TextBox.Text
                    Return DialogResult.OK
                End If

                Return DialogResult.Cancel
            End Using
        End Function

        ''' <summary>
        ''' Swaps the text box for the numeric box and passes the range and decimal count to it.
        ''' </summary>
        Public Function ShowDialog(ByRef Value As Decimal) As DialogResult
            Using NewDialog As New FrmInput
                NewDialog.StartPosition = FormStartPosition.CenterParent
                If Not Me.Location.Equals(Point.Empty) Then NewDialog.Location = Me.Location
                If Not Me.Size.Equals(Size.Empty) Then NewDialog.Size = Me.Size
                NewDialog.CmdOk.Text = Me.AcceptButtonText
                NewDialog.CmdCancel.Text = Me.CancelButtonText

                NewDialog.TextBox.Hide()
                NewDialog.NumericTextBox.Show()
                NewDialog.NumericTextBox.MinValue = Me.MinValue
                NewDialog.NumericTextBox.Maxvalue = Me.MaxValue
                NewDialog.NumericTextBox.Decimals = Me.Decimals

                ' The caller's value is preloaded only when Tools.Between accepts it against
                ' MinValue and MaxValue; otherwise the numeric box starts from its own value.
                If Tools.Between(Value, Me.MinValue, Me.MaxValue) Then
                    NewDialog.NumericTextBox.Value = Value
                End If


                NewDialog.Text = Me.DialogTitle
                NewDialog.Label.Text = Me.FieldTitle
                NewDialog.ErrText = Me.FailText

                If NewDialog.ShowDialog(Me.Parent) = DialogResult.OK Then
                    ' Value changes only on OK, so a cancelled dialog leaves the caller's number
                    ' untouched.
                    Value = NewDialog.NumericTextBox.Value
                    Return DialogResult.OK
                End If

                Return DialogResult.Cancel
            End Using
        End Function

        ''' <summary>
        ''' Swaps the text box for the date picker; the nullable value is passed as it is, so
        ''' Nothing reaches the picker when no date is given, and IsRequired becomes the picker's
        ''' setting.
        ''' </summary>
        Public Function ShowDialog(ByRef Value As Date?) As DialogResult
            Using NewDialog As New FrmInput With {.StartPosition = FormStartPosition.CenterParent}
                If Not Me.Location.Equals(Point.Empty) Then NewDialog.Location = Me.Location
                If Not Me.Size.Equals(Size.Empty) Then NewDialog.Size = Me.Size
                NewDialog.CmdOk.Text = Me.AcceptButtonText
                NewDialog.CmdCancel.Text = Me.CancelButtonText

                NewDialog.TextBox.Hide()
                NewDialog.DatePicker.Show()
                NewDialog.DatePicker.IsRequired = IsRequired
                NewDialog.DatePicker.DateValue = Value

                NewDialog.Text = Me.DialogTitle
                NewDialog.Label.Text = Me.FieldTitle
                NewDialog.ErrText = Me.FailText

                If NewDialog.ShowDialog(Me.Parent) = DialogResult.OK Then
                    ' Only on OK does the picker's DateValue replace the caller's value.
                    Value = NewDialog.DatePicker.DateValue
                    Return DialogResult.OK
                End If

                Return DialogResult.Cancel
            End Using
        End Function
    End Class
End Namespace
