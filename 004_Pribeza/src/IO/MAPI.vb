Imports System.Runtime.InteropServices

Namespace IO
    ''' <summary>
    ''' Correo por Simple MAPI (MAPI32.DLL, el cliente de correo predeterminado de Windows): se añaden
    ''' destinatarios y adjuntos y se envía con la ventana del cliente (SendMailPopup) o sin ella
    ''' (SendMailDirect). Donde no hay MAPI32.DLL el envío lanza una excepción.
    ''' </summary>
    Public Class MAPI

        ''' <summary>
        ''' Destinatario de un mensaje: dirección y, opcionalmente, nombre.
        ''' </summary>
        Public Class Recipient
            Public Sub New(ByVal Address As String)
                Me.Address = Address
                Me.Name = String.Empty
            End Sub

            Public Sub New(ByVal Name As String, ByVal Address As String)
                Me.Address = Address
                Me.Name = Name
            End Sub

            Public Property Name As String
            Public Property Address As String

            Public Overrides Function ToString() As String
                Return If(String.IsNullOrEmpty(Name), Address, Name & " <" & Address & ">")
            End Function
        End Class

        Private Const MAPI_ORIG As Integer = 0
        Private Const MAPI_TO As Integer = 1
        Private Const MAPI_LOGON_UI As Integer = &H1
        Private Const MAPI_DIALOG As Integer = &H8
        Private Const SUCCESS_SUCCESS As Integer = 0
        Private Const MAPI_USER_ABORT As Integer = 1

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
        Private Class MapiRecipDesc
            Public reserved As Integer
            Public recipClass As Integer
            Public name As String
            Public address As String
            Public eIDSize As Integer
            Public entryID As IntPtr
        End Class

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
        Private Class MapiFileDesc
            Public reserved As Integer
            Public flags As Integer
            Public position As Integer
            Public path As String
            Public name As String
            Public type As IntPtr
        End Class

        <DllImport("MAPI32.DLL", CharSet:=CharSet.Ansi)>
        Private Shared Function MAPISendMail(ByVal sess As IntPtr, ByVal hwnd As IntPtr, ByVal message As MapiMessage, ByVal flg As Integer, ByVal rsv As Integer) As Integer
        End Function

        Private ReadOnly Recipients As New List(Of Recipient)
        Private ReadOnly Attachments As New List(Of String)

        Public Sub AddRecipientTo(ByVal Address As String)
            Recipients.Add(New Recipient(Address))
        End Sub

        Public Sub AddAttachment(ByVal FileName As String)
            Attachments.Add(FileName)
        End Sub

        ''' <summary>
        ''' Abre la ventana de nuevo mensaje del cliente de correo. Devuelve False si el usuario la cancela.
        ''' </summary>
        Public Function SendMailPopup(ByVal Subject As String, ByVal Body As String) As Boolean
            Return Send(Subject, Body, MAPI_LOGON_UI Or MAPI_DIALOG)
        End Function

        ''' <summary>
        ''' Envía el mensaje por el cliente de correo sin mostrarlo.
        ''' </summary>
        Public Function SendMailDirect(ByVal Subject As String, ByVal Body As String) As Boolean
            Return Send(Subject, Body, MAPI_LOGON_UI)
        End Function

        Private Function Send(ByVal Subject As String, ByVal Body As String, ByVal Flags As Integer) As Boolean
            Dim Msg As New MapiMessage With {.subject = Subject, .noteText = Body}
            Dim Allocated As New List(Of IntPtr)
            Try
                Msg.recipCount = Recipients.Count
                Msg.recips = ToArray(Recipients.Select(Function(R) New MapiRecipDesc With {.recipClass = MAPI_TO, .name = If(String.IsNullOrEmpty(R.Name), R.Address, R.Name), .address = "SMTP:" & R.Address}).ToList, Allocated)
                Msg.fileCount = Attachments.Count
                Msg.files = ToArray(Attachments.Select(Function(F) New MapiFileDesc With {.position = -1, .path = F, .name = System.IO.Path.GetFileName(F)}).ToList, Allocated)
                Dim Result As Integer = MAPISendMail(IntPtr.Zero, IntPtr.Zero, Msg, Flags, 0)
                If Result = MAPI_USER_ABORT Then Return False
                If Result <> SUCCESS_SUCCESS Then Throw New InvalidOperationException("El cliente de correo ha devuelto el error MAPI " & Result.ToString & ".")
                Return True
            Finally
                For Each P As IntPtr In Allocated
                    Marshal.FreeHGlobal(P)
                Next
            End Try
        End Function

        ''' <summary>
        ''' Copia la lista a memoria sin gestionar como un array de estructuras.
        ''' </summary>
        Private Shared Function ToArray(Of T)(ByVal Items As List(Of T), ByVal Allocated As List(Of IntPtr)) As IntPtr
            If Items.Count = 0 Then Return IntPtr.Zero
            Dim Size As Integer = Marshal.SizeOf(GetType(T))
            Dim Ptr As IntPtr = Marshal.AllocHGlobal(Size * Items.Count)
            Allocated.Add(Ptr)
            For i As Integer = 0 To Items.Count - 1
                Marshal.StructureToPtr(Items(i), IntPtr.Add(Ptr, i * Size), False)
            Next
            Return Ptr
        End Function

    End Class
End Namespace
