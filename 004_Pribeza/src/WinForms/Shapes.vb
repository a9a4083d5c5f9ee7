Option Strict On
Option Explicit On
Option Infer Off
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms


Namespace WinForms
    ''' <summary>
    ''' Non-selectable control that paints either a 3D border around its bounds or a single
    ''' horizontal or vertical 3D line, using system colours so it follows the current theme.
    ''' </summary>
    Public Class Shapes
        Inherits Control

        ''' <summary>
        ''' The DefaultValue on Shape names the member "Rectangle" as text, so renaming that member
        ''' breaks the designer default.
        ''' </summary>
        Enum ShapesEnum As Byte
            [Rectangle] = 0
            [HorizontalLine] = 1
            [VerticalLine] = 2
            [Ellipse] = 3
        End Enum

        ''' <summary>
        ''' Indica el tipo de forma que dibujará el control
        ''' </summary>
        Private Property _Shape As ShapesEnum = ShapesEnum.Rectangle

        ''' <summary>
        ''' Must stay equal to the DefaultValue("Bump") on BorderStyle, or the designer will
        ''' serialize or reset the property wrongly.
        ''' </summary>
        Private Property _BorderStyle As Border3DStyle = Border3DStyle.Bump

        Public Sub New()
            ' The control never takes focus, so it is skipped when tabbing.
            SetStyle(ControlStyles.Selectable, False)
            ' Lets BackColor be set to Transparent without an exception.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            ' Every line position depends on Width and Height, so the whole surface is repainted
            ' on resize, not just the newly exposed strip.
            MyBase.ResizeRedraw = True
        End Sub

        ''' <summary>
        ''' Event handler for painting the control.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' Both draw methods exit early for shapes they do not handle, so at most one of them
            ' paints after the clear.
            If BackColor.A = 255 Then e.Graphics.Clear(BackColor)
            DrawRectangles(e.Graphics)
            DrawLines(e.Graphics)
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        ''' Draws horizontal or vertical line on the control surface.
        ''' </summary>
        Private Sub DrawLines(ByVal G As Graphics)
            ' These hold shared SystemPens instances, which must never be disposed or modified.
            Dim LightPen As Pen = Nothing
            Dim DarkPen As Pen = Nothing
            Dim MiddlePen As Pen = Nothing
            ' Each style picks a two-pen ridge; styles that also set MiddlePen get a third line.
            Select Case BorderStyle
                Case Border3DStyle.Flat
                    LightPen = SystemPens.ControlLight
                    DarkPen = SystemPens.ControlDark
                Case Border3DStyle.Etched
                    LightPen = SystemPens.ControlLightLight
                    DarkPen = SystemPens.ControlDark
                Case Border3DStyle.Bump
                    LightPen = SystemPens.ControlDarkDark
                    DarkPen = SystemPens.ControlLight
                Case Border3DStyle.Sunken
                    LightPen = SystemPens.ControlLightLight
                    DarkPen = SystemPens.ControlLight
                    MiddlePen = SystemPens.ControlDark
                Case Border3DStyle.SunkenInner
                    DarkPen = SystemPens.ControlLight
                    LightPen = SystemPens.ControlLightLight
                    MiddlePen = SystemPens.ControlDark
                Case Border3DStyle.SunkenOuter
                    MiddlePen = SystemPens.ControlDark
                    LightPen = SystemPens.ControlLightLight
                    DarkPen = SystemPens.ControlLight
                Case Border3DStyle.Raised
                    LightPen = SystemPens.ControlLight
                    DarkPen = SystemPens.ControlDark
                    MiddlePen = SystemPens.ControlDarkDark
                Case Border3DStyle.RaisedInner
                    LightPen = SystemPens.ControlLight
                    MiddlePen = SystemPens.ControlDarkDark
                    DarkPen = SystemPens.ControlDark
                Case Border3DStyle.RaisedOuter
                    MiddlePen = SystemPens.ControlDarkDark
                    DarkPen = SystemPens.ControlDark
                    LightPen = SystemPens.ControlLight
                ' Border3DStyle.Adjust and any undefined value draw nothing.
                Case Else
                    Exit Sub
            End Select
            If Shape = ShapesEnum.HorizontalLine Then
                ' The line sits just above the middle: Height 10 gives rows 4 and 5 (and 6 with
                ' MiddlePen); Height 7 gives rows 2, 3 and 4.
                Dim Row As Integer = CInt(System.Math.Floor(Height / 2) - 1)
                G.DrawLine(LightPen, 0, Row, Width, Row)
                G.DrawLine(DarkPen, 0, Row + 1, Width, Row + 1)
                If MiddlePen IsNot Nothing Then
                    G.DrawLine(MiddlePen, 0, Row + 2, Width, Row + 2)
                End If
            ElseIf Not Shape = ShapesEnum.VerticalLine Then
                Exit Sub
            Else
                ' Same centring as the horizontal case: Width 10 gives columns 4, 5 and 6.
                Dim Column As Integer = CInt(System.Math.Floor(Width / 2) - 1)
                G.DrawLine(LightPen, Column, 0, Column, Height)
                G.DrawLine(DarkPen, Column + 1, 0, Column + 1, Height)
                If MiddlePen IsNot Nothing Then
                    G.DrawLine(MiddlePen, Column + 2, 0, Column + 2, Height)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Draws Rectangle on the control surface.
        ''' </summary>
        Private Sub DrawRectangles(ByVal G As Graphics)

            ' Line shapes are painted by DrawLines.
            If Shape <> ShapesEnum.Rectangle Then Exit Sub

            ' Border3DStyle.Adjust matches no case and draws no border.
            Select Case BorderStyle
                Case Border3DStyle.Flat
                    Dim LightPen As Pen = SystemPens.ControlLight
                    Dim DarkPen As Pen = SystemPens.ControlDark
                    ' DrawRectangle covers Width+1 pixels, so Width-1 keeps the right and bottom
                    ' edges inside the surface; Rct2 is the same frame one pixel further in.
                    Dim Rct1 As New Rectangle(0, 0, Width - 1, Height - 1)
                    Dim Rct2 As New Rectangle(1, 1, Width - 3, Height - 3)
                    G.DrawRectangle(DarkPen, Rct1)
                    G.DrawRectangle(LightPen, Rct2)
                Case Border3DStyle.Etched
                    Dim LightPen As Pen = SystemPens.ControlLightLight
                    Dim DarkPen As Pen = SystemPens.ControlDark
                    Dim R As New Rectangle(0, 0, Width - 1, Height - 1)
                    G.DrawRectangle(DarkPen, R)
                    G.DrawLine(LightPen, 1, 1, Width - 2, 1)
                    G.DrawLine(LightPen, 1, 1, 1, Height - 2)
                Case Border3DStyle.Bump
                    Dim LightPen As Pen = SystemPens.ControlLight
                    Dim DarkPen As Pen = SystemPens.ControlDarkDark
                    ' Outer top and left edges are light and outer bottom and right are dark, with
                    ' the inner edges reversed. Later lines overwrite the corners, so the drawing
                    ' order matters.
                    G.DrawLine(LightPen, 0, 0, Width, 0)
                    G.DrawLine(DarkPen, 1, 1, Width - 1, 1)
                    G.DrawLine(LightPen, 0, 0, 0, Height)
                    G.DrawLine(DarkPen, 1, 1, 1, Height)
                    G.DrawLine(DarkPen, 0, Height - 1, Width, Height - 1)
                    G.DrawLine(LightPen, 1, Height - 2, Width - 1, Height - 2)
                    G.DrawLine(DarkPen, Width - 1, 0, Width - 1, Height)
                    G.DrawLine(LightPen, Width - 2, 1, Width - 2, Height - 2)
                Case Border3DStyle.Sunken,
                     Border3DStyle.SunkenInner,
                     Border3DStyle.SunkenOuter
                    Dim LightPen As Pen = SystemPens.ControlLight
                    Dim DarkPen As Pen = SystemPens.ControlDark
                    Dim MiddlePen As Pen = SystemPens.ControlDarkDark
                    ' Inner and Outer use the darkest pen for the outer top and left edges. Plain
                    ' Sunken keeps ControlDark there and adds a ControlDarkDark line inside it.
                    If BorderStyle <> Border3DStyle.Sunken Then DarkPen = SystemPens.ControlDarkDark
                    G.DrawLine(DarkPen, 0, 0, Width, 0)
                    G.DrawLine(DarkPen, 0, 0, 0, Height)
                    ' SunkenOuter draws only the dark top and left edges.
                    If BorderStyle = Border3DStyle.SunkenOuter Then
                        Exit Sub
                    ElseIf BorderStyle = Border3DStyle.Sunken Then
                        G.DrawLine(MiddlePen, 1, 1, Width - 1, 1)
                        G.DrawLine(MiddlePen, 1, 1, 1, Height)
                    End If
                    ' Light bottom and right edges complete the sunken look for Sunken and
                    ' SunkenInner.
                    G.DrawLine(LightPen, 1, Height - 1, Width, Height - 1)
                    G.DrawLine(LightPen, Width - 1, 1, Width - 1, Height)
                Case Border3DStyle.Raised,
                     Border3DStyle.RaisedInner,
                     Border3DStyle.RaisedOuter
                    Dim LightPen As Pen = SystemPens.ControlLight
                    Dim DarkPen As Pen = SystemPens.ControlDark
                    Dim MiddlePen As Pen = SystemPens.ControlDarkDark
                    ' RaisedInner uses a lighter pair so it reads as a softer bevel than Raised
                    ' and RaisedOuter.
                    If BorderStyle = Border3DStyle.RaisedInner Then
                        LightPen = SystemPens.ControlLightLight
                        MiddlePen = SystemPens.ControlDark
                    End If
                    G.DrawLine(LightPen, 0, 0, Width, 0)
                    G.DrawLine(LightPen, 0, 0, 0, Height)
                    G.DrawLine(MiddlePen, 0, Height - 1, Width, Height - 1)
                    G.DrawLine(MiddlePen, Width - 1, 0, Width - 1, Height)
                    ' Only Raised gets the second, inner shadow on the bottom and right.
                    If BorderStyle = Border3DStyle.Raised Then
                        G.DrawLine(DarkPen, 1, Height - 2, Width - 2, Height - 2)
                        G.DrawLine(DarkPen, Width - 2, 1, Width - 2, Height - 2)
                    End If
            End Select
        End Sub

        ''' <summary>
        ''' Indica el tipo de forma que dibujará el control
        ''' </summary>
        <DefaultValue(GetType(ShapesEnum), "Rectangle")>
        <Description("Indica el tipo de forma que dibujará el control")>
        <Category("Apariencia")>
        Public Property Shape As ShapesEnum
            Get
                Return _Shape
            End Get
            Set(Value As ShapesEnum)
                _Shape = Value
                ' Invalidate so a change, including one made in the designer, repaints at once.
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Indica el tipo de forma que dibujará el control
        ''' </summary>
        <DefaultValue(GetType(Border3DStyle), "Bump")>
        <Description("Indica el tipo de forma que dibujará el control")>
        <Category("Apariencia")>
        Public Property BorderStyle As Border3DStyle
            Get
                Return _BorderStyle
            End Get
            Set(Value As Border3DStyle)
                _BorderStyle = Value
                Invalidate()
            End Set
        End Property

#Region " Ignored Properties "
        ''' <summary>
        ''' Gets or sets a value indicating whether the control's elements are aligned to support
        ''' locales using right-to-left fonts.
        ''' </summary>
        ''' <returns>One of the values of RightToLeft. The default is RightToLeft. No
        ''' </returns>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Public Overrides Property RightToLeft As Global.System.Windows.Forms.RightToLeft
            Get
                Return MyBase.RightToLeft
            End Get
            Set(Value As Global.System.Windows.Forms.RightToLeft)
                ' Any assignment throws; the getter still reports the inherited value.
                Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the IME (Input Method Editor) mode of the control.
        ''' [Note    This member represents the ImeMode property exposed by most Windows controls]
        ''' </summary>
        ''' <returns>One of the ImeMode values. The default is ImeMode.Inherit No
        ''' </returns>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Protected Overrides Property ImeModeBase As Global.System.Windows.Forms.ImeMode
            Get
                Return MyBase.ImeModeBase
            End Get
            Set(Value As Global.System.Windows.Forms.ImeMode)
                Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the font of the text displayed by the control.
        ''' [Note    Changing of font in this class is not supported]
        ''' </summary>
        ''' <returns>The Font to apply to the text displayed by the control. The default
        ''' is the value of the DefaultFont property. No </returns>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Public Overrides Property Font As Font
            Get
                ' Unlike the other hidden properties, assigning Font is silently ignored instead
                ' of throwing.
                Return MyBase.Font
            End Get
            Set(Value As Font)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the foreground color of the control.
        ''' [Note    Changing foregound color is not supported]
        ''' </summary>
        ''' <returns>The foreground Color of the control. The default is the value of
        ''' the ForeColor property of the control's parent. No
        ''' </returns>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Public Overrides Property ForeColor As Color
            Get
                ' Always reports Color.Empty, whatever the parent's ForeColor is.
                Return Color.Empty
            End Get
            Set(Value As Color)
                Throw New NotSupportedException()
            End Set
        End Property


        ''' <summary>
        ''' Gets or sets the shortcut menu associated with the control.
        ''' [Note    Changing of shortcut menu in this class is not supported]
        ''' </summary>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Public Overrides Property ContextMenuStrip As ContextMenuStrip
            Get
                ' Always Nothing, so no shortcut menu is ever shown for this control.
                Return Nothing
            End Get
            Set(value As ContextMenuStrip)
                Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the text associated with this control.
        ''' [Note    The Text property is not meaningful for this control]
        ''' </summary>
        ''' <returns>The text associated with this control.</returns>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Public Overrides Property Text As String
            Get
                Return String.Empty
            End Get
            Set(value As String)
                Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets a value indicating whether the control can accept data that the
        ''' user drags onto it.
        ''' [Note    Property not supported]
        ''' </summary>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Public Overrides Property AllowDrop As Boolean
            Get
                ' Always False, so the control never takes part in drag and drop.
                Return False
            End Get
            Set(Value As Boolean)
                Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the background image layout as defined in the ImageLayout enumeration.
        ''' [Note    Property intentionally supressed!]
        ''' </summary>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Public Overrides Property BackgroundImageLayout As ImageLayout
            Get
                Return ImageLayout.None
            End Get
            Set(Value As ImageLayout)
                Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the background image displayed in the control.
        ''' [Note    Property intentionally removed from designer]
        ''' </summary>
        ''' <returns>An Image that represents the image to display in the background of the control.
        ''' </returns>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Public Overrides Property BackgroundImage As Image
            Get
                Return Nothing
            End Get
            Set(value As Image)
                Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets a value indicating whether the user can give the focus to this control
        ''' using the TAB key.
        ''' [Note    The TabStop property is not meaningful for this control]
        ''' </summary>
        ''' <returns>true if the user can give the focus to the control using the TAB
        ''' key; otherwise, false. The default is false. </returns>
        <Browsable(False)>
        <EditorBrowsable(EditorBrowsableState.Always)>
        <[ReadOnly](True)>
        Public Shadows Property TabStop As Boolean
            Get
                ' Shadows, not Overrides: code holding this control as a Control reference reaches
                ' the base TabStop, not this property.
                Return False
            End Get
            Set(value As Boolean)
                Throw New NotSupportedException()
            End Set
        End Property

        ''' <summary>
        ''' Overides the TabStopChanged event.
        ''' [Note    The TabStopChanged event is over written]
        ''' </summary>
        Protected Overrides Sub OnTabStopChanged(e As EventArgs)
            MyBase.TabStop = False
            MyBase.OnTabStopChanged(e)
        End Sub
#End Region

    End Class
End Namespace
