' Turns Windows clipboard-change notifications into a component event. One InternalMonitor window
' is shared by every ClipboardMonitor instance. That window joins the clipboard viewer chain when
' it is created, raises its own ClipboardChanged on each WM_DRAWCLIPBOARD and passes chain
' messages on to the next viewer. Each ClipboardMonitor subscribes to the shared window when it is
' constructed, re-raises the event with itself as sender, and unsubscribes when it is disposed.
Imports System.Runtime.InteropServices

Namespace WinForms

    <System.ComponentModel.DefaultEvent("ClipboardChanged")>
    <System.Drawing.ToolboxBitmap("Pribeza.Clipboard.png")>
    Public Class ClipboardMonitor
        Inherits System.ComponentModel.Component

        Public Event ClipboardChanged(ByVal sender As Object, ByVal e As EventArgs)

        ''' <summary>
        ''' Shared across all instances, so only one window sits in the viewer chain however many
        ''' components exist; disposing a ClipboardMonitor removes its handler but leaves this
        ''' window alive.
        ''' </summary>
        Private Shared Monitor As InternalMonitor

        Sub New()
            ' A new window is made only when none exists yet or the previous one has been
            ' disposed; otherwise the new component attaches to the existing window.
            If Monitor Is Nothing OrElse Monitor.IsDisposed Then
                Monitor = New InternalMonitor()
            End If

            AddHandler Monitor.ClipboardChanged, AddressOf MonitorClipBoardChanged
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                RemoveHandler Monitor.ClipboardChanged, AddressOf MonitorClipBoardChanged
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub MonitorClipBoardChanged(sender As Object, e As EventArgs)
            RaiseEvent ClipboardChanged(Me, e)
        End Sub

        Private NotInheritable Class InternalMonitor
            Inherits Control

            Public Event ClipboardChanged(ByVal sender As Object, ByVal e As EventArgs)

            <DllImport("User32.dll")>
            Protected Shared Function SetClipboardViewer(ByVal hWndNewViewer As Integer) As Integer
            End Function

            <DllImport("User32.dll", CharSet:=CharSet.Auto)>
            Public Shared Function ChangeClipboardChain(ByVal hWndRemove As IntPtr, ByVal hWndNewNext As IntPtr) As Boolean
            End Function

            <DllImport("user32.dll", CharSet:=CharSet.Auto)>
            Public Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
            End Function

            ''' <summary>
            ''' Handle of the viewer that follows this window in the chain; chain messages are
            ''' forwarded to it so later viewers keep getting notified.
            ''' </summary>
            Private nextClipboardViewer As IntPtr = IntPtr.Zero

            Private Const WM_DRAWCLIPBOARD As Integer = 776
            Private Const WM_CHANGECBCHAIN As Integer = 781

            Public Sub New()
                ' Reading Handle creates the window, and registering returns the viewer that was
                ' previously first in the chain, which becomes this window's successor.
                Me.nextClipboardViewer = SetClipboardViewer(Me.Handle)
            End Sub

            Protected Overrides Sub Dispose(ByVal disposing As Boolean)
                If disposing Then
                    If Me.IsHandleCreated Then
                        ' Unlinks this window and splices its successor into its place, so the
                        ' chain stays connected after the window goes away.
                        ChangeClipboardChain(Me.Handle, nextClipboardViewer)
                        nextClipboardViewer = IntPtr.Zero
                    End If
                End If
                MyBase.Dispose(disposing)
            End Sub

            Protected Overrides Sub WndProc(ByRef m As Message)
                Select Case m.Msg
                    Case WM_DRAWCLIPBOARD
                        RaiseEvent ClipboardChanged(Me, EventArgs.Empty)
                        ' Forwarded after raising the event so later viewers in the chain are also
                        ' told of the change.
                        SendMessage(nextClipboardViewer, m.Msg, m.WParam, m.LParam)
                        Exit Select
                    Case WM_CHANGECBCHAIN
                        ' WParam is the window leaving the chain and LParam is its successor; if
                        ' the leaving window is our direct successor we adopt its successor,
                        ' otherwise the message travels on down the chain.
                        If m.WParam = nextClipboardViewer Then
                            nextClipboardViewer = m.LParam
                        Else
                            SendMessage(nextClipboardViewer, m.Msg, m.WParam, m.LParam)
                        End If
                        Exit Select
                    Case Else
                        MyBase.WndProc(m)
                        Exit Select
                End Select
            End Sub
        End Class

    End Class

End Namespace
