' A grid cell style that defers to the grid's theme switch. Each overridden setter writes to the
' base style only when no grid is attached or the grid's ThemeEnabled is False; otherwise the
' assignment is ignored. The getters always return the base value.
Imports Pribeza.WinForms.DGVCellStyle

Namespace BaseControls
    Public Class DGVCellStyle
        Inherits Pribeza.WinForms.DGVCellStyle
        ''' <summary>
        ''' ReadOnly, so the grid link is fixed at construction. After that, whether a setter takes
        ''' effect depends on the grid's ThemeEnabled at the moment of each write.
        ''' </summary>
        Private ReadOnly DGV As DataGridView

        ''' <summary>
        ''' The grid field is assigned last. Until then DGV is Nothing, so every assignment above
        ''' reaches the base style even for a themed grid. If Me.DGV were set first, a themed grid's
        ''' style would keep the base defaults instead of these arguments.
        ''' </summary>
        Public Sub New(ByVal DGV As DataGridView, ByVal BackColor As Color, ByVal ReadonlyBackColor As Color, ByVal ForeColor As Color, ByVal Font As Font, ByVal Align As Pribeza.WinForms.DGVContentAlignment, BorderStyle As BorderStyles)
            Me.BackColor = BackColor
            Me.ForeColor = ForeColor
            Me.ReadonlyBackColor = ReadonlyBackColor
            Me.Font = Font
            Me.Align = Align
            Me.BorderStyle = BorderStyle
            Me.DGV = DGV
        End Sub

        Public Overrides Property Align As Pribeza.WinForms.DGVContentAlignment
            Get
                Return MyBase.Align
            End Get
            Set(value As Pribeza.WinForms.DGVContentAlignment)
                ' Nothing means there is no grid to consult, which is treated the same as theming
                ' being off.
                If DGV Is Nothing OrElse Not DGV.ThemeEnabled Then
                    MyBase.Align = value
                End If
            End Set
        End Property

        Public Overrides Property BackColor As System.Drawing.Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As System.Drawing.Color)
                If DGV Is Nothing OrElse Not DGV.ThemeEnabled Then
                    MyBase.BackColor = value
                End If
            End Set
        End Property

        Public Overrides Property ReadonlyBackColor As System.Drawing.Color
            Get
                Return MyBase.ReadonlyBackColor
            End Get
            Set(value As System.Drawing.Color)
                If DGV Is Nothing OrElse Not DGV.ThemeEnabled Then
                    MyBase.ReadonlyBackColor = value
                End If
            End Set
        End Property

        Public Overrides Property BorderStyle As BorderStyles
            Get
                Return MyBase.BorderStyle
            End Get
            Set(value As BorderStyles)
                If DGV Is Nothing OrElse Not DGV.ThemeEnabled Then
                    MyBase.BorderStyle = value
                End If
            End Set
        End Property

        Public Overrides Property Font As Font
            Get
                Return MyBase.Font
            End Get
            Set(value As Font)
                If DGV Is Nothing OrElse Not DGV.ThemeEnabled Then
                    MyBase.Font = value
                End If
            End Set
        End Property

        Public Overrides Property ForeColor As System.Drawing.Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(value As System.Drawing.Color)
                If DGV Is Nothing OrElse Not DGV.ThemeEnabled Then
                    MyBase.ForeColor = value
                End If
            End Set
        End Property
    End Class

End Namespace
