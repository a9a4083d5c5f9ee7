' Cancelable event data that a handler fills in to describe a search over one table: filter
' inputs, result columns, joined relations, a title and a list of variables. Filters are created
' through a SearchFieldCollection built on the table's connection, so they share that IConn.
' Columns and relations are built here and appended in call order. Each Add method returns the new
' object so the caller can keep configuring it. Both constructors seed the column list with a
' "Código" column bound to the table's ID.
Imports System.Collections.ObjectModel
Imports Pribeza.WinForms
Imports System.Windows.Forms

Namespace Data
    Public Class SearchEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        ''' <summary>
        ''' Starts as an empty string rather than Nothing, so Title can be read before any handler
        ''' sets it.
        ''' </summary>
        Private Titulo As String = ""
        ''' <summary>
        ''' Created in the constructor from Table.ICONN and never replaced; the filter helpers all
        ''' delegate to it.
        ''' </summary>
        Private ReadOnly Campos As SearchFieldCollection
        Private ReadOnly Columnas As New Collection(Of SearchResult)
        Private ReadOnly Relaciones As New Collection(Of SearchRelation)
        ''' <summary>
        ''' Exposed as the live list, so callers add to it directly.
        ''' </summary>
        Private ReadOnly Vars As New List(Of String)

        ''' <summary>
        ''' Table must not be Nothing, since both its ICONN and its TableName are read here. For a
        ''' table named Clientes, the first column selects Clientes.ID under the title Código.
        ''' </summary>
        Public Sub New(ByVal Table As Pribeza.Data.DataTable)
            MyBase.New()
            Campos = New SearchFieldCollection(Table.ICONN)
            Me.Columns.Add(New SearchResult("Código", Table.TableName & ".ID"))
        End Sub
        ''' <summary>
        ''' Seeds the same way as the other constructor and passes the initial Cancel state on to
        ''' CancelEventArgs.
        ''' </summary>
        Public Sub New(ByVal Table As Pribeza.Data.DataTable, ByVal Cancel As Boolean)
            MyBase.New(Cancel)
            Campos = New SearchFieldCollection(Table.ICONN)
            Me.Columns.Add(New SearchResult("Código", Table.TableName & ".ID"))
        End Sub
        ''' <summary>
        ''' Returns the SearchFieldCollection itself, typed as its base collection, so fields added
        ''' here land in the same list the Add helpers fill.
        ''' </summary>
        Public ReadOnly Property SearchFields() As Collection(Of SearchField)
            Get
                Return Campos
            End Get
        End Property
        ''' <summary>
        ''' Only the reference is read-only; callers may add, remove or reorder columns, including
        ''' the seeded ID column.
        ''' </summary>
        Public ReadOnly Property Columns() As Collection(Of SearchResult)
            Get
                Return Columnas
            End Get
        End Property
        Public ReadOnly Property Relations As Collection(Of SearchRelation)
            Get
                Return Relaciones
            End Get
        End Property
        Public Property Title() As String
            Get
                Return Titulo
            End Get
            Set(ByVal value As String)
                Titulo = value
            End Set
        End Property
        Public ReadOnly Property Variables As List(Of String)
            Get
                Return Vars
            End Get
        End Property

#Region "AddTextFilter"
        ''' <summary>
        ''' All filter helpers forward their arguments unchanged to Campos and return the field it
        ''' creates. The ParamArray field list lets one filter test several columns.
        ''' </summary>
        Public Function AddTextFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal ParamArray Fields() As String) As SearchTextField
            Return Campos.AddTextFilter(Text, Condition, Fields)
        End Function

        Public Function AddTextFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Field As String, _
                                      ByVal DefaultValue As String, ByVal Hidden As Boolean) As SearchTextField
            Return Campos.AddTextFilter(Text, Condition, Field, DefaultValue, Hidden)
        End Function
        Public Function AddTextFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal AutoFill As Boolean,
                                      ByVal Length As Int32, ByVal ParamArray Field() As String) As SearchTextField
            Return Campos.AddTextFilter(Text, Condition, AutoFill, Length, Field)
        End Function
        Public Function AddTextFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal AutoFill As Boolean,
                                      ByVal Length As Int32, ByVal FillingChar As Char, ByVal ParamArray Field() As String) As SearchTextField
            Return Campos.AddTextFilter(Text, Condition, AutoFill, Length, FillingChar, Field)
        End Function
#End Region

#Region "AddComboBoxFilter"
        Public Function AddComboBoxFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Values As String(), ByVal ParamArray Fields() As String) As SearchComboBoxField
            Return Campos.AddComboBoxFilter(Text, Condition, Values, Fields)
        End Function

        Public Function AddComboBoxFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Values As ExtendedComboItem(), ByVal ParamArray Fields() As String) As SearchComboBoxField
            Return Campos.AddComboBoxFilter(Text, Condition, Values, Fields)
        End Function

        Public Function AddComboBoxFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal FromTable As String, ByVal FieldName As String, ByVal ParamArray Fields() As String) As SearchComboBoxField
            Return Campos.AddComboBoxFilter(Text, Condition, FromTable, FieldName, Fields)
        End Function
#End Region

        Public Function AddDatePickerFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal ParamArray Fields() As String) As SearchDateField
            Return Campos.AddDatePickerFilter(Text, Condition, Fields)
        End Function

#Region "AddColumn"
        ''' <summary>
        ''' A single string serves as both title and field name, because SearchResult's one-argument
        ''' constructor repeats it.
        ''' </summary>
        Public Function AddColumn(ByVal Columns As String) As SearchResult
            Dim F As SearchResult = New SearchResult(Columns)
            Me.Columns.Add(F)
            Return F
        End Function
        ''' <summary>
        ''' The first argument becomes the column title and the second its field expression, with no
        ''' alias and left alignment.
        ''' </summary>
        Public Function AddColumn(ByVal Columns As String, ByVal Content As String) As SearchResult
            Dim F As SearchResult = New SearchResult(Columns, Content)
            Me.Columns.Add(F)
            Return F
        End Function
        Public Function AddColumn(ByVal Title As String, ByVal FieldName As String, ByVal Align As HorizontalAlignment) As SearchResult
            Dim F As SearchResult = New SearchResult(Title, FieldName, Align)
            Me.Columns.Add(F)
            Return F
        End Function
        ''' <summary>
        ''' With a non-empty Alias, SearchResult.GetFieldName later selects this column as
        ''' "FieldName as Alias".
        ''' </summary>
        Public Function AddColumn(ByVal Title As String, ByVal FieldName As String, ByVal [Alias] As String) As SearchResult
            Dim F As SearchResult = New SearchResult(Title, FieldName, [Alias])
            Me.Columns.Add(F)
            Return F
        End Function
        Public Function AddColumn(ByVal Title As String, ByVal FieldName As String, ByVal [Alias] As String, ByVal Width As Int32) As SearchResult
            Dim F As SearchResult = New SearchResult(Title, FieldName, [Alias], Width)
            Me.Columns.Add(F)
            Return F
        End Function
        Public Function AddColumn(ByVal Title As String, ByVal FieldName As String, ByVal [Alias] As String, ByVal Align As HorizontalAlignment) As SearchResult
            Dim F As SearchResult = New SearchResult(Title, FieldName, [Alias], Align)
            Me.Columns.Add(F)
            Return F
        End Function
#End Region

#Region "AddRelation"
        ''' <summary>
        ''' Nested SearchRelation items from the ParamArray are handed to the new relation; only the
        ''' outer relation is added to Relations here.
        ''' </summary>
        Public Function AddRelation(ByVal Schema As String, ByVal RelatedTableName As String,
                                    ByVal LeftField As String, ByVal RigthField As String,
                                    ByVal RelationType As RelationType,
                                    ByVal ParamArray Relations As SearchRelation()) As SearchRelation
            Dim Rel As SearchRelation = New SearchRelation(Schema, RelatedTableName, LeftField, RigthField, RelationType, Relations)
            Me.Relations.Add(Rel)
            Return Rel
        End Function

        Public Function AddRelation(ByVal Schema As String, ByVal RelatedTableName As String,
                                    ByVal LeftField As String, ByVal RigthField As String,
                                    ByVal RelationType As RelationType,
                                    ByVal [Alias] As String,
                                    ByVal ParamArray Relations As SearchRelation()) As SearchRelation
            Dim Rel As SearchRelation = New SearchRelation(Schema, RelatedTableName, LeftField, RigthField, RelationType, [Alias], Relations)
            Me.Relations.Add(Rel)
            Return Rel
        End Function

        ''' <summary>
        ''' This overload gives no join fields, only schema, table, relation type and alias.
        ''' </summary>
        Public Function AddRelation(ByVal Schema As String, ByVal RelatedTableName As String, ByVal RelationType As RelationType, ByVal [Alias] As String) As SearchRelation
            Dim Rel As SearchRelation = New SearchRelation(Schema, RelatedTableName, RelationType, [Alias])
            Me.Relations.Add(Rel)
            Return Rel
        End Function

        ''' <summary>
        ''' Builds a relation from query text and an alias instead of a table. It is stored in
        ''' Relations alongside the joins and returned typed as Object.
        ''' </summary>
        Public Function AddOuterApply(ByVal Query As String, ByVal [Alias] As String) As Object
            Dim Apply As New SearchRelation(Query, [Alias])
            Me.Relations.Add(Apply)
            Return Apply
        End Function
#End Region

#Region "AddNumericFilter"
        Public Function AddNumericFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal ParamArray Fields() As String) As SearchNumericField
            Return Campos.AddNumericFilter(Text, Condition, Fields)
        End Function
        ''' <summary>
        ''' Decimals is narrowed with CByte, so a value outside 0 to 255 throws OverflowException
        ''' before the filter is created.
        ''' </summary>
        Public Function AddNumericFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Decimals As Integer, ByVal ParamArray Fields() As String) As SearchNumericField
            Return Campos.AddNumericFilter(Text, Condition, CByte(Decimals), Fields)
        End Function
        Public Function AddNumericFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Decimals As Integer, ByVal Field As String, ByVal DefaultValue As Decimal) As SearchNumericField
            Return Campos.AddNumericFilter(Text, Condition, CByte(Decimals), Field, DefaultValue)
        End Function
#End Region

    End Class

End Namespace
