Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Data

    ''' <summary>
    ''' Designer converter that lists the field names of the source column's DataTable for a
    ''' DGVColumnFieldRelation property.
    ''' </summary>
    Friend Class DGVRelatedFieldSelector
        Inherits StringConverter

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

            ' False lets the designer accept a typed name that is not in the list.
            Return False
        End Function


        Public Overrides Function GetStandardValues(ByVal context As _
            System.ComponentModel.ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
            ' The leading Nothing gives the dropdown an empty choice for clearing the value.
            Dim _standardValues As New Specialized.StringCollection From {Nothing}

            Try
                ' Needs the edited instance to be a DGVColumnFieldRelation whose ColumnaOrigen is
                ' a DGVTextBoxColumn; any other shape throws and is caught below.
                Dim dtList As DataTable = CType(CType(context.Instance, DGVColumnFieldRelation).ColumnaOrigen, DGVTextBoxColumn).DataTable
                If dtList Is Nothing Then
                    Return New StandardValuesCollection(_standardValues)
                Else
                    For Each k In dtList.FieldCollection.Keys
                        _standardValues.Add(k)
                    Next
                End If
            Catch ex As Exception
                ' After the error the list holds the empty entry plus whatever names were added
                ' before the failure.
                MessageBox.Show("ERROR: " & ex.Message)
            End Try
            Return New StandardValuesCollection(_standardValues)
        End Function

    End Class
End Namespace
