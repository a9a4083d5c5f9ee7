Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports Pribeza.WinForms

Namespace Data
    ''' <summary>Define el tipo de comparaciones que se pueden hacer con las fechas, de un modo más genérico que los condicionales
    ''' anteriores es decir, haciendo referencia a un campo fecha en la BD, esperando recibir una fecha de un
    ''' <see cref="DGVDatePickerCell"/>.</summary>
    Public NotInheritable Class SearchDateField
        Inherits SearchField
        ''' <summary>Crea una nueva instancia de SearchDateField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="Field">Campo a comparar</param>
        Public Sub New(Text As String, Condition As SearchCondition,
                       Field As String)
            Me.Text = Text
            Me.Condition = Condition
            Fields.Add(Field)
        End Sub
        ''' <summary>Crea una nueva instancia de SearchDateField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="Fields">Campos a buscar</param>
        Public Sub New(Text As String, Condition As SearchCondition,
                       Fields() As String)
            Me.Text = Text
            Me.Condition = Condition
            For Each s In Fields
                Me.Fields.Add(s)
            Next
        End Sub
        ''' <summary>Crea una nueva instancia de SearchDateField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="Field">Campo a comparar</param>
        ''' <param name="DefaultValue">Valor por defecto</param>
        Public Sub New(Text As String, Condition As SearchCondition,
                       Field As String, DefaultValue As Date)
            Me.Text = Text
            Me.Condition = Condition
            Fields.Add(Field)
            Result = DefaultValue
        End Sub
        ''' <summary>Crea una nueva instancia de SearchDateField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="Fields">Campos a buscar</param>
        ''' <param name="DefaultValue">Valor por defecto</param>
        Public Sub New(Text As String, Condition As SearchCondition,
                       Fields() As String, DefaultValue As Date)
            Me.Text = Text
            Me.Condition = Condition
            Result = DefaultValue
            For Each s In Fields
                Me.Fields.Add(s)
            Next
        End Sub
        ''' <summary>Obtiene o establece la fecha de referencia</summary>
        Public Property Result As Date?
            Get
                Return CType(Resultado, Date?)
            End Get
            Set(Value As Date?)
                Resultado = Value
            End Set
        End Property
        ''' <summary>Obtiene o establece el valor elegido por el usuario.</summary>
        Public Overrides Property Resultado As Object
            Get
                Return MyBase.Resultado
            End Get
            Set(Value As Object)
                MyBase.Resultado = Value
            End Set
        End Property
        ''' <summary>Operador a aplicar.</summary>
        Public Overrides ReadOnly Property ConditionString As String
            Get
                ' More maps to ">=" and LessOrEqual to "<" because ToSQLValue moves the date one
                ' day forward for both. Operator and shift must change together. For a picked day
                ' D, More gives "Field >= D+1" and LessOrEqual gives "Field < D+1".
                Select Case Condition
                    Case SearchCondition.More : Return ">="
                    Case SearchCondition.LessOrEqual : Return "<"
                    Case Else : Return MyBase.ConditionString
                End Select
            End Get
        End Property
        ''' <summary>Crea una nueva instancia de <see cref="DGVDatePickerCell"/>.</summary>
        Public Overrides Function CreateDGVCell() As DGVCell
            Return New DGVDatePickerCell
        End Function
        ''' <summary>Genera la parte derecha de la asignación SQL.</summary>
        ''' <param name="Params">Parámetros del comando SQL o Nothing para escribir valores reales.</param>
        ''' <param name="iConn">Conexión a la Base de Datos</param>
        Protected Overrides Function ToSQLValue(iConn As IConn, Params As List(Of System.Data.Common.DbParameter)) As String
            ' With no date picked, no value text is produced and no parameter is added.
            If Result Is Nothing Then Return String.Empty
            'Se puede dar el caso de que busquen todos los datos mayores o iguales que una fecha (inclusive), pero en SQL 
            'siempre hay que redondear todas las horas. Para obtener el resultado correcto hay que sumar un día.
            'También se puede dar el caso opuesto, que se desee buscar todos los datos de esa fecha. En cuyo caso, hay que
            'buscar los valores estrictamente menores que esa fecha desplazada un día (para que entren los del propio día)
            Dim NewDate As Date = Result
            ' For day D at midnight, More compares with D+1 at midnight, so rows stamped at any
            ' hour of D are left out. Every other condition uses the picked date unchanged.
            If Condition = SearchCondition.More Then NewDate = NewDate.AddDays(1)
            If Condition = SearchCondition.LessOrEqual Then NewDate = NewDate.AddDays(1)
            If Params Is Nothing Then
                ' The literal form depends on iConn.FormatDate for the database's date syntax.
                Return iConn.FormatDate(NewDate)
            Else
                ' The name comes from the current parameter count, so the first is "@Param000000"
                ' and the thirteenth "@Param000012". Names stay unique only while each generated
                ' name adds exactly one parameter.
                Dim sName As String = "@Param" + Params.Count.ToString.PadLeft(6, "0"c)
                Params.Add(iConn.NewParameter(sName, NewDate))
                Return sName
            End If
        End Function
    End Class
    ''' <summary>Define una columna para comparar a través de un itemcollection o un Enum.</summary>
    Public NotInheritable Class SearchComboBoxField
        Inherits SearchField
        ''' <summary>
        ''' The order of this list matters. For Index fields whose item has an empty Codigo, the
        ''' item's position here is the value sent to the database, so reordering items changes the
        ''' filter.
        ''' </summary>
        Private ReadOnly Items As New List(Of ExtendedComboItem)
        Private _CanDelete As Boolean

        ''' <summary>Crea una nueva instancia de SearchComboBoxField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna.</param>
        ''' <param name="Condition">Condicional a aplicar.</param>
        ''' <param name="Values">Valores a mostrar.</param>
        ''' <param name="Fields">Campos a buscar.</param>
        Public Sub New(Text As String, Condition As SearchCondition, Values() As String, ParamArray Fields() As String)
            Me.Text = Text
            Me.Condition = Condition
            For Each s In Fields
                Me.Fields.Add(s)
            Next
            For Each s In Values
                Items.Add(New ExtendedComboItem(s))
            Next
        End Sub
        ''' <summary>Crea una nueva instancia de SearchComboBoxField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna.</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="Values">Valores a buscar.</param>
        ''' <param name="Fields">Campos.</param>
        Public Sub New(Text As String, Condition As SearchCondition, Values() As ExtendedComboItem, ParamArray Fields() As String)
            Me.Text = Text
            Me.Condition = Condition
            For Each s In Fields
                Me.Fields.Add(s)
            Next
            For Each v In Values
                Items.Add(v)
            Next
        End Sub

        ''' <summary>Obtiene o establece si se permite borrar el valor elegido en la columna de búsqueda.</summary>
        Public Property CanDelete As Boolean
            Get
                Return _CanDelete
            End Get
            Set(value As Boolean)
                _CanDelete = value
            End Set
        End Property
        ''' <summary>Obtiene o establece el valor elegido por el usuario.</summary>
        Public Overrides Property Resultado As Object
            Get
                Return MyBase.Resultado
            End Get
            Set(Value As Object)
                ' Nothing and ExtendedComboItem values are stored as they are. For Index fields
                ' any other value is taken as a position, which then selects the item.
                If Value Is Nothing OrElse TypeOf Value Is ExtendedComboItem Then
                    MyBase.Resultado = Value
                Else
                    If ResultType = DbContentType.Index Then
                        If TypeOf Value Is Boolean Then
                            ' A Boolean selects item 1 for True and item 0 for False.
                            SelectedIndex = If(CBool(Value), 1, 0)
                        Else
                            SelectedIndex = Value
                        End If
                    Else
                        MyBase.Resultado = Value
                    End If
                End If
            End Set
        End Property

        ''' <summary>Obtiene los Items que se han asignado al control.</summary>
        Public ReadOnly Property ComboBoxItems As List(Of ExtendedComboItem)
            Get
                Return Items
            End Get
        End Property
        ''' <summary>Obtiene o establece el valor por defecto de la búsqueda.</summary>
        Public Property Result As ExtendedComboItem
            Get
                ' A stored plain string is wrapped in a new ExtendedComboItem on every read.
                If TypeOf MyBase.Resultado Is String Then
                    Return New ExtendedComboItem(CStr(MyBase.Resultado))
                Else
                    Return MyBase.Resultado
                End If
            End Get
            Set(Value As ExtendedComboItem)
                MyBase.Resultado = Value
            End Set
        End Property
        ''' <summary>Obtiene el texto por defecto de la búsqueda.</summary>
        Public ReadOnly Property ResultText As String
            Get
                If Result Is Nothing Then Return String.Empty
                Select Case ResultType
                    Case DbContentType.Index
                        ' An item without Codigo is identified by its position in Items. Otherwise
                        ' Codigo must be numeric, or CInt throws.
                        If Result.Codigo = String.Empty Then
                            Return Items.IndexOf(Result).ToString
                        Else
                            Return CInt(Result.Codigo)
                        End If
                    ' Code and SqlString fields filter by Codigo, while every other type filters
                    ' by Nombre.
                    Case DbContentType.Code, DbContentType.SqlString : Return Result.Codigo
                    Case Else : Return Result.Nombre
                End Select
            End Get
        End Property
        ''' <summary>Obtiene o establece la posición del elemento seleccionado en el combo.</summary>
        Public Property SelectedIndex As Integer
            Get
                ' Returns -1 when nothing is selected or the result is not among Items.
                If Items.Contains(Result) Then Return Items.IndexOf(Result) Else Return -1
            End Get
            Set(Value As Integer)
                ' An index outside 0 to Count-1, including -1, clears the selection instead of
                ' throwing.
                If Value < 0 OrElse Value > Items.Count - 1 Then
                    Result = Nothing
                Else
                    Result = Items(Value)
                End If
            End Set
        End Property
        ''' <summary>Obtiene o establece el tipo de resultado que se espera para este control.</summary>
        Public Property ResultType As DbContentType
        ''' <summary>Obtiene o establece el estilo del ComboBox, que controla el comportamiento de dicha lista.</summary>
        Public Property DropDownStyle As ComboBoxStyle = ComboBoxStyle.DropDownList
        ''' <summary>Obtiene o establece el modo de relleno automático para este ComboBox.</summary>
        Public Property AutoCompleteMode As AutoCompleteMode = AutoCompleteMode.None
        ''' <summary>Obtiene o establece la fuente de elementos para la característica de texto automático del ComboBox.</summary>
        Public Property AutoCompleteSource As AutoCompleteSource = AutoCompleteSource.None
        ''' <summary>Obtiene la colección de cadenas personalizadas que forman la fuente de relleno automático.</summary>
        Public ReadOnly Property AutoCompleteCustomSource As New AutoCompleteStringCollection
        ''' <summary>Crea una nueva instancia de <see cref="DGVComboBoxCell"/>.</summary>
        Public Overrides Function CreateDGVCell() As DGVCell
            ' Items are added once, when the cell is created, so items added to ComboBoxItems
            ' later do not reach cells that already exist.
            Dim c As New DGVComboBoxCell() With {.UsePersonilizedItems = True, .ContentType = ResultType}
            c.Items.AddRange(ComboBoxItems.ToArray)
            c.CanDelete = CanDelete
            c.DropDownStyle = DropDownStyle
            c.AutoCompleteMode = AutoCompleteMode
            c.AutoCompleteSource = AutoCompleteSource
            c.AutoCompleteCustomSource = AutoCompleteCustomSource
            Return c
        End Function
        ''' <summary>Genera la parte derecha de la asignación SQL.</summary>
        ''' <param name="iConn">Conexión a la Base de Datos</param>
        ''' <param name="Params">Parámetros del comando SQL o Nothing para escribir valores reales.</param>
        Protected Overrides Function ToSQLValue(iConn As IConn, Params As List(Of System.Data.Common.DbParameter)) As String
            Dim sResultText As String = ResultText
            ' An empty result text means no value is produced and no parameter is added.
            If String.IsNullOrEmpty(sResultText) Then Return String.Empty
            If Params Is Nothing Then
                ' In the literal path the wildcards are added before quoting. Index values stay as
                ' unquoted numbers, and IS keeps the text raw only when it is one of the IS keywords
                ' (NULL, NOT NULL, TRUE...), as SearchTextField does; other typed text is quoted.
                If Condition = SearchCondition.Contains Then sResultText = CType(iConn.LikeOperator, String) & sResultText & CType(iConn.LikeOperator, String)
                If Condition = SearchCondition.StartsWith Then sResultText &= CType(iConn.LikeOperator, String)
                If ResultType <> DbContentType.Index AndAlso Not (Condition = SearchCondition.IS AndAlso SearchTextField.IsPredicateKeyword(sResultText)) Then sResultText = "'" & sResultText.Replace("'", "''") & "'"
            Else
                ' For IS conditions with one of the IS keywords the reserved name is replaced by the
                ' raw result text and no parameter is added; other typed text goes as a parameter.
                Dim sPar As String = "@Param" & Params.Count.ToString.PadLeft(6, "0"c)
                sResultText = sPar
                Select Case ResultType
                    Case DbContentType.Index
                        ' The Index parameter value follows the same rule as ResultText: the
                        ' position when Codigo is empty, otherwise Codigo as an integer.
                        If Result.Codigo = String.Empty Then
                            Params.Add(iConn.NewParameter(sResultText, Items.IndexOf(Result)))
                        Else
                            Params.Add(iConn.NewParameter(sResultText, CInt(Result.Codigo)))
                        End If
                    Case DbContentType.Code, DbContentType.SqlString
                        If Condition = SearchCondition.IS AndAlso SearchTextField.IsPredicateKeyword(ResultText) Then
                            sResultText = ResultText
                        ElseIf Condition = SearchCondition.Contains Then
                            Params.Add(iConn.NewParameter(sResultText, CType(iConn.LikeOperator, String) & Result.Codigo & CType(iConn.LikeOperator, String)))
                        ElseIf Condition = SearchCondition.StartsWith Then
                            Params.Add(iConn.NewParameter(sResultText, Result.Codigo & CType(iConn.LikeOperator, String)))
                        Else
                            Params.Add(iConn.NewParameter(sResultText, Result.Codigo))
                        End If
                    Case Else
                        If Condition = SearchCondition.IS AndAlso SearchTextField.IsPredicateKeyword(ResultText) Then
                            sResultText = ResultText
                        ElseIf Condition = SearchCondition.Contains Then
                            Params.Add(iConn.NewParameter(sResultText, CType(iConn.LikeOperator, String) & Result.Nombre & CType(iConn.LikeOperator, String)))
                        ElseIf Condition = SearchCondition.StartsWith Then
                            Params.Add(iConn.NewParameter(sResultText, Result.Nombre & CType(iConn.LikeOperator, String)))
                        Else
                            Params.Add(iConn.NewParameter(sResultText, Result.Nombre))
                        End If
                End Select
            End If
            Return sResultText
        End Function
        ''' <summary>
        ''' An item whose code is NULL or Not NULL (¿Facturado?, ¿Contabilizadas?) tests its columns with IS, whatever
        ''' the field's condition and content type.
        ''' </summary>
        Public Overrides Function ToSQLClausule(iConn As IConn, DcTablas As Dictionary(Of String, String), Params As List(Of System.Data.Common.DbParameter)) As String
            If Result Is Nothing OrElse Not Regex.IsMatch(If(Result.Codigo, ""), "^\s*(not\s+)?null\s*$", RegexOptions.IgnoreCase) OrElse Fields.Count = 0 Then Return MyBase.ToSQLClausule(iConn, DcTablas, Params)
            Return "(" & String.Join(" OR ", Fields.Select(Function(Campo) Campo & " IS " & Result.Codigo)) & ")"
        End Function
    End Class
    ''' <summary>Define una comparación con una cadena de caracteres, haciendo referencia a columnas de MainGrid.</summary>
    Public NotInheritable Class SearchTextField
        Inherits SearchField
        ''' <summary>
        ''' The table assigned to RelatedTable is disposed together with this field, so it should
        ''' not be shared with anything that outlives it.
        ''' </summary>
        Private Relacion As DataTable = Nothing
        Private Rellenar As Boolean = False
        Private Longitud As Byte = 0
        Private Caracter As Char = "0"c

        ''' <summary>Crea una nueva instancia de SearchTextField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="Fields">Campos a buscar</param>
        Public Sub New(Text As String, Condition As SearchCondition, ParamArray Fields() As String)
            Me.Text = Text
            Me.Condition = Condition
            For Each s In Fields
                Me.Fields.Add(s)
            Next
        End Sub
        ''' <summary>Crea una nueva instancia de SearchTextField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="Field">Campo a comparar</param>
        ''' <param name="DefaultValue">Valor por defecto</param>
        Public Sub New(Text As String, Condition As SearchCondition,
                       Field As String, DefaultValue As String)
            ' A call with exactly two strings after Condition binds to this overload rather than
            ' the ParamArray one. The second string then becomes the default value, not a second
            ' field.
            Me.Text = Text
            Me.Condition = Condition
            Result = DefaultValue
            Fields.Add(Field)
        End Sub
        ''' <summary>Crea una nueva instancia de SearchTextField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="Field">Campo a comparar</param>
        ''' <param name="DefaultValue">Valor por defecto</param>
        ''' <param name="Hidden">Indica si el valor es sensible y no se debe mostrar.</param>
        Public Sub New(Text As String, Condition As SearchCondition,
                       Field As String, DefaultValue As String, Hidden As Boolean)
            Me.Text = Text
            Me.Condition = Condition
            Result = DefaultValue
            Fields.Add(Field)
            Me.Hidden = Hidden
        End Sub
        ''' <summary>Crea una nueva instancia de SearchTextField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="Fields">Campos a buscar</param>
        ''' <param name="DefaultValue">Valor por defecto</param>
        Public Sub New(Text As String, DefaultValue As String, Condition As SearchCondition, ParamArray Fields() As String)
            Me.Text = Text
            Me.Condition = Condition
            Result = DefaultValue
            For Each s In Fields
                Me.Fields.Add(s)
            Next
        End Sub
        ''' <summary>Crea una nueva instancia de SearchTextField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="AutoFill">Indica si el valor se debe rellenar automáticamente por la izquierda.</param>
        ''' <param name="Length">Espacio que ocupa el valor.</param>
        ''' <param name="Fields">Campos a buscar</param>
        Public Sub New(Text As String, Condition As SearchCondition, AutoFill As Boolean, Length As Integer, ParamArray Fields() As String)
            Me.AutoFill = AutoFill
            MaxLength = Length
            Me.Text = Text
            Me.Condition = Condition
            For Each s In Fields
                Me.Fields.Add(s)
            Next
        End Sub
        ''' <summary>Crea una nueva instancia de SearchTextField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="AutoFill">Indica si el valor se debe rellenar automáticamente por la izquierda.</param>
        ''' <param name="Length">Espacio que ocupa el valor.</param>
        ''' <param name="DefaultValue">Valor por defecto</param>
        ''' <param name="Fields">Campos a buscar</param>
        Public Sub New(Text As String, DefaultValue As String, Condition As SearchCondition, AutoFill As Boolean, Length As Integer, ParamArray Fields() As String)
            Me.AutoFill = AutoFill
            MaxLength = Length
            Me.Text = Text
            Me.Condition = Condition
            Result = DefaultValue
            For Each s In Fields
                Me.Fields.Add(s)
            Next
        End Sub
        ''' <summary>Crea una nueva instancia de SearchTextField.</summary>
        ''' <param name="Text">Texto a mostrar en la columna</param>
        ''' <param name="Condition">Condicional a aplicar</param>
        ''' <param name="AutoFill">Indica si el valor se debe rellenar automáticamente por la izquierda.</param>
        ''' <param name="Length">Espacio que ocupa el valor.</param>
        ''' <param name="FillingChar">Caracter de relleno del lado izquierdo del valor.</param>
        ''' <param name="Fields">Campos a buscar</param>
        Public Sub New(Text As String, Condition As SearchCondition, AutoFill As Boolean, Length As Integer, FillingChar As Char, ParamArray Fields() As String)
            Me.AutoFill = AutoFill
            MaxLength = Length
            Me.FillingChar = FillingChar
            Me.Text = Text
            Me.Condition = Condition
            For Each s In Fields
                Me.Fields.Add(s)
            Next
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso RelatedTable IsNot Nothing Then
                RelatedTable.Dispose()
                RelatedTable = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
        ''' <summary>Obtiene o establece la relación que aparece al editar el valor de la columna, en lugar del valor original, 
        ''' permitiendo al mismo tiempo que el usuario pueda ver el valor legible e introducir el dato original.</summary>
        Public Property RelatedTable As DataTable
            Get
                Return Relacion
            End Get
            Set(value As DataTable)
                Relacion = value
            End Set
        End Property
        ''' <summary>Obtiene o establece la longitud máxima del valor.</summary>
        Public Property MaxLength As Byte
            Get
                Return Longitud
            End Get
            Set(value As Byte)
                Longitud = value
            End Set
        End Property
        ''' <summary>Obtiene o establece el indicador que determina si es preciso que la entrada del usuario se rellene
        ''' con ceros por la izquierda (True) o no (False).</summary>
        ''' <remarks>Confiere la apariencia de campo de longitud fija.</remarks>
        Public Property AutoFill As Boolean
            Get
                Return Rellenar
            End Get
            Set(value As Boolean)
                Rellenar = value
            End Set
        End Property
        ''' <summary>Obtiene o establece el Caracter de relleno para la izquierda del valor, que se usa cuando
        ''' el factor <see cref="AutoFill"/>  está activo. En caso de que una celda tenga la propiedad AutoFill, ésta
        ''' tiene preferencia.</summary>
        ''' <remarks>Al asignar esta propiedad, se deberían inicializar el resto de las propiedades del control como
        ''' Longitud máxima (<see cref="MaxLength"/>) y la propiedad de relleno automático (<see cref="AutoFill"/>).</remarks>
        Public Property FillingChar As Char
            Get
                Return Caracter
            End Get
            Set(value As Char)
                Caracter = value
            End Set
        End Property
        ''' <summary>Obtiene o establece el valor a comparar.</summary>
        ''' <remarks>El nombre del Campo no suele coincidir con la columna destino
        ''' de la consulta, pues se hace uso de los alias, adptandolos a un ámbito más comprensible.</remarks>
        Public Property Result As String
            Get
                Return CStr(MyBase.Resultado)
            End Get
            Set(Value As String)
                MyBase.Resultado = Value
            End Set
        End Property
        ''' <summary>Crea una nueva instancia de <see cref="DGVTextBoxCell"/>.</summary>
        Public Overrides Function CreateDGVCell() As DGVCell
            Dim c As New DGVTextBoxCell() With {.MaxLenght = MaxLength, .AutoFill = AutoFill, .FillCharacter = FillingChar, .DataTable = RelatedTable, .AvoidValidation = True}
            ' The lookup button is shown only when a related table is set.
            c.ShowButton = c.DataTable IsNot Nothing
            Return c
        End Function
        ''' <summary>Genera la parte derecha de la asignación SQL.</summary>
        ''' <param name="Params">Parámetros del comando SQL o Nothing para escribir valores reales.</param>
        ''' <param name="iConn">Conexión a la base de datos.</param>
        Protected Overrides Function ToSQLValue(iConn As IConn, Params As List(Of System.Data.Common.DbParameter)) As String
            Return ToSQLValue(iConn, Params, CStr(Resultado), False)
        End Function
        ''' <summary>
        ''' Builds one comparison value per call. When Params is given, each call adds a new
        ''' parameter, so every field and every term gets its own parameter.
        ''' </summary>
        Private Overloads Function ToSQLValue(iConn As IConn, Params As List(Of System.Data.Common.DbParameter), Resultado As String, FullText As Boolean) As String
            If Resultado = String.Empty Then Return String.Empty
            Dim sResultText As String
            ' Only NULL, TRUE, FALSE, UNKNOWN and their NOT forms are written raw after IS. Any
            ' other text falls through to the quoted or parameter branches.
            If Condition = SearchCondition.IS AndAlso IsPredicateKeyword(Resultado) Then
                sResultText = Resultado
            ElseIf Condition = SearchCondition.Contains AndAlso Params Is Nothing Then
                If FullText Then
                    ' Full-text terms become a quoted prefix term. O'Hara becomes '"O''Hara*"'.
                    ' Contains and StartsWith give the same prefix search when full text is used.
                    sResultText = "'""" & Resultado.Replace("'", "''") & "*""'"
                Else
                    sResultText = "'" & CType(iConn.LikeOperator, String) & Resultado.Replace("'", "''") & CType(iConn.LikeOperator, String) & "'"
                End If
            ElseIf Condition = SearchCondition.StartsWith AndAlso Params Is Nothing Then
                If FullText Then
                    sResultText = "'""" & Resultado.Replace("'", "''") & "*""'"
                Else
                    sResultText = "'" & Resultado.Replace("'", "''") & CType(iConn.LikeOperator, String) & "'"
                End If
            ElseIf Condition = SearchCondition.Contains Then
                ' Parameter values are not quote-doubled, because they travel as data and not as
                ' SQL text.
                sResultText = "@Param" & Params.Count.ToString.PadLeft(6, "0"c)
                If FullText Then
                    Params.Add(iConn.NewParameter(sResultText, """" & Resultado & "*"""))
                Else
                    Params.Add(iConn.NewParameter(sResultText, CType(iConn.LikeOperator, String) & Resultado & CType(iConn.LikeOperator, String)))
                End If
            ElseIf Condition = SearchCondition.StartsWith Then
                sResultText = "@Param" & Params.Count.ToString.PadLeft(6, "0"c)
                If FullText Then
                    Params.Add(iConn.NewParameter(sResultText, """" & Resultado & "*"""))
                Else
                    Params.Add(iConn.NewParameter(sResultText, Resultado & CType(iConn.LikeOperator, String)))
                End If
            ElseIf Params Is Nothing Then
                sResultText = "'" & Resultado.Replace("'", "''") & "'"
            Else
                sResultText = "@Param" & Params.Count.ToString.PadLeft(6, "0"c)
                Params.Add(iConn.NewParameter(sResultText, Resultado))
            End If
            Return sResultText
        End Function
        ''' <summary>Indica si el valor es un operando del operador IS (NULL, NOT NULL, TRUE, FALSE, UNKNOWN).</summary>
        ''' <param name="Value">Valor introducido.</param>
        Friend Shared Function IsPredicateKeyword(Value As String) As Boolean
            ' " not null " matches. "NULLS" and "IS NULL" do not.
            Return Regex.IsMatch(Value, "^\s*(NOT\s+)?(NULL|TRUE|FALSE|UNKNOWN)\s*$", RegexOptions.IgnoreCase)
        End Function
        ''' <summary>Genera la cláusula WHERE correspondiente</summary>
        ''' <param name="Params">Parámetros del comando SQL o Nothing para escribir valores reales.</param>
        ''' <param name="DcTablas">Diccionario de tablas para solventar problemas de ambigüedad en las columnas.</param>
        ''' <param name="iConn">Conexión a la Base de Datos</param>
        Public Overrides Function ToSQLClausule(iConn As IConn, DcTablas As Dictionary(Of String, String), Params As List(Of System.Data.Common.DbParameter)) As String
            ' An empty value adds no clause at all.
            If Resultado = String.Empty Then Return String.Empty
            ' A value NULL or Not NULL tests the columns with IS under the other conditions too (FrmEntregas' hidden "NO
            ' Contabilizado", Distinct), as SearchComboBoxField does.
            If Condition <> SearchCondition.IS AndAlso Regex.IsMatch(CStr(Resultado), "^\s*(not\s+)?null\s*$", RegexOptions.IgnoreCase) AndAlso Fields.Count > 0 Then Return "(" & String.Join(" OR ", Fields.Select(Function(Campo) Campo & " IS " & CStr(Resultado).Trim)) & ")"
            'Primero se separan los elementos opcionales (OR)
            Dim dcFiltroExc As New List(Of String)
            ' '?' separates OR groups and '&' separates AND terms, so neither character can be
            ' searched for itself. With fields F1 and F2, "ab & cd ? ef" gives "(((F1 = 'ab' OR F2
            ' = 'ab') AND (F1 = 'cd' OR F2 = 'cd')) OR ((F1 = 'ef' OR F2 = 'ef')))". Empty
            ' segments such as "ab ? ?" are skipped.
            For Each FiltroExc As String In CStr(Resultado).Split("?"c)
                FiltroExc = FiltroExc.Trim
                If FiltroExc = String.Empty Then Continue For
                'Luego se divide en los términos que deben cumplirse (AND)
                Dim dcFiltroInc As New List(Of String)
                For Each FiltroInc As String In FiltroExc.Split("&"c)
                    FiltroInc = FiltroInc.Trim
                    If FiltroInc = String.Empty OrElse Resultado = String.Empty Then Continue For
                    'Finalmente se hace la comparación para cada columna
                    Dim ColSQL As New List(Of String)
                    For Each Col In Fields
                        Dim bFullText = False
                        ' Full text is used only with a table dictionary, an SQL Server connection
                        ' and a Contains or StartsWith condition. In every other case the column
                        ' uses ConditionString.
                        If DcTablas IsNot Nothing AndAlso TypeOf iConn Is CnnSQLServer Then
                            If Condition = SearchCondition.Contains OrElse Condition = SearchCondition.StartsWith Then
                                Dim NombreTabla As String = String.Empty
                                Dim NombreCampo As String = Col
                                GetTableName(NombreCampo, NombreTabla)
                                ' GetTableName fills NombreTabla, which must be a key of DcTablas. That
                                ' key's value joined with NombreCampo by "." and upper-cased must appear
                                ' in FullTextColumns.
                                If DcTablas.ContainsKey(NombreTabla) Then bFullText = DirectCast(iConn, CnnSQLServer).FullTextColumns.Contains((DcTablas(NombreTabla) & "." & NombreCampo).ToUpper)
                            End If
                        End If
                        If bFullText Then
                            ' Full-text columns ignore ConditionString and are wrapped in
                            ' CONTAINS.
                            ColSQL.Add(String.Format("CONTAINS({0}, {1})", Col, ToSQLValue(iConn, Params, FiltroInc, True)))
                        Else
                            ColSQL.Add(String.Format("{0} {1} {2}", Col, ConditionString, ToSQLValue(iConn, Params, FiltroInc, False)))
                        End If
                    Next
                    'Se insertan todas las comparaciones entre columnas dentro de los filtros
                    If ColSQL.Count <> 0 Then dcFiltroInc.Add("(" & String.Join(" OR ", ColSQL.ToArray) & ")")
                Next
                'Se insertan los filtros entre si
                If dcFiltroInc.Count <> 0 Then dcFiltroExc.Add("(" & String.Join(" AND ", dcFiltroInc.ToArray) & ")")
            Next
            ' When every segment was empty, no clause is returned, not "()".
            If dcFiltroExc.Count = 0 Then Return String.Empty
            'Y se unen los filtros.
            ToSQLClausule = "(" & String.Join(" OR ", dcFiltroExc.ToArray) & ")"
        End Function
    End Class
End Namespace
