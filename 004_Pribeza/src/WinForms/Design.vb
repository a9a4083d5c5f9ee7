' Supplies design-time editing for a text box's related-field list: a collection editor that
' creates and labels FieldRelation items, and a converter that offers the field names of the
' owning text box's table. The editor links every relation back to the text box through
' ParentControl, both new ones and those loaded into the dialog, and the converter reads the table
' through that link.
Imports Pribeza.Data
Imports System.Drawing.Design
Imports System.ComponentModel.Design
Imports System.ComponentModel
Imports System.Windows.Forms.Design


Namespace WinForms
Friend Class RelatedFieldCollectionEditor : Inherits CollectionEditor

#Region " Constructors and Chaining Methods "

    Public Sub New(ByVal type As System.Type)
        MyBase.New(type)
    End Sub

    Protected Overrides Function CreateCollectionForm() As CollectionForm
        Dim Collection As CollectionEditor.CollectionForm = MyBase.CreateCollectionForm()
        ' Sets the form's non-public CollectionEditable property to True by reflection so the
        ' dialog allows adding and removing items; this depends on that framework member existing,
        ' because GetProperty returns Nothing otherwise and the SetValue call then throws.
        Collection.GetType().GetProperty("CollectionEditable", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Collection, True, Nothing)
        Return Collection
    End Function

#End Region

#Region " Overridden Methods of the CollectionEditor Class "

    Protected Overrides Function CreateNewItemTypes() As Type()
        ' Only FieldRelation items can be created from the dialog's Add button.
        Return New Type() {GetType(FieldRelation)}
    End Function

    Protected Overrides Function CreateInstance(ByVal itemType As System.Type) As Object
        Dim relation As FieldRelation = CType(MyBase.CreateInstance(itemType), FieldRelation)
        relation.ParentControl = CType(Me.Context.Instance, TextBox)
        Return relation
    End Function

    Protected Overrides Function GetItems(ByVal editValue As Object) As Object()
        Dim ExistingRelations As Object() = MyBase.GetItems(editValue)
        For Each relation As FieldRelation In ExistingRelations
            relation.ParentControl = Me.Context.Instance
        Next
        Return ExistingRelations
    End Function

    Protected Overrides Function GetDisplayText(ByVal value As Object) As String
        Dim RelatedField As FieldRelation = CType(value, FieldRelation)
        ' Labels each entry with the related control's site name followed by the field, so a
        ' control named txtCliente with field Nombre shows "txtCliente --> Nombre"; with no
        ' related control only " --> Nombre" is shown.
        Dim DisplayName As String = " --> " & RelatedField.FieldName
        If RelatedField.RelatedControl IsNot Nothing Then _
            DisplayName = RelatedField.RelatedControl.Site.Name & DisplayName
        Return DisplayName
    End Function

    '-- Override this method to specify whether the collection editor
    '-- supports the editing of multiple instances of the collection
    '-- object at once. The default implementation returns True.
    Protected Overrides Function CanSelectMultipleInstances() As Boolean
        Return False
    End Function

#End Region

End Class

Friend Class RelatedFieldKeySelector : Inherits StringConverter

    Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Public Overrides Function GetStandardValuesExclusive(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return False
    End Function

    Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        ' The list always starts with an empty entry, and because the values are not exclusive the
        ' user can also type a name that is not listed.
        Dim Fields As New List(Of String) From {String.Empty}
        Try
            Dim Relation As FieldRelation = CType(context.Instance, FieldRelation)
            If Relation.ParentControl IsNot Nothing Then
                Dim RelatedTable As Data.DataTable = Relation.ParentControl.RelatedTable
                If RelatedTable Is Nothing Then
                    Return New StandardValuesCollection(Fields)
                End If
                For Each key In RelatedTable.FieldCollection.Keys
                    Fields.Add(key)
                Next
            End If
        Catch ex As Exception
            ' Any failure, including a context whose instance is not a FieldRelation, is reported
            ' in a message box, and the entries gathered so far are still sorted and returned.
            MessageBox.Show("ERROR: " & ex.Message)
        End Try
        Fields.Sort()
        Return New StandardValuesCollection(Fields)
    End Function

End Class

End Namespace
