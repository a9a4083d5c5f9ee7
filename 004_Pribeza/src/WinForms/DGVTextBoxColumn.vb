Imports System.ComponentModel
Imports System.Windows.Forms

Namespace WinForms
    ''' <summary>
    ''' Column of DGVTextBoxCell cells. Most of its properties are stored on the cell template
    ''' rather than on the column.
    ''' </summary>
    Public Class DGVTextBoxColumn
        Inherits DgvColumn

#Region " Member Variables "

        ''' <summary>
        ''' Nothing means no related form is set, and that is the starting state. The field is only
        ''' assigned through the RelatedForm setter, which checks the type first.
        ''' </summary>
        Private FormRelacionado As Type = Nothing
        ''' <summary>
        ''' Created once with this column as owner and never replaced. Because the property is
        ''' ReadOnly with Content serialization, the designer adds items to this instance.
        ''' </summary>
        Private ReadOnly CamposRelacionados As New DGVColumnFieldRelationCollection(Me)

#End Region

#Region " Constructor "

        Public Sub New()
            ' The template is a fresh cell, so its constructor values (FillCharacter "0", Normal
            ' casing, no autocomplete) are the column's starting settings.
            MyBase.New(New DGVTextBoxCell())
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Content serialization makes the designer write the items of the collection rather than a
        ''' new instance, so the collection returned by the template is the one filled at design
        ''' time.
        ''' </summary>
        <Editor("System.Windows.Forms.Design.StringCollectionEditor, System.Design", "System.Drawing.Design.UITypeEditor, System.Drawing")>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        <Description("Lista personalizada a partir de la cuál se cargarán los datos para autocompletar")>
        <Category("Comportamiento")>
        Public Property AutoCompleteCustomSource As AutoCompleteStringCollection
            Get
                ' The getter reads the template, so it reports the setting that new cells inherit.
                ' A cell in an existing row may hold a different value if it was created before
                ' the last assignment.
                Return DirectCast(CellTemplate, DGVTextBoxCell).AutoCompleteCustomSource
            End Get
            Set(value As AutoCompleteStringCollection)
                ' The cast assumes the template is the DGVTextBoxCell supplied by the constructor.
                ' With any other template type, DirectCast throws InvalidCastException in both
                ' accessors.
                DirectCast(CellTemplate, DGVTextBoxCell).AutoCompleteCustomSource = value
                ' Only the template and the pending new row's cell are updated. Cells already in
                ' other rows keep their previous setting. Both cells receive the same collection
                ' instance.
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DirectCast(DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVTextBoxCell).AutoCompleteCustomSource = value
            End Set
        End Property

        ''' <summary>
        ''' The default is given as the string "None" and converted to AutoCompleteMode, so the
        ''' designer treats None as unchanged and does not serialize it.
        ''' </summary>
        <Description("Indica la forma en la cuál el campo autocompletará los datos introducidos por el usuario.")>
        <Category("Comportamiento")>
        <DefaultValue(GetType(AutoCompleteMode), "None")>
        Public Property AutoCompleteMode As AutoCompleteMode
            Get
                Return DirectCast(CellTemplate, DGVTextBoxCell).AutoCompleteMode
            End Get
            Set(value As AutoCompleteMode)
                DirectCast(CellTemplate, DGVTextBoxCell).AutoCompleteMode = value
                ' When the column is not attached to a grid (DataGrid is Nothing) or the grid has
                ' no new row, only the template changes. The new-row cell is looked up by this
                ' column's ColumnIndex.
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DirectCast(DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVTextBoxCell).AutoCompleteMode = value
            End Set
        End Property

        ''' <summary>
        ''' The default "None" is converted to AutoCompleteSource the same way, so only other
        ''' sources are serialized by the designer.
        ''' </summary>
        <Description("Indica la forma en la cuál se obtendrán los datos para autocompletar la celda.")>
        <Category("Comportamiento")>
        <DefaultValue(GetType(AutoCompleteSource), "None")>
        Public Property AutoCompleteSource As AutoCompleteSource
            Get
                Return DirectCast(CellTemplate, DGVTextBoxCell).AutoCompleteSource
            End Get
            Set(value As AutoCompleteSource)
                DirectCast(CellTemplate, DGVTextBoxCell).AutoCompleteSource = value
                ' This follows the same template-then-new-row order as the other setters. Cells
                ' created afterwards copy the template, while cells in earlier rows keep their old
                ' source.
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DirectCast(DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVTextBoxCell).AutoCompleteSource = value
            End Set
        End Property

        ''' <summary>
        ''' This is Overridable, so a derived column can replace how casing is stored or propagated.
        ''' </summary>
        <Description("Indica si el control modificará la escritura del usuario para ajustarse a Mayúsculas o a Minúsculas"),
        Category("Comportamiento"),
        DefaultValue(GetType(CharacterCasing), "Normal")>
        Public Overridable Property CharacterCasing As CharacterCasing
            Get
                Return DirectCast(CellTemplate, DGVTextBoxCell).CharacterCasing
            End Get
            Set(value As CharacterCasing)
                DirectCast(CellTemplate, DGVTextBoxCell).CharacterCasing = value
                ' The template is updated before the new row's cell, and the new row's cell is
                ' updated only if the grid has one.
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DirectCast(DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVTextBoxCell).CharacterCasing = value
            End Set
        End Property

        ''' <summary>
        ''' DefaultValue(0) marks zero as the unchanged value for the designer. Any other length is
        ''' written to the designer code.
        ''' </summary>
        <Description("Indica la longitud máxima de texto que puede insertarse en las celdas de la columna"),
        Category("Comportamiento"),
        DefaultValue(0)>
        Public Property MaxLenght As Integer
            Get
                Return DirectCast(CellTemplate, DGVTextBoxCell).MaxLenght
            End Get
            Set(value As Integer)
                DirectCast(CellTemplate, DGVTextBoxCell).MaxLenght = value
                ' Values already stored are not shortened. Truncation happens only the next time a
                ' cell's Value is assigned.
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DirectCast(DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVTextBoxCell).MaxLenght = value
            End Set
        End Property

        ''' <summary>
        ''' AutoFill is paired with FillCharacter and MaxLenght. Setting it here only changes the
        ''' stored flag on the template and on the new row's cell.
        ''' </summary>
        <Description("Indica si el contenido de las celdas se rellenara hasta su longitud máxima de forma automática"),
        Category("Comportamiento"),
        DefaultValue(False)>
        Public Property AutoFill As Boolean
            Get
                Return DirectCast(CellTemplate, DGVTextBoxCell).AutoFill
            End Get
            Set(value As Boolean)
                DirectCast(CellTemplate, DGVTextBoxCell).AutoFill = value
                ' Turning AutoFill on does not alter values already in existing rows. Only the
                ' template and the pending new row receive the flag.
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DirectCast(DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVTextBoxCell).AutoFill = value
            End Set
        End Property

        ''' <summary>
        ''' There is no DefaultValue attribute on this property, unlike the other cell-backed
        ''' properties, so the property grid has no default to compare against.
        ''' </summary>
        <Description("Establece la letra que se usará para ocultar contraseñas en esta columna"), Category("Comportamiento")>
        Public Overridable Property PasswordChar As Char
            Get
                ' The getter reads from the template, like the others. Me is written out here but
                ' refers to the same column.
                Return DirectCast(Me.CellTemplate, DGVTextBoxCell).PasswordChar
            End Get
            Set(value As Char)
                DirectCast(Me.CellTemplate, DGVTextBoxCell).PasswordChar = value
                If Me.DataGrid IsNot Nothing AndAlso Me.DataGrid.Rows.HasNewRow Then DirectCast(DataGrid.Rows.NewRow.Cells(Me.ColumnIndex), DGVTextBoxCell).PasswordChar = value
            End Set
        End Property

        ''' <summary>
        ''' The default character '0' matches the value that a fresh DGVTextBoxCell template starts
        ''' with.
        ''' </summary>
        <Description("Indica el caracter de relleno utilizado para completar el contenido de las celdas cuando AutoFill se establece en True"),
        Category("Comportamiento"),
        DefaultValue("0"c)>
        Public Property FillCharacter As Char
            Get
                Return DirectCast(CellTemplate, DGVTextBoxCell).FillCharacter
            End Get
            Set(value As Char)
                DirectCast(CellTemplate, DGVTextBoxCell).FillCharacter = value
                ' A new fill character reaches only the template and the new row's cell. Text
                ' already padded in other rows keeps its old fill.
                If DataGrid IsNot Nothing AndAlso DataGrid.Rows.HasNewRow Then DirectCast(DataGrid.Rows.NewRow.Cells(ColumnIndex), DGVTextBoxCell).FillCharacter = value
            End Set
        End Property

        ''' <summary>
        ''' DataFormSelector is the converter the property grid uses to turn the displayed value
        ''' into a Type and back.
        ''' </summary>
        <Description("Indica el Nombre del formulario que se invocará para editar el contenido de la base de datos relacionada"),
        Category("Comportamiento"),
        TypeConverterAttribute(GetType(Pribeza.Data.DataFormSelector))>
        Public Property RelatedForm As System.Type
            Get
                ' The type is kept only on the column. Nothing is copied to the template or to any
                ' cell.
                Return FormRelacionado
            End Get
            Set(value As System.Type)
                ' Nothing clears the form type. Any other type must pass Tools.FindType against
                ' DataForm. Otherwise ArgumentException is thrown and the previous type is kept.
                If IsNothing(value) OrElse Tools.FindType(value, GetType(DataForm)) Then
                    ' Assigning Nothing skips the Tools.FindType call because OrElse
                    ' short-circuits.
                    FormRelacionado = value
                Else
                    Throw New ArgumentException("El tipo asociado debe heredar de Pribeza.DataForm")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This is separate from the cell's DataTable property and is not copied to the template.
        ''' The cell's UpdateRelationData(OverWrite) reads this one.
        ''' </summary>
        <Description("Indica la base de datos asociada a las casillas de esta columna del grid"), Category("Datos")>
        Public Property DataTable As Pribeza.Data.DataTable

        ''' <summary>
        ''' RefreshProperties.Repaint makes the property grid redraw after this property changes.
        ''' The custom editor works on the collection in place, because the property has no setter.
        ''' </summary>
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        <Category("Datos")>
        <Description("Campos asociados a este código de Base de DataBases. Cada campo consta de un nombre de campo y el TextBox donde se mostrará el contenido.")>
        <Editor(GetType(DGVRelatedColumnCollectionEditor), GetType(System.Drawing.Design.UITypeEditor))>
        <RefreshProperties(RefreshProperties.Repaint)>
        Public ReadOnly Property RelatedFields As DGVColumnFieldRelationCollection
            Get
                ' The same owned instance is returned on every call, so changes made through it
                ' persist on the column.
                Return CamposRelacionados
            End Get
        End Property

#End Region

    End Class
End Namespace
