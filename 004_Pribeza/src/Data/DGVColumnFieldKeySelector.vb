' Offers designer drop-down values for a string property of a DgvColumn. The suggestions are the
' FieldCollection keys of the DataTable bound to the column's grid, sorted and after an empty
' entry. Values outside the list are still accepted.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Data

    Friend Class DGVColumnFieldKeySelector
        Inherits StringConverter

        Public Overrides Function GetStandardValuesSupported(ByVal context As _
            System.ComponentModel.ITypeDescriptorContext) As Boolean

            Return True

        End Function


        Public Overrides Function GetStandardValuesExclusive(ByVal context As _
                                                             ITypeDescriptorContext) As Boolean

            ' False lets the user type a field name that the table does not list.
            Return False
        End Function


        Public Overrides Function GetStandardValues(ByVal context As _
            System.ComponentModel.ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
            ' The Nothing entry lets the property be cleared, and Sort keeps it first because the
            ' default string comparer orders null before any string.
            Dim _standardValues As New List(Of String) From {Nothing}

            Try
                Dim dtList As DataTable = CType(context.Instance, DgvColumn).DataGrid.DataTable
                If dtList Is Nothing Then
                    Return New StandardValuesCollection(_standardValues)
                Else
                    For Each k In dtList.FieldCollection.Keys
                        _standardValues.Add(k)
                    Next
                    _standardValues.Sort()
                End If
            Catch ex As Exception
                ' A failure, such as an instance that is not a DgvColumn or a grid with no table,
                ' shows a message and returns whatever was gathered.
                MessageBox.Show("ERROR: " & ex.Message)
            End Try
            Return New StandardValuesCollection(_standardValues)
        End Function
    End Class
End Namespace
