Imports System.ComponentModel

Namespace WinForms
    ''' <summary>Reemplaza a la clase combobox, para permitir la edición con comportamientos especificos.
    ''' </summary>
    <Designer(GetType(ComboBoxDesigner))>
    <Description("Reemplaza a la clase combobox, para permitir la edición con comportamientos especificos.")>
    Public Class ComboBox : Inherits Windows.Forms.ComboBox
        Implements IDbControl
        Implements IDbSearch
        Event AfterEditValue(sender As Object, e As EventArgs)

        Protected Overridable Sub OnAfterEditValue(e As EventArgs)
            RaiseEvent AfterEditValue(Me, e)
        End Sub

        ''' <summary>Indica el tipo de contenido que se almacena / Recupera de la base de datos
        ''' </summary>
        <Category("Datos")> _
        <Description("Indica el tipo de contenido que se almacena / Recupera de la base de datos")> _
        <DefaultValue("String")> _
        Public Overridable Property ContentType() As DbContentType

        Private FormRelacionado As Type = Nothing

        ''' <summary>
        ''' These starting colours match the DefaultValue attributes of BackColor and
        ''' FocusedBackColor.
        ''' </summary>
        Dim ColorFondoNormal As Color = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
        Dim ColorFondoFoco As Color = System.Drawing.Color.Azure


        ''' <summary>
        ''' Indica el color de fondo que mostrará el control
        ''' </summary>
        <Category("Apariencia")> _
        <Description("Indica el color de fondo que mostrará el control")> _
        <DefaultValue(GetType(Color), "Window")> _
        Public Overridable Shadows Property BackColor() As Color
            Get
                Return ColorFondoNormal
            End Get
            Set(ByVal value As Color)
                ColorFondoNormal = value
                ' The property stores the colour used when the control does not have focus. While
                ' it has focus, the new colour waits until OnLostFocus applies it.
                If Not Focused Then MyBase.BackColor = value
            End Set
        End Property

        ''' <summary>Indica el color de fondo que mostrará el 
        ''' control se encuentre seleccionado por el usuario
        ''' </summary>
        <DefaultValue(GetType(Color), "Azure")> _
        <Description("Indica el color de fondo que mostrará el control se encuentre seleccionado por el usuario")> _
        <Category("Apariencia")> _
        Public Overridable Property FocusedBackColor() As Color
            Get
                Return ColorFondoFoco
            End Get
            Set(ByVal value As Color)
                ColorFondoFoco = value
                ' Likewise, the focus colour is only painted straight away if the control already
                ' has focus.
                If Focused Then MyBase.BackColor = value
            End Set
        End Property

        ''' <summary>
        ''' Obtiene o establece un valor que indica si el usuario puede usar la tecla suprimir o la tecla borrar para limpiar el contenido del control cuando este se encuentra en modo DropDown
        ''' </summary>
        <Description("Obtiene o establece un valor que indica si el usuario puede usar la tecla suprimir o la tecla borrar para limpiar el contenido del control cuando este se encuentra en modo DropDown")> _
        <Category("Comportamiento")> _
        <DefaultValue(False)> _
        Public Overridable Property EnableClear As Boolean


        ''' <summary>
        ''' Obtiene el código del Item seleccionado, o bien lo selecciona estableciendo el código del nuevo Item
        ''' </summary>
        <Description("Obtiene el código del Item seleccionado, o bien lo selecciona estableciendo el código del nuevo Item")> _
        <Category("Datos")> _
        <DefaultValue("")> _
        <Browsable(False)>
        Public Overridable Property IdValue() As String
            Get
                ' An empty string means either nothing is selected or the selected item is not
                ' exactly an ExtendedComboItem. Items loaded through LoadColumn fall into the
                ' second case, and so do subclasses, because the type check is an exact match.
                If SelectedIndex < 0 Then
                    Return String.Empty
                ElseIf Not SelectedItem.GetType.Equals(GetType(ExtendedComboItem)) Then
                    Return String.Empty
                Else
                    Return CType(SelectedItem, ExtendedComboItem).Codigo
                End If
            End Get
            Set(ByVal value As String)
                ' The first item whose code matches is selected. If no item matches, the selection
                ' is cleared, so setting an unknown code empties the control.
                For Each Item In Items
                    If Item.GetType.Equals(GetType(ExtendedComboItem)) AndAlso CType(Item, ExtendedComboItem).Codigo = value Then
                        SelectedItem = Item
                        Exit Property
                    End If
                Next
                SelectedItem = Nothing
            End Set
        End Property

        ''' <summary>
        ''' Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario.
        ''' </summary>
        <Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario.")> _
        <Category("Data")> _
        <TypeConverter(GetType(Data.FieldKeySelector))> _
        Public Overridable Property DataBaseField() As String _
            Implements IDbControl.DataBaseField
            Get
                Return _DataBaseField
            End Get
            Set(ByVal value As String)
                ' Nothing is done when both the old and the new value are Nothing, or when the
                ' value has not changed.
                If value IsNot Nothing OrElse _DataBaseField IsNot Nothing Then
                    If value Is Nothing OrElse Not value.Equals(_DataBaseField) Then
                        _DataBaseField = value
                        ' The field type is only inspected in the designer. A text field turns
                        ' Index into String, leaves the other content types alone and copies the
                        ' field's MaxLength. A numeric field picks NullableIndex or Index
                        ' depending on whether the field is nullable.
                        If DesignMode Then
                            Dim f = FindForm()
                            If f IsNot Nothing AndAlso FindType(f, GetType(DataForm)) Then
                                Dim db = CType(f, DataForm).DB
                                If db IsNot Nothing Then
                                    If GetType(Data.DbFieldText).IsAssignableFrom(db.FieldCollection(value).GetType) Then
                                        If ContentType = DbContentType.Index Then ContentType = DbContentType.String
                                        MaxLength = CType(db.FieldCollection(value), Data.DbFieldText).MaxLength
                                    ElseIf GetType(Data.DbFieldNumeric).IsAssignableFrom(db.FieldCollection(value).GetType) Then
                                        If db.FieldCollection(value).Nullable Then
                                            ContentType = DbContentType.NullableIndex
                                        Else
                                            ContentType = DbContentType.Index
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End Set
        End Property
        Private _DataBaseField As String = Nothing

        Public Overridable Property DataBaseValue As Object Implements IDbControl.DataBaseValue
            Get
                ' With Index, an empty selection is stored as -1. With NullableIndex it is stored
                ' as Nothing. ForeignKey stores an empty string when nothing is selected, while
                ' the remaining types store Nothing.
                Select Case ContentType
                    Case DbContentType.String
                        Return Text
                    Case DbContentType.Index
                        Return SelectedIndex
                    Case DbContentType.NullableIndex
                        If SelectedIndex < 0 Then
                            Return Nothing
                        Else
                            Return CType(SelectedIndex, Integer?)
                        End If
                    Case DbContentType.ForeignKey
                        If SelectedItem Is Nothing Then
                            Return String.Empty
                        Else
                            Return CType(SelectedItem, ExtendedComboItem).Codigo
                        End If
                    Case Else
                        If SelectedItem Is Nothing Then
                            Return Nothing
                        Else
                            Return CType(SelectedItem, ExtendedComboItem).Codigo
                        End If
                End Select
            End Get
            Set(ByVal value As Object)
                Select Case ContentType
                    Case DbContentType.String
                        Text = value
                    Case DbContentType.Index, DbContentType.NullableIndex
                        If value Is Nothing Then
                            SelectedIndex = -1
                        ElseIf Tools.FindType(value, "Boolean") Then
                            ' True selects index 1 and False selects index 0, so the list must
                            ' have the false choice in the first position.
                            SelectedIndex = IIf(value, 1, 0)
                        Else
                            SelectedIndex = CType(value, Integer)
                        End If
                    Case Else
                        ' Nothing or an empty string clears the selection. Any other value is
                        ' matched by code through IdValue.
                        If value Is Nothing OrElse value = String.Empty Then
                            SelectedItem = Nothing
                        Else
                            IdValue = CType(value, String)
                        End If
                End Select
            End Set
        End Property

        ''' <summary>Indica el Nombre del formulario que se invocará para editar el contenido de la base de datos relacionada
        ''' </summary>
        <Category("Comportamiento")> _
        <Description("Indica el Nombre del formulario que se invocará para editar el contenido de la base de datos relacionada")> _
        <TypeConverter(GetType(Global.Pribeza.Data.DataFormSelector))> _
        Public Overridable Property RelatedForm() As Type
            Get
                Return FormRelacionado
            End Get
            Set(ByVal value As Type)
                ' Nothing is accepted, and it removes the related form. Any other type must
                ' inherit from DataForm.
                If Not value Is Nothing AndAlso Not FindType(value, GetType(DataForm)) Then
                    Throw New ArgumentException("El tipo asociado debe heredar de Pribeza.DataForm")
                Else
                    FormRelacionado = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Carga el contenido de una columna de la tabla dada en el combobox
        ''' </summary>
        ''' <param name="ColumnName">Nombre de la columna que se escribe en el combo</param>
        ''' <param name="TableName">Nombre de la tabla a consultar.</param>
        ''' <param name="Cnn">Conexión con la base de datos.</param>
        ''' <param name="Schema">Nombre del esquema dentro de la base de datos.</param>
        Public Sub LoadTable(Cnn As Data.IConn, Schema As String, TableName As String, ColumnName As String, ParamArray Filters() As Data.SearchField)

            If Cnn Is Nothing Then Exit Sub

            ' Names not already starting with "[" are wrapped in brackets, and any "]" inside is
            ' doubled. For example, Mi]Col becomes [Mi]]Col]. A name that already starts with "["
            ' is used exactly as given.
            If Not ColumnName.StartsWith("[") Then ColumnName = "[" & ColumnName.Replace("]", "]]") & "]"
            If Not TableName.StartsWith("[") Then TableName = "[" & TableName.Replace("]", "]]") & "]"

            If Schema IsNot Nothing AndAlso
                Schema <> String.Empty Then
                If Not Schema.StartsWith("[") Then Schema = "[" & Schema.Replace("]", "]]") & "]"
                TableName = Schema & "." & TableName
            End If

            ' The current code is captured before Items.Clear drops the selection, so it can be
            ' selected again once the new rows are loaded. If the reload no longer holds that
            ' code, the restore at the end leaves nothing selected.
            Dim SelectedCode = IdValue

            Dim params_list As New List(Of System.Data.Common.DbParameter)

            Dim clause As String = Cnn.GetWhereClausule(params_list, Nothing, Filters)

            ' The query always reads ID as column 0 and the display column as column 1.
            ' ExtendedComboItem takes the text first and the ID second, so the table must have a
            ' column named ID.
            Using reader = Cnn.ExecuteRead(String.Format("SELECT ID, {0} FROM {1} {2} ", ColumnName, TableName, clause), params_list.ToArray)
                ' With no reader, the method leaves early and the existing items stay in place.
                ' Leaving the Using block still disposes of the reader.
                If reader Is Nothing Then Return
                Me.BeginUpdate()
                Items.Clear()

                While reader.Read
                    Items.Add(New ExtendedComboItem(reader(1), reader(0)))
                End While
                Me.EndUpdate()
            End Using

            ' This runs after the Using block, so it also runs when the reader came back Nothing.
            ' In that case the old items were never cleared, and the same code is simply selected
            ' again.
            Me.IdValue = SelectedCode
        End Sub

        ''' <summary>
        ''' Carga el contenido de una columna de la tabla dada en el combobox
        ''' </summary>
        ''' <param name="ColumnName">Nombre de la columna que se escribe en el combo</param>
        ''' <param name="TableName">Nombre de la tabla a consultar.</param>
        ''' <param name="Schema">Nombre del esquema dentro de la base de datos.</param>
        Public Sub LoadTable(Schema As String, TableName As String, ColumnName As String, ParamArray Filters() As Data.SearchField)
            LoadTable(Data.IConn.DefaultConnection, Schema, TableName, ColumnName, Filters)
        End Sub

        ''' <summary>
        ''' Carga el contenido de una columna de la tabla dada en el combobox
        ''' </summary>
        ''' <param name="Cnn">Conexión con la base de datos.</param>
        ''' <param name="ColumnName">Nombre de la columna que se escribe en el combo</param>
        ''' <param name="TableName">Nombre de la tabla a consultar.</param>
        Public Sub LoadTable(Cnn As Data.IConn, TableName As String, ColumnName As String, ParamArray Filters() As Data.SearchField)
            LoadTable(Cnn, Nothing, TableName, ColumnName, Filters)
        End Sub

        ''' <summary>
        ''' Carga el contenido de una columna de la tabla dada en el combobox
        ''' </summary>
        ''' <param name="ColumnName">Nombre de la columna que se escribe en el combo</param>
        ''' <param name="TableName">Nombre de la tabla a consultar.</param>
        Public Sub LoadTable(TableName As String, ColumnName As String, ParamArray Filters() As Data.SearchField)
            LoadTable(Data.IConn.DefaultConnection, Nothing, TableName, ColumnName, Filters)
        End Sub

        ''' <summary>
        ''' Carga el contenido de una columna de la tabla dada en el combobox
        ''' </summary>
        ''' <param name="ColumnName">Nombre de la columna que se escribe en el combo</param>
        ''' <param name="TableName">Nombre de la tabla a consultar.</param>
        Public Sub LoadColumn(TableName As String, ColumnName As String, ParamArray Filters() As Data.SearchField)
            LoadColumn(Data.IConn.DefaultConnection, Nothing, TableName, ColumnName, Filters)
        End Sub

        ''' <summary>
        ''' Carga el contenido de una columna de la tabla dada en el combobox
        ''' </summary>
        ''' <param name="ColumnName">Nombre de la columna que se escribe en el combo</param>
        ''' <param name="TableName">Nombre de la tabla a consultar.</param>
        ''' <param name="Cnn">Conexión con la base de datos.</param>
        Public Sub LoadColumn(Cnn As Data.IConn, TableName As String, ColumnName As String, ParamArray Filters() As Data.SearchField)
            LoadColumn(Cnn, Nothing, TableName, ColumnName, Filters)
        End Sub

        ''' <summary>
        ''' Carga el contenido de una columna de la tabla dada en el combobox
        ''' </summary>
        ''' <param name="ColumnName">Nombre de la columna que se escribe en el combo</param>
        ''' <param name="TableName">Nombre de la tabla a consultar.</param>
        ''' <param name="Schema">Nombre del esquema dentro de la base de datos.</param>
        Public Sub LoadColumn(Schema As String, TableName As String, ColumnName As String, ParamArray Filters() As Data.SearchField)
            LoadColumn(Data.IConn.DefaultConnection, Schema, TableName, ColumnName, Filters)
        End Sub

        ''' <summary>
        ''' Carga el contenido de una columna de la tabla dada en el combobox
        ''' </summary>
        ''' <param name="ColumnName">Nombre de la columna que se escribe en el combo</param>
        ''' <param name="TableName">Nombre de la tabla a consultar.</param>
        ''' <param name="Cnn">Conexión con la base de datos.</param>
        ''' <param name="Schema">Nombre del esquema dentro de la base de datos.</param>
        Public Sub LoadColumn(Cnn As Data.IConn, Schema As String, TableName As String, ColumnName As String, ParamArray Filters() As Data.SearchField)
            If Cnn Is Nothing Then Exit Sub

            If Not ColumnName.StartsWith("[") Then ColumnName = "[" & ColumnName.Replace("]", "]]") & "]"
            If Not TableName.StartsWith("[") Then TableName = "[" & TableName.Replace("]", "]]") & "]"

            If Schema IsNot Nothing AndAlso
                Schema <> String.Empty Then
                If Not Schema.StartsWith("[") Then Schema = "[" & Schema.Replace("]", "]]") & "]"
                TableName = Schema & "." & TableName
            End If

            Dim params_list As New List(Of System.Data.Common.DbParameter)

            Dim Where As String = Cnn.GetWhereClausule(params_list, Nothing, Filters)

            ' Cnn.Distinct is put before the column, so each value appears only once. The items
            ' are the raw values rather than ExtendedComboItem, so IdValue returns an empty string
            ' for them. Unlike LoadTable, this method does not restore the previous selection.
            Dim Result = Cnn.ExecuteReadToArray(String.Format("SELECT {0} {1} FROM {2} {3}",
                                                    Cnn.Distinct, ColumnName, TableName, Where), params_list.ToArray)
            ' A Nothing result leaves the current items unchanged.
            If Result IsNot Nothing Then
                Me.BeginUpdate()
                Items.Clear()
                Items.AddRange(Result)
                Me.EndUpdate()
            End If
        End Sub

        ''' <summary>
        ''' Selecciona el elemento vacio del control.
        ''' </summary>
        Public Sub ClearData() Implements IDbControl.ClearData
            ' In DropDownList mode the text cannot be set freely, so the selection is cleared
            ' instead.
            If DropDownStyle = ComboBoxStyle.DropDownList Then
                SelectedItem = Nothing
            Else
                Text = String.Empty
            End If
        End Sub

        <System.Diagnostics.DebuggerStepThrough()>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            ' Custom drawing only happens when the owner-draw mode is on and the index points to a
            ' real item. Index -1 is the edit area when no item is selected.
            If DrawMode <> DrawMode.Normal AndAlso e.Index >= 0 Then
                Dim forecolorBrush As New SolidBrush(e.ForeColor)

                Using transparentBrush As New SolidBrush(Color.FromArgb(0,
                Color.Beige.R, Color.Beige.G,
                        Color.Beige.B))
                    e.Graphics.FillRectangle(transparentBrush, e.Bounds)
                End Using
                Using beigeBrush As New SolidBrush(Color.FromArgb(255,
                Color.Beige.R, Color.Beige.G,
                        Color.Beige.B))
                    e.Graphics.FillRectangle(beigeBrush, e.Bounds)
                End Using
                e.DrawBackground()
                e.Graphics.DrawString(Items(e.Index).ToString(), e.Font,
                        forecolorBrush, e.Bounds.Location)
                forecolorBrush.Dispose()
            End If
            ' The base call still raises DrawItem, so handlers can draw on top of this.
            MyBase.OnDrawItem(e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            ' Only a control bound to a field, placed on a DataForm and running outside the
            ' designer marks the form as modified.
            If Not DesignMode AndAlso
                Not String.IsNullOrEmpty(DataBaseField) AndAlso
                Not IsNothing(FindForm) AndAlso
                FindType(FindForm, GetType(DataForm)) Then
                CType(FindForm, DataForm).Modified = True
            End If
        End Sub

        ''' <summary>
        ''' Clearing with Delete, setting the value in code or loading items can all change the
        ''' index, and each of these marks the form as modified.
        ''' </summary>
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not String.IsNullOrEmpty(DataBaseField) Then
                Dim f = FindForm()
                If f IsNot Nothing AndAlso
                    FindType(f, GetType(DataForm)) Then
                    CType(f, DataForm).Modified = True
                End If
            End If
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.BackColor = ColorFondoFoco
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.BackColor = ColorFondoNormal
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            ' On entry the caret moves to the end of the text, so typing adds to the current value
            ' rather than replacing it.
            If DropDownStyle <> Windows.Forms.ComboBoxStyle.DropDownList Then SelectionStart = Text.Length
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            ' The base call raises KeyDown first. A handler that sets Handled therefore skips all
            ' the key handling below.
            MyBase.OnKeyDown(e)
            If Not e.Handled Then
                ' Delete and Backspace only clear the control when EnableClear is on, the style is
                ' DropDownList and Alt is not pressed.
                If EnableClear AndAlso
                    DropDownStyle = ComboBoxStyle.DropDownList AndAlso
                    Not e.Alt Then
                    If e.KeyCode = Keys.Delete OrElse
                        e.KeyCode = Keys.Back Then
                        e.Handled = True
                        e.SuppressKeyPress = True
                        SelectedIndex = -1
                    End If
                End If
                ' While the list is open, Return and Escape are left to the list so they can close
                ' it. Otherwise they move the focus, with Return and Escape giving opposite values
                ' for the flag passed to MoveFocus.
                If Not DroppedDown AndAlso (
                        e.KeyCode = Keys.Return OrElse
                        e.KeyCode = Keys.Escape) Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    MoveFocus(Me, e.KeyCode = Keys.Return, True)
                End If

                ' F2 opens the related editing form, if one is set.
                If e.KeyCode = Keys.F2 Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    EditValue()
                End If
            End If
        End Sub

        Public Function EditValue() As Boolean Implements IDbSearch.EditValue
            ' The result is False when no related form is set, or when anything in the block
            ' throws. This includes a missing entry assembly and a failure to resolve the form.
            If FormRelacionado Is Nothing Then Return False
            Try
                ' The form opens on the selected item's code, or with an empty ID when no
                ' ExtendedComboItem is selected.
                Dim id = String.Empty
                If SelectedItem IsNot Nothing AndAlso
                    SelectedItem.GetType.Equals(GetType(ExtendedComboItem)) Then
                    id = CType(SelectedItem, ExtendedComboItem).Codigo
                End If
                Dim assembly = System.Reflection.Assembly.GetEntryAssembly
                If assembly Is Nothing Then Throw New Exception("No se ha podido determinar el ensamblado llamante al crear el nuevo formulario relacionado!")
                Dim f = Injection.Injection.Resolve(Of DataForm)(FormRelacionado)
                f.StartPosition = FormStartPosition.CenterParent
                f.IDTextBox.Text = id
                f.IDTextBox.Validar()
                f.SelectNextControl(f.IDTextBox, True, True, True, False)
                f.ShowDialog(FindForm)
                ' This is raised only after the modal dialog closes and before the form is
                ' disposed. The list itself is not reloaded here.
                OnAfterEditValue(EventArgs.Empty)
                f.Dispose()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function Search() As Boolean Implements IDbSearch.Search
        End Function
    End Class

    Public Class DBClearValidatingEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        ''' <summary>
        ''' A new instance starts with Save as its result.
        ''' </summary>
        Private Resultado As DBClearValidatingResult = DBClearValidatingResult.Save
        ''' <summary>
        ''' indica como sigue la validación del formulario.
        ''' </summary>
        Public Property Result As DBClearValidatingResult
            Get
                Return Resultado
            End Get
            Set(value As DBClearValidatingResult)
                Resultado = value
            End Set
        End Property

    End Class

End Namespace
