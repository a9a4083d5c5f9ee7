' Text box whose colours and font come either from the shared theme or from values set on the
' control, with ThemeEnabled choosing which set the base control shows. The overridden appearance
' properties always record their value in the Internal fields but push it to the base control only
' while theming is off; the getters return these recorded values, not necessarily what is shown.
' Switching ThemeEnabled copies the whole chosen set into the base control, while theme change
' notifications copy one value at a time. At design time fixed colours are used and the theme
' event is not subscribed.
Imports System.ComponentModel

Namespace BaseControls
    Public Class TextBox
        Inherits Pribeza.WinForms.TextBox

        ''' <summary>
        ''' The Internal fields hold the values assigned through the public properties, and they
        ''' become visible only when theming is off. The read-only and focused colours have no
        ''' initializer and are set in the constructor.
        ''' </summary>
        Private InternalBackColor As Color = Control.DefaultBackColor
        Private InternalForeColor As Color = Control.DefaultForeColor
        Private InternalReadOnlyBackColor As Color
        Private InternalFocusedBackColor As Color
        Private InternalFont As Font = Control.DefaultFont

        ''' <summary>
        ''' Starts True, and the setter acts only on a change, so its copy logic runs only when the
        ''' flag is turned off or back on.
        ''' </summary>
        Private _ThemeEnabled As Boolean = True

        Public Sub New()
            ' In the designer the constructor does not read the theme: fixed colours are shown and
            ' no handler is attached, so designer previews do not follow theme changes.
            If LicenseManager.UsageMode = LicenseUsageMode.Designtime Then
                InternalReadOnlyBackColor = Color.Khaki
                InternalFocusedBackColor = Color.Azure

                MyBase.ForeColor = SystemColors.ControlText
                MyBase.BackColor = SystemColors.Window
                MyBase.ReadOnlyBackColor = Color.Khaki
                MyBase.FocusedBackColor = Color.Azure
                MyBase.Font = Control.DefaultFont
            Else
                ' At run time the internal focused and read-only colours start as the theme's
                ' values, while the internal back colour, fore colour and font keep the control
                ' defaults. Those defaults are what appear if theming is turned off without
                ' assigning new values.
                InternalReadOnlyBackColor = Config.Config.ColorTheme.ReadOnlyBackColor
                InternalFocusedBackColor = Config.Config.ColorTheme.FocusedBackColor

                MyBase.ForeColor = Config.Config.ColorTheme.TextBoxForeColor
                MyBase.BackColor = Config.Config.ColorTheme.TextBoxBackColor
                MyBase.ReadOnlyBackColor = Config.Config.ColorTheme.ReadOnlyBackColor
                MyBase.FocusedBackColor = Config.Config.ColorTheme.FocusedBackColor
                MyBase.Font = Config.Config.ColorTheme.TextBoxFont

                ' Only run-time instances subscribe; the handler copies later theme changes into
                ' the base control.
                AddHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
            End If
        End Sub

        <CategoryAttribute("Apariencia")> _
        <Description("Indica si se aplica el tema seleccionado por el usuario al control")> _
        <DefaultValueAttribute(True)> _
        Public Property ThemeEnabled() As Boolean
            Get
                Return _ThemeEnabled
            End Get
            Set(ByVal value As Boolean)
                ' Does nothing when the value is unchanged. Example: with theming on, setting
                ' BackColor to Red stores Red internally while the theme colour stays on screen.
                ' Setting ThemeEnabled to False then pushes Red, and setting it back to True
                ' restores the current theme colour.
                If Not value = _ThemeEnabled Then
                    _ThemeEnabled = value
                    If value Then
                        MyBase.ForeColor = Config.Config.ColorTheme.TextBoxForeColor
                        MyBase.BackColor = Config.Config.ColorTheme.TextBoxBackColor
                        MyBase.Font = Config.Config.ColorTheme.TextBoxFont
                        MyBase.FocusedBackColor = Config.Config.ColorTheme.FocusedBackColor
                        MyBase.ReadOnlyBackColor = Config.Config.ColorTheme.ReadOnlyBackColor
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

        ''' <summary>
        ''' Always records the value so that it survives while theming is on. It is applied to the
        ''' base control straight away only when theming is off.
        ''' </summary>
        Public Overrides Property BackColor() As System.Drawing.Color
            Get
                Return InternalBackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                InternalBackColor = value
                If Not ThemeEnabled Then
                    MyBase.BackColor = value
                End If
            End Set
        End Property

        Public Overrides Property ForeColor() As System.Drawing.Color
            Get
                Return InternalForeColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                InternalForeColor = value
                If Not ThemeEnabled Then
                    MyBase.ForeColor = value
                End If
            End Set
        End Property

        Public Overrides Property FocusedBackColor() As System.Drawing.Color
            Get
                Return InternalFocusedBackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                InternalFocusedBackColor = value
                If Not ThemeEnabled Then
                    MyBase.FocusedBackColor = value
                End If
            End Set
        End Property

        Public Overrides Property ReadOnlyBackColor() As System.Drawing.Color
            Get
                Return InternalReadOnlyBackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                InternalReadOnlyBackColor = value
                If Not ThemeEnabled Then
                    MyBase.ReadOnlyBackColor = value
                End If
            End Set
        End Property

        Public Overrides Property Font() As System.Drawing.Font
            Get
                ' When the stored font is Nothing, reads fall back to the control's DefaultFont,
                ' while the field itself stays Nothing.
                If InternalFont Is Nothing Then
                    Return DefaultFont
                Else
                    Return InternalFont
                End If
            End Get
            Set(ByVal value As System.Drawing.Font)
                InternalFont = value
                If Not ThemeEnabled Then
                    MyBase.Font = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Runs on every theme change whatever the flag holds. With theming on it copies the new
        ''' theme value; with theming off it re-applies the matching internal value, so the shown
        ''' value stays as it was. Unlisted property names are ignored.
        ''' </summary>
        Private Sub PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            Select Case e.PropertyName
                Case "TextBoxBackColor"
                    MyBase.BackColor = If(ThemeEnabled, Config.Config.ColorTheme.TextBoxBackColor, InternalBackColor)
                Case "TextBoxForeColor"
                    MyBase.ForeColor = If(ThemeEnabled, Config.Config.ColorTheme.TextBoxForeColor, InternalForeColor)
                Case "FocusedBackColor"
                    MyBase.FocusedBackColor = If(ThemeEnabled, Config.Config.ColorTheme.FocusedBackColor, InternalFocusedBackColor)
                Case "ReadOnlyBackColor"
                    MyBase.ReadOnlyBackColor = If(ThemeEnabled, Config.Config.ColorTheme.ReadOnlyBackColor, InternalReadOnlyBackColor)
                Case "TextBoxFont"
                    MyBase.Font = If(ThemeEnabled, Config.Config.ColorTheme.TextBoxFont, InternalFont)
            End Select
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Unhooks from the theme only on explicit disposal, so the theme object no longer
            ' references or calls into a disposed control.
            If disposing Then
                RemoveHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
