Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports Pribeza.Licensing
Imports Pribeza.WinForms.Componentes

Namespace WinForms
    ''' <summary>
    ''' Single-line, uppercase identifier box. It keeps only digits, letters, dots and SpecialChars,
    ''' pads to MaxLength and, on a DataForm, reads the matching record when validated.
    ''' </summary>
    <Description("Clase de edición de texto usada para controlar que los usuarios escriban caracteres válidos para insertar en la base de datos como identificadores")>
    Public Class IDTextBox
        Inherits TextBox

        'Propiedades del control
        Private Rellenar As Boolean = True 'Si hay que rellenar o no
        Private CaracterRelleno As Char = "0"c 'El caracter de relleno
        'Los diferentes colores de fondo
        Private ColorFondoNormal As Color = Color.FromKnownColor(KnownColor.Window)
        Private ColorFondoFoco As Color = Color.Azure
        Private ColorFondoSl As Color = Color.FromKnownColor(KnownColor.Info)
        ''' <summary>
        ''' Last text that passed Validar. Non-empty text equal to this is accepted again without
        ''' reloading.
        ''' </summary>
        Friend UltimoValor As String = ""
        ''' <summary>
        ''' Placed without escaping inside a regex character class, so it must be written in regex
        ''' syntax.
        ''' </summary>
        Private _SpecialChars As String = "\\/\\-"

        'Eventos relacionados con la validación
        Public Event Validating(sender As Object, e As ValidatingEventArgs)

        Public Event PreviewValidating(sender As Object, e As CancelEventArgs)

        Public Event ValidationFails(sender As Object, e As ValidationFailsEventArgs)
        'A ValidationFails event is raised by the Validating event handler when it's validation fails
        Protected Overridable Sub OnValidationFails(e As ValidationFailsEventArgs)
            RaiseEvent ValidationFails(Me, e)
        End Sub

        Protected Overridable Sub OnPreviewValidating(e As CancelEventArgs)
            RaiseEvent PreviewValidating(Me, e)
        End Sub

        'Properties we won't want to include in this control
        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Event AcceptsTabChanged()

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Event ControlAdded()

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Event ControlRemoved()

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Event MultiLineChanged()

        Public Sub New()
            Licensing.Licensing.VerifyActivation()   'Verify if the product was activated.

            ' Set on the base because the shadowed CharacterCasing setter ignores assignments.
            MyBase.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        End Sub

        <Description("Indica el color de fondo que mostrará el control cuando no se encuentra seleccionado")>
        <Category("Apariencia")>
        <DefaultValue(GetType(Color), "Window")>
        Public Overridable Shadows Property BackColor As Color
            Get
                Return ColorFondoNormal
            End Get
            Set
                ColorFondoNormal = Value
                SelectColor()
            End Set
        End Property

        <Description("Indica el color de fondo del control cuando se encuentra seleccionado por el usuario")>
        <Category("Apariencia")>
        <DefaultValue(GetType(Color), "Azure")>
        Public Overridable Property FocusedBackColor As Color
            Get
                Return ColorFondoFoco
            End Get
            Set
                ColorFondoFoco = Value
                SelectColor()
            End Set
        End Property

        <Description("Indica el color de fondo del control cuando se marca como ReadOnly")>
        <Category("Apariencia")>
        <DefaultValue(GetType(Color), "Info")>
        Public Overridable Property ReadOnlyBackColor As Color
            Get
                Return ColorFondoSl
            End Get
            Set
                ColorFondoSl = Value
                SelectColor()
            End Set
        End Property

        <Description("Indica si el campo se debe rellenar automáticamente hasta su longitud máxima")>
        <Category("Comportamiento")>
        <DefaultValue(True)>
        Public Overridable Property AutoFill As Boolean
            Get
                Return Rellenar
            End Get
            Set
                Rellenar = Value
            End Set
        End Property

        <Description("Indica el caracter de relleno que se debe utilizar para rellenar automáticamente el contenido del campo hasta su longítud máxima")>
        <Category("Comportamiento")>
        <DefaultValue("0")>
        Public Overridable Property FillCharacter As Char
            Get
                Return CaracterRelleno
            End Get
            Set
                CaracterRelleno = Value
            End Set
        End Property

        <Description("Indica una cadena con los caracteres especiales que acepta el campo. Esta cadena debe establecerse con el formato de las expresiones regulares.")>
        <Category("Comportamiento")>
        <DefaultValue("\\/\\-")>
        Public Overridable Property SpecialChars As String
            Get
                Return _SpecialChars
            End Get
            Set
                If Value Is Nothing Then
                    Throw New ArgumentException("Value debe contener una valor de cadena.")
                End If

                ' Raising OnTextChanged filters the current text again with the new character set.
                If Value <> _SpecialChars Then
                    _SpecialChars = Value
                    OnTextChanged(EventArgs.Empty)
                End If
            End Set
        End Property

        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Property AcceptsReturn
            Get
                Return False
            End Get
            Set(value)
            End Set
        End Property

        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Property AcceptsTab
            Get
                Return False
            End Get
            Set(value)
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Shadows Property AutoCompleteMode
            Get
                Return False
            End Get
            Set(value)
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Shadows Property AutoCompleteSource
            Get
                Return False
            End Get
            Set(value)
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Shadows Property AutoCompleteCustomSource
            Get
                Return False
            End Get
            Set(value)
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Shadows Property CharacterCasing
            Get
                Return MyBase.CharacterCasing
            End Get
            Set
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Shadows Property Lines
            Get
                Return False
            End Get
            Set(value)
            End Set
        End Property

        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Overrides Property Multiline As Boolean
            Get
                Return False
            End Get
            Set(value As Boolean)
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Shadows Property PasswordChar
            Get
                Return False
            End Get
            Set(value)
            End Set
        End Property

        <EditorBrowsable(EditorBrowsableState.Never)>
        <Browsable(False)>
        Public Shadows Property ScrollBars
            Get
                Return False
            End Get
            Set(value)
            End Set
        End Property

        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Shadows Property UseSystemPasswordChar As Boolean
            Get
                Return False
            End Get
            Set
            End Set
        End Property

        ''' <summary>
        ''' Recolours on each focus change, because SelectColor decides by reading Focused.
        ''' </summary>
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            SelectColor()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            SelectColor()
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            SelectAll()
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            ' The base runs first so KeyDown handlers can set Handled and stop the Enter and
            ' Escape behaviour.
            MyBase.OnKeyDown(e)

            If Not e.Handled Then
                If e.KeyCode = Keys.Enter Then
                    e.Handled = True
                    ' Suppressing the key press stops the Enter character from reaching the box.
                    e.SuppressKeyPress = True
                    MoveFocus(Me, True)
                ElseIf e.KeyCode = Keys.Escape Then
                    ' Requires the control to be placed on a form.
                    FindForm.Close()
                End If
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            'El siguiente bloque de código sirve para remover los caracteres no válidos del texto
            Dim s As String = Regex.Replace(Text.ToUpper, String.Format("[^0-9A-Z\.{0}]", SpecialChars), "")
            ' The uppercased text is filtered, so lowercase letters survive as uppercase and this
            ' branch still runs to rewrite Text.
            If s <> Text Then
                Dim pos As Integer = SelectionStart
                ' Moves the caret left by the number of removed characters. For example, typing
                ' "#" into "AB" at position 1 gives "A#B" with the caret at 2; it becomes "AB"
                ' with the caret at 1.
                pos -= (Text.Length - s.Length)
                If pos > s.Length Then
                    pos = s.Length
                End If
                ' Setting Text runs this method again. The cleaned text then matches, so the base
                ' TextChanged event fires once, for the cleaned value.
                Text = s
                If pos > 0 Then
                    SelectionStart = pos
                End If
            Else
                MyBase.OnTextChanged(e)
            End If
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            ' Mono validates the focused box while its form is disposed (removed from its tab), past the AutoValidate.Disable DataForm.Dispose sets; .NET does not.
            If FindForm()?.Disposing Then Return
            ' If a PreviewValidating handler sets Cancel, OrElse short-circuits and Validar is not
            ' called at all.
            OnPreviewValidating(e)

            'Se ha validado el control. Esto significa que tenemos que lanzar la carga del objeto correspondiente, dejándolo en disposición de mostrar el registro relacionado
            e.Cancel = e.Cancel OrElse Not Validar()
        End Sub

        Protected Overrides Sub OnReadOnlyChanged(e As EventArgs)
            SelectColor()
            MyBase.OnReadOnlyChanged(e)
        End Sub

        'Determina el color de fondo que el control debe mostrar
        Private Sub SelectColor()
            ' Read-only takes priority over focus when choosing the colour.
            If [ReadOnly] Then
                MyBase.BackColor = ColorFondoSl
            ElseIf Focused Then
                MyBase.BackColor = ColorFondoFoco
            Else
                MyBase.BackColor = ColorFondoNormal
            End If
        End Sub

        ''' <summary>
        ''' Performs a validation on the form, unloading and charging the corresponding rows in the tables
        ''' </summary>
        Public Function Validar() As Boolean
            'El siguiente método declara la validación. Hay 3 casos posibles de validación
            '1). El valor del control ha cambiado. Se ha introducido algo
            '2). El valor del control no ha cambiado (Es idéntico al campo que tiene el usuario). No hay que hacer nada
            '3). El valor al que hay que ir esta vacío. Hay que dejar vacía el área de título.

            'Para controlar si un control se ha validado o no, tenemos que tener en cuenta 2 variables: La propiedad Validated y un control encapsulado UltimoValor en el
            'formulario. En UltimoValor guardaremos el último texto valido para posibles comprobaciones
            If DesignMode OrElse (Text = UltimoValor And Text <> String.Empty) Then
                ' Empty text is never accepted here, so it always goes on to become "." below.
                Return True
            End If

            'El control se ha modificado, vamos a comprobar si ha quedado validado correctamente
            'Si se ha validado, vamos a comprobar que el formato del texto incluido es válido
            'Si hay que verificar el relleno de ceros, lo hacemos aquí (calculamos el valor de la cadena de relleno automáticamente)
            If Rellenar Then
                ' A single dot that is not at the end marks where fill characters are inserted.
                ' For example, with MaxLength 6, "12.5" has 6 - 4 + 1 = 3 fill characters put in
                ' place of the dot, giving "120005".
                Dim Puntos As Integer = Regex.Matches(Text, "\.").Count
                If Puntos = 1 AndAlso Not Text.EndsWith(".") Then
                    Dim NewVal As String = Text.Replace(".", StrDup(MaxLength - Text.Length + 1, FillCharacter))
                    If Not Text = NewVal Then
                        Text = NewVal
                    End If
                End If
            End If

            'En caso de que el control quede vacío, quiere decir que la validación es satisfactoria y no hay que realizar la carga de datos
            If Text = String.Empty Then
                ' An empty identifier is turned into "." so it skips padding and is read and
                ' stored as ".".
                Text = "."
            End If

            'Si hay que normalizar el control, lo normalizamos
            If Not Text.EndsWith(".") AndAlso Rellenar Then
                ' For example, with MaxLength 6 and fill "0", "42" becomes "000042". Text already
                ' at MaxLength or longer is left unchanged.
                Text = Text.Trim.PadLeft(MaxLength, CaracterRelleno)
            End If

            'Validamos el control
            Dim Frm As Control = FindForm()
            ' Outside a DataForm there is no record to load, so any filtered text is accepted.
            If Not FindType(Frm, GetType(DataForm)) Then
                UltimoValor = Text
                Return True
            Else
                Dim DFrm As DataForm = DirectCast(Frm, DataForm)

                'En caso de tener que validar, vamos a leer el valor a ver
                If Not DFrm.Validar Then
                    Return False
                ElseIf DFrm.DB IsNot Nothing AndAlso Not DFrm.DB.Read(Text) Then
                    'Excepción en la carga de datos
                    Return False
                Else
                    ' Handlers get the previously accepted value; Text already holds the new one.
                    Dim e = New ValidatingEventArgs(UltimoValor)
                    RaiseEvent Validating(Me, e)
                    If e.Cancel Then
                        'Excepcion en la carga de datos
                        Return False
                    Else
                        ' UltimoValor is updated only after the row loads. A failed read or a
                        ' cancelled event leaves it as it was, so the next validation tries again.
                        DFrm.LoadDBRow()
                        UltimoValor = Text
                        Return True
                    End If
                End If
            End If
        End Function
    End Class
End Namespace
