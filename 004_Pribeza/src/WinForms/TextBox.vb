' A Windows Forms text box that can look its value up in a related data table and adds per-state
' background colours, a watermark, digit-only input and keyboard shortcuts. Assigned or typed
' values pass through Validar and LeeDB. Validar checks for required content and pads the text,
' then LeeDB reads the related table, replaces the text with the table's ID and copies field
' values into the controls listed in RelatedFields. The search key calls Search, which hands the
' box to the table's own Search. The edit key calls EditValue, which creates or reuses a DataForm
' of the RelatedForm type and sets that form's SaveIDOn to this box. _LastValue holds the last
' accepted text, and LeeDB overwrites related controls only when the text differs from it.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Windows.Forms.Design

Namespace WinForms

    <Description("Sustituye al control TextBxox de Windows Forms, con el fin de agregar nuevass funcionalidades")>
    <Designer(GetType(TextBoxDesigner))>
    Public Class TextBox : Inherits Windows.Forms.TextBox : Implements IDbControl, IDbSearch

#Region " Miembros "

        ''' <summary>
        ''' Backs AutoFill; when True, Validar pads non-empty text up to MaxLength with
        ''' CaracterRelleno.
        ''' </summary>
        Private Rellenar As Boolean = False
        Private CaracterRelleno As Char = "0"c
        ''' <summary>
        ''' Owned by this box, because Dispose disposes it. While it is set, the search key is
        ''' active and every non-empty value given to LeeDB is looked up in it.
        ''' </summary>
        Private _RelatedTable As Data.DataTable = Nothing
        ''' <summary>
        ''' Exposed read-only through RelatedFields, so the designer and callers fill this same
        ''' instance. Each entry pairs a field name of the related table with the control that
        ''' receives its value.
        ''' </summary>
        Private ReadOnly CamposRelacionados As New ObjectModel.Collection(Of FieldRelation)
        Private FormRelacionado As Type = Nothing
        ''' <summary>
        ''' Form created by EditValue, kept so that later edit-key presses reuse it until it is
        ''' disposed.
        ''' </summary>
        Friend OpenedForm As DataForm = Nothing
        ''' <summary>
        ''' SetColor chooses among these three colours, giving read-only first priority, then focus,
        ''' then the normal colour.
        ''' </summary>
        Private ColorFondoNormal As Color = Color.FromKnownColor(KnownColor.Window)
        Private ColorFondoFoco As Color = System.Drawing.Color.Azure
        Private ColorFondoSl As Color = Color.FromKnownColor(KnownColor.Info)
        Private TeclaBuscar As Keys = Windows.Forms.Keys.F3
        Private TeclaEditar As Keys = Keys.F2
        Private SoloNumeros As Boolean = False
        ''' <summary>
        ''' Text last accepted. It is set on Enter, after validation passes, in OnValidated, when
        ''' DataBaseValue is assigned, and by ResetLastValue. Validar compares the current text
        ''' against it to decide whether related controls get overwritten.
        ''' </summary>
        Private _LastValue As String = String.Empty
        ''' <summary>
        ''' While non-empty, text changes outside the designer mark the owning DataForm as Modified.
        ''' </summary>
        Private _DataBaseField As String
#End Region

#Region " Events "

        ''' <summary>
        ''' Raised by Validar when required content is missing and by LeeDB when the value is not
        ''' found in the related table.
        ''' </summary>
        Public Event ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs)
        Protected Overridable Sub OnValidationFails(ByVal e As ValidationFailsEventArgs)
            RaiseEvent ValidationFails(Me, e)
        End Sub

        Public Event ReplacingID(ByVal sender As Object, ByVal e As ReplacingIDEventArgs)
        Protected Overridable Sub OnReplacingID(ByVal e As ReplacingIDEventArgs)
            RaiseEvent ReplacingID(Me, e)
        End Sub
        ''' <summary>
        ''' Lets other classes in the assembly raise ReplacingID, since OnReplacingID is protected;
        ''' this class never raises it itself.
        ''' </summary>
        Friend Sub DoReplacingID(ByVal e As ReplacingIDEventArgs)
            OnReplacingID(e)
        End Sub

        ''' <summary>
        ''' Raised first by EditValue. A handler that sets Handled stops the related form from
        ''' opening, and EditValue still returns True.
        ''' </summary>
        Public Event PreviewEditValue(ByVal sender As Object, ByVal e As HandledEventArgs)
        Protected Overridable Sub OnPreviewEditValue(ByVal e As HandledEventArgs)
            RaiseEvent PreviewEditValue(Me, e)
        End Sub

        ''' <summary>
        ''' Generado al comenzar la búsqueda en la base de datos
        ''' </summary>
        ''' <param name="e">A <see cref="HandledEventArgs"/></param>
        ''' <remarks>
        ''' Establezca la propiedad HAndled a True si no desea que el proceso de búsqueda se produzca
        ''' </remarks>
        Public Event Searching(ByVal sender As Object, ByVal e As HandledEventArgs)

        ''' <summary>
        ''' Genera el evento Searching
        ''' </summary>
        ''' <param name="e">A <see cref="HandledEventArgs"/></param>
        Protected Overridable Sub OnSearching(ByVal e As HandledEventArgs)
            RaiseEvent Searching(Me, e)
        End Sub

#End Region

#Region " Constructor "

        Public Sub New()
            ' Double buffering applies to the custom painting used while the watermark is shown
            ' with UserPaint switched on.
            Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The related table is disposed only on an explicit dispose, and is cleared afterwards
            ' so the field no longer refers to it.
            If disposing AndAlso Not IsNothing(_RelatedTable) Then
                _RelatedTable.Dispose()
                _RelatedTable = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

#End Region

#Region " Métodos heredados "

        Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
            MyBase.OnTextChanged(e)
            ' Going between empty and non-empty text can show or hide the watermark.
            TooglePaint()
            ' Any text change counts, including the ID written by LeeDB or padding written by
            ' Validar, but only for boxes with a DataBaseField and a DataForm owner.
            If Not Me.DesignMode AndAlso Not String.IsNullOrEmpty(DataBaseField) Then
                Dim f As Form = Me.FindForm
                If f IsNot Nothing AndAlso Tools.FindType(f, GetType(DataForm)) Then
                    CType(f, DataForm).Modified = True
                End If
            End If
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            ' Focus changes switch the watermark off or on and move the background between the
            ' focused and normal colours.
            TooglePaint()
            SetColor()
            ' A single-line box selects everything, so typing replaces the value. A multiline box
            ' puts the caret at the end instead.
            If Not Multiline Then
                SelectAll()
            Else
                SelectionStart = Text.Length
            End If
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            TooglePaint()
            SetColor()
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            ' The control's own checks run first. Validating handlers are only raised when those
            ' pass, and LastValue is only updated when no handler cancels either.
            ' Mono validates a box while it is taken off its form (a grid's editor closing); .NET does not.
            If FindForm() Is Nothing Then Return
            ' Validar may rewrite the text (padding, the table's ID) before any Validating handler
            ' sees it. A failed lookup keeps focus in the box.
            e.Cancel = Not Validar()
            If Not e.Cancel Then
                MyBase.OnValidating(e)
                If Not e.Cancel Then
                    _LastValue = Me.Text
                End If
            End If
        End Sub

        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            MyBase.OnValidated(e)
            ' Also records the value after Validated handlers, in case they changed the text.
            _LastValue = Text
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
            ' Recording the text on entry lets Validar tell whether the user changed it while in
            ' the box.
            _LastValue = Text
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            ' The base call runs first so KeyDown handlers can claim a key by setting Handled.
            ' Every shortcut below is then skipped.
            MyBase.OnKeyDown(e)
            If Not e.Handled Then
                ' The search key acts only when a related table is set. Otherwise the key falls
                ' through to the later checks, including the edit key if both keys are the same.
                If (e.KeyCode = TeclaBuscar AndAlso _RelatedTable IsNot Nothing) Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    Search()
                ElseIf (e.KeyCode = TeclaEditar) Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    EditValue()
                ElseIf e.KeyCode = Keys.Escape Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    ' Escape passes False as the second MoveFocus argument, where Enter passes
                    ' True.
                    GlobalProperties.MoveFocus(Me, False, True)
                ElseIf e.KeyCode = Keys.E AndAlso e.Control AndAlso Not e.Alt Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    SelectAll()
                ElseIf e.KeyCode = Keys.R AndAlso e.Shift AndAlso e.Control Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    PasswordChar = CChar(String.Empty)
                ElseIf (e.KeyCode = Keys.Back AndAlso e.Control) Then
                    e.SuppressKeyPress = True
                    e.Handled = True
                    If Text <> String.Empty Then
                        Dim InicioSeleccion As Integer = SelectionStart
                        Dim FinSeleccion As Integer = SelectionStart + SelectionLength

                        ' The only case skipped is a caret at position 0 with no selection.
                        If InicioSeleccion <> 0 OrElse FinSeleccion <> 0 Then
                            Dim r As Boolean = Text.Substring(0, InicioSeleccion).EndsWith(Space(1))
                            ' A trailing space right before the caret is stepped over, so the
                            ' previous word is found instead of stopping at that space.
                            If r Then InicioSeleccion -= 1

                            If InicioSeleccion > 0 Then
                                Dim Pos As Integer = Text.LastIndexOf(Space(1), InicioSeleccion - 1)
                                Dim div As Integer = Text.LastIndexOf(vbCrLf, InicioSeleccion - 1)
                                ' A line break nearer than any space wins. Deletion then starts at
                                ' the CR, so the line break is removed too. Example: "ab" CrLf
                                ' "cd" with the caret at 6 leaves "ab".
                                If (div > Pos) Then
                                    InicioSeleccion = div
                                ElseIf Pos > 0 Then
                                    InicioSeleccion = Pos + 1
                                    If Not r Then InicioSeleccion -= 1
                                Else
                                    ' With no earlier space or line break found after position 0,
                                    ' everything up to the selection end is deleted.
                                    InicioSeleccion = 0
                                End If
                            End If

                            SelectionStart = InicioSeleccion
                            SelectionLength = FinSeleccion - InicioSeleccion

                            ' Pasting an empty string replaces the selected range, which performs
                            ' the deletion.
                            Paste(String.Empty)
                        End If
                    End If
                    Exit Sub
                ElseIf e.KeyCode = Keys.Enter Then
                    ' In a single-line box Enter moves focus on. In a multiline box only
                    ' Ctrl+Enter does, and a plain Enter normally inserts a line break.
                    If (Not Multiline OrElse e.Control) Then
                        e.Handled = True
                        e.SuppressKeyPress = True
                        GlobalProperties.MoveFocus(Me, True, True)
                        Exit Sub
                    ElseIf Not e.Shift Then
                        ' A plain Enter with the caret at the end, after two empty lines, leaves
                        ' the box instead of adding a third. The blank lines already typed stay in
                        ' the text.
                        If Lines.Length >= 2 AndAlso SelectionStart = Text.Length AndAlso Lines(Lines.Length - 2) = String.Empty AndAlso Lines(Lines.Length - 1) = String.Empty Then
                            e.Handled = True
                            e.SuppressKeyPress = True
                            GlobalProperties.MoveFocus(Me, True, True)
                            Exit Sub
                        ElseIf Text = String.Empty Then
                            e.Handled = True
                            e.SuppressKeyPress = True
                            GlobalProperties.MoveFocus(Me, True, True)
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Not e.Handled Then
                If SoloNumeros Then
                    ' In digit-only mode the control characters Ctrl+C, Backspace, Ctrl+V, Ctrl+X,
                    ' Ctrl+Y and Ctrl+Z pass through unchecked. Every other non-digit beeps and is
                    ' rejected.
                    Select Case Asc(e.KeyChar)
                        Case 3, 8, 22, 24, 25, 26
                            Exit Sub
                        Case Else
                            If Not Char.IsDigit(e.KeyChar) Then
                                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
                                e.Handled = True
                                Exit Sub
                            End If
                    End Select
                End If
                ' Carriage return in a single-line box, and Escape in any box, are marked handled
                ' so they are not processed further; Enter and Escape already acted in OnKeyDown.
                If Not Multiline And e.KeyChar = ControlChars.Cr Or e.KeyChar = Chr(27) Then
                    e.Handled = True
                End If
                ' Line feed, which Ctrl+Enter produces, is never inserted.
                If Asc(e.KeyChar) = 10 Then
                    e.Handled = True
                End If
            End If
        End Sub

        Protected Overrides Sub OnReadOnlyChanged(ByVal e As EventArgs)
            ' The background must switch to or from the read-only colour.
            SetColor()
            MyBase.OnReadOnlyChanged(e)
        End Sub

        <System.Diagnostics.DebuggerStepThrough()>
        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            Const Wm_Paste As Integer = 770
            ' In digit-only mode, a paste message is replaced with message number 0 when the
            ' clipboard does not hold a whole number, so the base handler never pastes.
            If m.Msg = Wm_Paste AndAlso SoloNumeros Then
                If Not ClipBoardHasValidNumber() Then m.Msg = 0  'Si el ClipBoard no es un numero.  Cancela el mensaje privándolo de contenido numérico
            End If
            MyBase.WndProc(m)
        End Sub

        Protected Overrides Sub OnCreateControl()
            ' The watermark state is settled once the control is created, before any focus or text
            ' change happens.
            TooglePaint()
            MyBase.OnCreateControl()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' This runs only while UserPaint is on, which TooglePaint sets only for an unfocused,
            ' empty box with a watermark. The watermark is then drawn with the same horizontal
            ' alignment as TextAlign.
            MyBase.OnPaint(e)
            Dim r As New Rectangle(Me.ClientRectangle.X, Me.ClientRectangle.Y - 1, Me.ClientRectangle.Width, Me.ClientRectangle.Height)
            Dim f As TextFormatFlags
            Select Case TextAlign
                Case HorizontalAlignment.Left : f = TextFormatFlags.Default
                Case HorizontalAlignment.Right : f = TextFormatFlags.Right
                Case HorizontalAlignment.Center : f = TextFormatFlags.HorizontalCenter
            End Select

            TextRenderer.DrawText(e.Graphics, WaterMarkText, Font, Me.ClientRectangle, WaterMarkColor, f)
        End Sub

#End Region

#Region " Propiedades "

        <Description("Indica el color de fondo del control cuando se marca como Solo Lectura")>
        <Category("Apariencia")>
        <DefaultValue(GetType(Color), "Info")>
        Public Overridable Shadows Property ReadOnlyBackColor() As Color
            Get
                Return ColorFondoSl
            End Get
            Set(ByVal Value As Color)
                ColorFondoSl = Value
                SetColor()
            End Set
        End Property

        <Description("Indica el color de fondo del control cuando contiene el foco")>
        <Category("Apariencia")>
        <DefaultValue(GetType(Color), "Azure")>
        Public Overridable Property FocusedBackColor() As Color
            Get
                Return ColorFondoFoco
            End Get
            Set(ByVal Value As Color)
                ColorFondoFoco = Value
                SetColor()
            End Set
        End Property

        <Description("Indica el color de fondo del control cuando no se encuentra seleccionado por el usuario")>
        <Category("Apariencia")>
        <DefaultValue(GetType(Color), "Window")>
        Public Overridable Shadows Property BackColor() As Color
            Get
                Return ColorFondoNormal
            End Get
            Set(ByVal Value As Color)
                ColorFondoNormal = Value
                SetColor()
            End Set
        End Property

        ''' <summary>
        ''' Checked by Validar, which fails validation on empty text only when focus has left the
        ''' box or the DataForm is saving.
        ''' </summary>
        Private _IsRequired As Boolean
        <Category("Comportamiento")>
        <Description("Define si el campo debe tener contenido obligatoriamente")>
        <DefaultValue(False)>
        Public Overridable Property IsRequired As Boolean
            Get
                Return _IsRequired
            End Get
            Set(value As Boolean)
                _IsRequired = value
            End Set
        End Property

        <Description("Define si el campo debe rellenarse automáticamente. Si se pone a true el campo rellena de 'CaracterRelleno' por la izquierda hasta completar MaxLenght")>
        <DefaultValue(False)>
        <Category("Comportamiento")>
        Public Overridable Property AutoFill() As Boolean
            Get
                Return Rellenar
            End Get
            Set(ByVal Value As Boolean)
                Rellenar = Value
            End Set
        End Property

        <Description("Indica el carácter que se utilizará para rellenar el contenido del campo cuando la propiedad ""Rellenar"" está establecida en True")>
        <DefaultValue("0")>
        <Category("Comportamiento")>
        Public Overridable Property FillCharacter() As Char
            Get
                Return CaracterRelleno
            End Get
            Set(ByVal Value As Char)
                CaracterRelleno = Value
            End Set
        End Property

        <Description("Tabla relacionada con este campo. Si se indica esta propiedad deben indicarse tambien los campos relacionados")>
        <DefaultValue("Nothing")>
        <Category("Datos")>
        Public Overridable Property RelatedTable() As Data.DataTable
            Get
                Return _RelatedTable
            End Get
            Set(ByVal Value As Data.DataTable)
                ' Assigning the same table again, or Nothing twice, does nothing, so designer
                ' settings are not reapplied.
                If Value Is Nothing AndAlso _RelatedTable Is Nothing Then Exit Property
                If Value IsNot Nothing AndAlso Value.Equals(_RelatedTable) Then Exit Property
                _RelatedTable = Value
                ' In the designer, a new table sets MaxLength and AutoFill from its ID properties
                ' and forces uppercase entry.
                If Me.DesignMode AndAlso Value IsNot Nothing Then
                    MaxLength = CInt(Value.MaxIdLenght)
                    AutoFill = Value.FixedLenght
                    CharacterCasing = CharacterCasing.Upper
                End If
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        <Category("Datos")>
        <Description("Campos asociados a este código de Base de DataBases. Cada campo consta de un nombre de campo y el TextBox donde se mostrará el contenido.")>
        <Editor(GetType(RelatedFieldCollectionEditor), GetType(UITypeEditor))>
        Public ReadOnly Property RelatedFields() As ObjectModel.Collection(Of FieldRelation)
            Get
                Return CamposRelacionados
            End Get
        End Property

        <Description("Indica el Nombre del formulario que se invocará para editar el contenido de la base de datos relacionada")>
        <Category("Comportamiento")>
        <TypeConverter(GetType(Data.DataFormSelector))>
        Public Overridable Property RelatedForm() As Type
            Get
                Return FormRelacionado
            End Get
            Set(ByVal Value As Type)
                ' Nothing is allowed and makes EditValue return False. Any other type must pass
                ' the DataForm check, or an ArgumentException is thrown.
                If Value IsNot Nothing AndAlso Not Tools.FindType(Value, GetType(DataForm)) Then
                    Throw New ArgumentException("El tipo asociado debe heredar de Pribeza.DataForm")
                End If
                FormRelacionado = Value
            End Set
        End Property

        <Description("Obtiene o establece el texto que mostrará el control. Si el control está asociado a una tabla, trata de leer el registro de la misma y rellenar los campos relacionados.")>
        <Category("Datos")>
        <DefaultValue("")>
        Public Overrides Property Text() As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal Value As String)
                ' Unchanged values are ignored. LeeDB runs with IsNew True, so related controls
                ' get overwritten. A lookup that fails leaves the text as it was.
                If MyBase.Text = Value Then Exit Property
                If Not LeeDB(Value, True) Then Exit Property
                ' With a related table, a found value has already been replaced with the table's
                ' ID by LeeDB, so only empty values, or boxes without a table, store the value as
                ' given.
                If _RelatedTable Is Nothing OrElse Value = String.Empty Then MyBase.Text = Value
                Modified = True
            End Set
        End Property

        <Description("Cuando el usuario pulse la tecla indicada en esta propiedad, el campo lanzará el proceso de búsqueda en la tabla relacionada")>
        <Category("Comportamiento")>
        <DefaultValue(GetType(Windows.Forms.Keys), "F3")>
        Public Overridable Property SearchKey() As Keys
            Get
                Return TeclaBuscar
            End Get
            Set(ByVal Value As Keys)
                TeclaBuscar = Value
            End Set
        End Property

        <Description("Cuando el usuario pulse la tecla aquí indicada se lanzará el proceso de edición en la ventana relacionada con este campo")>
        <Category("Comportamiento")>
        <DefaultValue(GetType(Windows.Forms.Keys), "F2")>
        Public Overridable Property EditKey() As Keys
            Get
                Return TeclaEditar
            End Get
            Set(ByVal Value As Keys)
                TeclaEditar = Value
            End Set
        End Property

        <Description("Obtiene o establece un valor que indica si este campo solo aceptará valores muméricos")>
        <Category("Comportamiento")>
        <DefaultValue(False)>
        Public Overridable Property IsDigitOnly() As Boolean
            Get
                Return SoloNumeros
            End Get
            Set(ByVal Value As Boolean)
                SoloNumeros = Value
                ' Turning digit-only mode on strips every non-digit from the current text; for
                ' example, "A1-2b3" becomes "123". Turning it off leaves the text alone.
                If Value Then
                    'Elimina todo lo que no sea un número
                    Dim NewText As String = String.Empty
                    For Each Caracter As Char In MyBase.Text
                        If Char.IsDigit(Caracter) Then NewText &= Caracter
                    Next
                    If MyBase.Text <> NewText Then MyBase.Text = NewText
                End If
            End Set
        End Property

        ReadOnly Property LastValue As String
            Get
                Return _LastValue
            End Get
        End Property

        Private _WaterMarkText As String = String.Empty
        <Description("Define el texto que muestra el control como marca de agua cuando no tiene texto escrito")>
        <Category("Apariencia")>
        <DefaultValue("")>
        Public Overridable Property WaterMarkText() As String
            Get
                Return _WaterMarkText
            End Get
            Set(ByVal value As String)
                _WaterMarkText = value
            End Set
        End Property

        Private _WaterMarkColor As Color = Color.Gray
        <Description("Define el color usado para dibujar la marca de agua")>
        <Category("Apariencia")>
        <DefaultValue(GetType(Color), "Gray")>
        Public Overridable Property WaterMarkColor() As Color
            Get
                Return _WaterMarkColor
            End Get
            Set(ByVal value As Color)
                _WaterMarkColor = value
            End Set
        End Property

        <Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario.")>
        <Category("Datos")>
        <TypeConverter(GetType(Data.FieldKeySelector))>
        Public Overridable Property DataBaseField() As String Implements IDbControl.DataBaseField
            Get
                Return _DataBaseField
            End Get
            Set(value As String)
                ' Reassigning the same field name, or Nothing twice, does nothing.
                If value Is Nothing AndAlso _DataBaseField Is Nothing Then
                    Exit Property
                ElseIf value IsNot Nothing AndAlso value.Equals(_DataBaseField) Then
                    'No hay cambios
                    Exit Property
                End If

                _DataBaseField = value
                ' In the designer, binding to a text field of the form's DB copies that field's
                ' MaxLength to the box.
                If Me.DesignMode AndAlso value IsNot Nothing AndAlso value <> String.Empty Then
                    Dim f As Form = Me.FindForm
                    If f IsNot Nothing AndAlso Tools.FindType(f, GetType(DataForm)) Then
                        Dim tbl As Pribeza.Data.DataTable = CType(f, DataForm).DB
                        If tbl IsNot Nothing Then
                            If GetType(Data.DbFieldText).IsAssignableFrom(tbl.FieldCollection(value).GetType) Then
                                Me.MaxLength = CType(tbl.FieldCollection(value), Data.DbFieldText).MaxLength
                            End If
                        End If
                    End If
                End If
            End Set
        End Property

        Public Overridable Property DataBaseValue As Object Implements IDbControl.DataBaseValue
            Get
                Return Me.Text
            End Get
            Set(ByVal value As Object)
                ' The assignment goes through the Text setter, so the lookup in LeeDB runs.
                ' Recording LastValue afterwards makes the next Validar treat this value as
                ' unchanged, so related controls are not overwritten a second time.
                Me.Text = CStr(value)
                _LastValue = Me.Text
            End Set
        End Property

        Sub ClearData() Implements IDbControl.ClearData
            Clear()
        End Sub

#End Region

#Region " Métodos propios "

        Private Sub TooglePaint()
            ' UserPaint is on only when a watermark is set, the box is unfocused and the text is
            ' empty. In every other case the native text box paints itself.
            Me.SetStyle(ControlStyles.UserPaint, WaterMarkText <> String.Empty AndAlso Not Me.Focused AndAlso Me.Text = String.Empty)
        End Sub

        ''' <summary>
        ''' Establece el color de fondo del control. Tiene en cuenta todas las situaciones
        ''' </summary>
        ''' <remarks>
        ''' Según el estado del control aplica los colores correspondientes a usar.
        ''' Evalúa:
        '''     ReadOnly=True -> ReadOnlyBackColor
        '''     Focused=True -> FocusedBackColor
        '''     BackColor=Valor normal del color
        ''' </remarks>
        Private Sub SetColor()
            If Me.ReadOnly Then
                MyBase.BackColor = ColorFondoSl
            ElseIf Me.Focused Then
                MyBase.BackColor = ColorFondoFoco
            Else
                MyBase.BackColor = ColorFondoNormal
            End If
        End Sub

        ''' <summary>
        ''' Evalúa el ClipBoard en busca de un valor numérico
        ''' </summary>
        ''' <returns>A <see cref="Boolean"/></returns>
        Private Function ClipBoardHasValidNumber() As Boolean
            ' A paste is accepted only if the text is numeric, fits in a Decimal, and reads
            ' exactly like its own floor. For example, "12" passes, while "12.5" and "012" fail
            ' because they print back as "12".
            Dim CurrentClipBoardValues As IDataObject = Clipboard.GetDataObject()
            If Not CurrentClipBoardValues.GetDataPresent(DataFormats.Text) Then Return False
            Dim ClipBoardText As String = CType(CurrentClipBoardValues.GetData(DataFormats.Text), String)
            If Not IsNumeric(ClipBoardText) Then Return False
            Dim Numero As Decimal
            Try
                Numero = CType(ClipBoardText, Decimal)
            Catch ex As OverflowException
                Return False
            End Try
            If System.Math.Floor(Numero).ToString <> ClipBoardText Then Return False
            Return True
        End Function

        ''' <summary>
        ''' Ejecuta el código asociado como validador a este formulario
        ''' </summary>
        ''' <returns>A <see cref="Boolean"></see></returns>
        Public Function Validar() As Boolean
            Dim f As Form = Me.FindForm

            'Damos prioridad a los factores que influyen en que no se ejecuten las validaciones
            Dim WasClicked As Boolean = True
            ' WasClicked stays True for forms other than DataForm. On a DataForm it becomes False
            ' while this box, compared by Name, is the active control, unless the form is saving.
            ' A required box can therefore stay empty while it still has focus.
            If Tools.FindType(f, GetType(DataForm)) Then
                If Me.FindForm.ActiveControl IsNot Nothing Then
                    WasClicked = Me.FindForm.ActiveControl.Name <> Name
                End If
                WasClicked = WasClicked Or CType(f, DataForm).IsSaving
            End If

            'Chequea si Requerido
            If Text = String.Empty AndAlso IsRequired AndAlso WasClicked Then
                OnValidationFails(New ValidationFailsEventArgs(ValidationFailsReason.IsRequired))
                Return False
            End If

            'Rellena la cadena con ceros a la izquierda
            If AutoFill AndAlso Text <> "" Then
                ' Padding applies only when the text fits MaxLength. Example with MaxLength 5:
                ' "12" becomes "00012". A single "." is instead replaced by 5 - 3 + 1 = 3 fill
                ' characters, so "1.5" becomes "10005".
                If MaxLength > 0 AndAlso Text.Length <= MaxLength Then
                    If GlobalProperties.CountChars(Text, "."c) = 1 Then
                        MyBase.Text = Text.Replace(".", StrDup(MaxLength - Text.Length + 1, If(CaracterRelleno = "", "0", CStr(CaracterRelleno))))
                    Else
                        MyBase.Text = Text.PadLeft(MaxLength, CChar(If(CaracterRelleno = "", "0", CStr(CaracterRelleno))))
                    End If
                End If
            End If

            ' Related controls get overwritten only when the text differs from the value at entry
            ' or last acceptance. A failed lookup fails validation.
            If Not LeeDB(Text, String.Compare(Text, _LastValue) <> 0) Then Return False

            Return True

        End Function


        ''' <summary>
        ''' Intenta leer el texto de la base de datos y localizar el valor relacionado.
        ''' </summary>
        ''' <param name="Res">Cadena de búsqueda.</param>
        ''' <param name="IsNew">Valor que indica si el campo cambia con respecto al valor leido anteriormente</param>
        ''' <returns>A <see cref="Boolean"></see></returns>
        ''' <remarks>
        ''' El proceso de este evento varía con el valor <paramref name="Res"/>
        ''' 
        '''  1. Si <paramref name="Res"/> es una cadena vacía, se asigna el valor por defecto a todos los campos relacionados
        '''  
        '''  2. Si <paramref name="Res"/> contiene un valor, localiza el mismo en la tabla relacionada estableciendo ese registro como el activo en los campos relacionados. 
        ''' </remarks>
        Protected Overridable Function LeeDB(ByVal Res As String, ByVal IsNew As Boolean) As Boolean
            ' Without a related table every value is accepted as is.
            If _RelatedTable IsNot Nothing Then
                If Res = String.Empty Then
                    ' An empty value clears the table. When the value changed, related controls
                    ' that allow overwriting are reset to their field's default.
                    _RelatedTable.Clear()
                    For Each TextSearch As FieldRelation In CamposRelacionados
                        If TextSearch.RelatedControl IsNot Nothing AndAlso TextSearch.FieldName <> String.Empty AndAlso TextSearch.OverWrite AndAlso IsNew Then
                            TextSearch.RelatedControl.DataBaseValue = _RelatedTable.FieldCollection(TextSearch.FieldName).DefaultValue
                        End If
                    Next
                Else
                    ' A failed read selects the text and rejects the value without raising
                    ' ValidationFails.
                    If Not _RelatedTable.Read(Res) Then
                        SelectAll()
                        Return False
                    End If

                    If Not _RelatedTable.Found Then
                        OnValidationFails(New ValidationFailsEventArgs(ValidationFailsReason.RelatedFieldNotFound))
                        SelectAll()
                        Return False
                    End If

                    ' Writing MyBase.Text avoids the overridden Text setter, so LeeDB does not
                    ' call itself again. It still triggers OnTextChanged.
                    MyBase.Text = _RelatedTable.ID
                    For Each TextSearch As FieldRelation In CamposRelacionados
                        If TextSearch.RelatedControl IsNot Nothing AndAlso TextSearch.FieldName <> String.Empty AndAlso TextSearch.OverWrite AndAlso IsNew Then
                            ' Each related control that allows overwriting receives the field's
                            ' Before value through its DataBaseValue.
                            TextSearch.RelatedControl.DataBaseValue = _RelatedTable.FieldCollection(TextSearch.FieldName).Before
                        End If
                    Next

                End If
            End If
            Return True
        End Function

        Public Function Search() As Boolean Implements IDbSearch.Search
            ' A read-only box refuses to search, and Searching is not raised.
            If Me.ReadOnly Then Return False

            'Raising Event Searching
            Dim e As New HandledEventArgs()
            OnSearching(e)
            If e.Handled Then
                Return True
            End If

            ' Returns True once the search is handed to the table, and False when there is no
            ' table to search.
            If Not IsNothing(_RelatedTable) Then
                _RelatedTable.Search(Me)
                Return True
            Else
                Return False
            End If
        End Function

        Public Function EditValue() As Boolean Implements IDbSearch.EditValue
            Dim e As New HandledEventArgs()
            OnPreviewEditValue(e)
            If e.Handled Then
                Return True
            End If

            ' A live form from an earlier call is reused as it is. A new one is built only when
            ' none exists or the old one was disposed.
            If OpenedForm Is Nothing OrElse OpenedForm.IsDisposed Then
                If FormRelacionado Is Nothing Then
                    Return False
                End If
                If Assembly.GetEntryAssembly Is Nothing Then
                    Throw New Exception("No se ha podido determinar el ensamblado llamante al crear el nuevo formulario relacionado!")
                End If

                Try
                    ' Any failure while resolving the form type makes EditValue return False
                    ' without an error.
                    OpenedForm = Injection.Injection.Resolve(Of DataForm)(FormRelacionado)
                Catch ex As Exception
                    Return False
                End Try

                OpenedForm.StartPosition = FormStartPosition.CenterParent
                ' Loading the current value into the new form's ID box and validating it brings up
                ' that record. When the record is not found, this box's own text is emptied
                ' directly, without a lookup.
                OpenedForm.IDTextBox.Text = Me.Text
                OpenedForm.IDTextBox.Validar()
                If Not OpenedForm.DB.Found Then MyBase.Text = String.Empty
                OpenedForm.SelectNextControl(OpenedForm.IDTextBox, True, True, True, False)
                ' SaveIDOn points the new form back at this box.
                OpenedForm.SaveIDOn = Me
            End If

            Dim Args As New ConfigureFormEventArgs(OpenedForm, Me)
            ' ConfigureForm is raised on every call, including calls that reuse a form. A handler
            ' that sets Handled takes over showing the form.
            Global.Pribeza.WinForms.Events.OnConfigureForm(Args)
            If Not Args.Handled Then
                If OpenedForm.Visible Then
                    OpenedForm.BringToFront()
                    OpenedForm.Activate()
                Else
                    OpenedForm.Show()
                End If
            End If
            Return True
        End Function

        ''' <summary>
        ''' Establece la propiedad LastValue al valor que contenga actualmente el control
        ''' </summary>
        ''' <remarks>
        ''' Establece esa prpiedad sin necesitar salir del control o de otro procedimiento
        ''' </remarks>
        Public Sub ResetLastValue()
            ' Marks the current text as accepted, so the next Validar does not overwrite related
            ' controls unless the text changes again.
            _LastValue = Me.Text
        End Sub

#End Region


    End Class

End Namespace
