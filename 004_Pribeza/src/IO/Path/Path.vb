Imports System.Text.RegularExpressions
Imports System.Reflection
Imports System.Text

Namespace IO.Path
    Public Module Path
        Public ReadOnly Property TempFolder As String
            Get
                Dim Temp As String = System.IO.Path.GetTempPath
                Dim Assy As Assembly = System.Reflection.Assembly.GetEntryAssembly
                If Assy Is Nothing Then
                    Assy = System.Reflection.Assembly.GetCallingAssembly
                End If
                If Assy Is Nothing Then
                    Assy = System.Reflection.Assembly.GetExecutingAssembly
                End If
                If Assy IsNot Nothing Then
                    Dim AtrC = Assy.GetCustomAttributes(GetType(AssemblyCompanyAttribute), True)
                    If AtrC.Length > 0 Then
                        Temp = System.IO.Path.Combine(Temp, CType(AtrC(0), AssemblyCompanyAttribute).Company)
                    End If
                    AtrC = Assy.GetCustomAttributes(GetType(AssemblyTitleAttribute), True)
                    If AtrC.Length > 0 Then
                        Temp = System.IO.Path.Combine(Temp, CType(AtrC(0), AssemblyTitleAttribute).Title)
                    End If
                End If
                If Not System.IO.Directory.Exists(Temp) Then
                    System.IO.Directory.CreateDirectory(Temp)
                End If
                Return Temp
            End Get
        End Property

        Sub New()
            AddHandler System.Windows.Forms.Application.ApplicationExit, AddressOf ApplicationExit
        End Sub

        ''' <summary>
        ''' Elimina los caracteres ilegales de una Ruta del sistema de archivos
        ''' </summary>
        ''' <param name="Path">Ruta a limpiar</param>
        ''' <param name="NewChar">Carácter, o caracteres, que sustituyen a los signos ilegales</param>
        ''' <returns>La ruta limpia</returns>
        Public Function ClearPath(Path As String, NewChar As Char) As String
            Return Regex.Replace(Path, "\\|/|:|\*|\?|""|<|>|\|", NewChar)
        End Function

        ''' <summary>
        ''' Elimina los caracteres ilegales de una Ruta del sistema de archivos
        ''' </summary>
        ''' <param name="Path">Ruta a limpiar</param>
        ''' <returns>La ruta limpia</returns>
        ''' <remarks>Usa el carácter por defecto '_'</remarks>
        Public Function ClearPath(Path As String) As String
            Return ClearPath(Path, "_"c)
        End Function

        ''' <summary>
        ''' Devuelve la ruta absoluta a un archivo temporal
        ''' </summary>
        ''' <param name="FileName">Nombre del archivo</param>
        ''' <returns> Ruta absoluta al archivo temporal </returns>
        ''' <remarks>
        ''' A diferencia de <see cref="System.IO.Path.GetTempFileName"/> este método 
        ''' conserva la extensión del archivo que se espera obtener
        ''' </remarks>
        Public Function GetTempFileName(FileName As String) As String
            If FileName IsNot Nothing Then FileName = ClearPath(FileName)
            If FileName Is Nothing OrElse FileName = String.Empty Then
                Return System.IO.Path.GetTempFileName
            End If
            Dim MyTempFile As String = System.IO.Path.Combine(TempFolder, FileName)
            Dim Index As Integer = 0
            Dim Ext As String = System.IO.Path.GetExtension(FileName)
            'Cuidado si el resultado es más de 255 caracteres
            If MyTempFile.Length > 255 Then
                FileName = System.IO.Path.GetFileNameWithoutExtension(FileName)
                FileName = FileName.Substring(0, 250 - TempFolder.Length - Ext.Length)
                MyTempFile = System.IO.Path.Combine(TempFolder, FileName & Ext)
                FileName = FileName & Ext
            End If
            While System.IO.File.Exists(MyTempFile)
                Index += 1
                MyTempFile = System.IO.Path.Combine(TempFolder, System.IO.Path.GetFileNameWithoutExtension(FileName) & Index.ToString.PadLeft(5, "0"c) & Ext)
                'Vuelve a chequear
                If MyTempFile.Length > 255 Then
                    FileName = System.IO.Path.GetFileNameWithoutExtension(FileName)
                    FileName = FileName.Substring(0, 245 - TempFolder.Length - Ext.Length)
                    MyTempFile = System.IO.Path.Combine(TempFolder, FileName & Index.ToString.PadLeft(5, "0"c) & Ext)
                    FileName = FileName & Ext
                End If
            End While
            System.IO.File.Create(MyTempFile).Close()
            Return MyTempFile
        End Function

        ''' <summary>
        ''' Devuelve la ruta absoluta a un archivo temporal
        ''' </summary>
        ''' <returns>Ruta absoluta al archivo temporal</returns>
        Public Function GetTempFileName() As String
            Return GetTempFileName(System.IO.Path.GetRandomFileName)
        End Function

        ''' <summary>
        ''' Divide una cadena similar a un CommandLine en un SD.List de argumentos
        ''' </summary>
        ''' <param name="commandLine">Cadena con el CommandLine</param>
        ''' <returns>Una SD.List donde cada elemento es un argumento del original</returns>
        Public Function SplitCommandLineIntoArguments(ByVal commandLine As String) As List(Of String)
            commandLine = commandLine.Replace(vbCr, " ").Replace(vbLf, " ")
            commandLine = commandLine.Trim(" "c, CChar(vbTab))

            Dim sb As New StringBuilder
            Dim args As New List(Of String)
            Dim i As Integer = 0
            Dim inpar As Boolean = False

            While i < commandLine.Length
                Select Case commandLine.Chars(i)
                    Case """"c
                        inpar = Not inpar
                        i += 1
                    Case " "c
                        If inpar Then
                            sb.Append(" ")
                        Else
                            If sb.Length > 0 Then
                                args.Add(sb.ToString())
                            End If
                            sb.Clear()
                        End If
                        i += 1
                    Case "\"c
                        If i < commandLine.Length - 1 AndAlso commandLine.Chars(i + 1) = """" Then
                            sb.Append("""")
                            i += 2
                        Else
                            sb.Append("\")
                            i += 1
                        End If
                    Case Else
                        sb.Append(commandLine.Chars(i))
                        i += 1
                End Select
            End While

            If sb.Length > 0 Then
                args.Add(sb.ToString())
            End If

            Return args
        End Function

        Private Sub ApplicationExit(sender As Object, e As EventArgs)
            Dim Temp = System.IO.Directory.GetFiles(TempFolder)
            For Each File As String In Temp
                Try
                    System.IO.File.Delete(File)
                Catch ex As Exception

                End Try
            Next
        End Sub

    End Module
End Namespace
