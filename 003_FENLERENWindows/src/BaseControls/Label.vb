' A themed label that takes its border, colours, alignment and font from the shared theme's label
' settings and keeps them current. The constructor writes the theme values through MyBase, so its
' own guarded setters do not block them, and then subscribes to the theme's PropertyChanged.
' Dispose unsubscribes. While ThemeEnabled is True, outside writes to those five properties are
' dropped and only theme events change them.
Imports System.ComponentModel
Imports FENLEREN.Windows.Config

Namespace BaseControls
    Public Class Label
        Inherits Pribeza.WinForms.Label

        Private _ThemeEnabled As Boolean

        Public Sub New()
            _ThemeEnabled = True
            MyBase.BorderStyle = Config.Config.ColorTheme.LabelBorderStyle
            MyBase.ForeColor = Config.Config.ColorTheme.LabelForeColor
            MyBase.TextAlign = Config.Config.ColorTheme.LabelTextAlign
            MyBase.BackColor = Config.Config.ColorTheme.LabelBackColor
            MyBase.Font = Config.Config.ColorTheme.LabelFont
            ' The theme keeps this handler, and with it this label, until Dispose detaches it.
            AddHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
        End Sub

        ''' <summary>
        ''' The flag is checked at each write and each theme event. Changing it neither reverts the
        ''' current appearance nor pulls the current theme values.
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
                ' A write made while ThemeEnabled is True is discarded, not deferred, so turning
                ' the flag off later does not bring it back.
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

        Public Overrides Property TextAlign As System.Drawing.ContentAlignment
            Get
                Return MyBase.TextAlign
            End Get
            Set(value As System.Drawing.ContentAlignment)
                If Not ThemeEnabled Then
                    MyBase.TextAlign = value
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

        Public Overrides Property BorderStyle As System.Windows.Forms.BorderStyle
            Get
                Return MyBase.BorderStyle
            End Get
            Set(value As System.Windows.Forms.BorderStyle)
                If Not ThemeEnabled Then
                    MyBase.BorderStyle = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' For example, setting the theme's LabelForeColor to Color.Red raises "LabelForeColor",
        ''' and every themed label copies red into its base ForeColor. A label with ThemeEnabled
        ''' False keeps its own colour, and the grid-title names match no case here.
        ''' </summary>
        Private Sub PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            If ThemeEnabled Then
                Select Case e.PropertyName
                    Case "LabelBackColor"
                        MyBase.BackColor = Config.Config.ColorTheme.LabelBackColor
                    Case "LabelForeColor"
                        MyBase.ForeColor = Config.Config.ColorTheme.LabelForeColor
                    Case "LabelTextAlign"
                        MyBase.TextAlign = Config.Config.ColorTheme.LabelTextAlign
                    Case "LabelBorderStyle"
                        MyBase.BorderStyle = Config.Config.ColorTheme.LabelBorderStyle
                    Case "LabelFont"
                        MyBase.Font = Config.Config.ColorTheme.LabelFont
                End Select
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' Detaching only when disposing is True ties removal to an explicit Dispose, not to
            ' finalization.
            If disposing Then
                RemoveHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
