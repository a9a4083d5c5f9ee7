Imports System.ComponentModel

Namespace Components

    ''' <summary>
    ''' Property grid drop-down for DocumentControl.DataBaseField and DataBaseKey: the fields of the
    ''' documents table (FENLEREN.Data.Maestros.Otros.Documentos) that a document can be linked by.
    ''' It is not exclusive, so a name typed by hand is accepted.
    ''' </summary>
    Friend Class DocumentControlFieldSelector
        Inherits StringConverter

#Region "Conversors"

        Public Overrides Function GetStandardValuesSupported(context As ITypeDescriptorContext) As Boolean
            Return True
        End Function

        Public Overrides Function GetStandardValuesExclusive(context As ITypeDescriptorContext) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' The list starts with Nothing so the property can be cleared; sorting keeps it first.
        ''' </summary>
        Public Overrides Function GetStandardValues(context As ITypeDescriptorContext) As StandardValuesCollection
            Dim values As New List(Of String) From {
                Nothing
            }

            Try
                Using TDocumentos As New FENLEREN.Data.Maestros.Otros.Documentos
                    For Each Key As String In TDocumentos.FieldCollection.Keys
                        values.Add(Key)
                    Next
                End Using
                values.Sort()
            Catch ex As Exception
                MessageBox.Show("ERROR: " & ex.Message)
            End Try

            Return New TypeConverter.StandardValuesCollection(values)
        End Function

#End Region

    End Class

End Namespace
