' Wraps one key and its DbField from a DbFieldCollection so the collection editor can show and
' edit them as a pair in its property grid. GetProperties exposes Key and Value through
' KeyDescriptor. KeyDescriptor passes reads on to the standard descriptors, but it decides the
' read-only state itself and refuses a key already used in the collection. The Key can be edited
' only when the field has a designer Site, and Value is always read-only.
Imports System.ComponentModel

Namespace Data
    Friend Class EditableKeyValuePair
        Inherits CustomTypeDescriptor
        ''' <summary>
        ''' The collection this pair belongs to, used only to check new keys for duplicates.
        ''' </summary>
        Private ReadOnly Dictionary As DbFieldCollection
        Public Property Key As String
        Public Property Value As DbField
        Public Sub New(ByVal key As String, ByVal value As DbField, ByVal Dictionary As DbFieldCollection)
            Me.Key = key
            Me.Value = value
            Me.Dictionary = Dictionary
        End Sub

        Public Overrides Function GetProperties(attributes() As Attribute) As PropertyDescriptorCollection
            ' Attribute filters are ignored, so both properties are always returned.
            Return GetProperties()
        End Function
        Public Overrides Function GetProperties() As PropertyDescriptorCollection
            Dim baseProps As New List(Of PropertyDescriptor)()

            ' The read-only flag is Value.Site Is Nothing, so the key of a field without a site
            ' cannot be renamed.
            Dim pd As New KeyDescriptor(TypeDescriptor.CreateProperty(Me.GetType(),
                    "Key", GetType(String)), Dictionary, Value.Site Is Nothing)
            baseProps.Add(pd)

            ' Always read-only, so the field object itself is never replaced through the grid.
            Dim pd2 As New KeyDescriptor(TypeDescriptor.CreateProperty(Me.GetType(),
                    "Value", GetType(DbField)), Dictionary, True)
            baseProps.Add(pd2)

            Return New PropertyDescriptorCollection(baseProps.ToArray())
        End Function

        Public Overrides Function GetPropertyOwner(pd As PropertyDescriptor) As Object
            ' Returning the pair makes the grid call both descriptors with the pair as the
            ' component.
            Return Me
        End Function

        ''' <summary>
        ''' Hands value access to the wrapped descriptor, but decides read-only state, duplicate
        ''' checking, converter, editor and attributes itself.
        ''' </summary>
        Friend Class KeyDescriptor
            Inherits PropertyDescriptor
            Private _pd As PropertyDescriptor
            Private ReadOnly Dictionary As DbFieldCollection
            Private ReadOnly [ReadOnly] As Boolean
            Public Sub New(pd As PropertyDescriptor, ByVal Dictionary As DbFieldCollection, ByVal [ReadOnly] As Boolean)
                MyBase.New(pd)
                _pd = pd
                Me.Dictionary = Dictionary
                Me.[ReadOnly] = [ReadOnly]
            End Sub

            Public Overrides Function CanResetValue(component As Object) As Boolean
                Return _pd.CanResetValue(component)
            End Function

            Public Overrides ReadOnly Property ComponentType() As Type
                Get
                    Return _pd.ComponentType
                End Get
            End Property

            Public Overrides Function GetValue(component As Object) As Object
                Return _pd.GetValue(component)
            End Function

            Public Overrides ReadOnly Property IsReadOnly() As Boolean
                Get
                    Return [ReadOnly]
                End Get
            End Property

            Public Overrides ReadOnly Property PropertyType() As Type
                Get
                    Return _pd.PropertyType
                End Get
            End Property

            Public Overrides Sub ResetValue(component As Object)
                _pd.ResetValue(component)
            End Sub

            Public Overrides Sub SetValue(component As Object, value As Object)
                ' Keeping the current key is allowed. A different key that is already in
                ' Dictionary raises ArgumentException and leaves the old key in place.
                If value <> GetValue(component) AndAlso Dictionary.ContainsKey(CStr(value)) Then Throw New ArgumentException(
                    "La clave indicada ya se encuentra en el diccionario.")
                _pd.SetValue(component, value)
            End Sub

            Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
                Return _pd.ShouldSerializeValue(component)
            End Function

            Public Overrides ReadOnly Property Converter() As TypeConverter
                Get
                    ' Converter, editor and attributes all come from the property type, not from
                    ' the wrapped descriptor.
                    Return TypeDescriptor.GetConverter(PropertyType)
                End Get
            End Property

            Public Overrides Function GetEditor(editorBaseType As Type) As Object
                Return TypeDescriptor.GetEditor(PropertyType, GetType(System.Drawing.Design.UITypeEditor))
            End Function

            Public Overrides ReadOnly Property Attributes() As System.ComponentModel.AttributeCollection
                Get
                    Return TypeDescriptor.GetAttributes(PropertyType)
                End Get
            End Property
        End Class
    End Class
End Namespace
