Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Otros

Namespace BaseControls.RawPrinter

    ''' <summary>
    ''' Opens the cash drawer wired to the ticket printer: the opening code of the user's ticket
    ''' series (Series.Apertura_Cajon, the byte values of the printer's command, e.g. "27,112,0,25,250"
    ''' or "027112000025250") is sent unchanged to that series' ticket printer. The bytes go through
    ''' the system's print spooler command (lp) as a raw job.
    ''' </summary>
    Public NotInheritable Class RawPrinter

        Private Sub New()
        End Sub

        Public Shared Sub OpenCashDrawer()
            Dim Serie As String = Preferences.UserPreferences.SerieTicket
            If String.IsNullOrEmpty(Serie) Then Exit Sub

            Dim Codigo As Object = Preferences.CurrentConection.ExecuteScalar(String.Format("SELECT Apertura_Cajon FROM {0}.Series WHERE ID = @ID", Preferences.CurrentSchema), New SqlParameter("@ID", Serie.Trim))
            If Codigo Is Nothing OrElse IsDBNull(Codigo) Then Exit Sub
            Dim Bytes As Byte() = ParseCodigo(Codigo.ToString)
            If Bytes.Length = 0 Then Exit Sub

            Dim Printer As PrinterSettings = Cache.Plantillas.CachePlantillas.GetPrinter(Serie, TipoPlantillas.Ticket)
            If Printer Is Nothing Then Exit Sub

            Try
                SendBytes(Printer.PrinterName, Bytes)
            Catch ex As Exception
                MessageBox.Show(String.Format("No se ha podido enviar la apertura del cajón a la impresora {0}:{1}{2}", Printer.PrinterName, vbCrLf, ex.Message), "Apertura del cajón", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

        ''' <summary>
        ''' The byte values of the code: numbers separated by any other character, or one run of
        ''' digits in groups of three.
        ''' </summary>
        Private Shared Function ParseCodigo(ByVal Codigo As String) As Byte()
            Dim Partes As New List(Of String)(System.Text.RegularExpressions.Regex.Split(Codigo.Trim, "[^0-9]+").Where(Function(p) p <> String.Empty))
            If Partes.Count = 1 AndAlso Partes(0).Length > 3 AndAlso Partes(0).Length Mod 3 = 0 Then
                Dim Digitos As String = Partes(0)
                Partes.Clear()
                For i As Integer = 0 To Digitos.Length - 1 Step 3
                    Partes.Add(Digitos.Substring(i, 3))
                Next
            End If

            Dim Bytes As New List(Of Byte)
            For Each Parte As String In Partes
                Dim Valor As Integer
                If Integer.TryParse(Parte, Valor) AndAlso Valor >= 0 AndAlso Valor <= 255 Then Bytes.Add(CByte(Valor))
            Next
            Return Bytes.ToArray
        End Function

        Private Shared Sub SendBytes(ByVal PrinterName As String, ByVal Bytes As Byte())
            Dim Info As New ProcessStartInfo("lp", String.Format("-d ""{0}"" -o raw", PrinterName)) With {
                .UseShellExecute = False,
                .RedirectStandardInput = True,
                .RedirectStandardError = True,
                .CreateNoWindow = True}
            Using Proceso As Process = Process.Start(Info)
                Proceso.StandardInput.BaseStream.Write(Bytes, 0, Bytes.Length)
                Proceso.StandardInput.Close()
                If Not Proceso.WaitForExit(10000) Then Throw New TimeoutException("La cola de impresión no ha respondido.")
                If Proceso.ExitCode <> 0 Then Throw New InvalidOperationException(Proceso.StandardError.ReadToEnd)
            End Using
        End Sub

    End Class

End Namespace
