' Builds the list of filter fields for a search. Each Add method builds a field of the matching
' kind from its arguments, appends it and returns it so the caller can go on setting it up. The
' connection is used only by the overload that loads combo items from a table.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Data
    Public Class SearchFieldCollection
        Inherits Collection(Of SearchField)
        ''' <summary>
        ''' Set once in a constructor, and read only when combo items are loaded from a table.
        ''' </summary>
        Private ReadOnly Connection As IConn

        Public Sub New()
            ' Without an argument, the collection uses the connection returned by
            ' IConn.DefaultConnection.
            Connection = IConn.DefaultConnection
        End Sub

        Public Sub New(ByVal Connection As IConn)
            Me.Connection = Connection
        End Sub

        Public Function AddTextFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal ParamArray Fields() As String) As SearchTextField
            Dim F As New SearchTextField(Text, Condition, Fields)
            Add(F)
            Return F
        End Function

        Public Function AddTextFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Field As String,
                                      ByVal DefaultValue As String, Hidden As Boolean) As SearchTextField
            Dim F As New SearchTextField(Text, Condition, Field, DefaultValue, Hidden)
            Add(F)
            Return F
        End Function

        Public Function AddTextFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal AutoFill As Boolean, ByVal Length As Integer, ByVal ParamArray Field() As String) As SearchTextField
            Dim F As New SearchTextField(Text, Condition, AutoFill, Length, Field)
            Add(F)
            Return F
        End Function

        Public Function AddTextFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal AutoFill As Boolean, ByVal Length As Integer, ByVal FillingChar As Char, ByVal ParamArray Field() As String) As SearchTextField
            Dim F As New SearchTextField(Text, Condition, AutoFill, Length, FillingChar, Field)
            Add(F)
            Return F
        End Function

        Public Function AddComboBoxFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Values() As String, ByVal ParamArray Fields() As String) As SearchComboBoxField
            Dim F As New SearchComboBoxField(Text, Condition, Values, Fields)
            Add(F)
            Return F
        End Function
        Public Function AddComboBoxFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal Values() As WinForms.ExtendedComboItem, ByVal ParamArray Fields() As String) As SearchComboBoxField
            ' Items given as ExtendedComboItem objects mark the result type as String.
            Dim F As New SearchComboBoxField(Text, Condition, Values, Fields) With {.ResultType = WinForms.DbContentType.String}
            Add(F)
            Return F
        End Function

        Public Function AddComboBoxFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal FromTable As String, ByVal FieldName As String, ByVal ParamArray Fields() As String) As SearchComboBoxField
            Dim ComboItems As New List(Of WinForms.ExtendedComboItem)
            ' Names are spliced into the text, so they must be valid SQL identifiers. For example,
            ' FromTable "Clientes" and FieldName "Nombre" give "SELECT ID, Nombre FROM Clientes
            ' ORDER BY Nombre".
            Dim SQLSelect As String = "SELECT ID, " & FieldName & " FROM " & FromTable & " ORDER BY " & FieldName
            Using RdC = Connection.ExecuteRead(SQLSelect)
                ' If no reader comes back, the method returns Nothing and adds no field.
                If RdC Is Nothing Then Return Nothing
                While RdC.Read
                    ' Rows whose display field is null are skipped. Each item shows the field text
                    ' and keeps the row's ID as a string.
                    If Not IsDBNull(RdC(FieldName)) Then ComboItems.Add(New WinForms.ExtendedComboItem(RdC(FieldName).ToString, CStr(RdC("ID"))))
                End While
            End Using
            ' The field starts with no string values, and the loaded items are then added to its
            ' combo list.
            Dim F As New SearchComboBoxField(Text, Condition, New String() {}, Fields)
            F.ComboBoxItems.AddRange(ComboItems)
            ' ForeignKey marks the chosen value as an ID from the source table, not the shown
            ' text.
            F.ResultType = WinForms.DbContentType.ForeignKey
            Add(F)
            Return F
        End Function

        Public Function AddDatePickerFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal ParamArray Fields() As String) As SearchDateField
            Dim F As New SearchDateField(Text, Condition, Fields)
            Add(F)
            Return F
        End Function

        Public Function AddNumericFilter(ByVal Text As String, ByVal Condition As SearchCondition, ByVal ParamArray Fields() As String) As SearchNumericField
            Dim F As New SearchNumericField(Text, Condition, Fields)
            Add(F)
            Return F
        End Function

        Public Function AddNumericFilter(ByVal Text As String, Condition As SearchCondition, Decimals As Byte, ByVal ParamArray Fields() As String) As SearchNumericField
            Dim F As New SearchNumericField(Text, Condition, Decimals, Fields)
            Add(F)
            Return F
        End Function

        Public Function AddNumericFilter(ByVal Text As String, Condition As SearchCondition, Decimals As Byte, Field As String, DefaultValue As Decimal) As SearchNumericField
            Dim F As New SearchNumericField(Text, Condition, Decimals, Field, DefaultValue)
            Add(F)
            Return F
        End Function
    End Class
End Namespace
