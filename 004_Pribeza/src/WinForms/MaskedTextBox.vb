' Extends the masked text box with database binding and form-aware behaviour. It names a database
' field and exposes its text as the field value through IDbControl. It marks an owning DataForm as
' modified whenever the text changes and tints its background by state: read-only, focused or
' normal. Enter and Escape move focus, and leaving the control is blocked while a required value
' is empty. Validar does that required check, uses the DataForm's saving state to decide when the
' check applies, and reports failures through ValidationFails.
Namespace WinForms

    <System.ComponentModel.Description("Sustituye al control TextBxox de Windows Forms, con el fin de agregar nuevass funcionalidades")>
    Public Class MaskedTextBox
        Inherits System.Windows.Forms.MaskedTextBox
        Implements IDbControl

        Private Obligatorio As Boolean = False

        ''' <summary>
        ''' The three backgrounds SetColor chooses between; the public BackColor property reads and
        ''' writes only the normal one.
        ''' </summary>
        Private ColorFondoNormal As System.Drawing.Color = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        Private ColorFondoFoco As System.Drawing.Color = System.Drawing.Color.Azure
        Private ColorFondoSl As System.Drawing.Color = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Info)

        Private Campo As String = String.Empty

        Public Sub New()
            ' Activation is checked first, on every construction of the control.
            Licensing.Licensing.VerifyActivation()
        End Sub

#Region "Métodos y eventos asociados"

        Public Event ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs)

        Protected Overridable Overloads Sub OnValidationFails(ByVal e As ValidationFailsEventArgs)
            RaiseEvent ValidationFails(Me, e)
        End Sub

        ''' <summary>
        ''' Only at run time and only for controls bound to a field: an edit sets Modified on the
        ''' owning form when Tools.FindType identifies it as a DataForm.
        ''' </summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not Me.DesignMode Then
                If Not String.IsNullOrEmpty(Me.DataBaseField) Then
                    Dim IsForm As Boolean = Not IsNothing(Me.FindForm())
                    If IsForm Then
                        If Tools.FindType(Me.FindForm(), GetType(DataForm)) Then
                            CType(Me.FindForm(), DataForm).Modified = True
                        End If
                    End If
                End If
            End If
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            ' Focused is already true here, so SetColor picks the focus color; single-line text is
            ' selected in full, while multi-line text keeps the caret at the end.
            SetColor()

            If Not Multiline Then
                SelectAll()
            Else
                SelectionStart = Text.Length
            End If

            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            ' Focused is false by now, so the color goes back to the normal or read-only one.
            SetColor()
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnValidating(e As System.ComponentModel.CancelEventArgs)
            ' Cancelling keeps focus in the control while a required value is missing.
            e.Cancel = Not Validar()
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled Then
                ' Acts only if no earlier handler took the key; the key press is suppressed, and
                ' MoveFocus receives True as its second argument for Enter and False for Escape.
                If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    GlobalProperties.MoveFocus(Me, e.KeyCode = Keys.Enter, True)
                End If
            End If
        End Sub

        Protected Overrides Sub OnReadOnlyChanged(e As EventArgs)
            SetColor()
            MyBase.OnReadOnlyChanged(e)
        End Sub

        <System.ComponentModel.Description("Indica el color de fondo del control cuando se marca como Solo Lectura"),
        System.ComponentModel.Category("Apariencia"),
        System.ComponentModel.DefaultValue(GetType(System.Drawing.Color), "Info")>
        Public Overridable Property ReadOnlyBackColor() As System.Drawing.Color
            Get
                Return ColorFondoSl
            End Get
            Set(ByVal value As System.Drawing.Color)
                ColorFondoSl = value
                SetColor()
            End Set
        End Property

        <System.ComponentModel.Description("Indica el color de fondo del control cuando contiene el foco"),
        System.ComponentModel.Category("Apariencia"),
        System.ComponentModel.DefaultValue(GetType(System.Drawing.Color), "Azure")>
        Public Overridable Property FocusedBackColor() As System.Drawing.Color
            Get
                Return ColorFondoFoco
            End Get
            Set(ByVal value As System.Drawing.Color)
                ColorFondoFoco = value
                SetColor()
            End Set
        End Property

        <System.ComponentModel.Description("Indica el color de fondo del control cuando no se encuentra seleccionado por el usuario"),
        System.ComponentModel.Category("Apariencia"),
        System.ComponentModel.DefaultValue(GetType(System.Drawing.Color), "Window")>
        Public Overridable Shadows Property BackColor() As System.Drawing.Color
            Get
                Return ColorFondoNormal
            End Get
            Set(ByVal value As System.Drawing.Color)
                ColorFondoNormal = value
                SetColor()
            End Set
        End Property

        <System.ComponentModel.Category("Comportamiento"),
        System.ComponentModel.Description("Define si el campo debe tener contenido obligatoriamente"),
        System.ComponentModel.DefaultValue(False)>
        Public Overridable Property IsRequired() As Boolean
            Get
                Return Obligatorio
            End Get
            Set(ByVal value As Boolean)
                Obligatorio = value
            End Set
        End Property

#End Region

        <System.ComponentModel.Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario."),
        System.ComponentModel.Category("Data"),
        System.ComponentModel.TypeConverterAttribute(GetType(Data.FieldKeySelector))>
        Public Overridable Property DataBaseField() As String Implements IDbControl.DataBaseField
            Get
                Return Campo
            End Get
            Set(ByVal value As String)
                Campo = value
            End Set
        End Property

        ''' <summary>
        ''' Reads the Text as it currently stands and converts incoming values with CStr before
        ''' assigning them.
        ''' </summary>
        Public Overridable Property DataBaseValue() As Object Implements IDbControl.DataBaseValue
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = CStr(value)
            End Set
        End Property

#Region "Métodos y eventos sin interfaz"

        Private Sub SetColor()
            ' Read-only takes precedence over focus, so a focused read-only control still shows
            ' ReadOnlyBackColor.
            If Me.ReadOnly Then
                MyBase.BackColor = ColorFondoSl
            ElseIf Focused Then
                MyBase.BackColor = ColorFondoFoco
            Else
                MyBase.BackColor = ColorFondoNormal
            End If
        End Sub

#End Region

        Public Function Validar() As Boolean
            Dim frm As Form = Me.FindForm()

            ' Outside a DataForm the required check always applies.
            Dim isSaving As Boolean = True
            If Tools.FindType(frm, GetType(DataForm)) Then
                ' Inside a DataForm the check applies when another control is active or the form
                ' is saving; for example, a required, empty control that is itself active on a
                ' form that is not saving gets False here, and Validar returns True.
                isSaving = Not (FindForm.ActiveControl.Name = Name) Or CType(frm, DataForm).IsSaving
            End If

            ' On failure this raises ValidationFails with IsRequired, returns focus to this
            ' control and makes OnValidating cancel.
            If Me.Text = "" And Obligatorio And isSaving Then
                OnValidationFails(New ValidationFailsEventArgs(ValidationFailsReason.IsRequired))
                Me.Select()
                Return False
            End If
            Return True
        End Function

        Public Overloads Sub ClearData() Implements IDbControl.ClearData
            ' Clearing changes Text, which goes through OnTextChanged and can also mark the
            ' DataForm as modified.
            Clear()
        End Sub

    End Class

End Namespace
