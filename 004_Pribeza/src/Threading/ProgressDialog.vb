Namespace Threading
    Public Class ProgressDialog
        Public Shared ReadOnly Property IsActive As Boolean
            Get
                Return Count > 0
            End Get
        End Property
        Private Shared Count As Integer = 0

        Private ReadOnly Funcion As DoWork
        Private ReadOnly Parent As IWin32Window = Nothing
        Private Params As ProgressArguments
        Private DLG As DlgProgress

        Public Sub New([Function] As DoWork)
            Funcion = [Function]
        End Sub
        Public Sub New([Function] As DoWork, Parent As IWin32Window)
            Funcion = [Function]
            Me.Parent = Parent
        End Sub
        Public Delegate Sub DoWork(Parameters As Object, PA As ProgressArguments)
        ''' <summary>
        ''' Runs Funcion on another thread through the delegate's BeginInvoke and blocks in the
        ''' modal dialog until the completion callback closes it. Returns whatever the work stored
        ''' in PA.Result.
        ''' </summary>
        Public Function Start(Title As String, ShowCancel As Boolean, Parameters As Object) As Object
            If DLG IsNot Nothing Then Throw New Exception("La función ya ha sido iniciada!!")
            Dim Resultado As Object
            Try
                Count += 1
                DLG = New DlgProgress
                DLG.Text = Title
                DLG.Cancel_Button.Visible = ShowCancel
                Params = New ProgressArguments(DLG)
                ' The dialog and arguments must exist before the work starts, because the work
                ' writes to the dialog and the callback closes it.
                ' Mono ran a quick work's callback before ShowDialog made the handle, so it disposed the dialog on the worker
                ' thread; with the handle made first, the callback always closes it through Invoke once it is shown.
                Dim Ventana As IntPtr = DLG.Handle
                Dim Ar As IAsyncResult = Funcion.BeginInvoke(Parameters, Params, AddressOf EndFunction, Nothing)
                DLG.ShowDialog(Parent)
                ' EndInvoke rethrows here any exception raised by the work, after the dialog has
                ' closed.
                Funcion.EndInvoke(Ar)
                Resultado = Params.Result
                Params.Dispose()
            Finally
                ' Count is shared, so IsActive stays True while any Start call is still running.
                Count -= 1
            End Try
            Return Resultado
        End Function
        Private Sub EndFunction(Ar As IAsyncResult)
            CloseDialog()
        End Sub
        Private Delegate Sub DlgCloseCallBack()
        Private Sub CloseDialog()
            If DLG Is Nothing Then Exit Sub
            ' The completion callback runs on the worker thread, so closing is passed to the
            ' dialog's thread through Invoke.
            If DLG.InvokeRequired Then
                Dim C As New DlgCloseCallBack(AddressOf CloseDialog)
                DLG.Invoke(C)
                Exit Sub
            End If
            DLG.Close()
            DLG.Dispose()
            DLG = Nothing
        End Sub

    End Class
End Namespace
