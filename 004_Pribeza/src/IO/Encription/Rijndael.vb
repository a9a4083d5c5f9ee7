Imports Pribeza.IO
Imports System.IO
Imports System.Security.Cryptography

Namespace IO.Encription

    Namespace Rijndael
        Public Module Rijndael
            ''' <summary>
            ''' Codifica todo el contenido del archivo <paramref name="FileName"/> usando el algoritmo AES
            ''' </summary>
            ''' <param name="FileName">Nombre del archivo a codificar</param>
            ''' <param name="PassWord1">Contraseña a utilizar para la generación de la clave de codificación</param>
            ''' <param name="PassWord2">Contraseña a utilizar para la generación del vector de inicialización</param>
            ''' <remarks>
            ''' No es restrictivo sobre el tipo de archivo. 
            ''' Usa la función <see cref="EncryptFile(String, String, String, String)"/> para imendir sobreescribir el archivo original.
            ''' </remarks>
            Public Sub EncryptFile(FileName As String, PassWord1 As String, PassWord2 As String)
                Dim FileDest = Path.GetTempFileName
                EncryptFile(FileName, FileDest, PassWord1, PassWord2)
                System.IO.File.Delete(FileName)
                System.IO.File.Move(FileDest, FileName)
            End Sub

            ''' <summary>
            ''' Codifica todo el contenido del archivo <paramref name="FileName"/> usando el algoritmo AES
            ''' </summary>
            ''' <param name="FileName">Nombre del archivo a codificar</param>
            ''' <param name="PassWord1">Contraseña a utilizar para la generación de la clave de codificación</param>
            ''' <param name="PassWord2">Contraseña a utilizar para la generación del vector de inicialización</param>
            ''' <param name="DestFileName">Nommbre del archivo de salida, codificado</param>
            ''' <remarks>
            ''' No es restrictivo sobre el tipo de archivo 
            ''' Use la función <see cref="EncryptFile(String, String, String)"/> para sobreescribir el archivo original.
            ''' </remarks>
            Public Sub EncryptFile(FileName As String, DestFileName As String, PassWord1 As String, PassWord2 As String)
                Using OriginalFile As New FileStream(FileName, FileMode.Open)
                    Using DestFile As New FileStream(DestFileName, FileMode.Create)
                        Dim Key As Byte() = System.Text.Encoding.Default.GetBytes(PassWord1) 'Tiene que medir 32
                        Dim IV As Byte() = System.Text.Encoding.Default.GetBytes(PassWord2) 'Tiene que medir 16
                        ReDim Preserve IV(15)
                        Using Code As System.Security.Cryptography.Rijndael = System.Security.Cryptography.Rijndael.Create
                            Using Con As New System.Security.Cryptography.CryptoStream(DestFile, Code.CreateEncryptor(Key, IV), CryptoStreamMode.Write)
                                Con.Write(Key, 0, Key.Length)
                                Stream.CopyStream(OriginalFile, Con)
                            End Using
                        End Using
                    End Using
                End Using
            End Sub

            ''' <summary>
            ''' Codifica todo el contenido del string <paramref name="Text"/> usando el algoritmo AES
            ''' </summary>
            ''' <param name="Text">Texto a codificar</param>
            ''' <param name="PassWord1">Contraseña a utilizar para la generación de la clave de codificación</param>
            ''' <param name="PassWord2">Contraseña a utilizar para la generación del vector de inicialización</param>
            ''' <param name="DestFileName">Nommbre del archivo de salida, codificado</param>
            ''' <remarks>
            ''' Usa la función <see cref="EncryptToBytes(String, String, String)"/> o 
            ''' <see cref="EncryptText(String, String, String)"/> 
            ''' para convertir el texto en un byte()
            ''' </remarks>
            Public Sub EncryptToFile(Text As String, DestFileName As String, PassWord1 As String, PassWord2 As String)
                Using DestFile As New FileStream(DestFileName, FileMode.Create)
                    Dim Key As Byte() = System.Text.Encoding.Default.GetBytes(PassWord1) 'Tiene que medir 32
                    Dim IV As Byte() = System.Text.Encoding.Default.GetBytes(PassWord2) 'Tiene que medir 16
                    ReDim Preserve IV(15)
                    Using Code As System.Security.Cryptography.Rijndael = System.Security.Cryptography.Rijndael.Create
                        Using Con As New System.Security.Cryptography.CryptoStream(DestFile, Code.CreateEncryptor(Key, IV), CryptoStreamMode.Write)
                            Con.Write(Key, 0, Key.Length)
                            Stream.WriteToStream(Text, Con)
                        End Using
                    End Using
                End Using
            End Sub

            ''' <summary>
            ''' Codifica todo el contenido del string <paramref name="Text"/> usando el algoritmo AES
            ''' </summary>
            ''' <param name="Text">Texto a codificar</param>
            ''' <param name="PassWord1">Contraseña a utilizar para la generación de la clave de codificación</param>
            ''' <param name="PassWord2">Contraseña a utilizar para la generación del vector de inicialización</param>
            ''' <returns>El resultado de la codificación</returns>
            ''' <remarks>
            ''' También puede usar <see cref="EncryptText(String, String, String)"/> para obtener el mismo resultado pero
            ''' en formato texto.
            ''' Si usa <see cref="EncryptText(String, String, String)"/> use
            ''' <see cref="DecryptText(String, String, String)"/> para desencriptar el texto
            ''' </remarks>
            Public Function EncryptToBytes(Text As String, PassWord1 As String, PassWord2 As String) As Byte()
                Dim Dest As String = Path.GetTempFileName
                EncryptToFile(Text, Dest, PassWord1, PassWord2)
                EncryptToBytes = System.IO.File.ReadAllBytes(Dest)
                Try
                    System.IO.File.Delete(Dest)
                Catch ex As Exception

                End Try
            End Function

            ''' <summary>
            ''' Codifica todo el contenido del string <paramref name="Text"/> usando el algoritmo AES
            ''' </summary>
            ''' <param name="Text">Texto a codificar</param>
            ''' <param name="PassWord1">Contraseña a utilizar para la generación de la clave de codificación</param>
            ''' <param name="PassWord2">Contraseña a utilizar para la generación del vector de inicialización</param>
            ''' <returns>El resultado de la codificación</returns>
            ''' <remarks>
            ''' También puede usar <see cref="EncryptToBytes(String, String, String)"/> para obtener el mismo resultado pero
            ''' en formato byte()
            ''' Si usa <see cref="EncryptToBytes(String, String, String)"/> use
            ''' <see cref="DecryptBytes(Byte(), String, String)"/> para desencriptar el texto
            ''' </remarks>
            Public Function EncryptText(Text As String, PassWord1 As String, PassWord2 As String) As String
                Dim TempFile As String = Path.GetTempFileName
                EncryptToFile(Text, TempFile, PassWord1, PassWord2)
                EncryptText = System.IO.File.ReadAllText(TempFile, System.Text.Encoding.Default)
                Try
                    System.IO.File.Delete(TempFile)
                Catch ex As Exception

                End Try
            End Function

            ''' <summary>
            ''' Decodifica el archivo <paramref name="FileName"/> codificado usando el algoritmo AES
            ''' </summary>
            ''' <param name="FileName">Archivo a decodificar</param>
            ''' <param name="PassWord1">Contraseña a utilizar para la generación de la clave</param>
            ''' <param name="PassWord2">Contraseña a utilizar para la generación del vector</param>
            Public Sub DecryptFile(FileName As String, PassWord1 As String, PassWord2 As String)
                Dim DestFileName As String = Path.GetTempFileName
                Using OriginalFile As FileStream = System.IO.File.Open(FileName, FileMode.Open)
                    Using DestFile As New FileStream(DestFileName, FileMode.Create)
                        Dim Key As Byte() = System.Text.Encoding.Default.GetBytes(PassWord1) 'Tiene que medir 32
                        Dim IV As Byte() = System.Text.Encoding.Default.GetBytes(PassWord2) 'Tiene que medir 16
                        ReDim Preserve IV(15)
                        Using Code As System.Security.Cryptography.Rijndael = System.Security.Cryptography.Rijndael.Create
                            Using Con As New System.Security.Cryptography.CryptoStream(OriginalFile, Code.CreateDecryptor(Key, IV), CryptoStreamMode.Read)
                                Dim Control As Byte() = New Byte(Key.Length - 1) {}
                                Con.Read(Control, 0, Control.Length)
                                If Not CompareArray(Control, Key) Then 'Si el password no coincide, grosero!
                                    DestFile.Close()
                                    DestFile.Dispose()
                                    System.IO.File.Delete(DestFileName)
                                    Throw New DecryptException("El archivo que se trata de desencriptar no coincide con la contraseña proporcionada")
                                End If
                                Stream.CopyStream(Con, DestFile)
                            End Using
                        End Using
                    End Using
                End Using
                System.IO.File.Delete(FileName)
                System.IO.File.Move(DestFileName, FileName)
            End Sub

            ''' <summary>
            ''' Decodifica el archivo <paramref name="FileName"/> codificado usando el algoritmo AES
            ''' </summary>
            ''' <param name="FileName">Archivo a decodificar</param>
            ''' <param name="PassWord1">Contraseña a utilizar para la generación de la clave</param>
            ''' <param name="PassWord2">Contraseña a utilizar para la generación del vector</param>
            ''' <returns>El resultado de la decodificación en texto normal</returns>
            Public Function DecryptFromFile(FileName As String, PassWord1 As String, PassWord2 As String) As String
                Using OriginalFile As FileStream = System.IO.File.Open(FileName, FileMode.Open)
                    Dim Key As Byte() = System.Text.Encoding.Default.GetBytes(PassWord1) 'Tiene que medir 32
                    Dim IV As Byte() = System.Text.Encoding.Default.GetBytes(PassWord2) 'Tiene que medir 16
                    ReDim Preserve IV(15)
                    Using Code As System.Security.Cryptography.Rijndael = System.Security.Cryptography.Rijndael.Create
                        Using Con As New System.Security.Cryptography.CryptoStream(OriginalFile, Code.CreateDecryptor(Key, IV), CryptoStreamMode.Read)
                            Dim Control As Byte() = New Byte(Key.Length - 1) {}
                            Con.Read(Control, 0, Control.Length)
                            If Not CompareArray(Control, Key) Then 'Si el password no coincide, grosero!
                                OriginalFile.Close()
                                OriginalFile.Dispose()
                                Throw New DecryptException("El archivo que se trata de desencriptar no coincide con la contraseña proporcionada")
                            End If
                            DecryptFromFile = Stream.ReadFromStream(Con)
                            Con.Close()
                            Con.Dispose()
                        End Using
                    End Using
                End Using
            End Function

            ''' <summary>
            ''' Decodifica el array de bytes <paramref name="Text"/> codificado con 
            ''' la función <see cref="EncryptFile(String, String, String)"/> o 
            ''' <see cref="EncryptFile(String, String, String, String)"/> usando el algoritmo AES
            ''' </summary>
            ''' <param name="Text">Array de bytes a decodificar</param>
            ''' <param name="PassWord1">Contraseña a utilizar para la generación de la clave</param>
            ''' <param name="PassWord2">Contraseña a utilizar para la generación del vector</param>
            ''' <returns>El resultado de la decodificación en texto normal</returns>
            Public Function DecryptBytes(Text As Byte(), PassWord1 As String, PassWord2 As String) As String
                Dim TempFile As String = Path.GetTempFileName
                System.IO.File.WriteAllBytes(TempFile, Text)
                DecryptBytes = DecryptFromFile(TempFile, PassWord1, PassWord2)
                Try
                    System.IO.File.Delete(TempFile)
                Catch ex As Exception

                End Try
            End Function

            ''' <summary>
            ''' Decodifica el texto <paramref name="Text"/> codificado con 
            ''' la función <see cref="EncryptToBytes(String, String, String)"/> o 
            ''' <see cref="EncryptText(String, String, String)"/> usando el algoritmo AES
            ''' </summary>
            ''' <param name="Text">Texto a decodificar</param>
            ''' <param name="PassWord1">Contraseña a utilizar para la generación de la clave</param>
            ''' <param name="PassWord2">Contraseña a utilizar para la generación del vector</param>
            ''' <returns>El resultado de la decodificación en texto normal</returns>
            Public Function DecryptText(Text As String, PassWord1 As String, PassWord2 As String) As String
                Dim TempFile As String = Path.GetTempFileName
                System.IO.File.WriteAllText(TempFile, Text, System.Text.Encoding.Default)
                DecryptText = DecryptFromFile(TempFile, PassWord1, PassWord2)
                Try
                    System.IO.File.Delete(TempFile)
                Catch ex As Exception

                End Try
            End Function

            Private Function CompareArray(A As Byte(), B As Byte()) As Boolean
                If A.Length <> B.Length Then
                    Return False
                End If
                For i As Integer = 0 To A.Length - 1
                    If A(i) <> B(i) Then
                        Return False
                    End If
                Next i
                Return True
            End Function
        End Module
    End Namespace
End Namespace
