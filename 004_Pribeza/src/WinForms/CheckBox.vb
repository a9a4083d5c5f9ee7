' A data-bound check box that exposes its checked state as the database value and marks the
' containing DataForm as modified whenever that state changes at run time. Incoming values go
' through CBool, so numeric 1 and 0 become True and False.
Imports System.ComponentModel
Imports System.ComponentModel.Design

Namespace WinForms
''' <summary>
''' Un control usado para editar valores booleanos (True/False) en bases de datos. Algunos motores de base de datos guardan los valores siendo 1 Verdadero y 0 Falso.
''' </summary>
<Description("Permite insertar valores booleanos (0/1) en la base de datos"), ComponentModel.Designer(GetType(CheckBoxDesigner)), System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.CheckBox))>
Public Class CheckBox
Inherits System.Windows.Forms.CheckBox
Implements IDbControl
Private Campo As String

Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
    MyBase.OnCheckedChanged(e)
    ' Skips the designer, unbound controls and controls not yet placed on a form, so loading or
    ' clearing such a box does not set the Modified flag.
    If Not DesignMode AndAlso Not String.IsNullOrEmpty(DataBaseField) AndAlso FindForm() IsNot Nothing Then
        If FindType(FindForm, GetType(DataForm)) Then
            DirectCast(FindForm(), DataForm).Modified = True
        End If
    End If
End Sub

<Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario."), Category("Data"), TypeConverter(GetType(Data.FieldKeySelector))>
Public Overridable Property DataBaseField As String Implements IDbControl.DataBaseField
    Get
        Return Campo
    End Get
    Set(ByVal value As String)
        Campo = value
    End Set
End Property

Public Overridable Property DataBaseValue As Object Implements IDbControl.DataBaseValue
    Get
        ' Returns a Boolean, not 1 or 0.
        Return Checked
    End Get
    Set(ByVal value As Object)
        ' CBool maps any nonzero number to True and 0 to False.
        Checked = CBool(value)
    End Set
End Property

Public Sub ClearData() Implements IDbControl.ClearData
    Checked = False
End Sub
End Class
End Namespace
