' Implements a string grid cell that cleans every value written to it, paints its text (masked
' when a password character is set) with an optional status icon, and supplies
' DGVTextBoxEditingControl as its editor. The Value setter trims each write to MaxLenght and
' applies CharacterCasing, so stored text already obeys those settings. UpdateRelationData looks
' the cell's text up in a DataTable and copies fields into related columns of the grid's current
' row, recursing through related text box columns. The instance overload gathers the column's
' table and relations and calls the shared one; Clone carries the editing settings over to new
' cells.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Namespace WinForms
    Public Class DGVTextBoxCell
        Inherits DGVCell

#Region " Member Variables "

        ''' <summary>
        ''' The constructor creates an empty collection; Clone assigns this same reference to the
        ''' copy, so the two cells share one collection.
        ''' </summary>
        Private _AutoCompleteCustomSource As AutoCompleteStringCollection
        Private _AutoCompleteSource As AutoCompleteSource
        Private _AutoCompleteMode As AutoCompleteMode
        ''' <summary>
        ''' The instance UpdateRelationData reads the column's DataTable rather than this field, and
        ''' Clone does not copy it.
        ''' </summary>
        Private _DataTable As Pribeza.Data.DataTable
        Private _CharacterCasing As CharacterCasing
        ''' <summary>
        ''' A value of zero or less means no limit, because the Value setter only truncates when
        ''' this is above 0.
        ''' </summary>
        Private _MaxLenght As Integer
        Private _AutoFill As Boolean
        Private _FillCharacter As Char
        ''' <summary>
        ''' ChrW(0), the default, means PaintContent draws the real text; any other character masks
        ''' it.
        ''' </summary>
        Private _PasswordChar As Char
        Private _AvoidValidation As Boolean

#End Region

#Region " Constructors "

        ''' <summary>
        ''' MaxLenght stays 0 (unlimited) and PasswordChar stays ChrW(0) (unmasked), since neither
        ''' is set here.
        ''' </summary>
        Public Sub New()
            'Inicializar datos.
            AutoFill = False
            FillCharacter = "0"c
            IsRequired = False
            CharacterCasing = CharacterCasing.Normal
            AutoCompleteCustomSource = New AutoCompleteStringCollection
            AutoCompleteMode = AutoCompleteMode.None
            AutoCompleteSource = AutoCompleteSource.None
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Hidden from the designer's property grid; the auto-complete settings are set in code and
        ''' copied by Clone.
        ''' </summary>
        <Browsable(False), [ReadOnly](True)>
        Public Property AutoCompleteCustomSource As AutoCompleteStringCollection
            Get
                Return _AutoCompleteCustomSource
            End Get
            Set(value As AutoCompleteStringCollection)
                _AutoCompleteCustomSource = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property AutoCompleteSource As AutoCompleteSource
            Get
                Return _AutoCompleteSource
            End Get
            Set(value As AutoCompleteSource)
                _AutoCompleteSource = value
            End Set
        End Property

        <Browsable(False), [ReadOnly](True)>
        Public Property AutoCompleteMode As AutoCompleteMode
            Get
                Return _AutoCompleteMode
            End Get
            Set(value As AutoCompleteMode)
                _AutoCompleteMode = value
            End Set
        End Property

        <Description("Indica la base de datos asociada a las casillas de esta columna del grid"), Category("Datos")>
        Public Property DataTable As Pribeza.Data.DataTable
            Get
                Return _DataTable
            End Get
            Set(value As Pribeza.Data.DataTable)
                _DataTable = value
            End Set
        End Property

        <Description("Indica si el control modificará la escritura del usuario para ajustarse a Mayúsculas o a Minúsculas"),
        Category("Comportamiento"),
        DefaultValue(GetType(CharacterCasing), "Normal")>
        Public Overridable Property CharacterCasing As CharacterCasing
            Get
                Return _CharacterCasing
            End Get
            Set(value As CharacterCasing)
                _CharacterCasing = value
            End Set
        End Property

        <Description("Indica la longitud máxima de texto para esta celda"),
        Category("Comportamiento"),
        DefaultValue(0)>
        Public Overridable Property MaxLenght As Integer
            Get
                Return _MaxLenght
            End Get
            Set(value As Integer)
                _MaxLenght = value
            End Set
        End Property

        <Description("Indica si el campo rellenará su contenido hasta la longitud máxima al validarse"),
        Category("Comportamiento"),
        DefaultValue(False)>
        Public Overridable Property AutoFill As Boolean
            Get
                Return _AutoFill
            End Get
            Set(value As Boolean)
                _AutoFill = value
            End Set
        End Property

        <Description("Establece el caracter utilizado para rellenar la longitud máxima del campo cuando AutoFill se establece en True"),
        Category("Comportamiento"),
        DefaultValue("0"c)>
        Public Overridable Property FillCharacter As Char
            Get
                Return _FillCharacter
            End Get
            Set(value As Char)
                _FillCharacter = value
            End Set
        End Property

        <Description("Establece la letra que se usará para ocultar contraseñas en este campo"), Category("Comportamiento"), DefaultValue(ChrW(0))>
        Public Overridable Property PasswordChar As Char
            Get
                Return _PasswordChar
            End Get
            Set(value As Char)
                _PasswordChar = value
            End Set
        End Property

        ''' <summary>
        ''' The type of editing control used to edit this cell's text.
        ''' </summary>
        Public Overrides ReadOnly Property EditType As System.Type
            Get
                Return GetType(DGVTextBoxEditingControl)
            End Get
        End Property

        Public Overrides ReadOnly Property ValueType As System.Type
            Get
                Return GetType(String)
            End Get
        End Property

        ''' <summary>
        ''' New rows start with an empty string; UpdateRelationData compares cells against this
        ''' default to tell untouched cells from filled ones.
        ''' </summary>
        Public Overrides ReadOnly Property DefaultNewRowValue As Object
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides Property Value As Object
            Get
                Return MyBase.Value
            End Get
            Set(value As Object)
                ' A Nothing value converts to Nothing and becomes the empty string, so the stored
                ' value is never Nothing.
                Dim vValue As String = CStr(value)
                If vValue Is Nothing Then vValue = String.Empty
                'Aplicar MaxLenght y MaxLines
                If MaxLenght > 0 AndAlso vValue.Length > MaxLenght Then
                    ' Truncation runs before casing; for example, with MaxLenght 5 and Upper
                    ' casing, "abcdefg" becomes "abcde" and then "ABCDE".
                    vValue = vValue.Substring(0, MaxLenght)
                End If
                'Aplicar mayúsculas o minúsculas al escribir en textbox
                If CharacterCasing = Windows.Forms.CharacterCasing.Upper Then
                    vValue = vValue.ToUpper
                End If
                If CharacterCasing = Windows.Forms.CharacterCasing.Lower Then
                    vValue = vValue.ToLower
                End If
                'Escribir Valor final
                MyBase.Value = vValue
            End Set
        End Property

        Friend Property AvoidValidation As Boolean
            Get
                Return _AvoidValidation
            End Get
            Set(value As Boolean)
                _AvoidValidation = value
            End Set
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Draws the status icon first, then the text in whatever width is left after space is
        ''' reserved for the icon and the button.
        ''' </summary>
        Protected Overrides Sub PaintContent(Graphics As Graphics, CellBounds As Rectangle, CellStyle As DGVCellStyle)
            'Pintar el Icono si corresponde.
            If DrawErrorIcon Then
                ' Centres a 16-pixel-high icon: with Top 10 and Height 20 the icon top is 10 + 10
                ' - 8 = 12.
                Dim IconTop As Integer = CInt((CellBounds.Top + (CellBounds.Height / 2)) - 8)
                Select Case ErrorKind
                    Case MessageKind.Info
                        ' Every icon kind is drawn at the same spot, 19 pixels in from the right
                        ' edge, inside the 20 pixels reserved below.
                        Graphics.DrawImage(DataGrid.InfoIcon, CellBounds.Right - 19, IconTop)
                    Case MessageKind.Warning
                        Graphics.DrawImage(DataGrid.WarningIcon, CellBounds.Right - 19, IconTop)
                    Case MessageKind.Error
                        Graphics.DrawImage(DataGrid.ErrorIcon, CellBounds.Right - 19, IconTop)
                End Select
            End If
            'Establecer formato del texto
            Using SF As New StringFormat
                ' LineLimit keeps a partly visible last line from being drawn when the text does
                ' not fit the height.
                SF.FormatFlags = SF.FormatFlags Or StringFormatFlags.LineLimit
                'Determinar la zona donde pintar el contenido de la casilla
                Select Case CellStyle.Align
                    Case DGVContentAlignment.TopLeft
                        SF.LineAlignment = StringAlignment.Near
                        SF.Alignment = StringAlignment.Near
                    Case DGVContentAlignment.TopCenter
                        SF.LineAlignment = StringAlignment.Near
                        SF.Alignment = StringAlignment.Center
                    Case DGVContentAlignment.TopRight
                        SF.LineAlignment = StringAlignment.Near
                        SF.Alignment = StringAlignment.Far
                    ' An unset alignment is drawn the same as MiddleLeft.
                    Case DGVContentAlignment.MiddleLeft, DGVContentAlignment.NotSet
                        SF.LineAlignment = StringAlignment.Center
                        SF.Alignment = StringAlignment.Near
                    Case DGVContentAlignment.MiddleCenter
                        SF.LineAlignment = StringAlignment.Center
                        SF.Alignment = StringAlignment.Center
                    Case DGVContentAlignment.MiddleRight
                        SF.LineAlignment = StringAlignment.Center
                        SF.Alignment = StringAlignment.Far
                    Case DGVContentAlignment.BottomLeft
                        SF.LineAlignment = StringAlignment.Far
                        SF.Alignment = StringAlignment.Near
                    Case DGVContentAlignment.BottomCenter
                        SF.LineAlignment = StringAlignment.Far
                        SF.Alignment = StringAlignment.Center
                    Case DGVContentAlignment.BottomRight
                        SF.LineAlignment = StringAlignment.Far
                        SF.Alignment = StringAlignment.Far
                End Select
                ' CellBounds is a structure passed ByVal, so narrowing it here only affects this
                ' method; the space is reserved when ErrorText is not empty.
                If ErrorText <> String.Empty Then CellBounds.Width -= 20
                If ShowButton Then CellBounds.Width -= 20
                'Pintar el valor de la casilla
                Dim vBounds As New Rectangle(CellBounds.X + 2, CellBounds.Y + 2, CellBounds.Width - 6, CellBounds.Height - 4)
                Using Brush As New SolidBrush(CellStyle.ForeColor)
                    If PasswordChar <> Nothing Then
                        ' Draws one mask character per character of the formatted text, so "abc"
                        ' with "*" is painted as "***".
                        Graphics.DrawString(StrDup(FormattedValue.Length, PasswordChar), CellStyle.Font, Brush, vBounds, SF)
                    Else
                        Graphics.DrawString(FormattedValue, CellStyle.Font, Brush, vBounds, SF)
                    End If
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Returns True when there is no table, when Value is empty, or when the lookup finds a
        ''' record; returns False when the lookup finds nothing. Only relations whose column belongs
        ''' to DGV and that name a field are processed, always on DGV's current row. IsNew decides
        ''' whether OverWrite relations may replace or clear values the user already filled.
        ''' </summary>
        Friend Shared Function UpdateRelationData(DGV As DGV, DataTable As Pribeza.Data.DataTable, Value As String, Fields As DGVColumnFieldRelationCollection, IsNew As Boolean) As Boolean
            ' With no lookup table there is nothing to check, so the value is accepted.
            If DataTable Is Nothing Then Return True
            ' An empty key never reaches DataTable.Read; related OverWrite cells are reset to
            ' their defaults when IsNew is set.
            If Value = "" Then
                For Each RelatedField As DGVColumnFieldRelation In Fields
                    'No hacer nada si no hay un campo especificado
                    If RelatedField.FieldName = "" Then Continue For
                    ' Skips relations whose column belongs to another grid, so the row lookup
                    ' below only touches this grid.
                    If DGV.Equals(RelatedField.RelatedColumn.DataGrid) = False Then Continue For
                    'Determinar la casilla del DGV a procesar
                    Dim vDGVCell As DGVCell = DGV.Rows(DGV.Row).Cells(RelatedField.RelatedColumn)
                    'Borrar datos en los campos relacionados
                    If RelatedField.OverWrite Then
                        '¿Hay que introducir los valores por defecto?
                        If IsNew Then
                            'Obtener si los valores actuales son distintos del defecto.
                            Dim CurrentChange As Boolean = Object.Equals(vDGVCell.Value, vDGVCell.DefaultNewRowValue)
                            'Obtener y escribir el valor por defecto de la casilla
                            vDGVCell.Value = vDGVCell.DefaultNewRowValue
                            'Actualizar los campos relacionados con este campo
                            If TypeOf RelatedField.RelatedColumn Is DGVTextBoxColumn Then
                                ' Safe after the TypeOf test; the nested call uses that column's
                                ' own table and relations.
                                Dim vDGVTextBoxColumn As DGVTextBoxColumn = RelatedField.RelatedColumn
                                ' CurrentChange is True when the cell already held its default
                                ' before the reset, and it is passed on as the nested call's
                                ' IsNew.
                                UpdateRelationData(DGV, vDGVTextBoxColumn.DataTable, vDGVCell.DefaultNewRowValue, vDGVTextBoxColumn.RelatedFields, CurrentChange)
                            End If
                        End If
                    End If
                Next
                Return True
            ElseIf DataTable.Read(Value) = False OrElse DataTable.Found = False Then
                ' Same clearing pass as for an empty value, but the result below reports that the
                ' value did not match.
                For Each RelatedField As DGVColumnFieldRelation In Fields
                    'No hacer nada si no hay un campo especificado
                    If RelatedField.FieldName = "" Then Continue For
                    If DGV.Equals(RelatedField.RelatedColumn.DataGrid) = False Then Continue For
                    'Determinar la casilla del DGV a procesar
                    Dim vDGVCell As DGVCell = DGV.Rows(DGV.Row).Cells(RelatedField.RelatedColumn)
                    'Borrar datos en los campos relacionados
                    If RelatedField.OverWrite Then
                        '¿Hay que introducir los valores por defecto?
                        If IsNew Then
                            'Obtener si los valores actuales son distintos del defecto.
                            Dim CurrentChange As Boolean = Object.Equals(vDGVCell.Value, vDGVCell.DefaultNewRowValue)
                            'Obtener y escribir el valor por defecto de la casilla
                            vDGVCell.Value = vDGVCell.DefaultNewRowValue
                            'Actualizar los campos relacionados con este campo
                            If TypeOf RelatedField.RelatedColumn Is DGVTextBoxColumn Then
                                Dim vDGVTextBoxColumn As DGVTextBoxColumn = RelatedField.RelatedColumn
                                UpdateRelationData(DGV, vDGVTextBoxColumn.DataTable, vDGVCell.DefaultNewRowValue, vDGVTextBoxColumn.RelatedFields, CurrentChange)
                            End If
                        End If
                    End If
                Next
                ' The related cells are cleared first, then the caller learns the value has no
                ' match.
                Return False
            Else
                For Each RelatedField As DGVColumnFieldRelation In Fields
                    'No hacer nada si no hay un campo especificado
                    If RelatedField.FieldName = "" Then Continue For
                    If DGV.Equals(RelatedField.RelatedColumn.DataGrid) = False Then Continue For
                    'Determinar la casilla
                    Dim vDGVCell As DGVCell = DGV.Rows(DGV.Row).Cells(RelatedField.RelatedColumn)
                    ' A related cell is filled when it still holds its new-row default, or when
                    ' the relation may overwrite and IsNew is set; otherwise user-entered data is
                    ' kept.
                    If (Object.Equals(vDGVCell.DataValue, vDGVCell.DefaultNewRowValue)) OrElse (RelatedField.OverWrite AndAlso IsNew) Then
                        'Actualizar el contenido de las casillas.
                        Dim CurrentChange As Boolean = Object.Equals(vDGVCell.DataValue, DataTable(RelatedField.FieldName))
                        ' Writes DataValue rather than Value, and the nested lookup below uses the
                        ' same field value as its key.
                        vDGVCell.DataValue = DataTable(RelatedField.FieldName)
                        'Actualizar los campos relacionados con este campo
                        If TypeOf RelatedField.RelatedColumn Is DGVTextBoxColumn Then
                            Dim vDGVTextBoxColumn As DGVTextBoxColumn = RelatedField.RelatedColumn
                            UpdateRelationData(DGV, vDGVTextBoxColumn.DataTable, DataTable(RelatedField.FieldName), vDGVTextBoxColumn.RelatedFields, CurrentChange)
                        End If
                    End If
                Next
                Return True
            End If
        End Function

        ''' <summary>
        ''' Copies the editing and display settings onto the cell from the base Clone; DataTable and
        ''' AvoidValidation are not set here.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Dim dataGridViewCell As DGVTextBoxCell = DirectCast(MyBase.Clone(), DGVTextBoxCell)
            dataGridViewCell.AutoFill = Me.AutoFill
            dataGridViewCell.FillCharacter = Me.FillCharacter
            dataGridViewCell.IsRequired = Me.IsRequired
            dataGridViewCell.MaxLenght = Me.MaxLenght
            dataGridViewCell.CharacterCasing = Me.CharacterCasing
            dataGridViewCell.AutoCompleteMode = Me.AutoCompleteMode
            dataGridViewCell.AutoCompleteSource = Me.AutoCompleteSource
            ' Assigns the reference, so the clone and this cell share one auto-complete
            ' collection.
            dataGridViewCell.AutoCompleteCustomSource = Me.AutoCompleteCustomSource
            dataGridViewCell.PasswordChar = Me.PasswordChar
            Return dataGridViewCell
        End Function

        ''' <summary>
        ''' Returns False when the cell is not in a grid. Otherwise it uses the column's DataTable
        ''' and RelatedFields with this cell's text, and passes OverWrite as IsNew. The related
        ''' cells written are those of the grid's current row.
        ''' </summary>
        Public Function UpdateRelationData(OverWrite As Boolean) As Boolean
            If DataGrid Is Nothing Then Return False
            ' Assumes the owning column is a DGVTextBoxColumn, since its DataTable and
            ' RelatedFields are read.
            Dim DGVTextBoxColumn As DGVTextBoxColumn = DataGrid.Columns(ColumnIndex)
            Return UpdateRelationData(DataGrid, DGVTextBoxColumn.DataTable, CStr(Value), DGVTextBoxColumn.RelatedFields, OverWrite)
        End Function

#End Region

    End Class
End Namespace
