' Gives running work a way to report to its progress dialog and to check whether cancel was
' pressed, plus a Result slot that the caller reads back afterwards. Each Update method uses
' Invoke to move itself onto the dialog's thread when called from another thread. On the dialog's
' thread it sets the control and pumps messages so the change is painted.
Namespace Threading
    Public Class ProgressArguments
        Private DLG As DlgProgress
        Public ReadOnly Property CancelPending As Boolean
            Get
                Return DLG.CancelPending
            End Get
        End Property
        Public Property Result As Object = Nothing
        Friend Sub New(Dialog As DlgProgress)
            DLG = Dialog
        End Sub
        Friend Sub Dispose()
            MyBase.Finalize()
        End Sub

        Private Delegate Sub UpdateTitleCallBack(Title As String)
        Public Sub UpdateTitle(Title As String)
            If DLG.InvokeRequired Then
                Dim C As New UpdateTitleCallBack(AddressOf UpdateTitle)
                DLG.Invoke(C, Title)
            Else
                DLG.Text = Title
                ' DoEvents lets the dialog repaint when this runs on its own thread.
                Application.DoEvents()
            End If
        End Sub
        Public Sub UpdateInfo(Info As String)
            If DLG.InvokeRequired Then
                Dim C As New UpdateTitleCallBack(AddressOf UpdateInfo)
                DLG.Invoke(C, Info)
            Else
                DLG.LblDescripción.Text = Info
                Application.DoEvents()
            End If
        End Sub
        Private Delegate Sub UpdateProgressCallBack(Completed As UInteger, Total As UInteger)
        Public Sub UpdateProgress(Completed As UInteger, Total As UInteger)
            If DLG.InvokeRequired() Then
                Dim P As New UpdateProgressCallBack(AddressOf UpdateProgress)
                DLG.Invoke(P, Completed, Total)
                Exit Sub
            End If

            DLG.LblCompleted.Text = FormatNumber(Completed, 0)
            DLG.LblTotal.Text = FormatNumber(Total, 0)
            Dim Porcentaje As Integer = 100
            ' A Total of zero counts as False and leaves the value at 100 percent. Otherwise CLng
            ' keeps Completed*100 from overflowing UInteger. For example, 3 of 7 gives 300/7,
            ' floored to 42, while 9 of 7 gives 128, which the next line cuts to 100.
            If Total Then
                Porcentaje = System.Math.Floor(CLng(Completed) * 100 / Total)
            End If
            If Porcentaje > 100 Then Porcentaje = 100
            DLG.PGB.Value = Porcentaje
            Application.DoEvents()
        End Sub
        Private Delegate Sub UpdateProgressCallBack2(Completed As UInteger)
        Public Sub UpdateProgress(Completed As UInteger)
            If DLG.InvokeRequired() Then
                Dim P As New UpdateProgressCallBack2(AddressOf UpdateProgress)
                DLG.Invoke(P, Completed)
                Exit Sub
            End If

            ' Reuses the total last shown in LblTotal, so the two-argument overload must have set
            ' it first.
            UpdateProgress(Completed, CUInt(DLG.LblTotal.Text))
        End Sub
    End Class
End Namespace
