Imports System.Runtime.InteropServices

Namespace IO
    ''' <summary>
    ''' Envía correo con el cliente de correo predeterminado por Simple MAPI (MAPISendMail):
    ''' se añaden destinatarios y adjuntos y después se muestra el mensaje al usuario
    ''' (SendMailPopup) o se envía sin mostrarlo (SendMailDirect).
    ''' </summary>
    Public Class MAPI
        ''' <summary>
        ''' Un destinatario de correo: nombre para mostrar y dirección.
        ''' </summary>
        Public Class Recipient
            Public Sub New(ByVal Address As String)
                Me.New(Address, Address)
            End Sub

            Public Sub New(ByVal Name As String, ByVal Address As String)
                Me.Name = Name
                Me.Address = Address
            End Sub

            Public Property Name As String
            Public Property Address As String

            Friend Property Kind As Integer = MAPI_TO
        End Class

        Private Const MAPI_ORIG As Integer = 0
        Private Const MAPI_TO As Integer = 1
        Private Const MAPI_LOGON_UI As Integer = &H1
        Private Const MAPI_DIALOG As Integer = &H8
        Private Const MAPI_E_FAILURE As Integer = 2

        Private ReadOnly Destinatarios As New List(Of Recipient)
        Private ReadOnly Adjuntos As New List(Of String)

        Public Sub AddRecipientTo(ByVal Address As String)
            Destinatarios.Add(New Recipient(Address))
        End Sub

        Public Sub AddAttachment(ByVal FileName As String)
            Adjuntos.Add(FileName)
        End Sub

        ''' <summary>
        ''' Abre el mensaje en el cliente de correo para que el usuario lo revise y lo envíe.
        ''' Devuelve el código de Simple MAPI (0 si ha ido bien).
        ''' </summary>
        Public Function SendMailPopup(ByVal Subject As String, ByVal Body As String) As Integer
            Return SendMail(Subject, Body, MAPI_LOGON_UI Or MAPI_DIALOG)
        End Function

        ''' <summary>
        ''' Envía el mensaje sin mostrarlo. Devuelve el código de Simple MAPI (0 si ha ido bien).
        ''' </summary>
        Public Function SendMailDirect(ByVal Subject As String, ByVal Body As String) As Integer
            Return SendMail(Subject, Body, MAPI_LOGON_UI)
        End Function

        Private Function SendMail(ByVal Subject As String, ByVal Body As String, ByVal Flags As Integer) As Integer
            Dim Msg As New MapiMessage With {.subject = Subject, .noteText = Body}
            Dim Memoria As New List(Of Action)
            Try
                Msg.recipCount = Destinatarios.Count
                Msg.recips = ToBlock(Destinatarios.Select(Function(r) New MapiRecipDesc With {.recipClass = r.Kind, .name = r.Name, .address = "SMTP:" & r.Address}).ToList(), Memoria)
                Msg.fileCount = Adjuntos.Count
                Msg.files = ToBlock(Adjuntos.Select(Function(f) New MapiFileDesc With {.position = -1, .path = f, .name = System.IO.Path.GetFileName(f)}).ToList(), Memoria)
                Try
                    Return MAPISendMail(IntPtr.Zero, IntPtr.Zero, Msg, Flags, 0)
                Catch ex As DllNotFoundException
                    ' No Simple MAPI provider (mail client) on this machine.
                    Return MAPI_E_FAILURE
                Catch ex As EntryPointNotFoundException
                    Return MAPI_E_FAILURE
                End Try
            Finally
                For Each Liberar As Action In Memoria
                    Liberar()
                Next
            End Try
        End Function

        ''' <summary>
        ''' Copia las estructuras a un bloque de memoria contiguo, como espera MAPISendMail.
        ''' </summary>
        Private Shared Function ToBlock(Of T As Structure)(ByVal Items As List(Of T), ByVal Memoria As List(Of Action)) As IntPtr
            If Items.Count = 0 Then Return IntPtr.Zero
            Dim Size As Integer = Marshal.SizeOf(GetType(T))
            Dim Block As IntPtr = Marshal.AllocHGlobal(Size * Items.Count)
            For i As Integer = 0 To Items.Count - 1
                Marshal.StructureToPtr(Items(i), New IntPtr(Block.ToInt64() + i * Size), False)
            Next
            ' The strings copied into the block are freed with it.
            Memoria.Add(Sub()
                            For i As Integer = 0 To Items.Count - 1
                                Marshal.DestroyStructure(New IntPtr(Block.ToInt64() + i * Size), GetType(T))
                            Next
                            Marshal.FreeHGlobal(Block)
                        End Sub)
            Return Block
        End Function

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
        Private Class MapiMessage
            Public reserved As Integer
            Public subject As String
            Public noteText As String
            Public messageType As String
            Public dateReceived As String
            Public conversationID As String
            Public flags As Integer
            Public originator As IntPtr
            Public recipCount As Integer
            Public recips As IntPtr
            Public fileCount As Integer
            Public files As IntPtr
        End Class

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
        Private Structure MapiRecipDesc
            Public reserved As Integer
            Public recipClass As Integer
            Public name As String
            Public address As String
            Public eIDSize As Integer
            Public entryID As IntPtr
        End Structure

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
        Private Structure MapiFileDesc
            Public reserved As Integer
            Public flags As Integer
            Public position As Integer
            Public path As String
            Public name As String
            Public type As IntPtr
        End Structure

        <DllImport("mapi32.dll", CharSet:=CharSet.Ansi)>
        Private Shared Function MAPISendMail(ByVal session As IntPtr, ByVal hwnd As IntPtr, ByVal message As MapiMessage, ByVal flags As Integer, ByVal reserved As Integer) As Integer
        End Function
    End Class
End Namespace
