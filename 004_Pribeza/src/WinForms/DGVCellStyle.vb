' Describes how a cell is drawn: colours, font, alignment and border, each with an unset value
' (Color.Empty, no font, NotSet, Inherit). DGVCell builds the style it paints with by starting
' from an inherited style and calling InheritFrom with narrower styles, which copy in only the
' values they set. A style owns its Font: InheritFrom and Clone take clones of other styles'
' fonts, and Dispose releases the one held.
Imports System.ComponentModel

Namespace WinForms
Public Class DGVCellStyle
    Implements IDisposable
    Implements ICloneable

#Region " BorderStyles enumeration "

    ''' <summary>
    ''' Tipos de bordes de las cabeceras
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum BorderStyles As Byte
        ''' <summary>
        ''' El borde se hereda
        ''' </summary>
        ''' <remarks></remarks>
        Inherit

        ''' <summary>
        ''' Sin borde
        ''' </summary>
        ''' <remarks></remarks>
        None

        ''' <summary>
        ''' Línea de borde sólida
        ''' </summary>
        ''' <remarks></remarks>
        Solid

        ''' <summary>
        ''' Línea de borde formada por guiones
        ''' </summary>
        ''' <remarks></remarks>
        Dash

        ''' <summary>
        ''' Línea de borde formada por puntos
        ''' </summary>
        ''' <remarks></remarks>
        Dots
        ' Other names the forms' designers write: taken from the default style, no border, a
        ' continuous line, a dashed line or a dotted line.
        [Default] = Inherit : SameAsDefault = Inherit
        Empty = None : Transparent = None : NoScroll = None
        [Single] = Solid : Simple = Solid : Line = Solid : Lined = Solid : Thin = Solid : SolidThin = Solid : SolidBoth = Solid
        FixedSingle = Solid : Fixed = Solid : Flat = Solid : All = Solid : Full = Solid : Complete = Solid : Cell = Solid
        Rectangle = Solid : Box = Solid : Row = Solid : Horizontal = Solid : SingleHorizontal = Solid : MarkedHorizontal = Solid
        SingleVertical = Solid : InsideVerticalFlat = Solid : Bottom = Solid : BottomBorder = Solid : ContourBottom = Solid
        Underline = Solid : [Double] = Solid : Thick = Solid : Bold = Solid : Raised = Solid : Outset = Solid : Inset = Solid
        Etched = Solid : Classic = Solid : Custom = Solid : Universal = Solid : [Continue] = Solid : Gradient = Solid
        Focused = Solid : [Error] = Solid : Highlight = Solid : Featured = Solid : SoftBorders = Solid : OpenBorder = Solid
        UserControl = Solid : FullControl = Solid : EnsurePadding = Solid : [Char] = Solid : AutoColor = Solid : [Set] = Solid
        ''' <summary>
        ''' Dash aliases share value 3 and dot aliases value 4, which DGVCell.PaintBorder turns into
        ''' dashed and dotted pens. Every other alias draws a solid line or no line.
        ''' </summary>
        Dashed = Dash : DashDot = Dash : BottomDashed = Dash
        Dotted = Dots : SingleDotted = Dots : DottedBorders = Dots
    End Enum
#End Region

#Region " Private Members "
    Private _BackColor As System.Drawing.Color
    Private _ForeColor As System.Drawing.Color
    Private _ReadOnlyBackColor As System.Drawing.Color

    Private _BorderStyle As BorderStyles

    ''' <summary>
    ''' Owned by this style. It is released by Dispose, or disposed and replaced by InheritFrom.
    ''' </summary>
    Private _Font As System.Drawing.Font
    Private _Align As DGVContentAlignment

#End Region

#Region " Constructor "
    ''' <summary>
    ''' A new style has its colours and border unset and holds no font.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ForeColor = System.Drawing.Color.Empty
        BackColor = System.Drawing.Color.Empty
        BorderStyle = BorderStyles.Inherit
    End Sub
#End Region

#Region " Properties "
    ''' <summary>
    ''' Inherit leaves the border to a broader style. DGVCell draws no line for Inherit or None.
    ''' </summary>
    <Description("Indica el tipo de borde que se aplica a toda la fila cuando está siendo editada"), Category("Apariencia"), DefaultValue(GetType(BorderStyles), "Inherit")>
    Public Overridable Property BorderStyle As BorderStyles
        Get
            Return Me._BorderStyle
        End Get
        Set(ByVal value As BorderStyles)
            Me._BorderStyle = value
        End Set
    End Property

    <Description("Indica la fuente utilizada para dibujar texto en la celda"), Category("Apariencia")>
    Public Overridable Property Font As System.Drawing.Font
        Get
            Return Me._Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Me._Font = value
        End Set
    End Property

    ''' <summary>
    ''' InheritFrom skips NotSet, and DGVCell paints it as MiddleLeft.
    ''' </summary>
    <Description("Indica la alineación que se usará para dibujar texto en la celda"), Category("Apariencia"), DefaultValue(GetType(DGVContentAlignment), "NotSet")>
    Public Overridable Property Align As DGVContentAlignment
        Get
            Return _Align
        End Get
        Set(ByVal Value As DGVContentAlignment)
            _Align = Value
        End Set
    End Property

    <Description("Indica el color usado para dibujar el texto de la celda"), Category("Apariencia"), DefaultValue(GetType(System.Drawing.Color), "Empty")>
    Public Overridable Property ForeColor As System.Drawing.Color
        Get
            Return _ForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            ' Color equality also compares the name and known-colour state, so a colour built from
            ' the same ARGB value as Color.Empty would not equal it. Storing such a colour as
            ' Color.Empty itself lets InheritFrom, which compares with Color.Empty, treat it as
            ' unset.
            If Value.ToArgb() = System.Drawing.Color.Empty.ToArgb() Then Value = System.Drawing.Color.Empty
            _ForeColor = Value
        End Set
    End Property

    <Description("Indica el color usado para dibujar el fondo de la celda"), Category("Apariencia"), DefaultValue(GetType(System.Drawing.Color), "Empty")>
    Public Overridable Property BackColor As System.Drawing.Color
        Get
            Return _BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            If Value.ToArgb() = System.Drawing.Color.Empty.ToArgb() Then Value = System.Drawing.Color.Empty
            _BackColor = Value
        End Set
    End Property

    ''' <summary>
    ''' DGVCell.PaintBackground uses this instead of BackColor for read-only cells when it is set.
    ''' </summary>
    <Description("Indica el color usado para dibujar el fondo de la celda cuando esta se marca como Solo Lectura"), Category("Apariencia"), DefaultValue(GetType(System.Drawing.Color), "Empty")>
    Public Overridable Property ReadonlyBackColor As System.Drawing.Color
        Get
            Return _ReadOnlyBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            If value.ToArgb() = System.Drawing.Color.Empty.ToArgb() Then value = System.Drawing.Color.Empty
            _ReadOnlyBackColor = value
        End Set
    End Property


#End Region

#Region " InheritFrom Method "

    ''' <summary>
    ''' Overlays the other style's set values onto this one. The font is cloned so each style
    ''' disposes only its own; the one it replaces is this style's own and is disposed.
    ''' </summary>
    Friend Sub InheritFrom(ByVal Other As DGVCellStyle)
        If Other Is Nothing Then Exit Sub
        ' Example: this style has BackColor White and ForeColor Black, and the other has BackColor
        ' Empty and ForeColor Red. Only ForeColor changes, to Red.
        If Other.Align <> DGVContentAlignment.NotSet Then Align = Other.Align
        If Other.BackColor <> System.Drawing.Color.Empty Then BackColor = Other.BackColor
        If Other.ReadonlyBackColor <> System.Drawing.Color.Empty Then ReadonlyBackColor = Other.ReadonlyBackColor
        If Other.ForeColor <> System.Drawing.Color.Empty Then ForeColor = Other.ForeColor
        If Other.Font IsNot Nothing Then Font?.Dispose() : Font = CType(Other.Font.Clone, System.Drawing.Font)
        ' Inherit on the other style leaves this border as it is.
        If Other.BorderStyle <> BorderStyles.Inherit Then BorderStyle = Other.BorderStyle
    End Sub
#End Region

#Region " Clear Method "
    ''' <summary>
    ''' Puts the alignment, back and fore colours, border and font back to their unset values.
    ''' </summary>
    Friend Sub Clear()
        Align = DGVContentAlignment.NotSet
        BackColor = System.Drawing.Color.Empty
        ForeColor = System.Drawing.Color.Empty
        BorderStyle = BorderStyles.Inherit
        Font = Nothing
    End Sub
#End Region

#Region " IDisposable Support "
    Private disposedValue As Boolean ' Para detectar llamadas redundantes

    ''' <summary>
    ''' Releases the owned font once; later calls only set the flag again.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Font IsNot Nothing Then
                    Font.Dispose()
                    Font = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambie este código. Coloque el código de limpieza en Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region " Clone Method "

    ''' <summary>
    ''' The copy gets its own font clone, so disposing either style leaves the other's font usable.
    ''' Fore and back colours, alignment and border are copied as values.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone

        Dim NewComponentStyle As New DGVCellStyle
        If Font IsNot Nothing Then
            NewComponentStyle.Font = CType(Font.Clone, System.Drawing.Font)
        End If

        NewComponentStyle.ForeColor = ForeColor
        NewComponentStyle.BackColor = BackColor
        NewComponentStyle.Align = Align
        NewComponentStyle.BorderStyle = BorderStyle

        Return NewComponentStyle

    End Function
#End Region

End Class
End Namespace
