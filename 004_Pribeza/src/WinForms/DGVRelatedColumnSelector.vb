' A type converter that lets a property grid pick, by site name, the related column of a
' DGVColumnFieldRelation. The owning column is reached through the relation's ColumnaOrigen, which
' the collection editor sets. GetStandardValues offers an exclusive list of the names of every
' other named column in that grid, with an empty entry first. ConvertFrom maps a chosen name back
' to that column. Empty text or an unknown name gives Nothing, and the owning column is never
' offered or returned.
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Globalization

Namespace WinForms
Friend Class DGVRelatedColumnSelector
    Inherits TypeConverter
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Si GetStandardsValues soporta listar los datos
    ''' </summary>
    Public Overrides Function GetStandardValuesSupported(context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Public Overrides Function GetStandardValuesExclusive(context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        Return True
    End Function


    Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
        If sourceType.Equals(GetType(String)) Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Overrides Function ConvertFrom(context As System.ComponentModel.ITypeDescriptorContext, culture As System.Globalization.CultureInfo, value As Object) As Object
        If Not TypeOf (value) Is String Then
            Return Nothing
        End If

        ' An empty name means "no related column", matching the blank first entry of the
        ' drop-down.
        If value = String.Empty Then
            Return Nothing
        End If

        ' The instance being edited is the relation, not a column, so the owning column comes from
        ' ColumnaOrigen set at creation.
        Dim C As DgvColumn = DirectCast(context.Instance, DGVColumnFieldRelation).ColumnaOrigen
        For Each Col As DgvColumn In C.DataGrid.Columns
            If Not Col.Equals(C) Then
                Dim N As String = Col.Site.Name
                If Not N Is Nothing AndAlso N <> String.Empty Then
                    ' String.Equals with an Object argument is ordinal, so names must match
                    ' exactly, including case.
                    If N.Equals(value) Then
                        Return Col
                    End If
                End If
            End If
        Next
        Return Nothing
    End Function

    Public Overrides Function GetStandardValues(context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
        Dim Valores As New StringCollection()
        ' The Nothing entry gives the list a blank choice, which ConvertFrom turns back into
        ' Nothing.
        Valores.Add(Nothing)
        Try
            Dim C As DgvColumn = DirectCast(context.Instance, DGVColumnFieldRelation).ColumnaOrigen
            For Each Col As DgvColumn In C.DataGrid.Columns
                ' Columns of every type are offered here, unlike the date selector, which lists
                ' only date picker columns.
                If Not Col.Equals(C) Then
                    Dim N As String = Col.Site.Name
                    If Not N Is Nothing AndAlso N <> String.Empty Then
                        Valores.Add(N)
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("ERROR: " & ex.Message)
        End Try

        Return New StandardValuesCollection(Valores)
    End Function
End Class
End Namespace
