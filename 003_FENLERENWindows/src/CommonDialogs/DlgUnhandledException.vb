' Builds a plain-text error report and lets the user read it or mail it. The constructor writes
' the exception chain into the details box, adding the machine, user, version and licence data
' from GetSystemData. Send mails that same text, Details enlarges the form to show it, and Close
' just dismisses the dialog. GetSystemData is Shared and builds its text without any form state.
Imports Microsoft.Win32
Imports System.Text
Imports Pribeza.Licensing
Imports FENLEREN.Windows.Config
Imports FENLEREN.Data
Imports System.Net.Mail

Namespace CommonDialogs
Public Class DlgUnhandledException

    Public Sub New(ByVal Exception As Exception)
        Me.InitializeComponent()

        Dim ExceptionInfo As New StringBuilder
        ExceptionInfo.AppendLine("Tipo de error: " & Exception.GetType.ToString)
        ExceptionInfo.AppendLine("HRESULT: " & Exception.HResult.ToString)
        ExceptionInfo.AppendLine("Mensaje de error: " & Exception.Message)
        ExceptionInfo.AppendLine()
        ' StackTrace is Nothing for an exception that was never thrown, so this line can end with
        ' an empty trace.
        ExceptionInfo.AppendLine("Stack Trace: " & vbNewLine & Exception.StackTrace)
        ExceptionInfo.AppendLine()
        ' The parameter is reused as a cursor so that the loop below walks the InnerException
        ' chain.
        Exception = Exception.InnerException

        ' Each inner exception gets a dashed separator and the same four fields, from outermost to
        ' innermost, and the loop stops at the first link with no inner exception.
        Do Until Exception Is Nothing
            ExceptionInfo.AppendLine("-------------------------------------------------------------------------------------------")
            ExceptionInfo.AppendLine("Inner Exception:")
            ExceptionInfo.AppendLine("Tipo de error: " & Exception.GetType.ToString)
            ExceptionInfo.AppendLine("HRESULT: " & Exception.HResult.ToString)
            ExceptionInfo.AppendLine("Mensaje de error: " & Exception.Message)
            ExceptionInfo.AppendLine()
            ExceptionInfo.AppendLine("Stack Trace: " & vbNewLine & Exception.StackTrace)
            ExceptionInfo.AppendLine()

            Exception = Exception.InnerException
        Loop
        ExceptionInfo.AppendLine("-------------------------------------------------------------------------------------------")

        TxtDetalles.Text = ExceptionInfo.ToString() & GetSystemData()

    End Sub

    Private Sub CmdEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnviar.Click

        Try
            ' The report is sent by SMTP on port 25 with fixed credentials, from the support
            ' address to itself, and the body is the text currently in the details box.
            Using Client As New SmtpClient("mail.errores.example", 25)

                Client.Credentials = New Net.NetworkCredential("soporte@errores.example", "<SMTP_PASSWORD>")

                Client.Send("soporte@errores.example", "soporte@errores.example", "Error no controlado AIKO", TxtDetalles.Text)
            End Using

        Catch ex As Exception
            'Alguna vez saldrá, no pasa nada...
        End Try

        MessageBox.Show("Mensaje enviado. Muchas gracias por su colaboración", "Error no controlado", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        Me.Close()
    End Sub

    Private Sub CmdCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCerrar.Click
        Me.Close()
    End Sub

    Private Sub CmdDetalles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDetalles.Click
        ' The details group starts hidden, so growing the form to 800×450 makes room for it, and
        ' the button is hidden because it only works once.
        Me.Size = New Size(800, 450)
        CmdDetalles.Hide()
        GbDetalles.Show()
    End Sub

    Public Shared Function GetSystemData() As String
        Dim ExceptionInfo As New StringBuilder

        ' If the named value is absent, GetValue returns the supplied default, so that OS field
        ' ends up empty.
        Dim OSProduct As String = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ProductName", "").ToString
        Dim OSBuild As String = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuild", "").ToString
        Dim OSVersion As String = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentVersion", "").ToString
        Dim OSReleaseId As String = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ReleaseId", "").ToString

        Dim Version As Version = Reflection.Assembly.GetAssembly(GetType(DlgAbout)).GetName.Version
        ' Minor is padded to two digits and Build to four, so version 3.5.120 is shown as
        ' "3.05.0120".
        Dim BuildMatriz As String = String.Format("{0}.{1}.{2}", Version.Major, Version.Minor.ToString.PadLeft(2, "0"c), Version.Build.ToString.PadLeft(4, "0"c))

        Dim CI As New Microsoft.VisualBasic.Devices.ComputerInfo()
        ' The bytes are divided by 1024² to get MB, and 0.5 is added before Convert.ToInt32, which
        ' itself rounds halves to even. So 8191.4 MB becomes 8191.9 and then 8192, and an exact
        ' 8192 MB becomes 8192.5, which also gives 8192.
        Dim calc As Double = (CI.TotalPhysicalMemory / (System.Math.Pow(1024, 2))) + 0.5
        Dim TamMemoria As Integer = Convert.ToInt32(calc)

        Dim MI As MachineInfo = Licensing.GetMachineInfo

        ExceptionInfo.AppendLine("Nombre del equipo: " & Environment.MachineName)
        ExceptionInfo.AppendLine(String.Format("Nombre del Usuario Windows: {0}\{1}", Environment.UserDomainName, Environment.UserName))
        ' If reading the current user or company throws, a placeholder line is added instead. Any
        ' line appended before the exception stays in the report.
        Try
            ExceptionInfo.AppendLine(String.Format("Nombre del Usuario Aiko: {0} - {1}", Preferences.CurrentUser().ID, Preferences.CurrentUser().Nombre))
            ExceptionInfo.AppendLine(String.Format("Nombre de empresa activa: {0} - {1}", Preferences.CurrentEmpresa().ID, Preferences.CurrentEmpresa().NombreFiscal))
        Catch ex As Exception
            ExceptionInfo.AppendLine("Datos de usuario y/o empresa no disponibles")
        End Try
        ExceptionInfo.AppendLine(String.Format("Sistema operativo: {0} {1}", OSProduct, If(Environment.Is64BitOperatingSystem, "64 bits", "32 bits")))
        ExceptionInfo.AppendLine(String.Format("Versión: {0}; Build: {1}; Release Id: {2}", OSVersion, OSBuild, OSReleaseId))
        ExceptionInfo.AppendLine(String.Format("Memoria instalada: {0} MB.", TamMemoria.ToString))
        ExceptionInfo.AppendLine("Versión del CLR: " & System.Environment.Version.ToString)
        ExceptionInfo.AppendLine(String.Format("Versión de la Matriz de Aiko: {0} {1}", BuildMatriz, If(Environment.Is64BitProcess, "64 bits", "32 bits")))
        ExceptionInfo.AppendLine(String.Format("Nombre de Aplicación: ""{0}""", New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(Config.Config.Assembly).ProductName))
        ExceptionInfo.AppendLine("Versión de la Aplicación: " & Config.Config.AppVersion)
        ExceptionInfo.AppendLine("Versión de la Base de datos: " & (1.112D).ToString())
        ExceptionInfo.AppendLine("Versión de Pribeza Library: " & Licensing.GetDllVersion().ToString)
        ExceptionInfo.AppendLine()

        ' The licence block appears only when a local licence is loaded. Within it, the module
        ' list is written only if there is at least one module.
        If (Config.Config.LocalLicense.HasValue) Then

            Dim License As LicenseInfo = Config.Config.LocalLicense.Value

            ExceptionInfo.AppendLine("Número de licencia local: " & License.UserID)

            If License.Modulos.Count > 0 Then
                ExceptionInfo.AppendLine("Módulos contratados: " & String.Join(", ", License.Modulos.ToArray))
            End If

            ExceptionInfo.AppendLine("Hash de licencia local: " & License.Hash)
            ExceptionInfo.AppendLine()
        End If

        ' These hardware serials come from the machine info fetched above.
        ExceptionInfo.AppendLine(String.Format("Nº serie Placa Base: {0}", MI.MBSerial))
        ExceptionInfo.AppendLine(String.Format("Nº serie BIOS: {0}", MI.BiosSerial))
        ExceptionInfo.AppendLine(String.Format("Nº serie CPU: {0}", MI.CPUSerial))
        ExceptionInfo.AppendLine(String.Format("Nº serie Disco Duro del Sistema: {0}", MI.HDSerial))

        Return ExceptionInfo.ToString
    End Function

End Class
End Namespace
