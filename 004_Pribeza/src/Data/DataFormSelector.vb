Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms
Imports System.Reflection
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Data
    ''' <summary>
    ''' Designer converter that lets a DataForm type be picked by its full name and turns that name
    ''' back into the Type.
    ''' </summary>
    Friend Class DataFormSelector
        Inherits TypeConverter

        ''' <summary>
        ''' Fuerza mostrar  el parámetro GetStandardValuesSupported por el TypeConverter.
        ''' 
        ''' </summary>
        ''' <returns>true si el objeto debe llamar a GetStandardValues, sino false</returns>
        ''' <param name="context">Un contexto
        ''' formato.</param>
        Public Overrides Function GetStandardValuesSupported(ByVal context As _
            System.ComponentModel.ITypeDescriptorContext) As Boolean

            Return True

        End Function

        ''' <summary>
        ''' Admite el paso fuera del conjunto específico de GetStandardValues.
        ''' 
        ''' </summary>
        ''' <returns>Si se establece en true, el valor de la propiedad siempre estará entre los valores
        ''' devuelto por GetStandardValues que debe llamarse solo si si
        ''' GetStandardValuesSupported devuelve true. </returns>
        ''' <param name="context">Un
        ''' contexto</param>
        ''' <remarks>
        ''' Ver también GetStandardValuesSupported y GetStandardValues</remarks>
        Public Overrides Function GetStandardValuesExclusive(ByVal context As _
                                                             ITypeDescriptorContext) As Boolean

            ' True limits the value to the listed form names.
            Return True
        End Function

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            If sourceType.Equals(GetType(String)) Then
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Comprueba si hay formularios en el ensamblado llamante de tipo nombre
        ''' </summary>
        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
            ' An empty name yields Nothing, which clears the property.
            If value = String.Empty OrElse Not value.GetType.Equals(GetType(String)) Then Return Nothing
            Dim DiscoveryService As ITypeDiscoveryService = Nothing
            ' For a grid column the discovery service comes from the site of the form hosting the
            ' grid, so the column must already belong to a grid on a sited form.
            If Tools.FindType(context.Instance, GetType(DataGridViewColumn)) Then
                DiscoveryService = CType(CType(context.Instance, DataGridViewColumn).DataGridView.FindForm().Site.GetService(GetType(ITypeDiscoveryService)), ITypeDiscoveryService)
            Else
                DiscoveryService = context.GetService(GetType(ITypeDiscoveryService))
            End If
            ' Without a discovery service no type can be resolved.
            If DiscoveryService Is Nothing Then Return Nothing

            ' Types are matched by T.ToString, the same text GetStandardValues lists, so a picked
            ' name always resolves back to its type.
            For Each T As Type In DiscoveryService.GetTypes(GetType(DataForm), True)
                If T.ToString <> value Then Continue For
                Return T
            Next
            Return Nothing
        End Function

        Public Overrides Function GetStandardValues(ByVal context As _
                  System.ComponentModel.ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
            ' The leading Nothing gives an empty choice; with the default string comparer Nothing
            ' sorts before every name, so it stays first after Sort.
            Dim _values As New List(Of String) From {Nothing}
            Dim DiscoveryService As ITypeDiscoveryService = Nothing

            If Tools.FindType(context.Instance, GetType(DataGridViewColumn)) Then
                DiscoveryService = CType(CType(context.Instance, DataGridViewColumn).DataGridView.FindForm().Site.GetService(GetType(ITypeDiscoveryService)), ITypeDiscoveryService)
            Else
                DiscoveryService = context.GetService(GetType(ITypeDiscoveryService))
            End If
            If DiscoveryService Is Nothing Then Return New StandardValuesCollection(_values)
            With _values
                For Each T As Type In DiscoveryService.GetTypes(GetType(DataForm), True)
                    .Add(T.ToString)
                Next
                .Sort()
            End With
            Return New StandardValuesCollection(_values)
        End Function
    End Class
End Namespace
