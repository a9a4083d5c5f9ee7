' Extends the standard numeric up-down box so that its background switches between a normal color
' and a focus color, it can be bound to a named database field, and Enter or Escape moves focus
' instead of being typed. The two private color fields hold both colors, and the focus overrides
' copy one of them into the base BackColor. When the value changes while a field is bound, the
' containing DataForm is flagged as modified. In design mode, naming a numeric field copies that
' field's decimal places into the control.
Imports System.ComponentModel

Namespace WinForms
<Description("Clase que reemplaza al numeric control habitual. Añade nuevas propiedades a partir de las clases base.")>
Public Class NumericUpdown
    Inherits System.Windows.Forms.NumericUpDown
    Implements IDbControl
    Private ColorFondoNormal As Color = Color.FromKnownColor(KnownColor.Window)
    Private ColorFondoFoco As Color = Color.Azure

#Region "Properties"
    <Description("Indica el color de fondo del control cuando no tiene el foco.")>
    <Category("Apariencia")>
    <DefaultValue(GetType(Color), "Window")>
    Public Overridable Shadows Property BackColor As Color
        Get
            Return ColorFondoNormal
        End Get
        Set(value As Color)
            ColorFondoNormal = value
            ' While focused, the new color is only stored; OnLostFocus applies it later.
            If Not Me.Focused Then MyBase.BackColor = value
        End Set
    End Property

    <Description("Indica el color de fondo del control cuando está seleccionado por el usuario")>
    <Category("Apariencia")>
    <DefaultValue(GetType(Color), "Azure")>
    Public Overridable Property FocusedBackColor As Color
        Get
            Return ColorFondoFoco
        End Get
        Set(value As Color)
            ColorFondoFoco = value
            If Me.Focused Then MyBase.BackColor = value
        End Set
    End Property

    <Description("Indica el campo de la base de datos que se relaciona con el control. El campo debe estar en la base de datos asociada al formulario.")>
    <Category("Data")>
    <TypeConverter(GetType(Data.FieldKeySelector))>
    Public Overridable Property DataBaseField As String Implements IDbControl.DataBaseField
        Get
            Return _DataBaseField
        End Get
        Set(value As String)
            ' Both checks treat Nothing-to-Nothing and equal strings as no change, so the
            ' design-time lookup below runs only on a real change.
            If value Is Nothing AndAlso _DataBaseField Is Nothing Then Exit Property
            If value IsNot Nothing AndAlso value.Equals(_DataBaseField) Then Exit Property
            _DataBaseField = value
            If DesignMode Then
                Dim DP As Form = Me.FindForm
                Dim DB As Data.DataTable
                If DP IsNot Nothing Then
                    If Tools.FindType(DP, GetType(DataForm)) Then
                        DB = CType(DP, DataForm).DB
                        ' Only numeric fields set DecimalPlaces; for example, a field with
                        ' Decimals = 2 makes the box show two decimals.
                        If DB IsNot Nothing AndAlso GetType(Data.DbFieldNumeric).IsAssignableFrom(DB.FieldCollection.Item(value).GetType) Then
                            DecimalPlaces = CType(DB.FieldCollection.Item(value), Data.DbFieldNumeric).Decimals
                        End If
                    End If
                End If
            End If
        End Set
    End Property

    Private _DataBaseField As String = String.Empty

    Public Overridable Property DataBaseValue As Object Implements IDbControl.DataBaseValue
        Get
            Return Value
        End Get
        Set(value As Object)
            ' NumericUpDown.Value takes a Decimal, so the object is converted on assignment.
            Me.Value = value
        End Set
    End Property
#End Region

    Protected Overrides Sub OnValueChanged(ByVal e As System.EventArgs)
        MyBase.OnValueChanged(e)
        ' Changes made in the designer, or with no bound field, do not mark the form as modified.
        If DesignMode OrElse String.IsNullOrEmpty(DataBaseField) Then Exit Sub
        If IsNothing(FindForm) Then Exit Sub
        If Tools.FindType(FindForm, GetType(DataForm)) Then CType(FindForm, DataForm).Modified = True
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        MyBase.BackColor = ColorFondoFoco
        ' Selecting the whole text lets typing replace the value.
        Me.Select(0, Text.Length)
        MyBase.OnGotFocus(e)
    End Sub

    Protected Overrides Sub OnLostFocus(e As EventArgs)
        MyBase.BackColor = ColorFondoNormal
        MyBase.OnLostFocus(e)
    End Sub

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        ' Only reacts if the base did not already handle the key; the third argument to MoveFocus
        ' is True for both keys.
        If Not e.Handled AndAlso ((e.KeyCode = Keys.Enter) Or (e.KeyCode = Keys.Escape)) Then
            e.Handled = True
            e.SuppressKeyPress = True
            GlobalProperties.MoveFocus(Me, e.KeyCode = Keys.Enter, True)
        End If
    End Sub

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        ' Also swallows the carriage-return and escape characters, so they never reach the text.
        If e.KeyChar = ControlChars.Cr OrElse e.KeyChar = Chr(27) Then e.Handled = True
    End Sub

    Public Sub ClearData() Implements IDbControl.ClearData
        Value = 0D
    End Sub
End Class

End Namespace
