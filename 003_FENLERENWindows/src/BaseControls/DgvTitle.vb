' A title label for grids that takes its border, colours, alignment and font from the shared
' theme's grid-title settings and follows later changes to them. Construction writes through
' MyBase to bypass the guarded setters, then subscribes to the theme's PropertyChanged. The
' handler copies the named setting into the base label while ThemeEnabled is True, and Dispose
' unsubscribes. While ThemeEnabled is True, every outside write to these five properties is
' ignored.
Imports System.ComponentModel
Imports FENLEREN.Windows.Config

Namespace BaseControls
    Public Class DgvTitle
        Inherits Pribeza.WinForms.Label

        Private _ThemeEnabled As Boolean

        Public Sub New()
            _ThemeEnabled = True
            MyBase.BorderStyle = Config.Config.ColorTheme.DgvTitleBorderStyle
            MyBase.ForeColor = Config.Config.ColorTheme.DgvTitleForeColor
            MyBase.TextAlign = Config.Config.ColorTheme.DgvTitleTextAlign
            MyBase.BackColor = Config.Config.ColorTheme.DgvTitleBackColor
            MyBase.Font = Config.Config.ColorTheme.DgvTitleFont
            ' Subscribing makes the shared theme hold a reference to this label until Dispose
            ' removes the handler.
            AddHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
        End Sub

        ''' <summary>
        ''' Toggling this flag does not restore or reapply anything; it only gates later writes and
        ''' theme events. The DefaultValue matches the constructor's True, so the designer records
        ''' the flag only when it is turned off.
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
                ' Ignored while themed, so a BackColor set in the designer or in code has no
                ' effect unless ThemeEnabled was already False.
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
        ''' The cases are the literal names raised by the theme's grid-title setters, and each reads
        ''' the current value back from the theme. Names from the other settings, such as
        ''' "LabelFont", match no case and leave this title unchanged.
        ''' </summary>
        Private Sub PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            If ThemeEnabled Then
                Select Case e.PropertyName
                    Case "DgvTitleBackColor"
                        MyBase.BackColor = Config.Config.ColorTheme.DgvTitleBackColor
                    Case "DgvTitleForeColor"
                        MyBase.ForeColor = Config.Config.ColorTheme.DgvTitleForeColor
                    Case "DgvTitleTextAlign"
                        MyBase.TextAlign = Config.Config.ColorTheme.DgvTitleTextAlign
                    Case "DgvTitleBorderStyle"
                        MyBase.BorderStyle = Config.Config.ColorTheme.DgvTitleBorderStyle
                    Case "DgvTitleFont"
                        MyBase.Font = Config.Config.ColorTheme.DgvTitleFont
                End Select
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' The handler is removed only on an explicit Dispose, not during finalization.
            If disposing Then
                RemoveHandler Config.Config.ColorTheme.PropertyChanged, AddressOf PropertyChanged
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
