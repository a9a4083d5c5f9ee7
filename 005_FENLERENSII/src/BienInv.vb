Imports FENLEREN.SII.Tools

''' <summary>
''' Un registro del Libro de Bienes de Inversión. El período es siempre el anual (0A), pues
''' SiiBienesInv.CreateFactura sólo recibe el ejercicio.
''' </summary>
Public Class BienInv
    ''' <summary>
    ''' Record returned by Compile; the period and issuer come from the constructor and the number
    ''' from Numero.
    ''' </summary>
    Private Factura As SumBienInv.LRBienesInversionType
    Private Sii As SiiBienesInv

    ''' <summary>
    ''' The year is checked before any object is built, so an ArgumentException leaves no partial
    ''' record; 2018 becomes the string "2018".
    ''' </summary>
    Public Sub New(Parent As SiiBienesInv, Ejercicio As Integer)
        Sii = Parent
        If Ejercicio < 2017 OrElse Ejercicio > 2100 Then Throw New ArgumentException("El Ejercicio no es válido. Se espera una cifra entre 2017 y 2099")
        Factura = New SumBienInv.LRBienesInversionType
        Factura.PeriodoLiquidacion = New SumBienInv.RegistroSiiPeriodoLiquidacion
        Factura.PeriodoLiquidacion.Ejercicio = Ejercicio.ToString
        Factura.PeriodoLiquidacion.Periodo = SumBienInv.TipoPeriodoType.Item0A
        Factura.IDFactura = New SumBienInv.IDFacturaComunitariaType
        Factura.IDFactura.IDEmisorFactura = New SumBienInv.IDFacturaComunitariaTypeIDEmisorFactura
        ' The issuer id is read from the parent here, once, when the record is built.
        Factura.IDFactura.IDEmisorFactura.Item = Sii.NifTitular
        ' Today's date is formatted as day-month-year with hyphens, two digits each for day and
        ' month and four for the year.
        Factura.IDFactura.FechaExpedicionFacturaEmisor = String.Format("{0:dd-MM-yyyy}", Today)
    End Sub

    ''' <summary>
    ''' The held object is returned rather than a copy, so later changes to this BienInv still reach
    ''' it.
    ''' </summary>
    Friend Function Compile() As SumBienInv.LRBienesInversionType
        Return Factura
    End Function

    Public Property Numero As String
        Get
            Return Factura.IDFactura.NumSerieFacturaEmisor
        End Get
        Set(value As String)
            ' Values over 60 characters are cut to the first 60; shorter ones pass unchanged.
            If value.Length > 60 Then value = value.Substring(0, 60)
            Factura.IDFactura.NumSerieFacturaEmisor = value
        End Set
    End Property

    ''' <summary>
    ''' Until something assigns it, this holds Correcto, because that member is the enum's zero
    ''' value.
    ''' </summary>
    Public Property Estado As SumBienInv.EstadoRegistroType

    Public Property ErrNumber As String
        Get
            Return _ErrNumber
        End Get
        Friend Set(value As String)
            ' Turns Nothing into an empty string; the field itself stays Nothing until the first
            ' assignment.
            If value Is Nothing Then value = String.Empty
            _ErrNumber = value
        End Set
    End Property
    Private _ErrNumber As String

    Public Property ErrMessage As String
        Get
            Return _ErrMessage
        End Get
        Friend Set(value As String)
            If value Is Nothing Then value = String.Empty
            _ErrMessage = value
        End Set
    End Property
    Private _ErrMessage As String
End Class
