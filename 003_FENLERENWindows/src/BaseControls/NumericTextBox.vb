' Extends the library numeric text box so it shows either the ColorTheme colours and font or its
' own values, switched by ThemeEnabled. The overridden properties always store into the Internal
' fields and return them. The base control gets either the theme value or the stored one,
' depending on ThemeEnabled. Turning ThemeEnabled on or off copies all five values into the base
' at once, and afterwards PropertyChanged keeps the single changed one current.
Imports System.ComponentModel
Imports FENLEREN.Windows.Config

Namespace BaseControls
Public Class NumericTextBox
    Inherits Pribeza.WinForms.NumericTextBox

#Region " Comportamientos de apariencia "

    ''' <summary>
    ''' The control's own values, kept whether or not the theme is shown; the getters return these,
    ''' so while the theme is on a getter can differ from what is displayed.
    ''' </summary>
    Private InternalBackColor As Color = DefaultBackColor, InternalForeColor As Color = DefaultForeColor
    Private InternalReadOnlyBackColor As Color, InternalFocusedBackColor As Color
    Private InternalFont As Font = DefaultFont

    Public Sub New()
        If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
            InternalReadOnlyBackColor = Color.Khaki
            InternalFocusedBackColor = Color.Azure
            MyBase.ForeColor = SystemColors.ControlText
            MyBase.BackColor = SystemColors.Window
            MyBase.ReadOnlyBackColor = Color.Khaki
            MyBase.FocusedBackColor = Color.Azure
            MyBase.Font = DefaultFont
        Else
            ' At run time the own read-only and focused colours start as the theme's, while the
            ' own back colour, fore colour and font keep the defaults from the field initializers.
            ' Switching the theme off therefore shows those defaults unless they were set.
            InternalReadOnlyBackColor = ColorTheme.ReadOnlyBackColor
            InternalFocusedBackColor = ColorTheme.FocusedBackColor
            MyBase.ForeColor = ColorTheme.TextBoxForeColor
            MyBase.BackColor = ColorTheme.TextBoxBackColor
            MyBase.ReadOnlyBackColor = ColorTheme.ReadOnlyBackColor
            MyBase.FocusedBackColor = ColorTheme.FocusedBackColor
            MyBase.Font = ColorTheme.TextBoxFont
            AddHandler ColorTheme.PropertyChanged, AddressOf Me.PropertyChanged
        End If

    End Sub

    Private _ThemeEnabled As Boolean = True

    <Description("Indica si se aplica el tema seleccionado por el usuario al control"), Category("Apariencia"), DefaultValue(True)> _
    Public Property ThemeEnabled As Boolean
        Get
            Return _ThemeEnabled
        End Get
        Set(value As Boolean)
            ' Only a real change acts, so assigning the current value does not reapply anything.
            If value <> _ThemeEnabled Then
                _ThemeEnabled = value
                If value Then
                    MyBase.ForeColor = ColorTheme.TextBoxForeColor
                    MyBase.BackColor = ColorTheme.TextBoxBackColor
                    MyBase.Font = ColorTheme.TextBoxFont
                    MyBase.FocusedBackColor = ColorTheme.FocusedBackColor
                    MyBase.ReadOnlyBackColor = ColorTheme.ReadOnlyBackColor
                Else
                    MyBase.ForeColor = InternalForeColor
                    MyBase.BackColor = InternalBackColor
                    MyBase.Font = InternalFont
                    MyBase.FocusedBackColor = InternalFocusedBackColor
                    MyBase.ReadOnlyBackColor = InternalReadOnlyBackColor
                End If
            End If
        End Set
    End Property

    Public Overrides Property BackColor() As System.Drawing.Color
        Get
            Return Me.InternalBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me.InternalBackColor = value
            If Not ThemeEnabled Then MyBase.BackColor = value
        End Set
    End Property

    Public Overrides Property ForeColor() As System.Drawing.Color
        Get
            Return Me.InternalForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me.InternalForeColor = value
            If Not ThemeEnabled Then MyBase.ForeColor = value
        End Set
    End Property

    Public Overrides Property FocusedBackColor As System.Drawing.Color
        Get
            Return InternalFocusedBackColor
        End Get
        Set(value As Color)
            Me.InternalFocusedBackColor = value
            If Not ThemeEnabled Then MyBase.FocusedBackColor = value
        End Set
    End Property
    Public Overrides Property ReadOnlyBackColor As Color
        Get
            Return InternalReadOnlyBackColor
        End Get
        Set(value As Color)
            Me.InternalReadOnlyBackColor = value
            If Not ThemeEnabled Then MyBase.ReadOnlyBackColor = value
        End Set
    End Property

    Public Overrides Property Font As Drawing.Font
        Get
            ' Falls back to DefaultFont when the stored font is Nothing, for example after Font
            ' was assigned Nothing.
            If InternalFont Is Nothing Then Return DefaultFont
            Return Me.InternalFont
        End Get
        Set(value As Drawing.Font)
            InternalFont = value
            If Not ThemeEnabled Then MyBase.Font = value
        End Set
    End Property


    ''' <summary>
    ''' Updates only the property named in the change. With the theme off, the stored own value is
    ''' written back, so the display keeps the control's own value.
    ''' </summary>
    Private Sub PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        Select Case e.PropertyName
            Case "TextBoxBackColor"
                MyBase.BackColor = If(Me.ThemeEnabled, ColorTheme.TextBoxBackColor, Me.InternalBackColor)
            Case "TextBoxForeColor"
                MyBase.ForeColor = If(Me.ThemeEnabled, ColorTheme.TextBoxForeColor, Me.InternalForeColor)
            Case "FocusedBackColor"
                MyBase.FocusedBackColor = If(Me.ThemeEnabled, ColorTheme.FocusedBackColor, Me.InternalFocusedBackColor)
            Case "ReadOnlyBackColor"
                MyBase.ReadOnlyBackColor = If(Me.ThemeEnabled, ColorTheme.ReadOnlyBackColor, Me.InternalReadOnlyBackColor)
            Case "TextBoxFont"
                MyBase.Font = If(Me.ThemeEnabled, ColorTheme.TextBoxFont, Me.InternalFont)
        End Select
    End Sub


#End Region

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Detaches from ColorTheme; at design time no handler was added, and RemoveHandler then
        ' does nothing.
        If disposing Then RemoveHandler ColorTheme.PropertyChanged, AddressOf Me.PropertyChanged
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
