' Holds the outcome of one submission: the overall state, an error message, the CSV string and the
' presentation time. Each response-taking constructor also takes a dictionary of the submitted
' records keyed by invoice series number. It copies the overall fields, then writes each response
' line's error code, description and record state into the matching dictionary entry, so building
' a Respuesta changes the caller's record objects. The string constructor and Cancelled cover the
' paths where there is no response object to read.
Imports FENLEREN.SII.Emitidas
Imports FENLEREN.SII.Recibidas

Public Class Respuesta

    ''' <summary>
    ''' Stored as Byte. Correcto through Cancelled have distinct values 0 to 4; the two members
    ''' after them only reuse existing values.
    ''' </summary>
    Public Enum Estados As Byte
        Correcto = 0
        Parcial = 1
        Incorrecto = 2
        Excepcion = 3
        Cancelled = 4
        ''' <summary>Nombres con que los usa el programa (FrmSII).</summary>
        CorrectoParcial = Parcial
        ''' <summary>
        ''' SinRespuesta equals Excepcion (3) and CorrectoParcial equals Parcial (1), so comparisons
        ''' treat the paired names as one state. ToString on such a value may print either name,
        ''' because Enum formatting of duplicate values is not fixed.
        ''' </summary>
        SinRespuesta = Excepcion
    End Enum
    Private _EstadoEnvio As Estados
    Private _MensajeError As String = String.Empty
    Private _CSV As String = String.Empty
    ''' <summary>
    ''' Set when the object is created and left unchanged unless the response carries
    ''' DatosPresentacion. For the error and cancel paths it is therefore the local time the
    ''' Respuesta was built.
    ''' </summary>
    Private _TimeStamp As DateTime = Now

    Public ReadOnly Property MensajeError() As String
        Get
            Return _MensajeError
        End Get
    End Property
    Public ReadOnly Property EstadoEnvio() As Estados
        Get
            Return _EstadoEnvio
        End Get
    End Property
    Public ReadOnly Property CSV() As String
        Get
            Return _CSV
        End Get
    End Property
    ''' <summary>
    ''' Fecha y hora de la presentación
    ''' </summary>
    Public ReadOnly Property TimeStamp() As DateTime
        Get
            Return _TimeStamp
        End Get
    End Property

    ''' <summary>
    ''' Reads fixed character positions and ignores the separators, e.g. "15-03-2017 10:20:30" gives
    ''' day 15, month 3, year 2017, 10:20:30. Input shorter than 19 characters makes Substring
    ''' throw. Non-numeric slices fail the implicit string-to-Integer conversion, and an impossible
    ''' date makes the DateTime constructor throw.
    ''' </summary>
    Private Function ParseDate(ByVal Fecha As String) As DateTime
        Dim Dia As Integer = Fecha.Substring(0, 2)
        Dim Mes As Integer = Fecha.Substring(3, 2)
        Dim Anyo As Integer = Fecha.Substring(6, 4)
        Dim Hora As Integer = Fecha.Substring(11, 2)
        Dim Minuto As Integer = Fecha.Substring(14, 2)
        Dim Segundo As Integer = Fecha.Substring(17, 2)
        Return New DateTime(Anyo, Mes, Dia, Hora, Minuto, Segundo)
    End Function

    ''' <summary>
    ''' Goes through the string constructor, which sets Excepcion, then overwrites the state with
    ''' Cancelled. MensajeError keeps the cancel text, while CSV stays empty.
    ''' </summary>
    Friend Shared Function Cancelled() As Respuesta
        Dim Obj As New Respuesta("Cancelado por el usuario")
        Obj._EstadoEnvio = Respuesta.Estados.Cancelled
        Return Obj
    End Function
    ''' <summary>
    ''' No response exists on this path, so CSV keeps its String.Empty initializer and TimeStamp
    ''' keeps the creation time.
    ''' </summary>
    Friend Sub New(ByVal ErrorMessage As String)
        _EstadoEnvio = Estados.Excepcion
        Me._MensajeError = ErrorMessage
    End Sub
    ''' <summary>
    ''' Overall state comes straight from the response. The timestamp is only parsed when
    ''' DatosPresentacion is present, otherwise the creation time stays.
    ''' </summary>
    Friend Sub New(ByVal Respuesta As SumFactEmi.RespuestaLRFEmitidasType, ByVal Facturas As Dictionary(Of String, FactEmi))
        _EstadoEnvio = Respuesta.EstadoEnvio
        If Not Respuesta.DatosPresentacion Is Nothing Then
            Me._TimeStamp = ParseDate(Respuesta.DatosPresentacion.TimestampPresentacion)
        End If
        ' Maps a missing CSV to String.Empty. Together with the field initializer, this means the
        ' CSV property never returns Nothing.
        Me._CSV = If(Respuesta.CSV Is Nothing, String.Empty, Respuesta.CSV)
        If Not Respuesta.RespuestaLinea Is Nothing Then
            For Each Item As SumFactEmi.RespuestaExpedidaType In Respuesta.RespuestaLinea
                ' The ContainsKey test avoids KeyNotFoundException: lines whose series number is
                ' not a key are skipped silently. If two lines carry the same number, the later
                ' line's values overwrite the earlier ones on the same entry.
                If Facturas.ContainsKey(Item.IDFactura.NumSerieFacturaEmisor) Then
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrNumber = Item.CodigoErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrMessage = Item.DescripcionErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).Estado = Item.EstadoRegistro
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the issued-invoice cancellation response, updating BajaFactEmi entries.
    ''' </summary>
    Friend Sub New(ByVal Respuesta As SumFactEmi.RespuestaLRBajaFEmitidasType, ByVal Facturas As Dictionary(Of String, BajaFactEmi))
        _EstadoEnvio = Respuesta.EstadoEnvio
        If Not Respuesta.DatosPresentacion Is Nothing Then
            Me._TimeStamp = ParseDate(Respuesta.DatosPresentacion.TimestampPresentacion)
        End If
        Me._CSV = If(Respuesta.CSV Is Nothing, String.Empty, Respuesta.CSV)
        If Not Respuesta.RespuestaLinea Is Nothing Then
            For Each Item As SumFactEmi.RespuestaExpedidaBajaType In Respuesta.RespuestaLinea
                If Facturas.ContainsKey(Item.IDFactura.NumSerieFacturaEmisor) Then
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrNumber = Item.CodigoErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrMessage = Item.DescripcionErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).Estado = Item.EstadoRegistro
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Received-invoice response. The lookup key is still the issuer's series number, so the
    ''' dictionary must be keyed by that number.
    ''' </summary>
    Friend Sub New(ByVal Respuesta As SumFactRecb.RespuestaLRFRecibidasType, ByVal Facturas As Dictionary(Of String, FactRecb))
        _EstadoEnvio = Respuesta.EstadoEnvio
        If Not Respuesta.DatosPresentacion Is Nothing Then
            Me._TimeStamp = ParseDate(Respuesta.DatosPresentacion.TimestampPresentacion)
        End If
        Me._CSV = If(Respuesta.CSV Is Nothing, String.Empty, Respuesta.CSV)
        If Not Respuesta.RespuestaLinea Is Nothing Then
            For Each Item As SumFactRecb.RespuestaRecibidaType In Respuesta.RespuestaLinea
                If Facturas.ContainsKey(Item.IDFactura.NumSerieFacturaEmisor) Then
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrNumber = Item.CodigoErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrMessage = Item.DescripcionErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).Estado = Item.EstadoRegistro
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Received-invoice cancellation response, updating BajaFactRecb entries by the issuer's series
    ''' number.
    ''' </summary>
    Friend Sub New(ByVal Respuesta As SumFactRecb.RespuestaLRBajaFRecibidasType, ByVal Facturas As Dictionary(Of String, BajaFactRecb))
        _EstadoEnvio = Respuesta.EstadoEnvio
        If Not Respuesta.DatosPresentacion Is Nothing Then
            Me._TimeStamp = ParseDate(Respuesta.DatosPresentacion.TimestampPresentacion)
        End If
        Me._CSV = If(Respuesta.CSV Is Nothing, String.Empty, Respuesta.CSV)
        If Not Respuesta.RespuestaLinea Is Nothing Then
            For Each Item As SumFactRecb.RespuestaRecibidaBajaType In Respuesta.RespuestaLinea
                If Facturas.ContainsKey(Item.IDFactura.NumSerieFacturaEmisor) Then
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrNumber = Item.CodigoErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrMessage = Item.DescripcionErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).Estado = Item.EstadoRegistro
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Investment-goods response, updating BienInv entries matched by the invoice series number in
    ''' each line.
    ''' </summary>
    Friend Sub New(ByVal Respuesta As SumBienInv.RespuestaLRBienesInversionType, ByVal Facturas As Dictionary(Of String, BienInv))
        _EstadoEnvio = Respuesta.EstadoEnvio
        If Not Respuesta.DatosPresentacion Is Nothing Then
            Me._TimeStamp = ParseDate(Respuesta.DatosPresentacion.TimestampPresentacion)
        End If
        Me._CSV = If(Respuesta.CSV Is Nothing, String.Empty, Respuesta.CSV)
        If Not Respuesta.RespuestaLinea Is Nothing Then
            For Each Item As SumBienInv.RespuestaBienType In Respuesta.RespuestaLinea
                If Facturas.ContainsKey(Item.IDFactura.NumSerieFacturaEmisor) Then
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrNumber = Item.CodigoErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrMessage = Item.DescripcionErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).Estado = Item.EstadoRegistro
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Investment-goods cancellation response, updating BajaBienInv entries.
    ''' </summary>
    Friend Sub New(ByVal Respuesta As SumBienInv.RespuestaLRBajaBienesInversionType, ByVal Facturas As Dictionary(Of String, BajaBienInv))
        _EstadoEnvio = Respuesta.EstadoEnvio
        If Not Respuesta.DatosPresentacion Is Nothing Then
            Me._TimeStamp = ParseDate(Respuesta.DatosPresentacion.TimestampPresentacion)
        End If
        Me._CSV = If(Respuesta.CSV Is Nothing, String.Empty, Respuesta.CSV)
        If Not Respuesta.RespuestaLinea Is Nothing Then
            For Each Item As SumBienInv.RespuestaBienBajaType In Respuesta.RespuestaLinea
                If Facturas.ContainsKey(Item.IDFactura.NumSerieFacturaEmisor) Then
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrNumber = Item.CodigoErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrMessage = Item.DescripcionErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).Estado = Item.EstadoRegistro
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Issued-invoice collections response. Several entries can't share one series number, because
    ''' the dictionary keys must be unique.
    ''' </summary>
    Friend Sub New(ByVal Respuesta As SumCobrosEmitidas.RespuestaLRCobrosEmitidasType, ByVal Facturas As Dictionary(Of String, CobroEmitidas))
        _EstadoEnvio = Respuesta.EstadoEnvio
        If Not Respuesta.DatosPresentacion Is Nothing Then
            Me._TimeStamp = ParseDate(Respuesta.DatosPresentacion.TimestampPresentacion)
        End If
        Me._CSV = If(Respuesta.CSV Is Nothing, String.Empty, Respuesta.CSV)
        If Not Respuesta.RespuestaLinea Is Nothing Then
            For Each Item As SumCobrosEmitidas.RespuestaExpedidaCobroType In Respuesta.RespuestaLinea
                If Facturas.ContainsKey(Item.IDFactura.NumSerieFacturaEmisor) Then
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrNumber = Item.CodigoErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrMessage = Item.DescripcionErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).Estado = Item.EstadoRegistro
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Received-invoice payments response, updating PagoRecibidas entries in the same way.
    ''' </summary>
    Friend Sub New(ByVal Respuesta As SumPagosRecibidas.RespuestaLRPagosRecibidasType, ByVal Facturas As Dictionary(Of String, PagoRecibidas))
        _EstadoEnvio = Respuesta.EstadoEnvio
        If Not Respuesta.DatosPresentacion Is Nothing Then
            Me._TimeStamp = ParseDate(Respuesta.DatosPresentacion.TimestampPresentacion)
        End If
        Me._CSV = If(Respuesta.CSV Is Nothing, String.Empty, Respuesta.CSV)
        If Not Respuesta.RespuestaLinea Is Nothing Then
            For Each Item As SumPagosRecibidas.RespuestaRecibidaPagoType In Respuesta.RespuestaLinea
                If Facturas.ContainsKey(Item.IDFactura.NumSerieFacturaEmisor) Then
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrNumber = Item.CodigoErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).ErrMessage = Item.DescripcionErrorRegistro
                    Facturas.Item(Item.IDFactura.NumSerieFacturaEmisor).Estado = Item.EstadoRegistro
                End If
            Next
        End If
    End Sub
End Class
