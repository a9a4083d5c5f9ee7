' Holds one payment record in C, a DatosPagoCobroType, and converts each value to its wire form as
' it is set: the date becomes dd-MM-yyyy text, the amount becomes two-decimal text and the account
' is cut to 34 characters. CompileCobro returns that same object for the issued-invoice side.
' CompilePago copies its fields into a new SumPagosRecibidas object for the received side.
Imports FENLEREN.SII.SumCobrosEmitidas

Public Class Cobro
    Private C As New DatosPagoCobroType

    Public Property Medio As Byte
        Get
            Return CByte(C.Medio)
        End Get
        Set(value As Byte)
            ' Values above 4 throw. Otherwise the byte is cast straight to MedioPagoType, so it
            ' maps to the enum member with the same numeric value.
            If value < 0 OrElse value > 4 Then Throw New ArgumentOutOfRangeException("El Medio debe ser un valor entre 1 y 4. Revise la documentación.")
            C.Medio = CType(value, MedioPagoType)
        End Set
    End Property

    Public Property Cuenta As String
        Get
            Return C.Cuenta_O_Medio
        End Get
        Set(value As String)
            If value Is Nothing Then value = String.Empty
            If value.Length > 34 Then value = value.Substring(0, 34)
            C.Cuenta_O_Medio = value
        End Set
    End Property

    Public Property Fecha As DateTime
        Get
            ' Reads back the dd-MM-yyyy text written by the setter: the day is at position 0, the
            ' month at 3 and the year at 6.
            Dim Year As Integer = CInt(C.Fecha.Substring(6, 4))
            Dim Month As Integer = CInt(C.Fecha.Substring(3, 2))
            Dim Day As Integer = CInt(C.Fecha.Substring(0, 2))
            Return New DateTime(Year, Month, Day)
        End Get
        Set(value As DateTime)
            C.Fecha = String.Format("{0:dd-MM-yyyy}", value)
        End Set
    End Property

    Public Property Importe As Decimal
        Get
            Return Tools.Tools.ToDecimal(C.Importe)
        End Get
        Set(value As Decimal)
            C.Importe = Tools.Tools.ToString(value, 2)
        End Set
    End Property

    Friend Function CompileCobro() As DatosPagoCobroType
        Return C
    End Function

    Friend Function CompilePago() As SumPagosRecibidas.DatosPagoCobroType
        Dim R As New SumPagosRecibidas.DatosPagoCobroType
        R.Cuenta_O_Medio = C.Cuenta_O_Medio
        R.Fecha = C.Fecha
        R.Importe = C.Importe
        ' The cast goes through the numeric value, so the two MedioPagoType enums must number
        ' their members the same way.
        R.Medio = CType(C.Medio, SumPagosRecibidas.MedioPagoType)
        Return R
    End Function

    ''' <summary>
    ''' Each value goes through its property setter, so the same checks and formatting apply. CDate
    ''' throws if Fecha cannot be converted to a date.
    ''' </summary>
    Public Sub New(ByVal Fecha As Object, ByVal Importe As Decimal, ByVal Medio As Byte, ByVal Cuenta As String)
        Me.Fecha = CDate(Fecha)
        Me.Importe = Importe
        Me.Medio = Medio
        Me.Cuenta = Cuenta
    End Sub
End Class
