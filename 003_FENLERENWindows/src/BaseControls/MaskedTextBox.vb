' Masked text box that takes its colours and font from the shared theme object and keeps them in
' step with it. The constructor turns theming on, copies the theme's current values into the base
' control and subscribes to the theme's PropertyChanged event. The handler then copies whichever
' single value changed. While ThemeEnabled is True, the overridden appearance setters discard
' incoming values, so designer or code assignments cannot override the theme. Dispose detaches the
' handler again.
Imports System.ComponentModel

Namespace BaseControls
    Public Class MaskedTextBox
        Inherits Pribeza.WinForms.MaskedTextBox

        ''' <summary>
        ''' Holds False until the constructor sets it, although the designer default attribute
        ''' declares True.
        ''' </summary>
        Private _ThemeEnabled As Boolean

        Public Sub New()
            ' The MyBase assignments that follow bypass the overridden setters, so they take
            ' effect whatever this flag holds.
            ThemeEnabled = True
            MyBase.ForeColor = Config.Config.ColorTheme.TextBoxForeColor
            MyBase.BackColor = Config.Config.ColorTheme.TextBoxBackColor
            MyBase.ReadOnlyBackColor = Config.Config.ColorTheme.ReadOnlyBackColor
            MyBase.FocusedBackColor = Config.Config.ColorTheme.FocusedBackColor
            MyBase.Font = Config.Config.ColorTheme.TextBoxFont
            ' This runs at design time as well as at run time, and the theme object holds a
            ' delegate to this control until Dispose removes it.
            AddHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
        End Sub

        <CategoryAttribute("Apariencia")> _
        <Description("Indica si se aplica el tema seleccionado por el usuario al control")> _
        <DefaultValueAttribute(True)> _
        Public Property ThemeEnabled() As Boolean
            Get
                Return _ThemeEnabled
            End Get
            Set(ByVal value As Boolean)
                _ThemeEnabled = value
            End Set
        End Property

        ''' <summary>
        ''' Reads return what the base control currently shows. Assignments made while theming is on
        ''' are dropped rather than remembered, so such a value is lost even if ThemeEnabled is
        ''' later turned off.
        ''' </summary>
        Public Overrides Property BackColor() As System.Drawing.Color
            Get
                Return MyBase.BackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                If Not ThemeEnabled Then
                    MyBase.BackColor = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnReadOnlyChanged(ByVal e As System.EventArgs)
            MyBase.OnReadOnlyChanged(e)
        End Sub

        Public Overrides Property ForeColor() As System.Drawing.Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                If Not ThemeEnabled Then
                    MyBase.ForeColor = value
                End If
            End Set
        End Property

        Public Overrides Property FocusedBackColor() As System.Drawing.Color
            Get
                Return MyBase.FocusedBackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                If Not ThemeEnabled Then
                    MyBase.FocusedBackColor = value
                End If
            End Set
        End Property

        Public Overrides Property ReadOnlyBackColor() As System.Drawing.Color
            Get
                Return MyBase.ReadOnlyBackColor
            End Get
            Set(ByVal value As System.Drawing.Color)
                If Not ThemeEnabled Then
                    MyBase.ReadOnlyBackColor = value
                End If
            End Set
        End Property

        Public Overrides Property Font() As System.Drawing.Font
            Get
                Return MyBase.Font
            End Get
            Set(ByVal value As System.Drawing.Font)
                If Not ThemeEnabled Then
                    MyBase.Font = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Copies only the one theme value named by e.PropertyName, and nothing is copied while
        ''' theming is off. Names not listed here are ignored, and the listed names must match the
        ''' theme's property names exactly.
        ''' </summary>
        Private Sub PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            If ThemeEnabled Then
                Select Case e.PropertyName
                    Case "TextBoxBackColor"
                        MyBase.BackColor = Config.Config.ColorTheme.TextBoxBackColor
                    Case "TextBoxForeColor"
                        MyBase.ForeColor = Config.Config.ColorTheme.TextBoxForeColor
                    Case "FocusedBackColor"
                        MyBase.FocusedBackColor = Config.Config.ColorTheme.FocusedBackColor
                    Case "ReadOnlyBackColor"
                        MyBase.ReadOnlyBackColor = Config.Config.ColorTheme.ReadOnlyBackColor
                    Case "TextBoxFont"
                        MyBase.Font = Config.Config.ColorTheme.TextBoxFont
                End Select
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' The handler is removed only on explicit disposal, so the theme object stops
            ' referencing this control and no longer calls into it after disposal.
            If disposing Then
                RemoveHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
