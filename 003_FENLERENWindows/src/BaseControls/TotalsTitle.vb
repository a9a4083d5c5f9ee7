' A totals title label whose border, colours and alignment are fixed in the constructor and whose
' font is the theme's grid-title font as it stands at construction. Like the other themed labels,
' it writes its initial values through MyBase, subscribes to the theme's PropertyChanged and
' unsubscribes in Dispose. While ThemeEnabled is True, it ignores outside writes to border,
' colours, alignment and font.
Imports System.ComponentModel
Imports FENLEREN.Windows.Config

Namespace BaseControls
    Public Class TotalsTitle
        Inherits Pribeza.WinForms.Label

        Private _ThemeEnabled As Boolean

        Public Sub New()
            _ThemeEnabled = True
            ' These four values are literals rather than theme settings, so only the font below
            ' comes from the theme.
            MyBase.BorderStyle = BorderStyle.FixedSingle
            MyBase.ForeColor = Color.Navy
            MyBase.TextAlign = ContentAlignment.MiddleLeft
            MyBase.BackColor = Color.LightBlue
            ' Takes the theme's current grid-title font object at this moment.
            MyBase.Font = Config.Config.ColorTheme.DgvTitleFont
            ' The subscription makes the shared theme reference this label until Dispose removes
            ' the handler.
            AddHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
        End Sub

        ''' <summary>
        ''' Switching the flag only gates later writes; the constructor's values stay in place
        ''' either way.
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
                ' Dropped while themed, so designer or code assignments take effect only after
                ' ThemeEnabled has been set to False.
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

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' The handler is removed only on an explicit Dispose, before the base control is
            ' disposed.
            If disposing Then
                RemoveHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
            End If
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Receives every theme change. The listed names are the grid-title settings, and nothing
        ''' is examined while ThemeEnabled is False.
        ''' </summary>
        Private Sub PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            If ThemeEnabled Then
                Select Case e.PropertyName
                    Case "DgvTitleBackColor"
                    Case "DgvTitleForeColor"
                    Case "DgvTitleTextAlign"
                    Case "DgvTitleBorderStyle"
                    Case "DgvTitleFont"
                End Select
            End If
        End Sub
    End Class

End Namespace
