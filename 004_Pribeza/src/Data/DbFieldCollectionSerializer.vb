' Lets the designer write a DbFieldCollection into generated code. Deserialize hands the work to
' the serializer registered for Component. Serialize emits one Add(key, fieldVariable) call on the
' collection's expression for each field that has a designer site.
Imports System.CodeDom
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization

Namespace Data
    Friend Class DbFieldCollectionSerializer
        Inherits CodeDomSerializer

        Public Overrides Function Deserialize(ByVal manager As IDesignerSerializationManager, ByVal codeObject As Object) As Object
            Return CType(manager.GetSerializer(GetType(Component), _
               GetType(CodeDomSerializer)), CodeDomSerializer). _
               Deserialize(manager, codeObject)
        End Function

        Public Overrides Function Serialize(ByVal manager As IDesignerSerializationManager, ByVal value As Object) As Object
            Dim statements As New CodeStatementCollection()
            Dim Dic As DbFieldCollection = CType(value, DbFieldCollection)
            ' The statements follow the order of Keys, so the generated Add calls rebuild the same
            ' key-to-field pairs.
            For Each key In Dic.Keys
                Dim vField As DbField = Dic(key)
                ' A field without a Site has no designer variable name to reference, so it
                ' produces no statement.
                If vField.Site Is Nothing Then Continue For
                Dim FieldName As String = manager.GetName(Dic(key))
                Dim refComp As New CodeVariableReferenceExpression(FieldName)
                Dim addValue As New CodeMethodInvokeExpression(GetExpression(manager,
                                value), "Add", New CodeExpression() {New CodePrimitiveExpression(key), refComp})
                statements.Add(addValue)
            Next
            Return statements
        End Function
    End Class
End Namespace
