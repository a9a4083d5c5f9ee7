' A designer collection editor for DbFieldCollection that presents each entry as an
' EditableKeyValuePair. GetItems wraps the entries and remembers the collection. CreateInstance
' later uses that collection to pick an unused key for a new field, so GetItems must run first.
' SetItems rebuilds the collection from the edited list. New field types are found by reflection,
' and only entries whose field has a designer site can be removed.
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Imports System.Reflection

Namespace Data
    Friend Class FieldCollectionEditor
        Inherits CollectionEditor

        Private Dictionary As DbFieldCollection

        Public Sub New(ByVal type As Type)
            MyBase.New(type)
        End Sub

        Protected Overrides Function CreateCollectionForm() As CollectionForm
            Dim collectionForm As CollectionForm = MyBase.CreateCollectionForm()
            ' CollectionEditable is not public, so reflection sets it to True to make the form
            ' accept additions and removals.
            Dim EditableProperty = collectionForm.GetType().GetProperty("CollectionEditable",
                BindingFlags.Instance Or BindingFlags.NonPublic)
            EditableProperty.SetValue(collectionForm, True, Nothing)
            Return collectionForm
        End Function

        Protected Overrides Function CreateNewItemTypes() As Type()
            Dim Tipos As New List(Of Type)
            Dim types As Type() = System.Reflection.Assembly.GetExecutingAssembly.GetTypes()
            For Each Tipo In types
                ' Only DbField subclasses in this assembly that have a parameterless constructor
                ' are offered, because the editor creates them without arguments.
                If Tipo.IsSubclassOf(GetType(DbField)) AndAlso Not Tipo.GetConstructor({}) Is Nothing Then
                    Tipos.Add(Tipo)
                End If
            Next
            Return Tipos.ToArray
        End Function

        Protected Overrides Function CreateInstance(ByVal itemType As Type) As Object
            Dim DbField As DbField = MyBase.CreateInstance(itemType)
            ' The site name of the newly created field becomes the starting key.
            Dim NombreField As String = DbField.Site.Name
            ' Loops until the key is unused; whenever BuscaProx returns False, a "0" is appended
            ' before the next check.
            While Dictionary.ContainsKey(NombreField)
                If Not DataTable.BuscaProx(NombreField) Then NombreField &= "0"
            End While
            Return New EditableKeyValuePair(NombreField, DbField, Dictionary)

        End Function

        Protected Overrides Function GetItems(editValue As Object) As Object()
            If editValue Is Nothing Then
                ' A null collection gives an empty item list.
                Return New Object(-1) {}
            End If
            ' Kept for CreateInstance and for the duplicate checks of the new pairs.
            Dictionary = CType(editValue, DbFieldCollection)
            Dim Result As Object() = New Object(Dictionary.Count - 1) {}
            Dim n As Integer = 0
            For Each kvp In Dictionary
                Result(n) = New EditableKeyValuePair(kvp.Key, kvp.Value, Dictionary)
                n += 1
            Next

            Return Result
        End Function

        Protected Overrides Function SetItems(editValue As Object, value() As Object) As Object
            Dim Dic = DirectCast(editValue, DbFieldCollection)
            ' The current entries are copied before the collection is cleared, so they are still
            ' available if the new list fails.
            Dim Previous As New List(Of EditableKeyValuePair)
            For Each kvp In Dic
                Previous.Add(New EditableKeyValuePair(kvp.Key, kvp.Value, Dic))
            Next
            Dic.Clear()
            Try
                For Each o As EditableKeyValuePair In value
                    Dic.Add(o.Key, o.Value)
                Next
            Catch
                ' The original contents are put back if the new list cannot be added.
                Dic.Clear()
                For Each o As EditableKeyValuePair In Previous
                    Dic.Add(o.Key, o.Value)
                Next
                Throw
            End Try
            Return Dic
        End Function

        Protected Overrides Function GetDisplayText(value As Object) As String
            Dim kvp = CType(value, EditableKeyValuePair)
            ' Shows the field type and key, plus the site name when there is one, for example
            ' DbFieldText: Nombre; dbFieldText1.
            Dim DisplayText = kvp.Value.GetType().Name & ": " & kvp.Key
            If Not kvp.Value.Site Is Nothing Then
                DisplayText &= "; " & kvp.Value.Site.Name
            End If
            Return DisplayText
        End Function

        Protected Overrides Function CanSelectMultipleInstances() As Boolean
            ' Only one entry can be selected at a time.
            Return False
        End Function

        Protected Overrides Function CanRemoveInstance(value As Object) As Boolean
            Dim pair As EditableKeyValuePair = CType(value, EditableKeyValuePair)
            ' Fields without a site cannot be removed through the editor.
            If pair.Value.Site Is Nothing Then Return False
            Return MyBase.CanRemoveInstance(value)
        End Function

        Protected Overrides Function CreateCollectionItemType() As Type
            Return GetType(EditableKeyValuePair)
        End Function

        Protected Overrides Sub DestroyInstance(instance As Object)
            Dim Field As DbField = DirectCast(instance, EditableKeyValuePair).Value
            ' The wrapped field is passed to the base instead of the pair, so the designer
            ' component itself is destroyed.
            MyBase.DestroyInstance(Field)
        End Sub
    End Class
End Namespace
