' A themed combo box that takes its text colours and font from the shared colour theme and keeps
' them in step with it. The constructor writes the theme values through MyBase, which bypasses
' this class's own guarded setters, and then subscribes to the theme's PropertyChanged. Dispose
' removes that subscription. While ThemeEnabled is True, the public colour and font setters ignore
' assignments, so the theme is the only source of those values. Setting it to False lets
' assignments through and stops theme updates from applying.
Imports System.ComponentModel
Imports FENLEREN.Windows.Config

Namespace BaseControls
    Public Class ComboBox
        Inherits Pribeza.WinForms.ComboBox

        Private _ThemeEnabled As Boolean

        Public Sub New()
            _ThemeEnabled = True
            MyBase.ForeColor = Config.Config.ColorTheme.TextBoxForeColor
            MyBase.BackColor = Config.Config.ColorTheme.TextBoxBackColor
            MyBase.FocusedBackColor = Config.Config.ColorTheme.FocusedBackColor
            MyBase.Font = Config.Config.ColorTheme.TextBoxFont
            ' The shared theme holds this handler, so it keeps the control reachable until Dispose
            ' removes it.
            AddHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
        End Sub

        ''' <summary>
        ''' Switching this flag neither restores earlier values nor reapplies the theme; it only
        ''' decides whether later writes and theme events reach the base control. For example, a
        ''' BackColor assigned while the flag is still True is dropped and does not appear after the
        ''' flag is set to False.
        ''' </summary>
        <Category("Apariencia")>
        <DefaultValue(True)>
        <Description("Indica si se aplica el tema seleccionado por el usuario al control")>
        Public Property ThemeEnabled As Boolean
            Get
                Return _ThemeEnabled
            End Get
            Set(value As Boolean)
                _ThemeEnabled = value
            End Set
        End Property

        Public Overrides Property BackColor As System.Drawing.Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As System.Drawing.Color)
                ' Outside assignments, including designer-generated ones, are discarded while the
                ' theme is on. The getter still reports the value actually applied.
                If Not ThemeEnabled Then
                    MyBase.BackColor = value
                End If
            End Set
        End Property

        Public Overrides Property ForeColor As System.Drawing.Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(value As System.Drawing.Color)
                If Not ThemeEnabled Then
                    MyBase.ForeColor = value
                End If
            End Set
        End Property

        Public Overrides Property FocusedBackColor As System.Drawing.Color
            Get
                Return MyBase.FocusedBackColor
            End Get
            Set(value As System.Drawing.Color)
                If Not ThemeEnabled Then
                    MyBase.FocusedBackColor = value
                End If
            End Set
        End Property

        Public Overrides Property Font As System.Drawing.Font
            Get
                Return MyBase.Font
            End Get
            Set(value As System.Drawing.Font)
                If Not ThemeEnabled Then
                    MyBase.Font = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Matches the theme's literal property names and reads the new value back from the theme
        ''' rather than from the event. Any other name, or any event while ThemeEnabled is False,
        ''' changes nothing.
        ''' </summary>
        Private Sub PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            If ThemeEnabled Then
                Select Case e.PropertyName
                    Case "TextBoxBackColor"
                        MyBase.BackColor = Config.Config.ColorTheme.TextBoxBackColor
                    Case "TextBoxForeColor"
                        MyBase.ForeColor = Config.Config.ColorTheme.TextBoxForeColor
                    Case "FocusedBackColor"
                        MyBase.FocusedBackColor = Config.Config.ColorTheme.FocusedBackColor
                    Case "TextBoxFont"
                        MyBase.Font = Config.Config.ColorTheme.TextBoxFont
                End Select
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' The handler is detached only when disposing is True, that is, on an explicit Dispose
            ' rather than during finalization.
            If disposing Then
                RemoveHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
