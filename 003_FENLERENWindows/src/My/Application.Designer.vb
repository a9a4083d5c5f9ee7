Namespace My

    ''' <summary>
    ''' The program's start (MyType WindowsForms): the application framework runs the login in
    ''' Startup (ApplicationEvents.vb) and then opens FrmInicio as the main window; closing it ends
    ''' the program.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.FENLEREN.Windows.FrmInicio()
        End Sub
    End Class

End Namespace
