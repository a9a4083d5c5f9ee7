' Supplies a property-grid drop-down that lists the field keys of the DataTable belonging to the
' DataForm hosting the edited control. The list starts with an empty (Nothing) entry and is
' sorted, and null sorts before any string, so that entry stays on top. When the form is not a
' DataForm or has no table, only the empty entry is offered. Any error is shown in a message box,
' and the entries gathered so far are still returned.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Windows.Forms

Namespace Data
    Public Class FieldKeySelector : Inherits StringConverter

#Region "Public Fuctions"

        Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
            Return True
        End Function

        ''' <summary>
        ''' False keeps the text box editable, so key names that are not in the list can still be
        ''' typed.
        ''' </summary>
        Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
            Return False
        End Function

        Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
            '  devuelve el objeto StandardValuesCollection que se utiliza para mostrar valores posibles de una propiedad.
            Dim strings As New List(Of String) From {
                Nothing
            }

            Try
                'obtengo la tabla enlazada
                Dim Ctrl As Control
                ' From a smart-tag panel the instance is a DesignerActionList, whose Component is
                ' the control; otherwise the instance is cast directly to the control.
                If Tools.FindType(context.Instance, GetType(DesignerActionList)) Then
                    Ctrl = CType(CType(context.Instance, DesignerActionList).Component, Control)
                Else
                    Ctrl = CType(context.Instance, Control)
                End If

                Dim TheForm As Form = Ctrl.FindForm()

                If Tools.FindType(TheForm, GetType(WinForms.DataForm)) Then
                    Dim Table As DataTable = CType(TheForm, WinForms.DataForm).DB
                    If Table Is Nothing Then Return New StandardValuesCollection(strings)

                    ''recogemos los valores
                    For Each Clave As String In Table.FieldCollection.Keys
                        ' These are the keys the fields were added under, which may differ from
                        ' their column names.
                        strings.Add(Clave)
                    Next
                    'Ordenamos la colección
                    strings.Sort()
                End If

            Catch ex As Exception
                ' Errors are shown rather than propagated, so the designer keeps working with
                ' whatever entries were gathered.
                MessageBox.Show("ERROR: " & ex.Message)
            End Try
            Return New TypeConverter.StandardValuesCollection(strings)

        End Function

#End Region

    End Class
End Namespace
