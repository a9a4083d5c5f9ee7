' A type converter that lets a property grid pick, by its site name, another column of the same
' grid that the edited column belongs to. GetStandardValues builds the drop-down from the
' DGVDatePickerColumn columns of that grid, leaving out the edited column and putting an empty
' entry first; the list is exclusive, so only those entries can be chosen. ConvertFrom turns a
' chosen name back into the column object by scanning the other columns, and returns Nothing for
' empty text or no match. Both methods take the edited column from context.Instance.
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.Globalization

Namespace WinForms
Friend Class DGVDateColumnSelector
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

        ' An empty name means "no column", so choosing the blank first entry from
        ' GetStandardValues clears the reference.
        If value = String.Empty Then
            Return Nothing
        End If

        ' The edited column comes from the property grid context and is excluded, so a column can
        ' never select itself.
        Dim C As DgvColumn = context.Instance
        ' This scan checks every other column whatever its type; only the drop-down list is
        ' limited to date picker columns.
        For Each Col As DgvColumn In C.DataGrid.Columns
            If Not Col.Equals(C) Then
                Dim N As String = Col.Site.Name
                If Not N Is Nothing AndAlso N <> String.Empty Then
                    ' String.Equals with an Object argument compares ordinally, so the match is
                    ' case-sensitive and exact.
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
        ' The leading Nothing entry gives the list an empty choice, which ConvertFrom maps back to
        ' Nothing.
        Valores.Add(Nothing)
        Try
            Dim C As DgvColumn = context.Instance
            For Each Col As DgvColumn In C.DataGrid.Columns
                If TypeOf (Col) Is DGVDatePickerColumn AndAlso Not Col.Equals(C) Then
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
