' Subclasses the header window of the ListView to show per-column tooltips once the mouse rests on
' a header. Each mouse move restarts the hover timer when the pointer is over a column with
' tooltip text, and the timer tick shows that text if the pointer has not moved since. Header
' layout messages record HorizontalOffset, the left edge of the header rectangle, which converts
' between list-view and header coordinates. Dispose releases the timer and the tooltip.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Pribeza.NativeMethods.NativeMethods
Namespace WinForms
Friend Class ListViewHeaderControl
    Inherits NativeWindow
    Implements IDisposable

    ''' <summary>
    ''' Left edge from the last HDM_LAYOUT rectangle; it is subtracted from list-view coordinates
    ''' before they are compared with header positions.
    ''' </summary>
    Private HorizontalOffset As Int32 = 0
    ''' <summary>
    ''' Column whose tooltip is pending or shown; -1 for none.
    ''' </summary>
    Private HoverColumn As Int32 = -1
    Private LastLocation As System.Drawing.Point
    Friend TT As New ToolTip
    Private WithEvents Reloj As Timer

    Private ListView As ListView
    Public Sub New(ByVal ListView As ListView)
        MyBase.New()
        ' AssignHandle routes the header's window messages through WndProc below.
        Dim HeaderHandle As IntPtr = GetHeaderControl(ListView)
        AssignHandle(HeaderHandle)
        Me.ListView = ListView
        ' The wait before showing equals the system mouse-hover time.
        Me.Reloj = New Timer With {.Interval = SystemInformation.MouseHoverTime, .Enabled = False}
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case &H200 ' WM_MOUSEMOVE
                Dim Position As System.Drawing.Point = GetPoint(m.LParam)
                ' Moves to the same point are ignored, so repeated WM_MOUSEMOVE messages do not
                ' restart the wait.
                If Not Position.Equals(Me.LastLocation) Then
                    Me.LastLocation = Position
                    Me.Reloj.Stop()
                    If Me.HoverColumn >= 0 Then
                        Me.TT.Hide(ListView)
                        Me.HoverColumn = -1
                    End If
                    ' While a button is held, for example when resizing a column, no tooltip is
                    ' armed.
                    If GetButtons(m.WParam) = MouseButtons.None Then
                        Dim column As Int32 = Me.GetHoverColumnHeader(Position)
                        If column >= 0 Then
                            If Not String.IsNullOrEmpty(ListView.HeaderToolTip(column)) Then
                                Me.HoverColumn = column
                                Me.Reloj.Start()
                            End If
                        End If
                    End If
                End If
            Case &H1205 ' HDM_LAYOUT
                Dim hdl As HDLAYOUT = CType(Marshal.PtrToStructure(m.LParam, GetType(HDLAYOUT)), HDLAYOUT)
                Dim rc As RECT = CType(Marshal.PtrToStructure(hdl.prc, GetType(RECT)), RECT)
                Me.HorizontalOffset = rc.left
        End Select
        ' Base processing always runs, so the header still lays out and handles the mouse
        ' normally.
        MyBase.WndProc(m)
    End Sub

    Private Sub Reloj_Tick(sender As Object, e As EventArgs) Handles Reloj.Tick
        Me.Reloj.Stop()
        If Me.HoverColumn >= 0 Then
            Dim Position As System.Drawing.Point = Me.ListView.PointToClient(Control.MousePosition)
            Position.X = Position.X - HorizontalOffset
            ' Shows the text only if the pointer is still where the last move left it; the tooltip
            ' appears 20 pixels below the pointer and stays for 5000 ms.
            If Position.Equals(Me.LastLocation) Then
                Me.TT.Show(ListView.HeaderToolTip(HoverColumn), ListView, (Position.X + HorizontalOffset), Position.Y + 20, 5000)
            End If
        End If
    End Sub
    Private Function GetHoverColumnHeader(ByVal Location As System.Drawing.Point) As Int32
        ' Example: with column widths 100 and 80, X = 150 passes the first edge at 100 and stops
        ' at 180, returning 1; X = 200 lies past every column and returns -1.
        If Location.Y > ListView.GetHeaderHeight OrElse Location.Y < 0 OrElse Location.X < 0 Then
            Return -1
        End If

        Dim w As Int32 = 0
        For i As Int32 = 0 To ListView.Columns.Count - 1
            w += ListView.Columns(i).Width
            If Location.X <= w Then
                Return i
            End If
        Next
        Return -1
    End Function

    Private Shared Function GetPoint(ByVal lParam As System.IntPtr) As System.Drawing.Point
        ' Point(Int32) takes X from the low 16 bits and Y from the high 16 bits of the message
        ' parameter.
        Return New System.Drawing.Point(GetInt(lParam))
    End Function

    Private Shared Function GetButtons(ByVal wParam As System.IntPtr) As System.Windows.Forms.MouseButtons
        Dim m As System.Windows.Forms.MouseButtons = System.Windows.Forms.MouseButtons.None
        Dim n As Int32 = GetInt(wParam)
        ' Bits 1 and 2 are the MK_LBUTTON and MK_RBUTTON flags of the mouse-message wParam; other
        ' buttons are not reported.
        If (n And 1) <> 0 Then m = m Or System.Windows.Forms.MouseButtons.Left
        If (n And 2) <> 0 Then m = m Or System.Windows.Forms.MouseButtons.Right
        Return m
    End Function

    Private Shared Function GetInt(ByVal ptr As System.IntPtr) As Int32
        If (IntPtr.Size = 4) Then
            Return ptr.ToInt32()
        End If
        Dim a As Long = ptr.ToInt64
        If (a > &H7FFFFFFFL) Then
            ' Folds a 64-bit value above Int32.MaxValue back to its 32-bit signed reading:
            ' &H80000000 becomes -2147483648 and &HFFFFFFFF becomes -1.
            a = (-2147483648L + ((a - &H7FFFFFFFL) - 1))
        End If
        Return CInt(a)
    End Function
#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Reloj IsNot Nothing Then
                    Reloj.Dispose()
                    Reloj = Nothing
                End If
                If TT IsNot Nothing Then
                    TT.Dispose()
                    TT = Nothing
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub

#End Region
End Class
End Namespace
