Imports System.Data.SqlTypes
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace WinForms
    ''' <summary>
    ''' Controla un Control que Hereda de TextBox
    ''' </summary>
    ''' <remarks></remarks>
    <ToolboxItem(False)> Public Class DGVTextBoxEditingControl
        Inherits TextBox
        Implements Pribeza.WinForms.IDGVEditingControl
        Implements Pribeza.WinForms.IDbSearch

        ''' <summary>
        ''' Almacena un DataForm
        ''' </summary>
        ''' <remarks></remarks>
        Dim FormRelacionado As Type = Nothing
        ''' <summary>
        ''' Almacena un DataForm asociado a este TextBox
        ''' </summary>
        ''' <remarks></remarks>
        Friend OpenedForm As DataForm = Nothing

        ''' <summary>
        ''' Indica si el Control solo acepta números
        ''' </summary>
        ''' <remarks></remarks>
        Dim SoloNumeros As Boolean = False
        ''' <summary>
        ''' Indica el último valor leido de la DataTable
        ''' </summary>
        ''' <remarks></remarks>
        Dim OldValue As String = String.Empty

        ''' <summary>
        ''' Indica si es necesario o no validar el contenido introducido en el campo
        ''' </summary>
        ''' <remarks>Se utiliza, por ejemplo, en campos que no son opcionales hasta que se complete el registro relacionado.
        ''' <see cref="TextBoxAutoRelateOptions.NotifyWhenRegisterChange">Ver TextBoxAutoRelateOptions.NotifyWhenRegisterChange</see></remarks>
        Dim AvoidValidation As Boolean

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            ' Any change, including one made from code, marks the value as changed.
            Me.EditingControlValueChanged = True
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            ' A single-line box selects everything so typing replaces the code. A multiline box
            ' puts the caret at the end.
            If Not Me.Multiline Then Me.SelectAll() Else Me.SelectionStart = Me.Text.Length
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As System.Windows.Forms.KeyPressEventArgs)
            ' Running the base first lets outside KeyPress handlers set Handled and skip the
            ' filtering below.
            MyBase.OnKeyPress(e)

            'Si ya han procesado el Evento, no seguimos
            If e.Handled Then Exit Sub

            If Me.SoloNumeros Then
                Select Case Asc(e.KeyChar)
                    ' These control characters skip the digit check so they keep working in
                    ' digit-only mode.
                    Case 3, 8, 22, 24, 25, 26
                        Exit Sub
                    Case Else
                        If Not Char.IsDigit(e.KeyChar) Then
                            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)
                            e.Handled = True
                            Exit Sub
                        End If
                End Select
            End If

            If Not Me.Multiline And e.KeyChar = Chr(Keys.Enter) Or e.KeyChar = Chr(Keys.Escape) Then
                e.Handled = True
            End If
            'Elimina el Carácter LineFeed de las cadenas siempre
            If Asc(e.KeyChar) = 10 Then
                e.Handled = True
            End If

        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            'Si ya han procesado el Evento, no seguimos
            If e.Handled Then Exit Sub

            ' Suppressing the key keeps F2 and F3 from reaching the text box or the grid.
            If e.KeyCode = Keys.F2 Then
                e.Handled = True
                e.SuppressKeyPress = True
                EditValue()

            ElseIf e.KeyCode = Keys.F3 Then
                e.Handled = True
                e.SuppressKeyPress = True
                Search()
            End If

        End Sub

        <System.Diagnostics.DebuggerStepThrough()>
        Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
            ' When only digits are allowed, a paste whose clipboard text is not a whole number is
            ' dropped by changing the message to 0 before the base handler sees it.
            If m.Msg = &H302 AndAlso SoloNumeros AndAlso Not ClipBoardHasValidNumber() Then
                m.Msg = 0
            End If

            MyBase.WndProc(m)
        End Sub

        Public Property DataTable As Pribeza.Data.DataTable

#Region " Propiedades del Control "

#Region " Propiedades ASP "

        ''' <summary>
        ''' Define si el campo debe tener contenido obligatoriamente
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("Comportamiento"), Description("Define si el campo debe tener contenido obligatoriamente")> _
        <DefaultValue(False)> Public Property IsRequired As Boolean = False
        ''' <summary>
        ''' Define si el campo debe rellenarse automáticamente. Si se pone a true el campo rellena de 'CaracterRelleno' por la izquierda hasta completar MaxLenght
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("Comportamiento"), Description("Define si el campo debe rellenarse automáticamente. Si se pone a true el campo rellena de 'CaracterRelleno' por la izquierda hasta completar MaxLenght")> _
        <DefaultValue(False)> Public Property AutoFill As Boolean = False
        ''' <summary>
        ''' Indica el carácter que se utilizará para rellenar el contenido del campo cuando la propiedad "Rellenar" está establecida en True
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("Comportamiento"), Description("Indica el carácter que se utilizará para rellenar el contenido del campo cuando la propiedad ""Rellenar"" está establecida en True")> _
        <DefaultValue("0")> Public Property FillCharacter As Char = "0"c

        ''' <summary>
        ''' Campos asociados a este código de Base de DataBases. Cada campo consta de un nombre de campo y el TextBox donde se mostrará el contenido.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("Datos"), Description("Campos asociados a este código de Base de DataBases. Cada campo consta de un nombre de campo y el TextBox donde se mostrará el contenido.")> _
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> Friend Property RelatedFields As DGVColumnFieldRelationCollection

        ''' <summary>
        ''' Indica el Nombre del formulario que se invocará para editar el contenido de la base de datos relacionada
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <Category("Comportamiento"), Description("Indica el Nombre del formulario que se invocará para editar el contenido de la base de datos relacionada"), TypeConverter(GetType(Pribeza.Data.DataFormSelector))>
        Public Property RelatedForm As Type
            Get
                Return FormRelacionado
            End Get
            Set(Value As Type)
                ' Nothing is allowed and turns off F2. Any other type must derive from DataForm.
                If Value IsNot Nothing AndAlso Not Tools.FindType(Value, GetType(DataForm)) Then
                    Throw New ArgumentException("El tipo asociado debe heredar de Pribeza.DataForm")
                End If
                FormRelacionado = Value
            End Set
        End Property

        ''' <summary>
        ''' Obtiene o establece el texto que mostrará el control. Si el control está asociado a una tabla, trata de leer el registro de la misma y rellenar los campos relacionados.
        ''' </summary>
        ''' <value></value>
        ''' <returns>Retorna el Texto del Control (Si hay más de una línea, las separa con vbNewLine)</returns>
        ''' <remarks>No incluye los saltos de línea en la cadena.</remarks>
        <Category("Datos"), Description("Obtiene o establece el texto que mostrará el control. Si el control está asociado a una tabla, trata de leer el registro de la misma y rellenar los campos relacionados."), DefaultValue("")> _
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(Value As String)
                ' Assigning the same text does nothing. A new value is shown only if the lookup
                ' accepts it or validation is avoided; otherwise the text and OldValue keep their
                ' old values.
                If MyBase.Text <> Value Then
                    If AvoidValidation OrElse LeeDB(Value, True) = ValidationFailsReason.None Then
                        MyBase.Text = Value
                        OldValue = MyBase.Text
                    End If
                End If
            End Set
        End Property

#End Region

#End Region

#Region " Métodos Propios "

        ''' <summary>
        ''' Indica si el contenido del clipboard tiene un número válido
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function ClipBoardHasValidNumber() As Boolean
            Dim ClipM As IDataObject = Clipboard.GetDataObject()
            If Not ClipM.GetDataPresent(DataFormats.Text) Then Return False
            Dim ClipMS As String = CStr(ClipM.GetData(DataFormats.Text))
            If Not IsNumeric(ClipMS) Then Return False
            ' Text that parses but is not written as a plain whole number is rejected. "12.0" and
            ' "007" fail because the floor prints as "12" and "7". Parsing uses the current
            ' culture.
            Dim Numero As Decimal
            Try
                Numero = CDec(ClipMS)
            Catch ex As OverflowException
                Return False
            End Try
            If System.Math.Floor(Numero).ToString() <> ClipMS Then Return False
            Return True
        End Function

        ''' <summary>
        ''' Lee la base de datos cuando se produce el cambio de contenido o la validación de contenido
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overridable Function LeeDB(Res As String, IsNew As Boolean) As ValidationFailsReason
            ' On a failed lookup the whole text is selected so the user can retype the code.
            If Not DGVTextBoxCell.UpdateRelationData(DataGrid, DataTable, Res, RelatedFields, IsNew) Then
                Me.SelectAll()
                Return ValidationFailsReason.RelatedFieldNotFound
            End If
            Return ValidationFailsReason.None
        End Function

#End Region

#Region " Implementación de Métodos de Búsqueda "

        Public Function Search() As Boolean Implements IDbSearch.Search
            ' F3 does nothing when no table is set.
            If DataTable Is Nothing Then Return False
            DataTable.Search(Me)
            Return True
        End Function

        Public Function EditValue() As Boolean Implements IDbSearch.EditValue
            'Crea un nuevo DataForm sólo si no lo ha hecho ya (o han desaparecido)
            If OpenedForm Is Nothing OrElse OpenedForm.IsDisposed Then
                ' With no related form type, F2 does nothing.
                If FormRelacionado Is Nothing Then Return False
                'Crea un nuevo DataForm Desde Ensamblado Llamante
                If Reflection.Assembly.GetEntryAssembly Is Nothing Then Throw New Exception("No se ha podido determinar el ensamblado llamante al crear el nuevo formulario relacionado!")
                Try
                    ' Any failure to build the form makes F2 return False without a message.
                    ' OpenedForm keeps its previous value, so the next F2 tries again if that form
                    ' was disposed.
                    OpenedForm = Pribeza.Injection.Injection.Resolve(Of DataForm)(FormRelacionado)
                Catch ex As Exception
                    Return False
                End Try
                OpenedForm.StartPosition = FormStartPosition.CenterParent
                ' The form is seeded with this cell's code and validated so it opens on that
                ' record. Focus then moves past the ID box.
                OpenedForm.IDTextBox.Text = MyBase.Text
                OpenedForm.IDTextBox.Validar()
                OpenedForm.SelectNextControl(OpenedForm.IDTextBox, True, True, True, False)
                OpenedForm.SaveIDOn = Me
            End If
            ' A handler of ConfigureForm can set Handled and take over showing the form. The
            ' method still returns True.
            Dim args As New ConfigureFormEventArgs(OpenedForm, Me)
            WinForms.Events.OnConfigureForm(args)
            If Not args.Handled Then
                ' A form that is already open is reused and brought forward instead of being
                ' created again.
                If OpenedForm.Visible Then
                    OpenedForm.BringToFront()
                    OpenedForm.Activate()
                    Return True
                Else
                    OpenedForm.Show()
                End If
            End If
            Return True
        End Function
#End Region

#Region " Implementación de IDGVEditingControl "

        <Category("Comportamiento"), Description("Indica el control Padre (DGV) de la Célula")>
        Public Property DataGrid As DGV Implements IDGVEditingControl.DataGrid

        Friend Function Validate() As ValidationFailsReason Implements IDGVEditingControl.Validate
            ' An empty required field is allowed on the grid's new row, so leaving that row blank
            ' is not blocked.
            If MyBase.Text = "" AndAlso IsRequired AndAlso Not DataGrid.Rows(DataGrid.Row).IsNewRow Then Return ValidationFailsReason.IsRequired

            ' Padding runs before the AvoidValidation check, so it applies even when the lookup is
            ' skipped. Example with MaxLength 6: "12.3" has one dot, which becomes 6 - 4 + 1 = 3
            ' fill characters, giving "120003"; "45" has no dot and becomes "000045".
            If AutoFill AndAlso MyBase.Text <> "" AndAlso Me.MaxLength > 0 Then
                If GlobalProperties.CountChars(MyBase.Text, "."c) = 1 Then
                    'Reemplaza el único punto del contenido, por el relleno
                    MyBase.Text = MyBase.Text.Replace(".", StrDup(Me.MaxLength - MyBase.Text.Length + 1, If(FillCharacter = "", "0", FillCharacter)))
                Else
                    'Previene un error si no establecen FillChar o es vbNullChar a pesar de estar marcada la opción
                    MyBase.Text = MyBase.Text.PadLeft(Me.MaxLength, CChar(If(FillCharacter = "", "0", FillCharacter)))
                End If
            End If

            'Si está marcado el AvoidValidation
            If AvoidValidation Then Return ValidationFailsReason.None

            'Si no ha cambiado el contenido, no realiza validaciones
            Dim MODValidate As ValidationFailsReason = LeeDB(MyBase.Text, String.Compare(OldValue, MyBase.Text, False) <> 0)
            ' OldValue moves only on success, so a code that failed the lookup counts as new again
            ' on the next validation.
            If MODValidate = ValidationFailsReason.None Then OldValue = MyBase.Text
            Return MODValidate

        End Function

        Public Sub SetFocus() Implements IDGVEditingControl.SetFocus
            MyBase.Select()
        End Sub

        Public Sub ApplyCellStyleToEditingControl(CellStyle As DGVCellStyle) Implements IDGVEditingControl.ApplyCellStyleToEditingControl
            Me.BackColor = CellStyle.BackColor
            ' Cloning keeps this control from sharing the style's Font instance.
            Me.Font = DirectCast(CellStyle.Font.Clone(), Font)
            Me.ForeColor = CellStyle.ForeColor
            ' A TextBox has only horizontal alignment, so the vertical part is dropped. Values not
            ' listed leave TextAlign unchanged.
            Select Case CellStyle.Align
                Case DGVContentAlignment.BottomCenter, DGVContentAlignment.MiddleCenter, DGVContentAlignment.TopCenter
                    Me.TextAlign = HorizontalAlignment.Center
                Case DGVContentAlignment.BottomLeft, DGVContentAlignment.MiddleLeft, DGVContentAlignment.TopLeft
                    Me.TextAlign = HorizontalAlignment.Left
                Case DGVContentAlignment.BottomRight, DGVContentAlignment.MiddleRight, DGVContentAlignment.TopRight
                    Me.TextAlign = HorizontalAlignment.Right
            End Select
        End Sub

        Public Property EditingControlFormattedValue As Object Implements IDGVEditingControl.EditingControlFormattedValue
            Get
                Return MyBase.Text
            End Get
            Set(Value As Object)
                ' Writing MyBase.Text skips the lookup in the Text override. Syncing OldValue
                ' makes the first Validate treat this loaded value as unchanged.
                MyBase.Text = CStr(Value)
                OldValue = CStr(Value)
            End Set
        End Property

        Public Property EditingControlValueChanged As Boolean = False Implements IDGVEditingControl.EditingControlValueChanged

        Public Function EditingControlWantsInputKey(keyData As Keys, DGVWantsInputKey As Boolean) As Boolean Implements IDGVEditingControl.EditingControlWantsInputKey
            ' The text box keeps Left while the caret can move or text is selected, Right while
            ' the caret is not at the end, and F3 only when there is a table to search. Otherwise
            ' it takes the key only when the grid does not.
            If keyData = Keys.Left AndAlso (Me.SelectionStart > 0 OrElse Me.SelectionLength > 0) Then Return True

            If keyData = Keys.Right AndAlso Me.SelectionStart < Me.Text.Length Then
                Return True
            ElseIf keyData = Keys.F3 AndAlso DataTable IsNot Nothing Then
                Return True
            End If
            Return Not DGVWantsInputKey
        End Function

        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDGVEditingControl.EditingPanelCursor
            Get
                Return Me.Cursor
            End Get
        End Property

        Public Sub PrepareEditingControlForEdit(Cell As DGVCell) Implements IDGVEditingControl.PrepareEditingControlForEdit
            ' The cast throws if the cell is not a DGVTextBoxCell.
            Dim EditingCell As DGVTextBoxCell = CType(Cell, DGVTextBoxCell)
            Dim Column As DgvColumn = Me.DataGrid.Columns(Cell.ColumnIndex)

            Me.DataTable = EditingCell.DataTable
            Me.AutoFill = EditingCell.AutoFill
            Me.FillCharacter = EditingCell.FillCharacter
            Me.IsRequired = EditingCell.IsRequired
            Me.CharacterCasing = EditingCell.CharacterCasing
            Me.AvoidValidation = EditingCell.AvoidValidation
            Me.AutoCompleteMode = EditingCell.AutoCompleteMode
            Me.AutoCompleteSource = EditingCell.AutoCompleteSource
            Me.AutoCompleteCustomSource = EditingCell.AutoCompleteCustomSource
            Me.PasswordChar = EditingCell.PasswordChar
            ' The related form and fields come only from a DGVTextBoxColumn. The cell's DataTable
            ' wins over the column's.
            If Tools.FindType(Column, GetType(DGVTextBoxColumn)) Then
                Me.RelatedForm = CType(Column, DGVTextBoxColumn).RelatedForm
                Me.RelatedFields = CType(Column, DGVTextBoxColumn).RelatedFields
                If Me.DataTable Is Nothing Then Me.DataTable = CType(Column, DGVTextBoxColumn).DataTable
            End If
            ' If the cell's length cannot be assigned, the previous MaxLength stays.
            Try
                Me.MaxLength = EditingCell.MaxLenght
            Catch ex As Exception
            End Try

        End Sub

        Public Sub SelectAllText() Implements WinForms.IDGVEditingControl.SelectAllText
            Me.SelectAll()
        End Sub

#End Region

    End Class

End Namespace
